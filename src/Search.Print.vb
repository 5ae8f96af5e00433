' Converts cow tag names into sortable digit strings, lets the user choose a view font, left
' margin and column spacing, and prints or previews the lines of Veiwfoundtxbx as side-by-side
' columns. It also exports chosen columns to a .csv file and fills CalvePhotolst with calving
' lists. The methods share form-level fields rather than parameters: cowname, toprintline,
' RTBlines, x, page, count, pgcount, pgcw, sfont, scolor, lfmargin, clmspc, temp and file1. For
' printing, a button copies the text box lines into toprintline and resets the counters.
' PrintDocument1 then raises BeginPrint and one PrintPage per page, and x carries the next
' unprinted line from one page to the next.
Imports System.Drawing.Printing
Imports System.Media.SoundPlayer 'For Playing Sounds
Imports System.IO                'Necessary to creat .csv files


Partial Public Class Search
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Rewrites the shared cowname in place; callers read the result from cowname. All-numeric
    ''' names are zero-padded to six digits, some digits in short mixed names get a leading zero,
    ''' and each character then becomes its three-digit code.
    ''' </summary>
    Private Sub setcowtagvalue()
        'Create a number that will sort the cow by letter as well as number
        '90 is value of Z--89 Y--88 X..... Place A--Z characters after six digit number

        Dim ascnum As Integer
        Dim name As String
        Dim eltname As String
        Dim length As Integer
        Dim count As Integer
        Dim lgth As Integer
        Dim ltr As Boolean
        Dim numnameZ As Integer

        Try

            lgth = Len(cowname)
            eltname = ""
            name = cowname
            eltname = ""
            ascnum = 0
            numnameZ = 0

            ' A name starting with "{" becomes "0" and is returned without any padding or
            ' encoding.
            If Mid(name, 1, 1) = "{" Then
                cowname = "0"
                Return

            End If


            'Search fro different cases and set them to the last six digits of cow name

            If cowname.Contains("*") Then

                ' Trailing asterisks are removed, and name and lgth are refreshed so the padding
                ' below works on the trimmed text.
                cowname = cowname.TrimEnd("*")
                name = cowname
                lgth = Len(cowname)

            End If
            For z = 1 To lgth


                ' Numeric names are padded to six characters with leading zeros, so "123" becomes
                ' "000123". Repeating the inner loop on later passes of z adds nothing once the
                ' length reaches six.
                If IsNumeric(cowname.Trim) Then
                    count = 1
                    Do
                        If Len(name) < 6 Then
                            name = name.Insert(0, "0")
                        End If

                        cowname = name
                        count = count + 1
                    Loop Until count > 6

                Else

                    ' In mixed names under six characters, a "0" goes before a character coded
                    ' below 64 when the next character is coded 64 or more, or when it is the last
                    ' character. numnameZ shifts later lookups past each inserted zero. Example:
                    ' "5A" becomes "05A", and "A5" becomes "A05".
                    If Asc(Mid(cowname, numnameZ + z, 1)) < 64 And Len(cowname) < 6 Then

                        If Len(cowname) < 6 And Len(cowname) >= (numnameZ + z + 1) Then

                            If Asc(Mid(cowname, numnameZ + z + 1, 1)) >= 64 Then

                                cowname = cowname.Insert(numnameZ + z - 1, "0")
                                numnameZ = numnameZ + 1

                            End If
                        Else
                            cowname = cowname.Insert(numnameZ + z - 1, "0")
                        End If
                    End If
                End If

            Next

            ' The length is read again because padding may have lengthened cowname since lgth was
            ' taken.
            length = Len(cowname)
            'Search for Numbers and letters to determine sort order


            ltr = False

            For z = 1 To length

                ' Each character becomes its three-digit decimal code, and the first one above 64
                ' gets 100 added. For example, "123456A" gives "049050051052053054165".
                ascnum = Asc(Mid(cowname, z, 1))
                If ascnum > 64 And ltr = False Then
                    ascnum = ascnum + 100
                    ltr = True
                End If
                eltname = eltname & ascnum.ToString("000")
            Next

            ' Example: "05A" is encoded as "048053165", because only the first character coded
            ' above 64 is raised by 100.
            cowname = eltname

        Catch ex As Exception
            MessageBox.Show("An Error has occured while sorting Cow Names ---Please Inform Developer" & ex.Message)
        End Try


    End Sub
#Region "Veiw and Font --Help ..."

    ''' <summary>
    ''' The dialog result is stored in scolor, sfont and fontnum only on OK. Settings and the text
    ''' box are written either way, so Cancel re-saves the current values. PrintPage later uses
    ''' sfont for line heights and column widths.
    ''' </summary>
    Private Sub setfont()
        'Sets Font of Text box

        If FontDialog1.ShowDialog() = DialogResult.OK Then
            scolor = FontDialog1.Color
            sfont = FontDialog1.Font
            fontnum = sfont.Size
        End If

        My.Settings.userfont = sfont
        My.Settings.fontcolor = scolor
        My.Settings.Fontsize = fontnum
        My.Settings.Save()

        Veiwfoundtxbx.Font = sfont
        Veiwfoundtxbx.ForeColor = scolor
        My.Settings.Fontsize = fontnum
        My.Settings.Save()

        ' The button caption shows the size so the user can see the current print font size.
        fontbtn.Text = "Font Size " & fontnum

    End Sub



    ''' <summary>
    ''' margncounter edits either lfmargin or clmspc. margncounter_ValueChanged picks the target by
    ''' checking whether marginlbl reads "Set Left".
    ''' </summary>
    Private Sub marginlbl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles marginlbl.Click
        margncounter.Visible = True
        margncounter.Minimum = 0
        marginlbl.Text = "Set Left" & vbCrLf & " Margin"
        margncounter.Value = lfmargin
        margncounter.Increment = 10
    End Sub

    Private Sub marginlbl_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles marginlbl.DoubleClick
        ' The label is switched to column mode before Value is set, so the resulting ValueChanged
        ' writes to clmspc. Minimum drops to -10 so that columns can be drawn closer together.
        ' Visible is not changed here.
        marginlbl.Text = "Set column" & vbCrLf & "spacing"
        margncounter.Minimum = -10
        margncounter.Value = clmspc
        margncounter.Increment = 10
    End Sub

    ''' <summary>
    ''' Hiding the counter also puts the label back into left-margin mode, so the next value change
    ''' goes to lfmargin again.
    ''' </summary>
    Private Sub VeiwPrintGrbx_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VeiwPrintGrbx.Click
        margncounter.Visible = False
        marginlbl.Text = "Set Left" & vbCrLf & " Margin"
    End Sub

    ''' <summary>
    ''' Leaving the counter ends editing the same way, by hiding it and restoring left-margin mode.
    ''' </summary>
    Private Sub margncounter_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles margncounter.Leave
        margncounter.Visible = False
        marginlbl.Text = "Set Left" & vbCrLf & " Margin"

    End Sub


    ''' <summary>
    ''' A double click inside the counter closes it the same way as leaving it.
    ''' </summary>
    Private Sub margncounter_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles margncounter.MouseDoubleClick
        margncounter.Visible = False
        marginlbl.Text = "Set Left" & vbCrLf & " Margin"
    End Sub

    ''' <summary>
    ''' Values are whole hundredths of an inch once used as print offsets in PrintPage.
    ''' </summary>
    Private Sub margncounter_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles margncounter.ValueChanged
        If marginlbl.Text.Contains("Set Left") Then

            lfmargin = Convert.ToInt32(margncounter.Value)

        Else

            clmspc = Convert.ToInt32(margncounter.Value)

        End If

    End Sub
#Region "   Print Preview                   700"

    ''' <summary>
    ''' Asks for the owner's name only when none is saved, then stores it in settings and in
    ''' UserName.kd through saveusername, which writes temp.
    ''' </summary>
    Private Sub PrintPreveiwbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPreveiwbtn.Click
        Dim ex As Exception
        If My.Settings.custfname.ToString.Trim = "" Then
            temp = InputBox("Please enter the name you would like to show on printed sheets", "Owner's name")
            My.Settings.custfname = temp
            My.Settings.Save()
            saveusername()
            header = My.Settings.custfname.ToString & "'s  Herd Books"
        End If

        ' The paging state is reset and the text box lines are copied into toprintline, because
        ' PrintPage reads only toprintline and RTBlines, not the text box.
        page = 1
        max = 1
        printwhat = "Veiw"
        x = 0
        pgcount = 0
        RTBlines = Veiwfoundtxbx.Lines.Length

        Try
            For x = 0 To RTBlines - 1
                linelng = Len(Veiwfoundtxbx.Lines(x))
                ' The first line is left out of max.
                If linelng > max And x > 0 Then max = linelng
                toprintline(x) = Veiwfoundtxbx.Lines(x)
            Next
            ' pgcw entries 0 to 100 are cleared so that widths from an earlier job do not carry
            ' over.
            For x = 0 To 100
                pgcw(x) = 0
            Next
            x = 0
        Catch ex
            MessageBox.Show("error counting lines to print...inform jordan" & ex.Message)
        End Try

        ' ShowDialog renders the preview by running PrintDocument1, which raises resetprintpaging
        ' and then PrintPage for each page. The counters are reset again afterwards so that a
        ' later Print starts clean.
        PrintPreviewDialog1.ShowDialog()

        page = 1
        max = 1

        x = 0

    End Sub

    ''' <summary>
    ''' Writes temp, not the setting, using Write, which puts the string in quotes. getusername
    ''' reads it back with Input, which removes them. FileClose with no arguments closes every file
    ''' opened with FileOpen.
    ''' </summary>
    Private Sub saveusername()

        filenum = FreeFile()
        FileOpen(filenum, Custdir & "\HerdFiles\UserName.kd", OpenMode.Output)
        Write(filenum, temp)
        FileClose()
        playclick()

    End Sub

    ''' <summary>
    ''' Restores a saved owner name into settings only when the file exists, trimming any
    ''' surrounding spaces.
    ''' </summary>
    Private Sub getusername()

        If My.Computer.FileSystem.FileExists(Custdir & "\HerdFiles\UserName.kd") Then
            filenum = FreeFile()
            FileOpen(filenum, Custdir & "\HerdFiles\UserName.kd", OpenMode.Input)
            Input(filenum, temp)
            FileClose()
            My.Settings.custfname = temp.Trim
            My.Settings.Save()
        End If
    End Sub

    Private Sub PrintPreviewDialog1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPreviewDialog1.Load
        ' The preview window is scaled by the form's ratio field.
        PrintPreviewDialog1.Width = 550 * ratio
        PrintPreviewDialog1.Height = 600 * ratio
    End Sub

    Private Sub resetprintpaging(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        page = 1
        max = 1
        x = 0
        pgcount = 0
        count = 0
    End Sub

    ''' <summary>
    ''' Estimates a column's printed width from the longest line in rows first through first+rows-1,
    ''' clipped to the last text line. Example: a longest line of 20 characters at 10 points regular
    ''' gives CInt(158) = 158, plus clmspc. An empty range counts as one character.
    ''' </summary>
    Private Function estcolwidth(ByVal first As Integer, ByVal rows As Integer) As Integer
        Dim longest As Integer = 1
        For i As Integer = first To Math.Min(first + rows - 1, RTBlines - 1)
            If Len(toprintline(i)) > longest Then longest = Len(toprintline(i))
        Next
        If sfont.Bold = True Then
            Return CInt(longest * sfont.SizeInPoints * 0.85) + clmspc
        End If
        Return CInt(longest * sfont.SizeInPoints * 0.79) + clmspc
    End Function

    Private Sub Pagesetupbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pagesetupbtn.Click
        PrintDialog1.ShowDialog()

    End Sub

    Private Sub Printbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Printbtn.Click
        ' PaperSize.Height is in hundredths of an inch, so 1100 means 11 inches. A result of 2 is
        ' DialogResult.Cancel.
        If PrintDocument1.DefaultPageSettings.PaperSize.Height <> 1100 Then

            tempnum = MessageBox.Show("Your printer has the paper length set at " & PrintDocument1.DefaultPageSettings.PaperSize.Height & " if your paper is only 11 inches(Letter size)the bottom lines will not be printed--Continue?", "Paper size check", MessageBoxButtons.OKCancel)


            If tempnum = 2 Then
                Return
            End If


        End If

        If My.Settings.custfname.ToString.Trim = "" Then
            temp = InputBox("Please enter the name you would like to show on printed sheets", "Owner's name")
            My.Settings.custfname = temp
            My.Settings.Save()
            saveusername()
            header = My.Settings.custfname.ToString & "'s  Herd Books"
        End If

        page = 1
        max = 1
        printwhat = "Veiw"
        x = 0
        pgcount = 0
        ' The setup is the same as for the preview, because PrintPage depends on toprintline,
        ' RTBlines, x and the cleared pgcw.
        RTBlines = Veiwfoundtxbx.Lines.Length


        For x = 0 To RTBlines - 1
            linelng = Len(Veiwfoundtxbx.Lines(x))
            If linelng > max And x > 0 Then max = linelng
            toprintline(x) = Veiwfoundtxbx.Lines(x)
        Next

        For x = 0 To 100
            pgcw(x) = 0
        Next

        x = 0
        ' StandardPrintController prints without showing a progress dialog, and Print returns only
        ' after every PrintPage call has finished.
        PrintDocument1.PrintController = New StandardPrintController()
        PrintDocument1.Print()
        page = 1
        max = 1

        x = 0

    End Sub

    ''' <summary>
    ''' Draws one page per call. Columns are placed left to right from line x, holding prntpglns
    ''' rows on page 1 or maxln rows on later pages, until the next column would pass prntcols. x,
    ''' page, count and pgcount stay in form fields between calls.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        Dim ycor As Integer
        Dim partl As Font

        Dim maxln As Integer
        Dim partfp As Font

        Dim lgth As Integer
        Dim prntpglns As Integer

        Dim Pagedatefnt As Font
        Dim cstm As Integer
        Dim scolbr As SolidBrush
        Dim sfmt As StringFormat
        Dim lfheader As Integer

        Dim pgheight As Integer
        Dim pgwidth As Integer
        Dim prntlines As Integer
        Dim prntcols As Integer
        Dim tmpht As Integer


        Try

            ' The brush, format and fonts are made for each page and disposed in Finally. sfont is
            ' shared with the view and is not disposed.
            scolbr = New SolidBrush(scolor)
            sfmt = New StringFormat

            Pagedatefnt = New System.Drawing.Font("Microsoft Sans Serif", 10)
            partl = New Font("Microsoft Sans Serif", fontnum) 'For User Selected
            partfp = New Font("Microsoft Sans Serif", 16, FontStyle.Bold) '   Used For Veiw
            Dim more As Boolean = False

            With PrintDocument1.DefaultPageSettings
                pgheight = .PaperSize.Height
                pgwidth = .PaperSize.Width
            End With

            lfheader = lfmargin
            cstm = 2
            ycor = 100


            ' All sizes are in hundredths of an inch. In landscape, width and height swap so that
            ' column and line limits follow the rotated page.
            prntlines = pgheight - ycor - sfont.Height

            prntcols = pgwidth - lfheader - cstm

            If PrintDocument1.DefaultPageSettings.Landscape Then
                tmpht = pgwidth
                prntlines = pgwidth - ycor - sfont.Height
                prntcols = pgheight - lfheader - cstm
                pgwidth = pgheight
                pgheight = tmpht

            End If

            lgth = Len(header)
            ' The header is centred by assuming 16 units per character. Example: a width of 850, a
            ' 20-character header and a zero margin give 425 - 160 = 265.
            HdxPos = pgwidth / 2 - lgth * 16 / 2 + lfheader

            ' Rows per column are counted from the font's line height, with page 1 reserving 70
            ' more units for its header. Example: a height of 1100 with both font heights at 15
            ' gives maxln CInt(68.33) - 2 = 66 and prntpglns CInt(63.67) - 2 = 62.
            maxln = CInt((pgheight - (60 + sfont.Height)) / sfont.GetHeight(e.Graphics)) - 2
            prntpglns = CInt((pgheight - (130 + sfont.Height)) / sfont.GetHeight(e.Graphics)) - 2
            count = 0


            'draws the page number on the left side of page (ln1)
            e.Graphics.DrawString(page, partl, scolbr, 2, 10, sfmt)

            If page = 1 Then


                e.Graphics.DrawImage(My.Resources.calf_copy, 25, 5, 35, 35)


                e.Graphics.DrawString(Date.Today.ToLongDateString, Pagedatefnt, scolbr, HdxPos, 1, sfmt)

                e.Graphics.DrawString(header, partfp, scolbr, HdxPos, 30, sfmt)

                e.Graphics.DrawString(Ptheader, Pagedatefnt, Brushes.IndianRed, lfheader + 30, 60, sfmt)
                e.Graphics.DrawString(Plstheader, Pagedatefnt, Brushes.IndianRed, lfheader + 30, 75, sfmt)


                ' The page 1 body starts below the header plus Pstlines extra lines of the date
                ' font. Later pages start at 60.
                ycor = 130 + (Pstlines * Pagedatefnt.Height)

            Else
                ycor = 60
            End If

            ' Test Column width because platform differences on printed font and veiw font width

            pg = 1
            lp = 0
            zz = 0
            totwdth = 0

            ' This pass splits all lines into blocks of prntpglns+1 rows and counts them in pg.
            ' The final test uses pg as an upper bound for page; the widths it stores are
            ' overwritten by the loop below.
            Do Until zz > RTBlines - 1

                lp = zz
                max = 1
                linelng = 0
                For zz = lp To lp + prntpglns
                    If toprintline(zz) <> "" Then
                        linelng = Len(toprintline(zz))
                    Else
                        linelng = 0
                    End If
                    If linelng > max Then max = linelng
                Next

                pgcw(pg) = CInt(max * sfont.SizeInPoints * 0.79) + clmspc
                If sfont.Bold = True Then
                    pgcw(pg) = max * sfont.SizeInPoints * 0.85 + clmspc
                End If
                totwdth = totwdth + pgcw(pg)
                pg = pg + 1

            Loop
            collwdth = 0
            totwdth = 0
            ' pgcount keeps rising across pages, so each column gets its own pgcw slot. Each width
            ' is measured from the rows starting at the current x.
            Do

                pgcount = pgcount + 1
                pgcw(pgcount) = estcolwidth(x, If(page = 1, prntpglns, maxln))
                collwdth = pgcw(pgcount)

                'compares each columns total pdth and adds them to find page width based on pages used to print

                If totwdth + pgcw(pgcount) <= prntcols Or totwdth = 0 Then

                    totwdth = totwdth + pgcw(pgcount)

                    If page = 1 Then

                        Do Until count >= prntpglns Or x > RTBlines - 1

                            yPos = ycor + count * sfont.Height

                            ' Subtracting collwdth from the running total gives this column's left
                            ' edge.
                            e.Graphics.DrawString(toprintline(x), sfont, scolbr, totwdth - collwdth + lfheader, yPos, sfmt)

                            count = count + 1
                            x = x + 1
                        Loop

                        tempnum = e.Graphics.DpiX

                    Else
                        Do Until count >= maxln Or x > RTBlines - 1
                            yPos = ycor + count * sfont.Height
                            e.Graphics.DrawString(toprintline(x), sfont, scolbr, totwdth - collwdth + lfheader, yPos, sfmt)
                            count = count + 1
                            x = x + 1
                        Loop

                    End If

                    count = 0

                    ' One blank line at the top of the next column is skipped, so a column does
                    ' not start with an empty row.
                    If toprintline(x) = "" Then
                        x = x + 1
                    End If

                End If

                ' Looking ahead to the next column's width decides whether another column fits. If
                ' it does not, more ends the page.
                pgcw(pgcount + 1) = estcolwidth(x, If(page = 1, prntpglns, maxln))
                If totwdth + pgcw(pgcount + 1) > prntcols Then
                    more = True
                End If

                If x > RTBlines Then
                    Exit Do
                End If

            Loop While more = False

            ' Another page is requested while unprinted lines remain and page has not passed the
            ' block count pg.
            If x < RTBlines And page <= pg Then
                e.HasMorePages = True
                page = page + 1
                count = 0

            Else

                e.HasMorePages = False

            End If

        Catch ex As Exception
            MessageBox.Show("A Printing error has occured please close search and try again, & please inform Jordan --" & ex.Message)
        Finally
            If scolbr IsNot Nothing Then scolbr.Dispose()
            If sfmt IsNot Nothing Then sfmt.Dispose()
            If Pagedatefnt IsNot Nothing Then Pagedatefnt.Dispose()
            If partl IsNot Nothing Then partl.Dispose()
            If partfp IsNot Nothing Then partfp.Dispose()
        End Try

    End Sub

#End Region




    ''' <summary>
    ''' The help label is brought to the front so the other controls do not cover it.
    ''' </summary>
    Private Sub helpbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpbtn.Click
        Searchhlplbl.Visible = True
        Searchhlplbl.BringToFront()
    End Sub
#End Region


    ''' <summary>
    ''' Suggests a name made from custfname, the year and the month. InputBox returns an empty
    ''' string on Cancel, which stops the export.
    ''' </summary>
    Private Sub Createcsvfilebtn_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Createcsvfilebtn.Click
        'Saves text in commission box to a .csv file

        ' Create and Set File Directories to read and Sort data

        Dim scly As String 'Year Calve was last seen by rancher
        Dim lr As String
        Dim SaveFileDialog1 As SaveFileDialog
        scly = My.Settings.custlname
        lr = DateTime.Now.Year
        temp1 = My.Settings.custfname & "_" & lr & "_" & DateTime.Now.Month

        temp = InputBox("You may edit the name for your file--click Cancel to not save a file", "file name", temp1)

        If temp = "" Then
            Return
        Else
            MessageBox.Show("Your file name is [ " & temp & " ]  When you select where to place this file--Click on Folder only--Do not allow a file within the folder to be selected")
            SaveFileDialog1 = New SaveFileDialog()

            SaveFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            SaveFileDialog1.Filter = "Files (*.csv)|*.csv|All Files (*.*)|*.*"
            SaveFileDialog1.FileName = temp

            If SaveFileDialog1.ShowDialog(Me) = DialogResult.OK Then

                file1 = SaveFileDialog1.FileName()

            Else
                Return
            End If


            ' If the user declines to replace an existing file (result 2 is Cancel), file1 becomes
            ' custlname_year_month_day.csv in the same folder.
            If My.Computer.FileSystem.FileExists(file1) Then
                temp = My.Computer.FileSystem.GetDirectoryInfo(file1).Parent.FullName

                tempnum = MessageBox.Show(file1 & " already exits--Replace it?", "File Exists", MessageBoxButtons.OKCancel, MessageBoxIcon.Error)

                If tempnum = 2 Then
                    MessageBox.Show("Will save file as " & scly & "_" & Today.Year & "_" & Today.Month & "_" & Today.Day)

                    file1 = temp & "\" & scly & "_" & Today.Year & "_" & Today.Month & "_" & Today.Day & ".csv"
                End If

            End If
            If file1 = "" Then

                Return

            End If


            ' createcsvfile writes to file1, so file1 must be set before this call.
            createcsvfile()
            playclick()

        End If

    End Sub

    ''' <summary>
    ''' Column names come from Toprintlst items: "Cow _" items first, then "Calf _" items, with the
    ''' prefix removed and a comma after each, so "Cow _Tag" becomes "Tag,". The file holds three
    ''' lines: the header, the csvcow and/or csvcalf data, and csvfooter.
    ''' </summary>
    Private Sub createcsvfile()


        Dim h As String 'holds the line to write
        Dim calfcolumns As String
        Dim cowcolumns As String

        h = ""
        calfcolumns = ""

        cowcolumns = ""
        csvheader = ""

        Try

            For y = 0 To Toprintlst.Items.Count - 1

                temp = Toprintlst.Items.Item(y).ToString

                temp1 = Mid(temp, 1, 5)

                If Mid(temp, 1, 5) = "Cow _" Then

                    temp = Mid(temp, 6, Len(temp))
                    csvheader = csvheader & temp & ","
                    ' Cow column names collect in cowcolumns and calf names in calfcolumns. When
                    ' calf data is included, the header is rebuilt with the cow names first.
                    cowcolumns = cowcolumns & temp & ","
                End If

            Next

            For y = 0 To Toprintlst.Items.Count - 1

                temp = Toprintlst.Items.Item(y).ToString

                temp1 = Mid(temp, 1, 6)

                If Mid(temp, 1, 6) = "Calf _" Then

                    temp = Mid(temp, 7, Len(temp))
                    csvheader = csvheader & temp & ","
                    calfcolumns = calfcolumns & temp & ","
                End If

            Next

            ' When findcow and findcalf are both true, the cow data comes first and the calf data
            ' follows. When findcalf is false, the header keeps any calf names taken from the
            ' list.
            If findcow Then
                h = csvcow
            End If

            If findcalf Then

                csvheader = cowcolumns & calfcolumns

                h = h & csvcalf

            End If

            filenum = FreeFile()
            FileOpen(filenum, file1, OpenMode.Output)
            PrintLine(filenum, csvheader)
            PrintLine(filenum, h)
            PrintLine(filenum, csvfooter)
            FileClose()

            MessageBox.Show(file1 & " is saved")

        Catch ex As Exception
            ' If the error happened after FileOpen, FileClose releases the file so the next export
            ' can open it again.
            FileClose()
            MessageBox.Show("Sorry, an error has occured creating your .csv file--Please inform Jordan- " & ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' The sound plays in WaitToComplete mode, so the caller waits until the click has finished.
    ''' </summary>
    Private Sub playclick()
        Dim player As New System.Media.SoundPlayer
        player.Stream = My.Resources.staple_02
        My.Computer.Audio.Play(player.Stream, AudioPlayMode.WaitToComplete)

    End Sub


    'Calving Information Buttons*********************************8*

    Private Sub tocalvebtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tocalvebtn.Click
        ' Lists Tocalv entries 1 through tcv. The column width grows to (characters + 1) × font
        ' size, with a minimum of 70; 8 characters at 8.25 points gives 74.25, which is stored as
        ' 74.
        Dim cl As Integer
        Dim fntsize As Single

        cl = 70
        fntsize = CalvePhotolst.Font.Size
        CalvePhotolst.SetBounds(350, 50, 360, 320)
        CalvePhotolst.Items.Clear()

        For x = 1 To tcv

            tempnum = Len(Tocalv(x))
            If cl < tempnum * fntsize + fntsize Then cl = tempnum * fntsize + fntsize
            CalvePhotolst.Items.Add(Tocalv(x))

        Next

        sort_cowscalved_notcalved()

        CalvePhotolst.Visible = True
        CalvePhotolst.BringToFront()
        CalvePhotolst.ColumnWidth = cl

        ' "None" is added only after the list has been filled and sorted, so it appears on its own
        ' when tcv is 0.
        If tcv = 0 Then CalvePhotolst.Items.Add("None")

        CalvPhotcountlbl.Text = tcv & " head"
        prntcpbtn.Enabled = True
        ' Ptheader is the red subheader drawn on page 1 by PrintPage.
        Ptheader = "To Calve"

    End Sub

    Private Sub hvcalvdbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hvcalvdbtn.Click


        ' Lists Hvcalv entries 1 through hcv, using the same width rule as tocalvebtn_Click.
        Dim cl As Integer
        Dim fntsize As Single

        cl = 70
        fntsize = CalvePhotolst.Font.Size
        CalvePhotolst.SetBounds(350, 50, 360, 320)
        CalvePhotolst.Items.Clear()

        For x = 1 To hcv

            tempnum = Len(Hvcalv(x))
            If cl < tempnum * fntsize + fntsize Then cl = tempnum * fntsize + fntsize
            CalvePhotolst.Items.Add(Hvcalv(x))

        Next

        sort_cowscalved_notcalved()

        CalvePhotolst.Visible = True
        CalvePhotolst.BringToFront()
        CalvePhotolst.ColumnWidth = cl

        If hcv = 0 Then CalvePhotolst.Items.Add("None")

        CalvPhotcountlbl.Text = hcv & " head"
        prntcpbtn.Enabled = True
        ' This label appears as the page 1 subheader when the list is printed.
        Ptheader = "Have Calved"


    End Sub

    Private Sub nophtobtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nophtobtn.Click

        ' Lists Nophoto entries 1 through hpc with a minimum width of 50. The list is shown before
        ' it is filled.
        Dim cl As Integer
        Dim fntsize As Single

        cl = 50
        fntsize = CalvePhotolst.Font.Size
        CalvePhotolst.SetBounds(350, 50, 360, 320)
        CalvePhotolst.Items.Clear()
        CalvePhotolst.Visible = True
        CalvePhotolst.BringToFront()

        For x = 1 To hpc

            tempnum = Len(Nophoto(x))
            If cl < tempnum * fntsize + fntsize Then cl = tempnum * fntsize + fntsize
            CalvePhotolst.Items.Add(Nophoto(x))

        Next

        sort_cowscalved_notcalved()

        CalvePhotolst.ColumnWidth = cl

        If hpc = 0 Then CalvePhotolst.Items.Add("None")

        CalvPhotcountlbl.Text = hpc & " head"
        prntcpbtn.Enabled = True

        ' This label becomes the page 1 subheader for a printed no-photo list.
        Ptheader = "No Photo"

    End Sub
End Class
