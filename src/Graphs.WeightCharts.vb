' Draws two bar charts of per-pasture figures, each in its own picture box inside a panel, with
' text labels painted on that panel. Every chart shows two series per pasture, taken from the
' shared arrays calveswts, low, high, Avgwt, lowwt, topwt and Numclvs, along with pastname and
' numpasturs. drawwtschrt1 draws from whatever those arrays hold when it runs. WtsCalcbtn2_Click
' validates the year, reloads and shifts the pasture names, sets temp to "2wt", calls getweights,
' and then calls drawwtschrt2. drawwtschrt2 places its controls below wtspnl1, so wtspnl1 must
' already be sized and positioned.
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Drawing.Drawing2D
Partial Public Class Graphs
    Inherits System.Windows.Forms.Form

#Region " Weight charts "
    ''' <summary>
    ''' Builds the grid and bars pixel by pixel on a new bitmap, then writes the six value rows and
    ''' the pasture titles straight onto wtspnl1.
    ''' </summary>
    Private Sub drawwtschrt1()
        ' Refreshing first repaints the panel, which clears text drawn on it by an earlier call
        ' before the new labels go on.
        wtspnl1.Refresh()
        ' Each pasture gets about 100*ratioW pixels of width; the panel adds 50 so the row
        ' captions at the left fit.
        wtspnl1.Width = (numpasturs + 1) * 100 * ratioW + 50
        Wtspictbx1.Width = (numpasturs + 1) * 100 * ratioW
        Wtspictbx1.Height = 140 * ratioH
        Wtspictbx1.Left = 40
        wtspnl1.Height = Wtspictbx1.Height + 100 * ratioH
        Dim vs0f, bs0f, lsf, lbsf, ts0f, tbs0f As Integer
        Dim scale As Double
        Dim tsf, scale1f, scale2f, font2f, cntf, ch As Integer
        Dim font1f As System.Drawing.Font
        Dim dec1f, ybf As Integer
        Dim xblblf As Integer
        vs0f = Wtspictbx1.Height
        bs0f = Wtspictbx1.Width
        lsf = 20
        ' tsf is the pixel height of one of the 20 grid rows; for example, a height of 140 gives
        ' tsf = 7.
        tsf = Math.Round(vs0f / lsf, 0)
        ' scale1f comes back to numpasturs+1 columns, and scale2f is the whole-pixel column width;
        ' 4 pasture columns over 400 pixels give scale2f = 100.
        scale = bs0f / (numpasturs + 1)
        scale1f = Math.Round(bs0f / scale, 0)
        scale2f = Math.Round(bs0f / scale1f, 0)
        xblblf = CInt(bs0f / 10)
        lbsf = CInt(bs0f / scale / 3) - 2
        dec1f = 0 ' for number of decmls scale of text
        ybf = 0
        font1f = New System.Drawing.Font("Microsoft Sans Serif", 10)
        font2f = 1
        cntf = 0
        ch = 0

        ' Snapping both sizes to whole multiples of the column width and row height keeps every
        ' grid line on an exact pixel and inside the bitmap.
        bs0f = scale1f * scale2f
        vs0f = lsf * tsf
        Wtspictbx1.Height = vs0f
        Wtspictbx1.Width = bs0f
        Dim bitmap1 As New System.Drawing.Bitmap(bs0f, vs0f)
        Wtspictbx1.Visible = True
        Wtspictbx1.BringToFront()

        Try
            ' Paints column 1 and row 1 in RoyalBlue as the left and top edges.
            For cntf = 1 To vs0f - 1

                bitmap1.SetPixel(1, cntf, Color.RoyalBlue)
                For ch1 = 1 To bs0f - 1
                    bitmap1.SetPixel(ch1, 1, Color.RoyalBlue)
                Next
            Next

            x = -2
            For y = 1 To lsf - 1
                For ybf = 1 To lsf - 1 ' these 4 lines make the horiz lines
                    For ch1 = 2 To scale1f * scale2f - 2
                        bitmap1.SetPixel(ch1, tsf * ybf, Color.LightGray)

                    Next
                    x += 1
                    If x = 5 Then
                        For ch1 = 2 To scale1f * scale2f - 2
                            bitmap1.SetPixel(ch1, tsf * ybf, Color.DarkGray)

                        Next
                        x = 0
                    End If
                Next
            Next
            ' tempnum is the bottom pixel row and serves as the baseline the bars grow up from.
            tempnum = vs0f - 1
            For ch1 = 2 To bs0f - 2
                bitmap1.SetPixel(ch1, tempnum, Color.Green)
            Next
            ' make vert lines
            For y1 = 1 To scale1f
                ' A vertical line sits at the right edge of each column, for example at x = 99,
                ' 199, 299 and 399 for scale2f = 100. The last one is repainted RoyalBlue as the
                ' chart's right border.
                For y = 1 To bitmap1.Height - 1
                    bitmap1.SetPixel(y1 * scale2f - 1, y, Color.Green)
                Next
                If y1 = scale1f Then
                    For y = 1 To bitmap1.Height - 1
                        bitmap1.SetPixel(y1 * scale2f - 1, y, Color.RoyalBlue)
                    Next
                End If

            Next

            Dim leftmrgn As Integer
            For z = 0 To numpasturs
                For sx = 0 To 1
                    ' leftmrgn is the left edge of pasture z's column plus a gap. Series 0 fills
                    ' offsets 0 to 30*ratioW, and series 1 fills offsets 40 to 70*ratioW.
                    leftmrgn = ((z * (scale2f)) + CInt(10 * ratioW)) ' 10 * ratioW is distance from y-axis to first pasture bars

                    If sx = 0 Then
                        ' One unit of calveswts spans 5 grid rows, so each DarkGray line marks one
                        ' whole unit. With tsf = 7, a value of 2 gives a bar 69 pixels high.
                        ' Values must stay under 4 here, because a taller bar leaves the bitmap,
                        ' SetPixel throws, and the method jumps to the Catch.
                        For y = 1 To CInt(calveswts(z, sx) * 5 * tsf) - 1
                            For x = 0 To 30 * ratioW

                                bitmap1.SetPixel(leftmrgn + x, tempnum - y, Color.Green)
                            Next
                        Next
                    End If

                    If sx = 1 Then
                        For y = 1 To CInt(calveswts(z, sx) * 5 * tsf) - 1
                            For x = (40 * ratioW) To 70 * ratioW

                                bitmap1.SetPixel(leftmrgn + x, tempnum - y, Color.Orange)
                            Next
                        Next
                    End If
                Next
            Next

            ' The new bitmap is assigned before the old one is disposed, so the picture box never
            ' holds a disposed image.
            Dim oldImage As System.Drawing.Image = Wtspictbx1.Image
            Wtspictbx1.Image = bitmap1
            If oldImage IsNot Nothing Then oldImage.Dispose()
            Dim aFont As New System.Drawing.Font("Microsoft Sans Serif.bold", CInt(9 * ratio), FontStyle.Bold)
            Dim bFont As New System.Drawing.Font("Microsoft Sans Serif.bold", CInt(9 * ratio), FontStyle.Bold)
            Dim cx As Integer

            Dim cxwt As Integer ' writes the number by the charts
            Dim cywt As Integer
            cywt = Wtspictbx1.Top - CInt(15 * ratio)
            cxwt = Wtspictbx1.Top + Wtspictbx1.Height + 2
            ' Text drawn through CreateGraphics is not kept by the panel, so a later repaint of
            ' wtspnl1 erases it until this method runs again.
            Dim oGraphics As System.Drawing.Graphics = wtspnl1.CreateGraphics
            Using (oGraphics)
                ' cx is the x position for the row captions, 35 pixels left of the chart; cxwt is
                ' the y position of the first value row, just below the picture box, with each
                ' further row 12 pixels lower.
                cx = Wtspictbx1.Left - 35
                oGraphics.DrawString("Avg dg", aFont, Brushes.Maroon, cx, cxwt)
                oGraphics.DrawString("Low dg", aFont, Brushes.Maroon, cx, cxwt + 12)
                oGraphics.DrawString("Top dg", aFont, Brushes.Maroon, cx, cxwt + 24)
                oGraphics.DrawString("Avg wt", aFont, Brushes.Maroon, cx, cxwt + 36)
                oGraphics.DrawString("Low wt", aFont, Brushes.Maroon, cx, cxwt + 48)
                oGraphics.DrawString("Top wt", aFont, Brushes.Maroon, cx, cxwt + 60)
                For z = 0 To numpasturs
                    For sx = 0 To 1
                        ' The six values map to the captions in order: calveswts to Avg dg, low to
                        ' Low dg, high to Top dg, Avgwt to Avg wt, lowwt to Low wt, and topwt to
                        ' Top wt.
                        temp = calveswts(z, sx)
                        temp1 = low(z, sx)
                        temp2 = high(z, sx)
                        temp3 = Avgwt(z, sx)
                        temp4 = lowwt(z, sx)
                        temp5 = topwt(z, sx)

                        If sx = 0 Then
                            cx = z * (scale2f) + Wtspictbx1.Left + CInt(10 * ratioW)
                            ' A series whose calveswts value is zero gets none of its six rows
                            ' written, not just a blank first row.
                            If Val(temp) <> 0 Then oGraphics.DrawString(temp, aFont, bshcol2, cx, cxwt)
                            If Val(temp) <> 0 Then oGraphics.DrawString(temp1, aFont, bshcol2, cx, cxwt + 12)
                            If Val(temp) <> 0 Then oGraphics.DrawString(temp2, aFont, bshcol2, cx, cxwt + 24)
                            If Val(temp) <> 0 Then oGraphics.DrawString(temp3, aFont, bshcol2, cx, cxwt + 36)
                            If Val(temp) <> 0 Then oGraphics.DrawString(temp4, aFont, bshcol2, cx, cxwt + 48)
                            If Val(temp) <> 0 Then oGraphics.DrawString(temp5, aFont, bshcol2, cx, cxwt + 60)
                        Else
                            ' cx here builds on the value set during the sx = 0 pass, so series 0
                            ' must run before series 1.
                            cx += CInt(40 * ratioW)
                            If Val(temp) <> 0 Then oGraphics.DrawString(temp, aFont, Brushes.DarkRed, cx, cxwt)
                            If Val(temp) <> 0 Then oGraphics.DrawString(temp1, aFont, Brushes.DarkRed, cx, cxwt + 12)
                            If Val(temp) <> 0 Then oGraphics.DrawString(temp2, aFont, Brushes.DarkRed, cx, cxwt + 24)
                            If Val(temp) <> 0 Then oGraphics.DrawString(temp3, aFont, Brushes.DarkRed, cx, cxwt + 36)
                            If Val(temp) <> 0 Then oGraphics.DrawString(temp4, aFont, Brushes.DarkRed, cx, cxwt + 48)
                            If Val(temp) <> 0 Then oGraphics.DrawString(temp5, aFont, Brushes.DarkRed, cx, cxwt + 60)

                        End If
                    Next
                    temp = Numclvs(z, 0) + Numclvs(z, 1)
                    ' At this point cx is the series 1 position, so subtracting 50*ratioW places
                    ' the title at the column's own left edge. The head count is the sum of both
                    ' series in Numclvs.
                    oGraphics.DrawString(pastname(z) & " (" & temp & " hd)", bFont, Brushes.MidnightBlue, cx - CInt(50 * ratioW), cywt)
                Next z
            End Using
            aFont.Dispose()
            bFont.Dispose()
        Catch ex As Exception : MessageBox.Show("Sorry  " & ex.Message)
        End Try
    End Sub


    Private Sub Wtshelplbl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Wtshelplbl.Visible = False
    End Sub

    Private Sub Weightyrtxbx2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Val of this text is what WtsCalcbtn2_Click checks against the year range.
        Wtyr2 = Weightyrtxbx2.Text ' this is before calculating the weights for the current year
    End Sub

    Private Sub Wtyrplus2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Val returns 0 for empty or non-numeric text, so a blank box becomes 1 here or -1 in
        ' Wtyrminus2_Click.
        Weightyrtxbx2.Text = Val(Weightyrtxbx2.Text) + 1
    End Sub

    Private Sub Wtyrminus2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Weightyrtxbx2.Text = Val(Weightyrtxbx2.Text) - 1
    End Sub

    Private Sub WtsCalcbtn2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' This accepts only 1951 through 2099 in Wtyr2.
        If Val(Wtyr2) > 1950 And Val(Wtyr2) < 2100 Then
            ' After loading, numpasturs is lowered by 2 and every name moves down two places, so
            ' the first two loaded entries are left out of the chart.
            loadpasturenames()
            numpasturs = numpasturs - 2
            ' A negative value means too few names were loaded for even one pasture column, so
            ' nothing is fetched or drawn.
            If numpasturs < 0 Then
                MessageBox.Show("Sorry, you have not entered your pasture names yet-see Lists") : Exit Sub
            End If
            Dim pastnametemp(numpasturs) As String
            For x = 0 To numpasturs : pastnametemp(x) = pastname(x + 2) : Next

            For x = 0 To numpasturs : pastname(x) = pastnametemp(x) : Next

            ' temp is a shared scratch variable, and drawing overwrites it later, so it must be
            ' set directly before getweights.
            temp = "2wt" ' command to pull weights year2
            getweights()
            drawwtschrt2()
        Else
            MessageBox.Show("Please enter a four digit number in the year text box and try again")
        End If

    End Sub

    ''' <summary>
    ''' Works like drawwtschrt1 but on wtspnl2 and Wtspictbx2. It first moves the year controls and
    ''' the panel under wtspnl1, and gives the pasture titles a 10-point font.
    ''' </summary>
    Private Sub drawwtschrt2()
        Dim vs0f, bs0f, lsf, lbsf, ts0f, tbs0f As Integer
        Dim scale As Double
        Dim tsf, scale1f, scale2f, font2f, cntf, ch As Integer
        Dim font1f, FontW5, fsyr2 As System.Drawing.Font
        Dim dec1f, ybf As Integer
        Dim xblblf As Integer
        Dim o As Integer
        Dim bitmap1 As Bitmap
        Dim oGraphics As Graphics

        Try
            o = 0
            ' o puts the year row 30*ratioH below wtspnl1. The chart panel goes 25 pixels below
            ' that row, aligned with wtspnl1's left edge.
            o = wtspnl1.Top + wtspnl1.Height + CInt(30 * ratioH)
            Weightyrtxbx2.Top = o : Label5.Top = o : Wtyrplus2.Top = o : Wtyrminus2.Top = o
            WtsCalcbtn2.Top = o
            wtspnl2.Top = o + 25
            wtspnl2.Left = wtspnl1.Left : wtspnl2.Height = wtspnl1.Height
            wtspnl2.Refresh()
            wtspnl2.Width = (numpasturs + 1) * 100 * ratioW + 50
            Wtspictbx2.Width = (numpasturs + 1) * 100 * ratioW
            Wtspictbx2.Height = 140 * ratioH
            Wtspictbx2.Left = 40
            wtspnl2.Height = Wtspictbx2.Height + 100 * ratioH
            vs0f = Wtspictbx2.Height
            bs0f = Wtspictbx2.Width
            lsf = 20
            ' The row height, column width and size snapping use the same arithmetic as the first
            ' chart, so both charts line up when they show the same number of pastures.
            tsf = Math.Round(vs0f / lsf, 0)
            scale = bs0f / (numpasturs + 1)
            scale1f = Math.Round(bs0f / scale, 0)
            scale2f = Math.Round(bs0f / scale1f, 0)
            xblblf = bs0f / 10
            lbsf = CInt(bs0f / scale / 3) - 2
            dec1f = 0 ' for number of decmls scale of text
            ybf = 0
            font1f = New System.Drawing.Font("Microsoft Sans Serif", 10)
            font2f = 1
            cntf = 0
            ch = 0
            bs0f = scale1f * scale2f
            vs0f = lsf * tsf
            Wtspictbx2.Height = vs0f
            Wtspictbx2.Width = bs0f
            bitmap1 = New System.Drawing.Bitmap(bs0f, vs0f)
            Wtspictbx2.Visible = True
            Wtspictbx2.BringToFront()
            For cntf = 1 To vs0f - 1

                bitmap1.SetPixel(1, cntf, Color.RoyalBlue)
                For ch1 = 1 To bs0f - 1
                    bitmap1.SetPixel(ch1, 1, Color.RoyalBlue)
                Next
            Next

            x = -2
            For y = 1 To lsf - 1
                For ybf = 1 To lsf - 1 ' these 4 lines make the horiz lines
                    For ch1 = 2 To scale1f * scale2f - 2
                        bitmap1.SetPixel(ch1, tsf * ybf, Color.LightGray)
                    Next
                    x += 1
                    If x = 5 Then
                        For ch1 = 2 To scale1f * scale2f - 2
                            bitmap1.SetPixel(ch1, tsf * ybf, Color.DarkGray)
                        Next
                        x = 0
                    End If
                Next
            Next
            tempnum = vs0f - 1
            For ch1 = 2 To bs0f - 2
                bitmap1.SetPixel(ch1, tempnum, Color.Green)
            Next
            ' make vert lines
            For y1 = 1 To scale1f
                For y = 1 To bitmap1.Height - 1
                    bitmap1.SetPixel(y1 * scale2f - 1, y, Color.Green)
                Next
                If y1 = scale1f Then
                    For y = 1 To bitmap1.Height - 1
                        bitmap1.SetPixel(y1 * scale2f - 1, y, Color.RoyalBlue)
                    Next
                End If
            Next ' make vert lines

            Dim leftmrgnf As Integer
            For z = 0 To numpasturs ' graphing values
                For sx = 0 To 1
                    leftmrgnf = ((z * (scale2f)) + CInt(10 * ratioW))
                    If sx = 0 Then
                        ' Bar heights come from whatever getweights last stored in calveswts, so
                        ' this chart reflects the chosen year only when called after that fetch.
                        For y = 1 To CInt(calveswts(z, sx) * 5 * tsf) - 1
                            For x = 0 To 30 * ratioW
                                bitmap1.SetPixel(leftmrgnf + x, tempnum - y, Color.Green)
                            Next
                        Next
                    End If

                    If sx = 1 Then

                        For y = 1 To CInt(calveswts(z, sx) * 5 * tsf) - 1
                            For x = 40 * ratioW To 70 * ratioW
                                bitmap1.SetPixel(leftmrgnf + x, tempnum - y, Color.Orange)
                            Next
                        Next
                    End If
                Next
            Next
            Dim oldImage As System.Drawing.Image = Wtspictbx2.Image
            Wtspictbx2.Image = bitmap1
            If oldImage IsNot Nothing Then oldImage.Dispose()
            FontW5 = New System.Drawing.Font("Microsoft Sans Serif.bold", CInt(9 * ratio), FontStyle.Bold)
            fsyr2 = New System.Drawing.Font("Microsoft Sans Serif.bold", CInt(10 * ratio), FontStyle.Bold)
            Dim cywt, cxwt As Integer ' writes the number by the charts
            Dim cx As Integer
            cywt = Wtspictbx2.Top - CInt(15 * ratio)
            cxwt = Wtspictbx2.Top + Wtspictbx2.Height + 2
            ' These labels are drawn on wtspnl2 and are lost on its next repaint, just like the
            ' first chart's text.
            oGraphics = wtspnl2.CreateGraphics()
            Using (oGraphics)
                cx = Wtspictbx2.Left - 35
                oGraphics.DrawString("Avg dg", FontW5, Brushes.Maroon, cx, cxwt)
                oGraphics.DrawString("Low dg", FontW5, Brushes.Maroon, cx, cxwt + 12)
                oGraphics.DrawString("Top dg", FontW5, Brushes.Maroon, cx, cxwt + 24)
                oGraphics.DrawString("Avg wt", FontW5, Brushes.Maroon, cx, cxwt + 36)
                oGraphics.DrawString("Low wt", FontW5, Brushes.Maroon, cx, cxwt + 48)
                oGraphics.DrawString("Top wt", FontW5, Brushes.Maroon, cx, cxwt + 60)
                For z = 0 To numpasturs
                    For sx = 0 To 1
                        temp = calveswts(z, sx)
                        temp1 = low(z, sx)
                        temp2 = high(z, sx)
                        temp3 = Avgwt(z, sx)
                        temp4 = lowwt(z, sx)
                        temp5 = topwt(z, sx)
                        If sx = 0 Then
                            cx = (z * (scale2f)) + Wtspictbx2.Left + CInt(10 * ratioW)
                            ' As in the first chart, a zero calveswts value hides all six rows for
                            ' that series.
                            If Val(temp) <> 0 Then oGraphics.DrawString(temp, FontW5, bshcol2, cx, cxwt)
                            If Val(temp) <> 0 Then oGraphics.DrawString(temp1, FontW5, bshcol2, cx, cxwt + 12)
                            If Val(temp) <> 0 Then oGraphics.DrawString(temp2, FontW5, bshcol2, cx, cxwt + 24)
                            If Val(temp) <> 0 Then oGraphics.DrawString(temp3, FontW5, bshcol2, cx, cxwt + 36)
                            If Val(temp) <> 0 Then oGraphics.DrawString(temp4, FontW5, bshcol2, cx, cxwt + 48)
                            If Val(temp) <> 0 Then oGraphics.DrawString(temp5, FontW5, bshcol2, cx, cxwt + 60)
                        Else
                            cx += CInt(40 * ratioW)
                            If Val(temp) <> 0 Then oGraphics.DrawString(temp, FontW5, Brushes.DarkRed, cx, cxwt)
                            If Val(temp) <> 0 Then oGraphics.DrawString(temp1, FontW5, Brushes.DarkRed, cx, cxwt + 12)
                            If Val(temp) <> 0 Then oGraphics.DrawString(temp2, FontW5, Brushes.DarkRed, cx, cxwt + 24)
                            If Val(temp) <> 0 Then oGraphics.DrawString(temp3, FontW5, Brushes.DarkRed, cx, cxwt + 36)
                            If Val(temp) <> 0 Then oGraphics.DrawString(temp4, FontW5, Brushes.DarkRed, cx, cxwt + 48)
                            If Val(temp) <> 0 Then oGraphics.DrawString(temp5, FontW5, Brushes.DarkRed, cx, cxwt + 60)
                        End If
                    Next
                    temp = Numclvs(z, 0) + Numclvs(z, 1)
                    ' cx again holds the series 1 position, so the offset brings the title back to
                    ' the column's left edge.
                    oGraphics.DrawString(pastname(z) & " (" & temp & " hd)", fsyr2, Brushes.MidnightBlue, cx - CInt(50 * ratioW), cywt)
                Next z
            End Using
        Catch ex As Exception : MessageBox.Show("Sorry  " & ex.Message)
        End Try

    End Sub
#End Region
End Class
