Imports WindowsApplication1.My

''' <summary>
''' Mainpage's record routines: the herd is formed and loaded, cows and calves are written and read
''' back, the tree, calf deletion and restoring a culled cow, and the cow record's layout.
''' </summary>
Public Class MainpageRecordTests
    Inherits HerdTest

    ''' <summary>
    ''' The directory menu item is clicked before MakeHerd, so the herd is formed while the main
    ''' page is already open rather than found when it first loads. The MouseClick on the cow ID box
    ''' comes between the herd being made and the herd list being checked.
    ''' </summary>
    <Fact>
    Public Sub Create_or_find_your_herd_forms_the_files_and_the_main_page_loads_the_empty_herd()
        Dim main = OpenMainpage()
        Raise(main.SetDirectoryForFilesToolStripMenuItem, "Click")
        MakeHerd()
        Raise(main.CowIDtxbx, "MouseClick")
        ' The herd folder is expected to be named "Herdbook" under UserDir, with its cow directory
        ' at HerdFiles\HBcowdir.kd.
        Assert.True(File.Exists(Path.Combine(UserDir, "Herdbook", "HerdFiles", "HBcowdir.kd")))
        Assert.Equal({"Herdbook"}, main.Herdslst.Items.Cast(Of String)())
        Raise(main.ActiveCowListToolStripMenuItem, "Click")
        ' An empty herd still yields a count entry, "{0 Cows}", in the active cow list.
        Assert.Contains("{0 Cows}", main.AcCowList.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub Two_cows_added_come_back_in_the_cow_list_after_a_restart()
        MakeHerd()
        OpenMainpage()
        AddCow("BESS", "A1", 2019)
        AddCow("DAISY", "A2", 2020)
        ' Both cows are looked for on the page RestartMainpage returns, not the one they were
        ' added through. The check is therefore of what was kept across the restart.
        Dim main = RestartMainpage()
        Raise(main.ActiveCowListToolStripMenuItem, "Click")
        Dim items = main.AcCowList.Items.Cast(Of String)().ToList()
        Assert.Contains("BESS", items)
        Assert.Contains("DAISY", items)
    End Sub

    <Fact>
    Public Sub A_change_saved_on_the_cow_page_stands_when_she_is_picked_again()
        MakeHerd()
        Dim main = OpenMainpage()
        AddCow("BESS", "A1", 2019)
        AddCow("DAISY", "A2", 2020)
        Raise(main.ActiveCowListToolStripMenuItem, "Click")
        ' Setting SelectedItem loads that cow into the cow page fields. The name check on the next
        ' line confirms this before any field is edited.
        main.AcCowList.SelectedItem = "DAISY"
        Assert.Equal("DAISY", main.Cnametxbx.Text)
        main.Cnotestxbx.Text = "bought 2023"
        Raise(main.CowSavebtn, "Click")
        ' Picking BESS in between shows her empty notes. The notes box is refilled on each pick,
        ' so DAISY's text later comes back from her saved record.
        main.AcCowList.SelectedItem = "BESS"
        Assert.Equal("", main.Cnotestxbx.Text)
        main.AcCowList.SelectedItem = "DAISY"
        Assert.Equal("bought 2023", main.Cnotestxbx.Text)
    End Sub

    <Fact>
    Public Sub A_calf_recorded_lists_under_its_dam_after_a_restart()
        MakeHerd()
        OpenMainpage()
        AddCow("BESS", "A1", 2019)
        ' AddCalf is given the dam's name, the calf tag, the sex and the birth date.
        AddCalf("BESS", "12", "Female", New Date(2024, 3, 5))
        Dim main = RestartMainpage()
        Raise(main.ActiveCowListToolStripMenuItem, "Click")
        main.AcCowList.SelectedItem = "BESS"
        ' The calf list shows birth years only: the calf born 5 March 2024 is listed as "2024".
        ' Its date box reads "Mar/5", month abbreviation and day without the year.
        Assert.Equal({"2024"}, main.cfcalflistlstbx.Items.Cast(Of String)())
        Assert.Equal("12", main.cftagtxbx.Text)
        Assert.Equal("Female", main.cfsextxbx.Text)
        Assert.Equal("Mar/5", main.cfdatetxbx.Text)
    End Sub

    <Fact>
    Public Sub Show_tree_shows_the_dam_and_sire_given_on_the_cow_page()
        MakeHerd()
        Dim main = OpenMainpage()
        AddCow("BESS", "A1", 2019)
        LoadCow("BESS")
        ' The dam is typed straight into its box, while the sire is picked from the sire list
        ' through PickFrom. The tree later shows "Herford" as "HERFORD".
        main.Cdamtxbx.Text = "MOLLY"
        PickFrom(main.Csirtxbx, main.Sirelst, "Herford")
        Raise(main.CowSavebtn, "Click")
        main = RestartMainpage()
        LoadCow("BESS")
        ' After the restart both parents come from the saved record. TreeBox1 shows the dam,
        ' TreeBox2 the sire and TreeBox9 the cow herself.
        Raise(main.ShowTreebtn, "Click")
        Assert.True(main.TreePanel.Visible)
        Assert.Equal("MOLLY", main.TreeBox1.Text)
        Assert.Equal("HERFORD", main.TreeBox2.Text)
        Assert.Equal("BESS", main.TreeBox9.Text)
    End Sub

    <Fact>
    Public Sub Delete_calf_removes_the_picked_calf_line_from_the_files()
        MakeHerd()
        Dim main = OpenMainpage()
        AddCow("BESS", "A1", 2019)
        AddCalf("BESS", "12", "Female", New Date(2023, 3, 5))
        AddCalf("BESS", "13", "Male", New Date(2024, 3, 9))
        LoadCow("BESS")
        ' Index 0 is the 2023 calf, tag 12. Once it is deleted and the herd reloaded, only the
        ' 2024 calf, tag 13, is left.
        main.cfcalflistlstbx.SelectedIndex = 0
        Raise(main.DeleteCalfToolStripMenuItem, "Click")
        Assert.Contains("Calf line deleted from BESS's records", Messages)
        main = RestartMainpage()
        LoadCow("BESS")
        Assert.Equal({"2024"}, main.cfcalflistlstbx.Items.Cast(Of String)())
        Assert.Equal("13", main.cftagtxbx.Text)
    End Sub

    <Fact>
    Public Sub A_culled_cow_leaves_the_active_list_and_restore_brings_her_back()
        MakeHerd()
        Dim main = OpenMainpage()
        AddCow("BESS", "A1", 2019)
        AddCow("DAISY", "A2", 2020)
        LoadCow("BESS")
        ' Choosing "Culled" as her pasture and then saving is what takes BESS off the active list.
        PickFrom(main.Cpasttxbx, main.Cpastlist, "Culled")
        Raise(main.CowSavebtn, "Click")
        Raise(main.ActiveCowListToolStripMenuItem, "Click")
        Assert.DoesNotContain("BESS", main.AcCowList.Items.Cast(Of String)())
        ' The restore prompt is answered in lower case, "bess", and she still comes back as
        ' "BESS".
        Inputs.Enqueue("bess")
        Raise(main.RestoreACulledCowToHerdToolStripMenuItem, "Click")
        Raise(main.ActiveCowListToolStripMenuItem, "Click")
        Assert.Contains("BESS", main.AcCowList.Items.Cast(Of String)())
        Assert.Contains("Change BESS's Pasture--and Save", Messages)
    End Sub

    <Fact>
    Public Sub Adding_a_cow_with_no_name_is_refused_and_writes_nothing()
        Dim herd = MakeHerd()
        Dim main = OpenMainpage()
        Raise(main.Addherdbtn, "Click")
        Raise(main.NCaddbtn, "Click")
        Assert.Contains("you must put cows name in textbox", Messages)
        ' The cow directory still starts with "#  " after the refused add, so nothing was written
        ' at the start of HBcowdir.kd.
        Assert.StartsWith("#  ", File.ReadAllText(Path.Combine(herd, "HerdFiles", "HBcowdir.kd")))
    End Sub

    <Fact>
    Public Sub A_cow_record_written_reads_back_field_for_field_and_by_Search()
        MakeHerd()
        Dim main = OpenMainpage()
        AddCow("ABCDEFGHIJKLMNO", "A1", 2019)
        LoadCow("ABCDEFGHIJKLMNO")
        ' Field reads the page's private arrays. The cow array is filled here, then read back
        ' after the private put and get routines run.
        Dim cw = CType(Field(main, "cw"), Integer())
        Dim cow = CType(Field(main, "cow"), String())
        Dim written(25) As String
        For f = 1 To 25
            ' Each field filled to its width with its own letter, so a shifted field shows.
            written(f) = New String(ChrW(64 + f), cw(f))
        Next
        ' Fields 1 and 2 are overwritten with the cow's name and birth year, the same ones she was
        ' added with above.
        written(1) = "ABCDEFGHIJKLMNO" : written(2) = "2019"
        For f = 1 To 25
            cow(f) = written(f)
        Next
        CallPrivate(main, "putcowrecord")
        ' The fields are blanked before getcowrecord, so any value that comes back must have been
        ' read from the file rather than left in the array.
        For f = 1 To 25
            cow(f) = ""
        Next
        CallPrivate(main, "getcowrecord")
        ' Index 0 is skipped on both sides, since only fields 1 to 25 are written and compared.
        Assert.Equal(written.Skip(1), cow.Skip(1).Take(25))
        ' Search's ACow table is read after Edit Lists and Search are opened. Row 0, columns 1 to
        ' 25, must hold the same 25 fields, so both readers agree on the record's layout.
        Raise(main.ToolStripEditlistsbtn, "Click")
        Dim search = MyProject.Forms.Search
        search.Show()
        Application.DoEvents()
        Dim acow = CType(Field(search, "ACow"), String(,))
        Assert.Equal(written.Skip(1), Enumerable.Range(1, 25).Select(Function(f) acow(0, f)))
    End Sub

End Class
