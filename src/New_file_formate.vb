' PLACEHOLDER
Public Class New_file_formate
    Inherits System.Windows.Forms.Form

End Class
