' Runs the calf search for this form. Each calf record in ACalf, grouped by tg and then by row y,
' is scored against the entered search items: FindItem holds the item text, Cat its category name
' and catnum its field number. A calf is added to Foundlist, CPY and foundcalf when its score
' reaches cfchecknum. Depending on the field, a score point comes from an exact match, from a
' range between shared low/high bounds such as Lwt and Hwt, or from a text-contains test. After
' the scan the count goes to numfound and the label, and SortCalves runs only when something was
' found and nothing ended the search early.
Partial Public Class Search
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads and writes many form-level fields (t, z, x, m, check, temp, tempnum) instead of
    ''' locals, so any other code that uses those fields sees the values left by the last search.
    ''' </summary>
    Sub FindCalfs()
        ' we then check each calf, starting with the firsts code saved and get the first
        ' matching categories
        Try
            ' Holds a range item after its outer hyphens are stripped, for example "-10-15-"
            ' becomes "10-15".
            Dim tempit As String = ""
            SearchProgressBar.Visible = True
            SearchProgressBar.Value = 0
            ' The bar's Value is set to tg on each pass, and tg never exceeds Cend, so the value
            ' always stays below this Maximum.
            SearchProgressBar.Maximum = (Cend * 10) + 1
            ' Clears found-calf rows 0 to HDsize in all 25 columns, so earlier results do not mix
            ' with this search.
            For t = 0 To HDsize
                tempcalf(t) = ""
                For x = 0 To 24
                    foundcalf(t, x) = ""
                Next x
            Next t
            ' t is the next free row in CPY and foundcalf and also the running match count. z
            ' numbers the calves whose number is "0" so that each gets a distinct label.
            t = 0
            z = 0
            ' Searches every group from 0 to Cend, and the progress bar advances once per group.
            For tg = 0 To Cend
                out = "no"
                SearchProgressBar.Value = tg
                For y = 0 To AAll(tg)
                    ' Only row 0 is tested, so a group whose first row is "*GONE" is skipped
                    ' entirely on its first pass.
                    If ACalf(tg, 0, 0) = "*GONE" Then
                        Exit For
                    End If
                    ' Starts each calf's score at zero. Every satisfied test below adds one to it.
                    check = 0
                    For x = 0 To 24
                        ' each match compares the hd and cfnumber to ensure matching calf and hd btw properties
                        temp = ACalf(tg, y, (x + 1)).ToUpper.Trim
                        ' Search field x compares against record column x+1, after trimming and
                        ' upper-casing. Fields 3, 11 and 15 to 22 get only their special tests
                        ' below. Fields 6 and 14 get both an exact-match test here and a range
                        ' test below.
                        If x = 3 Or x = 11 Or x = 15 Or x = 16 Or x = 17 Or x = 18 Or x = 19 Or x = 20 Or x = 21 Or x = 22 Then
                            ' handled by the category checks below
                        Else
                            ' Every item whose field number equals x can add a point, so two
                            ' matching items in one field count twice.
                            For m = 0 To searchcount

                                ' For category 4 with a range item, a match is counted when the
                                ' calf's value lies within the low-high range given by the item.
                                If catnum(m) = 4 And x = 4 And FindItem(m).Contains("-") Then ' is a cf# using range i.e.10-15
                                    ' For "10-15" the split gives "10" and "15", and only the
                                    ' first and last parts are used as bounds. A calf value of 12
                                    ' scores, while 9 or an empty value does not.
                                    tempit = FindItem(m).Trim(Chr(45))
                                    Dim rangeParts() As String = tempit.Split(Chr(45))
                                    If temp <> "" AndAlso Val(temp) >= Val(rangeParts(0)) AndAlso Val(temp) <= Val(rangeParts(rangeParts.Length - 1)) Then
                                        check = check + 1
                                    End If

                                Else
                                    ' The item must equal the upper-cased calf value exactly and
                                    ' belong to this field. A range item in field 4 never reaches
                                    ' this test.
                                    If FindItem(m) = temp.ToUpper AndAlso CInt(catnum(m)) = x Then
                                        check = check + 1
                                    End If
                                End If
                            Next m
                        End If
                        ' A date that fails to parse raises the message below and then moves on to
                        ' the next field. The calf is still scored on its other fields.
                        Try ' for dayspan entered in wrong catagory and for items of a certain age
                            ' When dayspan is set, a calf scores once if it was born between 0 and
                            ' dayspan days after the Ldyb start day, both in the year from column
                            ' 1. For example, born 4 days after the start with a dayspan of 7
                            ' scores, and born before the start gives a negative count that does
                            ' not score.
                            If x = 3 And dayspan <> 0 Then
                                m = 0
                                Do While m <= searchcount And temp <> ""
                                    If Cat(m) = "DAY BORN" Then
                                        Dim ayr As String = ACalf(tg, y, 1).ToUpper.Trim
                                        Dim atempby As Date = CDate(temp & "/" & ayr)
                                        Dim atemp100 As Date = atempby.Date
                                        ' The day difference is also left in tempnum.
                                        Dim dayage As TimeSpan = atemp100.Subtract(CDate(Ldyb & "," & ayr))
                                        tempnum = dayage.Days
                                        If dayage.Days <= dayspan And dayage.Days >= 0 Then
                                            check = check + 1
                                            Exit Do
                                        End If
                                    End If
                                    m = m + 1
                                Loop
                            ElseIf x = 3 And temp <> "" Then
                                ' Without a dayspan, field 3 scores only when the calf's day
                                ' equals Ldyb in the same year.
                                For m = 0 To searchcount
                                    If Cat(m) = "DAY BORN" Then
                                        Dim ayr As String = ACalf(tg, y, 1).ToUpper.Trim
                                        If CDate(temp & "/" & ayr) = CDate(Ldyb & "/" & ayr) Then
                                            check = check + 1
                                            Exit For
                                        End If
                                    End If
                                Next
                            End If
                        Catch n As Exception
                            ' Names the calf's column-0 value so the user can find the record with
                            ' the bad date.
                            MessageBox.Show("date error" & n.Message & " see " & ACalf(tg, y, 0) & "'s calves")
                        End Try
                        ' Scores once if the treatment text contains the item, or if the item is
                        ' "ANY/ALL" and any treatment is recorded. The calf value is upper-case,
                        ' so the item text is compared against upper-cased text.
                        If x = 11 Then ' treatments
                            For m = 0 To searchcount
                                If Cat(m) = "TREATMENTS" Then
                                    If temp.Contains(FindItem(m)) Then
                                        check = check + 1
                                        Exit For
                                    ElseIf FindItem(m) = "ANY/ALL" And temp <> "" Then
                                        check = check + 1
                                        Exit For
                                    End If
                                End If
                            Next m
                        End If
                        'cycle
                        If x = 14 Then ' cycles
                            For m = 0 To searchcount
                                If Cat(m) = "CYCLE" Then
                                    Try
                                        ' Takes the text from the fifth character onward and reads
                                        ' its number. Text shorter than four characters makes Mid
                                        ' raise an error, which the Catch below ignores, so that
                                        ' calf gets no cycle point.
                                        tempnum = Val(Mid(temp, 5, Len(temp) - 4).Trim) ' cycle number in text removing c C r  R and any leading spaces
                                        ' Scores once when the cycle number is between Lcy and
                                        ' Hcy, inclusive.
                                        If CInt(Val(tempnum)) >= Lcy And CInt(Val(tempnum)) <= Hcy Then
                                            check = check + 1
                                            Exit For
                                        End If
                                    Catch ex As Exception
                                    End Try
                                End If
                            Next m
                        End If
                        'weanweight
                        If x = 15 And Lwt > 0 And Hwt > 0 Then
                            ' Wean weight is tested only when both bounds are above zero. Values
                            ' are whole numbers, compared inclusively against Lwt to Hwt.
                            For m = 0 To searchcount
                                If Cat(m) = "WEANWEIGHT" Then
                                    Try
                                        If CInt(Val(temp)) >= Lwt And CInt(Val(temp)) <= Hwt Then
                                            check = check + 1
                                            Exit For
                                        End If
                                    Catch ex As Exception
                                    End Try
                                End If
                            Next m
                        End If
                        'size
                        If x = 6 And Lszwt > 0 And Hszwt > 0 Then
                            For m = 0 To searchcount
                                If Cat(m) = "SIZE" Then
                                    Try
                                        ' getBirthsizevalue runs before each comparison, so
                                        ' anything it changes is in place before Lszwt and Hszwt
                                        ' are read.
                                        getBirthsizevalue()
                                        If CInt(Val(temp)) >= Lszwt And CInt(Val(temp)) <= Hszwt Then
                                            check = check + 1
                                            Exit For

                                        End If
                                    Catch ex As Exception
                                    End Try
                                End If
                            Next m
                        End If
                        'weight in kgs
                        If x = 16 And Ltw > 0 And Htw > 0 Then
                            ' Same inclusive whole-number range test as wean weight, using Ltw to
                            ' Htw for the 205-day weight column.
                            For m = 0 To searchcount
                                If Cat(m) = "205DAYWEIGHT" Then
                                    Try
                                        If CInt(Val(temp)) >= Ltw And CInt(Val(temp)) <= Htw Then
                                            check = check + 1
                                            Exit For
                                        End If
                                    Catch ex As Exception
                                    End Try
                                End If
                            Next m
                        End If
                        'ave daily gain
                        If x = 17 And Hdg > 0 And Ldg > 0 Then
                            For m = 0 To searchcount
                                If Cat(m) = "AVDG" Then
                                    Try
                                        ' Daily gain is compared as a Double, so fractional gains
                                        ' between Ldg and Hdg score.
                                        If CDbl(Val(temp)) >= Ldg And CDbl(Val(temp)) <= Hdg Then
                                            check = check + 1
                                            Exit For
                                        End If
                                    Catch ex As Exception
                                    End Try
                                End If
                            Next m
                        End If
                        'notes
                        If x = 18 Then
                            ' Notes score once when the calf's notes contain the item text.
                            For m = 0 To searchcount
                                If Cat(m) = "NOTES" AndAlso temp.Contains(FindItem(m)) Then
                                    check = check + 1
                                    Exit For
                                End If
                            Next m
                        End If
                        'Yrlingwt
                        If x = 19 And YLwt > 0 And YHwt > 0 Then
                            ' Yearling weight uses the same inclusive whole-number test, with
                            ' bounds YLwt to YHwt.
                            For m = 0 To searchcount
                                If Cat(m) = "YRLING WT" Then
                                    Try
                                        If CInt(Val(temp)) >= YLwt And CInt(Val(temp)) <= YHwt Then
                                            check = check + 1
                                            Exit For
                                        End If
                                    Catch
                                    End Try
                                End If
                            Next m
                        End If
                        'YrlingAvDg
                        If x = 20 And YHdg > 0 And YLdg > 0 Then
                            For m = 0 To searchcount
                                If Cat(m) = "YRLING AVDG" Then
                                    Try
                                        ' Val is compared directly here, so fractional yearling
                                        ' gains are kept.
                                        If Val(temp) >= YLdg And Val(temp) <= YHdg Then
                                            check = check + 1
                                            Exit For
                                        End If
                                    Catch
                                    End Try
                                End If
                            Next m
                        End If

                        'Year at weighing
                        If x = 21 And YLtw > 0 And YHtw > 0 Then
                            ' The 365-day weight scores between YLtw and YHtw, and only when both
                            ' bounds are above zero.
                            For m = 0 To searchcount
                                If Cat(m) = "365 DAY WT" Then
                                    Try
                                        If CInt(Val(temp)) >= YLtw And CInt(Val(temp)) <= YHtw Then
                                            check = check + 1
                                            Exit For
                                        End If
                                    Catch
                                    End Try
                                End If
                            Next m
                        End If

                        ' Scores once when the Day/Night text contains the item.
                        If x = 22 Then ' Day/Night
                            For m = 0 To searchcount
                                If Cat(m) = "DAY/NIGHT" Then
                                    If temp.Contains(FindItem(m)) Then
                                        check = check + 1
                                        Exit For
                                    ElseIf FindItem(m) = "Day" And temp.Contains("Day") Then
                                        check = check + 1
                                        Exit For
                                    ElseIf FindItem(m) = "Night" And temp.Contains("Night") Then
                                        check = check + 1
                                        Exit For
                                    End If
                                End If
                            Next m
                        End If
                    Next x
                    ' A blank calf number sets the score to -1, so the calf is not listed unless
                    ' cfchecknum is -1 or lower.
                    If ACalf(tg, y, 2) = "" Then ' for dead calves
                        check = -1
                    End If
                    ' Number "0" is excluded the same way, but only when exluddeads is set.
                    If ACalf(tg, y, 2) = "0" And exluddeads = True Then
                        check = -1
                    End If
                    ' The calf is listed when its total score reaches cfchecknum. CPY keeps the
                    ' name, number, row y and group tg so the record can be found again.
                    If check >= cfchecknum Then
                        CPY(t, 0) = ACalf(tg, y, 0)
                        CPY(t, 1) = ACalf(tg, y, 2)
                        CPY(t, 2) = y
                        CPY(t, 3) = tg
                        ' Zero-numbered calves get labels like "0-1" and "0-2". Val reads these as
                        ' 0, so the padding below leaves them unchanged.
                        If CPY(t, 1) = "0" Then
                            z = z + 1
                            CPY(t, 1) = "0" & "-" & z
                        End If
                        ' Pads numbers to three digits so the list lines up, for example "7"
                        ' becomes "007" and "42" becomes "042".
                        If Val(CPY(t, 1)) < 10 And Val(CPY(t, 1)) > 0 Then
                            CPY(t, 1) = "00" & CPY(t, 1)
                        End If
                        If Val(CPY(t, 1)) < 100 And Val(CPY(t, 1)) > 9 Then
                            CPY(t, 1) = "0" & CPY(t, 1)
                        End If
                        ' Right-pads the label to cf(2)+3 characters. A longer label gives a
                        ' negative count, New String raises an error, and the outer Catch ends the
                        ' search.
                        CPY(t, 1) = CPY(t, 1) & New String(" "c, (cf(2) + 3 - Len(CPY(t, 1))))
                        ' Each list line is the padded number, a space, and the calf's column-0
                        ' value.
                        Foundlist.Items.Add(CPY(t, 1) & " " & CPY(t, 0))
                        check = 0
                        temp1 = "found"
                        ' temp1 has just been set to "found", so this block runs for every listed
                        ' calf. Column 1 of foundcalf ends up holding the same text as the list
                        ' line.
                        If temp1 = "found" Then
                            For x = 0 To 3
                                foundcalf(t, x) = CPY(t, x)
                                foundcalf(t, 1) = CPY(t, 1) & " " & CPY(t, 0)
                            Next x
                            t = t + 1
                            ' Stopping here returns before numfound, the label and SortCalves are
                            ' updated, so the list stays as it is at this point.
                            If t = HDsize * 10 Then
                                MessageBox.Show(HDsize & " Found Narrow your search")
                                Return
                            End If
                        End If
                    End If
                Next y
            Next tg
            ' The count of matches is kept in numfound for code that runs after the search.
            numfound = t
            Headcountlbl.Text = t & " hd"
            Headcountlbl.Visible = True
            Headcountlbl.BringToFront()
            Foundlist.Visible = True
            Searchitemlst.Visible = False
            Cfitemslst.Visible = False
            SearchProgressBar.Value = 0
            SearchProgressBar.Visible = False
            ' Printing stays disabled until the results have been sorted or handled further.
            PrintPreveiwbtn.Enabled = False
            Printbtn.Enabled = False
            ' With no matches, SortCalves is not called.
            If t = 0 Then
                MessageBox.Show("Sorry no matches found")
                Return
            End If

            ' The compound search button appears only if one of the entered items is in the YEAR
            ' BORN category.
            CompoundSrchbtn.Visible = False
            'look fir yearborn search item
            For m = 0 To searchcount
                If Cat(m) = "YEAR BORN" Then
                    CompoundSrchbtn.Visible = True
                End If
            Next
        Catch ex As Exception
            ' Any other error ends the search here, and SortCalves is skipped.
            MessageBox.Show("sorry unable to find calfs--an error has occured-inform Sam--" & ex.Message)
            Return
        End Try
        ' Runs only after a search that finished normally with at least one calf found.
        SortCalves()
    End Sub
End Class
