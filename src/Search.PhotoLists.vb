Imports System.Data.OleDb
Imports System.Drawing.Printing

Partial Public Class Search
    Inherits System.Windows.Forms.Form

    Private Sub Hvphotobtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Hvphotobtn.Click
        Dim maxlen As Integer = 50'longest name
        Dim Presize As Single = CalvePhotolst.Font.Size
        CalvePhotolst.SetBounds(350, 50, 360, 320)
        CalvePhotolst.Items.Clear()
        CalvePhotolst.Visible = True
        CalvePhotolst.BringToFront()
        For x = 1 To npc                                            'cycle through all up to last Calve in array
            tempnum = Len(Hvphoto(x))
            ' Width estimate is characters times font size plus one more font size, never below
            ' 50; e.g. 10 characters at 8.25 gives CInt(90.75) = 91.
            If maxlen < CInt(tempnum * Presize + Presize) Then maxlen = CInt(tempnum * Presize + Presize)  'if name longer than current long then set long to name
            CalvePhotolst.Items.Add(Hvphoto(x))
        Next x
        sort_cowscalved_notcalved()
        CalvePhotolst.ColumnWidth = maxlen
        ' With no photos the list holds "None", so printing then prints that one line.
        If npc = 0 Then CalvePhotolst.Items.Add("None")
        CalvPhotcountlbl.Text = npc & " head"
        prntcpbtn.Enabled = True
        Ptheader = "Have a Photo"
    End Sub

    ''' <summary>
    ''' Any click on an entry hides and empties the list and turns off printing.
    ''' </summary>
    Private Sub CalvePhotolst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalvePhotolst.SelectedIndexChanged
        CalvePhotolst.Visible = False
        CalvePhotolst.Items.Clear()
        CalvPhotcountlbl.Text = ""
        prntcpbtn.Enabled = False
        Ptheader = ""
    End Sub

    Private Sub minimizbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles minimizbtn.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub minibtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles minibtn.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub prntcpbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles prntcpbtn.Click
        fontnum = 10
        page = 1
        max = 1 'size of array
        printwhat = "Veiw"
        x = 0
        pgcount = 0                                                   'line to start with
        RTBlines = CalvePhotolst.Items.Count                            'count the number of lines in listbox
        ' toprintline must already hold at least as many slots as the list has items.
        For x = 0 To RTBlines - 1
            max = 14                        'set the array equal to the number of lines needed to print
            ' Pads each entry with spaces to 14 characters so columns line up; longer names are
            ' kept whole, e.g. "Bess" gets 10 spaces.
            toprintline(x) = CStr(CalvePhotolst.Items(x)) & New String(" "c, Math.Max(0, 14 - Len(CalvePhotolst.Items(x)))) 'load array with letgth of string and spaces to equal 14 charaters
        Next x                                                                 'load the next line in the array
        x = 0
        PrintDocument1.PrintController = New StandardPrintController()
        PrintDocument1.Print()                                              'send document to printer
        'clean the list up
        page = 1
        max = 1 'size of array
        printwhat = "Veiw"
        x = 0
        pgcount = 0
    End Sub

    Private Sub Searchhlplbl_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Searchhlplbl.MouseDoubleClick
        Searchhlplbl.Visible = False
    End Sub

    Private Sub Search_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDoubleClick
        Searchhlplbl.Visible = True
        Searchhlplbl.BringToFront()
    End Sub

    Private Sub Groupentrybtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Groupentrybtn.Click
        My.Settings.temperaryset = "none"
        If findcow = True Then My.Settings.temperaryset = "Cows"
        ' Calves is checked last, so it wins when both flags are set; with neither the value stays
        ' "none".
        If findcalf = True Then My.Settings.temperaryset = "Calves"
        ' Saved before the bulk entry form opens so that form can read the choice.
        My.Settings.Save()
        Group_Entry.Show()
    End Sub

    Private Sub closebtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles closebtn.Click
        ' The window closes only when bulk entry is not showing; otherwise that form is brought
        ' forward instead.
        If Group_Entry.Visible = False Then
            Me.Close()
        Else
            Group_Entry.WindowState = FormWindowState.Normal    ' Restore the form to it normal size in case it was previously minimized
            Group_Entry.BringToFront()
        End If
    End Sub
End Class
