' Tools-menu handlers for the main form. They delete an added herd and compact the four herd
' slots, restore a culled cow, store the name printed on pages, open child windows, load the test
' herd, set the RFID country prefix, and edit page colours, font size and background photos. Herd
' slots live in My.Settings (Herdone to Herdfour, each with tghd, Premises and CLIAaccount) and
' are mirrored in tgsave and in Herds.kd, so a deletion updates all three before the herd list is
' rebuilt. Many handlers pass values through shared form fields such as temp, tempnum, filenum,
' Custdir and pick, so the value a callee sees is whatever the caller last left there.
Imports System.Drawing.Printing
Imports SysIO = System.IO
Partial Public Class Mainpage
    Inherits System.Windows.Forms.Form

    Private Sub DeleteAHerdYouHaveAddedToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteAHerdYouHaveAddedToolStripMenuItem.Click
        'Delete a herd
        Cowphotobx.Image.Dispose()
        ' The current photo is disposed before the default picture is assigned, so its resources
        ' are released rather than left to the garbage collector.
        Cowphotobx.Image = My.Resources.defaltphoto
        ' Slots are compacted after every deletion, so an empty slot two means slots three and
        ' four are empty as well and only the primary herd exists.
        If My.Settings.Herdtwo = "none" Then MessageBox.Show("You have no extra herds to Delete", "Delete a Herd") : Exit Sub
        ' The default "none" is the placeholder for an empty slot; it is caught separately below
        ' so it can never be matched as a herd.
        temp = InputBox("To prevent accidental use -- Type in the Name of the Herd you wish to DELETE", "Herd to Delete", "none")
        Dim nux As String, ln As Integer
        ' FindStringExact matches the list item that is the whole typed text, ignoring case,
        ' so -1 means no herd has that name. The herd's own spelling is used from then on.
        ln = Herdslst.FindStringExact(temp)
        ' On a match, temp takes the list item's own spelling, so the later comparisons against
        ' the Herd settings match exactly even if the user typed different case.
        If ln <> -1 Then
            temp = Herdslst.Items(ln).ToString
            ' Herdone is the primary herd and can't be removed here; only slots two to four can be
            ' deleted.
            If My.Settings.Herdone = temp Then MessageBox.Show("Exiting---You cannot delete Herd Books primary files here") : Exit Sub
            ' Button2 (Cancel) is the default, so pressing Enter does not delete anything. The
            ' result stays in tempnum and is checked again inside the Try.
            tempnum = MessageBox.Show("Are you sure you want to Delete the Herd called " & temp & " and all contained files from your Herd Books files ", "Will Delete " & temp & " on your OK", MessageBoxButtons.OKCancel, MessageBoxIcon.Stop, MessageBoxDefaultButton.Button2)
            If tempnum = DialogResult.Cancel Then Exit Sub
        Else
            ' A cancelled InputBox returns an empty string, which matches no item and reaches the
            ' second message rather than this one.
            If temp = "none" Then MessageBox.Show("Exiting---(none) is a null value it represents a space for a herd not yet added") : Exit Sub
            MessageBox.Show("Exiting---You have no herd of that name try again from start") : Exit Sub
        End If
        Try
            If tempnum = DialogResult.OK Then
                nux = temp
                ' The herd's folder is UserDir\Herdbook\name and is removed with all its contents;
                ' a missing folder is skipped and the settings are still cleared.
                If My.Computer.FileSystem.DirectoryExists(My.Settings.UserDir & "\Herdbook\" & nux) Then
                    My.Computer.FileSystem.DeleteDirectory(My.Settings.UserDir & "\Herdbook\" & nux, FileIO.DeleteDirectoryOption.DeleteAllContents)
                End If
                ' When slot two is deleted, any tgsave entry that still points at slot two's
                ' folder is redirected to the folder of the slot that follows it. Then slot two's
                ' name, tag and account settings are blanked to the placeholders.
                If My.Settings.Herdtwo = temp Then
                    tgsave(2) = My.Settings.UserDir & "\Herdbook\" & My.Settings.Herdtwo
                    If tgsave(3) = My.Settings.UserDir & "\Herdbook\" & My.Settings.Herdtwo Then
                        tgsave(3) = My.Settings.UserDir & "\Herdbook\" & My.Settings.Herdthree
                    End If
                    If tgsave(4) = My.Settings.UserDir & "\Herdbook\" & My.Settings.Herdtwo Then
                        tgsave(4) = My.Settings.UserDir & "\Herdbook\" & My.Settings.Herdfour
                    End If
                    My.Settings.Herdtwo = "none"
                    My.Settings.tghd2 = "none"
                    My.Settings.Premises2 = ""
                    My.Settings.CLIAaccount2 = ""
                End If
                ' Same handling for slot three; only tgsave(4) can still point at it, and it is
                ' redirected to slot four's folder.
                If My.Settings.Herdthree = temp Then
                    tgsave(3) = My.Settings.UserDir & "\Herdbook\" & My.Settings.Herdthree
                    If tgsave(4) = My.Settings.UserDir & "\Herdbook\" & My.Settings.Herdthree Then
                        tgsave(4) = My.Settings.UserDir & "\Herdbook\" & My.Settings.Herdfour
                    End If
                    My.Settings.Herdthree = "none"
                    My.Settings.tghd3 = "none"
                    My.Settings.Premises3 = ""
                    My.Settings.CLIAaccount3 = ""
                End If
                ' For slot four, tgsave(4) is first set to the folder and then overwritten with
                ' "none", so it ends up empty.
                If My.Settings.Herdfour = temp Then
                    tgsave(4) = My.Settings.UserDir & "\Herdbook\" & My.Settings.Herdfour
                    My.Settings.Herdfour = "none"
                    My.Settings.tghd4 = "none"
                    tgsave(4) = "none"
                    My.Settings.Premises4 = ""
                    My.Settings.CLIAaccount4 = ""
                End If
                ' Compaction moves slot three down into an emptied slot two. Example: with herds
                ' A, B, C and D, deleting B gives A, C, none, D here, and the next block gives A,
                ' C, D, none. Premises3 and CLIAaccount3 are not cleared in this block because the
                ' next block always runs afterwards and overwrites them with slot four's values.
                If My.Settings.Herdtwo = "none" Then
                    My.Settings.Herdtwo = My.Settings.Herdthree
                    My.Settings.tghd2 = My.Settings.tghd3
                    tgsave(2) = tgsave(3)
                    My.Settings.CLIAaccount2 = My.Settings.CLIAaccount3
                    My.Settings.Premises2 = My.Settings.Premises3
                    My.Settings.Herdthree = "none"
                    My.Settings.tghd3 = "none"
                    tgsave(3) = "none"
                End If
                ' Moves slot four down into an emptied slot three and clears slot four completely,
                ' so after a deletion the empty slots are always at the end.
                If My.Settings.Herdthree = "none" Then
                    My.Settings.Herdthree = My.Settings.Herdfour
                    My.Settings.tghd3 = My.Settings.tghd4
                    tgsave(3) = tgsave(4)
                    My.Settings.CLIAaccount3 = My.Settings.CLIAaccount4
                    My.Settings.Premises3 = My.Settings.Premises4
                    My.Settings.Herdfour = "none"
                    My.Settings.tghd4 = "none"
                    tgsave(4) = "none"
                    My.Settings.Premises4 = ""
                    My.Settings.CLIAaccount4 = ""
                End If
                ' The settings are saved first, then saveHerdtags and saveaccounts are called so
                ' their files follow the compacted slots.
                My.Settings.Save()
                saveHerdtags()
                saveaccounts()

                ' The array is declared with bound 4, so indexes 1 to 4 match the slot numbers and
                ' index 0 is unused.
                Dim hd(4) As String
                hd(1) = My.Settings.Herdone : hd(2) = My.Settings.Herdtwo : hd(3) = My.Settings.Herdthree : hd(4) = My.Settings.Herdfour
                filenum = FreeFile()
                FileOpen(filenum, My.Settings.UserDir & "\Herdbook\Herds.kd", OpenMode.Binary)
                count = 0
                x = 1
                Do
                    ' In Binary mode the record argument is a 1-based byte position, so the four
                    ' names are written at bytes 1, 16, 31 and 46.
                    line = count + 1
                    temp = hd(x)
                    ' Each name is padded with spaces to 15 characters to form fixed-width
                    ' records. A name longer than 15 characters gives a negative count, which
                    ' throws and ends in the Catch.
                    temp = temp & New String(" "c, 15 - (Len(hd(x))))
                    FilePut(filenum, temp, line)
                    count = count + 15
                    x = x + 1
                Loop Until x > 4

                ' FileClose takes a ParamArray of file numbers; passing an array that holds only
                ' filenum closes just Herds.kd.
                Dim FCloseDump(0) As Integer
                FCloseDump(0) = filenum
                FileClose(FCloseDump)

                ' The herd list is rebuilt from the settings and skips "none" slots. If only one
                ' herd is left, the herd label, list and toolstrip are hidden.
                Herdslst.Items.Clear()
                Lastcalfenteredlbl.Text = "Last Calf " & My.Settings.lastentry
                If My.Settings.Herdtwo <> "none" Then
                    ToolStripherds.Visible = True
                    Herdslbl.Visible = True
                End If
                If My.Settings.Herdone <> "none" Then Herdslst.Items.Add(My.Settings.Herdone)
                If My.Settings.Herdtwo <> "none" Then Herdslst.Items.Add(My.Settings.Herdtwo)
                If My.Settings.Herdthree <> "none" Then Herdslst.Items.Add(My.Settings.Herdthree)
                If My.Settings.Herdfour <> "none" Then Herdslst.Items.Add(My.Settings.Herdfour)
                herds = Herdslst.Items.Count
                If herds = 1 Then
                    Herdslbl.Visible = False
                    Herdslst.Visible = False
                    ToolStripherds.Visible = False
                End If
                MessageBox.Show(nux & " has been Removed -- You should Re-Set your Multiple Herds tagging system")
            Else : MessageBox.Show("Canceling")
            End If
            ' This runs on both the OK and the Cancel path. It points Custdir back at the primary
            ' herd and selects the first list entry, so the form never stays on a deleted herd.
            Custdir = My.Settings.UserDir & "\" & My.Settings.Herdone
            Locat = "\Herdbook"
            Herdslbl.Text = My.Settings.Herdone : Herdslst.SelectedIndex = 0
            playclick()

        Catch ex As Exception
            Dim FCloseDumpb(0) As Integer
            FCloseDumpb(0) = filenum
            FileClose(FCloseDumpb)

            MessageBox.Show("Error Deleting & Re-saveing Herds settings -- please inform developer--You may need Help with Repair" & ex.Message)
        End Try
    End Sub

    Private Sub UseCalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UseCalculatorToolStripMenuItem.Click
        Dim RetVal
        ' Shell starts the calculator minimized with focus and returns without waiting for it to
        ' close.
        RetVal = Shell("C:\WINDOWS\System32\calc.exe", vbMinimizedFocus, False)
    End Sub
    Private Sub RestoreACulledCowToHerdToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestoreACulledCowToHerdToolStripMenuItem.Click
        ' UserDir still holding "none" means no herd directory has been chosen yet.
        If My.Settings.UserDir = "none" Then MessageBox.Show("Your Dir is not set to your Herd files -- it is currently set to none") : Exit Sub
        If Not My.Computer.FileSystem.DirectoryExists(Custdir) Then
            dirwarnlbl.Visible = True
            dirwarnlbl.BringToFront()
        Else
            ' The name is trimmed and upper-cased before lookup; a blank entry or Cancel exits
            ' without changing anything.
            temp = InputBox("Enter Name of Cow to Un-Cull", "Restore Cow", "", 250, 250)
            If temp.Trim = "" Then Exit Sub
            Cowname = temp.Trim.ToUpper
            getcowdir()
            ' getcowdir reports its result through out; only "here" leads to restoring. The cow's
            ' cull field is then set to "active" and written back through putcowdir.
            If out = "here" Then
                cull = "active"
                putcowdir()
                CowIDtxbx.Text = Cowname
            Else : MessageBox.Show("could not find " & Cowname & " retry from start") : Exit Sub
            End If
            ' The add, tree-search and new-calf flags are reset before the pages are cleared and
            ' the cow is reloaded, so getcow fills the cow page in normal edit mode.
            addcow = "no" : treesearch = "off" : newcalf = "no"
            clearpages()
            getcow()
            MessageBox.Show("Change " & Cowname & "'s Pasture--and Save") : CowPanel.SelectedTab = Cowpage
            ' refcwlst is set so the cow list is refreshed and shows the restored cow.
            refcwlst = True
            playclick()
        End If
    End Sub

    Private Sub ChangeMyNameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeMyNameToolStripMenuItem.Click
        temp = My.Settings.custfname
        temp = InputBox("Enter your name as you would like it to be printed at top of printed pages.", "My Name", temp)
        ' Cancel returns an empty string, so the stored name is kept.
        If temp = "" Then Exit Sub
        My.Settings.custfname = temp
        My.Settings.Save()
        ' saveusername writes the current value of temp, so it must be called while temp still
        ' holds the new name.
        saveusername()
    End Sub
    ''' <summary>
    ''' Write surrounds the string with quotes, and Input in getusername removes them again.
    ''' FileClose with an empty array closes every file opened with FileOpen, not just this one.
    ''' </summary>
    Private Sub saveusername()
        filenum = FreeFile()
        FileOpen(filenum, Custdir & "\HerdFiles\UserName.kd", OpenMode.Output)
        Write(filenum, temp)
        Dim FCloseDumpa(-1) As Integer
        FileClose(FCloseDumpa)
        playclick()
    End Sub
    ''' <summary>
    ''' Loads the stored name into My.Settings only if UserName.kd exists in the herd's HerdFiles
    ''' folder; otherwise the setting is left as it is.
    ''' </summary>
    Private Sub getusername()
        If My.Computer.FileSystem.FileExists(Custdir & "\HerdFiles\UserName.kd") Then
            filenum = FreeFile()
            FileOpen(filenum, Custdir & "\HerdFiles\UserName.kd", OpenMode.Input)
            Input(filenum, temp)
            Dim FCloseDumpb(-1) As Integer
            FileClose(FCloseDumpb)
            My.Settings.custfname = temp.Trim
            My.Settings.Save()
        End If
    End Sub

    Private Sub VeiwPhotosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VeiwPhotosToolStripMenuItem.Click
        'open the photo viewer
        Cowphotobx.Image.Dispose()
        Cowphotobx.Image = My.Resources.defaltphoto
        If Not My.Computer.FileSystem.DirectoryExists(Custdir) Then
            dirwarnlbl.Visible = True
            dirwarnlbl.BringToFront()
            Exit Sub
        End If

        ' The MDI children are cascaded first; a minimized viewer is restored instead of shown
        ' again.
        LayoutMdi(MdiLayout.Cascade)
        If VeiwPhotos.WindowState = FormWindowState.Minimized Then
            VeiwPhotos.WindowState = FormWindowState.Normal
        Else
            VeiwPhotos.Show()
        End If
    End Sub

    ''' <summary>
    ''' The import needs the herd folder, and refcwlst is set so the cow list is reloaded after rows
    ''' are imported.
    ''' </summary>
    Private Sub ImportAcsvFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportAcsvFileToolStripMenuItem.Click
        If Not My.Computer.FileSystem.DirectoryExists(Custdir) Then
            dirwarnlbl.Visible = True
            dirwarnlbl.BringToFront()
            Exit Sub
        End If
        If Importcsv.WindowState = FormWindowState.Minimized Then
            Importcsv.WindowState = FormWindowState.Normal
        Else
            LayoutMdi(MdiLayout.Cascade)
            Importcsv.Show() : refcwlst = True
        End If
    End Sub

    Private Sub MakeACavlingBookToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MakeACavlingBookToolStripMenuItem.Click
        'make a calving book
        If Calving_Book.WindowState = FormWindowState.Minimized Then
            Calving_Book.WindowState = FormWindowState.Normal
        Else
            Calving_Book.Show()
        End If
    End Sub

    Private Sub GraphsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GraphsToolStripMenuItem.Click
        If Graphs.WindowState = FormWindowState.Minimized Then
            Graphs.WindowState = FormWindowState.Normal
        Else
            Graphs.Show()
        End If
    End Sub
    ''' <summary>
    ''' Before the test herd loads, the cow list, child forms, help panels and current cow are
    ''' cleared. This keeps no data from the previous herd shown or kept in incow or calvesin.
    ''' </summary>
    Private Sub UseTestHerdforTrialToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UseTestHerdforTrialToolStripMenuItem.Click
        ToolsMenu.HideDropDown()
        AcCowList.Visible = False : calvesin = Nothing : incow = Nothing
        closeallchildforms()
        NotesPanel1.Visible = False
        Testherdblb.Visible = False
        mainhelptxt.Visible = False
        'clear the sressing null error on exit after changing cowid
        Cowphotobx.Image = My.Resources.defaltphoto
        clearpages()
        'end clear nul error
        AcCowList.Items.Clear()
        incow = Nothing

        Try
            ' testmessage is cleared first, so any text shown comes only from this call to
            ' testherd.
            testmessage = ""
            testherd()
            If Not testmessage = "" Then MessageBox.Show(testmessage)
            ' Only this exact not-found message offers the download. Both answers send the MCI
            ' command that closes the CD tray.
            If testmessage = "Cannot find the Herd Books Testherd folder on any drives, Set your CD Drive to not use Auto Run {Start Button>Control Panel>Hardware and Sound>AutoPlay} and insert the latest Herd Books Disk in your CD drive and re-try..Tools>Test Herd--If you have Downloaded the TestHerd from the Website be sure you have right clicked on it and extracted all the contents-check in your Downloads folder" Then
                tempnum = MessageBox.Show("Click 'OK' when ready to load the Testherd", "TestHerd", MessageBoxButtons.OKCancel)
                If tempnum = DialogResult.OK Then
                    setTrayStatus = mciSendString("Set CDAudio Door Closed", Nothing, 0, 0)
                    testherddownload()
                Else : setTrayStatus = mciSendString("Set CDAudio Door Closed", Nothing, 0, 0)
                End If
            End If

        Catch ex As Exception
        End Try

    End Sub
    Private Sub TestherdInfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TestherdInfoToolStripMenuItem.Click
        Testherdblb.Visible = True
        Testherdblb.BringToFront()
    End Sub


    ''' <summary>
    ''' The prefix is stored as a string and saved at once, so it survives a restart of the program.
    ''' </summary>
    Private Sub ToCanadaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToCanadaToolStripMenuItem.Click
        My.Settings.RDFnum = "124"
        My.Settings.Save()
        playclick()

    End Sub

    Private Sub ToUSAToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToUSAToolStripMenuItem.Click
    End Sub

    ''' <summary>
    ''' Sets the same setting as the Canada item but with a different fixed prefix.
    ''' </summary>
    Private Sub RFIDToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RFIDToolStripMenuItem.Click
        My.Settings.RDFnum = "840"
        My.Settings.Save()
        playclick()
        MessageBox.Show("please reset this number after a reinstall or an update")
    End Sub

    Private Sub OTHERToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OTHERToolStripMenuItem.Click
        My.Settings.RDFnum = "other"
        My.Settings.Save()
        playclick()
        MessageBox.Show("please reset this after a reinstall or an update")
    End Sub
    ''' <summary>
    ''' The checks run in order and each failure falls back to "other". Example: "12" fails the
    ''' length check and temp becomes "other", which then fails IsNumeric, so both messages are
    ''' shown. "0124" passes both checks.
    ''' </summary>
    Private Sub CountryOfOriginToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CountryOfOriginToolStripMenuItem.Click
        temp = InputBox("Enter your country RFID prefex number with any zeros that preceed the required tag#", "Country of origin RFID prefex--", "###000", 470, 290)
        If temp = "###000" Or temp = "" Then temp = "other"
        If Len(temp) < 3 Then MessageBox.Show("try again--country of origin prefex lengths are set at a minimum of 3 digits") : temp = "other"
        If Not IsNumeric(temp) Then MessageBox.Show("try again--your country of origin prefex must be numbers only") : temp = "other"
        My.Settings.RDFnum = temp
        My.Settings.Save()
        MessageBox.Show("please reset this number after a reinstall or an update")
        playclick()
    End Sub

    ''' <summary>
    ''' Turns the cow page tooltips on or off for the current session; the state is not saved to the
    ''' settings.
    ''' </summary>
    Private Sub OnToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OnToolStripMenuItem.Click
        CowpageToolTip.Active = True
    End Sub

    Private Sub OffToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OffToolStripMenuItem.Click
        CowpageToolTip.Active = False
    End Sub
    ''' <summary>
    ''' Opens the colour editor on the cow page with the cow option checked and previews the current
    ''' background and the MPfont size.
    ''' </summary>
    Private Sub ChangeColoursToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeColoursToolStripMenuItem.Click
        CowPanel.SelectedTab = Cowpage
        FCgroupbx.Visible = True : CowPanel.Enabled = True
        FCcwRadioButton.Checked = True
        FCPictBx.Image = Cowpage.BackgroundImage
        FCUpDown.Value = MPfont
    End Sub
    ''' <summary>
    ''' Loads the saved cow-page colours into the preview and into the working fields fctxcol and
    ''' fcbkgd, and resets pick so an earlier photo choice isn't saved for this page.
    ''' </summary>
    Private Sub FCcwRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FCcwRadioButton.CheckedChanged
        pick = Nothing
        FCTextBox.ForeColor = My.Settings.FCtxtcl : fctxcol = My.Settings.FCtxtcl : FCTextBox.BackColor = My.Settings.FCbkcl : fcbkgd = My.Settings.FCbkcl
        FCPictBx.Image = Cowpage.BackgroundImage
    End Sub
    ''' <summary>
    ''' The calf-page counterpart: it uses the FCc colour settings and the calf page background, and
    ''' resets pick to an empty string.
    ''' </summary>
    Private Sub CFcfRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CFcfRadioButton.CheckedChanged
        pick = ""
        FCTextBox.ForeColor = My.Settings.FCctxtcl : fctxcol = My.Settings.FCctxtcl : FCTextBox.BackColor = My.Settings.FCcbkcl : fcbkgd = My.Settings.FCcbkcl
        FCPictBx.Image = Calfpage.BackgroundImage
    End Sub
    ''' <summary>
    ''' The chosen colour only changes the preview and the working field; nothing here saves it to
    ''' My.Settings.
    ''' </summary>
    Private Sub FCtxtbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FCtxtbtn.Click
        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            fctxcol = ColorDialog1.Color
            FCTextBox.ForeColor = fctxcol
        End If
    End Sub
    ''' <summary>
    ''' Limits the preview size to within 2 points of MPfont. Setting Value raises ValueChanged
    ''' again, hence the Exit Sub. Example: with MPfont at 10, a value of 13 is set back to 12, and
    ''' the re-raised event applies size 12.
    ''' </summary>
    Private Sub FCUpDown_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FCUpDown.ValueChanged
        If FCUpDown.Value > MPfont + 2 Then FCUpDown.Value = MPfont + 2 : Exit Sub
        If FCUpDown.Value < MPfont - 2 Then FCUpDown.Value = MPfont - 2 : Exit Sub
        FCTextBox.Font = New Font("Microsoft Sans Serif", FCUpDown.Value)
    End Sub
    Private Sub FCbkgndbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FCbkgndbtn.Click
        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            fcbkgd = ColorDialog1.Color
            FCTextBox.BackColor = fcbkgd
        End If
    End Sub
    Private Sub FCPhoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FCPhoto.Click
        Dim pmt As Double
        pmt = 12 'default
        ' The string "nothing" marks that no folder has been chosen yet, so the dialog starts in
        ' My Pictures.
        If photofilePath = "nothing" Then photofilePath = My.Computer.FileSystem.SpecialDirectories.MyPictures
        PhotoFileDialog.InitialDirectory = photofilePath
        PhotoFileDialog.Filter = "JPG files(*.JPG)|*.JPG|All files (*.*)|*.*"
        If PhotoFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            FCPictBx.Image = System.Drawing.Image.FromFile(PhotoFileDialog.FileName)
            photohight = FCPictBx.Image.Height : photowidth = FCPictBx.Image.Width
            FCTextBox.Text = "Set this as background"
            ' pick keeps the chosen path for CFsavepickbtn. The image is applied at once to the
            ' page picked by the radio buttons, and that tab is shown.
            pick = PhotoFileDialog.FileName
            PhotoFileDialog.InitialDirectory = PhotoFileDialog.FileName
            If FCcwRadioButton.Checked Then Cowpage.BackgroundImage = FCPictBx.Image : CowPanel.SelectedTab = Cowpage
            If CFcfRadioButton.Checked Then Calfpage.BackgroundImage = FCPictBx.Image : CowPanel.SelectedTab = Calfpage
        End If

    End Sub

    ''' <summary>
    ''' Copies the chosen photo over CowPgPhto.JPG or CalfPgPhto.JPG in Custdir, overwriting any
    ''' existing file. It copies only when pick holds a path from FCPhoto.
    ''' </summary>
    Private Sub CFsavepickbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CFsavepickbtn.Click
        If FCcwRadioButton.Checked Then
            If Not pick = "" Then
                My.Computer.FileSystem.CopyFile(pick, Custdir & "\CowPgPhto.JPG", True)
            End If
        End If
        If CFcfRadioButton.Checked Then
            If Not pick = "" Then
                My.Computer.FileSystem.CopyFile(pick, Custdir & "\CalfPgPhto.JPG", True)
            End If
        End If
    End Sub

End Class
