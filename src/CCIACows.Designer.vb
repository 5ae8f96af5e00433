<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CCIACows
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CCIACows))
        Me.CowCCIAhlpbtn = New System.Windows.Forms.Button
        Me.Cowcciahelptx = New System.Windows.Forms.TextBox
        Me.Herdlistbx = New System.Windows.Forms.ListBox
        Me.Selectedlstbx = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.CCIAtxbx = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.enterbtn = New System.Windows.Forms.Button
        Me.Savebtn = New System.Windows.Forms.Button
        Me.Fileforslctedbtn = New System.Windows.Forms.Button
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.herdcountlbl = New System.Windows.Forms.Label
        Me.Selcountlbl = New System.Windows.Forms.Label
        Me.removebtn = New System.Windows.Forms.Button
        Me.entbullbtn = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Bsextxbx = New System.Windows.Forms.TextBox
        Me.byrtxbx = New System.Windows.Forms.TextBox
        Me.Bentrbtn = New System.Windows.Forms.Button
        Me.bdonebtn = New System.Windows.Forms.Button
        Me.datebtn = New System.Windows.Forms.Button
        Me.copytxbx = New System.Windows.Forms.TextBox
        Me.websitelbl = New System.Windows.Forms.LinkLabel
        Me.Herdsbtn = New System.Windows.Forms.Button
        Me.removeallbtn = New System.Windows.Forms.Button
        Me.bdaytxbx = New System.Windows.Forms.TextBox
        Me.clipbrdlbl = New System.Windows.Forms.Label
        Me.bpanel = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.bcciatxbx = New System.Windows.Forms.TextBox
        Me.bsexlbl = New System.Windows.Forms.Label
        Me.bnamelbl = New System.Windows.Forms.Label
        Me.Bname = New System.Windows.Forms.TextBox
        Me.Accountlbl = New System.Windows.Forms.Label
        Me.introlbl = New System.Windows.Forms.Label
        Me.Premiseslbl = New System.Windows.Forms.Label
        Me.Herdslst = New System.Windows.Forms.ListBox
        Me.hdlbl = New System.Windows.Forms.Label
        Me.Filetextbox = New System.Windows.Forms.TextBox
        Me.Minimizelbl = New System.Windows.Forms.Label
        Me.bpanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'CowCCIAhlpbtn
        '
        Me.CowCCIAhlpbtn.AutoSize = True
        Me.CowCCIAhlpbtn.BackColor = System.Drawing.Color.DarkGreen
        Me.CowCCIAhlpbtn.FlatAppearance.BorderColor = System.Drawing.Color.Gold
        Me.CowCCIAhlpbtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkSeaGreen
        Me.CowCCIAhlpbtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumSeaGreen
        Me.CowCCIAhlpbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CowCCIAhlpbtn.Location = New System.Drawing.Point(668, 2)
        Me.CowCCIAhlpbtn.Name = "CowCCIAhlpbtn"
        Me.CowCCIAhlpbtn.Size = New System.Drawing.Size(64, 30)
        Me.CowCCIAhlpbtn.TabIndex = 0
        Me.CowCCIAhlpbtn.TabStop = False
        Me.CowCCIAhlpbtn.Text = "Help"
        Me.CowCCIAhlpbtn.UseVisualStyleBackColor = False
        '
        'Cowcciahelptx
        '
        Me.Cowcciahelptx.BackColor = System.Drawing.Color.Cornsilk
        Me.Cowcciahelptx.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Cowcciahelptx.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cowcciahelptx.ForeColor = System.Drawing.Color.DarkGreen
        Me.Cowcciahelptx.Location = New System.Drawing.Point(172, 0)
        Me.Cowcciahelptx.Multiline = True
        Me.Cowcciahelptx.Name = "Cowcciahelptx"
        Me.Cowcciahelptx.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Cowcciahelptx.Size = New System.Drawing.Size(85, 41)
        Me.Cowcciahelptx.TabIndex = 1
        Me.Cowcciahelptx.TabStop = False
        Me.Cowcciahelptx.Text = resources.GetString("Cowcciahelptx.Text")
        Me.Cowcciahelptx.Visible = False
        '
        'Herdlistbx
        '
        Me.Herdlistbx.BackColor = System.Drawing.Color.SaddleBrown
        Me.Herdlistbx.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Herdlistbx.ForeColor = System.Drawing.Color.Gold
        Me.Herdlistbx.FormattingEnabled = True
        Me.Herdlistbx.ItemHeight = 15
        Me.Herdlistbx.Location = New System.Drawing.Point(27, 93)
        Me.Herdlistbx.Name = "Herdlistbx"
        Me.Herdlistbx.Size = New System.Drawing.Size(269, 349)
        Me.Herdlistbx.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.Herdlistbx, "Click Cow to copy" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   to Selected list")
        '
        'Selectedlstbx
        '
        Me.Selectedlstbx.BackColor = System.Drawing.Color.SaddleBrown
        Me.Selectedlstbx.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Selectedlstbx.ForeColor = System.Drawing.Color.Gold
        Me.Selectedlstbx.FormattingEnabled = True
        Me.Selectedlstbx.ItemHeight = 15
        Me.Selectedlstbx.Location = New System.Drawing.Point(313, 93)
        Me.Selectedlstbx.Name = "Selectedlstbx"
        Me.Selectedlstbx.Size = New System.Drawing.Size(261, 349)
        Me.Selectedlstbx.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label1.Location = New System.Drawing.Point(27, 74)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(95, 15)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Active Cow Herd"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label2.Location = New System.Drawing.Point(347, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 15)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Selected Cows"
        '
        'CCIAtxbx
        '
        Me.CCIAtxbx.BackColor = System.Drawing.Color.Cornsilk
        Me.CCIAtxbx.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CCIAtxbx.ForeColor = System.Drawing.Color.DarkGreen
        Me.CCIAtxbx.Location = New System.Drawing.Point(441, 64)
        Me.CCIAtxbx.MaxLength = 15
        Me.CCIAtxbx.Name = "CCIAtxbx"
        Me.CCIAtxbx.Size = New System.Drawing.Size(116, 21)
        Me.CCIAtxbx.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label3.Location = New System.Drawing.Point(474, 41)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 15)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "CCIA#"
        Me.ToolTip1.SetToolTip(Me.Label3, "15 numbers  " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "9  if 124000" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "prefex not used")
        '
        'enterbtn
        '
        Me.enterbtn.AutoSize = True
        Me.enterbtn.BackColor = System.Drawing.Color.SaddleBrown
        Me.enterbtn.FlatAppearance.BorderColor = System.Drawing.Color.Gold
        Me.enterbtn.FlatAppearance.BorderSize = 2
        Me.enterbtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.enterbtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Chocolate
        Me.enterbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.enterbtn.ForeColor = System.Drawing.Color.Gold
        Me.enterbtn.Location = New System.Drawing.Point(563, 64)
        Me.enterbtn.Name = "enterbtn"
        Me.enterbtn.Size = New System.Drawing.Size(33, 23)
        Me.enterbtn.TabIndex = 1
        Me.enterbtn.Text = "Put"
        Me.ToolTip1.SetToolTip(Me.enterbtn, "trasfer # to selected cow")
        Me.enterbtn.UseVisualStyleBackColor = False
        '
        'Savebtn
        '
        Me.Savebtn.AutoSize = True
        Me.Savebtn.BackColor = System.Drawing.Color.SaddleBrown
        Me.Savebtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Savebtn.Location = New System.Drawing.Point(577, 115)
        Me.Savebtn.Name = "Savebtn"
        Me.Savebtn.Size = New System.Drawing.Size(145, 31)
        Me.Savebtn.TabIndex = 10
        Me.Savebtn.TabStop = False
        Me.Savebtn.Text = "Send CCIA#'s to Herd Files"
        Me.ToolTip1.SetToolTip(Me.Savebtn, "  Update the cow's files ")
        Me.Savebtn.UseVisualStyleBackColor = False
        '
        'Fileforslctedbtn
        '
        Me.Fileforslctedbtn.AutoSize = True
        Me.Fileforslctedbtn.BackColor = System.Drawing.Color.SaddleBrown
        Me.Fileforslctedbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Fileforslctedbtn.Location = New System.Drawing.Point(593, 152)
        Me.Fileforslctedbtn.Name = "Fileforslctedbtn"
        Me.Fileforslctedbtn.Size = New System.Drawing.Size(103, 55)
        Me.Fileforslctedbtn.TabIndex = 11
        Me.Fileforslctedbtn.TabStop = False
        Me.Fileforslctedbtn.Text = " Create File of" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Selected Cows" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    For CL" & _
            "IA"
        Me.Fileforslctedbtn.UseVisualStyleBackColor = False
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CalendarForeColor = System.Drawing.Color.DarkGreen
        Me.DateTimePicker1.CalendarTitleBackColor = System.Drawing.Color.Cornsilk
        Me.DateTimePicker1.CalendarTitleForeColor = System.Drawing.Color.DarkGreen
        Me.DateTimePicker1.Checked = False
        Me.DateTimePicker1.CustomFormat = "yyyy,MMM,dd"
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(495, 9)
        Me.DateTimePicker1.MaxDate = New Date(2100, 12, 31, 0, 0, 0, 0)
        Me.DateTimePicker1.MinDate = New Date(1990, 1, 1, 0, 0, 0, 0)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.ShowCheckBox = True
        Me.DateTimePicker1.Size = New System.Drawing.Size(146, 21)
        Me.DateTimePicker1.TabIndex = 13
        Me.DateTimePicker1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.DateTimePicker1, "Click top left box" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "     to set date.")
        Me.DateTimePicker1.Visible = False
        '
        'herdcountlbl
        '
        Me.herdcountlbl.AutoSize = True
        Me.herdcountlbl.ForeColor = System.Drawing.Color.DarkGreen
        Me.herdcountlbl.Location = New System.Drawing.Point(169, 75)
        Me.herdcountlbl.Name = "herdcountlbl"
        Me.herdcountlbl.Size = New System.Drawing.Size(14, 15)
        Me.herdcountlbl.TabIndex = 14
        Me.herdcountlbl.Text = "0"
        '
        'Selcountlbl
        '
        Me.Selcountlbl.AutoSize = True
        Me.Selcountlbl.ForeColor = System.Drawing.Color.DarkGreen
        Me.Selcountlbl.Location = New System.Drawing.Point(350, 50)
        Me.Selcountlbl.Name = "Selcountlbl"
        Me.Selcountlbl.Size = New System.Drawing.Size(14, 15)
        Me.Selcountlbl.TabIndex = 15
        Me.Selcountlbl.Text = "0"
        '
        'removebtn
        '
        Me.removebtn.AutoSize = True
        Me.removebtn.BackColor = System.Drawing.Color.BurlyWood
        Me.removebtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.removebtn.ForeColor = System.Drawing.Color.DarkGreen
        Me.removebtn.Location = New System.Drawing.Point(609, 82)
        Me.removebtn.Name = "removebtn"
        Me.removebtn.Size = New System.Drawing.Size(66, 27)
        Me.removebtn.TabIndex = 16
        Me.removebtn.TabStop = False
        Me.removebtn.Text = "Remove"
        Me.ToolTip1.SetToolTip(Me.removebtn, "Remove selected from" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    Selected Cows list")
        Me.removebtn.UseVisualStyleBackColor = False
        '
        'entbullbtn
        '
        Me.entbullbtn.AutoSize = True
        Me.entbullbtn.BackColor = System.Drawing.Color.SaddleBrown
        Me.entbullbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.entbullbtn.Location = New System.Drawing.Point(593, 213)
        Me.entbullbtn.Name = "entbullbtn"
        Me.entbullbtn.Size = New System.Drawing.Size(103, 41)
        Me.entbullbtn.TabIndex = 18
        Me.entbullbtn.TabStop = False
        Me.entbullbtn.Text = "Add none herd " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "animal to list"
        Me.ToolTip1.SetToolTip(Me.entbullbtn, "Use to enter Bulls " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "/ Culled Cows etc.")
        Me.entbullbtn.UseVisualStyleBackColor = False
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.ForeColor = System.Drawing.Color.DarkGreen
        Me.ToolTip1.InitialDelay = 100
        Me.ToolTip1.ReshowDelay = 100
        '
        'Bsextxbx
        '
        Me.Bsextxbx.BackColor = System.Drawing.Color.Linen
        Me.Bsextxbx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bsextxbx.ForeColor = System.Drawing.Color.DarkGreen
        Me.Bsextxbx.Location = New System.Drawing.Point(88, 31)
        Me.Bsextxbx.Name = "Bsextxbx"
        Me.Bsextxbx.Size = New System.Drawing.Size(19, 20)
        Me.Bsextxbx.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.Bsextxbx, "click to change sex")
        '
        'byrtxbx
        '
        Me.byrtxbx.BackColor = System.Drawing.Color.DarkGray
        Me.byrtxbx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.byrtxbx.ForeColor = System.Drawing.Color.DarkGreen
        Me.byrtxbx.Location = New System.Drawing.Point(7, 73)
        Me.byrtxbx.Name = "byrtxbx"
        Me.byrtxbx.ReadOnly = True
        Me.byrtxbx.Size = New System.Drawing.Size(55, 20)
        Me.byrtxbx.TabIndex = 14
        Me.byrtxbx.TabStop = False
        Me.ToolTip1.SetToolTip(Me.byrtxbx, "click date born to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "fill by calendar")
        '
        'Bentrbtn
        '
        Me.Bentrbtn.BackColor = System.Drawing.Color.SaddleBrown
        Me.Bentrbtn.FlatAppearance.BorderColor = System.Drawing.Color.DarkGreen
        Me.Bentrbtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.Bentrbtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Chocolate
        Me.Bentrbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bentrbtn.Location = New System.Drawing.Point(32, 142)
        Me.Bentrbtn.Name = "Bentrbtn"
        Me.Bentrbtn.Size = New System.Drawing.Size(75, 23)
        Me.Bentrbtn.TabIndex = 6
        Me.Bentrbtn.Text = "Add to List"
        Me.ToolTip1.SetToolTip(Me.Bentrbtn, "Add to Selected Cows")
        Me.Bentrbtn.UseVisualStyleBackColor = False
        '
        'bdonebtn
        '
        Me.bdonebtn.BackColor = System.Drawing.Color.SaddleBrown
        Me.bdonebtn.FlatAppearance.BorderColor = System.Drawing.Color.DarkGreen
        Me.bdonebtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.bdonebtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Chocolate
        Me.bdonebtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bdonebtn.Location = New System.Drawing.Point(16, 171)
        Me.bdonebtn.Name = "bdonebtn"
        Me.bdonebtn.Size = New System.Drawing.Size(104, 23)
        Me.bdonebtn.TabIndex = 7
        Me.bdonebtn.Text = "Done additions"
        Me.ToolTip1.SetToolTip(Me.bdonebtn, "exit this mini form" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-while this form is" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ope" & _
                "n Calendar info" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "is sent here.")
        Me.bdonebtn.UseVisualStyleBackColor = False
        '
        'datebtn
        '
        Me.datebtn.AutoSize = True
        Me.datebtn.BackColor = System.Drawing.Color.BurlyWood
        Me.datebtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datebtn.ForeColor = System.Drawing.Color.DarkGreen
        Me.datebtn.Location = New System.Drawing.Point(619, 36)
        Me.datebtn.Name = "datebtn"
        Me.datebtn.Size = New System.Drawing.Size(113, 40)
        Me.datebtn.TabIndex = 21
        Me.datebtn.TabStop = False
        Me.datebtn.Text = "Change date born" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "click for each cow"
        Me.ToolTip1.SetToolTip(Me.datebtn, "change or add birthdate" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of Selected Cow to cal date")
        Me.datebtn.UseVisualStyleBackColor = False
        '
        'copytxbx
        '
        Me.copytxbx.BackColor = System.Drawing.Color.Cornsilk
        Me.copytxbx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.copytxbx.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.copytxbx.Location = New System.Drawing.Point(249, 445)
        Me.copytxbx.Multiline = True
        Me.copytxbx.Name = "copytxbx"
        Me.copytxbx.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.copytxbx.ShortcutsEnabled = False
        Me.copytxbx.Size = New System.Drawing.Size(348, 114)
        Me.copytxbx.TabIndex = 22
        Me.copytxbx.TabStop = False
        Me.ToolTip1.SetToolTip(Me.copytxbx, "click to copy to clipboard" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'websitelbl
        '
        Me.websitelbl.AutoSize = True
        Me.websitelbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.websitelbl.ForeColor = System.Drawing.Color.DarkGreen
        Me.websitelbl.LinkColor = System.Drawing.Color.DarkGreen
        Me.websitelbl.Location = New System.Drawing.Point(601, 522)
        Me.websitelbl.Name = "websitelbl"
        Me.websitelbl.Size = New System.Drawing.Size(129, 15)
        Me.websitelbl.TabIndex = 27
        Me.websitelbl.TabStop = True
        Me.websitelbl.Text = "Go to CLIA Website"
        Me.ToolTip1.SetToolTip(Me.websitelbl, "select upload file option" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "at site" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'Herdsbtn
        '
        Me.Herdsbtn.BackColor = System.Drawing.Color.DarkGreen
        Me.Herdsbtn.FlatAppearance.BorderColor = System.Drawing.Color.Gold
        Me.Herdsbtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkSeaGreen
        Me.Herdsbtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumSeaGreen
        Me.Herdsbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Herdsbtn.Location = New System.Drawing.Point(368, 2)
        Me.Herdsbtn.Name = "Herdsbtn"
        Me.Herdsbtn.Size = New System.Drawing.Size(75, 23)
        Me.Herdsbtn.TabIndex = 28
        Me.Herdsbtn.Text = "Herds"
        Me.ToolTip1.SetToolTip(Me.Herdsbtn, "Switch herds")
        Me.Herdsbtn.UseVisualStyleBackColor = False
        Me.Herdsbtn.Visible = False
        '
        'removeallbtn
        '
        Me.removeallbtn.AutoSize = True
        Me.removeallbtn.BackColor = System.Drawing.Color.BurlyWood
        Me.removeallbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.removeallbtn.ForeColor = System.Drawing.Color.DarkGreen
        Me.removeallbtn.Location = New System.Drawing.Point(678, 82)
        Me.removeallbtn.Name = "removeallbtn"
        Me.removeallbtn.Size = New System.Drawing.Size(79, 27)
        Me.removeallbtn.TabIndex = 31
        Me.removeallbtn.TabStop = False
        Me.removeallbtn.Text = "Remove All"
        Me.ToolTip1.SetToolTip(Me.removeallbtn, "Remove all from" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Selected Cows list")
        Me.removeallbtn.UseVisualStyleBackColor = False
        '
        'bdaytxbx
        '
        Me.bdaytxbx.BackColor = System.Drawing.Color.Linen
        Me.bdaytxbx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bdaytxbx.ForeColor = System.Drawing.Color.DarkGreen
        Me.bdaytxbx.Location = New System.Drawing.Point(68, 73)
        Me.bdaytxbx.MaxLength = 20
        Me.bdaytxbx.Name = "bdaytxbx"
        Me.bdaytxbx.ReadOnly = True
        Me.bdaytxbx.ShortcutsEnabled = False
        Me.bdaytxbx.Size = New System.Drawing.Size(69, 20)
        Me.bdaytxbx.TabIndex = 32
        Me.ToolTip1.SetToolTip(Me.bdaytxbx, "click for calendar")
        '
        'clipbrdlbl
        '
        Me.clipbrdlbl.AutoSize = True
        Me.clipbrdlbl.BackColor = System.Drawing.Color.Maroon
        Me.clipbrdlbl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.clipbrdlbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clipbrdlbl.ForeColor = System.Drawing.Color.Gold
        Me.clipbrdlbl.Location = New System.Drawing.Point(31, 450)
        Me.clipbrdlbl.Name = "clipbrdlbl"
        Me.clipbrdlbl.Size = New System.Drawing.Size(202, 105)
        Me.clipbrdlbl.TabIndex = 23
        Me.clipbrdlbl.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " There is no record of these animals" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  in your herd - click the box at the " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  right to copy their information to " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  your clipboard so you can paste it" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  into your NOTES  for this year." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    "
        Me.clipbrdlbl.Visible = False
        '
        'bpanel
        '
        Me.bpanel.AutoSize = True
        Me.bpanel.BackColor = System.Drawing.Color.SaddleBrown
        Me.bpanel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.bpanel.Controls.Add(Me.bdaytxbx)
        Me.bpanel.Controls.Add(Me.bdonebtn)
        Me.bpanel.Controls.Add(Me.Label6)
        Me.bpanel.Controls.Add(Me.Label5)
        Me.bpanel.Controls.Add(Me.Label4)
        Me.bpanel.Controls.Add(Me.byrtxbx)
        Me.bpanel.Controls.Add(Me.bcciatxbx)
        Me.bpanel.Controls.Add(Me.Bentrbtn)
        Me.bpanel.Controls.Add(Me.bsexlbl)
        Me.bpanel.Controls.Add(Me.bnamelbl)
        Me.bpanel.Controls.Add(Me.Bsextxbx)
        Me.bpanel.Controls.Add(Me.Bname)
        Me.bpanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bpanel.Location = New System.Drawing.Point(583, 265)
        Me.bpanel.Name = "bpanel"
        Me.bpanel.Size = New System.Drawing.Size(144, 202)
        Me.bpanel.TabIndex = 19
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Gold
        Me.Label6.Location = New System.Drawing.Point(52, 97)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(38, 13)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "CCIA#"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Gold
        Me.Label5.Location = New System.Drawing.Point(76, 55)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(52, 13)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "date born"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Gold
        Me.Label4.Location = New System.Drawing.Point(5, 55)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 13)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "year born"
        '
        'bcciatxbx
        '
        Me.bcciatxbx.BackColor = System.Drawing.Color.Linen
        Me.bcciatxbx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bcciatxbx.ForeColor = System.Drawing.Color.DarkGreen
        Me.bcciatxbx.Location = New System.Drawing.Point(7, 113)
        Me.bcciatxbx.MaxLength = 15
        Me.bcciatxbx.Name = "bcciatxbx"
        Me.bcciatxbx.Size = New System.Drawing.Size(113, 20)
        Me.bcciatxbx.TabIndex = 5
        '
        'bsexlbl
        '
        Me.bsexlbl.AutoSize = True
        Me.bsexlbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bsexlbl.ForeColor = System.Drawing.Color.Gold
        Me.bsexlbl.Location = New System.Drawing.Point(84, 13)
        Me.bsexlbl.Name = "bsexlbl"
        Me.bsexlbl.Size = New System.Drawing.Size(25, 13)
        Me.bsexlbl.TabIndex = 10
        Me.bsexlbl.Text = "Sex"
        '
        'bnamelbl
        '
        Me.bnamelbl.AutoSize = True
        Me.bnamelbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bnamelbl.ForeColor = System.Drawing.Color.Gold
        Me.bnamelbl.Location = New System.Drawing.Point(7, 13)
        Me.bnamelbl.Name = "bnamelbl"
        Me.bnamelbl.Size = New System.Drawing.Size(62, 13)
        Me.bnamelbl.TabIndex = 9
        Me.bnamelbl.Text = "Name/tag#"
        '
        'Bname
        '
        Me.Bname.BackColor = System.Drawing.Color.Linen
        Me.Bname.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bname.ForeColor = System.Drawing.Color.DarkGreen
        Me.Bname.Location = New System.Drawing.Point(10, 31)
        Me.Bname.Name = "Bname"
        Me.Bname.Size = New System.Drawing.Size(53, 20)
        Me.Bname.TabIndex = 2
        '
        'Accountlbl
        '
        Me.Accountlbl.AutoSize = True
        Me.Accountlbl.ForeColor = System.Drawing.Color.DarkGreen
        Me.Accountlbl.Location = New System.Drawing.Point(27, 16)
        Me.Accountlbl.Name = "Accountlbl"
        Me.Accountlbl.Size = New System.Drawing.Size(113, 15)
        Me.Accountlbl.TabIndex = 20
        Me.Accountlbl.Text = "Producer account #"
        '
        'introlbl
        '
        Me.introlbl.AutoSize = True
        Me.introlbl.ForeColor = System.Drawing.Color.SaddleBrown
        Me.introlbl.Location = New System.Drawing.Point(27, 31)
        Me.introlbl.Name = "introlbl"
        Me.introlbl.Size = New System.Drawing.Size(223, 45)
        Me.introlbl.TabIndex = 25
        Me.introlbl.Text = "All Selected cows must have a birthdate" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "that includes year, month, and day born." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "befo" & _
            "re a file to upload can be made."
        '
        'Premiseslbl
        '
        Me.Premiseslbl.AutoSize = True
        Me.Premiseslbl.ForeColor = System.Drawing.Color.DarkGreen
        Me.Premiseslbl.Location = New System.Drawing.Point(27, 0)
        Me.Premiseslbl.Name = "Premiseslbl"
        Me.Premiseslbl.Size = New System.Drawing.Size(122, 15)
        Me.Premiseslbl.TabIndex = 26
        Me.Premiseslbl.Text = "Producer Premises #"
        '
        'Herdslst
        '
        Me.Herdslst.BackColor = System.Drawing.Color.DarkGreen
        Me.Herdslst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Herdslst.ForeColor = System.Drawing.Color.Gold
        Me.Herdslst.FormattingEnabled = True
        Me.Herdslst.Location = New System.Drawing.Point(368, 2)
        Me.Herdslst.Name = "Herdslst"
        Me.Herdslst.Size = New System.Drawing.Size(89, 56)
        Me.Herdslst.TabIndex = 29
        Me.Herdslst.Visible = False
        '
        'hdlbl
        '
        Me.hdlbl.AutoSize = True
        Me.hdlbl.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.hdlbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hdlbl.ForeColor = System.Drawing.Color.DarkGreen
        Me.hdlbl.Location = New System.Drawing.Point(378, 28)
        Me.hdlbl.Name = "hdlbl"
        Me.hdlbl.Size = New System.Drawing.Size(51, 15)
        Me.hdlbl.TabIndex = 30
        Me.hdlbl.Text = "Label7"
        Me.hdlbl.Visible = False
        '
        'Filetextbox
        '
        Me.Filetextbox.BackColor = System.Drawing.Color.SaddleBrown
        Me.Filetextbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Filetextbox.ForeColor = System.Drawing.Color.Gold
        Me.Filetextbox.Location = New System.Drawing.Point(27, 93)
        Me.Filetextbox.Multiline = True
        Me.Filetextbox.Name = "Filetextbox"
        Me.Filetextbox.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.Filetextbox.Size = New System.Drawing.Size(600, 400)
        Me.Filetextbox.TabIndex = 17
        Me.Filetextbox.TabStop = False
        Me.Filetextbox.Visible = False
        '
        'Minimizelbl
        '
        Me.Minimizelbl.AutoSize = True
        Me.Minimizelbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Minimizelbl.ForeColor = System.Drawing.Color.DarkGreen
        Me.Minimizelbl.Location = New System.Drawing.Point(734, 2)
        Me.Minimizelbl.Name = "Minimizelbl"
        Me.Minimizelbl.Size = New System.Drawing.Size(26, 15)
        Me.Minimizelbl.TabIndex = 32
        Me.Minimizelbl.Text = "Mz"
        Me.ToolTip1.SetToolTip(Me.Minimizelbl, "Minimize")
        '
        'CCIACows
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Cornsilk
        Me.ClientSize = New System.Drawing.Size(760, 564)
        Me.Controls.Add(Me.Minimizelbl)
        Me.Controls.Add(Me.Filetextbox)
        Me.Controls.Add(Me.Cowcciahelptx)
        Me.Controls.Add(Me.removeallbtn)
        Me.Controls.Add(Me.Herdslst)
        Me.Controls.Add(Me.Herdsbtn)
        Me.Controls.Add(Me.websitelbl)
        Me.Controls.Add(Me.Premiseslbl)
        Me.Controls.Add(Me.introlbl)
        Me.Controls.Add(Me.clipbrdlbl)
        Me.Controls.Add(Me.copytxbx)
        Me.Controls.Add(Me.datebtn)
        Me.Controls.Add(Me.Accountlbl)
        Me.Controls.Add(Me.bpanel)
        Me.Controls.Add(Me.entbullbtn)
        Me.Controls.Add(Me.enterbtn)
        Me.Controls.Add(Me.removebtn)
        Me.Controls.Add(Me.Selcountlbl)
        Me.Controls.Add(Me.herdcountlbl)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.Fileforslctedbtn)
        Me.Controls.Add(Me.Savebtn)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CCIAtxbx)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Selectedlstbx)
        Me.Controls.Add(Me.Herdlistbx)
        Me.Controls.Add(Me.CowCCIAhlpbtn)
        Me.Controls.Add(Me.hdlbl)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Gold
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "CCIACows"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "CCIACows"
        Me.ToolTip1.SetToolTip(Me, "Click to copy to your clipboard")
        Me.bpanel.ResumeLayout(False)
        Me.bpanel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CowCCIAhlpbtn As System.Windows.Forms.Button
    Friend WithEvents Cowcciahelptx As System.Windows.Forms.TextBox
    Friend WithEvents Herdlistbx As System.Windows.Forms.ListBox
    Friend WithEvents Selectedlstbx As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CCIAtxbx As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents enterbtn As System.Windows.Forms.Button
    Friend WithEvents Savebtn As System.Windows.Forms.Button
    Friend WithEvents Fileforslctedbtn As System.Windows.Forms.Button
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents herdcountlbl As System.Windows.Forms.Label
    Friend WithEvents Selcountlbl As System.Windows.Forms.Label
    Friend WithEvents removebtn As System.Windows.Forms.Button
    Friend WithEvents entbullbtn As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents bpanel As System.Windows.Forms.Panel
    Friend WithEvents Bsextxbx As System.Windows.Forms.TextBox
    Friend WithEvents Bname As System.Windows.Forms.TextBox
    Friend WithEvents bsexlbl As System.Windows.Forms.Label
    Friend WithEvents bnamelbl As System.Windows.Forms.Label
    Friend WithEvents Accountlbl As System.Windows.Forms.Label
    Friend WithEvents Bentrbtn As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents byrtxbx As System.Windows.Forms.TextBox
    Friend WithEvents bcciatxbx As System.Windows.Forms.TextBox
    Friend WithEvents bdonebtn As System.Windows.Forms.Button
    Friend WithEvents datebtn As System.Windows.Forms.Button
    Friend WithEvents copytxbx As System.Windows.Forms.TextBox
    Friend WithEvents clipbrdlbl As System.Windows.Forms.Label
    Friend WithEvents introlbl As System.Windows.Forms.Label
    Friend WithEvents Premiseslbl As System.Windows.Forms.Label
    Friend WithEvents websitelbl As System.Windows.Forms.LinkLabel
    Friend WithEvents Herdsbtn As System.Windows.Forms.Button
    Friend WithEvents Herdslst As System.Windows.Forms.ListBox
    Friend WithEvents hdlbl As System.Windows.Forms.Label
    Friend WithEvents removeallbtn As System.Windows.Forms.Button
    Friend WithEvents Filetextbox As System.Windows.Forms.TextBox
    Friend WithEvents bdaytxbx As System.Windows.Forms.TextBox
    Friend WithEvents Minimizelbl As System.Windows.Forms.Label
End Class
