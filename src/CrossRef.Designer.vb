<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CrossRef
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
        Me.CCIAtxbx = New System.Windows.Forms.TextBox
        Me.enterbtn = New System.Windows.Forms.Button
        Me.Savebtn = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(655, 160)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(62, 15)
        Me.Label4.TabIndex = 30
        Me.Label4.Text = "New CCIA#"
        '
        'CCIAtxbx
        '
        Me.CCIAtxbx.Location = New System.Drawing.Point(655, 178)
        Me.CCIAtxbx.Name = "CCIAtxbx"
        Me.CCIAtxbx.Size = New System.Drawing.Size(116, 21)
        Me.CCIAtxbx.TabIndex = 31
        '
        'enterbtn
        '
        Me.enterbtn.Location = New System.Drawing.Point(775, 177)
        Me.enterbtn.Name = "enterbtn"
        Me.enterbtn.Size = New System.Drawing.Size(40, 23)
        Me.enterbtn.TabIndex = 32
        Me.enterbtn.Text = "Put"
        '
        'Savebtn
        '
        Me.Savebtn.Location = New System.Drawing.Point(655, 240)
        Me.Savebtn.Name = "Savebtn"
        Me.Savebtn.Size = New System.Drawing.Size(150, 45)
        Me.Savebtn.TabIndex = 33
        Me.Savebtn.Text = "Save new CCIA#'s to Your Herd Files"
        '
        'Label3
        '
        Me.Label3.Text = "Date of new tags"
        '
        'Selectedlstbx
        '
        Me.Selectedlstbx.HorizontalScrollbar = True
        '
        'Fileforslctedbtn
        '
        Me.Fileforslctedbtn.Location = New System.Drawing.Point(655, 300)
        Me.Fileforslctedbtn.Text = "Create File of" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cross Referenced" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Tags For CLIA"
        '
        'CrossRef
        '
        Me.Controls.Add(Me.Savebtn)
        Me.Controls.Add(Me.enterbtn)
        Me.Controls.Add(Me.CCIAtxbx)
        Me.Controls.Add(Me.Label4)
        Me.Name = "CrossRef"
        Me.Text = "CrossRef"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CCIAtxbx As System.Windows.Forms.TextBox
    Friend WithEvents enterbtn As System.Windows.Forms.Button
    Friend WithEvents Savebtn As System.Windows.Forms.Button
End Class
