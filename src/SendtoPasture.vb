<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class SendtoPasture
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Built once when the form is created, so a later change to UserDir or Herdone is not picked
    ''' up until the form is made again.
    ''' </summary>
    Dim Custdir As String = My.Settings.UserDir() & "\" & My.Settings.Herdone

    'This module will:
    'Title: Send to Pasture
    'Enter Farm info
    'Enter Year of Breeding into Pasture
    'Enter current year
    'Identify cows from a list to go into pasture
    Dim ratio As Double
    Dim ratioW As Double
    Dim ratioH As Double

    Dim pastyr, currentyr, temp, ptemp, out, here As String
    Dim Bpastyr As String
    Dim Cowname As String
    Dim PCow As String
    Dim photo As String
    Dim cull As String
    ''' <summary>
    ''' Bull, breeddt, bulloutdt and sendpast are all declared with upper bound 21, so each has 22
    ''' slots that can be indexed in step.
    ''' </summary>
    Dim Bull(21) As String
    ''' <summary>
    ''' Indexes 0 to 20 give 21 entries, the same count as the Pasture1 to Pasture21 list boxes.
    ''' </summary>
    Dim pastname(20) As String
    Dim cwdir(4) As String
    Dim cow(26) As String
    Dim calf(13, 24) As String
    Dim breeddt(21) As String
    Dim bulloutdt(21) As String
    Dim sendpast(21) As String
    Dim sireline As Integer
    Dim t, z, p, pcount, herds As Integer
    Dim namelength As Integer = 3
    Dim yr As Date
    Dim getnewgows As Boolean = False
    Dim addcow, delselc, outlist, loading As Boolean
    ''' <summary>
    ''' Only cf and cw are arrays here (25 and 27 slots). Every other name on this line is a single
    ''' Integer.
    ''' </summary>
    Dim cf(24), cw(26), past, selected, tempnum, filenum, all, x, y, tg, count, line As Integer
    Dim herdnumber, dirfilenum, cowfilenum, calffilenum, extrafilenum, Yrcalfline, Sirecalfline, pastcount As Integer
    ''' <summary>
    ''' Int16 limits this to -32768..32767.
    ''' </summary>
    Dim dateto As Int16 = 0
    Dim TLBLLS As Integer = 50
    ''' <summary>
    ''' VB array bounds are upper indexes, so this holds 51 x 11 x 14 = 7854 strings. TLBLLS must be
    ''' declared above this line, because field initializers run in the order they are written.
    ''' </summary>
    Dim IDBulls(TLBLLS, 10, 13) As String
    Dim BNM(TLBLLS) As String
    'must have a max size for the array
    Dim fill As String
    Dim Bullname As String
    ''' <summary>
    ''' The first dimension has 21 rows, one per pasture, like pastname. The second dimension
    ''' follows TLBLLS.
    ''' </summary>
    Dim BlinPst(20, TLBLLS) As String
    Dim byr, NB As Integer
    Dim sendbull As Boolean = False
    Dim bll(TLBLLS, 16) As String
    Public formsize As Boolean = False
    Dim Doit As Boolean = True
    Dim Bullinfo(18) As String
    Dim listbulls(8, 20, 10) As String
    Dim havebulls As Boolean = False
    ''' <summary>
    ''' Set once from pastyr when the form is constructed. It does not follow later changes to
    ''' pastyr.
    ''' </summary>
    Dim bullyr As Integer = pastyr
    Dim styr,
        ckyr As Integer
    ''' <summary>
    ''' Captured at construction, so it stays on the old year if the form is left open across New
    ''' Year.
    ''' </summary>
    Dim dyr As Integer = Date.Today.Year
    Dim extra(3) As String
#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Field initializers run before InitializeComponent, so none of them can refer to a control.
    ''' Controls exist only after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose. The finalizer path (disposing =
        ' False) leaves managed objects alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#End Region


End Class
