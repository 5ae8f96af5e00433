' Shows, sizes, zooms, drags, sets and deletes a cow's photo in the Cowphotobx picture box, and
' drives four pedigree text boxes. getphoto resolves the photo name (Cowname + ".JPG" under
' Custdir\CowPhotos, or "photo" for the built-in default), loads the image and records the name
' through putcowdir. Findnewphoto lets the user browse for a picture, and Setphotobtn_Click then
' copies it in, or deletes the stored file, depending on the button's text. The wheel, size-button
' and drag handlers share origW/origH, blposW/blposH, pctW/pctH and movephoto, and keep smallbtn
' and largbnt placed. While chtree is "yes" the tree boxes copy typed text into tree(1..4);
' otherwise a click loads the named cow through gettreecow.
Partial Public Class Mainpage
    Inherits Form

#Region "Cowphoto"
    ''' <summary>
    ''' Returns the box to its resting place at (7,100). The divisor is photohight/70, further
    ''' divided by the shared ratio field when it is positive, so the box height always works out to
    ''' 70*ratio pixels whatever the image size. Example: a 2100x1400 image with ratio 1 gives
    ''' photoscale 20 and a 105x70 box.
    ''' </summary>
    Private Sub minimizephoto()
        Dim minphotoheight As Double = 2
        Dim photoscale As Double = 12
        ' getphoto clears this flag the same way.
        photoexpanded = False
        minphotoheight = photohight / 500
        'resizing the photo to fit the box
        photoscale = photohight / 70

        ' A zero or negative ratio skips the adjustment, so ratio is never used as a divisor.
        If ratio > 0 Then
            photoscale /= ratio
        End If
        If ratio > 0 Then
            minphotoheight /= ratio
        End If

        Cowphotobx.Location = New System.Drawing.Point(7, 100)
        ' Size takes Integers, so the Double quotients are rounded by VB's implicit conversion.
        Cowphotobx.Size = New System.Drawing.Size((photowidth / photoscale), (photohight / photoscale))


        ' A docked control has its bounds set by the parent's layout, so docking is turned off for
        ' the Location and Size above to hold.
        Cowphotobx.Dock = DockStyle.None
        Setphotobtn.Visible = False
        Printphotobtn.Visible = False

        ' photmvH and photmvV are what MouseMove subtracts from the cursor position; getphoto
        ' resets them too.
        photmvH = 0
        photmvV = 0
        smallbtn.Hide()
        largbnt.Hide()
    End Sub
    ''' <summary>
    ''' Only the sign of e.Delta matters. A negative delta shrinks the box by 5% per event, and a
    ''' zero or positive one grows it by 5%. Any exception falls back to minimizephoto.
    ''' </summary>
    Private Sub Cowphotobx_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Cowphotobx.MouseWheel
        ' This local shadows the class-level ratio field, so wheel zooming never changes the
        ' sizing used by getphoto and minimizephoto.
        Dim ratio As Double

        Try
            If My.Computer.Mouse.WheelExists = True Then
                Dim PHH As Double = Cowphotobx.Height
                Dim PHW As Double = Cowphotobx.Width
                Dim ratH As Double
                ' ratH is the divisor for the vertical shift. Example: origW 800 and origH 600
                ' give 800/600*2 = 2.667.
                ratH = origW / origH * 2
                Dim buttonLocationX As Integer = 30
                Dim buttonLocationY As Integer = 90
                ratio = CDbl(e.Delta / 100)
                If ratio < 0 Then
                    ratio = 0.95
                Else
                    ratio = 1.05
                End If

                ' A box taller than the screen's working area zooms about its current position:
                ' left by half the width change and up by the height change over ratH. Example:
                ' 1000x1200 at ratio 1.05 becomes 1050x1260, X moves by CInt(-50/2) = -25 and Y by
                ' CInt(-60/2.667) = -22.
                If Cowphotobx.Height > My.Computer.Screen.WorkingArea.Height Then

                    If ratio > 1 Then
                        Cowphotobx.Size = New System.Drawing.Size(PHW * ratio, PHH * ratio)
                        blposW = Me.Cowphotobx.Location.X
                        blposH = Me.Cowphotobx.Location.Y
                        pctH = CInt((PHH - ratio * PHH) / ratH) + blposH
                        pctW = CInt((PHW - ratio * PHW) / 2) + blposW
                        ' Once the box is narrower than the working area, its left edge is pinned
                        ' at 5 px.
                        If Cowphotobx.Width < My.Computer.Screen.WorkingArea.Width Then pctW = 5
                        Cowphotobx.Location = New System.Drawing.Point(pctW, pctH)

                        blposW = Me.Cowphotobx.Location.X
                        blposH = Me.Cowphotobx.Location.Y
                        ' The absolute value of the box's location becomes the button offset, so a
                        ' box scrolled to negative coordinates still gets positive button
                        ' positions.
                        buttonLocationY = Math.Abs(blposH) + 90
                        buttonLocationX = Math.Abs(blposW) + 30
                    Else
                        Cowphotobx.Size = New System.Drawing.Size(PHW * ratio, PHH * ratio)

                        blposW = Me.Cowphotobx.Location.X
                        blposH = Me.Cowphotobx.Location.Y
                        pctW = CInt((PHW - ratio * PHW) / 2) + blposW
                        pctH = CInt((PHH - ratio * PHH) / ratH) + blposH
                        If Cowphotobx.Width < My.Computer.Screen.WorkingArea.Width Then pctW = 5
                        Cowphotobx.Location = New System.Drawing.Point(pctW, pctH)

                        blposW = Me.Cowphotobx.Location.X
                        blposH = Me.Cowphotobx.Location.Y
                        buttonLocationX = Math.Abs(blposW) + 30
                        buttonLocationY = Math.Abs(blposH) + 90

                    End If
                Else
                    ' A box that fits the screen is pinned at (5,5) and never drops below half its
                    ' original size. Example: with origH 600, a height under 300 snaps the box to
                    ' origW/2 by 300.
                    Cowphotobx.Location = New System.Drawing.Point(5, 5)
                    Cowphotobx.Size = New System.Drawing.Size(PHW * ratio, PHH * ratio)
                    If Cowphotobx.Height < CInt(origH / 2) Then
                        Cowphotobx.Height = origH / 2
                        Cowphotobx.Width = origW / 2
                    End If

                End If

                ' Without the tall-box branch the buttons keep their 30/90 defaults. largbnt
                ' always sits 40 px right of smallbtn.
                smallbtn.Top = buttonLocationY
                smallbtn.Left = buttonLocationX
                largbnt.Top = buttonLocationY
                largbnt.Left = buttonLocationX + 40
            End If
        Catch ex As Exception
            minimizephoto()

        End Try
    End Sub
    ''' <summary>
    ''' Grows the box by 20%. A tall box shifts left by the width change over 3.5 and up by the
    ''' height change over ratH. Example: 1000x1500 becomes 1200x1800, and X moves by CInt(-200/3.5)
    ''' = -57. Exceptions are swallowed.
    ''' </summary>
    Private Sub largbnt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles largbnt.Click
        Try

            Dim PHH As Double = Cowphotobx.Height
            Dim PHW As Double = Cowphotobx.Width
            Dim buttonLocationX As Integer = 30

            Dim buttonLocationY As Integer = 90
            Dim ratH As Double
            ratH = origW / origH * 3.5
            Dim ratio As Double = 1.2
            If Cowphotobx.Height > My.Computer.Screen.WorkingArea.Height And ratio > 0 Then
                Cowphotobx.Size = New System.Drawing.Size(PHW * ratio, PHH * ratio)
                blposW = Me.Cowphotobx.Location.X
                blposH = Me.Cowphotobx.Location.Y
                pctH = CInt((PHH - ratio * PHH) / ratH) + blposH
                pctW = CInt((PHW - ratio * PHW) / 3.5) + blposW

                buttonLocationX = Math.Abs(blposW)
                buttonLocationY = Math.Abs(blposH)
                Cowphotobx.Location = New System.Drawing.Point(pctW, pctH)

                blposW = Me.Cowphotobx.Location.X
                blposH = Me.Cowphotobx.Location.Y
                buttonLocationY = Math.Abs(blposH) + 90
                buttonLocationX = Math.Abs(blposW) + 30
            Else
                ' A box that fits on screen gets the buttons as its children, so their Top/Left
                ' below are measured from the box's own corner.
                buttonLocationX = 30
                buttonLocationY = 90
                smallbtn.Parent = Cowphotobx
                largbnt.Parent = Cowphotobx
                Cowphotobx.Location = New System.Drawing.Point(5, 5)
                Cowphotobx.Size = New System.Drawing.Size(PHW * ratio, PHH * ratio)


            End If
            smallbtn.Top = buttonLocationY
            smallbtn.Left = buttonLocationX
            largbnt.Top = buttonLocationY
            largbnt.Left = buttonLocationX + 40

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Shrinks the box by 20%, but only when it is at least 150 px wide. First, a box whose bottom
    ''' edge is above the form's height is snapped to (5,5).
    ''' </summary>
    Private Sub smallbtn_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smallbtn.Click
        Dim buttonLocationX As Integer
        Dim buttonLocationY As Integer
        Dim PHH As Double = Cowphotobx.Height
        Dim PHW As Double = Cowphotobx.Width
        Dim ratH As Double
        ratH = origW / origH * 3.5
        If Cowphotobx.Bottom < Me.Height Then
            Cowphotobx.Top = 5
            Cowphotobx.Left = 5
        End If

        If Cowphotobx.Width < 150 Then

        Else

            Dim ratio As Double
            ratio = 0.8


            If Cowphotobx.Height > My.Computer.Screen.WorkingArea.Height And ratio > 0 Then
                Cowphotobx.Size = New System.Drawing.Size(PHW * ratio, PHH * ratio)

                blposW = Me.Cowphotobx.Location.X
                blposH = Me.Cowphotobx.Location.Y
                pctW = CInt((PHW - ratio * PHW) / 3.5) + blposW
                pctH = CInt((PHH - ratio * PHH) / ratH) + blposH

                ' Shrinking moves the computed corner inward, so the offsets are capped at 5.
                ' Example: a computed pctW of 40 becomes 5, keeping the left edge from drifting
                ' right.
                If pctW > 5 Then pctW = 5
                If pctH > 5 Then pctH = 5
                Cowphotobx.Location = New System.Drawing.Point(pctW, pctH)

                blposW = Me.Cowphotobx.Location.X
                blposH = Me.Cowphotobx.Location.Y
                buttonLocationX = Math.Abs(blposW) + 30
                buttonLocationY = Math.Abs(blposH) + 90

            Else
                buttonLocationX = 30
                buttonLocationY = 90
                Cowphotobx.Location = New System.Drawing.Point(5, 5)

                Cowphotobx.Size = New System.Drawing.Size(PHW * ratio, PHH * ratio)
                smallbtn.Parent = Cowphotobx
                largbnt.Parent = Cowphotobx
            End If

            ' Same floor as the wheel handler: never less than half the original size.
            If Cowphotobx.Height < CInt(origH / 2) Then

                Cowphotobx.Height = origH / 2
                Cowphotobx.Width = origW / 2
            End If

            smallbtn.Top = buttonLocationY
            smallbtn.Left = buttonLocationX
            largbnt.Top = buttonLocationY
            largbnt.Left = buttonLocationX + 40

        End If
    End Sub
    ''' <summary>
    ''' Records the grab offset between the cursor and the box's corner, X in tpcT and Y in tpcL.
    ''' MouseMove subtracts the same values, so the point grabbed stays under the cursor.
    ''' </summary>
    Private Sub Cowphotobx_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Cowphotobx.MouseDown


        tpcT = Control.MousePosition.X - Cowphotobx.Location.X
        tpcL = Control.MousePosition.Y - Cowphotobx.Location.Y
        ' Dragging lasts until MouseUp clears movephoto.
        movephoto = True
        Cowphotobx.Cursor = Cursors.Hand
    End Sub

    ''' <summary>
    ''' Moves are ignored when the cursor is within 20 px of the form's right or bottom edge, or
    ''' beyond its top or left edge.
    ''' </summary>
    Private Sub Cowphotobx_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Cowphotobx.MouseMove
        Dim buttonLocationX As Integer = 30
        Dim buttonLocationY As Integer = 90
        Dim maxX, minX, maxY, minY As Integer
        If Control.MousePosition.Y + 20 > Me.Bottom Or Control.MousePosition.X + 20 > Me.Right Then
            Exit Sub

        End If
        If Control.MousePosition.Y < Me.Top Or Control.MousePosition.X < Me.Left Then
            Exit Sub
        End If
        If movephoto = True Then
            maxX = Control.MousePosition.X - photmvH
            minY = Control.MousePosition.Y - photmvV
            ' The new corner is the cursor minus the grab offset. Example: an offset of (100,50)
            ' with the cursor at (600,400) puts the box at (500,350).
            minX = Control.MousePosition.X - tpcT
            maxY = Control.MousePosition.Y - tpcL
            ' The box moves only while its current corner is no further right than the form's
            ' width and no lower than its bottom.
            If Me.Cowphotobx.Location.X <= Me.Width And Me.Cowphotobx.Location.Y <= Me.Bottom Then
                Cowphotobx.Location = New System.Drawing.Point(minX, maxY)
            End If

            blposW = Me.Cowphotobx.Location.X
            blposH = Me.Cowphotobx.Location.Y
            ' The 30/90 defaults are replaced by the absolute location only on a negative axis.
            If blposW < 0 Then buttonLocationX = Math.Abs(blposW)
            If blposH < 0 Then buttonLocationY = Math.Abs(blposH)
            smallbtn.Top = Control.MousePosition.Y
            smallbtn.Left = Control.MousePosition.X
            largbnt.Top = buttonLocationY
            largbnt.Left = buttonLocationX + 40
            ' These four assignments give the buttons' final positions. Example: a box at
            ' (-200,20) gives smallbtn (230,180) and largbnt (270,180).
            smallbtn.Top = buttonLocationY + 90
            smallbtn.Left = buttonLocationX + 30
            largbnt.Top = buttonLocationY + 90
            largbnt.Left = buttonLocationX + 70


        End If
    End Sub
    Private Sub Cowphotobx_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Cowphotobx.MouseUp
        Cowphotobx.Cursor = Cursors.Arrow
        movephoto = False
    End Sub
    ''' <summary>
    ''' Works out which file to show. A photo value other than "photo" or the cow's own name becomes
    ''' Cowname + ".JPG" if that file exists, or "photo" if not, and exactly one of the two checks
    ''' then records it through putcowdir. A value already equal to "photo" skips the file check.
    ''' </summary>
    Private Sub getphoto()
        '#4 importing pictures to file
        Dim minphotoheight As Double = 12

        If photo <> Cowname + ".JPG" And photo <> "photo" Then
            photo = Cowname + ".JPG"
            If My.Computer.FileSystem.FileExists(Custdir + "\CowPhotos\" + photo) Then
                putcowdir()
            End If
            If Not My.Computer.FileSystem.FileExists(Custdir + "\CowPhotos\" + photo) Then
                photo = "photo"
                putcowdir()
            End If
        End If
        ''importing photos to file
        Try

            Me.Cowphotobx.Location = New System.Drawing.Point(7, 100)

            ' A recorded name whose file has gone falls through to the default image, and photo is
            ' reset to "photo" and saved.
            If photo <> "photo" Then
                If My.Computer.FileSystem.FileExists(Custdir + "\CowPhotos\" + photo) Then
                    Setphotobtn.Text = "Delete Photo"
                    Setphotobtn.Visible = False
                    Printphotobtn.Visible = False
                    ' Bitmap.FromFile keeps the file locked until the image is disposed. That is
                    ' why deleting disposes the image first. The picture library opens the path
                    ' itself, so under Mono its "\" become the system's separator.
                    Cowphotobx.Image = System.Drawing.Bitmap.FromFile((Custdir + "\CowPhotos\" + photo).Replace("\"c, IO.Path.DirectorySeparatorChar))
                    photohight = Cowphotobx.Image.Height
                    photowidth = Cowphotobx.Image.Width
                    ' Same sizing as minimizephoto: the box height comes to 70*ratio. Example: a
                    ' 4000x3000 image with ratio 1.5 gives a divisor of 28.57 and a 140x105 box.
                    minphotoheight = photohight / 70
                    'resizing the photo to fit the box
                    If ratio > 0 Then
                        minphotoheight /= ratio
                    End If
                    Cowphotobx.Size = New System.Drawing.Size((photowidth / minphotoheight), (photohight / minphotoheight))
                    ' StretchImage makes the full image fill the smaller box.
                    Cowphotobx.SizeMode = PictureBoxSizeMode.StretchImage


                Else
                    '#14	NetX36	Set cow photo to defalt photo--NetR342----NetY227	
                    Cowphotobx.Image = My.Resources.Resources.defaltphoto
                    ' The factor of 650 cancels in the divisor, so the default image still gets a
                    ' box 70*ratio pixels high.
                    photohight = Cowphotobx.Image.Height * 650
                    photowidth = Cowphotobx.Image.Width * 650
                    minphotoheight = photohight / 70
                    'resizing the photo to fit the box
                    If ratio > 0 Then
                        minphotoheight /= ratio
                    End If
                    Cowphotobx.Size = New System.Drawing.Size((photowidth / minphotoheight), (photohight / minphotoheight))
                    Setphotobtn.Visible = False
                    Printphotobtn.Visible = False
                    Setphotobtn.Text = "Set this photo for cow"
                    photo = "photo"
                    putcowdir()

                End If
            Else
                ' defaltimage only changes the display. It leaves photo and the cow record alone.
                defaltimage()
            End If


        Catch ex As Exception
            ' The state reset after this Try runs on error as well.
            MessageBox.Show("Error getting cow's photo--Please inform developer--" & ex.Message)
        End Try
        photoexpanded = False
        photmvH = 0
        photmvV = 0
    End Sub
    ''' <summary>
    ''' Shows the built-in image with getphoto's sizing. The button text is set so a later
    ''' Setphotobtn click copies rather than deletes.
    ''' </summary>
    Private Sub defaltimage()
        Dim minphotoheight As Double = 12
        Cowphotobx.Image = My.Resources.Resources.defaltphoto
        photohight = Cowphotobx.Image.Height * 650
        photowidth = Cowphotobx.Image.Width * 650
        minphotoheight = photohight / 70
        'resizing the photo to fit the box
        If ratio > 0 Then
            minphotoheight /= ratio
        End If
        Cowphotobx.Size = New System.Drawing.Size((photowidth / minphotoheight), (photohight / minphotoheight))
        Setphotobtn.Visible = False
        Printphotobtn.Visible = False
        Setphotobtn.Text = "Set this photo for cow"
    End Sub

    Private Sub Findnewphoto()
        Dim minphotoheight As Double = 2
        Dim ratio As Double = 12
        Photocancelbtn.Visible = False
        Try

            ' On the first call photofilePath holds "nothing" and the dialog opens on the Desktop,
            ' or on My Pictures when the OS full name contains "Vista" or the character "7". Later
            ' calls reuse InitialDirectory, which the previous pick left set.
            If photofilePath = "nothing" Then
                'the starting point of the set photo box
                photofilePath = My.Computer.FileSystem.SpecialDirectories.Desktop
                If My.Computer.Info.OSFullName.Contains("Vista") Then photofilePath = My.Computer.FileSystem.SpecialDirectories.MyPictures
                If My.Computer.Info.OSFullName.Contains("7") Then photofilePath = My.Computer.FileSystem.SpecialDirectories.MyPictures
            Else
                'the next time thru
                photofilePath = PhotoFileDialog.InitialDirectory
            End If

            PhotoFileDialog.InitialDirectory = photofilePath
            PhotoFileDialog.Filter = "JPG files(*.JPG)|*.JPG|All files (*.*)|*.*"

            If PhotoFileDialog.ShowDialog() = DialogResult.OK Then

                ' The chosen picture is sized to 500 px high. Example: a 2000x1500 image gives a
                ' divisor of 3 and a box about 667x500.
                Cowphotobx.Image = System.Drawing.Bitmap.FromFile(PhotoFileDialog.FileName)
                Cowphotobx.BringToFront()
                photohight = Cowphotobx.Image.Height
                photowidth = Cowphotobx.Image.Width
                'the height of the photo that equals the screen
                minphotoheight = photohight / 500

                'resizing the photo to fit the box
                Cowphotobx.Location = New System.Drawing.Point(5, 5)
                Cowphotobx.Size = New System.Drawing.Size((photowidth / minphotoheight), (photohight / minphotoheight))
                Cowphotobx.Dock = DockStyle.None
                Setphotobtn.Text = "Set this photo for cow"
                Setphotobtn.Visible = True
                Photocancelbtn.Visible = True
                Photocancelbtn.BringToFront()
                Setphotobtn.BringToFront()
                ' pick holds the chosen path and is the copy source for Setphotobtn_Click.
                pick = PhotoFileDialog.FileName
                PhotoFileDialog.InitialDirectory = PhotoFileDialog.FileName
            End If
        Catch ex As Exception
            MessageBox.Show("Could not access or copy Photos " & ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' The button's text selects the action. "Set this photo for cow" copies pick in as Cowname +
    ''' ".JPG", while "Delete Photo" confirms and then removes the stored file.
    ''' </summary>
    Private Sub Setphotobtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Setphotobtn.Click
        Photocancelbtn.Visible = False
        Dim tempname As String
        '#4 importing pictures to file
        Dim minphotoheight As Double = 12

        Try
            If Not My.Computer.FileSystem.FileExists(Custdir + "\CowPhotos") Then

                My.Computer.FileSystem.CreateDirectory((Custdir + "\CowPhotos"))
            End If
        Catch fileex As Exception
            ' If the CowPhotos folder can't be created, the click ends before any copy or delete.
            MessageBox.Show("Sorry Unable to Create Folder for CowPhotos" & fileex.Message)
            Exit Sub
        End Try
        Try
            'importing photos to file
            If Setphotobtn.Text = "Set this photo for cow" Then
                tempname = Cowname + ".JPG"
                photo = tempname

                putcowdir()
                ' Without the overwrite argument, CopyFile throws when the destination already
                ' exists, so the catch below reports it and ends the click.
                My.Computer.FileSystem.CopyFile(pick, Custdir + "\CowPhotos\" + tempname)

                MessageBox.Show("Photo copied and sent to Cow files")
                Setphotobtn.Text = "Delete Photo"

                ' photo now equals Cowname + ".JPG", so getphoto loads the new file directly. The
                ' Exit Sub keeps the click out of the delete branch, whose text the button now
                ' carries.
                getphoto()
                playclick()
                Exit Sub
            End If
        Catch photoerror As Exception
            MessageBox.Show("Sorry Unable to Save Photo--photo file formate for Herd Books use is .JPG,.JPEG or .JPE" & photoerror.Message)
            Exit Sub
        End Try

        If Setphotobtn.Text = "Delete Photo" Then
            Try
                'disposing of photo before we remove file
                Cowphotobx.Image.Dispose()
                System.GC.Collect()
                ' The default image is shown and sized before the confirmation. A Cancel leaves
                ' the file and the photo name untouched.
                Cowphotobx.Image = My.Resources.Resources.defaltphoto
                Cowphotobx.Location = New System.Drawing.Point(7, 100)
                photohight = Cowphotobx.Image.Height * 650
                photowidth = Cowphotobx.Image.Width * 650
                minphotoheight = photohight / 70
                If ratio > 0 Then
                    minphotoheight /= ratio
                End If
                Cowphotobx.Size = New System.Drawing.Size((photowidth / minphotoheight), (photohight / minphotoheight))

                ' MsgBoxResult.Cancel and DialogResult.Cancel share the value 2, so the comparison
                ' matches a Cancel click.
                tempnum = MessageBox.Show("Delete current photo for " & Cowname, "Delete Photo", MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
                If tempnum = MsgBoxResult.Cancel Then Exit Sub
                My.Computer.FileSystem.DeleteFile((Custdir + "\CowPhotos\" + photo))
                photo = "photo"
                putcowdir()
                MessageBox.Show("Photo Deleted")
                playclick()
            Catch ex As Exception
                MessageBox.Show("Sorry Unable to Delete Photo" & ex.Message)

            End Try
        End If
    End Sub
    ''' <summary>
    ''' Discards a browsed picture. minimizephoto sizes from photohight/photowidth, which
    ''' Findnewphoto set from that picture, so the resting box keeps its proportions.
    ''' </summary>
    Private Sub Photocancelbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Photocancelbtn.Click
        Photocancelbtn.Visible = False
        Setphotobtn.Visible = False
        Cowphotobx.Image = My.Resources.Resources.defaltphoto
        minimizephoto()
    End Sub
#End Region

#Region "Treebox"
    Private Sub cleartree()

        ' Each control directly inside TreePanel whose type name is exactly
        ' System.Windows.Forms.TextBox gets "#", which the click handlers treat as empty. temp
        ' ends up holding the last control's type name.
        For Each con As Control In Me.TreePanel.Controls
            If con.GetType.ToString.Equals("System.Windows.Forms.TextBox") Then
                con.Text = "#"
            End If
            temp = con.GetType.ToString
        Next
    End Sub
    'added for new treebox display
    Private Sub TreeBox1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeBox1.MouseClick
        ' While chtree is "yes", a click clears the box instead. That fires TextChanged, which
        ' empties tree(1).
        If chtree = "yes" Then
            TreeBox1.Text = ""
            Exit Sub
        End If
        ' A blank or "#" entry loads nothing. Otherwise the trimmed, uppercased name becomes
        ' Cowname and treeclick records which box was clicked, before gettreecow runs.
        If tree(1).Trim <> "" _
    And tree(1).Trim <> "#" Then
            Cowname = tree(1).Trim
            Cowname = Cowname.ToUpper
            treeclick = 1
            gettreecow()

        End If
    End Sub
    Private Sub TreeBox1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TreeBox1.MouseEnter
        ' Names longer than 6 characters widen the box while the mouse is over it. This box
        ' doubles its current width, whereas boxes 2 to 4 use treebwdth*2. MouseLeave restores
        ' treebwdth.
        If Len(tree(1)) > 6 Then
            TreeBox1.Width = TreeBox1.Width * 2
            TreeBox1.BringToFront()
        End If
    End Sub

    Private Sub TreeBox1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TreeBox1.MouseLeave
        TreeBox1.Width = treebwdth
    End Sub
    Private Sub TreeBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TreeBox1.TextChanged
        ' Only in edit mode does the typed text go into tree(1), uppercased.
        If chtree = "yes" Then
            tree(1) = TreeBox1.Text
            tree(1) = tree(1).ToUpper
        End If

    End Sub

    ''' <summary>
    ''' Same pattern as TreeBox1 for tree(2), with treeclick set to 2.
    ''' </summary>
    Private Sub TreeBox2_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeBox2.MouseClick
        If chtree = "yes" Then
            TreeBox2.Text = ""
            Exit Sub
        End If

        If tree(2).Trim <> "" _
   And tree(2).Trim <> "#" Then
            Cowname = tree(2).Trim
            Cowname = Cowname.ToUpper
            treeclick = 2

            gettreecow()

        End If
    End Sub
    Private Sub TreeBox2_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TreeBox2.MouseEnter
        If Len(tree(2)) > 6 Then
            ' Example: a treebwdth of 60 widens the box to 120 until MouseLeave.
            TreeBox2.Width = treebwdth * 2
            TreeBox2.BringToFront()
        End If
    End Sub

    Private Sub TreeBox2_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TreeBox2.MouseLeave
        TreeBox2.Width = treebwdth
    End Sub
    Private Sub TreeBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TreeBox2.TextChanged
        ' Edit mode only: keeps tree(2) as the uppercased text.
        If chtree = "yes" Then
            tree(2) = TreeBox2.Text
            tree(2) = tree(2).ToUpper

        End If

    End Sub


    ''' <summary>
    ''' Same pattern for tree(3), with treeclick set to 3.
    ''' </summary>
    Private Sub TreeBox3_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeBox3.MouseClick
        If chtree = "yes" Then
            TreeBox3.Text = ""
            Exit Sub
        End If
        If tree(3).Trim <> "" _
   And tree(3).Trim <> "#" Then
            Cowname = tree(3).Trim
            Cowname = Cowname.ToUpper
            treeclick = 3

            gettreecow()

        End If
    End Sub
    Private Sub TreeBox3_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TreeBox3.MouseEnter
        If Len(tree(3)) > 6 Then
            TreeBox3.Width = treebwdth * 2
            TreeBox3.BringToFront()
        End If
    End Sub

    Private Sub TreeBox3_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TreeBox3.MouseLeave
        TreeBox3.Width = treebwdth
    End Sub
    Private Sub TreeBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TreeBox3.TextChanged
        ' Edit mode only: keeps tree(3) as the uppercased text.
        If chtree = "yes" Then
            tree(3) = TreeBox3.Text
            tree(3) = tree(3).ToUpper

        End If

    End Sub

    ''' <summary>
    ''' Same pattern for tree(4), with treeclick set to 4.
    ''' </summary>
    Private Sub TreeBox4_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeBox4.MouseClick
        If chtree = "yes" Then
            TreeBox4.Text = ""
            Exit Sub
        End If
        If tree(4).Trim <> "" _
   And tree(4).Trim <> "#" Then
            Cowname = tree(4).Trim
            Cowname = Cowname.ToUpper
            treeclick = 4

            gettreecow()

        End If
    End Sub
    Private Sub TreeBox4_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TreeBox4.MouseEnter
        If Len(tree(4)) > 6 Then
            TreeBox4.Width = treebwdth * 2
            TreeBox4.BringToFront()
        End If
    End Sub

    Private Sub TreeBox4_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TreeBox4.MouseLeave
        TreeBox4.Width = treebwdth
    End Sub

    Private Sub TreeBox4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TreeBox4.TextChanged
        ' Edit mode only: keeps tree(4) as the uppercased text.
        If chtree = "yes" Then
            tree(4) = TreeBox4.Text
            tree(4) = tree(4).ToUpper

        End If

    End Sub

#End Region

End Class
