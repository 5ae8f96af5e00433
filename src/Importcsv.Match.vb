' Matches the rows of an imported spreadsheet, shown in ListView1, against the herd stored in
' fixed-width binary files, for either cows or calves. The import menu entries set cattletype
' before importing, and that value later decides which "Match to" entry is enabled and which
' header columns MakeLabels records. The match handlers read the cow directory file or the calf
' file record by record and check each list row that agrees with a stored animal by name, or by
' the last nine characters of the CCIA column. If any rows are checked, Matchpanel opens, and its
' first two radio buttons set overwrite and call matchsend, with CLst sizing the progress bar.
' Shared form fields such as CLst, CLIA, namenum, sexnum, yearnum, yr and the open file numbers
' carry state between these steps.
Partial Public Class Importcsv
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the current header slot with its column header and width. For cows the width comes
    ''' from cw at the HBorder offset plus one, and for calves from cf at that offset. When the
    ''' header is CCIA (and for calves also Name, Sex or Year), it stores the slot index minus one
    ''' as the zero-based SubItems index used by the matching code. If cattletype is neither value,
    ''' nothing is set.
    ''' </summary>
    Private Sub MakeLabels()
        If cattletype = "Cows" Then
            itmlng(z) = cw(HBorder(x) + 1)
            myheader(z) = listheader(x)
            If myheader(z) = "CCIA" Then
                CLIA = z - 1
            End If
        End If
        If cattletype = "Calves" Then
            itmlng(z) = cf(HBorder(x))
            myheader(z) = listheader(x)
            If myheader(z) = "CCIA" Then
                CLIA = z - 1
            End If
            If myheader(z) = "Name" Then
                namenum = z - 1
            End If
            If myheader(z) = "Sex" Then
                sexnum = z - 1
            End If
            If myheader(z) = "Year" Then
                yearnum = z - 1
            End If
        End If
    End Sub

    ''' <summary>
    ''' cattletype must be set before the import because MakeLabels and
    ''' LoadCattleToolStripMenuItem_Click branch on it.
    ''' </summary>
    Private Sub CowsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CowsToolStripMenuItem1.Click
        cattletype = "Cows"
        ImportcsvFile()
    End Sub

    Private Sub CalvesToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalvesToolStripMenuItem1.Click
        cattletype = "Calves"
        ImportcsvFile()
    End Sub

    Private Sub HelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem.Click
        Helptxbx.Visible = True
        Helptxbx.BringToFront()
    End Sub
    ''' <summary>
    ''' Double-clicking hides the help box again; the Help menu entry is the way to show it.
    ''' </summary>
    Private Sub Helptxbx_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Helptxbx.MouseDoubleClick
        Helptxbx.Visible = False
    End Sub

    ''' <summary>
    ''' Enables only the "Match to" entry that fits the last imported type, so a cow sheet cannot be
    ''' sent to calf matching. Before any import neither branch runs, and the enabled states stay as
    ''' they were.
    ''' </summary>
    Private Sub LoadCattleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadCattleToolStripMenuItem.Click
        If cattletype = "Calves" Then
            CowsToolStripMenuItem.Enabled = False
            CalvesToolStripMenuItem.Enabled = True
        End If
        If cattletype = "Cows" Then
            CowsToolStripMenuItem.Enabled = True
            CalvesToolStripMenuItem.Enabled = False
        End If
    End Sub

    Private Sub CowsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CowsToolStripMenuItem.Click
        If ListView1.Items.Count > 0 Then
            getcowlist()
        Else
            MessageBox.Show("Please load a .csv file that contains info on your Cows")
        End If
    End Sub

    ''' <summary>
    ''' Scans the cow directory and checks every list row that matches a stored cow. cowlst collects
    ''' the name, herd number and CCIA of matched cows, and CLst ends as the number of checked rows
    ''' minus one.
    ''' </summary>
    Private Sub getcowlist()
        Dim CowHold(22) As String
        Dim k As Integer = 0
        CLst = 0
        ' Clears earlier checks so that only the matches from this pass stay checked.
        For x = 0 To ListView1.Items.Count - 1
            ListView1.Items(x).Checked = False
        Next
        ' The "none" setting means no herd directory is chosen, so the method returns without a
        ' message.
        If My.Settings.UserDir = "none" Then
            Exit Sub
        End If
        If Not My.Computer.FileSystem.FileExists(Custdir & "\HerdFiles\HBcowdir.kd") Then
            MessageBox.Show("Cannot find files--either files not created yet or Directory not Set--See Tools to Create or Find your Herd")
            temp = "no files"
            Exit Sub
        End If
        out = "no"
        temp = ""
        Try
            dirfilenum = FreeFile()
            FileOpen(dirfilenum, Custdir & "\HerdFiles\HBcowdir.kd", OpenMode.Binary)
            cowfilenum = FreeFile()
            FileOpen(cowfilenum, Custdir & "\HerdFiles\HBCows.kd", OpenMode.Binary)
            tg = 0
            t = 0
            ' Each directory record is 64 bytes: four 16-byte fields holding name, herd number,
            ' photo and cull, read at 1-based byte positions. For example, tg = 2 and the third
            ' field give 2*64 + 32 + 1 = 161.
            For tg = 0 To My.Settings.Herdsize
                count = 0
                For x = 1 To 4
                    line = (tg * 64) + count + 1
                    temp = New String(" ", 16)
                    FileGet(dirfilenum, temp, line, False)
                    temp = temp.Trim
                    ' "#" in the first field marks the end of the used records, so the loop closes
                    ' all files and stops there.
                    If temp = "#" And x = 1 Then
                        out = "none"
                    End If
                    cwdir(x) = temp
                    count = count + 16
                Next
                If out = "none" Then
                    FileClose()
                    Exit For
                End If
                Cowname = cwdir(1).Trim
                ' A blank herd number falls back to the record index, so CInt does not fail on an
                ' empty string.
                If cwdir(2) = "" Then
                    cwdir(2) = tg
                End If
                herdnumber = CInt(cwdir(2))
                photo = cwdir(3)
                cull = cwdir(4).Trim
                If out = "no" And Cowname <> "*GONE" Then
                    cowlst(CLst, 0) = Cowname
                    cowlst(CLst, 1) = herdnumber
                    getcowrecord()
                    ' CCIA values shorter than nine characters become "N/A", whose length of 3
                    ' keeps them out of the nine-character comparison below.
                    If Len(CCIA.Trim) < 9 Then
                        CCIA = "N/A"
                    End If
                    cowlst(CLst, 2) = CCIA
                End If
                OKtodo = False
                ' A row is checked if its first column equals the cow name. It is also checked if
                ' CLIA is set and the last nine characters of the row's CCIA column equal those of
                ' the stored CCIA. Mid(s, Len(s) - 8, 9) takes the tail: for a 15-character value
                ' it reads characters 7 to 15.
                For k = 0 To ListView1.Items.Count - 1
                    temp3 = ListView1.Items(k).Text
                    If temp3 = Cowname Then
                        ListView1.Items(k).Checked = True
                        OKtodo = True
                    End If
                    If CLIA > -1 Then
                        temp3 = ListView1.Items(k).SubItems(CLIA).Text
                        If CLIA > -1 And Len(CCIA) > 8 And Len(temp3) > 8 Then
                            If Mid(temp3, Len(temp3) - 8, 9) = Mid(CCIA, Len(CCIA) - 8, 9) Then
                                ListView1.Items(k).Checked = True
                                OKtodo = True
                            End If
                        End If
                    End If
                Next
                ' CLst advances only on a match, so cowlst entries written for a cow that matched
                ' no row are overwritten by the next cow.
                If OKtodo Then
                    CLst += 1
                End If
            Next
            ' Recounts CLst as the number of checked rows, since one cow can check several rows
            ' and several cows can check the same row.
            CLst = 0
            For k = 0 To ListView1.Items.Count - 1
                If ListView1.CheckedIndices.Contains(k) Then
                    CLst += 1
                End If
            Next
            FileClose()
            If CLst = 0 Then
                MessageBox.Show("Did not find Cows on file")
            Else
                matchlbl.Text = "Found " & CLst & " and checked Cows that are matched " & vbLf & _
                    " Please Select how you would like the info from your spreadsheet added to your herd."
                If herds > 1 Then
                    matchlbl.Text &= vbLf & "If you have loaded the wrong Herd then change your Herd and re-click 'Match to'"
                End If
                Matchradio1.Checked = False
                MatchRadio2.Checked = False
                MatchRadio3.Checked = False
                Matchpanel.Visible = True
                Matchpanel.BringToFront()
                ' The radio handlers read CLst after this decrement when they set the progress bar
                ' maximum.
                CLst -= 1
            End If
        Catch ex As Exception
            MessageBox.Show("An Error has occured while loading Cow Names---Please Inform Sam- " & ex.Message)
            FileClose()
            Exit Sub
        End Try
    End Sub

    Private Sub CalvesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalvesToolStripMenuItem.Click
        ' Both checks must pass. The year text must be non-empty and yr must lie between 1950 and
        ' 2100; yr is tested here, not parsed from the text box.
        If Yeartxbx.Text = "" Then
            MessageBox.Show("Please enter the year the calves where born")
            Exit Sub
        End If
        If yr < 1950 Or yr > 2100 Then
            Beep()
            MessageBox.Show("Please use four digits for year")
            Exit Sub
        End If
        For x = 0 To ListView1.Items.Count - 1
            ListView1.Items(x).Checked = False
        Next
        loadcalves()
    End Sub
    ''' <summary>
    ''' Walks every calf slot in the calf file and records in foundcalf, for each checked row, the
    ''' file position, name, sex and birth field of the calf it matched. CLst ends as the number of
    ''' those entries.
    ''' </summary>
    Private Sub loadcalves()
        Dim Bday, head As String
        Dim k As Integer = 0
        Dim CalfHold(22) As String
        Dim mytemp As String
        mytemp = ""
        matchlbl.Text = ""
        CLst = 0
        For t = 0 To HDsize
            For x = 0 To 24
                foundcalf(t, x) = ""
            Next
        Next
        t = 0
        Try
            sourcecountlbl.Text = "Please Wait----"
            calffilenum = FreeFile()
            FileOpen(calffilenum, Custdir & "\HerdFiles\HBcalffile.kd", OpenMode.Binary)
            For t = 0 To HDsize
                tempcalf(t) = ""
                For x = 0 To 23
                    foundcalf(t, x) = ""
                Next
            Next
            t = 0
            ' Each herd member owns a 7140-byte block of 14 calf slots of 510 bytes each, and
            ' every slot holds ten fields with widths cf(1) to cf(10). For example, member 1, slot
            ' 2, first field gives 7140 + 1020 + 1 = 8161.
            For tempnum = 0 To My.Settings.Herdsize
                For y = 0 To 13
                    For x = 0 To 24
                        calf(y, x) = ""
                    Next
                Next
                ' out is reset for each member, so a "#" stops only the remaining slots of that
                ' member, not the whole file.
                out = "no"
                startline = tempnum * 7140
                For y = 0 To 13
                    count = 0
                    check = 0
                    temp1 = "searching"
                    puthere = 0
                    For x = 1 To 10
                        temp = New String(" ", cf(x))
                        line = startline + (y * 510) + count + 1
                        FileGet(calffilenum, temp, line, False)
                        temp = temp.Trim
                        If x = 2 Then
                            calfname = temp
                        End If
                        If temp = "#" Then
                            out = "yes"
                            Exit For
                        End If
                        ' puthere keeps the byte position of a field whose text equals the year;
                        ' it is saved in foundcalf for later use.
                        If temp = CStr(yr) Then
                            puthere = line
                        End If
                        count = count + cf(x)
                        calf(y, x) = temp
                    Next

                    ' A slot counts as a calf of the chosen year only if field 1 equals yr
                    ' numerically, field 2 is neither blank nor "0", and some field matched the
                    ' year text.
                    If yr = Val(calf(y, 1)) And calf(y, 2).Trim <> "" And calf(y, 2) <> "0" And puthere <> 0 Then
                        check += 1
                    End If
                    If check >= 1 Then
                        check = 0
                        OKtodo = False
                        head = puthere
                        calfname = calf(y, 2)
                        sex = calf(y, 3)
                        Bday = calf(y, 10)
                        ' Each row is tested on its own. It is checked on a name-and-sex match, or
                        ' on a match between the last nine characters of its CCIA column and of
                        ' field 10. It is then unchecked again if its Year column differs from yr,
                        ' or if its name is "0" or contains "#".
                        For k = 0 To ListView1.Items.Count - 1
                            OKtodo = False
                            temp = ListView1.Items(k).SubItems(namenum).Text
                            If ListView1.Items(k).SubItems(namenum).Text = calfname And ListView1.Items(k).SubItems(sexnum).Text = sex Then
                                ListView1.Items(k).Checked = True
                                OKtodo = True
                            End If
                            If CLIA > -1 And Len(Bday) > 8 Then
                                temp = ListView1.Items(k).SubItems(CLIA).Text
                                If Len(temp) > 8 AndAlso Mid(temp, Len(temp) - 8, 9) = Mid(Bday, Len(Bday) - 8, 9) Then
                                    ListView1.Items(k).Checked = True
                                    OKtodo = True
                                End If
                            End If
                            If yearnum > -1 And OKtodo = True Then
                                temp = ListView1.Items(k).SubItems(yearnum).Text
                                If ListView1.Items(k).SubItems(yearnum).Text <> CStr(yr) Then
                                    OKtodo = False
                                    mytemp = "Some or all calve's YearBorn do not match year in use"
                                    ListView1.Items(k).Checked = False
                                End If
                            End If
                            If ListView1.Items(k).SubItems(namenum).Text = "0" Or ListView1.Items(k).SubItems(namenum).Text.Contains("#") Then
                                OKtodo = False
                                ListView1.Items(k).Checked = False
                                matchlbl.Text = "Have removed calf number " & ListView1.Items(k).SubItems(namenum).Text & " from match list"
                            End If
                            ' Every matching row adds one entry, so one stored calf matched by two
                            ' rows gives two entries.
                            If OKtodo = True Then
                                foundcalf(t, 1) = puthere ' store line for later
                                foundcalf(t, 2) = calfname
                                foundcalf(t, 3) = sex
                                foundcalf(t, 4) = Bday
                                ' A birth field whose numeric value is under 10 is stored as
                                ' "N/A".
                                If Val(calf(y, 10)) < 10 Then
                                    foundcalf(t, 4) = "N/A"
                                End If
                                t += 1
                            End If
                        Next
                    End If
                    If out = "yes" Then
                        Exit For
                    End If
                Next
            Next
            CLst = t 'for accurate count of recs-good when clicking on listview
            FileClose()
            If CLst = 0 Then
                MessageBox.Show("Did not find any Calves for " & yr & " on file" & vbLf & mytemp)
            Else
                matchlbl.Text &= "Found " & CLst & " head and checked Calves that are matched " & vbLf & _
                    " Please Select how you would like the info from your spreadsheet added to your herd."
                If herds > 1 Then
                    matchlbl.Text &= vbLf & "If you have loaded the wrong Herd then change your Herd and re-click 'Match to'"
                End If
                If mytemp <> "" Then
                    matchlbl.Text &= vbLf & mytemp
                End If
                Matchradio1.Checked = False
                MatchRadio2.Checked = False
                MatchRadio3.Checked = False
                Matchpanel.Visible = True
                Matchpanel.BringToFront()
            End If
        Catch ex As Exception
            ' The extra message appears only when the entry count passed HDsize, the top index
            ' cleared at the start.
            If t > HDsize Then
                MessageBox.Show("Have found more calves than could have been produced for this year--can't allow matching--Try removing any calves from .csv file from list showing that have Zero for a tag#, all calve#s must be unique--use search to check # of calves born for this year.")
            End If
            MessageBox.Show("error loading calves --action aborted-- " & ex.Message)
            FileClose()
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Checking one radio unchecks the others, which fires their handlers too; the early exit on
    ''' unchecked keeps those from acting. The maximum is CLst + 3.
    ''' </summary>
    Private Sub Matchradio1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Matchradio1.CheckedChanged
        If Matchradio1.Checked = False Then
            Exit Sub
        End If
        MatchRadio2.Checked = False
        MatchRadio3.Checked = False
        ProgressBar1.Visible = True
        ProgressBar1.Value = 0
        ProgressBar1.Maximum = CLst + 3
        overwrite = True
        matchsend()
    End Sub

    ''' <summary>
    ''' Removes the lowercase vowels from alltext and keeps uppercase ones; "Angus heifer" becomes
    ''' "Angs hfr".
    ''' </summary>
    Private Sub Abreviate()
        alltext = alltext.Replace("a", "")
        alltext = alltext.Replace("e", "")
        alltext = alltext.Replace("i", "")
        alltext = alltext.Replace("o", "")
        alltext = alltext.Replace("u", "")
    End Sub

    Private Sub MatchRadio2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MatchRadio2.CheckedChanged
        If MatchRadio2.Checked = False Then
            Exit Sub
        End If
        Matchradio1.Checked = False
        MatchRadio3.Checked = False
        ProgressBar1.Visible = True
        ProgressBar1.Maximum = CLst + 3
        overwrite = False
        matchsend()
    End Sub

    ''' <summary>
    ''' The third option closes the match panel, the done label and the progress bar without calling
    ''' matchsend.
    ''' </summary>
    Private Sub MatchRadio3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MatchRadio3.CheckedChanged
        If MatchRadio3.Checked = False Then
            Exit Sub
        End If
        Matchradio1.Checked = False
        MatchRadio2.Checked = False
        Matchpanel.Visible = False
        Matchdonelbl.Visible = False
        ProgressBar1.Visible = False
    End Sub

End Class
