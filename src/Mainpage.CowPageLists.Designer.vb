Partial Class Mainpage
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Mainpage))
        Me.Sirelst.Visible = False
        '
        'treehlplbl2
        '
        Me.treehlplbl2.AutoSize = True
        Me.treehlplbl2.BackColor = System.Drawing.Color.Transparent
        Me.treehlplbl2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.treehlplbl2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.treehlplbl2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.treehlplbl2.Location = New System.Drawing.Point(797, 353)
        Me.treehlplbl2.Name = "treehlplbl2"
        Me.treehlplbl2.Size = New System.Drawing.Size(251, 150)
        Me.treehlplbl2.TabIndex = 78
        Me.treehlplbl2.Text = resources.GetString("treehlplbl2.Text")
        Me.treehlplbl2.Visible = False
        '
        'CHeathlst
        '
        Me.CHeathlst.BackColor = System.Drawing.Color.SaddleBrown
        Me.CHeathlst.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CHeathlst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHeathlst.ForeColor = System.Drawing.Color.Gold
        Me.CHeathlst.FormattingEnabled = True
        Me.CHeathlst.Items.AddRange(New Object() {"FootRot ", "Pneumonia ", "Cancer Eye", "Milk Fever", "Hardware ", "Bloat", "Mastitis ", "Lame", "Old & Slow", "OK  ", "Exit  "})
        Me.CHeathlst.Location = New System.Drawing.Point(1093, 74)
        Me.CHeathlst.Name = "CHeathlst"
        Me.CHeathlst.Size = New System.Drawing.Size(98, 169)
        Me.CHeathlst.TabIndex = 59
        Me.CHeathlst.TabStop = False
        Me.CHeathlst.UseTabStops = False
        Me.CHeathlst.Visible = False
        '
        'Cfacecolst
        '
        Me.Cfacecolst.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Cfacecolst.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Cfacecolst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cfacecolst.ForeColor = System.Drawing.Color.Gold
        Me.Cfacecolst.FormattingEnabled = True
        Me.Cfacecolst.Items.AddRange(New Object() {"White", "Spotted", "Blaze", "Star", "LargeStar", "none"})
        Me.Cfacecolst.Location = New System.Drawing.Point(1110, 70)
        Me.Cfacecolst.Name = "Cfacecolst"
        Me.Cfacecolst.Size = New System.Drawing.Size(98, 182)
        Me.Cfacecolst.TabIndex = 55
        Me.Cfacecolst.TabStop = False
        Me.Cfacecolst.UseTabStops = False
        Me.Cfacecolst.Visible = False
        '
        'Cbodycolist
        '
        Me.Cbodycolist.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Cbodycolist.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Cbodycolist.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cbodycolist.ForeColor = System.Drawing.Color.Gold
        Me.Cbodycolist.FormattingEnabled = True
        Me.Cbodycolist.Items.AddRange(New Object() {"Red", "Light Red", "Red&white", "Black", "Black&white", "Tan", "Buff", "White", "Exit"})
        Me.Cbodycolist.Location = New System.Drawing.Point(1110, 70)
        Me.Cbodycolist.Name = "Cbodycolist"
        Me.Cbodycolist.Size = New System.Drawing.Size(98, 195)
        Me.Cbodycolist.TabIndex = 54
        Me.Cbodycolist.TabStop = False
        Me.Cbodycolist.UseTabStops = False
        Me.Cbodycolist.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.BackColor = System.Drawing.Color.Silver
        Me.ProgressBar1.ForeColor = System.Drawing.Color.Green
        Me.ProgressBar1.Location = New System.Drawing.Point(7, 79)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(302, 10)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 76
        Me.ProgressBar1.Visible = False
        '
        'CwRemovelbl
        '
        Me.CwRemovelbl.AutoSize = True
        Me.CwRemovelbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CwRemovelbl.ForeColor = System.Drawing.Color.Yellow
        Me.CwRemovelbl.Location = New System.Drawing.Point(3, 57)
        Me.CwRemovelbl.Name = "CwRemovelbl"
        Me.CwRemovelbl.Size = New System.Drawing.Size(334, 20)
        Me.CwRemovelbl.TabIndex = 75
        Me.CwRemovelbl.Text = "Replacing Name In Files Please Wait......"
        Me.CwRemovelbl.Visible = False
        '
        'Cfeetlst
        '
        Me.Cfeetlst.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Cfeetlst.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Cfeetlst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cfeetlst.ForeColor = System.Drawing.Color.Gold
        Me.Cfeetlst.FormattingEnabled = True
        Me.Cfeetlst.Items.AddRange(New Object() {"Lost toe", "Overgrowen", "Crossed", "Cracked ", "OK  ", "Good ", "Fotrot", "Exit"})
        Me.Cfeetlst.Location = New System.Drawing.Point(993, 68)
        Me.Cfeetlst.Name = "Cfeetlst"
        Me.Cfeetlst.Size = New System.Drawing.Size(111, 182)
        Me.Cfeetlst.TabIndex = 63
        Me.Cfeetlst.TabStop = False
        Me.Cfeetlst.UseTabStops = False
        Me.Cfeetlst.Visible = False
        '
        'dayminuslbl
        '
        Me.dayminuslbl.AutoSize = True
        Me.dayminuslbl.BackColor = System.Drawing.Color.Transparent
        Me.dayminuslbl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dayminuslbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dayminuslbl.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.dayminuslbl.Location = New System.Drawing.Point(303, 99)
        Me.dayminuslbl.Name = "dayminuslbl"
        Me.dayminuslbl.Size = New System.Drawing.Size(16, 19)
        Me.dayminuslbl.TabIndex = 74
        Me.dayminuslbl.Text = "-"
        Me.CowpageToolTip.SetToolTip(Me.dayminuslbl, "subtract a day")
        '
        'Cdaypluslbl
        '
        Me.Cdaypluslbl.AutoSize = True
        Me.Cdaypluslbl.BackColor = System.Drawing.Color.Transparent
        Me.Cdaypluslbl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Cdaypluslbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cdaypluslbl.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Cdaypluslbl.Location = New System.Drawing.Point(379, 99)
        Me.Cdaypluslbl.Name = "Cdaypluslbl"
        Me.Cdaypluslbl.Size = New System.Drawing.Size(19, 19)
        Me.Cdaypluslbl.TabIndex = 73
        Me.Cdaypluslbl.Text = "+"
        Me.CowpageToolTip.SetToolTip(Me.Cdaypluslbl, "add a day")
        '
        'Cyrminulbl
        '
        Me.Cyrminulbl.AutoSize = True
        Me.Cyrminulbl.BackColor = System.Drawing.Color.Transparent
        Me.Cyrminulbl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Cyrminulbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cyrminulbl.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Cyrminulbl.Location = New System.Drawing.Point(227, 99)
        Me.Cyrminulbl.Name = "Cyrminulbl"
        Me.Cyrminulbl.Size = New System.Drawing.Size(16, 19)
        Me.Cyrminulbl.TabIndex = 72
        Me.Cyrminulbl.Text = "-"
        Me.CowpageToolTip.SetToolTip(Me.Cyrminulbl, "Subtract a year")
        '
        'cyrpluslbl
        '
        Me.cyrpluslbl.AutoSize = True
        Me.cyrpluslbl.BackColor = System.Drawing.Color.Transparent
        Me.cyrpluslbl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.cyrpluslbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cyrpluslbl.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.cyrpluslbl.Location = New System.Drawing.Point(281, 99)
        Me.cyrpluslbl.Name = "cyrpluslbl"
        Me.cyrpluslbl.Size = New System.Drawing.Size(19, 19)
        Me.cyrpluslbl.TabIndex = 71
        Me.cyrpluslbl.Text = "+"
        Me.CowpageToolTip.SetToolTip(Me.cyrpluslbl, "Add a year")
        '
        'Setphotobtn
        '
        Me.Setphotobtn.AutoSize = True
        Me.Setphotobtn.BackColor = System.Drawing.Color.Transparent
        Me.Setphotobtn.FlatAppearance.BorderColor = System.Drawing.Color.DarkRed
        Me.Setphotobtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Maroon
        Me.Setphotobtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MistyRose
        Me.Setphotobtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Setphotobtn.ForeColor = System.Drawing.Color.Firebrick
        Me.Setphotobtn.Location = New System.Drawing.Point(6, 0)
        Me.Setphotobtn.Name = "Setphotobtn"
        Me.Setphotobtn.Size = New System.Drawing.Size(86, 46)
        Me.Setphotobtn.TabIndex = 69
        Me.Setphotobtn.TabStop = False
        Me.Setphotobtn.Text = "Set this photo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    for cow"
        Me.Setphotobtn.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.CowpageToolTip.SetToolTip(Me.Setphotobtn, "Click anywhere" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    else to Exit")
        Me.Setphotobtn.UseVisualStyleBackColor = False
        Me.Setphotobtn.Visible = False
        '
        'Cowphotobx
        '
        Me.Cowphotobx.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Cowphotobx.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Cowphotobx.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Cowphotobx.Image = CType(resources.GetObject("Cowphotobx.Image"), System.Drawing.Image)
        Me.Cowphotobx.InitialImage = CType(resources.GetObject("Cowphotobx.InitialImage"), System.Drawing.Image)
        Me.Cowphotobx.Location = New System.Drawing.Point(7, 112)
        Me.Cowphotobx.Name = "Cowphotobx"
        Me.Cowphotobx.Size = New System.Drawing.Size(50, 50)
        Me.Cowphotobx.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Cowphotobx.TabIndex = 10
        Me.Cowphotobx.TabStop = False
        Me.CowpageToolTip.SetToolTip(Me.Cowphotobx, "Click to enlarge," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "or add a photo. Rotate " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Mouse wheel to zoom." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Right mouse button to move" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Dou" & _
                "ble click to minimize")
        '
        'Csizelst
        '
        Me.Csizelst.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Csizelst.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Csizelst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Csizelst.ForeColor = System.Drawing.Color.Gold
        Me.Csizelst.FormattingEnabled = True
        Me.Csizelst.Items.AddRange(New Object() {"Small-", "Small", "Small+", "Med-", "Med", "Med+", "Large-", "Large", "Large+", "Xlarg+", "XLarg ", "XLarg+", "Exit"})
        Me.Csizelst.Location = New System.Drawing.Point(1016, 70)
        Me.Csizelst.Name = "Csizelst"
        Me.Csizelst.Size = New System.Drawing.Size(75, 221)
        Me.Csizelst.TabIndex = 56
        Me.Csizelst.TabStop = False
        Me.Csizelst.UseTabStops = False
        Me.Csizelst.Visible = False
        '
        'Cezelst
        '
        Me.Cezelst.BackColor = System.Drawing.Color.SaddleBrown
        Me.Cezelst.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Cezelst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cezelst.ForeColor = System.Drawing.Color.Gold
        Me.Cezelst.FormattingEnabled = True
        Me.Cezelst.Items.AddRange(New Object() {"Unassisted", "Backwards ", "Bkwds pull ", "Foot back ", "Head back ", "Easy Pull ", "Hard Pull ", "Cesarean", "Vet assist ", "Exit   "})
        Me.Cezelst.Location = New System.Drawing.Point(1046, 66)
        Me.Cezelst.Name = "Cezelst"
        Me.Cezelst.Size = New System.Drawing.Size(98, 169)
        Me.Cezelst.TabIndex = 65
        Me.Cezelst.TabStop = False
        Me.Cezelst.UseTabStops = False
        Me.Cezelst.Visible = False
        '
        'Ctreatlist
        '
        Me.Ctreatlist.BackColor = System.Drawing.Color.SaddleBrown
        Me.Ctreatlist.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Ctreatlist.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctreatlist.ForeColor = System.Drawing.Color.Gold
        Me.Ctreatlist.FormattingEnabled = True
        Me.Ctreatlist.Items.AddRange(New Object() {"Penicillin", "Liquamycin", "Micotel ", "Sulfa ", "MagCal  ", "Cesarean", "Eye Removed", "Surgery ", "Bloat Med", "Clear", "Exit"})
        Me.Ctreatlist.Location = New System.Drawing.Point(1016, 68)
        Me.Ctreatlist.Name = "Ctreatlist"
        Me.Ctreatlist.Size = New System.Drawing.Size(108, 195)
        Me.Ctreatlist.TabIndex = 64
        Me.Ctreatlist.TabStop = False
        Me.Ctreatlist.UseTabStops = False
        Me.Ctreatlist.Visible = False
        '
        'Cmothlst
        '
        Me.Cmothlst.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Cmothlst.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Cmothlst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmothlst.ForeColor = System.Drawing.Color.Gold
        Me.Cmothlst.FormattingEnabled = True
        Me.Cmothlst.Items.AddRange(New Object() {"Nointerest", "Poor", "OK", "Good", "Verygood", "Exit"})
        Me.Cmothlst.Location = New System.Drawing.Point(975, 68)
        Me.Cmothlst.Name = "Cmothlst"
        Me.Cmothlst.Size = New System.Drawing.Size(86, 104)
        Me.Cmothlst.TabIndex = 60
        Me.Cmothlst.TabStop = False
        Me.Cmothlst.UseTabStops = False
        Me.Cmothlst.Visible = False
        '
        'Cbaglst
        '
        Me.Cbaglst.BackColor = System.Drawing.Color.SaddleBrown
        Me.Cbaglst.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Cbaglst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cbaglst.ForeColor = System.Drawing.Color.Gold
        Me.Cbaglst.FormattingEnabled = True
        Me.Cbaglst.Items.AddRange(New Object() {"Mastitis ", "XLargeBag", "Large Bag", "XLargteats", "Largeteats", "Plugedteat", "Lost teat", "Extrateats", "OK", "Good", "Very Good", "Exit    "})
        Me.Cbaglst.Location = New System.Drawing.Point(1093, 71)
        Me.Cbaglst.Name = "Cbaglst"
        Me.Cbaglst.Size = New System.Drawing.Size(104, 195)
        Me.Cbaglst.TabIndex = 62
        Me.Cbaglst.TabStop = False
        Me.Cbaglst.UseTabStops = False
        Me.Cbaglst.Visible = False
        '
        'Cpastlist
        '
        Me.Cpastlist.BackColor = System.Drawing.Color.SaddleBrown
        Me.Cpastlist.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Cpastlist.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cpastlist.ForeColor = System.Drawing.Color.Gold
        Me.Cpastlist.FormattingEnabled = True
        Me.Cpastlist.Items.AddRange(New Object() {"Culled", "none", "none", "none", "none", "none", "none", "none", "none", "none", "none", "Exit"})
        Me.Cpastlist.Location = New System.Drawing.Point(1064, 73)
        Me.Cpastlist.Name = "Cpastlist"
        Me.Cpastlist.Size = New System.Drawing.Size(70, 117)
        Me.Cpastlist.TabIndex = 57
        Me.Cpastlist.TabStop = False
        Me.Cpastlist.UseTabStops = False
        Me.Cpastlist.Visible = False
        '
        'Ccondlst
        '
        Me.Ccondlst.BackColor = System.Drawing.Color.SaddleBrown
        Me.Ccondlst.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Ccondlst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ccondlst.ForeColor = System.Drawing.Color.Gold
        Me.Ccondlst.FormattingEnabled = True
        Me.Ccondlst.Items.AddRange(New Object() {"Very Thin ", "Thin", "Average Wt", "Good", "Fat", "Exit"})
        Me.Ccondlst.Location = New System.Drawing.Point(1087, 68)
        Me.Ccondlst.Name = "Ccondlst"
        Me.Ccondlst.Size = New System.Drawing.Size(97, 143)
        Me.Ccondlst.TabIndex = 58
        Me.Ccondlst.TabStop = False
        Me.Ccondlst.UseTabStops = False
        Me.Ccondlst.Visible = False
        '
        'Treeeditlbl
        '
        Me.Treeeditlbl.AutoSize = True
        Me.Treeeditlbl.BackColor = System.Drawing.Color.Transparent
        Me.Treeeditlbl.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Treeeditlbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Treeeditlbl.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Treeeditlbl.Location = New System.Drawing.Point(8, 353)
        Me.Treeeditlbl.Name = "Treeeditlbl"
        Me.Treeeditlbl.Size = New System.Drawing.Size(164, 120)
        Me.Treeeditlbl.TabIndex = 70
        Me.Treeeditlbl.Text = resources.GetString("Treeeditlbl.Text")
        Me.Treeeditlbl.Visible = False
        '
        'ShowTreebtn
        '
        Me.ShowTreebtn.AutoSize = True
        Me.ShowTreebtn.BackColor = System.Drawing.Color.Transparent
        Me.ShowTreebtn.BackgroundImage = CType(resources.GetObject("ShowTreebtn.BackgroundImage"), System.Drawing.Image)
        Me.ShowTreebtn.FlatAppearance.BorderColor = System.Drawing.Color.MidnightBlue
        Me.ShowTreebtn.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.ShowTreebtn.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ButtonShadow
        Me.ShowTreebtn.ForeColor = System.Drawing.Color.Yellow
        Me.ShowTreebtn.Location = New System.Drawing.Point(210, 317)
        Me.ShowTreebtn.Name = "ShowTreebtn"
        Me.ShowTreebtn.Size = New System.Drawing.Size(103, 32)
        Me.ShowTreebtn.TabIndex = 22
        Me.ShowTreebtn.Text = "Show Tree"
        Me.ShowTreebtn.UseVisualStyleBackColor = False
        '
        'CowSavebtn
        '
        Me.CowSavebtn.BackColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CowSavebtn.BackgroundImage = CType(resources.GetObject("CowSavebtn.BackgroundImage"), System.Drawing.Image)
        Me.CowSavebtn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.CowSavebtn.FlatAppearance.BorderColor = System.Drawing.Color.Gold
        Me.CowSavebtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Maroon
        Me.CowSavebtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SaddleBrown
        Me.CowSavebtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CowSavebtn.ForeColor = System.Drawing.Color.Yellow
        Me.CowSavebtn.Location = New System.Drawing.Point(329, 3)
        Me.CowSavebtn.Name = "CowSavebtn"
        Me.CowSavebtn.Size = New System.Drawing.Size(128, 51)
        Me.CowSavebtn.TabIndex = 21
        Me.CowSavebtn.Text = "Save Changes"
        Me.CowSavebtn.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CowSavebtn.UseVisualStyleBackColor = False
        '
        'CowTimePicker
        '
        Me.CowTimePicker.CalendarMonthBackground = System.Drawing.Color.White
        Me.CowTimePicker.CalendarTitleBackColor = System.Drawing.Color.White
        Me.CowTimePicker.CalendarTitleForeColor = System.Drawing.SystemColors.ControlText
        Me.CowTimePicker.CustomFormat = "MMM/dd/yyyy"
        Me.CowTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.CowTimePicker.Location = New System.Drawing.Point(408, 53)
        Me.CowTimePicker.MaxDate = New Date(2100, 12, 31, 0, 0, 0, 0)
        Me.CowTimePicker.MinDate = New Date(1950, 1, 1, 0, 0, 0, 0)
        Me.CowTimePicker.Name = "CowTimePicker"
        Me.CowTimePicker.Size = New System.Drawing.Size(145, 23)
        Me.CowTimePicker.TabIndex = 53
        Me.CowTimePicker.TabStop = False
        Me.CowTimePicker.Value = New Date(2013, 1, 20, 12, 37, 13, 0)
        Me.CowTimePicker.Visible = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(720, 218)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(45, 17)
        Me.Label22.TabIndex = 52
        Me.Label22.Text = "Notes"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(587, 264)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(55, 17)
        Me.Label21.TabIndex = 51
        Me.Label21.Text = "Aux tag"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(497, 264)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(36, 17)
        Me.Label20.TabIndex = 50
        Me.Label20.Text = "Feet"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(381, 264)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(33, 17)
        Me.Label19.TabIndex = 49
        Me.Label19.Text = "Bag"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(244, 263)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(77, 17)
        Me.Label18.TabIndex = 48
        Me.Label18.Text = "Disposition"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(150, 262)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(37, 17)
        Me.Label17.TabIndex = 47
        Me.Label17.Text = "Dam"
        '
        'Ccvavdgtxbx
        '
        Me.Ccvavdgtxbx.AutoSize = True
        Me.Ccvavdgtxbx.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Ccvavdgtxbx.Location = New System.Drawing.Point(571, 219)
        Me.Ccvavdgtxbx.Name = "Ccvavdgtxbx"
        Me.Ccvavdgtxbx.Size = New System.Drawing.Size(85, 17)
        Me.Ccvavdgtxbx.TabIndex = 46
        Me.Ccvavdgtxbx.Text = "Calves avdg"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(464, 219)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(71, 17)
        Me.Label15.TabIndex = 45
        Me.Label15.Text = "Mothering"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(361, 218)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(58, 17)
        Me.Label14.TabIndex = 44
        Me.Label14.Text = "Weanwt"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(271, 217)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(33, 17)
        Me.Label13.TabIndex = 43
        Me.Label13.Text = "Sire"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(128, 217)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(57, 17)
        Me.Label12.TabIndex = 42
        Me.Label12.Text = "Pasture"
        Me.CowpageToolTip.SetToolTip(Me.Label12, "Cows cannot be Culled from here use Send to Pasture")
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(768, 144)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 17)
        Me.Label11.TabIndex = 41
        Me.Label11.Text = "Treatments"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(499, 144)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(49, 17)
        Me.Label10.TabIndex = 40
        Me.Label10.Text = "Health"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(306, 149)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(47, 17)
        Me.Label9.TabIndex = 39
        Me.Label9.Text = "RFID#"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(141, 149)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(67, 17)
        Me.Label8.TabIndex = 38
        Me.Label8.Text = "Condition"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(814, 100)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(46, 17)
        Me.Label7.TabIndex = 37
        Me.Label7.Text = "Horns"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(747, 100)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 17)
        Me.Label6.TabIndex = 36
        Me.Label6.Text = "Size"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(645, 100)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 17)
        Me.Label5.TabIndex = 35
        Me.Label5.Text = "Eze"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(473, 100)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 17)
        Me.Label4.TabIndex = 34
        Me.Label4.Text = "Color"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(317, 100)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 17)
        Me.Label3.TabIndex = 33
        Me.Label3.Text = "Dayborn"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(241, 100)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 17)
        Me.Label2.TabIndex = 32
        Me.Label2.Text = "Year"
        '
        'Cnotestxbx
        '
        Me.Cnotestxbx.BackColor = System.Drawing.Color.Maroon
        Me.Cnotestxbx.ForeColor = System.Drawing.Color.Gold
        Me.Cnotestxbx.Location = New System.Drawing.Point(656, 237)
        Me.Cnotestxbx.MaxLength = 120
        Me.Cnotestxbx.Multiline = True
        Me.Cnotestxbx.Name = "Cnotestxbx"
        Me.Cnotestxbx.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Cnotestxbx.Size = New System.Drawing.Size(274, 81)
        Me.Cnotestxbx.TabIndex = 20
        Me.CowpageToolTip.SetToolTip(Me.Cnotestxbx, "Search will find any" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "word or letter you " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "type here eg: ""$""" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for purchased cow" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "")
        '
        'Cmettagtxbx
        '
        Me.Cmettagtxbx.BackColor = System.Drawing.Color.Maroon
        Me.Cmettagtxbx.ForeColor = System.Drawing.Color.Gold
        Me.Cmettagtxbx.Location = New System.Drawing.Point(588, 284)
        Me.Cmettagtxbx.MaxLength = 6
        Me.Cmettagtxbx.Name = "Cmettagtxbx"
        Me.Cmettagtxbx.Size = New System.Drawing.Size(55, 23)
        Me.Cmettagtxbx.TabIndex = 30
        Me.Cmettagtxbx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Cfeettxbx
        '
        Me.Cfeettxbx.BackColor = System.Drawing.Color.Maroon
        Me.Cfeettxbx.ForeColor = System.Drawing.Color.Gold
        Me.Cfeettxbx.Location = New System.Drawing.Point(467, 284)
        Me.Cfeettxbx.MaxLength = 10
        Me.Cfeettxbx.Name = "Cfeettxbx"
        Me.Cfeettxbx.Size = New System.Drawing.Size(112, 23)
        Me.Cfeettxbx.TabIndex = 19
        Me.Cfeettxbx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Cbagtxbx
        '
        Me.Cbagtxbx.BackColor = System.Drawing.Color.Maroon
        Me.Cbagtxbx.ForeColor = System.Drawing.Color.Gold
        Me.Cbagtxbx.Location = New System.Drawing.Point(348, 284)
        Me.Cbagtxbx.MaxLength = 10
        Me.Cbagtxbx.Name = "Cbagtxbx"
        Me.Cbagtxbx.Size = New System.Drawing.Size(109, 23)
        Me.Cbagtxbx.TabIndex = 18
        Me.Cbagtxbx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Cdispostxbx
        '
        Me.Cdispostxbx.BackColor = System.Drawing.Color.Maroon
        Me.Cdispostxbx.ForeColor = System.Drawing.Color.Gold
        Me.Cdispostxbx.Location = New System.Drawing.Point(236, 283)
        Me.Cdispostxbx.MaxLength = 10
        Me.Cdispostxbx.Name = "Cdispostxbx"
        Me.Cdispostxbx.Size = New System.Drawing.Size(102, 23)
        Me.Cdispostxbx.TabIndex = 17
        Me.Cdispostxbx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Cdamtxbx
        '
        Me.Cdamtxbx.BackColor = System.Drawing.Color.Maroon
        Me.Cdamtxbx.ForeColor = System.Drawing.Color.Gold
        Me.Cdamtxbx.Location = New System.Drawing.Point(102, 282)
        Me.Cdamtxbx.MaxLength = 15
        Me.Cdamtxbx.Name = "Cdamtxbx"
        Me.Cdamtxbx.Size = New System.Drawing.Size(124, 23)
        Me.Cdamtxbx.TabIndex = 16
        Me.Cdamtxbx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CowpageToolTip.SetToolTip(Me.Cdamtxbx, "Changes Tree")
        Me.Cdamtxbx.WordWrap = False
        '
        'Cavdgtxbx
        '
        Me.Cavdgtxbx.BackColor = System.Drawing.Color.Maroon
        Me.Cavdgtxbx.ForeColor = System.Drawing.Color.Gold
        Me.Cavdgtxbx.Location = New System.Drawing.Point(581, 237)
        Me.Cavdgtxbx.MaxLength = 10
        Me.Cavdgtxbx.Name = "Cavdgtxbx"
        Me.Cavdgtxbx.Size = New System.Drawing.Size(66, 23)
        Me.Cavdgtxbx.TabIndex = 15
        Me.CowpageToolTip.SetToolTip(Me.Cavdgtxbx, "average adgn of cow's calves")
        '
        'Cweintxbx
        '
        Me.Cweintxbx.BackColor = System.Drawing.Color.Maroon
        Me.Cweintxbx.ForeColor = System.Drawing.Color.Gold
        Me.Cweintxbx.Location = New System.Drawing.Point(363, 236)
        Me.Cweintxbx.MaxLength = 5
        Me.Cweintxbx.Name = "Cweintxbx"
        Me.Cweintxbx.Size = New System.Drawing.Size(52, 23)
        Me.Cweintxbx.TabIndex = 13
        Me.Cweintxbx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CowpageToolTip.SetToolTip(Me.Cweintxbx, "Cows weanwt")
        '
        'Cmothertxbx
        '
        Me.Cmothertxbx.BackColor = System.Drawing.Color.Maroon
        Me.Cmothertxbx.ForeColor = System.Drawing.Color.Gold
        Me.Cmothertxbx.Location = New System.Drawing.Point(445, 237)
        Me.Cmothertxbx.MaxLength = 10
        Me.Cmothertxbx.Name = "Cmothertxbx"
        Me.Cmothertxbx.Size = New System.Drawing.Size(109, 23)
        Me.Cmothertxbx.TabIndex = 14
        '
        'Csirtxbx
        '
        Me.Csirtxbx.BackColor = System.Drawing.Color.Maroon
        Me.Csirtxbx.ForeColor = System.Drawing.Color.Gold
        Me.Csirtxbx.Location = New System.Drawing.Point(239, 236)
        Me.Csirtxbx.MaxLength = 10
        Me.Csirtxbx.Name = "Csirtxbx"
        Me.Csirtxbx.Size = New System.Drawing.Size(95, 23)
        Me.Csirtxbx.TabIndex = 12
        '
        'Cpasttxbx
        '
        Me.Cpasttxbx.BackColor = System.Drawing.Color.Maroon
        Me.Cpasttxbx.ForeColor = System.Drawing.Color.Gold
        Me.Cpasttxbx.Location = New System.Drawing.Point(101, 236)
        Me.Cpasttxbx.MaxLength = 10
        Me.Cpasttxbx.Name = "Cpasttxbx"
        Me.Cpasttxbx.Size = New System.Drawing.Size(102, 23)
        Me.Cpasttxbx.TabIndex = 11
        Me.Cpasttxbx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CowpageToolTip.SetToolTip(Me.Cpasttxbx, "Use 'Send to Pasture' " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to set  calf Sires ,Pasture" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " and culled " & _
                "as well.")
        '
        'Ctreattxbx
        '
        Me.Ctreattxbx.BackColor = System.Drawing.Color.Maroon
        Me.Ctreattxbx.ForeColor = System.Drawing.Color.Gold
        Me.Ctreattxbx.Location = New System.Drawing.Point(656, 162)
        Me.Ctreattxbx.MaxLength = 100
        Me.Ctreattxbx.Multiline = True
        Me.Ctreattxbx.Name = "Ctreattxbx"
        Me.Ctreattxbx.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Ctreattxbx.Size = New System.Drawing.Size(274, 56)
        Me.Ctreattxbx.TabIndex = 10
        '
        'Chealthtxbx
        '
        Me.Chealthtxbx.BackColor = System.Drawing.Color.Maroon
        Me.Chealthtxbx.ForeColor = System.Drawing.Color.Gold
        Me.Chealthtxbx.Location = New System.Drawing.Point(421, 162)
        Me.Chealthtxbx.MaxLength = 50
        Me.Chealthtxbx.Multiline = True
        Me.Chealthtxbx.Name = "Chealthtxbx"
        Me.Chealthtxbx.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Chealthtxbx.Size = New System.Drawing.Size(220, 56)
        Me.Chealthtxbx.TabIndex = 9
        '
        'Ccliatxbx
        '
        Me.Ccliatxbx.BackColor = System.Drawing.Color.Maroon
        Me.Ccliatxbx.ForeColor = System.Drawing.Color.Gold
        Me.Ccliatxbx.Location = New System.Drawing.Point(250, 167)
        Me.Ccliatxbx.MaxLength = 15
        Me.Ccliatxbx.Name = "Ccliatxbx"
        Me.Ccliatxbx.Size = New System.Drawing.Size(159, 23)
        Me.Ccliatxbx.TabIndex = 8
        Me.Ccliatxbx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Ccondtxbx
        '
        Me.Ccondtxbx.BackColor = System.Drawing.Color.Maroon
        Me.Ccondtxbx.ForeColor = System.Drawing.Color.Gold
        Me.Ccondtxbx.Location = New System.Drawing.Point(107, 167)
        Me.Ccondtxbx.MaxLength = 12
        Me.Ccondtxbx.Name = "Ccondtxbx"
        Me.Ccondtxbx.Size = New System.Drawing.Size(123, 23)
        Me.Ccondtxbx.TabIndex = 7
        Me.Ccondtxbx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Chorntxbx
        '
        Me.Chorntxbx.BackColor = System.Drawing.Color.Maroon
        Me.Chorntxbx.ForeColor = System.Drawing.Color.Gold
        Me.Chorntxbx.Location = New System.Drawing.Point(807, 118)
        Me.Chorntxbx.MaxLength = 6
        Me.Chorntxbx.Name = "Chorntxbx"
        Me.Chorntxbx.Size = New System.Drawing.Size(59, 23)
        Me.Chorntxbx.TabIndex = 16
        Me.Chorntxbx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Csizetxbx
        '
        Me.Csizetxbx.BackColor = System.Drawing.Color.Maroon
        Me.Csizetxbx.ForeColor = System.Drawing.Color.Gold
        Me.Csizetxbx.Location = New System.Drawing.Point(734, 118)
        Me.Csizetxbx.MaxLength = 7
        Me.Csizetxbx.Name = "Csizetxbx"
        Me.Csizetxbx.Size = New System.Drawing.Size(65, 23)
        Me.Csizetxbx.TabIndex = 6
        Me.CowpageToolTip.SetToolTip(Me.Csizetxbx, "Size at birth")
        '
        'Cezetxbx
        '
        Me.Cezetxbx.BackColor = System.Drawing.Color.Maroon
        Me.Cezetxbx.ForeColor = System.Drawing.Color.Gold
        Me.Cezetxbx.Location = New System.Drawing.Point(600, 118)
        Me.Cezetxbx.MaxLength = 15
        Me.Cezetxbx.Name = "Cezetxbx"
        Me.Cezetxbx.Size = New System.Drawing.Size(126, 23)
        Me.Cezetxbx.TabIndex = 5
        Me.Cezetxbx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Ccolortxbx
        '
        Me.Ccolortxbx.BackColor = System.Drawing.Color.Maroon
        Me.Ccolortxbx.ForeColor = System.Drawing.Color.Gold
        Me.Ccolortxbx.Location = New System.Drawing.Point(408, 118)
        Me.Ccolortxbx.MaxLength = 25
        Me.Ccolortxbx.Name = "Ccolortxbx"
        Me.Ccolortxbx.Size = New System.Drawing.Size(184, 23)
        Me.Ccolortxbx.TabIndex = 4
        Me.Ccolortxbx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CowpageToolTip.SetToolTip(Me.Ccolortxbx, "when body color is " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "selected face list will" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "show click 'none' for" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "no face color.")
        '
        'Cdatetxbx
        '
        Me.Cdatetxbx.BackColor = System.Drawing.Color.Maroon
        Me.Cdatetxbx.ForeColor = System.Drawing.Color.Gold
        Me.Cdatetxbx.Location = New System.Drawing.Point(300, 118)
        Me.Cdatetxbx.MaxLength = 12
        Me.Cdatetxbx.Name = "Cdatetxbx"
        Me.Cdatetxbx.Size = New System.Drawing.Size(101, 23)
        Me.Cdatetxbx.TabIndex = 2
        Me.Cdatetxbx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CowpageToolTip.SetToolTip(Me.Cdatetxbx, "Click for Calendar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Click cal check box" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to set date")
        '
        'Cyeartxbx
        '
        Me.Cyeartxbx.BackColor = System.Drawing.Color.Maroon
        Me.Cyeartxbx.ForeColor = System.Drawing.Color.Gold
        Me.Cyeartxbx.Location = New System.Drawing.Point(240, 118)
        Me.Cyeartxbx.MaxLength = 4
        Me.Cyeartxbx.Name = "Cyeartxbx"
        Me.Cyeartxbx.Size = New System.Drawing.Size(53, 23)
        Me.Cyeartxbx.TabIndex = 1
        Me.Cyeartxbx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CowpageToolTip.SetToolTip(Me.Cyeartxbx, "Four Digits also Set" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " by calander")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(148, 100)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 17)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Cow"
        '
        'Cnametxbx
        '
        Me.Cnametxbx.BackColor = System.Drawing.Color.Maroon
        Me.Cnametxbx.ForeColor = System.Drawing.Color.Gold
        Me.Cnametxbx.Location = New System.Drawing.Point(107, 118)
        Me.Cnametxbx.MaxLength = 15
        Me.Cnametxbx.Name = "Cnametxbx"
        Me.Cnametxbx.Size = New System.Drawing.Size(125, 23)
        Me.Cnametxbx.TabIndex = 0
        Me.Cnametxbx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CowpageToolTip.SetToolTip(Me.Cnametxbx, "Please use Cowname  box above center")
        '
        'Cowtaglbl
        '
        Me.Cowtaglbl.AutoSize = True
        Me.Cowtaglbl.CausesValidation = False
        Me.Cowtaglbl.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cowtaglbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cowtaglbl.ForeColor = System.Drawing.Color.Maroon
        Me.Cowtaglbl.Location = New System.Drawing.Point(235, 53)
        Me.Cowtaglbl.Name = "Cowtaglbl"
        Me.Cowtaglbl.Size = New System.Drawing.Size(0, 31)
        Me.Cowtaglbl.TabIndex = 79
        '
        'cwmwttxbx
        '
        Me.cwmwttxbx.BackColor = System.Drawing.Color.Maroon
        Me.cwmwttxbx.ForeColor = System.Drawing.Color.Gold
        Me.cwmwttxbx.Location = New System.Drawing.Point(873, 118)
        Me.cwmwttxbx.MaxLength = 4
        Me.cwmwttxbx.Name = "cwmwttxbx"
        Me.cwmwttxbx.Size = New System.Drawing.Size(59, 23)
        Me.cwmwttxbx.TabIndex = 88
        Me.cwmwttxbx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CowpageToolTip.SetToolTip(Me.cwmwttxbx, "mature weight")
        '
        'cwwtlb
        '
        Me.cwwtlb.AutoSize = True
        Me.cwwtlb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cwwtlb.Location = New System.Drawing.Point(879, 101)
        Me.cwwtlb.Name = "cwwtlb"
        Me.cwwtlb.Size = New System.Drawing.Size(48, 17)
        Me.cwwtlb.TabIndex = 89
        Me.cwwtlb.Text = "Mat wt"
        Me.CowpageToolTip.SetToolTip(Me.cwwtlb, "Mature weight")
        '
        'testherdlbl
        '
        Me.testherdlbl.AutoSize = True
        Me.testherdlbl.CausesValidation = False
        Me.testherdlbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.testherdlbl.ForeColor = System.Drawing.Color.Gold
        Me.testherdlbl.Location = New System.Drawing.Point(570, 57)
        Me.testherdlbl.Name = "testherdlbl"
        Me.testherdlbl.Size = New System.Drawing.Size(139, 20)
        Me.testherdlbl.TabIndex = 86
        Me.testherdlbl.Text = "Using Test Herd"
        Me.CowpageToolTip.SetToolTip(Me.testherdlbl, "See Tools to change")
        Me.testherdlbl.Visible = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(99, 306)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(47, 13)
        Me.Label26.TabIndex = 93
        Me.Label26.Text = "Ranking"
        '
        'Cranktxtbx
        '
        Me.Cranktxtbx.BackColor = System.Drawing.Color.Maroon
        Me.Cranktxtbx.ForeColor = System.Drawing.Color.Gold
        Me.Cranktxtbx.Location = New System.Drawing.Point(102, 320)
        Me.Cranktxtbx.MaxLength = 3
        Me.Cranktxtbx.Name = "Cranktxtbx"
        Me.Cranktxtbx.Size = New System.Drawing.Size(35, 23)
        Me.Cranktxtbx.TabIndex = 92
        Me.Cranktxtbx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CowpageToolTip.SetToolTip(Me.Cranktxtbx, "# between 0 and 100 or 0.0 to 9.9")
        '
        'Calfpage
        '
        Me.Calfpage.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Calfpage.BackgroundImage = CType(resources.GetObject("Calfpage.BackgroundImage"), System.Drawing.Image)
        Me.Calfpage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Calfpage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Calfpage.Controls.Add(Me.bullslstbx)
        Me.Calfpage.Controls.Add(Me.cftattoolbl)
        Me.Calfpage.Controls.Add(Me.Tattootxbx)
        Me.Calfpage.Controls.Add(Me.tagsystlbl)
        Me.Calfpage.Controls.Add(Me.Weightlstbx)
        Me.Calfpage.Controls.Add(Me.Treatdatepicker)
        Me.Calfpage.Controls.Add(Me.cfpastlst)
        Me.Calfpage.Controls.Add(Me.cfsirelstbx)
        Me.Calfpage.Controls.Add(Me.cfdatAdlbl)
        Me.Calfpage.Controls.Add(Me.cfdtminuslbl)
        Me.Calfpage.Controls.Add(Me.yrpluslbl)
        Me.Calfpage.Controls.Add(Me.yrminuslbl)
        Me.Calfpage.Controls.Add(Me.cfezelst)
        Me.Calfpage.Controls.Add(Me.cftreatlst)
        Me.Calfpage.Controls.Add(Me.cfcondlst)
        Me.Calfpage.Controls.Add(Me.cftgpluslbl)
        Me.Calfpage.Controls.Add(Me.cftgminuslbl)
        Me.Calfpage.Controls.Add(Me.cfcliapluslbl)
        Me.Calfpage.Controls.Add(Me.cfcliaminuslbl)
        Me.Calfpage.Controls.Add(Me.cfsizelst)
        Me.Calfpage.Controls.Add(Me.cfhornlbl)
        Me.Calfpage.Controls.Add(Me.cfdatelbl)
        Me.Calfpage.Controls.Add(Me.cfhealthlst)
        Me.Calfpage.Controls.Add(Me.cfbodycollst)
        Me.Calfpage.Controls.Add(Me.cffacecollst)
        Me.Calfpage.Controls.Add(Me.cfDateTimePicker)
        Me.Calfpage.Controls.Add(Me.cfsavebtn)
        Me.Calfpage.Controls.Add(Me.cfnotetxbx)
        Me.Calfpage.Controls.Add(Me.cfavdgtxbx)
        Me.Calfpage.Controls.Add(Me.cf200dywttxbx)
        Me.Calfpage.Controls.Add(Me.cfweinwttxbx)
        Me.Calfpage.Controls.Add(Me.cfcycletxbx)
        Me.Calfpage.Controls.Add(Me.cfnoteslbl)
        Me.Calfpage.Controls.Add(Me.cfavgglbl)
        Me.Calfpage.Controls.Add(Me.cf200dylbl)
        Me.Calfpage.Controls.Add(Me.cfcyclelbl)
        Me.Calfpage.Controls.Add(Me.cfsirelbl)
        Me.Calfpage.Controls.Add(Me.cfpastlbl)
        Me.Calfpage.Controls.Add(Me.cftreatlbl)
        Me.Calfpage.Controls.Add(Me.cfhealthlbl)
        Me.Calfpage.Controls.Add(Me.cfclialbl)
        Me.Calfpage.Controls.Add(Me.cfcondlbl)
        Me.Calfpage.Controls.Add(Me.cfsiretxbx)
        Me.Calfpage.Controls.Add(Me.cfpasttxbx)
        Me.Calfpage.Controls.Add(Me.cftreattxbx)
        Me.Calfpage.Controls.Add(Me.cfhealthtxbx)
    End Sub

End Class
