' Builds the herd search form on load: it reads user settings, scales the form to the screen and
' then loads every cow and calf record of the current herd into memory. The load handler fills the
' herd list and fixed tables, then calls resizepage and loadherd. loadherd opens three binary herd
' files and hands off to loadall, which walks the directory entries until an end marker and closes
' all open files. The herd button and list let the user see the other configured herds.
Option Explicit On

Imports System.Drawing
Imports System.Drawing.Printing


Partial Public Class Search
    Inherits System.Windows.Forms.Form

    Private Sub Search_Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Cursor = Cursors.WaitCursor

        ' Settings are copied into form fields here, so later code reads these copies rather than
        ' My.Settings.
        sfont = My.Settings.userfont
        scolor = My.Settings.fontcolor
        fontnum = My.Settings.Fontsize

        Searchhlplbl.Height = 540
        Searchhlplbl.Width = 560
        Dim setfont As New Font("Microsoft Sans Serif", 10)

        Searchhlplbl.Font = setfont

        ' resizepage sets its own base size of 1000x625 before scaling, so this size does not
        ' last.
        Me.Height = 570
        Me.Width = 760

        resizepage()
        CenterToParent()
        BringToFront()

        ' The working folder always starts at the first herd, whatever herd was selected before.
        Custdir = My.Settings.UserDir & "\" & My.Settings.Herdone
        Herdslbl.Text = My.Settings.Herdone
        ' A herd slot holding the literal "none" counts as unused, so only named slots reach the
        ' list and the herds count.
        If My.Settings.Herdtwo <> "none" Then Herdsbtn.Visible = True

        Herdslst.Items.Add(My.Settings.Herdone)
        If My.Settings.Herdtwo <> "none" Then Herdslst.Items.Add(My.Settings.Herdtwo)
        If My.Settings.Herdthree <> "none" Then Herdslst.Items.Add(My.Settings.Herdthree)
        If My.Settings.Herdfour <> "none" Then Herdslst.Items.Add(My.Settings.Herdfour)

        herds = Herdslst.Items.Count

        ' Both tables are filled with fixed values on every load, before any herd data is read.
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
        cw(24) = 4
        cw(25) = 10
        cw(26) = 26

        header = My.Settings.custfname.ToString & "'s  Herd Books"
        doublespc = "yes"

        If herds > 1 Then
            Herdsbtn.Visible = True
            Herdslbl.Visible = True
            Herdslst.SelectedIndex = My.Settings.holddir
            ' Leaves room for one spare row plus 10 pixels; a 13-pixel font with three herds gives
            ' 13*4+10 = 62.
            Herdslst.Height = (Herdslst.Font.Height * (Herdslst.Items.Count + 1)) + 10
        End If

        loadherd()

        Me.Cursor = Cursors.Arrow

        Createcsvfilebtn.Enabled = False
        printtotalsgbx.Visible = False

        ' These values are reset on each load, so earlier choices are not kept.
        exluddeads = True
        excldeads.Text = "deads out"
        clmspc = 6

    End Sub

    ''' <summary>
    ''' Scales the form and its direct child controls from a 1000x625 design size to fit the
    ''' screen's working area, and stores the chosen factor in ratio for later use.
    ''' </summary>
    Private Sub resizepage()

        Me.Height = 625
        Me.Width = 1000

        VeiwPrintGrbx.SetBounds(4, 1, 331, 546)
        VeiwPrintGrbx.AutoSize = True

        Dim screenWidth, screenHeight As Integer
        Dim workingWidth, workingHeight As Integer
        ratio = 1.0
        ratioH = 1.0
        ratioW = 1.0

        screenWidth = My.Computer.Screen.WorkingArea.Width
        screenHeight = My.Computer.Screen.WorkingArea.Height
        ratio = screenWidth / 1000.0

        ' Assigning to Integer rounds the results. With a 1920x1040 working area, ratio is first
        ' 1.92, and 1040*100*1.92/625 = 319.488 is stored as 319. The working height is then 721,
        ' ratioH = 721/625 = 1.1536 and ratioW = 1.92, so the smaller ratioH is picked.
        workingWidth = screenWidth * 100 * ratio / 1000.0
        workingHeight = screenHeight * 100 * ratio / 625.0
        workingHeight = screenHeight - workingHeight
        workingWidth = screenWidth - workingWidth

        ratioH = workingHeight / Me.Height
        ratioW = screenWidth / Me.Width

        If ratioH >= ratioW Then
            ratio = ratioW
        Else : ratio = ratioH
        End If

        ' Division binds first, so this is ratioH minus half of ratioW. In the example,
        ' |1.1536-0.96|+1.1536 = 1.3472, giving a form of 1347x842. The result is capped at
        ' ratioW so the form is never wider than the working area.
        ratio = Math.Min(Math.Abs(ratioH - ratioW / 2.0) + ratio, ratioW)

        Me.Width = CInt(Me.Width * ratio)
        Me.Height = CInt(Me.Height * ratio)

        Dim fonts As Font
        Dim sizef As Single

        ' Only controls placed directly on the form are scaled here, and each one gets Microsoft
        ' Sans Serif whatever its font was before.
        For x = 0 To Me.Controls.Count - 1

            temp = Controls(x).Name

            Me.Controls(x).Left = CInt(Me.Controls(x).Left * ratio)
            Me.Controls(x).Width = CInt(Me.Controls(x).Width * ratio)
            Me.Controls(x).Height = CInt(Me.Controls(x).Height * ratio)
            Me.Controls(x).Top = CInt(Me.Controls(x).Top * ratio)

            sizef = CSng(Me.Controls(x).Font.Size)
            ' Rounds the size to one decimal: 8.25 * 1.3472 = 11.1144, and 111.144 rounds to 111,
            ' giving 11.1.
            sizef = CInt(sizef * ratio * 10.0) / 10.0
            fonts = New Font("Microsoft Sans Serif", sizef)
            Me.Controls(x).Font = fonts

        Next

        Veiwfoundtxbx.Height = Veiwfoundtxbx.Height * ratio
        Veiwfoundtxbx.Width = Veiwfoundtxbx.Width * ratio
        ' Keeps the count label 5 pixels under the scaled list. The close and minimize buttons are
        ' pinned to the top right with a 20-pixel gap between them.
        Headcountlbl.Top = Foundlist.Bottom + 5
        closebtn.Top = 1
        closebtn.Left = Me.Width - closebtn.Width - 10
        minimizbtn.Top = 1
        minimizbtn.Left = closebtn.Left - (minimizbtn.Width + 20)

        CenterToScreen()

    End Sub

    ''' <summary>
    ''' Opens the herd's directory, cow and calf files, then loads them. Any failure while opening
    ''' or loading closes the form.
    ''' </summary>
    Private Sub loadherd()

        Try

            getherdsz()

            ' FreeFile is called just before each FileOpen, so the three handles differ. loadall
            ' closes all of them with FileClose().
            dirfilenum = FreeFile()
            FileOpen(dirfilenum, Custdir & "\HerdFiles\HBcowdir.kd", OpenMode.Binary)

            cowfilenum = FreeFile()
            FileOpen(cowfilenum, Custdir & "\HerdFiles\HBCows.kd", OpenMode.Binary)

            calffilenum = FreeFile()
            FileOpen(calffilenum, Custdir & "\HerdFiles\HBcalffile.kd", OpenMode.Binary)

            findcalf = False
            findcow = False

            SerchCwbtn.Visible = True
            SerchCfbtn.Visible = True

            ' loadall stops on the first entry that sets out to "none", so it must start as "no".
            out = "no"
            loadall()
            ' temp is shared with resizepage. It is "no files" only when loadall found a folder
            ' missing.
            If temp <> "no files" Then getlists()

        Catch ex As Exception
            MessageBox.Show("Cannot continue --- You may not have formed your Herd Files or your Working Directory is not set to their location--See Tools--Create or Find your Herd")
            Me.Close()
            Exit Sub
        End Try

        If Not My.Computer.FileSystem.DirectoryExists(Custdir) Then
            MessageBox.Show("Your Directory is not set to any Herd Book Files---See Tools--Set Dir")
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Copies each cow directory entry, cow record and its 14 calf slots into ACow, ACalf and AAll,
    ''' indexed by entry number tg. It also sums the ages of active cows.
    ''' </summary>
    Private Sub loadall()

        Dim herdsize As Integer = 0

        If Not My.Computer.FileSystem.DirectoryExists(Custdir) Then
            temp = "no files"
            Exit Sub
        End If

        Try

            If Not My.Computer.FileSystem.DirectoryExists(Custdir & "\HerdFiles") Then
                MessageBox.Show("Cannot find Calffiles --either Directory not set or Herdfiles not created yet--See {Tools}")
                temp = "no files"
                Exit Sub
            End If

            AcceptButton = Entbtn
            tcv = 0
            hcv = 0
            npc = 0
            hpc = 0
            Herdage = 0
            activecount = 0

            herdsize = My.Settings.Herdsize

            For tg = 0 To herdsize
                druse = "HBcowdir"
                skip = False
                getcowdir()
                ' A "#" in any of the first five directory fields marks the end of the herd. Cend
                ' becomes the last index read, here tg - 1.
                If cwdir(0).Contains("#") Or cwdir(1).Contains("#") Or cwdir(2).Contains("#") Or cwdir(3).Contains("#") Or cwdir(4).Contains("#") Then
                    out = "none"
                End If
                If out = "none" Then
                    Cend = tg - 1
                    FileClose()

                    ' With no active cows the average is skipped, which avoids a division by zero
                    ' and leaves the age label untouched.
                    If activecount = 0 Then Exit Sub

                    ' Three active cows aged 9, 6 and 4 give Herdage 19, then 19/3.
                    Herdage = Herdage / activecount
                    Agecountlbl.Text = activecount & " Cows average age of " & Herdage & " Years"
                    Exit Sub

                End If

                ' skip is cleared each pass, so it only affects the entry just read.
                If Not skip Then

                    druse = "HBcowrecord"
                    getcowrecord()
                    ' Blanks become "0" so later numeric use of these fields does not fail.
                    If cow(9) = "" Then cow(9) = "0"
                    If cow(24) = "" Then cow(24) = "0"

                    If cull = "active" Then

                        ' A value below 1950, including a blank that Val reads as 0, is replaced
                        ' by two years before the current year, so that cow adds 2 to the total.
                        If Val(cow(2)) < 1950 Then cow(2) = Date.Now.Year - 2
                        Herdage = Herdage + (Date.Now.Year - CInt(cow(2)))
                        activecount = activecount + 1

                    End If

                    cow(0) = cwdir(4)
                    For cx = 0 To 26
                        ACow(tg, cx) = cow(cx).Trim
                    Next

                    ' Column 27 keeps the cow's own position, so it can still be found after the
                    ' rows are reordered or filtered.
                    ACow(tg, 27) = Val(tg)
                    druse = "HBcalfrecord"
                    getcalfrecord()
                    AAll(tg) = all

                    For y = 0 To 13
                        calf(y, 0) = cwdir(1)
                        ' force a numeric entry to avoid numeric errors everywhere else
                        If calf(y, 10) = "" And calf(y, 2) <> "" Then calf(y, 10) = "0"

                        For x = 0 To 26
                            ACalf(tg, y, x) = calf(y, x)
                        Next

                    Next

                Else
                    ' Skipped entries get only the directory's identifier, in the cow and in every
                    ' calf slot. Their other slots keep any earlier contents.
                    ACow(tg, 1) = cwdir(1)
                    For z = 0 To 13
                        ACalf(tg, z, 0) = cwdir(1)
                    Next

                End If

            Next

            ' Also reached when the loop runs to herdsize without meeting a "#". In that case Cend
            ' and the age label are not set.
            FileClose()

        Catch ex As Exception
            ' druse names the stage that was being read when the error was raised.
            MessageBox.Show("Sorry unable to Load Files for " & druse & "  " & ex.Message)
            FileClose()
            Exit Sub
        End Try

    End Sub

    Private Sub Herdsbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Herdsbtn.Click

        Herdslst.Visible = True
        Herdslst.BringToFront()
        ' The top is scaled by ratio, so the list stays beside the resized button.
        Herdslst.Location = New System.Drawing.Point(Herdsbtn.Bounds.Left, 20 * ratio)

    End Sub

    Private Sub Herdslst_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Herdslst.MouseLeave

        ' The list has no selection handling here; it only shows the herds while the mouse is over
        ' it.
        Herdslst.Visible = False

    End Sub

End Class
