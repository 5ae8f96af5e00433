''' <summary>
''' CrossRef, a sibling of CCIACows: the user picks animals of the herd whose CCIA tags are lost,
''' puts a new tag to each, saves the new tags to the herd files and writes the CLIA upload file that
''' cross-references each old tag to its new one, with the producer account and premises.
''' </summary>
Public Class CrossRef
    Dim Custdir, temp, out, cull, header, Printtemp, file1, account, Herdmatch, temp4, Cowname As String
    Dim cwdir(4) As String
    Dim cow(26) As String
    Dim SPrem, Saving As String
    Dim cwsplit(5) As String
    Dim cw(26) As Integer
    Dim tempnum, filenum, L, selected, herds, lastload, x, tg, count, line As Integer
    Dim herdnumber, dirfilenum, cowfilenum, T As Integer
    Dim saveds, CCIATag As String
    Private Sub CrossRef_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cw(1) = 15 'RFID# 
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
        getherdsz()
        account = My.Settings.CLIAaccount
        SPrem = My.Settings.Premises
        '
        Herdslst.Items.Add(My.Settings.Herdone)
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
        Saving = "no"
        Herdslst.SelectedIndex = 0
        '
        Premiseslbl.Text = "Prod.Premise# " & SPrem
        Accountlbl.Text = "Prod.Acnt# " & account
        AcceptButton = enterbtn
        If herds > 1 Then
            Herdsbtn.Visible = True
            hdlbl.Visible = True
            Herdslst.SelectedIndex = My.Settings.holddir
        End If
    End Sub
    Public Sub getcowdir()
        '
        Herdlistbx.Items.Clear()
        Try
            dirfilenum = FreeFile()
            FileOpen(dirfilenum, Custdir & "\HerdFiles\HBcowdir.kd", OpenMode.Binary)
            cowfilenum = FreeFile()
            FileOpen(cowfilenum, Custdir & "\HerdFiles\HBCows.kd", OpenMode.Binary)
            out = "no"
            temp = ""
            tg = 0
            For tg = 0 To My.Settings.Herdsize
                count = 0
                For x = 1 To 4
                    line = (tg * 64) + count + 1
                    temp = New String(" ", 16)
                    FileGet(dirfilenum, temp, line)
                    temp = temp.Trim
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
            If Herdlistbx.Items.Count > 0 Then lastload = Herdslst.SelectedIndex
        Catch ex As Exception
            MessageBox.Show("An Error has occured while loading Cow files files---Please Inform Alex- " & ex.Message)
            FileClose()
        End Try
    End Sub
    Public Sub getcowrecord()
        '
        Try
            count = 0
            tg = herdnumber
            For x = 1 To 26
                line = (tg * 522) + count + 1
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
    Private Sub playclick()
        Dim player As New Media.SoundPlayer
        player.Stream = My.Resources.staple_02
        My.Computer.Audio.Play(player.Stream, AudioPlayMode.WaitToComplete)
    End Sub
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
        Savebtn.Text = "Save new CCIA#'s to Your Herd Files"
    End Sub
    Private Sub removebtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles removebtn.Click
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
    Private Sub CCIAtxbx_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CCIAtxbx.MouseClick
        CCIAtxbx.ForeColor = Color.DarkGreen
    End Sub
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
        If CCIAtxbx.Text = "" Then Exit Sub
        Dim clean As String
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
        temp = cwsplit(0) & ", " & cwsplit(1) & ", " & cwsplit(2) & ", " & cwsplit(3) & ", " & cwsplit(4) & ", " & cwsplit(5) & ", " & CCIAtxbx.Text.Trim
        Selectedlstbx.Items.RemoveAt(L)
        Selectedlstbx.Items.Insert(L, temp)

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
                tg = herdnumber
                ' Field 9, the CCIA tag, starts 96 bytes into the record (15+4+12+25+15+7+6+12).
                line = (tg * 522) + 96 + 1
                temp = CCIATag & New String(" ", cw(9) - Len(CCIATag))
                FilePut(cowfilenum, temp, line)
            End If
        Catch ex As Exception
            MessageBox.Show("error while saving cow record" & ex.Message)
            Exit Sub
        End Try
    End Sub
    '
    Private Sub accountnumber()
        '
        'New method of obtaining the CLIA account number after the first time--All accounts entered in user info will have to be redone
        temp = ""
        account = temp.Trim.ToUpper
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
        account = temp.Trim.ToUpper

        Accountlbl.Text = "Prod.Acnt# " & account
        getpremisesID()
    End Sub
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
        SPrem = temp.Trim.ToUpper

        Premiseslbl.Text = "Prod.Premise# " & SPrem
        Call saveaccounts()
    End Sub
    Private Sub saveaccounts()
        temp = My.Settings.CLIAaccount & Chr(174) & My.Settings.Premises
        temp &= Chr(174) & My.Settings.CLIAaccount2 & Chr(174) & My.Settings.Premises2
        temp &= Chr(174) & My.Settings.CLIAaccount3 & Chr(174) & My.Settings.Premises3
        temp &= Chr(174) & My.Settings.CLIAaccount4 & Chr(174) & My.Settings.Premises4
        filenum = FreeFile()
        FileOpen(filenum, My.Settings.UserDir & "\" & My.Settings.Herdone & "\Accounts.kd", OpenMode.Output)
        Write(filenum, temp)

        FileClose()
        '
        MessageBox.Show("Account numbers Saved")
        Exit Sub
    End Sub
    Private Sub Fileforslctedbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fileforslctedbtn.Click
        If My.Settings.CLIAaccount = "no account number" Then : Call accountnumber()
            If My.Settings.CLIAaccount = "no account number" Then Exit Sub
            MessageBox.Show("Thank you.--Click OK to continue")
        End If
        Call checkdata()
        If temp = "notdone" Then Exit Sub
        Dim Farm, Cowherd As String
        Farm = Mid(hdlbl.Text, 1, 5)
        Cowherd = Mid(My.Settings.custlname, 1, 5)
        temp = Cowherd & "_" & Farm & "_" & Date.Today.Year & "_" & Date.Today.Month & "_ CrossRef"
        MessageBox.Show("Your file name is [CR__" & temp & "]  When you select where to place this file--Click on Folder only--Do not allow a file within the folder to be selected")
        Dim dlg As New SaveFileDialog
        dlg.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        dlg.Filter = "Files (*.csv)|*.csv|All Files (*.*)|*.*"
        dlg.FileName = "CR_" & temp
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
                MessageBox.Show("Will save file as CR__" & Cowherd & "_" & Farm & "_" & Date.Today.Year & "_" & Date.Today.Month & "_" & Date.Today.Day & "_ CrossRef")
            End If
            file1 = temp & "\CR__" & Cowherd & "_" & Farm & "_" & Date.Today.Year & "_" & Date.Today.Month & "_" & Date.Today.Day & "_ CrossRef" & ".csv"
        End If
        '
        If file1 = "" Then Exit Sub
        If file1 = "2" Then Exit Sub
        Call createcsvfile()
        playclick()
    End Sub
    Private Sub checkdata()
        ' As in CCIACows, an animal without a valid CCIA tag, old or new, stops the file and stays
        ' selected.
        temp = ""
        For L = 0 To Selectedlstbx.Items.Count - 1
            Selectedlstbx.SelectedIndex = L
            cwsplit = Split(Selectedlstbx.Text, ", ")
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
    Private Sub Documentheader()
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
    Private Sub createcsvfile()
        Dim sex, [event] As String
        Dim Dnum, Newnum As Int64
        Dim eventdate As String
        Dim species As String = "C"
        Dim csvline As String
        Try
            Call Documentheader()
            Printtemp = "" 'clear text for screen display
            [event] = "CROSSREF"
            ' The date of the new tags is the picker's, written yyyymmdd.
            eventdate = DateTimePicker1.Value.ToString("yyyyMMdd")
            filenum = FreeFile()
            FileOpen(filenum, file1, OpenMode.Output)
            '
            PrintLine(filenum, header)
            For L = 0 To Selectedlstbx.Items.Count - 1
                Selectedlstbx.SelectedIndex = L
                cwsplit = Split(Selectedlstbx.Text, ", ")
                Dnum = Convert.ToInt64(cwsplit(3))
                Newnum = Convert.ToInt64(cwsplit(6))
                sex = cwsplit(4)
                csvline = """" & [event] & """,""" & account & """," & eventdate & "," & Dnum & "," & Newnum & ",""" & SPrem & """,""" & sex & """,""" & species & """,,,"
                PrintLine(filenum, csvline)

                Printtemp &= vbCrLf & csvline
            Next
            FileClose()
            '
        Catch ex As Exception
            FileClose()
            MessageBox.Show("Sorry, an error has occured creating your CLIA upload file--Please inform developer." & ex.Message)
        End Try
        Call Filltxbx()
        '
    End Sub
    Private Sub Filltxbx()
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
        Process.Start(temp)
    End Sub
    Private Sub websitelbl_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles websitelbl.MouseDoubleClick
        temp = InputBox("If Website Address has Changed--type in new address", "Change CLIA link", "http://www.clia.livestockid.ca")
        My.Settings.CLIAweb = temp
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
    Private Sub Herdslst_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Herdslst.SelectedIndexChanged
        '
        Dim herdpath As String = ""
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
        If Saving = "no" Then Call getcowdir() 'load next herd if not in the process of saving data
        '
    End Sub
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
                End If
                FileClose(filenum)
            Catch ex As Exception
                FileClose()
            End Try
        End If
    End Sub
    Private Sub Herdsbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Herdsbtn.Click
        Herdslst.Visible = True
        Herdslst.BringToFront()
        Herdslst.Location = New Point(Herdsbtn.Bounds.Left, 30)
        hdlbl.Location = New Point(Herdsbtn.Bounds.Left, 30)
    End Sub
End Class
