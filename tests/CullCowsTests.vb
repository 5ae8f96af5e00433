Imports WindowsApplication1.My

Public Class CullCowsTests
    Inherits HerdTest

    <Fact>
    Public Sub Chosen_cows_get_birth_dates_and_CCIA_numbers_in_their_records_and_the_CLIA_file()
        MakeHerd()
        Dim main = OpenMainpage()
        For Each cow In {"ANNA", "BESS", "CORA", "DOT", "EVE"}
            AddCow(cow, "T" & cow, 2019)
        Next
        Raise(main.CullCowsToolStripMenuItem, "Click")
        Dim c = MyProject.Forms.CCIACows
        Assert.Equal(5, c.Herdlistbx.Items.Count)
        ' Picking index 1 twice moves BESS, then CORA (which slid up into index 1), into the
        ' selected list, leaving ANNA, DOT and EVE: 3 items.
        c.Herdlistbx.SelectedIndex = 1
        c.Herdlistbx.SelectedIndex = 1
        Assert.Equal(3, c.Herdlistbx.Items.Count)

        c.Selectedlstbx.SelectedIndex = 0
        ' The full 15-digit tag goes to the first selected cow, BESS, and the second Enter gives
        ' CORA the next number, 124000111222334.
        c.CCIAtxbx.Text = "124000111222333"
        Raise(c.enterbtn, "Click")
        Raise(c.enterbtn, "Click")
        ' Each pass selects one cow, opens the date entry and sets its date: BESS gets Mar 5 and
        ' CORA Mar 6 2019, shown as Mar/6 in CORA's item.
        For i = 0 To 1
            c.Selectedlstbx.SelectedIndex = i
            Raise(c.datebtn, "Click")
            c.DateTimePicker1.Value = New Date(2019, 3, 5 + i)
        Next
        Assert.Equal("CORA, 2019, Mar/6, 124000111222334, F, 0", c.Selectedlstbx.Items(1))
        ' Savebtn writes the tags to the records, and reloading CORA on Mainpage confirms it.
        Raise(c.Savebtn, "Click")
        LoadCow("CORA")
        Assert.Equal("124000111222334", main.Ccliatxbx.Text)

        Dim csv = Path.Combine(UserDir, "clia.csv")
        OnDialog = Sub(f)
                       Descendants(f).OfType(Of ComboBox)().First(Function(x) x.Text.StartsWith("Bd_")).Text = csv
                       Descendants(f).OfType(Of Button)().First(Function(b) b.Text = "Save").PerformClick()
                   End Sub
        ' The two answers are read as the CLIA account and then the premises, as AB123 and PREM9
        ' in the expected row show.
        Inputs.Enqueue("AB123")
        Inputs.Enqueue("PREM9")
        Raise(c.Fileforslctedbtn, "Click")
        Dim lines = File.ReadAllLines(csv)
        Assert.Equal("""Birthdate"",""AB123"",20190305,""AB"",124000111222333,,""C"",""PREM9"",""F"",,,,", lines(1))
        Assert.StartsWith("""Birthdate"",""AB123"",20190306,", lines(2))
    End Sub

    <Fact>
    Public Sub Cancelling_the_new_CLIA_address_keeps_the_old_one()
        MakeHerd()
        Dim main = OpenMainpage()
        Raise(main.CullCowsToolStripMenuItem, "Click")
        Dim before = MySettings.Default.CLIAweb
        Inputs.Enqueue("")
        ' An empty answer to the prompt the double-click brings up leaves the stored CLIA address
        ' as it was.
        Raise(MyProject.Forms.CCIACows.websitelbl, "MouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
        Assert.Equal(before, MySettings.Default.CLIAweb)
    End Sub

End Class
