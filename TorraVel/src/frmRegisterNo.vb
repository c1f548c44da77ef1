' Only frmMain.btnCode_Click names this form, and nothing raises that handler.
Public Class frmRegisterNo
    Inherits System.Windows.Forms.Form
End Class
