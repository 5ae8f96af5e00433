Partial Public Class Treatment

    Private Sub Getgridinfo()
        ' PLACEHOLDER
    End Sub

    Private Sub calctreatdays()
        ' PLACEHOLDER
    End Sub

    Private Sub getcowdir()
        ' PLACEHOLDER
    End Sub

    Private Sub gettreatedfiles()
        ' PLACEHOLDER
    End Sub

    Private Sub loadcalves()
        ' PLACEHOLDER
    End Sub

End Class
