Partial Public Class SendtoPasture

    Private Sub Newsaveyearfile2()
        ' PLACEHOLDER
    End Sub

    Private Sub ResortfoundCow()
        ' PLACEHOLDER
    End Sub

    Private Sub TESTResortCow()
        ' PLACEHOLDER
    End Sub

    Private Sub findcow()
        ' PLACEHOLDER
    End Sub

    Private Sub getbulls()
        ' PLACEHOLDER
    End Sub

    Private Sub saveYearlyBulls()
        ' PLACEHOLDER
    End Sub

    Private Sub getcowdir()
        ' PLACEHOLDER
    End Sub

    Private Sub loadnewyear()
        ' PLACEHOLDER
    End Sub

    Private Sub playclick()
        ' PLACEHOLDER
    End Sub

End Class
