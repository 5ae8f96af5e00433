Imports WindowsApplication1.My

''' <summary>
''' Calves Yearly (CCIA Forms > Calves Yearly): the CLIA form lists a year's or a date range's
''' calves, keeps the producer's numbers, writes the CLIA file and takes CCIA tag numbers.
''' </summary>
Public Class CliaTests
    Inherits HerdTest

    ''' <summary>
    ''' Set by StartHerd; AddTaggedCalf and OpenClia both read it.
    ''' </summary>
    Private main As WindowsApplication1.Mainpage

    ''' <summary>DAISY's calves 21 (Mar 5 2024), 31 (Feb 20 2024) and 22 (Apr 10 2025), with CCIA tags.</summary>
    Private Sub StartHerd(Optional ByVal secondHerd As String = "")
        MakeHerd()
        ' Tools > Create or Find your Herd once more: Add another Herd takes the name typed.
        If secondHerd <> "" Then Inputs.Enqueue(secondHerd) : MakeHerd()
        ' Mainpage opens after both herds exist, so its herd list can offer the second herd at
        ' index 1.
        main = OpenMainpage()
        AddCow("DAISY", "11", 2018)
        ' Two calves fall in 2024 (21 and 31) and one in 2025 (22). Calf 31's birth on Feb 20
        ' comes before the Feb 25 start used by the range tests, so a year and a range pick
        ' different calves.
        AddTaggedCalf("DAISY", "21", "Female", #3/5/2024#, "124000000000101")
        AddTaggedCalf("DAISY", "31", "Female", #2/20/2024#, "124000000000105")
        AddTaggedCalf("DAISY", "22", "Male", #4/10/2025#, "124000000000102")
        ' These become SOURCE_ACCOUNT and SOURCE_PREMISES in the CSV file.
        MySettings.Default.CLIAaccount = "AB123"
        MySettings.Default.Premises = "PREM77"
    End Sub

    ''' <summary>As AddCalf, with the calf's CCIA tag typed in the calf page's CCIA box.</summary>
    Private Sub AddTaggedCalf(ByVal cowName As String, ByVal tag As String, ByVal sex As String, ByVal born As Date, ByVal ccia As String)
        LoadCow(cowName)
        Raise(main.Newcalfbtn, "Click")
        main.cfsextxbx.Text = sex
        main.cftagtxbx.Text = tag
        ' The birth date is typed as the month abbreviation and the day, with the year in its own
        ' box: #3/5/2024# gives Mar/5 and 2024.
        main.cfdatetxbx.Text = born.ToString("MMM") & "/" & born.Day
        main.cfyrtxbx.Text = CStr(born.Year)
        main.cfcliatxbx.Text = ccia
        Raise(main.cfsavebtn, "Click")
    End Sub

    ''' <summary>Opens Calves Yearly from Mainpage's CCIA Forms menu, on the given panel.</summary>
    Private Function OpenClia(ByVal panel As String) As WindowsApplication1.CLIA
        Raise(main.CalvesToolStripMenuItem, "Click")
        Dim c = MyProject.Forms.CLIA
        ' Lets the new form's pending window messages run before its panel menu is clicked.
        Application.DoEvents()
        ' "tags" opens the tag-entry panel; any other value opens the CSV file panel.
        Raise(If(panel = "tags", c.EnterCLIANumbersToolStripMenuItem, c.CreateCsvfileToolStripMenuItem1), "Click")
        Return c
    End Function

    ''' <summary>The tag panel's calves of 2024.</summary>
    Private Function OpenTags() As WindowsApplication1.CLIA
        Dim c = OpenClia("tags")
        ' Only 2024 calves are asked for, so calf 22, born in 2025, stays out of the tag list.
        c.TagYearbox.Text = "2024"
        Raise(c.Gettagsbtn, "Click")
        Return c
    End Function

    Private Sub GetYear(ByVal c As WindowsApplication1.CLIA, ByVal year As String)
        Raise(c.Importbtn, "Click")
        c.yrborntxbx.Text = year
        Raise(c.Gobtn, "Click")
    End Sub

    Private Sub GetRange(ByVal c As WindowsApplication1.CLIA, ByVal first As Date, ByVal last As Date)
        ' The picker is set before Date1lbl is clicked, and Date1lbl takes that value as the
        ' start. Date2lbl is clicked before the picker moves to the end date, yet once the calves
        ' are fetched it reads the end date, as the check that it ends in 2025 shows.
        Raise(c.RadioDtbtn, "Click")
        c.DateTimePicker1.Value = first
        Raise(c.Date1lbl, "Click")
        Raise(c.Date2lbl, "Click")
        c.DateTimePicker1.Value = last
        Raise(c.Dategetclvsbtn, "Click")
    End Sub

    Private Function TagsListed(ByVal c As WindowsApplication1.CLIA) As String()
        ' Checks the three known tags against the form's text in a fixed order, so the result
        ' compares in the order 101, 102, 105, whatever order the form lists them in.
        Return {"124000000000101", "124000000000102", "124000000000105"}.Where(Function(t) c.txtDocument.Text.Contains(t)).ToArray()
    End Function

    <Fact>
    Public Sub A_year_and_a_date_range_list_their_calves()
        StartHerd()
        Dim c = OpenClia("file")
        GetYear(c, "2024")
        Assert.Equal({"124000000000101", "124000000000105"}, TagsListed(c))
        ' The header label counts the calves listed: two for 2024.
        Assert.Equal("2", c.Cliaheadlbl.Text)

        ' Feb 25 2024 to Dec 31 2025 keeps 21 (Mar 5 2024) and 22 (Apr 10 2025) but drops 31, born
        ' Feb 20.
        GetRange(c, #2/25/2024#, #12/31/2025#)
        Assert.Equal({"124000000000101", "124000000000102"}, TagsListed(c))
        Assert.EndsWith("2025", c.Date2lbl.Text)
    End Sub

    <Fact>
    Public Sub A_date_range_ending_before_it_starts_lists_no_calves()
        StartHerd()
        Dim c = OpenClia("file")
        ' With the end before the start no calf qualifies, so nothing is listed and the file
        ' button stays off.
        GetRange(c, #2/25/2024#, #1/10/2024#)
        Assert.Contains("No calves on file with CLIA#s for 2024", Messages)
        Assert.Empty(TagsListed(c))
        Assert.False(c.makefilebtn.Enabled)
    End Sub

    <Fact>
    Public Sub Account_and_premises_are_shown_again_on_reopening()
        StartHerd()
        Dim c = OpenClia("file")
        ' Each label click prompts for a value and takes the queued answer. Both values were typed
        ' in lower case and come back upper-cased after the form is closed and reopened.
        Inputs.Enqueue("cd456")
        Raise(c.Accountlbl, "Click")
        Inputs.Enqueue("pr88")
        Raise(c.Ppremiseslbl, "Click")
        c.Close()

        c = OpenClia("file")
        Assert.Equal("Prod.Acnt# CD456", c.Accountlbl.Text)
        Assert.Equal("ProducerPemises# PR88", c.Ppremiseslbl.Text)
    End Sub

    <Fact>
    Public Sub Sorted_by_birth_date_the_csv_file_holds_each_calf_with_its_tag()
        StartHerd()
        Dim c = OpenClia("file")
        GetYear(c, "2024")
        ' Sorting by birth date puts 31 (Feb 20) ahead of 21 (Mar 5) in the file.
        Raise(c.Sortbtn, "Click")
        Inputs.Enqueue("Smith")
        ' A name of the user's own keeps its folder and takes the name the program makes.
        OnDialog = Sub(f)
                       Descendants(f).OfType(Of ComboBox)().First(Function(b) b.Text.Contains("_")).Text = Path.Combine(UserDir, "calves.csv")
                       Descendants(f).OfType(Of Button)().First(Function(b) b.Text = "Save").PerformClick()
                   End Sub
        Raise(c.makefilebtn, "Click")

        Assert.Equal("Sort by Date", c.Sortbtn.Text)
        ' Each row carries DOB_METHOD AB and TAG_TYPE C, and its date is the calf's birth date
        ' written as yyyyMMdd.
        Assert.Equal({"""EVENT_TYPE"",""SOURCE_ACCOUNT"",""DOB"",""DOB_METHOD"",""TAG_START"",""TAG_END"",""TAG_TYPE"",""SOURCE_PREMISES"",""SEX"",""SPECIES"",""BREED"",""COLOUR"",""COMMENT""",
                      """Birthdate"",""AB123"",20240220,""AB"",124000000000105,,""C"",""PREM77"",""F"",,,,",
                      """Birthdate"",""AB123"",20240305,""AB"",124000000000101,,""C"",""PREM77"",""F"",,,,"},
                     File.ReadAllLines(Directory.GetFiles(UserDir, "Birthdate_24_*.csv").Single()))
    End Sub

    <Fact>
    Public Sub Two_calves_with_one_CCIA_tag_stop_the_import_and_the_file()
        StartHerd()
        ' Calf 23 takes calf 21's CCIA tag in the same year, so that tag is counted twice.
        AddTaggedCalf("DAISY", "23", "Male", #6/1/2024#, "124000000000101")
        Dim c = OpenClia("file")
        GetYear(c, "2024")
        Assert.Contains(Messages, Function(m) m.StartsWith("124000000000101 has been used 2 times"))
        Assert.False(c.makefilebtn.Enabled)
    End Sub

    <Fact>
    Public Sub The_stored_account_number_accepted_unchanged_stays_the_account()
        StartHerd()
        Dim c = OpenClia("file")
        ' Nothing is queued in Inputs here, and the private field account is still expected to
        ' hold the stored AB123.
        Raise(c.Accountlbl, "Click")
        Assert.Equal("AB123", Field(c, "account"))
    End Sub

    <Fact>
    Public Sub A_tag_entered_in_the_tag_panel_is_saved_to_the_calf()
        StartHerd()
        Dim c = OpenTags()
        ' Index 0 is calf 21 (F21). The tag is entered, SaveFiles writes it to the calf, and
        ' Gettagsbtn reloads the list from the records.
        c.Taglistbx.SelectedIndex = 0
        c.entrybox.Text = "124000000000111"
        Raise(c.Enterbtn, "Click")
        Raise(c.SaveFiles, "Click")

        Raise(c.Gettagsbtn, "Click")
        ' List items are padded with runs of spaces, so they are split and rejoined with single
        ' spaces before comparing.
        Assert.Equal({"F21 124000000000111", "F31 124000000000105"}, c.Taglistbx.Items.Cast(Of String)().Select(Function(s) String.Join(" ", s.Split({" "c}, StringSplitOptions.RemoveEmptyEntries))))
    End Sub

    <Fact>
    Public Sub Two_calves_of_a_year_with_one_tag_show_in_the_duplicates_list()
        StartHerd()
        ' A second calf numbered 21 in 2024, with a CCIA tag of its own: the repeated calf number
        ' puts F21 in the duplicates list and leaves the tag list empty.
        AddTaggedCalf("DAISY", "21", "Female", #6/1/2024#, "124000000000120")
        Dim c = OpenTags()

        Assert.True(c.duplicatelst.Visible)
        Assert.Equal({"F21"}, c.duplicatelst.Items.Cast(Of String)().Select(Function(s) s.Trim()))
        Assert.Empty(c.Taglistbx.Items)
    End Sub

    <Fact>
    Public Sub Another_herd_chosen_lists_its_calves()
        StartHerd("WEST")
        ' Herd 1 is WEST, so ROSIE and her calf go into it and not into the first herd.
        main.Herdslst.SelectedIndex = 1
        AddCow("ROSIE", "41", 2019)
        AddTaggedCalf("ROSIE", "51", "Male", #5/2/2024#, "124000000000130")
        Dim c = OpenClia("file")
        GetYear(c, "2024")
        Assert.Equal("WEST", c.herdslbl.Text)
        Assert.Contains("124000000000130", c.txtDocument.Text)

        ' Switching back to the first herd through herdsbtn and Herdlist: the 2024 list then holds
        ' the first herd's calves and no longer WEST's calf.
        Raise(c.herdsbtn, "Click")
        c.Herdlist.SelectedIndex = 0
        GetYear(c, "2024")
        Assert.Equal({"124000000000101", "124000000000105"}, TagsListed(c))
        Assert.DoesNotContain("124000000000130", c.txtDocument.Text)
    End Sub

End Class
