' PLACEHOLDER
Public Class MoveOut
    Inherits System.Windows.Forms.Form

End Class
