Imports System.IO
Imports QuataBex
Imports Xunit

''' <summary>
''' Drives the QuataBex launcher's form through its default instance and checks what each button,
''' picture and link does, on a host where the shell opens no documents.
''' </summary>
Public Class QuataBexTests
    Inherits FormTests

    ' setup.exe in the launcher's own folder, as the program finds it: here, the test host's folder.
    Private ReadOnly setup As String = Path.Combine(Application.StartupPath, "setup.exe")

    ''' <summary>
    ''' Shows the launcher's default form instance without starting the application, so its handlers
    ''' can be called directly.
    ''' </summary>
    Private Function Launcher() As frmMain
        Dim f As frmMain = QuataBex.My.MyProject.Forms.frmMain
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub OpensFromItsStart()
        Dim shown As frmMain = Nothing
        Dim names As String() = Nothing
        Dim panel As Bitmap = Nothing
        ' Starting through MyApplication runs the program's own startup, so this checks the form
        ' it chooses and its layout.
        Run(Of frmMain)(New QuataBex.My.MyApplication, Sub(f)
            shown = f
            names = f.Controls.Cast(Of Control)().Select(Function(c) c.Name).ToArray()
            panel = New Bitmap(f.PanelHead.Width, f.PanelHead.Height)
            f.PanelHead.DrawToBitmap(panel, New Rectangle(Point.Empty, panel.Size))
            f.Close()
        End Sub)

        Assert.Equal("TorraVel Installer", shown.Text)
        Assert.Equal({"LinkURL", "Label2", "btnHelp", "picClose", "btnStart", "PanelHead"}, names)
        ' The side panel fades from black at the left to maroon at the right.
        Assert.InRange(panel.GetPixel(1, 10).R, 0, 8)
        ' Maroon has red 128, and the 1-degree brush keeps the right edge close to that value.
        Assert.InRange(panel.GetPixel(panel.Width - 2, 10).R, 120, 128)
    End Sub

    <Fact>
    Public Sub TheClosePictureClosesTheLauncher()
        Dim f As frmMain = Launcher()
        Raise(f.picClose, "OnClick", EventArgs.Empty)
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub StartInstallationRunsSetupFromTheLaunchersFolder()
        Dim ran As String = setup & ".ran"
        ' The written setup.exe is a shell script that creates a marker file when run, so the test
        ' can see that it was started.
        File.WriteAllText(setup, "#!/bin/sh" & vbLf & "touch '" & ran & "'" & vbLf)
        Try
            Process.Start("chmod", "+x '" & setup & "'").WaitForExit()
            ' No message box may appear, and Process.Start returns at once, so the marker is
            ' polled below for up to ten seconds (100 waits of 100 ms).
            Assert.Empty(Answer(AddressOf Launcher().btnStart.PerformClick))
            For wait As Integer = 1 To 100
                If File.Exists(ran) Then Exit For
                Threading.Thread.Sleep(100)
            Next
            Assert.True(File.Exists(ran))
        Finally
            File.Delete(setup)
            File.Delete(ran)
        End Try
    End Sub

    <Fact>
    Public Sub StartInstallationWithoutSetupSaysToInstallManually()
        ' Needs no setup.exe in the host folder, so Process.Start throws and the Catch shows the
        ' install-manually box.
        Assert.False(File.Exists(setup))
        Dim said As List(Of String) = Answer(AddressOf Launcher().btnStart.PerformClick, Press("OK"))
        Assert.Matches("^Error No:\d+:.+" & vbCrLf & "Try to install manually$", said.Single())
    End Sub

    <Fact>
    Public Sub HelpMeHandsTheHelpFileToTheShellOrSaysWhyNot()
        ' Mono here hands no document to the desktop's opener: the code's own error box shows.
        Dim said As List(Of String) = Answer(AddressOf Launcher().btnHelp.PerformClick, Press("OK"))
        Assert.Matches("^Error No:\d+:.+" & vbCrLf & "Try to install manually$", said.Single())
    End Sub

    <Fact>
    Public Sub TheLinkHandsTheSiteToTheShellOrSaysWhyNot()
        Dim f As frmMain = Launcher()
        Dim said As List(Of String) = Answer(Sub() Raise(f.LinkURL, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(f.LinkURL.Links(0))), Press("OK"))
        ' The link's box has no install line, so the pattern rejects any line break after the
        ' description.
        Assert.Matches("^Error No:\d+:[^" & vbLf & "]+$", said.Single())
    End Sub
End Class
