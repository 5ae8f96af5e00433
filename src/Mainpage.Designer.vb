Partial Class Mainpage
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Mainpage))
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Cwextlb1.Location = New System.Drawing.Point(5, 5)
        Cwextlb1.Name = "Cwextlb1"
        Cwextlb1.Size = New System.Drawing.Size(59, 13)
        Cwextlb1.TabIndex = 0
        Cwextlb1.Text = "Due date"
        '
        'tagsystemlb2
        '
        Me.tagsystemlb2.AutoSize = True
        Me.tagsystemlb2.BackColor = System.Drawing.Color.Gold
        Me.tagsystemlb2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tagsystemlb2.ForeColor = System.Drawing.Color.Maroon
        Me.tagsystemlb2.Location = New System.Drawing.Point(420, 287)
        Me.tagsystemlb2.Name = "tagsystemlb2"
        Me.tagsystemlb2.Padding = New System.Windows.Forms.Padding(3)
        Me.tagsystemlb2.Size = New System.Drawing.Size(397, 66)
        Me.tagsystemlb2.TabIndex = 99
        Me.tagsystemlb2.Text = "Please click Tools and set your tagging system. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Check the" & _
            " Save box even if you don't change " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the way you tag your calv" & _
            "es."
        Me.tagsystemlb2.Visible = False
        '
        'Treeinfogrd
        '
        Me.Treeinfogrd.AllowUserToAddRows = False
        Me.Treeinfogrd.AllowUserToDeleteRows = False
        Me.Treeinfogrd.AllowUserToResizeColumns = False
        Me.Treeinfogrd.AllowUserToResizeRows = False
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(10, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Gold
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.Gold
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(10, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Treeinfogrd.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle6
        Me.Treeinfogrd.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Treeinfogrd.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Treeinfogrd.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Gold
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.Gold
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Treeinfogrd.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.Treeinfogrd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Treeinfogrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column8, Me.Column6, Me.Column7, Me.Column9})
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Gold
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.Goldenrod
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Treeinfogrd.DefaultCellStyle = DataGridViewCellStyle8
        Me.Treeinfogrd.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Treeinfogrd.EnableHeadersVisualStyles = False
        Me.Treeinfogrd.GridColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Treeinfogrd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Treeinfogrd.Location = New System.Drawing.Point(740, 351)
        Me.Treeinfogrd.MultiSelect = False
        Me.Treeinfogrd.Name = "Treeinfogrd"
        Me.Treeinfogrd.ReadOnly = True
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Gold
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.Gold
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Treeinfogrd.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.Treeinfogrd.RowHeadersWidth = 60
        Me.Treeinfogrd.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Gold
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.Gold
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Treeinfogrd.RowsDefaultCellStyle = DataGridViewCellStyle10
        Me.Treeinfogrd.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Treeinfogrd.Size = New System.Drawing.Size(489, 65)
        Me.Treeinfogrd.TabIndex = 96
        Me.CowpageToolTip.SetToolTip(Me.Treeinfogrd, " ")
        Me.Treeinfogrd.Visible = False
        '
        'Column1
        '
        Me.Column1.HeaderText = "Cow Name"
        Me.Column1.MaxInputLength = 15
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column1.ToolTipText = "Red at begining of row = calving assistance"
        Me.Column1.Width = 93
        '
        'Column2
        '
        Me.Column2.HeaderText = "Age"
        Me.Column2.MaxInputLength = 2
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column2.ToolTipText = "Gray no longer in herd"
        Me.Column2.Width = 53
        '
        'Column3
        '
        Me.Column3.HeaderText = "Cycle"
        Me.Column3.MaxInputLength = 3
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.ToolTipText = "Lower the better.  Red = a dead calf"
        Me.Column3.Width = 61
        '
        'Column4
        '
        Me.Column4.HeaderText = "Hf avdg"
        Me.Column4.MaxInputLength = 4
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.ToolTipText = "Average of calves"
        Me.Column4.Width = 73
        '
        'Column5
        '
        Me.Column5.HeaderText = "St avdg"
        Me.Column5.MaxInputLength = 4
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.ToolTipText = "Average of calves"
        Me.Column5.Width = 72
        '
        'Column8
        '
        Me.Column8.HeaderText = "High dgn"
        Me.Column8.MaxInputLength = 3
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        Me.Column8.ToolTipText = "may indicate milking ability"
        Me.Column8.Width = 82
        '
        'Column6
        '
        Me.Column6.HeaderText = "Early cvdate"
        Me.Column6.MaxInputLength = 6
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Width = 97
        '
        'Column7
        '
        Me.Column7.HeaderText = "Late cvdate"
        Me.Column7.MaxInputLength = 6
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.Width = 94
        '
        'Column9
        '
        Me.Column9.HeaderText = "Rank"
        Me.Column9.MaxInputLength = 3
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column9.Width = 53
        '
        'Morebtn
        '
        Me.Morebtn.AutoSize = True
        Me.Morebtn.BackColor = System.Drawing.Color.Maroon
        Me.Morebtn.FlatAppearance.BorderColor = System.Drawing.Color.MidnightBlue
        Me.Morebtn.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Morebtn.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Morebtn.ForeColor = System.Drawing.Color.Yellow
        Me.Morebtn.Location = New System.Drawing.Point(317, 318)
        Me.Morebtn.Name = "Morebtn"
        Me.Morebtn.Size = New System.Drawing.Size(50, 30)
        Me.Morebtn.TabIndex = 101
        Me.Morebtn.Text = "More"
        Me.Morebtn.UseVisualStyleBackColor = False
        '
        'tattoolbl
        '
        Me.tattoolbl.AutoSize = True
        Me.tattoolbl.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.tattoolbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tattoolbl.ForeColor = System.Drawing.Color.DarkBlue
        Me.tattoolbl.Location = New System.Drawing.Point(642, 4)
        Me.tattoolbl.Name = "tattoolbl"
        Me.tattoolbl.Padding = New System.Windows.Forms.Padding(5, 5, 5, 0)
        Me.tattoolbl.Size = New System.Drawing.Size(175, 356)
        Me.tattoolbl.TabIndex = 94
        Me.tattoolbl.Text = resources.GetString("tattoolbl.Text")
        Me.CowpageToolTip.SetToolTip(Me.tattoolbl, "tattoo year letters")
        Me.tattoolbl.Visible = False
        '
        'cwtattootxt
        '
        Me.cwtattootxt.AutoSize = True
        Me.cwtattootxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cwtattootxt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cwtattootxt.Location = New System.Drawing.Point(541, 47)
        Me.cwtattootxt.Name = "cwtattootxt"
        Me.cwtattootxt.Size = New System.Drawing.Size(47, 15)
        Me.cwtattootxt.TabIndex = 91
        Me.cwtattootxt.Text = "Tattoo"
        Me.CowpageToolTip.SetToolTip(Me.cwtattootxt, "Click and type double click to clear")
        '
        'Photocancelbtn
        '
        Me.Photocancelbtn.AutoSize = True
        Me.Photocancelbtn.BackColor = System.Drawing.Color.Transparent
        Me.Photocancelbtn.FlatAppearance.BorderColor = System.Drawing.Color.DarkRed
        Me.Photocancelbtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Maroon
        Me.Photocancelbtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MistyRose
        Me.Photocancelbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Photocancelbtn.ForeColor = System.Drawing.Color.Firebrick
        Me.Photocancelbtn.Location = New System.Drawing.Point(175, 0)
        Me.Photocancelbtn.Name = "Photocancelbtn"
        Me.Photocancelbtn.Size = New System.Drawing.Size(68, 46)
        Me.Photocancelbtn.TabIndex = 90
        Me.Photocancelbtn.TabStop = False
        Me.Photocancelbtn.Text = "Cancel"
        Me.Photocancelbtn.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.Photocancelbtn.UseVisualStyleBackColor = False
        Me.Photocancelbtn.Visible = False
        '
        'Entercowprmtlbl
        '
        Me.Entercowprmtlbl.AutoSize = True
        Me.Entercowprmtlbl.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Entercowprmtlbl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Entercowprmtlbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Entercowprmtlbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Entercowprmtlbl.Location = New System.Drawing.Point(1067, 244)
        Me.Entercowprmtlbl.Name = "Entercowprmtlbl"
        Me.Entercowprmtlbl.Padding = New System.Windows.Forms.Padding(3)
        Me.Entercowprmtlbl.Size = New System.Drawing.Size(573, 350)
        Me.Entercowprmtlbl.TabIndex = 85
        Me.Entercowprmtlbl.Text = resources.GetString("Entercowprmtlbl.Text")
        Me.Entercowprmtlbl.Visible = False
        '
        'photogroup
        '
        Me.photogroup.BackColor = System.Drawing.Color.Cornsilk
        Me.photogroup.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.photogroup.Controls.Add(Me.Label25)
        Me.photogroup.Controls.Add(Me.Phscale)
        Me.photogroup.Controls.Add(Me.closbtn)
        Me.photogroup.Controls.Add(Me.instructlbl)
        Me.photogroup.Controls.Add(Me.photoprintbtn)
        Me.photogroup.Controls.Add(Me.footckbx)
        Me.photogroup.Controls.Add(Me.headckbx)
        Me.photogroup.Controls.Add(Me.showbtn)
        Me.photogroup.Controls.Add(Me.footlbl)
        Me.photogroup.Controls.Add(Me.headlbl)
        Me.photogroup.Controls.Add(Me.Fsizelbl)
        Me.photogroup.Controls.Add(Me.fontlbl)
        Me.photogroup.Controls.Add(Me.bottomtxbx)
        Me.photogroup.Controls.Add(Me.headertxtbx)
        Me.photogroup.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.photogroup.Location = New System.Drawing.Point(36, 144)
        Me.photogroup.Name = "photogroup"
        Me.photogroup.Size = New System.Drawing.Size(105, 88)
        Me.photogroup.TabIndex = 81
        Me.photogroup.Visible = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label25.Location = New System.Drawing.Point(55, 165)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(284, 15)
        Me.Label25.TabIndex = 20
        Me.Label25.Text = "If footer text is on photo add 'enter' Lines above text"
        '
        'Phscale
        '
        Me.Phscale.BackColor = System.Drawing.Color.DarkKhaki
        Me.Phscale.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Phscale.Location = New System.Drawing.Point(285, 32)
        Me.Phscale.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.Phscale.Minimum = New Decimal(New Integer() {13, 0, 0, -2147483648})
        Me.Phscale.Name = "Phscale"
        Me.Phscale.Size = New System.Drawing.Size(61, 23)
        Me.Phscale.TabIndex = 19
        Me.Phscale.TabStop = False
        Me.CowpageToolTip.SetToolTip(Me.Phscale, "Move photo up or down")
        '
        'closbtn
        '
        Me.closbtn.AutoSize = True
        Me.closbtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGray
        Me.closbtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkKhaki
        Me.closbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.closbtn.Location = New System.Drawing.Point(3, 4)
        Me.closbtn.Name = "closbtn"
        Me.closbtn.Size = New System.Drawing.Size(66, 23)
        Me.closbtn.TabIndex = 18
        Me.closbtn.Text = "Close"
        Me.closbtn.UseVisualStyleBackColor = True
        '
        'instructlbl
        '
        Me.instructlbl.AutoSize = True
        Me.instructlbl.ForeColor = System.Drawing.Color.Crimson
        Me.instructlbl.Location = New System.Drawing.Point(63, 48)
        Me.instructlbl.Name = "instructlbl"
        Me.instructlbl.Size = New System.Drawing.Size(203, 17)
        Me.instructlbl.TabIndex = 17
        Me.instructlbl.Text = "Close Print Preview to add text "
        '
        'photoprintbtn
        '
        Me.photoprintbtn.AutoSize = True
        Me.photoprintbtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGray
        Me.photoprintbtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkKhaki
        Me.photoprintbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.photoprintbtn.Location = New System.Drawing.Point(260, 278)
        Me.photoprintbtn.Name = "photoprintbtn"
        Me.photoprintbtn.Size = New System.Drawing.Size(66, 23)
        Me.photoprintbtn.TabIndex = 16
        Me.photoprintbtn.Text = "Print Page"
        Me.photoprintbtn.UseVisualStyleBackColor = True
        '
        'footckbx
        '
        Me.footckbx.AutoSize = True
        Me.footckbx.FlatAppearance.BorderColor = System.Drawing.Color.DarkKhaki
        Me.footckbx.FlatAppearance.CheckedBackColor = System.Drawing.Color.DarkKhaki
        Me.footckbx.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SaddleBrown
        Me.footckbx.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Goldenrod
        Me.footckbx.Location = New System.Drawing.Point(6, 190)
        Me.footckbx.Name = "footckbx"
        Me.footckbx.Size = New System.Drawing.Size(15, 14)
        Me.footckbx.TabIndex = 15
        Me.footckbx.TabStop = False
        Me.footckbx.UseVisualStyleBackColor = True
        '
        'headckbx
        '
        Me.headckbx.AutoSize = True
        Me.headckbx.FlatAppearance.BorderColor = System.Drawing.Color.DarkKhaki
        Me.headckbx.FlatAppearance.CheckedBackColor = System.Drawing.Color.DarkKhaki
        Me.headckbx.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SaddleBrown
        Me.headckbx.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Goldenrod
        Me.headckbx.Location = New System.Drawing.Point(6, 81)
        Me.headckbx.Name = "headckbx"
        Me.headckbx.Size = New System.Drawing.Size(15, 14)
        Me.headckbx.TabIndex = 14
        Me.headckbx.TabStop = False
        Me.headckbx.UseVisualStyleBackColor = True
        '
        'showbtn
        '
        Me.showbtn.AutoSize = True
        Me.showbtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGray
        Me.showbtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkKhaki
        Me.showbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.showbtn.Location = New System.Drawing.Point(63, 278)
        Me.showbtn.Name = "showbtn"
        Me.showbtn.Size = New System.Drawing.Size(88, 23)
        Me.showbtn.TabIndex = 13
        Me.showbtn.Text = "Show changes"
        Me.CowpageToolTip.SetToolTip(Me.showbtn, "Preview page changes")
        Me.showbtn.UseVisualStyleBackColor = True
        '
        'footlbl
        '
        Me.footlbl.AutoSize = True
        Me.footlbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.footlbl.Location = New System.Drawing.Point(6, 169)
        Me.footlbl.Name = "footlbl"
        Me.footlbl.Size = New System.Drawing.Size(37, 13)
        Me.footlbl.TabIndex = 12
        Me.footlbl.Text = "Footer"
        '
        'headlbl
        '
        Me.headlbl.AutoSize = True
        Me.headlbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.headlbl.Location = New System.Drawing.Point(6, 57)
        Me.headlbl.Name = "headlbl"
        Me.headlbl.Size = New System.Drawing.Size(41, 13)
        Me.headlbl.TabIndex = 11
        Me.headlbl.Text = "Header"
        '
        'Fsizelbl
        '
        Me.Fsizelbl.AutoSize = True
        Me.Fsizelbl.Location = New System.Drawing.Point(248, 7)
        Me.Fsizelbl.Name = "Fsizelbl"
        Me.Fsizelbl.Size = New System.Drawing.Size(34, 17)
        Me.Fsizelbl.TabIndex = 10
        Me.Fsizelbl.Text = "(16)"
        '
        'fontlbl
        '
        Me.fontlbl.AutoSize = True
        Me.fontlbl.Location = New System.Drawing.Point(154, 7)
        Me.fontlbl.Name = "fontlbl"
        Me.fontlbl.Size = New System.Drawing.Size(93, 17)
        Me.fontlbl.TabIndex = 9
        Me.fontlbl.Text = "Change Font "
        Me.CowpageToolTip.SetToolTip(Me.fontlbl, "Change font " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "or Color for" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "checked text")
        '
        'bottomtxbx
        '
        Me.bottomtxbx.AcceptsReturn = True
        Me.bottomtxbx.BackColor = System.Drawing.Color.DarkKhaki
        Me.bottomtxbx.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bottomtxbx.ForeColor = System.Drawing.Color.SaddleBrown
        Me.bottomtxbx.Location = New System.Drawing.Point(39, 191)
        Me.bottomtxbx.MaxLength = 1000
        Me.bottomtxbx.Multiline = True
        Me.bottomtxbx.Name = "bottomtxbx"
        Me.bottomtxbx.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.bottomtxbx.Size = New System.Drawing.Size(679, 79)
        Me.bottomtxbx.TabIndex = 1
        Me.bottomtxbx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.bottomtxbx.WordWrap = False
        '
        'headertxtbx
        '
        Me.headertxtbx.AcceptsReturn = True
        Me.headertxtbx.BackColor = System.Drawing.Color.DarkKhaki
        Me.headertxtbx.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.headertxtbx.ForeColor = System.Drawing.Color.SaddleBrown
        Me.headertxtbx.Location = New System.Drawing.Point(39, 77)
        Me.headertxtbx.MaxLength = 1000
        Me.headertxtbx.Multiline = True
        Me.headertxtbx.Name = "headertxtbx"
        Me.headertxtbx.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.headertxtbx.Size = New System.Drawing.Size(679, 81)
        Me.headertxtbx.TabIndex = 0
        Me.headertxtbx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.headertxtbx.WordWrap = False
        '
        'TreePanel
        '
        Me.TreePanel.AutoSize = True
        Me.TreePanel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TreePanel.BackColor = System.Drawing.Color.Transparent
        Me.TreePanel.BackgroundImage = CType(resources.GetObject("TreePanel.BackgroundImage"), System.Drawing.Image)
        Me.TreePanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TreePanel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TreePanel.CausesValidation = False
        Me.TreePanel.Controls.Add(Me.TreeBox24)
        Me.TreePanel.Controls.Add(Me.TreeBox23)
        Me.TreePanel.Controls.Add(Me.TreeBox22)
        Me.TreePanel.Controls.Add(Me.TreeBox21)
        Me.TreePanel.Controls.Add(Me.TreeBox20)
        Me.TreePanel.Controls.Add(Me.TreeBox19)
        Me.TreePanel.Controls.Add(Me.treelbl3)
        Me.TreePanel.Controls.Add(Me.treelbl2)
        Me.TreePanel.Controls.Add(Me.treelbl1)
        Me.TreePanel.Controls.Add(Me.TreeEditbtn)
        Me.TreePanel.Controls.Add(Me.Treeexitbtn)
        Me.TreePanel.Controls.Add(Me.TreeBox18)
        Me.TreePanel.Controls.Add(Me.TreeBox17)
        Me.TreePanel.Controls.Add(Me.TreeBox16)
        Me.TreePanel.Controls.Add(Me.TreeBox15)
        Me.TreePanel.Controls.Add(Me.TreeBox14)
        Me.TreePanel.Controls.Add(Me.TreeBox13)
        Me.TreePanel.Controls.Add(Me.TreeBox12)
        Me.TreePanel.Controls.Add(Me.TreeBox11)
        Me.TreePanel.Controls.Add(Me.TreeBox10)
        Me.TreePanel.Controls.Add(Me.TreeBox9)
        Me.TreePanel.Controls.Add(Me.TreeBox8)
        Me.TreePanel.Controls.Add(Me.TreeBox7)
        Me.TreePanel.Controls.Add(Me.TreeBox6)
        Me.TreePanel.Controls.Add(Me.TreeBox5)
        Me.TreePanel.Controls.Add(Me.TreeBox4)
        Me.TreePanel.Controls.Add(Me.TreeBox3)
        Me.TreePanel.Controls.Add(Me.TreeBox2)
        Me.TreePanel.Controls.Add(Me.TreeBox1)
        Me.TreePanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreePanel.Location = New System.Drawing.Point(172, 353)
        Me.TreePanel.Name = "TreePanel"
        Me.TreePanel.Size = New System.Drawing.Size(607, 151)
        Me.TreePanel.TabIndex = 66
        Me.TreePanel.Visible = False
        '
        'TreeBox24
        '
        Me.TreeBox24.BackColor = System.Drawing.Color.Maroon
        Me.TreeBox24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeBox24.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TreeBox24.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeBox24.ForeColor = System.Drawing.Color.Gold
        Me.TreeBox24.Location = New System.Drawing.Point(541, 76)
        Me.TreeBox24.MaxLength = 15
        Me.TreeBox24.Name = "TreeBox24"
        Me.TreeBox24.Size = New System.Drawing.Size(59, 23)
        Me.TreeBox24.TabIndex = 28
        Me.TreeBox24.Text = "#"
        Me.TreeBox24.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TreeBox24.Visible = False
        '
        'TreeBox23
        '
        Me.TreeBox23.BackColor = System.Drawing.Color.Maroon
        Me.TreeBox23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeBox23.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TreeBox23.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeBox23.ForeColor = System.Drawing.Color.Gold
        Me.TreeBox23.Location = New System.Drawing.Point(477, 76)
        Me.TreeBox23.MaxLength = 15
        Me.TreeBox23.Name = "TreeBox23"
        Me.TreeBox23.Size = New System.Drawing.Size(59, 23)
        Me.TreeBox23.TabIndex = 27
        Me.TreeBox23.Text = "#"
        Me.TreeBox23.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TreeBox23.Visible = False
        '
        'TreeBox22
        '
        Me.TreeBox22.BackColor = System.Drawing.Color.Maroon
        Me.TreeBox22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeBox22.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TreeBox22.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeBox22.ForeColor = System.Drawing.Color.Gold
        Me.TreeBox22.Location = New System.Drawing.Point(413, 75)
        Me.TreeBox22.MaxLength = 15
        Me.TreeBox22.Name = "TreeBox22"
        Me.TreeBox22.Size = New System.Drawing.Size(59, 23)
        Me.TreeBox22.TabIndex = 26
        Me.TreeBox22.Text = "#"
        Me.TreeBox22.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TreeBox21
        '
        Me.TreeBox21.BackColor = System.Drawing.Color.Maroon
        Me.TreeBox21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeBox21.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TreeBox21.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeBox21.ForeColor = System.Drawing.Color.Gold
        Me.TreeBox21.Location = New System.Drawing.Point(349, 75)
        Me.TreeBox21.MaxLength = 15
        Me.TreeBox21.Name = "TreeBox21"
        Me.TreeBox21.Size = New System.Drawing.Size(59, 23)
        Me.TreeBox21.TabIndex = 25
        Me.TreeBox21.Text = "#"
        Me.TreeBox21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TreeBox20
        '
        Me.TreeBox20.BackColor = System.Drawing.Color.Maroon
        Me.TreeBox20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeBox20.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TreeBox20.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeBox20.ForeColor = System.Drawing.Color.Gold
        Me.TreeBox20.Location = New System.Drawing.Point(286, 75)
        Me.TreeBox20.MaxLength = 15
        Me.TreeBox20.Name = "TreeBox20"
        Me.TreeBox20.Size = New System.Drawing.Size(59, 23)
        Me.TreeBox20.TabIndex = 24
        Me.TreeBox20.Text = "#"
        Me.TreeBox20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TreeBox19
        '
        Me.TreeBox19.BackColor = System.Drawing.Color.Maroon
        Me.TreeBox19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeBox19.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TreeBox19.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeBox19.ForeColor = System.Drawing.Color.Gold
        Me.TreeBox19.Location = New System.Drawing.Point(221, 75)
        Me.TreeBox19.MaxLength = 15
        Me.TreeBox19.Name = "TreeBox19"
        Me.TreeBox19.Size = New System.Drawing.Size(59, 23)
        Me.TreeBox19.TabIndex = 23
        Me.TreeBox19.Text = "#"
        Me.TreeBox19.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'treelbl3
        '
        Me.treelbl3.AutoSize = True
        Me.treelbl3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.treelbl3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.treelbl3.Location = New System.Drawing.Point(1, 78)
        Me.treelbl3.Name = "treelbl3"
        Me.treelbl3.Size = New System.Drawing.Size(84, 20)
        Me.treelbl3.TabIndex = 22
        Me.treelbl3.Text = "Daughters"
        '
        'treelbl2
        '
        Me.treelbl2.AutoSize = True
        Me.treelbl2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.treelbl2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.treelbl2.Location = New System.Drawing.Point(3, 52)
        Me.treelbl2.Name = "treelbl2"
        Me.treelbl2.Size = New System.Drawing.Size(43, 20)
        Me.treelbl2.TabIndex = 21
        Me.treelbl2.Text = "Cow"
        '
        'treelbl1
        '
        Me.treelbl1.AutoSize = True
        Me.treelbl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.treelbl1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.treelbl1.Location = New System.Drawing.Point(3, 26)
        Me.treelbl1.Name = "treelbl1"
        Me.treelbl1.Size = New System.Drawing.Size(43, 20)
        Me.treelbl1.TabIndex = 20
        Me.treelbl1.Text = "Dam"
        '
        'TreeEditbtn
        '
        Me.TreeEditbtn.AutoSize = True
        Me.TreeEditbtn.BackgroundImage = CType(resources.GetObject("TreeEditbtn.BackgroundImage"), System.Drawing.Image)
        Me.TreeEditbtn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TreeEditbtn.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TreeEditbtn.FlatAppearance.BorderSize = 2
        Me.TreeEditbtn.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.TreeEditbtn.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ButtonShadow
        Me.TreeEditbtn.ForeColor = System.Drawing.Color.Yellow
        Me.TreeEditbtn.Location = New System.Drawing.Point(276, 104)
        Me.TreeEditbtn.Name = "TreeEditbtn"
        Me.TreeEditbtn.Size = New System.Drawing.Size(77, 40)
        Me.TreeEditbtn.TabIndex = 19
        Me.TreeEditbtn.Text = "Edit"
        Me.TreeEditbtn.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.TreeEditbtn.UseVisualStyleBackColor = False
        '
        'Treeexitbtn
        '
        Me.Treeexitbtn.AutoSize = True
        Me.Treeexitbtn.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Treeexitbtn.FlatAppearance.BorderSize = 0
        Me.Treeexitbtn.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Treeexitbtn.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Treeexitbtn.ForeColor = System.Drawing.Color.Yellow
        Me.Treeexitbtn.Image = CType(resources.GetObject("Treeexitbtn.Image"), System.Drawing.Image)
        Me.Treeexitbtn.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Treeexitbtn.Location = New System.Drawing.Point(122, 104)
        Me.Treeexitbtn.Name = "Treeexitbtn"
        Me.Treeexitbtn.Size = New System.Drawing.Size(82, 40)
        Me.Treeexitbtn.TabIndex = 18
        Me.Treeexitbtn.Text = "Close"
        Me.Treeexitbtn.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Treeexitbtn.UseVisualStyleBackColor = False
        '
        'TreeBox18
        '
        Me.TreeBox18.BackColor = System.Drawing.Color.Maroon
        Me.TreeBox18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeBox18.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TreeBox18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeBox18.ForeColor = System.Drawing.Color.Gold
        Me.TreeBox18.Location = New System.Drawing.Point(157, 75)
        Me.TreeBox18.MaxLength = 15
        Me.TreeBox18.Name = "TreeBox18"
        Me.TreeBox18.Size = New System.Drawing.Size(59, 23)
        Me.TreeBox18.TabIndex = 17
        Me.TreeBox18.Text = "#"
        Me.TreeBox18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TreeBox17
        '
        Me.TreeBox17.BackColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TreeBox17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeBox17.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TreeBox17.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeBox17.ForeColor = System.Drawing.Color.Gold
        Me.TreeBox17.Location = New System.Drawing.Point(93, 76)
        Me.TreeBox17.MaxLength = 15
        Me.TreeBox17.Name = "TreeBox17"
        Me.TreeBox17.Size = New System.Drawing.Size(59, 23)
        Me.TreeBox17.TabIndex = 16
        Me.TreeBox17.Text = "#"
        Me.TreeBox17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TreeBox16
        '
        Me.TreeBox16.BackColor = System.Drawing.Color.Maroon
        Me.TreeBox16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeBox16.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TreeBox16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeBox16.ForeColor = System.Drawing.Color.Gold
        Me.TreeBox16.Location = New System.Drawing.Point(541, 49)
        Me.TreeBox16.MaxLength = 15
        Me.TreeBox16.Name = "TreeBox16"
        Me.TreeBox16.Size = New System.Drawing.Size(59, 23)
        Me.TreeBox16.TabIndex = 15
        Me.TreeBox16.Text = "#"
        Me.TreeBox16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TreeBox16.Visible = False
        '
        'TreeBox15
        '
        Me.TreeBox15.BackColor = System.Drawing.Color.Maroon
        Me.TreeBox15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeBox15.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TreeBox15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeBox15.ForeColor = System.Drawing.Color.Gold
        Me.TreeBox15.Location = New System.Drawing.Point(477, 50)
        Me.TreeBox15.MaxLength = 15
        Me.TreeBox15.Name = "TreeBox15"
        Me.TreeBox15.Size = New System.Drawing.Size(59, 23)
        Me.TreeBox15.TabIndex = 14
        Me.TreeBox15.Text = "#"
        Me.TreeBox15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TreeBox15.Visible = False
        '
        'TreeBox14
        '
        Me.TreeBox14.BackColor = System.Drawing.Color.Maroon
        Me.TreeBox14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeBox14.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TreeBox14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeBox14.ForeColor = System.Drawing.Color.Gold
        Me.TreeBox14.Location = New System.Drawing.Point(413, 49)
        Me.TreeBox14.MaxLength = 15
        Me.TreeBox14.Name = "TreeBox14"
        Me.TreeBox14.Size = New System.Drawing.Size(59, 23)
        Me.TreeBox14.TabIndex = 13
        Me.TreeBox14.Text = "#"
        Me.TreeBox14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TreeBox13
        '
        Me.TreeBox13.BackColor = System.Drawing.Color.Maroon
        Me.TreeBox13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeBox13.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TreeBox13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeBox13.ForeColor = System.Drawing.Color.Gold
        Me.TreeBox13.Location = New System.Drawing.Point(349, 49)
        Me.TreeBox13.MaxLength = 15
        Me.TreeBox13.Name = "TreeBox13"
        Me.TreeBox13.Size = New System.Drawing.Size(59, 23)
        Me.TreeBox13.TabIndex = 12
        Me.TreeBox13.Text = "#"
        Me.TreeBox13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TreeBox12
        '
        Me.TreeBox12.BackColor = System.Drawing.Color.Maroon
        Me.TreeBox12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeBox12.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TreeBox12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeBox12.ForeColor = System.Drawing.Color.Gold
        Me.TreeBox12.Location = New System.Drawing.Point(285, 49)
        Me.TreeBox12.MaxLength = 15
        Me.TreeBox12.Name = "TreeBox12"
        Me.TreeBox12.Size = New System.Drawing.Size(59, 23)
        Me.TreeBox12.TabIndex = 11
        Me.TreeBox12.Text = "#"
        Me.TreeBox12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TreeBox11
        '
        Me.TreeBox11.BackColor = System.Drawing.Color.Maroon
        Me.TreeBox11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeBox11.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TreeBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeBox11.ForeColor = System.Drawing.Color.Gold
        Me.TreeBox11.Location = New System.Drawing.Point(221, 49)
        Me.TreeBox11.MaxLength = 15
        Me.TreeBox11.Name = "TreeBox11"
        Me.TreeBox11.Size = New System.Drawing.Size(59, 23)
        Me.TreeBox11.TabIndex = 10
        Me.TreeBox11.Text = "#"
        Me.TreeBox11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TreeBox10
        '
        Me.TreeBox10.BackColor = System.Drawing.Color.Maroon
        Me.TreeBox10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeBox10.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TreeBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeBox10.ForeColor = System.Drawing.Color.Gold
        Me.TreeBox10.Location = New System.Drawing.Point(157, 49)
        Me.TreeBox10.MaxLength = 15
        Me.TreeBox10.Name = "TreeBox10"
        Me.TreeBox10.Size = New System.Drawing.Size(59, 23)
        Me.TreeBox10.TabIndex = 9
        Me.TreeBox10.Text = "#"
        Me.TreeBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TreeBox9
        '
        Me.TreeBox9.BackColor = System.Drawing.Color.Gold
        Me.TreeBox9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeBox9.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TreeBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeBox9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TreeBox9.Location = New System.Drawing.Point(92, 50)
        Me.TreeBox9.MaxLength = 15
        Me.TreeBox9.Name = "TreeBox9"
        Me.TreeBox9.Size = New System.Drawing.Size(59, 23)
        Me.TreeBox9.TabIndex = 8
        Me.TreeBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TreeBox8
        '
        Me.TreeBox8.BackColor = System.Drawing.Color.Maroon
        Me.TreeBox8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeBox8.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TreeBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeBox8.ForeColor = System.Drawing.Color.Gold
        Me.TreeBox8.Location = New System.Drawing.Point(541, 23)
        Me.TreeBox8.MaxLength = 15
        Me.TreeBox8.Name = "TreeBox8"
        Me.TreeBox8.Size = New System.Drawing.Size(59, 23)
        Me.TreeBox8.TabIndex = 7
        Me.TreeBox8.Text = "#"
        Me.TreeBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TreeBox8.Visible = False
        '
        'TreeBox7
        '
        Me.TreeBox7.BackColor = System.Drawing.Color.Maroon
        Me.TreeBox7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeBox7.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TreeBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeBox7.ForeColor = System.Drawing.Color.Gold
        Me.TreeBox7.Location = New System.Drawing.Point(478, 24)
        Me.TreeBox7.MaxLength = 15
        Me.TreeBox7.Name = "TreeBox7"
        Me.TreeBox7.Size = New System.Drawing.Size(59, 23)
        Me.TreeBox7.TabIndex = 15
        Me.TreeBox7.Text = "#"
        Me.TreeBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TreeBox7.Visible = False
        '
        'TreeBox6
        '
        Me.TreeBox6.BackColor = System.Drawing.Color.Maroon
        Me.TreeBox6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeBox6.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TreeBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeBox6.ForeColor = System.Drawing.Color.Gold
        Me.TreeBox6.Location = New System.Drawing.Point(413, 23)
        Me.TreeBox6.MaxLength = 15
        Me.TreeBox6.Name = "TreeBox6"
        Me.TreeBox6.Size = New System.Drawing.Size(59, 23)
        Me.TreeBox6.TabIndex = 5
        Me.TreeBox6.Text = "#"
        Me.TreeBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TreeBox5
        '
        Me.TreeBox5.BackColor = System.Drawing.Color.Maroon
        Me.TreeBox5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeBox5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TreeBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeBox5.ForeColor = System.Drawing.Color.Gold
        Me.TreeBox5.Location = New System.Drawing.Point(349, 23)
        Me.TreeBox5.MaxLength = 15
        Me.TreeBox5.Name = "TreeBox5"
        Me.TreeBox5.Size = New System.Drawing.Size(59, 23)
        Me.TreeBox5.TabIndex = 4
        Me.TreeBox5.Text = "#"
        Me.TreeBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TreeBox4
        '
        Me.TreeBox4.BackColor = System.Drawing.Color.Maroon
        Me.TreeBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeBox4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TreeBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeBox4.ForeColor = System.Drawing.Color.Gold
        Me.TreeBox4.Location = New System.Drawing.Point(285, 23)
        Me.TreeBox4.MaxLength = 15
        Me.TreeBox4.Name = "TreeBox4"
        Me.TreeBox4.Size = New System.Drawing.Size(59, 23)
        Me.TreeBox4.TabIndex = 3
        Me.TreeBox4.Text = "#"
        Me.TreeBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TreeBox3
        '
        Me.TreeBox3.BackColor = System.Drawing.Color.Maroon
        Me.TreeBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeBox3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TreeBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeBox3.ForeColor = System.Drawing.Color.Gold
        Me.TreeBox3.Location = New System.Drawing.Point(221, 23)
        Me.TreeBox3.MaxLength = 15
        Me.TreeBox3.Name = "TreeBox3"
        Me.TreeBox3.Size = New System.Drawing.Size(59, 23)
        Me.TreeBox3.TabIndex = 2
        Me.TreeBox3.Text = "#"
        Me.TreeBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TreeBox2
        '
        Me.TreeBox2.BackColor = System.Drawing.Color.Maroon
        Me.TreeBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeBox2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TreeBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeBox2.ForeColor = System.Drawing.Color.Gold
        Me.TreeBox2.Location = New System.Drawing.Point(157, 23)
        Me.TreeBox2.MaxLength = 15
        Me.TreeBox2.Name = "TreeBox2"
        Me.TreeBox2.Size = New System.Drawing.Size(59, 23)
        Me.TreeBox2.TabIndex = 1
        Me.TreeBox2.Text = "#"
        Me.TreeBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TreeBox1
        '
        Me.TreeBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TreeBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeBox1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TreeBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeBox1.ForeColor = System.Drawing.Color.Yellow
        Me.TreeBox1.Location = New System.Drawing.Point(93, 24)
        Me.TreeBox1.MaxLength = 15
        Me.TreeBox1.Name = "TreeBox1"
        Me.TreeBox1.Size = New System.Drawing.Size(59, 23)
        Me.TreeBox1.TabIndex = 0
        Me.TreeBox1.Text = "#"
        Me.TreeBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Printphotobtn
        '
        Me.Printphotobtn.AutoSize = True
        Me.Printphotobtn.BackColor = System.Drawing.Color.Transparent
        Me.Printphotobtn.FlatAppearance.BorderColor = System.Drawing.Color.DarkRed
        Me.Printphotobtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Maroon
        Me.Printphotobtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MistyRose
        Me.Printphotobtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Printphotobtn.ForeColor = System.Drawing.Color.Firebrick
        Me.Printphotobtn.Location = New System.Drawing.Point(101, 0)
        Me.Printphotobtn.Name = "Printphotobtn"
        Me.Printphotobtn.Size = New System.Drawing.Size(68, 46)
        Me.Printphotobtn.TabIndex = 80
        Me.Printphotobtn.TabStop = False
        Me.Printphotobtn.Text = "Print photo"
        Me.Printphotobtn.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.Printphotobtn.UseVisualStyleBackColor = False
        Me.Printphotobtn.Visible = False
        '
        'Cdisposlist
        '
        Me.Cdisposlist.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Cdisposlist.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Cdisposlist.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cdisposlist.ForeColor = System.Drawing.Color.Gold
        Me.Cdisposlist.FormattingEnabled = True
        Me.Cdisposlist.Items.AddRange(New Object() {"Dangerous", "Testy", "Wild ", "Stupid ", "!! Calving", "OK", "Quiet", "Freindly", "Exit       "})
        Me.Cdisposlist.Location = New System.Drawing.Point(1110, 71)
        Me.Cdisposlist.Name = "Cdisposlist"
        Me.Cdisposlist.Size = New System.Drawing.Size(87, 169)
        Me.Cdisposlist.TabIndex = 61
        Me.Cdisposlist.TabStop = False
        Me.Cdisposlist.UseTabStops = False
        Me.Cdisposlist.Visible = False
        '
        'Sirelst
        '
        Me.Sirelst.BackColor = System.Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Sirelst.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Sirelst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sirelst.ForeColor = System.Drawing.Color.Gold
        Me.Sirelst.FormattingEnabled = True
        Me.Sirelst.Items.AddRange(New Object() {"Red Angus", "BlackAngus", "Semmental", "Herford", "Charolais"})
        Me.Sirelst.Location = New System.Drawing.Point(1089, 73)
        Me.Sirelst.Name = "Sirelst"
        Me.Sirelst.Size = New System.Drawing.Size(95, 169)
        Me.Sirelst.TabIndex = 77
        Me.Sirelst.TabStop = False
        Me.Sirelst.UseTabStops = False
    End Sub

End Class
