' Fills the "From" list of a grazing move with animals from one of several sources, and writes
' grazing and rest days into the move grid on save. Active cows come from fixed-width binary herd
' files, yearlings from the calf file filtered by the birth year typed in yrtxbx, moved-in animals
' from delimited files in a CCIAMove folder, and pastures from a fixed list of names. Each loader
' clears Pastlist_From, fills it in the format chosen by tagload, and sets FromPen and From_lbl.
' The cow, yearling and moved-in loaders also set FProw to -1, so the next save adds no
' grazed-days text to an earlier from-row. Form-wide values such as temp, line and count carry
' results between routines; for example, getdaysgrazed leaves its text in temp for saveboth.
Partial Public Class Grazing
    Inherits System.Windows.Forms.Form

    ''making vars global to pass btwn software:





    Private Sub Savebtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Savebtn.Click
        ' Writes the grid cells if not yet saved, then greens the button text and hides
        ' savepromtlbl.
        saveboth()
        Savebtn.ForeColor = Drawing.Color.DarkGreen
        savepromtlbl.Hide()

    End Sub
    ''' <summary>
    ''' Cells are written only while saved is False, but savegpsgrid and playclick run on every
    ''' call, whether or not that block ran.
    ''' </summary>
    Private Sub saveboth()
        If saved = False Then 'stopping save button clicker mania causing dups to save
            Dim tempcomment, fc As String
            ' The move date is checked before any grid cell is changed, so a refused save leaves
            ' the grid as it was.
            If DGVlst(1, grrow).Value.ToString.Trim = "" Then
                MessageBox.Show("Have no date for move-can't save without")
                saved = False
                Exit Sub
            End If
            ' FProw is -1 right after a cow, yearling or moved-in list is loaded, so there is no
            ' from-row and only the to-row's rested-days cell is updated.
            If FProw <> -1 Then

                fc = ""
                ' Existing text in column 2 is kept, and the text getdaysgrazed leaves in temp is
                ' appended after a space; a cell holding just "0" counts as empty. Example: cell
                ' "14" and temp "6" give "14 6"; cell "0" and temp "6" give "6".
                fc = DGVlst(2, FProw).Value.ToString    ' then retrieving grazd list from grid
                If fc.Trim = "0" Then fc = ""
                getdaysgrazed()
                If temp = "0" Then temp = ""
                If fc.Trim <> "" Then temp = fc & " " & temp
                DGVlst(2, FProw).Value = temp 'can't save as DGV cell inexplicably READ ONLY??
                ' Rows are resized so that the appended text stays visible in full.
                DGVlst.AutoResizeRow(FProw)
            End If
            tempcomment = ""
            ' Column 3 of the to-row follows the same append rule, using the text getdaysrested
            ' leaves in temp.
            tempcomment = DGVlst(3, TProw).Value.ToString
            If tempcomment.Trim = "0" Then tempcomment = ""
            getdaysrested()
            If temp = "0" Then temp = ""
            If tempcomment.Trim <> "" Then temp = tempcomment & " " & temp
            DGVlst(3, TProw).Value = temp
            DGVlst.AutoResizeRow(TProw)
            saveGpsts()
        End If

        savegpsgrid()
        playclick()

    End Sub
    Private Sub AllCowsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllCowsToolStripMenuItem.Click
        ' getcowdir replaces this label with "From Herd", and FromPen is set to "H" after
        ' getcowdir has set it to "Herd", so "H" is the value left.
        From_lbl.Text = "From Cows"
        getcowdir()  'sub follows
        FromPen = "H"

    End Sub
    ''' <summary>
    ''' Reads the cow directory as 64-byte records of four 16-character fields, with the name first,
    ''' the herd number second and the status fourth, and lists only cows whose status is ACTIVE in
    ''' any case. FileGet positions are 1-based, so field x of record tg starts at tg*64 + (x-1)*16
    ''' + 1; for tg = 2 and x = 3 that is 161. The cow file stays open during the loop because
    ''' getccia reads from it by herd number.
    ''' </summary>
    Public Sub getcowdir()
        Pastlist_From.Items.Clear()
        Try
            dirfilenum = FreeFile()
            FileOpen(dirfilenum, Custdir & "\HerdFiles\HBcowdir.kd", OpenMode.Binary) 'cowdir in HerdFiles
            cowfilenum = FreeFile()
            FileOpen(cowfilenum, Custdir & "\HerdFiles\HBCows.kd", OpenMode.Binary)
            out = "no"
            temp = ""

            ' At most Herdsize + 1 records are read; a "#" name ends the scan sooner.
            For tg = 0 To My.Settings.Herdsize
                count = 0
                For x = 1 To 4
                    line = (tg * 64 + count) + 1
                    temp = New String(" ", 16)
                    FileGet(dirfilenum, temp, line)
                    temp = temp.Trim
                    ' "#" ends the directory. Exit Try goes on to the FromPen, From_lbl and FProw
                    ' settings at the end of this sub.
                    If temp = "#" Then
                        out = "none"
                        FileClose()
                        Exit Try
                    End If
                    cwdir(x) = temp  '16 long numbers and letters format e.g.165    114
                    count = count + 16
                Next
                Cowname = cwdir(1).Trim
                herdnumber = cwdir(2)
                cull = cwdir(4).Trim
                If out = "no" And cull.ToUpper = "ACTIVE" Then
                    temp = Cowname
                    If tagload = "Tag" Then Pastlist_From.Items.Add(temp)
                    If tagload = "Both" Then
                        getccia()
                    End If
                    If tagload = "Both" Then
                        ' In Both mode, names under six characters are padded to six before the
                        ' CCIA text is appended, so "A12" becomes "A12   " followed by cwccia.
                        ' Longer names are left as they are, and PadRight(5) changes nothing.
                        If Len(Cowname) < 6 Then temp = Cowname & New String(" ", 6 - (Len(Cowname)))
                        Pastlist_From.Items.Add((temp.PadRight(5) & cwccia))
                    End If
                End If
            Next
            ' FileClose with no arguments closes every file opened with FileOpen, both here and in
            ' the Catch.
            FileClose()

        Catch ex As Exception
            MessageBox.Show("An Error has occured while loading Cow files files---Please Inform Developer" & ex.Message)
            FileClose()

        End Try
        FromPen = "Herd"
        From_lbl.Text = "From " & FromPen
        FProw = -1 'so that a new place for from pasture is registered, no prev. location overwritten

    End Sub
    ''' <summary>
    ''' Reads a 15-character field at offset 96 of the 522-byte record for herdnumber from the cow
    ''' file getcowdir has open. For herdnumber 3, the read starts at 3*522 + 97 = 1663. A herd
    ''' number that does not convert to Integer raises an error, which is shown before all files are
    ''' closed.
    ''' </summary>
    Public Sub getccia()
        Try
            Dim tg As Integer = herdnumber
            line = (tg * 522) + 97
            cwccia = New String(" ", 15)
            FileGet(cowfilenum, cwccia, line)
            ' The buffer is created 15 long and FileGet reads that many characters, so the first
            ' six are dropped and nine remain.
            If Len(cwccia) = 15 Then cwccia = Mid(cwccia, 7)

        Catch ex As Exception
            MessageBox.Show("Error getting cow's ccia--Please inform developer- " & ex.Message)
            FileClose()

        End Try

    End Sub
    Private Sub yrlingtxbx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles yrtxbx.TextChanged

        ' A non-numeric entry loses its last character. Setting Text raises this event again, so
        ' trimming repeats until the text is numeric or empty; for example, "19x" becomes "19".
        ' ylingyr is taken only once the numeric text is four characters long.
        If Not IsNumeric(yrtxbx.Text) And yrtxbx.Text <> "" Then
            If Len(yrtxbx.Text) = 1 Then yrtxbx.Text = ""
            If Len(yrtxbx.Text) > 1 Then yrtxbx.Text = Mid(yrtxbx.Text, 1, Len(yrtxbx.Text) - 1)
        Else
            If Len(yrtxbx.Text) = 4 Then ylingyr = yrtxbx.Text
        End If

    End Sub
    ''' <summary>
    ''' Clears the found-calf table, then scans the calf file. Each cow owns a 7140-byte record of
    ''' 14 calf slots of 510 bytes, and each slot holds ten fields whose widths come from cf. Calves
    ''' born in ylingyr whose tag is neither blank nor "0" are stored in foundcalf, their labels go
    ''' into sortlst, and Sorttags then builds the visible list.
    ''' </summary>
    Private Sub loadcalves()
        For t = 0 To HDsize
            tempcalf(t) = ""
            For x = 0 To 10
                foundcalf(t, x) = ""
            Next
        Next
        Try
            calffilenum = FreeFile()
            Pastlist_From.Items.Clear()
            sortlst.Items.Clear()
            FileOpen(calffilenum, Custdir & "\HerdFiles\HBcalffile.kd", OpenMode.Binary)
            t = 0
            Dim ylingcount As Integer  'for testing
            Dim sttag As String     ' for testing
            For tempnum = 0 To My.Settings.Herdsize
                For y = 0 To 13
                    For x = 0 To 10
                        calf(y, x) = ""
                    Next
                Next
                out = "no"
                Dim addset As Integer
                addset = tempnum * 7140
                For y = 0 To 13
                    count = 0
                    ylingcount = 0
                    Dim findcalf As String = "searching"
                    For x = 1 To 10
                        temp = New String(" ", cf(x))
                        ' The file position is the cow offset plus the slot offset plus the widths
                        ' already read, plus 1; for cow 1, slot 2, first field, that is 7140 +
                        ' 1020 + 0 + 1 = 8161.
                        line = (addset + ((y * 510) + count)) + 1
                        FileGet(calffilenum, temp, line)
                        temp = temp.Trim
                        If x = 2 Then sttag = temp
                        ' A "#" in any field stops the current cow's slots. The partly read slot
                        ' is still tested, and the next cow starts with out reset to "no".
                        If temp = "#" Then
                            out = "yes"
                            Exit For
                        End If
                        count = count + cf(x)
                        calf(y, x) = temp

                    Next
                    If ylingyr = calf(y, 1) _
                    And calf(y, 2).Trim <> "" _
                    And calf(y, 2) <> "0" Then ylingcount = ylingcount + 1
                    If ylingcount >= 1 Then
                        tg = tempnum
                        sttag = calf(y, 2)
                        sttag = New String(" ", 4 - Len(Str(t))) & Str(t)
                        ' Single-digit tags get a leading zero and are padded to the tag field
                        ' width, so "7" becomes "07" plus spaces up to cf(2); "07" then sorts
                        ' before "12", where "7" would not.
                        If Val(calf(y, 2)) > 0 And Val(calf(y, 2)) < 10 And Len(calf(y, 2)) < 2 Then calf(y, 2) = "0" & calf(y, 2)
                        calf(y, 2) = calf(y, 2) & New String(" ", cf(2) - Len(calf(y, 2)))
                        ylingcount = 0
                        findcalf = "found"
                    End If
                    If findcalf = "found" Then
                        foundcalf(t, 0) = calf(y, 4) 'puts cow id in one array
                        foundcalf(t, 1) = Mid(calf(y, 3), 1, 1) & calf(y, 2)    ' so as to put only one letter f/m for sort(only one letter also displayed)
                        Dim s As String
                        s = Mid(calf(y, 3), 1, 1)
                        ' Column 1 is the first letter of field 3, a space and the padded tag,
                        ' e.g. "F 07". It is both the sort key and the key Sorttags uses to find
                        ' the row again.
                        foundcalf(t, 1) = s & " " & calf(y, 2)
                        foundcalf(t, 2) = calf(y, 2)
                        foundcalf(t, 4) = calf(y, 10)
                        ' Field 10 is kept as the CCIA text only when Val gives 10 or more;
                        ' otherwise it is blank.
                        If Val(calf(y, 10)) < 10 Then foundcalf(t, 4) = ""
                        sortlst.Items.Add(foundcalf(t, 1))           'puts id in listbox for sort
                        t = t + 1
                    End If
                    If out = "yes" Then
                        Exit For
                    End If
                Next
            Next
            FileClose()

        Catch ex As Exception
            MessageBox.Show("error loading calves --action aborted-- " & ex.Message)
            FileClose()

        End Try
        Sorttags()
        FProw = -1 'so that a new place for from pasture is regis'tered, no prev. location overwritten

    End Sub
    ' this is the sort
    Private Sub Sorttags()
        ' After sortlst sorts the labels, each sorted label is matched back to foundcalf by column
        ' 1, and the calf's tag goes into Sortedcalf in list order. In Both mode, the CCIA part is
        ' characters 7 onward of a field 10 exactly 15 long; otherwise it is empty.
        Dim k As Integer
        Dim tag2 As String = ""
        k = sortlst.Items.Count - 1
        Pastlist_From.Items.Clear()
        sortlst.Sorted = True
        temp = ""
        For t = 0 To k
            For x = 0 To k
                temp = sortlst.Items(t)
                If CStr(sortlst.Items(t)) = foundcalf(x, 1) Then
                    Sortedcalf(t, 0) = foundcalf(x, 2)        ' calv id into sorted var
                    tag2 = ""
                    If Len(foundcalf(x, 4)) = 15 Then
                        tag2 = Mid(foundcalf(x, 4), 7)
                    End If
                    If tagload = "Tag" Then
                        temp = foundcalf(x, 1).Trim
                    End If
                    If tagload = "Both" Then
                        temp = foundcalf(x, 1).Trim & "/ " & tag2
                    End If
                    Pastlist_From.Items.Add(temp)

                End If

            Next
        Next
        If Pastlist_From.Items.Count = 0 Then
            ' The message names pastyr, not the yearling year just entered.
            MessageBox.Show("No calves on file for " & pastyr & " with CCIA#s")
        Else

            tempnum = 0
            FromPen = "Calves"
            From_lbl.Text = "From " & FromPen
            FProw = -1 'so that a new place for from pasture is regis'tered, no prev. location overwritten
            strtnum = Pastlist_From.Items.Count

        End If

    End Sub

    Private Sub YearlingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YearlingsToolStripMenuItem.Click
        From_lbl.Text = "From Yearlings"
        ' Val of non-numeric text is 0, so anything outside 1950 to 2100, including an empty box,
        ' stops here with focus returned to the year box.
        If Val(yrtxbx.Text) < 1950 Or Val(yrtxbx.Text) > 2100 Then
            MessageBox.Show("Please enter a 4 digit number for Year calves where born")
            yrtxbx.Focus()
            Exit Sub
        End If
        ylingyr = yrtxbx.Text
        loadcalves()
        ' FromPen ends as "Y", replacing the "Calves" set in Sorttags.
        FromPen = "Y"

    End Sub

    Private Sub MovedInToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MovedInToolStripMenuItem.Click
        From_lbl.Text = "Moved-In"
        FProw = -1
        ' strtnum is taken from the list as it stands before any file is picked.
        strtnum = Pastlist_From.Items.Count
        If My.Computer.FileSystem.DirectoryExists(Custdir & "\CCIAMove") Then
            Dim words(6) As String
            filelistbx.Items.Clear()
            Dim fil = My.Computer.FileSystem.GetFiles _
(Custdir & "\CCIAMove",
 Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*.kd")
            If fil.Count > 0 Then
                For x = 0 To fil.Count - 1
                    ' The file name is the last piece after splitting on both kinds of slash, and
                    ' only names whose first 14 characters contain "In" are offered.
                    words = fil(x).Split("\"c, "/"c)
                    temp = words(words.Length - 1)
                    ' Only the first 14 characters of the name are shown; the open finds the file
                    ' whose name begins with them.
                    temp = Mid(temp, 1, 14)
                    If temp.Contains("In") Then filelistbx.Items.Add(temp)
                Next
            End If
            If filelistbx.Items.Count > 0 Then
                filelistbx.Visible = True
            Else
                MessageBox.Show("You have no MoveIn files Saved")
            End If
        Else
            MessageBox.Show("You have no MoveIn files Saved")
        End If
    End Sub

    Private Sub filelistbx_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles filelistbx.MouseLeave
        filelistbx.Visible = False
    End Sub
    Private Sub filelistbx_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles filelistbx.SelectedIndexChanged
        Dim path As String
        If filelistbx.SelectedIndex < 0 Then
            filelistbx.Visible = False
            Exit Sub
        End If
        Dim word As String = filelistbx.Text.Trim
        ' This path is built from My.Settings.UserDir and Herdone, not from the Custdir used for
        ' the listing. With a non-empty name, it is replaced by the first file in that folder
        ' whose name begins with the shown characters.
        path = My.Settings.UserDir & "\" & My.Settings.Herdone & "\CCIAMove\" & word
        If word <> "" Then path = My.Computer.FileSystem.GetFiles(My.Settings.UserDir & "\" & My.Settings.Herdone & "\CCIAMove", FileIO.SearchOption.SearchTopLevelOnly, word & "*")(0)
        If word = "" Then
            filelistbx.Visible = False
            Exit Sub
        Else
            filenum = FreeFile()
            FileOpen(filenum, path, OpenMode.Input)
            ' Input reads the first field of the file into temp1, which fillpage then splits into
            ' records.
            Input(filenum, temp1)
            FileClose()
            fillpage()
            filelistbx.Visible = False
        End If
        FromPen = "M"
    End Sub

    ''' <summary>
    ''' Records in temp1 are separated by Chr(174) and fields by commas. Underscores are trimmed
    ''' from the ends of the first three fields, and an empty second field becomes "0". The record
    ''' "12,,A" shows as "A-12" in Tag mode and as "A-12   0" in Both mode, where the first field is
    ''' padded to four. The first blank record ends the list.
    ''' </summary>
    Private Sub fillpage()
        Pastlist_From.Items.Clear()
        Dim words(5000) As String
        words = Split(temp1, Chr(174))
        For x = 0 To words.Length - 1
            ' Comparing a string with Nothing treats Nothing as empty, so both tests ask the same
            ' thing.
            If words(x).Trim <> "" Or words(x).Trim <> Nothing Then
                Dim wrds(10) As String
                wrds = Split(words(x), ",")
                wrds(0) = wrds(0).Trim("_"c)
                wrds(1) = wrds(1).Trim("_"c)
                wrds(2) = wrds(2).Trim("_"c)
                If wrds(1) = "" Then wrds(1) = "0"
                If tagload = "Tag" Then temp = wrds(2) & "-" & wrds(0)
                If tagload = "Both" Then temp = wrds(2) & "-" & wrds(0).PadRight(4) & " " & wrds(1)
                Pastlist_From.Items.Add(temp)
            Else
                Exit For
            End If
        Next
        Fromcountlbl.Text = Pastlist_From.Items.Count.ToString
    End Sub
    'fmpast'fmpast'fmpast
    Private Sub FromSentToPastureToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FromSentToPastureToolStripMenuItem.Click
        ' Pasture.kd holds up to 21 names of 10 characters each; a "none" entry ends the list, and
        ' "culled" entries are left out.
        Try
            breedpstlst.Items.Clear()
            If My.Computer.FileSystem.FileExists(Custdir & "\Lists\Pasture.kd") Then
                filenum = FreeFile()
                FileOpen(filenum, Custdir & "\Lists\Pasture.kd", OpenMode.Binary)
                count = 0
                For x = 1 To 21  '(max pastures)
                    line = count + 1
                    temp = New String(" ", 10)
                    FileGet(filenum, temp, line)
                    If temp = Nothing Then temp = "none"
                    If temp.Trim = "none" Then
                        Exit For
                    End If
                    If temp.Trim <> "culled" Then breedpstlst.Items.Add(temp.Trim) 'field names
                    count = count + 10 'size of field
                Next
                FileClose()
            End If
        Catch ex As Exception
            MessageBox.Show("error loading Lists\Pastures" & ex.Message)
            FileClose()
        End Try
        breedpstlst.Visible = True
        breedpstlst.BringToFront()
        ' The year box gets the current year only when it is empty.
        If yrtxbx.Text = "" Then yrtxbx.Text = Date.Today.Year.ToString
    End Sub

    Private Sub breedpstlst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles breedpstlst.SelectedIndexChanged
        '  To Pasture Load after clicking on it and exiting listbox
        If breedpstlst.SelectedIndex < 0 Then Exit Sub
        bredpast = breedpstlst.SelectedIndex + 2  '(to skip 'from' on listbox=1, pasture=0, so start on 2-calvs 1 lngs 2)
        loadfrmpastures()
        From_lbl.Text = "From " & breedpstlst.SelectedItem.ToString
        breedpstlst.Visible = False
    End Sub


End Class
