Partial Class Mainpage
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Mainpage))
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.CowpageToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.CowPanel = New System.Windows.Forms.TabControl()
        Me.Cowpage = New System.Windows.Forms.TabPage()
        Me.largbnt = New System.Windows.Forms.Button()
        Me.smallbtn = New System.Windows.Forms.Button()
        Me.Cowextpnl = New System.Windows.Forms.Panel()
        Me.Cwextlb10 = New System.Windows.Forms.Label()
        Me.Cwextlb9 = New System.Windows.Forms.Label()
        Me.Cwextlb8 = New System.Windows.Forms.Label()
        Me.Cwextlb7 = New System.Windows.Forms.Label()
        Me.Cwextlb6 = New System.Windows.Forms.Label()
        Me.Cwextlb5 = New System.Windows.Forms.Label()
        Me.Cwextlb4 = New System.Windows.Forms.Label()
        Me.Cwextlb3 = New System.Windows.Forms.Label()
        Me.Cwexttxbx10 = New System.Windows.Forms.TextBox()
        Me.Cwexttxbx9 = New System.Windows.Forms.TextBox()
        Me.Cwexttxbx8 = New System.Windows.Forms.TextBox()
        Me.Cwexttxbx7 = New System.Windows.Forms.TextBox()
        Me.Cwexttxbx6 = New System.Windows.Forms.TextBox()
        Me.Cwexttxbx5 = New System.Windows.Forms.TextBox()
        Me.Cwexttxbx4 = New System.Windows.Forms.TextBox()
        Me.Cwexttxbx3 = New System.Windows.Forms.TextBox()
        Me.Cwextbdtypelbl = New System.Windows.Forms.Label()
        Me.Cwextlbexit = New System.Windows.Forms.Label()
        Me.Cwexttxbx2 = New System.Windows.Forms.TextBox()
        Me.Cwextlb2 = New System.Windows.Forms.Label()
        Me.Cwexttxbx1 = New System.Windows.Forms.TextBox()
        Me.Cwextlb1 = New System.Windows.Forms.Label()
        Me.tagsystemlb2 = New System.Windows.Forms.Label()
        Me.Treeinfogrd = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Morebtn = New System.Windows.Forms.Button()
        Me.tattoolbl = New System.Windows.Forms.Label()
        Me.cwtattootxt = New System.Windows.Forms.Label()
        Me.Photocancelbtn = New System.Windows.Forms.Button()
        Me.Entercowprmtlbl = New System.Windows.Forms.Label()
        Me.photogroup = New System.Windows.Forms.Panel()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Phscale = New System.Windows.Forms.NumericUpDown()
        Me.closbtn = New System.Windows.Forms.Button()
        Me.instructlbl = New System.Windows.Forms.Label()
        Me.photoprintbtn = New System.Windows.Forms.Button()
        Me.footckbx = New System.Windows.Forms.CheckBox()
        Me.headckbx = New System.Windows.Forms.CheckBox()
        Me.showbtn = New System.Windows.Forms.Button()
        Me.footlbl = New System.Windows.Forms.Label()
        Me.headlbl = New System.Windows.Forms.Label()
        Me.Fsizelbl = New System.Windows.Forms.Label()
        Me.fontlbl = New System.Windows.Forms.Label()
        Me.bottomtxbx = New System.Windows.Forms.TextBox()
        Me.headertxtbx = New System.Windows.Forms.TextBox()
        Me.TreePanel = New System.Windows.Forms.Panel()
        Me.TreeBox24 = New System.Windows.Forms.TextBox()
        Me.TreeBox23 = New System.Windows.Forms.TextBox()
        Me.TreeBox22 = New System.Windows.Forms.TextBox()
        Me.TreeBox21 = New System.Windows.Forms.TextBox()
        Me.TreeBox20 = New System.Windows.Forms.TextBox()
        Me.TreeBox19 = New System.Windows.Forms.TextBox()
        Me.treelbl3 = New System.Windows.Forms.Label()
        Me.treelbl2 = New System.Windows.Forms.Label()
        Me.treelbl1 = New System.Windows.Forms.Label()
        Me.TreeEditbtn = New System.Windows.Forms.Button()
        Me.Treeexitbtn = New System.Windows.Forms.Button()
        Me.TreeBox18 = New System.Windows.Forms.TextBox()
        Me.TreeBox17 = New System.Windows.Forms.TextBox()
        Me.TreeBox16 = New System.Windows.Forms.TextBox()
        Me.TreeBox15 = New System.Windows.Forms.TextBox()
        Me.TreeBox14 = New System.Windows.Forms.TextBox()
        Me.TreeBox13 = New System.Windows.Forms.TextBox()
        Me.TreeBox12 = New System.Windows.Forms.TextBox()
        Me.TreeBox11 = New System.Windows.Forms.TextBox()
        Me.TreeBox10 = New System.Windows.Forms.TextBox()
        Me.TreeBox9 = New System.Windows.Forms.TextBox()
        Me.TreeBox8 = New System.Windows.Forms.TextBox()
        Me.TreeBox7 = New System.Windows.Forms.TextBox()
        Me.TreeBox6 = New System.Windows.Forms.TextBox()
        Me.TreeBox5 = New System.Windows.Forms.TextBox()
        Me.TreeBox4 = New System.Windows.Forms.TextBox()
        Me.TreeBox3 = New System.Windows.Forms.TextBox()
        Me.TreeBox2 = New System.Windows.Forms.TextBox()
        Me.TreeBox1 = New System.Windows.Forms.TextBox()
        Me.Printphotobtn = New System.Windows.Forms.Button()
        Me.Cdisposlist = New System.Windows.Forms.ListBox()
        Me.Sirelst = New System.Windows.Forms.ListBox()
        Me.treehlplbl2 = New System.Windows.Forms.Label()
        Me.CHeathlst = New System.Windows.Forms.ListBox()
        Me.Cfacecolst = New System.Windows.Forms.ListBox()
        Me.Cbodycolist = New System.Windows.Forms.ListBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.CwRemovelbl = New System.Windows.Forms.Label()
        Me.Cfeetlst = New System.Windows.Forms.ListBox()
        Me.dayminuslbl = New System.Windows.Forms.Label()
        Me.Cdaypluslbl = New System.Windows.Forms.Label()
        Me.Cyrminulbl = New System.Windows.Forms.Label()
        Me.cyrpluslbl = New System.Windows.Forms.Label()
        Me.Setphotobtn = New System.Windows.Forms.Button()
        Me.Cowphotobx = New System.Windows.Forms.PictureBox()
        Me.Csizelst = New System.Windows.Forms.ListBox()
        Me.Cezelst = New System.Windows.Forms.ListBox()
        Me.Ctreatlist = New System.Windows.Forms.ListBox()
        Me.Cmothlst = New System.Windows.Forms.ListBox()
        Me.Cbaglst = New System.Windows.Forms.ListBox()
        Me.Cpastlist = New System.Windows.Forms.ListBox()
        Me.Ccondlst = New System.Windows.Forms.ListBox()
        Me.Treeeditlbl = New System.Windows.Forms.Label()
        Me.ShowTreebtn = New System.Windows.Forms.Button()
        Me.CowSavebtn = New System.Windows.Forms.Button()
        Me.CowTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Ccvavdgtxbx = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Cnotestxbx = New System.Windows.Forms.TextBox()
        Me.Cmettagtxbx = New System.Windows.Forms.TextBox()
        Me.Cfeettxbx = New System.Windows.Forms.TextBox()
        Me.Cbagtxbx = New System.Windows.Forms.TextBox()
        Me.Cdispostxbx = New System.Windows.Forms.TextBox()
        Me.Cdamtxbx = New System.Windows.Forms.TextBox()
        Me.Cavdgtxbx = New System.Windows.Forms.TextBox()
        Me.Cweintxbx = New System.Windows.Forms.TextBox()
        Me.Cmothertxbx = New System.Windows.Forms.TextBox()
        Me.Csirtxbx = New System.Windows.Forms.TextBox()
        Me.Cpasttxbx = New System.Windows.Forms.TextBox()
        Me.Ctreattxbx = New System.Windows.Forms.TextBox()
        Me.Chealthtxbx = New System.Windows.Forms.TextBox()
        Me.Ccliatxbx = New System.Windows.Forms.TextBox()
        Me.Ccondtxbx = New System.Windows.Forms.TextBox()
        Me.Chorntxbx = New System.Windows.Forms.TextBox()
        Me.Csizetxbx = New System.Windows.Forms.TextBox()
        Me.Cezetxbx = New System.Windows.Forms.TextBox()
        Me.Ccolortxbx = New System.Windows.Forms.TextBox()
        Me.Cdatetxbx = New System.Windows.Forms.TextBox()
        Me.Cyeartxbx = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Cnametxbx = New System.Windows.Forms.TextBox()
        Me.Cowtaglbl = New System.Windows.Forms.Label()
        Me.cwmwttxbx = New System.Windows.Forms.TextBox()
        Me.cwwtlb = New System.Windows.Forms.Label()
        Me.testherdlbl = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Cranktxtbx = New System.Windows.Forms.TextBox()
        Me.Calfpage = New System.Windows.Forms.TabPage()
        Me.bullslstbx = New System.Windows.Forms.ListBox()
        Me.cftattoolbl = New System.Windows.Forms.Label()
        Me.Tattootxbx = New System.Windows.Forms.TextBox()
        Me.tagsystlbl = New System.Windows.Forms.Label()
        Me.Weightlstbx = New System.Windows.Forms.ListBox()
        Me.Treatdatepicker = New System.Windows.Forms.DateTimePicker()
        Me.cfpastlst = New System.Windows.Forms.ListBox()
        Me.cfsirelstbx = New System.Windows.Forms.ListBox()
        Me.cfdatAdlbl = New System.Windows.Forms.Label()
        Me.cfdtminuslbl = New System.Windows.Forms.Label()
        Me.yrpluslbl = New System.Windows.Forms.Label()
        Me.yrminuslbl = New System.Windows.Forms.Label()
        Me.cfezelst = New System.Windows.Forms.ListBox()
        Me.cftreatlst = New System.Windows.Forms.ListBox()
        Me.cfcondlst = New System.Windows.Forms.ListBox()
        Me.cftgpluslbl = New System.Windows.Forms.Label()
        Me.cftgminuslbl = New System.Windows.Forms.Label()
        Me.cfcliapluslbl = New System.Windows.Forms.Label()
        Me.cfcliaminuslbl = New System.Windows.Forms.Label()
        Me.cfsizelst = New System.Windows.Forms.ListBox()
        Me.cfhornlbl = New System.Windows.Forms.Label()
        Me.cfdatelbl = New System.Windows.Forms.Label()
        Me.cfhealthlst = New System.Windows.Forms.ListBox()
        Me.cfbodycollst = New System.Windows.Forms.ListBox()
        Me.cffacecollst = New System.Windows.Forms.ListBox()
        Me.cfDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.cfsavebtn = New System.Windows.Forms.Button()
        Me.cfnotetxbx = New System.Windows.Forms.TextBox()
        Me.cfavdgtxbx = New System.Windows.Forms.TextBox()
        Me.cf200dywttxbx = New System.Windows.Forms.TextBox()
        Me.cfweinwttxbx = New System.Windows.Forms.TextBox()
        Me.cfcycletxbx = New System.Windows.Forms.TextBox()
        Me.cfnoteslbl = New System.Windows.Forms.Label()
        Me.cfavgglbl = New System.Windows.Forms.Label()
        Me.cf200dylbl = New System.Windows.Forms.Label()
        Me.cfcyclelbl = New System.Windows.Forms.Label()
        Me.cfsirelbl = New System.Windows.Forms.Label()
        Me.cfpastlbl = New System.Windows.Forms.Label()
        Me.cftreatlbl = New System.Windows.Forms.Label()
        Me.cfhealthlbl = New System.Windows.Forms.Label()
        Me.cfclialbl = New System.Windows.Forms.Label()
        Me.cfcondlbl = New System.Windows.Forms.Label()
        Me.cfsiretxbx = New System.Windows.Forms.TextBox()
        Me.cfpasttxbx = New System.Windows.Forms.TextBox()
        Me.cftreattxbx = New System.Windows.Forms.TextBox()
        Me.cfhealthtxbx = New System.Windows.Forms.TextBox()
        Me.cfcliatxbx = New System.Windows.Forms.TextBox()
        Me.cfcondtxbx = New System.Windows.Forms.TextBox()
        Me.cfhorntxbx = New System.Windows.Forms.TextBox()
        Me.cfsizetxbx = New System.Windows.Forms.TextBox()
        Me.cfezetxbx = New System.Windows.Forms.TextBox()
        Me.cfezelbl = New System.Windows.Forms.Label()
        Me.cfsizelbl = New System.Windows.Forms.Label()
        Me.cfcolorlbl = New System.Windows.Forms.Label()
        Me.cfcolortxbx = New System.Windows.Forms.TextBox()
        Me.cfdatetxbx = New System.Windows.Forms.TextBox()
        Me.cfsextxbx = New System.Windows.Forms.TextBox()
        Me.cftagtxbx = New System.Windows.Forms.TextBox()
        Me.cfsexlbl = New System.Windows.Forms.Label()
        Me.cftaglbl = New System.Windows.Forms.Label()
        Me.cfyrlble = New System.Windows.Forms.Label()
        Me.cfyrtxbx = New System.Windows.Forms.TextBox()
        Me.cfcalflistlstbx = New System.Windows.Forms.ListBox()
        Me.cfyrwttxbx = New System.Windows.Forms.TextBox()
        Me.cf365wttxbx = New System.Windows.Forms.TextBox()
        Me.cfyrdgntxbx = New System.Windows.Forms.TextBox()
        Me.cfweinlbl = New System.Windows.Forms.Label()
        Me.cfYrgwtlbl = New System.Windows.Forms.Label()
        Me.cf265dystlb = New System.Windows.Forms.Label()
        Me.cfYravdglbl = New System.Windows.Forms.Label()
        Me.cfdnElbl = New System.Windows.Forms.Label()
        Me.cfdnMlbl = New System.Windows.Forms.Label()
        Me.cfdnLlbl = New System.Windows.Forms.Label()
        Me.cfNDtxbx = New System.Windows.Forms.TextBox()
        Me.cfNDylbl = New System.Windows.Forms.Label()
        Me.CFpicresetbtn = New System.Windows.Forms.Button()
        Me.CFsavepickbtn = New System.Windows.Forms.Button()
        Me.FCreset = New System.Windows.Forms.Button()
        Me.rfiddeltbtn = New System.Windows.Forms.Label()
        Me.rfidsavebtn = New System.Windows.Forms.Label()
        Me.rfidclose = New System.Windows.Forms.Label()
        Me.herdslstbx = New System.Windows.Forms.ListBox()
        Me.NCdonebtn = New System.Windows.Forms.Button()
        Me.NCaddbtn = New System.Windows.Forms.Button()
        Me.Notesyrtxbx = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Lastcalfenteredlbl = New System.Windows.Forms.Label()
        Me.CowIDtxbx = New System.Windows.Forms.TextBox()
        Me.Newcalfbtn = New System.Windows.Forms.Button()
        Me.Addherdbtn = New System.Windows.Forms.Button()
        Me.Cnamelbl = New System.Windows.Forms.Label()
        Me.Getcowbtn = New System.Windows.Forms.Button()
        Me.getcflbl = New System.Windows.Forms.Label()
        Me.getcalftxbx = New System.Windows.Forms.TextBox()
        Me.getcfyradd = New System.Windows.Forms.Label()
        Me.getcfyrminus = New System.Windows.Forms.Label()
        Me.getcfsxtxbx = New System.Windows.Forms.TextBox()
        Me.Bredtolbl = New System.Windows.Forms.Label()
        Me.Testherdblb = New System.Windows.Forms.Label()
        Me.alarmlb = New System.Windows.Forms.Label()
        Me.getcfyrlbl = New System.Windows.Forms.Label()
        Me.F_countlbl = New System.Windows.Forms.Label()
        Me.M_countlbl = New System.Windows.Forms.Label()
        Me.NCpluslbl = New System.Windows.Forms.Label()
        Me.NCminuslbl = New System.Windows.Forms.Label()
        Me.Gestatelbl = New System.Windows.Forms.Label()
        Me.BKcloselbl = New System.Windows.Forms.Label()
        Me.BkupDeltbtn = New System.Windows.Forms.Label()
        Me.close1herdpnlbtn = New System.Windows.Forms.Label()
        Me.listofherds = New System.Windows.Forms.ListBox()
        Me.FCgroupbx = New System.Windows.Forms.GroupBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.FCUpDown = New System.Windows.Forms.NumericUpDown()
        Me.FCPictBx = New System.Windows.Forms.PictureBox()
        Me.FCPhoto = New System.Windows.Forms.Button()
        Me.CFcfRadioButton = New System.Windows.Forms.RadioButton()
        Me.FCcwRadioButton = New System.Windows.Forms.RadioButton()
        Me.FCcnclbtn = New System.Windows.Forms.Button()
        Me.FCsavebtn = New System.Windows.Forms.Button()
        Me.FCbkgndbtn = New System.Windows.Forms.Button()
        Me.FCtxtbtn = New System.Windows.Forms.Button()
        Me.FCTextBox = New System.Windows.Forms.TextBox()
        Me.FClbl = New System.Windows.Forms.Label()
        Me.rfidnumtx = New System.Windows.Forms.Panel()
        Me.rfidperbgtxbx = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.rfidlb = New System.Windows.Forms.Label()
        Me.rfidstnumtx = New System.Windows.Forms.TextBox()
        Me.RFIDtglbl = New System.Windows.Forms.Label()
        Me.rfidlstbx = New System.Windows.Forms.ListBox()
        Me.backuphelptxtbox = New System.Windows.Forms.TextBox()
        Me.NCGroupBox = New System.Windows.Forms.GroupBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.calfnamelbl = New System.Windows.Forms.Label()
        Me.hrdlbl = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.NCauxtglbl = New System.Windows.Forms.Label()
        Me.NCYbornlbl = New System.Windows.Forms.Label()
        Me.NCNamelbl = New System.Windows.Forms.Label()
        Me.NCmtagtbx = New System.Windows.Forms.TextBox()
        Me.Ncyrbrntxbx = New System.Windows.Forms.TextBox()
        Me.NCcownametxbx = New System.Windows.Forms.TextBox()
        Me.listofherdspnl = New System.Windows.Forms.Panel()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.restor1herdbtn = New System.Windows.Forms.Label()
        Me.dirwarnlbl = New System.Windows.Forms.Label()
        Me.todaylbl = New System.Windows.Forms.Label()
        Me.FileSystemWatcher1 = New System.IO.FileSystemWatcher()
        Me.LastCalf = New System.Windows.Forms.Label()
        Me.PhotoFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.Ccfnumlbl = New System.Windows.Forms.Label()
        Me.cfyrsrtlbx = New System.Windows.Forms.ListBox()
        Me.tagingsystemlst = New System.Windows.Forms.CheckedListBox()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.NotesPanel1 = New System.Windows.Forms.Panel()
        Me.notfoundlbl = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Noteshelplbl = New System.Windows.Forms.Label()
        Me.Notessavedlbl = New System.Windows.Forms.Label()
        Me.Notesyrlst = New System.Windows.Forms.ListBox()
        Me.NotesMaintxbx = New System.Windows.Forms.RichTextBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.NotesExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NotesSaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NotesUndoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NotesRedoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NotesPrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintPreveiwToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FontToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripEditlistsbtn = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripweights = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripCLIA = New System.Windows.Forms.ToolStripDropDownButton()
        Me.CalvesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CullCowsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RetireTagsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CrossRefToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MoveINToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MoveOutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.PastureStripButton = New System.Windows.Forms.ToolStripDropDownButton()
        Me.BreedingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GrazingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Notetoolstrbtn = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSearchbtn = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripherds = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripTreatments = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripBulls = New System.Windows.Forms.ToolStripButton()
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.ExitHerdBooksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetDirectoryForFilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TagSystemMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MultipleHerdsTaggingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteCalfToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RestoreACulledCowToHerdToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChangeCowNameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackupfilesTStrip = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackupSuggestionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PerformBackupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RestoreFromBackupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UseCalculatorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChangeMyNameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MoveCowToAnotherHerdToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteAHerdYouHaveAddedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VeiwPhotosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportAcsvFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutHerdBooksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeeCustomerAgrementsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GraphsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MakeACavlingBookToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UseTestHerdforTrialToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TestherdInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChangeCountryRFIDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToCanadaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToUSAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RFIDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OTHERToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CountryOfOriginToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChangeColoursToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TurnTipsOnOffToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OffToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SortActiveCowlistToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.YesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RFIDentry = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ActiveCowListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MinimizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Herdslst = New System.Windows.Forms.ListBox()
        Me.Herdslbl = New System.Windows.Forms.Label()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.Searchwaitlbl = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Herdtagsystgbx = New System.Windows.Forms.GroupBox()
        Me.htaghelplbl = New System.Windows.Forms.Label()
        Me.Htagpan3 = New System.Windows.Forms.Panel()
        Me.Herdtag4lbl = New System.Windows.Forms.Label()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.Htagpan1 = New System.Windows.Forms.Panel()
        Me.Herdtag1lbl = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Htagpan2 = New System.Windows.Forms.Panel()
        Me.Herdtag3lbl = New System.Windows.Forms.Label()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.herdtagcancelbtn = New System.Windows.Forms.Button()
        Me.Herdtagbtn = New System.Windows.Forms.Button()
        Me.PhotoPrintDocument = New System.Drawing.Printing.PrintDocument()
        Me.photoFontDialog = New System.Windows.Forms.FontDialog()
        Me.AcCowList = New System.Windows.Forms.ListBox()
        Me.mainhelptxt = New System.Windows.Forms.RichTextBox()
        Me.Alarm = New System.Windows.Forms.Timer(Me.components)
        Me.alarmset = New System.Windows.Forms.NumericUpDown()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.GestPnl = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.gestcloselbl = New System.Windows.Forms.Label()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.Bdatelbl = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.BKuplst = New System.Windows.Forms.ListBox()
        Me.BKuppnl = New System.Windows.Forms.Panel()
        Me.BKRstlbl = New System.Windows.Forms.Label()
        Me.BkupUsebtn = New System.Windows.Forms.Label()
        Me.BKupnewloclbl = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Oneherdckbx = New System.Windows.Forms.CheckBox()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PhotoPrintPreviewDialog = New System.Windows.Forms.PrintPreviewDialog()
        Me.loaderrlbl = New System.Windows.Forms.Label()
        Me.StatusStrip.SuspendLayout()
        Me.CowPanel.SuspendLayout()
        Me.Cowpage.SuspendLayout()
        Me.Cowextpnl.SuspendLayout()
        CType(Me.Treeinfogrd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.photogroup.SuspendLayout()
        CType(Me.Phscale, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TreePanel.SuspendLayout()
        CType(Me.Cowphotobx, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Calfpage.SuspendLayout()
        Me.FCgroupbx.SuspendLayout()
        CType(Me.FCUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FCPictBx, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.rfidnumtx.SuspendLayout()
        Me.NCGroupBox.SuspendLayout()
        Me.listofherdspnl.SuspendLayout()
        CType(Me.FileSystemWatcher1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NotesPanel1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.MenuStrip.SuspendLayout()
        Me.Herdtagsystgbx.SuspendLayout()
        Me.Htagpan3.SuspendLayout()
        Me.Htagpan1.SuspendLayout()
        Me.Htagpan2.SuspendLayout()
        CType(Me.alarmset, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GestPnl.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.BKuppnl.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel})
        Me.StatusStrip.Location = New System.Drawing.Point(3, 778)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Padding = New System.Windows.Forms.Padding(1, 0, 16, 0)
        Me.StatusStrip.Size = New System.Drawing.Size(1372, 22)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "StatusStrip"
        '
        'ToolStripStatusLabel
        '
        Me.ToolStripStatusLabel.Name = "ToolStripStatusLabel"
        Me.ToolStripStatusLabel.Size = New System.Drawing.Size(39, 17)
        Me.ToolStripStatusLabel.Text = "Status"
        '
        'CowpageToolTip
        '
        Me.CowpageToolTip.AutomaticDelay = 100
        Me.CowpageToolTip.AutoPopDelay = 2500
        Me.CowpageToolTip.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.CowpageToolTip.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CowpageToolTip.InitialDelay = 100
        Me.CowpageToolTip.IsBalloon = True
        Me.CowpageToolTip.ReshowDelay = 20
        '
        'CowPanel
        '
        Me.CowPanel.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.CowPanel.Controls.Add(Me.Cowpage)
        Me.CowPanel.Controls.Add(Me.Calfpage)
        Me.CowPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CowPanel.HotTrack = True
        Me.CowPanel.ItemSize = New System.Drawing.Size(120, 21)
        Me.CowPanel.Location = New System.Drawing.Point(16, 132)
        Me.CowPanel.Name = "CowPanel"
        Me.CowPanel.Padding = New System.Drawing.Point(10, 3)
        Me.CowPanel.SelectedIndex = 0
        Me.CowPanel.ShowToolTips = True
        Me.CowPanel.Size = New System.Drawing.Size(1240, 649)
        Me.CowPanel.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.CowPanel.TabIndex = 12
        Me.CowPanel.TabStop = False
        Me.CowpageToolTip.SetToolTip(Me.CowPanel, " ")
        '
        'Cowpage
        '
        Me.Cowpage.BackColor = System.Drawing.Color.Transparent
        Me.Cowpage.BackgroundImage = CType(resources.GetObject("Cowpage.BackgroundImage"), System.Drawing.Image)
        Me.Cowpage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Cowpage.Controls.Add(Me.largbnt)
        Me.Cowpage.Controls.Add(Me.smallbtn)
        Me.Cowpage.Controls.Add(Me.Cowextpnl)
        Me.Cowpage.Controls.Add(Me.tagsystemlb2)
        Me.Cowpage.Controls.Add(Me.Treeinfogrd)
        Me.Cowpage.Controls.Add(Me.Morebtn)
        Me.Cowpage.Controls.Add(Me.tattoolbl)
        Me.Cowpage.Controls.Add(Me.cwtattootxt)
        Me.Cowpage.Controls.Add(Me.Photocancelbtn)
        Me.Cowpage.Controls.Add(Me.Entercowprmtlbl)
        Me.Cowpage.Controls.Add(Me.photogroup)
        Me.Cowpage.Controls.Add(Me.TreePanel)
        Me.Cowpage.Controls.Add(Me.Printphotobtn)
        Me.Cowpage.Controls.Add(Me.Cdisposlist)
        Me.Cowpage.Controls.Add(Me.Sirelst)
        Me.Cowpage.Controls.Add(Me.treehlplbl2)
        Me.Cowpage.Controls.Add(Me.CHeathlst)
        Me.Cowpage.Controls.Add(Me.Cfacecolst)
        Me.Cowpage.Controls.Add(Me.Cbodycolist)
        Me.Cowpage.Controls.Add(Me.ProgressBar1)
        Me.Cowpage.Controls.Add(Me.CwRemovelbl)
        Me.Cowpage.Controls.Add(Me.Cfeetlst)
        Me.Cowpage.Controls.Add(Me.dayminuslbl)
        Me.Cowpage.Controls.Add(Me.Cdaypluslbl)
        Me.Cowpage.Controls.Add(Me.Cyrminulbl)
        Me.Cowpage.Controls.Add(Me.cyrpluslbl)
        Me.Cowpage.Controls.Add(Me.Setphotobtn)
        Me.Cowpage.Controls.Add(Me.Cowphotobx)
        Me.Cowpage.Controls.Add(Me.Csizelst)
        Me.Cowpage.Controls.Add(Me.Cezelst)
        Me.Cowpage.Controls.Add(Me.Ctreatlist)
        Me.Cowpage.Controls.Add(Me.Cmothlst)
        Me.Cowpage.Controls.Add(Me.Cbaglst)
        Me.Cowpage.Controls.Add(Me.Cpastlist)
        Me.Cowpage.Controls.Add(Me.Ccondlst)
        Me.Cowpage.Controls.Add(Me.Treeeditlbl)
        Me.Cowpage.Controls.Add(Me.ShowTreebtn)
        Me.Cowpage.Controls.Add(Me.CowSavebtn)
        Me.Cowpage.Controls.Add(Me.CowTimePicker)
        Me.Cowpage.Controls.Add(Me.Label22)
        Me.Cowpage.Controls.Add(Me.Label21)
        Me.Cowpage.Controls.Add(Me.Label20)
        Me.Cowpage.Controls.Add(Me.Label19)
        Me.Cowpage.Controls.Add(Me.Label18)
        Me.Cowpage.Controls.Add(Me.Label17)
        Me.Cowpage.Controls.Add(Me.Ccvavdgtxbx)
        Me.Cowpage.Controls.Add(Me.Label15)
        Me.Cowpage.Controls.Add(Me.Label14)
        Me.Cowpage.Controls.Add(Me.Label13)
        Me.Cowpage.Controls.Add(Me.Label12)
        Me.Cowpage.Controls.Add(Me.Label11)
        Me.Cowpage.Controls.Add(Me.Label10)
        Me.Cowpage.Controls.Add(Me.Label9)
        Me.Cowpage.Controls.Add(Me.Label8)
        Me.Cowpage.Controls.Add(Me.Label7)
        Me.Cowpage.Controls.Add(Me.Label6)
        Me.Cowpage.Controls.Add(Me.Label5)
        Me.Cowpage.Controls.Add(Me.Label4)
        Me.Cowpage.Controls.Add(Me.Label3)
        Me.Cowpage.Controls.Add(Me.Label2)
        Me.Cowpage.Controls.Add(Me.Cnotestxbx)
        Me.Cowpage.Controls.Add(Me.Cmettagtxbx)
        Me.Cowpage.Controls.Add(Me.Cfeettxbx)
        Me.Cowpage.Controls.Add(Me.Cbagtxbx)
        Me.Cowpage.Controls.Add(Me.Cdispostxbx)
        Me.Cowpage.Controls.Add(Me.Cdamtxbx)
        Me.Cowpage.Controls.Add(Me.Cavdgtxbx)
        Me.Cowpage.Controls.Add(Me.Cweintxbx)
        Me.Cowpage.Controls.Add(Me.Cmothertxbx)
        Me.Cowpage.Controls.Add(Me.Csirtxbx)
        Me.Cowpage.Controls.Add(Me.Cpasttxbx)
        Me.Cowpage.Controls.Add(Me.Ctreattxbx)
        Me.Cowpage.Controls.Add(Me.Chealthtxbx)
        Me.Cowpage.Controls.Add(Me.Ccliatxbx)
        Me.Cowpage.Controls.Add(Me.Ccondtxbx)
        Me.Cowpage.Controls.Add(Me.Chorntxbx)
        Me.Cowpage.Controls.Add(Me.Csizetxbx)
        Me.Cowpage.Controls.Add(Me.Cezetxbx)
        Me.Cowpage.Controls.Add(Me.Ccolortxbx)
        Me.Cowpage.Controls.Add(Me.Cdatetxbx)
        Me.Cowpage.Controls.Add(Me.Cyeartxbx)
        Me.Cowpage.Controls.Add(Me.Label1)
        Me.Cowpage.Controls.Add(Me.Cnametxbx)
        Me.Cowpage.Controls.Add(Me.Cowtaglbl)
        Me.Cowpage.Controls.Add(Me.cwmwttxbx)
        Me.Cowpage.Controls.Add(Me.cwwtlb)
        Me.Cowpage.Controls.Add(Me.testherdlbl)
        Me.Cowpage.Controls.Add(Me.Label26)
        Me.Cowpage.Controls.Add(Me.Cranktxtbx)
        Me.Cowpage.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cowpage.Location = New System.Drawing.Point(4, 25)
        Me.Cowpage.Margin = New System.Windows.Forms.Padding(0)
        Me.Cowpage.Name = "Cowpage"
        Me.Cowpage.Padding = New System.Windows.Forms.Padding(3)
        Me.Cowpage.Size = New System.Drawing.Size(1232, 620)
        Me.Cowpage.TabIndex = 0
        Me.Cowpage.Text = " Cow Page"
        Me.Cowpage.ToolTipText = "Show cow record"
        Me.Cowpage.UseVisualStyleBackColor = True
        '
        'largbnt
        '
        Me.largbnt.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.largbnt.BackColor = System.Drawing.Color.Transparent
        Me.largbnt.BackgroundImage = CType(resources.GetObject("largbnt.BackgroundImage"), System.Drawing.Image)
        Me.largbnt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.largbnt.ForeColor = System.Drawing.Color.Black
        Me.largbnt.Location = New System.Drawing.Point(41, 293)
        Me.largbnt.Name = "largbnt"
        Me.largbnt.Size = New System.Drawing.Size(25, 25)
        Me.largbnt.TabIndex = 104
        Me.largbnt.UseVisualStyleBackColor = False
        Me.largbnt.Visible = False
        '
        'smallbtn
        '
        Me.smallbtn.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.smallbtn.BackColor = System.Drawing.Color.Transparent
        Me.smallbtn.BackgroundImage = CType(resources.GetObject("smallbtn.BackgroundImage"), System.Drawing.Image)
        Me.smallbtn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.smallbtn.ForeColor = System.Drawing.Color.Black
        Me.smallbtn.Location = New System.Drawing.Point(11, 293)
        Me.smallbtn.Name = "smallbtn"
        Me.smallbtn.Size = New System.Drawing.Size(25, 25)
        Me.smallbtn.TabIndex = 103
        Me.smallbtn.UseVisualStyleBackColor = False
        Me.smallbtn.Visible = False
        '
        'Cowextpnl
        '
        Me.Cowextpnl.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Cowextpnl.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.Cowextpnl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Cowextpnl.Controls.Add(Me.Cwextlb10)
        Me.Cowextpnl.Controls.Add(Me.Cwextlb9)
        Me.Cowextpnl.Controls.Add(Me.Cwextlb8)
        Me.Cowextpnl.Controls.Add(Me.Cwextlb7)
        Me.Cowextpnl.Controls.Add(Me.Cwextlb6)
        Me.Cowextpnl.Controls.Add(Me.Cwextlb5)
        Me.Cowextpnl.Controls.Add(Me.Cwextlb4)
        Me.Cowextpnl.Controls.Add(Me.Cwextlb3)
        Me.Cowextpnl.Controls.Add(Me.Cwexttxbx10)
        Me.Cowextpnl.Controls.Add(Me.Cwexttxbx9)
        Me.Cowextpnl.Controls.Add(Me.Cwexttxbx8)
        Me.Cowextpnl.Controls.Add(Me.Cwexttxbx7)
        Me.Cowextpnl.Controls.Add(Me.Cwexttxbx6)
        Me.Cowextpnl.Controls.Add(Me.Cwexttxbx5)
        Me.Cowextpnl.Controls.Add(Me.Cwexttxbx4)
        Me.Cowextpnl.Controls.Add(Me.Cwexttxbx3)
        Me.Cowextpnl.Controls.Add(Me.Cwextbdtypelbl)
        Me.Cowextpnl.Controls.Add(Me.Cwextlbexit)
        Me.Cowextpnl.Controls.Add(Me.Cwexttxbx2)
        Me.Cowextpnl.Controls.Add(Me.Cwextlb2)
        Me.Cowextpnl.Controls.Add(Me.Cwexttxbx1)
        Me.Cowextpnl.Controls.Add(Me.Cwextlb1)
        Me.Cowextpnl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Cowextpnl.Location = New System.Drawing.Point(68, 218)
        Me.Cowextpnl.Name = "Cowextpnl"
        Me.Cowextpnl.Padding = New System.Windows.Forms.Padding(5)
        Me.Cowextpnl.Size = New System.Drawing.Size(210, 315)
        Me.Cowextpnl.TabIndex = 102
        Me.Cowextpnl.Visible = False
        '
        'Cwextlb10
        '
        Me.Cwextlb10.AutoSize = True
        Me.Cwextlb10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cwextlb10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Cwextlb10.Location = New System.Drawing.Point(8, 292)
        Me.Cwextlb10.Name = "Cwextlb10"
        Me.Cwextlb10.Size = New System.Drawing.Size(14, 13)
        Me.Cwextlb10.TabIndex = 21
        Me.Cwextlb10.Text = "#"
        '
        'Cwextlb9
        '
        Me.Cwextlb9.AutoSize = True
        Me.Cwextlb9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cwextlb9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Cwextlb9.Location = New System.Drawing.Point(7, 262)
        Me.Cwextlb9.Name = "Cwextlb9"
        Me.Cwextlb9.Size = New System.Drawing.Size(14, 13)
        Me.Cwextlb9.TabIndex = 20
        Me.Cwextlb9.Text = "#"
        '
        'Cwextlb8
        '
        Me.Cwextlb8.AutoSize = True
        Me.Cwextlb8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cwextlb8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Cwextlb8.Location = New System.Drawing.Point(7, 234)
        Me.Cwextlb8.Name = "Cwextlb8"
        Me.Cwextlb8.Size = New System.Drawing.Size(14, 13)
        Me.Cwextlb8.TabIndex = 19
        Me.Cwextlb8.Text = "#"
        '
        'Cwextlb7
        '
        Me.Cwextlb7.AutoSize = True
        Me.Cwextlb7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cwextlb7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Cwextlb7.Location = New System.Drawing.Point(7, 208)
        Me.Cwextlb7.Name = "Cwextlb7"
        Me.Cwextlb7.Size = New System.Drawing.Size(14, 13)
        Me.Cwextlb7.TabIndex = 18
        Me.Cwextlb7.Text = "#"
        '
        'Cwextlb6
        '
        Me.Cwextlb6.AutoSize = True
        Me.Cwextlb6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cwextlb6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Cwextlb6.Location = New System.Drawing.Point(8, 181)
        Me.Cwextlb6.Name = "Cwextlb6"
        Me.Cwextlb6.Size = New System.Drawing.Size(14, 13)
        Me.Cwextlb6.TabIndex = 17
        Me.Cwextlb6.Text = "#"
        '
        'Cwextlb5
        '
        Me.Cwextlb5.AutoSize = True
        Me.Cwextlb5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cwextlb5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Cwextlb5.Location = New System.Drawing.Point(7, 153)
        Me.Cwextlb5.Name = "Cwextlb5"
        Me.Cwextlb5.Size = New System.Drawing.Size(14, 13)
        Me.Cwextlb5.TabIndex = 16
        Me.Cwextlb5.Text = "#"
        '
        'Cwextlb4
        '
        Me.Cwextlb4.AutoSize = True
        Me.Cwextlb4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cwextlb4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Cwextlb4.Location = New System.Drawing.Point(7, 124)
        Me.Cwextlb4.Name = "Cwextlb4"
        Me.Cwextlb4.Size = New System.Drawing.Size(22, 13)
        Me.Cwextlb4.TabIndex = 15
        Me.Cwextlb4.Text = "For"
        '
        'Cwextlb3
        '
        Me.Cwextlb3.AutoSize = True
        Me.Cwextlb3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cwextlb3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Cwextlb3.Location = New System.Drawing.Point(7, 93)
        Me.Cwextlb3.Name = "Cwextlb3"
        Me.Cwextlb3.Size = New System.Drawing.Size(41, 13)
        Me.Cwextlb3.TabIndex = 14
        Me.Cwextlb3.Text = "Sent to"
        '
        'Cwexttxbx10
        '
        Me.Cwexttxbx10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cwexttxbx10.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Cwexttxbx10.Location = New System.Drawing.Point(66, 284)
        Me.Cwexttxbx10.MaxLength = 16
        Me.Cwexttxbx10.Name = "Cwexttxbx10"
        Me.Cwexttxbx10.Size = New System.Drawing.Size(122, 20)
        Me.Cwexttxbx10.TabIndex = 13
        Me.Cwexttxbx10.Visible = False
        '
        'Cwexttxbx9
        '
        Me.Cwexttxbx9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cwexttxbx9.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Cwexttxbx9.Location = New System.Drawing.Point(66, 257)
        Me.Cwexttxbx9.MaxLength = 16
        Me.Cwexttxbx9.Name = "Cwexttxbx9"
        Me.Cwexttxbx9.Size = New System.Drawing.Size(122, 20)
        Me.Cwexttxbx9.TabIndex = 12
        Me.Cwexttxbx9.Visible = False
        '
        'Cwexttxbx8
        '
        Me.Cwexttxbx8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cwexttxbx8.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Cwexttxbx8.Location = New System.Drawing.Point(66, 228)
        Me.Cwexttxbx8.MaxLength = 16
        Me.Cwexttxbx8.Name = "Cwexttxbx8"
        Me.Cwexttxbx8.Size = New System.Drawing.Size(122, 20)
        Me.Cwexttxbx8.TabIndex = 11
        Me.Cwexttxbx8.Visible = False
        '
        'Cwexttxbx7
        '
        Me.Cwexttxbx7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cwexttxbx7.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Cwexttxbx7.Location = New System.Drawing.Point(66, 200)
        Me.Cwexttxbx7.MaxLength = 16
        Me.Cwexttxbx7.Name = "Cwexttxbx7"
        Me.Cwexttxbx7.Size = New System.Drawing.Size(122, 20)
        Me.Cwexttxbx7.TabIndex = 10
        Me.Cwexttxbx7.Visible = False
        '
        'Cwexttxbx6
        '
        Me.Cwexttxbx6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cwexttxbx6.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Cwexttxbx6.Location = New System.Drawing.Point(65, 173)
        Me.Cwexttxbx6.MaxLength = 16
        Me.Cwexttxbx6.Name = "Cwexttxbx6"
        Me.Cwexttxbx6.Size = New System.Drawing.Size(122, 20)
        Me.Cwexttxbx6.TabIndex = 9
        Me.Cwexttxbx6.Visible = False
        '
        'Cwexttxbx5
        '
        Me.Cwexttxbx5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cwexttxbx5.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Cwexttxbx5.Location = New System.Drawing.Point(66, 145)
        Me.Cwexttxbx5.MaxLength = 16
        Me.Cwexttxbx5.Name = "Cwexttxbx5"
        Me.Cwexttxbx5.Size = New System.Drawing.Size(122, 20)
        Me.Cwexttxbx5.TabIndex = 8
        Me.Cwexttxbx5.Visible = False
        '
        'Cwexttxbx4
        '
        Me.Cwexttxbx4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cwexttxbx4.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Cwexttxbx4.Location = New System.Drawing.Point(66, 116)
        Me.Cwexttxbx4.MaxLength = 16
        Me.Cwexttxbx4.Name = "Cwexttxbx4"
        Me.Cwexttxbx4.Size = New System.Drawing.Size(122, 20)
        Me.Cwexttxbx4.TabIndex = 7
        Me.Cwexttxbx4.Visible = False
        '
        'Cwexttxbx3
        '
        Me.Cwexttxbx3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cwexttxbx3.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Cwexttxbx3.Location = New System.Drawing.Point(66, 86)
        Me.Cwexttxbx3.MaxLength = 16
        Me.Cwexttxbx3.Name = "Cwexttxbx3"
        Me.Cwexttxbx3.Size = New System.Drawing.Size(122, 20)
        Me.Cwexttxbx3.TabIndex = 6
        Me.Cwexttxbx3.Visible = False
        '
        'Cwextbdtypelbl
        '
        Me.Cwextbdtypelbl.AutoSize = True
        Me.Cwextbdtypelbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cwextbdtypelbl.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Cwextbdtypelbl.Location = New System.Drawing.Point(111, 8)
        Me.Cwextbdtypelbl.Name = "Cwextbdtypelbl"
        Me.Cwextbdtypelbl.Size = New System.Drawing.Size(18, 17)
        Me.Cwextbdtypelbl.TabIndex = 5
        Me.Cwextbdtypelbl.Text = "B"
        Me.CowpageToolTip.SetToolTip(Me.Cwextbdtypelbl, "click for British/Continental")
        '
        'Cwextlbexit
        '
        Me.Cwextlbexit.AutoSize = True
        Me.Cwextlbexit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cwextlbexit.ForeColor = System.Drawing.Color.DarkRed
        Me.Cwextlbexit.Location = New System.Drawing.Point(173, 8)
        Me.Cwextlbexit.Name = "Cwextlbexit"
        Me.Cwextlbexit.Size = New System.Drawing.Size(18, 17)
        Me.Cwextlbexit.TabIndex = 4
        Me.Cwextlbexit.Text = "X"
        '
        'Cwexttxbx2
        '
        Me.Cwexttxbx2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cwexttxbx2.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Cwexttxbx2.Location = New System.Drawing.Point(5, 54)
        Me.Cwexttxbx2.MaxLength = 16
        Me.Cwexttxbx2.Name = "Cwexttxbx2"
        Me.Cwexttxbx2.Size = New System.Drawing.Size(162, 20)
        Me.Cwexttxbx2.TabIndex = 3
        '
        'Cwextlb2
        '
        Me.Cwextlb2.AutoSize = True
        Me.Cwextlb2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cwextlb2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Cwextlb2.Location = New System.Drawing.Point(178, 35)
        Me.Cwextlb2.Name = "Cwextlb2"
        Me.Cwextlb2.Size = New System.Drawing.Size(16, 13)
        Me.Cwextlb2.TabIndex = 2
        Me.Cwextlb2.Text = "to"
        '
        'Cwexttxbx1
        '
        Me.Cwexttxbx1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cwexttxbx1.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Cwexttxbx1.Location = New System.Drawing.Point(5, 25)
        Me.Cwexttxbx1.MaxLength = 16
        Me.Cwexttxbx1.Name = "Cwexttxbx1"
        Me.Cwexttxbx1.Size = New System.Drawing.Size(162, 20)
        Me.Cwexttxbx1.TabIndex = 1
        '
        'Cwextlb1
        '
        Me.Cwextlb1.AutoSize = True
        Me.Cwextlb1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Cwextlb1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cwextlb1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()

    End Sub

End Class
