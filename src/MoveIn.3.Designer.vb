Partial Class MoveIn

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        ' PLACEHOLDER
    End Sub

End Class
