<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Group_Entry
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Group_Entry))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.Sendbtn = New System.Windows.Forms.Button
        Me.Foundlst = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.undobtn = New System.Windows.Forms.Button
        Me.Herdslbl = New System.Windows.Forms.Label
        Me.herdslst = New System.Windows.Forms.ListBox
        Me.sourcecountlbl = New System.Windows.Forms.Label
        Me.Actionlst = New System.Windows.Forms.ListBox
        Me.itemlst = New System.Windows.Forms.ListBox
        Me.textbx = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.OKbtn = New System.Windows.Forms.Button
        Me.clearbtn = New System.Windows.Forms.Button
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.Datebtn = New System.Windows.Forms.Button
        Me.helpnote = New System.Windows.Forms.Label
        Me.Showlst = New System.Windows.Forms.ListBox
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MinimizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.DarkSlateGray
        Me.MenuStrip1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem, Me.MinimizeToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(943, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'Sendbtn
        '
        Me.Sendbtn.BackColor = System.Drawing.Color.DarkSlateGray
        Me.Sendbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sendbtn.ForeColor = System.Drawing.Color.Azure
        Me.Sendbtn.Location = New System.Drawing.Point(297, 514)
        Me.Sendbtn.Name = "Sendbtn"
        Me.Sendbtn.Size = New System.Drawing.Size(121, 36)
        Me.Sendbtn.TabIndex = 0
        Me.Sendbtn.Text = "Send to records"
        Me.Sendbtn.UseVisualStyleBackColor = False
        '
        'Foundlst
        '
        Me.Foundlst.BackColor = System.Drawing.Color.DarkSlateGray
        Me.Foundlst.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Foundlst.ForeColor = System.Drawing.Color.Azure
        Me.Foundlst.FormattingEnabled = True
        Me.Foundlst.ItemHeight = 15
        Me.Foundlst.Location = New System.Drawing.Point(867, 537)
        Me.Foundlst.MultiColumn = True
        Me.Foundlst.Name = "Foundlst"
        Me.Foundlst.Size = New System.Drawing.Size(64, 19)
        Me.Foundlst.Sorted = True
        Me.Foundlst.TabIndex = 2
        Me.Foundlst.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(39, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(374, 45)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "The action you chose will be applied to the animals in the list below." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "To remove " & _
            "an animal click on its tag name. To reinstate click Undo." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "You may r" & _
            "emove/replace anytime before sending to records."
        '
        'undobtn
        '
        Me.undobtn.BackColor = System.Drawing.Color.DarkSlateGray
        Me.undobtn.ForeColor = System.Drawing.Color.Azure
        Me.undobtn.Location = New System.Drawing.Point(67, 97)
        Me.undobtn.Name = "undobtn"
        Me.undobtn.Size = New System.Drawing.Size(45, 23)
        Me.undobtn.TabIndex = 4
        Me.undobtn.Text = "Undo"
        Me.undobtn.UseVisualStyleBackColor = False
        '
        'Herdslbl
        '
        Me.Herdslbl.AutoSize = True
        Me.Herdslbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Herdslbl.Location = New System.Drawing.Point(12, 25)
        Me.Herdslbl.Name = "Herdslbl"
        Me.Herdslbl.Size = New System.Drawing.Size(61, 15)
        Me.Herdslbl.TabIndex = 5
        Me.Herdslbl.Text = "Herdbook"
        '
        'herdslst
        '
        Me.herdslst.BackColor = System.Drawing.Color.DarkSlateGray
        Me.herdslst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.herdslst.ForeColor = System.Drawing.Color.Azure
        Me.herdslst.FormattingEnabled = True
        Me.herdslst.Location = New System.Drawing.Point(867, 518)
        Me.herdslst.Name = "herdslst"
        Me.herdslst.Size = New System.Drawing.Size(52, 17)
        Me.herdslst.TabIndex = 6
        Me.herdslst.Visible = False
        '
        'sourcecountlbl
        '
        Me.sourcecountlbl.AutoSize = True
        Me.sourcecountlbl.Location = New System.Drawing.Point(172, 107)
        Me.sourcecountlbl.Name = "sourcecountlbl"
        Me.sourcecountlbl.Size = New System.Drawing.Size(39, 13)
        Me.sourcecountlbl.TabIndex = 8
        Me.sourcecountlbl.Text = "Label2"
        '
        'Actionlst
        '
        Me.Actionlst.BackColor = System.Drawing.Color.DarkSlateGray
        Me.Actionlst.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Actionlst.ForeColor = System.Drawing.Color.Azure
        Me.Actionlst.FormattingEnabled = True
        Me.Actionlst.HorizontalScrollbar = True
        Me.Actionlst.ItemHeight = 15
        Me.Actionlst.Location = New System.Drawing.Point(293, 126)
        Me.Actionlst.MultiColumn = True
        Me.Actionlst.Name = "Actionlst"
        Me.Actionlst.Size = New System.Drawing.Size(125, 94)
        Me.Actionlst.TabIndex = 9
        '
        'itemlst
        '
        Me.itemlst.BackColor = System.Drawing.Color.DarkCyan
        Me.itemlst.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itemlst.ForeColor = System.Drawing.Color.Azure
        Me.itemlst.FormattingEnabled = True
        Me.itemlst.ItemHeight = 15
        Me.itemlst.Location = New System.Drawing.Point(450, 126)
        Me.itemlst.Name = "itemlst"
        Me.itemlst.Size = New System.Drawing.Size(138, 259)
        Me.itemlst.TabIndex = 11
        '
        'textbx
        '
        Me.textbx.BackColor = System.Drawing.Color.Azure
        Me.textbx.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.textbx.Location = New System.Drawing.Point(339, 418)
        Me.textbx.Multiline = True
        Me.textbx.Name = "textbx"
        Me.textbx.Size = New System.Drawing.Size(360, 66)
        Me.textbx.TabIndex = 12
        Me.textbx.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.DarkSlateGray
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Azure
        Me.Label2.Location = New System.Drawing.Point(780, 424)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 17)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Label2"
        '
        'OKbtn
        '
        Me.OKbtn.BackColor = System.Drawing.Color.SeaGreen
        Me.OKbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OKbtn.ForeColor = System.Drawing.Color.Azure
        Me.OKbtn.Location = New System.Drawing.Point(705, 420)
        Me.OKbtn.Name = "OKbtn"
        Me.OKbtn.Size = New System.Drawing.Size(64, 23)
        Me.OKbtn.TabIndex = 14
        Me.OKbtn.Text = "Set for"
        Me.OKbtn.UseVisualStyleBackColor = False
        '
        'clearbtn
        '
        Me.clearbtn.BackColor = System.Drawing.Color.DarkSlateGray
        Me.clearbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clearbtn.ForeColor = System.Drawing.Color.Azure
        Me.clearbtn.Location = New System.Drawing.Point(705, 459)
        Me.clearbtn.Name = "clearbtn"
        Me.clearbtn.Size = New System.Drawing.Size(64, 23)
        Me.clearbtn.TabIndex = 15
        Me.clearbtn.Text = "Clear"
        Me.clearbtn.UseVisualStyleBackColor = False
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CalendarForeColor = System.Drawing.Color.DarkSlateGray
        Me.DateTimePicker1.CalendarMonthBackground = System.Drawing.Color.Azure
        Me.DateTimePicker1.CustomFormat = "MMM,dd,yyyy"
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(716, 123)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(121, 20)
        Me.DateTimePicker1.TabIndex = 16
        Me.DateTimePicker1.Visible = False
        '
        'Datebtn
        '
        Me.Datebtn.BackColor = System.Drawing.Color.DarkSlateGray
        Me.Datebtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Datebtn.ForeColor = System.Drawing.Color.Azure
        Me.Datebtn.Location = New System.Drawing.Point(716, 96)
        Me.Datebtn.Name = "Datebtn"
        Me.Datebtn.Size = New System.Drawing.Size(73, 23)
        Me.Datebtn.TabIndex = 17
        Me.Datebtn.Text = "Add Date"
        Me.Datebtn.UseVisualStyleBackColor = False
        Me.Datebtn.Visible = False
        '
        'helpnote
        '
        Me.helpnote.AutoSize = True
        Me.helpnote.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpnote.Location = New System.Drawing.Point(617, 203)
        Me.helpnote.Name = "helpnote"
        Me.helpnote.Size = New System.Drawing.Size(301, 150)
        Me.helpnote.TabIndex = 18
        Me.helpnote.Text = resources.GetString("helpnote.Text")
        '
        'Showlst
        '
        Me.Showlst.BackColor = System.Drawing.Color.DarkSlateGray
        Me.Showlst.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Showlst.ForeColor = System.Drawing.Color.Azure
        Me.Showlst.FormattingEnabled = True
        Me.Showlst.HorizontalScrollbar = True
        Me.Showlst.ItemHeight = 15
        Me.Showlst.Location = New System.Drawing.Point(39, 126)
        Me.Showlst.MultiColumn = True
        Me.Showlst.Name = "Showlst"
        Me.Showlst.Size = New System.Drawing.Size(248, 424)
        Me.Showlst.Sorted = True
        Me.Showlst.TabIndex = 19
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.ForeColor = System.Drawing.Color.Honeydew
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'MinimizeToolStripMenuItem
        '
        Me.MinimizeToolStripMenuItem.ForeColor = System.Drawing.Color.Honeydew
        Me.MinimizeToolStripMenuItem.Name = "MinimizeToolStripMenuItem"
        Me.MinimizeToolStripMenuItem.Size = New System.Drawing.Size(70, 20)
        Me.MinimizeToolStripMenuItem.Text = "Minimize"
        '
        'Group_Entry
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(943, 562)
        Me.Controls.Add(Me.Showlst)
        Me.Controls.Add(Me.helpnote)
        Me.Controls.Add(Me.Datebtn)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.clearbtn)
        Me.Controls.Add(Me.OKbtn)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.textbx)
        Me.Controls.Add(Me.itemlst)
        Me.Controls.Add(Me.Actionlst)
        Me.Controls.Add(Me.sourcecountlbl)
        Me.Controls.Add(Me.Herdslbl)
        Me.Controls.Add(Me.undobtn)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Foundlst)
        Me.Controls.Add(Me.Sendbtn)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.herdslst)
        Me.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Group_Entry"
        Me.Text = "Group Entry"
        Me.TopMost = True
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents Sendbtn As System.Windows.Forms.Button
    Friend WithEvents Foundlst As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents undobtn As System.Windows.Forms.Button
    Friend WithEvents Herdslbl As System.Windows.Forms.Label
    Friend WithEvents herdslst As System.Windows.Forms.ListBox
    Friend WithEvents sourcecountlbl As System.Windows.Forms.Label
    Friend WithEvents Actionlst As System.Windows.Forms.ListBox
    Friend WithEvents itemlst As System.Windows.Forms.ListBox
    Friend WithEvents textbx As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents OKbtn As System.Windows.Forms.Button
    Friend WithEvents clearbtn As System.Windows.Forms.Button
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Datebtn As System.Windows.Forms.Button
    Friend WithEvents helpnote As System.Windows.Forms.Label
    Friend WithEvents Showlst As System.Windows.Forms.ListBox
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MinimizeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
