<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class VeiwPhotos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Double fields start at 0 until assigned. Dividing a Double by 0 gives Infinity or NaN rather
    ''' than an exception, so an unset ratio goes unnoticed.
    ''' </summary>
    Dim ratio As Double  ' this is the screen ratio noly used when adjusting images and cropping and setting the crop ratio
    Dim adpicratio As Double 'picture ration fir crop AND TO SET SIZE Of A DISPALYED PICTURE
    ' WHEN ADDING Adpicratio*Photowidth in pixel to get dpi get -old reacing (screen rez ration)
    Dim ratioW As Double ' used as the width ratio Adpicratio*photowidth 
    Dim ratioH As Double
    Dim ps As Double = 12 ' this is Persion Size used for adjusting everyting  except pictures to screen rez
    Dim arrow As Double = 1 '    code to arrow scroll 
    Dim photohight As Integer 'Height off currnet photo
    Dim photowidth As Integer 'width off current photo
    Dim herds As Integer ' heard number 1 atart
    Dim dirfilenum As Integer ' this has to be assigned the number of file to create with the filesystem for loop
    Dim tg As Integer ' temper number for testing  count for arrowup
    Dim Tcount As Integer 'total list box
    Dim count As Integer 'temp tag for loops
    Dim line As Integer ' telmported lin number
    Dim herdnumber As Integer ' this is heard number as a intiger
    Dim here As Integer ' location in phote list box
    Dim tempnum As Integer ' temp hold the num of file 
    Dim resetpos As Integer ' reset posion after expand and conact for listbox
    Dim picnum As Integer 'for listbox places for collaps
    Dim photo As String  ' phote name variable
    Dim Custdir As String
    Dim temp As String ' temp string
    Dim out As String ' out poot of temp setings
    ''' <summary>
    ''' A bound of 4 gives five slots, 0 to 4, all Nothing until assigned.
    ''' </summary>
    Dim cwdir(4) As String
    Dim Cowname As String 'cow name jwtsd
    Dim cull As String 'cull  code
    Dim pick As String 'pick code
    Dim phtname As String 'photo name selected
    ''' <summary>
    ''' Starts as an empty string, not Nothing, so string operations on it work before any photo
    ''' code is read.
    ''' </summary>
    Dim active As String = "" 'active photo code
    Dim activeon As Boolean = True ' this keeps track of the checkbox value for active test
    Dim photoexpanded As Boolean = False 'flag for expanded photos
    ''' <summary>
    ''' The default is the text "nothing", not the Nothing keyword. A test with Is Nothing or
    ''' IsNothing would not see this unloaded state; only a string comparison against "nothing"
    ''' would.
    ''' </summary>
    Dim photofilePath As String = "nothing" 'this holds the filename and location of the photo as a string used only as test if a photo is loaded
    Dim mstartX As Integer = 1 'point loaction for mousdowm
    Dim mstartY As Integer = 1 'point loaction for mousdowm
    Dim mousdown As Boolean = False ' this is used to tract if the mouse button is down to help define path location
    Dim edit As Boolean = False ' flag set true if edit radio button is selected
    Dim loaded As Boolean = False ' flag set true when photo loads
    ' variables for editing
    Dim originalImage As Drawing.Image = Nothing 'this hold the full original photo
    Dim currentImage As Drawing.Image = Nothing 'current image given if a mathod is used on it
    Dim undoImage As Drawing.Image = Nothing 'last given action in case undo is clicked
    Dim undoCrpImage As Drawing.Image = Nothing 'last given action in case undo is clicked
    Dim cropped As Boolean = False 'test if the crop tool is activated for OnPaint event trap
    ''' <summary>
    ''' In VB, / is floating-point division, so 100 / 100 is the Double 1.0. If integer division
    ''' were used, a value such as 75 / 100 would drop to 0 instead of 0.75.
    ''' </summary>
    Dim picscale As Double = 100 / 100 'adjustment percent used to make the picture fit in the picture sceen 1 = same size <1 smaller >1 larger
    Dim screenImageWidth As Integer = 0 ' holds the width of the picture after adjusting
    Dim screenImageHeight As Integer = 0 ' holds the height of the picture after adjusting
    Dim Y As Integer = 0 ' THE heigh OF THE SCREEN IMAGE
    Dim X As Integer = 0 'THE WIDTH of the SCREEN IMAGE
    Dim xx As Integer = 0 'dummy intiger to center picture box if ratio is <1 or x< y  picture wider then higher
    Dim yy As Integer = 0 'dummy intiger to center picture box if ratio is <1 or x< y  picture wider then higher
    Dim widthinput As String
    Dim heightinput As String
    Dim topinput As String
    Dim leftinput As String
    Dim page As Integer ' used to know the display page number
    Dim Photox As Integer ' used to make sure the screen is sized evently in the same ratio
    Dim Photoy As Integer ' used to make sure the screen is sized evently in the same ratio
    'printing variables
    Dim P As Integer 'location in the printed page  is read in the index loop
    Dim prntnum As Integer ' photo files totle number for printing
    Dim perpage As Integer 'photo per page 4, 6, 9, 12, 16 used to break photo to sinddle page
    Dim phtsz As Integer 'actuale photo size up to 16
    Dim maxprnt As Integer 'total photos to printed number can be >prntnum
    ''' <summary>
    ''' A bound of 48 gives 49 slots, indexes 0 to 48. Any index above 48 raises
    ''' IndexOutOfRangeException.
    ''' </summary>
    Dim prntphoto(48) As Drawing.Image 'handling of list and determining the aspect ratio
    ''' <summary>
    ''' Same bound as prntphoto, so this array also holds 49 entries, 0 to 48.
    ''' </summary>
    Dim Pichight(48) As Integer
    Dim Picwidth(48) As Integer
    Dim prntname(48) As String
    Dim outlist As Boolean = False 'True when list box with photo modes out of the picture want to print

    ''' <summary>
    ''' A New Rectangle with no arguments is all zeros (0, 0, 0, 0), so it reads as empty until a
    ''' crop area is set.
    ''' </summary>
    Dim recCropBox As Rectangle = New Rectangle  'this is the rectange free hand crop tool
    Dim movephoto As Boolean = False 'flag to move photo image in cropbox    
    Dim tpcT As Integer 'temp pictur box top
    Dim tpcL As Integer 'temp pictur box left
    Dim ogigsz As Integer 'holds the oriol font size
    Dim blposW As Integer 'bottum left corner of screen
    Dim blposH As Integer 'bottum left corner of screen
    Dim pctH As Integer 'screen picture hight
    Dim pctW As Integer 'screen picture width
    Dim origH As Integer 'photo original hight 
    Dim origW As Integer ' photo original width

    ''' <summary>
    ''' InitializeComponent must run before any control field is used. Until then every WithEvents
    ''' field below is Nothing.
    ''' </summary>
    Public Sub New()
        'Required by the Windows Form Designer
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' disposing is False when the call comes from the finalizer, and then other managed
            ' objects must not be touched. components stays Nothing if the designer added no
            ' container-owned component, hence the check.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This sits in Finally so the base form still releases its window handle and child
            ' controls even if disposing the components container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PrintPhotos As System.Drawing.Printing.PrintDocument
    ''' <summary>
    ''' The type is not fully qualified here. It resolves through the System.Windows.Forms import,
    ''' the same type the other fields name in full.
    ''' </summary>
    Friend WithEvents PrintPreviewPhotos As PrintPreviewDialog
    Friend WithEvents Printpnl As System.Windows.Forms.Panel
    Friend WithEvents prntcowlst As System.Windows.Forms.ListBox
    Friend WithEvents Prtprevbtn As System.Windows.Forms.Button
    Friend WithEvents Prntselctlst As System.Windows.Forms.ListBox
    Friend WithEvents prnthelpbtn As System.Windows.Forms.Button
    Friend WithEvents prntexitbtn As System.Windows.Forms.Button
    Friend WithEvents prntbtn As System.Windows.Forms.Button
    Friend WithEvents Prntphotomainbtn As System.Windows.Forms.Button
    Friend WithEvents prnthdlbl As System.Windows.Forms.Label
    Friend WithEvents prntsellb As System.Windows.Forms.Label
    Friend WithEvents Prnthelplbl As System.Windows.Forms.Label
    Friend WithEvents prntszlbl As System.Windows.Forms.Label
    Friend WithEvents prntphszRb1 As System.Windows.Forms.RadioButton
    Friend WithEvents prntphszRb4 As System.Windows.Forms.RadioButton
    Friend WithEvents prntphszRb3 As System.Windows.Forms.RadioButton
    Friend WithEvents prntphszRb2 As System.Windows.Forms.RadioButton
    Friend WithEvents prtclearlstlbl As System.Windows.Forms.Label
    Friend WithEvents prntherdlbl As System.Windows.Forms.Label
    Friend WithEvents prntselectedlbl As System.Windows.Forms.Label
    Friend WithEvents PBX As System.Windows.Forms.PictureBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents nwszlbl As System.Windows.Forms.Label
    Friend WithEvents curntszlbl As System.Windows.Forms.Label
    Friend WithEvents sztitllbl As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents largbnt As System.Windows.Forms.Button
    Friend WithEvents smallbtn As System.Windows.Forms.Button
    Friend WithEvents Minimizelbl As System.Windows.Forms.Label

End Class
