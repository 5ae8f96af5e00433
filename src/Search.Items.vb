' Builds the search criteria for a calf or cow search and starts that search. Choosing a herd sets
' Custdir. It then rereads the herd size and the sixteen category lists from fixed-width files
' under Custdir, and fills the Catlist rows 1 to 20. Picking a calf or cow search clears the
' shared criteria arrays and shows the matching category list. Each category then takes either
' typed text or a pick from Itemslst, and each choice is stored in Searchitemlst as
' "VALUE_CATEGORY". Handlers share tempnum, temp, temp1, YY, findcalf and findcow, so a category
' must be chosen before a value is added.
Imports System.IO
Imports VB = Microsoft.VisualBasic 'has substring functions
Partial Public Class Search
    Inherits System.Windows.Forms.Form

    Private Sub Herdslst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Herdslst.SelectedIndexChanged
        ' Index 0 puts the first herd directly under the user directory, while indexes 1 to 3 go
        ' under a Herdbook subfolder; any other index leaves Locat as it was.
        If Herdslst.SelectedIndex = 0 Then Locat = "\" & My.Settings.Herdone : Herdslbl.Text = My.Settings.Herdone
        If Herdslst.SelectedIndex = 1 Then Locat = "\Herdbook\" & My.Settings.Herdtwo : Herdslbl.Text = My.Settings.Herdtwo
        If Herdslst.SelectedIndex = 2 Then Locat = "\Herdbook\" & My.Settings.Herdthree : Herdslbl.Text = My.Settings.Herdthree
        If Herdslst.SelectedIndex = 3 Then Locat = "\Herdbook\" & My.Settings.Herdfour : Herdslbl.Text = My.Settings.Herdfour
        Herdslst.Visible = False
        Me.Cursor = Cursors.WaitCursor
        ' Custdir must be set before the loaders below, because getherdsz and getlists build every
        ' file path from it.
        Custdir = My.Settings.UserDir & Locat
        Herdslbl.Visible = True
        ' getherdsz runs before loadherd so that any resizing of the shared arrays is done before
        ' loadherd runs; getlists then rereads the category lists for the new Custdir.
        Call getherdsz()
        loadherd()
        getlists()
        getusername()
        Me.Cursor = Cursors.Arrow
        Foundlist.Visible = False
        Foundlist.Items.Clear()
    End Sub
    ''' <summary>
    ''' Reads three space-padded 10-character fields from FileSize.kd. When the third is larger than
    ''' the saved Herdsize, it saves the third as Herdsize and the first as Numhead, then resizes
    ''' the shared arrays. A missing file changes nothing.
    ''' </summary>
    Private Sub getherdsz()
        Dim temp1(4) As String
        If My.Computer.FileSystem.FileExists(Custdir & "\HerdFiles\FileSize.kd") Then
            Try
                filenum = FreeFile()
                FileOpen(filenum, Custdir & "\HerdFiles\FileSize.kd", OpenMode.Binary)
                count = 0
                ' Each pass reads the next 10 bytes: x=1 reads bytes 1 to 10, x=2 reads 11 to 20
                ' and x=3 reads 21 to 30, so count is the zero-based offset of the field.
                For x = 1 To 3 'counter for the size array temp1()
                    line = count + 1
                    temp = New String(CChar(" "), 10)
                    ' In Binary mode FileGet fills as many bytes as the string already holds, so
                    ' the 10-space buffer sets the field width.
                    FileGet(filenum, temp, line, False)
                    temp1(x) = temp.Trim
                    count = count + 10
                Next
                ' The size only ever grows here; Val returns 0 for text that is not numeric, so a
                ' bad field never triggers a resize.
                If Val(temp1(3)) > My.Settings.Herdsize Then
                    My.Settings.Herdsize = CInt(temp1(3))
                    My.Settings.Numhead = CInt(temp1(1))
                    My.Settings.Save()
                    ' Example: a Herdsize of 200 gives 200 * 1.35 = 270 rows, and 201 gives
                    ' 271.35, which CInt rounds to 271.
                    HDsize = CInt(My.Settings.Herdsize * (1.35)) 'set db size to 35 percent larger than herd size
                    ' ReDim without Preserve discards all existing contents, so these arrays are
                    ' empty until loadherd runs in the herd change handler.
                    ReDim Sortedcalf(HDsize, 22)
                    ReDim SortedCow(HDsize, 23)
                    ReDim foundcalf(HDsize, 21)
                    ReDim foundcow(HDsize, 23)
                    ReDim tempcalf(HDsize)
                    ReDim ACow(HDsize, 23)
                    ReDim ACalf(HDsize, 13, 21)
                    ReDim CPY(HDsize, 3)
                    ReDim AAll(HDsize)
                    ReDim Tocalv(HDsize)
                    ReDim Hvcalv(HDsize)
                    ReDim Nophoto(HDsize)
                    ReDim Hvphoto(HDsize)
                End If
                FileClose(filenum)
            Catch ex As Exception
                ' FileClose with no arguments closes every file opened with FileOpen, which covers
                ' a failure at any point after the file was opened.
                FileClose()
                MessageBox.Show("Herdsize file did not load-can't continue " & ex.Message)
                Close()
            End Try
        End If
    End Sub
    Private Sub Searchtxbx_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Searchtxbx.MouseClick
        Call addtonumcheck()
        ' Category 6 accepts only typed text, so the pick list is hidden once the entry is added.
        If tempnum = 6 Then Itemslst.Visible = False 'muti year is an 'a to z' search
    End Sub
    ''' <summary>
    ''' Turns the text box into a search entry such as "2015_YR": the trimmed, upper-cased text,
    ''' then "_", then the upper-cased category text. Calf entries are checked for range, digits and
    ''' duplicates; cow entries only for range and digits.
    ''' </summary>
    Private Sub addtonumcheck()
        'sub used to direct numberic(string) entrys to Findcalf variables
        If findcalf Then
            If Searchtxbx.Text <> "" Then
                temp = Searchtxbx.Text.ToUpper.Trim & "_" & Cfitemslst.Text.ToUpper
                ' Calf category 0 must be a year from 1950 to 2099; Val of text that is not
                ' numeric gives 0, so that text is also cleared without being added.
                If tempnum = 0 And (Val(Searchtxbx.Text.Trim) < 1950 Or Val(Searchtxbx.Text.Trim) > 2099) Then Searchtxbx.Text = "" : Exit Sub
                If tempnum = 0 Then yrcfbrntxbx.Text = Searchtxbx.Text.Trim
                ' Categories 22 and 6 are added before the numeric and duplicate checks below, so
                ' they skip both.
                If tempnum = 22 Then Searchitemlst.Items.Add(temp) : Searchtxbx.Text = "" : Exit Sub 'order
                If tempnum = 6 Then Searchitemlst.Items.Add(temp) : Searchtxbx.Text = "" : Exit Sub 'order
                ' And binds tighter than Or, so this means 15 to 17, 20 to 22, or 6; since 22 and
                ' 6 have already returned, only 15, 16, 17, 20 and 21 reach the check.
                If tempnum > 14 And tempnum < 18 Or tempnum > 19 And tempnum < 23 Or tempnum = 6 Then
                    ' On a failed check the text stays in the box, so the user can correct it.
                    If Not IsNumeric(Searchtxbx.Text.Trim) Then MessageBox.Show("Numbers only please") : Exit Sub 'order
                End If
                ' An entry already in the list is not added twice; the box is just cleared.
                For Each itm As String In Searchitemlst.Items
                    If itm = temp Then Searchtxbx.Text = "" : Exit Sub
                Next
                Searchitemlst.Items.Add(temp)
            End If
        End If
        If findcow Then
            If Searchtxbx.Text <> "" Then 'also for cow search
                temp = Searchtxbx.Text.ToUpper.Trim & "_" & Cwitemslst.Text.ToUpper
                ' Cow category 2 has the same 1950 to 2099 year range as calf category 0.
                If tempnum = 2 And (Val(Searchtxbx.Text.Trim) < 1950 Or Val(Searchtxbx.Text.Trim) > 2099) Then Searchtxbx.Text = "" : Exit Sub
                If tempnum = 14 Or tempnum = 16 Or tempnum = 23 Then 'order
                    If Not IsNumeric(Searchtxbx.Text.Trim) Then MessageBox.Show("Numbers only please") : Exit Sub
                End If
                Searchitemlst.Items.Add(temp)
            End If
        End If
        ' Reached after an entry is added or when the box was empty, so the box is ready for the
        ' next value.
        Searchtxbx.Text = ""
    End Sub
    Private Sub Searchtxbx_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Searchtxbx.TextChanged
    End Sub
    Private Sub SerchCfbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SerchCfbtn.Click
        Headcountlbl.Visible = False
        Headcountlbl.Text = "0"
        Call searchcalvesselectd()
        Groupentrybtn.Hide()
        Allexceptlbl.Enabled = False
        Allexceptlbl.Hide()
        Searchtxbx.Visible = True
        Searchtxbx.Focus()
        ' allexeptdo lets category 4 offer the all-except option once per search, until it is used
        ' or a COLOR entry is removed.
        allexeptdo = True
    End Sub
    Private Sub searchcalvesselectd()
        'sets variables for calf search
        Cwitemslst.SelectedIndex = 0
        Cfitemslst.SelectedIndex = 0
        Searchitemlst.Items.Clear()
        Foundlist.Items.Clear()
        foundshowtxbx.Visible = False
        Foundlist.Visible = False
        Searchitemlst.Visible = True
        Cfitemslst.Visible = True
        Cwitemslst.Visible = False
        Veiwfoundtxbx.Clear()
        ' Itemslst is moved to a scaled position only when ratio is positive; otherwise it keeps
        ' its current place.
        If ratio > 0 Then
            Itemslst.Left = 149 * ratioW
            Itemslst.Top = 115 * ratioH
        End If
        Itemslst.Visible = False
        findcalf = True
        findcow = False
        Findbtn.Visible = True
        ctyrbrn = ""
        yrcfbrntxbx.Text = ""
        ' Clears slots 0 to 35 of catnum, FindItem and Cat so that criteria from an earlier search
        ' do not carry into the new one.
        For x = 0 To 35
            catnum(x) = 0
            FindItem(x) = ""
            Cat(x) = ""
        Next
        excldeads.Visible = True
    End Sub
    ''' <summary>
    ''' Maps the calf category index either to typed entry in Searchtxbx or to a Catlist row YY,
    ''' whose items are shown in Itemslst for picking.
    ''' </summary>
    Private Sub Cfitemslst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cfitemslst.SelectedIndexChanged
        Try
            Allexceptlbl.Enabled = False
            Itemslst.Visible = False
            Itemslst.Items.Clear()
            temp1 = ""
            tempnum = Cfitemslst.SelectedIndex
            ' With And binding first, this is 0, 1, 9, or anything above 13 except 22; those
            ' categories take typed text and need no list.
            If tempnum < 2 Or tempnum = 9 Or tempnum > 13 And tempnum <> 22 Then
                Searchtxbx.Visible = True
                Searchtxbx.Focus()
                Exit Sub
            Else : Searchtxbx.Visible = False
            End If
            'used to load cat from list ie charlest=yritem 3 melist=Yrcw2 etc
            If tempnum = 2 Then YY = 17
            ' Category 3 uses the date picker, which writes its date into Searchtxbx.
            If tempnum = 3 Then
                DateTimePicker1.Visible = True
                Searchtxbx.Visible = True
                Exit Sub
            End If
            If tempnum = 4 Then
                YY = 1
                ' Category 4 is the two-step color pick completed through body(); all-except is
                ' offered only while allexeptdo is still set.
                If allexeptdo Then Allexceptlbl.Enabled = True
            End If
            If tempnum = 5 Then YY = 3
            If tempnum = 6 Then YY = 4 : Searchtxbx.Visible = True
            If tempnum = 7 Then YY = 18
            If tempnum = 8 Then YY = 5
            If tempnum = 10 Then YY = 6
            If tempnum = 11 Then YY = 7
            If tempnum = 12 Then YY = 15
            If tempnum = 13 Then YY = 16
            If tempnum = 22 Then YY = 20
            ' Shows the row's entries but skips blanks and the EXIT and CLEAR markers. Empty slots
            ' are first set to "" so that ToUpper is never called on Nothing.
            For XX = 1 To entnum(YY)
                If Catlist(YY, XX) Is Nothing Then Catlist(YY, XX) = ""
                If Not (Catlist(YY, XX) = "" Or Catlist(YY, XX).ToUpper = "EXIT" Or Catlist(YY, XX).ToUpper = "CLEAR") Then
                    Itemslst.Items.Add(Catlist(YY, XX))
                    temp = Catlist(YY, XX)
                End If
            Next XX
            If tempnum = 13 Or tempnum = 11 Then Searchtxbx.Visible = True 'allows collar name searching
            ' The list is one row taller than its items; for example, 15 items with 13-pixel rows
            ' give a height of 208.
            itmht = Itemslst.GetItemHeight(0) 'works with function above to set list height
            Itemslst.Height = itmht * (Itemslst.Items.Count + 1)
            Itemslst.Visible = True
        Catch ex As Exception
            MessageBox.Show("Please inform Developer of this and any other Errors you encounter " & ex.Message)
        End Try
    End Sub
    Private Sub SerchCwbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SerchCwbtn.Click
        Headcountlbl.Visible = False
        Headcountlbl.Text = "0"
        Call searchcowsselected()
        Groupentrybtn.Hide()
    End Sub
    Private Sub searchcowsselected()
        'sets variables for cow search
        Cfitemslst.SelectedIndex = 0
        ' Setting -1 first makes the change to 0 always raise SelectedIndexChanged, so the cow
        ' category 0 list (row 19) is shown even if 0 was already selected.
        Cwitemslst.SelectedIndex = -1
        Cwitemslst.SelectedIndex = 0
        Searchitemlst.Items.Clear()
        Foundlist.Items.Clear()
        foundshowtxbx.Visible = False
        Foundlist.Visible = False
        Searchitemlst.Visible = True
        Cwitemslst.Visible = True
        Cfitemslst.Visible = False
        Veiwfoundtxbx.Clear()
        Headcountlbl.Visible = False
        ' The pick list opens 10 pixels to the right of the cow category list, level with its top.
        Itemslst.Left = Cwitemslst.Left + Cwitemslst.Width + 10
        Itemslst.Top = Cwitemslst.Top
        findcow = True
        findcalf = False
        Findbtn.Visible = True
        yrcfbrntxbx.Visible = True
        For x = 0 To 35
            catnum(x) = 0
            FindItem(x) = ""
            Cat(x) = ""
        Next
        excldeads.Visible = False
    End Sub
    ''' <summary>
    ''' Same mapping as the calf handler but with cow numbering: 1, 2, 9, 14, 16, 17 and anything
    ''' above 20 take typed text, and the others choose a Catlist row.
    ''' </summary>
    Private Sub Cwitemslst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cwitemslst.SelectedIndexChanged

        Itemslst.Visible = False
        Itemslst.Items.Clear()
        temp1 = ""
        tempnum = Cwitemslst.SelectedIndex
        If tempnum = 1 Or tempnum = 2 Or tempnum = 9 Or tempnum = 14 Or tempnum = 16 Or tempnum = 17 Or tempnum > 20 Then
            Searchtxbx.Visible = True
            Searchtxbx.Focus()
            Exit Sub
        Else : Searchtxbx.Visible = False
        End If
        If tempnum = 0 Then YY = 19
        If tempnum = 3 Then
            DateTimePicker1.Visible = True
            Searchtxbx.Visible = True
            Exit Sub
        End If
        If tempnum = 4 Then YY = 1
        If tempnum = 5 Then YY = 3
        If tempnum = 6 Then YY = 4
        If tempnum = 7 Then YY = 18
        If tempnum = 8 Then YY = 8
        If tempnum = 10 Then YY = 9
        If tempnum = 11 Then YY = 10
        If tempnum = 12 Then YY = 15
        If tempnum = 13 Then YY = 16
        If tempnum = 15 Then YY = 14
        If tempnum = 18 Then YY = 11
        If tempnum = 19 Then YY = 12
        If tempnum = 20 Then YY = 13
        For XX = 1 To entnum(YY)
            If Not (Catlist(YY, XX) = "" Or Catlist(YY, XX).ToUpper = "EXIT" Or Catlist(YY, XX).ToUpper = "CLEAR") Then
                Itemslst.Items.Add(Catlist(YY, XX))
            End If
        Next XX
        If tempnum = 12 Or tempnum = 11 Then Searchtxbx.Visible = True 'allows collar name searching
        If YY = 7 Then Itemslst.Items.Add("ANY/ALL")
        ' Row 11 gets an ANY/ALL choice only in the displayed list, while getlists adds ANY/ALL to
        ' rows 7 and 10 in Catlist itself.
        If YY = 11 Then Itemslst.Items.Add("ANY/ALL")
        itmht = Itemslst.GetItemHeight(0)
        Itemslst.Height = itmht * (Itemslst.Items.Count + 1)
        Itemslst.Visible = True
    End Sub
    Private Sub Searchitemlst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Searchitemlst.SelectedIndexChanged
        'sub used to remove search items from the list
        tempnum = Searchitemlst.SelectedIndex
        ' The guard is needed because removing the selected item changes the selection and raises
        ' this handler again with no item selected.
        If tempnum >= 0 Then
            ' Entries are stored upper-case, so this matches any entry whose category text
            ' contains COLOR and re-enables the all-except option.
            If Searchitemlst.SelectedItem.ToString.Contains("COLOR") Then
                allexeptdo = True
                Allexceptlbl.Hide()
            End If
            Searchitemlst.Items.RemoveAt(tempnum)
        End If
    End Sub
    Private Sub Findbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Findbtn.Click
        If Group_Entry.Enabled Then Group_Entry.Close()
        Itemslst.Visible = False
        Groupentrybtn.Show()
        Try
            photolistlbl.Visible = False 'photo list
            ' The old header is kept so that a refined search can show "old / new" as its header.
            Ptheader1st = Ptheader 'used to store original header text for card sort
            Ptheader = ""
            ' The herd name is added to the header only when more than one herd exists.
            If herds > 1 Then Ptheader = Herdslbl.Text.ToUpper & "  "

            ' A cow search with no criteria defaults to active cows; a calf search with no
            ' criteria does nothing.
            If findcow And Searchitemlst.Items.Count = 0 Then Searchitemlst.Items.Add("ACTIVE_ACTIVE")
            If Searchitemlst.Items.Count = 0 Then Exit Sub
            If findcow Then
                Call cwsearchsettings()
                ' With refindcws set, ReFindcows runs instead of Findcows, and both refind flags
                ' are cleared so the next Find starts a new search.
                If refindcws Then
                    refindcws = False
                    refindcfs = False
                    ReFindcows()
                    CompoundSrchbtn.Visible = False
                    Ptheader = Ptheader1st & " / " & Ptheader 'set viewer document header
                    Exit Sub
                End If
                Findcows()

            End If
            ' findcalf and findcow are set as opposites by the two start routines, so at most one
            ' of these branches runs after either has been called.
            If findcalf Then
                Call cfsearchsettings() 'sets list and flag vars
                If refindcfs Then
                    refindcfs = False
                    refindcws = False
                    CompoundSrchbtn.Visible = False
                    Refindcalves()
                    CompoundSrchbtn.Visible = False
                    Ptheader = Ptheader1st & " / " & Ptheader 'set viewer document header
                    Exit Sub
                End If
                FindCalfs()
            End If
        Catch ex As Exception
            MessageBox.Show("An error has occured while Searching try again with different textbox enteries." & ex.Message)
        End Try
    End Sub
    Private Sub DateTimePicker1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker1.ValueChanged
        ' When the picker's check box is cleared, nothing is written to Searchtxbx.
        If DateTimePicker1.Checked Then
            Dim WDT As Date
            WDT = DateTimePicker1.Value
            ' The month's short name and the unpadded day, so 5 March gives "Mar,5" in English
            ' cultures.
            temp = Me.DateTimePicker1.Text
            Dim dayrway As String = CStr(WDT.Day)
            Dim mnthway As String = WDT.ToString("MMM")
            Searchtxbx.Text = (mnthway & "," & dayrway)
        End If
    End Sub
    ''' <summary>
    ''' Category 4 takes two picks. The first is held in temp1 and body() lists row 2; the second
    ''' gives "X/Y_" plus the category text. If the second pick is NONE, only "X_" plus the category
    ''' text is added.
    ''' </summary>
    Private Sub Itemslst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Itemslst.SelectedIndexChanged
        temp = Itemslst.Text.ToUpper
        If Cfitemslst.SelectedIndex = 4 Or Cwitemslst.SelectedIndex = 4 Then
            If temp1 <> "" And temp <> "NONE" Then
                temp = temp1 & "/" & temp
                If findcow Then temp = temp.ToUpper & "_" & Cwitemslst.Text.ToUpper
                If findcalf Then temp = temp.ToUpper & "_" & Cfitemslst.Text.ToUpper
                Searchitemlst.Items.Add(temp)
                Itemslst.Visible = False
                temp1 = ""
                Exit Sub
            ElseIf temp1 <> "" Then
                temp = temp1
            End If
            If temp <> "Exit" And temp1 = "" Then
                temp1 = temp
                Call body()
                Exit Sub
            End If
        End If
        ' Any other pick is stored as the picked text, then "_", then the calf category text.
        If findcalf Then
            temp = temp & "_" & Cfitemslst.Text.ToUpper 'used to add calf dates 
            Searchitemlst.Items.Add(temp)
            Itemslst.Visible = False
            If Allexceptlbl.Enabled Then Allexceptlbl.Show()
        End If
        If findcow Then
            ' A culled status asks for a two-digit year, so entering 07 gives "CULLED-07_" plus
            ' the category text.
            If YY = 15 And temp = "CULLED" Then 'CHANGE YEAR
                temp = "CULLED-" & InputBox("Enter Year Culled --enter one 2 digit number only", "Year Culled")
            End If
            temp = temp & "_" & Cwitemslst.Text.ToUpper
            Searchitemlst.Items.Add(temp)
            Itemslst.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Re-marks the last entry as all-except: an entry like "X_Y" is removed and added back as
    ''' "X-_Y". Only the first two parts around "_" are kept, and the option turns off after one
    ''' use.
    ''' </summary>
    Private Sub Allexceptlbl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Allexceptlbl.Click
        Dim selectedparts(2) As String
        selectedparts = temp.Split("_")
        If selectedparts.Length < 2 Then Exit Sub
        Searchitemlst.Items.Remove(temp)
        temp = selectedparts(0) & "-_" & selectedparts(1)
        Searchitemlst.Items.Add(temp)
        Allexceptlbl.Hide()
        Allexceptlbl.Enabled = False
        allexeptdo = False
    End Sub
    ''' <summary>
    ''' Shows row 2 as the second list for the two-step pick; unlike the other lists, only blank
    ''' entries are filtered out here.
    ''' </summary>
    Private Sub body()
        If Itemslst.Text = "Exit" Then
            Itemslst.Visible = False
        Else
            Itemslst.Items.Clear()
            YY = 2
            For XX = 1 To entnum(2)
                If Catlist(YY, XX) <> "" Then
                    Itemslst.Items.Add(Catlist(2, XX))
                End If
            Next XX
            itmht = Itemslst.GetItemHeight(0)
            Itemslst.Height = itmht * (Itemslst.Items.Count + 1)
            Itemslst.Visible = True
            If Allexceptlbl.Enabled Then Allexceptlbl.Show()
        End If
    End Sub
    ''' <summary>
    ''' Reads the 16 list files in Custdir\Lists into Catlist rows 1 to 16 as fixed-width fields,
    ''' then builds rows 17 to 20 in code. A missing or unreadable file closes the form.
    ''' </summary>
    Sub getlists()
        If My.Settings.UserDir = "none" Then
            Exit Sub
        End If
        'get list entry max
        Try
            ' entnum is the entry count and chrmax the field width of each row. Both are reset on
            ' every call, so the ANY/ALL extension below does not keep growing when the herd
            ' changes.
            entnum(1) = 15
            entnum(2) = 15
            entnum(3) = 12
            entnum(4) = 15
            entnum(5) = 15
            entnum(6) = 15
            entnum(7) = 15
            entnum(8) = 10
            entnum(9) = 15
            entnum(10) = 16
            entnum(11) = 12
            entnum(12) = 15
            entnum(13) = 10
            entnum(14) = 8
            entnum(15) = 21
            entnum(16) = 50
            Listname(1) = "bcolor.kd"
            Listname(2) = "fcolor.kd"
            Listname(3) = "cfeze.kd"
            Listname(4) = "cfsize.kd"
            Listname(5) = "cfcond.kd"
            Listname(6) = "cfhealth.kd"
            Listname(7) = "cftreat.kd"
            Listname(8) = "cwcond.kd"
            Listname(9) = "cwhealth.kd"
            Listname(10) = "cwtreat.kd"
            Listname(11) = "cwdisp.kd"
            Listname(12) = "cwbag.kd"
            Listname(13) = "cwfeet.kd"
            Listname(14) = "mothering.kd"
            Listname(15) = "Pasture.kd"
            Listname(16) = "Bulls.kd"
            chrmax(1) = 12
            chrmax(2) = 12
            chrmax(3) = 15
            chrmax(4) = 7
            chrmax(5) = 12
            chrmax(6) = 15
            chrmax(7) = 12
            chrmax(8) = 12
            chrmax(9) = 15
            chrmax(10) = 12
            chrmax(11) = 10
            chrmax(12) = 10
            chrmax(13) = 10
            chrmax(14) = 10
            chrmax(15) = 10
            chrmax(16) = 10
            For YY = 1 To 16
                Name = Listname(YY)
                If My.Computer.FileSystem.FileExists(Custdir & "\Lists\" & Name) Then
                    filenum = FreeFile()
                    FileOpen(filenum, Custdir & "\Lists\" & Name, OpenMode.Binary)
                    count = 0
                    ' Field XX starts at byte (XX-1) * chrmax + 1; for example, row 4 reads 15
                    ' fields of 7 bytes at bytes 1, 8, 15 and so on up to 99.
                    For XX = 1 To entnum(YY)
                        line = count + 1
                        temp = New String(CChar(" "), chrmax(YY))
                        FileGet(filenum, temp, line, False)
                        lists(XX) = temp.Trim
                        count = count + chrmax(YY)
                    Next
                    FileClose(filenum)
                Else
                    ' On a missing file, the rows not yet loaded stay as they are and the form
                    ' closes.
                    MessageBox.Show(Name & "is not loaded--There is a problem accessing List files--Exiting Search")
                    FileClose()
                    Me.Close()
                    Exit Sub
                End If
                'fills catlist
                For XX = 1 To entnum(YY)
                    Catlist(YY, XX) = lists(XX) 'filing the file data in the searchlist array
                Next
                ' Rows 7 and 10 get an extra ANY/ALL entry, and entnum grows by one so that later
                ' loops include it.
                If YY = 7 Then
                    entnum(YY) += 1
                    Catlist(YY, entnum(YY)) = "ANY/ALL"
                End If
                If YY = 10 Then
                    entnum(YY) += 1
                    Catlist(YY, entnum(YY)) = "ANY/ALL"
                End If
            Next
            ' Shortens row 15 to three entries past its first NONE; NONE at entry 8 gives entnum
            ' 11, and with no NONE the row keeps all 21 entries.
            For i As Integer = 1 To entnum(15) - 3 'shorten yitem(15) list to only 11 vaccs
                If Catlist(15, i).ToUpper = "NONE" Then
                    entnum(15) = i + 3 'add 3 vaccs
                    Exit For
                End If
            Next
            'Next cfltems---ycat = 17
            YY = 17
            ' Rows 17 to 20 are fixed in code and used by calf categories 2, 7 and 22 and by cow
            ' categories 0 and 7.
            Catlist(YY, 1) = "Male"
            Catlist(YY, 2) = "Female"
            Catlist(YY, 3) = "Bull"
            entnum(YY) = 3
            YY = 18
            Catlist(YY, 1) = "Horns"
            Catlist(YY, 2) = "Polled"
            Catlist(YY, 3) = "Horned"
            entnum(YY) = 3
            YY = 19
            Catlist(YY, 1) = "Active"
            Catlist(YY, 2) = "Culled"
            Catlist(YY, 3) = "AllCows"
            entnum(YY) = 3
            YY = 20
            Catlist(YY, 1) = "Day"
            Catlist(YY, 2) = "Night"
            Catlist(YY, 3) = "E Day"
            Catlist(YY, 4) = "M Day"
            Catlist(YY, 5) = "L Day"
            Catlist(YY, 6) = "E Night"
            Catlist(YY, 7) = "M Night"
            Catlist(YY, 8) = "L Night"
            entnum(YY) = 8

        Catch ex As Exception
            ' Any failure while reading closes every open file and the form.
            FileClose()
            MessageBox.Show("There is a problem accessing List files--Exiting Search" & ex.Message)
            Me.Close()
            Exit Sub
        End Try
    End Sub
End Class
