' Declares the Treatment form's designer component container, its disposal, and the fields the
' form keeps as state. Several arrays are sized at construction from the My.Settings.Numhead
' setting, so they share one row bound.
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Printing
Imports System.Data.OleDb
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Treatment
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base form is disposed even if disposing the components
        ' throws.
        Try
            ' When disposing is False the call comes from finalization, so the managed components
            ' are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Dim ratio As Double
    ''' <summary>
    ''' Field initializers run in declaration order, so this must stay above the arrays that use it,
    ''' or they would be sized with 0. For example, Numhead 50 gives HDsize 100.
    ''' </summary>
    Dim HDsize As Integer = My.Settings.Numhead * 2
    ''' <summary>
    ''' VB array bounds are inclusive upper indices, so with HDsize 100 this is 101 rows (0 to 100)
    ''' by 11 columns (0 to 10).
    ''' </summary>
    Dim Incow(HDsize, 10) As String
    Dim cow(26) As String
    Dim calf(14, 24) As String
    Dim tree(18) As String
    Dim cwdir(4) As String
    Dim damdir As String
    Dim photo As String
    Dim cull As String
    Dim out As String
    Dim Movefile As String
    Dim movename As String
    Dim header, subheader, putin, file1, cwsplit(10) As String
    Dim adtext As String
    Dim Medsfile As String
    Dim itmlng(12) As Integer
    Dim cw(26) As Integer
    Dim cf(24) As Integer
    Dim addtoherd As String
    Dim addcow As String
    Dim done As String
    Dim Cowname As String
    Dim calfname As String
    Dim Mtag As String
    Dim Printtemp As String
    Dim yrbsearch As String
    Dim tempnum1 As Integer
    Dim l As Integer
    Dim check As Integer
    Dim selctd As Integer
    Dim lastselctd As Integer
    Dim numin As Integer
    Dim ln As Integer
    Dim ct As Integer
    Dim herdnumber As Integer
    Dim herds As Integer
    Dim dirfilenum As Integer
    Dim tg As Integer
    ''' <summary>
    ''' Uses the same HDsize bound as Incow, so its row indices line up with Incow's.
    ''' </summary>
    Dim listcow(HDsize, 4) As String
    Dim HBsize As Integer
    Dim cowfilenum As Integer
    Dim treefilenum As Integer
    Dim fontnum As Integer = 8
    ''' <summary>
    ''' Like Sortedcalf below, this has 25 columns (0 to 24), and calf has the same column count.
    ''' </summary>
    Dim foundcalf(HDsize, 24) As String
    Dim tempcalf(HDsize) As String
    Dim Sortedcalf(HDsize, 24) As String
    Dim grdata As String
    Dim RTBlines As Integer
    Dim linelng As Integer
    Dim max As Integer
    Dim calffilenum As Integer
    Dim startline As Integer
    Dim Selherd As Integer

    Dim here As Integer
    Dim puthere As Integer
    Dim found As Integer 'flag for movein

    Dim mednum As Integer
    Dim formwidth As Integer
    Dim formheight As Integer
    Dim grcolm As Integer
    Dim lastcolm As Integer
    Dim medrmvln As Integer
    Dim MedmvH As Integer
    Dim MedmvV As Integer
    Dim medsfrom As Integer
    Dim medsto As Integer
    Dim scolor As Color = Color.Black
    ''' <summary>
    ''' Holds 3601 strings, indices 0 to 3600.
    ''' </summary>
    Dim PtLine(3600) As String
    Dim Usertitle As String
    Dim Savefilename As String = ""
    ''' <summary>
    ''' Starts True before the constructor runs, so it is already set while InitializeComponent
    ''' runs.
    ''' </summary>
    Dim loading As Boolean = True
    Dim sfont As Font = New Font("Microsoft Sans Serif", 7.5)
    Dim PrintAreaWidth As Integer
    ''' <summary>
    ''' This Font is a separate object from sfont, although both use the same face and size.
    ''' </summary>
    Dim Pfont As New Font("Microsoft Sans Serif", 7.5)
    Dim Hdfont As New Font("Microsoft Sans Serif", 16, FontStyle.Bold)
    Dim rowstoprint As Object
    Dim Printprev As Boolean = False
    Private ratioH As Double ' ratio of actual form heights as above
    Private nTotalWidth As Integer
    Private NewPage As Boolean
    Private nPageNo As Integer
    Dim csvfor As String
    Dim checkmed As String
    Dim Bxdate As String
    Dim doit As Boolean = False
    Dim showit As Boolean = True
    Dim editmeds As Boolean = False
    Dim moveto As Boolean = False
    Dim newtreatments As String
    Dim newdates As String
    Dim newwithdrawl As String
    Dim Medtemp As String
    Dim treatdate As String
    Dim newroute As String
    Dim newdose As String
    Dim newhealth As String
    Dim pendhealth As String
    Dim trremove(15) As String
    Dim dtremove(15) As String
    Dim wdyremove(15) As String
    Dim dosremove(15) As String
    Dim rtremove(15) As String
    Dim healthremove(15) As String
    Dim medrmv As String
    Dim mpwd As Integer
    Dim mpht As Integer
    Dim selecting As Boolean = False

    ''' <summary>
    ''' All the field initializers above have already run when InitializeComponent is called, so the
    ''' arrays already have their sizes.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
