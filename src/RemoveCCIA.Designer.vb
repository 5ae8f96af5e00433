<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RemoveCCIA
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
        Me.Premiseslbl = New System.Windows.Forms.Label
        Me.Accountlbl = New System.Windows.Forms.Label
        Me.introlbl = New System.Windows.Forms.Label
        Me.Herdsbtn = New System.Windows.Forms.Button
        Me.Herdslst = New System.Windows.Forms.ListBox
        Me.hdlbl = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.herdcountlbl = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Selcountlbl = New System.Windows.Forms.Label
        Me.Filetextbox = New System.Windows.Forms.TextBox
        Me.Herdlistbx = New System.Windows.Forms.ListBox
        Me.Selectedlstbx = New System.Windows.Forms.ListBox
        Me.removebtn = New System.Windows.Forms.Button
        Me.removeallbtn = New System.Windows.Forms.Button
        Me.Fileforslctedbtn = New System.Windows.Forms.Button
        Me.websitelbl = New System.Windows.Forms.LinkLabel
        Me.SuspendLayout()
        '
        'Premiseslbl
        '
        Me.Premiseslbl.AutoSize = True
        Me.Premiseslbl.Location = New System.Drawing.Point(27, 0)
        Me.Premiseslbl.Name = "Premiseslbl"
        Me.Premiseslbl.Size = New System.Drawing.Size(122, 15)
        Me.Premiseslbl.TabIndex = 0
        Me.Premiseslbl.Text = "Producer Premises #"
        '
        'Accountlbl
        '
        Me.Accountlbl.AutoSize = True
        Me.Accountlbl.Location = New System.Drawing.Point(27, 16)
        Me.Accountlbl.Name = "Accountlbl"
        Me.Accountlbl.Size = New System.Drawing.Size(113, 15)
        Me.Accountlbl.TabIndex = 1
        Me.Accountlbl.Text = "Producer account #"
        '
        'introlbl
        '
        Me.introlbl.AutoSize = True
        Me.introlbl.ForeColor = System.Drawing.Color.SaddleBrown
        Me.introlbl.Location = New System.Drawing.Point(27, 31)
        Me.introlbl.Name = "introlbl"
        Me.introlbl.Size = New System.Drawing.Size(223, 30)
        Me.introlbl.TabIndex = 2
        Me.introlbl.Text = "All Selected cows must have a CCIA# (RFID#)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "before a file to upload can be made."
        '
        'Herdsbtn
        '
        Me.Herdsbtn.Location = New System.Drawing.Point(368, 2)
        Me.Herdsbtn.Name = "Herdsbtn"
        Me.Herdsbtn.Size = New System.Drawing.Size(75, 23)
        Me.Herdsbtn.TabIndex = 3
        Me.Herdsbtn.Text = "Herds"
        Me.Herdsbtn.Visible = False
        '
        'Herdslst
        '
        Me.Herdslst.FormattingEnabled = True
        Me.Herdslst.Location = New System.Drawing.Point(368, 2)
        Me.Herdslst.Name = "Herdslst"
        Me.Herdslst.Size = New System.Drawing.Size(89, 56)
        Me.Herdslst.TabIndex = 4
        Me.Herdslst.Visible = False
        '
        'hdlbl
        '
        Me.hdlbl.AutoSize = True
        Me.hdlbl.Location = New System.Drawing.Point(378, 28)
        Me.hdlbl.Name = "hdlbl"
        Me.hdlbl.Size = New System.Drawing.Size(51, 15)
        Me.hdlbl.TabIndex = 5
        Me.hdlbl.Text = "Label7"
        Me.hdlbl.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(500, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 15)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Date retired"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateTimePicker1.Location = New System.Drawing.Point(500, 40)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(116, 21)
        Me.DateTimePicker1.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(27, 74)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(95, 15)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Active Cow Herd"
        '
        'herdcountlbl
        '
        Me.herdcountlbl.AutoSize = True
        Me.herdcountlbl.Location = New System.Drawing.Point(169, 75)
        Me.herdcountlbl.Name = "herdcountlbl"
        Me.herdcountlbl.Size = New System.Drawing.Size(14, 15)
        Me.herdcountlbl.TabIndex = 9
        Me.herdcountlbl.Text = "0"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(340, 74)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 15)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Selected Cows"
        '
        'Selcountlbl
        '
        Me.Selcountlbl.AutoSize = True
        Me.Selcountlbl.Location = New System.Drawing.Point(440, 75)
        Me.Selcountlbl.Name = "Selcountlbl"
        Me.Selcountlbl.Size = New System.Drawing.Size(14, 15)
        Me.Selcountlbl.TabIndex = 11
        Me.Selcountlbl.Text = "0"
        '
        'Filetextbox
        '
        Me.Filetextbox.Location = New System.Drawing.Point(27, 93)
        Me.Filetextbox.Name = "Filetextbox"
        Me.Filetextbox.Multiline = True
        Me.Filetextbox.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.Filetextbox.Size = New System.Drawing.Size(600, 400)
        Me.Filetextbox.TabIndex = 12
        Me.Filetextbox.Visible = False
        '
        'Herdlistbx
        '
        Me.Herdlistbx.FormattingEnabled = True
        Me.Herdlistbx.ItemHeight = 15
        Me.Herdlistbx.Location = New System.Drawing.Point(27, 93)
        Me.Herdlistbx.Name = "Herdlistbx"
        Me.Herdlistbx.Size = New System.Drawing.Size(300, 349)
        Me.Herdlistbx.TabIndex = 13
        '
        'Selectedlstbx
        '
        Me.Selectedlstbx.FormattingEnabled = True
        Me.Selectedlstbx.ItemHeight = 15
        Me.Selectedlstbx.Location = New System.Drawing.Point(340, 93)
        Me.Selectedlstbx.Name = "Selectedlstbx"
        Me.Selectedlstbx.Size = New System.Drawing.Size(300, 349)
        Me.Selectedlstbx.TabIndex = 14
        '
        'removebtn
        '
        Me.removebtn.Location = New System.Drawing.Point(655, 93)
        Me.removebtn.Name = "removebtn"
        Me.removebtn.Size = New System.Drawing.Size(79, 27)
        Me.removebtn.TabIndex = 15
        Me.removebtn.Text = "Remove"
        '
        'removeallbtn
        '
        Me.removeallbtn.Location = New System.Drawing.Point(655, 126)
        Me.removeallbtn.Name = "removeallbtn"
        Me.removeallbtn.Size = New System.Drawing.Size(79, 27)
        Me.removeallbtn.TabIndex = 16
        Me.removeallbtn.Text = "Remove All"
        '
        'Fileforslctedbtn
        '
        Me.Fileforslctedbtn.Location = New System.Drawing.Point(655, 206)
        Me.Fileforslctedbtn.Name = "Fileforslctedbtn"
        Me.Fileforslctedbtn.Size = New System.Drawing.Size(130, 55)
        Me.Fileforslctedbtn.TabIndex = 17
        Me.Fileforslctedbtn.Text = "Create File of" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Retired Tags" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "For CLIA"
        '
        'websitelbl
        '
        Me.websitelbl.AutoSize = True
        Me.websitelbl.Location = New System.Drawing.Point(601, 522)
        Me.websitelbl.Name = "websitelbl"
        Me.websitelbl.Size = New System.Drawing.Size(129, 15)
        Me.websitelbl.TabIndex = 18
        Me.websitelbl.Text = "Go to CLIA Website"
        '
        'RemoveCCIA
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Cornsilk
        Me.ClientSize = New System.Drawing.Size(820, 564)
        Me.Controls.Add(Me.websitelbl)
        Me.Controls.Add(Me.Fileforslctedbtn)
        Me.Controls.Add(Me.removeallbtn)
        Me.Controls.Add(Me.removebtn)
        Me.Controls.Add(Me.Selectedlstbx)
        Me.Controls.Add(Me.Herdlistbx)
        Me.Controls.Add(Me.Filetextbox)
        Me.Controls.Add(Me.Selcountlbl)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.herdcountlbl)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.hdlbl)
        Me.Controls.Add(Me.Herdslst)
        Me.Controls.Add(Me.Herdsbtn)
        Me.Controls.Add(Me.introlbl)
        Me.Controls.Add(Me.Accountlbl)
        Me.Controls.Add(Me.Premiseslbl)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.DarkGreen
        Me.Name = "RemoveCCIA"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Retire Tags"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Premiseslbl As System.Windows.Forms.Label
    Friend WithEvents Accountlbl As System.Windows.Forms.Label
    Friend WithEvents introlbl As System.Windows.Forms.Label
    Friend WithEvents Herdsbtn As System.Windows.Forms.Button
    Friend WithEvents Herdslst As System.Windows.Forms.ListBox
    Friend WithEvents hdlbl As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents herdcountlbl As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Selcountlbl As System.Windows.Forms.Label
    Friend WithEvents Filetextbox As System.Windows.Forms.TextBox
    Friend WithEvents Herdlistbx As System.Windows.Forms.ListBox
    Friend WithEvents Selectedlstbx As System.Windows.Forms.ListBox
    Friend WithEvents removebtn As System.Windows.Forms.Button
    Friend WithEvents removeallbtn As System.Windows.Forms.Button
    Friend WithEvents Fileforslctedbtn As System.Windows.Forms.Button
    Friend WithEvents websitelbl As System.Windows.Forms.LinkLabel
End Class
