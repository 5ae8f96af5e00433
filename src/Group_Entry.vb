' Lets the user apply one set of condition, health, treatment and note entries to a whole group of
' cows or calves taken from the Search form's found list, writing them into fixed-width binary
' herd files. On load the found animals fill two parallel lists, and preset phrases for each
' category are read from the herd's Lists folder. The user prunes the group, with an undo that
' restores removals one at a time, picks a category, builds text from the phrases and an optional
' date, and stores it per category with the OK button. The Send button then opens the cow or calf
' file once and, for each remaining animal, reads its record, checks the name, merges the stored
' text and writes the record back. The class-level YY holds the current category and ties the
' category, phrase, OK, clear and date handlers together.
Imports VB = Microsoft.VisualBasic

Imports System.IO
Imports System.Media

Public Class Group_Entry
    ''' <summary>
    ''' Read from the Search form's found list when this form is constructed, so that list must
    ''' already be filled.
    ''' </summary>
    Private HDsize As Integer = Search.Foundlist.Items.Count
    ''' <summary>
    ''' Plays the embedded sound and blocks until it ends, so the Send handler shows "Done" only
    ''' after the sound has finished.
    ''' </summary>
    Private Sub playclick()
        Dim sonud As New SoundPlayer
        sonud.Stream() = My.Resources.staple_02
        My.Computer.Audio.Play(sonud.Stream, AudioPlayMode.WaitToComplete)
    End Sub
    Dim herdnumber, filenum, count, herds, all, x, y, t, HBsize, calffilenum, startline As Integer
    Dim tempnum, zl, snd As Integer
    Dim cf() As Integer
    Private cw() As Integer
    Dim line, dirfilenum, cowfilenum As Integer
    Private Custdir, Locat, Cowname, photo, cull, calfname, sex As String
    ''' <summary>
    ''' Preset phrases indexed by category (1 condition, 2 health, 3 treatments) and by entry number
    ''' starting at 1.
    ''' </summary>
    Dim Catlist(3, 17) As String
    Private temp As String
    ''' <summary>
    ''' Chooses between the cow file and cow field layout and the calf file and calf field layout.
    ''' </summary>
    Private usingcows As Boolean
    ''' <summary>
    ''' Never shown; it works as a stack of removed Foundlst entries, and undo always takes the last
    ''' one added.
    ''' </summary>
    Private undolist As New ListBox
    Private calf(24) As String, cow(26) As String, cwdir(4) As String
    ''' <summary>
    ''' entnum(YY) is the number of entries in category YY's phrase file and chrmax(YY) is the byte
    ''' width of each entry; index 4 (Notes) stays 0, so Notes has no preset phrases.
    ''' </summary>
    Private entnum() As Integer = New Integer(6) {}
    Private chrmax() As Integer = New Integer(6) {}
    ''' <summary>
    ''' Class fields rather than locals: YY keeps the chosen category 1 to 4 after a category click,
    ''' and every later handler reads it.
    ''' </summary>
    Private XX, YY As Integer
    Private Sub Group_Entry_Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Byte widths of calf fields 1 to 24; they sum to 464, the span one calf record covers
        ' from its start position.
        cf = New Integer() {0, 4, 15, 8, 12, 25, 15, 7, 6, 12, 16, 50, 100, 10, 10, 10, 5, 5, 4, 120, 4, 4, 4, 8, 10}
        ' Byte widths of cow fields 1 to 26; all 26 sum to 522, the stride between cow records,
        ' though only fields 1 to 25 are read and written.
        cw = New Integer() {0, 15, 4, 12, 25, 15, 7, 6, 12, 16, 50, 100, 10, 10, 5, 10, 10, 15, 10, 10, 10, 6, 120, 4, _
                                    4, 10, 26}
        ' Starts with the first herd; with more herds, setting SelectedIndex below raises the herd
        ' handler, which rebuilds Custdir and the lists before the getlists call further down runs
        ' again.
        Custdir = My.Settings.UserDir & "\" & My.Settings.Herdone
        Herdslbl.Text = My.Settings.Herdone
        herdslst.Items.Add(My.Settings.Herdone)
        If My.Settings.Herdtwo <> "none" Then
            herdslst.Items.Add(My.Settings.Herdtwo)
        End If
        If My.Settings.Herdthree <> "none" Then
            herdslst.Items.Add(My.Settings.Herdthree)
        End If
        If My.Settings.Herdfour <> "none" Then
            herdslst.Items.Add(My.Settings.Herdfour)
        End If

        herds = herdslst.Items.Count
        If herds > 1 Then
            Herdslbl.Visible = False
            herdslst.SelectedIndex = My.Settings.holddir
        End If
        DateTimePicker1.Value = Date.Today
        ' If the setting is neither value, usingcows keeps its default of False and the calf
        ' layout is used.
        If My.Settings.temperaryset = "Cows" Then usingcows = True
        If My.Settings.temperaryset = "Calves" Then usingcows = False
        getlists()

        ' Foundlst and Showlst are filled in step so one index means the same animal in both; cows
        ' show "name / herd number" and calves "name / sex / start position", and the Send handler
        ' splits these texts on "/" to locate each record.
        Try 'this sets all found into foundlist
            If Search.Foundlist.Items.Count > 0 Then
                If usingcows Then
                    For x = 0 To Search.Foundlist.Items.Count - 1
                        Foundlst.Items.Add(Search.SortedCow(x, 1) & " / " & Search.SortedCow(x, 26))
                        Showlst.Items.Add(Search.SortedCow(x, 1))
                    Next
                End If
                If usingcows = False Then
                    For x = 0 To Search.Foundlist.Items.Count - 1
                        temp = Search.Sortedcalf(x, 1) & " / " & Search.Sortedcalf(x, 26)
                        Foundlst.Items.Add(Search.Sortedcalf(x, 2) & " / " & Search.Sortedcalf(x, 3) & " / " & Search.Sortedcalf(x, 26))
                        Showlst.Items.Add(Search.Sortedcalf(x, 2))
                    Next
                End If

            Else
                ' An empty found list, or any failure while filling, closes the form.
                MessageBox.Show("You have no cattle in your Search Found list--Will Exit Form")
                Me.Close()
            End If

        Catch ex As Exception
            MessageBox.Show("Something is wrong--Will Exit Form")
            Me.Close()
        End Try
        sourcecountlbl.Text = Showlst.Items.Count.ToString
        ' MultiSimple lets each click select an item without a modifier key, and each selection
        ' removes that animal at once.
        Showlst.SelectionMode = SelectionMode.MultiSimple
    End Sub

    Private ratioW, ratioH, ratio As Double
    ''' <summary>
    ''' Scales the form and every control to the screen's working area less a margin; on 1280 by 770
    ''' the margin is 150 by 100, so the target is 1130 by 670 and a 1000 by 600 form gets ratioW
    ''' 1.13 and ratioH about 1.117.
    ''' </summary>
    Private Sub resizepage()
        Dim wdth As Integer = My.Computer.Screen.WorkingArea.Width
        Dim hght As Integer = My.Computer.Screen.WorkingArea.Height
        Dim tempheight, fh As Integer
        Dim tempwidth, fw As Integer
        tempheight = hght - fh
        tempwidth = wdth - fw
        fw = wdth * 150 / 1280
        fh = hght * 100 / 770 '<<= change here slightly to change FILL HEIGHT of form
        tempheight = hght - fh
        tempwidth = wdth - fw
        ratioH = tempheight / Me.Height
        ratioW = tempwidth / Me.Width
        ' ratio, the smaller of the two, only decides whether fonts shrink; positions and sizes
        ' use each axis's own ratio.
        If ratioH >= ratioW Then ratio = ratioW Else ratio = ratioH
        Me.Width = Me.Width * ratioW
        Me.Height = Me.Height * ratioH
        For x = 0 To Me.Controls.Count - 1
            temp = Me.Controls(x).Name
            Me.Controls(x).Left = Me.Controls(x).Left * ratioW
            Me.Controls(x).Width = Me.Controls(x).Width * ratioW
            Me.Controls(x).Height = Me.Controls(x).Height * ratioH
            Me.Controls(x).Top = Me.Controls(x).Top * ratioH
            If ratio < 1 Then
                Dim t As Single = Me.Controls(x).Font.Size
                ' The font size is scaled by the width ratio and rounded to one decimal: 8.25 at
                ' ratioW 0.9 gives 74.25, rounded to 74, then 7.4.
                t = (CInt(t * ratioW * 10)) / 10
                Dim f As Font = New Font("Microsoft Sans Serif", t)
                Me.Controls(x).Font = f
            End If
        Next
    End Sub

    Private Sub Herdslst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles herdslst.SelectedIndexChanged
        ' Index 0 is the main herd folder directly under UserDir; the others sit in a Herdbook
        ' subfolder.
        If herdslst.SelectedIndex = 0 Then
            Locat = "\" & My.Settings.Herdone
            Herdslbl.Text = My.Settings.Herdone
        End If
        If herdslst.SelectedIndex = 1 Then
            Locat = "\Herdbook\" & My.Settings.Herdtwo
            Herdslbl.Text = My.Settings.Herdtwo
        End If
        If herdslst.SelectedIndex = 2 Then
            Locat = "\Herdbook\" & My.Settings.Herdthree
            Herdslbl.Text = My.Settings.Herdthree
        End If
        If herdslst.SelectedIndex = 3 Then
            Locat = "\Herdbook\" & My.Settings.Herdfour
            Herdslbl.Text = My.Settings.Herdfour
        End If
        Custdir = My.Settings.UserDir & Locat
        ' Saved so the next load reselects the same herd.
        My.Settings.holddir = herdslst.SelectedIndex
        getlists()
    End Sub

    ''' <summary>
    ''' Rebuilds the category names and reloads the three phrase files for the current herd and
    ''' animal type into Catlist.
    ''' </summary>
    Private Sub getlists()
        Actionlst.Items.Clear()
        Dim actions() As String = {"Condition", "Health", "Treatments", "Notes"}
        Dim line As Integer

        For x = 0 To 3
            Actionlst.Items.Add(actions(x))
        Next
        Dim filename(3) As String
        Dim str(16) As String
        If usingcows = False Then  'set up for using calves lists
            filename(1) = "cfcond.kd"
            filename(2) = "cfhealth.kd"
            filename(3) = "cftreat.kd"
            entnum(1) = 15
            entnum(2) = 15
            entnum(3) = 15
            chrmax(1) = 12
            chrmax(2) = 15
            chrmax(3) = 12
        End If
        If usingcows = True Then  'set up for using cow lists
            filename(1) = "cwcond.kd"
            filename(2) = "cwhealth.kd"
            filename(3) = "cwtreat.kd"
            entnum(1) = 10
            entnum(2) = 15
            entnum(3) = 16
            chrmax(1) = 12
            chrmax(2) = 15
            chrmax(3) = 12
        End If

        Try

            For YY = 1 To 3

                Dim chrlist As String = filename(YY)
                If My.Computer.FileSystem.FileExists(Custdir & "\Lists\" & chrlist) = True Then
                    Dim inform As FileInfo
                    inform = My.Computer.FileSystem.GetFileInfo(Custdir & "\Lists\" & chrlist)
                    ' The read-only flag is cleared before the file is opened.
                    If inform.IsReadOnly = True Then inform.IsReadOnly = False
                    filenum = FreeFile()
                    FileOpen(filenum, Custdir & "\Lists\" & chrlist, OpenMode.Binary)
                    count = 0
                    ' Entries are packed end to end with no separator, so entry XX starts at byte
                    ' 1 + (XX - 1) * chrmax; the third health entry starts at byte 31 when chrmax
                    ' is 15.
                    For XX = 1 To entnum(YY)
                        line = (count + 1)
                        temp = New String(" ", chrmax(YY))
                        FileGet(filenum, temp, line)
                        ' "Exit" and "Clear" entries are treated as blank.
                        If temp.Trim = "Exit" Then temp = ""
                        If temp.Trim = "Clear" Then temp = ""
                        If temp = Nothing Then temp = ""
                        str(XX) = temp.Trim
                        count = count + chrmax(YY)
                    Next
                    FileClose()
                    For XX = 1 To entnum(YY)
                        ' Only non-blank entries are copied, so a blank entry leaves that Catlist
                        ' slot as it was.
                        If str(XX) <> "" Then
                            Catlist(YY, XX) = str(XX)
                        End If
                    Next
                End If
            Next
        Catch EX As Exception
            ' On any read error the open file is closed and the remaining lists are not read.
            FileClose()
        End Try
    End Sub
    Dim aq As Double
    Private Sub Foundlst_MeasureItem(ByVal sender As Object, ByVal e As _
       System.Windows.Forms.MeasureItemEventArgs) Handles Foundlst.MeasureItem

        ' aq keeps the largest value seen across calls, so the column width only grows.
        If Val(e) > aq Then aq = Val(e)

        Foundlst.ColumnWidth = aq

    End Sub
    Private Sub Foundlst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Foundlst.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Removes the clicked animal from both parallel lists at the same index and keeps its Foundlst
    ''' text for undo.
    ''' </summary>
    Private Sub Showlst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Showlst.SelectedIndexChanged
        If Showlst.SelectedIndex < 0 Then Exit Sub
        Dim locn As Integer = Showlst.SelectedIndex
        undolist.Items.Add(Foundlst.Items.Item(locn))
        Foundlst.Items.RemoveAt(locn)
        Showlst.Items.RemoveAt(locn)
        sourcecountlbl.Text = Showlst.Items.Count.ToString
    End Sub

    ''' <summary>
    ''' Restores the most recently removed animal at the end of both lists, not at its old position;
    ''' Showlst gets the text before the first "/", so "Daisy / 12" gives "Daisy".
    ''' </summary>
    Private Sub undobtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles undobtn.Click
        Dim locn As Integer = undolist.Items.Count - 1
        If locn < 0 Then Exit Sub
        Dim holditem As Object = undolist.Items.Item(locn)
        Dim chrhold As String = undolist.Items.Item(locn).ToString
        Dim strhold() As String = New String(1) {}
        strhold = Split(chrhold, "/")
        temp = strhold(0).Trim
        Foundlst.Items.Add(holditem)
        Showlst.Items.Add(temp)
        undolist.Items.Remove(holditem)
        sourcecountlbl.Text = Showlst.Items.Count.ToString
    End Sub

    ''' <summary>
    ''' Maps category index 0 to 3 onto YY 1 to 4, shows the date controls only for 2 to 4, fills
    ''' itemlst from Catlist and restores any text already stored for that category.
    ''' </summary>
    Private Sub Actionlst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
     Actionlst.SelectedIndexChanged
        helpnote.SendToBack()
        Try
            itemlst.Visible = False
            itemlst.Items.Clear()
            tempnum = Actionlst.SelectedIndex
            textbx.Show()
            If tempnum = 0 Then
                YY = 1
                DateTimePicker1.Hide()
                Datebtn.Hide()
            End If
            If tempnum = 1 Then
                YY = 2
                DateTimePicker1.Show()
                Datebtn.Show()
            End If
            If tempnum = 2 Then
                YY = 3
                DateTimePicker1.Show()
                Datebtn.Show()
            End If
            If tempnum = 3 Then
                YY = 4
                textbx.Focus()
                DateTimePicker1.Show()
                Datebtn.Show()
            End If
           
            For XX = 1 To entnum(YY)
                If Catlist(YY, XX) Is Nothing Then Catlist(YY, XX) = ""
                If Catlist(YY, XX) <> "" Then
                    itemlst.Items.Add(Catlist(YY, XX))
                    temp = Catlist(YY, XX)
                End If
            Next
            ' Sized to hold every item plus one spare row: five items of height 13 give 14 * 6 =
            ' 84 pixels.
            Dim hght As Integer = (itemlst.GetItemHeight(0) + 1)
            itemlst.Height = hght * (itemlst.Items.Count + 1)
            

            ' Notes has no phrases, so its list stays hidden.
            If YY < 4 Then itemlst.Visible = True Else itemlst.Visible = False
            Label2.Text = Actionlst.SelectedItem.ToString
            textbx.Clear()
            OKbtn.BackColor = Color.SeaGreen
            ' Nothing is turned into "" so the comparison and assignment below work on a string.
            If infotosend(YY) Is Nothing Then
                infotosend(YY) = ""
                textbx.Text = ""
            End If

            If infotosend(YY) <> "" Then
                textbx.Text = infotosend(YY)
                OKbtn.BackColor = Color.DarkSlateGray
            End If
            textbx.Text = infotosend(YY)
            OKbtn.BackColor = Color.DarkSlateGray

        Catch ex As Exception
            MessageBox.Show("Please inform Developer of this and any other Errors you encounter " & ex.Message)
        End Try
        Sendbtn.Text = "Send to Records"
    End Sub
    Private Sub itemlst_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles itemlst.MouseEnter
        itemlst.BringToFront()
    End Sub
    Private Sub itemlst_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles itemlst.MouseLeave
        itemlst.SendToBack()
    End Sub

    Private Sub itemlst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemlst.SelectedIndexChanged
        If itemlst.SelectedIndex < 0 Then Exit Sub
        ' A condition phrase replaces the text because Send overwrites the condition field;
        ' phrases for the other categories accumulate, separated by spaces.
        If YY = 1 Then textbx.Text = itemlst.SelectedItem.ToString Else textbx.Text &= " " & itemlst.SelectedItem.ToString
        textbx.Text = textbx.Text.TrimStart()
    End Sub

    Private Sub textbx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textbx.TextChanged

    End Sub

    Private Sub clearbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clearbtn.Click
        textbx.Clear()
        ' Setting the category back to Nothing makes Send leave that field untouched.
        infotosend(YY) = Nothing
        OKbtn.BackColor = Color.SeaGreen
    End Sub
    ''' <summary>
    ''' Holds the text for categories 1 to 4 until Send; Nothing means leave that field as it is.
    ''' </summary>
    Private infotosend(4) As String
    Private OK As Boolean = False
    Private Sub OKbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKbtn.Click
        ' An empty entry is stored as Nothing; the date button is reset so the next date is added
        ' fresh.
        infotosend(YY) = textbx.Text.Trim
        If infotosend(YY) = "" Then infotosend(YY) = Nothing
        Datebtn.Text = "Add Date"
        OKbtn.BackColor = Color.DarkSlateGray
    End Sub

    Private Sub Sendbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sendbtn.Click
        If Foundlst.Items.Count = 0 Then Exit Sub
      
        temp = ""
        For x = 1 To 4
            temp &= infotosend(x) & "  " & vbCrLf
        Next
        ' When all four entries are Nothing or blank, temp holds only spaces and line breaks, and
        ' the trimmed text is empty.
        If temp.Trim = "" Then
            MessageBox.Show("Have no info to send--did you click 'Set for'?")
            Exit Sub
        Else
            tempnum = MessageBox.Show("Will send to " & My.Settings.temperaryset & vbCrLf & temp, _
            "Update files", _
                                 MessageBoxButtons.OKCancel, MessageBoxIcon.None)
            ' 2 is the value of DialogResult.Cancel.
            If tempnum = 2 Then Exit Sub '= 2 then its cancel clicked
            Try

                filenum = FreeFile()
                ' One file handle is opened for the whole group; the get and put record methods
                ' read and write through the shared filenum.
                If usingcows Then FileOpen(filenum, Custdir & "\HerdFiles\HBCows.kd", OpenMode.Binary)
                If usingcows = False Then FileOpen(filenum, Custdir & "\HerdFiles\HBcalffile.kd", OpenMode.Binary)
                Dim Fndparts() As String = New String(2) {}
                Dim lastcount As Integer = Foundlst.Items.Count - 1
                For zl = 0 To Foundlst.Items.Count - 1
                    If usingcows Then
                        Fndparts = Split(Foundlst.Items(zl).ToString, "/")
                        Cowname = Fndparts(0).Trim
                        herdnumber = Fndparts(1).Trim
                        Sendtocowfile()
                    Else
                        Fndparts = Split(Foundlst.Items(zl).ToString, "/")
                        calfname = Fndparts(0).Trim
                        sex = Fndparts(1).Trim
                        ' The third part of the calf's text is the record start position,
                        ' converted to Integer on assignment.
                        startline = Fndparts(2)
                        Sendtocalffile()
                    End If
                Next
                FileClose()

                playclick()

                Sendbtn.Text = "Done"
            Catch ex As Exception
                MessageBox.Show("error while saving record" & ex.Message)
                FileClose()
            End Try
            sourcecountlbl.Text = Showlst.Items.Count.ToString
        End If

       
    End Sub

    ''' <summary>
    ''' Condition overwrites field 8 (12 bytes); health, treatments and notes are appended after two
    ''' spaces to fields 10, 11 and 22 (50, 100 and 120 bytes), and putcowrecord cuts anything past
    ''' those widths.
    ''' </summary>
    Private Sub Sendtocowfile()
        OK = False
        getcowrecord()
        If OK Then
            If infotosend(1) <> Nothing Then cow(8) = infotosend(1).Trim
            If infotosend(2) <> Nothing Then cow(10) &= "  " & infotosend(2)
            If infotosend(3) <> Nothing Then cow(11) &= "  " & infotosend(3)
            If infotosend(4) <> Nothing Then cow(22) &= "  " & infotosend(4)
            putcowrecord()
        End If
    End Sub

    ''' <summary>
    ''' Same merge for calves using fields 9, 11, 12 and 19, whose widths are 12, 50, 100 and 120
    ''' bytes.
    ''' </summary>
    Private Sub Sendtocalffile()
        OK = False
        getcalfrecord()

        If OK Then
            If infotosend(1) <> Nothing Then calf(9) = infotosend(1).Trim
            If infotosend(2) <> Nothing Then calf(11) &= "  " & infotosend(2).Trim
            If infotosend(3) <> Nothing Then calf(12) &= "  " & infotosend(3).Trim
            If infotosend(4) <> Nothing Then calf(19) &= "  " & infotosend(4).Trim
            putcalfrecord()
        End If
    End Sub

    ''' <summary>
    ''' The record starts at byte herdnumber * 522 + 1, so herd number 3 starts at byte 1567 and its
    ''' field 2 at 1582; OK is set only when the stored name matches, so a mismatched record is not
    ''' rewritten.
    ''' </summary>
    Public Sub getcowrecord()

        count = 0
        For x = 1 To 25
            line = (herdnumber * 522 + count) + 1
            temp = New String(" ", cw(x))
            FileGet(filenum, temp, line)
            count = count + cw(x)
            cow(x) = temp.Trim
        Next
        If cow(1) = Cowname Then OK = True
    End Sub

    ''' <summary>
    ''' Clears calf first, then reads 24 fields starting at startline itself, with no +1 as for
    ''' cows; a match needs both name and sex.
    ''' </summary>
    Public Sub getcalfrecord()

        For x = 0 To 24
            calf(x) = ""
        Next
        count = 0
        For x = 1 To 24
            temp = New String(" ", cf(x))
            line = (startline + count)
            FileGet(filenum, temp, line)
            temp = temp.Trim
            calf(x) = temp
            count = count + cf(x)
        Next
        temp = Search.Sortedcalf(y, 2)
        If calf(2) = calfname And calf(3) = sex Then OK = True
    End Sub

    ''' <summary>
    ''' Writes the fields back to the same byte positions getcowrecord read them from; a negative
    ''' herd number writes nothing.
    ''' </summary>
    Public Sub putcowrecord()
        If herdnumber < 0 Then Exit Sub
        count = 0
        For x = 1 To 25
            line = (herdnumber * 522 + count) + 1
            ' Each field is padded to exactly cw(x) bytes so the next field's offset stays fixed.
            ' Text longer than the width is cut to the width first, so the pad count is never
            ' negative.
            If Len(cow(x)) > cw(x) Then cow(x) = Mid(cow(x), 1, cw(x))
            temp = cow(x) & New String(" ", (cw(x) - Len(cow(x))))
            FilePut(filenum, temp, line)
            count = count + cw(x)
        Next
    End Sub

    ''' <summary>
    ''' Each field is cut to its cf width, then padded with spaces and written at the same positions
    ''' getcalfrecord read.
    ''' </summary>
    Public Sub putcalfrecord()
        count = 0
        For x = 1 To 24

            If calf(x) = Nothing Then calf(x) = ""
            If Len(calf(x)) > cf(x) Then calf(x) = Mid(calf(x), 1, cf(x))
            temp = calf(x).Trim & New String(" ", (cf(x) - Len(calf(x))))
            line = (startline + count)
            FilePut(filenum, temp, line)
            count = count + cf(x)

        Next
    End Sub

    Private Sub DateTimePicker1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker1.ValueChanged

    End Sub
    Private holdtxt As Integer
    Private tempdate As Date
    Private tempday, tempmonth As String
    ''' <summary>
    ''' Toggles a date on the text: it remembers the length before appending " Mmm,day", so "Lame"
    ''' becomes "Lame Mar,5" and Remove Date cuts back to the first 4 characters; condition (YY 1)
    ''' never gets a date.
    ''' </summary>
    Private Sub Datebtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Datebtn.Click
        If YY = 1 Then Exit Sub
        If Datebtn.Text = "Add Date" Then
            holdtxt = textbx.Text.Length
            tempdate = DateTimePicker1.Value
            temp = DateTimePicker1.Text
            tempday = tempdate.Day
            ' The month abbreviation follows the current culture's date format.
            tempmonth = tempdate.ToString("MMM")
            textbx.Text &= " " & tempmonth & "," & tempday
            Datebtn.Text = "Remove Date"
        Else
            textbx.Text = Mid(textbx.Text, 1, holdtxt)
            Datebtn.Text = "Add Date"
        End If
    End Sub
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub helpnote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpnote.Click
        helpnote.BringToFront()
    End Sub

    Private Sub ExitToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub MinimizeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MinimizeToolStripMenuItem.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub
End Class
