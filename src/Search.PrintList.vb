' Turns the current search results into printable text, CSV rows and summary averages. First each
' selected "Category_Name" entry in Toprintlst is mapped to a column index: calf columns go into
' ctyclfarray and cow columns into ctyflhderarray. The counters m and s are left at their final
' loop values and later bound the per-animal loops. Then, for calf results (findcalf) or cow
' results (findcow), one wrapped line per animal is appended to Veiwfoundtxbx, CSV text
' accumulates in csvcalf or csvcow, and averages go into Plstheader, csvfooter and the prnlbl
' labels. Finally the header is wrapped and the print buttons are enabled.
Imports System.text
Imports System.drawing.Printing

Partial Public Class Search
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Rebuilds all output from scratch, so the labels, header, footer and CSV strings are reset
    ''' first. Pstlines counts the extra header lines added by the averages and by wrapping.
    ''' </summary>
    Private Sub compileToprintlst()
        Pstlines = 0
        prnlbl1.Text = ""
        prnlbl2.Text = ""
        prnlbl3.Text = ""
        prnlbl4.Text = ""
        prnlbl5.Text = ""
        prnlbl6.Text = ""
        prnlbl7.Text = ""
        prnlbl8.Text = ""
        Dim ab As Integer
        Dim m As Integer
        Dim s As Integer
        Dim flag As String
        Dim clfhderlth As Integer
        Dim ctyclfarray() As Integer
        Dim ctyflhderarray() As Integer
        Dim arrylth As Integer

        ' maxwidth is fixed at 800 and, divided by a font-based character width, gives the
        ' characters per line used for wrapping.
        Dim maxwidth As Integer
        With PrintDocument1.DefaultPageSettings
            maxwidth = 800
        End With

        fontbtn.Visible = False
        linespcbtn.Visible = False
        Abrevbtn.Visible = False
        marginlbl.Visible = True
        SearchProgressBar.Visible = True
        ' The bar's maximum is numfound, and each displayed animal adds one step.
        SearchProgressBar.Maximum = numfound

        SearchProgressBar.Value = 0

        Veiwfoundtxbx.Clear()
        Plstheader = ""
        csvfooter = ""
        csvcalf = ""
        csvcow = ""

        Dim field(1) As String


        ' Both arrays have 28 slots (0..27). Unfilled slots stay 0, and 0 never matches the z =
        ' 1.. checks below, so empty slots print nothing.
        ReDim ctyflhderarray(27)
        ReDim ctyclfarray(27)
        Try
            ' Each item is "Category_Name"; only the part after "_" goes into the header.
            For x = 0 To Toprintlst.Items.Count - 1
                temp = Toprintlst.Items(x)
                field = temp.Split("_")
                Plstheader = Plstheader & " " & field(1)
            Next
            ' Long single-line Ptheader values get a line break at character 90.
            If Len(Ptheader) > 110 And Not Ptheader.Contains(vbCrLf) = True Then Ptheader = Ptheader.Insert(90, vbCrLf)
            For x = 0 To 31
                Printcat(x) = ""
            Next
            clfhderlth = 0
            arrylth = 0

            ' The position in Toprintlst decides the slot order, so columns print in the order
            ' they were chosen.
            For z = 0 To Toprintlst.Items.Count - 1

                Dim stnc As String = Toprintlst.Items(z).ToString()
                field = stnc.Split("_")
                'todecide which select from catagory (calf or cow)statement
                If field(0).Trim = "Calf" Then
                    ' Calf columns are stored 1-based (m + 1). When the loop completes, m equals
                    ' cfprintlst.Items.Count, and the calf loop later uses that value as its
                    ' bound; if no Calf item exists, m stays 0.
                    For m = 0 To (cfprintlst.Items.Count - 1)
                        If field(1).Equals(cfprintlst.Items(m)) Then
                            ctyclfarray(clfhderlth) = m + 1
                            clfhderlth += 1
                        End If
                    Next
                End If
                'end of c / f statement
                If field(0).Trim = "Cow" Then
                    ' Cow columns are stored as the 0-based index s. After a completed loop s is
                    ' 26, which bounds the cow loops in the findcow section; with no Cow item s
                    ' stays 0.
                    For s = 0 To 25
                        If field(1).Equals(cwprintlst.Items(s)) Then

                            ctyflhderarray(arrylth) = s
                            arrylth += 1

                        End If
                    Next
                End If

            Next
        Catch ex As Exception
            MessageBox.Show("an error occured with catagories inform Alex- " & ex.Message)
        End Try

        If findcalf = True Then
            Dim alcow As String = ""
            Dim alcalf As String = ""
            Dim age As Double = Nothing
            Dim agesum As TimeSpan = Nothing
            Dim countact As Integer = 0
            Dim tempval As Double = 0
            Dim Wnwtct As Integer = 0
            Dim Wnwtsum As Double = 0
            Dim Wndgsum As Double = 0
            Dim W200wtsum As Double = 0
            Dim Ywtct As Integer = 0
            Dim Ywtsum As Double = 0
            Dim Yrldgsum As Double = 0
            Dim Y365wtsum As Double = 0
            Dim birthwt As Integer = 0
            Dim ctbrthwt As Integer = 0

            For y = 0 To Foundlist.Items.Count - 1
                alcalf = ""
                alcow = ""
                ' Column 25 of a calf row gives the row index tg into ACow, so the cow's selected
                ' columns print after the calf's.
                tg = Val(Sortedcalf(y, 25))
                ' The birth date is built as column 4 & "/" & column 1 and converted implicitly. A
                ' value that won't convert raises an error, so that calf is left out of the age
                ' average.
                If Not Sortedcalf(y, 3).Trim = "" Then
                    Try
                        agesum = DateTime.Today.Subtract(Sortedcalf(y, 4) & "/" & Sortedcalf(y, 1))
                        age = age + agesum.Days 'accumulate the age sum in days
                        countact += 1
                    Catch ex As Exception
                        MessageBox.Show("date born for  is not entered correct formate--skipping")
                    End Try
                End If
                ' Only positive values are summed and counted, so blanks and zeros don't pull the
                ' averages down.
                If Val(Sortedcalf(y, 6)) > 0 Then
                    birthwt = birthwt + CInt(Sortedcalf(y, 6))
                    ctbrthwt += 1
                End If
                If Val(Sortedcalf(y, 16)) > 0 Then
                    Wnwtsum += CInt(Sortedcalf(y, 16))
                    Wnwtct += 1
                End If
                ' Daily gain and 200-day weight have no counter of their own; they are later
                ' divided by the weaning-weight count Wnwtct.
                If Val(Sortedcalf(y, 18)) > 0 Then
                    Wndgsum += CInt(Sortedcalf(y, 18))
                End If
                If Val(Sortedcalf(y, 17)) > 0 Then
                    W200wtsum += CInt(Sortedcalf(y, 17))
                End If
                If Val(Sortedcalf(y, 20)) > 0 Then
                    Ywtsum += CInt(Sortedcalf(y, 20))
                    Ywtct += 1
                End If
                If Val(Sortedcalf(y, 21)) > 0 Then
                    Yrldgsum += CInt(Sortedcalf(y, 21))
                End If
                If Val(Sortedcalf(y, 22)) > 0 Then
                    Y365wtsum += CInt(Sortedcalf(y, 22))
                End If
                ' For each slot, z scans columns 1..26 and matches at most once, so each selected
                ' column is emitted once, in selection order. Commas become "/" so they can't
                ' break the CSV row.
                For cal = 0 To m - 1
                    For z = 1 To 26
                        If Sortedcalf(y, ctyclfarray(cal)) = vbNullString Then Sortedcalf(y, ctyclfarray(cal)) = ""
                        If Sortedcalf(y, ctyclfarray(cal)).Contains(",") Then Sortedcalf(y, ctyclfarray(cal)) = Sortedcalf(y, ctyclfarray(cal)).Replace(",", "/")
                        If ctyclfarray(cal) = z Then
                            alcalf = alcalf & " " & Sortedcalf(y, ctyclfarray(cal))
                            csvcalf = csvcalf & Sortedcalf(y, ctyclfarray(cal)) & ","
                        End If
                        If ctyflhderarray(cal) = z Then
                            alcow = alcow & " " & ACow(tg, ctyflhderarray(cal))
                        End If
                    Next
                Next
                ' The CSV row also gets the cow's selected columns after the calf columns; the
                ' display line got them via alcow above.
                For cal = 0 To 25
                    For z = 1 To cfprintlst.Items.Count
                        If ctyflhderarray(cal) = z Then csvcalf = csvcalf & ACow(tg, ctyflhderarray(cal)) & ","
                    Next

                Next
                csvcalf = csvcalf & vbCrLf
                alltext = alcalf & alcow
                If Abrev = "yes" Then
                    Abreviate()
                End If
                ' Characters per line = maxwidth / (0.7 × fontnum). For example, fontnum 10 gives
                ' 800 / 7, stored as 114.
                Dim onlinelth As Integer = maxwidth / (0.7 * fontnum)
                If Len(alltext) > onlinelth Then
                    ' Break positions are multiples of onlinelth. Each inserted break lengthens
                    ' the string, so later positions fall on the updated text.
                    tempnum = Len(alltext) / onlinelth
                    For c = 1 To tempnum
                        If c * onlinelth < Len(alltext) Then
                            flag = "no"
                            ' Looks up to 5 characters either side for a space. Mid is 1-based and
                            ' Insert 0-based, so the break lands just after the space found.
                            For d = -5 To 5
                                If Mid(alltext, c * onlinelth + d, 1) = " " Then
                                    alltext = alltext.Insert(c * onlinelth + d, " " & vbCrLf & " ")
                                    flag = "yes"
                                    Exit For
                                End If
                            Next
                            ' With no space nearby, the line is split at exactly c × onlinelth.
                            If flag = "no" Then
                                alltext = alltext.Insert(c * onlinelth, vbCrLf & " ")
                            End If
                        End If
                    Next
                End If

                Veiwfoundtxbx.Text &= alltext
                If doublespc = "yes" Then
                    Veiwfoundtxbx.Text &= vbCrLf
                End If
                Veiwfoundtxbx.Text &= vbCrLf
                SearchProgressBar.Increment(1)
            Next

            ' With no parsed birth date countact is 0; dividing by at least 1 keeps the average 0.
            age = CInt(age / Math.Max(countact, 1))
            ' Splits the mean age in days into whole years and leftover days. For 600 days,
            ' tempval is 1.64; CInt rounds it to 2, so the check below sets 1 year, and 600 − 365
            ' leaves 235 days. Ages of 365 days or less keep tempval at 0.
            If age > 365 Then
                tempval = age / 365 'determine if age over 1 yr,,if so devide by age in days /365
            End If
            If tempval < CInt(tempval) Then
                tempval = CInt(tempval) - 1
            Else
                tempval = CInt(tempval)
            End If
            age = age - (tempval * 365) 'Determine day of avg age not including years
            Plstheader = Plstheader & vbCrLf & " Av.age " & tempval & " yrs " & age & " days,  "
            csvfooter = csvfooter & vbCrLf & " Av.age " & tempval & " yrs " & age & " days,  "
            prnlbl1.Text = "Averages"
            prnlbl2.Text = tempval & "yrs " & vbLf & age & " days"

            'end finding average age
            If birthwt > 0 Then
                ' birthwt is an Integer, so the result is rounded to whole units: 250 / 3 gives
                ' 83. The birthwt > 0 guard also means ctbrthwt is at least 1.
                birthwt = (birthwt / ctbrthwt * 100) / 100
                Plstheader = Plstheader & " Av.birthwt " & birthwt
                csvfooter = csvfooter & " Av.birthwt " & birthwt
                prnlbl9.Text = "AvBthwt" & vbLf & birthwt
                Pstlines += 1
            End If
            If Wnwtsum > 0 Then
                ' Int(x × 100) / 100 truncates to two decimals: 1000 / 3 gives 333.33.
                Wnwtsum = Int(Wnwtsum / Wnwtct * 100) / 100
                Wndgsum = Int(Wndgsum / Wnwtct * 100) / 100
                W200wtsum = Int(W200wtsum / Wnwtct * 100) / 100
                Plstheader = Plstheader & " Av.weanwt " & Wnwtsum & "/ Av.dg " & Wndgsum & "/  Av.200daywt " & W200wtsum
                csvfooter = csvfooter & " Av.weanwt " & Wnwtsum & "/ Av.dg " & Wndgsum & "/  Av.200daywt " & W200wtsum
                prnlbl3.Text = "weanwt " & vbLf & Wnwtsum
                prnlbl4.Text = "Avdg " & vbLf & Wndgsum
                prnlbl5.Text = "200daywt " & vbLf & W200wtsum
                Pstlines = Pstlines + 1
            End If
            If Ywtsum > 0 Then
                Ywtsum = Int(Ywtsum / Ywtct * 100) / 100
                Yrldgsum = Int(Yrldgsum / Ywtct * 100) / 100
                Y365wtsum = Int(Y365wtsum / Ywtct * 100) / 100
                Plstheader = Plstheader & " Av.Yrlwt " & Ywtsum & "/ Av.Yrldg " & Yrldgsum & "/  Av.365daywt " & Y365wtsum
                csvfooter = csvfooter & " Av.Yrlwt " & Ywtsum & "/ Av.Yrldg " & Yrldgsum & "/  Av.365daywt " & Y365wtsum
                prnlbl6.Text = "Yrlwt " & vbLf & Ywtsum
                prnlbl7.Text = "YrlAvdg " & vbLf & Yrldgsum
                prnlbl8.Text = "365daywt " & vbLf & Y365wtsum
                Pstlines = Pstlines + 1
            End If
        End If
        If findcow = True Then
            Try
                Dim allcalf As String = ""
                Dim allcow As String = ""
                Dim allcowcsv As String = ""
                Dim allcalfcsv As String = ""
                Dim averageage As Double = Nothing
                Dim whole As String = ""
                Dim tempcow As Integer = 0
                Dim temp3 As Integer = 1
                Dim tempdvsin As Double
                Dim tempyrs As Double = 0
                Dim remstr As Double = 0
                Dim yrborn As Double = 0
                Dim cow As Integer
                ' t is the number of cows to list. Column 27 of a cow row gives tg, the index of
                ' that cow's calves in ACalf.
                For x = 0 To t - 1
                    allcalf = ""
                    allcow = ""
                    tempcow = 0
                    tg = Val(SortedCow(x, 27))
                    Try
                        ' With a full date (column 3 & "/" & year in column 2), the age in years
                        ' (days / 365.25) is added to averageage. Its fractional part is added to
                        ' remstr, which later estimates the typical time of year born.
                        If Not SortedCow(x, 3).Trim = "" Then
                            Dim today As Date = DateTime.Today()
                            Dim age As TimeSpan = today.Subtract(SortedCow(x, 3) & "/" & SortedCow(x, 2))
                            Dim agedb = age.Days / 365.25

                            averageage += age.Days / 365.25
                            tempdvsin = agedb - Int(agedb)
                            remstr = remstr + tempdvsin
                            temp3 = temp3 + 1
                            tempyrs += ((age.Days) - ((Date.Today.Year - CInt(SortedCow(x, 2))) * 365)) / 365
                        Else
                            ' With only a birth year, the age comes from the year difference.
                            ' temp3 counts cows through both branches.
                            yrborn = (Date.Today.Year - CInt(SortedCow(x, 2))) + tempyrs
                            averageage += CInt((Date.Today.Year - CInt(SortedCow(x, 2))) + remstr / temp3 / 365)
                            remstr += CInt(remstr / temp3)
                            temp3 = temp3 + 1
                        End If
                    Catch ex As Exception
                        MessageBox.Show("date born for " & SortedCow(x, 1) & " is not entered correct formate--skipping")
                    End Try
                    ' Commas become "/" and carriage returns become spaces so a field can't split
                    ' a CSV row or a display line. tempcow counts the cow fields written.
                    For cow = 0 To s - 1
                        For z = 1 To cwprintlst.Items.Count - 1
                            If SortedCow(x, ctyflhderarray(cow)).Contains(",") Then SortedCow(x, ctyflhderarray(cow)) = SortedCow(x, ctyflhderarray(cow)).Replace(",", "/")
                            If SortedCow(x, ctyflhderarray(cow)).Contains(vbCr) Then SortedCow(x, ctyflhderarray(cow)) = SortedCow(x, ctyflhderarray(cow)).Replace(vbCr, " ")
                            If ctyflhderarray(cow) = z Then
                                allcow = allcow & " " & SortedCow(x, ctyflhderarray(cow))
                                allcowcsv = allcowcsv & SortedCow(x, ctyflhderarray(cow)) & ","
                                tempcow += 1
                            End If

                        Next
                    Next
                    temp1 = ""
                    ' Up to 14 calves (0..13) are read per cow from ACalf(tg, y, column).
                    For y = 0 To 13
                        temp = ""
                        ' tempcow leading commas shift each calf CSV row past the cow's columns,
                        ' so calf values line up under their own headers.
                        Dim comstr As New String(",", tempcow)
                        allcalfcsv = ""
                        For cow = 0 To s - 1
                            For z = 1 To cwprintlst.Items.Count - 1
                                ' If ctyrbrn is empty, every calf whose column 1 is non-blank is
                                ' included; otherwise only calves whose column 1 equals ctyrbrn
                                ' are included.
                                If cow < 24 And ctyrbrn = "" Then
                                    If ctyclfarray(cow) = z And Not ACalf(tg, y, 1) = "" Then
                                        If ACalf(tg, y, ctyclfarray(cow)).Contains(",") Then ACalf(tg, y, ctyclfarray(cow)) = ACalf(tg, y, ctyclfarray(cow)).Replace(",", "/")
                                        temp = temp & " " & ACalf(tg, y, ctyclfarray(cow))
                                        allcalfcsv = allcalfcsv & ACalf(tg, y, ctyclfarray(cow)) & ","
                                    End If
                                ElseIf cow < 24 Then
                                    If ACalf(tg, y, 1) = ctyrbrn And ctyclfarray(cow) = z Then
                                        temp = temp & " " & ACalf(tg, y, ctyclfarray(cow))
                                        allcalfcsv = allcalfcsv & ACalf(tg, y, ctyclfarray(cow)) & ","
                                    End If
                                End If


                            Next
                        Next
                        ' Each calf with data shows in brackets after the cow's fields, and
                        ' wrapping may also break at "]".
                        If Not temp.Trim = "" Then
                            allcalf = allcalf & "[" & temp & "]"
                        End If
                        If Len(temp) > ab Then ab = Len(temp)
                        If Not allcalfcsv = "" Then
                            temp1 = temp1 & comstr & allcalfcsv & vbCrLf
                        End If
                    Next
                    Dim catystrng As String()
                    catystrng = Split(allcowcsv, ",")
                    ' Pads the cow CSV row to one field per selected category. With 5 items and
                    ' "a,b," (split into 3 parts, so 2 fields), 3 commas are added.
                    Dim comma As String = New String(",", Toprintlst.Items.Count - (catystrng.Length - 1))
                    csvcow = csvcow & allcowcsv & comma & vbCrLf & temp1.TrimEnd(",") & vbCrLf
                    allcalfcsv = ""
                    allcowcsv = ""
                    alltext = allcow & allcalf
                    If Abrev = "yes" Then
                        Abreviate()
                    End If
                    ' Same wrapping as in the calf section, except that a "]" also counts as a
                    ' break point and a break at exactly the string's length is allowed.
                    Dim onlineth As Integer = maxwidth / (0.7 * fontnum)
                    If Len(alltext) > onlineth Then
                        tempnum = Len(alltext) / onlineth
                        For c = 1 To tempnum
                            If c * onlineth <= Len(alltext) Then
                                flag = "no"
                                For d = -5 To 5
                                    If Mid(alltext, c * onlineth + d, 1) = " " Or Mid(alltext, c * onlineth + d, 1) = "]" Then
                                        alltext = alltext.Insert(c * onlineth + d, " " & vbCrLf & " ")
                                        flag = "yes"
                                        Exit For
                                    End If
                                Next
                                If flag = "no" Then
                                    alltext = alltext.Insert(c * onlineth, vbCrLf & " ")
                                End If
                            End If
                        Next
                    End If
                    Veiwfoundtxbx.Text &= alltext
                    Veiwfoundtxbx.Text &= vbCrLf
                    If doublespc = "yes" Then
                        Veiwfoundtxbx.Text &= vbCrLf
                    End If
                    SearchProgressBar.Increment(1)
                Next

                ' remstr is divided by temp3, including its starting 1.
                averageage = averageage / Math.Max(temp3 - 1, 1) ' temp3 starts at 1, so it is one more than the cows counted
                remstr = remstr / temp3
                'end loop for cows

                Dim yrbirthseq As DateTime
                ' The mean fractional year, as days back from today, gives a representative birth
                ' day; its first three long-date characters and its day number go into the header.
                yrbirthseq = DateTime.Today.AddDays(-remstr * 365) 'use the remainder to determine the time of year not age
                Dim monthmulty As String = yrbirthseq.ToLongDateString
                monthmulty = Mid(monthmulty, 1, 3)
                Dim daymulty As String = yrbirthseq.Day.ToString
                ' Rounds to two decimals: 4.567 becomes 456.7, then 457, then 4.57.
                averageage = CInt(averageage * 100)
                averageage = averageage / 100

                Plstheader = Plstheader & " Average age " & averageage & " years " & " avdyborn " & monthmulty & "/" & daymulty
                csvfooter = csvfooter & " Average age " & averageage & " years"
                prnlbl1.Text = "Averages"
                prnlbl2.Text = averageage & " years"

            Catch ex As Exception
                MessageBox.Show("Sorry, and error has occured assembling your cow items to print" & ex.Message)
            End Try
        End If
        SearchProgressBar.Value = 0

        PrintPreveiwbtn.Enabled = True
        Printbtn.Enabled = True

        Dim charwidth As Integer
        ' The header uses 0.8 × fontnum per character, so with fontnum 10 it wraps every 100
        ' characters. Each inserted break adds one to Pstlines.
        charwidth = maxwidth / (0.8 * fontnum)
        If Len(Plstheader) > charwidth Then
            tempnum = Len(Plstheader) / charwidth
            For c = 1 To tempnum
                If c * charwidth < Len(Plstheader) Then
                    flag = "no"
                    For d = -5 To 5
                        If Mid(Plstheader, c * charwidth + d, 1) = " " Then
                            Plstheader = Plstheader.Insert(c * charwidth + d, " " & vbCrLf & " ")
                            Pstlines = Pstlines + 1
                            flag = "yes"
                            Exit For
                        End If
                    Next
                    If flag = "no" Then
                        Plstheader = Plstheader.Insert(c * charwidth, vbCrLf & " ")
                        Pstlines = Pstlines + 1
                    End If
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Hides Panel1 only; the compiled text and CSV strings are kept.
    ''' </summary>
    Private Sub gobackbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gobackbtn.Click
        Panel1.Visible = False

    End Sub
End Class
