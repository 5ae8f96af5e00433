' Reads and writes a form's calf and pasture records through shared form-level fields instead of
' parameters. getcalf scans the current herd's block of the calf file for rows whose first field
' is the pasture year, the next year, or empty, and passes each matching row to putcalf. putcalf
' writes a 10-character name into a fixed offset of that row. Newsaveyearfile writes the year's
' pasture file as sections of bull names, the cow list and 21 pasture lists, each ending in a
' Chr(162) marker. The calf routines need herdnumber, pastyr, currentyr, past, Bull and sendpast
' to be set first, and putcalf needs sireline, pcount and ptemp from getcalf.
Option Strict Off
Option Explicit On
Partial Public Class SendtoPasture
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Scans rows y = 0 to 13 of the herd's block. It reads only the first field of each row,
    ''' because count stays 0 and x stays 1. Any number of rows can match and be written, but an
    ''' empty row ends the scan only when currentyr equals pastyr.
    ''' </summary>
    Private Sub getcalf()
        ' Resetting sireline to -1 makes putcalf do nothing unless a row below has matched.
        sireline = -1
        out = "no"
        y = 0
        Do
            count = 0
            x = 1

            ' temp is filled with Cf(1) spaces before FileGet fills it with the field.
            temp = Space(Cf(x))

            ' Each herd owns 7140 records, which is 14 rows of 510, and record numbers start at 1.
            ' For example, herdnumber 2 and y 3 give 14280 + 1530 + 0 + 1 = 15811.
            line = ((herdnumber * 7140) + (y * 510) + count) + 1
            FileGet(Calffilenum, temp, line)
            temp = temp.Trim
            ' A "#" or blank first field is handled only for the current year. That row gets
            ' Bull(past - 1) at offset 280 and the scan stops there. In any other year the blank
            ' row falls through to the checks below and scanning continues.
            If (temp = "#" Or temp = "") And x = 1 Then
                If currentyr = pastyr Then
                    sireline = y
                    ptemp = Bull(past - 1).Trim
                    pcount = 280
                    putcalf()

                    Exit Do

                End If
            End If
            ' A row whose first field is the pasture year gets sendpast(past) at offset 270. The
            ' loop keeps going, so later rows with the same year are also written.
            If temp.Trim = pastyr And x = 1 Then
                sireline = y
                pcount = 270
                ptemp = sendpast(past).Trim
                putcalf()
            End If
            ' CInt throws if pastyr is not numeric. A row for the following year, for example 2021
            ' when pastyr is "2020", gets Bull(past - 1) at offset 280.
            If temp.Trim = CStr(CInt(pastyr) + 1) Then

                ptemp = Bull(past - 1).Trim

                sireline = y
                pcount = 280
                putcalf()
            End If
            ' Stopping after y = 13 keeps the scan to exactly 14 rows, which matches the
            ' 7140-record herd stride, so it never reads into the next herd's block.
            y = y + 1
        Loop Until y > 13
    End Sub

    ''' <summary>
    ''' Writes ptemp into row sireline of the current herd, pcount records into the row. It uses the
    ''' same herd and row arithmetic that getcalf uses for reading.
    ''' </summary>
    Private Sub putcalf()
        ' This guard clears Doit and writes nothing when no row was chosen.
        If sireline = -1 Then Doit = False : Exit Sub
        ' Padding keeps the written field 10 characters wide whatever the name length. A ptemp
        ' longer than 10 characters is cut to its first 10 characters.
        temp = ptemp.PadRight(10).Substring(0, 10)

        ' For example, herdnumber 2, sireline 3 and pcount 270 give 14280 + 1530 + 270 + 1 =
        ' 16081.
        line = ((herdnumber * 7140) + ((sireline * 510) + pcount)) + 1
        FilePut(calffilenum, temp, line)
    End Sub
    ''' <summary>
    ''' Sets formsize, shows the Bulls form and the relodbllsbtn button, and clears the shared temp
    ''' string.
    ''' </summary>
    Public Sub Bullsbtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Bullsbtn.Click
        formsize = True
        Bulls.Show()
        temp = ""

        relodbllsbtn.Show()

    End Sub

    ''' <summary>
    ''' Rebuilds the year's pasture file from the form's list boxes. It writes the output with
    ''' Write, so each value becomes a quoted, comma-separated field.
    ''' </summary>
    Private Sub Newsaveyearfile()
        'when we have a pasture file already fro this year delete and start again
        If Val(pastyr) < 1950 Or Val(pastyr) > 2100 Then Exit Sub


        ' Chr(162) marks the end of each list section, so a reader can tell where a
        ' variable-length list stops.
        Dim eor As String = Chr(162)
        Try
            ' The file deleted here has the .kdp extension, while the file written below has the
            ' .hbp extension.
            If My.Computer.FileSystem.FileExists(Custdir & "\Pastures\" & pastyr & ".kdp") Then
                My.Computer.FileSystem.DeleteFile(Custdir & "\Pastures\" & pastyr & ".kdp")
            End If

            ' Pasturelist must hold at least 21 items. sendpast is filled from index 1, so
            ' sendpast(n) holds Pasturelist item n - 1. A shorter list throws, and the Catch below
            ' reports it.
            For p = 0 To 20
                sendpast(p + 1) = Pasturelist.Items(p)
            Next

            ' When the box is empty, this exits before any file is opened, so nothing needs
            ' closing.
            If Yeartxbx.Text.Trim = "" Then MessageBox.Show("You must enter a four digit Year in upper box") : Exit Sub
            filenum = FreeFile()
            ' Opening in Output mode creates the .hbp file or truncates an existing one.
            FileOpen(filenum, Custdir & "\Pastures\" & pastyr & ".hbp", (OpenMode.Output))

            ' Slot 0 is always written as "culled", whatever it held before.
            Bull(0) = "culled"
            z = 0
            ' Writes exactly 22 names, Bull(0) to Bull(21), with no end marker after them. A
            ' Nothing entry compares equal to "" here, so every name written is either a trimmed
            ' value or "none".
            Do     ' create bull file 

                If Bull(z) = "" Or Bull(z) = Nothing Then Bull(z) = "none"
                Bull(z) = Bull(z).Trim
                Write(filenum, Bull(z))
                z = z + 1
            Loop Until z = 22


            ' Section "0" holds the cow list. Its items are trimmed before they are written.
            temp = "0"
            Write(filenum, temp)   'The Cowlist
            If Cowlist.Items.Count > 0 Then


                For p = 0 To Cowlist.Items.Count - 1
                    temp = CStr(Cowlist.Items(p)).Trim
                    Write(filenum, temp)
                Next
            End If
            ' Ends the cow list section.
            Write(filenum, eor)
            z = 1

            ' Each pass handles one z from 1 to 21. Only the If block matching z runs, so sections
            ' are written in order, each headed by its number.
            Do
                ' sendpast entries are normalized here but not written in this loop. Normalizing
                ' them keeps later calls such as getcalf's sendpast(past).Trim from meeting
                ' Nothing.
                If sendpast(z) Is Nothing Then sendpast(z) = ""
                sendpast(z) = sendpast(z).Trim



                If z = 1 Then

                    temp = "1"
                    Write(filenum, temp)
                    If Pasture1.Items.Count > 0 Then


                        For p = 0 To Pasture1.Items.Count - 1
                            ' Pasture items are converted to strings without trimming, unlike cow
                            ' list items.
                            temp = Pasture1.Items(p)
                            Write(filenum, temp)

                        Next

                    End If
                    Write(filenum, eor)   'end the  Pasture list
                End If

                If z = 2 Then
                    temp = "2"
                    Write(filenum, temp)
                    If Pasture2.Items.Count > 0 Then


                        For p = 0 To Pasture2.Items.Count - 1
                            temp = Pasture2.Items(p)
                            Write(filenum, temp)
                        Next

                    End If
                    Write(filenum, eor)
                End If
                If z = 3 Then
                    temp = "3"
                    Write(filenum, temp)
                    If Pasture3.Items.Count > 0 Then


                        For p = 0 To Pasture3.Items.Count - 1
                            temp = Pasture3.Items(p)
                            Write(filenum, temp)
                        Next

                    End If
                    Write(filenum, eor)
                End If
                If z = 4 Then
                    temp = "4"
                    Write(filenum, temp)
                    If Pasture4.Items.Count > 0 Then


                        For p = 0 To Pasture4.Items.Count - 1
                            temp = Pasture4.Items(p)
                            Write(filenum, temp)
                        Next

                    End If
                    Write(filenum, eor)
                End If
                If z = 5 Then
                    temp = "5"
                    Write(filenum, temp)
                    If Pasture5.Items.Count > 0 Then


                        For p = 0 To Pasture5.Items.Count - 1
                            temp = Pasture5.Items(p)
                            Write(filenum, temp)
                        Next

                    End If
                    Write(filenum, eor)
                End If
                If z = 6 Then
                    temp = "6"
                    Write(filenum, temp)
                    If Pasture6.Items.Count > 0 Then


                        For p = 0 To Pasture6.Items.Count - 1
                            temp = Pasture6.Items(p)
                            Write(filenum, temp)
                        Next

                    End If
                    Write(filenum, eor)
                End If
                If z = 7 Then
                    temp = "7"
                    Write(filenum, temp)
                    If Pasture7.Items.Count > 0 Then


                        For p = 0 To Pasture7.Items.Count - 1
                            temp = Pasture7.Items(p)
                            Write(filenum, temp)
                        Next

                    End If
                    Write(filenum, eor)
                End If
                If z = 8 Then
                    temp = "8"
                    Write(filenum, temp)
                    If Pasture8.Items.Count > 0 Then


                        For p = 0 To Pasture8.Items.Count - 1
                            temp = Pasture8.Items(p)
                            Write(filenum, temp)
                        Next

                    End If
                    Write(filenum, eor)
                End If
                If z = 9 Then
                    temp = "9"
                    Write(filenum, temp)
                    If Pasture9.Items.Count > 0 Then


                        For p = 0 To Pasture9.Items.Count - 1
                            temp = Pasture9.Items(p)
                            Write(filenum, temp)
                        Next

                    End If
                    Write(filenum, eor)
                End If
                If z = 10 Then
                    temp = "10"
                    Write(filenum, temp)
                    If Pasture10.Items.Count > 0 Then


                        For p = 0 To Pasture10.Items.Count - 1
                            temp = Pasture10.Items(p)
                            Write(filenum, temp)
                        Next

                    End If
                    Write(filenum, eor)
                End If
                If z = 11 Then
                    temp = "11"
                    Write(filenum, temp)
                    If Pasture11.Items.Count > 0 Then


                        For p = 0 To Pasture11.Items.Count - 1
                            temp = Pasture11.Items(p)
                            Write(filenum, temp)
                        Next

                    End If
                    Write(filenum, eor)
                End If
                If z = 12 Then
                    temp = "12"
                    Write(filenum, temp)
                    If Pasture12.Items.Count > 0 Then


                        For p = 0 To Pasture12.Items.Count - 1
                            temp = Pasture12.Items(p)
                            Write(filenum, temp)
                        Next

                    End If
                    Write(filenum, eor)
                End If
                If z = 13 Then
                    temp = "13"
                    Write(filenum, temp)
                    If Pasture13.Items.Count > 0 Then


                        For p = 0 To Pasture13.Items.Count - 1
                            temp = Pasture13.Items(p)
                            Write(filenum, temp)
                        Next

                    End If
                    Write(filenum, eor)
                End If
                If z = 14 Then
                    temp = "14"
                    Write(filenum, temp)
                    If Pasture14.Items.Count > 0 Then


                        For p = 0 To Pasture14.Items.Count - 1
                            temp = Pasture14.Items(p)
                            Write(filenum, temp)
                        Next

                    End If
                    Write(filenum, eor)
                End If
                If z = 15 Then
                    temp = "15"
                    Write(filenum, temp)
                    If Pasture15.Items.Count > 0 Then


                        For p = 0 To Pasture15.Items.Count - 1
                            temp = Pasture15.Items(p)
                            Write(filenum, temp)
                        Next

                    End If
                    Write(filenum, eor)
                End If

                If z = 16 Then
                    temp = "16"
                    Write(filenum, temp)
                    If Pasture16.Items.Count > 0 Then


                        For p = 0 To Pasture16.Items.Count - 1
                            temp = Pasture16.Items(p)
                            Write(filenum, temp)
                        Next

                    End If
                    Write(filenum, eor)
                End If

                If z = 17 Then
                    temp = "17"
                    Write(filenum, temp)
                    If Pasture17.Items.Count > 0 Then


                        For p = 0 To Pasture17.Items.Count - 1
                            temp = Pasture17.Items(p)
                            Write(filenum, temp)
                        Next

                    End If
                    Write(filenum, eor)
                End If

                If z = 18 Then
                    temp = "18"
                    Write(filenum, temp)
                    If Pasture18.Items.Count > 0 Then


                        For p = 0 To Pasture18.Items.Count - 1
                            temp = Pasture18.Items(p)
                            Write(filenum, temp)
                        Next

                    End If
                    Write(filenum, eor)
                End If

                If z = 19 Then
                    temp = "19"
                    Write(filenum, temp)
                    If Pasture19.Items.Count > 0 Then


                        For p = 0 To Pasture19.Items.Count - 1
                            temp = Pasture19.Items(p)
                            Write(filenum, temp)
                        Next

                    End If
                    Write(filenum, eor)
                End If
                If z = 20 Then
                    temp = "20"
                    Write(filenum, temp)
                    If Pasture20.Items.Count > 0 Then


                        For p = 0 To Pasture20.Items.Count - 1
                            temp = Pasture20.Items(p)
                            Write(filenum, temp)
                        Next

                    End If
                    Write(filenum, eor)
                End If
                ' Section 21 has no closing marker, so the file ends right after its last item.
                If z = 21 Then
                    temp = "21"
                    Write(filenum, temp)
                    If Pasture21.Items.Count > 0 Then


                        For p = 0 To Pasture21.Items.Count - 1
                            temp = Pasture21.Items(p)
                            Write(filenum, temp)
                        Next

                    End If

                End If
                z = z + 1

            Loop Until z > 21
            ' FileClose with no arguments closes every file opened with FileOpen.
            FileClose()
        Catch ex As Exception
            ' After an error the handler shows the message, closes the files and exits, so neither
            ' the button text nor the year list is updated.
            MessageBox.Show("An Error has occured while saving" & pastyr & " Working Pasture files---Please Inform Developer" & ex.Message)
            FileClose()
            Exit Sub
        End Try

        ' These two steps run only after a successful write. The button shows which year was
        ' saved, and getYearfilelist refreshes the list of saved years.
        SaveListsbtn.Text = pastyr & " files saved"
        getYearfilelist()
    End Sub

End Class
