' PLACEHOLDER
Public Class RemoveCCIA
    Inherits System.Windows.Forms.Form

End Class
