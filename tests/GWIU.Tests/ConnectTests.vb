''' <summary>
''' Checks connecting the main window to a domain folder: an existing folder sets the domain name
''' from the folder's name and sets blnConnectFlag without any dialog, while a missing folder shows
''' one error box and leaves the window marked NOT CONNECTED.
''' </summary>
Public Class ConnectTests
    <Fact>
    Sub ConnectShowsTheDomainsName()
        Dim strDir As String = NewFolder()
        Directory.CreateDirectory(Path.Combine(strDir, "DOM", "PO1"))
        Dim frm As frmgwiu = ShowMainForm()
        frm.DomainPath.Text = Path.Combine(strDir, "DOM")
        Assert.Empty(CloseDialogs(Sub() frm.ConnectBtn.PerformClick()))
        Assert.Equal("DOM", frm.DomainName.Text)
        Assert.True(blnConnectFlag)
        frm.Close()
    End Sub

    <Fact>
    Sub ConnectToAMissingFolderShowsTheError()
        Dim frm As frmgwiu = ShowMainForm()
        frm.DomainPath.Text = Path.Combine(NewFolder(), "NoSuchDomain")
        Dim texts As List(Of String) = CloseDialogs(Sub() frm.Connect.PerformClick())
        Assert.Single(texts)
        Assert.StartsWith("Domain Connect Error | Path not found", texts(0))
        Assert.Equal("NOT CONNECTED", frm.DomainName.Text)
        Assert.False(blnConnectFlag)
        frm.Close()
    End Sub
End Class
