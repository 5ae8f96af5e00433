' Edits a checked list of move-in rows, each holding ten comma-separated fields padded with
' underscores, writes them out as a CSV upload file, and lets a selected row be added to one of up
' to four herds. Clicking a column label sets colnum and the prompt. applyitembtn or applytoall
' then rewrites that field in the selected row or in every row, padded to itmlng(colnum).
' Selecting a row records it in selctd and lastselctd, which the edit, delete and add-to-herd
' handlers read instead of SelectedIndex. Choosing a herd sets Custdir, and getherdsz reads that
' herd's size file and can enlarge the saved herd size and the arrays built from it.
Partial Public Class MoveIn
    Inherits System.Windows.Forms.Form

    'Declares subroutine making a csv file
    Private Sub createcsvfile()
        ' Works in two passes. The first checks every row and stops before file1 is opened, so
        ' file1 keeps its old contents if any row fails. The second writes the header and then one
        ' line per row.
        Dim breeder As String
        Dim tag1, ccia As Long
        Try 'Error trap for file creation problem
            Documentheader() 'Calls header function
            Printtemp = ""
            tag1 = 0
            ' temp2 and the comma added after it mean six commas follow the last quoted value on
            ' every line.
            temp2 = ",,,,"
            For y = 0 To Inlst.Items.Count - 1 'Every row needs a numeric RFID before the file is replaced
                ' Long.TryParse fails on an empty field, on non-digits and on values beyond the
                ' Long range, so a row whose RFID is still all underscores stops the run here. A
                ' row with fewer than two fields throws instead and lands in the Catch.
                If Not Long.TryParse(Split(CStr(Inlst.Items(y)), ",")(1).Trim("_"), ccia) Then MessageBox.Show("Every animal needs a numeric RFID# before the upload file can be made") : Exit Sub
            Next
            filenum = FreeFile() ' Get unused file number.
            FileOpen(filenum, file1, OpenMode.Output) 'Open the file define it as 'output'
            PrintLine(filenum, header) 'Prints header to the file

            For y = 0 To Inlst.Items.Count - 1 'Loops until last item on the list
                ' Selecting each row is how Inlst.Text gets that row's text, but it also raises
                ' Inlst_SelectedIndexChanged for every row, updating selctd and lastselctd and
                ' showing Panel1 while addtoherd is yes; the last row stays selected afterwards.
                Inlst.SelectedIndex = y
                cwsplit = Split(Inlst.Text, ",")
                For x = 0 To cwsplit.Length - 1
                    ' Padding underscores are stripped from every field, so a field never filled
                    ' in is written as an empty quoted value.
                    cwsplit(x) = cwsplit(x).Trim("_")
                Next
                Dim action1 As String = "MOVEIN"
                ' The RFID field is converted to a number and written unquoted. Every row was
                ' checked to be numeric above, before the file was replaced.
                ccia = Convert.ToInt64(cwsplit(1))
                breeder = cwsplit(2) 'Sets Breeder = to array value
                Dim Cowtag1 As String = cwsplit(3) 'Cow ID set to Array value
                Dim Calftag1 As String = cwsplit(4) 'Calf ID set to array value
                Dim dob1 As String = cwsplit(5) 'Set DOB to array value
                Dim lactant1 As String = cwsplit(7) 'Remark or type
                Dim sex1 As String = cwsplit(8) 'sex value set to array value
                action1 = "MOVEIN"
                ' With fields 2 to 8 holding P, Q, R, S, T, U, V and RFID 124000000000001, the
                ' line is "MOVEIN","Q","R","S",124000000000001,,"C","U","V","P",,,,,, and fields
                ' 0, 6 and 9 are not written.
                temp1 = """" & action1 & """,""" & Cowtag1 & """,""" & Calftag1 & """,""" & dob1 & """," & ccia & ",,""" & "C" & """,""" & lactant1 & """,""" & sex1 & """,""" & breeder & """," & temp2 & ","
                PrintLine(filenum, temp1) 'Prints templine to file 
                ' Printtemp collects each written line, each preceded by a line break, and leaves
                ' out the header.
                Printtemp = Printtemp & vbCrLf & temp1

            Next
            ' FileClose with no argument closes every file opened through FileOpen, not just
            ' filenum.
            FileClose() 'CLose the file
            MessageBox.Show("Done")
        Catch ex As Exception 'Error Trap
            ' If a row fails partway, this releases file1 with the lines already written.
            FileClose()
            MessageBox.Show("Sorry, an error has occured creating your CLIA upload file--Please inform Pat-  " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Resets selctd to -1 after removing the row, the value NCaddbtn treats as no selection.
    ''' </summary>
    Private Sub deletelinebtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles deletelinebtn.Click
        If Inlst.SelectedIndex < 0 Then Exit Sub
        selctd = Inlst.SelectedIndex
        Inlst.Items.RemoveAt(selctd)
        selctd = -1
    End Sub

    ''' <summary>
    ''' Also runs for selections made in code by createcsvfile, applyitembtn, applytoall and
    ''' NCaddbtn, so each of those refreshes selctd, match1, lastselctd and the label.
    ''' </summary>
    Private Sub Inlst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Inlst.SelectedIndexChanged
        If Inlst.SelectedIndex < 0 Then Exit Sub
        selctd = Inlst.SelectedIndex
        match1 = Inlst.SelectedIndex
        temp1 = Inlst.Items(selctd)
        lastselctd = selctd
        Dim ulsplt(10) As String
        ' Split replaces the declared array with one sized to the row, so rows need at least three
        ' fields here.
        ulsplt = Split(temp1, ",")
        NCselectedlbl.Text = ulsplt(0) & " " & ulsplt(1) & " " & ulsplt(2)
        ' While the add-to-herd panel is in use, a selection only shows the panel and clears the
        ' name and tag boxes; none of the RFID handling below runs.
        If addtoherd = "yes" Then Panel1.Visible = True : NCcownametxbx.Clear() : NCmtagtbx.Clear() : NCcownametxbx.Focus() : Exit Sub
        If match = "yes" Then 'If cow has same tag number then set itag, isex and iccia to tag and sex in herd
            Itag = ulsplt(0).Trim("_") : Isex = ulsplt(2).Trim("_") : ccia = ulsplt(1).Trim("_")
        Else
            ' This ccia is the class-level field, not the Long of the same name declared inside
            ' createcsvfile.
            ccia = ulsplt(1).Trim("_")
            Inputbx.Focus()
            ' When the RFID column is active and the row already has a value, it is placed in
            ' Inputbx so it can be corrected rather than retyped.
            If ccia.Trim <> "" And colnum = 2 Then Inputbx.Text = ccia
        End If
    End Sub
  
    ''' <summary>
    ''' Each column label click sets colnum (1 to 10, one more than the field's index in the row),
    ''' which selects the field applyitembtn will edit. It also sets and places the prompt scaled by
    ''' ratio and hides Toallblt until a value has been applied.
    ''' </summary>
    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click
        Itemlbl.Text = "Farm Tag"
        Itemlbl.SetBounds(CInt(200 * ratio) + 2, 112 * ratio, 49 * ratio, 13 * ratio)
        colnum = 1
        Inputbx.Clear()
        Inputbx.Focus()
        Toallblt.Visible = False
    End Sub
    ''' <summary>
    ''' Every column label has a hover and leave pair that highlights it in gold and restores
    ''' cornsilk.
    ''' </summary>
    Private Sub Label2_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label2.MouseHover
        Label2.BackColor = Color.Gold
    End Sub

    Private Sub Label2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label2.MouseLeave
        Label2.BackColor = Color.Cornsilk
    End Sub

    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click
        Itemlbl.Text = "RFID#"
        Itemlbl.SetBounds(CInt(200 * ratio) + 4, 112 * ratio, 49 * ratio, 13 * ratio)
        colnum = 2
        Inputbx.Clear()
        Inputbx.Focus()
        Toallblt.Visible = False
    End Sub
    Private Sub Label3_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label3.MouseHover
        Label3.BackColor = Color.Gold
    End Sub

    Private Sub Label3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label3.MouseLeave
        Label3.BackColor = Color.Cornsilk
    End Sub
    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click
        Itemlbl.Text = "Sex M or F"
        Itemlbl.SetBounds(CInt(200 * ratio) - 0, 112 * ratio, 49 * ratio, 13 * ratio)
        colnum = 3
        Inputbx.Clear()
        Inputbx.Focus()
        Toallblt.Visible = False
    End Sub
    Private Sub Labe14_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label4.MouseHover
        Label4.BackColor = Color.Gold
    End Sub

    Private Sub Labe14_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label4.MouseLeave
        Label4.BackColor = Color.Cornsilk
    End Sub

    ''' <summary>
    ''' The date column takes its text from DateTimePicker1, copied into Inputbx now and on each
    ''' change while colnum is 4.
    ''' </summary>
    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click
        Itemlbl.Text = "Date Moved in"
        Itemlbl.SetBounds(200 * ratio - 8 * ratio, 112 * ratio, 49 * ratio, 13 * ratio)
        colnum = 4
        Inputbx.Clear()
        DateTimePicker1.Visible = True
        Inputbx.Text = DateTimePicker1.Text
        Toallblt.Visible = False
    End Sub
    Private Sub Label5_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label5.MouseHover
        Label5.BackColor = Color.Gold
    End Sub

    Private Sub Label5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label5.MouseLeave
        Label5.BackColor = Color.Cornsilk
    End Sub

    ''' <summary>
    ''' The account column needs no typing. If the stored account is blank, equals no account number
    ''' or contains ACCOUNT, accountid is called first, and applytoall then writes the account into
    ''' every row at once.
    ''' </summary>
    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click
        Itemlbl.Text = "Your CCIA Account#"
        Itemlbl.SetBounds(178, 112, 49, 13)
        Itemlbl.SetBounds(200 * ratio - 40 * ratio, 112 * ratio, 49 * ratio, 13 * ratio)
        colnum = 5
        If account = "no account number" Or account = "" Or account.Contains("ACCOUNT") Then accountid()
        putin = account
        putin = putin.Trim()
        applytoall()
    End Sub
    Private Sub Label6_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label6.MouseHover
        Label6.BackColor = Color.Gold
    End Sub

    Private Sub Label6_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label6.MouseLeave
        Label6.BackColor = Color.Cornsilk
    End Sub

    ''' <summary>
    ''' Works like the account column but uses prem and premises.
    ''' </summary>
    Private Sub Label7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label7.Click
        Itemlbl.Text = "Your CCIA Premisses#"
        Itemlbl.SetBounds(200 * ratio - 46 * ratio, 112 * ratio, 49 * ratio, 13 * ratio)
        colnum = 6
        If prem = "no account number" Or prem = "" Or prem.Contains("ACCOUNT") Then premises()
        putin = prem
        putin = putin.Trim()
        applytoall()
    End Sub
    Private Sub Label7_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label7.MouseHover
        Label7.BackColor = Color.Gold
    End Sub

    Private Sub Label7_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label7.MouseLeave
        Label7.BackColor = Color.Cornsilk
    End Sub
    Private Sub Label8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label8.Click
        Itemlbl.Text = "Bought From"
        Itemlbl.SetBounds(200 * ratio - 8 * ratio, 112 * ratio, 49 * ratio, 13 * ratio)
        colnum = 7
        Inputbx.Clear()
        Inputbx.Focus()
        Toallblt.Visible = False
    End Sub
    Private Sub Label8_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label8.MouseHover
        Label8.BackColor = Color.Gold
    End Sub

    Private Sub Label8_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label8.MouseLeave
        Label8.BackColor = Color.Cornsilk
    End Sub

    Private Sub Label9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label9.Click
        Itemlbl.Text = "Sellers CCIA Accout#"
        Itemlbl.SetBounds(200 * ratio - 42 * ratio, 112 * ratio, 49 * ratio, 13 * ratio)
        colnum = 8
        Inputbx.Clear()
        Inputbx.Focus()
        Toallblt.Visible = False
    End Sub
    Private Sub Label9_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label9.MouseHover
        Label9.BackColor = Color.Gold
    End Sub

    Private Sub Label9_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label9.MouseLeave
        Label9.BackColor = Color.Cornsilk
    End Sub

    Private Sub Label10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label10.Click
        Itemlbl.Text = "Sellers CCIA Premises#"
        Itemlbl.SetBounds(200 * ratio - 50 * ratio, 112 * ratio, 49 * ratio, 13 * ratio)
        colnum = 9
        Inputbx.Clear()
        Inputbx.Focus()
        Toallblt.Visible = False
    End Sub
    Private Sub Label10_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label10.MouseHover
        Label10.BackColor = Color.Gold
    End Sub

    Private Sub Label10_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label10.MouseLeave
        Label10.BackColor = Color.Cornsilk
    End Sub

    ''' <summary>
    ''' colnum 10 is field index 9, the one both rewrite loops append without a trailing comma.
    ''' </summary>
    Private Sub Weightlbl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Weightlbl.Click
        Itemlbl.Text = "Weaning wt"
        Itemlbl.SetBounds(200 * ratio - 6 * ratio, 112 * ratio, 49 * ratio, 13 * ratio)
        colnum = 10
        Inputbx.Clear()
        Inputbx.Focus()
        Toallblt.Visible = False
    End Sub
    Private Sub Weightlbl_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Weightlbl.MouseHover
        Weightlbl.BackColor = Color.Gold
    End Sub

    Private Sub Weightlbl_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Weightlbl.MouseLeave
        Weightlbl.BackColor = Color.Cornsilk
    End Sub

    ''' <summary>
    ''' Writes Inputbx into field colnum - 1 of the selected row, then moves to the next row,
    ''' wrapping to the first, so values can be entered row after row.
    ''' </summary>
    Private Sub applyitembtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles applyitembtn.Click
        Savebtn.Text = "Save" : Savebtn.ForeColor = Color.Gold
        Try
            ' With nothing selected, the first row is selected, and through
            ' Inlst_SelectedIndexChanged that sets the selctd used below.
            If Inlst.SelectedIndex < 0 Then Inlst.SelectedIndex = 0
            putin = Inputbx.Text.Trim.ToUpper()
            ln = Len(Inputbx.Text.Trim())
            If colnum = 0 Or colnum > 10 Then colnum = 1
            If colnum = 2 Then
                If putin <> "0" Then
                    ' Input longer than 11 characters keeps its last 12, and any 12-character
                    ' value gets 840 prepended. For example, 840123456789012 becomes 123456789012
                    ' and then 840123456789012 again, and 12 typed digits become 15.
                    If putin <> "" And Len(putin) > 11 Then putin = Mid(putin, Len(putin) - 11, 12)
                    If Len(putin) = 12 Then putin = "840" & putin.Trim()
                    ' The 9-character minimum is checked on the length as typed. A lone 0 skips
                    ' every RFID check, and ln stays 1.
                    If putin = "" Or ln < 9 Then MessageBox.Show("Animals RFID# must have at least 9 digits to be valid") : Exit Sub
                End If
                ln = Len(putin.Trim())
            End If
            ' Eight digits such as 20240115 give a Val far above 1950, so this mostly rejects
            ' wrong lengths and text that does not start with digits.
            If colnum = 4 And (Len(putin) <> 8 Or Val(putin) < 1950) Then MessageBox.Show("That's Not a Date") : Exit Sub
            temp = ""
            ' The row is read by selctd, so this relies on Inlst_SelectedIndexChanged having run
            ' for the current selection.
            temp1 = Inlst.Items(selctd)
            lastselctd = selctd
            Dim chgd(10) As String
            chgd = Split(temp1, ",")
            ' Pads to itmlng(colnum) with underscores, so a width of 4 turns AB into AB__. Input
            ' longer than the width gives a negative count and throws, which shows the
            ' wrong-column message.
            chgd(colnum - 1) = putin & New String("_", itmlng(colnum) - ln)
            ' Only fields 0 to 9 are rejoined, so every rewritten row has exactly ten fields.
            For x = 0 To 8
                temp = temp & chgd(x) & ","
            Next
            temp &= chgd(9)
            ' The row is replaced by removing it and reinserting it at the same index, and its
            ' check mark is carried across by hand.
            Dim wasChecked As Boolean = Inlst.GetItemChecked(selctd)
            Inlst.Items.RemoveAt(selctd)
            Inlst.Items.Insert(lastselctd, temp)
            Inlst.SetItemChecked(lastselctd, wasChecked)
            selctd = lastselctd
            ' Selecting the next row raises Inlst_SelectedIndexChanged, which resets selctd to
            ' that row and, for the RFID column, prefills its value.
            If selctd < Inlst.Items.Count - 1 Then Inlst.SelectedIndex = selctd + 1 Else Inlst.SelectedIndex = 0
            If colnum = 1 Then Inputbx.Clear()
            Inputbx.Focus()
            ' This is true for every column except 2, so Toallblt is offered for all but the RFID
            ' column.
            If colnum = 1 Or colnum <> 2 Then Toallblt.Visible = True Else Toallblt.Visible = False
        Catch ex As Exception
            MessageBox.Show("Wrong column for that info click on column label for that item")
        End Try
    End Sub

    ''' <summary>
    ''' Reuses the putin and colnum left by the last applyitembtn, copying that value into every
    ''' row.
    ''' </summary>
    Private Sub Toallblt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Toallblt.Click
        applytoall()
    End Sub
    ''' <summary>
    ''' putin is cut to itmlng(colnum) before padding, so the padding count is never negative. With
    ''' a width of 4, ABCDEF becomes ABCD.
    ''' </summary>
    Private Sub applytoall()
        ' Nothing is written when no row is selected, even though the loop covers all rows.
        If Inlst.SelectedIndex < 0 Then Exit Sub
        For y = 0 To Inlst.Items.Count - 1
            temp = ""
            putin = Mid(putin, 1, itmlng(colnum))
            ln = Len(putin)
            temp1 = Inlst.Items(y)
            Dim wasChecked As Boolean = Inlst.GetItemChecked(y)
            Inlst.Items.RemoveAt(y)
            Dim chgd(9) As String
            chgd = Split(temp1, ",")
            chgd(colnum - 1) = putin & New String("_", itmlng(colnum) - ln)
            For x = 0 To 8
                temp = temp & chgd(x) & ","
            Next
            temp &= chgd(9)
            Inlst.Items.Insert(y, temp)
            Inlst.SetItemChecked(y, wasChecked)
            selctd = lastselctd
        Next
        ' Returns the selection to the row that was active before every row was removed and
        ' reinserted.
        Inlst.SelectedIndex = lastselctd
        Toallblt.Visible = False
    End Sub

    Private Sub DateTimePicker1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker1.ValueChanged
        If colnum = 4 Then Inputbx.Text = DateTimePicker1.Text
    End Sub

    ''' <summary>
    ''' Index 0 maps to a folder directly under UserDir, and indexes 1 to 3 map to folders under
    ''' UserDir\Herdbook. Any other index leaves Custdir as it was before the tags and size are
    ''' reloaded.
    ''' </summary>
    Private Sub herdslstbx_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles herdslstbx.SelectedIndexChanged
        ct = herdslstbx.SelectedIndex
        If ct = 0 Then Custdir = My.Settings.UserDir & "\" & My.Settings.Herdone
        If ct = 1 Then Custdir = My.Settings.UserDir & "\Herdbook\" & My.Settings.Herdtwo
        If ct = 2 Then Custdir = My.Settings.UserDir & "\Herdbook\" & My.Settings.Herdthree
        If ct = 3 Then Custdir = My.Settings.UserDir & "\Herdbook\" & My.Settings.Herdfour
        damdir = Custdir : GetNewtags() : getherdsz()
    End Sub
    ''' <summary>
    ''' Reads three 10-character records at byte positions 1, 11 and 21, and only ever raises the
    ''' saved herd size. When the third record exceeds My.Settings.Herdsize, the first record
    ''' becomes Numhead and the arrays are resized.
    ''' </summary>
    Private Sub getherdsz()
        'Size file exists, then read file to get size of herd and num heifers
        'Reset max herd size based on file
        Dim hdsz(4) As String
        If My.Computer.FileSystem.FileExists(Custdir & "\HerdFiles\FileSize.kd") Then
            Try
                filenum = FreeFile() ' Get unused file number.
                FileOpen(filenum, Custdir & "\HerdFiles\FileSize.kd", OpenMode.Binary) 'Open the size file
                count = 0 'Count line
                For x = 1 To 3
                    line = count + 1
                    temp = Space(10) 'Fills temp with 10 spaces so line 1 is read from position one to 10
                    FileGet(filenum, temp, line) 'gets the information from file position line into temp
                    hdsz(x) = temp.Trim : count = count + 10
                Next
                If Val(hdsz(3)) > My.Settings.Herdsize Then
                    My.Settings.Herdsize = hdsz(3) : My.Settings.Numhead = hdsz(1)
                    My.Settings.Save()
                    ' A third record of 500 over a saved 300, with a first record of 200, gives
                    ' maxhd 500 and HDsize 600.
                    maxhd = My.Settings.Herdsize : HDsize = My.Settings.Numhead * 3
                    ' ReDim without Preserve empties these arrays.
                    ReDim Incow(maxhd, 10) : ReDim foundcalf(HDsize, 4)
                    ReDim tempcalf(HDsize) : ReDim Sortedcalf(HDsize, 19)
                End If
                FileClose(filenum) 'close file
            Catch ex As Exception
                ' A read error is swallowed after closing all open files, leaving the saved
                ' settings unchanged.
                FileClose()
            End Try
        End If
        HBsize = My.Settings.Herdsize 'Set herd max to het settings variable
    End Sub

    ''' <summary>
    ''' Checks for a cow name, a year born from 1950 to 2099 by Val, and a row held in selctd before
    ''' adding anything.
    ''' </summary>
    Private Sub NCaddbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NCaddbtn.Click
        If Cowname.Trim = "" Then MessageBox.Show("Please enter a cowname") : Exit Sub
        If Val(Yearborn) < 1950 Or Val(Yearborn) > 2099 Then MessageBox.Show("Please enter a valid 4 digit number for Year Born") : Exit Sub
        If selctd < 0 Then MessageBox.Show("Please select an animal from the list to add to herd") : Exit Sub
        Inlst.SelectedIndex = selctd
        ' With several herds, Selherd picks the folder the same way herdslstbx does, defaulting to
        ' the first. A path containing none stops the add.
        If herds > 1 Then
            If Selherd < 0 Then Selherd = 0
            If Selherd = 0 Then Custdir = My.Settings.UserDir & "\" & My.Settings.Herdone : herdslbl.Text = My.Settings.Herdone
            If Selherd = 1 Then Custdir = My.Settings.UserDir & "\Herdbook\" & My.Settings.Herdtwo : herdslbl.Text = My.Settings.Herdtwo
            If Selherd = 2 Then Custdir = My.Settings.UserDir & "\Herdbook\" & My.Settings.Herdthree : herdslbl.Text = My.Settings.Herdthree
            If Selherd = 3 Then Custdir = My.Settings.UserDir & "\Herdbook\" & My.Settings.Herdfour : herdslbl.Text = My.Settings.Herdfour
            If Custdir.Contains("none") Then MessageBox.Show("Sorry -none- indicates herd " & Selherd & " not used--try again") : Exit Sub
        Else
            herdslbl.Text = "Herdbook"
        End If
        getherdsz()
        addnewcow() 'add the cow 
        ' done equal to yes is what selects the success message.
        If done = "yes" Then NCselectedlbl.Text = Cowname & " has been added to your herd" : playclick() Else NCselectedlbl.Text = "Sorry unable to add " & Cowname & " to your herd"
        Inlst.SelectedIndex = selctd
        Inlst.SetItemChecked(selctd, True)
    End Sub

    Private Sub NCdonebtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NCdonebtn.Click
        ' Setting addtoherd back to no returns row selection to normal editing in
        ' Inlst_SelectedIndexChanged.
        Panel1.Visible = False : addtoherd = "no"
        MakeHerdCowsToolStripMenuItem.ForeColor = Color.Gold

    End Sub

    ''' <summary>
    ''' These handlers keep Cowname (upper-cased), Yearborn and Mtag matched to the panel's boxes.
    ''' Cowname and Yearborn are the values NCaddbtn checks.
    ''' </summary>
    Private Sub NCcownametxbx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NCcownametxbx.TextChanged
        Cowname = NCcownametxbx.Text.ToUpper
    End Sub

    Private Sub Ncyrbrntxbx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ncyrbrntxbx.TextChanged
        Yearborn = Ncyrbrntxbx.Text
    End Sub

    Private Sub NCmtagtbx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NCmtagtbx.TextChanged
        Mtag = NCmtagtbx.Text
    End Sub
End Class
