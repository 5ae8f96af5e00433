' Sets up the main form: on load it fixes a base layout, reads herd names, account, premises and
' tag directories from My.Settings into form-level fields, and fills the herd list. It stops the
' load when the herd directory is missing. Otherwise it calls getherdtags, GetNewtags and
' loadrfidlist in that order. ResizeControls scales the form and its top-level controls to the
' screen's working area. The menu handlers show the tag entry panel with a checked tag year, or
' run the account and premises routines.
Partial Public Class CLIA
    Inherits System.Windows.Forms.Form

    Friend WithEvents websitetxbx As System.Windows.Forms.TextBox
    Friend WithEvents Ppremiseslbl As System.Windows.Forms.Label
    Friend WithEvents WebSiteLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents herdsbtn As System.Windows.Forms.Button
    Friend WithEvents Herdlist As System.Windows.Forms.ListBox
    Friend WithEvents herdslbl As System.Windows.Forms.Label
    Friend WithEvents duplicatelst As System.Windows.Forms.ListBox
    Friend WithEvents yrlbl As System.Windows.Forms.Label
    Friend WithEvents yrborntxbx As System.Windows.Forms.TextBox
    Friend WithEvents Gobtn As System.Windows.Forms.Button
    Friend WithEvents checkccias As System.Windows.Forms.Button
    Friend WithEvents testbox As System.Windows.Forms.TextBox
    Friend WithEvents Testbox2 As TextBox
    Friend WithEvents Calfnamelbl As TextBox
    Friend WithEvents BixToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Bixstxtbx As TextBox
    Friend WithEvents Daterangeseltect As GroupBox
    Friend WithEvents Date1lbl As Label
    Friend WithEvents Date2lbl As Label
    Friend WithEvents Datehelplbl As Label
    Friend WithEvents Dategetclvsbtn As Button
    Friend WithEvents RadioDtbtn As RadioButton
    Friend WithEvents DateTimePicker1 As DateTimePicker
    Friend WithEvents RadioYrbtn As RadioButton
    Friend WithEvents Datrngclosebtn As Label
    Friend WithEvents rfidlstbx As ListBox
    Friend WithEvents MinizToolStripMenuItem As ToolStripMenuItem

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Base size is 790 by 580, and the group boxes follow from it: Entertgsgbx becomes 780 by
        ' 530 and Taglistbx 760 by 435. These base values are set before ResizeControls so that it
        ' scales them.
        Me.Height = 580
        Me.Width = 790
        Entertgsgbx.Width = Me.Width - 10
        Taglistbx.Width = Me.Width - 30
        Entertgsgbx.Height = Me.Height - 50
        Taglistbx.Height = Entertgsgbx.Height - 95
        Entertgsgbx.Top = 25
        Entertgsgbx.Left = 0
        Formfilegbx.Width = Entertgsgbx.Width
        Formfilegbx.Height = Entertgsgbx.Height
        Formfilegbx.Top = 25
        Formfilegbx.Left = 0

        ' These fixed bounds are also set before ResizeControls runs.
        starttxt.SetBounds(224, 23, 475, 450)
        cliahelptxt.SetBounds(380, 12, 395, 242)
        duplicatelst.SetBounds(332, 32, 71, 184)
        Daterangeseltect.SetBounds(6, 107, 470, 179)
        StartHelplbl.SetBounds(160, 38, 390, 355)

        Bixstxtbx.Width = 475
        Bixstxtbx.Height = 450

        Taghelptx.Width = 340
        Taghelptx.Height = 360
        ' ResizeControls must run after the base layout, because it multiplies the current sizes
        ' and positions; CenterToParent then recentres the result.
        ResizeControls()
        CenterToParent()
        ' Custdir is checked for existence further down, and the load stops there if it is
        ' missing.
        Custdir = My.Settings.UserDir + "\" + My.Settings.Herdone
        herdslbl.Text = My.Settings.Herdone
        ' The text "none" marks an unused herd slot, so the herd button appears only when a second
        ' herd is set.
        If My.Settings.Herdtwo = "none" Then
        Else
            herdsbtn.Visible = True
        End If

        ' Herdone is always added, and each later slot only when it is not "none", so herds ends
        ' up between 1 and 4.
        Herdlist.Items.Add(My.Settings.Herdone)
        If My.Settings.Herdtwo = "none" Then
        Else
            Herdlist.Items.Add(My.Settings.Herdtwo)
        End If
        If My.Settings.Herdthree = "none" Then
        Else
            Herdlist.Items.Add(My.Settings.Herdthree)
        End If
        If My.Settings.Herdfour = "none" Then
        Else
            Herdlist.Items.Add(My.Settings.Herdfour)
        End If
        herds = Herdlist.Items.Count

        ' Both tables are filled from index 1 upward; index 0 is not assigned here.
        cf(1) = 4 : cf(2) = 15 : cf(3) = 8 : cf(4) = 12
        cf(5) = 25 : cf(6) = 15 : cf(7) = 7 : cf(8) = 6 : cf(9) = 12 : cf(10) = 16 : cf(11) = 50 : cf(12) = 100 : cf(13) = 10
        cf(14) = 10 : cf(15) = 10 : cf(16) = 5 : cf(17) = 5 : cf(18) = 4 : cf(19) = 120
        cf(20) = 4 : cf(21) = 4 : cf(22) = 4 : cf(23) = 8 : cf(24) = 20

        cw(1) = 15 : cw(2) = 4 : cw(3) = 12 : cw(4) = 25 : cw(5) = 15 : cw(6) = 7 : cw(7) = 6
        cw(8) = 12 : cw(9) = 16 : cw(10) = 50 : cw(11) = 100 : cw(12) = 10 : cw(13) = 10
        cw(14) = 5 : cw(15) = 10 : cw(16) = 10 : cw(17) = 15 : cw(18) = 10 : cw(19) = 10 : cw(20) = 10 : cw(21) = 6 : cw(22) = 120
        cw(23) = 4 : cw(24) = 4 : cw(25) = 10 : cw(26) = 20
        ''''''''''''''''''''''''
        account = ""
        ' account gets the settings value here, so the empty assignment just above has no lasting
        ' effect.
        Accountlbl.Text = "Prod.Acnt# " + My.Settings.CLIAaccount
        account = My.Settings.CLIAaccount
        Ppremiseslbl.Text = "ProducerPemises# " + My.Settings.Premises

        SPrem = My.Settings.Premises
        Formfilegbx.Text = "Form File For CLIA"
        CLIAToolTip1.Active = True
        CLIAToolTip1.ShowAlways = True

        duplicatelst.Visible = False
        ' namesequence starts as "double", so the Damname check at the end of the load changes
        ' sortoption only if one of the three loading calls changes namesequence first.
        sortoption = "Tag"
        namesequence = "double"
        cliasequence = "double"
        tgsave(1) = My.Settings.UserDir + "\" + My.Settings.Herdone
        TagYearbox.Text = Date.Today.Year
        yrborntxbx.Text = Date.Today.Year
        TagYearbox.BackColor = Color.CornflowerBlue
        TagYearbox.ForeColor = Color.NavajoWhite
        ' When the herd directory is missing the form closes and the sub exits, so no tag or RFID
        ' data is loaded.
        If My.Computer.FileSystem.DirectoryExists(Custdir) = False Then
            MessageBox.Show("Cannot Continue---Your Directory is not set to any Herd Book Files---See Tools--Set Dir")
            Me.Close()
            Exit Sub
        End If
        ' Slot 1 is rebuilt from UserDir and Herdone; slots 2 to 4 are stored directory settings.
        tgsave(1) = My.Settings.UserDir + "\" + My.Settings.Herdone
        tgsave(2) = My.Settings.tghd2
        tgsave(3) = My.Settings.tghd3
        tgsave(4) = My.Settings.tghd4
        ''''''''''''''''''''''''''
        Tagdir = tgsave(1) ''need this so sort tags has right directory without changing directory

        If herds > 1 Then
            herdsbtn.Visible = True
            herdslbl.Visible = True
            ' holddir must be a valid index below herds, or setting SelectedIndex throws.
            Herdlist.SelectedIndex = My.Settings.holddir
        End If
        ' Tags are loaded in this order: herd tags, then new tags, then the RFID list.
        getherdtags()
        GetNewtags()
        loadrfidlist()
        If namesequence = "Damname" Then
            sortoption = "Date"
        End If
    End Sub 'Form1

    ''' <summary>
    ''' Computes target width and height as the working area minus a proportional margin: 150/1280
    ''' of the width and 100/770 of the height. For example, a 1920 by 1040 area gives 1695 by 905,
    ''' so ratioW = CInt(1695/790*100)/100 = 2.15 and ratioH = CInt(905/580*100)/100 = 1.56.
    ''' </summary>
    Public Sub ResizeControls()
        ratio = 1
        ratioH = 0
        ratioW = 0
        Dim tempHeight As Integer
        Dim tempWidth As Integer

        Dim i As Integer
        Dim x As Integer
        Dim ff As Font

        Dim sizer As Single
        Dim w1, H1 As Integer


        Dim ReducedH As Integer
        Dim ReducedW As Integer
        w1 = My.Computer.Screen.WorkingArea.Width
        H1 = My.Computer.Screen.WorkingArea.Height

        ReducedW = w1 * 150 / 1280
        ReducedH = H1 * 100 / 770


        tempHeight = H1 - ReducedH
        tempWidth = w1 - ReducedW
        tempHeight = H1 - ReducedH
        tempWidth = w1 - ReducedW

        ' Both ratios are rounded to two decimals.
        ratioH = CInt(tempHeight / Me.Height * 100) / 100
        ratioW = CInt(tempWidth / Me.Width * 100) / 100

        ' ratio is the smaller of the two and sets only the font scale; sizes and positions use
        ' ratioW and ratioH separately, so the form's proportions can change.
        If ratioH >= ratioW Then
            ratio = ratioW
        Else
            ratio = ratioH
        End If

        ' if both ratios are < 1, then the screen resolution is smaller than the width and height of the Form.
        ' The most common is 800/600
        If ratio < 1 Then
            ratio = 1                       'set the ratio to 1 and do not resize
        End If

        If ratio = 1 Then
            Exit Sub
        End If
        ' Assigning a Double to the Integer size rounds it; with ratioW 2.15 the width 790 becomes
        ' 1698.
        Me.Width = Me.Width * ratioW
        Me.Height = Me.Height * ratioH
        CenterToParent()
        x = Me.Controls.Count - 1

        ' Only direct children of the form are visited. Each control's size and position are
        ' multiplied by the axis ratios.
        For i = 0 To x
            temp = Me.Controls(i).Name
            Me.Controls(i).Width = Me.Controls(i).Width * ratioW
            Me.Controls(i).Height = Me.Controls(i).Height * ratioH
            Me.Controls(i).Left = Me.Controls(i).Left * ratioW
            Me.Controls(i).Top = Me.Controls(i).Top * ratioH
            ' The font is replaced by Microsoft Sans Serif at the old size times ratio, rounded to
            ' one decimal; 8.25 at 1.56 becomes 12.9.
            sizer = CSng(Me.Controls(i).Font.Size)
            sizer = CInt(sizer * ratio * 10) / 10
            ff = New Font("Microsoft Sans Serif", sizer)
            Me.Controls(i).Font = ff
            ' TextBoxes and ListBoxes also take the colours in fctxcol and fcbkgd.
            If TypeOf Me.Controls(i) Is TextBox Or TypeOf Me.Controls(i) Is ListBox Then
                Me.Controls(i).ForeColor = fctxcol
                Me.Controls(i).BackColor = fcbkgd
            End If

        Next
        ' txtDocument and Taglistbx are scaled by the same ratios here.
        txtDocument.Width = txtDocument.Width * ratioW
        Taglistbx.Width = Taglistbx.Width * ratioW
        txtDocument.Height = txtDocument.Height * ratioH
        Taglistbx.Height = Taglistbx.Height * ratioH

        ' The buttons are re-chained left to right with a scaled 10-pixel gap, so wider buttons do
        ' not overlap; at ratioW 2.15 the gap is 22.
        makefilebtn.Left = Importbtn.Left + Importbtn.Width + CInt(10 * ratioW)
        cliahelpbtn.Left = makefilebtn.Left + makefilebtn.Width + CInt(10 * ratioW)
        WebSiteLabel.Left = cliahelpbtn.Left + cliahelpbtn.Width + CInt(10 * ratioW)
        ' Gobtn's font is one point smaller than the already scaled year text box font.
        Gobtn.Font = New Font("Microsoft Sans Serif", yrborntxbx.Font.Size - 1)

    End Sub

    Private Sub fileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitAToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shows the tag entry panel with only Gettagsbtn enabled and resets sortoption and Herdmatch
    ''' before any tags are fetched.
    ''' </summary>
    Private Sub EnterCLIANumbersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles EnterCLIANumbersToolStripMenuItem.Click
        Entertgsgbx.Visible = True
        Entertgsgbx.BringToFront()
        Gettagsbtn.Enabled = True
        Entertgsgbx.Visible = True
        Entertgsgbx.BringToFront()
        SaveFiles.Enabled = False
        ClearListbtn.Enabled = False
        Add1btn.Enabled = False
        Subtractbtn.Enabled = False
        Fillbtn.Enabled = False
        Enterbtn.Enabled = False
        sortoption = "Tag"
        duplicatelst.Visible = False
        Herdmatch = "no"
        Try
            ' An empty box or the word "Year" falls back to the current year. Any other text that
            ' is not a number disables Gettagsbtn until the menu is used again with a valid year.
            yr = CInt(TagYearbox.Text)
            Gettagsbtn.Enabled = True
        Catch ex As Exception
            If TagYearbox.Text = "" Or TagYearbox.Text = "Year" Then
                yr = Date.Today.Year
                TagYearbox.Text = yr
            Else
                Gettagsbtn.Enabled = False
                MessageBox.Show("The tag year must be a number.")
            End If
        End Try

        ' Pressing Enter on the form clicks Gettagsbtn.
        AcceptButton = Gettagsbtn
        testbox.Clear()
        Testbox2.Clear()
        testbox.Visible = False
        Testbox2.Visible = False
    End Sub

    Private Sub ProducerAccountToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles ProducerAccountToolStripMenuItem.Click
        ' The account is handled before the premises.
        accountnumber()
        Premises()
    End Sub

End Class
