Partial Class Mainpage
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Mainpage))
        '
        'Ncyrbrntxbx
        '
        Me.Ncyrbrntxbx.TabIndex = 1
        Me.Ncyrbrntxbx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Ncyrbrntxbx.WordWrap = False
        '
        'NCcownametxbx
        '
        Me.NCcownametxbx.BackColor = System.Drawing.Color.Cornsilk
        Me.NCcownametxbx.ForeColor = System.Drawing.Color.SaddleBrown
        Me.NCcownametxbx.Location = New System.Drawing.Point(13, 66)
        Me.NCcownametxbx.MaxLength = 15
        Me.NCcownametxbx.Name = "NCcownametxbx"
        Me.NCcownametxbx.Size = New System.Drawing.Size(132, 20)
        Me.NCcownametxbx.TabIndex = 0
        Me.NCcownametxbx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NCcownametxbx.WordWrap = False
        '
        'listofherdspnl
        '
        Me.listofherdspnl.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.listofherdspnl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.listofherdspnl.Controls.Add(Me.close1herdpnlbtn)
        Me.listofherdspnl.Controls.Add(Me.Label31)
        Me.listofherdspnl.Controls.Add(Me.restor1herdbtn)
        Me.listofherdspnl.Controls.Add(Me.listofherds)
        Me.listofherdspnl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.listofherdspnl.Location = New System.Drawing.Point(10, 291)
        Me.listofherdspnl.Name = "listofherdspnl"
        Me.listofherdspnl.Size = New System.Drawing.Size(328, 195)
        Me.listofherdspnl.TabIndex = 116
        Me.listofherdspnl.Visible = False
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(3, 4)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(218, 60)
        Me.Label31.TabIndex = 117
        Me.Label31.Text = "Select herd to update your files with." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Note Common files will not be restored" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Only files f" & _
            "or the selected herd will be " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "imported/restored"
        '
        'restor1herdbtn
        '
        Me.restor1herdbtn.AutoSize = True
        Me.restor1herdbtn.BackColor = System.Drawing.Color.DarkSlateGray
        Me.restor1herdbtn.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.restor1herdbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.restor1herdbtn.ForeColor = System.Drawing.Color.LightCyan
        Me.restor1herdbtn.Location = New System.Drawing.Point(7, 160)
        Me.restor1herdbtn.Name = "restor1herdbtn"
        Me.restor1herdbtn.Size = New System.Drawing.Size(119, 19)
        Me.restor1herdbtn.TabIndex = 116
        Me.restor1herdbtn.Text = "Restore Selected"
        Me.restor1herdbtn.Visible = False
        '
        'dirwarnlbl
        '
        Me.dirwarnlbl.BackColor = System.Drawing.SystemColors.Control
        Me.dirwarnlbl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dirwarnlbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dirwarnlbl.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.dirwarnlbl.Location = New System.Drawing.Point(298, 57)
        Me.dirwarnlbl.Name = "dirwarnlbl"
        Me.dirwarnlbl.Size = New System.Drawing.Size(77, 24)
        Me.dirwarnlbl.TabIndex = 80
        Me.dirwarnlbl.Text = "  ^^" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "        Herd Books is not linked to any HerdBook files." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " To Crea" & _
            "te files--or to re-link to existing Herd files--click " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " -Tools--then click--Creat" & _
            "e or Find your Herd for Files." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & ""
        Me.dirwarnlbl.Visible = False
        '
        'todaylbl
        '
        Me.todaylbl.AutoSize = True
        Me.todaylbl.BackColor = System.Drawing.Color.Transparent
        Me.todaylbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.todaylbl.ForeColor = System.Drawing.Color.MediumBlue
        Me.todaylbl.Location = New System.Drawing.Point(12, 67)
        Me.todaylbl.Name = "todaylbl"
        Me.todaylbl.Size = New System.Drawing.Size(78, 16)
        Me.todaylbl.TabIndex = 13
        Me.todaylbl.Text = "datetoday"
        '
        'FileSystemWatcher1
        '
        Me.FileSystemWatcher1.EnableRaisingEvents = True
        Me.FileSystemWatcher1.SynchronizingObject = Me
        '
        'LastCalf
        '
        Me.LastCalf.AutoSize = True
        Me.LastCalf.BackColor = System.Drawing.SystemColors.Control
        Me.LastCalf.ForeColor = System.Drawing.Color.Maroon
        Me.LastCalf.Location = New System.Drawing.Point(323, 110)
        Me.LastCalf.Name = "LastCalf"
        Me.LastCalf.Size = New System.Drawing.Size(61, 15)
        Me.LastCalf.TabIndex = 18
        Me.LastCalf.Text = "Last calf"
        '
        'PhotoFileDialog
        '
        Me.PhotoFileDialog.DefaultExt = "JPG"
        Me.PhotoFileDialog.Filter = """C#files|*.JPG|All files|*.*"""
        Me.PhotoFileDialog.InitialDirectory = "C:/Users"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.PrintDocument1
        Me.PrintDialog1.UseEXDialog = True
        '
        'Ccfnumlbl
        '
        Me.Ccfnumlbl.AutoSize = True
        Me.Ccfnumlbl.BackColor = System.Drawing.SystemColors.Control
        Me.Ccfnumlbl.ForeColor = System.Drawing.Color.Maroon
        Me.Ccfnumlbl.Location = New System.Drawing.Point(309, 97)
        Me.Ccfnumlbl.Name = "Ccfnumlbl"
        Me.Ccfnumlbl.Size = New System.Drawing.Size(75, 15)
        Me.Ccfnumlbl.TabIndex = 23
        Me.Ccfnumlbl.Text = "numcalves"
        '
        'cfyrsrtlbx
        '
        Me.cfyrsrtlbx.BackColor = System.Drawing.SystemColors.ControlDark
        Me.cfyrsrtlbx.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cfyrsrtlbx.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.cfyrsrtlbx.FormattingEnabled = True
        Me.cfyrsrtlbx.Location = New System.Drawing.Point(989, 75)
        Me.cfyrsrtlbx.Name = "cfyrsrtlbx"
        Me.cfyrsrtlbx.Size = New System.Drawing.Size(89, 13)
        Me.cfyrsrtlbx.TabIndex = 25
        Me.cfyrsrtlbx.Visible = False
        '
        'tagingsystemlst
        '
        Me.tagingsystemlst.BackColor = System.Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tagingsystemlst.CheckOnClick = True
        Me.tagingsystemlst.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tagingsystemlst.ForeColor = System.Drawing.Color.Gold
        Me.tagingsystemlst.FormattingEnabled = True
        Me.tagingsystemlst.Items.AddRange(New Object() {"Use dual Number sequence for tags-one for female & one for male calves", "Use single Number sequence for Name tags for all female & male calves", "Use dual Number sequence for RFID tags-one for female & one for male calves", "Use single Number sequence for RFID tags for all female & male calves", "Give Calf Dam's Name as calf tag name (use if you put a letter in calf tag)", "Leave RFID tag entry untill later and use CLIA tag entry form, Or if you do " & _
                    "not tag", "Done--Save. ", "Exit--don't save.    Note-Multiple herd users 'save' or 'exit' before switching " & _
                    "herd", "Add Year letter at begining or end of Calf Tag - promts will show."})
        Me.tagingsystemlst.Location = New System.Drawing.Point(793, 139)
        Me.tagingsystemlst.Name = "tagingsystemlst"
        Me.tagingsystemlst.Size = New System.Drawing.Size(435, 212)
        Me.tagingsystemlst.TabIndex = 27
        Me.tagingsystemlst.TabStop = False
        Me.tagingsystemlst.ThreeDCheckBoxes = True
        Me.tagingsystemlst.Visible = False
        '
        'FolderBrowserDialog1
        '
        Me.FolderBrowserDialog1.RootFolder = System.Environment.SpecialFolder.MyComputer
        '
        'NotesPanel1
        '
        Me.NotesPanel1.AutoScroll = True
        Me.NotesPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.NotesPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.NotesPanel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.NotesPanel1.Controls.Add(Me.notfoundlbl)
        Me.NotesPanel1.Controls.Add(Me.Button1)
        Me.NotesPanel1.Controls.Add(Me.Label16)
        Me.NotesPanel1.Controls.Add(Me.TextBox1)
        Me.NotesPanel1.Controls.Add(Me.Noteshelplbl)
        Me.NotesPanel1.Controls.Add(Me.Notessavedlbl)
        Me.NotesPanel1.Controls.Add(Me.Notesyrtxbx)
        Me.NotesPanel1.Controls.Add(Me.Notesyrlst)
        Me.NotesPanel1.Controls.Add(Me.NotesMaintxbx)
        Me.NotesPanel1.Controls.Add(Me.MenuStrip1)
        Me.NotesPanel1.ForeColor = System.Drawing.Color.Gold
        Me.NotesPanel1.Location = New System.Drawing.Point(100, 155)
        Me.NotesPanel1.Name = "NotesPanel1"
        Me.NotesPanel1.Size = New System.Drawing.Size(97, 67)
        Me.NotesPanel1.TabIndex = 77
        Me.NotesPanel1.Visible = False
        '
        'notfoundlbl
        '
        Me.notfoundlbl.AutoSize = True
        Me.notfoundlbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.notfoundlbl.Location = New System.Drawing.Point(611, 11)
        Me.notfoundlbl.Name = "notfoundlbl"
        Me.notfoundlbl.Size = New System.Drawing.Size(54, 13)
        Me.notfoundlbl.TabIndex = 9
        Me.notfoundlbl.Text = "Not found"
        Me.notfoundlbl.Visible = False
        '
        'Button1
        '
        Me.Button1.AutoSize = True
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button1.Location = New System.Drawing.Point(617, 36)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(38, 27)
        Me.Button1.TabIndex = 8
        Me.Button1.Text = "Go"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(324, 42)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(73, 15)
        Me.Label16.TabIndex = 7
        Me.Label16.Text = "Search for"
        '
        'Noteshelplbl
        '
        Me.Noteshelplbl.AutoSize = True
        Me.Noteshelplbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Noteshelplbl.Location = New System.Drawing.Point(165, 56)
        Me.Noteshelplbl.Name = "Noteshelplbl"
        Me.Noteshelplbl.Size = New System.Drawing.Size(346, 195)
        Me.Noteshelplbl.TabIndex = 5
        Me.Noteshelplbl.Text = resources.GetString("Noteshelplbl.Text")
        Me.Noteshelplbl.Visible = False
        '
        'Notessavedlbl
        '
        Me.Notessavedlbl.AutoSize = True
        Me.Notessavedlbl.Location = New System.Drawing.Point(148, 28)
        Me.Notessavedlbl.Name = "Notessavedlbl"
        Me.Notessavedlbl.Size = New System.Drawing.Size(87, 15)
        Me.Notessavedlbl.TabIndex = 4
        Me.Notessavedlbl.Text = "Notes Saved"
        Me.Notessavedlbl.Visible = False
        '
        'Notesyrlst
        '
        Me.Notesyrlst.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Notesyrlst.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Notesyrlst.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Notesyrlst.ForeColor = System.Drawing.Color.Gold
        Me.Notesyrlst.FormattingEnabled = True
        Me.Notesyrlst.ItemHeight = 15
        Me.Notesyrlst.Location = New System.Drawing.Point(19, 89)
        Me.Notesyrlst.Name = "Notesyrlst"
        Me.Notesyrlst.Size = New System.Drawing.Size(59, 330)
        Me.Notesyrlst.Sorted = True
        Me.Notesyrlst.TabIndex = 2
        Me.Notesyrlst.TabStop = False
        Me.Notesyrlst.UseTabStops = False
        '
        'NotesMaintxbx
        '
        Me.NotesMaintxbx.AcceptsTab = True
        Me.NotesMaintxbx.BackColor = System.Drawing.Color.Cornsilk
        Me.NotesMaintxbx.EnableAutoDragDrop = True
        Me.NotesMaintxbx.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NotesMaintxbx.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.NotesMaintxbx.Location = New System.Drawing.Point(88, 70)
        Me.NotesMaintxbx.MaxLength = 5000
        Me.NotesMaintxbx.Name = "NotesMaintxbx"
        Me.NotesMaintxbx.ShowSelectionMargin = True
        Me.NotesMaintxbx.Size = New System.Drawing.Size(653, 423)
        Me.NotesMaintxbx.TabIndex = 1
        Me.NotesMaintxbx.Text = ""
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackgroundImage = CType(resources.GetObject("MenuStrip1.BackgroundImage"), System.Drawing.Image)
        Me.MenuStrip1.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Underline)
        Me.MenuStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NotesExitToolStripMenuItem, Me.NotesSaveToolStripMenuItem, Me.NotesUndoToolStripMenuItem, Me.NotesRedoToolStripMenuItem, Me.NotesPrintToolStripMenuItem, Me.PrintPreveiwToolStripMenuItem, Me.HelpToolStripMenuItem, Me.FontToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Margin = New System.Windows.Forms.Padding(5)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(10, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(741, 27)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'NotesExitToolStripMenuItem
        '
        Me.NotesExitToolStripMenuItem.ForeColor = System.Drawing.Color.Gold
        Me.NotesExitToolStripMenuItem.Name = "NotesExitToolStripMenuItem"
        Me.NotesExitToolStripMenuItem.Size = New System.Drawing.Size(42, 23)
        Me.NotesExitToolStripMenuItem.Text = "Exit"
        '
        'NotesSaveToolStripMenuItem
        '
        Me.NotesSaveToolStripMenuItem.ForeColor = System.Drawing.Color.Gold
        Me.NotesSaveToolStripMenuItem.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.NotesSaveToolStripMenuItem.Name = "NotesSaveToolStripMenuItem"
        Me.NotesSaveToolStripMenuItem.Size = New System.Drawing.Size(49, 23)
        Me.NotesSaveToolStripMenuItem.Text = "Save"
        Me.NotesSaveToolStripMenuItem.ToolTipText = "Enter Year in Yellow box" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Before saving New file"
        '
        'NotesUndoToolStripMenuItem
        '
        Me.NotesUndoToolStripMenuItem.ForeColor = System.Drawing.Color.Gold
        Me.NotesUndoToolStripMenuItem.Name = "NotesUndoToolStripMenuItem"
        Me.NotesUndoToolStripMenuItem.Size = New System.Drawing.Size(55, 23)
        Me.NotesUndoToolStripMenuItem.Text = "Undo"
        Me.NotesUndoToolStripMenuItem.ToolTipText = "Undo last text changes"
        '
        'NotesRedoToolStripMenuItem
        '
        Me.NotesRedoToolStripMenuItem.ForeColor = System.Drawing.Color.Gold
        Me.NotesRedoToolStripMenuItem.Name = "NotesRedoToolStripMenuItem"
        Me.NotesRedoToolStripMenuItem.Size = New System.Drawing.Size(52, 23)
        Me.NotesRedoToolStripMenuItem.Text = "Redo"
        Me.NotesRedoToolStripMenuItem.ToolTipText = "Redo Undo"
        '
        'NotesPrintToolStripMenuItem
        '
        Me.NotesPrintToolStripMenuItem.ForeColor = System.Drawing.Color.Gold
        Me.NotesPrintToolStripMenuItem.Name = "NotesPrintToolStripMenuItem"
        Me.NotesPrintToolStripMenuItem.Size = New System.Drawing.Size(50, 23)
        Me.NotesPrintToolStripMenuItem.Text = "Print"
        '
        'PrintPreveiwToolStripMenuItem
        '
        Me.PrintPreveiwToolStripMenuItem.ForeColor = System.Drawing.Color.Gold
        Me.PrintPreveiwToolStripMenuItem.Name = "PrintPreveiwToolStripMenuItem"
        Me.PrintPreveiwToolStripMenuItem.Size = New System.Drawing.Size(101, 23)
        Me.PrintPreveiwToolStripMenuItem.Text = "Print Preview"
        Me.PrintPreveiwToolStripMenuItem.ToolTipText = "View Page as will be printed"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.ForeColor = System.Drawing.Color.Gold
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(49, 23)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'FontToolStripMenuItem
        '
        Me.FontToolStripMenuItem.BackColor = System.Drawing.Color.Transparent
        Me.FontToolStripMenuItem.ForeColor = System.Drawing.Color.Gold
        Me.FontToolStripMenuItem.Name = "FontToolStripMenuItem"
        Me.FontToolStripMenuItem.Size = New System.Drawing.Size(49, 23)
        Me.FontToolStripMenuItem.Text = "Font"
        Me.FontToolStripMenuItem.ToolTipText = "Use Print Preview Before" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Printing After changing" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "font."
        '
        'ToolStrip
        '
        Me.ToolStrip.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip.BackgroundImage = CType(resources.GetObject("ToolStrip.BackgroundImage"), System.Drawing.Image)
        Me.ToolStrip.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Underline)
        Me.ToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator11, Me.ToolStripEditlistsbtn, Me.ToolStripSeparator6, Me.ToolStripweights, Me.ToolStripSeparator10, Me.ToolStripCLIA, Me.ToolStripSeparator7, Me.PastureStripButton, Me.ToolStripSeparator2, Me.Notetoolstrbtn, Me.ToolStripSeparator1, Me.ToolStripSearchbtn, Me.ToolStripSeparator9, Me.ToolStripherds, Me.ToolStripSeparator3, Me.ToolStripTreatments, Me.ToolStripSeparator4, Me.ToolStripBulls})
        Me.ToolStrip.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.ToolStrip.Location = New System.Drawing.Point(3, 27)
        Me.ToolStrip.Margin = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ToolStrip.Size = New System.Drawing.Size(1372, 27)
        Me.ToolStrip.TabIndex = 6
        Me.ToolStrip.Text = "ToolStrip"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.ForeColor = System.Drawing.Color.Crimson
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripEditlistsbtn
        '
        Me.ToolStripEditlistsbtn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ToolStripEditlistsbtn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripEditlistsbtn.Font = New System.Drawing.Font("Segoe UI", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripEditlistsbtn.ForeColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ToolStripEditlistsbtn.Image = CType(resources.GetObject("ToolStripEditlistsbtn.Image"), System.Drawing.Image)
        Me.ToolStripEditlistsbtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripEditlistsbtn.Name = "ToolStripEditlistsbtn"
        Me.ToolStripEditlistsbtn.Size = New System.Drawing.Size(76, 24)
        Me.ToolStripEditlistsbtn.Text = "Edit Lists"
        Me.ToolStripEditlistsbtn.ToolTipText = "Edit your popup lists" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "& Bulls and pastures"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.ForeColor = System.Drawing.Color.Crimson
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripweights
        '
        Me.ToolStripweights.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripweights.Font = New System.Drawing.Font("Segoe UI", 11.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.ToolStripweights.ForeColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ToolStripweights.Image = CType(resources.GetObject("ToolStripweights.Image"), System.Drawing.Image)
        Me.ToolStripweights.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripweights.Name = "ToolStripweights"
        Me.ToolStripweights.Size = New System.Drawing.Size(112, 24)
        Me.ToolStripweights.Text = "Enter Weights"
        Me.ToolStripweights.ToolTipText = "Enter  Weaning Weights"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripCLIA
        '
        Me.ToolStripCLIA.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripCLIA.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CalvesToolStripMenuItem, Me.CullCowsToolStripMenuItem, Me.RetireTagsToolStripMenuItem, Me.CrossRefToolStripMenuItem, Me.MoveINToolStripMenuItem, Me.MoveOutToolStripMenuItem})
        Me.ToolStripCLIA.Font = New System.Drawing.Font("Segoe UI", 11.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.ToolStripCLIA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ToolStripCLIA.Image = CType(resources.GetObject("ToolStripCLIA.Image"), System.Drawing.Image)
        Me.ToolStripCLIA.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripCLIA.Name = "ToolStripCLIA"
        Me.ToolStripCLIA.Size = New System.Drawing.Size(104, 24)
        Me.ToolStripCLIA.Text = "CCIA Forms"
        Me.ToolStripCLIA.ToolTipText = "Batch Entry & " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "or Create file for " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "CCIA Web site."
        '
        'CalvesToolStripMenuItem
        '
        Me.CalvesToolStripMenuItem.ForeColor = System.Drawing.Color.Maroon
        Me.CalvesToolStripMenuItem.Name = "CalvesToolStripMenuItem"
        Me.CalvesToolStripMenuItem.Size = New System.Drawing.Size(168, 24)
        Me.CalvesToolStripMenuItem.Text = "Calves Yearly"
        Me.CalvesToolStripMenuItem.ToolTipText = "Enter CCIA#'s and/or" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Create an upload file " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for CLIA website."
        '
        'CullCowsToolStripMenuItem
        '
        Me.CullCowsToolStripMenuItem.ForeColor = System.Drawing.Color.Maroon
        Me.CullCowsToolStripMenuItem.Name = "CullCowsToolStripMenuItem"
        Me.CullCowsToolStripMenuItem.Size = New System.Drawing.Size(168, 24)
        Me.CullCowsToolStripMenuItem.Text = "Cull Cows"
        Me.CullCowsToolStripMenuItem.ToolTipText = "Create an upload file" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for unregisterd Cows" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "& Bulls for " & _
            "CLIA Web" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "site."
        '
        'RetireTagsToolStripMenuItem
        '
        Me.RetireTagsToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RetireTagsToolStripMenuItem.Name = "RetireTagsToolStripMenuItem"
        Me.RetireTagsToolStripMenuItem.Size = New System.Drawing.Size(168, 24)
        Me.RetireTagsToolStripMenuItem.Text = "Retire Tags"
        Me.RetireTagsToolStripMenuItem.ToolTipText = "Create files for CLIA" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to Remove  tags of " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "dead animals that" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "have been ve" & _
            "rified" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'CrossRefToolStripMenuItem
        '
        Me.CrossRefToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CrossRefToolStripMenuItem.Name = "CrossRefToolStripMenuItem"
        Me.CrossRefToolStripMenuItem.Size = New System.Drawing.Size(168, 24)
        Me.CrossRefToolStripMenuItem.Text = "CrossRef"
        Me.CrossRefToolStripMenuItem.ToolTipText = "Create file for CLIA to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Replace lost tags that" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "are " & _
            " Age Verified, with" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "new tags." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'MoveINToolStripMenuItem
        '
        Me.MoveINToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MoveINToolStripMenuItem.Name = "MoveINToolStripMenuItem"
        Me.MoveINToolStripMenuItem.Size = New System.Drawing.Size(168, 24)
        Me.MoveINToolStripMenuItem.Text = "Move IN"
        Me.MoveINToolStripMenuItem.ToolTipText = "Use for replacments or feeders" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "you have bought. Or use to put" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Tag reader" & _
            " CCIA#s  or session " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "scale weights to your Herd files."
        '
        'MoveOutToolStripMenuItem
        '
        Me.MoveOutToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MoveOutToolStripMenuItem.Name = "MoveOutToolStripMenuItem"
        Me.MoveOutToolStripMenuItem.Size = New System.Drawing.Size(168, 24)
        Me.MoveOutToolStripMenuItem.Text = "Move Out"
        Me.MoveOutToolStripMenuItem.ToolTipText = "Use after sale of Cattle to inform " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the CLIA you no longer have them. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "CCIA#s must be on " & _
            "file."
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.ForeColor = System.Drawing.Color.Crimson
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 27)
        '
        'PastureStripButton
        '
        Me.PastureStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.PastureStripButton.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BreedingToolStripMenuItem, Me.GrazingToolStripMenuItem})
        Me.PastureStripButton.Font = New System.Drawing.Font("Segoe UI", 11.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.PastureStripButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PastureStripButton.Image = CType(resources.GetObject("PastureStripButton.Image"), System.Drawing.Image)
        Me.PastureStripButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PastureStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PastureStripButton.Name = "PastureStripButton"
        Me.PastureStripButton.Size = New System.Drawing.Size(132, 24)
        Me.PastureStripButton.Text = "Send to Pasture"
        Me.PastureStripButton.ToolTipText = "Select Breeding Pastures" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for Bulls & Cows" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Enter New bulls " & _
            "to Lists" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Before using"
        '
        'BreedingToolStripMenuItem
        '
        Me.BreedingToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BreedingToolStripMenuItem.Name = "BreedingToolStripMenuItem"
        Me.BreedingToolStripMenuItem.Size = New System.Drawing.Size(141, 24)
        Me.BreedingToolStripMenuItem.Text = "Breeding"
        '
        'GrazingToolStripMenuItem
        '
        Me.GrazingToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GrazingToolStripMenuItem.Name = "GrazingToolStripMenuItem"
        Me.GrazingToolStripMenuItem.Size = New System.Drawing.Size(141, 24)
        Me.GrazingToolStripMenuItem.Text = "Grazing"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.ForeColor = System.Drawing.Color.Crimson
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 27)
        '
        'Notetoolstrbtn
        '
        Me.Notetoolstrbtn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Notetoolstrbtn.Font = New System.Drawing.Font("Segoe UI", 11.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.Notetoolstrbtn.ForeColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Notetoolstrbtn.Image = CType(resources.GetObject("Notetoolstrbtn.Image"), System.Drawing.Image)
        Me.Notetoolstrbtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Notetoolstrbtn.Name = "Notetoolstrbtn"
        Me.Notetoolstrbtn.Size = New System.Drawing.Size(93, 24)
        Me.Notetoolstrbtn.Text = "Herd Notes"
        Me.Notetoolstrbtn.ToolTipText = "A yearly note pad"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.ForeColor = System.Drawing.Color.Crimson
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripSearchbtn
        '
        Me.ToolStripSearchbtn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripSearchbtn.Font = New System.Drawing.Font("Segoe UI", 11.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.ToolStripSearchbtn.ForeColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ToolStripSearchbtn.Image = CType(resources.GetObject("ToolStripSearchbtn.Image"), System.Drawing.Image)
        Me.ToolStripSearchbtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSearchbtn.Name = "ToolStripSearchbtn"
        Me.ToolStripSearchbtn.Size = New System.Drawing.Size(97, 24)
        Me.ToolStripSearchbtn.Text = "Search Herd"
        Me.ToolStripSearchbtn.ToolTipText = "      Search for " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Assemble and Print " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cattle from your herd" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "*Wait for Sear" & _
            "ch to Load" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "after Clicking"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.ForeColor = System.Drawing.Color.Crimson
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripherds
        '
        Me.ToolStripherds.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripherds.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripherds.Font = New System.Drawing.Font("Segoe UI", 11.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.ToolStripherds.ForeColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ToolStripherds.Image = CType(resources.GetObject("ToolStripherds.Image"), System.Drawing.Image)
        Me.ToolStripherds.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripherds.Name = "ToolStripherds"
        Me.ToolStripherds.Size = New System.Drawing.Size(54, 24)
        Me.ToolStripherds.Text = "Herds"
        Me.ToolStripherds.Visible = False
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripTreatments
        '
        Me.ToolStripTreatments.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ToolStripTreatments.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripTreatments.Font = New System.Drawing.Font("Segoe UI", 11.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.ToolStripTreatments.ForeColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ToolStripTreatments.Image = CType(resources.GetObject("ToolStripTreatments.Image"), System.Drawing.Image)
        Me.ToolStripTreatments.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripTreatments.Name = "ToolStripTreatments"
        Me.ToolStripTreatments.Size = New System.Drawing.Size(133, 24)
        Me.ToolStripTreatments.Text = "Mass Treatments"
        Me.ToolStripTreatments.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripBulls
        '
        Me.ToolStripBulls.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripBulls.Font = New System.Drawing.Font("Segoe UI", 11.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.ToolStripBulls.ForeColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ToolStripBulls.Image = CType(resources.GetObject("ToolStripBulls.Image"), System.Drawing.Image)
        Me.ToolStripBulls.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripBulls.Name = "ToolStripBulls"
        Me.ToolStripBulls.Size = New System.Drawing.Size(47, 24)
        Me.ToolStripBulls.Text = "Bulls"
        Me.ToolStripBulls.ToolTipText = "Bulls Record Sheet"
        '
        'MenuStrip
        '
        Me.MenuStrip.BackgroundImage = CType(resources.GetObject("MenuStrip.BackgroundImage"), System.Drawing.Image)
        Me.MenuStrip.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MenuStrip.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.MenuStrip.GripMargin = New System.Windows.Forms.Padding(2, 0, 0, 2)
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitHerdBooksToolStripMenuItem, Me.ToolsMenu, Me.HelpMenu, Me.ActiveCowListToolStripMenuItem, Me.MinimizeToolStripMenuItem})
        Me.MenuStrip.Location = New System.Drawing.Point(3, 3)
        Me.MenuStrip.Margin = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Padding = New System.Windows.Forms.Padding(7, 0, 0, 0)
        Me.MenuStrip.ShowItemToolTips = True
        Me.MenuStrip.Size = New System.Drawing.Size(1372, 24)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'ExitHerdBooksToolStripMenuItem
        '
        Me.ExitHerdBooksToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Bold)
        Me.ExitHerdBooksToolStripMenuItem.ForeColor = System.Drawing.Color.Yellow
        Me.ExitHerdBooksToolStripMenuItem.Image = CType(resources.GetObject("ExitHerdBooksToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ExitHerdBooksToolStripMenuItem.Name = "ExitHerdBooksToolStripMenuItem"
        Me.ExitHerdBooksToolStripMenuItem.Size = New System.Drawing.Size(148, 24)
        Me.ExitHerdBooksToolStripMenuItem.Text = "Exit Herd Books"
        '
        'ToolsMenu
        '
        Me.ToolsMenu.BackColor = System.Drawing.Color.Transparent
        Me.ToolsMenu.CheckOnClick = True
        Me.ToolsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SetDirectoryForFilesToolStripMenuItem, Me.TagSystemMenuItem, Me.MultipleHerdsTaggingToolStripMenuItem, Me.DeleteCalfToolStripMenuItem, Me.RestoreACulledCowToHerdToolStripMenuItem, Me.ChangeCowNameToolStripMenuItem, Me.BackupfilesTStrip, Me.RestoreFromBackupToolStripMenuItem, Me.UseCalculatorToolStripMenuItem, Me.ChangeMyNameToolStripMenuItem, Me.MoveCowToAnotherHerdToolStripMenuItem, Me.DeleteAHerdYouHaveAddedToolStripMenuItem, Me.VeiwPhotosToolStripMenuItem, Me.ImportAcsvFileToolStripMenuItem, Me.AboutHerdBooksToolStripMenuItem, Me.SeeCustomerAgrementsToolStripMenuItem, Me.GraphsToolStripMenuItem, Me.MakeACavlingBookToolStripMenuItem, Me.UseTestHerdforTrialToolStripMenuItem, Me.ChangeCountryRFIDToolStripMenuItem, Me.ChangeColoursToolStripMenuItem, Me.TurnTipsOnOffToolStripMenuItem, Me.SortActiveCowlistToolStripMenuItem, Me.RFIDentry})
        Me.ToolsMenu.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Bold)
        Me.ToolsMenu.ForeColor = System.Drawing.Color.Gold
        Me.ToolsMenu.Name = "ToolsMenu"
        Me.ToolsMenu.Size = New System.Drawing.Size(62, 24)
        Me.ToolsMenu.Text = " Tools"
        Me.ToolsMenu.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ToolsMenu.ToolTipText = "More forms"
        '
        'SetDirectoryForFilesToolStripMenuItem
        '
        Me.SetDirectoryForFilesToolStripMenuItem.BackColor = System.Drawing.Color.SaddleBrown
        Me.SetDirectoryForFilesToolStripMenuItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SetDirectoryForFilesToolStripMenuItem.ForeColor = System.Drawing.Color.Yellow
        Me.SetDirectoryForFilesToolStripMenuItem.Name = "SetDirectoryForFilesToolStripMenuItem"
        Me.SetDirectoryForFilesToolStripMenuItem.Size = New System.Drawing.Size(342, 24)
        Me.SetDirectoryForFilesToolStripMenuItem.Text = "Create or Find your Herd"
        Me.SetDirectoryForFilesToolStripMenuItem.ToolTipText = "Creates HerdFiles in a chosen location." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Use to  Add another Herd." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Fin" & _
            "ds and resets the Working directory to " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "use Herd files stored in another location"
        '
        'TagSystemMenuItem
        '
        Me.TagSystemMenuItem.BackColor = System.Drawing.Color.Maroon
        Me.TagSystemMenuItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TagSystemMenuItem.ForeColor = System.Drawing.Color.Yellow
        Me.TagSystemMenuItem.Image = CType(resources.GetObject("TagSystemMenuItem.Image"), System.Drawing.Image)
        Me.TagSystemMenuItem.Name = "TagSystemMenuItem"
        Me.TagSystemMenuItem.Size = New System.Drawing.Size(342, 24)
        Me.TagSystemMenuItem.Text = "Set Tagging system"
        Me.TagSystemMenuItem.ToolTipText = "Saves the way you tag your calves" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to make entries easier." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "You will" & _
            " need to Set & Save for some " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "forms to work properly."
        '
        'MultipleHerdsTaggingToolStripMenuItem
        '
        Me.MultipleHerdsTaggingToolStripMenuItem.BackColor = System.Drawing.Color.Maroon
        Me.MultipleHerdsTaggingToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 11.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.MultipleHerdsTaggingToolStripMenuItem.ForeColor = System.Drawing.Color.Yellow
        Me.MultipleHerdsTaggingToolStripMenuItem.Name = "MultipleHerdsTaggingToolStripMenuItem"
        Me.MultipleHerdsTaggingToolStripMenuItem.Size = New System.Drawing.Size(342, 24)
        Me.MultipleHerdsTaggingToolStripMenuItem.Text = "Multiple Herds tagging"
        Me.MultipleHerdsTaggingToolStripMenuItem.ToolTipText = "Link Herds together " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for tagging calves."
        '
        'DeleteCalfToolStripMenuItem
        '
        Me.DeleteCalfToolStripMenuItem.BackColor = System.Drawing.Color.SaddleBrown
        Me.DeleteCalfToolStripMenuItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeleteCalfToolStripMenuItem.ForeColor = System.Drawing.Color.Yellow
        Me.DeleteCalfToolStripMenuItem.Image = CType(resources.GetObject("DeleteCalfToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DeleteCalfToolStripMenuItem.Name = "DeleteCalfToolStripMenuItem"
        Me.DeleteCalfToolStripMenuItem.Size = New System.Drawing.Size(342, 24)
        Me.DeleteCalfToolStripMenuItem.Text = "Delete Calf*"
        Me.DeleteCalfToolStripMenuItem.ToolTipText = "Deletes the calf currently " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "displayed from records."
        '
        'RestoreACulledCowToHerdToolStripMenuItem
        '
        Me.RestoreACulledCowToHerdToolStripMenuItem.BackColor = System.Drawing.Color.SaddleBrown
        Me.RestoreACulledCowToHerdToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 11.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.RestoreACulledCowToHerdToolStripMenuItem.ForeColor = System.Drawing.Color.Gold
        Me.RestoreACulledCowToHerdToolStripMenuItem.Name = "RestoreACulledCowToHerdToolStripMenuItem"
        Me.RestoreACulledCowToHerdToolStripMenuItem.Size = New System.Drawing.Size(342, 24)
        Me.RestoreACulledCowToHerdToolStripMenuItem.Text = "Restore a Culled Cow to Herd"
        Me.RestoreACulledCowToHerdToolStripMenuItem.ToolTipText = "Cows are culled in Send to Pasture" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "They can only be reinstated  here."
        '
        'ChangeCowNameToolStripMenuItem
        '
        Me.ChangeCowNameToolStripMenuItem.BackColor = System.Drawing.Color.SaddleBrown
        Me.ChangeCowNameToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 11.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.ChangeCowNameToolStripMenuItem.ForeColor = System.Drawing.Color.Gold
        Me.ChangeCowNameToolStripMenuItem.Name = "ChangeCowNameToolStripMenuItem"
        Me.ChangeCowNameToolStripMenuItem.Size = New System.Drawing.Size(342, 24)
        Me.ChangeCowNameToolStripMenuItem.Text = "Change cow name*"
        Me.ChangeCowNameToolStripMenuItem.ToolTipText = "Change Name of A Culled cow" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to reuse Name For Replacement." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Tip- put a 1 " & _
            "or 2 at start of tag#."
        '
        'BackupfilesTStrip
        '
        Me.BackupfilesTStrip.BackColor = System.Drawing.Color.Maroon
        Me.BackupfilesTStrip.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BackupSuggestionsToolStripMenuItem, Me.PerformBackupToolStripMenuItem})
        Me.BackupfilesTStrip.Font = New System.Drawing.Font("Segoe UI", 11.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.BackupfilesTStrip.ForeColor = System.Drawing.Color.Gold
        Me.BackupfilesTStrip.Image = CType(resources.GetObject("BackupfilesTStrip.Image"), System.Drawing.Image)
        Me.BackupfilesTStrip.Name = "BackupfilesTStrip"
        Me.BackupfilesTStrip.Size = New System.Drawing.Size(342, 24)
        Me.BackupfilesTStrip.Text = "Backup HerdBook"
        Me.BackupfilesTStrip.ToolTipText = "You must have formed files" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Before using"
        '
        'BackupSuggestionsToolStripMenuItem
        '
        Me.BackupSuggestionsToolStripMenuItem.Name = "BackupSuggestionsToolStripMenuItem"
        Me.BackupSuggestionsToolStripMenuItem.Size = New System.Drawing.Size(217, 24)
        Me.BackupSuggestionsToolStripMenuItem.Text = "Backup suggestions"
        '
        'PerformBackupToolStripMenuItem
        '
        Me.PerformBackupToolStripMenuItem.Name = "PerformBackupToolStripMenuItem"
        Me.PerformBackupToolStripMenuItem.Size = New System.Drawing.Size(217, 24)
        Me.PerformBackupToolStripMenuItem.Text = "Perform Backup"
        '
        'RestoreFromBackupToolStripMenuItem
        '
        Me.RestoreFromBackupToolStripMenuItem.BackColor = System.Drawing.Color.Maroon
        Me.RestoreFromBackupToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 11.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.RestoreFromBackupToolStripMenuItem.ForeColor = System.Drawing.Color.Gold
        Me.RestoreFromBackupToolStripMenuItem.Name = "RestoreFromBackupToolStripMenuItem"
        Me.RestoreFromBackupToolStripMenuItem.Size = New System.Drawing.Size(342, 24)
        Me.RestoreFromBackupToolStripMenuItem.Text = "Restore  Files From Backup"
        Me.RestoreFromBackupToolStripMenuItem.ToolTipText = "You must have Backed up " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Files Before using."
        '
        'UseCalculatorToolStripMenuItem
        '
        Me.UseCalculatorToolStripMenuItem.BackColor = System.Drawing.Color.SaddleBrown
        Me.UseCalculatorToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 11.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.UseCalculatorToolStripMenuItem.ForeColor = System.Drawing.Color.Gold
        Me.UseCalculatorToolStripMenuItem.Name = "UseCalculatorToolStripMenuItem"
        Me.UseCalculatorToolStripMenuItem.Size = New System.Drawing.Size(342, 24)
        Me.UseCalculatorToolStripMenuItem.Text = "Use Calculator"
        Me.UseCalculatorToolStripMenuItem.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.UseCalculatorToolStripMenuItem.ToolTipText = "Use Windows calculator." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "It has no interaction with" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Herd" & _
            "Books other than copy" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and paste."
        '
        'ChangeMyNameToolStripMenuItem
        '
        Me.ChangeMyNameToolStripMenuItem.BackColor = System.Drawing.Color.SaddleBrown
        Me.ChangeMyNameToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 11.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.ChangeMyNameToolStripMenuItem.ForeColor = System.Drawing.Color.Gold
        Me.ChangeMyNameToolStripMenuItem.Name = "ChangeMyNameToolStripMenuItem"
        Me.ChangeMyNameToolStripMenuItem.Size = New System.Drawing.Size(342, 24)
        Me.ChangeMyNameToolStripMenuItem.Text = "Change Name on Printed pages"
        Me.ChangeMyNameToolStripMenuItem.ToolTipText = "Change Your Name on" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the Header of pages you " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "print."
        '
        'MoveCowToAnotherHerdToolStripMenuItem
        '
        Me.MoveCowToAnotherHerdToolStripMenuItem.BackColor = System.Drawing.Color.Maroon
        Me.MoveCowToAnotherHerdToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 11.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.MoveCowToAnotherHerdToolStripMenuItem.ForeColor = System.Drawing.Color.Gold
        Me.MoveCowToAnotherHerdToolStripMenuItem.Name = "MoveCowToAnotherHerdToolStripMenuItem"
        Me.MoveCowToAnotherHerdToolStripMenuItem.Size = New System.Drawing.Size(342, 24)
        Me.MoveCowToAnotherHerdToolStripMenuItem.Text = "Delete or Move Cows to another Herd"
        Me.MoveCowToAnotherHerdToolStripMenuItem.ToolTipText = "Also--Change past cows names to reuse Names"
        '
        'DeleteAHerdYouHaveAddedToolStripMenuItem
        '
        Me.DeleteAHerdYouHaveAddedToolStripMenuItem.BackColor = System.Drawing.Color.Maroon
        Me.DeleteAHerdYouHaveAddedToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 11.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.DeleteAHerdYouHaveAddedToolStripMenuItem.ForeColor = System.Drawing.Color.Gold
        Me.DeleteAHerdYouHaveAddedToolStripMenuItem.Name = "DeleteAHerdYouHaveAddedToolStripMenuItem"
        Me.DeleteAHerdYouHaveAddedToolStripMenuItem.Size = New System.Drawing.Size(342, 24)
        Me.DeleteAHerdYouHaveAddedToolStripMenuItem.Text = "Delete a Herd you have Added"
        Me.DeleteAHerdYouHaveAddedToolStripMenuItem.ToolTipText = "Caution--Move any Cows you want to Keep " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "from this herd to another before " & _
            "deleting."
        '
        'VeiwPhotosToolStripMenuItem
        '
        Me.VeiwPhotosToolStripMenuItem.BackColor = System.Drawing.Color.SaddleBrown
        Me.VeiwPhotosToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 11.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.VeiwPhotosToolStripMenuItem.ForeColor = System.Drawing.Color.Gold
        Me.VeiwPhotosToolStripMenuItem.Name = "VeiwPhotosToolStripMenuItem"
        Me.VeiwPhotosToolStripMenuItem.Size = New System.Drawing.Size(342, 24)
        Me.VeiwPhotosToolStripMenuItem.Text = "Search Photos"
        Me.VeiwPhotosToolStripMenuItem.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.VeiwPhotosToolStripMenuItem.ToolTipText = "Find a cow by her picture "
        '
        'ImportAcsvFileToolStripMenuItem
        '
        Me.ImportAcsvFileToolStripMenuItem.BackColor = System.Drawing.Color.SaddleBrown
        Me.ImportAcsvFileToolStripMenuItem.ForeColor = System.Drawing.Color.Gold
        Me.ImportAcsvFileToolStripMenuItem.Name = "ImportAcsvFileToolStripMenuItem"
        Me.ImportAcsvFileToolStripMenuItem.Size = New System.Drawing.Size(342, 24)
        Me.ImportAcsvFileToolStripMenuItem.Text = "Import a .csv file"
        Me.ImportAcsvFileToolStripMenuItem.ToolTipText = "Import data from a spread sheet" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "that has been saved in a .csv file"
        '
        'AboutHerdBooksToolStripMenuItem
        '
        Me.AboutHerdBooksToolStripMenuItem.BackColor = System.Drawing.Color.Maroon
        Me.AboutHerdBooksToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 11.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.AboutHerdBooksToolStripMenuItem.ForeColor = System.Drawing.Color.Orange
        Me.AboutHerdBooksToolStripMenuItem.Name = "AboutHerdBooksToolStripMenuItem"
        Me.AboutHerdBooksToolStripMenuItem.Size = New System.Drawing.Size(342, 24)
        Me.AboutHerdBooksToolStripMenuItem.Text = "About Herd Books"
        Me.AboutHerdBooksToolStripMenuItem.ToolTipText = "And Customer Page"
        '
        'SeeCustomerAgrementsToolStripMenuItem
        '
        Me.SeeCustomerAgrementsToolStripMenuItem.BackColor = System.Drawing.Color.Maroon
        Me.SeeCustomerAgrementsToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 11.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.SeeCustomerAgrementsToolStripMenuItem.ForeColor = System.Drawing.Color.Orange
        Me.SeeCustomerAgrementsToolStripMenuItem.Name = "SeeCustomerAgrementsToolStripMenuItem"
        Me.SeeCustomerAgrementsToolStripMenuItem.Size = New System.Drawing.Size(342, 24)
        Me.SeeCustomerAgrementsToolStripMenuItem.Text = "See Herd Books Agreement"
        '
        'GraphsToolStripMenuItem
        '
        Me.GraphsToolStripMenuItem.BackColor = System.Drawing.Color.Maroon
        Me.GraphsToolStripMenuItem.ForeColor = System.Drawing.Color.Yellow
        Me.GraphsToolStripMenuItem.Name = "GraphsToolStripMenuItem"
        Me.GraphsToolStripMenuItem.Size = New System.Drawing.Size(342, 24)
        Me.GraphsToolStripMenuItem.Text = "Breeding Cycle Graphs"
        Me.GraphsToolStripMenuItem.ToolTipText = "Graphs showing Births by cycles." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Also avdg by pastures" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Compare by Year or by" & _
            " Pastures/year." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Printable--two years at a time."
        '
        'MakeACavlingBookToolStripMenuItem
        '
        Me.MakeACavlingBookToolStripMenuItem.BackColor = System.Drawing.Color.SaddleBrown
        Me.MakeACavlingBookToolStripMenuItem.ForeColor = System.Drawing.Color.Gold
        Me.MakeACavlingBookToolStripMenuItem.Image = Global.WindowsApplication1.My.Resources.Resources.calfbook1
        Me.MakeACavlingBookToolStripMenuItem.Name = "MakeACavlingBookToolStripMenuItem"
        Me.MakeACavlingBookToolStripMenuItem.Size = New System.Drawing.Size(342, 24)
        Me.MakeACavlingBookToolStripMenuItem.Text = "Make a Calving Book"
        Me.MakeACavlingBookToolStripMenuItem.ToolTipText = "printer, paper & scissors  "
        '
        'UseTestHerdforTrialToolStripMenuItem
        '
        Me.UseTestHerdforTrialToolStripMenuItem.BackColor = System.Drawing.Color.SaddleBrown
        Me.UseTestHerdforTrialToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TestherdInfoToolStripMenuItem})
        Me.UseTestHerdforTrialToolStripMenuItem.ForeColor = System.Drawing.Color.Orange
        Me.UseTestHerdforTrialToolStripMenuItem.Image = Global.WindowsApplication1.My.Resources.Resources.calf_copy
        Me.UseTestHerdforTrialToolStripMenuItem.Name = "UseTestHerdforTrialToolStripMenuItem"
        Me.UseTestHerdforTrialToolStripMenuItem.Size = New System.Drawing.Size(342, 24)
        Me.UseTestHerdforTrialToolStripMenuItem.Text = "Use Test Herd (for trial)"
        Me.UseTestHerdforTrialToolStripMenuItem.ToolTipText = "To use or to Stop using Test Herd"
        '
        'TestherdInfoToolStripMenuItem
        '
        Me.TestherdInfoToolStripMenuItem.BackColor = System.Drawing.Color.SaddleBrown
        Me.TestherdInfoToolStripMenuItem.ForeColor = System.Drawing.Color.Yellow
        Me.TestherdInfoToolStripMenuItem.Name = "TestherdInfoToolStripMenuItem"
        Me.TestherdInfoToolStripMenuItem.Size = New System.Drawing.Size(171, 24)
        Me.TestherdInfoToolStripMenuItem.Text = "Testherd info"
        Me.TestherdInfoToolStripMenuItem.ToolTipText = "About Test herd"
        '
        'ChangeCountryRFIDToolStripMenuItem
        '
        Me.ChangeCountryRFIDToolStripMenuItem.BackColor = System.Drawing.Color.DarkRed
        Me.ChangeCountryRFIDToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToCanadaToolStripMenuItem, Me.ToUSAToolStripMenuItem, Me.CountryOfOriginToolStripMenuItem})
        Me.ChangeCountryRFIDToolStripMenuItem.ForeColor = System.Drawing.Color.Gold
        Me.ChangeCountryRFIDToolStripMenuItem.Name = "ChangeCountryRFIDToolStripMenuItem"
        Me.ChangeCountryRFIDToolStripMenuItem.Size = New System.Drawing.Size(342, 24)
        Me.ChangeCountryRFIDToolStripMenuItem.Text = "Set Country RFID Prefex "
        '
        'ToCanadaToolStripMenuItem
        '
        Me.ToCanadaToolStripMenuItem.BackColor = System.Drawing.Color.Red
        Me.ToCanadaToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.ToCanadaToolStripMenuItem.Name = "ToCanadaToolStripMenuItem"
        Me.ToCanadaToolStripMenuItem.Size = New System.Drawing.Size(201, 24)
        Me.ToCanadaToolStripMenuItem.Text = "To Canada"
        Me.ToCanadaToolStripMenuItem.ToolTipText = "set prefex to 124"
        '
        'ToUSAToolStripMenuItem
        '
        Me.ToUSAToolStripMenuItem.BackColor = System.Drawing.Color.Blue

    End Sub
End Class
