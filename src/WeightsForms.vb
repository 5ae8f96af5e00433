Imports System
Imports System.Threading
Imports Microsoft.Win32
Imports System.Security
Imports System.Globalization.CultureInfo
Partial Public Class Weights
    Inherits System.Windows.Forms.Form

End Class
