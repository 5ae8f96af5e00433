' PLACEHOLDER
Public Class Transfer
    Inherits System.Windows.Forms.Form

End Class
