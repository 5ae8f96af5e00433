Imports WindowsApplication1.My

Public Class MainpageRecordTests
    Inherits HerdTest

    <Fact>
    Public Sub Two_cows_added_come_back_in_the_cow_list_after_a_restart()
        MakeHerd()
        Dim main = OpenMainpage()
        AddCow("BESS", "A1", 2019)
        AddCow("DAISY", "A2", 2020)
        main.Dispose()
        main = OpenMainpage()
        Raise(main.ActiveCowListToolStripMenuItem, "Click")
        Dim items = main.AcCowList.Items.Cast(Of String)().ToList()
        Assert.Contains("BESS", items)
        Assert.Contains("DAISY", items)
    End Sub

    <Fact>
    Public Sub A_calf_recorded_lists_under_its_dam_after_a_restart()
        MakeHerd()
        Dim main = OpenMainpage()
        AddCow("BESS", "A1", 2019)
        AddCalf("BESS", "12", "Female", New Date(2024, 3, 5))
        main.Dispose()
        main = OpenMainpage()
        Raise(main.ActiveCowListToolStripMenuItem, "Click")
        main.AcCowList.SelectedItem = main.AcCowList.Items.Cast(Of String)().First(Function(s) s.StartsWith("BESS"))
        Assert.Equal("2024", main.cfcalflistlstbx.Items(0))
        Assert.Equal("12", main.cftagtxbx.Text)
        Assert.Equal("Female", main.cfsextxbx.Text)
        Assert.Equal("Mar/5", main.cfdatetxbx.Text)
    End Sub

End Class
