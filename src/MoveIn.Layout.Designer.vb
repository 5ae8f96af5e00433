Partial Class MoveIn

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.OpenFilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RFIDReaderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MatchToColomsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpRFIDToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MatchToHerdToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CowsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CalvesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MakeHerdCowsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HerdsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MinimizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Numinlbl = New System.Windows.Forms.Label()
        Me.NumIntxbx = New System.Windows.Forms.TextBox()
        Me.numinbtn = New System.Windows.Forms.Button()
        Me.hrdlbl = New System.Windows.Forms.Label()
        Me.herdslbl = New System.Windows.Forms.Label()
        Me.Herdlbl = New System.Windows.Forms.Label()
        Me.herdslstbx = New System.Windows.Forms.ListBox()
        Me.Savebtn = New System.Windows.Forms.Button()
        Me.Createfilebtn = New System.Windows.Forms.Button()
        Me.Printbtn = New System.Windows.Forms.Button()
        Me.preveiwbtn = New System.Windows.Forms.Button()
        Me.deletelinebtn = New System.Windows.Forms.Button()
        Me.Itemlbl = New System.Windows.Forms.Label()
        Me.Inputbx = New System.Windows.Forms.TextBox()
        Me.applyitembtn = New System.Windows.Forms.Button()
        Me.Toallblt = New System.Windows.Forms.Button()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Weightlbl = New System.Windows.Forms.Label()
        Me.Inlst = New System.Windows.Forms.CheckedListBox()
        Me.selectfromlst = New System.Windows.Forms.ListBox()
        Me.matchdonebtn = New System.Windows.Forms.Button()
        Me.AutoMatchbtn = New System.Windows.Forms.Button()
        Me.HideMtchbtn = New System.Windows.Forms.Button()
        Me.Sortlst = New System.Windows.Forms.ListBox()
        Me.filelistbx = New System.Windows.Forms.ListBox()
        Me.deletelst = New System.Windows.Forms.ListBox()
        Me.Herdslst = New System.Windows.Forms.ListBox()
        Me.Panel1 = New System.Windows.Forms.GroupBox()
        Me.NCselectedlbl = New System.Windows.Forms.Label()
        Me.NCNamelbl = New System.Windows.Forms.Label()
        Me.NCcownametxbx = New System.Windows.Forms.TextBox()
        Me.NCYbornlbl = New System.Windows.Forms.Label()
        Me.Ncyrbrntxbx = New System.Windows.Forms.TextBox()
        Me.NCauxtglbl = New System.Windows.Forms.Label()
        Me.NCmtagtbx = New System.Windows.Forms.TextBox()
        Me.NCaddbtn = New System.Windows.Forms.Button()
        Me.NCdonebtn = New System.Windows.Forms.Button()
        Me.rmgrbx = New System.Windows.Forms.GroupBox()
        Me.rmhlplbl = New System.Windows.Forms.Label()
        Me.rmlst1 = New System.Windows.Forms.ListBox()
        Me.rmlst2 = New System.Windows.Forms.ListBox()
        Me.rmsavebtn = New System.Windows.Forms.Button()
        Me.rmextbtn = New System.Windows.Forms.Button()
        Me.rmhptxbx = New System.Windows.Forms.TextBox()
        Me.Helptxbx = New System.Windows.Forms.TextBox()
        Me.rfidhelp = New System.Windows.Forms.TextBox()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.rmgrbx.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenFilesToolStripMenuItem, Me.RFIDReaderToolStripMenuItem, Me.MatchToHerdToolStripMenuItem, Me.MakeHerdCowsToolStripMenuItem, Me.HerdsToolStripMenuItem, Me.HelpToolStripMenuItem, Me.MinimizeToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1000, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'OpenFilesToolStripMenuItem
        '
        Me.OpenFilesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeleteFileToolStripMenuItem})
        Me.OpenFilesToolStripMenuItem.Name = "OpenFilesToolStripMenuItem"
        Me.OpenFilesToolStripMenuItem.Text = "Open Files"
        '
        'DeleteFileToolStripMenuItem
        '
        Me.DeleteFileToolStripMenuItem.Name = "DeleteFileToolStripMenuItem"
        Me.DeleteFileToolStripMenuItem.Text = "Delete File"
        '
        'RFIDReaderToolStripMenuItem
        '
        Me.RFIDReaderToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImportFileToolStripMenuItem, Me.MatchToColomsToolStripMenuItem, Me.HelpRFIDToolStripMenuItem1})
        Me.RFIDReaderToolStripMenuItem.Name = "RFIDReaderToolStripMenuItem"
        Me.RFIDReaderToolStripMenuItem.Text = "RFID Reader"
        '
        'ImportFileToolStripMenuItem
        '
        Me.ImportFileToolStripMenuItem.Name = "ImportFileToolStripMenuItem"
        Me.ImportFileToolStripMenuItem.Text = "Import File"
        '
        'MatchToColomsToolStripMenuItem
        '
        Me.MatchToColomsToolStripMenuItem.Name = "MatchToColomsToolStripMenuItem"
        Me.MatchToColomsToolStripMenuItem.Text = "Match to Columns"
        '
        'HelpRFIDToolStripMenuItem1
        '
        Me.HelpRFIDToolStripMenuItem1.Name = "HelpRFIDToolStripMenuItem1"
        Me.HelpRFIDToolStripMenuItem1.Text = "Help RFID"
        '
        'MatchToHerdToolStripMenuItem
        '
        Me.MatchToHerdToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CowsToolStripMenuItem, Me.CalvesToolStripMenuItem})
        Me.MatchToHerdToolStripMenuItem.Name = "MatchToHerdToolStripMenuItem"
        Me.MatchToHerdToolStripMenuItem.Text = "Match to Herd"
        '
        'CowsToolStripMenuItem
        '
        Me.CowsToolStripMenuItem.Name = "CowsToolStripMenuItem"
        Me.CowsToolStripMenuItem.Text = "Cows"
        '
        'CalvesToolStripMenuItem
        '
        Me.CalvesToolStripMenuItem.Name = "CalvesToolStripMenuItem"
        Me.CalvesToolStripMenuItem.Text = "Calves"
        '
        'MakeHerdCowsToolStripMenuItem
        '
        Me.MakeHerdCowsToolStripMenuItem.ForeColor = System.Drawing.Color.Gold
        Me.MakeHerdCowsToolStripMenuItem.Name = "MakeHerdCowsToolStripMenuItem"
        Me.MakeHerdCowsToolStripMenuItem.Text = "Make Herd Cows"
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
        'MinimizeToolStripMenuItem
        '
        Me.MinimizeToolStripMenuItem.Name = "MinimizeToolStripMenuItem"
        Me.MinimizeToolStripMenuItem.Text = "Minimize"
        '
        'Numinlbl
        '
        Me.Numinlbl.AutoSize = True
        Me.Numinlbl.Location = New System.Drawing.Point(12, 35)
        Me.Numinlbl.Name = "Numinlbl"
        Me.Numinlbl.Size = New System.Drawing.Size(130, 13)
        Me.Numinlbl.TabIndex = 1
        Me.Numinlbl.Text = "Number of cattle to add"
        '
        'NumIntxbx
        '
        Me.NumIntxbx.Location = New System.Drawing.Point(150, 32)
        Me.NumIntxbx.Name = "NumIntxbx"
        Me.NumIntxbx.Size = New System.Drawing.Size(50, 20)
        Me.NumIntxbx.TabIndex = 2
        '
        'numinbtn
        '
        Me.numinbtn.Location = New System.Drawing.Point(206, 30)
        Me.numinbtn.Name = "numinbtn"
        Me.numinbtn.Size = New System.Drawing.Size(80, 23)
        Me.numinbtn.TabIndex = 3
        Me.numinbtn.Text = "Add to list"
        Me.numinbtn.UseVisualStyleBackColor = True
        Me.numinbtn.Visible = False
        '
        'hrdlbl
        '
        Me.hrdlbl.AutoSize = True
        Me.hrdlbl.Location = New System.Drawing.Point(300, 35)
        Me.hrdlbl.Name = "hrdlbl"
        Me.hrdlbl.Size = New System.Drawing.Size(33, 13)
        Me.hrdlbl.TabIndex = 4
        Me.hrdlbl.Text = "Herd:"
        '
        'herdslbl
        '
        Me.herdslbl.AutoSize = True
        Me.herdslbl.Location = New System.Drawing.Point(340, 35)
        Me.herdslbl.Name = "herdslbl"
        Me.herdslbl.Size = New System.Drawing.Size(50, 13)
        Me.herdslbl.TabIndex = 5
        Me.herdslbl.Text = "Herdbook"
        '
        'Herdlbl
        '
        Me.Herdlbl.AutoSize = True
        Me.Herdlbl.Location = New System.Drawing.Point(470, 35)
        Me.Herdlbl.Name = "Herdlbl"
        Me.Herdlbl.Size = New System.Drawing.Size(50, 13)
        Me.Herdlbl.TabIndex = 6
        Me.Herdlbl.Text = "Herdbook"
        Me.Herdlbl.Visible = False
        '
        'herdslstbx
        '
        Me.herdslstbx.FormattingEnabled = True
        Me.herdslstbx.Location = New System.Drawing.Point(340, 52)
        Me.herdslstbx.Name = "herdslstbx"
        Me.herdslstbx.Size = New System.Drawing.Size(120, 56)
        Me.herdslstbx.TabIndex = 7
        Me.herdslstbx.Visible = False
        '
        'Savebtn
        '
        Me.Savebtn.Location = New System.Drawing.Point(12, 70)
        Me.Savebtn.Name = "Savebtn"
        Me.Savebtn.Size = New System.Drawing.Size(80, 23)
        Me.Savebtn.TabIndex = 8
        Me.Savebtn.Text = "Save"
        Me.Savebtn.UseVisualStyleBackColor = True
        '
        'Createfilebtn
        '
        Me.Createfilebtn.Location = New System.Drawing.Point(98, 70)
        Me.Createfilebtn.Name = "Createfilebtn"
        Me.Createfilebtn.Size = New System.Drawing.Size(110, 23)
        Me.Createfilebtn.TabIndex = 9
        Me.Createfilebtn.Text = "Create CCIA File"
        Me.Createfilebtn.UseVisualStyleBackColor = True
        '
        'Printbtn
        '
        Me.Printbtn.Location = New System.Drawing.Point(214, 70)
        Me.Printbtn.Name = "Printbtn"
        Me.Printbtn.Size = New System.Drawing.Size(80, 23)
        Me.Printbtn.TabIndex = 10
        Me.Printbtn.Text = "Print"
        Me.Printbtn.UseVisualStyleBackColor = True
        '
        'preveiwbtn
        '
        Me.preveiwbtn.Location = New System.Drawing.Point(300, 70)
        Me.preveiwbtn.Name = "preveiwbtn"
        Me.preveiwbtn.Size = New System.Drawing.Size(80, 23)
        Me.preveiwbtn.TabIndex = 11
        Me.preveiwbtn.Text = "Preview"
        Me.preveiwbtn.UseVisualStyleBackColor = True
        '
        'deletelinebtn
        '
        Me.deletelinebtn.Location = New System.Drawing.Point(386, 70)
        Me.deletelinebtn.Name = "deletelinebtn"
        Me.deletelinebtn.Size = New System.Drawing.Size(80, 23)
        Me.deletelinebtn.TabIndex = 12
        Me.deletelinebtn.Text = "Delete line"
        Me.deletelinebtn.UseVisualStyleBackColor = True
        '
        'Itemlbl
        '
        Me.Itemlbl.AutoSize = True
        Me.Itemlbl.Location = New System.Drawing.Point(200, 112)
        Me.Itemlbl.Name = "Itemlbl"
        Me.Itemlbl.Size = New System.Drawing.Size(49, 13)
        Me.Itemlbl.TabIndex = 13
        Me.Itemlbl.Text = "Farm Tag"
        '
        'Inputbx
        '
        Me.Inputbx.Location = New System.Drawing.Point(200, 128)
        Me.Inputbx.Name = "Inputbx"
        Me.Inputbx.Size = New System.Drawing.Size(150, 20)
        Me.Inputbx.TabIndex = 14
        '
        'applyitembtn
        '
        Me.applyitembtn.Location = New System.Drawing.Point(356, 126)
        Me.applyitembtn.Name = "applyitembtn"
        Me.applyitembtn.Size = New System.Drawing.Size(75, 23)
        Me.applyitembtn.TabIndex = 15
        Me.applyitembtn.Text = "Apply"
        Me.applyitembtn.UseVisualStyleBackColor = True
        '
        'Toallblt
        '
        Me.Toallblt.Location = New System.Drawing.Point(437, 126)
        Me.Toallblt.Name = "Toallblt"
        Me.Toallblt.Size = New System.Drawing.Size(85, 23)
        Me.Toallblt.TabIndex = 16
        Me.Toallblt.Text = "Apply to all"
        Me.Toallblt.UseVisualStyleBackColor = True
        Me.Toallblt.Visible = False
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CustomFormat = "yyyyMMdd"
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(528, 128)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(110, 20)
        Me.DateTimePicker1.TabIndex = 17
        Me.DateTimePicker1.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Cornsilk
        Me.Label2.Location = New System.Drawing.Point(31, 160)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 13)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Farm Tag"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Cornsilk
        Me.Label3.Location = New System.Drawing.Point(87, 160)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 13)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "RFID#"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Cornsilk
        Me.Label4.Location = New System.Drawing.Point(199, 160)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(26, 13)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "Sex"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Cornsilk
        Me.Label5.ForeColor = System.Drawing.Color.Green
        Me.Label5.Location = New System.Drawing.Point(227, 160)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(68, 13)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "Date In"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Cornsilk
        Me.Label6.ForeColor = System.Drawing.Color.Green
        Me.Label6.Location = New System.Drawing.Point(297, 160)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(75, 13)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "Account#"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Cornsilk
        Me.Label7.ForeColor = System.Drawing.Color.Green
        Me.Label7.Location = New System.Drawing.Point(374, 160)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(75, 13)
        Me.Label7.TabIndex = 23
        Me.Label7.Text = "Premises#"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Cornsilk
        Me.Label8.Location = New System.Drawing.Point(451, 160)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(117, 13)
        Me.Label8.TabIndex = 24
        Me.Label8.Text = "Bought From"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Cornsilk
        Me.Label9.Location = New System.Drawing.Point(570, 160)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(75, 13)
        Me.Label9.TabIndex = 25
        Me.Label9.Text = "Seller Acct#"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Cornsilk
        Me.Label10.Location = New System.Drawing.Point(647, 160)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(75, 13)
        Me.Label10.TabIndex = 26
        Me.Label10.Text = "Seller Prem#"
        '
        'Weightlbl
        '
        Me.Weightlbl.BackColor = System.Drawing.Color.Cornsilk
        Me.Weightlbl.Location = New System.Drawing.Point(724, 160)
        Me.Weightlbl.Name = "Weightlbl"
        Me.Weightlbl.Size = New System.Drawing.Size(50, 13)
        Me.Weightlbl.TabIndex = 27
        Me.Weightlbl.Text = "Weight"
        '
        'Inlst
        '
        Me.Inlst.Font = New System.Drawing.Font("Courier New", 8.25!)
        Me.Inlst.FormattingEnabled = True
        Me.Inlst.Location = New System.Drawing.Point(12, 178)
        Me.Inlst.Name = "Inlst"
        Me.Inlst.Size = New System.Drawing.Size(780, 324)
        Me.Inlst.TabIndex = 28
        Me.ToolTip1.SetToolTip(Me.Inlst, "Click a column's label, then pick a line, type the entry and Apply")
        '
        'selectfromlst
        '
        Me.selectfromlst.FormattingEnabled = True
        Me.selectfromlst.Location = New System.Drawing.Point(800, 178)
        Me.selectfromlst.Name = "selectfromlst"
        Me.selectfromlst.Size = New System.Drawing.Size(188, 290)
        Me.selectfromlst.TabIndex = 29
        Me.selectfromlst.Visible = False
        '
        'matchdonebtn
        '
        Me.matchdonebtn.Location = New System.Drawing.Point(800, 480)
        Me.matchdonebtn.Name = "matchdonebtn"
        Me.matchdonebtn.Size = New System.Drawing.Size(90, 23)
        Me.matchdonebtn.TabIndex = 30
        Me.matchdonebtn.Text = "Send to Herd"
        Me.matchdonebtn.UseVisualStyleBackColor = True
        Me.matchdonebtn.Visible = False
        '
        'AutoMatchbtn
        '
        Me.AutoMatchbtn.Location = New System.Drawing.Point(800, 509)
        Me.AutoMatchbtn.Name = "AutoMatchbtn"
        Me.AutoMatchbtn.Size = New System.Drawing.Size(90, 23)
        Me.AutoMatchbtn.TabIndex = 31
        Me.AutoMatchbtn.Text = "Auto Match"
        Me.AutoMatchbtn.UseVisualStyleBackColor = True
        Me.AutoMatchbtn.Visible = False
        '
        'HideMtchbtn
        '
        Me.HideMtchbtn.Location = New System.Drawing.Point(896, 480)
        Me.HideMtchbtn.Name = "HideMtchbtn"
        Me.HideMtchbtn.Size = New System.Drawing.Size(92, 23)
        Me.HideMtchbtn.TabIndex = 32
        Me.HideMtchbtn.Text = "Hide Match list"
        Me.HideMtchbtn.UseVisualStyleBackColor = True
        Me.HideMtchbtn.Visible = False
        '
        'Sortlst
        '
        Me.Sortlst.FormattingEnabled = True
        Me.Sortlst.Location = New System.Drawing.Point(896, 509)
        Me.Sortlst.Name = "Sortlst"
        Me.Sortlst.Size = New System.Drawing.Size(92, 30)
        Me.Sortlst.TabIndex = 33
        Me.Sortlst.Visible = False
        '
        'filelistbx
        '
        Me.filelistbx.FormattingEnabled = True
        Me.filelistbx.Location = New System.Drawing.Point(12, 27)
        Me.filelistbx.Name = "filelistbx"
        Me.filelistbx.Size = New System.Drawing.Size(150, 108)
        Me.filelistbx.TabIndex = 34
        Me.filelistbx.Visible = False
        '
        'deletelst
        '
        Me.deletelst.FormattingEnabled = True
        Me.deletelst.Location = New System.Drawing.Point(12, 27)
        Me.deletelst.Name = "deletelst"
        Me.deletelst.Size = New System.Drawing.Size(150, 108)
        Me.deletelst.TabIndex = 35
        Me.deletelst.Visible = False
        '
        'Herdslst
        '
        Me.Herdslst.FormattingEnabled = True
        Me.Herdslst.Location = New System.Drawing.Point(470, 27)
        Me.Herdslst.Name = "Herdslst"
        Me.Herdslst.Size = New System.Drawing.Size(120, 56)
        Me.Herdslst.TabIndex = 36
        Me.Herdslst.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.NCselectedlbl)
        Me.Panel1.Controls.Add(Me.NCNamelbl)
        Me.Panel1.Controls.Add(Me.NCcownametxbx)
        Me.Panel1.Controls.Add(Me.NCYbornlbl)
        Me.Panel1.Controls.Add(Me.Ncyrbrntxbx)
        Me.Panel1.Controls.Add(Me.NCauxtglbl)
        Me.Panel1.Controls.Add(Me.NCmtagtbx)
        Me.Panel1.Controls.Add(Me.NCaddbtn)
        Me.Panel1.Controls.Add(Me.NCdonebtn)
        Me.Panel1.Location = New System.Drawing.Point(600, 26)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(337, 190)
        Me.Panel1.TabIndex = 37
        Me.Panel1.TabStop = False
        Me.Panel1.Text = "Add to your Herd"
        Me.Panel1.Visible = False
        '
        'NCselectedlbl
        '
        Me.NCselectedlbl.Location = New System.Drawing.Point(10, 20)
        Me.NCselectedlbl.Name = "NCselectedlbl"
        Me.NCselectedlbl.Size = New System.Drawing.Size(317, 13)
        Me.NCselectedlbl.TabIndex = 0
        Me.NCselectedlbl.Text = "Select an animal from the list"
        '
        'NCNamelbl
        '
        Me.NCNamelbl.AutoSize = True
        Me.NCNamelbl.Location = New System.Drawing.Point(10, 45)
        Me.NCNamelbl.Name = "NCNamelbl"
        Me.NCNamelbl.Size = New System.Drawing.Size(58, 13)
        Me.NCNamelbl.TabIndex = 1
        Me.NCNamelbl.Text = "Cow name"
        '
        'NCcownametxbx
        '
        Me.NCcownametxbx.Location = New System.Drawing.Point(110, 42)
        Me.NCcownametxbx.Name = "NCcownametxbx"
        Me.NCcownametxbx.Size = New System.Drawing.Size(120, 20)
        Me.NCcownametxbx.TabIndex = 2
        '
        'NCYbornlbl
        '
        Me.NCYbornlbl.AutoSize = True
        Me.NCYbornlbl.Location = New System.Drawing.Point(10, 72)
        Me.NCYbornlbl.Name = "NCYbornlbl"
        Me.NCYbornlbl.Size = New System.Drawing.Size(55, 13)
        Me.NCYbornlbl.TabIndex = 3
        Me.NCYbornlbl.Text = "Year born"
        '
        'Ncyrbrntxbx
        '
        Me.Ncyrbrntxbx.Location = New System.Drawing.Point(110, 69)
        Me.Ncyrbrntxbx.Name = "Ncyrbrntxbx"
        Me.Ncyrbrntxbx.Size = New System.Drawing.Size(60, 20)
        Me.Ncyrbrntxbx.TabIndex = 4
        '
        'NCauxtglbl
        '
        Me.NCauxtglbl.AutoSize = True
        Me.NCauxtglbl.Location = New System.Drawing.Point(10, 99)
        Me.NCauxtglbl.Name = "NCauxtglbl"
        Me.NCauxtglbl.Size = New System.Drawing.Size(88, 13)
        Me.NCauxtglbl.TabIndex = 5
        Me.NCauxtglbl.Text = "Management tag"
        '
        'NCmtagtbx
        '
        Me.NCmtagtbx.Location = New System.Drawing.Point(110, 96)
        Me.NCmtagtbx.Name = "NCmtagtbx"
        Me.NCmtagtbx.Size = New System.Drawing.Size(120, 20)
        Me.NCmtagtbx.TabIndex = 6
        '
        'NCaddbtn
        '
        Me.NCaddbtn.Location = New System.Drawing.Point(10, 140)
        Me.NCaddbtn.Name = "NCaddbtn"
        Me.NCaddbtn.Size = New System.Drawing.Size(90, 23)
        Me.NCaddbtn.TabIndex = 7
        Me.NCaddbtn.Text = "Add to Herd"
        Me.NCaddbtn.UseVisualStyleBackColor = True
        '
        'NCdonebtn
        '
        Me.NCdonebtn.Location = New System.Drawing.Point(110, 140)
        Me.NCdonebtn.Name = "NCdonebtn"
        Me.NCdonebtn.Size = New System.Drawing.Size(75, 23)
        Me.NCdonebtn.TabIndex = 8
        Me.NCdonebtn.Text = "Done"
        Me.NCdonebtn.UseVisualStyleBackColor = True
        '
        'rmgrbx
        '
        Me.rmgrbx.Controls.Add(Me.rmhptxbx)
        Me.rmgrbx.Controls.Add(Me.rmhlplbl)
        Me.rmgrbx.Controls.Add(Me.rmlst1)
        Me.rmgrbx.Controls.Add(Me.rmlst2)
        Me.rmgrbx.Controls.Add(Me.rmsavebtn)
        Me.rmgrbx.Controls.Add(Me.rmextbtn)
        Me.rmgrbx.Location = New System.Drawing.Point(200, 150)
        Me.rmgrbx.Name = "rmgrbx"
        Me.rmgrbx.Size = New System.Drawing.Size(400, 250)
        Me.rmgrbx.TabIndex = 38
        Me.rmgrbx.TabStop = False
        Me.rmgrbx.Text = "Match to Columns"
        Me.rmgrbx.Visible = False
        '
        'rmhlplbl
        '
        Me.rmhlplbl.AutoSize = True
        Me.rmhlplbl.Location = New System.Drawing.Point(10, 20)
        Me.rmhlplbl.Name = "rmhlplbl"
        Me.rmhlplbl.Size = New System.Drawing.Size(29, 13)
        Me.rmhlplbl.TabIndex = 0
        Me.rmhlplbl.Text = "Help"
        '
        'rmlst1
        '
        Me.rmlst1.FormattingEnabled = True
        Me.rmlst1.Location = New System.Drawing.Point(10, 40)
        Me.rmlst1.Name = "rmlst1"
        Me.rmlst1.Size = New System.Drawing.Size(180, 160)
        Me.rmlst1.TabIndex = 1
        '
        'rmlst2
        '
        Me.rmlst2.FormattingEnabled = True
        Me.rmlst2.Items.AddRange(New Object() {"Farm Tag", "RFID#", "Sex", "Weight"})
        Me.rmlst2.Location = New System.Drawing.Point(200, 40)
        Me.rmlst2.Name = "rmlst2"
        Me.rmlst2.Size = New System.Drawing.Size(180, 160)
        Me.rmlst2.TabIndex = 2
        '
        'rmsavebtn
        '
        Me.rmsavebtn.Location = New System.Drawing.Point(10, 212)
        Me.rmsavebtn.Name = "rmsavebtn"
        Me.rmsavebtn.Size = New System.Drawing.Size(75, 23)
        Me.rmsavebtn.TabIndex = 3
        Me.rmsavebtn.Text = "Save"
        Me.rmsavebtn.UseVisualStyleBackColor = True
        '
        'rmextbtn
        '
        Me.rmextbtn.Location = New System.Drawing.Point(95, 212)
        Me.rmextbtn.Name = "rmextbtn"
        Me.rmextbtn.Size = New System.Drawing.Size(75, 23)
        Me.rmextbtn.TabIndex = 4
        Me.rmextbtn.Text = "Exit"
        Me.rmextbtn.UseVisualStyleBackColor = True
        '
        'rmhptxbx
        '
        Me.rmhptxbx.Location = New System.Drawing.Point(10, 40)
        Me.rmhptxbx.Multiline = True
        Me.rmhptxbx.Name = "rmhptxbx"
        Me.rmhptxbx.ReadOnly = True
        Me.rmhptxbx.Size = New System.Drawing.Size(370, 160)
        Me.rmhptxbx.TabIndex = 5
        Me.rmhptxbx.Text = "The left list holds your reader file's columns. Drag them into the order of the right list, then Save. Click this text to close it."
        Me.rmhptxbx.Visible = False
        '
        'Helptxbx
        '
        Me.Helptxbx.Location = New System.Drawing.Point(12, 27)
        Me.Helptxbx.Multiline = True
        Me.Helptxbx.Name = "Helptxbx"
        Me.Helptxbx.ReadOnly = True
        Me.Helptxbx.Size = New System.Drawing.Size(770, 480)
        Me.Helptxbx.TabIndex = 39
        Me.Helptxbx.Text = "Type how many cattle moved in and click Add to list, or open a saved list or a reader's file." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Click a column's label, pick a line, type the entry and click Apply. Green columns are needed for the CCIA file." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Match to Herd finds the cattle in your herd; Make Herd Cows adds them as new cows. Click this text to close it."
        Me.Helptxbx.Visible = False
        '
        'rfidhelp
        '
        Me.rfidhelp.Location = New System.Drawing.Point(12, 27)
        Me.rfidhelp.Multiline = True
        Me.rfidhelp.Name = "rfidhelp"
        Me.rfidhelp.ReadOnly = True
        Me.rfidhelp.Size = New System.Drawing.Size(690, 520)
        Me.rfidhelp.TabIndex = 40
        Me.rfidhelp.Text = "Import File reads a reader's .csv file: a header line, then one animal a line (RFID, tag, weight, sex unless Match to Columns saved another order). Click this text to close it."
        Me.rfidhelp.Visible = False
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "Files (*.csv)|*.csv"
        '
        'PrintDocument1
        '
        Me.PrintDocument1.DocumentName = "Moved In"
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Text = "Moved In"
        Me.PrintPreviewDialog1.Visible = False
        '
        'MoveIn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 545)
        Me.Controls.Add(Me.rfidhelp)
        Me.Controls.Add(Me.Helptxbx)
        Me.Controls.Add(Me.rmgrbx)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Herdslst)
        Me.Controls.Add(Me.deletelst)
        Me.Controls.Add(Me.filelistbx)
        Me.Controls.Add(Me.Sortlst)
        Me.Controls.Add(Me.HideMtchbtn)
        Me.Controls.Add(Me.AutoMatchbtn)
        Me.Controls.Add(Me.matchdonebtn)
        Me.Controls.Add(Me.selectfromlst)
        Me.Controls.Add(Me.Inlst)
        Me.Controls.Add(Me.Weightlbl)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.Toallblt)
        Me.Controls.Add(Me.applyitembtn)
        Me.Controls.Add(Me.Inputbx)
        Me.Controls.Add(Me.Itemlbl)
        Me.Controls.Add(Me.deletelinebtn)
        Me.Controls.Add(Me.preveiwbtn)
        Me.Controls.Add(Me.Printbtn)
        Me.Controls.Add(Me.Createfilebtn)
        Me.Controls.Add(Me.Savebtn)
        Me.Controls.Add(Me.herdslstbx)
        Me.Controls.Add(Me.Herdlbl)
        Me.Controls.Add(Me.herdslbl)
        Me.Controls.Add(Me.hrdlbl)
        Me.Controls.Add(Me.numinbtn)
        Me.Controls.Add(Me.NumIntxbx)
        Me.Controls.Add(Me.Numinlbl)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "MoveIn"
        Me.Text = "Move IN"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.rmgrbx.ResumeLayout(False)
        Me.rmgrbx.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
