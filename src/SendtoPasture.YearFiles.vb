' The form's partial class moves animal IDs between a holding list (Cowlist) and 21 pasture list
' boxes, and keeps the lists in year files under the customer's Pastures folder. Picking an entry
' in a pasture list moves it back to Cowlist, and Button2 empties Cowlist into the pasture chosen
' by past. getYearfilelist fills the year list from file names, and choosing a year reloads the
' lists and recounts the herd. The shared fields outlist, loading, pastyr and sendbull decide
' whether the handlers act and which year is read, saved or deleted.
Imports System.Collections.ObjectModel

Partial Public Class SendtoPasture
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Picking an entry here moves that ID back to Cowlist and updates both count labels; Pasture20
    ''' and Pasture21 below follow the same steps.
    ''' </summary>
    Private Sub Pasture19_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Pasture19.SelectedIndexChanged
        ' While outlist is True, a selection change is undone rather than treated as a move, so
        ' only a selection made while the flag is off moves an ID.
        If outlist = True Then
            Pasture19.SelectedIndices.Clear()
            Exit Sub
        End If
        ' An index of -1 means nothing is selected, for example after the selection was cleared or
        ' the selected item removed, so there is nothing to move.
        If Pasture19.SelectedIndex < 0 Then
            Exit Sub
        End If
        ' The index and text are read before the list changes, because RemoveAt clears the
        ' selection. Example: with three IDs and index 1 picked, that ID goes to the end of
        ' Cowlist and Pastcountlbl shows 2.
        selected = Pasture19.SelectedIndex
        temp = Pasture19.Text
        Cowlist.Items.Add(temp)
        Pasture19.Items.RemoveAt(selected)
        Pastcountlbl.Text = Pasture19.Items.Count
        totalcountlbl.Text = Cowlist.Items.Count
        ' Both button captions go back to their normal wording after every move.
        Sendtopastbtn.Text = "Send to Pasture"
        SaveListsbtn.Text = "Save Lists to file"
        ResortfoundCow()

    End Sub
   
    ''' <summary>
    ''' Leaving the list arms outlist, so later selection changes in any pasture list are cleared
    ''' rather than acted on until a click resets it.
    ''' </summary>
    Private Sub Pasture20_MouseLeave(sender As Object, e As System.EventArgs) Handles Pasture20.MouseLeave
        outlist = True
    End Sub

    ''' <summary>
    ''' A click on this list turns outlist off again, which lets its selection changes move IDs.
    ''' </summary>
    Private Sub Pasture20_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Pasture20.MouseClick
        outlist = False
    End Sub

    ''' <summary>
    ''' Same move as Pasture19: the selected ID goes back to Cowlist unless outlist is set.
    ''' </summary>
    Private Sub Pasture20_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Pasture20.SelectedIndexChanged
        If outlist = True Then
            Pasture20.SelectedIndices.Clear()
            Exit Sub
        End If

        If Pasture20.SelectedIndex < 0 Then
            Exit Sub
        End If
        selected = Pasture20.SelectedIndex
        temp = Pasture20.Text
        Cowlist.Items.Add(temp)
        Pasture20.Items.RemoveAt(selected)
        Pastcountlbl.Text = Pasture20.Items.Count
        totalcountlbl.Text = Cowlist.Items.Count
        Sendtopastbtn.Text = "Send to Pasture"
        SaveListsbtn.Text = "Save Lists to file"
        ResortfoundCow()
    End Sub

    Private Sub Pasture21_MouseLeave(sender As Object, e As System.EventArgs) Handles Pasture21.MouseLeave
        outlist = True
    End Sub

    Private Sub Pasture21_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Pasture21.MouseClick
        outlist = False
    End Sub

    ''' <summary>
    ''' Same move as Pasture19, for the last pasture list.
    ''' </summary>
    Private Sub Pasture21_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Pasture21.SelectedIndexChanged
        If outlist = True Then
            Pasture21.SelectedIndices.Clear()
            Exit Sub
        End If

        If Pasture21.SelectedIndex < 0 Then
            Exit Sub
        End If
        selected = Pasture21.SelectedIndex
        temp = Pasture21.Text
        Cowlist.Items.Add(temp)
        Pasture21.Items.RemoveAt(selected)
        Pastcountlbl.Text = Pasture21.Items.Count
        totalcountlbl.Text = Cowlist.Items.Count
        Sendtopastbtn.Text = "Send to Pasture"
        SaveListsbtn.Text = "Save Lists to file"
        ResortfoundCow()
    End Sub

    ''' <summary>
    ''' Moves every ID in Cowlist into the pasture list picked by past, where 0 is Pasture1 and 20
    ''' is Pasture21.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        ' The loop walks from the last index down to 0, so each RemoveAt only shifts items already
        ' handled. An empty Cowlist gives -1 and the loop never runs. Because the walk goes
        ' backwards, the target gets the IDs in reverse: Cowlist A, B, C adds C, B, A.
        tempnum = Cowlist.Items.Count - 1
        While tempnum > -1
            x = tempnum
            temp = Cowlist.Items(x)
            Cowlist.Items.RemoveAt(x)
            tempnum = tempnum - 1
            If past = 0 Then Pasture1.Items.Add(temp)
            If past = 1 Then Pasture2.Items.Add(temp)
            If past = 2 Then Pasture3.Items.Add(temp)
            If past = 3 Then Pasture4.Items.Add(temp)
            If past = 4 Then Pasture5.Items.Add(temp)
            If past = 5 Then Pasture6.Items.Add(temp)
            If past = 6 Then Pasture7.Items.Add(temp)
            If past = 7 Then Pasture8.Items.Add(temp)
            If past = 8 Then Pasture9.Items.Add(temp)
            If past = 9 Then Pasture10.Items.Add(temp)
            If past = 10 Then Pasture11.Items.Add(temp)
            If past = 11 Then Pasture12.Items.Add(temp)
            If past = 12 Then Pasture13.Items.Add(temp)
            If past = 13 Then Pasture14.Items.Add(temp)
            If past = 14 Then Pasture15.Items.Add(temp)
            If past = 15 Then Pasture16.Items.Add(temp)
            If past = 16 Then Pasture17.Items.Add(temp)
            If past = 17 Then Pasture18.Items.Add(temp)
            If past = 18 Then Pasture19.Items.Add(temp)
            If past = 19 Then Pasture20.Items.Add(temp)
            If past = 20 Then Pasture21.Items.Add(temp)
        End While
    End Sub
    ''' <summary>
    ''' Builds the list of years that have pasture files, from the first four characters of each
    ''' file name, with no duplicates.
    ''' </summary>
    Private Sub getYearfilelist()
        Try

            ' With the setting still "none" the method leaves before clearing, so whatever
            ' Fileyrlstbx already holds stays.
            If My.Settings.UserDir = "none" Then Exit Sub
            Fileyrlstbx.Items.Clear()
            ' This array is only a holder; each Split below replaces it with the pieces of one
            ' path.
            Dim parts() As String = New String(6) {}
            Dim sourcedir As ReadOnlyCollection(Of String)
            ' Three passes, one for each extension (.kdp, then .hbp, then .hbsp), so years from
            ' .kdp files come first in the list.
            sourcedir = My.Computer.FileSystem.GetFiles(Custdir & "\Pastures\", FileIO.SearchOption.SearchTopLevelOnly, "*.kdp")
            If sourcedir.Count > 0 Then
                For x = 0 To sourcedir.Count - 1
                    ' Splitting on both slash kinds and taking the last piece gives the bare file
                    ' name. Mid then keeps four characters, so "2019.kdp" lists as "2019".
                    parts = sourcedir(x).Split("\"c, "/"c)
                    temp = parts(parts.Length - 1)
                    temp = Mid(temp, 1, 4)
                    ' A year with files of more than one extension is listed only once.
                    If Fileyrlstbx.Items.Contains(temp) = False Then
                        Fileyrlstbx.Items.Add(temp)
                    End If
                Next
            End If

            sourcedir = My.Computer.FileSystem.GetFiles(Custdir & "\Pastures\", FileIO.SearchOption.SearchTopLevelOnly, "*.hbp")
            If sourcedir.Count > 0 Then
                For x = 0 To sourcedir.Count - 1
                    parts = sourcedir(x).Split("\"c, "/"c)
                    temp = parts(parts.Length - 1)
                    temp = Mid(temp, 1, 4)
                    If Fileyrlstbx.Items.Contains(temp) = False Then
                        Fileyrlstbx.Items.Add(temp)
                    End If
                Next
            End If
            sourcedir = My.Computer.FileSystem.GetFiles(Custdir & "\Pastures\", FileIO.SearchOption.SearchTopLevelOnly, "*.hbsp")
            If sourcedir.Count > 0 Then
                For x = 0 To sourcedir.Count - 1
                    parts = sourcedir(x).Split("\"c, "/"c)
                    temp = parts(parts.Length - 1)
                    temp = Mid(temp, 1, 4)
                    If Fileyrlstbx.Items.Contains(temp) = False Then
                        Fileyrlstbx.Items.Add(temp)
                    End If
                Next
            End If

        Catch em As Exception

            ' Any file-system error, such as a missing Pastures folder, ends up here and leaves
            ' the list partly filled.
            MessageBox.Show("Unable to get list of years on file  " & em.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Switching years makes the picked year current for loading, saving and deleting.
    ''' </summary>
    Private Sub Fileyrlstbx_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Fileyrlstbx.SelectedIndexChanged
        ' While loading is True, selection changes in this list are ignored.
        If loading = True Then Exit Sub
        SaveListsbtn.Text = "Save Lists to file"
        ' pastyr is the year that loadfile, SaveListsbtn_Click and Deletefilebtn_Click build file
        ' names from, so it is set before loadnewyear runs.
        pastyr = Fileyrlstbx.Text.Trim
        Yeartxbx.Text = pastyr
        loadnewyear()

        ' The herd count is the holding list plus all 21 pastures, recounted after the new year's
        ' lists are in place.
        herdcountlbl.Text = (Cowlist.Items.Count) + (Pasture1.Items.Count) + (Pasture2.Items.Count) + (Pasture3.Items.Count) + (Pasture4.Items.Count) + (Pasture5.Items.Count) + (Pasture6.Items.Count) + (Pasture7.Items.Count) + (Pasture8.Items.Count) + (Pasture9.Items.Count) + (Pasture10.Items.Count) + (Pasture11.Items.Count) + (Pasture12.Items.Count) + (Pasture13.Items.Count) + (Pasture14.Items.Count) + (Pasture15.Items.Count) + (Pasture16.Items.Count) + (Pasture17.Items.Count) + (Pasture18.Items.Count) + (Pasture19.Items.Count) + (Pasture20.Items.Count) + (Pasture21.Items.Count)
        Sendtopastbtn.Text = "Send to Pasture"
        SaveListsbtn.Text = "Save Lists to file"
        ' The delete button appears only once a year has been chosen, so pastyr names a listed
        ' year.
        Deletefilebtn.Visible = True
    End Sub

    Private Sub Deletefilebtn_Click(sender As System.Object, e As System.EventArgs) Handles Deletefilebtn.Click
        Dim ques As Integer = 0
        ' The second button (No) is the default, so pressing Enter does not delete. The Yes result
        ' compares equal to MsgBoxResult.Yes because both have the same numeric value.
        ques = MessageBox.Show("Warning!! You are about to delete " & pastyr & " file, click 'Yes' to proceed.", "Delete file", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
        If ques = MsgBoxResult.Yes Then
            ' The .hbp file decides whether the year exists. The .kdp file is checked and deleted
            ' only inside this branch.
            If My.Computer.FileSystem.FileExists(Custdir & "\Pastures\" & pastyr & ".hbp") = True Then
                My.Computer.FileSystem.DeleteFile(Custdir & "\Pastures\" & pastyr & ".hbp")
                playclick()
                If My.Computer.FileSystem.FileExists(Custdir & "\Pastures\" & pastyr & ".kdp") = True Then
                    My.Computer.FileSystem.DeleteFile(Custdir & "\Pastures\" & pastyr & ".kdp")
                    playclick()
                End If
                MessageBox.Show("File for " & pastyr & " deleted")
                ' The year list is rebuilt from the folder before the lists are emptied, so the
                ' deleted year drops out unless another of its files remains.
                getYearfilelist()
                Pasture1.Items.Clear()
                Pasture2.Items.Clear()
                Pasture3.Items.Clear()
                Pasture4.Items.Clear()
                Pasture5.Items.Clear()
                Pasture6.Items.Clear()
                Pasture7.Items.Clear()
                Pasture8.Items.Clear()
                Pasture9.Items.Clear()
                Pasture10.Items.Clear()
                Pasture11.Items.Clear()
                Pasture12.Items.Clear()
                Pasture13.Items.Clear()
                Pasture14.Items.Clear()
                Pasture15.Items.Clear()
                Pasture16.Items.Clear()
                Pasture17.Items.Clear()
                Pasture18.Items.Clear()
                Pasture19.Items.Clear()
                Pasture20.Items.Clear()
                Pasture21.Items.Clear()
                Cowlist.Items.Clear()
            Else
                MessageBox.Show(pastyr & " does not exist")
                ' The button is hidden so the same missing year cannot be picked for deletion
                ' again.
                Deletefilebtn.Visible = False
            End If

        End If
    End Sub
    Private Sub SaveListsbtn_Click(sender As System.Object, e As System.EventArgs) Handles SaveListsbtn.Click
        ' Val reads leading digits only, so "abc" gives 0 and "20x9" gives 20, and both are
        ' rejected along with any year outside 1950 to 2100.
        If Val(pastyr) < 1950 Or Val(pastyr) > 2100 Then
            MessageBox.Show("Check Year text box..have bad year")
            Exit Sub
        End If
        Newsaveyearfile()
        ' The bull files are written only when sendbull is set. Clearing it afterwards means the
        ' next save writes them only if it is set again first.
        If sendbull = True Then
            saveYearlyBulls()
            SaveBPlists()
        End If
        playclick()
        sendbull = False
    End Sub

    ''' <summary>
    ''' Reads the year's .kdp file into Cowlist and Pasture1 to Pasture11, replacing what they held.
    ''' </summary>
    Private Sub loadfile()
        ' A bad year ends the load silently, with the lists left as they were.
        If Val(pastyr) < 1950 Or Val(pastyr) > 2100 Then

            Exit Sub
        End If

        Dim cow As String = ""
        ' This one-character marker ends a section. The field after it gives the number of the
        ' next section.
        Dim idnum As String = Chr(162)
        Try
            Pasture1.Items.Clear()
            Pasture2.Items.Clear()
            Pasture3.Items.Clear()
            Pasture4.Items.Clear()
            Pasture5.Items.Clear()
            Pasture6.Items.Clear()
            Pasture7.Items.Clear()
            Pasture8.Items.Clear()
            Pasture9.Items.Clear()
            Pasture10.Items.Clear()
            Pasture11.Items.Clear()
            Pasture12.Items.Clear()
            Pasture13.Items.Clear()
            Pasture14.Items.Clear()
            Pasture15.Items.Clear()
            Pasture16.Items.Clear()
            Pasture17.Items.Clear()
            Pasture18.Items.Clear()
            Pasture19.Items.Clear()
            Pasture20.Items.Clear()
            Pasture21.Items.Clear()
            Cowlist.Items.Clear()

            ' The file is only opened if it exists. Otherwise the lists stay empty and nothing is
            ' written back.
            filenum = FreeFile()
            If My.Computer.FileSystem.FileExists(Custdir & "\Pastures\" & pastyr & ".kdp") = True Then
                FileOpen(filenum, Custdir & "\Pastures\" & pastyr & ".kdp", OpenMode.Input)
                ' The file opens with eleven bull entries for Bull(0) to Bull(10), and Bull(0) is
                ' then replaced by "Culled".
                For z = 0 To 10
                    Input(filenum, Bull(z))
                Next
                Bull(0) = "Culled"
                ' Two header fields follow. The first is discarded, and the second is the section
                ' to start in.
                Input(filenum, cow)
                Input(filenum, cow)
                z = cow
                ' Each pass reads one field for the current section z. Section 0 is Cowlist and
                ' sections 1 to 11 are Pasture1 to Pasture11. A plain field is trimmed and added.
                ' A marker is followed by the next section number, and because the checks run in
                ' order, a switch to a higher section is read in the same pass. Example: starting
                ' at 1 with A12, B7, marker, 2, C3 gives Pasture1 A12 and B7, and Pasture2 C3.
                While EOF(filenum) = False
                    cow = ""

                    If z = 0 Then
                        Input(filenum, cow)
                        If cow <> idnum Then
                            Cowlist.Items.Add(cow.Trim)
                        Else
                            Input(filenum, cow)
                            z = cow
                        End If
                        ' Only sections 0 and 1 update a count label while reading.
                        totalcountlbl.Text = Cowlist.Items.Count
                    End If
                    If z = 1 Then
                        Input(filenum, cow)
                        If cow <> idnum Then
                            Pasture1.Items.Add(cow.Trim)
                        Else
                            Input(filenum, cow)
                            z = cow
                        End If
                        Pastcountlbl.Text = Pasture1.Items.Count
                    End If
                    If z = 2 Then
                        Input(filenum, cow)
                        If cow <> idnum Then
                            Pasture2.Items.Add(cow.Trim)
                        Else
                            Input(filenum, cow)
                            z = cow
                        End If
                    End If
                    If z = 3 Then
                        Input(filenum, cow)
                        If cow <> idnum Then
                            Pasture3.Items.Add(cow.Trim)
                        Else
                            Input(filenum, cow)
                            z = cow
                        End If
                    End If
                    If z = 4 Then
                        Input(filenum, cow)
                        If cow <> idnum Then
                            Pasture4.Items.Add(cow.Trim)
                        Else
                            Input(filenum, cow)
                            z = cow
                        End If
                    End If
                    If z = 5 Then
                        ' From section 5 on, end of file is checked before each read, so a file
                        ' that ends inside these sections stops cleanly.
                        If EOF(filenum) = False Then
                            Input(filenum, cow)
                            If cow <> idnum Then
                                Pasture5.Items.Add(cow.Trim)
                            Else
                                Input(filenum, cow)
                                z = cow
                            End If
                        End If
                    End If
                    If z = 6 Then
                        If EOF(filenum) = False Then
                            Input(filenum, cow)
                            If cow <> idnum Then
                                Pasture6.Items.Add(cow.Trim)
                            Else
                                Input(filenum, cow)
                                z = cow
                            End If
                        End If
                    End If
                    If z = 7 Then
                        If EOF(filenum) = False Then
                            Input(filenum, cow)
                            If cow <> idnum Then
                                Pasture7.Items.Add(cow.Trim)
                            Else
                                Input(filenum, cow)
                                z = cow
                            End If
                        End If
                    End If
                    If z = 8 Then
                        If EOF(filenum) = False Then
                            Input(filenum, cow)
                            If cow <> idnum Then
                                Pasture8.Items.Add(cow.Trim)
                            Else
                                Input(filenum, cow)
                                z = cow
                            End If
                        End If
                    End If
                    If z = 9 Then
                        If EOF(filenum) = False Then
                            Input(filenum, cow)
                            If cow <> idnum Then
                                Pasture9.Items.Add(cow.Trim)
                            Else
                                Input(filenum, cow)
                                z = cow
                            End If

                        End If
                    End If
                    If z = 10 Then
                        If EOF(filenum) = False Then
                            Input(filenum, cow)
                            If cow <> idnum Then
                                Pasture10.Items.Add(cow.Trim)
                            Else
                                Input(filenum, cow)
                                z = cow
                            End If

                        End If
                    End If
                    If z = 11 Then
                        If EOF(filenum) = False Then
                            Input(filenum, cow)
                            If cow <> idnum Then
                                Pasture11.Items.Add(cow.Trim)
                            Else
                                Input(filenum, cow)
                                z = cow
                            End If

                        End If
                    End If
                End While
                ' FileClose with no argument closes every file opened with FileOpen.
                FileClose()
                ' The lists that were just loaded are written straight back out through
                ' Newsaveyearfile.
                Newsaveyearfile()
                ' The first pasture is then chosen in Pasturelist.
                Pasturelist.SelectedIndex = 0
            End If


        Catch em As Exception

            MessageBox.Show("An Error has occured while loading" & pastyr & " Pasture files---Please Inform Sam--Or delete the year file and start a new one." & em.Message)
            ' The file is closed on failure too, so a later FileOpen does not find it still open.
            ' Lists already filled before the error keep their entries.
            FileClose()
        End Try
    End Sub

   
    Private Sub addnewcowsbtn_Click(sender As System.Object, e As System.EventArgs) Handles addnewcowsbtn.Click
        ' The flag is raised first so it is already set while getcowdir runs. This handler does
        ' not clear it.
        getnewgows = True
        getcowdir()
        Pastcountlbl.Text = 0
        Bullnametxbx.Text = ""
        Sendtopastbtn.Text = "Send to Pasture"
        SaveListsbtn.Text = "Save Lists to file"
    End Sub

    Private Sub Clearbtn_Click(sender As System.Object, e As System.EventArgs) Handles Clearbtn.Click
        ' Confirmation is asked only when the typed year already has a file. Otherwise the lists
        ' are cleared without asking.
        If Fileyrlstbx.Items.Contains(Yeartxbx.Text.Trim) Then
            tempnum = MessageBox.Show("Are you sure you want to clear and reload, you have current year on file. Year files are overwritten when you click Send to Herd", "Clear & Reload", MessageBoxButtons.YesNo)
            If tempnum = MsgBoxResult.No Then Exit Sub
        End If

        ' Every list and the breeding dates are emptied before getcowdir and getbulls fill things
        ' in again.
        clearall()

        getcowdir()
        Pastcountlbl.Text = 0
        Bullnametxbx.Text = ""
        totalcountlbl.Text = 0
        ' The typed year becomes both pastyr and currentyr, untrimmed, and only the copy shown in
        ' currentyrtxbx is trimmed.
        pastyr = Yeartxbx.Text
        currentyr = pastyr
        currentyrtxbx.Text = currentyr.Trim
        Sendtopastbtn.Text = "Send to Pasture"
        SaveListsbtn.Text = "Save Lists to file"
        ResortfoundCow()
        ' Both guards are turned off, so the year list and the pasture lists respond again.
        loading = False
        outlist = False
        getbulls()
    End Sub

    ''' <summary>
    ''' Empties all 22 lists and the extra-cull list, puts the bull date boxes back to their prompt
    ''' text, and resets breeddt(0) to breeddt(21) and extra(1) to extra(3).
    ''' </summary>
    Private Sub clearall()
        Pasture1.Items.Clear()
        Pasture2.Items.Clear()
        Pasture3.Items.Clear()
        Pasture4.Items.Clear()
        Pasture5.Items.Clear()
        Pasture6.Items.Clear()
        Pasture7.Items.Clear()
        Pasture8.Items.Clear()
        Pasture9.Items.Clear()
        Pasture10.Items.Clear()
        Pasture11.Items.Clear()
        Pasture12.Items.Clear()
        Pasture13.Items.Clear()
        Pasture14.Items.Clear()
        Pasture15.Items.Clear()
        Pasture16.Items.Clear()
        Pasture17.Items.Clear()
        Pasture18.Items.Clear()
        Pasture19.Items.Clear()
        Pasture20.Items.Clear()
        Pasture21.Items.Clear()
        Cowlist.Items.Clear()
        Bullsintxbx.Text = "Bulls In Date"
        Bullsouttxbx.Text = "Bulls Out Date"
        For x = 0 To 21
            breeddt(x) = Nothing
        Next
        ExcullLtBx.Items.Clear()
        ' Only indices 1 to 3 of extra are reset, so any value at index 0 stays.
        For x = 1 To 3
            extra(x) = Nothing
        Next
    End Sub

End Class
