Imports System.IO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Importcsv
    Inherits System.Windows.Forms.Form

    Friend WithEvents backuplbl As System.Windows.Forms.Label
    Friend WithEvents hrdslbl2 As System.Windows.Forms.Label
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ProgressBar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents removbtn As System.Windows.Forms.Button
    Friend WithEvents MinimizeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Field initializers run in declaration order, so this must stay above the arrays sized from
    ''' it at 158 to 164; moved below them, it would still be 0 and they would hold a single row.
    ''' The Double result is rounded to Integer using banker's rounding: Numhead 10 gives 12.5,
    ''' which becomes 12, while 30 gives 37.5, which becomes 38.
    ''' </summary>
    Private HDsize As Integer = My.Settings.Numhead * 1.25               ' this can be adjusted later after I know the loop works.
    ''' <summary>
    ''' Read once when the form is built, so changing the setting later does not resize cowlst until
    ''' a new form is created.
    ''' </summary>
    Private HBsize As Integer = My.Settings.Herdsize
    ''' <summary>
    ''' VB bounds are inclusive, so this holds 25 entries, indexed 0 to 24.
    ''' </summary>
    Dim cf(24) As Integer ' csv file columns
    Dim cw(26) As Integer ' cowfile columns
    Dim x As Integer ' file number
    Dim y As Integer 'Counter
    Dim z As Integer 'Continual loop counter
    Dim ln As Integer 'length of chars
    Dim tempnum As Integer


    Dim listcount As Integer 'for items
    Dim filenum As Integer
    Dim itmlng(22) As Integer 'listbox item under strings
    Dim csvorder(25) As Integer
    Dim HBorder(25) As Integer
    Dim numinhead As Integer
    Dim dirfilenum As Integer 'directory file number
    Dim cowfilenum As Integer  'file number in a herd file
    Dim lbw(20) As Integer
    Dim line As Integer 'Count lines for loop. 
    Dim count As Integer
    Dim herdnumber As Integer
    Dim tg As Integer
    Dim t As Integer ' used in tree
    Dim calffilenum As Integer  'file number in a Calf herd file
    Dim startline As Integer 'start line for the cowlist
    Dim check As Integer
    Dim puthere As Integer
    Dim herds As Integer 'Herd to add to
    Dim yr As Integer 'Calf year to add
    Dim found As Integer
    Dim lblpos As Integer
    Dim colm As Integer
    Dim selctd As Integer 'selected listview
    Dim lastselctd As Integer 'last selected listview
    Dim formheight As Integer
    Dim all As Integer
    Dim treefilenum As Integer
    ''' <summary>
    ''' This holds one entry more than cf, and cfw matches the size of cw.
    ''' </summary>
    Dim cfn(25) As Integer
    Dim cfw(26) As Integer
    Dim sendtoherd As Integer
    Dim newcalfline As Integer
    Dim calfline(20) As Integer
    Dim CLst As Integer
    Dim find As Integer
    Dim CLIA As Integer 'Cow list Item Amount
    Dim namenum As Integer 'numbers used to set the parents ID.
    Dim sexnum As Integer
    Dim yearnum As Integer
    Dim XX As Integer 'number used in findcowname as replacement for name.
    Dim YY As Integer 'number used in findcowname as replacement for name.
    Dim entnum(16) As Integer
    Dim chrmax(16) As Integer
    Dim itmht As Integer
    Dim photo As String
    Dim tree(24) As String
    Dim temp3 As String
    Dim adderr As String
    ''' <summary>
    ''' This has HBsize + 1 rows and 3 columns. It depends on HBsize being set above it. A Herdsize
    ''' of 0 still leaves one row.
    ''' </summary>
    Dim cowlst(HBsize, 2) As String
    Dim CCIA As String 'cow list check for item amount'
    Dim alltext As String 'changes the document to 1 string for count. 
    Dim Listname(17) As String  'Partial of the file name to set listviews.
    Dim lists(50) As String
    ''' <summary>
    ''' This is a 20 by 51 grid, indexed 0..19 and 0..50, one row per index of Listname, which holds
    ''' 18.
    ''' </summary>
    Dim Catlist(19, 50) As String
    Dim birthyr As String 'Birth year
    Dim ratio As Double
    Dim mph As Double
    Dim fntsz As Double
    ''' <summary>
    ''' Starts True, so work is allowed and overwriting is on until something clears them.
    ''' </summary>
    Dim OKtodo As Boolean = True
    Dim overwrite As Boolean = True
    Dim Resiz As Boolean = False


    Dim temp As String
    Dim tgrd As String
    Dim rm1(30) As String
    Dim temp1 As String
    Dim temp2 As String
    Dim Movefile As String 'generic Move file cow, calf, steer 
    Dim putin As String 'which craft group to put it in 
    Dim cattletype As String 'Type of cattle, Cow, calf, steer---
    Dim Custdir As String 'if not using the default location
    Dim out As String 'output file after deletion
    Dim Cowname As String
    Dim cull As String 'Culling code check 
    Dim cwdir(4) As String
    Dim cow(26) As String
    ''' <summary>
    ''' This has HDsize + 1 slots; with Numhead 10 that is 13.
    ''' </summary>
    Dim tempcalf(HDsize) As String
    ''' <summary>
    ''' Rows follow HDsize, and the 27 columns (0..26) line up with cow, listheader, myheader and
    ''' HB.
    ''' </summary>
    Dim foundcalf(HDsize, 26) As String
    Dim calf(HDsize, 26) As String
    Dim calfname As String
    Dim here As String
    Dim sex As String 'code for sex
    Dim Sortedcalf(HDsize, 26) As String
    Dim listheader(26) As String 'listview header
    Dim myheader(26) As String   'file header. 
    Dim HB(26) As String ' used by HBsave
    Dim loadmessage As String
    Dim addcow As String
    Dim newcalf As String
    Dim replc As String
    Dim MatchCancel As Boolean = False
    Dim allmatch As Boolean = False

    'Label setup
    '---------------------------------------------- 
    Private WithEvents lbl1 As New System.Windows.Forms.Label
    Private WithEvents lbl2 As New System.Windows.Forms.Label
    Private WithEvents lbl3 As New System.Windows.Forms.Label
    Private WithEvents lbl4 As New System.Windows.Forms.Label
    Private WithEvents lbl5 As New System.Windows.Forms.Label
    Private WithEvents lbl6 As New System.Windows.Forms.Label
    Private WithEvents lbl7 As New System.Windows.Forms.Label
    Private WithEvents lbl8 As New System.Windows.Forms.Label
    Private WithEvents lbl9 As New System.Windows.Forms.Label
    Private WithEvents lbl10 As New System.Windows.Forms.Label
    Private WithEvents lbl11 As New System.Windows.Forms.Label
    Private WithEvents lbl12 As New System.Windows.Forms.Label
    Private WithEvents lbl13 As New System.Windows.Forms.Label
    Private WithEvents lbl14 As New System.Windows.Forms.Label
    Private WithEvents lbl15 As New System.Windows.Forms.Label
    Private WithEvents lbl16 As New System.Windows.Forms.Label
    Private WithEvents lbl17 As New System.Windows.Forms.Label
    Private WithEvents lbl18 As New System.Windows.Forms.Label
    Private WithEvents lbl19 As New System.Windows.Forms.Label
    Private WithEvents lbl20 As New System.Windows.Forms.Label

    Dim head As String
    Dim csvdata As String
    Dim colmnumber As Integer 'import
    Dim numofcol As Integer
    Dim row As Integer
    Dim colmname As String
    Dim colmnm(21) As String

    ''' <summary>
    ''' Field initializers, including the settings-sized arrays, run before this body, so they
    ''' already exist when InitializeComponent builds the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base form is disposed even if disposing the components
        ' throws.
        Try
            ' components stays Nothing when the designer added nothing to it, and when disposing
            ' is False only the base cleanup should run.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
