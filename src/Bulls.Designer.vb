<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Bulls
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
        Me.Bullslst = New System.Windows.Forms.ListBox()
        Me.Lengthlbl = New System.Windows.Forms.Label()
        Me.entrytxbx = New System.Windows.Forms.TextBox()
        Me.Addbtn = New System.Windows.Forms.Button()
        Me.Changebtn = New System.Windows.Forms.Button()
        Me.Savebtn = New System.Windows.Forms.Button()
        Me.exitbtn = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Bullslst
        '
        Me.Bullslst.FormattingEnabled = True
        Me.Bullslst.Location = New System.Drawing.Point(12, 12)
        Me.Bullslst.Name = "Bullslst"
        Me.Bullslst.Size = New System.Drawing.Size(150, 300)
        '
        'Lengthlbl
        '
        Me.Lengthlbl.Location = New System.Drawing.Point(174, 12)
        Me.Lengthlbl.Name = "Lengthlbl"
        Me.Lengthlbl.Size = New System.Drawing.Size(114, 30)
        Me.Lengthlbl.Text = "Length 10"
        '
        'entrytxbx
        '
        Me.entrytxbx.Location = New System.Drawing.Point(174, 48)
        Me.entrytxbx.Name = "entrytxbx"
        Me.entrytxbx.Size = New System.Drawing.Size(114, 20)
        '
        'Addbtn
        '
        Me.Addbtn.Location = New System.Drawing.Point(174, 78)
        Me.Addbtn.Name = "Addbtn"
        Me.Addbtn.Size = New System.Drawing.Size(114, 25)
        Me.Addbtn.Text = "Add"
        '
        'Changebtn
        '
        Me.Changebtn.Location = New System.Drawing.Point(174, 108)
        Me.Changebtn.Name = "Changebtn"
        Me.Changebtn.Size = New System.Drawing.Size(114, 25)
        Me.Changebtn.Text = "Change"
        '
        'Savebtn
        '
        Me.Savebtn.Location = New System.Drawing.Point(174, 138)
        Me.Savebtn.Name = "Savebtn"
        Me.Savebtn.Size = New System.Drawing.Size(114, 25)
        Me.Savebtn.Text = "Save"
        '
        'exitbtn
        '
        Me.exitbtn.Location = New System.Drawing.Point(174, 287)
        Me.exitbtn.Name = "exitbtn"
        Me.exitbtn.Size = New System.Drawing.Size(114, 25)
        Me.exitbtn.Text = "Exit"
        '
        'Bulls
        '
        Me.ClientSize = New System.Drawing.Size(300, 330)
        Me.Controls.Add(Me.Bullslst)
        Me.Controls.Add(Me.Lengthlbl)
        Me.Controls.Add(Me.entrytxbx)
        Me.Controls.Add(Me.Addbtn)
        Me.Controls.Add(Me.Changebtn)
        Me.Controls.Add(Me.Savebtn)
        Me.Controls.Add(Me.exitbtn)
        Me.Name = "Bulls"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Bulls Record Sheet"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Bullslst As System.Windows.Forms.ListBox
    Friend WithEvents Lengthlbl As System.Windows.Forms.Label
    Friend WithEvents entrytxbx As System.Windows.Forms.TextBox
    Friend WithEvents Addbtn As System.Windows.Forms.Button
    Friend WithEvents Changebtn As System.Windows.Forms.Button
    Friend WithEvents Savebtn As System.Windows.Forms.Button
    Friend WithEvents exitbtn As System.Windows.Forms.Button
End Class
