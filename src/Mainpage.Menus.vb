' Handles the main window's menu and toolbar actions for the herd records program. Most handlers
' first check that Custdir exists, showing dirwarnlbl and stopping if it does not, then either
' restore a minimized child form or show it. Choosing a herd in Herdslst rebuilds Custdir from
' My.Settings.UserDir and reloads lists, tags and the cow tree for that herd. The tag-system
' checklist edits the shared tags array until its save item writes it through PutNewtags. On
' close, checkbackup leaves the user's answer in tempnum1, and that answer decides whether the
' program exits or stays open to run Backup.
Imports System
Imports System.IO
Imports System.IO.Directory
Imports System.IO.File
Imports System.Security.Cryptography
Imports System.Runtime.Serialization.Formatters
Imports System.Runtime.Serialization.Formatters.Binary
Imports Microsoft.Win32
Imports Microsoft
Imports System.Drawing.Color
Imports System.Drawing.Imaging.PixelFormat
Imports System.Drawing.Drawing2D.FillMode
Imports System.Windows.Forms

Partial Public Class Mainpage
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs checkinfochange, then the backup prompt, then either shuts down or cancels the close;
    ''' the order matters because the backup answer must be known before anything is closed.
    ''' </summary>
    Private Sub Mainpage_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Mono raises Closing again from the Application.Exit below: the steps run once.
        Static exiting As Boolean
        ' The flag is set just before Application.Exit, so the second Closing raised by that call
        ' returns here without a second prompt or sound.
        If exiting Then Exit Sub

        checkinfochange()

        Dim tmpl As Long
        Dim snd As New System.Media.SoundPlayer
        checkbackup()
        ' tempnum1 holds a DialogResult as a number: 6 is Yes, 7 is No and 0 means no prompt was
        ' shown. Any value other than Yes leads to shutdown; for example, a backup 45 days old
        ' answered No gives 7 and the program exits.
        If tempnum1 <> 6 Then
            snd.Stream = My.Resources.owl
            snd.Play()
            ' Child MDI forms are closed before the delay, so they are gone while the sound plays.
            CloseAllForms()
            tmpl = 1
            ' SoundPlayer.Play plays asynchronously, so this counting loop holds the thread long
            ' enough for the sound to be heard before the application exits.
            Do Until tmpl > 300000000
                tmpl = tmpl + 1
            Loop
            My.Application.DoEvents()
            exiting = True
            Application.Exit()
        ElseIf tempnum1 = 6 Then
            ' Answering Yes keeps the main window open, and Backup runs in its place.
            e.Cancel = True
            Backup()
        End If

    End Sub
    ''' <summary>
    ''' Sets tempnum1 for Mainpage_Closing. It prompts when the last backup date is more than 30
    ''' days old, or when no date has been stored at all; otherwise tempnum1 stays 0 and no dialog
    ''' appears.
    ''' </summary>
    Private Sub checkbackup()
        tempnum1 = 0
        ' A Date compared with Nothing tests against the default Date value, so this branch runs
        ' only once Backupdate has been given a real date.
        If My.Settings.Backupdate <> Nothing Then
            Dim today As Date = Date.Today
            Dim laspast As TimeSpan = today.Subtract(My.Settings.Backupdate)
            Dim ttdays As Integer = laspast.Days

            ' Days counts whole days only, so a backup made exactly 30 days ago gives 30 and
            ' causes no prompt, while 31 days does.
            If ttdays > 30 Then
                tempnum1 = MessageBox.Show("It has been " & CStr(ttdays) & " days since you last backedup Herd Books..Run Backup now?", "Backup", MessageBoxButtons.YesNo, MessageBoxIcon.None, MessageBoxDefaultButton.Button2)

            End If
            If tempnum1 = 7 Then Exit Sub

        Else
            tempnum1 = MessageBox.Show("Have no date for last backup.. Recomend you backup your files soon----Run Backup now?", "Backup Herd Books", MessageBoxButtons.YesNo, MessageBoxIcon.None, MessageBoxDefaultButton.Button2)

        End If
    End Sub
    ''' <summary>
    ''' Opens the Transfer form only when the herd directory exists. A Transfer window that is
    ''' already minimized is just restored, so the cow photo is left as it is.
    ''' </summary>
    Private Sub MoveCowToAnotherHerdToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoveCowToAnotherHerdToolStripMenuItem.Click
        If Not My.Computer.FileSystem.DirectoryExists(Custdir) Then
            dirwarnlbl.Visible = True
            dirwarnlbl.BringToFront()
            Exit Sub
        ElseIf Transfer.WindowState = FormWindowState.Minimized Then
            Transfer.WindowState = FormWindowState.Normal
        Else
            ' The current photo is disposed before the default image replaces it, so its resources
            ' are released instead of waiting for collection.
            Cowphotobx.Image.Dispose()
            Cowphotobx.Image = My.Resources.defaltphoto
            Transfer.Show()
            ' refcwlst is also set after a herd change in Herdslst_SelectedIndexChanged.
            refcwlst = True
        End If

    End Sub

    Private Sub AboutHerdBooksToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutHerdBooksToolStripMenuItem.Click
        AboutHerdBooks.Show()
    End Sub

    Private Sub SeeCustomerAgrementsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeeCustomerAgrementsToolStripMenuItem.Click
        ' The flag is saved to settings before customer is shown, so it is already persisted when
        ' that form reads it.
        My.Settings.showagree = "yes"
        My.Settings.Save()
        customer.Show()
        My.Application.DoEvents()
    End Sub

    Private Sub ToolStripTreatments_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripTreatments.Click
        If Not My.Computer.FileSystem.DirectoryExists(Custdir) Then
            dirwarnlbl.Visible = True
            dirwarnlbl.BringToFront()
        ElseIf Treatment.WindowState = FormWindowState.Minimized Then
            Treatment.WindowState = FormWindowState.Normal
        Else
            Treatment.Show()
        End If
    End Sub

    ''' <summary>
    ''' Closes every current MDI child of the main window; Mainpage_Closing calls it just before the
    ''' exit delay.
    ''' </summary>
    Private Sub CloseAllForms()
        'This will close all of our child MDI Forms
        Dim ChildForm As Form
        For Each ChildForm In Me.MdiChildren
            ChildForm.Close()

        Next

    End Sub

    ''' <summary>
    ''' Opens the Lists form. The setup message is shown without stopping, then the checks below
    ''' decide whether to continue, and missing list files are created before the form opens.
    ''' </summary>
    Private Sub ToolStripEditlistsbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripEditlistsbtn.Click

        ' This branch only warns. When the directory is missing, the ElseIf chain below stops the
        ' handler, and if UserDir is also "none" the user sees both messages.
        If Not My.Computer.FileSystem.DirectoryExists(Custdir) Then
            dirwarnlbl.Visible = True
            dirwarnlbl.BringToFront()
            MessageBox.Show("You will be able to Edit Lists once Herd files have been created and program restarted. Or Dir is set to a HerdBooks folder. it is currently set to none-see-TOOLS-Create or Find your Herd")
        End If
        If My.Settings.UserDir = "none" Then
            MessageBox.Show("You will be able to Edit Lists once Herd files have been created and program restarted. Or Dir is set to a HerdBooks folder. it is currently set to none-see-TOOLS-SCreate or Find your Herd")
            Exit Sub
        ElseIf Not My.Computer.FileSystem.DirectoryExists(Custdir) Then
            dirwarnlbl.Visible = True
            dirwarnlbl.BringToFront()
            Exit Sub
        ElseIf Not My.Computer.FileSystem.FileExists(Custdir & "\Lists\Bulls.kd") Then
            savelists()
        End If

        If Lists.WindowState = FormWindowState.Minimized Then
            Lists.WindowState = FormWindowState.Normal
        Else

            Lists.Show()
        End If

    End Sub

    Private Sub ToolStripSearchbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripSearchbtn.Click
        If Not My.Computer.FileSystem.DirectoryExists(Custdir) Then
            dirwarnlbl.Visible = True
            dirwarnlbl.BringToFront()
            Exit Sub
        End If
        ' The open MDI children are cascaded before Search is shown or restored.
        Me.LayoutMdi(MdiLayout.Cascade)
        If Search.WindowState = FormWindowState.Minimized Then

            Search.WindowState = FormWindowState.Normal
        Else
            Search.Show()
        End If

    End Sub

    ''' <summary>
    ''' Searchwaitlbl is visible only while the pointer is over the search button; MouseLeave hides
    ''' it again.
    ''' </summary>
    Private Sub ToolStripSearchbtn_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripSearchbtn.MouseEnter

        Searchwaitlbl.Visible = True

    End Sub

    Private Sub ToolStripSearchbtn_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripSearchbtn.MouseLeave
        Searchwaitlbl.Visible = False
    End Sub

    Private Sub MinimizeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MinimizeToolStripMenuItem.Click
        Me.WindowState = FormWindowState.Minimized

    End Sub

    ''' <summary>
    ''' Drops Herdslst open just below the herd button. The vertical offset is the toolstrip top
    ''' plus the button height plus a gap scaled by ratio; with ratio 1.5 the list gets CInt(7.5) =
    ''' 8 pixels and the label CInt(1.5) = 2, so the label sits just above the list.
    ''' </summary>
    Private Sub ToolStripherds_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripherds.Click
        Herdslst.Visible = True
        Herdslst.BringToFront()
        Dim xyz As Integer = ToolStripherds.Bounds.Left 'This is the x-axis
        Dim xyy As Integer = ToolStripherds.Height 'Get height

        Dim wpp As Integer = ToolStrip.Bounds.Top 'This is the y-axis

        Herdslst.Location = New Point(xyz, (xyy + wpp + CInt(5 * ratio)))
        Herdslbl.Location = New Point(xyz, (xyy + wpp + CInt(1 * ratio)))

    End Sub


    ''' <summary>
    ''' Switches the working herd. Index 0 maps to UserDir plus the first herd's name, and indexes 1
    ''' to 3 to UserDir\Herdbook\name; tgsave is read at SelectedIndex + 1. Any other index leaves
    ''' Locat as it was, so Custdir is rebuilt from the previous herd.
    ''' </summary>
    Private Sub Herdslst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Herdslst.SelectedIndexChanged
        If Herdslst.SelectedIndex = 0 Then
            Locat = "\" & My.Settings.Herdone
            Herdslbl.Text = My.Settings.Herdone
            lstcalf = My.Settings.lastentry
            Tagdir = tgsave(1)
        End If
        If Herdslst.SelectedIndex = 1 Then
            Locat = "\Herdbook\" & My.Settings.Herdtwo
            Herdslbl.Text = My.Settings.Herdtwo
            lstcalf = My.Settings.lastentry2
            Tagdir = tgsave(2)
        End If
        If Herdslst.SelectedIndex = 2 Then
            Locat = "\Herdbook\" & My.Settings.Herdthree
            Herdslbl.Text = My.Settings.Herdthree
            lstcalf = My.Settings.lastentry3
            Tagdir = tgsave(3)
        End If
        If Herdslst.SelectedIndex = 3 Then
            Locat = "\Herdbook\" & My.Settings.Herdfour
            Herdslbl.Text = My.Settings.Herdfour
            lstcalf = My.Settings.lastentry4
            Tagdir = tgsave(4)
        End If
        Herdslst.Visible = False
        ' For example, UserDir C:\HB with the second herd named North gives Custdir
        ' C:\HB\Herdbook\North.
        Custdir = My.Settings.UserDir & Locat
        ' holddir stores the chosen list index.
        My.Settings.holddir = Herdslst.SelectedIndex
        If herds > 1 Then
            Herdslbl.Visible = True
        End If
        ' Lists and tags are reloaded for the new Custdir before the pages and tree are cleared
        ' and the herd is resized, so nothing from the previous herd stays on screen.
        getlists()
        GetNewtags()
        clearpages()
        incow = "" : calvesin = ""
        cleartree()
        getherdsz()
        getusername()
        refcwlst = True
        Bredtolbl.Text = ""
        Ccfnumlbl.Text = ""
        LastCalf.Text = ""
        Lastcalfenteredlbl.Text = "Last Calf " & lstcalf
        Lastcalfenteredlbl.BringToFront()
        newcalf = "no"
        Cowtaglbl.Text = ""
        Newcalfbtn.Visible = False
        cfsavebtn.Visible = False
        ' When the herd has no Tree.kd, converttree runs before extracowdata reads the cow data.
        If Not My.Computer.FileSystem.FileExists(Custdir & "\HerdFiles\Tree.kd") Then
            converttree()
        End If
        extracowdata()
    End Sub

    ''' <summary>
    ''' Shows the tag-system checklist with the current tag settings ticked. tags(7) selects item 0,
    ''' 1 or 4, tags(6) selects item 2, 3 or 5, and the originals are kept in savetag7 and savetag6
    ''' so the cancel item can restore them.
    ''' </summary>
    Private Sub TagSystemMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TagSystemMenuItem.Click
        If My.Settings.UserDir = "none" Then
            MessageBox.Show("You will be able to Set Tag System once Herd files have been created or Dir is set to a HerdBooks folder it is currently set to none")
            Exit Sub
        ElseIf Not My.Computer.FileSystem.DirectoryExists(Custdir) Then
            dirwarnlbl.Visible = True
            dirwarnlbl.BringToFront()
            Exit Sub
        Else
            GetNewtags()
            ' Only items 0 to 7 are cleared, so item 8, the appended-letter option, keeps its
            ' current check state.
            For tempnum = 0 To 7
                tagingsystemlst.SetItemChecked(tempnum, False)
            Next
            If tags(7) = "double" Then tagingsystemlst.SetItemChecked(0, True)
            If tags(7) = "single" Then tagingsystemlst.SetItemChecked(1, True)
            If tags(7) = "Damname" Then tagingsystemlst.SetItemChecked(4, True)
            If tags(6) = "double" Then tagingsystemlst.SetItemChecked(2, True)
            If tags(6) = "single" Then tagingsystemlst.SetItemChecked(3, True)
            If tags(6) = "empty" Then tagingsystemlst.SetItemChecked(5, True)
            savetag7 = tags(7)
            savetag6 = tags(6)
            tagingsystemlst.Visible = True
            tagingsystemlst.BringToFront()
            tagsystlbl.Visible = False
            tagsystemlb2.Visible = False
        End If
    End Sub

    Private Sub tagsystlbl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tagsystlbl.Click
        tagsystlbl.Visible = False
    End Sub

    ''' <summary>
    ''' Each item from 0 to 5 writes its value into tags(7) or tags(6) and unchecks the other two
    ''' items in its group. Item 6 saves, item 7 cancels and item 8 asks for an appended letter.
    ''' </summary>
    Private Sub tagingsystemlst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tagingsystemlst.SelectedIndexChanged
        If tagingsystemlst.SelectedIndex = 0 Then
            tags(7) = "double"
            If tagingsystemlst.GetItemChecked(1) Then tagingsystemlst.SetItemChecked(1, False)
            If tagingsystemlst.GetItemChecked(4) Then tagingsystemlst.SetItemChecked(4, False)
        End If
        If tagingsystemlst.SelectedIndex = 1 Then
            tags(7) = "single"
            If tagingsystemlst.GetItemChecked(0) Then tagingsystemlst.SetItemChecked(0, False)
            If tagingsystemlst.GetItemChecked(4) Then tagingsystemlst.SetItemChecked(4, False)
        End If
        If tagingsystemlst.SelectedIndex = 2 Then
            tags(6) = "double"
            If tagingsystemlst.GetItemChecked(3) Then tagingsystemlst.SetItemChecked(3, False)
            If tagingsystemlst.GetItemChecked(5) Then tagingsystemlst.SetItemChecked(5, False)
        End If
        If tagingsystemlst.SelectedIndex = 3 Then
            tags(6) = "single"
            If tagingsystemlst.GetItemChecked(2) Then tagingsystemlst.SetItemChecked(2, False)
            If tagingsystemlst.GetItemChecked(5) Then tagingsystemlst.SetItemChecked(5, False)
        End If
        If tagingsystemlst.SelectedIndex = 4 Then
            tags(7) = "Damname"
            If tagingsystemlst.GetItemChecked(0) Then tagingsystemlst.SetItemChecked(0, False)
            If tagingsystemlst.GetItemChecked(1) Then tagingsystemlst.SetItemChecked(1, False)
        End If
        If tagingsystemlst.SelectedIndex = 5 Then
            tags(6) = "empty"
            If tagingsystemlst.GetItemChecked(2) Then tagingsystemlst.SetItemChecked(2, False)
            If tagingsystemlst.GetItemChecked(3) Then tagingsystemlst.SetItemChecked(3, False)

        End If
        If tagingsystemlst.SelectedIndex = 6 Then
            check = 0
            ' When item 8 is not ticked at save time, the stored appended letter is cleared, so
            ' tags(8) becomes empty.
            If tagingsystemlst.GetItemChecked(8) = False Then
                My.Settings.tagappend = ""
            End If
            tags(8) = My.Settings.tagappend
            ' Reads the six tag options from their check marks instead of from earlier clicks, and
            ' the last checked item in each group decides that group's tags entry. Exactly two
            ' must be ticked, for example items 1 and 3 give single calf tags and single CLIA
            ' tags.
            For tempnum = 0 To 5
                If tagingsystemlst.GetItemChecked(tempnum) Then
                    check = check + 1


                    If tempnum = 0 Then tags(7) = "double"
                    If tempnum = 1 Then tags(7) = "single"
                    If tempnum = 2 Then tags(6) = "double"
                    If tempnum = 3 Then tags(6) = "single"
                    If tempnum = 4 Then tags(7) = "Damname"
                    If tempnum = 5 Then tags(6) = "empty"
                End If
            Next
            If check <> 2 Then
                MessageBox.Show("You must select two options one for calf tags and one for CLIA tags")
                Exit Sub
            End If
            PutNewtags()
            tagsystlbl.Visible = False
            ' The saved message appears only when temp holds "done" after PutNewtags; temp is then
            ' reset so the next save starts from an empty value.
            If temp = "done" Then
                MessageBox.Show("Tagging system saved")
                temp = ""
                playclick()
            End If
            tagingsystemlst.Visible = False
            Entercowprmtlbl.Visible = True
            Entercowprmtlbl.BringToFront()
            My.Settings.Save()

        End If
        If tagingsystemlst.SelectedIndex = 7 Then
            ' Cancel restores both tag values captured when the checklist was opened.
            tags(7) = savetag7
            tags(6) = savetag6
            tagingsystemlst.Visible = False

        End If
        If tagingsystemlst.SelectedIndex = 8 And tagingsystemlst.GetItemChecked(8) = True Then
            temp = InputBox("Append calf name tag", "Enter Letter to add to tag#", "", 40, 40)
            ' After an invalid entry, item 8 is unchecked, so the check on the next lines skips
            ' the location prompt.
            If temp = "" Then MessageBox.Show("You must enter something in this line--to retry check the box again") : tagingsystemlst.SetItemCheckState(8, CheckState.Unchecked) : My.Settings.tagappend = ""
            If Len(temp) > 13 Then MessageBox.Show("please leave room for the tag# -- its max length is 15 chr--to retry check the box again") : tagingsystemlst.SetItemCheckState(8, CheckState.Unchecked) : My.Settings.tagappend = ""
            If tagingsystemlst.GetItemChecked(8) Then
                temp1 = InputBox("Enter B to append to begining of tag# E to append to end", "Location of letter", "", 40, 40)
                ' The Xor accepts only B or E. "B" gives True Xor True, "E" gives False Xor False,
                ' and both are False, while "X" gives False Xor True and shows the error.
                If (temp1.ToUpper = "B") Xor (temp1.ToUpper <> "E") Then MessageBox.Show("You must enter B or E in this line--to retry check the box again") : tagingsystemlst.SetItemCheckState(8, CheckState.Unchecked) : My.Settings.tagappend = "" : Exit Sub
                ' Stored as letter and position joined by a comma, for example "A,B" to put A at
                ' the start of the tag number.
                My.Settings.tagappend = temp.ToUpper & "," & temp1.ToUpper
                My.Settings.Save()
                tags(8) = My.Settings.tagappend
                MessageBox.Show("Please reset these settings after an update is installed as these Letter values will be lost")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the panel for sharing tags between herds. A herd setting of "none" marks a herd that
    ''' does not exist, so the panels for the third and fourth herds are enabled only when those
    ''' herds are set.
    ''' </summary>
    Private Sub MultipleHerdsTaggingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MultipleHerdsTaggingToolStripMenuItem.Click
        If My.Settings.Herdtwo = "none" Then
            MessageBox.Show("You have no additional herds")
            Exit Sub

        End If
        Herdtagsystgbx.Visible = True
        Herdtagsystgbx.Enabled = True
        Herdtagsystgbx.BringToFront()
        If My.Settings.Herdthree = "none" Then
            Htagpan2.Enabled = False
        Else
            Htagpan2.Enabled = True
        End If
        If My.Settings.Herdfour = "none" Then
            Htagpan3.Enabled = False
        Else
            Htagpan3.Enabled = True
        End If
        getherdtags()
        Herdtag1lbl.Text = My.Settings.Herdtwo
        CheckBox5.Text = "Share with " & My.Settings.Herdtwo
        CheckBox8.Text = "Share with " & My.Settings.Herdtwo
        Herdtag3lbl.Text = My.Settings.Herdthree
        CheckBox9.Text = "Share with " & My.Settings.Herdthree
        Herdtag4lbl.Text = My.Settings.Herdfour
    End Sub

    Private Sub PastureStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PastureStripButton.Click
    End Sub

    ''' <summary>
    ''' Opens breeding records only when Pasture.kd exists, Cpastlist has at least three items and
    ''' Sirelst has at least one. An existing SendtoPasture that is minimized is restored; otherwise
    ''' the children are cascaded, and a form not yet created is shown.
    ''' </summary>
    Private Sub BreedingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BreedingToolStripMenuItem.Click
        If Not My.Computer.FileSystem.DirectoryExists(Custdir) Then
            dirwarnlbl.Visible = True
            dirwarnlbl.BringToFront()
            Exit Sub
        ElseIf My.Computer.FileSystem.FileExists(Custdir & "/Lists/Pasture.kd") Then
            If Cpastlist.Items.Count >= 3 And Sirelst.Items.Count > 0 Then
                If SendtoPasture.Created Then
                    If SendtoPasture.WindowState = FormWindowState.Minimized Then
                        SendtoPasture.WindowState = FormWindowState.Normal
                        Exit Sub
                    End If
                    Me.LayoutMdi(MdiLayout.Cascade)
                    If SendtoPasture.WindowState = FormWindowState.Minimized Then
                        SendtoPasture.WindowState = FormWindowState.Normal

                    Else


                    End If
                Else
                    SendtoPasture.Show()

                End If
            Else
                MessageBox.Show("There are either no Bulls or Pastures recorded--Please click [Edit Lists] at top of screen and enter your pasture names and a few bull names or bull types, then try again.")

            End If
        Else
            MessageBox.Show("There are either no Bulls or Pastures recorded--Please click [Edit Lists] at top of screen and enter your pasture names and a few bull names or bull types, then try again.")

        End If
    End Sub

    Private Sub GrazingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GrazingToolStripMenuItem.Click
        If Not My.Computer.FileSystem.DirectoryExists(Custdir) Then
            dirwarnlbl.Visible = True
            dirwarnlbl.BringToFront()
            Exit Sub
        ElseIf Grazing.WindowState = FormWindowState.Minimized Then
            Grazing.WindowState = FormWindowState.Normal
        Else
            Me.LayoutMdi(MdiLayout.Cascade)
            Grazing.Show()
        End If
    End Sub

    ''' <summary>
    ''' Shows the Dir form without waiting for it, clears the directory warning and sets dirchange
    ''' to "yes". temp keeps the current Custdir, then checkreadonly and finishload run.
    ''' </summary>
    Private Sub SetDirectoryForFilesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetDirectoryForFilesToolStripMenuItem.Click
        Dir.Show()
        dirwarnlbl.Visible = False
        dirchange = "yes"
        temp = Custdir
        checkreadonly()
        finishload()
    End Sub

    ''' <summary>
    ''' Deletes the current calf, identified by index y in the calf array, after a Yes answer (6). A
    ''' negative all means the herd has no calves.
    ''' </summary>
    Private Sub DeleteCalfToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteCalfToolStripMenuItem.Click
        If My.Settings.UserDir = "none" Then
            MessageBox.Show("Your Dir is not set to your Herd files -- it is currently set to none")
            Exit Sub
        ElseIf Not My.Computer.FileSystem.DirectoryExists(Custdir) Then
            dirwarnlbl.Visible = True
            dirwarnlbl.BringToFront()
            Exit Sub

        ElseIf all < 0 Then
            MessageBox.Show("There are no calves to Delete")
            Exit Sub
        Else
            tempnum = MessageBox.Show("Are you sure you want to delete " & calf(y, 1) & " / " & calf(y, 2), "Delete Calf", MessageBoxButtons.YesNo, MessageBoxIcon.Error)
            If tempnum = 6 Then
                Call Deletecalf()
                playclick()
            Else
                Exit Sub
            End If


        End If


    End Sub

    ''' <summary>
    ''' Any exception while checking the directory or opening Bulls is caught and reported with its
    ''' message, so it does not leave the handler unhandled.
    ''' </summary>
    Private Sub ToolStripBulls_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripBulls.Click
        Try
            If Not My.Computer.FileSystem.DirectoryExists(Custdir) Then
                dirwarnlbl.Visible = True
                dirwarnlbl.BringToFront()
                Exit Sub
            End If

            If Bulls.WindowState = FormWindowState.Minimized Then
                Bulls.WindowState = FormWindowState.Normal
            Else
                Bulls.Show()
            End If
        Catch ex As Exception
            MessageBox.Show("Sorry can't load Bulls" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Renames the loaded cow after an OK answer (1). ChangeCowName then reports its outcome
    ''' through doit and temp: doit "no" stops here, and otherwise changenameinpastures runs unless
    ''' temp is "error".
    ''' </summary>
    Private Sub ChangeCowNameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeCowNameToolStripMenuItem.Click
        If My.Settings.UserDir = "none" Then
            MessageBox.Show("Your Dir is not set to your Herd files -- it is currently set to none")
            Exit Sub
        ElseIf Not My.Computer.FileSystem.DirectoryExists(Custdir) Then
            dirwarnlbl.Visible = True
            dirwarnlbl.BringToFront()
            Exit Sub
        ElseIf Cowname Is Nothing Or Cowname = "" Or Cowname = "0" Then
            MessageBox.Show("Please load the cow first")
            Exit Sub
        End If
        tempnum = MessageBox.Show("If you Want to change Cow's Name--please note-- New Name Will replace " & Cowname & " in All related Files---Tree files,Daughters Dam txt.bx's, etc.  Note-Will not change in treatment files . Change Name?--to change multiple cownames with similar tags see 'Delete or Move Cows'- Change names button top right", "Change Cow Name", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        If tempnum = 1 Then
            Call ChangeCowName()
        End If

        If doit = "no" Then
            Exit Sub
        End If
        If temp <> "error" And doit = "yes" Then
            Call changenameinpastures()
        End If
        ' "cowinherd" puts the old name back in the name box. Any other result adopts NewCName and
        ' temphdnum as the current cow and herd number.
        If temp = "cowinherd" Then
            Cnametxbx.Text = OldName
            Exit Sub
        Else
            ProgressBar1.Visible = False
            Cowname = NewCName
            CowIDtxbx.Text = Cowname
            herdnumber = temphdnum
            ' doit is reset so it no longer holds "yes" after this rename.
            doit = "no"
            CwRemovelbl.Visible = False
            Exit Sub

        End If

    End Sub

End Class
