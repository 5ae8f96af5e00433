Partial Class Graphs

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ByCowsCalvedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ByPasturesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AvDGByPasturesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HerdsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintPreveiwToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.yrbrnlbl = New System.Windows.Forms.Label()
        Me.minuslbl1 = New System.Windows.Forms.Label()
        Me.Year1txbx = New System.Windows.Forms.TextBox()
        Me.addyrlbl1 = New System.Windows.Forms.Label()
        Me.breddatelbl = New System.Windows.Forms.Label()
        Me.expstxbx1 = New System.Windows.Forms.TextBox()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.Graph1btn = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.YBlbl2 = New System.Windows.Forms.Label()
        Me.minuslbl2 = New System.Windows.Forms.Label()
        Me.year2txbx = New System.Windows.Forms.TextBox()
        Me.addyrlbl2 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.expstxbx2 = New System.Windows.Forms.TextBox()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.Graph2btn = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.herdlbl = New System.Windows.Forms.Label()
        Me.herdslst = New System.Windows.Forms.ListBox()
        Me.helplbl = New System.Windows.Forms.Label()
        Me.PasturePnl2 = New System.Windows.Forms.Panel()
        Me.pstyrlbl = New System.Windows.Forms.Label()
        Me.pstyeartxbx1 = New System.Windows.Forms.TextBox()
        Me.Fileyrlstbx = New System.Windows.Forms.ListBox()
        Me.pstexpsdlbl = New System.Windows.Forms.Label()
        Me.pstexpsdtxbx1 = New System.Windows.Forms.TextBox()
        Me.DateTimePicker3 = New System.Windows.Forms.DateTimePicker()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.pstbrt1 = New System.Windows.Forms.RadioButton()
        Me.pstcnt1 = New System.Windows.Forms.RadioButton()
        Me.pstgrphbtn1 = New System.Windows.Forms.Button()
        Me.Pstgrpnl1 = New System.Windows.Forms.Panel()
        Me.pasturepict1 = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.pstyeartxb2 = New System.Windows.Forms.TextBox()
        Me.Fileyrlstbx2 = New System.Windows.Forms.ListBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.pstexpstxbx2 = New System.Windows.Forms.TextBox()
        Me.DateTimePicker4 = New System.Windows.Forms.DateTimePicker()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.pstbrt2 = New System.Windows.Forms.RadioButton()
        Me.pstcnt2 = New System.Windows.Forms.RadioButton()
        Me.pstgrphbtn2 = New System.Windows.Forms.Button()
        Me.Pstgrpnl2 = New System.Windows.Forms.Panel()
        Me.pasturepict2 = New System.Windows.Forms.PictureBox()
        Me.pstherdlbl = New System.Windows.Forms.Label()
        Me.PastureHelplbl = New System.Windows.Forms.Label()
        Me.Weightspanel = New System.Windows.Forms.Panel()
        Me.Yrlbl1 = New System.Windows.Forms.Label()
        Me.Wtyrminus1 = New System.Windows.Forms.Label()
        Me.Weightyrtxbx1 = New System.Windows.Forms.TextBox()
        Me.Wtyrplus1 = New System.Windows.Forms.Label()
        Me.WtsCalcbtn1 = New System.Windows.Forms.Button()
        Me.wtspnl1 = New System.Windows.Forms.Panel()
        Me.Wtspictbx1 = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Wtyrminus2 = New System.Windows.Forms.Label()
        Me.Weightyrtxbx2 = New System.Windows.Forms.TextBox()
        Me.Wtyrplus2 = New System.Windows.Forms.Label()
        Me.WtsCalcbtn2 = New System.Windows.Forms.Button()
        Me.wtspnl2 = New System.Windows.Forms.Panel()
        Me.Wtspictbx2 = New System.Windows.Forms.PictureBox()
        Me.Wtshelplbl = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PasturePnl2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Pstgrpnl1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Pstgrpnl2.SuspendLayout()
        Me.Weightspanel.SuspendLayout()
        Me.wtspnl1.SuspendLayout()
        Me.wtspnl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ByCowsCalvedToolStripMenuItem, Me.ByPasturesToolStripMenuItem, Me.AvDGByPasturesToolStripMenuItem, Me.HerdsToolStripMenuItem, Me.PrintToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1240, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ByCowsCalvedToolStripMenuItem
        '
        Me.ByCowsCalvedToolStripMenuItem.Name = "ByCowsCalvedToolStripMenuItem"
        Me.ByCowsCalvedToolStripMenuItem.Size = New System.Drawing.Size(124, 20)
        Me.ByCowsCalvedToolStripMenuItem.Text = "By Cows Calved"
        '
        'ByPasturesToolStripMenuItem
        '
        Me.ByPasturesToolStripMenuItem.Name = "ByPasturesToolStripMenuItem"
        Me.ByPasturesToolStripMenuItem.Size = New System.Drawing.Size(100, 20)
        Me.ByPasturesToolStripMenuItem.Text = "By Pastures"
        '
        'AvDGByPasturesToolStripMenuItem
        '
        Me.AvDGByPasturesToolStripMenuItem.Name = "AvDGByPasturesToolStripMenuItem"
        Me.AvDGByPasturesToolStripMenuItem.Size = New System.Drawing.Size(140, 20)
        Me.AvDGByPasturesToolStripMenuItem.Text = "AvDG by Pastures"
        Me.AvDGByPasturesToolStripMenuItem.Visible = False
        '
        'HerdsToolStripMenuItem
        '
        Me.HerdsToolStripMenuItem.Name = "HerdsToolStripMenuItem"
        Me.HerdsToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.HerdsToolStripMenuItem.Text = "Herds"
        Me.HerdsToolStripMenuItem.Visible = False
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrintPreveiwToolStripMenuItem})
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.PrintToolStripMenuItem.Text = "Print"
        '
        'PrintPreveiwToolStripMenuItem
        '
        Me.PrintPreveiwToolStripMenuItem.Name = "PrintPreveiwToolStripMenuItem"
        Me.PrintPreveiwToolStripMenuItem.Size = New System.Drawing.Size(116, 20)
        Me.PrintPreveiwToolStripMenuItem.Text = "Print Preview"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'yrbrnlbl
        '
        Me.yrbrnlbl.Location = New System.Drawing.Point(10, 33)
        Me.yrbrnlbl.Name = "yrbrnlbl"
        Me.yrbrnlbl.Size = New System.Drawing.Size(70, 20)
        Me.yrbrnlbl.TabIndex = 1
        Me.yrbrnlbl.Text = "Year born"
        '
        'minuslbl1
        '
        Me.minuslbl1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.minuslbl1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.minuslbl1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.minuslbl1.Location = New System.Drawing.Point(82, 30)
        Me.minuslbl1.Name = "minuslbl1"
        Me.minuslbl1.Size = New System.Drawing.Size(18, 22)
        Me.minuslbl1.TabIndex = 2
        Me.minuslbl1.Text = "-"
        '
        'Year1txbx
        '
        Me.Year1txbx.MaxLength = 4
        Me.Year1txbx.Location = New System.Drawing.Point(102, 30)
        Me.Year1txbx.Name = "Year1txbx"
        Me.Year1txbx.Size = New System.Drawing.Size(50, 20)
        Me.Year1txbx.TabIndex = 3
        '
        'addyrlbl1
        '
        Me.addyrlbl1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.addyrlbl1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.addyrlbl1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.addyrlbl1.Location = New System.Drawing.Point(154, 30)
        Me.addyrlbl1.Name = "addyrlbl1"
        Me.addyrlbl1.Size = New System.Drawing.Size(18, 22)
        Me.addyrlbl1.TabIndex = 4
        Me.addyrlbl1.Text = "+"
        '
        'breddatelbl
        '
        Me.breddatelbl.Location = New System.Drawing.Point(185, 33)
        Me.breddatelbl.Name = "breddatelbl"
        Me.breddatelbl.Size = New System.Drawing.Size(85, 20)
        Me.breddatelbl.TabIndex = 5
        Me.breddatelbl.Text = "Bulls in date"
        '
        'expstxbx1
        '
        Me.expstxbx1.Location = New System.Drawing.Point(272, 30)
        Me.expstxbx1.Name = "expstxbx1"
        Me.expstxbx1.Size = New System.Drawing.Size(110, 20)
        Me.expstxbx1.TabIndex = 6
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateTimePicker1.Visible = False
        Me.DateTimePicker1.Location = New System.Drawing.Point(385, 30)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(150, 20)
        Me.DateTimePicker1.TabIndex = 7
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.RadioButton1)
        Me.Panel1.Controls.Add(Me.RadioButton2)
        Me.Panel1.Location = New System.Drawing.Point(545, 27)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(320, 28)
        Me.Panel1.TabIndex = 8
        '
        'RadioButton1
        '
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(3, 4)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(140, 20)
        Me.RadioButton1.TabIndex = 9
        Me.RadioButton1.Text = "British (281 days)"
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(145, 4)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(170, 20)
        Me.RadioButton2.TabIndex = 10
        Me.RadioButton2.Text = "Continental (289 days)"
        '
        'Graph1btn
        '
        Me.Graph1btn.Location = New System.Drawing.Point(890, 28)
        Me.Graph1btn.Name = "Graph1btn"
        Me.Graph1btn.Size = New System.Drawing.Size(110, 25)
        Me.Graph1btn.TabIndex = 11
        Me.Graph1btn.Text = "Graph Year 1"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(10, 60)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1215, 250)
        Me.PictureBox1.TabStop = False
        '
        'TextBox1
        '
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1.Location = New System.Drawing.Point(110, 313)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(70, 20)
        Me.TextBox1.TabIndex = 12
        '
        'TextBox2
        '
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox2.Location = New System.Drawing.Point(299, 313)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(70, 20)
        Me.TextBox2.TabIndex = 13
        '
        'TextBox3
        '
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox3.Location = New System.Drawing.Point(488, 313)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(70, 20)
        Me.TextBox3.TabIndex = 14
        '
        'TextBox4
        '
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox4.Location = New System.Drawing.Point(677, 313)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(70, 20)
        Me.TextBox4.TabIndex = 15
        '
        'TextBox5
        '
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox5.Location = New System.Drawing.Point(866, 313)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(70, 20)
        Me.TextBox5.TabIndex = 16
        '
        'TextBox6
        '
        Me.TextBox6.ReadOnly = True
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox6.Location = New System.Drawing.Point(1055, 313)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(70, 20)
        Me.TextBox6.TabIndex = 17
        '
        'YBlbl2
        '
        Me.YBlbl2.Location = New System.Drawing.Point(10, 348)
        Me.YBlbl2.Name = "YBlbl2"
        Me.YBlbl2.Size = New System.Drawing.Size(70, 20)
        Me.YBlbl2.TabIndex = 18
        Me.YBlbl2.Text = "Year born"
        '
        'minuslbl2
        '
        Me.minuslbl2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.minuslbl2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.minuslbl2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.minuslbl2.Location = New System.Drawing.Point(82, 345)
        Me.minuslbl2.Name = "minuslbl2"
        Me.minuslbl2.Size = New System.Drawing.Size(18, 22)
        Me.minuslbl2.TabIndex = 19
        Me.minuslbl2.Text = "-"
        '
        'year2txbx
        '
        Me.year2txbx.MaxLength = 4
        Me.year2txbx.Location = New System.Drawing.Point(102, 345)
        Me.year2txbx.Name = "year2txbx"
        Me.year2txbx.Size = New System.Drawing.Size(50, 20)
        Me.year2txbx.TabIndex = 20
        '
        'addyrlbl2
        '
        Me.addyrlbl2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.addyrlbl2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.addyrlbl2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.addyrlbl2.Location = New System.Drawing.Point(154, 345)
        Me.addyrlbl2.Name = "addyrlbl2"
        Me.addyrlbl2.Size = New System.Drawing.Size(18, 22)
        Me.addyrlbl2.TabIndex = 21
        Me.addyrlbl2.Text = "+"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(185, 348)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 20)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "Bulls in date"
        '
        'expstxbx2
        '
        Me.expstxbx2.Location = New System.Drawing.Point(272, 345)
        Me.expstxbx2.Name = "expstxbx2"
        Me.expstxbx2.Size = New System.Drawing.Size(110, 20)
        Me.expstxbx2.TabIndex = 23
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateTimePicker2.Visible = False
        Me.DateTimePicker2.Location = New System.Drawing.Point(385, 345)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(150, 20)
        Me.DateTimePicker2.TabIndex = 24
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.RadioButton3)
        Me.Panel2.Controls.Add(Me.RadioButton4)
        Me.Panel2.Location = New System.Drawing.Point(545, 342)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(320, 28)
        Me.Panel2.TabIndex = 25
        '
        'RadioButton3
        '
        Me.RadioButton3.Checked = True
        Me.RadioButton3.Location = New System.Drawing.Point(3, 4)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(140, 20)
        Me.RadioButton3.TabIndex = 26
        Me.RadioButton3.Text = "British (281 days)"
        '
        'RadioButton4
        '
        Me.RadioButton4.Location = New System.Drawing.Point(145, 4)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(170, 20)
        Me.RadioButton4.TabIndex = 27
        Me.RadioButton4.Text = "Continental (289 days)"
        '
        'Graph2btn
        '
        Me.Graph2btn.Location = New System.Drawing.Point(890, 343)
        Me.Graph2btn.Name = "Graph2btn"
        Me.Graph2btn.Size = New System.Drawing.Size(110, 25)
        Me.Graph2btn.TabIndex = 28
        Me.Graph2btn.Text = "Graph Year 2"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Location = New System.Drawing.Point(10, 375)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(1215, 250)
        Me.PictureBox2.TabStop = False
        '
        'TextBox7
        '
        Me.TextBox7.ReadOnly = True
        Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox7.Location = New System.Drawing.Point(110, 628)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(70, 20)
        Me.TextBox7.TabIndex = 29
        '
        'TextBox8
        '
        Me.TextBox8.ReadOnly = True
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox8.Location = New System.Drawing.Point(299, 628)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(70, 20)
        Me.TextBox8.TabIndex = 30
        '
        'TextBox9
        '
        Me.TextBox9.ReadOnly = True
        Me.TextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox9.Location = New System.Drawing.Point(488, 628)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(70, 20)
        Me.TextBox9.TabIndex = 31
        '
        'TextBox10
        '
        Me.TextBox10.ReadOnly = True
        Me.TextBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox10.Location = New System.Drawing.Point(677, 628)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(70, 20)
        Me.TextBox10.TabIndex = 32
        '
        'TextBox11
        '
        Me.TextBox11.ReadOnly = True
        Me.TextBox11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox11.Location = New System.Drawing.Point(866, 628)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(70, 20)
        Me.TextBox11.TabIndex = 33
        '
        'TextBox12
        '
        Me.TextBox12.ReadOnly = True
        Me.TextBox12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox12.Location = New System.Drawing.Point(1055, 628)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(70, 20)
        Me.TextBox12.TabIndex = 34
        '
        'herdlbl
        '
        Me.herdlbl.Location = New System.Drawing.Point(1010, 33)
        Me.herdlbl.Name = "herdlbl"
        Me.herdlbl.Size = New System.Drawing.Size(215, 20)
        Me.herdlbl.TabIndex = 35
        Me.herdlbl.Text = "Herd"
        '
        'herdslst
        '
        Me.herdslst.Visible = False
        Me.herdslst.Location = New System.Drawing.Point(1010, 30)
        Me.herdslst.Name = "herdslst"
        Me.herdslst.Size = New System.Drawing.Size(215, 80)
        Me.herdslst.TabIndex = 36
        '
        'helplbl
        '
        Me.helplbl.BackColor = System.Drawing.Color.LightYellow
        Me.helplbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.helplbl.Visible = False
        Me.helplbl.Location = New System.Drawing.Point(300, 150)
        Me.helplbl.Name = "helplbl"
        Me.helplbl.Size = New System.Drawing.Size(620, 90)
        Me.helplbl.TabIndex = 37
        Me.helplbl.Text = "Pick the year the calves were born and the day the bulls went in, British or Continental gestation, then click Graph. Each bar is the number of calves born that day, counted from the first due date (bulls in plus gestation); the boxes below give each 21-day cycle's calves as a percent of the herd's active cows. Two years can be graphed and printed together. By Pastures graphs the calves of the cows of each pasture of a year sent to pasture. Click to close."
        '
        'PasturePnl2
        '
        Me.PasturePnl2.Controls.Add(Me.pstyrlbl)
        Me.PasturePnl2.Controls.Add(Me.pstyeartxbx1)
        Me.PasturePnl2.Controls.Add(Me.Fileyrlstbx)
        Me.PasturePnl2.Controls.Add(Me.pstexpsdlbl)
        Me.PasturePnl2.Controls.Add(Me.pstexpsdtxbx1)
        Me.PasturePnl2.Controls.Add(Me.DateTimePicker3)
        Me.PasturePnl2.Controls.Add(Me.Panel3)
        Me.PasturePnl2.Controls.Add(Me.pstgrphbtn1)
        Me.PasturePnl2.Controls.Add(Me.Pstgrpnl1)
        Me.PasturePnl2.Controls.Add(Me.Label3)
        Me.PasturePnl2.Controls.Add(Me.pstyeartxb2)
        Me.PasturePnl2.Controls.Add(Me.Fileyrlstbx2)
        Me.PasturePnl2.Controls.Add(Me.Label4)
        Me.PasturePnl2.Controls.Add(Me.pstexpstxbx2)
        Me.PasturePnl2.Controls.Add(Me.DateTimePicker4)
        Me.PasturePnl2.Controls.Add(Me.Panel4)
        Me.PasturePnl2.Controls.Add(Me.pstgrphbtn2)
        Me.PasturePnl2.Controls.Add(Me.Pstgrpnl2)
        Me.PasturePnl2.Controls.Add(Me.pstherdlbl)
        Me.PasturePnl2.Controls.Add(Me.PastureHelplbl)
        Me.PasturePnl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PasturePnl2.Visible = False
        Me.PasturePnl2.Location = New System.Drawing.Point(0, 28)
        Me.PasturePnl2.Name = "PasturePnl2"
        Me.PasturePnl2.Size = New System.Drawing.Size(1240, 640)
        Me.PasturePnl2.TabIndex = 38
        '
        'pstyrlbl
        '
        Me.pstyrlbl.Location = New System.Drawing.Point(10, 8)
        Me.pstyrlbl.Name = "pstyrlbl"
        Me.pstyrlbl.Size = New System.Drawing.Size(70, 20)
        Me.pstyrlbl.TabIndex = 39
        Me.pstyrlbl.Text = "Year bred"
        '
        'pstyeartxbx1
        '
        Me.pstyeartxbx1.MaxLength = 4
        Me.pstyeartxbx1.Location = New System.Drawing.Point(82, 5)
        Me.pstyeartxbx1.Name = "pstyeartxbx1"
        Me.pstyeartxbx1.Size = New System.Drawing.Size(50, 20)
        Me.pstyeartxbx1.TabIndex = 40
        '
        'Fileyrlstbx
        '
        Me.Fileyrlstbx.Visible = False
        Me.Fileyrlstbx.Location = New System.Drawing.Point(82, 27)
        Me.Fileyrlstbx.Name = "Fileyrlstbx"
        Me.Fileyrlstbx.Size = New System.Drawing.Size(60, 100)
        Me.Fileyrlstbx.TabIndex = 41
        '
        'pstexpsdlbl
        '
        Me.pstexpsdlbl.Location = New System.Drawing.Point(145, 8)
        Me.pstexpsdlbl.Name = "pstexpsdlbl"
        Me.pstexpsdlbl.Size = New System.Drawing.Size(85, 20)
        Me.pstexpsdlbl.TabIndex = 42
        Me.pstexpsdlbl.Text = "Day exposed"
        '
        'pstexpsdtxbx1
        '
        Me.pstexpsdtxbx1.Location = New System.Drawing.Point(232, 5)
        Me.pstexpsdtxbx1.Name = "pstexpsdtxbx1"
        Me.pstexpsdtxbx1.Size = New System.Drawing.Size(110, 20)
        Me.pstexpsdtxbx1.TabIndex = 43
        '
        'DateTimePicker3
        '
        Me.DateTimePicker3.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateTimePicker3.Visible = False
        Me.DateTimePicker3.Location = New System.Drawing.Point(345, 5)
        Me.DateTimePicker3.Name = "DateTimePicker3"
        Me.DateTimePicker3.Size = New System.Drawing.Size(150, 20)
        Me.DateTimePicker3.TabIndex = 44
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.pstbrt1)
        Me.Panel3.Controls.Add(Me.pstcnt1)
        Me.Panel3.Location = New System.Drawing.Point(505, 2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(320, 28)
        Me.Panel3.TabIndex = 45
        '
        'pstbrt1
        '
        Me.pstbrt1.Checked = True
        Me.pstbrt1.Location = New System.Drawing.Point(3, 4)
        Me.pstbrt1.Name = "pstbrt1"
        Me.pstbrt1.Size = New System.Drawing.Size(140, 20)
        Me.pstbrt1.TabIndex = 46
        Me.pstbrt1.Text = "British (281 days)"
        '
        'pstcnt1
        '
        Me.pstcnt1.Location = New System.Drawing.Point(145, 4)
        Me.pstcnt1.Name = "pstcnt1"
        Me.pstcnt1.Size = New System.Drawing.Size(170, 20)
        Me.pstcnt1.TabIndex = 47
        Me.pstcnt1.Text = "Continental (289 days)"
        '
        'pstgrphbtn1
        '
        Me.pstgrphbtn1.Location = New System.Drawing.Point(840, 3)
        Me.pstgrphbtn1.Name = "pstgrphbtn1"
        Me.pstgrphbtn1.Size = New System.Drawing.Size(130, 25)
        Me.pstgrphbtn1.TabIndex = 48
        Me.pstgrphbtn1.Text = "Graph Pastures 1"
        '
        'Pstgrpnl1
        '
        Me.Pstgrpnl1.Controls.Add(Me.pasturepict1)
        Me.Pstgrpnl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pstgrpnl1.Location = New System.Drawing.Point(0, 35)
        Me.Pstgrpnl1.Name = "Pstgrpnl1"
        Me.Pstgrpnl1.Size = New System.Drawing.Size(1240, 230)
        Me.Pstgrpnl1.TabIndex = 49
        '
        'pasturepict1
        '
        Me.pasturepict1.BackColor = System.Drawing.Color.White
        Me.pasturepict1.Location = New System.Drawing.Point(8, 25)
        Me.pasturepict1.Name = "pasturepict1"
        Me.pasturepict1.Size = New System.Drawing.Size(1215, 160)
        Me.pasturepict1.TabStop = False
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(10, 278)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 20)
        Me.Label3.TabIndex = 50
        Me.Label3.Text = "Year bred"
        '
        'pstyeartxb2
        '
        Me.pstyeartxb2.MaxLength = 4
        Me.pstyeartxb2.Location = New System.Drawing.Point(82, 275)
        Me.pstyeartxb2.Name = "pstyeartxb2"
        Me.pstyeartxb2.Size = New System.Drawing.Size(50, 20)
        Me.pstyeartxb2.TabIndex = 51
        '
        'Fileyrlstbx2
        '
        Me.Fileyrlstbx2.Visible = False
        Me.Fileyrlstbx2.Location = New System.Drawing.Point(82, 297)
        Me.Fileyrlstbx2.Name = "Fileyrlstbx2"
        Me.Fileyrlstbx2.Size = New System.Drawing.Size(60, 100)
        Me.Fileyrlstbx2.TabIndex = 52
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(145, 278)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(85, 20)
        Me.Label4.TabIndex = 53
        Me.Label4.Text = "Day exposed"
        '
        'pstexpstxbx2
        '
        Me.pstexpstxbx2.Location = New System.Drawing.Point(232, 275)
        Me.pstexpstxbx2.Name = "pstexpstxbx2"
        Me.pstexpstxbx2.Size = New System.Drawing.Size(110, 20)
        Me.pstexpstxbx2.TabIndex = 54
        '
        'DateTimePicker4
        '
        Me.DateTimePicker4.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateTimePicker4.Visible = False
        Me.DateTimePicker4.Location = New System.Drawing.Point(345, 275)
        Me.DateTimePicker4.Name = "DateTimePicker4"
        Me.DateTimePicker4.Size = New System.Drawing.Size(150, 20)
        Me.DateTimePicker4.TabIndex = 55
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.pstbrt2)
        Me.Panel4.Controls.Add(Me.pstcnt2)
        Me.Panel4.Location = New System.Drawing.Point(505, 272)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(320, 28)
        Me.Panel4.TabIndex = 56
        '
        'pstbrt2
        '
        Me.pstbrt2.Checked = True
        Me.pstbrt2.Location = New System.Drawing.Point(3, 4)
        Me.pstbrt2.Name = "pstbrt2"
        Me.pstbrt2.Size = New System.Drawing.Size(140, 20)
        Me.pstbrt2.TabIndex = 57
        Me.pstbrt2.Text = "British (281 days)"
        '
        'pstcnt2
        '
        Me.pstcnt2.Location = New System.Drawing.Point(145, 4)
        Me.pstcnt2.Name = "pstcnt2"
        Me.pstcnt2.Size = New System.Drawing.Size(170, 20)
        Me.pstcnt2.TabIndex = 58
        Me.pstcnt2.Text = "Continental (289 days)"
        '
        'pstgrphbtn2
        '
        Me.pstgrphbtn2.Location = New System.Drawing.Point(840, 273)
        Me.pstgrphbtn2.Name = "pstgrphbtn2"
        Me.pstgrphbtn2.Size = New System.Drawing.Size(130, 25)
        Me.pstgrphbtn2.TabIndex = 59
        Me.pstgrphbtn2.Text = "Graph Pastures 2"
        '
        'Pstgrpnl2
        '
        Me.Pstgrpnl2.Controls.Add(Me.pasturepict2)
        Me.Pstgrpnl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pstgrpnl2.Location = New System.Drawing.Point(0, 305)
        Me.Pstgrpnl2.Name = "Pstgrpnl2"
        Me.Pstgrpnl2.Size = New System.Drawing.Size(1240, 230)
        Me.Pstgrpnl2.TabIndex = 60
        '
        'pasturepict2
        '
        Me.pasturepict2.BackColor = System.Drawing.Color.White
        Me.pasturepict2.Location = New System.Drawing.Point(8, 25)
        Me.pasturepict2.Name = "pasturepict2"
        Me.pasturepict2.Size = New System.Drawing.Size(1215, 160)
        Me.pasturepict2.TabStop = False
        '
        'pstherdlbl
        '
        Me.pstherdlbl.Location = New System.Drawing.Point(990, 8)
        Me.pstherdlbl.Name = "pstherdlbl"
        Me.pstherdlbl.Size = New System.Drawing.Size(235, 20)
        Me.pstherdlbl.TabIndex = 61
        Me.pstherdlbl.Text = "Herd"
        '
        'PastureHelplbl
        '
        Me.PastureHelplbl.Location = New System.Drawing.Point(10, 540)
        Me.PastureHelplbl.Name = "PastureHelplbl"
        Me.PastureHelplbl.Size = New System.Drawing.Size(1000, 40)
        Me.PastureHelplbl.TabIndex = 62
        Me.PastureHelplbl.Text = "Each pasture has six 21-day cycles from its first due date (day exposed plus gestation): green bulls, orange heifers, black other calves, born the year after the year bred to its cows; the figures above are the percent of the pasture's head."
        '
        'Weightspanel
        '
        Me.Weightspanel.Controls.Add(Me.Yrlbl1)
        Me.Weightspanel.Controls.Add(Me.Wtyrminus1)
        Me.Weightspanel.Controls.Add(Me.Weightyrtxbx1)
        Me.Weightspanel.Controls.Add(Me.Wtyrplus1)
        Me.Weightspanel.Controls.Add(Me.WtsCalcbtn1)
        Me.Weightspanel.Controls.Add(Me.wtspnl1)
        Me.Weightspanel.Controls.Add(Me.Label5)
        Me.Weightspanel.Controls.Add(Me.Wtyrminus2)
        Me.Weightspanel.Controls.Add(Me.Weightyrtxbx2)
        Me.Weightspanel.Controls.Add(Me.Wtyrplus2)
        Me.Weightspanel.Controls.Add(Me.WtsCalcbtn2)
        Me.Weightspanel.Controls.Add(Me.wtspnl2)
        Me.Weightspanel.Controls.Add(Me.Wtshelplbl)
        Me.Weightspanel.Visible = False
        Me.Weightspanel.Location = New System.Drawing.Point(0, 28)
        Me.Weightspanel.Name = "Weightspanel"
        Me.Weightspanel.Size = New System.Drawing.Size(1240, 640)
        Me.Weightspanel.TabIndex = 63
        '
        'Yrlbl1
        '
        Me.Yrlbl1.Location = New System.Drawing.Point(10, 8)
        Me.Yrlbl1.Name = "Yrlbl1"
        Me.Yrlbl1.Size = New System.Drawing.Size(40, 20)
        Me.Yrlbl1.TabIndex = 64
        Me.Yrlbl1.Text = "Year"
        '
        'Wtyrminus1
        '
        Me.Wtyrminus1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Wtyrminus1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Wtyrminus1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Wtyrminus1.Location = New System.Drawing.Point(52, 5)
        Me.Wtyrminus1.Name = "Wtyrminus1"
        Me.Wtyrminus1.Size = New System.Drawing.Size(18, 22)
        Me.Wtyrminus1.TabIndex = 65
        Me.Wtyrminus1.Text = "-"
        '
        'Weightyrtxbx1
        '
        Me.Weightyrtxbx1.MaxLength = 4
        Me.Weightyrtxbx1.Location = New System.Drawing.Point(72, 5)
        Me.Weightyrtxbx1.Name = "Weightyrtxbx1"
        Me.Weightyrtxbx1.Size = New System.Drawing.Size(50, 20)
        Me.Weightyrtxbx1.TabIndex = 66
        '
        'Wtyrplus1
        '
        Me.Wtyrplus1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Wtyrplus1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Wtyrplus1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Wtyrplus1.Location = New System.Drawing.Point(124, 5)
        Me.Wtyrplus1.Name = "Wtyrplus1"
        Me.Wtyrplus1.Size = New System.Drawing.Size(18, 22)
        Me.Wtyrplus1.TabIndex = 67
        Me.Wtyrplus1.Text = "+"
        '
        'WtsCalcbtn1
        '
        Me.WtsCalcbtn1.Location = New System.Drawing.Point(150, 3)
        Me.WtsCalcbtn1.Name = "WtsCalcbtn1"
        Me.WtsCalcbtn1.Size = New System.Drawing.Size(120, 25)
        Me.WtsCalcbtn1.TabIndex = 68
        Me.WtsCalcbtn1.Text = "Calculate"
        '
        'wtspnl1
        '
        Me.wtspnl1.Controls.Add(Me.Wtspictbx1)
        Me.wtspnl1.Location = New System.Drawing.Point(10, 35)
        Me.wtspnl1.Name = "wtspnl1"
        Me.wtspnl1.Size = New System.Drawing.Size(350, 240)
        Me.wtspnl1.TabIndex = 69
        '
        'Wtspictbx1
        '
        Me.Wtspictbx1.BackColor = System.Drawing.Color.White
        Me.Wtspictbx1.Location = New System.Drawing.Point(40, 20)
        Me.Wtspictbx1.Name = "Wtspictbx1"
        Me.Wtspictbx1.Size = New System.Drawing.Size(300, 140)
        Me.Wtspictbx1.TabStop = False
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(10, 303)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 20)
        Me.Label5.TabIndex = 70
        Me.Label5.Text = "Year"
        '
        'Wtyrminus2
        '
        Me.Wtyrminus2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Wtyrminus2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Wtyrminus2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Wtyrminus2.Location = New System.Drawing.Point(52, 300)
        Me.Wtyrminus2.Name = "Wtyrminus2"
        Me.Wtyrminus2.Size = New System.Drawing.Size(18, 22)
        Me.Wtyrminus2.TabIndex = 71
        Me.Wtyrminus2.Text = "-"
        '
        'Weightyrtxbx2
        '
        Me.Weightyrtxbx2.MaxLength = 4
        Me.Weightyrtxbx2.Location = New System.Drawing.Point(72, 300)
        Me.Weightyrtxbx2.Name = "Weightyrtxbx2"
        Me.Weightyrtxbx2.Size = New System.Drawing.Size(50, 20)
        Me.Weightyrtxbx2.TabIndex = 72
        '
        'Wtyrplus2
        '
        Me.Wtyrplus2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Wtyrplus2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Wtyrplus2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Wtyrplus2.Location = New System.Drawing.Point(124, 300)
        Me.Wtyrplus2.Name = "Wtyrplus2"
        Me.Wtyrplus2.Size = New System.Drawing.Size(18, 22)
        Me.Wtyrplus2.TabIndex = 73
        Me.Wtyrplus2.Text = "+"
        '
        'WtsCalcbtn2
        '
        Me.WtsCalcbtn2.Location = New System.Drawing.Point(150, 298)
        Me.WtsCalcbtn2.Name = "WtsCalcbtn2"
        Me.WtsCalcbtn2.Size = New System.Drawing.Size(120, 25)
        Me.WtsCalcbtn2.TabIndex = 74
        Me.WtsCalcbtn2.Text = "Calculate"
        '
        'wtspnl2
        '
        Me.wtspnl2.Controls.Add(Me.Wtspictbx2)
        Me.wtspnl2.Location = New System.Drawing.Point(10, 330)
        Me.wtspnl2.Name = "wtspnl2"
        Me.wtspnl2.Size = New System.Drawing.Size(350, 240)
        Me.wtspnl2.TabIndex = 75
        '
        'Wtspictbx2
        '
        Me.Wtspictbx2.BackColor = System.Drawing.Color.White
        Me.Wtspictbx2.Location = New System.Drawing.Point(40, 20)
        Me.Wtspictbx2.Name = "Wtspictbx2"
        Me.Wtspictbx2.Size = New System.Drawing.Size(300, 140)
        Me.Wtspictbx2.TabStop = False
        '
        'Wtshelplbl
        '
        Me.Wtshelplbl.Location = New System.Drawing.Point(300, 5)
        Me.Wtshelplbl.Name = "Wtshelplbl"
        Me.Wtshelplbl.Size = New System.Drawing.Size(600, 40)
        Me.Wtshelplbl.TabIndex = 76
        Me.Wtshelplbl.Text = "Average daily gain of each pasture's calves weighed in the year: green bulls, orange heifers. Click to close."
        '
        'PrintDocument1
        '
        Me.PrintDocument1.DocumentName = "Breeding Cycle Graphs"
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'ToolTip1
        '
        Me.ToolTip1.SetToolTip(Me.Year1txbx, "Year the calves were born")
        Me.ToolTip1.SetToolTip(Me.year2txbx, "Year the calves were born")
        Me.ToolTip1.SetToolTip(Me.expstxbx1, "Day the bulls went in; point here for the calendar")
        Me.ToolTip1.SetToolTip(Me.expstxbx2, "Day the bulls went in; point here for the calendar")
        Me.ToolTip1.SetToolTip(Me.pstyeartxbx1, "Click for the years sent to pasture")
        Me.ToolTip1.SetToolTip(Me.pstyeartxb2, "Click for the years sent to pasture")
        '
        'Graphs
        '
        Me.ClientSize = New System.Drawing.Size(1240, 668)
        Me.Controls.Add(Me.helplbl)
        Me.Controls.Add(Me.herdslst)
        Me.Controls.Add(Me.yrbrnlbl)
        Me.Controls.Add(Me.minuslbl1)
        Me.Controls.Add(Me.Year1txbx)
        Me.Controls.Add(Me.addyrlbl1)
        Me.Controls.Add(Me.breddatelbl)
        Me.Controls.Add(Me.expstxbx1)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Graph1btn)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.YBlbl2)
        Me.Controls.Add(Me.minuslbl2)
        Me.Controls.Add(Me.year2txbx)
        Me.Controls.Add(Me.addyrlbl2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.expstxbx2)
        Me.Controls.Add(Me.DateTimePicker2)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Graph2btn)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.TextBox8)
        Me.Controls.Add(Me.TextBox9)
        Me.Controls.Add(Me.TextBox10)
        Me.Controls.Add(Me.TextBox11)
        Me.Controls.Add(Me.TextBox12)
        Me.Controls.Add(Me.herdlbl)
        Me.Controls.Add(Me.PasturePnl2)
        Me.Controls.Add(Me.Weightspanel)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Graphs"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Breeding Cycle Graphs"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.PasturePnl2.ResumeLayout(False)
        Me.PasturePnl2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Pstgrpnl1.ResumeLayout(False)
        Me.Pstgrpnl1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Pstgrpnl2.ResumeLayout(False)
        Me.Pstgrpnl2.PerformLayout()
        Me.Weightspanel.ResumeLayout(False)
        Me.Weightspanel.PerformLayout()
        Me.wtspnl1.ResumeLayout(False)
        Me.wtspnl1.PerformLayout()
        Me.wtspnl2.ResumeLayout(False)
        Me.wtspnl2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
