' Handles the menu commands and list events of the MoveIn form: it lists and deletes saved move-in
' files, imports a CSV of tag-reader data into Inlst, and matches Inlst rows against herd cow or
' calf records before writing them to the herd files. filelistbx and deletelst are filled in
' pairs, so a delete can remove the same index from both. Matching has two steps: the Cows or
' Calves menu sets sento, shows the match buttons and disables Createfilebtn and Savebtn, and
' matchdonebtn then writes according to sento and restores those controls. Inlst rows are
' comma-separated fields padded with underscores to widths from itmlng, so the handlers split on
' commas and trim "_". Values pass between methods through form-level fields such as temp,
' tempnum, ctag, ccia and the file numbers.
Imports System.Drawing.Color
Imports System.IO
Imports System.IO.Directory
Imports System.IO.Path
Imports System.Runtime.InteropServices
Imports System.Security
Imports System.Timers


Partial Public Class MoveIn
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lists only top-level *.kd files in Custdir\CCIAMove whose first 14 characters contain "In".
    ''' For example, a name whose first 14 characters are "SomeMoveInFile" is listed, while
    ''' "HerdList.kd" is not.
    ''' </summary>
    Private Sub OpenFilesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenFilesToolStripMenuItem.Click
        If My.Computer.FileSystem.DirectoryExists(Custdir & "\CCIAMove") Then
            ' files is replaced by the Split result on every pass, so its declared size has no
            ' effect.
            Dim files(6) As String
            filelistbx.Items.Clear()
            deletelst.Items.Clear()

            Dim foundFiles As System.Collections.ObjectModel.ReadOnlyCollection(Of String) = My.Computer.FileSystem.GetFiles _
            (Custdir & "\CCIAMove", FileIO.SearchOption.SearchTopLevelOnly, "*.kd")
            If foundFiles.Count > 0 Then
                For x = 0 To foundFiles.Count - 1
                    ' Splitting on both kinds of slash leaves the bare file name in the last
                    ' element.
                    files = foundFiles(x).Split("\"c, "/"c)
                    temp = files(files.Length - 1)
                    ' The displayed name is the first 14 characters of the file name. The delete
                    ' list keeps the full file name, which the delete handler joins to the folder path.
                    temp = (Mid(temp, 1, 14))

                    ' Both lists get one entry per file in the same order. The delete handler
                    ' removes from both at one shared index.
                    If temp.Contains("In") = True Then filelistbx.Items.Add(temp) : deletelst.Items.Add(files(files.Length - 1))

                Next
            End If
            ' The same message appears when the folder is missing and when no file name passed the
            ' "In" test.
            If filelistbx.Items.Count > 0 Then
                filelistbx.Visible = True
            Else
                MessageBox.Show("You have no MoveIn files Saved")
            End If
        Else
            MessageBox.Show("You have no MoveIn files Saved")
        End If
    End Sub

    Private Sub RFIDReaderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RFIDReaderToolStripMenuItem.Click

    End Sub

    Private Sub MatchToHerdToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MatchToHerdToolStripMenuItem.Click
        match = "yes"
    End Sub

    ''' <summary>
    ''' The two herd files are opened in binary mode under their own file numbers before getcowlist
    ''' runs. FreeFile is called after the first FileOpen, so the second call returns a different
    ''' number.
    ''' </summary>
    Private Sub CowsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CowsToolStripMenuItem.Click
        sento = "Cows"
        sendcow = "no"

        dirfilenum = FreeFile()
        FileOpen(dirfilenum, Custdir & "\HerdFiles\HBcowdir.kd", OpenMode.Binary)
        cowfilenum = FreeFile()
        FileOpen(cowfilenum, Custdir & "\HerdFiles\HBCows.kd", OpenMode.Binary)

        getcowlist()

        tempnum = 0
        ' FileClose with no argument closes every file opened with FileOpen, including both herd
        ' files.
        FileClose()
        selectfromlst.Visible = True
        matchdonebtn.Visible = True
        AutoMatchbtn.Visible = True
        HideMtchbtn.Visible = True
        ' Create and Save stay disabled until matchdonebtn finishes or is cancelled.
        Createfilebtn.Enabled = False
        Savebtn.Enabled = False
    End Sub

    Private Sub CalvesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalvesToolStripMenuItem.Click
        ' Val turns non-numeric input into 0, so input such as "abc" fails the 1950 to 2100 check
        ' and shows the message.
        Yearborn = InputBox("Enter the year calves where Born", "Year Born", DateTime.Today.Year.ToString)
        If Val(Yearborn) < 1950 Or Val(Yearborn) > 2100 Then MessageBox.Show("Year must be a 4 digit number-click Calves & try again")
        sento = "Calves"

        loadcalves()

        matchdonebtn.Visible = True
        AutoMatchbtn.Visible = True
        HideMtchbtn.Visible = True
        AutoMatchbtn.BringToFront()
        Createfilebtn.Enabled = False
        Savebtn.Enabled = False
    End Sub

    ''' <summary>
    ''' The menu item's ForeColor holds the toggle state. Gold means off, and a click turns it
    ''' Crimson, sets addtoherd to "yes" and shows Panel1 at 337 by 190. The next click reverses all
    ''' of this. An empty Inlst exits before the toggle changes.
    ''' </summary>
    Private Sub MakeHerdCowsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MakeHerdCowsToolStripMenuItem.Click
        If Inlst.Items.Count = 0 Then MessageBox.Show("No cattle in Move In list to add") : Exit Sub
        If MakeHerdCowsToolStripMenuItem.ForeColor = Gold Then
            MakeHerdCowsToolStripMenuItem.ForeColor = Crimson
            addtoherd = "yes"
            Panel1.Visible = True
            Panel1.Height = 190
            Panel1.Width = 337
            Panel1.BringToFront()
            If Inlst.SelectedIndex < 0 Then MessageBox.Show("Please select an animal to add to your herd")
        Else
            MakeHerdCowsToolStripMenuItem.ForeColor = Gold
            addtoherd = "no"
            Panel1.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' deletelst has entries only after OpenFiles has filled it, and it hides again on MouseLeave.
    ''' </summary>
    Private Sub DeleteFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteFileToolStripMenuItem.Click
        If deletelst.Items.Count > 0 Then
            deletelst.Visible = True
            deletelst.BringToFront()
        End If

    End Sub

    Private Sub deletelst_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles deletelst.MouseLeave
        deletelst.Visible = False
    End Sub

    ''' <summary>
    ''' Choosing an entry starts the delete at once. The path is built from My.Settings.UserDir and
    ''' Herdone, not from Custdir.
    ''' </summary>
    Private Sub deletelst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles deletelst.SelectedIndexChanged
        movename = deletelst.Text.Trim
        If deletelst.SelectedIndex < 0 Then deletelst.Visible = False : Exit Sub
        Try
            If movename.Trim <> "" Then
                Movefile = My.Settings.UserDir & "\" & My.Settings.Herdone & "\CCIAMove\" & movename
                ' MessageBox.Show returns a DialogResult, and 2 is Cancel.
                tempnum = MessageBox.Show("Delete " & movename & "?", "Delete Move-In file", MessageBoxButtons.OKCancel)
                If tempnum = 2 Then deletelst.Visible = False : Exit Sub
                My.Computer.FileSystem.DeleteFile(Movefile)
                playclick()
                deletelst.Visible = False
            End If
        Catch ex As Exception
            MessageBox.Show("could not find or delete file " & ex.Message)
        End Try
        ' The same index is removed from both lists because OpenFiles added their entries in
        ' pairs.
        tempnum = deletelst.SelectedIndex
        deletelst.Items.RemoveAt(tempnum)
        filelistbx.Items.RemoveAt(tempnum)

    End Sub

    Private Sub HelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem.Click

        Helptxbx.Visible = True
        Helptxbx.BringToFront()
    End Sub

    Private Sub Helptxbx_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Helptxbx.MouseClick
        Helptxbx.Visible = False
    End Sub

    ''' <summary>
    ''' Tagreader.kd holds a comma-separated column map in which each number is the FIL slot for
    ''' that CSV column. use has 21 slots, so the map can cover up to 21 columns.
    ''' </summary>
    Private Sub ImportFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportFileToolStripMenuItem.Click
        Dim OpenDialog As OpenFileDialog
        Dim use(20) As Integer
        Dim UFile As String = My.Settings.UserDir & "\" & My.Settings.Herdone & "\CCIAMove\" & "Tagreader.kd"

        If My.Computer.FileSystem.FileExists(UFile) Then
            filenum = FreeFile()
            FileOpen(filenum, UFile, OpenMode.Input)
            Input(filenum, tgrd)
            FileClose()
        End If
        ' tgrd is a form field, so a map read by an earlier import is kept when the file is
        ' absent. The default applies only when tgrd is empty.
        If tgrd = Nothing Or tgrd = "" Then tgrd = "1,0,3,2,4"
        Dim t() As String = Split(tgrd, ",")

        For x = 0 To t.Length - 1
            use(x) = CInt(t(x))
        Next

        OpenDialog = New OpenFileDialog()
        OpenDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        OpenDialog.Filter = "Files (*.csv)|*.csv| AllFiles (*.*)|*.*"

        If OpenDialog.ShowDialog(Me) = DialogResult.OK Then
            Movefile = OpenDialog.FileName
        Else
            Exit Sub
        End If
        ' The first row is read as a header. Each field goes into rmlst1 and rm1, and colnum is
        ' the header field count minus one.
        Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(Movefile)
            Dim inloc, newCCIA, inTag As String
            MyReader.TextFieldType = FileIO.FieldType.Delimited
            MyReader.SetDelimiters(",")
            inloc = ""
            inTag = ""
            newCCIA = ""
            x = 0
            Dim currentRow As String()
            Dim saved As String
            temp1 = ""
            'Loop through all fields in the file. 
            'If any lines are corrupt, report an error and continue parsing. 
            currentRow = MyReader.ReadFields
            ' An empty CSV returns Nothing here, and the handler exits before any list is changed.
            If currentRow Is Nothing Then Exit Sub
            rmlst1.Items.Clear()

            y = 0

            For Each saved In currentRow
                temp2 += saved & ","
                x = 1
                rmlst1.Items.Add(saved)
                rm1(y) = saved
                y += 1
            Next
            Dim colnum As Integer = y - 1

            y = 0
            ' A one-field header gives colnum 0 and resets the map to the default. t is replaced
            ' as well, so the row loop is then bounded by the default's five entries.
            If colnum = 0 Then
                tgrd = "1,0,3,2,4"
                Dim C() As String = Split(tgrd, ",")
                t = C

                For x = 0 To C.Length - 1
                    use(x) = CInt(C(x))
                Next
            End If


            ' The answer codes are 6 for Yes, which appends to Inlst; 7 for No, which clears Inlst
            ' and re-enables Create and Save; and 2 for Cancel, which stops the import.
            If Inlst.Items.Count > 0 Then
                tempnum = MessageBox.Show("Add Saved cattle to current list Yes or No", "Add to list?", _
                        MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                If tempnum = 7 Then
                    Inlst.Items.Clear()
                    Createfilebtn.Enabled = True
                    Savebtn.Enabled = True
                End If
                If tempnum = 2 Then filelistbx.Visible = False : Exit Sub
            End If

            Dim FIL(20) As String
            While Not MyReader.EndOfData
                Try
                    currentRow = MyReader.ReadFields()
                    ' Clearing FIL for each row stops a short row from keeping the previous row's
                    ' values.
                    Array.Clear(FIL, 0, FIL.Length)

                    For x = 0 To Math.Min(currentRow.Length, t.Length) - 1
                        ' use(x) picks the slot for CSV column x. With the default map
                        ' "1,0,3,2,4", column 0 goes to FIL(1) and column 1 to FIL(0). FIL is
                        ' cleared before each row, and columns beyond the map are skipped.
                        FIL(use(x)) = currentRow(x)
                    Next

                    temp = ""
                    Try
                        ' Builds one Inlst row from ten fields, y = 0 to 9. Each field is padded
                        ' with underscores to itmlng(y+1) and followed by a comma. Only fields 0,
                        ' 1, 2 and 9 take data, and the rest are padding. Field 9 takes the first
                        ' four characters of FIL(3), is padded to 5 with no trailing comma, and
                        ' ends the loop.
                        For y = 0 To 9
                            putin = "" : ln = 0
                            If y = 0 And FIL(0) <> Nothing Then
                                putin = FIL(0) : ln = putin.Length
                            End If
                            ' Field 1 is filled only when FIL(1) is longer than nine characters
                            ' and not numeric. For example, with RDFnum "124" and FIL(1) =
                            ' "A123456789012", Mid from position 5 gives "456789012" and putin
                            ' becomes "124000456789012". With RDFnum "840", the last ten
                            ' characters follow "84000". A numeric FIL(1) leaves the field empty.
                            If y = 1 And FIL(1) <> Nothing And Len(FIL(1)) > 9 Then
                                If IsNumeric(FIL(1)) = False Then
                                    If My.Settings.RDFnum = "124" Then putin = Mid(FIL(1), Len(FIL(1)) - 8, 9) : putin = "124000" & putin
                                    If My.Settings.RDFnum = "840" Then putin = Mid(FIL(1), Len(FIL(1)) - 9, 10) : putin = "84000" & putin
                                End If
                                ln = putin.Length
                            End If
                            ' Sex is taken only when the first character is M or F in either case,
                            ' and the character is kept as it was written.
                            If y = 2 And FIL(2) <> Nothing And (Mid(FIL(2), 1, 1).ToUpper = "M" Or Mid(FIL(2), 1, 1).ToUpper = "F") Then _
                             putin = Mid(FIL(2), 1, 1) : ln = putin.Length
                            If y = 9 And FIL(3) <> Nothing Then
                                putin = Mid(FIL(3), 1, 4) : ln = putin.Length
                                temp += putin & New String("_", 5 - ln)
                                Exit For
                            Else
                                temp += putin & New String("_", itmlng(y + 1) - ln) & ","
                            End If
                        Next y
                        Inlst.Items.Add(temp)
                    Catch ex As Exception
                        MessageBox.Show("Data in the file is out of order with the form--click RFReader and choose Match to Collumns")
                    End Try
                Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
                    MsgBox("Line " & ex.Message & "is not valid and will be skipped.")
                End Try
            End While
        End Using
        Savebtn.Text = "Save"
    End Sub

    Private Sub HelpRFIDToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpRFIDToolStripMenuItem1.Click
        rfidhelp.Visible = True
        rfidhelp.BringToFront()
    End Sub

    Private Sub rfidhelp_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rfidhelp.MouseClick
        rfidhelp.Visible = False
    End Sub

    ''' <summary>
    ''' The chosen herd entry's tag, id and sex are written into the Inlst row at match1, and Inlst
    ''' selection then moves to the next row. The tag is re-padded to itmlng(1) and the sex to
    ''' itmlng(3).
    ''' </summary>
    Private Sub selectfromlst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selectfromlst.SelectedIndexChanged
        If selectfromlst.SelectedIndex = -1 Then Exit Sub
        match2 = selectfromlst.SelectedIndex
        temp = selectfromlst.Items(match2).ToString
        Dim daysing(3), txt2(10) As String

        daysing = Split(temp, ",")
        ctag = daysing(0).Trim("_")
        ctag = ctag & New String("_", itmlng(1) - Len(ctag))
        Dim cattid As String = daysing(1).Trim("_")

        sex = daysing(2).Trim("_")
        sex = sex & New String("_", itmlng(3) - Len(sex))

        If Val(Itag) > 0 And Val(Itag) < 10 And Len(Itag) = 1 Then Itag = "0" & Itag
        If Len(ccia) < 8 Then ccia = cattid
        ' When finding is "yes", only Stag, Sccia and Ssex are set, and Inlst is left as it is.
        If finding = "yes" Then
            Stag = daysing(0).Trim("_") : Sccia = daysing(1).Trim("_")
            Ssex = sex.Trim : Exit Sub
        End If

        If Len(ccia) < 8 Then MessageBox.Show("RFID# is not valid need 9 digits minimum")
        If Mid(ccia, 1, 5) = My.Settings.RDFnum & "00" And Len(ccia) < 15 Then MessageBox.Show("RFID# is not valid need 15 digits when prefexed by " & My.Settings.RDFnum & "000")
        ccia = ccia & New String("_", itmlng(2) - Len(ccia))

        ' temp1 supplies the row's other fields. The rebuilt row is txt2(0) to txt2(8), each
        ' followed by a comma, and then txt2(9).
        txt2 = Split(temp1, ",")
        If txt2.Length < 9 Then Exit Sub
        txt2(0) = ctag : txt2(1) = ccia.Trim : txt2(2) = sex.Trim
        temp = ""

        For x = 0 To 8
            temp = temp & txt2(x) & ","
        Next
        temp += txt2(9)

        ' RemoveAt followed by Insert at the same index keeps the updated row in its place.
        If match1 <= (Inlst.Items.Count - 1) Then
            Inlst.Items.RemoveAt(match1)
            Inlst.Items.Insert(match1, temp)
            If match1 + 1 < Inlst.Items.Count Then Inlst.SelectedIndex = match1 + 1
        End If

    End Sub

    Private Sub matchdonebtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles matchdonebtn.Click

        tempnum = MessageBox.Show("Update Herd files with new Entrys?", "Send Info to Herd", MessageBoxButtons.OKCancel)
        ' Cancel closes the matching controls without writing anything.
        If tempnum = 2 Then
            matchdonebtn.Visible = False : HideMtchbtn.Visible = False : AutoMatchbtn.Visible = False
            selectfromlst.Items.Clear()
            selectfromlst.Visible = False
            sento = ""
            Createfilebtn.Enabled = True
            Savebtn.Enabled = True
            Exit Sub
        End If

        missed = ""

        ' Each row's tag is compared with foundcalf(x,1) for x from 0 to found, and the last match
        ' supplies startline from foundcalf(x,4). Tags with no match build missed, for example
        ' "A12 ,B7 ,". When nothing is missed, the message shows "0".
        If sento = "Calves" Then
            calffilenum = FreeFile()
            FileOpen(calffilenum, Custdir & "\HerdFiles\HBcalffile.kd", OpenMode.Binary)
            Dim daysing(10) As String

            For t = 0 To Inlst.Items.Count - 1
                startline = -1
                temp = CType(Inlst.Items.Item(t), String)
                daysing = Split(temp, ",")
                todo = daysing(0).Trim("_")
                For x = 0 To found
                    If todo = foundcalf(x, 1).Trim Then ctag = daysing(0).Trim("_") : _
                     ccia = daysing(1).Trim("_") : weight = daysing(9).Trim("_") : startline = foundcalf(x, 4)
                Next

                If startline <> -1 Then Putcalfrecord() Else missed = missed & todo & " ,"
            Next t
            FileClose()
            If missed = "" Then missed = "0"
            MessageBox.Show("Herd files updated -- " & missed & " where not sent")
            matchdonebtn.Visible = False : selectfromlst.Items.Clear() : selectfromlst.Visible = False : AutoMatchbtn.Visible = False
            HideMtchbtn.Visible = False : Createfilebtn.Enabled = True : Savebtn.Enabled = True
            sento = ""
            Exit Sub
        End If

        'sento cows
        If sento = "Cows" Then
            sendcow = "yes"
            dirfilenum = FreeFile()
            FileOpen(dirfilenum, Custdir & "\HerdFiles\HBcowdir.kd", OpenMode.Binary)
            cowfilenum = FreeFile()
            FileOpen(cowfilenum, Custdir & "\HerdFiles\HBCows.kd", OpenMode.Binary)

            Dim daysing(10) As String
            For t = 0 To Inlst.Items.Count - 1
                ctag = ""
                temp = CType(Inlst.Items.Item(t), String)
                daysing = Split(temp, ",")

                For x = 0 To found
                    temp = daysing(0).Trim("_") : ctag = daysing(0).Trim("_") : ccia = daysing(1).Trim("_") : _
                   weight = daysing(9).Trim("_")
                Next
                If Not ctag = "" Then SentoCows()
            Next t
            FileClose()
            MessageBox.Show("Herd files updated.")
            matchdonebtn.Visible = False : HideMtchbtn.Visible = False : AutoMatchbtn.Visible = False
            Createfilebtn.Enabled = True : Savebtn.Enabled = True
            selectfromlst.Items.Clear()
            selectfromlst.Visible = False
            sento = ""
        End If
    End Sub

    ''' <summary>
    ''' Writes only fields 10 (ccia) and 16 (weight) of a calf record, each padded with spaces to
    ''' cf(pc). count adds up the widths of the earlier fields, so field pc starts at byte startline
    ''' + count + 1. For example, if cf(1) to cf(9) sum to 50 and startline is 1000, field 10 is
    ''' written at byte 1051.
    ''' </summary>
    Private Sub Putcalfrecord()
        count = 0
        For pc = 1 To 16

            line = startline + count + 1
            If pc = 10 Then
                temp = ccia.Trim : temp = temp & New String(" ", cf(pc) - Len(temp))
                FilePut(calffilenum, temp, line)
            End If
            If pc = 16 Then
                temp = weight : temp = temp.Trim & New String(" ", cf(pc) - Len(temp))
                FilePut(calffilenum, temp, line)
            End If
            count += cf(pc)
        Next
    End Sub

    ''' <summary>
    ''' getcowlist runs first, and when it leaves out as "none", cowrecord is skipped.
    ''' </summary>
    Private Sub SentoCows()
        getcowlist()
        If out = "none" Then Exit Sub
        cowrecord()
    End Sub


End Class
