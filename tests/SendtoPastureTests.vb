Imports WindowsApplication1.My

Public Class SendtoPastureTests
    Inherits HerdTest

    ''' <summary>
    ''' Fixture sets this to the herd folder, and the tests read herd files under it.
    ''' </summary>
    Private herd As String

    ''' <summary>
    ''' Herd one with cows 12, 7 and A3 (Mainpage), pastures North and South in the "none" slots
    ''' after Culled and bulls Rocky and Duke added to the default ones (Edit Lists).
    ''' </summary>
    Private Sub Fixture()
        herd = MakeHerd()
        Dim main = OpenMainpage()
        For Each c In {"12", "7", "A3"}
            AddCow(c, "M" & c, 2019)
        Next
        Raise(main.ToolStripEditlistsbtn, "Click")
        Dim l = MyProject.Forms.Lists
        ' Pastures are list 14 and bulls list 15. The pasture loop runs p from 1 to 2, so entry 0
        ' of the name array is never used.
        l.Listoflistlst.SelectedIndex = 14
        For p = 1 To 2
            l.Listlst.SelectedIndex = p
            l.entrytxbx.Text = {"", "North", "South"}(p)
            Raise(l.Replacebtn, "Click")
        Next
        ' Setlistbtn follows each list's edits before the next list is picked, and Save then
        ' writes the lists out.
        Raise(l.Setlistbtn, "Click")
        l.Listoflistlst.SelectedIndex = 15
        For Each b In {"Duke", "Rocky"}
            l.entrytxbx.Text = b
            Raise(l.Addbtn, "Click")
        Next
        Raise(l.Setlistbtn, "Click")
        Raise(l.Savebtn, "Click")
        Raise(l.exitbtn, "Click")
        Messages.Clear()
    End Sub

    Private Function Open() As WindowsApplication1.SendtoPasture
        ' SendtoPasture is opened from the Breeding menu item; DoEvents lets it finish loading.
        Raise(MyProject.Forms.Mainpage.BreedingToolStripMenuItem, "Click")
        Dim s = MyProject.Forms.SendtoPasture
        Application.DoEvents()
        Return s
    End Function

    <Fact>
    Public Sub Send_puts_cows_and_bull_in_pasture_and_year_file_keeps_them()
        Fixture()
        Dim s = Open()
        ' The cows come out in reverse of the order they were added: A3, 7, 12.
        Assert.Equal({"A3", "7", "12"}, s.Cowlist.Items.Cast(Of String)().ToArray())
        s.Pasturelist.SelectedIndex = 1
        s.Cowlist.SelectedIndex = 1
        ' Index 1 is picked twice, and both 7 and 12 end up in the pasture. The first pick
        ' therefore moves 7 out of Cowlist, leaving 12 at index 1.
        s.Cowlist.SelectedIndex = 1
        s.Bulllist.SelectedIndex = 1
        s.Bullsintxbx.Text = "May 01 2024"
        Raise(s.Sendtopastbtn, "Click")
        Assert.Equal({"7", "12"}, s.Pasture2.Items.Cast(Of String)().ToArray())
        ' The bull's name is read back from the calf file as a trimmed 10-character field.
        Assert.Equal("Duke", File.ReadAllText(Path.Combine(herd, "HerdFiles", "HBcalffile.kd")).Substring(7140 + 280, 10).Trim)
        s.Close()
        ' Reopening shows that the pasture's cows and bull are loaded from the files, not kept by
        ' the closed form.
        s = Open()
        s.Pasturelist.SelectedIndex = 1
        Assert.Equal({"7", "12"}, s.Pasture2.Items.Cast(Of String)().ToArray())
        Assert.Equal("Duke", s.Bullnametxbx.Text)
        Assert.Empty(Messages)
        LoadCow("7")
        ' Sending also writes the pasture's name into each cow's record, so cow 7 shows North on
        ' the main page.
        Assert.Equal("North", MyProject.Forms.Mainpage.Cpasttxbx.Text)
    End Sub

    <Fact>
    Public Sub Bulls_in_and_out_dates_of_a_pasture_are_kept()
        Fixture()
        Dim s = Open()
        s.Pasturelist.SelectedIndex = 2
        s.Bullslstbx.SelectedIndex = 0
        ' Clicking a date box and then setting the DatePicker fills that box, in the form "May 01
        ' 2024".
        Raise(s.Bullsintxbx, "Click")
        s.DatePicker.Value = #5/1/2024#
        Raise(s.Bullsouttxbx, "Click")
        s.DatePicker.Value = #7/15/2024#
        Raise(s.SaveListsbtn, "Click")
        s.Close()
        s = Open()
        s.Pasturelist.SelectedIndex = 2
        Assert.Equal("May 01 2024", s.Bullsintxbx.Text)
        Assert.Equal("Jul 15 2024", s.Bullsouttxbx.Text)
        ' Index 0 is Rocky, the last bull added. Once he is saved with his dates, he leaves the
        ' bull list and appears in the pasture's list.
        Assert.Equal({"Rocky"}, s.bullinpastlstbx.Items.Cast(Of String)().ToArray())
        Assert.DoesNotContain("Rocky", s.Bullslstbx.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub Excull_records_where_why_and_when_and_culls_the_cow()
        Fixture()
        Dim s = Open()
        Raise(s.ExCullbtn, "Click")
        s.Cowlist.SelectedIndex = 1
        s.Pasture1.SelectedIndex = 0
        s.Exculltxbx1.Text = "Auction"
        s.Exculltxbx2.Text = "Open"
        Raise(s.Exculltxbx3, "MouseClick")
        s.ExcullDatePicker.Value = #10/3/2024#
        Raise(s.Exrecordbtn, "Click")
        Assert.Equal({"7"}, s.ExcullLtBx.Items.Cast(Of String)().ToArray())
        ' The record checked starts at character 160 of HBExtra.kd and is 64 characters of
        ' 16-character fields. The date is at 0, the first text box at 32 and the second at 48.
        Dim extra = File.ReadAllText(Path.Combine(herd, "HerdFiles", "HBExtra.kd")).Substring(160, 64)
        Assert.Equal("Oct 03 2024", extra.Substring(0, 16).Trim)
        Assert.Equal("Auction", extra.Substring(32, 16).Trim)
        Assert.Equal("Open", extra.Substring(48, 16).Trim)
        s.Close()
        s = Open()
        ' After the cull, cow 7 leaves Cowlist and is listed in Pasture1.
        Assert.Equal({"A3", "12"}, s.Cowlist.Items.Cast(Of String)().ToArray())
        Assert.Equal({"7"}, s.Pasture1.Items.Cast(Of String)().ToArray())
    End Sub

    <Fact>
    Public Sub Another_herd_is_chosen_through_the_herds_list()
        Fixture()
        Dim d = MyProject.Forms.Dir
        d.Show()
        Application.DoEvents()
        OnDialog = Sub(f)
                       d.FolderBrowserDialog1.SelectedPath = UserDir
                       f.DialogResult = DialogResult.OK
                   End Sub
        Raise(d.searchbtn, "Click")
        ' The folder dialog is answered with UserDir; then No and the name "Hill" make a second
        ' herd.
        Answers.Enqueue(DialogResult.No)
        Inputs.Enqueue("Hill")
        Raise(d.herdfilesbtn, "Click")
        d.Close()
        Dim s = Open()
        Assert.True(s.herdsbtn.Visible)
        Raise(s.herdsbtn, "Click")
        s.herdslst.SelectedIndex = 1
        ' Picking index 1 switches to Hill, which has no cows. No pasture file is written for it
        ' under the first herd's folder.
        Assert.Equal("Hill", s.herdlbl.Text)
        Assert.Empty(s.Cowlist.Items)
        Assert.False(File.Exists(Path.Combine(herd, "Hill", "Lists", "Pasture.kd")))
        s.herdslst.SelectedIndex = 0
        ' Switching back to index 0 brings the three cows back.
        Assert.Equal(3, s.Cowlist.Items.Count)
    End Sub

    <Fact>
    Public Sub Send_with_no_pasture_chosen_says_so_and_writes_nothing()
        Fixture()
        Dim s = Open()
        s.Cowlist.SelectedIndex = 0
        Raise(s.Sendtopastbtn, "Click")
        Assert.Equal({"Choose a Pasture from the Pastures list first"}, Messages)
        ' The Pastures folder stays empty when no pasture was chosen.
        Assert.Empty(Directory.GetFiles(Path.Combine(herd, "Pastures")))
    End Sub
End Class
