Partial Public Class Importcsv

    ''' <summary>
    ''' Reads the 522-byte record of cow herdnumber through the open cowfilenum; CCIA takes her tag.
    ''' </summary>
    Private Sub getcowrecord()
        Try
            count = 0
            For f As Integer = 1 To 26
                line = herdnumber * 522 + count + 1
                temp = New String(" ", cw(f))
                FileGet(cowfilenum, temp, line)
                cow(f) = temp.Trim
                count = count + cw(f)
            Next
            CCIA = cow(9)
        Catch ex As Exception
            MessageBox.Show("Error getting cow's record--Please inform developer- " & ex.Message)
            FileClose()
        End Try
    End Sub

    ''' <summary>
    ''' FileSize.kd holds three 10-character fields: head, years and records. Herdsize is only
    ''' raised, and the arrays sized from it are made again.
    ''' </summary>
    Private Sub getherdsz()
        Dim sz(4) As String
        If My.Computer.FileSystem.FileExists(Custdir & "\HerdFiles\FileSize.kd") Then
            Try
                filenum = FreeFile()
                FileOpen(filenum, Custdir & "\HerdFiles\FileSize.kd", OpenMode.Binary)
                count = 0
                For x = 1 To 3
                    line = count + 1
                    temp = New String(" ", 10)
                    FileGet(filenum, temp, line)
                    sz(x) = temp.Trim
                    count = count + 10
                Next
                FileClose(filenum)
                If Val(sz(3)) > My.Settings.Herdsize Then
                    My.Settings.Herdsize = CInt(sz(3))
                    My.Settings.Numhead = CInt(sz(1))
                    My.Settings.Save()
                    HBsize = My.Settings.Herdsize
                    HDsize = My.Settings.Numhead * 1.25
                    ReDim cowlst(HBsize, 2)
                    ReDim tempcalf(HDsize)
                    ReDim foundcalf(HDsize, 26)
                    ReDim calf(HDsize, 26)
                    ReDim Sortedcalf(HDsize, 26)
                End If
            Catch ex As Exception
                FileClose()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Matches the file's header row (rm1) to the herd's fields: a column whose header reads as a
    ''' field's name gets that field (colmnm). The first field is the row's key: a cow's Name, or
    ''' the Dam of a calf. The user mends the match in rmgrbx and Save Match loads the rows.
    ''' </summary>
    Private Sub matchheaders()
        Dim fields() As String
        If cattletype = "Cows" Then
            fields = {"Name", "Year", "Birthdate", "Color", "Eze", "Size", "Horns", "Condition", "CCIA", "Health", "Treatments", "Pasture", "Sire", "Weanwt", "Mothering", "Avdg", "Dam", "Disposition", "Bag", "Feet", "Metal tag", "Notes", "Mature wt", "Rank", "Tattoo"}
        Else
            fields = {"Dam", "Year", "Name", "Sex", "Birthdate", "Color", "Eze", "Size", "Horns", "Condition", "CCIA", "Health", "Treatments", "Pasture", "Sire", "Cycle", "Weanwt", "205 day wt", "Avdg", "Notes", "Yrlingwt", "YrlingAdgn", "365 day wt", "N/Day", "Tattoo"}
        End If
        rmlst2.Items.Clear()
        rmlst2.Items.AddRange(fields)
        numofcol = numinhead + 1
        ReDim colmnm(numinhead)
        rmlst1.Items.Clear()
        For colm = 0 To numinhead
            colmnm(colm) = ""
            For Each fld As String In fields
                If rm1(colm).Replace(" ", "").ToUpper = fld.Replace(" ", "").ToUpper Then colmnm(colm) = fld
            Next
            rmlst1.Items.Add(rm1(colm) & " = " & If(colmnm(colm) = "", "Nothing", colmnm(colm)))
        Next
        colm = -1
        rmgrbx.Visible = True
        rmgrbx.BringToFront()
    End Sub

    ''' <summary>
    ''' Shows column c of the file with the field matched to it.
    ''' </summary>
    Private Sub showmatch(ByVal c As Integer)
        Dim keep As Integer = colm
        rmlst1.Items(c) = rm1(c) & " = " & If(colmnm(c) = "", "Nothing", colmnm(c))
        rmlst1.SelectedIndex = keep
    End Sub

    Private Sub rmlst1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rmlst1.SelectedIndexChanged
        colm = rmlst1.SelectedIndex
        rmlst2.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' A right click leaves the column under the mouse out of the import.
    ''' </summary>
    Private Sub rmlst1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rmlst1.MouseDown
        Dim c As Integer = rmlst1.IndexFromPoint(e.Location)
        If e.Button = MouseButtons.Right And c >= 0 Then
            colmnm(c) = ""
            showmatch(c)
        End If
    End Sub

    ''' <summary>
    ''' The field picked goes to the column picked, and leaves any other column that had it.
    ''' </summary>
    Private Sub rmlst2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rmlst2.SelectedIndexChanged
        Dim fld As String = rmlst2.Text
        Dim pick As Integer = colm
        If pick < 0 Or rmlst2.SelectedIndex < 0 Then Exit Sub
        For c As Integer = 0 To numinhead
            If colmnm(c) = fld And c <> pick Then colmnm(c) = "" : showmatch(c)
        Next
        colmnm(pick) = fld
        showmatch(pick)
    End Sub

    Private Sub rmlst2_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rmlst2.MouseDoubleClick
        If colm >= 0 And colm < rmlst1.Items.Count - 1 Then rmlst1.SelectedIndex = colm + 1
    End Sub

    ''' <summary>
    ''' Builds tgrd, the "csv column,field" pairs in field order, so the key field comes first,
    ''' loads the rows and names the list's columns.
    ''' </summary>
    Private Sub rmsavebtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rmsavebtn.Click
        Dim pairs As String = ""
        Dim p As Integer = 0
        If Array.IndexOf(colmnm, rmlst2.Items(0).ToString) < 0 Then
            MessageBox.Show("Please match a column to " & rmlst2.Items(0).ToString)
            Exit Sub
        End If
        For f As Integer = 0 To rmlst2.Items.Count - 1
            Dim c As Integer = Array.IndexOf(colmnm, rmlst2.Items(f).ToString)
            If c >= 0 Then
                pairs &= "/" & c & "," & f
                listheader(p) = colmnm(c)
                p += 1
            End If
        Next
        tgrd = pairs.Substring(1)
        rmgrbx.Visible = False
        loadcsvfile()
        ' The columns go on once the list shows: Mono lays out no header on a hidden list.
        ListView1.Columns.Clear()
        For c As Integer = 0 To p - 1
            ListView1.Columns.Add(listheader(c), 90)
        Next
    End Sub

    ''' <summary>
    ''' Exit leaves the file unloaded: the load says the import is canceled.
    ''' </summary>
    Private Sub rmextbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rmextbtn.Click
        MatchCancel = True
        rmgrbx.Visible = False
        loadcsvfile()
    End Sub

    ''' <summary>
    ''' Sends the checked rows to the cattle that Match to found: the cows in cowlst 0 to CLst, or
    ''' the calves in foundcalf 0 to CLst - 1. Each field of the row replaces the herd's, or with
    ''' overwrite off only fills a field the herd has empty. The key field (pair 0) is not sent.
    ''' </summary>
    Private Sub matchsend()
        Dim itm As ListViewItem
        Dim h As Integer
        sendtoherd = 0
        Try
            If cattletype = "Cows" Then
                For t = 0 To CLst
                    Cowname = cowlst(t, 0)
                    herdnumber = Val(cowlst(t, 1))
                    For Each itm In ListView1.Items
                        temp3 = ""
                        If CLIA > 0 Then temp3 = itm.SubItems(CLIA).Text
                        If itm.Checked And (itm.Text = Cowname Or (Len(temp3) > 8 And Len(cowlst(t, 2)) > 8 AndAlso Mid(temp3, Len(temp3) - 8, 9) = Mid(cowlst(t, 2), Len(cowlst(t, 2)) - 8, 9))) Then
                            cowfilenum = FreeFile()
                            FileOpen(cowfilenum, Custdir & "\HerdFiles\HBCows.kd", OpenMode.Binary)
                            getcowrecord()
                            FileClose(cowfilenum)
                            For y = 1 To itm.SubItems.Count - 1
                                h = HBorder(y) + 1
                                If overwrite Or cow(h) = "" Then cow(h) = itm.SubItems(y).Text
                            Next
                            putcowrecord()
                            sendtoherd += 1
                            Exit For
                        End If
                    Next
                    ProgressBar1.Value = t + 1
                Next
            End If
            If cattletype = "Calves" Then
                calffilenum = FreeFile()
                FileOpen(calffilenum, Custdir & "\HerdFiles\HBcalffile.kd", OpenMode.Binary)
                For t = 0 To CLst - 1
                    For Each itm In ListView1.Items
                        temp3 = ""
                        If CLIA > 0 Then temp3 = itm.SubItems(CLIA).Text
                        If itm.Checked And ((itm.SubItems(namenum).Text = foundcalf(t, 2) And itm.SubItems(sexnum).Text = foundcalf(t, 3)) Or (Len(temp3) > 8 And Len(foundcalf(t, 4)) > 8 AndAlso Mid(temp3, Len(temp3) - 8, 9) = Mid(foundcalf(t, 4), Len(foundcalf(t, 4)) - 8, 9))) Then
                            For y = 1 To itm.SubItems.Count - 1
                                h = HBorder(y)
                                ' foundcalf(t, 1) is where the calf's line starts (its year).
                                count = 0
                                For f As Integer = 1 To h - 1
                                    count = count + cf(f)
                                Next
                                line = Val(foundcalf(t, 1)) + count
                                temp = New String(" ", cf(h))
                                If h > 0 Then FileGet(calffilenum, temp, line)
                                If h > 0 And (overwrite Or temp.Trim = "") Then FilePut(calffilenum, LSet(itm.SubItems(y).Text, cf(h)), line)
                            Next
                            sendtoherd += 1
                            Exit For
                        End If
                    Next
                    ProgressBar1.Value = t + 1
                Next
                FileClose(calffilenum)
            End If
            Matchdonelbl.Text = "Sent " & sendtoherd & " to the herd"
            Matchdonelbl.Visible = True
        Catch ex As Exception
            FileClose()
            MessageBox.Show("An Error has occured while sending to the herd " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Adds every row of the list as a new cow in the first free slot of the cow files. A row
    ''' whose name is already in the herd is not added, and is named at the end.
    ''' </summary>
    Private Sub AsCowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AsCowToolStripMenuItem.Click
        If ListView1.Items.Count = 0 Or cattletype <> "Cows" Then
            MessageBox.Show("Please load a .csv file that contains info on your Cows")
            Exit Sub
        End If
        adderr = ""
        sendtoherd = 0
        For Each itm As ListViewItem In ListView1.Items
            Cowname = itm.Text.Trim
            If Cowname = "" Then Continue For
            addcow = "yes"
            getcowdir()
            addcow = "no"
            If temp = "cowinherd" Then
                adderr &= Cowname & ", "
            ElseIf out = "here" Then
                For f As Integer = 1 To 25
                    cow(f) = ""
                Next
                cow(1) = Cowname
                For y = 1 To itm.SubItems.Count - 1
                    cow(HBorder(y) + 1) = itm.SubItems(y).Text
                Next
                photo = "photo"
                cull = "active"
                For t = 1 To 24
                    tree(t) = "#"
                Next
                tree(9) = Cowname
                putcowdir()
                putcowrecord()
                puttree()
                sendtoherd += 1
            Else
                Exit For
            End If
        Next
        temp = sendtoherd & " cows added to " & Herdlbl.Text
        If adderr <> "" Then temp &= vbLf & "You cannot have more than one cow named " & adderr.Trim(" "c, ","c) & " in any Herds--not added."
        MessageBox.Show(temp)
    End Sub

    ''' <summary>
    ''' Adds every row as a calf of the cow named in its Dam column, in her first free calf line,
    ''' born in the row's Year or else the calves' year. A calf whose name and year are already
    ''' among her calves, one with no name, no dam in the herd or no free line is not added.
    ''' </summary>
    Private Sub AsCalfToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AsCalfToolStripMenuItem.Click
        If ListView1.Items.Count = 0 Or cattletype <> "Calves" Then
            MessageBox.Show("Please load a .csv file that contains info on your Calves")
            Exit Sub
        End If
        If Yeartxbx.Text = "" Or yr < 1950 Or yr > 2100 Then
            MessageBox.Show("Please enter the year the calves where born, in four digits")
            Exit Sub
        End If
        adderr = ""
        sendtoherd = 0
        addcow = "no"
        For Each itm As ListViewItem In ListView1.Items
            Cowname = itm.Text.Trim
            calfname = ""
            If namenum > 0 Then calfname = itm.SubItems(namenum).Text.Trim
            out = "none"
            If Cowname <> "" Then getcowdir()
            If out = "here" And calfname <> "" Then
                getcalfrecord()
                newcalfline = all + 1
                found = -1
                If newcalfline <= 13 Then
                    For f As Integer = 1 To 24
                        calf(newcalfline, f) = ""
                    Next
                    For y = 1 To itm.SubItems.Count - 1
                        If HBorder(y) > 0 Then calf(newcalfline, HBorder(y)) = itm.SubItems(y).Text
                    Next
                    If calf(newcalfline, 1) = "" Then calf(newcalfline, 1) = CStr(yr)
                    For r As Integer = 0 To all
                        If calf(r, 2).ToUpper = calfname.ToUpper And calf(r, 1) = calf(newcalfline, 1) Then found = r
                    Next
                    If found = -1 Then
                        putcalfrecord()
                        sendtoherd += 1
                        Continue For
                    End If
                End If
            End If
            adderr &= calfname & " of " & Cowname & ", "
        Next
        temp = sendtoherd & " calves added to " & Herdlbl.Text
        If adderr <> "" Then temp &= vbLf & "Not added (already recorded, no dam in the herd, no name or no room): " & adderr.Trim(" "c, ","c)
        MessageBox.Show(temp)
    End Sub

    ''' <summary>
    ''' Finds Cowname in the cow directory (64-byte slots of name, number, photo, status). Adding,
    ''' out is "here" with herdnumber the first free slot, or temp is "cowinherd" when she is there
    ''' already; otherwise out is "here" with her slot, or "none".
    ''' </summary>
    Private Sub getcowdir()
        Dim fields(4) As String
        Dim slot, f As Integer
        temp = ""
        out = "no"
        If My.Computer.FileSystem.FileExists(Custdir & "\HerdFiles\HBcowdir.kd") = False Then
            MessageBox.Show("Cannot find files--either files not created yet or Directory not Set--See Tools to Create or Find your Herd")
            temp = "no files"
            out = "none"
            Exit Sub
        End If
        If Mid(Cowname, 1, 1) = "#" Then
            MessageBox.Show("can't use # to start tag number")
            out = "none"
            Exit Sub
        End If
        Try
            dirfilenum = FreeFile()
            FileOpen(dirfilenum, Custdir & "\HerdFiles\HBcowdir.kd", OpenMode.Binary)
            For slot = 0 To My.Settings.Herdsize
                count = 0
                For f = 1 To 4
                    line = slot * 64 + count + 1
                    fields(f) = New String(" ", 16)
                    FileGet(dirfilenum, fields(f), line)
                    fields(f) = fields(f).Trim
                    count = count + 16
                Next
                If fields(1) = "#" Then
                    If addcow = "yes" Then herdnumber = slot : out = "here" Else out = "none"
                    Exit For
                End If
                If fields(1).ToUpper = Cowname.ToUpper Then
                    If addcow = "yes" Then
                        temp = "cowinherd"
                        out = "yes"
                    Else
                        For f = 1 To 4
                            cwdir(f) = fields(f)
                        Next
                        herdnumber = slot
                        out = "here"
                    End If
                    Exit For
                End If
            Next
            FileClose(dirfilenum)
            If out = "no" Then
                If addcow = "yes" Then MessageBox.Show("All records full or YOU Have Not Created Them Yet--no room for " & Cowname)
                out = "none"
            End If
        Catch ex As Exception
            FileClose()
            out = "none"
            MessageBox.Show("Can't Load Cow's file " & ex.Message)
        End Try
    End Sub

    Private Sub putcowdir()
        Try
            dirfilenum = FreeFile()
            FileOpen(dirfilenum, Custdir & "\HerdFiles\HBcowdir.kd", OpenMode.Binary)
            count = 0
            cwdir(1) = Cowname.Trim
            cwdir(2) = herdnumber
            cwdir(3) = photo
            cwdir(4) = cull
            For f As Integer = 1 To 4
                line = herdnumber * 64 + count + 1
                FilePut(dirfilenum, LSet(cwdir(f), 16), line)
                count = count + 16
            Next
            FileClose(dirfilenum)
        Catch ex As Exception
            MessageBox.Show("error while saving cow dir" & ex.Message)
            FileClose()
        End Try
    End Sub

    Private Sub putcowrecord()
        Try
            cowfilenum = FreeFile()
            FileOpen(cowfilenum, Custdir & "\HerdFiles\HBCows.kd", OpenMode.Binary)
            count = 0
            If Val(cow(2)) < 1950 Then cow(2) = Date.Now.Year - 2
            For f As Integer = 1 To 25
                line = herdnumber * 522 + count + 1
                FilePut(cowfilenum, LSet(cow(f), cw(f)), line)
                count = count + cw(f)
            Next
            FileClose(cowfilenum)
        Catch ex As Exception
            MessageBox.Show("error while saving cow record" & ex.Message)
            FileClose()
        End Try
    End Sub

    Private Sub puttree()
        Try
            treefilenum = FreeFile()
            FileOpen(treefilenum, Custdir & "\HerdFiles\Tree.kd", OpenMode.Binary)
            count = 0
            For f As Integer = 1 To 24
                ' 24 fields of 16 bytes make the 384-byte tree record.
                line = herdnumber * 384 + count + 1
                FilePut(treefilenum, LSet(tree(f), 16), line)
                count = count + 16
            Next
            FileClose(treefilenum)
        Catch ex As Exception
            MessageBox.Show("error while saving cow tree" & ex.Message)
            FileClose()
        End Try
    End Sub

    ''' <summary>
    ''' Reads the cow's 14 calf lines (7140 bytes a cow, 510 a line); all ends at the last line
    ''' holding a calf, -1 for none.
    ''' </summary>
    Private Sub getcalfrecord()
        Dim r, f As Integer
        all = -1
        For r = 0 To 13
            For f = 1 To 24
                calf(r, f) = ""
            Next
        Next
        Try
            calffilenum = FreeFile()
            FileOpen(calffilenum, Custdir & "\HerdFiles\HBcalffile.kd", OpenMode.Binary)
            For r = 0 To 13
                count = 0
                For f = 1 To 24
                    line = herdnumber * 7140 + r * 510 + count + 1
                    temp = New String(" ", cf(f))
                    FileGet(calffilenum, temp, line)
                    temp = temp.Trim
                    If f = 1 And temp = "#" Then temp = ""
                    calf(r, f) = temp
                    count = count + cf(f)
                Next
                If calf(r, 1) = "" Then Exit For
                all = r
            Next
            FileClose(calffilenum)
        Catch ex As Exception
            MessageBox.Show("Error getting calf records--Please inform developer- " & ex.Message)
            FileClose()
        End Try
    End Sub

    ''' <summary>
    ''' Writes the cow's 14 calf lines back; a line with no year is written free ("#").
    ''' </summary>
    Private Sub putcalfrecord()
        Dim r, f As Integer
        Try
            calffilenum = FreeFile()
            FileOpen(calffilenum, Custdir & "\HerdFiles\HBcalffile.kd", OpenMode.Binary)
            For r = 0 To 13
                count = 0
                For f = 1 To 24
                    temp = calf(r, f).Trim
                    If f = 1 And temp = "" Then temp = "#"
                    line = herdnumber * 7140 + r * 510 + count + 1
                    FilePut(calffilenum, LSet(temp, cf(f)), line)
                    count = count + cf(f)
                Next
            Next
            FileClose(calffilenum)
        Catch ex As Exception
            MessageBox.Show("error while saving calf record" & ex.Message)
            FileClose()
        End Try
    End Sub

    ''' <summary>
    ''' Removes the rows picked from the list, so they are not sent to the herd.
    ''' </summary>
    Private Sub removbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles removbtn.Click
        For Each itm As ListViewItem In ListView1.SelectedItems
            itm.Remove()
        Next
        sourcecountlbl.Text = ListView1.Items.Count & " head"
    End Sub

    ''' <summary>
    ''' The edit box's value goes into the column picked, of the row picked or of every row.
    ''' </summary>
    Private Sub applybtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles applybtn.Click
        ListView1.Items(row).SubItems(colmnumber).Text = entertxbx.Text
        Itemslst.Visible = False
    End Sub

    Private Sub applytoallbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles applytoallbtn.Click
        For Each itm As ListViewItem In ListView1.Items
            itm.SubItems(colmnumber).Text = entertxbx.Text
        Next
        Itemslst.Visible = False
    End Sub

    ''' <summary>
    ''' A value is cut to its field's width in the herd files, as the loaded rows are.
    ''' </summary>
    Private Sub entertxbx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles entertxbx.TextChanged
        If itmlng(colmnumber + 1) > 0 And Len(entertxbx.Text) > itmlng(colmnumber + 1) Then entertxbx.Text = Mid(entertxbx.Text, 1, itmlng(colmnumber + 1))
    End Sub

    ''' <summary>
    ''' Clicking the box is for typing: the pick lists close. Clicking its label opens them again.
    ''' </summary>
    Private Sub entertxbx_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles entertxbx.MouseClick
        Itemslst.Visible = False
        DateTimePicker1.Visible = False
    End Sub

    Private Sub entertxlbl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles entertxlbl.Click
        If cattletype = "Cows" Then cowlists()
        If cattletype = "Calves" Then calflists()
    End Sub

    ''' <summary>
    ''' The label names the column picked; only then can a value be applied.
    ''' </summary>
    Private Sub entertxlbl_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles entertxlbl.TextChanged
        applybtn.Enabled = True
        applytoallbtn.Enabled = True
    End Sub

    Private Sub DateTimePicker1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker1.ValueChanged
        If Not DateTimePicker1.Visible Then Exit Sub
        DateTimePicker1.Visible = False
        entertxbx.Text = Format(DateTimePicker1.Value, "MMM") & "/" & DateTimePicker1.Value.Day
    End Sub

    Private Sub Yeartxbx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Yeartxbx.TextChanged
        yr = Val(Yeartxbx.Text)
    End Sub

    ''' <summary>
    ''' Herd one sits directly under UserDir and the others under Herdbook.
    ''' </summary>
    Private Sub herdlst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles herdlst.SelectedIndexChanged
        If herdlst.SelectedIndex = 0 Then Custdir = My.Settings.UserDir & "\" & My.Settings.Herdone
        If herdlst.SelectedIndex = 1 Then Custdir = My.Settings.UserDir & "\Herdbook\" & My.Settings.Herdtwo
        If herdlst.SelectedIndex = 2 Then Custdir = My.Settings.UserDir & "\Herdbook\" & My.Settings.Herdthree
        If herdlst.SelectedIndex = 3 Then Custdir = My.Settings.UserDir & "\Herdbook\" & My.Settings.Herdfour
        Herdlbl.Text = herdlst.Text
        hrdslbl2.Text = herdlst.Text
        herdlst.Visible = False
        getherdsz()
        getlists()
    End Sub

    Private Sub herdlst_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles herdlst.MouseLeave
        herdlst.Visible = False
    End Sub

    ''' <summary>
    ''' Only the item for the type of cattle loaded is enabled, as in Match to.
    ''' </summary>
    Private Sub AddCattleToHerdToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddCattleToHerdToolStripMenuItem.Click
        AsCowToolStripMenuItem.Enabled = cattletype <> "Calves"
        AsCalfToolStripMenuItem.Enabled = cattletype <> "Cows"
    End Sub

    Private Sub AddCattleToHerdToolStripMenuItem_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddCattleToHerdToolStripMenuItem.MouseEnter
        Addcattleinfotxbx.Visible = True
        Addcattleinfotxbx.BringToFront()
    End Sub

    Private Sub Addcattleinfotxbx_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Addcattleinfotxbx.MouseDoubleClick
        Addcattleinfotxbx.Visible = False
    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
        Helptxbx.Visible = True
        Helptxbx.BringToFront()
    End Sub

    ''' <summary>
    ''' Closes the match panel as its Cancel does.
    ''' </summary>
    Private Sub Matchpanel_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Matchpanel.MouseDoubleClick
        Matchpanel.Visible = False
        Matchdonelbl.Visible = False
        ProgressBar1.Visible = False
    End Sub

    Private Sub MinimizeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MinimizeToolStripMenuItem.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

End Class
