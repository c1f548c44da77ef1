''' <summary>
''' Launcher form that paints its header as a gradient and starts companion items: a help file and a
''' setup program from the application's startup folder, and a web page through the default handler.
''' Each launch is wrapped so a failure shows the error number and description in a message box
''' instead of propagating.
''' </summary>
Public Class frmMain
    ''' <summary>
    ''' Public so other code can change the header colours before the next paint.
    ''' </summary>
    Public FirstGradientColor As Color = Color.Black
    Public SecondGradientColor As Color = Color.Maroon

    Private Sub PanelHead_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelHead.Paint
        ' An angle of 1.0 degree gives a nearly left-to-right blend across the whole panel.
        Dim b As System.Drawing.Drawing2D.LinearGradientBrush = New System.Drawing.Drawing2D.LinearGradientBrush(New Rectangle(0, 0, PanelHead.Width, PanelHead.Height), FirstGradientColor, SecondGradientColor, 1.0F, False)
        ' The fill starts one pixel in from the left and stops one pixel short of the bottom,
        ' leaving that column and row unpainted.
        e.Graphics.FillRectangle(b, New Rectangle(1, 0, PanelHead.Width - 1, PanelHead.Height - 1))
        b.Dispose()
    End Sub
    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        Try
            Dim myLocation As String = Application.StartupPath
            Dim myFile As String = myLocation + "\TorraVel.chm"

            ' Using releases only the returned process handle; the help viewer keeps running.
            Using chm As System.Diagnostics.Process = System.Diagnostics.Process.Start(myFile)
            End Using

        Catch exception As Exception
            MsgBox("Error No:" & Err.Number & ":" & Err.Description & vbCrLf & "Try to install manually", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        Try
            Dim myLocation As String = Application.StartupPath
            Dim myFile As String = myLocation + "\setup.exe"

            ' The setup program is started without waiting for it to finish.
            System.Diagnostics.Process.Start(myFile)

        Catch exception As Exception
            MsgBox("Error No:" & Err.Number & ":" & Err.Description & vbCrLf & "Try to install manually", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClose.Click
        Me.Dispose()
    End Sub

    Private Sub LinkURL_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkURL.LinkClicked
        Try
            System.Diagnostics.Process.Start("http://www.bluecrestlabs.example")
        Catch exception As Exception
            MsgBox("Error No:" & Err.Number & ":" & Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub
End Class
