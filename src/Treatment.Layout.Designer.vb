Partial Class Treatment

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.LoadCowsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadCalvesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadMoveInToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TreatmentFilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAscsvFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ForEmailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ForBixsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PreveiwToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HerdsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LinksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MinimizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.yrbortxbx = New System.Windows.Forms.TextBox()
        Me.selectlbl = New System.Windows.Forms.Label()
        Me.sourcecountlbl = New System.Windows.Forms.Label()
        Me.Sourcelst = New System.Windows.Forms.ListBox()
        Me.Treat_Allbtn = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Malebtn = New System.Windows.Forms.Button()
        Me.Femalebtn = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.yearborntxbx = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.gridcountlbl = New System.Windows.Forms.Label()
        Me.Itemlbl = New System.Windows.Forms.Label()
        Me.Inputtxbx = New System.Windows.Forms.TextBox()
        Me.applyitembtn = New System.Windows.Forms.Button()
        Me.Toallblt = New System.Windows.Forms.Button()
        Me.EdTreatbtn = New System.Windows.Forms.Button()
        Me.Trwaitlbl = New System.Windows.Forms.Label()
        Me.counterlbl = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.MedsGrid = New System.Windows.Forms.DataGridView()
        Me.Helptxbx = New System.Windows.Forms.TextBox()
        Me.herdslbl = New System.Windows.Forms.Label()
        Me.herdslst = New System.Windows.Forms.ListBox()
        Me.trfileslst = New System.Windows.Forms.ListBox()
        Me.deletelst = New System.Windows.Forms.ListBox()
        Me.MInfilelst = New System.Windows.Forms.ListBox()
        Me.ToPrintlstbx = New System.Windows.Forms.CheckedListBox()
        Me.CSVlstbx = New System.Windows.Forms.CheckedListBox()
        Me.sortlst = New System.Windows.Forms.ListBox()
        Me.Treatbx = New System.Windows.Forms.ListBox()
        Me.updownpln = New System.Windows.Forms.Panel()
        Me.GridSortup = New System.Windows.Forms.Button()
        Me.Gridsortdwn = New System.Windows.Forms.Button()
        Me.Searchbox = New System.Windows.Forms.GroupBox()
        Me.ftglbl = New System.Windows.Forms.Label()
        Me.Ftgtxbx = New System.Windows.Forms.TextBox()
        Me.Sxlbl = New System.Windows.Forms.Label()
        Me.Sxtxbx = New System.Windows.Forms.TextBox()
        Me.Cclbl = New System.Windows.Forms.Label()
        Me.Cctxbx = New System.Windows.Forms.TextBox()
        Me.Serchbtn = New System.Windows.Forms.Button()
        Me.searchtxtbx = New System.Windows.Forms.RichTextBox()
        Me.Websitelst = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.MedsPanel = New System.Windows.Forms.Panel()
        Me.medlbl = New System.Windows.Forms.Label()
        Me.Medscloselbl = New System.Windows.Forms.Label()
        Me.MedsLbl1 = New System.Windows.Forms.Label()
        Me.Medslbl2 = New System.Windows.Forms.Label()
        Me.Label1Medslbl3 = New System.Windows.Forms.Label()
        Me.Meslbl4 = New System.Windows.Forms.Label()
        Me.Medslist = New System.Windows.Forms.ListBox()
        Me.MedsNewpnl = New System.Windows.Forms.Panel()
        Me.admedlbl1 = New System.Windows.Forms.Label()
        Me.addmedtxtbx = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Addrouttxbx = New System.Windows.Forms.TextBox()
        Me.Addwdtxbx = New System.Windows.Forms.TextBox()
        Me.Medsroutelstbx = New System.Windows.Forms.ListBox()
        Me.MedsSavebtn = New System.Windows.Forms.Button()
        Me.MedsAddnewbtn = New System.Windows.Forms.Button()
        Me.MedsEditbtn = New System.Windows.Forms.Button()
        Me.Deletmedbtn = New System.Windows.Forms.Button()
        Me.Medshelpbtn = New System.Windows.Forms.Button()
        Me.Medshelp = New System.Windows.Forms.TextBox()
        Me.Medtyplbl = New System.Windows.Forms.Label()
        Me.MedsTextBox = New System.Windows.Forms.TextBox()
        Me.Doselbl = New System.Windows.Forms.Label()
        Me.dosetxbx = New System.Windows.Forms.TextBox()
        Me.Medhealthlbl = New System.Windows.Forms.Label()
        Me.newhealthtxbx = New System.Windows.Forms.TextBox()
        Me.Heathlstbx = New System.Windows.Forms.ListBox()
        Me.MedsDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.MedsselcAllbtn = New System.Windows.Forms.Label()
        Me.MedsUnselcAllbtn = New System.Windows.Forms.Label()
        Me.Medsapplybtn = New System.Windows.Forms.Label()
        Me.Edpanel = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Edclosebtn = New System.Windows.Forms.Label()
        Me.EdListbx = New System.Windows.Forms.CheckedListBox()
        Me.Edselctallbtn = New System.Windows.Forms.Label()
        Me.EdUnselctallbtn = New System.Windows.Forms.Label()
        Me.EdMedTypelbl = New System.Windows.Forms.Label()
        Me.Edittyptxbx = New System.Windows.Forms.TextBox()
        Me.NewMedslstbx = New System.Windows.Forms.ListBox()
        Me.EdApplybtn = New System.Windows.Forms.Label()
        Me.EdCancelbtn = New System.Windows.Forms.Label()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PrintGrid = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog = New System.Windows.Forms.PrintPreviewDialog()
        Me.MenuStrip1.SuspendLayout()
        Me.updownpln.SuspendLayout()
        Me.Searchbox.SuspendLayout()
        Me.Websitelst.SuspendLayout()
        Me.MedsPanel.SuspendLayout()
        Me.MedsNewpnl.SuspendLayout()
        Me.Edpanel.SuspendLayout()
        CType(Me.MedsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoadCowsToolStripMenuItem, Me.LoadCalvesToolStripMenuItem, Me.LoadMoveInToolStripMenuItem, Me.TreatmentFilesToolStripMenuItem, Me.PrintToolStripMenuItem, Me.SearchToolStripMenuItem, Me.ClearToolStripMenuItem, Me.HerdsToolStripMenuItem, Me.LinksToolStripMenuItem, Me.HelpToolStripMenuItem, Me.MinimizeToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(984, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'LoadCowsToolStripMenuItem
        '
        Me.LoadCowsToolStripMenuItem.Name = "LoadCowsToolStripMenuItem"
        Me.LoadCowsToolStripMenuItem.Size = New System.Drawing.Size(84, 20)
        Me.LoadCowsToolStripMenuItem.Text = "Load Cows"
        '
        'LoadCalvesToolStripMenuItem
        '
        Me.LoadCalvesToolStripMenuItem.Name = "LoadCalvesToolStripMenuItem"
        Me.LoadCalvesToolStripMenuItem.Size = New System.Drawing.Size(100, 20)
        Me.LoadCalvesToolStripMenuItem.Text = "Load Calves"
        '
        'LoadMoveInToolStripMenuItem
        '
        Me.LoadMoveInToolStripMenuItem.Name = "LoadMoveInToolStripMenuItem"
        Me.LoadMoveInToolStripMenuItem.Size = New System.Drawing.Size(100, 20)
        Me.LoadMoveInToolStripMenuItem.Text = "Load MoveIn"
        '
        'TreatmentFilesToolStripMenuItem
        '
        Me.TreatmentFilesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.SaveToolStripMenuItem, Me.SaveAscsvFileToolStripMenuItem, Me.DeleteFileToolStripMenuItem})
        Me.TreatmentFilesToolStripMenuItem.Name = "TreatmentFilesToolStripMenuItem"
        Me.TreatmentFilesToolStripMenuItem.Size = New System.Drawing.Size(132, 20)
        Me.TreatmentFilesToolStripMenuItem.Text = "Treatment Files"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.OpenToolStripMenuItem.Text = "Open"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.SaveToolStripMenuItem.Text = "Save"
        '
        'SaveAscsvFileToolStripMenuItem
        '
        Me.SaveAscsvFileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ForEmailToolStripMenuItem, Me.ForBixsToolStripMenuItem})
        Me.SaveAscsvFileToolStripMenuItem.Name = "SaveAscsvFileToolStripMenuItem"
        Me.SaveAscsvFileToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.SaveAscsvFileToolStripMenuItem.Text = "Save As csv File"
        '
        'ForEmailToolStripMenuItem
        '
        Me.ForEmailToolStripMenuItem.Name = "ForEmailToolStripMenuItem"
        Me.ForEmailToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.ForEmailToolStripMenuItem.Text = "For Email"
        '
        'ForBixsToolStripMenuItem
        '
        Me.ForBixsToolStripMenuItem.Name = "ForBixsToolStripMenuItem"
        Me.ForBixsToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.ForBixsToolStripMenuItem.Text = "For Bixs"
        '
        'DeleteFileToolStripMenuItem
        '
        Me.DeleteFileToolStripMenuItem.Name = "DeleteFileToolStripMenuItem"
        Me.DeleteFileToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.DeleteFileToolStripMenuItem.Text = "Delete File"
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PreveiwToolStripMenuItem, Me.PrintToolStripMenuItem1})
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.PrintToolStripMenuItem.Text = "Print"
        '
        'PreveiwToolStripMenuItem
        '
        Me.PreveiwToolStripMenuItem.Name = "PreveiwToolStripMenuItem"
        Me.PreveiwToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.PreveiwToolStripMenuItem.Text = "Preveiw"
        '
        'PrintToolStripMenuItem1
        '
        Me.PrintToolStripMenuItem1.Name = "PrintToolStripMenuItem1"
        Me.PrintToolStripMenuItem1.Size = New System.Drawing.Size(160, 22)
        Me.PrintToolStripMenuItem1.Text = "Print"
        '
        'SearchToolStripMenuItem
        '
        Me.SearchToolStripMenuItem.Name = "SearchToolStripMenuItem"
        Me.SearchToolStripMenuItem.Size = New System.Drawing.Size(60, 20)
        Me.SearchToolStripMenuItem.Text = "Search"
        '
        'ClearToolStripMenuItem
        '
        Me.ClearToolStripMenuItem.Name = "ClearToolStripMenuItem"
        Me.ClearToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.ClearToolStripMenuItem.Text = "Clear"
        '
        'HerdsToolStripMenuItem
        '
        Me.HerdsToolStripMenuItem.Name = "HerdsToolStripMenuItem"
        Me.HerdsToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.HerdsToolStripMenuItem.Text = "Herds"
        Me.HerdsToolStripMenuItem.Visible = False
        '
        'LinksToolStripMenuItem
        '
        Me.LinksToolStripMenuItem.Name = "LinksToolStripMenuItem"
        Me.LinksToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.LinksToolStripMenuItem.Text = "Links"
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
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Calves born in"
        '
        'yrbortxbx
        '
        Me.yrbortxbx.Location = New System.Drawing.Point(105, 28)
        Me.yrbortxbx.Name = "yrbortxbx"
        Me.yrbortxbx.Size = New System.Drawing.Size(60, 20)
        Me.yrbortxbx.TabIndex = 2
        Me.yrbortxbx.Text = ""
        '
        'selectlbl
        '
        Me.selectlbl.Location = New System.Drawing.Point(10, 56)
        Me.selectlbl.Name = "selectlbl"
        Me.selectlbl.Size = New System.Drawing.Size(80, 18)
        Me.selectlbl.TabIndex = 3
        Me.selectlbl.Text = "Animals:"
        '
        'sourcecountlbl
        '
        Me.sourcecountlbl.Location = New System.Drawing.Point(95, 56)
        Me.sourcecountlbl.Name = "sourcecountlbl"
        Me.sourcecountlbl.Size = New System.Drawing.Size(115, 18)
        Me.sourcecountlbl.TabIndex = 4
        Me.sourcecountlbl.Text = ""
        '
        'Sourcelst
        '
        Me.Sourcelst.FormattingEnabled = True
        Me.Sourcelst.Location = New System.Drawing.Point(10, 78)
        Me.Sourcelst.Name = "Sourcelst"
        Me.Sourcelst.Size = New System.Drawing.Size(200, 450)
        Me.Sourcelst.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.Sourcelst, "Click an animal to move it to the treatment list")
        '
        'Treat_Allbtn
        '
        Me.Treat_Allbtn.Location = New System.Drawing.Point(10, 538)
        Me.Treat_Allbtn.Name = "Treat_Allbtn"
        Me.Treat_Allbtn.Size = New System.Drawing.Size(95, 25)
        Me.Treat_Allbtn.TabIndex = 6
        Me.Treat_Allbtn.Text = "Select All"
        Me.Treat_Allbtn.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(112, 543)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 18)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "or click each one"
        '
        'Malebtn
        '
        Me.Malebtn.Location = New System.Drawing.Point(10, 568)
        Me.Malebtn.Name = "Malebtn"
        Me.Malebtn.Size = New System.Drawing.Size(95, 25)
        Me.Malebtn.TabIndex = 8
        Me.Malebtn.Text = "Males"
        Me.Malebtn.BackColor = System.Drawing.Color.Ivory
        Me.Malebtn.Visible = False
        '
        'Femalebtn
        '
        Me.Femalebtn.Location = New System.Drawing.Point(115, 568)
        Me.Femalebtn.Name = "Femalebtn"
        Me.Femalebtn.Size = New System.Drawing.Size(95, 25)
        Me.Femalebtn.TabIndex = 9
        Me.Femalebtn.Text = "Females"
        Me.Femalebtn.BackColor = System.Drawing.Color.Ivory
        Me.Femalebtn.Visible = False
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(10, 602)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 18)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Year born"
        '
        'yearborntxbx
        '
        Me.yearborntxbx.Location = New System.Drawing.Point(85, 600)
        Me.yearborntxbx.Name = "yearborntxbx"
        Me.yearborntxbx.Size = New System.Drawing.Size(60, 20)
        Me.yearborntxbx.TabIndex = 11
        Me.yearborntxbx.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(10, 628)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(210, 18)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Pick lists close as you leave them"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(210, 32)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(60, 18)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "Animals to"
        '
        'gridcountlbl
        '
        Me.gridcountlbl.Location = New System.Drawing.Point(275, 32)
        Me.gridcountlbl.Name = "gridcountlbl"
        Me.gridcountlbl.Size = New System.Drawing.Size(60, 18)
        Me.gridcountlbl.TabIndex = 14
        Me.gridcountlbl.Text = "0 Hd"
        '
        'Itemlbl
        '
        Me.Itemlbl.Location = New System.Drawing.Point(335, 32)
        Me.Itemlbl.Name = "Itemlbl"
        Me.Itemlbl.Size = New System.Drawing.Size(85, 18)
        Me.Itemlbl.TabIndex = 15
        Me.Itemlbl.Text = "Column"
        '
        'Inputtxbx
        '
        Me.Inputtxbx.Location = New System.Drawing.Point(420, 30)
        Me.Inputtxbx.Name = "Inputtxbx"
        Me.Inputtxbx.Size = New System.Drawing.Size(120, 20)
        Me.Inputtxbx.TabIndex = 16
        Me.Inputtxbx.Text = ""
        Me.ToolTip1.SetToolTip(Me.Inputtxbx, "Type a value for the chosen column")
        '
        'applyitembtn
        '
        Me.applyitembtn.Location = New System.Drawing.Point(545, 28)
        Me.applyitembtn.Name = "applyitembtn"
        Me.applyitembtn.Size = New System.Drawing.Size(80, 24)
        Me.applyitembtn.TabIndex = 17
        Me.applyitembtn.Text = "To Selected"
        Me.applyitembtn.UseVisualStyleBackColor = True
        '
        'Toallblt
        '
        Me.Toallblt.Location = New System.Drawing.Point(630, 28)
        Me.Toallblt.Name = "Toallblt"
        Me.Toallblt.Size = New System.Drawing.Size(60, 24)
        Me.Toallblt.TabIndex = 18
        Me.Toallblt.Text = "To All"
        Me.Toallblt.UseVisualStyleBackColor = True
        '
        'EdTreatbtn
        '
        Me.EdTreatbtn.Location = New System.Drawing.Point(695, 28)
        Me.EdTreatbtn.Name = "EdTreatbtn"
        Me.EdTreatbtn.Size = New System.Drawing.Size(100, 24)
        Me.EdTreatbtn.TabIndex = 19
        Me.EdTreatbtn.Text = "Edit Treatment"
        Me.EdTreatbtn.UseVisualStyleBackColor = True
        '
        'Trwaitlbl
        '
        Me.Trwaitlbl.Location = New System.Drawing.Point(800, 32)
        Me.Trwaitlbl.Name = "Trwaitlbl"
        Me.Trwaitlbl.Size = New System.Drawing.Size(90, 18)
        Me.Trwaitlbl.TabIndex = 20
        Me.Trwaitlbl.Text = "Please Wait----"
        Me.Trwaitlbl.Visible = False
        '
        'counterlbl
        '
        Me.counterlbl.Location = New System.Drawing.Point(895, 32)
        Me.counterlbl.Name = "counterlbl"
        Me.counterlbl.Size = New System.Drawing.Size(90, 18)
        Me.counterlbl.TabIndex = 21
        Me.counterlbl.Text = ""
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(800, 50)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(180, 8)
        Me.ProgressBar1.TabIndex = 22
        Me.ProgressBar1.Visible = False
        '
        'MedsGrid
        '
        Me.MedsGrid.AllowUserToAddRows = False
        Me.MedsGrid.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.MedsGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.MedsGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column8, Me.Column6, Me.Column9, Me.Column7, Me.Column10, Me.Column11, Me.Column12})
        Me.MedsGrid.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.MedsGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.MedsGrid.Location = New System.Drawing.Point(230, 62)
        Me.MedsGrid.Name = "MedsGrid"
        Me.MedsGrid.Size = New System.Drawing.Size(740, 560)
        Me.MedsGrid.TabIndex = 23
        Me.ToolTip1.SetToolTip(Me.MedsGrid, "Select the animals, then Apply a medication." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Click a heading to sort, a cell to choose its column")
        '
        'Helptxbx
        '
        Me.Helptxbx.Location = New System.Drawing.Point(230, 62)
        Me.Helptxbx.Multiline = True
        Me.Helptxbx.Name = "Helptxbx"
        Me.Helptxbx.Size = New System.Drawing.Size(670, 490)
        Me.Helptxbx.TabIndex = 24
        Me.Helptxbx.Text = "Load Cows, or type the year and Load Calves, or Load MoveIn. Click the animals to treat (or Select All, Males, Females, a Year born, or Search): they move to the list. Choose a medication in the Medications panel, its dose, health problem and date, select the animals and Apply. Each animal gets the treatment, its withdrawal days and the withdrawal date; the cow or calf page shows it too. Treatment Files saves, opens, deletes and saves as csv for email or BIXS. Click this help to close it."
        Me.Helptxbx.ReadOnly = True
        Me.Helptxbx.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Helptxbx.Visible = False
        '
        'herdslbl
        '
        Me.herdslbl.Location = New System.Drawing.Point(600, 24)
        Me.herdslbl.Name = "herdslbl"
        Me.herdslbl.Size = New System.Drawing.Size(120, 18)
        Me.herdslbl.TabIndex = 25
        Me.herdslbl.Text = "Herdbook"
        Me.herdslbl.Visible = False
        '
        'herdslst
        '
        Me.herdslst.FormattingEnabled = True
        Me.herdslst.Location = New System.Drawing.Point(600, 24)
        Me.herdslst.Name = "herdslst"
        Me.herdslst.Size = New System.Drawing.Size(120, 80)
        Me.herdslst.TabIndex = 26
        Me.herdslst.Visible = False
        '
        'trfileslst
        '
        Me.trfileslst.FormattingEnabled = True
        Me.trfileslst.Location = New System.Drawing.Point(260, 24)
        Me.trfileslst.Name = "trfileslst"
        Me.trfileslst.Size = New System.Drawing.Size(200, 200)
        Me.trfileslst.TabIndex = 27
        Me.trfileslst.Visible = False
        '
        'deletelst
        '
        Me.deletelst.FormattingEnabled = True
        Me.deletelst.Location = New System.Drawing.Point(260, 24)
        Me.deletelst.Name = "deletelst"
        Me.deletelst.Size = New System.Drawing.Size(200, 200)
        Me.deletelst.TabIndex = 28
        Me.deletelst.Visible = False
        '
        'MInfilelst
        '
        Me.MInfilelst.FormattingEnabled = True
        Me.MInfilelst.Location = New System.Drawing.Point(160, 24)
        Me.MInfilelst.Name = "MInfilelst"
        Me.MInfilelst.Size = New System.Drawing.Size(200, 200)
        Me.MInfilelst.TabIndex = 29
        Me.MInfilelst.Visible = False
        '
        'ToPrintlstbx
        '
        Me.ToPrintlstbx.Items.AddRange(New Object() {"Tag", "Year Born", "CCIA#", "Sex", "Health", "Treatment", "Dose", "Route", "Date", "W/D Days", "Withdrawal Date", "Days Left"})
        Me.ToPrintlstbx.FormattingEnabled = True
        Me.ToPrintlstbx.Location = New System.Drawing.Point(720, 24)
        Me.ToPrintlstbx.Name = "ToPrintlstbx"
        Me.ToPrintlstbx.Size = New System.Drawing.Size(180, 200)
        Me.ToPrintlstbx.TabIndex = 30
        Me.ToPrintlstbx.Visible = False
        '
        'CSVlstbx
        '
        Me.CSVlstbx.Items.AddRange(New Object() {"Tag", "Year Born", "CCIA#", "Sex", "Health", "Treatment", "Dose", "Route", "Date", "W/D Days", "Withdrawal Date", "Days Left"})
        Me.CSVlstbx.FormattingEnabled = True
        Me.CSVlstbx.Location = New System.Drawing.Point(720, 24)
        Me.CSVlstbx.Name = "CSVlstbx"
        Me.CSVlstbx.Size = New System.Drawing.Size(180, 200)
        Me.CSVlstbx.TabIndex = 31
        Me.CSVlstbx.Visible = False
        '
        'sortlst
        '
        Me.sortlst.FormattingEnabled = True
        Me.sortlst.Sorted = True
        Me.sortlst.Location = New System.Drawing.Point(10, 78)
        Me.sortlst.Name = "sortlst"
        Me.sortlst.Size = New System.Drawing.Size(100, 40)
        Me.sortlst.TabIndex = 32
        Me.sortlst.Visible = False
        '
        'Treatbx
        '
        Me.Treatbx.FormattingEnabled = True
        Me.Treatbx.Location = New System.Drawing.Point(600, 100)
        Me.Treatbx.Name = "Treatbx"
        Me.Treatbx.Size = New System.Drawing.Size(260, 120)
        Me.Treatbx.TabIndex = 33
        Me.Treatbx.Visible = False
        '
        'updownpln
        '
        Me.updownpln.Controls.Add(Me.GridSortup)
        Me.updownpln.Controls.Add(Me.Gridsortdwn)
        Me.updownpln.Location = New System.Drawing.Point(500, 62)
        Me.updownpln.Name = "updownpln"
        Me.updownpln.Size = New System.Drawing.Size(180, 35)
        Me.updownpln.TabIndex = 34
        Me.updownpln.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.updownpln.Visible = False
        '
        'GridSortup
        '
        Me.GridSortup.Location = New System.Drawing.Point(5, 4)
        Me.GridSortup.Name = "GridSortup"
        Me.GridSortup.Size = New System.Drawing.Size(80, 25)
        Me.GridSortup.TabIndex = 35
        Me.GridSortup.Text = "Sort Up"
        Me.GridSortup.UseVisualStyleBackColor = True
        '
        'Gridsortdwn
        '
        Me.Gridsortdwn.Location = New System.Drawing.Point(90, 4)
        Me.Gridsortdwn.Name = "Gridsortdwn"
        Me.Gridsortdwn.Size = New System.Drawing.Size(80, 25)
        Me.Gridsortdwn.TabIndex = 36
        Me.Gridsortdwn.Text = "Sort Down"
        Me.Gridsortdwn.UseVisualStyleBackColor = True
        '
        'Searchbox
        '
        Me.Searchbox.Controls.Add(Me.ftglbl)
        Me.Searchbox.Controls.Add(Me.Ftgtxbx)
        Me.Searchbox.Controls.Add(Me.Sxlbl)
        Me.Searchbox.Controls.Add(Me.Sxtxbx)
        Me.Searchbox.Controls.Add(Me.Cclbl)
        Me.Searchbox.Controls.Add(Me.Cctxbx)
        Me.Searchbox.Controls.Add(Me.Serchbtn)
        Me.Searchbox.Location = New System.Drawing.Point(230, 62)
        Me.Searchbox.Name = "Searchbox"
        Me.Searchbox.Size = New System.Drawing.Size(330, 130)
        Me.Searchbox.TabIndex = 37
        Me.Searchbox.Text = "Search: type a tag or CCIA#"
        Me.Searchbox.Visible = False
        '
        'ftglbl
        '
        Me.ftglbl.Location = New System.Drawing.Point(10, 25)
        Me.ftglbl.Name = "ftglbl"
        Me.ftglbl.Size = New System.Drawing.Size(60, 18)
        Me.ftglbl.TabIndex = 38
        Me.ftglbl.Text = "Tag"
        '
        'Ftgtxbx
        '
        Me.Ftgtxbx.Location = New System.Drawing.Point(75, 22)
        Me.Ftgtxbx.Name = "Ftgtxbx"
        Me.Ftgtxbx.Size = New System.Drawing.Size(120, 20)
        Me.Ftgtxbx.TabIndex = 39
        Me.Ftgtxbx.Text = ""
        '
        'Sxlbl
        '
        Me.Sxlbl.Location = New System.Drawing.Point(10, 52)
        Me.Sxlbl.Name = "Sxlbl"
        Me.Sxlbl.Size = New System.Drawing.Size(60, 18)
        Me.Sxlbl.TabIndex = 40
        Me.Sxlbl.Text = "Sex"
        '
        'Sxtxbx
        '
        Me.Sxtxbx.Location = New System.Drawing.Point(75, 49)
        Me.Sxtxbx.Name = "Sxtxbx"
        Me.Sxtxbx.Size = New System.Drawing.Size(40, 20)
        Me.Sxtxbx.TabIndex = 41
        Me.Sxtxbx.Text = ""
        Me.ToolTip1.SetToolTip(Me.Sxtxbx, "Click for F or M")
        '
        'Cclbl
        '
        Me.Cclbl.Location = New System.Drawing.Point(10, 79)
        Me.Cclbl.Name = "Cclbl"
        Me.Cclbl.Size = New System.Drawing.Size(60, 18)
        Me.Cclbl.TabIndex = 42
        Me.Cclbl.Text = "CCIA#"
        '
        'Cctxbx
        '
        Me.Cctxbx.Location = New System.Drawing.Point(75, 76)
        Me.Cctxbx.Name = "Cctxbx"
        Me.Cctxbx.Size = New System.Drawing.Size(160, 20)
        Me.Cctxbx.TabIndex = 43
        Me.Cctxbx.Text = ""
        '
        'Serchbtn
        '
        Me.Serchbtn.Location = New System.Drawing.Point(245, 74)
        Me.Serchbtn.Name = "Serchbtn"
        Me.Serchbtn.Size = New System.Drawing.Size(75, 25)
        Me.Serchbtn.TabIndex = 44
        Me.Serchbtn.Text = "Search"
        Me.Serchbtn.UseVisualStyleBackColor = True
        '
        'searchtxtbx
        '
        Me.searchtxtbx.Location = New System.Drawing.Point(230, 195)
        Me.searchtxtbx.Name = "searchtxtbx"
        Me.searchtxtbx.Size = New System.Drawing.Size(330, 150)
        Me.searchtxtbx.TabIndex = 45
        Me.searchtxtbx.Text = ""
        Me.searchtxtbx.Visible = False
        '
        'Websitelst
        '
        Me.Websitelst.Controls.Add(Me.Label3)
        Me.Websitelst.Controls.Add(Me.LinkLabel1)
        Me.Websitelst.Controls.Add(Me.LinkLabel2)
        Me.Websitelst.Controls.Add(Me.Label4)
        Me.Websitelst.Location = New System.Drawing.Point(400, 28)
        Me.Websitelst.Name = "Websitelst"
        Me.Websitelst.Size = New System.Drawing.Size(300, 110)
        Me.Websitelst.TabIndex = 46
        Me.Websitelst.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Websitelst.Visible = False
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(10, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(200, 18)
        Me.Label3.TabIndex = 47
        Me.Label3.Text = "Web sites"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Location = New System.Drawing.Point(10, 35)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(200, 18)
        Me.LinkLabel1.TabIndex = 48
        Me.LinkLabel1.Text = "Go to CLIA website"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.Location = New System.Drawing.Point(10, 60)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(200, 18)
        Me.LinkLabel2.TabIndex = 49
        Me.LinkLabel2.Text = "Go to BIXS website"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(240, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 18)
        Me.Label4.TabIndex = 50
        Me.Label4.Text = "Close"
        '
        'MedsPanel
        '
        Me.MedsPanel.Controls.Add(Me.medlbl)
        Me.MedsPanel.Controls.Add(Me.Medscloselbl)
        Me.MedsPanel.Controls.Add(Me.MedsLbl1)
        Me.MedsPanel.Controls.Add(Me.Medslbl2)
        Me.MedsPanel.Controls.Add(Me.Label1Medslbl3)
        Me.MedsPanel.Controls.Add(Me.Meslbl4)
        Me.MedsPanel.Controls.Add(Me.Medslist)
        Me.MedsPanel.Controls.Add(Me.MedsNewpnl)
        Me.MedsPanel.Controls.Add(Me.MedsAddnewbtn)
        Me.MedsPanel.Controls.Add(Me.MedsEditbtn)
        Me.MedsPanel.Controls.Add(Me.Deletmedbtn)
        Me.MedsPanel.Controls.Add(Me.Medshelpbtn)
        Me.MedsPanel.Controls.Add(Me.Medshelp)
        Me.MedsPanel.Controls.Add(Me.Medtyplbl)
        Me.MedsPanel.Controls.Add(Me.MedsTextBox)
        Me.MedsPanel.Controls.Add(Me.Doselbl)
        Me.MedsPanel.Controls.Add(Me.dosetxbx)
        Me.MedsPanel.Controls.Add(Me.Medhealthlbl)
        Me.MedsPanel.Controls.Add(Me.newhealthtxbx)
        Me.MedsPanel.Controls.Add(Me.Heathlstbx)
        Me.MedsPanel.Controls.Add(Me.MedsDateTimePicker)
        Me.MedsPanel.Controls.Add(Me.MedsselcAllbtn)
        Me.MedsPanel.Controls.Add(Me.MedsUnselcAllbtn)
        Me.MedsPanel.Controls.Add(Me.Medsapplybtn)
        Me.MedsPanel.Location = New System.Drawing.Point(330, 30)
        Me.MedsPanel.Name = "MedsPanel"
        Me.MedsPanel.Size = New System.Drawing.Size(640, 415)
        Me.MedsPanel.TabIndex = 51
        Me.ToolTip1.SetToolTip(Me.MedsPanel, "Drag to move")
        Me.MedsPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'medlbl
        '
        Me.medlbl.Location = New System.Drawing.Point(10, 8)
        Me.medlbl.Name = "medlbl"
        Me.medlbl.Size = New System.Drawing.Size(200, 18)
        Me.medlbl.TabIndex = 52
        Me.medlbl.Text = "Medications"
        '
        'Medscloselbl
        '
        Me.Medscloselbl.Location = New System.Drawing.Point(570, 8)
        Me.Medscloselbl.Name = "Medscloselbl"
        Me.Medscloselbl.Size = New System.Drawing.Size(60, 18)
        Me.Medscloselbl.TabIndex = 53
        Me.Medscloselbl.Text = "Close X"
        '
        'MedsLbl1
        '
        Me.MedsLbl1.Location = New System.Drawing.Point(10, 35)
        Me.MedsLbl1.Name = "MedsLbl1"
        Me.MedsLbl1.Size = New System.Drawing.Size(150, 18)
        Me.MedsLbl1.TabIndex = 54
        Me.MedsLbl1.Text = "Medication"
        '
        'Medslbl2
        '
        Me.Medslbl2.Location = New System.Drawing.Point(170, 35)
        Me.Medslbl2.Name = "Medslbl2"
        Me.Medslbl2.Size = New System.Drawing.Size(80, 18)
        Me.Medslbl2.TabIndex = 55
        Me.Medslbl2.Text = "Dose"
        '
        'Label1Medslbl3
        '
        Me.Label1Medslbl3.Location = New System.Drawing.Point(260, 35)
        Me.Label1Medslbl3.Name = "Label1Medslbl3"
        Me.Label1Medslbl3.Size = New System.Drawing.Size(70, 18)
        Me.Label1Medslbl3.TabIndex = 56
        Me.Label1Medslbl3.Text = "Route"
        '
        'Meslbl4
        '
        Me.Meslbl4.Location = New System.Drawing.Point(340, 35)
        Me.Meslbl4.Name = "Meslbl4"
        Me.Meslbl4.Size = New System.Drawing.Size(80, 18)
        Me.Meslbl4.TabIndex = 57
        Me.Meslbl4.Text = "W/D Days"
        '
        'Medslist
        '
        Me.Medslist.FormattingEnabled = True
        Me.Medslist.Location = New System.Drawing.Point(10, 55)
        Me.Medslist.Name = "Medslist"
        Me.Medslist.Size = New System.Drawing.Size(420, 200)
        Me.Medslist.TabIndex = 58
        '
        'MedsNewpnl
        '
        Me.MedsNewpnl.Controls.Add(Me.admedlbl1)
        Me.MedsNewpnl.Controls.Add(Me.addmedtxtbx)
        Me.MedsNewpnl.Controls.Add(Me.Label6)
        Me.MedsNewpnl.Controls.Add(Me.TextBox2)
        Me.MedsNewpnl.Controls.Add(Me.Label7)
        Me.MedsNewpnl.Controls.Add(Me.Addrouttxbx)
        Me.MedsNewpnl.Controls.Add(Me.Addwdtxbx)
        Me.MedsNewpnl.Controls.Add(Me.Medsroutelstbx)
        Me.MedsNewpnl.Controls.Add(Me.MedsSavebtn)
        Me.MedsNewpnl.Location = New System.Drawing.Point(10, 55)
        Me.MedsNewpnl.Name = "MedsNewpnl"
        Me.MedsNewpnl.Size = New System.Drawing.Size(420, 200)
        Me.MedsNewpnl.TabIndex = 59
        Me.MedsNewpnl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MedsNewpnl.Visible = False
        '
        'admedlbl1
        '
        Me.admedlbl1.Location = New System.Drawing.Point(10, 10)
        Me.admedlbl1.Name = "admedlbl1"
        Me.admedlbl1.Size = New System.Drawing.Size(150, 18)
        Me.admedlbl1.TabIndex = 60
        Me.admedlbl1.Text = "Medication"
        '
        'addmedtxtbx
        '
        Me.addmedtxtbx.Location = New System.Drawing.Point(10, 30)
        Me.addmedtxtbx.Name = "addmedtxtbx"
        Me.addmedtxtbx.Size = New System.Drawing.Size(150, 20)
        Me.addmedtxtbx.TabIndex = 61
        Me.addmedtxtbx.Text = ""
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(170, 10)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 18)
        Me.Label6.TabIndex = 62
        Me.Label6.Text = "Dose"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(170, 30)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(100, 20)
        Me.TextBox2.TabIndex = 63
        Me.TextBox2.Text = ""
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(10, 60)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(260, 18)
        Me.Label7.TabIndex = 64
        Me.Label7.Text = "Route          Withdrawal days"
        '
        'Addrouttxbx
        '
        Me.Addrouttxbx.Location = New System.Drawing.Point(10, 80)
        Me.Addrouttxbx.Name = "Addrouttxbx"
        Me.Addrouttxbx.Size = New System.Drawing.Size(90, 20)
        Me.Addrouttxbx.TabIndex = 65
        Me.Addrouttxbx.Text = ""
        Me.ToolTip1.SetToolTip(Me.Addrouttxbx, "Click to choose a route")
        '
        'Addwdtxbx
        '
        Me.Addwdtxbx.Location = New System.Drawing.Point(110, 80)
        Me.Addwdtxbx.Name = "Addwdtxbx"
        Me.Addwdtxbx.Size = New System.Drawing.Size(60, 20)
        Me.Addwdtxbx.TabIndex = 66
        Me.Addwdtxbx.Text = ""
        '
        'Medsroutelstbx
        '
        Me.Medsroutelstbx.Items.AddRange(New Object() {"IM", "SQ", "IV", "Oral", "Topical", "Pour-on", "Intranasal"})
        Me.Medsroutelstbx.FormattingEnabled = True
        Me.Medsroutelstbx.Location = New System.Drawing.Point(10, 102)
        Me.Medsroutelstbx.Name = "Medsroutelstbx"
        Me.Medsroutelstbx.Size = New System.Drawing.Size(90, 95)
        Me.Medsroutelstbx.TabIndex = 67
        Me.Medsroutelstbx.Visible = False
        '
        'MedsSavebtn
        '
        Me.MedsSavebtn.Location = New System.Drawing.Point(300, 160)
        Me.MedsSavebtn.Name = "MedsSavebtn"
        Me.MedsSavebtn.Size = New System.Drawing.Size(100, 28)
        Me.MedsSavebtn.TabIndex = 68
        Me.MedsSavebtn.Text = "Save"
        Me.MedsSavebtn.UseVisualStyleBackColor = True
        '
        'MedsAddnewbtn
        '
        Me.MedsAddnewbtn.Location = New System.Drawing.Point(450, 55)
        Me.MedsAddnewbtn.Name = "MedsAddnewbtn"
        Me.MedsAddnewbtn.Size = New System.Drawing.Size(100, 28)
        Me.MedsAddnewbtn.TabIndex = 69
        Me.MedsAddnewbtn.Text = "Add New"
        Me.MedsAddnewbtn.UseVisualStyleBackColor = True
        '
        'MedsEditbtn
        '
        Me.MedsEditbtn.Location = New System.Drawing.Point(450, 90)
        Me.MedsEditbtn.Name = "MedsEditbtn"
        Me.MedsEditbtn.Size = New System.Drawing.Size(100, 28)
        Me.MedsEditbtn.TabIndex = 70
        Me.MedsEditbtn.Text = "Edit"
        Me.MedsEditbtn.UseVisualStyleBackColor = True
        '
        'Deletmedbtn
        '
        Me.Deletmedbtn.Location = New System.Drawing.Point(450, 125)
        Me.Deletmedbtn.Name = "Deletmedbtn"
        Me.Deletmedbtn.Size = New System.Drawing.Size(100, 28)
        Me.Deletmedbtn.TabIndex = 71
        Me.Deletmedbtn.Text = "Delete"
        Me.Deletmedbtn.UseVisualStyleBackColor = True
        '
        'Medshelpbtn
        '
        Me.Medshelpbtn.Location = New System.Drawing.Point(450, 160)
        Me.Medshelpbtn.Name = "Medshelpbtn"
        Me.Medshelpbtn.Size = New System.Drawing.Size(100, 28)
        Me.Medshelpbtn.TabIndex = 72
        Me.Medshelpbtn.Text = "Help"
        Me.Medshelpbtn.UseVisualStyleBackColor = True
        '
        'Medshelp
        '
        Me.Medshelp.Location = New System.Drawing.Point(10, 55)
        Me.Medshelp.Multiline = True
        Me.Medshelp.Name = "Medshelp"
        Me.Medshelp.Size = New System.Drawing.Size(420, 300)
        Me.Medshelp.TabIndex = 73
        Me.Medshelp.Text = "Add New: type the medication, its dose, route and withdrawal days, and Save. Edit: choose a medication, change it and Save. Delete removes the chosen one. Click a heading to sort the list, double-click to sort it back. Double-click this help to close it."
        Me.Medshelp.ReadOnly = True
        Me.Medshelp.Visible = False
        '
        'Medtyplbl
        '
        Me.Medtyplbl.Location = New System.Drawing.Point(10, 265)
        Me.Medtyplbl.Name = "Medtyplbl"
        Me.Medtyplbl.Size = New System.Drawing.Size(150, 18)
        Me.Medtyplbl.TabIndex = 74
        Me.Medtyplbl.Text = "Medication to apply"
        '
        'MedsTextBox
        '
        Me.MedsTextBox.Location = New System.Drawing.Point(10, 285)
        Me.MedsTextBox.Name = "MedsTextBox"
        Me.MedsTextBox.Size = New System.Drawing.Size(420, 20)
        Me.MedsTextBox.TabIndex = 75
        Me.MedsTextBox.Text = ""
        Me.MedsTextBox.ReadOnly = True
        '
        'Doselbl
        '
        Me.Doselbl.Location = New System.Drawing.Point(10, 318)
        Me.Doselbl.Name = "Doselbl"
        Me.Doselbl.Size = New System.Drawing.Size(45, 18)
        Me.Doselbl.TabIndex = 76
        Me.Doselbl.Text = "Dose"
        '
        'dosetxbx
        '
        Me.dosetxbx.Location = New System.Drawing.Point(60, 315)
        Me.dosetxbx.Name = "dosetxbx"
        Me.dosetxbx.Size = New System.Drawing.Size(100, 20)
        Me.dosetxbx.TabIndex = 77
        Me.dosetxbx.Text = ""
        '
        'Medhealthlbl
        '
        Me.Medhealthlbl.Location = New System.Drawing.Point(180, 318)
        Me.Medhealthlbl.Name = "Medhealthlbl"
        Me.Medhealthlbl.Size = New System.Drawing.Size(55, 18)
        Me.Medhealthlbl.TabIndex = 78
        Me.Medhealthlbl.Text = "Health"
        '
        'newhealthtxbx
        '
        Me.newhealthtxbx.Location = New System.Drawing.Point(240, 315)
        Me.newhealthtxbx.Name = "newhealthtxbx"
        Me.newhealthtxbx.Size = New System.Drawing.Size(150, 20)
        Me.newhealthtxbx.TabIndex = 79
        Me.newhealthtxbx.Text = ""
        Me.ToolTip1.SetToolTip(Me.newhealthtxbx, "Click to choose a health problem")
        '
        'Heathlstbx
        '
        Me.Heathlstbx.Items.AddRange(New Object() {"FootRot", "Pneumonia", "Cancer Eye", "Milk Fever", "Hardware", "Bloat", "Mastitis", "Lame", "Scours", "Injured", "Navel ILL", "Chilled", "Listless"})
        Me.Heathlstbx.FormattingEnabled = True
        Me.Heathlstbx.Location = New System.Drawing.Point(240, 200)
        Me.Heathlstbx.Name = "Heathlstbx"
        Me.Heathlstbx.Size = New System.Drawing.Size(150, 113)
        Me.Heathlstbx.TabIndex = 80
        Me.Heathlstbx.Visible = False
        '
        'MedsDateTimePicker
        '
        Me.MedsDateTimePicker.Location = New System.Drawing.Point(10, 348)
        Me.MedsDateTimePicker.Name = "MedsDateTimePicker"
        Me.MedsDateTimePicker.Size = New System.Drawing.Size(200, 20)
        Me.MedsDateTimePicker.TabIndex = 81
        '
        'MedsselcAllbtn
        '
        Me.MedsselcAllbtn.Location = New System.Drawing.Point(10, 385)
        Me.MedsselcAllbtn.Name = "MedsselcAllbtn"
        Me.MedsselcAllbtn.Size = New System.Drawing.Size(90, 18)
        Me.MedsselcAllbtn.TabIndex = 82
        Me.MedsselcAllbtn.Text = "Select All"
        Me.MedsselcAllbtn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'MedsUnselcAllbtn
        '
        Me.MedsUnselcAllbtn.Location = New System.Drawing.Point(110, 385)
        Me.MedsUnselcAllbtn.Name = "MedsUnselcAllbtn"
        Me.MedsUnselcAllbtn.Size = New System.Drawing.Size(90, 18)
        Me.MedsUnselcAllbtn.TabIndex = 83
        Me.MedsUnselcAllbtn.Text = "Unselect All"
        Me.MedsUnselcAllbtn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'Medsapplybtn
        '
        Me.Medsapplybtn.Location = New System.Drawing.Point(450, 370)
        Me.Medsapplybtn.Name = "Medsapplybtn"
        Me.Medsapplybtn.Size = New System.Drawing.Size(100, 28)
        Me.Medsapplybtn.TabIndex = 84
        Me.Medsapplybtn.Text = "Apply"
        Me.ToolTip1.SetToolTip(Me.Medsapplybtn, "Apply the medication to the selected animals")
        Me.Medsapplybtn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Medsapplybtn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Edpanel
        '
        Me.Edpanel.Controls.Add(Me.Label9)
        Me.Edpanel.Controls.Add(Me.Edclosebtn)
        Me.Edpanel.Controls.Add(Me.EdListbx)
        Me.Edpanel.Controls.Add(Me.Edselctallbtn)
        Me.Edpanel.Controls.Add(Me.EdUnselctallbtn)
        Me.Edpanel.Controls.Add(Me.EdMedTypelbl)
        Me.Edpanel.Controls.Add(Me.Edittyptxbx)
        Me.Edpanel.Controls.Add(Me.NewMedslstbx)
        Me.Edpanel.Controls.Add(Me.EdApplybtn)
        Me.Edpanel.Controls.Add(Me.EdCancelbtn)
        Me.Edpanel.Location = New System.Drawing.Point(300, 150)
        Me.Edpanel.Name = "Edpanel"
        Me.Edpanel.Size = New System.Drawing.Size(400, 330)
        Me.Edpanel.TabIndex = 85
        Me.Edpanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Edpanel.Visible = False
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(10, 8)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(320, 18)
        Me.Label9.TabIndex = 86
        Me.Label9.Text = "Check the treatments to change"
        '
        'Edclosebtn
        '
        Me.Edclosebtn.Location = New System.Drawing.Point(335, 8)
        Me.Edclosebtn.Name = "Edclosebtn"
        Me.Edclosebtn.Size = New System.Drawing.Size(60, 18)
        Me.Edclosebtn.TabIndex = 87
        Me.Edclosebtn.Text = "Close X"
        '
        'EdListbx
        '
        Me.EdListbx.FormattingEnabled = True
        Me.EdListbx.Location = New System.Drawing.Point(10, 30)
        Me.EdListbx.Name = "EdListbx"
        Me.EdListbx.Size = New System.Drawing.Size(380, 150)
        Me.EdListbx.TabIndex = 88
        Me.EdListbx.CheckOnClick = True
        '
        'Edselctallbtn
        '
        Me.Edselctallbtn.Location = New System.Drawing.Point(10, 188)
        Me.Edselctallbtn.Name = "Edselctallbtn"
        Me.Edselctallbtn.Size = New System.Drawing.Size(90, 18)
        Me.Edselctallbtn.TabIndex = 89
        Me.Edselctallbtn.Text = "Check All"
        Me.Edselctallbtn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'EdUnselctallbtn
        '
        Me.EdUnselctallbtn.Location = New System.Drawing.Point(110, 188)
        Me.EdUnselctallbtn.Name = "EdUnselctallbtn"
        Me.EdUnselctallbtn.Size = New System.Drawing.Size(90, 18)
        Me.EdUnselctallbtn.TabIndex = 90
        Me.EdUnselctallbtn.Text = "Uncheck All"
        Me.EdUnselctallbtn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'EdMedTypelbl
        '
        Me.EdMedTypelbl.Location = New System.Drawing.Point(10, 215)
        Me.EdMedTypelbl.Name = "EdMedTypelbl"
        Me.EdMedTypelbl.Size = New System.Drawing.Size(380, 18)
        Me.EdMedTypelbl.TabIndex = 91
        Me.EdMedTypelbl.Text = "New medication (leave blank to remove)"
        '
        'Edittyptxbx
        '
        Me.Edittyptxbx.Location = New System.Drawing.Point(10, 235)
        Me.Edittyptxbx.Name = "Edittyptxbx"
        Me.Edittyptxbx.Size = New System.Drawing.Size(200, 20)
        Me.Edittyptxbx.TabIndex = 92
        Me.Edittyptxbx.Text = ""
        Me.ToolTip1.SetToolTip(Me.Edittyptxbx, "Click to choose the new medication")
        '
        'NewMedslstbx
        '
        Me.NewMedslstbx.FormattingEnabled = True
        Me.NewMedslstbx.Location = New System.Drawing.Point(10, 257)
        Me.NewMedslstbx.Name = "NewMedslstbx"
        Me.NewMedslstbx.Size = New System.Drawing.Size(200, 69)
        Me.NewMedslstbx.TabIndex = 93
        Me.NewMedslstbx.Visible = False
        '
        'EdApplybtn
        '
        Me.EdApplybtn.Location = New System.Drawing.Point(230, 295)
        Me.EdApplybtn.Name = "EdApplybtn"
        Me.EdApplybtn.Size = New System.Drawing.Size(70, 24)
        Me.EdApplybtn.TabIndex = 94
        Me.EdApplybtn.Text = "Apply"
        Me.EdApplybtn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EdApplybtn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EdCancelbtn
        '
        Me.EdCancelbtn.Location = New System.Drawing.Point(310, 295)
        Me.EdCancelbtn.Name = "EdCancelbtn"
        Me.EdCancelbtn.Size = New System.Drawing.Size(70, 24)
        Me.EdCancelbtn.TabIndex = 95
        Me.EdCancelbtn.Text = "Cancel"
        Me.EdCancelbtn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EdCancelbtn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Column1
        '
        Me.Column1.HeaderText = "Tag"
        Me.Column1.Name = "Column1"
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'Column2
        '
        Me.Column2.HeaderText = "Year Born"
        Me.Column2.Name = "Column2"
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'Column3
        '
        Me.Column3.HeaderText = "CCIA#"
        Me.Column3.Name = "Column3"
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'Column4
        '
        Me.Column4.HeaderText = "Sex"
        Me.Column4.Name = "Column4"
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'Column5
        '
        Me.Column5.HeaderText = "Health"
        Me.Column5.Name = "Column5"
        Me.Column5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.Column5.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'Column8
        '
        Me.Column8.HeaderText = "Treatment"
        Me.Column8.Name = "Column8"
        Me.Column8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.Column8.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'Column6
        '
        Me.Column6.HeaderText = "Dose"
        Me.Column6.Name = "Column6"
        Me.Column6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.Column6.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'Column9
        '
        Me.Column9.HeaderText = "Route"
        Me.Column9.Name = "Column9"
        Me.Column9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.Column9.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'Column7
        '
        Me.Column7.HeaderText = "Date"
        Me.Column7.Name = "Column7"
        Me.Column7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.Column7.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'Column10
        '
        Me.Column10.HeaderText = "W/D Days"
        Me.Column10.Name = "Column10"
        Me.Column10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'Column11
        '
        Me.Column11.HeaderText = "Withdrawal Date"
        Me.Column11.Name = "Column11"
        Me.Column11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'Column12
        '
        Me.Column12.HeaderText = "Days Left"
        Me.Column12.Name = "Column12"
        Me.Column12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'PrintGrid
        '
        Me.PrintGrid.DocumentName = "Treatments"
        '
        'PrintPreviewDialog
        '
        Me.PrintPreviewDialog.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog.Document = Me.PrintGrid
        Me.PrintPreviewDialog.Enabled = True
        Me.PrintPreviewDialog.Name = "PrintPreviewDialog"
        Me.PrintPreviewDialog.Visible = False
        '
        'Treatment
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(984, 661)
        Me.Controls.Add(Me.Helptxbx)
        Me.Controls.Add(Me.Edpanel)
        Me.Controls.Add(Me.Searchbox)
        Me.Controls.Add(Me.searchtxtbx)
        Me.Controls.Add(Me.Websitelst)
        Me.Controls.Add(Me.updownpln)
        Me.Controls.Add(Me.Treatbx)
        Me.Controls.Add(Me.trfileslst)
        Me.Controls.Add(Me.deletelst)
        Me.Controls.Add(Me.MInfilelst)
        Me.Controls.Add(Me.ToPrintlstbx)
        Me.Controls.Add(Me.CSVlstbx)
        Me.Controls.Add(Me.herdslst)
        Me.Controls.Add(Me.herdslbl)
        Me.Controls.Add(Me.MedsPanel)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.yrbortxbx)
        Me.Controls.Add(Me.selectlbl)
        Me.Controls.Add(Me.sourcecountlbl)
        Me.Controls.Add(Me.Sourcelst)
        Me.Controls.Add(Me.Treat_Allbtn)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Malebtn)
        Me.Controls.Add(Me.Femalebtn)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.yearborntxbx)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.gridcountlbl)
        Me.Controls.Add(Me.Itemlbl)
        Me.Controls.Add(Me.Inputtxbx)
        Me.Controls.Add(Me.applyitembtn)
        Me.Controls.Add(Me.Toallblt)
        Me.Controls.Add(Me.EdTreatbtn)
        Me.Controls.Add(Me.Trwaitlbl)
        Me.Controls.Add(Me.counterlbl)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.MedsGrid)
        Me.Controls.Add(Me.sortlst)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Treatment"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Mass Treatments"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.updownpln.ResumeLayout(False)
        Me.updownpln.PerformLayout()
        Me.Searchbox.ResumeLayout(False)
        Me.Searchbox.PerformLayout()
        Me.Websitelst.ResumeLayout(False)
        Me.Websitelst.PerformLayout()
        Me.MedsPanel.ResumeLayout(False)
        Me.MedsPanel.PerformLayout()
        Me.MedsNewpnl.ResumeLayout(False)
        Me.MedsNewpnl.PerformLayout()
        Me.Edpanel.ResumeLayout(False)
        Me.Edpanel.PerformLayout()
        CType(Me.MedsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
