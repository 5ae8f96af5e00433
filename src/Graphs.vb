' Declares a Windows Forms window's controls and the form-level state its code shares: counters,
' per-pasture and per-calf arrays, year and date defaults, brushes and print flags. Array sizes
' are read from My.Settings when each form instance is created, because field initializers run
' before the constructor body calls InitializeComponent. Dispose releases the designer component
' container first and then the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Graphs
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The container is released only on an explicit dispose; when this runs from the
            ' finalizer with disposing False, managed objects may already be collected, so they
            ' are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Kept in Finally so the base form still releases its window handle and resources even
            ' if disposing the container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of this class attach to these controls' events through Handles
    ''' clauses, and Friend makes the controls reachable from other code in the same assembly.
    ''' </summary>
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents pasturepict2 As System.Windows.Forms.PictureBox
    Friend WithEvents pasturepict1 As System.Windows.Forms.PictureBox
    Friend WithEvents Pstgrpnl1 As System.Windows.Forms.Panel
    Friend WithEvents Pstgrpnl2 As System.Windows.Forms.Panel
    Friend WithEvents PastureHelplbl As System.Windows.Forms.Label
    Friend WithEvents pstcnt1 As System.Windows.Forms.RadioButton
    Friend WithEvents pstcnt2 As System.Windows.Forms.RadioButton
    Friend WithEvents pstbrt1 As System.Windows.Forms.RadioButton
    Friend WithEvents pstbrt2 As System.Windows.Forms.RadioButton
    Friend WithEvents pstherdlbl As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Weightspanel As System.Windows.Forms.Panel
    Friend WithEvents Yrlbl1 As System.Windows.Forms.Label
    Friend WithEvents Weightyrtxbx1 As System.Windows.Forms.TextBox
    Friend WithEvents WtsCalcbtn1 As System.Windows.Forms.Button
    Friend WithEvents Wtyrminus1 As System.Windows.Forms.Label
    Friend WithEvents Wtyrplus1 As System.Windows.Forms.Label
    Friend WithEvents Wtyrminus2 As System.Windows.Forms.Label
    Friend WithEvents Wtyrplus2 As System.Windows.Forms.Label
    Friend WithEvents Weightyrtxbx2 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Wtspictbx2 As System.Windows.Forms.PictureBox
    Friend WithEvents Wtspictbx1 As System.Windows.Forms.PictureBox
    Friend WithEvents WtsCalcbtn2 As System.Windows.Forms.Button
    Friend WithEvents AvDGByPasturesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Wtshelplbl As System.Windows.Forms.Label
    Friend WithEvents wtspnl2 As System.Windows.Forms.Panel
    Friend WithEvents wtspnl1 As System.Windows.Forms.Panel

    ''' <summary>
    ''' CInt rounds to the nearest integer with ties going to even, so a Numhead of 10 gives 12.5
    ''' and then 12, while 11 gives 13.75 and then 14; the setting is read once per form instance.
    ''' </summary>
    Dim HDsize As Integer = CInt(My.Settings.Numhead * 1.25)
    ''' <summary>
    ''' VB array bounds are upper indexes, so this holds 22 rows by HDsize+1 columns, for example 22
    ''' by 13 when HDsize is 12; it relies on HDsize being set first, which holds because field
    ''' initializers run in declaration order.
    ''' </summary>
    Dim Pcow(21, HDsize) As String
    Dim temp As String
    Dim temp1 As String
    Dim temp2 As String
    Dim temp3 As String
    Dim temp4 As String
    Dim temp5 As String
    Dim Custdir As String
    Dim cwdir(4) As String
    Dim breeddt(21) As String
    Dim bulloutdt(21) As String
    Dim tempnum As Integer
    Dim tempnum1 As Integer
    Dim tempnum2 As Integer
    Dim tempnum3 As Integer
    Dim tempnum4 As Integer
    Dim yr(3) As Integer
    Dim pasturetotal(21) As Integer
    Dim active As Integer
    Dim cf(24) As Integer
    Dim cw(26) As Integer
    Dim herdnum As Integer
    Dim count As Integer
    Dim x As Integer
    Dim y As Integer
    Dim z As Integer
    Dim tg As Integer
    Dim t As Integer
    Dim herds As Integer
    Dim herdnumber As Integer
    Dim Max As Integer
    ''' <summary>
    ''' Upper bounds again, so this is 3 by 351 slots and addd below is 21 by 3 by 7.
    ''' </summary>
    Dim calvesprdy(2, 350) As Integer
    Dim addd(20, 2, 6) As Integer
    Dim cycle As Integer
    Dim line As Long
    ''' <summary>
    ''' Sized from the Herdsize setting when the form is created, giving Herdsize+1 by 15 by 9
    ''' string slots; changing the setting later does not resize an already open form.
    ''' </summary>
    Dim calf(My.Settings.Herdsize, 14, 8) As String 'variables
    Dim filenum As Integer
    Dim dirfilenum As Integer
    Dim yrfilenum As Integer
    Dim calffilenum As Integer
    Dim All As Integer
    Dim alltgs As Integer
    Dim sx As Integer
    Dim gestation As Integer
    Dim gestation2 As Integer
    Dim gestation3 As Integer
    Dim gestation4 As Integer
    Dim numpasturs As Integer
    Dim Ydate As DateTime
    Dim calfname As String
    Dim out As String
    Dim cowname As String
    Dim cull As String
    Dim Yearborn As String
    Dim Yearborn2 As String
    Dim Yearborn3 As String
    Dim Yearborn4 As String
    Dim Wtyr1 As String
    Dim Wtyr2 As String
    Dim Bull(21) As String
    Dim pastyr As String
    Dim pastname(21) As String
    Dim hrdpercnt(6) As Double
    Dim spcing As Double
    Dim wspcing As Double
    ''' <summary>
    ''' Each of the four starts at January 1 of the year before the current one; the string has day
    ''' and month both 1, so CDate reads it the same whichever day/month order the current culture
    ''' uses.
    ''' </summary>
    Dim exposedate As Date = CDate("01/01/" & Date.Today.Year.ToString).AddYears(-1)
    Dim exposedate2 As Date = CDate("01/01/" & Date.Today.Year.ToString).AddYears(-1)
    Dim exposedate3 As Date = CDate("01/01/" & Date.Today.Year.ToString).AddYears(-1)
    Dim exposedate4 As Date = CDate("01/01/" & Date.Today.Year.ToString).AddYears(-1)
    Dim doit As Boolean = False
    Dim bshcol1 As New SolidBrush(Color.DarkBlue)
    Dim bshcol2 As New SolidBrush(Color.Green)
    Dim bshcol3 As New SolidBrush(Color.Fuchsia)
    Dim bshcol4 As New SolidBrush(Color.DarkOrange)
    Dim bshcol5 As New SolidBrush(Color.SaddleBrown)
    Dim bshcol6 As New SolidBrush(Color.Black)
    Dim Photox, Photoy As Integer
    Dim page As Integer
    Dim Pw As Integer
    Dim psttotal(20) As Integer
    Dim psttotal2(20) As Integer
    Dim pageprint As Boolean = False
    Dim coverprint As Boolean = False
    Dim dopages As Boolean = False
    ''' <summary>
    ''' Declared without As, so its type is inferred from the resource property under Option Infer,
    ''' or is Object when inference is off.
    ''' </summary>
    Dim pict = My.Resources.defaltphoto
    Dim prntpasture As Boolean = False
    ''' <summary>
    ''' Of the print selection flags, only prntcycle starts True.
    ''' </summary>
    Dim prntcycle As Boolean = True
    Dim prntweights As Boolean = False
    Dim zhrdpercnt1(20, 6) As Double
    Dim zhrdpercnt2(20, 6) As Double
    Dim ratio As Double
    Dim calveswts(20, 1) As Double
    Dim low(20, 1) As Double
    Dim high(20, 1) As Double
    Dim Numclvs(20, 1) As Integer
    Dim lowwt(20, 2) As Integer
    Dim topwt(20, 1) As Integer
    Dim Avgwt(20, 1) As Integer
    Dim ratioW As Double
    Dim ratioH As Double

    ''' <summary>
    ''' Builds the designer controls; every field initializer above has already run by this point,
    ''' so the setting-sized arrays exist before any control is created.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
