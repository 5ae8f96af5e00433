Partial Public Class Grazing

    Private Sub Get_pastnames()
        ' PLACEHOLDER
    End Sub

    Private Sub getdaysgrazed()
        ' PLACEHOLDER
    End Sub

    Private Sub getdaysrested()
        ' PLACEHOLDER
    End Sub

    Private Sub loadfrmpastures()
        ' PLACEHOLDER
    End Sub

    Private Sub saveGpsts()
        ' PLACEHOLDER
    End Sub

    Private Sub savegpsgrid()
        ' PLACEHOLDER
    End Sub

End Class
