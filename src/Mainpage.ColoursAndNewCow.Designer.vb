Partial Class Mainpage
    Inherits System.Windows.Forms.Form
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Mainpage))
        '
        'cf265dystlb
        '
        Me.cf265dystlb.AutoSize = True
        Me.cf265dystlb.BackColor = System.Drawing.Color.Transparent
        Me.cf265dystlb.Location = New System.Drawing.Point(224, 369)
        Me.cf265dystlb.Name = "cf265dystlb"
        Me.cf265dystlb.Size = New System.Drawing.Size(76, 17)
        Me.cf265dystlb.TabIndex = 88
        Me.cf265dystlb.Text = "365 day wt"
        '
        'cfYravdglbl
        '
        Me.cfYravdglbl.AutoSize = True
        Me.cfYravdglbl.BackColor = System.Drawing.Color.Transparent
        Me.cfYravdglbl.Location = New System.Drawing.Point(369, 370)
        Me.cfYravdglbl.Name = "cfYravdglbl"
        Me.cfYravdglbl.Size = New System.Drawing.Size(77, 17)
        Me.cfYravdglbl.TabIndex = 89
        Me.cfYravdglbl.Text = "YrlingAdgn"
        '
        'cfdnElbl
        '
        Me.cfdnElbl.AutoSize = True
        Me.cfdnElbl.BackColor = System.Drawing.Color.Transparent
        Me.cfdnElbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cfdnElbl.ForeColor = System.Drawing.Color.Gold
        Me.cfdnElbl.Location = New System.Drawing.Point(482, 126)
        Me.cfdnElbl.Name = "cfdnElbl"
        Me.cfdnElbl.Size = New System.Drawing.Size(14, 13)
        Me.cfdnElbl.TabIndex = 92
        Me.cfdnElbl.Text = "E"
        Me.CowpageToolTip.SetToolTip(Me.cfdnElbl, "Early ")
        '
        'cfdnMlbl
        '
        Me.cfdnMlbl.AutoSize = True
        Me.cfdnMlbl.BackColor = System.Drawing.Color.Transparent
        Me.cfdnMlbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cfdnMlbl.ForeColor = System.Drawing.Color.Gold
        Me.cfdnMlbl.Location = New System.Drawing.Point(502, 126)
        Me.cfdnMlbl.Name = "cfdnMlbl"
        Me.cfdnMlbl.Size = New System.Drawing.Size(16, 13)
        Me.cfdnMlbl.TabIndex = 94
        Me.cfdnMlbl.Text = "M"
        Me.CowpageToolTip.SetToolTip(Me.cfdnMlbl, "Middle")
        '
        'cfdnLlbl
        '
        Me.cfdnLlbl.AutoSize = True
        Me.cfdnLlbl.BackColor = System.Drawing.Color.Transparent
        Me.cfdnLlbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cfdnLlbl.ForeColor = System.Drawing.Color.Gold
        Me.cfdnLlbl.Location = New System.Drawing.Point(524, 126)
        Me.cfdnLlbl.Name = "cfdnLlbl"
        Me.cfdnLlbl.Size = New System.Drawing.Size(13, 13)
        Me.cfdnLlbl.TabIndex = 93
        Me.cfdnLlbl.Text = "L"
        Me.CowpageToolTip.SetToolTip(Me.cfdnLlbl, "Late")
        '
        'cfNDtxbx
        '
        Me.cfNDtxbx.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cfNDtxbx.ForeColor = System.Drawing.Color.Gold
        Me.cfNDtxbx.Location = New System.Drawing.Point(482, 104)
        Me.cfNDtxbx.MaxLength = 8
        Me.cfNDtxbx.Name = "cfNDtxbx"
        Me.cfNDtxbx.Size = New System.Drawing.Size(52, 23)
        Me.cfNDtxbx.TabIndex = 90
        Me.cfNDtxbx.Text = "Day"
        Me.cfNDtxbx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CowpageToolTip.SetToolTip(Me.cfNDtxbx, vbCr & "click to change" & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'cfNDylbl
        '
        Me.cfNDylbl.AutoSize = True
        Me.cfNDylbl.BackColor = System.Drawing.Color.Transparent
        Me.cfNDylbl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.cfNDylbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.cfNDylbl.Location = New System.Drawing.Point(484, 84)
        Me.cfNDylbl.Name = "cfNDylbl"
        Me.cfNDylbl.Size = New System.Drawing.Size(49, 19)
        Me.cfNDylbl.TabIndex = 91
        Me.cfNDylbl.Text = "N/Day"
        '
        'CFpicresetbtn
        '
        Me.CFpicresetbtn.BackColor = System.Drawing.Color.DarkSlateGray
        Me.CFpicresetbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CFpicresetbtn.ForeColor = System.Drawing.Color.Gold
        Me.CFpicresetbtn.Location = New System.Drawing.Point(391, 197)
        Me.CFpicresetbtn.Name = "CFpicresetbtn"
        Me.CFpicresetbtn.Size = New System.Drawing.Size(86, 23)
        Me.CFpicresetbtn.TabIndex = 12
        Me.CFpicresetbtn.Text = "Default pic."
        Me.CowpageToolTip.SetToolTip(Me.CFpicresetbtn, "use default background graphics")
        Me.CFpicresetbtn.UseVisualStyleBackColor = False
        '
        'CFsavepickbtn
        '
        Me.CFsavepickbtn.BackColor = System.Drawing.Color.DarkSlateGray
        Me.CFsavepickbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CFsavepickbtn.ForeColor = System.Drawing.Color.Gold
        Me.CFsavepickbtn.Location = New System.Drawing.Point(335, 196)
        Me.CFsavepickbtn.Name = "CFsavepickbtn"
        Me.CFsavepickbtn.Size = New System.Drawing.Size(51, 23)
        Me.CFsavepickbtn.TabIndex = 11
        Me.CFsavepickbtn.Text = "Save"
        Me.CowpageToolTip.SetToolTip(Me.CFsavepickbtn, "Save new background image")
        Me.CFsavepickbtn.UseVisualStyleBackColor = False
        '
        'FCreset
        '
        Me.FCreset.BackColor = System.Drawing.Color.Maroon
        Me.FCreset.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FCreset.ForeColor = System.Drawing.Color.Gold
        Me.FCreset.Location = New System.Drawing.Point(162, 337)
        Me.FCreset.Name = "FCreset"
        Me.FCreset.Size = New System.Drawing.Size(108, 37)
        Me.FCreset.TabIndex = 8
        Me.FCreset.Text = "Default Settings"
        Me.CowpageToolTip.SetToolTip(Me.FCreset, "use default colours")
        Me.FCreset.UseVisualStyleBackColor = False
        '
        'rfiddeltbtn
        '
        Me.rfiddeltbtn.AutoSize = True
        Me.rfiddeltbtn.BackColor = System.Drawing.Color.Black
        Me.rfiddeltbtn.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.rfiddeltbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rfiddeltbtn.ForeColor = System.Drawing.Color.LightCyan
        Me.rfiddeltbtn.Location = New System.Drawing.Point(145, 158)
        Me.rfiddeltbtn.Name = "rfiddeltbtn"
        Me.rfiddeltbtn.Size = New System.Drawing.Size(51, 19)
        Me.rfiddeltbtn.TabIndex = 112
        Me.rfiddeltbtn.Text = "Delete"
        Me.CowpageToolTip.SetToolTip(Me.rfiddeltbtn, "Removes selection from list")
        Me.rfiddeltbtn.Visible = False
        '
        'rfidsavebtn
        '
        Me.rfidsavebtn.AutoSize = True
        Me.rfidsavebtn.BackColor = System.Drawing.Color.DarkSlateGray
        Me.rfidsavebtn.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.rfidsavebtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rfidsavebtn.ForeColor = System.Drawing.Color.LightCyan
        Me.rfidsavebtn.Location = New System.Drawing.Point(300, 217)
        Me.rfidsavebtn.Name = "rfidsavebtn"
        Me.rfidsavebtn.Size = New System.Drawing.Size(35, 19)
        Me.rfidsavebtn.TabIndex = 111
        Me.rfidsavebtn.Text = "Add"
        Me.CowpageToolTip.SetToolTip(Me.rfidsavebtn, "save your new tag entry to list")
        '
        'rfidclose
        '
        Me.rfidclose.AutoSize = True
        Me.rfidclose.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rfidclose.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.rfidclose.Location = New System.Drawing.Point(340, 0)
        Me.rfidclose.Name = "rfidclose"
        Me.rfidclose.Size = New System.Drawing.Size(28, 17)
        Me.rfidclose.TabIndex = 110
        Me.rfidclose.Text = "[X]"
        Me.CowpageToolTip.SetToolTip(Me.rfidclose, "Close")
        '
        'herdslstbx
        '
        Me.herdslstbx.BackColor = System.Drawing.Color.DarkKhaki
        Me.herdslstbx.ColumnWidth = 80
        Me.herdslstbx.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.herdslstbx.ForeColor = System.Drawing.Color.SaddleBrown
        Me.herdslstbx.FormattingEnabled = True
        Me.herdslstbx.ItemHeight = 15
        Me.herdslstbx.Location = New System.Drawing.Point(95, 130)
        Me.herdslstbx.Name = "herdslstbx"
        Me.herdslstbx.Size = New System.Drawing.Size(113, 64)
        Me.herdslstbx.TabIndex = 23
        Me.CowpageToolTip.SetToolTip(Me.herdslstbx, "Select Herd to add the new cow to")
        Me.herdslstbx.Visible = False
        '
        'NCdonebtn
        '
        Me.NCdonebtn.BackColor = System.Drawing.Color.DarkKhaki
        Me.NCdonebtn.Location = New System.Drawing.Point(179, 98)
        Me.NCdonebtn.Name = "NCdonebtn"
        Me.NCdonebtn.Size = New System.Drawing.Size(112, 23)
        Me.NCdonebtn.TabIndex = 8
        Me.NCdonebtn.Text = "Done/Cancel"
        Me.CowpageToolTip.SetToolTip(Me.NCdonebtn, "Exits this form")
        Me.NCdonebtn.UseVisualStyleBackColor = False
        '
        'NCaddbtn
        '
        Me.NCaddbtn.BackColor = System.Drawing.Color.DarkKhaki
        Me.NCaddbtn.Location = New System.Drawing.Point(35, 99)
        Me.NCaddbtn.Name = "NCaddbtn"
        Me.NCaddbtn.Size = New System.Drawing.Size(110, 23)
        Me.NCaddbtn.TabIndex = 7
        Me.NCaddbtn.Text = "Add to Herd"
        Me.CowpageToolTip.SetToolTip(Me.NCaddbtn, "Add New cow to herd")
        Me.NCaddbtn.UseVisualStyleBackColor = False
        '
        'Notesyrtxbx
        '
        Me.Notesyrtxbx.BackColor = System.Drawing.Color.Gold
        Me.Notesyrtxbx.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Notesyrtxbx.Location = New System.Drawing.Point(19, 45)
        Me.Notesyrtxbx.MaxLength = 4
        Me.Notesyrtxbx.Name = "Notesyrtxbx"
        Me.Notesyrtxbx.Size = New System.Drawing.Size(59, 20)
        Me.Notesyrtxbx.TabIndex = 3
        Me.Notesyrtxbx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CowpageToolTip.SetToolTip(Me.Notesyrtxbx, "Enter Year Before Saving New File")
        Me.Notesyrtxbx.WordWrap = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(402, 38)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(215, 20)
        Me.TextBox1.TabIndex = 6
        Me.CowpageToolTip.SetToolTip(Me.TextBox1, "Upper and Lower Text must Match")
        '
        'Lastcalfenteredlbl
        '
        Me.Lastcalfenteredlbl.AutoSize = True
        Me.Lastcalfenteredlbl.BackColor = System.Drawing.Color.Transparent
        Me.Lastcalfenteredlbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lastcalfenteredlbl.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lastcalfenteredlbl.Location = New System.Drawing.Point(159, 63)
        Me.Lastcalfenteredlbl.Name = "Lastcalfenteredlbl"
        Me.Lastcalfenteredlbl.Size = New System.Drawing.Size(61, 13)
        Me.Lastcalfenteredlbl.TabIndex = 85
        Me.Lastcalfenteredlbl.Text = "Last Calf "
        Me.CowpageToolTip.SetToolTip(Me.Lastcalfenteredlbl, "Last New calf entery to herd")
        '
        'CowIDtxbx
        '
        Me.CowIDtxbx.BackColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CowIDtxbx.Cursor = System.Windows.Forms.Cursors.Default
        Me.CowIDtxbx.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte), True)
        Me.CowIDtxbx.ForeColor = System.Drawing.Color.Gold
        Me.CowIDtxbx.Location = New System.Drawing.Point(455, 108)
        Me.CowIDtxbx.MaxLength = 15
        Me.CowIDtxbx.Name = "CowIDtxbx"
        Me.CowIDtxbx.ShortcutsEnabled = False
        Me.CowIDtxbx.Size = New System.Drawing.Size(160, 24)
        Me.CowIDtxbx.TabIndex = 10
        Me.CowIDtxbx.Text = "CLICK"
        Me.CowIDtxbx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CowpageToolTip.SetToolTip(Me.CowIDtxbx, "      Mouse click--" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Type co" & _
                "wname & 'Enter' key" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to load a cows r" & _
                "ecord, or click " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Add to Herd button" & _
                " to add.")
        '
        'Newcalfbtn
        '
        Me.Newcalfbtn.AutoSize = True
        Me.Newcalfbtn.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Newcalfbtn.BackColor = System.Drawing.Color.SaddleBrown
        Me.Newcalfbtn.BackgroundImage = CType(resources.GetObject("Newcalfbtn.BackgroundImage"), System.Drawing.Image)
        Me.Newcalfbtn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Newcalfbtn.FlatAppearance.BorderColor = System.Drawing.Color.Crimson
        Me.Newcalfbtn.FlatAppearance.BorderSize = 3
        Me.Newcalfbtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Maroon
        Me.Newcalfbtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Chocolate
        Me.Newcalfbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Newcalfbtn.ForeColor = System.Drawing.Color.Yellow
        Me.Newcalfbtn.Image = CType(resources.GetObject("Newcalfbtn.Image"), System.Drawing.Image)
        Me.Newcalfbtn.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Newcalfbtn.Location = New System.Drawing.Point(137, 88)
        Me.Newcalfbtn.Name = "Newcalfbtn"
        Me.Newcalfbtn.Size = New System.Drawing.Size(130, 30)
        Me.Newcalfbtn.TabIndex = 21
        Me.Newcalfbtn.Text = " Enter New Calf"
        Me.CowpageToolTip.SetToolTip(Me.Newcalfbtn, "      Enter a New Calf" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Must enter" & _
                " Tag, Date & Sex")
        Me.Newcalfbtn.UseVisualStyleBackColor = False
        '
        'Addherdbtn
        '
        Me.Addherdbtn.AutoSize = True
        Me.Addherdbtn.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Addherdbtn.BackColor = System.Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Addherdbtn.BackgroundImage = CType(resources.GetObject("Addherdbtn.BackgroundImage"), System.Drawing.Image)
        Me.Addherdbtn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Addherdbtn.FlatAppearance.BorderColor = System.Drawing.Color.Crimson
        Me.Addherdbtn.FlatAppearance.BorderSize = 3
        Me.Addherdbtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Maroon
        Me.Addherdbtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Chocolate
        Me.Addherdbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Addherdbtn.ForeColor = System.Drawing.Color.Yellow
        Me.Addherdbtn.Image = CType(resources.GetObject("Addherdbtn.Image"), System.Drawing.Image)
        Me.Addherdbtn.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Addherdbtn.Location = New System.Drawing.Point(691, 88)
        Me.Addherdbtn.Name = "Addherdbtn"
        Me.Addherdbtn.Size = New System.Drawing.Size(207, 30)
        Me.Addherdbtn.TabIndex = 16
        Me.Addherdbtn.Text = "      Add               to Herd"
        Me.CowpageToolTip.SetToolTip(Me.Addherdbtn, "Add the Cow in the textbox" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to the herd or" & _
                " make the selected " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "calf a Herd Cow")
        Me.Addherdbtn.UseVisualStyleBackColor = False
        '
        'Cnamelbl
        '
        Me.Cnamelbl.AutoSize = True
        Me.Cnamelbl.BackColor = System.Drawing.SystemColors.Control
        Me.Cnamelbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cnamelbl.ForeColor = System.Drawing.Color.DarkBlue
        Me.Cnamelbl.Location = New System.Drawing.Point(503, 92)
        Me.Cnamelbl.Name = "Cnamelbl"
        Me.Cnamelbl.Size = New System.Drawing.Size(76, 15)
        Me.Cnamelbl.TabIndex = 11
        Me.Cnamelbl.Text = "Cow Name"
        Me.CowpageToolTip.SetToolTip(Me.Cnamelbl, "Begin using the Cow/Calf page" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "by entering a Cow name in t" & _
                "he " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "brown text box below. ")
        '
        'Getcowbtn
        '
        Me.Getcowbtn.BackColor = System.Drawing.Color.Transparent
        Me.Getcowbtn.FlatAppearance.BorderColor = System.Drawing.SystemColors.AppWorkspace
        Me.Getcowbtn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Getcowbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Getcowbtn.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Getcowbtn.Location = New System.Drawing.Point(617, 109)
        Me.Getcowbtn.Name = "Getcowbtn"
        Me.Getcowbtn.Size = New System.Drawing.Size(26, 21)
        Me.Getcowbtn.TabIndex = 20
        Me.Getcowbtn.Text = "L"
        Me.CowpageToolTip.SetToolTip(Me.Getcowbtn, "Click to load the cow or calf")
        Me.Getcowbtn.UseVisualStyleBackColor = False
        '
        'getcflbl
        '
        Me.getcflbl.AutoSize = True
        Me.getcflbl.BackColor = System.Drawing.Color.Transparent
        Me.getcflbl.CausesValidation = False
        Me.getcflbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.getcflbl.ForeColor = System.Drawing.Color.DarkBlue
        Me.getcflbl.Location = New System.Drawing.Point(460, 60)
        Me.getcflbl.Name = "getcflbl"
        Me.getcflbl.Size = New System.Drawing.Size(82, 12)
        Me.getcflbl.TabIndex = 96
        Me.getcflbl.Text = "Calf name--sex"
        Me.CowpageToolTip.SetToolTip(Me.getcflbl, "enter tag & toggle sex--press Enter key")
        '
        'getcalftxbx
        '
        Me.getcalftxbx.BackColor = System.Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.getcalftxbx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.getcalftxbx.ForeColor = System.Drawing.Color.Gold
        Me.getcalftxbx.Location = New System.Drawing.Point(440, 72)
        Me.getcalftxbx.MaxLength = 15
        Me.getcalftxbx.Name = "getcalftxbx"
        Me.getcalftxbx.Size = New System.Drawing.Size(120, 20)
        Me.getcalftxbx.TabIndex = 97
        Me.CowpageToolTip.SetToolTip(Me.getcalftxbx, "Find calf" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-chose year born" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-enter tag" & _
                " & sex" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-hit enter key")
        '
        'getcfyradd
        '
        Me.getcfyradd.AutoSize = True
        Me.getcfyradd.BackColor = System.Drawing.Color.Gainsboro
        Me.getcfyradd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.getcfyradd.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.getcfyradd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.getcfyradd.Location = New System.Drawing.Point(401, 58)
        Me.getcfyradd.Name = "getcfyradd"
        Me.getcfyradd.Size = New System.Drawing.Size(19, 19)
        Me.getcfyradd.TabIndex = 100
        Me.getcfyradd.Text = "+"
        Me.CowpageToolTip.SetToolTip(Me.getcfyradd, "add year")
        '
        'getcfyrminus
        '
        Me.getcfyrminus.AutoSize = True
        Me.getcfyrminus.BackColor = System.Drawing.Color.Gainsboro
        Me.getcfyrminus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.getcfyrminus.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.getcfyrminus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.getcfyrminus.Location = New System.Drawing.Point(422, 58)
        Me.getcfyrminus.Name = "getcfyrminus"
        Me.getcfyrminus.Size = New System.Drawing.Size(16, 19)
        Me.getcfyrminus.TabIndex = 101
        Me.getcfyrminus.Text = "-"
        Me.CowpageToolTip.SetToolTip(Me.getcfyrminus, "minus  year")
        '
        'getcfsxtxbx
        '
        Me.getcfsxtxbx.BackColor = System.Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.getcfsxtxbx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.getcfsxtxbx.ForeColor = System.Drawing.Color.Gold
        Me.getcfsxtxbx.Location = New System.Drawing.Point(561, 72)
        Me.getcfsxtxbx.MaxLength = 1
        Me.getcfsxtxbx.Name = "getcfsxtxbx"
        Me.getcfsxtxbx.Size = New System.Drawing.Size(20, 20)
        Me.getcfsxtxbx.TabIndex = 98
        Me.getcfsxtxbx.Text = "M"
        Me.CowpageToolTip.SetToolTip(Me.getcfsxtxbx, "click to change sex")
        '
        'Bredtolbl
        '
        Me.Bredtolbl.AutoSize = True
        Me.Bredtolbl.BackColor = System.Drawing.SystemColors.Control
        Me.Bredtolbl.ForeColor = System.Drawing.Color.Maroon
        Me.Bredtolbl.Location = New System.Drawing.Point(301, 83)
        Me.Bredtolbl.Name = "Bredtolbl"
        Me.Bredtolbl.Size = New System.Drawing.Size(53, 15)
        Me.Bredtolbl.TabIndex = 81
        Me.Bredtolbl.Text = "Bred to"
        Me.CowpageToolTip.SetToolTip(Me.Bredtolbl, "Click to change bull exposed to")
        '
        'Testherdblb
        '
        Me.Testherdblb.AutoEllipsis = True
        Me.Testherdblb.BackColor = System.Drawing.Color.Gold
        Me.Testherdblb.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Testherdblb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Testherdblb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Testherdblb.ForeColor = System.Drawing.Color.Maroon
        Me.Testherdblb.Location = New System.Drawing.Point(94, 50)
        Me.Testherdblb.Name = "Testherdblb"
        Me.Testherdblb.Size = New System.Drawing.Size(46, 50)
        Me.Testherdblb.TabIndex = 86
        Me.Testherdblb.Text = resources.GetString("Testherdblb.Text")
        Me.CowpageToolTip.SetToolTip(Me.Testherdblb, "click to close")
        Me.Testherdblb.Visible = False
        '
        'alarmlb
        '
        Me.alarmlb.AutoSize = True
        Me.alarmlb.BackColor = System.Drawing.Color.DarkBlue
        Me.alarmlb.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.alarmlb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.alarmlb.ForeColor = System.Drawing.Color.LightCyan
        Me.alarmlb.Image = CType(resources.GetObject("alarmlb.Image"), System.Drawing.Image)
        Me.alarmlb.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.alarmlb.Location = New System.Drawing.Point(502, 6)
        Me.alarmlb.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.alarmlb.Name = "alarmlb"
        Me.alarmlb.Size = New System.Drawing.Size(25, 17)
        Me.alarmlb.TabIndex = 102
        Me.alarmlb.Text = "    "
        Me.alarmlb.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CowpageToolTip.SetToolTip(Me.alarmlb, " Sounds to " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "limit your time. " & Global.Microsoft.VisualBasic.ChrW(13) & _
                Global.Microsoft.VisualBasic.ChrW(10) & "check that cow in # minutes.")
        '
        'getcfyrlbl
        '
        Me.getcfyrlbl.AutoSize = True
        Me.getcfyrlbl.BackColor = System.Drawing.Color.Gainsboro
        Me.getcfyrlbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.getcfyrlbl.Location = New System.Drawing.Point(410, 76)
        Me.getcfyrlbl.Name = "getcfyrlbl"
        Me.getcfyrlbl.Size = New System.Drawing.Size(23, 15)
        Me.getcfyrlbl.TabIndex = 99
        Me.getcfyrlbl.Text = "00"
        Me.CowpageToolTip.SetToolTip(Me.getcfyrlbl, "Calf birth year")
        '
        'F_countlbl
        '
        Me.F_countlbl.AutoSize = True
        Me.F_countlbl.BackColor = System.Drawing.Color.Transparent
        Me.F_countlbl.CausesValidation = False
        Me.F_countlbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.5!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F_countlbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.F_countlbl.Location = New System.Drawing.Point(581, 59)
        Me.F_countlbl.Name = "F_countlbl"
        Me.F_countlbl.Size = New System.Drawing.Size(15, 12)
        Me.F_countlbl.TabIndex = 104
        Me.F_countlbl.Text = "&F "
        Me.CowpageToolTip.SetToolTip(Me.F_countlbl, "Heifer calves born to date")
        '
        'M_countlbl
        '
        Me.M_countlbl.AutoSize = True
        Me.M_countlbl.BackColor = System.Drawing.Color.Transparent
        Me.M_countlbl.CausesValidation = False
        Me.M_countlbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.5!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.M_countlbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.M_countlbl.Location = New System.Drawing.Point(631, 59)
        Me.M_countlbl.Name = "M_countlbl"
        Me.M_countlbl.Size = New System.Drawing.Size(15, 12)
        Me.M_countlbl.TabIndex = 105
        Me.M_countlbl.Text = "&M"
        Me.CowpageToolTip.SetToolTip(Me.M_countlbl, "Male calves born to date")
        '
        'NCpluslbl
        '
        Me.NCpluslbl.AutoSize = True
        Me.NCpluslbl.BackColor = System.Drawing.Color.Transparent
        Me.NCpluslbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NCpluslbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NCpluslbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.NCpluslbl.Location = New System.Drawing.Point(192, 27)
        Me.NCpluslbl.Name = "NCpluslbl"
        Me.NCpluslbl.Size = New System.Drawing.Size(17, 17)
        Me.NCpluslbl.TabIndex = 72
        Me.NCpluslbl.Text = "+"
        Me.CowpageToolTip.SetToolTip(Me.NCpluslbl, "Add a year")
        '
        'NCminuslbl
        '
        Me.NCminuslbl.AutoSize = True
        Me.NCminuslbl.BackColor = System.Drawing.Color.Transparent
        Me.NCminuslbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NCminuslbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NCminuslbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.NCminuslbl.Location = New System.Drawing.Point(164, 27)
        Me.NCminuslbl.Name = "NCminuslbl"
        Me.NCminuslbl.Size = New System.Drawing.Size(14, 17)
        Me.NCminuslbl.TabIndex = 73
        Me.NCminuslbl.Text = "-"
        Me.NCminuslbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CowpageToolTip.SetToolTip(Me.NCminuslbl, "Add a year")
        '
        'Gestatelbl
        '
        Me.Gestatelbl.AutoSize = True
        Me.Gestatelbl.BackColor = System.Drawing.Color.DarkBlue
        Me.Gestatelbl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Gestatelbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gestatelbl.ForeColor = System.Drawing.Color.LightCyan
        Me.Gestatelbl.Image = CType(resources.GetObject("Gestatelbl.Image"), System.Drawing.Image)
        Me.Gestatelbl.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Gestatelbl.Location = New System.Drawing.Point(700, 6)
        Me.Gestatelbl.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Gestatelbl.Name = "Gestatelbl"
        Me.Gestatelbl.Size = New System.Drawing.Size(25, 17)
        Me.Gestatelbl.TabIndex = 106
        Me.Gestatelbl.Text = "    "
        Me.Gestatelbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CowpageToolTip.SetToolTip(Me.Gestatelbl, "Calc. gestation")
        '
        'BKcloselbl
        '
        Me.BKcloselbl.AutoSize = True
        Me.BKcloselbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BKcloselbl.ForeColor = System.Drawing.Color.Maroon
        Me.BKcloselbl.Location = New System.Drawing.Point(313, 2)
        Me.BKcloselbl.Name = "BKcloselbl"
        Me.BKcloselbl.Size = New System.Drawing.Size(28, 17)
        Me.BKcloselbl.TabIndex = 110
        Me.BKcloselbl.Text = "[X]"
        Me.CowpageToolTip.SetToolTip(Me.BKcloselbl, "Close")
        '
        'BkupDeltbtn
        '
        Me.BkupDeltbtn.AutoSize = True
        Me.BkupDeltbtn.BackColor = System.Drawing.Color.Black
        Me.BkupDeltbtn.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.BkupDeltbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BkupDeltbtn.ForeColor = System.Drawing.Color.LightCyan
        Me.BkupDeltbtn.Location = New System.Drawing.Point(122, 240)
        Me.BkupDeltbtn.Name = "BkupDeltbtn"
        Me.BkupDeltbtn.Size = New System.Drawing.Size(51, 19)
        Me.BkupDeltbtn.TabIndex = 112
        Me.BkupDeltbtn.Text = "Delete"
        Me.CowpageToolTip.SetToolTip(Me.BkupDeltbtn, "Removes selection from list")
        Me.BkupDeltbtn.Visible = False
        '
        'close1herdpnlbtn
        '
        Me.close1herdpnlbtn.AutoSize = True
        Me.close1herdpnlbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.close1herdpnlbtn.ForeColor = System.Drawing.Color.Maroon
        Me.close1herdpnlbtn.Location = New System.Drawing.Point(288, 1)
        Me.close1herdpnlbtn.Name = "close1herdpnlbtn"
        Me.close1herdpnlbtn.Size = New System.Drawing.Size(23, 13)
        Me.close1herdpnlbtn.TabIndex = 118
        Me.close1herdpnlbtn.Text = "[X]"
        Me.CowpageToolTip.SetToolTip(Me.close1herdpnlbtn, "Close/Cancel")
        '
        'listofherds
        '
        Me.listofherds.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.listofherds.ForeColor = System.Drawing.Color.Black
        Me.listofherds.FormattingEnabled = True
        Me.listofherds.Location = New System.Drawing.Point(4, 74)
        Me.listofherds.Name = "listofherds"
        Me.listofherds.Size = New System.Drawing.Size(217, 82)
        Me.listofherds.TabIndex = 115
        Me.CowpageToolTip.SetToolTip(Me.listofherds, "'Herdbook' is your Main herd")
        '
        'FCgroupbx
        '
        Me.FCgroupbx.BackColor = System.Drawing.Color.Cornsilk
        Me.FCgroupbx.Controls.Add(Me.Label30)
        Me.FCgroupbx.Controls.Add(Me.FCUpDown)
        Me.FCgroupbx.Controls.Add(Me.CFpicresetbtn)
        Me.FCgroupbx.Controls.Add(Me.CFsavepickbtn)
        Me.FCgroupbx.Controls.Add(Me.FCPictBx)
        Me.FCgroupbx.Controls.Add(Me.FCPhoto)
        Me.FCgroupbx.Controls.Add(Me.FCreset)
        Me.FCgroupbx.Controls.Add(Me.CFcfRadioButton)
        Me.FCgroupbx.Controls.Add(Me.FCcwRadioButton)
        Me.FCgroupbx.Controls.Add(Me.FCcnclbtn)
        Me.FCgroupbx.Controls.Add(Me.FCsavebtn)
        Me.FCgroupbx.Controls.Add(Me.FCbkgndbtn)
        Me.FCgroupbx.Controls.Add(Me.FCtxtbtn)
        Me.FCgroupbx.Controls.Add(Me.FCTextBox)
        Me.FCgroupbx.Controls.Add(Me.FClbl)
        Me.FCgroupbx.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FCgroupbx.ForeColor = System.Drawing.Color.DarkGreen
        Me.FCgroupbx.Location = New System.Drawing.Point(14, 89)
        Me.FCgroupbx.Name = "FCgroupbx"
        Me.FCgroupbx.Padding = New System.Windows.Forms.Padding(5)
        Me.FCgroupbx.Size = New System.Drawing.Size(76, 36)
        Me.FCgroupbx.TabIndex = 87
        Me.FCgroupbx.TabStop = False
        Me.FCgroupbx.Text = "Colour Change"
        Me.FCgroupbx.Visible = False
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(361, 284)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(58, 15)
        Me.Label30.TabIndex = 14
        Me.Label30.Text = " font size "
        '
        'FCUpDown
        '
        Me.FCUpDown.BackColor = System.Drawing.Color.Maroon
        Me.FCUpDown.DecimalPlaces = 1
        Me.FCUpDown.ForeColor = System.Drawing.Color.Gold
        Me.FCUpDown.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.FCUpDown.Location = New System.Drawing.Point(362, 258)
        Me.FCUpDown.Name = "FCUpDown"
        Me.FCUpDown.Size = New System.Drawing.Size(52, 23)
        Me.FCUpDown.TabIndex = 13
        '
        'FCPictBx
        '
        Me.FCPictBx.BackColor = System.Drawing.Color.SlateGray
        Me.FCPictBx.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.FCPictBx.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.FCPictBx.Location = New System.Drawing.Point(342, 43)
        Me.FCPictBx.Name = "FCPictBx"
        Me.FCPictBx.Size = New System.Drawing.Size(218, 116)
        Me.FCPictBx.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FCPictBx.TabIndex = 10
        Me.FCPictBx.TabStop = False
        '
        'FCPhoto
        '
        Me.FCPhoto.BackColor = System.Drawing.Color.DarkSlateGray
        Me.FCPhoto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FCPhoto.ForeColor = System.Drawing.Color.Gold
        Me.FCPhoto.Location = New System.Drawing.Point(330, 167)
        Me.FCPhoto.Name = "FCPhoto"
        Me.FCPhoto.Size = New System.Drawing.Size(140, 23)
        Me.FCPhoto.TabIndex = 9
        Me.FCPhoto.Text = "Backgound Picture"
        Me.FCPhoto.UseVisualStyleBackColor = False
        '
        'CFcfRadioButton
        '
        Me.CFcfRadioButton.AutoSize = True
        Me.CFcfRadioButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CFcfRadioButton.ForeColor = System.Drawing.Color.DarkGreen
        Me.CFcfRadioButton.Location = New System.Drawing.Point(49, 195)
        Me.CFcfRadioButton.Name = "CFcfRadioButton"
        Me.CFcfRadioButton.Size = New System.Drawing.Size(75, 17)
        Me.CFcfRadioButton.TabIndex = 7
        Me.CFcfRadioButton.TabStop = True
        Me.CFcfRadioButton.Text = "Calfpage"
        Me.CFcfRadioButton.UseVisualStyleBackColor = True
        '
        'FCcwRadioButton
        '
        Me.FCcwRadioButton.AutoSize = True
        Me.FCcwRadioButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FCcwRadioButton.ForeColor = System.Drawing.Color.DarkGreen
        Me.FCcwRadioButton.Location = New System.Drawing.Point(49, 174)
        Me.FCcwRadioButton.Name = "FCcwRadioButton"
        Me.FCcwRadioButton.Size = New System.Drawing.Size(77, 17)
        Me.FCcwRadioButton.TabIndex = 6
        Me.FCcwRadioButton.TabStop = True
        Me.FCcwRadioButton.Text = "Cowpage"
        Me.FCcwRadioButton.UseVisualStyleBackColor = True
        '
        'FCcnclbtn
        '
        Me.FCcnclbtn.AutoSize = True
        Me.FCcnclbtn.BackColor = System.Drawing.Color.Maroon
        Me.FCcnclbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FCcnclbtn.ForeColor = System.Drawing.Color.Gold
        Me.FCcnclbtn.Location = New System.Drawing.Point(306, 342)
        Me.FCcnclbtn.Name = "FCcnclbtn"
        Me.FCcnclbtn.Size = New System.Drawing.Size(44, 27)
        Me.FCcnclbtn.TabIndex = 5
        Me.FCcnclbtn.Text = "Exit"
        Me.FCcnclbtn.UseVisualStyleBackColor = False
        '
        'FCsavebtn
        '
        Me.FCsavebtn.BackColor = System.Drawing.Color.Maroon
        Me.FCsavebtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FCsavebtn.ForeColor = System.Drawing.Color.Gold
        Me.FCsavebtn.Location = New System.Drawing.Point(43, 337)
        Me.FCsavebtn.Name = "FCsavebtn"
        Me.FCsavebtn.Size = New System.Drawing.Size(107, 37)
        Me.FCsavebtn.TabIndex = 4
        Me.FCsavebtn.Text = "Apply and Save"
        Me.FCsavebtn.UseVisualStyleBackColor = False
        '
        'FCbkgndbtn
        '
        Me.FCbkgndbtn.BackColor = System.Drawing.Color.Maroon
        Me.FCbkgndbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FCbkgndbtn.ForeColor = System.Drawing.Color.Gold
        Me.FCbkgndbtn.Location = New System.Drawing.Point(146, 213)
        Me.FCbkgndbtn.Name = "FCbkgndbtn"
        Me.FCbkgndbtn.Size = New System.Drawing.Size(128, 23)
        Me.FCbkgndbtn.TabIndex = 3
        Me.FCbkgndbtn.Text = "Txt. Backgound"
        Me.FCbkgndbtn.UseVisualStyleBackColor = False
        '
        'FCtxtbtn
        '
        Me.FCtxtbtn.BackColor = System.Drawing.Color.Maroon
        Me.FCtxtbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FCtxtbtn.ForeColor = System.Drawing.Color.Gold
        Me.FCtxtbtn.Location = New System.Drawing.Point(43, 213)
        Me.FCtxtbtn.Name = "FCtxtbtn"
        Me.FCtxtbtn.Size = New System.Drawing.Size(75, 23)
        Me.FCtxtbtn.TabIndex = 2
        Me.FCtxtbtn.Text = "Text"
        Me.FCtxtbtn.UseVisualStyleBackColor = False
        '
        'FCTextBox
        '
        Me.FCTextBox.BackColor = System.Drawing.Color.Maroon
        Me.FCTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FCTextBox.ForeColor = System.Drawing.Color.Gold
        Me.FCTextBox.Location = New System.Drawing.Point(6, 241)
        Me.FCTextBox.MaxLength = 75
        Me.FCTextBox.Multiline = True
        Me.FCTextBox.Name = "FCTextBox"
        Me.FCTextBox.Size = New System.Drawing.Size(316, 81)
        Me.FCTextBox.TabIndex = 1
        Me.FCTextBox.Text = "Test text and backgound colours"
        Me.FCTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FClbl
        '
        Me.FClbl.AutoSize = True
        Me.FClbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FClbl.ForeColor = System.Drawing.Color.Black
        Me.FClbl.Location = New System.Drawing.Point(39, 21)
        Me.FClbl.Name = "FClbl"
        Me.FClbl.Size = New System.Drawing.Size(275, 150)
        Me.FClbl.TabIndex = 0
        Me.FClbl.Text = resources.GetString("FClbl.Text")
        '
        'rfidnumtx
        '
        Me.rfidnumtx.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.rfidnumtx.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.rfidnumtx.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.rfidnumtx.Controls.Add(Me.rfidperbgtxbx)
        Me.rfidnumtx.Controls.Add(Me.Label29)
        Me.rfidnumtx.Controls.Add(Me.rfidlb)
        Me.rfidnumtx.Controls.Add(Me.rfidstnumtx)
        Me.rfidnumtx.Controls.Add(Me.rfiddeltbtn)
        Me.rfidnumtx.Controls.Add(Me.rfidsavebtn)
        Me.rfidnumtx.Controls.Add(Me.rfidclose)
        Me.rfidnumtx.Controls.Add(Me.RFIDtglbl)
        Me.rfidnumtx.Controls.Add(Me.rfidlstbx)
        Me.rfidnumtx.ForeColor = System.Drawing.Color.Black
        Me.rfidnumtx.Location = New System.Drawing.Point(258, 57)
        Me.rfidnumtx.Name = "rfidnumtx"
        Me.rfidnumtx.Size = New System.Drawing.Size(41, 47)
        Me.rfidnumtx.TabIndex = 109
        Me.rfidnumtx.Visible = False
        '
        'rfidperbgtxbx
        '
        Me.rfidperbgtxbx.BackColor = System.Drawing.Color.DarkSlateGray
        Me.rfidperbgtxbx.ForeColor = System.Drawing.Color.LightCyan
        Me.rfidperbgtxbx.Location = New System.Drawing.Point(220, 217)
        Me.rfidperbgtxbx.MaxLength = 3
        Me.rfidperbgtxbx.Name = "rfidperbgtxbx"
        Me.rfidperbgtxbx.Size = New System.Drawing.Size(51, 20)
        Me.rfidperbgtxbx.TabIndex = 117
        Me.rfidperbgtxbx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(181, 195)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(129, 15)
        Me.Label29.TabIndex = 116
        Me.Label29.Text = "Number in bag/box"
        '
        'rfidlb
        '
        Me.rfidlb.AutoSize = True
        Me.rfidlb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.rfidlb.Location = New System.Drawing.Point(23, 195)
        Me.rfidlb.Name = "rfidlb"
        Me.rfidlb.Size = New System.Drawing.Size(110, 15)
        Me.rfidlb.TabIndex = 115
        Me.rfidlb.Text = "Starting number"
        '
        'rfidstnumtx
        '
        Me.rfidstnumtx.BackColor = System.Drawing.Color.DarkSlateGray
        Me.rfidstnumtx.ForeColor = System.Drawing.Color.LightCyan
        Me.rfidstnumtx.Location = New System.Drawing.Point(26, 217)
        Me.rfidstnumtx.MaxLength = 15
        Me.rfidstnumtx.Name = "rfidstnumtx"
        Me.rfidstnumtx.Size = New System.Drawing.Size(132, 20)
        Me.rfidstnumtx.TabIndex = 114
        '
        'RFIDtglbl
        '
        Me.RFIDtglbl.AutoSize = True
        Me.RFIDtglbl.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.RFIDtglbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RFIDtglbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RFIDtglbl.Location = New System.Drawing.Point(6, 21)
        Me.RFIDtglbl.Name = "RFIDtglbl"
        Me.RFIDtglbl.Size = New System.Drawing.Size(346, 135)
        Me.RFIDtglbl.TabIndex = 108
        Me.RFIDtglbl.Text = resources.GetString("RFIDtglbl.Text")
        '
        'rfidlstbx
        '
        Me.rfidlstbx.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.rfidlstbx.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rfidlstbx.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.rfidlstbx.FormattingEnabled = True
        Me.rfidlstbx.ItemHeight = 15
        Me.rfidlstbx.Location = New System.Drawing.Point(23, 246)
        Me.rfidlstbx.Name = "rfidlstbx"
        Me.rfidlstbx.ScrollAlwaysVisible = True
        Me.rfidlstbx.Size = New System.Drawing.Size(327, 139)
        Me.rfidlstbx.TabIndex = 107
        Me.rfidlstbx.UseTabStops = False
        '
        'backuphelptxtbox
        '
        Me.backuphelptxtbox.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.backuphelptxtbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.backuphelptxtbox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.backuphelptxtbox.Location = New System.Drawing.Point(150, 55)
        Me.backuphelptxtbox.MaxLength = 1000
        Me.backuphelptxtbox.Multiline = True
        Me.backuphelptxtbox.Name = "backuphelptxtbox"
        Me.backuphelptxtbox.ReadOnly = True
        Me.backuphelptxtbox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.backuphelptxtbox.Size = New System.Drawing.Size(100, 42)
        Me.backuphelptxtbox.TabIndex = 98
        Me.backuphelptxtbox.Text = resources.GetString("backuphelptxtbox.Text")
        Me.backuphelptxtbox.Visible = False
        '
        'NCGroupBox
        '
        Me.NCGroupBox.AutoSize = True
        Me.NCGroupBox.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.NCGroupBox.BackColor = System.Drawing.Color.Cornsilk
        Me.NCGroupBox.Controls.Add(Me.NCminuslbl)
        Me.NCGroupBox.Controls.Add(Me.NCpluslbl)
        Me.NCGroupBox.Controls.Add(Me.Label24)
        Me.NCGroupBox.Controls.Add(Me.calfnamelbl)
        Me.NCGroupBox.Controls.Add(Me.hrdlbl)
        Me.NCGroupBox.Controls.Add(Me.herdslstbx)
        Me.NCGroupBox.Controls.Add(Me.Label23)
        Me.NCGroupBox.Controls.Add(Me.NCdonebtn)
        Me.NCGroupBox.Controls.Add(Me.NCaddbtn)
        Me.NCGroupBox.Controls.Add(Me.NCauxtglbl)
        Me.NCGroupBox.Controls.Add(Me.NCYbornlbl)
        Me.NCGroupBox.Controls.Add(Me.NCNamelbl)
        Me.NCGroupBox.Controls.Add(Me.NCmtagtbx)
        Me.NCGroupBox.Controls.Add(Me.Ncyrbrntxbx)
        Me.NCGroupBox.Controls.Add(Me.NCcownametxbx)
        Me.NCGroupBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.NCGroupBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.NCGroupBox.Location = New System.Drawing.Point(874, 114)
        Me.NCGroupBox.Name = "NCGroupBox"
        Me.NCGroupBox.Padding = New System.Windows.Forms.Padding(10)
        Me.NCGroupBox.Size = New System.Drawing.Size(355, 220)
        Me.NCGroupBox.TabIndex = 80
        Me.NCGroupBox.TabStop = False
        Me.NCGroupBox.Text = "Add to Herd"
        Me.NCGroupBox.Visible = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(219, 132)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(123, 52)
        Me.Label24.TabIndex = 26
        Me.Label24.Text = "After adding a Cow" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "click the Cow" & _
            " Name" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Box to enter another" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "cow to  the h" & _
            "erd "
        '
        'calfnamelbl
        '
        Me.calfnamelbl.AutoSize = True
        Me.calfnamelbl.Location = New System.Drawing.Point(115, 9)
        Me.calfnamelbl.Name = "calfnamelbl"
        Me.calfnamelbl.Size = New System.Drawing.Size(90, 15)
        Me.calfnamelbl.TabIndex = 25
        Me.calfnamelbl.Text = "cow,calf,year"
        Me.calfnamelbl.Visible = False
        '
        'hrdlbl
        '
        Me.hrdlbl.AutoSize = True
        Me.hrdlbl.Location = New System.Drawing.Point(7, 142)
        Me.hrdlbl.Name = "hrdlbl"
        Me.hrdlbl.Size = New System.Drawing.Size(82, 30)
        Me.hrdlbl.TabIndex = 24
        Me.hrdlbl.Text = "Select Herd" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " to add to"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(201, 103)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(0, 15)
        Me.Label23.TabIndex = 10
        '
        'NCauxtglbl
        '
        Me.NCauxtglbl.AutoSize = True
        Me.NCauxtglbl.Location = New System.Drawing.Point(229, 45)
        Me.NCauxtglbl.Name = "NCauxtglbl"
        Me.NCauxtglbl.Size = New System.Drawing.Size(62, 15)
        Me.NCauxtglbl.TabIndex = 5
        Me.NCauxtglbl.Text = "Aux tag#"
        '
        'NCYbornlbl
        '
        Me.NCYbornlbl.AutoSize = True
        Me.NCYbornlbl.Location = New System.Drawing.Point(151, 45)
        Me.NCYbornlbl.Name = "NCYbornlbl"
        Me.NCYbornlbl.Size = New System.Drawing.Size(70, 15)
        Me.NCYbornlbl.TabIndex = 4
        Me.NCYbornlbl.Text = "Year Born"
        '
        'NCNamelbl
        '
        Me.NCNamelbl.AutoSize = True
        Me.NCNamelbl.Location = New System.Drawing.Point(46, 45)
        Me.NCNamelbl.Name = "NCNamelbl"
        Me.NCNamelbl.Size = New System.Drawing.Size(76, 15)
        Me.NCNamelbl.TabIndex = 3
        Me.NCNamelbl.Text = "Cow Name"
        '
        'NCmtagtbx
        '
        Me.NCmtagtbx.BackColor = System.Drawing.Color.Cornsilk
        Me.NCmtagtbx.ForeColor = System.Drawing.Color.SaddleBrown
        Me.NCmtagtbx.Location = New System.Drawing.Point(231, 66)
        Me.NCmtagtbx.MaxLength = 6
        Me.NCmtagtbx.Name = "NCmtagtbx"
        Me.NCmtagtbx.Size = New System.Drawing.Size(49, 20)
        Me.NCmtagtbx.TabIndex = 2
        Me.NCmtagtbx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Ncyrbrntxbx
        '
        Me.Ncyrbrntxbx.BackColor = System.Drawing.Color.Cornsilk
        Me.Ncyrbrntxbx.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Ncyrbrntxbx.Location = New System.Drawing.Point(162, 66)
        Me.Ncyrbrntxbx.MaxLength = 4
        Me.Ncyrbrntxbx.Name = "Ncyrbrntxbx"
        Me.Ncyrbrntxbx.Size = New System.Drawing.Size(44, 20)
    End Sub

End Class
