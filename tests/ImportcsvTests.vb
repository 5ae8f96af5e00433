Imports WindowsApplication1.My

''' <summary>
''' Tools > Import a .csv file: the file's columns are matched to the herd's fields, its rows are
''' loaded into the list and sent to the herd as new cows, as calves of their dams, or to the
''' cattle already in it.
''' </summary>
Public Class ImportcsvTests
    Inherits HerdTest

    Private main As WindowsApplication1.Mainpage

    ''' <summary>
    ''' Opens the import from Mainpage with the herd made, writes the .csv file and picks it
    ''' through Import .csv File's Cows or Calves; the column match then shows.
    ''' </summary>
    Private Function ImportFile(ByVal calves As Boolean, ByVal ParamArray lines As String()) As WindowsApplication1.Importcsv
        Dim csv = Path.Combine(UserDir, "cattle.csv")
        File.WriteAllLines(csv, lines)
        Raise(main.ImportAcsvFileToolStripMenuItem, "Click")
        Dim form = MyProject.Forms.Importcsv
        OnDialog = Sub(f)
                       Descendants(f).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = csv
                       Descendants(f).OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
                   End Sub
        Raise(If(calves, form.CalvesToolStripMenuItem1, form.CowsToolStripMenuItem1), "Click")
        OnDialog = Nothing
        Return form
    End Function

    ''' <summary>A herd with its list files, formed by Edit Lists, and the cows given, added on the cow page.</summary>
    Private Sub StartHerd(ByVal ParamArray cows As String())
        MakeHerd()
        main = OpenMainpage()
        Raise(main.ToolStripEditlistsbtn, "Click")
        MyProject.Forms.Lists.Close()
        For Each cow In cows
            AddCow(cow, "1", 2015)
        Next
    End Sub

    <Fact>
    Public Sub Rows_are_added_as_cows_with_their_fields()
        StartHerd()
        Dim form = ImportFile(False, "Name,Year,Birthdate,Color", "BESSIE,2015,3/15/2015,Black", "DAISY,2016,4/2/2016,Red", "MOLLY,2017,5/9/2017,White")
        Assert.Equal({"Name = Name", "Year = Year", "Birthdate = Birthdate", "Color = Color"}, form.rmlst1.Items.Cast(Of String)())
        Raise(form.rmsavebtn, "Click")
        Raise(form.AsCowToolStripMenuItem, "Click")

        Assert.Equal("3 cows added to Herdbook", Messages.Last())
        LoadCow("DAISY")
        Assert.Equal({"DAISY", "2016", "Apr/2", "Red"}, {main.Cnametxbx.Text, main.Cyeartxbx.Text, main.Cdatetxbx.Text, main.Ccolortxbx.Text})
    End Sub

    <Fact>
    Public Sub A_row_whose_name_is_in_the_herd_is_not_added_again()
        StartHerd("DAISY")
        Dim form = ImportFile(False, "Name,Color", "BESSIE,Black", "DAISY,Red", "MOLLY,White")
        Raise(form.rmsavebtn, "Click")
        Raise(form.AsCowToolStripMenuItem, "Click")

        Assert.Equal("2 cows added to Herdbook" & vbLf & "You cannot have more than one cow named DAISY in any Herds--not added.", Messages.Last())
        LoadCow("DAISY")
        Assert.Equal("", main.Ccolortxbx.Text)
    End Sub

    <Fact>
    Public Sub Rows_are_added_as_calves_of_their_dams_in_the_year_given()
        StartHerd("BESSIE", "DAISY", "MOLLY")
        Dim form = ImportFile(True, "Dam,Name,Sex,Birthdate", "BESSIE,101,F,3/15", "DAISY,102,m,4/2", "MOLLY,103,Bull,5/9")
        Raise(form.rmsavebtn, "Click")
        form.Yeartxbx.Text = "2024"
        Raise(form.AsCalfToolStripMenuItem, "Click")

        Assert.Equal("3 calves added to Herdbook", Messages.Last())
        LoadCow("DAISY")
        Assert.Equal({"2024", "102", "Male", "Apr/2"}, {main.cfyrtxbx.Text, main.cftagtxbx.Text, main.cfsextxbx.Text, main.cfdatetxbx.Text})
    End Sub

    ''' <summary>
    ''' A column matched by hand, one left out with a right click, and a row removed from the list
    ''' before the rows go to the herd.
    ''' </summary>
    <Fact>
    Public Sub Columns_matched_by_hand_and_rows_removed_are_what_is_sent()
        StartHerd()
        Dim form = ImportFile(False, "Cow,Born,Color", "BESSIE,2015,Black", "DAISY,2016,Red", "MOLLY,2017,White")
        form.rmlst1.SelectedIndex = 0
        form.rmlst2.SelectedIndex = 0
        form.rmlst1.SelectedIndex = 1
        form.rmlst2.SelectedIndex = 1
        Dim colour = form.rmlst1.GetItemRectangle(2)
        Raise(form.rmlst1, "MouseDown", New MouseEventArgs(MouseButtons.Right, 1, colour.X + 2, colour.Y + 2, 0))
        Raise(form.rmsavebtn, "Click")
        form.ListView1.Items(1).Selected = True
        Raise(form.removbtn, "Click")
        Raise(form.AsCowToolStripMenuItem, "Click")

        Assert.Equal("2 cows added to Herdbook", Messages.Last())
        LoadCow("MOLLY")
        Assert.Equal({"2017", ""}, {main.Cyeartxbx.Text, main.Ccolortxbx.Text})
        LoadCow("DAISY")
        Assert.Equal("DAISY is not in this Herd's records--check the name or use Search", Messages.Last())
    End Sub

    <Fact>
    Public Sub A_header_clicked_after_the_last_row_was_removed_edits_no_row()
        StartHerd()
        Dim form = ImportFile(False, "Name,Color", "BESSIE,Black", "DAISY,Red")
        Raise(form.rmsavebtn, "Click")
        form.ListView1.Items(1).Selected = True
        Raise(form.removbtn, "Click")
        Raise(form.ListView1, "ColumnClick", New ColumnClickEventArgs(1))
        Assert.Equal("", form.entertxbx.Text)
    End Sub

    <Fact>
    Public Sub Exit_from_the_match_loads_nothing()
        StartHerd()
        Dim form = ImportFile(False, "Name,Color", "BESSIE,Black", "DAISY,Red", "MOLLY,White")
        Raise(form.rmextbtn, "Click")

        Assert.Equal("Import canceled", Messages.Last())
        Assert.Equal(0, form.ListView1.Items.Count)
    End Sub

    <Fact>
    Public Sub Match_to_cows_overwrites_the_matched_cows_fields()
        StartHerd("DAISY", "BESSIE")
        Dim form = ImportFile(False, "Name,Color", "BESSIE,Black", "DAISY,Red", "MOLLY,White")
        Raise(form.rmsavebtn, "Click")
        Raise(form.CowsToolStripMenuItem, "Click")
        form.Matchradio1.Checked = True

        Assert.Equal("Sent 2 to the herd", form.Matchdonelbl.Text)
        LoadCow("DAISY")
        Assert.Equal("Red", main.Ccolortxbx.Text)
    End Sub

End Class
