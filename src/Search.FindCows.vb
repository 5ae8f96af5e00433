' Scores every herd record against the search criteria, lists the cows that reach the required
' score, then sorts the matches by name and builds the text listing the form shows. Findcows fills
' foundcow and the Foundlist list box and, when there is at least one match, hands over to
' SortCows. SortCows copies the matches into SortedCow in the list box's alphabetical order and
' stores their names in the Photolst setting. SortCalves does the same for calves through
' foundcalf, CPY and Sortedcalf. Counters and work variables such as t, x, tg, temp and check are
' not declared in these methods, so they are shared: SortCows writes t, the match count Findcows
' leaves, into Ptheader. Selecting a Foundlist row shows that row of SortedCow or Sortedcalf,
' which lines up because the sort methods fill those arrays in the list's sorted order.
Partial Public Class Search
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each cow counts one point per satisfied criterion in check and is listed when check reaches
    ''' cfchecknum. Fields 2, 3, 11, 14, 16, 18 and 22 are left to the range, date and contains tests
    ''' below, and every other field scores on an exact match where catnum(m) equals the field
    ''' index.
    ''' </summary>
    Private Sub Findcows()

        ' Finds cows that meet seach criteria and adds to found array
        Try

        SearchProgressBar.Visible = True
        SearchProgressBar.Value = 0
        ' The maximum is Cend + 2 while the bar advances once per cow, at most Cend + 1 steps, so
        ' it never passes its maximum.
        SearchProgressBar.Maximum = Cend + 2
        SearchProgressBar.Style = ProgressBarStyle.Blocks

        ' Clear array
        For t = 0 To HDsize - 1
            ' Only the first HDsize rows are cleared, the same number as the cap on matches below.
            tempcalf(t) = ""
                For x = 0 To 24
                    foundcalf(t, x) = ""
                Next
                For x = 0 To 26
                    foundcow(t, x) = ""
                Next
        Next

        t = 0
        z = 0

        For tg = 0 To Cend
            out = "no"
            check = 0
            For x = 0 To 27
                ' A cow marked *GONE in field 1 leaves the field loop at x = 0 with check still 0,
                ' so it can be listed only when cfchecknum is 0 or less.
                If ACow(tg, 1) = "*GONE" Then Exit For
                    ' Empty fields become "" so that the ToUpper and Trim calls below have a
                    ' string to work on.
                    If ACow(tg, x) = Nothing Then ACow(tg, x) = ""
                        temp = ACow(tg, x).ToUpper.Trim
                temp1 = FindItem(0)

                            ' With ALLCOWS as the first search item, field 0 is replaced by that
                            ' item, so a criterion with item ALLCOWS and catnum 0 scores for every
                            ' cow whatever field 0 holds.
                            If temp1 = "ALLCOWS" And x = 0 Then temp = FindItem(0) 'v3.0.5.4c added

                If x = 0 Then
                    For m = 0 To searchcount - 1
                        If Cat(m) = "ACTIVE" Then
                            If temp = FindItem(m) Then
                            Else
                                Exit For
                            End If
                        End If
                    Next
                End If

                If x = 2 Or x = 3 Or x = 11 Or x = 14 Or x = 16 Or x = 18 Or x = 22 Then
                    z = x
                Else
                    For m = 0 To searchcount - 1
                                    ' There is no Exit For, so two criteria with the same item and
                                    ' catnum each add a point. Fields 23 and 24 are not in the
                                    ' excluded list, so they can score here as well as in their
                                    ' range blocks.
                                    If FindItem(m) = temp.ToUpper AndAlso catnum(m) = x Then check = check + 1
                    Next
                End If

                ' ************************         Year       ************************
                Try
                    ' Range tests run only when both bounds are above zero. Val reads the leading
                    ' number, so with bounds 2010 and 2020 a field of "2015" scores and an empty
                    ' field, read as 0, does not. An error here or in the day tests is caught once
                    ' and only ends the scoring of this field.
                    If x = 2 And Lyrsp > 0 And Hyrsp > 0 Then
                        For m = 0 To searchcount - 1
                            If Cat(m) = "YEAR" Then
                                Try
                                    If CInt(Val(temp)) >= Lyrsp And CInt(Val(temp)) <= Hyrsp Then
                                        check = check + 1
                                        Exit For
                                    End If
                                Catch ex As Exception
                                End Try
                            End If
                        Next
                    End If

                    ' ************************         DAYSPAN       ************************
                    If x = 3 And dayspan <> 0 Then
                                    m = 0
                                    ' The loop stops at the first DAY BORN criterion that scores,
                                    ' and an empty birth-day field never enters it.
                                    Do While m <= searchcount - 1 And temp <> ""
                                        If Cat(m) = "DAY BORN" Then
                                            Dim tempdat As String = ACow(tg, 2).ToUpper.Trim
                                            ' The day is joined to the cow's field 2 as its year
                                            ' and measured from Ldyb in that same year. With day
                                            ' 3/15, year 2015 and Ldyb March 1, diff.Days is 14,
                                            ' which scores when dayspan is 14 or more; a day
                                            ' before Ldyb gives a negative count and fails. CDate
                                            ' follows the current culture, and text it cannot read
                                            ' raises an error that the surrounding Try absorbs.
                                            Dim tm As Date = CDate((temp + "/" + tempdat))
                                            Dim d1 = tm.Date
                                            Dim diff As System.TimeSpan = d1.Subtract(CDate((Ldyb + "," + tempdat)))
                                            tempnum = diff.Days
                                            If diff.Days <= dayspan And diff.Days >= 0 Then
                                                check = check + 1
                                                Exit Do
                                            End If
                                        End If
                                        m = m + 1
                                    Loop
                    ElseIf x = 3 Then

                        ' With dayspan 0, a DATE BORN criterion needs the birth day to fall
                        ' exactly on Ldyb in the cow's year.
                        For m = 0 To searchcount - 1
                            If Cat(m) = "DATE BORN" Then
                                        Dim ds As String = ACow(tg, 2).ToUpper.Trim
                                        If CDate(temp + "/" + ds) = CDate(Ldyb + "," + ds) Then
                                    check = check + 1
                                    Exit For
                                End If
                            End If
                        Next
                    End If
                Catch ex As Exception
                End Try
                ' ************************         TREATMENTS   (changed to contains v3.0.9)     ************************
                If x = 11 Then
                    For m = 0 To searchcount - 1
                        If Cat(m) = "TREATMENTS" Then
                                        ' Contains is case-sensitive and only temp is upper-cased
                                        ' here. ANY/ALL scores any cow whose treatment field is
                                        ' not empty.
                                        If temp.Contains(FindItem(m)) Then
                                check = check + 1
                                Exit For
                                        ElseIf FindItem(m) = "ANY/ALL" And temp <> "" Then
                                            check = check + 1
                                            Exit For
                                End If
                            End If
                    Next
                End If

                ' ************************         WEAN WT       ************************
                If x = 14 And Lwt > 0 And Hwt > 0 Then
                    For m = 0 To searchcount - 1
                        If Cat(m) = "WEANWEIGHT" Then
                            Try
                                ' With bounds 400 and 600, a field of "525" scores; CInt rounds
                                ' the Val result before the comparison.
                                If CInt(Val(temp)) >= Lwt And CInt(Val(temp)) <= Hwt Then
                                    check = check + 1
                                    Exit For
                                End If
                            Catch ex As Exception
                            End Try
                        End If

                    Next
                End If

                ' ************************         AVG DG of CALVES       ************************
                If x = 16 And Ldg > 0.0 And Hdg > 0.0 Then
                    For m = 0 To searchcount - 1

                        If Cat(m) = "AVDG OF CALVES" Then
                            Try
                                                ' Daily gain is compared as a Double without CInt,
                                                ' so fractional bounds such as 1.8 to 2.4 keep their
                                                ' decimals.
                                                If Val(temp) >= Ldg And Val(temp) <= Hdg Then
                                                    check = check + 1
                                                    Exit For
                                                End If
                            Catch ex As Exception
                            End Try
                        End If
                    Next
                End If
                ' ************************         DISPOSITION   ( Changed to contains v3.0.9)     ************************
                If x = 18 Then
                    For m = 0 To searchcount - 1
                        If Cat(m) = "DISPOSITION" Then
                                        ' Same rules as treatments: a substring match, or ANY/ALL
                                        ' for a disposition field that is not empty.
                                        If temp.Contains(FindItem(m)) Then
                                check = check + 1
                                Exit For
                                        ElseIf FindItem(m) = "ANY/ALL" And temp <> "" Then
                                            check = check + 1
                                            Exit For
                                End If
                            End If
                    Next
                End If

                ' ************************         NOTES      changed =contains in 3.0.9             ************************
                If x = 22 Then
                    For m = 0 To searchcount - 1
                        If Cat(m) = "NOTES" Then
                            ' Notes have no ANY/ALL case, so only the literal item text appearing
                            ' in the notes scores.
                            If temp.Contains(FindItem(m)) Then
                                check = check + 1
                                Exit For
                            End If
                        End If
                    Next
                End If
                ' ************************         MATURE WT       ************************
                If x = 23 And Lmt > 0 And Hmt > 0 Then
                    For m = 0 To searchcount - 1
                        If Cat(m) = "Mature wt" Then
                            Try
                                ' Same integer range test as wean weight, using the bounds Lmt and
                                ' Hmt.
                                If CInt(Val(temp)) >= Lmt And CInt(Val(temp)) <= Hmt Then
                                    check = check + 1
                                    Exit For
                                End If
                            Catch ex As Exception
                            End Try
                        End If
                    Next
                End If

                ' ************************         Ranking        *****************************
                If x = 24 And Lrk > 0 And Hrk > 0 Then
                    For m = 0 To searchcount - 1
                        If Cat(m) = "Ranking" Then
                            Try
                                ' Same integer range test, using the bounds Lrk and Hrk.
                                If CInt(Val(temp)) >= Lrk And CInt(Val(temp)) <= Hrk Then
                                    check = check + 1
                                    Exit For
                                End If
                            Catch ex As Exception
                            End Try
                        End If
                    Next
                End If


            Next                    ' go to next category

            ' A cow with an empty field 2 is forced to -1, so it fails any cfchecknum of zero or
            ' more.
            If ACow(tg, 2) = "" Then check = -1
            If check >= cfchecknum Then
                ' The list shows field 1, and foundcow row t keeps all 28 fields, so SortCows can
                ' find the record by that name.
                Foundlist.Items.Add(ACow(tg, 1))
                check = 0
                For x = 0 To 27
                    foundcow(t, x) = ACow(tg, x)
                Next
                ' CMPSh(t) maps found row t back to the cow's index in ACow.
                CMPSh(t) = tg
                t = t + 1

                ' At HDsize matches the search stops, and the cows found so far are counted,
                ' shown and sorted.
                If t >= HDsize Then
                    MessageBox.Show(HDsize & " Found Narrow your search")
                    Exit For
                End If
            End If

            SearchProgressBar.Value += 1

        Next                  '   ' Go to next cow

        ' t now holds the match count. numfound bounds the sort loops, and SortCows also writes t
        ' into the header.
        numfound = t
        Headcountlbl.Text = t & " hd"
        Headcountlbl.Visible = True
        Foundlist.Visible = True
        Headcountlbl.BringToFront()
        Searchitemlst.Visible = False
        Cwitemslst.Visible = False
        SearchProgressBar.Value = 0
        SearchProgressBar.Visible = False
        PrintPreveiwbtn.Enabled = False
        Printbtn.Enabled = False
        ' With no matches the method returns before SortCows, so the sorted arrays keep their
        ' previous contents.
        If t = 0 Then
            MessageBox.Show("Sorry no matches found")
                Return
        End If
        Foundlist.Sorted = True
        Catch ex As Exception
            ' An error while scoring leaves tg on the cow being read, so the message names her.
            ' Returning here also skips SortCows.
            MessageBox.Show("Something in " & ACow(tg, 1) & "'s record has caused an error-please exit and check her record entries")
            Return
        End Try
        SortCows()   'v3.0.7.0

    End Sub
    Public Sub SortCalves()

        Dim IN1() As String
        Dim ln As String = ""
        ' Any error jumps to endit, whose Resume Next continues at the statement after the failing
        ' one. A bad row or index is skipped rather than stopping the sort.
        On Error GoTo endit
        SearchProgressBar.Visible = True
        SearchProgressBar.Maximum = numfound + 1
        SearchProgressBar.Value = 0
        ReDim IN1(2)
        Ptheader = ""
        Veiwfoundtxbx.Clear()
        Veiwfoundtxbx.Text = vbCrLf

        For x = 0 To Searchitemlst.Items.Count - 1
            temp = Searchitemlst.Items(x)
            IN1 = temp.Split("_")
            ' Search items are split on "_". A leading or trailing minus on the first part marks
            ' an exclusion, so "-ANGUS_3" adds "Excl-ANGUS" to the print header.
            If IN1(0).Contains("-") Then
                IN1(0) = IN1(0).Trim("-")
                IN1(0) = "Excl-" + IN1(0)
            End If
            Ptheader = Ptheader & " " & IN1(0)
        Next

        ' t is whatever the shared counter last held, before the loop below reuses it.
        Ptheader = Ptheader & " " & t & " head"
        Foundlist.Sorted = True
        ' Setting Sorted orders Foundlist alphabetically. Each sorted position t is matched back
        ' to its foundcalf row by the name in column 1, and CPY gives the indices into ACalf. When
        ' names repeat, the first matching row is used for each.
        For t = 0 To numfound - 1
            ln = ""
            For x = 0 To numfound - 1
                temp = Foundlist.Items(t)
                If temp = foundcalf(x, 1) Then
                    tg = Val(CPY(x, 3))
                    y = Val(CPY(x, 2))
                    For z = 0 To 26
                        Sortedcalf(t, z) = ACalf(tg, y, z)
                        ln = ln + ACalf(tg, y, z) + "  "
                    Next

                    Sortedcalf(t, 26) = ACalf(tg, y, 26)

                    ' CMPSh is rewritten in sorted order, so it lines up with Sortedcalf and
                    ' Foundlist.
                    CMPSh(t) = tg
                    Exit For
                End If
            Next
            Veiwfoundtxbx.AppendText(ln)
            Veiwfoundtxbx.AppendText(vbCrLf + vbCrLf)

            SearchProgressBar.Increment(1)
        Next
        Foundlist.Sorted = False
        ' After the loop t equals numfound, so the width comes from the second-to-last item: an
        ' 8-character name gives 8*6+20 = 68. With fewer than two items the index raises an error,
        ' and Resume Next skips the line.
        Foundlist.ColumnWidth = (Len(Foundlist.Items(t - 2)) * 6) + 20
        SearchProgressBar.Value = 0
        If t > 0 Then
            VeiwPrintbtn.Visible = True
            resortbtn.Visible = True
        End If
        Exit Sub
