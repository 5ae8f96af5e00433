Imports System.IO
Imports WindowsApplication1.Mainpage
Imports System.Data.OleDb
Partial Public Class Mainpage
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills a new file with Herdsize + 1 records (herd numbers 0 through Herdsize), each slot
    ''' holding "#" padded to 16 characters; an existing file is left untouched.
    ''' </summary>
    Private Sub extracowdata()
        'makes the Extracow file
        If My.Computer.FileSystem.FileExists(Custdir & "\HerdFiles" & "\HBExtra.kd") Then
        Else
            Try
                Dim Custdirh As String = Custdir & "\HerdFiles"
                Dim Memberno As Integer = 0

                Dim l As Integer = FreeFile()
                FileOpen(l, Custdirh & "\HBExtra.kd", OpenMode.Binary)

                ' Herd numbers above Herdsize have no record, so reads and writes for them fall
                ' beyond the space laid out here.
                For f = Memberno To My.Settings.Herdsize
                    count = 0
                    For w = 1 To 10

                        temp = "#"
                        temp = temp & New String(" "c, 16 - Len(temp))
                        ' Binary-mode positions are 1-based byte offsets, so herd 2, slot 3 (count
                        ' 32) starts at 2 * 160 + 32 + 1 = 353.
                        line = f * 160 + count + 1
                        FilePut(l, temp, line)
                        count = count + 16

                    Next
                Next
                FileClose(l)
            Catch ex As Exception
                MessageBox.Show("Your computer did not allow Extra Cow file to be formed")
                ' Closes every file the program has open, not only this one.
                FileClose()
            End Try
        End If
    End Sub

    Private Sub getextracowdata()
        Dim b As Integer
        If My.Computer.FileSystem.FileExists(Custdir & "\HerdFiles" & "\HBExtra.kd") Then
        Else
            extracowdata()
        End If
        ' Clears index 0 as well, although only slots 1 to 10 come from the file; if the read
        ' fails, all slots stay empty.
        For b = 0 To 10
            extcow(b) = ""
        Next
        Try
            Dim Custdirh As String = Custdir & "\HerdFiles"
            Dim l As Integer = FreeFile()

            FileOpen(l, Custdirh & "\HBExtra.kd", OpenMode.Binary)
            count = 0
            tg = herdnumber
            For t = 1 To 10
                ' FileGet reads as many characters as temp already holds, so the 16 spaces set the
                ' read length to one slot.
                temp = New String(" "c, 16)
                line = tg * 160 + count + 1

                FileGet(l, temp, line)
                count = count + 16

                ' Trim removes the padding, so an unused slot compares equal to "#".
                extcow(t) = temp.Trim
            Next
            FileClose(l)

        Catch ex As Exception
            FileClose()
        End Try
        ' Gest runs first because, for a culled cow, it sets extcow(2) to "#", which then hides
        ' box 2.
        Gest()
        If extcow(2) = "#" Then Cwexttxbx2.Hide() : Cwextlb2.Hide()
        If extcow(3) = "#" Then Cwexttxbx3.Hide() : Cwextlb3.Hide()
        If extcow(4) = "#" Then Cwexttxbx4.Hide() : Cwextlb4.Hide()
        If extcow(5) = "#" Then Cwextlb5.Hide() : Cwexttxbx5.Hide()
        If extcow(6) = "#" Then Cwexttxbx6.Hide() : Cwextlb6.Hide()
        If extcow(7) = "#" Then Cwexttxbx7.Hide() : Cwextlb7.Hide()
        If extcow(8) = "#" Then Cwexttxbx8.Hide() : Cwextlb8.Hide()
        If extcow(9) = "#" Then Cwexttxbx9.Hide() : Cwextlb9.Hide()
        If extcow(10) = "#" Then Cwexttxbx10.Hide() : Cwextlb10.Hide()

        Cwexttxbx1.Text = extcow(1)
        Cwexttxbx2.Text = extcow(2)
        Cwexttxbx3.Text = extcow(3)
        Cwexttxbx4.Text = extcow(4)
        Cwexttxbx5.Text = extcow(5)
        Cwexttxbx6.Text = extcow(6)
        Cwexttxbx7.Text = extcow(7)
        Cwexttxbx8.Text = extcow(8)
        Cwexttxbx9.Text = extcow(9)
        Cwexttxbx10.Text = extcow(10)
        Gest()
        If extcow(2) <> "#" Then Cwexttxbx2.Show() : Cwextlb2.Show()
        If extcow(3) <> "#" Then Cwexttxbx3.Show() : Cwextlb3.Show()
        If extcow(4) <> "#" Then Cwexttxbx4.Show() : Cwextlb4.Show()
        If extcow(5) <> "#" Then Cwexttxbx5.Show() : Cwextlb5.Show()
        If extcow(6) <> "#" Then Cwexttxbx6.Show() : Cwextlb6.Show()
        If extcow(7) <> "#" Then Cwexttxbx7.Show() : Cwextlb7.Show()
        If extcow(8) <> "#" Then Cwexttxbx8.Show() : Cwextlb8.Show()
        If extcow(9) <> "#" Then Cwexttxbx9.Show() : Cwextlb9.Show()
        If extcow(10) <> "#" Then Cwexttxbx10.Show() : Cwextlb10.Show()
    End Sub
    Private Sub putextracowdata()
        If My.Computer.FileSystem.FileExists(Custdir & "\HerdFiles" & "\HBExtra.kd") Then
        Else
            extracowdata()
        End If
        ' The file may already have been created above before a negative herd number stops the
        ' save.
        If herdnumber < 0 Then
            Exit Sub
        End If
        Try
            Dim Custdirh As String = Custdir & "\HerdFiles"
            Dim l As Integer = FreeFile()

            FileOpen(l, Custdirh & "\HBExtra.kd", OpenMode.Binary)
            count = 0
            tg = herdnumber
            For t = 1 To 10
                ' A slot that was never filled ends the write, leaving that slot and later ones as
                ' they are on disk.
                If extcow(t) Is Nothing Then Exit For
                ' Blanks are changed to "#" inside extcow as well, so the in-memory copy matches
                ' the file.
                If extcow(t).Trim = "" Then extcow(t) = "#"
                ' A value longer than 16 characters makes the padding count negative, which throws
                ' and ends in the Catch message.
                temp = extcow(t) & New String(" "c, 16 - Len(extcow(t)))
                line = tg * 160 + count + 1
                FilePut(l, temp, line)
                count = count + 16

            Next
            FileClose(l)
        Catch ex As Exception
            MessageBox.Show("unable to save Extra Cow file")
            FileClose()
        End Try
    End Sub
    '****************************END FUNCTIONS*************************************************************************************
    Private Sub Morebtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Morebtn.Click
        If Cowextpnl.Visible = True Then
            Cowextpnl.Hide()
            Morebtn.Text = "More"
        Else
            Cowextpnl.Show()
            Cowextpnl.BringToFront()
            ' Recomputes the date boxes each time the panel opens, using the current B/C label.
            Gest()
            Morebtn.Text = "Less"
        End If
    End Sub

    Private Sub Cwextlbexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cwextlbexit.Click
        Morebtn.Text = "More"
        Cowextpnl.Hide()
    End Sub

    Private Sub Cwextbdtypelbl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cwextbdtypelbl.Click
        If Cwextbdtypelbl.Text = "B" Then
            Cwextbdtypelbl.Text = "C"
        Else
            Cwextbdtypelbl.Text = "B"
        End If
        ' Changing the label between B and C changes the offset Gest adds to the stored dates, so
        ' the boxes are redrawn.
        Gest()
    End Sub
    ''' <summary>
    ''' When cow(12) contains "CULL", box 1 shows extcow(1) as stored. Otherwise box 1 shows
    ''' extcow(1) plus 281 days under label "B" or plus 289 days under "C", and box 2 does the same
    ''' with extcow(2). With label "B", Jan 01 2020 shows as Oct 08 2020. Only the displayed text
    ''' changes; extcow still holds the dates that were entered.
    ''' </summary>
    Private Sub Gest()
        ' Resetting addtext before clearing and refilling the boxes stops their TextChanged
        ' handlers from saving these display changes.
        addtext = False
        Cwexttxbx1.Clear()
        Cwexttxbx2.Clear()
        If cow(12).ToUpper.Contains("CULL") Then
            Cwextlb1.Text = "Culled on"
            Cwexttxbx1.Text = extcow(1)
            ' Marks the second slot unused for culled cows, and the next save writes that "#" to
            ' the file.
            extcow(2) = "#"
        Else
            Cwextlb1.Text = "Due date"
            ' With no valid first date, both boxes show today's date. A valid second date is still
            ' offset below and replaces today in box 2.
            If Not IsDate(extcow(1)) Then
                Cwextlb1.Text = "Bulls Out"
                Cwexttxbx1.Text = Format(DateTime.Today, "MMM dd yyyy")
                Cwexttxbx2.Text = Format(DateTime.Today, "MMM dd yyyy")
            End If
            If Cwextbdtypelbl.Text = "B" Then
                If IsDate(extcow(1)) Then
                    Dim [Cdate] As Date = CDate(extcow(1))
                    gdate = [Cdate].AddDays(281)
                    Cwexttxbx1.Text = Format(gdate, "MMM dd yyyy")

                End If
                If IsDate(extcow(2)) Then
                    Dim [Cdate] As Date = CDate(extcow(2))
                    gdate = [Cdate].AddDays(281)
                    Cwexttxbx2.Text = Format(gdate, "MMM dd yyyy")

                End If
            Else
                If IsDate(extcow(1)) Then
                    Dim [Cdate] As Date = CDate(extcow(1))
                    gdate = [Cdate].AddDays(289)
                    Cwexttxbx1.Text = Format(gdate, "MMM dd yyyy")

                End If
                If IsDate(extcow(2)) Then
                    Dim [Cdate] As Date = CDate(extcow(2))
                    gdate = [Cdate].AddDays(289)
                    Cwexttxbx2.Text = Format(gdate, "MMM dd yyyy")

                End If
            End If
        End If
    End Sub
    Private Sub Cwexttxbx1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Cwexttxbx1.MouseClick
        If cow(12).ToUpper.Contains("CULL") Then
            ' DialogResult.Yes converts to 6. Answering Yes clears the box and sets addtext, so
            ' the next valid date typed in box 1 is saved.
            tempnum = CInt(MessageBox.Show("Change date culled", "Date Change", MessageBoxButtons.YesNo))
            If tempnum = 6 Then
                Cwexttxbx1.Clear()
                addtext = True
            End If
        Else
            tempnum = CInt(MessageBox.Show("Change bull turnout date", "Date Change", MessageBoxButtons.YesNo))
            If tempnum = 6 Then
                Cwexttxbx1.Clear()
                addtext = True
            End If
        End If
    End Sub
    Private Sub Cwexttxbx2_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Cwexttxbx2.MouseClick
        ' Box 2 is not editable for culled cows, because Gest has set that slot to "#".
        If cow(12).ToUpper.Contains("CULL") Then
        Else
            tempnum = CInt(MessageBox.Show("Change bull remove date", "Date Change", MessageBoxButtons.YesNo))
            If tempnum = 6 Then
                Cwexttxbx2.Clear()
                addtext = True
            End If
        End If
    End Sub


    Private Sub Cwexttxbx1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cwexttxbx1.TextChanged
        Dim isdateb As Boolean

        ' Only typing that follows a confirmed MouseClick gets past here, so text set by code is
        ' ignored.
        If addtext = False Then Exit Sub
        isdateb = False
        isdateb = IsDate(Cwexttxbx1.Text)
        If isdateb = True Then
            Dim Ddate As Date = CDate(Cwexttxbx1.Text)
            ' IsDate accepts partial input, such as a day and month with no year, so saving waits
            ' until the typed text contains the parsed year and that year is 1950 or later.
            If Cwexttxbx1.Text.Contains(Ddate.Year.ToString) = False Then Exit Sub
            If Val(Ddate.Year) < 1950 Then Exit Sub
            extcow(1) = Cwexttxbx1.Text.Trim
            addtext = False
            ' Saves the whole record, including any unsaved changes in slots 3 to 10, then clears
            ' addtext so later typing in the box is not saved until the user confirms again.
            putextracowdata()
            playclick()
        End If
    End Sub

    Private Sub Cwexttxbx2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cwexttxbx2.TextChanged
        Dim isdateb As Boolean
        If addtext = False Then Exit Sub
        isdateb = False
        isdateb = IsDate(Cwexttxbx2.Text)
        If isdateb = True Then
            Dim Ddate As Date = CDate(Cwexttxbx2.Text)
            ' Uses the same year checks as box 1 before storing slot 2.
            If Cwexttxbx2.Text.Contains(Ddate.Year.ToString) = False Then Exit Sub
            If Val(Ddate.Year) < 1950 Then Exit Sub
            extcow(2) = Cwexttxbx2.Text.Trim
            addtext = False
            putextracowdata()
            playclick()
        End If
    End Sub

    Private Sub Cwexttxbx3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cwexttxbx3.TextChanged
        ' Slots 3 to 10 change only in memory and reach the file on the next putextracowdata call.
        extcow(3) = Cwexttxbx3.Text
    End Sub

    Private Sub Cwexttxbx4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cwexttxbx4.TextChanged
        extcow(4) = Cwexttxbx4.Text
    End Sub

    Private Sub Cwexttxbx5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cwexttxbx5.TextChanged
        extcow(5) = Cwexttxbx5.Text
    End Sub

    Private Sub Cwexttxbx6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cwexttxbx6.TextChanged
        extcow(6) = Cwexttxbx6.Text
    End Sub

    Private Sub Cwexttxbx7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cwexttxbx7.TextChanged
        extcow(7) = Cwexttxbx7.Text
    End Sub

    Private Sub Cwexttxbx8_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cwexttxbx8.TextChanged
        extcow(8) = Cwexttxbx8.Text
    End Sub

    Private Sub Cwexttxbx9_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cwexttxbx9.TextChanged
        extcow(9) = Cwexttxbx9.Text
    End Sub

    Private Sub Cwexttxbx10_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cwexttxbx10.TextChanged
        extcow(10) = Cwexttxbx10.Text

    End Sub


    Private Sub Cowextpnl_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Cowextpnl.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then 'define mouse button
            ' Stores the offset from the panel's corner to the cursor, so the panel keeps the same
            ' grab point while it is dragged.
            MedmvH = MousePosition.X - Cowextpnl.Location.X 'mouse position for moving form
            MedmvV = MousePosition.Y - Cowextpnl.Location.Y
            moveto = True 'set form to be moved
            Cowextpnl.Cursor = Cursors.Hand 'allow form move
        End If
    End Sub

    Private Sub Cowextpnl_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Cowextpnl.MouseMove
        Dim nx, ny As Integer
        ' Movement is ignored when the cursor is within 20 pixels of the form's right or bottom edge,
        ' or left of or above the form.
        If MousePosition.Y + 20 > Me.Bottom Or MousePosition.X + 20 > Me.Right Then Exit Sub  'prevent form from disappearing beyond screen
        If MousePosition.Y < Me.Top Or MousePosition.X < Me.Left Then Exit Sub
        If moveto = True Then
            If e.Button = Windows.Forms.MouseButtons.Right Then 'move form to new position
                nx = MousePosition.X - MedmvH
                ny = MousePosition.Y - MedmvV
                ' If the panel has already moved past the form's width or bottom, it is put back
                ' at (50, 100) rather than moved further.
                If Cowextpnl.Location.X <= Me.Width And Cowextpnl.Location.Y <= Me.Bottom Then
                    Cowextpnl.Location = New Point(nx, ny)
                Else
                    Cowextpnl.Location = New Point(50, 100)
                End If
            End If
        End If
    End Sub

    Private Sub Cowextpnl_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Cowextpnl.MouseUp
        ' Releasing any button ends the drag started by a right-button press.
        Cowextpnl.Cursor = Cursors.Arrow
        moveto = False
    End Sub
End Class
