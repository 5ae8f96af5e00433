Partial Class Grazing

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.LoadCowsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AllCowsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.YearlingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MovedInToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FromSentToPastureToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HerdsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdditionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PreveiwToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MinimizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.herdlbl = New System.Windows.Forms.Label()
        Me.herdslst = New System.Windows.Forms.ListBox()
        Me.filelistbx = New System.Windows.Forms.ListBox()
        Me.breedpstlst = New System.Windows.Forms.ListBox()
        Me.sortlst = New System.Windows.Forms.ListBox()
        Me.itemlbl = New System.Windows.Forms.Label()
        Me.yrtxbx = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.From_lbl = New System.Windows.Forms.Label()
        Me.Pastlist_From = New System.Windows.Forms.ListBox()
        Me.Fromcountlbl = New System.Windows.Forms.Label()
        Me.Selct_all_btn = New System.Windows.Forms.Button()
        Me.Applybtn = New System.Windows.Forms.Button()
        Me.To_lbl = New System.Windows.Forms.Label()
        Me.Pastlist_to = New System.Windows.Forms.ListBox()
        Me.Tocountlbl = New System.Windows.Forms.Label()
        Me.Deletebtn = New System.Windows.Forms.Button()
        Me.Curntlbl = New System.Windows.Forms.Label()
        Me.Currentlstbx = New System.Windows.Forms.ListBox()
        Me.currntcountlbl = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.FromRadioButton = New System.Windows.Forms.RadioButton()
        Me.ToRadioButton = New System.Windows.Forms.RadioButton()
        Me.PstMvelstbx = New System.Windows.Forms.ListBox()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.yrminuslbl = New System.Windows.Forms.Label()
        Me.pastyrtxbx = New System.Windows.Forms.TextBox()
        Me.yrpluslbl = New System.Windows.Forms.Label()
        Me.Savebtn = New System.Windows.Forms.Button()
        Me.savepromtlbl = New System.Windows.Forms.Label()
        Me.Searchlbl = New System.Windows.Forms.Label()
        Me.Infotxtbx = New System.Windows.Forms.TextBox()
        Me.DGVlst = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AdditinonsPanel = New System.Windows.Forms.GroupBox()
        Me.FarmTagRadioButton = New System.Windows.Forms.RadioButton()
        Me.RFIDRadioButton = New System.Windows.Forms.RadioButton()
        Me.Addtaglbl = New System.Windows.Forms.Label()
        Me.Addtagtxbx = New System.Windows.Forms.TextBox()
        Me.AddRFIDlbl = New System.Windows.Forms.Label()
        Me.AddRFIDtxbx = New System.Windows.Forms.TextBox()
        Me.Addhelplbl = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Cancel = New System.Windows.Forms.Label()
        Me.Helptxt = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PrintGrid = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog = New System.Windows.Forms.PrintPreviewDialog()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.AdditinonsPanel.SuspendLayout()
        CType(Me.DGVlst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoadCowsToolStripMenuItem, Me.HerdsToolStripMenuItem1, Me.AdditionsToolStripMenuItem, Me.PrintingToolStripMenuItem, Me.HelpToolStripMenuItem, Me.MinimizeToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1184, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'LoadCowsToolStripMenuItem
        '
        Me.LoadCowsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AllCowsToolStripMenuItem, Me.YearlingsToolStripMenuItem, Me.MovedInToolStripMenuItem, Me.FromSentToPastureToolStripMenuItem})
        Me.LoadCowsToolStripMenuItem.Name = "LoadCowsToolStripMenuItem"
        Me.LoadCowsToolStripMenuItem.Size = New System.Drawing.Size(84, 20)
        Me.LoadCowsToolStripMenuItem.Text = "Load Cows"
        '
        'AllCowsToolStripMenuItem
        '
        Me.AllCowsToolStripMenuItem.Name = "AllCowsToolStripMenuItem"
        Me.AllCowsToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.AllCowsToolStripMenuItem.Text = "All Cows"
        '
        'YearlingsToolStripMenuItem
        '
        Me.YearlingsToolStripMenuItem.Name = "YearlingsToolStripMenuItem"
        Me.YearlingsToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.YearlingsToolStripMenuItem.Text = "Yearlings"
        '
        'MovedInToolStripMenuItem
        '
        Me.MovedInToolStripMenuItem.Name = "MovedInToolStripMenuItem"
        Me.MovedInToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.MovedInToolStripMenuItem.Text = "Moved In"
        '
        'FromSentToPastureToolStripMenuItem
        '
        Me.FromSentToPastureToolStripMenuItem.Name = "FromSentToPastureToolStripMenuItem"
        Me.FromSentToPastureToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.FromSentToPastureToolStripMenuItem.Text = "From Sent to Pasture"
        '
        'HerdsToolStripMenuItem1
        '
        Me.HerdsToolStripMenuItem1.Name = "HerdsToolStripMenuItem1"
        Me.HerdsToolStripMenuItem1.Size = New System.Drawing.Size(52, 20)
        Me.HerdsToolStripMenuItem1.Text = "Herds"
        Me.HerdsToolStripMenuItem1.Visible = False
        '
        'AdditionsToolStripMenuItem
        '
        Me.AdditionsToolStripMenuItem.Name = "AdditionsToolStripMenuItem"
        Me.AdditionsToolStripMenuItem.Size = New System.Drawing.Size(84, 20)
        Me.AdditionsToolStripMenuItem.Text = "Additions"
        '
        'PrintingToolStripMenuItem
        '
        Me.PrintingToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PreveiwToolStripMenuItem, Me.PrintToolStripMenuItem1})
        Me.PrintingToolStripMenuItem.Name = "PrintingToolStripMenuItem"
        Me.PrintingToolStripMenuItem.Size = New System.Drawing.Size(76, 20)
        Me.PrintingToolStripMenuItem.Text = "Printing"
        '
        'PreveiwToolStripMenuItem
        '
        Me.PreveiwToolStripMenuItem.Name = "PreveiwToolStripMenuItem"
        Me.PreveiwToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.PreveiwToolStripMenuItem.Text = "Preview"
        '
        'PrintToolStripMenuItem1
        '
        Me.PrintToolStripMenuItem1.Name = "PrintToolStripMenuItem1"
        Me.PrintToolStripMenuItem1.Size = New System.Drawing.Size(190, 22)
        Me.PrintToolStripMenuItem1.Text = "Print"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'MinimizeToolStripMenuItem
        '
        Me.MinimizeToolStripMenuItem.Name = "MinimizeToolStripMenuItem"
        Me.MinimizeToolStripMenuItem.Size = New System.Drawing.Size(76, 20)
        Me.MinimizeToolStripMenuItem.Text = "Minimize"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'herdlbl
        '
        Me.herdlbl.AutoSize = False
        Me.herdlbl.Location = New System.Drawing.Point(700, 30)
        Me.herdlbl.Name = "herdlbl"
        Me.herdlbl.Size = New System.Drawing.Size(150, 20)
        Me.herdlbl.TabIndex = 1
        Me.herdlbl.Text = "Herd"
        '
        'herdslst
        '
        Me.herdslst.Visible = False
        Me.herdslst.Location = New System.Drawing.Point(300, 24)
        Me.herdslst.Name = "herdslst"
        Me.herdslst.Size = New System.Drawing.Size(120, 60)
        Me.herdslst.TabIndex = 2
        '
        'filelistbx
        '
        Me.filelistbx.Visible = False
        Me.filelistbx.Location = New System.Drawing.Point(10, 24)
        Me.filelistbx.Name = "filelistbx"
        Me.filelistbx.Size = New System.Drawing.Size(150, 100)
        Me.filelistbx.TabIndex = 3
        '
        'breedpstlst
        '
        Me.breedpstlst.Visible = False
        Me.breedpstlst.Location = New System.Drawing.Point(10, 24)
        Me.breedpstlst.Name = "breedpstlst"
        Me.breedpstlst.Size = New System.Drawing.Size(85, 70)
        Me.breedpstlst.TabIndex = 4
        '
        'sortlst
        '
        Me.sortlst.Visible = False
        Me.sortlst.Location = New System.Drawing.Point(10, 24)
        Me.sortlst.Name = "sortlst"
        Me.sortlst.Size = New System.Drawing.Size(85, 70)
        Me.sortlst.TabIndex = 5
        '
        'itemlbl
        '
        Me.itemlbl.Location = New System.Drawing.Point(10, 34)
        Me.itemlbl.Name = "itemlbl"
        Me.itemlbl.Size = New System.Drawing.Size(150, 20)
        Me.itemlbl.TabIndex = 6
        Me.itemlbl.Text = "Year born or bred:"
        '
        'yrtxbx
        '
        Me.yrtxbx.Location = New System.Drawing.Point(160, 31)
        Me.yrtxbx.Name = "yrtxbx"
        Me.yrtxbx.Size = New System.Drawing.Size(50, 20)
        Me.yrtxbx.TabIndex = 7
        Me.yrtxbx.Text = ""
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.RadioButton1)
        Me.Panel1.Controls.Add(Me.RadioButton2)
        Me.Panel1.Location = New System.Drawing.Point(230, 28)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(220, 26)
        Me.Panel1.TabIndex = 8
        '
        'RadioButton1
        '
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(90, 20)
        Me.RadioButton1.TabIndex = 9
        Me.RadioButton1.Text = "Farm Tag"
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(100, 3)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(110, 20)
        Me.RadioButton2.TabIndex = 10
        Me.RadioButton2.Text = "Tag + RFID"
        '
        'From_lbl
        '
        Me.From_lbl.Location = New System.Drawing.Point(10, 62)
        Me.From_lbl.Name = "From_lbl"
        Me.From_lbl.Size = New System.Drawing.Size(170, 18)
        Me.From_lbl.TabIndex = 11
        Me.From_lbl.Text = "From"
        '
        'Pastlist_From
        '
        Me.Pastlist_From.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.Pastlist_From.Location = New System.Drawing.Point(10, 82)
        Me.Pastlist_From.Name = "Pastlist_From"
        Me.Pastlist_From.Size = New System.Drawing.Size(170, 250)
        Me.Pastlist_From.TabIndex = 12
        '
        'Fromcountlbl
        '
        Me.Fromcountlbl.Location = New System.Drawing.Point(10, 336)
        Me.Fromcountlbl.Name = "Fromcountlbl"
        Me.Fromcountlbl.Size = New System.Drawing.Size(170, 18)
        Me.Fromcountlbl.TabIndex = 13
        Me.Fromcountlbl.Text = "0"
        '
        'Selct_all_btn
        '
        Me.Selct_all_btn.Location = New System.Drawing.Point(10, 356)
        Me.Selct_all_btn.Name = "Selct_all_btn"
        Me.Selct_all_btn.Size = New System.Drawing.Size(80, 25)
        Me.Selct_all_btn.TabIndex = 14
        Me.Selct_all_btn.Text = "Select All"
        '
        'Applybtn
        '
        Me.Applybtn.Location = New System.Drawing.Point(95, 356)
        Me.Applybtn.Name = "Applybtn"
        Me.Applybtn.Size = New System.Drawing.Size(85, 25)
        Me.Applybtn.TabIndex = 15
        Me.Applybtn.Text = "Apply >>"
        '
        'To_lbl
        '
        Me.To_lbl.Location = New System.Drawing.Point(200, 62)
        Me.To_lbl.Name = "To_lbl"
        Me.To_lbl.Size = New System.Drawing.Size(170, 18)
        Me.To_lbl.TabIndex = 16
        Me.To_lbl.Text = "To"
        '
        'Pastlist_to
        '
        Me.Pastlist_to.Location = New System.Drawing.Point(200, 82)
        Me.Pastlist_to.Name = "Pastlist_to"
        Me.Pastlist_to.Size = New System.Drawing.Size(170, 250)
        Me.Pastlist_to.TabIndex = 17
        '
        'Tocountlbl
        '
        Me.Tocountlbl.Location = New System.Drawing.Point(200, 336)
        Me.Tocountlbl.Name = "Tocountlbl"
        Me.Tocountlbl.Size = New System.Drawing.Size(170, 18)
        Me.Tocountlbl.TabIndex = 18
        Me.Tocountlbl.Text = "0"
        '
        'Deletebtn
        '
        Me.Deletebtn.Location = New System.Drawing.Point(200, 356)
        Me.Deletebtn.Name = "Deletebtn"
        Me.Deletebtn.Size = New System.Drawing.Size(80, 25)
        Me.Deletebtn.TabIndex = 19
        Me.Deletebtn.Text = "Delete"
        '
        'Curntlbl
        '
        Me.Curntlbl.Location = New System.Drawing.Point(390, 62)
        Me.Curntlbl.Name = "Curntlbl"
        Me.Curntlbl.Size = New System.Drawing.Size(150, 18)
        Me.Curntlbl.TabIndex = 20
        Me.Curntlbl.Text = "Current"
        '
        'Currentlstbx
        '
        Me.Currentlstbx.Location = New System.Drawing.Point(390, 82)
        Me.Currentlstbx.Name = "Currentlstbx"
        Me.Currentlstbx.Size = New System.Drawing.Size(150, 250)
        Me.Currentlstbx.TabIndex = 21
        '
        'currntcountlbl
        '
        Me.currntcountlbl.Location = New System.Drawing.Point(390, 336)
        Me.currntcountlbl.Name = "currntcountlbl"
        Me.currntcountlbl.Size = New System.Drawing.Size(150, 18)
        Me.currntcountlbl.TabIndex = 22
        Me.currntcountlbl.Text = "0"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.FromRadioButton)
        Me.Panel2.Controls.Add(Me.ToRadioButton)
        Me.Panel2.Controls.Add(Me.PstMvelstbx)
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Location = New System.Drawing.Point(560, 60)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(200, 280)
        Me.Panel2.TabIndex = 23
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(5, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(180, 18)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "Pastures"
        '
        'FromRadioButton
        '
        Me.FromRadioButton.Location = New System.Drawing.Point(5, 25)
        Me.FromRadioButton.Name = "FromRadioButton"
        Me.FromRadioButton.Size = New System.Drawing.Size(70, 20)
        Me.FromRadioButton.TabIndex = 25
        Me.FromRadioButton.Text = "From"
        '
        'ToRadioButton
        '
        Me.ToRadioButton.Location = New System.Drawing.Point(90, 25)
        Me.ToRadioButton.Name = "ToRadioButton"
        Me.ToRadioButton.Size = New System.Drawing.Size(70, 20)
        Me.ToRadioButton.TabIndex = 26
        Me.ToRadioButton.Text = "To"
        '
        'PstMvelstbx
        '
        Me.PstMvelstbx.Location = New System.Drawing.Point(5, 50)
        Me.PstMvelstbx.Name = "PstMvelstbx"
        Me.PstMvelstbx.Size = New System.Drawing.Size(185, 220)
        Me.PstMvelstbx.TabIndex = 27
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Location = New System.Drawing.Point(780, 62)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(200, 20)
        Me.DateTimePicker1.TabIndex = 28
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.yrminuslbl)
        Me.Panel3.Controls.Add(Me.pastyrtxbx)
        Me.Panel3.Controls.Add(Me.yrpluslbl)
        Me.Panel3.Location = New System.Drawing.Point(780, 92)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(200, 30)
        Me.Panel3.TabIndex = 29
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(3, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 18)
        Me.Label2.TabIndex = 30
        Me.Label2.Text = "Grazing Year"
        '
        'yrminuslbl
        '
        Me.yrminuslbl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.yrminuslbl.Location = New System.Drawing.Point(90, 5)
        Me.yrminuslbl.Name = "yrminuslbl"
        Me.yrminuslbl.Size = New System.Drawing.Size(19, 19)
        Me.yrminuslbl.TabIndex = 31
        Me.yrminuslbl.Text = "-"
        '
        'pastyrtxbx
        '
        Me.pastyrtxbx.Location = New System.Drawing.Point(112, 4)
        Me.pastyrtxbx.Name = "pastyrtxbx"
        Me.pastyrtxbx.Size = New System.Drawing.Size(50, 20)
        Me.pastyrtxbx.TabIndex = 32
        Me.pastyrtxbx.Text = ""
        '
        'yrpluslbl
        '
        Me.yrpluslbl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.yrpluslbl.Location = New System.Drawing.Point(165, 5)
        Me.yrpluslbl.Name = "yrpluslbl"
        Me.yrpluslbl.Size = New System.Drawing.Size(19, 19)
        Me.yrpluslbl.TabIndex = 33
        Me.yrpluslbl.Text = "+"
        '
        'Savebtn
        '
        Me.Savebtn.Location = New System.Drawing.Point(780, 130)
        Me.Savebtn.Name = "Savebtn"
        Me.Savebtn.Size = New System.Drawing.Size(80, 25)
        Me.Savebtn.TabIndex = 34
        Me.Savebtn.Text = "Save"
        '
        'savepromtlbl
        '
        Me.savepromtlbl.ForeColor = System.Drawing.Color.Red
        Me.savepromtlbl.Visible = False
        Me.savepromtlbl.Location = New System.Drawing.Point(870, 134)
        Me.savepromtlbl.Name = "savepromtlbl"
        Me.savepromtlbl.Size = New System.Drawing.Size(300, 18)
        Me.savepromtlbl.TabIndex = 35
        Me.savepromtlbl.Text = "Move not saved - click Save"
        '
        'Searchlbl
        '
        Me.Searchlbl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Searchlbl.Location = New System.Drawing.Point(780, 165)
        Me.Searchlbl.Name = "Searchlbl"
        Me.Searchlbl.Size = New System.Drawing.Size(60, 18)
        Me.Searchlbl.TabIndex = 36
        Me.Searchlbl.Text = "Search"
        '
        'Infotxtbx
        '
        Me.Infotxtbx.Multiline = True
        Me.Infotxtbx.ReadOnly = True
        Me.Infotxtbx.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Infotxtbx.Visible = False
        Me.Infotxtbx.Location = New System.Drawing.Point(780, 190)
        Me.Infotxtbx.Name = "Infotxtbx"
        Me.Infotxtbx.Size = New System.Drawing.Size(395, 140)
        Me.Infotxtbx.TabIndex = 37
        Me.Infotxtbx.Text = ""
        '
        'DGVlst
        '
        Me.DGVlst.AllowUserToAddRows = False
        Me.DGVlst.AllowUserToDeleteRows = False
        Me.DGVlst.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVlst.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column14, Me.Column15, Me.Column3, Me.Column13, Me.Column8, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column9, Me.Column10, Me.Column11, Me.Column12})
        Me.DGVlst.Location = New System.Drawing.Point(10, 390)
        Me.DGVlst.Name = "DGVlst"
        Me.DGVlst.Size = New System.Drawing.Size(1165, 260)
        Me.DGVlst.TabIndex = 38
        '
        'Column1
        '
        Me.Column1.HeaderText = "Pasture"
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 100
        '
        'Column2
        '
        Me.Column2.HeaderText = "Date In"
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 80
        '
        'Column14
        '
        Me.Column14.HeaderText = "Days Grazed"
        Me.Column14.Name = "Column14"
        Me.Column14.Width = 110
        '
        'Column15
        '
        Me.Column15.HeaderText = "Days Rested"
        Me.Column15.Name = "Column15"
        Me.Column15.Width = 110
        '
        'Column3
        '
        Me.Column3.HeaderText = "Date Out"
        Me.Column3.Name = "Column3"
        Me.Column3.Width = 80
        '
        'Column13
        '
        Me.Column13.HeaderText = "Column13"
        Me.Column13.Name = "Column13"
        Me.Column13.Width = 60
        '
        'Column8
        '
        Me.Column8.HeaderText = "From"
        Me.Column8.Name = "Column8"
        Me.Column8.Width = 80
        '
        'Column4
        '
        Me.Column4.HeaderText = "Column4"
        Me.Column4.Name = "Column4"
        Me.Column4.Width = 60
        '
        'Column5
        '
        Me.Column5.HeaderText = "Column5"
        Me.Column5.Name = "Column5"
        Me.Column5.Width = 60
        '
        'Column6
        '
        Me.Column6.HeaderText = "Column6"
        Me.Column6.Name = "Column6"
        Me.Column6.Width = 60
        '
        'Column7
        '
        Me.Column7.HeaderText = "Column7"
        Me.Column7.Name = "Column7"
        Me.Column7.Width = 60
        '
        'Column9
        '
        Me.Column9.HeaderText = "Column9"
        Me.Column9.Name = "Column9"
        Me.Column9.Width = 60
        '
        'Column10
        '
        Me.Column10.HeaderText = "Column10"
        Me.Column10.Name = "Column10"
        Me.Column10.Width = 60
        '
        'Column11
        '
        Me.Column11.HeaderText = "Column11"
        Me.Column11.Name = "Column11"
        Me.Column11.Width = 60
        '
        'Column12
        '
        Me.Column12.HeaderText = "Column12"
        Me.Column12.Name = "Column12"
        Me.Column12.Width = 60
        '
        'AdditinonsPanel
        '
        Me.AdditinonsPanel.Controls.Add(Me.FarmTagRadioButton)
        Me.AdditinonsPanel.Controls.Add(Me.RFIDRadioButton)
        Me.AdditinonsPanel.Controls.Add(Me.Addtaglbl)
        Me.AdditinonsPanel.Controls.Add(Me.Addtagtxbx)
        Me.AdditinonsPanel.Controls.Add(Me.AddRFIDlbl)
        Me.AdditinonsPanel.Controls.Add(Me.AddRFIDtxbx)
        Me.AdditinonsPanel.Controls.Add(Me.Addhelplbl)
        Me.AdditinonsPanel.Controls.Add(Me.Button1)
        Me.AdditinonsPanel.Controls.Add(Me.Cancel)
        Me.AdditinonsPanel.Visible = False
        Me.AdditinonsPanel.Location = New System.Drawing.Point(400, 134)
        Me.AdditinonsPanel.Name = "AdditinonsPanel"
        Me.AdditinonsPanel.Size = New System.Drawing.Size(330, 134)
        Me.AdditinonsPanel.TabIndex = 39
        Me.AdditinonsPanel.Text = "Additions"
        '
        'FarmTagRadioButton
        '
        Me.FarmTagRadioButton.Location = New System.Drawing.Point(10, 18)
        Me.FarmTagRadioButton.Name = "FarmTagRadioButton"
        Me.FarmTagRadioButton.Size = New System.Drawing.Size(80, 20)
        Me.FarmTagRadioButton.TabIndex = 40
        Me.FarmTagRadioButton.Text = "Farm Tag"
        '
        'RFIDRadioButton
        '
        Me.RFIDRadioButton.Location = New System.Drawing.Point(100, 18)
        Me.RFIDRadioButton.Name = "RFIDRadioButton"
        Me.RFIDRadioButton.Size = New System.Drawing.Size(80, 20)
        Me.RFIDRadioButton.TabIndex = 41
        Me.RFIDRadioButton.Text = "RFID"
        '
        'Addtaglbl
        '
        Me.Addtaglbl.Location = New System.Drawing.Point(10, 44)
        Me.Addtaglbl.Name = "Addtaglbl"
        Me.Addtaglbl.Size = New System.Drawing.Size(70, 18)
        Me.Addtaglbl.TabIndex = 42
        Me.Addtaglbl.Text = "Farm Tag"
        '
        'Addtagtxbx
        '
        Me.Addtagtxbx.Location = New System.Drawing.Point(90, 41)
        Me.Addtagtxbx.Name = "Addtagtxbx"
        Me.Addtagtxbx.Size = New System.Drawing.Size(100, 20)
        Me.Addtagtxbx.TabIndex = 43
        Me.Addtagtxbx.Text = ""
        '
        'AddRFIDlbl
        '
        Me.AddRFIDlbl.Location = New System.Drawing.Point(10, 70)
        Me.AddRFIDlbl.Name = "AddRFIDlbl"
        Me.AddRFIDlbl.Size = New System.Drawing.Size(70, 18)
        Me.AddRFIDlbl.TabIndex = 44
        Me.AddRFIDlbl.Text = "RFID"
        '
        'AddRFIDtxbx
        '
        Me.AddRFIDtxbx.Enabled = False
        Me.AddRFIDtxbx.Location = New System.Drawing.Point(90, 67)
        Me.AddRFIDtxbx.Name = "AddRFIDtxbx"
        Me.AddRFIDtxbx.Size = New System.Drawing.Size(150, 20)
        Me.AddRFIDtxbx.TabIndex = 45
        Me.AddRFIDtxbx.Text = ""
        '
        'Addhelplbl
        '
        Me.Addhelplbl.Location = New System.Drawing.Point(10, 92)
        Me.Addhelplbl.Name = "Addhelplbl"
        Me.Addhelplbl.Size = New System.Drawing.Size(310, 14)
        Me.Addhelplbl.TabIndex = 46
        Me.Addhelplbl.Text = "Type a farm tag or an RFID, then click Add."
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(10, 106)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(70, 24)
        Me.Button1.TabIndex = 47
        Me.Button1.Text = "Add"
        '
        'Cancel
        '
        Me.Cancel.Location = New System.Drawing.Point(100, 110)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(60, 18)
        Me.Cancel.TabIndex = 48
        Me.Cancel.Text = "Cancel"
        '
        'Helptxt
        '
        Me.Helptxt.Multiline = True
        Me.Helptxt.ReadOnly = True
        Me.Helptxt.Visible = False
        Me.Helptxt.Location = New System.Drawing.Point(290, 40)
        Me.Helptxt.Name = "Helptxt"
        Me.Helptxt.Size = New System.Drawing.Size(680, 580)
        Me.Helptxt.TabIndex = 49
        Me.Helptxt.Text = "Load Cows or Additions fill the From list; From or To, then a pasture, picks the ends of a move. Pick cattle in the From list (or Select All), set the date, Apply, then Save: the grid keeps each pasture's dates and days grazed and rested. Clicking an animal in the To list moves it back; Delete, then an animal, removes it. Double-click to close."
        Me.ToolTip1.SetToolTip(Me.yrtxbx, "Year the yearlings were born, or year of the breeding pastures")
        Me.ToolTip1.SetToolTip(Me.pastyrtxbx, "Grazing year")
        Me.ToolTip1.SetToolTip(Me.Searchlbl, "Find the pasture an animal is in")
        Me.ToolTip1.SetToolTip(Me.DateTimePicker1, "Date of the move")
        Me.ToolTip1.SetToolTip(Me.Applybtn, "Move the selected cattle to the To pasture")
        Me.ToolTip1.SetToolTip(Me.Deletebtn, "Click, then click an animal in the To list to delete it")
        Me.ToolTip1.SetToolTip(Me.PstMvelstbx, "Pick From or To, then a pasture")
        '
        'PrintGrid
        '
        Me.PrintGrid.DocumentName = "Grazing"
        '
        'PrintPreviewDialog
        '
        Me.PrintPreviewDialog.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog.Document = Me.PrintGrid
        Me.PrintPreviewDialog.Enabled = True
        Me.PrintPreviewDialog.Name = "PrintPreviewDialog"
        Me.PrintPreviewDialog.Visible = False
        '
        'Grazing
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1184, 661)
        Me.Controls.Add(Me.Helptxt)
        Me.Controls.Add(Me.AdditinonsPanel)
        Me.Controls.Add(Me.DGVlst)
        Me.Controls.Add(Me.Infotxtbx)
        Me.Controls.Add(Me.Searchlbl)
        Me.Controls.Add(Me.savepromtlbl)
        Me.Controls.Add(Me.Savebtn)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.currntcountlbl)
        Me.Controls.Add(Me.Currentlstbx)
        Me.Controls.Add(Me.Curntlbl)
        Me.Controls.Add(Me.Deletebtn)
        Me.Controls.Add(Me.Tocountlbl)
        Me.Controls.Add(Me.Pastlist_to)
        Me.Controls.Add(Me.To_lbl)
        Me.Controls.Add(Me.Applybtn)
        Me.Controls.Add(Me.Selct_all_btn)
        Me.Controls.Add(Me.Fromcountlbl)
        Me.Controls.Add(Me.Pastlist_From)
        Me.Controls.Add(Me.From_lbl)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.yrtxbx)
        Me.Controls.Add(Me.itemlbl)
        Me.Controls.Add(Me.sortlst)
        Me.Controls.Add(Me.breedpstlst)
        Me.Controls.Add(Me.filelistbx)
        Me.Controls.Add(Me.herdslst)
        Me.Controls.Add(Me.herdlbl)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Grazing"
        Me.Text = "Grazing"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.AdditinonsPanel.ResumeLayout(False)
        Me.AdditinonsPanel.PerformLayout()
        CType(Me.DGVlst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
