' Loads the herd's active cows into the match list, pairs incoming tags with them, and handles
' herd selection and the reader column-order table. getcowlist walks fixed 64-byte directory slots
' and calls cowrecord for each active cow. Both share the form-level count, line, temp, x and
' herdnumber fields, so cowrecord must finish before getcowlist reads the next slot.
' AutoMatchbtn_Click relies on the SelectedIndexChanged handlers of Inlst and selectfromlst to
' supply the compared values, and uses the finding flag to signal a scan in progress. The rm
' handlers let the user reorder column names and save their positions to Tagreader.kd.
Partial Public Class MoveIn
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set in cowrecord's Catch so getcowlist stops listing instead of using a partly read record;
    ''' reset to False at the start of each read.
    ''' </summary>
    Private cowreadfailed As Boolean

    Public Sub getcowlist()
        'this  sub routine gets the directory lists of allcows in the selected herdnumber&
        '&fills the main cow list with the cows tag number, ccia number and gender
        'it also disregards those cows that have been culled
        'it uses procedure (cowrecord) to read the  contents of each cow's record whenn
        'the tag number matches it exits the routine

        selectfromlst.Items.Clear()
        Try
            out = "no"
            temp = ""

            ' Each slot is four 16-character fields at byte position tg*64 + count + 1, so slot 2,
            ' field 3 starts at 2*64 + 32 + 1 = 161. The upper bound Herdsize is inclusive.
            For tg = 0 To My.Settings.Herdsize
                count = 0
                x = 1
                For x = 1 To 4
                    line = (tg * 64) + count + 1
                    temp = New String(" ", 16)
                    FileGet(dirfilenum, temp, line)
                    temp = temp.Trim
                    ' When a cow is being sent (sendcow "yes"), a first field equal to ctag stops
                    ' the scan with herdnumber set to that slot. Listing reads every slot.
                    If x = 1 And sendcow = "yes" And ctag = temp Then
                        'selects correct herd number to read only selected herdnumber, the exits herd list program.
                        herdnumber = tg
                        Exit Sub

                    ElseIf temp = "#" Then
                        ' A "#" in any field ends the directory, so the remaining slots are never
                        ' read.
                        out = "none"
                        Exit Sub
                    End If
                    cwdir(x) = temp
                    count = count + 16
                Next x
                If sendcow = "no" Then
                    Cowname = cwdir(1).Trim
                    ' Field 2 holds the record number that cowrecord uses to find the cow's
                    ' 522-byte record.
                    herdnumber = cwdir(2)
                    cull = cwdir(4).Trim
                    If out = "no" And cull.ToUpper = "ACTIVE" Then
                        ' This call changes count, line and temp before the next slot is read.
                        cowrecord()
                        If cowreadfailed Then Exit Sub
                        ctag = cow(1)
                        ccia = cow(9)
                        ' Every listed cow is marked F whatever its record says, so an entry
                        ' reads, for example, "123, 456, F".
                        sex = "F"
                        temp = ctag + ", " + ccia + ", " + sex
                        selectfromlst.Items.Add(temp)
                    End If
                End If
            Next tg

        Catch ex As Exception
            MessageBox.Show("An Error has occured while loading Cow files files---Please Inform Alex-  " + ex.Message)
            ' FileClose with no arguments closes every file opened with FileOpen, including the
            ' directory and cow files, so they must be reopened before another scan.
            FileClose()
            Exit Sub
        End Try


    End Sub

    Public Sub cowrecord()
        'this sub fills each cow's record with the cow data as written in the cow's record
        'and trims each field of the cow record

        Try

            cowreadfailed = False
            count = 0
            Dim tg As Integer = herdnumber
            x = 1
            For x = 1 To 26
                ' Fields follow one another with widths cw(1) to cw(26). count adds up those
                ' widths, so field x starts at herdnumber*522 plus the earlier widths plus 1.
                line = (tg * 522) + count + 1
                temp = New String(" ", cw(x))
                FileGet(cowfilenum, temp, line)

                ' While a cow is being sent, field 9 is overwritten on disk with ccia padded to
                ' the field width, so cow(9) then holds the new value. A ccia longer than cw(9)
                ' gives a negative padding count, which throws and sets cowreadfailed.
                If x = 9 And sendcow = "yes" Then
                    temp = ccia + New String(" ", cw(x) - Len(ccia))
                    FilePut(cowfilenum, temp, line)
                End If
                count = count + cw(x)
                cow(x) = temp.Trim
            Next x

        Catch ex As Exception
            MessageBox.Show("Error getting cow's record--Please inform Alex- " + ex.Message)
            cowreadfailed = True
            FileClose()
            Exit Sub

        End Try
    End Sub
    Private Sub AutoMatchbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoMatchbtn.Click
        match = "yes"
        Dim a, b As Integer
        Dim found As String = "no"
        For a = 0 To (Inlst.Items.Count - 1)
            ' Setting SelectedIndex raises SelectedIndexChanged. Itag, Isex, Stag, Ssex, Sccia and
            ' ccia are compared here but not assigned in this method. -1 first, so that a row
            ' already selected raises it too.
            Inlst.SelectedIndex = -1
            Inlst.SelectedIndex = a
            ' Each row is unchecked first and rechecked only on a match, so running the match
            ' again clears stale checks.
            Inlst.SetItemChecked(a, False)
            ' finding stays "yes" through the inner scan while each match-list row is selected. It
            ' is set to "no" before the final reselect of the matched row.
            finding = "yes"
            For b = 0 To (selectfromlst.Items.Count - 1)
                found = "no"
                selectfromlst.SelectedIndex = b
                If Stag <> "" Then
                    temp = Stag
                    If Stag.Contains(" ") Then
                        ' A tag containing a space loses its first two characters: "A 1234"
                        ' (length 6) becomes Mid from position 3 for 4 characters, "1234". The
                        ' original stays in temp so either form can match Itag.
                        Stag = Mid(Stag, 3, Len(Stag) - 2)
                    End If
                    If Itag = Stag Or Itag = temp Then
                        found = "yes"
                        ' In double mode a tag match also needs the sexes to agree.
                        If namesequence = "double" Then
                            If Isex = Ssex Then
                                found = "yes"
                            Else
                                found = "no"
                            End If
                        End If
                    End If
                End If
                Sccia = Sccia.Trim
                ' A CCIA match sets found whatever the tag and sex checks decided, so it can
                ' override a sex mismatch.
                If Sccia = ccia Then
                    found = "yes"
                End If
                If found = "yes" Then
                    Createfilebtn.Enabled = False
                    finding = "no"
                    ' Setting -1 and then b makes the handler run again for row b with finding
                    ' "no", even though b is already selected.
                    selectfromlst.SelectedIndex = -1
                    selectfromlst.SelectedIndex = b
                    Inlst.SetItemChecked(a, True)
                    Exit For
                End If
            Next b
            finding = "no"
        Next a
    End Sub

    Private Sub HideMtchbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HideMtchbtn.Click
        If HideMtchbtn.Text.Contains("Hide") Then
            selectfromlst.Visible = False
            HideMtchbtn.Text = "Show Match list"
        Else
            selectfromlst.Visible = True
            HideMtchbtn.Text = "Hide Match list"

        End If

    End Sub
    Private Sub HerdsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HerdsToolStripMenuItem.Click
        Herdslst.Visible = True
        Herdslst.BringToFront()
        Dim a, b, c As Integer
        a = HerdsToolStripMenuItem.Bounds.Left
        b = HerdsToolStripMenuItem.Height
        c = HerdsToolStripMenuItem.Bounds.Top
        ' The list opens 5 pixels, scaled by ratio, below the menu item. For example, Top 2,
        ' Height 20 and ratio 1.5 give y = 2 + 20 + CInt(7.5) = 30, since CInt rounds halves to
        ' even.
        Herdslst.Location = New Point(a, b + c + CInt(5 * ratio))

    End Sub
    Private Sub Herdslst_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Herdslst.MouseLeave
        Herdslst.Visible = False

    End Sub
    Private Sub herdslst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Herdslst.SelectedIndexChanged
        Dim dir As String = ""
        ' Herd one lives directly under UserDir, while herds two to four sit under a Herdbook
        ' subfolder. Any other index leaves dir empty, so Custdir becomes UserDir itself.
        If Herdslst.SelectedIndex = 0 Then
            dir = "\" + My.Settings.Herdone
            Herdlbl.Text = My.Settings.Herdone
            account = My.Settings.CLIAaccount
            prem = My.Settings.Premises

        End If
        If Herdslst.SelectedIndex = 1 Then

            dir = "\Herdbook\" + My.Settings.Herdtwo
            Herdlbl.Text = My.Settings.Herdtwo
            account = My.Settings.CLIAaccount2
            prem = My.Settings.Premises2
        End If
        If Herdslst.SelectedIndex = 2 Then

            dir = "\Herdbook\" + My.Settings.Herdthree
            Herdlbl.Text = My.Settings.Herdthree
            account = My.Settings.CLIAaccount3
            prem = My.Settings.Premises3
        End If
        If Herdslst.SelectedIndex = 3 Then

            dir = "\Herdbook\" + My.Settings.Herdfour
            Herdlbl.Text = My.Settings.Herdfour
            account = My.Settings.CLIAaccount4
            prem = My.Settings.Premises4
        End If
        Herdslst.Visible = False
        ' Custdir, account and prem are all set before getherdsz and GetNewtags are called.
        Custdir = My.Settings.UserDir + dir
        Herdlbl.Visible = True
        herdslstbx.SelectedIndex = Herdslst.SelectedIndex
        getherdsz()
        GetNewtags()
        Herdslst.Visible = False
    End Sub
    Private Sub MatchToColomsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MatchToColomsToolStripMenuItem.Click
        rmgrbx.Visible = True

        ' Pads the list to at least four entries with "Nothing". Each check adds at most one, so a
        ' one-item list reaches four but an empty list stops at three.
        If rmlst1.Items.Count < 4 Then
            rmlst1.Items.Add("Nothing")
        End If
        If rmlst1.Items.Count < 4 Then
            rmlst1.Items.Add("Nothing")
        End If
        If rmlst1.Items.Count < 4 Then
            rmlst1.Items.Add("Nothing")
        End If
    End Sub
    Private Sub rmhlplbl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rmhlplbl.Click
        rmhptxbx.Visible = True
    End Sub
    Private Sub rmhptxbx_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rmhptxbx.MouseClick
        rmhptxbx.Visible = False
    End Sub
    Private Sub rmlst1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rmlst1.MouseDown
        ' MouseDown takes the selected item out of the list into the shared s. MouseUp puts it
        ' back after whichever row is then selected, or at the end. s is Nothing when no row was
        ' selected, so MouseUp does nothing.
        selctd = rmlst1.SelectedIndex
        If selctd < 0 Then
            s = Nothing
            Exit Sub
        End If
        s = rmlst1.Items(selctd)
        rmlst1.Items.Remove(s)
    End Sub
    Private Sub rmlst1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rmlst1.MouseUp
        If s Is Nothing Then Exit Sub
        If rmlst1.SelectedIndex >= 0 Then
            rmlst1.Items.Insert(rmlst1.SelectedIndex + 1, s)
        Else
            rmlst1.Items.Add(s)
        End If
    End Sub
    Private Sub rmlst1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rmlst1.SelectedIndexChanged

    End Sub
    Private Sub rmlst2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rmlst2.SelectedIndexChanged

    End Sub
    Private Sub rmsavebtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rmsavebtn.Click
        tgrd = ""
        temp = ""
        ' For each name in rm1 order, the current position of every list item with that name is
        ' appended. For example, rm1 Tag, CCIA, Sex, Nothing with the list ordered CCIA, Tag,
        ' Nothing, Sex gives "1,0,3,2". A name that appears twice adds both positions each time it
        ' is met.
        For y = 0 To (rmlst1.Items.Count - 1)
            For x = 0 To (rmlst1.Items.Count - 1)
                If rm1(y) = rmlst1.Items(x).ToString() Then
                    temp1 = rmlst1.Items(x).ToString()
                    temp = temp & x.ToString() & ","
                End If
            Next x
        Next y

        ' Removes the trailing comma the loop leaves after the last position.
        tgrd = temp.Trim(",")

        rmgrbx.Visible = False

        ' The table is always stored under herd one's folder, whichever herd is selected.
        If My.Computer.FileSystem.DirectoryExists(My.Settings.UserDir + "\" + My.Settings.Herdone + "\CCIAMove") = False Then
            My.Computer.FileSystem.CreateDirectory(My.Settings.UserDir + "\" + My.Settings.Herdone + "\CCIAMove")
        End If
        'save table to directory

        Dim Path = My.Settings.UserDir + "\" + My.Settings.Herdone + "\CCIAMove\Tagreader.kd"
        If Path = "" Then
            filelistbx.Visible = False
            Exit Sub
        End If
        filenum = FreeFile()
        ' Output mode replaces any earlier table, and Write stores tgrd as a quoted string.
        FileOpen(filenum, Path, OpenMode.Output)
        Write(filenum, tgrd)
        FileClose()
    End Sub
    Private Sub rmextbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rmextbtn.Click
        rmgrbx.Visible = False
    End Sub
    Private Sub MinimizeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MinimizeToolStripMenuItem.Click
        Me.WindowState = FormWindowState.Minimized

    End Sub
End Class
