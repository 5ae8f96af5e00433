''' <summary>
''' Edits sixteen fixed-width pick lists stored as files under the chosen herd folder's Lists
''' directory. loadlists reads every file into the Allists table. fillselectedlist copies the list
''' picked in Listoflistlst into Listlst, where the add, replace, delete, clear and double-click
''' reorder handlers change only the on-screen copy. Setlistbtn copies that copy back into Allists,
''' and savelists writes all sixteen lists to disk. The shared field y ties these steps together.
''' The closeme flag, set when the folder or files are missing, makes most later clicks just close
''' the form.
''' </summary>
Public Class Lists

    ''' <summary>
    ''' Allists(y, x) holds entry x of list y, both counted from 1. Listname(y) is that list's file
    ''' name, and shuffle is scratch space for Addbtn when it rebuilds Listlst.
    ''' </summary>
    Private Bustdir, shuffle(50), Listname(17), Displnam(17), Allists(20, 50), temp, temp1, Itemname, holdir As String
    ''' <summary>
    ''' line is the 1-based byte position passed to FileGet/FilePut. herds is how many herds have a
    ''' name other than "none".
    ''' </summary>
    Private filenum, line, herds As Integer
    ''' <summary>
    ''' y holds the index of the list shown in Listlst between events. loadlists also uses it as its
    ''' loop counter; savelists loops on it too but gives it back as it found it.
    ''' </summary>
    Private x, y, count, selected, length, numbentries, tempnum As Integer
    ''' <summary>
    ''' entnum(y) is the number of slots in list y's file and chrmax(y) is the fixed width of each
    ''' slot. Together they fix the file size, e.g. list 16 is 50 × 10 = 500 bytes.
    ''' </summary>
    Private entnum(17), chrmax(17) As Integer
    ''' <summary>
    ''' Set when the herd folder or list files are missing. Most handlers then close the form
    ''' instead of acting on an empty Allists.
    ''' </summary>
    Private closeme As Boolean = False
    ''' <summary>
    ''' True means the next double-click in Listlst starts a new reorder pass (see
    ''' Listlst_MouseDoubleClick).
    ''' </summary>
    Private sort As Boolean = False
    Private bixsbreed, bixsabrev As List(Of String)

    Private Sub Lists_Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CenterToParent()
        Try
            ' Falls back to UserDir\Herdone if reading Mainpage.Custdir throws.
            Bustdir = Mainpage.Custdir
        Catch ex As Exception
            Bustdir = My.Settings.UserDir & "\" & My.Settings.Herdone
        End Try
        herdslbl.Text = My.Settings.Herdone
        If My.Settings.Herdtwo <> "none" Then hredsbtn.Visible = True

        herdslst.Items.Add(My.Settings.Herdone)
        If My.Settings.Herdtwo <> "none" Then herdslst.Items.Add(My.Settings.Herdtwo)
        If My.Settings.Herdthree <> "none" Then herdslst.Items.Add(My.Settings.Herdthree)
        If My.Settings.Herdfour <> "none" Then herdslst.Items.Add(My.Settings.Herdfour)
        herds = herdslst.Items.Count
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

        ' Both tables must line up with Listname and with the order of Listoflistlst, because
        ' fillselectedlist maps SelectedIndex + 1 straight to these indexes.
        entnum(1) = 15 'No of entries in list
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

        chrmax(1) = 12 'Character limit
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
        ' Checked before loadlists so a missing folder is reported once and the form is flagged to
        ' close.
        If My.Computer.FileSystem.DirectoryExists(Bustdir) = False Then
            MessageBox.Show("Your Directory is not set to any Herd Book Files---See Tools--Set Dir")
            closeme = True
            Exit Sub
        End If
        loadlists()
        abrevbixsbreeds()
        If herds > 1 Then
            herdslbl.Visible = True
            mulitplbl.Visible = True
            ' Setting the index raises herdslst_SelectedIndexChanged, which rebuilds Bustdir for
            ' that herd and reloads the lists.
            herdslst.SelectedIndex = My.Settings.holddir
        End If
    End Sub

    Private Sub Lists_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click
        If closeme = True Then
            Close()
            Exit Sub
        End If
    End Sub
    Private Sub exitbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitbtn.Click
        ' Asks the main page to reread the lists. Edits that were not saved through Savebtn are
        ' left out, since only savelists writes files.
        Mainpage.getlists()
        Close()
    End Sub
    Private Sub loadlists()
        Dim listflag, holdfile As String
        Dim templine As Integer
        If Bustdir = "none" Then
            Exit Sub
        End If

        ' Bulls.kd is tested first as a sign that the list files exist at all. Each file is still
        ' checked again in the loop.
        If Not My.Computer.FileSystem.FileExists(Bustdir & "\Lists\Bulls.kd") Then
            MessageBox.Show("List Files not created yet---Please Exit & Click yellow box to allow Program to create List files in Your HB Folder")
            closeme = True
            Exit Sub
        End If

        listflag = "yes"
        Try
            ' Uses the field y as the loop counter, so y ends at 17. fillselectedlist below sets
            ' it back from Listoflistlst.
            For y = 1 To 16
                holdfile = Listname(y)
                If My.Computer.FileSystem.FileExists(Bustdir & "\Lists\" & holdfile) = True Then
                Else 'Refers to 'List not created yet section of procedure
                    MessageBox.Show("List Files not created yet---Please Exit & Click yellow box to allow Program to create List files in Your HB Folder")
                    FileClose()
                    closeme = True
                    Exit Sub
                End If

                filenum = FreeFile()
                FileOpen(filenum, Bustdir & "\Lists\" & holdfile, OpenMode.Binary)
                count = 0
                ' Slot x starts at byte (x − 1) × chrmax(y) + 1. For list 4 (width 7), slot 3 is
                ' read from byte 15.
                For x = 1 To entnum(y)
                    line = count + 1
                    temp = Space$(chrmax(y))
                    FileGet(filenum, temp, line)

                    ' And binds tighter than Or, so only blank slots of the pasture list (15)
                    ' become "none". Blank slots of other lists trim to "" and are hidden by
                    ' fillselectedlist.
                    If y = 15 And temp.Trim = "" Or temp = Nothing Then temp = "none"
                    Allists(y, x) = temp.Trim

                    count = count + chrmax(y)
                Next x
                FileClose()
            Next y

            If listflag = "yes" Then
                fillselectedlist()
                ' Changing the index also raises Listoflistlst_SelectedIndexChanged, which refills
                ' Listlst again.
                Listoflistlst.SelectedIndex = 0
            End If
        Catch ex As Exception
            MessageBox.Show("Error loading lists " & ex.Message)
            FileClose()
        End Try
    End Sub

    Private Sub Setlistbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Setlistbtn.Click
        If closeme = True Then
            Close()
            Exit Sub
        End If

        ' Blanks all slots of list y first, so slots beyond the new item count do not keep old
        ' entries. The result stays in memory until savelists writes it.
        For x = 1 To entnum(y)
            Allists(y, x) = ""
        Next x

        For x = 1 To Listlst.Items.Count
            Allists(y, x) = Listlst.Items(x - 1)
        Next x
        ' Maroon marks Listlst as copied into Allists; the edit handlers turn the button blue to
        ' show pending changes.
        Setlistbtn.BackColor = Color.Maroon
        playclick()
    End Sub
    Private Sub fillselectedlist()
        ' Sets the shared y that Setlistbtn, the edit handlers and the pasture checks all rely on.
        y = Listoflistlst.SelectedIndex + 1
        listnamelbl.Text = Listoflistlst.Text

        Lengthlbl.Text = "Length " & chrmax(y)
        Numitmlbl.Text = "Item limit " & entnum(y)
        Listlst.Items.Clear()
        For x = 1 To entnum(y)
            ' Blank slots are skipped, so Listlst holds only used entries and its count can be
            ' below entnum(y).
            If Len(Allists(y, x).Trim) > 0 Then Listlst.Items.Add(Allists(y, x))
        Next x
        tempnum = Listlst.Items.Count
        ' length is the limit that entrytxbx_TextChanged enforces on typed entries.
        length = chrmax(y)
        ' The breed-abbreviation picker is offered only for list 16 and only when the RDFnum
        ' setting is "124".
        If y = 16 And My.Settings.RDFnum = "124" Then Breedbtn.Visible = True Else Breedbtn.Visible = False
    End Sub
    ''' <summary>
    ''' Writes every list from Allists, not just the one shown. The position math mirrors loadlists,
    ''' so each slot lands where loadlists will read it.
    ''' </summary>
    Private Sub savelists()
        Dim holdy As Integer = y
        Try
            For y = 1 To 16
                filenum = FreeFile()
                FileOpen(filenum, Bustdir & "\Lists\" & Listname(y), OpenMode.Binary)
                count = 0
                For x = 1 To entnum(y)
                    line = count + 1
                    ' Pads each entry with spaces to exactly chrmax(y) characters, e.g. "Large" in
                    ' list 4 becomes "Large  ". This relies on no entry being longer than its
                    ' slot.
                    temp = Allists(y, x) & New String(" ", chrmax(y) - (Len(Allists(y, x))))
                    FilePut(filenum, temp, line)
                    count = count + chrmax(y)
                Next x
                FileClose()
            Next y

        Catch ex As Exception
            MessageBox.Show("Error saving lists " & ex.Message)
            FileClose()
        End Try
        y = holdy
    End Sub

    Private Sub Savebtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Savebtn.Click
        If closeme = True Then
            Close()
            Exit Sub
        End If

        savelists()
        MessageBox.Show("Lists have been saved")
        playclick()
    End Sub

    Private Sub playclick()
        Dim player As New System.Media.SoundPlayer()
        player.Stream = My.Resources.staple_02
        ' WaitToComplete blocks the form until the sound ends.
        My.Computer.Audio.Play(player.Stream, AudioPlayMode.WaitToComplete)
    End Sub

    Private Sub Listoflistlst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Listoflistlst.SelectedIndexChanged
        If closeme = True Then
            Close()
            Exit Sub
        End If
        Replacebtn.Enabled = True
        Deletebtn.Enabled = True

        fillselectedlist()
        entrytxbx.Clear()
        entrytxbx.Focus()
        sort = True
        sortcountlbl.Text = " "
    End Sub

    Private Sub sortlstbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sortlstbtn.Click
        sort = True
        sortcountlbl.Text = " "
    End Sub

    Private Sub Listlst_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Listlst.MouseDoubleClick
        Dim holditem As String
        Dim holdnum As Integer

        Try
            ' The size list (index 3) and the pasture list (index 14) cannot be reordered.
            If Listoflistlst.SelectedIndex = 3 Or Listoflistlst.SelectedIndex = 14 Then
                Exit Sub
            End If
            ' acount keeps its value between double-clicks. It is the position the next clicked
            ' item moves to, minus one.
            Static acount As Integer = 0

            If sort = True Then
                sort = False
                ' On the first list, slot 0 holds the "BODY COLOR" heading, so a new pass starts
                ' filling at 1 and a click on the heading is ignored.
                If Listoflistlst.SelectedIndex = 0 Then
                    If Listlst.SelectedIndex = 0 Then
                        Exit Sub
                    Else
                        acount = 0
                    End If
                Else
                    acount = -1
                End If
            End If

            ' Example: after a reset acount is −1. Double-clicking item 3 makes acount 0 and swaps
            ' item 3 with item 0, and the label shows 1. The next double-click moves an item to
            ' slot 1.
            acount = acount + 1
            sortcountlbl.Text = (acount + 1).ToString
            ' holdnum must be read before SelectedIndex is moved to acount, because that
            ' assignment changes the selection.
            holdnum = Listlst.SelectedIndex
            Listlst.SelectedIndex = acount
            holditem = Listlst.Items(acount)
            temp = Listlst.Items(holdnum)
            If acount = holdnum Then Exit Sub

            ' Exit, none and Clear entries stay where they are, and acount is stepped back so the
            ' slot can still be filled.
            If temp.ToUpper = "EXIT" Or temp.ToUpper = "NONE" Or temp.ToUpper = "CLEAR" Then
                acount = acount - 1
                Exit Sub
            Else
                Listlst.Items(acount) = temp
                Listlst.Items(holdnum) = holditem
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Listlst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Listlst.SelectedIndexChanged
        If closeme = True Then
            Close()
            Exit Sub
        End If
        ' In the pasture list, setting SelectedIndex here raises this event again. The selection
        ' therefore climbs while the entry above contains "none", ending on the first "none" of a
        ' run. Example: A, none, none, B; selecting index 2 ends on index 1.
        If Listlst.SelectedIndex > 0 Then
            temp = Listlst.Items(Listlst.SelectedIndex - 1)
            If y = 15 And temp.Contains("none") Then
                Listlst.SelectedIndex = Listlst.SelectedIndex - 1
            End If
        End If
    End Sub

    Private Sub entrytxbx_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles entrytxbx.MouseClick
        If closeme = True Then
            Close()
        End If
        entrytxbx.Clear()
    End Sub

    ''' <summary>
    ''' Itemname is the value that Addbtn and Replacebtn insert. Text longer than the current list's
    ''' slot width is refused and cleared.
    ''' </summary>
    Private Sub entrytxbx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles entrytxbx.TextChanged
        Itemname = entrytxbx.Text
        If Len(Itemname) > length Then
            MessageBox.Show("Max length is " & length)
            entrytxbx.Text = ""
        End If
    End Sub

    Private Sub Addbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Addbtn.Click
        If closeme = True Then
            Close()
            Exit Sub
        End If

        ' The size list (4) is read-only in Add, Replace, Delete and Clear.
        If y = 4 Then Exit Sub
        If entrytxbx.Text = "" Then Exit Sub
        If Listlst.Items.Count >= entnum(y) Then
            MessageBox.Show("List is full- Use Replace")
            Exit Sub
        End If
        tempnum = Listlst.Items.Count

        ' The color list keeps "BODY COLOR" at the top, so the new item goes in at index 1.
        ' Example: BODY COLOR, A, B becomes BODY COLOR, new, A, B.
        If y = 1 Then
            For x = 1 To Listlst.Items.Count - 1
                shuffle(x) = Listlst.Items(x)
                temp = Listlst.Items(x)
            Next x
            count = Listlst.Items.Count - 2
            Listlst.Items.Clear()
            Listlst.Items.Add("BODY COLOR")
            Listlst.Items.Add(Itemname)
            For x = 1 To tempnum - 1
                Listlst.Items.Add(shuffle(x))
            Next x
            entrytxbx.Clear()
            Setlistbtn.BackColor = Color.Blue
        Else
            ' Other lists get the new item at the top: X, Y becomes new, X, Y.
            For x = 0 To Listlst.Items.Count - 1 'Save the old list in shuffle
                shuffle(x + 1) = Listlst.Items(x)
            Next x
            count = Listlst.Items.Count - 1
            Listlst.Items.Clear()
            Listlst.Items.Add(Itemname)
            For x = 1 To tempnum
                Listlst.Items.Add(shuffle(x))
            Next x
            entrytxbx.Clear()
            Setlistbtn.BackColor = Color.Blue
        End If
    End Sub

    Private Sub Replacebtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Replacebtn.Click
        If closeme = True Then
            Close()
            Exit Sub
        End If

        If y = 4 Then Exit Sub
        If entrytxbx.Text = "" Then Exit Sub
        selected = Listlst.SelectedIndex
        If selected < 0 Then Exit Sub
        temp = Listlst.Items(selected)
        ' Pasture rule: a named pasture can only be renamed to "none", and only a "none" slot can
        ' take a new name. Trying to rename one name to another shows this warning and then
        ' changes nothing.
        If y = 15 And temp <> "none" And Itemname <> "none" Then
            MessageBox.Show("If you have used these pastures by sending cows to them Changing them will cause errors to occur-- if you have not used a pasture--use 'replace' and name pasture 'none' then use replace to rename again", "Caution", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        If y = 15 And Itemname = "none" Then
            replaceapasture()
            Exit Sub
        ElseIf y = 15 And temp <> "none" Then
            Exit Sub
        End If

        ' Culled, Exit and Clear entries are protected, as is "none" in list 2.
        If temp.ToUpper = "CULLED" Then Exit Sub
        If temp = "Exit" Then Exit Sub
        If temp = "Clear" Then Exit Sub

        If y = 2 And temp = "none" Then Exit Sub
        Listlst.Items.RemoveAt(selected)
        Listlst.Items.Insert(selected, Itemname)

        entrytxbx.Clear()
        Setlistbtn.BackColor = Color.Blue
    End Sub

    Private Sub Deletebtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Deletebtn.Click
        If closeme = True Then
            Close()
            Exit Sub
        End If

        ' Pasture entries are never deleted, so slot positions stay fixed. The size list is
        ' read-only.
        If y = 4 Then Exit Sub
        If y = 15 Then Exit Sub
        selected = Listlst.SelectedIndex
        If selected < 0 Then Exit Sub
        temp = Listlst.Items(selected)
        If temp = "none" Then Exit Sub
        If temp = "Exit" Then Exit Sub
        If temp = "Clear" Then Exit Sub
        selected = Listlst.SelectedIndex

        Listlst.Items.RemoveAt(selected)
        Setlistbtn.BackColor = Color.Blue
    End Sub

    Private Sub Clearbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Clearbtn.Click
        If closeme = True Then
            Close()
            Exit Sub
        End If

        If y = 4 Then Exit Sub
        If y = 15 Then
            MessageBox.Show("If you have used these pastures by sending cows to them Removing them may cause errors to occur-- if you have not used a pasture--use 'replace' and name pasture 'none' then use replace to rename again")
        Else
            ' tempnum takes the DialogResult as a number, which is compared with vbCancel.
            tempnum = MessageBox.Show("Are you sure you want to clear this list?", "CLEAR LIST", MessageBoxButtons.OKCancel)
            Dim holdlist(5) As String
            Dim list As Integer = 0
            If tempnum = vbCancel Then Exit Sub
            ' Clearing keeps any special entries (Culled, Clear, Exit, none), in that order, and
            ' drops everything else.
            If Listlst.Items.Contains("Culled") Then
                list = list + 1
                holdlist(list) = "Culled"
            End If
            If Listlst.Items.Contains("Clear") Then
                list = list + 1
                holdlist(list) = "Clear"
            End If

            If Listlst.Items.Contains("Exit") Then
                list = list + 1
                holdlist(list) = "Exit"
            End If
            If Listlst.Items.Contains("none") Then
                list = list + 1
                holdlist(list) = "none"
            End If

            Listlst.Items.Clear()
            tempnum = list
            If tempnum > 0 Then
                For list = 1 To tempnum
                    Listlst.Items.Add(holdlist(list))
                Next list
            End If

            Setlistbtn.BackColor = Color.Blue
        End If
    End Sub
    Private Sub replaceapasture()
        ' Called only from Replacebtn with temp and selected already set there.
        If temp.ToUpper = "CULLED" Then Exit Sub

        Listlst.Items.RemoveAt(selected)
        Listlst.Items.Insert(selected, Itemname)

        entrytxbx.Clear()
        Setlistbtn.BackColor = Color.Blue
    End Sub
    Private Sub helpbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpbtn.Click
        helplbl.Visible = True
    End Sub
    Private Sub helplbl_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles helplbl.MouseClick
        helplbl.Visible = False
    End Sub


    Private Sub herdslst_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles herdslst.MouseLeave
        herdslst.Visible = False
    End Sub

    Private Sub herdslst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles herdslst.SelectedIndexChanged
        Dim holddir As String = ""
        ' The first herd's folder sits directly under UserDir. The other herds are under
        ' UserDir\Herdbook.
        If herdslst.SelectedIndex = 0 Then
            holddir = "\" & My.Settings.Herdone
            herdslbl.Text = My.Settings.Herdone
        End If
        If herdslst.SelectedIndex = 1 Then
            holddir = "\Herdbook\" & My.Settings.Herdtwo
            herdslbl.Text = My.Settings.Herdtwo
        End If
        If herdslst.SelectedIndex = 2 Then
            holddir = "\Herdbook\" & My.Settings.Herdthree
            herdslbl.Text = My.Settings.Herdthree
        End If
        If herdslst.SelectedIndex = 3 Then
            holddir = "\Herdbook\" & My.Settings.Herdfour
            herdslbl.Text = My.Settings.Herdfour
        End If
        herdslst.Visible = False
        Bustdir = My.Settings.UserDir & holddir
        herdslbl.Visible = True
        ' Reloading replaces Allists with the new herd's files, so Setlist changes that were not
        ' saved are lost.
        loadlists()
    End Sub

    Private Sub hredsbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hredsbtn.Click
        If closeme = True Then
            Close()
            Exit Sub
        End If
        herdslst.Visible = True
        herdslst.BringToFront()
    End Sub
    Private Sub abrevbixsbreeds()
        ' Runs only while brdnmlst is empty. Pairs are split on "/" and then on ",", so
        ' "Angus,Angs" becomes "Angus - Angs". A trailing comma only adds an unused third piece.
        If brdnmlst.Items.Count = 0 Then
            temp1 = "Angus,Angs/Belgian Blue,BelB/Charolais,Char/Hereford,Herf/Limousin,Lim/Simmental,Simt/Blond D Aquitaine,BdAq/Braunvieh,Brun/Chianina,Chia/Commercial,Comm/Dexter,Dext/Galloway,Gall/Gelbvieh,Gelb/Hays Converter,Hays/Highland,Hlnd/Lincoln Red,LcnR,/Lowline,LowL/Luing,Luig/Maine Anjou,Main/Marchigiana,Marc/Murray Grey,Mury/Parthenaise,Prth/Piedmontese,Pied/Pinzgauer,Pinz/Red Poll,RPol/Romagnola,Roma/Salers,Salr/Santa Gertrudis,SntG/Shorthorn,ShHn/South Devon,SDev/Speckle Park,SpPk/Tarentaise,Tart/Texas Longhorn,TxLn/Wagyu,Wagu/Welsh Black,WLBk"
            Dim stuff(40) As String, bstuff(40) As String
            Dim brden(1) As String
            bstuff = Split(temp1, "/")
            For x = 0 To bstuff.Length - 1
                brden = Split(bstuff(x), ",")
                brdnmlst.Items.Add(brden(0) & " - " & brden(1))
            Next x
            x = brdnmlst.Items.Count

        End If
    End Sub

    Private Sub Breedbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Breedbtn.Click
        Panel1.Show()
    End Sub

    Private Sub brdnmlst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles brdnmlst.SelectedIndexChanged
        Dim brden(1) As String
        temp = brdnmlst.SelectedItem.ToString
        ' brden(1) is the abbreviation after the " - " added by abrevbixsbreeds.
        brden = Split(temp, "-")
        If entrytxbx.Text = "" Then
            entrytxbx.Text = brden(1).Trim
        Else
            ' A four-letter entry already in the box is joined to the second pick with an X, e.g.
            ' AngsXHerf. This is nine characters and fits list 16's ten-character slot. Otherwise
            ' the box is left unchanged.
            If Len(entrytxbx.Text) = 4 Then entrytxbx.Text = entrytxbx.Text & "X" & brden(1).Trim
            Panel1.Hide()
        End If
    End Sub
End Class
