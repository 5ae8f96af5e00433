Partial Public Class SendtoPasture
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the pasture lists for currentyr from the bull records. Each bull goes into the
    ''' pasture named in its first record for that year and leaves the available list. Errors are
    ''' swallowed, so a fill can stop partway.
    ''' </summary>
    Private Sub setalllistbxstoyr()

        'this code sets all bulls on yr selected in pastures

        Try
            Dim done As Boolean = False
            Dim past As Integer
            For NB = 0 To TLBLLS - 1                                                ' check each bull for yr alignment
                Bullname = BNM(NB)
                done = False
                ' Only year slots 0 to 10 are searched. done stops the search after the first
                ' placement, so a bull is never listed in two pastures.
                For byr = 0 To 10
                    If done Then          'done
                        Exit For
                    End If
                    If IDBulls(NB, byr, 0) = currentyr Then      ' same year
                        If IDBulls(NB, byr, 1).Trim <> "" Then                ' active Pasture
                            For past = 0 To pastcount - 1               'look for pasture and put bull in pasture
                                If done Then
                                    Exit For
                                End If
                                ' Only the list entry is trimmed here, so the stored pasture name
                                ' must already be trimmed. Setbullstosave stores it trimmed.
                                If IDBulls(NB, byr, 1) = CStr(Pasturelist.Items(past)).Trim Then      'see if the xref bull to bll is the same as the pasture
                                    ' BlinPst rows fill from the front and end at the first
                                    ' Nothing, which SaveBPlists relies on.
                                    For x = 0 To TLBLLS
                                        If BlinPst(past, x) Is Nothing Then
                                            BlinPst(past, x) = Bullname
                                            Exit For
                                        End If
                                    Next
                                    bullinpastlstbx.Items.Add(Bullname)             'add bull to list
                                    If Bullslstbx.Items.Contains(Bullname) Then Bullslstbx.Items.Remove(Bullname)                  'remove bull to list
                                    ' breeddt is kept per pasture, so the last bull read with a
                                    ' valid date sets the date for the whole pasture.
                                    If IsDate(IDBulls(NB, byr, 2).Trim) Then breeddt(past) = IDBulls(NB, byr, 2).Trim
                                    If IsDate(IDBulls(NB, byr, 12).Trim) Then bulloutdt(past) = IDBulls(NB, byr, 12).Trim
                                    done = True
                                    Exit For
                                End If
                            Next
                        End If
                    End If
                Next
            Next
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Writes pasture assignments into the bull records for pastyr. Pastures start at index 1, and
    ''' the loop runs until an entry containing "none". Without such an entry, Items(past) runs past
    ''' the end; the error is caught and clears sendbull.
    ''' </summary>
    Private Sub Setbullstosave()
        ' This section puts the bull in the new pasture
        Try
            Dim done As Boolean = False
            Dim A As Integer = 0
            Dim past As Integer = 1
            Do While Not Pasturelist.Items(past).ToString.Contains("none")
                temp = Pasturelist.Items(past).ToString
                For NB = 0 To TLBLLS - 1                                                ' check each bull for yr alignment
                    done = False
                    For x = 0 To TLBLLS - 1
                        ' A slot already holding pastyr is overwritten; otherwise the first empty
                        ' slot gets a new record.
                        For byr = 0 To 10                                               ' bull name in pasture overwrite record for same year
                            If Not BlinPst(past, x) Is Nothing Then
                                If BNM(NB) = BlinPst(past, x) Then
                                    If IDBulls(NB, byr, 0) = pastyr Then      ' same year
                                        IDBulls(NB, byr, 1) = temp.Trim
                                        If IsDate(breeddt(past)) Then IDBulls(NB, byr, 2) = breeddt(past)
                                        If IsDate(bulloutdt(past)) Then IDBulls(NB, byr, 12) = bulloutdt(past)
                                        done = True      'used this year so dont do anything
                                        Exit For
                                    ElseIf Not done Then
                                        If BNM(NB) = BlinPst(past, x) Then      'same bull with this year
                                            If IDBulls(NB, byr, 0) = "" Or IDBulls(NB, byr, 0) = Nothing Then

                                                'found record for this year

                                                For A = 0 To 12
                                                    ' Clears all 13 fields, 0 to 12, so nothing from an
                                                    ' earlier use of the slot survives.
                                                    IDBulls(NB, byr, A) = ""
                                                Next
                                                IDBulls(NB, byr, 0) = pastyr
                                                IDBulls(NB, byr, 1) = temp.Trim
                                                If IsDate(breeddt(past)) Then IDBulls(NB, byr, 2) = breeddt(past)
                                                If IsDate(bulloutdt(past)) Then IDBulls(NB, byr, 12) = bulloutdt(past)
                                                done = True
                                                Exit For
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        Next
                        If done Then Exit For
                    Next    'BlinPst
                Next        'bot no
                past += 1
            Loop
        Catch ex As Exception
            sendbull = False
        End Try
    End Sub
    Private Sub Bullslstbx_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bullslstbx.SelectedIndexChanged
        ' Nothing moves until a pasture is chosen; pasture 0 is never a target here.
        If past > 0 Then
            ' RemoveAt below changes the selection and raises this event again with nothing
            ' selected; this exit ends that second call.
            If Bullslstbx.SelectedIndex < 0 Then
                Exit Sub
            End If
            temp = Bullslstbx.Text            'get Bullname
            selected = Bullslstbx.SelectedIndex
            temp = Bullslstbx.SelectedItem.ToString   'get Bullname
            bullinpastlstbx.Items.Add(temp)           'move bull to pasture window
            For x = 0 To TLBLLS                        'find empty spot in BlinPst
                If BlinPst(past, x) Is Nothing Then 'put bull in this empty spot
                    BlinPst(past, x) = temp          'this is the spot
                    Exit For
                End If
            Next
            ' Marks that assignments have changed.
            sendbull = True
            Bullslstbx.Items.RemoveAt(selected)        'remove bull from Bull list
        End If
    End Sub
    ''' <summary>
    ''' With no selection, the pasture's BlinPst row is rebuilt from the list and closed with
    ''' Nothing so readers stop there. The row needs one slot beyond the listed bulls.
    ''' </summary>
    Private Sub bullinpastlstbx_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bullinpastlstbx.SelectedIndexChanged
        If bullinpastlstbx.SelectedIndex < 0 Then
            x = 0
            For Each item As String In bullinpastlstbx.Items
                BlinPst(past, x) = item.ToString

                x = x + 1
            Next
            BlinPst(past, x) = Nothing
        Else
            ' Removing the selected item clears the selection, which raises this event again and
            ' runs the rebuild branch.
            Dim temp1 As String = bullinpastlstbx.SelectedItem.ToString()
            Bullslstbx.Items.Add(temp1)
            bullinpastlstbx.Items.Remove(temp1)

        End If
    End Sub
    Private Sub relodbllsbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles relodbllsbtn.Click
        getbulls()
    End Sub
    ''' <summary>
    ''' File layout: first line pastcount - 1, then the largest bull count in any pasture, then for
    ''' each pasture a name line and a bull line with a trailing comma. For example, bulls B1 and B2
    ''' give "B1,B2,".
    ''' </summary>
    Private Sub SaveBPlists()
        ' The check is on the Bulls folder, which holds the file below; the file name is BLPst
        ' followed by the year.
        If Not My.Computer.FileSystem.DirectoryExists(Custdir & "\Bulls") Then
            Exit Sub
        End If
        Dim maxbulls As Integer = 0
        Dim count As Integer = 0
        Dim sptc As String = pastcount - 1
        Dim spb As String = TLBLLS - 1
        Dim fycnt As Integer = Fileyrlstbx.Items.Count
        Dim s As IO.StreamWriter
        ' False replaces any existing file for the year.
        s = My.Computer.FileSystem.OpenTextFileWriter(Custdir & "\Bulls\BLPst" & pastyr & ".kdp", False)
        temp = ""
        For past = 1 To pastcount
            temp = temp & Bull(past) & Chr(13) + Chr(10)
            count = 0
            For x = 0 To TLBLLS - 1
                If BlinPst(past, x) <> Nothing Then
                    temp = temp & BlinPst(past, x) & ","
                    count += 1
                    If count > maxbulls Then maxbulls = count
                Else
                    Exit For
                End If
            Next
            temp = temp & Chr(13) + Chr(10)
        Next
        temp = sptc & Chr(13) + Chr(10) & maxbulls & Chr(13) + Chr(10) & temp
        s.WriteLine(temp)
        s.Close()
    End Sub
    ''' <summary>
    ''' Reads every year file from styr to dyr. count counts files found, not years, so listbulls is
    ''' indexed by file order.
    ''' </summary>
    Private Sub GetBPlists()
        Dim maxbulls As Integer
        Dim yrs(20) As String
        Dim count As Integer = 0
        Dim maxpast As Integer = 0
        ' A call before this one may have shrunk listbulls below, so it gets its declared size back.
        ReDim listbulls(8, 20, 10)
        'get line count
        For z = styr To dyr
            bullyr = z
            If My.Computer.FileSystem.FileExists(Custdir & "\Bulls\BLPst" & bullyr & ".kdp") Then
                Dim s As IO.StreamReader
                s = My.Computer.FileSystem.OpenTextFileReader(Custdir & "\Bulls\BLPst" & bullyr & ".kdp")
                Try
                    Dim xx As Integer
                    Dim xs As Integer = s.ReadLine
                    xx = s.ReadLine
                    If xx > maxbulls Then maxbulls = xx
                    If xs > maxpast Then maxpast = xs
                    ReDim yrs(xs)
                    For past = 1 To xs
                        yrs(past) = s.ReadLine
                        ' "none" marks the end of the real pastures, so reading stops there.
                        If yrs(past) = "none" Then Exit For
                        temp = s.ReadLine
                        If temp Is Nothing Or temp <> "" Then
                            ' The trailing comma written by SaveBPlists leaves an empty last item,
                            ' which the Trim check skips.
                            Dim stmp() As String = Split(temp, ",") 'list of bopt
                            For x = 0 To stmp.Length - 1
                                If stmp(x).Trim <> "" Then listbulls(count, past, x) = stmp(x)
                            Next
                        End If
                    Next
                Finally
                    s.Close()
                End Try
                havebulls = True
                count += 1
            End If
        Next
        Dim bc As Integer = 0
        ' Flattens the data to "year,pasture,bull" entries: "/" between bulls, "@" between
        ' pastures and Chr(174) between years. For example, "2020,1,B1/2020,1,B2@2020,2,B3".
        If havebulls Then
            temp = ""
            y = 0
            For z = styr To dyr           ' this is each year
                If Not My.Computer.FileSystem.FileExists(Custdir & "\Bulls\BLPst" & z & ".kdp") Then Continue For
                For past = 1 To maxpast         ' this is each pasture in the yr
                    bc = 0
                    For x = 0 To maxbulls            'this is each bull in the pasture
                        If Not listbulls(y, past, x) Is Nothing Then
                            temp = temp & z & "," & past & "," & listbulls(y, past, x)
                            If x < maxbulls Then temp = temp & "/"
                            bc = bc + 1
                        End If
                    Next
                    temp = temp.Trim("/")
                    If past < maxpast And bc <= x Then
                        temp = temp & "@"
                    End If
                Next
                temp = temp.Trim("@")
                y = y + 1
                If z < dyr Then
                    temp = temp & Chr(174)
                End If
            Next
            temp = temp.Trim(Chr(174))
            temp = temp.Trim(Chr(174))
            temp = temp.Trim(Chr(174))
        End If
        ' end of populating strings

        ' now split up so that I can put them into an array

        Dim bb As Integer = dyr - styr
        x = bb
        ' ReDim without Preserve discards what was read above, so the data now survives only in
        ' temp. The new array holds at least bull positions 0 to 3 per pasture.
        ReDim listbulls(x, maxpast, Math.Max(3, maxbulls))
        Dim templine As String = ""

        Dim stmp1() As String = Split(temp, Chr(174))     'indicates the new bullyr
        For x = 0 To stmp1.Length - 1     'bullyr is x
            Dim stmp2() As String = Split(stmp1(x), "@")     'past
            For y = 0 To stmp2.Length - 1    'past is y + 1
                Dim stmp3() As String = Split(stmp2(y), "/") 'string of bulls 
                For z = 0 To stmp3.Length - 1
                    Dim stmp4() As String = Split(stmp3(z), ",")
                    listbulls(x, y + 1, z) = stmp3(z)
                    templine = templine & stmp3(z) & "/"
                Next
                templine = templine.Trim("/")
                templine = templine & "@"
            Next
            templine = templine.Trim("@")
            templine = templine & Chr(174)
        Next
        templine = templine.Trim(Chr(174))

        ' Load Array

        For x = 0 To bb
            For y = 1 To maxpast
                For z = 0 To 2
                    If Not listbulls(x, y, z) Is Nothing Then
                        ' Entries have the form year,pasture,bull, so bug(2) is the bull name.
                        Dim bug() As String = Split(listbulls(x, y, z), ",")
                        If bll(x, 0) = bug(2) Then
                            listbulls(x, y, z) = listbulls(x, y, z) & "," & BlinPst(x, 3) & "," & BlinPst(x, 4)
                        End If
                    End If
                Next
            Next
        Next
    End Sub
End Class
