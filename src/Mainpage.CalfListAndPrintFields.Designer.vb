Partial Class Mainpage
    Inherits System.Windows.Forms.Form

    Friend WithEvents cfhealthlst As System.Windows.Forms.ListBox
    Friend WithEvents cfcondlst As System.Windows.Forms.ListBox
    Friend WithEvents LastCalf As System.Windows.Forms.Label
    Friend WithEvents cfcliapluslbl As System.Windows.Forms.Label
    Friend WithEvents cfcliaminuslbl As System.Windows.Forms.Label
    Friend WithEvents cftgpluslbl As System.Windows.Forms.Label
    Friend WithEvents cftgminuslbl As System.Windows.Forms.Label
    Friend WithEvents PhotoFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Setphotobtn As System.Windows.Forms.Button
    Friend WithEvents Treeeditlbl As System.Windows.Forms.Label
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents Getcowbtn As System.Windows.Forms.Button
    Friend WithEvents Newcalfbtn As System.Windows.Forms.Button
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Ccfnumlbl As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cfyrsrtlbx As System.Windows.Forms.ListBox
    Friend WithEvents tagingsystemlst As System.Windows.Forms.CheckedListBox
    Friend WithEvents TagSystemMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetDirectoryForFilesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents ExitHerdBooksToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents yrpluslbl As System.Windows.Forms.Label
    Friend WithEvents yrminuslbl As System.Windows.Forms.Label
    Friend WithEvents Cyrminulbl As System.Windows.Forms.Label
    Friend WithEvents cyrpluslbl As System.Windows.Forms.Label
    Friend WithEvents cfdatAdlbl As System.Windows.Forms.Label
    Friend WithEvents cfdtminuslbl As System.Windows.Forms.Label
    Friend WithEvents dayminuslbl As System.Windows.Forms.Label
    Friend WithEvents Cdaypluslbl As System.Windows.Forms.Label
    Friend WithEvents DeleteCalfToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents CwRemovelbl As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents NotesPanel1 As System.Windows.Forms.Panel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents NotesExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NotesSaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NotesUndoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
