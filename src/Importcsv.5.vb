Partial Public Class Importcsv

    Private Sub getcowrecord()
        ' PLACEHOLDER
    End Sub

    Private Sub getherdsz()
        ' PLACEHOLDER
    End Sub

    Private Sub matchheaders()
        ' PLACEHOLDER
    End Sub

    Private Sub matchsend()
        ' PLACEHOLDER
    End Sub

End Class
