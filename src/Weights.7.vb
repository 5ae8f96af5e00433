Partial Public Class Weights

    Private Sub Putyearweights()
        ' PLACEHOLDER
    End Sub

    Private Sub Yearfileget()
        ' PLACEHOLDER
    End Sub

    Private Sub checkdate()
        ' PLACEHOLDER
    End Sub

    Private Sub sortcalves()
        ' PLACEHOLDER
    End Sub

End Class
