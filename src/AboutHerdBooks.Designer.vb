<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutHerdBooks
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
        Me.Titlelbl = New System.Windows.Forms.Label()
        Me.Versionlbl = New System.Windows.Forms.Label()
        Me.Copyrightlbl = New System.Windows.Forms.Label()
        Me.OKbtn = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Titlelbl
        '
        Me.Titlelbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Titlelbl.Location = New System.Drawing.Point(12, 12)
        Me.Titlelbl.Name = "Titlelbl"
        Me.Titlelbl.Size = New System.Drawing.Size(300, 28)
        Me.Titlelbl.Text = "Herd Books"
        '
        'Versionlbl
        '
        Me.Versionlbl.Location = New System.Drawing.Point(12, 48)
        Me.Versionlbl.Name = "Versionlbl"
        Me.Versionlbl.Size = New System.Drawing.Size(300, 20)
        Me.Versionlbl.Text = "Version"
        '
        'Copyrightlbl
        '
        Me.Copyrightlbl.Location = New System.Drawing.Point(12, 72)
        Me.Copyrightlbl.Name = "Copyrightlbl"
        Me.Copyrightlbl.Size = New System.Drawing.Size(300, 20)
        Me.Copyrightlbl.Text = "Copyright"
        '
        'OKbtn
        '
        Me.OKbtn.Location = New System.Drawing.Point(237, 104)
        Me.OKbtn.Name = "OKbtn"
        Me.OKbtn.Size = New System.Drawing.Size(75, 25)
        Me.OKbtn.Text = "OK"
        '
        'AboutHerdBooks
        '
        Me.AcceptButton = Me.OKbtn
        Me.ClientSize = New System.Drawing.Size(324, 141)
        Me.Controls.Add(Me.Titlelbl)
        Me.Controls.Add(Me.Versionlbl)
        Me.Controls.Add(Me.Copyrightlbl)
        Me.Controls.Add(Me.OKbtn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AboutHerdBooks"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "About Herd Books"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Titlelbl As System.Windows.Forms.Label
    Friend WithEvents Versionlbl As System.Windows.Forms.Label
    Friend WithEvents Copyrightlbl As System.Windows.Forms.Label
    Friend WithEvents OKbtn As System.Windows.Forms.Button
End Class
