' Draws two pasture charts for a chosen year: picture3draw for pasturepict1 and Pstgrpnl1, and
' picture4draw for pasturepict2 and Pstgrpnl2. The year list is built from the first four
' characters of the file names in the Pastures folder, and picking a year sets Yearborn4 and moves
' DateTimePicker4. The chart-two button then clears the old image, calls loadpasturecows and
' getthecalves1, and calls picture4draw. Each chart is a bitmap of 10 pasture groups with 6 slots
' each, and each slot holds three coloured bars taken from addd; percentage and pasture-name
' labels are painted onto the panel. The form fields temp, tempnum and x are shared scratch values
' that several of these handlers overwrite.
Partial Public Class Graphs
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks the year and exposure date, sizes pasturepict1 from ratioW and ratio, paints the grid
    ''' and bars into a new bitmap, draws the labels straight onto Pstgrpnl1 and then assigns the
    ''' bitmap; any exception raised while drawing is caught and shown.
    ''' </summary>
    Private Sub picture3draw()
        DateTimePicker3.Visible = False
        ' The empty Then branch means only years 1951 to 2099 pass; Val gives 0 for non-numeric
        ' text, so such text is rejected here.
        If Val(Yearborn3) > 1950 And Val(Yearborn3) < 2100 Then
        Else
            MessageBox.Show("Please enter a four digit number in the year text box and try again")
            Exit Sub
        End If
        ' A Date equal to Nothing is the default date, which means no exposure date has been
        ' picked yet.
        If exposedate3 = Nothing Then
            MessageBox.Show("Please select the date cows where exposed to bulls and try again")
            Exit Sub
        End If
        pasturepict1.Width = 1261 * ratioW
        pasturepict1.Height = 160 * ratio
        Me.CenterToScreen()
        Dim hght, wdth, howbig As Integer
        Dim bigblx As Double
        Dim x1, y1, Boxwdth, boxhght As Integer
        Dim i1, i2, px, kk As Integer
        Dim lkj As Integer
        Dim bmp As Bitmap
        Dim jk As Integer
        hght = pasturepict1.Height
        wdth = pasturepict1.Width
        ' Worked example at ratio and ratioW of 1: height 160 and width 1261 give Boxwdth 16,
        ' howbig 10, bigblx about 21.02, x1 60, y1 21 and boxhght 126. CInt rounds halves to even.
        Boxwdth = CInt(hght / 10)
        howbig = CInt(hght / Boxwdth)
        bigblx = wdth / 60
        x1 = CInt(wdth / bigblx)
        y1 = CInt(wdth / x1)
        boxhght = CInt(wdth / 10)
        lkj = 0
        i2 = 0
        Dim f1 As New Font("Microsoft Sans Serif", 10)
        px = 1
        i1 = 0
        kk = 0
        ' Trims the bitmap to whole cells, 60 × 21 = 1260 wide and 16 × 10 = 160 high at scale 1,
        ' and the picture box height is reset to match.
        wdth = x1 * y1
        hght = Boxwdth * howbig
        pasturepict1.Height = hght
        '=================================
        bmp = New Bitmap(wdth, hght)
        pasturepict1.BringToFront()
        '=================================================
        Try
            ' Frame: RoyalBlue columns 1 and x1*y1-1, and rows 1 and hght-1; the inner loop
            ' repaints the top and bottom rows on every outer pass.
            For i1 = 1 To hght - 1
                bmp.SetPixel(1, i1, Color.RoyalBlue)
                bmp.SetPixel(x1 * y1 - 1, i1, Color.RoyalBlue)
                For kk = 1 To wdth - 1
                    bmp.SetPixel(kk, 1, Color.RoyalBlue)
                    bmp.SetPixel(kk, hght - 1, Color.RoyalBlue)
                Next
            Next
            ' Light gray horizontal lines sit at y = howbig*i2 for i2 up to Boxwdth-1, which is
            ' rows 10 to 150 at scale 1, so they stay above the bottom row; the outer i1 loop
            ' repeats the same lines.
            For i1 = 1 To Boxwdth - 1
                For i2 = 1 To Boxwdth - 1
                    For kk = 2 To x1 * y1 - 2
                        bmp.SetPixel(kk, howbig * i2, Color.LightGray)
                    Next
                Next
            Next
            ' tempnum is a shared form field; here it becomes the baseline row that bars grow up
            ' from, and pstyeartxb2_TextChanged also writes it.
            tempnum = hght - 1
            For kk = 2 To wdth - 2
                bmp.SetPixel(kk, tempnum, Color.RoyalBlue)
            Next
            ' Draws x1 vertical lines at kk*y1-1. Every sixth line is green and resets the
            ' counter, so the chart splits into 10 groups of 6 slots, with green lines at columns
            ' 125, 251 and so on at scale 1.
            Me.x = 0
            For kk = 1 To x1
                x += 1
                For i1 = 1 To bmp.Height - 1
                    bmp.SetPixel(kk * y1 - 1, i1, Color.LightSkyBlue)
                Next
                If x = 6 Then
                    For z = 1 To bmp.Height - 1
                        bmp.SetPixel(kk * y1 - 1, z, Color.Green)
                    Next
                    x = 0
                End If
            Next
            'start marking cow dots based on dates rectrivd from db
            For z = 1 To 9
                For px = 0 To 6
                    zhrdpercnt1(z, px) = 0
                Next
            Next

            Dim bt As Integer = 0
            ' z is the pasture group from 0 to 9, sx the series from 0 to 2 and px the slot from 0
            ' to 5. The inner x loop reuses the form's x field and redraws the same pixels 21
            ' times, because bt does not depend on it.
            For z = 0 To 9
                For sx = 0 To 2
                    For px = 0 To 5
                        For x = px * 21 To px * 21 + 20
                            ' Left edge of a slot's bars, example z = 1, px = 2, y1 = 21: 126 + 42
                            ' + pasturepict1.Left - 4, so the bar positions follow where the
                            ' control sits.
                            bt = z * (y1 * 6) + px * y1 + pasturepict1.Left - 4
                            ' At scale 1 the largest case, z = 9 and px = 5, gives 6 + 1134 + 105
                            ' + 11 = 1256 < 1260, so every slot is drawn; at other sizes this
                            ' skips slots that would pass the bitmap width.
                            If 6 + z * boxhght + px * y1 + 11 < bmp.Width Then
                                If sx = 0 Then
                                    ' Each head adds 2 px of bar height above the baseline row
                                    ' tempnum. With a 160 px bitmap, tempnum is 159, so a count of
                                    ' 80 or more fills the column to the top row and stops there.
                                    For i1 = 1 To Math.Min(addd(z, 0, px) * 2, tempnum) 'hgt
                                        bmp.SetPixel(bt, tempnum - i1, Color.Green)
                                        bmp.SetPixel(bt + 1, tempnum - i1, Color.Green)
                                        bmp.SetPixel(bt + 2, tempnum - i1, Color.Green)
                                        bmp.SetPixel(bt + 3, tempnum - i1, Color.Green)
                                    Next
                                End If
                                ' The orange bar sits in the 4 px right of the green one.
                                If sx = 1 Then
                                    For i1 = 1 To Math.Min(addd(z, 1, px) * 2, tempnum) 'hgt
                                        bmp.SetPixel(bt + 4, tempnum - i1, Color.Orange)
                                        bmp.SetPixel(bt + 5, tempnum - i1, Color.Orange)
                                        bmp.SetPixel(bt + 6, tempnum - i1, Color.Orange)
                                        bmp.SetPixel(bt + 7, tempnum - i1, Color.Orange)
                                    Next
                                End If
                                ' The black bar uses bt+8 to bt+11, so the three bars fill 12 px
                                ' of each 21 px slot.
                                If sx = 2 Then
                                    For i1 = 1 To Math.Min(addd(z, 2, px) * 2, tempnum) 'hgt
                                        bmp.SetPixel(bt + 8, tempnum - i1, Color.Black)
                                        bmp.SetPixel(bt + 9, tempnum - i1, Color.Black)
                                        bmp.SetPixel(bt + 10, tempnum - i1, Color.Black)
                                        bmp.SetPixel(bt + 11, tempnum - i1, Color.Black)
                                    Next
                                End If
                            End If
                        Next
                        ' Share of the pasture's head in this slot over all three series, rounded
                        ' to one decimal. Counts of 3, 2 and 2 with psttotal 30 give 7/30*1000 =
                        ' 233.3, CInt gives 233, and /10 gives 23.3. A zero total gives 0 instead
                        ' of dividing. The value is recomputed once per sx pass with the same
                        ' result.
                        If psttotal(z) > 0 Then
                            zhrdpercnt1(z, px) = CInt(((addd(z, 0, px) + addd(z, 1, px) + addd(z, 2, px)) / psttotal(z) * 1000)) / 10
                        Else
                            zhrdpercnt1(z, px) = 0
                        End If

                    Next
                Next
            Next
            tempnum4 = ratio
            Dim fnt3 As New System.Drawing.Font("Microsoft Sans Serif", CInt(7 * ratio))
            Dim fnt4 As New System.Drawing.Font("Microsoft Sans Serif", CInt(10 * ratio))
            Dim pastrtop2, Pastrtop As Integer
            ' Slot labels go 15*ratio px above the picture and pasture labels 2*ratio px below it,
            ' in Pstgrpnl1's coordinates.
            Pastrtop = pasturepict1.Top - CInt(15 * ratio)
            Pastrtop2 = pasturepict1.Height + pasturepict1.Top + CInt(2 * ratio)
            ' Text goes onto the panel's own Graphics, not into the bitmap; Using disposes that
            ' Graphics when done.
            Using g1 As Graphics = Pstgrpnl1.CreateGraphics
                ' Group z is labelled with pastname(z+2) and psttotal(z), placed 90*ratio px left
                ' of the last slot's x position.
                For z = 0 To 9

                    For jk = 0 To 5
                        ' temp is the shared string field; the percentage is converted to text
                        ' implicitly.
                        temp = zhrdpercnt1(z, jk)
                        bt = z * y1 * 6 + jk * y1 + pasturepict1.Left
                        g1.DrawString(temp, fnt3, bshcol2, bt, Pastrtop)
                    Next
                    'add pasture name and number of cows below last bar================================

                    g1.DrawString(pastname(z + 2) & " (" & psttotal(z) & " hd)", fnt4, bshcol2, bt - CInt(90 * ratio), Pastrtop2)
                Next

            End Using
            ' The bitmap is shown only after the panel labels are drawn.
            pasturepict1.Image = bmp
        Catch ex As Exception
            MessageBox.Show("Sorry  " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the year list; an empty list disables chart two's button.
    ''' </summary>
    Private Sub pstyeartxb2_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pstyeartxb2.MouseClick
        Fileyrlstbx2.Visible = True
        Fileyrlstbx2.BringToFront()
        If Fileyrlstbx2.Items.Count = 0 Then
            MessageBox.Show("To use this form you must have first sent your cows to pasture")
            pstgrphbtn2.Enabled = False
        Else
            pstgrphbtn2.Enabled = True
        End If
    End Sub

    Private Sub pstyeartxb2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pstyeartxb2.TextChanged
        Yearborn4 = pstyeartxb2.Text
        ' Overwrites the shared tempnum; Val of non-numeric text is 0.
        tempnum = CInt(Val(Yearborn4))
        If Len(Yearborn4) = 4 And Val(Yearborn4) > 1950 And Val(Yearborn4) < 2100 Then
            ' Moves the picker to June of the typed year and keeps the current day (the 31st becomes
            ' June 30). This runs only for a four-character entry between 1951 and 2099.
            DateTimePicker4.Value = New Date(tempnum, 6, Math.Min(DateTimePicker4.Value.Day, 30))
        End If
    End Sub

    Private Sub Fileyrlstbx2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fileyrlstbx2.SelectedIndexChanged
        ' Returns early while the shared temp field holds "loading", so list changes made under
        ' that flag do nothing else.
        If temp = "loading" Then
            Exit Sub
        End If
        pastyr = Fileyrlstbx2.Text.Trim()
        ' Setting the text raises pstyeartxb2_TextChanged, which updates Yearborn4 and the picker.
        ' Val drops the padding, and a name with no leading digits becomes "0".
        pstyeartxb2.Text = Val(pastyr).ToString
        Fileyrlstbx2.Visible = False
        pstgrphbtn1.Enabled = True
        pstgrphbtn2.Enabled = True
    End Sub

    Private Sub pstexpstxbx2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pstexpstxbx2.MouseEnter
        ' The picker is shown on hover; picture4draw hides it again.
        DateTimePicker4.Visible = True
    End Sub

    Private Sub pstexpstxbx2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pstexpstxbx2.TextChanged


    End Sub

    Private Sub DateTimePicker4_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker4.ValueChanged
        ' exposedate4 is the value picture4draw checks before drawing.
        exposedate4 = DateTimePicker4.Value
        ' Mono's picker gives no Text until it has been shown, so the value is written out.
        pstexpstxbx2.Text = DateTimePicker4.Value.ToShortDateString
    End Sub

    Private Sub pstgrphbtn2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pstgrphbtn2.Click
        ' This accepts 1950 itself, while picture4draw needs a year above 1950.
        If pstyeartxb2.Text.Trim = "" Or Val(Yearborn4) < 1950 Then
            MessageBox.Show("Please click the yearbred text box and select a year - then do the same for Day exposed, and try again")
        Else
            ' Order: clear and refresh the old chart, set pastyr, run loadpasturecows and
            ' getthecalves1, then picture4draw, which draws addd and psttotal2 as they stand at
            ' that point.
            pasturepict2.Image = Nothing
            pasturepict2.Refresh()
            Pstgrpnl2.Refresh()
            pastyr = Yearborn4
            Call loadpasturecows()
            Call getthecalves1()
            Call picture4draw()
        End If
    End Sub

    ''' <summary>
    ''' Works like picture3draw but for pasturepict2, Pstgrpnl2, psttotal2 and zhrdpercnt2; the
    ''' width comes from ratio, and the form is not recentred.
    ''' </summary>
    Private Sub picture4draw()
        DateTimePicker4.Visible = False
        If Val(Yearborn4) > 1950 And Val(Yearborn4) < 2100 Then
        Else
            MessageBox.Show("Please enter a four digit number in the year text box and try again")
            Exit Sub
        End If
        If exposedate4 = Nothing Then
            MessageBox.Show("Please select the date cows where exposed to bulls and try again")
            Exit Sub
        End If
        pasturepict2.Width = 1261 * ratio
        pasturepict2.Height = 160 * ratio
        Dim hght, wdth, howbig As Integer
        Dim bigblx As Double
        Dim x1, y1, Boxwdth, boxhght As Integer
        Dim i1, i2, px, kk As Integer
        Dim lkj As Integer
        Dim bmp As Bitmap
        Dim tsst As Integer
        Dim jk As Integer
        hght = pasturepict2.Height
        wdth = pasturepict2.Width
        Boxwdth = CInt(hght / 10)
        howbig = CInt(hght / Boxwdth)
        bigblx = wdth / 60
        x1 = CInt(wdth / bigblx)
        y1 = CInt(wdth / x1)
        boxhght = CInt(wdth / 10)
        tsst = CInt(wdth / bigblx / 3) - 2
        lkj = 0
        i2 = 0
        Dim f1 As New Font("Microsoft Sans Serif", 10)
        px = 1
        i1 = 0
        kk = 0
        wdth = x1 * y1
        hght = Boxwdth * howbig
        pasturepict2.Height = hght
        '=================================
        bmp = New Bitmap(wdth, hght)
        pasturepict2.BringToFront()
        '=================================================
        Try
            For i1 = 1 To hght - 1
                bmp.SetPixel(1, i1, Color.RoyalBlue)
                bmp.SetPixel(x1 * y1 - 1, i1, Color.RoyalBlue)
                For kk = 1 To wdth - 1
                    bmp.SetPixel(kk, 1, Color.RoyalBlue)
                    bmp.SetPixel(kk, hght - 1, Color.RoyalBlue)
                Next
            Next
            For i1 = 1 To Boxwdth - 1
                For i2 = 1 To Boxwdth - 1
                    For kk = 2 To x1 * y1 - 2
                        bmp.SetPixel(kk, howbig * i2, Color.LightGray)
                    Next
                Next
            Next
            ' Chart two's baseline is green rather than RoyalBlue.
            tempnum = hght - 1
            For kk = 2 To wdth - 2
                bmp.SetPixel(kk, tempnum, Color.Green)
            Next
            Me.x = 0
            For kk = 1 To x1
                x += 1
                For i1 = 1 To bmp.Height - 1
                    bmp.SetPixel(kk * y1 - 1, i1, Color.LightSkyBlue)
                Next
                If x = 6 Then
                    For z = 1 To bmp.Height - 1
                        bmp.SetPixel(kk * y1 - 1, z, Color.Green)
                    Next
                    x = 0
                End If
            Next
            'start marking cow dots based on dates rectrivd from db
            For z = 1 To 9
                For px = 0 To 6
                    zhrdpercnt2(z, px) = 0
                Next
            Next

            Dim bt As Integer = 0
            For z = 0 To 9
                For sx = 0 To 2
                    For px = 0 To 5
                        For x = px * 21 To px * 21 + 20
                            bt = z * (y1 * 6) + px * y1 + pasturepict2.Left - 4
                            If 6 + z * boxhght + px * y1 + 11 < bmp.Width Then
                                ' All three bars are painted on every sx pass, since there is no
                                ' sx test, so each slot is painted three times with the same
                                ' result.
                                For i1 = 1 To Math.Min(addd(z, 0, px) * 2, tempnum) 'hgt
                                    bmp.SetPixel(bt, tempnum - i1, Color.Green)
                                    bmp.SetPixel(bt + 1, tempnum - i1, Color.Green)
                                    bmp.SetPixel(bt + 2, tempnum - i1, Color.Green)
                                    bmp.SetPixel(bt + 3, tempnum - i1, Color.Green)
                                Next
                                For i1 = 1 To Math.Min(addd(z, 1, px) * 2, tempnum) 'hgt
                                    bmp.SetPixel(bt + 4, tempnum - i1, Color.Orange)
                                    bmp.SetPixel(bt + 5, tempnum - i1, Color.Orange)
                                    bmp.SetPixel(bt + 6, tempnum - i1, Color.Orange)
                                    bmp.SetPixel(bt + 7, tempnum - i1, Color.Orange)
                                Next
                                For i1 = 1 To Math.Min(addd(z, 2, px) * 2, tempnum) 'hgt
                                    bmp.SetPixel(bt + 8, tempnum - i1, Color.Black)
                                    bmp.SetPixel(bt + 9, tempnum - i1, Color.Black)
                                    bmp.SetPixel(bt + 10, tempnum - i1, Color.Black)
                                    bmp.SetPixel(bt + 11, tempnum - i1, Color.Black)
                                Next
                            End If
                        Next
                        If psttotal2(z) > 0 Then
                            ' Same rounded percentage as chart one, divided by psttotal2.
                            zhrdpercnt2(z, px) = CInt(((addd(z, 0, px) + addd(z, 1, px) + addd(z, 2, px)) / psttotal2(z) * 1000)) / 10
                        Else
                            zhrdpercnt2(z, px) = 0
                        End If

                    Next
                Next
            Next
            Dim fnt3 As New System.Drawing.Font("Microsoft Sans Serif", CInt(7 * ratio))
            Dim fnt4 As New System.Drawing.Font("Microsoft Sans Serif", CInt(10 * ratio))
            Dim pastrtop2, Pastrtop As Integer

            Pastrtop = pasturepict2.Top - CInt(15 * ratio)
            Pastrtop2 = pasturepict2.Height + pasturepict1.Top + 2
            Using g1 As Graphics = Pstgrpnl2.CreateGraphics
                For z = 0 To 9

                    For jk = 0 To 5
                        temp = zhrdpercnt2(z, jk)
                        bt = z * y1 * 6 + jk * y1 + pasturepict2.Left
                        g1.DrawString(temp, fnt3, bshcol2, bt, Pastrtop)
                    Next
                    'add pasture name and number of cows below last bar================================
                    g1.DrawString(pastname(z + 2) & " (" & psttotal2(z) & " hd)", fnt4, bshcol2, bt - 90, Pastrtop2)
                Next

            End Using
            pasturepict2.Image = bmp
        Catch ex As Exception
            MessageBox.Show("Sorry  " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reads up to 21 pasture names from fixed 10-character records into pastname(1) onward,
    ''' counting them in numpasturs; if the file is missing, numpasturs stays 0 and pastname is left
    ''' as it was.
    ''' </summary>
    Private Sub loadpasturenames()
        'read file using binary since sequential fubars when chars are stored backwards 
        numpasturs = 0
        Try
            If My.Computer.FileSystem.FileExists(Custdir & "\Lists\Pasture.kd") Then
                filenum = FreeFile()
                FileOpen(filenum, Custdir & "\Lists\Pasture.kd", OpenMode.Binary)
                count = 0
                For x = 1 To 21
                    ' line is the 1-based byte position, so records start at 1, 11, 21 and so on,
                    ' with count growing by 10 per record.
                    line = count + 1
                    ' temp is preset to 10 spaces because a binary FileGet into a String reads as
                    ' many characters as the string already holds.
                    temp = New String(CChar(" "), 10)
                    FileGet(filenum, temp, line)
                    ' An empty read counts as "none", and any record that trims to "none" ends the
                    ' list, so later records are not read.
                    If temp = vbNullString Then
                        temp = "none"
                    End If
                    If temp.Trim = "none" Then
                        Exit For
                    End If
                    pastname(x) = temp.Trim
                    numpasturs += 1
                    count += 10
                Next
                ' FileClose with no arguments closes every file opened with FileOpen; the Catch
                ' closes them too.
                FileClose()
            End If
        Catch ex As Exception
            FileClose()
            MessageBox.Show("Sorry error loading pasture names" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills both year lists with the distinct four-character name prefixes of the top-level files
    ''' in the Pastures folder.
    ''' </summary>
    Private Sub getYearfilelist()
        ' When UserDir is "none", both lists are left as they were.
        If My.Settings.UserDir = "none" Then
            Exit Sub
        End If
        Fileyrlstbx.Items.Clear()
        Fileyrlstbx2.Items.Clear()
        Dim filez As System.Collections.ObjectModel.ReadOnlyCollection(Of String)
        'return a collection of all files names in the begin name dir
        'loop trru the coll add the sub items too
        Dim SS, filen(40) As String
        Try
            filez = My.Computer.FileSystem.GetFiles(Custdir & "\Pastures\", FileIO.SearchOption.SearchTopLevelOnly, "*.*")
            If filez.Count > 0 Then
                For x = 0 To filez.Count - 1
                    SS = filez.Item(x)
                    ' Mono hands back paths joined with "/".
                    filen = SS.Split("\"c, "/"c)
                    temp = filen(filen.Length - 1)
                    ' The first four characters of the file name are the year, so 2015abc.txt
                    ' lists as 2015; names shorter than four characters are kept whole.
                    temp = Mid(temp, 1, 4)
                    ' Duplicates are checked only against Fileyrlstbx; both lists are cleared and
                    ' filled together, so they hold the same entries in the order GetFiles
                    ' returns.
                    If Not Fileyrlstbx.Items.Contains(temp) Then
                        Fileyrlstbx.Items.Add(temp)
                        Fileyrlstbx2.Items.Add(temp)
                    End If
                Next
            End If
        Catch ex As Exception
            ' A missing Pastures folder raises here and is reported.
            MessageBox.Show("Sorry- cannot find your Pasture names" & ex.Message)
        End Try
    End Sub
End Class
