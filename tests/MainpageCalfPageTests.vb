Imports WindowsApplication1.My

''' <summary>
''' The calf page and the new cow panel: a new calf entered through the page's controls, weights and
''' gains, adding cows, and a calf with no tag or a weight with letters.
''' </summary>
Public Class MainpageCalfPageTests
    Inherits HerdTest

    <Fact>
    Public Sub A_new_calf_entered_on_the_calf_page_keeps_each_field_after_a_restart()
        MakeHerd()
        Dim main = OpenMainpage()
        AddCow("BESS", "A1", 2019)
        ' Edit Lists makes the list files; leaving it reads them into the page's lists.
        Raise(main.ToolStripEditlistsbtn, "Click")
        Raise(MyProject.Forms.Lists.exitbtn, "Click")
        LoadCow("BESS")
        Raise(main.Newcalfbtn, "Click")
        Raise(main.cfsextxbx, "MouseClick")
        Raise(main.cfsextxbx, "MouseClick")
        main.cftagtxbx.Text = "20"
        Raise(main.cftgpluslbl, "Click")
        Raise(main.cftgpluslbl, "Click")
        Raise(main.cftgminuslbl, "Click")
        Raise(main.cfdatelbl, "Click")
        Raise(main.cfdtminuslbl, "Click")
        PickFrom(main.cfsiretxbx, main.cfsirelstbx, "Charolais")
        PickFrom(main.cfcolortxbx, main.cfbodycollst, "Black")
        main.cffacecollst.SelectedItem = "White"
        PickFrom(main.cfezetxbx, main.cfezelst, "Unassisted")
        PickFrom(main.cfcondtxbx, main.cfcondlst, "Good")
        Raise(main.cfhorntxbx, "MouseClick")
        Raise(main.cfdnMlbl, "Click")
        Raise(main.cfsizetxbx, "DoubleClick")
        main.cfsizetxbx.Text = "85"
        Raise(main.cfsavebtn, "Click")
        main = RestartMainpage()
        LoadCow("BESS")
        Dim born = Date.Today.AddDays(-1)
        Assert.Equal({CStr(born.Year)}, main.cfcalflistlstbx.Items.Cast(Of String)())
        Assert.Equal("21", main.cftagtxbx.Text)
        Assert.Equal("Female", main.cfsextxbx.Text)
        Assert.Equal(born.ToString("MMM") & "/" & born.Day, main.cfdatetxbx.Text)
        Assert.Equal("Charolais", main.cfsiretxbx.Text)
        Assert.Equal("Black White", main.cfcolortxbx.Text)
        Assert.Equal("Unassisted", main.cfezetxbx.Text)
        Assert.Equal("Good", main.cfcondtxbx.Text)
        Assert.Equal("Horns", main.cfhorntxbx.Text)
        Assert.Equal("Day-M", main.cfNDtxbx.Text)
        Assert.Equal("85", main.cfsizetxbx.Text)
    End Sub

    ''' <summary>
    ''' Born 300 days ago, Med (75): wean 500 gives (500-75)/300 = 1.4167, shown 1.42, and 205-day
    ''' 1.42*205+75 = 366; yearling 700 gives (700-500)/(300-205) = 2.105, shown 2.11, and 365-day
    ''' 700+65*2.11 = 837.
    ''' </summary>
    <Fact>
    Public Sub Wean_and_yearling_weights_show_the_gains_and_adjusted_weights()
        MakeHerd()
        Dim main = OpenMainpage()
        AddCow("BESS", "A1", 2019)
        Dim born = Date.Today.AddDays(-300)
        AddCalf("BESS", "12", "Male", born)
        LoadCow("BESS")
        main.cfsizetxbx.Text = "Med"
        main.cfweinwttxbx.Text = "500"
        Assert.Equal("1.42", main.cfavdgtxbx.Text)
        Assert.Equal("366", main.cf200dywttxbx.Text)
        main.cfyrwttxbx.Text = "700"
        Assert.Equal("2.11", main.cfyrdgntxbx.Text)
        Assert.Equal("837", main.cf365wttxbx.Text)
    End Sub

    ''' <summary>
    ''' A birth weight typed in the size box counts as it is: born Mar/1/2023, 85, wean 485 on
    ''' Sep/17/2023 (200 days) gives 400/200 = 2 and 2*205+85 = 495. Weighed again at 200 days no
    ''' yearling gain is worked out, as the 205 days have not passed.
    ''' </summary>
    <Fact>
    Public Sub Gains_take_a_typed_birth_weight_and_wait_for_205_days_before_yearling_figures()
        MakeHerd()
        Dim main = OpenMainpage()
        AddCow("BESS", "A1", 2019)
        AddCalf("BESS", "12", "Male", New Date(2023, 3, 1))
        LoadCow("BESS")
        Dim calf = CType(Field(main, "calf"), String(,))
        calf(0, 7) = "85"
        calf(0, 16) = "485"
        calf(0, 20) = "690"
        CallPrivate(main, "calfgains", New Date(2023, 9, 17), False)
        Assert.Equal("2", main.cfavdgtxbx.Text)
        Assert.Equal("495", main.cf200dywttxbx.Text)
        CallPrivate(main, "calfgains", New Date(2023, 9, 17), True)
        Assert.Equal("", main.cfyrdgntxbx.Text)
    End Sub

    <Fact>
    Public Sub A_cow_added_in_the_new_cow_panel_is_in_the_cow_list_once()
        MakeHerd()
        Dim main = OpenMainpage()
        AddCow("BESS", "A1", 2019)
        AddCow("Bess", "A9", 2020)
        Assert.Contains("You cannot have more than one cow named BESS in any Herds--try again.", Messages)
        Raise(main.ActiveCowListToolStripMenuItem, "Click")
        Assert.Equal(1, main.AcCowList.Items.Cast(Of String)().Count(Function(s) s = "BESS"))
    End Sub

    <Fact>
    Public Sub A_calf_with_no_tag_or_a_weight_with_letters_is_refused()
        MakeHerd()
        Dim main = OpenMainpage()
        AddCow("BESS", "A1", 2019)
        LoadCow("BESS")
        Raise(main.Newcalfbtn, "Click")
        Raise(main.cfsavebtn, "Click")
        Assert.Contains(Messages, Function(m) m.StartsWith("The calf must have a tag name"))
        main.cfweinwttxbx.Text = "5x0"
        Assert.Contains("Weights and gains are numbers only--no letters please", Messages)
        Assert.Equal("", main.cfweinwttxbx.Text)
        main = RestartMainpage()
        LoadCow("BESS")
        Assert.Empty(main.cfcalflistlstbx.Items)
    End Sub

End Class
