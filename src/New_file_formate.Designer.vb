<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class New_file_formate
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
        Me.Infolbl = New System.Windows.Forms.Label()
        Me.OKbtn = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Infolbl
        '
        Me.Infolbl.Location = New System.Drawing.Point(12, 12)
        Me.Infolbl.Name = "Infolbl"
        Me.Infolbl.Size = New System.Drawing.Size(436, 200)
        Me.Infolbl.Text = "Herd files of an older format were found."
        '
        'OKbtn
        '
        Me.OKbtn.Location = New System.Drawing.Point(373, 225)
        Me.OKbtn.Name = "OKbtn"
        Me.OKbtn.Size = New System.Drawing.Size(75, 25)
        Me.OKbtn.Text = "OK"
        '
        'New_file_formate
        '
        Me.ClientSize = New System.Drawing.Size(460, 260)
        Me.Controls.Add(Me.Infolbl)
        Me.Controls.Add(Me.OKbtn)
        Me.Name = "New_file_formate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Old Herd Files Found"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Infolbl As System.Windows.Forms.Label
    Friend WithEvents OKbtn As System.Windows.Forms.Button
End Class
