Partial Class Grazing

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        ' PLACEHOLDER
    End Sub

End Class
