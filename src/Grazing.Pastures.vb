Partial Public Class Grazing

    ' Grazing\YEAR.gps holds the cattle in each pasture, one line a head: pasture name, animal.
    ' Grazing\YEAR.gpg holds the grid, one line a row of its 15 cells. Dates are yyyy-MM-dd.

    Private Sub Get_pastnames()
        ' Pasture names from Lists\Pasture.kd, 21 fields of 10 characters read as
        ' FromSentToPasture reads them, the list's Culled entry left out; each name gets a grid
        ' row with empty cells.
        PstMvelstbx.Items.Clear()
        ' Grid rows are rebuilt in the same order as PstMvelstbx items, so a pasture's list index
        ' is also its grid row index, which PstMvelstbx_SelectedIndexChanged relies on when it
        ' sets FProw and TProw.
        DGVlst.Rows.Clear()
        pst = 0
        Try
            ' When Pasture.kd is missing, the list and grid are left empty and pst stays 0.
            If My.Computer.FileSystem.FileExists(Custdir & "\Lists\Pasture.kd") Then
                filenum = FreeFile()
                FileOpen(filenum, Custdir & "\Lists\Pasture.kd", OpenMode.Binary)
                ' Slot x starts at byte x*10+1 because binary positions start at 1. For example,
                ' slot 3 reads bytes 31 to 40.
                For x = 0 To 20
                    temp = New String(" ", 10)
                    FileGet(filenum, temp, x * 10 + 1)
                    If temp = Nothing Then temp = "none"
                    If temp.Trim = "none" Then Exit For
                    ' A blank slot is skipped without ending the scan, and "culled" is matched in
                    ' any case here.
                    If temp.Trim <> "" And LCase(temp.Trim) <> "culled" Then
                        ' pst counts only kept names, so PastureName fills without gaps from index
                        ' 0, at most 21 entries.
                        PastureName(pst) = temp.Trim
                        PstMvelstbx.Items.Add(PastureName(pst))
                        ' Rows.Add returns the new row's index, so grrow ends on the last pasture
                        ' added.
                        grrow = DGVlst.Rows.Add(PastureName(pst))
                        ' Columns 1 to 14 start as empty text rather than Nothing, so saveboth can
                        ' call ToString on its cells.
                        For y = 1 To 14
                            DGVlst(y, grrow).Value = ""
                        Next
                        pst = pst + 1
                    End If
                Next
                ' Only this file is closed. The plain FileClose in the handler closes every file
                ' opened with FileOpen.
                FileClose(filenum)
            End If
        Catch ex As Exception
            MessageBox.Show("error loading Lists\Pastures" & ex.Message)
            FileClose()
        End Try
    End Sub

    Private Sub getdaysgrazed()
        ' Days the From pasture was grazed: from its Date In to the move date.
        temp = "0"
        ' If Date In is blank or not a date, temp stays "0", and saveboth then writes nothing for
        ' it.
        If IsDate(DGVlst(1, FProw).Value) Then
            indate = CDate(DGVlst(1, FProw).Value)
            ' DateDiff counts calendar days from Date In to the move date. For example, 2023-05-01
            ' to 2023-05-13 gives 12. A move date before Date In gives a negative count.
            temp = DateDiff(DateInterval.Day, indate, outdate).ToString
        End If
    End Sub

    Private Sub getdaysrested()
        ' Days the To pasture rested: from its Date Out to the move date.
        temp = "0"
        ' Column 4 is the Date Out that Applybtn stamped when cattle last left this pasture.
        If IsDate(DGVlst(4, TProw).Value) Then
            temp = DateDiff(DateInterval.Day, CDate(DGVlst(4, TProw).Value), outdate).ToString
        End If
    End Sub

    Private Sub loadfrmpastures()
        ' The cows sent to a breeding pasture in year yrtxbx: Pastures\YEAR.hbp as SendtoPasture
        ' writes it, 22 bulls, then sections headed 0 (the herd) and 1 to 21 (the pastures), each
        ' ending with Chr(162). Pasture bredpast - 1 is the one picked.
        Dim eor As String = Chr(162)
        ' The year comes from yrtxbx, not pastyr, so the breeding file can be from a different
        ' year than the grid.
        filename = Custdir & "\Pastures\" & yrtxbx.Text.Trim & ".hbp"
        If Not My.Computer.FileSystem.FileExists(filename) Then
            MessageBox.Show("No pasture file for " & yrtxbx.Text)
            Exit Sub
        End If
        brdpstcows.Clear()
        Try
            filenum = FreeFile()
            FileOpen(filenum, filename, OpenMode.Input)
            ' The 22 leading values are the bulls. They are read and discarded.
            For z = 0 To 21
                Input(filenum, temp)
            Next
            ' The value after the bulls is the heading number of the first section.
            Input(filenum, temp)
            ' z holds the number of the section now being read.
            z = temp
            While Not EOF(filenum)
                Input(filenum, temp)
                ' Chr(162) closes a section, and the value read next is the following section's
                ' heading.
                If temp = eor Then
                    ' When the marker is the last value, the loop stops here instead of reading
                    ' past the end.
                    If EOF(filenum) Then Exit While
                    Input(filenum, temp)
                    z = temp
                ElseIf z = bredpast - 1 Then
                    brdpstcows.Add(temp.Trim)
                End If
            End While
            FileClose(filenum)
        Catch ex As Exception
            MessageBox.Show("error loading pasture file " & ex.Message)
            FileClose()
        End Try
        ' The list is filled even after an error, with whatever cattle were collected before it.
        Pastlist_From.Items.Clear()
        Pastlist_From.Items.AddRange(brdpstcows.ToArray)
        Fromcountlbl.Text = Pastlist_From.Items.Count.ToString
        ' FromPen holds the breeding pasture's name, which Applybtn writes into the To row's
        ' column 6.
        FromPen = breedpstlst.Text
        ' FProw -1 keeps saveboth from writing days to a from-pasture row, and saveGpsts writes no
        ' From section.
        FProw = -1
    End Sub

    Private Sub getpastcows(ByVal pasture As String, ByVal lst As ListBox)
        ' Fills lst with the cattle that YEAR.gps puts in the pasture.
        lst.Items.Clear()
        ' The file is chosen by pastyr, the grid year.
        filename = Custdir & "\Grazing\" & pastyr & ".gps"
        If Not My.Computer.FileSystem.FileExists(filename) Then Exit Sub
        Try
            filenum = FreeFile()
            FileOpen(filenum, filename, OpenMode.Input)
            While Not EOF(filenum)
                ' Each record is two values, pasture and animal, in the quoted form that WriteLine
                ' in saveGpsts writes.
                Input(filenum, temp)
                Input(filenum, temp1)
                ' The pasture match is exact and case-sensitive.
                If temp = pasture Then lst.Items.Add(temp1)
            End While
            FileClose(filenum)
        Catch ex As Exception
            MessageBox.Show("error loading pasture cattle " & ex.Message)
            FileClose()
        End Try
    End Sub

    Private Sub saveGpsts()
        ' Rewrites YEAR.gps: the To pasture and a From pasture of the grid from their lists, the
        ' other pastures as they were.
        filename = Custdir & "\Grazing\" & pastyr & ".gps"
        ' inlines holds pasture and animal in alternating entries.
        inlines.Clear()
        Try
            ' With no existing file, only the From and To lists are written.
            If My.Computer.FileSystem.FileExists(filename) Then
                filenum = FreeFile()
                FileOpen(filenum, filename, OpenMode.Input)
                While Not EOF(filenum)
                    Input(filenum, temp)
                    Input(filenum, temp1)
                    ' Records for ToPen are always dropped. FromPen records are dropped only for a
                    ' grid pasture (FProw ≠ -1), since a herd or file load's FromPen is not a
                    ' pasture in this file. For example, with To "North" and From "South", the
                    ' "East" records are kept and the North and South records are rewritten.
                    If temp <> ToPen And (FProw = -1 Or temp <> FromPen) Then inlines.Add(temp) : inlines.Add(temp1)
                End While
                FileClose(filenum)
            End If
            ' The lists' cattle are appended after the kept records, so each save moves these
            ' pastures to the end of the file.
            If FProw <> -1 Then
                For Each item As Object In Pastlist_From.Items
                    inlines.Add(FromPen) : inlines.Add(item.ToString)
                Next
            End If
            For Each item As Object In Pastlist_to.Items
                inlines.Add(ToPen) : inlines.Add(item.ToString)
            Next
            filenum = FreeFile()
            FileOpen(filenum, filename, OpenMode.Output)
            ' Stepping by 2 to Count-2 writes whole pairs only.
            For x = 0 To inlines.Count - 2 Step 2
                WriteLine(filenum, inlines(x), inlines(x + 1))
            Next
            FileClose(filenum)
            ' saved becomes True only after the file is written and closed.
            ' Pastlist_to_SelectedIndexChanged uses it to decide on an immediate rewrite.
            saved = True
        Catch ex As Exception
            MessageBox.Show("Error saving pastures " & ex.Message)
            FileClose()
        End Try
    End Sub

    Private Sub savegpsgrid()
        ' Writes the grid to YEAR.gpg, one line a row.
        Dim cells(14) As Object
        Try
            filenum = FreeFile()
            FileOpen(filenum, Custdir & "\Grazing\" & pastyr & ".gpg", OpenMode.Output)
            For y = 0 To DGVlst.Rows.Count - 1
                For x = 0 To 14
                    ' Concatenating with "" turns Nothing cells into empty text, so every line has
                    ' 15 values.
                    cells(x) = "" & DGVlst(x, y).Value
                Next
                ' An Object array fills WriteLine's parameter array, so each cell becomes its own
                ' quoted value on one line.
                WriteLine(filenum, cells)
            Next
            FileClose(filenum)
        Catch ex As Exception
            MessageBox.Show("Error saving grazing grid " & ex.Message)
            FileClose()
        End Try
    End Sub

    Private Sub pastyrtxbx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pastyrtxbx.TextChanged
        ' Digits only, as yrtxbx; four digits load that year's grid.
        If Not IsNumeric(pastyrtxbx.Text) And pastyrtxbx.Text <> "" Then
            ' Setting Text raises this event again, so trailing characters are removed one at a
            ' time until the text is numeric or empty.
            pastyrtxbx.Text = Mid(pastyrtxbx.Text, 1, Len(pastyrtxbx.Text) - 1)
            Exit Sub
        End If
        ' Only exactly four characters load a year. Shorter text leaves the previous year's grid
        ' showing.
        If Len(pastyrtxbx.Text) <> 4 Then Exit Sub
        pastyr = pastyrtxbx.Text
        ' Rows are rebuilt from Pasture.kd first, and the saved values are then laid over them by
        ' name.
        Get_pastnames()
        ' The To and Current lists are cleared, but the From list keeps its cattle.
        Pastlist_to.Items.Clear()
        Currentlstbx.Items.Clear()
        ' Resetting both rows stops a pasture picked for the previous year from serving as a move
        ' end.
        FProw = -1
        TProw = -1
        filename = Custdir & "\Grazing\" & pastyr & ".gpg"
        If Not My.Computer.FileSystem.FileExists(filename) Then Exit Sub
        Try
            filenum = FreeFile()
            FileOpen(filenum, filename, OpenMode.Input)
            While Not EOF(filenum)
                ' The first value of each line is the pasture name.
                Input(filenum, temp)
                grrow = -1
                For y = 0 To DGVlst.Rows.Count - 1
                    If CStr(DGVlst(0, y).Value) = temp Then grrow = y
                Next
                ' A saved pasture missing from Pasture.kd gets a new row after all listed
                ' pastures, so list indices still equal row indices.
                If grrow = -1 Then grrow = DGVlst.Rows.Add(temp)
                ' This needs each line to hold 15 values, as savegpsgrid writes them, because
                ' Input reads straight on into the next line.
                For x = 1 To 14
                    Input(filenum, temp)
                    DGVlst(x, grrow).Value = temp
                Next
            End While
            FileClose(filenum)
        Catch ex As Exception
            MessageBox.Show("Error loading grazing grid " & ex.Message)
            FileClose()
        End Try
    End Sub

    Private Sub pastyrtxbx_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pastyrtxbx.MouseClick
        pastyrtxbx.SelectAll()
    End Sub

    Private Sub yrminuslbl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles yrminuslbl.Click
        ' Val("") is 0, so an empty box becomes "-1". That is numeric but not four long, so
        ' nothing loads. From 2024, the box becomes "2023" and that year's grid loads.
        pastyrtxbx.Text = (Val(pastyrtxbx.Text) - 1).ToString
    End Sub

    Private Sub yrpluslbl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles yrpluslbl.Click
        pastyrtxbx.Text = (Val(pastyrtxbx.Text) + 1).ToString
    End Sub

    Private Sub FromRadioButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FromRadioButton.Click
        Infotxtbx.Text = "Pick the pasture the cattle move from."
    End Sub

    Private Sub ToRadioButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToRadioButton.Click
        Infotxtbx.Text = "Pick the pasture the cattle move to."
    End Sub

    Private Sub PstMvelstbx_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PstMvelstbx.SelectedIndexChanged
        ' With From or To checked the pasture becomes that end of the move; else its cattle show
        ' in the Current list. Its grid row has the list's index.
        If PstMvelstbx.SelectedIndex < 0 Then Exit Sub
        If FromRadioButton.Checked Then
            FromPen = PstMvelstbx.Text
            ' The index serves as the grid row, which holds because Get_pastnames adds items and
            ' rows in the same order.
            FProw = PstMvelstbx.SelectedIndex
            From_lbl.Text = "From " & FromPen
            ' Reloading from the file replaces whatever the list held, including moved cattle not
            ' yet saved.
            getpastcows(FromPen, Pastlist_From)
            Fromcountlbl.Text = Pastlist_From.Items.Count.ToString
        ElseIf ToRadioButton.Checked Then
            ToPen = PstMvelstbx.Text
            TProw = PstMvelstbx.SelectedIndex
            To_lbl.Text = "To " & ToPen
            getpastcows(ToPen, Pastlist_to)
            Tocountlbl.Text = Pastlist_to.Items.Count.ToString
        Else
            Curntpst = PstMvelstbx.Text
            Curntlbl.Text = "In " & Curntpst
            getpastcows(Curntpst, Currentlstbx)
            currntcountlbl.Text = Currentlstbx.Items.Count.ToString
        End If
    End Sub

    Private Sub Selct_all_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Selct_all_btn.Click
        For x = 0 To Pastlist_From.Items.Count - 1
            Pastlist_From.SetSelected(x, True)
        Next
    End Sub

    Private Sub Pastlist_From_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pastlist_From.MouseClick
        ' frmpst is False from a click in the list until the pointer leaves it.
        frmpst = False
    End Sub

    Private Sub Pastlist_From_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pastlist_From.MouseLeave
        frmpst = True
    End Sub

    Private Sub Pastlist_From_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pastlist_From.SelectedIndexChanged
        ' Counts the picked cattle while the pointer is in the list.
        If frmpst Then Exit Sub
        Fromcountlbl.Text = Pastlist_From.SelectedItems.Count & " of " & Pastlist_From.Items.Count
    End Sub

    Private Sub Applybtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Applybtn.Click
        ' Moves the picked cattle to the To pasture on the move date: its Date In and where they
        ' came from, and the From pasture's Date Out, go in the grid; Save works out the days.
        If Pastlist_From.SelectedItems.Count = 0 Then
            playerror()
            MessageBox.Show("No cattle selected---please click the cattle to move in the From list")
            Exit Sub
        End If
        If TProw = -1 Then
            playerror()
            MessageBox.Show("No pasture to move to---please click To, then a pasture")
            Exit Sub
        End If
        ' Indices are handled highest first, so removing one leaves the lower indices valid.
        ' Because each goes to position 0, the picked cattle keep their original order at the top
        ' of the To list. For example, picks 1 and 4 are moved as 4, then 1.
        Dim picked As List(Of Integer) = Pastlist_From.SelectedIndices.Cast(Of Integer)().Reverse().ToList()
        For Each i As Integer In picked
            Pastlist_to.Items.Insert(0, Pastlist_From.Items(i))
            Pastlist_From.Items.RemoveAt(i)
        Next
        ' grrow is the row whose column 1 saveboth checks for a move date.
        grrow = TProw
        ' Writing Date In here is what lets saveboth's date check pass for this move.
        DGVlst(1, TProw).Value = Format(outdate, "yyyy-MM-dd")
        ' Column 6 receives FromPen, which after a menu load is a short code such as "H", "Y" or
        ' "M", not a pasture name.
        DGVlst(6, TProw).Value = FromPen
        If FProw <> -1 Then
            ' Date Out is stamped only when the cattle came from a grid pasture.
            DGVlst(4, FProw).Value = Format(outdate, "yyyy-MM-dd")
        End If
        Fromcountlbl.Text = Pastlist_From.Items.Count.ToString
        Tocountlbl.Text = Pastlist_to.Items.Count.ToString
        ' saved False lets the next Save update the day cells and rewrite YEAR.gps again.
        saved = False
        Savebtn.ForeColor = Color.Red
        savepromtlbl.Show()
    End Sub

    Private Sub DateTimePicker1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker1.ValueChanged
        ' Date drops the time of day, so DateDiff counts from midnight to midnight.
        outdate = DateTimePicker1.Value.Date
    End Sub

    Private Sub Deletebtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Deletebtn.Click
        ' The next animal clicked in the To list is deleted.
        Delcow = True
        Deletebtn.ForeColor = Color.Red
    End Sub

    Private Sub Pastlist_to_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pastlist_to.MouseClick
        topst = False
    End Sub

    Private Sub Pastlist_to_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pastlist_to.MouseLeave
        topst = True
    End Sub

    Private Sub Pastlist_to_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pastlist_to.SelectedIndexChanged
        ' A clicked animal goes back to the From list, so its move is undone, or with Delete on
        ' it is dropped. Once the move is saved the pasture files follow at once.
        If topst Or Pastlist_to.SelectedIndex < 0 Then Exit Sub
        temp = Pastlist_to.Text
        Pastlist_to.Items.RemoveAt(Pastlist_to.SelectedIndex)
        If Delcow Then
            Delcow = False
            Deletebtn.ForeColor = Color.Black
        Else
            Pastlist_From.Items.Add(temp)
        End If
        Fromcountlbl.Text = Pastlist_From.Items.Count.ToString
        Tocountlbl.Text = Pastlist_to.Items.Count.ToString
        ' saveGpsts uses the current FromPen, ToPen and FProw, so the undo is written to the same
        ' pastures as the move.
        If saved Then saveGpsts() Else savepromtlbl.Show()
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged, RadioButton2.CheckedChanged
        ' How the loads list cattle: farm tag, or tag and RFID (CCIA).
        If RadioButton2.Checked Then tagload = "Both" Else tagload = "Tag"
    End Sub

    Private Sub FarmTagRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FarmTagRadioButton.CheckedChanged, RFIDRadioButton.CheckedChanged
        ' Only the box for the chosen kind of ID accepts typing.
        Addtagtxbx.Enabled = FarmTagRadioButton.Checked
        AddRFIDtxbx.Enabled = RFIDRadioButton.Checked
    End Sub

    Private Sub AdditionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdditionsToolStripMenuItem.Click
        AdditinonsPanel.Visible = True
        AdditinonsPanel.BringToFront()
    End Sub

    Private Sub Addtagtxbx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Addtagtxbx.TextChanged
        addtag = Addtagtxbx.Text.Trim
    End Sub

    Private Sub AddRFIDtxbx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddRFIDtxbx.TextChanged
        ' Digits only, as yrtxbx.
        If Not IsNumeric(AddRFIDtxbx.Text) And AddRFIDtxbx.Text <> "" Then
            ' As in pastyrtxbx, the Text assignment re-raises the event until the text is numeric
            ' or empty.
            AddRFIDtxbx.Text = Mid(AddRFIDtxbx.Text, 1, Len(AddRFIDtxbx.Text) - 1)
        Else
            ' addrfid changes only while the text is numeric or empty.
            addrfid = AddRFIDtxbx.Text
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Adds the animal to the From list, ready to move.
        If FarmTagRadioButton.Checked Then temp = addtag Else temp = addrfid
        If temp = "" Then Exit Sub
        Pastlist_From.Items.Add(temp)
        Fromcountlbl.Text = Pastlist_From.Items.Count.ToString
        ' Clearing raises TextChanged, which resets addtag and addrfid to empty.
        Addtagtxbx.Clear()
        AddRFIDtxbx.Clear()
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Addtagtxbx.Clear()
        AddRFIDtxbx.Clear()
        AdditinonsPanel.Visible = False
    End Sub

    Private Sub AdditinonsPanel_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles AdditinonsPanel.DoubleClick
        AdditinonsPanel.Visible = False
    End Sub

    Private Sub Searchlbl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Searchlbl.Click
        ' Finds the pastures that hold an animal in YEAR.gps.
        temp2 = InputBox("Farm tag or RFID to find", "Search").Trim
        If temp2 = "" Then Exit Sub
        Infotxtbx.Text = temp2 & " is in no pasture for " & pastyr
        filename = Custdir & "\Grazing\" & pastyr & ".gps"
        If Not My.Computer.FileSystem.FileExists(filename) Then Exit Sub
        fill = ""
        filenum = FreeFile()
        FileOpen(filenum, filename, OpenMode.Input)
        While Not EOF(filenum)
            Input(filenum, temp)
            Input(filenum, temp1)
            ' This is a case-sensitive substring match, so "12" also finds "112" and "A12".
            If temp1.Contains(temp2) Then fill = fill & temp1 & " is in " & temp & vbCrLf
        End While
        FileClose(filenum)
        ' With no match, the "in no pasture" text set earlier stays.
        If fill <> "" Then Infotxtbx.Text = fill
    End Sub

    Private Sub Infotxtbx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Infotxtbx.TextChanged
        ' The box shows only while it holds text, so setting Infotxtbx.Text is enough to show or
        ' hide it.
        Infotxtbx.Visible = Infotxtbx.Text <> ""
    End Sub

    Private Sub LoadCowsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadCowsToolStripMenuItem.Click
        filelistbx.Visible = False
        breedpstlst.Visible = False
    End Sub

    Private Sub Grazing_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick
        herdslst.Visible = False
        filelistbx.Visible = False
        breedpstlst.Visible = False
    End Sub

    Private Sub MinimizeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MinimizeToolStripMenuItem.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub PreveiwToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreveiwToolStripMenuItem.Click
        ' PrintPage carries the row and page state from page to page, so each preview or print
        ' starts it again here.
        nRowPos = 0
        nPageNo = 1
        NewPage = True
        PrintPreviewDialog.ShowDialog()
    End Sub

    Private Sub PrintToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem1.Click
        nRowPos = 0
        nPageNo = 1
        NewPage = True
        ' Mono's preview leaves its own controller on the document, so printing sets the plain one.
        PrintGrid.PrintController = New System.Drawing.Printing.StandardPrintController()
        PrintGrid.Print()
    End Sub

    Private Sub PrintPreviewDialog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrintPreviewDialog.Load
        PrintPreviewDialog.Width = 750
        PrintPreviewDialog.Height = 550
    End Sub

    Private Sub PrintGrid_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintGrid.PrintPage
        ' The grid, its columns scaled to the page width; the title on the first page, the
        ' headings on every page, rows carried on from nRowPos.
        Dim SB As New SolidBrush(scolor)
        Dim top As Single = e.MarginBounds.Top
        Dim left As Single
        ' Each printed row is the font height plus 4 units.
        Dim rowheight As Single = Pfont.GetHeight(e.Graphics) + 4
        ' The on-screen column widths are summed so that each column's share of the page can be
        ' worked out.
        nTotalWidth = 0
        For Each col As DataGridViewColumn In DGVlst.Columns
            nTotalWidth = nTotalWidth + col.Width
        Next
        PrintAreaWidth = e.MarginBounds.Width
        ' NewPage is True only for the first page of a run, so the title is drawn once.
        If NewPage Then
            Usertitle = "Grazing " & pastyr & "   " & herdlbl.Text
            e.Graphics.DrawString(Usertitle, Hdfont, SB, e.MarginBounds.Left, top)
            top = top + Hdfont.GetHeight(e.Graphics) + 10
            NewPage = False
        End If
        ' y = -1 draws the header row, and it is not skipped, so headings repeat on every page.
        For y = -1 To DGVlst.Rows.Count - 1
            ' Rows already printed on earlier pages are skipped.
            If y >= 0 And y < nRowPos Then Continue For
            ' When the next row would cross the bottom margin, the page number is drawn at half
            ' the top margin and another page is asked for. nRowPos already points at the first
            ' row not yet drawn.
            If top + rowheight > e.MarginBounds.Bottom Then
                e.Graphics.DrawString("Page " & nPageNo, Pfont, SB, e.MarginBounds.Left, e.MarginBounds.Top \ 2)
                nPageNo = nPageNo + 1
                e.HasMorePages = True
                Exit Sub
            End If
            left = e.MarginBounds.Left
            For x = 0 To DGVlst.Columns.Count - 1
                ' Each column gets its share of the print width. For example, a 100-wide column
                ' out of 1000 total on a 650-wide area prints 65 wide.
                Dim w As Single = DGVlst.Columns(x).Width * PrintAreaWidth / nTotalWidth
                If y = -1 Then temp = DGVlst.Columns(x).HeaderText Else temp = "" & DGVlst(x, y).Value
                e.Graphics.DrawString(temp, Pfont, SB, New RectangleF(left, top, w, rowheight), New StringFormat(StringFormatFlags.NoClip Or StringFormatFlags.NoWrap))
                left = left + w
            Next
            ' nRowPos moves past each drawn data row, which is where the next page resumes.
            If y >= 0 Then nRowPos = y + 1
            top = top + rowheight
        Next
        e.Graphics.DrawString("Page " & nPageNo, Pfont, SB, e.MarginBounds.Left, e.MarginBounds.Top \ 2)
        ' All rows fit, so this page is the last.
        e.HasMorePages = False
    End Sub

End Class
