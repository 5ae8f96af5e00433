' Declares the controls and components of a Windows Forms window as Friend WithEvents fields, so
' any code in the same assembly can reach them, and handlers written with Handles clauses follow
' whichever object a field holds. Assigning a new object to one of these fields moves those
' handlers to it. Every field starts as Nothing until something assigns it. Besides text boxes,
' buttons, labels and list boxes, the set includes group boxes, a menu strip with items, a
' progress bar, a tooltip, a file-open dialog and the printing components.
Partial Public Class CLIA
    Inherits System.Windows.Forms.Form

    Friend WithEvents cliahelptxt As System.Windows.Forms.TextBox
    Friend WithEvents cliahelpbtn As System.Windows.Forms.Button
    Friend WithEvents makefilebtn As System.Windows.Forms.Button
    ''' <summary>
    ''' Setting Value outside the bar's Minimum to Maximum range throws ArgumentOutOfRangeException,
    ''' so any progress count must be clamped or its range set first.
    ''' </summary>
    Friend WithEvents ClIAPgsbar As System.Windows.Forms.ProgressBar
    ''' <summary>
    ''' A ListBox holds arbitrary objects and shows each one through its ToString result.
    ''' </summary>
    Friend WithEvents Foundlist As System.Windows.Forms.ListBox
    Friend WithEvents Importbtn As System.Windows.Forms.Button
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ExitAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtDocument As System.Windows.Forms.TextBox
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    ''' <summary>
    ''' ShowDialog returns DialogResult.OK only when the user confirms a choice, so FileName should
    ''' be read only after that result.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' A PrintDocument is a component rather than a visible control; it raises PrintPage once per
    ''' page and keeps printing while the handler sets HasMorePages to True.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents CLIAexitbtn As System.Windows.Forms.Button
    Friend WithEvents Formfilegbx As System.Windows.Forms.GroupBox
    Friend WithEvents Accountlbl As System.Windows.Forms.Label
    ''' <summary>
    ''' A ToolTip is not placed on the form; its text is attached to individual controls through
    ''' SetToolTip.
    ''' </summary>
    Friend WithEvents CLIAToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Sortbtn As System.Windows.Forms.Button
    Friend WithEvents StartHelplbl As System.Windows.Forms.Label
    Friend WithEvents Add1btn As System.Windows.Forms.Button
    Friend WithEvents Entertgsgbx As System.Windows.Forms.GroupBox
    Friend WithEvents Taghelptx As System.Windows.Forms.TextBox
    Friend WithEvents Enterbtn As System.Windows.Forms.Button
    Friend WithEvents Sortdatelst As System.Windows.Forms.ListBox
    Friend WithEvents Cliahpbtn As System.Windows.Forms.Button
    Friend WithEvents SaveFiles As System.Windows.Forms.Button
    Friend WithEvents ClearListbtn As System.Windows.Forms.Button
    Friend WithEvents TagYearbox As System.Windows.Forms.TextBox
    Friend WithEvents Fillbtn As System.Windows.Forms.Button
    Friend WithEvents Subtractbtn As System.Windows.Forms.Button
    Friend WithEvents Gettagsbtn As System.Windows.Forms.Button
    Friend WithEvents Exittagsbtn As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents entrybox As System.Windows.Forms.TextBox
    Friend WithEvents Taglistbx As System.Windows.Forms.ListBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents Headcountlbl As System.Windows.Forms.Label
    Friend WithEvents Cliaheadlbl As System.Windows.Forms.Label
    Friend WithEvents EnterCLIANumbersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreateCsvfileToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProducerAccountToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents starttxt As System.Windows.Forms.TextBox
End Class
