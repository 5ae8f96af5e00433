' Code-behind for the Weights form. It loads and lays out the form, lists a herd's yearly weight
' files, loads calves from the binary herd files, and lets the user enter and clear a weight on
' each listed animal. On load it forces the en-CA culture and scales every top-level control to
' the screen's working area. It reads up to four herd names from settings, fills the cf and cw
' index tables, and selects the last year file, which loads that year. The row data lives in
' Sortedcalf, with the weight in column 0 and its date in column 13, or in column 17 when YrlngHrd
' is set. Foundlist shows one line per Sortedcalf row, and listnum, Weighday, year and Custdir are
' shared by the handlers. Before a weight is accepted, a weighing date must be chosen, which sets
' Weighday to a year other than 1.
Imports System.IO
Imports System
Imports System.data
Imports System.IO.StringReader
Partial Public Class Weights
    Inherits System.Windows.Forms.Form

    Public Sub ResizeControls()

        ratio = 1.0
        ratioH = 1.0
        ratioW = 1.0  'need to intitalize each time resize called
        Dim m, h, w, z, minH, minW As Integer
        Dim failSafe As Object   'could possibly just use e dont know 

        Dim w1, h1 As Integer
        w1 = My.Computer.Screen.WorkingArea.Width
        h1 = My.Computer.Screen.WorkingArea.Height
        ' The margin grows with the screen. A 1280x738 working area gives w=250 and h=150, so the
        ' target is 1030x588. A 1920x1040 area gives w=375 and h=211, so the target is 1545x829.
        w = CInt(w1 * 250 / 1280)
        h = CInt(h1 * 150 / 738)
        minH = h1 - h
        minW = w1 - w

        ' These are the ratios of target size to current form size, and / yields a Double. For
        ' example, a 1200-wide form on a 1280 screen gets ratioW = 1030/1200, about 0.858.
        ratioH = minH / Me.Height
        ratioW = minW / Me.Width

        ' The smaller of the two ratios is kept for fonts, so text shrinks to fit the tighter
        ' dimension while widths and heights still scale per axis.
        If ratioH >= ratioW Then
            ratio = ratioW
        Else : ratio = ratioH
        End If
        'start with the form itself 

        Me.Width = CInt(Me.Width * ratioW)
        Me.Height = CInt(Me.Height * ratioH)

        'go thru all the controls and scale each one

        CenterToParent()


        ' Only direct children of the form are visited. Controls inside containers move with their
        ' parent but are not scaled one by one.
        m = Me.Controls.Count - 1
        failSafe = Me.Controls

        For z = 0 To m
            Dim newFontSize As Single
            Dim newFont As Font
            With Controls(z)
                .Width = CInt(.Width * ratioW)
                .Height = CInt(.Height * ratioH)
                .Left = CInt(.Left * ratioW)
                .Top = CInt(.Top * ratioH)
                temp += .Name
            End With
            newFontSize = Controls(z).Font.Size
            newFontSize = CSng(newFontSize * ratio)
            ' Each control gets a new Microsoft Sans Serif font at its old size times ratio. For
            ' example, 8.25 pt with ratio 0.8 becomes 6.6 pt.
            newFont = New Font("Microsoft Sans Serif", newFontSize)
            Controls(z).Font = newFont

        Next


        Foundlist.Width = CInt(Foundlist.Width * ratioW)
        Foundlist.Height = CInt(Foundlist.Height * ratioH)
        ' This is the column just right of WeightEntrybx. Only the 20-pixel gap is scaled, because
        ' the multiplication binds before the addition.
        w = CInt(WeightEntrybx.Right + 20 * ratioW)
        Heiferwtlbl.Left = w
        hfavdglbl.Left = w
        Steerswt.Left = w
        Stravdglbl.Left = w

        Countlbl.Left = w

        Recalbtn.Left = w
        DateTimePicker1.Left = w + 10
        Wdatelbl.Left = w
        Nowtlbl.Left = w
        ' The year-file list and its labels sit 175 scaled pixels left of that column.
        Yrlfrmweanlist.Left = w - CInt(175 * ratioW)
        Yrlngfileslbl.Left = w - CInt(175 * ratioW)
        Yrlgnfileslst.Left = w - CInt(175 * ratioW)
        birthdtlbl.Left = Infotxtbx.Right + 10
        ' Wdatelbl is set twice here, and this last assignment wins, so it lines up with
        ' DateTimePicker1 at w + 10.
        Wdatelbl.Left = w + 10

    End Sub

    Private Sub Weights_Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Forcing en-CA makes later conversions use en-CA rules, such as "oct1," & year in
        ' Yeartx_TextChanged and the MMM,dd,yyyy label strings.
        temp = My.Application.Culture.ToString()
        If temp <> "en-CA" Then
            My.Application.ChangeCulture("en-CA")
            System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-CA")
        End If
        ResizeControls()

        ' Custdir is built from the first herd, which is always listed. The other three herds are
        ' added only when their setting is not "none".
        Custdir = My.Settings.UserDir + "\" + My.Settings.Herdone
        herdslbl.Text = My.Settings.Herdone
        If My.Settings.Herdtwo <> "none" Then HerdsToolStripMenuItem.Visible = True
        herdslst.Items.Add(My.Settings.Herdone)
        If My.Settings.Herdtwo <> "none" Then herdslst.Items.Add(My.Settings.Herdtwo)
        If My.Settings.Herdthree <> "none" Then herdslst.Items.Add(My.Settings.Herdthree)
        If My.Settings.Herdfour <> "none" Then herdslst.Items.Add(My.Settings.Herdfour)
        ' A herd count above 1 is what shows the herd label and reselects the saved herd further
        ' down.
        herds = herdslst.Items.Count
        WeightsToolTip1.Active = True
        WeightsToolTip1.ShowAlways = True
        year = Date.Today.Year
        Yeartx.Text = year
        ' The cf and cw tables are refilled on every load, and other code reads them by index. The
        ' slot meanings are the ones given in the trailing comments.
        cf(1) = 4     'index column for each field of calffile
        cf(2) = 15   'tattoo field

        cf(3) = 8	  'calf birthdate column index

        cf(4) = 12	  'calf's birth weigh
        cf(5) = 25    'calfs weaning date

        cf(6) = 15	  '205 day weight

        cf(7) = 7	  'cow tatttooo
        cf(8) = 6	 'sex of call
        cf(9) = 12	  'yrof birth
        cf(10) = 16	  'sire of calf
        cf(11) = 50	  'calfs name

        ' next is data position for y loop in calf record
        cf(12) = 100	 'herdnumber
        cf(13) = 10	  'date of last update
        cf(14) = 10	 'not used
        ' continue with y loops
        cf(15) = 10  'index for  calfs year id written in year file
        cf(16) = 5	  ' the position for end of year file( not less than this value is end of this years file)
        cf(17) = 5 'index for end of calf file
        cf(18) = 4	 ' where calf was passed from NS to HB dataset
        cf(19) = 120	' blank to start loop for calfs not on this year's file
        cf(20) = 4	 ' where calf was passed from NS to HB dataset
        cf(21) = 4	 'weite dropped and is calculation or entry
        cf(22) = 4

        'next is weigth record index

        cf(23) = 8	  ' where calf was passed from NS to HB dataset


        '    'Index for weigth files
        cw(1) = 15	 'herdnumber
        cw(2) = 4	 'Tattoo number of cow
        cw(3) = 12	 'calfs birth date

        cw(4) = 25	  'calfs weaning date

        cw(5) = 15	   '205day weight
        cw(6) = 7	 'cow tatttooo
        cw(7) = 6	  'sex of call
        cw(8) = 12	  'yrof birth
        cw(9) = 16	  'sire of calf
        cw(10) = 50	   'calfs name

        ' next is data position for y loop in calf record
        cw(11) = 100	 'herdnumber
        cw(12) = 10	   'date of last update
        cw(13) = 10	  'not used
        cw(14) = 5
        cw(15) = 10
        cw(16) = 10
        cw(17) = 15
        cw(18) = 10
        cw(19) = 10
        cw(20) = 10
        cw(21) = 6
        cw(22) = 120


        Yeartx.Focus()
        DateTimePicker1.Value = Date.Now
        DateTimePicker1.CustomFormat = "MMM,dd,yyyy"

        Format(Weighday, "MMM,dd,yyyy")
        Format(Tagsdate, "MMM,dd,yyyy")


        'sets where the sort returns to  
        Weighday = CDate(Nothing)
        sortoption = "Tag"
        Sortoptionbtn.Text = "Sort by Tag"
        Me.AcceptButton = Addweightbtn
        If herds > 1 Then
            herdslbl.Visible = True
            HerdsToolStripMenuItem.Visible = True
            ' The herd index saved in settings is restored only when there is more than one herd
            ' to choose from.
            herdslst.SelectedIndex = My.Settings.holddir

        End If

        ' A missing herd folder closes the form before any file list is read.
        If My.Computer.FileSystem.DirectoryExists(Custdir) = False Then
            MessageBox.Show("Cannot continue---Your Directory is not set to any Herd Book Files---See Tools--Create or Find your Herd")
            Me.Close()
            Exit Sub
        End If
        getfilelist()
        ' Selecting the last year raises fileyearslst_SelectedIndexChanged, which loads that
        ' year's file. With no files, nothing is selected.
        tempnum = fileyearslst.Items.Count - 1
        If tempnum >= 0 Then fileyearslst.SelectedIndex = fileyearslst.Items.Count - 1

    End Sub


    Private Sub Weights_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick

        ' Clicking the form background hides all the pop-up year lists.
        Yrlgnfileslst.Hide()
        Yrlngfileslbl.Hide()
        Yrlfrmweanlist.Hide()
        fileyearslbl.Visible = False
        fileyearslst.Visible = False

    End Sub

    Private Sub form_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' When the form plus its autoscale dimensions would pass the working area, it is cut back
        ' to the working area less 200 scaled pixels.
        If (Me.Height + CInt(Me.CurrentAutoScaleDimensions.Height)) > CInt(My.Computer.Screen.WorkingArea.Height - 50 * ratioW) Then Me.Height = CInt(My.Computer.Screen.WorkingArea.Height - 200 * ratioH)
        If (Me.Width + CInt(Me.CurrentAutoScaleDimensions.Width)) > My.Computer.Screen.WorkingArea.Width Then Me.Width = CInt(My.Computer.Screen.WorkingArea.Width - 200 * ratioW)

    End Sub
    Private Sub form_ResizeBegin(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeBegin
        ' The size at the start of a user drag is kept so ResizeEnd can measure how much the form
        ' changed.
        formwidth = Me.Width
        formheight = Me.Height


    End Sub
    Private Sub form_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        'if gets maximized then ammount of increase needs added to boxed widths

        WeightEntrybx.Width += Me.Width - formwidth
        Foundlist.Width += Me.Width - formwidth

        WeightEntrybx.Height += Me.Height - formheight
        Foundlist.Height += Me.Height - formheight


    End Sub

    Private Sub fileyearslbl_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles fileyearslbl.MouseClick


        ' A right click arms delete mode, so the next year picked in fileyearslst is passed to
        ' Deletfile instead of being loaded. Deletfl is not cleared here. A left click just hides
        ' the list.
        temp = e.Button.ToString
        If temp = "Right" Then
            MessageBox.Show("Select a file to Delete")
            Deletfl = True
        Else
            fileyearslbl.Visible = False
            fileyearslst.Visible = False
        End If
    End Sub


    Private Sub fileyearslst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fileyearslst.SelectedIndexChanged
        ' An empty selection only hides the list.
        If fileyearslst.Text = "" Then
            fileyearslbl.Visible = False
            fileyearslst.Visible = False
            Exit Sub
        End If
        ' Picking a year file leaves yearling mode and clears the yearling file name before the
        ' year is read from the list text.
        YrlngHrd = False
        Yrngflname = Nothing
        year = CInt(fileyearslst.Text)


        If Deletfl = False Then
            WeightEntrybx.Visible = True
            Yearfileget()
            ' Selecting row 0 fills the info box and weight box through
            ' Foundlist_SelectedIndexChanged.
            Foundlist.SelectedIndex = 0
            Yeartx.Text = year
            fileyearslbl.Visible = False
            fileyearslst.Visible = False
        Else
            Deletfile()
        End If

    End Sub

    Private Sub Yeartx_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Yeartx.MouseClick

        ' Setting year to 0 makes the Load Calves menu refuse until a new year is typed.
        Yeartx.Text = Nothing
        year = 0
        Nofilelbl.Text = Nothing


    End Sub

    Private Sub Yeartx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Yeartx.TextChanged

        Dim tempdate As Date
        Dim myex As Exception


        Try
            ' Empty or non-positive text returns early, so partial typing raises no error. Text
            ' like "20a" passes Val (20) but fails the conversion into year and ends in the Catch
            ' message.
            If Yeartx.Text = Nothing Then Exit Sub
            If Val(Yeartx.Text) <= 0 Then Exit Sub
            year = Yeartx.Text
            tempdate = ("oct1," & year)

            ' Typing "2024" one digit at a time gives 2, 20 and 202 first, which are below 1980.
            ' The menus therefore stay disabled until the fourth digit. The picker moves only for
            ' years in range.
            If year < 1980 Or year > 2070 Then

                LoadCalvesToolStripMenuItem.Enabled = False
                GetYearWeightsFileToolStripMenuItem.Enabled = False
                Exit Sub
            Else

                LoadCalvesToolStripMenuItem.Enabled = True
                GetYearWeightsFileToolStripMenuItem.Enabled = True
            End If
            ' The picker is set to October 1 of the typed year.
            DateTimePicker1.Value = tempdate
        Catch myex
            MessageBox.Show("Unable to  complete task /" + myex.Message)
        End Try


    End Sub

    Private Sub MenuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuToolStripMenuItem.Click
        Me.Close()

    End Sub

    Private Sub LoadCalvesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadCalvesToolStripMenuItem.Click
        Yrlgnfileslst.Hide()
        Yrlngfileslbl.Hide()
        Yrlfrmweanlist.Hide()
        fileyearslbl.Visible = False
        fileyearslst.Visible = False
        YrlngHrd = False
        ' The Load Calves menu accepts years 1980 to 2100, a wider range than the text box's
        ' enabling check.
        If year < 1980 Or year > 2100 Then
            MessageBox.Show("enter the year calves where born")
        Else
            loadcalves()

        End If


    End Sub

    Private Sub loadcalves()

        WeightEntrybx.Visible = True
        Try
            ' FileClose with no arguments closes every open file before new FreeFile numbers are
            ' taken. The directory file and the calf file stay open while FindCalfFiles and
            ' sortcalves run.
            FileClose()
            dirfilenum = FreeFile()
            FileOpen(dirfilenum, Custdir & "\HerdFiles\HBcowdir.kd", OpenMode.Binary)
            calffilenum = FreeFile()
            FileOpen(calffilenum, Custdir & "\HerdFiles\HBcalffile.kd", OpenMode.Binary)
            FindCalfFiles()
            ' cowtaglist contains tag and cull date calflist contains date of births
            'getcalves from db calffile romdb
            sortcalves()

            ' Date order is applied only when sortoption is "Date". The form starts in "Tag"
            ' order.
            If sortoption = "Date" Then SortbyDate()  'sort by date i an array on order
            ' so the original sorted in tag order 
            If Foundlist.Items.Count = 0 Then
                MessageBox.Show("There are no calves on record for " & year)
                Exit Sub
            End If
            'sort calves and put in list
            FileClose()
        Catch mysecex As System.Security.SecurityException
            MessageBox.Show("Permission to Load the weights was denied, your computer's system security would not allow.")

            Exit Sub

        Catch myex As Exception
            MessageBox.Show("Sorry Unable to Load weights." & myex.Message() & Erl())

            Exit Sub
        Finally
            FileClose()
        End Try
        ' These lines run only after a load that neither fails nor finds zero calves. The first
        ' row is selected, and the weighing date is reset so it must be chosen again.
        tempnum = 0
        Foundlist.SelectedIndex = 0
        Weighday = CDate(Nothing)
        Wdatelbl.Text = "Select Weighing date"

    End Sub


    Private Sub GetYearWeightsFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetYearWeightsFileToolStripMenuItem.Click

        getfilelist()
        fileyearslbl.Visible = True
        ' The list is made tall enough to show every year without scrolling. For example, 5 files
        ' at an item height of 13 gives 65 pixels.
        fileyearslst.Height = fileyearslst.Items.Count * fileyearslst.ItemHeight
        fileyearslst.Visible = True

        fileyearslst.BringToFront()
        Weighday = CDate(Nothing)
        Yrlfrmweanlist.Visible = False
        Yrlgnfileslst.Hide()
        Yrlngfileslbl.Hide()
        herdslst.Hide()
    End Sub
    Private Sub getfilelist()
        ' A UserDir of "none" leaves both year lists untouched.
        If My.Settings.UserDir = "none" Then
        Else
            Dim weanyrs As Object
            Dim length As Integer
            fileyearslst.Items.Clear()
            Yrlfrmweanlist.Items.Clear()
            Try
                weanyrs = My.Computer.FileSystem.GetFiles(Custdir + "\Weights")
                count = My.Computer.FileSystem.GetFiles(Custdir + "\Weights").Count
                If count = 0 Then
                    fileyearslbl.Text = "No weights on file"
                    fileyearslbl.BringToFront()
                    Exit Sub
                End If
                ' The lists follow the order of GetFiles, and the form load selects the last
                ' entry.
                For z = 0 To count - 1
                    fileyears = My.Computer.FileSystem.GetFiles(Custdir + "\Weights").Item(z)
                    length = Len(fileyears)
                    ' The year is the four characters that end ten characters before the end of
                    ' the path. A path ending in 2021 plus exactly ten more characters yields
                    ' 2021.
                    fileyears = Mid(fileyears, length - 13, 4)
                    fileyearslst.Items.Add(fileyears)
                    Yrlfrmweanlist.Items.Add(fileyears)
                Next
                fileyearslbl.Text = "Years on File"

            Catch mysecex As System.Security.SecurityException
                MessageBox.Show("Permission to use folder is denied, your computer's system security may not allow." & mysecex.Message)
                Exit Sub
            Catch myex As Exception
                MessageBox.Show("Cannot Load Year list  " & myex.Message)
                Exit Sub

            End Try

        End If
    End Sub

    Private Sub SaveYearWeightsFileToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveYearWeightsFileToolStripMenuItem1.Click
        ' An empty Foundlist shows a message and saves nothing.
        If Foundlist.Items.Count <= 0 Then  'no animals in list so nothing to save
            Nofilelbl.Text = "Have nothing to save- Load calves or Get Yearweights"
            Nofilelbl.Visible = True
            Exit Sub
        End If


        ' YrlngHrd decides whether the yearling working file or the year weights file is written.
        If YrlngHrd = True Then
            Putylngworkingfile()
        Else
            Putyearweights()
        End If
        playclick()

    End Sub
    Private Sub playclick()
        'add play sound
        Dim newSound As New System.Media.SoundPlayer
        newSound.Stream = My.Resources.staple_02
        ' WaitToComplete blocks the UI thread until the staple sound finishes.
        My.Computer.Audio.Play(newSound.Stream, AudioPlayMode.WaitToComplete)

    End Sub

    Private Sub SendWeightsToHerdToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendWeightsToHerdToolStripMenuItem1.Click
        Dim i As Integer
        Try
            tempm = MessageBox.Show("Update Herd files with these weights?", "Process weights", MessageBoxButtons.OKCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)

            ' In calf mode, calculateweights runs before the answer is tested. A result of 2 is
            ' Cancel, which stops before any file is opened.
            If YrlngHrd = False Then calculateweights()
            If tempm = 2 Then Exit Sub
            'add weights to calf and cow files and put in list

            ProgressBar1.Visible = True
            ProgressBar1.Value = 0
            ' The maximum is one more than the row count, so the one increment per row never
            ' passes it.
            Prgadd = Foundlist.Items.Count + 1
            ProgressBar1.Maximum = Prgadd
            calffilenum = FreeFile()
            FileOpen(calffilenum, Custdir & "\HerdFiles\HBcalffile.kd", OpenMode.Binary)
            filenum = FreeFile()
            FileOpen(filenum, Custdir & "\HerdFiles\HBCows.kd", OpenMode.Binary)

            ' Column 7, column 4, column 6 and the row index are put into shared fields before the
            ' put routines are called. Only rows whose column 0 value is over 100 are written.
            For i = 0 To Foundlist.Items.Count - 1
                All = Sortedcalf(i, 7)
                herdnum = Sortedcalf(i, 4)
                cowname = Sortedcalf(i, 6)
                listnum = i

                If YrlngHrd = True Then

                    If Val(Sortedcalf(i, 0)) > 100 Then putyrlngwts()
                Else
                    If Val(Sortedcalf(i, 0)) > 100 Then
                        putcalfrec()
                        putcowrec()
                    End If
                End If

                ProgressBar1.Value += 1
            Next
            ' All files are closed before the working file or year file is written.
            FileClose()
            If YrlngHrd = True Then
                Putylngworkingfile()
            Else
                Putyearweights()
            End If

            Nofilelbl.Text = "Weights updated in all files"
            ProgressBar1.Visible = False
            ' wtadded is cleared only after every row and file write has succeeded.
            wtadded = False
            playclick()
        Catch mysecex As System.Security.SecurityException
            MessageBox.Show("Permission to save the weights was denied, your computer's system security would not allow." & mysecex.Message)
            ' On any failure, all open files are closed so the next load or send can reopen them.
            FileClose()

            Exit Sub

        Catch myex As Exception
            MessageBox.Show("Unable to  save the weights." & myex.Message)
            FileClose()
            Exit Sub
        End Try
    End Sub


    Private Sub Foundlist_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Foundlist.SelectedIndexChanged
        ' A selection of -1, for example while items are being removed, returns before any
        ' Sortedcalf access.
        listnum = Foundlist.SelectedIndex
        temp1 = Foundlist.Text
        If listnum < 0 Then Exit Sub
        ' A stored weight is shown only when it is over 10. Otherwise the box is cleared and
        ' focused for entry.
        If Val(Sortedcalf(listnum, 0)) > 10 Then wghtentrybox.Text = Sortedcalf(listnum, 0) Else wghtentrybox.Clear() : wghtentrybox.Focus()


        If YrlngHrd = True Then
            Infotxtbx.Text = "Dam " + Sortedcalf(listnum, 6) + " calf " + Sortedcalf(listnum, 1).Trim + "  weinwt " + Sortedcalf(listnum, 19) + " AVDG " + Sortedcalf(listnum, 9) + "  205dwt  " + Sortedcalf(listnum, 10)
            Infotxtbx.Text += "  YLngWt " + Sortedcalf(listnum, 0) + " YAVDG " + Sortedcalf(listnum, 15) + "  365dwt  " + Sortedcalf(listnum, 16) + "  DaysoffCow " + Sortedcalf(listnum, 18)
            ' When the row has no date, the shared Weighday is shown instead. While no date is
            ' chosen, that reads Jan,01,0001.
            If IsDate(Sortedcalf(listnum, 17)) Then Wdatelbl.Text = Sortedcalf(listnum, 17) Else Wdatelbl.Text = Weighday.ToString("MMM,dd,yyyy")

        Else

            Infotxtbx.Text = "Dam " + Sortedcalf(listnum, 6) + " calf " + Sortedcalf(listnum, 1) + " Wt " + Sortedcalf(listnum, 0) + " AVDG " + Sortedcalf(listnum, 9) + "  205dwt  " + Sortedcalf(listnum, 10)
            Infotxtbx.Text += "  DaysonCow " + Sortedcalf(listnum, 14) + " Cowavdg " + Sortedcalf(listnum, 11) + " Cowavwts " + Sortedcalf(listnum, 12)

            If IsDate(Sortedcalf(listnum, 13)) Then Wdatelbl.Text = Sortedcalf(listnum, 13) Else Wdatelbl.Text = Weighday.ToString("MMM,dd,yyyy")
        End If
        birthdtlbl.Text = Sortedcalf(listnum, 8)
        wghtentrybox.Focus()
    End Sub

    Private Sub Wdatelbl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Wdatelbl.Click
        ' With no weighing date chosen yet, the picker's current value becomes Weighday and the
        ' label text.
        If Weighday.Year = 1 Then

            Weighday = DateTimePicker1.Value
            Wdatelbl.Text = DateTimePicker1.Value.ToString("MMM,dd,yyyy")

        End If
        ' The picker is then set from the label text.
        DateTimePicker1.Value = Wdatelbl.Text

        If Weighday = CDate(Nothing) Then Wdatelbl.Text = "Select Weighing date"
        DateTimePicker1.Select()
    End Sub

    Private Sub Wdatelbl_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Wdatelbl.MouseLeave

        ' Leaving the label puts back the chosen weighing date after a row's own date was shown.
        If Weighday.Year <> 1 Then Wdatelbl.Text = Weighday.ToString("MMM,dd,yyyy")


    End Sub

    Private Sub wghtentrybox_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles wghtentrybox.MouseClick
        ' The box is cleared for a new entry only once a weighing date exists. Otherwise the user
        ' is reminded to pick one.
        If Weighday.Year = 1 Then
            MessageBox.Show("Please Select the Date calves weighed from calendar before entering weights--remember to change date when entering calves weighed on diff day")

        Else
            wghtentrybox.Text = Nothing
        End If
    End Sub

    Private Sub Addweightbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Addweightbtn.Click
        ' The guards run in order: date chosen, non-zero entry, row selected, numeric value. The
        ' numeric check and the stored value both use the shared temp field.
        If Weighday.Year = 1 Then
            Wdatelbl.Text = "Select Weighing date"
            MessageBox.Show("Please Select the Date calves weighed from calendar before entering weights--remember to change date when entering calves weighed on diff day")

            Exit Sub
        End If
        If Val(wghtentrybox.Text) = 0 Then Exit Sub
        If listnum < 0 Then Exit Sub

        If Not IsNumeric(temp) Then
            MessageBox.Show("Numbers only")
            wghtentrybox.Text = Nothing
            Exit Sub
        End If
        weightadd = temp
        addweighttolist()
        wtadded = True

    End Sub

    Private Sub Foundlist_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Foundlist.MouseDoubleClick

        clearweight()
    End Sub
    Private Sub clearweight()
        ' Rows with no weight (Val of 0) are left alone.
        If listnum < 0 Then Exit Sub
        ' tempnum2 holds the row because RemoveAt and Insert can raise SelectedIndexChanged, which
        ' rewrites listnum.
        tempnum2 = listnum
        If Val(Sortedcalf(listnum, 0)) = 0 Then Exit Sub
        Sortedcalf(listnum, 0) = Nothing
        Foundlist.Items.RemoveAt(tempnum2)
        ' The list line is replaced by the plain column 1 text at the same position, and the row
        ' is then reselected.
        Foundlist.Items.Insert(tempnum2, Sortedcalf(tempnum2, 1))
        Foundlist.SelectedIndex = tempnum2
        ' The date column is emptied after reselection, so the reselect handler still saw the old
        ' date.
        If YrlngHrd = True Then
            Sortedcalf(tempnum2, 17) = ""
        Else
            Sortedcalf(tempnum2, 13) = ""
        End If

    End Sub


End Class
