Partial Class Importcsv

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportcsvFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadCattleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddCattleToHerdToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HerdsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MinimizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CowsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CalvesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CowsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CalvesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AsCowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AsCalfToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Herdlbl = New System.Windows.Forms.Label()
        Me.hrdslbl2 = New System.Windows.Forms.Label()
        Me.Yearlbl = New System.Windows.Forms.Label()
        Me.Yeartxbx = New System.Windows.Forms.TextBox()
        Me.sourcecountlbl = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.entertxlbl = New System.Windows.Forms.Label()
        Me.entertxbx = New System.Windows.Forms.TextBox()
        Me.applybtn = New System.Windows.Forms.Button()
        Me.applytoallbtn = New System.Windows.Forms.Button()
        Me.removbtn = New System.Windows.Forms.Button()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.listinfolbl = New System.Windows.Forms.Label()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.Itemslst = New System.Windows.Forms.ListBox()
        Me.sortlst = New System.Windows.Forms.ListBox()
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar()
        Me.herdlst = New System.Windows.Forms.ListBox()
        Me.Messagetxbx = New System.Windows.Forms.TextBox()
        Me.Addcattleinfotxbx = New System.Windows.Forms.TextBox()
        Me.Helptxbx = New System.Windows.Forms.TextBox()
        Me.backuplbl = New System.Windows.Forms.Label()
        Me.Matchpanel = New System.Windows.Forms.Panel()
        Me.matchlbl = New System.Windows.Forms.Label()
        Me.MatchLabel1 = New System.Windows.Forms.Label()
        Me.Matchradio1 = New System.Windows.Forms.RadioButton()
        Me.MatchRadio2 = New System.Windows.Forms.RadioButton()
        Me.MatchRadio3 = New System.Windows.Forms.RadioButton()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Matchdonelbl = New System.Windows.Forms.Label()
        Me.rmgrbx = New System.Windows.Forms.GroupBox()
        Me.sprdlbl = New System.Windows.Forms.Label()
        Me.HBlbl = New System.Windows.Forms.Label()
        Me.rmlst1 = New System.Windows.Forms.ListBox()
        Me.rmlst2 = New System.Windows.Forms.ListBox()
        Me.rmsavebtn = New System.Windows.Forms.Button()
        Me.rmextbtn = New System.Windows.Forms.Button()
        Me.rmhptxbx = New System.Windows.Forms.TextBox()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Matchpanel.SuspendLayout()
        Me.rmgrbx.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ImportcsvFileToolStripMenuItem, Me.LoadCattleToolStripMenuItem, Me.AddCattleToHerdToolStripMenuItem, Me.HerdsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1000, 24)
        Me.MenuStrip1.TabIndex = 0
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MinimizeToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(44, 20)
        Me.ToolStripMenuItem1.Text = "File"
        '
        'MinimizeToolStripMenuItem
        '
        Me.MinimizeToolStripMenuItem.Name = "MinimizeToolStripMenuItem"
        Me.MinimizeToolStripMenuItem.Size = New System.Drawing.Size(140, 20)
        Me.MinimizeToolStripMenuItem.Text = "Minimize"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(140, 20)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'ImportcsvFileToolStripMenuItem
        '
        Me.ImportcsvFileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CowsToolStripMenuItem1, Me.CalvesToolStripMenuItem1})
        Me.ImportcsvFileToolStripMenuItem.Name = "ImportcsvFileToolStripMenuItem"
        Me.ImportcsvFileToolStripMenuItem.Size = New System.Drawing.Size(128, 20)
        Me.ImportcsvFileToolStripMenuItem.Text = "Import .csv File"
        '
        'CowsToolStripMenuItem1
        '
        Me.CowsToolStripMenuItem1.Name = "CowsToolStripMenuItem1"
        Me.CowsToolStripMenuItem1.Size = New System.Drawing.Size(140, 20)
        Me.CowsToolStripMenuItem1.Text = "Cows"
        '
        'CalvesToolStripMenuItem1
        '
        Me.CalvesToolStripMenuItem1.Name = "CalvesToolStripMenuItem1"
        Me.CalvesToolStripMenuItem1.Size = New System.Drawing.Size(140, 20)
        Me.CalvesToolStripMenuItem1.Text = "Calves"
        '
        'LoadCattleToolStripMenuItem
        '
        Me.LoadCattleToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CowsToolStripMenuItem, Me.CalvesToolStripMenuItem})
        Me.LoadCattleToolStripMenuItem.Name = "LoadCattleToolStripMenuItem"
        Me.LoadCattleToolStripMenuItem.Size = New System.Drawing.Size(72, 20)
        Me.LoadCattleToolStripMenuItem.Text = "Match to"
        '
        'CowsToolStripMenuItem
        '
        Me.CowsToolStripMenuItem.Name = "CowsToolStripMenuItem"
        Me.CowsToolStripMenuItem.Size = New System.Drawing.Size(140, 20)
        Me.CowsToolStripMenuItem.Text = "Cows"
        '
        'CalvesToolStripMenuItem
        '
        Me.CalvesToolStripMenuItem.Name = "CalvesToolStripMenuItem"
        Me.CalvesToolStripMenuItem.Size = New System.Drawing.Size(140, 20)
        Me.CalvesToolStripMenuItem.Text = "Calves"
        '
        'AddCattleToHerdToolStripMenuItem
        '
        Me.AddCattleToHerdToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AsCowToolStripMenuItem, Me.AsCalfToolStripMenuItem})
        Me.AddCattleToHerdToolStripMenuItem.Name = "AddCattleToHerdToolStripMenuItem"
        Me.AddCattleToHerdToolStripMenuItem.Size = New System.Drawing.Size(142, 20)
        Me.AddCattleToHerdToolStripMenuItem.Text = "Add Cattle To Herd"
        '
        'AsCowToolStripMenuItem
        '
        Me.AsCowToolStripMenuItem.Name = "AsCowToolStripMenuItem"
        Me.AsCowToolStripMenuItem.Size = New System.Drawing.Size(140, 20)
        Me.AsCowToolStripMenuItem.Text = "As Cow"
        '
        'AsCalfToolStripMenuItem
        '
        Me.AsCalfToolStripMenuItem.Name = "AsCalfToolStripMenuItem"
        Me.AsCalfToolStripMenuItem.Size = New System.Drawing.Size(140, 20)
        Me.AsCalfToolStripMenuItem.Text = "As Calf"
        '
        'HerdsToolStripMenuItem
        '
        Me.HerdsToolStripMenuItem.Name = "HerdsToolStripMenuItem"
        Me.HerdsToolStripMenuItem.Size = New System.Drawing.Size(51, 20)
        Me.HerdsToolStripMenuItem.Text = "Herds"
        Me.HerdsToolStripMenuItem.Visible = False
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'Herdlbl
        '
        Me.Herdlbl.Location = New System.Drawing.Point(10, 30)
        Me.Herdlbl.Name = "Herdlbl"
        Me.Herdlbl.Size = New System.Drawing.Size(150, 20)
        Me.Herdlbl.TabIndex = 1
        Me.Herdlbl.Text = "Herd"
        '
        'hrdslbl2
        '
        Me.hrdslbl2.Visible = False
        Me.hrdslbl2.Location = New System.Drawing.Point(165, 30)
        Me.hrdslbl2.Name = "hrdslbl2"
        Me.hrdslbl2.Size = New System.Drawing.Size(150, 20)
        Me.hrdslbl2.TabIndex = 2
        Me.hrdslbl2.Text = "Herd"
        '
        'Yearlbl
        '
        Me.Yearlbl.Location = New System.Drawing.Point(330, 30)
        Me.Yearlbl.Name = "Yearlbl"
        Me.Yearlbl.Size = New System.Drawing.Size(90, 20)
        Me.Yearlbl.TabIndex = 3
        Me.Yearlbl.Text = "Calves' year"
        '
        'Yeartxbx
        '
        Me.Yeartxbx.MaxLength = 4
        Me.Yeartxbx.Location = New System.Drawing.Point(420, 28)
        Me.Yeartxbx.Name = "Yeartxbx"
        Me.Yeartxbx.Size = New System.Drawing.Size(50, 20)
        Me.Yeartxbx.TabIndex = 4
        '
        'sourcecountlbl
        '
        Me.sourcecountlbl.Location = New System.Drawing.Point(485, 30)
        Me.sourcecountlbl.Name = "sourcecountlbl"
        Me.sourcecountlbl.Size = New System.Drawing.Size(110, 20)
        Me.sourcecountlbl.TabIndex = 5
        Me.sourcecountlbl.Text = "0 head"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(600, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(390, 20)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Click a column's header to change that column of the row picked; Help tells more"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.entertxlbl)
        Me.Panel1.Controls.Add(Me.entertxbx)
        Me.Panel1.Controls.Add(Me.applybtn)
        Me.Panel1.Controls.Add(Me.applytoallbtn)
        Me.Panel1.Controls.Add(Me.removbtn)
        Me.Panel1.Controls.Add(Me.DateTimePicker1)
        Me.Panel1.Location = New System.Drawing.Point(10, 52)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(980, 34)
        Me.Panel1.TabIndex = 7
        '
        'entertxlbl
        '
        Me.entertxlbl.Location = New System.Drawing.Point(4, 8)
        Me.entertxlbl.Name = "entertxlbl"
        Me.entertxlbl.Size = New System.Drawing.Size(120, 20)
        Me.entertxlbl.TabIndex = 8
        Me.entertxlbl.Text = "Column"
        '
        'entertxbx
        '
        Me.entertxbx.Location = New System.Drawing.Point(128, 6)
        Me.entertxbx.Name = "entertxbx"
        Me.entertxbx.Size = New System.Drawing.Size(250, 20)
        Me.entertxbx.TabIndex = 9
        '
        'applybtn
        '
        Me.applybtn.Enabled = False
        Me.applybtn.Location = New System.Drawing.Point(386, 3)
        Me.applybtn.Name = "applybtn"
        Me.applybtn.Size = New System.Drawing.Size(90, 26)
        Me.applybtn.TabIndex = 10
        Me.applybtn.Text = "Apply"
        '
        'applytoallbtn
        '
        Me.applytoallbtn.Enabled = False
        Me.applytoallbtn.Location = New System.Drawing.Point(480, 3)
        Me.applytoallbtn.Name = "applytoallbtn"
        Me.applytoallbtn.Size = New System.Drawing.Size(100, 26)
        Me.applytoallbtn.TabIndex = 11
        Me.applytoallbtn.Text = "Apply to All"
        '
        'removbtn
        '
        Me.removbtn.Location = New System.Drawing.Point(584, 3)
        Me.removbtn.Name = "removbtn"
        Me.removbtn.Size = New System.Drawing.Size(110, 26)
        Me.removbtn.TabIndex = 12
        Me.removbtn.Text = "Remove Rows"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Visible = False
        Me.DateTimePicker1.Location = New System.Drawing.Point(700, 6)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(170, 20)
        Me.DateTimePicker1.TabIndex = 13
        '
        'listinfolbl
        '
        Me.listinfolbl.Location = New System.Drawing.Point(10, 90)
        Me.listinfolbl.Name = "listinfolbl"
        Me.listinfolbl.Size = New System.Drawing.Size(700, 20)
        Me.listinfolbl.TabIndex = 14
        Me.listinfolbl.Text = "The .csv file's cattle; checked rows are in the herd (Match to)"
        '
        'ListView1
        '
        Me.ListView1.CheckBoxes = True
        Me.ListView1.FullRowSelect = True
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(10, 112)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(980, 520)
        Me.ListView1.TabIndex = 15
        '
        'Itemslst
        '
        Me.Itemslst.Visible = False
        Me.Itemslst.Location = New System.Drawing.Point(400, 112)
        Me.Itemslst.Name = "Itemslst"
        Me.Itemslst.Size = New System.Drawing.Size(180, 200)
        Me.Itemslst.TabIndex = 16
        '
        'sortlst
        '
        Me.sortlst.Visible = False
        Me.sortlst.Location = New System.Drawing.Point(10, 640)
        Me.sortlst.Name = "sortlst"
        Me.sortlst.Size = New System.Drawing.Size(120, 40)
        Me.sortlst.TabIndex = 17
        '
        'ProgressBar2
        '
        Me.ProgressBar2.Visible = False
        Me.ProgressBar2.Location = New System.Drawing.Point(140, 645)
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(300, 20)
        Me.ProgressBar2.TabIndex = 18
        '
        'herdlst
        '
        Me.herdlst.Visible = False
        Me.herdlst.Location = New System.Drawing.Point(10, 50)
        Me.herdlst.Name = "herdlst"
        Me.herdlst.Size = New System.Drawing.Size(150, 60)
        Me.herdlst.TabIndex = 19
        '
        'Messagetxbx
        '
        Me.Messagetxbx.Multiline = True
        Me.Messagetxbx.ReadOnly = True
        Me.Messagetxbx.Visible = False
        Me.Messagetxbx.Location = New System.Drawing.Point(200, 150)
        Me.Messagetxbx.Name = "Messagetxbx"
        Me.Messagetxbx.Size = New System.Drawing.Size(560, 110)
        Me.Messagetxbx.TabIndex = 20
        '
        'Addcattleinfotxbx
        '
        Me.Addcattleinfotxbx.Multiline = True
        Me.Addcattleinfotxbx.ReadOnly = True
        Me.Addcattleinfotxbx.Visible = False
        Me.Addcattleinfotxbx.Location = New System.Drawing.Point(300, 28)
        Me.Addcattleinfotxbx.Name = "Addcattleinfotxbx"
        Me.Addcattleinfotxbx.Size = New System.Drawing.Size(460, 110)
        Me.Addcattleinfotxbx.TabIndex = 21
        Me.Addcattleinfotxbx.Text = "Add Cattle To Herd puts every row of the list into the herd: As Cow makes each row a new cow, As Calf records each row as a calf of the cow named in its Dam column, born in the calves' year. A name already in the herd is not added. Double click to close."
        '
        'Helptxbx
        '
        Me.Helptxbx.Multiline = True
        Me.Helptxbx.ReadOnly = True
        Me.Helptxbx.Visible = False
        Me.Helptxbx.Location = New System.Drawing.Point(50, 40)
        Me.Helptxbx.Name = "Helptxbx"
        Me.Helptxbx.Size = New System.Drawing.Size(700, 500)
        Me.Helptxbx.TabIndex = 22
        Me.Helptxbx.Text = "Import .csv File: pick Cows or Calves and the .csv file; its first row must name the columns. Match each column to a Herd Books field and Save Match (Cows need Name, Calves need Dam). Click a column's header to change that column of the row picked, then Apply or Apply to All; Remove Rows drops the rows picked. Match to: checks the rows whose cattle are in the herd and sends their info to them. Add Cattle To Herd: adds the rows as new cows or as calves of their dams. Double click to close."
        '
        'backuplbl
        '
        Me.backuplbl.BackColor = System.Drawing.Color.LightYellow
        Me.backuplbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.backuplbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.backuplbl.Location = New System.Drawing.Point(200, 300)
        Me.backuplbl.Name = "backuplbl"
        Me.backuplbl.Size = New System.Drawing.Size(600, 60)
        Me.backuplbl.TabIndex = 23
        Me.backuplbl.Text = "Back up your herd files before you import a .csv file. Click here to close this note."
        '
        'Matchpanel
        '
        Me.Matchpanel.Controls.Add(Me.matchlbl)
        Me.Matchpanel.Controls.Add(Me.MatchLabel1)
        Me.Matchpanel.Controls.Add(Me.Matchradio1)
        Me.Matchpanel.Controls.Add(Me.MatchRadio2)
        Me.Matchpanel.Controls.Add(Me.MatchRadio3)
        Me.Matchpanel.Controls.Add(Me.ProgressBar1)
        Me.Matchpanel.Controls.Add(Me.Matchdonelbl)
        Me.Matchpanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Matchpanel.Visible = False
        Me.Matchpanel.Location = New System.Drawing.Point(40, 33)
        Me.Matchpanel.Name = "Matchpanel"
        Me.Matchpanel.Size = New System.Drawing.Size(760, 340)
        Me.Matchpanel.TabIndex = 24
        '
        'matchlbl
        '
        Me.matchlbl.Location = New System.Drawing.Point(10, 10)
        Me.matchlbl.Name = "matchlbl"
        Me.matchlbl.Size = New System.Drawing.Size(730, 60)
        Me.matchlbl.TabIndex = 25
        Me.matchlbl.Text = "Found"
        '
        'MatchLabel1
        '
        Me.MatchLabel1.Location = New System.Drawing.Point(10, 75)
        Me.MatchLabel1.Name = "MatchLabel1"
        Me.MatchLabel1.Size = New System.Drawing.Size(730, 20)
        Me.MatchLabel1.TabIndex = 26
        Me.MatchLabel1.Text = "Double click this panel to close it."
        '
        'Matchradio1
        '
        Me.Matchradio1.Location = New System.Drawing.Point(20, 100)
        Me.Matchradio1.Name = "Matchradio1"
        Me.Matchradio1.Size = New System.Drawing.Size(500, 24)
        Me.Matchradio1.TabIndex = 27
        Me.Matchradio1.Text = "Overwrite the herd's info with the spreadsheet's"
        '
        'MatchRadio2
        '
        Me.MatchRadio2.Location = New System.Drawing.Point(20, 130)
        Me.MatchRadio2.Name = "MatchRadio2"
        Me.MatchRadio2.Size = New System.Drawing.Size(500, 24)
        Me.MatchRadio2.TabIndex = 28
        Me.MatchRadio2.Text = "Add the spreadsheet's info where the herd has none"
        '
        'MatchRadio3
        '
        Me.MatchRadio3.Location = New System.Drawing.Point(20, 160)
        Me.MatchRadio3.Name = "MatchRadio3"
        Me.MatchRadio3.Size = New System.Drawing.Size(500, 24)
        Me.MatchRadio3.TabIndex = 29
        Me.MatchRadio3.Text = "Cancel"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Visible = False
        Me.ProgressBar1.Location = New System.Drawing.Point(20, 200)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(500, 20)
        Me.ProgressBar1.TabIndex = 30
        '
        'Matchdonelbl
        '
        Me.Matchdonelbl.Visible = False
        Me.Matchdonelbl.Location = New System.Drawing.Point(20, 230)
        Me.Matchdonelbl.Name = "Matchdonelbl"
        Me.Matchdonelbl.Size = New System.Drawing.Size(500, 20)
        Me.Matchdonelbl.TabIndex = 31
        Me.Matchdonelbl.Text = "Sent"
        '
        'rmgrbx
        '
        Me.rmgrbx.Controls.Add(Me.sprdlbl)
        Me.rmgrbx.Controls.Add(Me.HBlbl)
        Me.rmgrbx.Controls.Add(Me.rmlst1)
        Me.rmgrbx.Controls.Add(Me.rmlst2)
        Me.rmgrbx.Controls.Add(Me.rmsavebtn)
        Me.rmgrbx.Controls.Add(Me.rmextbtn)
        Me.rmgrbx.Controls.Add(Me.rmhptxbx)
        Me.rmgrbx.Visible = False
        Me.rmgrbx.Location = New System.Drawing.Point(12, 168)
        Me.rmgrbx.Name = "rmgrbx"
        Me.rmgrbx.Size = New System.Drawing.Size(695, 350)
        Me.rmgrbx.TabIndex = 32
        Me.rmgrbx.Text = "Match the spreadsheet's columns to Herd Books"
        '
        'sprdlbl
        '
        Me.sprdlbl.Location = New System.Drawing.Point(10, 20)
        Me.sprdlbl.Name = "sprdlbl"
        Me.sprdlbl.Size = New System.Drawing.Size(320, 20)
        Me.sprdlbl.TabIndex = 33
        Me.sprdlbl.Text = "Spreadsheet columns"
        '
        'HBlbl
        '
        Me.HBlbl.Location = New System.Drawing.Point(340, 20)
        Me.HBlbl.Name = "HBlbl"
        Me.HBlbl.Size = New System.Drawing.Size(200, 20)
        Me.HBlbl.TabIndex = 34
        Me.HBlbl.Text = "Herd Books fields"
        '
        'rmlst1
        '
        Me.rmlst1.Location = New System.Drawing.Point(10, 42)
        Me.rmlst1.Name = "rmlst1"
        Me.rmlst1.Size = New System.Drawing.Size(320, 290)
        Me.rmlst1.TabIndex = 35
        '
        'rmlst2
        '
        Me.rmlst2.Location = New System.Drawing.Point(340, 42)
        Me.rmlst2.Name = "rmlst2"
        Me.rmlst2.Size = New System.Drawing.Size(200, 290)
        Me.rmlst2.TabIndex = 36
        '
        'rmsavebtn
        '
        Me.rmsavebtn.Location = New System.Drawing.Point(555, 42)
        Me.rmsavebtn.Name = "rmsavebtn"
        Me.rmsavebtn.Size = New System.Drawing.Size(125, 30)
        Me.rmsavebtn.TabIndex = 37
        Me.rmsavebtn.Text = "Save Match"
        '
        'rmextbtn
        '
        Me.rmextbtn.Location = New System.Drawing.Point(555, 78)
        Me.rmextbtn.Name = "rmextbtn"
        Me.rmextbtn.Size = New System.Drawing.Size(125, 30)
        Me.rmextbtn.TabIndex = 38
        Me.rmextbtn.Text = "Exit"
        '
        'rmhptxbx
        '
        Me.rmhptxbx.Multiline = True
        Me.rmhptxbx.ReadOnly = True
        Me.rmhptxbx.Location = New System.Drawing.Point(555, 116)
        Me.rmhptxbx.Name = "rmhptxbx"
        Me.rmhptxbx.Size = New System.Drawing.Size(125, 216)
        Me.rmhptxbx.TabIndex = 39
        Me.rmhptxbx.Text = "Pick a column on the left, then its field on the right; a double click on a field also goes on to the next column. A right click on a column leaves it out."
        '
        'Importcsv
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 690)
        Me.Controls.Add(Me.rmgrbx)
        Me.Controls.Add(Me.Matchpanel)
        Me.Controls.Add(Me.backuplbl)
        Me.Controls.Add(Me.Helptxbx)
        Me.Controls.Add(Me.Addcattleinfotxbx)
        Me.Controls.Add(Me.Messagetxbx)
        Me.Controls.Add(Me.herdlst)
        Me.Controls.Add(Me.ProgressBar2)
        Me.Controls.Add(Me.sortlst)
        Me.Controls.Add(Me.Itemslst)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.listinfolbl)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.sourcecountlbl)
        Me.Controls.Add(Me.Yeartxbx)
        Me.Controls.Add(Me.Yearlbl)
        Me.Controls.Add(Me.hrdslbl2)
        Me.Controls.Add(Me.Herdlbl)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Importcsv"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Import a .csv File"
        Me.ToolTip1.SetToolTip(Me.removbtn, "Removes the rows picked from the list")
        Me.ToolTip1.SetToolTip(Me.applytoallbtn, "Puts the value in this column of every row")
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Matchpanel.ResumeLayout(False)
        Me.Matchpanel.PerformLayout()
        Me.rmgrbx.ResumeLayout(False)
        Me.rmgrbx.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
