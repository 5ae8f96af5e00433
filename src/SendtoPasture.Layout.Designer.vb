Partial Class SendtoPasture
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Yeartxbx = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.currentyrtxbx = New System.Windows.Forms.TextBox()
        Me.Fileslbl = New System.Windows.Forms.Label()
        Me.Fileyrlstbx = New System.Windows.Forms.ListBox()
        Me.Deletefilebtn = New System.Windows.Forms.Button()
        Me.herdlbl = New System.Windows.Forms.Label()
        Me.herdsbtn = New System.Windows.Forms.Button()
        Me.herdslst = New System.Windows.Forms.ListBox()
        Me.Helpbtn = New System.Windows.Forms.Button()
        Me.Helptxbx = New System.Windows.Forms.TextBox()
        Me.totalcountlbl = New System.Windows.Forms.Label()
        Me.Cowlist = New System.Windows.Forms.ListBox()
        Me.herdcountlbl = New System.Windows.Forms.Label()
        Me.Delselct = New System.Windows.Forms.Button()
        Me.addnewcowsbtn = New System.Windows.Forms.Button()
        Me.Clearbtn = New System.Windows.Forms.Button()
        Me.Pastureslbl = New System.Windows.Forms.Label()
        Me.Pasturelist = New System.Windows.Forms.ListBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Pasturenmlbl = New System.Windows.Forms.Label()
        Me.Pastcountlbl = New System.Windows.Forms.Label()
        Me.Pasture1 = New System.Windows.Forms.ListBox()
        Me.Pasture2 = New System.Windows.Forms.ListBox()
        Me.Pasture3 = New System.Windows.Forms.ListBox()
        Me.Pasture4 = New System.Windows.Forms.ListBox()
        Me.Pasture5 = New System.Windows.Forms.ListBox()
        Me.Pasture6 = New System.Windows.Forms.ListBox()
        Me.Pasture7 = New System.Windows.Forms.ListBox()
        Me.Pasture8 = New System.Windows.Forms.ListBox()
        Me.Pasture9 = New System.Windows.Forms.ListBox()
        Me.Pasture10 = New System.Windows.Forms.ListBox()
        Me.Pasture11 = New System.Windows.Forms.ListBox()
        Me.Pasture12 = New System.Windows.Forms.ListBox()
        Me.Pasture13 = New System.Windows.Forms.ListBox()
        Me.Pasture14 = New System.Windows.Forms.ListBox()
        Me.Pasture15 = New System.Windows.Forms.ListBox()
        Me.Pasture16 = New System.Windows.Forms.ListBox()
        Me.Pasture17 = New System.Windows.Forms.ListBox()
        Me.Pasture18 = New System.Windows.Forms.ListBox()
        Me.Pasture19 = New System.Windows.Forms.ListBox()
        Me.Pasture20 = New System.Windows.Forms.ListBox()
        Me.Pasture21 = New System.Windows.Forms.ListBox()
        Me.culllable = New System.Windows.Forms.Label()
        Me.Totactcountlbl = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Bullsintxbx = New System.Windows.Forms.TextBox()
        Me.Bullsouttxbx = New System.Windows.Forms.TextBox()
        Me.DatePicker = New System.Windows.Forms.DateTimePicker()
        Me.Bullcountlbl = New System.Windows.Forms.Label()
        Me.Bulllist = New System.Windows.Forms.ListBox()
        Me.Bullnametxbx = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.BTlble = New System.Windows.Forms.Label()
        Me.Bullslstbx = New System.Windows.Forms.ListBox()
        Me.PBlbl = New System.Windows.Forms.Label()
        Me.bullinpastlstbx = New System.Windows.Forms.ListBox()
        Me.Bullsbtn = New System.Windows.Forms.Button()
        Me.relodbllsbtn = New System.Windows.Forms.Button()
        Me.Sendtopastbtn = New System.Windows.Forms.Button()
        Me.SaveListsbtn = New System.Windows.Forms.Button()
        Me.ExCullbtn = New System.Windows.Forms.Button()
        Me.ProgressBar = New System.Windows.Forms.ProgressBar()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Excwclosebtn = New System.Windows.Forms.Label()
        Me.ExcullLtBx = New System.Windows.Forms.ListBox()
        Me.Exculllbl1 = New System.Windows.Forms.Label()
        Me.Exculltxbx1 = New System.Windows.Forms.TextBox()
        Me.Exculllbl2 = New System.Windows.Forms.Label()
        Me.Exculltxbx2 = New System.Windows.Forms.TextBox()
        Me.Exculllbl3 = New System.Windows.Forms.Label()
        Me.Exculltxbx3 = New System.Windows.Forms.TextBox()
        Me.ExcullDatePicker = New System.Windows.Forms.DateTimePicker()
        Me.Exrecordbtn = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Excullrecdtxbx = New System.Windows.Forms.TextBox()
        Me.PastureToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Breeding Year"
        '
        'Yeartxbx
        '
        Me.Yeartxbx.Location = New System.Drawing.Point(100, 8)
        Me.Yeartxbx.Name = "Yeartxbx"
        Me.Yeartxbx.Size = New System.Drawing.Size(60, 20)
        Me.Yeartxbx.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(10, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 20)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Current Year"
        '
        'currentyrtxbx
        '
        Me.currentyrtxbx.Location = New System.Drawing.Point(100, 32)
        Me.currentyrtxbx.Name = "currentyrtxbx"
        Me.currentyrtxbx.Size = New System.Drawing.Size(60, 20)
        Me.currentyrtxbx.TabIndex = 3
        '
        'Fileslbl
        '
        Me.Fileslbl.Location = New System.Drawing.Point(170, 10)
        Me.Fileslbl.Name = "Fileslbl"
        Me.Fileslbl.Size = New System.Drawing.Size(90, 20)
        Me.Fileslbl.TabIndex = 4
        Me.Fileslbl.Text = "Years on file"
        '
        'Fileyrlstbx
        '
        Me.Fileyrlstbx.Location = New System.Drawing.Point(170, 30)
        Me.Fileyrlstbx.Name = "Fileyrlstbx"
        Me.Fileyrlstbx.Size = New System.Drawing.Size(70, 69)
        Me.Fileyrlstbx.TabIndex = 5
        '
        'Deletefilebtn
        '
        Me.Deletefilebtn.Visible = False
        Me.Deletefilebtn.Location = New System.Drawing.Point(245, 30)
        Me.Deletefilebtn.Name = "Deletefilebtn"
        Me.Deletefilebtn.Size = New System.Drawing.Size(95, 25)
        Me.Deletefilebtn.TabIndex = 6
        Me.Deletefilebtn.Text = "Delete year file"
        '
        'herdlbl
        '
        Me.herdlbl.Location = New System.Drawing.Point(350, 10)
        Me.herdlbl.Name = "herdlbl"
        Me.herdlbl.Size = New System.Drawing.Size(120, 20)
        Me.herdlbl.TabIndex = 7
        Me.herdlbl.Text = "Herd"
        '
        'herdsbtn
        '
        Me.herdsbtn.Visible = False
        Me.herdsbtn.Location = New System.Drawing.Point(350, 32)
        Me.herdsbtn.Name = "herdsbtn"
        Me.herdsbtn.Size = New System.Drawing.Size(80, 25)
        Me.herdsbtn.TabIndex = 8
        Me.herdsbtn.Text = "Herds"
        '
        'herdslst
        '
        Me.herdslst.Visible = False
        Me.herdslst.Location = New System.Drawing.Point(350, 60)
        Me.herdslst.Name = "herdslst"
        Me.herdslst.Size = New System.Drawing.Size(120, 69)
        Me.herdslst.TabIndex = 9
        '
        'Helpbtn
        '
        Me.Helpbtn.Location = New System.Drawing.Point(740, 8)
        Me.Helpbtn.Name = "Helpbtn"
        Me.Helpbtn.Size = New System.Drawing.Size(80, 25)
        Me.Helpbtn.TabIndex = 10
        Me.Helpbtn.Text = "Help"
        '
        'Helptxbx
        '
        Me.Helptxbx.Multiline = True
        Me.Helptxbx.ReadOnly = True
        Me.Helptxbx.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Helptxbx.Visible = False
        Me.Helptxbx.Location = New System.Drawing.Point(490, 36)
        Me.Helptxbx.Name = "Helptxbx"
        Me.Helptxbx.Size = New System.Drawing.Size(330, 230)
        Me.Helptxbx.TabIndex = 11
        Me.Helptxbx.Text = "Choose the breeding year and a pasture, then click cows in the herd list to send them to it; click a cow in a pasture to send her back. " & _
            "Pick the pasture's bull and its in and out dates, then Send to Pasture: the cows get the pasture, their calves the bull, and the year is saved. " & _
            "Culled is the first pasture; Excull records where culled cows went, why and when. Double click to close."
        '
        'totalcountlbl
        '
        Me.totalcountlbl.Location = New System.Drawing.Point(10, 100)
        Me.totalcountlbl.Name = "totalcountlbl"
        Me.totalcountlbl.Size = New System.Drawing.Size(150, 20)
        Me.totalcountlbl.TabIndex = 12
        Me.totalcountlbl.Text = "0"
        '
        'Cowlist
        '
        Me.Cowlist.Location = New System.Drawing.Point(10, 120)
        Me.Cowlist.Name = "Cowlist"
        Me.Cowlist.Size = New System.Drawing.Size(150, 368)
        Me.Cowlist.TabIndex = 13
        Me.PastureToolTip.SetToolTip(Me.Cowlist, "Click a cow to send her to the chosen pasture")
        '
        'herdcountlbl
        '
        Me.herdcountlbl.Location = New System.Drawing.Point(10, 492)
        Me.herdcountlbl.Name = "herdcountlbl"
        Me.herdcountlbl.Size = New System.Drawing.Size(150, 20)
        Me.herdcountlbl.TabIndex = 14
        Me.herdcountlbl.Text = "0"
        '
        'Delselct
        '
        Me.Delselct.ForeColor = System.Drawing.Color.Gold
        Me.Delselct.Location = New System.Drawing.Point(10, 515)
        Me.Delselct.Name = "Delselct"
        Me.Delselct.Size = New System.Drawing.Size(150, 25)
        Me.Delselct.TabIndex = 15
        Me.Delselct.Text = "Delete Selected"
        '
        'addnewcowsbtn
        '
        Me.addnewcowsbtn.Location = New System.Drawing.Point(10, 545)
        Me.addnewcowsbtn.Name = "addnewcowsbtn"
        Me.addnewcowsbtn.Size = New System.Drawing.Size(150, 25)
        Me.addnewcowsbtn.TabIndex = 16
        Me.addnewcowsbtn.Text = "Add New Cows"
        '
        'Clearbtn
        '
        Me.Clearbtn.Location = New System.Drawing.Point(10, 575)
        Me.Clearbtn.Name = "Clearbtn"
        Me.Clearbtn.Size = New System.Drawing.Size(150, 25)
        Me.Clearbtn.TabIndex = 17
        Me.Clearbtn.Text = "Clear && Reload"
        '
        'Pastureslbl
        '
        Me.Pastureslbl.Location = New System.Drawing.Point(170, 100)
        Me.Pastureslbl.Name = "Pastureslbl"
        Me.Pastureslbl.Size = New System.Drawing.Size(110, 20)
        Me.Pastureslbl.TabIndex = 18
        Me.Pastureslbl.Text = "Pastures"
        '
        'Pasturelist
        '
        Me.Pasturelist.Location = New System.Drawing.Point(170, 120)
        Me.Pasturelist.Name = "Pasturelist"
        Me.Pasturelist.Size = New System.Drawing.Size(110, 290)
        Me.Pasturelist.TabIndex = 19
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(170, 420)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(110, 25)
        Me.Button2.TabIndex = 20
        Me.Button2.Text = "All to Pasture"
        '
        'Button1
        '
        Me.Button1.Visible = False
        Me.Button1.Location = New System.Drawing.Point(170, 450)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(110, 25)
        Me.Button1.TabIndex = 21
        Me.Button1.Text = "Button1"
        '
        'Pasturenmlbl
        '
        Me.Pasturenmlbl.Location = New System.Drawing.Point(290, 100)
        Me.Pasturenmlbl.Name = "Pasturenmlbl"
        Me.Pasturenmlbl.Size = New System.Drawing.Size(140, 20)
        Me.Pasturenmlbl.TabIndex = 22
        Me.Pasturenmlbl.Text = "Pasture"
        '
        'Pastcountlbl
        '
        Me.Pastcountlbl.Location = New System.Drawing.Point(430, 100)
        Me.Pastcountlbl.Name = "Pastcountlbl"
        Me.Pastcountlbl.Size = New System.Drawing.Size(40, 20)
        Me.Pastcountlbl.TabIndex = 23
        Me.Pastcountlbl.Text = "0"
        '
        'Pasture1
        '
        Me.Pasture1.Location = New System.Drawing.Point(290, 120)
        Me.Pasture1.Name = "Pasture1"
        Me.Pasture1.Size = New System.Drawing.Size(180, 290)
        Me.Pasture1.TabIndex = 24
        '
        'Pasture2
        '
        Me.Pasture2.Visible = False
        Me.Pasture2.Location = New System.Drawing.Point(290, 120)
        Me.Pasture2.Name = "Pasture2"
        Me.Pasture2.Size = New System.Drawing.Size(180, 290)
        Me.Pasture2.TabIndex = 25
        '
        'Pasture3
        '
        Me.Pasture3.Visible = False
        Me.Pasture3.Location = New System.Drawing.Point(290, 120)
        Me.Pasture3.Name = "Pasture3"
        Me.Pasture3.Size = New System.Drawing.Size(180, 290)
        Me.Pasture3.TabIndex = 26
        '
        'Pasture4
        '
        Me.Pasture4.Visible = False
        Me.Pasture4.Location = New System.Drawing.Point(290, 120)
        Me.Pasture4.Name = "Pasture4"
        Me.Pasture4.Size = New System.Drawing.Size(180, 290)
        Me.Pasture4.TabIndex = 27
        '
        'Pasture5
        '
        Me.Pasture5.Visible = False
        Me.Pasture5.Location = New System.Drawing.Point(290, 120)
        Me.Pasture5.Name = "Pasture5"
        Me.Pasture5.Size = New System.Drawing.Size(180, 290)
        Me.Pasture5.TabIndex = 28
        '
        'Pasture6
        '
        Me.Pasture6.Visible = False
        Me.Pasture6.Location = New System.Drawing.Point(290, 120)
        Me.Pasture6.Name = "Pasture6"
        Me.Pasture6.Size = New System.Drawing.Size(180, 290)
        Me.Pasture6.TabIndex = 29
        '
        'Pasture7
        '
        Me.Pasture7.Visible = False
        Me.Pasture7.Location = New System.Drawing.Point(290, 120)
        Me.Pasture7.Name = "Pasture7"
        Me.Pasture7.Size = New System.Drawing.Size(180, 290)
        Me.Pasture7.TabIndex = 30
        '
        'Pasture8
        '
        Me.Pasture8.Visible = False
        Me.Pasture8.Location = New System.Drawing.Point(290, 120)
        Me.Pasture8.Name = "Pasture8"
        Me.Pasture8.Size = New System.Drawing.Size(180, 290)
        Me.Pasture8.TabIndex = 31
        '
        'Pasture9
        '
        Me.Pasture9.Visible = False
        Me.Pasture9.Location = New System.Drawing.Point(290, 120)
        Me.Pasture9.Name = "Pasture9"
        Me.Pasture9.Size = New System.Drawing.Size(180, 290)
        Me.Pasture9.TabIndex = 32
        '
        'Pasture10
        '
        Me.Pasture10.Visible = False
        Me.Pasture10.Location = New System.Drawing.Point(290, 120)
        Me.Pasture10.Name = "Pasture10"
        Me.Pasture10.Size = New System.Drawing.Size(180, 290)
        Me.Pasture10.TabIndex = 33
        '
        'Pasture11
        '
        Me.Pasture11.Visible = False
        Me.Pasture11.Location = New System.Drawing.Point(290, 120)
        Me.Pasture11.Name = "Pasture11"
        Me.Pasture11.Size = New System.Drawing.Size(180, 290)
        Me.Pasture11.TabIndex = 34
        '
        'Pasture12
        '
        Me.Pasture12.Visible = False
        Me.Pasture12.Location = New System.Drawing.Point(290, 120)
        Me.Pasture12.Name = "Pasture12"
        Me.Pasture12.Size = New System.Drawing.Size(180, 290)
        Me.Pasture12.TabIndex = 35
        '
        'Pasture13
        '
        Me.Pasture13.Visible = False
        Me.Pasture13.Location = New System.Drawing.Point(290, 120)
        Me.Pasture13.Name = "Pasture13"
        Me.Pasture13.Size = New System.Drawing.Size(180, 290)
        Me.Pasture13.TabIndex = 36
        '
        'Pasture14
        '
        Me.Pasture14.Visible = False
        Me.Pasture14.Location = New System.Drawing.Point(290, 120)
        Me.Pasture14.Name = "Pasture14"
        Me.Pasture14.Size = New System.Drawing.Size(180, 290)
        Me.Pasture14.TabIndex = 37
        '
        'Pasture15
        '
        Me.Pasture15.Visible = False
        Me.Pasture15.Location = New System.Drawing.Point(290, 120)
        Me.Pasture15.Name = "Pasture15"
        Me.Pasture15.Size = New System.Drawing.Size(180, 290)
        Me.Pasture15.TabIndex = 38
        '
        'Pasture16
        '
        Me.Pasture16.Visible = False
        Me.Pasture16.Location = New System.Drawing.Point(290, 120)
        Me.Pasture16.Name = "Pasture16"
        Me.Pasture16.Size = New System.Drawing.Size(180, 290)
        Me.Pasture16.TabIndex = 39
        '
        'Pasture17
        '
        Me.Pasture17.Visible = False
        Me.Pasture17.Location = New System.Drawing.Point(290, 120)
        Me.Pasture17.Name = "Pasture17"
        Me.Pasture17.Size = New System.Drawing.Size(180, 290)
        Me.Pasture17.TabIndex = 40
        '
        'Pasture18
        '
        Me.Pasture18.Visible = False
        Me.Pasture18.Location = New System.Drawing.Point(290, 120)
        Me.Pasture18.Name = "Pasture18"
        Me.Pasture18.Size = New System.Drawing.Size(180, 290)
        Me.Pasture18.TabIndex = 41
        '
        'Pasture19
        '
        Me.Pasture19.Visible = False
        Me.Pasture19.Location = New System.Drawing.Point(290, 120)
        Me.Pasture19.Name = "Pasture19"
        Me.Pasture19.Size = New System.Drawing.Size(180, 290)
        Me.Pasture19.TabIndex = 42
        '
        'Pasture20
        '
        Me.Pasture20.Visible = False
        Me.Pasture20.Location = New System.Drawing.Point(290, 120)
        Me.Pasture20.Name = "Pasture20"
        Me.Pasture20.Size = New System.Drawing.Size(180, 290)
        Me.Pasture20.TabIndex = 43
        '
        'Pasture21
        '
        Me.Pasture21.Visible = False
        Me.Pasture21.Location = New System.Drawing.Point(290, 120)
        Me.Pasture21.Name = "Pasture21"
        Me.Pasture21.Size = New System.Drawing.Size(180, 290)
        Me.Pasture21.TabIndex = 44
        '
        'culllable
        '
        Me.culllable.Location = New System.Drawing.Point(290, 415)
        Me.culllable.Name = "culllable"
        Me.culllable.Size = New System.Drawing.Size(180, 20)
        Me.culllable.TabIndex = 45
        Me.culllable.Text = "Culled"
        '
        'Totactcountlbl
        '
        Me.Totactcountlbl.Location = New System.Drawing.Point(290, 440)
        Me.Totactcountlbl.Name = "Totactcountlbl"
        Me.Totactcountlbl.Size = New System.Drawing.Size(180, 20)
        Me.Totactcountlbl.TabIndex = 46
        Me.Totactcountlbl.Text = "In Pastures 0"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(490, 100)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(150, 20)
        Me.Label3.TabIndex = 47
        Me.Label3.Text = "Bulls in and out"
        '
        'Bullsintxbx
        '
        Me.Bullsintxbx.Location = New System.Drawing.Point(490, 120)
        Me.Bullsintxbx.Name = "Bullsintxbx"
        Me.Bullsintxbx.Size = New System.Drawing.Size(130, 20)
        Me.Bullsintxbx.TabIndex = 48
        Me.Bullsintxbx.Text = "Bulls In Date"
        '
        'Bullsouttxbx
        '
        Me.Bullsouttxbx.Location = New System.Drawing.Point(490, 145)
        Me.Bullsouttxbx.Name = "Bullsouttxbx"
        Me.Bullsouttxbx.Size = New System.Drawing.Size(130, 20)
        Me.Bullsouttxbx.TabIndex = 49
        Me.Bullsouttxbx.Text = "Bulls Out Date"
        '
        'DatePicker
        '
        Me.DatePicker.Visible = False
        Me.DatePicker.Location = New System.Drawing.Point(490, 170)
        Me.DatePicker.Name = "DatePicker"
        Me.DatePicker.Size = New System.Drawing.Size(200, 20)
        Me.DatePicker.TabIndex = 50
        '
        'Bullcountlbl
        '
        Me.Bullcountlbl.Location = New System.Drawing.Point(700, 100)
        Me.Bullcountlbl.Name = "Bullcountlbl"
        Me.Bullcountlbl.Size = New System.Drawing.Size(120, 20)
        Me.Bullcountlbl.TabIndex = 51
        Me.Bullcountlbl.Text = "Bulls"
        '
        'Bulllist
        '
        Me.Bulllist.Location = New System.Drawing.Point(700, 120)
        Me.Bulllist.Name = "Bulllist"
        Me.Bulllist.Size = New System.Drawing.Size(120, 147)
        Me.Bulllist.TabIndex = 52
        '
        'Bullnametxbx
        '
        Me.Bullnametxbx.MaxLength = 10
        Me.Bullnametxbx.Location = New System.Drawing.Point(490, 200)
        Me.Bullnametxbx.Name = "Bullnametxbx"
        Me.Bullnametxbx.Size = New System.Drawing.Size(130, 20)
        Me.Bullnametxbx.TabIndex = 53
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.BTlble)
        Me.GroupBox1.Controls.Add(Me.Bullslstbx)
        Me.GroupBox1.Controls.Add(Me.PBlbl)
        Me.GroupBox1.Controls.Add(Me.bullinpastlstbx)
        Me.GroupBox1.Controls.Add(Me.Bullsbtn)
        Me.GroupBox1.Controls.Add(Me.relodbllsbtn)
        Me.GroupBox1.Location = New System.Drawing.Point(490, 275)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(330, 210)
        Me.GroupBox1.TabIndex = 54
        Me.GroupBox1.Text = "Bulls of the year"
        '
        'BTlble
        '
        Me.BTlble.Location = New System.Drawing.Point(10, 20)
        Me.BTlble.Name = "BTlble"
        Me.BTlble.Size = New System.Drawing.Size(100, 20)
        Me.BTlble.TabIndex = 0
        Me.BTlble.Text = "Bulls"
        '
        'Bullslstbx
        '
        Me.Bullslstbx.Location = New System.Drawing.Point(10, 40)
        Me.Bullslstbx.Name = "Bullslstbx"
        Me.Bullslstbx.Size = New System.Drawing.Size(100, 160)
        Me.Bullslstbx.TabIndex = 1
        '
        'PBlbl
        '
        Me.PBlbl.Location = New System.Drawing.Point(120, 20)
        Me.PBlbl.Name = "PBlbl"
        Me.PBlbl.Size = New System.Drawing.Size(100, 20)
        Me.PBlbl.TabIndex = 2
        Me.PBlbl.Text = "Bulls in Pasture"
        '
        'bullinpastlstbx
        '
        Me.bullinpastlstbx.Location = New System.Drawing.Point(120, 40)
        Me.bullinpastlstbx.Name = "bullinpastlstbx"
        Me.bullinpastlstbx.Size = New System.Drawing.Size(100, 160)
        Me.bullinpastlstbx.TabIndex = 3
        '
        'Bullsbtn
        '
        Me.Bullsbtn.Location = New System.Drawing.Point(230, 40)
        Me.Bullsbtn.Name = "Bullsbtn"
        Me.Bullsbtn.Size = New System.Drawing.Size(90, 25)
        Me.Bullsbtn.TabIndex = 4
        Me.Bullsbtn.Text = "Bulls"
        '
        'relodbllsbtn
        '
        Me.relodbllsbtn.Visible = False
        Me.relodbllsbtn.Location = New System.Drawing.Point(230, 70)
        Me.relodbllsbtn.Name = "relodbllsbtn"
        Me.relodbllsbtn.Size = New System.Drawing.Size(90, 25)
        Me.relodbllsbtn.TabIndex = 5
        Me.relodbllsbtn.Text = "Reload Bulls"
        '
        'Sendtopastbtn
        '
        Me.Sendtopastbtn.Location = New System.Drawing.Point(490, 495)
        Me.Sendtopastbtn.Name = "Sendtopastbtn"
        Me.Sendtopastbtn.Size = New System.Drawing.Size(160, 30)
        Me.Sendtopastbtn.TabIndex = 55
        Me.Sendtopastbtn.Text = "Send to Pasture"
        '
        'SaveListsbtn
        '
        Me.SaveListsbtn.Location = New System.Drawing.Point(660, 495)
        Me.SaveListsbtn.Name = "SaveListsbtn"
        Me.SaveListsbtn.Size = New System.Drawing.Size(160, 30)
        Me.SaveListsbtn.TabIndex = 56
        Me.SaveListsbtn.Text = "Save Lists to file"
        '
        'ExCullbtn
        '
        Me.ExCullbtn.Location = New System.Drawing.Point(490, 535)
        Me.ExCullbtn.Name = "ExCullbtn"
        Me.ExCullbtn.Size = New System.Drawing.Size(160, 30)
        Me.ExCullbtn.TabIndex = 57
        Me.ExCullbtn.Text = "Excull"
        '
        'ProgressBar
        '
        Me.ProgressBar.Location = New System.Drawing.Point(490, 575)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Size = New System.Drawing.Size(330, 15)
        Me.ProgressBar.TabIndex = 58
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Excwclosebtn)
        Me.Panel1.Controls.Add(Me.ExcullLtBx)
        Me.Panel1.Controls.Add(Me.Exculllbl1)
        Me.Panel1.Controls.Add(Me.Exculltxbx1)
        Me.Panel1.Controls.Add(Me.Exculllbl2)
        Me.Panel1.Controls.Add(Me.Exculltxbx2)
        Me.Panel1.Controls.Add(Me.Exculllbl3)
        Me.Panel1.Controls.Add(Me.Exculltxbx3)
        Me.Panel1.Controls.Add(Me.ExcullDatePicker)
        Me.Panel1.Controls.Add(Me.Exrecordbtn)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Excullrecdtxbx)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Visible = False
        Me.Panel1.Location = New System.Drawing.Point(490, 100)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(330, 480)
        Me.Panel1.TabIndex = 59
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(10, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(200, 20)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Excull: cows to cull"
        '
        'Excwclosebtn
        '
        Me.Excwclosebtn.Location = New System.Drawing.Point(300, 5)
        Me.Excwclosebtn.Name = "Excwclosebtn"
        Me.Excwclosebtn.Size = New System.Drawing.Size(20, 20)
        Me.Excwclosebtn.TabIndex = 1
        Me.Excwclosebtn.Text = "X"
        '
        'ExcullLtBx
        '
        Me.ExcullLtBx.Location = New System.Drawing.Point(10, 35)
        Me.ExcullLtBx.Name = "ExcullLtBx"
        Me.ExcullLtBx.Size = New System.Drawing.Size(120, 160)
        Me.ExcullLtBx.TabIndex = 2
        '
        'Exculllbl1
        '
        Me.Exculllbl1.Location = New System.Drawing.Point(140, 35)
        Me.Exculllbl1.Name = "Exculllbl1"
        Me.Exculllbl1.Size = New System.Drawing.Size(150, 18)
        Me.Exculllbl1.TabIndex = 3
        Me.Exculllbl1.Text = "Sent to"
        '
        'Exculltxbx1
        '
        Me.Exculltxbx1.MaxLength = 16
        Me.Exculltxbx1.Location = New System.Drawing.Point(140, 55)
        Me.Exculltxbx1.Name = "Exculltxbx1"
        Me.Exculltxbx1.Size = New System.Drawing.Size(150, 20)
        Me.Exculltxbx1.TabIndex = 4
        '
        'Exculllbl2
        '
        Me.Exculllbl2.Location = New System.Drawing.Point(140, 80)
        Me.Exculllbl2.Name = "Exculllbl2"
        Me.Exculllbl2.Size = New System.Drawing.Size(150, 18)
        Me.Exculllbl2.TabIndex = 5
        Me.Exculllbl2.Text = "For"
        '
        'Exculltxbx2
        '
        Me.Exculltxbx2.MaxLength = 16
        Me.Exculltxbx2.Location = New System.Drawing.Point(140, 100)
        Me.Exculltxbx2.Name = "Exculltxbx2"
        Me.Exculltxbx2.Size = New System.Drawing.Size(150, 20)
        Me.Exculltxbx2.TabIndex = 6
        '
        'Exculllbl3
        '
        Me.Exculllbl3.Location = New System.Drawing.Point(140, 125)
        Me.Exculllbl3.Name = "Exculllbl3"
        Me.Exculllbl3.Size = New System.Drawing.Size(150, 18)
        Me.Exculllbl3.TabIndex = 7
        Me.Exculllbl3.Text = "Date"
        '
        'Exculltxbx3
        '
        Me.Exculltxbx3.MaxLength = 16
        Me.Exculltxbx3.Location = New System.Drawing.Point(140, 145)
        Me.Exculltxbx3.Name = "Exculltxbx3"
        Me.Exculltxbx3.Size = New System.Drawing.Size(150, 20)
        Me.Exculltxbx3.TabIndex = 8
        '
        'ExcullDatePicker
        '
        Me.ExcullDatePicker.Visible = False
        Me.ExcullDatePicker.Location = New System.Drawing.Point(140, 170)
        Me.ExcullDatePicker.Name = "ExcullDatePicker"
        Me.ExcullDatePicker.Size = New System.Drawing.Size(150, 20)
        Me.ExcullDatePicker.TabIndex = 9
        '
        'Exrecordbtn
        '
        Me.Exrecordbtn.Location = New System.Drawing.Point(10, 200)
        Me.Exrecordbtn.Name = "Exrecordbtn"
        Me.Exrecordbtn.Size = New System.Drawing.Size(120, 25)
        Me.Exrecordbtn.TabIndex = 10
        Me.Exrecordbtn.Text = "Record"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(10, 235)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(200, 20)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Cow record"
        '
        'Excullrecdtxbx
        '
        Me.Excullrecdtxbx.Multiline = True
        Me.Excullrecdtxbx.ReadOnly = True
        Me.Excullrecdtxbx.Location = New System.Drawing.Point(10, 255)
        Me.Excullrecdtxbx.Name = "Excullrecdtxbx"
        Me.Excullrecdtxbx.Size = New System.Drawing.Size(305, 210)
        Me.Excullrecdtxbx.TabIndex = 12
        '
        'SendtoPasture
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(830, 620)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ProgressBar)
        Me.Controls.Add(Me.ExCullbtn)
        Me.Controls.Add(Me.SaveListsbtn)
        Me.Controls.Add(Me.Sendtopastbtn)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Bullnametxbx)
        Me.Controls.Add(Me.Bulllist)
        Me.Controls.Add(Me.Bullcountlbl)
        Me.Controls.Add(Me.DatePicker)
        Me.Controls.Add(Me.Bullsouttxbx)
        Me.Controls.Add(Me.Bullsintxbx)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Totactcountlbl)
        Me.Controls.Add(Me.culllable)
        Me.Controls.Add(Me.Pasture21)
        Me.Controls.Add(Me.Pasture20)
        Me.Controls.Add(Me.Pasture19)
        Me.Controls.Add(Me.Pasture18)
        Me.Controls.Add(Me.Pasture17)
        Me.Controls.Add(Me.Pasture16)
        Me.Controls.Add(Me.Pasture15)
        Me.Controls.Add(Me.Pasture14)
        Me.Controls.Add(Me.Pasture13)
        Me.Controls.Add(Me.Pasture12)
        Me.Controls.Add(Me.Pasture11)
        Me.Controls.Add(Me.Pasture10)
        Me.Controls.Add(Me.Pasture9)
        Me.Controls.Add(Me.Pasture8)
        Me.Controls.Add(Me.Pasture7)
        Me.Controls.Add(Me.Pasture6)
        Me.Controls.Add(Me.Pasture5)
        Me.Controls.Add(Me.Pasture4)
        Me.Controls.Add(Me.Pasture3)
        Me.Controls.Add(Me.Pasture2)
        Me.Controls.Add(Me.Pasture1)
        Me.Controls.Add(Me.Pastcountlbl)
        Me.Controls.Add(Me.Pasturenmlbl)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Pasturelist)
        Me.Controls.Add(Me.Pastureslbl)
        Me.Controls.Add(Me.Clearbtn)
        Me.Controls.Add(Me.addnewcowsbtn)
        Me.Controls.Add(Me.Delselct)
        Me.Controls.Add(Me.herdcountlbl)
        Me.Controls.Add(Me.Cowlist)
        Me.Controls.Add(Me.totalcountlbl)
        Me.Controls.Add(Me.Helptxbx)
        Me.Controls.Add(Me.Helpbtn)
        Me.Controls.Add(Me.herdslst)
        Me.Controls.Add(Me.herdsbtn)
        Me.Controls.Add(Me.herdlbl)
        Me.Controls.Add(Me.Deletefilebtn)
        Me.Controls.Add(Me.Fileyrlstbx)
        Me.Controls.Add(Me.Fileslbl)
        Me.Controls.Add(Me.currentyrtxbx)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Yeartxbx)
        Me.Controls.Add(Me.Label1)
        Me.Name = "SendtoPasture"
        Me.Text = "Send to Pasture"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
