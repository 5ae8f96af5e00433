' Declares the designer half of the Weights form: its Dispose override, its control fields and a
' region of form-level working fields. Every control is a Friend WithEvents field, so event
' handlers can bind to it with Handles clauses. Each control field is Nothing until something
' assigns it. The Variables region holds shared state: counters, temporary strings, dates and calf
' tables. Those tables are sized when the form is constructed, from the Herdsize setting.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Weights
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call, not during finalization. components
        ' stays Nothing unless a container was created, so this check avoids a null call.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This line runs whether or not components existed, so the base Form always releases its
        ' own resources.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents keeps Handles-clause handlers attached even if the field is reassigned. Friend
    ''' makes the control reachable from other code in the same assembly.
    ''' </summary>
    Friend WithEvents Yeartx As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Foundlist As System.Windows.Forms.ListBox
    Friend WithEvents Wdatelbl As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MenuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WeightEntrybx As System.Windows.Forms.GroupBox
    Friend WithEvents Countlbl As System.Windows.Forms.Label
    Friend WithEvents wghtentrybox As System.Windows.Forms.TextBox
    Friend WithEvents Infotxtbx As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Nofilelbl As System.Windows.Forms.Label
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Helptxt As System.Windows.Forms.TextBox
    Friend WithEvents Weightlbl As System.Windows.Forms.Label
    Friend WithEvents Steerswt As System.Windows.Forms.Label
    Friend WithEvents Heiferwtlbl As System.Windows.Forms.Label
    Friend WithEvents Addweightbtn As System.Windows.Forms.Button
    Friend WithEvents WeightsToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents SortDatelst As System.Windows.Forms.ListBox
    Friend WithEvents Sortoptionbtn As System.Windows.Forms.Button
    Friend WithEvents LoadCalvesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetYearWeightsFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveYearWeightsFileToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SendWeightsToHerdToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents fileyearslbl As System.Windows.Forms.Label
    Friend WithEvents fileyearslst As System.Windows.Forms.ListBox
    Friend WithEvents HerdsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents herdslst As System.Windows.Forms.ListBox
    Friend WithEvents herdslbl As System.Windows.Forms.Label
    Friend WithEvents Recalbtn As System.Windows.Forms.Button
    Friend WithEvents Stravdglbl As System.Windows.Forms.Label
    Friend WithEvents hfavdglbl As System.Windows.Forms.Label
    Friend WithEvents YearlingWtsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadHerdCalvesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Yrlfrmweanlist As System.Windows.Forms.ListBox
    Friend WithEvents Yrlgnfileslst As System.Windows.Forms.ListBox
    Friend WithEvents LoadYearingwtsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteYrlingwtFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MinzToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Nowtlbl As System.Windows.Forms.Label
    Friend WithEvents Savedlbl As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Yrlngfileslbl As System.Windows.Forms.Label
    Friend WithEvents yrlnghelptxbx As System.Windows.Forms.Label
    Friend WithEvents birthdtlbl As System.Windows.Forms.Label

#Region "Variables"
    ''' <summary>
    ''' This is read once per form construction, from the setting's value at that moment. CInt
    ''' rounds halves to even, so a Herdsize of 10 gives 12.5 and then 12, while 6 gives 7.5 and
    ''' then 8. It must stay above the arrays sized from it, because field initializers run in
    ''' textual order.
    ''' </summary>
    Dim HDsize As Integer = CInt(My.Settings.Herdsize * 1.25)
    Dim temp As String
    Dim temp1 As String
    Dim temp2 As String
    Dim temp3 As String
    Dim temp4 As String
    Dim filetype As String     'weights or calves      
    Dim Custdir As String
    Dim fileyears As String
    Dim tempnum As Integer
    Dim tempnum1 As Integer
    Dim tempnum2 As Integer
    Dim tempnum3 As Integer
    Dim tempnum4 As Integer
    Dim Prgadd As Integer          'amount to add/step progress bar
    Dim year As Integer            'year being examined (for output header)
    Dim tempm As Integer           'hold for year of file opened
    Dim listnum As Integer         'number of files in list
    ''' <summary>
    ''' VB array bounds are upper indices, so cf holds 24 entries (0 to 23) and cw holds 23 (0 to
    ''' 22).
    ''' </summary>
    Dim cf(23) As Integer  'correction factors
    Dim cw(22) As Integer  'categorized weights
    Dim startline As Integer        'starting line for output
    Dim herdnum As Integer         'number of current herd
    Dim count As Integer           'countdown for printing headers, etc.
    Dim check As Integer           'countdown for printing headers, etc.
    Dim x As Integer
    Dim y As Integer
    Dim z As Integer
    Dim tg As Integer
    Dim t As Integer
    Dim herds As Integer
    ''' <summary>
    ''' This holds HDsize + 1 entries; with Herdsize 100, HDsize is 125 and indices run 0 to 125. A
    ''' later change to the setting does not resize this array or the tables below.
    ''' </summary>
    Dim tempcalf(HDsize) As String
    Dim line As Long
    ''' <summary>
    ''' There is one row per calf index from 0 to HDsize, and 24 string columns from 0 to 23.
    ''' </summary>
    Dim calf(HDsize, 23) As String
    ''' <summary>
    ''' foundcalf and Sortedcalf share the shape of HDsize + 1 rows by 20 columns, which matches the
    ''' 20 entries of tx.
    ''' </summary>
    Dim foundcalf(HDsize, 19) As String
    Dim Sortedcalf(HDsize, 19) As String
    Dim tx(19) As String
    Dim filenum As Integer
    Dim dirfilenum As Integer
    Dim yrfilenum As Integer
    Dim calffilenum As Integer
    Dim All As Integer
    Dim birthwt As Integer
    Dim weight As Integer
    Dim Twodwt As Integer
    Dim cowavwt As Integer
    Dim Ydate As Date
    Dim Weighday As Date
    Dim Weighday2 As Date  ''''weigh date YW from file
    Dim calfname As String
    Dim out As String
    Dim cowname As String
    Dim sortoption As String
    Dim doit As String
    Dim weightadd As String
    Dim tryweight As Integer
    Dim found As Integer
    Dim adgn As Double
    Dim cowadg As Double
    Dim ratio As Double
    Dim ratioW As Double
    Dim ratioH As Double
    Dim daysoncow As TimeSpan
    Dim daysoffcow As TimeSpan
    Dim Tagsdate As Date
    ''' <summary>
    ''' recal restarts at 0 and wtadded at False on each new form instance, because these
    ''' initializers run on every construction.
    ''' </summary>
    Dim recal As Integer = 0
    Dim wtadded As Boolean = False
    Dim formwidth As Integer = 771
    Dim formheight As Integer = 555
    Dim movename As String
    Dim Movefile As String
    Dim Yrngflname As String
    Dim YrlngHrd As Boolean = False
    Dim Deletfl As Boolean = False
    Dim nowts As Integer
    Dim tm As Integer
    Dim CHOAD As Double
    Dim recadate As Boolean = False
    Dim redodate As Boolean = False 'used in readdate to see if recal redone
#End Region

    ''' <summary>
    ''' Field initializers, including the array allocations above, run after the implicit base
    ''' constructor call and before InitializeComponent. So the calf tables already exist when the
    ''' controls are set up.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