endit:
        Resume Next
    End Sub
    Public Sub SortCows()     '29th? recoded to fix wierd print bug
        Dim IN1() As String
        Dim ln As String = ""
        ' Photolst is emptied and saved before it is rebuilt below, so it holds only the latest
        ' search's names.
        My.Settings.Photolst = ""
        My.Settings.Save()

        ' Same Resume Next handling as SortCalves: a failing statement is skipped.
        On Error GoTo endit
        SearchProgressBar.Visible = True
        SearchProgressBar.Maximum = numfound + 1
        SearchProgressBar.Value = 0
        ReDim IN1(2)
        Veiwfoundtxbx.Text = Nothing
        Veiwfoundtxbx.Text = vbCrLf


        For x = 0 To Searchitemlst.Items.Count - 1
            temp = Searchitemlst.Items(x)
            IN1 = temp.Split("_")
            Ptheader = Ptheader & " " & IN1(0)
        Next
        ' Ptheader is not cleared here, so the search terms and the count in t (numfound after
        ' Findcows) are appended to its current text.
        Ptheader = Ptheader & " " & t & " head"
        Foundlist.Sorted = True         '30th
        t = 0
        x = Foundlist.Items.Count
        ' Rows are filled in Foundlist's sorted order. ln takes fields 1 to 27 of the matching
        ' foundcow row, and the first row with that name is used when names repeat.
        Do Until t = numfound
            For x = 0 To numfound - 1
                temp = Foundlist.Items(t)
                If temp = foundcow(x, 1) Then
                    ln = ""
                        For z = 0 To 27
                            SortedCow(t, z) = foundcow(x, z)
                            If z > 0 Then ln = ln + foundcow(x, z) + "  "
                        Next
                        Exit For
                    End If
            Next

            Veiwfoundtxbx.AppendText(ln)
            Veiwfoundtxbx.AppendText(vbCrLf + vbCrLf)
            SearchProgressBar.Increment(1)
            ' Names build up as a comma-terminated list, for example "BESSIE,DAISY,", which is
            ' saved once after the loop.
            My.Settings.Photolst = My.Settings.Photolst + SortedCow(t, 1) + ","
            t = t + 1
        Loop
        My.Settings.Save()
        photolistlbl.Visible = True
        ln = ""
        ' Columns are sized from the longest name: a 9-character name gives 9*6+20 = 74.
        For x = 0 To Foundlist.Items.Count - 1
            If Len(Foundlist.Items(x).ToString) > Len(ln) Then ln = Foundlist.Items(x).ToString
        Next
        Foundlist.ColumnWidth = (Len(ln) * 6) + 20

        ' Turning Sorted off keeps the current order but stops further reordering, so list indexes
        ' keep matching SortedCow rows.
        Foundlist.Sorted = False
        SearchProgressBar.Value = 0
        SearchProgressBar.Visible = False

        If t > 0 Then
            VeiwPrintbtn.Visible = True
            resortbtn.Visible = True
            CompoundSrchbtn.Visible = True
        End If
        x = Len(Veiwfoundtxbx.Text)     '30th

        Exit Sub
