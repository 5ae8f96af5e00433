Partial Class Weights

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MenuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadCalvesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetYearWeightsFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveYearWeightsFileToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SendWeightsToHerdToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.YearlingWtsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadHerdCalvesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadYearingwtsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteYrlingwtFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HerdsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MinzToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Yeartx = New System.Windows.Forms.TextBox()
        Me.herdslbl = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.WeightEntrybx = New System.Windows.Forms.GroupBox()
        Me.Weightlbl = New System.Windows.Forms.Label()
        Me.wghtentrybox = New System.Windows.Forms.TextBox()
        Me.Addweightbtn = New System.Windows.Forms.Button()
        Me.Sortoptionbtn = New System.Windows.Forms.Button()
        Me.Foundlist = New System.Windows.Forms.ListBox()
        Me.Infotxtbx = New System.Windows.Forms.TextBox()
        Me.birthdtlbl = New System.Windows.Forms.Label()
        Me.Wdatelbl = New System.Windows.Forms.Label()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.Countlbl = New System.Windows.Forms.Label()
        Me.Heiferwtlbl = New System.Windows.Forms.Label()
        Me.hfavdglbl = New System.Windows.Forms.Label()
        Me.Steerswt = New System.Windows.Forms.Label()
        Me.Stravdglbl = New System.Windows.Forms.Label()
        Me.Nowtlbl = New System.Windows.Forms.Label()
        Me.Recalbtn = New System.Windows.Forms.Button()
        Me.Savedlbl = New System.Windows.Forms.Label()
        Me.Nofilelbl = New System.Windows.Forms.Label()
        Me.SortDatelst = New System.Windows.Forms.ListBox()
        Me.fileyearslbl = New System.Windows.Forms.Label()
        Me.fileyearslst = New System.Windows.Forms.ListBox()
        Me.herdslst = New System.Windows.Forms.ListBox()
        Me.Yrlngfileslbl = New System.Windows.Forms.Label()
        Me.Yrlfrmweanlist = New System.Windows.Forms.ListBox()
        Me.Yrlgnfileslst = New System.Windows.Forms.ListBox()
        Me.yrlnghelptxbx = New System.Windows.Forms.Label()
        Me.Helptxt = New System.Windows.Forms.TextBox()
        Me.WeightsToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.WeightEntrybx.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuToolStripMenuItem, Me.LoadCalvesToolStripMenuItem, Me.GetYearWeightsFileToolStripMenuItem, Me.SaveYearWeightsFileToolStripMenuItem1, Me.SendWeightsToHerdToolStripMenuItem1, Me.YearlingWtsToolStripMenuItem, Me.HerdsToolStripMenuItem, Me.HelpToolStripMenuItem, Me.MinzToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(771, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MenuToolStripMenuItem
        '
        Me.MenuToolStripMenuItem.Name = "MenuToolStripMenuItem"
        Me.MenuToolStripMenuItem.Text = "Menu"
        Me.MenuToolStripMenuItem.ToolTipText = "Back to the main page"
        '
        'LoadCalvesToolStripMenuItem
        '
        Me.LoadCalvesToolStripMenuItem.Name = "LoadCalvesToolStripMenuItem"
        Me.LoadCalvesToolStripMenuItem.Text = "Load Calves"
        '
        'GetYearWeightsFileToolStripMenuItem
        '
        Me.GetYearWeightsFileToolStripMenuItem.Name = "GetYearWeightsFileToolStripMenuItem"
        Me.GetYearWeightsFileToolStripMenuItem.Text = "Get Year Weights File"
        '
        'SaveYearWeightsFileToolStripMenuItem1
        '
        Me.SaveYearWeightsFileToolStripMenuItem1.Name = "SaveYearWeightsFileToolStripMenuItem1"
        Me.SaveYearWeightsFileToolStripMenuItem1.Text = "Save Year Weights File"
        '
        'SendWeightsToHerdToolStripMenuItem1
        '
        Me.SendWeightsToHerdToolStripMenuItem1.Name = "SendWeightsToHerdToolStripMenuItem1"
        Me.SendWeightsToHerdToolStripMenuItem1.Text = "Send Weights To Herd"
        '
        'YearlingWtsToolStripMenuItem
        '
        Me.YearlingWtsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoadHerdCalvesToolStripMenuItem, Me.LoadYearingwtsToolStripMenuItem, Me.DeleteYrlingwtFileToolStripMenuItem})
        Me.YearlingWtsToolStripMenuItem.Name = "YearlingWtsToolStripMenuItem"
        Me.YearlingWtsToolStripMenuItem.Text = "Yearling Wts"
        '
        'LoadHerdCalvesToolStripMenuItem
        '
        Me.LoadHerdCalvesToolStripMenuItem.Name = "LoadHerdCalvesToolStripMenuItem"
        Me.LoadHerdCalvesToolStripMenuItem.Text = "Load Herd Calves"
        '
        'LoadYearingwtsToolStripMenuItem
        '
        Me.LoadYearingwtsToolStripMenuItem.Name = "LoadYearingwtsToolStripMenuItem"
        Me.LoadYearingwtsToolStripMenuItem.Text = "Load Yearling wts"
        '
        'DeleteYrlingwtFileToolStripMenuItem
        '
        Me.DeleteYrlingwtFileToolStripMenuItem.Name = "DeleteYrlingwtFileToolStripMenuItem"
        Me.DeleteYrlingwtFileToolStripMenuItem.Text = "Delete Yrling wt File"
        '
        'HerdsToolStripMenuItem
        '
        Me.HerdsToolStripMenuItem.Name = "HerdsToolStripMenuItem"
        Me.HerdsToolStripMenuItem.Text = "Herds"
        Me.HerdsToolStripMenuItem.Visible = False
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'MinzToolStripMenuItem
        '
        Me.MinzToolStripMenuItem.Name = "MinzToolStripMenuItem"
        Me.MinzToolStripMenuItem.Text = "Minimize"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(95, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Year calves born"
        '
        'Yeartx
        '
        Me.Yeartx.Location = New System.Drawing.Point(113, 31)
        Me.Yeartx.Name = "Yeartx"
        Me.Yeartx.Size = New System.Drawing.Size(60, 20)
        Me.Yeartx.TabIndex = 2
        '
        'herdslbl
        '
        Me.herdslbl.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Herdone", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.herdslbl.Location = New System.Drawing.Point(190, 34)
        Me.herdslbl.Name = "herdslbl"
        Me.herdslbl.Size = New System.Drawing.Size(100, 13)
        Me.herdslbl.TabIndex = 3
        Me.herdslbl.Text = My.MySettings.Default.Herdone
        Me.herdslbl.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(300, 31)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(212, 18)
        Me.ProgressBar1.TabIndex = 4
        Me.ProgressBar1.Visible = False
        '
        'WeightEntrybx
        '
        Me.WeightEntrybx.Controls.Add(Me.Weightlbl)
        Me.WeightEntrybx.Controls.Add(Me.wghtentrybox)
        Me.WeightEntrybx.Controls.Add(Me.Addweightbtn)
        Me.WeightEntrybx.Controls.Add(Me.Sortoptionbtn)
        Me.WeightEntrybx.Controls.Add(Me.Foundlist)
        Me.WeightEntrybx.Controls.Add(Me.Infotxtbx)
        Me.WeightEntrybx.Controls.Add(Me.birthdtlbl)
        Me.WeightEntrybx.Location = New System.Drawing.Point(12, 58)
        Me.WeightEntrybx.Name = "WeightEntrybx"
        Me.WeightEntrybx.Size = New System.Drawing.Size(500, 450)
        Me.WeightEntrybx.TabIndex = 5
        Me.WeightEntrybx.TabStop = False
        Me.WeightEntrybx.Text = "Weight Entry"
        Me.WeightEntrybx.Visible = False
        '
        'Weightlbl
        '
        Me.Weightlbl.AutoSize = True
        Me.Weightlbl.Location = New System.Drawing.Point(8, 22)
        Me.Weightlbl.Name = "Weightlbl"
        Me.Weightlbl.Size = New System.Drawing.Size(41, 13)
        Me.Weightlbl.TabIndex = 0
        Me.Weightlbl.Text = "Weight"
        '
        'wghtentrybox
        '
        Me.wghtentrybox.Location = New System.Drawing.Point(55, 19)
        Me.wghtentrybox.Name = "wghtentrybox"
        Me.wghtentrybox.Size = New System.Drawing.Size(70, 20)
        Me.wghtentrybox.TabIndex = 1
        '
        'Addweightbtn
        '
        Me.Addweightbtn.Location = New System.Drawing.Point(131, 17)
        Me.Addweightbtn.Name = "Addweightbtn"
        Me.Addweightbtn.Size = New System.Drawing.Size(85, 23)
        Me.Addweightbtn.TabIndex = 2
        Me.Addweightbtn.Text = "Add Weight"
        Me.Addweightbtn.UseVisualStyleBackColor = True
        '
        'Sortoptionbtn
        '
        Me.Sortoptionbtn.Location = New System.Drawing.Point(222, 17)
        Me.Sortoptionbtn.Name = "Sortoptionbtn"
        Me.Sortoptionbtn.Size = New System.Drawing.Size(90, 23)
        Me.Sortoptionbtn.TabIndex = 3
        Me.Sortoptionbtn.Text = "Sort by Tag"
        Me.Sortoptionbtn.UseVisualStyleBackColor = True
        '
        'Foundlist
        '
        Me.Foundlist.FormattingEnabled = True
        Me.Foundlist.Location = New System.Drawing.Point(8, 102)
        Me.Foundlist.Name = "Foundlist"
        Me.Foundlist.Size = New System.Drawing.Size(200, 342)
        Me.Foundlist.TabIndex = 4
        '
        'Infotxtbx
        '
        Me.Infotxtbx.Location = New System.Drawing.Point(8, 46)
        Me.Infotxtbx.Multiline = True
        Me.Infotxtbx.Name = "Infotxtbx"
        Me.Infotxtbx.ReadOnly = True
        Me.Infotxtbx.Size = New System.Drawing.Size(400, 50)
        Me.Infotxtbx.TabIndex = 5
        '
        'birthdtlbl
        '
        Me.birthdtlbl.AutoSize = True
        Me.birthdtlbl.Location = New System.Drawing.Point(418, 46)
        Me.birthdtlbl.Name = "birthdtlbl"
        Me.birthdtlbl.Size = New System.Drawing.Size(84, 13)
        Me.birthdtlbl.TabIndex = 6
        Me.birthdtlbl.Text = "Birth date"
        '
        'Wdatelbl
        '
        Me.Wdatelbl.AutoSize = True
        Me.Wdatelbl.Location = New System.Drawing.Point(542, 62)
        Me.Wdatelbl.Name = "Wdatelbl"
        Me.Wdatelbl.Size = New System.Drawing.Size(114, 13)
        Me.Wdatelbl.TabIndex = 6
        Me.Wdatelbl.Text = "Select Weighing date"
        Me.WeightsToolTip1.SetToolTip(Me.Wdatelbl, "Click to take the calendar's date as the weighing date")
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(542, 80)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.ShowCheckBox = True
        Me.DateTimePicker1.Size = New System.Drawing.Size(150, 20)
        Me.DateTimePicker1.TabIndex = 7
        Me.WeightsToolTip1.SetToolTip(Me.DateTimePicker1, "Tick the box, then pick the date the calves were weighed")
        '
        'Countlbl
        '
        Me.Countlbl.AutoSize = True
        Me.Countlbl.Location = New System.Drawing.Point(532, 112)
        Me.Countlbl.Name = "Countlbl"
        Me.Countlbl.Size = New System.Drawing.Size(28, 13)
        Me.Countlbl.TabIndex = 8
        Me.Countlbl.Text = "0 hd"
        '
        'Heiferwtlbl
        '
        Me.Heiferwtlbl.AutoSize = True
        Me.Heiferwtlbl.Location = New System.Drawing.Point(532, 140)
        Me.Heiferwtlbl.Name = "Heiferwtlbl"
        Me.Heiferwtlbl.Size = New System.Drawing.Size(75, 13)
        Me.Heiferwtlbl.TabIndex = 9
        Me.Heiferwtlbl.Text = "Heifers Avwt"
        '
        'hfavdglbl
        '
        Me.hfavdglbl.AutoSize = True
        Me.hfavdglbl.Location = New System.Drawing.Point(532, 162)
        Me.hfavdglbl.Name = "hfavdglbl"
        Me.hfavdglbl.Size = New System.Drawing.Size(75, 13)
        Me.hfavdglbl.TabIndex = 10
        Me.hfavdglbl.Text = "Heifers AvDg"
        '
        'Steerswt
        '
        Me.Steerswt.AutoSize = True
        Me.Steerswt.Location = New System.Drawing.Point(532, 184)
        Me.Steerswt.Name = "Steerswt"
        Me.Steerswt.Size = New System.Drawing.Size(72, 13)
        Me.Steerswt.TabIndex = 11
        Me.Steerswt.Text = "Steers Avwt"
        '
        'Stravdglbl
        '
        Me.Stravdglbl.AutoSize = True
        Me.Stravdglbl.Location = New System.Drawing.Point(532, 206)
        Me.Stravdglbl.Name = "Stravdglbl"
        Me.Stravdglbl.Size = New System.Drawing.Size(72, 13)
        Me.Stravdglbl.TabIndex = 12
        Me.Stravdglbl.Text = "Steers AvDg"
        '
        'Nowtlbl
        '
        Me.Nowtlbl.AutoSize = True
        Me.Nowtlbl.Location = New System.Drawing.Point(532, 228)
        Me.Nowtlbl.Name = "Nowtlbl"
        Me.Nowtlbl.Size = New System.Drawing.Size(80, 13)
        Me.Nowtlbl.TabIndex = 13
        Me.Nowtlbl.Text = "have no weight"
        '
        'Recalbtn
        '
        Me.Recalbtn.Location = New System.Drawing.Point(532, 262)
        Me.Recalbtn.Name = "Recalbtn"
        Me.Recalbtn.Size = New System.Drawing.Size(100, 23)
        Me.Recalbtn.TabIndex = 14
        Me.Recalbtn.Text = "Recalculate"
        Me.Recalbtn.UseVisualStyleBackColor = True
        '
        'Savedlbl
        '
        Me.Savedlbl.AutoSize = True
        Me.Savedlbl.Location = New System.Drawing.Point(532, 296)
        Me.Savedlbl.Name = "Savedlbl"
        Me.Savedlbl.Size = New System.Drawing.Size(38, 13)
        Me.Savedlbl.TabIndex = 15
        Me.Savedlbl.Text = "Saved"
        Me.Savedlbl.Visible = False
        '
        'Nofilelbl
        '
        Me.Nofilelbl.AutoSize = True
        Me.Nofilelbl.Location = New System.Drawing.Point(532, 318)
        Me.Nofilelbl.Name = "Nofilelbl"
        Me.Nofilelbl.Size = New System.Drawing.Size(0, 13)
        Me.Nofilelbl.TabIndex = 16
        '
        'SortDatelst
        '
        Me.SortDatelst.FormattingEnabled = True
        Me.SortDatelst.Location = New System.Drawing.Point(532, 440)
        Me.SortDatelst.Name = "SortDatelst"
        Me.SortDatelst.Size = New System.Drawing.Size(120, 43)
        Me.SortDatelst.TabIndex = 17
        Me.SortDatelst.Visible = False
        '
        'fileyearslbl
        '
        Me.fileyearslbl.AutoSize = True
        Me.fileyearslbl.Location = New System.Drawing.Point(190, 52)
        Me.fileyearslbl.Name = "fileyearslbl"
        Me.fileyearslbl.Size = New System.Drawing.Size(69, 13)
        Me.fileyearslbl.TabIndex = 18
        Me.fileyearslbl.Text = "Years on File"
        Me.fileyearslbl.Visible = False
        Me.WeightsToolTip1.SetToolTip(Me.fileyearslbl, "Right click, then pick a year, to delete that year's file")
        '
        'fileyearslst
        '
        Me.fileyearslst.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.fileyearslst.FormattingEnabled = True
        Me.fileyearslst.Location = New System.Drawing.Point(190, 68)
        Me.fileyearslst.Name = "fileyearslst"
        Me.fileyearslst.Size = New System.Drawing.Size(80, 95)
        Me.fileyearslst.TabIndex = 19
        Me.fileyearslst.Visible = False
        '
        'herdslst
        '
        Me.herdslst.FormattingEnabled = True
        Me.herdslst.Location = New System.Drawing.Point(190, 52)
        Me.herdslst.Name = "herdslst"
        Me.herdslst.Size = New System.Drawing.Size(120, 56)
        Me.herdslst.TabIndex = 20
        Me.herdslst.Visible = False
        '
        'Yrlngfileslbl
        '
        Me.Yrlngfileslbl.AutoSize = True
        Me.Yrlngfileslbl.Location = New System.Drawing.Point(357, 52)
        Me.Yrlngfileslbl.Name = "Yrlngfileslbl"
        Me.Yrlngfileslbl.Size = New System.Drawing.Size(73, 13)
        Me.Yrlngfileslbl.TabIndex = 21
        Me.Yrlngfileslbl.Text = "Files on record"
        Me.Yrlngfileslbl.Visible = False
        '
        'Yrlfrmweanlist
        '
        Me.Yrlfrmweanlist.FormattingEnabled = True
        Me.Yrlfrmweanlist.Location = New System.Drawing.Point(357, 68)
        Me.Yrlfrmweanlist.Name = "Yrlfrmweanlist"
        Me.Yrlfrmweanlist.Size = New System.Drawing.Size(150, 95)
        Me.Yrlfrmweanlist.TabIndex = 22
        Me.Yrlfrmweanlist.Visible = False
        '
        'Yrlgnfileslst
        '
        Me.Yrlgnfileslst.FormattingEnabled = True
        Me.Yrlgnfileslst.Location = New System.Drawing.Point(357, 68)
        Me.Yrlgnfileslst.Name = "Yrlgnfileslst"
        Me.Yrlgnfileslst.Size = New System.Drawing.Size(150, 95)
        Me.Yrlgnfileslst.TabIndex = 23
        Me.Yrlgnfileslst.Visible = False
        '
        'yrlnghelptxbx
        '
        Me.yrlnghelptxbx.BackColor = System.Drawing.Color.LightYellow
        Me.yrlnghelptxbx.Location = New System.Drawing.Point(357, 26)
        Me.yrlnghelptxbx.Name = "yrlnghelptxbx"
        Me.yrlnghelptxbx.Size = New System.Drawing.Size(300, 42)
        Me.yrlnghelptxbx.TabIndex = 24
        Me.yrlnghelptxbx.Text = "Load Herd Calves starts yearling weights from a year's weaning file; Load Yearling wts opens a saved yearling file."
        Me.yrlnghelptxbx.Visible = False
        '
        'Helptxt
        '
        Me.Helptxt.Location = New System.Drawing.Point(36, 24)
        Me.Helptxt.Multiline = True
        Me.Helptxt.Name = "Helptxt"
        Me.Helptxt.ReadOnly = True
        Me.Helptxt.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Helptxt.Size = New System.Drawing.Size(650, 475)
        Me.Helptxt.TabIndex = 25
        Me.Helptxt.Text = "Enter the year the calves were born and click Load Calves, or Get Year Weights File to open a saved year." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Tick the calendar and pick the date the calves were weighed, select a calf, type its weight and click Add Weight." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Recalculate puts the picked date on every weighed calf. Save Year Weights File keeps the list; Send Weights To Herd writes the weights to the calves' records." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Double click a calf to clear its weight. Double click this text to close it."
        Me.Helptxt.Visible = False
        '
        'WeightsToolTip1
        '
        Me.WeightsToolTip1.SetToolTip(Me.Foundlist, "Double click to clear the calf's weight")
        '
        'Timer1
        '
        Me.Timer1.Interval = 200
        '
        'Weights
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(755, 516)
        Me.Controls.Add(Me.Helptxt)
        Me.Controls.Add(Me.yrlnghelptxbx)
        Me.Controls.Add(Me.Yrlgnfileslst)
        Me.Controls.Add(Me.Yrlfrmweanlist)
        Me.Controls.Add(Me.Yrlngfileslbl)
        Me.Controls.Add(Me.herdslst)
        Me.Controls.Add(Me.fileyearslst)
        Me.Controls.Add(Me.fileyearslbl)
        Me.Controls.Add(Me.SortDatelst)
        Me.Controls.Add(Me.Nofilelbl)
        Me.Controls.Add(Me.Savedlbl)
        Me.Controls.Add(Me.Recalbtn)
        Me.Controls.Add(Me.Nowtlbl)
        Me.Controls.Add(Me.Stravdglbl)
        Me.Controls.Add(Me.Steerswt)
        Me.Controls.Add(Me.hfavdglbl)
        Me.Controls.Add(Me.Heiferwtlbl)
        Me.Controls.Add(Me.Countlbl)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.Wdatelbl)
        Me.Controls.Add(Me.WeightEntrybx)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.herdslbl)
        Me.Controls.Add(Me.Yeartx)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Weights"
        Me.Text = "Enter Weights"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.WeightEntrybx.ResumeLayout(False)
        Me.WeightEntrybx.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
