' PLACEHOLDER
Public Class Bulls
    Inherits System.Windows.Forms.Form

End Class
