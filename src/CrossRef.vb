''' <summary>
''' CrossRef, built on Retire Tags (RemoveCCIA, a sibling of CCIACows): the user picks animals of the
''' herd whose CCIA tags are lost, puts a new tag to each, saves the new tags to the herd files and
''' writes the CLIA upload file that cross-references each old tag to its new one, with the producer
''' account and premises.
''' </summary>
Public Class CrossRef
    Dim saveds, CCIATag As String
    Dim T As Integer
    Private Sub CrossRef_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The upload file's EVENT_TYPE column is taken from [event], so each line that csvline
        ' writes starts with "CROSSREF".
        [event] = "CROSSREF"
        Filetag = "CR_"
        Filekind = "_ CrossRef"
        AcceptButton = enterbtn
    End Sub
    Private Sub Herdlistbx_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Herdlistbx.SelectedIndexChanged
        Savebtn.Text = "Save new CCIA#'s to Your Herd Files"
    End Sub
    Private Sub CCIAtxbx_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CCIAtxbx.MouseClick
        CCIAtxbx.ForeColor = Color.DarkGreen
    End Sub
    Private Sub CCIAtxbx_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CCIAtxbx.TextChanged
        Dim tempnum As Long
        ' The check runs on every keystroke, and setting Text below raises it again; an empty box
        ' is skipped so that clearing it is allowed.
        If CCIAtxbx.Text = "" Or CCIAtxbx.Text = Nothing Then Exit Sub
        Try
            tempnum = CLng(CCIAtxbx.Text)
        Catch ex As Exception
            ' When CLng rejects the text, its last character is dropped, so "12a" becomes "12" and
            ' turns blue. Text too long to fit a Long is trimmed the same way.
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
        If CCIAtxbx.Text = "" Then Exit Sub
        Dim clean As String
        ' For RFID herds only the last nine digits are kept, behind RDFnum and "000". For example,
        ' typing 1234567890 gives Mid(clean, 2, 9) = "234567890", stored as RDFnum &
        ' "000234567890". With RDFnum "124" that is the 15-character 124000234567890.
        If My.Settings.RDFnum <> "000" Then
            If Len(CCIAtxbx.Text.Trim) < 9 Then
                MessageBox.Show("need at least 9 numbers")
                Exit Sub
            End If
            '
            clean = CCIAtxbx.Text.Trim
            If clean <> "" And Len(clean) > 9 Then clean = Mid(clean, Len(clean) - 8, 9)
            If Len(clean) = 9 Then
                CCIAtxbx.Text = My.Settings.RDFnum & "000" & clean
            Else
                MessageBox.Show("The RFID# is not valid.- Please re-check your number.")
                Exit Sub
            End If
        End If
        '
        ' The new tag follows the line's own fields; the old tag stays in the fourth.
        cwsplit = Split(Selectedlstbx.Text, ", ")
        L = Selectedlstbx.SelectedIndex
        ' The line is rebuilt from its first six fields, so entering a tag again replaces the
        ' earlier new tag rather than adding another. A line with fewer than six fields throws
        ' here.
        temp = cwsplit(0) & ", " & cwsplit(1) & ", " & cwsplit(2) & ", " & cwsplit(3) & ", " & cwsplit(4) & ", " & cwsplit(5) & ", " & CCIAtxbx.Text.Trim
        Selectedlstbx.Items.RemoveAt(L)
        Selectedlstbx.Items.Insert(L, temp)

        ' The form moves to the next line and fills in this tag plus one, so a run of tags
        ' numbered in sequence needs only Enter. After the last line it goes back to the first.
        If L < Selectedlstbx.Items.Count - 1 Then
            CCIAtxbx.Text = Val(CCIAtxbx.Text) + 1
            Selectedlstbx.SelectedIndex = L + 1
        Else
            Selectedlstbx.SelectedIndex = 0
        End If
        '
        introlbl.Visible = False
        '
    End Sub
    Private Sub Savebtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Savebtn.Click
        Call checkdata()
        ' checkdata reports a failed check only by leaving temp as "notdone".
        If temp = "notdone" Then Exit Sub
        '
        Saving = "yes"
        Try
            saveds = ""
            dirfilenum = FreeFile()
            FileOpen(dirfilenum, Custdir & "\HerdFiles\HBcowdir.kd", OpenMode.Binary)
            cowfilenum = FreeFile()
            FileOpen(cowfilenum, Custdir & "\HerdFiles\HBCows.kd", OpenMode.Binary)
            For T = 0 To Selectedlstbx.Items.Count - 1
                ' Each line is selected in turn, because its fields are read through
                ' Selectedlstbx.Text.
                Selectedlstbx.SelectedIndex = T
                cwsplit = Split(Selectedlstbx.Text, ", ")
                Cowname = cwsplit(0)
                '
                If cwsplit(5) <> "" Then
                    If Val(CInt(cwsplit(5))) <> Herdslst.SelectedIndex Then
                        FileClose()
                        Herdslst.SelectedIndex = cwsplit(5)
                        dirfilenum = FreeFile()
                        FileOpen(dirfilenum, Custdir & "\HerdFiles\HBcowdir.kd", OpenMode.Binary)
                        cowfilenum = FreeFile()
                        FileOpen(cowfilenum, Custdir & "\HerdFiles\HBCows.kd", OpenMode.Binary)
                    End If
                    Call savetoherd()
                End If
            Next
            FileClose()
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
        ' The directory records are scanned in the same 64-byte layout as before. A "#" in any of
        ' the four fields stops the scan, and every entry whose name matches Cowname gets the new
        ' tag.
        For tg = 0 To My.Settings.Herdsize
            count = 0
            For x = 1 To 4
                line = (tg * 64) + count + 1
                temp = New String(" ", 16)
                FileGet(dirfilenum, temp, line)
                temp = temp.Trim
                If temp = "#" Then
                    out = "none"
                    Exit Sub
                Else
                    cwdir(x) = temp
                    count = count + 16
                End If
            Next
            '
            If Cowname = cwdir(1).Trim Then
                ' Field 2 gives the cow's record number in HBCows.kd, which is used in place of
                ' her position tg in the directory.
                herdnumber = CInt(cwdir(2))
                CCIATag = cwsplit(6)
                '
                Call putcowrecord()
                saveds &= Cowname & ","
            End If
            If out = "none" Then Exit Sub
        Next
    End Sub
    Private Sub putcowrecord()
        Try
            If Cowname = "" Or Cowname <> cwdir(1) Or herdnumber < 0 Then
                MessageBox.Show("Have a bad Cowname or filenumber --Can't save")
            Else
                '
                Dim tg As Integer = herdnumber
                ' Field 9, the CCIA tag, starts 96 bytes into the record (15+4+12+25+15+7+6+12).
                line = (tg * 522) + 96 + 1
                ' The tag is padded to cw(9), 16 bytes, so a 15-digit tag gets one trailing space.
                ' A tag longer than 16 makes the pad length negative and throws, and the Catch
                ' below reports it.
                temp = CCIATag & New String(" ", cw(9) - Len(CCIATag))
                FilePut(cowfilenum, temp, line)
            End If
        Catch ex As Exception
            MessageBox.Show("error while saving cow record" & ex.Message)
            Exit Sub
        End Try
    End Sub
    Protected Overrides Sub checkdata()
        ' As in CCIACows, an animal without a valid CCIA tag, old or new, stops the file and stays
        ' selected.
        temp = ""
        For L = 0 To Selectedlstbx.Items.Count - 1
            Selectedlstbx.SelectedIndex = L
            cwsplit = Split(Selectedlstbx.Text, ", ")
            ' This ensures index 6 exists. A line with no new tag then yields Nothing, which VB
            ' compares equal to "", so it fails the first check.
            ReDim Preserve cwsplit(6)
            If My.Settings.RDFnum <> "000" Then
                For Each tag As String In {cwsplit(3), cwsplit(6)}
                    If tag = "" Or Len(tag) < 9 Then
                        introlbl.Visible = True
                        MessageBox.Show("Animals RFID# must have at least 9 digits to be valid")
                        Selectedlstbx.SelectedIndex = L
                        temp = "notdone"
                        Exit Sub
                    End If
                    ' A tag with the herd's prefix must have the full 15 digits. For example, with
                    ' RDFnum "124", "124000123" passes the nine-digit test but fails here. When
                    ' RDFnum is "000", no tag is checked.
                    If Len(tag) < 15 And Mid(tag, 1, 3) = My.Settings.RDFnum Then
                        introlbl.Visible = True
                        MessageBox.Show("Animals RFID# must have at least 15 digits to be valid when prefexed by " & My.Settings.RDFnum)
                        Selectedlstbx.SelectedIndex = L
                        temp = "notdone"
                        Exit Sub
                    End If
                Next
            End If
        Next
    End Sub
    Protected Overrides Sub Documentheader()
        header = ""
        'Header line 
        header &= """EVENT_TYPE"","
        header &= """SOURCE_ACCOUNT"","
        header &= """EVENT_DATE"","
        header &= """OLD_TAG"","
        header &= """NEW_TAG"","
        header &= """SOURCE_PREMISES"","
        header &= """SEX"","
        header &= """SPECIES"","
        header &= """BREED"","
        header &= """COLOUR"","
        header &= """COMMENT"""
    End Sub
    Protected Overrides Function csvline(ByVal eventdate As String) As String
        ' Convert.ToInt64 drops leading zeros from the old and new tags and throws on any
        ' non-digit.
        Dim Dnum As Int64 = Convert.ToInt64(cwsplit(3))
        Dim Newnum As Int64 = Convert.ToInt64(cwsplit(6))
        ' Event, account and premises are quoted, while the date and both tags are not. Sex comes
        ' from field 4, species is always "C", and BREED, COLOUR and COMMENT are left empty.
        Return """" & [event] & """,""" & account & """," & eventdate & "," & Dnum & "," & Newnum & ",""" & SPrem & """,""" & cwsplit(4) & """,""C"",,,"
    End Function
End Class
