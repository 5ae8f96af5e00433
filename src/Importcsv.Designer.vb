Partial Class Importcsv
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportcsvFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadCattleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HerdsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Helptxbx As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents CowsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CalvesToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents herdlst As System.Windows.Forms.ListBox
    Friend WithEvents Herdlbl As System.Windows.Forms.Label
    Friend WithEvents CowsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CalvesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents Yeartxbx As System.Windows.Forms.TextBox
    Friend WithEvents Yearlbl As System.Windows.Forms.Label
    Friend WithEvents AddCattleToHerdToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AsCowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AsCalfToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Addcattleinfotxbx As System.Windows.Forms.TextBox
    Friend WithEvents applybtn As System.Windows.Forms.Button
    Friend WithEvents sourcecountlbl As System.Windows.Forms.Label
    Friend WithEvents entertxbx As System.Windows.Forms.TextBox
    Friend WithEvents entertxlbl As System.Windows.Forms.Label
    Friend WithEvents applytoallbtn As System.Windows.Forms.Button
    Friend WithEvents Messagetxbx As System.Windows.Forms.TextBox
    Friend WithEvents rmgrbx As System.Windows.Forms.GroupBox
    Friend WithEvents HBlbl As System.Windows.Forms.Label
    Friend WithEvents sprdlbl As System.Windows.Forms.Label
    Friend WithEvents rmhptxbx As System.Windows.Forms.TextBox
    Friend WithEvents rmextbtn As System.Windows.Forms.Button
    Friend WithEvents rmlst2 As System.Windows.Forms.ListBox
    Friend WithEvents rmsavebtn As System.Windows.Forms.Button
    Friend WithEvents rmlst1 As System.Windows.Forms.ListBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Matchpanel As System.Windows.Forms.Panel
    Friend WithEvents Matchradio1 As System.Windows.Forms.RadioButton
    Friend WithEvents matchlbl As System.Windows.Forms.Label
    Friend WithEvents MatchRadio2 As System.Windows.Forms.RadioButton
    Friend WithEvents Matchdonelbl As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents MatchRadio3 As System.Windows.Forms.RadioButton
    Friend WithEvents MatchLabel1 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Itemslst As System.Windows.Forms.ListBox
    Friend WithEvents listinfolbl As System.Windows.Forms.Label
    Friend WithEvents sortlst As System.Windows.Forms.ListBox
End Class
