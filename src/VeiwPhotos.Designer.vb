Partial Class VeiwPhotos
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VeiwPhotos))
        Me.nextbtn = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.herdslst = New System.Windows.Forms.ListBox()
        Me.Cowlistbtn = New System.Windows.Forms.Button()
        Me.herdsbtn = New System.Windows.Forms.Button()
        Me.exitbtn = New System.Windows.Forms.Button()
        Me.Cowlstbx = New System.Windows.Forms.ListBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.herdslbl = New System.Windows.Forms.Label()
        Me.helplbl = New System.Windows.Forms.Label()
        Me.hlptxtlbl = New System.Windows.Forms.Label()
        Me.Allbtn = New System.Windows.Forms.Button()
        Me.activebtn = New System.Windows.Forms.Button()
        Me.PhotoFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.addphotobtn = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Renametxbx = New System.Windows.Forms.TextBox()
        Me.Rotatebtn = New System.Windows.Forms.Button()
        Me.Flipbtn = New System.Windows.Forms.Button()
        Me.Reloadbtn = New System.Windows.Forms.Button()
        Me.TestButton = New System.Windows.Forms.Button()
        Me.CropButton = New System.Windows.Forms.Button()
        Me.undobtn = New System.Windows.Forms.Button()
        Me.addphthelpbtn = New System.Windows.Forms.Button()
        Me.Editbtn = New System.Windows.Forms.RadioButton()
        Me.Cancelbtn = New System.Windows.Forms.Button()
        Me.Backbtn = New System.Windows.Forms.Button()
        Me.Photoszlbl = New System.Windows.Forms.Label()
        Me.Prtprevbtn = New System.Windows.Forms.Button()
        Me.prntbtn = New System.Windows.Forms.Button()
        Me.prntexitbtn = New System.Windows.Forms.Button()
        Me.prnthelpbtn = New System.Windows.Forms.Button()
        Me.Prntphotomainbtn = New System.Windows.Forms.Button()
        Me.prtclearlstlbl = New System.Windows.Forms.Label()
        Me.NewSzlbl = New System.Windows.Forms.Label()
        Me.addphotobox = New System.Windows.Forms.Panel()
        Me.Minimizelbl = New System.Windows.Forms.Label()
        Me.smallbtn = New System.Windows.Forms.Button()
        Me.largbnt = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.sztitllbl = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.nwszlbl = New System.Windows.Forms.Label()
        Me.curntszlbl = New System.Windows.Forms.Label()
        Me.edithelptxt = New System.Windows.Forms.Label()
        Me.Cowphotobx = New System.Windows.Forms.PictureBox()
        Me.Setphotobtn = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Cnclbtn = New System.Windows.Forms.Button()
        Me.Applybtn = New System.Windows.Forms.Button()
        Me.ReNamebtn = New System.Windows.Forms.RadioButton()
        Me.Deletptobtn = New System.Windows.Forms.RadioButton()
        Me.PrintPhotos = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewPhotos = New System.Windows.Forms.PrintPreviewDialog()
        Me.Printpnl = New System.Windows.Forms.Panel()
        Me.PBX = New System.Windows.Forms.PictureBox()
        Me.prntherdlbl = New System.Windows.Forms.Label()
        Me.prntselectedlbl = New System.Windows.Forms.Label()
        Me.prntphszRb4 = New System.Windows.Forms.RadioButton()
        Me.prntphszRb3 = New System.Windows.Forms.RadioButton()
        Me.prntphszRb2 = New System.Windows.Forms.RadioButton()
        Me.prntphszRb1 = New System.Windows.Forms.RadioButton()
        Me.prntszlbl = New System.Windows.Forms.Label()
        Me.prnthdlbl = New System.Windows.Forms.Label()
        Me.prntsellb = New System.Windows.Forms.Label()
        Me.Prntselctlst = New System.Windows.Forms.ListBox()
        Me.prntcowlst = New System.Windows.Forms.ListBox()
        Me.Prnthelplbl = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.addphotobox.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cowphotobx, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Printpnl.SuspendLayout()
        CType(Me.PBX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'nextbtn
        '
        Me.nextbtn.BackColor = System.Drawing.Color.DarkSlateGray
        Me.nextbtn.FlatAppearance.BorderColor = System.Drawing.Color.ForestGreen
        Me.nextbtn.FlatAppearance.BorderSize = 3
        Me.nextbtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Teal
        Me.nextbtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DodgerBlue
        Me.nextbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nextbtn.ForeColor = System.Drawing.Color.White
        Me.nextbtn.Image = CType(resources.GetObject("nextbtn.Image"), System.Drawing.Image)
        Me.nextbtn.Location = New System.Drawing.Point(467, 483)
        Me.nextbtn.Margin = New System.Windows.Forms.Padding(4)
        Me.nextbtn.Name = "nextbtn"
        Me.nextbtn.Size = New System.Drawing.Size(29, 28)
        Me.nextbtn.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.nextbtn, "next")
        Me.nextbtn.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Location = New System.Drawing.Point(84, 216)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 19)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Label1"
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Location = New System.Drawing.Point(13, 32)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(230, 180)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'herdslst
        '
        Me.herdslst.BackColor = System.Drawing.Color.LightBlue
        Me.herdslst.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.herdslst.ForeColor = System.Drawing.Color.DarkGreen
        Me.herdslst.FormattingEnabled = True
        Me.herdslst.ItemHeight = 16
        Me.herdslst.Location = New System.Drawing.Point(433, 29)
        Me.herdslst.Margin = New System.Windows.Forms.Padding(4)
        Me.herdslst.Name = "herdslst"
        Me.herdslst.Size = New System.Drawing.Size(115, 68)
        Me.herdslst.TabIndex = 3
        Me.herdslst.Visible = False
        '
        'Cowlistbtn
        '
        Me.Cowlistbtn.BackColor = System.Drawing.Color.DarkSlateGray
        Me.Cowlistbtn.FlatAppearance.BorderColor = System.Drawing.Color.DarkCyan
        Me.Cowlistbtn.FlatAppearance.BorderSize = 3
        Me.Cowlistbtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Teal
        Me.Cowlistbtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DodgerBlue
        Me.Cowlistbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cowlistbtn.ForeColor = System.Drawing.Color.PaleTurquoise
        Me.Cowlistbtn.Location = New System.Drawing.Point(537, 483)
        Me.Cowlistbtn.Margin = New System.Windows.Forms.Padding(4)
        Me.Cowlistbtn.Name = "Cowlistbtn"
        Me.Cowlistbtn.Size = New System.Drawing.Size(84, 28)
        Me.Cowlistbtn.TabIndex = 4
        Me.Cowlistbtn.Text = "Cowlist"
        Me.ToolTip1.SetToolTip(Me.Cowlistbtn, "See list")
        Me.Cowlistbtn.UseVisualStyleBackColor = False
        '
        'herdsbtn
        '
        Me.herdsbtn.BackColor = System.Drawing.Color.DarkSlateGray
        Me.herdsbtn.FlatAppearance.BorderColor = System.Drawing.Color.DarkCyan
        Me.herdsbtn.FlatAppearance.BorderSize = 3
        Me.herdsbtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Teal
        Me.herdsbtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DodgerBlue
        Me.herdsbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.herdsbtn.ForeColor = System.Drawing.Color.PaleTurquoise
        Me.herdsbtn.Location = New System.Drawing.Point(442, 1)
        Me.herdsbtn.Margin = New System.Windows.Forms.Padding(4)
        Me.herdsbtn.Name = "herdsbtn"
        Me.herdsbtn.Size = New System.Drawing.Size(69, 28)
        Me.herdsbtn.TabIndex = 5
        Me.herdsbtn.Text = "Herds"
        Me.herdsbtn.UseVisualStyleBackColor = False
        Me.herdsbtn.Visible = False
        '
        'exitbtn
        '
        Me.exitbtn.BackColor = System.Drawing.Color.DarkSlateGray
        Me.exitbtn.FlatAppearance.BorderColor = System.Drawing.Color.DarkCyan
        Me.exitbtn.FlatAppearance.BorderSize = 3
        Me.exitbtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Teal
        Me.exitbtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DodgerBlue
        Me.exitbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.exitbtn.ForeColor = System.Drawing.Color.PaleTurquoise
        Me.exitbtn.Location = New System.Drawing.Point(31, 1)
        Me.exitbtn.Margin = New System.Windows.Forms.Padding(4)
        Me.exitbtn.Name = "exitbtn"
        Me.exitbtn.Size = New System.Drawing.Size(53, 28)
        Me.exitbtn.TabIndex = 6
        Me.exitbtn.Text = "Exit"
        Me.ToolTip1.SetToolTip(Me.exitbtn, "Close Photos")
        Me.exitbtn.UseVisualStyleBackColor = False
        '
        'Cowlstbx
        '
        Me.Cowlstbx.BackColor = System.Drawing.Color.LightBlue
        Me.Cowlstbx.ColumnWidth = 75
        Me.Cowlstbx.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cowlstbx.ForeColor = System.Drawing.Color.DarkGreen
        Me.Cowlstbx.FormattingEnabled = True
        Me.Cowlstbx.ItemHeight = 15
        Me.Cowlstbx.Location = New System.Drawing.Point(582, 30)
        Me.Cowlstbx.Margin = New System.Windows.Forms.Padding(4)
        Me.Cowlstbx.MultiColumn = True
        Me.Cowlstbx.Name = "Cowlstbx"
        Me.Cowlstbx.Size = New System.Drawing.Size(250, 439)
        Me.Cowlstbx.TabIndex = 7
        Me.Cowlstbx.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox2.Location = New System.Drawing.Point(251, 32)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(230, 180)
        Me.PictureBox2.TabIndex = 8
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox3.Location = New System.Drawing.Point(489, 32)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(230, 180)
        Me.PictureBox3.TabIndex = 9
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox4.Location = New System.Drawing.Point(13, 269)
        Me.PictureBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(230, 180)
        Me.PictureBox4.TabIndex = 10
        Me.PictureBox4.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox5.Location = New System.Drawing.Point(251, 269)
        Me.PictureBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(230, 180)
        Me.PictureBox5.TabIndex = 11
        Me.PictureBox5.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox6.Location = New System.Drawing.Point(489, 269)
        Me.PictureBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(230, 180)
        Me.PictureBox6.TabIndex = 12
        Me.PictureBox6.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Location = New System.Drawing.Point(327, 216)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 19)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Label2"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Location = New System.Drawing.Point(579, 216)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 19)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Label3"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Location = New System.Drawing.Point(84, 453)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 19)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Label4"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Location = New System.Drawing.Point(327, 452)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(59, 19)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "Label5"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Location = New System.Drawing.Point(579, 453)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(59, 19)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "Label6"
        '
        'herdslbl
        '
        Me.herdslbl.AutoSize = True
        Me.herdslbl.BackColor = System.Drawing.Color.DarkSlateGray
        Me.herdslbl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.herdslbl.ForeColor = System.Drawing.Color.PaleTurquoise
        Me.herdslbl.Location = New System.Drawing.Point(309, 7)
        Me.herdslbl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.herdslbl.Name = "herdslbl"
        Me.herdslbl.Size = New System.Drawing.Size(68, 19)
        Me.herdslbl.TabIndex = 18
        Me.herdslbl.Text = "herdslbl"
        '
        'helplbl
        '
        Me.helplbl.AutoSize = True
        Me.helplbl.BackColor = System.Drawing.Color.DarkSlateGray
        Me.helplbl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.helplbl.ForeColor = System.Drawing.Color.PaleTurquoise
        Me.helplbl.Location = New System.Drawing.Point(753, 7)
        Me.helplbl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.helplbl.Name = "helplbl"
        Me.helplbl.Size = New System.Drawing.Size(43, 19)
        Me.helplbl.TabIndex = 19
        Me.helplbl.Text = "Help"
        '
        'hlptxtlbl
        '
        Me.hlptxtlbl.AutoSize = True
        Me.hlptxtlbl.BackColor = System.Drawing.Color.DarkSlateGray
        Me.hlptxtlbl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.hlptxtlbl.Font = New System.Drawing.Font("Berylium", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hlptxtlbl.ForeColor = System.Drawing.Color.LightCyan
        Me.hlptxtlbl.Location = New System.Drawing.Point(32, 1)
        Me.hlptxtlbl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.hlptxtlbl.Name = "hlptxtlbl"
        Me.hlptxtlbl.Size = New System.Drawing.Size(635, 485)
        Me.hlptxtlbl.TabIndex = 20
        Me.hlptxtlbl.Text = resources.GetString("hlptxtlbl.Text")
        Me.hlptxtlbl.Visible = False
        '
        'Allbtn
        '
        Me.Allbtn.BackColor = System.Drawing.Color.DarkSlateGray
        Me.Allbtn.FlatAppearance.BorderColor = System.Drawing.Color.DarkCyan
        Me.Allbtn.FlatAppearance.BorderSize = 3
        Me.Allbtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Teal
        Me.Allbtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DodgerBlue
        Me.Allbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Allbtn.ForeColor = System.Drawing.Color.PaleTurquoise
        Me.Allbtn.Location = New System.Drawing.Point(722, 483)
        Me.Allbtn.Margin = New System.Windows.Forms.Padding(4)
        Me.Allbtn.Name = "Allbtn"
        Me.Allbtn.Size = New System.Drawing.Size(78, 28)
        Me.Allbtn.TabIndex = 21
        Me.Allbtn.Text = "Non herd "
        Me.ToolTip1.SetToolTip(Me.Allbtn, "Culls & Others list")
        Me.Allbtn.UseVisualStyleBackColor = False
        '
        'activebtn
        '
        Me.activebtn.BackColor = System.Drawing.Color.DarkSlateGray
        Me.activebtn.FlatAppearance.BorderColor = System.Drawing.Color.DarkCyan
        Me.activebtn.FlatAppearance.BorderSize = 3
        Me.activebtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Teal
        Me.activebtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DodgerBlue
        Me.activebtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.activebtn.ForeColor = System.Drawing.Color.PaleTurquoise
        Me.activebtn.Location = New System.Drawing.Point(629, 483)
        Me.activebtn.Margin = New System.Windows.Forms.Padding(4)
        Me.activebtn.Name = "activebtn"
        Me.activebtn.Size = New System.Drawing.Size(85, 28)
        Me.activebtn.TabIndex = 22
        Me.activebtn.Text = "Active only"
        Me.ToolTip1.SetToolTip(Me.activebtn, "Active Cows list")
        Me.activebtn.UseVisualStyleBackColor = False
        '
        'addphotobtn
        '
        Me.addphotobtn.AutoSize = True
        Me.addphotobtn.BackColor = System.Drawing.Color.DarkSlateGray
        Me.addphotobtn.FlatAppearance.BorderColor = System.Drawing.Color.DarkCyan
        Me.addphotobtn.FlatAppearance.BorderSize = 3
        Me.addphotobtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Teal
        Me.addphotobtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DodgerBlue
        Me.addphotobtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.addphotobtn.ForeColor = System.Drawing.Color.PaleTurquoise
        Me.addphotobtn.Location = New System.Drawing.Point(13, 503)
        Me.addphotobtn.Margin = New System.Windows.Forms.Padding(4)
        Me.addphotobtn.Name = "addphotobtn"
        Me.addphotobtn.Size = New System.Drawing.Size(185, 28)
        Me.addphotobtn.TabIndex = 23
        Me.addphotobtn.Text = "Add a none herd photo"
        Me.ToolTip1.SetToolTip(Me.addphotobtn, "Photo of Bull?")
        Me.addphotobtn.UseVisualStyleBackColor = False
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.Azure
        Me.TextBox1.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.TextBox1.Location = New System.Drawing.Point(670, 29)
        Me.TextBox1.MaxLength = 12
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(102, 23)
        Me.TextBox1.TabIndex = 3
        Me.TextBox1.Text = "Name"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TextBox1, "eg:BL 356 (12charmax)")
        '
        'Renametxbx
        '
        Me.Renametxbx.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Renametxbx.ForeColor = System.Drawing.Color.DarkGreen
        Me.Renametxbx.Location = New System.Drawing.Point(15, 84)
        Me.Renametxbx.Name = "Renametxbx"
        Me.Renametxbx.Size = New System.Drawing.Size(100, 23)
        Me.Renametxbx.TabIndex = 2
        Me.Renametxbx.Text = "newname"
        Me.Renametxbx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Renametxbx, "extention will be added by program")
        Me.Renametxbx.Visible = False
        '
        'Rotatebtn
        '
        Me.Rotatebtn.AutoSize = True
        Me.Rotatebtn.BackColor = System.Drawing.Color.DarkSlateGray
        Me.Rotatebtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SkyBlue
        Me.Rotatebtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SteelBlue
        Me.Rotatebtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rotatebtn.ForeColor = System.Drawing.Color.Azure
        Me.Rotatebtn.Location = New System.Drawing.Point(670, 132)
        Me.Rotatebtn.Name = "Rotatebtn"
        Me.Rotatebtn.Size = New System.Drawing.Size(55, 25)
        Me.Rotatebtn.TabIndex = 13
        Me.Rotatebtn.Text = "Rotate"
        Me.ToolTip1.SetToolTip(Me.Rotatebtn, "turns pict 90 deg.s")
        Me.Rotatebtn.UseVisualStyleBackColor = False
        '
        'Flipbtn
        '
        Me.Flipbtn.AutoSize = True
        Me.Flipbtn.BackColor = System.Drawing.Color.DarkSlateGray
        Me.Flipbtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SkyBlue
        Me.Flipbtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SteelBlue
        Me.Flipbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Flipbtn.ForeColor = System.Drawing.Color.Azure
        Me.Flipbtn.Location = New System.Drawing.Point(736, 132)
        Me.Flipbtn.Name = "Flipbtn"
        Me.Flipbtn.Size = New System.Drawing.Size(49, 25)
        Me.Flipbtn.TabIndex = 12
        Me.Flipbtn.Text = "Flip"
        Me.ToolTip1.SetToolTip(Me.Flipbtn, "Reverses the photo")
        Me.Flipbtn.UseVisualStyleBackColor = False
        '
        'Reloadbtn
        '
        Me.Reloadbtn.AutoSize = True
        Me.Reloadbtn.BackColor = System.Drawing.Color.DarkSlateGray
        Me.Reloadbtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SkyBlue
        Me.Reloadbtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SteelBlue
        Me.Reloadbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reloadbtn.ForeColor = System.Drawing.Color.Azure
        Me.Reloadbtn.Location = New System.Drawing.Point(728, 163)
        Me.Reloadbtn.Name = "Reloadbtn"
        Me.Reloadbtn.Size = New System.Drawing.Size(57, 25)
        Me.Reloadbtn.TabIndex = 11
        Me.Reloadbtn.Text = "Reload"
        Me.ToolTip1.SetToolTip(Me.Reloadbtn, "reloads the original photo")
        Me.Reloadbtn.UseVisualStyleBackColor = False
        '
        'TestButton
        '
        Me.TestButton.AutoSize = True
        Me.TestButton.BackColor = System.Drawing.Color.DarkSlateGray
        Me.TestButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SkyBlue
        Me.TestButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SteelBlue
        Me.TestButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TestButton.ForeColor = System.Drawing.Color.Azure
        Me.TestButton.Location = New System.Drawing.Point(670, 101)
        Me.TestButton.Name = "TestButton"
        Me.TestButton.Size = New System.Drawing.Size(42, 26)
        Me.TestButton.TabIndex = 10
        Me.TestButton.Text = "Test"
        Me.ToolTip1.SetToolTip(Me.TestButton, "View the area to be cropped")
        Me.TestButton.UseVisualStyleBackColor = False
        '
        'CropButton
        '
        Me.CropButton.AutoSize = True
        Me.CropButton.BackColor = System.Drawing.Color.DarkSlateGray
        Me.CropButton.FlatAppearance.BorderSize = 2
        Me.CropButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SkyBlue
        Me.CropButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SteelBlue
        Me.CropButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CropButton.ForeColor = System.Drawing.Color.Azure
        Me.CropButton.Location = New System.Drawing.Point(736, 101)
        Me.CropButton.Name = "CropButton"
        Me.CropButton.Size = New System.Drawing.Size(49, 25)
        Me.CropButton.TabIndex = 5
        Me.CropButton.Text = "Crop"
        Me.ToolTip1.SetToolTip(Me.CropButton, "Crops the photo")
        Me.CropButton.UseVisualStyleBackColor = False
        '
        'undobtn
        '
        Me.undobtn.AutoSize = True
        Me.undobtn.BackColor = System.Drawing.Color.DarkSlateGray
        Me.undobtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SkyBlue
        Me.undobtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SteelBlue
        Me.undobtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.undobtn.ForeColor = System.Drawing.Color.Azure
        Me.undobtn.Location = New System.Drawing.Point(670, 163)
        Me.undobtn.Name = "undobtn"
        Me.undobtn.Size = New System.Drawing.Size(47, 25)
        Me.undobtn.TabIndex = 4
        Me.undobtn.Text = "Undo"
        Me.ToolTip1.SetToolTip(Me.undobtn, "undo last operation")
        Me.undobtn.UseVisualStyleBackColor = False
        '
        'addphthelpbtn
        '
        Me.addphthelpbtn.AutoSize = True
        Me.addphthelpbtn.BackColor = System.Drawing.Color.DarkSlateGray
        Me.addphthelpbtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Blue
        Me.addphthelpbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.addphthelpbtn.ForeColor = System.Drawing.Color.Azure
        Me.addphthelpbtn.Location = New System.Drawing.Point(738, 3)
        Me.addphthelpbtn.Name = "addphthelpbtn"
        Me.addphthelpbtn.Size = New System.Drawing.Size(47, 25)
        Me.addphthelpbtn.TabIndex = 16
        Me.addphthelpbtn.Text = "Help"
        Me.ToolTip1.SetToolTip(Me.addphthelpbtn, "undo last operation")
        Me.addphthelpbtn.UseVisualStyleBackColor = False
        '
        'Editbtn
        '
        Me.Editbtn.AutoSize = True
        Me.Editbtn.Location = New System.Drawing.Point(15, 30)
        Me.Editbtn.Name = "Editbtn"
        Me.Editbtn.Size = New System.Drawing.Size(101, 21)
        Me.Editbtn.TabIndex = 5
        Me.Editbtn.TabStop = True
        Me.Editbtn.Text = "Edit Photo"
        Me.ToolTip1.SetToolTip(Me.Editbtn, "Crop, reverse or rotate")
        Me.Editbtn.UseVisualStyleBackColor = True
        '
        'Cancelbtn
        '
        Me.Cancelbtn.AutoSize = True
        Me.Cancelbtn.BackColor = System.Drawing.Color.DarkSlateGray
        Me.Cancelbtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Blue
        Me.Cancelbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cancelbtn.ForeColor = System.Drawing.Color.Azure
        Me.Cancelbtn.Location = New System.Drawing.Point(658, 3)
        Me.Cancelbtn.Name = "Cancelbtn"
        Me.Cancelbtn.Size = New System.Drawing.Size(70, 23)
        Me.Cancelbtn.TabIndex = 2
        Me.Cancelbtn.Text = "Cancel"
        Me.ToolTip1.SetToolTip(Me.Cancelbtn, "Exit without saving")
        Me.Cancelbtn.UseVisualStyleBackColor = False
        '
        'Backbtn
        '
        Me.Backbtn.BackColor = System.Drawing.Color.DarkSlateGray
        Me.Backbtn.FlatAppearance.BorderColor = System.Drawing.Color.LightCyan
        Me.Backbtn.FlatAppearance.BorderSize = 3
        Me.Backbtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Teal
        Me.Backbtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DodgerBlue
        Me.Backbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Backbtn.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Backbtn.Image = CType(resources.GetObject("Backbtn.Image"), System.Drawing.Image)
        Me.Backbtn.Location = New System.Drawing.Point(500, 483)
        Me.Backbtn.Margin = New System.Windows.Forms.Padding(4)
        Me.Backbtn.Name = "Backbtn"
        Me.Backbtn.Size = New System.Drawing.Size(29, 28)
        Me.Backbtn.TabIndex = 28
        Me.ToolTip1.SetToolTip(Me.Backbtn, "previous")
        Me.Backbtn.UseVisualStyleBackColor = False
        '
        'Photoszlbl
        '
        Me.Photoszlbl.AutoSize = True
        Me.Photoszlbl.BackColor = System.Drawing.Color.Azure
        Me.Photoszlbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Photoszlbl.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Photoszlbl.Location = New System.Drawing.Point(16, 71)
        Me.Photoszlbl.Name = "Photoszlbl"
        Me.Photoszlbl.Size = New System.Drawing.Size(76, 15)
        Me.Photoszlbl.TabIndex = 18
        Me.Photoszlbl.Text = "Photo Size"
        Me.ToolTip1.SetToolTip(Me.Photoszlbl, "Show how much photo has been reduced to fit in frame")
        '
        'Prtprevbtn
        '
        Me.Prtprevbtn.AutoSize = True
        Me.Prtprevbtn.BackColor = System.Drawing.Color.DarkSlateGray
        Me.Prtprevbtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SkyBlue
        Me.Prtprevbtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SteelBlue
        Me.Prtprevbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Prtprevbtn.ForeColor = System.Drawing.Color.PaleTurquoise
        Me.Prtprevbtn.Location = New System.Drawing.Point(118, 7)
        Me.Prtprevbtn.Name = "Prtprevbtn"
        Me.Prtprevbtn.Size = New System.Drawing.Size(92, 25)
        Me.Prtprevbtn.TabIndex = 14
        Me.Prtprevbtn.Text = "Print Preview"
        Me.ToolTip1.SetToolTip(Me.Prtprevbtn, "see page to print")
        Me.Prtprevbtn.UseVisualStyleBackColor = False
        '
        'prntbtn
        '
        Me.prntbtn.AutoSize = True
        Me.prntbtn.BackColor = System.Drawing.Color.DarkSlateGray
        Me.prntbtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SkyBlue
        Me.prntbtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SteelBlue
        Me.prntbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.prntbtn.ForeColor = System.Drawing.Color.PaleTurquoise
        Me.prntbtn.Location = New System.Drawing.Point(239, 7)
        Me.prntbtn.Name = "prntbtn"
        Me.prntbtn.Size = New System.Drawing.Size(92, 25)
        Me.prntbtn.TabIndex = 15
        Me.prntbtn.Text = "Print"
        Me.ToolTip1.SetToolTip(Me.prntbtn, "Print page(s)")
        Me.prntbtn.UseVisualStyleBackColor = False
        '
        'prntexitbtn
        '
        Me.prntexitbtn.AutoSize = True
        Me.prntexitbtn.BackColor = System.Drawing.Color.DarkSlateGray
        Me.prntexitbtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SkyBlue
        Me.prntexitbtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SteelBlue
        Me.prntexitbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.prntexitbtn.ForeColor = System.Drawing.Color.PaleTurquoise
        Me.prntexitbtn.Location = New System.Drawing.Point(563, 7)
        Me.prntexitbtn.Name = "prntexitbtn"
        Me.prntexitbtn.Size = New System.Drawing.Size(92, 25)
        Me.prntexitbtn.TabIndex = 16
        Me.prntexitbtn.Text = "Cancel/Exit"
        Me.ToolTip1.SetToolTip(Me.prntexitbtn, "see page to print")
        Me.prntexitbtn.UseVisualStyleBackColor = False
        '
        'prnthelpbtn
        '
        Me.prnthelpbtn.AutoSize = True
        Me.prnthelpbtn.BackColor = System.Drawing.Color.DarkSlateGray
        Me.prnthelpbtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SkyBlue
        Me.prnthelpbtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SteelBlue
        Me.prnthelpbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.prnthelpbtn.ForeColor = System.Drawing.Color.PaleTurquoise
        Me.prnthelpbtn.Location = New System.Drawing.Point(400, 7)
        Me.prnthelpbtn.Name = "prnthelpbtn"
        Me.prnthelpbtn.Size = New System.Drawing.Size(92, 25)
        Me.prnthelpbtn.TabIndex = 17
        Me.prnthelpbtn.Text = "Help"
        Me.ToolTip1.SetToolTip(Me.prnthelpbtn, "see page to print")
        Me.prnthelpbtn.UseVisualStyleBackColor = False
        '
        'Prntphotomainbtn
        '
        Me.Prntphotomainbtn.BackColor = System.Drawing.Color.DarkSlateGray
        Me.Prntphotomainbtn.FlatAppearance.BorderColor = System.Drawing.Color.DarkCyan
        Me.Prntphotomainbtn.FlatAppearance.BorderSize = 3
        Me.Prntphotomainbtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Teal
        Me.Prntphotomainbtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DodgerBlue
        Me.Prntphotomainbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Prntphotomainbtn.ForeColor = System.Drawing.Color.PaleTurquoise
        Me.Prntphotomainbtn.Location = New System.Drawing.Point(579, 1)
        Me.Prntphotomainbtn.Margin = New System.Windows.Forms.Padding(4)
        Me.Prntphotomainbtn.Name = "Prntphotomainbtn"
        Me.Prntphotomainbtn.Size = New System.Drawing.Size(95, 28)
        Me.Prntphotomainbtn.TabIndex = 30
        Me.Prntphotomainbtn.Text = "Print Photos"
        Me.ToolTip1.SetToolTip(Me.Prntphotomainbtn, "Prints page(s) of small photos")
        Me.Prntphotomainbtn.UseVisualStyleBackColor = False
        '
        'prtclearlstlbl
        '
        Me.prtclearlstlbl.AutoSize = True
        Me.prtclearlstlbl.BackColor = System.Drawing.Color.LightCyan
        Me.prtclearlstlbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.prtclearlstlbl.ForeColor = System.Drawing.Color.OrangeRed
        Me.prtclearlstlbl.Location = New System.Drawing.Point(664, 209)
        Me.prtclearlstlbl.Name = "prtclearlstlbl"
        Me.prtclearlstlbl.Size = New System.Drawing.Size(103, 13)
        Me.prtclearlstlbl.TabIndex = 27
        Me.prtclearlstlbl.Text = " Clear printed list"
        Me.ToolTip1.SetToolTip(Me.prtclearlstlbl, "Click to Clear list without" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "       returning cows." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.prtclearlstlbl.Visible = False
        '
        'NewSzlbl
        '
        Me.NewSzlbl.AutoSize = True
        Me.NewSzlbl.BackColor = System.Drawing.Color.Azure
        Me.NewSzlbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NewSzlbl.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.NewSzlbl.Location = New System.Drawing.Point(16, 106)
        Me.NewSzlbl.Name = "NewSzlbl"
        Me.NewSzlbl.Size = New System.Drawing.Size(67, 15)
        Me.NewSzlbl.TabIndex = 9
        Me.NewSzlbl.Text = "New Size"
        '
        'addphotobox
        '
        Me.addphotobox.BackColor = System.Drawing.Color.CadetBlue
        Me.addphotobox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.addphotobox.Controls.Add(Me.Minimizelbl)
        Me.addphotobox.Controls.Add(Me.smallbtn)
        Me.addphotobox.Controls.Add(Me.largbnt)
        Me.addphotobox.Controls.Add(Me.Panel2)
        Me.addphotobox.Controls.Add(Me.edithelptxt)
        Me.addphotobox.Controls.Add(Me.addphthelpbtn)
        Me.addphotobox.Controls.Add(Me.Rotatebtn)
        Me.addphotobox.Controls.Add(Me.Flipbtn)
        Me.addphotobox.Controls.Add(Me.Reloadbtn)
        Me.addphotobox.Controls.Add(Me.TestButton)
        Me.addphotobox.Controls.Add(Me.CropButton)
        Me.addphotobox.Controls.Add(Me.undobtn)
        Me.addphotobox.Controls.Add(Me.TextBox1)
        Me.addphotobox.Controls.Add(Me.Cancelbtn)
        Me.addphotobox.Controls.Add(Me.Cowphotobx)
        Me.addphotobox.Controls.Add(Me.Setphotobtn)
        Me.addphotobox.Location = New System.Drawing.Point(7, 2)
        Me.addphotobox.Name = "addphotobox"
        Me.addphotobox.Size = New System.Drawing.Size(825, 544)
        Me.addphotobox.TabIndex = 24
        '
        'Minimizelbl
        '
        Me.Minimizelbl.AutoSize = True
        Me.Minimizelbl.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Minimizelbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Minimizelbl.ForeColor = System.Drawing.Color.Honeydew
        Me.Minimizelbl.Location = New System.Drawing.Point(788, 7)
        Me.Minimizelbl.Name = "Minimizelbl"
        Me.Minimizelbl.Size = New System.Drawing.Size(26, 15)
        Me.Minimizelbl.TabIndex = 107
        Me.Minimizelbl.Text = "Mz"
        '
        'smallbtn
        '
        Me.smallbtn.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.smallbtn.BackColor = System.Drawing.Color.Transparent
        Me.smallbtn.BackgroundImage = CType(resources.GetObject("smallbtn.BackgroundImage"), System.Drawing.Image)
        Me.smallbtn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.smallbtn.ForeColor = System.Drawing.Color.Black
        Me.smallbtn.Location = New System.Drawing.Point(286, 452)
        Me.smallbtn.Name = "smallbtn"
        Me.smallbtn.Size = New System.Drawing.Size(25, 25)
        Me.smallbtn.TabIndex = 106
        Me.smallbtn.UseVisualStyleBackColor = False
        Me.smallbtn.Visible = False
        '
        'largbnt
        '
        Me.largbnt.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.largbnt.BackColor = System.Drawing.Color.Transparent
        Me.largbnt.BackgroundImage = CType(resources.GetObject("largbnt.BackgroundImage"), System.Drawing.Image)
        Me.largbnt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.largbnt.ForeColor = System.Drawing.Color.Black
        Me.largbnt.Location = New System.Drawing.Point(318, 452)
        Me.largbnt.Name = "largbnt"
        Me.largbnt.Size = New System.Drawing.Size(25, 25)
        Me.largbnt.TabIndex = 105
        Me.largbnt.UseVisualStyleBackColor = False
        Me.largbnt.Visible = False
        '
        'Panel2
        '
        Me.Panel2.AutoSize = True
        Me.Panel2.Controls.Add(Me.TrackBar1)
        Me.Panel2.Controls.Add(Me.sztitllbl)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.nwszlbl)
        Me.Panel2.Controls.Add(Me.curntszlbl)
        Me.Panel2.Controls.Add(Me.Photoszlbl)
        Me.Panel2.Controls.Add(Me.NewSzlbl)
        Me.Panel2.Location = New System.Drawing.Point(570, 267)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(227, 219)
        Me.Panel2.TabIndex = 19
        '
        'TrackBar1
        '
        Me.TrackBar1.Location = New System.Drawing.Point(42, 133)
        Me.TrackBar1.Maximum = 100
        Me.TrackBar1.Minimum = 10
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(131, 45)
        Me.TrackBar1.TabIndex = 26
        Me.TrackBar1.Value = 100
        '
        'sztitllbl
        '
        Me.sztitllbl.AutoSize = True
        Me.sztitllbl.BackColor = System.Drawing.Color.CadetBlue
        Me.sztitllbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sztitllbl.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.sztitllbl.Location = New System.Drawing.Point(6, 9)
        Me.sztitllbl.Name = "sztitllbl"
        Me.sztitllbl.Size = New System.Drawing.Size(199, 45)
        Me.sztitllbl.TabIndex = 22
        Me.sztitllbl.Text = "Shrink the size of photo to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "save file space & memory" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Image quality will be reduced " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.CadetBlue
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label8.Location = New System.Drawing.Point(10, 180)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(184, 30)
        Me.Label8.TabIndex = 25
        Me.Label8.Text = "Click Reload or do not Save" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "if you do not want to apply"
        '
        'nwszlbl
        '
        Me.nwszlbl.AutoSize = True
        Me.nwszlbl.BackColor = System.Drawing.Color.CadetBlue
        Me.nwszlbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nwszlbl.ForeColor = System.Drawing.Color.Azure
        Me.nwszlbl.Location = New System.Drawing.Point(108, 106)
        Me.nwszlbl.Name = "nwszlbl"
        Me.nwszlbl.Size = New System.Drawing.Size(15, 15)
        Me.nwszlbl.TabIndex = 21
        Me.nwszlbl.Text = "0"
        '
        'curntszlbl
        '
        Me.curntszlbl.AutoSize = True
        Me.curntszlbl.BackColor = System.Drawing.Color.CadetBlue
        Me.curntszlbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.curntszlbl.ForeColor = System.Drawing.Color.Azure
        Me.curntszlbl.Location = New System.Drawing.Point(104, 71)
        Me.curntszlbl.Name = "curntszlbl"
        Me.curntszlbl.Size = New System.Drawing.Size(19, 15)
        Me.curntszlbl.TabIndex = 20
        Me.curntszlbl.Text = " 0"
        '
        'edithelptxt
        '
        Me.edithelptxt.AutoSize = True
        Me.edithelptxt.BackColor = System.Drawing.Color.DarkSlateGray
        Me.edithelptxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edithelptxt.ForeColor = System.Drawing.Color.Azure
        Me.edithelptxt.Location = New System.Drawing.Point(233, 8)
        Me.edithelptxt.Name = "edithelptxt"
        Me.edithelptxt.Size = New System.Drawing.Size(322, 300)
        Me.edithelptxt.TabIndex = 17
        Me.edithelptxt.Text = resources.GetString("edithelptxt.Text")
        Me.edithelptxt.Visible = False
        '
        'Cowphotobx
        '
        Me.Cowphotobx.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Cowphotobx.Location = New System.Drawing.Point(22, 8)
        Me.Cowphotobx.Name = "Cowphotobx"
        Me.Cowphotobx.Size = New System.Drawing.Size(538, 404)
        Me.Cowphotobx.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Cowphotobx.TabIndex = 1
        Me.Cowphotobx.TabStop = False
        '
        'Setphotobtn
        '
        Me.Setphotobtn.AutoSize = True
        Me.Setphotobtn.BackColor = System.Drawing.Color.DarkSlateGray
        Me.Setphotobtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SkyBlue
        Me.Setphotobtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Blue
        Me.Setphotobtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Setphotobtn.ForeColor = System.Drawing.Color.Azure
        Me.Setphotobtn.Location = New System.Drawing.Point(682, 62)
        Me.Setphotobtn.Name = "Setphotobtn"
        Me.Setphotobtn.Size = New System.Drawing.Size(82, 25)
        Me.Setphotobtn.TabIndex = 0
        Me.Setphotobtn.Text = "Save photo"
        Me.Setphotobtn.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.AutoSize = True
        Me.Panel1.BackColor = System.Drawing.Color.CadetBlue
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Editbtn)
        Me.Panel1.Controls.Add(Me.Cnclbtn)
        Me.Panel1.Controls.Add(Me.Applybtn)
        Me.Panel1.Controls.Add(Me.Renametxbx)
        Me.Panel1.Controls.Add(Me.ReNamebtn)
        Me.Panel1.Controls.Add(Me.Deletptobtn)
        Me.Panel1.Location = New System.Drawing.Point(150, 183)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(200, 161)
        Me.Panel1.TabIndex = 27
        Me.Panel1.Visible = False
        '
        'Cnclbtn
        '
        Me.Cnclbtn.AutoSize = True
        Me.Cnclbtn.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Cnclbtn.BackColor = System.Drawing.Color.CadetBlue
        Me.Cnclbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cnclbtn.Location = New System.Drawing.Point(57, 117)
        Me.Cnclbtn.Name = "Cnclbtn"
        Me.Cnclbtn.Size = New System.Drawing.Size(61, 25)
        Me.Cnclbtn.TabIndex = 4
        Me.Cnclbtn.Text = "Cancel"
        Me.Cnclbtn.UseVisualStyleBackColor = False
        '
        'Applybtn
        '
        Me.Applybtn.AutoSize = True
        Me.Applybtn.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Applybtn.BackColor = System.Drawing.Color.CadetBlue
        Me.Applybtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Applybtn.Location = New System.Drawing.Point(15, 117)
        Me.Applybtn.Name = "Applybtn"
        Me.Applybtn.Size = New System.Drawing.Size(36, 25)
        Me.Applybtn.TabIndex = 3
        Me.Applybtn.Text = "OK"
        Me.Applybtn.UseVisualStyleBackColor = False
        '
        'ReNamebtn
        '
        Me.ReNamebtn.AutoSize = True
        Me.ReNamebtn.Location = New System.Drawing.Point(15, 56)
        Me.ReNamebtn.Name = "ReNamebtn"
        Me.ReNamebtn.Size = New System.Drawing.Size(134, 21)
        Me.ReNamebtn.TabIndex = 1
        Me.ReNamebtn.TabStop = True
        Me.ReNamebtn.Text = "ReName Photo"
        Me.ReNamebtn.UseVisualStyleBackColor = True
        '
        'Deletptobtn
        '
        Me.Deletptobtn.AutoSize = True
        Me.Deletptobtn.Location = New System.Drawing.Point(15, 3)
        Me.Deletptobtn.Name = "Deletptobtn"
        Me.Deletptobtn.Size = New System.Drawing.Size(120, 21)
        Me.Deletptobtn.TabIndex = 0
        Me.Deletptobtn.TabStop = True
        Me.Deletptobtn.Text = "Delete Photo"
        Me.Deletptobtn.UseVisualStyleBackColor = True
        '
        'PrintPreviewPhotos
        '
        Me.PrintPreviewPhotos.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewPhotos.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewPhotos.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewPhotos.Document = Me.PrintPhotos
        Me.PrintPreviewPhotos.Enabled = True
        Me.PrintPreviewPhotos.Icon = CType(resources.GetObject("PrintPreviewPhotos.Icon"), System.Drawing.Icon)
        Me.PrintPreviewPhotos.Name = "PrintPreviewPhotos"
        Me.PrintPreviewPhotos.Visible = False
        '
        'Printpnl
        '
        Me.Printpnl.BackColor = System.Drawing.Color.CadetBlue
        Me.Printpnl.Controls.Add(Me.PBX)
        Me.Printpnl.Controls.Add(Me.prntherdlbl)
        Me.Printpnl.Controls.Add(Me.prntselectedlbl)
        Me.Printpnl.Controls.Add(Me.prtclearlstlbl)
        Me.Printpnl.Controls.Add(Me.prntphszRb4)
        Me.Printpnl.Controls.Add(Me.prntphszRb3)
        Me.Printpnl.Controls.Add(Me.prntphszRb2)
        Me.Printpnl.Controls.Add(Me.prntphszRb1)
        Me.Printpnl.Controls.Add(Me.prntszlbl)
        Me.Printpnl.Controls.Add(Me.prnthdlbl)
        Me.Printpnl.Controls.Add(Me.prntsellb)
        Me.Printpnl.Controls.Add(Me.prnthelpbtn)
        Me.Printpnl.Controls.Add(Me.prntexitbtn)
        Me.Printpnl.Controls.Add(Me.prntbtn)
        Me.Printpnl.Controls.Add(Me.Prtprevbtn)
        Me.Printpnl.Controls.Add(Me.Prntselctlst)
        Me.Printpnl.Controls.Add(Me.prntcowlst)
        Me.Printpnl.Controls.Add(Me.Prnthelplbl)
        Me.Printpnl.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Printpnl.Location = New System.Drawing.Point(13, 32)
        Me.Printpnl.Name = "Printpnl"
        Me.Printpnl.Size = New System.Drawing.Size(787, 499)
        Me.Printpnl.TabIndex = 29
        Me.Printpnl.Visible = False
        '
        'PBX
        '
        Me.PBX.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PBX.Location = New System.Drawing.Point(2, 209)
        Me.PBX.Margin = New System.Windows.Forms.Padding(4)
        Me.PBX.Name = "PBX"
        Me.PBX.Size = New System.Drawing.Size(15, 12)
        Me.PBX.TabIndex = 31
        Me.PBX.TabStop = False
        Me.PBX.Visible = False
        '
        'prntherdlbl
        '
        Me.prntherdlbl.AutoSize = True
        Me.prntherdlbl.BackColor = System.Drawing.Color.CadetBlue
        Me.prntherdlbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.prntherdlbl.ForeColor = System.Drawing.Color.Navy
        Me.prntherdlbl.Location = New System.Drawing.Point(21, 49)
        Me.prntherdlbl.Name = "prntherdlbl"
        Me.prntherdlbl.Size = New System.Drawing.Size(85, 13)
        Me.prntherdlbl.TabIndex = 29
        Me.prntherdlbl.Text = "  Active Cows"
        '
        'prntselectedlbl
        '
        Me.prntselectedlbl.AutoSize = True
        Me.prntselectedlbl.BackColor = System.Drawing.Color.CadetBlue
        Me.prntselectedlbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.prntselectedlbl.ForeColor = System.Drawing.Color.Navy
        Me.prntselectedlbl.Location = New System.Drawing.Point(467, 48)
        Me.prntselectedlbl.Name = "prntselectedlbl"
        Me.prntselectedlbl.Size = New System.Drawing.Size(147, 13)
        Me.prntselectedlbl.TabIndex = 28
        Me.prntselectedlbl.Text = " Cows to print Photos of:"
        '
        'prntphszRb4
        '
        Me.prntphszRb4.AutoSize = True
        Me.prntphszRb4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.prntphszRb4.ForeColor = System.Drawing.Color.Navy
        Me.prntphszRb4.Location = New System.Drawing.Point(667, 183)
        Me.prntphszRb4.Name = "prntphszRb4"
        Me.prntphszRb4.Size = New System.Drawing.Size(93, 17)
        Me.prntphszRb4.TabIndex = 26
        Me.prntphszRb4.TabStop = True
        Me.prntphszRb4.Text = "42 per page"
        Me.prntphszRb4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.prntphszRb4.UseVisualStyleBackColor = True
        '
        'prntphszRb3
        '
        Me.prntphszRb3.AutoSize = True
        Me.prntphszRb3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.prntphszRb3.ForeColor = System.Drawing.Color.Navy
        Me.prntphszRb3.Location = New System.Drawing.Point(667, 160)
        Me.prntphszRb3.Name = "prntphszRb3"
        Me.prntphszRb3.Size = New System.Drawing.Size(93, 17)
        Me.prntphszRb3.TabIndex = 25
        Me.prntphszRb3.TabStop = True
        Me.prntphszRb3.Text = "20 per page"
        Me.prntphszRb3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.prntphszRb3.UseVisualStyleBackColor = True
        '
        'prntphszRb2
        '
        Me.prntphszRb2.AutoSize = True
        Me.prntphszRb2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.prntphszRb2.ForeColor = System.Drawing.Color.Navy
        Me.prntphszRb2.Location = New System.Drawing.Point(667, 137)
        Me.prntphszRb2.Name = "prntphszRb2"
        Me.prntphszRb2.Size = New System.Drawing.Size(93, 17)
        Me.prntphszRb2.TabIndex = 24
        Me.prntphszRb2.TabStop = True
        Me.prntphszRb2.Text = "12 per page"
        Me.prntphszRb2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.prntphszRb2.UseVisualStyleBackColor = True
        '
        'prntphszRb1
        '
        Me.prntphszRb1.AutoSize = True
        Me.prntphszRb1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.prntphszRb1.ForeColor = System.Drawing.Color.Navy
        Me.prntphszRb1.Location = New System.Drawing.Point(667, 116)
        Me.prntphszRb1.Name = "prntphszRb1"
        Me.prntphszRb1.Size = New System.Drawing.Size(86, 17)
        Me.prntphszRb1.TabIndex = 23
        Me.prntphszRb1.TabStop = True
        Me.prntphszRb1.Text = "6 per page"
        Me.prntphszRb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.prntphszRb1.UseVisualStyleBackColor = True
        '
        'prntszlbl
        '
        Me.prntszlbl.AutoSize = True
        Me.prntszlbl.BackColor = System.Drawing.Color.CadetBlue
        Me.prntszlbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.prntszlbl.ForeColor = System.Drawing.Color.Navy
        Me.prntszlbl.Location = New System.Drawing.Point(659, 87)
        Me.prntszlbl.Name = "prntszlbl"
        Me.prntszlbl.Size = New System.Drawing.Size(128, 26)
        Me.prntszlbl.TabIndex = 22
        Me.prntszlbl.Text = "    Select number of" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Photos/page to print."
        '
        'prnthdlbl
        '
        Me.prnthdlbl.AutoSize = True
        Me.prnthdlbl.ForeColor = System.Drawing.Color.Navy
        Me.prnthdlbl.Location = New System.Drawing.Point(151, 477)
        Me.prnthdlbl.Name = "prnthdlbl"
        Me.prnthdlbl.Size = New System.Drawing.Size(17, 17)
        Me.prnthdlbl.TabIndex = 19
        Me.prnthdlbl.Text = "0"
        '
        'prntsellb
        '
        Me.prntsellb.AutoSize = True
        Me.prntsellb.ForeColor = System.Drawing.Color.Navy
        Me.prntsellb.Location = New System.Drawing.Point(523, 477)
        Me.prntsellb.Name = "prntsellb"
        Me.prntsellb.Size = New System.Drawing.Size(17, 17)
        Me.prntsellb.TabIndex = 18
        Me.prntsellb.Text = "0"
        '
        'Prntselctlst
        '
        Me.Prntselctlst.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Prntselctlst.ForeColor = System.Drawing.Color.DarkBlue
        Me.Prntselctlst.FormattingEnabled = True
        Me.Prntselctlst.ItemHeight = 16
        Me.Prntselctlst.Location = New System.Drawing.Point(459, 64)
        Me.Prntselctlst.MultiColumn = True
        Me.Prntselctlst.Name = "Prntselctlst"
        Me.Prntselctlst.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.Prntselctlst.Size = New System.Drawing.Size(166, 404)
        Me.Prntselctlst.TabIndex = 1
        '
        'prntcowlst
        '
        Me.prntcowlst.BackColor = System.Drawing.Color.LightSteelBlue
        Me.prntcowlst.ForeColor = System.Drawing.Color.DarkBlue
        Me.prntcowlst.FormattingEnabled = True
        Me.prntcowlst.ItemHeight = 16
        Me.prntcowlst.Location = New System.Drawing.Point(24, 64)
        Me.prntcowlst.MultiColumn = True
        Me.prntcowlst.Name = "prntcowlst"
        Me.prntcowlst.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.prntcowlst.Size = New System.Drawing.Size(346, 404)
        Me.prntcowlst.Sorted = True
        Me.prntcowlst.TabIndex = 0
        Me.prntcowlst.TabStop = False
        Me.prntcowlst.UseTabStops = False
        '
        'Prnthelplbl
        '
        Me.Prnthelplbl.AutoSize = True
        Me.Prnthelplbl.BackColor = System.Drawing.Color.DarkSlateGray
        Me.Prnthelplbl.Font = New System.Drawing.Font("Berylium", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Prnthelplbl.ForeColor = System.Drawing.Color.PaleTurquoise
        Me.Prnthelplbl.Location = New System.Drawing.Point(215, 38)
        Me.Prnthelplbl.Name = "Prnthelplbl"
        Me.Prnthelplbl.Size = New System.Drawing.Size(410, 441)
        Me.Prnthelplbl.TabIndex = 20
        Me.Prnthelplbl.Text = resources.GetString("Prnthelplbl.Text")
        Me.Prnthelplbl.Visible = False
        '
        'VeiwPhotos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.LightBlue
        Me.ClientSize = New System.Drawing.Size(834, 544)
        Me.Controls.Add(Me.addphotobox)
        Me.Controls.Add(Me.Prntphotomainbtn)
        Me.Controls.Add(Me.Backbtn)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.addphotobtn)
        Me.Controls.Add(Me.helplbl)
        Me.Controls.Add(Me.herdslbl)
        Me.Controls.Add(Me.herdslst)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.exitbtn)
        Me.Controls.Add(Me.herdsbtn)
        Me.Controls.Add(Me.Cowlistbtn)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.nextbtn)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.activebtn)
        Me.Controls.Add(Me.Allbtn)
        Me.Controls.Add(Me.Cowlstbx)
        Me.Controls.Add(Me.hlptxtlbl)
        Me.Controls.Add(Me.Printpnl)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.DarkGreen
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "VeiwPhotos"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = "VeiwPhotos"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.addphotobox.ResumeLayout(False)
        Me.addphotobox.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cowphotobx, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Printpnl.ResumeLayout(False)
        Me.Printpnl.PerformLayout()
        CType(Me.PBX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
