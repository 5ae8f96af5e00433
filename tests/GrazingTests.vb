Imports WindowsApplication1.My

Public Class GrazingTests
    Inherits HerdTest

    ''' <summary>
    ''' The herd folder's path, set by OpenGrazing and used to find the Grazing files the tests read
    ''' back.
    ''' </summary>
    Private herd As String

    ''' <summary>A herd with the pastures North and South named in Edit Lists, and Grazing open on 2024.</summary>
    Private Function OpenGrazing() As WindowsApplication1.Grazing
        herd = Path.Combine(UserDir, "Herdbook")
        ' MakeHerd runs only when no herd exists, so tests that made a herd and added cows first
        ' keep them; likewise the pasture list is set up only once.
        If Not Directory.Exists(herd) Then MakeHerd()
        If Not File.Exists(Path.Combine(herd, "Lists", "Pasture.kd")) Then
            Raise(OpenMainpage().ToolStripEditlistsbtn, "Click")
            Dim lists = MyProject.Forms.Lists
            ' List 14 of Edit Lists is taken as the pasture list. Each name replaces a "none"
            ' entry, and Setlistbtn and Savebtn then keep the list.
            lists.Listoflistlst.SelectedIndex = 14
            For Each name In {"North", "South"}
                lists.Listlst.SelectedItem = "none"
                lists.entrytxbx.Text = name
                Raise(lists.Replacebtn, "Click")
            Next
            Raise(lists.Setlistbtn, "Click")
            Raise(lists.Savebtn, "Click")
            lists.Close()
        End If
        Dim g = MyProject.Forms.Grazing
        g.Show()
        Application.DoEvents()
        ' The year 2024 names the files the tests read, Grazing\2024.gps and Grazing\2024.gpg.
        g.pastyrtxbx.Text = "2024"
        ' Messages from the setup are cleared, so each test sees only the messages its own steps
        ' raise.
        Messages.Clear()
        Return g
    End Function

    Private Shared Sub Pick(ByVal g As WindowsApplication1.Grazing, ByVal which As RadioButton, ByVal pasture As String)
        ' The radio button decides whether the pick sets the From or the To pasture. Clearing the
        ' selection first makes sure that picking the same pasture again still changes the
        ' selection.
        which.Checked = True
        g.PstMvelstbx.SelectedIndex = -1
        g.PstMvelstbx.SelectedItem = pasture
    End Sub

    Private Shared Sub AddByTag(ByVal g As WindowsApplication1.Grazing, ByVal tag As String)
        ' Opens the additions panel. Button1 adds to the From list whatever the tag box holds, or
        ' the RFID box when RFIDRadioButton is checked.
        Raise(g.AdditionsToolStripMenuItem, "Click")
        g.Addtagtxbx.Text = tag
        Raise(g.Button1, "Click")
    End Sub

    <Fact>
    Public Sub Cows_moved_from_the_herd_and_on_between_pastures_show_again_with_their_days_grazed()
        MakeHerd()
        OpenMainpage()
        AddCow("DAISY", "11", 2018)
        AddCow("BELLE", "12", 2019)
        AddCow("ROSE", "13", 2019)
        Dim g = OpenGrazing()
        Raise(g.AllCowsToolStripMenuItem, "Click")
        Assert.Equal({"DAISY", "BELLE", "ROSE"}, g.Pastlist_From.Items.Cast(Of String)())
        ' DAISY and ROSE (indices 0 and 2) go from the herd to North on May 1, while BELLE stays
        ' behind.
        Pick(g, g.ToRadioButton, "North")
        g.DateTimePicker1.Value = #5/1/2024#
        g.Pastlist_From.SetSelected(0, True)
        g.Pastlist_From.SetSelected(2, True)
        Raise(g.Applybtn, "Click")
        Raise(g.Savebtn, "Click")
        Pick(g, g.FromRadioButton, "North")
        ' Picking North as From after the save loads its cows, so Select all moves both of them on
        ' to South on June 10.
        Pick(g, g.ToRadioButton, "South")
        g.DateTimePicker1.Value = #6/10/2024#
        Raise(g.Selct_all_btn, "Click")
        Raise(g.Applybtn, "Click")
        Raise(g.Savebtn, "Click")
        g.Close()

        g = OpenGrazing()
        Pick(g, g.ToRadioButton, "South")
        ' North's row shows in May 1, 40 days grazed (30 left in May + 10 in June), out June 10,
        ' and H in the last column for cattle that came from the herd; South's row shows North as
        ' where they came from.
        Assert.Equal({"North", "2024-05-01", "40", "", "2024-06-10", "", "H"}, Enumerable.Range(0, 7).Select(Function(c) g.DGVlst(c, 0).Value))
        Assert.Equal({"South", "2024-06-10", "", "", "", "", "North"}, Enumerable.Range(0, 7).Select(Function(c) g.DGVlst(c, 1).Value))
        Assert.Equal({"DAISY", "ROSE"}, g.Pastlist_to.Items.Cast(Of String)().OrderBy(Function(c) c))
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub Cows_loaded_from_the_herd_after_a_pasture_was_picked_leave_that_pasture_as_it_was()
        MakeHerd()
        OpenMainpage()
        AddCow("DAISY", "11", 2018)
        Dim g = OpenGrazing()
        ' North is picked as From before the herd is loaded, and the herd list replaces it. The
        ' move then leaves North's row blank, and only South with DAISY reaches the .gps file.
        Pick(g, g.FromRadioButton, "North")
        Raise(g.AllCowsToolStripMenuItem, "Click")
        Pick(g, g.ToRadioButton, "South")
        g.DateTimePicker1.Value = #8/1/2024#
        Raise(g.Selct_all_btn, "Click")
        Raise(g.Applybtn, "Click")
        Raise(g.Savebtn, "Click")

        Assert.Equal({"North", "", "", "", ""}, Enumerable.Range(0, 5).Select(Function(c) g.DGVlst(c, 0).Value))
        Assert.Equal("""South"",""DAISY""", File.ReadAllText(Path.Combine(herd, "Grazing", "2024.gps")).Trim())
    End Sub

    <Fact>
    Public Sub Additions_by_tag_and_RFID_are_moved_and_a_deleted_move_leaves_the_pasture_file()
        Dim g = OpenGrazing()
        AddByTag(g, "A7")
        g.RFIDRadioButton.Checked = True
        g.AddRFIDtxbx.Text = "124000123456789"
        Raise(g.Button1, "Click")
        Assert.Equal({"A7", "124000123456789"}, g.Pastlist_From.Items.Cast(Of String)())

        Pick(g, g.ToRadioButton, "North")
        Raise(g.Selct_all_btn, "Click")
        Raise(g.Applybtn, "Click")
        Raise(g.Savebtn, "Click")
        ' Deletebtn is clicked before A7 is chosen, and the asserts show that choosing A7
        ' afterwards is what drops it from the To list and from the saved file.
        Raise(g.Deletebtn, "Click")
        g.Pastlist_to.SelectedItem = "A7"

        Assert.Equal({"124000123456789"}, g.Pastlist_to.Items.Cast(Of String)())
        Assert.Empty(g.Pastlist_From.Items)
        Assert.Equal("""North"",""124000123456789""", File.ReadAllText(Path.Combine(herd, "Grazing", "2024.gps")).Trim())
    End Sub

    <Fact>
    Public Sub Days_grazed_and_rested_are_counted_to_the_move_date_and_added_to_the_earlier_ones()
        Dim g = OpenGrazing()
        ' North grazed since 20 Feb 2024 (its earlier spell: 30 days); South rested since 15 Dec 2023.
        g.DGVlst(1, 0).Value = "2024-02-20"
        g.DGVlst(2, 0).Value = "30"
        g.DGVlst(4, 1).Value = "2023-12-15"
        Pick(g, g.FromRadioButton, "North")
        AddByTag(g, "11")
        Pick(g, g.ToRadioButton, "South")
        g.DateTimePicker1.Value = #3/5/2024#
        ' The one cow added is moved from North to South on March 5.
        g.Pastlist_From.SelectedIndex = 0
        Raise(g.Applybtn, "Click")
        ' A save with the move date cleared is refused and changes no cell.
        g.DGVlst(1, 1).Value = ""
        Raise(g.Savebtn, "Click")
        Assert.Equal({"Have no date for move-can't save without"}, Messages)
        g.DGVlst(1, 1).Value = "2024-03-05"
        Raise(g.Savebtn, "Click")

        ' 20 Feb to 5 Mar in a leap year: 9 + 5 = 14. 15 Dec to 5 Mar: 16 + 31 + 29 + 5 = 81.
        Assert.Equal("30 14", g.DGVlst(2, 0).Value)
        Assert.Equal("81", g.DGVlst(3, 1).Value)
        Assert.Equal("2024-03-05", g.DGVlst(4, 0).Value)
        Assert.Equal("2024-03-05", g.DGVlst(1, 1).Value)
        ' The .gpg file holds each row as quoted fields in column order.
        Dim saved = File.ReadAllText(Path.Combine(herd, "Grazing", "2024.gpg"))
        Assert.Contains("""North"",""2024-02-20"",""30 14"","""",""2024-03-05""", saved)
        Assert.Contains("""South"",""2024-03-05"","""",""81""", saved)
    End Sub

    <Fact>
    Public Sub Yearlings_with_their_RFIDs_show_each_calfs_own()
        MakeHerd()
        Dim main = OpenMainpage()
        AddCow("DAISY", "11", 2018)
        LoadCow("DAISY")
        Raise(main.Newcalfbtn, "Click")
        main.cfsextxbx.Text = "Female"
        main.cftagtxbx.Text = "21"
        main.cfdatetxbx.Text = "Mar/5"
        main.cfyrtxbx.Text = "2023"
        main.cfcliatxbx.Text = "124000000000101"
        Raise(main.cfsavebtn, "Click")
        AddCalf("DAISY", "22", "Male", #4/5/2023#)
        Dim g = OpenGrazing()
        ' RadioButton2 and the year 2023 make the Yearlings list show the 2023 calves.
        g.RadioButton2.Checked = True
        g.yrtxbx.Text = "2023"
        Raise(g.YearlingsToolStripMenuItem, "Click")
        ' An item gives the sex, the calf number and a slash, then the RFID's last nine digits:
        ' 124000000000101 shows as 000000101, and calf 22, with no RFID, ends at the slash.
        Assert.Equal({"F 21/ 000000101", "M 22/"}, g.Pastlist_From.Items.Cast(Of String)().Select(Function(i) i.Trim()))
    End Sub

    <Fact>
    Public Sub A_moved_in_list_with_a_long_name_loads_its_cattle()
        Dim g = OpenGrazing()
        Dim moves = Directory.CreateDirectory(Path.Combine(herd, "CCIAMove")).FullName
        ' A moved-in list file: its line holds the tag and the RFID, each with a trailing
        ' underscore, then the sex.
        File.WriteAllText(Path.Combine(moves, "In springsale2024.kd"), """12_,124000000000555_,F""" & vbCrLf)
        Raise(g.MovedInToolStripMenuItem, "Click")
        ' The list shows the file name's first 14 characters, without the .kd.
        Assert.Equal({"In springsale2"}, g.filelistbx.Items.Cast(Of String)())
        g.filelistbx.SelectedIndex = 0
        ' The item is the sex, a dash and the tag, with the underscore dropped.
        Assert.Equal({"F-12"}, g.Pastlist_From.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub Apply_with_no_cattle_selected_says_so_and_moves_nothing()
        Dim g = OpenGrazing()
        AddByTag(g, "11")
        Pick(g, g.ToRadioButton, "North")
        Raise(g.Applybtn, "Click")

        Assert.Equal({"No cattle selected---please click the cattle to move in the From list"}, Messages)
        Assert.Empty(g.Pastlist_to.Items)
        Assert.Equal("", g.DGVlst(1, 0).Value)
    End Sub

    <Fact>
    Public Sub Preview_prints_every_row_of_the_grid()
        Dim g = OpenGrazing()
        Dim rows As Object = Nothing
        OnDialog = Sub(f)
                       Application.DoEvents()
                       ' Read inside the handler while the preview is open, after DoEvents lets it
                       ' print, so nRowPos counts the grid rows printed: North and South.
                       rows = Field(g, "nRowPos")
                       f.Close()
                   End Sub
        Raise(g.PreveiwToolStripMenuItem, "Click")

        Assert.Equal(2, rows)
        Assert.Empty(Messages)
    End Sub

End Class
