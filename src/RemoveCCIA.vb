''' <summary>
''' Retire Tags, a sibling of CCIACows: the user picks animals of the herd and the date, and the form
''' writes the CLIA upload file that retires their CCIA tags (dead animals), with the producer
''' account and premises. Move Out and CrossRef are built on it: they set the event and the file's
''' name in their own Load and give their own checkdata, Documentheader and csvline.
''' </summary>
Public Class RemoveCCIA
    ''' <summary>
    ''' Shared working state for all the handlers. Custdir is the selected herd's folder. account
    ''' and SPrem go into every csv line. temp carries results between methods; for example,
    ''' checkdata reports "notdone" through it.
    ''' </summary>
    Protected Custdir, temp, out, header, account, Cowname, SPrem, Saving As String
    ''' <summary>
    ''' csvline writes [event] as the first field of every line.
    ''' </summary>
    Protected [event] As String = "RETIRE"
    ''' <summary>
    ''' Fileforslctedbtn_Click builds the suggested file name as Filetag, then the owner and herd
    ''' parts, then Filekind.
    ''' </summary>
    Protected Filetag As String = "RT_"
    Protected Filekind As String = "_ Retired"
    Dim cull, Printtemp, file1, Herdmatch, temp4 As String
    ''' <summary>
    ''' cwdir(1) to cwdir(4) hold the four 16-character fields of one directory entry. Index 0 is
    ''' not used.
    ''' </summary>
    Protected cwdir(4) As String
    ''' <summary>
    ''' cow(1) to cow(26) hold the trimmed fields of one cow record, filled by getcowrecord.
    ''' </summary>
    Dim cow(26) As String
    ''' <summary>
    ''' Holds one selected list line split on ", ": name, cow(2), cow(3), tag cow(9), "F", herd
    ''' position. Split returns a new array, so the declared size is replaced.
    ''' </summary>
    Protected cwsplit(5) As String
    ''' <summary>
    ''' Field widths of a cow record, indexed 1 to 26 to match cow().
    ''' </summary>
    Protected cw(26) As Integer
    Dim tempnum, filenum, selected, herds, lastload As Integer
    ''' <summary>
    ''' These counters are shared between methods. getcowrecord reuses count, x and line once
    ''' getcowdir's inner loop is done with them.
    ''' </summary>
    Protected L, x, tg, count, line, herdnumber, dirfilenum, cowfilenum As Integer
    Private Sub RemoveCCIA_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The 26 widths add up to 522, the record length getcowrecord uses to find a record. A
        ' change to any width must keep that total or every later record is misread.
        cw(1) = 15 'RFID# 
        cw(2) = 4  'year born
        cw(3) = 12 'day month born
        cw(4) = 25 'name
        cw(5) = 15 'Old Tag#
        cw(6) = 7  'Prefex
        cw(7) = 6
        cw(8) = 12
        ' cow(9) becomes the tag field (index 3) of the list line, which checkdata tests and
        ' csvline writes.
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
        ' This runs after Custdir is set, since it reads FileSize.kd from that folder. It may
        ' raise My.Settings.Herdsize, the upper bound of getcowdir's loop.
        getherdsz()
        ' account and SPrem start from the first herd's settings. Herdslst_SelectedIndexChanged
        ' compares against them to decide whether the file button stays enabled.
        account = My.Settings.CLIAaccount
        SPrem = My.Settings.Premises
        '
        Herdslst.Items.Add(My.Settings.Herdone)
        ' Herds set to "none" are left out. Herdslst_SelectedIndexChanged, accountnumber and
        ' getpremisesID pick a herd's settings by list position 0 to 3.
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
        ' Saving must be "no" before the index is set, or the change handler would not load the
        ' herd's animals.
        Saving = "no"
        ' Moving from no selection to 0 raises Herdslst_SelectedIndexChanged, which sets the
        ' folder and numbers and fills Herdlistbx.
        Herdslst.SelectedIndex = 0
        '
        Premiseslbl.Text = "Prod.Premise# " & SPrem
        Accountlbl.Text = "Prod.Acnt# " & account
        If herds > 1 Then
            Herdsbtn.Visible = True
            hdlbl.Visible = True
            ' With several herds, this restores the saved position. If the position differs, the
            ' change handler runs again and reloads that herd.
            Herdslst.SelectedIndex = My.Settings.holddir
        End If
    End Sub
    ''' <summary>
    ''' Fills Herdlistbx with the herd's active animals. Each entry in HBcowdir.kd points by record
    ''' number into HBCows.kd, and both files stay open until the end marker or the end of the loop.
    ''' </summary>
    Public Sub getcowdir()
        '
        Herdlistbx.Items.Clear()
        Try
            dirfilenum = FreeFile()
            ' Directory entries are 64 bytes: four 16-character fields holding the name, the
            ' record number, an unread third field and the status.
            FileOpen(dirfilenum, Custdir & "\HerdFiles\HBcowdir.kd", OpenMode.Binary)
            cowfilenum = FreeFile()
            FileOpen(cowfilenum, Custdir & "\HerdFiles\HBCows.kd", OpenMode.Binary)
            out = "no"
            temp = ""
            tg = 0
            ' The loop walks at most Herdsize + 1 entries. A "#" entry ends it sooner.
            For tg = 0 To My.Settings.Herdsize
                count = 0
                For x = 1 To 4
                    ' FileGet positions start at 1. For example, entry tg = 2, field x = 3 gives
                    ' count 32 and position 128 + 32 + 1 = 161.
                    line = (tg * 64) + count + 1
                    temp = New String(" ", 16)
                    FileGet(dirfilenum, temp, line)
                    temp = temp.Trim
                    ' "#" marks the end of the directory. Every open file is closed and the counts
                    ' are shown before leaving, so lastload is not set on this path.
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
                ' A non-numeric record number makes CInt throw, and the Catch closes the files.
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
            ' lastload keeps the herd position only when at least one animal was listed.
            If Herdlistbx.Items.Count > 0 Then lastload = Herdslst.SelectedIndex
        Catch ex As Exception
            MessageBox.Show("An Error has occured while loading Cow files files---Please Inform Alex- " & ex.Message)
            ' With no file number given, FileClose closes both herd files.
            FileClose()
        End Try
    End Sub
    ''' <summary>
    ''' Reads the 26 fields of record herdnumber from the open HBCows.kd into cow(). getcowdir must
    ''' have opened cowfilenum first.
    ''' </summary>
    Public Sub getcowrecord()
        '
        Try
            count = 0
            Dim tg As Integer = herdnumber
            For x = 1 To 26
                ' For example, with herdnumber = 3 the first field starts at 3 * 522 + 1 = 1567,
                ' and the second at 1567 + 15 = 1582.
                line = (tg * 522) + count + 1
                ' The length of the string sets how many bytes FileGet reads for this field.
                temp = New String(" ", cw(x))
                FileGet(cowfilenum, temp, line)
                count = count + cw(x)
                cow(x) = temp.Trim
            Next
        Catch ex As Exception
            MessageBox.Show("Error getting cow's record--Please inform developer- " & ex.Message)
            FileClose()
        End Try

    End Sub
    Protected Sub playclick()
        Dim player As New Media.SoundPlayer
        player.Stream = My.Resources.staple_02
        ' WaitToComplete holds the form until the sound ends. It plays after the file is written.
        My.Computer.Audio.Play(player.Stream, AudioPlayMode.WaitToComplete)
    End Sub
    ''' <summary>
    ''' A click on an animal moves it from the herd list to the selected list.
    ''' </summary>
    Private Sub Herdlistbx_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Herdlistbx.SelectedIndexChanged
        '
        temp = Herdlistbx.Text
        ' RemoveAt below clears the selection and raises this handler again with index -1. This
        ' exit stops that second call.
        If Herdlistbx.SelectedIndex < 0 Then
            Exit Sub
        End If
        selected = Herdlistbx.SelectedIndex
        Selectedlstbx.Items.Add(temp)
        Herdlistbx.Items.RemoveAt(selected)
        herdcountlbl.Text = CStr(Herdlistbx.Items.Count)
        Selcountlbl.Text = CStr(Selectedlstbx.Items.Count)
    End Sub
    Private Sub removebtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles removebtn.Click
        ' The file button is re-enabled only when nothing is selected yet. This check runs before
        ' the animal is moved back.
        If Selectedlstbx.Items.Count = 0 Then Fileforslctedbtn.Enabled = True
        '
        temp = Selectedlstbx.Text
        If Selectedlstbx.SelectedIndex < 0 Then
            Exit Sub
        End If
        selected = Selectedlstbx.SelectedIndex
        If temp <> "" Then Herdlistbx.Items.Add(temp)
        Selectedlstbx.Items.RemoveAt(selected)
        herdcountlbl.Text = CStr(Herdlistbx.Items.Count)
        Selcountlbl.Text = CStr(Selectedlstbx.Items.Count)
        ' Sorting puts the returned animal back in order among the rest.
        Herdlistbx.Sorted = True
    End Sub
    Private Sub removeallbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles removeallbtn.Click
        '
        Do Until Selectedlstbx.Items.Count = 0
            selected = 0
            ' The item is selected so that .Text gives its line.
            Selectedlstbx.SelectedIndex = selected
            temp = Selectedlstbx.Text
            Herdlistbx.Items.Add(temp)
            Selectedlstbx.Items.RemoveAt(selected)
        Loop
        ' Emptying the selection enables the file button again, including after a herd change
        ' turned it off.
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
        ' Position -1 or 0 both use the first herd's setting.
        If Herdslst.SelectedIndex <= 0 Then
            temp4 = My.Settings.CLIAaccount
            temp = InputBox(" Please Enter Producer CLIA Account# for " & hdlbl.Text, "CLIA Account#", temp4, 14, 80)
            ' A cancelled box returns "". This exit, and the one for "2", save nothing and skip
            ' the premises prompt.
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

        ' Saving makes the new number survive a restart.
        My.Settings.Save()
        account = temp.Trim.ToUpper

        Accountlbl.Text = "Prod.Acnt# " & account
        ' The premises prompt follows, then saveaccounts, so one click on the account label can
        ' update all three.
        getpremisesID()
    End Sub
    Private Sub getpremisesID()
        '
        temp = ""
        If Herdslst.SelectedIndex <= 0 Then
            temp4 = My.Settings.Premises
            ' A blank premises number shows this text in the box instead.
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
        ' SPrem takes the typed value, so later csv lines use it without reloading the herd.
        SPrem = temp.Trim.ToUpper

        Premiseslbl.Text = "Prod.Premise# " & SPrem
        Call saveaccounts()
    End Sub
    Private Sub saveaccounts()
        ' Joins the four account and premises pairs, in herd order, with one separator character
        ' between values.
        temp = My.Settings.CLIAaccount & Chr(174) & My.Settings.Premises
        temp &= Chr(174) & My.Settings.CLIAaccount2 & Chr(174) & My.Settings.Premises2
        temp &= Chr(174) & My.Settings.CLIAaccount3 & Chr(174) & My.Settings.Premises3
        temp &= Chr(174) & My.Settings.CLIAaccount4 & Chr(174) & My.Settings.Premises4
        filenum = FreeFile()
        ' Output mode overwrites the file. It always goes in the first herd's folder, whichever
        ' herd is selected.
        FileOpen(filenum, My.Settings.UserDir & "\" & My.Settings.Herdone & "\Accounts.kd", OpenMode.Output)
        ' Write puts the string in quotes.
        Write(filenum, temp)

        FileClose()
        '
        MessageBox.Show("Account numbers Saved")
        Exit Sub
    End Sub
    Private Sub Fileforslctedbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fileforslctedbtn.Click
        ' "no account number" is the unset value. The user is asked once, and if it is still unset
        ' nothing is written.
        If My.Settings.CLIAaccount = "no account number" Then : Call accountnumber()
            If My.Settings.CLIAaccount = "no account number" Then Exit Sub
            MessageBox.Show("Thank you.--Click OK to continue")
        End If
        ' checkdata reports failure by leaving "notdone" in temp.
        Call checkdata()
        If temp = "notdone" Then Exit Sub
        Dim Farm, Cowherd As String
        ' Farm and Cowherd are the first five characters of the herd name and of custlname. Mid
        ' returns less when the text is shorter.
        Farm = Mid(hdlbl.Text, 1, 5)
        Cowherd = Mid(My.Settings.custlname, 1, 5)
        ' With custlname "ABCDE..." and herd "HERD1...", this gives "ABCDE_HERD1_<year>_<month>_
        ' Retired".
        temp = Cowherd & "_" & Farm & "_" & Date.Today.Year & "_" & Date.Today.Month & Filekind
        MessageBox.Show("Your file name is [" & Filetag & "_" & temp & "]  When you select where to place this file--Click on Folder only--Do not allow a file within the folder to be selected")
        Dim dlg As New SaveFileDialog
        dlg.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        dlg.Filter = "Files (*.csv)|*.csv|All Files (*.*)|*.*"
        dlg.FileName = Filetag & temp
        '
        If dlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            file1 = dlg.FileName
        Else : Exit Sub
        End If
        '
        If My.Computer.FileSystem.FileExists(file1) Then
            ' The parent folder is kept so the day-stamped name below lands next to the chosen
            ' file.
            temp = My.Computer.FileSystem.GetDirectoryInfo(file1).Parent.FullName
            tempnum = MessageBox.Show(file1 & " already exits--Replace it?", "File Exists", MessageBoxButtons.OKCancel, MessageBoxIcon.Error)
            ' 2 is DialogResult.Cancel. It only adds a notice, because the day-stamped name on the
            ' next line is used after OK or Cancel alike.
            If tempnum = 2 Then
                MessageBox.Show("Will save file as " & Filetag & "_" & Cowherd & "_" & Farm & "_" & Date.Today.Year & "_" & Date.Today.Month & "_" & Date.Today.Day & Filekind)
            End If
            ' For example, "RT_" & "_" & "ABCDE_HERD1_<year>_<month>_<day>_ Retired.csv", in the
            ' chosen folder.
            file1 = temp & "\" & Filetag & "_" & Cowherd & "_" & Farm & "_" & Date.Today.Year & "_" & Date.Today.Month & "_" & Date.Today.Day & Filekind & ".csv"
        End If
        '
        If file1 = "" Then Exit Sub
        If file1 = "2" Then Exit Sub
        ' createcsvfile writes to file1 and then shows the result.
        Call createcsvfile()
        playclick()
    End Sub
    Protected Overridable Sub checkdata()
        ' As in CCIACows, an animal without a valid CCIA tag stops the file and stays selected.
        temp = ""
        ' Each animal is selected in turn so that .Text returns its line.
        For L = 0 To Selectedlstbx.Items.Count - 1
            Selectedlstbx.SelectedIndex = L
            cwsplit = Split(Selectedlstbx.Text, ", ")
            ' The tag checks run only when RDFnum is not "000".
            If My.Settings.RDFnum <> "000" Then
                If cwsplit(3) = "" Or Len(cwsplit(3)) < 9 Then
                    introlbl.Visible = True
                    MessageBox.Show("Animals RFID# must have at least 9 digits to be valid")
                    Selectedlstbx.SelectedIndex = L
                    temp = "notdone"
                    Exit Sub
                End If
                ' With RDFnum "999", the tag "99912345678" has 11 characters and is rejected.
                ' "12345678901" passes both checks.
                If Len(cwsplit(3)) < 15 And Mid(cwsplit(3), 1, 3) = My.Settings.RDFnum Then
                    introlbl.Visible = True
                    MessageBox.Show("Animals RFID# must have at least 15 digits to be valid when prefexed by " & My.Settings.RDFnum)
                    Selectedlstbx.SelectedIndex = L
                    temp = "notdone"
                    Exit Sub
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Builds the 12 column names. csvline must write 12 fields in this same order.
    ''' </summary>
    Protected Overridable Sub Documentheader()
        header = ""
        'Header line 
        header &= """EVENT_TYPE"","
        header &= """SOURCE_ACCOUNT"","
        header &= """EVENT_DATE"","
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
    Private Sub createcsvfile()
        Dim eventdate As String
        Try
            ' The header is built first, because the first PrintLine writes it and Filltxbx shows
            ' it.
            Call Documentheader()
            Printtemp = "" 'clear text for screen display
            ' The event's date is the picker's, written yyyymmdd.
            eventdate = DateTimePicker1.Value.ToString("yyyyMMdd")
            filenum = FreeFile()
            ' Output mode replaces any file already at file1.
            FileOpen(filenum, file1, OpenMode.Output)
            '
            PrintLine(filenum, header)
            For L = 0 To Selectedlstbx.Items.Count - 1
                Selectedlstbx.SelectedIndex = L
                ' csvline reads cwsplit, so the split must happen before the call.
                cwsplit = Split(Selectedlstbx.Text, ", ")
                temp = csvline(eventdate)
                PrintLine(filenum, temp)

                ' The same lines gather in Printtemp, each after a line break, for the on-screen
                ' copy.
                Printtemp &= vbCrLf & temp
            Next
            FileClose()
            '
        Catch ex As Exception
            FileClose()
            MessageBox.Show("Sorry, an error has occured creating your CLIA upload file--Please inform developer." & ex.Message)
        End Try
        ' Filltxbx runs after the Catch as well, showing the header and whatever lines were built.
        Call Filltxbx()
        '
    End Sub
    ''' <summary>
    ''' The file's line for the animal in cwsplit. Converting the tag to Int64 drops leading zeros and
    ''' throws on any non-digit, which ends the file in createcsvfile's Catch.
    ''' </summary>
    Protected Overridable Function csvline(ByVal eventdate As String) As String
        Dim Dnum As Int64 = Convert.ToInt64(cwsplit(3))
        ' For example, event "RETIRE", account "A1", tag "0012345", premises "P1" and sex "F" give
        ' "RETIRE","A1",<date>,12345,,,"P1","F","C",,, with 12 fields matching Documentheader.
        Return """" & [event] & """,""" & account & """," & eventdate & "," & Dnum & ",,,""" & SPrem & """,""" & cwsplit(4) & """,""C"",,,"
    End Function
    Private Sub Filltxbx()
        ' Printtemp starts each line with a line break, so the header stays alone on the first
        ' line.
        Filetextbox.Text = header & Printtemp
        Filetextbox.Visible = True
        Filetextbox.BringToFront()
        MessageBox.Show("File Created and saved as shown---Double Click on file display to Hide/Close it---You may click on 'Go to CLIA website' to upload file. ")
    End Sub
    Private Sub Filetextbox_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Filetextbox.MouseDoubleClick
        Filetextbox.Visible = False
        Filetextbox.Clear()
    End Sub
    Private Sub websitelbl_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles websitelbl.LinkClicked
        temp = My.Settings.CLIAweb
        ' Process.Start opens the stored address with the system's default handler.
        Process.Start(temp)
    End Sub
    Private Sub websitelbl_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles websitelbl.MouseDoubleClick
        temp = InputBox("If Website Address has Changed--type in new address", "Change CLIA link", "http://www.clia.livestockid.ca")
        ' A blank entry keeps the old address. Save runs either way.
        If temp <> "" Then My.Settings.CLIAweb = temp
        My.Settings.Save()
    End Sub
    ''' <summary>
    ''' A click on either number label re-prompts, through the same path as the file button.
    ''' </summary>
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
    ''' Switches the working herd. It sets the folder, label, account and premises by list position,
    ''' then reloads that herd's animals.
    ''' </summary>
    Private Sub Herdslst_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Herdslst.SelectedIndexChanged
        '
        Dim herdpath As String = ""
        Dim Taccount, TPrem As String
        ' The previous herd's numbers are kept to compare with the new ones below.
        Taccount = account
        TPrem = SPrem
        If Herdslst.SelectedIndex = 0 Then
            ' The first herd lives directly under UserDir. The others live under UserDir\Herdbook.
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
        ' With no selection, herdpath stays "" and Custdir is UserDir itself.
        Custdir = My.Settings.UserDir & herdpath
        hdlbl.Visible = True
        Call getherdsz() 'check size of cow file
        Herdmatch = "yes"
        ' Animals of herds with other account or premises numbers do not go in one file.
        If Taccount <> account Then
            Herdmatch = "no"
            Fileforslctedbtn.Enabled = False
        Else : Herdmatch = "yes"
            Fileforslctedbtn.Enabled = True
        End If
        '
        If TPrem <> SPrem Then
            Herdmatch = "no"
            Fileforslctedbtn.Enabled = False
        End If

        Accountlbl.Text = "Prod.Acnt# " & account
        Premiseslbl.Text = "ProducerPemises# " & SPrem
        ' Saving is set to "no" in Load, so the new herd's animals are listed.
        If Saving = "no" Then Call getcowdir() 'load next herd if not in the process of saving data
        '
    End Sub
    ''' <summary>
    ''' Reads three 10-character fields from FileSize.kd. It can only raise Herdsize, which bounds
    ''' getcowdir's loop, and never lowers it.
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
                ' Val gives 0 for non-numeric text, so such a file changes nothing. For example,
                ' Herdsize 200 and sz(3) "250" raise Herdsize to 250 and store sz(1) as Numhead.
                If Val(sz(3)) > My.Settings.Herdsize Then
                    My.Settings.Herdsize = sz(3)
                    My.Settings.Numhead = sz(1)
                    My.Settings.Save()
                End If
                FileClose(filenum)
            Catch ex As Exception
                ' A read error closes every open file without a message.
                FileClose()
            End Try
        End If
    End Sub
    Private Sub Herdsbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Herdsbtn.Click
        Herdslst.Visible = True
        Herdslst.BringToFront()
        ' The herd list and the herd label both appear at the button's left edge, 30 pixels from
        ' the top.
        Herdslst.Location = New Point(Herdsbtn.Bounds.Left, 30)
        hdlbl.Location = New Point(Herdsbtn.Bounds.Left, 30)
    End Sub
End Class
