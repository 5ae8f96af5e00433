' Holds the main form's shared state as fields: parallel string arrays, fonts, colors, flags and
' derived sizes that the form's other members read and write. The constructor builds the designer
' controls, and Dispose releases them when the form is closed or disposed.
Imports System.Data.OleDb
Imports System.Net.Sockets

Partial Public Class Mainpage
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim refcwlst As Boolean = False
    Dim mehide(5) As String
    Dim lastcbdate As DateTime = DateTime.Today
    Dim Mtree(24) As String
    Dim calfline(13) As Integer
    Dim Mybrown As Color = Color.FromArgb(75, 35, 0)
    Dim photofilePath As String = "nothing"
    ''' <summary>
    ''' Scales the configured head count by 1.35, and CInt rounds the result half-to-even; for
    ''' example, a Numhead of 100 gives 135.
    ''' </summary>
    Public HBsize As Integer = CInt(My.Settings.Numhead * 1.35)
    Dim tm As Integer = 0
    Dim alrm As Integer = 0
    ''' <summary>
    ''' In Visual Basic, array bounds are upper indexes, so this array is 14 by 25 elements (0 to 13
    ''' and 0 to 24).
    ''' </summary>
    Dim calf(13, 24) As String
    Dim cow(26) As String
    Dim cwdir(4) As String
    Dim tree(24) As String
    Dim listitem(50) As String
    Dim extcow(10) As String
    Dim HPhotofont As Font = New Font("Microsoft Sans Serif", 16.0F)
    Dim FPhotofont As Font = New Font("Microsoft Sans Serif", 16.0F)
    Dim Photox As Integer = 75
    Dim Photoy As Integer = 250
    Dim PrintLine(3600) As String
    Dim usetestherd As Boolean = False
    Dim vfd As Boolean = False
    Dim ratio As Double = 1.0
    Dim ratioW As Double = 1.0
    Dim ratioH As Double = 1.0
    Dim BackupFolder As String = ""
    Dim FindCatnum(30) As Integer
    Dim tags(8) As String
    Dim FindItem(50) As String
    Dim findcatagory(30) As String
    Dim tgsave(4) As String
    Dim fontnum As Integer = 9
    Dim scolor As Color = Color.Black
    Dim Pfont As Font = New Font("Microsoft Sans Serif", 9.0F)
    Dim Hdfont As Font = New Font("Microsoft Sans Serif", 16.0F, FontStyle.Bold)
    Dim loading As Boolean = True
    Dim enterbtn As String = "cw"
    ''' <summary>
    ''' Field initializers run in declaration order, so HBsize is already set here; with HBsize 135
    ''' this gives 136 rows of 3 columns, and moving this line above HBsize would size it from 0.
    ''' </summary>
    Dim findcalf(HBsize, 2) As String
    Dim calved As Integer = 0
    Dim calves As Integer = 0
    Dim here1 As Integer = -1
    Dim restorok As Boolean = True
    Dim cfyear As Integer = DateTime.Today.Year
    Dim photoexpanded As Boolean = False
    Dim movephoto As Boolean = False
    Dim found As Boolean = False
    Dim fctxcol As Color = Color.Gold
    Dim fcbkgd As Color = Color.Maroon
    Dim changedformate As Boolean = False
    Dim treefind As Boolean = False
    Dim namecolwdth As Integer = 50
    Dim restoringherds As Boolean = False
    Dim moveto As Boolean = False
    Dim addtext As Boolean = False
    Dim restherd As Boolean = False
    Dim listbulls(20, 1) As String
    Dim PstBull(1) As String
    Dim havebulls As Boolean = False
    Public errorstring As String = "Loading Errors "
    Public exitapp As Boolean = False
    Private HBfolder As Boolean = True
    Dim Home As String = My.Settings.UserDir & "\Herdbook"
    Dim relat(3, 8) As String
    Private breedtype As Boolean = True
    Private gdays As Integer = 0
    Dim RFIDList As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run before any code touches the form's controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit dispose, not during finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form's cleanup runs on both paths.
        MyBase.Dispose(disposing)
    End Sub

End Class
