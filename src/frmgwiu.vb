' Drives a bulk account import: the form connects to a domain through a late-bound COM admin
' object, loads a comma-separated file whose first line names the columns, then creates one
' account per data line. LoadBtn_Click fills FieldOrder from the header and UserData1 from the
' remaining lines. ImportBtn_Click maps each line's cells through FieldOrder into UserData, adds
' the account and passes it to UserCommit, while ReportError counts and lists failures in
' ImportForm. blnConnectFlag and blnLoadDataFlag gate the import, so a connect and a load must
' both succeed first. Paths and options persist between runs through GetSetting and SaveSetting.
Option Strict Off
Option Explicit On
Friend Class frmgwiu

#Region "Windows Form Designer generated code "
    ''' <summary>
    ''' While DefInstance is building the form, m_InitializingDefInstance tells the constructor to
    ''' store itself as the default instance. Otherwise only the type that declares the entry point
    ''' stores its first instance. If there is no entry point, the reflection chain throws, and the
    ''' empty Catch absorbs that.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    'For the start-up form, the first instance created is the default instance.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' ImportBtn_Click has no Handles clause, so this line is what connects the button to it.
        AddHandler ImportBtn.Click, AddressOf ImportBtn_Click
    End Sub
#End Region
#Region "Upgrade Support "
    Private Shared m_vb6FormDefInstance As frmgwiu
    Private Shared m_InitializingDefInstance As Boolean
    ''' <summary>
    ''' Main is declared on this type, so the form that My.Forms creates here passes the entry-point
    ''' check in New and also becomes DefInstance.
    ''' </summary>
    <System.STAThread()> Public Shared Sub Main()
        System.Windows.Forms.Application.Run(My.Forms.frmgwiu)
    End Sub
    ''' <summary>
    ''' A new form is created lazily whenever none exists or the last one was disposed, so a closed
    ''' form is replaced rather than reused. The flag is raised only around the constructor call.
    ''' </summary>
    Public Shared Property DefInstance() As frmgwiu
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New frmgwiu
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As frmgwiu)
            m_vb6FormDefInstance = Value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Opening the menu runs the same action as clicking it. The Connect, Import, LoadData and Quit
    ''' menus below follow the same pattern.
    ''' </summary>
    Public Sub About_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles About.Popup
		About_Click(eventSender, eventArgs)
	End Sub
	
	Public Sub About_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles About.Click
        frmAbout.DefInstance.ShowDialog()
	End Sub
	
	Public Sub Connect_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Connect.Popup
		Connect_Click(eventSender, eventArgs)
	End Sub
	
	''' <summary>
	''' Forwards to the button handler with ConnectBtn as sender, so the menu and the button share
	''' one connect path.
	''' </summary>
	Public Sub Connect_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Connect.Click
		ConnectBtn_Click(ConnectBtn, New System.EventArgs())
	End Sub

    ''' <summary>
    ''' On success this sets gSystem, gDomain and blnConnectFlag, which ImportBtn_Click needs. If
    ''' any step fails, it shows the text for Err.Number and leaves blnConnectFlag at its previous
    ''' value.
    ''' </summary>
    Private Sub ConnectBtn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ConnectBtn.Click

        Try

            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            ' If the ProgID is not registered, CreateObject throws, which lands in the Catch below.
            gSystem = CType(CreateObject("NovellGroupWareAdmin"), AdminTypeLibrary.System)

            ' Connect takes the path typed or browsed into DomainPath, and the connected domain is
            ' read back from gSystem afterwards.
            gSystem.Connect(DomainPath.Text)

            gDomain = gSystem.ConnectedDomain
            DomainName.Text = gDomain.Name
            ' The path is stored here only after a successful connect; SaveSettings also stores
            ' whatever is in the box on exit.
            SaveSetting("GWIU", "Startup", "DomainPath", DomainPath.Text)

            System.Windows.Forms.Cursor.Current = Cursors.Default
            blnConnectFlag = True
        Catch ex As Exception
            ' ErrorToString turns the runtime error number set by the failing call into text; ex
            ' itself is not shown.
            MsgBox(ErrorToString(Err.Number), , "Domain Connect Error")
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try

    End Sub
	
	Public Sub Import_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Import.Popup
		Import_Click(eventSender, eventArgs)
	End Sub
	
	Public Sub Import_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Import.Click
		ImportBtn_Click(ImportBtn, New System.EventArgs())
	End Sub

    ''' <summary>
    ''' Creates an account for each loaded line in the connected domain, by the User ID Creation
    ''' choice. A record in error is counted, listed and logged, and the import goes on.
    ''' </summary>
    Private Sub ImportBtn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ' objWriter stays Nothing unless logging is checked. ReportError and the final Close both
        ' test LogCheckBox1 to decide whether to touch it.
        Dim objWriter As System.IO.StreamWriter = Nothing
        Dim gUser As Object
        Dim strFields() As String
        Dim strValue, strExpDate As String
        Dim ErrCnt, i, j As Integer

        ' Both flags are set only by a successful connect or load and are cleared when the form
        ' loads.
        If Not blnConnectFlag Then
            MsgBox("Connect to a Domain first!", , "Import")
            Exit Sub
        End If
        If Not blnLoadDataFlag Then
            MsgBox("Load Data first!", , "Import")
            Exit Sub
        End If

        Try
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            If LogCheckBox1.Checked Then objWriter = New System.IO.StreamWriter(LogFile.Text)

            ' The main window stays disabled until ImportForm's Ok enables it again.
            Me.Enabled = False
            ImportForm.DefInstance.Show()
            ' ItemCnt counts lines attempted, including those that later fail, and drives the
            ' progress count in ImportForm.
            ItemCnt = 0

            ' UserData is rebuilt for each import with one default record per loaded line, so no
            ' field carries over from an earlier run. With zero loaded lines the array is empty
            ' and the loop does not run.
            ReDim UserData(UserData1.Count - 1)
            For i = 0 To UserData1.Count - 1
                Try
                    ' Cells follow the header's FieldOrder; cells missing at the end of a line
                    ' stay empty.
                    strFields = Split(CStr(UserData1(i)), ",")
                    strExpDate = ""
                    For j = 0 To FieldOrder.Count - 1
                        strValue = ""
                        ' For example, with header Surname,NetID,Domain,PO,AccountID and line
                        ' Smith,jsmith,D1, Split gives bounds 0 to 2, so PO and AccountID get
                        ' empty strings. Cells beyond the length of FieldOrder are ignored, and no
                        ' cell is trimmed.
                        If j <= UBound(strFields) Then strValue = strFields(j)
                        ' FieldOrder holds only the canonical names that LoadBtn_Click adds, and
                        ' the header's fid column arrives here as MailboxID. A column repeated in
                        ' the header is mapped twice, so its later cell overwrites the earlier
                        ' one.
                        Select Case CStr(FieldOrder(j))
                            Case "Surname"
                                UserData(i).LName = strValue
                            Case "GivenName"
                                UserData(i).GName = strValue
                            Case "NetID"
                                UserData(i).DN = strValue
                            Case "Domain"
                                UserData(i).SelectedDO = strValue
                            Case "PO"
                                UserData(i).SelectedPO = strValue
                            Case "AccountID"
                                UserData(i).ObjID = strValue
                            Case "Department"
                                UserData(i).Dept = strValue
                            Case "Visibility"
                                UserData(i).Visibility = strValue
                            Case "Password"
                                UserData(i).Password = strValue
                            Case "PhoneNumber"
                                UserData(i).PhoneNumber = strValue
                            Case "FaxNumber"
                                UserData(i).FaxNumber = strValue
                            Case "MailboxID"
                                UserData(i).FID = strValue
                            Case "PrefEmailID"
                                UserData(i).PrefEmailID = strValue
                            Case "LDAPAuthentication"
                                UserData(i).LDAPAuthentication = strValue
                            Case "MailboxExpDate"
                                ' The date is held as text until after the progress display, so a
                                ' record with a bad date still appears in ImportForm before it
                                ' fails.
                                strExpDate = strValue
                        End Select
                    Next

                    ItemCnt = ItemCnt + 1
                    ImportForm.DefInstance.lblCountBox.Text = CStr(ItemCnt)
                    ImportForm.DefInstance.lblUserBox.Text = UserData(i).ObjID
                    ImportForm.DefInstance.Refresh()

                    ' An empty cell leaves the date unset, so UserCommit skips it.
                    If strExpDate <> "" Then
                        ' CDate follows the current culture and throws on text it cannot parse.
                        ' Like the range check, that fails only this record, through the Catch
                        ' below.
                        UserData(i).MailboxExpDate = CDate(strExpDate)
                        If UserData(i).MailboxExpDate < MinExpDate Or UserData(i).MailboxExpDate > MaxExpDate Then
                            Throw New Exception("Error: MailboxExpDate out of range!")
                        End If
                    End If

                    ' Each checked rule scans every user in the domain for every record, comparing
                    ' case-insensitively. And does not short-circuit, so both comparisons are
                    ' evaluated for each user even when one box is unchecked.
                    If UniqueCheckBox1.Checked Or UniqueCheckBox2.Checked Then
                        For Each gUser In gDomain.Users
                            If UniqueCheckBox1.Checked And UCase(gUser.Name) = UCase(UserData(i).ObjID) Then
                                Throw New Exception("Error: Account ID already exists!")
                            End If
                            If UniqueCheckBox2.Checked And UCase(gUser.GivenName) = UCase(UserData(i).GName) And UCase(gUser.Surname) = UCase(UserData(i).LName) Then
                                Throw New Exception("Error: First and Last Name already exist!")
                            End If
                        Next
                    End If

                    With UserData(i)
                        ' The radio choice selects the creation call. The external-entity call
                        ' receives DN in two argument positions, and Add is used whenever neither
                        ' of the first two options is checked.
                        If optGWOnly.Checked Then
                            gUser = gDomain.Users.AddExistingUser(.ObjID, .DN, .Password, .SelectedPO, .SelectedDO, .FID)
                        ElseIf OptGWExtEnt.Checked Then
                            gUser = gDomain.Users.AddExternalEntity(.ObjID, .LName, .DN, .DN, .Password, .SelectedPO, .SelectedDO, .FID)
                        Else
                            gUser = gDomain.Users.Add(.ObjID, .LName, .DN, .Password, .SelectedPO, .SelectedDO, .FID)
                        End If
                    End With
                    ' UserCommit reports its own commit failures inside itself, rather than
                    ' leaving them to the Catch below.
                    UserCommit(gUser, ErrCnt, objWriter, UserData(i))
                Catch ex As Exception
                    ' Failures before the commit, such as a bad date, the range or uniqueness
                    ' checks, or the add call, are reported here, and the loop moves on to the
                    ' next line.
                    ReportError(ErrCnt, objWriter, UserData(i).ObjID, ex.Message, "Error on Import - ")
                End Try
            Next

            ' This is reached only when the loop completes; an exception in the outer steps goes
            ' straight to the outer Catch instead.
            If LogCheckBox1.Checked Then objWriter.Close()
            ImportForm.DefInstance.OkBtn.Enabled = True

        Catch ex As Exception
            ' Errors outside the per-record handling, such as a log file that cannot be opened,
            ' land here.
            MessageBox.Show(ex.Message)
        End Try

        System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub
	
	
    ''' <summary>
    ''' Only fields that were non-empty in the file are copied onto the new account, so an empty
    ''' cell keeps whatever the creation call set. The Ticks check relies on the unset Date default,
    ''' whose Ticks is zero.
    ''' </summary>
    Private Sub UserCommit(ByVal gUser As Object, ByRef ErrCnt As Integer, ByVal objWriter As System.IO.StreamWriter, ByVal newRecord As UserStruct)

        If newRecord.GName <> "" Then gUser.GivenName = newRecord.GName
        If newRecord.Dept <> "" Then gUser.Department = newRecord.Dept

        If newRecord.PhoneNumber <> "" Then gUser.PhoneNumber = newRecord.PhoneNumber
        If newRecord.FaxNumber <> "" Then gUser.FaxNumber = newRecord.FaxNumber
        If newRecord.PrefEmailID <> "" Then gUser.PrefEmailID = newRecord.PrefEmailID
        If newRecord.LDAPAuthentication <> "" Then gUser.LDAPAuthentication = newRecord.LDAPAuthentication
        If newRecord.MailboxExpDate.Ticks <> 0 Then gUser.MailboxExpDate = newRecord.MailboxExpDate

        ' Matching is case-insensitive. Any other non-empty text falls back to the same value as
        ' SYSTEM, so a misspelt visibility never fails the record.
        If newRecord.Visibility <> "" Then
            Select Case newRecord.Visibility.ToUpper
                Case "POSTOFFICE"
                    gUser.Visibility = 1
                Case "SYSTEM"
                    gUser.Visibility = 2
                Case "DOMAIN"
                    gUser.Visibility = 3
                Case "NONE"
                    gUser.Visibility = 4
                Case Else
                    gUser.Visibility = 2
            End Select
        End If

        ' Setting the late-bound properties above can itself throw. Such an error is not caught
        ' here and propagates to the per-record Catch in ImportBtn_Click.
        Try
            gUser.Commit()
        Catch ex As System.Exception
            ReportError(ErrCnt, objWriter, newRecord.ObjID, ex.Message, "Error on Commit - ")
        End Try

    End Sub

    ''' <summary>
    ''' Counts a failed record, lists it in ImportForm and logs it when logging is checked.
    ''' </summary>
    Private Sub ReportError(ByRef ErrCnt As Integer, ByVal objWriter As System.IO.StreamWriter, ByVal ObjID As String, ByVal Message As String, ByVal Caption As String)
        ' With ErrCheckBox1 checked, errors are recorded silently. Otherwise each one halts the
        ' import with a message box until it is dismissed.
        If Not ErrCheckBox1.Checked Then
            System.Windows.Forms.MessageBox.Show(Message, Caption & ObjID, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        ' ErrCnt is passed ByRef from ImportBtn_Click through UserCommit, so the count keeps
        ' growing across every record in the run.
        ErrCnt = ErrCnt + 1
        ImportForm.DefInstance.lblErrorBox.Text = CStr(ErrCnt)
        ImportForm.DefInstance.ErrListBox1.Items.Add(ObjID & " - " & Message)
        ' This requires objWriter to have been opened whenever LogCheckBox1 was checked at the
        ' start of the import.
        If LogCheckBox1.Checked Then objWriter.WriteLine(ObjID & " - " & Message)
        ' Restores the wait cursor after the message box may have changed it.
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
    End Sub

    ''' <summary>
    ''' Replaces the loaded data completely: the list, the stored lines and FieldOrder are cleared
    ''' first, then rebuilt from the file named in Text2. blnLoadDataFlag ends True only when the
    ''' whole read succeeds; an empty file also counts as loaded, with no columns and no lines.
    ''' </summary>
    Private Sub LoadBtn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LoadBtn.Click

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        Dim strName As String
        Dim intPos As Integer
        Dim boolSkipComma As Boolean
        ItemCnt = 0


        Try
            List1.Items.Clear()
            UserData1.Clear()
            FieldOrder.Clear()
            strName = ""

            Dim strLine As String
            Dim srFILE As System.IO.StreamReader = New System.IO.StreamReader(Text2.Text)
            If srFILE.Peek() >= 0 Then
                strLine = srFILE.ReadLine
                ' The header must be non-empty and contain at least one comma, so a single-column
                ' header is rejected here.
                If strLine <> "" And InStr(strLine, ",") > 0 Then
                    intPos = InStr(strLine, ",")
                    boolSkipComma = False
                    strName = ""

                    ' Walks the header one comma at a time, and boolSkipComma runs one extra pass
                    ' for the text after the last comma. Example: Surname,NetID,Domain yields
                    ' Surname at intPos 8, then NetID at 6; then intPos 0 sets the flag, and the
                    ' last pass reads Domain and clears it.
                    Do While intPos > 0 Or boolSkipComma
                        If Not boolSkipComma Then
                            strName = Mid(strLine, 1, intPos - 1)
                        Else
                            strName = strLine
                        End If
                        ' Names match case-insensitively but are not trimmed, so a name with
                        ' spaces around it, or the empty name left by a trailing comma, reaches
                        ' Case Else.
                        Select Case strName.ToLower
                            Case "surname"
                                FieldOrder.Add("Surname")
                            Case "givenname"
                                FieldOrder.Add("GivenName")
                            Case "netid"
                                FieldOrder.Add("NetID")
                            Case "domain"
                                FieldOrder.Add("Domain")
                            Case "po"
                                FieldOrder.Add("PO")
                            Case "accountid"
                                FieldOrder.Add("AccountID")
                            Case "department"
                                FieldOrder.Add("Department")
                            Case "visibility"
                                FieldOrder.Add("Visibility")
                            Case "password"
                                FieldOrder.Add("Password")
                            Case "phonenumber"
                                FieldOrder.Add("PhoneNumber")
                            Case "faxnumber"
                                FieldOrder.Add("FaxNumber")
                            ' The header calls this column fid, while ImportBtn_Click looks for
                            ' MailboxID.
                            Case "fid"
                                FieldOrder.Add("MailboxID")
                            Case "prefemailid"
                                FieldOrder.Add("PrefEmailID")
                            Case "ldapauthentication"
                                FieldOrder.Add("LDAPAuthentication")
                            Case "mailboxexpdate"
                                FieldOrder.Add("MailboxExpDate")
                            Case Else
                                ' The Catch below does not close the reader, so it is closed
                                ' before each Throw to avoid leaving the file open.
                                srFILE.Close()
                                Throw New Exception("Error: Invalid Field Name on First Line of Data File!")
                        End Select

                        If Not boolSkipComma Then
                            strLine = Mid(strLine, intPos + 1)
                            intPos = InStr(strLine, ",")
                            If intPos = 0 Then boolSkipComma = True
                        Else
                             boolSkipComma = False
                        End If

                    Loop

                    'Check for Required Fields
                    If Not FieldOrder.Contains("Surname") Or Not FieldOrder.Contains("NetID") Or Not FieldOrder.Contains("Domain") Or Not FieldOrder.Contains("PO") Or Not FieldOrder.Contains("AccountID") Then
                        ' The other columns are optional, but each of these five must appear at
                        ' least once in the header.
                        srFILE.Close()
                        Throw New Exception("Error: Missing Required Fields!")
                    End If

                Else
                    srFILE.Close()
                    Throw New Exception("Error: First Line of Data File MUST Contain Valid Field List!")
                End If
            End If

            ' Lines without a comma, including blank ones, are dropped without being counted or
            ' reported.
            Do While srFILE.Peek() >= 0
                strLine = srFILE.ReadLine
                If strLine <> "" And InStr(strLine, ",") > 0 Then
                    UserData1.Add(strLine)
                    List1.Items.Add(strLine)
                End If
            Loop

            srFILE.Close()

            ' The file path is saved only after a successful read.
            SaveSetting("GWIU", "Startup", "ImportFile", Text2.Text)
            blnLoadDataFlag = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            blnLoadDataFlag = False
        End Try

        System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub

    Public Sub LoadData_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LoadData.Popup
        LoadData_Click(eventSender, eventArgs)
    End Sub

    Public Sub LoadData_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LoadData.Click
        LoadBtn_Click(LoadBtn, New System.EventArgs())
    End Sub

    Public Sub Quit_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Quit.Popup
        Quit_Click(eventSender, eventArgs)
    End Sub

    ''' <summary>
    ''' End stops the process right after Close. Closing the form also raises Closed, which calls
    ''' SaveSettings a second time.
    ''' </summary>
    Public Sub Quit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Quit.Click

        SaveSettings()
        Me.Close()
        End
    End Sub

    Private Sub QuitBtn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles QuitBtn.Click

        SaveSettings()
        Me.Close()
        End
    End Sub

    ''' <summary>
    ''' Both flags are cleared on load, so each session needs a fresh connect and load before
    ''' importing. The check boxes are stored as True or False by CStr, which the UCase compare
    ''' accepts; a missing key reads as empty and leaves the box unchecked.
    ''' </summary>
    Private Sub frmgwiu_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Dim strDefault As String, strLogging As String, strUnique As String, strIgnoreErr As String, strUnique1 As String


        DomainPath.Text = GetSetting("GWIU", "Startup", "DomainPath", "")
        Text2.Text = GetSetting("GWIU", "Startup", "ImportFile", "")
        LogFile.Text = GetSetting("GWIU", "Startup", "ErrorLogFile", "")

        strDefault = GetSetting("GWIU", "Startup", "UIDMode", "")
        strLogging = GetSetting("GWIU", "Startup", "LoggingEnabled", "")
        strUnique = GetSetting("GWIU", "Startup", "Unique", "")
        strUnique1 = GetSetting("GWIU", "Startup", "UniqueFirstLast", "")
        strIgnoreErr = GetSetting("GWIU", "Startup", "IgnoreErrors", "")

        If UCase(strLogging) = "TRUE" Then
            LogCheckBox1.Checked = True
        Else
            LogCheckBox1.Checked = False
        End If

        If UCase(strUnique) = "TRUE" Then
            UniqueCheckBox1.Checked = True
        Else
            UniqueCheckBox1.Checked = False
        End If

        If UCase(strUnique1) = "TRUE" Then
            UniqueCheckBox2.Checked = True
        Else
            UniqueCheckBox2.Checked = False
        End If

        If UCase(strIgnoreErr) = "TRUE" Then
            ErrCheckBox1.Checked = True
        Else
            ErrCheckBox1.Checked = False
        End If

        ' UIDMode uses the same codes that SaveSettings writes: 2 for optGWOnly, 1 for
        ' OptGWExtEnt, and anything else selects OptNDS.
        Select Case strDefault

            Case "2"
                optGWOnly.Checked = True
            Case "1"
                OptGWExtEnt.Checked = True
            Case Else
                OptNDS.Checked = True
        End Select
        blnConnectFlag = False
        blnLoadDataFlag = False

    End Sub

    Private Sub frmgwiu_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed

        SaveSettings()

    End Sub

    ''' <summary>
    ''' Writes every option back each time it runs; both quit handlers and the Closed handler call
    ''' it.
    ''' </summary>
    Private Sub SaveSettings()

        If optGWOnly.Checked = True Then
            SaveSetting("GWIU", "Startup", "UIDMode", "2")
        ElseIf OptGWExtEnt.Checked = True Then
            SaveSetting("GWIU", "Startup", "UIDMode", "1")
        Else
            SaveSetting("GWIU", "Startup", "UIDMode", "0")
        End If

        SaveSetting("GWIU", "Startup", "LoggingEnabled", CStr(LogCheckBox1.Checked))
        SaveSetting("GWIU", "Startup", "DomainPath", DomainPath.Text)
        SaveSetting("GWIU", "Startup", "ErrorLogFile", LogFile.Text)

        SaveSetting("GWIU", "Startup", "IgnoreErrors", CStr(ErrCheckBox1.Checked))
        SaveSetting("GWIU", "Startup", "ImportFile", Text2.Text)
        SaveSetting("GWIU", "Startup", "Unique", CStr(UniqueCheckBox1.Checked))
        SaveSetting("GWIU", "Startup", "UniqueFirstLast", CStr(UniqueCheckBox2.Checked))

    End Sub

    Private Sub DomainPath_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles DomainPath.KeyPress
        Dim KeyAscii As Short = CShort(Asc(eventArgs.KeyChar))

        ' Pressing Enter in the path box connects at once, as the Connect button would.
        If KeyAscii = 13 Then
            ConnectBtn_Click(ConnectBtn, New System.EventArgs())
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub LogCheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogCheckBox1.CheckedChanged

    End Sub

    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click

    End Sub

    Private Sub ErrCheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ErrCheckBox1.CheckedChanged

    End Sub

    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub DmnBrwseBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DmnBrwseBtn.Click


        ' Lets the user pick the domain folder; a cancelled dialog leaves the path unchanged.
        Dim Browse As FolderBrowserDialog = New FolderBrowserDialog

        If Browse.ShowDialog = Windows.Forms.DialogResult.OK Then ' Show the FolderBrowserDialog.
            DomainPath.Text = Browse.SelectedPath

        End If

    End Sub

    Private Sub ImBrwseBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImBrwseBtn.Click
        Dim openFileDialog1 As New OpenFileDialog

        ' FilterIndex is one-based, so 1 selects the csv filter first.
        openFileDialog1.InitialDirectory = "c:\"
        openFileDialog1.Filter = "comma separated variable (*.csv)|*.csv|text files (*.txt)|*.txt|All files (*.*)|*.*"
        openFileDialog1.FilterIndex = 1
        openFileDialog1.RestoreDirectory = True
        openFileDialog1.Title = "Select Data File to Import"

        If openFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Text2.Text = openFileDialog1.FileName
        End If

    End Sub

    Private Sub UniqueCheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UniqueCheckBox1.CheckedChanged

    End Sub

    Private Sub UniqueCheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UniqueCheckBox2.CheckedChanged

    End Sub
End Class
