Partial Class SendtoPasture
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents SaveListsbtn As System.Windows.Forms.Button
    Friend WithEvents Yeartxbx As System.Windows.Forms.TextBox
    Friend WithEvents Cowlist As System.Windows.Forms.ListBox
    Friend WithEvents totalcountlbl As System.Windows.Forms.Label
    Friend WithEvents Pasture1 As System.Windows.Forms.ListBox
    Friend WithEvents Pasture2 As System.Windows.Forms.ListBox
    Friend WithEvents Pasture3 As System.Windows.Forms.ListBox
    Friend WithEvents Pasture4 As System.Windows.Forms.ListBox
    Friend WithEvents Pasture5 As System.Windows.Forms.ListBox
    Friend WithEvents Pasture6 As System.Windows.Forms.ListBox
    Friend WithEvents Pasturelist As System.Windows.Forms.ListBox
    Friend WithEvents Bulllist As System.Windows.Forms.ListBox
    Friend WithEvents Bullnametxbx As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Pastcountlbl As System.Windows.Forms.Label
    Friend WithEvents Bullcountlbl As System.Windows.Forms.Label
    Friend WithEvents Pasturenmlbl As System.Windows.Forms.Label
    Friend WithEvents Pastureslbl As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Clearbtn As System.Windows.Forms.Button
    Friend WithEvents PastureToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents Helpbtn As System.Windows.Forms.Button
    Friend WithEvents Helptxbx As System.Windows.Forms.TextBox
    Friend WithEvents herdcountlbl As System.Windows.Forms.Label
    Friend WithEvents Sendtopastbtn As System.Windows.Forms.Button
    Friend WithEvents currentyrtxbx As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Pasture7 As System.Windows.Forms.ListBox
    Friend WithEvents Fileyrlstbx As System.Windows.Forms.ListBox
    Friend WithEvents Fileslbl As System.Windows.Forms.Label
    Friend WithEvents Bullsbtn As System.Windows.Forms.Button
    Friend WithEvents ProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents herdsbtn As System.Windows.Forms.Button
    Friend WithEvents herdslst As System.Windows.Forms.ListBox
    Friend WithEvents herdlbl As System.Windows.Forms.Label
    Friend WithEvents culllable As System.Windows.Forms.Label
    Friend WithEvents Pasture11 As System.Windows.Forms.ListBox
    Friend WithEvents Pasture10 As System.Windows.Forms.ListBox
    Friend WithEvents Pasture9 As System.Windows.Forms.ListBox
    Friend WithEvents Pasture8 As System.Windows.Forms.ListBox
    Friend WithEvents addnewcowsbtn As System.Windows.Forms.Button
    Friend WithEvents Delselct As System.Windows.Forms.Button
End Class
