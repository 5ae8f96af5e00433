' Adds a newly moved-in animal to a herd's fixed-width binary files, prints or previews the
' moved-in list, and gathers calves matching Yearborn into a sorted pick list. addnewcow drives
' getcowdir across each configured herd to reject a duplicate name. It then rescans the herd at
' damdir for a free slot and writes that slot through putcowdir, putcowrecord and puttree in turn.
' These routines share form fields instead of parameters: Custdir picks the herd folder, addcow
' switches getcowdir into add mode, and herdnumber, out and temp carry the slot and outcome back.
' Printing fills PtLine and max from Inlst and resets page and x, which PrintPage then advances
' across pages; loadcalves fills foundcalf and Sortlst before Sorttags builds selectfromlst.
Partial Public Class MoveIn
    Inherits System.Windows.Forms.Form

    Private Sub addnewcow()
        ' An empty name leaves everything untouched and shows no message.
        If Cowname = "" Then
        Else
            ' addcow = "yes" puts getcowdir into add mode, where a matching first field means a
            ' duplicate and any "#" field marks a free slot; it goes back to "no" only after a
            ' successful write.
            addcow = "yes"

            ct = 0
            temp = ""
            ' The search stops on a duplicate name or on a name starting with "#". Otherwise it moves
            ' to the next herd until ct passes herds. A setting containing "none" skips that herd.
            Do Until temp = "cowinherd"
                ' Herd one sits directly under UserDir, the others under its Herdbook folder.
                If ct = 0 Then Custdir = My.Settings.UserDir & "\" & My.Settings.Herdone
                If ct = 1 Then Custdir = My.Settings.UserDir & "\Herdbook\" & My.Settings.Herdtwo
                If ct = 2 Then Custdir = My.Settings.UserDir & "\Herdbook\" & My.Settings.Herdthree
                If ct = 3 Then Custdir = My.Settings.UserDir & "\Herdbook\" & My.Settings.Herdfour
                If Custdir.Contains("none") Then
                Else
                    getcowdir()
                End If
                ' getcowdir rejects a name starting with "#" with a message before reading
                ' anything, so the search ends here instead of repeating that for each herd.
                If out = "yes" And Mid(Cowname, 1, 1) = "#" Then Exit Do
                If temp <> "cowinherd" Then
                    ct = ct + 1

                    If ct > herds Then
                        Exit Do
                    End If
                End If

            Loop


            ' With no duplicate found, the herd at damdir is scanned again in add mode; that scan
            ' sets herdnumber and out = "here" when it finds a "#" slot.
            If temp <> "cowinherd" And Mid(Cowname, 1, 1) <> "#" Then
                Custdir = damdir
                getcowdir()
            End If
            If temp = "cowinherd" Then
                MessageBox.Show("You cannot have more than one cow named " & Cowname & " in any Herds--try again.")
                Custdir = damdir
            ElseIf herdnumber < 0 Then
                MessageBox.Show("Sorry Bad File number Error---must cancel adding cow")
            ElseIf out = "here" Then
                ' Only these cow entries and the three set below come from this form; the other
                ' entries of cow are not cleared here.
                cow(21) = Mtag
                cow(2) = Yearborn
                cow(1) = Cowname
                photo = "photo"
                cull = "active"
                ' Every tree entry starts as "#" and entry 9 holds the new animal's own name.
                For x = 1 To 24
                    tree(x) = "#"
                Next
                tree(9) = Cowname
                Custdir = damdir
                ' The selected Inlst line is comma-separated with fields padded by "_"; fields 1,
                ' 3, 6 and 9 are used, so it needs at least ten fields, and "AB12____" becomes
                ' "AB12".
                temp1 = Inlst.Items(selctd)
                Dim clf(9) As String
                clf = Split(temp1, ",")
                cow(9) = clf(1).Trim("_")
                cow(22) = clf(6).Trim("_") & " " & clf(3).Trim("_")
                cow(14) = clf(9).Trim("_")
                ' putcowrecord refuses to write unless cow(1) equals Cowname and herdnumber is not
                ' negative, both settled above; all three writes target the same slot in the
                ' damdir herd.
                putcowdir()
                putcowrecord()
                puttree()
                done = "yes"
                addcow = "no"


            End If

        End If

    End Sub
    ''' <summary>
    ''' Reads Custdir's directory file as 64-byte records of four 16-character fields and reports
    ''' through out: "here" for a free slot in add mode, "none" for the end marker, "yes" to stop,
    ''' or "no" if reading raised an error.
    ''' </summary>
    Sub getcowdir()
        If My.Computer.FileSystem.FileExists(Custdir & "\HerdFiles\HBcowdir.kd") = False Then
            MessageBox.Show("Cannot find files--either files not created yet or Directory not Set--See Tools to Create or Find your Herd")
            temp = "no files"
            out = "yes"
            Exit Sub
        End If
        getherdsz()

        ' -2 means no slot found; add mode replaces it with the index of the first record holding
        ' a "#" field.
        herdnumber = -2
        For x = 1 To 4
            cwdir(x) = ""
        Next
        out = "no"
        If Cowname = "" Or Cowname = Nothing Then
            MessageBox.Show("you must put cows name in textbox")
            out = "yes"
            Exit Sub
        End If
        temp = ""
        If Mid(Cowname, 1, 1) = "#" Then
            MessageBox.Show("can't use # to start tag number")
            out = "yes"
            Exit Sub
        End If
        Try
            ' Positions are 1-based: record tg, field x starts at tg * 64 + 16 * (x - 1) + 1, so
            ' tg = 3, x = 2 reads from byte 209.
            dirfilenum = FreeFile()
            FileOpen(dirfilenum, Custdir & "\HerdFiles\HBcowdir.kd", OpenMode.Binary)

            ' Records 0 through Herdsize are read, Herdsize + 1 in all.
            For tg = 0 To My.Settings.Herdsize
                count = 0
                For x = 1 To 4
                    line = tg * 64 + count + 1
                    temp = New String(" ", 16)
                    FileGet(dirfilenum, temp, line)
                    temp = temp.Trim
                    ' Only the first field holds the name, so duplicates are checked there alone;
                    ' FileClose with no argument closes every file opened through FileOpen.
                    If addcow = "yes" And x = 1 And temp = Cowname Then
                        temp = "cowinherd"
                        FileClose()
                        out = "yes"
                        Exit Sub

                    End If

                    ' A "#" in any of the four fields counts as an empty record.
                    If addcow = "yes" And temp = "#" Then
                        herdnumber = tg
                        out = "here"
                        FileClose()
                        Exit Sub

                    End If
                    ' Outside add mode a "#" ends the list, so the scan stops with out = "none".
                    If temp = "#" Then
                        out = "none"
                        FileClose()
                        Exit Sub

                    End If

                    cwdir(x) = (temp)
                    count = count + 16
                Next
            Next
            FileClose()

            ' Finding a slot exits early, so out is never "here" at this point and a full scan
            ' always ends with this message.
            If out <> "here" Then
                MessageBox.Show("All records full or YOU Have Not Created Them Yet--no room for " & Cowname)

                out = "yes"
            End If

        Catch ex As Exception
            FileClose()
            MessageBox.Show("Can't Load Cow's file " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Writes name, slot index, photo and cull into the slot's 64-byte record, each padded to 16
    ''' characters; a longer value makes the padding count negative, which raises and is reported by
    ''' the Catch.
    ''' </summary>
    Sub putcowdir()
        If herdnumber < 0 Then
            MessageBox.Show("Have no Filenumber for cow-can't Save")
            Exit Sub
        End If
        Try

            dirfilenum = FreeFile()
            FileOpen(dirfilenum, Custdir & "\HerdFiles\HBcowdir.kd", OpenMode.Binary)
            count = 0
            tg = herdnumber
            cwdir(1) = Cowname.Trim
            ' The slot number is stored as text, so each record carries its own index.
            cwdir(2) = herdnumber
            cwdir(3) = photo
            cwdir(4) = cull
            For x = 1 To 4
                temp = cwdir(x)
                temp = temp & New String(" ", 16 - Len(temp))
                line = tg * 64 + count + 1
                FilePut(dirfilenum, temp, line)
                count = count + 16
            Next

            FileClose()
        Catch ex As Exception
            MessageBox.Show("error while saving cow dir" & ex.Message)
            FileClose()
            Exit Sub
        End Try
    End Sub


    ''' <summary>
    ''' Writes 22 fields into a 522-byte record starting at tg * 522 + 1, each padded with spaces to
    ''' its width in cw.
    ''' </summary>
    Sub putcowrecord()
        Try
            If Cowname = "" Or Cowname <> cow(1) Or herdnumber < 0 Then
                MessageBox.Show("Have a bad Cowname or filenumber --Reload Cow")
                Exit Sub
            End If

            filenum = FreeFile()
            FileOpen(filenum, Custdir & "\HerdFiles\HBCows.kd", OpenMode.Binary)
            tg = herdnumber
            count = 0
            ' A cow(2) below 1950, including text that Val reads as 0, is replaced by the current
            ' year minus two.
            If Val(cow(2)) < 1950 Then cow(2) = Date.Now.Year - 2
            For x = 1 To 22
                line = tg * 522 + count + 1
                temp = cow(x) & New String(" ", cw(x) - Len(cow(x)))
                FilePut(filenum, temp, line)

                count = count + cw(x)
            Next
            FileClose()
        Catch ex As Exception
            MessageBox.Show("error while saving cow record" & ex.Message)
            FileClose()
            Exit Sub
        End Try


    End Sub
    ''' <summary>
    ''' Stores 24 tree entries of 16 characters, 384 bytes per animal; herdnumber 5 with t = 9
    ''' writes at 5 * 384 + 128 + 1 = 2049.
    ''' </summary>
    Sub puttree()

        If herdnumber < 0 Then
            MessageBox.Show("Have no Filenumber for cow-can't Save")
            Exit Sub
        End If
        Try
            treefilenum = FreeFile()
            FileOpen(treefilenum, Custdir & "\HerdFiles\Tree.kd", OpenMode.Binary)
            count = 0
            tg = herdnumber
            For t = 1 To 24
                ' Blank entries are stored as "#", the same empty marker addnewcow fills them
                ' with.
                If tree(t).Trim = "" Then tree(t) = "#"
                temp = tree(t) & New String(" ", 16 - Len(tree(t)))
                line = tg * 384 + count + 1
                FilePut(treefilenum, temp, line)
                count = count + 16
            Next
            FileClose()
        Catch ex As Exception
            MessageBox.Show("error while saving cow tree" & ex.Message)
            FileClose()
            Exit Sub
        End Try

    End Sub

    Private Sub Printbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Printbtn.Click
        If Inlst.Items.Count = 0 Then
            MessageBox.Show("Nothing to print your list is empty")
            Exit Sub
        End If
        ' The For x loop leaves x at RTBlines, so x is set back to 0 afterwards; PrintPage uses x
        ' as the next line to print and keeps it between pages.
        RTBlines = Inlst.Items.Count
        header = My.Settings.custfname & "'s Moved_IN  " & DateTime.Today.Year & "/" & DateTime.Today.Month & "/" & DateTime.Today.Day
        subheader = "Farm tag        RFID#      Sex   EventDate     Account#     Premises#              Bought From         Account#        Premisis#     Weight"
        For x = 0 To RTBlines - 1
            linelng = Len(Inlst.Items(x))
            If linelng > max Then max = linelng
            PtLine(x) = Inlst.Items(x).ToString

        Next x
        page = 1
        x = 0
        PrintDocument1.Print()

    End Sub

    ''' <summary>
    ''' Runs once per page; x, page and count persist between calls, so each page resumes where the
    ''' previous one stopped.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        Dim SB As New SolidBrush(scolor)
        Dim headerfont As New Font("Microsoft Sans Serif", 16, FontStyle.Bold)
        Dim HowMany As Integer
        Dim iHorzMargin, iVertMargin, iRightMargin, iBottomMargin, iPaperHeight, iPrintHeight, iPrintWidth As Integer
        With PrintDocument1.DefaultPageSettings
            iPrintHeight = .PaperSize.Height - .Margins.Top - .Margins.Bottom
            PrintAreaWidth = .PaperSize.Width - .Margins.Left - .Margins.Right
            iHorzMargin = .Margins.Left
            iVertMargin = .Margins.Top
            iRightMargin = .Margins.Right
            iBottomMargin = .Margins.Bottom
            iPaperHeight = .PaperSize.Height
            iPrintWidth = .PaperSize.Width
        End With
        ' Fixed margins replace the ones just read; only the paper size is kept.
        iHorzMargin = 40
        iRightMargin = 50
        iVertMargin = 75
        iBottomMargin = 30
        iPrintHeight = iPaperHeight - iVertMargin - iBottomMargin
        PrintAreaWidth = iPrintWidth - iHorzMargin - iRightMargin
        ' In landscape the usable height and width swap.
        If PrintDocument1.DefaultPageSettings.Landscape Then
            HowMany = iPrintHeight
            iPrintHeight = PrintAreaWidth
            PrintAreaWidth = HowMany

        End If
        Dim headerlng As Integer
        headerlng = Len(header)
        Dim headeroffset As Integer
        ' Centres the header assuming about 16 units per character: paper width 850 and a
        ' 30-character header give 425 - 240 + 40 = 225.
        headeroffset = iPrintWidth / 2 - headerlng * 16 / 2 + iHorzMargin

        Dim TextSize As Integer
        ' TextSize is the number of columns across the page; width 760, an 8.25 pt font and max 40
        ' give about 2.3, stored as 2, and LineSpacing becomes 380, each column's width.
        TextSize = PrintAreaWidth / Me.Font.SizeInPoints / max

        Dim LineSpacing As Integer
        LineSpacing = PrintAreaWidth / TextSize
        Dim linesPerPage As Integer

        linesPerPage = iPrintHeight / Me.Font.GetHeight(e.Graphics)
        count = 0
        e.Graphics.DrawString(page, Me.Font, SB, 2, 10, New StringFormat)


        ' Page 1 leaves room for header and subheader, so the body starts at 90 with two fewer
        ' lines; later pages start at 50 with three fewer.
        If page = 1 Then
            e.Graphics.DrawString(header, headerfont, SB, headeroffset, 30, New StringFormat)
            e.Graphics.DrawString(subheader, sfont, SB, iHorzMargin, 60, New StringFormat)
            iVertMargin = 90
            iPrintHeight = iPaperHeight - (iVertMargin + iBottomMargin)
            linesPerPage = CInt(iPrintHeight / Me.Font.Height) - 2
        Else
            iVertMargin = 50
            iPrintHeight = iPaperHeight - (iVertMargin + iBottomMargin)
            linesPerPage = CInt(iPrintHeight / Me.Font.Height) - 3
        End If

        ' Fills each column top to bottom before moving right, stopping when the list runs out; an
        ' empty PtLine entry after a column is skipped.
        For y = 1 To TextSize
            While count < linesPerPage And x <= RTBlines - 1
                Dim printposition As Integer
                printposition = iVertMargin + (count * Font.Height)
                e.Graphics.DrawString(PtLine(x), sfont, SB, LineSpacing * y - LineSpacing + iHorzMargin, printposition, New StringFormat)
                count = count + 1
                x = x + 1
            End While
            count = 0

            If PtLine(x) = "" Then x = x + 1
        Next y


        ' Another page is requested while unprinted lines remain, and page feeds the number drawn
        ' in the corner.
        If x < RTBlines Then
            e.HasMorePages = True
            page = page + 1
            count = 0
        Else
            e.HasMorePages = False

        End If
        SB.Dispose()
        headerfont.Dispose()

    End Sub



    Private Sub PrintPreviewDialog1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrintPreviewDialog1.Load
        PrintPreviewDialog1.Width = 750
        PrintPreviewDialog1.Height = 550
    End Sub

    ''' <summary>
    ''' Same setup as printing, except max is reset to 1 before measuring so the column count
    ''' reflects only the current list.
    ''' </summary>
    Private Sub preveiwbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles preveiwbtn.Click
        If Inlst.Items.Count = 0 Then
            MessageBox.Show("Nothing to print your list is empty")
            Exit Sub
        End If

        page = 1
        x = 0
        page = 1
        max = 1
        RTBlines = Inlst.Items.Count
        header = My.Settings.custfname & "'s Moved_IN  " & DateTime.Today.Year & "/" & DateTime.Today.Month & "/" & DateTime.Today.Day
        subheader = "Farm tag        RFID#      Sex   EventDate     Account#     Premises#              Bought From         Account#        Premisis#     Weight"
        For x = 0 To RTBlines - 1
            linelng = Len(Inlst.Items(x))
            If linelng > max Then max = linelng
            PtLine(x) = Inlst.Items(x).ToString

        Next x
        page = 1
        x = 0
        PrintPreviewDialog1.ShowDialog()
    End Sub

    ''' <summary>
    ''' The calf file gives each slot 7140 bytes, 14 calf records of 510 bytes with 10 fields of
    ''' widths cf; calves whose first field equals Yearborn and whose second is neither blank nor
    ''' "0" are collected, t counting them.
    ''' </summary>
    Private Sub loadcalves()
        Try
            calffilenum = FreeFile()
            Sortlst.Items.Clear()

            Sortlst.Items.Clear()
            FileOpen(calffilenum, Custdir & "\HerdFiles\HBcalffile.kd", OpenMode.Binary)
            For t = 0 To HDsize
                tempcalf(t) = ""
                For x = 0 To 4
                    foundcalf(t, x) = ""
                Next
            Next
            t = 0
            For tempnum = 0 To My.Settings.Herdsize

                For y = 0 To 13

                    For x = 0 To 24
                        calf(y, x) = ""
                    Next
                Next
                out = "no"
                ' Calf y, field x is read from startline + y * 510 + offset + 1, so slot 2, calf 3
                ' begins at byte 15811.
                startline = tempnum * 7140
                For y = 0 To 13
                    count = 0
                    check = 0
                    temp1 = "searching"
                    here = 0
                    puthere = 0

                    For x = 1 To 10
                        temp = New String(" ", cf(x))
                        line = startline + y * 510 + count + 1
                        FileGet(calffilenum, temp, line)
                        temp = temp.Trim()
                        If x = 2 Then calfname = temp
                        ' A "#" field ends this slot's calf list; later fields keep the blanks set
                        ' above, and the y loop stops once this calf is checked.
                        If temp = "#" Then
                            out = "yes"
                            Exit For
                        End If
                        ' puthere keeps the zero-based offset of the field equal to Yearborn,
                        ' saved later in foundcalf(t, 4).
                        If temp = Yearborn Then puthere = line - 1
                        count += cf(x)

                        calf(y, x) = temp

                    Next
                    If Val(Yearborn) = Val(calf(y, 1)) And calf(y, 2).Trim <> "" And calf(y, 2) <> "0" Then
                        check += 1


                    End If

                    If check >= 1 Then

                        tg = tempnum
                        calfname = calf(y, 2)
                        temp2 = New String(" ", 4 - Len(Str(t))) & Str(t)
                        ' A single-digit tag gets a leading zero, so "7" becomes "07", then spaces
                        ' up to the cf(2) width.
                        If Val(calf(y, 2)) > 0 And Len(calf(y, 2)) < 2 Then calf(y, 2) = "0" & calf(y, 2)

                        calf(y, 2) = calf(y, 2) & New String(" ", cf(2) - Len(calf(y, 2)))
                        check = 0
                        temp1 = "found"

                    End If
                    If temp1 = "found" Then


                        ' foundcalf columns: 1 is the first letter of field 3 plus the tag, the
                        ' text shown in Sortlst; 2 is field 10; 3 is that letter alone; 4 the
                        ' offset.
                        temp2 = Mid(calf(y, 3), 1, 1)

                        foundcalf(t, 1) = temp2 & " " & calf(y, 2)
                        foundcalf(t, 2) = calf(y, 10)
                        foundcalf(t, 3) = temp2
                        foundcalf(t, 4) = puthere
                        Sortlst.Items.Add(foundcalf(t, 1))
                        t = t + 1
                    End If
                    If out = "yes" Then Exit For
                Next


            Next tempnum
            FileClose()
        Catch ex As Exception
            MessageBox.Show("error loading calves --action aborted-- " & ex.Message)
            FileClose()
        End Try
        ' Also runs after a read error, working on whatever was collected.
        Sorttags()


    End Sub
    ''' <summary>
    ''' Setting Sorted re-sorts Sortlst's items as text; each sorted item is matched back to its
    ''' foundcalf row to build an underscore-padded line of tag, field 2 and letter for
    ''' selectfromlst.
    ''' </summary>
    Private Sub Sorttags()
        found = Sortlst.Items.Count - 1
        selectfromlst.Items.Clear()
        Sortlst.Sorted = True
        temp = ""
        ' foundcalf rows 0 to found were filled one per Sortlst item, so found bounds both loops.
        For t = 0 To found
            For x = 0 To found


                temp = Sortlst.Items(t)

                If CStr(Sortlst.Items(t)) = foundcalf(x, 1) Then
                    ctag = foundcalf(x, 1).Trim
                    ' itmlng gives each column's width, and "_" padding matches the Inlst lines
                    ' split in addnewcow.
                    ctag = ctag & New String("_", itmlng(1) - Len(ctag))
                    ccia = foundcalf(x, 2).Trim
                    ccia = ccia & New String("_", itmlng(2) - Len(ccia))
                    sex = foundcalf(x, 3).Trim
                    sex = sex & New String("_", itmlng(3) - Len(sex))
                    temp = ctag & ", " & ccia & ", " & sex
                    selectfromlst.Items.Add(temp)
                End If

            Next

        Next
        ' An empty result leaves selectfromlst hidden.
        If selectfromlst.Items.Count = 0 Then
            MessageBox.Show("No calves on file for " & yr & " with RFID#s")
            Exit Sub
        End If

        tempnum = 0
        selectfromlst.Visible = True



    End Sub

End Class
