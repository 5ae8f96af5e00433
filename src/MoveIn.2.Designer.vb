Partial Class MoveIn
    Inherits System.Windows.Forms.Form

End Class
