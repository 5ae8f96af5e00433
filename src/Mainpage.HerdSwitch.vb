' Switches the main form between the sample TestHerd folder and the user's own Herdbook folder,
' and resets the form's cow and calf state between records. testherd is the entry point: it saves
' the starting Custdir, picks one branch, and hands off to gettestherd, checkreadonly, getherdsz
' and finishload, writing each new folder back to My.Settings.UserDir. Many shared fields pass
' values between these methods: temp carries a CD drive root into gettestherd and comes back as
' "not set" on failure, and tempnum holds dialog answers. The cow and calf arrays that clearpages
' empties are the same ones that Newcalfbtn_Click and checkinfochange read.
Partial Public Class Mainpage
    Inherits Form

    Private Sub testherd()


        ' Snapshot of the folder on entry, so every Cancel or failure path below can put Custdir
        ' and UserDir back to it.
        Dim savecustdir As String = Custdir
        'If the My Settings location (Custdir) includes "TestHerd" then we asume that is the location AND
        'we have permission to use it--stop using Testherd
        Try
            ' Branch 1: the app is on the test herd and a real Documents\Herdbook folder exists,
            ' so offer to switch back. And is not short-circuiting, so the directory check runs
            ' even when Custdir lacks "TestHerd".
            If Custdir.Contains("TestHerd") And _
                    My.Computer.FileSystem.DirectoryExists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Herdbook") Then

                tempnum = MessageBox.Show("Reset to use your Herd's files", "Stop using TestHerd", MessageBoxButtons.YesNo)
                If tempnum = DialogResult.Yes Then
                    ' findcustdir reports through the shared dodir field; only "yes" counts as
                    ' finding the user's folder.
                    findcustdir()

                    If dodir = "yes" Then
                        finishload()
                        If Herdslst.Items.Count > 0 Then
                            Herdslst.SelectedIndex = 0
                        End If
                        testmessage = "No longer using Test Herd, Herd Books now using your Herdbook Folder"
                        testherdlbl.Visible = False
                    Else
                        ' No folder was found, so "none" is saved as UserDir. CowIDtxbx_MouseClick
                        ' treats a value containing "none" as a reason to show the folder picker.
                        My.Settings.UserDir = "none"

                        My.Settings.Save()
                        MessageBox.Show("Did not find a 'Herdbook' folder please click 'Tools' then 'Create or Find your Herd'--no longer using Test Herd", _
                                        "NO Files Found")

                        Exit Sub
                    End If
                End If


                ' Answering No leaves the test herd in use; both answers end here without falling
                ' through to the search below.
                Exit Sub
            ElseIf Custdir.Contains("TestHerd") Then


                tempnum = MessageBox.Show("Reset to allow you to Create your own Herd's files?", "Stop using TestHerd", MessageBoxButtons.YesNo)
                If tempnum = DialogResult.Yes Then
                    Custdir = "none"
                    My.Settings.UserDir = Custdir

                    ' Settings.Reset returns every user setting, UserDir included, to its default
                    ' before Save writes them. Custdir itself stays "none".
                    My.Settings.Reset()
                    My.Settings.Save()
                    continueformload()
                    testmessage = "Please click Tools > Create or Find your Herd"

                End If
                Exit Sub

            End If
            ' Branch 3: not on the test herd yet. A TestHerd folder already in Documents is used
            ' first, before any download or CD search.
            temp = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            'If look for "TestHerd" folder in MyDocuments then set as Custdir
            If My.Computer.FileSystem.DirectoryExists(temp & "\TestHerd") Then
                Custdir = temp & "\TestHerd"
                ' UserDir stores the TestHerd root while Custdir points at its Herdbook subfolder.
                ' For example, a root of D:\Docs\TestHerd gives Custdir D:\Docs\TestHerd\Herdbook.
                My.Settings.UserDir = Custdir
                Custdir = My.Settings.UserDir & "\Herdbook"
                My.Settings.Save()

                ' Read-only flags are cleared before the herd files are loaded, because files
                ' copied from a CD often keep the read-only attribute.
                Call checkreadonly()
                getherdsz()
                finishload()
                If Herdslst.Items.Count > 0 Then
                    Herdslst.SelectedIndex = 0
                End If
                If Custdir.Contains("TestHerd") Then
                    testmessage = "Herd Books is now using the TestHerd folder"
                    testherdlbl.Visible = True
                End If
                Exit Sub
            End If
            ' Branch 4: try the download route. A visible testherdlbl afterwards is the only
            ' signal the code uses that the download worked.
            testherddownload()
            If testherdlbl.Visible = True Then
                Exit Sub
            End If

            ' Branch 5: look for the TestHerd folder on each CD-ROM drive. Drives that are not
            ' ready, for example with no disc in them, are skipped.
            For Each drive As System.IO.DriveInfo In My.Computer.FileSystem.Drives
                If drive.DriveType = System.IO.DriveType.CDRom Then
                    ' drive.Name is a root such as "D:\" that already ends in a backslash, so
                    ' "TestHerd\Herdbook" is appended without a leading one. temp must still hold
                    ' this root when gettestherd runs, since gettestherd builds BackupFolder from
                    ' it.
                    temp = drive.Name
                    If drive.IsReady Then
                        If My.Computer.FileSystem.DirectoryExists(temp & "TestHerd\Herdbook") Then
                            tempnum = MessageBox.Show("Would you like to try Herd Books using the included Test Herd Folder?", "Test Herd", MessageBoxButtons.YesNo)
                            If tempnum = DialogResult.No Then
                                MessageBox.Show("Please click 'Tools' then 'Create or Find your Herd' to Create or Locate your Herd Files ")
                                Exit Sub
                            End If
                            ' gettestherd copies the CD folder into Documents\TestHerd and points
                            ' Custdir at it. It leaves temp as "not set" when the copy stopped.
                            gettestherd()
                            If temp = "not set" Then
                                ' The user is asked to clear the read-only flag by hand. OK means
                                ' "done, check again"; Cancel puts the starting folder back.
                                tempnum = MessageBox.Show("Cannot currently access Test Herd files..Your computer has set them to read only. Please click your Windows Start button, click Documets, find the Test Herd folder " & _
                                        " right click on it. click Properties. on the general properties panel uncheck the read only box and click apply.  If asked to " & _
                                        "apply to all folders and sub folders choose OK. Please do NOT click 'OK' on this message untill this is done. Thank you.", "Test Herd import", MessageBoxButtons.OKCancel)

                                If tempnum = DialogResult.Cancel Then
                                    Custdir = savecustdir
                                    My.Settings.UserDir = Custdir
                                    My.Settings.Save()
                                    temp = "not set"
                                    Exit Sub
                                End If
                                ' Custdir is now Documents\TestHerd (set by gettestherd), so the
                                ' sample calf file lies two folders down, under
                                ' Herdbook\HerdFiles.
                                If My.Computer.FileSystem.GetFileInfo(Custdir & "\Herdbook\HerdFiles\calffile.kd").IsReadOnly Then
                                    MsgBox("Test folder is still set as read-only. Try again from start")
                                    Custdir = savecustdir
                                    My.Settings.UserDir = Custdir
                                    My.Settings.Save()
                                    temp = "not set"
                                    testmessage = "Sorry, Herd Books is unable to use the TestHerd folder"
                                    Exit Sub
                                End If
                                ' Even when the flag is now clear, the routine stops here without
                                ' loading. The user starts Test Herd again from the Tools menu.
                                Exit Sub
                            End If
                            ' Success on the CD path: gettestherd has already loaded the herd, so
                            ' only the warning text and label are cleared.
                            testmessage = ""
                            dirwarnlbl.Visible = False
                            Exit Sub
                        End If
                    End If
                End If
            Next
        Catch ex As Exception
            ' Any exception in the steps above is treated as a read-only problem. The user is
            ' asked to fix it, and then the herd is loaded from the current Custdir if calffile.kd
            ' is writable.
            Try
                tempnum = MessageBox.Show("Cannot currently access Test Herd files..Your computer may have set them to read only. Please click your Windows Start button, click Documets, find the Test Herd folder " & _
                        " right click on it. click Properties. on the general properties panel uncheck the read only box and click apply.  If asked to " & _
                        "apply to all folders and sub folders choose OK. Please do NOT click 'OK' on this message untill this is done. Thank you." & ex.Message, "Test Herd", MessageBoxButtons.OKCancel)

                If tempnum = DialogResult.Cancel Then
                    Custdir = savecustdir
                    My.Settings.UserDir = Custdir
                    My.Settings.Save()
                    Exit Sub
                End If
                If My.Computer.FileSystem.GetFileInfo(Custdir & "\Herdbook\HerdFiles\calffile.kd").IsReadOnly Then
                    MsgBox("Test folder is still set as read-only. Try again from start")
                    Custdir = savecustdir
                    My.Settings.UserDir = Custdir
                    My.Settings.Save()
                    testmessage = "Sorry, Herd Books is unable to use the TestHerd folder"
                    Exit Sub
                End If
                getherdsz()
                finishload()
                If Herdslst.Items.Count > 0 Then
                    Herdslst.SelectedIndex = 0
                End If
                testmessage = "Herd Books is now using the TestHerd folder"
                testherdlbl.Visible = True
                Exit Sub
            Catch ex2 As Exception
                ' A second failure while recovering only reports the message; Custdir and UserDir
                ' keep whatever values they had when it failed.
                MsgBox("Cannot set use test folder -- Please Inform Sam " & ex2.Message)
                Exit Sub
            End Try

        End Try

        ' This line is reached only when no branch exited, which means no ready CD drive held
        ' TestHerd\Herdbook.
        testmessage = "Cannot find the Herd Books Testherd folder on any drives, Set your CD Drive to not use Auto Run {Start Button>Control Panel>Hardware and Sound>AutoPlay} and insert the latest Herd Books Disk in your CD drive and re-try..Tools>Test Herd--If you have Downloaded the TestHerd from the Website be sure you have right clicked on it and extracted all the contents-check in your Downloads folder"
        ' Sends the Windows multimedia (MCI) command to open the CD drive tray, so the user can
        ' insert the disc. The return code goes into setTrayStatus.
        setTrayStatus = mciSendString("Set CDAudio Door Open", Nothing, 0, 0)


    End Sub

    ''' <summary>
    ''' Closes each child form, then empties the shared cow and calf arrays and the text boxes. The
    ''' forms are closed first, before their data is cleared.
    ''' </summary>
    Private Sub closeallchildforms()


        Weights.Close()
        Importcsv.Close()
        CLIA.Close()
        Lists.Close()
        CrossRef.Close()
        MoveIn.Close()
        MoveOut.Close()
        Transfer.Close()
        Treatment.Close()
        CCIACows.Close()
        SendtoPasture.Close()
        RemoveCCIA.Close()
        clearpages()

    End Sub


    ''' <summary>
    ''' Clears the read-only attribute on files in Custdir, its subfolders and their subfolders,
    ''' three levels deep in all. It does this only when HerdFiles\calffile.kd under Custdir is
    ''' read-only.
    ''' </summary>
    Private Sub checkreadonly()
        Dim savecustdir As String = Custdir


        Try
            If My.Computer.FileSystem.DirectoryExists(Custdir) Then

                ' calffile.kd acts as the marker file: if it is writable, the whole tree is
                ' assumed to be writable and is left alone.
                If My.Computer.FileSystem.GetFileInfo(Custdir & "\HerdFiles\calffile.kd").IsReadOnly Then

                    Dim getdirs As System.Collections.ObjectModel.ReadOnlyCollection(Of String)
                    Dim getfils As System.Collections.ObjectModel.ReadOnlyCollection(Of String)
                    getdirs = My.Computer.FileSystem.GetDirectories(Custdir)
                    getfils = My.Computer.FileSystem.GetFiles(Custdir)
                    For Each myfile As String In getfils
                        Dim foi As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(myfile)
                        If foi.IsReadOnly Then
                            foi.IsReadOnly = False
                        End If

                    Next
                    ' Each level is walked by hand rather than with a recursive search, so files
                    ' more than two folders below Custdir are not touched.
                    For Each mydir As String In getdirs
                        Dim getdirs2 As System.Collections.ObjectModel.ReadOnlyCollection(Of String)
                        getdirs2 = My.Computer.FileSystem.GetDirectories(mydir)
                        getfils = My.Computer.FileSystem.GetFiles(mydir)
                        For Each myfile As String In getfils

                            Dim foi As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(myfile)
                            If foi.IsReadOnly Then
                                foi.IsReadOnly = False
                            End If

                        Next

                        For Each mydir2 As String In getdirs2
                            getfils = My.Computer.FileSystem.GetFiles(mydir2)

                            For Each myfile As String In getfils
                                Dim foi As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(myfile)
                                If foi.IsReadOnly Then
                                    foi.IsReadOnly = False
                                End If
                            Next

                        Next
                    Next

                    ' Contains is case-sensitive, so this test matches only paths spelled
                    ' "Testherd".
                    If Custdir.Contains("Testherd") Then
                        If My.Computer.FileSystem.GetFileInfo(Custdir & "\Herdbook\HerdFiles\calffile.kd").IsReadOnly Then
                            tempnum = MessageBox.Show("Cannot currently access Test Herd files..Your computer has set them to read only. Please click your Windows Start button, click Documets, find the Test Herd folder " & _
                                " right click on it. click Properties. on the general properties panel uncheck the read only box and click apply.  If asked to " & _
                                "apply to all folders and sub folders choose OK. Please do NOT click 'OK' on this message untill this is done. Thank you.", "Test Herd check read only", MessageBoxButtons.OKCancel)

                            If tempnum = DialogResult.Cancel Then
                                Custdir = savecustdir
                                My.Settings.UserDir = Custdir
                                My.Settings.Save()
                                Exit Sub
                            End If
                            If My.Computer.FileSystem.GetFileInfo(Custdir & "\Herdbook\HerdFiles\calffile.kd").IsReadOnly Then
                                MsgBox("Test folder is still set as read-only. Try again from start")
                                Custdir = savecustdir
                                My.Settings.UserDir = Custdir
                                My.Settings.Save()
                                Exit Sub
                            End If
                        End If

                    End If
                End If

            End If

        Catch ex As Exception
            ' On any exception the user is asked to clear read-only by hand. If calffile.kd is
            ' then writable, the herd is loaded from Custdir here, and temp is set to "not set" on
            ' the paths that give up.
            tempnum = MessageBox.Show("Cannot currently access Test Herd files..Your computer may have set them to read only. Please click your Windows Start button, click Documets, find the Test Herd folder " & _
                    " right click on it. click Properties. on the general properties panel uncheck the read only box and click apply.  If asked to " & _
                    "apply to all folders and sub folders choose OK. Please do NOT click 'OK' on this message untill this is done. Thank you." & ex.Message, "Test Herd catch read only", MessageBoxButtons.OKCancel)

            If tempnum = DialogResult.Cancel Then
                Custdir = savecustdir
                My.Settings.UserDir = Custdir
                My.Settings.Save()
                temp = "not set"
                Exit Sub
            End If
            If My.Computer.FileSystem.GetFileInfo(Custdir & "\HerdFiles\calffile.kd").IsReadOnly Then
                MsgBox("Test folder is still set as read-only. Try again from start")
                Custdir = savecustdir
                My.Settings.UserDir = Custdir
                My.Settings.Save()
                temp = "not set"
                Exit Sub
            End If

            getherdsz()
            finishload()
            If Herdslst.Items.Count > 0 Then
                Herdslst.SelectedIndex = 0
            End If
            testmessage = "Herd Books is now using the TestHerd folder"
        End Try

    End Sub

    
    ''' <summary>
    ''' Copies the test herd from the CD root held in temp into Documents\TestHerd\Herdbook, then
    ''' loads it. The caller must set temp to a drive root first.
    ''' </summary>
    Private Sub gettestherd()

        Dim savecustdir As String = Custdir
        Dim Docpath As String
        Try


            Docpath = My.Computer.FileSystem.SpecialDirectories.MyDocuments

            ' BackupFolder is the source for restoreherds and is built from the shared temp. For
            ' example, temp "D:\" gives "D:\TestHerd\Herdbook".
            BackupFolder = temp & "TestHerd" & "\Herdbook"

            ' Both folders are created before the copy; CreateDirectory does nothing when a folder
            ' already exists.
            My.Computer.FileSystem.CreateDirectory(Docpath & "\TestHerd")
            My.Computer.FileSystem.CreateDirectory(Docpath & "\TestHerd\Herdbook")

            ' UserDir is saved before restoring, so the test herd location is kept even if the
            ' restore stops partway.
            Custdir = Docpath & "\TestHerd"
            My.Settings.UserDir = Custdir
            My.Settings.Save()
            ' BackupFolder and tempnum1 are set just before restoreherds is called. Afterwards
            ' temp is checked for "not set" to decide whether to stop without loading.
            tempnum1 = 6
            Call restoreherds()
            If temp = "not set" Then

                Exit Sub

            End If
            getherdsz()
            finishload()
            MessageBox.Show("Now using the TestHerd folder installed " & "in your 'Documents' folder, click the Active Herd list button at the top of the page to select a cow")
            MessageBox.Show("To use or create your own Herd files click Tools then Use Test Herd (for trial) again to stop using this Test Herd")
            If Herdslst.Items.Count > 0 Then
                Herdslst.SelectedIndex = 0
            End If
            ' The usetestherd flag is cleared once the test herd is loaded, on both the normal
            ' path and the recovery path.
            usetestherd = False
        Catch ex As Exception
            Try
                ' Any failure during the copy or load is treated as a read-only problem. The user
                ' clears the flag by hand, then the herd is loaded if calffile.kd is now writable.
                tempnum = MessageBox.Show("Cannot currently access Test Herd files..Your computer has set them to read only. Please click your Windows Start button, click Documets, find the Test Herd folder " & _
                        " right click on it. click Properties. on the general properties panel uncheck the read only box and click apply.  If asked to " & _
                        "apply to all folders and sub folders choose OK. Please do NOT click 'OK' on this message until this is done. Thank you.", "Test Herd", MessageBoxButtons.OKCancel)

                If tempnum = DialogResult.Cancel Then
                    Custdir = savecustdir
                    My.Settings.UserDir = Custdir
                    My.Settings.Save()
                    Exit Sub
                End If
                If My.Computer.FileSystem.GetFileInfo(Custdir & "\Herdbook\HerdFiles\calffile.kd").IsReadOnly Then
                    MsgBox("Test folder is still set as read-only. Try again from start")
                    Custdir = savecustdir
                    My.Settings.UserDir = Custdir
                    My.Settings.Save()
                    testmessage = "Not using Test Herd"
                    Exit Sub
                End If
                getherdsz()
                finishload()

                MessageBox.Show("Now using the TestHerd folder installed " & "in your 'Documents' folder, click the Active Herd list button at the top of the page to select a cow")
                MessageBox.Show("To use or create your own Herd files click Tools then Use Test Herd (for trial) again to stop using this Test Herd")
                If Herdslst.Items.Count > 0 Then
                    Herdslst.SelectedIndex = 0
                End If
                usetestherd = False
            Catch ex2 As Exception

                MsgBox("Cannot copy from disk and set to use test folder -- Please Inform Sam- " & ex2.Message)

            End Try
        End Try

    End Sub

    Private Sub Entercowprmtlbl_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Entercowprmtlbl.Click
        Entercowprmtlbl.Visible = False


    End Sub

    ''' <summary>
    ''' Adds an empty calf line to the current cow and opens the Calf tab for it. A calf still being
    ''' entered is saved first.
    ''' </summary>
    Private Sub Newcalfbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Newcalfbtn.Click
        oldcalf = "no"
        If newcalf = "yes" Then
            cfsave()
            playclick()
        End If

        ' GetNewtags runs before the cow check. tags(2) and tags(5) are read below as the new tag
        ' and the date text.
        GetNewtags()
        If Cowname = "" Then
            MessageBox.Show("You must have a cow's record showing before a calf can be added, if one is showing then please reload the cow and try again - her Name has been lost")
        Else
            ' The calf array has 13 rows, and all is the number of rows in use, so the new calf
            ' goes in row all + 1. For example, all = 12 uses row 13, the last slot, and all = 13
            ' means the file is full.
            If all < 13 Then
                newcalf = "yes"
                ' Column 14 of the new row is read before the row is filled; it is kept in
                ' savesire.
                savesire = calf(all + 1, 14)
                y = all + 1
                calf(y, 10) = tags(2)
                Dim words() As String
                ' Only the part of tags(5) before the first comma goes into column 4. The whole
                ' string is then converted to a date for the picker, whose year becomes column 1
                ' and the list entry.
                words = Split(tags(5), ",")
                calf(y, 4) = words(0)

                cfDateTimePicker.Value = tags(5)
                calf(y, 1) = cfDateTimePicker.Value.Year.ToString
                fillcalfboxes()
                cfcalflistlstbx.Items.Add(calf(y, 1))
                CowPanel.SelectedTab = Calfpage
            Else
                MessageBox.Show("Calffile for " & Cowname & " is full, you may delete a calfline and try again--See Tools")
            End If

        End If


    End Sub

   
    ''' <summary>
    ''' Clicking the cow ID box starts a new cow lookup. Pending cow and calf changes are checked
    ''' first, the data folder is fixed if needed, and the form is then reset for typing an ID.
    ''' </summary>
    Private Sub CowIDtxbx_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CowIDtxbx.MouseClick
        checkinfochange()
        checkcalvesinout()
        
        CowPanel.Enabled = True
        If changedformate Then
            changedformate = False
            getcowlist()
        End If
        ' UserDir counts as unusable unless it looks like an absolute path (a drive form such as
        ' "D:\Herds", or a leading "/"), or if it contains "none". For example, "none" and "FIND"
        ' both open the folder picker.
        If Not (My.Settings.UserDir.Contains(":\") Or My.Settings.UserDir.StartsWith("/")) Or My.Settings.UserDir.Contains("none") Then

            ' "FIND" is saved before the dialog opens, so the stored value is not left as a path
            ' that does not work.
            My.Settings.UserDir = "FIND"
            My.Settings.Save()
            ' ShowDialog waits for the Dir form to close, so the lines below run after the user
            ' picks a folder.
            Dir.ShowDialog()
            Custdir = My.Settings.UserDir & Locat
            dirwarnlbl.Visible = False
            Call finishload()
        End If
        '  Code to load Herd file-since this is if herds are out-------------
        If dirchange = "yes" Then


            ' The trailing backslash is trimmed so that appending Locat gives one separator. For
            ' example, "D:\Herds\" becomes "D:\Herds" before Locat is added.
            temp = My.Settings.UserDir.TrimEnd("\")

            Custdir = temp & Locat
            My.Settings.Herdone = "Herdbook"
            getherdsz()
            finishload()
            ' HBsize is set to 1.35 times the head count. For example, a Numhead of 100 gives 135.
            HBsize = My.Settings.Numhead * 1.35
            dirchange = "no"
        End If
        ' END of load code----------------------
        My.Settings.Save()

        ' A calf line added with Newcalfbtn but not saved gets one chance here. The flag is
        ' cleared whatever the answer, so the calf is dropped on Cancel.
        If newcalf = "yes" Then
            tempnum = MessageBox.Show("Do you want to save New Calf", "Save Changes", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
            If tempnum = DialogResult.OK Then
                cfsave()
            End If
            newcalf = "no"
        End If
        CowIDtxbx.Text = ""
        ' -1 means no herd entry is selected until a cow is fetched again.
        herdnumber = -1
        getcalftxbx.Clear()
        CowPanel.SelectedTab = Cowpage
        enterbtn = "cw"
        CowIDtxbx.Focus()
        Cowname = ""
        Addherdbtn.Text = "Add to Herd"
        Addherdbtn.Visible = True
        Newcalfbtn.Visible = False
        Lastcalfenteredlbl.Text = "Last Calf " & My.Settings.lastentry
        Lastcalfenteredlbl.BringToFront()
        todaylbl.Text = Today.ToLongDateString
        ' Pressing Enter in the form now triggers Getcowbtn, so typing an ID and pressing Enter
        ' fetches the cow.
        Me.AcceptButton = (Getcowbtn) 'set the default button to Get Cow button

    End Sub

    ''' <summary>
    ''' Empties the shared cow, calf and cwdir arrays from index 1 up and blanks every cow and calf
    ''' field. Index 0 of each array is not touched.
    ''' </summary>
    Private Sub clearpages()
        For x = 1 To 4
            cwdir(x) = ""

        Next x

        For x = 1 To 26
            cow(x) = ""
        Next x
        For y = 1 To 13
            For x = 1 To 24
                calf(y, x) = ""
            Next x
        Next y
        ' The loops leave y at 14 and x at 25, so the shared counters are set back to 0 and 1 for
        ' code that reads them later.
        y = 0
        x = 1
        Cnametxbx.Clear()
        Cyeartxbx.Clear()
        Cdatetxbx.Clear()
        Ccolortxbx.Clear()
        Cezetxbx.Clear()
        Csizetxbx.Clear()
        Chorntxbx.Clear()
        Ccondtxbx.Clear()
        ' The two CLIA boxes are set to "0" rather than blank, so they never show an empty count.
        Ccliatxbx.Text = "0"
        Chealthtxbx.Clear()
        Ctreattxbx.Clear()
        Cpasttxbx.Clear()
        Csirtxbx.Clear()
        Cweintxbx.Clear()
        Cmothertxbx.Clear()
        Cavdgtxbx.Clear()
        Cdamtxbx.Clear()
        Cdispostxbx.Clear()
        Cbagtxbx.Clear()
        Cfeettxbx.Clear()
        Cmettagtxbx.Clear()
        Cnotestxbx.Clear()
        cwmwttxbx.Clear()
        Cranktxtbx.Clear()
        cwtattootxt.Text = ""
        cfcalflistlstbx.Items.Clear()
        cfyrtxbx.Clear()
        cftagtxbx.Clear()
        cfsextxbx.Clear()
        cfdatetxbx.Clear()
        cfcolortxbx.Clear()
        cfezetxbx.Clear()
        cfsizetxbx.Clear()
        cfhorntxbx.Clear()
        cfcondtxbx.Clear()
        cfcliatxbx.Text = "0"
        cfhealthtxbx.Clear()
        cftreattxbx.Clear()
        cfpasttxbx.Clear()
        cfsiretxbx.Clear()
        cfcycletxbx.Clear()
        cfweinwttxbx.Clear()
        cf200dywttxbx.Clear()
        cfavdgtxbx.Clear()
        cfnotetxbx.Clear()
        cfNDtxbx.Clear()
        cfyrwttxbx.Clear()
        cf365wttxbx.Clear()
        cfyrdgntxbx.Clear()


    End Sub

    ''' <summary>
    ''' Decides whether the shown cow record was edited. It compares the text saved in incow with
    ''' the current cow fields, and asks before saving with putcowrecord.
    ''' </summary>
    Private Sub checkinfochange()
        Dim changed As Integer
        ' With no record loaded (incow is Nothing or empty), there is nothing to compare.
        If incow Is Nothing Or incow = "" Then
            Exit Sub
        End If
        outcow = ""
        changed = 0

        ' All 26 fields are trimmed and joined without separators. Because of this, edits that
        ' only add leading or trailing spaces leave outcow equal to incow.
        For x = 1 To 26
            outcow = outcow & cow(x).Trim

        Next x

        z = Len(outcow)
        tempnum = Len(incow)
        If incow <> outcow Then
            changed = MessageBox.Show("Save changes to " & cow(1), "Cow Record Changed", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If changed = DialogResult.OK Then
                putcowrecord()
            End If
            ' The baseline is updated whether or not the user saved, so the same edits are not
            ' asked about twice.
            incow = outcow
        End If

    End Sub
End Class
