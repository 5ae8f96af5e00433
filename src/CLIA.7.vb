Partial Public Class CLIA

    Private Sub FindcsvCalfdaterange()
        ' PLACEHOLDER
    End Sub

    Private Function checkRFIDlist(ByVal Temp3 As String) As String
        ' PLACEHOLDER
        Return Nothing
    End Function

    Private Sub getherdtags()
        ' PLACEHOLDER
    End Sub

    Private Sub playclick()
        ' PLACEHOLDER
    End Sub

End Class
