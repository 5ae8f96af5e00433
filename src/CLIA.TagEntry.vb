' Lets the user key tag numbers against calves listed in Taglistbx, where each row is the calf key
' from Sortedcalf column 1 followed by the tag held in Sortedcalf column 4, and every change is
' copied into the foundcalf row with the same key. Enterbtn_Click checks the typed number against
' the My.Settings.RDFnum prefix. Then deletenumber clears the selected row, and textentry
' normalises, stores and redisplays the new tag before moving to the next untagged row. Add1btn,
' Subtractbtn and Fillbtn derive new tags from temp3, the last tag written. checkccias_Click looks
' for duplicates, pads short tags and calls checkoddtags, which reports tags with no consecutive
' neighbour or missing from the inventory that loadrfidlist reads. These routines share tempnum as
' the selected row index and exit early while it is negative.
Imports System.IO


Partial Public Class CLIA
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Scale factor for the result boxes in checkoddtags, whose width is 400 times ratio.
    ''' </summary>
    Dim ratio As Double
    ''' <summary>
    ''' Fillbtn_Click fills from row start + 1; Add1btn_Click sets start to tempnum - 1, and a
    ''' finished fill moves it to ending.
    ''' </summary>
    Dim start As Integer
    ''' <summary>
    ''' Last row index of a fill, taken from tempnum when Fillbtn_Click begins.
    ''' </summary>
    Dim ending As Integer
    ''' <summary>
    ''' Copy of tempnum taken by textentry; the rebuilt row is reinserted at this index.
    ''' </summary>
    Dim tempnum1 As Integer
    ''' <summary>
    ''' Copy of tempnum taken by deletenumber for the reinsert and reselect after the row is
    ''' removed.
    ''' </summary>
    Dim tempnum2 As Integer
    ''' <summary>
    ''' Holds a tag and then the reply of checkRFIDlist; any reply other than "OK" counts as not in
    ''' the inventory while RFIDList is True.
    ''' </summary>
    Dim RFIDcheck As String
    ''' <summary>
    ''' "on" only while Fillbtn_Click is looping; set back to "off" when the fill ends, stops early
    ''' or fails.
    ''' </summary>
    Dim fill As String

    ''' <summary>
    ''' Accepts only text that converts to a Long. On failure the last character is dropped, which
    ''' raises this event again for the shorter text, and the box turns blue on ivory with a beep;
    ''' valid text restores the normal colours.
    ''' </summary>
    Private Sub entrybox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles entrybox.TextChanged
        If tempnum < 0 Then Exit Sub
        entrybox.ForeColor = fctxcol
        entrybox.BackColor = fcbkgd

        If entrybox.Text = "" Or entrybox.Text = Nothing Then Exit Sub

        Try
            Dim count As Long = CLng(entrybox.Text)
            ' temp gets the numeric form, so leading zeros are lost: typing 00123 leaves temp as
            ' "123".
            temp = CStr(count)
        Catch ex As Exception
            entrybox.Text = Mid(entrybox.Text, 1, Len(entrybox.Text) - 1)
            entrybox.ForeColor = Color.Blue
            entrybox.BackColor = Color.Ivory
            Beep()
            Exit Sub
        End Try
    End Sub


    Private Sub Enterbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Enterbtn.Click

        If entrybox.Text = Nothing Then Exit Sub

        ' Prefix "000" means the tags are not RFID numbers, so any text is stored without length
        ' checks.
        If My.Settings.RDFnum = "000" Then ''OK to have tag number not starting with 840
            deletenumber()
            temp = entrybox.Text
            textentry()
            Me.AcceptButton = Add1btn
            Exit Sub
        ElseIf My.Settings.RDFnum = "124" Then
            ' For prefix 124 the text must be "0" or exactly 9 or 15 characters, so a 10-digit
            ' entry is refused here.
            If entrybox.Text.Trim <> "0" And Not (Len(entrybox.Text) = 9 Or Len(entrybox.Text) = 15) Then
                Dim msg4 As String = "Note---RFID#s must have 9 or 15 digits to be valid -If calf dead set RFID# to zero -- change number"
                MessageBox.Show(msg4, "RFID", MessageBoxButtons.OK)
                entrybox.Focus()
                Exit Sub
            End If
        Else
            ' For any other prefix, such as 840, "0" or at least 9 characters passes, so a
            ' 10-digit number gets through and textentry widens it later.
            If entrybox.Text.Trim <> "0" And Not (Len(entrybox.Text) >= 9 Or Len(entrybox.Text) = 15) Then
                Dim msg4 As String = "Note---RFID#s must have 9 or 15 digits to be valid -If calf dead set RFID# to zero -- change number"
                MessageBox.Show(msg4, "RFID", MessageBoxButtons.OK)
                entrybox.Focus()
                Exit Sub
            End If
        End If
        ' A number that already begins with the prefix must be complete: 840123456 is refused
        ' rather than read as the last 9 digits of a tag.
        If (Len(entrybox.Text) < 15 And Mid(entrybox.Text, 1, 3) = My.Settings.RDFnum) Then
            Dim msg4 As String = "Note---RFID#s must have at least 15 digits to be valid when prefexed by " + My.Settings.RDFnum + " -- change number?"

            MessageBox.Show(msg4, "RFID", MessageBoxButtons.OK)
            entrybox.Focus()
        Else
            ' The row is cleared to its bare calf key before textentry appends the new tag.
            ' AcceptButton then makes the Enter key press Add1btn for the next calf.
            deletenumber()
            temp = entrybox.Text
            textentry()
            Me.AcceptButton = Add1btn
        End If


    End Sub
    Private Sub textentry()
        If tempnum < 0 Then Exit Sub
        tempnum1 = tempnum
        Dim trunc As String
        If My.Settings.RDFnum <> "000" Then
            ' A 15-digit entry keeps its length, but its first three digits are overwritten with
            ' the prefix.
            If Len(temp) = 15 And Mid(temp, 1, 3) <> My.Settings.RDFnum Then Mid(temp, 1, 3) = My.Settings.RDFnum
            If Len(temp) > 8 Then

                If temp <> "" And Len(temp) >= 9 And My.Settings.RDFnum = "124" Then
                    ' Example for prefix 124: 123456789 gives trunc 123456789 and temp
                    ' 124000123456789; a longer entry keeps only its last 9 digits.
                    trunc = Mid(temp, Len(temp) - 8, 9)
                    If Len(trunc) = 9 Then
                        temp = My.Settings.RDFnum + "000" + trunc
                        entrybox.Text = temp
                    End If
                End If

                If temp <> "" And Len(temp) >= 9 And My.Settings.RDFnum = "840" Then
                    ' For prefix 840 only 9- and 10-digit entries are padded: 1234567890 becomes
                    ' 840001234567890 and 123456789 becomes 840000123456789; other lengths pass
                    ' unchanged.
                    If Len(temp) = 10 Then
                        trunc = Mid(temp, Len(temp) - 9, 10)
                        If Len(trunc) = 10 Then
                            temp = My.Settings.RDFnum + "00" + trunc
                            entrybox.Text = temp
                        End If
                    ElseIf Len(temp) = 9 Then
                        trunc = Mid(temp, Len(temp) - 8, 9)
                        If Len(trunc) = 9 Then
                            temp = My.Settings.RDFnum + "000" + trunc
                            entrybox.Text = temp
                        End If
                    End If
                End If
            End If

            Sortedcalf(tempnum, 4) = temp
            ' The number must start with the prefix.
            If temp.StartsWith(My.Settings.RDFnum) = False And temp <> "0" Then
                ' The entry becomes "0" and the routine stops before the list row is rebuilt.
                temp = "0"
                calf(y, 10) = "0"
                MessageBox.Show(calf(y, 2).Trim + "'s CCIA# is not valid--please fix or set to zero --you must enter 9 digits or the complete number.", "RFID Number Check", _
                        MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            RFIDcheck = temp
            RFIDcheck = checkRFIDlist(RFIDcheck)
            ' A tag not found in a loaded inventory is shown in red and focus returns to Enterbtn,
            ' but the tag stays stored.
            If RFIDcheck <> "OK" And RFIDList = True Then

                entrybox.ForeColor = Color.Red
                Enterbtn.Focus()
            End If
        Else
            ' With prefix 000 the entry is stored exactly as typed.
            Sortedcalf(tempnum, 4) = temp
        End If

        For t = 0 To found
            If foundcalf(t, 1) = Sortedcalf(tempnum, 1) Then foundcalf(t, 4) = temp
        Next t
        temp2 = Sortedcalf(tempnum, 1)

        ' The row is removed and reinserted so its text becomes key plus tag. Sorted is switched
        ' off so the new text does not move the row.
        Taglistbx.Items.RemoveAt(tempnum)

        If tempnum1 < 0 Then Exit Sub
        Taglistbx.Items.Insert(tempnum1, temp2 + temp)
        Taglistbx.Sorted = False

        If tempnum1 < found - 1 Then

            ' A following row shorter than 7 characters is taken as still lacking a tag, so
            ' selection and focus move there for the next entry.
            If Len(Taglistbx.Items(tempnum1 + 1)) < 7 Then
                Taglistbx.SelectedIndex = tempnum1 + 1
                entrybox.Focus()
                temp3 = temp
            End If
        End If
        ' temp3 keeps the stored tag as the base for Add1btn, Subtractbtn and Fillbtn, while temp
        ' is reset to what the entry box now shows.
        temp3 = temp
        temp = entrybox.Text

    End Sub

    ''' <summary>
    ''' Stores one more than the last tag in the current row: temp3 124000123456789 gives
    ''' 124000123456790. Val works in Double, which holds 15-digit tags exactly.
    ''' </summary>
    Private Sub Add1btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Add1btn.Click
        If Not IsNumeric(entrybox.Text.Trim) Then Exit Sub
        If tempnum < 0 Then Exit Sub
        deletenumber()
        entrybox.Text = Val(temp3) + 1
        ' Setting the box text raises entrybox_TextChanged, so temp is assigned again here to the
        ' plain increment.
        temp = Val(temp3) + 1

        textentry()
        start = tempnum - 1
    End Sub

    Private Sub Cliahpbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cliahpbtn.Click

        Taghelptx.Visible = True

    End Sub

    Private Sub Taghelptx_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Taghelptx.MouseClick
        Taghelptx.Visible = False
    End Sub

    ''' <summary>
    ''' Works like Add1btn but one lower. The box shows a trailing "+", while temp, which textentry
    ''' stores, holds the plain number.
    ''' </summary>
    Private Sub Subtractbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Subtractbtn.Click
        If Not IsNumeric(entrybox.Text.Trim) Then Exit Sub
        If tempnum < 0 Then Exit Sub
        deletenumber()
        entrybox.Text = Val(temp3) - 1 & "+"
        temp = Val(temp3) - 1

        textentry()

    End Sub

    Private Sub Fillbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fillbtn.Click

        '' start fromt he firts tag Clicked and enter one more than the one above and add the next one above clicked
        ''until you reach the last one clicked. To only fill a certain number
        Try

            ' A temp3 whose Val is 0 gives no tag to count up from.
            If Val(temp3) = 0 Then Exit Sub
            ending = tempnum
            If temp3 = "" Then

                Exit Sub
            End If
            fill = "on"

            ' Keeps the first fill row inside the list: with 10 rows and start 9, start becomes 8,
            ' so row 9 is filled.
            If start + 1 > Taglistbx.Items.Count - 1 Then
                start = Taglistbx.Items.Count - 2
            End If

            Taglistbx.SelectedIndex = start + 1

            ' The shared tempnum is the loop variable, so deletenumber and textentry act on the
            ' row being filled.
            For tempnum = start + 1 To ending

                Taglistbx.SelectedIndex = tempnum

                ' If characters 7 to 11 of the row read as a number above 1, the row is treated as
                ' already tagged and cleared first.
                If Val(Mid(Taglistbx.Text, 7, 5)) > 1 Then deletenumber()

                entrybox.Text = Val(temp3) + 1
                ' Each row gets the previous row's stored tag plus one: if row 4 holds
                ' 124000123456789, row 5 gets 124000123456790.
                temp3 = Sortedcalf(tempnum - 1, 4)
                temp = Val(temp3) + 1

                ' A result under 9 digits, such as 1 when the row above is empty, stops the fill
                ' at that row and reselects the first fill row.
                If Len(temp) < 9 And My.Settings.RDFnum <> "000" Then
                    Taglistbx.SelectedIndex = start + 1
                    fill = "off"
                    Exit Sub
                End If

                temp1 = Taglistbx.Text

                textentry()

            Next tempnum
            fill = "off"

            start = ending

        Catch ExceptionErr As Exception
            fill = "off"
            MessageBox.Show("click starting number then last calf to fill to and try again")
        End Try



    End Sub

    Private Sub Taglistbx_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Taglistbx.MouseDoubleClick
        deletenumber()

    End Sub

    ''' <summary>
    ''' Clears the selected calf's tag in foundcalf, Sortedcalf and the list row, then reselects the
    ''' row, so textentry can append to a bare key.
    ''' </summary>
    Private Sub deletenumber()

        If tempnum < 0 Then Exit Sub
        tempnum2 = tempnum
        For t = 0 To found
            If foundcalf(t, 1) = Sortedcalf(tempnum, 1) Then foundcalf(t, 4) = ""
        Next t

        Taglistbx.Items.RemoveAt(tempnum)



        Taglistbx.Items.Insert(tempnum2, Sortedcalf(tempnum2, 1))
        Sortedcalf(tempnum2, 4) = ""


        Taglistbx.SelectedIndex = tempnum2

    End Sub

    Private Sub Exittagsbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Exittagsbtn.Click

        Entertgsgbx.Visible = False

    End Sub

    Private Sub checkccias_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkccias.Click

        ' The array has one spare slot; only indexes 0 to Count - 1 are filled.
        Dim tags(Taglistbx.Items.Count) As String
        For x = 0 To Taglistbx.Items.Count - 1
            tags(x) = Sortedcalf(x, 4)
        Next x


        ' Each tag is counted against every row as stored text. The first tag seen more than once
        ' selects its row and names its own calf and the last calf using it. Tags whose Val is 0,
        ' such as blank or "0", are never counted.
        For x = 0 To Taglistbx.Items.Count - 1
            count = 0
            For t = 0 To Taglistbx.Items.Count - 1
                If tags(x) = Sortedcalf(t, 4) And Val(tags(x).Trim) <> 0 Then
                    count = count + 1
                    z = t
                End If
            Next
            If count > 1 Then
                Taglistbx.SelectedIndex = x
                MessageBox.Show(tags(x) + " has been used " + CStr(count) + " times--Please correct and try again. " + Sortedcalf(x, 2) + Sortedcalf(z, 2))
                Exit Sub
            End If
        Next x
        MessageBox.Show("You have no duplicate numbers -- OK")
        Dim tagstocheck As String = ""
        Dim temp4 As String = ""
        If My.Settings.RDFnum <> "000" Then
            For x = 0 To Taglistbx.Items.Count - 1
                tagstocheck = Sortedcalf(x, 4).Trim
                ' Single-character entries such as "0" are left alone.
                If Len(Sortedcalf(x, 4).Trim) > 1 Then
                    If tagstocheck <> "" And Len(tagstocheck) > 9 And Len(tagstocheck) <> 15 Then
                        ' Only the last 9 digits are kept; 15-digit tags stay as they are.
                        tagstocheck = Mid(tagstocheck, Len(tagstocheck) - 8, 9)
                    End If
                    ' Example with prefix 840: 000123456789 is cut to 123456789 and stored as
                    ' 840000123456789, while 12345 fits no case and is listed as invalid.
                    If Len(tagstocheck) = 9 Then

                        Sortedcalf(x, 4) = My.Settings.RDFnum + "000" + tagstocheck
                    ElseIf Len(tagstocheck) <> 15 Then
                        temp4 = temp4 + Sortedcalf(x, 4).Trim + ", "

                    End If
                End If
            Next
            ' The odd-tag report is built even when invalid tags were found.
            checkoddtags()
            If temp4 <> "" Then

                MessageBox.Show(temp4 + "these RFID#s are not valid--Please Correct", "RFID Number Check", MessageBoxButtons.OK, MessageBoxIcon.Information)

                Exit Sub
            End If
            MessageBox.Show("All RFID numbers values are acceptable -- Please ensure they are assigned to your account")
        Else
            MessageBox.Show("Note these are not RFID#s and cannot be checked for values")
        End If

    End Sub

    Private Sub checkoddtags()

        Dim odd As Integer
        Dim show As Boolean

        ' Nothing is checked while Foundlist is empty; both result boxes are cleared before the
        ' report is rebuilt.
        If Foundlist.Items.Count = 0 Then Exit Sub
        testbox.Clear()
        Testbox2.Clear()


        Dim str As String
        Dim numb As Long
        Dim oldtags As New ArrayList
        Dim newtags As New ArrayList

        numb = 0
        odd = 0
        Dim typeoftag As Integer = 25

        Dim tagtohigher() As String = New String(4) {}

        Dim counter As Integer
        Dim show1 As Boolean
        Dim show2 As Boolean

        Try

            testbox.AppendText("   Tags to check" + vbNewLine + " ")
            ' With the tag panel hidden, tags come from foundcalf column 6, one per Foundlist
            ' item; otherwise they are cut from the list rows.
            If Entertgsgbx.Visible = False Then
                ''load tags from found calves
                For x = 0 To Foundlist.Items.Count - 1
                    oldtags.Add(foundcalf(x, 6))
                Next x
                counter = oldtags.Count - 1
            Else
                x = Len(Taglistbx.Items(1))
                For x = 0 To Taglistbx.Items.Count - 1
                    temp = Taglistbx.Items(x).ToString

                    If temp.Length > 16 Then
                        ' Starting at Len - 14 takes the last 15 characters as the tag, and the
                        ' calf text is what precedes the last 16. Entries read "tag,calf", so
                        ' after sorting both lists share one order when every row contributes.
                        temp1 = Mid(temp, Len(temp) - 14, 16)
                        oldtags.Add(temp1)
                        temp = Mid(temp, 1, Len(temp) - 16).Trim
                        newtags.Add(temp1 + "," + temp)
                        temp = newtags(0).ToString
                    End If
                Next x
                counter = oldtags.Count - 1

            End If
            ' After sorting, consecutive tags sit side by side, so each tag is compared only with
            ' its neighbours.
            oldtags.Sort()
            newtags.Sort()
            x = 0
            ' With fewer than two tags, oldtags(1) does not exist and the Catch below runs. The
            ' first tag compares characters 13 to 16: for 124000123456789 that gives 789, so the
            ' next tag must give 790.
            If CInt(Mid(oldtags(x), 13, 4)) <> CInt(Mid(oldtags(x + 1), 13, 4)) - 1 Then
                ''starting number of box or bag
                If newtags.Count = oldtags.Count Then
                    tagtohigher = Split(newtags(x).ToString, ",")
                    testbox.AppendText(tagtohigher(1) + " / ")
                End If
                testbox.AppendText(oldtags(x).ToString + " has no Tags immediately higher or lower" + vbNewLine + " ")
            End If
            show = True
            show1 = True
            ' The first 12 characters (124000123456 in the example) mark a batch; a first tag
            ' whose batch differs from the next one is reported as having no mates.
            If Mid(oldtags(x), 1, 12) <> Mid(oldtags(x + 1), 1, 12) Then
                ''starting number of box or bag
                If newtags.Count = oldtags.Count Then
                    tagtohigher = Split(newtags(x).ToString, ",")
                    testbox.AppendText(tagtohigher(1) + " / ")
                End If
                show = False
                show1 = False
            End If

            If x > 0 Then
                show1 = True
                If Mid(oldtags(x), 1, 12) <> Mid(oldtags(x + 1), 1, 12) Then
                    ''last number of bag check the one before it    
                    temp = Mid(oldtags(x), 1, 12)
                    temp = Mid(oldtags(x + 1), 1, 12)
                    If newtags.Count = oldtags.Count Then
                        tagtohigher = Split(newtags(x).ToString, ",")
                        testbox.AppendText(tagtohigher(1) + " / ")
                    End If
                    show1 = False
                End If
            End If

            If show = False And show1 = False Then
                testbox.AppendText(CStr(oldtags(x)) + "  has no mates from it's bag/box of tags" + vbNewLine + " ")
            End If

            ' Middle tags compare characters 10 to 15 (456789 in the example) with both neighbours
            ' and are reported only when neither is exactly one away. The last tag is compared
            ' only with the one before it.
            For x = 1 To counter
                If x < counter Then
                    If CInt(Mid(oldtags(x), 10, 6)) <> CInt(Mid(oldtags(x - 1), 10, 6)) + 1 And CInt(Mid(oldtags(x), 10, 6)) <> CInt(Mid(oldtags(x + 1), 10, 6)) - 1 Then
                        If newtags.Count = oldtags.Count Then
                            tagtohigher = Split(newtags(x).ToString, ",")
                            testbox.AppendText(tagtohigher(1) + " / ")
                        End If
                        testbox.AppendText(oldtags(x).ToString + " has no Tags immediately higher or lower" + vbNewLine + " ")
                    End If
                ElseIf CInt(Mid(oldtags(x), 10, 6)) <> CInt(Mid(oldtags(x - 1), 10, 6)) + 1 Then
                    ''number of calves will not be less than counter

                    If newtags.Count = oldtags.Count Then
                        tagtohigher = Split(newtags(x).ToString, ",")
                        testbox.AppendText(tagtohigher(1) + " / ")
                    End If
                    testbox.AppendText(oldtags(x).ToString + " has no Tags immediately higher or lower" + vbNewLine + " ")

                End If
            Next x
            ' Every tag is also checked against the inventory, with the same "OK" rule as
            ' textentry.
            For x = 0 To counter
                If x <= counter Then
                    RFIDcheck = oldtags(x).ToString
                    RFIDcheck = checkRFIDlist(RFIDcheck)
                    If RFIDcheck <> "OK" And RFIDList = True Then
                        testbox.AppendText(oldtags(x).ToString + " not in RFID inventory" + vbNewLine + " ")
                    End If
                End If

            Next x
            temp = testbox.Text
            ' If only the heading remains, nothing was reported, so an all-clear message replaces
            ' it.
            If testbox.Text.Trim = "Tags to check" Then testbox.Text = " All tags seem OK--proceed with 'Create  .CSV file' "
            Testbox2.Text = testbox.Text
            testbox.Visible = True
            Testbox2.Visible = True

            If testbox.Font.Size < 12 Then
                testbox.Font = New Font("Microsoft Sans Serif", 9, FontStyle.Bold)
                Testbox2.Font = New Font("Microsoft Sans Serif", 9, FontStyle.Bold)
            End If
            ' Height grows with the line count: 5 lines at size 9 give 5 * 27 = 135 pixels.
            x = testbox.Lines.Length * CInt((testbox.Font.Size * 3))
            testbox.Width = 400 * ratio
            testbox.Height = x
            Testbox2.Width = 400 * ratio
            Testbox2.Height = x
            testbox.BringToFront()
            Testbox2.BringToFront()

        Catch ex As Exception
            If typeoftag <> 20 And typeoftag <> 25 And typeoftag <> 100 Then
                MessageBox.Show("Numbers only 20, 25 or 100 ---click check tags again " + ex.Message)
                Exit Sub
            Else
                MessageBox.Show("Can't check for odd numbers inform Dale of the error " + ex.Message)
                Exit Sub
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the inventory from RFID.kd in Custdir. The text is split on commas, quotes are
    ''' trimmed from each entry, and blank or repeated entries are skipped. RFIDList becomes True
    ''' once an entry loads; a missing or empty file leaves it as it was.
    ''' </summary>
    Private Sub loadrfidlist()
        rfidlstbx.Items.Clear()
        temp = ""
        If My.Computer.FileSystem.FileExists(Custdir + "\RFID.kd") = True Then
            temp = My.Computer.FileSystem.ReadAllText(Custdir + "\RFID.kd")
            temp = temp.Trim(Chr(34))
            FileClose()
            Dim tempar() As String = Split(temp, ",")
            For z = 0 To tempar.Length - 1
                tempar(z) = tempar(z).Trim(Chr(34))
                If tempar(z).Trim(Chr(34)) <> "" And rfidlstbx.Items.Contains(tempar(z)) = False Then
                    rfidlstbx.Items.Add(tempar(z).Trim(Chr(34)))
                End If
            Next z
        End If
        If rfidlstbx.Items.Count > 0 Then
            RFIDList = True
        End If

    End Sub

End Class
