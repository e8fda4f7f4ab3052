' Stand-in for the mail system's admin library: a domain is a folder, and each of its sub-folders
' is a post office that keeps its accounts in users.txt.
Public Class Domain
    Private ReadOnly mName As String
    Private ReadOnly mUsers As Users
    Friend ReadOnly PostOffices As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

    Friend Sub New(ByVal Path As String)
        mName = New DirectoryInfo(Path).Name
        mUsers = New Users(Me)
        For Each strFolder As String In Directory.GetDirectories(Path)
            PostOffices.Add(New DirectoryInfo(strFolder).Name, strFolder)
            mUsers.Load(New DirectoryInfo(strFolder).Name)
        Next
    End Sub

    Public ReadOnly Property Name() As String
        Get
            Return mName
        End Get
    End Property

    Public ReadOnly Property Users() As Users
        Get
            Return mUsers
        End Get
    End Property
End Class
