' Reads one herd's binary calf file, keeps the calves whose year field equals yr, and lets the
' user review each calf's stored value before a dated CSV is written. The file name depends on the
' BIX flag. Get tags checks the year and may keep the earlier list, then calls gettagsandfilenums,
' which fills foundcalf and Foundlist and counts repeated names in D. Only when there are no
' repeats do Sorttags or SortbyDate copy rows into Sortedcalf in display order and fill Taglistbx.
' Most state sits in shared form fields such as temp, yr, t, file1 and BIX. checkbixsbreed
' separately splits temp on "X" and matches each side against a breed list to fill Breed(0) and
' Breed(1).
Partial Public Class CLIA
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills Breed(0) and Breed(1) from the shared temp string, read as two sides joined by "X".
    ''' Each side is compared to the BixsBreed list without regard to case. A list entry that
    ''' contains the side, or that the side contains, is taken at once. Otherwise the entry with the
    ''' most of the side's letters found in order wins, if that count is over 75% of the side's
    ''' length.
    ''' </summary>
    Private Sub checkbixsbreed()
        'Loop through all Bixs Breeds looking for largest sequentual match
        Static newbreedlist As New System.Collections.Generic.List(Of String)
        Breed(0) = ""
        Breed(1) = ""
        If newbreedlist.Count = 0 Then
            tempnum = My.Resources.Bixscolor.Length
            Dim Bixslist(tempnum) As String
            temp1 = My.Resources.BixsBreed
            Dim tempar(tempnum) As String
            tempar = Split(temp1, ",")
            For x = 0 To tempar.Length - 1
                newbreedlist.Add(tempar(x))
            Next
        End If
        Dim matchsequence As Int32 = 0
        Dim lastposition As Int32 = 0
        Dim countmatch As Int32 = 0
        Dim matchnum As Int32 = 0
        Dim searchchar As String
        Dim chk(1) As String
        ' With no "X" there is only one element, so only the first side is processed.
        chk = Split(temp, "X")
        For b = 0 To chk.Length - 1 ' step through both breed sides 
            ' The implicit conversion rounds: a 4-letter side gives 3 and a 7-letter side gives
            ' 5.25, so 5. A partial match needs strictly more letters than this.
            Dim partlen As UInt32 = Len(chk(b)) * 0.75
            matchnum = 0
            ' An empty side leaves before the defaults below are applied, so an empty temp leaves
            ' Breed(0) empty rather than "Comercial".
            If chk(b) = "" Then Exit Sub
            For y = 0 To newbreedlist.Count - 1
                If newbreedlist(y).ToUpper.Contains(chk(b).ToUpper) Then ' check for direct match
                    Breed(b) = newbreedlist(y)
                    GoTo nextside
                End If
                If chk(b).ToUpper.Contains(newbreedlist(y).ToUpper) Then ' check for 1/2 word match
                    Breed(b) = newbreedlist(y)
                    GoTo nextside
                End If
                ' Example: side "Angs" against "Angus" fails both containment tests. A, N, G and S
                ' are found at positions 1, 2, 3 and 5, each after the last, so countmatch is 4,
                ' above the threshold of 3.
                countmatch = 0
                lastposition = 0
                For x = 0 To Len(chk(b)) - 1
                    searchchar = Mid(chk(b), x + 1, 1)
                    ' InStr gives only the first occurrence and returns 0 when the letter is
                    ' absent, so a repeated letter in the side can't match a later copy in the
                    ' entry.
                    matchsequence = InStr(1, newbreedlist(y), searchchar, CompareMethod.Text)
                    If matchsequence > lastposition And matchsequence > 0 Then
                        countmatch += 1
                        lastposition = matchsequence
                    End If
                Next
                ' Must strictly beat the best so far, so on a tie the earlier list entry stays.
                If countmatch > partlen And matchnum < countmatch Then
                    Breed(b) = newbreedlist(y)
                    matchnum = countmatch
                End If
            Next
nextside:
            ' Only the first side gets a default; an unmatched second side stays empty.
            If b = 0 And Breed(b) = "" Then Breed(b) = "Comercial"
            ' Contains is case-sensitive here and reduces any entry containing these exact
            ' substrings to the plain breed name.
            If Breed(b).Contains("Angus") Then Breed(b) = "Angus"
            If Breed(b).Contains("Heref") Then Breed(b) = "Hereford"
        Next
    End Sub
    ''' <summary>
    ''' Builds a dated file name and lets the user pick a folder. It asks about overwriting, then
    ''' runs the writer for the current mode and switches the form to its finished state with a
    ''' website link.
    ''' </summary>
    Private Sub makefilebtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles makefilebtn.Click

        Dim filenameGE As String = ""
        Dim CUST, fileext As String
        ' The last name is asked for once and saved, so later runs reuse it.
        If My.Settings.custlname = "" Then
            My.Settings.custlname = InputBox("Enter your Last Name", "Last Name")
            My.Settings.Save()
        End If
        ' Mid is 1-based and accepts short strings: "Smith" gives "Smi" and "Li" stays "Li".
        CUST = Mid(My.Settings.custlname, 1, 3)
        fileext = "HB" & Mid(herdslbl.Text, 1, 5) & "_"
        Dim today As Date = Date.Now
        Dim mydate As Date = today.Date
        If BIX Then
            ' Mid(yr, 3, 4) takes the two-digit year, so 2023 gives "23". Month and day are not
            ' zero-padded, so 5 March gives "_3_5".
            filenameGE = "CBA-BIXS-Birth Date - Calf-" & My.Settings.custlname & "_" & Mid(yr, 3, 4) & "_" & mydate.Month & "_" & mydate.Day & ".csv"
            MessageBox.Show("Your file name is [" & filenameGE & "] ")
        Else
            ' Without BIX the routine stops unless an account number is set; the text "no account
            ' number" counts as blank.
            If account = "" Or account = "no account number" Then
                MessageBox.Show("Sorry your file cannot be formed untill you enter your CCIA Account Number--Try Again")
                Exit Sub
            Else
                temp = CUST & "_" & fileext & "_" & Mid(yr, 3, 4) & "_" & mydate.Month & "_" & mydate.Day & ".csv"
                MessageBox.Show("Your file name is [" & "Birthdate_" & temp & "]")
                filenameGE = "Birthdate_" & Mid(yr, 3, 4) & "_" & temp
            End If
        End If
        Dim OutpathFile As New SaveFileDialog

        ' The dialog's own overwrite prompt is off; the overwrite question is asked below with a
        ' message box.
        OutpathFile.OverwritePrompt = False
        OutpathFile.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        OutpathFile.DefaultExt = ".csv"
        OutpathFile.FileName = filenameGE
        file1 = OutpathFile.FileName
        If OutpathFile.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            file1 = OutpathFile.FileName
            ' If the user renamed the file, only the chosen folder is kept and the generated name
            ' is added to it. This branch does not ask about overwriting.
            If Not OutpathFile.FileName.Contains(filenameGE) Then
                file1 = ""
                Dim theArray(12) As String
                theArray = Split(OutpathFile.FileName, IO.Path.DirectorySeparatorChar)
                Dim ending = theArray.Length
                For x = 0 To ending - 2
                    file1 = file1 + theArray(x) + "\"
                Next
                file1 = file1 + "\" + filenameGE
            ElseIf My.Computer.FileSystem.FileExists(file1) Then
                tempnum = (MessageBox.Show("Overwrite current file of same name?", "File exists", MessageBoxButtons.YesNo, MessageBoxIcon.None, MessageBoxDefaultButton.Button1))
                If tempnum = DialogResult.No Then
                    Exit Sub
                End If
            End If
        Else
            Exit Sub
        End If
        If file1 = "" Then
            Exit Sub
        ElseIf file1 = "2" Then
            Exit Sub
        End If
        ' The chosen path is left in file1 before the writer for this mode runs.
        If BIX = False Then
            createcsvfile()
        Else
            bixcreatcsvfile()
        End If
        cliahelpbtn.Visible = True
        makefilebtn.Text = "Done"
        makefilebtn.Width = 150 * ratioW
        If BIX = False Then
            WebSiteLabel.Text = "Go to CCIA website"
        Else
            ' In BIX mode the help button is hidden again and the link text names BIX-2.
            cliahelpbtn.Visible = False
            WebSiteLabel.Text = "Go to BIX-2 website"
        End If
        WebSiteLabel.Visible = True
        playclick()
    End Sub
    Private Sub cliahelpbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cliahelpbtn.Click
        cliahelptxt.Visible = True
        cliahelptxt.BringToFront()
        WebSiteLabel.Visible = True
    End Sub
    Private Sub WebSiteLabel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles WebSiteLabel.LinkClicked

        ' Both addresses are user settings, which can be changed by double-clicking the link.
        If BIX = False Then
            temp = My.Settings.CLIAweb
            System.Diagnostics.Process.Start(temp)
        End If
        If BIX = True Then
            temp = My.Settings.Bix2
            System.Diagnostics.Process.Start(temp)
        End If
    End Sub
    Private Sub WebSiteLabel_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles WebSiteLabel.MouseDoubleClick
        If BIX = False Then
            ' A cancelled or empty answer keeps the stored address, but the settings are saved
            ' either way.
            temp = InputBox("If Website Address has Changed--type in new address", "Change CLIA link", "http://www.clia.livestockid.ca")
            If temp <> "" Then My.Settings.CLIAweb = temp
            My.Settings.Save()
        Else
            temp = InputBox("If Website Address has Changed--type in new address", "Change BIX-2 link", "http://bixs.cattle.ca/")
            If temp <> "" Then My.Settings.Bix2 = temp
            My.Settings.Save()
        End If
    End Sub
    ''' <summary>
    ''' Hides the help text, then copies the website box's text to the clipboard by focusing it,
    ''' selecting all and calling Copy.
    ''' </summary>
    Private Sub cliahelptxt_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cliahelptxt.MouseClick
        cliahelptxt.Visible = False
        websitetxbx.Focus()
        websitetxbx.SelectAll()
        websitetxbx.Copy()

        MessageBox.Show(websitetxbx.Text & "  has been copied to your clipboard to paste into browser line")
    End Sub
    Private Sub CLIAexitbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CLIAexitbtn.Click
        Formfilegbx.Visible = False
    End Sub
    ''' <summary>
    ''' Clearing the box disables Get tags until a new year is typed.
    ''' </summary>
    Private Sub TagYearbox_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TagYearbox.MouseClick
        TagYearbox.Text = Nothing
        Gettagsbtn.Enabled = False
        TagYearbox.ForeColor = Color.MidnightBlue
        TagYearbox.BackColor = Color.WhiteSmoke
    End Sub
    ''' <summary>
    ''' If storing the text in yr throws, the catch runs before Gettagsbtn is re-enabled, so the
    ''' button stays off. Empty text and the "Year" placeholder are passed over without a message.
    ''' </summary>
    Private Sub TagYearbox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TagYearbox.TextChanged
        Try
            yr = TagYearbox.Text
            Gettagsbtn.Enabled = True
        Catch ex As Exception
            If TagYearbox.Text = "" Or TagYearbox.Text = "Year" Then Exit Sub
            MessageBox.Show("Numbers only")
        End Try
        Me.AcceptButton = Gettagsbtn
    End Sub
    Private Sub Gettagsbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Gettagsbtn.Click
        Dim temp() As String
        ' The herd's calf file must exist under Custdir before any list is cleared or read.
        If My.Computer.FileSystem.FileExists(Custdir & "\HerdFiles\HBcalffile.kd") = False Then
            MessageBox.Show("Cannot find Calffiles --either Directory not set or Herdfiles not created yet--See {Tools}")
            Exit Sub
        End If
        ' Only years from 1980 through 2100 inclusive are accepted.
        If yr < 1980 Or yr > 2100 Then
            MessageBox.Show("Enter a four digit number for Year Calves born", "Year required")
            Exit Sub
        End If
        ' When Herdmatch is "ok" the user may keep the current list and append this herd's calves.
        ' The default answer is No, which clears the list as the other branch does.
        If Herdmatch = "ok" Then
            tempnum = (MessageBox.Show("add this herds calves to list?", "Add to list?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2))
            If tempnum = DialogResult.Yes Then addtolist = "yes"
            If tempnum = DialogResult.No Then
                Foundlist.Items.Clear()
                txtDocument.Text = Nothing
                Printtemp = Nothing
                ' addtolist tells gettagsandfilenums whether to reset its arrays and the row
                ' counter t.
                addtolist = "no"
            End If
        Else
            Foundlist.Items.Clear()
            txtDocument.Text = Nothing
            Printtemp = Nothing
            addtolist = "no"
        End If
        duplicatelst.Items.Clear()
        gettagsandfilenums()
        ' Any repeated name found by gettagsandfilenums stops the process before sorting.
        If D > 0 Then
            For x = 1 To 700
                Beep()
            Next
            duplicatelst.Visible = True
            duplicatelst.BringToFront()
            ReDim temp(D)
            ' The duplicate string ends with a comma, so Split gives D names plus an empty last
            ' element, which the loop skips.
            temp = Split(duplicate, ",")
            For x = 0 To D - 1
                duplicatelst.Items.Add(temp(x))
            Next
            MessageBox.Show("Can't continue..Have found calves with the same tag# If you have your tagging system set right, then search the tags in the list, fix and try again.")
            ClIAPgsbar.Visible = False
        Else
            If sortoption = "Tag" Then Sorttags()
            If sortoption = "Date" Then SortbyDate()
            If Not Taglistbx.Items.Count = 0 Then
                SaveFiles.Enabled = True
                ClearListbtn.Enabled = True
                Add1btn.Enabled = True
                Subtractbtn.Enabled = True
                Fillbtn.Enabled = True
                Enterbtn.Enabled = True
            End If
            Me.AcceptButton = Enterbtn
        End If
    End Sub
    ''' <summary>
    ''' Reads every herd record in the binary calf file and fills foundcalf with the calves born in
    ''' yr. Each display name goes into Foundlist, and repeated names are gathered in duplicate and
    ''' counted in D.
    ''' </summary>
    Private Sub gettagsandfilenums()
        duplicate = ""
        D = 0
        Try
            ClIAPgsbar.Visible = True
            ClIAPgsbar.Value = 0
            ClIAPgsbar.Maximum = My.Settings.Herdsize + 2
            calffilenum = FreeFile()
            FileOpen(calffilenum, Custdir & "\HerdFiles\HBcalffile.kd", OpenMode.Binary)
            ' When appending, t keeps its old value so new rows follow the existing ones, and
            ' names already in Foundlist count as repeats.
            If addtolist = "no" Then
                For t = 0 To My.Settings.Herdsize
                    tempcalf(t) = ""
                    For x = 0 To 23
                        foundcalf(t, x) = ""
                    Next
                Next
                t = 0
            End If
            ' Each record spans 14 slots of 510 bytes, 7140 bytes in all. calf is wiped first so
            ' no field carries over from the previous record.
            For tempnum = 0 To My.Settings.Herdsize
                For y = 0 To 13
                    For x = 0 To 24
                        calf(y, x) = ""
                    Next
                Next
                ' out is reset for each record, so a "#" marker ends only that record's remaining
                ' slots.
                out = "no"
                ClIAPgsbar.Value = tempnum
                ' Example: record 2, slot 3 gives startline 14280, so the first field is at 14280
                ' + 1530 + 0 + 1 = 15811; FileGet positions are 1-based.
                startline = tempnum * (510 * 14)
                For y = 0 To 13
                    count = 0
                    check = 0
                    temp1 = "searching"
                    here = 0
                    puthere = 0
                    ' The ten fields of a slot are read back to back, each cf(x) bytes wide, and
                    ' count adds up the offset within the slot.
                    For x = 1 To 10
                        temp = New String(" ", cf(x))
                        line = startline + (y * 510) + count + 1
                        FileGet(calffilenum, temp, line, False)
                        temp = temp.Trim
                        If x = 2 Then calfname = temp
                        If temp = "#" Then
                            out = "yes"
                            Exit For
                        End If
                        ' here records the position of a field equal to the year. Once it is set,
                        ' puthere takes the position of field 10, which ends up in foundcalf(t,
                        ' 3).
                        If temp = CStr(yr) Then here = line
                        If Not here = 0 Then
                            If x = 10 Then puthere = line
                        End If
                        count += cf(x)
                        calf(y, x) = temp
                    Next
                    ' A calf qualifies when field 1 equals yr and field 2 is neither blank nor
                    ' "0".
                    If yr = Val(calf(y, 1)) And Not calf(y, 2).Trim = "" And Not calf(y, 2) = "0" Then check += 1
                    If check >= 1 Then
                        tg = tempnum
                        calfname = calf(y, 2)
                        temp2 = New String(" ", 4 - Len(Str(t))) & Str(t)

                        ' A one-digit name gets a leading zero, so "7" becomes "07", and is then
                        ' padded with spaces to width cf(2).
                        If Val(calf(y, 2)) > 0 And Val(calf(y, 2)) < 10 And Len(calf(y, 2)) < 2 Then calf(y, 2) = "0" & calf(y, 2)
                        calf(y, 2) = calf(y, 2) & New String(" ", cf(2) - Len(calf(y, 2)))
                        check = 0
                        temp1 = "found"
                    End If
                    ' Row layout: 0 is field 4, the day and month that SortbyDate joins with yr. 1
                    ' is the display name, prefixed by field 3's first character when namesequence
                    ' is "double". 2 is the padded name, 3 the file position of field 10, 4 field
                    ' 10's value and 5 Custdir.
                    If temp1 = "found" Then
                        foundcalf(t, 0) = calf(y, 4)
                        temp2 = Mid(calf(y, 3), 1, 1)
                        If namesequence = "double" Then
                            foundcalf(t, 1) = temp2 & calf(y, 2)
                        Else
                            foundcalf(t, 1) = calf(y, 2)
                        End If
                        foundcalf(t, 2) = calf(y, 2)
                        foundcalf(t, 3) = puthere
                        foundcalf(t, 4) = calf(y, 10)
                        foundcalf(t, 5) = Custdir
                        ' A repeated name does not advance t, so the next calf found overwrites
                        ' this row.
                        If Not Foundlist.Items.Contains(foundcalf(t, 1)) Then
                            Foundlist.Items.Add(foundcalf(t, 1))
                            ' Values below 10, including text that Val reads as 0, are not shown
                            ' in the list entry.
                            If Val(calf(y, 10)) < 10 Then foundcalf(t, 4) = ""
                            t += 1
                        Else
                            duplicate = duplicate & foundcalf(t, 1) & ","
                            D += 1
                        End If
                    End If
                    If out = "yes" Then
                        Exit For
                    End If
                Next
            Next
            ' FileClose with no arguments closes every file opened with FileOpen.
            FileClose()
            If Foundlist.Items.Count > 0 Then
                If Foundlist.Items.Count > 0 Then
                    lastload = Herdlist.SelectedIndex
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("error loading calves --action aborted-- " & ex.Message)
            FileClose()
        End Try
    End Sub
    ''' <summary>
    ''' Lists the calves in name order. Foundlist's own sort orders the names as text, so "10" comes
    ''' before "9". Each sorted name is found in foundcalf and its six columns are copied into
    ''' Sortedcalf at the index Taglistbx uses.
    ''' </summary>
    Private Sub Sorttags()
        found = Foundlist.Items.Count - 1
        Taglistbx.Items.Clear()
        Taglistbx.Enabled = True
        Printtemp = Nothing
        method = "AB"
        Foundlist.Sorted = True
        temp = ""
        For t = 0 To found
            For x = 0 To found
                ' Names in foundcalf are unique, since gettagsandfilenums never keeps a repeated
                ' name as a row.
                If CStr(Foundlist.Items(t)) = foundcalf(x, 1) Then
                    For z = 0 To 5
                        Sortedcalf(t, z) = foundcalf(x, z)
                    Next
                    ' When ClearListbtn sets clearlist, the stored value is wiped in both arrays,
                    ' so the list shows bare names.
                    If clearlist = "Yes" Then
                        Sortedcalf(t, 4) = ""
                        foundcalf(x, 4) = ""
                    End If
                    Taglistbx.Items.Add(Sortedcalf(t, 1) & Sortedcalf(t, 4))
                End If
            Next
        Next
        ClIAPgsbar.Visible = False
        If Taglistbx.Items.Count = 0 Then
            MessageBox.Show("No calves on file for " & yr)
            Taglistbx.Enabled = False
        Else
            tempnum = 0
            Taglistbx.SelectedIndex = 0
            ' In date mode the name order is replaced at once by SortbyDate.
            If sortoption = "Date" Then SortbyDate()
            Headcountlbl.Text = Taglistbx.Items.Count
        End If
    End Sub
    ''' <summary>
    ''' Orders the calves by birth date within yr. Each date becomes a three-digit day-of-year key
    ''' placed before the name, so the text sort of Sortdatelst is also by date.
    ''' </summary>
    Private Sub SortbyDate()
        Dim thedate As Date
        Dim temp2 As String
        Dim sortddymy(2) As String

        found = Foundlist.Items.Count - 1
        Taglistbx.Items.Clear()
        Taglistbx.Enabled = True
        Taglistbx.Sorted = False
        Sortdatelst.Enabled = True
        Sortdatelst.Items.Clear()
        'extract DOB into list plus tag#
        For t = 0 To found
            If Not foundcalf(t, 0) = Nothing Then
                ' The stored day and month are joined with yr and converted to a Date using the
                ' current culture's date format.
                thedate = foundcalf(t, 0) & "/" & yr
            End If
            temp2 = thedate.DayOfYear
            ' Padding to three digits keeps the text sort in numeric order: 9 January becomes
            ' "009" and sorts before "105" for 15 April.
            If Len(temp2) < 2 Then temp2 = "0" & temp2
            If Len(temp2) < 3 Then temp2 = "0" & temp2
            Sortdatelst.Items.Add(temp2 & "@" & foundcalf(t, 1))
        Next
        'sort list by date
        Sortdatelst.Sorted = True
        For t = 0 To found
            temp = Sortdatelst.Items(t)
            ' Element 1 is the display name, which is matched back to its foundcalf row.
            sortddymy = Split(temp, "@")
            For x = 0 To found
                If sortddymy(1) = foundcalf(x, 1) Then
                    For z = 0 To 5
                        Sortedcalf(t, z) = foundcalf(x, z)
                    Next
                    ' Unlike Sorttags, only the displayed copy is cleared here.
                    If clearlist = "Yes" Then
                        Sortedcalf(t, 4) = Nothing
                    End If
                    Taglistbx.Items.Add(Sortedcalf(t, 1) & Sortedcalf(t, 4))
                    Exit For
                End If
            Next
        Next
        ClIAPgsbar.Visible = False
        If Taglistbx.Items.Count > 0 Then Taglistbx.SelectedIndex = 0
        Headcountlbl.Text = Taglistbx.Items.Count
    End Sub
    ''' <summary>
    ''' clearlist is on only for this one sort, so later sorts keep the values.
    ''' </summary>
    Private Sub ClearListbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearListbtn.Click
        clearlist = "Yes"
        Sorttags()
        clearlist = "No"
    End Sub
    Private Sub entrybox_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles entrybox.MouseClick
        Me.AcceptButton = Enterbtn
    End Sub
    ''' <summary>
    ''' Copies the selected row into the entry area and shows the calf name beside entrybox. When
    ''' the row has a stored value, it loads that value, keeps it in temp3 and keeps the index in
    ''' start.
    ''' </summary>
    Private Sub Taglistbx_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Taglistbx.SelectedIndexChanged

        ' While fill is "on", this handler does nothing.
        If fill = "on" Then Exit Sub
        If Taglistbx.SelectedIndex > Taglistbx.Items.Count - 1 Then Taglistbx.SelectedIndex = Taglistbx.Items.Count - 1
        tempnum = Taglistbx.SelectedIndex
        temp1 = Taglistbx.Text
        ' SelectedIndex is -1 when nothing is selected.
        If tempnum < 0 Then Exit Sub
        Calfnamelbl.Text = Sortedcalf(tempnum, 1)
        Calfnamelbl.ForeColor = Color.Blue
        Calfnamelbl.Top = entrybox.Top
        entrybox.Focus()
        ' For strings, Nothing and "" compare equal, so this is true only for a non-empty value.
        ' An empty value leaves entrybox with its previous text.
        If Not Sortedcalf(tempnum, 4) = "" Or Not Sortedcalf(tempnum, 4) = Nothing Then
            temp3 = Sortedcalf(tempnum, 4)
            start = tempnum
            entrybox.Text = Sortedcalf(tempnum, 4)
        End If
    End Sub
    Private Sub entrybox_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles entrybox.MouseDoubleClick
        entrybox.Text = Nothing
    End Sub
End Class
