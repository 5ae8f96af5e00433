Partial Public Class Graphs

    Private Sub getthecalves1()
        ' PLACEHOLDER
    End Sub

    Private Sub loadpasturecows()
        ' PLACEHOLDER
    End Sub

End Class
