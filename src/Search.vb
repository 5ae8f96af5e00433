Imports System.IO.MemoryMappedFiles
Imports System.IO
Imports System.Drawing.Printing
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Search
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Read once when the form is built; changing the setting later does not resize the arrays
    ''' below. For example, a herd size of 100 gives 135. CInt rounds to the nearest whole number,
    ''' so a herd size of 3 gives 4 (4.05). A herd size of 0 gives 0, which leaves one row in each
    ''' herd-sized array.
    ''' </summary>
    Dim HDsize As Integer = CInt(My.Settings.Herdsize * 1.35) 'set the herdsize
    Dim Listname(17) As String 'temp holder for list names
    Dim lists(50) As String 'list of categories
    Public Sortedcalf(HDsize * 10, 26) As String 'where the merg file in put
    ''' <summary>
    ''' HDsize + 1 cow rows of 28 fields each, one more than the 27 calf fields.
    ''' </summary>
    Public SortedCow(HDsize, 27) As String 'where the merg file in put header info on top 
    Dim bodycol(15) As String 'Head info to sort by
    Dim facecol(15) As String
    Dim eze(12) As String
    Dim csize(15) As String
    Dim cfcond(15) As String
    Dim cfhealth(15) As String
    Dim cftreat(15) As String
    Dim Ccond(10) As String
    Dim CHeath(15) As String
    Dim Ctreat(16) As String
    Dim Cdispos(12) As String
    Dim bag(15) As String
    Dim feet(10) As String
    Dim mother(8) As String
    Dim pastlist(21) As String
    Dim Bull(50) As String
    ''' <summary>
    ''' 21 category rows, each holding up to 51 entries.
    ''' </summary>
    Dim Catlist(20, 50) As String 'make catagory sort lists for searches
    Dim searchdays, dyspan As String 'date span days and date of span
    ''' <summary>
    ''' Sized exactly like Sortedcalf so rows can be copied index for index.
    ''' </summary>
    Dim tosortcalf(HDsize * 10, 26) As String 'temp holder for date check
    Dim x, y, z, t As Integer
    ''' <summary>
    ''' Only cf, cw, entnum and chrmax are arrays here; sortby and Rcount are single Integers.
    ''' </summary>
    Dim cf(26), cw(26), sortby, Rcount, entnum(20), chrmax(17) As Integer
    Dim YY, XX As Integer 'count for loops
    Dim all As Integer 'all cow and calfs witout searches
    Dim m As Integer 'Many different uses
    Dim searchcount As Integer 'number of lines with search items
    Dim FindItem(50), Findyear As String
    Dim FindCatnum(25), cfchecknum As Integer
    Dim catnum(35) As Integer 'filenumbers for the different catagories
    Dim oldcount, namelength As Integer
    ''' <summary>
    ''' Every name on this line is a String, including out.
    ''' </summary>
    Dim temp, temp1, temp2, Custdir, Locat, cowname, out As String
    Dim calfname As String
    Dim cow(26) As String 'holds cow header info for calf agrement
    Dim calf(13, 26) As String 'hold line by line of calf info
    Dim cwdir(4) As String 'temp holder for directories
    Dim photo, cull As String

    ''' <summary>
    ''' Sized like Sortedcalf and tosortcalf so found rows line up with the source rows.
    ''' </summary>
    Dim foundcalf(HDsize * 10, 26) As String 'sorted calf in put
    ''' <summary>
    ''' Same shape as SortedCow, 28 fields per cow.
    ''' </summary>
    Dim foundcow(HDsize, 27) As String 'header info that gos with cows
    Dim tempcalf(HDsize * 10) As String
    Dim dirfilenum As Integer
    Dim cowfilenum As Integer
    Dim calffilenum As Integer
    Dim calfline(13) As Integer
    Dim cl As Integer
    Dim tempnum, startline, check, herds, itmht As Integer
    Dim line As Long
    ''' <summary>
    ''' Same shape as SortedCow.
    ''' </summary>
    Dim ACow(HDsize, 27) As String
    Dim Allists(15, 50) As String
    Dim Catagory(26) As String
    ''' <summary>
    ''' Four columns per calf row, indexes 0 to 3.
    ''' </summary>
    Dim CPY(HDsize * 10, 3) As String  'saves order and numbers of cpy
    Dim Cat(35) As String
    ''' <summary>
    ''' This three-level array is the largest one on the form. With HDsize 135 it holds 1351 * 14 *
    ''' 27 = 510,678 string slots, all allocated when the form is created. Its middle size, 14,
    ''' matches calf(13, 26).
    ''' </summary>
    Dim ACalf(HDsize * 10, 13, 26) As String
    Dim AAll(HDsize) As Integer
    Dim Cend As Integer 'item number from top to start of calfs not needed depind on list length it change for different lists
    Dim cx As Integer
    Dim Hyrsp, Lyrsp, npc, hpc, tcv, hcv, Herdage, activecount As Integer
    ''' <summary>
    ''' All four are String arrays with HDsize + 1 entries, one entry per cow row.
    ''' </summary>
    Dim Tocalv(HDsize), Hvcalv(HDsize), Nophoto(HDsize), Hvphoto(HDsize) As String
    Dim file1 As String
    Dim Ldg, Hdg, ratio, YLdg, YHdg As Double
    Dim Ldyb, Hdyb As String
    Dim Printcat(31) As String 'catagory print

    Dim Ptheader, header, Plstheader As String 'header for printed lists
    ''' <summary>
    ''' Holds up to 3601 print lines, numbered 0 to 3600.
    ''' </summary>
    Dim toprintline(3600) As String 'line holder for printing
    Dim printwhat, doublespc, Abrev, druse, csvheader, csvcalf, csvcow, csvfooter As String
    ''' <summary>
    ''' Page numbering for printing starts at 1, while currentPage starts at 0.
    ''' </summary>
    Dim PrintPageIndex As Integer = 1 'for printing
    ''' <summary>
    ''' pcls and pgcw are arrays with 102 entries; pg and lp are single Integers.
    ''' </summary>
    Dim pcls(101), pgcw(101), pg, lp As Integer 'makes pages end only on calfs
    Dim zz As Integer ' for selecting what to print
    Dim totwdth, collwdth As Integer 'group boxes for printing print lists side by side
    Dim alltext As String = ""

    Dim sfont As Font = New Font("Microsoft Sans Serif", 9) 'for print fonts and text color
    Dim scolor As Drawing.Color = Color.Black 'for print color
    Dim currentPage As Integer = 0 ' for going back and forth between pages
    Dim currentRow As Integer = 0
    Dim fontnum As Integer = 9
    Dim HdxPos As Integer ' secondary line starts under this one colloms not needed
    Dim max As Integer 'print line character count

    Dim pagebottom As Integer ' for how far down the page to print
    Dim colloms, collomnum(3) As Integer
    Dim yPos As Integer 'vertical page
    Dim xPos As Integer
    Dim RTBlines As Integer
    Dim page As Integer 'page number
    Dim Pstlines As Integer
    Dim linelng As Integer
    Dim pgcount As Integer ' total pages
    Dim herdnumber As Integer 'names for printing

    Dim tg As Integer 'check for number of animals
    Dim filenum As Integer
    Dim count As Integer
    Dim numfound As Integer ' number of animals found bye searching
    Dim Lwt, Hwt, Hcy, Lcy, Htw, Ltw, YLwt, YHwt, YLtw, YHtw, Hmt, Lmt, Hrk, Lrk As Integer
    Dim dayspan As Integer 'number of days searched
    Dim Lszwt, Hszwt As Integer
    Dim ratioW, ratioH As Double
    Dim ctyrbrn As String = ""
    Dim skip As Boolean
    Dim exluddeads As Boolean
    Dim clmspc As Integer = 6 'colom spacing
    Dim lfmargin As Integer = 15 'left margin
    Dim findcalf As Boolean = False 'yes calfs selected
    Dim findcow As Boolean = False 'yes cows selected
    Dim CMPSh(HDsize) As Integer 'holds cow to find numbers

    Dim refindcws As Boolean = False 'prevent having to regen new search if canceld searchers
    Dim refindcfs As Boolean = False 'prevent having to regen new search if canceld searchers
    Dim primarysearch As String 'name for first order of search (herd)

    Dim Ptheader1st As String 'Line shwoing first sort order
    Dim brthwtdo As Boolean = False
    Dim allexeptdo As Boolean = True 'check if excluding

