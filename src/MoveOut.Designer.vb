<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MoveOut
    Inherits RemoveCCIA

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
        Me.Label4 = New System.Windows.Forms.Label
        Me.Desttxbx = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(655, 160)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(130, 15)
        Me.Label4.TabIndex = 30
        Me.Label4.Text = "Destination Premises#"
        '
        'Desttxbx
        '
        Me.Desttxbx.Location = New System.Drawing.Point(655, 178)
        Me.Desttxbx.Name = "Desttxbx"
        Me.Desttxbx.Size = New System.Drawing.Size(130, 21)
        Me.Desttxbx.TabIndex = 31
        '
        'Label3
        '
        Me.Label3.Text = "Date moved out"
        '
        'Fileforslctedbtn
        '
        Me.Fileforslctedbtn.Text = "Create File of" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cattle Moved Out" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "For CLIA"
        '
        'MoveOut
        '
        Me.Controls.Add(Me.Desttxbx)
        Me.Controls.Add(Me.Label4)
        Me.Name = "MoveOut"
        Me.Text = "Move Out"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Desttxbx As System.Windows.Forms.TextBox
End Class
