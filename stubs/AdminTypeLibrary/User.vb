' Stand-in for the mail system's admin library: one account of a post office. Commit writes the
' post office's users.txt again; the password stays in memory only.
Public Class User
    Private ReadOnly mUsers As Users

    Public Property Name As String
    Public Property Surname As String
    Public Property GivenName As String
    Public Property DN As String
    Public Property NetID As String
    ''' <summary>NDS for Add, GW for AddExistingUser, EXTERNAL for AddExternalEntity.</summary>
    Public Property Kind As String
    Public Property MailboxID As String
    Public Property Department As String
    Public Property PhoneNumber As String
    Public Property FaxNumber As String
    Public Property PrefEmailID As String
    Public Property LDAPAuthentication As String
    Public Property MailboxExpDate As Date
    Public Property Visibility As Integer
    Public Property Password As String
    Public Property PostOffice As String

    ''' <summary>Fields holds a line of users.txt split at its tabs.</summary>
    Friend Sub New(ByVal Owner As Users, ByVal Fields() As String, ByVal PO As String)
        mUsers = Owner
        PostOffice = PO
        Name = Fields(0)
        Surname = Fields(1)
        GivenName = Fields(2)
        DN = Fields(3)
        NetID = Fields(4)
        Kind = Fields(5)
        MailboxID = Fields(6)
        Department = Fields(7)
        PhoneNumber = Fields(8)
        FaxNumber = Fields(9)
        PrefEmailID = Fields(10)
        LDAPAuthentication = Fields(11)
        If Fields(12) <> "" Then MailboxExpDate = Date.ParseExact(Fields(12), "yyyy-MM-dd", CultureInfo.InvariantCulture)
        If Fields(13) <> "" Then Visibility = CInt(Fields(13))
    End Sub

    Public Sub Commit()
        mUsers.Save(PostOffice)
    End Sub

    Friend Function ToLine() As String
        Dim strExpDate As String = ""
        If MailboxExpDate.Ticks <> 0 Then strExpDate = MailboxExpDate.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture)
        Return String.Join(vbTab, New String() {Name, Surname, GivenName, DN, NetID, Kind, MailboxID, Department, PhoneNumber, FaxNumber, PrefEmailID, LDAPAuthentication, strExpDate, CStr(Visibility)})
    End Function
End Class
