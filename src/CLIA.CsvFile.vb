' Searches the fixed-width herd book files for calves born in a chosen year and collects them into
' the shared foundcalf table and Foundlist. It then writes them out either as a 13-column CLIA
' birth CSV or as a 14-column CSV. FindcsvCalfFiles fills foundcalf. SortcsvbyDate or sortbyccia
' (reached through Sortcsvcalves) copies the rows in order into Sortedcalf, builds the Printtemp
' preview and calls Documentheader, which sets the header field. createcsvfile then writes that
' header and the Sortedcalf rows to file1, while bixcreatcsvfile builds its own header through
' BixDocheader. Helpers share state through class-level fields: getbirthwt reads calf(y, 7)
' through the shared y, and checkbixscolor reads and rewrites temp.
Partial Public Class CLIA
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Path of the CSV that createcsvfile and bixcreatcsvfile overwrite; it must be set before
    ''' either runs.
    ''' </summary>
    Dim file1 As String
    Dim birthday As String
    Dim method As String
    Dim sex As String
    Dim dateborn As Integer
    Dim found As Integer
    Dim lastload As Integer
    Dim birthwt As Integer
    ''' <summary>
    ''' Holds the header row last built by Documentheader or BixDocheader, so one of them has to run
    ''' before a file is written.
    ''' </summary>
    Dim header As String
    Dim out As String
    Dim tagst As Long
    Dim tagend As Long
    Dim y As Integer
    Dim n As Integer
    Dim tg As Integer
    Dim temp1 As String
    Dim temp2 As String
    Dim temp3 As String

    Dim calffilenum As Integer
    Dim startline As Integer
    Dim calfname As String
    Dim Tagsdate As Date
    Dim check As Integer

    Public Sub FindcsvCalfFiles()
        Dim HBCow(26) As String
        Dim V As Boolean
        Dim calfstatus As String
        Dim parsedDate As Date
        ClIAPgsbar.Visible = True
        ' One progress step per herd record; the largest value set is Herdsize, below this
        ' maximum.
        ClIAPgsbar.Maximum = My.Settings.Herdsize + 2
        ''''''''''find calves on user selected date and add to found.list

        V = (yr < 1980) Or (yr > 2100)
        If V Then
            MessageBox.Show("Enter a four digit number for Year Calves born", "Year required")
            Exit Sub
        End If

        birthday = "Birthdate"
        If Custdir = "none" Then
            MessageBox.Show("Your Directory is not set to any Herd Book Files---See Tools--Set Dir")
            temp = "nogo"
            Exit Sub
        End If

        ' Binary mode lets FileGet read fixed-width fields at 1-based byte positions; the
        ' parameterless FileClose calls later close both files together.
        calffilenum = FreeFile()
        FileOpen(calffilenum, Custdir & "\HerdFiles\HBcalffile.kd", OpenMode.Binary)
        filenum = FreeFile()
        FileOpen(filenum, Custdir & "\HerdFiles\HBCows.kd", OpenMode.Binary)

        '''dont clear herd file 
        If addtolist = "no" Then
            ' When addtolist is "no" the found table is wiped and t restarts at 0; otherwise t
            ' keeps its value and new calves are appended after earlier results.
            For t = 0 To My.Settings.Herdsize
                tempcalf(t) = ""
                For x = 0 To 23
                    foundcalf(t, x) = ""
                Next
            Next
            t = 0
        End If


        ' tempnum is both the calf-file record number and the cow-file record number, so each
        ' block of calves is paired with the cow row of the same index.
        For tempnum = 0 To My.Settings.Herdsize
            For y = 0 To 13
                For x = 0 To 23
                    calf(y, x) = ""
                Next
            Next

            out = "no"
            ClIAPgsbar.Value = tempnum
            '''''''''read values from each line in calffile
            startline = tempnum * 7140
            ' Each herd record holds 14 calf slots of 510 bytes, 7140 bytes in all; for record 2,
            ' slot 3, after 20 bytes of earlier fields the position is 14280 + 1530 + 20 + 1 =
            ' 15831.
            For y = 0 To 13
                calfstatus = "no"
                count = 0
                check = 0
                temp1 = "searching"
                ' Fields are read in order, with count summing their widths; reading stops at the
                ' first field when it is not the selected year, and a "#" field sets out so the
                ' slot loop ends after this slot.
                For x = 1 To 24
                    temp = Space(cf(x))
                    line = startline + (y * 510) + count + 1
                    FileGet(calffilenum, temp, line)


                    temp = Trim(temp)
                    If x = 1 And temp <> CStr(yr) Then Exit For
                    If x = 2 Then calfname = temp
                    If temp = "#" Then out = "yes" : Exit For
                    count = count + cf(x)
                    calf(y, x) = temp
                Next
                '''''''finds calves born this year

                If yr = Val(calf(y, 1)) And Val(calf(y, 10)) > 10 And calf(y, 2) <> "0" Then
                    ' A slot qualifies when the year matches, field 10 is numeric and above 10,
                    ' and field 2 is not "0"; with Bydate, a parseable date outside stdate to
                    ' enddate cancels it.
                    check = check + 1
                    ' By date range (FindcsvCalfdaterange), a calf born outside it is passed over.
                    If Bydate AndAlso Date.TryParse(calf(y, 4) & "/" & calf(y, 1), parsedDate) AndAlso (parsedDate < stdate Or parsedDate > enddate) Then check = 0
                End If
                If check = 1 Then
                    tg = tempnum
                    calfname = calf(y, 2)

                    temp2 = Space(4 - Len(Str(t))) & Str(t)

                    '''''''''''''''''insures there are two digits when placing EID tag numbers in spread sheet''''''''''''''''''''''''
                    If (Val(calf(y, 2))) < 10 And Len(calf(y, 2)) = 1 Then
                        ' A single-digit field 2 gets a leading zero, "7" becomes "07", then it is
                        ' space-padded to cf(2) so keys built from it have a fixed width.
                        calf(y, 2) = "0" & calf(y, 2)
                    End If


                    calf(y, 2) = (calf(y, 2)) & Space(cf(2) - Len(calf(y, 2)))
                    check = 0
                    temp1 = "found"
                End If
                '''saves values in the herd file
                ''============================================


                If temp1 = "found" Then
                    ' getbirthwt reads calf(y, 7) through the shared y, so it must run while y
                    ' still points at this slot.
                    getbirthwt()

                    temp = calf(y, 4)

                    ' Field 4 joined with "/" and the year must parse as a date; otherwise the
                    ' search stops, both files close, and calves already added stay in the table.
                    If Date.TryParse(temp & "/" & calf(y, 1), parsedDate) Then
                        Tagsdate = calf(y, 4) & "/" & calf(y, 1)
                    Else
                        MessageBox.Show(calf(y, 3) & "  " & calfname & "'s Date --" & temp & "-- is not in a valid format --Please fix date in your records and try again")
                        FileClose()
                        Exit Sub
                    End If

                    foundcalf(t, 0) = calf(y, 4)

                    ' Column 4 becomes year, two-digit month, two-digit day: year 2023 with month
                    ' 3 and day 5 gives "2023" & "03" & "05" = "20230305".
                    temp = CStr(yr)
                    temp1 = Tagsdate.Day
                    temp3 = StrDup((2 - Len(temp1)), "0") & Tagsdate.Day
                    temp2 = Tagsdate.Month
                    temp4 = StrDup((2 - Len(temp2)), "0") & Tagsdate.Month
                    ' Column 7 is the first character of field 3; column 1 joins it to padded
                    ' field 2 and is the key shown in Foundlist and used by the sorts to match
                    ' rows back.
                    foundcalf(t, 7) = Mid(calf(y, 3), 1, 1)

                    foundcalf(t, 1) = foundcalf(t, 7) & calf(y, 2)
                    foundcalf(t, 2) = "Birthdate"
                    foundcalf(t, 3) = account
                    foundcalf(t, 4) = temp & temp4 & temp3
                    foundcalf(t, 5) = "AB"
                    ' Field 10 goes to column 6, the value later written as the tag number.
                    foundcalf(t, 6) = calf(y, 10)
                    foundcalf(t, 8) = calf(y, 2)
                    foundcalf(t, 9) = calf(y, 3)
                    foundcalf(t, 10) = calf(y, 5)
                    foundcalf(t, 11) = birthwt
                    foundcalf(t, 12) = calf(y, 6)
                    foundcalf(t, 15) = calf(y, 14)
                    Foundlist.Items.Add(foundcalf(t, 1))

                    count = 0
                    tg = tempnum
                    ' Reads the first nine fields of the cow record at 522 bytes per record,
                    ' widths from cw; only fields 1 and 9 are kept.
                    For x = 1 To 9
                        line = (tg * 522) + count + 1

                        temp = Space(cw(x))
                        FileGet(filenum, temp, line)
                        count = count + cw(x)
                        HBCow(x) = Trim(temp)

                    Next
                    foundcalf(t, 13) = HBCow(1)
                    foundcalf(t, 14) = HBCow(9)

                    ' t advances only for matched calves, so rows 0 to t - 1 are the filled ones.
                    t = t + 1
                End If
                If out = "yes" Then Exit For
            Next
        Next


        FileClose()

        ' lastload records the herd list selection only when something was found.
        If Foundlist.Items.Count > 0 Then
            lastload = Herdlist.SelectedIndex
        End If
    End Sub

    ''' <summary>
    ''' Numeric text goes through CInt, each listed size label maps to a fixed weight, and an empty
    ''' field gives 75; text not in the list leaves birthwt unchanged.
    ''' </summary>
    Private Sub getbirthwt()
        If Not IsNumeric(calf(y, 7)) Then
            If calf(y, 7) = "Small-" Then birthwt = 50
            If calf(y, 7) = "Small" Then birthwt = 60
            If calf(y, 7) = "Small+" Then birthwt = 65
            If calf(y, 7) = "Med-" Then birthwt = 70
            If calf(y, 7) = "Med" Then birthwt = 75
            If calf(y, 7) = "Med+" Then birthwt = 85
            If calf(y, 7) = "Large-" Then birthwt = 90
            If calf(y, 7) = "Large" Then birthwt = 95
            If calf(y, 7) = "Large+" Then birthwt = 100
            If calf(y, 7) = "XLarg-" Then birthwt = 110
            If calf(y, 7) = "XLarg" Then birthwt = 120
            If calf(y, 7) = "XLarg+" Then birthwt = 130
            If calf(y, 7) = "" Then birthwt = 75
        Else
            ' CInt rounds half to even, so "82.5" gives 82.
            birthwt = CInt(calf(y, 7))
        End If
    End Sub

    Private Sub SortcsvbyDate()
        Dim day As Date
        ' Printtemp is rebuilt from scratch as the on-screen preview rows.
        Printtemp = vbNullString
        method = "AB"
        temp = ""
        Dim array1(2) As String
        Dim temp3 As String

        found = Foundlist.Items.Count - 1

        Sortdatelst.Enabled = True

        Sortdatelst.Items.Clear()
        ''Builds a list the dates with EIDs and then sort the list by date. Find matching EID an place info in sorted form found list.
        For t = 0 To found
            ' A row with an empty date reuses the previous row's date, or the default date, day 1,
            ' for the first row.
            If foundcalf(t, 0) <> vbNullString Then day = foundcalf(t, 0)
            temp3 = day.DayOfYear
            ' Padding to three digits makes text order match numeric order: day 45 becomes "045"
            ' and sorts before "120"; this method leaves Sortdatelst.Sorted as it is.
            If Len(temp3) < 2 Then temp3 = "0" & temp3
            If Len(temp3) < 3 Then temp3 = "0" & temp3
            Sortdatelst.Items.Add(temp3 & "@" & foundcalf(t, 1))
        Next
        Sortdatelst.Visible = True
        Sortdatelst.BringToFront()

        For t = 0 To found
            temp = (Sortdatelst.Items(t))
            array1 = Split(temp, "@")
            ' Each listed entry is matched back to the first row with the same key, so two rows
            ' sharing a key would both copy that first row.
            For x = 0 To found
                If array1(1) = foundcalf(x, 1) Then

                    For z = 0 To 15
                        Sortedcalf(t, z) = foundcalf(x, z)

                    Next
                    ' Key characters 2 to 7, after the sex letter, start each preview line.
                    temp = Trim(Mid(foundcalf(x, 1), 2, 6))
                    Printtemp = Printtemp & temp & """" & foundcalf(x, 2) & """,""" & account & """," & foundcalf(x, 4) & ",""" & method & """," & foundcalf(x, 6) & ",,""C"",""" & SPrem & """,""" & foundcalf(x, 7) & """,,,," & vbNewLine
                    Exit For
                End If
            Next

        Next
        ''''''''''''''displays the program header ,#found, not found and filenames'''''''''''''''''''
        Cliaheadlbl.Text = Sortdatelst.Items.Count
        ' Documentheader shows the preview and sets header for createcsvfile.
        Documentheader()


    End Sub

    ''' <summary>
    ''' Same pass as SortcsvbyDate but ordered by column 6, the tag value.
    ''' </summary>
    Private Sub sortbyccia()
        Printtemp = vbNullString
        method = "AB"
        temp = ""
        Dim array1(2) As String
        Dim checkdate As String

        checkdate = ""
        found = Foundlist.Items.Count - 1


        Taglistbx.Items.Clear()
        Taglistbx.Enabled = True
        Taglistbx.Sorted = False
        Sortdatelst.Enabled = True
        Sortdatelst.Items.Clear()

        For t = 0 To found
            ' A row with an empty date repeats the previous row's tag in its sort entry.
            If foundcalf(t, 0) <> vbNullString Then checkdate = foundcalf(t, 6)
            Sortdatelst.Items.Add(checkdate & "@" & foundcalf(t, 1))
        Next

        ' Setting Sorted after the items are added sorts them as text, so "100" comes before "99".
        Sortdatelst.Sorted = True
        For t = 0 To found
            temp = (Sortdatelst.Items(t))
            array1 = Split(temp, "@")
            For x = 0 To found
                If array1(1) = foundcalf(x, 1) Then

                    For z = 0 To 15
                        Sortedcalf(t, z) = foundcalf(x, z)
                    Next
                    temp = Mid(foundcalf(x, 1), 2, 6).Trim


                    Printtemp = Printtemp & temp & """" & foundcalf(x, 2) & """,""" & account & """," & foundcalf(x, 4) & ",""" & method & """," & foundcalf(x, 6) & ",,""C"",""" & SPrem & """,""" & foundcalf(x, 7) & """,,,," & vbNewLine

                    Exit For
                End If
            Next

        Next
        Cliaheadlbl.Text = Sortdatelst.Items.Count
        Documentheader()

    End Sub

    Private Sub Sortcsvcalves()

        ' Ordering by tag is the only order this entry point uses.
        sortbyccia()

    End Sub

    ''' <summary>
    ''' Builds the header for a Standard CLIA File
    ''' </summary>
    Private Sub Documentheader()

        ' Shows the contents of the file in the TextBox 
        txtDocument.Text = ""
        ' The text box breaks the line after TAG_TYPE and puts a blank line before Printtemp; the
        ' stored header below stays one line of 13 quoted names.
        txtDocument.Text &= """" & "EVENT_TYPE" & ""","
        txtDocument.Text &= """" & "SOURCE_ACCOUNT" & ""","
        txtDocument.Text &= """" & "DOB" & ""","
        txtDocument.Text &= """" & "DOB_METHOD" & ""","
        txtDocument.Text &= """" & "TAG_START" & ""","
        txtDocument.Text &= """" & "TAG_END" & ""","
        txtDocument.Text &= """" & "TAG_TYPE" & """," & vbLf
        txtDocument.Text &= """" & "SOURCE_PREMISES" & ""","
        txtDocument.Text &= """" & "SEX" & ""","
        txtDocument.Text &= """" & "SPECIES" & ""","
        txtDocument.Text &= """" & "BREED" & ""","
        txtDocument.Text &= """" & "COLOUR" & ""","
        txtDocument.Text &= """" & "COMMENT" & """"
        txtDocument.Text &= vbLf & vbCrLf & Printtemp

        header = ""
        header &= """" & "EVENT_TYPE" & ""","
        header &= """" & "SOURCE_ACCOUNT" & ""","
        header &= """" & "DOB" & ""","
        header &= """" & "DOB_METHOD" & ""","
        header &= """" & "TAG_START" & ""","
        header &= """" & "TAG_END" & ""","
        header &= """" & "TAG_TYPE" & ""","
        header &= """" & "SOURCE_PREMISES" & ""","
        header &= """" & "SEX" & ""","
        header &= """" & "SPECIES" & ""","
        header &= """" & "BREED" & ""","
        header &= """" & "COLOUR" & ""","
        header &= """" & "COMMENT" & """"
        ClIAPgsbar.Visible = False
    End Sub

    Private Sub BixDocheader()

        ' Shows the contents of the file in the TextBox 
        txtDocument.Text = ""
        ' Same pattern as Documentheader, for the 14-column layout.
        txtDocument.Text &= """" & "RFID Tag" & ""","
        txtDocument.Text &= """" & "Date of Birth" & ""","
        txtDocument.Text &= """" & "Birth Date Method" & ""","
        txtDocument.Text &= """" & "Birth Weight" & ""","
        txtDocument.Text &= """" & "Gender" & ""","
        txtDocument.Text &= """" & "Breed A" & ""","
        txtDocument.Text &= """" & "Breed B" & """," & vbLf
        txtDocument.Text &= """" & "Colour" & ""","
        txtDocument.Text &= """" & "Sire" & ""","
        txtDocument.Text &= """" & "Dam" & ""","
        txtDocument.Text &= """" & "Producer Tag" & ""","
        txtDocument.Text &= """" & "Backgrounder Tag" & ""","
        txtDocument.Text &= """" & "Feedlot Tag" & ""","
        txtDocument.Text &= vbLf & vbCrLf & Printtemp

        ' bixcreatcsvfile writes this stored header, not the text box version.
        header = ""
        header &= """" & "RFID Tag" & ""","
        header &= """" & "Date of Birth" & ""","
        header &= """" & "Birth Date Method" & ""","
        header &= """" & "Birth Weight" & ""","
        header &= """" & "Gender" & ""","
        header &= """" & "Breed A" & ""","
        header &= """" & "Breed B" & ""","
        header &= """" & "Colour" & ""","
        header &= """" & "Sire" & ""","
        header &= """" & "Dam" & ""","
        header &= """" & "Weight Unit" & ""","
        header &= """" & "Producer Tag" & ""","
        header &= """" & "Backgrounder Tag" & ""","
        header &= """" & "Feedlot Tag" & ""","
        ClIAPgsbar.Visible = False
    End Sub

    Private Sub createcsvfile()

        ''Builds a CLIA Excel File

        birthday = "Birthdate"
        ' A blank account or the placeholder text triggers accountnumber before any row is
        ' written.
        If account = "" Or account = "no account number" Then
            accountnumber()
        End If


        tagend = 0
        temp2 = ",,"
        Dim temp5 As String
        temp5 = "C"


        '''open file to store found calf data
        filenum = FreeFile()
        ' OpenMode.Output replaces any existing file1.
        FileOpen(filenum, file1, OpenMode.Output)
        ' Send all the info to the file
        PrintLine(filenum, header)
        ''get calf info from array
        Try
            ' Rows come from Sortedcalf, so a sort must have filled it for every Foundlist item.
            For t = 0 To Foundlist.Items.Count - 1
                sex = Sortedcalf(t, 7)
                ' The yyyymmdd string fits an Integer, e.g. 20230305.
                dateborn = Sortedcalf(t, 4)
                ' Convert.ToInt64 throws on a non-numeric tag; Finally still closes the file as
                ' the exception leaves.
                tagst = Convert.ToInt64(Sortedcalf(t, 6))
                method = "AB"

                ' 13 values in header order: Birthdate, account, date, AB, tag, empty TAG_END, C,
                ' SPrem, sex, then four empty columns made by ",," and temp2.
                temp1 = """" & birthday & """,""" & account & """," & dateborn & ",""" & method & """," & tagst & ",," & """" & temp5 & """" & ",""" & SPrem & """,""" & sex & """,," & temp2
                PrintLine(filenum, temp1)

            Next

        Finally
            FileClose()
        End Try


    End Sub

    Private Sub bixcreatcsvfile()
        Dim method As String
        Dim colour As String
        Dim breed1 As String
        Dim breed2 As String
        Dim birthday As String
        Dim Albta As String
        Dim weight As String
        Dim dam As String
        Dim sire As String
        Dim feedlot As String
        Dim backgrounder As String
        Dim feedlottag As String
        Dim rfid As String
        Dim tagdate As Date
        Dim dob As String
        birthday = ""
        dam = ""
        sire = ""
        colour = ""
        breed1 = ""
        feedlot = ""
        weight = "lb"
        method = "AB"
        breed2 = ""
        backgrounder = ""
        feedlottag = ""
        Albta = ""

        ' BixDocheader replaces header, so this file never reuses the CLIA header.
        BixDocheader()
        '''open file to store found calf data
        filenum = FreeFile()
        FileOpen(filenum, file1, OpenMode.Output)
        ' Send all the info to the file
        PrintLine(filenum, header)
        ''get calf info from array
        For t = 0 To Foundlist.Items.Count - 1
            ' Colour is column 10 (calf field 5); it passes through the shared temp to
            ' checkbixscolor, which returns a listed colour name or "".
            colour = (Sortedcalf(t, 10))
            dam = (Sortedcalf(t, 15))

            temp = colour
            checkbixscolor()
            colour = temp
            ' Column 15 goes through checkbixsbreed; Breed(0) and Breed(1) fill the two breed
            ' columns, and an empty Breed(0) falls back to temp as checkbixsbreed leaves it.
            temp = dam
            checkbixsbreed()
            dam = Breed(0)
            sire = Breed(1)

            If dam = "" Then dam = temp
            sex = Sortedcalf(t, 7)
            dob = Sortedcalf(t, 4)
            rfid = Sortedcalf(t, 6)
            If Not IsDate(dob) Then
                tagdate = Nothing
            Else : tagdate = dob
            End If
            ' Column 14 (cow field 9) is written only when exactly 15 characters long.
            If Len(Sortedcalf(t, 14)) <> 15 Then
                feedlot = Nothing
            Else
                feedlot = Sortedcalf(t, 14)
            End If
            birthday = Sortedcalf(t, 8).Trim

            ' The full field 3 from column 9 replaces the one-letter value read from column 7.
            sex = Sortedcalf(t, 9)
            Albta = Sortedcalf(t, 11)
            method = "AB"

            ' Values follow the header order: feedlot lands under Dam, weight "lb" under Weight
            ' Unit, and the padded field 2 under Producer Tag.
            temp1 = """" & rfid & """,""" & dob & """,""" & method & """,""" & Albta & """,""" & sex & """,""" & dam & """,""" & sire & """,""" & colour & """,""" & breed1 & """,""" & feedlot _
             & """,""" & weight & """,""" & birthday & """,""" & backgrounder & """,""" & feedlottag & """"

            PrintLine(filenum, temp1)

        Next

        FileClose()


    End Sub

    Private Sub checkbixscolor()
        ' The Static list is filled once from the Bixscolor resource split on commas and kept for
        ' later calls.
        Static scol As New List(Of String)
        Dim scolor() As String
        If scol.Count = 0 Then
            ReDim scolor(My.Resources.Bixscolor.Length)
            temp1 = My.Resources.Bixscolor
            Dim bxcolor(100) As String
            bxcolor = Split(temp1, ",")
            For x = 0 To bxcolor.Length - 1
                scol.Add(bxcolor(x))
            Next
        End If

        ' Unknown text becomes "", then each list entry found inside the input replaces temp, the
        ' last match in list order winning: with "Red" listed, "Dark Red" becomes "Red".
        Dim bxs As String = temp
        If Not scol.Contains(bxs) Then temp = ""
        For x = 0 To scol.Count - 1
            If bxs.Contains(scol(x)) Then temp = scol(x)
        Next


    End Sub
End Class
