Imports WindowsApplication1.My

''' <summary>
''' Each test builds its herd through Fixture and then drives the Treatment form as a user would,
''' checking the grid, the files in the herd's Treatments folder and the cow page on Mainpage.
''' </summary>
Public Class TreatmentTests
    Inherits HerdTest

    ''' <summary>
    ''' Set by Fixture to the folder MakeHerd returns, so tests that read Treatments files must call
    ''' Fixture first.
    ''' </summary>
    Private herd As String

    ''' <summary>
    ''' Herd one with cows Bess (2019, CCIA# 124000000000001) and Daisy (2020), kept as BESS and DAISY, and their calves of
    ''' 2025: bull calf 61 and heifer 62.
    ''' </summary>
    Private Sub Fixture()
        herd = MakeHerd()
        Dim main = OpenMainpage()
        AddCow("Bess", "MB", 2019)
        AddCow("Daisy", "MD", 2020)
        LoadCow("Bess")
        ' Only Bess is given a CCIA number, so Daisy's CCIA cell stays empty and Bess alone
        ' reaches the BIXS export.
        main.Ccliatxbx.Text = "124000000000001"
        Raise(main.CowSavebtn, "Click")
        AddCalf("Bess", "61", "Male", #3/10/2025#)
        AddCalf("Daisy", "62", "Female", #3/12/2025#)
        ' Setup messages are dropped so that each test's Messages holds only what its own steps
        ' caused.
        Messages.Clear()
    End Sub

    ''' <summary>Mass Treatments on Mainpage's tool strip.</summary>
    Private Function Open() As WindowsApplication1.Treatment
        Raise(MyProject.Forms.Mainpage.ToolStripTreatments, "Click")
        Application.DoEvents()
        Return MyProject.Forms.Treatment
    End Function

    ''' <summary>
    ''' The medication list shows each saved entry as "name, dose, route, days", in the order it was
    ''' added.
    ''' </summary>
    Private Sub AddMed(ByVal t As WindowsApplication1.Treatment, ByVal name As String, ByVal dose As String, ByVal route As String, ByVal days As String)
        Raise(t.MedsAddnewbtn, "Click")
        t.addmedtxtbx.Text = name
        t.TextBox2.Text = dose
        t.Addrouttxbx.Text = route
        t.Addwdtxbx.Text = days
        Raise(t.MedsSavebtn, "Click")
    End Sub

    ''' <summary>Both cows in the grid (Select All takes DAISY first), treated with the first medication on March 5, 2026.</summary>
    Private Function TreatCows() As WindowsApplication1.Treatment
        Dim t = Open()
        AddMed(t, "Penicillin", "10cc", "IM", "30")
        AddMed(t, "Micotil", "5cc", "SQ", "42")
        Raise(t.LoadCowsToolStripMenuItem, "Click")
        Raise(t.Treat_Allbtn, "Click")
        ' Index 0 is Penicillin, the first medication added, whose 30 withdrawal days take March 5
        ' to April 4.
        t.Medslist.SelectedIndex = 0
        t.newhealthtxbx.Text = "FootRot"
        t.MedsDateTimePicker.Value = #3/5/2026#
        Raise(t.MedsselcAllbtn, "Click")
        Raise(t.Medsapplybtn, "Click")
        Return t
    End Function

    Private Function Column(ByVal t As WindowsApplication1.Treatment, ByVal c As Integer) As String()
        ' CStr of an empty cell gives Nothing, and appending "" turns that into "", so blank cells
        ' compare equal to "".
        Return t.MedsGrid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(c).Value) & "").ToArray()
    End Function

    <Fact>
    Public Sub Medications_are_saved_and_listed_again()
        Fixture()
        Dim t = Open()
        AddMed(t, "Penicillin", "10cc", "IM", "30")
        AddMed(t, "Micotil", "5cc", "SQ", "42")
        t.Close()
        t = Open()
        Assert.Equal({"Penicillin, 10cc, IM, 30", "Micotil, 5cc, SQ, 42"}, t.Medslist.Items.Cast(Of String)().ToArray())
    End Sub

    <Fact>
    Public Sub Treat_puts_medication_and_withdrawal_in_the_file_and_on_the_cow_page()
        Fixture()
        Dim t = TreatCows()
        Assert.Equal({"DAISY", "BESS"}, Column(t, 0))
        Assert.Equal({"", "124000000000001"}, Column(t, 2))
        Inputs.Enqueue("Spring")
        Raise(t.SaveToolStripMenuItem, "Click")
        Dim saved = File.ReadAllText(Path.Combine(herd, "Treatments", "Spring.trt"))
        ' Fields are split by ©: tag, year born, CCIA, sex, health, medication, dose, route, date,
        ' withdrawal days and withdrawal date.
        Assert.Contains("BESS©2019©124000000000001©F©FootRot©Penicillin©10cc©IM©2026-03-05©30©2026-04-04©", saved)
        Assert.Contains("DAISY©2020©©F©FootRot©Penicillin©10cc©IM©2026-03-05©30©2026-04-04©", saved)
        Dim main = MyProject.Forms.Mainpage
        LoadCow("Bess")
        ' The cow page shows the medication with its month and day in the same Mmm/d form that
        ' AddCalf types.
        Assert.Equal("Penicillin Mar/5", main.Ctreattxbx.Text)
        Assert.Equal("FootRot", main.Chealthtxbx.Text)
    End Sub

    <Fact>
    Public Sub Apply_with_no_medication_says_so_and_treats_none()
        Fixture()
        Dim t = Open()
        Raise(t.LoadCowsToolStripMenuItem, "Click")
        Raise(t.Treat_Allbtn, "Click")
        Raise(t.MedsselcAllbtn, "Click")
        Raise(t.Medsapplybtn, "Click")
        Assert.Equal({"Choose a Medication from the list first"}, Messages.ToArray())
        Assert.Equal({"", ""}, Column(t, 5))
    End Sub

    <Fact>
    Public Sub Animals_are_chosen_by_sex_year_born_and_search()
        Fixture()
        Dim t = Open()
        t.yrbortxbx.Text = "2025"
        Raise(t.LoadCalvesToolStripMenuItem, "Click")
        Assert.Equal({"62, 2025, , , F", "61, 2025, , , M"}, t.Sourcelst.Items.Cast(Of String)().ToArray())
        Raise(t.Malebtn, "Click")
        Raise(t.LoadCowsToolStripMenuItem, "Click")
        t.yearborntxbx.Text = "2020"
        Raise(t.SearchToolStripMenuItem, "Click")
        t.Ftgtxbx.Text = "bess"
        Raise(t.Serchbtn, "Click")
        ' The grid ends with male calf 61 (the Male button), DAISY (year born 2020) and BESS
        ' (found by "bess" in lower case, so the search ignores case); heifer 62 is left out.
        Assert.Equal({"61", "DAISY", "BESS"}, Column(t, 0))
        Assert.Equal({"M", "F", "F"}, Column(t, 3))
        Assert.Empty(t.Sourcelst.Items)
        Raise(t.MedsselcAllbtn, "Click")
        Raise(t.MedsUnselcAllbtn, "Click")
        Assert.Empty(t.MedsGrid.SelectedRows)
    End Sub

    <Fact>
    Public Sub Edit_changes_and_removes_a_treatment_and_a_file_opens_and_deletes()
        Fixture()
        Dim t = TreatCows()
        t.MedsGrid.ClearSelection()
        ' Only DAISY's row is selected, so the March 20 Micotil goes to her alone.
        t.MedsGrid.Rows(0).Selected = True
        t.Medslist.SelectedIndex = 1
        t.MedsDateTimePicker.Value = #3/20/2026#
        Raise(t.Medsapplybtn, "Click")
        t.MedsGrid.CurrentCell = t.MedsGrid.Item(0, 0)
        Raise(t.EdTreatbtn, "Click")
        Assert.Equal({"Penicillin  10cc  IM  2026-03-05", "Micotil  5cc  SQ  2026-03-20"}, t.EdListbx.Items.Cast(Of String)().ToArray())
        t.EdListbx.SetItemChecked(0, True)
        ' With Penicillin checked and Micotil chosen, Apply replaces it, so both entries become
        ' Micotil with 42 days; the withdrawal date is the later of March 5 + 42 (April 16) and
        ' March 20 + 42 (May 1).
        t.NewMedslstbx.SelectedIndex = 1
        Raise(t.EdApplybtn, "Click")
        Assert.Equal("Micotil" & vbNewLine & "Micotil", t.MedsGrid.Item(5, 0).Value)
        Assert.Equal("42" & vbNewLine & "42", t.MedsGrid.Item(9, 0).Value)
        Assert.Equal("2026-05-01", t.MedsGrid.Item(10, 0).Value)
        ' Checking the second entry as well leaves a single Micotil whose withdrawal date falls
        ' back to March 5 + 42, April 16, so the March 20 entry is gone.
        t.EdListbx.SetItemChecked(1, True)
        Raise(t.EdApplybtn, "Click")
        Assert.Equal("Micotil", t.MedsGrid.Item(5, 0).Value)
        Assert.Equal("2026-04-16", t.MedsGrid.Item(10, 0).Value)

        Inputs.Enqueue("Edited")
        Raise(t.SaveToolStripMenuItem, "Click")
        Raise(t.ClearToolStripMenuItem, "Click")
        Raise(t.OpenToolStripMenuItem, "Click")
        t.trfileslst.SelectedIndex = t.trfileslst.Items.IndexOf("Edited.trt")
        Assert.Equal({"DAISY", "BESS"}, Column(t, 0))
        Assert.Equal({"Micotil", "Penicillin"}, Column(t, 5))
        Raise(t.DeleteFileToolStripMenuItem, "Click")
        ' Picking a name in the delete list deletes the file at once and takes it off the open
        ' list.
        t.deletelst.SelectedIndex = t.deletelst.Items.IndexOf("Edited.trt")
        Assert.False(File.Exists(Path.Combine(herd, "Treatments", "Edited.trt")))
        Assert.Empty(t.trfileslst.Items)
    End Sub

    <Fact>
    Public Sub Csv_for_email_and_bixs_and_the_grid_prints()
        Fixture()
        Dim t = TreatCows()
        Raise(t.SaveAscsvFileToolStripMenuItem, "Click")
        ' Each pick adds a column to the email file: 0 is the tag and 5 the medication, giving the
        ' header Tag,Treatment.
        t.CSVlstbx.SelectedIndex = 0
        t.CSVlstbx.SelectedIndex = 5
        Inputs.Enqueue("mail")
        Raise(t.ForEmailToolStripMenuItem, "Click")
        Assert.Equal({"Tag,Treatment", "DAISY,Penicillin", "BESS,Penicillin"}, File.ReadAllLines(Path.Combine(herd, "Treatments", "mail.csv")))
        Inputs.Enqueue("bix")
        Raise(t.ForBixsToolStripMenuItem, "Click")
        ' The BIXS file has a fixed header, and only Bess, the one cow with a CCIA number, gets a
        ' line.
        Assert.Equal({"CCIA#,Date,Medication,Dose,Route,Withdrawal Days,Withdrawal Date", "124000000000001,2026-03-05,Penicillin,10cc,IM,30,2026-04-04"}, File.ReadAllLines(Path.Combine(herd, "Treatments", "bix.csv")))

        Dim shown As Boolean
        OnDialog = Sub(f)
                       shown = TypeOf f Is PrintPreviewDialog
                       f.DialogResult = DialogResult.Cancel
                   End Sub
        Raise(t.PreveiwToolStripMenuItem, "Click")
        Assert.True(shown)
        Raise(t.PrintToolStripMenuItem1, "Click")
        Assert.Equal(2, Field(t, "nRowPos"))
    End Sub

    <Fact>
    Public Sub Withdrawal_date_is_the_latest_date_plus_days()
        Fixture()
        Dim t = Open()
        t.MedsGrid.Rows.Add(4)
        ' Each case gives a date cell, a days cell and the expected withdrawal date. Treatments in
        ' one cell are split by new lines, and the latest date-plus-days wins: Dec 20 + 21 = Jan
        ' 10 beats Jan 2 + 3 = Jan 5. In the leap year 2028, Feb 20 + 10 = Mar 1. Blank cells give
        ' a blank date.
        Dim cases = {({"2025-12-20" & vbNewLine & "2026-01-02", "21" & vbNewLine & "3", "2026-01-10"}),
                     ({"2028-02-20", "10", "2028-03-01"}),
                     ({"2026-03-05" & vbNewLine & "2026-03-20", "30" & vbNewLine & "0", "2026-04-04"}),
                     ({"", "", ""})}
        For r = 0 To 3
            t.MedsGrid.Item(8, r).Value = cases(r)(0)
            t.MedsGrid.Item(9, r).Value = cases(r)(1)
            ' calctreatdays works on the row held in grrow, so that field is set before each call.
            SetField(t, "grrow", r)
            CallPrivate(t, "calctreatdays")
            Assert.Equal(cases(r)(2), t.MedsGrid.Item(10, r).Value)
        Next
        Assert.Equal("0", t.MedsGrid.Item(11, 0).Value)
        t.MedsGrid.Item(8, 3).Value = Format(Date.Today, "yyyy-MM-dd")
        t.MedsGrid.Item(9, 3).Value = "7"
        ' grrow is still 3 from the loop's last pass, so row 3 is recalculated: a treatment dated
        ' today with 7 days leaves 7.
        CallPrivate(t, "calctreatdays")
        Assert.Equal("7", t.MedsGrid.Item(11, 3).Value)
    End Sub

End Class
