Partial Class Search
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Search))
        Me.SerchCfbtn = New System.Windows.Forms.Button
        Me.Headcountlbl = New System.Windows.Forms.Label
        Me.Cfitemslst = New System.Windows.Forms.ListBox
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.SearchProgressBar = New System.Windows.Forms.ProgressBar
        Me.Searchtxbx = New System.Windows.Forms.TextBox
        Me.Searchitemlst = New System.Windows.Forms.ListBox
        Me.Cwitemslst = New System.Windows.Forms.ListBox
        Me.SerchCwbtn = New System.Windows.Forms.Button
        Me.Findbtn = New System.Windows.Forms.Button
        Me.VeiwPrintbtn = New System.Windows.Forms.Button
        Me.Itemslst = New System.Windows.Forms.ListBox
        Me.Foundlist = New System.Windows.Forms.ListBox
        Me.foundshowtxbx = New System.Windows.Forms.TextBox
        Me.Entbtn = New System.Windows.Forms.Button
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.prntcpbtn = New System.Windows.Forms.Button
        Me.CalvePhotolst = New System.Windows.Forms.ListBox
        Me.resortbtn = New System.Windows.Forms.Button
        Me.minimizbtn = New System.Windows.Forms.Button
        Me.Back1btn = New System.Windows.Forms.Button
        Me.PrintPreveiwbtn = New System.Windows.Forms.Button
        Me.Selectitemsbtn = New System.Windows.Forms.Button
        Me.Veiwfoundtxbx = New System.Windows.Forms.TextBox
        Me.gobackbtn = New System.Windows.Forms.Button
        Me.Assemblebtn = New System.Windows.Forms.Button
        Me.Pagesetupbtn = New System.Windows.Forms.Button
        Me.Printbtn = New System.Windows.Forms.Button
        Me.Abrevbtn = New System.Windows.Forms.Button
        Me.fontbtn = New System.Windows.Forms.Button
        Me.minibtn = New System.Windows.Forms.Button
        Me.Createcsvfilebtn = New System.Windows.Forms.Button
        Me.linespcbtn = New System.Windows.Forms.Button
        Me.margncounter = New System.Windows.Forms.NumericUpDown
        Me.yrcfbrntxbx = New System.Windows.Forms.TextBox
        Me.excldeads = New System.Windows.Forms.Label
        Me.marginlbl = New System.Windows.Forms.Label
        Me.CompoundSrchbtn = New System.Windows.Forms.Button
        Me.photolistlbl = New System.Windows.Forms.Label
        Me.Groupentrybtn = New System.Windows.Forms.Button
        Me.closebtn = New System.Windows.Forms.Button
        Me.Allexceptlbl = New System.Windows.Forms.Label
        Me.helpbtn = New System.Windows.Forms.Label
        Me.tocalvebtn = New System.Windows.Forms.Button
        Me.hvcalvdbtn = New System.Windows.Forms.Button
        Me.nophtobtn = New System.Windows.Forms.Button
        Me.Hvphotobtn = New System.Windows.Forms.Button
        Me.CalvPhotcountlbl = New System.Windows.Forms.Label
        Me.Agecountlbl = New System.Windows.Forms.Label
        Me.CFresortlst = New System.Windows.Forms.ListBox
        Me.CWresortlst = New System.Windows.Forms.ListBox
        Me.Herdsbtn = New System.Windows.Forms.Button
        Me.Herdslst = New System.Windows.Forms.ListBox
        Me.Herdslbl = New System.Windows.Forms.Label
        Me.FontDialog1 = New System.Windows.Forms.FontDialog
        Me.Searchhlplbl = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.csvlst = New System.Windows.Forms.ListBox
        Me.Toprintlst = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cwprintlbl = New System.Windows.Forms.Label
        Me.cfprintlbl = New System.Windows.Forms.Label
        Me.cwprintlst = New System.Windows.Forms.CheckedListBox
        Me.cfprintlst = New System.Windows.Forms.CheckedListBox
        Me.VeiwPrintGrbx = New System.Windows.Forms.GroupBox
        Me.printtotalsgbx = New System.Windows.Forms.Panel
        Me.prnlbl10 = New System.Windows.Forms.Label
        Me.prnlbl9 = New System.Windows.Forms.Label
        Me.prnlbl8 = New System.Windows.Forms.Label
        Me.prnlbl7 = New System.Windows.Forms.Label
        Me.prnlbl6 = New System.Windows.Forms.Label
        Me.prnlbl5 = New System.Windows.Forms.Label
        Me.prnlbl4 = New System.Windows.Forms.Label
        Me.prnlbl3 = New System.Windows.Forms.Label
        Me.prnlbl2 = New System.Windows.Forms.Label
        Me.prnlbl1 = New System.Windows.Forms.Label
        CType(Me.margncounter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.VeiwPrintGrbx.SuspendLayout()
        Me.printtotalsgbx.SuspendLayout()
        Me.SuspendLayout()
        '
        'SerchCfbtn
        '
        Me.SerchCfbtn.AutoSize = True
        Me.SerchCfbtn.BackColor = System.Drawing.Color.DarkGreen
        Me.SerchCfbtn.FlatAppearance.BorderColor = System.Drawing.Color.MidnightBlue
        Me.SerchCfbtn.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.SerchCfbtn.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ButtonShadow
        Me.SerchCfbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SerchCfbtn.ForeColor = System.Drawing.Color.Gold
        Me.SerchCfbtn.Location = New System.Drawing.Point(38, 79)
        Me.SerchCfbtn.Name = "SerchCfbtn"
        Me.SerchCfbtn.Size = New System.Drawing.Size(108, 27)
        Me.SerchCfbtn.TabIndex = 0
        Me.SerchCfbtn.Text = "Search Calves"
        Me.ToolTip1.SetToolTip(Me.SerchCfbtn, "Find Calves in your records")
        Me.SerchCfbtn.UseVisualStyleBackColor = False
        Me.SerchCfbtn.Visible = False
        '
        'Headcountlbl
        '
        Me.Headcountlbl.AutoSize = True
        Me.Headcountlbl.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Headcountlbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Headcountlbl.ForeColor = System.Drawing.Color.Gold
        Me.Headcountlbl.Location = New System.Drawing.Point(606, 500)
        Me.Headcountlbl.Name = "Headcountlbl"
        Me.Headcountlbl.Size = New System.Drawing.Size(0, 15)
        Me.Headcountlbl.TabIndex = 1
        '
        'Cfitemslst
        '
        Me.Cfitemslst.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Cfitemslst.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cfitemslst.ForeColor = System.Drawing.Color.Gold
        Me.Cfitemslst.FormattingEnabled = True
        Me.Cfitemslst.ItemHeight = 16
        Me.Cfitemslst.Items.AddRange(New Object() {"Year Born", "Calf Name", "Sex", "Day Born", "Color", "Eze", "Size", "Horns", "Condition", "CLIA", "Health", "Treatments", "Pasture", "Sire", "Cycle", "Weanweight", "205Dayweight", "AVDG", "Notes", "Yrling wt", "Yrling AVDG", "365 day wt", "Day/Night", "Tattoo"})
        Me.Cfitemslst.Location = New System.Drawing.Point(30, 115)
        Me.Cfitemslst.Name = "Cfitemslst"
        Me.Cfitemslst.Size = New System.Drawing.Size(120, 388)
        Me.Cfitemslst.TabIndex = 2
        Me.Cfitemslst.Visible = False
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CalendarForeColor = System.Drawing.Color.MidnightBlue
        Me.DateTimePicker1.CalendarMonthBackground = System.Drawing.SystemColors.GradientInactiveCaption
        Me.DateTimePicker1.CalendarTitleForeColor = System.Drawing.Color.MidnightBlue
        Me.DateTimePicker1.CustomFormat = "MMM,dd,yyyy"
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(169, 39)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(143, 21)
        Me.DateTimePicker1.TabIndex = 3
        Me.DateTimePicker1.Visible = False
        '
        'SearchProgressBar
        '
        Me.SearchProgressBar.BackColor = System.Drawing.SystemColors.Control
        Me.SearchProgressBar.ForeColor = System.Drawing.Color.SeaGreen
        Me.SearchProgressBar.Location = New System.Drawing.Point(2, 25)
        Me.SearchProgressBar.Maximum = 1210
        Me.SearchProgressBar.Name = "SearchProgressBar"
        Me.SearchProgressBar.Size = New System.Drawing.Size(220, 14)
        Me.SearchProgressBar.TabIndex = 4
        Me.SearchProgressBar.Visible = False
        '
        'Searchtxbx
        '
        Me.Searchtxbx.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Searchtxbx.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Searchtxbx.ForeColor = System.Drawing.Color.Gold
        Me.Searchtxbx.Location = New System.Drawing.Point(228, 85)
        Me.Searchtxbx.Name = "Searchtxbx"
        Me.Searchtxbx.Size = New System.Drawing.Size(311, 23)
        Me.Searchtxbx.TabIndex = 5
        Me.Searchtxbx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Searchtxbx.Visible = False
        '
        'Searchitemlst
        '
        Me.Searchitemlst.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Searchitemlst.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Searchitemlst.ForeColor = System.Drawing.Color.Gold
        Me.Searchitemlst.FormattingEnabled = True
        Me.Searchitemlst.ItemHeight = 16
        Me.Searchitemlst.Location = New System.Drawing.Point(238, 115)
        Me.Searchitemlst.Name = "Searchitemlst"
        Me.Searchitemlst.Size = New System.Drawing.Size(261, 292)
        Me.Searchitemlst.TabIndex = 6
        Me.Searchitemlst.Visible = False
        '
        'Cwitemslst
        '
        Me.Cwitemslst.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Cwitemslst.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cwitemslst.ForeColor = System.Drawing.Color.Gold
        Me.Cwitemslst.FormattingEnabled = True
        Me.Cwitemslst.ItemHeight = 16
        Me.Cwitemslst.Items.AddRange(New Object() {"Active", "Cowname", "Year", "Day Born", "Color", "Eze", "Size", "Horns", "Condition", "CLIA", "Health", "Treatments", "Pasture", "Sire", "Weanweight", "Mothering", "AVDG of calves", "Dam", "Disposition", "Bag", "Feet", "Metal tag", "Notes", "Mature wt", "Ranking", "Tattoo"})
        Me.Cwitemslst.Location = New System.Drawing.Point(587, 115)
        Me.Cwitemslst.Name = "Cwitemslst"
        Me.Cwitemslst.Size = New System.Drawing.Size(126, 388)
        Me.Cwitemslst.TabIndex = 7
        Me.Cwitemslst.Visible = False
        '
        'SerchCwbtn
        '
        Me.SerchCwbtn.AutoSize = True
        Me.SerchCwbtn.BackColor = System.Drawing.Color.DarkGreen
        Me.SerchCwbtn.FlatAppearance.BorderColor = System.Drawing.Color.MidnightBlue
        Me.SerchCwbtn.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.SerchCwbtn.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ButtonShadow
        Me.SerchCwbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SerchCwbtn.ForeColor = System.Drawing.Color.Gold
        Me.SerchCwbtn.Location = New System.Drawing.Point(595, 79)
        Me.SerchCwbtn.Name = "SerchCwbtn"
        Me.SerchCwbtn.Size = New System.Drawing.Size(100, 27)
        Me.SerchCwbtn.TabIndex = 8
        Me.SerchCwbtn.Text = "Search Cows"
        Me.ToolTip1.SetToolTip(Me.SerchCwbtn, "Search for Cows " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in your records")
        Me.SerchCwbtn.UseVisualStyleBackColor = False
        Me.SerchCwbtn.Visible = False
        '
        'Findbtn
        '
        Me.Findbtn.BackColor = System.Drawing.Color.DarkGreen
        Me.Findbtn.FlatAppearance.BorderColor = System.Drawing.Color.MidnightBlue
        Me.Findbtn.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Findbtn.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Findbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Findbtn.ForeColor = System.Drawing.Color.Gold
        Me.Findbtn.Location = New System.Drawing.Point(309, 35)
        Me.Findbtn.Name = "Findbtn"
        Me.Findbtn.Size = New System.Drawing.Size(135, 45)
        Me.Findbtn.TabIndex = 9
        Me.Findbtn.Text = "Find"
        Me.ToolTip1.SetToolTip(Me.Findbtn, "Find Cattle that match" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "your search criteria.")
        Me.Findbtn.UseVisualStyleBackColor = False
        Me.Findbtn.Visible = False
        '
        'VeiwPrintbtn
        '
        Me.VeiwPrintbtn.BackColor = System.Drawing.Color.DarkGreen
        Me.VeiwPrintbtn.FlatAppearance.BorderColor = System.Drawing.Color.MidnightBlue
        Me.VeiwPrintbtn.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.VeiwPrintbtn.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ButtonShadow
        Me.VeiwPrintbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VeiwPrintbtn.ForeColor = System.Drawing.Color.Gold
        Me.VeiwPrintbtn.Location = New System.Drawing.Point(456, 34)
        Me.VeiwPrintbtn.Name = "VeiwPrintbtn"
        Me.VeiwPrintbtn.Size = New System.Drawing.Size(126, 45)
        Me.VeiwPrintbtn.TabIndex = 10
        Me.VeiwPrintbtn.Text = "View and Print"
        Me.ToolTip1.SetToolTip(Me.VeiwPrintbtn, "Brings up a panel with options" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of what and how to view and print" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the cattle" & _
                "  you have found.")
        Me.VeiwPrintbtn.UseVisualStyleBackColor = False
        Me.VeiwPrintbtn.Visible = False
        '
        'Itemslst
        '
        Me.Itemslst.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Itemslst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Itemslst.ForeColor = System.Drawing.Color.Gold
        Me.Itemslst.FormattingEnabled = True
        Me.Itemslst.ItemHeight = 15
        Me.Itemslst.Location = New System.Drawing.Point(499, 115)
        Me.Itemslst.Name = "Itemslst"
        Me.Itemslst.Size = New System.Drawing.Size(90, 259)
        Me.Itemslst.TabIndex = 11
        Me.Itemslst.Visible = False
        '
        'Foundlist
        '
        Me.Foundlist.BackColor = System.Drawing.Color.LightYellow
        Me.Foundlist.ColumnWidth = 200
        Me.Foundlist.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Foundlist.ForeColor = System.Drawing.Color.Maroon
        Me.Foundlist.FormattingEnabled = True
        Me.Foundlist.HorizontalScrollbar = True
        Me.Foundlist.Location = New System.Drawing.Point(228, 115)
        Me.Foundlist.MultiColumn = True
        Me.Foundlist.Name = "Foundlist"
        Me.Foundlist.ScrollAlwaysVisible = True
        Me.Foundlist.Size = New System.Drawing.Size(361, 381)
        Me.Foundlist.TabIndex = 12
        Me.Foundlist.UseTabStops = False
        Me.Foundlist.Visible = False
        '
        'foundshowtxbx
        '
        Me.foundshowtxbx.BackColor = System.Drawing.Color.LightYellow
        Me.foundshowtxbx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.foundshowtxbx.ForeColor = System.Drawing.Color.Maroon
        Me.foundshowtxbx.Location = New System.Drawing.Point(228, 22)
        Me.foundshowtxbx.Multiline = True
        Me.foundshowtxbx.Name = "foundshowtxbx"
        Me.foundshowtxbx.ReadOnly = True
        Me.foundshowtxbx.Size = New System.Drawing.Size(361, 93)
        Me.foundshowtxbx.TabIndex = 13
        Me.foundshowtxbx.TabStop = False
        Me.foundshowtxbx.Visible = False
        '
        'Entbtn
        '
        Me.Entbtn.FlatAppearance.BorderSize = 0
        Me.Entbtn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Entbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Entbtn.ForeColor = System.Drawing.SystemColors.Control
        Me.Entbtn.Location = New System.Drawing.Point(851, 7)
        Me.Entbtn.Name = "Entbtn"
        Me.Entbtn.Size = New System.Drawing.Size(10, 10)
        Me.Entbtn.TabIndex = 14
        Me.Entbtn.UseVisualStyleBackColor = True
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.ToolTip1.SetToolTip(Me.PrintPreviewDialog1, "Don't Print from this form," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "use Herd Books Print button")
        Me.PrintPreviewDialog1.Visible = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.PrintDocument1
        Me.PrintDialog1.UseEXDialog = True
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 200
        Me.ToolTip1.ForeColor = System.Drawing.SystemColors.ControlText
        '
        'prntcpbtn
        '
        Me.prntcpbtn.AutoSize = True
        Me.prntcpbtn.BackgroundImage = CType(resources.GetObject("prntcpbtn.BackgroundImage"), System.Drawing.Image)
        Me.prntcpbtn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.prntcpbtn.Location = New System.Drawing.Point(429, 2)
        Me.prntcpbtn.Name = "prntcpbtn"
        Me.prntcpbtn.Size = New System.Drawing.Size(29, 21)
        Me.prntcpbtn.TabIndex = 25
        Me.ToolTip1.SetToolTip(Me.prntcpbtn, "Print Panel showing")
        Me.prntcpbtn.UseVisualStyleBackColor = True
        '
        'CalvePhotolst
        '
        Me.CalvePhotolst.BackColor = System.Drawing.Color.LightYellow
        Me.CalvePhotolst.ColumnWidth = 45
        Me.CalvePhotolst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CalvePhotolst.ForeColor = System.Drawing.Color.Maroon
        Me.CalvePhotolst.FormattingEnabled = True
        Me.CalvePhotolst.Location = New System.Drawing.Point(665, -5)
        Me.CalvePhotolst.MultiColumn = True
        Me.CalvePhotolst.Name = "CalvePhotolst"
        Me.CalvePhotolst.Size = New System.Drawing.Size(57, 43)
        Me.CalvePhotolst.TabIndex = 22
        Me.ToolTip1.SetToolTip(Me.CalvePhotolst, "To Close click any item")
        Me.CalvePhotolst.UseTabStops = False
        Me.CalvePhotolst.Visible = False
        '
        'resortbtn
        '
        Me.resortbtn.BackColor = System.Drawing.Color.DarkGreen
        Me.resortbtn.FlatAppearance.BorderColor = System.Drawing.Color.MidnightBlue
        Me.resortbtn.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.resortbtn.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ButtonShadow
        Me.resortbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.resortbtn.ForeColor = System.Drawing.Color.Gold
        Me.resortbtn.Location = New System.Drawing.Point(587, 39)
        Me.resortbtn.Name = "resortbtn"
        Me.resortbtn.Size = New System.Drawing.Size(82, 31)
        Me.resortbtn.TabIndex = 27
        Me.resortbtn.Text = "Resort by"
        Me.ToolTip1.SetToolTip(Me.resortbtn, "Select how you want" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "cattle sorted.")
        Me.resortbtn.UseVisualStyleBackColor = False
        Me.resortbtn.Visible = False
        '
        'minimizbtn
        '
        Me.minimizbtn.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.minimizbtn.FlatAppearance.BorderColor = System.Drawing.Color.MidnightBlue
        Me.minimizbtn.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.minimizbtn.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ButtonShadow
        Me.minimizbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.minimizbtn.ForeColor = System.Drawing.Color.OrangeRed
        Me.minimizbtn.Image = CType(resources.GetObject("minimizbtn.Image"), System.Drawing.Image)
        Me.minimizbtn.ImageAlign = System.Drawing.ContentAlignment.TopRight
        Me.minimizbtn.Location = New System.Drawing.Point(783, 1)
        Me.minimizbtn.Name = "minimizbtn"
        Me.minimizbtn.Size = New System.Drawing.Size(85, 26)
        Me.minimizbtn.TabIndex = 24
        Me.minimizbtn.TabStop = False
        Me.minimizbtn.Text = "Minimize"
        Me.minimizbtn.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ToolTip1.SetToolTip(Me.minimizbtn, "Click 'Search Herd' " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " to Restore Page")
        Me.minimizbtn.UseVisualStyleBackColor = False
        '
        'Back1btn
        '
        Me.Back1btn.BackColor = System.Drawing.Color.MediumAquamarine
        Me.Back1btn.FlatAppearance.BorderColor = System.Drawing.Color.MidnightBlue
        Me.Back1btn.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Back1btn.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ControlDark
        Me.Back1btn.ForeColor = System.Drawing.Color.Transparent
        Me.Back1btn.Image = CType(resources.GetObject("Back1btn.Image"), System.Drawing.Image)
        Me.Back1btn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Back1btn.Location = New System.Drawing.Point(19, 19)
        Me.Back1btn.Name = "Back1btn"
        Me.Back1btn.Size = New System.Drawing.Size(89, 30)
        Me.Back1btn.TabIndex = 7
        Me.Back1btn.Text = "Go back"
        Me.Back1btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Back1btn, "To previous page")
        Me.Back1btn.UseVisualStyleBackColor = False
        '
        'PrintPreveiwbtn
        '
        Me.PrintPreveiwbtn.AutoSize = True
        Me.PrintPreveiwbtn.BackColor = System.Drawing.Color.Transparent
        Me.PrintPreveiwbtn.BackgroundImage = Global.WindowsApplication1.My.Resources.Resources.defaltphoto
        Me.PrintPreveiwbtn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PrintPreveiwbtn.FlatAppearance.BorderColor = System.Drawing.Color.MidnightBlue
        Me.PrintPreveiwbtn.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.PrintPreveiwbtn.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ControlDark
        Me.PrintPreveiwbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintPreveiwbtn.ForeColor = System.Drawing.Color.Yellow
        Me.PrintPreveiwbtn.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.PrintPreveiwbtn.Location = New System.Drawing.Point(386, 10)
        Me.PrintPreveiwbtn.Name = "PrintPreveiwbtn"
        Me.PrintPreveiwbtn.Size = New System.Drawing.Size(122, 45)
        Me.PrintPreveiwbtn.TabIndex = 3
        Me.PrintPreveiwbtn.Text = "  Print" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Preview"
        Me.ToolTip1.SetToolTip(Me.PrintPreveiwbtn, "Shows how pages will" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "look when printed")
        Me.PrintPreveiwbtn.UseVisualStyleBackColor = False
        '
        'Selectitemsbtn
        '
        Me.Selectitemsbtn.AutoSize = True
        Me.Selectitemsbtn.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.Selectitemsbtn.BackgroundImage = Global.WindowsApplication1.My.Resources.Resources.calfbook1
        Me.Selectitemsbtn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Selectitemsbtn.FlatAppearance.BorderColor = System.Drawing.Color.MidnightBlue
        Me.Selectitemsbtn.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Selectitemsbtn.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ControlDark
        Me.Selectitemsbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Selectitemsbtn.ForeColor = System.Drawing.Color.DarkGreen
        Me.Selectitemsbtn.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Selectitemsbtn.Location = New System.Drawing.Point(125, 10)
        Me.Selectitemsbtn.Name = "Selectitemsbtn"
        Me.Selectitemsbtn.Size = New System.Drawing.Size(106, 45)
        Me.Selectitemsbtn.TabIndex = 2
        Me.Selectitemsbtn.Text = "Select Items" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to Print"
        Me.ToolTip1.SetToolTip(Me.Selectitemsbtn, "Choose what parts of Cows" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "& calves record that you wish " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to view and make " & _
                "printable.")
        Me.Selectitemsbtn.UseVisualStyleBackColor = False
        '
        'Veiwfoundtxbx
        '
        Me.Veiwfoundtxbx.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.Veiwfoundtxbx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Veiwfoundtxbx.ForeColor = System.Drawing.Color.Maroon
        Me.Veiwfoundtxbx.Location = New System.Drawing.Point(77, 58)
        Me.Veiwfoundtxbx.MaxLength = 300000
        Me.Veiwfoundtxbx.Multiline = True
        Me.Veiwfoundtxbx.Name = "Veiwfoundtxbx"
        Me.Veiwfoundtxbx.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.Veiwfoundtxbx.Size = New System.Drawing.Size(605, 454)
        Me.Veiwfoundtxbx.TabIndex = 0
        Me.Veiwfoundtxbx.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Veiwfoundtxbx, "You may make Changes" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to this page before print." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "see Help for " & _
                "more info")
        '
        'gobackbtn
        '
        Me.gobackbtn.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.gobackbtn.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gobackbtn.BackgroundImage = CType(resources.GetObject("gobackbtn.BackgroundImage"), System.Drawing.Image)
        Me.gobackbtn.FlatAppearance.BorderColor = System.Drawing.Color.MidnightBlue
        Me.gobackbtn.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.gobackbtn.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ControlDark
        Me.gobackbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gobackbtn.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.gobackbtn.Location = New System.Drawing.Point(9, 5)
        Me.gobackbtn.Name = "gobackbtn"
        Me.gobackbtn.Size = New System.Drawing.Size(57, 23)
        Me.gobackbtn.TabIndex = 9
        Me.gobackbtn.Text = "Go Back"
        Me.ToolTip1.SetToolTip(Me.gobackbtn, "Hide this panel")
        Me.gobackbtn.UseVisualStyleBackColor = False
        '
        'Assemblebtn
        '
        Me.Assemblebtn.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Assemblebtn.BackColor = System.Drawing.Color.Gold
        Me.Assemblebtn.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.Assemblebtn.FlatAppearance.BorderSize = 3
        Me.Assemblebtn.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Assemblebtn.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ControlDark
        Me.Assemblebtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Assemblebtn.ForeColor = System.Drawing.Color.Maroon
        Me.Assemblebtn.Image = CType(resources.GetObject("Assemblebtn.Image"), System.Drawing.Image)
        Me.Assemblebtn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Assemblebtn.Location = New System.Drawing.Point(208, 346)
        Me.Assemblebtn.Name = "Assemblebtn"
        Me.Assemblebtn.Size = New System.Drawing.Size(108, 39)
        Me.Assemblebtn.TabIndex = 11
        Me.Assemblebtn.Text = "Assemble"
        Me.Assemblebtn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Assemblebtn, "Assemble the chosen items" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in a printable formate.")
        Me.Assemblebtn.UseVisualStyleBackColor = False
        '
        'Pagesetupbtn
        '
        Me.Pagesetupbtn.AutoSize = True
        Me.Pagesetupbtn.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.Pagesetupbtn.BackgroundImage = Global.WindowsApplication1.My.Resources.Resources.defaltphoto
        Me.Pagesetupbtn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Pagesetupbtn.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Pagesetupbtn.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ControlDark
        Me.Pagesetupbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pagesetupbtn.ForeColor = System.Drawing.Color.Yellow
        Me.Pagesetupbtn.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Pagesetupbtn.Location = New System.Drawing.Point(241, 10)
        Me.Pagesetupbtn.Name = "Pagesetupbtn"
        Me.Pagesetupbtn.Size = New System.Drawing.Size(136, 45)
        Me.Pagesetupbtn.TabIndex = 8
        Me.Pagesetupbtn.Text = " Printer" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Settings"
        Me.ToolTip1.SetToolTip(Me.Pagesetupbtn, "Set print quality " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and doulbe side" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "printing if possible")
        Me.Pagesetupbtn.UseVisualStyleBackColor = False
        '
        'Printbtn
        '
        Me.Printbtn.AutoSize = True
        Me.Printbtn.BackColor = System.Drawing.Color.SeaGreen
        Me.Printbtn.BackgroundImage = CType(resources.GetObject("Printbtn.BackgroundImage"), System.Drawing.Image)
        Me.Printbtn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Printbtn.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Printbtn.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ControlDark
        Me.Printbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Printbtn.ForeColor = System.Drawing.Color.Yellow
        Me.Printbtn.Location = New System.Drawing.Point(516, 13)
        Me.Printbtn.Name = "Printbtn"
        Me.Printbtn.Size = New System.Drawing.Size(75, 40)
        Me.Printbtn.TabIndex = 9
        Me.Printbtn.Text = "Print"
        Me.ToolTip1.SetToolTip(Me.Printbtn, "Print Pages")
        Me.Printbtn.UseVisualStyleBackColor = False
        '
        'Abrevbtn
        '
        Me.Abrevbtn.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Abrevbtn.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.Abrevbtn.Cursor = System.Windows.Forms.Cursors.Default
        Me.Abrevbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Abrevbtn.Location = New System.Drawing.Point(5, 161)
        Me.Abrevbtn.Name = "Abrevbtn"
        Me.Abrevbtn.Size = New System.Drawing.Size(64, 47)
        Me.Abrevbtn.TabIndex = 11
        Me.Abrevbtn.Text = "Abreviate Off"
        Me.ToolTip1.SetToolTip(Me.Abrevbtn, "Removes lowercase" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "vowels from items.")
        Me.Abrevbtn.UseVisualStyleBackColor = False
        Me.Abrevbtn.Visible = False
        '
        'fontbtn
        '
        Me.fontbtn.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.fontbtn.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.fontbtn.Cursor = System.Windows.Forms.Cursors.Default
        Me.fontbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fontbtn.Location = New System.Drawing.Point(5, 214)
        Me.fontbtn.Name = "fontbtn"
        Me.fontbtn.Size = New System.Drawing.Size(64, 44)
        Me.fontbtn.TabIndex = 12
        Me.fontbtn.Text = "Font Size 9"
        Me.ToolTip1.SetToolTip(Me.fontbtn, "Use Print Preview Before" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Printing after changing" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Font")
        Me.fontbtn.UseVisualStyleBackColor = False
        '
        'minibtn
        '
        Me.minibtn.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.minibtn.FlatAppearance.BorderColor = System.Drawing.Color.MidnightBlue
        Me.minibtn.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.minibtn.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ButtonShadow
        Me.minibtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.minibtn.ForeColor = System.Drawing.Color.OrangeRed
        Me.minibtn.Image = CType(resources.GetObject("minibtn.Image"), System.Drawing.Image)
        Me.minibtn.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.minibtn.Location = New System.Drawing.Point(5, 57)
        Me.minibtn.Name = "minibtn"
        Me.minibtn.Size = New System.Drawing.Size(64, 43)
        Me.minibtn.TabIndex = 25
        Me.minibtn.TabStop = False
        Me.minibtn.Text = "Minimize"
        Me.minibtn.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ToolTip1.SetToolTip(Me.minibtn, "Click 'Search Herd' " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " to Restore Page")
        Me.minibtn.UseVisualStyleBackColor = False
        '
        'Createcsvfilebtn
        '
        Me.Createcsvfilebtn.AutoSize = True
        Me.Createcsvfilebtn.BackgroundImage = Global.WindowsApplication1.My.Resources.Resources.defaltphoto
        Me.Createcsvfilebtn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Createcsvfilebtn.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Createcsvfilebtn.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ControlDark
        Me.Createcsvfilebtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Createcsvfilebtn.ForeColor = System.Drawing.Color.Yellow
        Me.Createcsvfilebtn.Location = New System.Drawing.Point(599, 13)
        Me.Createcsvfilebtn.Name = "Createcsvfilebtn"
        Me.Createcsvfilebtn.Size = New System.Drawing.Size(119, 39)
        Me.Createcsvfilebtn.TabIndex = 26
        Me.Createcsvfilebtn.Text = "Save as .csv file"
        Me.ToolTip1.SetToolTip(Me.Createcsvfilebtn, "Saves your assembled info" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in a file that can be opened" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "b" & _
                "y most spread sheets. (Exel" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "or Open office calc.)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.Createcsvfilebtn.UseVisualStyleBackColor = True
        '
        'linespcbtn
        '
        Me.linespcbtn.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.linespcbtn.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.linespcbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.linespcbtn.Location = New System.Drawing.Point(5, 108)
        Me.linespcbtn.Name = "linespcbtn"
        Me.linespcbtn.Size = New System.Drawing.Size(64, 47)
        Me.linespcbtn.TabIndex = 10
        Me.linespcbtn.Text = "Double space On"
        Me.ToolTip1.SetToolTip(Me.linespcbtn, "toggle between double & single space")
        Me.linespcbtn.UseVisualStyleBackColor = False
        '
        'margncounter
        '
        Me.margncounter.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.margncounter.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.margncounter.ForeColor = System.Drawing.Color.Maroon
        Me.margncounter.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.margncounter.Location = New System.Drawing.Point(69, 183)
        Me.margncounter.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.margncounter.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.margncounter.Name = "margncounter"
        Me.margncounter.Size = New System.Drawing.Size(45, 23)
        Me.margncounter.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.margncounter, "click up arrow for more down for less")
        Me.margncounter.Value = New Decimal(New Integer() {15, 0, 0, 0})
        Me.margncounter.Visible = False
        '
        'yrcfbrntxbx
        '
        Me.yrcfbrntxbx.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.yrcfbrntxbx.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.yrcfbrntxbx.ForeColor = System.Drawing.Color.Maroon
        Me.yrcfbrntxbx.Location = New System.Drawing.Point(129, 33)
        Me.yrcfbrntxbx.MaxLength = 4
        Me.yrcfbrntxbx.Name = "yrcfbrntxbx"
        Me.yrcfbrntxbx.Size = New System.Drawing.Size(50, 21)
        Me.yrcfbrntxbx.TabIndex = 13
        Me.yrcfbrntxbx.Text = "Year"
        Me.yrcfbrntxbx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.yrcfbrntxbx, "Enter yr born for only given yr's calf " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Leave if you want all cow's calves ")
        Me.yrcfbrntxbx.Visible = False
        Me.yrcfbrntxbx.WordWrap = False
        '
        'excldeads
        '
        Me.excldeads.AutoSize = True
        Me.excldeads.BackColor = System.Drawing.Color.Transparent
        Me.excldeads.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.excldeads.ForeColor = System.Drawing.Color.Yellow
        Me.excldeads.Location = New System.Drawing.Point(150, 89)
        Me.excldeads.Name = "excldeads"
        Me.excldeads.Size = New System.Drawing.Size(55, 13)
        Me.excldeads.TabIndex = 34
        Me.excldeads.Text = "deads in"
        Me.ToolTip1.SetToolTip(Me.excldeads, "toggle to excude/include deads before clicking Find")
        Me.excldeads.Visible = False
        '
        'marginlbl
        '
        Me.marginlbl.AutoEllipsis = True
        Me.marginlbl.AutoSize = True
        Me.marginlbl.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.marginlbl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.marginlbl.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.marginlbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.marginlbl.Location = New System.Drawing.Point(9, 161)
        Me.marginlbl.Name = "marginlbl"
        Me.marginlbl.Size = New System.Drawing.Size(56, 28)
        Me.marginlbl.TabIndex = 30
        Me.marginlbl.Text = "  Set left  " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  Margin   "
        Me.ToolTip1.SetToolTip(Me.marginlbl, "double click me for column spacing")
        Me.marginlbl.Visible = False
        '
        'CompoundSrchbtn
        '
        Me.CompoundSrchbtn.BackColor = System.Drawing.Color.DarkGreen
        Me.CompoundSrchbtn.FlatAppearance.BorderColor = System.Drawing.Color.MidnightBlue
        Me.CompoundSrchbtn.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.CompoundSrchbtn.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ButtonShadow
        Me.CompoundSrchbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CompoundSrchbtn.ForeColor = System.Drawing.Color.Orange
        Me.CompoundSrchbtn.Location = New System.Drawing.Point(675, 39)
        Me.CompoundSrchbtn.Name = "CompoundSrchbtn"
        Me.CompoundSrchbtn.Size = New System.Drawing.Size(82, 41)
        Me.CompoundSrchbtn.TabIndex = 35
        Me.CompoundSrchbtn.Text = "Compound Search"
        Me.ToolTip1.SetToolTip(Me.CompoundSrchbtn, "Search  Cows of calves found" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " or Calves of Cows found ")
        Me.CompoundSrchbtn.UseVisualStyleBackColor = False
        Me.CompoundSrchbtn.Visible = False
        '
        'photolistlbl
        '
        Me.photolistlbl.AutoSize = True
        Me.photolistlbl.BackColor = System.Drawing.Color.Transparent
        Me.photolistlbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.photolistlbl.ForeColor = System.Drawing.Color.OldLace
        Me.photolistlbl.Location = New System.Drawing.Point(313, 509)
        Me.photolistlbl.Name = "photolistlbl"
        Me.photolistlbl.Size = New System.Drawing.Size(215, 15)
        Me.photolistlbl.TabIndex = 36
        Me.photolistlbl.Text = "List Forwarded to Search Photos"
        Me.ToolTip1.SetToolTip(Me.photolistlbl, "      In case you want to print photos of these cows," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "A list of cows found has been passed to Se" & _
                "arch Photos. ")
        Me.photolistlbl.Visible = False
        '
        'Groupentrybtn
        '
        Me.Groupentrybtn.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Groupentrybtn.BackColor = System.Drawing.SystemColors.Control
        Me.Groupentrybtn.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.Groupentrybtn.FlatAppearance.BorderSize = 3
        Me.Groupentrybtn.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Groupentrybtn.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ControlDark
        Me.Groupentrybtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Groupentrybtn.ForeColor = System.Drawing.Color.Maroon
        Me.Groupentrybtn.Image = CType(resources.GetObject("Groupentrybtn.Image"), System.Drawing.Image)
        Me.Groupentrybtn.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Groupentrybtn.Location = New System.Drawing.Point(680, 1)
        Me.Groupentrybtn.Name = "Groupentrybtn"
        Me.Groupentrybtn.Size = New System.Drawing.Size(93, 25)
        Me.Groupentrybtn.TabIndex = 14
        Me.Groupentrybtn.Text = "Group Entry"
        Me.Groupentrybtn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Groupentrybtn.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ToolTip1.SetToolTip(Me.Groupentrybtn, "Form for entering same info to all selected." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " for Notes,Treatments, Condition & Health")
        Me.Groupentrybtn.UseMnemonic = False
        Me.Groupentrybtn.UseVisualStyleBackColor = False
        Me.Groupentrybtn.Visible = False
        '
        'closebtn
        '
        Me.closebtn.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.closebtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.closebtn.ForeColor = System.Drawing.Color.White
        Me.closebtn.Location = New System.Drawing.Point(873, 1)
        Me.closebtn.Name = "closebtn"
        Me.closebtn.Size = New System.Drawing.Size(36, 26)
        Me.closebtn.TabIndex = 37
        Me.closebtn.Text = "X"
        Me.ToolTip1.SetToolTip(Me.closebtn, "Close")
        Me.closebtn.UseVisualStyleBackColor = False
        '
        'Allexceptlbl
        '
        Me.Allexceptlbl.AutoSize = True
        Me.Allexceptlbl.BackColor = System.Drawing.Color.Transparent
        Me.Allexceptlbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Allexceptlbl.ForeColor = System.Drawing.Color.Yellow
        Me.Allexceptlbl.Location = New System.Drawing.Point(150, 141)
        Me.Allexceptlbl.Name = "Allexceptlbl"
        Me.Allexceptlbl.Size = New System.Drawing.Size(62, 13)
        Me.Allexceptlbl.TabIndex = 38
        Me.Allexceptlbl.Text = "all except"
        Me.ToolTip1.SetToolTip(Me.Allexceptlbl, "Click to get all except the type selected.")
        Me.Allexceptlbl.Visible = False
        '
        'helpbtn
        '
        Me.helpbtn.AutoSize = True
        Me.helpbtn.BackColor = System.Drawing.Color.Transparent
        Me.helpbtn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.helpbtn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.helpbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpbtn.ForeColor = System.Drawing.Color.DarkGreen
        Me.helpbtn.Location = New System.Drawing.Point(99, 4)
        Me.helpbtn.Name = "helpbtn"
        Me.helpbtn.Size = New System.Drawing.Size(39, 17)
        Me.helpbtn.TabIndex = 17
        Me.helpbtn.Text = "Help"
        '
        'tocalvebtn
        '
        Me.tocalvebtn.AutoSize = True
        Me.tocalvebtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.tocalvebtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tocalvebtn.Location = New System.Drawing.Point(228, 1)
        Me.tocalvebtn.Name = "tocalvebtn"
        Me.tocalvebtn.Size = New System.Drawing.Size(98, 25)
        Me.tocalvebtn.TabIndex = 18
        Me.tocalvebtn.Text = "Cows to Calve"
        Me.tocalvebtn.UseVisualStyleBackColor = True
        '
        'hvcalvdbtn
        '
        Me.hvcalvdbtn.AutoSize = True
        Me.hvcalvdbtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.hvcalvdbtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.hvcalvdbtn.Location = New System.Drawing.Point(332, 1)
        Me.hvcalvdbtn.Name = "hvcalvdbtn"
        Me.hvcalvdbtn.Size = New System.Drawing.Size(91, 25)
        Me.hvcalvdbtn.TabIndex = 19
        Me.hvcalvdbtn.Text = "Cows Calved"
        Me.hvcalvdbtn.UseVisualStyleBackColor = True
        '
        'nophtobtn
        '
        Me.nophtobtn.AutoSize = True
        Me.nophtobtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.nophtobtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.nophtobtn.Location = New System.Drawing.Point(463, 1)
        Me.nophtobtn.Name = "nophtobtn"
        Me.nophtobtn.Size = New System.Drawing.Size(88, 25)
        Me.nophtobtn.TabIndex = 20
        Me.nophtobtn.Text = "No Photo list"
        Me.nophtobtn.UseVisualStyleBackColor = True
        '
        'Hvphotobtn
        '
        Me.Hvphotobtn.AutoSize = True
        Me.Hvphotobtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.Hvphotobtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Hvphotobtn.Location = New System.Drawing.Point(560, 1)
        Me.Hvphotobtn.Name = "Hvphotobtn"
        Me.Hvphotobtn.Size = New System.Drawing.Size(99, 25)
        Me.Hvphotobtn.TabIndex = 21
        Me.Hvphotobtn.Text = "Have Photo list"
        Me.Hvphotobtn.UseVisualStyleBackColor = True
        '
        'CalvPhotcountlbl
        '
        Me.CalvPhotcountlbl.AutoSize = True
        Me.CalvPhotcountlbl.CausesValidation = False
        Me.CalvPhotcountlbl.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CalvPhotcountlbl.Location = New System.Drawing.Point(450, 23)
        Me.CalvPhotcountlbl.Name = "CalvPhotcountlbl"
        Me.CalvPhotcountlbl.Size = New System.Drawing.Size(0, 15)
        Me.CalvPhotcountlbl.TabIndex = 23
        '
        'Agecountlbl
        '
        Me.Agecountlbl.AutoSize = True
        Me.Agecountlbl.BackColor = System.Drawing.Color.Transparent
        Me.Agecountlbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Agecountlbl.ForeColor = System.Drawing.Color.DarkGreen
        Me.Agecountlbl.Location = New System.Drawing.Point(12, 57)
        Me.Agecountlbl.Name = "Agecountlbl"
        Me.Agecountlbl.Size = New System.Drawing.Size(35, 15)
        Me.Agecountlbl.TabIndex = 26
        Me.Agecountlbl.Text = "AVag"
        '
        'CFresortlst
        '
        Me.CFresortlst.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CFresortlst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CFresortlst.ForeColor = System.Drawing.Color.Gold
        Me.CFresortlst.FormattingEnabled = True
        Me.CFresortlst.ItemHeight = 15
        Me.CFresortlst.Items.AddRange(New Object() {"Tag#", "DayBorn", "Birth Size", "CCIA#", "WeanWeigt", "AVDG", "200 DayWt", "Cycle", "Cow#"})
        Me.CFresortlst.Location = New System.Drawing.Point(589, 68)
        Me.CFresortlst.Name = "CFresortlst"
        Me.CFresortlst.Size = New System.Drawing.Size(90, 109)
        Me.CFresortlst.TabIndex = 28
        Me.CFresortlst.Visible = False
        '
        'CWresortlst
        '
        Me.CWresortlst.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CWresortlst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CWresortlst.ForeColor = System.Drawing.Color.Gold
        Me.CWresortlst.FormattingEnabled = True
        Me.CWresortlst.ItemHeight = 15
        Me.CWresortlst.Items.AddRange(New Object() {"Tag#", "Year Born", "Calves Adgn", "Cow weanwt", "CCIA#", "Mature wt", "Ranking"})
        Me.CWresortlst.Location = New System.Drawing.Point(588, 68)
        Me.CWresortlst.Name = "CWresortlst"
        Me.CWresortlst.Size = New System.Drawing.Size(90, 94)
        Me.CWresortlst.TabIndex = 29
        Me.CWresortlst.Visible = False
        '
        'Herdsbtn
        '
        Me.Herdsbtn.AutoSize = True
        Me.Herdsbtn.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Herdsbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Herdsbtn.ForeColor = System.Drawing.Color.Gold
        Me.Herdsbtn.Location = New System.Drawing.Point(147, 1)
        Me.Herdsbtn.Name = "Herdsbtn"
        Me.Herdsbtn.Size = New System.Drawing.Size(75, 25)
        Me.Herdsbtn.TabIndex = 30
        Me.Herdsbtn.Text = "HERDS"
        Me.Herdsbtn.UseVisualStyleBackColor = False
        Me.Herdsbtn.Visible = False
        '
        'Herdslst
        '
        Me.Herdslst.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Herdslst.ForeColor = System.Drawing.Color.Gold
        Me.Herdslst.FormattingEnabled = True
        Me.Herdslst.ItemHeight = 15
        Me.Herdslst.Location = New System.Drawing.Point(147, 22)
        Me.Herdslst.Name = "Herdslst"
        Me.Herdslst.Size = New System.Drawing.Size(80, 64)
        Me.Herdslst.TabIndex = 31
        Me.Herdslst.Visible = False
        '
        'Herdslbl
        '
        Me.Herdslbl.AutoSize = True
        Me.Herdslbl.BackColor = System.Drawing.Color.Transparent
        Me.Herdslbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Herdslbl.ForeColor = System.Drawing.Color.Maroon
        Me.Herdslbl.Location = New System.Drawing.Point(62, 39)
        Me.Herdslbl.Name = "Herdslbl"
        Me.Herdslbl.Size = New System.Drawing.Size(76, 15)
        Me.Herdslbl.TabIndex = 32
        Me.Herdslbl.Text = "Herdbooks"
        Me.Herdslbl.Visible = False
        '
        'FontDialog1
        '
        Me.FontDialog1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FontDialog1.FontMustExist = True
        Me.FontDialog1.MaxSize = 18
        Me.FontDialog1.MinSize = 5
        Me.FontDialog1.ScriptsOnly = True
        Me.FontDialog1.ShowColor = True
        '
        'Searchhlplbl
        '
        Me.Searchhlplbl.BackColor = System.Drawing.Color.GhostWhite
        Me.Searchhlplbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Searchhlplbl.ForeColor = System.Drawing.Color.Black
        Me.Searchhlplbl.Location = New System.Drawing.Point(93, 4)
        Me.Searchhlplbl.Multiline = True
        Me.Searchhlplbl.Name = "Searchhlplbl"
        Me.Searchhlplbl.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Searchhlplbl.Size = New System.Drawing.Size(98, 82)
        Me.Searchhlplbl.TabIndex = 33
        Me.Searchhlplbl.Text = resources.GetString("Searchhlplbl.Text")
        Me.Searchhlplbl.Visible = False
        '
        'Panel1
        '
        Me.Panel1.AutoSize = True
        Me.Panel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel1.BackColor = System.Drawing.Color.Maroon
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.yrcfbrntxbx)
        Me.Panel1.Controls.Add(Me.csvlst)
        Me.Panel1.Controls.Add(Me.Assemblebtn)
        Me.Panel1.Controls.Add(Me.Toprintlst)
        Me.Panel1.Controls.Add(Me.gobackbtn)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.cwprintlbl)
        Me.Panel1.Controls.Add(Me.cfprintlbl)
        Me.Panel1.Controls.Add(Me.cwprintlst)
        Me.Panel1.Controls.Add(Me.cfprintlst)
        Me.Panel1.Location = New System.Drawing.Point(93, 61)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(508, 436)
        Me.Panel1.TabIndex = 6
        Me.Panel1.Visible = False
        '
        'csvlst
        '
        Me.csvlst.FormattingEnabled = True
        Me.csvlst.ItemHeight = 16
        Me.csvlst.Location = New System.Drawing.Point(426, 4)
        Me.csvlst.Name = "csvlst"
        Me.csvlst.Size = New System.Drawing.Size(75, 36)
        Me.csvlst.TabIndex = 12
        Me.csvlst.Visible = False
        '
        'Toprintlst
        '
        Me.Toprintlst.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.Toprintlst.ForeColor = System.Drawing.Color.Maroon
        Me.Toprintlst.FormattingEnabled = True
        Me.Toprintlst.ItemHeight = 16
        Me.Toprintlst.Location = New System.Drawing.Point(171, 65)
        Me.Toprintlst.Name = "Toprintlst"
        Me.Toprintlst.Size = New System.Drawing.Size(159, 276)
        Me.Toprintlst.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Tomato
        Me.Label1.Location = New System.Drawing.Point(148, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(228, 30)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Select Data to Assemble for Veiwing and" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Printing from Both Cows and Calves l" & _
            "ists."
        '
        'cwprintlbl
        '
        Me.cwprintlbl.AutoSize = True
        Me.cwprintlbl.BackColor = System.Drawing.Color.Transparent
        Me.cwprintlbl.ForeColor = System.Drawing.Color.Gold
        Me.cwprintlbl.Location = New System.Drawing.Point(391, 34)
        Me.cwprintlbl.Name = "cwprintlbl"
        Me.cwprintlbl.Size = New System.Drawing.Size(77, 17)
        Me.cwprintlbl.TabIndex = 7
        Me.cwprintlbl.Text = "From Cows"
        '
        'cfprintlbl
        '
        Me.cfprintlbl.AutoSize = True
        Me.cfprintlbl.BackColor = System.Drawing.Color.Transparent
        Me.cfprintlbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cfprintlbl.ForeColor = System.Drawing.Color.Yellow
        Me.cfprintlbl.Location = New System.Drawing.Point(26, 36)
        Me.cfprintlbl.Name = "cfprintlbl"
        Me.cfprintlbl.Size = New System.Drawing.Size(86, 17)
        Me.cfprintlbl.TabIndex = 6
        Me.cfprintlbl.Text = "From Calves"
        '
        'cwprintlst
        '
        Me.cwprintlst.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.cwprintlst.CheckOnClick = True
        Me.cwprintlst.ForeColor = System.Drawing.Color.Maroon
        Me.cwprintlst.FormattingEnabled = True
        Me.cwprintlst.Location = New System.Drawing.Point(348, 65)
        Me.cwprintlst.Name = "cwprintlst"
        Me.cwprintlst.Size = New System.Drawing.Size(145, 364)
        Me.cwprintlst.TabIndex = 5
        '
        'cfprintlst
        '
        Me.cfprintlst.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.cfprintlst.CheckOnClick = True
        Me.cfprintlst.ForeColor = System.Drawing.Color.Maroon
        Me.cfprintlst.FormattingEnabled = True
        Me.cfprintlst.Location = New System.Drawing.Point(10, 65)
        Me.cfprintlst.Name = "cfprintlst"
        Me.cfprintlst.Size = New System.Drawing.Size(145, 364)
        Me.cfprintlst.TabIndex = 4
        '
        'VeiwPrintGrbx
        '
        Me.VeiwPrintGrbx.BackColor = System.Drawing.Color.WhiteSmoke
        Me.VeiwPrintGrbx.BackgroundImage = CType(resources.GetObject("VeiwPrintGrbx.BackgroundImage"), System.Drawing.Image)
        Me.VeiwPrintGrbx.Controls.Add(Me.marginlbl)
        Me.VeiwPrintGrbx.Controls.Add(Me.margncounter)
        Me.VeiwPrintGrbx.Controls.Add(Me.printtotalsgbx)
        Me.VeiwPrintGrbx.Controls.Add(Me.Createcsvfilebtn)
        Me.VeiwPrintGrbx.Controls.Add(Me.minibtn)
        Me.VeiwPrintGrbx.Controls.Add(Me.fontbtn)
        Me.VeiwPrintGrbx.Controls.Add(Me.Abrevbtn)
        Me.VeiwPrintGrbx.Controls.Add(Me.linespcbtn)
        Me.VeiwPrintGrbx.Controls.Add(Me.Printbtn)
        Me.VeiwPrintGrbx.Controls.Add(Me.Pagesetupbtn)
        Me.VeiwPrintGrbx.Controls.Add(Me.Panel1)
        Me.VeiwPrintGrbx.Controls.Add(Me.Veiwfoundtxbx)
        Me.VeiwPrintGrbx.Controls.Add(Me.Selectitemsbtn)
        Me.VeiwPrintGrbx.Controls.Add(Me.PrintPreveiwbtn)
        Me.VeiwPrintGrbx.Controls.Add(Me.Back1btn)
        Me.VeiwPrintGrbx.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VeiwPrintGrbx.Location = New System.Drawing.Point(612, 32)
        Me.VeiwPrintGrbx.Name = "VeiwPrintGrbx"
        Me.VeiwPrintGrbx.Size = New System.Drawing.Size(331, 546)
        Me.VeiwPrintGrbx.TabIndex = 15
        Me.VeiwPrintGrbx.TabStop = False
        Me.VeiwPrintGrbx.Text = "View and Print"
        Me.VeiwPrintGrbx.Visible = False
        '
        'printtotalsgbx
        '
        Me.printtotalsgbx.AutoSize = True
        Me.printtotalsgbx.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.printtotalsgbx.Controls.Add(Me.prnlbl10)
        Me.printtotalsgbx.Controls.Add(Me.prnlbl9)
        Me.printtotalsgbx.Controls.Add(Me.prnlbl8)
        Me.printtotalsgbx.Controls.Add(Me.prnlbl7)
        Me.printtotalsgbx.Controls.Add(Me.prnlbl6)
        Me.printtotalsgbx.Controls.Add(Me.prnlbl5)
        Me.printtotalsgbx.Controls.Add(Me.prnlbl4)
        Me.printtotalsgbx.Controls.Add(Me.prnlbl3)
        Me.printtotalsgbx.Controls.Add(Me.prnlbl2)
        Me.printtotalsgbx.Controls.Add(Me.prnlbl1)
        Me.printtotalsgbx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.printtotalsgbx.ForeColor = System.Drawing.Color.Gold
        Me.printtotalsgbx.Location = New System.Drawing.Point(4, 264)
        Me.printtotalsgbx.Name = "printtotalsgbx"
        Me.printtotalsgbx.Size = New System.Drawing.Size(68, 248)
        Me.printtotalsgbx.TabIndex = 27
        '
        'prnlbl10
        '
        Me.prnlbl10.AutoSize = True
        Me.prnlbl10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.prnlbl10.Location = New System.Drawing.Point(2, 225)
        Me.prnlbl10.Name = "prnlbl10"
        Me.prnlbl10.Size = New System.Drawing.Size(10, 13)
        Me.prnlbl10.TabIndex = 39
        Me.prnlbl10.Text = "."
        '
        'prnlbl9
        '
        Me.prnlbl9.AutoSize = True
        Me.prnlbl9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.prnlbl9.Location = New System.Drawing.Point(2, 200)
        Me.prnlbl9.Name = "prnlbl9"
        Me.prnlbl9.Size = New System.Drawing.Size(10, 13)
        Me.prnlbl9.TabIndex = 38
        Me.prnlbl9.Text = "."
        '
        'prnlbl8
        '
        Me.prnlbl8.AutoSize = True
        Me.prnlbl8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.prnlbl8.Location = New System.Drawing.Point(2, 175)
        Me.prnlbl8.Name = "prnlbl8"
        Me.prnlbl8.Size = New System.Drawing.Size(10, 13)
        Me.prnlbl8.TabIndex = 7
        Me.prnlbl8.Text = "."
        '
        'prnlbl7
        '
        Me.prnlbl7.AutoSize = True
        Me.prnlbl7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.prnlbl7.Location = New System.Drawing.Point(2, 150)
        Me.prnlbl7.Name = "prnlbl7"
        Me.prnlbl7.Size = New System.Drawing.Size(10, 13)
        Me.prnlbl7.TabIndex = 6
        Me.prnlbl7.Text = "."
        '
        'prnlbl6
        '
        Me.prnlbl6.AutoSize = True
        Me.prnlbl6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.prnlbl6.Location = New System.Drawing.Point(2, 125)
        Me.prnlbl6.Name = "prnlbl6"
        Me.prnlbl6.Size = New System.Drawing.Size(10, 13)
        Me.prnlbl6.TabIndex = 5
        Me.prnlbl6.Text = "."
        '
        'prnlbl5
        '
        Me.prnlbl5.AutoSize = True
        Me.prnlbl5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.prnlbl5.Location = New System.Drawing.Point(2, 100)
        Me.prnlbl5.Name = "prnlbl5"
        Me.prnlbl5.Size = New System.Drawing.Size(10, 13)
        Me.prnlbl5.TabIndex = 4
        Me.prnlbl5.Text = "."
        '
        'prnlbl4
        '
        Me.prnlbl4.AutoSize = True
        Me.prnlbl4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.prnlbl4.Location = New System.Drawing.Point(2, 75)
        Me.prnlbl4.Name = "prnlbl4"
        Me.prnlbl4.Size = New System.Drawing.Size(10, 13)
        Me.prnlbl4.TabIndex = 3
        Me.prnlbl4.Text = "."
        '
        'prnlbl3
        '
        Me.prnlbl3.AutoSize = True
        Me.prnlbl3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.prnlbl3.Location = New System.Drawing.Point(2, 50)
        Me.prnlbl3.Name = "prnlbl3"
        Me.prnlbl3.Size = New System.Drawing.Size(10, 13)
        Me.prnlbl3.TabIndex = 2
        Me.prnlbl3.Text = "."
        '
        'prnlbl2
        '
        Me.prnlbl2.AutoSize = True
        Me.prnlbl2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.prnlbl2.Location = New System.Drawing.Point(2, 26)
        Me.prnlbl2.Name = "prnlbl2"
        Me.prnlbl2.Size = New System.Drawing.Size(10, 13)
        Me.prnlbl2.TabIndex = 1
        Me.prnlbl2.Text = "."
        '
        'prnlbl1
        '
        Me.prnlbl1.AutoSize = True
        Me.prnlbl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.prnlbl1.Location = New System.Drawing.Point(1, 2)
        Me.prnlbl1.Name = "prnlbl1"
        Me.prnlbl1.Size = New System.Drawing.Size(10, 13)
        Me.prnlbl1.TabIndex = 0
        Me.prnlbl1.Text = "."
        '
        'Search
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnableAllowFocusChange
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(984, 586)
        Me.Controls.Add(Me.Allexceptlbl)
        Me.Controls.Add(Me.minimizbtn)
        Me.Controls.Add(Me.closebtn)
        Me.Controls.Add(Me.Groupentrybtn)
        Me.Controls.Add(Me.photolistlbl)
        Me.Controls.Add(Me.excldeads)
        Me.Controls.Add(Me.Searchhlplbl)
        Me.Controls.Add(Me.VeiwPrintGrbx)
        Me.Controls.Add(Me.Herdslbl)
        Me.Controls.Add(Me.Herdslst)
        Me.Controls.Add(Me.Herdsbtn)
        Me.Controls.Add(Me.Agecountlbl)
        Me.Controls.Add(Me.CalvePhotolst)
        Me.Controls.Add(Me.CalvPhotcountlbl)
        Me.Controls.Add(Me.Itemslst)
        Me.Controls.Add(Me.Findbtn)
        Me.Controls.Add(Me.Searchitemlst)
        Me.Controls.Add(Me.Searchtxbx)
        Me.Controls.Add(Me.SearchProgressBar)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.Cfitemslst)
        Me.Controls.Add(Me.Headcountlbl)
        Me.Controls.Add(Me.SerchCfbtn)
        Me.Controls.Add(Me.Cwitemslst)
        Me.Controls.Add(Me.Foundlist)
        Me.Controls.Add(Me.Entbtn)
        Me.Controls.Add(Me.helpbtn)
        Me.Controls.Add(Me.tocalvebtn)
        Me.Controls.Add(Me.hvcalvdbtn)
        Me.Controls.Add(Me.nophtobtn)
        Me.Controls.Add(Me.Hvphotobtn)
        Me.Controls.Add(Me.VeiwPrintbtn)
        Me.Controls.Add(Me.prntcpbtn)
        Me.Controls.Add(Me.resortbtn)
        Me.Controls.Add(Me.CFresortlst)
        Me.Controls.Add(Me.CWresortlst)
        Me.Controls.Add(Me.SerchCwbtn)
        Me.Controls.Add(Me.foundshowtxbx)
        Me.Controls.Add(Me.CompoundSrchbtn)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Maroon
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Location = New System.Drawing.Point(200, 200)
        Me.Name = "Search"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " Search"
        CType(Me.margncounter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.VeiwPrintGrbx.ResumeLayout(False)
        Me.VeiwPrintGrbx.PerformLayout()
        Me.printtotalsgbx.ResumeLayout(False)
        Me.printtotalsgbx.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
