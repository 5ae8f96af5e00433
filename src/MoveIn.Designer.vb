<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MoveIn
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

    Friend WithEvents Savebtn As System.Windows.Forms.Button
    Friend WithEvents Itemlbl As System.Windows.Forms.Label
    Friend WithEvents Inputbx As System.Windows.Forms.TextBox
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Createfilebtn As System.Windows.Forms.Button
    Friend WithEvents Inlst As System.Windows.Forms.CheckedListBox
    Friend WithEvents NumIntxbx As System.Windows.Forms.TextBox
    Friend WithEvents Numinlbl As System.Windows.Forms.Label
    Friend WithEvents numinbtn As System.Windows.Forms.Button
    Friend WithEvents applyitembtn As System.Windows.Forms.Button
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Toallblt As System.Windows.Forms.Button
    Friend WithEvents filelistbx As System.Windows.Forms.ListBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Panel1 As System.Windows.Forms.GroupBox
    Friend WithEvents NCauxtglbl As System.Windows.Forms.Label
    Friend WithEvents NCYbornlbl As System.Windows.Forms.Label
    Friend WithEvents NCNamelbl As System.Windows.Forms.Label
    Friend WithEvents NCmtagtbx As System.Windows.Forms.TextBox
    Friend WithEvents Ncyrbrntxbx As System.Windows.Forms.TextBox
    Friend WithEvents NCcownametxbx As System.Windows.Forms.TextBox
    Friend WithEvents NCdonebtn As System.Windows.Forms.Button
    Friend WithEvents NCaddbtn As System.Windows.Forms.Button
    Friend WithEvents NCselectedlbl As System.Windows.Forms.Label
    Friend WithEvents herdslbl As System.Windows.Forms.Label
    Friend WithEvents herdslstbx As System.Windows.Forms.ListBox
    Friend WithEvents hrdlbl As System.Windows.Forms.Label
    Friend WithEvents Weightlbl As System.Windows.Forms.Label
    Friend WithEvents Helptxbx As System.Windows.Forms.TextBox
    Friend WithEvents deletelst As System.Windows.Forms.ListBox
    Friend WithEvents Printbtn As System.Windows.Forms.Button
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents preveiwbtn As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents OpenFilesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RFIDReaderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MatchToHerdToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CowsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CalvesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MakeHerdCowsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpRFIDToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents selectfromlst As System.Windows.Forms.ListBox
    Friend WithEvents Sortlst As System.Windows.Forms.ListBox
    Friend WithEvents rfidhelp As System.Windows.Forms.TextBox
    Friend WithEvents matchdonebtn As System.Windows.Forms.Button
    Friend WithEvents AutoMatchbtn As System.Windows.Forms.Button
    Friend WithEvents HideMtchbtn As System.Windows.Forms.Button
    Friend WithEvents HerdsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Herdslst As System.Windows.Forms.ListBox
    Friend WithEvents Herdlbl As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rmgrbx As System.Windows.Forms.GroupBox
    Friend WithEvents rmlst1 As System.Windows.Forms.ListBox
    Friend WithEvents rmhlplbl As System.Windows.Forms.Label
    Friend WithEvents rmhptxbx As System.Windows.Forms.TextBox
    Friend WithEvents rmsavebtn As System.Windows.Forms.Button
    Friend WithEvents rmlst2 As System.Windows.Forms.ListBox
    Friend WithEvents MatchToColomsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents deletelinebtn As System.Windows.Forms.Button
    Friend WithEvents rmextbtn As System.Windows.Forms.Button
    Friend WithEvents MinimizeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    Private ratio As Double
    Private maxhd As Integer = My.Settings.Herdsize
    Private Incow(maxhd, 10) As String
    Private cow(26) As String
    Private tree(24) As String
    Private calf(14, 24) As String
    Private cwdir(4) As String
    Private Custdir As String
    Private damdir As String
    Private photo As String
    Private cull As String
    Private [out] As String
    Private Locat As String
    Private Movefile As String
    Private movename As String
    Private header As String
    Private subheader As String
    Private putin As String
    Private file1 As String
    Private cwsplit(10) As String
    Private match As String
    Private ccia As String
    Private sento As String
    Private ctag As String
    Private weight As String
    Private missed As String
    Private todo As String
    Private sendcow As String
    Private Itag As String
    Private Stag As String
    Private Isex As String
    Private Ssex As String
    Private Sccia As String
    Private finding As String
    Private account As String
    Private temp4 As String
    Private prem As String
    Private HDsize As Integer = My.Settings.Numhead * 3
    Private s As Object
    Private rm1(20) As String
    Private tgrd As String
    Private temp As String
    Private temp1 As String
    Private temp2 As String
    Private addtoherd As String
    Private addcow As String
    Private done As String
    Private Cowname As String
    Private Yearborn As String
    Private Mtag As String
    Private Printtemp As String
    Private calfname As String
    Private sex As String
    Private cliasequence As String
    Private namesequence As String
    Private itmlng(10) As Integer
    Private cw(26) As Integer
    Private cf(24) As Integer
    Private Selherd As Integer
    Private tempnum As Integer
    Private tempnum1 As Integer
    Private yr As Integer
    Private l As Integer
    Private page As Integer
    Private selctd As Integer
    Private lastselctd As Integer
    Private x As Integer
    Private y As Integer
    Private n As Integer
    Private numin As Integer
    Private colnum As Integer
    Private ln As Integer
    Private ct As Integer
    Private t As Integer
    Private herdnumber As Integer
    Private herds As Integer
    Private dirfilenum As Integer
    Private tg As Integer
    Private line As Integer
    Private count As Integer
    Private HBsize As Integer
    Private filenum As Integer
    Private treefilenum As Integer
    Private fontnum As Integer = 9
    Private RTBlines As Integer
    Private linelng As Integer
    Private max As Integer
    Private calffilenum As Integer
    Private cowfilenum As Integer
    Private startline As Integer
    Private check As Integer
    Private here As Integer
    Private puthere As Integer
    Private found As Integer
    Private match1 As Integer
    Private match2 As Integer
    Private scolor As Color = Color.Black
    Private PtLine(3600) As String
    Private foundcalf(HDsize, 4) As String
    Private tempcalf(HDsize) As String
    Private Sortedcalf(HDsize, 24) As String
    Private sfont As New Font("Microsoft Sans Serif", 9.0F)
    Private PrintAreaWidth As Integer
    Private Pfont As New Font("Microsoft Sans Serif", 9.0F)
    Private Hdfont As New Font("Microsoft Sans Serif", 16.0F, FontStyle.Bold)

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
