Partial Public Class VeiwPhotos

    Dim resizedImage As Drawing.Image = Nothing 'the track bar's last photo: while it is the current one the bar sizes from undoImage

#Region "editing"
    ''' <summary>
    ''' Shrinks the photo to size percent (the track bar, 10 to 100) of the photo as it stood before
    ''' the bar moved. The dots per inch stay, so the new size in inches shows what is saved.
    ''' </summary>
    Private Sub ResizeImage(ByVal size As Integer)
        If currentImage IsNot resizedImage Then undoImage = currentImage
        Dim sized As New Bitmap(undoImage, CInt(undoImage.Width * size / 100), CInt(undoImage.Height * size / 100))
        sized.SetResolution(undoImage.HorizontalResolution, undoImage.VerticalResolution)
        currentImage = sized
        resizedImage = sized
        Zoom(picscale)
    End Sub

    ''' <summary>
    ''' Shows the current photo at scale times its pixels; adpicratio keeps the scale, so a rectangle
    ''' dragged on the box maps back to the photo. A new view drops the rectangle.
    ''' </summary>
    Private Sub Zoom(ByVal scale As Double)
        adpicratio = scale
        Cowphotobx.Image = currentImage
        Cowphotobx.SizeMode = PictureBoxSizeMode.StretchImage
        Cowphotobx.ClientSize = New Size(CInt(currentImage.Width * scale), CInt(currentImage.Height * scale))
        recCropBox = New Rectangle
        cropped = False
        CropButton.Enabled = False
        TestButton.Enabled = False
        nwszlbl.Text = "H " & Math.Round(currentImage.Height / currentImage.VerticalResolution, 2) & " W " & Math.Round(currentImage.Width / currentImage.HorizontalResolution, 2) & " in."
    End Sub

    Private Sub Cowphotobx_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Cowphotobx.MouseDown
        If currentImage Is Nothing Or e.Button <> Windows.Forms.MouseButtons.Left Then Exit Sub
        ' A test crop on show gives way to the whole photo before a new rectangle starts.
        If cropped Then Zoom(adpicratio)
        mstartX = e.X
        mstartY = e.Y
        mousdown = True
    End Sub

    Private Sub Cowphotobx_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Cowphotobx.MouseMove
        If Not mousdown Then Exit Sub
        recCropBox = New Rectangle(Math.Min(mstartX, e.X), Math.Min(mstartY, e.Y), Math.Abs(e.X - mstartX), Math.Abs(e.Y - mstartY))
        Cowphotobx.Refresh()
        Using g As Graphics = Cowphotobx.CreateGraphics()
            g.DrawRectangle(Pens.Red, recCropBox)
        End Using
    End Sub

    Private Sub Cowphotobx_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Cowphotobx.MouseUp
        Cowphotobx_MouseMove(sender, e)
        mousdown = False
        CropButton.Enabled = recCropBox.Width > 0 And recCropBox.Height > 0
        TestButton.Enabled = CropButton.Enabled
    End Sub

    ''' <summary>The part of the current photo under the rectangle drawn on the box.</summary>
    Private Function cropimage() As Drawing.Image
        Dim area As New Rectangle(CInt(recCropBox.X / adpicratio), CInt(recCropBox.Y / adpicratio), CInt(recCropBox.Width / adpicratio), CInt(recCropBox.Height / adpicratio))
        area.Intersect(New Rectangle(0, 0, currentImage.Width, currentImage.Height))
        Return CType(currentImage, Bitmap).Clone(area, currentImage.PixelFormat)
    End Function

    ''' <summary>Shows the area to be cropped alone until the mouse goes down again or Crop keeps it.</summary>
    Private Sub TestButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TestButton.Click
        If recCropBox.Width = 0 Or recCropBox.Height = 0 Then Exit Sub
        undoCrpImage = cropimage()
        Cowphotobx.Image = undoCrpImage
        Cowphotobx.ClientSize = recCropBox.Size
        cropped = True
    End Sub

    ''' <summary>
    ''' Keeps the area of the rectangle drawn with the mouse. Until one is drawn the button stays
    ''' disabled, and a click leaves the photo as it is.
    ''' </summary>
    Private Sub CropButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CropButton.Click
        If recCropBox.Width = 0 Or recCropBox.Height = 0 Then Exit Sub
        undoImage = currentImage
        currentImage = cropimage()
        Zoom(picscale)
        undobtn.Enabled = True
    End Sub

    Private Sub Flipbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Flipbtn.Click
        flipphoto(RotateFlipType.RotateNoneFlipX)
    End Sub

    Private Sub Rotatebtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rotatebtn.Click
        flipphoto(RotateFlipType.Rotate90FlipNone)
    End Sub

    Private Sub flipphoto(ByVal how As RotateFlipType)
        undoImage = currentImage
        currentImage = CType(currentImage.Clone, Drawing.Image)
        currentImage.RotateFlip(how)
        Zoom(picscale)
        undobtn.Enabled = True
    End Sub

    Private Sub TrackBar1_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        ResizeImage(TrackBar1.Value)
        undobtn.Enabled = True
    End Sub

    ''' <summary>Goes back one step: the photo before the last crop, flip, rotation, size or reload.</summary>
    Private Sub undobtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles undobtn.Click
        currentImage = undoImage
        resizedImage = Nothing
        Zoom(picscale)
        undobtn.Enabled = False
    End Sub

    Private Sub Reloadbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reloadbtn.Click
        undoImage = currentImage
        currentImage = CType(originalImage.Clone, Drawing.Image)
        TrackBar1.Value = 100
        Zoom(picscale)
        undobtn.Enabled = True
    End Sub

    Private Sub Minimizelbl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Minimizelbl.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub addphthelpbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addphthelpbtn.Click
        edithelptxt.Visible = True
        edithelptxt.BringToFront()
    End Sub

    Private Sub edithelptxt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles edithelptxt.Click
        edithelptxt.Visible = False
    End Sub
#End Region

    ''' <summary>
    ''' Deletes Cowname's photo. Her record in HBcowdir.kd (64 bytes: name, herd number, photo and
    ''' status, 16 characters each) gets "photo", the sign of no photo, as Mainpage writes it; a photo
    ''' of no herd cow has no record. The file goes from CowPhotos.
    ''' </summary>
    Private Sub cowdir()
        Try
            dirfilenum = FreeFile()
            FileOpen(dirfilenum, Custdir & "\HerdFiles\HBcowdir.kd", OpenMode.Binary)
            For tg = 0 To My.Settings.Herdsize
                temp = New String(" "c, 16)
                FileGet(dirfilenum, temp, tg * 64 + 1)
                If temp.Trim = "#" Then Exit For
                If temp.Trim.ToUpper = Cowname.ToUpper Then
                    FilePut(dirfilenum, "photo" & New String(" "c, 11), tg * 64 + 33)
                    Exit For
                End If
            Next
            FileClose(dirfilenum)
            ' The thumbnail holds the file until its image is disposed.
            Dim slots() As PictureBox = {PictureBox1, PictureBox2, PictureBox3, PictureBox4, PictureBox5, PictureBox6}
            slots(picnum - 1).Image.Dispose()
            slots(picnum - 1).Image = My.Resources.defaltphoto
            System.GC.Collect()
            My.Computer.FileSystem.DeleteFile(Custdir & "\CowPhotos\" & phtname)
            playclick()
            getphotonames()
            GetNextset()
        Catch ex As Exception
            MessageBox.Show("Sorry unable to delete photo" & ex.Message)
            FileClose()
        End Try
    End Sub

    Private Sub playclick()
        Dim sound As New System.Media.SoundPlayer
        sound.Stream = My.Resources.staple_02
        My.Computer.Audio.Play(sound.Stream, AudioPlayMode.WaitToComplete)
    End Sub

#Region "printing"
    Private Sub Prntphotomainbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Prntphotomainbtn.Click
        Printpnl.Visible = True
        Printpnl.BringToFront()
    End Sub

    Private Sub prntexitbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles prntexitbtn.Click
        Printpnl.Visible = False
    End Sub

    Private Sub prnthelpbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles prnthelpbtn.Click
        Prnthelplbl.Visible = True
        Prnthelplbl.BringToFront()
    End Sub

    Private Sub Prnthelplbl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Prnthelplbl.Click
        Prnthelplbl.Visible = False
    End Sub

    Private Sub prntcowlst_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles prntcowlst.MouseEnter
        prntcowlst.BringToFront()
    End Sub

    ''' <summary>A cow picked in the herd's list goes to the list to print; one picked there goes back.</summary>
    Private Sub prntcowlst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles prntcowlst.SelectedIndexChanged
        movecow(prntcowlst, Prntselctlst)
    End Sub

    Private Sub Prntselctlst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Prntselctlst.SelectedIndexChanged
        movecow(Prntselctlst, prntcowlst)
    End Sub

    Private Sub movecow(ByVal fromlst As ListBox, ByVal tolst As ListBox)
        If fromlst.SelectedIndex < 0 Then Exit Sub
        tolst.Items.Add(fromlst.SelectedItem)
        fromlst.Items.RemoveAt(fromlst.SelectedIndex)
        prnthdlbl.Text = prntcowlst.Items.Count.ToString
        prntsellb.Text = Prntselctlst.Items.Count.ToString
        prtclearlstlbl.Visible = Prntselctlst.Items.Count > 0
    End Sub

    ''' <summary>Empties the list to print without returning its cows to the herd's list.</summary>
    Private Sub prtclearlstlbl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles prtclearlstlbl.Click
        Prntselctlst.Items.Clear()
        prntsellb.Text = "0"
        prtclearlstlbl.Visible = False
    End Sub

    Private Sub prntphszRb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles prntphszRb1.CheckedChanged, prntphszRb2.CheckedChanged, prntphszRb3.CheckedChanged, prntphszRb4.CheckedChanged
        perpage = If(prntphszRb1.Checked, 6, If(prntphszRb2.Checked, 12, If(prntphszRb3.Checked, 20, If(prntphszRb4.Checked, 42, 0))))
    End Sub

    ''' <summary>A print needs cows in the list to print and a number of photos a page.</summary>
    Private Function readyprint() As Boolean
        prntnum = Prntselctlst.Items.Count
        If prntnum = 0 Then
            MessageBox.Show("Nothing to print your list is empty")
            Return False
        End If
        If perpage = 0 Then
            MessageBox.Show("Select number of Photos/page to print.")
            Return False
        End If
        page = 0
        Return True
    End Function

    Private Sub Prtprevbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Prtprevbtn.Click
        If readyprint() Then PrintPreviewPhotos.ShowDialog()
    End Sub

    Private Sub prntbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles prntbtn.Click
        If Not readyprint() Then Exit Sub
        ' Mono's preview leaves its own controller on the document, so printing sets the plain one.
        PrintPhotos.PrintController = New System.Drawing.Printing.StandardPrintController()
        PrintPhotos.Print()
    End Sub

    Private Sub PrintPreviewPhotos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrintPreviewPhotos.Load
        PrintPreviewPhotos.Width = 550 * ratio
        PrintPreviewPhotos.Height = 700 * ratio
    End Sub

    ''' <summary>
    ''' One page of the chosen cows' photos, perpage a page in a grid (6 as 2 by 3, 12 as 3 by 4, 20
    ''' as 4 by 5, 42 as 6 by 7), each as large as its cell leaves room for, her name under it. P, the
    ''' next cow to print, carries over to the next page and starts again after the last.
    ''' </summary>
    Private Sub PrintPhotos_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintPhotos.PrintPage
        Dim cols As Integer = CInt(Int(Math.Sqrt(perpage)))
        Dim cellW As Single = e.MarginBounds.Width / cols
        Dim cellH As Single = e.MarginBounds.Height / (perpage \ cols)
        Dim namefont As New Font("Microsoft Sans Serif", 8)
        page += 1
        For n As Integer = 0 To perpage - 1
            If P >= prntnum Then Exit For
            prntname(n) = Prntselctlst.Items(P).ToString
            prntphoto(n) = Image.FromFile((Custdir & "\CowPhotos\" & prntname(n) & ".JPG").Replace("\"c, IO.Path.DirectorySeparatorChar))
            ' The photo keeps its shape within the cell, less a line for the name.
            Dim fit As Double = Math.Min((cellW - 10) / prntphoto(n).Width, (cellH - 25) / prntphoto(n).Height)
            Picwidth(n) = CInt(prntphoto(n).Width * fit)
            Pichight(n) = CInt(prntphoto(n).Height * fit)
            Photox = CInt(e.MarginBounds.Left + (n Mod cols) * cellW + (cellW - Picwidth(n)) / 2)
            Photoy = CInt(e.MarginBounds.Top + (n \ cols) * cellH)
            e.Graphics.DrawImage(prntphoto(n), Photox, Photoy, Picwidth(n), Pichight(n))
            e.Graphics.DrawString(prntname(n), namefont, Brushes.Black, Photox, Photoy + Pichight(n) + 2)
            prntphoto(n).Dispose()
            P += 1
        Next
        e.HasMorePages = P < prntnum
        If Not e.HasMorePages Then P = 0
    End Sub
#End Region

End Class
