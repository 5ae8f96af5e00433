Partial Public Class Mainpage

    ' The list files of Lists, their entries and widths as lists.vb and Search keep them; listboxes
    ' gives the page lists each file fills, and savelists writes each file from the first of them.
    Private ReadOnly listfiles() As String = {"", "bcolor.kd", "fcolor.kd", "cfeze.kd", "cfsize.kd", "cfcond.kd", "cfhealth.kd", "cftreat.kd", "cwcond.kd", "cwhealth.kd", "cwtreat.kd", "cwdisp.kd", "cwbag.kd", "cwfeet.kd", "mothering.kd", "Pasture.kd", "Bulls.kd"}
    Private ReadOnly listentries() As Integer = {0, 15, 15, 12, 15, 15, 15, 15, 10, 15, 16, 12, 15, 10, 8, 21, 50}
    Private ReadOnly listwidths() As Integer = {0, 12, 12, 15, 7, 12, 15, 12, 12, 15, 12, 10, 10, 10, 10, 10, 10}

    Private Function listboxes(ByVal n As Integer) As ListBox()
        Select Case n
            Case 1 : Return {Cbodycolist, cfbodycollst}
            Case 2 : Return {Cfacecolst, cffacecollst}
            Case 3 : Return {cfezelst, Cezelst}
            Case 4 : Return {cfsizelst, Csizelst}
            Case 5 : Return {cfcondlst}
            Case 6 : Return {cfhealthlst}
            Case 7 : Return {cftreatlst}
            Case 8 : Return {Ccondlst}
            Case 9 : Return {CHeathlst}
            Case 10 : Return {Ctreatlist}
            Case 11 : Return {Cdisposlist}
            Case 12 : Return {Cbaglst}
            Case 13 : Return {Cfeetlst}
            Case 14 : Return {Cmothlst}
            Case 15 : Return {Cpastlist, cfpastlst}
            Case Else : Return {Sirelst, cfsirelstbx}
        End Select
    End Function

    ''' <summary>
    ''' Finds Cowname in HBcowdir.kd. With addcow "yes" it looks for room for a new cow: out "here"
    ''' and herdnumber at the first free ("#") slot, or temp "cowinherd" when the name is taken.
    ''' Otherwise out is "here" with cwdir, herdnumber, photo and cull set when the cow is found,
    ''' and "none" when she is not.
    ''' </summary>
    Private Sub getcowdir()
        Dim fields(4) As String
        Dim slot, f As Integer
        temp = ""
        out = "no"
        If My.Computer.FileSystem.FileExists(Custdir & "\HerdFiles\HBcowdir.kd") = False Then
            MessageBox.Show("Cannot find files--either files not created yet or Directory not Set--See Tools to Create or Find your Herd")
            temp = "no files"
            out = "none"
            Exit Sub
        End If
        If Cowname = "" Or Cowname = Nothing Then
            MessageBox.Show("you must put cows name in textbox")
            out = "none"
            Exit Sub
        End If
        ' "#" is the free-slot marker of every file, so no name may start with it.
        If Mid(Cowname, 1, 1) = "#" Then
            MessageBox.Show("can't use # to start tag number")
            out = "none"
            Exit Sub
        End If
        Try
            dirfilenum = FreeFile()
            FileOpen(dirfilenum, Custdir & "\HerdFiles\HBcowdir.kd", OpenMode.Binary)
            For slot = 0 To My.Settings.Herdsize
                count = 0
                For f = 1 To 4
                    ' 64-byte slots of four 16-character fields: name, number, photo, status.
                    line = slot * 64 + count + 1
                    fields(f) = New String(" ", 16)
                    FileGet(dirfilenum, fields(f), line)
                    fields(f) = fields(f).Trim
                    count = count + 16
                Next
                If fields(1) = "#" Then
                    If addcow = "yes" Then herdnumber = slot : out = "here" Else out = "none"
                    Exit For
                End If
                If fields(1).ToUpper = Cowname.ToUpper Then
                    If addcow = "yes" Then
                        temp = "cowinherd"
                        out = "yes"
                    Else
                        For f = 1 To 4
                            cwdir(f) = fields(f)
                        Next
                        herdnumber = slot
                        photo = cwdir(3)
                        cull = cwdir(4)
                        out = "here"
                    End If
                    Exit For
                End If
            Next
            FileClose(dirfilenum)
            If out = "no" Then
                If addcow = "yes" Then MessageBox.Show("All records full or YOU Have Not Created Them Yet--no room for " & Cowname)
                out = "none"
            End If
        Catch ex As Exception
            FileClose()
            out = "none"
            MessageBox.Show("Can't Load Cow's file " & ex.Message)
        End Try
    End Sub

    Private Sub putcowdir()
        If herdnumber < 0 Then
            MessageBox.Show("Have no Filenumber for cow-can't Save")
            Exit Sub
        End If
        Try
            dirfilenum = FreeFile()
            FileOpen(dirfilenum, Custdir & "\HerdFiles\HBcowdir.kd", OpenMode.Binary)
            count = 0
            cwdir(1) = Cowname.Trim
            cwdir(2) = herdnumber
            cwdir(3) = photo
            cwdir(4) = cull
            For f As Integer = 1 To 4
                temp = cwdir(f) & New String(" ", 16 - Len(cwdir(f)))
                line = herdnumber * 64 + count + 1
                FilePut(dirfilenum, temp, line)
                count = count + 16
            Next
            FileClose(dirfilenum)
        Catch ex As Exception
            MessageBox.Show("error while saving cow dir" & ex.Message)
            FileClose()
        End Try
    End Sub

    Private Sub getcowrecord()
        Try
            cowfilenum = FreeFile()
            FileOpen(cowfilenum, Custdir & "\HerdFiles\HBCows.kd", OpenMode.Binary)
            count = 0
            For f As Integer = 1 To 26
                ' 522-byte records, the fields back to back at the widths in cw.
                line = herdnumber * 522 + count + 1
                temp = New String(" ", cw(f))
                FileGet(cowfilenum, temp, line)
                cow(f) = temp.Trim
                count = count + cw(f)
            Next
            FileClose(cowfilenum)
        Catch ex As Exception
            MessageBox.Show("Error getting cow's record--Please inform developer- " & ex.Message)
            FileClose()
        End Try
    End Sub

    Private Sub putcowrecord()
        Try
            ' The cow array must belong to this name before her 522-byte record is overwritten.
            If Cowname = "" Or Cowname <> cow(1) Or herdnumber < 0 Then
                MessageBox.Show("Have a bad Cowname or filenumber --Reload Cow")
                Exit Sub
            End If
            cowfilenum = FreeFile()
            FileOpen(cowfilenum, Custdir & "\HerdFiles\HBCows.kd", OpenMode.Binary)
            count = 0
            If Val(cow(2)) < 1950 Then cow(2) = Date.Now.Year - 2
            For f As Integer = 1 To 25
                If cow(f) Is Nothing Then cow(f) = ""
                line = herdnumber * 522 + count + 1
                temp = cow(f) & New String(" ", cw(f) - Len(cow(f)))
                FilePut(cowfilenum, temp, line)
                count = count + cw(f)
            Next
            FileClose(cowfilenum)
        Catch ex As Exception
            MessageBox.Show("error while saving cow record" & ex.Message)
            FileClose()
        End Try
    End Sub

    ''' <summary>
    ''' Reads the cow's 14 calf slots (7140 bytes a cow, 510 a slot). all ends at the last slot
    ''' holding a calf, -1 for none. A free slot ("#" year) is read too, since Send to Pasture puts
    ''' the coming calf's pasture and sire in the first free one.
    ''' </summary>
    Private Sub getcalfrecord()
        Dim r, f As Integer
        all = -1
        For r = 0 To 13
            For f = 1 To 24
                calf(r, f) = ""
            Next
        Next
        Try
            calffilenum = FreeFile()
            FileOpen(calffilenum, Custdir & "\HerdFiles\HBcalffile.kd", OpenMode.Binary)
            For r = 0 To 13
                count = 0
                calf(r, 0) = cwdir(1)
                For f = 1 To 24
                    line = herdnumber * 7140 + r * 510 + count + 1
                    temp = New String(" ", cf(f))
                    FileGet(calffilenum, temp, line)
                    temp = temp.Trim
                    If f = 1 And temp = "#" Then temp = ""
                    calf(r, f) = temp
                    count = count + cf(f)
                Next
                If calf(r, 1) = "" Then Exit For
                all = r
            Next
            FileClose(calffilenum)
        Catch ex As Exception
            MessageBox.Show("Error getting calf records--Please inform developer- " & ex.Message)
            FileClose()
        End Try
    End Sub

    ''' <summary>
    ''' Writes all 14 calf slots of the cow back; a slot with no year is written free ("#").
    ''' </summary>
    Private Sub putcalfrecord()
        Dim r, f As Integer
        If herdnumber < 0 Then
            MessageBox.Show("Have no Filenumber for cow-can't Save")
            Exit Sub
        End If
        Try
            calffilenum = FreeFile()
            FileOpen(calffilenum, Custdir & "\HerdFiles\HBcalffile.kd", OpenMode.Binary)
            For r = 0 To 13
                count = 0
                For f = 1 To 24
                    If calf(r, f) Is Nothing Then calf(r, f) = ""
                    temp = calf(r, f).Trim
                    If f = 1 And temp = "" Then temp = "#"
                    temp = temp & New String(" ", cf(f) - Len(temp))
                    line = herdnumber * 7140 + r * 510 + count + 1
                    FilePut(calffilenum, temp, line)
                    count = count + cf(f)
                Next
            Next
            FileClose(calffilenum)
        Catch ex As Exception
            MessageBox.Show("error while saving calf record" & ex.Message)
            FileClose()
        End Try
    End Sub

    ''' <summary>
    ''' Loads Cowname: her directory entry, record, tree and calves, and fills the cow page, the
    ''' tree boxes and the calf list. The snapshots incow and calvesin are taken last, so
    ''' checkinfochange and checkcalvesinout see only the user's changes.
    ''' </summary>
    Private Sub getcow()
        addcow = "no"
        getcowdir()
        If out <> "here" Then
            MessageBox.Show(Cowname & " is not in this Herd's records--check the name or use Search")
            Cowname = ""
            Exit Sub
        End If
        Cowname = cwdir(1)
        getcowrecord()
        gettree()
        getcalfrecord()
        For f As Integer = 1 To 24
            cowboxes()(f).Text = cow(f)
        Next
        cwtattootxt.Text = cow(25)
        For t = 1 To 24
            TreePanel.Controls("TreeBox" & t).Text = tree(t)
        Next
        cfcalflistlstbx.Items.Clear()
        For r As Integer = 0 To all
            cfcalflistlstbx.Items.Add(calf(r, 1))
        Next
        y = all
        If all >= 0 Then cfcalflistlstbx.SelectedIndex = all
        Cowtaglbl.Text = Cowname
        Ccfnumlbl.Text = CStr(all + 1) & " calves"
        If all >= 0 Then LastCalf.Text = "Last calf " & calf(all, 1) & " " & calf(all, 2) Else LastCalf.Text = "Last calf"
        If all < 13 Then Bredtolbl.Text = "Bred to " & calf(all + 1, 14)
        Newcalfbtn.Visible = True
        cfsavebtn.Visible = True
        If treesearch <> "on" Then getphoto()
        getextracowdata()
        incow = cowsnapshot()
        calvesin = calfsnapshot()
    End Sub

    Private Function cowsnapshot() As String
        Dim s As String = ""
        For f As Integer = 1 To 26
            s = s & cow(f).Trim
        Next
        Return s
    End Function

    Private Function calfsnapshot() As String
        Dim s As String = ""
        For r As Integer = 0 To 13
            For f As Integer = 1 To 24
                s = s & calf(r, f) & ","
            Next
        Next
        Return s
    End Function

    Private Sub gettree()
        Try
            treefilenum = FreeFile()
            FileOpen(treefilenum, Custdir & "\HerdFiles\Tree.kd", OpenMode.Binary)
            count = 0
            For f As Integer = 1 To 24
                ' 24 fields of 16 bytes make the 384-byte tree record.
                line = herdnumber * 384 + count + 1
                temp = New String(" ", 16)
                FileGet(treefilenum, temp, line)
                tree(f) = temp.Trim
                If tree(f) = "" Then tree(f) = "#"
                count = count + 16
            Next
            FileClose(treefilenum)
        Catch ex As Exception
            MessageBox.Show("error while loading cow tree" & ex.Message)
            FileClose()
        End Try
    End Sub

    Private Sub puttree()
        If herdnumber < 0 Then
            MessageBox.Show("Have no Filenumber for cow-can't Save")
            Exit Sub
        End If
        Try
            treefilenum = FreeFile()
            FileOpen(treefilenum, Custdir & "\HerdFiles\Tree.kd", OpenMode.Binary)
            count = 0
            For f As Integer = 1 To 24
                ' Blank tree fields are written as "#".
                If tree(f) Is Nothing OrElse tree(f).Trim = "" Then tree(f) = "#"
                temp = tree(f) & New String(" ", 16 - Len(tree(f)))
                line = herdnumber * 384 + count + 1
                FilePut(treefilenum, temp, line)
                count = count + 16
            Next
            FileClose(treefilenum)
        Catch ex As Exception
            MessageBox.Show("error while saving cow tree" & ex.Message)
            FileClose()
        End Try
    End Sub

    ''' <summary>
    ''' A tree box was clicked: Cowname holds that relative. Her own pedigree opens in the tree
    ''' panel, and her figures are added to the grid below the cow's.
    ''' </summary>
    Private Sub gettreecow()
        Dim savenumber As Integer = herdnumber
        basecow = cow(1)
        checkinfochange()
        addcow = "no"
        getcowdir()
        If out <> "here" Then
            MessageBox.Show(Cowname & " is not recorded in this Herd")
            Cowname = basecow
            herdnumber = savenumber
            Exit Sub
        End If
        clearpages()
        getcow()
        CowIDtxbx.Text = Cowname
        Treeinfogrd.Rows.Add(1)
        Treeinfogrd.Item(0, Treeinfogrd.Rows.Count - 1).Value = Cowname
        Getgridinfo()
        Treeinfogrd.Visible = True
        TreePanel.Visible = True
        TreePanel.BringToFront()
    End Sub

    ''' <summary>
    ''' Forms Tree.kd for a herd that has none, from the cow records: the dam (1), the sire (2), the
    ''' cow (9), her sisters by the same dam (10-16) and her daughters (17-24).
    ''' </summary>
    Private Sub converttree()
        Dim names(My.Settings.Herdsize), dams(My.Settings.Herdsize), sires(My.Settings.Herdsize) As String
        Dim last, r, s, sis, dau As Integer
        Dim f As Integer
        last = -1
        Try
            dirfilenum = FreeFile()
            FileOpen(dirfilenum, Custdir & "\HerdFiles\HBcowdir.kd", OpenMode.Binary)
            cowfilenum = FreeFile()
            FileOpen(cowfilenum, Custdir & "\HerdFiles\HBCows.kd", OpenMode.Binary)
            For r = 0 To My.Settings.Herdsize
                temp = New String(" ", 16)
                FileGet(dirfilenum, temp, CLng(r * 64 + 1))
                If temp.Trim = "#" Or temp.Trim = "" Then Exit For
                names(r) = temp.Trim
                ' The sire (field 13) starts 272 bytes into the record and the dam (17) 332.
                temp = New String(" ", cw(13))
                FileGet(cowfilenum, temp, CLng(r * 522 + 273))
                sires(r) = temp.Trim
                temp = New String(" ", cw(17))
                FileGet(cowfilenum, temp, CLng(r * 522 + 333))
                dams(r) = temp.Trim
                last = r
            Next
            FileClose()
            treefilenum = FreeFile()
            FileOpen(treefilenum, Custdir & "\HerdFiles\Tree.kd", OpenMode.Binary)
            For r = 0 To My.Settings.Herdsize
                For f = 1 To 24
                    tree(f) = "#"
                Next
                If r <= last Then
                    tree(9) = names(r)
                    If dams(r) <> "" Then tree(1) = dams(r)
                    If sires(r) <> "" Then tree(2) = sires(r)
                    sis = 10 : dau = 17
                    For s = 0 To last
                        If s <> r And dams(s) <> "" And dams(s) = dams(r) And sis <= 16 Then tree(sis) = names(s) : sis += 1
                        If dams(s) = names(r) And dau <= 24 Then tree(dau) = names(s) : dau += 1
                    Next
                End If
                For f = 1 To 24
                    temp = Mid(tree(f), 1, 16)
                    FilePut(treefilenum, temp & New String(" ", 16 - Len(temp)), CLng(r * 384 + (f - 1) * 16 + 1))
                Next
            Next
            FileClose(treefilenum)
        Catch ex As Exception
            MessageBox.Show("Unable to form the Tree file " & ex.Message)
            FileClose()
        End Try
    End Sub

    ''' <summary>
    ''' Reads this herd's FileSize.kd (herd size, oldest year, record count) into the settings.
    ''' </summary>
    Private Sub getherdsz()
        Dim sizes(3) As String
        If My.Computer.FileSystem.FileExists(Custdir & "\HerdFiles\FileSize.kd") = False Then Exit Sub
        Try
            filenum = FreeFile()
            FileOpen(filenum, Custdir & "\HerdFiles\FileSize.kd", OpenMode.Binary)
            count = 0
            For f As Integer = 1 To 3
                line = count + 1
                temp = New String(" ", 10)
                FileGet(filenum, temp, line)
                sizes(f) = temp.Trim
                count = count + 10
            Next
            FileClose(filenum)
            If Val(sizes(3)) >= 1 Then
                My.Settings.Herdsize = CInt(sizes(3))
                If Val(sizes(1)) >= 1 Then My.Settings.Numhead = CInt(sizes(1))
                My.Settings.Save()
                HBsize = My.Settings.Numhead * 1.35
                ReDim findcalf(HBsize, 2)
            End If
        Catch ex As Exception
            FileClose()
            MessageBox.Show("Unable to read the herd size file " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reads Herds.kd (four 15-byte herd names, "none" for a free place) into the settings and the
    ''' herd lists.
    ''' </summary>
    Private Sub getherds()
        Dim hd(4) As String
        hd(1) = My.Settings.Herdone : hd(2) = My.Settings.Herdtwo : hd(3) = My.Settings.Herdthree : hd(4) = My.Settings.Herdfour
        Try
            If My.Computer.FileSystem.FileExists(My.Settings.UserDir & "\Herdbook\Herds.kd") Then
                filenum = FreeFile()
                FileOpen(filenum, My.Settings.UserDir & "\Herdbook\Herds.kd", OpenMode.Binary)
                count = 0
                For h As Integer = 1 To 4
                    line = count + 1
                    temp = New String(" ", 15)
                    FileGet(filenum, temp, line)
                    If temp.Trim = "" Then temp = "none"
                    hd(h) = temp.Trim
                    count = count + 15
                Next
                FileClose(filenum)
            End If
        Catch ex As Exception
            FileClose()
        End Try
        My.Settings.Herdone = hd(1) : My.Settings.Herdtwo = hd(2) : My.Settings.Herdthree = hd(3) : My.Settings.Herdfour = hd(4)
        My.Settings.Save()
        Herdslst.Items.Clear()
        herdslstbx.Items.Clear()
        For h As Integer = 1 To 4
            If hd(h) <> "none" And hd(h) <> "" Then
                Herdslst.Items.Add(hd(h))
                herdslstbx.Items.Add(hd(h))
            End If
        Next
        herds = Herdslst.Items.Count
        ToolStripherds.Visible = herds > 1
        Herdslbl.Visible = herds > 1
    End Sub

    ''' <summary>
    ''' Herdtags.kd, beside Accounts.kd in the first herd's folder, holds the tag folder each herd
    ''' takes its tag numbers from (tgsave 1 to 4), joined by Chr(174). The tagging panel's boxes
    ''' show which herd each one shares with.
    ''' </summary>
    Private Sub getherdtags()
        Dim s() As String
        Try
            If My.Computer.FileSystem.FileExists(My.Settings.UserDir & "\" & My.Settings.Herdone & "\Herdtags.kd") Then
                filenum = FreeFile()
                FileOpen(filenum, My.Settings.UserDir & "\" & My.Settings.Herdone & "\Herdtags.kd", OpenMode.Input)
                Input(filenum, temp1)
                FileClose(filenum)
                s = Strings.Split(temp1, Chr(174))
                For h As Integer = 1 To 4
                    If s(h - 1) <> "" And s(h - 1) <> "none" Then tgsave(h) = s(h - 1)
                Next
            End If
        Catch ex As Exception
            FileClose()
        End Try
        CheckBox1.Checked = tgsave(2) <> tgsave(1)
        CheckBox2.Checked = tgsave(2) = tgsave(1)
        CheckBox4.Checked = tgsave(3) = tgsave(1)
        CheckBox5.Checked = tgsave(3) = tgsave(2) And Not CheckBox4.Checked
        CheckBox3.Checked = Not (CheckBox4.Checked Or CheckBox5.Checked)
        CheckBox7.Checked = tgsave(4) = tgsave(1)
        CheckBox8.Checked = tgsave(4) = tgsave(2) And Not CheckBox7.Checked
        CheckBox9.Checked = tgsave(4) = tgsave(3) And Not (CheckBox7.Checked Or CheckBox8.Checked)
        CheckBox6.Checked = Not (CheckBox7.Checked Or CheckBox8.Checked Or CheckBox9.Checked)
        Tagdir = tgsave(Math.Max(Herdslst.SelectedIndex, 0) + 1)
        If Tagdir Is Nothing Then Tagdir = Custdir
    End Sub

    Private Sub saveHerdtags()
        Try
            temp = tgsave(1) & Chr(174) & tgsave(2) & Chr(174) & tgsave(3) & Chr(174) & tgsave(4)
            filenum = FreeFile()
            FileOpen(filenum, My.Settings.UserDir & "\" & My.Settings.Herdone & "\Herdtags.kd", OpenMode.Output)
            Write(filenum, temp)
            FileClose(filenum)
            My.Settings.tghd2 = tgsave(2) : My.Settings.tghd3 = tgsave(3) : My.Settings.tghd4 = tgsave(4)
            My.Settings.Save()
        Catch ex As Exception
            FileClose()
            MessageBox.Show("Unable to save the herds tagging system " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Accounts.kd holds the CLIA account and premises numbers of the four herds; it is read as the
    ''' CLIA tool button reads it.
    ''' </summary>
    Private Sub getaccounts()
        ToolStripCLIA_Click(ToolStripCLIA, EventArgs.Empty)
    End Sub

    Private Sub saveaccounts()
        Try
            temp = My.Settings.CLIAaccount & Chr(174) & My.Settings.Premises
            temp = temp & Chr(174) & My.Settings.CLIAaccount2 & Chr(174) & My.Settings.Premises2
            temp = temp & Chr(174) & My.Settings.CLIAaccount3 & Chr(174) & My.Settings.Premises3
            temp = temp & Chr(174) & My.Settings.CLIAaccount4 & Chr(174) & My.Settings.Premises4
            filenum = FreeFile()
            FileOpen(filenum, My.Settings.UserDir & "\" & My.Settings.Herdone & "\Accounts.kd", OpenMode.Output)
            Write(filenum, temp)
            FileClose(filenum)
        Catch ex As Exception
            FileClose()
            MessageBox.Show("Unable to save account numbers " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Tagnumbers.kd in the tag folder: seven 16-byte fields. 1 and 2 are the next CLIA tags
    ''' (female and male, 2 alone for a single sequence), 3 and 4 the next name tags the same way,
    ''' 5 the last calf's birth day and year ("Mar/5,2024"), 6 the CLIA and 7 the name tag system.
    ''' </summary>
    Private Sub GetNewtags()
        If My.Settings.UserDir = "none" Then Exit Sub
        Try
            If My.Computer.FileSystem.FileExists(Tagdir & "\HerdFiles\Tagnumbers.kd") Then
                filenum = FreeFile()
                FileOpen(filenum, Tagdir & "\HerdFiles\Tagnumbers.kd", OpenMode.Binary)
                count = 0
                For f As Integer = 1 To 7
                    line = count + 1
                    temp = New String(" ", 16)
                    FileGet(filenum, temp, line)
                    tags(f) = temp.Trim
                    count = count + 16
                Next
                FileClose(filenum)
            Else
                MessageBox.Show("Set & save your Tagging Options for this herd---See {Tools}")
            End If
        Catch ex As Exception
            FileClose()
        End Try
        If Not IsDate(tags(5)) Then tags(5) = Format(Date.Today, "MMM") & "/" & Date.Today.Day & "," & Date.Today.Year
        tags(8) = My.Settings.tagappend
    End Sub

    Private Sub PutNewtags()
        Try
            filenum = FreeFile()
            FileOpen(filenum, Tagdir & "\HerdFiles\Tagnumbers.kd", OpenMode.Binary)
            count = 0
            For f As Integer = 1 To 7
                If tags(f) Is Nothing Then tags(f) = ""
                temp = Mid(tags(f), 1, 16)
                temp = temp & New String(" ", 16 - Len(temp))
                line = count + 1
                FilePut(filenum, temp, line)
                count = count + 16
            Next
            FileClose(filenum)
            temp = "done"
        Catch ex As Exception
            FileClose()
            MessageBox.Show("Unable to save the tagging system " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the calf on line y. A new calf needs a tag; its tag and CLIA numbers move the tag
    ''' sequences on, and its birth day is kept for the next calf.
    ''' </summary>
    Private Sub cfsave()
        If herdnumber < 0 Or Cowname = "" Or y < 0 Then
            MessageBox.Show("You must have a cow's record showing before a calf can be saved")
            Exit Sub
        End If
        If calf(y, 2).Trim = "" Then
            MessageBox.Show("The calf must have a tag name (enter 0 for a dead calf) before it is saved")
            Exit Sub
        End If
        If calf(y, 1).Trim = "" Then calf(y, 1) = cfyear.ToString
        putcalfrecord()
        If newcalf = "yes" Then
            temp = calf(y, 2)
            If tags(8) <> "" Then temp = temp.Replace(Split(tags(8), ",")(0), "")
            If IsNumeric(temp) And temp <> "0" Then
                If tags(7) = "double" And calf(y, 3).StartsWith("F") Then tags(3) = CStr(CLng(temp) + 1)
                If tags(7) = "double" And Not calf(y, 3).StartsWith("F") Then tags(4) = CStr(CLng(temp) + 1)
                If tags(7) = "single" Then tags(3) = CStr(CLng(temp) + 1)
            End If
            If IsNumeric(calf(y, 10)) And calf(y, 10) <> "0" Then
                If tags(6) = "double" And calf(y, 3).StartsWith("F") Then tags(1) = Format(Val(calf(y, 10)) + 1, "0") Else tags(2) = Format(Val(calf(y, 10)) + 1, "0")
            End If
            If calf(y, 4) <> "" Then tags(5) = calf(y, 4) & "," & calf(y, 1)
            PutNewtags()
            temp = ""
            If Herdslst.SelectedIndex <= 0 Then My.Settings.lastentry = calf(y, 2)
            If Herdslst.SelectedIndex = 1 Then My.Settings.lastentry2 = calf(y, 2)
            If Herdslst.SelectedIndex = 2 Then My.Settings.lastentry3 = calf(y, 2)
            If Herdslst.SelectedIndex = 3 Then My.Settings.lastentry4 = calf(y, 2)
            My.Settings.Save()
            Lastcalfenteredlbl.Text = "Last Calf " & calf(y, 2)
            newcalf = "no"
            all = y
            refcwlst = True
        End If
        calvesin = calfsnapshot()
        Ccfnumlbl.Text = CStr(all + 1) & " calves"
        LastCalf.Text = "Last calf " & calf(all, 1) & " " & calf(all, 2)
    End Sub

    ''' <summary>
    ''' Shows calf line y on the calf page.
    ''' </summary>
    Private Sub fillcalfboxes()
        Dim row As Integer = y
        For f As Integer = 1 To 24
            calfboxes()(f).Text = calf(row, f)
        Next
    End Sub

    ''' <summary>
    ''' Asks to save calf lines changed since the cow was loaded; a new calf is asked about apart.
    ''' </summary>
    Private Sub checkcalvesinout()
        If calvesin Is Nothing Or calvesin = "" Or newcalf = "yes" Then Exit Sub
        calvesout = calfsnapshot()
        If calvesin <> calvesout Then
            If MessageBox.Show("Save changes to " & cwdir(1) & "'s calves", "Calf Record Changed", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.OK Then
                putcalfrecord()
            End If
            calvesin = calvesout
        End If
    End Sub

    ''' <summary>
    ''' Removes calf line y; the later calves move up one line and the last line is freed.
    ''' </summary>
    Private Sub Deletecalf()
        If herdnumber < 0 Or y < 0 Or y > all Then
            MessageBox.Show("Pick the calf to delete on the calf page first")
            Exit Sub
        End If
        For r As Integer = y To 12
            For f As Integer = 1 To 24
                calf(r, f) = calf(r + 1, f)
            Next
        Next
        For f As Integer = 1 To 24
            calf(13, f) = ""
        Next
        putcalfrecord()
        MessageBox.Show("Calf line deleted from " & cwdir(1) & "'s records")
        newcalf = "no"
        refcwlst = True
        getcalfrecord()
        cfcalflistlstbx.Items.Clear()
        For r As Integer = 0 To all
            cfcalflistlstbx.Items.Add(calf(r, 1))
        Next
        y = Math.Max(all, 0)
        fillcalfboxes()
        calvesin = calfsnapshot()
        Ccfnumlbl.Text = CStr(all + 1) & " calves"
    End Sub

    ''' <summary>
    ''' Fills the grid line of Cowname (its last line): age, latest cycle, heifer and steer average
    ''' daily gains, the highest gain, the earliest and latest calving days and the rank.
    ''' </summary>
    Private Sub Getgridinfo()
        Dim hf, st, high As Double
        Dim nhf, nst As Integer
        Dim early, late As Date
        Dim row As Integer = Treeinfogrd.Rows.Count - 1
        If row < 0 Or Cowname = "" Then Exit Sub
        If Treeinfogrd.AllowUserToAddRows And row > 0 Then row = row - 1
        early = Date.MaxValue : late = Date.MinValue
        For r As Integer = 0 To all
            If IsNumeric(calf(r, 18)) Then
                If calf(r, 3).StartsWith("F") Then hf += Val(calf(r, 18)) : nhf += 1 Else st += Val(calf(r, 18)) : nst += 1
                If Val(calf(r, 18)) > high Then high = Val(calf(r, 18))
            End If
            If IsDate(calf(r, 4) & "/2000") Then
                Dim d As Date = CDate(calf(r, 4) & "/2000")
                If d < early Then early = d
                If d > late Then late = d
            End If
        Next
        Treeinfogrd.Item(0, row).Value = Cowname
        If Val(cow(2)) > 0 Then Treeinfogrd.Item(1, row).Value = Date.Today.Year - Val(cow(2))
        If all >= 0 Then Treeinfogrd.Item(2, row).Value = calf(all, 15)
        If nhf > 0 Then Treeinfogrd.Item(3, row).Value = CInt(hf / nhf * 100) / 100
        If nst > 0 Then Treeinfogrd.Item(4, row).Value = CInt(st / nst * 100) / 100
        If high > 0 Then Treeinfogrd.Item(5, row).Value = high
        If early <> Date.MaxValue Then Treeinfogrd.Item(6, row).Value = Format(early, "MMM") & "/" & early.Day
        If late <> Date.MinValue Then Treeinfogrd.Item(7, row).Value = Format(late, "MMM") & "/" & late.Day
        Treeinfogrd.Item(8, row).Value = cow(24)
    End Sub

    ''' <summary>
    ''' Copies the whole Herdbook folder to BackupFolder, asking for a folder when none is chosen,
    ''' and dates the backup.
    ''' </summary>
    Private Sub Backup()
        Try
            If BackupFolder = "" Then
                FolderBrowserDialog1.Description = "Choose the folder to hold the Herd Books backup"
                If FolderBrowserDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
                BackupFolder = FolderBrowserDialog1.SelectedPath & "\Herdbook"
            End If
            checkinfochange()
            FileClose()
            My.Computer.FileSystem.CopyDirectory(My.Settings.UserDir & "\Herdbook", BackupFolder, True)
            My.Settings.Backupdate = Date.Today
            My.Settings.Save()
            backupcount = backupcount + 1
            MessageBox.Show("Herd Books files backed up to " & BackupFolder)
            playclick()
        Catch ex As Exception
            MessageBox.Show("Backup not done " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the backup in BackupFolder over UserDir\Herdbook once the user agrees (tempnum1 6 is
    ''' an answer already given). temp "not set" tells the caller it was not done.
    ''' </summary>
    Private Sub restoreherds()
        temp = ""
        restorok = False
        If BackupFolder = "" OrElse Not My.Computer.FileSystem.DirectoryExists(BackupFolder) Then
            MessageBox.Show("No backup has been chosen to restore from--pick a backup first")
            temp = "not set"
            Exit Sub
        End If
        If tempnum1 <> 6 Then tempnum1 = MessageBox.Show("Replace your Herd Books files with the backup in " & BackupFolder & " ?", "Restore from Backup", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        If tempnum1 <> 6 Then temp = "not set" : Exit Sub
        Try
            restoringherds = True
            FileClose()
            My.Computer.FileSystem.CopyDirectory(BackupFolder, My.Settings.UserDir & "\Herdbook", True)
            restorok = True
            refcwlst = True
            incow = "" : calvesin = ""
        Catch ex As Exception
            temp = "not set"
            MessageBox.Show("Unable to restore from " & BackupFolder & " " & ex.Message)
        End Try
        restoringherds = False
        tempnum1 = 0
    End Sub

    Private Sub playclick()
        Dim sound As New System.Media.SoundPlayer
        sound.Stream = My.Resources.staple_02
        My.Computer.Audio.Play(sound.Stream, AudioPlayMode.WaitToComplete)
    End Sub

    ''' <summary>
    ''' Fills the page lists from the herd's Lists files (blank places left out). Files not yet made
    ''' leave the lists as they are; savelists makes them.
    ''' </summary>
    Friend Sub getlists()
        If My.Settings.UserDir = "none" Then Exit Sub
        Try
            For n As Integer = 1 To 16
                If My.Computer.FileSystem.FileExists(Custdir & "\Lists\" & listfiles(n)) Then
                    Dim entries As New List(Of String)
                    filenum = FreeFile()
                    FileOpen(filenum, Custdir & "\Lists\" & listfiles(n), OpenMode.Binary)
                    count = 0
                    For e As Integer = 1 To listentries(n)
                        line = count + 1
                        temp = New String(" ", listwidths(n))
                        FileGet(filenum, temp, line)
                        If temp.Trim <> "" And temp.Trim <> "BODY COLOR" Then entries.Add(temp.Trim)
                        count = count + listwidths(n)
                    Next
                    FileClose(filenum)
                    For Each lst As ListBox In listboxes(n)
                        lst.Items.Clear()
                        lst.Items.AddRange(entries.ToArray())
                    Next
                End If
            Next
        Catch ex As Exception
            FileClose()
            MessageBox.Show("Error loading lists " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Makes the herd's Lists files from the page lists, each entry padded to its width.
    ''' </summary>
    Private Sub savelists()
        Try
            If Not My.Computer.FileSystem.DirectoryExists(Custdir & "\Lists") Then My.Computer.FileSystem.CreateDirectory(Custdir & "\Lists")
            For n As Integer = 1 To 16
                Dim lst As New List(Of Object)(listboxes(n)(0).Items.Cast(Of Object)())
                ' bcolor.kd begins with its heading, as lists.vb keeps it.
                If n = 1 Then lst.Insert(0, "BODY COLOR")
                filenum = FreeFile()
                FileOpen(filenum, Custdir & "\Lists\" & listfiles(n), OpenMode.Binary)
                count = 0
                For e As Integer = 1 To listentries(n)
                    temp = ""
                    If e <= lst.Count Then temp = Mid(CStr(lst(e - 1)).Trim, 1, listwidths(n))
                    temp = temp & New String(" ", listwidths(n) - Len(temp))
                    line = count + 1
                    FilePut(filenum, temp, line)
                    count = count + listwidths(n)
                Next
                FileClose(filenum)
            Next
        Catch ex As Exception
            FileClose()
            MessageBox.Show("Error saving lists " & ex.Message)
        End Try
    End Sub

End Class
