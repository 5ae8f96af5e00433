' Handles part of a Windows Forms weighing screen for cattle herds: picking a herd, reordering the
' found calves, working out yearling gains, and writing weights back into fixed-width binary
' record files. Rows are copied from foundcalf into Sortedcalf in display order, and Foundlist is
' rebuilt to match, so row t of Sortedcalf lines up with item t of the list. putcalfrec updates a
' calf record and leaves the herd's averages in cowadg, which putcowrec then writes into the cow
' record. The methods share class-level scratch fields (t, y, count, temp, line, filenum) rather
' than passing values, so calling one can overwrite another's working values.
Option Explicit On
Imports System.IO
Partial Public Class Weights
    Inherits System.Windows.Forms.Form

    Private Sub SortbyDate()

        Dim adg As String
        Dim adate As Date

        Try

            ' Nothing is loaded, so the list is left as it is.
            If foundcalf(0, 1) = Nothing Then Exit Sub
            Dim addlst(2) As String
            adg = Format(adate, "MMM,dd,yyyy")
            ' found is taken from the list before it is cleared; it is the highest foundcalf row
            ' index scanned in both loops below.
            found = Foundlist.Items.Count - 1
            Foundlist.Items.Clear()
            Foundlist.Sorted = False
            SortDatelst.Enabled = True
            SortDatelst.Items.Clear()
            tempnum = 0
            Try
                For t = 0 To found
                    If IsDate(foundcalf(t, 8)) Then

                        adate = CDate(foundcalf(t, 8))
                        ' The sort key is only the day of the year, zero-padded to three digits,
                        ' so the sorted list orders text the same as numbers: day 5 becomes "005"
                        ' and comes before "040". Birthdates in different years with the same day
                        ' of year sort together.
                        adg = CStr(CStr(adate.DayOfYear))
                        If Len(adg) < 2 Then adg = "0" + adg
                        If Len(adg) < 3 Then adg = "0" + adg
                        SortDatelst.Items.Add(adg + "@" + foundcalf(t, 1))
                    Else
                        ' Rows whose birthdate is not a date get no key, so they are left out of
                        ' the refilled Foundlist.
                        tempnum = tempnum + 1
                    End If
                Next

            Catch ex As Exception
                ' doit = "no" is how Sortoptionbtn_Click learns that this pass failed.
                doit = "no"
                Exit Sub
            End Try
            SortDatelst.Sorted = True
            For t = 0 To SortDatelst.Items.Count - 1
                temp = CStr(SortDatelst.Items(t))
                addlst = Split(CStr(temp), "@", -1)
                For x = 0 To found
                    ' The tag after "@" is matched back to its foundcalf row, and Exit For takes
                    ' the first match, so duplicate tags all copy the same row.
                    If addlst(1) = foundcalf(x, 1) Then

                        For z = 0 To 14
                            Sortedcalf(t, z) = foundcalf(x, z)

                        Next
                        ' The text is tag plus weight (field 1 then field 0), kept in the same
                        ' order as Sortedcalf rows.
                        Foundlist.Items.Add(Sortedcalf(t, 1) + Sortedcalf(t, 0))
                        Exit For
                    End If
                Next
            Next

        Catch ex As Exception
            Exit Sub
        End Try

    End Sub
    Public Sub putcowrec()

        'update and save the cow record with new add cow adg
        If YrlngHrd = True Then Exit Sub
        Dim cowrecd(22) As String
        If herdnum < 0 Then
            MessageBox.Show("Have no Herdnumber--Exiting")
            Exit Sub
        End If
        count = 0
        For x = 1 To 16
            temp = New String(" ", cw(x))
            ' Each herd's cow record is 522 bytes and positions are 1-based, so herd 2 starts at
            ' byte 1045. Fields 1 to 15 are read only to move count past their widths in cw.
            line = CInt((herdnum * 522) + count + 1)
            FileGet(filenum, temp, line)
            cowrecd(x) = temp

            If x = 16 Then
                cowrecd(16) = CStr(cowadg)
                ' The value is padded to exactly cw(16) characters so that it overwrites the field
                ' in place. A value longer than the field makes the pad length negative and
                ' throws, because this method has no Try.
                temp = cowrecd(16) + New String(" ", cw(x) - Len(CStr(cowrecd(x))))
                FilePut(filenum, temp, line)
                Exit For
            End If
            count = count + cw(x)
        Next

    End Sub
    Public Sub putcalfrec()

        Try

            Dim tmp3 As New Integer
            Dim tmp4 As Double, tmp5 As Integer
            Dim calfrecd() As String
            Dim tmp6 As Integer
            tmp3 = -1
            t = listnum
            ' Reads fields 1 to 18 of every calf slot for the herd, filling calf, which the
            ' averages below also use.
            For y = 0 To All

                count = 0
                For x = 1 To 18 ' Check for previously recorded weight

                    temp = New String(" ", cf(x))
                    ' A herd block is 7140 bytes of 510-byte calf records (14 slots). Slot y of
                    ' herd h starts at h*7140 + y*510 + 1.
                    line = CInt((herdnum * 7140) + (y * 510) + count + 1)
                    FileGet(calffilenum, temp, line)
                    calf(y, x) = temp
                    If x = 5 Then

                        ' Once field 5 is read, the slot matches if it is this year's, its trimmed
                        ' tag appears in the selected row's tag, and its sex equals field 5 of the
                        ' selected row. A later matching slot replaces an earlier one.
                        If calf(y, 1) = CStr(year) And Sortedcalf(t, 1).Contains(calf(y, 2).Trim) And Sortedcalf(t, 5).Trim = calf(y, 3).Trim Then
                            tmp3 = y
                        End If
                    End If
                    count = count + cf(x)
                Next
            Next

            If tmp3 = -1 Then Exit Sub
            y = tmp3
            If YrlngHrd = True Then
                ' putyrlngwts receives the matched slot through the shared y.
                putyrlngwts()
                Exit Sub
            End If
            tmp4 = 0 : tmp5 = 0 : tmp6 = 0
            For y = 0 To All ' Check for previously recorded weight

                ' Only slots with a recorded weight above 150 count toward the herd averages of
                ' ADG (field 18) and weight (field 16).
                If Val(calf(y, 16)) > 150 Then
                    tmp5 = tmp5 + 1
                    tmp4 = tmp4 + Val(calf(y, 18))
                    tmp6 = tmp6 + CInt(Val(calf(y, 16)))
                End If
            Next
            y = tmp3
            calf(y, 16) = Sortedcalf(t, 0)
            calf(y, 17) = Sortedcalf(t, 10)
            calf(y, 18) = Sortedcalf(t, 9)
            ' The new calf adds one to the count, and the value is rounded to two decimals through
            ' *100 and /100. Example: two calves with ADG sum 4.0 and a new ADG of 2.3 give 6.3/3
            ' = 2.1.
            cowadg = CInt(((((tmp4) + Val(Sortedcalf(t, 9))) / (tmp5 + 1)) * 100)) 'Adg average of weaning and last weight
            cowadg = cowadg / 100
            cowavwt = CInt((tmp6 + Val(Sortedcalf(t, 0))) / (tmp5 + 1))
            Sortedcalf(t, 11) = CStr(cowadg)
            Sortedcalf(t, 12) = CStr(cowavwt)

            ' Fields 16 to 18 are written starting 300 bytes into the slot, each padded to its cf
            ' width.
            count = 300
            For x = 16 To 18 ' Check for previously recorded weaning and weight

                line = CInt((herdnum * 7140) + (y * 510) + count + 1)
                temp = calf(y, x) + New String(" ", cf(x) - Len(calf(y, x)))
                FilePut(calffilenum, temp, line)
                count = count + cf(x)
            Next
            count = 0 : ReDim calfrecd(18)
            For x = 0 To 18
                line = CInt((herdnum * 7140) + (y * 510) + count + 1)
                temp = New String(" ", cf(x))
                FileGet(calffilenum, temp, line)
                calfrecd(x) = temp
                count = count + cf(x)
            Next
        Catch ex As Exception
            MessageBox.Show(" an error has occured sending weights to calves " + ex.Message)
        End Try

    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' tm counts ticks, so the label hides on the tick that takes tm past 10, counted from
        ' whatever tm held when the timer started.
        tm = tm + 1
        If tm > 10 Then
            Savedlbl.Hide()
            Timer1.Enabled = False

        End If
    End Sub
    Private Sub HelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem.Click
        Helptxt.Visible = True
        Helptxt.BringToFront()
        ' The size scales with ratio, but the position is fixed in pixels.
        Helptxt.Height = CInt(475 * ratio)
        Helptxt.Width = CInt(650 * ratio)
        Helptxt.Left = 36
        Helptxt.Top = 24
    End Sub
    Private Sub Helptxt_MouseDoubleClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Helptxt.MouseDoubleClick

        Helptxt.Visible = False

    End Sub
    Private Sub Sortoptionbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sortoptionbtn.Click

        ' The button text names the current order, so clicking switches to the other one.
        If Sortoptionbtn.Text = "Sort by Tag" Then
            Sortoptionbtn.Text = "Sort by Date"
            sortoption = "Date"
            SortbyDate()


        Else
            Sortoptionbtn.Text = "Sort by Tag"
            sortoption = "Tag"
            sortcalves()
        End If
        If doit = "no" Then

            doit = ""

            ' t is whatever index the shared field was left at, so the calf named may not be the
            ' one with the bad date. Clearing doit first makes the message appear once per
            ' failure.
            MessageBox.Show(Sortedcalf(t, 8) + " calf has an invalide birth date--cannot continue--Please exit weights and fix birthdate")
        ElseIf Foundlist.Items.Count > 0 Then
            ' Selecting index 0 raises Foundlist's selection event, so the first calf is shown
            ' after every re-sort.
            Foundlist.SelectedIndex = 0
        End If

    End Sub
    Private Sub HerdsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HerdsToolStripMenuItem.Click
        If wtadded = True Then MessageBox.Show("The changes to the weights showing will be lost when you select a herd from the list")
        herdslst.Visible = True
        herdslst.BringToFront()
        Dim LeftPos As Integer = HerdsToolStripMenuItem.Bounds.Left
        Dim toppos As Integer = HerdsToolStripMenuItem.Height
        herdslst.Location = New Drawing.Point(LeftPos, toppos + CInt(5 * ratio))
        herdslbl.Location = New Drawing.Point(LeftPos, toppos + CInt(5 * ratio))
    End Sub
    Private Sub herdslst_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles herdslst.MouseLeave
        herdslst.Visible = False
    End Sub
    Private Sub herdslst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles herdslst.SelectedIndexChanged
        Dim herdnums As String

        wtadded = False
        Foundlist.Items.Clear()

        herdnums = ""
        ' Only the first herd sits directly under the user folder, and the others are under
        ' Herdbook. An index outside 0 to 3 leaves herdnums empty, so Custdir becomes the user
        ' folder itself.
        If herdslst.SelectedIndex = 0 Then herdnums = "\" + My.MySettings.Default.Herdone : herdslbl.Text = My.MySettings.Default.Herdone
        If herdslst.SelectedIndex = 1 Then herdnums = "\Herdbook\" + My.MySettings.Default.Herdtwo : herdslbl.Text = My.MySettings.Default.Herdtwo
        If herdslst.SelectedIndex = 2 Then herdnums = "\Herdbook\" + My.MySettings.Default.Herdthree : herdslbl.Text = My.MySettings.Default.Herdthree
        If herdslst.SelectedIndex = 3 Then herdnums = "\Herdbook\" + My.MySettings.Default.Herdfour : herdslbl.Text = My.MySettings.Default.Herdfour
        herdslst.Visible = False

        Custdir = My.MySettings.Default.UserDir + herdnums
        herdslbl.Visible = True

        ' getherdsz has to run after Custdir is set, because it reads the size file from that
        ' folder.
        getherdsz()
        Weighday = Nothing : sortoption = "Tag" : Sortoptionbtn.Text = "Sort by Tag"
        getfilelist()
        year = CInt(Date.Today.Year)
        Yeartx.Text = CStr(year)
    End Sub
    Sub getherdsz()
        Dim addlst(4) As String
        If My.Computer.FileSystem.FileExists(Custdir + "\HerdFiles\FileSize.kd") = True Then

            Try

                ' filenum is the same field putcowrec writes through, so after this it names a
                ' closed file number until another open sets it.
                filenum = FreeFile()
                FileOpen(filenum, Custdir + "\HerdFiles\FileSize.kd", OpenMode.Binary)
                count = 0
                For x = 1 To 3
                    ' The file holds 10-character fields at byte positions 1, 11 and 21. The first
                    ' becomes Numhead, and the third is the capacity.
                    line = count + 1
                    temp = New String(" ", 10)
                    FileGet(filenum, temp, line)
                    addlst(x) = temp.Trim
                    count = count + 10
                Next
                ' The arrays only grow. ReDim without Preserve empties calf, foundcalf and
                ' Sortedcalf, so rows must be reloaded after growth.
                If Val(addlst(3)) > HDsize Then

                    HDsize = CInt(addlst(3))
                    My.Settings.Numhead = CInt(addlst(1))
                    My.Settings.Save()
                    ReDim calf(HDsize, 20)
                    ReDim foundcalf(HDsize, 14) : ReDim Sortedcalf(HDsize, 14)

                End If
                FileClose(filenum)

            Catch ex As Exception
                ' FileClose with no argument closes every file opened with FileOpen, not just this
                ' one.
                FileClose()
            End Try

        End If

    End Sub
    Private Sub calcyrlgwts()
        Dim tempnum4 As Double
        Dim tempnum5 As Double
        Dim weaning As Integer
        Dim yrwt As Integer
        Dim cowrecs As Integer
        Dim steerwt As Integer
        Dim steerrecs As Integer
        Dim extrardg As Integer
        Dim totaltd As Integer
        Dim offsetdays As Integer
        Dim yearnum As Integer
        Dim ts As TimeSpan
        Dim rtdate As Date ' Applied by Dates
        Dim monthsnow As Integer
        Dim wasbad As Integer
        Dim baseday As Date

        Try

            wasbad = 0
            If recal < 0 Then Exit Sub
            ' baseday keeps the weigh day so that each row starts from it. A row can change
            ' Weighday to its own recorded date.
            nowts = 0 : monthsnow = 0 : Tagsdate = Weighday.Date : baseday = Weighday
            For t = 0 To Foundlist.Items.Count - 1
                extrardg = CInt(Val(Sortedcalf(t, 19)))
                ' Field 19 at or under 150 counts as no weaning weight. Such rows still get field
                ' 15 and field 16 written as zero below.
                If extrardg <= 150 Then monthsnow = monthsnow + 1
                yrwt = 0
                adgn = 0
                yrwt = 0 : weaning = 0 : steerwt = 0 : cowrecs = 0 : steerrecs = 0 : offsetdays = 0 : Weighday = baseday
                weight = CInt(Val(Sortedcalf(t, 0)))

                If IsDate(Sortedcalf(t, 8)) Then
                    Tagsdate = CDate(Sortedcalf(t, 8))
                Else
                    wasbad = wasbad + 1
                End If
                ' A weight of 0 (also what Val gives for blank text) counts as not weighed, and
                ' nothing is calculated for that row.
                If weight = Nothing Then
                    nowts = nowts + 1
                Else
                    yearnum = CInt(Yeartx.Text)
                    If Date.TryParse(Sortedcalf(t, 13), rtdate) Then  ' Calculate based on the Applied birthdate

                        Tagsdate = Convert.ToDateTime(Sortedcalf(t, 13)).Date ' newly entered birthdate fiels shows middle of calving
                        ' offsetdays is how far the applied date lies after the birthdate. A
                        ' birthdate that is not a date makes CDate throw, which ends the whole
                        ' pass in the Catch.
                        ts = Tagsdate.Subtract(CDate(Sortedcalf(t, 8))) ' calf applied birthdate minus calf birthdate
                        offsetdays = ts.Days
                        If IsDate(Sortedcalf(t, 17)) Then
                            Weighday = CDate(Sortedcalf(t, 17))
                        End If
                        ' recadate makes the picker date replace each row's weigh date, and the
                        ' new date is stored back into field 17. It is cleared after the loop, so
                        ' this happens for one pass only.
                        If recadate = True Then
                            Weighday = DateTimePicker1.Value
                            Sortedcalf(t, 17) = Weighday.ToString("MMM,dd,yyyy")
                        End If
                        daysoffcow = Weighday.Subtract(Tagsdate) 'yearling weight minus birthdate
                        totaltd = daysoffcow.Days

                    End If
                    'If the only birth date is normal date and not applied date
                    If Not IsDate(Sortedcalf(t, 13)) Then
                        If IsDate(Sortedcalf(t, 8)) Then
                            ' Without an applied date, the birthdate plus 205 days is stored as
                            ' field 13. On the next pass that row takes the branch above, with
                            ' offsetdays = 205.
                            Sortedcalf(t, 13) = CStr(CDate(Sortedcalf(t, 8)).AddDays(205).ToString("MMM,dd,yyyy"))
                            ts = Weighday.Subtract(CDate(Sortedcalf(t, 13)))
                            totaltd = ts.Days
                        Else
                            totaltd = 1
                        End If
                    End If
                    If extrardg > 150 Then
                        ' ADG is rounded to two decimals. Example: weight 800, field 19 500,
                        ' totaltd 150 gives 2.0, and with offsetdays 10, yrwt = 800 + 355*2 =
                        ' 1510. A totaltd of 0 gives an infinite quotient, and CInt then throws
                        ' into the Catch.
                        tempnum3 = CInt(CDbl(weight - extrardg) / CDbl(totaltd) * 100)

                        adgn = CDbl(tempnum3 / 100)
                        yrwt = CInt(weight + ((365 - offsetdays) * adgn))
                    End If
                    Sortedcalf(t, 15) = CStr(adgn)
                    Sortedcalf(t, 16) = CStr(yrwt)
                    Sortedcalf(t, 18) = CStr(totaltd)
                End If
            Next

            'Summarise and display the yearling weight data

            weaning = 0 : steerwt = 0
            For x = 0 To Foundlist.Items.Count - 1
                ' Only weighed rows count toward the averages. Rows whose sex is neither "Female"
                ' nor "Male" are skipped.
                If Not Val(Sortedcalf(x, 0)) = 0 Then

                    If Sortedcalf(x, 5) = "Female" Then
                        weaning = weaning + CInt(Sortedcalf(x, 0))
                        cowrecs = cowrecs + 1
                    End If
                    If Sortedcalf(x, 5) = "Male" Then
                        steerwt = steerwt + CInt(Sortedcalf(x, 0))
                        steerrecs = steerrecs + 1
                    End If
                    If Sortedcalf(x, 5) = "Female" Then tempnum4 = tempnum4 + CDbl(Val(Sortedcalf(x, 15)))
                    If Sortedcalf(x, 5) = "Male" Then tempnum5 = tempnum5 + CDbl(Val(Sortedcalf(x, 15)))
                End If
            Next
            If cowrecs > 0 Then
                ' The average weight is truncated with Int, and the average ADG is rounded to two
                ' decimals.
                Heiferwtlbl.Text = CStr(cowrecs) + " YR Heifers Avwt  " + CStr(Int(weaning / cowrecs))
                hfavdglbl.Text = CStr(cowrecs) + " YR Heifers AvDg  " + CStr(CInt(tempnum4 / cowrecs * 100) / 100)
            Else
                Heiferwtlbl.Text = CStr(cowrecs) + " YR Heifers Avwt  0"
                hfavdglbl.Text = CStr(cowrecs) + " YR Heifers AvDg  0"
            End If
            If steerrecs > 0 Then
                Steerswt.Text = CStr(steerrecs) + " YR Steers Avwt  " + CStr(Int(steerwt / steerrecs))
                Stravdglbl.Text = CStr(steerrecs) + " YR Steers AvDg " + CStr(CInt(tempnum5 / steerrecs * 100) / 100)
            Else
                Steerswt.Text = CStr(steerrecs) + " YR Steers Avwt  0"
                Stravdglbl.Text = CStr(steerrecs) + " YR Steers AvDg  0"
            End If

            Nowtlbl.Text = CStr(nowts) + " have no Yrling weight" + Chr(13) + CStr(monthsnow) + " have no weining wt."
            ' Foundlist needs at least one item here, or the selection throws and the Catch
            ' reports it.
            Foundlist.SelectedIndex = 0
            recadate = False
            ' After the loop, t is one past the last row, so this checks whether more than about a
            ' tenth of the rows had no usable birthdate.
            If wasbad > t / 10 Then
                If My.Computer.FileSystem.FileExists(Custdir + "\Weights\YRweights\" + Yrngflname) Then
                    MessageBox.Show(CStr(wasbad) + " in this file have no usable birthdate and the rest are wrong also...the month/day are reversed..please reload file and click 'OK' to correct the Dates in file")
                End If
            End If

        Catch ex As Exception
            MessageBox.Show("yrlwts. calculation error." + ex.Message)
            Exit Sub
        End Try
    End Sub
    Private Sub LoadHerdCalvesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadHerdCalvesToolStripMenuItem.Click
        ' YrlngHrd makes putcowrec skip its write and makes putcalfrec hand off to putyrlngwts.
        YrlngHrd = True
        getfilelist()

        ' The list is sized to show every item, with 5 pixels to spare.
        Yrlfrmweanlist.Height = Yrlfrmweanlist.Items.Count * Yrlfrmweanlist.ItemHeight + 5
        Yrlfrmweanlist.Visible = True
        Yrlngfileslbl.Show()
        Yrlgnfileslst.Hide()
        Yrlfrmweanlist.BringToFront()
    End Sub
    Private Sub Yrlfrmweanlist_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Yrlfrmweanlist.SelectedIndexChanged
        ' Empty text means no year is chosen, so nothing is loaded.
        If Yrlfrmweanlist.Text = "" Then Exit Sub
        year = CInt(Yrlfrmweanlist.Text)
        Yearfilegetforyrlgs()
        Yrlngfileslbl.Hide()
        Yrlfrmweanlist.Hide()

    End Sub
End Class
