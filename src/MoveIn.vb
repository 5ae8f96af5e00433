Partial Public Class MoveIn
    Inherits System.Windows.Forms.Form

#Region "Form & Control Scaling"

    Private Sub MoveIn_Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        itmlng(1) = 7
        itmlng(2) = 16
        itmlng(3) = 2
        itmlng(4) = 9
        itmlng(5) = 10
        itmlng(6) = 10
        itmlng(7) = 16
        itmlng(8) = 10
        itmlng(9) = 10
        itmlng(10) = 5

        Helptxbx.Width = 770
        Helptxbx.Height = 480
        rfidhelp.Width = 690
        rfidhelp.Height = 520
        ratio = 1.0
        'Build Headers; display matching propositions.
        cf(1) = 4 'Match Row
        cf(2) = 15 'CLIA Tag
        cf(3) = 8 'Tattoo
        cf(4) = 12 'Farm ID
        cf(5) = 25 'Name
        cf(6) = 15 'AKA
        cf(7) = 7 'YOB
        cf(8) = 6 'Sex
        cf(9) = 12 'Breed
        cf(10) = 16 'Animal Type
        cf(11) = 50 'Sire Name
        cf(12) = 100 'Dam Name
        cf(13) = 10 '-Sire CLIA
        cf(14) = 10 '-Dam CLIA
        cf(15) = 10 'Sire Eid
        cf(16) = 5 'Dam Eid
        cf(17) = 5 'SirePTA
        cf(18) = 4 'DamPTA
        cf(19) = 120 'Remarks
        cf(20) = 4 'ExpofDams
        cf(21) = 4 'AgeofDams
        cf(22) = 4 'Dam Weaned
        cf(23) = 8 'Calf Hood Code
        cf(24) = 20 'Calf Raised by

        '& Column Widths
        cw(1) = 15 'CLIA Tag
        cw(2) = 4 'Match
        cw(3) = 12 'tattoo
        cw(4) = 25 'Farm Tag
        cw(5) = 15 'Name
        cw(6) = 7 'AKA
        cw(7) = 6 'YOB
        cw(8) = 12 'Sex
        cw(9) = 16 'Breed
        cw(10) = 50 'Cattle Type ****replaces famid (8)
        cw(11) = 100 'Sire name ****replaces Cfname (9)
        cw(12) = 10 'Dam name
        cw(13) = 10 '-sire CLIA ****new field
        cw(14) = 5 '-dam clia ****new field
        cw(15) = 10 '- sire eid ****new field
        cw(16) = 10 '- Dam Eid
        cw(17) = 15 '- sire pta
        cw(18) = 10 '- dam pta
        cw(19) = 10 'Remarks
        cw(20) = 10 'Expofdams
        cw(21) = 6 'AgeOfdams
        cw(22) = 120 'note ****JK
        cw(23) = 4 'dam wnd
        cw(24) = 10 'Calf hood code
        cw(25) = 15 'Calf Raised By
        cw(26) = 15 'audit trail

        ' Custdir must be set before GetNewtags runs, because GetNewtags builds the Tagnumbers.kd
        ' path from it.
        Custdir = My.Settings.UserDir & "\" & My.Settings.Herdone
        herdslbl.Text = My.Settings.Herdone
        Herdlbl.Text = My.Settings.Herdone
        herdslstbx.Items.Add(My.Settings.Herdone)
        Herdslst.Items.Add(My.Settings.Herdone)
        ' "none" marks an unused herd slot. Herd one is always listed, and the herd list box is
        ' shown only when a second herd exists.
        If My.Settings.Herdtwo <> "none" Then
            herdslstbx.Visible = True
        End If
        If My.Settings.Herdtwo <> "none" Then
            herdslstbx.Items.Add(My.Settings.Herdtwo)
            Herdslst.Items.Add(My.Settings.Herdtwo)
        End If
        If My.Settings.Herdthree <> "none" Then
            herdslstbx.Items.Add(My.Settings.Herdthree)
            Herdslst.Items.Add(My.Settings.Herdthree)
        End If
        If My.Settings.Herdfour <> "none" Then
            herdslstbx.Items.Add(My.Settings.Herdfour)
            Herdslst.Items.Add(My.Settings.Herdfour)
        End If
        herds = herdslstbx.Items.Count
        If herds > 1 Then
            Herdlbl.Visible = True
            HerdsToolStripMenuItem.Visible = True
            ' The stored holddir index is applied only when more than one herd is listed.
            Herdslst.SelectedIndex = My.Settings.holddir
        End If
        Itemlbl.Text = "Farm Tag"
        colnum = 1 'sequence by tag col
        NumIntxbx.Text = "0"
        NumIntxbx.Select()
        Panel1.Visible = False
        addtoherd = "no"
        Inlst.CheckOnClick = False
        Cowname = ""
        finding = "no"
        If My.Settings.CLIAaccount = "no account number" Then
            accountid()
        End If
        GetNewtags()
        ' Once the tag numbers are read, herdslstbx is set to the first herd. Herdslst is set to
        ' the first herd only when the stored holddir index was not applied above.
        If herds <= 1 Then
            Herdslst.SelectedIndex = 0
        End If
        herdslstbx.SelectedIndex = 0
    End Sub

    Sub ResizeControls()

        ratio = 1
        Dim ctrl As Object

        Dim NewHeight As Integer
        Dim NewWidth As Integer
        Dim Heightratio As Double = 0.0
        Dim Widthratio As Double = 0.0
        Dim screenwidth, screenheight As Integer

        'DEFAULT Dimensions designed based on a 13 inch wide screen (Dell Inspiron Minimum)
        'bx flds = 150 pixels wide
        'bx flds =   25 pixels high'&'reserve 100 pixel t&b (760 Max))
        screenwidth = My.Computer.Screen.WorkingArea.Width
        screenheight = My.Computer.Screen.WorkingArea.Height

        ' The margins grow with the screen size. On a 1280 by 770 working area, Norm_aspect is 150
        ' and Norm_Height is 100, which leaves 1130 by 670 for the form.
        Dim Norm_aspect As Integer = (screenwidth * 150) / 1280
        Dim Norm_Height As Integer = (screenheight * 100) / 770
        NewHeight = screenheight - Norm_Height  'Subtracting Windows task Bar Height
        NewWidth = screenwidth - Norm_aspect
        NewHeight = screenheight - Norm_Height  'Subtracting Windows task Bar Height
        NewWidth = screenwidth - Norm_aspect
        ' The ratio is rounded to two decimals. For example, 670 / 700 = 0.957 becomes 0.96.
        Heightratio = CInt((NewHeight / Me.Height) * 100) / 100
        Widthratio = CInt((NewWidth / Me.Width) * 100) / 100
        If Heightratio >= Widthratio Then
            ratio = Widthratio
        Else
            ratio = Heightratio
        End If
        ' Width uses the smaller of the two ratios, but height always uses Heightratio.
        Me.Width = Me.Width * ratio
        Me.Height = Me.Height * Heightratio
        Me.CenterToParent()
        Dim item As Integer
        Dim Total As Integer
        Total = Controls.Count - 1
        ctrl = Controls
        ' Only the form's direct child controls are moved and resized. Controls nested inside
        ' panels or group boxes keep their own size.
        For item = 0 To Total
            Me.Controls.Item(item).Width = CInt(Me.Controls.Item(item).Width * ratio)
            Me.Controls.Item(item).Height = CInt(Me.Controls.Item(item).Height * Heightratio)
            Me.Controls.Item(item).Left = CInt(Me.Controls.Item(item).Left * ratio)
            Me.Controls.Item(item).Top = CInt(Me.Controls.Item(item).Top * Heightratio)
            ' Fonts are only ever shrunk. The new Font keeps the size but always uses Microsoft
            ' Sans Serif in regular style.
            If ratio < 1.0 Then
                Dim CurFontSize As Single = Me.Controls.Item(item).Font.Size
                CurFontSize *= ratio
                Dim NewFont As New Font("Microsoft Sans Serif", CurFontSize)
                Me.Controls.Item(item).Font = NewFont
            End If
        Next

    End Sub

