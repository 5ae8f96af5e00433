Partial Class Mainpage
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Mainpage))
        Me.ToUSAToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RFIDToolStripMenuItem, Me.OTHERToolStripMenuItem})
        Me.ToUSAToolStripMenuItem.ForeColor = System.Drawing.Color.Red
        Me.ToUSAToolStripMenuItem.Name = "ToUSAToolStripMenuItem"
        Me.ToUSAToolStripMenuItem.Size = New System.Drawing.Size(201, 24)
        Me.ToUSAToolStripMenuItem.Text = "USA"
        Me.ToUSAToolStripMenuItem.ToolTipText = "Set prefex to  (AIN) 840"
        '
        'RFIDToolStripMenuItem
        '
        Me.RFIDToolStripMenuItem.BackColor = System.Drawing.Color.Blue
        Me.RFIDToolStripMenuItem.ForeColor = System.Drawing.Color.Red
        Me.RFIDToolStripMenuItem.Name = "RFIDToolStripMenuItem"
        Me.RFIDToolStripMenuItem.Size = New System.Drawing.Size(126, 24)
        Me.RFIDToolStripMenuItem.Text = "RFID#"
        '
        'OTHERToolStripMenuItem
        '
        Me.OTHERToolStripMenuItem.BackColor = System.Drawing.Color.Blue
        Me.OTHERToolStripMenuItem.ForeColor = System.Drawing.Color.Red
        Me.OTHERToolStripMenuItem.Name = "OTHERToolStripMenuItem"
        Me.OTHERToolStripMenuItem.Size = New System.Drawing.Size(126, 24)
        Me.OTHERToolStripMenuItem.Text = "OTHER"
        '
        'CountryOfOriginToolStripMenuItem
        '
        Me.CountryOfOriginToolStripMenuItem.BackColor = System.Drawing.Color.DarkGreen
        Me.CountryOfOriginToolStripMenuItem.ForeColor = System.Drawing.Color.Gold
        Me.CountryOfOriginToolStripMenuItem.Name = "CountryOfOriginToolStripMenuItem"
        Me.CountryOfOriginToolStripMenuItem.Size = New System.Drawing.Size(201, 24)
        Me.CountryOfOriginToolStripMenuItem.Text = "Country of Origin"
        Me.CountryOfOriginToolStripMenuItem.ToolTipText = "15 digit ID# "
        '
        'ChangeColoursToolStripMenuItem
        '
        Me.ChangeColoursToolStripMenuItem.BackColor = System.Drawing.Color.Maroon
        Me.ChangeColoursToolStripMenuItem.ForeColor = System.Drawing.Color.Gold
        Me.ChangeColoursToolStripMenuItem.Name = "ChangeColoursToolStripMenuItem"
        Me.ChangeColoursToolStripMenuItem.Size = New System.Drawing.Size(342, 24)
        Me.ChangeColoursToolStripMenuItem.Text = "Change Colours"
        Me.ChangeColoursToolStripMenuItem.ToolTipText = "Change the text and background colour of text boxes"
        '
        'TurnTipsOnOffToolStripMenuItem
        '
        Me.TurnTipsOnOffToolStripMenuItem.BackColor = System.Drawing.Color.SaddleBrown
        Me.TurnTipsOnOffToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OnToolStripMenuItem, Me.OffToolStripMenuItem})
        Me.TurnTipsOnOffToolStripMenuItem.ForeColor = System.Drawing.Color.Orange
        Me.TurnTipsOnOffToolStripMenuItem.Name = "TurnTipsOnOffToolStripMenuItem"
        Me.TurnTipsOnOffToolStripMenuItem.Size = New System.Drawing.Size(342, 24)
        Me.TurnTipsOnOffToolStripMenuItem.Text = "Turn Cow/Calf Tips On/Off"
        '
        'OnToolStripMenuItem
        '
        Me.OnToolStripMenuItem.BackColor = System.Drawing.Color.DarkKhaki
        Me.OnToolStripMenuItem.ForeColor = System.Drawing.Color.DarkGreen
        Me.OnToolStripMenuItem.Name = "OnToolStripMenuItem"
        Me.OnToolStripMenuItem.Size = New System.Drawing.Size(101, 24)
        Me.OnToolStripMenuItem.Text = "On"
        '
        'OffToolStripMenuItem
        '
        Me.OffToolStripMenuItem.BackColor = System.Drawing.Color.DarkKhaki
        Me.OffToolStripMenuItem.ForeColor = System.Drawing.Color.Red
        Me.OffToolStripMenuItem.Name = "OffToolStripMenuItem"
        Me.OffToolStripMenuItem.Size = New System.Drawing.Size(101, 24)
        Me.OffToolStripMenuItem.Text = "Off"
        '
        'SortActiveCowlistToolStripMenuItem
        '
        Me.SortActiveCowlistToolStripMenuItem.BackColor = System.Drawing.Color.SaddleBrown
        Me.SortActiveCowlistToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.YesToolStripMenuItem, Me.NoToolStripMenuItem})
        Me.SortActiveCowlistToolStripMenuItem.ForeColor = System.Drawing.Color.Orange
        Me.SortActiveCowlistToolStripMenuItem.Name = "SortActiveCowlistToolStripMenuItem"
        Me.SortActiveCowlistToolStripMenuItem.Size = New System.Drawing.Size(342, 24)
        Me.SortActiveCowlistToolStripMenuItem.Text = "Sort Active Cowlist"
        Me.SortActiveCowlistToolStripMenuItem.ToolTipText = "No- will show cattle in the order you have added them to your herd"
        '
        'YesToolStripMenuItem
        '
        Me.YesToolStripMenuItem.BackColor = System.Drawing.Color.Khaki
        Me.YesToolStripMenuItem.ForeColor = System.Drawing.Color.DarkGreen
        Me.YesToolStripMenuItem.Name = "YesToolStripMenuItem"
        Me.YesToolStripMenuItem.Size = New System.Drawing.Size(101, 24)
        Me.YesToolStripMenuItem.Text = "Yes"
        '
        'NoToolStripMenuItem
        '
        Me.NoToolStripMenuItem.BackColor = System.Drawing.Color.Khaki
        Me.NoToolStripMenuItem.ForeColor = System.Drawing.Color.DarkSeaGreen
        Me.NoToolStripMenuItem.Name = "NoToolStripMenuItem"
        Me.NoToolStripMenuItem.Size = New System.Drawing.Size(101, 24)
        Me.NoToolStripMenuItem.Text = "No"
        '
        'RFIDentry
        '
        Me.RFIDentry.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RFIDentry.ForeColor = System.Drawing.Color.Orange
        Me.RFIDentry.Name = "RFIDentry"
        Me.RFIDentry.Size = New System.Drawing.Size(342, 24)
        Me.RFIDentry.Text = "Enter RFID Inventory"
        Me.RFIDentry.ToolTipText = "Enter tags purchased"
        '
        'HelpMenu
        '
        Me.HelpMenu.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Bold)
        Me.HelpMenu.ForeColor = System.Drawing.Color.Gold
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Size = New System.Drawing.Size(57, 24)
        Me.HelpMenu.Text = "Info?"
        Me.HelpMenu.ToolTipText = "Please Read"
        '
        'ActiveCowListToolStripMenuItem
        '
        Me.ActiveCowListToolStripMenuItem.BackColor = System.Drawing.Color.Gainsboro
        Me.ActiveCowListToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Bold)
        Me.ActiveCowListToolStripMenuItem.ForeColor = System.Drawing.Color.Yellow
        Me.ActiveCowListToolStripMenuItem.Name = "ActiveCowListToolStripMenuItem"
        Me.ActiveCowListToolStripMenuItem.Size = New System.Drawing.Size(124, 24)
        Me.ActiveCowListToolStripMenuItem.Text = "Active Cow list"
        Me.ActiveCowListToolStripMenuItem.ToolTipText = "Select from list to load Cow"
        '
        'MinimizeToolStripMenuItem
        '
        Me.MinimizeToolStripMenuItem.BackColor = System.Drawing.Color.Transparent
        Me.MinimizeToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Bold)
        Me.MinimizeToolStripMenuItem.ForeColor = System.Drawing.Color.Gold
        Me.MinimizeToolStripMenuItem.Name = "MinimizeToolStripMenuItem"
        Me.MinimizeToolStripMenuItem.Size = New System.Drawing.Size(85, 24)
        Me.MinimizeToolStripMenuItem.Text = "Minimize"
        '
        'Herdslst
        '
        Me.Herdslst.BackColor = System.Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Herdslst.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Herdslst.ForeColor = System.Drawing.Color.Gold
        Me.Herdslst.FormattingEnabled = True
        Me.Herdslst.HorizontalScrollbar = True
        Me.Herdslst.ItemHeight = 15
        Me.Herdslst.Location = New System.Drawing.Point(707, 47)
        Me.Herdslst.Name = "Herdslst"
        Me.Herdslst.Size = New System.Drawing.Size(110, 64)
        Me.Herdslst.TabIndex = 89
        Me.Herdslst.Visible = False
        '
        'Herdslbl
        '
        Me.Herdslbl.AutoSize = True
        Me.Herdslbl.BackColor = System.Drawing.SystemColors.Control
        Me.Herdslbl.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Herdslbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Herdslbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Herdslbl.Location = New System.Drawing.Point(694, 53)
        Me.Herdslbl.Name = "Herdslbl"
        Me.Herdslbl.Size = New System.Drawing.Size(69, 15)
        Me.Herdslbl.TabIndex = 91
        Me.Herdslbl.Text = "Herdbook"
        Me.Herdslbl.Visible = False
        '
        'FontDialog1
        '
        Me.FontDialog1.AllowScriptChange = False
        Me.FontDialog1.Color = System.Drawing.Color.Maroon
        Me.FontDialog1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FontDialog1.FontMustExist = True
        Me.FontDialog1.MaxSize = 18
        Me.FontDialog1.MinSize = 7
        Me.FontDialog1.ScriptsOnly = True
        Me.FontDialog1.ShowColor = True
        '
        'Searchwaitlbl
        '
        Me.Searchwaitlbl.AutoSize = True
        Me.Searchwaitlbl.BackColor = System.Drawing.Color.Gold
        Me.Searchwaitlbl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Searchwaitlbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Searchwaitlbl.ForeColor = System.Drawing.Color.DarkRed
        Me.Searchwaitlbl.Location = New System.Drawing.Point(700, 53)
        Me.Searchwaitlbl.Name = "Searchwaitlbl"
        Me.Searchwaitlbl.Size = New System.Drawing.Size(139, 54)
        Me.Searchwaitlbl.TabIndex = 93
        Me.Searchwaitlbl.Text = "    Search will show" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "after it loads your files " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " WAIT....after clicking" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Searchwaitlbl.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Herdtagsystgbx
        '
        Me.Herdtagsystgbx.BackColor = System.Drawing.Color.Cornsilk
        Me.Herdtagsystgbx.Controls.Add(Me.htaghelplbl)
        Me.Herdtagsystgbx.Controls.Add(Me.Htagpan3)
        Me.Herdtagsystgbx.Controls.Add(Me.Htagpan1)
        Me.Herdtagsystgbx.Controls.Add(Me.Htagpan2)
        Me.Herdtagsystgbx.Controls.Add(Me.herdtagcancelbtn)
        Me.Herdtagsystgbx.Controls.Add(Me.Herdtagbtn)
        Me.Herdtagsystgbx.ForeColor = System.Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Herdtagsystgbx.Location = New System.Drawing.Point(1150, 55)
        Me.Herdtagsystgbx.Name = "Herdtagsystgbx"
        Me.Herdtagsystgbx.Size = New System.Drawing.Size(81, 56)
        Me.Herdtagsystgbx.TabIndex = 80
        Me.Herdtagsystgbx.TabStop = False
        Me.Herdtagsystgbx.Text = "Herds tagging system"
        Me.Herdtagsystgbx.Visible = False
        '
        'htaghelplbl
        '
        Me.htaghelplbl.AutoSize = True
        Me.htaghelplbl.Location = New System.Drawing.Point(244, 9)
        Me.htaghelplbl.Name = "htaghelplbl"
        Me.htaghelplbl.Size = New System.Drawing.Size(336, 375)
        Me.htaghelplbl.TabIndex = 19
        Me.htaghelplbl.Text = resources.GetString("htaghelplbl.Text")
        '
        'Htagpan3
        '
        Me.Htagpan3.AutoSize = True
        Me.Htagpan3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Htagpan3.Controls.Add(Me.Herdtag4lbl)
        Me.Htagpan3.Controls.Add(Me.CheckBox6)
        Me.Htagpan3.Controls.Add(Me.CheckBox7)
        Me.Htagpan3.Controls.Add(Me.CheckBox8)
        Me.Htagpan3.Controls.Add(Me.CheckBox9)
        Me.Htagpan3.Location = New System.Drawing.Point(33, 234)
        Me.Htagpan3.Name = "Htagpan3"
        Me.Htagpan3.Size = New System.Drawing.Size(200, 138)
        Me.Htagpan3.TabIndex = 22
        '
        'Herdtag4lbl
        '
        Me.Herdtag4lbl.AutoSize = True
        Me.Herdtag4lbl.Location = New System.Drawing.Point(42, 5)
        Me.Herdtag4lbl.Name = "Herdtag4lbl"
        Me.Herdtag4lbl.Size = New System.Drawing.Size(48, 15)
        Me.Herdtag4lbl.TabIndex = 6
        Me.Herdtag4lbl.Text = "herd 4"
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Checked = True
        Me.CheckBox6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox6.FlatAppearance.CheckedBackColor = System.Drawing.Color.Green
        Me.CheckBox6.Location = New System.Drawing.Point(8, 27)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(119, 19)
        Me.CheckBox6.TabIndex = 14
        Me.CheckBox6.Text = "Keep seperate"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.FlatAppearance.CheckedBackColor = System.Drawing.Color.Green
        Me.CheckBox7.Location = New System.Drawing.Point(8, 52)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(160, 19)
        Me.CheckBox7.TabIndex = 15
        Me.CheckBox7.Text = "Share with Herdbook"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.FlatAppearance.CheckedBackColor = System.Drawing.Color.Green
        Me.CheckBox8.Location = New System.Drawing.Point(8, 80)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(120, 19)
        Me.CheckBox8.TabIndex = 16
        Me.CheckBox8.Text = "Share with two"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.FlatAppearance.CheckedBackColor = System.Drawing.Color.Green
        Me.CheckBox9.Location = New System.Drawing.Point(8, 105)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(135, 19)
        Me.CheckBox9.TabIndex = 17
        Me.CheckBox9.Text = "Share with  three"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'Htagpan1
        '
        Me.Htagpan1.AutoSize = True
        Me.Htagpan1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Htagpan1.Controls.Add(Me.Herdtag1lbl)
        Me.Htagpan1.Controls.Add(Me.CheckBox1)
        Me.Htagpan1.Controls.Add(Me.CheckBox2)
        Me.Htagpan1.Location = New System.Drawing.Point(33, 27)
        Me.Htagpan1.Name = "Htagpan1"
        Me.Htagpan1.Size = New System.Drawing.Size(200, 75)
        Me.Htagpan1.TabIndex = 21
        '
        'Herdtag1lbl
        '
        Me.Herdtag1lbl.AutoSize = True
        Me.Herdtag1lbl.Location = New System.Drawing.Point(42, 5)
        Me.Herdtag1lbl.Name = "Herdtag1lbl"
        Me.Herdtag1lbl.Size = New System.Drawing.Size(48, 15)
        Me.Herdtag1lbl.TabIndex = 4
        Me.Herdtag1lbl.Text = "herd 2"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.FlatAppearance.BorderColor = System.Drawing.Color.SaddleBrown
        Me.CheckBox1.FlatAppearance.CheckedBackColor = System.Drawing.Color.Green
        Me.CheckBox1.Location = New System.Drawing.Point(8, 20)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(119, 19)
        Me.CheckBox1.TabIndex = 7
        Me.CheckBox1.Text = "Keep seperate"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.FlatAppearance.CheckedBackColor = System.Drawing.Color.Green
        Me.CheckBox2.Location = New System.Drawing.Point(8, 49)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(160, 19)
        Me.CheckBox2.TabIndex = 8
        Me.CheckBox2.Text = "Share with Herdbook"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Htagpan2
        '
        Me.Htagpan2.AutoSize = True
        Me.Htagpan2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Htagpan2.Controls.Add(Me.Herdtag3lbl)
        Me.Htagpan2.Controls.Add(Me.CheckBox3)
        Me.Htagpan2.Controls.Add(Me.CheckBox4)
        Me.Htagpan2.Controls.Add(Me.CheckBox5)
        Me.Htagpan2.Location = New System.Drawing.Point(33, 116)
        Me.Htagpan2.Name = "Htagpan2"
        Me.Htagpan2.Size = New System.Drawing.Size(200, 103)
        Me.Htagpan2.TabIndex = 20
        '
        'Herdtag3lbl
        '
        Me.Herdtag3lbl.AutoSize = True
        Me.Herdtag3lbl.Location = New System.Drawing.Point(42, 5)
        Me.Herdtag3lbl.Name = "Herdtag3lbl"
        Me.Herdtag3lbl.Size = New System.Drawing.Size(48, 15)
        Me.Herdtag3lbl.TabIndex = 5
        Me.Herdtag3lbl.Text = "herd 3"
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Checked = True
        Me.CheckBox3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox3.FlatAppearance.CheckedBackColor = System.Drawing.Color.Green
        Me.CheckBox3.Location = New System.Drawing.Point(8, 23)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(119, 19)
        Me.CheckBox3.TabIndex = 10
        Me.CheckBox3.Text = "Keep seperate"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.FlatAppearance.CheckedBackColor = System.Drawing.Color.Green
        Me.CheckBox4.Location = New System.Drawing.Point(8, 48)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(164, 19)
        Me.CheckBox4.TabIndex = 11
        Me.CheckBox4.Text = "Share with Herdbook "
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.FlatAppearance.CheckedBackColor = System.Drawing.Color.Green
        Me.CheckBox5.Location = New System.Drawing.Point(8, 73)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(120, 19)
        Me.CheckBox5.TabIndex = 12
        Me.CheckBox5.Text = "Share with two"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'herdtagcancelbtn
        '
        Me.herdtagcancelbtn.BackColor = System.Drawing.Color.SaddleBrown
        Me.herdtagcancelbtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.herdtagcancelbtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Maroon
        Me.herdtagcancelbtn.ForeColor = System.Drawing.Color.Gold
        Me.herdtagcancelbtn.Location = New System.Drawing.Point(121, 383)
        Me.herdtagcancelbtn.Name = "herdtagcancelbtn"
        Me.herdtagcancelbtn.Size = New System.Drawing.Size(75, 23)
        Me.herdtagcancelbtn.TabIndex = 18
        Me.herdtagcancelbtn.Text = "Cancel"
        Me.herdtagcancelbtn.UseVisualStyleBackColor = False
        '
        'Herdtagbtn
        '
        Me.Herdtagbtn.BackColor = System.Drawing.Color.SaddleBrown
        Me.Herdtagbtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.Herdtagbtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Maroon
        Me.Herdtagbtn.ForeColor = System.Drawing.Color.Gold
        Me.Herdtagbtn.Location = New System.Drawing.Point(33, 383)
        Me.Herdtagbtn.Name = "Herdtagbtn"
        Me.Herdtagbtn.Size = New System.Drawing.Size(75, 23)
        Me.Herdtagbtn.TabIndex = 3
        Me.Herdtagbtn.Text = "Save"
        Me.Herdtagbtn.UseVisualStyleBackColor = False
        '
        'PhotoPrintDocument
        '
        Me.PhotoPrintDocument.DocumentName = "Photo"
        '
        'photoFontDialog
        '
        Me.photoFontDialog.Color = System.Drawing.Color.Maroon
        Me.photoFontDialog.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.photoFontDialog.FontMustExist = True
        Me.photoFontDialog.ShowApply = True
        Me.photoFontDialog.ShowColor = True
        '
        'AcCowList
        '
        Me.AcCowList.BackColor = System.Drawing.Color.Maroon
        Me.AcCowList.ColumnWidth = 70
        Me.AcCowList.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AcCowList.ForeColor = System.Drawing.Color.Gold
        Me.AcCowList.FormattingEnabled = True
        Me.AcCowList.ItemHeight = 16
        Me.AcCowList.Location = New System.Drawing.Point(409, 1)
        Me.AcCowList.MultiColumn = True
        Me.AcCowList.Name = "AcCowList"
        Me.AcCowList.Size = New System.Drawing.Size(77, 36)
        Me.AcCowList.Sorted = True
        Me.AcCowList.TabIndex = 94
        Me.AcCowList.Visible = False
        '
        'mainhelptxt
        '
        Me.mainhelptxt.BackColor = System.Drawing.Color.Cornsilk
        Me.mainhelptxt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.mainhelptxt.Location = New System.Drawing.Point(1044, 55)
        Me.mainhelptxt.Name = "mainhelptxt"
        Me.mainhelptxt.Size = New System.Drawing.Size(100, 55)
        Me.mainhelptxt.TabIndex = 95
        Me.mainhelptxt.Text = "HERD BOOKS   Info" & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "   "
        Me.mainhelptxt.Visible = False
        '
        'Alarm
        '
        Me.Alarm.Interval = 2000
        '
        'alarmset
        '
        Me.alarmset.BackColor = System.Drawing.Color.DarkBlue
        Me.alarmset.ForeColor = System.Drawing.Color.LightCyan
        Me.alarmset.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.alarmset.Location = New System.Drawing.Point(595, 5)
        Me.alarmset.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.alarmset.Name = "alarmset"
        Me.alarmset.Size = New System.Drawing.Size(53, 20)
        Me.alarmset.TabIndex = 103
        Me.alarmset.Visible = False
        '
        'GestPnl
        '
        Me.GestPnl.AutoSize = True
        Me.GestPnl.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GestPnl.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.GestPnl.Controls.Add(Me.Panel1)
        Me.GestPnl.Controls.Add(Me.RadioButton1)
        Me.GestPnl.Controls.Add(Me.DateTimePicker1)
        Me.GestPnl.Controls.Add(Me.gestcloselbl)
        Me.GestPnl.Controls.Add(Me.RadioButton2)
        Me.GestPnl.Controls.Add(Me.Bdatelbl)
        Me.GestPnl.Controls.Add(Me.Label27)
        Me.GestPnl.ForeColor = System.Drawing.Color.DarkBlue
        Me.GestPnl.Location = New System.Drawing.Point(855, 50)
        Me.GestPnl.Name = "GestPnl"
        Me.GestPnl.Padding = New System.Windows.Forms.Padding(10)
        Me.GestPnl.Size = New System.Drawing.Size(236, 194)
        Me.GestPnl.TabIndex = 99
        Me.GestPnl.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel1.Controls.Add(Me.RadioButton4)
        Me.Panel1.Controls.Add(Me.RadioButton3)
        Me.Panel1.Location = New System.Drawing.Point(14, 35)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(164, 45)
        Me.Panel1.TabIndex = 13
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(3, 4)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(88, 19)
        Me.RadioButton4.TabIndex = 12
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "Date born"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(3, 24)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(88, 19)
        Me.RadioButton3.TabIndex = 11
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "Date bred"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(26, 92)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(128, 19)
        Me.RadioButton1.TabIndex = 6
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "British-281 days"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker1.CalendarForeColor = System.Drawing.Color.DarkCyan
        Me.DateTimePicker1.CalendarMonthBackground = System.Drawing.Color.DarkKhaki
        Me.DateTimePicker1.CalendarTitleForeColor = System.Drawing.Color.DarkBlue
        Me.DateTimePicker1.CustomFormat = "MMM,dd,yyyy"
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(32, 128)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(178, 20)
        Me.DateTimePicker1.TabIndex = 9
        Me.DateTimePicker1.Value = New Date(2015, 2, 26, 12, 33, 35, 0)
        '
        'gestcloselbl
        '
        Me.gestcloselbl.AutoSize = True
        Me.gestcloselbl.Dock = System.Windows.Forms.DockStyle.Right
        Me.gestcloselbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gestcloselbl.ForeColor = System.Drawing.Color.Red
        Me.gestcloselbl.Location = New System.Drawing.Point(210, 10)
        Me.gestcloselbl.Name = "gestcloselbl"
        Me.gestcloselbl.Size = New System.Drawing.Size(16, 15)
        Me.gestcloselbl.TabIndex = 8
        Me.gestcloselbl.Text = "X"
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(26, 113)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(162, 19)
        Me.RadioButton2.TabIndex = 7
        Me.RadioButton2.Text = "Continental-289 daus"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'Bdatelbl
        '
        Me.Bdatelbl.AutoSize = True
        Me.Bdatelbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bdatelbl.Location = New System.Drawing.Point(23, 169)
        Me.Bdatelbl.Name = "Bdatelbl"
        Me.Bdatelbl.Size = New System.Drawing.Size(200, 15)
        Me.Bdatelbl.TabIndex = 3
        Me.Bdatelbl.Text = "Expected Date of birth __________"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(14, 16)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(169, 30)
        Me.Label27.TabIndex = 1
        Me.Label27.Text = "Select Date Bred or Born" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Select date from the Calendar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'BKuplst
        '
        Me.BKuplst.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.BKuplst.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BKuplst.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BKuplst.FormattingEnabled = True
        Me.BKuplst.ItemHeight = 15
        Me.BKuplst.Location = New System.Drawing.Point(10, 289)
        Me.BKuplst.Name = "BKuplst"
        Me.BKuplst.ScrollAlwaysVisible = True
        Me.BKuplst.Size = New System.Drawing.Size(327, 139)
        Me.BKuplst.Sorted = True
        Me.BKuplst.TabIndex = 107
        Me.BKuplst.UseTabStops = False
        '
        'BKuppnl
        '
        Me.BKuppnl.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BKuppnl.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.BKuppnl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.BKuppnl.Controls.Add(Me.listofherdspnl)
        Me.BKuppnl.Controls.Add(Me.BKRstlbl)
        Me.BKuppnl.Controls.Add(Me.BkupDeltbtn)
        Me.BKuppnl.Controls.Add(Me.BkupUsebtn)
        Me.BKuppnl.Controls.Add(Me.BKcloselbl)
        Me.BKuppnl.Controls.Add(Me.BKupnewloclbl)
        Me.BKuppnl.Controls.Add(Me.BKuplst)
        Me.BKuppnl.Controls.Add(Me.Label28)
        Me.BKuppnl.Controls.Add(Me.Oneherdckbx)
        Me.BKuppnl.ForeColor = System.Drawing.Color.Black
        Me.BKuppnl.Location = New System.Drawing.Point(566, 91)
        Me.BKuppnl.Name = "BKuppnl"
        Me.BKuppnl.Size = New System.Drawing.Size(43, 58)
        Me.BKuppnl.TabIndex = 108
        Me.BKuppnl.Visible = False
        '
        'BKRstlbl
        '
        Me.BKRstlbl.AutoSize = True
        Me.BKRstlbl.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.BKRstlbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BKRstlbl.ForeColor = System.Drawing.Color.Black
        Me.BKRstlbl.Location = New System.Drawing.Point(95, 221)
        Me.BKRstlbl.Name = "BKRstlbl"
        Me.BKRstlbl.Size = New System.Drawing.Size(120, 15)
        Me.BKRstlbl.TabIndex = 113
        Me.BKRstlbl.Text = "Backup Herdbook"
        '
        'BkupUsebtn
        '
        Me.BkupUsebtn.AutoSize = True
        Me.BkupUsebtn.BackColor = System.Drawing.Color.DarkSlateGray
        Me.BkupUsebtn.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.BkupUsebtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BkupUsebtn.ForeColor = System.Drawing.Color.LightCyan
        Me.BkupUsebtn.Location = New System.Drawing.Point(14, 240)
        Me.BkupUsebtn.Name = "BkupUsebtn"
        Me.BkupUsebtn.Size = New System.Drawing.Size(98, 19)
        Me.BkupUsebtn.TabIndex = 111
        Me.BkupUsebtn.Text = " Use Selected"
        Me.BkupUsebtn.Visible = False
        '
        'BKupnewloclbl
        '
        Me.BKupnewloclbl.AutoSize = True
        Me.BKupnewloclbl.BackColor = System.Drawing.Color.DarkSlateGray
        Me.BKupnewloclbl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.BKupnewloclbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BKupnewloclbl.ForeColor = System.Drawing.Color.LightCyan
        Me.BKupnewloclbl.Location = New System.Drawing.Point(191, 240)
        Me.BKupnewloclbl.Name = "BKupnewloclbl"
        Me.BKupnewloclbl.Size = New System.Drawing.Size(140, 19)
        Me.BKupnewloclbl.TabIndex = 109
        Me.BKupnewloclbl.Text = "I want a new location"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(6, 4)
        Me.Label28.Name = "Label28"
        Me.Label28.Padding = New System.Windows.Forms.Padding(3)
        Me.Label28.Size = New System.Drawing.Size(339, 216)
        Me.Label28.TabIndex = 108
        Me.Label28.Text = resources.GetString("Label28.Text")
        '
        'Oneherdckbx
        '
        Me.Oneherdckbx.AutoSize = True
        Me.Oneherdckbx.BackColor = System.Drawing.Color.Black
        Me.Oneherdckbx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Oneherdckbx.ForeColor = System.Drawing.Color.White
        Me.Oneherdckbx.Location = New System.Drawing.Point(214, 264)
        Me.Oneherdckbx.Name = "Oneherdckbx"
        Me.Oneherdckbx.Size = New System.Drawing.Size(95, 17)
        Me.Oneherdckbx.TabIndex = 118
        Me.Oneherdckbx.Text = "Do 1 herd only"
        Me.Oneherdckbx.UseVisualStyleBackColor = False
        Me.Oneherdckbx.Visible = False
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "custfname", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.ShowIcon = False
        Me.PrintPreviewDialog1.Text = My.MySettings.Default.custfname
        Me.PrintPreviewDialog1.Visible = False
        '
        'PhotoPrintPreviewDialog
        '
        Me.PhotoPrintPreviewDialog.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PhotoPrintPreviewDialog.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PhotoPrintPreviewDialog.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PhotoPrintPreviewDialog.ClientSize = New System.Drawing.Size(400, 300)
        Me.PhotoPrintPreviewDialog.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "custfname", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.PhotoPrintPreviewDialog.Document = Me.PhotoPrintDocument
        Me.PhotoPrintPreviewDialog.Enabled = True
        Me.PhotoPrintPreviewDialog.Icon = CType(resources.GetObject("PhotoPrintPreviewDialog.Icon"), System.Drawing.Icon)
        Me.PhotoPrintPreviewDialog.Name = "PhotoPrintPreviewDialog"
        Me.PhotoPrintPreviewDialog.ShowIcon = False
        Me.PhotoPrintPreviewDialog.Text = My.MySettings.Default.custfname
        Me.PhotoPrintPreviewDialog.Visible = False
        '
        'loaderrlbl
        '
        Me.loaderrlbl.AutoSize = True
        Me.loaderrlbl.BackColor = System.Drawing.Color.Azure
        Me.loaderrlbl.ForeColor = System.Drawing.Color.Red
        Me.loaderrlbl.Location = New System.Drawing.Point(23, 53)
        Me.loaderrlbl.Name = "loaderrlbl"
        Me.loaderrlbl.Size = New System.Drawing.Size(60, 15)
        Me.loaderrlbl.TabIndex = 105
        Me.loaderrlbl.Text = "No error"
        Me.loaderrlbl.Visible = False
        '
        'Mainpage
        '
        Me.AcceptButton = Me.Getcowbtn
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1395, 702)
        Me.Controls.Add(Me.loaderrlbl)
        Me.Controls.Add(Me.FCgroupbx)
        Me.Controls.Add(Me.NotesPanel1)
        Me.Controls.Add(Me.NCGroupBox)
        Me.Controls.Add(Me.GestPnl)
        Me.Controls.Add(Me.rfidnumtx)
        Me.Controls.Add(Me.BKuppnl)
        Me.Controls.Add(Me.Gestatelbl)
        Me.Controls.Add(Me.M_countlbl)
        Me.Controls.Add(Me.F_countlbl)
        Me.Controls.Add(Me.backuphelptxtbox)
        Me.Controls.Add(Me.tagingsystemlst)
        Me.Controls.Add(Me.getcflbl)
        Me.Controls.Add(Me.Herdtagsystgbx)
        Me.Controls.Add(Me.alarmset)
        Me.Controls.Add(Me.alarmlb)
        Me.Controls.Add(Me.Testherdblb)
        Me.Controls.Add(Me.mainhelptxt)
        Me.Controls.Add(Me.Herdslst)
        Me.Controls.Add(Me.AcCowList)
        Me.Controls.Add(Me.dirwarnlbl)
        Me.Controls.Add(Me.Searchwaitlbl)
        Me.Controls.Add(Me.cfyrsrtlbx)
        Me.Controls.Add(Me.Ccfnumlbl)
        Me.Controls.Add(Me.Newcalfbtn)
        Me.Controls.Add(Me.Getcowbtn)
        Me.Controls.Add(Me.LastCalf)
        Me.Controls.Add(Me.todaylbl)
        Me.Controls.Add(Me.Cnamelbl)
        Me.Controls.Add(Me.CowIDtxbx)
        Me.Controls.Add(Me.CowPanel)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.Addherdbtn)
        Me.Controls.Add(Me.Bredtolbl)
        Me.Controls.Add(Me.Lastcalfenteredlbl)
        Me.Controls.Add(Me.Herdslbl)
        Me.Controls.Add(Me.getcalftxbx)
        Me.Controls.Add(Me.getcfsxtxbx)
        Me.Controls.Add(Me.getcfyrminus)
        Me.Controls.Add(Me.getcfyradd)
        Me.Controls.Add(Me.getcfyrlbl)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Gold
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(1, 1)
        Me.MainMenuStrip = Me.MenuStrip
        Me.MaximumSize = New System.Drawing.Size(1920, 1040)
        Me.MinimumSize = New System.Drawing.Size(10, 29)
        Me.Name = "Mainpage"
        Me.Padding = New System.Windows.Forms.Padding(3)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " Herd Books"
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.CowPanel.ResumeLayout(False)
        Me.Cowpage.ResumeLayout(False)
        Me.Cowpage.PerformLayout()
        Me.Cowextpnl.ResumeLayout(False)
        Me.Cowextpnl.PerformLayout()
        CType(Me.Treeinfogrd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.photogroup.ResumeLayout(False)
        Me.photogroup.PerformLayout()
        CType(Me.Phscale, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TreePanel.ResumeLayout(False)
        Me.TreePanel.PerformLayout()
        CType(Me.Cowphotobx, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Calfpage.ResumeLayout(False)
        Me.Calfpage.PerformLayout()
        Me.FCgroupbx.ResumeLayout(False)
        Me.FCgroupbx.PerformLayout()
        CType(Me.FCUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FCPictBx, System.ComponentModel.ISupportInitialize).EndInit()
        Me.rfidnumtx.ResumeLayout(False)
        Me.rfidnumtx.PerformLayout()
        Me.NCGroupBox.ResumeLayout(False)
        Me.NCGroupBox.PerformLayout()
        Me.listofherdspnl.ResumeLayout(False)
        Me.listofherdspnl.PerformLayout()
        CType(Me.FileSystemWatcher1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NotesPanel1.ResumeLayout(False)
        Me.NotesPanel1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.Herdtagsystgbx.ResumeLayout(False)
        Me.Herdtagsystgbx.PerformLayout()
        Me.Htagpan3.ResumeLayout(False)
        Me.Htagpan3.PerformLayout()
        Me.Htagpan1.ResumeLayout(False)
        Me.Htagpan1.PerformLayout()
        Me.Htagpan2.ResumeLayout(False)
        Me.Htagpan2.PerformLayout()
        CType(Me.alarmset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GestPnl.ResumeLayout(False)
        Me.GestPnl.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.BKuppnl.ResumeLayout(False)
        Me.BKuppnl.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
