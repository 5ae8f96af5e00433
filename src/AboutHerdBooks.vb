' PLACEHOLDER
Public Class AboutHerdBooks
    Inherits System.Windows.Forms.Form

End Class
