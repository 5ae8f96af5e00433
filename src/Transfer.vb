''' <summary>
''' Tools > Delete or Move Cows to another Herd. Moves a cow of this herd, with her calves, tree,
''' extra data and photo, to the first free record of another of the user's herds, or deletes her.
''' A cow that leaves keeps her record, with "*GONE" as her directory name, as the other forms
''' expect; a "#" name would end the directory there.
''' </summary>
Public Class Transfer
    Private Custdir, fromdir, temp, Cowname, out As String
    Private cw(), cf(), tw(), xw(), dw() As Integer
    Private cwdir(4), cow(26), tree(24), extcow(10) As String
    Private calf(13)() As String
    Private filenum, tg, x, y, count, herdnumber, fromslot As Integer
    Private line As Long
    ''' <summary>The record number of each cow in Cowslst, and the folder of each herd in Herdslst.</summary>
    Private cowslot As New List(Of Integer)
    Private herdpath As New List(Of String)

    Private Sub Transfer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CenterToParent()
        Try
            fromdir = Mainpage.Custdir
        Catch ex As Exception
            fromdir = My.Settings.UserDir & "\" & My.Settings.Herdone
        End Try
        ' The record widths that Dir forms the files with: cows, calves, tree, extra data, directory.
        cf = {0, 4, 15, 8, 12, 25, 15, 7, 6, 12, 16, 50, 100, 10, 10, 10, 5, 5, 4, 120, 4, 4, 4, 8, 20}
        cw = {0, 15, 4, 12, 25, 15, 7, 6, 12, 16, 50, 100, 10, 10, 5, 10, 10, 15, 10, 10, 10, 6, 120, 4, 10, 15, 15}
        tw = {0, 16, 16, 16, 16, 16, 16, 16, 16, 16, 16, 16, 16, 16, 16, 16, 16, 16, 16, 16, 16, 16, 16, 16, 16}
        xw = {0, 16, 16, 16, 16, 16, 16, 16, 16, 16, 16}
        dw = {0, 16, 16, 16, 16}
        For y = 0 To 13
            ReDim calf(y)(24)
        Next
        ' The first herd sits directly under UserDir, the others under its Herdbook folder.
        Dim names() As String = {My.Settings.Herdone, My.Settings.Herdtwo, My.Settings.Herdthree, My.Settings.Herdfour}
        For x = 0 To 3
            If names(x) <> "none" Then
                If x = 0 Then temp = My.Settings.UserDir & "\" & names(x) Else temp = My.Settings.UserDir & "\Herdbook\" & names(x)
                ' Paths handed back by the file system may use "/".
                If temp.Replace("/", "\").TrimEnd("\") = fromdir.Replace("/", "\").TrimEnd("\") Then
                    Herdlbl.Text = "Cows of " & names(x)
                Else
                    Herdslst.Items.Add(names(x))
                    herdpath.Add(temp)
                End If
            End If
        Next
        getcowdir()
    End Sub

    ''' <summary>Lists this herd's cows that have not left it, with their record numbers.</summary>
    Private Sub getcowdir()
        Cowslst.Items.Clear()
        cowslot.Clear()
        Custdir = fromdir
        If Not My.Computer.FileSystem.FileExists(Custdir & "\HerdFiles\HBcowdir.kd") Then
            MessageBox.Show("Cannot find files--either files not created yet or Directory not Set--See Tools to Create or Find your Herd")
            Exit Sub
        End If
        For tg = 0 To My.Settings.Herdsize
            getrecord("HBcowdir.kd", tg, 64, dw, cwdir)
            If cwdir(1).Trim = "#" Then Exit For
            If cwdir(1).Trim <> "*GONE" Then
                temp = cwdir(1).Trim
                If cwdir(4).Trim.ToUpper <> "ACTIVE" Then temp = temp & " (" & cwdir(4).Trim & ")"
                Cowslst.Items.Add(temp)
                cowslot.Add(tg)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Reads record slot of a file in Custdir\HerdFiles: its fields back to back at the widths
    ''' given, the record reclen bytes long, at 1-based byte offsets. Fields keep their padding.
    ''' </summary>
    Private Sub getrecord(ByVal file As String, ByVal slot As Integer, ByVal reclen As Integer, ByVal widths() As Integer, ByVal rec() As String)
        filenum = FreeFile()
        FileOpen(filenum, Custdir & "\HerdFiles\" & file, OpenMode.Binary)
        count = 0
        For x = 1 To UBound(widths)
            line = CLng(slot) * reclen + count + 1
            temp = New String(" ", widths(x))
            FileGet(filenum, temp, line)
            rec(x) = temp
            count = count + widths(x)
        Next
        FileClose(filenum)
    End Sub

    Private Sub putrecord(ByVal file As String, ByVal slot As Integer, ByVal reclen As Integer, ByVal widths() As Integer, ByVal rec() As String)
        filenum = FreeFile()
        FileOpen(filenum, Custdir & "\HerdFiles\" & file, OpenMode.Binary)
        count = 0
        For x = 1 To UBound(widths)
            line = CLng(slot) * reclen + count + 1
            ' Each field is padded to its width; a longer value would overrun the next field.
            temp = rec(x).TrimEnd()
            temp = temp & New String(" ", widths(x) - Len(temp))
            FilePut(filenum, temp, line)
            count = count + widths(x)
        Next
        FileClose(filenum)
    End Sub

    ''' <summary>
    ''' Finds the first free record ("#") of the herd in Custdir for Cowname: out is "here" with
    ''' herdnumber set, "cowinherd" when a cow of that name is in the herd, or "full".
    ''' </summary>
    Private Sub getfreecowdir()
        out = "full"
        For tg = 0 To My.Settings.Herdsize
            getrecord("HBcowdir.kd", tg, 64, dw, cwdir)
            If cwdir(1).Trim = Cowname Then out = "cowinherd" : Exit Sub
            If cwdir(1).Trim = "#" Then
                herdnumber = tg
                out = "here"
                Exit Sub
            End If
        Next
    End Sub

    Private Sub Movebtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Movebtn.Click
        If Cowslst.SelectedIndex < 0 Or Herdslst.SelectedIndex < 0 Then
            MessageBox.Show("Please pick the cow and the herd to move her to")
            Exit Sub
        End If
        fromslot = cowslot(Cowslst.SelectedIndex)
        Dim todir As String = herdpath(Herdslst.SelectedIndex)
        Dim withtree, withextra As Boolean
        Try
            ' Her records are read from this herd first.
            Custdir = fromdir
            getrecord("HBcowdir.kd", fromslot, 64, dw, cwdir)
            Cowname = cwdir(1).Trim
            If MessageBox.Show("Move " & Cowname & " and her calves to " & Herdslst.Text & "?", "Move Cow", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then Exit Sub
            Dim photo As String = cwdir(3).Trim
            Dim cull As String = cwdir(4).Trim
            getrecord("HBCows.kd", fromslot, 522, cw, cow)
            For y = 0 To 13
                ' Each cow owns 14 calf slots of 510 bytes, 7140 bytes a cow.
                getrecord("HBcalffile.kd", fromslot * 14 + y, 510, cf, calf(y))
            Next
            withtree = My.Computer.FileSystem.FileExists(fromdir & "\HerdFiles\Tree.kd") And My.Computer.FileSystem.FileExists(todir & "\HerdFiles\Tree.kd")
            withextra = My.Computer.FileSystem.FileExists(fromdir & "\HerdFiles\HBExtra.kd") And My.Computer.FileSystem.FileExists(todir & "\HerdFiles\HBExtra.kd")
            If withtree Then getrecord("Tree.kd", fromslot, 384, tw, tree)
            If withextra Then getrecord("HBExtra.kd", fromslot, 160, xw, extcow)

            ' Then written to the first free record of the other herd, her directory entry last.
            Custdir = todir
            getfreecowdir()
            If out = "cowinherd" Then
                MessageBox.Show(Cowname & " is already in " & Herdslst.Text & "--Change her name first")
                Exit Sub
            ElseIf out = "full" Then
                MessageBox.Show("All records full in " & Herdslst.Text & "--no room for " & Cowname)
                Exit Sub
            End If
            putrecord("HBCows.kd", herdnumber, 522, cw, cow)
            For y = 0 To 13
                putrecord("HBcalffile.kd", herdnumber * 14 + y, 510, cf, calf(y))
            Next
            If withtree Then putrecord("Tree.kd", herdnumber, 384, tw, tree)
            If withextra Then putrecord("HBExtra.kd", herdnumber, 160, xw, extcow)
            If My.Computer.FileSystem.FileExists(fromdir & "\CowPhotos\" & photo) Then
                My.Computer.FileSystem.MoveFile(fromdir & "\CowPhotos\" & photo, todir & "\CowPhotos\" & photo, True)
            End If
            cwdir(1) = Cowname
            cwdir(2) = herdnumber
            cwdir(3) = photo
            cwdir(4) = cull
            putrecord("HBcowdir.kd", herdnumber, 64, dw, cwdir)

            ' She leaves this herd.
            Custdir = fromdir
            getrecord("HBcowdir.kd", fromslot, 64, dw, cwdir)
            cwdir(1) = "*GONE"
            putrecord("HBcowdir.kd", fromslot, 64, dw, cwdir)
            MessageBox.Show(Cowname & " and her calves have been moved to " & Herdslst.Text)
        Catch ex As Exception
            MessageBox.Show("error while moving cow " & ex.Message)
            FileClose()
        End Try
        getcowdir()
    End Sub

    Private Sub Deletebtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Deletebtn.Click
        If Cowslst.SelectedIndex < 0 Then
            MessageBox.Show("Please pick the cow to delete")
            Exit Sub
        End If
        fromslot = cowslot(Cowslst.SelectedIndex)
        Try
            Custdir = fromdir
            getrecord("HBcowdir.kd", fromslot, 64, dw, cwdir)
            Cowname = cwdir(1).Trim
            If MessageBox.Show("Delete " & Cowname & " and her calves from this herd? This cannot be undone.", "Delete Cow", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then Exit Sub
            cwdir(1) = "*GONE"
            putrecord("HBcowdir.kd", fromslot, 64, dw, cwdir)
            MessageBox.Show(Cowname & " has been deleted")
        Catch ex As Exception
            MessageBox.Show("error while deleting cow " & ex.Message)
            FileClose()
        End Try
        getcowdir()
    End Sub

    Private Sub exitbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitbtn.Click
        Close()
    End Sub

End Class
