' Shows and changes whether USB storage is enabled, using the Start value of the USBSTOR service
' key under HKEY_LOCAL_MACHINE. On load, ReadStatus sets the status label to Enabled for "3" and
' Disabled for "4". The OK button and the two menu items first call ReadCondition, which compares
' the registry value with the selected radio button and stores the outcome in booEnable. They then
' open frmPwd with its group caption set to the chosen action. booEnable is form-wide state, so
' ReadCondition must run before every check of it.
Option Explicit On
Imports System.IO

Public Class frmMain

    Public FirstGradientColor As Color = Color.Black
    Public SecondGradientColor As Color = Color.Maroon
    Private DevicePresent As Boolean = False
    Dim str As String
    Dim info As FileInfo
    Dim results As String
    Dim mal As String
    Dim ret As String
    Dim y As Boolean = False
    ''' <summary>
    ''' Set only by ReadCondition, and its meaning depends on the radio button. In enable mode, True
    ''' means USB is already enabled. In disable mode, True means USB is not yet disabled.
    ''' </summary>
    Dim booEnable As Boolean

    Private Sub btnPwd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPwd.Click
        frmPwdChange.ShowDialog()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Refreshes booEnable from the registry so the branches below test the current state and
        ' not a stale one.
        ReadCondition()

        ' In disable mode the dialog opens only when booEnable is True. In enable mode the handler
        ' returns early when booEnable is True, so the dialog opens only when USB is not already
        ' enabled.
        If radDisable.Checked = True Then
            If booEnable = True Then
                frmPwd.grpPwd.Text = "Disable USB"
                frmPwd.ShowDialog()
            End If

        ElseIf radEnable.Checked = True Then
            If booEnable = True Then
                Exit Sub
            End If
            frmPwd.grpPwd.Text = "Enable USB"
            frmPwd.ShowDialog()

        End If

    End Sub

    Private Sub PanelHead_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelHead.Paint
        Dim Rect As New Rectangle(0, 0, PanelHead.Width, PanelHead.Height)
        ' The gradient spans the whole panel at an angle of 1 degree, so it runs almost
        ' horizontally from FirstGradientColor to SecondGradientColor.
        Dim LinearBrush As New Drawing2D.LinearGradientBrush(Rect, FirstGradientColor, SecondGradientColor, 1.0F, False)
        ' The fill starts at x = 1 and is one pixel narrower and shorter than the panel, so the
        ' left column and bottom row stay unpainted.
        e.Graphics.FillRectangle(LinearBrush, New Rectangle(1, 0, PanelHead.Width - 1, PanelHead.Height - 1))
        ' Releases the GDI brush, since a new one is created on every repaint.
        LinearBrush.Dispose()
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ReadStatus()

    End Sub

    Private Sub CheckRegistration()
        ' btnOK is enabled only when isRegistered is true; otherwise the status label is
        ' overwritten with the not-registered message.
        If SL.isRegistered Then
            btnOK.Enabled = True
        Else
            btnOK.Enabled = False
            lblStatus.Text = "Software Not Registered"
        End If
    End Sub


    Sub ShowForm()
        Me.Visible = True
    End Sub

    Sub ReadCondition()

        Try
            Dim folder As String = "HKEY_LOCAL_MACHINE\System\CurrentControlSet\Services\USBSTOR"

            Dim ASet As String
            ' A missing value yields Nothing, and CStr keeps it Nothing. VB compares Nothing as an
            ' empty string, so neither "3" nor "4" matches: enable mode then sets booEnable False
            ' and disable mode sets it True.
            ASet = CStr(My.Computer.Registry.GetValue(folder, "Start", Nothing))
            If radEnable.Checked = True Then
                ' Example: with Start = "4" and Enable selected, booEnable becomes False, so the
                ' caller opens the "Enable USB" dialog.
                If ASet = "3" Then
                    MsgBox("USB already enabled.")
                    booEnable = True
                Else
                    booEnable = False
                End If

            ElseIf radDisable.Checked = True Then
                ' Example: with Start = "3" and Disable selected, booEnable becomes True, so the
                ' caller opens the "Disable USB" dialog.
                If ASet = "4" Then
                    MsgBox("USB already disabled.")
                    booEnable = False
                Else
                    booEnable = True
                End If

            End If

        Catch ex As Exception
            ' Failures such as a denied registry read are reported and swallowed, leaving
            ' booEnable at its previous value.
            MsgBox(Err.Number & ":" & Err.Description)
        End Try


    End Sub

    Sub ReadStatus()
        Try
            Dim folder As String = "HKEY_LOCAL_MACHINE\System\CurrentControlSet\Services\USBSTOR"

            Dim ASet As String
            ASet = CStr(My.Computer.Registry.GetValue(folder, "Start", Nothing))

            ' Any value other than "3" or "4", including a missing one, leaves the label text
            ' unchanged.
            If ASet = "3" Then
                lblStatus.Text = "Enabled"
            ElseIf ASet = "4" Then
                lblStatus.Text = "Disabled"
            End If

        Catch ex As Exception
            MsgBox(Err.Number & ":" & Err.Description)
        End Try
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        ShowHelp()
    End Sub

    Private Sub ShowHelp()
        Try
            Dim prog As String
            prog = Application.StartupPath
            prog = prog & "\TorraVel.chm"

            ' Starting the .chm path goes through its shell file association. The Using block
            ' disposes the returned Process object right away without waiting for the viewer.
            Using Shell As System.Diagnostics.Process = System.Diagnostics.Process.Start(prog)
            End Using
        Catch ex As Exception
            MsgBox(Err.Number & ":" & Err.Description)
        End Try
    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        SL.AppName = "TorraVel"
        SL.Password = "<LICENSE_PASSWORD>"
        SL.HashAlgorithm = SoftwareLock.SoftwareLock.HashAlgorithms.TripleDES
        SL.ReferenceLength = 6
        SL.RegistryBaseKey = "Torlavo Radius\TorraVel"
        SL.RegistrySubKey = "SerialNo"

    End Sub

    Private Sub btnCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmRegisterNo.ShowDialog()

    End Sub

    Private Sub DisableUSBToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DisableUSBToolStripMenuItem.Click
        ' The radio button is set before ReadCondition because ReadCondition chooses its branch
        ' from the radio state.
        radDisable.Checked = True
        ReadCondition()
        If radDisable.Checked = True Then
            If booEnable = True Then
                frmPwd.grpPwd.Text = "Disable USB"
                frmPwd.ShowDialog()
            End If

        ElseIf radEnable.Checked = True Then
            If booEnable = True Then
                Exit Sub
            End If
            frmPwd.grpPwd.Text = "Enable USB"
            frmPwd.ShowDialog()

        End If

    End Sub

    Private Sub mnuManageDisable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ReadCondition()

    End Sub

    Private Sub mnuPwdChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPwdChange.Click
        frmPwdChange.ShowDialog()
    End Sub

    Private Sub mnuHelpAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpAbout.Click
        frmAbout.ShowDialog()
    End Sub

    Private Sub mnuHelpHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpHelp.Click
        ShowHelp()
    End Sub

    Private Sub EnableUSBToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnableUSBToolStripMenuItem.Click
        ' Same order as the disable item: select the radio button, refresh booEnable, then run the
        ' shared dialog logic.
        radEnable.Checked = True
        ReadCondition()

        If radDisable.Checked = True Then
            If booEnable = True Then
                frmPwd.grpPwd.Text = "Disable USB"
                frmPwd.ShowDialog()
            End If

        ElseIf radEnable.Checked = True Then
            If booEnable = True Then
                Exit Sub
            End If
            frmPwd.grpPwd.Text = "Enable USB"
            frmPwd.ShowDialog()

        End If
    End Sub

    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClose.Click
        Dim myButton As Object

        ' MsgBox returns a MsgBoxResult. Only OK proceeds, and Application.Exit closes every open
        ' form.
        myButton = MsgBox("Sure to exit?", MsgBoxStyle.OkCancel)

        ' If Exit button is pressed.
        If myButton = MsgBoxResult.Ok Then
            Application.Exit()

        End If
    End Sub

    Private Sub mnuExitExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExitExit.Click
        Dim myButton As Object

        myButton = MsgBox("Sure to exit?", MsgBoxStyle.OkCancel)

        ' If Exit button is pressed.
        If myButton = MsgBoxResult.Ok Then
            Application.Exit()

        End If
    End Sub
End Class
