Partial Public Class Mainpage

    Private Sub getcowdir()
        ' PLACEHOLDER
    End Sub

    Private Sub putcowdir()
        ' PLACEHOLDER
    End Sub

    Private Sub getcowrecord()
        ' PLACEHOLDER
    End Sub

    Private Sub putcowrecord()
        ' PLACEHOLDER
    End Sub

    Private Sub getcalfrecord()
        ' PLACEHOLDER
    End Sub

    Private Sub putcalfrecord()
        ' PLACEHOLDER
    End Sub

    Private Sub getcow()
        ' PLACEHOLDER
    End Sub

    Private Sub gettree()
        ' PLACEHOLDER
    End Sub

    Private Sub puttree()
        ' PLACEHOLDER
    End Sub

    Private Sub gettreecow()
        ' PLACEHOLDER
    End Sub

    Private Sub converttree()
        ' PLACEHOLDER
    End Sub

    Private Sub getherdsz()
        ' PLACEHOLDER
    End Sub

    Private Sub getherds()
        ' PLACEHOLDER
    End Sub

    Private Sub getherdtags()
        ' PLACEHOLDER
    End Sub

    Private Sub saveHerdtags()
        ' PLACEHOLDER
    End Sub

    Private Sub getaccounts()
        ' PLACEHOLDER
    End Sub

    Private Sub saveaccounts()
        ' PLACEHOLDER
    End Sub

    Private Sub GetNewtags()
        ' PLACEHOLDER
    End Sub

    Private Sub PutNewtags()
        ' PLACEHOLDER
    End Sub

    Private Sub cfsave()
        ' PLACEHOLDER
    End Sub

    Private Sub fillcalfboxes()
        ' PLACEHOLDER
    End Sub

    Private Sub checkcalvesinout()
        ' PLACEHOLDER
    End Sub

    Private Sub Deletecalf()
        ' PLACEHOLDER
    End Sub

    Private Sub Getgridinfo()
        ' PLACEHOLDER
    End Sub

    Private Sub Backup()
        ' PLACEHOLDER
    End Sub

    Private Sub restoreherds()
        ' PLACEHOLDER
    End Sub

    Private Sub playclick()
        ' PLACEHOLDER
    End Sub

    Friend Sub getlists()
        ' PLACEHOLDER
    End Sub

    Private Sub savelists()
        ' PLACEHOLDER
    End Sub

End Class
