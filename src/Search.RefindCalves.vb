' Re-runs a calf search over the cows already found, scoring each calf row of the shared ACalf
' table against the chosen search items and listing the rows that score enough, and drives the
' print-selection panel that follows a search. Refindcalves reads numfound and CMPSh to know which
' cows to visit, adds one to check for each satisfied category, and keeps a row when check reaches
' cfchecknum; kept rows go into CPY, foundcalf and Foundlist before SortCalves runs. The loop
' counters t, x, y, z, m and the scratch value temp are form-level fields, so Refindcalves and
' Assemblebtn_Click leave them changed for whatever runs next. On the print side, ticked calf and
' cow columns are mirrored into Toprintlst as "Calf _" and "Cow _" entries, which
' Assemblebtn_Click hands to compileToprintlst.
Partial Public Class Search
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Needs CMPSh filled with numfound cow indexes by an earlier search; on a normal finish
    ''' numfound is replaced by the number of calves found, and foundcalf holds them.
    ''' </summary>
    Private Sub Refindcalves()
        Dim j As Integer
        j = 0
        Dim l As Integer
        ' l is the last index into CMPSh; with numfound 0, l is -1, the cow loop runs zero times
        ' and the user sees "Sorry no matches found".
        l = numfound - 1
        Try
            SearchProgressBar.Visible = True
            SearchProgressBar.Value = 0
            SearchProgressBar.Maximum = l + 1
            t = 0
            ' Rows 0 through HDsize inclusive, each with 25 columns, are blanked so nothing from
            ' an earlier, longer result is left behind.
            While (t <= HDsize)
                tempcalf(t) = ""
                x = 0
                While (x <= 24)
                    foundcalf(t, x) = ""
                    x = x + 1
                End While
                t = t + 1
            End While
            ' t is the next free row in CPY and foundcalf and ends up as the match count.
            t = 0
            z = 0
            For j = 0 To l
                out = "no"
                SearchProgressBar.Value = j
                y = 0
                ' AAll holds the last calf row index for the cow, so rows 0 through AAll inclusive
                ' are visited.
                While y <= AAll(CMPSh(j))
                    ' A cow whose first row has "*GONE" in column 0 is skipped entirely.
                    If ACalf(CMPSh(j), 0, 0) = "*GONE" Then Exit While
                    check = 0
                    x = 0
                    'check the category start
                    While x <= 24
                        ' Category x is read from column x+1, upper-cased and trimmed, so search
                        ' items must be upper-case to match; column 0 is never tested as a
                        ' category.
                        temp = ACalf(CMPSh(j), y, x + 1).ToUpper.Trim
                        ' These categories are tested by the range or text rules further down and
                        ' skip the exact-match pass; every other category scores once for each
                        ' FindItem entry with catnum equal to x that equals the cell exactly.
                        If x = 3 Or x = 11 Or x = 15 Or x = 16 Or x = 17 Or x = 18 _
                            Or x = 19 Or x = 20 Or x = 21 Or x = 22 Or x = 6 Then
                            z = x
                        Else
                            m = 0
                            While m <= searchcount
                                If FindItem(m) = temp.ToUpper AndAlso catnum(m) = x Then
                                    check = check + 1
                                End If
                                m = m + 1
                            End While
                        End If
                        Dim tempsearch As String
                        Try
                            'age
                            If x = 3 And dayspan <> 0 Then
                                m = 0
                                ' The temp <> "" test keeps blank birth dates away from CDate.
                                While m <= searchcount And temp <> ""
                                    If Cat(m) = "DAY BORN" Then
                                        'time frame bracket
                                        Dim d1, d2 As String

                                        d1 = temp
                                        d2 = ACalf(CMPSh(j), y, 1).ToUpper.Trim
                                        tempsearch = d1 & "/" & d2
                                        Dim tempdate As Date

                                        tempdate = CDate(tempsearch).Date
                                        Dim tempspan As TimeSpan
                                        ' Here Ldyb is joined to the year with a comma, while the
                                        ' exact-date branch joins with a slash; both strings must
                                        ' parse with CDate under the current culture.
                                        tempspan = tempdate.Subtract(CDate(Ldyb & "," & d2))

                                        tempnum = tempspan.Days
                                        If tempspan.Days <= dayspan And tempspan.Days >= 0 Then
                                            check = check + 1
                                            Exit While
                                        End If

                                    End If
                                    m = m + 1
                                End While
                            ElseIf x = 3 Then
                                m = 0
                                While m <= searchcount
                                    If Cat(m) = "DAY BORN" Then
                                        Dim d1, d2, dt As String

                                        d1 = temp '"1/25"
                                        d2 = ACalf(CMPSh(j), y, 1).ToUpper.Trim '"2014"
                                        tempsearch = d1 & "/" & d2
                                        dt = Ldyb & "/" & d2
                                        If CDate(tempsearch) = CDate(dt) Then
                                            check = check + 1
                                            Exit While
                                        End If

                                    End If
                                    m = m + 1
                                End While
                            End If
                        Catch ex As Exception
                            ' An unparsable date shows this message naming column 0 of the row,
                            ' then the remaining categories are still tested, so the row can still
                            ' match.
                            MessageBox.Show("date error" & ex.Message & " see " & ACalf(CMPSh(j), y, 0) & "'s calves")
                        End Try


                        'Treatment
                        If x = 11 Then
                            m = 0
                            While m <= searchcount
                                If Cat(m) = "TREATMENTS" Then
                                    ' A substring test, so a cell listing several treatments
                                    ' matches any one of them; "ANY/ALL" matches any non-empty
                                    ' cell.
                                    If temp.Contains(FindItem(m)) Then
                                        check = check + 1
                                        Exit While
                                    ElseIf FindItem(m) = "ANY/ALL" And temp <> "" Then
                                        check = check + 1
                                        Exit While
                                    End If

                                End If
                                m = m + 1
                            End While
                        End If

                        'CYCLE
                        If x = 14 Then
                            m = 0
                            While m <= searchcount
                                If Cat(m) = "CYCLE" Then
                                    Try

                                        ' The cycle number is read from the fifth character on;
                                        ' e.g. a 7-character cell gives Mid(temp, 5, 3). A cell
                                        ' shorter than four characters gives a negative length,
                                        ' and that error is swallowed by the Try.
                                        tempnum = Val(Mid(temp, 5, Len(temp) - 4).Trim)
                                        If Val(tempnum) >= Lcy And Val(tempnum) <= Hcy Then
                                            check = check + 1
                                            Exit While 'if you find it then dont do the rest because inside category
                                        End If
                                    Catch ex As Exception

                                    End Try
                                End If
                                m = m + 1
                            End While
                        End If
                        'get weanweight search 
                        If x = 15 And Lwt > 0 And Hwt > 0 Then
                            m = 0
                            While m <= searchcount
                                If Cat(m) = "WEANWEIGHT" Then
                                    Try
                                        If CInt(Val(temp)) >= Lwt And CInt(Val(temp)) <= Hwt Then
                                            check = check + 1
                                            Exit While 'if you find it then dont do the rest because inside category
                                        End If
                                    Catch ex As Exception

                                    End Try
                                End If

                                m = m + 1
                            End While
                        End If
                        'get the sizevalue categroy
                        If x = 6 And Lszwt > 0 And Hszwt > 0 Then
                            m = 0
                            While m <= searchcount
                                If Cat(m) = "SIZE" Then
                                    Try
                                        ' getBirthsizevalue runs before each comparison, but the
                                        ' test itself uses temp, the size cell of this row.
                                        getBirthsizevalue()
                                        If CInt(Val(temp)) >= Lszwt And CInt(Val(temp)) <= Hszwt Then
                                            check = check + 1
                                            Exit While 'if you find it then dont do the rest because inside category
                                        End If
                                    Catch ex As Exception

                                    End Try
                                End If

                                m = m + 1
                            End While
                        End If
                        '205 day weight get weanweight search 
                        If x = 16 And Ltw > 0 And Htw > 0 Then
                            m = 0
                            While m <= searchcount
                                If Cat(m) = "205DAYWEIGHT" Then
                                    Try
                                        If CInt(Val(temp)) >= Ltw And CInt(Val(temp)) <= Htw Then
                                            check = check + 1
                                            Exit While 'if you find it then dont do the rest because inside category
                                        End If
                                    Catch ex As Exception

                                    End Try
                                End If

                                m = m + 1
                            End While
                        End If

                        'get the AVDG in the setrangeofyear
                        If x = 17 And Hdg > 0 And Ldg > 0 Then
                            m = 0
                            While m <= searchcount
                                If Cat(m) = "AVDG" Then
                                    Try
                                        ' AVDG compares the Val result directly, so a cell like
                                        ' 2.35 keeps its fraction, unlike the weight tests that
                                        ' round through CInt.
                                        If Val(temp) >= Ldg And Val(temp) <= Hdg Then
                                            check = check + 1
                                            Exit While 'if you find it then dont do the rest because inside category
                                        End If
                                    Catch ex As Exception

                                    End Try
                                End If

                                m = m + 1
                            End While
                        End If

                        'get the notes catetory from the ACalf(CMPSh(j), y,)
                        If x = 18 Then
                            m = 0
                            While m <= searchcount
                                If Cat(m) = "NOTES" Then
                                    ' Notes match on a substring, so a search word anywhere in the
                                    ' note counts.
                                    If temp.Contains(FindItem(m)) Then
                                        check = check + 1
                                        Exit While
                                    End If

                                End If
                                m = m + 1
                            End While
                        End If
                        'get YRLING WT from the ACalf(CMPSh(j), y,)
                        If x = 19 And YLwt > 0 And YHwt > 0 Then

                            m = 0
                            While m <= searchcount
                                If Cat(m) = "YRLING WT" Then
                                    Try
                                        If CInt(Val(temp)) >= YLwt And CInt(Val(temp)) <= YHwt Then
                                            check = check + 1
                                            Exit While 'if you find it then dont do the rest because inside category
                                        End If
                                    Catch ex As Exception

                                    End Try
                                End If

                                m = m + 1
                            End While
                        End If
                        'get YRLING AVDG in the setrangeofyear
                        If x = 20 And YHdg > 0 And YLdg > 0 Then
                            m = 0
                            While m <= searchcount
                                If Cat(m) = "YRLING AVDG" Then
                                    Try
                                        If Val(temp) >= YLdg And Val(temp) <= YHdg Then
                                            check = check + 1
                                            Exit While 'if you find it then dont do the rest because inside category
                                        End If
                                    Catch ex As Exception

                                    End Try
                                End If

                                m = m + 1
                            End While
                        End If
                        'get the 365day weigh highest
                        If x = 21 And YLtw > 0 And YHtw > 0 Then
                            m = 0
                            While m <= searchcount
                                If Cat(m) = "365 DAY WT" Then
                                    Try
                                        If CInt(Val(temp)) >= YLtw And CInt(Val(temp)) <= YHtw Then
                                            check = check + 1
                                            Exit While 'if you find it then dont do the rest because inside category
                                        End If
                                    Catch ex As Exception

                                    End Try
                                End If

                                m = m + 1
                            End While
                        End If
                        'day or night
                        If x = 22 Then
                            m = 0
                            While m <= searchcount
                                If Cat(m) = "DAY/NIGHT" Then
                                    ' temp is upper-case, so an item stored as "Day" or "Night"
                                    ' cannot pass this first Contains; the next two branches map
                                    ' those spellings onto the upper-case cell.
                                    If temp.Contains(FindItem(m)) Then
                                        check = check + 1
                                        Exit While
                                    ElseIf FindItem(m) = "Day" And temp.Contains("DAY") Then
                                        check = check + 1
                                        Exit While
                                    ElseIf FindItem(m) = "Night" And temp.Contains("NIGHT") Then
                                        check = check + 1
                                        Exit While
                                    End If
                                End If

                                m = m + 1
                            End While
                        End If

                        x = x + 1
                    End While
                    'now test to see if a new calf has been added or if performance entry in next line
                    If ACalf(CMPSh(j), y, 2) = "" Then check = -1
                    ' When exluddeads is True, rows whose column 2 is "0" are rejected too.
                    If ACalf(CMPSh(j), y, 2) = "0" And exluddeads = True Then check = -1
                    'check the category end
                    If check >= cfchecknum Then
                        ' CPY row layout: 0 = column 0 text, 1 = column 2 number, 2 = row index y,
                        ' 3 = cow index in ACalf.
                        CPY(t, 0) = ACalf(CMPSh(j), y, 0)
                        CPY(t, 1) = ACalf(CMPSh(j), y, 2)
                        CPY(t, 2) = y
                        CPY(t, 3) = CMPSh(j)

                        ' A number of "0" gets a "0-" suffix built from z, which the category loop
                        ' above also writes to.
                        If CPY(t, 1) = "0" Then
                            z = z + 1
                            CPY(t, 1) = "0-" & z
                        End If
                        ' Numbers are zero-padded to three digits so they line up: "7" becomes
                        ' "007" and "42" becomes "042"; 100 and above, and "0-" forms, are left as
                        ' they are.
                        If Val(CPY(t, 1)) < 10 And Val(CPY(t, 1)) > 0 Then CPY(t, 1) = "00" & CPY(t, 1)
                        If Val(CPY(t, 1)) < 100 And Val(CPY(t, 1)) > 9 Then CPY(t, 1) = "0" & CPY(t, 1)
                        'make sure we add enought space so the cow number matches the column headings
                        CPY(t, 1) = CPY(t, 1) & New String(" "c, cf(2) + 3 - Len(CPY(t, 1)))

                        Foundlist.Items.Add(CPY(t, 1) & " " & CPY(t, 0))
                        check = 0
                        'since i want to save the layout of my calf arrays i'll save it temp1 cause
                        'it allow a differnt point of entry into the array
                        temp1 = "found"

                        If temp1 = "found" Then

                            ' foundcalf columns 0, 2 and 3 copy CPY, while column 1 gets the same
                            ' text shown in Foundlist.
                            For x = 0 To 3
                                foundcalf(t, x) = CPY(t, x)
                                foundcalf(t, 1) = CPY(t, 1) & " " & CPY(t, 0)
                            Next
                            t = t + 1
                            ' Reaching HDsize matches ends the search at once, leaving numfound,
                            ' the head count label and the progress bar as they were and skipping
                            ' SortCalves.
                            If t = HDsize Then
                                MessageBox.Show(HDsize & " Found Narrow your search")
                                Exit Sub
                            End If
                        End If
                    End If
                    y = y + 1
                End While
            Next
            ' numfound now counts calves rather than cows, so a second call would walk CMPSh with
            ' the wrong length.
            numfound = t

            Headcountlbl.Text = t & " hd"
            Foundlist.Visible = True
            Headcountlbl.Visible = True
            Headcountlbl.BringToFront()
            Searchitemlst.Visible = False
            Cfitemslst.Visible = False
            SearchProgressBar.Value = 0
            SearchProgressBar.Visible = False

            CompoundSrchbtn.Visible = False
            PrintPreveiwbtn.Enabled = False
            Printbtn.Enabled = False
            refindcws = False
            refindcfs = False
            ' With no matches the method stops here, so SortCalves only runs on a non-empty
            ' result.
            If t = 0 Then
                MessageBox.Show("Sorry no matches found")
                Exit Sub
            End If
        Catch ex As Exception
            ' Any other error lands here after some rows may already have been added to Foundlist,
            ' and the result screen is left unfinished.
            MessageBox.Show("sorry unable to find calfs--an error has occured-inform Dale--" & ex.Message)
            Exit Sub
        End Try
        SortCalves()

    End Sub


    ''' <summary>
    ''' Opens the print and save group just below the help button and hides the found-count box,
    ''' print totals and margin label.
    ''' </summary>
    Private Sub VeiwPrintbtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VeiwPrintbtn.Click
        'print and save options
        VeiwPrintGrbx.Visible = True
        VeiwPrintGrbx.Top = helpbtn.Bottom
        VeiwPrintGrbx.BringToFront()
        foundshowtxbx.Visible = False
        printtotalsgbx.Visible = False
        marginlbl.Visible = False
    End Sub

    ''' <summary>
    ''' Closing the print options also disables CSV creation, which Assemblebtn_Click turns back on.
    ''' </summary>
    Private Sub Back1btn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Back1btn.Click
        'print and savev options
        VeiwPrintGrbx.Visible = False
        Createcsvfilebtn.Enabled = False
        printtotalsgbx.Visible = False
    End Sub


    ''' <summary>
    ''' Rebuilds the selection panel from scratch each time, so earlier picks in Toprintlst are
    ''' lost.
    ''' </summary>
    Private Sub Selectitemsbtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Selectitemsbtn.Click

        Panel1.Visible = True
        Panel1.BringToFront()

        Toprintlst.Items.Clear()
        cfprintlst.Items.Clear()
        cwprintlst.Items.Clear()

        ' The calf and cow checklists are copied from the search item lists, so their entries
        ' match the categories the search used.
        cfprintlst.Items.AddRange(Cfitemslst.Items)
        cwprintlst.Items.AddRange(Cwitemslst.Items)
        linespcbtn.Visible = True
        Abrevbtn.Visible = True
        fontbtn.Visible = True

        marginlbl.Visible = False
        fontbtn.Text = "Font Size " & fontnum
        Createcsvfilebtn.Enabled = False

    End Sub

    Private Sub cfprintlst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cfprintlst.SelectedIndexChanged
        ' Selecting a calf column toggles it: the first selection adds "Calf _" plus its text to
        ' Toprintlst, and selecting it again unchecks the box and removes the entry.
        If Toprintlst.Items.Contains("Calf _" & cfprintlst.Text) = False Then  'takes previously contained calfs out BUT DO NOT
            Toprintlst.Items.Add("Calf _" & cfprintlst.Text)
        Else
            x = cfprintlst.SelectedIndex
            cfprintlst.SetItemCheckState(x, CheckState.Unchecked)
            Toprintlst.Items.Remove("Calf _" & cfprintlst.Text)


        End If

    End Sub

    Private Sub yrcfbrntxbx_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles yrcfbrntxbx.LostFocus
        ' Puts the "Year" prompt back on leaving the box when no valid year was kept.
        If ctyrbrn = "" Then yrcfbrntxbx.Text = "Year"
    End Sub

    Private Sub yrcfbrntxbx_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles yrcfbrntxbx.MouseClick
        ' Clearing the text also fires TextChanged, which resets ctyrbrn to "" until a valid year
        ' is typed.
        yrcfbrntxbx.Text = ""
    End Sub

    Private Sub yrcfbrntxbx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles yrcfbrntxbx.TextChanged
        ' Only years strictly between 1950 and 2100 are kept; e.g. "2014" is stored in ctyrbrn,
        ' "1950" and "abc" give "".
        If Val(yrcfbrntxbx.Text) > 1950 And Val(yrcfbrntxbx.Text) < 2100 Then
            ctyrbrn = yrcfbrntxbx.Text
        Else
            ctyrbrn = ""
        End If
    End Sub


    Private Sub cwprintlst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cwprintlst.SelectedIndexChanged
        ' Same toggle as the calf list, with a "Cow _" prefix.
        If Toprintlst.Items.Contains("Cow _" & cwprintlst.Text) = False Then  'takes previously contained calfs out BUT DO NOT
            Toprintlst.Items.Add("Cow _" & cwprintlst.Text)
        Else
            x = cwprintlst.SelectedIndex
            cwprintlst.SetItemCheckState(x, CheckState.Unchecked)
            Toprintlst.Items.Remove("Cow _" & cwprintlst.Text)
        End If
    End Sub


    Private Sub Assemblebtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Assemblebtn.Click


        ' Nothing is compiled until at least one column has been picked.
        If Toprintlst.Items.Count = 0 Then
            MessageBox.Show("You must select items to Assemble")
            Exit Sub
        End If
        y = 0
        z = 0
        If findcalf = True Then
            ' y counts the entries whose text contains "Cow", which includes every "Cow _" entry
            ' from the cow list.
            For x = 0 To Toprintlst.Items.Count - 1
                temp = Toprintlst.Items.Item(x).ToString
                If Toprintlst.Items.Item(x).ToString.Contains("Cow") Then
                    y = y + 1
                End If
            Next
            If y > 0 Then
                ' The second pass stops at the last cow entry, so x is left at its index in
                ' Toprintlst and z equals y before compileToprintlst runs.
                For x = 0 To Toprintlst.Items.Count - 1
                    temp = Toprintlst.Items.Item(x).ToString
                    If Toprintlst.Items.Item(x).ToString.Contains("Cow") Then
                        z = z + 1
                        If z = y Then
                            Exit For

                        End If
                    End If

                Next
            End If

        End If

        ' After compiling, the picker panel closes and CSV creation and the print totals become
        ' available.
        compileToprintlst()

        Panel1.Visible = False
        Createcsvfilebtn.Enabled = True
        printtotalsgbx.Visible = True

    End Sub
End Class
