' Loads a year's weight records into the Sortedcalf and foundcalf grids and the Foundlist box,
' saves them as a yearling working file, and writes a calf's weight fields back into the
' fixed-width calf record file. Dates live in the grids as "MMM,dd,yyyy" text and are stored on
' disk as OLE Automation day numbers, so each load and save converts columns 8, 13 and 17.
' Yearfilegetforyrlgs sets redodate, which Putylngworkingfile later reads to choose the output
' file name. Selecting from the file list sets Yrngflname, which the save and delete paths then
' use.
Partial Public Class Weights
    Inherits System.Windows.Forms.Form

    Public Sub Yearfilegetforyrlgs()
        Try
            ' Set when any stored date cannot be read, or whenever a .kd file is opened, so that
            ' checkdate runs after loading.
            Dim chckdatefrmt As Boolean = False
            redodate = False
            t = 0
            Yeartx.Text = year
            Foundlist.Items.Clear()
            For t = 0 To HDsize
                tempcalf(t) = ""
                For x = 0 To 19
                    foundcalf(t, x) = "" : Sortedcalf(t, x) = ""
                Next
            Next

            temp = Nothing : t = 0 : Weighday2 = Nothing
            filenum = FreeFile()
            If My.Computer.FileSystem.FileExists(Custdir & "\Weights\" & year & "weights.kd") = True Then
                ' MessageBox results come back as 6 for Yes and 7 for No. No is the default
                ' button, so pressing Enter leaves redodate False.
                tempnum = MessageBox.Show(" Loading " & year & " file..If an error occurs or the information calves display for gains etc. are noticeably wrong then load file again and click 'Yes' to correct incorrect Date format", "Perform File date correction", MessageBoxButtons.YesNo, MessageBoxIcon.None, MessageBoxDefaultButton.Button2)
                If tempnum = 7 Then redodate = False
                If tempnum = 6 Then redodate = True
                chckdatefrmt = True
                FileOpen(filenum, Custdir & "\Weights\" & year & "weights.kd", OpenMode.Input)
            ElseIf My.Computer.FileSystem.FileExists(Custdir & "\Weights\" & year & "weights.wk") = True Then ' and .wk files When the cattle were not yrlgs but weight files
                FileOpen(filenum, Custdir & "\Weights\" & year & "weights.wk", OpenMode.Input)
            End If

            ' Each record is 15 comma-separated fields read into columns 0 to 14. Columns 15 to 19
            ' keep the blanks set above.
            While Not EOF(filenum)
                For z = 0 To 14
                    Input(filenum, temp)
                    ' A blank first field becomes Nothing, so the weight-summing pass below skips
                    ' that row.
                    If z = 0 And temp.Trim = "" Then temp = Nothing
                    Sortedcalf(t, z) = temp : foundcalf(t, z) = temp
                Next
                ' A numeric value is treated as an OLE Automation day number and shown as text.
                ' For example, 44260 becomes "Mar,05,2021". Text longer than four characters that
                ' is not a valid date only raises the date-check flag.
                If IsNumeric(Sortedcalf(t, 8)) = True Then
                    CHOAD = Sortedcalf(t, 8) ' The Date of Weighing
                    Sortedcalf(t, 8) = Date.FromOADate(CHOAD).ToString("MMM,dd,yyyy")
                    foundcalf(t, 8) = Sortedcalf(t, 8)
                ElseIf Len(Sortedcalf(t, 8)) > 4 Then 'maybe is but cant see
                    If Not IsDate(Sortedcalf(t, 8)) Then chckdatefrmt = True
                End If
                If IsNumeric(Sortedcalf(t, 13)) = True Then
                    CHOAD = Sortedcalf(t, 13) ' The Date BE Recorded
                    Sortedcalf(t, 13) = Date.FromOADate(CHOAD).ToString("MMM,dd,yyyy")
                    foundcalf(t, 13) = Sortedcalf(t, 13)
                ElseIf Len(Sortedcalf(t, 13)) > 4 Then 'maybe is but cant see
                    If Not IsDate(Sortedcalf(t, 13)) Then chckdatefrmt = True
                End If
                If IsNumeric(Sortedcalf(t, 17)) = True Then
                    CHOAD = Sortedcalf(t, 17) ' The Date Be Reguired
                    Sortedcalf(t, 17) = Date.FromOADate(CHOAD).ToString("MMM,dd,yyyy")
                    foundcalf(t, 17) = Sortedcalf(t, 17)
                ElseIf Len(Sortedcalf(t, 17)) > 4 Then 'maybe is but cant see
                    If Not IsDate(Sortedcalf(t, 17)) Then chckdatefrmt = True
                End If
                ' The list entry joins column 1 and column 0. Rows with a nonzero column 0 are
                ' reset below to column 1 alone.
                Foundlist.Items.Add(Sortedcalf(t, 1) & Sortedcalf(t, 0))
                t += 1
            End While
            FileClose()
            Countlbl.Text = t & " hd" : tempnum = 0
            ' Averages use only rows whose column 0 is nonzero. "Female" rows count as heifers,
            ' and "Male" or "Bull" rows count as steers. Any other sex value is counted in
            ' neither.
            Dim heifsum, steersum, heifcount, steercount As Integer
            heifsum = 0 : steersum = 0 : heifcount = 0 : steercount = 0
            Foundlist.SelectedIndex = 0
            For x = 0 To Foundlist.Items.Count - 1
                If Sortedcalf(x, 0) <> Nothing Then
                    If Val(Sortedcalf(x, 0).Trim) <> 0 Then
                        If Sortedcalf(x, 5) = "Female" Then
                            heifsum = heifsum + CInt(Sortedcalf(x, 0)) : heifcount = heifcount + 1
                        End If
                        If Sortedcalf(x, 5) = "Male" Or Sortedcalf(x, 5) = "Bull" Then
                            steersum = steersum + CInt(Sortedcalf(x, 0)) : steercount = steercount + 1
                        End If
                        ' The loaded weight moves to column 19 and column 0 is cleared. This
                        ' leaves column 0 empty for a new weight, which putyrlngwts reads.
                        Sortedcalf(x, 19) = Sortedcalf(x, 0) : Sortedcalf(x, 0) = Nothing
                        Foundlist.Items(x) = Sortedcalf(x, 1)
                    End If
                End If
            Next
            If chckdatefrmt = True Then Call checkdate()
            ' Math.Max stops a division by zero when a group is empty, so that average shows 0.
            ' For example, heifers of 500 and 541 give Int(1041/2) = 520.
            Heiferwtlbl.Text = "Heifers Avwt  " & Int(heifsum / Math.Max(heifcount, 1)) : Steerswt.Text = "Steers Avwt  " & Int(steersum / Math.Max(steercount, 1))
            Countlbl.Text = "total " & Foundlist.Items.Count
            Countlbl.ForeColor = Color.Gold
            ' Defaults the picker to January 1 of the year after the loaded file.
            DateTimePicker1.Value = CDate("Jan,1," & year + 1) : DateTimePicker1.Checked = True
        Catch ex As AccessViolationException
            MessageBox.Show("File could not be accessed " & ex.Message)
        Catch ex As Security.SecurityException
            MessageBox.Show("Permission to use folder is denied, your computer's system security may not allow." & ex.Message)

        Catch ex As Exception
            FileClose(filenum)
            MessageBox.Show("File could processed " & ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' Scans every calf record of the current herd for the row selected by listnum, then writes
    ''' three values into the matching record. A record matches when its field 1 equals the year,
    ''' its trimmed field 2 appears in column 1, and its trimmed field 3 equals column 5.
    ''' </summary>
    Private Sub putyrlngwts()
        Try
            ' Stays -1 when nothing matches, and then nothing is written. If several records
            ' match, the last one scanned is used.
            Dim excludecalf As Integer = -1
            t = listnum
            For y = 0 To All
                count = 0
                For x = 1 To 19
                    temp = New String(" ", cf(x))
                    ' Byte position of a field: each herd block is 7140 bytes, each calf record is
                    ' 510 bytes, and count is the running sum of the earlier field widths. FileGet
                    ' positions start at 1.
                    line = (herdnum * 7140) + (y * 510) + count + 1
                    FileGet(calffilenum, temp, line, False)
                    calf(y, x) = temp
                    If x = 5 Then
                        ' The match is tested at field 5, because fields 1 to 3 have already been
                        ' read for this record by then.
                        If calf(y, 1) = CStr(year) And Sortedcalf(t, 1).Contains(calf(y, 2).Trim) And Sortedcalf(t, 5).Trim = calf(y, 3).Trim Then excludecalf = y
                    End If
                    count += cf(x)
                Next
            Next
            If excludecalf = -1 Then Exit Sub
            y = excludecalf
            ' Writes only when the entered weight is over 100. Column 0 goes to field 20, and
            ' columns 15 and 16 go to fields 21 and 22.
            If Val(Sortedcalf(t, 0)) > 100 Then

                calf(y, 20) = Sortedcalf(t, 0) : calf(y, 21) = Sortedcalf(t, 15) : calf(y, 22) = Sortedcalf(t, 16)
                ' Fields 20 to 22 start at a fixed offset of 434 within the record. For example,
                ' with herdnum 2, y 3 and count 434, the first write lands at position 14280 +
                ' 1530 + 434 + 1 = 16245.
                count = 434
                For x = 20 To 22
                    line = (herdnum * 7140) + (y * 510) + count + 1
                    ' Only values shorter than five characters are written, padded with spaces to
                    ' the field width cf(x).
                    If Len(calf(y, x)) < 5 Then
                        temp = calf(y, x) & New String(" ", cf(x) - Len(calf(y, x)))
                        If temp = Nothing Then temp = ""
                        FilePut(calffilenum, temp, line, False)
                    End If
                    count += cf(x)

                Next
            End If

        Catch ex As Exception
            MessageBox.Show("Something went wrong... " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Saves all Foundlist rows as 20 quoted, comma-separated fields per record. Dates are written
    ''' as whole day numbers and then converted back to display text, so the grid stays usable after
    ''' saving.
    ''' </summary>
    Private Sub Putylngworkingfile()
        Try

            ' A name is requested only when none was chosen from the file list. Choosing Cancel
            ' (result 2) aborts before anything is written.
            If Yrngflname = Nothing Then
                Yrngflname = InputBox("Enter a Name for your new yearling wts working file", "Name File", "Yrlg" & year, 500, 30)
                tempnum = MessageBox.Show("will save file as " & Yrngflname, " File name OK?", MessageBoxButtons.OKCancel)
                If tempnum = 2 Then Exit Sub
            End If
            If My.Computer.FileSystem.DirectoryExists(Custdir + "\Weights") = False Then My.Computer.FileSystem.CreateDirectory(Custdir & "\Weights")
            If My.Computer.FileSystem.DirectoryExists(Custdir + "\Weights\YRweights") = False Then My.Computer.FileSystem.CreateDirectory(Custdir & "\Weights\YRweights")

            filenum = FreeFile()
            ' An existing file without an extension is overwritten in place unless the date
            ' correction was chosen. In every other case, output goes to name.wk.
            If My.Computer.FileSystem.FileExists(Custdir & "\Weights\YRweights\" & Yrngflname) = True And redodate = False Then
                FileOpen(filenum, Custdir & "\Weights\YRweights\" & Yrngflname, OpenMode.Output)
            Else
                FileOpen(filenum, Custdir & "\Weights\YRweights\" & Yrngflname & ".wk", OpenMode.Output)
            End If
            ' Int drops any time of day, so "Mar,05,2021" is written as 44260.
            For t = 0 To Foundlist.Items.Count - 1
                If IsDate(Sortedcalf(t, 8)) = True Then
                    CHOAD = CDate(Sortedcalf(t, 8)).ToOADate()
                    Sortedcalf(t, 8) = Int(CHOAD).ToString
                End If
                If IsDate(Sortedcalf(t, 13)) = True Then
                    CHOAD = CDate(Sortedcalf(t, 13)).ToOADate()
                    Sortedcalf(t, 13) = Int(CHOAD).ToString
                End If
                If IsDate(Sortedcalf(t, 17)) = True Then
                    CHOAD = CDate(Sortedcalf(t, 17)).ToOADate()
                    Sortedcalf(t, 17) = Int(CHOAD).ToString
                End If
                ' Empty cells become "" so that Write emits an empty quoted field for them.
                For z = 0 To 19
                    If Sortedcalf(t, z) = Nothing Then Sortedcalf(t, z) = ""
                    tx(z) = Sortedcalf(t, z)
                Next
                Write(filenum, tx(0), tx(1), tx(2), tx(3), tx(4), tx(5), tx(6), tx(7), tx(8), tx(9), tx(10), tx(11), tx(12), tx(13), tx(14), tx(15), tx(16), tx(17), tx(18), tx(19))
            Next
            FileClose()
            ' Resets the counter and starts Timer1 while the saved label is shown.
            tm = 0
            Savedlbl.Show()
            Timer1.Enabled = True
            ' When both the extensionless file and the .wk copy exist, an empty .wk copy is
            ' deleted. A .wk copy longer than 10 bytes replaces the extensionless file, which is
            ' deleted.
            If My.Computer.FileSystem.FileExists(Custdir & "\Weights\YRweights\" & Yrngflname) = True And My.Computer.FileSystem.FileExists(Custdir & "\Weights\YRweights\" & Yrngflname & ".wk") = True Then

                Dim check As Integer = My.Computer.FileSystem.GetFileInfo(Custdir & "\Weights\YRweights\" & Yrngflname & ".wk").Length
                If check = Nothing Then
                    My.Computer.FileSystem.DeleteFile(Custdir & "\Weights\YRweights\" & Yrngflname & ".wk")
                    MessageBox.Show(year & "Weight file could not be updated...Please inform Herd Books via e-mail")
                    Exit Sub
                End If
                If check > 10 Then
                    My.Computer.FileSystem.DeleteFile(Custdir & "\Weights\YRweights\" & Yrngflname)
                    MessageBox.Show(Yrngflname & " File converted")
                End If
            End If
            filetype = Nothing
            ' Restores the day numbers written above to "MMM,dd,yyyy" text in memory.
            For t = 0 To Foundlist.Items.Count - 1
                If IsNumeric(Sortedcalf(t, 8)) = True Then
                    CHOAD = Sortedcalf(t, 8)
                    Sortedcalf(t, 8) = Date.FromOADate(CHOAD).ToString("MMM,dd,yyyy")
                End If
                If IsNumeric(Sortedcalf(t, 13)) = True Then
                    CHOAD = Sortedcalf(t, 13)
                    Sortedcalf(t, 13) = Date.FromOADate(CHOAD).ToString("MMM,dd,yyyy")
                End If
                If IsNumeric(Sortedcalf(t, 17)) = True Then
                    CHOAD = Sortedcalf(t, 17)
                    Sortedcalf(t, 17) = Date.FromOADate(CHOAD).ToString("MMM,dd,yyyy")
                End If
            Next
        Catch ex As Security.SecurityException
            MessageBox.Show("Permission to save the file was denied, your computer's system security would not allow.")
        Catch ex As Exception
            MessageBox.Show("Unable to create and save the file.")

        End Try
    End Sub
    ''' <summary>
    ''' Hides the year and herd pickers when the yearling menu opens.
    ''' </summary>
    Private Sub YearlingWtsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles YearlingWtsToolStripMenuItem.Click
        fileyearslbl.Visible = False : fileyearslst.Visible = False : herdslst.Hide()
    End Sub

    ''' <summary>
    ''' Shows the yearling help text only while the pointer is over the menu item.
    ''' </summary>
    Private Sub YearlingWtsToolStripMenuItem_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles YearlingWtsToolStripMenuItem.MouseHover
        yrlnghelptxbx.Show() : yrlnghelptxbx.BringToFront()
    End Sub

    Private Sub YearlingWtsToolStripMenuItem_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles YearlingWtsToolStripMenuItem.MouseLeave
        yrlnghelptxbx.Hide()
    End Sub


    Private Sub LoadYearingwtsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadYearingwtsToolStripMenuItem.Click
        Call getYrlngfilelist()
        Yrlfrmweanlist.Hide()
        ' Sizes the list to fit every file name, plus 5 pixels, so no scrolling is needed.
        Yrlgnfileslst.Height = (Yrlgnfileslst.Items.Count * Yrlgnfileslst.ItemHeight) + 5
        Yrlgnfileslst.Visible = True : Yrlgnfileslst.BringToFront()
        Yrlngfileslbl.Show()
    End Sub
    ''' <summary>
    ''' Lists every file in the YRweights folder by name only. A leading space is added and ".wk" is
    ''' removed, so a .wk file and an extensionless file with the same base name show as the same
    ''' entry.
    ''' </summary>
    Private Sub getYrlngfilelist()
        Yrlgnfileslst.Items.Clear()
        Dim myFiles As Object
        Dim namelen As Integer
        Try
            If My.Computer.FileSystem.DirectoryExists(Custdir + "\Weights\YRweights") = False Then
                fileyearslbl.Text = "No weights on file" : fileyearslbl.Visible = False : Exit Sub
            Else
                myFiles = My.Computer.FileSystem.GetFiles(Custdir & "\Weights\YRweights")
                count = My.Computer.FileSystem.GetFiles(Custdir & "\Weights\YRweights").Count
                ' A file count of zero compares equal to Nothing, so an empty folder ends the
                ' listing with the label hidden.
                If count = Nothing Then
                    fileyearslbl.Text = "No weights on file" : fileyearslbl.Hide() : Exit Sub
                End If
            End If
            For z = 0 To count - 1
                ' The folder is listed again on each pass and indexed by z. This assumes the
                ' folder contents do not change during the loop.
                fileyears = My.Computer.FileSystem.GetFiles(Custdir & "\Weights\YRweights")(z)
                namelen = Len(fileyears)
                fileyears = " " & My.Computer.FileSystem.GetName(fileyears)
                fileyears = fileyears.Replace(".wk", "")
                Yrlgnfileslst.Items.Add(fileyears)
            Next
        Catch ex As Security.SecurityException
            MessageBox.Show("Permission to use folder is denied, your computer's system security may not allow." & ex.Message)
        Catch ex As Exception
            MessageBox.Show("Cannot Load Year list  " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Choosing an entry sets the yearling flag and either loads or deletes the chosen file,
    ''' depending on Deletfl.
    ''' </summary>
    Private Sub Yrlgnfileslst_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Yrlgnfileslst.SelectedIndexChanged
        YrlngHrd = True
        Yrlgnfileslst.Visible = False : Yrlngfileslbl.Hide()
        ' Trim removes the leading space added when the list was filled, leaving the base file
        ' name without ".wk".
        Yrngflname = Yrlgnfileslst.Text.Trim
        If Deletfl = False Then
            Call getylngworkingfile()
        Else
            Deletfile()
        End If

    End Sub

End Class
