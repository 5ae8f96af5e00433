Imports WindowsApplication1.My

''' <summary>
''' Retire Tags, CrossRef and Move Out: each opens from Mainpage's CCIA Forms menu, picks cows of
''' the herd and writes its CLIA upload file.
''' </summary>
Public Class CciaFormsTests
    Inherits HerdTest

    ''' <summary>
    ''' Every file the tests make goes to this one path: SaveFile types it into the save dialog in
    ''' place of the proposed name, then reads it back.
    ''' </summary>
    Private ReadOnly report As String = Path.Combine(UserDir, "report.csv")
    ''' <summary>
    ''' Set by StartHerd and used by PutTag and by every test here, so StartHerd has to run before
    ''' anything touches the menus or the cow page.
    ''' </summary>
    Private main As WindowsApplication1.Mainpage

    ''' <summary>A herd of two cows added on the cow page, DAISY with a CCIA tag and BELLE with the tag given.</summary>
    Private Sub StartHerd(ByVal belleTag As String)
        ' The herd folder comes first, then Mainpage on it, then the cows, so the tags are saved
        ' to cows that already exist; an empty belleTag skips PutTag and leaves BELLE with no CCIA
        ' tag.
        MakeHerd()
        main = OpenMainpage()
        AddCow("DAISY", "11", 2018)
        AddCow("BELLE", "12", 2019)
        PutTag("DAISY", "124000111111111")
        If belleTag <> "" Then PutTag("BELLE", belleTag)
        ' The expected files take AB123 as SOURCE_ACCOUNT and PREM77 as SOURCE_PREMISES, and every
        ' tag starts with this 124 prefix; one test changes it to 000 afterwards.
        MySettings.Default.RDFnum = "124"
        MySettings.Default.CLIAaccount = "AB123"
        MySettings.Default.Premises = "PREM77"
    End Sub

    ''' <summary>Types a cow's CCIA tag in the cow page's CCIA box and saves the changes.</summary>
    Private Sub PutTag(ByVal name As String, ByVal tag As String)
        ' The cow is loaded first, so the typed tag and the save apply to that cow's record.
        LoadCow(name)
        main.Ccliatxbx.Text = tag
        Raise(main.CowSavebtn, "Click")
    End Sub

    ''' <summary>Picks both cows, sets the event date and makes the file, saved as report.csv.</summary>
    Private Function MakeFile(ByVal form As Form) As String()
        ' Controls are found by name, so one helper serves RemoveCCIA and MoveOut alike, as long
        ' as the form holds Herdlistbx, DateTimePicker1 and Fileforslctedbtn.
        Dim herd = CType(form.Controls("Herdlistbx"), ListBox)
        ' Picking an item moves it out of the herd list. DAISY is taken first, which leaves BELLE
        ' at index 0 for the second pick, matching the DAISY-then-BELLE order of the expected
        ' rows.
        herd.SelectedIndex = 0
        herd.SelectedIndex = 0
        ' 7 May 2024 comes out as EVENT_DATE 20240507.
        CType(form.Controls("DateTimePicker1"), DateTimePicker).Value = New Date(2024, 5, 7)
        Return SaveFile(form)
    End Function

    Private Function SaveFile(ByVal form As Form) As String()
        ' The handler has to be set before the click that opens the save dialog. It swaps the
        ' proposed name, the combo box text holding an underscore, for the report path and presses
        ' Save.
        OnDialog = Sub(f)
                       Descendants(f).OfType(Of ComboBox)().First(Function(c) c.Text.Contains("_")).Text = report
                       Descendants(f).OfType(Of Button)().First(Function(b) b.Text = "Save").PerformClick()
                   End Sub
        Raise(form.Controls("Fileforslctedbtn"), "Click")
        ' When the form refuses to write, no file exists and an empty array comes back, so the
        ' no-tag test can assert emptiness instead of failing on a missing file.
        Return If(File.Exists(report), File.ReadAllLines(report), {})
    End Function

    <Fact>
    Public Sub Retire_tags_writes_the_retire_file_of_the_cows_picked()
        StartHerd("124000222222222")
        Raise(main.RetireTagsToolStripMenuItem, "Click")

        Dim lines = MakeFile(MyProject.Forms.RemoveCCIA)

        Assert.Equal({"""EVENT_TYPE"",""SOURCE_ACCOUNT"",""EVENT_DATE"",""TAG_START"",""TAG_END"",""TAG_TYPE"",""SOURCE_PREMISES"",""SEX"",""SPECIES"",""BREED"",""COLOUR"",""COMMENT""",
                      """RETIRE"",""AB123"",20240507,124000111111111,,,""PREM77"",""F"",""C"",,,",
                      """RETIRE"",""AB123"",20240507,124000222222222,,,""PREM77"",""F"",""C"",,,"}, lines)
    End Sub

    <Fact>
    Public Sub CrossRef_saves_the_new_tags_and_writes_old_to_new()
        StartHerd("124000222222222")
        Raise(main.CrossRefToolStripMenuItem, "Click")
        Dim form = MyProject.Forms.CrossRef
        form.Herdlistbx.SelectedIndex = 0
        form.Herdlistbx.SelectedIndex = 0
        form.Selectedlstbx.SelectedIndex = 0
        ' The nine digits typed come out padded to twelve behind the 124 prefix, and the second
        ' Enter gives the next cow the next number: 555000001 becomes 124000555000001 for DAISY
        ' and 124000555000002 for BELLE.
        form.CCIAtxbx.Text = "555000001"
        Raise(form.enterbtn, "Click")
        Raise(form.enterbtn, "Click")
        ' The new tags are saved to the records before the date is set and the file is made.
        Raise(form.Savebtn, "Click")
        form.DateTimePicker1.Value = New Date(2024, 5, 7)

        ' SaveFile is used here, not MakeFile, because the cows were already picked above.
        Dim lines = SaveFile(form)

        Assert.Equal("""EVENT_TYPE"",""SOURCE_ACCOUNT"",""EVENT_DATE"",""OLD_TAG"",""NEW_TAG"",""SOURCE_PREMISES"",""SEX"",""SPECIES"",""BREED"",""COLOUR"",""COMMENT""", lines(0))
        Assert.Equal("""CROSSREF"",""AB123"",20240507,124000111111111,124000555000001,""PREM77"",""F"",""C"",,,", lines(1))
        Assert.Equal("""CROSSREF"",""AB123"",20240507,124000222222222,124000555000002,""PREM77"",""F"",""C"",,,", lines(2))
        ' The herd's records now carry the new tags.
        form.Close()
        ' Reopening the form rebuilds its herd list from the records, so the new tags showing
        ' there prove that Savebtn wrote them.
        Raise(main.CrossRefToolStripMenuItem, "Click")
        Assert.Equal({"DAISY, 2018, , 124000555000001, F, 0", "BELLE, 2019, , 124000555000002, F, 0"},
                     MyProject.Forms.CrossRef.Herdlistbx.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub Move_out_writes_the_date_and_destination_premises()
        StartHerd("124000222222222")
        Raise(main.MoveOutToolStripMenuItem, "Click")
        Dim form = MyProject.Forms.MoveOut
        ' Typed in lower case, the destination comes out as DEST9 in the file.
        form.Desttxbx.Text = "dest9"

        Dim lines = MakeFile(form)

        Assert.Equal({"""EVENT_TYPE"",""EVENT_DATE"",""SOURCE_ACCOUNT"",""SOURCE_PREMISES"",""DEST_PREMISES"",""TAG_START"",""TAG_END"",""TAG_TYPE"",""SEX"",""SPECIES"",""BREED"",""COLOUR"",""COMMENT""",
                      """MOVEOUT"",20240507,""AB123"",""PREM77"",""DEST9"",124000111111111,,,""F"",""C"",,,",
                      """MOVEOUT"",20240507,""AB123"",""PREM77"",""DEST9"",124000222222222,,,""F"",""C"",,,"}, lines)
    End Sub

    <Fact>
    Public Sub A_cow_with_no_CCIA_tag_stops_the_file_and_stays_selected()
        StartHerd("")
        Raise(main.RetireTagsToolStripMenuItem, "Click")
        Dim form = MyProject.Forms.RemoveCCIA

        ' BELLE is the second cow picked, so index 1 still being selected afterwards points at the
        ' cow without a tag.
        Dim lines = MakeFile(form)

        Assert.Empty(lines)
        Assert.Contains("Animals RFID# must have at least 9 digits to be valid", Messages)
        Assert.Equal(1, form.Selectedlstbx.SelectedIndex)
        Assert.True(form.introlbl.Visible)
    End Sub

    <Fact>
    Public Sub With_RFID_prefix_000_the_menu_bars_the_CCIA_forms()
        StartHerd("124000222222222")
        ' The prefix is changed after StartHerd, so the cows and tags are already in place. Each
        ' of the three menu items then shows the message once, giving the count of 3, and none of
        ' the three forms stays open.
        MySettings.Default.RDFnum = "000"

        Raise(main.RetireTagsToolStripMenuItem, "Click")
        Raise(main.CrossRefToolStripMenuItem, "Click")
        Raise(main.MoveOutToolStripMenuItem, "Click")

        Assert.Equal(3, Messages.Where(Function(m) m.StartsWith("While you are useing {Other} for RFID Prefex")).Count())
        Assert.DoesNotContain(Application.OpenForms.Cast(Of Form)(), Function(f) TypeOf f Is WindowsApplication1.RemoveCCIA OrElse TypeOf f Is WindowsApplication1.CrossRef OrElse TypeOf f Is WindowsApplication1.MoveOut)
    End Sub

End Class
