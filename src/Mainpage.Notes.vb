Imports System.Drawing.Printing

Partial Public Class Mainpage
    Inherits System.Windows.Forms.Form

#Region "Herd Notes"
    ''' <summary>
    ''' The notebook keeps one text file a year, NoteBook\YEAR.txt in the Herdbook folder (Dir
    ''' makes the NoteBook folder with the first herd).
    ''' </summary>
    Private Function notesfile(ByVal year As String) As String
        Return My.Settings.UserDir & "\Herdbook\NoteBook\" & year & ".txt"
    End Function

    Private Sub Notetoolstrbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Notetoolstrbtn.Click
        If Not My.Computer.FileSystem.DirectoryExists(Custdir) Then
            dirwarnlbl.Visible = True
            dirwarnlbl.BringToFront()
            Exit Sub
        End If
        My.Computer.FileSystem.CreateDirectory(My.Settings.UserDir & "\Herdbook\NoteBook")
        Notesyrlst.Items.Clear()
        For Each f As String In My.Computer.FileSystem.GetFiles(My.Settings.UserDir & "\Herdbook\NoteBook", FileIO.SearchOption.SearchTopLevelOnly, "*.txt")
            Notesyrlst.Items.Add(System.IO.Path.GetFileNameWithoutExtension(f))
        Next
        getnotes(CStr(Date.Today.Year))
        NotesPanel1.Visible = True
        ' The panel already stands first among the form's controls; under Mono its window, made
        ' when it first shows, stays behind the others until the order changes, so it goes back
        ' first and then to the front.
        NotesPanel1.SendToBack()
        NotesPanel1.BringToFront()
        NotesMaintxbx.Focus()
    End Sub

    Private Sub getnotes(ByVal year As String)
        Notesyrtxbx.Text = year
        If My.Computer.FileSystem.FileExists(notesfile(year)) Then
            NotesMaintxbx.LoadFile(notesfile(year), RichTextBoxStreamType.PlainText)
        Else
            NotesMaintxbx.Clear()
        End If
        NotesMaintxbx.ClearUndo()
        Noteschanged = "no"
    End Sub

    Private Sub savenotes()
        If Len(Notesyear) <> 4 Or Not IsNumeric(Notesyear) Then
            MessageBox.Show("Enter the Year in the yellow box before saving")
            Exit Sub
        End If
        NotesMaintxbx.SaveFile(notesfile(Notesyear), RichTextBoxStreamType.PlainText)
        If Not Notesyrlst.Items.Contains(Notesyear) Then Notesyrlst.Items.Add(Notesyear)
        Noteschanged = "no"
        Notessavedlbl.Visible = True
        Notessavedlbl.BringToFront()
        Timer1.Start()
        playclick()
    End Sub

    ''' <summary>
    ''' Offers to save notes changed since they were loaded or saved.
    ''' </summary>
    Private Sub checknotes()
        If Noteschanged = "yes" Then
            If MessageBox.Show("Save the changes to your notes for " & Notesyear & "?", "Herd Notes", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then savenotes()
        End If
        Noteschanged = "no"
    End Sub

    Private Sub NotesMaintxbx_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotesMaintxbx.TextChanged
        Noteschanged = "yes"
        notfoundlbl.Visible = False
    End Sub

    ''' <summary>
    ''' The yellow box names the year the notes are saved under; the list loads a year's notes.
    ''' </summary>
    Private Sub Notesyrtxbx_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Notesyrtxbx.TextChanged
        Notesyear = Notesyrtxbx.Text.Trim
    End Sub

    Private Sub Notesyrtxbx_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Notesyrtxbx.MouseClick
        Notesyrtxbx.SelectAll()
    End Sub

    Private Sub Notesyrlst_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Notesyrlst.SelectedIndexChanged
        If Notesyrlst.SelectedIndex < 0 Then Exit Sub
        checknotes()
        getnotes(CStr(Notesyrlst.SelectedItem))
    End Sub

    Private Sub NotesSaveToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotesSaveToolStripMenuItem.Click
        savenotes()
    End Sub

    Private Sub NotesUndoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotesUndoToolStripMenuItem.Click
        NotesMaintxbx.Undo()
    End Sub

    Private Sub NotesRedoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotesRedoToolStripMenuItem.Click
        NotesMaintxbx.Redo()
    End Sub

    Private Sub NotesExitToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotesExitToolStripMenuItem.Click
        checknotes()
        Noteshelplbl.Visible = False
        NotesPanel1.Visible = False
    End Sub

    ''' <summary>
    ''' "Notes Saved" shows for the timer's one second.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        Notessavedlbl.Visible = False
    End Sub

    Private Sub HelpToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem.Click
        Noteshelplbl.Visible = True
        Noteshelplbl.BringToFront()
    End Sub

    Private Sub Noteshelplbl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Noteshelplbl.Click
        Noteshelplbl.Visible = False
    End Sub

    ''' <summary>
    ''' The font of the notes, on the screen and on the printed page.
    ''' </summary>
    Private Sub FontToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FontToolStripMenuItem.Click
        FontDialog1.Font = NotesMaintxbx.Font
        If FontDialog1.ShowDialog() = DialogResult.OK Then
            NotesMaintxbx.Font = FontDialog1.Font
            Pfont = FontDialog1.Font
        End If
    End Sub

    ''' <summary>
    ''' Go: finds the search box's text (case must match) after the cursor, then from the top.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        If TextBox1.Text = "" Then Exit Sub
        Dim at As Integer = NotesMaintxbx.Find(TextBox1.Text, NotesMaintxbx.SelectionStart + NotesMaintxbx.SelectionLength, RichTextBoxFinds.MatchCase)
        If at < 0 Then at = NotesMaintxbx.Find(TextBox1.Text, 0, RichTextBoxFinds.MatchCase)
        If at < 0 Then
            notfoundlbl.Visible = True
        Else
            NotesMaintxbx.Select(at, TextBox1.Text.Length)
            NotesMaintxbx.Focus()
            NotesMaintxbx.ScrollToCaret()
        End If
    End Sub

    ''' <summary>
    ''' The right mouse button moves the notes panel, as it does the cow's extra data panel.
    ''' </summary>
    Private Sub NotesPanel1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotesPanel1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            MedmvH = MousePosition.X - NotesPanel1.Location.X
            MedmvV = MousePosition.Y - NotesPanel1.Location.Y
            moveto = True
            NotesPanel1.Cursor = Cursors.Hand
        End If
    End Sub

    Private Sub NotesPanel1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotesPanel1.MouseMove
        If MousePosition.Y + 20 > Me.Height Or MousePosition.X + 20 > Me.Width Then Exit Sub
        If MousePosition.Y < Me.Top Or MousePosition.X < Me.Left Then Exit Sub
        If moveto And e.Button = Windows.Forms.MouseButtons.Right Then
            NotesPanel1.Location = New Point(MousePosition.X - MedmvH, MousePosition.Y - MedmvV)
        End If
    End Sub

    Private Sub NotesPanel1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotesPanel1.MouseUp
        NotesPanel1.Cursor = Cursors.Arrow
        moveto = False
    End Sub

    ''' <summary>
    ''' Print and Print Preview print the notes' lines (PrintLine) from the first page.
    ''' </summary>
    Private Sub notesprintlines()
        NTsTbxlines = Math.Min(NotesMaintxbx.Lines.Length, PrintLine.Length)
        For x = 0 To NTsTbxlines - 1
            PrintLine(x) = NotesMaintxbx.Lines(x)
        Next
        startline = 0
        page = 1
    End Sub

    Private Sub NotesPrintToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotesPrintToolStripMenuItem.Click
        notesprintlines()
        ' Mono's print preview leaves its own controller on the document, which prints nothing.
        PrintDocument1.PrintController = New StandardPrintController
        If PrintDialog1.ShowDialog() = DialogResult.OK Then PrintDocument1.Print()
    End Sub

    Private Sub PrintPreveiwToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrintPreveiwToolStripMenuItem.Click
        notesprintlines()
        PrintPreviewDialog1.ShowDialog()
    End Sub

    Private Sub PrintPreviewDialog1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrintPreviewDialog1.Load
        PrintPreviewDialog1.Width = 550 * ratio
        PrintPreviewDialog1.Height = 600 * ratio
    End Sub

    ''' <summary>
    ''' Each page is numbered, the first headed with the owner's name and the year; each line wraps
    ''' within the margins, and the lines go on from page to page.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim brush As New SolidBrush(scolor)
        Dim area As Rectangle = e.MarginBounds
        Dim ypos As Single = area.Top
        Dim lineheight As Single
        ' Without NoClip, Mono prints no text laid out in a rectangle.
        Dim noclip As New StringFormat(StringFormatFlags.NoClip)
        e.Graphics.DrawString("Page " & page, Pfont, brush, area.Left, area.Top \ 2)
        If page = 1 Then
            e.Graphics.DrawString(Trim(My.Settings.custfname & " Herd Notes " & Notesyear), Hdfont, brush, area.Left, ypos)
            ypos += Hdfont.GetHeight(e.Graphics) * 2
        End If
        Do While startline < NTsTbxlines
            lineheight = Math.Max(e.Graphics.MeasureString(PrintLine(startline), Pfont, area.Width).Height, Pfont.GetHeight(e.Graphics))
            If ypos + lineheight > area.Bottom Then Exit Do
            e.Graphics.DrawString(PrintLine(startline), Pfont, brush, New RectangleF(area.Left, ypos, area.Width, lineheight), noclip)
            ypos += lineheight
            startline += 1
        Loop
        page += 1
        e.HasMorePages = startline < NTsTbxlines
        ' The preview's own Print button prints again from the first page.
        If Not e.HasMorePages Then startline = 0 : page = 1
    End Sub
#End Region

#Region "Backup and restore"
    ''' <summary>
    ''' The backup folders used, one a line in HBbackups.kd beside the Herdbook folder (outside it,
    ''' so a restore leaves the list as it is).
    ''' </summary>
    Private Function backupsfile() As String
        Return My.Settings.UserDir & "\HBbackups.kd"
    End Function

    Private Sub savebackups()
        My.Computer.FileSystem.WriteAllText(backupsfile(), String.Join(vbCrLf, BKuplst.Items.Cast(Of String)().ToArray()), False)
    End Sub

    ''' <summary>
    ''' Opens the backup panel: restherd True restores from the backup chosen, else backs up to it.
    ''' </summary>
    Private Sub showbackups(ByVal restore As Boolean)
        If Not My.Computer.FileSystem.DirectoryExists(Custdir) Then
            dirwarnlbl.Visible = True
            dirwarnlbl.BringToFront()
            Exit Sub
        End If
        restherd = restore
        BKRstlbl.Text = If(restore, "Restore Herdbook", "Backup Herdbook")
        BKuplst.Items.Clear()
        If My.Computer.FileSystem.FileExists(backupsfile()) Then
            For Each l As String In My.Computer.FileSystem.ReadAllText(backupsfile()).Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
                BKuplst.Items.Add(l)
            Next
        End If
        BackupFolder = ""
        BkupUsebtn.Visible = restore And BKuplst.Items.Count > 0
        BkupDeltbtn.Visible = False
        Oneherdckbx.Checked = False
        Oneherdckbx.Visible = restore
        listofherdspnl.Visible = False
        BKuppnl.Visible = True
        BKuppnl.BringToFront()
    End Sub

    Private Sub PerformBackupToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PerformBackupToolStripMenuItem.Click
        showbackups(False)
    End Sub

    Private Sub RestoreFromBackupToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RestoreFromBackupToolStripMenuItem.Click
        showbackups(True)
    End Sub

    Private Sub BackupSuggestionsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BackupSuggestionsToolStripMenuItem.Click
        backuphelptxtbox.SetBounds(150, 55, 500 * ratioW, 300 * ratioH)
        backuphelptxtbox.Visible = True
        backuphelptxtbox.BringToFront()
    End Sub

    Private Sub backuphelptxtbox_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles backuphelptxtbox.MouseDoubleClick
        backuphelptxtbox.Visible = False
    End Sub

    Private Sub backuphelptxtbox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles backuphelptxtbox.TextChanged

    End Sub

    Private Sub BKuplst_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BKuplst.SelectedIndexChanged
        If BKuplst.SelectedIndex < 0 Then Exit Sub
        BackupFolder = CStr(BKuplst.SelectedItem)
        BkupUsebtn.Visible = True
        BkupDeltbtn.Visible = True
    End Sub

    ''' <summary>
    ''' A new location: for a backup the folder Backup asks for, for a restore a backup's Herdbook
    ''' folder. Either joins the list.
    ''' </summary>
    Private Sub BKupnewloclbl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BKupnewloclbl.Click
        If restherd Then
            FolderBrowserDialog1.Description = "Choose the backup's Herdbook folder"
            If FolderBrowserDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
            BackupFolder = FolderBrowserDialog1.SelectedPath
            If My.Computer.FileSystem.DirectoryExists(BackupFolder & "\Herdbook") Then BackupFolder = BackupFolder & "\Herdbook"
        Else
            Dim done As Integer = backupcount
            BackupFolder = ""
            Backup()
            If backupcount = done Then Exit Sub
        End If
        If Not BKuplst.Items.Contains(BackupFolder) Then
            BKuplst.Items.Add(BackupFolder)
            savebackups()
        End If
        BKuplst.SelectedItem = BackupFolder
    End Sub

    ''' <summary>
    ''' Use Selected backs up to, or restores from, the backup chosen in the list; "Do 1 herd only"
    ''' restores through the list of herds instead.
    ''' </summary>
    Private Sub BkupUsebtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BkupUsebtn.Click
        BackupFolder = If(BKuplst.SelectedIndex < 0, "", CStr(BKuplst.SelectedItem))
        If Not restherd Then
            Backup()
            Exit Sub
        End If
        If Oneherdckbx.Checked Then
            listofherdspnl.Visible = True
            listofherdspnl.BringToFront()
            Exit Sub
        End If
        tempnum1 = 0
        restoreherds()
        If Not restorok Then Exit Sub
        reloadherds("Herd Books files restored from " & BackupFolder)
    End Sub

    Private Sub reloadherds(ByVal done As String)
        BKuppnl.Visible = False
        Custdir = My.Settings.UserDir & "\Herdbook"
        finishload()
        MessageBox.Show(done)
        playclick()
    End Sub

    Private Sub BkupDeltbtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BkupDeltbtn.Click
        If BKuplst.SelectedIndex < 0 Then Exit Sub
        If MessageBox.Show("Remove " & CStr(BKuplst.SelectedItem) & " from the list of backups?", "Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
        BKuplst.Items.RemoveAt(BKuplst.SelectedIndex)
        savebackups()
        BackupFolder = ""
        BkupDeltbtn.Visible = False
    End Sub

    Private Sub BKcloselbl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BKcloselbl.Click
        listofherdspnl.Visible = False
        BKuppnl.Visible = False
    End Sub

    Private Sub Oneherdckbx_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Oneherdckbx.CheckedChanged
        listofherds.Items.Clear()
        For Each h As String In Herdslst.Items
            listofherds.Items.Add(h)
        Next
        restor1herdbtn.Visible = False
        listofherdspnl.Visible = Oneherdckbx.Checked
        listofherdspnl.BringToFront()
    End Sub

    Private Sub listofherds_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles listofherds.SelectedIndexChanged
        restor1herdbtn.Visible = listofherds.SelectedIndex >= 0
    End Sub

    Private Sub close1herdpnlbtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles close1herdpnlbtn.Click
        Oneherdckbx.Checked = False
    End Sub

    ''' <summary>
    ''' Restores one herd's own folders from the backup; the files all herds share (Herds.kd, the
    ''' tags, accounts and notebook) stay as they are.
    ''' </summary>
    Private Sub restor1herdbtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles restor1herdbtn.Click
        If listofherds.SelectedIndex < 0 Then Exit Sub
        Dim name As String = CStr(listofherds.SelectedItem)
        Dim herdpath As String = If(listofherds.SelectedIndex = 0, "", "\" & name)
        If BackupFolder = "" OrElse Not My.Computer.FileSystem.DirectoryExists(BackupFolder & herdpath & "\HerdFiles") Then
            MessageBox.Show("No backup of " & name & " has been chosen to restore from--pick a backup first")
            Exit Sub
        End If
        If MessageBox.Show("Replace " & name & "'s files with the backup in " & BackupFolder & " ?", "Restore from Backup", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub
        Try
            FileClose()
            For Each f As String In {"HerdFiles", "Lists", "Pastures", "Weights", "CowPhotos"}
                If My.Computer.FileSystem.DirectoryExists(BackupFolder & herdpath & "\" & f) Then My.Computer.FileSystem.CopyDirectory(BackupFolder & herdpath & "\" & f, My.Settings.UserDir & "\Herdbook" & herdpath & "\" & f, True)
            Next
            incow = "" : calvesin = ""
            listofherdspnl.Visible = False
            reloadherds(name & " restored from " & BackupFolder)
        Catch ex As Exception
            MessageBox.Show("Unable to restore from " & BackupFolder & " " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Clicking the progress bar puts it away.
    ''' </summary>
    Private Sub ProgressBar1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ProgressBar1.Click
        ProgressBar1.Visible = False
    End Sub
#End Region

#Region "Herds and tags"
    ''' <summary>
    ''' The new cow panel's herd list: the cow is added to the herd chosen, which the main page
    ''' then shows.
    ''' </summary>
    Private Sub herdslstbx_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles herdslstbx.SelectedIndexChanged
        If herdslstbx.SelectedIndex < 0 Or herdslstbx.SelectedIndex = Herdslst.SelectedIndex Then Exit Sub
        Herdslst.SelectedIndex = herdslstbx.SelectedIndex
        NCGroupBox.Visible = True
        NCGroupBox.BringToFront()
    End Sub

    ''' <summary>
    ''' Save keeps the herds' tagging chosen in the panel; Cancel reads back the one saved.
    ''' </summary>
    Private Sub Herdtagbtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Herdtagbtn.Click
        saveHerdtags()
        Tagdir = tgsave(Math.Max(Herdslst.SelectedIndex, 0) + 1)
        Herdtagsystgbx.Visible = False
        playclick()
    End Sub

    Private Sub herdtagcancelbtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles herdtagcancelbtn.Click
        getherdtags()
        Herdtagsystgbx.Visible = False
    End Sub
#End Region

#Region "Cow photo and tree"
    ''' <summary>
    ''' A click on the cow's photo enlarges it with its buttons, or, while she has none, offers to
    ''' add one; a double click makes it small again.
    ''' </summary>
    Private Sub Cowphotobx_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cowphotobx.Click
        If Cowname = "" Or photoexpanded Then Exit Sub
        If photo = "photo" Or photo = "" Then
            Findnewphoto()
            Exit Sub
        End If
        Dim scale As Double = photohight / 500
        If ratio > 0 Then scale /= ratio
        photoexpanded = True
        Cowphotobx.Location = New Point(5, 5)
        Cowphotobx.Size = New Size(photowidth / scale, photohight / scale)
        origH = Cowphotobx.Height
        origW = Cowphotobx.Width
        Cowphotobx.BringToFront()
        smallbtn.Parent = Cowphotobx
        largbnt.Parent = Cowphotobx
        smallbtn.Location = New Point(30, 90)
        largbnt.Location = New Point(70, 90)
        smallbtn.Show()
        largbnt.Show()
        Setphotobtn.Text = "Delete Photo"
        Setphotobtn.Visible = True
        Printphotobtn.Visible = True
        Setphotobtn.BringToFront()
        Printphotobtn.BringToFront()
    End Sub

    Private Sub Cowphotobx_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cowphotobx.DoubleClick
        minimizephoto()
    End Sub

    ''' <summary>
    ''' Print photo opens the preview; its Load shows the panel for the header, footer and scale.
    ''' </summary>
    Private Sub Printphotobtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Printphotobtn.Click
        page = 1
        PhotoPrintPreviewDialog.ShowDialog()
    End Sub

    ''' <summary>
    ''' The header, the photo from Photoy down, as large as the page leaves room for (Phscale moves
    ''' Photoy), and the footer under it, all centred.
    ''' </summary>
    Private Sub PhotoPrintDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PhotoPrintDocument.PrintPage
        Dim centred As New StringFormat With {.Alignment = StringAlignment.Center, .FormatFlags = StringFormatFlags.NoClip}
        Dim pagewidth As Integer = e.PageBounds.Width - 2 * Photox
        Dim img As Image = Cowphotobx.Image
        e.Graphics.DrawString(headertxtbx.Text, HPhotofont, New SolidBrush(If(HPhotocolor.IsEmpty, Color.Black, HPhotocolor)), New RectangleF(Photox, 40, pagewidth, Photoy - 40), centred)
        Dim h As Single = e.PageBounds.Height - Photoy - 250
        Dim w As Single = h * img.Width / img.Height
        If w > pagewidth Then
            w = pagewidth
            h = w * img.Height / img.Width
        End If
        e.Graphics.DrawImage(img, Photox + (pagewidth - w) / 2, Photoy, w, h)
        e.Graphics.DrawString(bottomtxbx.Text, FPhotofont, New SolidBrush(If(FPhotocolor.IsEmpty, Color.Black, FPhotocolor)), New RectangleF(Photox, Photoy + h + 10, pagewidth, 130), centred)
        e.HasMorePages = False
    End Sub

    ''' <summary>
    ''' Entering the tree panel puts it back where the page's layout set it.
    ''' </summary>
    Private Sub TreePanel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreePanel.MouseEnter
        TreePanel.Left = treepnlleft
    End Sub

    Private Sub treehlplbl2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles treehlplbl2.Click
        treehlplbl2.Visible = False
    End Sub
#End Region

End Class
