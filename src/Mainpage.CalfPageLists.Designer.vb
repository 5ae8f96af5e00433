Partial Public Class Mainpage
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Mainpage))
        Calfpage.Controls.Add(cfcliatxbx)
        Calfpage.Controls.Add(cfcondtxbx)
        Calfpage.Controls.Add(cfhorntxbx)
        Calfpage.Controls.Add(cfsizetxbx)
        Calfpage.Controls.Add(cfezetxbx)
        Calfpage.Controls.Add(cfezelbl)
        Calfpage.Controls.Add(cfsizelbl)
        Calfpage.Controls.Add(cfcolorlbl)
        Calfpage.Controls.Add(cfcolortxbx)
        Calfpage.Controls.Add(cfdatetxbx)
        Calfpage.Controls.Add(cfsextxbx)
        Calfpage.Controls.Add(cftagtxbx)
        Calfpage.Controls.Add(cfsexlbl)
        Calfpage.Controls.Add(cftaglbl)
        Calfpage.Controls.Add(cfyrlble)
        Calfpage.Controls.Add(cfyrtxbx)
        Calfpage.Controls.Add(cfcalflistlstbx)
        Calfpage.Controls.Add(cfyrwttxbx)
        Calfpage.Controls.Add(cf365wttxbx)
        Calfpage.Controls.Add(cfyrdgntxbx)
        Calfpage.Controls.Add(cfweinlbl)
        Calfpage.Controls.Add(cfYrgwtlbl)
        Calfpage.Controls.Add(cf265dystlb)
        Calfpage.Controls.Add(cfYravdglbl)
        Calfpage.Controls.Add(cfdnElbl)
        Calfpage.Controls.Add(cfdnMlbl)
        Calfpage.Controls.Add(cfdnLlbl)
        Calfpage.Controls.Add(cfNDtxbx)
        Calfpage.Controls.Add(cfNDylbl)
        Calfpage.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Calfpage.ForeColor = System.Drawing.Color.Gold
        Calfpage.Location = New System.Drawing.Point(4, 25)
        Calfpage.Name = "Calfpage"
        Calfpage.Padding = New System.Windows.Forms.Padding(3)
        Calfpage.Size = New System.Drawing.Size(1232, 620)
        Calfpage.TabIndex = 1
        Calfpage.Text = "Calves Page"
        Calfpage.ToolTipText = "Show calf records"
        Calfpage.UseVisualStyleBackColor = True
        '
        'bullslstbx
        '
        Me.bullslstbx.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bullslstbx.ForeColor = System.Drawing.Color.Gold
        Me.bullslstbx.FormattingEnabled = True
        Me.bullslstbx.ItemHeight = 16
        Me.bullslstbx.Location = New System.Drawing.Point(536, 300)
        Me.bullslstbx.Name = "bullslstbx"
        Me.bullslstbx.Size = New System.Drawing.Size(110, 116)
        Me.bullslstbx.TabIndex = 97
        Me.bullslstbx.Visible = False
        '
        'cftattoolbl
        '
        Me.cftattoolbl.AutoSize = True
        Me.cftattoolbl.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cftattoolbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cftattoolbl.ForeColor = System.Drawing.Color.Gold
        Me.cftattoolbl.Location = New System.Drawing.Point(203, 62)
        Me.cftattoolbl.Name = "cftattoolbl"
        Me.cftattoolbl.Size = New System.Drawing.Size(167, 299)
        Me.cftattoolbl.TabIndex = 96
        Me.cftattoolbl.Text = resources.GetString("cftattoolbl.Text")
        Me.CowpageToolTip.SetToolTip(Me.cftattoolbl, "tattoo year letters")
        Me.cftattoolbl.Visible = False
        '
        'Tattootxbx
        '
        Me.Tattootxbx.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Tattootxbx.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tattootxbx.ForeColor = System.Drawing.Color.Gold
        Me.Tattootxbx.Location = New System.Drawing.Point(146, 133)
        Me.Tattootxbx.MaxLength = 10
        Me.Tattootxbx.Name = "Tattootxbx"
        Me.Tattootxbx.Size = New System.Drawing.Size(96, 16)
        Me.Tattootxbx.TabIndex = 95
        Me.Tattootxbx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CowpageToolTip.SetToolTip(Me.Tattootxbx, "Tattoo")
        '
        'tagsystlbl
        '
        Me.tagsystlbl.AutoSize = True
        Me.tagsystlbl.BackColor = System.Drawing.Color.Gold
        Me.tagsystlbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tagsystlbl.ForeColor = System.Drawing.Color.Maroon
        Me.tagsystlbl.Location = New System.Drawing.Point(-1, 2)
        Me.tagsystlbl.Name = "tagsystlbl"
        Me.tagsystlbl.Size = New System.Drawing.Size(391, 60)
        Me.tagsystlbl.TabIndex = 81
        Me.tagsystlbl.Text = "Please click Tools and set your tagging system. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Check the Save box " & _
            "even if you don't change " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the way y" & _
            "ou tag your calves."
        Me.tagsystlbl.Visible = False
        '
        'Weightlstbx
        '
        Me.Weightlstbx.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Weightlstbx.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Weightlstbx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Weightlstbx.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Weightlstbx.FormattingEnabled = True
        Me.Weightlstbx.Items.AddRange(New Object() {"50", "60", "65", "70", "75", "85", "90", "95", "100", "110", "120", "130"})
        Me.Weightlstbx.Location = New System.Drawing.Point(1187, 98)
        Me.Weightlstbx.Name = "Weightlstbx"
        Me.Weightlstbx.Size = New System.Drawing.Size(41, 195)
        Me.Weightlstbx.TabIndex = 80
        Me.Weightlstbx.TabStop = False
        Me.Weightlstbx.UseTabStops = False
        Me.Weightlstbx.Visible = False
        '
        'Treatdatepicker
        '
        Me.Treatdatepicker.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Treatdatepicker.CalendarForeColor = System.Drawing.Color.Gold
        Me.Treatdatepicker.CalendarMonthBackground = System.Drawing.Color.Maroon
        Me.Treatdatepicker.CalendarTitleBackColor = System.Drawing.Color.Maroon
        Me.Treatdatepicker.CalendarTitleForeColor = System.Drawing.Color.Gold
        Me.Treatdatepicker.CalendarTrailingForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Treatdatepicker.Checked = False
        Me.Treatdatepicker.CustomFormat = "MMM.dd,yyyy"
        Me.Treatdatepicker.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Treatdatepicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Treatdatepicker.Location = New System.Drawing.Point(210, 406)
        Me.Treatdatepicker.MaxDate = New Date(2099, 12, 31, 0, 0, 0, 0)
        Me.Treatdatepicker.MinDate = New Date(1950, 1, 1, 0, 0, 0, 0)
        Me.Treatdatepicker.Name = "Treatdatepicker"
        Me.Treatdatepicker.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Treatdatepicker.ShowCheckBox = True
        Me.Treatdatepicker.Size = New System.Drawing.Size(134, 20)
        Me.Treatdatepicker.TabIndex = 83
        Me.Treatdatepicker.TabStop = False
        Me.CowpageToolTip.SetToolTip(Me.Treatdatepicker, "Add optional " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "treatment Date")
        Me.Treatdatepicker.Value = New Date(2008, 3, 12, 0, 0, 0, 0)
        Me.Treatdatepicker.Visible = False
        '
        'cfpastlst
        '
        Me.cfpastlst.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cfpastlst.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cfpastlst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cfpastlst.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cfpastlst.FormattingEnabled = True
        Me.cfpastlst.Location = New System.Drawing.Point(1135, 73)
        Me.cfpastlst.Name = "cfpastlst"
        Me.cfpastlst.Size = New System.Drawing.Size(84, 130)
        Me.cfpastlst.TabIndex = 82
        Me.cfpastlst.TabStop = False
        Me.cfpastlst.UseTabStops = False
        Me.cfpastlst.Visible = False
        '
        'cfsirelstbx
        '
        Me.cfsirelstbx.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cfsirelstbx.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cfsirelstbx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cfsirelstbx.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cfsirelstbx.FormattingEnabled = True
        Me.cfsirelstbx.Location = New System.Drawing.Point(1116, 77)
        Me.cfsirelstbx.Name = "cfsirelstbx"
        Me.cfsirelstbx.Size = New System.Drawing.Size(84, 208)
        Me.cfsirelstbx.TabIndex = 81
        Me.cfsirelstbx.TabStop = False
        Me.cfsirelstbx.UseTabStops = False
        Me.cfsirelstbx.Visible = False
        '
        'cfdatAdlbl
        '
        Me.cfdatAdlbl.AutoSize = True
        Me.cfdatAdlbl.BackColor = System.Drawing.Color.Transparent
        Me.cfdatAdlbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cfdatAdlbl.Location = New System.Drawing.Point(438, 86)
        Me.cfdatAdlbl.Name = "cfdatAdlbl"
        Me.cfdatAdlbl.Size = New System.Drawing.Size(16, 17)
        Me.cfdatAdlbl.TabIndex = 79
        Me.cfdatAdlbl.Text = "+"
        Me.CowpageToolTip.SetToolTip(Me.cfdatAdlbl, "add 1 Day doubleclick to add a month")
        '
        'cfdtminuslbl
        '
        Me.cfdtminuslbl.AutoSize = True
        Me.cfdtminuslbl.BackColor = System.Drawing.Color.Transparent
        Me.cfdtminuslbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cfdtminuslbl.Location = New System.Drawing.Point(377, 85)
        Me.cfdtminuslbl.Name = "cfdtminuslbl"
        Me.cfdtminuslbl.Size = New System.Drawing.Size(13, 17)
        Me.cfdtminuslbl.TabIndex = 78
        Me.cfdtminuslbl.Text = "-"
        Me.CowpageToolTip.SetToolTip(Me.cfdtminuslbl, "subtract 1 day doubleclick to subtract 1 month")
        '
        'yrpluslbl
        '
        Me.yrpluslbl.AutoSize = True
        Me.yrpluslbl.BackColor = System.Drawing.Color.Transparent
        Me.yrpluslbl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.yrpluslbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.yrpluslbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.yrpluslbl.Location = New System.Drawing.Point(94, 85)
        Me.yrpluslbl.Name = "yrpluslbl"
        Me.yrpluslbl.Size = New System.Drawing.Size(19, 19)
        Me.yrpluslbl.TabIndex = 76
        Me.yrpluslbl.Text = "+"
        Me.CowpageToolTip.SetToolTip(Me.yrpluslbl, "Add a year")
        '
        'yrminuslbl
        '
        Me.yrminuslbl.AutoSize = True
        Me.yrminuslbl.BackColor = System.Drawing.Color.Transparent
        Me.yrminuslbl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.yrminuslbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.yrminuslbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.yrminuslbl.Location = New System.Drawing.Point(34, 85)
        Me.yrminuslbl.Name = "yrminuslbl"
        Me.yrminuslbl.Size = New System.Drawing.Size(16, 19)
        Me.yrminuslbl.TabIndex = 75
        Me.yrminuslbl.Text = "-"
        Me.CowpageToolTip.SetToolTip(Me.yrminuslbl, "subtract a year")
        '
        'cfezelst
        '
        Me.cfezelst.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cfezelst.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cfezelst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cfezelst.ForeColor = System.Drawing.Color.Goldenrod
        Me.cfezelst.FormattingEnabled = True
        Me.cfezelst.Items.AddRange(New Object() {"Unassisted", "Backwards ", "Bkwds pull ", "Foot back ", "Head back ", "Easy Pull ", "Hard Pull ", "Cesarean", "Vet assist ", "Exit   "})
        Me.cfezelst.Location = New System.Drawing.Point(1122, 100)
        Me.cfezelst.Name = "cfezelst"
        Me.cfezelst.Size = New System.Drawing.Size(97, 169)
        Me.cfezelst.TabIndex = 66
        Me.cfezelst.TabStop = False
        Me.cfezelst.UseTabStops = False
        Me.cfezelst.Visible = False
        '
        'cftreatlst
        '
        Me.cftreatlst.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cftreatlst.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cftreatlst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cftreatlst.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cftreatlst.FormattingEnabled = True
        Me.cftreatlst.Items.AddRange(New Object() {"1 P", "2 P ", "5  LL", "2 Ps 5 LL ", "Electrlts  ", "Fed  ", "Warm", "Dyostol ", "Surgery ", "Bloat Meds ", "Clear ", "Exit   "})
        Me.cftreatlst.Location = New System.Drawing.Point(1116, 84)
        Me.cftreatlst.Name = "cftreatlst"
        Me.cftreatlst.Size = New System.Drawing.Size(107, 182)
        Me.cftreatlst.TabIndex = 68
        Me.cftreatlst.TabStop = False
        Me.cftreatlst.UseTabStops = False
        Me.cftreatlst.Visible = False
        '
        'cfcondlst
        '
        Me.cfcondlst.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cfcondlst.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cfcondlst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cfcondlst.ForeColor = System.Drawing.Color.Goldenrod
        Me.cfcondlst.FormattingEnabled = True
        Me.cfcondlst.Items.AddRange(New Object() {"StillBorn", "Died birth", "Died", "Deformed", "Weak", "Bad ftlegs", "Bad Hdlegs", "Retarded", "Rupture", "OK", "Good", "Keeper     ", "Exit"})
        Me.cfcondlst.Location = New System.Drawing.Point(1142, 75)
        Me.cfcondlst.Name = "cfcondlst"
        Me.cfcondlst.Size = New System.Drawing.Size(81, 208)
        Me.cfcondlst.TabIndex = 70
        Me.cfcondlst.TabStop = False
        Me.cfcondlst.UseTabStops = False
        Me.cfcondlst.Visible = False
        '
        'cftgpluslbl
        '
        Me.cftgpluslbl.AutoSize = True
        Me.cftgpluslbl.BackColor = System.Drawing.Color.Transparent
        Me.cftgpluslbl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.cftgpluslbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cftgpluslbl.Location = New System.Drawing.Point(207, 85)
        Me.cftgpluslbl.Name = "cftgpluslbl"
        Me.cftgpluslbl.Size = New System.Drawing.Size(18, 19)
        Me.cftgpluslbl.TabIndex = 74
        Me.cftgpluslbl.Text = "+"
        Me.CowpageToolTip.SetToolTip(Me.cftgpluslbl, "add 1 to tag")
        '
        'cftgminuslbl
        '
        Me.cftgminuslbl.AutoSize = True
        Me.cftgminuslbl.BackColor = System.Drawing.Color.Transparent
        Me.cftgminuslbl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.cftgminuslbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cftgminuslbl.Location = New System.Drawing.Point(152, 85)
        Me.cftgminuslbl.Name = "cftgminuslbl"
        Me.cftgminuslbl.Size = New System.Drawing.Size(15, 19)
        Me.cftgminuslbl.TabIndex = 73
        Me.cftgminuslbl.Text = "-"
        Me.CowpageToolTip.SetToolTip(Me.cftgminuslbl, "subtract 1 from tag")
        '
        'cfcliapluslbl
        '
        Me.cfcliapluslbl.AutoSize = True
        Me.cfcliapluslbl.BackColor = System.Drawing.Color.Transparent
        Me.cfcliapluslbl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.cfcliapluslbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cfcliapluslbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cfcliapluslbl.Location = New System.Drawing.Point(652, 171)
        Me.cfcliapluslbl.Name = "cfcliapluslbl"
        Me.cfcliapluslbl.Size = New System.Drawing.Size(19, 19)
        Me.cfcliapluslbl.TabIndex = 72
        Me.cfcliapluslbl.Text = "+"
        Me.CowpageToolTip.SetToolTip(Me.cfcliapluslbl, "add 1 to tag")
        '
        'cfcliaminuslbl
        '
        Me.cfcliaminuslbl.AutoSize = True
        Me.cfcliaminuslbl.BackColor = System.Drawing.Color.Transparent
        Me.cfcliaminuslbl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.cfcliaminuslbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cfcliaminuslbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cfcliaminuslbl.Location = New System.Drawing.Point(585, 171)
        Me.cfcliaminuslbl.Name = "cfcliaminuslbl"
        Me.cfcliaminuslbl.Size = New System.Drawing.Size(16, 19)
        Me.cfcliaminuslbl.TabIndex = 71
        Me.cfcliaminuslbl.Text = "-"
        Me.CowpageToolTip.SetToolTip(Me.cfcliaminuslbl, "subtract 1 from tag")
        '
        'cfsizelst
        '
        Me.cfsizelst.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cfsizelst.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cfsizelst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cfsizelst.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cfsizelst.FormattingEnabled = True
        Me.cfsizelst.Items.AddRange(New Object() {"Small-", "Small", "Small+", "Med-", "Med", "Med+", "Large-", "Large", "Large+", "Xlarg-", "XLarg ", "XLarg+", "Exit"})
        Me.cfsizelst.Location = New System.Drawing.Point(1116, 90)
        Me.cfsizelst.Name = "cfsizelst"
        Me.cfsizelst.Size = New System.Drawing.Size(94, 208)
        Me.cfsizelst.TabIndex = 67
        Me.cfsizelst.TabStop = False
        Me.cfsizelst.UseTabStops = False
        Me.cfsizelst.Visible = False
        '
        'cfhornlbl
        '
        Me.cfhornlbl.AutoSize = True
        Me.cfhornlbl.BackColor = System.Drawing.Color.Transparent
        Me.cfhornlbl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.cfhornlbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.cfhornlbl.Location = New System.Drawing.Point(278, 172)
        Me.cfhornlbl.Name = "cfhornlbl"
        Me.cfhornlbl.Size = New System.Drawing.Size(48, 19)
        Me.cfhornlbl.TabIndex = 21
        Me.cfhornlbl.Text = "Horns"
        '
        'cfdatelbl
        '
        Me.cfdatelbl.AutoSize = True
        Me.cfdatelbl.BackColor = System.Drawing.Color.Transparent
        Me.cfdatelbl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.cfdatelbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.cfdatelbl.Location = New System.Drawing.Point(397, 85)
        Me.cfdatelbl.Name = "cfdatelbl"
        Me.cfdatelbl.Size = New System.Drawing.Size(40, 19)
        Me.cfdatelbl.TabIndex = 4
        Me.cfdatelbl.Text = "Date"
        Me.CowpageToolTip.SetToolTip(Me.cfdatelbl, "New calf only-click to Enter Today's date")
        '
        'cfhealthlst
        '
        Me.cfhealthlst.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cfhealthlst.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cfhealthlst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cfhealthlst.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cfhealthlst.FormattingEnabled = True
        Me.cfhealthlst.Items.AddRange(New Object() {"Scours", "Pnemonia", "Bloat", "Injured", "Navel ILL", "Chilled ", "Very chilled", "Listless", "Orphened", "OK", "Good", "Exit "})
        Me.cfhealthlst.Location = New System.Drawing.Point(1126, 86)
        Me.cfhealthlst.Name = "cfhealthlst"
        Me.cfhealthlst.Size = New System.Drawing.Size(96, 182)
        Me.cfhealthlst.TabIndex = 69
        Me.cfhealthlst.Visible = False
        '
        'cfbodycollst
        '
        Me.cfbodycollst.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cfbodycollst.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cfbodycollst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cfbodycollst.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cfbodycollst.FormattingEnabled = True
        Me.cfbodycollst.Items.AddRange(New Object() {"Red", "Light Red", "Red&white", "Black", "Black&white", "Tan", "Buff", "White", "Exit"})
        Me.cfbodycollst.Location = New System.Drawing.Point(1139, 90)
        Me.cfbodycollst.Name = "cfbodycollst"
        Me.cfbodycollst.Size = New System.Drawing.Size(80, 195)
        Me.cfbodycollst.TabIndex = 55
        Me.cfbodycollst.TabStop = False
        Me.cfbodycollst.UseTabStops = False
        Me.cfbodycollst.Visible = False
        '
        'cffacecollst
        '
        Me.cffacecollst.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cffacecollst.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cffacecollst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cffacecollst.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cffacecollst.FormattingEnabled = True
        Me.cffacecollst.Items.AddRange(New Object() {"White", "Spotted", "Blaze", "Star", "LargeStar", "none"})
        Me.cffacecollst.Location = New System.Drawing.Point(1139, 90)
        Me.cffacecollst.Name = "cffacecollst"
        Me.cffacecollst.Size = New System.Drawing.Size(101, 195)
        Me.cffacecollst.TabIndex = 56
        Me.cffacecollst.TabStop = False
        Me.cffacecollst.UseTabStops = False
        Me.cffacecollst.Visible = False
        '
        'cfDateTimePicker
        '
        Me.cfDateTimePicker.CalendarForeColor = System.Drawing.Color.Gold
        Me.cfDateTimePicker.CalendarMonthBackground = System.Drawing.Color.Maroon
        Me.cfDateTimePicker.CalendarTitleBackColor = System.Drawing.Color.Maroon
        Me.cfDateTimePicker.CalendarTitleForeColor = System.Drawing.Color.Gold
        Me.cfDateTimePicker.CustomFormat = "MMM/dd/yyyy"
        Me.cfDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.cfDateTimePicker.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cfDateTimePicker.Location = New System.Drawing.Point(483, 39)
        Me.cfDateTimePicker.MaxDate = New Date(2100, 12, 31, 0, 0, 0, 0)
        Me.cfDateTimePicker.MinDate = New Date(1950, 1, 1, 0, 0, 0, 0)
        Me.cfDateTimePicker.Name = "cfDateTimePicker"
        Me.cfDateTimePicker.Size = New System.Drawing.Size(150, 23)
        Me.cfDateTimePicker.TabIndex = 40
        Me.cfDateTimePicker.TabStop = False
        Me.CowpageToolTip.SetToolTip(Me.cfDateTimePicker, " ")
        Me.cfDateTimePicker.Visible = False
        '
        'cfsavebtn
        '
        Me.cfsavebtn.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.cfsavebtn.BackgroundImage = CType(resources.GetObject("cfsavebtn.BackgroundImage"), System.Drawing.Image)
        Me.cfsavebtn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.cfsavebtn.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.cfsavebtn.FlatAppearance.BorderSize = 2
        Me.cfsavebtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SaddleBrown
        Me.cfsavebtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Chocolate
        Me.cfsavebtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cfsavebtn.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cfsavebtn.Location = New System.Drawing.Point(334, 11)
        Me.cfsavebtn.Name = "cfsavebtn"
        Me.cfsavebtn.Size = New System.Drawing.Size(131, 52)
        Me.cfsavebtn.TabIndex = 38
        Me.cfsavebtn.Text = "Save Changes"
        Me.cfsavebtn.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CowpageToolTip.SetToolTip(Me.cfsavebtn, "Saves New Calf" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   or changes")
        Me.cfsavebtn.UseVisualStyleBackColor = False
        '
        'cfnotetxbx
        '
        Me.cfnotetxbx.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cfnotetxbx.ForeColor = System.Drawing.Color.Gold
        Me.cfnotetxbx.Location = New System.Drawing.Point(533, 338)
        Me.cfnotetxbx.MaxLength = 120
        Me.cfnotetxbx.Multiline = True
        Me.cfnotetxbx.Name = "cfnotetxbx"
        Me.cfnotetxbx.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.cfnotetxbx.Size = New System.Drawing.Size(250, 81)
        Me.cfnotetxbx.TabIndex = 19
        Me.CowpageToolTip.SetToolTip(Me.cfnotetxbx, "Search will find any" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "word you type here" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "eg: ""Save hei" & _
                "fer""")
        '
        'cfavdgtxbx
        '
        Me.cfavdgtxbx.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cfavdgtxbx.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cfavdgtxbx.ForeColor = System.Drawing.Color.Gold
        Me.cfavdgtxbx.Location = New System.Drawing.Point(452, 342)
        Me.cfavdgtxbx.MaxLength = 4
        Me.cfavdgtxbx.Name = "cfavdgtxbx"
        Me.cfavdgtxbx.Size = New System.Drawing.Size(63, 16)
        Me.cfavdgtxbx.TabIndex = 18
        Me.cfavdgtxbx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CowpageToolTip.SetToolTip(Me.cfavdgtxbx, "Use Enter Weights")
        '
        'cf200dywttxbx
        '
        Me.cf200dywttxbx.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cf200dywttxbx.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cf200dywttxbx.ForeColor = System.Drawing.Color.Gold
        Me.cf200dywttxbx.Location = New System.Drawing.Point(302, 342)
        Me.cf200dywttxbx.MaxLength = 5
        Me.cf200dywttxbx.Name = "cf200dywttxbx"
        Me.cf200dywttxbx.Size = New System.Drawing.Size(55, 16)
        Me.cf200dywttxbx.TabIndex = 17
        Me.cf200dywttxbx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CowpageToolTip.SetToolTip(Me.cf200dywttxbx, "Use Enter Weights")
        '
        'cfweinwttxbx
        '
        Me.cfweinwttxbx.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cfweinwttxbx.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cfweinwttxbx.ForeColor = System.Drawing.Color.Gold
        Me.cfweinwttxbx.Location = New System.Drawing.Point(128, 342)
        Me.cfweinwttxbx.MaxLength = 5
        Me.cfweinwttxbx.Name = "cfweinwttxbx"
        Me.cfweinwttxbx.Size = New System.Drawing.Size(55, 16)
        Me.cfweinwttxbx.TabIndex = 16
        Me.cfweinwttxbx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CowpageToolTip.SetToolTip(Me.cfweinwttxbx, "Use Enter Weights")
        '
        'cfcycletxbx
        '
        Me.cfcycletxbx.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cfcycletxbx.ForeColor = System.Drawing.Color.Gold
        Me.cfcycletxbx.Location = New System.Drawing.Point(673, 275)
        Me.cfcycletxbx.MaxLength = 12
        Me.cfcycletxbx.Name = "cfcycletxbx"
        Me.cfcycletxbx.Size = New System.Drawing.Size(84, 23)
        Me.cfcycletxbx.TabIndex = 15
        Me.cfcycletxbx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cfnoteslbl
        '
        Me.cfnoteslbl.AutoSize = True
        Me.cfnoteslbl.BackColor = System.Drawing.Color.Transparent
        Me.cfnoteslbl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.cfnoteslbl.Location = New System.Drawing.Point(616, 318)
        Me.cfnoteslbl.Name = "cfnoteslbl"
        Me.cfnoteslbl.Size = New System.Drawing.Size(47, 19)
        Me.cfnoteslbl.TabIndex = 32
        Me.cfnoteslbl.Text = "Notes"
        '
        'cfavgglbl
        '
        Me.cfavgglbl.AutoSize = True
        Me.cfavgglbl.BackColor = System.Drawing.Color.Transparent
        Me.cfavgglbl.Location = New System.Drawing.Point(406, 341)
        Me.cfavgglbl.Name = "cfavgglbl"
        Me.cfavgglbl.Size = New System.Drawing.Size(40, 17)
        Me.cfavgglbl.TabIndex = 31
        Me.cfavgglbl.Text = "Avdg"
        '
        'cf200dylbl
        '
        Me.cf200dylbl.AutoSize = True
        Me.cf200dylbl.BackColor = System.Drawing.Color.Transparent
        Me.cf200dylbl.Location = New System.Drawing.Point(224, 341)
        Me.cf200dylbl.Name = "cf200dylbl"
        Me.cf200dylbl.Size = New System.Drawing.Size(76, 17)
        Me.cf200dylbl.TabIndex = 30
        Me.cf200dylbl.Text = "205 day wt"
        '
        'cfcyclelbl
        '
        Me.cfcyclelbl.AutoSize = True
        Me.cfcyclelbl.BackColor = System.Drawing.Color.Transparent
        Me.cfcyclelbl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.cfcyclelbl.ForeColor = System.Drawing.Color.Gold
        Me.cfcyclelbl.Location = New System.Drawing.Point(690, 255)
        Me.cfcyclelbl.Name = "cfcyclelbl"
        Me.cfcyclelbl.Size = New System.Drawing.Size(44, 19)
        Me.cfcyclelbl.TabIndex = 28
        Me.cfcyclelbl.Text = "Cycle"
        '
        'cfsirelbl
        '
        Me.cfsirelbl.AutoSize = True
        Me.cfsirelbl.BackColor = System.Drawing.Color.Transparent
        Me.cfsirelbl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.cfsirelbl.Location = New System.Drawing.Point(569, 255)
        Me.cfsirelbl.Name = "cfsirelbl"
        Me.cfsirelbl.Size = New System.Drawing.Size(35, 19)
        Me.cfsirelbl.TabIndex = 27
        Me.cfsirelbl.Text = "Sire"
        '
        'cfpastlbl
        '
        Me.cfpastlbl.AutoSize = True
        Me.cfpastlbl.BackColor = System.Drawing.Color.Transparent
        Me.cfpastlbl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.cfpastlbl.Location = New System.Drawing.Point(434, 255)
        Me.cfpastlbl.Name = "cfpastlbl"
        Me.cfpastlbl.Size = New System.Drawing.Size(59, 19)
        Me.cfpastlbl.TabIndex = 26
        Me.cfpastlbl.Text = "Pasture"
        '
        'cftreatlbl
        '
        Me.cftreatlbl.AutoSize = True
        Me.cftreatlbl.BackColor = System.Drawing.Color.Transparent
        Me.cftreatlbl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.cftreatlbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.cftreatlbl.Location = New System.Drawing.Point(241, 255)
        Me.cftreatlbl.Name = "cftreatlbl"
        Me.cftreatlbl.Size = New System.Drawing.Size(82, 19)
        Me.cftreatlbl.TabIndex = 25
        Me.cftreatlbl.Text = "Treatments"
        '
        'cfhealthlbl
        '
        Me.cfhealthlbl.AutoSize = True
        Me.cfhealthlbl.BackColor = System.Drawing.Color.Transparent
        Me.cfhealthlbl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.cfhealthlbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.cfhealthlbl.Location = New System.Drawing.Point(63, 255)
        Me.cfhealthlbl.Name = "cfhealthlbl"
        Me.cfhealthlbl.Size = New System.Drawing.Size(51, 19)
        Me.cfhealthlbl.TabIndex = 24
        Me.cfhealthlbl.Text = "Health"
        '
        'cfclialbl
        '
        Me.cfclialbl.AutoSize = True
        Me.cfclialbl.BackColor = System.Drawing.Color.Transparent
        Me.cfclialbl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.cfclialbl.Location = New System.Drawing.Point(604, 171)
        Me.cfclialbl.Name = "cfclialbl"
        Me.cfclialbl.Size = New System.Drawing.Size(49, 19)
        Me.cfclialbl.TabIndex = 23
        Me.cfclialbl.Text = "RFID#"
        '
        'cfcondlbl
        '
        Me.cfcondlbl.AutoSize = True
        Me.cfcondlbl.BackColor = System.Drawing.Color.Transparent
        Me.cfcondlbl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.cfcondlbl.Location = New System.Drawing.Point(406, 172)
        Me.cfcondlbl.Name = "cfcondlbl"
        Me.cfcondlbl.Size = New System.Drawing.Size(69, 19)
        Me.cfcondlbl.TabIndex = 22
        Me.cfcondlbl.Text = "Condition"
        '
        'cfsiretxbx
        '
        Me.cfsiretxbx.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cfsiretxbx.ForeColor = System.Drawing.Color.Gold
        Me.cfsiretxbx.Location = New System.Drawing.Point(536, 275)
        Me.cfsiretxbx.MaxLength = 10
        Me.cfsiretxbx.Name = "cfsiretxbx"
        Me.cfsiretxbx.Size = New System.Drawing.Size(110, 23)
        Me.cfsiretxbx.TabIndex = 14
        Me.cfsiretxbx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CowpageToolTip.SetToolTip(Me.cfsiretxbx, " Sire is provided when" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Cows are Sent to Pasture" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    * Click for Sires *")
        '
        'cfpasttxbx
        '
        Me.cfpasttxbx.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cfpasttxbx.ForeColor = System.Drawing.Color.Gold
        Me.cfpasttxbx.Location = New System.Drawing.Point(421, 275)
        Me.cfpasttxbx.MaxLength = 10
        Me.cfpasttxbx.Name = "cfpasttxbx"
        Me.cfpasttxbx.Size = New System.Drawing.Size(94, 23)
        Me.cfpasttxbx.TabIndex = 13
        Me.cfpasttxbx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CowpageToolTip.SetToolTip(Me.cfpasttxbx, "Use Send to Pasture" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " to set pasture")
        '
        'cftreattxbx
        '
        Me.cftreattxbx.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cftreattxbx.ForeColor = System.Drawing.Color.Gold
        Me.cftreattxbx.Location = New System.Drawing.Point(178, 275)
        Me.cftreattxbx.MaxLength = 100
        Me.cftreattxbx.Multiline = True
        Me.cftreattxbx.Name = "cftreattxbx"
        Me.cftreattxbx.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.cftreattxbx.Size = New System.Drawing.Size(220, 50)
        Me.cftreattxbx.TabIndex = 12
        Me.CowpageToolTip.SetToolTip(Me.cftreattxbx, "Select treatment " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "then date applied.")
        '
        'cfhealthtxbx
        '
        Me.cfhealthtxbx.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cfhealthtxbx.ForeColor = System.Drawing.Color.Gold
        Me.cfhealthtxbx.Location = New System.Drawing.Point(16, 275)
        Me.cfhealthtxbx.MaxLength = 50
        Me.cfhealthtxbx.Multiline = True
        Me.cfhealthtxbx.Name = "cfhealthtxbx"
        Me.cfhealthtxbx.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.cfhealthtxbx.Size = New System.Drawing.Size(156, 50)
        Me.cfhealthtxbx.TabIndex = 11
        Me.cfhealthtxbx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cfcliatxbx
        '
        Me.cfcliatxbx.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cfcliatxbx.ForeColor = System.Drawing.Color.Gold
        Me.cfcliatxbx.Location = New System.Drawing.Point(533, 191)
        Me.cfcliatxbx.MaxLength = 15
        Me.cfcliatxbx.Name = "cfcliatxbx"
        Me.cfcliatxbx.Size = New System.Drawing.Size(185, 23)
        Me.cfcliatxbx.TabIndex = 10
        Me.cfcliatxbx.Text = "5678904522"
        Me.cfcliatxbx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CowpageToolTip.SetToolTip(Me.cfcliatxbx, "Enter 0 (zero) for deads, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "White indictes no tags in" & _
                " inventory " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Yellow indicates tag in inventory" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Red indicates tag not in inventory" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'cfcondtxbx
        '
        Me.cfcondtxbx.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cfcondtxbx.ForeColor = System.Drawing.Color.Gold
        Me.cfcondtxbx.Location = New System.Drawing.Point(372, 192)
        Me.cfcondtxbx.MaxLength = 12
        Me.cfcondtxbx.Name = "cfcondtxbx"
        Me.cfcondtxbx.Size = New System.Drawing.Size(143, 23)
        Me.cfcondtxbx.TabIndex = 9
        Me.cfcondtxbx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cfhorntxbx
        '
        Me.cfhorntxbx.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cfhorntxbx.ForeColor = System.Drawing.Color.Gold
        Me.cfhorntxbx.Location = New System.Drawing.Point(260, 192)
        Me.cfhorntxbx.MaxLength = 6
        Me.cfhorntxbx.Name = "cfhorntxbx"
        Me.cfhorntxbx.Size = New System.Drawing.Size(84, 23)
        Me.cfhorntxbx.TabIndex = 8
        Me.cfhorntxbx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CowpageToolTip.SetToolTip(Me.cfhorntxbx, "click Horns vs. Polled" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Double click for Horned")
        '
        'cfsizetxbx
        '
        Me.cfsizetxbx.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cfsizetxbx.ForeColor = System.Drawing.Color.Gold
        Me.cfsizetxbx.Location = New System.Drawing.Point(154, 192)
        Me.cfsizetxbx.MaxLength = 7
        Me.cfsizetxbx.Name = "cfsizetxbx"
        Me.cfsizetxbx.Size = New System.Drawing.Size(76, 23)
        Me.cfsizetxbx.TabIndex = 7
        Me.cfsizetxbx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cfezetxbx
        '
        Me.cfezetxbx.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cfezetxbx.ForeColor = System.Drawing.Color.Gold
        Me.cfezetxbx.Location = New System.Drawing.Point(16, 192)
        Me.cfezetxbx.MaxLength = 15
        Me.cfezetxbx.Name = "cfezetxbx"
        Me.cfezetxbx.Size = New System.Drawing.Size(109, 23)
        Me.cfezetxbx.TabIndex = 6
        Me.cfezetxbx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cfezelbl
        '
        Me.cfezelbl.AutoSize = True
        Me.cfezelbl.BackColor = System.Drawing.Color.Transparent
        Me.cfezelbl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.cfezelbl.ForeColor = System.Drawing.Color.Gold
        Me.cfezelbl.Location = New System.Drawing.Point(56, 172)
        Me.cfezelbl.Name = "cfezelbl"
        Me.cfezelbl.Size = New System.Drawing.Size(34, 19)
        Me.cfezelbl.TabIndex = 11
        Me.cfezelbl.Text = "Eze"
        '
        'cfsizelbl
        '
        Me.cfsizelbl.AutoSize = True
        Me.cfsizelbl.BackColor = System.Drawing.Color.Transparent
        Me.cfsizelbl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.cfsizelbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.cfsizelbl.Location = New System.Drawing.Point(174, 172)
        Me.cfsizelbl.Name = "cfsizelbl"
        Me.cfsizelbl.Size = New System.Drawing.Size(37, 19)
        Me.cfsizelbl.TabIndex = 10
        Me.cfsizelbl.Text = "Size"
        '
        'cfcolorlbl
        '
        Me.cfcolorlbl.AutoSize = True
        Me.cfcolorlbl.BackColor = System.Drawing.Color.Transparent
        Me.cfcolorlbl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.cfcolorlbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.cfcolorlbl.Location = New System.Drawing.Point(618, 84)
        Me.cfcolorlbl.Name = "cfcolorlbl"
        Me.cfcolorlbl.Size = New System.Drawing.Size(43, 19)
        Me.cfcolorlbl.TabIndex = 28
        Me.cfcolorlbl.Text = "Color"
        '
        'cfcolortxbx
        '
        Me.cfcolortxbx.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cfcolortxbx.ForeColor = System.Drawing.Color.Gold
        Me.cfcolortxbx.Location = New System.Drawing.Point(544, 104)
        Me.cfcolortxbx.MaxLength = 25
        Me.cfcolortxbx.Name = "cfcolortxbx"
        Me.cfcolortxbx.Size = New System.Drawing.Size(209, 23)
        Me.cfcolortxbx.TabIndex = 5
        Me.cfcolortxbx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CowpageToolTip.SetToolTip(Me.cfcolortxbx, "Select Body Color" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " then Face Color")
        '
        'cfdatetxbx
        '
        Me.cfdatetxbx.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cfdatetxbx.ForeColor = System.Drawing.Color.Gold
        Me.cfdatetxbx.Location = New System.Drawing.Point(355, 105)
        Me.cfdatetxbx.MaxLength = 12
        Me.cfdatetxbx.Name = "cfdatetxbx"
        Me.cfdatetxbx.Size = New System.Drawing.Size(116, 23)
        Me.cfdatetxbx.TabIndex = 4
        Me.cfdatetxbx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CowpageToolTip.SetToolTip(Me.cfdatetxbx, "Click for Calendar")
        '
        'cfsextxbx
        '
        Me.cfsextxbx.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cfsextxbx.ForeColor = System.Drawing.Color.Gold
        Me.cfsextxbx.Location = New System.Drawing.Point(274, 105)
        Me.cfsextxbx.MaxLength = 8
        Me.cfsextxbx.Name = "cfsextxbx"
        Me.cfsextxbx.Size = New System.Drawing.Size(68, 23)
        Me.cfsextxbx.TabIndex = 3
        Me.cfsextxbx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CowpageToolTip.SetToolTip(Me.cfsextxbx, "Click to change sex" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Doubleclick for Bull")
        '
        'cftagtxbx
        '
        Me.cftagtxbx.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cftagtxbx.ForeColor = System.Drawing.Color.Gold
        Me.cftagtxbx.Location = New System.Drawing.Point(114, 105)
        Me.cftagtxbx.MaxLength = 15
        Me.cftagtxbx.Name = "cftagtxbx"
        Me.cftagtxbx.Size = New System.Drawing.Size(150, 23)
        Me.cftagtxbx.TabIndex = 2
        Me.cftagtxbx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CowpageToolTip.SetToolTip(Me.cftagtxbx, "For dead calves enter" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "a single Zero. ")
        '
        'cfsexlbl
        '
        Me.cfsexlbl.AutoSize = True
        Me.cfsexlbl.BackColor = System.Drawing.Color.Transparent
        Me.cfsexlbl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.cfsexlbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.cfsexlbl.Location = New System.Drawing.Point(292, 85)
        Me.cfsexlbl.Name = "cfsexlbl"
        Me.cfsexlbl.Size = New System.Drawing.Size(33, 19)
        Me.cfsexlbl.TabIndex = 3
        Me.cfsexlbl.Text = "Sex"
        '
        'cftaglbl
        '
        Me.cftaglbl.AutoSize = True
        Me.cftaglbl.BackColor = System.Drawing.Color.Transparent
        Me.cftaglbl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.cftaglbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.cftaglbl.Location = New System.Drawing.Point(170, 85)
        Me.cftaglbl.Name = "cftaglbl"
        Me.cftaglbl.Size = New System.Drawing.Size(35, 19)
        Me.cftaglbl.TabIndex = 2
        Me.cftaglbl.Text = "Tag"
        '
        'cfyrlble
        '
        Me.cfyrlble.AutoSize = True
        Me.cfyrlble.BackColor = System.Drawing.Color.Transparent
        Me.cfyrlble.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.cfyrlble.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cfyrlble.ForeColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.cfyrlble.Location = New System.Drawing.Point(52, 85)
        Me.cfyrlble.Name = "cfyrlble"
        Me.cfyrlble.Size = New System.Drawing.Size(40, 19)
        Me.cfyrlble.TabIndex = 1
        Me.cfyrlble.Text = "Year"
        '
        'cfyrtxbx
        '
        Me.cfyrtxbx.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cfyrtxbx.ForeColor = System.Drawing.Color.Gold
        Me.cfyrtxbx.Location = New System.Drawing.Point(41, 105)
        Me.cfyrtxbx.MaxLength = 4
        Me.cfyrtxbx.Name = "cfyrtxbx"
        Me.cfyrtxbx.Size = New System.Drawing.Size(62, 23)
        Me.cfyrtxbx.TabIndex = 1
        Me.cfyrtxbx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CowpageToolTip.SetToolTip(Me.cfyrtxbx, "    Year can also be" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Set with Date calendar")
        '
        'cfcalflistlstbx
        '
        Me.cfcalflistlstbx.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cfcalflistlstbx.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cfcalflistlstbx.ForeColor = System.Drawing.Color.Gold
        Me.cfcalflistlstbx.FormattingEnabled = True
        Me.cfcalflistlstbx.HorizontalScrollbar = True
        Me.cfcalflistlstbx.IntegralHeight = False
        Me.cfcalflistlstbx.ItemHeight = 16
        Me.cfcalflistlstbx.Location = New System.Drawing.Point(968, 98)
        Me.cfcalflistlstbx.Name = "cfcalflistlstbx"
        Me.cfcalflistlstbx.Size = New System.Drawing.Size(327, 281)
        Me.cfcalflistlstbx.TabIndex = 39
        Me.cfcalflistlstbx.TabStop = False
        Me.CowpageToolTip.SetToolTip(Me.cfcalflistlstbx, "Click Line for" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Calf record")
        Me.cfcalflistlstbx.UseTabStops = False
        '
        'cfyrwttxbx
        '
        Me.cfyrwttxbx.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cfyrwttxbx.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cfyrwttxbx.ForeColor = System.Drawing.Color.Gold
        Me.cfyrwttxbx.Location = New System.Drawing.Point(128, 370)
        Me.cfyrwttxbx.MaxLength = 5
        Me.cfyrwttxbx.Name = "cfyrwttxbx"
        Me.cfyrwttxbx.Size = New System.Drawing.Size(55, 16)
        Me.cfyrwttxbx.TabIndex = 86
        Me.cfyrwttxbx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CowpageToolTip.SetToolTip(Me.cfyrwttxbx, "Use Enter Weights")
        '
        'cf365wttxbx
        '
        Me.cf365wttxbx.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cf365wttxbx.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cf365wttxbx.ForeColor = System.Drawing.Color.Gold
        Me.cf365wttxbx.Location = New System.Drawing.Point(302, 370)
        Me.cf365wttxbx.MaxLength = 5
        Me.cf365wttxbx.Name = "cf365wttxbx"
        Me.cf365wttxbx.Size = New System.Drawing.Size(55, 16)
        Me.cf365wttxbx.TabIndex = 85
        Me.cf365wttxbx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CowpageToolTip.SetToolTip(Me.cf365wttxbx, "Use Enter Weights")
        '
        'cfyrdgntxbx
        '
        Me.cfyrdgntxbx.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cfyrdgntxbx.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cfyrdgntxbx.ForeColor = System.Drawing.Color.Gold
        Me.cfyrdgntxbx.Location = New System.Drawing.Point(452, 371)
        Me.cfyrdgntxbx.MaxLength = 5
        Me.cfyrdgntxbx.Name = "cfyrdgntxbx"
        Me.cfyrdgntxbx.Size = New System.Drawing.Size(63, 16)
        Me.cfyrdgntxbx.TabIndex = 84
        Me.cfyrdgntxbx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CowpageToolTip.SetToolTip(Me.cfyrdgntxbx, "Use Enter Weights")
        '
        'cfweinlbl
        '
        Me.cfweinlbl.AutoSize = True
        Me.cfweinlbl.BackColor = System.Drawing.Color.Transparent
        Me.cfweinlbl.Location = New System.Drawing.Point(64, 341)
        Me.cfweinlbl.Name = "cfweinlbl"
        Me.cfweinlbl.Size = New System.Drawing.Size(58, 17)
        Me.cfweinlbl.TabIndex = 29
        Me.cfweinlbl.Text = "Weanwt"
        '
        'cfYrgwtlbl
        '
        Me.cfYrgwtlbl.AutoSize = True
        Me.cfYrgwtlbl.BackColor = System.Drawing.Color.Transparent
        Me.cfYrgwtlbl.Location = New System.Drawing.Point(64, 369)
        Me.cfYrgwtlbl.Name = "cfYrgwtlbl"
        Me.cfYrgwtlbl.Size = New System.Drawing.Size(57, 17)
        Me.cfYrgwtlbl.TabIndex = 87
        Me.cfYrgwtlbl.Text = "Yrlingwt"
        Me.CowpageToolTip.SetToolTip(Me.cfYrgwtlbl, "on day weighed")

    End Sub

End Class
