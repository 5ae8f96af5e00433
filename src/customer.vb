''' <summary>
''' Runs the trial and registration screen: it finds the LRMRYY7 folder, reads and writes licence
''' state in its usrcn.dmt and Custdir.kd files, and works out how many trial days are left.
''' customer_Load searches parent folders for LRMRYY7 and then hands off to continueload, which
''' syncs that state with My.Settings, marks the herd file, refreshes the days-left label and shows
''' the agreement panel. Filling in the five customer fields lets cussendbtn build a request string
''' and the expected code, which checkuserid later compares against what the user types. Every
''' method shares the form-level fields mehide, DrHide, Dirhere and vfd, and the file handle and
''' position variables.
''' </summary>
Public Class customer

    ''' <summary>
    ''' sdate is the start of the trial window, taken from My.Settings.lastchanged; edate is 90 days
    ''' later and drives daysleft.
    ''' </summary>
    Dim sdate, edate, ndate As Date
    ''' <summary>
    ''' These file-handle and position variables are shared by every file routine here, so each
    ''' routine resets them before use; line is the 1-based byte position passed to FileGet and
    ''' FilePut.
    ''' </summary>
    Dim filenum, x, line, count, tempnum As Integer
    Dim daysleft, daynow As TimeSpan
    Dim dleft As Integer
    ''' <summary>
    ''' Slots 1 to 5 flag each customer field as "yes" or "no"; slot 0 is not used, and cussendbtn
    ''' needs all five to be "yes".
    ''' </summary>
    Dim check(5) As String
    Dim verifymessage As Boolean = False

#Disable Warning IDE1006 ' Naming Styles
    Dim Scrnw As Integer
    Dim Scrnh As Integer
#Enable Warning IDE1006 ' Naming Styles
    ''' <summary>
    ''' Slots 1 to 5 mirror the five 10-character fields of usrcn.dmt; slot 1 holds the last-changed
    ''' date, slots 2 and 3 a version string, slot 4 a count flag and slot 5 a state marker.
    ''' </summary>
    Dim mehide(5) As String
#Disable Warning IDE1006 ' Naming Styles
    ''' <summary>
    ''' DrHide is the ancestor folder expected to contain LRMRYY7; every licence-file path is built
    ''' from it.
    ''' </summary>
    Dim DrHide As String
#Enable Warning IDE1006 ' Naming Styles
#Disable Warning IDE1006 ' Naming Styles
    ''' <summary>
    ''' Dirhere is the folder savedirfile writes Custdir.kd under; it is set only once a usrcn.dmt
    ''' is found or LRMRYY7 is created.
    ''' </summary>
    Dim Dirhere As String
#Enable Warning IDE1006 ' Naming Styles
#Disable Warning IDE1006 ' Naming Styles
    Dim Custdir As String
#Enable Warning IDE1006 ' Naming Styles
#Disable Warning IDE1006 ' Naming Styles
    Dim custcode As String
    ''' <summary>
    ''' Diagnostic text recording which search level found LRMRYY7 plus the mehide values; it is
    ''' shown only when "@#@" is typed as the first name.
    ''' </summary>
    Dim more As String
    Dim Majorupdate As String
#Enable Warning IDE1006 ' Naming Styles
    Dim email As String
    Dim Messagetext As String
    Dim Fname As String
    Dim Lname As String
    Dim Address As String
    Dim computname As String
    Dim ursphone As String
    Dim temp As String
    Dim tempstring As String
    Dim dirfilenum, tg As Integer
    Dim cwdir(2) As String
#Disable Warning IDE1006 ' Naming Styles
    Dim frstcw As String
#Enable Warning IDE1006 ' Naming Styles
    ''' <summary>
    ''' Set once the licence is verified, either by the usrcn.dmt marker or by the marker in the
    ''' herd file; it unlocks the "Verified" label and skips the trial exit.
    ''' </summary>
    Dim vfd As Boolean = False

    Private Sub customer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' Date settings and parsing below depend on a fixed culture, so the app culture is
            ' forced to en-CA before any date is read from a file.
            temp = My.Application.Culture.ToString
            If temp <> "en-CA" Then
                My.Application.ChangeCulture("en-CA")
            End If
            Scrnw = My.Computer.Screen.WorkingArea.Width
            Scrnh = My.Computer.Screen.WorkingArea.Height
            ' Centres the 780x580 layout in the working area; e.g. 1920x1040 gives Left
            ' (1920-780)/2 = 570 and Top (1040-580)/2 = 230.
            Scrnw = (Scrnw - 780) / 2
            Scrnh = (Scrnh - 580) / 2
            customerpnel.Top = Scrnh
            customerpnel.Left = Scrnw
            Panel1.Top = Scrnh
            Panel1.Left = Scrnw
            Panel1.Height = customerpnel.Height
            Panel1.Width = customerpnel.Width

            Dim tempk As String
            tempk = ""
            'start search of file folder
            DrHide = My.Computer.FileSystem.GetDirectoryInfo(My.Computer.FileSystem.CurrentDirectory()).Parent().FullName
            ' The search starts at the parent of the current directory and climbs one level per
            ' block, checking the grandparent down to the fifth ancestor for LRMRYY7; a level is
            ' skipped once DrHide equals "C:\" or "/".
            If DrHide <> "C:\" And DrHide <> "/" Then

                DrHide = My.Computer.FileSystem.GetDirectoryInfo(DrHide).Parent.FullName
                'check to see if program file exists

                If My.Computer.FileSystem.DirectoryExists(DrHide & "\LRMRYY7\") Then
                    'exists got file---do not need to save here heep the change 
                    more = "1"
                    more &= "  " & DrHide
                    Call continueload()
                    Exit Sub
                End If
            End If
            If DrHide <> "C:\" And DrHide <> "/" Then
                DrHide = My.Computer.FileSystem.GetDirectoryInfo(DrHide).Parent.FullName
                'check to see if program file exists
                If My.Computer.FileSystem.DirectoryExists(DrHide & "\LRMRYY7") Then
                    'exists got file--do not need to save here, keep change
                    more = "2"
                    more &= "  " & DrHide
                    Call continueload()
                    Exit Sub
                End If
            End If

            If DrHide <> "C:\" And DrHide <> "/" Then
                DrHide = My.Computer.FileSystem.GetDirectoryInfo(DrHide).Parent.FullName
                ' Remembers the fourth ancestor, so that if the final level also misses, DrHide
                ' falls back to it and newcustomerinstall can create LRMRYY7 there.
                tempk = DrHide
                'check to see if program file exists
                If My.Computer.FileSystem.DirectoryExists(DrHide & "\LRMRYY7") Then
                    'exists got file--do not need to save here, keep change
                    more = "3"
                    more &= "  " & DrHide
                    Call continueload()
                    Exit Sub
                End If
            End If

            If DrHide <> "C:\" And DrHide <> "/" Then
                DrHide = My.Computer.FileSystem.GetDirectoryInfo(DrHide).Parent.FullName
                'check to see if program file exists
                If My.Computer.FileSystem.DirectoryExists(DrHide & "\LRMRYY7") Then
                    'exists got file--do not need to save here, keep change
                    more = "4"
                    more &= "  " & DrHide
                    Call continueload()
                    Exit Sub
                Else
                    DrHide = tempk
                End If
            End If
        Catch ex As Exception
            ' A failed parent lookup lands here, and the load still goes on to continueload with
            ' whatever DrHide holds.
            Mainpage.errorstring &= "/ customer_Load " & ex.Message
        End Try
        ' Reached only when no level found LRMRYY7; each successful branch calls continueload
        ' itself and leaves the sub.
        Call continueload()
       
    End Sub
    ''' <summary>
    ''' WaitToComplete blocks the UI thread until the sound finishes.
    ''' </summary>
    Private Sub playclick()
        Dim sound As New System.Media.SoundPlayer
        sound.Stream = My.Resources.staple_02
        My.Computer.Audio.Play(sound.Stream, AudioPlayMode.WaitToComplete)
    End Sub

    
    ''' <summary>
    ''' Reconciles usrcn.dmt, Custdir.kd, the herd file and My.Settings in a fixed order: read the
    ''' licence slots, restore UserDir, check the verified markers, refresh the date after a
    ''' major-version change, then write the files back and update the label and agreement panel.
    ''' Several verified branches close the form early once the agreement is not pending.
    ''' </summary>
    Private Sub continueload()
        Infotxtbx.Visible = False
        Try
            vfd = False
            ' Default version slot, used when no usrcn.dmt exists, so the major-version test
            ' further down has a value to read.
            mehide(2) = "1"

            If My.Computer.FileSystem.FileExists(DrHide & "\LRMRYY7\usrcn.dmt") Then
                filenum = FreeFile()
                Dirhere = DrHide
                ' usrcn.dmt holds five fixed 10-character fields at byte positions 1, 11, 21, 31
                ' and 41, each right-padded with Chr(140); reading trims that padding.
                FileOpen(filenum, DrHide & "\LRMRYY7\usrcn.dmt", OpenMode.Binary)
                count = 0
                line = 1
                For x = 1 To 5
                    temp = New String(" ", 10)
                    FileGet(filenum, temp, line)
                    temp = temp.Trim(Chr(140))
                    mehide(x) = temp.Trim(Chr(140))
                    count += 10
                    line = count + 1
                Next
                FileClose()
                Try
                    ' Assigning the string to a Date setting fails if slot 1 is not a parseable
                    ' date; the catch then rewrites every slot with today's date.
                    My.Settings.lastchanged = mehide(1)
                    FileClose()
                Catch ex As Exception
                    mehide(1) = Date.Today.Date.ToShortDateString
                    My.Settings.lastchanged = mehide(1)
                    filenum = FreeFile()
                    FileOpen(filenum, DrHide & "\LRMRYY7\usrcn.dmt", OpenMode.Binary)
                    count = 0
                    line = 1
                    mehide(4) = "1"
                    For x = 1 To 5
                        ' The padding length is 10 - Len, so each slot value must be at most 10
                        ' characters, or New String throws on a negative count.
                        temp = mehide(x) & New String(Chr(140), 10 - Len(mehide(x)))
                        FilePut(filenum, temp, line)
                        count += 10
                        line = count + 1
                    Next
                    FileClose()
                End Try
            Else
                ' With no usrcn.dmt, the saved settings are reloaded from disk and the later steps
                ' create the file.
                My.Settings.Reload()
            End If

            If My.Computer.FileSystem.FileExists(DrHide & "\LRMRYY7\Custdir.kd") Then
                'get file open file save offset of cursor subtract last encrypted value of file create new 
                'file and write value 
                Try
                    Dim filen As Integer
                    filen = FreeFile()
                    FileOpen(filen, DrHide & "\LRMRYY7\Custdir.kd", OpenMode.Binary)
                    temp = New String(" ", 300)
                    FileGet(filen, temp, 1)
                    temp = temp.Trim
                    ' Only text that looks like a path (contains ":" or starts with "/") replaces
                    ' UserDir, so a blank or damaged file leaves the setting alone.
                    If temp.Contains(":") Or temp.StartsWith("/") Then
                        My.Settings.UserDir = temp.Trim
                        My.Settings.Save()
                    End If
                    FileClose()

                Catch ex As Exception
                    FileClose()
                End Try
            Else
                ' A missing Custdir.kd is treated as a first run, so the agreement panel will be
                ' shown.
                My.Settings.showagree = "yes"
            End If

            ' Any UserDir that is not path-like falls back to the user's Documents folder.
            If Not (My.Settings.UserDir.Contains(":") Or My.Settings.UserDir.StartsWith("/")) Then
                My.Settings.UserDir = My.Computer.FileSystem.SpecialDirectories.MyDocuments
                My.Settings.Save()
            End If
            'First check to see if user registered and create file if missing
            If mehide(5) = "0>1vxc" Then
                ' Slot 5 holds the marker that checkuserid writes after a successful validation;
                ' seeing it restores the verified settings and rewrites Custdir.kd.
                vfd = True
                My.Settings.pgrmid = "1749046z" & Chr(174) & "KD"
                My.Settings.userid = "1749046z"
                My.Settings.Save()
                savedirfile()
                If My.Settings.showagree = "no" Then
                    Me.Close()
                    Exit Sub
                End If
            End If

            ' The herd file's marker byte is the second way to detect verification, so it is
            ' checked even when usrcn.dmt lacks the marker.
            If My.Computer.FileSystem.FileExists(My.Settings.UserDir & "\Herdbook\HerdFiles\HBCows.kd") Then
                'file found pull herdsize to use below
                getherdsz()

                'file found check to see if md7 file has verification code saved
                'if no in query saved code was returned
                dirfilenum = FreeFile()
                FileOpen(dirfilenum, My.Settings.UserDir & "\Herdbook\HerdFiles\HBCows.kd", OpenMode.Binary)
                ' The marker position comes from the herd size; e.g. a herd size of 10 gives (10 +
                ' 2) * 522 - 14 = 6250, the same position recowdir writes to.
                line = ((My.Settings.Herdsize + 2) * 522) - 14
                temp = New String(" ", 13)
                FileGet(dirfilenum, temp, line)
                'check for verification marker
                If temp = Chr(149) Then
                    ' A match here marks the install as verified even when usrcn.dmt was lost.
                    vfd = True
                End If
                'file is verified---if no install date create it
                If vfd And My.Settings.showagree = "no" Then
                    ' below is for users updating the Version from 1 to 2 and then saving info 
                    'above writes vf key in to Settings file next line saves info in the older md7 file so update can take place if not already done
                    FileClose()
                    ' Restarts the date and version slots, and slot 5 is set to "00x" before
                    ' newcustomerinstall, which writes them only if usrcn.dmt is missing.
                    My.Settings.lastchanged = Date.Today.Date
                    mehide(1) = My.Settings.lastchanged
                    mehide(2) = My.Application.Info.Version.ToString
                    mehide(3) = My.Application.Info.Version.ToString
                    mehide(4) = "1"
                    mehide(5) = "00x"
                    Call newcustomerinstall()
                    savedirfile()
                    If My.Settings.verifymsg = "False" Then
                        My.Settings.verifymsg = "True"
                        My.Settings.Save()
                    End If

                    FileClose()
                    If My.Settings.showagree = "no" Then
                        Me.Close()
                        Exit Sub
                    End If
                End If
                FileClose()
            End If

            'file not found so user is verifying user fresh install so new Date
            If vfd And My.Settings.showagree = "no" Then
                ' below is for users updating the Version from 1 to 2 and then saving info 
                'above writes vf key in to Settings file next line saves info in the older md7 file so update can take place if not already done
                My.Settings.lastchanged = Date.Today.Date
                ' Same refresh as above, for a verified install without a herd file; recowdir is
                ' then called so the herd-file marker is written if that file appears at UserDir.
                mehide(1) = My.Settings.lastchanged
                mehide(2) = My.Application.Info.Version.ToString
                mehide(3) = My.Application.Info.Version.ToString
                mehide(4) = "1"
                mehide(5) = "00x"
                Call newcustomerinstall()
                savedirfile()
                Call recowdir()
                If My.Settings.verifymsg = "False" Then
                    My.Settings.verifymsg = "True"
                    My.Settings.Save()
                End If

                If My.Settings.showagree = "no" Then
                    Me.Close()
                    Exit Sub
                End If
            End If

        Catch ex As Exception
            ' Errors are appended to the shared Mainpage.errorstring log rather than shown.
            Mainpage.errorstring &= "/ continueload " & ex.Message
        End Try

        Try
            'customer last update since Version 1 either Major or Minor
            If Val(Mid$(mehide(2), 1, 1)) < My.Application.Info.Version.Major Or My.Settings.lastchanged = #1/1/1900# Then
                'the above puts in date change and changes the mdfile 
                My.Settings.lastchanged = Date.Today.Date
                'the following is for customer will have to fix herdfile in datain after customer verification
                mehide(1) = My.Settings.lastchanged
                mehide(2) = My.Application.Info.Version.ToString
                mehide(3) = My.Application.Info.Version.ToString
                mehide(4) = "1"
                mehide(5) = "00x"
                ' The refreshed mehide values are replaced by whatever usrcn.dmt already holds, so
                ' an existing trial date is kept.
                If My.Computer.FileSystem.FileExists(DrHide & "\LRMRYY7\usrcn.dmt") Then
                    filenum = FreeFile()
                    FileOpen(filenum, DrHide & "\LRMRYY7\usrcn.dmt", OpenMode.Binary)
                    count = 0
                    line = 1
                    For x = 1 To 5
                        temp = New String(" ", 10)
                        FileGet(filenum, temp, line)
                        temp = temp.Trim(Chr(140))
                        mehide(x) = temp.Trim(Chr(140))
                        count += 10
                        line = count + 1
                    Next

                    Try
                        ' Swaps the first two date parts when slot 1 will not parse; e.g.
                        ' "25/12/2023" becomes "12/25/2023", and only slot 1 is written back.
                        My.Settings.lastchanged = mehide(1)
                    Catch ex As Exception
                        Dim testdate2(3) As String
                        testdate2 = Split(mehide(1), "/")
                        mehide(1) = testdate2(1) & "/" & testdate2(0) & "/" & testdate2(2)
                        My.Settings.lastchanged = mehide(1)
                        count = 0
                        line = 1
                        temp = New String(" ", 10)
                        temp = mehide(1) & New String(Chr(140), 10 - Len(mehide(1)))
                        FilePut(filenum, temp, line)
                        My.Settings.Save()
                        FileClose()
                        ' A verified install found here can close the form at once, skipping the
                        ' label and panel setup.
                        If mehide(5) = "0>1vxc" Then
                            vfd = True
                            If My.Settings.showagree = "no" Then
                                Me.Close()
                                Exit Sub
                            End If
                        End If
                    End Try

                End If

            End If
            ' Creates LRMRYY7 and usrcn.dmt if either is missing, then stores UserDir in
            ' Custdir.kd; the second check repeats this if usrcn.dmt still does not exist.
            Call newcustomerinstall()
            savedirfile()
            If Not My.Computer.FileSystem.FileExists(DrHide & "\LRMRYY7\usrcn.dmt") Then
                Call newcustomerinstall()
                Call savedirfile()
            End If

            ' Trial length is 90 days from lastchanged; e.g. a lastchanged 80 days ago gives 10
            ' days left and red text, and a past end date is shown as 0.
            sdate = My.Settings.lastchanged
            edate = sdate.AddDays(90)
            daysleft = edate.Subtract(Date.Today)
            dleft = daysleft.Days
            If Val(daysleft.Days) <= 0 Then
                dleft = 0
            End If
            daysleftlbl.Text = "You have " & dleft & " days of use remaining"
            ' A verified install shows "Verified" and gets dleft = 90, so neither the red warning
            ' nor the exit in custexitbtn and cussendbtn applies.
            If vfd Then daysleftlbl.Text = "Verified" : dleft = 90

            If dleft < 14 Then daysleftlbl.ForeColor = Color.Red
            'message that customer install is nearly over
            'now = my file day and last change 90 days on
            ToolTip1.Active = True
            Call getcustomerinfo()


            ' A declined agreement forces the panel to show again on every load until it is
            ' accepted.
            If My.Settings.agree = "no" Then
                My.Settings.showagree = "yes"
            End If
            If My.Settings.showagree = "yes" Then
                Panel1.Visible = True
                Panel1.Enabled = True
                Panel1.BringToFront()
                AcceptButton = Condacceptbtn
                Condacceptbtn.BringToFront()
                Notageebtn.BringToFront()
                RichTextBox1.Focus()
            End If
            ' With the agreement done, no default button is set, so Enter does not press the
            ' accept button.
            If My.Settings.showagree = "no" Then
                Panel1.Visible = False

                AcceptButton = Nothing
            End If
            ' Appends the found folder and the first four licence slots to the diagnostic text.
            more &= ", " & DrHide & ", "
            more &= mehide(1) & ", " & mehide(2) & ", " & mehide(3) & ", " & mehide(4)

        Catch ex As Exception
            Mainpage.errorstring &= "/ continueload2 " & ex.Message
            FileClose()
        End Try
    End Sub

   
    ''' <summary>
    ''' Makes sure LRMRYY7 and usrcn.dmt exist and writes the current mehide values into a new file;
    ''' an existing usrcn.dmt is never overwritten here.
    ''' </summary>
    Private Sub newcustomerinstall()
        ' New install make directory
        Try
            ' When the search did not find the folder, it is created under the grandparent of the
            ' current directory, and DrHide and Dirhere are moved there.
            If My.Computer.FileSystem.DirectoryExists(DrHide & "\LRMRYY7") = False Then
                DrHide = My.Computer.FileSystem.CurrentDirectory
                DrHide = My.Computer.FileSystem.GetDirectoryInfo(DrHide).Parent.FullName
                DrHide = My.Computer.FileSystem.GetDirectoryInfo(DrHide).Parent.FullName
                temp = DrHide & "\LRMRYY7"
                Dirhere = DrHide
                My.Computer.FileSystem.CreateDirectory(DrHide & "\LRMRYY7")
            End If

            If My.Computer.FileSystem.FileExists(DrHide & "\LRMRYY7\usrcn.dmt") = False Then
                'create file then write data
                filenum = FreeFile()
                FileOpen(filenum, DrHide & "\LRMRYY7\usrcn.dmt", OpenMode.Binary)
                count = 0
                line = 1
                ' A fresh file always starts with slot 4 = "1".
                mehide(4) = "1"
                For x = 1 To 5
                    temp = mehide(x) & New String(Chr(140), 10 - Len(mehide(x)))
                    FilePut(filenum, temp, line)
                    count += 10
                    line = count + 1
                Next
                FileClose()
            End If
        Catch ey As System.Security.SecurityException
            ' The user lacks appropriate permissions to read files, discover paths, etc.

        Catch ex As Exception
            ' The user does not have the necessary permission.
            Call doerrorexit()
            ' Reached after doerrorexit returns, which happens only once the OK button has set
            ' exitapp.
            Mainpage.exitapp = True
            Application.Exit()
        End Try
        FileClose()
    End Sub
