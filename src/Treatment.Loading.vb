Imports System.IO
Imports System.Drawing.Printing
Imports System.Drawing

Partial Public Class Treatment
    Inherits System.Windows.Forms.Form

    'for passing to calving off
    Private Custdir As String   'user folder
    Private Locat As String   ' directory location of herd/client
    Private namesequence As String      'cow file name sequence number

    Private Treatfile As String 'where to find cow file
    Private temp As String      'use for display on grid
    Private temp1 As String     'also temp
    Private temp2 As String     'combine the information below & write to file
    Private Yearborn As String  'year from herd source--source = source list
    Private Ftag As String      'file tag from herd source
    Private CCIA As String      'ccia number from herd source
    Private sex As String      'sex from herd source

    Private tempnum As Integer
    Private yr As Integer     'year calves where born 
    Private page As Integer
    Private x As Integer        'use with loop
    Private y As Integer        'use with loop
    Private n As Integer        'for adust the grid column length
    Private t As Integer        'for total in treatment file
    Private line As Integer     'increment number like linecount
    Private count As Integer    'number for location in file to appen
    Private filenum As Integer 'filenumber the appens file
    Private selected As Integer      'get the selected box at click for classed file
    Private grrow As Integer        'number of rows in the grid view file
    Private boxcount As Integer        'number of items in the Fromc_box
    Private ratioW As Double
    Private nRowPos As Integer
    Private alltreat As String

    Private Sub herdslst_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles herdslst.SelectedIndexChanged
        If herdslst.SelectedIndex < 0 Then
            Beep()
            Exit Sub
        End If
        If herdslst.SelectedIndex = 0 Then
            Locat = "\" & My.Settings.Herdone
            herdslbl.Text = My.Settings.Herdone
        End If
        If herdslst.SelectedIndex = 1 Then
            Locat = "\Herdbook\" & My.Settings.Herdtwo
            herdslbl.Text = My.Settings.Herdtwo
        End If
        If herdslst.SelectedIndex = 2 Then
            Locat = "\Herdbook\" & My.Settings.Herdthree
            herdslbl.Text = My.Settings.Herdthree
        End If
        If herdslst.SelectedIndex = 3 Then
            Locat = "\Herdbook\" & My.Settings.Herdfour
            herdslbl.Text = My.Settings.Herdfour
        End If
        herdslst.Visible = False
        Custdir = (My.Settings.UserDir & Locat)
        herdslbl.Visible = True
        Call getherdsz()
        herdslst.Visible = False         'take out the listbox
    End Sub

    Private Sub ClearToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearToolStripMenuItem.Click
        MedsGrid.Rows.Clear()
    End Sub

    Private Sub LoadCowsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadCowsToolStripMenuItem.Click
        Sourcelst.Items.Clear()
        sourcecountlbl.Text = "Please Wait----"
        Call getcowdir()
        Malebtn.Hide()
        Femalebtn.Hide()
        alltreat = "All"
    End Sub

    Private Sub LoadCalvesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadCalvesToolStripMenuItem.Click
        If Val(yrbortxbx.Text) < 1950 Or Val(yrbortxbx.Text) > 2100 Then
            MessageBox.Show("Please enter a 4 digit number for Year calves where born")
            yrbortxbx.Focus()
            Exit Sub
        End If
        yr = yrbortxbx.Text
        Call loadcalves()
        Malebtn.Show()
        Femalebtn.Show()
        alltreat = "All"
    End Sub

    Private Sub LoadMoveInToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadMoveInToolStripMenuItem.Click
        Try
            If My.Computer.FileSystem.DirectoryExists((My.Settings.UserDir & "\" & (My.Settings.Herdone) & "\CCIAMove")) Then
                Dim fileReader As System.Collections.ObjectModel.ReadOnlyCollection(Of String)
                Dim sinfo(6) As String
                fileReader = My.Computer.FileSystem.GetFiles((My.Settings.UserDir & "\" & (My.Settings.Herdone) & "\CCIAMove"), FileIO.SearchOption.SearchTopLevelOnly, "*.kd")
                If fileReader.Count > 0 Then
                    For x = 0 To fileReader.Count - 1
                        sinfo = fileReader(x).Split("\")
                        temp = sinfo(sinfo.Length - 1)
                        temp = Mid(temp, 1, 14)
                        If temp.Contains("In") Then
                            If MInfilelst.Items.Contains(temp) = False Then
                                MInfilelst.Items.Add(temp)
                            End If
                        End If
                    Next
                End If
                If MInfilelst.Items.Count > 0 Then
                    MInfilelst.Visible = True
                Else
                    MessageBox.Show("You have no MoveIn files Saved")
                End If
            Else
                MessageBox.Show("Cannot find any MoveIn files.")
            End If
        Catch ex As Exception
            MessageBox.Show("Error--loading MoveIn file names. " & ex.Message)
        End Try
        alltreat = "All"
    End Sub

    Private Sub MInfilelst_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MInfilelst.MouseLeave
        MInfilelst.Visible = False
    End Sub

    Private Sub MInfilelst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MInfilelst.SelectedIndexChanged
        sourcecountlbl.Text = "Please Wait----"
        Try
            If MInfilelst.SelectedIndex > -1 Then
                Sourcelst.Items.Clear()
                Call getmoveinfile()
                MInfilelst.Visible = False
            Else
                sourcecountlbl.Text = ""
                MInfilelst.Visible = False
                Beep()
            End If
        Catch ex As Exception
            MessageBox.Show("Error loading file--Please inform Dana- " & ex.Message)
        End Try
    End Sub

    Private Sub getmoveinfile()
        Dim fname As String
        Dim test As String
        test = MInfilelst.Text.Trim
        fname = My.Settings.UserDir & "\" & (My.Settings.Herdone) & "\CCIAMove\" & test
        filenum = FreeFile()
        FileOpen(filenum, fname, OpenMode.Input, OpenAccess.Default, OpenShare.Default)
        Try
            Input(filenum, temp1)
        Finally
            FileClose(filenum)
        End Try
        Call moveintosourcelst()
    End Sub

    Private Sub moveintosourcelst()
        Dim temparray(5000) As String
        Dim tempppr() As String     'used to hold the animal information
        ReDim tempppr(10)
        temp = ""
        temparray = Split(temp1, Chr(174), , CompareMethod.Binary)
        For x = 0 To temparray.Length - 1
            If temparray(x).Trim = "" And temparray(x).Trim = Nothing Then
                Exit For
            End If
            temp2 = temparray(x)
            tempppr = Split(temp2, ",")
            temp = tempppr(0).Trim("_") & ", "
            temp = temp & "," & "," & tempppr(1).Trim("_") & ", "
            temp = temp & tempppr(2).Trim("_") & ", "
            Sourcelst.Items.Add(temp)
            sourcecountlbl.Text = "Select from " & Sourcelst.Items.Count
        Next x
    End Sub

    Private Sub fillpage()
        Dim ColumnswithText As Integer              'count of the columns section loop until the columns 
        Dim temparray(5000) As String               'array for cow info in textfile
        Dim arraysplit() As String                  'split array for cow info from text file 
        Dim ppr As Integer                          'control the row positon on grid
        Dim widthadjust As Integer                  'adjust width od fag number 
        ppr = MedsGrid.Rows.Count
        ColumnswithText = (MedsGrid.ColumnCount - 1)
        Try
            temparray = Split(temp1, Chr(174), , CompareMethod.Binary)
            For x = 0 To temparray.Length - 1
                ReDim arraysplit(12)
                ColumnswithText = MedsGrid.ColumnCount
                If temparray(x).Trim = "" And temparray(x).Trim = Nothing Then
                    Exit For
                End If
                If temparray(x).Contains(Chr(169)) Then          ' check for new file- if file is new divider is used other wise token is used
                    arraysplit = Split(temparray(x), Chr(169), , CompareMethod.Binary)
                Else
                    arraysplit = Split(temparray(x), ",", , CompareMethod.Binary)
                    ColumnswithText = 10
                End If
                For I = 0 To arraysplit.Length - 1
                    If arraysplit(I).Contains(Chr(186)) Then
                        arraysplit(I) = arraysplit(I).Replace(Chr(186), vbNewLine)
                    End If
                Next
                MedsGrid.RowCount += 1
                For y = 0 To ColumnswithText - 1
                    temp = arraysplit(y).Trim("_")
                    MedsGrid.Item(y, x + ppr).Value = temp
                Next y
                grrow = x + ppr
                Call calctreatdays()
            Next x
            If Len(Ftag) > widthadjust Then
                widthadjust = Len(Ftag) * 9
                MedsGrid.Columns(0).Width = widthadjust
            End If
            ' Mono's GetColumnsWidth counts no column, so the widths are summed.
            MedsGrid.Width = MedsGrid.Columns.Cast(Of DataGridViewColumn).Sum(Function(c) c.Width) + CInt(20 * ratioW)
        Catch ex As Exception
            MessageBox.Show("Error applying file to page --Please imform developer" & ex.Message)
        End Try
        gridcountlbl.Text = MedsGrid.RowCount.ToString & " Hd"
    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        If Not My.Computer.FileSystem.DirectoryExists(My.Settings.UserDir & "\" & (My.Settings.Herdone) & "\Treatments") Then
            My.Computer.FileSystem.CreateDirectory(My.Settings.UserDir & "\" & (My.Settings.Herdone) & "\Treatments")
        End If
        If Savefilename = "" Then
            temp = (Date.Today.Month.ToString & " " & Date.Today.Day.ToString & " " & Date.Today.Year.ToString)
            Savefilename = InputBox("Enter a Name for your file", "Name File", temp)
            If Savefilename = "" Then
                Exit Sub
            Else
                Savefilename = (Savefilename & ".trt")
            End If
        Else
            tempnum = MessageBox.Show("Resave " + Savefilename + " ?", "Save File", MessageBoxButtons.YesNo)
            If tempnum = DialogResult.No Then
                Savefilename = InputBox("Enter a Name for your file", "Name File") & ".trt"
            End If
            If Savefilename = ".trt" Then
                Savefilename = ""
                Exit Sub
            End If
        End If
        temp2 = ""
        nRowPos = 0
        Dim rpcount As Integer      ' pass info at row to array so replaccemnet chars can be used 
        Dim colcount As Integer
        Savefilename = Savefilename.Trim
        Dim temp3(MedsGrid.Rows.Count, MedsGrid.ColumnCount) As String
        For rpcount = 0 To MedsGrid.Rows.Count - 1
            For colcount = 0 To MedsGrid.ColumnCount - 1
                If MedsGrid(colcount, rpcount).Value Is Nothing Then
                    MedsGrid(colcount, rpcount).Value = ""
                End If
                temp3(rpcount, colcount) = (MedsGrid(colcount, rpcount).Value.ToString.Trim & Chr(169))
                If (temp3(rpcount, colcount).Contains(vbNewLine)) = True Then
                    temp3(rpcount, colcount) = Replace(temp3(rpcount, colcount), vbNewLine, Chr(186))
                End If
            Next colcount
            temp3(rpcount, MedsGrid.ColumnCount - 1) = temp3(rpcount, MedsGrid.ColumnCount - 1) & Chr(174)
        Next
        'reread the array to read the infor into a continous line 
        For rpcount = 0 To MedsGrid.Rows.Count - 1
            For colcount = 0 To MedsGrid.ColumnCount - 1
                temp2 = temp2 & temp3(rpcount, colcount)
            Next
        Next
        Treatfile = (My.Settings.UserDir & "\" & (My.Settings.Herdone) & "\Treatments\" & Savefilename)
        FileOpen(filenum, Treatfile, OpenMode.Output, OpenAccess.Default, OpenShare.Default)
        Write(filenum, temp2)
        FileClose()
        MessageBox.Show("File " + Savefilename + " Saved")
        Call playclick()
    End Sub

    Private Sub playclick()
        Dim clicksound As New System.Media.SoundPlayer
        clicksound.Stream = My.Resources.staple_02
        My.Computer.Audio.Play(clicksound.Stream, AudioPlayMode.WaitToComplete)
    End Sub

    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click
        ToPrintlstbx.Show()
        ToPrintlstbx.BringToFront()
    End Sub

    Private Sub GetNewtags()
        Dim filetag As String
        Dim temparray(7) As String
        Dim filearray() As Integer
        If My.Settings.UserDir = "none" Then
            Exit Sub
        End If
        If My.Computer.FileSystem.FileExists(Custdir & "\HerdFiles\Tagnumbers.kd") = False Then
            MessageBox.Show("Set & save your Tagging Options for this herd---See {Tools}")
            Me.Close()
            Exit Sub
        End If
        filenum = FreeFile()
        FileOpen(filenum, Custdir & "\HerdFiles\Tagnumbers.kd", OpenMode.Binary, OpenAccess.Default, OpenShare.Default)
        count = 0
        line = 1
        For x = 1 To 7
            temp = New String(" ", 16)
            line = line + count
            FileGet(filenum, temp, line)
            temparray(x) = temp.Trim
            count = 16
            filetag = temparray(6)
            namesequence = temparray(7)
        Next
        ReDim filearray(0)
        filearray(0) = filenum
        FileClose(filearray)
    End Sub

    Private Sub getherdsz()
        Dim filearray() As Integer
        Dim sizehd(4) As String
        If My.Computer.FileSystem.FileExists(Custdir & "\HerdFiles\FileSize.kd") Then
            Try
                filenum = FreeFile()
                FileOpen(filenum, Custdir & "\HerdFiles\FileSize.kd", OpenMode.Binary, OpenAccess.Default, OpenShare.Default)
                count = 0
                For x = 1 To 3
                    line = count + 1
                    temp = New String(" ", 10)
                    FileGet(filenum, temp, line)
                    sizehd(x) = temp.Trim
                    count = count + 10
                Next x
                If Val(sizehd(3)) > My.Settings.Herdsize Then
                    My.Settings.Herdsize = sizehd(3)
                    My.Settings.Numhead = sizehd(1)
                    My.Settings.Save()
                    HDsize = My.Settings.Numhead * 2
                    ReDim Incow(HDsize, 10)
                    ReDim listcow(HDsize, 4)
                    ReDim foundcalf(HDsize, 19)
                    ReDim tempcalf(HDsize)
                    ReDim Sortedcalf(HDsize, 19)
                End If
                ReDim filearray(0)
                filearray(0) = filenum
                FileClose(filearray)
            Catch ex As Exception
                FileClose()
                MessageBox.Show("Herdsize file did not load-can't continue " & ex.Message)
                Me.Close()
            End Try
        End If
    End Sub

    Private Sub Sourcelst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sourcelst.SelectedIndexChanged
        Try
            selected = Sourcelst.SelectedIndex
            If Sourcelst.SelectedIndex < 0 Then
                Exit Sub
            End If
            If Sourcelst.SelectedItem.ToString.Trim = "" Then
                Sourcelst.Items.RemoveAt(selected)
            End If
            Me.Cursor = Cursors.WaitCursor
            selected = Sourcelst.SelectedIndex
            cwsplit = Split(Sourcelst.Text, ",")
            If cwsplit(3).Trim <> "" And cwsplit(3).Trim <> "0" And Len(cwsplit(3)) < 9 Then
                MessageBox.Show("Note--Animals RFID# must have 9 or 15 digits to be valid")
            End If
            If Len(cwsplit(3)) < 15 And Mid(cwsplit(3), 1, 3) = My.Settings.RDFnum Then
                MessageBox.Show("Note--Animals RFID# must have 15 digits to be valid when prefexed by " & My.Settings.RDFnum)
            End If
            Me.Cursor = Cursors.Arrow
            temp = Sourcelst.Text
            Ftag = cwsplit(0).Trim
            Yearborn = cwsplit(1).Trim
            CCIA = cwsplit(3).Trim
            sex = cwsplit(4).Trim
            temp = ""
            Call Getgridinfo()
            Sourcelst.Items.RemoveAt(selected)
            sourcecountlbl.Text = "Select from " & Sourcelst.Items.Count
            gridcountlbl.Text = "Treat " & MedsGrid.Rows.Count
            Me.Cursor = Cursors.Arrow
        Catch ex As Exception
            Me.Cursor = Cursors.Arrow
            MessageBox.Show("Error adding animal to treatment list " & ex.Message)
        End Try
    End Sub

    Private Sub Malebtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Malebtn.Click
        Dim goback As Integer = 0
        x = 0
        y = 0
        boxcount = Sourcelst.Items.Count - 1          'get the number of item in source box 
        Dim addtlst(boxcount) As Object
        For x = 0 To boxcount
            temp = Sourcelst.Items.Item(x)
            cwsplit = Split(temp, ",")
            Ftag = cwsplit(0).Trim
            Yearborn = cwsplit(1).Trim
            CCIA = cwsplit(3).Trim
            sex = cwsplit(4).Trim
            If Mid(sex, 1) = "M" Then
                Sourcelst.Items.Item(x) = Chr(32)
                Call Getgridinfo()
                y = y + 1
                If y = 1 Then
                    goback = x
                End If
            End If
        Next x
        For x = Sourcelst.Items.Count - 1 To goback Step -1
            If Sourcelst.Items.Count = goback Then
                Exit Sub
            End If
            If Sourcelst.Items.Item(x).ToString = Chr(32) Then
                Sourcelst.Items.RemoveAt(x)
            End If
        Next

    End Sub

    Private Sub Femalebtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Femalebtn.Click
        If alltreat = "F" Then
            alltreat = "All"
            Femalebtn.BackColor = Color.Ivory
            Exit Sub
        End If
        Dim goback As Integer = 0
        x = 0
        y = 0
        boxcount = Sourcelst.Items.Count - 1          'get the number of item in source box 
        Dim addtlst(boxcount) As Object
        For x = 0 To boxcount
            temp = Sourcelst.Items.Item(x)
            cwsplit = Split(temp, ",")
            Ftag = cwsplit(0).Trim
            Yearborn = cwsplit(1).Trim
            CCIA = cwsplit(3).Trim
            sex = cwsplit(4).Trim
            If Mid(sex, 1) = "F" Then
                Sourcelst.Items.Item(x) = Chr(32)
                Call Getgridinfo()
            End If
        Next x
        For x = boxcount To 0 Step -1
            y = (Sourcelst.Items.Count - 1)
            If Sourcelst.Items.Item(x).ToString = Chr(32) Then
                Sourcelst.Items.RemoveAt(x)
            End If
        Next

    End Sub

    Private Sub Treat_Allbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Treat_Allbtn.Click
        alltreat = "All"
        boxcount = Sourcelst.Items.Count - 1 'get the number of item in box
        Do While boxcount > -1
            boxcount = Sourcelst.Items.Count - 1 'get the number of item in box
            x = boxcount
            If x = -1 Then
                Exit Sub
            End If
            temp = Sourcelst.Items(x)
            Sourcelst.SelectedIndex = -1
            Sourcelst.SelectedItem = Sourcelst.Items(x)
            If Sourcelst.Items.Count - 1 = boxcount Then
                Exit Sub
            End If
        Loop
    End Sub
End Class
