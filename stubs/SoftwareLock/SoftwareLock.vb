' Stand-in for the outside licensing library SoftwareLock, which no package registry serves. It has
' only the members that TorraVel's frmMain uses, holds no key and registers nothing: isRegistered
' always answers False.
Public Class SoftwareLock

    Public Enum HashAlgorithms
        TripleDES
    End Enum

    Public Property AppName As String
    Public Property Password As String
    Public Property HashAlgorithm As HashAlgorithms
    Public Property ReferenceLength As Integer
    Public Property RegistryBaseKey As String
    Public Property RegistrySubKey As String

    Public ReadOnly Property isRegistered() As Boolean
        Get
            Return False
        End Get
    End Property
End Class
