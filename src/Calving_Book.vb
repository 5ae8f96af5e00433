Imports System.Drawing.Printing

''' <summary>
''' Tools > Make a Calving Book: one printed page for each active cow of the herd (her record, her
''' calves, and blank lines to write this year's calving on), shown in the print preview or printed.
''' </summary>
Public Class Calving_Book
    Private Custdir, temp, Cowname, cull As String
    Private cw(), cf() As Integer
    Private cwdir(4), cow(26), calf(13, 24) As String
    Private dirfilenum, cowfilenum, calffilenum, tg, x, y, cl, count, page As Integer
    Private line As Long
    Private out As String
    ''' <summary>The text of each page of the book, one page an active cow.</summary>
    Private book As New List(Of String)

    Private Sub Calving_Book_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CenterToParent()
        Try
            Custdir = Mainpage.Custdir
        Catch ex As Exception
            Custdir = My.Settings.UserDir & "\" & My.Settings.Herdone
        End Try
        ' The record widths that Dir forms the files with.
        cf = {0, 4, 15, 8, 12, 25, 15, 7, 6, 12, 16, 50, 100, 10, 10, 10, 5, 5, 4, 120, 4, 4, 4, 8, 20}
        cw = {0, 15, 4, 12, 25, 15, 7, 6, 12, 16, 50, 100, 10, 10, 5, 10, 10, 15, 10, 10, 10, 6, 120, 4, 10, 15, 15}
        makebook()
    End Sub

    ''' <summary>Reads the herd's active cows, as the main page lists them, into book.</summary>
    Private Sub makebook()
        book.Clear()
        If Not My.Computer.FileSystem.FileExists(Custdir & "\HerdFiles\HBcowdir.kd") Then
            MessageBox.Show("Cannot find files--either files not created yet or Directory not Set--See Tools to Create or Find your Herd")
            Countlbl.Text = "No herd files"
            Exit Sub
        End If
        Try
            dirfilenum = FreeFile()
            FileOpen(dirfilenum, Custdir & "\HerdFiles\HBcowdir.kd", OpenMode.Binary)
            cowfilenum = FreeFile()
            FileOpen(cowfilenum, Custdir & "\HerdFiles\HBCows.kd", OpenMode.Binary)
            calffilenum = FreeFile()
            FileOpen(calffilenum, Custdir & "\HerdFiles\HBcalffile.kd", OpenMode.Binary)
            For tg = 0 To My.Settings.Herdsize
                getcowdir()
                If out = "none" Then Exit For
                If cull.ToUpper = "ACTIVE" And Cowname <> "*GONE" Then
                    getcowrecord()
                    getcalfrecord()
                    book.Add(cowpage())
                End If
            Next
            FileClose(dirfilenum, cowfilenum, calffilenum)
        Catch ex As Exception
            MessageBox.Show("Can't Load Cow's file " & ex.Message)
            FileClose()
        End Try
        Countlbl.Text = book.Count & " active cows, a page each"
    End Sub

    Private Sub getcowdir()
        out = "no"
        count = 0
        For x = 1 To 4
            ' Directory records are 64 bytes: four 16-character fields (name, record number, photo,
            ' status). A "#" name marks the end of the used records.
            line = tg * 64 + count + 1
            temp = New String(" ", 16)
            FileGet(dirfilenum, temp, line)
            cwdir(x) = temp.Trim
            If x = 1 And cwdir(1) = "#" Then out = "none" : Exit Sub
            count = count + 16
        Next
        Cowname = cwdir(1)
        cull = cwdir(4)
    End Sub

    Private Sub getcowrecord()
        count = 0
        For x = 1 To 26
            ' Each cow record is 522 bytes, its 26 fields back to back at the cw widths.
            line = tg * 522 + count + 1
            temp = New String(" ", cw(x))
            FileGet(cowfilenum, temp, line)
            cow(x) = temp.Trim
            count = count + cw(x)
        Next
    End Sub

    Private Sub getcalfrecord()
        ' Each cow owns 14 calf slots of 510 bytes; an empty or "#" first field ends her calves.
        For y = 0 To 13
            count = 0
            For cl = 1 To 24
                line = (tg * 7140) + (y * 510) + (count + 1)
                temp = New String(" ", cf(cl))
                FileGet(calffilenum, temp, line)
                calf(y, cl) = temp.Trim
                count = count + cf(cl)
            Next
        Next
    End Sub

    ''' <summary>A cow's page: her record, her calves and the lines for this year's calving.</summary>
    Private Function cowpage() As String
        Dim pg As String
        pg = "Cow: " & cow(1) & "    Born: " & cow(3) & " " & cow(2) & "    Tattoo: " & cow(25) & "    CLIA: " & cow(9) & vbCrLf
        pg = pg & "Color: " & cow(4) & "    Sire: " & cow(13) & "    Dam: " & cow(17) & vbCrLf
        pg = pg & "Condition: " & cow(8) & "    Health: " & cow(10) & "    Disposition: " & cow(18) & "    Mothering: " & cow(15) & vbCrLf
        pg = pg & "Notes: " & cow(22) & vbCrLf & vbCrLf
        pg = pg & String.Format("{0,-6}{1,-16}{2,-8}{3,-14}{4,-12}{5}", "Year", "Calf", "Sex", "Day Born", "Sire", "Wean wt") & vbCrLf
        For y = 0 To 13
            If calf(y, 1) = "#" Or calf(y, 1) = "" Then Exit For
            pg = pg & String.Format("{0,-6}{1,-16}{2,-8}{3,-14}{4,-12}{5}", calf(y, 1), calf(y, 2), calf(y, 3), calf(y, 4), calf(y, 14), calf(y, 16)) & vbCrLf
        Next
        pg = pg & vbCrLf & "Calving " & Today.Year & vbCrLf & vbCrLf
        pg = pg & "Day Born: ____________   Calf tag: ____________   Sex: ______" & vbCrLf & vbCrLf
        pg = pg & "Eze: ________   Size: ________   Sire: ____________" & vbCrLf & vbCrLf
        pg = pg & "Notes: ____________________________________________________"
        Return pg
    End Function

    Private Sub Previewbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Previewbtn.Click
        If book.Count = 0 Then MessageBox.Show("There are no active cows to put in the book") : Exit Sub
        ' Under Mono the preview keeps its own print controller on the document and its pages from
        ' the last showing; handing it the document again makes a fresh preview.
        PrintPreviewDialog1.Document = PrintDocument1
        PrintPreviewDialog1.ShowDialog()
    End Sub

    Private Sub Printbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Printbtn.Click
        If book.Count = 0 Then MessageBox.Show("There are no active cows to put in the book") : Exit Sub
        ' The preview's controller would draw the pages on screen again; this one sends them to the printer.
        PrintDocument1.PrintController = New StandardPrintController()
        PrintDocument1.Print()
    End Sub

    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles PrintDocument1.BeginPrint
        page = 0
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim headfnt As New Font("Microsoft Sans Serif", 14, FontStyle.Bold)
        Dim pgfnt As New Font("Courier New", 10)
        Dim left As Integer = e.MarginBounds.Left
        Dim top As Integer = e.MarginBounds.Top
        e.Graphics.DrawString(My.Settings.custfname & "  Calving Book " & Today.Year, headfnt, Brushes.Black, left, top)
        e.Graphics.DrawString("Page " & (page + 1) & " of " & book.Count, pgfnt, Brushes.Black, left, top + 30)
        e.Graphics.DrawString(book(page), pgfnt, Brushes.Black, New RectangleF(left, top + 60, e.MarginBounds.Width, e.MarginBounds.Height - 60))
        page = page + 1
        e.HasMorePages = page < book.Count
    End Sub

    Private Sub exitbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitbtn.Click
        Close()
    End Sub

End Class
