' Lays out the import form for the current screen, picks a CSV file and reads only its header row,
' then reloads the whole file to fill ListView1. ImportcsvFile stores the chosen path in Movefile
' and lists the header names before calling matchheaders. loadcsvfile reads Movefile again and
' splits tgrd into pairs of CSV column and slot. It copies each row's fields into HB through those
' pairs, passes each value through checkdata and adds one ListView row per data line. checkdata
' gets its input through the shared y, HB and HBorder and returns its result in temp1. Problems it
' finds are gathered in loadmessage and shown once the load ends.
Partial Public Class Importcsv
    Inherits System.Windows.Forms.Form

    Private s As Object

    ''' <summary>
    ''' Scales the form and its controls toward a target size taken from the screen's working area.
    ''' The form's width and height each use their own ratio, and the smaller ratio decides whether
    ''' anything changes and how fonts shrink. Each call rescales controls from their current
    ''' geometry, so repeated calls compound, except rmgrbx, which is first put back to a fixed size
    ''' and place.
    ''' </summary>
    Public Sub ResizeControls()
        ratio = 1.0
        Dim formh, formw, b As Integer
        Dim heightRatio As Double = 0
        Dim widthRatio As Double = 0
        ' rmgrbx is reset to fixed geometry here, so its own scaling further down always starts
        ' from 695 by 350.
        rmgrbx.Width = 695
        rmgrbx.Height = 350
        rmgrbx.Top = 168
        rmgrbx.Left = 12

        Dim xres, yres As Integer
        Dim effx As Integer = My.Computer.Screen.WorkingArea.Width - 20
        Dim effy As Integer = My.Computer.Screen.WorkingArea.Height - 20
        ' The buffers grow with screen size. Example for a 1920x1080 working area: effx = 1900 and
        ' wbuffer = CInt(190000/1280) - 20 = 128, giving formw = 1772. effy = 1060 and hbuffer =
        ' CInt(106000/720) - 20 = 127, giving formh = 933.
        Dim wbuffer As Integer = CInt((effx * 100) / 1280) - 20
        Dim hbuffer As Integer = CInt((effy * 100) / 720) - 20
        xres = effx - wbuffer
        yres = effy - hbuffer

        formh = effy - hbuffer
        formw = effx - wbuffer


        ' Ratios are rounded to two decimals. With formh 933 and a form 600 high, 933/600 = 1.555,
        ' and CInt(155.5) rounds to even, giving 156 and so 1.56.
        heightRatio = (CInt((formh / Me.Height) * 100)) / 100 'this determines the actual ratio between the 2 screens
        widthRatio = CInt(((formw / Me.Width) * 100)) / 100


        ' ratio takes the smaller of the two ratios. If widthRatio is 2.22 and heightRatio is
        ' 1.56, ratio becomes 1.56.
        If heightRatio >= widthRatio Then
            ratio = widthRatio
        Else
            ratio = heightRatio
        End If


        ' A ratio of exactly 1.0 leaves the form and every control as they are. mph is then not
        ' refreshed and the form is not recentred.
        If ratio = 1.0 Then
        Else

            ' The form and each control are scaled by the separate width and height ratios, so
            ' their proportions can change. ratio itself only gates the font step.
            Me.Width = CInt(Me.Width * widthRatio)
            Me.Height = CInt(Me.Height * heightRatio)
            b = Me.Controls.Count - 1
            ' Me.Controls holds only the form's direct children, so the children of Panel1 and
            ' rmgrbx are scaled in their own loops below.
            For x As Integer = 0 To b
                temp &= "  " & Me.Controls(x).Name
                Me.Controls(x).Width = CInt(Me.Controls(x).Width * widthRatio)
                Me.Controls(x).Height = CInt(Me.Controls(x).Height * heightRatio)
                Me.Controls(x).Left = CInt(Me.Controls(x).Left * widthRatio)
                Me.Controls(x).Top = CInt(Me.Controls(x).Top * heightRatio)
                ' Fonts change only when shrinking. For ratio 0.83 the size is CInt(10 * 0.83 *
                ' 10) / 10 = 8.3, and every control gets a new font of that size in place of its
                ' own.
                If ratio < 1.0 Then
                    Dim fnt As System.Drawing.Font
                    Dim fntSZ As Single = 10
                    fntSZ = CInt(fntSZ * ratio * 10) / 10  'use only 1 decimal place for font size to avoid error
                    fnt = New System.Drawing.Font("Microsoft Sans Serif", fntSZ)
                    Me.Controls(x).Font = fnt
                End If
            Next

            b = Panel1.Controls.Count - 1
            For x As Integer = 0 To b
                temp &= "  " & Panel1.Controls(x).Name
                Panel1.Controls(x).Width = CInt(Panel1.Controls(x).Width * widthRatio)
                Panel1.Controls(x).Height = CInt(Panel1.Controls(x).Height * heightRatio)
                Panel1.Controls(x).Left = CInt(Panel1.Controls(x).Left * widthRatio)
                Panel1.Controls(x).Top = CInt(Panel1.Controls(x).Top * heightRatio)
                If ratio < 1.0 Then
                    Dim fnt As System.Drawing.Font
                    Dim fntSZ As Single = 10
                    fntSZ = CInt(fntSZ * ratio * 10) / 10  'use only 1 decimal place for font size to avoid error
                    fnt = New System.Drawing.Font("Microsoft Sans Serif", fntSZ)
                    Panel1.Controls(x).Font = fnt
                End If
            Next

            b = rmgrbx.Controls.Count - 1
            For x As Integer = 0 To b
                temp &= "  " & rmgrbx.Controls(x).Name
                rmgrbx.Controls(x).Width = CInt(rmgrbx.Controls(x).Width * widthRatio)
                rmgrbx.Controls(x).Height = CInt(rmgrbx.Controls(x).Height * heightRatio)
                rmgrbx.Controls(x).Left = CInt(rmgrbx.Controls(x).Left * widthRatio)
                rmgrbx.Controls(x).Top = CInt(rmgrbx.Controls(x).Top * heightRatio)
                If ratio < 1.0 Then
                    Dim fnt As System.Drawing.Font
                    Dim fntSZ As Single = 10
                    fntSZ = CInt(fntSZ * ratio * 10) / 10  'use only 1 decimal place for font size to avoid error
                    fnt = New System.Drawing.Font("Microsoft Sans Serif", fntSZ)
                    rmgrbx.Controls(x).Font = fnt
                End If
            Next
            ' mph is read after the loops, so it holds Matchpanel's height after scaling.
            mph = Matchpanel.Height
            CenterToParent()
        End If
    End Sub

    Private Sub HerdsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HerdsToolStripMenuItem.Click
        herdlst.Visible = True
    End Sub


    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Close()
    End Sub

    ''' <summary>
    ''' Lets the user pick a CSV file and reads only its first line as headers. Each header goes
    ''' into rmlst1 and rm1, and numinhead is set to the last header index. At least two headers are
    ''' needed before the field markers are reset and matchheaders is called. Leaving the dialog
    ''' without OK returns with Movefile unchanged.
    ''' </summary>
    Private Sub ImportcsvFile()
        Dim dlgOpen = New OpenFileDialog()
        ' MatchCancel is cleared for each new import. loadcsvfile refuses to run while it is True.
        MatchCancel = False
        dlgOpen.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        dlgOpen.Filter = "Files (*.csv)|*.csv| AllFiles (*.*)|*.*"
        If dlgOpen.ShowDialog(Me) = DialogResult.OK Then
            Movefile = dlgOpen.FileName
        Else
            Return
        End If

        Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(
            Movefile)

            MyReader.TextFieldType = FileIO.FieldType.Delimited
            MyReader.SetDelimiters(",")
            Dim currentRow As String()

            Dim hbstr, hbp, hbs As String

            hbstr = ""
            hbp = ""
            hbs = ""
            x = 0
            temp1 = ""
            ' Only the header row is read here. The Using block closes the file even on the early
            ' Return below.
            currentRow = MyReader.ReadFields()
            ' ReadFields returns Nothing when there are no lines left, so a file without even a
            ' header row stops here.
            If currentRow Is Nothing Then
                MessageBox.Show("Your csv file is empty. Please choose a file with headers")
                Return
            End If
            rmlst1.Items.Clear()


            y = 0
            For Each s As String In currentRow
                temp2 &= s & ","
                x = 1
                rmlst1.Items.Add(s)   'these fill out the list box of variables in this application
                rm1(y) = s
                y += 1
            Next
            ' numinhead is the index of the last header, not the count. One header gives 0, which
            ' fails the check below, and an empty header row gives -1.
            numinhead = y - 1
            y = 0
        End Using
        x = 0
        If numinhead < 1 Then
            MessageBox.Show("You only have one header in your csv file. Please add more headers to your spread sheet")
            Return
        End If

        ListView1.Visible = False
        ' These markers are set to -1 before matchheaders runs, so any marker it does not set
        ' stays at -1.
        CLIA = -1
        namenum = -1
        sexnum = -1
        yearnum = -1
        matchheaders()
    End Sub

    Private Sub Messagetxbx_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Messagetxbx.MouseClick
        Messagetxbx.Visible = False
    End Sub

    ''' <summary>
    ''' Reads the whole of Movefile again and builds one ListView row per data line. tgrd supplies
    ''' the pairs that route CSV columns into HB slots. Every slot value is normalized by checkdata,
    ''' cut or padded to a width, and joined into temp. Any exception stops the load with a message,
    ''' and the warnings gathered in loadmessage appear in Messagetxbx afterwards.
    ''' </summary>
    Private Sub loadcsvfile()
        loadmessage = ""
        ListView1.Items.Clear()

        Dim strng As String
        Dim TEMPERARYNAME(30), cTEMPERARYNAME(2) As String
        Dim TEMPERARYSENUMber As Integer
        ' Stops the load when MatchCancel is set. It is cleared at the start of each
        ' ImportcsvFile.
        If MatchCancel = True Then
            MessageBox.Show("Import canceled")
            Return
        End If
        strng = ""

        TEMPERARYSENUMber = 0
        If cattletype = "Calves" Then
            z = -1
        End If
        yearnum = -1
        Try
            Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(
                    Movefile)

                MyReader.TextFieldType = FileIO.FieldType.Delimited
                MyReader.SetDelimiters(",")
                Dim currentRow As String()

                Dim hbstr, hbp, hbs As String
                Dim numlabels As Integer

                hbstr = ""
                hbp = ""
                hbs = ""
                x = 0
                temp1 = ""
                ' The header row is read again so the parser sits on the first data line. The
                ' header names also refill rmlst1 and rm1.
                currentRow = MyReader.ReadFields()
                rmlst1.Items.Clear()

                y = 0
                For Each fld As String In currentRow
                    temp2 &= fld & ","
                    x = 1
                    rmlst1.Items.Add(fld)   'these fill out the list box of variables in this application
                    rm1(y) = fld
                    y += 1
                Next
                y = 0
                'check here to be sure that at least a few matches were made and get them if from "Match"  form
                z = 0
                lblpos = 20

                ' tgrd is split on "/" into pairs of the form "column,slot". For example,
                ' "3,0/0,2" gives csvorder(0) = "3" with HBorder(0) = "0", and csvorder(1) = "0"
                ' with HBorder(1) = "2". A piece without a comma makes the index 1 lookup throw,
                ' and the Catch ends the load.
                TEMPERARYNAME = Split(tgrd, "/")
                For x = 0 To TEMPERARYNAME.Length - 1  'each of these strings has both the csv order instruction and the hb number
                    cTEMPERARYNAME = Split(TEMPERARYNAME(x), ",") 'this segments them down
                    csvorder(x) = cTEMPERARYNAME(0)
                    HBorder(x) = cTEMPERARYNAME(1)

                Next

                ' MakeLabels runs once per pair while z counts up from 1. numlabels ends equal to
                ' the number of pairs.
                For x = 0 To TEMPERARYNAME.Length - 1
                    z += 1
                    MakeLabels()
                Next

                numlabels = z
                ' s holds 23 fields and grows to fit a wider row.
                Dim s(22) As String
                While Not MyReader.EndOfData
                    currentRow = MyReader.ReadFields()
                    temp = ""
                    ' The array is resized only when a row has more fields than it can hold. No
                    ' Preserve is needed because every field is copied in again just below.
                    If currentRow.Length > s.Length Then ReDim s(currentRow.Length - 1)
                    For z = 0 To numlabels - 1
                        HB(HBorder(z)) = ""
                    Next
                    ' Each field is compared with every pair, so one CSV column can fill several
                    ' slots. A column that no pair names is ignored.
                    For x = 0 To currentRow.Length - 1
                        s(x) = currentRow(x)
                        For z = 0 To numlabels - 1
                            If csvorder(z) = x Then
                                ' HB is cleared at the start of each row, so fields a row does not
                                ' supply are left empty.
                                HB(HBorder(z)) = s(x)
                            End If
                        Next

                    Next
                    ' The first pair's slot gives the ListView item text. It is trimmed and stored
                    ' back into HB first, because checkdata reads HB(HBorder(y)) itself and not
                    ' temp1.
                    y = 0
                    HB(HBorder(y)) = HB(HBorder(y)).Trim
                    temp1 = HB(HBorder(y))
                    checkdata()
                    ' The item text is the temp1 that checkdata returned, but for this first slot
                    ' the result is not written back into HB.
                    Dim lvi As New ListViewItem(temp1)
                    ' y is the shared index that checkdata reads, so the loop must use it and not
                    ' a local counter.
                    For y = 1 To numlabels - 1
                        HB(HBorder(y)) = HB(HBorder(y)).Trim 'note temp1 here is data entering new data bank and needs to be matched with temp for new listview
                        temp1 = HB(HBorder(y))
                        checkdata()
                        HB(HBorder(y)) = temp1
                        ' For Cows the width is cw(HBorder(y) + 1), and for Calves it is
                        ' cf(HBorder(y)) with no offset. With any other cattletype no subitems are
                        ' added and temp stays empty.
                        If cattletype = "Cows" Then
                            If Len(HB(HBorder(y))) > cw(HBorder(y) + 1) Then HB(HBorder(y)) = Mid(HB(HBorder(y)), 1, cw(HBorder(y) + 1))
                            strng = HB(HBorder(y))
                            ' The value is cut to the width, then padded with underscores and
                            ' ended with a comma. With a width of 6, "Med" becomes "Med___," in
                            ' temp, while the subitem shows "Med".
                            HB(HBorder(y)) = HB(HBorder(y)) & New String("_"c, cw(HBorder(y) + 1) - Len(HB(HBorder(y))) + 0) & ","
                            temp += HB(HBorder(y))
                            lvi.SubItems.Add(strng)
                        End If
                        If cattletype = "Calves" Then
                            If Len(HB(HBorder(y))) > cf(HBorder(y)) Then HB(HBorder(y)) = Mid(HB(HBorder(y)), 1, cf(HBorder(y))) ' to make sure tije hb num isn't too long

                            strng = HB(HBorder(y))
                            HB(HBorder(y)) = HB(HBorder(y)) & New String("_"c, cf(HBorder(y)) - Len(HB(HBorder(y))) + 0) & ","
                            temp += HB(HBorder(y))
                            lvi.SubItems.Add(strng)
                        End If


                    Next
                    ListView1.Items.Add(lvi)
                End While

                ' Each label gets 96 pixels plus a 30 pixel margin. Five labels give a width of
                ' 510.
                ListView1.Width = (96 * numlabels) + 30
            End Using

            ListView1.Visible = True
            sourcecountlbl.Text = ListView1.Items.Count & " head"
        Catch ex As Exception
            MessageBox.Show("Data in the file may be not be matched correctly with Herd Books--please try again" & ex.Message)
        End Try
        ' loadmessage keeps each kind of warning only once. Clicking Messagetxbx hides it again.
        If Not loadmessage = "" Then
            Messagetxbx.Text = loadmessage & ":  "
            Messagetxbx.Visible = True
            Messagetxbx.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Normalizes temp1 for one slot, chosen by the shared y. It reloads temp1 from HB(HBorder(y)),
    ''' so callers must store their value in HB first. Which rule applies depends on cattletype and
    ''' on the slot number HBorder(y), and the same slot number means different things in the two
    ''' branches. Problems add a warning to loadmessage instead of stopping the load, and any
    ''' exception returns early with temp1 as it then stands.
    ''' </summary>
    Private Sub checkdata()
        If cattletype = "Cows" Then
            Dim dt As Date
            Try
                temp1 = HB(HBorder(y))
                tempnum = HBorder(y)

                Select Case tempnum
                    Case Is = 0 'herdbook num
                    Case Is = 1
                        ' Short values become four digit years. "5" becomes "05", and Val 5 below
                        ' 50 gives "2005". "87" gives "1987". "987" keeps its last two digits and
                        ' so also gives "1987". Values with four or more characters pass
                        ' unchanged.
                        If Len(temp1) < 4 And Len(temp1) > 0 Then
                            If Len(temp1) = 1 Then temp1 = "0" & temp1
                            If Len(temp1) > 4 Then temp1 = Mid(temp1, 4)
                            If Len(temp1) = 3 Then temp1 = Mid(temp1, 2)
                            If Val(temp1) > 50 Then temp1 = "19" & temp1
                            If Val(temp1) < 50 Then temp1 = "20" & temp1
                        End If
                    Case Is = 2 ' birthdate for cows
                        ' birthyr is shared with the calf birthdate rule, which appends it to
                        ' dates that lack a year. A parsed cow birthdate replaces it with that
                        ' cow's year.
                        If birthyr = "" Then birthyr = "2008"  'creates a stopgap if a birthdate is missing
                        If Date.TryParse(temp1, dt) Then
                            ' The month's short name and the day: 15 March 1990 becomes "Mar/15".
                            ' The year is kept only in birthyr, which the calf branch uses.
                            temp1 = Format(dt, "MMM") & "/" & dt.Day
                            birthyr = dt.Year
                        Else
                            ' An unparsable birthdate is blanked and noted once in loadmessage.
                            If loadmessage.Contains("Birthdates") = False Then loadmessage = loadmessage & "Some or all Birthdates could not be imported, "
                            If Not temp1 = "" Then temp1 = ""
                        End If
                    Case Is = 3
                    Case Is = 4
                    Case Is = 5 'birthsize
                        ' Weights are put in bands. For example, 72 gives "Med-" and 105 gives
                        ' "Large+". A zero or non-numeric value adds a warning and leaves temp1 as
                        ' it was. Values from 1 to 29 or above 200 also pass unchanged.
                        If Val(temp1) > 0 Then
                            Select Case Val(temp1)
                                Case Is >= 30
                                    If Val(temp1) <= 59 Then
                                        temp1 = "Small-"
                                    ElseIf Val(temp1) >= 60 And Val(temp1) <= 64 Then
                                        temp1 = "Small"
                                    ElseIf Val(temp1) >= 65 And Val(temp1) <= 69 Then
                                        temp1 = "Small+"
                                    ElseIf Val(temp1) >= 70 And Val(temp1) <= 74 Then
                                        temp1 = "Med-"
                                    ElseIf Val(temp1) >= 75 And Val(temp1) <= 84 Then
                                        temp1 = "Med"
                                    ElseIf Val(temp1) >= 85 And Val(temp1) <= 89 Then
                                        temp1 = "Med+"
                                    ElseIf Val(temp1) >= 90 And Val(temp1) <= 94 Then
                                        temp1 = "Large-"
                                    ElseIf Val(temp1) >= 95 And Val(temp1) <= 99 Then
                                        temp1 = "Large"
                                    ElseIf Val(temp1) >= 100 And Val(temp1) <= 109 Then
                                        temp1 = "Large+"
                                    ElseIf Val(temp1) >= 110 And Val(temp1) <= 119 Then
                                        temp1 = "Xlarg-"
                                    ElseIf Val(temp1) >= 120 And Val(temp1) <= 129 Then
                                        temp1 = "Xlarg"
                                    ElseIf Val(temp1) >= 129 And Val(temp1) <= 200 Then
                                        temp1 = "Xlarg+"
                                    End If
                            End Select
                        Else
                            If loadmessage.Contains("Birthweights") = False Then loadmessage = loadmessage & "Cannot compute Some or all of the Birthweights--need numbers for bithsize-size has been defaulted to Med(75 to 84 lbs) , "
                        End If
                    Case Is = 6 'Horns
                        ' The P test runs after the H test and looks at the value as it then
                        ' stands. "Polled" stays "Polled", and "Ph" becomes "Horns" because
                        ' "Horns" has no p.
                        If temp1.Contains("H") Or temp1.Contains("h") Then temp1 = "Horns"
                        If temp1.Contains("P") Or temp1.Contains("p") Then temp1 = "Polled"

                    Case Is = 7
                    Case Is = 8 'cow hb num
                        ' For example, "123456789012" keeps its last nine characters, "456789012",
                        ' which then gets the prefix. Any value that does not end up nine
                        ' characters long becomes "0".
                        If Not temp1 = "" And Len(temp1) > 9 Then  'proper herdbooknum is 6 digit rdf num then 3 digits--this removes the state no.
                            temp1 = Mid(temp1, Len(temp1) - 8, 9) 'reads just the nine digits at the end
                        End If
                        If Len(temp1) = 9 Then
                            temp1 = My.Settings.RDFnum & "000" & temp1 'This takes my herdbook num and adds it to the cows ID number
                        Else
                            temp1 = "0" 'gives cow a hb number if she doesnt have one in the spread sheet so it is filled in as a blankline in the display
                        End If

                    Case Is = 9
                    Case Is = 10
                    Case Is = 11
                    Case Is = 12
                    Case Is = 13
                        ' Val turns the field into a number stored back as text, so "12abc"
                        ' becomes "12" and a blank becomes "0".
                        temp1 = Val(temp1)
                    Case Is = 14
                    Case Is = 15
                        temp1 = Val(temp1)
                    Case Is = 16
                    Case Is = 17
                    Case Is = 18
                    Case Is = 19
                    Case Is = 20
                    Case Is = 21
                End Select
            Catch ex As Exception
                Return
            End Try
        End If
        If cattletype = "Calves" Then
            Dim calfdt As Date
            Try
                temp1 = HB(HBorder(y)) 'creates temp data from info that is coming in
                tempnum = HBorder(y)

                ' The calf slot numbers differ from the cow numbering above. Birthdate, weight,
                ' horns and the herd number check sit on different slots here.
                Select Case tempnum
                    Case Is = 1
                        If Len(temp1) < 4 Then
                            If Len(temp1) = 1 Then temp1 = "0" & temp1
                            If Len(temp1) > 4 Then temp1 = Mid(temp1, 4)
                            If Len(temp1) = 3 Then temp1 = Mid(temp1, 2)
                            If Val(temp1) > 50 Then temp1 = "19" & temp1
                            If Val(temp1) < 50 Then temp1 = "20" & temp1
                        End If
                    Case Is = 2 'name
                    Case Is = 3 'sex
                        ' Later tests override earlier ones, because each looks at the value
                        ' produced so far. "MF" ends as "Female", "Steer" as "Male" and "B" as
                        ' "Bull". The warning test then checks the converted word.
                        If (temp1.Contains("M") Or temp1.Contains("m")) And (Not temp1.Contains("F") And Not temp1.Contains("f")) Then temp1 = "Male"
                        If temp1.Contains("F") Or temp1.Contains("f") Then temp1 = "Female"
                        If temp1.Contains("H") Or temp1.Contains("h") Then temp1 = "Female"
                        If temp1.Contains("S") Or temp1.Contains("s") Then temp1 = "Male"
                        If temp1.Contains("B") Or temp1.Contains("b") Then temp1 = "Bull"
                        If Not temp1.Contains("B") And Not temp1.Contains("F") And Not temp1.Contains("M") Then
                            If loadmessage.Contains("Sex") = False Then loadmessage = loadmessage & "Some or all Sexes of the calves could not be imported--It is importand that all calves have a sex attached--Use M, F, m, f, B, b, or the whole word for sex in spread sheet, "
                        End If

                    Case Is = 4 'birthdate for calf set here to convert birthdates
                        If birthyr = "" Then birthyr = "2008"  'creates a stopgap if  model date  is missing
                        'If the stopgap year is needed then some entries ~in birthdate column MUST have a year at the end of the date on the spread sheet
                        If Date.TryParse(temp1 & "/" & birthyr, calfdt) OrElse Date.TryParse(temp1, calfdt) Then
                            temp1 = Format(calfdt, "MMM") & "/" & calfdt.Day
                        Else
                            If loadmessage.Contains("Birthdates") = False Then loadmessage = loadmessage & "Some or all Birthdates could not be imported, "
                            If Not temp1 = "" Then temp1 = ""
                        End If
                    Case Is = 5 'hb number
                    Case Is = 6 'horns
                    Case Is = 7 'birthsize
                        ' Uses the same weight bands and warning as the cow rule, here applied to
                        ' calf slot 7.
                        If Val(temp1) > 0 Then
                            Select Case Val(temp1)
                                Case Is >= 30
                                    If Val(temp1) <= 59 Then
                                        temp1 = "Small-"
                                    ElseIf Val(temp1) >= 60 And Val(temp1) <= 64 Then
                                        temp1 = "Small"
                                    ElseIf Val(temp1) >= 65 And Val(temp1) <= 69 Then
                                        temp1 = "Small+"
                                    ElseIf Val(temp1) >= 70 And Val(temp1) <= 74 Then
                                        temp1 = "Med-"
                                    ElseIf Val(temp1) >= 75 And Val(temp1) <= 84 Then
                                        temp1 = "Med"
                                    ElseIf Val(temp1) >= 85 And Val(temp1) <= 89 Then
                                        temp1 = "Med+"
                                    ElseIf Val(temp1) >= 90 And Val(temp1) <= 94 Then
                                        temp1 = "Large-"
                                    ElseIf Val(temp1) >= 95 And Val(temp1) <= 99 Then
                                        temp1 = "Large"
                                    ElseIf Val(temp1) >= 100 And Val(temp1) <= 109 Then
                                        temp1 = "Large+"
                                    ElseIf Val(temp1) >= 110 And Val(temp1) <= 119 Then
                                        temp1 = "Xlarg-"
                                    ElseIf Val(temp1) >= 120 And Val(temp1) <= 129 Then
                                        temp1 = "Xlarg"
                                    ElseIf Val(temp1) >= 129 And Val(temp1) <= 200 Then
                                        temp1 = "Xlarg+"
                                    End If
                            End Select
                        Else
                            If loadmessage.Contains("Birthweights") = False Then loadmessage = loadmessage & "Cannot compute Some or all of the Birthweights--need # of pounds for bithsize--size has been defaulted to Med(75 to 85 lbs) ,"
                        End If
                    Case Is = 8 'comment
                        ' Same horns rule as for cows. A value with neither H nor P after
                        ' conversion is left as is and noted once in loadmessage.
                        If temp1.Contains("H") Or temp1.Contains("h") Then temp1 = "Horns"
                        If temp1.Contains("P") Or temp1.Contains("p") Then temp1 = "Polled"
                        If Not temp1.Contains("H") And Not temp1.Contains("P") Then
                            If loadmessage.Contains("Horns") = False Then loadmessage = loadmessage & "Some or all Horns of the calves could not be imported---Use H, P, p, h, Horns or Polled for Horns in spread sheet, "
                        End If

                    Case Is = 9 'cow hb num
                    Case Is = 10 'mudams hb num
                        ' Same nine character rule and prefix as the cow slot 8 rule, here applied
                        ' to calf slot 10.
                        If Not temp1 = "" And Len(temp1) > 9 Then  'proper herdbooknum is 6 digit rdf num then 3 digits--this removes the state no.
                            temp1 = Mid(temp1, Len(temp1) - 8, 9) 'reads just the nine digits at the end
                        End If
                        If Len(temp1) = 9 Then
                            temp1 = My.Settings.RDFnum & "000" & temp1 'This takes my herdbook num and adds it to the cows ID number
                        Else
                            temp1 = "0" 'gives cow a hb number if she doesnt have one in the spread sheet so it is filled in as a blankline in the display
                        End If

                    Case Is = 11 'yob for each calf
                    Case Is = 12 'cow line
                    Case Is = 13 'line 2
                    Case Is = 14 'line 3
                    Case Is = 15 'line 4
                    Case Is = 16
                        ' Slots 16 to 18 are reduced to their leading numeric value, as the cow
                        ' rule does for slots 13 and 15.
                        temp1 = Val(temp1)
                    Case Is = 17
                        temp1 = Val(temp1)
                    Case Is = 18
                        temp1 = Val(temp1)
                    Case Is = 19 'calf feb age
                End Select

            Catch ex As Exception
                Return
            End Try

        End If
    End Sub
End Class
