''' <summary>
''' Checks how LoadBtn reads the CSV file named in Text2: the header sets the global FieldOrder,
''' blank lines and lines without a comma are dropped, and a bad header shows one error box, empties
''' List1, clears blnLoadDataFlag and keeps the last good file as the saved ImportFile setting.
''' </summary>
Public Class LoadDataTests
    Private Function LoadFile(ByVal frm As frmgwiu, ByVal Lines As String) As List(Of String)
        frm.Text2.Text = Path.Combine(NewFolder(), "data.csv")
        File.WriteAllText(frm.Text2.Text, Lines)
        Return CloseDialogs(Sub() frm.LoadBtn.PerformClick())
    End Function

    <Fact>
    Sub LoadDataKeepsTheLinesWithCommas()
        Dim frm As frmgwiu = ShowMainForm()
        Dim texts As List(Of String) = LoadFile(frm, "surname,NetID,Domain,PO,AccountID,FID" & vbCrLf & "Smith,jsmith,DOM,PO1,jsmith,1" & vbCrLf & vbCrLf & "no comma" & vbCrLf & "Jones,ajones,DOM,PO1,ajones,2" & vbCrLf)
        Assert.Empty(texts)
        Assert.Equal({"Smith,jsmith,DOM,PO1,jsmith,1", "Jones,ajones,DOM,PO1,ajones,2"}, frm.List1.Items.Cast(Of String)())
        ' The lower-case "surname" comes back as "Surname" and the FID column as "MailboxID", so
        ' header names are matched ignoring case and stored under the program's field names.
        Assert.Equal({"Surname", "NetID", "Domain", "PO", "AccountID", "MailboxID"}, FieldOrder.Cast(Of String)())
        frm.Close()
    End Sub

    <Theory>
    <InlineData("Surname,Bogus,NetID,Domain,PO,AccountID", "Invalid Field Name")>
    <InlineData("Surname,NetID,Domain,PO", "Missing Required Fields")>
    <InlineData("Surname", "MUST Contain Valid Field List")>
    Sub LoadDataRejectsABadHeader(ByVal Header As String, ByVal Message As String)
        Dim frm As frmgwiu = ShowMainForm()
        ' A good file is loaded first, so the failing load has loaded lines to discard and a saved
        ' path to keep.
        Assert.Empty(LoadFile(frm, "Surname,NetID,Domain,PO,AccountID" & vbCrLf & "Smith,jsmith,DOM,PO1,jsmith" & vbCrLf))
        Dim strGoodFile As String = frm.Text2.Text
        Dim texts As List(Of String) = LoadFile(frm, Header & vbCrLf & "Smith,jsmith,DOM,PO1,jsmith" & vbCrLf)
        Assert.Single(texts)
        Assert.Contains(Message, texts(0))
        Assert.Empty(frm.List1.Items)
        ' A failed load leaves nothing to import, and keeps the last good file as the saved one.
        Assert.False(blnLoadDataFlag)
        Assert.Equal(strGoodFile, GetSetting("GWIU", "Startup", "ImportFile"))
        frm.Close()
    End Sub
End Class
