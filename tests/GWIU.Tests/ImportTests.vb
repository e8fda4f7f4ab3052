''' <summary>
''' Each test connects the main window to a new domain folder DOM with post offices PO1 and PO2,
''' loads a CSV file and imports it.
''' </summary>
Public Class ImportTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets its own temporary folder and
    ''' its own DOM domain.
    ''' </summary>
    Private ReadOnly Dir As String = NewFolder()
    Private ReadOnly Main As frmgwiu

    Public Sub New()
        Directory.CreateDirectory(Path.Combine(Dir, "DOM", "PO1"))
        Directory.CreateDirectory(Path.Combine(Dir, "DOM", "PO2"))
        Main = ShowMainForm()
        Main.DomainPath.Text = Path.Combine(Dir, "DOM")
        ' The window must be connected before importing: the stub's Create throws unless the
        ' record's domain is DOM and its PO is one of DOM's sub-folders.
        Main.ConnectBtn.PerformClick()
        ' ShowMainForm restores the choices saved when an earlier test closed the window, so every
        ' option is set here explicitly.
        Main.OptNDS.Checked = True
        Main.UniqueCheckBox1.Checked = False
        Main.UniqueCheckBox2.Checked = False
        Main.ErrCheckBox1.Checked = False
        Main.LogCheckBox1.Checked = False
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Main.Close()
    End Sub

    ' Loads the lines and presses Import; returns the texts of the dialogs that it opened.
    Private Function Import(ByVal ParamArray Lines() As String) As List(Of String)
        Main.Text2.Text = Path.Combine(Dir, "data.csv")
        File.WriteAllLines(Main.Text2.Text, Lines)
        Main.LoadData.PerformClick()
        Return CloseDialogs(Sub() Main.ImportBtn.PerformClick())
    End Function

    ' The accounts in a post office's users.txt, a line of fields each.
    Private Function Accounts(ByVal PO As String) As List(Of String())
        ' File.ReadAllLines throws if no account was ever created in that post office, because the
        ' stub writes users.txt only on Save.
        Return File.ReadAllLines(Path.Combine(Dir, "DOM", PO, "users.txt")).Select(Function(l) Split(l, vbTab)).ToList()
    End Function

    <Theory>
    <InlineData("OptNDS", "NDS", "Smith", "")>
    <InlineData("optGWOnly", "GW", "", "")>
    <InlineData("OptGWExtEnt", "EXTERNAL", "Smith", "jsmith")>
    Sub ImportCreatesTheAccountsByCreationMode(ByVal Mode As String, ByVal Kind As String, ByVal Surname As String, ByVal NetID As String)
        CType(Main.Controls.Find(Mode, True)(0), RadioButton).Checked = True
        Assert.Empty(Import("Surname,GivenName,NetID,Domain,PO,AccountID,Department,Visibility,MailboxExpDate,FID",
                            "Smith,John,jsmith,DOM,PO1,jsmith,Sales,domain,2030-06-30,101",
                            "Jones,Ann,ajones,DOM,PO2,ajones,,,"))

        ' For John Smith, AccountID jsmith becomes field 0, FID 101 becomes the MailboxID,
        ' "domain" visibility is saved as 3 and the date is kept; Surname and NetID change with
        ' the mode, so the theory passes them in.
        Assert.Equal({"jsmith", Surname, "John", "jsmith", NetID, Kind, "101", "Sales", "", "", "", "", "2030-06-30", "3"}, Accounts("PO1").Single())
        ' The Jones row has one field fewer than the header and still imports; its empty
        ' visibility is saved as 0, and its unset expiry date is written as an empty field.
        Assert.Equal({"ajones", "Ann", Kind, "", "0"}, Accounts("PO2").Single().Where(Function(f, i) {0, 2, 5, 12, 13}.Contains(i)))
        ' lblCountBox counts the records read and lblUserBox shows the last one.
        Assert.Equal("2", ImportForm.DefInstance.lblCountBox.Text)
        Assert.Equal("ajones", ImportForm.DefInstance.lblUserBox.Text)
        Assert.Empty(ImportForm.DefInstance.ErrListBox1.Items)

        ' The main window waits for the progress dialog's Ok.
        Assert.False(Main.Enabled)
        ImportForm.DefInstance.OkBtn.PerformClick()
        Assert.True(Main.Enabled)
    End Sub

    ''' <summary>
    ''' Of seven records only jsmith and bblack are created: JSMITH repeats jsmith's NetID and,
    ''' ignoring case, its account ID; jsmith2 repeats John Smith's names; bbrown names missing PO9;
    ''' ggreen has a 1960 expiry date; wwhite names domain OTHER.
    ''' </summary>
    <Fact>
    Sub ImportCountsListsAndLogsTheRecordsInErrorAndCreatesTheRest()
        Main.UniqueCheckBox1.Checked = True
        Main.UniqueCheckBox2.Checked = True
        Main.ErrCheckBox1.Checked = True
        Main.LogCheckBox1.Checked = True
        Main.LogFile.Text = Path.Combine(Dir, "gwiu.err")
        Assert.Empty(Import("Surname,GivenName,NetID,Domain,PO,AccountID,MailboxExpDate",
                            "Smith,John,jsmith,DOM,PO1,jsmith,",
                            "Smith,Jack,jsmith,DOM,PO2,JSMITH,",
                            "Smith,John,jsmith2,DOM,PO2,jsmith2,",
                            "Brown,Bob,bbrown,DOM,PO9,bbrown,",
                            "Green,Gail,ggreen,DOM,PO1,ggreen,1960-01-01",
                            "White,Walt,wwhite,OTHER,PO1,wwhite,",
                            "Black,John,bblack,DOM,PO2,bblack,2037-12-31"))

        Assert.Equal({"jsmith"}, Accounts("PO1").Select(Function(f) f(0)))
        Assert.Equal({"bblack"}, Accounts("PO2").Select(Function(f) f(0)))
        Dim errors As String() = ImportForm.DefInstance.ErrListBox1.Items.Cast(Of String)().ToArray()
        ' Each error line starts with the record's account ID followed by " - ", and the errors
        ' are listed in file order.
        Assert.Equal({"JSMITH", "jsmith2", "bbrown", "ggreen", "wwhite"}, errors.Select(Function(e) e.Substring(0, e.IndexOf(" - "))))
        Assert.Equal("5", ImportForm.DefInstance.lblErrorBox.Text)
        ' The count covers all seven records, including the five in error.
        Assert.Equal("7", ImportForm.DefInstance.lblCountBox.Text)
        ' With logging on, the log file holds exactly the listed error lines in the same order.
        Assert.Equal(errors, File.ReadAllLines(Main.LogFile.Text))
        ImportForm.DefInstance.OkBtn.PerformClick()
    End Sub

    <Fact>
    Sub ImportWithoutIgnoreErrorsShowsEachError()
        ' ErrCheckBox1 is off, so each failing record opens its own message box; here only bbrown
        ' fails, because PO9 does not exist.
        Dim texts As List(Of String) = Import("Surname,NetID,Domain,PO,AccountID", "Brown,bbrown,DOM,PO9,bbrown")
        Assert.Single(texts)
        Assert.StartsWith("Error on Import - bbrown", texts(0))
        Assert.Equal("1", ImportForm.DefInstance.lblErrorBox.Text)
        ImportForm.DefInstance.OkBtn.PerformClick()
    End Sub

    <Fact>
    Sub ImportAsksForDataFirst()
        ' With nothing loaded, Import only shows a message and leaves the main window enabled.
        Dim texts As List(Of String) = CloseDialogs(Sub() Main.Import.PerformClick())
        Assert.Single(texts)
        Assert.Contains("Load Data first", texts(0))
        Assert.True(Main.Enabled)
    End Sub
End Class
