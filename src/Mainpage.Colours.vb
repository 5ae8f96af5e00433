' Applies saved text colour, back colour and font size to the cow and calf pages, resets page
' photos and colours, toggles cow-list sorting, and drives form startup. Startup runs in order:
' the load handler forces the en-CA culture, continueformload locates the data folder, and
' finishload loads lists, herds, colours and photos. When the saved UserDir is not an absolute
' path, findcustdir climbs parent folders and readfile reads a stored path from a file in a marker
' folder, setting dodir to "yes" on success. The methods share form fields such as Custdir,
' DrHide, temp, fctxcol and fcbkgd, and the My.Settings store.
Imports System.Threading
Imports System.Globalization
Partial Public Class Mainpage
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Restores the default photo on whichever page's radio button is checked. Images are disposed
    ''' before DeleteFile because an image loaded with Image.FromFile, as finishload does, keeps its
    ''' file locked; the calf page disposes only when its photo file exists, while the cow page
    ''' always disposes first.
    ''' </summary>
    Private Sub CFpicresetbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CFpicresetbtn.Click
        If Me.CFcfRadioButton.Checked = True Then
            If My.Computer.FileSystem.FileExists(Custdir & "\CalfPgPhto.JPG") = True Then
                Calfpage.BackgroundImage.Dispose()
                FCPictBx.Image.Dispose()
                GC.Collect()
                My.Computer.FileSystem.DeleteFile(Custdir & "\CalfPgPhto.JPG")
            End If
            Calfpage.BackgroundImage = My.Resources.defaltphoto
            FCPictBx.Image = Calfpage.BackgroundImage
        End If
        If Me.FCcwRadioButton.Checked = True Then
            Cowpage.BackgroundImage.Dispose()
            FCPictBx.Image.Dispose()
            GC.Collect()

            If My.Computer.FileSystem.FileExists(Custdir & "\CowPgPhto.JPG") = True Then
                My.Computer.FileSystem.DeleteFile(Custdir & "\CowPgPhto.JPG")
            End If
            Cowpage.BackgroundImage = My.Resources.cover
            FCPictBx.Image = Cowpage.BackgroundImage
        End If
        MessageBox.Show("Original background will be returned on HBks restart")
    End Sub

    Private Sub FCTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FCTextBox.TextChanged

    End Sub
    ''' <summary>
    ''' Saves the font size for both pages, then stores the picked colours only in the settings of
    ''' the checked page and reapplies them. fctxcol and fcbkgd must already hold the picked
    ''' colours, because colorcow and colorcalf overwrite those fields with the values they read
    ''' back from settings.
    ''' </summary>
    Private Sub FCsavebtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FCsavebtn.Click
        ' MPFont is one size shared by both pages, so saving from either page also resizes the
        ' other page the next time its colour routine runs.
        My.Settings.MPFont = Convert.ToSingle(FCUpDown.Value)
        If Me.FCcwRadioButton.Checked = True Then
            My.Settings.FCtxtcl = fctxcol
            My.Settings.FCbkcl = fcbkgd
            colorcow()
            playclick()
        End If
        If Me.CFcfRadioButton.Checked = True Then
            My.Settings.FCctxtcl = fctxcol
            My.Settings.FCcbkcl = fcbkgd
            colorcalf()
            playclick()
        End If
        My.Settings.Save()
    End Sub
    ''' <summary>
    ''' Reads the cow colours and the shared font size from settings into fctxcol and fcbkgd. It
    ''' then styles every TextBox and ListBox directly on Cowpage, every TextBox directly on
    ''' TreePanel, and ShowTreebtn and AcCowList. Only direct children are visited, so controls
    ''' nested inside containers on those surfaces keep their own styling.
    ''' </summary>
    Private Sub colorcow()
        Dim FCSz As Decimal
        FCSz = CDec(My.Settings.MPFont)
        Dim workcont As Control

        fctxcol = My.Settings.FCtxtcl
        fcbkgd = My.Settings.FCbkcl

        For Each workcont In Cowpage.Controls
            If TypeOf workcont Is TextBox Or TypeOf workcont Is ListBox Then
                workcont.ForeColor = fctxcol
                workcont.BackColor = fcbkgd
                workcont.Font = New Font("Microsoft Sans Serif", CSng(FCSz))
            End If
        Next
        For Each workcont In TreePanel.Controls
            If TypeOf workcont Is TextBox Then
                workcont.ForeColor = fctxcol
                workcont.BackColor = fcbkgd
                workcont.Font = New Font("Microsoft Sans Serif", CSng(FCSz))
            End If
        Next
        Me.ShowTreebtn.BackColor = fcbkgd
        Me.ShowTreebtn.ForeColor = fctxcol
        AcCowList.BackColor = fcbkgd
        AcCowList.ForeColor = fctxcol
    End Sub
    ''' <summary>
    ''' Same pattern as colorcow but for Calfpage with the calf colour settings; it leaves fctxcol
    ''' and fcbkgd holding the calf colours, so whichever routine ran last decides the fields'
    ''' values.
    ''' </summary>
    Private Sub colorcalf()
        Dim workcont As Control
        Dim FCSz As Decimal
        FCSz = CDec(My.Settings.MPFont)

        fctxcol = My.Settings.FCctxtcl
        fcbkgd = My.Settings.FCcbkcl

        For Each workcont In Calfpage.Controls
            If TypeOf workcont Is TextBox Or TypeOf workcont Is ListBox Then
                workcont.ForeColor = fctxcol
                workcont.BackColor = fcbkgd
                workcont.Font = New Font("Microsoft Sans Serif", CSng(FCSz))
            End If
        Next
    End Sub

    Private Sub FCcnclbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FCcnclbtn.Click
        FCgroupbx.Visible = False
    End Sub
    ''' <summary>
    ''' Default colours are written to settings before each colour routine runs, since colorcow and
    ''' colorcalf read from settings rather than from the fields. Orgfont must lie within FCUpDown's
    ''' Minimum and Maximum, or setting Value throws. The calf background default is Mybrown, not a
    ''' named colour.
    ''' </summary>
    Private Sub FCreset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FCreset.Click
        My.Settings.FCtxtcl = Color.Gold
        My.Settings.FCbkcl = Color.Maroon
        My.Settings.MPFont = Orgfont
        FCUpDown.Value = Orgfont
        colorcow()
        My.Settings.FCctxtcl = Color.Gold
        My.Settings.FCcbkcl = Mybrown
        colorcalf()
        My.Settings.Save()
        playclick()
    End Sub
    Private Sub SortActiveCowlistToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SortActiveCowlistToolStripMenuItem.Click
    End Sub
    ''' <summary>
    ''' The preference is saved before getcowlist runs, so the stored value is already in place for
    ''' the rebuild; the darker green marks the active choice.
    ''' </summary>
    Private Sub YesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YesToolStripMenuItem.Click
        My.Settings.sortcowlist = True
        My.Settings.Save()
        YesToolStripMenuItem.ForeColor = Color.DarkGreen
        NoToolStripMenuItem.ForeColor = Color.DarkSeaGreen
        getcowlist()
    End Sub
    Private Sub NoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NoToolStripMenuItem.Click
        My.Settings.sortcowlist = False
        My.Settings.Save()
        YesToolStripMenuItem.ForeColor = Color.DarkSeaGreen
        NoToolStripMenuItem.ForeColor = Color.DarkGreen
        getcowlist()
    End Sub
    Private Sub dirwarnlbl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dirwarnlbl.Click
        dirwarnlbl.Visible = False
    End Sub
    ''' <summary>
    ''' Checks up to four ancestor folders for the marker folder, starting at the grandparent of the
    ''' current directory, and stops once readfile sets dodir to "yes". Example: from C:\A\B\C\D,
    ''' DrHide starts at C:\A\B\C and the candidates are C:\A\B, C:\A and C:\; the fourth step is
    ''' skipped because DrHide is already the root.
    ''' </summary>
    Private Sub findcustdir()
        prgrmdir = My.Computer.FileSystem.CurrentDirectory
        ' Reset so that a success left over from an earlier call cannot end the search at once.
        dodir = "no"
        ' DirectoryInfo.Parent of a drive root is Nothing, so the root tests guard each .FullName
        ' call.
        If prgrmdir <> "C:\" And prgrmdir <> "/" Then DrHide = My.Computer.FileSystem.GetDirectoryInfo(prgrmdir).Parent.FullName
        If DrHide <> "C:\" And DrHide <> "/" Then
            DrHide = My.Computer.FileSystem.GetDirectoryInfo(DrHide).Parent.FullName
            If My.Computer.FileSystem.DirectoryExists(DrHide & "\LRMRYY7") Then readfile()
            If dodir = "yes" Then Exit Sub
        End If

        If DrHide <> "C:\" And DrHide <> "/" Then
            DrHide = My.Computer.FileSystem.GetDirectoryInfo(DrHide).Parent.FullName
            If My.Computer.FileSystem.DirectoryExists(DrHide & "\LRMRYY7") Then readfile()
            If dodir = "yes" Then Exit Sub
        End If

        If DrHide <> "C:\" And DrHide <> "/" Then
            DrHide = My.Computer.FileSystem.GetDirectoryInfo(DrHide).Parent.FullName
            If My.Computer.FileSystem.DirectoryExists(DrHide & "\LRMRYY7") Then readfile()
            If dodir = "yes" Then Exit Sub
        End If
        If DrHide <> "C:\" And DrHide <> "/" Then
            DrHide = My.Computer.FileSystem.GetDirectoryInfo(DrHide).Parent.FullName
            If My.Computer.FileSystem.DirectoryExists(DrHide & "\LRMRYY7") Then readfile()
            If dodir = "yes" Then Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Reads a path from Custdir.kd in the marker folder under DrHide. A trimmed value longer than
    ''' two characters is accepted only if it looks absolute (a drive with ":\" or ":/", or a
    ''' leading "/") and contains a Herdbook subfolder. A value of two or fewer characters resets
    ''' UserDir to My Documents. Any exception, including a missing file, closes files and returns
    ''' with dodir unchanged.
    ''' </summary>
    Private Sub readfile()
        Dim Fnbr As Integer
        Dim usdrsvhold As String
        usdrsvhold = My.Settings.UserDir
        Try
            Fnbr = FreeFile()
            FileOpen(Fnbr, DrHide & "\LRMRYY7\Custdir.kd", OpenMode.Binary, OpenAccess.Default, OpenShare.Default)
            ' FileGet fills a String up to its current length, so preallocating 300 spaces sets
            ' the read length to 300 characters; Trim then removes the padding.
            temp = New String(" ", 300)
            FileGet(Fnbr, temp, 1)
            temp = temp.Trim
            ' For example "C:" has length 2 and falls to the My Documents branch.
            If Len(temp) > 2 Then
                Me.temp = temp.TrimEnd("\")
                Me.temp = temp.TrimEnd("/")
                If temp.Contains(":\") Or temp.Contains(":/") Or temp.StartsWith("/") Then
                    ' GetDirectories returns full paths and Contains matches them exactly and
                    ' case-sensitively, so the folder must be named "Herdbook" exactly and the
                    ' path must have no trailing separator. Path.Combine joins with the
                    ' separator the system hands back.
                    If My.Computer.FileSystem.GetDirectories(temp).Contains(IO.Path.Combine(temp, "Herdbook")) Then
                        ' UserDir and Custdir change in memory whenever a Herdbook folder exists,
                        ' but settings are saved and the search ended only when Herdbook also
                        ' contains HerdFiles.
                        My.Settings.UserDir = temp.Trim
                        Custdir = temp.Trim
                        If My.Computer.FileSystem.GetDirectories(IO.Path.Combine(Custdir, "Herdbook")).Contains(IO.Path.Combine(Custdir, "Herdbook", "HerdFiles")) Then
                            Custdir = My.Settings.UserDir & "\Herdbook"
                            My.Settings.Save()
                            dodir = "yes"
                        End If
                    End If
                End If
            Else
                My.Settings.UserDir = My.Computer.FileSystem.SpecialDirectories.MyDocuments
                My.Settings.Save()
            End If
            ' FileClose with no arguments closes every file opened through FileOpen, not only
            ' Fnbr.
            FileClose()
        Catch ex As Exception
            FileClose()
        End Try
    End Sub

    ''' <summary>
    ''' Hides the form while loading and forces en-CA on the application; if My.Application still
    ''' reports another culture, the current thread's culture and UI culture are set too. It then
    ''' sizes controls, fills the cf and cw tables, sets up the date pickers and runs
    ''' continueformload.
    ''' </summary>
    Private Sub MDIParent1_Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Visible = False
        temp = My.Application.Culture.ToString
        If temp <> "en-CA" Then My.Application.ChangeCulture("en-CA")
        temp = My.Application.Culture.ToString
        If temp <> "en-CA" Then
            My.Application.ChangeCulture("en-CA")
            Thread.CurrentThread.CurrentCulture = New CultureInfo("en-CA")
        End If
        If temp <> "en-CA" Then
            My.Application.ChangeCulture("en-CA")
            Thread.CurrentThread.CurrentCulture = New CultureInfo("en-CA")
            Thread.CurrentThread.CurrentUICulture = New CultureInfo("en-CA")
        End If

        ResizeControls()
        Cowextpnl.AutoSize = True
        prgrmdir = My.Computer.FileSystem.CurrentDirectory
        ' For example Numhead 200 gives 270.
        HBsize = (My.Settings.Numhead * 1.35)
        New_file_formate.Enabled = False
        Me.cf = {0, 4, 15, 8, 12, 25, 15, 7, 6, 12, 16, 50, 100, 10, 10, 10,
        5, 5, 4, 120, 4, 4, 4, 8, 10}
        Me.cw = {0, 15, 4, 12, 25, 15, 7, 6, 12, 16, 50, 100, 10, 10, 5,
             10, 10, 15, 10, 10, 10, 6, 120, 4, 4, 10, 26}
        Me.CowTimePicker.Value = Now
        Me.CowTimePicker.CustomFormat = "MMM,dd,yyyy"
        Me.CowTimePicker.Checked = False
        Me.cfDateTimePicker.CustomFormat = "MMM,dd,yyyy"
        Me.cfDateTimePicker.Value = Now
        todaylbl.Text = Date.Today.ToLongDateString
        ' The customer form is shown when the stored program id differs from the user id followed
        ' by Chr(174) and "KD".
        If My.Settings.pgrmid <> My.Settings.userid & Chr(174) & "KD" Then
            customer.Show()
            If exitapp = True Then Application.Exit()
            My.Settings.Save()
        End If
        continueformload()
    End Sub
    ''' <summary>
    ''' Resets per-session fields, runs findcustdir only when UserDir is not absolute, and points
    ''' Custdir and Home at UserDir\Herdbook. It stops early with the warning label shown if UserDir
    ''' is still not absolute, or with the help text and test-herd label if the Herdbook folder is
    ''' missing; otherwise finishload completes startup. Exceptions are caught and discarded.
    ''' </summary>
    Private Sub continueformload()
        Try
            Me.AcceptButton = Nothing
            CowPanel.Enabled = False
            Me.Cowname = ""
            doit = "no"
            tags(6) = "double"
            tags(7) = "double"
            temp = My.Settings.UserDir
            Me.temp = temp.TrimEnd("\")
            If My.Settings.UserDir.Contains(":\") = False And Not My.Settings.UserDir.StartsWith("/") Then findcustdir()
            My.Application.DoEvents()
            ' Rebuilt from UserDir, which gives the same folder readfile set when it succeeded.
            Custdir = My.Settings.UserDir & "\Herdbook"
            Home = My.Settings.UserDir & "\Herdbook"
            Locat = "\Herdbook"
            Herdslbl.Text = "Herdbook"
            My.Settings.Herdone = "Herdbook"
            getherdsz()
            Try
                mainhelptxt.Rtf = My.Resources.MPINFO
            Catch ex As Exception
            End Try
            If My.Settings.UserDir.Contains(":\") = False And Not My.Settings.UserDir.StartsWith("/") Then
                dirwarnlbl.Visible = True
                dirwarnlbl.BringToFront()
                Exit Sub
            End If
            If My.Computer.FileSystem.DirectoryExists(Custdir) = False Then
                mainhelptxt.Visible = True
                temp = Custdir
                Testherdblb.Visible = True
                Testherdblb.BringToFront()
                mainhelptxt.BringToFront()
                Exit Sub
            End If
            If My.Computer.FileSystem.DirectoryExists(Custdir) = False Then
                dirwarnlbl.Visible = True
                dirwarnlbl.BringToFront()
                Exit Sub
            End If
            finishload()
        Catch ex As Exception
            Dim oops As String = ex.Message
        End Try
    End Sub
    ''' <summary>
    ''' Loads herd data in a fixed order: lists and herds, then tag folder paths, tags, accounts and
    ''' the RFID list, then colours, page photos and the cow list. tgsave(1) is UserDir plus
    ''' Herdone, while herds two to four sit under UserDir\Herdbook. Any exception puts " finishload
    ''' " and its message in errorstring, and the error label appears whenever errorstring differs
    ''' from "Loading Errors ".
    ''' </summary>
    Private Sub finishload()
        Dim em As Color
        Try
            If My.Computer.FileSystem.DirectoryExists(Custdir) = False Then Exit Sub
            getlists()
            herds = 1
            Herdslbl.Visible = False
            getherds()
            My.Settings.tghd2 = My.Settings.UserDir & "\Herdbook\" & My.Settings.Herdtwo
            tgsave(2) = My.Settings.tghd2
            My.Settings.tghd3 = My.Settings.UserDir & "\Herdbook\" & My.Settings.Herdthree
            tgsave(3) = My.Settings.tghd3
            My.Settings.tghd4 = My.Settings.UserDir & "\Herdbook\" & My.Settings.Herdfour
            tgsave(4) = My.Settings.tghd4
            My.Settings.holddir = 0
            tgsave(1) = My.Settings.UserDir & "\" & My.Settings.Herdone
            tgsave(2) = My.Settings.tghd2
            tgsave(3) = My.Settings.tghd3
            tgsave(4) = My.Settings.tghd4
            Tagdir = tgsave(1)
            If Tagdir Is Nothing Then Tagdir = Custdir
            getherdtags()
            GetNewtags()
            getaccounts()
            loadrfidlist()
            ' A saved calf background of SaddleBrown is swapped for Mybrown before colorcalf reads
            ' it.
            If My.Settings.FCcbkcl = Color.SaddleBrown Then My.Settings.FCcbkcl = Mybrown
            CowIDtxbx.BackColor = Mybrown
            colorcow()
            colorcalf()
            ' These loaded images keep their JPG files locked, which is why CFpicresetbtn_Click
            ' disposes them before deleting.
            If My.Computer.FileSystem.FileExists(Custdir & "\CowPgPhto.JPG") = True Then
                Cowpage.BackgroundImage = Image.FromFile(Custdir & "\CowPgPhto.JPG")
            End If
            If My.Computer.FileSystem.FileExists(Custdir & "\CalfPgPhto.JPG") = True Then
                Calfpage.BackgroundImage = Image.FromFile(Custdir & "\CalfPgPhto.JPG")
            End If
            My.Settings.Save()
            ' An empty Herdslst makes this throw, so the Catch records the error and the remaining
            ' steps are skipped.
            Herdslst.SelectedIndex = 0
            Me.getcfsxtxbx.Text = "M"
            Me.cfyear = Today.Year
            ' Mid from position 3 keeps the last two digits: 2024 becomes "24".
            Me.getcfyrlbl.Text = Mid(cfyear.ToString, 3, 4)
            getcowlist()
            ' New_file_formate is disabled in the load handler, so this exit happens only if one
            ' of the calls above enables it.
            If New_file_formate.Enabled = True Then Exit Sub
            ' Tree conversion runs only when HerdFiles\Tree.kd is missing.
            If My.Computer.FileSystem.FileExists(Custdir & "\HerdFiles\Tree.kd") = False Then
                converttree()
            End If
            If Custdir.Contains("TestHerd") Then
                testherdlbl.Visible = True
                playclick()
            End If
            Me.Cowname = ""
            incow = ""
            extracowdata()
        Catch ex As Exception
            errorstring = " finishload " & ex.Message
        End Try
        If errorstring <> "Loading Errors " Then
            loaderrlbl.Text = errorstring
            loaderrlbl.Show()
            loaderrlbl.BringToFront()
        End If
    End Sub
    Private Sub loaderrlbl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles loaderrlbl.Click
        loaderrlbl.Hide()
    End Sub

    ''' <summary>
    ''' Offers to create the herd folders when Custdir is missing. On Yes it shows the Dir form,
    ''' then runs checkreadonly and finishload at once; finishload returns immediately if Custdir
    ''' still does not exist.
    ''' </summary>
    Private Sub Testherdblb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Testherdblb.Click
        Testherdblb.Visible = False
        If My.Computer.FileSystem.DirectoryExists(Custdir) = False Then
            If MessageBox.Show("Would you like to create files & folders for your Herd " &
                                        "Books records now?", "Create Herd Files", MessageBoxButtons.YesNo,
                            MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Dir.Show()
                dirwarnlbl.Visible = False
                dirchange = "yes"
                temp = Custdir
                checkreadonly()
                finishload()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Searches every subfolder of the signed-in user's Downloads folder for a path ending in
    ''' "TestHerd", then takes the first folder below it whose path contains "Herdbook". On a match,
    ''' UserDir becomes that path without its last nine characters and Custdir the path itself, then
    ''' herd size and finishload run.
    ''' </summary>
    Private Sub testherddownload()
        Dim founddir As Boolean = False
        Dim wc As String
        wc = Custdir
        Dim cname As String = My.User.Name
        Dim msn() As String
        ' A domain-qualified name such as "DOMAIN\name" is reduced to "name" for the profile path.
        If cname.Contains("\") = True Then
            ReDim msn(1)
            msn = Split(cname, "\")
            cname = msn(1)
        End If
        If My.Computer.FileSystem.DirectoryExists("C:\Users\" & cname & "\Downloads") = True Then
            For Each Folder As String In My.Computer.FileSystem.GetDirectories("C:\Users\" &
                               cname & "\Downloads", FileIO.SearchOption.SearchAllSubDirectories)
                If Folder.Contains("TestHerd") Then
                    temp = Folder
                    ' Takes the last eight characters: for "C:\x\TestHerd" (length 13) it reads
                    ' from position 6, giving "TestHerd".
                    If Mid(temp, (Len(temp) - 7), 8) = "TestHerd" Then
                        For Each fbase As String In My.Computer.FileSystem.GetDirectories(temp,
                               FileIO.SearchOption.SearchAllSubDirectories)
                            If fbase.Contains("Herdbook") Then
                                temp = fbase
                                founddir = True
                                Exit For
                            End If
                        Next
                    End If
                End If
                ' Ends the outer search as soon as the inner loop finds a match.
                If founddir = True Then Exit For
            Next
            If founddir = True Then
                Custdir = temp
                ' Dropping nine characters removes "\Herdbook" only when the found path ends with
                ' that folder.
                temp1 = Mid(temp, 1, Len(temp) - 9)
                My.Settings.UserDir = temp1
                Custdir = temp
                My.Settings.Save()
                getherdsz()
                finishload()
                testmessage = "Herd Books is now using the TestHerd folder"
                testherdlbl.Visible = True
                If Herdslst.Items.Count > 0 Then Herdslst.SelectedIndex = 0
            End If
        End If
    End Sub
End Class
