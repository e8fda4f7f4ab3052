''' <summary>
''' Checks that closing the main window saves the creation mode, the four checkboxes and the three
''' paths, and that the next ShowMainForm restores them; the second round switches to external
''' entity and clears one box to show that a later close overwrites the saved values.
''' </summary>
Public Class SettingsTests
    <Fact>
    Sub ClosingSavesTheChoicesThatTheNextStartRestores()
        Dim frm As frmgwiu = ShowMainForm()
        frm.optGWOnly.Checked = True
        frm.LogCheckBox1.Checked = True
        frm.ErrCheckBox1.Checked = True
        frm.UniqueCheckBox1.Checked = True
        frm.UniqueCheckBox2.Checked = True
        frm.DomainPath.Text = "/data/DOM"
        frm.Text2.Text = "/data/users.csv"
        frm.LogFile.Text = "/data/gwiu.err"
        frm.Close()

        frm = ShowMainForm()
        Assert.True(frm.optGWOnly.Checked)
        Assert.True(frm.LogCheckBox1.Checked And frm.ErrCheckBox1.Checked And frm.UniqueCheckBox1.Checked And frm.UniqueCheckBox2.Checked)
        Assert.Equal({"/data/DOM", "/data/users.csv", "/data/gwiu.err"}, {frm.DomainPath.Text, frm.Text2.Text, frm.LogFile.Text})

        frm.OptGWExtEnt.Checked = True
        frm.LogCheckBox1.Checked = False
        frm.Close()
        frm = ShowMainForm()
        Assert.True(frm.OptGWExtEnt.Checked)
        Assert.False(frm.LogCheckBox1.Checked)
        frm.Close()
    End Sub
End Class
