' Loads the current year's calves from a fixed-layout calf file, takes weights typed in for each
' one on a chosen weigh day, and computes average daily gain and an adjusted 205-day weight.
' FindCalfFiles fills foundcalf and the on-screen list. Each weight entered goes through
' addweighttolist, which stamps a weigh date on the row and runs calculateweights, or calcyrlgwts
' for yearling heifers. calculateweights reads a birth weight from getbirthwt and then updates the
' heifer and steer averages. The methods pass state through shared fields such as t, tempnum,
' temp, recal and recadate, and Weighday must be set before weights are entered.
Partial Public Class Weights
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Writes weightadd into the selected row listnum and stamps its weigh date. It then
    ''' recalculates gains, copies the row into foundcalf and moves the selection on, so weights can
    ''' be keyed in list order.
    ''' </summary>
    Private Sub addweighttolist()
        Try
            Dim newrecord As Boolean = False

            If listnum < 0 Then Exit Sub
            temp = wghtentrybox.Text

            tempnum1 = listnum
            ' newrecord is set when the stored weight already equals the entry box text. In that
            ' case the weigh date below is replaced with Weighday even if a valid date is already
            ' stored.
            If Sortedcalf(listnum, 0) = temp Then newrecord = True
            Sortedcalf(listnum, 0) = weightadd
            Dim newdate As Date
            Dim yr As Integer
            If YrlngHrd = True Then

                If YrlngHrd = True Then
                    If IsDate(Sortedcalf(listnum, 17)) Then
                        newdate = CDate(Sortedcalf(listnum, 17))
                        yr = newdate.Year
                        ' A column-17 date from a year before the working year is cleared, so the
                        ' next line restamps it with Weighday.
                        If yr < year Then Sortedcalf(listnum, 17) = ""
                    End If
                    If IsDate(Sortedcalf(listnum, 17)) = False Then Sortedcalf(listnum, 17) = Weighday.ToString("MMM,dd,yyyy")
                    If newrecord Then Sortedcalf(listnum, 17) = Weighday.ToString("MMM,dd,yyyy")
                    ' recal passes the row to the recalculation, and calculateweights exits at
                    ' once when recal is negative.
                    recal = listnum
                    calcyrlgwts()

                End If
            Else
                If IsDate(Sortedcalf(listnum, 13)) = False Then Sortedcalf(listnum, 13) = Weighday.ToString("MMM,dd,yyyy")
                If newrecord Then Sortedcalf(listnum, 13) = Weighday.ToString("MMM,dd,yyyy")

                recal = listnum
                calculateweights()
            End If
            ' Rows are matched on the column-1 key (cow code plus calf number). Only columns 0 to
            ' 14 are copied, so the yearling date in column 17 is not mirrored into foundcalf.
            For x = 0 To found
                If Sortedcalf(listnum, 1) = foundcalf(x, 1) Then
                    For z = 0 To 14
                        foundcalf(x, z) = Sortedcalf(listnum, z)
                    Next
                    Exit For
                End If
            Next
            temp2 = temp1

            If tempnum1 < 0 Then Exit Sub
            ' The list item shows the key followed directly by the weight.
            Foundlist.Items(tempnum1) = Sortedcalf(tempnum1, 1) + weightadd
            Sortedcalf(tempnum1, 0) = weightadd
            wghtentrybox.Clear()
            wghtentrybox.Focus()
            ' The selection moves to the next calf unless this row is the last one in the list.
            If tempnum1 < Foundlist.Items.Count - 1 Then
                Foundlist.SelectedIndex = tempnum1 + 1
                wghtentrybox.Focus()
            End If
            temp = wghtentrybox.Text

        Catch ex As Exception

            MessageBox.Show(" an error has occured adding weight to list " & ex.Message)
        End Try
    End Sub

    Private Sub wghtentrybox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles wghtentrybox.TextChanged
        If listnum < 0 Then
            Exit Sub
        End If
        If IsDate(Weighday) = False Then
            MessageBox.Show("Please Select the Date calves weighed from calendar before entering weights--remember to change date when entering calves weighed on diff day")
            Exit Sub
        End If
        temp = wghtentrybox.Text
    End Sub

    Private Sub DateTimePicker1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateTimePicker1.ValueChanged
        ' The picker value is taken only when its check box is ticked, and the box is unticked
        ' again, so each new date needs a fresh tick.
        If DateTimePicker1.Checked Then Weighday = DateTimePicker1.Value
        DateTimePicker1.Checked = False
        Wdatelbl.Text = Weighday.ToString("MMM,dd,yyyy")
    End Sub

    Private Sub Recalbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Recalbtn.Click
        ' Year 1 is the default Date value, meaning no weigh day has been picked yet.
        If Weighday.Year = 1 Then
            MessageBox.Show("Please Select the Date calves weighed from calendar before entering weights--remember to change date when entering calves weighed on diff day")
            Exit Sub
        End If
        tempnum = MessageBox.Show("Note all cattle's weighdate will be changed to " & Weighday & " do you want to continue? ", "Weighday changed", MessageBoxButtons.YesNo)
        If tempnum = DialogResult.No Then
            Exit Sub
        End If
        If YrlngHrd = True Then
            If Foundlist.Items.Count > 0 Then
                ' recadate makes the recalculation restamp every weighed row with the picker date.
                ' calculateweights clears the flag when it finishes.
                recadate = True
                calcyrlgwts()
            End If
        Else
            If Foundlist.Items.Count > 0 Then
                recadate = True
                calculateweights()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs two passes over the listed rows. The first derives gain, 205-day weight and days on cow
    ''' per row into columns 9, 10 and 14. The second sums weights and gains by sex for the summary
    ''' labels.
    ''' </summary>
    Private Sub calculateweights()
        Try
            Dim nonebirthwt, nonebwt, emptydates, nostmale, nosthfem, yearnum As Integer
            Dim avhfem, avstm As Double
            Dim calfday As Date
            emptydates = 0
            nowts = 0
            If recal < 0 Then Exit Sub
            nonebirthwt = 0
            nonebwt = 0
            nosthfem = 0
            nostmale = 0
            For t = 0 To Foundlist.Items.Count - 1
                weight = Val(Sortedcalf(t, 0))
                yearnum = CInt(Yeartx.Text)
                ' Column 8 holds the birth date. Rows without a valid one are counted in
                ' emptydates and skipped, so their gain columns stay unchanged.
                If IsDate(Sortedcalf(t, 8)) Then
                    Tagsdate = Sortedcalf(t, 8)
                Else
                    emptydates = emptydates + 1
                    Continue For
                End If
                ' A blank or zero weight counts as unweighed, and its gain, 205-day weight and
                ' days columns are cleared.
                If weight = 0 Then
                    nowts = nowts + 1
                    Sortedcalf(t, 9) = ""
                    Sortedcalf(t, 10) = ""
                    Sortedcalf(t, 14) = ""
                Else
                    ' The calf's stored weigh date is used for this calf only, so Weighday keeps
                    ' the picked date.
                    calfday = Weighday
                    If IsDate(Sortedcalf(t, 13)) Then calfday = CDate(Sortedcalf(t, 13))
                    ' When recalculating all rows, Weighday itself is reset to the picker value
                    ' and written to every weighed row's column 13.
                    If recadate Then
                        Weighday = DateTimePicker1.Value
                        calfday = Weighday
                        Sortedcalf(t, 13) = Weighday.ToString("MMM,dd,yyyy")

                    End If
                    daysoncow = calfday.Subtract(Tagsdate)
                    ' A calf weighed on its birth date would divide by zero days, so only the day
                    ' count is stored for it.
                    If daysoncow.Days = 0 Then
                        Sortedcalf(t, 9) = ""
                        Sortedcalf(t, 10) = ""
                        Sortedcalf(t, 14) = daysoncow.Days
                        Continue For
                    End If
                    ' getbirthwt reads row t through the shared field t, which is this loop's
                    ' variable, so it must be called inside the loop.
                    Call getbirthwt()
                    ' Assigning to Integer tempnum3 rounds gain×100 to a whole number (ties go to
                    ' even), so adgn keeps two decimals. Example: weight 500, birth weight 75, 200
                    ' days gives 425/200×100 = 212.5, stored as 212, so adgn is 2.12 and Twodwt =
                    ' CInt(2.12×205+75) = 510. A calf with zero days has its gain columns
                    ' cleared above instead.
                    tempnum3 = ((weight - birthwt) / (Val(daysoncow.Days)) * 100)
                    adgn = tempnum3 / 100
                    Twodwt = CInt(adgn * 205 + birthwt)
                    Sortedcalf(t, 9) = adgn
                    Sortedcalf(t, 10) = Twodwt
                    Sortedcalf(t, 14) = daysoncow.Days
                    Infotxtbx.Text = Sortedcalf(t, 9) & "  " & Sortedcalf(t, 10) & "  " & _
                    Sortedcalf(t, 13)

                End If

            Next
            nonebirthwt = 0
            nonebwt = 0
            ' Only weighed rows are counted. The per-sex weight and gain sums are divided by these
            ' counts below.
            For x = 0 To Foundlist.Items.Count - 1
                If Val(Sortedcalf(x, 0)) <> 0 Then
                    If Sortedcalf(x, 5) = "Female" Then
                        nonebirthwt = nonebirthwt + CInt(Sortedcalf(x, 0))
                        nosthfem = nosthfem + 1
                    End If
                    If Sortedcalf(x, 5) = "Male" Then
                        nonebwt = nonebwt + CInt(Sortedcalf(x, 0))
                        nostmale = nostmale + 1
                    End If
                    If Sortedcalf(x, 5) = "Female" Then avhfem = avhfem + (Val(Sortedcalf(x, 9)))
                    If Sortedcalf(x, 5) = "Male" Then avstm = avstm + (Val(Sortedcalf(x, 9)))

                End If

            Next
            ' Int truncates the average. For example, three heifers weighing 400, 450 and 501
            ' total 1351, which is shown as 450.
            If nosthfem > 0 Then Heiferwtlbl.Text = nosthfem & " Heifers Avwt  " & Int(nonebirthwt / nosthfem)
            If nostmale > 0 Then Steerswt.Text = nostmale & " Steers Avwt  " & Int(nonebwt / nostmale)

            ' Gains are rounded to two decimals. For example, gains 2.1, 2.2 and 2.35 sum to 6.65;
            ' divided by 3 and multiplied by 100 that is 221.67, which CInt makes 222, shown as
            ' 2.22.
            If nosthfem > 0 Then hfavdglbl.Text = nosthfem & " Heifers AvDg  " & CInt((avhfem / nosthfem) * 100) / 100

            If nostmale > 0 Then Stravdglbl.Text = nostmale & " Steers AvDg " & CInt((avstm / nostmale) * 100) / 100

            Nowtlbl.Text = nowts & " have no weight"
            Foundlist.SelectedIndex = 0
            recadate = False
            ' After the first loop, t equals the row count, so the warning fires when more than a
            ' tenth of the rows lack dates. With 25 rows, 3 undated rows exceed 2.5.
            If emptydates > t / 10 Then
                If My.Computer.FileSystem.FileExists(Custdir & "\Weights\" & year & "weights.kd") Then MessageBox.Show(emptydates & " in this file have no usable dates and the rest are wrong also...the month/day are reversed..please reload file and click 'OK' to correct the Dates in file")
            End If
        Catch ex As Exception
            MessageBox.Show("Other error." & ex.Message)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Maps the size grade in column 3 of row t to a birth weight, with blank or an unlisted grade
    ''' counted as Med and a number taken as the weight.
    ''' </summary>
    Private Sub getbirthwt()
        If IsNumeric(Sortedcalf(t, 3)) = False Then
            birthwt = 75
            If Sortedcalf(t, 3) = "Small-" Then birthwt = 50
            If Sortedcalf(t, 3) = "Small" Then birthwt = 60
            If Sortedcalf(t, 3) = "Small+" Then birthwt = 65
            If Sortedcalf(t, 3) = "Med-" Then birthwt = 70
            If Sortedcalf(t, 3) = "Med" Then birthwt = 75
            If Sortedcalf(t, 3) = "Med+" Then birthwt = 85
            If Sortedcalf(t, 3) = "Large-" Then birthwt = 90
            If Sortedcalf(t, 3) = "Large" Then birthwt = 95
            If Sortedcalf(t, 3) = "Large+" Then birthwt = 100
            If Sortedcalf(t, 3) = "XLarg-" Then birthwt = 110
            If Sortedcalf(t, 3) = "XLarg" Then birthwt = 120
            If Sortedcalf(t, 3) = "XLarg+" Then birthwt = 130
            If Sortedcalf(t, 3) = "" Then birthwt = 75
        Else
            ' Val reads the leading number and CInt rounds it, so "82.6" gives 83.
            birthwt = CInt(Val(Sortedcalf(t, 3)))
        End If

    End Sub
    Private Sub getcowname()
        Try
            ' Each cow record occupies 64 positions, and the name is read from the start of the
            ' record for slot tempnum. For example, slot 3 starts at 3 × 64 + 1 = 193.
            line = tempnum * 64 + 1
            ' The buffer is sized to 16 characters so that FileGet fills exactly that many.
            temp = Space(16)
            FileGet(dirfilenum, temp, line)
            cowname = temp.Trim

        Catch ex As Security.SecurityException
            MessageBox.Show("Permission to access the cows file was denied, your computer's system security would not allow.")
        Catch ex As Exception
            MessageBox.Show("Unable to access cow's file.")
        End Try

    End Sub

    ''' <summary>
    ''' Scans every cow slot 0 to HDsize in the calf file. Calves born in the working year are
    ''' copied into foundcalf and added to Foundlist, and t is left holding the number found.
    ''' </summary>
    Public Sub FindCalfFiles()
        Try
            Foundlist.Items.Clear()
            Dim newvar As String
            Dim frptr2(HDsize) As String
            Dim cowdate As Date
            newvar = Format(cowdate, "MMM,dd,yyyy")
            For t = 0 To HDsize
                frptr2(t) = ""
                For x = 0 To 19
                    foundcalf(t, x) = ""
                    Sortedcalf(t, x) = ""
                Next
            Next
            t = 0
            ProgressBar1.Value = 0
            ProgressBar1.Visible = True
            ProgressBar1.Maximum = HDsize + 1
            For tempnum = 0 To HDsize
                ProgressBar1.Value += 1
                For y = 0 To 13
                    For x = 0 To 19
                        calf(y, x) = ""
                    Next
                Next
                out = "no"
                ' Each cow slot holds 14 calf records of 510 positions each, and 14 × 510 = 7140.
                startline = tempnum * 7140
                For y = 0 To 13
                    count = 0
                    check = 0
                    temp1 = "searching"
                    For x = 1 To 20

                        temp = Space(cf(x))
                        ' Fields are read one after another, with count adding up the widths in
                        ' cf. For example, in slot 1, calf 2, a field begins at 7140 + 1020 +
                        ' count + 1.
                        line = startline + (y * 510) + count + 1
                        FileGet(calffilenum, temp, line)
                        temp = temp.Trim
                        If x = 2 Then calfname = temp
                        ' A "#" field marks the end of the cow's calves. It stops this record and,
                        ' through out, the rest of this slot.
                        If temp = "#" Then out = "yes" : Exit For
                        count = count + cf(x)
                        calf(y, x) = temp
                    Next

                    ' A calf is taken only when field 1 equals the working year, field 2 is not
                    ' "0" and field 4 is not blank.
                    If year = Val(calf(y, 1)) And calf(y, 2) <> "0" And calf(y, 4) <> "" Then
                        check = check + 1
                    End If
                    If check = 1 Then
                        calfname = calf(y, 2)
                        ' Str adds a leading space for non-negative numbers. With t = 5, Str gives
                        ' " 5" and temp2 becomes "   5", four characters wide.
                        temp2 = Space(4 - Len(Str(t))) + Str(t)
                        ' Single-digit calf numbers get a leading zero, so "7" becomes "07", and
                        ' are then padded with spaces to the field width cf(2).
                        If Val(calf(y, 2)) < 10 And Val(calf(y, 2)) > 0 Then calf(y, 2) = "0" & calf(y, 2)
                        calf(y, 2) = calf(y, 2) + Space(cf(2) - Len(calf(y, 2)))
                        check = 0
                        temp1 = "found"
                    End If
                    If temp1 = "found" Then
                        All = y
                        getcowname()
                        foundcalf(t, 0) = Mid(calf(y, 3), 1, 1).ToLower  'cowcode 1-char 
                        foundcalf(t, 1) = foundcalf(t, 0) + calf(y, 2)  'finame
                        foundcalf(t, 2) = calf(y, 2) 'calfnum
                        foundcalf(t, 3) = calf(y, 7) 'vac
                        foundcalf(t, 4) = tempnum
                        foundcalf(t, 5) = calf(y, 3) 'sire
                        foundcalf(t, 6) = cowname
                        foundcalf(t, 7) = All
                        Dim dat As Date
                        ' Field 4 is joined to the year field with "/" and converted to a Date,
                        ' which is then stored in MMM,dd,yyyy form.
                        dat = calf(y, 4) & "/" & calf(y, 1)
                        cowdate = CDate(dat.ToString("MMM,dd,yyyy"))
                        foundcalf(t, 8) = cowdate.ToString("MMM,dd,yyyy")
                        Foundlist.Items.Add(foundcalf(t, 1))
                        ' Column 0 started as the cow code but is replaced here with the stored
                        ' weight: field 20 for yearling heifers, which also get field 16 in column
                        ' 19, and field 16 otherwise.
                        If YrlngHrd = True Then
                            foundcalf(t, 0) = calf(y, 20).Trim
                            foundcalf(t, 19) = calf(y, 16).Trim
                        Else
                            foundcalf(t, 0) = calf(y, 16).Trim
                        End If
                        ' Values under 10, including blanks, which Val reads as 0, are cleared so
                        ' the row counts as unweighed.
                        If Val(foundcalf(t, 0)) < 10 Then foundcalf(t, 0) = Nothing
                        t = t + 1
                    End If
                    If out = "yes" Then Exit For
                Next
            Next
            ProgressBar1.Visible = False
            Countlbl.Text = t & " hd"
            Countlbl.ForeColor = Color.Gold

        Catch ex As Exception

            MessageBox.Show(" an error has occured loading calves " & ex.Message)
        End Try
    End Sub
End Class
