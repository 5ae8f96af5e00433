<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class CLIA
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A fixed value that stays at 1100 whatever My.Settings.Herdsize holds, so the two can differ.
    ''' </summary>
    Dim HDsize As Integer = 1100
    'animal information

    Dim file2 As String 'same file name with .csv
    'used to create the csv file to export/import to our DHI program
    'also used for the local database of producers so they don't have to be reentered
    'old code to put to a database instead of excel files
    'tells us which file was accessed
    Dim clearlist As String
    Dim D As Integer 'global number of cows birthed that day
    ''' <summary>
    ''' Bounds are inclusive, giving 15 rows (0 to 14) by 25 columns (0 to 24).
    ''' </summary>
    Dim calf(14, 24) As String '15 chars for column b of excel calves row
    'the largest char path is $1253 - which has 7 chars. Row 2 is $ 15 big
    'so calf is (0-to row, 0-to column, again so 25 total columns and rows
    Dim cf(24) As Integer
    ''' <summary>
    ''' Two more slots than cf (27 against 25), the same width as the cow arrays.
    ''' </summary>
    Dim cw(26) As Integer
    ''' <summary>
    ''' Indexes 0 to 25, so 26 slots.
    ''' </summary>
    Dim calfline(25) As Integer  '(25) columns for creating the lists
    'variables for creating the lists
    Dim tempm As Integer
    Dim here As Long
    Dim puthere As Long

    Dim formwidth As Integer = 790
    Dim formheight As Integer = 580
    Dim BIX As Boolean = False
    Dim doit As Boolean = False
    'for the search function by ranching method
    Dim foundcalf(My.Settings.Herdsize, 24) As String
    ''' <summary>
    ''' Like foundcalf above, the row bound comes from My.Settings.Herdsize and is read once, when
    ''' the form is constructed. Changing the setting later does not resize these arrays; only a new
    ''' CLIA instance picks it up.
    ''' </summary>
    Dim foundcow(My.Settings.Herdsize, 26) As String
    Dim tempcalf(My.Settings.Herdsize) As String
    Dim tempcow(My.Settings.Herdsize) As String
    'used to hold the last 4 tags used for re-enter tags function
    Dim tgsave(4) As String

    ''' <summary>
    ''' VB upper bounds are inclusive, so with a Herdsize of 500 this holds rows 0 to 500 (501 rows)
    ''' by 25 columns, the same shape as foundcalf.
    ''' </summary>
    Dim Sortedcalf(My.Settings.Herdsize, 24) As String
    ''' <summary>
    ''' 27 columns (0 to 26), matching foundcow and cw rather than the 25-column calf arrays.
    ''' </summary>
    Dim Sortedcow(My.Settings.Herdsize, 26) As String
    ''' <summary>
    ''' Indexes 0 to 8, so nine slots.
    ''' </summary>
    Dim tags(8) As String
    Dim checknum As Integer
    ''' <summary>
    ''' Indexes 0 to 4, so five slots.
    ''' </summary>
    Dim calfflnum(4) As Integer
    Dim cfn As Integer 'number of calvings on a day
    Dim hds As Integer 'head count of calves' on the clia file

    ''' <summary>
    ''' Both colors are copied from My.Settings when the form is built; a later settings change is
    ''' not seen by these fields.
    ''' </summary>
    Dim fctxcol As Color = My.Settings.FCtxtcl
    Dim fcbkgd As Color = My.Settings.FCbkcl
    'variables to pass to dblcalves form for calving match and percent match
    'male=1, female=2, results=3 and 4
    Dim Breed(1) As String
    Dim Bydate As Boolean = False
    Dim RFIDList As Boolean = False
    'scaling the CLIA form to the window size
    Dim ratioW As Double
    Dim ratioH As Double
    Dim rfidstart As String
    Dim rfidend As String
    Dim rfidbgsz As String
    Dim stdate As Date
    Dim enddate As Date

    ''' <summary>
    ''' In VB, field initializers run before this body, so the settings-sized arrays and colors
    ''' exist before any control is created. Controls exist only after InitializeComponent returns.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when the designer added no container components. When disposing
        ' is False, the call comes from finalization and managed objects are not touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Always reached, so the base form releases its handle and child controls even when
        ' components was Nothing.
        MyBase.Dispose(disposing)
    End Sub
End Class
