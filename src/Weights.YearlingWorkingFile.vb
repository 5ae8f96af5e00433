' Loads a yearling weight working file into the form's calf tables and list, converts stored date
' serials to text, and shows the average weights of heifers and steers and the weigh date.
' Sortedcalf and foundcalf get identical copies of each 20-field record, and row t of both matches
' item t of Foundlist. The file name comes from Yrngflname, which must be set before loading.
' Deleting a file takes two steps: the menu handler sets Deletfl, and Deletfile removes the chosen
' file after confirmation and clears that flag.
Option Explicit On
Option Strict On
Imports System.IO
Partial Public Class Weights
    Inherits System.Windows.Forms.Form


#Region "Yearling weights"
    ''' <summary>
    ''' Reads records in order into rows 0 upward, then makes one pass over the loaded rows for
    ''' dates and averages, and finally calls calcyrlgwts once the tables are filled.
    ''' </summary>
    Private Sub getylngworkingfile()
        Try
            Dim good As Boolean = False
            Dim hfsum As Integer
            Dim hdsum As Integer
            Dim hfcount As Integer
            Dim hdcount As Integer

            t = 0
            redodate = False
            Foundlist.Items.Clear()

            ' Clears rows 0 to HDsize in all 20 columns, so a shorter file leaves no stale rows
            ' from an earlier load.
            For t = 0 To HDsize
                tempcalf(t) = ""
                For x = 0 To 19
                    foundcalf(t, x) = ""
                    Sortedcalf(t, x) = ""
                Next
            Next

            temp = Nothing
            t = 0
            filenum = FreeFile()

            ' A file saved under the bare name gets the date-correction prompt and sets good,
            ' which later triggers checkdate. Otherwise the ".wk" copy is opened with no prompt.
            If My.Computer.FileSystem.FileExists(Custdir + "\Weights\YRweights\" + Yrngflname) Then

                tempnum = MessageBox.Show(" Loading " & year & " file..If an error occurs or the information calves display for gains etc. are noticeably wrong then load file again and click 'Yes' to correct incorrect Date format", "Perform File date correction", MessageBoxButtons.YesNo, _
                MessageBoxIcon.None, MessageBoxDefaultButton.Button2)
                ' The values 7 and 6 are DialogResult.No and Yes. Button2, which is No, is the
                ' default.
                If tempnum = 7 Then redodate = False
                If tempnum = 6 Then redodate = True
                FileOpen(filenum, Custdir + "\Weights\YRweights\" + Yrngflname, OpenMode.Input)
                good = True
            Else
                FileOpen(filenum, Custdir + "\Weights\YRweights\" + Yrngflname + ".wk", OpenMode.Input)
            End If

            Try
                ' Each record is read as exactly 20 comma-delimited fields. A blank weight in
                ' field 0 becomes Nothing, so the averaging pass skips that row.
                Do Until EOF(filenum)
                    For z = 0 To 19
                        Input(filenum, temp)
                        If z = 0 And temp.Trim = "" Then
                            temp = Nothing
                        End If
                        Sortedcalf(t, z) = temp
                        foundcalf(t, z) = temp
                    Next
                    ' Because one item is added per row, item indexes equal array rows. The later
                    ' loop relies on this when it uses Items.Count as its bound.
                    Foundlist.Items.Add(Sortedcalf(t, 1) + Sortedcalf(t, 0))
                    t += 1
                Loop

            Finally
                ' The file is closed even when a read throws, before the outer Catch shows the
                ' message.
                FileClose()
            End Try

            If good = True Then
                checkdate()
            End If

            Countlbl.Text = CStr(t) + " hd"
            tempnum = 0
            hfsum = 0
            hdsum = 0
            hfcount = 0
            hdcount = 0
            For t = 0 To Foundlist.Items.Count - 1
                ' In columns 8, 13 and 17, a numeric value is an OLE Automation date serial, which
                ' is rewritten as "MMM,dd,yyyy" text. Both arrays are updated so they stay equal.
                If IsNumeric(Sortedcalf(t, 8)) Then
                    CHOAD = CDbl(Sortedcalf(t, 8))
                    Sortedcalf(t, 8) = DateTime.FromOADate(CHOAD).ToString("MMM,dd,yyyy")
                    foundcalf(t, 8) = Sortedcalf(t, 8)
                Else
                    If Len(Sortedcalf(t, 8)) > 4 Then
                        If Not IsDate(Sortedcalf(t, 8)) Then good = True
                    End If
                End If
                If IsNumeric(Sortedcalf(t, 13)) Then
                    CHOAD = CDbl(Sortedcalf(t, 13))
                    Sortedcalf(t, 13) = DateTime.FromOADate(CHOAD).ToString("MMM,dd,yyyy")
                    foundcalf(t, 13) = Sortedcalf(t, 13)
                Else
                    If Len(Sortedcalf(t, 13)) > 4 Then
                        If Not IsDate(Sortedcalf(t, 13)) Then good = True
                    End If
                End If
                If IsNumeric(Sortedcalf(t, 17)) Then
                    CHOAD = CDbl(Sortedcalf(t, 17))
                    Sortedcalf(t, 17) = DateTime.FromOADate(CHOAD).ToString("MMM,dd,yyyy")
                    foundcalf(t, 17) = Sortedcalf(t, 17)
                Else
                    If Len(Sortedcalf(t, 17)) > 4 Then
                        If Not IsDate(Sortedcalf(t, 17)) Then good = True
                    End If
                End If

                ' Only rows with a nonzero weight count. "Female" adds to the heifer totals,
                ' "Male" or "Bull" adds to the steer totals, and any other value in field 5 is
                ' ignored.
                If Sortedcalf(t, 0) <> Nothing Then
                    If Val(Sortedcalf(t, 0).Trim) <> 0 Then
                        If Sortedcalf(t, 5) = "Female" Then
                            hfsum = hfsum + CInt((Sortedcalf(t, 0)))
                            hfcount += 1
                        End If
                        If Sortedcalf(t, 5) = "Male" Or Sortedcalf(t, 5) = "Bull" Then
                            hdsum = hdsum + CInt((Sortedcalf(t, 0)))
                            hdcount += 1
                        End If
                        ' Weighday ends up as the column 17 date of the last counted row that has
                        ' one; if no row has one, it keeps its earlier value.
                        If IsDate(Sortedcalf(t, 17)) Then Weighday = CDate(CDate(Sortedcalf(t, 17)).ToString("MMM,dd,yyyy"))
                    End If
                End If
            Next

            ' Int truncates the average, so heifers of 500 and 515 give 1015/2 = 507.5, shown as
            ' 507. With no heifers, the label shows no number.
            Heiferwtlbl.Text = "Heifers Avwt  " + If(hfcount > 0, CStr(Int(hfsum / hfcount)), "")
            Steerswt.Text = "Steers Avwt  " + If(hdcount > 0, CStr(Int(hdsum / hdcount)), "")
            ' Replaces the earlier "hd" text with the final item count.
            Countlbl.Text = "total " + CStr(Foundlist.Items.Count)
            Countlbl.ForeColor = Color.Gold
            calcyrlgwts()
            ' Year 1 is the default Date, meaning no weigh date was found, so the picker keeps its
            ' current value.
            If Not Weighday.Year = 1 Then
                DateTimePicker1.Value = Weighday
                DateTimePicker1.Checked = True
                DateTimePicker1.Text = Weighday.ToString("MMM,dd,yyyy")
            End If
            WeightEntrybx.Visible = True
            Foundlist.Visible = True
            Foundlist.SelectedIndex = 0
        Catch ex As AccessViolationException
            MessageBox.Show("File could not be accessed " + ex.Message)
        Catch ex As System.Security.SecurityException
            MessageBox.Show("Permission to use folder is denied, your computer's system security may not allow." + ex.Message)
        Catch ex As Exception
            MessageBox.Show("File could processed " + ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Shows the yearling file list and sets Deletfl. Deletfile clears the flag after its attempt.
    ''' </summary>
    Private Sub DeleteYrlingwtFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteYrlingwtFileToolStripMenuItem.Click
        getYrlngfilelist()
        Yrlgnfileslst.Visible = True
        Yrngflname = Yrlgnfileslst.Text.Trim
        Yrlngfileslbl.Show()
        Deletfl = True
    End Sub
    Private Sub Deletfile()
        ' When YrlngHrd is set, the target is the named ".wk" file in the yearling folder;
        ' otherwise it is the year's weights file. Either way nothing is deleted unless the user
        ' clicks OK, which is DialogResult 1.
        If YrlngHrd Then
            Dim filepath As String = Custdir + "\Weights\YRweights\" + Yrngflname + ".wk"
            If My.Computer.FileSystem.FileExists(filepath) Then
                tempnum = MessageBox.Show("Delete " + filepath, "Delete file",
                 MessageBoxButtons.OKCancel)
                If tempnum = 1 Then
                    My.Computer.FileSystem.DeleteFile(filepath)
                End If
            End If
        Else
            Dim filepath As String = Custdir & "\Weights\" & year & "weights" & ".wk"
            If My.Computer.FileSystem.FileExists(filepath) Then
                tempnum = MessageBox.Show("Delete " & year & "weights.wk", "Delete file",
                    MessageBoxButtons.OKCancel)
                If tempnum = 1 Then
                    My.Computer.FileSystem.DeleteFile(filepath)
                End If
            End If
        End If
        ' Reset whether the file was deleted, cancelled, or missing.
        Deletfl = False
    End Sub

#End Region

    Private Sub MinzToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MinzToolStripMenuItem.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

End Class
