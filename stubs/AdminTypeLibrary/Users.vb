' Stand-in for the mail system's admin library: the accounts of a domain's post offices, read from
' and written to each post office's users.txt, one tab-separated line an account.
Public Class Users
    Implements IEnumerable

    Private ReadOnly mDomain As Domain
    Private ReadOnly mList As New List(Of User)

    Friend Sub New(ByVal Dom As Domain)
        mDomain = Dom
    End Sub

    Public Function Add(ByVal UserName As String, ByVal Surname As String, ByVal DN As String, Optional ByVal Password As String = "", Optional ByVal PO As String = "", Optional ByVal Dom As String = "", Optional ByVal MailboxID As String = "") As User
        Return Create(UserName, Surname, DN, "", "NDS", Password, PO, Dom, MailboxID)
    End Function

    Public Function AddExistingUser(ByVal UserName As String, ByVal DN As String, Optional ByVal Password As String = "", Optional ByVal PO As String = "", Optional ByVal Dom As String = "", Optional ByVal MailboxID As String = "") As User
        Return Create(UserName, "", DN, "", "GW", Password, PO, Dom, MailboxID)
    End Function

    Public Function AddExternalEntity(ByVal UserName As String, ByVal Surname As String, ByVal DN As String, Optional ByVal NetID As String = "", Optional ByVal Password As String = "", Optional ByVal PO As String = "", Optional ByVal Dom As String = "", Optional ByVal MailboxID As String = "") As User
        Return Create(UserName, Surname, DN, NetID, "EXTERNAL", Password, PO, Dom, MailboxID)
    End Function

    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        Return mList.GetEnumerator()
    End Function

    Private Function Create(ByVal UserName As String, ByVal Surname As String, ByVal DN As String, ByVal NetID As String, ByVal Kind As String, ByVal Password As String, ByVal PO As String, ByVal Dom As String, ByVal MailboxID As String) As User
        If String.Compare(Dom, mDomain.Name, True) <> 0 Then Throw New Exception("Domain " & Dom & " is not the connected domain " & mDomain.Name)
        If PO = "" OrElse Not mDomain.PostOffices.ContainsKey(PO) Then Throw New Exception("Post office " & PO & " does not exist in domain " & mDomain.Name)
        PO = New DirectoryInfo(mDomain.PostOffices(PO)).Name
        For Each gUser As User In mList
            If String.Compare(gUser.PostOffice, PO, True) = 0 And String.Compare(gUser.Name, UserName, True) = 0 Then
                Throw New Exception("User " & UserName & " already exists in post office " & PO)
            End If
        Next
        Dim newUser As New User(Me, New String() {UserName, Surname, "", DN, NetID, Kind, MailboxID, "", "", "", "", "", "", ""}, PO)
        newUser.Password = Password
        mList.Add(newUser)
        Save(PO)
        Return newUser
    End Function

    Friend Sub Load(ByVal PO As String)
        Dim strFile As String = Path.Combine(mDomain.PostOffices(PO), "users.txt")
        If Not File.Exists(strFile) Then Exit Sub
        For Each strLine As String In File.ReadAllLines(strFile)
            If strLine <> "" Then mList.Add(New User(Me, Split(strLine, vbTab), PO))
        Next
    End Sub

    Friend Sub Save(ByVal PO As String)
        Dim lines As New List(Of String)
        For Each gUser As User In mList
            If gUser.PostOffice = PO Then lines.Add(gUser.ToLine())
        Next
        File.WriteAllLines(Path.Combine(mDomain.PostOffices(PO), "users.txt"), lines.ToArray())
    End Sub
End Class
