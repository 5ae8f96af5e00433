' Re-sorts and displays cattle records already found by a search. It also keeps the
' print-selection and formatting toggles in step with the user's choices, and reorders the calving
' photo list by tag. Picking a column in CFresortlst or CWresortlst stores its index in the shared
' tempnum field and calls ResortfoundCalf or ResortfoundCow. Each maps that index to a column of
' the Sortedcalf or SortedCow rows, builds "value/key/tag" strings for the list box to sort, then
' matches each sorted string back to its row and rewrites the rows in the new order. Helpers pass
' data through shared fields rather than parameters: setcowtagvalue uses cowname,
' getBirthsizevalue uses temp, and Rcount and tempnum are reused across methods.
Partial Public Class Search


    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clears the matching tick in the calf or cow print checklist before removing the chosen item.
    ''' Items are expected as "Calf_name" or "Cow_name": the part before the underscore picks the
    ''' checklist, and the part after is compared with each checklist item.
    ''' </summary>
    Private Sub Toprintlst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Toprintlst.SelectedIndexChanged
        Dim splitstring(2) As String

        splitstring = Toprintlst.Text.Split("_")

        If splitstring(0).Trim = "Calf" Then

            ' The fixed bound requires cfprintlst to hold at least 19 items, and every matching
            ' item is unchecked, not just the first.
            For x = 0 To 18
                If splitstring(1).Trim.Equals(cfprintlst.Items(x)) Then
                    cfprintlst.SetItemCheckState(x, CheckState.Unchecked)
                End If
            Next
        End If
        If splitstring(0).Trim = "Cow" Then

            ' Same scan for the cow checklist, which must hold at least 23 items.
            For x = 0 To 22
                If splitstring(1).Trim.Equals(cwprintlst.Items(x)) Then
                    cwprintlst.SetItemCheckState(x, CheckState.Unchecked)
                End If
            Next
        End If
        ' Runs for any prefix, so an item naming neither Calf nor Cow is still removed without
        ' touching either checklist.
        Toprintlst.Items.Remove(Toprintlst.SelectedItem)
    End Sub

    ''' <summary>
    ''' The caption is the state: each click swaps it and sets doublespc to "yes" or "no". A caption
    ''' matching neither text leaves both unchanged.
    ''' </summary>
    Private Sub linespcbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles linespcbtn.Click
        If linespcbtn.Text = "Single space On" Then
            linespcbtn.Text = "Double space On"
            doublespc = "yes"
        ElseIf linespcbtn.Text = "Double space On" Then
            linespcbtn.Text = "Single space On"
            doublespc = "no"
        End If
    End Sub

    ''' <summary>
    ''' Same caption-as-state toggle as the line-spacing button, setting Abrev.
    ''' </summary>
    Private Sub Abrevbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Abrevbtn.Click
        If Abrevbtn.Text = "Abreviate Off" Then
            Abrevbtn.Text = "Abreviate On"
            Abrev = "yes"
        ElseIf Abrevbtn.Text = "Abreviate On" Then
            Abrevbtn.Text = "Abreviate Off"
            Abrev = "no"
        End If
    End Sub

    ''' <summary>
    ''' Shortens the shared alltext in place. Whole words are replaced first, because removing
    ''' vowels would otherwise turn "Female" into "Fml" before it could match. Example: "Female
    ''' Calf" becomes "F Calf" and then "F Clf".
    ''' </summary>
    Private Sub Abreviate()

        alltext = alltext.Replace("Female", "F")
        alltext = alltext.Replace("Male", "M")
        alltext = alltext.Replace("Bull", "B")



        ' Only lowercase vowels are dropped, since String.Replace is case-sensitive, so capital
        ' letters stay.
        alltext = alltext.Replace("a", "")
        alltext = alltext.Replace("e", "")
        alltext = alltext.Replace("i", "")
        alltext = alltext.Replace("o", "")
        alltext = alltext.Replace("u", "")

    End Sub
    Private Sub fontbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fontbtn.Click

        setfont()

    End Sub


    ''' <summary>
    ''' Only reveals the column choices; the re-sort starts when an entry is picked in a list that
    ''' becomes visible. Both lists show when both flags are set.
    ''' </summary>
    Private Sub resortbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles resortbtn.Click

        If findcalf = True Then

            CFresortlst.Visible = True
        End If

        If findcow = True Then
            CWresortlst.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' tempnum must be set before the call, because ResortfoundCalf reads it to choose the column.
    ''' </summary>
    Private Sub CFresortlst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CFresortlst.SelectedIndexChanged
        tempnum = CFresortlst.SelectedIndex
        CFresortlst.Visible = False
        ResortfoundCalf()
    End Sub

    ''' <summary>
    ''' Same hand-off for cows: the selected index reaches ResortfoundCow through tempnum.
    ''' </summary>
    Private Sub CWresortlst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CWresortlst.SelectedIndexChanged
        tempnum = CWresortlst.SelectedIndex
        CWresortlst.Visible = False
        ResortfoundCow()
    End Sub

    ''' <summary>
    ''' Reorders CalvePhotolst by each entry's converted tag value rather than its display text.
    ''' Column 1 of cows holds the original text and column 0 the value setcowtagvalue produces from
    ''' it, so the sorted keys can be mapped back to the original entries.
    ''' </summary>
    Private Sub sort_cowscalved_notcalved()

        'Read in cows on photo list 
        Dim a As Integer
        Dim Calflist As New ArrayList
        Dim cows(,) As String



        ' Rcount here is the shared field, not a local, so other methods see the value this sort
        ' leaves in it.
        Rcount = CalvePhotolst.Items.Count - 1


        ReDim cows(Rcount, 1)
        Dim used(Rcount) As Boolean

        For a = 0 To Rcount
            cows(a, 1) = CalvePhotolst.Items(a)
        Next


        For a = 0 To Rcount
            ' setcowtagvalue takes its input and returns its result through the shared cowname
            ' field, so the assignment must come before the call and the read after it.
            cowname = cows(a, 1)
            setcowtagvalue()

            cows(a, 0) = cowname

            Calflist.Add(cowname)

        Next

        ' ArrayList.Sort compares the keys as strings, so the order is textual unless the
        ' converted values have equal width.
        Calflist.Sort()

        CalvePhotolst.Items.Clear()
        ' Turning Sorted off stops the list box from re-sorting the entries by display text as
        ' they are added back.
        CalvePhotolst.Sorted = False

        For x = 0 To Rcount

            For a = 0 To Rcount

                ' used() stops two entries with the same key from both matching one row. For keys
                ' "12" and "12", the first pass takes one row, and the second pass skips it and
                ' takes the next matching row.
                If Not used(a) AndAlso Calflist(x).ToString = cows(a, 0) Then
                    CalvePhotolst.Items.Add(cows(a, 1))
                    used(a) = True
                    Exit For
                End If

            Next

        Next

    End Sub

    ''' <summary>
    ''' Re-sorts the found cows by the column picked in CWresortlst and rewrites SortedCow in the
    ''' new order. Column 27 acts as the row key: each list string carries it after the first "/",
    ''' and it is matched back to the first row holding that value. The new order is also saved to
    ''' My.Settings.Photolst as comma-separated column 1 values.
    ''' </summary>
    Sub ResortfoundCow()

        'Resorts the cattle found in the sort
        Dim numchecked As Integer
        Dim headerline As String = ""
        Dim Rcount As Integer
        ' Working copy, so SortedCow can be overwritten in sorted order while the old rows are
        ' still read from here.
        Dim cow(HDsize, 27) As String
        Dim cattle(2) As String
        Dim tagtext As String

        My.Settings.Photolst = ""
        If Foundlist.Items.Count < 1 Then
            MessageBox.Show("you have no cattle to sort")
            Exit Sub
        End If
        Try

            Rcount = Foundlist.Items.Count - 1

            For t = 0 To Rcount
                For z = 0 To 27
                    cow(t, z) = SortedCow(t, z)
                Next
            Next

            ' Menu index to column: 0→1, 1→2, 2→16, 3→14, 4→9, 5→23, 6→24. Any other index leaves
            ' numchecked at 0.
            If tempnum = 0 Then
                numchecked = 1
            End If

            If tempnum = 1 Then
                numchecked = 2
            End If

            If tempnum = 2 Then
                numchecked = 16
            End If

            If tempnum = 3 Then
                numchecked = 14
            End If

            If tempnum = 4 Then
                numchecked = 9

            End If
            If tempnum = 5 Then
                numchecked = 23

            End If
            If tempnum = 6 Then
                numchecked = 24

            End If

            Foundlist.Items.Clear()

            Veiwfoundtxbx.Clear()

            For t = 0 To Rcount

                ' A one-character value in column 16 gains ".0" so it lines up with decimal values
                ' in the text sort; for example, "5" becomes "5.0".
                If tempnum = 2 And Len(cow(t, numchecked)) = 1 Then
                    cow(t, numchecked) = cow(t, numchecked) + ".0"
                End If

                ' For menu index 2 and above, rows whose value is blank, zero or non-numeric are
                ' left out, so the list can end up shorter than SortedCow.
                If tempnum > 1 And Val(cow(t, numchecked)) <> 0 Then
                    Foundlist.Items.Add(cow(t, numchecked) & "/" & cow(t, 27) & "/" & cow(t, 1))
                End If

                ' This entry has only two "/" parts, which still leaves the column 27 key in part
                ' 1 for matching below.
                If numchecked = 1 Then
                    cowname = cow(t, numchecked)
                    setcowtagvalue()
                    Foundlist.Items.Add(cowname & "/" & cow(t, 27))

                End If

                ' Column 2 entries are added for every row, blanks included.
                If numchecked = 2 Then
                    Foundlist.Items.Add(cow(t, numchecked) & "/" & cow(t, 27) & "/" & cow(t, 1))
                End If

            Next

            If Foundlist.Items.Count < 1 Then
                MessageBox.Show("you have no cattle left to sort")
                Exit Sub
            End If
            ' Setting Sorted makes the list box order the strings textually by their leading
            ' value.
            Foundlist.Sorted = True

            ' These traits are re-sorted by number after sorting so the largest values come first.
            If numchecked = 16 Or numchecked = 14 Then

                'Sort the list largest first and put it in a temporary array
                y = Foundlist.Items.Count - 1
                ReDim cattle(y)
                For x = 0 To y
                    cattle(x) = Foundlist.Items(x).ToString
                Next
                ' The comparer swaps its arguments to sort descending by the number before the
                ' first "/". Text order gives 10.0, 12.0, 9.5; this gives 12.0, 10.0, 9.5.
                Array.Sort(cattle, Function(p As String, q As String) Val(q.Split("/"c)(0)).CompareTo(Val(p.Split("/"c)(0))))
                'take it out of the list box and put it back in largest first
                Foundlist.Items.Clear()
                ' Sorted must be off before re-adding, or the list box would restore text order.
                Foundlist.Sorted = False

                For x = 0 To y
                    Foundlist.Items.Add(cattle(x))
                Next

            End If

            SearchProgressBar.Visible = True
            SearchProgressBar.Maximum = numfound
            SearchProgressBar.Value = 0

            ReDim cattle(2)
            Veiwfoundtxbx.Text = vbCrLf

            For t = 0 To Foundlist.Items.Count - 1

                headerline = ""

                For x = 0 To Rcount

                    temp = Foundlist.Items(t)

                    cattle = Split(temp, "/")


                    ' Only the first row whose column 27 equals the entry's key is copied, so rows
                    ' sharing a key all resolve to that same row.
                    If cattle(1) = cow(x, 27) Then

                        For z = 0 To 27

                            SortedCow(t, z) = cow(x, z)
                            If z > 0 Then
                                ' Column 0 is left out of the display line; columns 1 to 27 are
                                ' joined with two spaces.
                                headerline = headerline & SortedCow(t, z) & "  "

                            End If
                        Next

                        Exit For
                    End If

                Next

                Veiwfoundtxbx.AppendText(headerline & vbCrLf & vbCrLf)


            Next

            Dim c As Integer = Foundlist.Items.Count - 1
            Dim f As Integer
            f = 20

            Foundlist.Items.Clear()
            Foundlist.Sorted = False

            For t = 0 To c
                ' The list ends showing only column 1 of each row, in the new order. The same
                ' values are appended to the settings string with a trailing comma, e.g. "A1,B7,".
                Foundlist.Items.Add(SortedCow(t, 1))
                tagtext = SortedCow(t, 1)
                If Len(Foundlist.Items(t)) * 9 + 0 > f Then
                    f = Len(Foundlist.Items(t)) * 9 + 0

                End If
                My.Settings.Photolst = My.Settings.Photolst & SortedCow(t, 1) & ","
                SearchProgressBar.Increment(1)
            Next

            ' Writes the rebuilt Photolst to the user's settings store.
            My.Settings.Save()

            photolistlbl.Visible = True
            SearchProgressBar.Value = 0
            Headcountlbl.Text = Foundlist.Items.Count & " hd"
        Catch ex As Exception
            ' Any failure clears Foundlist, leaving an empty list rather than a half-rebuilt one.
            MessageBox.Show("Sorry unable to resort Cows " & ex.Message)
            Foundlist.Items.Clear()
            Exit Sub
        End Try

    End Sub
    ''' <summary>
    ''' Re-sorts the found calves by the column picked in CFresortlst and rewrites Sortedcalf in
    ''' that order. Rows are copied to tosortcalf and turned into "value/col25/col2" strings for the
    ''' list box to sort. Each string is then matched back by columns 25 and 2, and the calves are
    ''' shown one line each, leaving only the column 2 tags in Foundlist.
    ''' </summary>
    Sub ResortfoundCalf()
        'Resorts the cattle found in the sort
        Dim thedate As Date
        Dim c As Integer
        Dim a As Integer
        Dim f As Integer
        Dim textline As String
        Dim tagtext As String
        Dim Asplitstring(4) As String
        Dim cattle(4) As String


        If Foundlist.Items.Count < 1 Then
            MessageBox.Show("you have no cattle to sort")
            Exit Sub
        End If
        Try

            Rcount = Foundlist.Items.Count - 1

            If Rcount = -1 Then
                Rcount = oldcount
            End If

            ' A single calf is left as it is.
            If Rcount = 0 Then
                Exit Sub
            End If

            For a = 0 To Rcount
                For z = 0 To 26
                    tosortcalf(a, z) = Sortedcalf(a, z)

                    'Makes all the numbers in the tag columns the same length of 2 numbers
                    If z = 2 And Val(tosortcalf(a, z)) > 0 And Val(tosortcalf(a, z)) < 10 And Len(tosortcalf(a, z)) = 1 Then
                        tosortcalf(a, z) = "0" & tosortcalf(a, z)
                    End If
                Next
            Next

            Foundlist.Items.Clear()

            ' Menu index to column: 0→2, 1→4, 2→7, 3→10, 4→16, 5→18, 6→17, 7→15, 8→0.
            If tempnum = 0 Then
                sortby = 2
                'Option to return to sort by tag number
            End If
            If tempnum = 1 Then
                sortby = 4
            End If
            If tempnum = 2 Then
                sortby = 7
            End If
            If tempnum = 3 Then
                sortby = 10
            End If
            If tempnum = 4 Then
                sortby = 16
            End If
            If tempnum = 5 Then
                sortby = 18
            End If
            If tempnum = 6 Then
                sortby = 17
            End If
            If tempnum = 7 Then
                sortby = 15
            End If
            If tempnum = 8 Then
                sortby = 0
            End If

            textline = ""
            ' Each sortby value adds exactly one entry per row through one branch below; the
            ' branches for columns 7, 4 and 18 only rewrite the value first.
            For a = 0 To Rcount

                If sortby = 0 Then

                    cowname = tosortcalf(a, 0)
                    setcowtagvalue()
                    Foundlist.Items.Add(cowname & "/" & tosortcalf(a, 25) & "/" & tosortcalf(a, 2))

                End If

                If sortby = 7 Then


                    ' getBirthsizevalue works on the shared temp field, so the value goes in and
                    ' comes back through it on one scale. For example, "MED+" and "85" both become
                    ' 0.85.
                    temp = tosortcalf(a, sortby)
                    getBirthsizevalue()
                    tosortcalf(a, sortby) = temp
                End If

                If sortby = 4 And tosortcalf(a, sortby) <> "" Then

                    ' Converting text that is not a date throws, which sends the whole resort to
                    ' the Catch block.
                    thedate = tosortcalf(a, sortby)
                    temp = thedate.Day
                    If Len(temp) = 1 Then
                        temp = "0" & temp
                    End If
                    ' Stores the date as two-digit month and two-digit day. For example, 5 March becomes
                    ' "03,05".
                    tosortcalf(a, sortby) = thedate.Month.ToString("00") & "," & temp

                End If

                ' Same ".0" padding as the cow sort, here for column 18.
                If sortby = 18 And Len(tosortcalf(a, sortby)) = 1 Then
                    tosortcalf(a, sortby) = tosortcalf(a, sortby) & ".0"
                End If

                ' Covers columns 10, 16, 17 and 18.
                If sortby > 7 And sortby <> 15 Then

                    temp = tosortcalf(a, sortby) & "/" & tosortcalf(a, 25) & "/" & tosortcalf(a, 2)

                    Foundlist.Items.Add(tosortcalf(a, sortby) & "/" & tosortcalf(a, 25) & "/" & tosortcalf(a, 2))
                    textline = textline & tosortcalf(a, sortby) & "/" & tosortcalf(a, 25) & "/" & tosortcalf(a, 2) & vbCrLf

                    ' A For loop's upper bound is fixed when the loop starts, so updating Rcount
                    ' here does not change how many rows this loop visits.
                    Rcount = Foundlist.Items.Count - 1

                End If

                If sortby = 15 Then
                    ' Both branches pass the value through setcowtagvalue; only values other than
                    ' "N/A" lose their first five characters first.
                    temp = tosortcalf(a, sortby)
                    If temp <> "N/A" Then
                        ' tempnum is reused to hold the length, replacing the menu index that
                        ' later tests in this method read.
                        tempnum = Len(temp)
                        ' Drops the first five characters and keeps the rest. Mid with no length
                        ' keeps everything to the end of the string.
                        temp = Mid(temp, 6)

                        cowname = temp
                        setcowtagvalue()
                        Foundlist.Items.Add(cowname & "/" & tosortcalf(a, 25) & "/" & tosortcalf(a, 2))

                    Else
                        cowname = temp
                        setcowtagvalue()
                        Foundlist.Items.Add(cowname & "/" & tosortcalf(a, 25) & "/" & tosortcalf(a, 2))

                    End If
                End If

                ' Column 2 already carries its leading zero here, so the key in part 2 matches the
                ' padded values in tosortcalf.
                If sortby = 2 Then
                    cowname = tosortcalf(a, 2)
                    setcowtagvalue()

                    Foundlist.Items.Add(cowname & "/" & tosortcalf(a, 25) & "/" & tosortcalf(a, 2))

                End If

                ' Covers columns 4 and 7, whose values were already rewritten above.
                If sortby > 2 And sortby < 10 Then
                    Foundlist.Items.Add(tosortcalf(a, sortby) & "/" & tosortcalf(a, 25) & "/" & tosortcalf(a, 2))

                End If

            Next


            If Foundlist.Items.Count < 1 Then
                MessageBox.Show("you have no cattle left to sort")
                Exit Sub
            End If

            Foundlist.Sorted = True

            ' And binds tighter than Or, so this reads (10 < sortby < 15) or sortby = 7. Of the
            ' mapped columns only 7 meets it, so birth size is listed largest first. Text order
            ' serves here while each value has one digit before the point, e.g. 1.1 above 0.95.
            If sortby > 10 And sortby < 15 Or sortby = 7 Then

                'Reverse the list and put it in a temporary array
                y = Foundlist.Items.Count - 1
                ReDim cattle(y)
                For x = 0 To y
                    cattle(x) = Foundlist.Items(x).ToString
                Next
                Array.Reverse(cattle)
                'take it out of the list box and put it back in reversed
                Foundlist.Items.Clear()
                Foundlist.Sorted = False

                For x = 0 To y
                    Foundlist.Items.Add(cattle(x))

                Next

            End If

            If Foundlist.Items.Count = 0 Then
                MessageBox.Show("No values can be found for that item--Reloading by Tag#")
                Headcountlbl.Text = Foundlist.Items.Count & " hd"

                oldcount = Rcount
                tempnum = 0
                ResortfoundCalf()
            End If


            SearchProgressBar.Visible = True
            ' Maximum comes from the row count before Rcount is reset to the list size.
            SearchProgressBar.Maximum = Rcount + 2
            SearchProgressBar.Value = 0
            Rcount = Foundlist.Items.Count - 1
            Veiwfoundtxbx.Text = vbCrLf

            For a = 0 To Rcount

                For x = 0 To Rcount

                    temp = Foundlist.Items(a)

                    cattle = Split(temp, "/")

                    ' A row matches only when column 25 and the padded column 2 both agree with
                    ' parts 1 and 2 of the entry, so the pair acts as the key; only the first
                    ' match is copied.
                    If cattle(1) = tosortcalf(x, 25) And cattle(2) = tosortcalf(x, 2) Then

                        For z = 0 To 26

                            Sortedcalf(a, z) = tosortcalf(x, z)


                            'Will change the dates if sorting by date so as to only show month and day
                            If z = 4 And tempnum = 1 Then
                                thedate = Sortedcalf(a, 4)
                                temp = thedate.ToLongDateString

                                Asplitstring = Split(temp, ",")
                                temp = Mid(Asplitstring(0), 1, 3) & "/" & Asplitstring(1)
                                Sortedcalf(a, z) = temp
                            End If

                            'If sort by lot then you need to fix to not use two places
                            If z = 7 And sortby = 7 Then
                                ' Undoes the scaling from getBirthsizevalue, so 0.75 becomes 75.
                                ' Rounding to six places before Int stops a product such as 0.29 *
                                ' 100, which is 28.999999999999996, from being truncated to 28.
                                Sortedcalf(a, 7) = Int(Math.Round(Val(Sortedcalf(a, 7)) * 100, 6))
                            End If


                            'Take first number out of a two digit number
                            If z = 2 And Mid(Sortedcalf(a, z), 1, 1) = "0" And Len(Sortedcalf(a, z)) = 2 Then
                                ' Reverses the padding added during the copy, so "07" shows as
                                ' "7"; "10" is untouched.
                                Sortedcalf(a, z) = Mid(Sortedcalf(a, z), 2, 1)

                            End If

                            ' Only columns 1 to 23 appear in the text box.
                            If z > 0 And z < 24 Then

                                Veiwfoundtxbx.AppendText(Sortedcalf(a, z) + "  ")

                            End If

                        Next

                        Exit For
                    End If

                Next

                Veiwfoundtxbx.AppendText(vbCrLf & vbCrLf)
                SearchProgressBar.Increment(1)
                SearchProgressBar.Update()
            Next

            c = Foundlist.Items.Count - 1
            f = 5
            Foundlist.Items.Clear()
            Foundlist.Sorted = False

            Dim height As Single
            height = Foundlist.Font.Size

            For t = 0 To c

                Foundlist.Items.Add(Sortedcalf(t, 2))
                tagtext = Sortedcalf(t, 2).Trim

                tempnum = Len(tagtext)

                ' Column width grows to fit the longest tag, estimated as characters times font
                ' size plus 10, with 5 as the floor. A 3-character tag at 8.25 points gives 34.75,
                ' which CInt rounds to 35.
                If CInt(Len(tagtext) * height + 10) > f Then
                    f = CInt(Len(tagtext) * height + 10)

                End If

            Next
            Foundlist.ColumnWidth = f

            SearchProgressBar.Value = 0
            SearchProgressBar.Visible = False
            Headcountlbl.Text = Foundlist.Items.Count & " hd"

        Catch ex As Exception
            ' Failure clears Foundlist, as in the cow resort.
            MessageBox.Show("Sorry unable to resort calves " & ex.Message)
            Foundlist.Items.Clear()
            Exit Sub
        End Try

    End Sub
    
    ''' <summary>
    ''' Converts the shared temp field from a birth-size entry to a number on one scale. Numbers are
    ''' read as percentages and divided by 100, so "85" becomes 0.85. A blank counts as "MED", and
    ''' labels in upper case or with a capital first letter map to 0.5 through 1.3.
    ''' </summary>
    Private Sub getBirthsizevalue()
        Dim sizevalue As Double

        If IsNumeric(temp) Then

            temp = Val(temp) / 100

        Else
            If temp = "" Then
                temp = "MED"
            End If
            If temp = "SMALL-" Or temp = "Small-" Then
                sizevalue = 0.5
            End If
            If temp = "SMALL" Or temp = "Small" Then
                sizevalue = 0.6
            End If
            If temp = "SMALL+" Or temp = "Small+" Then
                sizevalue = 0.65
            End If
            If temp = "MED-" Or temp = "Med-" Then
                sizevalue = 0.7
            End If
            If temp = "MED" Or temp = "Med" Then
                sizevalue = 0.75
            End If
            If temp = "MED+" Or temp = "Med+" Then
                sizevalue = 0.85
            End If
            If temp = "LARGE-" Or temp = "Large-" Then
                sizevalue = 0.9
            End If
            If temp = "LARGE" Or temp = "Large" Then
                sizevalue = 0.95
            End If
            If temp = "LARGE+" Or temp = "Large+" Then
                sizevalue = 1
            End If
            If temp = "XLARG-" Or temp = "XLarg-" Then
                sizevalue = 1.1
            End If
            If temp = "XLARG" Or temp = "XLarg" Then
                sizevalue = 1.2
            End If
            If temp = "XLARG+" Or temp = "XLarg+" Then
                sizevalue = 1.3

            End If
            ' Text matching no label, such as lowercase "med", leaves sizevalue at 0, so temp
            ' becomes 0.
            temp = sizevalue

        End If
    End Sub
End Class
