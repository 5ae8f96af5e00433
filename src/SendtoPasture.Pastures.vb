' Moves cow names between a master list box, Cowlist, and twenty-one pasture list boxes, and in
' one mode looks up a cow's record in a fixed-width binary herd file. Picking a name in Cowlist
' appends it to the pasture chosen by the shared index past and removes it from Cowlist; picking a
' name in a pasture list sends it back to the end of Cowlist. The form-level flag outlist, cleared
' by the pasture lists' MouseClick handlers and set by their MouseLeave handlers, decides whether
' a selection change moves a name or is just cleared. The shared fields temp and selected carry
' the picked text and index between steps, and delselc, armed by the Delselct button, turns the
' next Cowlist pick into a plain deletion.
Imports Microsoft.VisualBasic.DateAndTime
Imports Microsoft.VisualBasic.FileIO
Imports System.IO
Imports System.Drawing
Imports Microsoft.VisualBasic.VbStrConv
Partial Public Class SendtoPasture
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles a pick in Cowlist: it either deletes the picked name or moves it into the pasture
    ''' whose zero-based number is in past, so past 0 maps to Pasture1 and past 20 to Pasture21. The
    ''' name and its position are stored in temp and selected before any list changes, because both
    ''' are needed after the pasture has been updated.
    ''' </summary>
    Private Sub Cowlist_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cowlist.SelectedIndexChanged
        Dim foundcolorrecord As Color
        ' While outlist is True the pick is undone instead of acted on, so no name moves; the
        ' cleared selection leaves SelectedIndex at -1, which the guard below turns into an early
        ' exit if the event is raised again.
        If outlist Then
            Cowlist.SelectedIndices.Clear()
        Else
            Try
                ' A negative index means nothing is selected, as after a Clear or after the
                ' selected item is removed; leaving here keeps RemoveAt from ever receiving -1.
                If Cowlist.SelectedIndex < 0 Then Exit Sub
                temp = Cowlist.Text
                selected = Cowlist.SelectedIndex
                ' Delete mode covers one pick only: after removing the name it resets delselc and
                ' turns the Delselct text back to gold, so the next pick moves a cow again unless
                ' the button is pressed anew. The deleted name is not added to any pasture.
                If delselc Then
                    Me.Cowlist.Items.RemoveAt(selected)
                    totalcountlbl.Text = Cowlist.Items.Count
                    delselc = False
                    Delselct.ForeColor = Color.Gold
                    Exit Sub
                End If
                ' Only Pasture1 is widened, whichever pasture receives the name. The needed width
                ' is one more than the character count times the font size, e.g. an 11-character
                ' name at size 8 needs 12 * 8 = 96, so a 90-wide Pasture1 grows to 96 while a
                ' 120-wide one is left alone.
                If ((Len(temp) + 1) * Pasture1.Font.Size) > Pasture1.Width Then Pasture1.Width = (Len(temp) + 1) * Pasture1.Font.Size
                ' The twenty-one If blocks test past independently and at most one matches; each
                ' appends the name to its pasture, shows that pasture's new count in the shared
                ' Pastcountlbl and calls TESTResortCow. past has to hold 0 to 20 for the name to
                ' reach a pasture; with any other value no block matches and the removal below
                ' still runs.
                If past = 0 Then
                    Pasture1.Items.Add(temp)
                    Pastcountlbl.Text = Pasture1.Items.Count
                    TESTResortCow()
                End If
                If past = 1 Then
                    Pasture2.Items.Add(temp)
                    Pastcountlbl.Text = Pasture2.Items.Count
                    TESTResortCow()
                End If
                If past = 2 Then
                    Pasture3.Items.Add(temp)
                    Pastcountlbl.Text = Pasture3.Items.Count
                    TESTResortCow()
                End If
                If past = 3 Then
                    Pasture4.Items.Add(temp)
                    Pastcountlbl.Text = Pasture4.Items.Count
                    TESTResortCow()
                End If
                If past = 4 Then
                    Pasture5.Items.Add(temp)
                    Pastcountlbl.Text = Pasture5.Items.Count
                    TESTResortCow()
                End If
                If past = 5 Then
                    Pasture6.Items.Add(temp)
                    Pastcountlbl.Text = Pasture6.Items.Count
                    TESTResortCow()
                End If
                If past = 6 Then
                    Pasture7.Items.Add(temp)
                    Pastcountlbl.Text = Pasture7.Items.Count
                    TESTResortCow()
                End If
                If past = 7 Then
                    Pasture8.Items.Add(temp)
                    Pastcountlbl.Text = Pasture8.Items.Count
                    TESTResortCow()
                End If
                If past = 8 Then
                    Pasture9.Items.Add(temp)
                    Pastcountlbl.Text = Pasture9.Items.Count
                    TESTResortCow()
                End If
                If past = 9 Then
                    Pasture10.Items.Add(temp)
                    Pastcountlbl.Text = Pasture10.Items.Count
                    TESTResortCow()
                End If
                If past = 10 Then
                    Pasture11.Items.Add(temp)
                    Pastcountlbl.Text = Pasture11.Items.Count
                    TESTResortCow()
                End If
                If past = 11 Then
                    Pasture12.Items.Add(temp)
                    Pastcountlbl.Text = Pasture12.Items.Count
                    TESTResortCow()
                End If
                If past = 12 Then
                    Pasture13.Items.Add(temp)
                    Pastcountlbl.Text = Pasture13.Items.Count
                    TESTResortCow()
                End If
                If past = 13 Then
                    Pasture14.Items.Add(temp)
                    Pastcountlbl.Text = Pasture14.Items.Count
                    TESTResortCow()
                End If
                If past = 14 Then
                    Pasture15.Items.Add(temp)
                    Pastcountlbl.Text = Pasture15.Items.Count
                    TESTResortCow()
                End If
                If past = 15 Then
                    Pasture16.Items.Add(temp)
                    Pastcountlbl.Text = Pasture16.Items.Count
                    TESTResortCow()
                End If
                If past = 16 Then
                    Pasture17.Items.Add(temp)
                    Pastcountlbl.Text = Pasture17.Items.Count
                    TESTResortCow()
                End If
                If past = 17 Then
                    Pasture18.Items.Add(temp)
                    Pastcountlbl.Text = Pasture18.Items.Count
                    TESTResortCow()
                End If
                If past = 18 Then
                    Pasture19.Items.Add(temp)
                    Pastcountlbl.Text = Pasture19.Items.Count
                    TESTResortCow()
                End If
                If past = 19 Then
                    Pasture20.Items.Add(temp)
                    Pastcountlbl.Text = Pasture20.Items.Count
                    TESTResortCow()
                End If
                If past = 20 Then
                    Pasture21.Items.Add(temp)
                    Pastcountlbl.Text = Pasture21.Items.Count
                    TESTResortCow()
                End If
                ' The row is removed by the index saved in selected at the start, not by
                ' re-reading SelectedIndex after the pasture update and TESTResortCow have run.
                Me.Cowlist.Items.RemoveAt(selected)
                totalcountlbl.Text = Cowlist.Items.Count
                ' Both captions are set back to their plain wording after every move, whatever
                ' text they showed before.
                Sendtopastbtn.Text = "Send to Pasture"
                SaveListsbtn.Text = "Save Lists to file"
                ' The total adds Pasture2 through Pasture21 only, so names in Pasture1 are not
                ' counted: with 3 cows in Pasture1, 5 in Pasture2 and 2 in Pasture7 the label
                ' reads "In Pastures 7".
                Totactcountlbl.Text = "In Pastures " & Pasture2.Items.Count + Pasture3.Items.Count + Pasture4.Items.Count + Pasture5.Items.Count + Pasture6.Items.Count + Pasture7.Items.Count + Pasture8.Items.Count + Pasture9.Items.Count + Pasture10.Items.Count + Pasture11.Items.Count + Pasture12.Items.Count + Pasture13.Items.Count + Pasture14.Items.Count + Pasture15.Items.Count + Pasture16.Items.Count + Pasture17.Items.Count + Pasture18.Items.Count + Pasture19.Items.Count + Pasture20.Items.Count + Pasture21.Items.Count
            Catch ex As Exception
                ' Any exception during the move is swallowed with no message; the list is only
                ' repainted and made visible, so a failure between the Add and the RemoveAt can
                ' leave a name both in a pasture and in Cowlist.
                Cowlist.Refresh()
                Cowlist.Visible = True
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Toggles delete mode for Cowlist, keeping the state both in delselc and in the button's text
    ''' colour: gold means off, red means armed. Only arming plays the click sound.
    ''' </summary>
    Private Sub Delselct_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Delselct.Click
        Dim foundcolorrecord As Color
        ' Any colour other than gold takes the Else path and disarms, so pressing the button a
        ' second time before a pick cancels delete mode.
        If Delselct.ForeColor = Color.Gold Then
            delselc = True
            Delselct.ForeColor = Color.Red
            playclick()
        Else
            Delselct.ForeColor = Color.Gold
            delselc = False
        End If
    End Sub

    ''' <summary>
    ''' A click inside Pasture1 clears outlist, so its next selection change acts on the picked name
    ''' instead of being cleared.
    ''' </summary>
    Private Sub Pasture1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pasture1.MouseClick
        outlist = False
    End Sub

    ''' <summary>
    ''' Leaving the list sets outlist again; selection changes after the pointer has left are
    ''' cleared rather than moving a name, until the next click in a list.
    ''' </summary>
    Private Sub Pasture1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pasture1.MouseLeave
        outlist = True
    End Sub

    ''' <summary>
    ''' Pasture1 has two roles chosen by Panel1's visibility: with the panel hidden it acts like the
    ''' other pastures and returns the picked name to Cowlist; with the panel shown it copies the
    ''' name to ExcullLtBx and displays that cow's stored record.
    ''' </summary>
    Private Sub Pasture1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pasture1.SelectedIndexChanged
        ' Any error in either branch ends the handler with a message and closes open files,
        ' including errors from the file reads in showgetcullrecord.
        Try
            If Panel1.Visible = False Then
                If outlist Then
                    Pasture1.SelectedIndices.Clear()
                Else
                    If Pasture1.SelectedIndex < 0 Then Exit Sub
                    selected = Pasture1.SelectedIndex
                    temp = Pasture1.Text
                    ' The name goes to the end of Cowlist before the row is removed from Pasture1
                    ' by the saved index, so both count labels set next already reflect the move.
                    Me.Cowlist.Items.Add(temp)
                    Me.Pasture1.Items.RemoveAt(selected)
                    Pastcountlbl.Text = Pasture1.Items.Count
                    totalcountlbl.Text = Cowlist.Items.Count
                    Sendtopastbtn.Text = "Send to Pasture"
                    SaveListsbtn.Text = "Save Lists to file"
                    ResortfoundCow()
                End If
            Else
                ' This branch ignores outlist and has no negative-index guard; the name is copied
                ' to ExcullLtBx and stays in Pasture1.
                selected = Pasture1.SelectedIndex
                temp = Pasture1.Text
                ' PCow keeps the picked name because showgetcullrecord reuses temp as its read
                ' buffer and overwrites it.
                PCow = Me.temp
                ExcullLtBx.Items.Add(temp)
                showgetcullrecord()
            End If
        Catch ex As Exception
            FileClose()
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Looks up one cow in the herd files and writes a summary of some of its fields into
    ''' Excullrecdtxbx. The box is cleared first, so it stays empty when the lookup ends early.
    ''' </summary>
    Private Sub showgetcullrecord()
        Excullrecdtxbx.Clear()
        ' FreeFile is called again only after the first FileOpen, so the two files get different
        ' numbers; two FreeFile calls before any open would return the same number.
        dirfilenum = FreeFile()
        FileOpen(dirfilenum, Custdir & "\HerdFiles\" & "HBcowdir.kd", OpenMode.Binary)
        cowfilenum = FreeFile()
        FileOpen(cowfilenum, Custdir & "\HerdFiles\" & "HBCows.kd", OpenMode.Binary)
        ' Doit is set True before findcow and read afterwards: if it is False after the call, the
        ' lookup stops, every file opened with FileOpen is closed and the text box stays empty.
        Doit = True
        findcow()
        If Doit = False Then FileClose() : Exit Sub
        ' herdnumber becomes the record index through Val, so a value with no leading digits gives
        ' 0 and the first record is read.
        tg = Val(herdnumber)
        count = 0 : x = 1
        ' Reads the 26 fixed-width fields of one record into cow(1) to cow(26); count adds up the
        ' widths read so far, so each field starts right where the previous one ended.
        For x = 1 To 26
            ' Binary-mode positions are 1-based and records are 522 bytes apart, so field x starts
            ' at tg*522 + count + 1. With tg = 3 and widths 6 and 10 for the first two fields,
            ' field 1 is read at 1567, field 2 at 1573 and field 3 at 1583.
            line = (tg * 522) + count + 1
            ' In Binary mode FileGet reads as many characters as the string already holds, so the
            ' buffer is filled with cw(x) spaces to read exactly that field's width.
            temp = New String(" ", cw(x))
            FileGet(cowfilenum, temp, line)
            count = count + cw(x)
            ' Trim strips the padding that fills out each fixed-width field.
            cow(x) = temp.Trim
        Next x
        ' Eleven of the 26 fields are shown, joined by "/ " with short labels: fields 1 and 2
        ' unlabelled, then fields 8, 10, 15, 16, 18, 19, 20, 22 and 24.
        Excullrecdtxbx.Text = cow(1) & "/ " & cow(2) & "/ cond.- " & cow(8) & "/ health- " & cow(10) & "/ mothering- " & cow(15) & "/ avdg- " & cow(16) & "/ dispo- " & cow(18) & "/ bag- " & cow(19) & "/ feet- " & cow(20) & "/ notes- " & cow(22) & "/ rank- " & cow(24)
        ' FileClose with no argument closes both herd files in one call.
        FileClose()
    End Sub


    ''' <summary>
    ''' Works like Pasture1's click handler: the click clears outlist so the next pick in Pasture2
    ''' moves the name.
    ''' </summary>
    Private Sub Pasture2_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pasture2.MouseClick
        outlist = False
    End Sub

    Private Sub Pasture2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pasture2.MouseLeave
        outlist = True
    End Sub
    ''' <summary>
    ''' Returns the picked name from Pasture2 to the end of Cowlist; unlike Pasture1 there is no
    ''' Panel1 mode here, so a pick always moves the name back.
    ''' </summary>
    Private Sub Pasture2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pasture2.SelectedIndexChanged
        If outlist Then
            Pasture2.SelectedIndices.Clear()
        Else
            If Pasture2.SelectedIndex < 0 Then Exit Sub
            selected = Pasture2.SelectedIndex
            temp = Pasture2.Text
            ' The name is appended to Cowlist, so a returned cow ends up last there, not at its
            ' former position.
            Me.Cowlist.Items.Add(temp)
            Me.Pasture2.Items.RemoveAt(selected)
            ' Pastcountlbl is shared by all pastures and shows the count of whichever list changed
            ' last, here Pasture2 after the removal.
            Pastcountlbl.Text = Pasture2.Items.Count
            totalcountlbl.Text = Cowlist.Items.Count
            Sendtopastbtn.Text = "Send to Pasture"
            SaveListsbtn.Text = "Save Lists to file"
            ' ResortfoundCow runs last, after both lists and the labels are updated;
            ' Totactcountlbl is not refreshed here, so the "In Pastures" figure keeps its value
            ' from the last move into a pasture.
            ResortfoundCow()
        End If
    End Sub

    ''' <summary>
    ''' Clears outlist on a click in Pasture3, the same as for every other pasture list.
    ''' </summary>
    Private Sub Pasture3_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pasture3.MouseClick
        outlist = False
    End Sub

    Private Sub Pasture3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pasture3.MouseLeave
        outlist = True
    End Sub

    ''' <summary>
    ''' Repeats the Pasture2 steps for Pasture3 with only the list changed, so any change to the
    ''' return logic has to be made in each pasture handler in turn.
    ''' </summary>
    Private Sub Pasture3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pasture3.SelectedIndexChanged
        If outlist Then
            Pasture3.SelectedIndices.Clear()
        Else
            If Pasture3.SelectedIndex < 0 Then Exit Sub
            selected = Pasture3.SelectedIndex
            temp = Pasture3.Text
            Me.Cowlist.Items.Add(temp)
            Me.Pasture3.Items.RemoveAt(selected)
            Pastcountlbl.Text = Pasture3.Items.Count
            totalcountlbl.Text = Cowlist.Items.Count
            Sendtopastbtn.Text = "Send to Pasture"
            SaveListsbtn.Text = "Save Lists to file"
            ResortfoundCow()
        End If
    End Sub

    Private Sub Pasture4_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pasture4.MouseClick
        outlist = False
    End Sub

    Private Sub Pasture4_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pasture4.MouseLeave
        outlist = True
    End Sub

    ''' <summary>
    ''' For Pasture4 a pick made while outlist is True is cleared; otherwise the name moves to the
    ''' end of Cowlist and the row is removed from Pasture4.
    ''' </summary>
    Private Sub Pasture4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pasture4.SelectedIndexChanged
        If outlist Then
            Pasture4.SelectedIndices.Clear()
        Else
            If Pasture4.SelectedIndex < 0 Then Exit Sub
            selected = Pasture4.SelectedIndex
            temp = Pasture4.Text
            Me.Cowlist.Items.Add(temp)
            Me.Pasture4.Items.RemoveAt(selected)
            Pastcountlbl.Text = Pasture4.Items.Count
            totalcountlbl.Text = Cowlist.Items.Count
            Sendtopastbtn.Text = "Send to Pasture"
            SaveListsbtn.Text = "Save Lists to file"
            ResortfoundCow()
        End If
    End Sub
    Private Sub Pasture5_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pasture5.MouseClick
        outlist = False
    End Sub

    Private Sub Pasture5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pasture5.MouseLeave
        outlist = True
    End Sub
    ''' <summary>
    ''' The index goes into selected before the Add, so RemoveAt targets the picked row of Pasture5,
    ''' and Cowlist's growth does not affect it.
    ''' </summary>
    Private Sub Pasture5_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pasture5.SelectedIndexChanged
        If outlist Then
            Pasture5.SelectedIndices.Clear()
        Else
            If Pasture5.SelectedIndex < 0 Then Exit Sub
            selected = Pasture5.SelectedIndex
            temp = Pasture5.Text
            Me.Cowlist.Items.Add(temp)
            Me.Pasture5.Items.RemoveAt(selected)
            Pastcountlbl.Text = Pasture5.Items.Count
            totalcountlbl.Text = Cowlist.Items.Count
            Sendtopastbtn.Text = "Send to Pasture"
            SaveListsbtn.Text = "Save Lists to file"
            ResortfoundCow()
        End If
    End Sub
    Private Sub Pasture6_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pasture6.MouseClick
        outlist = False
    End Sub

    Private Sub Pasture6_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pasture6.MouseLeave
        outlist = True
    End Sub
    ''' <summary>
    ''' After the move from Pasture6, totalcountlbl shows Cowlist's count, now one higher.
    ''' </summary>
    Private Sub Pasture6_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pasture6.SelectedIndexChanged
        If outlist Then
            Pasture6.SelectedIndices.Clear()
        Else
            If Pasture6.SelectedIndex < 0 Then Exit Sub
            selected = Pasture6.SelectedIndex
            temp = Pasture6.Text
            Me.Cowlist.Items.Add(temp)
            Me.Pasture6.Items.RemoveAt(selected)
            Pastcountlbl.Text = Pasture6.Items.Count
            totalcountlbl.Text = Cowlist.Items.Count
            Sendtopastbtn.Text = "Send to Pasture"
            SaveListsbtn.Text = "Save Lists to file"
            ResortfoundCow()
        End If
    End Sub
    Private Sub Pasture7_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pasture7.MouseClick
        outlist = False
    End Sub

    Private Sub Pasture7_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pasture7.MouseLeave
        outlist = True
    End Sub
    ''' <summary>
    ''' Pasture7 returns names the same way; the negative-index guard stops the handler when
    ''' clearing or removing the selection raises the event again.
    ''' </summary>
    Private Sub Pasture7_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pasture7.SelectedIndexChanged
        If outlist Then
            Pasture7.SelectedIndices.Clear()
        Else
            If Pasture7.SelectedIndex < 0 Then Exit Sub
            selected = Pasture7.SelectedIndex
            temp = Pasture7.Text
            Me.Cowlist.Items.Add(temp)
            Me.Pasture7.Items.RemoveAt(selected)
            Pastcountlbl.Text = Pasture7.Items.Count
            totalcountlbl.Text = Cowlist.Items.Count
            Sendtopastbtn.Text = "Send to Pasture"
            SaveListsbtn.Text = "Save Lists to file"
            ResortfoundCow()
        End If
    End Sub
    Private Sub Pasture8_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pasture8.MouseClick
        outlist = False
    End Sub

    Private Sub Pasture8_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pasture8.MouseLeave
        outlist = True
    End Sub
    ''' <summary>
    ''' Pasture8 follows the same order: Add to Cowlist, RemoveAt by the saved index, labels,
    ''' captions, then ResortfoundCow.
    ''' </summary>
    Private Sub Pasture8_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pasture8.SelectedIndexChanged
        If outlist Then
            Pasture8.SelectedIndices.Clear()
        Else
            If Pasture8.SelectedIndex < 0 Then Exit Sub
            selected = Pasture8.SelectedIndex
            temp = Pasture8.Text
            Me.Cowlist.Items.Add(temp)
            Me.Pasture8.Items.RemoveAt(selected)
            Pastcountlbl.Text = Pasture8.Items.Count
            totalcountlbl.Text = Cowlist.Items.Count
            Sendtopastbtn.Text = "Send to Pasture"
            SaveListsbtn.Text = "Save Lists to file"
            ResortfoundCow()
        End If
    End Sub
    Private Sub Pasture9_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pasture9.MouseClick
        outlist = False
    End Sub

    Private Sub Pasture9_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pasture9.MouseLeave
        outlist = True
    End Sub
    ''' <summary>
    ''' For Pasture9, the shared fields temp and selected are overwritten here, so they only hold
    ''' the values from the latest pick in any list.
    ''' </summary>
    Private Sub Pasture9_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pasture9.SelectedIndexChanged
        If outlist Then
            Pasture9.SelectedIndices.Clear()
        Else
            If Pasture9.SelectedIndex < 0 Then Exit Sub
            selected = Pasture9.SelectedIndex
            temp = Pasture9.Text
            Me.Cowlist.Items.Add(temp)
            Me.Pasture9.Items.RemoveAt(selected)
            Pastcountlbl.Text = Pasture9.Items.Count
            totalcountlbl.Text = Cowlist.Items.Count
            Sendtopastbtn.Text = "Send to Pasture"
            SaveListsbtn.Text = "Save Lists to file"
            ResortfoundCow()
        End If
    End Sub
    Private Sub Pasture10_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pasture10.MouseClick
        outlist = False
    End Sub

    Private Sub Pasture10_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pasture10.MouseLeave
        outlist = True
    End Sub
    ''' <summary>
    ''' Pasture10 returns a picked name to Cowlist; Pastcountlbl then shows Pasture10's reduced
    ''' count.
    ''' </summary>
    Private Sub Pasture10_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pasture10.SelectedIndexChanged
        If outlist Then
            Pasture10.SelectedIndices.Clear()
        Else
            If Pasture10.SelectedIndex < 0 Then Exit Sub
            selected = Pasture10.SelectedIndex
            temp = Pasture10.Text
            Me.Cowlist.Items.Add(temp)
            Me.Pasture10.Items.RemoveAt(selected)
            Pastcountlbl.Text = Pasture10.Items.Count
            totalcountlbl.Text = Cowlist.Items.Count
            Sendtopastbtn.Text = "Send to Pasture"
            SaveListsbtn.Text = "Save Lists to file"
            ResortfoundCow()
        End If
    End Sub
    Private Sub Pasture11_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pasture11.MouseClick
        outlist = False
    End Sub

    Private Sub Pasture11_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pasture11.MouseLeave
        outlist = True
    End Sub
    ''' <summary>
    ''' Pasture11 repeats the move back to Cowlist; the two caption resets match those made when a
    ''' name is sent out.
    ''' </summary>
    Private Sub Pasture11_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pasture11.SelectedIndexChanged
        If outlist Then
            Pasture11.SelectedIndices.Clear()
        Else
            If Pasture11.SelectedIndex < 0 Then Exit Sub
            selected = Pasture11.SelectedIndex
            temp = Pasture11.Text
            Me.Cowlist.Items.Add(temp)
            Me.Pasture11.Items.RemoveAt(selected)
            Pastcountlbl.Text = Pasture11.Items.Count
            totalcountlbl.Text = Cowlist.Items.Count
            Sendtopastbtn.Text = "Send to Pasture"
            SaveListsbtn.Text = "Save Lists to file"
            ResortfoundCow()
        End If
    End Sub

    ''' <summary>
    ''' For Pasture12 the MouseLeave handler comes before MouseClick in the file; the order makes no
    ''' difference because each is wired by its Handles clause.
    ''' </summary>
    Private Sub Pasture12_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pasture12.MouseLeave
        outlist = True
    End Sub
    Private Sub Pasture12_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pasture12.MouseClick
        outlist = False
    End Sub
    ''' <summary>
    ''' Pasture12 moves its picked name back to Cowlist under the same outlist rule as the other
    ''' pastures.
    ''' </summary>
    Private Sub Pasture12_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pasture12.SelectedIndexChanged
        If outlist Then
            Pasture12.SelectedIndices.Clear()
        Else
            If Pasture12.SelectedIndex < 0 Then Exit Sub
            selected = Pasture12.SelectedIndex
            temp = Pasture12.Text
            Me.Cowlist.Items.Add(temp)
            Me.Pasture12.Items.RemoveAt(selected)
            Pastcountlbl.Text = Pasture12.Items.Count
            totalcountlbl.Text = Cowlist.Items.Count
            Sendtopastbtn.Text = "Send to Pasture"
            SaveListsbtn.Text = "Save Lists to file"
            ResortfoundCow()
        End If
    End Sub
    Private Sub Pasture13_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pasture13.MouseLeave
        outlist = True
    End Sub
    Private Sub Pasture13_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pasture13.MouseClick
        outlist = False
    End Sub
    ''' <summary>
    ''' Pasture13: with outlist False and a valid index, the row leaves Pasture13 and its name goes
    ''' to the end of Cowlist.
    ''' </summary>
    Private Sub Pasture13_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pasture13.SelectedIndexChanged
        If outlist Then
            Pasture13.SelectedIndices.Clear()
        Else
            If Pasture13.SelectedIndex < 0 Then Exit Sub
            selected = Pasture13.SelectedIndex
            temp = Pasture13.Text
            Me.Cowlist.Items.Add(temp)
            Me.Pasture13.Items.RemoveAt(selected)
            Pastcountlbl.Text = Pasture13.Items.Count
            totalcountlbl.Text = Cowlist.Items.Count
            Sendtopastbtn.Text = "Send to Pasture"
            SaveListsbtn.Text = "Save Lists to file"
            ResortfoundCow()
        End If
    End Sub
    Private Sub Pasture14_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pasture14.MouseClick
        outlist = False
    End Sub
    Private Sub Pasture14_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pasture14.MouseLeave
        outlist = True
    End Sub
    ''' <summary>
    ''' Pasture14 uses the same steps; an empty pick is caught by the negative-index guard before
    ''' any list is touched.
    ''' </summary>
    Private Sub Pasture14_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pasture14.SelectedIndexChanged
        If outlist Then
            Pasture14.SelectedIndices.Clear()
        Else
            If Pasture14.SelectedIndex < 0 Then Exit Sub
            selected = Pasture14.SelectedIndex
            temp = Pasture14.Text
            Me.Cowlist.Items.Add(temp)
            Me.Pasture14.Items.RemoveAt(selected)
            Pastcountlbl.Text = Pasture14.Items.Count
            totalcountlbl.Text = Cowlist.Items.Count
            Sendtopastbtn.Text = "Send to Pasture"
            SaveListsbtn.Text = "Save Lists to file"
            ResortfoundCow()
        End If
    End Sub
    Private Sub Pasture15_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pasture15.MouseLeave
        outlist = True
    End Sub
    Private Sub Pasture15_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pasture15.MouseClick
        outlist = False
    End Sub
    ''' <summary>
    ''' Pasture15 returns names to Cowlist, after which ResortfoundCow runs with both lists already
    ''' updated.
    ''' </summary>
    Private Sub Pasture15_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pasture15.SelectedIndexChanged
        If outlist Then
            Pasture15.SelectedIndices.Clear()
        Else
            If Pasture15.SelectedIndex < 0 Then Exit Sub
            selected = Pasture15.SelectedIndex
            temp = Pasture15.Text
            Me.Cowlist.Items.Add(temp)
            Me.Pasture15.Items.RemoveAt(selected)
            Pastcountlbl.Text = Pasture15.Items.Count
            totalcountlbl.Text = Cowlist.Items.Count
            Sendtopastbtn.Text = "Send to Pasture"
            SaveListsbtn.Text = "Save Lists to file"
            ResortfoundCow()
        End If
    End Sub
    Private Sub Pasture16_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pasture16.MouseLeave
        outlist = True
    End Sub
    Private Sub Pasture16_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pasture16.MouseClick
        outlist = False
    End Sub
    ''' <summary>
    ''' Pasture16: Pastcountlbl shows this list's count only until another list changes it.
    ''' </summary>
    Private Sub Pasture16_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pasture16.SelectedIndexChanged
        If outlist Then
            Pasture16.SelectedIndices.Clear()
        Else
            If Pasture16.SelectedIndex < 0 Then Exit Sub
            selected = Pasture16.SelectedIndex
            temp = Pasture16.Text
            Me.Cowlist.Items.Add(temp)
            Me.Pasture16.Items.RemoveAt(selected)
            Pastcountlbl.Text = Pasture16.Items.Count
            totalcountlbl.Text = Cowlist.Items.Count
            Sendtopastbtn.Text = "Send to Pasture"
            SaveListsbtn.Text = "Save Lists to file"
            ResortfoundCow()
        End If
    End Sub
    Private Sub Pasture17_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pasture17.MouseLeave
        outlist = True
    End Sub
    Private Sub Pasture17_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pasture17.MouseClick
        outlist = False
    End Sub
    ''' <summary>
    ''' Pasture17 moves the picked name back to Cowlist, following the same steps as Pasture2.
    ''' </summary>
    Private Sub Pasture17_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pasture17.SelectedIndexChanged
        If outlist Then
            Pasture17.SelectedIndices.Clear()
        Else
            If Pasture17.SelectedIndex < 0 Then Exit Sub
            selected = Pasture17.SelectedIndex
            temp = Pasture17.Text
            Me.Cowlist.Items.Add(temp)
            Me.Pasture17.Items.RemoveAt(selected)
            Pastcountlbl.Text = Pasture17.Items.Count
            totalcountlbl.Text = Cowlist.Items.Count
            Sendtopastbtn.Text = "Send to Pasture"
            SaveListsbtn.Text = "Save Lists to file"
            ResortfoundCow()
        End If
    End Sub
    Private Sub Pasture18_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pasture18.MouseLeave
        outlist = True
    End Sub
    Private Sub Pasture18_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pasture18.MouseClick
        outlist = False
    End Sub
    ''' <summary>
    ''' Pasture18 follows the same pattern; selected holds Pasture18's index only until the next
    ''' pick in any list replaces it.
    ''' </summary>
    Private Sub Pasture18_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pasture18.SelectedIndexChanged
        If outlist Then
            Pasture18.SelectedIndices.Clear()
        Else
            If Pasture18.SelectedIndex < 0 Then Exit Sub
            selected = Pasture18.SelectedIndex
            temp = Pasture18.Text
            Me.Cowlist.Items.Add(temp)
            Me.Pasture18.Items.RemoveAt(selected)
            Pastcountlbl.Text = Pasture18.Items.Count
            totalcountlbl.Text = Cowlist.Items.Count
            Sendtopastbtn.Text = "Send to Pasture"
            SaveListsbtn.Text = "Save Lists to file"
            ResortfoundCow()
        End If
    End Sub
    ''' <summary>
    ''' Setting outlist on leaving Pasture19 makes its later selection changes clear the selection
    ''' until the next click inside a list.
    ''' </summary>
    Private Sub Pasture19_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pasture19.MouseLeave
        outlist = True
    End Sub
    ''' <summary>
    ''' A click in Pasture19 clears outlist so its next pick moves the name back to Cowlist.
    ''' </summary>
    Private Sub Pasture19_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pasture19.MouseClick
        outlist = False
    End Sub

End Class
