' Form partial that loads fixed-width pick lists for a herd and lets the user fill an entry box by
' clicking a ListView column and choosing from a popup ListBox. On load it lays out controls,
' builds cumulative field-boundary arrays from two width tables, collects herd names from settings
' and then calls getlists, which reads sixteen list files under Custdir into Catlist. A column
' click stores the column in colmnumber and copies the cell of the remembered row into entertxbx.
' Depending on cattletype, cowlists or calflists then maps that column through HBorder to a list
' index in the shared YY and fills Itemslst. Picking an item writes it into entertxbx and sets
' allmatch; the colour list takes two picks, background then foreground, joined with a slash.
Partial Public Class Importcsv
    Inherits System.Windows.Forms.Form

    Private Sub ListView1_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListView1.ColumnClick
        ' The edit uses row, the last selected item. This stays at its previous value when the
        ' selection is cleared; with no such row left in the list the box keeps its text.
        colmnumber = e.Column
        ' listheader is indexed by the ListView column number, so it needs one entry per column.
        colmname = listheader(colmnumber)
        If row < ListView1.Items.Count Then entertxbx.Text = ListView1.Items(row).SubItems(colmnumber).Text
        entertxlbl.Text = colmname
        ' Trim lets a header padded with spaces still match, and the Name column starts with an
        ' empty box rather than the old cell value.
        If colmname.Trim = "Name" Then
            entertxbx.Clear()
        End If
        ' When cattletype is neither value, no pick list opens and the box keeps the cell text.
        If cattletype = "Cows" Then
            cowlists()
        End If
        If cattletype = "Calves" Then
            calflists()
        End If
    End Sub

    ''' <summary>
    ''' Only the index of the first item in SelectedItems is kept in row; with MultiSelect on,
    ''' further selected items are ignored, and clearing the selection leaves row unchanged.
    ''' </summary>
    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        Dim itm As ListViewItem
        Dim sitm(20) As String
        If ListView1.SelectedItems.Count > 0 Then
            itm = ListView1.SelectedItems.Item(0)
            row = itm.Index
        Else
            itm = Nothing
        End If
    End Sub

    Private Sub Importcsv_Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.CenterToScreen()
        ListView1.View = View.Details
        ListView1.GridLines = True ' setting this property to true helps in identifying a blank row in case of inserting
        ListView1.MultiSelect = True

        Helptxbx.Height = 500
        Helptxbx.Width = 700
        ' AutoSize is off while the fixed size is set and ResizeControls runs, then turned back on
        ' afterwards so the panel can grow to its contents.
        Matchpanel.AutoSize = False
        Matchpanel.Width = 760
        Matchpanel.Height = 340
        Matchpanel.Top = 33
        Matchpanel.Left = 40
        Call ResizeControls()
        rmgrbx.AutoSize = True
        Matchpanel.AutoSize = True

        cf = {0, 4, 15, 8, 12, 25, 15, 7, 6, 12, 16, 50, 100, 10, 10, 10, 5, 5, 4, 120, 4, 4, 4, 8, 10}
        cw = {0, 15, 4, 12, 25, 15, 7, 6, 12, 16, 50, 100, 10, 10, 5, 10, 10, 15, 10, 10, 10, 6, 120, 4, 4, 10, 26}
        ' Calculations for boundaries or cumulative total of fields
        '' cow and calf tables
        tempnum = 1
        ' Each cfn(x) is 1 plus the widths before field x: cfn(1) = 1 + 0 = 1, cfn(2) = 1 + 4 = 5,
        ' cfn(3) = 5 + 15 = 20, up to cfn(24) = 455.
        For x = 1 To 24
            tempnum = tempnum + cf(x - 1)
            cfn(x) = tempnum
        Next
        ' tempnum is not reset, so this running total carries on from cfn(24): cfw(1) = 455 + 0 =
        ' 455, cfw(2) = 455 + 15 = 470.
        For x = 1 To 26
            tempnum = tempnum + cw(x - 1)
            cfw(x) = tempnum
        Next
        DateTimePicker1.CustomFormat = "MMM,dd,yyyy"
        DateTimePicker1.Value = Now
        '' need to get herd
        Custdir = My.Settings.UserDir & "\" & My.Settings.Herdone

        Herdlbl.Text = My.Settings.Herdone

        ' The first herd is always listed; each further herd setting holding "none" is skipped, so
        ' herds ends between 1 and 4.
        herdlst.Items.Add(My.Settings.Herdone)
        If My.Settings.Herdtwo <> "none" Then
            HerdsToolStripMenuItem.Visible = True
            Herdlbl.Visible = True
        End If
        If My.Settings.Herdtwo <> "none" Then
            herdlst.Items.Add(My.Settings.Herdtwo)
        End If
        If My.Settings.Herdthree <> "none" Then
            herdlst.Items.Add(My.Settings.Herdthree)
        End If
        If My.Settings.Herdfour <> "none" Then
            herdlst.Items.Add(My.Settings.Herdfour)
        End If
        herds = herdlst.Items.Count
        If herds > 1 Then
            Herdlbl.Visible = True
            HerdsToolStripMenuItem.Visible = True
            ' holddir is applied as a list index only when there is more than one herd.
            herdlst.SelectedIndex = My.Settings.holddir
            hrdslbl2.Text = Herdlbl.Text
            hrdslbl2.Visible = True
        End If

        Call getherdsz()
        yr = DateTime.Today.Year
        Yeartxbx.Text = yr
        ' mph records the panel height after AutoSize was turned back on.
        mph = Matchpanel.Height
        Call getlists()
        backuplbl.BringToFront()
    End Sub

    Private Sub ImportcsvFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportcsvFileToolStripMenuItem.Click
        backuplbl.Dispose()
    End Sub

    Private Sub backuplbl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles backuplbl.Click
        backuplbl.Dispose()
    End Sub


    Public Sub getlists()
        ' A UserDir of "none" skips loading entirely, leaving Catlist as it was.
        If My.Settings.UserDir = "none" Then
        Else
            Try
                ' entnum(YY) is how many entries list YY holds and chrmax(YY) the fixed width of
                ' each entry in bytes; both share their list number, 1 to 16, with Listname.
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
                    '' ===============================================================================
                    '' check for list file - if one doesn't exist tell user and 
                    ''==================================================================================
                    If My.Computer.FileSystem.FileExists(Custdir & "\" & "Lists" & "\" & Name) Then
                        '' list exists open and put in entries in lists
                        filenum = FreeFile()
                        FileOpen(filenum, Custdir & "\" & "Lists" & "\" & Name, OpenMode.Binary)
                        count = 0
                        ' Entries sit back to back, so entry XX starts at byte 1 + (XX - 1) *
                        ' chrmax(YY); for list 1 with width 12, entries start at bytes 1, 13, 25
                        ' and so on.
                        For XX = 1 To entnum(YY)
                            line = count + 1
                            '' the string is padded with spaces so each read takes a whole entry
                            temp = New String(" ", chrmax(YY))
                            FileGet(filenum, temp, line)
                            ' Trim removes the padding, so a blank slot becomes an empty string,
                            ' which the pick-list builders later skip.
                            lists(XX) = temp.Trim
                            count = count + chrmax(YY)

                        Next
                        FileClose(filenum)
                    Else
                        ' A missing file stops loading at that list: FileClose with no arguments
                        ' closes every open file, the form closes, and later lists stay unread.
                        MessageBox.Show(Name & "is not loaded--There is a problem accessing List files--Exiting Search")
                        FileClose()
                        Me.Close()
                        Return
                    End If
                    ' lists is a scratch buffer reused for each file; copying it into row YY of
                    ' Catlist keeps each list separate.
                    For XX = 1 To entnum(YY)
                        Catlist(YY, XX) = lists(XX)
                    Next

                Next
            Catch ex As Exception
                ' Any read error ends loading the same way as a missing file, with the exception
                ' text added to the message.
                FileClose()
                MessageBox.Show("There is a problem accessing List files--Exiting Search" + ex.Message)
                Me.Close()
                Return
            End Try
        End If
    End Sub
    ''' <summary>
    ''' A double click hides the list and drops any background colour held in temp1, abandoning a
    ''' two-step colour pick.
    ''' </summary>
    Private Sub Itemslst_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Itemslst.MouseDoubleClick
        Itemslst.Visible = False
        temp1 = ""
    End Sub

    Private Sub Itemslst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Itemslst.SelectedIndexChanged
        temp = Itemslst.Text
        ' YY is the list currently shown, set by cowlists, calflists or body. A pick from list 1
        ' is held in temp1 and then also handled by the Else branch below, which calls body to
        ' offer the foreground list.
        If YY = 1 Then                     ' is a background/foreground list
            temp1 = temp
        End If
        If YY = 2 Then    ' foreground list
            ' Example: background "A" then foreground "B" gives "A/B" in entertxbx; YY then goes
            ' back to 1 and the list for the current column is rebuilt, which also clears temp1.
            If temp1 <> "" And temp.ToUpper <> "NONE" Then
                temp = temp1 & "/" & temp
                entertxbx.Text = temp
                Itemslst.Visible = False
                temp1 = ""
                YY = 1
                If cattletype = "Cows" Then
                    cowlists()
                End If
                If cattletype = "Calves" Then
                    calflists()
                End If
                allmatch = True
            Else
                If temp1 <> "" Then
                    'user double clicks to pick back ground; just displays it leaving foreground empty
                    temp = temp1
                End If
                ' A foreground of NONE, or no stored background, ends the colour pick without
                ' joining; entertxbx keeps its current text and the column's list is rebuilt.
                YY = 1
                If cattletype = "Cows" Then
                    cowlists()
                End If
                If cattletype = "Calves" Then
                    calflists()
                End If
                allmatch = True

            End If
        Else
            If YY <> 2 Then
                ' replc keeps the old text of the cell at the remembered row and column before the
                ' box is overwritten.
                replc = ListView1.Items(row).SubItems(colmnumber).Text
            End If
            entertxbx.Text = temp
            Itemslst.Visible = False
            ' Only the background list leads on to the foreground list.
            If YY = 1 Then
                body()

            End If
            allmatch = True
        End If


    End Sub

    ''' <summary>
    ''' Switches YY to 2 and shows the non-blank foreground entries from Catlist; if the current
    ''' pick is "Exit" the list is hidden instead.
    ''' </summary>
    Private Sub body()
        If Itemslst.Text = "Exit" Then
            Itemslst.Visible = False
            Return
        End If
        Itemslst.Items.Clear()
        YY = 2
        For XX = 1 To entnum(2)
            If Catlist(YY, XX) <> "" Then

                Itemslst.Items.Add(Catlist(2, XX))
            End If
        Next
        itmht = Itemslst.GetItemHeight(0)
        ' The list is sized one row taller than its items: with 5 entries it is 6 item heights.
        Itemslst.Height = itmht * (Itemslst.Items.Count + 1)
        If Itemslst.Items.Count > 0 Then
            Itemslst.Visible = True
        End If

    End Sub


    ''' <summary>
    ''' Cow version of the pick-list builder: hides and empties Itemslst, clears allmatch and temp1,
    ''' then maps the clicked column to a list index in YY.
    ''' </summary>
    Private Sub cowlists()
        Itemslst.Visible = False
        Itemslst.Items.Clear()
        allmatch = False
        temp1 = ""

        ' cowlists adds 1 to the HBorder value, while calflists subtracts 1, so each has its own
        ' field numbering.
        tempnum = HBorder(colmnumber) + 1
        ' These fields are typed straight into entertxbx, so no list is shown.
        If tempnum = 1 Or tempnum = 2 Or tempnum = 7 Or tempnum = 9 Or tempnum = 14 Or tempnum = 16 Or tempnum = 17 Or tempnum > 20 Then
            ' No changes to record input directly
            entertxbx.Focus()
            Exit Sub
        End If
        If tempnum = 0 Then
            '' originID does nothing
            YY = 19
        End If
        ' Field 3 is a date and uses DateTimePicker1 instead of a list.
        If tempnum = 3 Then
            DateTimePicker1.Visible = True
            Exit Sub
        End If
        If tempnum = 4 Then
            YY = 1 '' cow b/f color list
        End If
        If tempnum = 5 Then
            YY = 3 ''eized
        End If
        If tempnum = 6 Then
            YY = 4 ''siize
        End If
        If tempnum = 8 Then
            YY = 8   '   cattle condition
        End If
        If tempnum = 10 Then
            YY = 9   '   cattle body health
        End If
        If tempnum = 11 Then
            YY = 10   '   cattle treatments
        End If
        If tempnum = 12 Then
            YY = 15   '   Pasture
        End If
        If tempnum = 13 Then
            YY = 16   '   Bulls
        End If
        If tempnum = 15 Then
            YY = 14   '   mothering
        End If
        If tempnum = 18 Then
            YY = 11   '   manure condition
        End If
        If tempnum = 19 Then
            YY = 12   '   bag
        End If
        If tempnum = 20 Then
            YY = 13   '   feet
        End If

        ' Blank entries and any entry reading EXIT or CLEAR in any letter case are left out of the
        ' popup.
        For XX = 1 To entnum(YY)
            If Not (Catlist(YY, XX) = "" Or Catlist(YY, XX).ToUpper = "EXIT" Or Catlist(YY, XX).ToUpper = "CLEAR") Then

                Itemslst.Items.Add(Catlist(YY, XX))
            End If
        Next
        ' ANY/ALL is appended after the file entries, so it is the last choice in these lists.
        If YY = 7 Then     ' for both front and rear feet
            Itemslst.Items.Add("ANY/ALL")
        End If
        If YY = 11 Then
            Itemslst.Items.Add("ANY/ALL")
        End If
        ' For the Bulls list (16) the height is left as it was instead of fitted to the entry
        ' count.
        If YY <> 16 Then
            itmht = Itemslst.GetItemHeight(0)
            Itemslst.Height = itmht * (Itemslst.Items.Count + 1)
        End If
        ' An empty list stays hidden.
        If Itemslst.Items.Count > 0 Then
            Itemslst.Visible = True
            Itemslst.BringToFront()
        End If
    End Sub
    ''' <summary>
    ''' Calf version of cowlists with its own mapping: HBorder minus 1, direct typing for fields
    ''' below 3, 8, 9 and above 13, and field 7 using list 18.
    ''' </summary>
    Private Sub calflists()
        Try

            Itemslst.Visible = False
            Itemslst.Items.Clear()
            allmatch = False
            temp1 = ""
            tempnum = HBorder(colmnumber) - 1
            If tempnum < 3 Or tempnum = 8 Or tempnum = 9 Or tempnum > 13 Then
                ' No changes to record input directly
                entertxbx.Focus()
                Exit Sub
            End If
            If tempnum = 3 Then
                DateTimePicker1.Visible = True
                Exit Sub
            End If
            If tempnum = 4 Then
                YY = 1 '' cow b/f color list
            End If
            If tempnum = 5 Then
                YY = 3 ''eized
            End If
            If tempnum = 6 Then
                YY = 4 ''siize
            End If
            '' new colors follow with feze conditions but need different list
            If tempnum = 7 Then
                YY = 18 ''eized
            End If
            If tempnum = 8 Then
                YY = 5 ''condition
            End If
            If tempnum = 10 Then
                YY = 6 '' eyes
            End If
            If tempnum = 11 Then
                YY = 7 '' vaccine
            End If
            If tempnum = 12 Then
                YY = 15   '   Pasture
            End If
            If tempnum = 13 Then
                YY = 16   '   Bulls
            End If
            ' The same filtering as in cowlists applies, without the ANY/ALL entry.
            For XX = 1 To entnum(YY)
                If Not (Catlist(YY, XX) = "" Or Catlist(YY, XX).ToUpper = "EXIT" Or Catlist(YY, XX).ToUpper = "CLEAR") Then

                    Itemslst.Items.Add(Catlist(YY, XX))
                End If
            Next
            If YY <> 16 Then
                itmht = Itemslst.GetItemHeight(0)
                Itemslst.Height = itmht * (Itemslst.Items.Count + 1)
            End If
            If Itemslst.Items.Count > 0 Then
                Itemslst.Visible = True
                Itemslst.BringToFront()
            End If
        Catch ex As Exception
            ' Any error while building the list is reported in a message box, and the list keeps
            ' whatever was added before the error.
            MessageBox.Show("Please inform Pat of this and any other Errors you encounter " + ex.Message)
        End Try
    End Sub
End Class
