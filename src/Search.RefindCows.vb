' Re-runs the active search over the cows from the previous result list (the first numfound
' entries of CMPSh, each an index into ACow) and rebuilds the hit list. Each of a cow's 28 fields
' is scored against the search items in FindItem, Cat and catnum, and each match adds one to
' check. A cow whose check reaches cfchecknum is added to Foundlist, copied into foundcow at row
' t, and has its name appended to the Photolst setting. After the loop, numfound and the form's
' controls are updated and SortCows is called.
Imports System.Data.OleDb.OleDbDataAdapter
Imports System.data.OleDb.OleDbCommand
Partial Public Class Search
    Inherits System.Windows.Forms.Form

#Region "Globals"
#End Region

    ''' <summary>
    ''' Runs over the previous hits only, so the survivors must already sit in CMPSh positions 0 to
    ''' numfound-1.
    ''' </summary>
    Private Sub ReFindcows()
        Dim i As Integer = 0
        ' Upper bound of the main loop, taken from the size of the previous result before it is
        ' overwritten below.
        Dim index As Integer = Me.numfound - 1
        Me.Foundlist.Items.Clear()
        ' Cleared and saved at once, so the photo list only ever names cows found by this run.
        My.Settings.Photolst = ""
        My.Settings.Save()
        Try
            With Me.SearchProgressBar
                .Visible = True
                .Value = 0
                ' The bar advances once per cow examined.
                .Maximum = Me.Cend + 2
                .Style = ProgressBarStyle.Blocks

            End With

            ' Blanks every result row up to HDsize, so no row left from the previous run survives
            ' past the new count t.
            For Me.t = 0 To HDsize - 1
                Me.tempcalf(t) = ""
                For x = 0 To 27
                    Me.foundcow(Me.t, Me.x) = ""
                Next
            Next
            ' t is the next free row in foundcow and, at the end, the number of cows found.
            t = 0

            Me.z = 0
            For i = 0 To index '(* Enter the main loop to cycle through the cows *)

                out = "no"

                ' Each cow starts from zero matches; check is reset again only after a cow
                ' qualifies.
                check = 0
                ' Field 1 holds the name that goes into Foundlist; a name of "*GONE" skips the
                ' cow, and with check at 0 she cannot qualify.
                For x = 0 To 27
                    '(* Check if the cow is gone and if it is skip her and continue *)
                    If Me.ACow(Me.CMPSh(i), 1) = "*GONE" Then Exit For
                    Me.temp = Me.ACow(Me.CMPSh(i), Me.x).ToUpper.Trim()
                    Me.temp1 = FindItem(0)
                    ' With ALLCOWS as the first search item, field 0 is replaced by that item, so
                    ' the exact-match count below matches it.
                    If Me.temp1 = "ALLCOWS" And Me.x = 0 Then Me.temp = FindItem(0)
                    '(* If "ACTIVE is part of a search always make the comparison with "ACTIVE" to find the active cows *)

                    If Me.x = 0 Then
                        m = 0
                        ' For an ACTIVE criterion, a field 0 that differs from that item leaves
                        ' the whole field loop through the Exit For, skipping the cow's other
                        ' fields.
                        Do While m <= searchcount - 1
                            If Me.Cat(Me.m) = "ACTIVE" Then
                                If Me.temp = FindItem(Me.m) Then
                                    Me.x = Me.x

                                Else
                                    Exit For
                                End If
                            End If
                            m = m + 1
                        Loop
                    End If

                    '(*If the item matches compare each search item with the corresponding cow item*)

                    If Me.x = 2 Or Me.x = 3 Or Me.x = 11 Or Me.x = 14 Or Me.x = 16 Or Me.x = 18 Or Me.x = 22 Then
                        'These should be looked at individually
                        Me.z = Me.x
                    Else

                        ' Ordinary fields count one match for each search item equal to the field
                        ' whose category number is this field's index.
                        For m = 0 To searchcount - 1
                            If (Me.FindItem(Me.m) = Me.temp.ToUpper) AndAlso (Me.catnum(Me.m) = Me.x) Then Me.check = Me.check + 1

                        Next
                    End If
                    Try
                        ' Calving year counts only when both limits are above zero. For example,
                        ' with limits 2010 and 2015 a field of "2012" gives Val 2012 and adds one.
                        If Me.x = 2 And Lyrsp > 0 And Hyrsp > 0 Then 'Calving Year
                            For m = 0 To searchcount - 1
                                If Me.Cat(Me.m) = "YEAR" Then
                                    Try
                                        If CInt(Val(Me.temp)) >= Lyrsp And CInt(Val(Me.temp)) <= Hyrsp Then
                                            Me.check = Me.check + 1
                                            Exit For
                                        End If
                                    Catch ex As Exception

                                    End Try
                                End If
                            Next

                        End If

                        ' A nonzero dayspan turns a DAY BORN search into a window that starts at
                        ' Ldyb and runs forward, both dates taken in the cow's calving year from
                        ' field 2.
                        If Me.x = 3 And dayspan <> 0 Then 'use dayspan instead of date for DOB
                            m = 0
                            Do While m <= searchcount - 1 And Me.temp <> ""
                                If Me.Cat(Me.m) = "DAY BORN" Then
                                    Dim tempdate As String = Me.ACow(Me.CMPSh(i), 2).ToUpper.Trim
                                    ' The field's day and month are joined with the year and
                                    ' parsed by the current culture's date rules; an unparsable
                                    ' date throws and is swallowed by the Catch below.
                                    Dim tempdate1 As Date = Me.temp & "/" & tempdate 'cows DOB
                                    Dim tempdate1b As Date = tempdate1.Date
                                    Dim diffdate As TimeSpan = tempdate1b.Subtract(CDate(Me.Ldyb & "," & tempdate))
                                    tempnum = diffdate.Days
                                    ' Example: born 03/15 against Ldyb 03/10 gives 5 days, which
                                    ' counts when dayspan is 10 or more; a birth before Ldyb gives
                                    ' a negative span and is not counted.
                                    If diffdate.Days <= dayspan And diffdate.Days >= 0 Then
                                        Me.check = Me.check + 1
                                        Exit Do

                                    End If
                                End If
                                m = m + 1
                            Loop
                        Else
                            If Me.x = 3 Then '(* Compare the dates *)
                                For m = 0 To searchcount - 1
                                    If Me.Cat(Me.m) = "DATE BORN" Then
                                        Dim tempdate As String = Me.ACow(Me.CMPSh(i), 2).ToUpper.Trim
                                        ' Without a dayspan, DATE BORN must land on exactly the
                                        ' same calendar day.
                                        If CDate(Me.temp & "/" & tempdate) = CDate(Me.Ldyb & "," & tempdate) Then
                                            Me.check = Me.check + 1
                                            Exit For

                                        End If
                                    End If
                                Next
                            End If
                        End If
                    Catch ex As Exception
                    End Try


                    ' Treatments are matched by substring, so one item can match a field listing
                    ' several treatments.
                    If Me.x = 11 Then '(*Allow for multiple treatments *)
                        For m = 0 To searchcount - 1
                            If Me.Cat(Me.m) = "TREATMENTS" Then
                                If Me.temp.Contains(FindItem(Me.m)) Then
                                    Me.check = Me.check + 1
                                    Exit For
                                End If
                                ' ANY/ALL accepts any cow that has some treatment recorded.
                                If Me.FindItem(m) = "ANY/ALL" And Me.temp <> "" Then
                                    Me.check = Me.check + 1
                                    Exit For
                                End If
                            End If
                        Next

                    End If

                    ' Weaning weight is checked against the Lwt to Hwt range, as whole numbers,
                    ' and only when both limits are set.
                    If Me.x = 14 And Lwt > 0 And Hwt > 0 Then 'weight at weaning
                        For m = 0 To searchcount - 1
                            If Me.Cat(Me.m) = "WEANWEIGHT" Then
                                Try
                                    If CInt(Val(Me.temp)) >= Lwt And CInt(Val(Me.temp)) <= Hwt Then
                                        Me.check = Me.check + 1
                                        Exit For
                                    End If
                                Catch ex As Exception

                                End Try
                            End If
                        Next
                    End If

                    If Me.x = 16 And Ldg > 0 And Hdg > 0 Then 'ADG in search results (*Compare high and low limits of DG *)
                        For m = 0 To searchcount - 1
                            If Me.Cat(Me.m) = "AVDG OF CALVES" Then
                                Try
                                    ' Unlike the other ranges, daily gain is compared without
                                    ' CInt, so fractional values keep their decimals.
                                    If Val(Me.temp) >= Ldg And Val(Me.temp) <= Hdg Then
                                        Me.check = Me.check + 1
                                        Exit For
                                    End If
                                Catch ex As Exception

                                End Try
                            End If
                        Next
                    End If

                    ' Dispositions follow the same substring and ANY/ALL rules as treatments.
                    If Me.x = 18 Then '(*Searching for multiple dispositions *)
                        For m = 0 To searchcount - 1
                            If Me.Cat(Me.m) = "DISPOSITION" Then
                                If Me.temp.Contains(FindItem(Me.m)) Then
                                    Me.check = Me.check + 1
                                    Exit For
                                End If
                                If Me.FindItem(m) = "ANY/ALL" And Me.temp <> "" Then
                                    Me.check = Me.check + 1
                                    Exit For
                                End If
                            End If
                        Next

                    End If

                    If Me.x = 22 Then
                        For m = 0 To searchcount - 1
                            ' Notes count when the search text appears anywhere in the field.
                            If (Me.Cat(Me.m) = "NOTES") AndAlso (Me.temp.Contains(FindItem(Me.m))) Then
                                Me.check = Me.check + 1
                                Exit For
                            End If
                        Next

                    End If

                    ' The mature weight range applies only when both limits are set; the category
                    ' is compared as written, while the field value is already upper case.
                    If Me.x = 23 And Lmt > 0 And Hmt > 0 Then 'Mature weight
                        For m = 0 To searchcount - 1

                            If Me.Cat(Me.m) = "Mature wt" Then
                                Try
                                    If CInt(Val(Me.temp)) >= Lmt And CInt(Val(Me.temp)) <= Hmt Then
                                        Me.check = Me.check + 1
                                        Exit For
                                    End If
                                Catch ex As Exception

                                End Try
                            End If
                        Next
                    End If

                    ' The ranking range applies only when both limits are set.
                    If Me.x = 24 And Lrk > 0 And Hrk > 0 Then 'Ranking
                        For m = 0 To searchcount - 1
                            If Me.Cat(Me.m) = "Ranking" Then
                                Try
                                    If CInt(Val(Me.temp)) >= Lrk And CInt(Val(Me.temp)) <= Hrk Then
                                        Me.check = Me.check + 1
                                        Exit For
                                    End If
                                Catch ex As Exception

                                End Try
                            End If
                        Next
                    End If

                Next


                ' A cow with no calving year is forced below any threshold, however many fields
                ' matched.
                If Me.ACow(Me.CMPSh(i), 2) = "" Then check = -1 'if calving is not recorded, then she doesn't qualify for ranking
                ' A cow qualifies once her match count reaches cfchecknum.
                If Me.check >= cfchecknum Then
                    Me.Foundlist.Items.Add(ACow(Me.CMPSh(i), 1))
                    Me.check = 0
                    ' Copies all 28 fields into the next free result row.
                    For Me.x = 0 To 27
                        Me.foundcow(Me.t, Me.x) = Me.ACow(Me.CMPSh(i), Me.x) 'a[i......0]  f[t......0]

                    Next
                    t = t + 1
                    ' Uses the row just filled, since t has already moved on.
                    My.Settings.Photolst &= Me.foundcow(Me.t - 1, 1) & ","
                    My.Settings.Save()
                    ' At HDsize the result table is full; leaving here keeps the partial Foundlist
                    ' but skips the numfound update and SortCows.
                    If t = HDsize Then
                        MessageBox.Show(Me.HDsize & " Found Narrow your search")
                        Exit Sub
                    End If
                End If
                ' Advances the bar once per cow examined, whether or not she qualifies.
                Me.SearchProgressBar.Value += 1

            Next
            ' Later calls of this method will narrow within this result.
            numfound = t
            Me.Headcountlbl.Text = t & " hd"
            Me.Foundlist.Visible = True
            Me.Headcountlbl.Visible = True
            Me.Headcountlbl.BringToFront()

            Me.Searchitemlst.Visible = False

            Me.Cwitemslst.Visible = False
            Me.SearchProgressBar.Value = 0
            Me.SearchProgressBar.Visible = False
            ' Printing is turned off after each re-search.
            Me.PrintPreveiwbtn.Enabled = False
            Me.Printbtn.Enabled = False
            Me.CompoundSrchbtn.Visible = False
            ' Marks that the re-search has been done.
            refindcfs = False

            ' With no hits, the method returns before SortCows runs.
            If t = 0 Then
                MessageBox.Show("Sorry no matches found")
                Exit Sub
            End If
            Me.Foundlist.Sorted = True

        Catch
            ' i still points at the cow being scored, so the message names the record that threw.
            MessageBox.Show("Something in " & ACow(Me.CMPSh(i), 1) & "'s record has caused an error" & "-please exit and check her record entries")
        End Try
        tempnum = 0
        ' Reached after a normal finish with hits, or after an error, but not after either early
        ' exit.
        SortCows()

    End Sub

End Class
