<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Grazing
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

    Friend WithEvents herdslst As System.Windows.Forms.ListBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents LoadCowsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Pastlist_to As System.Windows.Forms.ListBox
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Pastlist_From As System.Windows.Forms.ListBox
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents To_lbl As System.Windows.Forms.Label
    Friend WithEvents From_lbl As System.Windows.Forms.Label
    Friend WithEvents AllCowsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents YearlingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MovedInToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FromSentToPastureToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Selct_all_btn As System.Windows.Forms.Button
    Friend WithEvents PrintGrid As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents DGVlst As System.Windows.Forms.DataGridView
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents yrtxbx As System.Windows.Forms.TextBox
    Friend WithEvents Fromcountlbl As System.Windows.Forms.Label
    Friend WithEvents Tocountlbl As System.Windows.Forms.Label
    Friend WithEvents Infotxtbx As System.Windows.Forms.TextBox
    Friend WithEvents Applybtn As System.Windows.Forms.Button

    Friend WithEvents PrintingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PreveiwToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents sortlst As System.Windows.Forms.ListBox
    Friend WithEvents breedpstlst As System.Windows.Forms.ListBox
    Friend WithEvents pastyrtxbx As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents Currentlstbx As System.Windows.Forms.ListBox
    Friend WithEvents Curntlbl As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PstMvelstbx As System.Windows.Forms.ListBox
    Friend WithEvents currntcountlbl As System.Windows.Forms.Label
    Friend WithEvents filelistbx As System.Windows.Forms.ListBox
    Friend WithEvents HerdsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FromRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents ToRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents yrminuslbl As System.Windows.Forms.Label
    Friend WithEvents yrpluslbl As System.Windows.Forms.Label
    Friend WithEvents Helptxt As System.Windows.Forms.TextBox
    Friend WithEvents Cancel As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents RFIDRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents FarmTagRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents AdditinonsPanel As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Addtagtxbx As System.Windows.Forms.TextBox
    Friend WithEvents Addtaglbl As System.Windows.Forms.Label
    Friend WithEvents AddRFIDlbl As System.Windows.Forms.Label
    Friend WithEvents AddRFIDtxbx As System.Windows.Forms.TextBox
    Friend WithEvents Addhelplbl As System.Windows.Forms.Label
    Friend WithEvents AdditionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Deletebtn As System.Windows.Forms.Button
    Friend WithEvents Savebtn As System.Windows.Forms.Button
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents savepromtlbl As System.Windows.Forms.Label
    Friend WithEvents MinimizeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    Private ratio As Double
    Private HDsize As Integer = My.Settings.Numhead * 2
    Private foundcalf(HDsize, 10) As String
    Private tempcalf(HDsize) As String
    Private Sortedcalf(HDsize, 10) As String
    Private damdir As String
    Private photo As String
    Private cull As String
    Private [out] As String
    Private Locat As String
    Private header As String
    Private subheader As String
    Private putin As String
    Private x As Integer
    Private y As Integer
    Private z As Integer
    Private t As Integer
    Private tempnum As Integer
    Private cf(26) As Integer
    Private cw(26) As Integer
    Private sortby As Integer
    Private Rcount As Integer
    Private herds As Integer
    Private pst As Integer
    Private filenum As Integer
    Private colnum As Integer
    Private grcolm As Integer
    Private grrow As Integer
    Private itmlng(14) As Integer
    Private Custdir As String
    Private temp As String
    Private temp1 As String
    Private temp2 As String
    Private Cowname As String
    Private cwccia As String
    Private cwdir(4) As String
    Private calf(13, 10) As String
    Private sendpast(11) As String
    Private tg As Integer
    Private count As Integer
    Private line As Integer
    Private herdnumber As Integer
    Private dirfilenum As Integer
    Private cowfilenum As Integer
    Private calffilenum As Integer
    Private PastureName(50) As String
    Private brdpast(10) As String
    Private grdata As String
    Private brdpstcows As New List(Of String)
    Private inlines As New List(Of String)
    Private sfont As New Font("Microsoft Sans Serif", 7.5F)
    Private PrintAreaWidth As Integer
    Private Pfont As New Font("Microsoft Sans Serif", 7.5F)
    Private Hdfont As New Font("Microsoft Sans Serif", 16.0F, FontStyle.Bold)
    Private ratioW As Double
    Private ratioH As Double
    Private nTotalWidth As Integer
    Private nRowPos As Integer
    Private NewPage As Boolean
    Private nPageNo As Integer
    Private scolor As Color = Color.Black
    Private PtLine(3600) As String
    Private Usertitle As String
    Private Savefilename As String
    Private filename As String
    Private fill As String
    Private saveyear As String
    Private ylingyr As String
    Private pastyr As String
    Private frmpst As Boolean = False
    Private topst As Boolean = False
    Private Yearlist As New List(Of String)
    Private FromPen As String
    Private ToPen As String
    Private Curntpst As String
    Private addtag As String
    Private addrfid As String
    Private FProw As Integer
    Private TProw As Integer
    Private strtnum As Integer
    Private bredpast As Integer
    Private FRMoved As Integer
    Private ToMoved As Integer
    Private saved As Boolean = True
    Private tagload As String = "Tag"
    Private Delcow As Boolean = False
    Private frpast As Boolean = False
    Private indate As Date
    Private outdate As Date

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