#Region " Windows Form Designer generated code "
    ''' <summary>
    ''' The field initializers above, including every array sized from HDsize, run right after
    ''' MyBase.New. They are therefore in place before InitializeComponent builds the controls.
    ''' </summary>
    Public Sub New()

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub
    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call. The designer components are released
        ' only on that path, not from finalization.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base form is always disposed, whether or not disposing is True.
        MyBase.Dispose(disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Printbtn As System.Windows.Forms.Button
    Friend WithEvents linespcbtn As System.Windows.Forms.Button
    Friend WithEvents Abrevbtn As System.Windows.Forms.Button
    Friend WithEvents fontbtn As System.Windows.Forms.Button
    Friend WithEvents minibtn As System.Windows.Forms.Button
    Friend WithEvents VeiwPrintGrbx As System.Windows.Forms.GroupBox
    Friend WithEvents Createcsvfilebtn As System.Windows.Forms.Button
    Friend WithEvents csvlst As System.Windows.Forms.ListBox
    Friend WithEvents printtotalsgbx As System.Windows.Forms.Panel
    Friend WithEvents prnlbl5 As System.Windows.Forms.Label
    Friend WithEvents prnlbl4 As System.Windows.Forms.Label
    Friend WithEvents prnlbl3 As System.Windows.Forms.Label
    Friend WithEvents prnlbl2 As System.Windows.Forms.Label
    Friend WithEvents prnlbl1 As System.Windows.Forms.Label
    Friend WithEvents margncounter As System.Windows.Forms.NumericUpDown
    Friend WithEvents yrcfbrntxbx As System.Windows.Forms.TextBox
    Friend WithEvents excldeads As System.Windows.Forms.Label
    Friend WithEvents marginlbl As System.Windows.Forms.Label
    Friend WithEvents CompoundSrchbtn As System.Windows.Forms.Button
    Friend WithEvents photolistlbl As System.Windows.Forms.Label
    Friend WithEvents prnlbl8 As System.Windows.Forms.Label
    Friend WithEvents prnlbl7 As System.Windows.Forms.Label
    Friend WithEvents prnlbl6 As System.Windows.Forms.Label
    Friend WithEvents Groupentrybtn As System.Windows.Forms.Button
    Friend WithEvents closebtn As System.Windows.Forms.Button
    Friend WithEvents prnlbl10 As System.Windows.Forms.Label
    Friend WithEvents prnlbl9 As System.Windows.Forms.Label
    Friend WithEvents Allexceptlbl As System.Windows.Forms.Label

#End Region

End Class
