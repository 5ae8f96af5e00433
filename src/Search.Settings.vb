' Reads fixed-width cow directory, cow and calf fields from open files into shared form fields,
' and turns the entries of the search list into high and low bounds for the cow and calf searches.
' Each reader uses tg as the cow index to compute file positions. getcowdir has to run first for a
' cow, because getcowrecord takes herdnumber from it and getcalfrecord takes cwdir and cull from
' it. The readers also append active cows to the photo and calving name arrays, advancing counters
' that are never reset here. The two settings methods parse entries of the form value_CATEGORY,
' count the distinct categories in cfchecknum and order up to two values per category into high
' and low pairs.
Partial Public Class Search
    Inherits System.Windows.Forms.Form

#Region "Cow Index"
#End Region
#Region "dim "
#End Region

#Region "read cow Directory sub"
    ''' <summary>
    ''' Reads the four 16-character directory fields of cow tg from a 64-wide block starting at
    ''' tg*64+1. For tg = 2 the fields start at 129, 145, 161 and 177. Any error is only shown in a
    ''' message box.
    ''' </summary>
    Public Sub getcowdir()
        Try
            temp = ""
            x = 0
            ' clears the array for new info
            Do Until x > 4
                cwdir(x) = ""
                x = x + 1
            Loop
            count = 0
            x = 1
            Do Until x > 4
                line = CLng((tg * 64) + (count + 1))
                temp = New String(" ", 16)
                FileGet(dirfilenum, temp, line)
                temp = temp.Trim
                ' A "#" marks the end of the directory; the exit leaves cwdir partly filled and
                ' skips the name, herd and tally steps below. "*GONE" sets skip, which is never
                ' cleared here.
                If temp.Contains("#") Then
                    out = "none"
                    Exit Sub
                End If
                If temp.Contains("*GONE") Then skip = True
                cwdir(x) = temp
                count = count + 16
                x = x + 1
            Loop
            ' fills names into variables
            cowname = cwdir(1).Trim
            ' The fields are positional: name, herd number, photo flag and cull status in that
            ' order.
            herdnumber = cwdir(2)
            photo = cwdir(3)
            cull = cwdir(4)
            ' fills up name arrays for photos etc
            If cull = "active" Then
                ' Only active cows are tallied. A photo value of "photo" adds the name to Nophoto,
                ' counted by hpc; any other value adds it to Hvphoto, counted by npc. Both arrays
                ' are filled from index 1.
                If photo = "photo" Then
                    hpc = hpc + 1
                    Nophoto(hpc) = cowname
                Else
                    npc = npc + 1
                    Hvphoto(npc) = cowname
                End If
            End If
            ' Keeps the saved Numhead setting above the tally with ten spare; hpc = 95 and npc = 6
            ' against a setting of 100 raise it to 111 and save it at once.
            If hpc + npc > My.Settings.Numhead Then
                My.Settings.Numhead = hpc + npc + 10
                My.Settings.Save()
            End If
        Catch ex As Exception
            MessageBox.Show("can't load cow directory" & ex.Message)
        End Try
    End Sub
#End Region

#Region "read cow record sub"
    ''' <summary>
    ''' Reads the 26 fields of cow tg from a 522-wide block starting at tg*522+1, each field cw(x)
    ''' wide and following on from the last, so with cw(1) = 10 field 2 starts at tg*522+11. It has
    ''' no error handling, so a failed read reaches the caller.
    ''' </summary>
    Public Sub getcowrecord()
        count = 0
        x = 1
        Do Until x > 26
            line = CLng((tg * 522) + (count + 1))
            temp = New String(" ", cw(x))
            FileGet(cowfilenum, temp, line)
            count = count + cw(x)
            cow(x) = temp.Trim
            ' Set on every pass, so cow(26) always ends as the herd number from the last getcowdir
            ' call rather than the file value.
            cow(26) = herdnumber.ToString
            x = x + 1
        Loop
    End Sub
#End Region

