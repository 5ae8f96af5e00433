Imports WindowsApplication1.My

''' <summary>
''' The cow page's events: finding a cow, editing her through the pick lists and the date and year
''' controls, the herd tagging boxes, and a day born that is no date.
''' </summary>
Public Class MainpageCowPageTests
    Inherits HerdTest

    <Fact>
    Public Sub The_load_button_finds_a_cow_typed_in_the_cow_box()
        MakeHerd()
        Dim main = OpenMainpage()
        AddCow("BESS", "A1", 2019)
        ' The name is typed in lower case, so finding BESS shows the lookup does not depend on
        ' case.
        main.CowIDtxbx.Text = "bess"
        Raise(main.Getcowbtn, "Click")
        Assert.Equal("BESS", main.Cnametxbx.Text)
        Assert.Equal("2019", main.Cyeartxbx.Text)
        Assert.Equal("A1", main.Cmettagtxbx.Text)
    End Sub

    <Fact>
    Public Sub Picks_and_date_controls_stand_after_save_and_reopen()
        MakeHerd()
        Dim main = OpenMainpage()
        AddCow("BESS", "A1", 2019)
        LoadCow("BESS")
        PickFrom(main.Ccolortxbx, main.Cbodycolist, "Red")
        ' The face colour is joined to the body colour in the same box, which gives "Red Blaze"
        ' after the restart.
        main.Cfacecolst.SelectedItem = "Blaze"
        PickFrom(main.Cezetxbx, main.Cezelst, "Easy Pull")
        PickFrom(main.Csizetxbx, main.Csizelst, "Med")
        PickFrom(main.Ccondtxbx, main.Ccondlst, "Good")
        ' A second health pick is added after the first one, separated by two spaces ("Lame
        ' Bloat"), rather than replacing it.
        PickFrom(main.Chealthtxbx, main.CHeathlst, "Lame")
        PickFrom(main.Chealthtxbx, main.CHeathlst, "Bloat")
        PickFrom(main.Ctreattxbx, main.Ctreatlist, "Sulfa")
        PickFrom(main.Csirtxbx, main.Sirelst, "Charolais")
        PickFrom(main.Cmothertxbx, main.Cmothlst, "Good")
        PickFrom(main.Cdispostxbx, main.Cdisposlist, "Quiet")
        PickFrom(main.Cbagtxbx, main.Cbaglst, "Very Good")
        PickFrom(main.Cfeettxbx, main.Cfeetlst, "Lost toe")
        main.Cdamtxbx.Text = "MOLLY"
        ' Each click moves the horn box to its next value. Two clicks from a new cow end at
        ' Polled.
        Raise(main.Chorntxbx, "MouseClick")
        Raise(main.Chorntxbx, "MouseClick")
        Raise(main.Cdatetxbx, "MouseClick")
        ' The picker is set to Mar 5, 2019. The day-plus label then makes it Mar/6, and the
        ' year-minus label turns 2019 into 2018.
        main.CowTimePicker.Value = New Date(2019, 3, 5)
        Raise(main.CowTimePicker, "TextChanged")
        Raise(main.Cdaypluslbl, "Click")
        Raise(main.Cyrminulbl, "Click")
        Raise(main.CowSavebtn, "Click")
        main = RestartMainpage()
        LoadCow("BESS")
        Assert.Equal("Red Blaze", main.Ccolortxbx.Text)
        Assert.Equal("Easy Pull", main.Cezetxbx.Text)
        Assert.Equal("Med", main.Csizetxbx.Text)
        Assert.Equal("Good", main.Ccondtxbx.Text)
        Assert.Equal("Lame  Bloat", main.Chealthtxbx.Text)
        Assert.Equal("Sulfa", main.Ctreattxbx.Text)
        Assert.Equal("Charolais", main.Csirtxbx.Text)
        Assert.Equal("Good", main.Cmothertxbx.Text)
        Assert.Equal("Quiet", main.Cdispostxbx.Text)
        Assert.Equal("Very Good", main.Cbagtxbx.Text)
        Assert.Equal("Lost toe", main.Cfeettxbx.Text)
        Assert.Equal("MOLLY", main.Cdamtxbx.Text)
        Assert.Equal("Polled", main.Chorntxbx.Text)
        Assert.Equal("Mar/6", main.Cdatetxbx.Text)
        Assert.Equal("2018", main.Cyeartxbx.Text)
    End Sub

    <Fact>
    Public Sub A_herd_tagging_box_shares_that_herds_tag_folder_and_stands_after_save()
        MakeHerd()
        Dim main = OpenMainpage()
        ' tgsave is read through reflection; it holds each herd's tag folder.
        Dim tgsave = CType(Field(main, "tgsave"), String())
        Assert.True(main.CheckBox1.Checked)
        ' The two boxes act as a pair: checking box 2 clears box 1 and copies slot 1's tag folder
        ' into slot 2.
        main.CheckBox2.Checked = True
        Assert.False(main.CheckBox1.Checked)
        Assert.Equal(tgsave(1), tgsave(2))
        ' The save is called directly so that the restarted page reads the boxes back from the
        ' saved state.
        CallPrivate(main, "saveHerdtags")
        main = RestartMainpage()
        Assert.True(main.CheckBox2.Checked)
        Assert.False(main.CheckBox1.Checked)
    End Sub

    <Fact>
    Public Sub A_day_born_that_is_no_date_is_refused_with_the_codes_message()
        MakeHerd()
        Dim main = OpenMainpage()
        AddCow("BESS", "A1", 2019)
        LoadCow("BESS")
        ' Feb/30 is no real date. Saving is refused with a message that names the cow.
        main.Cdatetxbx.Text = "Feb/30"
        Raise(main.CowSavebtn, "Click")
        Assert.Contains(Messages, Function(m) m.StartsWith("BESS needs date born fixed"))
        main = RestartMainpage()
        LoadCow("BESS")
        ' After the restart the day born is still empty, so the refused date was never written.
        Assert.Equal("", main.Cdatetxbx.Text)
    End Sub

End Class
