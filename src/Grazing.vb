' Sets up a grazing form that reads up to four herd names from My.Settings into a pick list, fills
' two fixed lookup tables, scales every top-level control to the screen and lists the years found
' in file names under the herd's Grazing folder. Custdir is the shared state that ties these
' together: Load sets it to the first herd, and picking a herd rebuilds it and calls getherdsz,
' which can enlarge the calf arrays from that herd's FileSize.kd. ResizeControls must run before
' the herd menu is used, because the menu positions its list by the ratio it computes.
Partial Public Class Grazing
    Inherits System.Windows.Forms.Form

    Private WithEvents Searchlbl As System.Windows.Forms.Label

    Private Sub Grazing_Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CenterToParent()
        Me.BringToFront()
        ' Custdir has to be set here, before getYearlists at the end of Load reads
        ' Custdir\Grazing.
        Custdir = My.Settings.UserDir & "\" & My.Settings.Herdone

        herdlbl.Text = My.Settings.Herdone
        If My.Settings.Herdtwo <> "none" Then
            HerdsToolStripMenuItem1.Visible = True

        End If
        ' Herdone is always added first, so list index 0 is always the first herd, which
        ' herdslst_SelectedIndexChanged relies on.
        herdslst.Items.Add(My.Settings.Herdone)
        If My.Settings.Herdtwo <> "none" Then
            herdslst.Items.Add(My.Settings.Herdtwo)
        End If
        If My.Settings.Herdthree <> "none" Then
            herdslst.Items.Add(My.Settings.Herdthree)
        End If
        If My.Settings.Herdfour <> "none" Then
            herdslst.Items.Add(My.Settings.Herdfour)
        End If

        herds = herdslst.Items.Count
        If herds > 1 Then
            HerdsToolStripMenuItem1.Visible = True
            herdlbl.Visible = True
            ' holddir must lie between 0 and herds - 1 or this assignment throws. A changed index
            ' raises SelectedIndexChanged, which replaces Custdir and calls getherdsz before the
            ' year list below is built.
            herdslst.SelectedIndex = My.Settings.holddir

        End If

        ' cf is filled at indices 1 to 24 and itmlng at 0 to 14; these values are fixed and are
        ' not read from any file.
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
        cf(24) = 10

        itmlng(0) = 20
        itmlng(1) = 12
        itmlng(2) = 4
        itmlng(3) = 4
        itmlng(4) = 12
        itmlng(5) = 2
        itmlng(6) = 4
        itmlng(7) = 4
        itmlng(8) = 4
        itmlng(9) = 50
        itmlng(10) = 50
        itmlng(11) = 20
        itmlng(12) = 50
        itmlng(13) = 50
        itmlng(14) = 50

        ResizeControls()

        getYearlists()
        Get_pastnames()
        pastyrtxbx.Text = Today.Year.ToString
        FromPen = ""
        ToPen = ""
        TProw = -1
        FProw = -1
        ToRadioButton.Checked = False
        FromRadioButton.Checked = False
        FarmTagRadioButton.Checked = True
        outdate = DateTimePicker1.Value.Date


    End Sub
    ''' <summary>
    ''' Yearlist is cleared first, so it stays empty when UserDir is "none", when the folder holds
    ''' no files, or when the folder is missing and has to be created.
    ''' </summary>
    Private Sub getYearlists()
        Dim file As String

        Try

            Yearlist.Clear()


            If My.Settings.UserDir = "none" Then Exit Sub
            If My.Computer.FileSystem.DirectoryExists((Custdir & "\Grazing")) Then
                count = My.Computer.FileSystem.GetFiles((Custdir & "\Grazing")).Count
                If count = 0 Then
                    Exit Sub
                End If
                For z = 0 To count - 1
                    file = My.Computer.FileSystem.GetFiles((Custdir & "\Grazing"))(z)
                    tempnum = Len(file)
                    ' Takes the four characters just before the last four. For "x2021.txt" that is
                    ' "2021", and only numeric results are kept as years.
                    temp = Mid(file, tempnum - 7, 4)

                    If IsNumeric(temp) Then
                        Yearlist.Add(temp)
                    End If
                Next
            Else
                My.Computer.FileSystem.CreateDirectory(Custdir & "\Grazing")
            End If

        Catch ex As Security.SecurityException

            MessageBox.Show("Permission to use folder is denied, your computer's system security may not allow." & ex.Message)

        Catch except As Exception
            MessageBox.Show("Cannot Load Year list  " & except.Message)
        End Try
    End Sub
    ''' <summary>
    ''' WaitToComplete blocks the UI thread until the embedded sound has finished playing.
    ''' </summary>
    Private Sub playclick()
        Dim s As New System.Media.SoundPlayer
        s.Stream = My.Resources.staple_02
        My.Computer.Audio.Play(s.Stream, AudioPlayMode.WaitToComplete)

    End Sub
    Private Sub playerror()
        Dim s As New System.Media.SoundPlayer
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Asterisk)

    End Sub
    ''' <summary>
    ''' Resets the form to a 1200x700 base and lays out Helptxt and AdditinonsPanel before scaling,
    ''' so a repeat call starts from known sizes for the form and those two controls.
    ''' </summary>
    Public Sub ResizeControls()


        ratioW = 1
        ratioH = 1
        Me.Width = 1200
        Me.Height = 700
        breedpstlst.Width = 85
        breedpstlst.Height = 70
        With Helptxt
            .Height = 580
            .Width = 680
            .Top = 40
            .Left = 290
        End With
        With AdditinonsPanel
            .Height = 134
            .Width = 330
            .Top = 134
            .Left = 400

        End With
        ratio = 1
        ratioH = 0
        ratioW = 0
        Dim availableW As Integer = My.Computer.Screen.WorkingArea.Width
        Dim availableH As Integer = My.Computer.Screen.WorkingArea.Height

        ' Holds back 75 pixels on each axis for a 1280x770 working area, in proportion for other
        ' screens. A 1280x770 area leaves 1205x695, so ratioW is 1205/1250 and ratioH is 695/728.
        Dim usedwidth As Integer = (availableW * 75) / 1280
        Dim usedHeight As Integer = (availableH * 75) / 770


        Dim UsableHeight As Integer = availableH - usedHeight
        Dim usableWidth As Integer = availableW - usedwidth
        ratioH = UsableHeight / 728
        ratioW = usableWidth / 1250


        If ratioH >= ratioW Then
            ratio = ratioW
        Else
            ratio = ratioH
        End If
        ' Guards against a zero ratio, which would produce a zero font size and make the Font
        ' constructor throw.
        If ratio = 0 Then ratio = 1
        ' The form is sized by each axis ratio separately, while fonts use only the smaller ratio.
        Me.Width = 1200 * ratioW
        Me.Height = 700 * ratioH

        CenterToScreen()




        Dim r, cc As Integer
        cc = Me.Controls.Count - 1
        ' Only direct children of the form are visited, so controls inside containers keep their
        ' own coordinates. Every visited control's font becomes Microsoft Sans Serif, whatever
        ' family it had before.
        For r = 0 To cc


            Me.Controls(r).Width = Me.Controls(r).Width * ratioW
            Me.Controls(r).Height = Me.Controls(r).Height * ratioH
            Me.Controls(r).Left = Me.Controls(r).Left * ratioW
            Me.Controls(r).Top = Me.Controls(r).Top * ratioH
            Dim oldFontSize As Single = CSng(Me.Controls(r).Font.Size)
            Dim newFontSize As Single = oldFontSize * ratio
            Dim newfont As New Font("Microsoft Sans Serif", newFontSize)
            Me.Controls(r).Font = newfont


        Next
        If ratio = 0 Then ratio = 1

        CenterToScreen()

    End Sub


    Private Sub HerdsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HerdsToolStripMenuItem1.Click
        herdslst.Visible = True
        herdslst.BringToFront()
        herdslst.Visible = True
        herdslst.BringToFront()
        Dim newx As Integer = HerdsToolStripMenuItem1.Bounds.Left
        ' The offsets are scaled by ratio so the list sits under the menu item at any screen size.
        herdslst.Location = New Point(newx, 20 * ratio)
        herdlbl.Location = New Point(newx, 44 * ratio)
    End Sub

    ''' <summary>
    ''' Hiding the list when the pointer leaves makes it behave as a drop-down.
    ''' </summary>
    Private Sub herdslst_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles herdslst.MouseLeave
        herdslst.Visible = False

    End Sub

    Private Sub herdslst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles herdslst.SelectedIndexChanged
        Dim breedpst As String = ""
        ' The first herd lives directly under UserDir and the others under UserDir\Herdbook. An
        ' index of -1 leaves breedpst empty, so Custdir becomes UserDir itself.
        If herdslst.SelectedIndex = 0 Then
            breedpst = "\" & My.Settings.Herdone
            herdlbl.Text = My.Settings.Herdone

        End If
        If herdslst.SelectedIndex = 1 Then
            breedpst = "\Herdbook\" & My.Settings.Herdtwo
            herdlbl.Text = My.Settings.Herdtwo
        End If
        If herdslst.SelectedIndex = 2 Then
            breedpst = "\Herdbook\" & My.Settings.Herdthree
            herdlbl.Text = My.Settings.Herdthree

        End If
        If herdslst.SelectedIndex = 3 Then
            breedpst = "\Herdbook\" & My.Settings.Herdfour
            herdlbl.Text = My.Settings.Herdfour

        End If
        Me.herdslst.Visible = False
        Custdir = My.Settings.UserDir & breedpst
        herdlbl.Visible = True
        getherdsz()


    End Sub
    ''' <summary>
    ''' Does nothing when FileSize.kd is missing. Otherwise it reads three 10-character text fields
    ''' into herdD(1) to herdD(3).
    ''' </summary>
    Public Sub getherdsz()

        Dim herdD(4) As String
        If My.Computer.FileSystem.FileExists(Custdir & "\HerdFiles\FileSize.kd") Then
            Try


                filenum = FreeFile()

                'declare to open a file named filename using binary access
                FileOpen(filenum, Custdir & "\HerdFiles\FileSize.kd", OpenMode.Binary)
                count = 0
                For x = 1 To 3

                    ' In binary mode the FileGet position is a 1-based byte offset, so the fields
                    ' start at bytes 1, 11 and 21.
                    line = count + 1

                    temp = New String(" ", 10)

                    FileGet(filenum, temp, line)
                    herdD(x) = temp.Trim
                    count = count + 10

                Next x
                ' The arrays are rebuilt only when the stored herd size goes up, so they never
                ' shrink. ReDim without Preserve discards their contents, and each array gets rows
                ' 0 to twice Numhead.
                If Val(herdD(3)) > My.Settings.Herdsize Then
                    My.Settings.Herdsize = herdD(3)
                    My.Settings.Numhead = herdD(1)
                    My.Settings.Save()
                    Dim numhead As Integer = My.Settings.Numhead * 2
                    ReDim foundcalf(numhead, 24)
                    ReDim tempcalf(numhead)
                    ReDim Sortedcalf(numhead, 24)

                End If

                FileClose(filenum)

            Catch ex As Exception
                FileClose()

            End Try
        End If
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub HelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem.Click
        Helptxt.Visible = True
    End Sub

    Private Sub Helptxt_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Helptxt.MouseDoubleClick
        Helptxt.Visible = False
    End Sub


End Class
