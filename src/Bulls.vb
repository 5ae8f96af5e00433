''' <summary>
''' Bulls Record Sheet: the herd's bulls in Lists\Bulls.kd, 50 entries of 10 characters (the
''' layout lists.vb keeps), added, changed and saved there. Opened from Mainpage's tool strip and
''' from SendtoPasture, whose reload button then reads the saved list back.
''' </summary>
Public Class Bulls
    Private Bustdir, temp, Itemname As String
    Private Bull(50) As String
    Private filenum, line, count, x, selected As Integer
    Private closeme As Boolean = False
    Private Const entnum As Integer = 50
    Private Const chrmax As Integer = 10

    Private Sub Bulls_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CenterToParent()
        Try
            Bustdir = Mainpage.Custdir
        Catch ex As Exception
            Bustdir = My.Settings.UserDir & "\" & My.Settings.Herdone
        End Try
        Lengthlbl.Text = "Length " & chrmax & ", item limit " & entnum
        loadbulls()
    End Sub

    Private Sub loadbulls()
        If Not My.Computer.FileSystem.FileExists(Bustdir & "\Lists\Bulls.kd") Then
            MessageBox.Show("List Files not created yet---Please Exit & Click yellow box to allow Program to create List files in Your HB Folder")
            closeme = True
            Exit Sub
        End If
        Try
            filenum = FreeFile()
            FileOpen(filenum, Bustdir & "\Lists\Bulls.kd", OpenMode.Binary)
            count = 0
            Bullslst.Items.Clear()
            For x = 1 To entnum
                ' Each entry is 10 bytes at the 1-based byte offset count + 1.
                line = count + 1
                temp = Space$(chrmax)
                FileGet(filenum, temp, line)
                Bull(x) = temp.Trim
                If Len(Bull(x)) > 0 Then Bullslst.Items.Add(Bull(x))
                count = count + chrmax
            Next x
            FileClose(filenum)
        Catch ex As Exception
            MessageBox.Show("Error loading Bulls " & ex.Message)
            FileClose()
        End Try
    End Sub

    Private Sub savebulls()
        Try
            filenum = FreeFile()
            FileOpen(filenum, Bustdir & "\Lists\Bulls.kd", OpenMode.Binary)
            count = 0
            For x = 1 To entnum
                line = count + 1
                If x <= Bullslst.Items.Count Then Bull(x) = Bullslst.Items(x - 1) Else Bull(x) = ""
                ' Each entry is padded to exactly 10 characters; blank slots are all spaces.
                temp = Bull(x) & New String(" ", chrmax - Len(Bull(x)))
                FilePut(filenum, temp, line)
                count = count + chrmax
            Next x
            FileClose(filenum)
        Catch ex As Exception
            MessageBox.Show("Error saving Bulls " & ex.Message)
            FileClose()
        End Try
    End Sub

    Private Sub entrytxbx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles entrytxbx.TextChanged
        Itemname = entrytxbx.Text
        ' Clearing the text raises this event again with an empty string, which passes.
        If Len(Itemname) > chrmax Then
            MessageBox.Show("Max length is " & chrmax)
            entrytxbx.Text = ""
        End If
    End Sub

    Private Sub Addbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Addbtn.Click
        If closeme = True Then Close() : Exit Sub
        If entrytxbx.Text = "" Then Exit Sub
        If Bullslst.Items.Count >= entnum Then
            MessageBox.Show("List is full- Use Change")
            Exit Sub
        End If
        ' The new bull goes at the top, as Lists adds them.
        Bullslst.Items.Insert(0, Itemname)
        entrytxbx.Clear()
    End Sub

    Private Sub Changebtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Changebtn.Click
        If closeme = True Then Close() : Exit Sub
        If entrytxbx.Text = "" Then Exit Sub
        selected = Bullslst.SelectedIndex
        If selected < 0 Then Exit Sub
        Bullslst.Items(selected) = Itemname
        entrytxbx.Clear()
    End Sub

    Private Sub Savebtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Savebtn.Click
        If closeme = True Then Close() : Exit Sub
        savebulls()
        MessageBox.Show("Bulls have been saved")
    End Sub

    Private Sub exitbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitbtn.Click
        If closeme = False Then Mainpage.getlists()
        Close()
    End Sub

End Class