#Region "read calfrecord sub"
    ''' <summary>
    ''' Reads up to 14 calf slots of cow tg. Each slot is 510 wide and a cow's block is 14*510 =
    ''' 7140, so for tg = 1 and y = 2 the slot starts at 7140+1020+1 = 8161. Fields within a slot
    ''' have widths cf(1) to cf(24).
    ''' </summary>
    Public Sub getcalfrecord()
        Dim latest As Integer
        Dim dateTime As DateTime
        Dim year As Integer
        Dim current As String
        y = 0
        ' Clears fields 1 to 24 of all 14 rows; columns 0, 25 and 26 are set only for rows the
        ' read below reaches.
        Do Until y > 13
            cl = 1
            Do Until cl > 24
                calf(y, cl) = ""
                cl = cl + 1
            Loop
            y = y + 1
        Loop
        out = "no"
        all = -1
        y = 0
        Do While y < 14
            count = 0

            ' Every row reached carries the cow name from the last getcowdir call.
            calf(y, 0) = cwdir(1)

            cl = 1
            Do While cl < 25
                temp = New String(" ", cf(cl))
                line = (tg * 7140) + (y * 510) + (count + 1)
                FileGet(calffilenum, temp, line)
                temp = temp.Trim
                ' An empty or "#" first field marks the first unused slot. out = "yes" ends the
                ' outer loop, and tempnum gets the last filled index, which is -1 when the first
                ' slot is empty.
                If (temp = "#" Or temp = "") And cl = 1 Then
                    out = "yes"
                    tempnum = y - 1
                    Exit Do
                End If
                If temp = Nothing Then temp = ""
                calf(y, cl) = temp
                count = count + cf(cl)
                cl = cl + 1
            Loop
            ' These two columns are set even for the unused slot that ended the read, holding the
            ' cow index and the slot's starting position.
            calf(y, 25) = CStr(tg)
            calf(y, 26) = (tg * 7140) + (y * 510) + 1
            If out = "yes" Then
                Exit Do
            End If
            ' all only advances for a fully read slot, so it ends as the last filled index. If all
            ' 14 slots are filled, out stays "no" and all ends at 13.
            all = all + 1
            y = y + 1
        Loop
        ' fills up calf name arrays
        latest = all
        ' With no calves latest becomes 0, and since calf(0, 1) is then empty the cow is filed
        ' under Tocalv.
        If latest < 0 Then latest = 0
        If cull = "active" Then
            current = calf(latest, 1)
            dateTime = Date.Today
            year = dateTime.Year
            ' Compares the first field of the newest calf with the current year as text. A match
            ' files the cow in Hvcalv as the name, a space, field 2 and the first character of
            ' field 3; otherwise only the name goes to Tocalv.
            If current = year.ToString Then
                hcv = hcv + 1
                Hvcalv(hcv) = cowname & " " & calf(latest, 2) & Mid$(calf(latest, 3), 1, 1)
            Else
                tcv = tcv + 1
                Tocalv(tcv) = cowname
            End If

        End If

    End Sub
#End Region

#Region "cow year of birth"

    ''' <summary>
    ''' Builds cow search bounds from Searchitemlst. Each entry is split at "_" into a value and a
    ''' category name, which is matched against the upper-cased first 25 items of Cwitemslst.
    ''' Matches for categories 2, 3, 14, 16, 23 and 24 are collected in order into 1-based arrays.
    ''' An entry without "_" stops the method in the catch, leaving the later bounds unset.
    ''' </summary>
    Private Sub cwsearchsettings()
        Dim FindParts(2) As String
        Dim tempcy(35) As String

        Dim i As Integer
        Dim ll As Integer

        Dim llyb As Integer
        Dim MB(35) As String

        Dim ia As Integer
        Dim SSB(35) As String
        Dim itemnum(24) As Integer
        Dim lllwt As Integer
        Dim Cklwts(35) As String
        Dim llgdw As Integer
        Dim Cklgdws(35) As String
        Dim gdyrsp(35) As String
        Try
            For x = 0 To 24
                Catagory(x) = Cwitemslst.Items(x).ToString.ToUpper
                itemnum(x) = 0
            Next
            cfchecknum = 0
            ' cowyob search settings
            x = 0
            Do Until x > 35
                SSB(x) = ""
                Cklwts(x) = ""
                tempcy(x) = ""
                Cklgdws(x) = ""
                x = x + 1
            Loop
            searchcount = t
            t = Searchitemlst.Items.Count
            cfchecknum = 0
            searchcount = t
            ' For each entry FindItem, catnum and Cat record the value, category index and
            ' category name at the entry's position in the list.
            For x = 0 To t - 1
                temp = CStr(Searchitemlst.Items(x))
                FindParts = temp.Split(CChar("_"))
                FindItem(x) = FindParts(0)
                For y = 0 To 24
                    If FindParts(1) = Catagory(y) Then
                        itemnum(y) += 1
                        catnum(x) = y
                        Cat(x) = Catagory(y)
                        If y = 2 Then
                            llyb = llyb + 1
                            Cklgdws(llyb) = FindParts(0)
                        End If
                        If y = 3 Then
                            i = i + 1
                            SSB(i) = FindParts(0)
                        End If
                        If y = 14 Then
                            ia = ia + 1
                            Cklwts(ia) = FindParts(0)
                        End If
                        If y = 16 Then
                            ll = ll + 1
                            tempcy(ll) = FindParts(0)
                        End If
                        If y = 23 Then
                            lllwt += 1
                            gdyrsp(lllwt) = FindParts(0)
                        End If
                        If y = 24 Then
                            llgdw += 1
                            MB(llgdw) = FindParts(0)
                        End If
                    End If
                Next
            Next
            ' sorts searches and sets highest and lowest values
            ' counts number of searches needing sort order and counts searches

            For y = 0 To 24
                ' Subtracts each category's repeats from the entry count, so cfchecknum is the
                ' number of distinct categories; 5 entries with two in category 3 and two in 14
                ' give 5 - 2 = 3.
                If itemnum(y) > 1 Then cfchecknum = cfchecknum + (itemnum(y) - 1)
            Next
            cfchecknum = t - cfchecknum
            ' Hmt, Lmt, Hrk and Lrk are not reset here, so they keep earlier values when their
            ' categories are absent.
            Hyrsp = 0
            Lyrsp = 0
            Lwt = 0
            Hwt = 0
            Ldg = 0
            Hdg = 0
            Hdyb = Nothing
            Ldyb = Nothing
            ' sort routine for entered choices
            If llyb = 1 Then
                ' With one entry a category's high and low both take that value, and for Hyrsp and
                ' Hwt CInt throws on non-numeric text. With two entries Val is used, so such text
                ' counts as 0. A third entry is never read.
                Hyrsp = CInt(Cklgdws(1))
                Lyrsp = CInt(Cklgdws(1))
            End If
            If i = 1 Then
                Hdyb = SSB(1)
                Ldyb = SSB(1)
            End If
            If ia = 1 Then
                Hwt = CInt(Cklwts(1))
                Lwt = CInt(Cklwts(1))
            End If
            If ll = 1 Then
                Hdg = tempcy(1)
                Ldg = tempcy(1)
            End If
            If lllwt = 1 Then
                Hmt = gdyrsp(1)
                Lmt = gdyrsp(1)
            End If
            If llgdw = 1 Then
                Hrk = MB(1)
                Lrk = MB(1)
            End If
            If llyb > 1 Then
                If Val(Cklgdws(1)) > Val(Cklgdws(2)) Then
                    Hyrsp = CInt(Val(Cklgdws(1)))
                    Lyrsp = CInt(Val(Cklgdws(2)))
                Else
                    Hyrsp = CInt(Val(Cklgdws(2)))
                    Lyrsp = CInt(Val(Cklgdws(1)))
                End If
            End If
            If i > 1 Then
                Dim dateTime As DateTime = DateTime.Today
                ' Counts days from each date to today, so the smaller span is the later date and
                ' becomes Hdyb. Dates 10 and 40 days ago give Hdyb = SSB(1), Ldyb = SSB(2) and
                ' dayspan = 30.
                Dim span As TimeSpan = dateTime.Subtract(CDate(SSB(1)))
                dateTime = DateTime.Today
                Dim SPan1 As TimeSpan = dateTime.Subtract(CDate(SSB(2)))
                If span < SPan1 Then
                    Hdyb = SSB(1)
                    Ldyb = SSB(2)
                    dayspan = SPan1.Days - span.Days
                Else
                    Hdyb = SSB(2)
                    Ldyb = SSB(1)
                    dayspan = span.Days - SPan1.Days
                End If
            End If
            If ia > 1 Then
                If Val(Cklwts(1)) > Val(Cklwts(2)) Then
                    Hwt = CInt(Val(Cklwts(1)))
                    Lwt = CInt(Val(Cklwts(2)))
                Else
                    Hwt = CInt(Val(Cklwts(2)))
                    Lwt = CInt(Val(Cklwts(1)))
                End If
            End If
            If ll > 1 Then
                If Val(tempcy(1)) > Val(tempcy(2)) Then
                    Hdg = Val(tempcy(1))
                    Ldg = Val(tempcy(2))
                Else
                    Hdg = Val(tempcy(2))
                    Ldg = Val(tempcy(1))
                End If
            End If
            If lllwt > 1 Then
                If Val(gdyrsp(1)) > Val(gdyrsp(2)) Then
                    Hmt = CInt(Val(gdyrsp(1)))
                    Lmt = CInt(Val(gdyrsp(2)))
                Else
                    Hmt = CInt(Val(gdyrsp(2)))
                    Lmt = CInt(Val(gdyrsp(1)))
                End If
            End If
            If llgdw > 1 Then
                If Val(MB(1)) > Val(MB(2)) Then
                    Hrk = CInt(Val(MB(1)))
                    Lrk = CInt(Val(MB(2)))
                Else
                    Hrk = CInt(Val(MB(2)))
                    Lrk = CInt(Val(MB(1)))
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
#End Region

#Region "cow record  settings"
    ''' <summary>
    ''' Builds calf search bounds the same way from Searchitemlst, but takes category names from the
    ''' first 24 items of Cfitemslst and collects categories 3, 6, 14, 15, 16, 17, 19, 20 and 21. An
    ''' empty search list exits before any bound is reset, so the bounds keep earlier values.
    ''' </summary>
    Private Sub cfsearchsettings()
        Try
            For x = 0 To 35
                Cat(x) = ""
            Next
            dayspan = 0
            t = Searchitemlst.Items.Count
            If Searchitemlst.Items.Count = 0 Then Exit Sub
            Dim FindParts(2) As String
            Dim tempcy(35) As String

            Dim i As Integer
            Dim ll As Integer
            Dim ic As Integer
            Dim tmy As Integer
            Dim rcy As Integer
            Dim lrcy As Integer
            Dim rsy As Integer
            Dim Cklwts(35) As String
            Dim MB(35) As String

            Dim ia As Integer
            Dim SSB(35) As String
            Dim hb As Integer
            Dim LB(35) As String

            Dim llb As Integer

            Dim itemnum(24) As Integer

            Dim YGDW(35) As String

            Dim YWT(35) As String

            Dim YTW(35) As String

            Dim GDYRSP(35) As String

            For x = 0 To 23
                Catagory(x) = Cfitemslst.Items(x).ToString.ToUpper
                itemnum(x) = 0
            Next
            cfchecknum = 0
            x = 0
            Do Until x > 35
                SSB(x) = ""
                MB(x) = ""
                Cklwts(x) = ""
                LB(x) = ""
                tempcy(x) = ""
                GDYRSP(x) = ""
                x = x + 1
            Loop
            searchcount = t
            For x = 0 To t - 1
                temp = CStr(Searchitemlst.Items(x))
                FindParts = temp.Split(CChar("_"))
                FindItem(x) = FindParts(0)
                For y = 0 To 24

                    If FindParts(1) = Catagory(y) Then
                        itemnum(y) += 1
                        catnum(x) = y
                        Cat(x) = Catagory(y)
                        ' fills sort arrays with data
                        If y = 3 Then
                            i = i + 1
                            SSB(i) = FindParts(0)
                        End If
                        If y = 6 Then
                            hb = hb + 1
                            GDYRSP(hb) = FindParts(0)
                        End If
                        If y = 14 Then
                            ic = ic + 1
                            MB(ic) = FindParts(0)
                        End If
                        If y = 15 Then
                            tmy = tmy + 1
                            Cklwts(tmy) = FindParts(0)
                        End If
                        If y = 16 Then
                            ia = ia + 1
                            LB(ia) = FindParts(0)
                        End If
                        If y = 17 Then
                            ll = ll + 1
                            tempcy(ll) = FindParts(0)
                        End If
                        If y = 19 Then
                            rcy = rcy + 1
                            YWT(rcy) = FindParts(0)
                        End If
                        If y = 20 Then
                            lrcy = lrcy + 1
                            YGDW(lrcy) = FindParts(0)
                        End If
                        If y = 21 Then
                            rsy = rsy + 1
                            YTW(rsy) = FindParts(0)
                        End If

                    End If

                Next
            Next
            ' sorts searches and sets highest and lowest values
            ' counts number of searches needing sort order and counts searches

            For y = 0 To 24
                ' llb totals the repeated entries, so cfchecknum ends as the count of distinct
                ' categories, as in cwsearchsettings.
                If itemnum(y) > 1 Then llb = llb + (itemnum(y) - 1)
            Next
            cfchecknum = t - llb
            ' sets variables to zero
            Lwt = 0
            ' Hszwt and Lszwt are not reset with the others and keep earlier values when category
            ' 6 is absent.
            Hwt = 0
            Ldg = 0
            Hdg = 0
            Ltw = 0
            Htw = 0
            Hcy = 0
            Lcy = 0
            Hdyb = Nothing
            Ldyb = Nothing
            YLwt = 0
            YHwt = 0
            YLdg = 0
            YHdg = 0
            YLtw = 0
            YHtw = 0
            ' sort routine for entered choices
            If i = 1 Then
                Hdyb = SSB(1)
                Ldyb = SSB(1)
            End If
            If tmy = 1 Then
                ' A single entry is converted with CInt or CDbl, which throw on non-numeric text.
                ' The pairs below go through Val, where such text counts as 0, except category 14.
                Hwt = CInt(Cklwts(1))
                Lwt = CInt(Cklwts(1))
            End If
            If hb = 1 Then
                Hszwt = CInt(GDYRSP(1))
                Lszwt = CInt(GDYRSP(1))
            End If
            If ia = 1 Then
                Ltw = CInt(LB(1))
                Htw = CInt(LB(1))
            End If
            If ll = 1 Then
                ' Categories 17 and 20 keep fractional values through CDbl and Val; the others are
                ' turned into integers.
                Hdg = CDbl(tempcy(1))
                Ldg = CDbl(tempcy(1))
            End If
            If rcy = 1 Then
                YHwt = CInt(YWT(1))
                YLwt = CInt(YWT(1))
            End If
            If rsy = 1 Then
                YLtw = CInt(YTW(1))
                YHtw = CInt(YTW(1))
            End If
            If lrcy = 1 Then
                YHdg = CDbl(YGDW(1))
                YLdg = CDbl(YGDW(1))
            End If
            ' Uses the same date ordering as cwsearchsettings: the later of the first two dates
            ' becomes Hdyb, and dayspan is their gap in days.
            If i > 1 Then
                Dim dateTime As DateTime = DateTime.Today
                Dim span As TimeSpan = dateTime.Subtract(CDate(SSB(1)))

                dateTime = DateTime.Today
                Dim SPan1 As TimeSpan = dateTime.Subtract(CDate(SSB(2)))
                If span < SPan1 Then
                    Hdyb = SSB(1)
                    Ldyb = SSB(2)
                    dayspan = SPan1.Days - span.Days
                Else
                    Hdyb = SSB(2)
                    Ldyb = SSB(1)
                    dayspan = span.Days - SPan1.Days
                End If
            End If
            If tmy > 1 Then
                If Val(Cklwts(1)) > Val(Cklwts(2)) Then
                    Hwt = CInt(Val(Cklwts(1)))
                    Lwt = CInt(Val(Cklwts(2)))
                Else
                    Hwt = CInt(Val(Cklwts(2)))
                    Lwt = CInt(Val(Cklwts(1)))
                End If
            End If
            If hb > 1 Then
                If Val(GDYRSP(1)) > Val(GDYRSP(2)) Then
                    Hszwt = CInt(Val(GDYRSP(1)))
                    Lszwt = CInt(Val(GDYRSP(2)))
                Else
                    Hszwt = CInt(Val(GDYRSP(2)))
                    Lszwt = CInt(Val(GDYRSP(1)))

                End If
            End If
            If ia > 1 Then
                If Val(LB(1)) > Val(LB(2)) Then
                    Htw = CInt(Val(LB(1)))
                    Ltw = CInt(Val(LB(2)))
                Else
                    Htw = CInt(Val(LB(2)))
                    Ltw = CInt(Val(LB(1)))
                End If
            End If
            If ll > 1 Then
                If Val(tempcy(1)) > Val(tempcy(2)) Then
                    Hdg = Val(tempcy(1))
                    Ldg = Val(tempcy(2))
                Else
                    Hdg = Val(tempcy(2))
                    Ldg = Val(tempcy(1))
                End If
            End If

            ' Unlike the other pairs, category 14 converts both values with CInt, so a non-numeric
            ' value throws into the catch even when two are given.
            If ic = 1 Then
                Hcy = CInt(MB(1))
                Lcy = CInt(MB(1))
            End If
            If ic > 1 Then
                If Val(MB(1)) > Val(MB(2)) Then
                    Hcy = CInt(MB(1))
                    Lcy = CInt(MB(2))
                Else
                    Hcy = CInt(MB(2))
                    Lcy = CInt(MB(1))
                End If
            End If
            If rcy > 1 Then
                If Val(YWT(1)) > Val(YWT(2)) Then
                    YHwt = CInt(Val(YWT(1)))
                    YLwt = CInt(Val(YWT(2)))
                Else
                    YHwt = CInt(Val(YWT(2)))
                    YLwt = CInt(Val(YWT(1)))
                End If
            End If
            If rsy > 1 Then
                If Val(YTW(1)) > Val(YTW(2)) Then
                    YHtw = CInt(Val(YTW(1)))
                    YLtw = CInt(Val(YTW(2)))
                Else
                    YHtw = CInt(Val(YTW(2)))
                    YLtw = CInt(Val(YTW(1)))
                End If
            End If
            If lrcy > 1 Then
                If Val(YGDW(1)) > Val(YGDW(2)) Then
                    YHdg = Val(YGDW(1))
                    YLdg = Val(YGDW(2))
                Else
                    YHdg = Val(YGDW(2))
                    YLdg = Val(YGDW(1))
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("error in calf search settings" & ex.Message)
        End Try
    End Sub
#End Region

#Region "exludedeads"
    ''' <summary>
    ''' Toggles on the button caption: "deads in" switches exluddeads on and shows "deads out", and
    ''' any other caption switches it off and shows "deads in".
    ''' </summary>
    Private Sub excldeads_Click(sender As Object, e As EventArgs) Handles excldeads.Click
        If excldeads.Text = "deads in" Then
            exluddeads = True
            excldeads.Text = "deads out"
        Else
            excldeads.Text = "deads in"
            exluddeads = False
        End If
    End Sub
#End Region
End Class
