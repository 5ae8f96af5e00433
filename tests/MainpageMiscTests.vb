Imports System.Drawing.Printing
Imports WindowsApplication1.My

Public Class MainpageMiscTests
    Inherits HerdTest

    ''' <summary>
    ''' Shared setup: a herd, the main page, and BESS added and loaded on the cow page.
    ''' </summary>
    Private Function HerdWithBess() As WindowsApplication1.Mainpage
        MakeHerd()
        Dim main = OpenMainpage()
        AddCow("BESS", "A1", 2019)
        LoadCow("BESS")
        Return main
    End Function

    ''' <summary>Pages a print document prints through the form's handler, each page's lines.</summary>
    Private Function PagesOf(ByVal doc As PrintDocument, ByVal show As Action) As Integer
        ' PagesOf counts PrintPage events while the action runs. Any dialog that opens is
        ' cancelled, and the counter handler is removed afterwards so a later call starts again
        ' from zero.
        Dim pages = 0
        Dim count As PrintPageEventHandler = Sub(s, a) pages += 1
        AddHandler doc.PrintPage, count
        OnDialog = Sub(f)
                       ' DoEvents lets the dialog's pending work run, so pages can be drawn and
                       ' counted before the dialog is closed.
                       Application.DoEvents()
                       f.DialogResult = DialogResult.Cancel
                   End Sub
        show()
        RemoveHandler doc.PrintPage, count
        Return pages
    End Function

    <Fact>
    Public Sub A_note_saved_for_a_year_comes_back_after_another_year_and_undo_redo_work()
        MakeHerd()
        Dim main = OpenMainpage()
        Raise(main.Notetoolstrbtn, "Click")
        Assert.True(main.NotesPanel1.Visible)
        main.Notesyrtxbx.Text = "2023"
        main.NotesMaintxbx.Text = "Bulls out June 1"
        Raise(main.NotesSaveToolStripMenuItem, "Click")
        Assert.True(main.Notessavedlbl.Visible)
        ' One timer tick hides the "saved" label again.
        Raise(main.Timer1, "Tick")
        Assert.False(main.Notessavedlbl.Visible)
        main.NotesMaintxbx.Text = "Hay in"
        ' The text is changed before the year, and the save then files it under 2024, leaving
        ' 2023's note alone.
        main.Notesyrtxbx.Text = "2024"
        Raise(main.NotesSaveToolStripMenuItem, "Click")

        ' Picking a year loads that year's note, which is kept as a .txt file in the NoteBook
        ' folder.
        main.Notesyrlst.SelectedItem = "2023"
        Assert.Equal("Bulls out June 1", main.NotesMaintxbx.Text)
        main.Notesyrlst.SelectedItem = "2024"
        Assert.Equal("Hay in", main.NotesMaintxbx.Text)
        Assert.True(File.Exists(Path.Combine(UserDir, "Herdbook", "NoteBook", "2023.txt")))

        ' Typing through SelectedText at the end of the text lets undo remove just " early" and
        ' redo put it back.
        main.NotesMaintxbx.SelectionStart = main.NotesMaintxbx.TextLength
        main.NotesMaintxbx.SelectedText = " early"
        Raise(main.NotesUndoToolStripMenuItem, "Click")
        Assert.Equal("Hay in", main.NotesMaintxbx.Text)
        Raise(main.NotesRedoToolStripMenuItem, "Click")
        Assert.Equal("Hay in early", main.NotesMaintxbx.Text)
    End Sub

    <Fact>
    Public Sub Unsaved_notes_are_offered_for_saving_when_the_notebook_closes()
        MakeHerd()
        Dim main = OpenMainpage()
        Raise(main.Notetoolstrbtn, "Click")
        main.Notesyrtxbx.Text = "2022"
        main.NotesMaintxbx.Text = "Fence mended"
        ' No answer is queued, so the question gets the harness's default answer. The reopened
        ' 2022 note still holds the text, which shows that answer saves it.
        Raise(main.NotesExitToolStripMenuItem, "Click")
        Assert.Contains("Save the changes to your notes for 2022?", Messages)
        Assert.False(main.NotesPanel1.Visible)
        Raise(main.Notetoolstrbtn, "Click")
        main.Notesyrlst.SelectedItem = "2022"
        Assert.Equal("Fence mended", main.NotesMaintxbx.Text)
    End Sub

    <Fact>
    Public Sub Notes_print_preview_prints_every_line_over_pages_and_Go_finds_a_word()
        MakeHerd()
        Dim main = OpenMainpage()
        Raise(main.Notetoolstrbtn, "Click")
        ' 150 lines joined by line feeds are enough to need at least two pages. NTsTbxlines must
        ' count all 150 of them.
        main.NotesMaintxbx.Text = String.Join(vbLf, Enumerable.Range(1, 150).Select(Function(i) "Line " & i))
        Dim pages = PagesOf(main.PrintDocument1, Sub() Raise(main.PrintPreveiwToolStripMenuItem, "Click"))
        Assert.True(pages >= 2, pages & " pages")
        Assert.Equal(150, CInt(Field(main, "NTsTbxlines")))

        main.TextBox1.Text = "Line 120"
        Raise(main.Button1, "Click")
        Assert.Equal(main.NotesMaintxbx.Text.IndexOf("Line 120"), main.NotesMaintxbx.SelectionStart)
        main.TextBox1.Text = "line 120"
        Raise(main.Button1, "Click")
        Assert.True(main.notfoundlbl.Visible)
    End Sub

    <Fact>
    Public Sub Font_and_Help_of_the_notebook()
        MakeHerd()
        Dim main = OpenMainpage()
        Raise(main.Notetoolstrbtn, "Click")
        Raise(main.HelpToolStripMenuItem, "Click")
        Assert.True(main.Noteshelplbl.Visible)
        Raise(main.Noteshelplbl, "Click")
        Assert.False(main.Noteshelplbl.Visible)
        ' The handler sets the font dialog to 14 pt and accepts it, and the notes box takes that
        ' size.
        OnDialog = Sub(f)
                       main.FontDialog1.Font = New Font("Microsoft Sans Serif", 14.0F)
                       f.DialogResult = DialogResult.OK
                   End Sub
        Raise(main.FontToolStripMenuItem, "Click")
        Assert.Equal(14.0F, main.NotesMaintxbx.Font.Size)
    End Sub

    <Fact>
    Public Sub A_cow_changed_after_a_backup_is_as_she_was_after_the_restore()
        Dim main = HerdWithBess()
        ' The backup folder sits beside the user folder, outside the herd files it copies.
        Dim backupdir = Path.Combine(UserDir, "..", "Backups")
        Directory.CreateDirectory(backupdir)
        main.Cnotestxbx.Text = "quiet"
        Raise(main.CowSavebtn, "Click")
        Raise(main.PerformBackupToolStripMenuItem, "Click")
        OnDialog = Sub(f)
                       main.FolderBrowserDialog1.SelectedPath = backupdir
                       f.DialogResult = DialogResult.OK
                   End Sub
        ' With the folder browser answered, the backup is written under the chosen folder as
        ' Herdbook/HerdFiles.
        Raise(main.BKupnewloclbl, "Click")
        Assert.True(File.Exists(Path.Combine(backupdir, "Herdbook", "HerdFiles", "HBCows.kd")))
        Raise(main.BKcloselbl, "Click")

        LoadCow("BESS")
        main.Cnotestxbx.Text = "wild"
        Raise(main.CowSavebtn, "Click")
        Raise(main.RestoreFromBackupToolStripMenuItem, "Click")
        ' The one backup just made is listed. Restoring it brings back "quiet", which was saved
        ' before the backup and changed afterwards.
        Assert.Equal(1, main.BKuplst.Items.Count)
        main.BKuplst.SelectedIndex = 0
        Raise(main.BkupUsebtn, "Click")
        Assert.Contains("Replace your Herd Books files with the backup in " & main.BKuplst.Items(0).ToString & " ?", Messages)
        LoadCow("BESS")
        Assert.Equal("quiet", main.Cnotestxbx.Text)

        ' Deleting the backup leaves the list empty when it is opened again.
        Raise(main.BkupDeltbtn, "Click")
        Raise(main.RestoreFromBackupToolStripMenuItem, "Click")
        Assert.Equal(0, main.BKuplst.Items.Count)
    End Sub

    <Fact>
    Public Sub Restore_with_no_backup_chosen_says_so_and_changes_nothing()
        Dim main = HerdWithBess()
        main.Cnotestxbx.Text = "wild"
        Raise(main.CowSavebtn, "Click")
        ' HBbackups.kd names a folder, but no list item is selected before Use is clicked, so the
        ' restore stops with a message and "wild" stays.
        File.WriteAllText(Path.Combine(UserDir, "HBbackups.kd"), Path.Combine(UserDir, "..", "Old"))
        Raise(main.RestoreFromBackupToolStripMenuItem, "Click")
        Raise(main.BkupUsebtn, "Click")
        Assert.Contains("No backup has been chosen to restore from--pick a backup first", Messages)
        LoadCow("BESS")
        Assert.Equal("wild", main.Cnotestxbx.Text)
    End Sub

    <Fact>
    Public Sub One_herd_restores_alone_from_a_backup()
        Dim main = HerdWithBess()
        Dim backupdir = Path.Combine(UserDir, "..", "Backups")
        Directory.CreateDirectory(backupdir)
        Raise(main.PerformBackupToolStripMenuItem, "Click")
        OnDialog = Sub(f)
                       main.FolderBrowserDialog1.SelectedPath = backupdir
                       f.DialogResult = DialogResult.OK
                   End Sub
        Raise(main.BKupnewloclbl, "Click")
        LoadCow("BESS")
        main.Cnotestxbx.Text = "wild"
        Raise(main.CowSavebtn, "Click")
        Raise(main.RestoreFromBackupToolStripMenuItem, "Click")
        main.BKuplst.SelectedIndex = 0
        ' Checking one-herd shows the herd list. Restoring herd 0 from a backup taken before any
        ' notes were saved empties the notes again.
        main.Oneherdckbx.Checked = True
        Assert.True(main.listofherdspnl.Visible)
        main.listofherds.SelectedIndex = 0
        Raise(main.restor1herdbtn, "Click")
        LoadCow("BESS")
        Assert.Equal("", main.Cnotestxbx.Text)
    End Sub

    <Fact>
    Public Sub Each_herd_shows_its_own_cows_and_the_herds_tagging_is_saved()
        MakeHerd()
        ' The queued input answers the name prompt for the second herd.
        Inputs.Enqueue("North")
        MakeHerd()
        Dim main = OpenMainpage()
        Assert.Equal({"Herdbook", "North"}, main.Herdslst.Items.Cast(Of String)().ToArray())
        AddCow("BESS", "A1", 2019)
        ' Choosing the second herd in Herdslst makes NELL go into North. herdslstbx is then used
        ' to switch the cow list back to the first herd.
        main.Herdslst.SelectedIndex = 1
        AddCow("NELL", "N1", 2020)
        Raise(main.ActiveCowListToolStripMenuItem, "Click")
        Assert.Contains("NELL", main.AcCowList.Items.Cast(Of String)())
        Assert.DoesNotContain("BESS", main.AcCowList.Items.Cast(Of String)())
        main.herdslstbx.SelectedIndex = 0
        Raise(main.ActiveCowListToolStripMenuItem, "Click")
        Assert.Contains("BESS", main.AcCowList.Items.Cast(Of String)())
        Assert.DoesNotContain("NELL", main.AcCowList.Items.Cast(Of String)())

        Raise(main.MultipleHerdsTaggingToolStripMenuItem, "Click")
        main.CheckBox2.Checked = True
        Raise(main.Herdtagbtn, "Click")
        Assert.False(main.Herdtagsystgbx.Visible)
        ' Herdtags.kd holds quoted fields separated by Chr(174). Checking box 2 makes the first
        ' two fields equal, as the tagging test on the cow page also shows.
        Dim saved = File.ReadAllText(Path.Combine(UserDir, "Herdbook", "Herdtags.kd")).Trim().Trim(""""c).Split(Chr(174))
        Assert.Equal(saved(0), saved(1))
    End Sub

    <Fact>
    Public Sub A_photo_added_to_a_cow_shows_on_her_page_and_prints_through_the_preview()
        Dim main = HerdWithBess()
        Dim jpg = Path.Combine(UserDir, "bess.JPG")
        ' A 300 by 200 all-red JPEG, so its width and colour can be recognised after loading and
        ' printing.
        Using b As New Bitmap(300, 200), g = Graphics.FromImage(b)
            g.Clear(Color.Red)
            b.Save(jpg, Imaging.ImageFormat.Jpeg)
        End Using
        OnDialog = Sub(f)
                       ' Mono's file dialog: the file name box, then Open.
                       Descendants(f).OfType(Of ComboBox)().ElementAt(1).Text = jpg
                       Descendants(f).OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
                   End Sub
        Raise(main.Cowphotobx, "Click")
        Assert.Equal("Set this photo for cow", main.Setphotobtn.Text)
        Raise(main.Setphotobtn, "Click")
        Assert.True(Messages.Contains("Photo copied and sent to Cow files"), String.Join(" | ", Messages))
        Assert.True(File.Exists(Path.Combine(UserDir, "Herdbook", "CowPhotos", "BESS.JPG")))
        LoadCow("BESS")
        Assert.DoesNotContain(Messages, Function(m) m.StartsWith("Error getting cow's photo"))
        ' A width of 300 shows the copied photo, not a default image, was loaded for BESS.
        Assert.Equal(300, main.Cowphotobx.Image.Width)
        Raise(main.Cowphotobx, "Click")
        Assert.True(main.Printphotobtn.Visible)
        main.headertxtbx.Text = "Bess 2019"
        Assert.True(PagesOf(main.PhotoPrintDocument, Sub() Raise(main.Printphotobtn, "Click")) > 0)
        ' Print Page after the preview goes to the printer, not to the preview again.
        Assert.Equal(1, PagesOf(main.PhotoPrintDocument, Sub() Raise(main.photoprintbtn, "Click")))
        ' After Print Page the document keeps a standard controller, so a later Print goes to the
        ' printer and not to the preview.
        Assert.IsType(Of StandardPrintController)(main.PhotoPrintDocument.PrintController)
        ' The page drawn holds the red photo in its middle.
        Dim preview As New PreviewPrintController
        main.PhotoPrintDocument.PrintController = preview
        main.PhotoPrintDocument.Print()
        Dim pageimage = CType(preview.GetPreviewPageInfo()(0).Image, Bitmap)
        Dim middle = pageimage.GetPixel(pageimage.Width \ 2, pageimage.Height \ 2)
        Assert.True(middle.R > 200 And middle.G < 60, middle.ToString)
        ' A double click on the photo hides the print controls again.
        Raise(main.Cowphotobx, "DoubleClick")
        Assert.False(main.Printphotobtn.Visible)
    End Sub

    ''' <summary>Back from the test herd, the herd folder saved beside the program is found.</summary>
    <Fact>
    Public Sub The_herd_folder_saved_beside_the_program_is_found_again()
        MakeHerd()
        ' The folder is made two levels above the working folder. Its Custdir.kd holds the user
        ' folder padded to 300 characters, and findcustdir should set dodir to "yes" once it reads
        ' it.
        Dim saved = Directory.CreateDirectory(Path.Combine(Directory.GetCurrentDirectory(), "..", "..", "LRMRYY7"))
        File.WriteAllText(Path.Combine(saved.FullName, "Custdir.kd"), UserDir.PadRight(300))
        Dim main = OpenMainpage()
        CallPrivate(main, "findcustdir")
        Assert.Equal("yes", Field(main, "dodir"))
    End Sub

    <Fact>
    Public Sub Test_herd_with_none_to_be_found_says_so_after_the_CD_tray_call()
        MakeHerd()
        Dim main = OpenMainpage()
        ' With no test herd anywhere, both the not-found message and the load prompt are shown.
        Raise(main.UseTestHerdforTrialToolStripMenuItem, "Click")
        Assert.True(Messages.Any(Function(m) m.StartsWith("Cannot find the Herd Books Testherd folder on any drives")), String.Join(" | ", Messages))
        Assert.Contains("Click 'OK' when ready to load the Testherd", Messages)
    End Sub

    <Fact>
    Public Sub A_herd_is_deleted_only_when_its_whole_name_is_typed()
        MakeHerd()
        Inputs.Enqueue("South")
        MakeHerd()
        Dim main = OpenMainpage()
        Dim south = Path.Combine(UserDir, "Herdbook", "South")
        ' An empty name matches no herd, so the delete exits and the South folder is kept.
        Inputs.Enqueue("")
        Raise(main.DeleteAHerdYouHaveAddedToolStripMenuItem, "Click")
        Assert.Equal("Exiting---You have no herd of that name try again from start", Messages.Last())
        Assert.True(Directory.Exists(south))
        ' Typed in another case, the herd's own name is deleted and its slot freed.
        Inputs.Enqueue("south")
        Raise(main.DeleteAHerdYouHaveAddedToolStripMenuItem, "Click")
        Assert.False(Directory.Exists(south))
        ' Deleting the second herd frees its settings slot, and the first herd's cow file is
        ' untouched.
        Assert.Equal("none", MySettings.Default.Herdtwo)
        Assert.True(File.Exists(Path.Combine(UserDir, "Herdbook", "HerdFiles", "HBCows.kd")))
    End Sub

    <Fact>
    Public Sub Default_picture_for_the_cow_page_puts_the_cover_back_when_no_photo_was_saved()
        MakeHerd()
        Dim main = OpenMainpage()
        Raise(main.ChangeColoursToolStripMenuItem, "Click")
        ' Resetting the picture with no saved photo must still leave an image on the cow page and
        ' in FCPictBx.
        Raise(main.CFpicresetbtn, "Click")
        Assert.True(main.Cowpage.BackgroundImage.Width > 0)
        Assert.True(main.FCPictBx.Image.Width > 0)
    End Sub

    <Fact>
    Public Sub Search_Photos_brings_back_the_minimized_photo_viewer()
        MakeHerd()
        Dim main = OpenMainpage()
        Raise(main.VeiwPhotosToolStripMenuItem, "Click")
        ' Opening the viewer again while it is minimized brings it back to normal size instead of
        ' leaving it minimized.
        MyProject.Forms.VeiwPhotos.WindowState = FormWindowState.Minimized
        Raise(main.VeiwPhotosToolStripMenuItem, "Click")
        Assert.Equal(FormWindowState.Normal, MyProject.Forms.VeiwPhotos.WindowState)
    End Sub

    <Fact>
    Public Sub Closing_asks_once_for_a_backup_Yes_keeps_the_program_open_and_No_closes_it()
        MakeHerd()
        Dim main = OpenMainpage()
        Dim backup = Path.Combine(UserDir, "..", "Backup")
        ' BackupFolder is set through reflection. With no last backup date, closing asks about a
        ' backup. The default answer writes the backup and keeps the page open.
        SetField(main, "BackupFolder", backup)
        MySettings.Default.Backupdate = Nothing
        Raise(main.ExitHerdBooksToolStripMenuItem, "Click")
        Assert.False(main.IsDisposed)
        Assert.True(File.Exists(Path.Combine(backup, "HerdFiles", "HBCows.kd")))
        ' The date is cleared again so the second close asks once more. No then closes the page,
        ' which makes two questions in all.
        MySettings.Default.Backupdate = Nothing
        Answers.Enqueue(DialogResult.No)
        Raise(main.ExitHerdBooksToolStripMenuItem, "Click")
        Assert.Equal(2, Messages.Where(Function(m) m.StartsWith("Have no date for last backup")).Count())
        Assert.True(main.IsDisposed)
    End Sub

End Class
