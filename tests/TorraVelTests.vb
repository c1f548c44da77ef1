Imports System.IO
Imports Microsoft.Win32
Imports TorraVel
Imports Xunit

''' <summary>
''' Checks TorraVel's USB switching, password dialogs, About and exit against a private Mono
''' registry, answering each modal window frmMain opens.
''' </summary>
Public Class TorraVelTests
    Inherits FormTests

    Private Const Usb As String = "HKEY_LOCAL_MACHINE\System\CurrentControlSet\Services\USBSTOR"
    ''' <summary>
    ''' This is the same key that frmPwd and frmPwdChange read, because frmMain's constructor sets
    ''' the licence object's base key to the part after Software.
    ''' </summary>
    Private Const Product As String = "HKEY_LOCAL_MACHINE\Software\Torlavo Radius\TorraVel"

    ' The text of the last password prompt that was answered.
    Private title As String

    ''' <summary>
    ''' Runs once before any registry access, so every test in this class reads and writes the
    ''' private folder, not the machine's own.
    ''' </summary>
    Shared Sub New()
        ' Mono keeps HKEY_LOCAL_MACHINE in files; the tests keep theirs in a folder of their own.
        Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", Path.Combine(Path.GetTempPath(), Path.GetRandomFileName()))
    End Sub

    Public Sub New()
        Registry.SetValue(Product, "Password", "secret")
    End Sub

    ''' <summary>
    ''' Sets the USBSTOR Start value before showing the form, so the ReadStatus call in its Load
    ''' handler shows the matching label.
    ''' </summary>
    Private Function Main(ByVal start As Integer) As frmMain
        Registry.SetValue(Usb, "Start", start, RegistryValueKind.DWord)
        Dim f As frmMain = TorraVel.My.MyProject.Forms.frmMain
        f.Show()
        Return f
    End Function

    Private Function Start() As Object
        Return Registry.GetValue(Usb, "Start", Nothing)
    End Function

    ' A reply to the password prompt: types the password and presses OK.
    Private Function Typed(ByVal password As String) As Action(Of Form)
        ' Records the prompt's caption before pressing OK, so a test can check which action
        ' frmMain asked for.
        Return Sub(f)
            Dim prompt As frmPwd = CType(f, frmPwd)
            title = prompt.grpPwd.Text
            prompt.txtPwd.Text = password
            prompt.btnOK.PerformClick()
        End Sub
    End Function

    ' A reply to the Change Password form: fills in its three boxes and presses OK.
    Private Function Change(ByVal old As String, ByVal [new] As String, ByVal confirm As String) As Action(Of Form)
        Return Sub(f)
            Dim form As frmPwdChange = CType(f, frmPwdChange)
            form.txtOld.Text = old
            form.txtNew.Text = [new]
            form.txtConfirm.Text = confirm
            form.btnOK.PerformClick()
        End Sub
    End Function

    <Theory>
    <InlineData(3, "Enabled")>
    <InlineData(4, "Disabled")>
    <InlineData(2, "Status")>
    Public Sub StartsShowingTheUsbStatus(ByVal value As Integer, ByVal status As String)
        ' A value of 2 matches neither branch of ReadStatus, so the label keeps its designer text,
        ' as the third case expects.
        Registry.SetValue(Usb, "Start", value, RegistryValueKind.DWord)
        Dim shown As String = Nothing
        ' Runs the real startup so the label is read after Load, then disposes the form to end the
        ' program.
        Run(Of frmMain)(New TorraVel.My.MyApplication, Sub(f)
            shown = f.lblStatus.Text
            f.Dispose()
        End Sub)
        Assert.Equal(status, shown)
    End Sub

    <Fact>
    Public Sub ExecuteEnablesUsbWithTheRightPassword()
        Dim f As frmMain = Main(4)
        f.radEnable.Checked = True
        ' Start 4 with Enable checked makes ReadCondition set booEnable to False, so the password
        ' prompt opens at once with no message box before it.
        Assert.Equal({"frmPwd"}, Answer(AddressOf f.btnOK.PerformClick, Typed("secret")))
        Assert.Equal("Enable USB", title)
        Assert.Equal(3, Start())
        Assert.Equal("Enabled", f.lblStatus.Text)
    End Sub

    <Fact>
    Public Sub ManageEnableUsbSaysWhenUsbIsAlreadyEnabledAndAsksNoPassword()
        Dim f As frmMain = Main(3)
        ' With Start at 3, the menu item's ReadCondition shows the message and sets booEnable, so
        ' the handler exits before any prompt.
        Assert.Equal({"USB already enabled."}, Answer(AddressOf f.EnableUSBToolStripMenuItem.PerformClick, Press("OK")))
        Assert.Equal(3, Start())
    End Sub

    <Fact>
    Public Sub ManageDisableUsbDisablesWithTheRightPassword()
        Dim f As frmMain = Main(3)
        Assert.Equal({"frmPwd"}, Answer(AddressOf f.DisableUSBToolStripMenuItem.PerformClick, Typed("secret")))
        Assert.Equal("Disable USB", title)
        Assert.Equal(4, Start())
        Assert.Equal("Disabled", f.lblStatus.Text)
    End Sub

    <Fact>
    Public Sub ExecuteSaysWhenUsbIsAlreadyDisabledAndAsksNoPassword()
        Dim f As frmMain = Main(4)
        f.radDisable.Checked = True
        ' Start 4 with Disable checked leaves booEnable False, so only the message shows and the
        ' nested If opens no prompt.
        Assert.Equal({"USB already disabled."}, Answer(AddressOf f.btnOK.PerformClick, Press("OK")))
        Assert.Equal(4, Start())
    End Sub

    <Fact>
    Public Sub AWrongOrEmptyPasswordChangesNothing()
        Dim f As frmMain = Main(4)
        f.radEnable.Checked = True
        ' Each failed try shows a message and leaves frmPwd open, so prompt and message box
        ' alternate until Cancel closes it.
        Dim said As List(Of String) = Answer(AddressOf f.btnOK.PerformClick, Typed("wrong"), Press("OK"), Typed(""), Press("OK"), Press("Cancel"))
        Assert.Equal({"frmPwd", "Wrong password.", "frmPwd", "Please enter the password.", "frmPwd"}, said)
        Assert.Equal(4, Start())
        Assert.Equal("Disabled", f.lblStatus.Text)
    End Sub

    <Fact>
    Public Sub ChangePasswordSetsTheOneThatEnableThenTakes()
        ' An empty stored password lets the empty old entry pass the first check in frmPwdChange.
        Registry.SetValue(Product, "Password", "")
        Dim f As frmMain = Main(4)
        Assert.Equal({"frmPwdChange", "Password changed."}, Answer(AddressOf f.btnPwd.PerformClick, Change("", "n3w", "n3w"), Press("OK")))
        f.radEnable.Checked = True
        Answer(AddressOf f.btnOK.PerformClick, Typed("n3w"))
        Assert.Equal(3, Start())
    End Sub

    <Fact>
    Public Sub ChangePasswordRefusesAWrongOldAnEmptyNewOrAnUnmatchedConfirmation()
        Dim f As frmMain = Main(4)
        Dim said As List(Of String) = Answer(AddressOf f.mnuPwdChange.PerformClick, Change("wrong", "a", "a"), Press("OK"), Change("secret", "", ""), Press("OK"), Change("secret", "a", "b"), Press("OK"), Press("Cancel"))
        Assert.Equal({"frmPwdChange", "Old password is wrong.", "frmPwdChange", "Please enter the new password.", "frmPwdChange", "New password and confirmation do not match.", "frmPwdChange"}, said)
        ' Each refused change leaves the form open, so all three attempts run in one dialog before
        ' Cancel.
        Assert.Equal("secret", Registry.GetValue(Product, "Password", Nothing))
    End Sub

    <Fact>
    Public Sub AboutShowsTheProductAndItsVersion()
        Dim f As frmMain = Main(3)
        Assert.Equal({"frmAbout"}, Answer(AddressOf f.mnuHelpAbout.PerformClick, Press("OK")))
        ' frmAbout's default instance outlives the closed dialog, so its label can be read
        ' afterwards.
        Assert.Equal("Version " & GetType(frmMain).Assembly.GetName().Version.ToString(), TorraVel.My.MyProject.Forms.frmAbout.lblVersion.Text)
    End Sub

    <Fact>
    Public Sub HelpMeHandsTheHelpFileToTheShellOrSaysWhyNot()
        ' Mono here hands no document to the desktop's opener: the code's own error box shows.
        Dim f As frmMain = Main(3)
        ' TorraVel's help box has no install line, unlike the launcher's, so the pattern is
        ' number, colon and description.
        Assert.Matches("^\d+:.+$", Answer(AddressOf f.btnHelp.PerformClick, Press("OK")).Single())
    End Sub

    <Fact>
    Public Sub ExitAsksFirstAndQuitsOnlyOnOK()
        Registry.SetValue(Usb, "Start", 3, RegistryValueKind.DWord)
        Dim said As New List(Of String)
        Dim stayed As Boolean
        Dim shown As frmMain = Nothing
        Run(Of frmMain)(New TorraVel.My.MyApplication, Sub(f)
            shown = f
            ' Cancel must leave the form visible. OK from the Exit menu then ends the program,
            ' which also lets Run return.
            said.AddRange(Answer(Sub() Raise(f.picClose, "OnClick", EventArgs.Empty), Press("Cancel")))
            stayed = f.Visible
            said.AddRange(Answer(AddressOf f.mnuExitExit.PerformClick, Press("OK")))
        End Sub)
        Assert.Equal({"Sure to exit?", "Sure to exit?"}, said)
        Assert.True(stayed)
        Assert.False(shown.Visible)
    End Sub
End Class
