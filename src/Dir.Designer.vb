<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dir
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Dir))
        Me.DirectoryFinder = New System.Windows.Forms.GroupBox
        Me.herdfilesbtn = New System.Windows.Forms.Button
        Me.searchbtn = New System.Windows.Forms.Button
        Me.Herdsizebtn = New System.Windows.Forms.Button
        Me.firsttimehlp = New System.Windows.Forms.TextBox
        Me.Userdirtxbx = New System.Windows.Forms.TextBox
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.curenttherdszlbl = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Herdsizepnl = New System.Windows.Forms.Panel
        Me.hrdslstbx = New System.Windows.Forms.ListBox
        Me.oldyrslbl = New System.Windows.Forms.Label
        Me.hrdlbl = New System.Windows.Forms.Label
        Me.resetHz = New System.Windows.Forms.Button
        Me.hdszclosebtn = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Fileszlbl = New System.Windows.Forms.Label
        Me.Oldyrstxbx = New System.Windows.Forms.TextBox
        Me.Herdsztxbx = New System.Windows.Forms.TextBox
        Me.Herdszlbl = New System.Windows.Forms.Label
        Me.Hszaccptbtn = New System.Windows.Forms.Button
        Me.helplbl = New System.Windows.Forms.Label
        Me.Directorylbl = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.exitbtn = New System.Windows.Forms.Button
        Me.helpbtn = New System.Windows.Forms.Button
        Me.Ftmbn = New System.Windows.Forms.Button
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.DirectoryFinder.SuspendLayout()
        Me.Herdsizepnl.SuspendLayout()
        Me.SuspendLayout()
        '
        'DirectoryFinder
        '
        Me.DirectoryFinder.AutoSize = True
        Me.DirectoryFinder.BackColor = System.Drawing.Color.Tan
        Me.DirectoryFinder.Controls.Add(Me.herdfilesbtn)
        Me.DirectoryFinder.Controls.Add(Me.searchbtn)
        Me.DirectoryFinder.Controls.Add(Me.Herdsizebtn)
        Me.DirectoryFinder.Controls.Add(Me.firsttimehlp)
        Me.DirectoryFinder.Controls.Add(Me.Userdirtxbx)
        Me.DirectoryFinder.Controls.Add(Me.ProgressBar1)
        Me.DirectoryFinder.Controls.Add(Me.curenttherdszlbl)
        Me.DirectoryFinder.Controls.Add(Me.Label5)
        Me.DirectoryFinder.Controls.Add(Me.Herdsizepnl)
        Me.DirectoryFinder.Controls.Add(Me.helplbl)
        Me.DirectoryFinder.Controls.Add(Me.Directorylbl)
        Me.DirectoryFinder.ForeColor = System.Drawing.Color.MidnightBlue
        Me.DirectoryFinder.Location = New System.Drawing.Point(11, 23)
        Me.DirectoryFinder.Name = "DirectoryFinder"
        Me.DirectoryFinder.Size = New System.Drawing.Size(784, 509)
        Me.DirectoryFinder.TabIndex = 71
        Me.DirectoryFinder.TabStop = False
        Me.DirectoryFinder.Text = " "
        '
        'herdfilesbtn
        '
        Me.herdfilesbtn.AutoSize = True
        Me.herdfilesbtn.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.herdfilesbtn.BackColor = System.Drawing.Color.Gray
        Me.herdfilesbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        Me.herdfilesbtn.ForeColor = System.Drawing.Color.Gold
        Me.herdfilesbtn.Location = New System.Drawing.Point(370, 250)
        Me.herdfilesbtn.Name = "herdfilesbtn"
        Me.herdfilesbtn.Size = New System.Drawing.Size(63, 36)
        Me.herdfilesbtn.TabIndex = 84
        Me.herdfilesbtn.Text = " 3-  Form " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Herd Files"
        Me.ToolTip1.SetToolTip(Me.herdfilesbtn, "Creates the folders and files" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " for your Cattle records " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "After Directory Set")
        Me.herdfilesbtn.UseVisualStyleBackColor = False
        '
        'searchbtn
        '
        Me.searchbtn.AutoSize = True
        Me.searchbtn.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.searchbtn.BackColor = System.Drawing.Color.DarkGreen
        Me.searchbtn.ForeColor = System.Drawing.Color.Gold
        Me.searchbtn.Location = New System.Drawing.Point(371, 151)
        Me.searchbtn.Name = "searchbtn"
        Me.searchbtn.Size = New System.Drawing.Size(67, 49)
        Me.searchbtn.TabIndex = 74
        Me.searchbtn.Text = "2- Search" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " For Folder" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Location"
        Me.ToolTip1.SetToolTip(Me.searchbtn, "Brouse to find place to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "form or to find your files." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.searchbtn.UseVisualStyleBackColor = False
        '
        'Herdsizebtn
        '
        Me.Herdsizebtn.AutoSize = True
        Me.Herdsizebtn.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Herdsizebtn.BackColor = System.Drawing.Color.DarkGreen
        Me.Herdsizebtn.ForeColor = System.Drawing.Color.Gold
        Me.Herdsizebtn.Location = New System.Drawing.Point(369, 36)
        Me.Herdsizebtn.Name = "Herdsizebtn"
        Me.Herdsizebtn.Size = New System.Drawing.Size(63, 88)
        Me.Herdsizebtn.TabIndex = 83
        Me.Herdsizebtn.Text = "1- Set " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Herd Size" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Before" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Forming" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Herd Files" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Herdsizebtn.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.Herdsizebtn, "Must set herdsize before" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Forming files or default" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "size of 1200 will be written")
        Me.Herdsizebtn.UseVisualStyleBackColor = False
        '
        'firsttimehlp
        '
        Me.firsttimehlp.BackColor = System.Drawing.Color.Cornsilk
        Me.firsttimehlp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.firsttimehlp.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.firsttimehlp.Location = New System.Drawing.Point(6, 7)
        Me.firsttimehlp.Multiline = True
        Me.firsttimehlp.Name = "firsttimehlp"
        Me.firsttimehlp.ReadOnly = True
        Me.firsttimehlp.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.firsttimehlp.Size = New System.Drawing.Size(357, 484)
        Me.firsttimehlp.TabIndex = 95
        Me.firsttimehlp.Text = resources.GetString("firsttimehlp.Text")
        Me.firsttimehlp.Visible = False
        '
        'Userdirtxbx
        '
        Me.Userdirtxbx.BackColor = System.Drawing.Color.Cornsilk
        Me.Userdirtxbx.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Userdirtxbx.ForeColor = System.Drawing.Color.DarkGreen
        Me.Userdirtxbx.Location = New System.Drawing.Point(3, 156)
        Me.Userdirtxbx.Multiline = True
        Me.Userdirtxbx.Name = "Userdirtxbx"
        Me.Userdirtxbx.Size = New System.Drawing.Size(362, 81)
        Me.Userdirtxbx.TabIndex = 87
        '
        'ProgressBar1
        '
        Me.ProgressBar1.ForeColor = System.Drawing.Color.DarkGreen
        Me.ProgressBar1.Location = New System.Drawing.Point(477, 21)
        Me.ProgressBar1.Maximum = 1202
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(235, 13)
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.TabIndex = 81
        Me.ProgressBar1.Visible = False
        '
        'curenttherdszlbl
        '
        Me.curenttherdszlbl.AutoSize = True
        Me.curenttherdszlbl.ForeColor = System.Drawing.Color.DarkGreen
        Me.curenttherdszlbl.Location = New System.Drawing.Point(392, 10)
        Me.curenttherdszlbl.Name = "curenttherdszlbl"
        Me.curenttherdszlbl.Size = New System.Drawing.Size(46, 13)
        Me.curenttherdszlbl.TabIndex = 85
        Me.curenttherdszlbl.Text = "herdsize"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Maroon
        Me.Label5.Location = New System.Drawing.Point(3, 140)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(143, 13)
        Me.Label5.TabIndex = 90
        Me.Label5.Text = "Working Directory Set at"
        '
        'Herdsizepnl
        '
        Me.Herdsizepnl.AutoSize = True
        Me.Herdsizepnl.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Herdsizepnl.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.Herdsizepnl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Herdsizepnl.Controls.Add(Me.hrdslstbx)
        Me.Herdsizepnl.Controls.Add(Me.oldyrslbl)
        Me.Herdsizepnl.Controls.Add(Me.hrdlbl)
        Me.Herdsizepnl.Controls.Add(Me.resetHz)
        Me.Herdsizepnl.Controls.Add(Me.hdszclosebtn)
        Me.Herdsizepnl.Controls.Add(Me.Label3)
        Me.Herdsizepnl.Controls.Add(Me.Label2)
        Me.Herdsizepnl.Controls.Add(Me.Label1)
        Me.Herdsizepnl.Controls.Add(Me.Fileszlbl)
        Me.Herdsizepnl.Controls.Add(Me.Oldyrstxbx)
        Me.Herdsizepnl.Controls.Add(Me.Herdsztxbx)
        Me.Herdsizepnl.Controls.Add(Me.Herdszlbl)
        Me.Herdsizepnl.Controls.Add(Me.Hszaccptbtn)
        Me.Herdsizepnl.ForeColor = System.Drawing.Color.Maroon
        Me.Herdsizepnl.Location = New System.Drawing.Point(374, 15)
        Me.Herdsizepnl.Name = "Herdsizepnl"
        Me.Herdsizepnl.Size = New System.Drawing.Size(390, 472)
        Me.Herdsizepnl.TabIndex = 82
        Me.Herdsizepnl.Visible = False
        '
        'hrdslstbx
        '
        Me.hrdslstbx.BackColor = System.Drawing.Color.Maroon
        Me.hrdslstbx.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hrdslstbx.ForeColor = System.Drawing.Color.Gold
        Me.hrdslstbx.FormattingEnabled = True
        Me.hrdslstbx.ItemHeight = 15
        Me.hrdslstbx.Location = New System.Drawing.Point(281, 287)
        Me.hrdslstbx.Name = "hrdslstbx"
        Me.hrdslstbx.Size = New System.Drawing.Size(91, 64)
        Me.hrdslstbx.TabIndex = 11
        Me.hrdslstbx.Visible = False
        '
        'oldyrslbl
        '
        Me.oldyrslbl.AutoEllipsis = True
        Me.oldyrslbl.AutoSize = True
        Me.oldyrslbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.oldyrslbl.Location = New System.Drawing.Point(9, 182)
        Me.oldyrslbl.Name = "oldyrslbl"
        Me.oldyrslbl.Size = New System.Drawing.Size(357, 105)
        Me.oldyrslbl.TabIndex = 3
        Me.oldyrslbl.Text = resources.GetString("oldyrslbl.Text")
        '
        'hrdlbl
        '
        Me.hrdlbl.AutoSize = True
        Me.hrdlbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hrdlbl.ForeColor = System.Drawing.Color.Maroon
        Me.hrdlbl.Location = New System.Drawing.Point(257, 234)
        Me.hrdlbl.Name = "hrdlbl"
        Me.hrdlbl.Size = New System.Drawing.Size(0, 15)
        Me.hrdlbl.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.hrdlbl, "Total #Cows file" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "will hold.")
        Me.hrdlbl.Visible = False
        '
        'resetHz
        '
        Me.resetHz.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.resetHz.BackColor = System.Drawing.Color.Maroon
        Me.resetHz.ForeColor = System.Drawing.Color.Gold
        Me.resetHz.Location = New System.Drawing.Point(278, 353)
        Me.resetHz.Name = "resetHz"
        Me.resetHz.Size = New System.Drawing.Size(95, 44)
        Me.resetHz.TabIndex = 10
        Me.resetHz.Text = "Increase # of Records"
        Me.ToolTip1.SetToolTip(Me.resetHz, "Use if You have Run out of Room" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "In any of your herds")
        Me.resetHz.UseVisualStyleBackColor = False
        Me.resetHz.Visible = False
        '
        'hdszclosebtn
        '
        Me.hdszclosebtn.AutoSize = True
        Me.hdszclosebtn.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.hdszclosebtn.BackColor = System.Drawing.Color.DarkGreen
        Me.hdszclosebtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hdszclosebtn.ForeColor = System.Drawing.Color.Gold
        Me.hdszclosebtn.Location = New System.Drawing.Point(-1, 1)
        Me.hdszclosebtn.Name = "hdszclosebtn"
        Me.hdszclosebtn.Size = New System.Drawing.Size(48, 23)
        Me.hdszclosebtn.TabIndex = 9
        Me.hdszclosebtn.Text = "Close"
        Me.hdszclosebtn.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label3.Location = New System.Drawing.Point(24, 401)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(306, 67)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = resources.GetString("Label3.Text")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(5, 326)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(153, 30)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Estimated Number of Cow " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "records to Create." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label1.Location = New System.Drawing.Point(47, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(287, 41)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = " Set Number of Cow Records  to Form  To Provide 25 years " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of Life time Use.  Feel free to play with" & _
            " the numbers to get" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the number of records you want.  The Max  is 700/herd"
        Me.ToolTip1.SetToolTip(Me.Label1, "Based on 17% replacement rate")
        '
        'Fileszlbl
        '
        Me.Fileszlbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Fileszlbl.ForeColor = System.Drawing.Color.Maroon
        Me.Fileszlbl.Location = New System.Drawing.Point(174, 328)
        Me.Fileszlbl.Name = "Fileszlbl"
        Me.Fileszlbl.Size = New System.Drawing.Size(83, 15)
        Me.Fileszlbl.TabIndex = 5
        Me.Fileszlbl.Text = "# of records"
        Me.ToolTip1.SetToolTip(Me.Fileszlbl, "Total #Cows file" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "will hold.")
        '
        'Oldyrstxbx
        '
        Me.Oldyrstxbx.BackColor = System.Drawing.Color.Maroon
        Me.Oldyrstxbx.ForeColor = System.Drawing.Color.Gold
        Me.Oldyrstxbx.Location = New System.Drawing.Point(113, 294)
        Me.Oldyrstxbx.Name = "Oldyrstxbx"
        Me.Oldyrstxbx.Size = New System.Drawing.Size(100, 19)
        Me.Oldyrstxbx.TabIndex = 4
        Me.Oldyrstxbx.Text = "1987"
        Me.ToolTip1.SetToolTip(Me.Oldyrstxbx, "Click to clear" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Enter 4 digit Year")
        '
        'Herdsztxbx
        '
        Me.Herdsztxbx.BackColor = System.Drawing.Color.Maroon
        Me.Herdsztxbx.ForeColor = System.Drawing.Color.Gold
        Me.Herdsztxbx.Location = New System.Drawing.Point(113, 154)
        Me.Herdsztxbx.Name = "Herdsztxbx"
        Me.Herdsztxbx.Size = New System.Drawing.Size(100, 19)
        Me.Herdsztxbx.TabIndex = 2
        Me.Herdsztxbx.Text = "170"
        Me.ToolTip1.SetToolTip(Me.Herdsztxbx, "Click to clear" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Numbers only")
        '
        'Herdszlbl
        '
        Me.Herdszlbl.AutoSize = True
        Me.Herdszlbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Herdszlbl.Location = New System.Drawing.Point(10, 100)
        Me.Herdszlbl.Name = "Herdszlbl"
        Me.Herdszlbl.Size = New System.Drawing.Size(373, 45)
        Me.Herdszlbl.TabIndex = 1
        Me.Herdszlbl.Text = "Enter the Maximun Number of Cows that are usually in your herd." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "If you are planing on expanding " & _
            "your herd enter the number of head" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "you expect to reach and maintain.  (how many you calve ou" & _
            "t). " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Hszaccptbtn
        '
        Me.Hszaccptbtn.AutoSize = True
        Me.Hszaccptbtn.BackColor = System.Drawing.Color.Maroon
        Me.Hszaccptbtn.ForeColor = System.Drawing.Color.Gold
        Me.Hszaccptbtn.Location = New System.Drawing.Point(126, 372)
        Me.Hszaccptbtn.Name = "Hszaccptbtn"
        Me.Hszaccptbtn.Size = New System.Drawing.Size(75, 23)
        Me.Hszaccptbtn.TabIndex = 0
        Me.Hszaccptbtn.Text = "OK/Save"
        Me.ToolTip1.SetToolTip(Me.Hszaccptbtn, "Click to accept Number of Records to Create")
        Me.Hszaccptbtn.UseVisualStyleBackColor = False
        '
        'helplbl
        '
        Me.helplbl.AutoEllipsis = True
        Me.helplbl.AutoSize = True
        Me.helplbl.BackColor = System.Drawing.Color.DarkSlateGray
        Me.helplbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helplbl.ForeColor = System.Drawing.Color.Azure
        Me.helplbl.Location = New System.Drawing.Point(-3, -14)
        Me.helplbl.Name = "helplbl"
        Me.helplbl.Size = New System.Drawing.Size(736, 448)
        Me.helplbl.TabIndex = 88
        Me.helplbl.Text = resources.GetString("helplbl.Text")
        Me.helplbl.Visible = False
        '
        'Directorylbl
        '
        Me.Directorylbl.AutoSize = True
        Me.Directorylbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Directorylbl.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Directorylbl.Location = New System.Drawing.Point(469, 37)
        Me.Directorylbl.Name = "Directorylbl"
        Me.Directorylbl.Size = New System.Drawing.Size(309, 375)
        Me.Directorylbl.TabIndex = 72
        Me.Directorylbl.Text = resources.GetString("Directorylbl.Text")
        '
        'exitbtn
        '
        Me.exitbtn.AutoSize = True
        Me.exitbtn.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.exitbtn.BackColor = System.Drawing.Color.Maroon
        Me.exitbtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.exitbtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SaddleBrown
        Me.exitbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.exitbtn.ForeColor = System.Drawing.Color.Gold
        Me.exitbtn.Location = New System.Drawing.Point(22, 1)
        Me.exitbtn.Name = "exitbtn"
        Me.exitbtn.Size = New System.Drawing.Size(40, 27)
        Me.exitbtn.TabIndex = 72
        Me.exitbtn.Text = "Exit"
        Me.exitbtn.UseVisualStyleBackColor = False
        '
        'helpbtn
        '
        Me.helpbtn.AutoSize = True
        Me.helpbtn.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.helpbtn.BackColor = System.Drawing.Color.Green
        Me.helpbtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkSeaGreen
        Me.helpbtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Maroon
        Me.helpbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpbtn.ForeColor = System.Drawing.Color.LavenderBlush
        Me.helpbtn.Location = New System.Drawing.Point(335, -1)
        Me.helpbtn.Name = "helpbtn"
        Me.helpbtn.Size = New System.Drawing.Size(51, 27)
        Me.helpbtn.TabIndex = 78
        Me.helpbtn.Text = "Help"
        Me.helpbtn.UseVisualStyleBackColor = False
        '
        'Ftmbn
        '
        Me.Ftmbn.AutoSize = True
        Me.Ftmbn.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Ftmbn.BackColor = System.Drawing.Color.Green
        Me.Ftmbn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkSeaGreen
        Me.Ftmbn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Maroon
        Me.Ftmbn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ftmbn.ForeColor = System.Drawing.Color.LavenderBlush
        Me.Ftmbn.Location = New System.Drawing.Point(398, 1)
        Me.Ftmbn.Name = "Ftmbn"
        Me.Ftmbn.Size = New System.Drawing.Size(92, 23)
        Me.Ftmbn.TabIndex = 79
        Me.Ftmbn.Text = "First time use"
        Me.Ftmbn.UseVisualStyleBackColor = False
        '
        'FolderBrowserDialog1
        '
        Me.FolderBrowserDialog1.ShowNewFolderButton = False
        '
        'Dir
        '
        Me.AccessibleName = "Dir"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.BurlyWood
        Me.ClientSize = New System.Drawing.Size(825, 539)
        Me.Controls.Add(Me.Ftmbn)
        Me.Controls.Add(Me.helpbtn)
        Me.Controls.Add(Me.exitbtn)
        Me.Controls.Add(Me.DirectoryFinder)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.BurlyWood
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(1, 1)
        Me.Name = "Dir"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Dir"
        Me.DirectoryFinder.ResumeLayout(False)
        Me.DirectoryFinder.PerformLayout()
        Me.Herdsizepnl.ResumeLayout(False)
        Me.Herdsizepnl.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DirectoryFinder As System.Windows.Forms.GroupBox
    Friend WithEvents Directorylbl As System.Windows.Forms.Label
    Friend WithEvents searchbtn As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Herdsizepnl As System.Windows.Forms.Panel
    Friend WithEvents Fileszlbl As System.Windows.Forms.Label
    Friend WithEvents Oldyrstxbx As System.Windows.Forms.TextBox
    Friend WithEvents oldyrslbl As System.Windows.Forms.Label
    Friend WithEvents Herdsztxbx As System.Windows.Forms.TextBox
    Friend WithEvents Herdszlbl As System.Windows.Forms.Label
    Friend WithEvents Hszaccptbtn As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Herdsizebtn As System.Windows.Forms.Button
    Friend WithEvents hdszclosebtn As System.Windows.Forms.Button
    Friend WithEvents herdfilesbtn As System.Windows.Forms.Button
    Friend WithEvents curenttherdszlbl As System.Windows.Forms.Label
    Friend WithEvents exitbtn As System.Windows.Forms.Button
    Friend WithEvents Userdirtxbx As System.Windows.Forms.TextBox
    Friend WithEvents resetHz As System.Windows.Forms.Button
    Friend WithEvents helplbl As System.Windows.Forms.Label
    Friend WithEvents helpbtn As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents firsttimehlp As System.Windows.Forms.TextBox
    Friend WithEvents Ftmbn As System.Windows.Forms.Button
    Friend WithEvents hrdslstbx As System.Windows.Forms.ListBox
    Friend WithEvents hrdlbl As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog

End Class