#End Region

    Private Sub GetNewtags()
        ' Slots 1 to 7 hold the seven 16-byte fields read below. Slot 0 and slot 8 are never
        ' filled.
        Dim herdseq(8) As String
        ' When UserDir is "none", nothing is read and cliasequence and namesequence keep their
        ' earlier values.
        If My.Settings.UserDir = "none" Then
        Else
            If Not My.Computer.FileSystem.FileExists(Custdir & "\HerdFiles\Tagnumbers.kd") Then
                MessageBox.Show("Set & save your Tagging Options for this herd---See {Tools}")
                ' The caller goes on to set the list selections after this Close, so Load keeps
                ' running to its end.
                Me.Close()
            Else
                ' FileGet positions are 1-based byte offsets. Here count is 0 on the first pass
                ' and 16 after that, so the seven reads start at bytes 1, 17, 33, 49, 65, 81 and
                ' 97.
                filenum = FreeFile()
                FileOpen(filenum, Custdir & "\HerdFiles\Tagnumbers.kd", OpenMode.Binary)
                count = 0
                line = 1
                For x = 1 To 7 'Get Cliaid, last Nameid & last Akaid
                    ' FileGet fills a string only up to its current length, so this 16-space
                    ' string makes each read take exactly one 16-byte field.
                    temp = New String(" "c, 16)
                    line = line + count
                    FileGet(filenum, temp, line)
                    herdseq(x) = temp.Trim
                    count = 16
                    ' These are set on every pass, but only the values after the last pass last:
                    ' field 6 for the CLIA sequence and field 7 for the name sequence.
                    cliasequence = herdseq(6)
                    namesequence = herdseq(7)
                Next
                ' FileClose takes an array of file numbers.
                Dim FNO(0) As Integer
                FNO(0) = filenum
                FileClose(FNO)
            End If
        End If
    End Sub


End Class
