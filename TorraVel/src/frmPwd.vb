''' <summary>
''' Checks a typed password against the Password value under the licence object's registry base key,
''' then writes the USBSTOR Start value picked by grpPwd's caption and refreshes frmMain's status
''' label through ReadStatus.
''' </summary>
Public Class frmPwd

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            Dim folder As String = "HKEY_LOCAL_MACHINE\Software\" & SL.RegistryBaseKey

            If txtPwd.Text = "" Then
                MsgBox("Please enter the password.")
            ElseIf txtPwd.Text <> CStr(My.Computer.Registry.GetValue(folder, "Password", "")) Then
                MsgBox("Wrong password.")
            Else
                ' Start value 3 lets the USB storage driver load; value 4 disables it.
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\System\CurrentControlSet\Services\USBSTOR", "Start", If(grpPwd.Text = "Enable USB", 3, 4), Microsoft.Win32.RegistryValueKind.DWord)
                frmMain.ReadStatus()
                Me.Close()
            End If

        Catch ex As Exception
            MsgBox(Err.Number & ":" & Err.Description)
        End Try
        txtPwd.Clear()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        txtPwd.Clear()
        Me.Close()
    End Sub
End Class
