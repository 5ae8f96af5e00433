Partial Class Mainpage
    Inherits System.Windows.Forms.Form

    Friend WithEvents Ccolortxbx As System.Windows.Forms.TextBox
    Friend WithEvents Cdatetxbx As System.Windows.Forms.TextBox
    Friend WithEvents Cyeartxbx As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripweights As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripEditlistsbtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents Notetoolstrbtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSearchbtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents CowIDtxbx As System.Windows.Forms.TextBox
    Friend WithEvents Cnamelbl As System.Windows.Forms.Label
    Friend WithEvents todaylbl As System.Windows.Forms.Label
    Friend WithEvents CowTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents Cbodycolist As System.Windows.Forms.ListBox
    Friend WithEvents Cpastlist As System.Windows.Forms.ListBox
    Friend WithEvents Csizelst As System.Windows.Forms.ListBox
    Friend WithEvents Cfacecolst As System.Windows.Forms.ListBox
    Friend WithEvents CHeathlst As System.Windows.Forms.ListBox
    Friend WithEvents Ccondlst As System.Windows.Forms.ListBox
    Friend WithEvents Cmothlst As System.Windows.Forms.ListBox
    Friend WithEvents Cdisposlist As System.Windows.Forms.ListBox
    Friend WithEvents Cbaglst As System.Windows.Forms.ListBox
    Friend WithEvents Cfeetlst As System.Windows.Forms.ListBox
    Friend WithEvents Ctreatlist As System.Windows.Forms.ListBox
    Friend WithEvents Cezelst As System.Windows.Forms.ListBox
    Friend WithEvents FileSystemWatcher1 As System.IO.FileSystemWatcher
    Friend WithEvents TreePanel As System.Windows.Forms.Panel
    Friend WithEvents TreeBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TreeBox18 As System.Windows.Forms.TextBox
    Friend WithEvents TreeBox17 As System.Windows.Forms.TextBox
    Friend WithEvents TreeBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TreeBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TreeBox14 As System.Windows.Forms.TextBox
End Class
