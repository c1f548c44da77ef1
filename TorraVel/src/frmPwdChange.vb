''' <summary>
''' Replaces the password that frmPwd checks, stored as the Password value under the licence
''' object's registry base key. The old entry must equal the stored value, and the new one must be
''' non-empty and equal its confirmation. A failed check shows a message and leaves the boxes
''' filled.
''' </summary>
Public Class frmPwdChange

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            ' Until a password is set the stored one is empty, so the old password is left blank.
            Dim folder As String = "HKEY_LOCAL_MACHINE\Software\" & SL.RegistryBaseKey

            If txtOld.Text <> CStr(My.Computer.Registry.GetValue(folder, "Password", "")) Then
                MsgBox("Old password is wrong.")
            ElseIf txtNew.Text = "" Then
                MsgBox("Please enter the new password.")
            ElseIf txtConfirm.Text <> txtNew.Text Then
                MsgBox("New password and confirmation do not match.")
            Else
                My.Computer.Registry.SetValue(folder, "Password", txtNew.Text)
                MsgBox("Password changed.")
                ClearAndClose()
            End If

        Catch ex As Exception
            MsgBox(Err.Number & ":" & Err.Description)
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ClearAndClose()
    End Sub

    Private Sub ClearAndClose()
        txtOld.Clear()
        txtNew.Clear()
        txtConfirm.Clear()
        ' A form shown with ShowDialog is hidden, not disposed, on Close, so text left in the
        ' boxes would reappear the next time the form opens.
        Me.Close()
    End Sub
End Class
