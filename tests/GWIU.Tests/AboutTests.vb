''' <summary>
''' Opens the About dialog from the main window's About item, then checks its version label and that
''' its Ok button closes it; any second entry, such as "not closed", would fail Assert.Single.
''' </summary>
Public Class AboutTests
    <Fact>
    Sub AboutShowsTheVersionAndOkClosesIt()
        Dim frm As frmgwiu = ShowMainForm()
        Dim strVersion As String = ""
        Dim texts As List(Of String) = CloseDialogs(Sub() frm.About.PerformClick(),
            Sub(dlg As Form)
                strVersion = CType(dlg, frmAbout).lblVersion.Text
                CType(dlg, frmAbout).OkBtn.PerformClick()
            End Sub)
        Assert.Single(texts)
        Assert.Equal("Version " & GetType(frmgwiu).Assembly.GetName().Version.ToString(), strVersion)
        frm.Close()
    End Sub
End Class
