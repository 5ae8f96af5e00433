Imports System.Drawing.Printing
Imports WindowsApplication1.My

Public Class VeiwPhotosTests
    Inherits HerdTest

    ''' <summary>
    ''' Cows Daisy and Bella, each given a photo on the cow page as a user does: Daisy's 80 x 60, red
    ''' on its left half and blue on its right, Bella's 60 x 40, green. Then Tools > Search Photos.
    ''' </summary>
    Private Function OpenPhotos() As WindowsApplication1.VeiwPhotos
        MakeHerd()
        Dim main = OpenMainpage()
        For Each cow In {"Daisy", "Bella"}
            AddCow(cow, "M" & cow, 2019)
            Dim file = Path.Combine(UserDir, cow & ".JPG")
            Using bmp As New Bitmap(If(cow = "Daisy", 80, 60), If(cow = "Daisy", 60, 40))
                Using g = Graphics.FromImage(bmp)
                    g.Clear(Color.Lime)
                    If cow = "Daisy" Then g.FillRectangle(Brushes.Red, 0, 0, 40, 60) : g.FillRectangle(Brushes.Blue, 40, 0, 40, 60)
                End Using
                bmp.Save(file, Imaging.ImageFormat.Jpeg)
            End Using
            ' The photo picked (Mainpage's pick, the open dialog's file) and set for the cow.
            LoadCow(cow)
            SetField(main, "pick", file)
            main.Setphotobtn.Text = "Set this photo for cow"
            Raise(main.Setphotobtn, "Click")
        Next
        Raise(main.VeiwPhotosToolStripMenuItem, "Click")
        Application.DoEvents()
        Return MyProject.Forms.VeiwPhotos
    End Function

    ''' <summary>Picks Daisy from the cow list, clicks her name and opens her photo to edit.</summary>
    Private Function EditDaisy() As WindowsApplication1.VeiwPhotos
        Dim vp = OpenPhotos()
        vp.Cowlstbx.SelectedIndex = vp.Cowlstbx.Items.IndexOf("DAISY")
        Assert.Equal("DAISY.JPG", vp.Label1.Text)
        Assert.Equal(80, vp.PictureBox1.Image.Width)
        Raise(vp.Label1, "Click")
        vp.Editbtn.Checked = True
        Raise(vp.Applybtn, "Click")
        Assert.True(vp.addphotobox.Visible)
        Return vp
    End Function

    Private Shared Function Near(ByVal seen As Color, ByVal meant As Color) As Boolean
        Return Math.Abs(CInt(seen.R) - meant.R) + Math.Abs(CInt(seen.G) - meant.G) + Math.Abs(CInt(seen.B) - meant.B) < 90
    End Function

    <Fact>
    Public Sub Zoom_crop_flip_rotate_and_undo_save_what_was_done()
        Dim vp = EditDaisy()
        vp.TrackBar1.Value = 50
        Raise(vp.TrackBar1, "Scroll")
        ' The 40 x 30 photo shows at 5.625 times: the rectangle dragged to (169, 135) is 30 x 24 of
        ' it, 20 red and 10 blue.
        Raise(vp.Cowphotobx, "MouseDown", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        Raise(vp.Cowphotobx, "MouseMove", New MouseEventArgs(MouseButtons.Left, 0, 100, 80, 0))
        Raise(vp.Cowphotobx, "MouseUp", New MouseEventArgs(MouseButtons.Left, 1, 169, 135, 0))
        Raise(vp.CropButton, "Click")
        Raise(vp.Flipbtn, "Click")
        Raise(vp.Rotatebtn, "Click")
        Raise(vp.undobtn, "Click")
        Raise(vp.Setphotobtn, "Click")

        Using saved As New Bitmap(Path.Combine(UserDir, "Herdbook", "CowPhotos", "DAISY.JPG"))
            Assert.Equal({30, 24}, {saved.Width, saved.Height})
            Assert.True(Near(saved.GetPixel(2, 12), Color.Blue), "blue on the left")
            Assert.True(Near(saved.GetPixel(27, 12), Color.Red), "red on the right")
        End Using
        Assert.Equal(30, vp.PictureBox1.Image.Width)
    End Sub

    <Fact>
    Public Sub Crop_with_no_rectangle_drawn_leaves_the_photo()
        Dim vp = EditDaisy()
        Dim said = Messages.Count
        Assert.False(vp.CropButton.Enabled)
        Raise(vp.CropButton, "Click")
        Assert.Equal(80, vp.Cowphotobx.Image.Width)
        Assert.False(vp.undobtn.Enabled)
        Assert.Equal(said, Messages.Count)
    End Sub

    <Fact>
    Public Sub Prints_the_chosen_cows_photos_at_the_chosen_size()
        Dim vp = OpenPhotos()
        Raise(vp.Prntphotomainbtn, "Click")
        vp.prntcowlst.SelectedIndex = 0
        vp.prntcowlst.SelectedIndex = 0
        Assert.Equal(2, vp.Prntselctlst.Items.Count)
        vp.prntphszRb1.Checked = True
        Dim shown As Form = Nothing
        Dim pages = 0
        AddHandler vp.PrintPhotos.PrintPage, Sub(d, a) pages += 1
        OnDialog = Sub(f)
                       Application.DoEvents()
                       shown = f
                       f.DialogResult = DialogResult.Cancel
                   End Sub
        Raise(vp.Prtprevbtn, "Click")
        Assert.IsType(Of PrintPreviewDialog)(shown)
        Dim previewed = pages
        Assert.True(previewed > 0)
        ' Print sends its one page to the printer, not to the preview again.
        Raise(vp.prntbtn, "Click")
        Assert.IsType(Of StandardPrintController)(vp.PrintPhotos.PrintController)
        Assert.Equal(previewed + 1, pages)

        Dim preview As New PreviewPrintController
        vp.PrintPhotos.PrintController = preview
        vp.PrintPhotos.Print()
        ' Six a page, two across inside inch margins (the page drawn at 100 dots an inch): Bella
        ' (green) fills the first cell's width, Daisy (red and blue) the second's.
        Dim page = CType(preview.GetPreviewPageInfo()(0).Image, Bitmap)
        Dim cellW = (page.Width - 200) \ 2
        Assert.True(Near(page.GetPixel(100 + cellW \ 2, 200), Color.Lime), "Bella")
        Assert.True(Near(page.GetPixel(100 + cellW + cellW \ 4, 200), Color.Red), "Daisy's left")
        Assert.True(Near(page.GetPixel(100 + cellW + cellW * 3 \ 4, 200), Color.Blue), "Daisy's right")
    End Sub

End Class
