Partial Class Grazing
    Inherits System.Windows.Forms.Form

    Private WithEvents itemlbl As Label
    Private WithEvents herdlbl As Label
End Class
