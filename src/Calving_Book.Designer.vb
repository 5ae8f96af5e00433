<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Calving_Book
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Countlbl = New System.Windows.Forms.Label()
        Me.Previewbtn = New System.Windows.Forms.Button()
        Me.Printbtn = New System.Windows.Forms.Button()
        Me.exitbtn = New System.Windows.Forms.Button()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.SuspendLayout()
        '
        'Countlbl
        '
        Me.Countlbl.Location = New System.Drawing.Point(12, 12)
        Me.Countlbl.Name = "Countlbl"
        Me.Countlbl.Size = New System.Drawing.Size(276, 20)
        Me.Countlbl.Text = "Active cows"
        '
        'Previewbtn
        '
        Me.Previewbtn.Location = New System.Drawing.Point(12, 40)
        Me.Previewbtn.Name = "Previewbtn"
        Me.Previewbtn.Size = New System.Drawing.Size(130, 25)
        Me.Previewbtn.Text = "Print Preview"
        '
        'Printbtn
        '
        Me.Printbtn.Location = New System.Drawing.Point(158, 40)
        Me.Printbtn.Name = "Printbtn"
        Me.Printbtn.Size = New System.Drawing.Size(130, 25)
        Me.Printbtn.Text = "Print"
        '
        'exitbtn
        '
        Me.exitbtn.Location = New System.Drawing.Point(158, 75)
        Me.exitbtn.Name = "exitbtn"
        Me.exitbtn.Size = New System.Drawing.Size(130, 25)
        Me.exitbtn.Text = "Exit"
        '
        'PrintDocument1
        '
        Me.PrintDocument1.DocumentName = "Calving Book"
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(600, 700)
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        '
        'Calving_Book
        '
        Me.ClientSize = New System.Drawing.Size(300, 110)
        Me.Controls.Add(Me.Countlbl)
        Me.Controls.Add(Me.Previewbtn)
        Me.Controls.Add(Me.Printbtn)
        Me.Controls.Add(Me.exitbtn)
        Me.Name = "Calving_Book"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Make a Calving Book"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Countlbl As System.Windows.Forms.Label
    Friend WithEvents Previewbtn As System.Windows.Forms.Button
    Friend WithEvents Printbtn As System.Windows.Forms.Button
    Friend WithEvents exitbtn As System.Windows.Forms.Button
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
End Class
