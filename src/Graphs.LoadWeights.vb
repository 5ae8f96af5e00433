' Builds per-pasture, per-sex calf statistics for one year from the calf array. It clears the
' totals and primes the low trackers with sentinels, then scans every tag and slot whose column 5
' matches each pasture name. Qualifying records are summed and their highs and lows tracked, and
' the sums are then turned into averages. An exception shows a message and leaves the arrays
' partly filled.
Option Explicit On
Partial Public Class Graphs
    Inherits System.Windows.Forms.Form

    Private Sub getweights()
        For z = 0 To 10
            For x = 0 To 1
                calveswts(z, x) = 0
                Numclvs(z, x) = 0
                Avgwt(z, x) = 0

            Next
        Next
        Dim avgwt1 As Integer = 0
        Dim numclvs1 As Integer = 0
        Dim wtyr As String = Wtyr1
        ' This test must come before temp is cleared below.
        If temp = "2wt" Then wtyr = Wtyr2

        For x = 0 To 10   'clear the lows and top arrays
            ' Sentinels sit above any expected value, so the first qualifying record replaces
            ' them; untouched sentinels become 0 after the scan.
            low(x, 0) = 5
            low(x, 1) = 5
            lowwt(x, 0) = 1200
            lowwt(x, 1) = 1200
            high(x, 0) = 0
            high(x, 1) = 0
            topwt(x, 1) = 0
            topwt(x, 0) = 0

        Next
        tempnum2 = 0

        temp = ""
        Try
            For z = 0 To numpasturs 'need the number of the passture whose total you are computing, look in passturname for it
                For tg = 0 To alltgs
                    For y = 0 To 14
                        temp = calf(tg, y, 5)
                        If temp = Nothing Then calf(tg, y, 5) = "" 'just make it empty if delim wasnt there in the file
                        If calf(tg, y, 5).Trim = pastname(z) Then

                            ' sx keeps its previous value when column 2 matches none of these
                            ' strings.
                            If calf(tg, y, 2).ToUpper = "MALE" Or calf(tg, y, 2).ToUpper = "BULL" Then sx = 0
                            If calf(tg, y, 2).ToUpper = "FEMALE" Then sx = 1
                            temp = calf(tg, y, 8) & " " & calf(tg, y, 1) & " " & calf(tg, y, 6) & " " & calf(tg, 0, 0)
                            ' CDate throws on an unparsable date in column 1, which jumps to the
                            ' Catch.
                            If Val(calf(tg, y, 8)) > 0.5 AndAlso (CDate(calf(tg, y, 1)).Year).ToString = wtyr AndAlso Val(calf(tg, y, 6)) > 100 Then

                                Dim wt1 As Double = Val(calf(tg, y, 8))
                                Dim wt As Integer = CInt(Val(calf(tg, y, 6)))
                                calveswts(z, sx) = calveswts(z, sx) + wt1
                                Avgwt(z, sx) = Avgwt(z, sx) + wt
                                If wt1 > high(z, sx) Then high(z, sx) = wt1
                                If wt1 < low(z, sx) Then low(z, sx) = wt1
                                If wt > topwt(z, sx) Then topwt(z, sx) = wt
                                If wt < lowwt(z, sx) And wt > 100 Then lowwt(z, sx) = wt
                                'add in now the number of calves
                                Numclvs(z, sx) = Numclvs(z, sx) + 1

                            End If

                        End If

                    Next
                Next
                ' A sentinel still in place means no calf qualified, so 0 is shown instead.
                If lowwt(z, 0) = 1200 Then lowwt(z, 0) = 0
                If lowwt(z, 1) = 1200 Then lowwt(z, 1) = 0
                If low(z, 0) = 5 Then low(z, 0) = 0
                If low(z, 1) = 5 Then low(z, 1) = 0
            Next
            For z = 0 To numpasturs
                For sx = 0 To 1
                    ' Rounds the mean to two decimals, e.g. 5.3 over 3 calves gives 176.67, CInt
                    ' gives 177, and dividing by 100 gives 1.77.
                    If Numclvs(z, sx) > 0 Then calveswts(z, sx) = CInt(calveswts(z, sx) / Numclvs(z, sx) * 100) / 100
                    ' Column 6 averages are rounded to whole numbers.
                    If Numclvs(z, sx) > 0 Then Avgwt(z, sx) = CInt(Avgwt(z, sx) / Numclvs(z, sx))

                Next
            Next


        Catch ex As Exception

            MessageBox.Show("Sorry.  There's a problem with the calves records- all calves must have a farm tag and a sex in their record-Use Search to find the problem calves-they may be in any year-try " + ex.Message)
            ' temp holds the text last built from the record being read when the error hit.
            If tg <= alltgs Then MessageBox.Show(" Look at " & temp & "'s calves records for a missing or incorrect entry")
            Exit Sub
        End Try
    End Sub
End Class
