<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Lists
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Lists))
    Me.GroupBox1 = New System.Windows.Forms.GroupBox()
    Me.sortcountlbl = New System.Windows.Forms.Label()
    Me.Setlistbtn = New System.Windows.Forms.Button()
    Me.listnamelbl = New System.Windows.Forms.Label()
    Me.Numitmlbl = New System.Windows.Forms.Label()
    Me.Clearbtn = New System.Windows.Forms.Button()
    Me.Addbtn = New System.Windows.Forms.Button()
    Me.Replacebtn = New System.Windows.Forms.Button()
    Me.Deletebtn = New System.Windows.Forms.Button()
    Me.Listlst = New System.Windows.Forms.ListBox()
    Me.Lengthlbl = New System.Windows.Forms.Label()
    Me.Listoflistlst = New System.Windows.Forms.ListBox()
    Me.entrytxbx = New System.Windows.Forms.TextBox()
    Me.sortlstbtn = New System.Windows.Forms.Button()
    Me.Savebtn = New System.Windows.Forms.Button()
    Me.exitbtn = New System.Windows.Forms.Button()
    Me.helpbtn = New System.Windows.Forms.Button()
    Me.hredsbtn = New System.Windows.Forms.Button()
    Me.herdslbl = New System.Windows.Forms.Label()
    Me.herdslst = New System.Windows.Forms.ListBox()
    Me.mulitplbl = New System.Windows.Forms.Label()
    Me.helplbl = New System.Windows.Forms.TextBox()
    Me.Breedbtn = New System.Windows.Forms.Button()
    Me.brdnmlst = New System.Windows.Forms.ListBox()
    Me.Panel1 = New System.Windows.Forms.Panel()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
    Me.GroupBox1.SuspendLayout()
    Me.Panel1.SuspendLayout()
    Me.SuspendLayout()
    '
    'GroupBox1
    '
    Me.GroupBox1.Controls.Add(Me.sortcountlbl)
    Me.GroupBox1.Controls.Add(Me.Setlistbtn)
    Me.GroupBox1.Controls.Add(Me.listnamelbl)
    Me.GroupBox1.Controls.Add(Me.Numitmlbl)
    Me.GroupBox1.Controls.Add(Me.Clearbtn)
    Me.GroupBox1.Controls.Add(Me.Addbtn)
    Me.GroupBox1.Controls.Add(Me.Replacebtn)
    Me.GroupBox1.Controls.Add(Me.Deletebtn)
    Me.GroupBox1.Controls.Add(Me.Listlst)
    Me.GroupBox1.Controls.Add(Me.Lengthlbl)
    Me.GroupBox1.Controls.Add(Me.Listoflistlst)
    Me.GroupBox1.Controls.Add(Me.entrytxbx)
    Me.GroupBox1.Controls.Add(Me.sortlstbtn)
    Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.GroupBox1.Location = New System.Drawing.Point(8, 61)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Size = New System.Drawing.Size(557, 397)
    Me.GroupBox1.TabIndex = 0
    Me.GroupBox1.TabStop = False
    Me.GroupBox1.Text = "Edit Lists"
    '
    'sortcountlbl
    '
    Me.sortcountlbl.AutoSize = True
    Me.sortcountlbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.sortcountlbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.sortcountlbl.Location = New System.Drawing.Point(398, 252)
    Me.sortcountlbl.Name = "sortcountlbl"
    Me.sortcountlbl.Size = New System.Drawing.Size(14, 13)
    Me.sortcountlbl.TabIndex = 13
    Me.sortcountlbl.Text = "0"
    '
    'Setlistbtn
    '
    Me.Setlistbtn.BackColor = System.Drawing.Color.Maroon
    Me.Setlistbtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Setlistbtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Setlistbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Setlistbtn.ForeColor = System.Drawing.Color.Gold
    Me.Setlistbtn.Image = CType(resources.GetObject("Setlistbtn.Image"), System.Drawing.Image)
    Me.Setlistbtn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Setlistbtn.Location = New System.Drawing.Point(419, 14)
    Me.Setlistbtn.Name = "Setlistbtn"
    Me.Setlistbtn.Size = New System.Drawing.Size(114, 27)
    Me.Setlistbtn.TabIndex = 11
    Me.Setlistbtn.Text = "Set List"
    Me.Setlistbtn.UseVisualStyleBackColor = False
    '
    'listnamelbl
    '
    Me.listnamelbl.AutoSize = True
    Me.listnamelbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.listnamelbl.Location = New System.Drawing.Point(209, 18)
    Me.listnamelbl.Name = "listnamelbl"
    Me.listnamelbl.Size = New System.Drawing.Size(62, 15)
    Me.listnamelbl.TabIndex = 10
    Me.listnamelbl.Text = "listname"
    '
    'Numitmlbl
    '
    Me.Numitmlbl.AutoSize = True
    Me.Numitmlbl.Location = New System.Drawing.Point(430, 217)
    Me.Numitmlbl.Name = "Numitmlbl"
    Me.Numitmlbl.Size = New System.Drawing.Size(97, 15)
    Me.Numitmlbl.TabIndex = 9
    Me.Numitmlbl.Text = "Number items"
    '
    'Clearbtn
    '
    Me.Clearbtn.BackColor = System.Drawing.Color.Maroon
    Me.Clearbtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Clearbtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Clearbtn.Location = New System.Drawing.Point(419, 279)
    Me.Clearbtn.Name = "Clearbtn"
    Me.Clearbtn.Size = New System.Drawing.Size(114, 27)
    Me.Clearbtn.TabIndex = 8
    Me.Clearbtn.Text = "Clear List"
    Me.Clearbtn.UseVisualStyleBackColor = False
    '
    'Addbtn
    '
    Me.Addbtn.BackColor = System.Drawing.Color.Maroon
    Me.Addbtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Addbtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Addbtn.Image = CType(resources.GetObject("Addbtn.Image"), System.Drawing.Image)
    Me.Addbtn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Addbtn.Location = New System.Drawing.Point(419, 102)
    Me.Addbtn.Name = "Addbtn"
    Me.Addbtn.Size = New System.Drawing.Size(114, 27)
    Me.Addbtn.TabIndex = 7
    Me.Addbtn.Text = "Add to list"
    Me.Addbtn.UseVisualStyleBackColor = False
    '
    'Replacebtn
    '
    Me.Replacebtn.BackColor = System.Drawing.Color.Maroon
    Me.Replacebtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Replacebtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Replacebtn.Location = New System.Drawing.Point(419, 135)
    Me.Replacebtn.Name = "Replacebtn"
    Me.Replacebtn.Size = New System.Drawing.Size(114, 27)
    Me.Replacebtn.TabIndex = 6
    Me.Replacebtn.Text = "Replace with"
    Me.Replacebtn.UseVisualStyleBackColor = False
    '
    'Deletebtn
    '
    Me.Deletebtn.BackColor = System.Drawing.Color.Maroon
    Me.Deletebtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Deletebtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Deletebtn.Image = CType(resources.GetObject("Deletebtn.Image"), System.Drawing.Image)
    Me.Deletebtn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Deletebtn.Location = New System.Drawing.Point(419, 168)
    Me.Deletebtn.Name = "Deletebtn"
    Me.Deletebtn.Size = New System.Drawing.Size(114, 27)
    Me.Deletebtn.TabIndex = 5
    Me.Deletebtn.Text = "Delete item"
    Me.Deletebtn.UseVisualStyleBackColor = False
    '
    'Listlst
    '
    Me.Listlst.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Listlst.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Listlst.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.Listlst.FormattingEnabled = True
    Me.Listlst.ItemHeight = 15
    Me.Listlst.Location = New System.Drawing.Point(200, 42)
    Me.Listlst.Name = "Listlst"
    Me.Listlst.Size = New System.Drawing.Size(174, 274)
    Me.Listlst.TabIndex = 4
    '
    'Lengthlbl
    '
    Me.Lengthlbl.AutoSize = True
    Me.Lengthlbl.Location = New System.Drawing.Point(441, 50)
    Me.Lengthlbl.Name = "Lengthlbl"
    Me.Lengthlbl.Size = New System.Drawing.Size(51, 15)
    Me.Lengthlbl.TabIndex = 2
    Me.Lengthlbl.Text = "Letters"
    '
    'Listoflistlst
    '
    Me.Listoflistlst.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Listoflistlst.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Listoflistlst.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.Listoflistlst.FormattingEnabled = True
    Me.Listoflistlst.ItemHeight = 15
    Me.Listoflistlst.Items.AddRange(New Object() {"Body color", "Face color", "Eze", "Size", "Calf condition", "Calf health", "Calf treatments", "Cow condition", "Cow health", "Cow treatments", "Cow disposition", "Cow bag", "Cow feet", "Mothering", "Pastures", "Bulls"})
    Me.Listoflistlst.Location = New System.Drawing.Point(21, 42)
    Me.Listoflistlst.Name = "Listoflistlst"
    Me.Listoflistlst.Size = New System.Drawing.Size(155, 274)
    Me.Listoflistlst.TabIndex = 1
    '
    'entrytxbx
    '
    Me.entrytxbx.BackColor = System.Drawing.Color.Gold
    Me.entrytxbx.ForeColor = System.Drawing.Color.Maroon
    Me.entrytxbx.Location = New System.Drawing.Point(401, 72)
    Me.entrytxbx.Name = "entrytxbx"
    Me.entrytxbx.Size = New System.Drawing.Size(153, 21)
    Me.entrytxbx.TabIndex = 0
    '
    'sortlstbtn
    '
    Me.sortlstbtn.BackColor = System.Drawing.Color.Maroon
    Me.sortlstbtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.sortlstbtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.sortlstbtn.Location = New System.Drawing.Point(419, 246)
    Me.sortlstbtn.Name = "sortlstbtn"
    Me.sortlstbtn.Size = New System.Drawing.Size(114, 27)
    Me.sortlstbtn.TabIndex = 12
    Me.sortlstbtn.Text = "Reset sort"
    Me.sortlstbtn.UseVisualStyleBackColor = False
    '
    'Savebtn
    '
    Me.Savebtn.BackColor = System.Drawing.Color.Maroon
    Me.Savebtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Savebtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Savebtn.Image = CType(resources.GetObject("Savebtn.Image"), System.Drawing.Image)
    Me.Savebtn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Savebtn.Location = New System.Drawing.Point(219, 22)
    Me.Savebtn.Name = "Savebtn"
    Me.Savebtn.Size = New System.Drawing.Size(123, 27)
    Me.Savebtn.TabIndex = 3
    Me.Savebtn.Text = "Save Changes"
    Me.Savebtn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.Savebtn.UseVisualStyleBackColor = False
    '
    'exitbtn
    '
    Me.exitbtn.BackColor = System.Drawing.Color.Maroon
    Me.exitbtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.exitbtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.exitbtn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.exitbtn.Location = New System.Drawing.Point(2, 4)
    Me.exitbtn.Name = "exitbtn"
    Me.exitbtn.Size = New System.Drawing.Size(44, 27)
    Me.exitbtn.TabIndex = 6
    Me.exitbtn.Text = "Exit"
    Me.exitbtn.UseVisualStyleBackColor = False
    '
    'helpbtn
    '
    Me.helpbtn.BackColor = System.Drawing.Color.Maroon
    Me.helpbtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
    Me.helpbtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SaddleBrown
    Me.helpbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.helpbtn.Location = New System.Drawing.Point(494, 4)
    Me.helpbtn.Name = "helpbtn"
    Me.helpbtn.Size = New System.Drawing.Size(62, 23)
    Me.helpbtn.TabIndex = 7
    Me.helpbtn.Text = "Help"
    Me.helpbtn.UseVisualStyleBackColor = False
    '
    'hredsbtn
    '
    Me.hredsbtn.BackColor = System.Drawing.Color.Maroon
    Me.hredsbtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
    Me.hredsbtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SaddleBrown
    Me.hredsbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.hredsbtn.Location = New System.Drawing.Point(78, 4)
    Me.hredsbtn.Name = "hredsbtn"
    Me.hredsbtn.Size = New System.Drawing.Size(56, 23)
    Me.hredsbtn.TabIndex = 8
    Me.hredsbtn.Text = "Herds"
    Me.hredsbtn.UseVisualStyleBackColor = False
    Me.hredsbtn.Visible = False
    '
    'herdslbl
    '
    Me.herdslbl.AutoSize = True
    Me.herdslbl.Location = New System.Drawing.Point(84, 25)
    Me.herdslbl.Name = "herdslbl"
    Me.herdslbl.Size = New System.Drawing.Size(36, 15)
    Me.herdslbl.TabIndex = 9
    Me.herdslbl.Text = "herd"
    Me.herdslbl.Visible = False
    '
    'herdslst
    '
    Me.herdslst.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.herdslst.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.herdslst.FormattingEnabled = True
    Me.herdslst.ItemHeight = 15
    Me.herdslst.Location = New System.Drawing.Point(78, 2)
    Me.herdslst.Name = "herdslst"
    Me.herdslst.Size = New System.Drawing.Size(70, 64)
    Me.herdslst.TabIndex = 10
    Me.herdslst.Visible = False
    '
    'mulitplbl
    '
    Me.mulitplbl.AutoSize = True
    Me.mulitplbl.Location = New System.Drawing.Point(155, 4)
    Me.mulitplbl.Name = "mulitplbl"
    Me.mulitplbl.Size = New System.Drawing.Size(310, 15)
    Me.mulitplbl.TabIndex = 11
    Me.mulitplbl.Text = "You must Save Changes before switching herds"
    Me.mulitplbl.Visible = False
    '
    'helplbl
    '
    Me.helplbl.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.helplbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.helplbl.ForeColor = System.Drawing.Color.White
    Me.helplbl.Location = New System.Drawing.Point(6, 253)
    Me.helplbl.Multiline = True
    Me.helplbl.Name = "helplbl"
    Me.helplbl.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
    Me.helplbl.Size = New System.Drawing.Size(575, 231)
    Me.helplbl.TabIndex = 12
    Me.helplbl.Text = resources.GetString("helplbl.Text")
    Me.helplbl.Visible = False
    '
    'Breedbtn
    '
    Me.Breedbtn.BackColor = System.Drawing.Color.Maroon
    Me.Breedbtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
    Me.Breedbtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SaddleBrown
    Me.Breedbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Breedbtn.Location = New System.Drawing.Point(460, 32)
    Me.Breedbtn.Name = "Breedbtn"
    Me.Breedbtn.Size = New System.Drawing.Size(96, 23)
    Me.Breedbtn.TabIndex = 13
    Me.Breedbtn.Text = "Cross breeds"
    Me.ToolTip1.SetToolTip(Me.Breedbtn, "For BIXS users (Canada)")
    Me.Breedbtn.UseVisualStyleBackColor = False
    Me.Breedbtn.Visible = False
    '
    'brdnmlst
    '
    Me.brdnmlst.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.brdnmlst.ForeColor = System.Drawing.Color.White
    Me.brdnmlst.FormattingEnabled = True
    Me.brdnmlst.ItemHeight = 15
    Me.brdnmlst.Location = New System.Drawing.Point(11, 99)
    Me.brdnmlst.Name = "brdnmlst"
    Me.brdnmlst.Size = New System.Drawing.Size(221, 349)
    Me.brdnmlst.TabIndex = 0
    '
    'Panel1
    '
    Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Panel1.Controls.Add(Me.Label1)
    Me.Panel1.Controls.Add(Me.brdnmlst)
    Me.Panel1.ForeColor = System.Drawing.Color.White
    Me.Panel1.Location = New System.Drawing.Point(3, 3)
    Me.Panel1.Name = "Panel1"
    Me.Panel1.Size = New System.Drawing.Size(309, 455)
    Me.Panel1.TabIndex = 14
    Me.Panel1.Visible = False
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label1.Location = New System.Drawing.Point(4, 4)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(256, 90)
    Me.Label1.TabIndex = 1
    Me.Label1.Text = resources.GetString("Label1.Text")
    '
    'ToolTip1
    '
    Me.ToolTip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(75, Byte), Integer))
    Me.ToolTip1.ForeColor = System.Drawing.Color.White
    '
    'Lists
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.AutoSize = True
    Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me.BackColor = System.Drawing.Color.Maroon
    Me.ClientSize = New System.Drawing.Size(592, 497)
    Me.Controls.Add(Me.Panel1)
    Me.Controls.Add(Me.Breedbtn)
    Me.Controls.Add(Me.helplbl)
    Me.Controls.Add(Me.mulitplbl)
    Me.Controls.Add(Me.herdslst)
    Me.Controls.Add(Me.herdslbl)
    Me.Controls.Add(Me.hredsbtn)
    Me.Controls.Add(Me.helpbtn)
    Me.Controls.Add(Me.exitbtn)
    Me.Controls.Add(Me.GroupBox1)
    Me.Controls.Add(Me.Savebtn)
    Me.DoubleBuffered = True
    Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ForeColor = System.Drawing.Color.Gold
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.MaximizeBox = False
    Me.Name = "Lists"
    Me.Padding = New System.Windows.Forms.Padding(66, 58, 66, 58)
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "Lists"
    Me.TopMost = True
    Me.GroupBox1.ResumeLayout(False)
    Me.GroupBox1.PerformLayout()
    Me.Panel1.ResumeLayout(False)
    Me.Panel1.PerformLayout()
    Me.ResumeLayout(False)
    Me.PerformLayout()

