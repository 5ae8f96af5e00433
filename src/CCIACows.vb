''' <summary>
''' Lets the user pick cows from one or more herds stored in fixed-width binary files, give each one
''' an RFID/CCIA tag number, write those tags back into the herd's cow records, and export a
''' birthdate CSV. Selecting a herd in Herdslst sets Custdir, account and SPrem, then getherdsz and
''' getcowdir fill Herdlistbx with lines of the form "name, year, month/day, tag, sex, herd index".
''' Clicking a line moves it to Selectedlstbx, where enterbtn, datebtn and the bull panel (bpanel)
''' rewrite single fields of those lines. Savebtn validates every selected line, then savetoherd and
''' putcowrecord write each tag into field 9 of the matching cow record; Fileforslctedbtn runs
''' checkdata and createcsvfile. Most working values (temp, L, x, line, count, cwsplit and the file
''' numbers) are class fields shared between methods, so any call can overwrite a value its caller
''' is still using.
''' </summary>
Public Class CCIACows
    ''' <summary>
    ''' temp is shared scratch space and a return channel: checkdata reports failure by leaving
    ''' "nodate" in it. out is "no" while a directory scan runs and "none" once the "#" end marker
    ''' is read; saveds collects "name," for each cow written during one save.
    ''' </summary>
    Dim Custdir, Locat, temp, out, here, cull, header, Printtemp, file1, account, saveds, Herdmatch, temp4, Cowname, CCIATag, tempmonth As String
    ''' <summary>
    ''' Slots 1 to 4 hold the four 16-byte fields of the directory entry being read: name, record
    ''' number, an unused field and the status; slot 0 is never used.
    ''' </summary>
    Dim cwdir(4) As String
    ''' <summary>
    ''' Slots 1 to 26 hold the trimmed fields of the last cow record read by getcowrecord, in the
    ''' same order as the cw widths.
    ''' </summary>
    Dim cow(26) As String
    ''' <summary>
    ''' Rows are indexed by the Selectedlstbx position; getherdsz redimensions it, which clears it,
    ''' when the stored herd size grows. createcsvfile fills only columns 1, 2 and 4.
    ''' </summary>
    Dim listcow(My.Settings.Numhead, 4) As String
    Dim Rheader, Evdate As String
    Dim yr As Integer
    Dim ratio, ratioW, ratioH As Double
    Dim temp2, temp1, sex, SPrem As String
    Dim tgsave(4) As String
    Dim Tagdir, Saving As String
    Dim tempdate As Date
    ''' <summary>
    ''' Holds the parts of one list line after splitting on ", ": 0 name, 1 year, 2 month/day, 3
    ''' tag, 4 sex, 5 herd index (empty for cows added from the bull panel).
    ''' </summary>
    Dim cwsplit(5) As String
    ''' <summary>
    ''' Byte width of each of the 26 cow-record fields, set in Load; index 0 is unused.
    ''' </summary>
    Dim cw(26) As Integer
    ''' <summary>
    ''' L is the current Selectedlstbx index and is shared: datebtn sets it and datetocowline reads
    ''' it later from the date picker event.
    ''' </summary>
    Dim tempnum, filenum, all, L, selected, T, z, herds, lastload, x, y, tg, count, line As Integer
    Dim herdnumber, dirfilenum, cowfilenum As Integer
    Public Sub ResizeControls()
        ratio = 1
        ratioH = 0
        ratioW = 0
        Dim FontOld, FontNew As Single
        Dim aFontTemp As Font
        Dim szW, szH As Integer
        Dim i, cntrcells As Int32
        Dim tmpX, tmpW, tmpY, tmpH As Integer
        Dim iControlCount As Integer
        ' Sizes the form to the screen's working area less a margin, scales every control by the
        ' same factor and shrinks fonts when that factor is below 1.
        szW = My.Computer.Screen.WorkingArea.Width
        szH = My.Computer.Screen.WorkingArea.Height
        ' The margin is 150/1280 of the width and 100/770 of the height; on a 1280 x 770 working
        ' area that leaves 1130 x 670 for the form.
        tmpW = szW * 150 / 1280
        tmpH = szH * 100 / 770
        tmpY = szH - tmpH
        tmpX = szW - tmpW
        tmpY = szH - tmpH
        tmpX = szW - tmpW
        ' Both ratios are rounded to two decimals. With Load's 800 x 600 form on a 1280 x 770
        ' area: 670/600 gives 1.12 and 1130/800 gives 1.41.
        ratioH = CInt(tmpY / Me.Height * 100) / 100
        ratioW = CInt(tmpX / Me.Width * 100) / 100
        ' The smaller ratio is used so the form fits both ways and keeps its shape; in the example
        ' above ratio becomes 1.12.
        If ratioH >= ratioW Then
            ratio = ratioW
        Else
            ratio = ratioH
        End If
        ' The form is resized before the controls, and CenterToParent then centres it with its new
        ' size.
        Me.Width = (Me.Width * ratio)
        Me.Height = (Me.Height * ratio)
        CenterToParent()
        cntrcells = Me.Controls.Count - 1
        With Me.Controls
            ' Me.Controls holds only the form's direct children, so each one's size and position
            ' are multiplied by ratio; fonts change only when ratio is below 1, never when it
            ' grows.
            For i = 0 To cntrcells
                Me.Controls(i).Width = (Me.Controls(i).Width * ratio)
                Me.Controls(i).Height = (Me.Controls(i).Height * ratio)
                Me.Controls(i).Left = (Me.Controls(i).Left * ratio)
                Me.Controls(i).Top = (Me.Controls(i).Top * ratio)

                If ratio < 1 Then
                    temp = Me.Controls(i).Name
                    FontOld = Me.Controls(i).Font.Size
                    ' The new size is rounded to one decimal; an 8.25 point font at ratio 0.8
                    ' becomes 6.6 points.
                    FontNew = CInt(FontOld * ratio * 10) / 10
                    aFontTemp = New Font("Microsoft Sans Serif", FontNew) 'This directly modifies the font sizes of the applicable controls.
                    Me.Controls(i).Font = aFontTemp
                End If
            Next
        End With
        '
        If ratio < 1 Then
            ' The controls inside bpanel are not in Me.Controls, so they are scaled here with the
            ' same rules, but only when the form shrinks.
            iControlCount = bpanel.Controls.Count - 1
            For i = 0 To iControlCount
                bpanel.Controls(i).Width = (bpanel.Controls(i).Width * ratio)
                bpanel.Controls(i).Height = (bpanel.Controls(i).Height * ratio)
                bpanel.Controls(i).Left = (bpanel.Controls(i).Left * ratio)
                bpanel.Controls(i).Top = (bpanel.Controls(i).Top * ratio)

                If ratio < 1 Then
                    temp = bpanel.Controls(i).Name
                    FontOld = bpanel.Controls(i).Font.Size
                    FontNew = CInt(FontOld * ratio * 10) / 10
                    aFontTemp = New Font("Microsoft Sans Serif", FontNew) 'This directly modifies the font sizes of the applicable controls.
                    bpanel.Controls(i).Font = aFontTemp
                End If
            Next
        End If
        '
    End Sub
    Private Sub CCIACows_Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A fixed 800 x 600 start size gives ResizeControls a known base, so the scale depends
        ' only on the screen.
        Me.Height = 600
        Me.Width = 800
        ResizeControls()
        CenterToParent()
        '

        cw(1) = 15 'RFID# 
        ' These widths define the 522-byte cow record: the 26 widths add up to 522, and fields 1
        ' to 8 add up to 96, which is the offset putcowrecord uses for field 9.
        cw(2) = 4  'year born
        cw(3) = 12 'day month born
        cw(4) = 25 'name
        cw(5) = 15 'Old Tag#
        cw(6) = 7  'Prefex
        cw(7) = 6
        cw(8) = 12
        cw(9) = 16 'new Tag CCIA#
        cw(10) = 50
        cw(11) = 100
        cw(12) = 10
        cw(13) = 10
        cw(14) = 5
        cw(15) = 10  'cow record spacer
        cw(16) = 10
        cw(17) = 15
        cw(18) = 10
        cw(19) = 10
        cw(20) = 10
        cw(21) = 6
        cw(22) = 120
        cw(23) = 4
        cw(24) = 10
        cw(25) = 15
        cw(26) = 15 'cow record spacer
        '
        Custdir = My.Settings.UserDir & "\" & My.Settings.Herdone
        hdlbl.Text = My.Settings.Herdone
        ' Reads FileSize.kd first so Herdsize, which bounds the directory scan, is current before
        ' any cow is loaded.
        getherdsz()

        account = My.Settings.CLIAaccount

        SPrem = My.Settings.Premises
        '
        Herdslst.Items.Add(My.Settings.Herdone)
        ' A herd slot whose setting is "none" is empty and is not offered in Herdslst.
        If My.Settings.Herdtwo <> "none" Then
            Herdslst.Items.Add(My.Settings.Herdtwo)
        End If
        If My.Settings.Herdthree <> "none" Then
            Herdslst.Items.Add(My.Settings.Herdthree)
        End If
        If My.Settings.Herdfour <> "none" Then
            Herdslst.Items.Add(My.Settings.Herdfour)
        End If
        herds = Herdslst.Items.Count
        ' Saving must be "no" before the next line, because setting SelectedIndex fires
        ' Herdslst_SelectedIndexChanged, which loads the herd only when Saving is "no".
        Saving = "no"
        Herdslst.SelectedIndex = 0

        yr = Date.Now.Year
        account = My.Settings.CLIAaccount
        SPrem = My.Settings.Premises
        '
        Premiseslbl.Text = "Prod.Premise# " & SPrem
        Accountlbl.Text = "Prod.Acnt# " & account
        ' Pressing Enter in the form clicks enterbtn, so a tag can be typed and confirmed from the
        ' keyboard.
        AcceptButton = enterbtn
        bpanel.Visible = False
        copytxbx.Visible = False
        clipbrdlbl.Visible = False
        DateTimePicker1.Visible = False
        ' The herd picker appears only with more than one herd; restoring holddir fires the change
        ' handler again and loads that herd.
        If herds > 1 Then
            Herdsbtn.Visible = True
            hdlbl.Visible = True
            Herdslst.SelectedIndex = My.Settings.holddir
        End If
    End Sub
    ''' <summary>
    ''' Lists every ACTIVE cow of the current herd: it walks the 64-byte directory entries in
    ''' HBcowdir.kd and, for each active one, reads that cow's record from HBCows.kd.
    ''' </summary>
    Public Sub getcowdir()
        '
        Herdlistbx.Items.Clear()
        Try
            ' Both files stay open for the whole scan because getcowrecord reads through
            ' cowfilenum.
            dirfilenum = FreeFile()
            FileOpen(dirfilenum, Custdir & "\HerdFiles\HBcowdir.kd", OpenMode.Binary)
            cowfilenum = FreeFile()
            FileOpen(cowfilenum, Custdir & "\HerdFiles\HBCows.kd", OpenMode.Binary)
            Herdlistbx.Items.Clear()
            out = "no"
            temp = ""
            tg = 0
            ' getcowrecord reads the record at herdnumber with its own index, so this loop goes on
            ' to the next directory entry. At most Herdsize + 1 entries are read; a "#" field ends
            ' the scan sooner.
            For tg = 0 To My.Settings.Herdsize
                count = 0
                For x = 1 To 4
                    ' Binary FileGet positions start at 1, so field n of entry tg starts at tg*64
                    ' + 16*(n-1) + 1; entry 2, field 3 starts at byte 161.
                    line = (tg * 64) + count + 1
                    ' In binary mode FileGet reads as many bytes as the string is long, so
                    ' presetting 16 spaces reads exactly one field.
                    temp = New String(" ", 16)
                    FileGet(dirfilenum, temp, line)
                    temp = temp.Trim
                    ' A "#" field marks the end of the directory. FileClose with no arguments
                    ' closes every open file, and the count labels are updated here because Exit
                    ' Sub skips the code after the loop.
                    If temp = "#" Then
                        out = "none"
                        FileClose()
                        herdcountlbl.Text = CStr(Herdlistbx.Items.Count)
                        Selcountlbl.Text = CStr(Selectedlstbx.Items.Count)
                        Exit Sub
                    Else
                        cwdir(x) = temp
                        count = count + 16
                    End If
                Next
                Cowname = cwdir(1).Trim
                ' The record number must be numeric; CInt throws otherwise, and the Catch below
                ' reports it and closes the files.
                herdnumber = CInt(cwdir(2))
                cull = cwdir(4).Trim
                '
                If out = "no" And cull.ToUpper = "ACTIVE" Then
                    Call getcowrecord()
                    '
                    temp = Cowname & ", " & cow(2) & ", " & cow(3) & ", " & cow(9) & ", F, " & (Herdslst.SelectedIndex)
                    Herdlistbx.Items.Add(temp)
                End If
            Next
            '

            FileClose()
            ' lastload keeps the herd index of the last scan that ran to the end of the loop with
            ' at least one cow listed.
            If Herdlistbx.Items.Count > 0 Then lastload = Herdslst.SelectedIndex
        Catch ex As Exception
            MessageBox.Show("An Error has occured while loading Cow files files---Please Inform Alex- " & ex.Message)
            FileClose()
        End Try
    End Sub
    ''' <summary>
    ''' Reads the 26 fields of record herdnumber from HBCows.kd into cow, one width at a time; the
    ''' caller must have opened cowfilenum and set herdnumber.
    ''' </summary>
    Public Sub getcowrecord()
        '
        Try
            count = 0
            Dim tg As Integer = herdnumber
            For x = 1 To 26
                ' Records are 522 bytes long, so field x starts at herdnumber*522 plus the widths
                ' before it plus 1; the name field of record 3 starts at 1566 + 31 + 1 = 1598.
                line = (tg * 522) + count + 1
                temp = New String(" ", cw(x))
                FileGet(cowfilenum, temp, line)
                ' count carries the running offset; it starts at 0 for each record.
                count = count + cw(x)
                cow(x) = temp.Trim
            Next
        Catch ex As Exception
            MessageBox.Show("Error getting cow's record--Please inform developer- " & ex.Message)
            FileClose()
        End Try

    End Sub
    Private Sub playclick()
        ' The sound plays with WaitToComplete, so the form does not respond until it ends.
        Dim player As New Media.SoundPlayer
        player.Stream = My.Resources.staple_02
        My.Computer.Audio.Play(player.Stream, AudioPlayMode.WaitToComplete)
    End Sub
    Private Sub CowCCIAhlpbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CowCCIAhlpbtn.Click
        '
        Cowcciahelptx.Visible = True
        Cowcciahelptx.BringToFront()
        ' The help box is given fixed bounds in unscaled pixels each time it is shown; clicking it
        ' hides it again.
        Cowcciahelptx.SetBounds(100, 20, 535, 385)
        '
    End Sub
    Private Sub Cowcciahelptx_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Cowcciahelptx.MouseClick
        '
        Cowcciahelptx.Visible = False
        '
    End Sub
    Private Sub Savebtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Savebtn.Click

        ' Every selected line is checked before any file is opened, so one bad tag stops the whole
        ' save and leaves that line selected.
        For L = 0 To Selectedlstbx.Items.Count - 1
            Selectedlstbx.SelectedIndex = L
            '
            '
            cwsplit = Split(Selectedlstbx.Text, ", ")
            Cowname = cwsplit(0)
            '
            If cwsplit(3) = "" Or Len(cwsplit(3)) < 9 Then
                introlbl.Visible = True
                MessageBox.Show(Cowname & "'s  RFID# must have at least 9 digits to be valid--fix and retry")
                Selectedlstbx.SelectedIndex = L
                Exit Sub
            End If
            ' A tag that starts with the RDFnum prefix must be at least 15 characters, the length
            ' enterbtn produces: a 3-character prefix, "000" and 9 digits.
            If Len(cwsplit(3)) < 15 And Mid(cwsplit(3), 1, 3) = My.Settings.RDFnum Then
                introlbl.Visible = True
                MessageBox.Show(Cowname & "'s RFID# must have at least 15 digits to be valid when prefexed by " & My.Settings.RDFnum & " --fix and retry")
                Selectedlstbx.SelectedIndex = L
                Exit Sub
            End If
        Next
        '
        Saving = "yes"
        Try
            saveds = ""
            dirfilenum = FreeFile()
            FileOpen(dirfilenum, Custdir & "\HerdFiles\HBcowdir.kd", OpenMode.Binary)
            cowfilenum = FreeFile()
            FileOpen(cowfilenum, Custdir & "\HerdFiles\HBCows.kd", OpenMode.Binary)
            For T = 0 To Selectedlstbx.Items.Count - 1
                Selectedlstbx.SelectedIndex = T
                cwsplit = Split(Selectedlstbx.Text, ", ")
                Cowname = cwsplit(0)
                '
                If cwsplit(5) <> "" Then
                    ' When a line belongs to another herd, all files are closed and Herdslst is
                    ' switched; its handler sets Custdir to that herd's folder before both files
                    ' are reopened there.
                    If Val(CInt(cwsplit(5))) <> Herdslst.SelectedIndex Then
                        FileClose()
                        Herdslst.SelectedIndex = cwsplit(5)
                        dirfilenum = FreeFile()
                        FileOpen(dirfilenum, Custdir & "\HerdFiles\HBcowdir.kd", OpenMode.Binary)
                        cowfilenum = FreeFile()
                        FileOpen(cowfilenum, Custdir & "\HerdFiles\HBCows.kd", OpenMode.Binary)
                    End If
                    ' Lines with an empty herd index, which come from the bull panel, skip this
                    ' write and fall through to the copy box below.
                    Call savetoherd()
                End If
                ' A cow whose name was not written to any record is added once to copytxbx so the
                ' user can copy it by hand. The test is a substring search of saveds and of the
                ' box's text.
                If Not saveds.Contains(Cowname) Then
                    If Not copytxbx.Text.Contains(Cowname) Then
                        copytxbx.Text &= Selectedlstbx.Text & vbCrLf
                        copytxbx.Visible = True
                    End If
                End If
            Next
            ' Closes all files, including the reopened pair of whichever herd was used last.
            FileClose()
            If copytxbx.Text <> "" Then clipbrdlbl.Visible = True
            Savebtn.Text = "Done"
            Saving = "no"
            playclick()
        Catch ex As Exception
            MessageBox.Show("error -can't continue--ending task" & ex.Message)
            FileClose()
        End Try
    End Sub
    '
    Private Sub savetoherd()
        out = "no"
        temp = ""
        tg = 0
        ' Every directory entry with this name gets the tag, not just the first. putcowrecord keeps
        ' its own record index, so the scan goes on to the next entry.
        For tg = 0 To My.Settings.Herdsize
            count = 0
            For x = 1 To 4
                line = (tg * 64) + count + 1
                temp = New String(" ", 16)
                ' Same 64-byte entry layout as in getcowdir, but status is not checked, so
                ' inactive entries with this name get the tag too.
                FileGet(dirfilenum, temp, line)
                temp = temp.Trim
                If temp = "#" Then
                    out = "none"
                    ' The files are left open here because Savebtn closes them after its loop.
                    Exit Sub
                Else
                    cwdir(x) = temp
                    count = count + 16
                End If
            Next
            '
            If Cowname = cwdir(1).Trim Then
                herdnumber = CInt(cwdir(2))
                CCIATag = cwsplit(3)
                '
                Call putcowrecord()
                saveds &= Cowname & ","
            End If
            If out = "none" Then Exit Sub
        Next
    End Sub
    ''' <summary>
    ''' Overwrites field 9 of record herdnumber with CCIATag padded to 16 bytes; it relies on cwdir,
    ''' herdnumber and cowfilenum set by savetoherd and Savebtn.
    ''' </summary>
    Private Sub putcowrecord()
        Try
            ' Rejects an empty name, a name that differs from the current directory entry, and a
            ' negative record number.
            If Cowname = "" Or Cowname <> cwdir(1) Or herdnumber < 0 Then
                MessageBox.Show("Have a bad Cowname or filenumber --Can't save")
            Else
                '
                Dim tg As Integer = herdnumber
                ' 96 is the combined width of fields 1 to 8, so this is the first byte of field 9;
                ' for record 3 that is 3*522 + 96 + 1 = 1663.
                line = (tg * 522) + 96 + 1
                temp = New String(" ", cw(x))
                FileGet(cowfilenum, temp, line)
                ' Padding keeps the other fields in place. A tag longer than 16 characters makes
                ' the space count negative, which throws and lands in the Catch, so nothing is
                ' written.
                temp = CCIATag & New String(" ", cw(9) - Len(CCIATag))
                FilePut(cowfilenum, temp, line)
            End If
        Catch ex As Exception
            MessageBox.Show("error while saving cow record" & ex.Message)
            Exit Sub
        End Try
    End Sub
    Private Sub CCIAtxbx_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CCIAtxbx.MouseClick
        CCIAtxbx.ForeColor = Color.DarkGreen
    End Sub
    ''' <summary>
    ''' Keeps the tag box numeric: when CLng fails, the last character is dropped. That assignment
    ''' raises TextChanged again, so "1a2" becomes "1a" and then "1".
    ''' </summary>
    Private Sub CCIAtxbx_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CCIAtxbx.TextChanged
        Dim tempnum As Long
        If CCIAtxbx.Text = "" Or CCIAtxbx.Text = Nothing Then Exit Sub
        Try
            tempnum = CLng(CCIAtxbx.Text)
        Catch ex As Exception
            CCIAtxbx.Text = Mid(CCIAtxbx.Text, 1, (Len(CCIAtxbx.Text) - 1))
            CCIAtxbx.ForeColor = Color.Blue
        End Try
    End Sub
    Private Sub enterbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles enterbtn.Click
        '
        If Selectedlstbx.SelectedIndex < 0 And Selectedlstbx.Items.Count > 0 Then
            Selectedlstbx.SelectedIndex = 0
        ElseIf Selectedlstbx.Items.Count = 0 Then
            Exit Sub
        End If
        Selectedlstbx.ForeColor = Color.Gold
        If CCIAtxbx.Text = "" Then Exit Sub
        Dim clean As String
        ' When RDFnum is "000", the typed number is used unchanged and none of the length checks
        ' apply.
        If My.Settings.RDFnum <> "000" Then
            If Len(CCIAtxbx.Text.Trim) < 9 Then
                MessageBox.Show("need at least 9 numbers")
                Exit Sub
            End If
            '
            clean = CCIAtxbx.Text.Trim

            If Len(clean) > 1 Then
                ' Only the last 9 characters are kept; "111222333444555" becomes "333444555", and
                ' the tag becomes RDFnum & "000" & "333444555".
                If clean <> "" And Len(clean) > 9 Then clean = Mid(clean, Len(clean) - 8, 9)
                If Len(clean) = 9 Then
                    CCIAtxbx.Text = My.Settings.RDFnum & "000" & clean
                Else
                    MessageBox.Show("The RFID# is not valid.- Please re-check your number.")
                    Exit Sub
                End If
            Else
                MessageBox.Show("The RFID# is not valid.- Please re-check your number.")
                Exit Sub
            End If
        End If
        '
        cwsplit = Split(Selectedlstbx.Text, ", ")
        L = Selectedlstbx.SelectedIndex
        ' Only the tag field is replaced; the line is removed and reinserted at the same index so
        ' its position stays the same.
        temp = cwsplit(0) & ", " & cwsplit(1) & ", " & cwsplit(2) & ", " & CCIAtxbx.Text.Trim & ", " & cwsplit(4) & ", " & cwsplit(5)
        Selectedlstbx.Items.RemoveAt(L)
        Selectedlstbx.Items.Insert(L, temp)

        ' For tags issued in sequence, the next line is selected and offered the previous number
        ' plus 1; on the last line the selection goes back to the top and the number is not
        ' changed.
        If L < Selectedlstbx.Items.Count - 1 Then
            CCIAtxbx.Text = Val(CCIAtxbx.Text) + 1
            Selectedlstbx.SelectedIndex = L + 1
        Else
            Selectedlstbx.SelectedIndex = 0
            Selectedlstbx.ForeColor = Color.Gold
        End If
        '
        introlbl.Visible = False
        '
    End Sub
    ''' <summary>
    ''' Clicking a herd line moves it to Selectedlstbx. RemoveAt clears the selection and raises
    ''' this event again with index -1, which the check below ends at once.
    ''' </summary>
    Private Sub Herdlistbx_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Herdlistbx.SelectedIndexChanged
        '
        temp = Herdlistbx.Text
        If Herdlistbx.SelectedIndex < 0 Then
            Exit Sub
        End If
        selected = Herdlistbx.SelectedIndex
        Selectedlstbx.Items.Add(temp)
        Herdlistbx.Items.RemoveAt(selected)
        herdcountlbl.Text = CStr(Herdlistbx.Items.Count)
        Selcountlbl.Text = CStr(Selectedlstbx.Items.Count)
        Savebtn.Text = "Save CCIA#'s to Your Herd Files"
    End Sub
    Private Sub Selectedlstbx_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Selectedlstbx.SelectedIndexChanged
        Savebtn.Text = "Save CCIA#'s to Your Herd Files" 'set so user can change data and save again, changed to "done" after savebtn is clicked
        ' Export is enabled again only when the selected list is empty.
        If Selectedlstbx.Items.Count = 0 Then Fileforslctedbtn.Enabled = True
    End Sub
    Private Sub removebtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles removebtn.Click
        If Selectedlstbx.Items.Count = 0 Then Fileforslctedbtn.Enabled = True
        '
        temp = Selectedlstbx.Text
        If Selectedlstbx.SelectedIndex < 0 Then
            Exit Sub
        End If
        selected = Selectedlstbx.SelectedIndex
        ' The line goes back to Herdlistbx, and setting Sorted keeps that list in alphabetical
        ' order.
        If temp <> "" Then Herdlistbx.Items.Add(temp)
        Selectedlstbx.Items.RemoveAt(selected)
        herdcountlbl.Text = CStr(Herdlistbx.Items.Count)
        Selcountlbl.Text = CStr(Selectedlstbx.Items.Count)
        Herdlistbx.Sorted = True
    End Sub
    Private Sub removeallbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles removeallbtn.Click
        '
        Do Until Selectedlstbx.Items.Count = 0
            selected = 0
            Selectedlstbx.SelectedIndex = selected
            temp = Selectedlstbx.Text
            Herdlistbx.Items.Add(temp)
            Selectedlstbx.Items.RemoveAt(selected)
        Loop
        Fileforslctedbtn.Enabled = True
        herdcountlbl.Text = CStr(Herdlistbx.Items.Count)
        Selcountlbl.Text = CStr(Selectedlstbx.Items.Count)
        Herdlistbx.Sorted = True
    End Sub
    '
    Private Sub accountnumber()
        '
        'New method of obtaining the CLIA account number after the first time--All accounts entered in user info will have to be redone
        temp = ""
        account = temp.Trim.ToUpper
        ' An index of -1 counts as herd one. InputBox returns "" on Cancel; an empty answer or "2"
        ' leaves without saving anything or moving on to the premises prompt.
        If Herdslst.SelectedIndex <= 0 Then
            temp4 = My.Settings.CLIAaccount
            temp = InputBox(" Please Enter Producer CLIA Account# for " & hdlbl.Text, "CLIA Account#", temp4, 14, 80)
            If temp = "" Then Exit Sub
            If temp = "2" Then Exit Sub
            My.Settings.CLIAaccount = temp.Trim.ToUpper

        End If
        '
        If Herdslst.SelectedIndex = 1 Then
            temp4 = My.Settings.CLIAaccount2
            temp = InputBox(" Please Enter Producer CLIA Account# for " & hdlbl.Text, "CLIA Account#", temp4, 14, 80)
            If temp = "" Then Exit Sub
            If temp = "2" Then Exit Sub
            My.Settings.CLIAaccount2 = temp.Trim.ToUpper
        End If
        If Herdslst.SelectedIndex = 2 Then
            temp4 = My.Settings.CLIAaccount3
            temp = InputBox(" Please Enter Producer CLIA Account# for " & hdlbl.Text, "CLIA Account#", temp4, 14, 80)
            If temp = "" Then Exit Sub
            If temp = "2" Then Exit Sub
            My.Settings.CLIAaccount3 = temp.Trim.ToUpper
        End If
        If Herdslst.SelectedIndex = 3 Then
            temp4 = My.Settings.CLIAaccount4
            temp = InputBox(" Please Enter Producer CLIA Account# for " & hdlbl.Text, "CLIA Account#", temp4, 14, 80)
            If temp = "" Then Exit Sub
            If temp = "2" Then Exit Sub
            My.Settings.CLIAaccount4 = temp.Trim.ToUpper
        End If

        My.Settings.Save()
        ' account takes the answer just typed, which belongs to the herd selected now.
        account = temp.Trim.ToUpper

        Accountlbl.Text = "Prod.Acnt# " & account
        getpremisesID()
    End Sub
    ''' <summary>
    ''' Asks for the premises number of the current herd in the same way and stores it in the
    ''' matching setting; the default shown is the stored value or placeholder text.
    ''' </summary>
    Private Sub getpremisesID()
        '
        temp = ""
        If Herdslst.SelectedIndex <= 0 Then
            temp4 = My.Settings.Premises
            If temp4 = "" Then temp4 = "Premises number"
            temp = InputBox("Please Enter Your CLIA Premises ID Number--If avalable for " & hdlbl.Text, "Producer Premises#", temp4, 14, 80)
            If temp = "" Then Exit Sub
            If temp = "2" Then Exit Sub
            My.Settings.Premises = temp.Trim.ToUpper
        End If
        '
        If Herdslst.SelectedIndex = 1 Then
            temp4 = My.Settings.Premises2
            If temp4 = "" Then temp4 = "Premises number"
            temp = InputBox("Please Enter Your CLIA Premises ID Number--If avalable for " & hdlbl.Text, "Producer Premises#", temp4, 14, 80)
            If temp = "" Then Exit Sub
            If temp = "2" Then Exit Sub
            My.Settings.Premises2 = temp.Trim.ToUpper
        End If
        '
        If Herdslst.SelectedIndex = 2 Then
            temp4 = My.Settings.Premises3
            If temp4 = "" Then temp4 = "Premises number"
            temp = InputBox("Please Enter Your CLIA Premises ID Number--If avalable for " & hdlbl.Text, "Producer Premises#", temp4, 14, 80)
            If temp = "" Then Exit Sub
            If temp = "2" Then Exit Sub
            My.Settings.Premises3 = temp.Trim.ToUpper
        End If
        If Herdslst.SelectedIndex = 3 Then
            temp4 = My.Settings.Premises4
            If temp4 = "" Then temp4 = "Premises number"
            temp = InputBox("Please Enter Your CLIA Premises ID Number--If avalable for " & hdlbl.Text, "Producer Premises#", temp4, 14, 80)
            If temp = "" Then Exit Sub
            If temp = "2" Then Exit Sub
            My.Settings.Premises4 = temp.Trim.ToUpper
        End If
        '
        My.Settings.Save()
        ' SPrem is updated only when an answer was given; every exit above skips saveaccounts too.
        SPrem = temp.Trim.ToUpper

        Premiseslbl.Text = "Prod.Premise# " & SPrem
        Call saveaccounts()
    End Sub
    ''' <summary>
    ''' Writes all four account and premises pairs, joined by Chr(174), as one string to Accounts.kd
    ''' in herd one's folder, whichever herd is selected.
    ''' </summary>
    Private Sub saveaccounts()
        temp = My.Settings.CLIAaccount & Chr(174) & My.Settings.Premises
        temp &= Chr(174) & My.Settings.CLIAaccount2 & Chr(174) & My.Settings.Premises2
        temp &= Chr(174) & My.Settings.CLIAaccount3 & Chr(174) & My.Settings.Premises3
        temp &= Chr(174) & My.Settings.CLIAaccount4 & Chr(174) & My.Settings.Premises4
        filenum = FreeFile()
        ' OpenMode.Output replaces the file, and Write puts the string inside double quotes.
        FileOpen(filenum, My.Settings.UserDir & "\" & My.Settings.Herdone & "\Accounts.kd", OpenMode.Output)
        Write(filenum, temp)

        FileClose()
        '
        MessageBox.Show("Account numbers Saved")
        Exit Sub
    End Sub
    ''' <summary>
    ''' Builds the export file name, asks for a place to save it and writes the CSV. The account
    ''' prompt runs first when the account setting still holds its placeholder text.
    ''' </summary>
    Private Sub Fileforslctedbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fileforslctedbtn.Click
        If My.Settings.CLIAaccount = "no account number" Then : Call accountnumber()
            If My.Settings.CLIAaccount = "no account number" Then Exit Sub
            MessageBox.Show("Thank you.--Click OK to continue")
        End If
        ' checkdata signals failure only by leaving "nodate" in temp, so temp must not change
        ' between these two lines.
        Call checkdata()
        If temp = "nodate" Then Exit Sub
        Dim Farm, Cowherd As String
        Farm = Mid(hdlbl.Text, 1, 5)
        Cowherd = Mid(My.Settings.custlname, 1, 5)
        ' The name joins the first 5 characters of the customer's last name and of the herd label
        ' with the current year and month, with no zero padding.
        temp = Cowherd & "_" & Farm & "_" & Date.Today.Year & "_" & Date.Today.Month & "_ Cows"
        MessageBox.Show("Your file name is [Bd__" & temp & "]  When you select where to place this file--Click on Folder only--Do not allow a file within the folder to be selected")
        Dim dlg As New SaveFileDialog
        dlg.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        dlg.Filter = "Files (*.csv)|*.csv|All Files (*.*)|*.*"
        dlg.FileName = "Bd_" & temp
        '
        If dlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            file1 = dlg.FileName
        Else : Exit Sub
        End If
        '
        If My.Computer.FileSystem.FileExists(file1) Then
            temp = My.Computer.FileSystem.GetDirectoryInfo(file1).Parent.FullName
            tempnum = MessageBox.Show(file1 & " already exits--Replace it?", "File Exists", MessageBoxButtons.OKCancel, MessageBoxIcon.Error)
            If tempnum = 2 Then
                MessageBox.Show("Will save file as Bd__" & Cowherd & "_" & Farm & "_" & Date.Today.Year & "_" & Date.Today.Month & "_" & Date.Today.Day & "_ Cows")
            End If
            file1 = temp & "\Bd__" & Cowherd & "_" & Farm & "_" & Date.Today.Year & "_" & Date.Today.Month & "_" & Date.Today.Day & "_ Cows" & ".csv"
        End If
        '
        If file1 = "" Then Exit Sub
        If file1 = "2" Then Exit Sub
        Call createcsvfile()
        playclick()
    End Sub
    ''' <summary>
    ''' Checks each selected line before export: the birth date must parse, and when RDFnum is not
    ''' "000" the tag must meet the same length rules as Savebtn. If all pass, temp holds the last
    ''' cow's date text, or "" when the list is empty.
    ''' </summary>
    Private Sub checkdata()
        temp = ""
        Try
            For L = 0 To Selectedlstbx.Items.Count - 1
                Selectedlstbx.SelectedIndex = L
                cwsplit = Split(Selectedlstbx.Text, ", ")
                ' A line whose year or month/day does not parse throws here, and the Catch leaves
                ' "nodate" with that line selected.
                Dim borndate As Date = CDate(cwsplit(1) & "," & cwsplit(2))
                temp = borndate.ToShortDateString
                Dim day, month, year As String
                day = CStr(borndate.Day)
                month = CStr(borndate.Month)
                year = CStr(borndate.Year)
                '
                If My.Settings.RDFnum <> "000" Then
                    If cwsplit(3) = "" Or Len(cwsplit(3)) < 9 Then
                        introlbl.Visible = True
                        MessageBox.Show("Animals RFID# must have at least 9 digits to be valid")
                        Selectedlstbx.SelectedIndex = L
                        temp = "nodate"
                        Exit Sub
                    End If
                    If Len(cwsplit(3)) < 15 And Mid(cwsplit(3), 1, 3) = My.Settings.RDFnum Then
                        introlbl.Visible = True
                        MessageBox.Show("Animals RFID# must have at least 15 digits to be valid when prefexed by " & My.Settings.RDFnum)
                        Selectedlstbx.SelectedIndex = L
                        temp = "nodate"
                        Exit Sub
                    End If
                End If
            Next
        Catch ex As Exception
            MessageBox.Show("Need Date for cow selected--click change date born")
            Selectedlstbx.SelectedIndex = L
            temp = "nodate"
            introlbl.Visible = True
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Builds the 13 quoted column names of the export's header line.
    ''' </summary>
    Private Sub Documentheader()
        header = ""
        'Header line 
        header &= """EVENT_TYPE"","
        header &= """SOURCE_ACCOUNT"","
        header &= """DOB"","
        header &= """DOB_METHOD"","
        header &= """TAG_START"","
        header &= """TAG_END"","
        header &= """TAG_TYPE"","
        header &= """SOURCE_PREMISES"","
        header &= """SEX"","
        header &= """SPECIES"","
        header &= """BREED"","
        header &= """COLOUR"","
        header &= """COMMENT"""
    End Sub
    ''' <summary>
    ''' Writes the header and one line per selected cow to file1, keeps a copy of the lines in
    ''' Printtemp, then shows them with Filltxbx.
    ''' </summary>
    Private Sub createcsvfile()
        Dim sex, dobmethod, cull, [event] As String
        Dim Dnum As Int64
        Dim eventdate As String
        Dim species As String = "C"
        Dim source_account As String
        Dim comment As String
        Dim csvline As String
        Try
            Call Documentheader()
            Printtemp = "" 'clear text for screen display
            [event] = "Birthdate" 'Always the case when reporting BD to the registry
            source_account = My.Settings.CLIAaccount
            cull = Nothing
            SPrem = My.Settings.Premises
            comment = ",,"
            filenum = FreeFile()
            FileOpen(filenum, file1, OpenMode.Output)
            '
            PrintLine(filenum, header)
            For L = 0 To Selectedlstbx.Items.Count - 1
                Selectedlstbx.SelectedIndex = L
                cwsplit = Split(Selectedlstbx.Text, ", ")
                ' The month/day and year fields are put back together, so "Mar/5" and "2023" parse
                ' as 5 March 2023.
                Dim borndate As Date = CDate(cwsplit(2) & "/" & cwsplit(1))
                temp = borndate.ToShortDateString
                Dim day, month As String
                day = CStr(borndate.Day)
                month = CStr(borndate.Month)
                ' Day and month are padded to two digits, so that date becomes eventdate
                ' "20230305".
                If Val(day) < 10 Then day = "0" & day
                If Val(month) < 10 Then month = "0" & month
                eventdate = cwsplit(1) & month & day
                'fill listcow with data for sorting
                listcow(L, 1) = cwsplit(0)
                listcow(L, 2) = cwsplit(1)
                listcow(L, 4) = cwsplit(3)

                ' The tag must be numeric or this throws into the Catch; leading zeros are lost,
                ' so "000123456789" is written as 123456789.
                Dnum = Convert.ToInt64(listcow(L, 4))
                sex = cwsplit(4)
                dobmethod = "AB"
                '
                csvline = """" & [event] & """,""" & source_account & """," & eventdate & ",""" & dobmethod & """," & Dnum & ",," & """" & species & """,""" & SPrem & """,""" & sex & """," & comment & ","
                PrintLine(filenum, csvline)

                Printtemp &= vbCrLf & csvline
            Next
            FileClose()
            '
        Catch ex As Exception
            FileClose()
            MessageBox.Show("Sorry, an error has occured creating your CLIA upload file--Please inform developer." & ex.Message)
        End Try
        ' Runs after the Catch as well, so the display appears even when the file was not fully
        ' written.
        Call Filltxbx()
        '
    End Sub
    ''' <summary>
    ''' Shows the header, split over two lines, and the exported lines in Filetextbox. Its size uses
    ''' ratioH and ratioW from ResizeControls, not the final ratio.
    ''' </summary>
    Private Sub Filltxbx()
        Filetextbox.Text = ""
        Filetextbox.Text &= """EVENT_TYPE"","
        Filetextbox.Text &= """SOURCE_ACCOUNT"","
        Filetextbox.Text &= """DOB"","
        Filetextbox.Text &= """DOB_METHOD"","
        Filetextbox.Text &= """TAG_START"","
        Filetextbox.Text &= """TAG_END"","
        Filetextbox.Text &= """TAG_TYPE""," & vbLf
        Filetextbox.Text &= """SOURCE_PREMISES"","
        Filetextbox.Text &= """SEX"","
        Filetextbox.Text &= """SPECIES"","
        Filetextbox.Text &= """BREED"","
        Filetextbox.Text &= """COLOUR"","
        Filetextbox.Text &= """COMMENT"""
        Filetextbox.Text &= vbLf & Printtemp
        Filetextbox.Height = 300 * ratioH
        Filetextbox.Width = 500 * ratioW
        Filetextbox.Visible = True
        Filetextbox.BringToFront()
        MessageBox.Show("File Created and saved as shown---Double Click on file display to Hide/Close it---You may click on 'Go to CLIA website' to upload file. ")
    End Sub
    Private Sub Filetextbox_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Filetextbox.MouseDoubleClick
        Filetextbox.Visible = False
        Filetextbox.Clear()
    End Sub
    ''' <summary>
    ''' Opens the panel for adding animals that are not in the herd files, with sex defaulting to M
    ''' and the next tag number proposed.
    ''' </summary>
    Private Sub entbullbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles entbullbtn.Click
        bpanel.Visible = True
        If Bsextxbx.Text = "" Then Bsextxbx.Text = "M"
        CCIAtxbx.Text = Val(CCIAtxbx.Text) + 1
        bcciatxbx.Text = CCIAtxbx.Text
        Bname.Text = ""
        Savebtn.Text = "Save CCIA#'s to Your Herd Files"
        '
    End Sub
    Private Sub Bname_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Bname.MouseClick
        Bname.Text = ""
    End Sub
    Private Sub Bname_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Bname.TextChanged
    End Sub
    ''' <summary>
    ''' Adds one animal from the panel as a list line with an empty herd index, so Savebtn does not
    ''' write it to a herd file.
    ''' </summary>
    Private Sub Bentrbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bentrbtn.Click

        If Bname.Text = "" Or byrtxbx.Text = "" Or bdaytxbx.Text = "" Or bcciatxbx.Text = "" Then
            MessageBox.Show("All boxes must have a value before adding to Selected list")
            Exit Sub
        End If
        '
        If bcciatxbx.Text = "" Then Exit Sub
        If Len(bcciatxbx.Text.Trim) < 9 Then
            MessageBox.Show("need at least 9 numbers")
            Exit Sub
        End If
        '
        Dim clean As String
        clean = bcciatxbx.Text.Trim
        If Len(clean) > 1 Then
            If clean <> "" And Len(clean) > 9 Then clean = Mid(clean, Len(clean) - 8, 9)
            If Len(clean) = 9 Then
                ' Unlike enterbtn, the RDFnum prefix is added here even when RDFnum is "000".
                bcciatxbx.Text = My.Settings.RDFnum & "000" & clean
            Else
                MessageBox.Show("The RFID# is not valid.- Please re-check your number.")
                Exit Sub
            End If
        Else
            MessageBox.Show("The RFID# is not valid.- Please re-check your number.")
            Exit Sub
        End If


        temp = Bname.Text.ToUpper & ", " & byrtxbx.Text & ", " & bdaytxbx.Text & ", " & bcciatxbx.Text & ", " & Bsextxbx.Text & ", "
        Selectedlstbx.Items.Add(temp)
        Selectedlstbx.SelectedIndex = Selectedlstbx.Items.Count - 1
        Bname.Text = ""
        ' Both tag boxes move on to the next number so the next animal can be entered straight
        ' away.
        CCIAtxbx.Text = Val(bcciatxbx.Text) + 1
        bcciatxbx.Text = CCIAtxbx.Text
    End Sub
    Private Sub Bsextxbx_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Bsextxbx.MouseClick
        ' Each click switches the sex between M and F.
        If Bsextxbx.Text = "M" Then : Bsextxbx.Text = "F"
        Else : Bsextxbx.Text = "M"
        End If
    End Sub
    Private Sub Bsextxbx_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Bsextxbx.TextChanged
    End Sub
    Private Sub byrtxbx_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles byrtxbx.TextChanged
    End Sub
    ''' <summary>
    ''' Both events are handled, so one date change can run this twice. While the bull panel is open
    ''' the date goes to its boxes; otherwise it is written into the cow line at index L.
    ''' </summary>
    Private Sub DateTimePicker1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateTimePicker1.TextChanged, DateTimePicker1.ValueChanged
        '
        If bpanel.Visible = True Then : Call updatedate()
        Else : Call datetocowline()
        End If
        DateTimePicker1.Checked = True
        '
    End Sub
    ''' <summary>
    ''' Writes the picker's date into line L as year and "MMM/d", for example "2023, Mar/5", keeping
    ''' the other fields; createcsvfile and checkdata read that form back.
    ''' </summary>
    Private Sub datetocowline()
        '
        If DateTimePicker1.Checked = True Then
            If L < 0 Then
                MessageBox.Show("Please Select a cowline")
                Exit Sub
            End If
            tempdate = DateTimePicker1.Value
            temp = DateTimePicker1.Text
            Dim year, day, tempmonth As String
            year = tempdate.Year
            day = tempdate.Day
            ' The month abbreviation follows the current culture, and the same culture parses it
            ' again on export.
            tempmonth = tempdate.ToString("MMM")
            Selectedlstbx.SelectedIndex = L
            cwsplit = Split(Selectedlstbx.Text, ", ")
            temp = cwsplit(0) & ", " & year & ", " & tempmonth & "/" & day & ", " & cwsplit(3) & ", " & cwsplit(4) & ", " & cwsplit(5)
            Selectedlstbx.Items.RemoveAt(L)
            Selectedlstbx.Items.Insert(L, temp)
        End If
        '
    End Sub
    ''' <summary>
    ''' While the picker is checked, copies its date into the bull panel as "MMM/d" and the year,
    ''' then unchecks it so later events do not write again.
    ''' </summary>
    Private Sub updatedate()
        '
        If DateTimePicker1.Checked = True Then
            tempdate = DateTimePicker1.Value
            temp = DateTimePicker1.Text
            Dim day As String
            day = tempdate.Day
            tempmonth = tempdate.ToString("MMM")
            bdaytxbx.Text = tempmonth & "/" & day
            byrtxbx.Text = tempdate.Year
        End If
        DateTimePicker1.Checked = False
        '
    End Sub
    Private Sub bdaytxbx_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub bcciatxbx_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles bcciatxbx.MouseClick
        bcciatxbx.ForeColor = Color.DarkGreen
    End Sub
    ''' <summary>
    ''' Same numeric-only rule as CCIAtxbx_TextChanged, applied to the bull panel's tag box.
    ''' </summary>
    Private Sub bcciatxbx_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles bcciatxbx.TextChanged
        Dim tempnum As Long
        If bcciatxbx.Text = "" Or bcciatxbx.Text = Nothing Then Exit Sub
        Try
            tempnum = CLng(bcciatxbx.Text.Trim)
            temp = bcciatxbx.Text
        Catch ex As Exception
            bcciatxbx.Text = Mid(bcciatxbx.Text, 1, (Len(bcciatxbx.Text) - 1))
            bcciatxbx.ForeColor = Color.DarkBlue
        End Try
        '
    End Sub
    Private Sub bdonebtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bdonebtn.Click
        bpanel.Visible = False
    End Sub
    '
    Private Sub datebtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles datebtn.Click
        '
        L = Selectedlstbx.SelectedIndex
        If L < 0 Then
            MessageBox.Show("Please Select a cowline")
            Exit Sub
        End If
        '
        cwsplit = Split(Selectedlstbx.Text, ", ")
        ' Keeps the cow's own year when it is after 1950; otherwise the picker's year stays.
        If Val(cwsplit(1)) > 1950 Then
            temp = cwsplit(1)
        Else
            temp = DateTimePicker1.Value.Year.ToString
        End If
        '
        DateTimePicker1.Value = New Date(CInt(temp), DateTimePicker1.Value.Month, DateTimePicker1.Value.Day)
        ' Writes the picker's current month and day into the line at once, before the picker is
        ' shown for the user to change them.
        Call datetocowline()
        DateTimePicker1.Visible = True
        DateTimePicker1.ShowCheckBox = True
        '
    End Sub
    Private Sub copytxbx_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles copytxbx.MouseClick
        ' Puts all lines that were not saved to a herd file on the clipboard.
        copytxbx.SelectAll()
        copytxbx.Copy()
        MessageBox.Show("The Info has been copied to your clipboard to paste into your Notes")
    End Sub
    Private Sub websitelbl_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles websitelbl.LinkClicked
        temp = My.Settings.CLIAweb
        ' Opens the address stored in the CLIAweb setting with the system's default handler.
        Process.Start(temp)
    End Sub
    Private Sub websitelbl_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles websitelbl.MouseDoubleClick
        ' An empty answer keeps the old address; the settings are saved in either case.
        temp = InputBox("If Website Address has Changed--type in new address", "Change CLIA link", "http://www.clia.livestockid.ca")
        If temp <> "" Then My.Settings.CLIAweb = temp
        My.Settings.Save()
    End Sub
    Private Sub Premiseslbl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Premiseslbl.Click
        Call getpremisesID()
    End Sub
    Private Sub Accountlbl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Accountlbl.Click
        Call accountnumber()
    End Sub
    Private Sub Herdslst_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Herdslst.MouseLeave
        Herdslst.Visible = False
    End Sub
    ''' <summary>
    ''' Changing herd points Custdir at that herd's folder: herd one lives straight under UserDir,
    ''' the others under UserDir\Herdbook. The handler then reloads the cow list unless a save is
    ''' running.
    ''' </summary>
    Private Sub Herdslst_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Herdslst.SelectedIndexChanged
        '
        '
        Dim herdpath As String = ""
        ' The previous herd's account and premises are kept so they can be compared with the new
        ' herd's.
        Dim Taccount, TPrem As String
        Taccount = account
        TPrem = SPrem
        If Herdslst.SelectedIndex = 0 Then
            herdpath = "\" + My.Settings.Herdone
            hdlbl.Text = My.Settings.Herdone
            account = My.Settings.CLIAaccount
            SPrem = My.Settings.Premises
        End If

        If Herdslst.SelectedIndex = 1 Then
            herdpath = "\Herdbook\" + My.Settings.Herdtwo
            hdlbl.Text = My.Settings.Herdtwo
            account = My.Settings.CLIAaccount2
            SPrem = My.Settings.Premises2
        End If
        If Herdslst.SelectedIndex = 2 Then
            herdpath = "\Herdbook\" + My.Settings.Herdthree
            hdlbl.Text = My.Settings.Herdthree
            account = My.Settings.CLIAaccount3
            SPrem = My.Settings.Premises3
        End If
        If Herdslst.SelectedIndex = 3 Then
            herdpath = "\Herdbook\" + My.Settings.Herdfour
            hdlbl.Text = My.Settings.Herdfour
            account = My.Settings.CLIAaccount4
            SPrem = My.Settings.Premises4
        End If
        Herdslst.Visible = False
        Custdir = My.Settings.UserDir & herdpath
        hdlbl.Visible = True
        Call getherdsz() 'check size of cow file
        Herdmatch = "yes" ' Fix if Secretary is adding data to cow record before all account numbers set
        ' Export is disabled when the account or premises differs from the herd used before;
        ' switching from a herd with one account to a herd with another turns Fileforslctedbtn
        ' off.
        If Taccount <> account Then ' Secretary is adding data to a cow record and new db does not have secretaries account number
            Herdmatch = "no"
            Fileforslctedbtn.Enabled = False
        Else : Herdmatch = "yes"
            Fileforslctedbtn.Enabled = True
        End If
        '
        If TPrem <> SPrem Then ' Secretary is adding data to a cow record and new db does not have secretaries premises number
            Herdmatch = "no"
            Fileforslctedbtn.Enabled = False
        End If

        Accountlbl.Text = "Prod.Acnt# " & account
        Premiseslbl.Text = "ProducerPemises# " & SPrem
        If Saving = "no" Then Call getcowdir() 'load next herd if not in the process of saving data
        '
    End Sub
    ''' <summary>
    ''' Reads three 10-byte fields from FileSize.kd. Herdsize and Numhead are raised only when field
    ''' 3 is larger than the stored Herdsize, so they never shrink.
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
                If Val(sz(3)) > My.Settings.Herdsize Then
                    My.Settings.Herdsize = sz(3)
                    My.Settings.Numhead = sz(1)
                    My.Settings.Save()
                    ' listcow is rebuilt for the new head count, which clears any rows already in
                    ' it.
                    ReDim listcow(My.Settings.Numhead, 4)
                End If
                ' Only this file is closed, so files opened by other methods stay open.
                FileClose(filenum)
            Catch ex As Exception
                FileClose()
            End Try
        End If
    End Sub
    Private Sub Herdsbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Herdsbtn.Click
        Herdslst.Visible = True
        Herdslst.BringToFront()
        Dim tmp As Int32
        tmp = Herdsbtn.Bounds.Left
        ' The herd list and label go under the button, at a height scaled by ratio like the other
        ' controls.
        Herdslst.Location = New Point(tmp, 30 * ratio)
        hdlbl.Location = New Point(tmp, 30 * ratio)
    End Sub
    Private Sub bdaytxbx_MouseClick1(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles bdaytxbx.MouseClick
        Try
            DateTimePicker1.Visible = True
            DateTimePicker1.BringToFront()
            ' Loads the bull panel's current date into the picker by parsing the year and
            ' month/day boxes; text that does not parse shows a message and leaves the picker as
            ' it was.
            If bdaytxbx.Text <> "" Then : tempdate = CDate(byrtxbx.Text & "," & bdaytxbx.Text)
                DateTimePicker1.Value = tempdate
            End If
        Catch ex As Exception
            MessageBox.Show("Date not valid")
        End Try
        ' The picker is unchecked, so the updatedate call does not write to the boxes until the
        ' user checks a date.
        DateTimePicker1.Checked = False
        updatedate()
    End Sub
    Private Sub Minimizelbl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Minimizelbl.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub
End Class
