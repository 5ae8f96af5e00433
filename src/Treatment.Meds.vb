Imports System.IO
Imports System.Drawing.Printing

''' <summary>
''' MedsGrid's columns: 0 tag, 1 year born, 2 CCIA#, 3 sex, 4 health, 5 treatment, 6 dose, 7 route,
''' 8 date, 9 withdrawal days, 10 withdrawal date, 11 days left. Columns 4 to 9 hold one line a
''' treatment. A medication in Medslist and its file is "name, dose, route, withdrawal days".
''' </summary>
Partial Public Class Treatment

    ''' <summary>
    ''' Puts the animal taken from Sourcelst (Ftag, Yearborn, CCIA, sex) on a new grid line.
    ''' </summary>
    Private Sub Getgridinfo()
        ' Ftag, Yearborn, CCIA and sex must already hold the chosen animal's parts; they fill
        ' columns 0 to 3, and the treatment columns start empty, so addline later writes their
        ' first line with no leading break.
        MedsGrid.Rows.Add(Ftag, Yearborn, CCIA, sex)
        ' The count is redone after each add, so the label follows the grid's row count, e.g. "12
        ' Hd".
        gridcountlbl.Text = MedsGrid.Rows.Count & " Hd"
    End Sub

    ''' <summary>
    ''' Works out grid line grrow's withdrawal date, the latest of each treatment's date plus its
    ''' withdrawal days, and the days left until then (0 once it is past).
    ''' </summary>
    Private Sub calctreatdays()
        ' Columns 8 and 9 hold one line per treatment, so line i of each belongs to the same
        ' treatment; an empty cell splits into a single blank line.
        Dim dates() As String = Split(CStr(MedsGrid.Item(8, grrow).Value), vbNewLine)
        Dim days() As String = Split(CStr(MedsGrid.Item(9, grrow).Value), vbNewLine)
        ' Date.MinValue stands for "no valid treatment date found" and is checked after the loop.
        Dim last As Date = Date.MinValue
        ' Only as many lines as both columns have are paired, so an extra date or days line
        ' without a partner is ignored.
        For i As Integer = 0 To Math.Min(dates.Length, days.Length) - 1
            ' Lines whose date doesn't parse, such as the "-" placeholder, are skipped, and Val
            ' turns blank or non-numeric days into 0. Example: treatments 10 and 3 days ago with
            ' 30 and 7 withdrawal days end 20 days ahead and 4 days ahead, so the later one is
            ' kept.
            If IsDate(dates(i)) AndAlso CDate(dates(i)).AddDays(Val(days(i))) > last Then last = CDate(dates(i)).AddDays(Val(days(i)))
        Next
        ' With no parseable date the two worked columns are blanked rather than left holding an
        ' older value.
        If last = Date.MinValue Then
            MedsGrid.Item(10, grrow).Value = ""
            MedsGrid.Item(11, grrow).Value = ""
        Else
            MedsGrid.Item(10, grrow).Value = Format(last, "yyyy-MM-dd")
            ' DateDiff counts whole days from today; a date already past gives a negative count,
            ' which Math.Max lifts to 0. In the example above, 20 is shown.
            MedsGrid.Item(11, grrow).Value = Math.Max(0, DateDiff(DateInterval.Day, Date.Today, last)).ToString
        End If
    End Sub

    ''' <summary>
    ''' Lists the herd's active cows in Sourcelst as "name, year born, , CCIA#, F".
    ''' </summary>
    Private Sub getcowdir()
        ' An error in either file ends the loop through the Catch, which closes both files.
        Try
            ' FreeFile hands out the next unused file number; the two files stay open together
            ' while each cow is read from both.
            dirfilenum = FreeFile()
            FileOpen(dirfilenum, Custdir & "\HerdFiles\HBcowdir.kd", OpenMode.Binary)
            cowfilenum = FreeFile()
            FileOpen(cowfilenum, Custdir & "\HerdFiles\HBCows.kd", OpenMode.Binary)
            ' Directory slot tg and cow record tg belong to the same cow, so one index serves both
            ' files.
            For tg = 0 To My.Settings.Herdsize
                count = 0
                ' count walks 0, 16, 32, 48 through the slot and the +1 makes the position 1-based
                ' as FileGet expects; e.g. cow 2's status field starts at 2*64+48+1 = 177.
                For x = 1 To 4
                    ' 64-byte slots of four 16-character fields: name, number, photo, status.
                    line = tg * 64 + count + 1
                    ' A binary FileGet into a string reads as many characters as the string
                    ' already holds, so it is filled with 16 spaces first.
                    temp = New String(" ", 16)
                    FileGet(dirfilenum, temp, line)
                    cwdir(x) = temp.Trim
                    count = count + 16
                Next
                ' A "#" name marks the end of the directory, so reading stops there even before
                ' Herdsize.
                If cwdir(1) = "#" Then Exit For
                ' Only cows whose status reads ACTIVE, in any case, are listed.
                If cwdir(4).ToUpper = "ACTIVE" Then
                    ' In her 522-byte record the year born starts at byte 16 and the CCIA# at 97.
                    cow(2) = New String(" ", cw(2))
                    ' Both strings are filled with spaces to their width before each read for the
                    ' same reason as the directory fields.
                    FileGet(cowfilenum, cow(2), tg * 522 + 16)
                    cow(9) = New String(" ", cw(9))
                    FileGet(cowfilenum, cow(9), tg * 522 + 97)
                    ' The empty third part gives cows the same five-part shape as calves, so
                    ' takefromsource finds the year at 1, the CCIA# at 3 and the sex at 4 for
                    ' both.
                    Sourcelst.Items.Add(cwdir(1) & ", " & cow(2).Trim & ", , " & cow(9).Trim & ", F")
                End If
            Next
            ' FileClose with no number closes every file opened with FileOpen, both herd files
            ' here.
            FileClose()
        Catch ex As Exception
            ' Closing all files here as well frees their numbers when a read fails part way; the
            ' cows listed before the failure stay in Sourcelst.
            FileClose()
            MessageBox.Show("An Error has occured while loading Cow files " & ex.Message)
        End Try
        ' Set after the Try, so the label is updated after a failure too.
        sourcecountlbl.Text = "Select from " & Sourcelst.Items.Count
    End Sub

    ''' <summary>
    ''' Lists the calves born in yr in Sourcelst as "tag, year born, , CCIA#, sex letter", sorted by
    ''' sex and then tag through sortlst (as MoveIn's loadcalves does), so that the Males and
    ''' Females buttons find each sex together.
    ''' </summary>
    Private Sub loadcalves()
        ' Fields are read into indexes 1 to 10; index 0 is not used.
        Dim fields(10) As String
        Sourcelst.Items.Clear()
        sortlst.Items.Clear()
        ' Shown while the file is read and replaced by the count at the end.
        sourcecountlbl.Text = "Please Wait----"
        Try
            calffilenum = FreeFile()
            FileOpen(calffilenum, Custdir & "\HerdFiles\HBcalffile.kd", OpenMode.Binary)
            ' Each cow's block up to Herdsize is read, since a "#" ends only one cow's calves.
            For tempnum = 0 To My.Settings.Herdsize
                For y = 0 To 13
                    count = 0
                    ' count adds each field's width, so the next field starts right after the
                    ' last.
                    For x = 1 To 10
                        ' Each cow owns 14 calf slots of 510 bytes; "#" for the year ends them.
                        temp = New String(" ", cf(x))
                        ' Cow tempnum's block is 14 × 510 = 7140 bytes; e.g. cow 1, slot 2, first
                        ' field starts at 7140 + 1020 + 1 = 8161.
                        FileGet(calffilenum, temp, tempnum * 7140 + y * 510 + count + 1)
                        fields(x) = temp.Trim
                        ' Stops reading the slot's other fields as soon as its year field holds
                        ' "#".
                        If x = 1 And fields(1) = "#" Then Exit For
                        count = count + cf(x)
                    Next
                    ' The "#" then ends this cow's slots and the loop goes on to the next cow.
                    If fields(1) = "#" Then Exit For
                    ' A calf is listed only for the wanted year, and only with a tag that is
                    ' neither blank nor "0".
                    If Val(fields(1)) = yr And fields(2) <> "" And fields(2) <> "0" Then
                        ' The sex letter is the first character of field 3.
                        temp = Mid(fields(3), 1, 1)
                        ' The key before the tab is the sex letter, a space and the tag padded on
                        ' the left to cf(2) characters, so tags compare by length before text:
                        ' padded to 4, "   7" comes before "  12". The text after the tab is what
                        ' gets listed.
                        sortlst.Items.Add(temp & " " & fields(2).PadLeft(cf(2)) & Chr(9) & fields(2) & ", " & yr & ", , " & fields(10) & ", " & temp)
                    End If
                Next
            Next
            FileClose()
        Catch ex As Exception
            ' Closes whichever calf file is open so the number is freed after a failed read.
            FileClose()
            MessageBox.Show("error loading calves --action aborted-- " & ex.Message)
        End Try
        ' Taking only the part after the tab leaves the sort key out of the listed text.
        For Each item As String In sortlst.Items
            Sourcelst.Items.Add(Split(item, Chr(9))(1))
        Next
        ' Also shown when a read failed before any calf was found.
        If Sourcelst.Items.Count = 0 Then MessageBox.Show("There are no calves on record for " & yr)
        sourcecountlbl.Text = "Select from " & Sourcelst.Items.Count
    End Sub

    ''' <summary>
    ''' The folder of the treatment files (.trt), the .csv files and the medications.
    ''' </summary>
    Private Function Treatdir() As String
        ' Built from the settings on each call, so a change of Herdone points every later call at
        ' that herd's folder.
        Return My.Settings.UserDir & "\" & (My.Settings.Herdone) & "\Treatments"
    End Function

    ''' <summary>
    ''' Lists the saved treatment files in trfileslst (to open) and deletelst (to delete).
    ''' </summary>
    Private Sub gettreatedfiles()
        ' Both lists are cleared first so repeated opening doesn't list a name twice.
        trfileslst.Items.Clear()
        deletelst.Items.Clear()
        ' Without the folder both lists stay empty, which the Open and Delete menu items report as
        ' no files saved.
        If Not My.Computer.FileSystem.DirectoryExists(Treatdir) Then Exit Sub
        ' Only top-level .trt files are listed; the .csv files and Meds.kd in the same folder are
        ' left out.
        For Each f As String In My.Computer.FileSystem.GetFiles(Treatdir, FileIO.SearchOption.SearchTopLevelOnly, "*.trt")
            ' Only the name is kept; opening and deleting join it to Treatdir again.
            trfileslst.Items.Add(Path.GetFileName(f))
            deletelst.Items.Add(Path.GetFileName(f))
        Next
    End Sub

    ''' <summary>
    ''' Loads the medication list from Meds.kd and sets Medsfile, the path putmeds writes to, so
    ''' this must run before the first save.
    ''' </summary>
    Private Sub getmeds()
        Dim meds As String = ""
        Medsfile = Treatdir() & "\Meds.kd"
        Medslist.Items.Clear()
        NewMedslstbx.Items.Clear()
        ' Without the file both lists stay empty, and Medsfile still names where putmeds will
        ' create it.
        If Not My.Computer.FileSystem.FileExists(Medsfile) Then Exit Sub
        filenum = FreeFile()
        FileOpen(filenum, Medsfile, OpenMode.Input)
        ' putmeds writes the whole list as one quoted string with Write, so a single Input reads
        ' it back whole, commas inside included.
        Input(filenum, meds)
        FileClose(filenum)
        ' Entries are parted by Chr(174); blank pieces, such as the one an empty list leaves, are
        ' dropped.
        For Each med As String In Split(meds, Chr(174))
            If med.Trim <> "" Then Medslist.Items.Add(med)
        Next
        ' The Edit panel's list gets the same entries.
        NewMedslstbx.Items.AddRange(Medslist.Items.Cast(Of Object).ToArray)
    End Sub

    ''' <summary>
    ''' Rewrites the whole list in Medslist's present order on each change, so sorting, editing and
    ''' deleting are all kept on disk.
    ''' </summary>
    Private Sub putmeds()
        ' The folder is made on the first save.
        If Not My.Computer.FileSystem.DirectoryExists(Treatdir) Then My.Computer.FileSystem.CreateDirectory(Treatdir)
        filenum = FreeFile()
        FileOpen(filenum, Medsfile, OpenMode.Output)
        ' The entries joined with Chr(174) form one string, which Write puts in quotes to match
        ' the single Input in getmeds.
        Write(filenum, String.Join(Chr(174), Medslist.Items.Cast(Of String)))
        FileClose(filenum)
        NewMedslstbx.Items.Clear()
        ' Keeps the Edit panel's list in step with the saved one.
        NewMedslstbx.Items.AddRange(Medslist.Items.Cast(Of Object).ToArray)
    End Sub

    ' ---- Medications panel ----

    Private Sub Medslist_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Medslist.SelectedIndexChanged
        ' Clearing the selection raises this event with -1, which changes nothing.
        If Medslist.SelectedIndex < 0 Then Exit Sub
        ' The three extra commas give at least four parts, so missing fields read as blank:
        ' "Penicillin" becomes "Penicillin", "", "", "".
        Dim med() As String = Split(Medslist.Text & ",,,", ",")
        ' Medtemp holding the entry is what Medsapplybtn checks to know a medication has been
        ' chosen.
        Medtemp = Medslist.Text
        newtreatments = med(0).Trim
        newroute = med(2).Trim
        newwithdrawl = med(3).Trim
        ' The dose goes into the text box rather than straight into newdose; the box's TextChanged
        ' sets newdose, so the dose can be changed before applying.
        dosetxbx.Text = med(1).Trim
        ' Called here as well because setting the same dose text again raises no TextChanged.
        showmed()
    End Sub

    ''' <summary>
    ''' After Edit, a click on a medication opens it in the new medication panel.
    ''' </summary>
    Private Sub Medslist_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Medslist.Click
        ' Acts only after Edit has set editmeds; a plain click just chooses the medication through
        ' SelectedIndexChanged.
        If Not editmeds Or Medslist.SelectedIndex < 0 Then Exit Sub
        Dim med() As String = Split(Medslist.Text & ",,,", ",")
        ' medsfrom tells MedsSavebtn which entry to replace.
        medsfrom = Medslist.SelectedIndex
        addmedtxtbx.Text = med(0).Trim
        TextBox2.Text = med(1).Trim
        Addrouttxbx.Text = med(2).Trim
        Addwdtxbx.Text = med(3).Trim
        MedsNewpnl.Visible = True
        MedsNewpnl.BringToFront()
    End Sub

    Private Sub showmed()
        ' Nothing is shown until a medication has been chosen.
        If Medtemp = "" Then Exit Sub
        ' Shows the line as Apply will use it, with the picker's date.
        MedsTextBox.Text = newtreatments & "  " & newdose & "  " & newroute & "  " & newwithdrawl & " days  " & Format(MedsDateTimePicker.Value, "yyyy-MM-dd")
    End Sub

    Private Sub MedsAddnewbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MedsAddnewbtn.Click
        ' With editmeds False, Save appends a new entry instead of replacing the one at medsfrom.
        editmeds = False
        addmedtxtbx.Clear()
        TextBox2.Clear()
        Addrouttxbx.Clear()
        Addwdtxbx.Clear()
        MedsNewpnl.Visible = True
        MedsNewpnl.BringToFront()
        addmedtxtbx.Focus()
    End Sub

    Private Sub MedsEditbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MedsEditbtn.Click
        ' editmeds stays set when nothing is selected, so a later click on a medication opens it
        ' for editing.
        editmeds = True
        If Medslist.SelectedIndex < 0 Then
            MessageBox.Show("Click the medication to edit")
        Else
            ' Reuses the click handler to load the selected entry into the new medication panel.
            Medslist_Click(sender, e)
        End If
    End Sub

    Private Sub MedsSavebtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MedsSavebtn.Click
        If addmedtxtbx.Text.Trim = "" Then
            MessageBox.Show("Type the name of the medication")
            Exit Sub
        End If
        ' Commas part the fields, so none may stand inside one.
        temp = addmedtxtbx.Text.Trim.Replace(",", " ") & ", " & TextBox2.Text.Trim.Replace(",", " ") & ", " & Addrouttxbx.Text.Trim.Replace(",", " ") & ", " & Val(Addwdtxbx.Text)
        ' The bounds check keeps a medsfrom that no longer fits the list from being used; the
        ' entry is then appended instead.
        If editmeds And medsfrom >= 0 And medsfrom < Medslist.Items.Count Then
            Medslist.Items(medsfrom) = temp
        Else
            Medslist.Items.Add(temp)
        End If
        ' Cleared so the next Save appends unless Edit is chosen again.
        editmeds = False
        ' The change is saved to Meds.kd at once.
        putmeds()
        MedsNewpnl.Visible = False
        Call playclick()
    End Sub

    Private Sub Deletmedbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Deletmedbtn.Click
        If Medslist.SelectedIndex < 0 Then
            MessageBox.Show("Click the medication to delete")
            Exit Sub
        End If
        ' Nothing changes unless Yes is answered.
        If MessageBox.Show("Delete " & Medslist.Text & " ?", "Delete Medication", MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub
        Medslist.Items.RemoveAt(Medslist.SelectedIndex)
        ' Clearing Medtemp makes Apply ask for a medication again, since the removed entry may
        ' have been the chosen one.
        Medtemp = ""
        MedsTextBox.Clear()
        putmeds()
    End Sub

    ''' <summary>
    ''' A click on a heading sorts the medications by that field, a double click the other way.
    ''' </summary>
    Private Sub Medsheading_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MedsLbl1.Click, Medslbl2.Click, Label1Medslbl3.Click, Meslbl4.Click
        sortmeds(sender, False)
    End Sub

    Private Sub Medsheading_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MedsLbl1.DoubleClick, Medslbl2.DoubleClick, Label1Medslbl3.DoubleClick, Meslbl4.DoubleClick
        sortmeds(sender, True)
    End Sub

    Private Sub sortmeds(ByVal heading As Object, ByVal down As Boolean)
        ' mednum is the heading's place in this array, 0 to 3, matching the order of an entry's
        ' fields.
        mednum = Array.IndexOf(New Object() {MedsLbl1, Medslbl2, Label1Medslbl3, Meslbl4}, heading)
        ' Field 3, the withdrawal days, sorts as a number by padding it to five digits, so 7
        ' ("00007") comes before 21 ("00021"); other fields sort as upper-case text, so case is
        ' ignored. OrderBy keeps equal entries in their present order.
        Dim meds = Medslist.Items.Cast(Of String).OrderBy(Function(m) If(mednum = 3, Val(Split(m & ",,,", ",")(3)).ToString("00000"), Split(m & ",,,", ",")(mednum).Trim.ToUpper)).ToList
        ' Reversing the ascending order gives the descending one.
        If down Then meds.Reverse()
        Medslist.Items.Clear()
        Medslist.Items.AddRange(meds.ToArray)
        ' The new order is saved.
        putmeds()
    End Sub

    Private Sub Medscloselbl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Medscloselbl.Click
        MedsPanel.Visible = False
    End Sub

    ''' <summary>
    ''' A click on the panel's background closes its health list and help.
    ''' </summary>
    Private Sub MedsPanel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MedsPanel.Click
        Heathlstbx.Visible = False
        Medshelp.Visible = False
    End Sub

    Private Sub Medshelpbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Medshelpbtn.Click
        Medshelp.Visible = True
        Medshelp.BringToFront()
    End Sub

    Private Sub Medshelp_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Medshelp.MouseDoubleClick
        Medshelp.Visible = False
    End Sub

    Private Sub MedsNewpnl_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MedsNewpnl.MouseDoubleClick
        ' Closing the new medication panel this way saves nothing and drops edit mode.
        editmeds = False
        MedsNewpnl.Visible = False
    End Sub

    ''' <summary>
    ''' The Medications and Edit panels are dragged by their background.
    ''' </summary>
    Private Sub panel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MedsPanel.MouseDown, Edpanel.MouseDown
        ' The press point inside the panel is kept as the offset to hold under the mouse.
        moveto = True
        MedmvH = e.X
        MedmvV = e.Y
    End Sub

    Private Sub panel_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MedsPanel.MouseMove, Edpanel.MouseMove
        ' moveto is shared by both panels, set by a press on either and cleared on release.
        If Not moveto Then Exit Sub
        Dim pnl As Control = CType(sender, Control)
        ' e.X and e.Y are relative to the panel, so moving it by the difference from the press
        ' point keeps that point under the mouse; pressed at (10, 5) and moved to (14, 9), the
        ' panel shifts 4 right and 4 down.
        pnl.Location = New Point(pnl.Left + e.X - MedmvH, pnl.Top + e.Y - MedmvV)
    End Sub

    Private Sub panel_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MedsPanel.MouseUp, Edpanel.MouseUp
        moveto = False
    End Sub

    Private Sub addmedtxtbx_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles addmedtxtbx.TextChanged
        ' Keeps the name to at most itmlng(7) characters; setting Text raises the event once more,
        ' when the text already fits.
        If Len(addmedtxtbx.Text) > itmlng(7) Then addmedtxtbx.Text = Mid(addmedtxtbx.Text, 1, itmlng(7))
    End Sub

    Private Sub Addwdtxbx_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Addwdtxbx.TextChanged
        ' Setting Text raises TextChanged again, so non-digits go one at a time.
        If Addwdtxbx.Text <> "" And Not IsNumeric(Addwdtxbx.Text) Then Addwdtxbx.Text = Mid(Addwdtxbx.Text, 1, Len(Addwdtxbx.Text) - 1)
    End Sub

    Private Sub Addrouttxbx_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Addrouttxbx.Click
        ' The route list pops up for picking; its choice fills the box.
        Medsroutelstbx.Visible = True
        Medsroutelstbx.BringToFront()
    End Sub

    Private Sub Medsroutelstbx_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Medsroutelstbx.SelectedIndexChanged
        If Medsroutelstbx.SelectedIndex < 0 Then Exit Sub
        ' Picking a route fills the box and hides the list.
        Addrouttxbx.Text = Medsroutelstbx.Text
        Medsroutelstbx.Visible = False
    End Sub

    Private Sub dosetxbx_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dosetxbx.TextChanged
        ' newdose is what Apply writes in the dose column.
        newdose = dosetxbx.Text.Trim
        showmed()
    End Sub

    Private Sub MedsDateTimePicker_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MedsDateTimePicker.ValueChanged
        ' treatdate is set again from the same picker when Apply runs.
        treatdate = Format(MedsDateTimePicker.Value, "yyyy-MM-dd")
        showmed()
    End Sub

    Private Sub newhealthtxbx_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles newhealthtxbx.MouseClick
        Heathlstbx.Visible = True
        Heathlstbx.BringToFront()
    End Sub

    Private Sub newhealthtxbx_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles newhealthtxbx.TextChanged
        ' newhealth goes into the grid's health column on Apply and into the herd record by
        ' puttreatment; blank means "-" in the grid and nothing in the record.
        newhealth = newhealthtxbx.Text.Trim
    End Sub

    Private Sub Heathlstbx_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Heathlstbx.SelectedIndexChanged
        If Heathlstbx.SelectedIndex < 0 Then Exit Sub
        ' Picking a health problem fills the box, whose TextChanged sets newhealth.
        newhealthtxbx.Text = Heathlstbx.Text.Trim
        Heathlstbx.Visible = False
    End Sub

    Private Sub Heathlstbx_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Heathlstbx.MouseLeave
        Heathlstbx.Visible = False
    End Sub

    Private Sub MedsselcAllbtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MedsselcAllbtn.Click
        ' Apply acts on the selected rows, so this treats each animal in the grid.
        MedsGrid.SelectAll()
    End Sub

    Private Sub MedsUnselcAllbtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MedsUnselcAllbtn.Click
        MedsGrid.ClearSelection()
    End Sub

    ''' <summary>
    ''' Gives the chosen medication to each selected animal: a line in its health, treatment, dose,
    ''' route, date and withdrawal days cells, its withdrawal date worked out, and the treatment on
    ''' its own cow or calf page.
    ''' </summary>
    Private Sub Medsapplybtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Medsapplybtn.Click
        ' Medtemp is set only by choosing an entry in Medslist and cleared by deleting one.
        If Medtemp = "" Then
            MessageBox.Show("Choose a Medication from the list first")
            Exit Sub
        End If
        If MedsGrid.SelectedRows.Count = 0 Then
            MessageBox.Show("Select the animals to treat first--or Select All")
            Exit Sub
        End If
        ' Each animal treated in this pass gets the same date.
        treatdate = Format(MedsDateTimePicker.Value, "yyyy-MM-dd")
        Trwaitlbl.Visible = True
        ' The bar steps once for each selected row.
        ProgressBar1.Maximum = MedsGrid.SelectedRows.Count
        ProgressBar1.Value = 0
        ProgressBar1.Visible = True
        For Each row As DataGridViewRow In MedsGrid.SelectedRows
            ' grrow is the shared row that addline and calctreatdays work on, so it must be set
            ' before them.
            grrow = row.Index
            ' A blank part gets "-", so each treatment keeps one line in every column.
            addline(4, If(newhealth = "", "-", newhealth))
            addline(5, newtreatments)
            addline(6, If(newdose = "", "-", newdose))
            addline(7, If(newroute = "", "-", newroute))
            addline(8, treatdate)
            ' Val makes a blank withdrawal "0", so the days column holds a number for each
            ' treatment.
            addline(9, Val(newwithdrawl).ToString)
            ' Runs after all six columns hold the new line, since it reads columns 8 and 9.
            Call calctreatdays()
            ' Writes to the herd files row by row; a failure there shows a message but the grid
            ' line stays added.
            puttreatment(grrow)
            ProgressBar1.Value += 1
        Next
        ' The count is the number of selected rows handled.
        counterlbl.Text = ProgressBar1.Value & " treated"
        ProgressBar1.Visible = False
        Trwaitlbl.Visible = False
        Call playclick()
    End Sub

    Private Sub addline(ByVal col As Integer, ByVal item As String)
        temp = CStr(MedsGrid.Item(col, grrow).Value)
        ' e.g. "Pen" then "Tet" gives "Pen", a line break and "Tet", two lines that line up with
        ' the same lines of the other treatment columns.
        If temp = "" Then MedsGrid.Item(col, grrow).Value = item Else MedsGrid.Item(col, grrow).Value = temp & vbNewLine & item
    End Sub

    ''' <summary>
    ''' Adds the treatment with its day ("Penicillin Mar/5", as the cow page writes it), and the
    ''' health problem, to the animal's own record: a cow found by name and year born in HBcowdir,
    ''' else a calf by year born, tag and sex in HBcalffile. An animal of neither (moved in) keeps
    ''' its treatment in the grid alone.
    ''' </summary>
    Private Sub puttreatment(ByVal row As Integer)
        ' The tag is compared in upper case against upper-cased cow names and calf tags, so case
        ' doesn't matter.
        Dim tag As String = CStr(MedsGrid.Item(0, row).Value).Trim.ToUpper
        ' The year born is compared as trimmed text, so it must match the stored text exactly.
        Dim born As String = CStr(MedsGrid.Item(1, row).Value).Trim
        ' Only the first letter of the sex is compared with the calf's.
        Dim sx As String = Mid(CStr(MedsGrid.Item(3, row).Value).Trim, 1, 1)
        ' The day comes from the picker, as the grid's date column does.
        Dim day As Date = MedsDateTimePicker.Value
        Dim field As String
        Dim kdfile As String = ""
        Dim treatpos, healthpos As Integer
        Try
            dirfilenum = FreeFile()
            FileOpen(dirfilenum, Custdir & "\HerdFiles\HBcowdir.kd", OpenMode.Binary)
            cowfilenum = FreeFile()
            FileOpen(cowfilenum, Custdir & "\HerdFiles\HBCows.kd", OpenMode.Binary)
            For tg = 0 To My.Settings.Herdsize
                field = New String(" ", 16)
                ' Only the first 16-byte field of each 64-byte directory slot, the name, is read;
                ' the +1 makes the position 1-based.
                FileGet(dirfilenum, field, tg * 64 + 1)
                If field.Trim = "#" Then Exit For
                ' A name match alone isn't enough: the year born in her record must also match, or
                ' the search goes on to the next slot.
                If field.Trim.ToUpper = tag Then
                    field = New String(" ", cw(2))
                    FileGet(cowfilenum, field, tg * 522 + 16)
                    ' Her health (field 10) starts at byte 113 of her record, her treatments (11) at 163.
                    If field.Trim = born Then kdfile = "HBCows.kd" : healthpos = tg * 522 + 113 : treatpos = tg * 522 + 163 : Exit For
                End If
            Next
            ' Both cow files are closed before the calf file is opened.
            FileClose()
            ' Calves are searched only when no cow matched.
            If kdfile = "" Then
                calffilenum = FreeFile()
                FileOpen(calffilenum, Custdir & "\HerdFiles\HBcalffile.kd", OpenMode.Binary)
                For tg = 0 To My.Settings.Herdsize
                    For y = 0 To 13
                        ' Year, tag and sex lead the 510-byte calf slot; health (field 11) starts
                        ' 120 bytes in, treatments (12) 170.
                        line = tg * 7140 + y * 510 + 1
                        ' Year, tag and sex are read as one string sized to their three widths,
                        ' then cut apart with Mid.
                        field = New String(" ", cf(1) + cf(2) + cf(3))
                        FileGet(calffilenum, field, line)
                        ' A "#" year ends this cow's calves; the outer loop goes on to the next
                        ' cow.
                        If Mid(field, 1, cf(1)).Trim = "#" Then Exit For
                        ' Year, tag and sex must all match; the sex is the single character right
                        ' after the tag.
                        If Mid(field, 1, cf(1)).Trim = born And Mid(field, cf(1) + 1, cf(2)).Trim.ToUpper = tag And Mid(field, cf(1) + cf(2) + 1, 1) = sx Then
                            ' The health and treatment positions are counted from the slot's
                            ' 1-based start, line.
                            kdfile = "HBcalffile.kd" : healthpos = line + 120 : treatpos = line + 170 : Exit For
                        End If
                    Next
                    ' Leaves the cow loop too once a calf is found.
                    If kdfile <> "" Then Exit For
                Next
                FileClose()
            End If
            ' With no match nothing is written; both searches have already closed their files.
            If kdfile = "" Then Exit Sub
            filenum = FreeFile()
            ' The matched file is opened once more for both writes, which addtorecord makes
            ' through filenum.
            FileOpen(filenum, Custdir & "\HerdFiles\" & kdfile, OpenMode.Binary)
            ' The treatment text is the medication name, a space, the month's short name, "/" and
            ' the day, added to the 100-character treatment field.
            addtorecord(treatpos, 100, newtreatments & " " & Format(day, "MMM") & "/" & day.Day)
            ' A blank health is not added, unlike the grid, which gets "-".
            If newhealth <> "" Then addtorecord(healthpos, 50, newhealth)
            FileClose(filenum)
        Catch ex As Exception
            ' Closes every file still open, whichever step failed.
            FileClose()
            MessageBox.Show("Error saving the treatment to the herd files " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Appends item to the fixed-width field at pos of file filenum, which the caller must have
    ''' opened in binary mode.
    ''' </summary>
    Private Sub addtorecord(ByVal pos As Integer, ByVal width As Integer, ByVal item As String)
        Dim field As String = New String(" ", width)
        FileGet(filenum, field, pos)
        ' Existing text stays first, parted from the new item by two spaces.
        If field.Trim <> "" Then item = field.Trim & "  " & item
        ' The joined text is cut to the field width, keeping its start.
        item = Mid(item, 1, width)
        ' Padding with spaces to the full width overwrites the whole old field, so none of its
        ' characters remain past the new text; e.g. width 50, "Scours  Pinkeye" is 15 characters
        ' plus 35 spaces.
        FilePut(filenum, item & New String(" ", width - Len(item)), pos)
    End Sub

    ' ---- Edit panel: one animal's treatments ----

    Private Sub EdTreatbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EdTreatbtn.Click
        ' CurrentRow is the row of the grid's current cell; with none the panel isn't opened.
        If MedsGrid.CurrentRow Is Nothing Then
            MessageBox.Show("Click the animal whose treatments you want to change")
            Exit Sub
        End If
        ' selctd is the row that filleditlist, cellline and EdApplybtn all work on.
        selctd = MedsGrid.CurrentRow.Index
        ' The new medication box starts empty, so Apply without a choice removes.
        Edittyptxbx.Clear()
        filleditlist()
        Edpanel.Visible = True
        Edpanel.BringToFront()
    End Sub

    ''' <summary>
    ''' Lists grid line selctd's treatments in EdListbx, keeping each one's parts in the remove
    ''' arrays.
    ''' </summary>
    Private Sub filleditlist()
        EdListbx.Items.Clear()
        ' Starts at 0 so an animal without treatments lists nothing.
        medrmvln = 0
        ' The count is the number of lines in the treatment column, at most 16.
        If CStr(MedsGrid.Item(5, selctd).Value) <> "" Then medrmvln = Math.Min(Split(CStr(MedsGrid.Item(5, selctd).Value), vbNewLine).Length, 16)
        ' Each line's parts are kept so EdApplybtn can rebuild the six columns from them.
        For l = 0 To medrmvln - 1
            healthremove(l) = cellline(4, l)
            trremove(l) = cellline(5, l)
            dosremove(l) = cellline(6, l)
            rtremove(l) = cellline(7, l)
            dtremove(l) = cellline(8, l)
            wdyremove(l) = cellline(9, l)
            ' Shows medication, dose, route and date; health and withdrawal show when the line is
            ' selected.
            EdListbx.Items.Add(trremove(l) & "  " & dosremove(l) & "  " & rtremove(l) & "  " & dtremove(l))
        Next
        ' Column 0 gives the animal's tag for the heading.
        Label9.Text = "Treatments of " & CStr(MedsGrid.Item(0, selctd).Value) & "--check the ones to change"
    End Sub

    ''' <summary>
    ''' Returns line ln of column col in row selctd, so callers must set selctd first.
    ''' </summary>
    Private Function cellline(ByVal col As Integer, ByVal ln As Integer) As String
        Dim parts() As String = Split(CStr(MedsGrid.Item(col, selctd).Value), vbNewLine)
        ' A column with fewer lines than asked for gives "-", the same placeholder Apply writes
        ' for a blank part.
        If ln < parts.Length Then Return parts(ln)
        Return "-"
    End Function

    ''' <summary>
    ''' The checked treatments become the new medication (with its dose, route and withdrawal days
    ''' when it is one of the list), or are removed when none is given.
    ''' </summary>
    Private Sub EdApplybtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EdApplybtn.Click
        ' parts(0) to parts(5) collect the new text of columns 4 to 9.
        Dim parts(5) As List(Of String)
        If EdListbx.CheckedIndices.Count = 0 Then
            MessageBox.Show("Check the treatments to change")
            Exit Sub
        End If
        ' With no new name the checked lines are removed, after a Yes.
        If Edittyptxbx.Text.Trim = "" AndAlso MessageBox.Show("Remove the checked treatments?", "Edit Treatment", MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub
        ' checkmed is the whole entry picked in NewMedslstbx; the extra commas give four parts
        ' even when it is empty.
        Dim med() As String = Split(checkmed & ",,,", ",")
        ' When the typed name isn't the picked entry's name, only the name is used and each line
        ' keeps its old dose, route and withdrawal days.
        If med(0).Trim <> Edittyptxbx.Text.Trim Then med = {Edittyptxbx.Text.Trim, "", "", ""}
        For c As Integer = 0 To 5
            parts(c) = New List(Of String)
        Next
        ' Each listed line is carried over in order, changed or not.
        For l = 0 To medrmvln - 1
            If EdListbx.GetItemChecked(l) Then
                ' A checked line with no new name is skipped, which removes it from all six
                ' columns.
                If med(0) = "" Then Continue For
                ' A checked line takes the new name, and the dose, route and withdrawal days only
                ' where the entry gives them; its health and date stay.
                trremove(l) = med(0)
                If med(1).Trim <> "" Then dosremove(l) = med(1).Trim
                If med(2).Trim <> "" Then rtremove(l) = med(2).Trim
                If med(3).Trim <> "" Then wdyremove(l) = med(3).Trim
            End If
            parts(0).Add(healthremove(l))
            parts(1).Add(trremove(l))
            parts(2).Add(dosremove(l))
            parts(3).Add(rtremove(l))
            parts(4).Add(dtremove(l))
            parts(5).Add(wdyremove(l))
        Next
        For c As Integer = 0 To 5
            ' Each column is rebuilt as its lines joined by line breaks; e.g. three lines with the
            ' middle one removed leave two lines in each column.
            MedsGrid.Item(c + 4, selctd).Value = String.Join(vbNewLine, parts(c))
        Next
        ' calctreatdays works on grrow, so it is pointed at the edited row; removing the line with
        ' the latest withdrawal moves the withdrawal date back.
        grrow = selctd
        Call calctreatdays()
        Edittyptxbx.Clear()
        NewMedslstbx.Visible = False
        ' Re-lists from the grid so the list and the arrays match the new columns.
        filleditlist()
    End Sub

    Private Sub EdCancelbtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EdCancelbtn.Click
        ' Discards the typed name and the ticks by listing again from the grid.
        Edittyptxbx.Clear()
        filleditlist()
    End Sub

    Private Sub Edclosebtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Edclosebtn.Click
        Edpanel.Visible = False
    End Sub

    Private Sub Edselctallbtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Edselctallbtn.Click
        For l = 0 To EdListbx.Items.Count - 1
            EdListbx.SetItemChecked(l, True)
        Next
    End Sub

    Private Sub EdUnselctallbtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EdUnselctallbtn.Click
        For l = 0 To EdListbx.Items.Count - 1
            EdListbx.SetItemChecked(l, False)
        Next
    End Sub

    Private Sub EdListbx_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EdListbx.SelectedIndexChanged
        If EdListbx.SelectedIndex < 0 Then Exit Sub
        ' A line's index is its place in the remove arrays, as filleditlist added them in the same
        ' order.
        Label9.Text = trremove(EdListbx.SelectedIndex) & ": health " & healthremove(EdListbx.SelectedIndex) & ", withdrawal " & wdyremove(EdListbx.SelectedIndex) & " days"
    End Sub

    Private Sub Edittyptxbx_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Edittyptxbx.Click
        NewMedslstbx.Visible = True
        NewMedslstbx.BringToFront()
    End Sub

    Private Sub Edittyptxbx_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Edittyptxbx.TextChanged
        ' Clearing the box drops the picked entry, so Apply treats the change as a removal.
        If Edittyptxbx.Text.Trim = "" Then checkmed = ""
    End Sub

    Private Sub NewMedslstbx_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NewMedslstbx.SelectedIndexChanged
        If NewMedslstbx.SelectedIndex < 0 Then Exit Sub
        ' checkmed is set before the box's text, and the name isn't blank, so
        ' Edittyptxbx_TextChanged keeps it.
        checkmed = NewMedslstbx.Text
        ' Only the name part shows in the box; EdApplybtn compares it with checkmed's name to see
        ' whether the pick still stands.
        Edittyptxbx.Text = Split(checkmed, ",")(0).Trim
    End Sub

    Private Sub NewMedslstbx_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles NewMedslstbx.DoubleClick
        NewMedslstbx.Visible = False
    End Sub

    Private Sub NewMedslstbx_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles NewMedslstbx.Leave
        NewMedslstbx.Visible = False
    End Sub

    ' ---- the grid ----

    ''' <summary>
    ''' A click on a heading offers to sort by that column; on a cell it chooses the column for
    ''' Inputtxbx, lists the animal's treatments in Treatbx and brings the Medications panel back.
    ''' </summary>
    Private Sub MedsGrid_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MedsGrid.MouseUp
        ' HitTest tells whether the mouse was over a heading, a cell or neither.
        Dim hit As DataGridView.HitTestInfo = MedsGrid.HitTest(e.X, e.Y)
        ' Outside any column nothing changes.
        If hit.ColumnIndex < 0 Then Exit Sub
        ' lastcolm keeps the column chosen before this one.
        lastcolm = grcolm
        grcolm = hit.ColumnIndex
        ' Itemlbl names the chosen column; setcolumn refuses while it still reads "Column".
        Itemlbl.Text = MedsGrid.Columns(grcolm).HeaderText
        If hit.Type = DataGridViewHitTestType.ColumnHeader Then
            ' The sort choice pops up where the heading was clicked: the grid's place plus the
            ' mouse point within it.
            updownpln.Location = New Point(MedsGrid.Left + e.X, MedsGrid.Top + e.Y)
            updownpln.Visible = True
            updownpln.BringToFront()
        ElseIf hit.RowIndex >= 0 Then
            ' selctd is set so cellline reads this row.
            selctd = hit.RowIndex
            Treatbx.Items.Clear()
            If CStr(MedsGrid.Item(5, selctd).Value) <> "" Then
                ' One Treatbx line for each treatment, its medication and date.
                For l = 0 To Split(CStr(MedsGrid.Item(5, selctd).Value), vbNewLine).Length - 1
                    Treatbx.Items.Add(cellline(5, l) & "  " & cellline(8, l))
                Next
                ' The list is shown only when the animal has treatments.
                Treatbx.Visible = True
                Treatbx.BringToFront()
            End If
            ' The panel comes back even after being closed.
            MedsPanel.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Choosing one of the animal's treatments chooses its medication again in the panel.
    ''' </summary>
    Private Sub Treatbx_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Treatbx.SelectedIndexChanged
        If Treatbx.SelectedIndex < 0 Then Exit Sub
        ' FindString matches an entry that starts with the name and a comma, so a name that is
        ' only the start of a longer one isn't taken: "Pen," doesn't find "Penicillin, ...". Not
        ' found gives -1, which clears Medslist's choice; a find raises
        ' Medslist_SelectedIndexChanged, which fills the panel.
        Medslist.SelectedIndex = Medslist.FindString(cellline(5, Treatbx.SelectedIndex) & ",")
    End Sub

    Private Sub Treatbx_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Treatbx.MouseDoubleClick
        Treatbx.Visible = False
    End Sub

    Private Sub GridSortup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridSortup.Click
        ' Sorts the grid by the column chosen in MedsGrid_MouseUp.
        MedsGrid.Sort(MedsGrid.Columns(grcolm), System.ComponentModel.ListSortDirection.Ascending)
        updownpln.Visible = False
    End Sub

    Private Sub Gridsortdwn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Gridsortdwn.Click
        MedsGrid.Sort(MedsGrid.Columns(grcolm), System.ComponentModel.ListSortDirection.Descending)
        updownpln.Visible = False
    End Sub

    Private Sub Inputtxbx_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Inputtxbx.TextChanged
        ' The treatment file parts its cells, lines and rows with these characters.
        For Each mark As Char In {Chr(169), Chr(174), Chr(186)}
            ' Setting Text raises the event again, which then finds none of the marks.
            If Inputtxbx.Text.Contains(mark) Then Inputtxbx.Text = Inputtxbx.Text.Replace(mark, "")
        Next
    End Sub

    Private Sub applyitembtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles applyitembtn.Click
        setcolumn(False)
    End Sub

    Private Sub Toallblt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Toallblt.Click
        setcolumn(True)
    End Sub

    ''' <summary>
    ''' Puts Inputtxbx's text in the chosen column of every line, or of the selected lines.
    ''' </summary>
    Private Sub setcolumn(ByVal all As Boolean)
        ' Itemlbl still reading "Column" means no column has been chosen in the grid.
        If Itemlbl.Text = "Column" Then
            MessageBox.Show("Click a cell of the column to fill first")
            Exit Sub
        End If
        For Each row As DataGridViewRow In MedsGrid.Rows
            If all Or row.Selected Then
                ' The trimmed text replaces the whole cell, all of its lines.
                row.Cells(grcolm).Value = Inputtxbx.Text.Trim
                grrow = row.Index
                ' Each changed line is worked again, since column 8 or 9 may have changed; text
                ' put in column 10 or 11 is then replaced by the worked value, or blanked when no
                ' date parses.
                Call calctreatdays()
            End If
        Next
    End Sub

    ' ---- choosing animals ----

    ''' <summary>
    ''' Moves each animal of Sourcelst that match finds to the grid, as a click on it does, and
    ''' returns them.
    ''' </summary>
    Private Function takefromsource(ByVal match As Func(Of String(), Boolean)) As List(Of String)
        ' taken collects the Sourcelst text of each animal moved.
        Dim taken As New List(Of String)
        Dim animal As String
        ' x is shared, not local, and starts at the first item.
        x = 0
        ' The count is read again each pass, since items leave the list while looping.
        Do While x < Sourcelst.Items.Count
            animal = Sourcelst.Items(x).ToString
            ' boxcount is the count before this item's check.
            boxcount = Sourcelst.Items.Count
            ' Only items of at least five comma parts are matched, so indexes 0 to 4 exist for
            ' match; setting SelectedIndex raises Sourcelst's selection handler, which moves the
            ' animal.
            If Split(animal, ",").Length > 4 AndAlso match(Split(animal, ",")) Then Sourcelst.SelectedIndex = x
            ' A shorter list means the item was moved and the next one has slid into place x, so x
            ' isn't advanced; e.g. of five items, with item 2 moved, x stays 2 for the one that
            ' was third.
            If Sourcelst.Items.Count < boxcount Then taken.Add(animal) Else x = x + 1
        Loop
        Return taken
    End Function

    Private Sub yearborntxbx_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles yearborntxbx.TextChanged
        ' Matches only once four characters are typed, so a part of a year moves nothing.
        If Len(yearborntxbx.Text) <> 4 Then Exit Sub
        ' yrbsearch holds the year for the match.
        yrbsearch = yearborntxbx.Text
        takefromsource(Function(a) a(1).Trim = yrbsearch)
    End Sub

    Private Sub SearchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchToolStripMenuItem.Click
        Searchbox.Visible = True
        Searchbox.BringToFront()
        ' The cursor goes to the tag box, ready to type.
        Ftgtxbx.Focus()
    End Sub

    Private Sub Searchbox_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Searchbox.DoubleClick
        Searchbox.Visible = False
    End Sub

    ''' <summary>
    ''' Moves the animals of the tag or CCIA# (its last digits will do), and of the sex when one is
    ''' given, to the grid and lists them in searchtxtbx.
    ''' </summary>
    Private Sub Serchbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Serchbtn.Click
        ' Sxtxbx isn't trimmed, as it holds at most one upper-case letter.
        If Ftgtxbx.Text.Trim = "" And Cctxbx.Text.Trim = "" And Sxtxbx.Text = "" Then
            MessageBox.Show("Type a tag or CCIA# to search for")
            Exit Sub
        End If
        ' A blank criterion passes each animal; the tag must equal part 0 ignoring case, the CCIA#
        ' must be non-blank and end with the typed digits, and the sex must start with the letter.
        ' e.g. "4321" finds any CCIA# ending in 4321.
        Dim taken = takefromsource(Function(a) (Ftgtxbx.Text.Trim = "" Or a(0).Trim.ToUpper = Ftgtxbx.Text.Trim.ToUpper) _
            And (Cctxbx.Text.Trim = "" Or (a(3).Trim <> "" And a(3).Trim.EndsWith(Cctxbx.Text.Trim))) _
            And (Sxtxbx.Text = "" Or a(4).Trim.StartsWith(Sxtxbx.Text)))
        ' Lists the moved animals' Sourcelst lines, one a line.
        If taken.Count = 0 Then searchtxtbx.Text = "Not found in the list" Else searchtxtbx.Text = "Moved to the treatment list:" & vbNewLine & String.Join(vbNewLine, taken)
        searchtxtbx.Visible = True
        searchtxtbx.BringToFront()
    End Sub

    Private Sub searchtxtbx_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles searchtxtbx.MouseClick
        searchtxtbx.Visible = False
    End Sub

    Private Sub Ftgtxbx_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ftgtxbx.TextChanged
        ' Typing in the tag box clears the CCIA# box, so a search uses only one of them.
        If Ftgtxbx.Text <> "" Then Cctxbx.Text = ""
    End Sub

    Private Sub Cctxbx_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cctxbx.TextChanged
        ' Typing a CCIA# clears the tag box in turn.
        If Cctxbx.Text <> "" Then Ftgtxbx.Text = ""
    End Sub

    Private Sub Sxtxbx_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Sxtxbx.TextChanged
        ' Keeps only the first character, upper-cased: "mx" becomes "M"; setting Text raises the
        ' event again, when it already matches.
        If Sxtxbx.Text <> UCase(Mid(Sxtxbx.Text, 1, 1)) Then Sxtxbx.Text = UCase(Mid(Sxtxbx.Text, 1, 1))
    End Sub

    Private Sub Sxtxbx_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Sxtxbx.MouseClick
        ' Each click steps F, then M, then blank, and back to F.
        Sxtxbx.Text = If(Sxtxbx.Text = "F", "M", If(Sxtxbx.Text = "M", "", "F"))
    End Sub

    ' ---- treatment files ----

    Private Sub TreatmentFilesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TreatmentFilesToolStripMenuItem.Click
        Call gettreatedfiles()
    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        Call gettreatedfiles()
        ' The list is filled again first, so a file saved or deleted since is counted.
        If trfileslst.Items.Count = 0 Then
            MessageBox.Show("You have no Treatment files Saved")
            Exit Sub
        End If
        trfileslst.Visible = True
        trfileslst.BringToFront()
    End Sub

    ''' <summary>
    ''' Adds the chosen file's animals to the grid; Save then offers to save it again.
    ''' </summary>
    Private Sub trfileslst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trfileslst.SelectedIndexChanged
        If trfileslst.SelectedIndex < 0 Then Exit Sub
        ' Savefilename keeps the opened name for the print title and the default csv name.
        Savefilename = trfileslst.Text
        trfileslst.Visible = False
        Try
            filenum = FreeFile()
            FileOpen(filenum, Treatdir() & "\" & Savefilename, OpenMode.Input)
            ' The whole file is read into temp1 as one string for fillpage.
            Input(filenum, temp1)
            FileClose(filenum)
        Catch ex As Exception
            FileClose()
            MessageBox.Show("Error loading file " & Savefilename & " " & ex.Message)
            ' After a failed read the grid is left as it was.
            Exit Sub
        End Try
        Call fillpage()
    End Sub

    Private Sub DeleteFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteFileToolStripMenuItem.Click
        Call gettreatedfiles()
        If deletelst.Items.Count = 0 Then
            MessageBox.Show("You have no Treatment files Saved")
            Exit Sub
        End If
        deletelst.Visible = True
        deletelst.BringToFront()
    End Sub

    Private Sub deletelst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles deletelst.SelectedIndexChanged
        If deletelst.SelectedIndex < 0 Then Exit Sub
        ' The name is taken before the list is hidden.
        Dim fname As String = deletelst.Text
        deletelst.Visible = False
        If MessageBox.Show("Delete " & fname & " ?", "Delete File", MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub
        ' The file is deleted from disk at once after Yes.
        My.Computer.FileSystem.DeleteFile(Treatdir() & "\" & fname)
        ' The deleted name no longer heads prints or starts csv names.
        If Savefilename = fname Then Savefilename = ""
        ' The lists are filled again without the deleted file.
        Call gettreatedfiles()
        MessageBox.Show("File " & fname & " Deleted")
    End Sub

    Private Sub SaveAscsvFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAscsvFileToolStripMenuItem.Click
        ' The column list is shown for ticking the columns of the Email csv; the BIXS layout has
        ' fixed columns.
        CSVlstbx.Visible = True
        CSVlstbx.BringToFront()
    End Sub

    Private Sub ForEmailToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ForEmailToolStripMenuItem.Click
        ' csvfor picks the layout in savecsv and ends the default file name.
        csvfor = "Email"
        Call savecsv()
    End Sub

    Private Sub ForBixsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ForBixsToolStripMenuItem.Click
        ' Same as Email, with the BIXS layout.
        csvfor = "Bixs"
        Call savecsv()
    End Sub

    ''' <summary>
    ''' Saves the grid as a .csv file in the Treatments folder: for email the ticked columns (all
    ''' when none is ticked) under a heading line; for BIXS a line for each treatment of each animal
    ''' with a CCIA#: CCIA#, date, medication, dose, route, withdrawal days and withdrawal date.
    ''' </summary>
    Private Sub savecsv()
        Dim lines As New List(Of String)
        ' Read before the list is hidden; no ticks means all columns.
        Dim cols As List(Of Integer) = checkedcolumns(CSVlstbx)
        CSVlstbx.Visible = False
        If MedsGrid.Rows.Count = 0 Then
            MessageBox.Show("Nothing to save your list is empty")
            Exit Sub
        End If
        ' The default name is today's month, day and year parted by spaces, with no leading zeros.
        temp = Date.Today.Month & " " & Date.Today.Day & " " & Date.Today.Year
        ' An opened treatment file's name is used instead, without .trt.
        If Savefilename <> "" Then temp = Savefilename.Replace(".trt", "")
        ' InputBox returns "" on Cancel, and a blank name ends the save.
        temp = InputBox("Enter a Name for your file", "Save As csv File " & csvfor, temp & " " & csvfor).Trim
        If temp = "" Then Exit Sub
        If csvfor = "Email" Then
            ' The heading line uses the grid's column headings.
            lines.Add(String.Join(",", cols.Select(Function(c) MedsGrid.Columns(c).HeaderText)))
            For Each row As DataGridViewRow In MedsGrid.Rows
                ' Commas in a cell become spaces and its line breaks "; ", so each animal is one
                ' csv line with as many fields as the heading.
                lines.Add(String.Join(",", cols.Select(Function(c) Replace(Replace(CStr(row.Cells(c).Value), ",", " "), vbNewLine, "; "))))
            Next
        Else
            lines.Add("CCIA#,Date,Medication,Dose,Route,Withdrawal Days,Withdrawal Date")
            For Each row As DataGridViewRow In MedsGrid.Rows
                ' selctd must point at this row, since cellline reads it.
                selctd = row.Index
                ' Animals without a CCIA# or without treatments get no lines.
                If CStr(row.Cells(2).Value).Trim = "" Or CStr(row.Cells(5).Value) = "" Then Continue For
                ' One csv line for each line of the treatment column.
                For l = 0 To Split(CStr(row.Cells(5).Value), vbNewLine).Length - 1
                    Bxdate = cellline(8, l)
                    temp1 = ""
                    ' The withdrawal date is worked for each treatment from its own date and days,
                    ' not taken from column 10's latest one; e.g. 30 days gives a date 30 days
                    ' after that treatment. A date that doesn't parse leaves it blank.
                    If IsDate(Bxdate) Then temp1 = Format(CDate(Bxdate).AddDays(Val(cellline(9, l))), "yyyy-MM-dd")
                    lines.Add(String.Join(",", {CStr(row.Cells(2).Value).Trim, Bxdate, cellline(5, l), cellline(6, l), cellline(7, l), cellline(9, l), temp1}))
                Next
            Next
        End If
        If Not My.Computer.FileSystem.DirectoryExists(Treatdir) Then My.Computer.FileSystem.CreateDirectory(Treatdir)
        ' WriteAllLines replaces a file of the same name.
        File.WriteAllLines(Treatdir() & "\" & temp & ".csv", lines)
        MessageBox.Show("File " & temp & ".csv Saved in " & Treatdir())
        Call playclick()
    End Sub

    ''' <summary>
    ''' The grid columns ticked in a column list, or all of them when none is ticked.
    ''' </summary>
    Private Function checkedcolumns(ByVal lst As CheckedListBox) As List(Of Integer)
        Dim cols As New List(Of Integer)
        For c As Integer = 0 To MedsGrid.ColumnCount - 1
            ' Item c of the list stands for grid column c, so the list must hold the columns in
            ' grid order; with none ticked, each column is taken.
            If lst.GetItemChecked(c) Or lst.CheckedItems.Count = 0 Then cols.Add(c)
        Next
        Return cols
    End Function

    ''' <summary>
    ''' A click on a column of the print or csv list ticks or unticks it.
    ''' </summary>
    Private Sub columnlist_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToPrintlstbx.SelectedIndexChanged, CSVlstbx.SelectedIndexChanged
        ' One handler serves both column lists.
        Dim lst As CheckedListBox = CType(sender, CheckedListBox)
        If lst.SelectedIndex < 0 Then Exit Sub
        ' A single click flips the tick.
        lst.SetItemChecked(lst.SelectedIndex, Not lst.GetItemChecked(lst.SelectedIndex))
        ' Clearing the selection lets the same item be clicked again to untick it; the event this
        ' raises returns at once on -1.
        lst.SelectedIndex = -1
    End Sub

    ' ---- printing ----

    Private Function startprint() As Boolean
        ' The print column list is hidden once printing starts; its ticks stay for PrintPage.
        ToPrintlstbx.Visible = False
        If MedsGrid.Rows.Count = 0 Then
            MessageBox.Show("Nothing to print your list is empty")
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Each printing, the preview's own print button too, starts from the first line.
    ''' </summary>
    Private Sub PrintGrid_BeginPrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles PrintGrid.BeginPrint
        ' Without this a second printing would start at the nRowPos the last one left, past the
        ' end.
        nRowPos = 0
        nPageNo = 1
    End Sub

    Private Sub PreveiwToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreveiwToolStripMenuItem.Click
        If Not startprint() Then Exit Sub
        ' Printprev records whether the pages go to the preview or the printer.
        Printprev = True
        ' Under Mono the preview keeps its pages from the last showing; handing it the document
        ' again makes a fresh preview.
        PrintPreviewDialog.Document = PrintGrid
        PrintPreviewDialog.ShowDialog()
    End Sub

    Private Sub PrintToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem1.Click
        If Not startprint() Then Exit Sub
        Printprev = False
        ' The preview's controller would draw the pages on screen again; this one sends them to the printer.
        PrintGrid.PrintController = New StandardPrintController()
        ' Print raises BeginPrint, then PrintPage until HasMorePages is False.
        PrintGrid.Print()
    End Sub

    Private Sub PrintPreviewDialog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrintPreviewDialog.Load
        ' The preview's size follows ratio; e.g. 1.2 gives 900 by 840.
        PrintPreviewDialog.Width = CInt(750 * ratio)
        PrintPreviewDialog.Height = CInt(700 * ratio)
    End Sub

    ''' <summary>
    ''' Prints the ticked columns of the grid (all when none is ticked), an animal's treatments one
    ''' under another, from line nRowPos on, page after page.
    ''' </summary>
    Private Sub PrintGrid_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles PrintGrid.PrintPage
        ' The columns are worked from the ticks again on each page, so each page prints the same
        ' ones.
        Dim cols As List(Of Integer) = checkedcolumns(ToPrintlstbx)
        Dim colleft As New List(Of Integer)
        ' top walks down the page as lines are drawn.
        Dim top As Integer = e.MarginBounds.Top
        Dim height As Integer
        Dim widest As Single
        ' Mono's printer draws no text laid out in a rectangle, so each column is as wide as its
        ' widest text, drawn from a point.
        nTotalWidth = e.MarginBounds.Left
        ' Each column's left edge is worked from all rows, not just this page's, so columns sit at
        ' the same places on every page.
        For Each c As Integer In cols
            colleft.Add(nTotalWidth)
            widest = e.Graphics.MeasureString(MedsGrid.Columns(c).HeaderText, Pfont).Width
            For Each row As DataGridViewRow In MedsGrid.Rows
                ' & "" turns an empty cell's Nothing into "".
                widest = Math.Max(widest, e.Graphics.MeasureString(CStr(row.Cells(c).Value) & "", Pfont).Width)
            Next
            ' 8 points of gap follow each column; e.g. a widest text of 60.4 rounds to 60, so the
            ' next column starts 68 to the right.
            nTotalWidth = nTotalWidth + CInt(widest) + 8
        Next
        ' The page number comes from nPageNo, which BeginPrint resets to 1.
        Usertitle = herdslbl.Text & " Treatments  " & Savefilename.Replace(".trt", "") & "   page " & nPageNo
        ' The title is drawn 40 points above the top margin.
        e.Graphics.DrawString(Usertitle, Hdfont, Brushes.Black, e.MarginBounds.Left, top - 40)
        For c As Integer = 0 To cols.Count - 1
            e.Graphics.DrawString(MedsGrid.Columns(cols(c)).HeaderText, Pfont, Brushes.Black, colleft(c), top)
        Next
        ' Rows start one font height plus 6 below the headings.
        top = top + Pfont.Height + 6
        ' nRowPos carries over between pages, so each page goes on where the last stopped.
        Do While nRowPos < MedsGrid.Rows.Count
            height = 1
            For Each c As Integer In cols
                ' A row is as tall as its column with the most lines; an empty cell counts as one
                ' line.
                height = Math.Max(height, Split(CStr(MedsGrid.Item(c, nRowPos).Value), vbNewLine).Length)
            Next
            ' e.g. three treatment lines with a font 15 high give 3 × 15 + 4 = 49.
            height = height * Pfont.Height + 4
            ' A row that won't fit goes whole to the next page; nRowPos isn't advanced, so it is
            ' printed first there.
            If top + height > e.MarginBounds.Bottom Then
                nPageNo = nPageNo + 1
                e.HasMorePages = True
                Exit Sub
            End If
            For c As Integer = 0 To cols.Count - 1
                ' Drawn from a point, so a cell's line breaks put its treatments one under
                ' another.
                e.Graphics.DrawString(CStr(MedsGrid.Item(cols(c), nRowPos).Value), Pfont, Brushes.Black, colleft(c), top)
            Next
            top = top + height
            nRowPos = nRowPos + 1
        Loop
        ' All rows are drawn, so the printing ends.
        e.HasMorePages = False
    End Sub

    ' ---- links and the window ----

    Private Sub LinksToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinksToolStripMenuItem.Click
        Websitelst.Visible = True
        Websitelst.BringToFront()
    End Sub

    Private Sub Websitelst_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Websitelst.MouseClick
        Websitelst.Visible = False
    End Sub

    Private Sub Label4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label4.Click
        Websitelst.Visible = False
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Process.Start on the address held in the setting opens it with the system's default
        ' handler.
        Process.Start(My.Settings.CLIAweb)
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Process.Start(My.Settings.Bix2)
    End Sub

    Private Sub MinimizeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MinimizeToolStripMenuItem.Click
        ' Only the window is minimized; the grid and the open panels stay as they are.
        Me.WindowState = FormWindowState.Minimized
    End Sub

End Class
