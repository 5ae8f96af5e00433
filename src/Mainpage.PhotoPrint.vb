' Runs several tools on the main form, all sharing form-level fields. A photo print panel lets the
' user pick the header or footer font and a vertical offset, then prints through
' PhotoPrintDocument. A countdown alarm counts elapsed seconds in alrm against the minutes in
' timeset and plays three sounds when time is up. A gestation panel adds or subtracts 281 or 289
' days from a picked date. An RFID panel keeps tag ranges as "start/end" items, normalises numbers
' to 15 digits by country prefix, and saves them as one comma-joined string that loadrfidlist
' splits back into the list.
Option Strict Off
Option Explicit On

Imports System.Security.Permissions
Imports System.IO

Imports System.Media

Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Color
Imports System.Drawing.Printing

Partial Public Class Mainpage
    Inherits System.Windows.Forms.Form


    Private Sub PhotoPrintPreviewDialog_Load_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles PhotoPrintPreviewDialog.Load
        ' The dialog's size and position are scaled by the shared ratio factor, e.g. ratio 1.5
        ' gives a 900 by 675 window.
        PhotoPrintPreviewDialog.Height = 600 * ratio
        PhotoPrintPreviewDialog.Width = 450 * ratio
        PhotoPrintPreviewDialog.Top = 100 * ratio
        PhotoPrintPreviewDialog.Left = 400 * ratio
        ' Checking the header box runs headckbx_CheckedChanged, so the font label shows the header
        ' font when the panel opens.
        headckbx.Checked = True
        instructlbl.Visible = True
        photogroup.Visible = True
        photogroup.Enabled = True
        photogroup.BringToFront()

    End Sub

    Private Sub headertxtbx_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles headertxtbx.TextChanged

    End Sub

    Private Sub bottomtxbx_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles bottomtxbx.TextChanged

    End Sub

    Private Sub instructlbl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles instructlbl.Click
        instructlbl.Visible = False
    End Sub

    Private Sub headckbx_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles headckbx.CheckedChanged
        ' Header and footer are mutually exclusive. Unchecking footckbx here runs
        ' footckbx_CheckedChanged first, which writes the footer font into Fsizelbl; the two lines
        ' below then overwrite it, so the header font is what stays shown.
        If headckbx.CheckState = CheckState.Checked And footckbx.CheckState = CheckState.Checked Then
            footckbx.CheckState = CheckState.Unchecked
        End If
        ' The label reads like "(12) Arial" whether or not the box ended up checked.
        Fsizelbl.Text = "(" & HPhotofont.Size & ")" & " " & HPhotofont.Name
        Fsizelbl.ForeColor = HPhotocolor
    End Sub

    Private Sub footckbx_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles footckbx.CheckedChanged
        If footckbx.CheckState = CheckState.Checked And headckbx.CheckState = CheckState.Checked Then
            headckbx.CheckState = CheckState.Unchecked
        End If
        Fsizelbl.Text = "(" & FPhotofont.Size & ")" & " " & FPhotofont.Name
        Fsizelbl.ForeColor = FPhotocolor
    End Sub


    Private Sub showbtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles showbtn.Click
        instructlbl.Visible = True
        ' ShowDialog is modal, so the instruction label is hidden again only after the preview
        ' closes.
        PhotoPrintPreviewDialog.ShowDialog()
        instructlbl.Visible = False
    End Sub

    Private Sub photoprintbtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles photoprintbtn.Click
        ' Resets the shared page counter so each print job starts from the first page.
        page = 1
        ' Mono's print preview leaves its own controller on the document, which prints nothing.
        PhotoPrintDocument.PrintController = New StandardPrintController
        PhotoPrintDocument.Print()
    End Sub

    Private Sub closbtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles closbtn.Click
        photogroup.Visible = False
        photogroup.Enabled = False
        Cowphotobx.Focus()
    End Sub

    Private Sub fontlbl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles fontlbl.Click

        ' Only the checked side gets the dialog, and the two boxes are kept exclusive. On Cancel
        ' the fields keep their old font and colour, but they are still reapplied to the text box
        ' and label below.
        If headckbx.CheckState = CheckState.Checked Then
            If (photoFontDialog.ShowDialog() = DialogResult.OK) Then
                HPhotocolor = photoFontDialog.Color
                HPhotofont = photoFontDialog.Font
            End If
            headertxtbx.Font = HPhotofont
            headertxtbx.ForeColor = HPhotocolor
            Fsizelbl.Text = "(" & HPhotofont.Size & ")" & " " & HPhotofont.Name
            Fsizelbl.ForeColor = HPhotocolor
        End If

        If footckbx.CheckState = CheckState.Checked Then

            If (photoFontDialog.ShowDialog() = DialogResult.OK) Then
                FPhotocolor = photoFontDialog.Color
                FPhotofont = photoFontDialog.Font
            End If
            bottomtxbx.Font = FPhotofont
            bottomtxbx.ForeColor = FPhotocolor
            Fsizelbl.Text = "(" & FPhotofont.Size & ")" & " " & FPhotofont.Name
            Fsizelbl.ForeColor = FPhotocolor
        End If
    End Sub

    Private Sub Phscale_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Phscale.ValueChanged
        Photoy = 250
        ' The offset rises 20 units per scale step from a base of 250, e.g. Value 3 gives 250 - 60
        ' = 190. Value 0 already gives 250, so the next line changes nothing.
        Photoy = Photoy - CInt(Phscale.Value * 20)
        If Phscale.Value = 0 Then Photoy = 250
    End Sub


    Private Sub Alarm_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Alarm.Tick
        ' Each tick counts as 2 seconds of elapsed time. timeset is in minutes, so secs is the
        ' number of seconds still remaining.
        alrm = alrm + 2
        Dim min As Integer = alrm / 60      ' mins passed
        Dim secs As Integer = CInt(timeset) * 60 - alrm 'secs left
        Dim xmin As Double = secs / 60 ' mins left to go
        Dim setmin As Double
        Dim setsec As Double
        Dim disp As Double
        Dim i As Media.SoundPlayer
        ' CInt rounds to the nearest integer, so a negative fraction means the minutes were
        ' rounded up. In that case one minute is taken off before the seconds are derived.
        xmin = xmin - CInt(xmin)
        If xmin < 0 Then
            setmin = CInt(secs / 60 - 1)
            setsec = CInt(secs - setmin * 60)
            ' CInt uses banker's rounding, which can leave 90 seconds. With secs = 1770, 29.5
            ' rounds to 30, so xmin = -0.5. Then CInt(28.5) = 28 and setsec = 1770 - 1680 = 90,
            ' which this corrects to 29 min 30 sec.
            If setsec = 90 Then
                setsec = 30
                setmin = setmin + 1
            End If
        Else
            setmin = CInt(secs / 60)
            setsec = CInt(secs - setmin * 60)
        End If
        disp = (CSng(CInt(timeset) * 60) - alrm) / 60 - CInt((CSng(CInt(timeset) * 60) - alrm) / 60)
        alarmlb.ForeColor = Color.LightCyan
        alarmlb.Text = "      " & setmin & " min " & setsec & " sec"

        ' The value picker hides itself once the count passes 5 seconds, i.e. on the third tick.
        If alrm >= 5 Then alarmset.Visible = False
        ' When the count reaches zero the timer stops first, so the blocking sounds below cannot
        ' be re-entered by further ticks. Each Play call uses WaitToComplete, so the three sounds
        ' play one after another and the UI thread waits for them.
        If setmin = 0 And setsec <= 0 Then
            Alarm.Stop()
            i = New SoundPlayer
            i.Stream = My.Resources.svbeep
            My.Computer.Audio.Play(My.Resources.svbeep, AudioPlayMode.WaitToComplete)
            i.Stream = My.Resources.crows
            My.Computer.Audio.Play(My.Resources.crows, AudioPlayMode.WaitToComplete)
            i.Stream = My.Resources.cowmoo
            My.Computer.Audio.Play(My.Resources.cowmoo, AudioPlayMode.WaitToComplete)
            alarmlb.ForeColor = Color.Gold
            alarmlb.Text = "     Set Alarm"
        End If
    End Sub

    Private Sub alarmlb_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles alarmlb.Click
        ' Setting Value raises alarmset_ValueChanged, which copies it into timeset. If Value is
        ' already non-zero, timeset keeps whatever it was last set to.
        If alarmset.Value = 0 Then alarmset.Value = 30
        alrm = 0
        alarmset.Visible = True
        alarmset.BringToFront()
        Alarm.Start()
    End Sub

    Private Sub alarmset_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles alarmset.ValueChanged
        ' Changing the minutes at any time also zeroes the elapsed count, so a running countdown
        ' restarts from the new value.
        timeset = alarmset.Value
        alrm = 0
    End Sub


    'start changing yearling nav labels
    Private Sub cfyrlble_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cfyrlble.MouseEnter
        cfyrlble.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Each text label in this group turns black while the pointer is over it and returns to gold
    ''' when the pointer leaves.
    ''' </summary>
    Private Sub cfyrlble_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cfyrlble.MouseLeave
        cfyrlble.ForeColor = Color.Gold
    End Sub

    Private Sub cftaglbl_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cftaglbl.MouseEnter
        cftaglbl.ForeColor = Color.Black
    End Sub

    Private Sub cftaglbl_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cftaglbl.MouseLeave
        cftaglbl.ForeColor = Color.Gold
    End Sub

    Private Sub cfsexlbl_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cfsexlbl.MouseEnter
        cfsexlbl.ForeColor = Color.Black
    End Sub

    Private Sub cfsexlbl_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cfsexlbl.MouseLeave
        cfsexlbl.ForeColor = Color.Gold
    End Sub

    Private Sub cfdatelbl_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cfdatelbl.MouseEnter
        cfdatelbl.ForeColor = Color.Black
    End Sub

    Private Sub cfdatelbl_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cfdatelbl.MouseLeave
        cfdatelbl.ForeColor = Color.Gold
    End Sub

    Private Sub cfNDylbl_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cfNDylbl.MouseEnter
        cfNDylbl.ForeColor = Color.Black
    End Sub

    Private Sub cfNDylbl_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cfNDylbl.MouseLeave
        cfNDylbl.ForeColor = Color.Gold
    End Sub

    Private Sub cfcolorlbl_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cfcolorlbl.MouseEnter
        cfcolorlbl.ForeColor = Color.Black
    End Sub

    Private Sub cfcolorlbl_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cfcolorlbl.MouseLeave
        cfcolorlbl.ForeColor = Color.Gold
    End Sub

    Private Sub cfezelbl_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cfezelbl.MouseEnter
        cfezelbl.ForeColor = Color.Black
    End Sub

    Private Sub cfezelbl_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cfezelbl.MouseLeave
        cfezelbl.ForeColor = Color.Gold
    End Sub

    Private Sub cfsizelbl_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cfsizelbl.MouseEnter
        cfsizelbl.ForeColor = Color.Black
    End Sub

    Private Sub cfsizelbl_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cfsizelbl.MouseLeave
        cfsizelbl.ForeColor = Color.Gold
    End Sub

    Private Sub cfhornlbl_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cfhornlbl.MouseEnter
        cfhornlbl.ForeColor = Color.Black
    End Sub

    Private Sub cfhornlbl_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cfhornlbl.MouseLeave
        cfhornlbl.ForeColor = Color.Gold
    End Sub

    Private Sub cfcondlbl_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cfcondlbl.MouseEnter
        cfcondlbl.ForeColor = Color.Black
    End Sub

    Private Sub cfcondlbl_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cfcondlbl.MouseLeave
        cfcondlbl.ForeColor = Color.Gold
    End Sub

    Private Sub cfclialbl_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cfclialbl.MouseEnter
        cfclialbl.ForeColor = Color.Black
    End Sub

    Private Sub cfclialbl_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cfclialbl.MouseLeave
        cfclialbl.ForeColor = Color.Gold
    End Sub

    Private Sub cfhealthlbl_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cfhealthlbl.MouseEnter
        cfhealthlbl.ForeColor = Color.Black
    End Sub

    Private Sub cfhealthlbl_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cfhealthlbl.MouseLeave
        cfhealthlbl.ForeColor = Color.Gold
    End Sub

    Private Sub cftreatlbl_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cftreatlbl.MouseEnter
        cftreatlbl.ForeColor = Color.Black
    End Sub

    Private Sub cftreatlbl_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cftreatlbl.MouseLeave
        cftreatlbl.ForeColor = Color.Gold
    End Sub

    ''' <summary>
    ''' The plus and minus adjuster labels from here on show a white background on hover instead,
    ''' and go back to Transparent on leave.
    ''' </summary>
    Private Sub cfdatAdlbl_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cfdatAdlbl.MouseEnter
        cfdatAdlbl.BackColor = Color.White
    End Sub

    Private Sub cfdatAdlbl_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cfdatAdlbl.MouseLeave
        cfdatAdlbl.BackColor = Color.Transparent
    End Sub

    Private Sub cfdtminuslbl_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cfdtminuslbl.MouseEnter
        cfdtminuslbl.BackColor = Color.White
    End Sub

    Private Sub cfdtminuslbl_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cfdtminuslbl.MouseLeave
        cfdtminuslbl.BackColor = Color.Transparent
    End Sub

    Private Sub dayminuslbl_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles dayminuslbl.MouseEnter
        dayminuslbl.BackColor = Color.White
    End Sub

    Private Sub dayminuslbl_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles dayminuslbl.MouseLeave
        dayminuslbl.BackColor = Color.Transparent
    End Sub
    Private Sub Cdaypluslbl_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cdaypluslbl.MouseEnter
        Cdaypluslbl.BackColor = Color.White
    End Sub

    Private Sub Cdaypluslbl_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cdaypluslbl.MouseLeave
        Cdaypluslbl.BackColor = Color.Transparent
    End Sub

    Private Sub Cyrminulbl_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cyrminulbl.MouseEnter
        Cyrminulbl.BackColor = Color.White
    End Sub

    Private Sub Cyrminulbl_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cyrminulbl.MouseLeave
        Cyrminulbl.BackColor = Color.Transparent
    End Sub

    Private Sub cyrpluslbl_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cyrpluslbl.MouseEnter
        cyrpluslbl.BackColor = Color.White
    End Sub

    Private Sub cyrpluslbl_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cyrpluslbl.MouseLeave
        cyrpluslbl.BackColor = Color.Transparent
    End Sub

    Private Sub cftgminuslbl_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cftgminuslbl.MouseEnter
        cftgminuslbl.BackColor = Color.White
    End Sub

    Private Sub cftgminuslbl_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cftgminuslbl.MouseLeave
        cftgminuslbl.BackColor = Color.Transparent
    End Sub

    Private Sub cftgpluslbl_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cftgpluslbl.MouseEnter
        cftgpluslbl.BackColor = Color.White
    End Sub

    Private Sub cftgpluslbl_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cftgpluslbl.MouseLeave
        cftgpluslbl.BackColor = Color.Transparent
    End Sub

    Private Sub cfcliaminuslbl_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cfcliaminuslbl.MouseEnter
        cfcliaminuslbl.BackColor = Color.White
    End Sub

    Private Sub cfcliaminuslbl_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cfcliaminuslbl.MouseLeave
        cfcliaminuslbl.BackColor = Color.Transparent
    End Sub

    Private Sub cfcliapluslbl_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cfcliapluslbl.MouseEnter
        cfcliapluslbl.BackColor = Color.White
    End Sub

    Private Sub cfcliapluslbl_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cfcliapluslbl.MouseLeave
        cfcliapluslbl.BackColor = Color.Transparent
    End Sub

    ' end changing yearling nav labels

    'center screen
    Private Sub Mainpage_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Resize fires repeatedly while the window is being sized, so the form re-centres
        ' continuously; ResizeEnd centres it once more when sizing stops.
        CenterToScreen()
    End Sub


    Private Sub Mainpage_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        CenterToScreen()
    End Sub

    Private Sub Gestatelbl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Gestatelbl.Click
        GestPnl.Show()
        GestPnl.BringToFront()
        ' Setting Checked in code raises CheckedChanged, not Click, so this selects the forward
        ' mode without running RadioButton3_Click's date reset.
        RadioButton3.Checked = True
        RadioButton4.Checked = False
    End Sub

    Private Sub RadioButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton1.Click
        RadioButton1.Checked = True
        RadioButton2.Checked = False
        ' The two buttons choose the gestation length (281 or 289 days). The result is recomputed
        ' straight away from the current bdate.
        getborndate()
    End Sub
    Private Sub RadioButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton2.Click
        RadioButton2.Checked = True
        RadioButton1.Checked = False
        getborndate()
    End Sub
    Private Sub RadioButton3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton3.Click
        RadioButton3.Checked = True
        RadioButton4.Checked = False
        ' Moving the picker raises DateTimePicker1_ValueChanged, which stores bdate and recomputes
        ' the label. The default here is one year back from today.
        DateTimePicker1.Value = Date.Today.AddYears(-1)
    End Sub
    Private Sub RadioButton4_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton4.Click
        RadioButton4.Checked = True
        RadioButton3.Checked = False
        DateTimePicker1.Value = Date.Today
    End Sub
    Private Sub getborndate()
        ' RadioButton4 switches to backward mode, so the picked date is treated as the birth and
        ' the breeding date is derived instead.
        If RadioButton4.Checked = True Then
            getbreddate()
            Exit Sub
        Else

            ' If neither length button is checked, gdays keeps its previous value. For example,
            ' with RadioButton1 the result is 281 days after bdate, shown as "MMM dd yyyy".
            If RadioButton1.Checked = True Then gdays = 281
            If RadioButton2.Checked = True Then gdays = 289
            gdate = bdate.AddDays(gdays)
            temp = Format(gdate, "MMM dd yyyy")
            Bdatelbl.Text = "Expected Date of birth: " & temp
        End If
    End Sub
    Private Sub getbreddate()
        ' Same lengths as getborndate but negated, so AddDays moves 281 or 289 days before bdate.
        If RadioButton1.Checked = True Then gdays = -281
        If RadioButton2.Checked = True Then gdays = -289
        gdate = bdate.AddDays(gdays)
        temp = Format(gdate, "MMM dd yyyy")
        Bdatelbl.Text = "Approximated Date bred: " & temp
    End Sub

    Private Sub gestcloselbl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gestcloselbl.Click
        GestPnl.Hide()
    End Sub

    Private Sub DateTimePicker1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateTimePicker1.ValueChanged
        bdate = DateTimePicker1.Value
        getborndate()

    End Sub

    Private Sub RFIDentry_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RFIDentry.Click
        rfidnumtx.Show()
        ' The list is reloaded from the file on every open, so it always reflects what was last
        ' saved.
        loadrfidlist()
    End Sub
    Private Function checkRFIDlist(ByVal Temp3 As String) As String
        Dim line As String
        Dim tempz(1) As String

        ' Each item must be in "start/end" form, as written by rfidsavebtn_Click and loadrfidlist.
        ' Splitting also overwrites the shared rfidstart and rfidend fields.
        For Each line In rfidlstbx.Items

            tempz = Split(line, "/")
            rfidstart = tempz(0)
            rfidend = tempz(1)
            ' Val compares the numbers as Double. 15-digit tags are below 2^53, so they compare
            ' exactly. The function returns "OK" on the first range that contains the number;
            ' otherwise it returns the input unchanged.
            If Val(Temp3) >= Val(rfidstart) And Val(Temp3) <= Val(rfidend) Then
                Temp3 = "OK"
                Return Temp3
            End If
        Next
        Return Temp3
    End Function

    Private Sub rfidsavebtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rfidsavebtn.Click
        If Not IsNumeric(rfidstnumtx.Text) Then Exit Sub
        ' rfidstart already holds the text from rfidstnumtx via its TextChanged handler. checkrfid
        ' returns "0" to reject a number, and that aborts the save.
        Temp3 = rfidstart
        Temp3 = checkrfid(Temp3)
        If Temp3 = "0" Then Exit Sub
        rfidstart = Temp3
        ' The end is recomputed from the normalised start. For example, with prefix 840, start
        ' 123456789 becomes 840000123456789, and a count of 100 gives an end of 840000123456888.
        If IsNumeric(rfidperbgtxbx.Text) Then rfidend = (CLng(rfidperbgtxbx.Text) - 1 + CLng(rfidstart)).ToString
        Temp3 = rfidend
        Temp3 = checkrfid(Temp3)
        If Temp3 = "0" Then Exit Sub
        rfidend = Temp3
        rfidlstbx.Items.Add(rfidstart & "/" & rfidend)
        Dim line As String
        temp = ""
        ' Every item is joined with a trailing comma. Write wraps the string in quotes;
        ' loadrfidlist strips the quotes and skips the empty entry left by the last comma.
        For Each line In rfidlstbx.Items

            temp = temp & line.ToString & ","
        Next

        filenum = FreeFile()
        FileOpen(filenum, Home & "\RFID.kd", OpenMode.Output)
        Write(filenum, temp)
        FileClose()
    End Sub

    Private Function checkrfid(ByVal temp3 As String) As String
        checkrfid = temp3
        temp = My.Settings.RDFnum
        ' Traced case by case, the Xor chain is False for "124", "other" and "840", and True for
        ' any other prefix. So only those other prefixes reach this step, and only when the number
        ' is not already 15 long.
        If (temp = "124" Xor temp = "other" Xor temp <> "840") And Len(checkrfid) <> 15 Then  'not US or Holland or other countries then assume Cannada format else other format for each country
            ' The length checked is that of the number passed in plus the prefix.
            If Len(checkrfid & temp) = 15 Then
                checkrfid = My.Settings.RDFnum & checkrfid
            Else
                MessageBox.Show("your country prefex + the number you entered for the calf must add up to 15 digits-check your numbers-Your Prefex is set at " & temp & "/" & Len(temp) & " your number has " & Len(checkrfid) & "  total is " & Len(checkrfid) + Len(temp))
                temp3 = "0"
                Return temp3
            End If

        End If
        ' Numbers of 8 digits or fewer, and lengths that no branch below handles, are returned
        ' unchanged.
        If Len(checkrfid) > 8 Then

            If checkrfid <> "" And Len(checkrfid) >= 9 And My.Settings.RDFnum = "124" Then
                ' With prefix 124, only a 9-digit number is rebuilt, as 124 + 000 + the 9 digits,
                ' giving 15 characters. Longer input is left as it was.
                temp1 = Mid(checkrfid, Len(checkrfid) - 8, 9)    'get number part of new rfid exp 0562553333 or 00162553333 get last 9 digits 
                If Len(checkrfid) = 9 Then checkrfid = My.Settings.RDFnum & "000" & temp1

            End If
            If checkrfid <> "" And Len(checkrfid) >= 9 And My.Settings.RDFnum = "840" Then ' if US the # is 15 long with 0 after the country code exp 840 000 123456789
                ' With prefix 840, a 10-digit number becomes 840 + 00 + number and a 9-digit
                ' number becomes 840 + 000 + number. Either way the result is 15 characters.
                If Len(checkrfid) = 10 Then
                    temp1 = Mid(checkrfid, Len(checkrfid) - 9, 10)    'get number part of new rfid exp 0562553333 or 00162553333 get last 10 digits 
                    If Len(temp1) = 10 Then checkrfid = My.Settings.RDFnum & "00" & temp1
                ElseIf Len(checkrfid) = 9 Then
                    temp1 = Mid(checkrfid, Len(checkrfid) - 8, 9)
                    If Len(temp1) = 9 Then checkrfid = My.Settings.RDFnum & "000" & temp1
                End If

            End If

        End If
        temp3 = checkrfid
        Return temp3
    End Function
    Private Sub rfiddeltbtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rfiddeltbtn.Click

        Dim line As String
        ' After removing the selected range, the remaining items are rewritten in the same quoted,
        ' comma-joined form that loadrfidlist reads.
        rfidlstbx.Items.Remove(rfidlstbx.SelectedItem)
        GC.Collect()
        temp = ""
        For Each line In rfidlstbx.Items

            temp = temp & line.ToString & ","

        Next

        filenum = FreeFile()
        ' This save writes under Custdir, while loadrfidlist and rfidsavebtn_Click use Home.
        FileOpen(filenum, Custdir & "\RFID.kd", OpenMode.Output)
        Write(filenum, temp)
        FileClose()
    End Sub

    Private Sub rfidstnumtx_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rfidstnumtx.TextChanged
        ' Non-numeric text is cleared. rfidstart then keeps the last numeric value entered.
        If IsNumeric(rfidstnumtx.Text) Then
            rfidstart = rfidstnumtx.Text
        Else
            rfidstnumtx.Text = ""
        End If

    End Sub

    Private Sub rfidperbgtxbx_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rfidperbgtxbx.TextChanged
        ' The count includes the start tag, so start 1000 with 25 tags gives an end of 1024. CLng
        ' needs rfidstart to already hold a number.
        If IsNumeric(rfidperbgtxbx.Text) Then rfidend = (CLng(rfidperbgtxbx.Text) - 1 + CLng(rfidstart)).ToString

    End Sub
    Private Sub rfidlstbx_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rfidlstbx.SelectedIndexChanged
        rfiddeltbtn.Show()
    End Sub

    Private Sub loadrfidlist()
        rfidlstbx.Items.Clear()
        temp = ""
        If My.Computer.FileSystem.FileExists(Home & "\RFID.kd") Then
            temp = My.Computer.FileSystem.ReadAllText(Home & "\RFID.kd")
            ' Trimming the quote characters undoes what Write added. Each piece is trimmed again
            ' because the comma split leaves quotes on the inner entries.
            temp = temp.Trim(""""c)
            FileClose()
            Dim tempx() As String = Split(temp, ",")
            For z = 0 To tempx.Length - 1
                tempx(z) = tempx(z).Trim(""""c)

                ' Empty entries (such as the one after the trailing comma) and duplicate ranges
                ' are skipped.
                If tempx(z).Trim(""""c) <> "" And Not rfidlstbx.Items.Contains(tempx(z)) Then rfidlstbx.Items.Add(tempx(z).Trim(""""c))
            Next
        End If


        ' The flag is only ever set True here; an empty or missing file leaves it unchanged.
        If rfidlstbx.Items.Count > 0 Then RFIDList = True
    End Sub


    Private Sub rfidclose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rfidclose.Click
        rfidnumtx.Hide()
    End Sub
End Class
