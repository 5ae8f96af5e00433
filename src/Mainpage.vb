' Declares the field half of a Windows Forms window: the controls it hosts and a large set of
' form-level working variables. It is a partial class, so other parts of Mainpage can supply the
' layout and the event handlers. Every control is a Friend WithEvents field, so any procedure with
' a Handles clause on it is attached when the field is assigned and detached when the field is
' replaced. The private fields carry values from one handler to the next and hold their type's
' default until some code assigns them. Importing System.Media brings SoundPlayer and SystemSounds
' into scope for the rest of the class.
Imports System.Media

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Mainpage
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stays Nothing unless some code creates the container, so calling Dispose on it without a
    ''' Nothing check would throw a NullReferenceException.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolsMenu As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Although it is named as a panel, CowPanel is a TabControl, so its pages are reached through
    ''' its TabPages collection and the current one through SelectedTab or SelectedIndex.
    ''' </summary>
    Friend WithEvents CowPanel As System.Windows.Forms.TabControl
    Friend WithEvents Cowpage As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Cnametxbx As System.Windows.Forms.TextBox
    Friend WithEvents Calfpage As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Assigning a new Image to this PictureBox does not dispose the previous one, so the old
    ''' bitmap keeps its memory and any file lock until it is disposed.
    ''' </summary>
    Friend WithEvents Cowphotobx As System.Windows.Forms.PictureBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    ''' <summary>
    ''' Although the name ends like the text box names, this field is a Label, so the user cannot
    ''' edit it and only code can set its Text.
    ''' </summary>
    Friend WithEvents Ccvavdgtxbx As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Cnotestxbx As System.Windows.Forms.TextBox
    Friend WithEvents Cmettagtxbx As System.Windows.Forms.TextBox
    Friend WithEvents Cfeettxbx As System.Windows.Forms.TextBox
    Friend WithEvents Cbagtxbx As System.Windows.Forms.TextBox
    Friend WithEvents Cdispostxbx As System.Windows.Forms.TextBox
    Friend WithEvents Cdamtxbx As System.Windows.Forms.TextBox
    Friend WithEvents Cavdgtxbx As System.Windows.Forms.TextBox
    Friend WithEvents Cweintxbx As System.Windows.Forms.TextBox
    Friend WithEvents Cmothertxbx As System.Windows.Forms.TextBox
    Friend WithEvents Csirtxbx As System.Windows.Forms.TextBox
    Friend WithEvents Cpasttxbx As System.Windows.Forms.TextBox
    Friend WithEvents Ctreattxbx As System.Windows.Forms.TextBox
    Friend WithEvents Chealthtxbx As System.Windows.Forms.TextBox
    Friend WithEvents Ccliatxbx As System.Windows.Forms.TextBox
    Friend WithEvents Ccondtxbx As System.Windows.Forms.TextBox
    Friend WithEvents Chorntxbx As System.Windows.Forms.TextBox
    Friend WithEvents Csizetxbx As System.Windows.Forms.TextBox
    Friend WithEvents Cezetxbx As System.Windows.Forms.TextBox
    ''' <summary>
    ''' These six fields are Labels, while the TreeBox fields below are TextBoxes, so only the
    ''' TreeBox fields accept typing.
    ''' </summary>
    Friend WithEvents Cwextlb9 As System.Windows.Forms.Label
    Friend WithEvents Cwextlb8 As System.Windows.Forms.Label
    Friend WithEvents Cwextlb7 As System.Windows.Forms.Label
    Friend WithEvents Cwextlb6 As System.Windows.Forms.Label
    Friend WithEvents Cwextlb5 As System.Windows.Forms.Label
    Friend WithEvents Cwextlb4 As System.Windows.Forms.Label
    Friend WithEvents TreeBox24 As System.Windows.Forms.TextBox
    Friend WithEvents TreeBox23 As System.Windows.Forms.TextBox
    Friend WithEvents TreeBox22 As System.Windows.Forms.TextBox
    Friend WithEvents TreeBox21 As System.Windows.Forms.TextBox
    Friend WithEvents TreeBox20 As System.Windows.Forms.TextBox
    Friend WithEvents TreeBox19 As System.Windows.Forms.TextBox
    Friend WithEvents smallbtn As System.Windows.Forms.Button
    Friend WithEvents largbnt As System.Windows.Forms.Button
    Friend WithEvents listofherdspnl As System.Windows.Forms.Panel
    ''' <summary>
    ''' SelectedIndex is -1 when no entry is selected, so code that reads the selected item has to
    ''' allow for Nothing.
    ''' </summary>
    Friend WithEvents listofherds As System.Windows.Forms.ListBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    ''' <summary>
    ''' Both of these fields are Labels, not Buttons, so they raise Click from the mouse but take no
    ''' keyboard focus and cannot act as a form's AcceptButton or CancelButton.
    ''' </summary>
    Friend WithEvents restor1herdbtn As System.Windows.Forms.Label
    Friend WithEvents close1herdpnlbtn As System.Windows.Forms.Label
    Friend WithEvents Oneherdckbx As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The two radio buttons clear each other automatically only when they share the same parent
    ''' container.
    ''' </summary>
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripBulls As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' As with the other list box, SelectedIndex is -1 and SelectedItem is Nothing while no entry
    ''' is selected.
    ''' </summary>
    Friend WithEvents bullslstbx As System.Windows.Forms.ListBox
    ''' <summary>
    ''' Value is a Decimal and stays between the control's Minimum and Maximum, so storing it in an
    ''' Integer field needs a conversion.
    ''' </summary>
    Friend WithEvents FCUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents loaderrlbl As System.Windows.Forms.Label

    ''' <summary>
    ''' Until assigned, these DateTime fields hold DateTime.MinValue, so comparisons made before
    ''' then treat them as the earliest possible value.
    ''' </summary>
    Private daytoday As DateTime
    Private searchdate As DateTime
    Private tempdate As DateTime
    ''' <summary>
    ''' Custdir is the only Public working field, so code outside this class can read or replace it,
    ''' while every other one is Private.
    ''' </summary>
    Public Custdir As String
    Private Locat As String
    Private Cowname As String
    Private out As String
    Private addcow As String
    Private photo As String
    Private cull As String
    Private chtree As String
    Private treesearch As String
    Private prgrmdir As String
    Private Notesyear As String
    Private Noteschanged As String
    Private doit As String
    Private Tagdir As String
    Private damdir As String
    Private heifdir As String
    Private lstcalf As String
    Private lastcolor As String
    Private dirchange As String
    Private mettag As String
    Private DrHide As String
    Private dodir As String
    Private testmessage As String
    Private dirfilenum As Integer
    Private cowfilenum As Integer
    Private treefilenum As Integer
    Private filenum As Integer
    Private calffilenum As Integer
    Private count As Integer
    Private herdnumber As Integer
    Private herds As Integer
    Private t As Integer
    Private x As Integer
    Private y As Integer
    Private z As Integer
    Private tg As Integer
    Private temphdnum As Integer
    Private motherhdnum As Integer
    Private curntyr As Integer
    Private Mother As String
    Private Heifer As String
    Private opsyst As String
    Private all As Integer
    Private startline As Integer
    Private newcalfline As Integer
    Private twin As Integer
    Private YY As Integer
    Private XX As Integer
    Private zz As Integer
    Private YYY As Integer
    Private line As Long
    ''' <summary>
    ''' Both arrays are declared without bounds, so they are Nothing until a ReDim or an assignment
    ''' gives them storage, and indexing them before that throws.
    ''' </summary>
    Private cf() As Integer
    Private cw() As Integer
    Private timeset As String
    Private Jointree As String
    Private temp As String
    Private temp1 As String
    Private temp2 As String
    Private temp3 As String
    Private tempc As String
    Private pick As String
    Private newcalf As String
    Private cfcliaseq As String
    Private cftagseq As String
    Private savesire As String
    Private oldcalf As String
    Private OldName As String
    Private NewCName As String
    Private cfdelete As String
    Private tempnum As Integer
    Private tempnum1 As Integer
    Private tempnum2 As Integer
    Private backupcount As Integer
    Private usdir As Integer
    Private bkdir As Integer
    Private photohight As Integer
    Private photowidth As Integer
    Private page As Integer
    Private NTsTbxlines As Integer
    Private origH As Integer
    Private origW As Integer
    ''' <summary>
    ''' Both colours start as Color.Empty, whose IsEmpty is True and whose components are all zero,
    ''' until code assigns a real colour.
    ''' </summary>
    Private HPhotocolor As Color
    Private FPhotocolor As Color
    Private treebwdth As Integer
    ''' <summary>
    ''' Starts as a zero width and height, so scaling anything by it before assignment gives zero
    ''' sizes.
    ''' </summary>
    Private factor As SizeF
    Private Avdgrange As Double
    ''' <summary>
    ''' Declared as Object, so these fields hold boxed values and arithmetic on them depends on late
    ''' binding, which requires Option Strict Off; both are Nothing until assigned.
    ''' </summary>
    Private Scrnh As Object
    Private Scrnw As Object
    Private checknum As Integer
    Private check As Integer
    Private searchcount As Integer
    Private M As Integer
    Private Twodayrange As Integer
    Private weightrange As Integer
    Private searchdays As Integer
    Private numcheck As Integer
    Private calfname As String
    Private Findyear As String
    Private savetag7 As String
    Private savetag6 As String
    Private treatday As String
    Private PrintAreaWidth As Integer
    Private photmvH As Integer
    Private photmvV As Integer
    Private tpcT As Integer
    Private tpcL As Integer
    Private incow As String
    Private outcow As String
    Private calvesin As String
    Private calvesout As String
    Private treeR As String
    Private basecow As String
    Private treepnlleft As Integer
    Private treeclick As Integer
    Private Mborn As Integer
    Private Fborn As Integer
    Private mpwd As Integer
    Private mpht As Integer
    Private MedmvH As Integer
    Private MedmvV As Integer
    Private blposW As Integer
    Private blposH As Integer
    Private pctH As Integer
    Private pctW As Integer
    Private numpast As Integer
    Private numbulls As Integer
    Private past As Integer
    ''' <summary>
    ''' Single matches the type of Font.Size, so a font size can be stored here and passed back to a
    ''' Font constructor without conversion.
    ''' </summary>
    Private MPfont As Single
    Private Orgfont As Single
    Private setTrayStatus As Long
    Private gdate As DateTime
    Private bdate As DateTime
    Private rfidstart As String
    Private rfidend As String
    Private rfidbgsz As String
    ''' <summary>
    ''' Win32 MCI entry point, bound through its ANSI alias, so command strings are converted to the
    ''' system code page before the call. The reply goes as a plain ANSI pointer, so Nothing passes a
    ''' null pointer (Mono cannot pass Nothing by reference) and no reply comes back in it; pass
    ''' Nothing and 0. A return of zero means success, and any other value is an MCI error code.
    ''' </summary>
    Private Declare Function mciSendString Lib "winmm.dll" Alias "mciSendStringA" (ByVal lpstrCommand As String, <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpstrReturnString As String, ByVal uReturnLength As Integer, ByVal hwndCallback As Integer) As Integer

End Class
