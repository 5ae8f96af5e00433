Partial Public Class Mainpage

    ' The cow page's boxes in record order: box n shows and stores cow(n). The tattoo (25) is the
    ' label cwtattootxt.
    Private Function cowboxes() As TextBox()
        Return {Nothing, Cnametxbx, Cyeartxbx, Cdatetxbx, Ccolortxbx, Cezetxbx, Csizetxbx, Chorntxbx, Ccondtxbx, Ccliatxbx, Chealthtxbx, Ctreattxbx, Cpasttxbx, Csirtxbx, Cweintxbx, Cmothertxbx, Cavdgtxbx, Cdamtxbx, Cdispostxbx, Cbagtxbx, Cfeettxbx, Cmettagtxbx, Cnotestxbx, cwmwttxbx, Cranktxtbx}
    End Function

    ''' <summary>
    ''' Opens a pick list over its box, with nothing picked so any line can be chosen.
    ''' </summary>
    Private Sub showpick(ByVal lst As ListBox)
        lst.SelectedIndex = -1
        lst.Visible = True
        lst.BringToFront()
    End Sub

    ''' <summary>
    ''' Puts a list's pick in its box and closes the list. "Exit" and "none" pick nothing and
    ''' "Clear" empties the box; with a separator the pick is added after what the box holds. True
    ''' when a pick went in.
    ''' </summary>
    Private Function takepick(ByVal lst As ListBox, ByVal box As TextBox, Optional ByVal sep As String = Nothing) As Boolean
        If lst.SelectedIndex < 0 Then Return False
        Dim item As String = CStr(lst.SelectedItem).Trim
        lst.Visible = False
        If item = "Exit" Or item = "none" Then Return False
        If item = "Clear" Then box.Clear() : Return False
        If sep IsNot Nothing AndAlso box.Text.Trim <> "" Then item = box.Text.Trim & sep & item
        box.Text = Mid(item, 1, box.MaxLength)
        Return True
    End Function

    ' The page boxes with the pick list each opens; the lists that fill a box take the pick in
    ' after what it holds when a separator is given, and a body colour goes on to the face colours.
    Private Function pickpairs() As Object(,)
        Return New Object(,) {{Ccolortxbx, Cbodycolist, Nothing}, {Nothing, Cfacecolst, " "}, {Cezetxbx, Cezelst, Nothing}, {Csizetxbx, Csizelst, Nothing}, {Ccondtxbx, Ccondlst, Nothing}, {Chealthtxbx, CHeathlst, "  "}, {Ctreattxbx, Ctreatlist, "  "}, {Cpasttxbx, Cpastlist, Nothing}, {Csirtxbx, Sirelst, Nothing}, {Cmothertxbx, Cmothlst, Nothing}, {Cdispostxbx, Cdisposlist, Nothing}, {Cbagtxbx, Cbaglst, Nothing}, {Cfeettxbx, Cfeetlst, Nothing},
            {cfcolortxbx, cfbodycollst, Nothing}, {Nothing, cffacecollst, " "}, {cfezetxbx, cfezelst, Nothing}, {cfsizetxbx, cfsizelst, Nothing}, {cfcondtxbx, cfcondlst, Nothing}, {cfhealthtxbx, cfhealthlst, "  "}, {cftreattxbx, cftreatlst, "  "}, {cfpasttxbx, cfpastlst, Nothing}, {cfsiretxbx, cfsirelstbx, Nothing}}
    End Function

    ''' <summary>
    ''' A click on a box opens its pick list.
    ''' </summary>
    Private Sub pickbox_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Ccolortxbx.MouseClick, Cezetxbx.MouseClick, Csizetxbx.MouseClick, Ccondtxbx.MouseClick, Chealthtxbx.MouseClick, Ctreattxbx.MouseClick, Cpasttxbx.MouseClick, Csirtxbx.MouseClick, Cmothertxbx.MouseClick, Cdispostxbx.MouseClick, Cbagtxbx.MouseClick, Cfeettxbx.MouseClick, cfcolortxbx.MouseClick, cfezetxbx.MouseClick, cfsizetxbx.MouseClick, cfcondtxbx.MouseClick, cfhealthtxbx.MouseClick, cftreattxbx.MouseClick, cfpasttxbx.MouseClick, cfsiretxbx.MouseClick
        Dim pairs As Object(,) = pickpairs()
        pick = ""
        For r As Integer = 0 To pairs.GetUpperBound(0)
            If pairs(r, 0) Is sender Then showpick(CType(pairs(r, 1), ListBox))
        Next
    End Sub

    ''' <summary>
    ''' A pick goes into the list's box.
    ''' </summary>
    Private Sub picklist_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cbodycolist.SelectedIndexChanged, Cfacecolst.SelectedIndexChanged, Cezelst.SelectedIndexChanged, Csizelst.SelectedIndexChanged, Ccondlst.SelectedIndexChanged, CHeathlst.SelectedIndexChanged, Ctreatlist.SelectedIndexChanged, Cmothlst.SelectedIndexChanged, Cdisposlist.SelectedIndexChanged, Cbaglst.SelectedIndexChanged, Cfeetlst.SelectedIndexChanged, cfbodycollst.SelectedIndexChanged, cffacecollst.SelectedIndexChanged, cfezelst.SelectedIndexChanged, cfsizelst.SelectedIndexChanged, cfcondlst.SelectedIndexChanged, cfhealthlst.SelectedIndexChanged, cfpastlst.SelectedIndexChanged, cfsirelstbx.SelectedIndexChanged
        Dim pairs As Object(,) = pickpairs()
        For r As Integer = 0 To pairs.GetUpperBound(0)
            If pairs(r, 1) Is sender Then
                ' The face colours go into the box of the body colours above them.
                Dim box As TextBox = CType(If(pairs(r, 0), pairs(r - 1, 0)), TextBox)
                If takepick(CType(sender, ListBox), box, TryCast(pairs(r, 2), String)) AndAlso r < pairs.GetUpperBound(0) AndAlso pairs(r + 1, 0) Is Nothing Then showpick(CType(pairs(r + 1, 1), ListBox))
            End If
        Next
    End Sub

    ''' <summary>
    ''' The year labels step a year box by one; a box with no year starts at this year.
    ''' </summary>
    Private Sub yearlabel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cyrpluslbl.Click, Cyrminulbl.Click, yrpluslbl.Click, yrminuslbl.Click, NCpluslbl.Click, NCminuslbl.Click
        Dim box As TextBox = Ncyrbrntxbx
        If sender Is cyrpluslbl Or sender Is Cyrminulbl Then box = Cyeartxbx
        If sender Is yrpluslbl Or sender Is yrminuslbl Then box = cfyrtxbx
        Dim steps As Integer = If(CType(sender, Label).Text = "-", -1, 1)
        If Val(box.Text) < 1950 Then box.Text = CStr(Date.Today.Year) Else box.Text = CStr(Val(box.Text) + steps)
    End Sub

    ''' <summary>
    ''' The day labels move the cow's or the calf's day born a day; with no valid day it is today.
    ''' </summary>
    Private Sub daylabel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cdaypluslbl.Click, dayminuslbl.Click, cfdatAdlbl.Click, cfdtminuslbl.Click
        Dim cowday As Boolean = sender Is Cdaypluslbl Or sender Is dayminuslbl
        Dim daybox As TextBox = If(cowday, Cdatetxbx, cfdatetxbx)
        Dim yearbox As TextBox = If(cowday, Cyeartxbx, cfyrtxbx)
        Dim steps As Integer = If(sender Is Cdaypluslbl Or sender Is cfdatAdlbl, 1, -1)
        If IsDate(daybox.Text & "/" & yearbox.Text) Then setdate(daybox, yearbox, CDate(daybox.Text & "/" & yearbox.Text).AddDays(steps)) Else setdate(daybox, yearbox, Date.Today)
    End Sub

    ''' <summary>
    ''' A click switches Horns and Polled; a double click gives Horned.
    ''' </summary>
    Private Sub horns_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Chorntxbx.MouseClick, cfhorntxbx.MouseClick
        Dim box As TextBox = CType(sender, TextBox)
        If box.Text = "Horns" Then box.Text = "Polled" Else box.Text = "Horns"
    End Sub

    Private Sub horns_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Chorntxbx.MouseDoubleClick, cfhorntxbx.MouseDoubleClick
        CType(sender, TextBox).Text = "Horned"
    End Sub

    ''' <summary>
    ''' A click on a day born opens its calendar; a day picked there sets the day ("Mar/5") and year.
    ''' </summary>
    Private Sub datebox_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Cdatetxbx.MouseClick, cfdatetxbx.MouseClick
        Dim calendar As DateTimePicker = If(sender Is Cdatetxbx, CowTimePicker, cfDateTimePicker)
        calendar.Visible = True
        calendar.BringToFront()
    End Sub

    Private Sub calendar_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles CowTimePicker.TextChanged, cfDateTimePicker.ValueChanged
        Dim calendar As DateTimePicker = CType(sender, DateTimePicker)
        If Not calendar.Visible Then Exit Sub
        If calendar Is CowTimePicker Then setdate(Cdatetxbx, Cyeartxbx, calendar.Value) Else setdate(cfdatetxbx, cfyrtxbx, calendar.Value)
        calendar.Visible = False
    End Sub

    ''' <summary>
    ''' A day born is kept as "Mar/5" and its year.
    ''' </summary>
    Private Sub setdate(ByVal daybox As TextBox, ByVal yearbox As TextBox, ByVal day As Date)
        daybox.Text = Format(day, "MMM") & "/" & day.Day
        yearbox.Text = day.Year.ToString
    End Sub

    ''' <summary>
    ''' A pick list closes when the pointer leaves it.
    ''' </summary>
    Private Sub picklist_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cbaglst.MouseLeave, Cbodycolist.MouseLeave, Ccondlst.MouseLeave, Cdisposlist.MouseLeave, Cezelst.MouseLeave, Cfacecolst.MouseLeave, Cfeetlst.MouseLeave, CHeathlst.MouseLeave, Cmothlst.MouseLeave, Cpastlist.MouseLeave, Csizelst.MouseLeave, Ctreatlist.MouseLeave, cfbodycollst.MouseLeave, cfcondlst.MouseLeave, cfezelst.MouseLeave, cffacecollst.MouseLeave, cfhealthlst.MouseLeave, cfpastlst.MouseLeave, cfsizelst.MouseLeave, bullslstbx.MouseLeave
        Dim lst As ListBox = CType(sender, ListBox)
        ' A list shown under a pointer that has not moved may be told the pointer left it.
        If Not lst.ClientRectangle.Contains(lst.PointToClient(MousePosition)) Then lst.Visible = False
    End Sub

    Private Sub Cdisposlist_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cdisposlist.MouseEnter
        Cdisposlist.Focus()
    End Sub

    ''' <summary>
    ''' Each box keeps its field of the cow record; checkinfochange and CowSavebtn write it. The dam
    ''' and sire also stand in her tree.
    ''' </summary>
    Private Sub cowbox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cnametxbx.TextChanged, Cyeartxbx.TextChanged, Cdatetxbx.TextChanged, Ccolortxbx.TextChanged, Cezetxbx.TextChanged, Csizetxbx.TextChanged, Chorntxbx.TextChanged, Ccondtxbx.TextChanged, Ccliatxbx.TextChanged, Chealthtxbx.TextChanged, Ctreattxbx.TextChanged, Cpasttxbx.TextChanged, Csirtxbx.TextChanged, Cweintxbx.TextChanged, Cmothertxbx.TextChanged, Cavdgtxbx.TextChanged, Cdamtxbx.TextChanged, Cdispostxbx.TextChanged, Cbagtxbx.TextChanged, Cfeettxbx.TextChanged, Cmettagtxbx.TextChanged, Cnotestxbx.TextChanged, cwmwttxbx.TextChanged, Cranktxtbx.TextChanged
        Dim n As Integer = Array.IndexOf(cowboxes(), sender)
        cow(n) = CType(sender, TextBox).Text.Trim
        If n = 17 Or n = 13 Then
            temp = cow(n).ToUpper
            If temp = "" Then temp = "#"
            If n = 17 Then tree(1) = temp Else tree(2) = temp
            TreePanel.Controls("TreeBox" & If(n = 17, 1, 2)).Text = temp
        End If
    End Sub

    ''' <summary>
    ''' Culled is kept with the year ("Culled-24", as Search looks for it) and today goes in as the
    ''' day culled; saving then takes her out of the active herd.
    ''' </summary>
    Private Sub Cpastlist_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cpastlist.SelectedIndexChanged
        If takepick(Cpastlist, Cpasttxbx) And Cpasttxbx.Text.ToUpper = "CULLED" Then
            Cpasttxbx.Text = "Culled-" & Format(Date.Today, "yy")
            extcow(1) = Format(Date.Today, "MMM dd yyyy")
            putextracowdata()
        End If
    End Sub

    ''' <summary>
    ''' The bull list serves the cow's sire, or, opened from Bredtolbl, the bull she is bred to: the
    ''' sire of her coming calf, kept on her first free calf line.
    ''' </summary>
    Private Sub Sirelst_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Sirelst.SelectedIndexChanged
        If pick <> "bredto" Then
            takepick(Sirelst, Csirtxbx)
        ElseIf Sirelst.SelectedIndex >= 0 Then
            pick = ""
            Sirelst.Visible = False
            temp = CStr(Sirelst.SelectedItem).Trim
            If temp = "Exit" Or all >= 13 Then Exit Sub
            calf(all + 1, 14) = temp
            putcalfrecord()
            calvesin = calfsnapshot()
            Bredtolbl.Text = "Bred to " & temp
            playclick()
        End If
    End Sub

    Private Sub Bredtolbl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Bredtolbl.Click
        If herdnumber < 0 Or Cowname = "" Then
            MessageBox.Show("Please load the cow first")
            Exit Sub
        End If
        CowPanel.SelectedTab = Cowpage
        pick = "bredto"
        showpick(Sirelst)
    End Sub

    ''' <summary>
    ''' The dam has no list: the box is made ready for her name, which also goes in the tree.
    ''' </summary>
    Private Sub Cdamtxbx_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Cdamtxbx.MouseClick
        Cdamtxbx.SelectAll()
    End Sub

    ''' <summary>
    ''' The tattoo label: a click asks for the tattoo, a double click clears it; hovering shows its
    ''' help.
    ''' </summary>
    Private Sub cwtattootxt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cwtattootxt.Click
        If herdnumber < 0 Or Cowname = "" Then Exit Sub
        temp = InputBox("Enter " & Cowname & "'s tattoo", "Tattoo", cow(25))
        If temp <> "" Then cow(25) = Mid(temp.Trim, 1, cw(25)) : cwtattootxt.Text = cow(25)
    End Sub

    Private Sub cwtattootxt_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles cwtattootxt.DoubleClick
        cow(25) = ""
        cwtattootxt.Text = ""
    End Sub

    Private Sub cwtattootxt_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cwtattootxt.MouseEnter
        tattoolbl.Visible = True
        tattoolbl.BringToFront()
    End Sub

    Private Sub cwtattootxt_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cwtattootxt.MouseLeave
        tattoolbl.Visible = False
    End Sub

    Private Sub CowIDtxbx_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CowIDtxbx.TextChanged
        enterbtn = "cw"
        AcceptButton = Getcowbtn
    End Sub

    ''' <summary>
    ''' Loads the cow typed in the cow box, or the dam of the calf typed in the calf box.
    ''' </summary>
    Private Sub Getcowbtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Getcowbtn.Click
        checkinfochange()
        checkcalvesinout()
        If enterbtn = "cf" Then
            getcalfenterbtn()
            If enterbtn = "cf" Then Exit Sub
        End If
        If newcalf = "yes" Then
            If MessageBox.Show("Do you want to save New Calf", "Save Changes", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.OK Then cfsave()
            newcalf = "no"
        End If
        Cowname = CowIDtxbx.Text.Trim.TrimEnd("*"c).ToUpper
        If Cowname = "" Then Exit Sub
        loadcow()
    End Sub

    ''' <summary>
    ''' Shows Cowname on the cow page, as picking her in the cow list does.
    ''' </summary>
    Private Sub loadcow()
        addcow = "no"
        treesearch = "off"
        newcalf = "no"
        clearpages()
        Treeinfogrd.Rows.Clear()
        Treeinfogrd.Rows.Add(1)
        Treeinfogrd.Item(0, 0).Value = Cowname
        Treeinfogrd.Visible = False
        getcow()
        If Cowname = "" Then Exit Sub
        CowIDtxbx.Text = Cowname
        Getgridinfo()
        CowPanel.SelectedTab = Cowpage
        AcCowList.Visible = False
    End Sub

    ''' <summary>
    ''' Saves the cow page: her record, directory entry (a culled pasture takes her out of the
    ''' active herd) and tree. A day born that is no date is refused.
    ''' </summary>
    Private Sub CowSavebtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CowSavebtn.Click
        If cow(3) <> "" And Not IsDate(cow(3) & "/" & cow(2)) Then
            MessageBox.Show(cow(1) & " needs date born fixed, it is not in the right formate. Use the calendar or a day like Mar/5")
            Exit Sub
        End If
        putcowrecord()
        If Cowname = "" Or Cowname <> cow(1) Or herdnumber < 0 Then Exit Sub
        If cow(12).ToUpper.Contains("CULL") Then cull = "culled" Else cull = "active"
        putcowdir()
        puttree()
        incow = cowsnapshot()
        refcwlst = True
        playclick()
    End Sub

    ''' <summary>
    ''' The multiple-herds tagging boxes: in each herd's panel one box is checked, and it sets the
    ''' folder whose tag numbers that herd takes (its own, or the herd it shares with).
    ''' </summary>
    Private Sub herdtag2_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.Click, CheckBox1.CheckedChanged, CheckBox2.Click, CheckBox2.CheckedChanged
        sharetags(sender, {CheckBox1, CheckBox2}, 2)
    End Sub

    Private Sub herdtag3_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox3.Click, CheckBox3.CheckedChanged, CheckBox4.Click, CheckBox4.CheckedChanged, CheckBox5.Click, CheckBox5.CheckedChanged
        sharetags(sender, {CheckBox3, CheckBox4, CheckBox5}, 3)
    End Sub

    Private Sub herdtag4_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox6.Click, CheckBox6.CheckedChanged, CheckBox7.Click, CheckBox7.CheckedChanged, CheckBox8.Click, CheckBox8.CheckedChanged, CheckBox9.Click, CheckBox9.CheckedChanged
        sharetags(sender, {CheckBox6, CheckBox7, CheckBox8, CheckBox9}, 4)
    End Sub

    ''' <summary>
    ''' Box 0 of a panel keeps the herd separate; box k shares herd k's tag folder.
    ''' </summary>
    Private Sub sharetags(ByVal sender As Object, ByVal boxes() As CheckBox, ByVal herd As Integer)
        Dim box As CheckBox = CType(sender, CheckBox)
        If Not box.Checked Then Exit Sub
        For Each other As CheckBox In boxes
            If other IsNot box Then other.Checked = False
        Next
        Dim k As Integer = Array.IndexOf(boxes, box)
        If k = 0 Then
            tgsave(herd) = My.Settings.UserDir & "\Herdbook\" & Choose(herd - 1, My.Settings.Herdtwo, My.Settings.Herdthree, My.Settings.Herdfour)
        Else
            tgsave(herd) = tgsave(k)
        End If
    End Sub

    ''' <summary>
    ''' The Notes panel's search box: a new word hides "Not found" and Enter presses Go.
    ''' </summary>
    Private Sub TextBox1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox1.MouseClick
        notfoundlbl.Visible = False
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        notfoundlbl.Visible = False
        AcceptButton = Button1
    End Sub

    ''' <summary>
    ''' Add to Herd opens the new cow panel, with last year's calves' year as the year born.
    ''' </summary>
    Private Sub Addherdbtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Addherdbtn.Click
        If Not My.Computer.FileSystem.DirectoryExists(Custdir) Then
            dirwarnlbl.Visible = True
            dirwarnlbl.BringToFront()
            Exit Sub
        End If
        checkinfochange()
        Entercowprmtlbl.Visible = False
        NCcownametxbx.Clear()
        NCmtagtbx.Clear()
        If Ncyrbrntxbx.Text = "" Then Ncyrbrntxbx.Text = CStr(Date.Today.Year - 2)
        NCGroupBox.Visible = True
        NCGroupBox.BringToFront()
        NCcownametxbx.Focus()
        AcceptButton = NCaddbtn
    End Sub

    ''' <summary>
    ''' Clicking the name box readies the panel for another cow.
    ''' </summary>
    Private Sub NCcownametxbx_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NCcownametxbx.MouseClick
        NCcownametxbx.Clear()
        NCmtagtbx.Clear()
    End Sub

    ''' <summary>
    ''' Names are kept upper case; "*" marks calved cows in the list and "," splits the pasture
    ''' lists, so neither may be typed.
    ''' </summary>
    Private Sub NCcownametxbx_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NCcownametxbx.TextChanged
        If NCcownametxbx.Text.Contains("*") Or NCcownametxbx.Text.Contains(",") Then
            NCcownametxbx.Text = NCcownametxbx.Text.Replace("*", "").Replace(",", "")
        End If
    End Sub

    Private Sub NCmtagtbx_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NCmtagtbx.TextChanged
        mettag = NCmtagtbx.Text.Trim
    End Sub

    ''' <summary>
    ''' The year born takes digits only.
    ''' </summary>
    Private Sub Ncyrbrntxbx_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ncyrbrntxbx.TextChanged
        If Ncyrbrntxbx.Text <> "" And Not IsNumeric(Ncyrbrntxbx.Text) Then Ncyrbrntxbx.Text = Mid(Ncyrbrntxbx.Text, 1, Len(Ncyrbrntxbx.Text) - 1)
    End Sub

    ''' <summary>
    ''' Adds the cow to the herd in the first free place of its files: directory entry, record and
    ''' a tree holding only her.
    ''' </summary>
    Private Sub NCaddbtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NCaddbtn.Click
        Cowname = NCcownametxbx.Text.Trim.ToUpper
        addcow = "yes"
        getcowdir()
        addcow = "no"
        If temp = "cowinherd" Then
            MessageBox.Show("You cannot have more than one cow named " & Cowname & " in any Herds--try again.")
        ElseIf out = "here" Then
            clearpages()
            cleartree()
            cow(1) = Cowname
            cow(2) = Ncyrbrntxbx.Text.Trim
            cow(21) = mettag
            photo = "photo"
            cull = "active"
            For t = 1 To 24
                tree(t) = "#"
            Next
            tree(9) = Cowname
            putcowdir()
            putcowrecord()
            puttree()
            refcwlst = True
            playclick()
        End If
        Cowname = ""
    End Sub

    ''' <summary>
    ''' Done closes the panel; the cow list is read again so the new cows show in it.
    ''' </summary>
    Private Sub NCdonebtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NCdonebtn.Click
        NCGroupBox.Visible = False
        AcceptButton = Getcowbtn
        If refcwlst Then
            AcCowList.Items.Clear()
            getcowlist()
        End If
    End Sub

End Class
