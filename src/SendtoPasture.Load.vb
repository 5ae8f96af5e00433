Partial Public Class SendtoPasture

    Private Sub SendtoPasture_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        loading = True
        cw(1) = 15 : cw(2) = 4 : cw(3) = 12 : cw(4) = 25 : cw(5) = 15 : cw(6) = 7 : cw(7) = 6
        cw(8) = 12 : cw(9) = 16 : cw(10) = 50 : cw(11) = 100 : cw(12) = 10 : cw(13) = 10 : cw(14) = 5
        cw(15) = 10 : cw(16) = 10 : cw(17) = 15 : cw(18) = 10 : cw(19) = 10 : cw(20) = 10 : cw(21) = 6
        cw(22) = 120 : cw(23) = 4 : cw(24) = 10 : cw(25) = 15 : cw(26) = 15
        cf(1) = 4 : cf(2) = 15 : cf(3) = 8 : cf(4) = 12 : cf(5) = 25 : cf(6) = 15 : cf(7) = 7 : cf(8) = 6
        cf(9) = 12 : cf(10) = 16 : cf(11) = 50 : cf(12) = 100 : cf(13) = 10 : cf(14) = 10 : cf(15) = 10
        cf(16) = 5 : cf(17) = 5 : cf(18) = 4 : cf(19) = 120 : cf(20) = 4 : cf(21) = 4 : cf(22) = 4 : cf(23) = 8 : cf(24) = 20
        herdlbl.Text = My.Settings.Herdone
        herdslst.Items.Add(My.Settings.Herdone)
        If My.Settings.Herdtwo <> "none" Then herdslst.Items.Add(My.Settings.Herdtwo)
        If My.Settings.Herdthree <> "none" Then herdslst.Items.Add(My.Settings.Herdthree)
        If My.Settings.Herdfour <> "none" Then herdslst.Items.Add(My.Settings.Herdfour)
        herds = herdslst.Items.Count
        herdsbtn.Visible = herds > 1
        pastyr = dyr
        currentyr = pastyr
        Yeartxbx.Text = pastyr
        currentyrtxbx.Text = currentyr
        loadherd()
        loading = False
    End Sub

    ''' <summary>
    ''' Fills the form from the herd in Custdir: the 21 entries of Lists\Pasture.kd (10 characters
    ''' each, "Culled" first, a blank is "none"), the bulls, the years on file and the cows, from the
    ''' year file of pastyr when there is one.
    ''' </summary>
    Private Sub loadherd()
        Pasturelist.Items.Clear()
        pastcount = 0
        clearall()
        Try
            If Not My.Computer.FileSystem.FileExists(Custdir & "\Lists\Pasture.kd") Then Exit Try
            filenum = FreeFile()
            FileOpen(filenum, Custdir & "\Lists\Pasture.kd", OpenMode.Binary)
            For x = 0 To 20
                temp = New String(" ", 10)
                FileGet(filenum, temp, x * 10 + 1)
                If temp.Trim = "" Then temp = "none"
                pastname(x) = temp.Trim
                Pasturelist.Items.Add(pastname(x))
                If pastname(x) <> "none" And pastcount = x Then pastcount = pastcount + 1
            Next
            FileClose(filenum)
        Catch ex As Exception
            MessageBox.Show("error loading Lists\Pastures" & ex.Message)
            FileClose()
        End Try
        getYearfilelist()
        If Fileyrlstbx.Items.Contains(pastyr) Then loadnewyear() Else getcowdir() : getbulls()
    End Sub

    ''' <summary>
    ''' Pasture n of the year file is list box Pasture n; list 0 is the herd.
    ''' </summary>
    Private Function pastlst(ByVal n As Integer) As ListBox
        Return CType(Controls.Find("Pasture" & n, True)(0), ListBox)
    End Function

    ''' <summary>
    ''' Sorts the herd list, or the list handed in, by the keys setcowtagvalue makes of the tags,
    ''' as the main page sorts its cow list (number tags come in number order).
    ''' </summary>
    Private Sub ResortfoundCow(Optional ByVal lst As ListBox = Nothing)
        If lst Is Nothing Then lst = Cowlist
        If lst.Items.Count < 1 Then Exit Sub
        Dim numberitems As Integer = lst.Items.Count - 1
        Dim CowSort(numberitems) As String
        Dim NewLine(numberitems) As String
        For x = 0 To numberitems
            Cowname = lst.Items.Item(x)
            NewLine(x) = Cowname
            setcowtagvalue()
            CowSort(x) = Cowname & "," & x
        Next
        Array.Sort(CowSort)
        For x = 0 To numberitems
            lst.Items.Item(x) = NewLine(Split(CowSort(x), ",")(1))
        Next
    End Sub

    Private Sub setcowtagvalue()
        Dim newcow As String = ""
        Dim i, addone As Integer
        Dim cullcow As String = Cowname
        Try
            Dim lenght As Integer = Len(Cowname)
            For z = 1 To lenght
                If IsNumeric(Cowname.Trim) Then
                    cullcow = cullcow.PadLeft(6, "0")
                    Cowname = cullcow
                ElseIf Asc(Mid(Cowname, addone + z, 1)) < 64 And Len(Cowname) < 6 Then
                    If Len(Cowname) >= (addone + z + 1) Then
                        If Asc(Mid(Cowname, (addone + z) + 1, 1)) >= 64 Then
                            Cowname = Cowname.Insert((addone + z) - 1, "0")
                            addone = addone + 1
                        End If
                    Else
                        Cowname = Cowname.Insert((addone + z) - 1, "0")
                    End If
                End If
            Next
            Dim firstsort As Boolean = False
            For z = 1 To Len(Cowname)
                i = Asc(Mid(Cowname, z, 1))
                If i > 64 And firstsort = False Then
                    i = i + 100
                    firstsort = True
                End If
                newcow = newcow & i
            Next
            Cowname = newcow
        Catch ex As Exception
            MessageBox.Show("An Error has occured while sorting Cow Names ---Please Inform Developer-check " & Cowname & " " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sorts the pasture that has just taken a cow.
    ''' </summary>
    Private Sub TESTResortCow()
        ResortfoundCow(pastlst(past + 1))
    End Sub

    ''' <summary>
    ''' Finds PCow in the open cow directory (dirfilenum): herdnumber is her record, and Doit is
    ''' False when she is not there.
    ''' </summary>
    Private Sub findcow()
        Doit = False
        For tg = 0 To LOF(dirfilenum) \ 64 - 1
            temp = New String(" ", 16)
            FileGet(dirfilenum, temp, tg * 64 + 1)
            If temp.Trim = "#" Then Exit For
            If temp.Trim = PCow.Trim Then
                herdnumber = tg
                Doit = True
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Bull names are the 50 entries of Lists\Bulls.kd (10 characters each, lists.vb); their
    ''' yearly records (IDBulls) come from Lists\BullYears.kd, which saveYearlyBulls writes. The
    ''' bulls of currentyr are then put in their pastures.
    ''' </summary>
    Private Sub getbulls()
        ReDim BNM(TLBLLS)
        ReDim IDBulls(TLBLLS, 10, 13)
        ReDim BlinPst(20, TLBLLS)
        Bulllist.Items.Clear()
        Bullslstbx.Items.Clear()
        bullinpastlstbx.Items.Clear()
        Try
            If Not My.Computer.FileSystem.FileExists(Custdir & "\Lists\Bulls.kd") Then Exit Try
            filenum = FreeFile()
            FileOpen(filenum, Custdir & "\Lists\Bulls.kd", OpenMode.Binary)
            For NB = 0 To TLBLLS - 1
                temp = New String(" ", 10)
                FileGet(filenum, temp, NB * 10 + 1)
                BNM(NB) = temp.Trim
                If BNM(NB) <> "" And BNM(NB) <> "none" Then
                    Bulllist.Items.Add(BNM(NB))
                    Bullslstbx.Items.Add(BNM(NB))
                End If
            Next
            FileClose(filenum)
            If My.Computer.FileSystem.FileExists(Custdir & "\Lists\BullYears.kd") Then
                FileOpen(filenum, Custdir & "\Lists\BullYears.kd", OpenMode.Input)
                While Not EOF(filenum)
                    Input(filenum, Bullname)
                    NB = Array.IndexOf(BNM, Bullname)
                    For byr = 0 To 10
                        For x = 0 To 13
                            Input(filenum, temp)
                            If NB >= 0 Then IDBulls(NB, byr, x) = temp
                        Next
                    Next
                End While
                FileClose(filenum)
            End If
        Catch ex As Exception
            MessageBox.Show("unable to load Bulls " & ex.Message)
            FileClose()
        End Try
        Bullcountlbl.Text = Bulllist.Items.Count & " Bulls"
        setalllistbxstoyr()
        Pasturelist_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Puts the pastures' bulls and dates of pastyr into their yearly records and writes every
    ''' named bull with his 11 years of 14 fields to Lists\BullYears.kd.
    ''' </summary>
    Private Sub saveYearlyBulls()
        Setbullstosave()
        Try
            filenum = FreeFile()
            FileOpen(filenum, Custdir & "\Lists\BullYears.kd", OpenMode.Output)
            For NB = 0 To TLBLLS - 1
                If BNM(NB) <> "" Then
                    Write(filenum, BNM(NB))
                    For byr = 0 To 10
                        For x = 0 To 13
                            Write(filenum, IDBulls(NB, byr, x) & "")
                        Next
                    Next
                End If
            Next
            FileClose(filenum)
        Catch ex As Exception
            MessageBox.Show("unable to save Bulls " & ex.Message)
            FileClose()
        End Try
    End Sub

    ''' <summary>
    ''' Lists the herd's active cows from HBcowdir.kd in Cowlist. After Add New Cows (getnewgows)
    ''' only the cows that are in no list yet are added.
    ''' </summary>
    Private Sub getcowdir()
        Try
            dirfilenum = FreeFile()
            FileOpen(dirfilenum, Custdir & "\HerdFiles\HBcowdir.kd", OpenMode.Binary)
            For tg = 0 To LOF(dirfilenum) \ 64 - 1
                count = 0
                For x = 1 To 4
                    temp = New String(" ", 16)
                    FileGet(dirfilenum, temp, tg * 64 + count + 1)
                    cwdir(x) = temp.Trim
                    count = count + 16
                Next
                If cwdir(1) = "#" Then Exit For
                Dim listed As Boolean = Cowlist.Items.Contains(cwdir(1))
                For p = 1 To 21
                    listed = listed Or pastlst(p).Items.Contains(cwdir(1))
                Next
                If cwdir(4).ToUpper = "ACTIVE" And Not (getnewgows And listed) Then Cowlist.Items.Add(cwdir(1))
            Next
            FileClose(dirfilenum)
        Catch ex As Exception
            MessageBox.Show("An Error has occured while loading Cow files files---Please Inform Developer" & ex.Message)
            FileClose()
        End Try
        getnewgows = False
        totalcountlbl.Text = Cowlist.Items.Count
        ResortfoundCow()
    End Sub

    ''' <summary>
    ''' Loads pastyr's lists from Pastures\year.hbp as Newsaveyearfile writes it: 22 bulls, then
    ''' each list's number, its cows and the Chr(162) that ends it. A year kept only in the older
    ''' .kdp goes through loadfile.
    ''' </summary>
    Private Sub loadnewyear()
        If Not My.Computer.FileSystem.FileExists(Custdir & "\Pastures\" & pastyr & ".hbp") Then
            loadfile()
        Else
            clearall()
            Try
                filenum = FreeFile()
                FileOpen(filenum, Custdir & "\Pastures\" & pastyr & ".hbp", OpenMode.Input)
                For z = 0 To 21
                    Input(filenum, Bull(z))
                Next
                Input(filenum, temp)
                z = temp
                While Not EOF(filenum)
                    Input(filenum, temp)
                    If temp = Chr(162) Then
                        Input(filenum, temp)
                        z = temp
                    ElseIf z = 0 Then
                        Cowlist.Items.Add(temp)
                    Else
                        pastlst(z).Items.Add(temp)
                    End If
                End While
                FileClose(filenum)
            Catch em As Exception
                MessageBox.Show("An Error has occured while loading" & pastyr & " Pasture files---Please Inform Developer" & em.Message)
                FileClose()
            End Try
        End If
        totalcountlbl.Text = Cowlist.Items.Count
        getbulls()
    End Sub

    Private Sub playclick()
        Dim sound As New System.Media.SoundPlayer
        sound.Stream = My.Resources.staple_02
        My.Computer.Audio.Play(sound.Stream, AudioPlayMode.WaitToComplete)
    End Sub

    ''' <summary>
    ''' Shows the chosen pasture's list, bull and dates; past is its index, 0 being Culled.
    ''' </summary>
    Private Sub Pasturelist_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pasturelist.SelectedIndexChanged
        If Pasturelist.SelectedIndex < 0 Then Exit Sub
        past = Pasturelist.SelectedIndex
        Pasturenmlbl.Text = Pasturelist.Text
        For p = 1 To 21
            pastlst(p).Visible = (p = past + 1)
        Next
        culllable.Visible = (past = 0)
        Pastcountlbl.Text = pastlst(past + 1).Items.Count
        Bullnametxbx.Text = Bull(past)
        Bullsintxbx.Text = If(IsDate(breeddt(past)), breeddt(past), "Bulls In Date")
        Bullsouttxbx.Text = If(IsDate(bulloutdt(past)), bulloutdt(past), "Bulls Out Date")
        bullinpastlstbx.Items.Clear()
        For x = 0 To TLBLLS
            If BlinPst(past, x) Is Nothing Then Exit For
            bullinpastlstbx.Items.Add(BlinPst(past, x))
        Next
    End Sub

    ''' <summary>
    ''' Writes the chosen pasture into its cows' records (cow field 12, which the cow page shows;
    ''' the Culled pasture also marks them culled in the directory), the pasture's bull in and out
    ''' dates into their HBExtra records, and the pasture and bull into their calf rows (getcalf).
    ''' The year's lists are saved first, which also fills sendpast.
    ''' </summary>
    Private Sub Sendtopastbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sendtopastbtn.Click
        If Pasturelist.SelectedIndex < 0 Then MessageBox.Show("Choose a Pasture from the Pastures list first") : Exit Sub
        If Val(pastyr) < 1950 Or Val(pastyr) > 2100 Then MessageBox.Show("Check Year text box..have bad year") : Exit Sub
        SaveListsbtn_Click(sender, e)
        Dim chosen As Integer = past
        Try
            dirfilenum = FreeFile()
            FileOpen(dirfilenum, Custdir & "\HerdFiles\HBcowdir.kd", OpenMode.Binary)
            cowfilenum = FreeFile()
            FileOpen(cowfilenum, Custdir & "\HerdFiles\HBCows.kd", OpenMode.Binary)
            calffilenum = FreeFile()
            FileOpen(calffilenum, Custdir & "\HerdFiles\HBcalffile.kd", OpenMode.Binary)
            extrafilenum = FreeFile()
            FileOpen(extrafilenum, Custdir & "\HerdFiles\HBExtra.kd", OpenMode.Binary)
            For Each PCow In pastlst(chosen + 1).Items
                findcow()
                If Doit Then
                    ' Cow field 12 starts after the 262 bytes of fields 1 to 11.
                    FilePut(cowfilenum, LSet(Pasturelist.Text, cw(12)), herdnumber * 522 + 263)
                    If chosen = 0 Then
                        FilePut(dirfilenum, LSet("culled", 16), herdnumber * 64 + 49)
                    Else
                        If IsDate(breeddt(chosen)) Then FilePut(extrafilenum, LSet(breeddt(chosen), 16), herdnumber * 160 + 1)
                        If IsDate(bulloutdt(chosen)) Then FilePut(extrafilenum, LSet(bulloutdt(chosen), 16), herdnumber * 160 + 17)
                    End If
                    past = chosen + 1
                    getcalf()
                    past = chosen
                End If
            Next
            FileClose()
            Sendtopastbtn.Text = Pasturelist.Text & " sent"
            playclick()
        Catch ex As Exception
            past = chosen
            MessageBox.Show("An Error has occured while sending " & PCow & " to " & Pasturelist.Text & "---Please Inform Developer" & ex.Message)
            FileClose()
        End Try
    End Sub

    Private Sub Cowlist_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Cowlist.MouseClick
        outlist = False
    End Sub

    Private Sub Cowlist_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cowlist.MouseLeave
        outlist = True
    End Sub

    Private Sub Bulllist_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bulllist.SelectedIndexChanged
        If Bulllist.SelectedIndex < 0 Then Exit Sub
        Bullnametxbx.Text = Bulllist.Text
    End Sub

    ''' <summary>
    ''' The pasture's bull, written as the sire of its cows' calves.
    ''' </summary>
    Private Sub Bullnametxbx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bullnametxbx.TextChanged
        Bull(past) = Bullnametxbx.Text.Trim
        Sendtopastbtn.Text = "Send to Pasture"
    End Sub

    Private Sub Bullnametxbx_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Bullnametxbx.MouseDoubleClick
        Bullnametxbx.Clear()
    End Sub

    ''' <summary>
    ''' dateto says which box the DatePicker fills: 1 bulls in, 2 bulls out.
    ''' </summary>
    Private Sub Bullsintxbx_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Bullsintxbx.Click
        dateto = 1
        DatePicker.Show()
    End Sub

    Private Sub Bullsouttxbx_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Bullsouttxbx.Click
        dateto = 2
        DatePicker.Show()
    End Sub

    Private Sub DatePicker_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DatePicker.ValueChanged
        If dateto = 1 Then Bullsintxbx.Text = Format(DatePicker.Value, "MMM dd yyyy")
        If dateto = 2 Then Bullsouttxbx.Text = Format(DatePicker.Value, "MMM dd yyyy")
        DatePicker.Hide()
    End Sub

    Private Sub Bullsintxbx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bullsintxbx.TextChanged
        If IsDate(Bullsintxbx.Text) Then breeddt(past) = Bullsintxbx.Text.Trim : sendbull = True
    End Sub

    Private Sub Bullsouttxbx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bullsouttxbx.TextChanged
        If IsDate(Bullsouttxbx.Text) Then bulloutdt(past) = Bullsouttxbx.Text.Trim : sendbull = True
    End Sub

    Private Sub Yeartxbx_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Yeartxbx.MouseClick
        Yeartxbx.SelectAll()
    End Sub

    Private Sub Yeartxbx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Yeartxbx.TextChanged
        pastyr = Yeartxbx.Text.Trim
        SaveListsbtn.Text = "Save Lists to file"
    End Sub

    Private Sub currentyrtxbx_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles currentyrtxbx.MouseClick
        currentyrtxbx.SelectAll()
    End Sub

    Private Sub currentyrtxbx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles currentyrtxbx.TextChanged
        currentyr = currentyrtxbx.Text.Trim
    End Sub

    ''' <summary>
    ''' Opens the excull panel on the Culled pasture: a culled cow clicked there joins ExcullLtBx.
    ''' </summary>
    Private Sub ExCullbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExCullbtn.Click
        Panel1.Show()
        Panel1.BringToFront()
        Pasturelist.SelectedIndex = 0
    End Sub

    Private Sub Excwclosebtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Excwclosebtn.Click
        Panel1.Hide()
    End Sub

    Private Sub Panel1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel1.DoubleClick
        Panel1.Hide()
    End Sub

    Private Sub Exculltxbx1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Exculltxbx1.TextChanged
        extra(1) = Exculltxbx1.Text.Trim
    End Sub

    Private Sub Exculltxbx2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Exculltxbx2.TextChanged
        extra(2) = Exculltxbx2.Text.Trim
    End Sub

    Private Sub Exculltxbx3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Exculltxbx3.TextChanged
        extra(3) = Exculltxbx3.Text.Trim
    End Sub

    Private Sub Exculltxbx3_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Exculltxbx3.MouseClick
        ExcullDatePicker.Show()
    End Sub

    Private Sub ExcullDatePicker_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExcullDatePicker.ValueChanged
        Exculltxbx3.Text = Format(ExcullDatePicker.Value, "MMM dd yyyy")
        ExcullDatePicker.Hide()
    End Sub

    ''' <summary>
    ''' HBExtra fields (16 characters) that the main page shows for a culled cow: Sent to (3), For
    ''' (4) and Culled on (1), from Exculltxbx1 to Exculltxbx3.
    ''' </summary>
    Private ReadOnly exfield() As Integer = {0, 32, 48, 0}

    ''' <summary>
    ''' Records where the listed cows went, why and when in HBExtra.kd, then sends the Culled
    ''' pasture, which marks them culled and saves the year.
    ''' </summary>
    Private Sub Exrecordbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Exrecordbtn.Click
        Try
            dirfilenum = FreeFile()
            FileOpen(dirfilenum, Custdir & "\HerdFiles\HBcowdir.kd", OpenMode.Binary)
            extrafilenum = FreeFile()
            FileOpen(extrafilenum, Custdir & "\HerdFiles\HBExtra.kd", OpenMode.Binary)
            For Each PCow In ExcullLtBx.Items
                findcow()
                For x = 1 To 3
                    If Doit Then FilePut(extrafilenum, LSet(extra(x) & "", 16), herdnumber * 160 + exfield(x) + 1)
                Next
            Next
            FileClose()
        Catch ex As Exception
            MessageBox.Show("unable to save Extra Cow file " & ex.Message)
            FileClose()
        End Try
        Pasturelist.SelectedIndex = 0
        Sendtopastbtn_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Shows the chosen culled cow's record and what was recorded for her cull.
    ''' </summary>
    Private Sub ExcullLtBx_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExcullLtBx.SelectedIndexChanged
        If ExcullLtBx.SelectedIndex < 0 Then Exit Sub
        PCow = ExcullLtBx.Text
        Try
            showgetcullrecord()
            extrafilenum = FreeFile()
            FileOpen(extrafilenum, Custdir & "\HerdFiles\HBExtra.kd", OpenMode.Binary)
            For x = 1 To 3
                temp = New String(" ", 16)
                FileGet(extrafilenum, temp, herdnumber * 160 + exfield(x) + 1)
                If temp.Trim <> "#" Then CType(Panel1.Controls("Exculltxbx" & x), TextBox).Text = temp.Trim
            Next
        Catch ex As Exception
        End Try
        FileClose()
    End Sub

    Private Sub Helpbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Helpbtn.Click
        Helptxbx.Visible = Not Helptxbx.Visible
        Helptxbx.BringToFront()
    End Sub

    Private Sub Helptxbx_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Helptxbx.MouseDoubleClick
        Helptxbx.Hide()
    End Sub

    Private Sub herdsbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles herdsbtn.Click
        herdslst.Visible = True
        herdslst.BringToFront()
    End Sub

    Private Sub herdslst_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles herdslst.MouseLeave
        herdslst.Visible = False
    End Sub

    ''' <summary>
    ''' Herd one lives directly under UserDir, the others under UserDir\Herdbook (lists.vb).
    ''' </summary>
    Private Sub herdslst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles herdslst.SelectedIndexChanged
        If herdslst.SelectedIndex < 0 Then Exit Sub
        If herdslst.SelectedIndex = 0 Then Custdir = My.Settings.UserDir & "\" & My.Settings.Herdone Else Custdir = My.Settings.UserDir & "\Herdbook\" & herdslst.Text
        herdlbl.Text = herdslst.Text
        herdslst.Visible = False
        loadherd()
    End Sub

End Class