#Disable Warning IDE1006 ' Naming Styles
    ''' <summary>
    ''' Reads the herd size from FileSize.kd, which holds three 10-character fields at positions 1,
    ''' 11 and 21; the third field becomes My.Settings.Herdsize.
    ''' </summary>
    Private Sub getherdsz()
#Enable Warning IDE1006 ' Naming Styles
        Dim tempgr(3) As String
        Try

            If My.Computer.FileSystem.FileExists(My.Settings.UserDir & "\Herdbook\HerdFiles\FileSize.kd") Then
                filenum = FreeFile()
                FileOpen(filenum, My.Settings.UserDir & "\Herdbook\HerdFiles\FileSize.kd", OpenMode.Binary)
                count = 0
                For x = 1 To 3
                    line = count + 1
                    temp = New String(" ", 10)
                    FileGet(filenum, temp, line)
                    tempgr(x) = temp.Trim
                    count += 10

                Next x
                ' A non-numeric third field fails the conversion here and is logged, and the saved
                ' herd size keeps its old value.
                My.Settings.Herdsize = tempgr(3)
                My.Settings.Save()
            End If

            FileClose(filenum)
        Catch ex As Exception
            FileClose(filenum)
            Mainpage.errorstring &= "/ cust_getherdsz " & ex.Message
        End Try
    End Sub
