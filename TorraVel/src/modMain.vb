Module modMain
    ' The program's one licence object; frmMain's constructor sets it up.
    Public SL As New SoftwareLock.SoftwareLock
End Module
