Partial Class CLIA
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CLIA))
        Me.cliahelptxt = New System.Windows.Forms.TextBox
        Me.cliahelpbtn = New System.Windows.Forms.Button
        Me.makefilebtn = New System.Windows.Forms.Button
        Me.ClIAPgsbar = New System.Windows.Forms.ProgressBar
        Me.Foundlist = New System.Windows.Forms.ListBox
        Me.Importbtn = New System.Windows.Forms.Button
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.ExitAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EnterCLIANumbersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CreateCsvfileToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ProducerAccountToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BixToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.txtDocument = New System.Windows.Forms.TextBox
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.CLIAexitbtn = New System.Windows.Forms.Button
        Me.Formfilegbx = New System.Windows.Forms.GroupBox
        Me.starttxt = New System.Windows.Forms.TextBox
        Me.RadioYrbtn = New System.Windows.Forms.RadioButton
        Me.Bixstxtbx = New System.Windows.Forms.TextBox
        Me.Testbox2 = New System.Windows.Forms.TextBox
        Me.Gobtn = New System.Windows.Forms.Button
        Me.yrlbl = New System.Windows.Forms.Label
        Me.yrborntxbx = New System.Windows.Forms.TextBox
        Me.WebSiteLabel = New System.Windows.Forms.LinkLabel
        Me.Ppremiseslbl = New System.Windows.Forms.Label
        Me.websitetxbx = New System.Windows.Forms.TextBox
        Me.Cliaheadlbl = New System.Windows.Forms.Label
        Me.RadioDtbtn = New System.Windows.Forms.RadioButton
        Me.Accountlbl = New System.Windows.Forms.Label
        Me.Daterangeseltect = New System.Windows.Forms.GroupBox
        Me.Datehelplbl = New System.Windows.Forms.Label
        Me.Datrngclosebtn = New System.Windows.Forms.Label
        Me.Dategetclvsbtn = New System.Windows.Forms.Button
        Me.Date2lbl = New System.Windows.Forms.Label
        Me.Date1lbl = New System.Windows.Forms.Label
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.CLIAToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Sortbtn = New System.Windows.Forms.Button
        Me.entrybox = New System.Windows.Forms.TextBox
        Me.Gettagsbtn = New System.Windows.Forms.Button
        Me.Add1btn = New System.Windows.Forms.Button
        Me.Subtractbtn = New System.Windows.Forms.Button
        Me.Fillbtn = New System.Windows.Forms.Button
        Me.TagYearbox = New System.Windows.Forms.TextBox
        Me.ClearListbtn = New System.Windows.Forms.Button
        Me.SaveFiles = New System.Windows.Forms.Button
        Me.Cliahpbtn = New System.Windows.Forms.Button
        Me.Enterbtn = New System.Windows.Forms.Button
        Me.Exittagsbtn = New System.Windows.Forms.Button
        Me.herdsbtn = New System.Windows.Forms.Button
        Me.duplicatelst = New System.Windows.Forms.ListBox
        Me.checkccias = New System.Windows.Forms.Button
        Me.testbox = New System.Windows.Forms.TextBox
        Me.StartHelplbl = New System.Windows.Forms.Label
        Me.Entertgsgbx = New System.Windows.Forms.GroupBox
        Me.Calfnamelbl = New System.Windows.Forms.TextBox
        Me.Taghelptx = New System.Windows.Forms.TextBox
        Me.Headcountlbl = New System.Windows.Forms.Label
        Me.Sortdatelst = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Taglistbx = New System.Windows.Forms.ListBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.ListBox2 = New System.Windows.Forms.ListBox
        Me.Herdlist = New System.Windows.Forms.ListBox
        Me.herdslbl = New System.Windows.Forms.Label
        Me.rfidlstbx = New System.Windows.Forms.ListBox
        Me.MinizToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip1.SuspendLayout()
        Me.Formfilegbx.SuspendLayout()
        Me.Daterangeseltect.SuspendLayout()
        Me.Entertgsgbx.SuspendLayout()
        Me.SuspendLayout()
        '
        'cliahelptxt
        '
        Me.cliahelptxt.BackColor = System.Drawing.Color.Wheat
        Me.cliahelptxt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cliahelptxt.ForeColor = System.Drawing.Color.Maroon
        Me.cliahelptxt.Location = New System.Drawing.Point(448, 47)
        Me.cliahelptxt.Multiline = True
        Me.cliahelptxt.Name = "cliahelptxt"
        Me.cliahelptxt.ReadOnly = True
        Me.cliahelptxt.Size = New System.Drawing.Size(103, 48)
        Me.cliahelptxt.TabIndex = 26
        Me.cliahelptxt.Text = resources.GetString("cliahelptxt.Text")
        Me.cliahelptxt.Visible = False
        '
        'cliahelpbtn
        '
        Me.cliahelpbtn.BackColor = System.Drawing.Color.Wheat
        Me.cliahelpbtn.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.cliahelpbtn.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ControlDark
        Me.cliahelpbtn.ForeColor = System.Drawing.Color.Maroon
        Me.cliahelpbtn.Location = New System.Drawing.Point(347, 25)
        Me.cliahelpbtn.Name = "cliahelpbtn"
        Me.cliahelpbtn.Size = New System.Drawing.Size(83, 23)
        Me.cliahelpbtn.TabIndex = 25
        Me.cliahelpbtn.Text = "3.  Now...."
        Me.CLIAToolTip1.SetToolTip(Me.cliahelpbtn, "Further instructions")
        Me.cliahelpbtn.UseVisualStyleBackColor = False
        Me.cliahelpbtn.Visible = False
        '
        'makefilebtn
        '
        Me.makefilebtn.AutoSize = True
        Me.makefilebtn.BackColor = System.Drawing.Color.Wheat
        Me.makefilebtn.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.makefilebtn.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ControlDark
        Me.makefilebtn.ForeColor = System.Drawing.Color.Maroon
        Me.makefilebtn.Location = New System.Drawing.Point(182, 25)
        Me.makefilebtn.Name = "makefilebtn"
        Me.makefilebtn.Size = New System.Drawing.Size(150, 23)
        Me.makefilebtn.TabIndex = 23
        Me.makefilebtn.TabStop = False
        Me.makefilebtn.Text = "2.  Create  .CSV file"
        Me.CLIAToolTip1.SetToolTip(Me.makefilebtn, "Builds the file to send to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the website. ")
        Me.makefilebtn.UseVisualStyleBackColor = False
        Me.makefilebtn.Visible = False
        '
        'ClIAPgsbar
        '
        Me.ClIAPgsbar.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.ClIAPgsbar.ForeColor = System.Drawing.Color.DarkGreen
        Me.ClIAPgsbar.Location = New System.Drawing.Point(553, 32)
        Me.ClIAPgsbar.Maximum = 1201
        Me.ClIAPgsbar.Name = "ClIAPgsbar"
        Me.ClIAPgsbar.Size = New System.Drawing.Size(180, 13)
        Me.ClIAPgsbar.Step = 1
        Me.ClIAPgsbar.TabIndex = 22
        Me.ClIAPgsbar.Visible = False
        '
        'Foundlist
        '
        Me.Foundlist.ForeColor = System.Drawing.Color.Maroon
        Me.Foundlist.FormattingEnabled = True
        Me.Foundlist.Location = New System.Drawing.Point(720, 76)
        Me.Foundlist.Name = "Foundlist"
        Me.Foundlist.Size = New System.Drawing.Size(90, 43)
        Me.Foundlist.TabIndex = 21
        Me.Foundlist.Visible = False
        '
        'Importbtn
        '
        Me.Importbtn.AutoSize = True
        Me.Importbtn.BackColor = System.Drawing.Color.Wheat
        Me.Importbtn.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Importbtn.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ControlDark
        Me.Importbtn.ForeColor = System.Drawing.Color.Maroon
        Me.Importbtn.Location = New System.Drawing.Point(6, 25)
        Me.Importbtn.Name = "Importbtn"
        Me.Importbtn.Size = New System.Drawing.Size(136, 23)
        Me.Importbtn.TabIndex = 20
        Me.Importbtn.TabStop = False
        Me.Importbtn.Text = "1.  Start---gather info"
        Me.CLIAToolTip1.SetToolTip(Me.Importbtn, "Gets your calffiles for " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "selected year. Click " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to begin.")
        Me.Importbtn.UseVisualStyleBackColor = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.BurlyWood
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitAToolStripMenuItem, Me.MinizToolStripMenuItem, Me.EnterCLIANumbersToolStripMenuItem, Me.CreateCsvfileToolStripMenuItem1, Me.ProducerAccountToolStripMenuItem, Me.BixToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.ShowItemToolTips = True
        Me.MenuStrip1.Size = New System.Drawing.Size(868, 24)
        Me.MenuStrip1.TabIndex = 19
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ExitAToolStripMenuItem
        '
        Me.ExitAToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ExitAToolStripMenuItem.ForeColor = System.Drawing.Color.Crimson
        Me.ExitAToolStripMenuItem.Name = "ExitAToolStripMenuItem"
        Me.ExitAToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.ExitAToolStripMenuItem.Text = "EXIT"
        Me.ExitAToolStripMenuItem.ToolTipText = "Close "
        '
        'EnterCLIANumbersToolStripMenuItem
        '
        Me.EnterCLIANumbersToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.EnterCLIANumbersToolStripMenuItem.ForeColor = System.Drawing.Color.Maroon
        Me.EnterCLIANumbersToolStripMenuItem.Name = "EnterCLIANumbersToolStripMenuItem"
        Me.EnterCLIANumbersToolStripMenuItem.Size = New System.Drawing.Size(133, 20)
        Me.EnterCLIANumbersToolStripMenuItem.Text = "Enter RFID Numbers"
        Me.EnterCLIANumbersToolStripMenuItem.ToolTipText = "Batch enter or edit Tag#s"
        '
        'CreateCsvfileToolStripMenuItem1
        '
        Me.CreateCsvfileToolStripMenuItem1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CreateCsvfileToolStripMenuItem1.ForeColor = System.Drawing.Color.Maroon
        Me.CreateCsvfileToolStripMenuItem1.Name = "CreateCsvfileToolStripMenuItem1"
        Me.CreateCsvfileToolStripMenuItem1.Size = New System.Drawing.Size(126, 20)
        Me.CreateCsvfileToolStripMenuItem1.Text = "Create file For CLIA"
        Me.CreateCsvfileToolStripMenuItem1.ToolTipText = "Created a file to sent to CCIA web site"
        '
        'ProducerAccountToolStripMenuItem
        '
        Me.ProducerAccountToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ProducerAccountToolStripMenuItem.ForeColor = System.Drawing.Color.Maroon
        Me.ProducerAccountToolStripMenuItem.Name = "ProducerAccountToolStripMenuItem"
        Me.ProducerAccountToolStripMenuItem.Size = New System.Drawing.Size(129, 20)
        Me.ProducerAccountToolStripMenuItem.Text = "Producer Account #"
        Me.ProducerAccountToolStripMenuItem.ToolTipText = "Enter or Change your Producer Account#"
        '
        'BixToolStripMenuItem
        '
        Me.BixToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.BixToolStripMenuItem.ForeColor = System.Drawing.Color.Maroon
        Me.BixToolStripMenuItem.Name = "BixToolStripMenuItem"
        Me.BixToolStripMenuItem.Size = New System.Drawing.Size(123, 20)
        Me.BixToolStripMenuItem.Text = "Create file for Bixs"
        Me.BixToolStripMenuItem.ToolTipText = "Creates .csv file for Beef Information Exchange"
        '
        'txtDocument
        '
        Me.txtDocument.AccessibleDescription = "TextBox to contain text for printing"
        Me.txtDocument.AccessibleName = "TextBox for printing"
        Me.txtDocument.BackColor = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtDocument.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtDocument.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtDocument.ForeColor = System.Drawing.Color.Gold
        Me.txtDocument.Location = New System.Drawing.Point(24, 130)
        Me.txtDocument.MaxLength = 150000
        Me.txtDocument.Multiline = True
        Me.txtDocument.Name = "txtDocument"
        Me.txtDocument.ReadOnly = True
        Me.txtDocument.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtDocument.Size = New System.Drawing.Size(749, 386)
        Me.txtDocument.TabIndex = 18
        Me.txtDocument.TabStop = False
        Me.CLIAToolTip1.SetToolTip(Me.txtDocument, "If you have named two" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "or more calves of the " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "same sex with the same" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "tag# 4 or more calves " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "with the s" & _
                "ame numbers " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "w" & _
                "ill appear in this list." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Fix calf records and Retry")
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'CLIAexitbtn
        '
        Me.CLIAexitbtn.BackColor = System.Drawing.Color.Wheat
        Me.CLIAexitbtn.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CLIAexitbtn.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.CLIAexitbtn.FlatAppearance.BorderSize = 0
        Me.CLIAexitbtn.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.CLIAexitbtn.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ControlDark
        Me.CLIAexitbtn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CLIAexitbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CLIAexitbtn.ForeColor = System.Drawing.Color.Red
        Me.CLIAexitbtn.Location = New System.Drawing.Point(720, 16)
        Me.CLIAexitbtn.Name = "CLIAexitbtn"
        Me.CLIAexitbtn.Size = New System.Drawing.Size(45, 23)
        Me.CLIAexitbtn.TabIndex = 28
        Me.CLIAexitbtn.Text = "Exit"
        Me.CLIAToolTip1.SetToolTip(Me.CLIAexitbtn, "Close Create file form")
        Me.CLIAexitbtn.UseVisualStyleBackColor = False
        '
        'Formfilegbx
        '
        Me.Formfilegbx.Controls.Add(Me.starttxt)
        Me.Formfilegbx.Controls.Add(Me.RadioYrbtn)
        Me.Formfilegbx.Controls.Add(Me.Bixstxtbx)
        Me.Formfilegbx.Controls.Add(Me.Testbox2)
        Me.Formfilegbx.Controls.Add(Me.cliahelptxt)
        Me.Formfilegbx.Controls.Add(Me.Gobtn)
        Me.Formfilegbx.Controls.Add(Me.yrlbl)
        Me.Formfilegbx.Controls.Add(Me.yrborntxbx)
        Me.Formfilegbx.Controls.Add(Me.WebSiteLabel)
        Me.Formfilegbx.Controls.Add(Me.Ppremiseslbl)
        Me.Formfilegbx.Controls.Add(Me.websitetxbx)
        Me.Formfilegbx.Controls.Add(Me.Cliaheadlbl)
        Me.Formfilegbx.Controls.Add(Me.RadioDtbtn)
        Me.Formfilegbx.Controls.Add(Me.cliahelpbtn)
        Me.Formfilegbx.Controls.Add(Me.Importbtn)
        Me.Formfilegbx.Controls.Add(Me.Accountlbl)
        Me.Formfilegbx.Controls.Add(Me.CLIAexitbtn)
        Me.Formfilegbx.Controls.Add(Me.makefilebtn)
        Me.Formfilegbx.Controls.Add(Me.Foundlist)
        Me.Formfilegbx.Controls.Add(Me.txtDocument)
        Me.Formfilegbx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Formfilegbx.Location = New System.Drawing.Point(12, 50)
        Me.Formfilegbx.Name = "Formfilegbx"
        Me.Formfilegbx.Size = New System.Drawing.Size(816, 305)
        Me.Formfilegbx.TabIndex = 29
        Me.Formfilegbx.TabStop = False
        Me.Formfilegbx.Text = "Form File For CLIA"
        Me.Formfilegbx.Visible = False
        '
        'starttxt
        '
        Me.starttxt.BackColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.starttxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.starttxt.ForeColor = System.Drawing.Color.Gold
        Me.starttxt.Location = New System.Drawing.Point(134, 43)
        Me.starttxt.Multiline = True
        Me.starttxt.Name = "starttxt"
        Me.starttxt.ReadOnly = True
        Me.starttxt.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.starttxt.ShortcutsEnabled = False
        Me.starttxt.Size = New System.Drawing.Size(69, 38)
        Me.starttxt.TabIndex = 34
        Me.starttxt.Text = resources.GetString("starttxt.Text")
        Me.starttxt.Visible = False
        '
        'RadioYrbtn
        '
        Me.RadioYrbtn.AutoSize = True
        Me.RadioYrbtn.Checked = True
        Me.RadioYrbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioYrbtn.ForeColor = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RadioYrbtn.Location = New System.Drawing.Point(6, 105)
        Me.RadioYrbtn.Name = "RadioYrbtn"
        Me.RadioYrbtn.Size = New System.Drawing.Size(99, 17)
        Me.RadioYrbtn.TabIndex = 41
        Me.RadioYrbtn.TabStop = True
        Me.RadioYrbtn.Text = "By Year Born"
        Me.CLIAToolTip1.SetToolTip(Me.RadioYrbtn, "Default load years calves")
        Me.RadioYrbtn.UseVisualStyleBackColor = True
        '
        'Bixstxtbx
        '
        Me.Bixstxtbx.BackColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Bixstxtbx.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bixstxtbx.ForeColor = System.Drawing.Color.Gold
        Me.Bixstxtbx.Location = New System.Drawing.Point(350, 47)
        Me.Bixstxtbx.Multiline = True
        Me.Bixstxtbx.Name = "Bixstxtbx"
        Me.Bixstxtbx.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Bixstxtbx.Size = New System.Drawing.Size(55, 46)
        Me.Bixstxtbx.TabIndex = 40
        Me.Bixstxtbx.Text = resources.GetString("Bixstxtbx.Text")
        Me.Bixstxtbx.Visible = False
        '
        'Testbox2
        '
        Me.Testbox2.BackColor = System.Drawing.Color.Maroon
        Me.Testbox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Testbox2.ForeColor = System.Drawing.Color.Gold
        Me.Testbox2.Location = New System.Drawing.Point(629, 10)
        Me.Testbox2.Multiline = True
        Me.Testbox2.Name = "Testbox2"
        Me.Testbox2.ReadOnly = True
        Me.Testbox2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Testbox2.Size = New System.Drawing.Size(72, 46)
        Me.Testbox2.TabIndex = 40
        Me.Testbox2.Visible = False
        '
        'Gobtn
        '
        Me.Gobtn.AutoSize = True
        Me.Gobtn.BackColor = System.Drawing.Color.Wheat
        Me.Gobtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gobtn.ForeColor = System.Drawing.Color.Maroon
        Me.Gobtn.Location = New System.Drawing.Point(87, 76)
        Me.Gobtn.Name = "Gobtn"
        Me.Gobtn.Size = New System.Drawing.Size(33, 23)
        Me.Gobtn.TabIndex = 36
        Me.Gobtn.Text = "Go"
        Me.Gobtn.UseVisualStyleBackColor = False
        Me.Gobtn.Visible = False
        '
        'yrlbl
        '
        Me.yrlbl.AutoSize = True
        Me.yrlbl.ForeColor = System.Drawing.Color.Maroon
        Me.yrlbl.Location = New System.Drawing.Point(25, 56)
        Me.yrlbl.Name = "yrlbl"
        Me.yrlbl.Size = New System.Drawing.Size(97, 13)
        Me.yrlbl.TabIndex = 35
        Me.yrlbl.Text = "Enter Year Born"
        Me.yrlbl.Visible = False
        '
        'yrborntxbx
        '
        Me.yrborntxbx.BackColor = System.Drawing.Color.Wheat
        Me.yrborntxbx.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.yrborntxbx.ForeColor = System.Drawing.Color.Maroon
        Me.yrborntxbx.Location = New System.Drawing.Point(26, 76)
        Me.yrborntxbx.Name = "yrborntxbx"
        Me.yrborntxbx.Size = New System.Drawing.Size(40, 23)
        Me.yrborntxbx.TabIndex = 34
        Me.yrborntxbx.Text = "2008"
        Me.yrborntxbx.Visible = False
        Me.yrborntxbx.WordWrap = False
        '
        'WebSiteLabel
        '
        Me.WebSiteLabel.AutoSize = True
        Me.WebSiteLabel.BackColor = System.Drawing.Color.Wheat
        Me.WebSiteLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WebSiteLabel.Location = New System.Drawing.Point(436, 29)
        Me.WebSiteLabel.Name = "WebSiteLabel"
        Me.WebSiteLabel.Size = New System.Drawing.Size(125, 15)
        Me.WebSiteLabel.TabIndex = 33
        Me.WebSiteLabel.TabStop = True
        Me.WebSiteLabel.Text = "Go to CLIA  Website"
        Me.WebSiteLabel.Visible = False
        '
        'Ppremiseslbl
        '
        Me.Ppremiseslbl.AutoSize = True
        Me.Ppremiseslbl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ppremiseslbl.ForeColor = System.Drawing.Color.Maroon
        Me.Ppremiseslbl.Location = New System.Drawing.Point(209, 52)
        Me.Ppremiseslbl.Name = "Ppremiseslbl"
        Me.Ppremiseslbl.Size = New System.Drawing.Size(116, 13)
        Me.Ppremiseslbl.TabIndex = 32
        Me.Ppremiseslbl.Text = "ProducerPremises#"
        Me.CLIAToolTip1.SetToolTip(Me.Ppremiseslbl, "Click to Enter or Change " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Producer Premises#")
        '
        'websitetxbx
        '
        Me.websitetxbx.BackColor = System.Drawing.Color.Cornsilk
        Me.websitetxbx.ForeColor = System.Drawing.Color.Maroon
        Me.websitetxbx.Location = New System.Drawing.Point(587, 61)
        Me.websitetxbx.Name = "websitetxbx"
        Me.websitetxbx.Size = New System.Drawing.Size(136, 20)
        Me.websitetxbx.TabIndex = 31
        Me.websitetxbx.Text = "www.clialivestockid.ca"
        Me.websitetxbx.Visible = False
        '
        'Cliaheadlbl
        '
        Me.Cliaheadlbl.AutoSize = True
        Me.Cliaheadlbl.ForeColor = System.Drawing.Color.Maroon
        Me.Cliaheadlbl.Location = New System.Drawing.Point(269, 94)
        Me.Cliaheadlbl.Name = "Cliaheadlbl"
        Me.Cliaheadlbl.Size = New System.Drawing.Size(37, 13)
        Me.Cliaheadlbl.TabIndex = 30
        Me.Cliaheadlbl.Text = "Head"
        '
        'RadioDtbtn
        '
        Me.RadioDtbtn.AutoSize = True
        Me.RadioDtbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioDtbtn.ForeColor = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RadioDtbtn.Location = New System.Drawing.Point(112, 106)
        Me.RadioDtbtn.Name = "RadioDtbtn"
        Me.RadioDtbtn.Size = New System.Drawing.Size(106, 17)
        Me.RadioDtbtn.TabIndex = 42
        Me.RadioDtbtn.Text = "By Date range"
        Me.CLIAToolTip1.SetToolTip(Me.RadioDtbtn, " load calves by start/end dates")
        Me.RadioDtbtn.UseVisualStyleBackColor = True
        '
        'Accountlbl
        '
        Me.Accountlbl.AutoSize = True
        Me.Accountlbl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Accountlbl.ForeColor = System.Drawing.Color.Maroon
        Me.Accountlbl.Location = New System.Drawing.Point(209, 71)
        Me.Accountlbl.Name = "Accountlbl"
        Me.Accountlbl.Size = New System.Drawing.Size(113, 13)
        Me.Accountlbl.TabIndex = 29
        Me.Accountlbl.Text = "ProducerAccount#"
        Me.CLIAToolTip1.SetToolTip(Me.Accountlbl, "click to Enter or Change " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Producer Account#")
        '
        'Daterangeseltect
        '
        Me.Daterangeseltect.BackColor = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Daterangeseltect.Controls.Add(Me.Datehelplbl)
        Me.Daterangeseltect.Controls.Add(Me.Datrngclosebtn)
        Me.Daterangeseltect.Controls.Add(Me.Dategetclvsbtn)
        Me.Daterangeseltect.Controls.Add(Me.Date2lbl)
        Me.Daterangeseltect.Controls.Add(Me.Date1lbl)
        Me.Daterangeseltect.Controls.Add(Me.DateTimePicker1)
        Me.Daterangeseltect.Location = New System.Drawing.Point(236, 27)
        Me.Daterangeseltect.Name = "Daterangeseltect"
        Me.Daterangeseltect.Size = New System.Drawing.Size(66, 27)
        Me.Daterangeseltect.TabIndex = 40
        Me.Daterangeseltect.TabStop = False
        Me.Daterangeseltect.Text = "Select Date Range"
        '
        'Datehelplbl
        '
        Me.Datehelplbl.AutoSize = True
        Me.Datehelplbl.BackColor = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Datehelplbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Datehelplbl.ForeColor = System.Drawing.Color.Gold
        Me.Datehelplbl.Location = New System.Drawing.Point(21, 24)
        Me.Datehelplbl.Name = "Datehelplbl"
        Me.Datehelplbl.Size = New System.Drawing.Size(208, 91)
        Me.Datehelplbl.TabIndex = 3
        Me.Datehelplbl.Text = resources.GetString("Datehelplbl.Text")
        '
        'Datrngclosebtn
        '
        Me.Datrngclosebtn.AutoSize = True
        Me.Datrngclosebtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Datrngclosebtn.ForeColor = System.Drawing.Color.Gold
        Me.Datrngclosebtn.Location = New System.Drawing.Point(439, 11)
        Me.Datrngclosebtn.Name = "Datrngclosebtn"
        Me.Datrngclosebtn.Size = New System.Drawing.Size(23, 13)
        Me.Datrngclosebtn.TabIndex = 22
        Me.Datrngclosebtn.Text = "[X]"
        Me.CLIAToolTip1.SetToolTip(Me.Datrngclosebtn, "close")
        '
        'Dategetclvsbtn
        '
        Me.Dategetclvsbtn.BackColor = System.Drawing.Color.Wheat
        Me.Dategetclvsbtn.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Dategetclvsbtn.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ControlDark
        Me.Dategetclvsbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dategetclvsbtn.ForeColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Dategetclvsbtn.Location = New System.Drawing.Point(175, 125)
        Me.Dategetclvsbtn.Name = "Dategetclvsbtn"
        Me.Dategetclvsbtn.Size = New System.Drawing.Size(118, 23)
        Me.Dategetclvsbtn.TabIndex = 21
        Me.Dategetclvsbtn.TabStop = False
        Me.Dategetclvsbtn.Text = " Gather Calves"
        Me.CLIAToolTip1.SetToolTip(Me.Dategetclvsbtn, "Gets your calffiles for " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "selected year. Click " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to begin.")
        Me.Dategetclvsbtn.UseVisualStyleBackColor = False
        '
        'Date2lbl
        '
        Me.Date2lbl.AutoSize = True
        Me.Date2lbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Date2lbl.ForeColor = System.Drawing.Color.Gold
        Me.Date2lbl.Location = New System.Drawing.Point(279, 70)
        Me.Date2lbl.Name = "Date2lbl"
        Me.Date2lbl.Size = New System.Drawing.Size(64, 13)
        Me.Date2lbl.TabIndex = 2
        Me.Date2lbl.Text = "End Date:"
        '
        'Date1lbl
        '
        Me.Date1lbl.AutoSize = True
        Me.Date1lbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Date1lbl.ForeColor = System.Drawing.Color.Gold
        Me.Date1lbl.Location = New System.Drawing.Point(279, 45)
        Me.Date1lbl.Name = "Date1lbl"
        Me.Date1lbl.Size = New System.Drawing.Size(69, 13)
        Me.Date1lbl.TabIndex = 1
        Me.Date1lbl.Text = "Start Date:"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CustomFormat = "MMM/dd/yyyy"
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(265, 18)
        Me.DateTimePicker1.MaxDate = New Date(2100, 12, 31, 0, 0, 0, 0)
        Me.DateTimePicker1.MinDate = New Date(1980, 1, 1, 0, 0, 0, 0)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(167, 20)
        Me.DateTimePicker1.TabIndex = 0
        Me.DateTimePicker1.Value = New Date(2015, 3, 23, 13, 33, 55, 0)
        '
        'CLIAToolTip1
        '
        Me.CLIAToolTip1.AutomaticDelay = 100
        Me.CLIAToolTip1.AutoPopDelay = 5000
        Me.CLIAToolTip1.BackColor = System.Drawing.Color.Linen
        Me.CLIAToolTip1.ForeColor = System.Drawing.Color.Firebrick
        Me.CLIAToolTip1.InitialDelay = 100
        Me.CLIAToolTip1.IsBalloon = True
        Me.CLIAToolTip1.ReshowDelay = 20
        Me.CLIAToolTip1.ToolTipTitle = "Clia"
        '
        'Sortbtn
        '
        Me.Sortbtn.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Sortbtn.Cursor = System.Windows.Forms.Cursors.Default
        Me.Sortbtn.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Sortbtn.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Sortbtn.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Sortbtn.Location = New System.Drawing.Point(612, 0)
        Me.Sortbtn.Name = "Sortbtn"
        Me.Sortbtn.Size = New System.Drawing.Size(92, 23)
        Me.Sortbtn.TabIndex = 31
        Me.Sortbtn.Text = "Sort by Tag"
        Me.CLIAToolTip1.SetToolTip(Me.Sortbtn, "Sort By tag or by date  click to change")
        Me.Sortbtn.UseVisualStyleBackColor = False
        '
        'entrybox
        '
        Me.entrybox.BackColor = System.Drawing.SystemColors.ControlLight
        Me.entrybox.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.entrybox.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.entrybox.Location = New System.Drawing.Point(247, 66)
        Me.entrybox.MaxLength = 15
        Me.entrybox.Name = "entrybox"
        Me.entrybox.ShortcutsEnabled = False
        Me.entrybox.Size = New System.Drawing.Size(133, 23)
        Me.entrybox.TabIndex = 1
        Me.CLIAToolTip1.SetToolTip(Me.entrybox, "Select calf " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "enter number" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "hit 'Enter'")
        '
        'Gettagsbtn
        '
        Me.Gettagsbtn.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Gettagsbtn.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Gettagsbtn.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ControlDark
        Me.Gettagsbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gettagsbtn.ForeColor = System.Drawing.Color.Maroon
        Me.Gettagsbtn.Location = New System.Drawing.Point(94, 22)
        Me.Gettagsbtn.Name = "Gettagsbtn"
        Me.Gettagsbtn.Size = New System.Drawing.Size(90, 23)
        Me.Gettagsbtn.TabIndex = 4
        Me.Gettagsbtn.Text = "Load Calf#'s "
        Me.CLIAToolTip1.SetToolTip(Me.Gettagsbtn, "Gets calfnumbers" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for selected year")
        Me.Gettagsbtn.UseVisualStyleBackColor = True
        '
        'Add1btn
        '
        Me.Add1btn.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Add1btn.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlLight
        Me.Add1btn.FlatAppearance.BorderSize = 0
        Me.Add1btn.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Add1btn.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ControlDark
        Me.Add1btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Add1btn.Location = New System.Drawing.Point(207, 22)
        Me.Add1btn.Name = "Add1btn"
        Me.Add1btn.Size = New System.Drawing.Size(49, 23)
        Me.Add1btn.TabIndex = 8
        Me.Add1btn.Text = "Add 1"
        Me.CLIAToolTip1.SetToolTip(Me.Add1btn, "Adds one to last " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "number used. Click" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "any calf then click" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Add 1 to give it the " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "next number.")
        Me.Add1btn.UseVisualStyleBackColor = True
        '
        'Subtractbtn
        '
        Me.Subtractbtn.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Subtractbtn.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlLight
        Me.Subtractbtn.FlatAppearance.BorderSize = 0
        Me.Subtractbtn.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Subtractbtn.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ControlDark
        Me.Subtractbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Subtractbtn.Location = New System.Drawing.Point(262, 22)
        Me.Subtractbtn.Name = "Subtractbtn"
        Me.Subtractbtn.Size = New System.Drawing.Size(78, 23)
        Me.Subtractbtn.TabIndex = 9
        Me.Subtractbtn.Text = "Subtract 1"
        Me.CLIAToolTip1.SetToolTip(Me.Subtractbtn, "reduces number " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "selected by 1")
        Me.Subtractbtn.UseVisualStyleBackColor = True
        '
        'Fillbtn
        '
        Me.Fillbtn.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Fillbtn.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlLight
        Me.Fillbtn.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Fillbtn.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ControlDark
        Me.Fillbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Fillbtn.Location = New System.Drawing.Point(346, 22)
        Me.Fillbtn.Name = "Fillbtn"
        Me.Fillbtn.Size = New System.Drawing.Size(39, 23)
        Me.Fillbtn.TabIndex = 10
        Me.Fillbtn.TabStop = False
        Me.Fillbtn.Text = "Fill"
        Me.CLIAToolTip1.SetToolTip(Me.Fillbtn, "Fills in numbers " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " in sequence between " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "last number entered " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and calf clicked.")
        Me.Fillbtn.UseVisualStyleBackColor = True
        '
        'TagYearbox
        '
        Me.TagYearbox.BackColor = System.Drawing.SystemColors.Control
        Me.TagYearbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TagYearbox.ForeColor = System.Drawing.Color.Maroon
        Me.TagYearbox.HideSelection = False
        Me.TagYearbox.Location = New System.Drawing.Point(34, 24)
        Me.TagYearbox.MaxLength = 4
        Me.TagYearbox.Name = "TagYearbox"
        Me.TagYearbox.ShortcutsEnabled = False
        Me.TagYearbox.Size = New System.Drawing.Size(41, 20)
        Me.TagYearbox.TabIndex = 7
        Me.TagYearbox.Text = "Year"
        Me.TagYearbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CLIAToolTip1.SetToolTip(Me.TagYearbox, " Enter Year Calves Born." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'ClearListbtn
        '
        Me.ClearListbtn.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ClearListbtn.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlLight
        Me.ClearListbtn.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.ClearListbtn.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ControlDark
        Me.ClearListbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClearListbtn.Location = New System.Drawing.Point(449, 14)
        Me.ClearListbtn.Name = "ClearListbtn"
        Me.ClearListbtn.Size = New System.Drawing.Size(92, 44)
        Me.ClearListbtn.TabIndex = 11
        Me.ClearListbtn.Text = "Clear RFID tag" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "numbers" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.CLIAToolTip1.SetToolTip(Me.ClearListbtn, "Clear CLIA #s" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and start over." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "leaves calf #s.")
        Me.ClearListbtn.UseVisualStyleBackColor = True
        '
        'SaveFiles
        '
        Me.SaveFiles.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.SaveFiles.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlLight
        Me.SaveFiles.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.SaveFiles.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ControlDark
        Me.SaveFiles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveFiles.Location = New System.Drawing.Point(22, 63)
        Me.SaveFiles.Name = "SaveFiles"
        Me.SaveFiles.Size = New System.Drawing.Size(102, 23)
        Me.SaveFiles.TabIndex = 12
        Me.SaveFiles.Text = "Save to Calves"
        Me.CLIAToolTip1.SetToolTip(Me.SaveFiles, "Saves CCIA#s to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "calffiles. Use if " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Numbers added," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "changed or after" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "doing Batch entry.")
        Me.SaveFiles.UseVisualStyleBackColor = True
        '
        'Cliahpbtn
        '
        Me.Cliahpbtn.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlLight
        Me.Cliahpbtn.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Cliahpbtn.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Cliahpbtn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cliahpbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cliahpbtn.Location = New System.Drawing.Point(565, 12)
        Me.Cliahpbtn.Name = "Cliahpbtn"
        Me.Cliahpbtn.Size = New System.Drawing.Size(46, 23)
        Me.Cliahpbtn.TabIndex = 13
        Me.Cliahpbtn.Text = "Help"
        Me.CLIAToolTip1.SetToolTip(Me.Cliahpbtn, "Tips & Instructions")
        Me.Cliahpbtn.UseVisualStyleBackColor = True
        '
        'Enterbtn
        '
        Me.Enterbtn.Cursor = System.Windows.Forms.Cursors.Default
        Me.Enterbtn.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Enterbtn.FlatAppearance.BorderSize = 0
        Me.Enterbtn.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Enterbtn.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ControlDark
        Me.Enterbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Enterbtn.Location = New System.Drawing.Point(392, 66)
        Me.Enterbtn.Name = "Enterbtn"
        Me.Enterbtn.Size = New System.Drawing.Size(32, 20)
        Me.Enterbtn.TabIndex = 30
        Me.Enterbtn.Text = "Put"
        Me.CLIAToolTip1.SetToolTip(Me.Enterbtn, "  ")
        Me.Enterbtn.UseVisualStyleBackColor = True
        '
        'Exittagsbtn
        '
        Me.Exittagsbtn.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Exittagsbtn.FlatAppearance.BorderSize = 0
        Me.Exittagsbtn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Exittagsbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Exittagsbtn.ForeColor = System.Drawing.Color.Red
        Me.Exittagsbtn.Location = New System.Drawing.Point(726, 8)
        Me.Exittagsbtn.Name = "Exittagsbtn"
        Me.Exittagsbtn.Size = New System.Drawing.Size(41, 23)
        Me.Exittagsbtn.TabIndex = 3
        Me.Exittagsbtn.Text = "Exit"
        Me.CLIAToolTip1.SetToolTip(Me.Exittagsbtn, "Close Enter form")
        Me.Exittagsbtn.UseVisualStyleBackColor = True
        '
        'herdsbtn
        '
        Me.herdsbtn.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.herdsbtn.Cursor = System.Windows.Forms.Cursors.Default
        Me.herdsbtn.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.herdsbtn.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.ActiveCaption
        Me.herdsbtn.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.herdsbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.herdsbtn.Location = New System.Drawing.Point(556, 0)
        Me.herdsbtn.Name = "herdsbtn"
        Me.herdsbtn.Size = New System.Drawing.Size(50, 23)
        Me.herdsbtn.TabIndex = 35
        Me.herdsbtn.Text = "Herds"
        Me.CLIAToolTip1.SetToolTip(Me.herdsbtn, "switch herds Befor loading calves")
        Me.herdsbtn.UseVisualStyleBackColor = False
        Me.herdsbtn.Visible = False
        '
        'duplicatelst
        '
        Me.duplicatelst.BackColor = System.Drawing.Color.ForestGreen
        Me.duplicatelst.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.duplicatelst.ForeColor = System.Drawing.Color.Yellow
        Me.duplicatelst.FormattingEnabled = True
        Me.duplicatelst.ItemHeight = 15
        Me.duplicatelst.Location = New System.Drawing.Point(332, 32)
        Me.duplicatelst.Name = "duplicatelst"
        Me.duplicatelst.SelectionMode = System.Windows.Forms.SelectionMode.None
        Me.duplicatelst.Size = New System.Drawing.Size(71, 19)
        Me.duplicatelst.Sorted = True
        Me.duplicatelst.TabIndex = 38
        Me.CLIAToolTip1.SetToolTip(Me.duplicatelst, "You have Two or" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "More Calves with" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the same Tag# s" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Search these #s and" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Change" & _
                " to correct #s" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.duplicatelst.Visible = False
        '
        'checkccias
        '
        Me.checkccias.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.checkccias.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlLight
        Me.checkccias.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.checkccias.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ControlDark
        Me.checkccias.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkccias.Location = New System.Drawing.Point(449, 64)
        Me.checkccias.Name = "checkccias"
        Me.checkccias.Size = New System.Drawing.Size(102, 23)
        Me.checkccias.TabIndex = 33
        Me.checkccias.Text = "Check Tags"
        Me.CLIAToolTip1.SetToolTip(Me.checkccias, "check  for duplicate " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "CCIA tag numbers" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "finds one set at a time. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "also checks for odd tag" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "numbers a" & _
                "nd over runs")
        Me.checkccias.UseVisualStyleBackColor = True
        '
        'testbox
        '
        Me.testbox.BackColor = System.Drawing.Color.Maroon
        Me.testbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.testbox.ForeColor = System.Drawing.Color.Gold
        Me.testbox.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.testbox.Location = New System.Drawing.Point(666, 45)
        Me.testbox.Multiline = True
        Me.testbox.Name = "testbox"
        Me.testbox.ReadOnly = True
        Me.testbox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.testbox.Size = New System.Drawing.Size(107, 64)
        Me.testbox.TabIndex = 34
        Me.testbox.TabStop = False
        Me.CLIAToolTip1.SetToolTip(Me.testbox, "Satisfy yourself that you know " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "these numbers are correct." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Before Creating your u" & _
                "pload file")
        Me.testbox.Visible = False
        '
        'StartHelplbl
        '
        Me.StartHelplbl.BackColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.StartHelplbl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.StartHelplbl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.StartHelplbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartHelplbl.Location = New System.Drawing.Point(143, 25)
        Me.StartHelplbl.Name = "StartHelplbl"
        Me.StartHelplbl.Size = New System.Drawing.Size(72, 29)
        Me.StartHelplbl.TabIndex = 33
        Me.StartHelplbl.Text = resources.GetString("StartHelplbl.Text")
        '
        'Entertgsgbx
        '
        Me.Entertgsgbx.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Entertgsgbx.BackColor = System.Drawing.Color.BurlyWood
        Me.Entertgsgbx.Controls.Add(Me.Calfnamelbl)
        Me.Entertgsgbx.Controls.Add(Me.testbox)
        Me.Entertgsgbx.Controls.Add(Me.checkccias)
        Me.Entertgsgbx.Controls.Add(Me.Taghelptx)
        Me.Entertgsgbx.Controls.Add(Me.Headcountlbl)
        Me.Entertgsgbx.Controls.Add(Me.Enterbtn)
        Me.Entertgsgbx.Controls.Add(Me.Sortdatelst)
        Me.Entertgsgbx.Controls.Add(Me.Cliahpbtn)
        Me.Entertgsgbx.Controls.Add(Me.SaveFiles)
        Me.Entertgsgbx.Controls.Add(Me.ClearListbtn)
        Me.Entertgsgbx.Controls.Add(Me.TagYearbox)
        Me.Entertgsgbx.Controls.Add(Me.Fillbtn)
        Me.Entertgsgbx.Controls.Add(Me.Subtractbtn)
        Me.Entertgsgbx.Controls.Add(Me.Add1btn)
        Me.Entertgsgbx.Controls.Add(Me.Gettagsbtn)
        Me.Entertgsgbx.Controls.Add(Me.Exittagsbtn)
        Me.Entertgsgbx.Controls.Add(Me.Label1)
        Me.Entertgsgbx.Controls.Add(Me.entrybox)
        Me.Entertgsgbx.Controls.Add(Me.Taglistbx)
        Me.Entertgsgbx.Cursor = System.Windows.Forms.Cursors.Default
        Me.Entertgsgbx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Entertgsgbx.ForeColor = System.Drawing.Color.Maroon
        Me.Entertgsgbx.Location = New System.Drawing.Point(18, 361)
        Me.Entertgsgbx.Name = "Entertgsgbx"
        Me.Entertgsgbx.Size = New System.Drawing.Size(773, 160)
        Me.Entertgsgbx.TabIndex = 30
        Me.Entertgsgbx.TabStop = False
        Me.Entertgsgbx.Text = "Enter RFID tag numbers"
        Me.Entertgsgbx.Visible = False
        '
        'Calfnamelbl
        '
        Me.Calfnamelbl.BackColor = System.Drawing.Color.BurlyWood
        Me.Calfnamelbl.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Calfnamelbl.ForeColor = System.Drawing.Color.Maroon
        Me.Calfnamelbl.Location = New System.Drawing.Point(135, 69)
        Me.Calfnamelbl.Name = "Calfnamelbl"
        Me.Calfnamelbl.Size = New System.Drawing.Size(100, 13)
        Me.Calfnamelbl.TabIndex = 35
        Me.Calfnamelbl.Text = "calf#"
        Me.Calfnamelbl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Taghelptx
        '
        Me.Taghelptx.BackColor = System.Drawing.SystemColors.Info
        Me.Taghelptx.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Taghelptx.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Taghelptx.ForeColor = System.Drawing.Color.Maroon
        Me.Taghelptx.Location = New System.Drawing.Point(679, 109)
        Me.Taghelptx.Multiline = True
        Me.Taghelptx.Name = "Taghelptx"
        Me.Taghelptx.ReadOnly = True
        Me.Taghelptx.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Taghelptx.Size = New System.Drawing.Size(88, 51)
        Me.Taghelptx.TabIndex = 14
        Me.Taghelptx.TabStop = False
        Me.Taghelptx.Text = resources.GetString("Taghelptx.Text")
        Me.Taghelptx.Visible = False
        '
        'Headcountlbl
        '
        Me.Headcountlbl.AutoSize = True
        Me.Headcountlbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Headcountlbl.Location = New System.Drawing.Point(572, 62)
        Me.Headcountlbl.Name = "Headcountlbl"
        Me.Headcountlbl.Size = New System.Drawing.Size(35, 15)
        Me.Headcountlbl.TabIndex = 32
        Me.Headcountlbl.Text = "Head"
        '
        'Sortdatelst
        '
        Me.Sortdatelst.FormattingEnabled = True
        Me.Sortdatelst.Location = New System.Drawing.Point(617, 14)
        Me.Sortdatelst.Name = "Sortdatelst"
        Me.Sortdatelst.Size = New System.Drawing.Size(23, 17)
        Me.Sortdatelst.TabIndex = 31
        Me.Sortdatelst.TabStop = False
        Me.Sortdatelst.UseTabStops = False
        Me.Sortdatelst.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(232, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(137, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Enter RFID tag number"
        '
        'Taglistbx
        '
        Me.Taglistbx.BackColor = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Taglistbx.ColumnWidth = 220
        Me.Taglistbx.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Taglistbx.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Taglistbx.ForeColor = System.Drawing.Color.Gold
        Me.Taglistbx.FormattingEnabled = True
        Me.Taglistbx.HorizontalExtent = 2400
        Me.Taglistbx.HorizontalScrollbar = True
        Me.Taglistbx.IntegralHeight = False
        Me.Taglistbx.ItemHeight = 15
        Me.Taglistbx.Location = New System.Drawing.Point(22, 105)
        Me.Taglistbx.MultiColumn = True
        Me.Taglistbx.Name = "Taglistbx"
        Me.Taglistbx.ScrollAlwaysVisible = True
        Me.Taglistbx.Size = New System.Drawing.Size(661, 394)
        Me.Taglistbx.TabIndex = 0
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.TextBox1.Location = New System.Drawing.Point(97, 104)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(358, 272)
        Me.TextBox1.TabIndex = 14
        Me.TextBox1.TabStop = False
        Me.TextBox1.Text = resources.GetString("TextBox1.Text")
        '
        'Button1
        '
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ControlDark
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(363, 58)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(32, 20)
        Me.Button1.TabIndex = 30
        Me.Button1.Text = "Put"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(617, 14)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(23, 17)
        Me.ListBox1.TabIndex = 31
        Me.ListBox1.TabStop = False
        Me.ListBox1.UseTabStops = False
        '
        'Button2
        '
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlLight
        Me.Button2.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Location = New System.Drawing.Point(571, 32)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(46, 23)
        Me.Button2.TabIndex = 13
        Me.Button2.Text = "Help"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlLight
        Me.Button3.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button3.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ControlDark
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(30, 45)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(102, 23)
        Me.Button3.TabIndex = 12
        Me.Button3.Text = "Save to Calves"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlLight
        Me.Button4.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button4.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ControlDark
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(438, 8)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(92, 42)
        Me.Button4.TabIndex = 11
        Me.Button4.Text = "Clear Clia tag" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "numbers" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Button4.UseVisualStyleBackColor = True
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.TextBox2.HideSelection = False
        Me.TextBox2.Location = New System.Drawing.Point(34, 18)
        Me.TextBox2.MaxLength = 4
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ShortcutsEnabled = False
        Me.TextBox2.Size = New System.Drawing.Size(41, 20)
        Me.TextBox2.TabIndex = 7
        Me.TextBox2.Text = "Year"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button5
        '
        Me.Button5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlLight
        Me.Button5.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button5.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ControlDark
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(346, 16)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(39, 23)
        Me.Button5.TabIndex = 10
        Me.Button5.TabStop = False
        Me.Button5.Text = "Fill"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Button6.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlLight
        Me.Button6.FlatAppearance.BorderSize = 0
        Me.Button6.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button6.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ControlDark
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Location = New System.Drawing.Point(262, 16)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(78, 23)
        Me.Button6.TabIndex = 9
        Me.Button6.Text = "Subtract 1"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Button7.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlLight
        Me.Button7.FlatAppearance.BorderSize = 0
        Me.Button7.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button7.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ControlDark
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.Location = New System.Drawing.Point(207, 16)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(49, 23)
        Me.Button7.TabIndex = 8
        Me.Button7.Text = "Add 1"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label2.Location = New System.Drawing.Point(187, 61)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(31, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "calf#"
        '
        'Button8
        '
        Me.Button8.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Button8.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button8.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ControlDark
        Me.Button8.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Button8.Location = New System.Drawing.Point(94, 16)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(90, 23)
        Me.Button8.TabIndex = 4
        Me.Button8.Text = "Load Calf#'s "
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Button9.FlatAppearance.BorderSize = 0
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Button9.Location = New System.Drawing.Point(570, 8)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(41, 23)
        Me.Button9.TabIndex = 3
        Me.Button9.Text = "Exit"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label3.Location = New System.Drawing.Point(242, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(114, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Enter CLIA tag number"
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.TextBox3.Location = New System.Drawing.Point(241, 58)
        Me.TextBox3.MaxLength = 16
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ShortcutsEnabled = False
        Me.TextBox3.Size = New System.Drawing.Size(116, 20)
        Me.TextBox3.TabIndex = 1
        '
        'ListBox2
        '
        Me.ListBox2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ListBox2.ColumnWidth = 150
        Me.ListBox2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ListBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.HorizontalExtent = 1000
        Me.ListBox2.HorizontalScrollbar = True
        Me.ListBox2.Location = New System.Drawing.Point(31, 89)
        Me.ListBox2.MultiColumn = True
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.ScrollAlwaysVisible = True
        Me.ListBox2.Size = New System.Drawing.Size(552, 316)
        Me.ListBox2.TabIndex = 0
        '
        'Herdlist
        '
        Me.Herdlist.BackColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Herdlist.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Herdlist.ForeColor = System.Drawing.Color.Gold
        Me.Herdlist.FormattingEnabled = True
        Me.Herdlist.Location = New System.Drawing.Point(460, 22)
        Me.Herdlist.Name = "Herdlist"
        Me.Herdlist.Size = New System.Drawing.Size(89, 56)
        Me.Herdlist.TabIndex = 36
        Me.Herdlist.Visible = False
        '
        'herdslbl
        '
        Me.herdslbl.AutoSize = True
        Me.herdslbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.herdslbl.ForeColor = System.Drawing.Color.DarkGreen
        Me.herdslbl.Location = New System.Drawing.Point(469, 25)
        Me.herdslbl.Name = "herdslbl"
        Me.herdslbl.Size = New System.Drawing.Size(45, 13)
        Me.herdslbl.TabIndex = 37
        Me.herdslbl.Text = "Label4"
        Me.herdslbl.Visible = False
        '
        'rfidlstbx
        '
        Me.rfidlstbx.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rfidlstbx.CausesValidation = False
        Me.rfidlstbx.FormattingEnabled = True
        Me.rfidlstbx.Location = New System.Drawing.Point(23, 28)
        Me.rfidlstbx.Name = "rfidlstbx"
        Me.rfidlstbx.SelectionMode = System.Windows.Forms.SelectionMode.None
        Me.rfidlstbx.Size = New System.Drawing.Size(46, 13)
        Me.rfidlstbx.TabIndex = 40
        Me.rfidlstbx.Visible = False
        '
        'MinizToolStripMenuItem
        '
        Me.MinizToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.MinizToolStripMenuItem.ForeColor = System.Drawing.Color.Firebrick
        Me.MinizToolStripMenuItem.Name = "MinizToolStripMenuItem"
        Me.MinizToolStripMenuItem.Size = New System.Drawing.Size(70, 20)
        Me.MinizToolStripMenuItem.Text = "Minimize"
        '
        'CLIA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Cornsilk
        Me.ClientSize = New System.Drawing.Size(868, 550)
        Me.Controls.Add(Me.duplicatelst)
        Me.Controls.Add(Me.Daterangeseltect)
        Me.Controls.Add(Me.rfidlstbx)
        Me.Controls.Add(Me.StartHelplbl)
        Me.Controls.Add(Me.Herdlist)
        Me.Controls.Add(Me.herdsbtn)
        Me.Controls.Add(Me.Entertgsgbx)
        Me.Controls.Add(Me.Sortbtn)
        Me.Controls.Add(Me.ClIAPgsbar)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.herdslbl)
        Me.Controls.Add(Me.Formfilegbx)
        Me.ForeColor = System.Drawing.Color.Gold
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "CLIA"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "CLIA - Calves"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Formfilegbx.ResumeLayout(False)
        Me.Formfilegbx.PerformLayout()
        Me.Daterangeseltect.ResumeLayout(False)
        Me.Daterangeseltect.PerformLayout()
        Me.Entertgsgbx.ResumeLayout(False)
        Me.Entertgsgbx.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
