' Collects a herd's CLIA account and premises numbers, builds and edits a list of cattle move-in
' rows, saves that list to a .kd file and exports it through a CSV step. Account entry is a chain:
' accountid prompts for the account, then calls premises, which calls saveaccounts, and a cancel
' at any prompt ends the chain before later settings are saved. Rows are comma-separated fields
' padded with underscores to widths from itmlng, and Chr(174) separates rows in saved files and
' values in Accounts.kd. Much state passes through shared form fields such as temp, temp1,
' movename and Movefile; for example, checkdata reports failure by leaving temp as "notdone".
Partial Public Class MoveIn
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Herdslst.SelectedIndex picks which of four settings pairs is edited: -1 or 0 uses
    ''' CLIAaccount, and 1 to 3 use CLIAaccount2 to CLIAaccount4. Only one branch can match, so at
    ''' most one prompt is shown; any other index prompts nothing, saves the settings unchanged and
    ''' passes an empty account on.
    ''' </summary>
    Private Sub accountid()
        temp = ""

        account = temp.Trim.ToUpper()

        '*********Herd 1 accountid and Producer ID*******
        If Me.Herdslst.SelectedIndex <= 0 Then

            temp4 = My.Settings.CLIAaccount
            temp = InputBox(" Please Enter Producer CLIA Account# for " & Me.Herdslst.Text, "CLIA Account#", temp4, 14, 80)

            ' Cancel makes InputBox return an empty string; that and the text "2" end the whole
            ' chain here, so neither the setting nor the premises prompt is reached.
            If temp = "" Then Exit Sub
            If temp = "2" Then Exit Sub

            My.Settings.CLIAaccount = temp.Trim.ToUpper()
        End If

        '********Herd #2 account ID and Producer ID

        If Me.Herdslst.SelectedIndex = 1 Then

            temp4 = My.Settings.CLIAaccount2
            temp = InputBox(" Please Enter Producer CLIA Account# for " & Me.Herdslst.Text, "CLIA Account#", temp4, 14, 80)
            If temp = "" Then Exit Sub
            If temp = "2" Then Exit Sub
            My.Settings.CLIAaccount2 = temp.Trim.ToUpper()
        End If

        If Me.Herdslst.SelectedIndex = 2 Then

            temp4 = My.Settings.CLIAaccount3
            temp = InputBox(" Please Enter Producer CLIA Account# for " & Herdslst.Text, "CLIA Account#", temp4, 14, 80)
            If temp = "" Then Exit Sub
            If temp = "2" Then Exit Sub
            My.Settings.CLIAaccount3 = temp.Trim.ToUpper()
        End If

        If Me.Herdslst.SelectedIndex = 3 Then

            temp4 = My.Settings.CLIAaccount4
            temp = InputBox(" Please Enter Producer CLIA Account# for " & Herdslst.Text, "CLIA Account#", temp4, 14, 80)
            If temp = "" Then Exit Sub
            If temp = "2" Then Exit Sub
            My.Settings.CLIAaccount4 = temp.Trim.ToUpper()
        End If

        My.Settings.Save()

        ' temp still holds the text accepted in the matching branch, trimmed and upper-cased the
        ' same way as the stored setting.
        account = temp.Trim.ToUpper()
        Call premises()

    End Sub

    Private Sub premises()
        '********Herd #1 Producer Premises*******

        temp = ""

        If Me.Herdslst.SelectedIndex <= 0 Then
            temp4 = My.Settings.Premises
            ' An empty stored premises is replaced by placeholder text as the prompt default, so
            ' accepting it unchanged stores "PREMISES NUMBER".
            If temp4 = "" Then temp4 = "Premises number"

            temp = InputBox("Please Enter Your CLIA Premises ID Number--If avalable for " &
                            Me.Herdslst.Text, "Producer Premises#", temp4, 14, 80)
            If temp = "" Then Exit Sub
            If temp = "2" Then Exit Sub

            My.Settings.Premises = temp.Trim.ToUpper()
        End If

        '********Herd #2 Producer Premises*******
        If Me.Herdslst.SelectedIndex = 1 Then
            temp4 = My.Settings.Premises2
            If temp4 = "" Then temp4 = "Premises number"
            temp = InputBox("Please Enter Your CLIA Premises ID Number--If avalable for " &
                            Me.Herdslst.Text, "Producer Premises#", temp4, 14, 80)
            If temp = "" Then Exit Sub
            If temp = "2" Then Exit Sub
            My.Settings.Premises2 = temp.Trim.ToUpper()
        End If

        If Me.Herdslst.SelectedIndex = 2 Then
            temp4 = My.Settings.Premises3
            If temp4 = "" Then temp4 = "Premises number"
            temp = InputBox("Please Enter Your CLIA Premises ID Number--If avalable for " &
                            Me.Herdslst.Text, "Producer Premises#", temp4, 14, 80)
            If temp = "" Then Exit Sub
            If temp = "2" Then Exit Sub
            My.Settings.Premises3 = temp.Trim.ToUpper()
        End If

        If Me.Herdslst.SelectedIndex = 3 Then
            temp4 = My.Settings.Premises4
            If temp4 = "" Then temp4 = "Premises number"
            temp = InputBox("Please Enter Your CLIA Premises ID Number--If avalable for " &
                            Me.Herdslst.Text, "Producer Premises#", temp4, 14, 80)
            If temp = "" Then Exit Sub
            If temp = "2" Then Exit Sub
            My.Settings.Premises4 = temp.Trim.ToUpper()
        End If

        My.Settings.Save()

        prem = temp.Trim.ToUpper()

        ' Reached only when a premises value was accepted; saveaccounts then writes all four
        ' herds' pairs, not only the one just edited.
        Call saveaccounts()

    End Sub

    Private Sub saveaccounts()

        ' Packs the four account/premises pairs in herd order, giving eight values and seven
        ' Chr(174) separators; an empty setting leaves two separators side by side, so every value
        ' keeps its position.
        temp = My.Settings.CLIAaccount & Chr(174) & My.Settings.Premises
        temp = temp & Chr(174) & My.Settings.CLIAaccount2 & Chr(174) & My.Settings.Premises2
        temp = temp & Chr(174) & My.Settings.CLIAaccount3 & Chr(174) & My.Settings.Premises3
        temp = temp & Chr(174) & My.Settings.CLIAaccount4 & Chr(174) & My.Settings.Premises4

        filenum = FreeFile()
        ' OpenMode.Output replaces any existing Accounts.kd, and Write stores the string in
        ' quotes, so reading it back with Input returns the unquoted text.
        FileOpen(filenum, My.Settings.UserDir & "\" & My.Settings.Herdone & "\" & "Accounts.kd", OpenMode.Output)
        Write(filenum, temp)
        FileClose()

        MessageBox.Show("Account numbers Saved")

    End Sub

    Private Sub NumIntxbx_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NumIntxbx.MouseClick
        ' Clearing the box raises TextChanged with empty text, which fails conversion and hides
        ' numinbtn until a number is typed.
        NumIntxbx.Clear()
    End Sub

    Private Sub NumIntxbx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumIntxbx.TextChanged
        Try
            ' Non-numeric or empty text makes the conversion throw. The catch then sets numin to 0
            ' and hides numinbtn.
            numin = NumIntxbx.Text

            ' Enter now adds the rows, and resetting the Save text marks the list as changed, as
            ' Inputbx_TextChanged also does.
            AcceptButton = Me.numinbtn
            numinbtn.Visible = True
            Savebtn.Text = "Save"
        Catch ex As Exception
            numin = 0
            numinbtn.Visible = False
        End Try

    End Sub

    Private Sub numinbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numinbtn.Click

        ' The limit is checked on Val of the text, while the loop below uses numin as set in
        ' NumIntxbx_TextChanged.
        If Val(NumIntxbx.Text) > 5000 Then
            MessageBox.Show("5000 head limit")
            Exit Sub
        End If

        If Me.Inlst.Items.Count > 0 Then
            ' Results are compared as numbers: 7 is No, which empties the list before adding; 2 is
            ' Cancel, which stops; Yes keeps the current rows and appends the new ones.
            tempnum = MessageBox.Show("Add " & NumIntxbx.Text & " to current list Yes or No", _
            "Add to list?", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)

            If tempnum = 7 Then
                Me.Inlst.Items.Clear()
                Me.Createfilebtn.Enabled = True
                Savebtn.Enabled = True

            End If

            If tempnum = 2 Then Exit Sub
        End If

        temp = ""

        ' Builds one blank row: fields 1 to 9 are underscores of width itmlng(y), each followed by
        ' a comma, then a 5-underscore last field. If every itmlng(y) were 3, the row would be
        ' nine "___," groups then "_____", ten fields in all.
        For y = 1 To 9
            temp = temp & New String("_"c, itmlng(y)) & ","
        Next

        temp = temp & New String("_"c, 5)

        ' p is the count before adding, so selecting index p afterwards highlights the first new
        ' row.
        Dim p = Me.Inlst.Items.Count

        If numin < 1 Then Exit Sub

        For x = 1 To numin
            Me.Inlst.Items.Add(temp)
        Next

        Me.Inlst.SelectedIndex = p

        Me.numinbtn.Visible = False

    End Sub

    Private Sub Inputbx_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Inputbx.MouseClick
        ' When colnum is 2, a click keeps the existing text instead of clearing it.
        If colnum = 2 Then Exit Sub
        Inputbx.Clear()
    End Sub

    Private Sub Inputbx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Inputbx.TextChanged

        AcceptButton = applyitembtn
        ' MaxLength follows the current column's itmlng width minus one, so typed text is shorter
        ' than that field's underscore padding in a blank row.
        Inputbx.MaxLength = itmlng(colnum) - 1

        Savebtn.Text = "Save"
        ' Gold marks the list as changed since the last save; Savebtn_Click turns the text red.
        Savebtn.ForeColor = Color.Gold

    End Sub


    Private Sub Savebtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Savebtn.Click

        If Inlst.Items.Count = 0 Then
            MessageBox.Show("None to save")
            Exit Sub

        End If

        ' The default name joins month, day and year without separators or padding, and it is
        ' built only when no name is held from an earlier save or load.
        If movename = "" Then
            movename = "In " & Date.Now.Month & Date.Now.Day & Date.Now.Year.ToString
        End If

        movename = InputBox("You may enter a different name for your file--click OK to save file--Cancel to not save", "File Name", movename)

        ' Cancel in the InputBox returns an empty string, which abandons the save.
        If movename = "" Then Exit Sub

        ' Every name is forced to start with "In " and gets ".kd" unless it already contains it.
        ' The file goes in the CCIAMove folder under UserDir and Herdone, the same folder
        ' filelistbx_SelectedIndexChanged loads from.
        If Not Mid(movename, 1, 3) = "In " Then movename = ("In " & movename)


        If Not movename.Contains(".kd") Then
            Movefile = My.Settings.UserDir & "\" & My.Settings.Herdone &
 "\CCIAMove\" & movename & ".kd"
        Else
            Movefile = My.Settings.UserDir & "\" & My.Settings.Herdone &
            "\CCIAMove\" & movename
        End If

        temp1 = ""

        ' Each row is followed by Chr(174), so the text ends with a separator; fillpage stops at
        ' the empty piece this leaves after the last row.
        For y = 0 To Me.Inlst.Items.Count - 1
            ln = Len(putin)
            temp1 = temp1 & CStr(Me.Inlst.Items(y)) & Chr(174)

        Next

        filenum = FreeFile()

        If Not My.Computer.FileSystem.DirectoryExists(Custdir & "\CCIAMove") Then
            My.Computer.FileSystem.CreateDirectory(Custdir & "\CCIAMove")
        End If

        ' Output mode overwrites an existing file of the same name without asking, and Write
        ' quotes the text so Input reads it back as one string.
        FileOpen(filenum, Movefile, OpenMode.Output)
        Write(filenum, temp1)
        FileClose()

        Savebtn.Text = "Saved"
        Savebtn.ForeColor = Color.Red

        Call playclick()

    End Sub

    Private Sub playclick()

        Dim settingclick As New System.Media.SoundPlayer
        settingclick.Stream = My.Resources.staple_02
        ' WaitToComplete blocks until the sound finishes, so the form does not respond during the
        ' click.
        My.Computer.Audio.Play(settingclick.Stream, AudioPlayMode.WaitToComplete)

    End Sub

    Private Sub filelistbx_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles filelistbx.MouseLeave
        ' The file list acts as a pop-up that hides as soon as the pointer leaves it.
        filelistbx.Visible = False
    End Sub

    Private Sub filelistbx_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles filelistbx.SelectedIndexChanged

        If Me.filelistbx.SelectedIndex < 0 Then
            Me.filelistbx.Visible = False
            Exit Sub
        End If

        If Me.Inlst.Items.Count > 0 Then
            ' Same handling as numinbtn_Click: 7 (No) replaces the current rows with the loaded
            ' ones, 2 (Cancel) closes the list without loading, and Yes appends.
            tempnum = MessageBox.Show("Add Saved cattle to current list Yes or No",
            "Add to list?", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)

            If tempnum = 7 Then
                Me.Inlst.Items.Clear()
                Me.Createfilebtn.Enabled = True
                Savebtn.Enabled = True

            End If

            If tempnum = 2 Then
                Me.filelistbx.Visible = False
                Exit Sub
            End If
        End If

        ' The name comes from deletelst at the clicked filelistbx index, so both lists must hold
        ' matching entries in the same order. movename is kept, so a later save offers this name
        ' as its default.
        Me.movename = deletelst.Items(filelistbx.SelectedIndex).ToString.Trim
        Me.Movefile = My.Settings.UserDir & "\" & My.Settings.Herdone & "\CCIAMove\" & movename

        If Me.movename = "" Then
            Me.filelistbx.Visible = False
            Exit Sub
        End If

        filenum = FreeFile()
        FileOpen(filenum, Movefile, OpenMode.Input)

        ' Input reads the single quoted string that Savebtn_Click wrote, leaving all rows in temp1
        ' for fillpage to split.
        Input(filenum, temp1)
        FileClose()
        Call fillpage()
        Me.filelistbx.Visible = False

    End Sub

    Private Sub fillpage()
        ' Split returns its own array, replacing the 5001-element one declared here.
        Dim temp(5000) As String
        temp = Split(temp1, Chr(174))

        For x = 0 To temp.Length - 1

            ' VB compares a string with Nothing as if it were empty, so both tests check for blank
            ' text. The first blank piece, such as the one after the trailing separator, ends
            ' loading, and no later rows are added.
            If Not temp(x).Trim = "" Or Not temp(x).Trim = Nothing Then
                Me.Inlst.Items.Add(temp(x))
            Else
                Exit Sub
            End If
        Next
    End Sub

    Private Sub Createfilebtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Createfilebtn.Click

        If Me.Inlst.Items.Count = 0 Then
            MessageBox.Show("No cattle in Move In list")
            Exit Sub
        End If

        ' The text "no account number" marks an unset CLIAaccount. accountid runs the prompt chain
        ' for the selected herd, and the check is repeated because that chain can leave
        ' CLIAaccount unchanged.
        If My.Settings.CLIAaccount = "no account number" Then
            accountid()

            If My.Settings.CLIAaccount = "no account number" Then

                Exit Sub
            Else

                MessageBox.Show("Thank you.--Click OK to continue")

            End If

        End If

        ' checkdata reports failure only through temp, so this test must come straight after it,
        ' before temp is reused for the file name.
        Call checkdata()

        If temp = "notdone" Then Exit Sub

        Dim custnum As String = My.Settings.custlname
        Dim h As Integer = DateTime.Now.Year

        ' The suggested name joins custlname, year and month; a custlname of ABC in month 4 gives
        ' ABC_<year>_4 before the IN_ prefix.
        temp = custnum & "_" & h & "_" & Date.Now.Month

        MessageBox.Show("Your file name is [IN__" & temp & "]  When you select where to place this file--Click on Folder only--Do not allow a file within the folder to be selected")

        Dim getfile1 As SaveFileDialog = New SaveFileDialog
        getfile1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        getfile1.Filter = "Files (*.csv)|*.csv|All Files (*.*)|*.*"

        getfile1.FileName = "IN_" & temp
        If getfile1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then file1 = getfile1.FileName Else Exit Sub

        ' When the chosen file exists, OK and Cancel lead to the same result: file1 becomes an
        ' IN__ name with year, month and day in that file's folder. On Cancel, the message only
        ' announces that name.
        If My.Computer.FileSystem.FileExists(file1) Then
            temp = My.Computer.FileSystem.GetDirectoryInfo(file1).Parent.FullName

            tempnum = (MessageBox.Show(file1 & " already exits--Replace it?", "File Exists", MessageBoxButtons.OKCancel, MessageBoxIcon.Error))

            If tempnum = 2 Then
                MessageBox.Show("Will save file as IN__" & custnum & "_" & DateAndTime.Today.Year & "_" & DateAndTime.Today.Month & "_" & DateAndTime.Today.Day)
            End If

            file1 = temp & "\IN__" & custnum & "_" & DateAndTime.Today.Year & "_" & DateAndTime.Today.Month &
                "_" & DateAndTime.Today.Day & ".csv"
        End If

        If file1 = "" Then Exit Sub
        If file1 = "2" Then Exit Sub

        Call createcsvfile()

        Call playclick()

    End Sub

    Private Sub checkdata()
        temp = ""

        Try
            ' Each row is selected in turn so Inlst.Text returns it; the list is left on the last
            ' row checked, or on the failing row.
            For l = 0 To Me.Inlst.Items.Count - 1
                Me.Inlst.SelectedIndex = l
                cwsplit = Split(Me.Inlst.Text, ",")
                For x = 0 To cwsplit.Length - 1
                    ' Trimming the underscore padding makes untouched fields empty, so the tests
                    ' below see them as "".
                    cwsplit(x) = cwsplit(x).Trim("_"c)
                Next

                ' The RFID checks run only when RDFnum is not "000". Field 1 needs at least 9
                ' characters, and at least 15 when field 3 starts with RDFnum; a 12-character
                ' field 1 with such a field 3 fails the second check.
                If Not My.Settings.RDFnum = "000" Then

                    If cwsplit(1) = "" Or Len(cwsplit(1)) < 9 Then
                        MessageBox.Show("Animals RFID# must have at least 9 digits to be valid")
                        Me.Inlst.SelectedIndex = l
                        temp = "notdone"
                        Exit Sub
                    End If

                    If Len(cwsplit(1)) < 15 And Mid(cwsplit(3), 1, 3) = My.Settings.RDFnum Then
                        MessageBox.Show("Animals RFID# must have at least 15 digits to be valid when prefexed by " & My.Settings.RDFnum)
                        Me.Inlst.SelectedIndex = l
                        temp = "notdone"
                        Exit Sub
                    End If

                End If

                ' Zero-based fields 3, 4 and 5 must be filled for every row, and the first failure
                ' ends the scan.
                If cwsplit(3) = "" Or cwsplit(4) = "" Or cwsplit(5) = "" Then
                    MessageBox.Show("All feilds with green lables require entries for all cattle- Please check and fill in")
                    temp = "notdone"
                    Exit Sub
                End If

            Next

        Catch ex As Exception
            ' Any exception, such as cwsplit(5) being out of range on a row with fewer than six
            ' fields, marks the data not done with that row selected.
            Me.Inlst.SelectedIndex = l
            temp = "notdone"

        End Try

    End Sub

    Private Sub Documentheader()
        ' Builds the 15 quoted column names in the header field, separated by commas with none
        ' after the last.
        header = ""
        header = header & """EVENT_TYPE"","
        header = header & """EVENT_DATE"","
        header = header & """DEST_ACCOUNT"","
        header = header & """DEST_PREMISES"","
        header = header & """TAG_START"","
        header = header & """TAG_END"","
        header = header & """TAG_TYPE"","
        header = header & """SOURCE_ACCOUNT"","
        header = header & """SOURCE_PREMISES"","
        header = header & """SEX"","
        header = header & """SPECIES"","
        header = header & """BREED"","
        header = header & """COLOUR"","
        header = header & """COMMENT"","
        header = header & """STATUS"""
    End Sub

End Class
