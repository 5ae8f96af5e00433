Partial Public Class Mainpage
    Inherits System.Windows.Forms.Form

End Class
