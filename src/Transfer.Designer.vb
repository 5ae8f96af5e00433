<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Transfer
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
        Me.Herdlbl = New System.Windows.Forms.Label()
        Me.Cowslst = New System.Windows.Forms.ListBox()
        Me.Tolbl = New System.Windows.Forms.Label()
        Me.Herdslst = New System.Windows.Forms.ListBox()
        Me.Movebtn = New System.Windows.Forms.Button()
        Me.Deletebtn = New System.Windows.Forms.Button()
        Me.exitbtn = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Herdlbl
        '
        Me.Herdlbl.Location = New System.Drawing.Point(12, 12)
        Me.Herdlbl.Name = "Herdlbl"
        Me.Herdlbl.Size = New System.Drawing.Size(180, 20)
        Me.Herdlbl.Text = "Cows of this herd"
        '
        'Cowslst
        '
        Me.Cowslst.FormattingEnabled = True
        Me.Cowslst.Location = New System.Drawing.Point(12, 36)
        Me.Cowslst.Name = "Cowslst"
        Me.Cowslst.Size = New System.Drawing.Size(180, 280)
        '
        'Tolbl
        '
        Me.Tolbl.Location = New System.Drawing.Point(208, 12)
        Me.Tolbl.Name = "Tolbl"
        Me.Tolbl.Size = New System.Drawing.Size(180, 20)
        Me.Tolbl.Text = "Move to herd"
        '
        'Herdslst
        '
        Me.Herdslst.FormattingEnabled = True
        Me.Herdslst.Location = New System.Drawing.Point(208, 36)
        Me.Herdslst.Name = "Herdslst"
        Me.Herdslst.Size = New System.Drawing.Size(180, 95)
        '
        'Movebtn
        '
        Me.Movebtn.Location = New System.Drawing.Point(208, 140)
        Me.Movebtn.Name = "Movebtn"
        Me.Movebtn.Size = New System.Drawing.Size(180, 25)
        Me.Movebtn.Text = "Move Cow to Herd"
        '
        'Deletebtn
        '
        Me.Deletebtn.Location = New System.Drawing.Point(208, 180)
        Me.Deletebtn.Name = "Deletebtn"
        Me.Deletebtn.Size = New System.Drawing.Size(180, 25)
        Me.Deletebtn.Text = "Delete Cow"
        '
        'exitbtn
        '
        Me.exitbtn.Location = New System.Drawing.Point(208, 291)
        Me.exitbtn.Name = "exitbtn"
        Me.exitbtn.Size = New System.Drawing.Size(180, 25)
        Me.exitbtn.Text = "Exit"
        '
        'Transfer
        '
        Me.ClientSize = New System.Drawing.Size(400, 330)
        Me.Controls.Add(Me.Herdlbl)
        Me.Controls.Add(Me.Cowslst)
        Me.Controls.Add(Me.Tolbl)
        Me.Controls.Add(Me.Herdslst)
        Me.Controls.Add(Me.Movebtn)
        Me.Controls.Add(Me.Deletebtn)
        Me.Controls.Add(Me.exitbtn)
        Me.Name = "Transfer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Delete or Move Cows to another Herd"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Herdlbl As System.Windows.Forms.Label
    Friend WithEvents Cowslst As System.Windows.Forms.ListBox
    Friend WithEvents Tolbl As System.Windows.Forms.Label
    Friend WithEvents Herdslst As System.Windows.Forms.ListBox
    Friend WithEvents Movebtn As System.Windows.Forms.Button
    Friend WithEvents Deletebtn As System.Windows.Forms.Button
    Friend WithEvents exitbtn As System.Windows.Forms.Button
End Class
