' PLACEHOLDER
Public Class Calving_Book
    Inherits System.Windows.Forms.Form

End Class
