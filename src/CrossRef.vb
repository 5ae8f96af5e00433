' PLACEHOLDER
Public Class CrossRef
    Inherits System.Windows.Forms.Form

End Class
