''' <summary>
''' A Windows form that picks the folder holding herd record files, builds fixed-width binary record
''' files for up to four herds, and enlarges them later. On load it scales its controls to the
''' screen, fills the field-width tables and looks at up to four ancestor folders of the program for
''' a saved Custdir.kd path, which readfile applies to My.Settings.UserDir. Browsing (Here,
''' diracept, Checkforfiles) sets Custdir and either adopts an existing Herdbook\HerdFiles tree or
''' allows forming one. herdfilesbtn_Click and Newherd choose the herd folder in Locat; FormHBfiles
''' writes the files, while saveherds and saveherdsize record names in Herds.kd and sizes in
''' FileSize.kd. Enlarging is a staged sequence driven by resetHz's text and Resizefiles: pick a
''' herd, getherdsz sets oldsz, Hszaccptbtn takes the new size, and a second resetHz click forms
''' slots from oldsz + 1. The module fields temp, count, line, x and filenum serve as shared
''' scratch, so each read or write sets them before use.
''' </summary>
Public Class Dir
    ''' <summary>
    ''' Scale factor for fonts from ResizeControls: the smaller of the height and width ratios,
    ''' never below 1.
    ''' </summary>
    Dim ratio As Double
    ''' <summary>
    ''' Holds MessageBox results as integers from the DialogResult enumeration: 1 is OK, 2 Cancel, 6
    ''' Yes, 7 No.
    ''' </summary>
    Private tempnum As Integer
    ''' <summary>
    ''' Shared loop counter for the fixed-field file loops; saveherds reports it in its error
    ''' message to show which herd slot was being written.
    ''' </summary>
    Private x As Integer
    ''' <summary>
    ''' Field widths for one calf row in HBcalffile.kd, indexes 1 to 24 with 0 unused; they add up
    ''' to 474 bytes, while rows are placed on a 510-byte stride.
    ''' </summary>
    Private cf(24) As Integer
    ''' <summary>
    ''' Field widths for one cow record in HBCows.kd, indexes 1 to 26; they add up to 522, the
    ''' record stride FormHBfiles uses.
    ''' </summary>
    Private cw(26) As Integer
    ''' <summary>
    ''' Record count accepted in Hszaccptbtn_Click, capped at 5000; resetHz_Click requires it to
    ''' exceed oldsz.
    ''' </summary>
    Private filesize As Integer
    Private filenum As Integer
    ''' <summary>
    ''' Head count last parsed by calcafilesize; Hszaccptbtn_Click stores it in My.Settings.Numhead.
    ''' </summary>
    Private herdsize As Integer
    ''' <summary>
    ''' Record count of the herd being enlarged, read from its FileSize.kd by getherdsz; forming
    ''' restarts at slot oldsz + 1.
    ''' </summary>
    Private oldsz As Integer
    ''' <summary>
    ''' Running byte offset inside one record while its fields are written or read; reset to 0 for
    ''' each record.
    ''' </summary>
    Private count As Integer
    ''' <summary>
    ''' True after a size is accepted, so herdfilesbtn_Click stops asking whether to change it;
    ''' FormHBfiles clears it again.
    ''' </summary>
    Private Hdszset As Boolean = False
    ''' <summary>
    ''' Set in FormHBfiles; when True, closing lines are written past the last HBCows.kd record.
    ''' </summary>
    Private vr As Boolean = False
    Private spt(4) As String
    ''' <summary>
    ''' Holds yes when readfile adopts a saved folder that replaces the previous setting;
    ''' Dir_Form_Load then closes the form.
    ''' </summary>
    Private dodir As String = "no"
    ''' <summary>
    ''' 1-based byte position passed to FileGet and FilePut.
    ''' </summary>
    Private line As Long = 0
    ''' <summary>
    ''' Name typed for a new herd; cleared to empty on every rejection, and herdfilesbtn_Click
    ''' treats empty as failure.
    ''' </summary>
    Private HBDR As String = ""
    ''' <summary>
    ''' Record count from FileSize.kd at load, put back into My.Settings.Herdsize if an enlargement
    ''' is cancelled.
    ''' </summary>
    Private holdherdsize As Integer
    ''' <summary>
    ''' Folder above Herdbook that the form is working with; it can differ from My.Settings.UserDir
    ''' until diracept commits it.
    ''' </summary>
    Private Custdir As String
    ''' <summary>
    ''' Scratch string shared by nearly every method; Checkforfiles also leaves the value no in it
    ''' to stop diracept.
    ''' </summary>
    Private temp As String
    Private filelevel As String
    Private prgrmdir As String
    Private accept As String
    ''' <summary>
    ''' Folder getherdsizefile looks under; taken from My.Settings.UserDir at load and from Custdir
    ''' when Checkforfiles adopts a folder.
    ''' </summary>
    Private PresentDir As String
    ''' <summary>
    ''' Ancestor folder being probed on load for an LRMRYY7 subfolder.
    ''' </summary>
    Private DrHide As String
    ''' <summary>
    ''' Folder where savedirfile writes LRMRYY7\Custdir.kd; assigned only in readfile.
    ''' </summary>
    Private Dirhere As String
    ''' <summary>
    ''' Set to yes once diracept saves a new UserDir; doneexit then offers to exit the application.
    ''' </summary>
    Private dirchanged As String
    ''' <summary>
    ''' Full path of the HerdFiles folder of the herd in Locat, rebuilt before each file pass.
    ''' </summary>
    Private Fldir As String
    ''' <summary>
    ''' Indexes 1 to 3 hold head count, oldest year and record count as text, in the order written
    ''' to FileSize.kd.
    ''' </summary>
    Private hrdsz(3) As String
    ''' <summary>
    ''' Holds yes while an existing herd is being enlarged, which makes the forming loops start at
    ''' oldsz + 1.
    ''' </summary>
    Private Resizefiles As String
    ''' <summary>
    ''' Holds true when Checkforfiles finds an existing HerdFiles folder; diracept then leaves the
    ''' size controls as they are.
    ''' </summary>
    Private herdexits As String
    ''' <summary>
    ''' Herd folder relative to Custdir: Herdbook for the first herd, Herdbook\name for the others.
    ''' </summary>
    Private Locat As String
    ''' <summary>
    ''' Indexes 1 to 4 hold herd folder names, with none marking an empty slot; kept in step with
    ''' Herds.kd and My.Settings.Herdone to Herdfour.
    ''' </summary>
    Private FLocat(4) As String
    ''' <summary>
    ''' Scales the form and each control in DirectoryFinder to the screen's working area, from a 785
    ''' by 565 base. Example: a 1280 by 770 working area gives LH = LW = 100, so the targets are
    ''' 1180 by 670; WidthRatio is about 1.503, HeightRatio about 1.186, and ratio is 1.186. Ratio
    ''' is used only for fonts, while sizes and positions use their own axis ratio. When ratio works
    ''' out at 1 or less, nothing is scaled.
    ''' </summary>
    Public Sub ResizeControls()

        ' The base size is set first so the ratios below are always computed from the same
        ' starting size.
        Me.Width = 785
        Me.Height = 565
        ratio = 1

        Dim controlName As Object
        Dim Height1 As Integer
        Dim i As Integer

        Dim HeightRatio As Double = 1
        Dim WidthRatio As Double = 1

        Dim wX As Integer
        Dim wy As Integer
        wX = My.Computer.Screen.WorkingArea.Width
        wy = My.Computer.Screen.WorkingArea.Height


        Dim LH As Integer
        Dim LW As Integer
        ' Get the Width & Height of Labels and Buttons

        LH = wy * 100 / 770
        LW = wX * 100 / 1280

        Height1 = wy - LH
        Dim width1 As Integer = wX - LW

        HeightRatio = CDbl(Height1) / CDbl(Me.Height)
        WidthRatio = CDbl(width1) / CDbl(Me.Width)

        ' The smaller ratio is taken so fonts never outgrow the tighter axis.
        If HeightRatio >= WidthRatio Then ratio = WidthRatio Else ratio = HeightRatio
        If ratio < 1 Then ratio = 1
        If ratio = 1 Then Exit Sub

        'Resize form's width and heigth based on Ratio 

        Me.Width = Me.Width * WidthRatio
        Me.Height = Me.Height * HeightRatio

        'Resize controls inside group

        controlName = DirectoryFinder.Controls
        ' Each child of DirectoryFinder gets a scaled width, height, left and top, and a new font
        ' of fixed family at its old size times ratio.
        For i = 0 To DirectoryFinder.Controls.Count - 1
            DirectoryFinder.Controls.Item(i).Width = DirectoryFinder.Controls.Item(i).Width * WidthRatio
            DirectoryFinder.Controls.Item(i).Height = DirectoryFinder.Controls.Item(i).Height * HeightRatio
            DirectoryFinder.Controls.Item(i).Left = DirectoryFinder.Controls.Item(i).Left * WidthRatio
            DirectoryFinder.Controls.Item(i).Top = DirectoryFinder.Controls.Item(i).Top * HeightRatio
            Dim sn As Single = DirectoryFinder.Controls.Item(i).Font.Size
            sn = sn * ratio
            Dim thefont As New System.Drawing.Font("Microsoft Sans Serif", sn)

            DirectoryFinder.Controls.Item(i).Font = thefont
            temp = DirectoryFinder.Controls.Item(i).Name

        Next
        ' Centering comes after scaling, so it uses the new size.
        Me.CenterToParent()
        'align
        Directorylbl.Left = Herdsizebtn.Left + Herdsizebtn.Width + 10
        Herdsizepnl.Left = Directorylbl.Left

    End Sub
    ''' <summary>
    ''' Runs in a fixed order: scale the form, fill the width tables, check the stored folder, set
    ''' defaults, read the saved size, then probe ancestor folders for a saved folder record,
    ''' closing the form if readfile asks for it.
    ''' </summary>
    Private Sub Dir_Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.ResizeControls()
        ' length of each item in Cow file
        cf(1) = 4
        cf(2) = 15
        cf(3) = 8
        cf(4) = 12
        cf(5) = 25
        cf(6) = 15
        cf(7) = 7
        cf(8) = 6
        cf(9) = 12
        cf(10) = 16
        cf(11) = 50
        cf(12) = 100
        cf(13) = 10
        cf(14) = 10
        cf(15) = 10
        cf(16) = 5
        cf(17) = 5
        cf(18) = 4
        cf(19) = 120
        cf(20) = 4
        cf(21) = 4
        cf(22) = 4
        cf(23) = 8
        cf(24) = 20
        'create control widths used in making spreadsheet file for cows data
        cw(1) = 15
        cw(2) = 4
        cw(3) = 12
        cw(4) = 25
        cw(5) = 15
        cw(6) = 7
        cw(7) = 6
        cw(8) = 12
        cw(9) = 16
        cw(10) = 50
        cw(11) = 100
        cw(12) = 10
        cw(13) = 10
        cw(14) = 5
        cw(15) = 10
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
        cw(26) = 15

        ' d is the root of the drive holding the current directory, for example C:\; the ancestor
        ' walk below stops there.
        Dim d As String = My.Computer.FileSystem.GetDriveInfo(CurDir).ToString

        If My.Settings.UserDir.Contains("none") Then firsttimehlp.Visible = True
        PresentDir = My.Settings.UserDir
        ' A UserDir containing TestHerd is reset to none and saved, so the next start treats the
        ' folder as unset.
        If PresentDir.Contains("TestHerd") Then
            My.Settings.UserDir = "none"
            My.Settings.Save()
            MessageBox.Show("You are No longer using TestHerd.")
        End If
        Custdir = My.Computer.FileSystem.CurrentDirectory
        firsttimehlp.Visible = False
        ' The first-time help is shown only when UserDir does not exist or has no Herdbook
        ' subfolder.
        If My.Computer.FileSystem.DirectoryExists(My.Settings.UserDir) Then
            If Not My.Computer.FileSystem.DirectoryExists(My.Settings.UserDir & "\Herdbook") Then
                firsttimehlp.Visible = True
            End If
        Else
            firsttimehlp.Visible = True
        End If
        Userdirtxbx.Text = "You Dir is set at--- " & My.Settings.UserDir
        prgrmdir = My.Computer.FileSystem.CurrentDirectory 'gets program location on system for saving Backup of File Location 200 spaces
        herdfilesbtn.Enabled = False
        herdfilesbtn.BackColor = Color.Gray
        accept = "no"
        dirchanged = "no"
        Resizefiles = "no"
        ' Defaults for the size panel: 170 head, oldest animal 21 years back, and the saved record
        ' count.
        hrdsz(2) = Date.Today.Year - 21
        hrdsz(1) = "170"
        hrdsz(3) = My.Settings.Herdsize
        '  Default for HerdFile size
        herdfilesbtn.Enabled = False
        Locat = "Herdbook"
        dodir = "no"
        ' getherdsizefile reads PresentDir\Herdbook\Herdfiles\FileSize.kd and overwrites these
        ' defaults if it is found.
        getherdsizefile()
        ' Each step below moves DrHide one folder up and looks for LRMRYY7 there; the first folder
        ' checked is the program folder's grandparent, and up to four ancestors are tried.
        ' Comparing with d keeps Parent from being taken at the drive root.
        If prgrmdir <> d Then DrHide = My.Computer.FileSystem.GetDirectoryInfo(prgrmdir).Parent.FullName
        If DrHide <> d Then
            DrHide = My.Computer.FileSystem.GetDirectoryInfo(DrHide).Parent.FullName
            If My.Computer.FileSystem.DirectoryExists(DrHide & "\LRMRYY7") Then readfile()
            ' A yes from readfile means the saved folder replaced the setting, so the form closes.
            If dodir = "yes" Then
                Me.Close()
                Exit Sub
            End If

        End If
        If DrHide <> d Then
            DrHide = My.Computer.FileSystem.GetDirectoryInfo(DrHide).Parent.FullName
            If My.Computer.FileSystem.DirectoryExists(DrHide & "\LRMRYY7") Then readfile()
            If dodir = "yes" Then
                Me.Close()
                Exit Sub
            End If

        End If
        If DrHide <> d Then
            DrHide = My.Computer.FileSystem.GetDirectoryInfo(DrHide).Parent.FullName
            If My.Computer.FileSystem.DirectoryExists(DrHide & "\LRMRYY7") Then readfile()
            If dodir = "yes" Then
                Me.Close()
                Exit Sub
            End If

        End If

        If DrHide <> d Then
            DrHide = My.Computer.FileSystem.GetDirectoryInfo(DrHide).Parent.FullName
            If My.Computer.FileSystem.DirectoryExists(DrHide & "\LRMRYY7") Then readfile()
            If dodir = "yes" Then Me.Close()
        End If

    End Sub
    ''' <summary>
    ''' Reads the 300-character path saved in DrHide\LRMRYY7\Custdir.kd and makes it
    ''' My.Settings.UserDir when it is longer than two characters. When it is an absolute path with
    ''' a Herdbook subfolder that also holds HerdFiles, adding herds is enabled and the herd list is
    ''' loaded.
    ''' </summary>
    Private Sub readfile()
        dodir = "no"
        Dim fnum As Integer
        ' prevdir keeps the setting from before this read, to decide below whether the form should
        ' close.
        Dim prevdir As String = My.Settings.UserDir
        Try
            ' again only One directory record should be present - count = 0 also no need to add #s
            Dirhere = DrHide 'setup to save to DrHide location - may not be save app directory if y was C:\ 
            fnum = FreeFile()
            FileOpen(fnum, DrHide & "\LRMRYY7\Custdir.kd", OpenMode.Binary)

            ' FileGet fills as many characters as the string already holds, so the buffer is
            ' pre-sized to the 300-character record.
            temp = New String(CChar(" "), 300)
            FileGet(fnum, temp, 1)
            temp = temp.Trim
            ' An unset first herd name becomes Herdbook.
            If My.Settings.Herdone = "none" Then
                My.Settings.Herdone = "Herdbook"
                My.Settings.Save()
            End If
            If Len(temp) > 2 Then
                My.Settings.UserDir = temp.Trim
                Userdirtxbx.Text = "You Dir is now set at--- " & temp
                ' Only absolute paths, with a drive colon or a leading slash, are checked for
                ' folders.
                If temp.Contains(":\") Or temp.Contains(":/") Or temp.StartsWith("/") Then
                    ' The match against GetDirectories is exact and case-sensitive. The folder
                    ' must be named Herdbook.
                    If My.Computer.FileSystem.GetDirectories(temp).Contains(IO.Path.Combine(temp, "Herdbook")) Then

                        ' dodir becomes yes when the previous setting contained FIND or was not an
                        ' absolute path, so the load closes the form after replacing it.
                        If prevdir.Contains("FIND") Or Not (prevdir.Contains(":\") Or prevdir.StartsWith("/")) Then dodir = "yes"
                        ' set Herd books function is dir is set
                        Custdir = My.Settings.UserDir
                        If My.Computer.FileSystem.GetDirectories(Custdir & "\Herdbook").Contains(IO.Path.Combine(Custdir, "Herdbook", "HerdFiles")) Then
                            herdfilesbtn.Enabled = True
                            herdfilesbtn.BackColor = Color.DarkGreen
                            herdfilesbtn.Text = "Add " & vbCrLf & "another" & vbCrLf & "herd"
                            ToolTip1.SetToolTip(herdfilesbtn, "Click to create an additional herd")
                            Userdirtxbx.Text = "You Dir is now set--  Herdfiles found in-- " & temp & _
                            " --If correct you may now Exit Or add a New Herd."
                            Userdirtxbx.ForeColor = Color.Red
                            My.Settings.Save()
                            getherds()
                        End If

                    End If
                End If

            End If
            ' FileClose with no argument closes every file opened by FileOpen; it runs on both the
            ' normal and the error path.
            FileClose()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            FileClose()
        End Try

    End Sub
    Private Sub exitbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitbtn.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Reads FileSize.kd under PresentDir\Locat\Herdfiles: three 10-character fields at positions
    ''' 1, 11 and 21 go into hrdsz(1) to hrdsz(3). The third becomes My.Settings.Herdsize and
    ''' holdherdsize, and the size controls are enabled. Without the file nothing changes; a blank
    ''' or non-numeric third field makes CInt throw, and the label then shows the stored setting.
    ''' </summary>
    Private Sub getherdsizefile()
        '2 get herdsize look fo StndardInfo.kd' if found read number  of records to be used in forming files in number to read
        'the location on the temp (Custdir) is place holoder to test if files are found of none known
        'PresentDir[=]l - keeps direcotry name after search.

        Fldir = PresentDir & "\" & Locat & "\Herdfiles" 'if dir alreay provided or set PresentDir is a directory
        curenttherdszlbl.Text = "HerdBook size is set to form " & My.Settings.Herdsize & "records"
        If My.Computer.FileSystem.FileExists(Fldir & "\FileSize.kd") Then
            Try
                filenum = FreeFile()
                FileOpen(filenum, Fldir & "\FileSize.kd", OpenMode.Binary)
                count = 0
                For x = 1 To 3
                    line = count + 1
                    temp = New String(CChar(" "), 10)
                    FileGet(filenum, temp, line)
                    hrdsz(x) = temp.Trim
                    count = count + 10
                Next
                FileClose(filenum)
                'moved from calcafilesize()
                My.Settings.Herdsize = CInt(hrdsz(3))
                My.Settings.Save()
                holdherdsize = CInt(hrdsz(3))
                ' temp still holds the third field as read, untrimmed, so the label shows the
                ' record count.
                curenttherdszlbl.Text = "HerdBook size is " & temp & " records"
                Herdsztxbx.Enabled = True
                Oldyrstxbx.Enabled = True
                resetHz.Visible = True
                resetHz.Enabled = True
            Catch ex As Exception
                curenttherdszlbl.Text = "HerdBook size is " & My.Settings.Herdsize & " records"
                FileClose()

            End Try
            FileClose()
        Else
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' Loads the four 15-character herd names from Custdir\Herdbook\Herds.kd into FLocat, the list
    ''' box and the settings, showing blank slots as none. A filled fourth slot disables adding
    ''' herds. If the file is missing, saveherds writes it from the settings instead.
    ''' </summary>
    Private Sub getherds()
        'to reset place holders
        hrdslstbx.Items.Clear()
        ToolTip1.SetToolTip(searchbtn, "Brouse to find place to form or to find your files.")
        If My.Computer.FileSystem.FileExists(Custdir & "\Herdbook\Herds.kd") Then
            filenum = FreeFile()
            FileOpen(filenum, Custdir & "\Herdbook\Herds.kd", OpenMode.Binary)
            count = 0
            For x = 1 To 4
                ' Names start at byte positions 1, 16, 31 and 46.
                line = count + 1
                temp = New String(CChar(" "), 15)
                FileGet(filenum, temp, line)
                If temp.Trim = "" Then temp = "none"
                FLocat(x) = temp.Trim
                hrdslstbx.Items.Add(temp.Trim)
                count = count + 15
            Next
            My.Settings.Herdone = FLocat(1)
            My.Settings.Herdtwo = FLocat(2)
            My.Settings.Herdthree = FLocat(3)
            My.Settings.Herdfour = FLocat(4)
            My.Settings.Save()

            FileClose(filenum)
            ' Newherd fills slots 2 to 4 in order, so a name in the fourth slot means no slot is
            ' left.
            If FLocat(4) <> "none" Then
                herdfilesbtn.Text = "Can't add" & vbCrLf & "more herds"
                herdfilesbtn.ForeColor = Color.Gold
                herdfilesbtn.Enabled = False
                ToolTip1.SetToolTip(herdfilesbtn, "You have created all the herds allowed--(4)")
            Else
                herdfilesbtn.Text = "Add " & vbCrLf & "another" & vbCrLf & "herd"
                ToolTip1.SetToolTip(herdfilesbtn, "You may have up to 4 Herds")
                ToolTip1.SetToolTip(searchbtn, "Do not use if adding another herd")
            End If
        Else  'set up MytagLive Files

            saveherds()
        End If
    End Sub
    ''' <summary>
    ''' Asks the user to confirm Custdir. On OK it runs Checkforfiles and stops if that returned no;
    ''' otherwise it saves Custdir as UserDir and writes it through savedirfile when it changed,
    ''' then enables forming. On Cancel, Custdir goes back to the stored UserDir. In both cases,
    ''' without a Herdbook\HerdFiles folder all four herd names are reset to none.
    ''' </summary>
    Private Sub diracept()
        '17 temp = "yes" then form files else exit
        temp = "yes"
        ' Only a path containing Documents avoids the warning; the warning does not block the
        ' choice.
        If Not Custdir.Contains("Documents") Then MessageBox.Show("Recomend you Don't Locate here, instead locate in your Documents")
        tempnum = MessageBox.Show("Locate Herd Files in " & Custdir, "Directory chosen", MessageBoxButtons.OKCancel)
        If tempnum = 1 Then 'ok no dont want to change = exit back to main herdform
            Userdirtxbx.Text = "Your Dir is now set at--- " & Custdir
            accept = "yes"
            Locat = "Herdbook"
            herdexits = "false"
            Checkforfiles()
            ' Checkforfiles sets temp to no when the user rejects an existing herd folder.
            If temp = "no" Then Exit Sub
            ' routine commits to starting up falss allows saving and Herd file to come
            If My.Settings.UserDir <> Custdir Then
                dirchanged = "yes"
                My.Settings.UserDir = Custdir
                My.Settings.Save()
                savedirfile()
            End If
            herdfilesbtn.Enabled = True
            herdfilesbtn.BackColor = Color.DarkGreen
            ' For a folder without herd files, the size boxes and accept button are enabled so a
            ' size can be chosen before forming; resetHz stays disabled since there is nothing to
            ' enlarge.
            If herdexits <> "true" Then
                Herdsztxbx.Enabled = True
                Oldyrstxbx.Enabled = True
                Hszaccptbtn.Enabled = True
                resetHz.Enabled = False
                herdfilesbtn.Enabled = True
                herdfilesbtn.BackColor = Color.Green
            End If
        Else
            Custdir = My.Settings.UserDir
        End If
        Userdirtxbx.Text = "You Dir is set at " & Custdir & ""
        If Not My.Computer.FileSystem.DirectoryExists(Custdir & "\Herdbook\HerdFiles") Then
            FLocat(1) = "none"
            My.Settings.Herdone = "none"
            My.Settings.Herdtwo = "none"
            My.Settings.Herdthree = "none"
            My.Settings.Herdfour = "none"
            My.Settings.Save()
        End If


    End Sub

    ''' <summary>
    ''' Decides whether Custdir already holds herd files. If Custdir\Herdbook\HerdFiles exists, it
    ''' marks the first herd as Herdbook, reads the saved size and asks whether to use the folder.
    ''' Yes loads the size, location list and herd list from there; No leaves temp as no for
    ''' diracept. Any exception shows a permissions message.
    ''' </summary>
    Private Sub Checkforfiles()
        'Check to see if files are contained in folder otherwise make another directory
        temp = "yes"
        Try
            If My.Computer.FileSystem.DirectoryExists(Custdir) Then
                If My.Computer.FileSystem.DirectoryExists(Custdir & "\Herdbook\HerdFiles") Then
                    herdexits = "true"
                    FLocat(1) = "Herdbook"
                    My.Settings.Herdone = FLocat(1)
                    My.Settings.Save()
                    getherdsizefile()
                    tempnum = MessageBox.Show("Your Directory is now set to your HerdBook folder-you may now Exit or to Add additional Herds-Set Herd size and click 'Form files'-(4 herds max)---Use this Directory?", "Is A HerdBooks Directory", MessageBoxButtons.YesNo, MessageBoxIcon.Information) 'Set Herd books function is dir is set
                    If tempnum = 6 Then ' Yes i.e. If this is a HerdBooks Directory
                        PresentDir = Custdir
                        ' PresentDir is set first so this getherdsizefile call reads from the
                        ' chosen folder rather than the stored one.
                        getherdsizefile()
                        getlocationfile()
                        getherds()
                        Exit Sub
                    Else
                        temp = "no"
                        Exit Sub
                    End If
                End If
            ElseIf accept = "yes" Then
                Exit Sub
            End If
        Catch ex As Exception
            MessageBox.Show("Unable to access Folder information. Search for Herd Books.exe on your computer. When found select open folder that it is located in. Right click Herd Books.exe,select properties,select security tab, and reset settings to full trust Or as high as possible.")
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Prompts for a new herd name and puts it in the first free slot from 2 to 4, setting Locat to
    ''' Herdbook\name and saving the matching setting. HBDR is left empty, which herdfilesbtn_Click
    ''' reads as failure, for any of these: a name equal to one of the first three, an empty answer
    ''' (also what a cancelled InputBox returns), a name of 15 or more characters, or no free slot.
    ''' </summary>
    Private Sub Newherd()
        'to make more than one herd directory saved in My.Settings.Herdx and to FLocat() Array
        HBDR = ""
        HBDR = InputBox("Enter short Name for New Herd (less than 15 characters please)")

        ' getherds refreshes FLocat from Herds.kd so the duplicate and free-slot checks use
        ' current names.
        getherds()
        If HBDR = FLocat(1) Or HBDR = FLocat(2) Or HBDR = FLocat(3) Then
            MessageBox.Show("That name has been used---Try another")
            HBDR = ""
        ElseIf HBDR = "" Then
            Exit Sub
        ElseIf (Len(HBDR) > 14) Then
            MessageBox.Show("Please choose a shorter name, less than 15 characters and try again")
            HBDR = ""
        Else
            If FLocat(2) = "none" Then
                FLocat(2) = HBDR
                Locat = "Herdbook\" & HBDR
                My.Settings.Herdtwo = HBDR
                My.Settings.Save()
            ElseIf FLocat(3) = "none" Then
                FLocat(3) = HBDR
                Locat = "Herdbook\" & HBDR
                My.Settings.Herdthree = HBDR
                My.Settings.Save()
            ElseIf FLocat(4) = "none" Then
                FLocat(4) = HBDR
                Locat = "Herdbook\" & HBDR
                My.Settings.Herdfour = HBDR
                My.Settings.Save()
            ElseIf FLocat(4) <> "none" Then
                MessageBox.Show("You cannot Enter anymore herds --4 is the limit")
                HBDR = ""
            End If
        End If

    End Sub

    ''' <summary>
    ''' Brings FLocat and the herd settings into line with Custdir\Herdbook\Herds.kd. Without the
    ''' file, it creates the file from the settings; otherwise it reads the file into FLocat and the
    ''' settings, using the same layout as getherds and saveherds.
    ''' </summary>
    Private Sub getlocationfile()
        ' reads the Herds.kd file to place the location of herds to be used.
        If Not My.Computer.FileSystem.FileExists(Custdir & "\Herdbook\Herds.kd") Then 'save herd locations sets up MytagLive files
            FLocat(1) = My.Settings.Herdone
            FLocat(2) = My.Settings.Herdtwo
            FLocat(3) = My.Settings.Herdthree
            FLocat(4) = My.Settings.Herdfour
            filenum = FreeFile()
            FileOpen(filenum, Custdir & "\Herdbook\Herds.kd", OpenMode.Binary)
            count = 0
            For x = 1 To 4
                line = count + 1
                temp = FLocat(x)
                ' Each name is padded to 15 characters; a longer name would give New String a
                ' negative count and throw.
                temp = temp & New String(CChar(" "), 15 - Len(FLocat(x)))
                FilePut(filenum, temp, line)
                count = count + 15
            Next
            FileClose(filenum)
        ElseIf My.Computer.FileSystem.FileExists(Custdir & "\Herdbook\Herds.kd") Then
            filenum = FreeFile()
            FileOpen(filenum, Custdir & "\Herdbook\Herds.kd", OpenMode.Binary)
            count = 0
            For x = 1 To 4
                line = count + 1
                temp = New String(CChar(" "), 15)
                FileGet(filenum, temp, line)
                FLocat(x) = temp.Trim
                count = count + 15
            Next
            My.Settings.Herdone = FLocat(1)
            My.Settings.Herdtwo = FLocat(2)
            My.Settings.Herdthree = FLocat(3)
            My.Settings.Herdfour = FLocat(4)
            My.Settings.Save()

            FileClose(filenum)
        End If
    End Sub
    ''' <summary>
    ''' Writes the four herd names from the settings into My.Settings.UserDir\Herdbook\Herds.kd,
    ''' each padded to 15 characters at positions 1, 16, 31 and 46. It writes under UserDir rather
    ''' than Custdir, so getherds reads the result back only when the two name the same folder.
    ''' </summary>
    Private Sub saveherds()
        ' to make directory to save location in to read in each time the program is started.
        FLocat(1) = My.Settings.Herdone
        FLocat(2) = My.Settings.Herdtwo
        FLocat(3) = My.Settings.Herdthree
        FLocat(4) = My.Settings.Herdfour

        Try
            filenum = FreeFile()
            FileOpen(filenum, My.Settings.UserDir & "\Herdbook\Herds.kd", OpenMode.Binary)
            count = 0
            For x = 1 To 4
                line = count + 1
                temp = FLocat(x)
                temp = temp & New String(CChar(" "), 15 - Len(FLocat(x)))
                FilePut(filenum, temp, line)
                count = count + 15
            Next
            FileClose(filenum)
        Catch ex As Exception
            FileClose(filenum)
            ' x in the message is the slot being written when the failure happened.
            MessageBox.Show("Error saving Herds --please inform Sam x = " & x)
        End Try
    End Sub
    ''' <summary>
    ''' If diracept changed the directory, Yes (6) ends the whole application; otherwise, or on No,
    ''' only this form closes.
    ''' </summary>
    Private Sub doneexit()
        If dirchanged = "yes" Then
            tempnum = MessageBox.Show("In order for a Directory change to take effect you must Exit and Restart Herdbooks--Close Program?", "Exit Herd Books", MessageBoxButtons.YesNo)
            If tempnum = 6 Then Application.Exit()
        End If
        Me.Close()
    End Sub
    ''' <summary>
    ''' Forms HBExtra.kd in the current herd's HerdFiles folder. Each slot i holds ten 16-character
    ''' fields starting with #, 160 bytes at position i * 160 + 1; slot 3 starts at 481. Slots run
    ''' from z to My.Settings.Herdsize.
    ''' </summary>
    Private Sub extracowdata()
        Try
            ' creates folder with extra blanks if resizing filesize - keeps other data for later inspection and preserved in case of error.
            Fldir = Custdir & "\" & Locat & "\HerdFiles"
            Dim z As Integer = 0
            Dim fnum As Integer
            ' On enlargement only slots after oldsz are written, but a missing file is always
            ' formed from slot 0 so it has no gap.
            If Resizefiles = "yes" Then z = oldsz + 1
            fnum = FreeFile()
            If System.IO.File.Exists(Fldir & "\HBExtra.kd") = False Then z = 0
            FileOpen(fnum, Fldir & "\HBExtra.kd", OpenMode.Binary)
            For i = z To My.Settings.Herdsize
                count = 0
                For k = 1 To 10
                    temp = "#"
                    temp = temp & New String(CChar(" "), 16 - Len(temp))
                    line = i * 160 + count + 1
                    FilePut(fnum, temp, line)
                    count = count + 16
                Next
            Next
            FileClose(fnum)
        Catch ex As Exception
            MessageBox.Show("Your computer did not allow Extra Cow file to be formed")
            FileClose()
        End Try
    End Sub

    ''' <summary>
    ''' Forms the files for a herd. Until a size has been accepted (Hdszset), it first offers the
    ''' size panel and returns. When a Herdbook folder already exists, the click adds a herd through
    ''' Newherd; otherwise it sets up the first herd in Herdbook. OK forms the files and saves the
    ''' herd names; Cancel closes the form.
    ''' </summary>
    Private Sub herdfilesbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles herdfilesbtn.Click
        'form files either here or connect to Cattle as well as getting extra files  and Cow# and save 
        'herd file location and lists.
        ' adds new herds - initial set up is - resizefile size it files need bigger

        If FLocat(1) = "Herdbook" Then searchbtn.Enabled = False
        If Not Hdszset Then
            tempnum = MessageBox.Show("Do you wish to change your herd size setting from " & My.Settings.Herdsize & " records to something else?", "Change Herdsize", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If tempnum = 6 Then ' yes 
                Herdsztxbx.Enabled = True
                Oldyrstxbx.Enabled = True
                Herdsizepnl.Visible = True
                Herdsizepnl.BringToFront()
                Exit Sub
            End If
        End If

        ' An existing Custdir\HerdBook folder means the first herd exists, so this click creates
        ' an additional herd.
        If My.Computer.FileSystem.DirectoryExists(Custdir & "\HerdBook") Then FLocat(1) = "Herdbook"
        If FLocat(1) = "Herdbook" Then
            getherds()
            Newherd()
            ' Newherd leaves HBDR empty on any rejection, so nothing is formed.
            If HBDR = "" Then MessageBox.Show("click " & herdfilesbtn.Text & " to try again") : Exit Sub
        Else
            FLocat(1) = "Herdbook"
            My.Settings.Herdone = FLocat(1)
            My.Settings.Save()
            Locat = "Herdbook"
            HBDR = "Herdbook"
        End If
        ' Button2 makes Cancel the default answer.
        tempnum = MessageBox.Show("Create files for recording Cattle to in " & Custdir & "\" & Locat & " ?", "Form Files", MessageBoxButtons.OKCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)
        If tempnum = 1 Then
            FormHBfiles()
            saveherds()
            searchbtn.Enabled = True
        Else
            MessageBox.Show("Note most forms require files to be formed to access them --. If you want to record Cattle, Click Tools-Create or Find your Herd to return here.")
            temp = "NO Files"
            Me.Close()
            Exit Sub
        End If

        ' Once a fourth herd name is in place, the add button is disabled.
        If FLocat(4) <> "none" Then
            herdfilesbtn.Text = "Can't add more herds"
            herdfilesbtn.Enabled = False
            ToolTip1.SetToolTip(herdfilesbtn, "You have created all the herds allowed--(4)")
            searchbtn.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Forms the fixed-length record files of the herd in Locat, or extends them on enlargement:
    ''' HBcowdir.kd, HBCows.kd, Tree.kd, HBcalffile.kd and, through extracowdata, HBExtra.kd. Slots
    ''' zi to My.Settings.Herdsize are written, so a new herd gets Herdsize + 1 slots numbered from
    ''' 0. Each slot is padded text whose first field starts with #, at a fixed stride so positions
    ''' can be computed. Afterwards it stores the size through saveherdsize and updates the add-herd
    ''' button and messages.
    ''' </summary>
    Private Sub FormHBfiles()
        ' to make files a known size and keep from conflicting with other locations in file.  in a "Herdname8 Folder
        Dim zi As Integer

        Dim FK As Integer
        Dim ci As Integer
        Dim svnm As Integer
        Dim tcn As Integer
        Dim cfn As Integer

        ' vr is True only when My.Settings.pgrmid equals My.Settings.userid followed by Chr(174)
        ' and KD; it decides whether closing lines are added to HBCows.kd.
        If My.Settings.pgrmid = My.Settings.userid & Chr(174) & "KD" Then vr = True
        ' zi is the first slot written: 0 for a new herd, oldsz + 1 when enlarging. Slots below zi,
        ' and the data in them, are not touched in any of the files.
        zi = 0
        ' savedirfile writes the current UserDir out before any file is formed.
        savedirfile()
        If Resizefiles = "yes" Then zi = oldsz + 1 'set up to increase number of records but ot have to dump all the rest of the file records into a input file
        Fldir = Custdir & "\" & Locat & "\HerdFiles"
        Try
            ProgressBar1.Visible = True
            ' The bar advances one step per slot and is reset to 0 for each file.
            ProgressBar1.Maximum = My.Settings.Herdsize + 1
            ' make directories if they don't already exist
            FileClose() ' close all open file
            ' The folder set is created only for a Locat that does not exist yet; an existing herd
            ' folder is reused as it is.
            If Not My.Computer.FileSystem.DirectoryExists(Custdir & "\" & Locat) Then
                My.Computer.FileSystem.CreateDirectory(Custdir & "\" & Locat)
                My.Computer.FileSystem.CreateDirectory(Custdir & "\" & Locat & "\CowPhotos")
                My.Computer.FileSystem.CreateDirectory(Custdir & "\" & Locat & "\Pastures")
                My.Computer.FileSystem.CreateDirectory(Custdir & "\" & Locat & "\Weights")
                My.Computer.FileSystem.CreateDirectory(Custdir & "\" & Locat & "\HerdFiles")
                My.Computer.FileSystem.CreateDirectory(Custdir & "\" & Locat & "\Lists")
                ' Only the first herd gets NoteBook; any other herd makes Mainpage's
                ' ToolStripherds item visible instead.
                If Locat = "Herdbook" Then My.Computer.FileSystem.CreateDirectory(Custdir & "\" & Locat & "\NoteBook") Else Mainpage.ToolStripherds.Visible = True
            End If
            ' make "Cow directory file - LRMPART"
            ProgressBar1.Value = 0
            ' HBcowdir.kd holds 4 fields of 16 bytes, 64 bytes per slot at position i * 64 + 1;
            ' the fields of slot 3 start at 193, 209, 225 and 241. Only the first field gets #.
            FK = FreeFile()
            FileOpen(FK, Fldir & "\HBcowdir.kd", OpenMode.Binary)
            For i = zi To My.Settings.Herdsize
                count = 0
                For x = 1 To 4
                    If x = 1 Then temp = "#" Else temp = " "
                    temp = temp & New String(CChar(" "), 16 - Len(temp))
                    line = i * 64 + count + 1
                    FilePut(FK, temp, line)
                    count = count + 16
                Next
                ProgressBar1.Value += 1
            Next
            FileClose(FK)

            ProgressBar1.Value = 0
            ' make the COW info file #1
            ci = FreeFile()
            FileOpen(ci, Fldir & "\HBCows.kd", OpenMode.Binary)
            For i = zi To My.Settings.Herdsize
                count = 0
                For x = 1 To 26
                    If x = 1 Then temp = "#" Else temp = ""
                    temp = temp & New String(CChar(" "), cw(x) - Len(temp))
                    line = i * 522 + count + 1
                    FilePut(ci, temp, line)
                    count = count + cw(x)
                Next
                ProgressBar1.Value += 1
            Next
            If vr Then
                'This puts 2 ending lines in the file - the bottom line is not erased by the resizing
                count = 0
                For x = 1 To 26
                    If x = 1 Then temp = Chr(149) Else temp = ""
                    If x = 26 Then temp = Chr(149)
                    ' The position is (Herdsize + 2) * 522 - 14; for Herdsize 100 that is 53230,
                    ' beyond the last slot, which ends at 101 * 522 = 52722.
                    line = (My.Settings.Herdsize + 2) * 522 - 14
                    temp = temp & New String(CChar(" "), cw(x) - Len(temp))
                    FilePut(ci, temp, line)
                    count = count + cw(x)
                Next
            End If
            FileClose()

            ProgressBar1.Value = 0
            ' make the tree file - TREEPART
            svnm = FreeFile()
            FileOpen(svnm, Fldir & "\Tree.kd", OpenMode.Binary)
            For i = zi To My.Settings.Herdsize
                count = 0
                For tcn = 1 To 24
                    temp = "#"
                    temp = temp & New String(CChar(" "), 16 - Len(temp))
                    line = i * 384 + count + 1
                    FilePut(svnm, temp, line)
                    count = count + 16
                Next
                ProgressBar1.Value += 1
            Next
            FileClose(svnm)


            ProgressBar1.Value = 0
            'calf file =  to make long file as size will need to vary by each file and use of insert line
            cfn = FreeFile()
            FileOpen(cfn, Fldir & "\HBcalffile.kd", OpenMode.Binary)
            For i = zi To My.Settings.Herdsize
                For j = 0 To 13
                    count = 0
                    For x = 1 To 24
                        If x = 1 Then temp = "#" Else temp = " "
                        line = i * 7140 + j * 510 + count + 1
                        temp = temp & New String(CChar(" "), cf(x) - Len(temp))
                        FilePut(cfn, temp, line)
                        count = count + cf(x)
                    Next
                Next
                ProgressBar1.Value += 1
            Next
            FileClose(cfn)
            ' extracowdata rebuilds Fldir from Custdir and Locat and uses the same Resizefiles
            ' rule for its first slot.
            extracowdata()

            ProgressBar1.Visible = False
            If Resizefiles = "yes" Then MessageBox.Show("Your number of record spaces has increased form " & oldsz & " to " & My.Settings.Herdsize)
            If Resizefiles <> "yes" Then MessageBox.Show("Herd Book files formed and is ready to accept Cows--Please Exit this form--click Cow# box to activate files", "Files Formed")
            ' saveherdsize writes hrdsz to FileSize.kd in Fldir, so the next load or enlargement
            ' finds this record count.
            saveherdsize()
            If My.Settings.Herdfour = "none" And My.Settings.Herdtwo <> "none" Then MessageBox.Show("If you wish to add another Herd--click the Form Herd files button")
        Catch ex As Exception
            MessageBox.Show("Your computer did not allow some or any  Folders or files to be formed at this location--you may use tools to try another. (Store files With Program) OR  Search for Herd Books.exe on your computer. When found select open folder that it is located in. Right click Herd Books.exe,select properties,select security tab, and reset settings to full trust Or as high as possible.)" & ex.Message)

            FileClose()
        End Try

        ' These steps run after the Try whether or not forming succeeded.
        Herdsizepnl.Visible = False

        If My.Settings.Herdtwo = "none" Then herdfilesbtn.Enabled = False
        If My.Settings.Herdtwo = "none" Then herdfilesbtn.BackColor = Color.Gray
        If My.Settings.Herdtwo <> "none" Then MessageBox.Show("Upon returning to the main page please click Tools > Tagging system then Multiple Herds Tagging to set & save your preferences")
        If My.Settings.Herdtwo = "none" Then MessageBox.Show("Upon returning to the main page please click Tools > Tagging system to set & save how you tag your calves")
        ' Hdszset is cleared so the next herd asks about size again.
        Hdszset = False
        ' Backupdate is set only for a full formation from slot 0, not for an enlargement.
        If zi = 0 Then My.Settings.Backupdate = Date.Today : My.Settings.Save()
    End Sub
    ''' <summary>
    ''' Writes hrdsz(1) to hrdsz(3) into Fldir\FileSize.kd as three 10-character fields at positions
    ''' 1, 11 and 21, the layout getherdsizefile and getherdsz read. Without the Fldir folder
    ''' nothing is written, and the user is told that forming files will save it.
    ''' </summary>
    Private Sub saveherdsize()
        ' routine is to store his size data in a file that is not erased if program updated.
        ' 3 this writes the  file size for new files - keeps from custimizing fiels data to dwindle.
        If My.Computer.FileSystem.DirectoryExists(Fldir) Then
            Try
                filenum = FreeFile()
                count = 0
                line = 0
                FileOpen(filenum, Fldir & "\FileSize.kd", OpenMode.Binary)
                For x = 1 To 3
                    line = count + 1
                    temp = hrdsz(x)
                    temp = temp & New String(CChar(" "), 10 - Len(temp))
                    FilePut(filenum, temp, line)
                    count = count + 10
                Next
                FileClose()
            Catch ex As Exception
                MessageBox.Show("File size not saved to backup file but is set for use until program is updated with higher Version" & ex.Message)
                FileClose()
            End Try
        Else 'Fldir saves new location increased length file size
            MessageBox.Show("Will save herdsize if you 'Form Herd Files' before exiting this page")
        End If
    End Sub
    ''' <summary>
    ''' Saves My.Settings.UserDir, padded to 300 characters, at position 1 of
    ''' Dirhere\LRMRYY7\Custdir.kd, the record readfile reads on the next load. It writes only when
    ''' Dirhere contains C:\ or starts with a slash and already has an LRMRYY7 folder. Dirhere is
    ''' assigned only in readfile; before that it is Nothing, and the call ends in the Catch
    ''' message.
    ''' </summary>
    Private Sub savedirfile()
        'saves chosen by Browse?
        Dim fnum As Integer
        Try
            If Not (Dirhere.Contains("C:\") Or Dirhere.StartsWith("/")) Then Exit Sub 'check to see if folders are set on the C drive
            If Not My.Computer.FileSystem.DirectoryExists(Dirhere & "\LRMRYY7") Then Exit Sub
            fnum = FreeFile()
            FileOpen(fnum, Dirhere & "\LRMRYY7\Custdir.kd", OpenMode.Binary)
            temp = My.Settings.UserDir
            temp = temp & New String(CChar(" "), 300 - Len(temp))
            FilePut(fnum, temp, 1)

            FileClose()
        Catch ex As Exception
            MessageBox.Show("Unable to save Aux file for Directory Herd Books will work until updated or reinstalled Then reset Dir" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens browsing at the user's Documents folder.
    ''' </summary>
    Private Sub searchbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles searchbtn.Click
        'find needs to do (in order)1.  directroy file chosen AND 2-formBT -choosing directory to save form.
        FolderBrowserDialog1.SelectedPath = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        Here()
    End Sub

    ''' <summary>
    ''' Lets the user pick a folder, treats a pick with Herdbook in its path as its parent, and has
    ''' diracept confirm it. If the chosen folder and the UserDir diracept left hold
    ''' Herdbook\HerdFiles, the add-herd button is enabled and the herd list is loaded.
    ''' </summary>
    Private Sub Here()

        MessageBox.Show("Recomend to select your 'Documents' as t location for your Herd files.  To use Documents just click 'Ok' to the Browse for Folder dialog--Documents will be highlighted.")
        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Custdir = FolderBrowserDialog1.SelectedPath.ToString
            ' Picking the Herdbook folder moves up one level, so Custdir names the folder above
            ' Herdbook.
            If Custdir.Contains("Herdbook") Then Custdir = My.Computer.FileSystem.GetDirectoryInfo(Custdir).Parent.FullName
            diracept()
            If Custdir.Contains(":\") Or Custdir.Contains(":/") Or Custdir.StartsWith("/") Then
                ' Trailing separators are cut so the joined Herdbook path matches the exact strings
                ' GetDirectories returns.
                Custdir = Custdir.TrimEnd("\")
                Custdir = Custdir.TrimEnd("/")
                If My.Computer.FileSystem.GetDirectories(Custdir).Contains(IO.Path.Combine(Custdir, "Herdbook")) Then
                    ' After diracept, the stored UserDir replaces Custdir, so the HerdFiles check
                    ' uses the folder actually saved, or the old one if the user cancelled.
                    Custdir = My.Settings.UserDir
                    Custdir = Custdir.TrimEnd("\")
                    Custdir = Custdir.TrimEnd("/")
                    If My.Computer.FileSystem.GetDirectories(Custdir & "\Herdbook").Contains(IO.Path.Combine(Custdir, "Herdbook", "HerdFiles")) Then
                        herdfilesbtn.Enabled = True
                        herdfilesbtn.BackColor = Color.DarkGreen
                        herdfilesbtn.Text = "Add another Herd"
                        ToolTip1.SetToolTip(herdfilesbtn, "Click to create an additional herd")
                        Userdirtxbx.Text = "You Dir is now set--  Herdfiles found in-- " & Custdir & " --If correct you may now Exit Or add a New Herd."
                        Userdirtxbx.ForeColor = Color.Red
                        My.Settings.Save()

                        getherds()
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The button is brought to the front only while the size panel is hidden, so it does not cover
    ''' the panel.
    ''' </summary>
    Private Sub Herdsizebtn_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Herdsizebtn.MouseEnter
        If Herdsizepnl.Visible = False Then Herdsizebtn.BringToFront()

    End Sub

    ''' <summary>
    ''' Opens the size panel filled from hrdsz; Val gives 0 for non-numeric text, so only a negative
    ''' count skips the fill. The resetHz text set here is what resetHz_Click checks to start an
    ''' enlargement.
    ''' </summary>
    Private Sub Herdsizebtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Herdsizebtn.Click
        'set herdsize

        If (Val(hrdsz(3)) >= 0) Then
            Herdsztxbx.Text = hrdsz(1)
            Oldyrstxbx.Text = hrdsz(2)
            Fileszlbl.Text = hrdsz(3)
        End If
        Herdsizepnl.Visible = True
        Herdsizepnl.BringToFront()
        resetHz.Text = "Increase # of Records"

    End Sub

    ''' <summary>
    ''' Clicking a box empties it for new input; the TextChanged that follows does not recalculate,
    ''' because Val of an empty string is 0.
    ''' </summary>
    Private Sub Herdsztxbx_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Herdsztxbx.MouseClick
        Herdsztxbx.Text = ""
    End Sub

    ''' <summary>
    ''' Recalculates only when the head count is positive and the year is after 1950.
    ''' </summary>
    Private Sub Herdsztxbx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Herdsztxbx.TextChanged
        If Val(Herdsztxbx.Text) > 0 And Val(Oldyrstxbx.Text) > 1950 Then calcafilesize()
    End Sub

    Private Sub Oldyrstxbx_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Oldyrstxbx.MouseClick
        Oldyrstxbx.Text = ""
    End Sub

    Private Sub Oldyrstxbx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Oldyrstxbx.TextChanged
        If Val(Herdsztxbx.Text) > 0 And Val(Oldyrstxbx.Text) > 1950 Then calcafilesize()

    End Sub
    ''' <summary>
    ''' Estimates the record count from head count and oldest year. herdadd is head count times 0.17
    ''' times 25, plus the head count; when the oldest year is more than 6 years back, 12% of the
    ''' head count is added for each year beyond 6. Example: 100 head with the oldest year 10 years
    ''' back gives yrsxtra = 4 * 12 = 48 and herdadd = 425 + 100 = 525, so CalcFS = CInt(57.3) * 10
    ''' = 570.
    ''' </summary>
    Private Sub calcafilesize()
        'to calc file size takes input and calculates growth based on 17% replacement  and 12% death rate
        ' set at 25 year life
        Dim yrsxtra As Integer
        Dim herdadd As Integer
        Dim CalcFS As Integer
        Dim olddate As Integer
        Dim strdate As String
        ' Empty or non-numeric boxes give Val 0 and leave the label as it is. Text that Val
        ' accepts but CInt rejects is reported by the Catch, which resets the boxes.
        If Val(Herdsztxbx.Text) = 0 Then Exit Sub
        If Val(Oldyrstxbx.Text) = 0 Then Exit Sub
        strdate = Date.Today.Year.ToString
        Try
            herdsize = CInt(Herdsztxbx.Text)
            olddate = CInt(Oldyrstxbx.Text)
            If CInt(strdate) - olddate > 6 Then yrsxtra = (CInt(strdate) - (olddate + 6)) * (herdsize * 0.12)

            herdadd = herdsize * 0.17 * 25 + herdsize
            ' Dividing by 10, rounding with CInt and multiplying back gives the nearest multiple
            ' of 10.
            CalcFS = CInt((yrsxtra + herdadd) / 10) * 10
            Fileszlbl.Text = CalcFS
            hrdsz(1) = herdsize
            hrdsz(2) = olddate
            ' hrdsz is updated even when the result is over 5000; Hszaccptbtn_Click caps filesize
            ' at 5000 when the count is accepted.
            hrdsz(3) = CalcFS
            ' Setting Herdsztxbx to 0 fires TextChanged, whose Val check then skips the
            ' recalculation.
            If CalcFS > 5000 Then MessageBox.Show("the maximum records# has been set at 5000--Please try again") : Herdsztxbx.Text = "0" : Oldyrstxbx.Text = strdate : Exit Sub
        Catch ex As Exception
            MessageBox.Show("Please enter whole numbers for herd size and year--Please try again") : Herdsztxbx.Text = "0" : Oldyrstxbx.Text = strdate
        End Try
    End Sub

    ''' <summary>
    ''' Accepts the count in Fileszlbl, capped at 5000, as My.Settings.Herdsize and hrdsz(3), stores
    ''' the head count as Numhead and sets Hdszset. During an enlargement it keeps the panel open
    ''' and changes resetHz's text away from Increase # of Records, so the next resetHz click takes
    ''' the Resizefiles branch.
    ''' </summary>
    Private Sub Hszaccptbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Hszaccptbtn.Click

        filesize = CInt(Fileszlbl.Text)
        If filesize > 5000 Then filesize = 5000
        My.Settings.Herdsize = filesize
        hrdsz(3) = filesize
        ' herdsize is the head count from the last calcafilesize run, not from the label.
        My.Settings.Numhead = herdsize
        My.Settings.Save()
        MessageBox.Show("Will form record spaces for " & filesize & " Cows when Herdfiles formed")
        curenttherdszlbl.Text = "HerdBook size is " & filesize & " records"
        Herdsizepnl.Visible = False
        Hdszset = True
        If herdfilesbtn.Text = "Add another Herd" And Resizefiles = "no" Then MessageBox.Show("Click 'Add another Herd' to continue")

        If Resizefiles = "yes" Then
            resetHz.Text = "Click to continue"
            Herdsizepnl.Visible = True
        End If
    End Sub

    Private Sub hdszclosebtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hdszclosebtn.Click
        Herdsizepnl.Visible = False
    End Sub

    ''' <summary>
    ''' Drives enlargement in two stages keyed on its own text and on Resizefiles. In the first
    ''' stage, with the text Increase # of Records, two confirmations lead to the herd list and a
    ''' blank button text; picking a herd runs getherdsz, which sets oldsz and Resizefiles. In the
    ''' second stage, after a new size is accepted, the new filesize must exceed oldsz. Cancel
    ''' restores the previous size, and OK forms slots oldsz + 1 up to the new size.
    ''' </summary>
    Private Sub resetHz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles resetHz.Click
        ' this form files where there is no data to increase files to a larger size.
        ' 1 control herdsize keep it below 5000
        ' 2.1 record the present size

        If resetHz.Text = "Increase # of Records" Then
            tempnum = MessageBox.Show("Before increasing the number of records please exit and Backup your herd files if you have not done so...Exit to do Backup?", "Increase #of Files", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            ' 6 is Yes: the user chose to back up first.
            If tempnum = 6 Then Exit Sub
            tempnum = MessageBox.Show("Use this only when your files are full and will not accept any more Cows. Do you need More Room in your files for Cows?", "Increase #of Files", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

            ' 7 is No.
            If tempnum = 7 Then Exit Sub
            getherds()
            hrdslstbx.Visible = True
            hrdslstbx.BringToFront()
            hrdlbl.Visible = True
            MessageBox.Show("Select Herd to resize")
            ' The blank text keeps a click from repeating this stage until Hszaccptbtn_Click or
            ' getherdsz sets it again.
            resetHz.Text = ""
        ElseIf Resizefiles = "yes" Then ' works only if 1 records in main file are with actual cowdata
            If filesize <= oldsz Then MessageBox.Show("You have not increased the number of records--try again") : Exit Sub
            tempnum = MessageBox.Show("Your current files will not be overwritten, Create new files from " & oldsz & " to " & filesize & " now?", "Increase Herd Size", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
            ' 2 is Cancel: the size from load goes back into the settings, hrdsz and the label,
            ' and the sequence starts over.
            If tempnum = 2 Then
                My.Settings.Herdsize = holdherdsize
                My.Settings.Save()
                hrdsz(3) = holdherdsize.ToString
                filesize = oldsz
                Resizefiles = "no"
                curenttherdszlbl.Text = "HerdBook size is " & holdherdsize & " records"
                resetHz.Text = "Increase # of Records"
            Else
                Herdsztxbx.Enabled = True
                Oldyrstxbx.Enabled = True
                herdfilesbtn.Enabled = True
                Resizefiles = "yes"
                Hszaccptbtn.Enabled = True
                ' Resizefiles must be "yes" here so FormHBfiles and extracowdata start after oldsz
                ' instead of slot 0.
                FormHBfiles()

                ' After forming, the button text and flag return to their starting state for the
                ' next enlargement.
                resetHz.Text = "Increase # of Records"
                Resizefiles = "no"
            End If

        End If
    End Sub

    ''' <summary>
    ''' Maps the picked list row to a herd folder in Locat: row 0 gives a backslash plus the first
    ''' herd name, and rows 1 to 3 give \Herdbook\ plus that name. Locat starts with a separator
    ''' here because getherdsz appends it directly to Custdir. A none row is refused and the list is
    ''' shown again.
    ''' </summary>
    Private Sub hrdslstbx_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hrdslstbx.SelectedIndexChanged
        Dim strnum As String = ""
        If hrdslstbx.SelectedIndex = 0 Then strnum = "\" & My.Settings.Herdone : hrdlbl.Text = My.Settings.Herdone
        If hrdslstbx.SelectedIndex = 1 Then strnum = "\Herdbook\" & My.Settings.Herdtwo : hrdlbl.Text = My.Settings.Herdtwo
        If hrdslstbx.SelectedIndex = 2 Then strnum = "\Herdbook\" & My.Settings.Herdthree : hrdlbl.Text = My.Settings.Herdthree
        If hrdslstbx.SelectedIndex = 3 Then strnum = "\Herdbook\" & My.Settings.Herdfour : hrdlbl.Text = My.Settings.Herdfour
        hrdslstbx.Visible = False
        Locat = strnum
        hrdlbl.Visible = True
        If hrdlbl.Text.Contains("none") Then MessageBox.Show("none is a place holder not a herd name") : hrdslstbx.Visible = True : Exit Sub
        getherdsz()
        hrdslstbx.Visible = False
        If Resizefiles <> "yes" Then MessageBox.Show("Enter new Numbers to change your Herd size---Then click the OK/Save button")

    End Sub

    ''' <summary>
    ''' Reads the chosen herd's FileSize.kd, three 10-character fields at positions 1, 11 and 21. A
    ''' record count of at least 1 loads head count, year and count into the settings and size
    ''' boxes, records the count in oldsz and sets Resizefiles to yes. A missing file, a count below
    ''' 1 or an error leaves Resizefiles unchanged and reports that records cannot be increased.
    ''' </summary>
    Private Sub getherdsz()

        ' get new herd size  from file unless saved in existing form field
        Dim strng(4) As String

        If My.Computer.FileSystem.FileExists(Custdir & Locat & "\HerdFiles\FileSize.kd") Then
            Try
                filenum = FreeFile()
                FileOpen(filenum, Custdir & Locat & "\HerdFiles\FileSize.kd", OpenMode.Binary)
                count = 0

                For x = 1 To 3
                    line = count + 1
                    temp = New String(CChar(" "), 10)
                    FileGet(filenum, temp, line)
                    strng(x) = temp.Trim()
                    count = count + 10
                Next
                If Val(strng(3)) >= 1 Then
                    My.Settings.Herdsize = CInt(strng(3))
                    My.Settings.Numhead = CInt(strng(1))
                    My.Settings.Save()
                    oldsz = My.Settings.Herdsize
                    ' Filling the boxes fires TextChanged, which may recompute Fileszlbl and hrdsz
                    ' from them.
                    Herdsztxbx.Text = strng(1)
                    Oldyrstxbx.Text = strng(2)
                    Fileszlbl.Text = strng(3)
                    Resizefiles = "yes"
                End If
                FileClose(filenum)
            Catch ex As Exception
                FileClose()
                MessageBox.Show("Sorry -Error- unable to increase number of records " & ex.Message)
                resetHz.Text = "Increase # of Records"
            End Try
        End If
        If Resizefiles <> "yes" Then 'restore
            MessageBox.Show("Sorry unable to increase number of records")
            resetHz.Text = "Increase # of Records"
        End If
    End Sub

    ''' <summary>
    ''' helplbl is shown on top and is hidden again by clicking it.
    ''' </summary>
    Private Sub helpbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpbtn.Click
        helplbl.Visible = True
        helplbl.BringToFront()
    End Sub

    Private Sub helplbl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helplbl.Click
        helplbl.Visible = False
    End Sub

    Private Sub firsttimehlp_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles firsttimehlp.MouseDoubleClick
        firsttimehlp.Visible = False
    End Sub

    ''' <summary>
    ''' firsttimehlp can be reopened here and is dismissed by double-clicking it.
    ''' </summary>
    Private Sub Ftmbn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ftmbn.Click
        firsttimehlp.Visible = True
        firsttimehlp.BringToFront()
    End Sub

End Class
