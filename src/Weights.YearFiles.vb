Partial Public Class Weights

    ''' <summary>
    ''' Writes the year's weights file, Weights\YEARweights.wk, one line of 15 fields a calf (the
    ''' fields Yearfilegetforyrlgs and Yearfileget read back), with the birth and weigh dates as
    ''' whole serial numbers, as Putylngworkingfile writes a yearling file. An older
    ''' YEARweights.kd of the same year is removed once the .wk file holds the year.
    ''' </summary>
    Private Sub Putyearweights()
        Dim yearfile As String = Custdir & "\Weights\" & year & "weights"
        Dim rec(14) As Object
        Try
            If My.Computer.FileSystem.DirectoryExists(Custdir & "\Weights") = False Then My.Computer.FileSystem.CreateDirectory(Custdir & "\Weights")
            filenum = FreeFile()
            FileOpen(filenum, yearfile & ".wk", OpenMode.Output)
            For t = 0 To Foundlist.Items.Count - 1
                For z = 0 To 14
                    rec(z) = Sortedcalf(t, z)
                    If rec(z) = Nothing Then rec(z) = ""
                    If (z = 8 Or z = 13) AndAlso IsDate(rec(z)) Then rec(z) = Int(CDate(rec(z)).ToOADate()).ToString
                Next
                Write(filenum, rec)
            Next
            FileClose()
            If My.Computer.FileSystem.FileExists(yearfile & ".kd") AndAlso My.Computer.FileSystem.GetFileInfo(yearfile & ".wk").Length > 10 Then
                My.Computer.FileSystem.DeleteFile(yearfile & ".kd")
                MessageBox.Show(year & "weights File converted")
            End If
            tm = 0
            Savedlbl.Show()
            Timer1.Enabled = True
        Catch ex As Security.SecurityException
            MessageBox.Show("Permission to save the file was denied, your computer's system security would not allow.")
        Catch ex As Exception
            FileClose()
            MessageBox.Show("Unable to create and save the file.")
        End Try
    End Sub

    ''' <summary>
    ''' Loads the year's weights file (YEARweights.kd, else YEARweights.wk) into the list, as
    ''' Yearfilegetforyrlgs does, keeping each weight as the calf's weaning weight, and works out
    ''' the gains and averages.
    ''' </summary>
    Private Sub Yearfileget()
        Dim yearfile As String = Custdir & "\Weights\" & year & "weights"
        Try
            redodate = False
            Yeartx.Text = year
            Foundlist.Items.Clear()
            For t = 0 To HDsize
                For x = 0 To 19
                    foundcalf(t, x) = "" : Sortedcalf(t, x) = ""
                Next
            Next
            filenum = FreeFile()
            If My.Computer.FileSystem.FileExists(yearfile & ".kd") Then
                tempnum = MessageBox.Show(" Loading " & year & " file..If an error occurs or the information calves display for gains etc. are noticeably wrong then load file again and click 'Yes' to correct incorrect Date format", "Perform File date correction", MessageBoxButtons.YesNo, MessageBoxIcon.None, MessageBoxDefaultButton.Button2)
                If tempnum = 6 Then redodate = True
                FileOpen(filenum, yearfile & ".kd", OpenMode.Input)
            Else
                FileOpen(filenum, yearfile & ".wk", OpenMode.Input)
            End If
            t = 0
            While Not EOF(filenum)
                For z = 0 To 14
                    Input(filenum, temp)
                    If z = 0 And temp.Trim = "" Then temp = Nothing
                    If (z = 8 Or z = 13) AndAlso IsNumeric(temp) Then temp = Date.FromOADate(CDbl(temp)).ToString("MMM,dd,yyyy")
                    Sortedcalf(t, z) = temp : foundcalf(t, z) = temp
                Next
                Foundlist.Items.Add(Sortedcalf(t, 1) & Sortedcalf(t, 0))
                t += 1
            End While
            FileClose()
            found = t - 1
            Countlbl.Text = t & " hd"
            checkdate()
            recal = 0
            calculateweights()
            If Weighday.Year > 1 Then DateTimePicker1.Value = Weighday
        Catch ex As Exception
            FileClose()
            MessageBox.Show("File could processed " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Mends the dates of a file whose month and day were written the other way round: where the
    ''' user asked for the correction on loading (redodate), or where a date does not read, a
    ''' date written as a/b/year is read as b/a/year.
    ''' </summary>
    Private Sub checkdate()
        Dim parts() As String
        For t = 0 To Foundlist.Items.Count - 1
            For Each col As Integer In {8, 13, 17}
                parts = Split(Sortedcalf(t, col), "/")
                If parts.Length = 3 AndAlso (redodate Or Not IsDate(Sortedcalf(t, col))) Then
                    temp = parts(1) & "/" & parts(0) & "/" & parts(2)
                    If IsDate(temp) Then Sortedcalf(t, col) = CDate(temp).ToString("MMM,dd,yyyy") : foundcalf(t, col) = Sortedcalf(t, col)
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Lists the calves in tag order, as Search's SortCalves does: Foundlist sorts the tags, and
    ''' each foundcalf row is copied to the Sortedcalf row of its tag's place.
    ''' </summary>
    Private Sub sortcalves()
        found = Foundlist.Items.Count - 1
        Foundlist.Items.Clear()
        Foundlist.Sorted = True
        For t = 0 To found
            Foundlist.Items.Add(foundcalf(t, 1))
        Next
        Foundlist.Sorted = False
        For t = 0 To found
            For x = 0 To found
                If CStr(Foundlist.Items(t)) = foundcalf(x, 1) Then
                    For z = 0 To 19
                        Sortedcalf(t, z) = foundcalf(x, z)
                    Next
                    Exit For
                End If
            Next
            Foundlist.Items(t) = Sortedcalf(t, 1) + Sortedcalf(t, 0)
        Next
    End Sub

End Class
