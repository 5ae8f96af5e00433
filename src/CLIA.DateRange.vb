' Handles the CLIA form's herd choice, date range, tag ranges, sorting, tag saving and resizing.
' One picker serves two date labels: datelbl, set by a label click, decides whether stdate or
' enddate takes the picker's value, and Dategetclvsbtn then passes Bydate to Import, which walks
' the years through FindcsvCalfdaterange. Choosing a herd resets Custdir, account and SPrem, then
' reloads Tagdir, the new tags and the RFID list in that order. SaveFiles writes tags back into
' the calf files at byte positions held in Sortedcalf. ResizeBegin must record the form's size
' before ResizeEnd can grow the panels by the difference.
Partial Public Class CLIA

    ''' <summary>
    ''' The date label clicked last, Date1lbl or Date2lbl: it takes the picker's date.
    ''' </summary>
    Dim datelbl As Label

    ''' <summary>
    ''' Reads each year of the range in turn; FindcsvCalfFiles passes over the calves born outside
    ''' stdate to enddate. The first year is always read, so an end before the start lists none.
    ''' </summary>
    Private Sub FindcsvCalfdaterange()
        yr = stdate.Year
        Do
            FindcsvCalfFiles()
            ' Each later year starts with addtolist set back to "yes", whatever FindcsvCalfFiles
            ' left in it.
            addtolist = "yes"
            yr += 1
        Loop While yr <= enddate.Year
        ' The loop leaves yr one past enddate's year, so stepping back leaves it at the last year
        ' read.
        yr -= 1
    End Sub

    ''' <summary>
    ''' Each RFID list item is "start/end". The result is "OK" when Temp3 falls in any range, else
    ''' Temp3 unchanged: with "1000/1999", "1500" gives "OK" and "2000" comes back as "2000".
    ''' </summary>
    Private Function checkRFIDlist(ByVal Temp3 As String) As String
        Dim line As String
        Dim tempz(1) As String

        For Each line In rfidlstbx.Items

            tempz = Split(line, "/")
            rfidstart = tempz(0)
            rfidend = tempz(1)
            ' Inclusive at both ends.
            If Val(Temp3) >= Val(rfidstart) And Val(Temp3) <= Val(rfidend) Then
                Temp3 = "OK"
                Return Temp3
            End If
        Next
        Return Temp3
    End Function

    ''' <summary>
    ''' Herdtags.kd, beside the first herd, holds the tag folder of each of the four herds; the
    ''' chosen herd's is Tagdir.
    ''' </summary>
    Private Sub getherdtags()
        Dim s() As String
        Try
            If My.Computer.FileSystem.FileExists(My.Settings.UserDir & "\" & My.Settings.Herdone & "\Herdtags.kd") Then
                filenum = FreeFile()
                FileOpen(filenum, My.Settings.UserDir & "\" & My.Settings.Herdone & "\Herdtags.kd", OpenMode.Input)
                Input(filenum, temp1)
                FileClose(filenum)
                ' The file is one field, split on Chr(174) into four herd entries. An empty or
                ' "none" entry leaves that herd's tgsave value as it was.
                s = Strings.Split(temp1, Chr(174))
                For h As Integer = 1 To 4
                    If s(h - 1) <> "" And s(h - 1) <> "none" Then tgsave(h) = s(h - 1)
                Next
            End If
        Catch ex As Exception
            ' FileClose with no arguments closes every open file, including one left open by a
            ' failed Input.
            FileClose()
        End Try
        ' With no herd selected (index -1), the first herd's tag folder applies. A herd with no
        ' tag folder saved uses its own Custdir.
        Tagdir = tgsave(Math.Max(Herdlist.SelectedIndex, 0) + 1)
        If Tagdir Is Nothing Then Tagdir = Custdir
    End Sub

    Private Sub playclick()
        Dim sound As New System.Media.SoundPlayer
        sound.Stream = My.Resources.staple_02
        ' WaitToComplete blocks until the sound ends, so SaveFiles' message appears after the
        ' click.
        My.Computer.Audio.Play(sound.Stream, AudioPlayMode.WaitToComplete)
    End Sub

    Private Sub Accountlbl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Accountlbl.Click
        accountnumber()
    End Sub

    Private Sub Ppremiseslbl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ppremiseslbl.Click
        Premises()
    End Sub

    Private Sub herdsbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles herdsbtn.Click
        Herdlist.Visible = True
        Herdlist.BringToFront()
    End Sub

    Private Sub Herdlist_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Herdlist.MouseLeave
        Herdlist.Visible = False
    End Sub

    ''' <summary>
    ''' The first herd sits directly under UserDir, the others under UserDir\Herdbook. Calves of
    ''' another herd may join the list only while its account and premises are the same.
    ''' </summary>
    Private Sub Herdlist_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Herdlist.SelectedIndexChanged
        ' Index 0 keeps these first-herd defaults. Taccount and TPrem hold the previous herd's
        ' values for the comparison below.
        Dim herdpath As String = "\" & My.Settings.Herdone
        Dim Taccount As String = account
        Dim TPrem As String = SPrem
        If Herdlist.SelectedIndex < 0 Then Exit Sub
        account = My.Settings.CLIAaccount
        SPrem = My.Settings.Premises
        If Herdlist.SelectedIndex = 1 Then
            herdpath = "\Herdbook\" & My.Settings.Herdtwo
            account = My.Settings.CLIAaccount2
            SPrem = My.Settings.Premises2
        End If
        If Herdlist.SelectedIndex = 2 Then
            herdpath = "\Herdbook\" & My.Settings.Herdthree
            account = My.Settings.CLIAaccount3
            SPrem = My.Settings.Premises3
        End If
        If Herdlist.SelectedIndex = 3 Then
            herdpath = "\Herdbook\" & My.Settings.Herdfour
            account = My.Settings.CLIAaccount4
            SPrem = My.Settings.Premises4
        End If
        Herdlist.Visible = False
        herdslbl.Text = Herdlist.Text
        Custdir = My.Settings.UserDir & herdpath
        ' Switching from account "A", premises "P" to a herd also set to "A" and "P" gives "ok";
        ' any difference gives "no".
        If Taccount = account And TPrem = SPrem Then Herdmatch = "ok" Else Herdmatch = "no"
        Accountlbl.Text = "Prod.Acnt# " & account
        Ppremiseslbl.Text = "ProducerPemises# " & SPrem
        ' These calls run after Custdir, account and SPrem point at the new herd, and getherdtags
        ' must come first so Tagdir is set.
        getherdtags()
        GetNewtags()
        loadrfidlist()
    End Sub

    Private Sub Date1lbl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Date1lbl.Click, Date2lbl.Click
        datelbl = sender
        ' Calling the picker handler straight away lets the clicked label take the picker's
        ' current date without the picker changing.
        DateTimePicker1_ValueChanged(sender, e)
    End Sub

    Private Sub DateTimePicker1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker1.ValueChanged
        ' Until a label has been clicked, datelbl is Nothing and picker changes set neither date.
        If datelbl Is Date1lbl Then
            stdate = DateTimePicker1.Value.Date
            Date1lbl.Text = "Start Date: " & DateTimePicker1.Text
        ElseIf datelbl Is Date2lbl Then
            enddate = DateTimePicker1.Value.Date
            Date2lbl.Text = "End Date: " & DateTimePicker1.Text
        End If
    End Sub

    Private Sub Dategetclvsbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Dategetclvsbtn.Click
        ' A date not chosen yet is the picker's own.
        If stdate = Nothing Then Date1lbl_Click(Date1lbl, e)
        ' Date1lbl_Click serves both labels, so passing Date2lbl sets enddate. datelbl is left on
        ' Date2lbl afterwards.
        If enddate = Nothing Then Date1lbl_Click(Date2lbl, e)
        Bydate = True
        Import()
    End Sub

    Private Sub Daterangeseltect_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Daterangeseltect.Enter
        RadioDtbtn.Checked = True
    End Sub

    Private Sub Datrngclosebtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Datrngclosebtn.Click
        Daterangeseltect.Visible = False
    End Sub

    Private Sub RadioDtbtn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioDtbtn.CheckedChanged, RadioYrbtn.CheckedChanged
        ' Both radio buttons raise this handler; the date panel shows only while the date option
        ' is checked.
        Bydate = RadioDtbtn.Checked
        Daterangeseltect.Visible = Bydate
    End Sub

    Private Sub RadioDtbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioDtbtn.Click
        Daterangeseltect.Visible = True
        Daterangeseltect.BringToFront()
    End Sub

    ''' <summary>
    ''' Switches between tag and birth date order and sorts the list that shows.
    ''' </summary>
    Private Sub Sortbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sortbtn.Click
        ' The button names the order now in effect. Any value other than "Tag" turns into "Tag" on
        ' the first click.
        If sortoption = "Tag" Then sortoption = "Date" Else sortoption = "Tag"
        Sortbtn.Text = "Sort by " & sortoption
        If Foundlist.Items.Count = 0 Then Exit Sub
        ' The tag entry panel showing means the tag list is the one shown; otherwise the calves
        ' read from csv files are sorted.
        If Entertgsgbx.Visible Then
            If sortoption = "Tag" Then Sorttags() Else SortbyDate()
        Else
            If sortoption = "Tag" Then Sortcsvcalves() Else SortcsvbyDate()
        End If
    End Sub

    ''' <summary>
    ''' Writes each listed calf's tag to field 10 of its calf record, at the place found when the
    ''' tags were read (column 3) in its herd's calf file (column 5).
    ''' </summary>
    Private Sub SaveFiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveFiles.Click
        Try
            For t = 0 To Taglistbx.Items.Count - 1
                ' Row t of Sortedcalf matches Taglistbx item t. A position of 0 or text that is
                ' not a number skips that calf.
                If Val(Sortedcalf(t, 3)) > 0 Then
                    temp = Mid(Sortedcalf(t, 4), 1, cf(10))
                    calffilenum = FreeFile()
                    FileOpen(calffilenum, Sortedcalf(t, 5) & "\HerdFiles\HBcalffile.kd", OpenMode.Binary)
                    ' The tag is cut to field 10's width and padded with spaces to exactly that
                    ' width, so the next field of the record stays untouched.
                    FilePut(calffilenum, temp & Space(cf(10) - Len(temp)), CLng(Sortedcalf(t, 3)))
                    FileClose(calffilenum)
                End If
            Next
            playclick()
            MessageBox.Show("CCIA#s saved to your calf files")
        Catch ex As Exception
            FileClose()
            MessageBox.Show("Unable to save the CCIA#s " & ex.Message)
        End Try
    End Sub

    Private Sub Foundlist_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Foundlist.SelectedIndexChanged
        ' A selection brings the list back in front of any panel that covered it.
        Foundlist.Visible = True
        Foundlist.BringToFront()
    End Sub

    Private Sub duplicatelst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles duplicatelst.SelectedIndexChanged
        Calfnamelbl.Text = duplicatelst.Text.Trim
        Calfnamelbl.ForeColor = Color.Red
    End Sub

    Private Sub testbox_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles testbox.MouseDoubleClick, Testbox2.MouseDoubleClick
        testbox.Visible = False
        Testbox2.Visible = False
    End Sub

    Private Sub StartHelplbl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartHelplbl.Click
        StartHelplbl.Visible = False
    End Sub

    Private Sub MinizToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MinizToolStripMenuItem.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub CLIA_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Height plus the autoscale height may not pass the working area less 50·ratioW. With a
        ' 1040 px area, ratios of 1 and a 13 px autoscale height, a form 1000 high is cut to 840.
        If (Me.Height + CInt(Me.CurrentAutoScaleDimensions.Height)) > CInt(My.Computer.Screen.WorkingArea.Height - 50 * ratioW) Then Me.Height = CInt(My.Computer.Screen.WorkingArea.Height - 200 * ratioH)
        ' A form too wide for the working area is cut to that width less 200·ratioW.
        If (Me.Width + CInt(Me.CurrentAutoScaleDimensions.Width)) > My.Computer.Screen.WorkingArea.Width Then Me.Width = CInt(My.Computer.Screen.WorkingArea.Width - 200 * ratioW)
    End Sub

    Private Sub CLIA_ResizeBegin(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeBegin
        ' This size is the baseline that ResizeEnd measures the change from.
        formwidth = Me.Width
        formheight = Me.Height
    End Sub

    ''' <summary>
    ''' The panels and their lists grow or shrink by the change since ResizeBegin.
    ''' </summary>
    Private Sub CLIA_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        ' Widening the form from 1000 to 1100 px widens each of these four controls by 100; a
        ' shrink takes the same amount off.
        For Each box As Control In New Control() {Entertgsgbx, Formfilegbx, Taglistbx, txtDocument}
            box.Width += Me.Width - formwidth
            box.Height += Me.Height - formheight
        Next
    End Sub

End Class
