Imports WindowsApplication1.My

Public Class GroupEntryTests
    Inherits HerdTest

    <Fact>
    Public Sub Sets_a_condition_for_all_found_cows_and_the_cow_page_shows_it()
        MakeHerd()
        Dim main = OpenMainpage()
        Raise(main.ToolStripEditlistsbtn, "Click")
        MyProject.Forms.Lists.Close()
        ' Five cows, all born 2019 except CORA (2020), so a search for 2019 should find four of
        ' them and leave CORA out.
        For Each cow In {"ANNA", "BESS", "CORA", "DOT", "EVE"}
            AddCow(cow, "T" & cow, If(cow = "CORA", 2020, 2019))
        Next
        Raise(main.ToolStripSearchbtn, "Click")
        Dim s = MyProject.Forms.Search
        Raise(s.SerchCwbtn, "Click")
        ' The item at index 2 is paired with the text 2019 and entered as a search term before
        ' Find runs. The four found cows asserted below depend on that pairing.
        s.Cwitemslst.SelectedIndex = 2
        s.Searchtxbx.Text = "2019"
        Raise(s.Entbtn, "Click")
        Raise(s.Findbtn, "Click")
        Raise(s.Groupentrybtn, "Click")
        Dim g = MyProject.Forms.Group_Entry
        Assert.Equal(4, g.Foundlst.Items.Count)

        g.Actionlst.SelectedIndex = 0
        g.itemlst.SelectedIndex = 1
        ' The condition is read back from the form after the action and item are picked, so the
        ' check below compares against whatever text the form filled in rather than a fixed word.
        Dim condition = g.textbx.Text
        Raise(g.OKbtn, "Click")
        Raise(g.Sendbtn, "Click")
        ' Writes the picked condition and every message shown, to help read a failing run.
        Console.WriteLine(condition & " " & String.Join(" | ", Messages))

        LoadCow("BESS")
        Assert.Equal(condition, main.Ccondtxbx.Text)
        ' CORA was not among the found cows, so the group entry must leave her condition empty.
        LoadCow("CORA")
        Assert.Equal("", main.Ccondtxbx.Text)
    End Sub

End Class