#Disable Warning IDE1006 ' Naming Styles
    ''' <summary>
    ''' Writes My.Settings.UserDir into Custdir.kd as one 300-character space-padded field at
    ''' position 1, which continueload reads back.
    ''' </summary>
    Private Sub savedirfile()
#Enable Warning IDE1006 ' Naming Styles
        ' Dirhere must already be set; this test sits outside the Try, and a path not containing
        ' "C:\" or starting with "/" writes nothing.
        If Not (Dirhere.Contains("C:\") Or Dirhere.StartsWith("/")) Then
            Exit Sub
        End If

        Try
            If My.Computer.FileSystem.DirectoryExists(Dirhere & "\LRMRYY7") = False Then

                Exit Sub
            End If
            temp = My.Settings.UserDir
            Dim filen As Integer
            filen = FreeFile()
            FileOpen(filen, Dirhere & "\LRMRYY7\Custdir.kd", OpenMode.Binary)
            ' A UserDir longer than 300 characters makes the padding count negative and throws,
            ' which is logged below.
            temp &= New String(" ", 300 - Len(temp))
            FilePut(filen, temp, 1)
            FileClose()
        Catch ex As Exception
            Mainpage.errorstring &= "/ cust_savedirfile " & ex.Message
            FileClose()
        End Try

    End Sub
    ''' <summary>
    ''' After a request has been generated (pgrmid is no longer "none"), the saved customer details
    ''' are put back, marked complete and locked, and the code entry and validate button are
    ''' enabled.
    ''' </summary>
    Private Sub getcustomerinfo()
        'the Herd Book file exists son Custinfo should
        customerpnel.Enabled = True
        customerpnel.Visible = True
        cussendbtn.Enabled = False
        Button1.Enabled = False
        ' "none" is the value clearallbtn resets pgrmid to, so it stands for "no request made
        ' yet".
        If My.Settings.pgrmid <> "none" Then
            frstnmtxtbx.Text = My.Settings.custfname
            check(1) = "yes"
            custlstnamtxbx.Text = My.Settings.custlname
            check(2) = "yes"
            phonetxbx.Text = My.Settings.Phone
            check(3) = "yes"
            custaddtxbx.Text = My.Settings.custaddress
            check(4) = "yes"
            emailtxbx.Text = My.Settings.custemail
            check(5) = "yes"
            Codetxbx.Text = My.Settings.codtest

            cussendbtn.Enabled = False
            Codetxbx.Visible = True

            Codetxbx.ReadOnly = True
            phonetxbx.ReadOnly = True
            frstnmtxtbx.ReadOnly = True
            custlstnamtxbx.ReadOnly = True
            custaddtxbx.ReadOnly = True
            emailtxbx.ReadOnly = True
            custvercodetxbx.Enabled = True
            Button1.Enabled = True
            If My.Settings.codtest = "empty" Then
                cussendbtn.Enabled = True
            Else
                cussendbtn.Enabled = False
            End If
            cussendbtn.Enabled = True

        End If
    End Sub
#Disable Warning IDE1006 ' Naming Styles
    ''' <summary>
    ''' Leaving the form clears the pending-agreement flag; an unverified user with no days left
    ''' gets a message and the app exits.
    ''' </summary>
    Private Sub custexitbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles custexitbtn.Click
#Enable Warning IDE1006 ' Naming Styles

        If My.Settings.showagree = "yes" Then
            My.Settings.showagree = "no"
            My.Settings.Save()
        End If
        If vfd Then
            Me.Close()
            Exit Sub
        End If
        ' dleft is 0 only when the trial has run out and the install is not verified, because a
        ' verified install sets it to 90.
        If dleft = 0 And vfd = False Then
            MessageBox.Show(My.Settings.custfname & ", thank you for trying Herd Books--You may try it again for 90 days starting Jan 1st next year")
            Application.Exit()
        End If
        Me.Close()
    End Sub
#Disable Warning IDE1006 ' Naming Styles
    ''' <summary>
    ''' Each field's TextChanged handler updates its check flag and its setting, and cussendbtn
    ''' reads those flags; a first name needs at least 2 characters.
    ''' </summary>
    Private Sub frstnmtxtbx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frstnmtxtbx.TextChanged
#Enable Warning IDE1006 ' Naming Styles
        Fname = frstnmtxtbx.Text.Trim
        ' Typing "@#@" as the first name reveals the diagnostic text collected during loading.
        If Fname = "@#@" Then
            Infotxtbx.Visible = True
            Infotxtbx.Text = more
        End If
        If Len(Fname) > 1 Then
            My.Settings.custfname = Fname
            check(1) = "yes"
        Else
            check(1) = "no"
        End If
    End Sub
#Disable Warning IDE1006 ' Naming Styles
    ''' <summary>
    ''' The last name also needs at least 2 characters, which the request string needs because it
    ''' reads the second-to-last character.
    ''' </summary>
    Private Sub custlstnamtxbx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles custlstnamtxbx.TextChanged
#Enable Warning IDE1006 ' Naming Styles
        Lname = custlstnamtxbx.Text.Trim
        If Len(Lname) > 1 Then
            My.Settings.custfname = Fname
            check(2) = "yes"
        Else
            check(2) = "no"
        End If
        My.Settings.custlname = Lname
    End Sub
#Disable Warning IDE1006 ' Naming Styles
    ''' <summary>
    ''' A phone number counts as filled in only above 6 characters; the request string reads from
    ''' position 6 on.
    ''' </summary>
    Private Sub phonetxbx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles phonetxbx.TextChanged
#Enable Warning IDE1006 ' Naming Styles
        ursphone = phonetxbx.Text.Trim
        My.Settings.Phone = ursphone
        If Len(ursphone) > 6 Then
            check(3) = "yes"
        Else
            check(3) = "no"
        End If
    End Sub

    Private Sub custaddtxbx_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles custaddtxbx.MouseDoubleClick
        If custaddtxbx.ReadOnly = False Then
            custaddtxbx.Text = ""
        End If

    End Sub
#Disable Warning IDE1006 ' Naming Styles
    ''' <summary>
    ''' Any change, including clearing the box, marks the address as filled in.
    ''' </summary>
    Private Sub custaddtxbx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles custaddtxbx.TextChanged
#Enable Warning IDE1006 ' Naming Styles
        Address = custaddtxbx.Text.Trim
        My.Settings.custaddress = Address
        check(4) = "yes"
    End Sub
#Disable Warning IDE1006 ' Naming Styles
    ''' <summary>
    ''' An email only counts, and is only saved, when it contains "@"; any edit re-enables the send
    ''' button.
    ''' </summary>
    Private Sub emailtxbx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles emailtxbx.TextChanged
#Enable Warning IDE1006 ' Naming Styles
        email = emailtxbx.Text.Trim
        cussendbtn.Enabled = True
        If email.Contains("@") Then
            My.Settings.custemail = email
            check(5) = "yes"
        Else
            check(5) = "no"
        End If
    End Sub
#Disable Warning IDE1006 ' Naming Styles
    Private Sub custvercodetxbx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles custvercodetxbx.TextChanged
#Enable Warning IDE1006 ' Naming Styles
        custcode = custvercodetxbx.Text.Trim

    End Sub
#Disable Warning IDE1006 ' Naming Styles
    ''' <summary>
    ''' The validate button hands over to checkuserid, which uses the code typed into
    ''' custvercodetxbx.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
#Enable Warning IDE1006 ' Naming Styles
        Call checkuserid()
    End Sub
    Private Sub checkuserid()
        ' The expected code is the request string cussendbtn stored in pgrmid, less the Chr(174) &
        ' "KD" suffix; a match writes the verified marker to slot 5 and to the herd file.
        If My.Settings.pgrmid = custcode & Chr(174) & "KD" Then
            My.Settings.userid = custcode
            MessageBox.Show("Validation complete", "Validate")
            My.Settings.Save()
            mehide(5) = "0>1vxc"
            savehide()
            Call recowdir()
            playclick()
        ElseIf custcode = "TRIAL-EXTENSION-CODE" Then
            ' This fixed literal code extends the trial instead of verifying it.
            Call add30days()
        Else
            MessageBox.Show("Sorry Validation code is wrong.... [Please Click Info box to copy info and E-mail info again, don't alter text in any way.] ", "Code incorrect", MessageBoxButtons.OK, MessageBoxIcon.Error)
            custvercodetxbx.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Backdating lastchanged by 60 days leaves 90 - 60 = 30 days of trial; e.g. today 1 March
    ''' gives a start on 1 January and an end on 1 April. All five slots are rewritten with the new
    ''' date in slot 1.
    ''' </summary>
    Private Sub add30days()
        '30 60 where back dated to 60 time needed because it puts 30 days on end of users trial
        My.Settings.lastchanged = Date.Today.AddDays(-60)
        My.Settings.Save()
        mehide(1) = My.Settings.lastchanged
        filenum = FreeFile()
        FileOpen(filenum, DrHide & "\LRMRYY7\usrcn.dmt", OpenMode.Binary)
        count = 0
        line = 1
        For x = 1 To 5
            temp = mehide(x) & New String(Chr(140), 10 - Len(mehide(x)))
            FilePut(filenum, temp, line)
            count += 10
            line = count + 1
        Next
        FileClose()

    End Sub
    ''' <summary>
    ''' Writes a single Chr(149) into HBCows.kd at the same herd-size-based position that
    ''' continueload checks, then records verification and rewrites Custdir.kd; with no herd file
    ''' nothing happens.
    ''' </summary>
    Private Sub recowdir()
        ' file class ogject ends with .kd so creates encrypted file by character
        ' used to avoid the end charater out of range error
        Try

            If My.Computer.FileSystem.FileExists(My.Settings.UserDir & "\Herdbook\HerdFiles\HBCows.kd") Then
                'file found check to see if md7 file has verification code saved
                'if no in query saved code was returned
                dirfilenum = FreeFile()
                FileOpen(dirfilenum, My.Settings.UserDir & "\Herdbook\HerdFiles\HBCows.kd", OpenMode.Binary)
                ' The position relies on My.Settings.Herdsize being current, which getherdsz sets
                ' during load.
                line = ((My.Settings.Herdsize + 2) * 522) - 14
                temp = New String(Chr(149), 1)
                FilePut(dirfilenum, temp, line)
                FileClose()
                vfd = True
                savedirfile()

            End If

        Catch ex As Exception
            FileClose()
            Mainpage.errorstring &= "/ cust_recowdir " & ex.Message
        End Try
    End Sub
#Disable Warning IDE1006 ' Naming Styles
    ''' <summary>
    ''' Writes all five mehide slots back to usrcn.dmt in the same padded layout; failures are shown
    ''' as well as logged, because this runs right after validation.
    ''' </summary>
    Private Sub savehide()
#Enable Warning IDE1006 ' Naming Styles
        Try
            filenum = FreeFile()
            FileOpen(filenum, DrHide & "\LRMRYY7\usrcn.dmt", OpenMode.Binary)
            count = 0
            line = 1
            For x = 1 To 5
                temp = mehide(x) & New String(Chr(140), 10 - Len(mehide(x)))
                FilePut(filenum, temp, line)
                count += 10
                line = count + 1
            Next
            FileClose()
        Catch ex As Exception
            FileClose()
            MessageBox.Show("Error saving Validation code" & ex.Message & " " & ex.Source)
            Mainpage.errorstring &= "/ cust_savehide " & ex.Message
        End Try
    End Sub
#Disable Warning IDE1006 ' Naming Styles
    ''' <summary>
    ''' Builds the registration request: the details joined with "+" go to the clipboard for
    ''' emailing, and a short string made from parts of the same details, the date and the time is
    ''' stored as the code expected back.
    ''' </summary>
    Private Sub cussendbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cussendbtn.Click
#Enable Warning IDE1006 ' Naming Styles
        Dim cwname As String
        Dim pmonth, pday, phour, psec, pmin, pyear, ucount As String
        temp = ""
        tempstring = ""

        ' Any field whose flag is not "yes" stops the request before anything is saved.
        For x = 1 To 5
            If check(x) <> "yes" Then
                MessageBox.Show("Have not filled in enough Information")
                Exit Sub
            End If
        Next
        ' A phone entry containing "@#@" first resets the install count through Backupcount.
        If phonetxbx.Text.Contains("@#@") Then
            Call Backupcount()
        End If

        Dim tempdate As Date = Date.Now
        ' A date stored by an earlier request is reused, so a repeated request keeps its original
        ' day, month and year; hour and minute always come from the current time.
        If My.Settings.codate <> #1/1/1900# Then
            tempdate = My.Settings.codate
        End If
        pday = (tempdate.Day)
        pmonth = (tempdate.Month)
        phour = Hour(Now)
        pmin = Minute(Now)
        pyear = (tempdate.Year)
        ucount = My.Settings.usercount
        cwname = My.Computer.Info.OSFullName.ToString.Trim
        If cwname.Contains("Microsoft Windows") Then
            cwname = cwname.Replace("Microsoft Windows", "Win")
        End If

        Try

            ' Character arithmetic here can throw on short input, e.g. an empty first name, which
            ' is caught below; day 14 gives Chr(7 + 65) = "H".
            temp = "HB" & Chr(Asc(Mid$(Fname, 1, 1)) + 2) & Int(CInt(phour) * 3) & Mid$(Lname, 1, 1) & Asc(Mid$(Lname, Len(Lname) - 1, 1)) & Chr(CInt(CInt(pday) / 2) + 65)
            tempstring = temp
            ' The email needs at least 4 characters, or Asc on an empty string throws and the
            ' generic message is shown.
            temp = Asc(Mid$(ursphone, 6)) & Mid$(cwname, (Len(cwname) - CInt(Len(cwname) / 2)), 2) & Chr(Asc(Mid$(email, 4, 1).ToUpper) + 3)
            tempstring &= temp
            ' Minute and hour become letters by offset; e.g. minute 5 gives Chr(68) = "D" and hour
            ' 9 gives Chr(79) = "O".
            temp = Chr(CInt(pmin) + 63) & Chr(CInt(phour) + 70)
            tempstring &= temp

            temp = pmonth & "/" & pday & "/" & phour & "/" & pmin & "/" & pyear
            ' The clipboard text lists the details in a fixed "+" separated order, with "++"
            ' before the phone and the install count last.
            Codetxbx.Text = Fname & "+" & Lname & "+" & email & "+" & cwname & "+" & temp & "+" & Address.Trim & "+" & sdate & "++" & ursphone & "+" & ucount

            Codetxbx.Visible = True

            frstnmtxtbx.ReadOnly = True
            custlstnamtxbx.ReadOnly = True
            custaddtxbx.ReadOnly = True
            emailtxbx.ReadOnly = True
            phonetxbx.ReadOnly = True
            ' pgrmid is what checkuserid compares the returned code against; codtest keeps the
            ' sent text so getcustomerinfo can show it again.
            My.Settings.pgrmid = tempstring & Chr(174) & "KD"
            My.Settings.codtest = Codetxbx.Text
            My.Settings.codate = tempdate
            My.Settings.Save()
            Codetxbx.Focus()
            Codetxbx.SelectAll()
            Codetxbx.Copy()
            MessageBox.Show("Text info has been copied to clipboard and is ready to paste into an Email body--(right click your mouse to select 'paste')")
            Button1.Enabled = True
            cussendbtn.Enabled = False
        Catch ex As Exception
            MessageBox.Show("Something is not filled out right, check info")
            Exit Sub
        End Try
        ' Sending a request after the trial has ended and without validation closes the app
        ' straight away.
        If dleft = 0 And mehide(5) <> "0>1vxc" Then
            Application.Exit()
        End If
    End Sub
    ''' <summary>
    ''' Drops the first three characters of the phone text, rewrites usrcn.dmt with slot 4 set to
    ''' "0" in the same open file, and zeroes the saved install count.
    ''' </summary>
    Private Sub Backupcount()

        Dim placement As Integer = phonetxbx.Text.IndexOf("@")
        ' The trimmed text sets phonetxbx again, which fires its TextChanged and updates
        ' My.Settings.Phone.
        temp = phonetxbx.Text.Remove(0, 3)
        phonetxbx.Text = temp.Trim

        Try
            If My.Computer.FileSystem.FileExists(DrHide & "\LRMRYY7\usrcn.dmt") Then

                filenum = FreeFile()
                FileOpen(filenum, DrHide & "\LRMRYY7\usrcn.dmt", OpenMode.Binary)
                count = 0
                line = 1
                For x = 1 To 5
                    temp = New String(" ", 10)
                    FileGet(filenum, temp, line)
                    temp = temp.Trim(Chr(140))
                    mehide(x) = temp.Trim(Chr(140))
                    count += 10
                    line = count + 1
                Next

                count = 0
                line = 1

                ' Only slot 4 changes; the other four slots are written back exactly as read.
                mehide(4) = "0"
                My.Settings.usercount = "0"
                For x = 1 To 5
                    temp = mehide(x) & New String(Chr(140), 10 - Len(mehide(x)))
                    FilePut(filenum, temp, line)
                    count += 10
                    line = count + 1
                Next
                FileClose()
                MessageBox.Show("Your Install count is now reset to Zero ")
            End If
            My.Settings.startme = "yes"
            My.Settings.Save()
        Catch ey As System.Security.SecurityException
            ' The user lacks appropriate permissions to read files, discover paths, etc.
            FileClose()

        Catch ex As Exception
            ' The user does not have the necessary permission.
            FileClose()
            MessageBox.Show("Error saving Validation code" & ex.Message & " " & ex.Source)
            Mainpage.errorstring &= "/ cust_Backupcount" & ex.Message
        End Try
    End Sub
#Disable Warning IDE1006 ' Naming Styles
    Private Sub Codetxbx_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Codetxbx.MouseClick
#Enable Warning IDE1006 ' Naming Styles

        Codetxbx.Focus()
        Codetxbx.SelectAll()
        Codetxbx.Copy()
        MessageBox.Show("Text info has been copied and is ready to paste into E-mail body. ")
    End Sub

#Disable Warning IDE1006 ' Naming Styles
    ''' <summary>
    ''' After confirmation, resets the request settings to the "none" and "empty" values that
    ''' getcustomerinfo and checkuserid rely on, and unlocks the fields for a new request.
    ''' </summary>
    Private Sub clearallbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clearallbtn.Click
#Enable Warning IDE1006 ' Naming Styles
        Dim response As Integer
        response = MessageBox.Show("If you have sent for a code, {Clearing All} will result in the returned code being rejected-click Cancel to abort", "Only use if directed to", MessageBoxButtons.OKCancel)
        If response = DialogResult.Cancel Then
            Exit Sub
        End If

        cussendbtn.Enabled = True
        ' Changing pgrmid means any code already sent for the old request can no longer match in
        ' checkuserid.
        My.Settings.pgrmid = "none"
        My.Settings.userid = "empty"
        My.Settings.codtest = "empty"
        My.Settings.Save()
        frstnmtxtbx.Text = ""
        check(1) = "no"
        custlstnamtxbx.Text = ""
        check(2) = "no"
        phonetxbx.Text = ""
        check(3) = "no"
        custaddtxbx.Text = ""
        check(4) = "no"
        emailtxbx.Text = ""
        check(5) = "no"
        Codetxbx.Text = "empty"

        cussendbtn.Enabled = True
        Codetxbx.Visible = False
        Codetxbx.ReadOnly = False

        phonetxbx.ReadOnly = False
        frstnmtxtbx.ReadOnly = False
        custlstnamtxbx.ReadOnly = False
        custaddtxbx.ReadOnly = False
        emailtxbx.ReadOnly = False
        custvercodetxbx.Enabled = False
        Button1.Enabled = False
        frstnmtxtbx.Focus()
    End Sub
#Disable Warning IDE1006 ' Naming Styles
    ''' <summary>
    ''' Accepting sets agree to "yes", so continueload stops forcing the agreement panel on later
    ''' loads.
    ''' </summary>
    Private Sub Condacceptbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Condacceptbtn.Click
#Enable Warning IDE1006 ' Naming Styles
        Panel1.Visible = False
        MessageBox.Show("Thank you, please click--Try Herd Books ")
        My.Settings.agree = "yes"
        My.Settings.Save()
        AcceptButton = Nothing
    End Sub
#Disable Warning IDE1006 ' Naming Styles
    ''' <summary>
    ''' Declining saves agree = "no", which makes the panel show again on the next start, and then
    ''' exits.
    ''' </summary>
    Private Sub Notageebtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Notageebtn.Click
#Enable Warning IDE1006 ' Naming Styles
        Panel1.Visible = False
        My.Settings.agree = "no"
        My.Settings.Save()
        MessageBox.Show("Sorry--Please goto your computers Control pannel - chose Add Remove Programs and remove Herd Books from your computer")
        Application.Exit()
    End Sub
#Disable Warning IDE1006 ' Naming Styles
    Private Sub Infotxtbx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Infotxtbx.Click
#Enable Warning IDE1006 ' Naming Styles
        Infotxtbx.Visible = False
    End Sub
#Disable Warning IDE1006 ' Naming Styles
    Private Sub RichTextBox1_VScroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichTextBox1.VScroll
#Enable Warning IDE1006 ' Naming Styles
        notelbl.Visible = True
    End Sub
#Disable Warning IDE1006 ' Naming Styles
    ''' <summary>
    ''' Opens the order page in the default browser, then exits the app.
    ''' </summary>
    Private Sub Buynowbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buynowbtn.Click
#Enable Warning IDE1006 ' Naming Styles
        Process.Start("http://www.livestock-records.example/index.php/order")
        Application.Exit()
    End Sub
#Disable Warning IDE1006 ' Naming Styles
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
#Enable Warning IDE1006 ' Naming Styles
        Panel2.Visible = True
        Panel2.BringToFront()
    End Sub
#Disable Warning IDE1006 ' Naming Styles
    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click
#Enable Warning IDE1006 ' Naming Styles
        Panel2.Visible = False
    End Sub
#Disable Warning IDE1006 ' Naming Styles
    Private Sub customerpnel_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles customerpnel.Click
#Enable Warning IDE1006 ' Naming Styles
        Panel2.Visible = False
    End Sub
    ''' <summary>
    ''' Shows the error box and keeps the UI responsive with DoEvents until OKbtn_Click sets
    ''' Mainpage.exitapp, then exits the app.
    ''' </summary>
    Private Sub doerrorexit()
        Dim ticks As Double
        Errortxbx.Show()
        OKbtn.Show()
        Errortxbx.BringToFront()
        OKbtn.BringToFront()
        OKbtn.Focus()
        ticks = 0

        ' This loop only ends through the shared exitapp flag, so the OK button must stay
        ' reachable.
        While Mainpage.exitapp = False

            ticks += 0.01
            If ticks >= 10000000 Then
                ticks = 0
            End If
            Application.DoEvents()

        End While
        Application.Exit()
        Application.DoEvents()

    End Sub
#Disable Warning IDE1006 ' Naming Styles
    ''' <summary>
    ''' Setting this shared flag is what releases the wait loop in doerrorexit.
    ''' </summary>
    Private Sub OKbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKbtn.Click
#Enable Warning IDE1006 ' Naming Styles
        Mainpage.exitapp = True

    End Sub
#Disable Warning IDE1006 ' Naming Styles
    Private Sub Errortxbx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Errortxbx.TextChanged
#Enable Warning IDE1006 ' Naming Styles

    End Sub
#Disable Warning IDE1006 ' Naming Styles
    Private Sub customer_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
#Enable Warning IDE1006 ' Naming Styles

    End Sub

    Private Sub RichTextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RichTextBox1.TextChanged

    End Sub
End Class
