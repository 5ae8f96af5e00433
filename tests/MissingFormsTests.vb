Imports WindowsApplication1.My

''' <summary>The forms Mainpage opens that the first commit lacked: About, Bulls, Calving Book, Transfer, old-format notice.</summary>
Public Class MissingFormsTests
    Inherits HerdTest

    ''' <summary>A herd with its list files, Lists\Bulls.kd among them, formed as Edit Lists forms them.</summary>
    Private Function HerdWithBullsFile() As String
        ' Edit Lists is only opened and closed again; no list is changed before the tests use
        ' Bulls.kd.
        Dim herd = MakeHerd()
        Raise(OpenMainpage().ToolStripEditlistsbtn, "Click")
        MyProject.Forms.Lists.Close()
        Return herd
    End Function

    <Fact>
    Public Sub About_shows_the_programs_title_version_and_copyright()
        ' About is opened from Mainpage's menu without any herd being made first.
        Raise(MyProject.Forms.Mainpage.AboutHerdBooksToolStripMenuItem, "Click")
        Dim about = MyProject.Forms.AboutHerdBooks
        Assert.True(about.Visible)
        Assert.Equal("Herd Books", about.Titlelbl.Text)
        ' The version text is compared exactly, so a change of version number changes what this
        ' test expects.
        Assert.Equal("Version 1.0.0.0", about.Versionlbl.Text)
        Assert.Contains("Herd Books", about.Copyrightlbl.Text)
    End Sub

    <Fact>
    Public Sub Bulls_are_added_changed_and_saved_in_Bulls_kd()
        Dim herd = HerdWithBullsFile()
        Raise(MyProject.Forms.Mainpage.ToolStripBulls, "Click")
        Dim bulls = MyProject.Forms.Bulls
        bulls.entrytxbx.Text = "Angus1"
        ' Each Add puts the new name at the front. After the two adds, index 0 is Hereford2 and
        ' index 1 is Angus1, which Change then replaces with Simm3.
        Raise(bulls.Addbtn, "Click")
        bulls.entrytxbx.Text = "Hereford2"
        Raise(bulls.Addbtn, "Click")
        bulls.Bullslst.SelectedIndex = 1
        bulls.entrytxbx.Text = "Simm3"
        Raise(bulls.Changebtn, "Click")
        Raise(bulls.Savebtn, "Click")
        bulls.Close()

        Dim saved = File.ReadAllText(Path.Combine(herd, "Lists", "Bulls.kd"))
        ' Bulls.kd is a fixed 500 characters with names in 10-character slots. "Hereford2 " and
        ' "Simm3     " fill the first 20 characters, and 500 / 10 gives 50 slots.
        Assert.Equal(500, saved.Length)
        Assert.Equal("Hereford2 Simm3     ", saved.Substring(0, 20))
        MyProject.Forms.Bulls.Show()
        ' Reopening reads the file back: the two saved names, then the default Red Angus, with
        ' seven names in all. Empty slots are not listed.
        Assert.Equal({"Hereford2", "Simm3", "Red Angus"}, MyProject.Forms.Bulls.Bullslst.Items.Cast(Of String)().Take(3))
        Assert.Equal(7, MyProject.Forms.Bulls.Bullslst.Items.Count)
    End Sub

    <Fact>
    Public Sub A_bull_name_longer_than_10_characters_is_refused()
        HerdWithBullsFile()
        Dim bulls = MyProject.Forms.Bulls
        bulls.Show()
        Dim before = bulls.Bullslst.Items.Count
        ' Setting an 11-character name clears the box at once, before Add is pressed, and shows
        ' the length message. Add with the empty box then leaves the count unchanged.
        bulls.entrytxbx.Text = "Charolais12"
        Assert.Equal("", bulls.entrytxbx.Text)
        Raise(bulls.Addbtn, "Click")
        Assert.Equal(before, bulls.Bullslst.Items.Count)
        Assert.Contains("Max length is 10", Messages)
    End Sub

    ''' <summary>Adds a second herd, "Second", as a user does: Dir again, its Add another Herd, the name typed in.</summary>
    Private Function MakeSecondHerd() As String
        ' The queued input answers the herd-name prompt during MakeHerd. The second herd's folder
        ' is then looked for inside the folder MakeHerd returns.
        Inputs.Enqueue("Second")
        Return Path.Combine(MakeHerd(), "Second")
    End Function

    ''' <summary>Starts the main page and adds two cows, Bess with a calf, as a user does.</summary>
    Private Sub AddTwoCows()
        OpenMainpage()
        AddCow("Bess", "B1", 2018)
        AddCow("Daisy", "D2", 2019)
        ' Names are typed in mixed case; the later checks see BESS and DAISY in capitals.
        AddCalf("Bess", "B24", "Female", #3/5/2024#)
    End Sub

    ''' <summary>The trimmed 16-character name field of a record of a herd's cow directory.</summary>
    Private Shared Function DirName(ByVal herd As String, ByVal slot As Integer) As String
        ' Each directory record is 64 characters with the name in its first 16, so slot 1 starts
        ' at character 64.
        Return File.ReadAllText(Path.Combine(herd, "HerdFiles", "HBcowdir.kd")).Substring(slot * 64, 16).Trim()
    End Function

    <Fact>
    Public Sub Calving_book_makes_a_page_for_each_active_cow_with_her_calves()
        MakeHerd()
        AddTwoCows()
        Raise(MyProject.Forms.Mainpage.MakeACavlingBookToolStripMenuItem, "Click")
        Dim book = MyProject.Forms.Calving_Book
        Dim shown As Form = Nothing
        ' The preview is closed as soon as it appears, so the click returns; the form is kept only
        ' to check its type.
        OnDialog = Sub(f)
                       shown = f
                       f.Close()
                   End Sub
        Raise(book.Previewbtn, "Click")

        Assert.IsType(Of PrintPreviewDialog)(shown)
        Dim pages = CType(Field(book, "book"), List(Of String))
        ' There is one page per active cow, each starting with "Cow: " and her name. Bess's page
        ' carries her calf tag B24, and Daisy, who has no calf, still gets a page.
        Assert.Equal(2, pages.Count)
        Assert.StartsWith("Cow: BESS", pages(0))
        Assert.Contains("B24", pages(0))
        Assert.StartsWith("Cow: DAISY", pages(1))
        ' PreviewPrintController renders pages to memory instead of a printer, so Print yields
        ' page images that can be counted: two here, one per cow.
        book.PrintDocument1.PrintController = New Printing.PreviewPrintController()
        book.PrintDocument1.Print()
        Assert.Equal(2, CType(book.PrintDocument1.PrintController, Printing.PreviewPrintController).GetPreviewPageInfo().Length)
    End Sub

    <Fact>
    Public Sub Transfer_moves_a_cow_with_her_calves_to_another_herd_and_deletes_one()
        Dim herd = MakeHerd()
        Dim second = MakeSecondHerd()
        AddTwoCows()
        Raise(MyProject.Forms.Mainpage.MoveCowToAnotherHerdToolStripMenuItem, "Click")
        Dim move = MyProject.Forms.Transfer
        Assert.Equal({"BESS", "DAISY"}, move.Cowslst.Items.Cast(Of String)())
        ' Only "Second" is offered as a target; the herd the cows are in is not listed.
        Assert.Equal({"Second"}, move.Herdslst.Items.Cast(Of String)())

        move.Cowslst.SelectedIndex = 0
        move.Herdslst.SelectedIndex = 0
        Raise(move.Movebtn, "Click")
        ' Moving replaces the name in the old herd's directory with "*GONE" instead of removing
        ' the record, so slot 0 stays taken. The cow lands in slot 0 of the empty second herd, and
        ' her calf tag B24 goes into that herd's calf file.
        Assert.Equal("*GONE", DirName(herd, 0))
        Assert.Equal("BESS", DirName(second, 0))
        Assert.StartsWith("BESS ", File.ReadAllText(Path.Combine(second, "HerdFiles", "HBCows.kd")))
        Assert.Contains("B24", File.ReadAllText(Path.Combine(second, "HerdFiles", "HBcalffile.kd")).Substring(0, 510))

        move.Cowslst.SelectedIndex = 0
        ' Delete marks DAISY's slot 1 the same way, and the cow list is empty once both cows are
        ' gone.
        Raise(move.Deletebtn, "Click")
        Assert.Equal("*GONE", DirName(herd, 1))
        Assert.Empty(move.Cowslst.Items)
    End Sub

    <Fact>
    Public Sub Old_format_herd_files_stop_the_load_and_say_what_to_do()
        Dim herd = MakeHerd()
        ' Writing a Cows.kd beside the herd files, with any text in it, is what stops the load
        ' before the main page fills.
        File.WriteAllText(Path.Combine(herd, "HerdFiles", "Cows.kd"), "old")
        Dim main = MyProject.Forms.Mainpage
        main.Show()
        Application.DoEvents()

        Dim notice = MyProject.Forms.New_file_formate
        ' The notice must be shown and enabled, naming the file it found and the menu item to use.
        Assert.True(notice.Visible)
        Assert.True(notice.Enabled)
        Assert.Contains("Cows.kd", notice.Infolbl.Text)
        Assert.Contains("Create or Find your Herd", notice.Infolbl.Text)
    End Sub

End Class
