' Shows, resizes and manages cow photo files kept under Custdir & "\CowPhotos" for the form. PBX
' is shared state: the picture-box handlers point it at one of six boxes, and getphoto, fullsize,
' normalsize and save_editphoto all resize or dispose whatever it points at. Adding a photo runs
' addphotobtn_Click, Findnewphoto, sizephoto, then Savephotobtn_Click_1. Editing runs
' Applybtn_Click, handoverphoto, sizephoto, then the same save button, which hands off to
' save_editphoto. The edit flag picks the branch in sizephoto, the save button and
' TextBox1_TextChanged. picnum picks which thumbnail must release its file before an overwrite or
' rename.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Imports System.IO
Partial Public Class VeiwPhotos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the file named by photo into PBX at thumbnail height, or puts the placeholder image
    ''' there when photo holds the literal "photo" or the file is missing.
    ''' </summary>
    Private Sub getphoto()
        Try
            If photo <> "photo" Then
                If My.Computer.FileSystem.FileExists(Custdir & "\CowPhotos\" & photo) = True Then

                    ' Backslashes are swapped for the platform separator so the same path string
                    ' works outside Windows.
                    PBX.Image = Image.FromFile((Custdir & "\CowPhotos\" & photo).Replace("\"c, IO.Path.DirectorySeparatorChar))
                    photohight = PBX.Image.Height
                    photowidth = PBX.Image.Width
                    ' ps is the shrink factor, so the box height becomes photohight / ps = 180 /
                    ' ratio. With ratio 1, a 1200x900 photo gives ps 5 and a 240x180 box.
                    ps = photohight / 180 * ratio
                    ' Small photos are not enlarged. A 120-pixel-high photo with ratio 1 gives ps
                    ' 0.67, which is raised to 1, so the box stays 120 high.
                    If ps < 1.0 Then ps = 1.0
                    PBX.Size = New Size(photowidth / ps, photohight / ps)
                    PBX.SizeMode = PictureBoxSizeMode.Zoom

                Else
                    PBX.Image = My.Resources.defaltphoto
                    ' The 650 * ratio factor cancels out, because ps is the scaled height / 80.
                    ' The placeholder therefore ends up 80 pixels high with its aspect ratio kept.
                    photohight = PBX.Image.Height * 650 * ratio
                    photowidth = PBX.Image.Width * 650 * ratio
                    ps = photohight / 80
                    PBX.Size = New Size(photowidth / ps, photohight / ps)

                End If
            Else
                ' Same placeholder sizing as the missing-file branch, used when no photo name has
                ' been set.
                PBX.Image = My.Resources.defaltphoto
                photohight = PBX.Image.Height * 650 * ratio
                photowidth = PBX.Image.Width * 650 * ratio
                ps = photohight / 80
                PBX.Size = New Size(photowidth / ps, photohight / ps)

            End If
        Catch ex As Exception
            MessageBox.Show("Error getting cow's photo--Please inform developer--" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Enlarges PBX to a centred view and lays the smallbtn and largbnt buttons over it.
    ''' </summary>
    Private Sub fullsize()
        Try
            arrow = 1

            ' origH and origW keep the box size from before enlarging.
            origH = PBX.Height
            origW = PBX.Width
            photohight = PBX.Image.Height * 650 * ratio
            photowidth = PBX.Image.Width * 650 * ratio
            ' The box height works out to 550 / ratio, since photohight / (photohight / 550 *
            ' ratio) leaves only those terms. Width keeps the image's aspect ratio.
            ps = photohight / 550 * ratio
            PBX.Size = New Size(photowidth / ps, photohight / ps)
            PBX.SizeMode = PictureBoxSizeMode.StretchImage
            ' Centres the box, then lifts it by 50 * ratio and moves it left by 10 * ratio. A form
            ' 1000 high with a 550-high box and ratio 1 gives top = 450 / 2 - 50 = 175.
            PBX.Top = (Me.Height - PBX.Height) / 2 - (50 * ratio)
            PBX.Left = (Me.Width - PBX.Width) / 2 - (10 * ratio)
            PBX.BringToFront()
            PBX.Focus()
            photoexpanded = True
            smallbtn.Show()
            largbnt.Show()
            ' Once PBX is their parent, the buttons' Top and Left below are measured from the
            ' photo's corner, not the form's.
            smallbtn.Parent = PBX
            largbnt.Parent = PBX
            smallbtn.Top = (90)
            smallbtn.Left = (30 * ratioW)
            largbnt.Top = (90)
            largbnt.Left = (50 * ratioW)
        Catch ex As Exception
            MessageBox.Show("674 " & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Returns PBX to the normal view. The ratio factors cancel, so the box is 160 high with width
    ''' in proportion, for example 1200x900 gives 213x160.
    ''' </summary>
    Private Sub normalsize()
        Try
            arrow = 1
            photohight = PBX.Image.Height * ratio
            photowidth = PBX.Image.Width * ratio
            ps = photohight / 160
            PBX.Size = New Size(photowidth / ps, photohight / ps)
            PBX.SizeMode = PictureBoxSizeMode.StretchImage
            PBX.BringToFront()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub


    Private Sub herdsbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles herdsbtn.Click
        herdslst.Visible = True
        herdslst.BringToFront()
    End Sub
    ''' <summary>
    ''' Maps the herd list position to a folder under My.Settings.UserDir. Position 0 is a direct
    ''' subfolder; positions 1 to 3 sit under "\Herdbook\".
    ''' </summary>
    Private Sub herdslst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles herdslst.SelectedIndexChanged
        Dim tho As String = ""
        If herdslst.SelectedIndex = 0 Then
            tho = "\" & My.Settings.Herdone
            herdslbl.Text = My.Settings.Herdone
        End If
        If herdslst.SelectedIndex = 1 Then
            tho = "\Herdbook\" & My.Settings.Herdtwo
            herdslbl.Text = My.Settings.Herdtwo
        End If
        If herdslst.SelectedIndex = 2 Then
            tho = "\Herdbook\" & My.Settings.Herdthree
            herdslbl.Text = My.Settings.Herdthree
        End If
        If herdslst.SelectedIndex = 3 Then
            tho = "\Herdbook\" & My.Settings.Herdfour
            herdslbl.Text = My.Settings.Herdfour
        End If
        ' For any other index, such as -1, tho stays empty and Custdir becomes UserDir itself.
        ' getphotonames then runs against the new Custdir.
        Custdir = My.Settings.UserDir & tho
        herdslbl.Visible = True
        herdslst.Visible = False
        getphotonames()
    End Sub

    Private Sub Cowlstbx_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cowlstbx.SelectedIndexChanged
        Cowlstbx.Visible = False
        ' SelectedIndex is -1 when nothing is selected. Returning here keeps SelectedItem.ToString
        ' from being called on Nothing.
        If Cowlstbx.SelectedIndex < 0 Then Exit Sub
        Cowname = Cowlstbx.SelectedItem.ToString
        here = Cowlstbx.SelectedIndex
        GetNextset()
    End Sub
    Private Sub Cowlistbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cowlistbtn.Click
        Cowlstbx.Visible = True
        Cowlstbx.BringToFront()
    End Sub

    Private Sub helplbl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helplbl.Click
        hlptxtlbl.Visible = True
        hlptxtlbl.BringToFront()
    End Sub
    Private Sub hlptxtlbl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hlptxtlbl.Click
        hlptxtlbl.Visible = False
    End Sub
    ''' <summary>
    ''' Each double-click handler points PBX at its own box, puts it back in its grid slot and
    ''' shrinks it with normalsize. The grid has tops 32 or 269 and lefts 13, 251 or 489, each times
    ''' ratio.
    ''' </summary>
    Private Sub PictureBox1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.DoubleClick
        PBX = PictureBox1
        PBX.Top = 32 * ratio
        PBX.Left = 13 * ratio
        normalsize()
        WindowState = FormWindowState.Normal
    End Sub
    Private Sub PictureBox2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox2.DoubleClick
        PBX = PictureBox2
        PBX.Top = 32 * ratio
        PBX.Left = 251 * ratio
        normalsize()
        WindowState = FormWindowState.Normal
    End Sub
    Private Sub PictureBox3_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox3.DoubleClick
        PBX = PictureBox3
        PBX.Top = 32 * ratio
        PBX.Left = 489 * ratio
        normalsize()
        WindowState = FormWindowState.Normal
    End Sub
    Private Sub PictureBox4_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox4.DoubleClick
        PBX = PictureBox4
        PBX.Top = 269 * ratio
        PBX.Left = 13 * ratio
        normalsize()
        WindowState = FormWindowState.Normal
    End Sub
    Private Sub PictureBox5_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5.DoubleClick
        PBX = PictureBox5
        PBX.Top = 269 * ratio
        PBX.Left = 251 * ratio
        normalsize()
        WindowState = FormWindowState.Normal

    End Sub
    Private Sub PictureBox6_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox6.DoubleClick
        PBX = PictureBox6
        PBX.Top = 269 * ratio
        PBX.Left = 489 * ratio
        normalsize()
        WindowState = FormWindowState.Normal
    End Sub
    ''' <summary>
    ''' edit = False puts sizephoto and the save button on the new-photo path.
    ''' </summary>
    Private Sub addphotobtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles addphotobtn.Click
        edit = False
        CropButton.Enabled = False
        TestButton.Enabled = False
        addphotobox.Visible = True
        addphotobox.BringToFront()
        Cowphotobx.Image = My.Resources.defaltphoto
        Cowphotobx.SizeMode = PictureBoxSizeMode.CenterImage
        Findnewphoto()
    End Sub

    Private Sub Cancelbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancelbtn.Click
        addphotobox.Visible = False
    End Sub
    ''' <summary>
    ''' Lets the user pick an image file and loads it into Cowphotobx for sizing. Cancelling the
    ''' dialog or any failure hides the add-photo panel.
    ''' </summary>
    Private Sub Findnewphoto()
        Dim herohei As Double = 12
        Try
            ' "nothing" is a text marker for no remembered folder. On that pass the folder is only
            ' stored; InitialDirectory is set from photofilePath on later calls.
            If photofilePath = "nothing" Then
                photofilePath = My.Computer.FileSystem.SpecialDirectories.Desktop
                If My.Computer.FileSystem.DirectoryExists("MyPictures") Then
                    photofilePath = My.Computer.FileSystem.SpecialDirectories.MyPictures
                End If
            Else
                PhotoFileDialog.InitialDirectory = photofilePath
            End If
            PhotoFileDialog.Filter = "JPG files(*.JPG)|*.JPG|All files (*.*)|*.*"
            If PhotoFileDialog.ShowDialog() = DialogResult.OK Then
                Cowphotobx.Image = Image.FromFile(PhotoFileDialog.FileName)
                sizephoto()
            Else
                addphotobox.Visible = False
            End If
        Catch e As Exception
            MessageBox.Show("Could not access or copy Photos " & e.Message)
            addphotobox.Visible = False
        End Try
        Cowphotobx.Focus()
    End Sub
    ''' <summary>
    ''' Fits the picked or edited photo into the 450x350 Cowphotobx, shows its print size in inches,
    ''' and makes currentImage the working copy that the save paths write out.
    ''' </summary>
    Private Sub sizephoto()
        Dim two As Double = 1
        Try
            Cowphotobx.Width = 450
            Cowphotobx.Height = 350
            ' In edit mode the source is the stored file phtname; otherwise it is the file just
            ' chosen in the dialog.
            If edit = True Then
                originalImage = Image.FromFile((Custdir & "\CowPhotos\" & phtname).Replace("\"c, IO.Path.DirectorySeparatorChar))
            Else
                originalImage = Image.FromFile(PhotoFileDialog.FileName)
            End If
            ' Mono reads a photo that names no dots per inch as 0, where Windows reads 96.
            If originalImage.HorizontalResolution = 0 Then CType(originalImage, Bitmap).SetResolution(96, 96)
            ' Print size is pixels / dots per inch. It is rounded to two places by scaling by 100,
            ' rounding with CInt and dividing back, so 1000 px at 96 dpi gives 10.42.
            Dim orighei As Single = originalImage.Height / originalImage.HorizontalResolution
            Dim origwid As Single = originalImage.Width / originalImage.VerticalResolution
            orighei = CInt(orighei * 100)
            orighei = orighei / 100
            origwid = CInt(origwid * 100)
            origwid = origwid / 100
            curntszlbl.Text = "H " & orighei & " W " & origwid & " in."
            currentImage = originalImage.Clone
            Cowphotobx.BringToFront()
            photohight = Cowphotobx.Image.Height
            photowidth = Cowphotobx.Image.Width
            ' ps is the smaller of the width and height fit factors. A 1800x1200 image gives 0.25
            ' against 0.29, so ps is 0.25 and the box becomes 451x301 after the +1.
            ps = Cowphotobx.Width / originalImage.Width
            two = Cowphotobx.Height / originalImage.Height
            If two < ps Then ps = two
            Cowphotobx.Size = New Size(CInt(photowidth * ps) + 1, CInt(photohight * ps) + 1)
            Cowphotobx.Dock = DockStyle.None
            Setphotobtn.Text = "Save Photo"
            Setphotobtn.Visible = True
            ' Save stays disabled until TextBox1_TextChanged sees a name longer than one
            ' character.
            Setphotobtn.Enabled = False
            Setphotobtn.BringToFront()
            Cancelbtn.BringToFront()
            TextBox1.BringToFront()
            TextBox1.Clear()
            TextBox1.Focus()
            ' The dialog's file name is remembered as the next starting point, even in edit mode,
            ' where the image came from phtname instead.
            pick = PhotoFileDialog.FileName
            PhotoFileDialog.InitialDirectory = PhotoFileDialog.FileName
            photofilePath = PhotoFileDialog.FileName
            ' The scale is rounded to three decimals before it is stored in picscale and passed to
            ' Zoom.
            ps = CInt(ps * 1000) / 1000
            picscale = ps
            Zoom(ps)
            ResizeImage(100)
            undobtn.Enabled = False
            CropButton.Enabled = False
            TestButton.Enabled = False
            Cowphotobx.Enabled = True
        Catch e As Exception
            MessageBox.Show("unable to size picture" & e.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Enters edit mode for the stored photo phtname. It resets the track bar and loaded flag, then
    ''' loads the file into the sizing panel.
    ''' </summary>
    Private Sub handoverphoto()
        edit = True
        TrackBar1.Value = 100
        loaded = False
        addphotobox.Visible = True
        addphotobox.BringToFront()
        Panel1.Visible = False
        Try
            ' Failures while removing the old temporary file are ignored so editing can still
            ' open.
            If My.Computer.FileSystem.FileExists(Custdir & "\CowPhotos\pictemp") Then
                File.Delete(Custdir & "\CowPhotos\pictemp")
            End If
        Catch e As Exception

        End Try

        If My.Computer.FileSystem.FileExists(Custdir & "\CowPhotos\" & phtname) Then
            Cowphotobx.Image = Image.FromFile((Custdir & "\CowPhotos\" & phtname).Replace("\"c, IO.Path.DirectorySeparatorChar))
            ' tempnum holds the pixel count, for example 1200x900 gives 1080000.
            tempnum = Cowphotobx.Image.Width * Cowphotobx.Image.Height
            Cowphotobx.SizeMode = PictureBoxSizeMode.StretchImage
            sizephoto()
            TextBox1.Text = phtname
            ' ogigsz is the file length divided by 1000, so a 250000-byte file gives 250.
            ogigsz = My.Computer.FileSystem.GetFileInfo(Custdir & "\CowPhotos\" & phtname).Length / 1000
        End If
    End Sub

    ''' <summary>
    ''' In edit mode the work goes to save_editphoto. Otherwise the typed name is turned into a new
    ''' .JPG file and the save fails rather than overwrite an existing one.
    ''' </summary>
    Private Sub Savephotobtn_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Setphotobtn.Click
        If edit = True Then
            save_editphoto()
            edit = False
            addphotobox.Visible = False
            Exit Sub
        End If
        Dim stfilename As String
        Try
            If TextBox1.Text = "" Then
                MessageBox.Show("need a name for the photo")
                Exit Sub
            End If

            ' Everything after the first dot is dropped and the name is upper-cased, so
            ' "daisy.jpeg" becomes "DAISY.JPG" and "a.b.c" becomes "A.JPG".
            If TextBox1.Text.Contains(".") Then
                Dim lastparts(1) As String
                lastparts = Split(TextBox1.Text, ".")
                temp = lastparts(0)
                temp = temp.ToUpper + ".JPG"
            Else
                temp = TextBox1.Text.ToUpper & ".JPG"
            End If
            If My.Computer.FileSystem.FileExists(Custdir & "\CowPhotos\" & temp) Then
                MessageBox.Show("Sorry the folder contains a picture with that name- please choose another")
                Exit Sub
            End If
            stfilename = temp
            ' currentImage is written as JPEG whatever the source format was.
            currentImage.Save((Custdir & "\CowPhotos\" & stfilename).Replace("\"c, IO.Path.DirectorySeparatorChar), System.Drawing.Imaging.ImageFormat.Jpeg)
            playclick()
            MessageBox.Show("Photo saved--click Non herd to veiw.--use cowlist to find")
            addphotobox.Visible = False

        Catch ex As Exception

            MessageBox.Show("Sorry Unable to Save Photo--photo file formate for Herd Books use is .JPG,.JPEG or .JPE--Svphbtn" & ex.Message)
            Exit Sub
        End Try
        addphotobox.Visible = False
    End Sub
    ''' <summary>
    ''' This handler only ever enables the save button. In edit mode it forces the text back to
    ''' phtname, so an edited photo keeps its file name.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        If Len(TextBox1.Text.Trim) > 1 Then Setphotobtn.Enabled = True
        If edit = True Then
            TextBox1.Text = phtname
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Replaces the stored photo with currentImage in two stages. The image is written to
    ''' pictemp.JPG and held images are released; then the original is deleted and the temporary
    ''' file renamed over it. A failure in the first stage leaves the original untouched.
    ''' </summary>
    Private Sub save_editphoto()
        Try
            If My.Computer.FileSystem.FileExists(Custdir & "\CowPhotos\pictemp.JPG") Then My.Computer.FileSystem.DeleteFile(Custdir & "\CowPhotos\pictemp.JPG")
            currentImage.Save((Custdir & "\CowPhotos\pictemp.JPG").Replace("\"c, IO.Path.DirectorySeparatorChar), System.Drawing.Imaging.ImageFormat.Jpeg)
            ' Image.FromFile keeps its file open until the image is disposed. The thumbnail in
            ' slot picnum and the working images are disposed so the original can be deleted.
            If picnum = 1 Then PictureBox1.Image.Dispose()
            If picnum = 2 Then PictureBox2.Image.Dispose()
            If picnum = 3 Then PictureBox3.Image.Dispose()
            If picnum = 4 Then PictureBox4.Image.Dispose()
            If picnum = 5 Then PictureBox5.Image.Dispose()
            If picnum = 6 Then PictureBox6.Image.Dispose()
            ' Collecting and waiting for finalizers lets file handles held by images no longer
            ' referenced be freed before the delete.
            System.GC.Collect()
            System.GC.WaitForPendingFinalizers()
            Cowphotobx.Image.Dispose()
            currentImage.Dispose()
            undoImage.Dispose()
            originalImage.Dispose()
            PBX.Image.Dispose()
            If undoCrpImage IsNot Nothing Then
                undoCrpImage.Dispose()
            End If
            System.GC.Collect()
            System.GC.WaitForPendingFinalizers()

            ' The emptied slot shows the placeholder until the photo list is reloaded.
            If picnum = 1 Then PictureBox1.Image = My.Resources.defaltphoto
            If picnum = 2 Then PictureBox2.Image = My.Resources.defaltphoto
            If picnum = 3 Then PictureBox3.Image = My.Resources.defaltphoto
            If picnum = 4 Then PictureBox4.Image = My.Resources.defaltphoto
            If picnum = 5 Then PictureBox5.Image = My.Resources.defaltphoto
            If picnum = 6 Then PictureBox6.Image = My.Resources.defaltphoto
        Catch e As Exception
            MessageBox.Show("Sorry Unable to Save new Photo-nothing changed" & e.Message)
            If My.Computer.FileSystem.FileExists(Custdir & "\CowPhotos\pictemp.JPG") Then File.Delete(Custdir & "\CowPhotos\pictemp.JPG")
            Exit Sub
        End Try
        Try
            ' Only when the original still exists is it swapped for the temporary file. Otherwise
            ' pictemp.JPG is left in the folder.
            If My.Computer.FileSystem.FileExists(Custdir & "\CowPhotos\" & phtname) Then
                My.Computer.FileSystem.DeleteFile(Custdir & "\CowPhotos\" & phtname)
                My.Computer.FileSystem.RenameFile(Custdir & "\CowPhotos\pictemp.JPG", phtname)
                addphotobox.Visible = False
                getphotonames()
                phtname = phtname.Trim
                ' Cuts the last four characters as the extension, so "DAISY.JPG" becomes "DAISY".
                ' FindString then looks for the first list entry starting with that text and
                ' returns -1 if none.
                phtname = Mid(phtname, 1, Len(phtname) - 4)
                here = Cowlstbx.FindString(phtname)
                If here <> -1 Then GetNextset()
            End If
        Catch e As Exception
            MessageBox.Show("Sorry Unable to Delete old photo, new photo saved as 'pictemp' You may delete " & phtname & " rename 'pictemp' to your name -" & e.Message)
        End Try

    End Sub
    Private Sub Deletptobtn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Deletptobtn.CheckedChanged
        Renametxbx.Visible = False
    End Sub
    Private Sub ReNamebtn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReNamebtn.CheckedChanged
        Renametxbx.Visible = True
    End Sub

    ''' <summary>
    ''' Clicking clears whatever text the box holds so the user can type a new name.
    ''' </summary>
    Private Sub Renametxbx_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Renametxbx.MouseClick
        Renametxbx.Text = ""
    End Sub

    Private Sub Renametxbx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Renametxbx.TextChanged
    End Sub

    ''' <summary>
    ''' Acts on whichever of the Edit, Delete and Rename options is checked, and only one branch
    ''' runs.
    ''' </summary>
    Private Sub Applybtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Applybtn.Click
        Dim phontonem As String = ""
        Panel1.Visible = False
        ' Navigation and list controls are disabled while the photo is being edited.
        If Editbtn.Checked = True Then
            CropButton.Enabled = False
            TestButton.Enabled = False
            Panel1.Visible = False
            nextbtn.Enabled = False
            Backbtn.Enabled = False
            addphotobtn.Enabled = False
            Cowlistbtn.Enabled = False
            activebtn.Enabled = False
            Allbtn.Enabled = False
            Label4.Enabled = False
            Label5.Enabled = False
            Label6.Enabled = False
            edit = True
            handoverphoto()
            Exit Sub
        End If

        If Deletptobtn.Checked = True Then
            removephoto()
            Exit Sub
        End If

        If ReNamebtn.Checked = False Then Exit Sub
        ' "newname" counts as no entry, the same as blank.
        If Renametxbx.Text.Trim = "" Or Renametxbx.Text.Trim = "newname" Then
            MessageBox.Show("To rename enter a new name for the photo")
            Exit Sub
        End If
        ' Unlike the save path, the rename keeps the user's letter case. "Bella.jpg" becomes
        ' "Bella.JPG".
        If Renametxbx.Text.Contains(".") Then
            Dim lastparts(1) As String
            lastparts = Split(Renametxbx.Text, ".")
            phontonem = lastparts(0)
            phontonem = phontonem & ".JPG"
        Else
            phontonem = Renametxbx.Text & ".JPG"
        End If
        If My.Computer.FileSystem.FileExists(Custdir & "\CowPhotos\" & phontonem) Then
            MessageBox.Show("Sorry the folder contains a picture with that name--please choose another")
            Exit Sub
        End If
        Try

            ' The thumbnail in slot picnum is disposed and replaced first so its open file handle
            ' does not block the rename.
            If picnum = 1 Then PictureBox1.Image.Dispose()
            If picnum = 2 Then PictureBox2.Image.Dispose()
            If picnum = 3 Then PictureBox3.Image.Dispose()
            If picnum = 4 Then PictureBox4.Image.Dispose()
            If picnum = 5 Then PictureBox5.Image.Dispose()
            If picnum = 6 Then PictureBox6.Image.Dispose()
            If picnum = 1 Then PictureBox1.Image = My.Resources.defaltphoto
            If picnum = 2 Then PictureBox2.Image = My.Resources.defaltphoto
            If picnum = 3 Then PictureBox3.Image = My.Resources.defaltphoto
            If picnum = 4 Then PictureBox4.Image = My.Resources.defaltphoto
            If picnum = 5 Then PictureBox5.Image = My.Resources.defaltphoto
            If picnum = 6 Then PictureBox6.Image = My.Resources.defaltphoto
            If ReNamebtn.Checked = True Then
                If My.Computer.FileSystem.FileExists(Custdir & "\CowPhotos\" & phtname) Then
                    My.Computer.FileSystem.RenameFile(Custdir & "\CowPhotos\" & phtname, phontonem)
                    playclick()
                    getphotonames()
                    ' The four-character ".JPG" suffix is removed before searching the cow list,
                    ' then GetNextset shows the set starting at the match.
                    phontonem = Mid(phontonem, 1, Len(phontonem) - 4)
                    here = Cowlstbx.FindString(phontonem)
                    If here <> -1 Then GetNextset()
                End If
            End If
            Panel1.Visible = False
        Catch ex As Exception
            MessageBox.Show("Sorry unable to rename photo" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Disposes the working images only when the editor holds an image. Panel1 is hidden either
    ''' way.
    ''' </summary>
    Private Sub Cnclbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cnclbtn.Click
        If Cowphotobx.Image IsNot Nothing Then
            Cowphotobx.Image.Dispose()
            currentImage.Dispose()
            undoImage.Dispose()
            originalImage.Dispose()
            If undoCrpImage IsNot Nothing Then
                undoCrpImage.Dispose()
            End If
            System.GC.Collect()
            System.GC.WaitForPendingFinalizers()
            Panel1.Visible = False
        End If
        Panel1.Visible = False
    End Sub

    ''' <summary>
    ''' Asks before deleting the cow's photo record and calls cowdir only when OK is chosen. Any
    ''' error is swallowed.
    ''' </summary>
    Private Sub removephoto()

        Dim rphto(1) As String
        Try
            ' Cowname is the text before the first dot. An empty phtname or one such as ".JPG"
            ' leaves it empty and stops the delete.
            rphto = Split(phtname, ".")
            Cowname = rphto(0)
            If Cowname = "" Then
                MessageBox.Show("photo has no name--cannot delete from cows record from here")
                Exit Sub
            End If
            ' MessageBox.Show returns a DialogResult, and OK has the same value as
            ' MsgBoxResult.Ok, which is why the comparison works.
            tempnum = MessageBox.Show("Do you wish to delete " & Cowname & "'s Photo from your records", "Delet Photo", MessageBoxButtons.OKCancel)
            If tempnum = MsgBoxResult.Ok Then cowdir()

        Catch e As Exception

        End Try
    End Sub
End Class
