Imports System.String
Imports System.Convert
Imports System.DateTime
Imports System.IO

Partial Public Class Mainpage
    Inherits System.Windows.Forms.Form

    Private Sub getcowlist()  ' This gets and loads the infomation from the disk to the program
        ' Loading is skipped until a herd folder is set and while the Dir form is open.
        If My.Settings.UserDir = "none" Then Exit Sub
        If Dir.Visible = True Then Exit Sub

        Try
            ' Cows.kd is treated as the old format; the conversion form takes over and no list is
            ' loaded. Errors in this check are ignored.
            If My.Computer.FileSystem.DirectoryExists(Custdir) Then
                If My.Computer.FileSystem.FileExists(Custdir & "\HerdFiles\Cows.kd") Then
                    changedformate = True
                    New_file_formate.Enabled = True
                    New_file_formate.Show()
                    New_file_formate.BringToFront()
                    Exit Sub
                End If 'opens form to change the formate of the disk
            Else
                ' The load still goes on after the warning; if the files can't be opened, the
                ' outer Catch handles it.
                dirwarnlbl.Visible = True
                dirwarnlbl.BringToFront()
            End If
        Catch ex As Exception
        End Try

        AcCowList.Items.Clear()
        AcCowList.Sorted = False
        out = "no"
        temp = ""
        Mborn = 0 : Fborn = 0 'reset the countes
        Dim ffcount As Integer = 0 ' value of cows with out a year
        calved = 0
        calves = 0

        Try
            dirfilenum = FreeFile()  ' Gets FileName 
            ' FileGet positions in these Binary files are 1-based, which is why every offset below
            ' adds 1.
            FileOpen(dirfilenum, Custdir & "\HerdFiles\HBcowdir.kd", OpenMode.Binary) 'Opens file 
            calffilenum = FreeFile()  ' Gets FileName 
            FileOpen(calffilenum, Custdir & "\HerdFiles\HBcalffile.kd", OpenMode.Binary) 'Opens file
            cowfilenum = FreeFile()  ' Gets FileName 
            FileOpen(cowfilenum, Custdir & "\HerdFiles\HBCows.kd", OpenMode.Binary) 'Opens file
            ' Herdsize is inclusive, so Herdsize + 1 records are read unless a "#" record ends the
            ' loop first.
            For tg = 0 To My.Settings.Herdsize
                count = 0
                For x = 1 To 4
                    ' Each directory record is 64 bytes: four 16-character fields for name, herd
                    ' number, photo and status. For tg = 2 and x = 3 the read starts at 2 * 64 +
                    ' 32 + 1 = 161.
                    line = tg * 64 + count + 1
                    temp = New String(" ", 16)
                    FileGet(dirfilenum, temp, line, False)
                    temp = temp.Trim
                    ' Only "#" in the name field marks the end of the data; "#" in any other field
                    ' is kept as data.
                    If temp = "#" And x = 1 Then out = "none" 'finds emty file 
                    cwdir(x) = temp
                    count = count + 16
                Next
                If out = "none" Then
                    ' FileClose with no argument closes all three files before leaving the loop.
                    FileClose()
                    Exit For 'end form empty file
                End If

                Cowname = cwdir(1).Trim
                ' A blank herd number falls back to the record index.
                If cwdir(2) = "" Then cwdir(2) = tg ' if the herdnumer does not get set up
                ' A herd number that is not numeric throws here and ends the whole load through
                ' the outer Catch.
                herdnumber = cwdir(2)
                photo = cwdir(3)
                cull = cwdir(4).Trim
                If cull.ToUpper = "ACTIVE" And Cowname <> "*GONE" Then 'looks for just active cows
                    ffcount = ffcount + 1  'counts first fresion 
                    ' This must run before the name is added, because it appends "*" to Cowname
                    ' for a cow that calved this year.
                    checknewcalf()  'looks for cows that have calved
                    AcCowList.Items.Add(Cowname)
                    If Cowname.Contains("*") Then calved = calved + 1 'counts cows calved
                End If
                count = 0
                For x = 1 To 3
                    ' Each cow record is 522 bytes, and the first three fields have the widths in
                    ' cw(1) to cw(3).
                    line = tg * 522 + count + 1
                    temp = New String(" ", cw(x)) 'allocates the length of string 
                    FileGet(cowfilenum, temp, line, False)
                    count = count + cw(x)
                    cow(x) = temp.Trim
                Next
                Try 'Check if Bronze Card Exist
                    If cow(2).Trim <> "" And cow(3).Trim <> "" Then
                        temp = cow(3).Trim & "/" & cow(2).Trim
                        Dim tt As DateTime
                        ' The date is only rewritten when "field3/field2" fails to parse under the
                        ' current culture.
                        If Not DateTime.TryParse(temp, tt) Then 'checks all formates for storage of date
                            Dim curven As DateTime = CDate(cow(3)) 'changes each format to the proper Date
                            ' With an English culture, a March 5 value becomes "Mar/5": the first
                            ' three letters of the month name, then the day.
                            temp = Mid(curven.ToString("M"), 1, 3) & "/" & curven.Day.ToString 'to make all non US date mon/day
                            cow(3) = temp 'sets new Date Format
                            count = 0
                            For x = 1 To 3
                                line = tg * 522 + count + 1
                                ' Each field is padded back to its fixed width. A value longer
                                ' than cw(x) makes the pad count negative, so it throws and the
                                ' record is left unwritten.
                                temp = cow(x) & New String(" ", cw(x) - Len(cow(x)))
                                FilePut(cowfilenum, temp, line, False)
                                count = count + cw(x)
                                cow(x) = temp.Trim
                            Next
                        End If
                    End If
                Catch ex As Exception
                    ' The error is appended, so one bad date doesn't stop the rest of the herd
                    ' from loading.
                    errorstring = errorstring & cow(1) & " needs date born fixed, it is not in the right formate." & ex.Message
                End Try
            Next
            FileClose()

            ' These summary entries start with "{", so setcowtagvalue gives them the key "0". That
            ' key sorts ahead of every tag key, because character codes never start with 0.
            AcCowList.Items.Add("{" & CStr(AcCowList.Items.Count) & " Cows}")
            AcCowList.Items.Add("{" & CStr(calved) & " *}") 'shows total number of cows calved for this year
            If My.Settings.sortcowlist Then ResortfoundCow()
            refcwlst = False
            F_countlbl.Text = "F " & Fborn
            M_countlbl.Text = "M " & Mborn
            F_countlbl.Font = New System.Drawing.Font("Microsoft Sans Serif", F_countlbl.Font.Size, System.Drawing.FontStyle.Underline)
            M_countlbl.Font = New System.Drawing.Font("Microsoft Sans Serif", M_countlbl.Font.Size, System.Drawing.FontStyle.Underline)

            incow = Nothing
            outcow = Nothing
            calvesin = Nothing

        Catch ex As Exception
            ' This replaces errorstring rather than appending, so the messages collected per cow
            ' are lost.
            errorstring = "/ getcowlist " & ex.Message
            FileClose()
        End Try
    End Sub

    Private Sub ResortfoundCow()
        Dim CowSort() As String
        Dim stringcow() As Integer
        Dim NewLine() As String
        Try
            If AcCowList.Items.Count < 1 Then Exit Sub
            AcCowList.Sorted = False
            Dim numberitems As Integer = AcCowList.Items.Count - 1
            ReDim CowSort(0 To numberitems)
            ReDim stringcow(0 To numberitems)
            ReDim NewLine(0 To numberitems)
            For x = 0 To numberitems
                Cowname = AcCowList.Items.Item(x)
                NewLine(x) = Cowname
                OldName = Cowname
                setcowtagvalue()
                ' The original index follows the comma so each name can be restored after the
                ' sort. Keys are made only of digits, so the comma split is unambiguous.
                CowSort(x) = Cowname & "," & x
            Next
            Array.Sort(CowSort) 'sorts array Alphabetical and numerical
            For x = 0 To numberitems
                Dim sValue() As String : ReDim sValue(0 To 1)
                temp = CowSort(x)
                sValue = Strings.Split(CowSort(x), ",")
                ' The original text, including any "*", is shown rather than the key.
                AcCowList.Items.Item(x) = NewLine(sValue(1))
                ' tempnum2 is not reset here, so it holds the longest name seen since start-up.
                If tempnum2 <= Len(AcCowList.Items.Item(x)) Then
                    tempnum2 = Len(AcCowList.Items.Item(x))
                End If
            Next
        Catch ex As Exception
            MessageBox.Show("An Error has occured while loading Cow Names ---Please Inform Developer " & OldName & " (" & CStr(x) & ") " & ex.Message)
        End Try
        Try
            Dim fontsize As Single = AcCowList.Font.Size()
            ' For example, 8 characters at a font size of 8.25 gives 8 * 8.25 + 8.25 = 74.25.
            AcCowList.ColumnWidth = tempnum2 * fontsize + fontsize
        Catch ex As Exception
        End Try
    End Sub
    Private Sub setcowtagvalue()
        Dim newcow As String = ""
        newcow = "" 'resets newcow valuse
        Dim sortnum, i As Integer
        Dim lenght As Integer
        Dim addone As Integer = 0
        Dim cullcow As String

        Try
            ' Every trailing "*" is removed, so cows that calved sort in with the others.
            If Cowname.Contains("*") Then Cowname = Cowname.TrimEnd("*")
            cullcow = Cowname
            If Mid(cullcow, 1, 1) = "{" Then
                Cowname = "0"
                Exit Sub
            End If
            lenght = Len(Cowname)
            For z = 1 To lenght 'find cows with numerac tag
                ' All-digit tags are padded to 6 digits, so string order matches numeric order:
                ' "123" becomes "000123".
                If IsNumeric(Cowname.Trim) Then ' this forces number tags in acstending order
                    'tempnum and sortnum is used to make sure that the shorter numbers are the same length as the longer values
                    For sortnum = 1 To 6
                        If Len(cullcow) < 6 Then cullcow = cullcow.Insert(0, "0")
                        Cowname = cullcow
                    Next
                ElseIf Asc(Mid(Cowname, addone + z, 1)) < 64 And Len(Cowname) < 6 Then 'check if letter codes
                    If Len(Cowname) < 6 And Len(Cowname) >= (addone + z + 1) Then
                        If Asc(Mid(Cowname, (addone + z) + 1, 1)) >= 64 Then
                            'adds a zero to cows that have number and letters in code
                            Cowname = Cowname.Insert((addone + z) - 1, "0")
                            addone = addone + 1
                        End If
                    Else

                        Cowname = Cowname.Insert((addone + z) - 1, "0")
                        'adds zero to end of code
                    End If
                End If 'sorting letters and numbers codes that are mixed
            Next
            lenght = Len(Cowname)
            Dim firstsort As Boolean = False
            ' Each character becomes its decimal character code, and the first letter gets 100
            ' added. "000123" gives "484848495051", and "A05" gives "1654853".
            For z = 1 To lenght
                'the code line adds 100 to the numeric value of the first letter found
                i = Asc(Mid(Cowname, z, 1))
                If i > 64 And firstsort = False Then
                    i = i + 100
                    firstsort = True
                End If
                newcow = newcow & i
            Next
            Cowname = newcow
        Catch ex As Exception
            MessageBox.Show("An Error has occured while sorting Cow Names ---Please Inform Developer-check " & Cowname & " " & ex.Message)
        End Try
    End Sub
    Public Sub checknewcalf() ' this is used to check to see if calf has been saved to cow file 
        Dim newyr As Boolean = False ' if no new cow is found even if no calf name is found
        Dim PJday As DateTime
        Dim Span As TimeSpan
        Dim showday As DateTime
        Try
            newyr = False
            ' All 14 slots are cleared first, so a cow with fewer calf records can't inherit
            ' values from the previous cow.
            For y = 0 To 13 ' sets file datastring 
                For x = 1 To 24 ' resets file if left out values 
                    calf(y, x) = ""
                Next
            Next
            out = "no"
            all = -1  '' Used to find the highest calfnumber
            For y = 0 To 13 ' finds the correct number for agevalue
                count = 0
                calf(y, 0) = cwdir(1) 'shows the calf on the proper line
                For x = 1 To 24 'loads Data group 1 data
                    temp = New String(" ", cf(x))
                    ' Each cow owns 7140 bytes, which is 14 slots of 510 bytes. For tg = 1 and y =
                    ' 2 the slot starts at 7140 + 1020 + 1.
                    line = tg * 7140 + y * 510 + count + 1 '' Sets the File number  to file 510 * 7140 (15 covs) + 510 * 13 

                    FileGet(calffilenum, temp, line, False)

                    temp = temp.Trim
                    ' A blank or "#" first field ends this cow's calf slots.
                    If (temp = "#" Or temp = "") And x = 1 Then
                        out = "yes"
                        tempnum = y - 1
                        Exit For
                    Else : calf(y, x) = temp
                    End If
                    count = count + cf(x) 'builds count value 
                Next
                If out = "yes" Then Exit For 'end calf data load 
            Next
            For y = 0 To 13  ' test if a new calf is present
                If calf(y, 1) <> "" Then all = y '' Used to find the highest calfnumber
                temp = cfyear.ToString
                If calf(y, 1) = cfyear.ToString Then ' finds matching age values
                    newyr = True
                    here1 = y ''here stores the number of calves that the real number
                    Cowname = Cowname & "*"
                    ' "F" counts as female, and both "M" and "B" count as male. Contains is
                    ' case-sensitive, so lower-case codes are not counted.
                    If calf(here1, 3).Contains("F") Then Fborn = Fborn + 1 ' countes first freshion values
                    If calf(here1, 3).Contains("M") Then Mborn = Mborn + 1
                    If calf(here1, 3).Contains("B") Then Mborn = Mborn + 1
                    findcalf(calves, 0) = calf(here1, 0) 'CowName is the name of cow 
                    findcalf(calves, 1) = calf(here1, 2)  'DOB of calf
                    findcalf(calves, 2) = calf(here1, 3)  'gender  of calf
                    Dim fixit As Integer = all
                    If fixit < 0 Then fixit = 0
                    calves = calves + 1
                    out = "no"
                    If y < 13 Then ' Special code if there is a twin calf born
                        ' A second slot with the same year is taken as a twin; it is added to
                        ' findcalf and the tallies as well.
                        If calf(y + 1, 1) = cfyear.ToString Then
                            here1 = y + 1  'here2 store data for next calf
                            findcalf(calves, 0) = calf(here1, 0) 'CowName is the name of cow 
                            findcalf(calves, 1) = calf(here1, 2)  'DOB of calf
                            findcalf(calves, 2) = calf(here1, 3)  'gender  of calf
                            calves = calves + 1
                            If calf(here1, 3).Contains("F") Then Fborn = Fborn + 1 'adds first freashin 
                            If calf(here1, 3).Contains("M") Then Mborn = Mborn + 1
                            If calf(here1, 3).Contains("B") Then Mborn = Mborn + 1
                            y = here1 ' the twin slot is already counted, so the next pass starts after it
                        End If
                    End If
                End If
            Next

            Dim fixit2 As Integer = all    ''Used to find number of calves per year
            If fixit2 < 1 Then Exit Sub ' numbers less than 1 should be wrong

            out = "no"

            If newyr = False And calf(fixit2, 4) <> "" Then '' if two years has passed
                here1 = fixit2
                ' The out variable is shared with getcowlist. Only "none" ends that loop, so the
                ' "yes" and "no" values set here don't stop the herd load.
                temp = calf(here1, 4) & "/" & calf(here1, 2) & "/" & calf(here1, 1) & "/" & cfyear.ToString
                Dim thisday As String = Today.Month.ToString & "/" & Today.Day.ToString & "/" & cfyear.ToString
                showday = New DateTime(CInt(cfyear), Today.Month, Today.Day)
                ' This is the first day of the month in field 4, in the year in field 1. The span
                ' runs from that day to today's month and day in cfyear.
                PJday = CDate(calf(here1, 4) & "/" & calf(here1, 1))  'turns to date values
                Span = showday.Subtract(PJday)  'finds diffence and puts new cow in cowlist
                tempnum = Span.Days
                ' A date that falls after today in cfyear leaves the cow unmarked.
                If tempnum < 0 Then Exit Sub
                ' A gap of 249 days still marks the cow with "*"; 250 does not.
                If calf(here1, 1) = cfyear.ToString Or tempnum < 250 Then 'cow is less than 250 days since first freshin
                    Cowname = Cowname & "*"
                End If
            End If

        Catch ex As Exception
            errorstring = errorstring & "An Error has occured while checking Cows calved---Please Inform Developer-check " & Cowname & " (" & CStr(tg) & ") -" & ex.Message
        End Try
    End Sub
    Private Sub ToolStripweights_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripweights.Click

        If My.Computer.FileSystem.DirectoryExists(Custdir) = False Then
            dirwarnlbl.Visible = True
            dirwarnlbl.BringToFront()
            Exit Sub
        End If
        Me.LayoutMdi(MdiLayout.Cascade)
        If Weights.WindowState = FormWindowState.Minimized Then
            Weights.WindowState = FormWindowState.Normal
        Else
            Weights.WindowState = FormWindowState.Normal
            Weights.BringToFront()
            Weights.Show()
        End If
    End Sub

    Private Sub ToolStripCLIA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripCLIA.Click  ' Click CLIA Tools add information
        Try
            If My.Computer.FileSystem.FileExists(My.Settings.UserDir & "\" & My.Settings.Herdone & "\Accounts.kd") Then 'reads in the info for this file
                filenum = FreeFile()
                FileOpen(filenum, My.Settings.UserDir & "\" & My.Settings.Herdone & "\Accounts.kd", OpenMode.Input)
                ' Input stops at the first comma or line end, so all eight values must sit in that
                ' first field, separated by character 174.
                Input(filenum, temp1)
                FileClose()
                Dim s(8) As String
                ' With fewer than eight parts, the indexing throws before Save runs, so the stored
                ' settings stay as they were.
                s = Strings.Split(temp1, Chr(174), , CompareMethod.Binary) 'removes the code value to break up sting into variable
                My.Settings.CLIAaccount = s(0)
                My.Settings.Premises = s(1)
                My.Settings.CLIAaccount2 = s(2)
                My.Settings.Premises2 = s(3)
                My.Settings.CLIAaccount3 = s(4)
                My.Settings.Premises3 = s(5)
                My.Settings.CLIAaccount4 = s(6)
                My.Settings.Premises4 = s(7)
                My.Settings.Save()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            FileClose()
        End Try
    End Sub

    Private Sub CalvesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalvesToolStripMenuItem.Click
        Try
            If My.Computer.FileSystem.DirectoryExists(Custdir) = False Then
                dirwarnlbl.Visible = True
                dirwarnlbl.BringToFront()
                Exit Sub
            End If
            If CLIA.WindowState = FormWindowState.Minimized Then
                CLIA.WindowState = FormWindowState.Normal
                Exit Sub
            End If
            CLIA.Show()
        Catch ex As Exception
            MessageBox.Show("Click Tools")
        End Try
    End Sub

    Private Sub CullCowsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CullCowsToolStripMenuItem.Click
        If My.Computer.FileSystem.DirectoryExists(Custdir) = False Then
            dirwarnlbl.Visible = True
            dirwarnlbl.BringToFront()
            Exit Sub
        End If
        If CCIACows.WindowState = FormWindowState.Minimized Then
            CCIACows.WindowState = FormWindowState.Normal
        Else
            CCIACows.Show()
            ' This is only set when the cull form is shown, not when it is restored from
            ' minimized.
            refcwlst = True
        End If
    End Sub
    Private Sub RetireTagsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RetireTagsToolStripMenuItem.Click
        If My.Computer.FileSystem.DirectoryExists(Custdir) = False Then
            dirwarnlbl.Visible = True
            dirwarnlbl.BringToFront()
            Exit Sub
        End If
        If RemoveCCIA.WindowState = FormWindowState.Minimized Then
            RemoveCCIA.WindowState = FormWindowState.Normal
        Else
            ' An RFID prefix of "000" blocks the tag forms.
            If My.Settings.RDFnum = "000" Then

                MessageBox.Show("While you are useing {Other} for RFID Prefex this form is not available")
            Else

                RemoveCCIA.Show()
            End If
        End If
    End Sub

    Private Sub CrossRefToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrossRefToolStripMenuItem.Click
        If My.Computer.FileSystem.DirectoryExists(Custdir) = False Then
            dirwarnlbl.Visible = True
            dirwarnlbl.BringToFront()
            Exit Sub
        End If
        If CrossRef.WindowState = FormWindowState.Minimized Then
            CrossRef.WindowState = FormWindowState.Normal
        Else
            If My.Settings.RDFnum = "000" Then
                MessageBox.Show("While you are useing {Other} for RFID Prefex this form is not available")
            Else
                CrossRef.Show()
            End If
        End If
    End Sub

    Private Sub MoveINToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoveINToolStripMenuItem.Click
        If My.Computer.FileSystem.DirectoryExists(Custdir) = False Then
            dirwarnlbl.Visible = True
            dirwarnlbl.BringToFront()
            Exit Sub
        End If
        If MoveIn.WindowState = FormWindowState.Minimized Then
            MoveIn.WindowState = FormWindowState.Normal
        Else
            MoveIn.Show()
        End If
    End Sub

    Private Sub MoveOutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoveOutToolStripMenuItem.Click
        If My.Computer.FileSystem.DirectoryExists(Custdir) = False Then
            dirwarnlbl.Visible = True
            dirwarnlbl.BringToFront()
            Exit Sub
        End If
        If MoveOut.WindowState = FormWindowState.Minimized Then
            MoveOut.WindowState = FormWindowState.Normal
        Else
            If My.Settings.RDFnum = "000" Then
                MessageBox.Show("While you are useing {Other} for RFID Prefex this form is not available")
            Else
                MoveOut.Show() 'finds cow and calf movement this can be in the formate of .csv so not tabe needed
            End If
        End If
    End Sub

    Private Sub ExitHerdBooksToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitHerdBooksToolStripMenuItem.Click
        Me.Close()
    End Sub
End Class