End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Listlst As System.Windows.Forms.ListBox
    Friend WithEvents Savebtn As System.Windows.Forms.Button
    Friend WithEvents Lengthlbl As System.Windows.Forms.Label
    Friend WithEvents Listoflistlst As System.Windows.Forms.ListBox
    Friend WithEvents entrytxbx As System.Windows.Forms.TextBox
    Friend WithEvents Clearbtn As System.Windows.Forms.Button
    Friend WithEvents Addbtn As System.Windows.Forms.Button
    Friend WithEvents Replacebtn As System.Windows.Forms.Button
    Friend WithEvents Deletebtn As System.Windows.Forms.Button
    Friend WithEvents Numitmlbl As System.Windows.Forms.Label
    Friend WithEvents listnamelbl As System.Windows.Forms.Label
    Friend WithEvents Setlistbtn As System.Windows.Forms.Button
    Friend WithEvents exitbtn As System.Windows.Forms.Button
    Friend WithEvents helpbtn As System.Windows.Forms.Button
    Friend WithEvents hredsbtn As System.Windows.Forms.Button
    Friend WithEvents herdslbl As System.Windows.Forms.Label
    Friend WithEvents herdslst As System.Windows.Forms.ListBox
    Friend WithEvents mulitplbl As System.Windows.Forms.Label
    Friend WithEvents sortlstbtn As System.Windows.Forms.Button
    Friend WithEvents helplbl As System.Windows.Forms.TextBox
    Friend WithEvents sortcountlbl As System.Windows.Forms.Label
    Friend WithEvents Breedbtn As System.Windows.Forms.Button
    Friend WithEvents brdnmlst As System.Windows.Forms.ListBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
