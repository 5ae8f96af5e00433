' Code for a photo viewer form that shows cow photos six at a time from the names in Cowlstbx,
' with zoom, drag and sort support. The routines share form-level fields instead of passing
' values: Cowname is both the input and the output of setcowtagvalue, here is the list index that
' GetNextset pages from, and PBX is the picture box that getphoto, normalsize, fullsize and the
' zoom and drag handlers all act on. sortphotos reorders the list box by keys that setcowtagvalue
' builds. The paging buttons move here and call GetNextset, which loads each slot through
' getphoto. showactive separately scans the herd directory file and leaves its results in shared
' fields such as active and temp.
Imports Microsoft.Win32
Imports System.IO

Partial Public Class VeiwPhotos
    Inherits System.Windows.Forms.Form

#Region "declarations"
#End Region

    ''' <summary>
    ''' Reorders the list box by keys from setcowtagvalue while keeping the names shown. Each key is
    ''' tagged with its row's original index so the name can be found again after Array.Sort. It
    ''' also widens ColumnWidth to fit the longest name.
    ''' </summary>
    Private Sub sortphotos()
        Dim longest As Int32
        Dim Name() As String
        Dim sortnames(), itmcow() As String
        Dim origpos() As Integer
        Dim num As Integer
        If Cowlstbx.Items.Count < 1 Then Exit Sub

        ' With Sorted off, the ListBox keeps items at the index they are written to, so the
        ' assignments below are not re-sorted alphabetically by the control.
        Cowlstbx.Sorted = False
        num = Cowlstbx.Items.Count - 1
        ReDim sortnames(num)
        ReDim origpos(num)
        ReDim Name(num)
        For X = 0 To num 'makes a sortable list from the current order of the ListBox

            ' Cowname is overwritten by setcowtagvalue, so the untouched name is saved in Name(X)
            ' first and restored from there after sorting.
            Cowname = Cowlstbx.Items(X)

            Name(X) = Cowname
            setcowtagvalue()
            ' Keys contain only digits, so the comma is the only separator and Split gives exactly
            ' two parts. For example, "B2" at row 3 becomes "166048050,3".
            sortnames(X) = Cowname & "," & X '------ named id number plus the x value

        Next
        ' This is a string sort, so keys of different lengths are ordered by their digit text, not
        ' by numeric value.
        Array.Sort(sortnames) 'sorts the temp string
        For X = 0 To num
            ReDim itmcow(1)
            temp = sortnames(X)
            itmcow = Split(sortnames(X), ",")
            ' itmcow(1) is the original row index as text. VB converts it to an Integer when it is
            ' used as the array index.
            Cowlstbx.Items(X) = Name(itmcow(1)) ' gets back the old id from the current list box value & inserts the original name

            If longest <= Len(Cowlstbx.Items(X)) Then
                longest = Len(Cowlstbx.Items(X))

            End If
        Next

        Dim currentsize As Single
        Try
            currentsize = Cowlstbx.Font.Size 'gets the old font size of the listbox
            ' With a longest name of 10 characters and a font size of 8.25, the result is 10 *
            ' 8.25 + 8.25 = 90.75, which becomes 91 in the Integer ColumnWidth. Any failure here
            ' is ignored and the old width stays.
            Cowlstbx.ColumnWidth = CType(longest * currentsize + currentsize, Single)
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Reads and overwrites the Cowname field. Names starting with "{" get key "0". Otherwise
    ''' trailing "*" is dropped and digit runs are zero-padded. Every character then becomes its
    ''' three-digit decimal ASCII code, and the first letter (code &gt; 64) gets 100 added.
    ''' </summary>
    Private Sub setcowtagvalue()
        Dim length As Integer
        Dim chrasc As Integer
        Dim tmpcowname As String
        Dim inum As Integer
        Dim numflag As Boolean
        length = Len(Cowname)
        tmpcowname = ""
        Dim tmpname As String = Cowname
        tmpcowname = ""
        chrasc = 0
        Dim zeroadjust As Integer = 0
        Dim X As Integer
        Try
            ' Every "{" name gets the same key "0". Because "0" is a prefix of any key starting
            ' "048", those names sort ahead of the others.
            If Mid(tmpname, 1, 1) = "{" Then
                Cowname = "0"

                Exit Sub
            End If
            ' ***********************************
            'Sort cow names
            ' ************************************
            If Cowname.Contains("*") Then Cowname = Cowname.TrimEnd("*"c)
            length = Len(Cowname)
            ' The For bound is evaluated once, so inserted zeros do not extend the loop.
            ' zeroadjust shifts later reads past each inserted zero so that X still points at the
            ' original characters.
            For X = 1 To length
                ' A purely numeric name is left-padded to 6 digits, e.g. "42" -> "000042" -> key
                ' "048048048048052050".
                If IsNumeric(Cowname.Trim) Then
                    For inum = 1 To 6 'Max length now is 6
                        If Len(tmpname) < 6 Then
                            tmpname = tmpname.Insert(0, "0")
                        End If
                        Cowname = tmpname
                    Next
                Else
                    ' Codes below 64 are digits and punctuation. The padding only applies while
                    ' the name is shorter than 6 characters.
                    If Asc(Mid(Cowname, zeroadjust + X, 1)) < 64 And Len(Cowname) < 6 Then
                        If Len(Cowname) < 6 And Len(Cowname) >= zeroadjust + X + 1 Then
                            If Asc(Mid(Cowname, zeroadjust + X + 1, 1)) >= 64 Then 'Only adds zero if the following char exists and is a letter
                                Cowname = Cowname.Insert(zeroadjust + X - 1, "0")
                                zeroadjust = zeroadjust + 1
                            End If
                        Else
                            ' A non-letter in the last position gets a zero inserted in front of
                            ' it. For example, "B2" at X = 2 becomes "B02", giving the key
                            ' "166048050".
                            Cowname = Cowname.Insert(zeroadjust + X - 1, "0")
                        End If
                    End If
                End If
            Next
            length = Len(Cowname)
            numflag = False
            For X = 1 To length
                chrasc = Asc(Mid(Cowname, X, 1))

                If chrasc > 64 And numflag = False Then
                    ' Only the first letter is bumped, e.g. "A01" -> "165" & "048" & "049" =
                    ' "165048049".
                    chrasc = chrasc + 100
                    numflag = True
                End If
                ' Each character adds exactly three digits, so a name of n characters produces a
                ' key of 3n digits.
                tmpcowname = tmpcowname & chrasc.ToString("000")
            Next
            Cowname = tmpcowname

        Catch ex As Exception
            ' On an error, Cowname is left in whatever partly converted state it had reached, and
            ' that value still feeds the sort.
            MessageBox.Show("An Error has occured while sorting Cow Names ---Please Inform Developer" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Scans the herd directory file record by record and collects the names of active animals into
    ''' active, separated by " , ". It stops at the first record whose name field is "#". Results
    ''' are left in the shared fields (active, temp, out, Cowname, herdnumber, photo, cull) rather
    ''' than returned.
    ''' </summary>
    Private Sub showactive()
        Dim num As Integer
        If My.Settings.UserDir = "none" Then
            Exit Sub
        End If

        ' temp is set to "no files" so that callers can tell a missing file apart from a file with
        ' no active records, which leaves temp as "".
        If Not My.Computer.FileSystem.FileExists(Custdir & "\HerdFiles\HBcowdir.kd") Then
            MessageBox.Show("Cannot find files--either files not created yet or Directory not Set--See Tools to Create or Find your Herd")
            temp = "no files"
            Exit Sub
        End If
        out = "no"
        temp = ""
        num = 0
        active = ""
        Try
            dirfilenum = FreeFile()

            ' In Binary mode, the position given to FileGet is a 1-based byte offset. Each FileGet
            ' into a 16-space string reads exactly 16 bytes.
            FileOpen(dirfilenum, Custdir & "\HerdFiles\HBcowdir.kd", OpenMode.Binary)
            tg = 0
            ' The range is inclusive, so up to Herdsize + 1 records are read.
            For tg = 0 To My.Settings.Herdsize
                count = 0

                For X = 1 To 4

                    ' Each record is 64 bytes, made of four 16-byte fields. For tg = 2 and X = 3,
                    ' count is 32, so the read starts at byte 2 * 64 + 32 + 1 = 161.
                    line = tg * 64 + count + 1
                    temp = New String(" "c, 16)
                    FileGet(dirfilenum, temp, line)
                    temp = temp.Trim
                    ' Only the first field decides the end marker. The remaining three fields of
                    ' that record are still read before the loop stops.
                    If temp = "#" And X = 1 Then ' means file deleted or empty
                        out = "none"

                    End If

                    cwdir(X) = temp
                    count = count + 16
                Next X
                If out = "none" Then
                    FileClose()
                    Exit For
                End If
                Cowname = cwdir(1).Trim
                ' An empty number field falls back to the record index, so the CType to Integer
                ' only fails on non-numeric text.
                If cwdir(2) = "" Then cwdir(2) = CStr(tg)
                herdnumber = CType(cwdir(2), Integer)
                photo = cwdir(3)

                cull = cwdir(4).Trim
                ' The status comparison ignores case. Names equal to "*GONE" are excluded even
                ' when their status is active.
                If cull.ToUpper = "ACTIVE" And Cowname <> "*GONE" Then
                    num = num + 1
                    active = active & Cowname & " , "
                End If
            Next
            FileClose()
        Catch ex As Exception
            ' FileClose with no arguments closes every file opened with FileOpen. Errors end the
            ' scan and are reported.
            FileClose()
            MessageBox.Show("An Error has occured while reading the Herd file " & ex.Message)
            Exit Sub
        End Try

    End Sub
    ''' <summary>
    ''' Fills up to six slots from the list, starting at index here, and sets each label to the name
    ''' with ".JPG" added. Slots run in a grid of three columns (left 13, 251, 489) and two rows
    ''' (top 32, 269), all scaled by ratio. getphoto is called after PBX and photo are set, and
    ''' normalsize runs after positioning.
    ''' </summary>
    Private Sub GetNextset()
        Try
            Dim a As Integer
            If here = 0 Then here = 0
            a = 1
            tempnum = Cowlstbx.Items.Count
            ' Paging past the end wraps back to the start. For example, with 14 names, here = 18
            ' resets to 0.
            If here >= tempnum Then here = 0
            ' When fewer than six names remain, the unused slots keep their previous picture and
            ' label. For example, with 14 names and here = 12, only slots 1 and 2 change.
            For X = here To here + 5
                If X < tempnum Then
                    ' The label keeps the ".JPG" suffix. The label click handlers pass that text
                    ' on as phtname, the photo's file name.
                    photo = Cowlstbx.Items(X).ToString & ".JPG"
                    If a = 1 Then
                        PBX = PictureBox1
                        Label1.Text = photo
                        getphoto()
                        PBX = PictureBox1
                        PBX.Top = (32 * ratio)
                        PBX.Left = (13 * ratio)
                        normalsize()
                    End If
                    If a = 2 Then
                        PBX = PictureBox2
                        Label2.Text = photo
                        getphoto()
                        PBX.Top = (32 * ratio)
                        PBX.Left = (251 * ratio)
                        normalsize()
                    End If
                    If a = 3 Then
                        PBX = PictureBox3
                        Label3.Text = photo
                        getphoto()
                        PBX.Top = (32 * ratio)
                        PBX.Left = (489 * ratio)
                        normalsize()
                    End If
                    If a = 4 Then
                        PBX = PictureBox4
                        Label4.Text = photo
                        getphoto()
                        PBX.Top = (269 * ratio)
                        PBX.Left = (13 * ratio)
                        normalsize()
                    End If
                    If a = 5 Then
                        PBX = PictureBox5
                        Label5.Text = photo
                        getphoto()
                        PBX.Top = (269 * ratio)
                        PBX.Left = (251 * ratio)
                        normalsize()
                    End If
                    If a = 6 Then
                        PBX = PictureBox6
                        Label6.Text = photo
                        getphoto()
                        PBX.Top = (269 * ratio)
                        PBX.Left = (489 * ratio)
                        normalsize()
                    End If
                End If

                a = a + 1
                If a = 7 Then Exit Sub
            Next
        Catch ex As Exception
            ' Errors are reported with the prefix "410" in front of the exception message.
            MessageBox.Show("410" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Highlights the Active button, saves Photolst as "none", rebuilds the list through
    ''' getphotonames and shows a page. here is not reset, so GetNextset wraps it to 0 only if it
    ''' now lies past the end.
    ''' </summary>
    Private Sub activebtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles activebtn.Click

        activebtn.BackColor = Color.FromArgb(0, 62, 85)
        Allbtn.BackColor = Color.DarkSlateGray
        activeon = True
        My.Settings.Photolst = "none"
        My.Settings.Save()
        getphotonames()
        GetNextset()
        If Cowlstbx.Visible Then Cowlstbx.BringToFront()
    End Sub
    Private Sub Allbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Allbtn.Click

        Allbtn.BackColor = Color.FromArgb(0, 62, 85)
        activebtn.BackColor = Color.DarkSlateGray
        activeon = False
        My.Settings.Photolst = "none"
        My.Settings.Save()
        getphotonames()
        ' The All view always restarts at the first page.
        here = 0
        GetNextset()
        If Cowlstbx.Visible Then Cowlstbx.BringToFront()
    End Sub
    ''' <summary>
    ''' Because PBX is the event source in the Handles clause, the wheel, drag and mouse-up handlers
    ''' act on whichever picture box was last assigned to PBX.
    ''' </summary>
    Private Sub pbx_(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PBX.MouseWheel

        Try
            If My.Computer.Mouse.WheelExists Then
                'branch code added to handle extremely large pictures
                Dim botX, botY As Integer
                Dim maxbot As Double
                Dim PH, PW, halfwidth As Double
                PH = PBX.Height
                PW = PBX.Width
                ' maxbot sets how much of the height change moves the top edge. For a 1600 x 1200
                ' original it is about 2.667.
                maxbot = (origW / origH) * 2 ' this i-e means this pic 2X greater than logical limit---may differe for portrait orientation

                botX = 30 ' this is used for location of small large buttons and max small limitation
                botY = 90
                Dim size As Double
                ' Only the sign of Delta matters: any downward turn scales by 0.95 and any upward
                ' turn by 1.05.
                size = e.Delta / 100 ' -1 min for small , 1 max for large
                If size < 0 Then 'smaller
                    size = 0.95
                Else
                    size = 1.05 'larger
                End If

                If size > 1 Then
                    PBX.Size = New Size(PW * size, PH * size)
                    blposW = PBX.Location.X
                    blposH = PBX.Location.Y
                    ' The top shifts by a fraction of the height change. With PH = 750, size =
                    ' 1.05 and maxbot = 2.667, the shift is (750 - 787.5) / 2.667 = -14.06, which
                    ' rounds to -14 pixels.
                    pctH = CInt((PH - (size * PH)) / maxbot) + blposH
                    ' The left edge shifts by 1/2.5 of the width change. With PW = 1000, growing
                    ' by 50 moves the picture 20 pixels left.
                    pctW = CInt((PW - (size * PW)) / 2.5) + blposW
                    halfwidth = (PBX.Width) / 2
                    PBX.Location = New Point(pctW, pctH)

                    ' For a picture taller than the screen, the buttons are offset by the size of
                    ' the negative location. Once they are parented to PBX, this keeps them in the
                    ' visible part of the picture. For example, a top of -200 gives botY = 290 and
                    ' a button top of 380.
                    If PBX.Height > My.Computer.Screen.WorkingArea.Height Then
                        blposW = PBX.Location.X
                        blposH = PBX.Location.Y
                        botY = Math.Abs(blposH) + 90
                        botX = Math.Abs(blposW) + 30
                        smallbtn.Top = botY + 90
                        smallbtn.Left = botX + 30
                        largbnt.Top = botY + 90
                        largbnt.Left = botX + 70

                        Exit Sub
                    End If
                Else
                    PBX.Size = New Size(PW * size, PH * size)
                    blposW = PBX.Location.X
                    blposH = PBX.Location.Y
                    pctW = CInt((PW - (size * PW)) / 2.5) + blposW
                    pctH = CInt((PH - (size * PH)) / maxbot) + blposH
                    PBX.Location = New Point(pctW, pctH)

                    If PBX.Height > My.Computer.Screen.WorkingArea.Height Then
                        blposW = PBX.Location.X
                        blposH = PBX.Location.Y
                        botY = Math.Abs(blposH) + 90
                        botX = Math.Abs(blposW) + 30
                        smallbtn.Top = botY + 90
                        smallbtn.Left = botX + 30
                        largbnt.Top = botY + 90
                        largbnt.Left = botX + 70
                        Exit Sub
                    End If
                End If
                ' In the normal case the buttons return to their fixed spots: top 90, with left 30
                ' for the small button and 70 for the large one.
                smallbtn.Top = botY
                smallbtn.Left = botX
                largbnt.Top = botY
                largbnt.Left = botX + 40
            End If

        Catch ex As Exception
            normalsize()
        End Try

    End Sub
    ''' <summary>
    ''' Enlarges PBX by 1.2 using the same edge-shift formulas as the wheel handler, and parents
    ''' both buttons to PBX so their positions are inside the picture.
    ''' </summary>
    Private Sub largbnt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles largbnt.Click
        Try
            Dim botY, botX As Integer 'branch code added to handle extremely large pictures
            Dim maxbot As Double
            Dim PH, PW, size As Double
            PH = PBX.Height
            PW = PBX.Width
            maxbot = (origW / origH) * 2 ' this i-e means this pic 2X greater than logical limit---may differe for portrait orientation
            smallbtn.Parent = PBX
            largbnt.Parent = PBX
            botX = 30 ' this is used for location of small large buttons and max small limitation
            botY = 90
            size = 1.2
            PBX.Size = New Size(PW * size, PH * size) 'enlarge

            blposW = PBX.Location.X
            blposH = PBX.Location.Y
            pctH = CInt((PH - (size * PH)) / maxbot) + blposH
            pctW = CInt((PW - (size * PW)) / 2.5) + blposW
            PBX.Location = New Point(pctW, pctH)

            If PBX.Height > My.Computer.Screen.WorkingArea.Height Then
                blposW = PBX.Location.X
                blposH = PBX.Location.Y
                botY = Math.Abs(blposH) + 90
                botX = Math.Abs(blposW) + 30
                smallbtn.Top = botY + 90
                smallbtn.Left = botX + 30
                largbnt.Top = botY + 90
                largbnt.Left = botX + 70
                Exit Sub
            End If
            smallbtn.Top = botY
            smallbtn.Left = botX
            largbnt.Top = botY
            largbnt.Left = botX + 40
        Catch ex As Exception
            normalsize()
        End Try
    End Sub
    ''' <summary>
    ''' Shrinks PBX by 0.8. A picture narrower than 150 pixels is not shrunk further, but the
    ''' buttons are still reparented first.
    ''' </summary>
    Private Sub smallbtn_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smallbtn.Click
        'New size

        Dim botY, botX As Integer
        Dim maxbot As Double
        Dim PH, PW As Double
        PH = PBX.Height
        PW = PBX.Width
        maxbot = (origW / origH) * 2 ' this i-e means this pic 2X greater than logical limit---may differe for portrait orientation

        smallbtn.Parent = PBX
        largbnt.Parent = PBX
        botX = 30 ' this is used for location of small large buttons and max small limitation
        botY = 90
        If PBX.Width < 150 Then Exit Sub

        Dim size As Double
        size = 0.8
        PBX.Size = New Size(PW * size, PH * size)
        blposW = PBX.Location.X
        blposH = PBX.Location.Y
        ' Shrinking by a fifth moves the left edge right by 1/2.5 of the lost width. For example,
        ' PW = 500 loses 100 pixels and moves 40 to the right.
        pctW = CInt((PW - (size * PW)) / 2.5) + blposW
        pctH = CInt((PH - (size * PH)) / maxbot) + blposH
        tempnum = CInt((PW - (size * PW)) / 6) + blposW
        PBX.Location = New Point(pctW, pctH)
        blposW = PBX.Location.X
        blposH = PBX.Location.Y
        blposW = PBX.Location.X
        blposH = PBX.Location.Y
        If PBX.Height > My.Computer.Screen.WorkingArea.Height Then
            blposW = PBX.Location.X
            blposH = PBX.Location.Y
            botY = Math.Abs(blposH) + 90
            botX = Math.Abs(blposW) + 30
            smallbtn.Top = botY + 90
            smallbtn.Left = botX + 30
            largbnt.Top = botY + 90
            largbnt.Left = botX + 70
        Else
            smallbtn.Top = botY
            smallbtn.Left = botX
            largbnt.Top = botY
            largbnt.Left = botX + 40
        End If
    End Sub
    ''' <summary>
    ''' A right-button press starts a drag. tpcT holds the pointer's X offset from the picture and
    ''' tpcL its Y offset, both in screen coordinates, so that MouseMove can keep the picture under
    ''' the pointer.
    ''' </summary>
    Private Sub PBX_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PBX.MouseDown
        If Cowphotobx.Visible Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' The hand cursor doubles as a drag flag: the PictureBox click handlers skip their
            ' work while it is showing.
            tpcT = MousePosition.X - PBX.Location.X
            tpcL = MousePosition.Y - PBX.Location.Y
            movephoto = True
            PBX.Cursor = Cursors.Hand

        End If
    End Sub
    ''' <summary>
    ''' Moves the expanded picture with the pointer while the right button is held, then keeps the
    ''' zoom buttons inside its visible part.
    ''' </summary>
    Private Sub PBX_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PBX.MouseMove
        If Cowphotobx.Visible Then Exit Sub
        If photoexpanded = False Then Exit Sub
        Dim botX As Integer = 30
        Dim botY As Integer = 90
        Dim tempX, tempY As Integer
        ' Screen coordinates of the pointer are compared with the form bounds, so the drag halts
        ' near the right and bottom edges.
        If MousePosition.Y + 20 > Me.Bottom Or MousePosition.X + 20 > Me.Right Then Exit Sub
        If MousePosition.Y < Me.Top Or MousePosition.X < Me.Left Then Exit Sub

        If movephoto Then
            If e.Button = Windows.Forms.MouseButtons.Right Then
                ' The new location is the pointer position minus the offset stored on mouse-down,
                ' so the picture does not jump to the pointer.
                tempX = MousePosition.X - tpcT
                tempY = MousePosition.Y - tpcL
                If PBX.Location.X <= Me.Width And PBX.Location.Y <= Me.Bottom Then
                    PBX.Location = New Point(tempX, tempY)
                End If
            End If
            blposW = PBX.Location.X
            blposH = PBX.Location.Y
            ' Each button offset is only replaced when the matching location is negative. For
            ' example, a location of (-120, 40) gives botX = 120 and botY = 90, so the small
            ' button goes to left 150, top 180 and the large one to left 190.
            If blposW < 0 Then botX = Math.Abs(blposW)
            If blposH < 0 Then botY = Math.Abs(blposH)
            smallbtn.Top = botY + 90
            smallbtn.Left = botX + 30
            largbnt.Top = botY + 90
            largbnt.Left = botX + 70
        End If


    End Sub
    ''' <summary>
    ''' Ends any drag and restores the arrow cursor, which lets the next click enlarge a picture
    ''' again.
    ''' </summary>
    Private Sub PBX_Mouseup(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PBX.MouseUp

        PBX.Cursor = Cursors.Arrow
        movephoto = False
    End Sub
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

        ' The cursor check is made on the box PBX pointed to before this click, which is the one
        ' that may still show the hand cursor.
        If PBX.Cursor = Cursors.Hand Then Exit Sub
        PBX = PictureBox1
        PBX.Top = 0
        PBX.Left = 0
        fullsize()
        ' The top after fullsize is kept in resetpos, and picnum records which of the six slots is
        ' enlarged.
        resetpos = PBX.Top
        picnum = 1
    End Sub
    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click

        If PBX.Cursor = Cursors.Hand Then Exit Sub
        PBX = PictureBox2
        PBX.Top = 0
        PBX.Left = 0
        fullsize()
        resetpos = PBX.Top
        picnum = 2
    End Sub
    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click

        If PBX.Cursor = Cursors.Hand Then Exit Sub
        PBX = PictureBox3
        PBX.Top = 0
        PBX.Left = 0
        fullsize()
        resetpos = PBX.Top
        picnum = 3
    End Sub
    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click

        If PBX.Cursor = Cursors.Hand Then Exit Sub
        PBX = PictureBox4
        PBX.Top = 0
        PBX.Left = 0
        fullsize()
        resetpos = PBX.Top
        picnum = 4
    End Sub
    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click

        If PBX.Cursor = Cursors.Hand Then Exit Sub
        PBX = PictureBox5
        PBX.Top = 0
        PBX.Left = 0
        fullsize()
        resetpos = PBX.Top
        picnum = 5
    End Sub
    Private Sub PictureBox6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox6.Click

        If PBX.Cursor = Cursors.Hand Then Exit Sub
        PBX = PictureBox6
        PBX.Top = 0
        PBX.Left = 0
        fullsize()
        resetpos = PBX.Top
        picnum = 6
    End Sub
    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

        phtname = Label1.Text
        picnum = 1
        Panel1.Visible = True
        ' Opens Panel1 for the chosen slot in view mode. phtname carries the label text with its
        ' ".JPG" suffix.
        edit = False
        Panel1.BringToFront()
    End Sub
    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

        phtname = Label2.Text
        picnum = 2
        edit = False
        Panel1.Visible = True
        Panel1.BringToFront()
    End Sub
    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click

        phtname = Label3.Text
        picnum = 3
        edit = False
        Panel1.Visible = True
        Panel1.BringToFront()
    End Sub
    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click

        phtname = Label4.Text
        picnum = 4
        edit = False
        Panel1.Visible = True
        Panel1.BringToFront()
    End Sub
    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click

        phtname = Label5.Text
        picnum = 5
        edit = False
        Panel1.Visible = True
        Panel1.BringToFront()
    End Sub
    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click

        phtname = Label6.Text
        picnum = 6
        edit = False
        Panel1.Visible = True
        Panel1.BringToFront()
    End Sub
    ''' <summary>
    ''' Moves forward one page of six. GetNextset wraps to the start when this passes the end of the
    ''' list.
    ''' </summary>
    Private Sub nextbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nextbtn.Click

        here = here + 6
        GetNextset()
    End Sub
    ''' <summary>
    ''' Moves back one page of six, stopping at the first page.
    ''' </summary>
    Private Sub Backbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Backbtn.Click

        here = here - 6
        If here < 0 Then here = 0
        GetNextset()
    End Sub
    Private Sub exitbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitbtn.Click
        ' When PictureBox1 has no image, the form closes at once without touching the other slots.
        If PictureBox1.Image Is Nothing Then Me.Close() : Exit Sub
        PictureBox1.Image.Dispose()
        If Not PictureBox2.Image Is Nothing Then PictureBox2.Image.Dispose()
        If Not PictureBox3.Image Is Nothing Then PictureBox3.Image.Dispose()
        If Not PictureBox4.Image Is Nothing Then PictureBox4.Image.Dispose()
        If Not PictureBox5.Image Is Nothing Then PictureBox5.Image.Dispose()
        If Not PictureBox6.Image Is Nothing Then PictureBox6.Image.Dispose()
        ' The images are disposed first, then a full collection is forced before the form closes.
        System.GC.Collect()
        Me.Close()
    End Sub
End Class
