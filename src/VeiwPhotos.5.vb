Partial Public Class VeiwPhotos

    Private Sub ResizeImage(ByVal size As Integer)
        ' PLACEHOLDER
    End Sub

    Private Sub Zoom(ByVal scale As Double)
        ' PLACEHOLDER
    End Sub

    Private Sub cowdir()
        ' PLACEHOLDER
    End Sub

    Private Sub playclick()
        ' PLACEHOLDER
    End Sub

End Class
