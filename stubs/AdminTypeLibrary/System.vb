' Stand-in for the mail system's admin library: the admin System object, made by its ProgID.
' A domain is a folder on disk.
<ProgId("NovellGroupWareAdmin")>
Public Class System
    Private mDomain As Domain

    Public Sub Connect(ByVal Path As String)
        If Not Directory.Exists(Path) Then Throw New DirectoryNotFoundException("Domain not found: " & Path)
        mDomain = New Domain(Path)
    End Sub

    Public ReadOnly Property ConnectedDomain() As Domain
        Get
            Return mDomain
        End Get
    End Property
End Class
