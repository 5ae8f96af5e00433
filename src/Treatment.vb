' Scales the treatment form to the screen and prepares its entry tables and herd list when it
' opens. On load, loading is set, ResizeControls runs, then the field length and column width
' tables are filled, herd names are read from settings, and helper routines fetch tags, treated
' files and medications before loading is cleared. ResizeControls trims the screen's working area,
' compares it with a 1000 by 700 design size, and scales control bounds and fonts by the resulting
' ratios. Menu clicks and mouse events show and hide the help box and herd list, sizing or placing
' them with the same ratio.
Partial Public Class Treatment
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets handlers on this form attach to these controls with Handles clauses.
    ''' </summary>
    Friend WithEvents Doselbl As System.Windows.Forms.Label
    Friend WithEvents dosetxbx As System.Windows.Forms.TextBox
    Friend WithEvents Medhealthlbl As System.Windows.Forms.Label
    Friend WithEvents newhealthtxbx As System.Windows.Forms.TextBox
    Friend WithEvents Edselctallbtn As System.Windows.Forms.Label
    Friend WithEvents GridSortup As System.Windows.Forms.Button
    Friend WithEvents Gridsortdwn As System.Windows.Forms.Button
    Friend WithEvents ToPrintlstbx As System.Windows.Forms.CheckedListBox
    Friend WithEvents updownpln As System.Windows.Forms.Panel
    Friend WithEvents CSVlstbx As System.Windows.Forms.CheckedListBox
    Friend WithEvents Trwaitlbl As System.Windows.Forms.Label
    Friend WithEvents MedsUnselcAllbtn As System.Windows.Forms.Label
    Friend WithEvents EdUnselctallbtn As System.Windows.Forms.Label
    Friend WithEvents Treat_Allbtn As System.Windows.Forms.Button
    Friend WithEvents gridcountlbl As System.Windows.Forms.Label
    Friend WithEvents Treatbx As System.Windows.Forms.ListBox
    Friend WithEvents MedsGrid As System.Windows.Forms.DataGridView
    Friend WithEvents Sourcelst As System.Windows.Forms.ListBox
    Friend WithEvents Malebtn As System.Windows.Forms.Button
    Friend WithEvents Femalebtn As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents selectlbl As System.Windows.Forms.Label
    Friend WithEvents MinimizeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The grid columns are declared out of numeric order, so a column's name does not give its
    ''' position in MedsGrid.
    ''' </summary>
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Every size is computed from the 1000 by 700 starting size, so calling this again gives the
    ''' same layout rather than compounding the scaling.
    ''' </summary>
    Sub ResizeControls()
        '******************************************************************************
        'this sub resets the formwidth on Treatment and then resizes all the controls 
        'so that the layout is always the same
        '******************************************************************************
        Dim Index, cnt, hgt, wth, mbarht, mbarwth As Integer
        Dim scalar As Single
        Dim workingrectangleHGT, workingrectangleWTH As Integer
        '******set to original herd size
        Me.Size = New Size(1000, 700)
        ratio = 1.0
        ratioH = 0
        ratioW = 0
        '******'sets up area control area to a useable size
        workingrectangleWTH = My.Computer.Screen.WorkingArea.Width
        workingrectangleHGT = My.Computer.Screen.WorkingArea.Height
        ' A tenth of each screen dimension is held back. For a 1920 by 1040 working area this
        ' gives 192 and 104, leaving 1728 by 936.
        mbarwth = (workingrectangleWTH * 100) / 1000
        mbarht = (workingrectangleHGT * 100) / 1000
        hgt = workingrectangleHGT - mbarht
        wth = workingrectangleWTH - mbarwth
        '******sets form to size of work area
        Me.MaximumSize = New Size(wth, hgt)
        ' Multiplying by 100, rounding with CInt and dividing by 100 keeps two decimals. 936/700
        ' becomes 1.34, and 1728/1000 becomes 1.73.
        ratioH = CInt((hgt / 700) * 100) / 100
        ratioW = CInt((wth / 1000) * 100) / 100
        Me.Size = Me.MaximumSize
        ' The smaller ratio is used for fonts and general sizing so text fits in both directions.
        ' In the example it is 1.34.
        If ratioH >= ratioW Then
            ratio = ratioW
        Else
            ratio = ratioH
        End If
        ' A zero ratio becomes 1, and a ratio of 1 means no scaling is needed, so loading is
        ' cleared and the sub returns before any control is touched.
        If ratio = 0 Then ratio = 1
        If ratio = 1 Then
            loading = False
            Exit Sub
        End If
        ' With ratioH at 1.34 this gives 1608.
        formwidth = CInt(1200 * ratioH)
        '*****resizes all controls on the form
        cnt = (Me.Controls.Count - 1)
        For Index = 0 To cnt
            Me.Controls.Item(Index).Width = CInt(Me.Controls.Item(Index).Width * ratioW)
            Me.Controls.Item(Index).Height = CInt(Me.Controls.Item(Index).Height * ratioH)
            Me.Controls.Item(Index).Left = CInt(Me.Controls.Item(Index).Left * ratioW)
            Me.Controls.Item(Index).Top = CInt(Me.Controls.Item(Index).Top * ratioH)
            scalar = Me.Controls(Index).Font.Size
            scalar *= ratio
            ' Scaled fonts never drop below 9 points, even on small screens.
            If scalar < 9 Then scalar = 9
            Dim controlscalar As New Font("Microsoft Sans Serif", scalar)
            Me.Controls.Item(Index).Font = controlscalar
            temp = Me.Controls.Item(Index).Name
            If temp = "Sourcelst" Then x = 0
        Next

        ' After the loop, scalar holds the last control's scaled size. It then grows at 65 percent
        ' of the ratio and is clamped to 10 to 12 points for Sourcelst.
        scalar *= ((ratio * 0.65)) ' makes font grow slower
        If scalar < 10 Then scalar = 10
        If scalar > 12 Then scalar = 12
        Dim labelscalar As New Font("Microsoft Sans Serif", scalar)
        Sourcelst.Font = labelscalar
        cnt = (MedsPanel.Controls.Count - 1)
        ' The panel is reset to its design size before its children are scaled.
        MedsPanel.Width = 640
        MedsPanel.Height = 415
        For Index = 0 To cnt
            Dim widratio As Double
            Dim htratio As Double
            ' Both child ratios are capped at 1, so the panel's contents can shrink on small
            ' screens but never grow.
            If ratioW > 1 Then
                widratio = 1
            Else
                widratio = (ratioW)
            End If
            If ratioH > 1 Then
                htratio = 1
            Else
                htratio = (ratioH)
            End If
            MedsPanel.Controls.Item(Index).Width = CInt(MedsPanel.Controls.Item(Index).Width * widratio)
            MedsPanel.Controls.Item(Index).Height = CInt(MedsPanel.Controls.Item(Index).Height * htratio)
            MedsPanel.Controls.Item(Index).Left = CInt(MedsPanel.Controls.Item(Index).Left * widratio)
            MedsPanel.Controls.Item(Index).Top = CInt(MedsPanel.Controls.Item(Index).Top * htratio)
            scalar = MedsPanel.Controls(Index).Font.Size
            scalar *= ratio
            Dim controlscalar As New Font("Microsoft Sans Serif", scalar)
        Next
        ' The grid font comes from the last panel child's scaled size and is clamped to 10 to 12
        ' points.
        If scalar < 10 Then scalar = 10
        If scalar > 12 Then scalar = 12
        MedsGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", scalar)

        If ratio = 0 Then ratio = 1
        loading = False
        ' These record how much larger the form is than MedsPanel.
        mpwd = Me.Width - MedsPanel.Width
        mpht = Me.Height - MedsPanel.Height
        ' The grid fills down to 60 scaled pixels above the form's bottom edge. Its width leaves
        ' room for Sourcelst plus a 150 scaled pixel gap, which is 260 pixels when ratioW is 1.73.
        MedsGrid.Height = Me.Height - MedsGrid.Top - CInt(60 * ratioH)
        MedsGrid.Width = Me.Width - (Sourcelst.Width + CInt(150 * ratioW))
        ' The panel sits 50 scaled pixels in from the form's right edge and 30 scaled pixels below
        ' the form's top.
        MedsPanel.Location = New Point(Me.Width - (MedsPanel.Width + CInt(50 * ratioW)), CInt(Me.Top + (30 * ratioH)))
        Me.CenterToScreen()
        Me.BringToFront()
    End Sub
    Private Sub Treatment_Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) _
                             Handles MyBase.Load
        ' loading stays True during setup. ResizeControls may clear it early, and it is cleared
        ' again at the end of this sub.
        loading = True
        Call ResizeControls()
        '*******establishes lengths for the entry fields
        itmlng(0) = 15 'Id     
        itmlng(1) = 15 'Firstname   
        itmlng(2) = 4 'Aff    
        itmlng(3) = 1 'Solddied 
        itmlng(4) = 30 'Problem
        itmlng(5) = 10 'Temp   
        itmlng(6) = 70 'Notes   
        itmlng(7) = 20 'Medication 
        itmlng(8) = 20 'Dose    
        itmlng(9) = 5 'Purge    
        itmlng(10) = 5 'Warmbath 
        itmlng(11) = 50 'Milk     
        '******field columnwidth 
        cf(1) = 4 'Affected
        cf(2) = 15 'Id
        cf(3) = 8 'Firstname
        cf(4) = 12 'solddied
        cf(5) = 25 'problem
        cf(6) = 15 'temp
        cf(7) = 7 'stg
        cf(8) = 6 'Level
        cf(9) = 12 'Initials
        cf(10) = 16 'moveddate
        cf(11) = 50 'notes
        cf(12) = 100 'Medications
        cf(13) = 10 'Toolfood
        cf(14) = 10
        cf(15) = 10 'purge
        cf(16) = 5
        cf(17) = 5
        cf(18) = 4 'location
        cf(19) = 120 'dose
        cf(20) = 4 'withdraw
        cf(21) = 4 'source
        cf(22) = 4 'Name
        cf(23) = 8 'date
        cf(24) = 20
        '*********parturition
        cw(1) = 15
        cw(2) = 4 'Affect
        cw(3) = 12 'type
        cw(4) = 25 'deadcalf
        cw(5) = 15 'problem
        cw(6) = 7
        cw(7) = 6
        cw(8) = 12 'initials
        cw(9) = 16 'pardate
        cw(10) = 50 'comments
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
        cw(23) = 4 'location
        cw(24) = 10 'withdraw
        cw(25) = 15 'comments
        cw(26) = 15 'Initials
        yr = DateTime.Now.Year
        ' Custdir always points at the first herd's folder under the user directory, whichever
        ' herd is selected later.
        Custdir = My.Settings.UserDir & "\" & My.Settings.Herdone
        herdslbl.Text = My.Settings.Herdone
        ' The first herd is always listed, and each further herd is added only if its setting is
        ' not "none", so herds ranges from 1 to 4.
        If My.Settings.Herdtwo <> "none" Then herdslst.Visible = True
        herdslst.Items.Add(My.Settings.Herdone)
        If My.Settings.Herdtwo <> "none" Then herdslst.Items.Add(My.Settings.Herdtwo)
        If My.Settings.Herdthree <> "none" Then herdslst.Items.Add(My.Settings.Herdthree)
        If My.Settings.Herdfour <> "none" Then herdslst.Items.Add(My.Settings.Herdfour)
        herds = herdslst.Items.Count
        If herds > 1 Then
            HerdsToolStripMenuItem.Visible = True
            herdslbl.Visible = True
            ' The saved holddir must be a valid index into the herds that were actually added.
            herdslst.SelectedIndex = (My.Settings.holddir)
        End If
        ' These helpers run only after the herd list and its selection are in place.
        getherdsz()
        GetNewtags()
        ' Mono's picker reads Text only in its own display format, so the day is set as a value.
        MedsDateTimePicker.Value = DateTime.Today
        Call gettreatedfiles()
        Call getmeds()
        loading = False
        ' This runs after loading is cleared and makes Sourcelst 250 scaled pixels shorter than
        ' the form.
        Sourcelst.Height = CInt(Me.Height - (250 * ratioH))
    End Sub

    Private Sub HelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem.Click
        Helptxbx.Visible = True
        ' The help box is sized from a 670 by 490 base using the uniform ratio, so it keeps its
        ' proportions.
        Helptxbx.Width = CInt(670 * ratio)
        Helptxbx.Height = CInt(490 * ratio)
        Helptxbx.BringToFront()
    End Sub

    Private Sub Helptxbx_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Helptxbx.MouseClick
        ' Any mouse click inside the help box closes it.
        Helptxbx.Visible = False
    End Sub

    Private Sub HerdsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HerdsToolStripMenuItem.Click
        herdslst.Visible = True
        herdslst.BringToFront()
        ' The list and its label are placed at the menu item's left edge, 24 scaled pixels from
        ' the top.
        Dim llb As Integer = HerdsToolStripMenuItem.Bounds.Left
        herdslst.Location = New Point(llb, CInt(24 * ratio))
        herdslbl.Location = New Point(llb, CInt(24 * ratio))
    End Sub
    Private Sub herdslst_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles herdslst.MouseLeave
        ' The herd list hides as soon as the pointer leaves it.
        herdslst.Visible = False
    End Sub
End Class