endit:
        Resume Next
    End Sub

    Private Sub Foundlist_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Foundlist.SelectedIndexChanged
        foundshowtxbx.Visible = True
        foundshowtxbx.BringToFront()
        foundshowtxbx.Text = ""
        ' SelectedIndex is -1 when the selection clears. Otherwise it is the row of Sortedcalf or
        ' SortedCow, which the sort methods filled in list order.
        y = Foundlist.SelectedIndex
        If y = -1 Then Exit Sub
        If findcalf Then
            For x = 0 To 24
                foundshowtxbx.Text += Sortedcalf(y, x) + " "
            Next
        End If
        If findcow Then
            ' The cow display runs from field 1 to field 25, leaving out fields 0, 26 and 27.
            For x = 1 To 25
                foundshowtxbx.Text += SortedCow(y, x) + " "
            Next
        End If
    End Sub

    Private Sub foundshowtxbx_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles foundshowtxbx.MouseClick
        ' A click hides the detail box until another row is selected.
        foundshowtxbx.Visible = False
    End Sub

    Private Sub Entbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Entbtn.Click
        addtonumcheck()
    End Sub

    Private Sub CompoundSrchbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompoundSrchbtn.Click
        CompoundSrchbtn.Visible = False
        ' Only one branch runs. After a calf search, searchcowsselected is called with refindcws
        ' set; otherwise, after a cow search, searchcalvesselectd is called with refindcfs set.
        If findcalf Then
            refindcws = True
            searchcowsselected()
            CompoundSrchbtn.Visible = False
            Exit Sub
        End If
        If findcow Then
            refindcfs = True
            searchcalvesselectd()
        End If
        CompoundSrchbtn.Visible = False
    End Sub
End Class
