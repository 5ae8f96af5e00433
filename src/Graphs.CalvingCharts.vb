Partial Public Class Graphs

    Private Sub Graphs_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' As Grazing does, the screen less a margin of 75 px per 1280 wide and 75 per 770 high
        ' gives the scale, here never above the layout's own size.
        ratioW = Math.Min(1, My.Computer.Screen.WorkingArea.Width * (1 - 75 / 1280) / 1250)
        ratioH = Math.Min(1, My.Computer.Screen.WorkingArea.Height * (1 - 75 / 770) / 728)
        ratio = Math.Min(ratioW, ratioH)
        Me.Width = CInt(1261 * ratioW) + 40
        Custdir = My.Settings.UserDir & "\" & My.Settings.Herdone
        herdlbl.Text = My.Settings.Herdone
        pstherdlbl.Text = My.Settings.Herdone
        ' "none" marks an unused herd slot; the herd menu shows only when a second herd exists.
        herdslst.Items.Add(My.Settings.Herdone)
        If My.Settings.Herdtwo <> "none" Then herdslst.Items.Add(My.Settings.Herdtwo)
        If My.Settings.Herdthree <> "none" Then herdslst.Items.Add(My.Settings.Herdthree)
        If My.Settings.Herdfour <> "none" Then herdslst.Items.Add(My.Settings.Herdfour)
        herds = herdslst.Items.Count
        HerdsToolStripMenuItem.Visible = herds > 1
        ' The calf record's first four fields: year born, tag, sex and birth day (month/day).
        cf(1) = 4
        cf(2) = 15
        cf(3) = 8
        cf(4) = 12
        loadpasturenames()
        getYearfilelist()
        Year1txbx.Text = Date.Today.Year.ToString
        year2txbx.Text = (Date.Today.Year - 1).ToString
    End Sub

    ''' <summary>
    ''' Reads the herd's directory and, for each active cow, the first four fields of her 14 calf
    ''' records into calf(tg, y, 1 to 4), her name in calf(tg, 0, 0). alltgs is the last directory
    ''' slot read and active the number of active cows.
    ''' </summary>
    Private Sub getthecalves()
        active = 0
        alltgs = -1
        Try
            dirfilenum = FreeFile()
            FileOpen(dirfilenum, Custdir & "\HerdFiles\HBcowdir.kd", OpenMode.Binary)
            calffilenum = FreeFile()
            FileOpen(calffilenum, Custdir & "\HerdFiles\HBcalffile.kd", OpenMode.Binary)
            For tg = 0 To My.Settings.Herdsize
                count = 0
                For x = 1 To 4
                    temp = New String(" ", 16)
                    FileGet(dirfilenum, temp, tg * 64 + count + 1)
                    cwdir(x) = temp.Trim
                    count += 16
                Next
                ' "#" in the name field ends the directory.
                If cwdir(1) = "#" Then Exit For
                alltgs = tg
                For y = 0 To 14
                    For x = 0 To 4
                        calf(tg, y, x) = ""
                    Next
                Next
                If cwdir(4).ToUpper = "ACTIVE" Then
                    active += 1
                    calf(tg, 0, 0) = cwdir(1)
                    If cwdir(2) = "" Then cwdir(2) = tg
                    herdnumber = cwdir(2)
                    For y = 0 To 13
                        count = 0
                        For x = 1 To 4
                            temp = New String(" ", cf(x))
                            ' Each cow owns 14 calf records of 510 bytes.
                            FileGet(calffilenum, temp, herdnumber * 7140 + y * 510 + count + 1)
                            calf(tg, y, x) = temp.Trim
                            count += cf(x)
                        Next
                        If calf(tg, y, 1) = "#" Or calf(tg, y, 1) = "" Then Exit For
                    Next
                End If
            Next
            FileClose()
        Catch ex As Exception
            FileClose()
            MessageBox.Show("Sorry error loading the calves records " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Counts the calves born in yrs by day from the first due date into calvesprdy(g, day), a
    ''' calf born before it on day 0; All is the year's calves and hrdpercnt(c) the percent of the
    ''' active cows that calved in 21-day cycle c (0 to 5). A birth day that is no date stops the
    ''' count with All at -1.
    ''' </summary>
    Private Sub countcalves(ByVal g As Integer, ByVal yrs As String, ByVal due As Date)
        For x = 0 To 350
            calvesprdy(g, x) = 0
        Next
        All = 0
        getthecalves()
        For tg = 0 To alltgs
            For y = 0 To 13
                If calf(tg, y, 1) = yrs Then
                    ' Field 4 holds month and day, and the year is appended.
                    If Not Date.TryParse(calf(tg, y, 4) & "/" & yrs, Ydate) Then
                        MessageBox.Show(calf(tg, 0, 0) & "'s calf " & calf(tg, y, 2) & " has the date --" & calf(tg, y, 4) & "-- which is not in a valid format --Please fix date in your records and try again")
                        All = -1
                        Exit Sub
                    End If
                    tempnum = Math.Max(0, (Ydate - due).Days)
                    If tempnum <= 350 Then calvesprdy(g, tempnum) += 1
                    All += 1
                End If
            Next
        Next
        For x = 0 To 5
            tempnum = 0
            For y = x * 21 To x * 21 + 20
                tempnum += calvesprdy(g, y)
            Next
            hrdpercnt(x) = If(active > 0, CInt(tempnum / active * 1000) / 10, 0)
        Next
    End Sub

    ''' <summary>
    ''' Draws graph g (0 in PictureBox1, 1 in PictureBox2) from calvesprdy: a bar a day for the six
    ''' 21-day cycles from the first due date, cycle lines in green, and each cycle's percent of
    ''' the herd in the boxes under it.
    ''' </summary>
    Private Sub picture1draw(ByVal g As Integer, ByVal title As String)
        Dim pict As PictureBox = If(g = 0, PictureBox1, PictureBox2)
        Dim boxes() As TextBox = {TextBox1, TextBox2, TextBox3, TextBox4, TextBox5, TextBox6, TextBox7, TextBox8, TextBox9, TextBox10, TextBox11, TextBox12}
        Dim bmp As New Bitmap(pict.Width, pict.Height)
        Dim f1 As New Font("Microsoft Sans Serif", 8)
        Dim dayw As Integer = (pict.Width - 40) \ 126
        Dim bottom As Integer = pict.Height - 20
        Max = 1
        For x = 0 To 125
            If calvesprdy(g, x) > Max Then Max = calvesprdy(g, x)
        Next
        Dim hgt As Double = (bottom - 25) / Max
        Using g1 As Graphics = Graphics.FromImage(bmp)
            g1.Clear(Color.White)
            For y = 0 To Max Step Max \ 10 + 1
                g1.DrawLine(Pens.LightGray, 40, CInt(bottom - y * hgt), 40 + 126 * dayw, CInt(bottom - y * hgt))
                g1.DrawString(y, f1, bshcol6, 15, CInt(bottom - y * hgt) - 7)
            Next
            For x = 0 To 6
                g1.DrawLine(Pens.Green, 40 + x * 21 * dayw, 25, 40 + x * 21 * dayw, bottom)
                If x < 6 Then g1.DrawString("Cycle " & x + 1, f1, bshcol2, 45 + x * 21 * dayw, bottom + 3)
            Next
            For x = 0 To 125
                tempnum = CInt(calvesprdy(g, x) * hgt)
                If tempnum > 0 Then g1.FillRectangle(If(g = 0, bshcol1, bshcol3), 41 + x * dayw, bottom - tempnum, dayw - 1, tempnum)
            Next
            g1.DrawString(title, New Font("Microsoft Sans Serif", 10), bshcol5, 45, 3)
        End Using
        pict.Image = bmp
        For x = 0 To 5
            boxes(g * 6 + x).Text = hrdpercnt(x) & " %"
        Next
    End Sub

    Private Sub Graph1btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Graph1btn.Click, Graph2btn.Click
        ' Graph2btn graphs the second year, its date and gestation into PictureBox2.
        Dim g As Integer = If(sender Is Graph2btn, 1, 0)
        Dim yrs As String = If(g = 0, Yearborn, Yearborn2)
        Dim due As Date = If(g = 0, exposedate.Date.AddDays(gestation), exposedate2.Date.AddDays(gestation2))
        DateTimePicker1.Visible = False
        DateTimePicker2.Visible = False
        If Val(yrs) < 1951 Or Val(yrs) > 2099 Then
            MessageBox.Show("Please enter a four digit number in the year text box and try again")
            Exit Sub
        End If
        countcalves(g, yrs, due)
        If All = 0 Then MessageBox.Show("There are no calves born in " & yrs & " in " & herdlbl.Text & "'s calf records")
        If All > 0 Then picture1draw(g, herdlbl.Text & " calves born " & yrs & ": " & All & " from " & active & " active cows, first due " & due.ToString("MMM d"))
    End Sub

    Private Sub Year1txbx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Year1txbx.TextChanged
        Yearborn = Year1txbx.Text
        ' A four digit year moves the bulls-in date to June 1 of the year before the calves.
        If Len(Yearborn) = 4 And Val(Yearborn) > 1950 And Val(Yearborn) < 2100 Then DateTimePicker1.Value = New Date(CInt(Yearborn) - 1, 6, 1)
    End Sub

    Private Sub year2txbx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles year2txbx.TextChanged
        Yearborn2 = year2txbx.Text
        If Len(Yearborn2) = 4 And Val(Yearborn2) > 1950 And Val(Yearborn2) < 2100 Then DateTimePicker2.Value = New Date(CInt(Yearborn2) - 1, 6, 1)
    End Sub

    Private Sub addyrlbl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addyrlbl1.Click
        Year1txbx.Text = Val(Year1txbx.Text) + 1
    End Sub

    Private Sub minuslbl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles minuslbl1.Click
        Year1txbx.Text = Val(Year1txbx.Text) - 1
    End Sub

    Private Sub addyrlbl2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addyrlbl2.Click
        year2txbx.Text = Val(year2txbx.Text) + 1
    End Sub

    Private Sub minuslbl2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles minuslbl2.Click
        year2txbx.Text = Val(year2txbx.Text) - 1
    End Sub

    Private Sub expstxbx1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles expstxbx1.MouseEnter
        DateTimePicker1.Visible = True
    End Sub

    Private Sub expstxbx2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles expstxbx2.MouseEnter
        DateTimePicker2.Visible = True
    End Sub

    Private Sub pstexpsdtxbx1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pstexpsdtxbx1.MouseEnter
        DateTimePicker3.Visible = True
    End Sub

    ' A date typed in the box counts as picked.
    Private Sub expstxbx1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles expstxbx1.TextChanged
        If IsDate(expstxbx1.Text) Then exposedate = CDate(expstxbx1.Text)
    End Sub

    Private Sub expstxbx2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles expstxbx2.TextChanged
        If IsDate(expstxbx2.Text) Then exposedate2 = CDate(expstxbx2.Text)
    End Sub

    Private Sub pstexpsdtxbx1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pstexpsdtxbx1.TextChanged
        If IsDate(pstexpsdtxbx1.Text) Then exposedate3 = CDate(pstexpsdtxbx1.Text)
    End Sub

    ' Mono's picker gives no Text until it has been shown, so the value is written out.
    Private Sub DateTimePicker1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker1.ValueChanged
        exposedate = DateTimePicker1.Value
        expstxbx1.Text = DateTimePicker1.Value.ToShortDateString
    End Sub

    Private Sub DateTimePicker2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker2.ValueChanged
        exposedate2 = DateTimePicker2.Value
        expstxbx2.Text = DateTimePicker2.Value.ToShortDateString
    End Sub

    Private Sub DateTimePicker3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker3.ValueChanged
        exposedate3 = DateTimePicker3.Value
        pstexpsdtxbx1.Text = DateTimePicker3.Value.ToShortDateString
    End Sub

    ' British breeds carry calves 281 days, Continental ones 289 (as the cow page's due dates).
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged, RadioButton2.CheckedChanged
        gestation = If(RadioButton2.Checked, 289, 281)
    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged, RadioButton4.CheckedChanged
        gestation2 = If(RadioButton4.Checked, 289, 281)
    End Sub

    Private Sub pstyeartxbx1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pstyeartxbx1.MouseClick
        Fileyrlstbx.Visible = True
        Fileyrlstbx.BringToFront()
        If Fileyrlstbx.Items.Count = 0 Then
            MessageBox.Show("To use this form you must have first sent your cows to pasture")
            pstgrphbtn1.Enabled = False
        Else
            pstgrphbtn1.Enabled = True
        End If
    End Sub

    Private Sub pstyeartxbx1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pstyeartxbx1.TextChanged
        Yearborn3 = pstyeartxbx1.Text
        If Len(Yearborn3) = 4 And Val(Yearborn3) > 1950 And Val(Yearborn3) < 2100 Then DateTimePicker3.Value = New Date(CInt(Yearborn3), 6, 1)
    End Sub

    Private Sub Fileyrlstbx_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fileyrlstbx.SelectedIndexChanged
        pastyr = Fileyrlstbx.Text.Trim()
        pstyeartxbx1.Text = Val(pastyr).ToString
        Fileyrlstbx.Visible = False
        pstgrphbtn1.Enabled = True
        pstgrphbtn2.Enabled = True
    End Sub

    Private Sub pstgrphbtn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pstgrphbtn1.Click
        If pstyeartxbx1.Text.Trim = "" Or Val(Yearborn3) < 1950 Then
            MessageBox.Show("Please click the yearbred text box and select a year - then do the same for Day exposed, and try again")
        Else
            pasturepict1.Image = Nothing
            pasturepict1.Refresh()
            Pstgrpnl1.Refresh()
            pastyr = Yearborn3
            Call loadpasturecows()
            Call getthecalves1()
            Call picture3draw()
        End If
    End Sub

    ''' <summary>
    ''' Reads pastyr's pasture file as SendtoPasture writes it: 22 bulls, then the lists, each
    ''' headed by its number (0 the herd, 1 to 21 the pastures) and ended by Chr(162) but the
    ''' last. Pcow(n, i) gets list n's cows and pasturetotal(n) their count; the head counts of
    ''' pastures 2 to 11 go to the graph of that year (psttotal the first, psttotal2 the second).
    ''' </summary>
    Private Sub loadpasturecows()
        Dim cow As String = ""
        Array.Clear(pasturetotal, 0, pasturetotal.Length)
        If My.Computer.FileSystem.FileExists(Custdir & "\Pastures\" & pastyr & ".hbp") Then
            Try
                filenum = FreeFile()
                FileOpen(filenum, Custdir & "\Pastures\" & pastyr & ".hbp", OpenMode.Input)
                For z = 0 To 21
                    Input(filenum, Bull(z))
                Next
                Input(filenum, cow)
                z = cow
                While Not EOF(filenum)
                    Input(filenum, cow)
                    If cow = Chr(162) Then
                        Input(filenum, cow)
                        z = cow
                    ElseIf pasturetotal(z) <= HDsize Then
                        Pcow(z, pasturetotal(z)) = cow.Trim
                        pasturetotal(z) += 1
                    End If
                End While
                FileClose(filenum)
            Catch ex As Exception
                FileClose()
                MessageBox.Show("Sorry error loading the " & pastyr & " pasture file " & ex.Message)
            End Try
        Else
            MessageBox.Show("There is no pasture file for " & pastyr & "--To use this form you must have first sent your cows to pasture")
        End If
        For z = 0 To 9
            If pastyr = Yearborn3 Then psttotal(z) = pasturetotal(z + 2)
            If pastyr = Yearborn4 Then psttotal2(z) = pasturetotal(z + 2)
        Next
    End Sub

    ''' <summary>
    ''' Counts the calves born the year after pastyr to the cows of pastures 2 to 11 into addd(z,
    ''' sx, px) for pasture z + 2: px the 21-day cycle from the first due date (day exposed plus
    ''' gestation; earlier births count in the first, later than the sixth in none), sx 0 for
    ''' bulls, 1 for heifers, 2 for other calves. The second graph's date and gestation apply when
    ''' pastyr is its year and not the first graph's.
    ''' </summary>
    Private Sub getthecalves1()
        gestation3 = If(pstcnt1.Checked, 289, 281)
        gestation4 = If(pstcnt2.Checked, 289, 281)
        Dim due As Date = exposedate3.Date.AddDays(gestation3)
        If pastyr <> Yearborn3 Then due = exposedate4.Date.AddDays(gestation4)
        Dim cyr As String = CStr(Val(pastyr) + 1)
        Array.Clear(addd, 0, addd.Length)
        getthecalves()
        For tg = 0 To alltgs
            For z = 0 To 9
                For x = 0 To pasturetotal(z + 2) - 1
                    If calf(tg, 0, 0) <> "" And Pcow(z + 2, x) = calf(tg, 0, 0) Then
                        For y = 0 To 13
                            If calf(tg, y, 1) = cyr And Date.TryParse(calf(tg, y, 4) & "/" & cyr, Ydate) Then
                                ' As the main page counts: "F" a heifer, "M" or "B" a bull.
                                sx = 2
                                If calf(tg, y, 3).Contains("M") Or calf(tg, y, 3).Contains("B") Then sx = 0
                                If calf(tg, y, 3).Contains("F") Then sx = 1
                                tempnum = Math.Max(0, (Ydate - due).Days) \ 21
                                If tempnum <= 5 Then addd(z, sx, tempnum) += 1
                            End If
                        Next
                    End If
                Next
            Next
        Next
    End Sub

    Private Sub ByCowsCalvedToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ByCowsCalvedToolStripMenuItem.Click
        PasturePnl2.Visible = False
        prntcycle = True
        prntpasture = False
    End Sub

    Private Sub ByPasturesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ByPasturesToolStripMenuItem.Click
        PasturePnl2.Visible = True
        PasturePnl2.BringToFront()
        prntpasture = True
        prntcycle = False
        getYearfilelist()
    End Sub

    Private Sub HelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem.Click
        helplbl.Visible = True
        helplbl.BringToFront()
    End Sub

    Private Sub helplbl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helplbl.Click
        helplbl.Visible = False
    End Sub

    Private Sub HerdsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HerdsToolStripMenuItem.Click
        herdslst.Visible = True
        herdslst.BringToFront()
    End Sub

    Private Sub herdslst_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles herdslst.MouseLeave
        herdslst.Visible = False
    End Sub

    Private Sub herdslst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles herdslst.SelectedIndexChanged
        If herdslst.SelectedIndex < 0 Then Exit Sub
        ' The first herd lives directly under UserDir; the other three under its Herdbook folder.
        If herdslst.SelectedIndex = 0 Then Custdir = My.Settings.UserDir & "\" & My.Settings.Herdone
        If herdslst.SelectedIndex = 1 Then Custdir = My.Settings.UserDir & "\Herdbook\" & My.Settings.Herdtwo
        If herdslst.SelectedIndex = 2 Then Custdir = My.Settings.UserDir & "\Herdbook\" & My.Settings.Herdthree
        If herdslst.SelectedIndex = 3 Then Custdir = My.Settings.UserDir & "\Herdbook\" & My.Settings.Herdfour
        herdlbl.Text = herdslst.Text
        pstherdlbl.Text = herdslst.Text
        herdslst.Visible = False
        loadpasturenames()
        getYearfilelist()
    End Sub

    Private Sub PrintPreveiwToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPreveiwToolStripMenuItem.Click
        PrintPreviewDialog1.ShowDialog()
    End Sub

    Private Sub PrintPreviewDialog1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrintPreviewDialog1.Load
        PrintPreviewDialog1.Width = 750 * ratio
        PrintPreviewDialog1.Height = 700 * ratio
    End Sub

    ''' <summary>
    ''' Prints the two graphs of the view shown (prntpasture the pastures, else the cows calved),
    ''' each under a line of its figures and scaled to the page's width.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim f1 As New Font("Microsoft Sans Serif", 9)
        Dim picts() As PictureBox = If(prntpasture, {pasturepict1, pasturepict2}, {PictureBox1, PictureBox2})
        Dim boxes() As TextBox = {TextBox1, TextBox2, TextBox3, TextBox4, TextBox5, TextBox6, TextBox7, TextBox8, TextBox9, TextBox10, TextBox11, TextBox12}
        Photox = e.MarginBounds.Left
        Photoy = e.MarginBounds.Top
        Pw = e.MarginBounds.Width
        For x = 0 To 1
            If picts(x).Image IsNot Nothing Then
                If prntpasture Then
                    temp = "Pastures bred " & If(x = 0, Yearborn3, Yearborn4) & ":"
                    For z = 0 To 9
                        If pastname(z + 2) <> "" Then temp &= "  " & pastname(z + 2) & " (" & If(x = 0, psttotal(z), psttotal2(z)) & " hd)"
                    Next
                Else
                    temp = "Calves born " & If(x = 0, Yearborn, Yearborn2) & ", percent of the herd by cycle:"
                    For z = 0 To 5
                        temp &= "  " & boxes(x * 6 + z).Text
                    Next
                End If
                e.Graphics.DrawString(temp, f1, Brushes.Black, New RectangleF(Photox, Photoy, Pw, 40))
                tempnum = CInt(picts(x).Image.Height * Pw / picts(x).Image.Width)
                e.Graphics.DrawImage(picts(x).Image, Photox, Photoy + 40, Pw, tempnum)
                Photoy += tempnum + 80
            End If
        Next
    End Sub

End Class
