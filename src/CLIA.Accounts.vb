' Collects per-herd producer account and premises numbers, switches the form between CLIA and
' BIXS-2 export modes, and loads one birth year's calf records before a .csv file is made.
' Herdlist's selected index picks one of four pairs of account and premises settings to prompt
' for, and both prompts end in saveaccounts, which writes all four pairs to one file. Gobtn
' validates the year and calls Import, which may prompt for missing numbers, then appends to or
' clears the list, fills it through the search routines, and checks it with recheckccia before
' sorting. Routines share class-level scratch fields such as temp, t, x and count, so values one
' routine leaves there are read by the next.
Partial Public Class CLIA
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Base folder whose HerdFiles subfolder must hold HBcalffile.kd before Import will go on.
    ''' </summary>
    Dim Custdir As String
    Dim duplicate As String
    ''' <summary>
    ''' Compared against the literal markers "no account number" and "ANEWUSER" to decide whether
    ''' the user must be prompted for numbers.
    ''' </summary>
    Dim account As String
    Dim sortoption As String
    Dim SPrem As String
    ''' <summary>
    ''' Tagdir of the herd last imported; Import offers to append only while this still equals the
    ''' current Tagdir.
    ''' </summary>
    Dim herdloaded As String
    Dim addtolist As String
    ''' <summary>
    ''' Both menu handlers reset this to "no"; Import offers to append only when it holds "ok".
    ''' </summary>
    Dim Herdmatch As String
    Dim Printtemp As String


    Dim count As Integer
    Dim tempnum As Integer
    Dim yr As Integer
    Dim line As Long
    Dim x As Integer
    ''' <summary>
    ''' Also read by Import after recheckccia: with a non-empty list and no duplicate, the inner
    ''' loop there leaves t equal to Foundlist.Items.Count.
    ''' </summary>
    Dim t As Integer
    Dim z As Integer
    ''' <summary>
    ''' Shared scratch string that also carries the "nogo" result from recheckccia back to Import.
    ''' </summary>
    Dim temp As String
    Dim temp4 As String
    Dim filenum As Integer
    Dim Tagdir As String
    Dim cliasequence As String
    Dim namesequence As String
    Dim find As Integer
    Dim herds As Integer

#Region "Getting Accountnumber"
    ''' <summary>
    ''' Each herd index from 0 (or -1, nothing selected) to 3 has its own account setting and its
    ''' own If block. With an index above 3 no prompt appears, so temp stays empty, account becomes
    ''' empty and saveaccounts rewrites the file with the stored values.
    ''' </summary>
    Private Sub accountnumber()

        temp = ""

        account = temp.Trim.ToUpper()
        If Herdlist.SelectedIndex <= 0 Then

            temp4 = My.Settings.CLIAaccount

            ' The default reply is the stored value; the last two arguments set the dialog's
            ' position, in twips.
            temp = InputBox(" Please Enter Producer CLIA Account# for " & herdslbl.Text, "CLIA Account#", _
               temp4, 14, 80)
            ' An empty reply leaves the setting unsaved and account empty, since account was
            ' cleared above. An unchanged value is kept as the account without saving it again.
            If temp = "" Then
                Exit Sub
            End If
            If temp = temp4 Then
                account = temp4
                Exit Sub
            End If

            My.Settings.CLIAaccount = temp.Trim.ToUpper()

        End If
        If Herdlist.SelectedIndex = 1 Then
            temp4 = My.Settings.CLIAaccount2

            temp = InputBox(" Please Enter Producer CLIA Account# for " & herdslbl.Text, "CLIA Account#", _
               temp4, 14, 80)
            If temp = "" Then
                Exit Sub
            End If
            If temp = temp4 Then
                account = temp4
                Exit Sub
            End If

            My.Settings.CLIAaccount2 = temp.Trim.ToUpper()

        End If
        If Herdlist.SelectedIndex = 2 Then
            temp4 = My.Settings.CLIAaccount3

            temp = InputBox(" Please Enter Producer CLIA Account# for " & herdslbl.Text, "CLIA Account#", _
               temp4, 14, 80)
            If temp = "" Then
                Exit Sub
            End If
            If temp = temp4 Then
                account = temp4
                Exit Sub
            End If

            My.Settings.CLIAaccount3 = temp.Trim.ToUpper()

        End If
        If Herdlist.SelectedIndex = 3 Then
            temp4 = My.Settings.CLIAaccount4
            temp = InputBox(" Please Enter Producer CLIA Account# for " & herdslbl.Text, "CLIA Account#", _
               temp4, 14, 80)
            If temp = "" Then
                Exit Sub
            End If
            If temp = temp4 Then
                account = temp4
                Exit Sub
            End If

            My.Settings.CLIAaccount4 = temp.Trim.ToUpper()
        End If


        ' Reached only after a new, different value was stored, or when no herd block matched.
        My.Settings.Save()

        account = temp.Trim.ToUpper()

        Accountlbl.Text = "Prod.Acnt# " & account
        ' When no premises number is shown yet, Premises is asked next. doit is raised so that
        ' Premises skips its own saveaccounts call, and the file is written once, just below.
        If Ppremiseslbl.Text = "no account number" Then
            doit = True
            Premises()
            doit = False
        End If
        saveaccounts()

    End Sub
    'sub to get CLIA Premises account for Producer

    Private Sub Premises()

        temp = ""


        If Herdlist.SelectedIndex <= 0 Then

            temp4 = My.Settings.Premises

            If temp4 = "" Then

                temp4 = "Premises number"

            End If
            temp = InputBox("Please Enter Your CLIA Premises ID Number--If avalable for " + herdslbl.Text, "Producer Premises#", temp4, 14, 80)
            If temp = "" Then
                Exit Sub
            End If
            If temp = temp4 Then
                Exit Sub
            End If

            My.Settings.Premises = temp.Trim.ToUpper()

        End If
        If Herdlist.SelectedIndex = 1 Then

            temp4 = My.Settings.Premises2
            If temp4 = "" Then

                temp4 = "Premises number"

            End If
            temp = InputBox("Please Enter Your CLIA Premises ID Number--If avalable for " + herdslbl.Text, "Producer Premises#", temp4, 14, 80)
            If temp = "" Then
                Exit Sub
            End If
            If temp = temp4 Then
                Exit Sub
            End If

            My.Settings.Premises2 = temp.Trim.ToUpper()

        End If
        If Herdlist.SelectedIndex = 2 Then

            temp4 = My.Settings.Premises3
            If temp4 = "" Then

                temp4 = "Premises number"

            End If
            temp = InputBox("Please Enter Your CLIA Premises ID Number--If avalable for " + herdslbl.Text, "Producer Premises#", temp4, 14, 80)
            If temp = "" Then
                Exit Sub
            End If
            If temp = temp4 Then
                Exit Sub
            End If

            My.Settings.Premises3 = temp.Trim.ToUpper()

        End If
        If Herdlist.SelectedIndex = 3 Then

            temp4 = My.Settings.Premises4
            If temp4 = "" Then

                temp4 = "Premises number"

            End If
            temp = InputBox("Please Enter Your CLIA Premises ID Number--If avalable for " + herdslbl.Text, "Producer Premises#", temp4, 14, 80)
            If temp = "" Then
                Exit Sub
            End If
            If temp = temp4 Then
                Exit Sub
            End If

            My.Settings.Premises4 = temp.Trim.ToUpper()

        End If


        My.Settings.Save()
        ' Updated only on this path; every early exit above leaves SPrem and Ppremiseslbl as they
        ' were.
        SPrem = temp.Trim.ToUpper()

        Ppremiseslbl.Text = "Prod.Premise# " & SPrem
        ' doit is True only when accountnumber calls this routine, and that caller does the save
        ' itself.
        If doit = False Then
            saveaccounts()
        End If
    End Sub
    'Save account numbers

    Private Sub saveaccounts()
        temp = My.Settings.CLIAaccount & Chr(174) & My.Settings.Premises
        Me.temp = (temp & Chr(174)) & My.Settings.CLIAaccount2 & Chr(174) & My.Settings.Premises2
        Me.temp = (temp & Chr(174)) & My.Settings.CLIAaccount3 & Chr(174) & My.Settings.Premises3
        Me.temp = (temp & Chr(174)) & My.Settings.CLIAaccount4 & Chr(174) & My.Settings.Premises4


        filenum = FreeFile()
        FileOpen(filenum, My.Settings.UserDir & "\" & My.Settings.Herdone & "\" & "Accounts.kd", OpenMode.Output)

        Write(filenum, temp)
        ' FileClose with no argument closes every file opened through FileOpen, not only filenum.
        FileClose()
        MessageBox.Show("Account numbers Saved")
        Foundlist.Items.Clear()
    End Sub
#End Region


    ''' <summary>
    ''' CLIA mode keeps makefilebtn disabled until Import succeeds. When account holds a marker
    ''' value, both prompts run, and the panel opens only if account no longer equals either marker.
    ''' </summary>
    Private Sub CreateCsvfileToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateCsvfileToolStripMenuItem1.Click
        BIX = False
        Formfilegbx.Text = "Form File For CLIA"
        Formfilegbx.ForeColor = Color.DarkGreen
        If account = "no account number" Or account = "ANEWUSER" Then

            accountnumber()
            Premises()

            If account = "no account number" Or account = "ANEWUSER" Then
                Exit Sub
            Else
                MessageBox.Show("Thank you.--Click OK to continue")

            End If
        End If
        Formfilegbx.Visible = True
        Formfilegbx.Visible = True
        Formfilegbx.BringToFront()
        makefilebtn.Enabled = False
        Importbtn.Focus()
        starttxt.Visible = True
        Herdmatch = "no"
        Entertgsgbx.Visible = False
        testbox.Clear()
        Testbox2.Clear()
        testbox.Visible = False
        Testbox2.Visible = False
        WebSiteLabel.Text = "Go to CLIA  Website"
        CreateCsvfileToolStripMenuItem1.ForeColor = Color.DarkGreen
        BixToolStripMenuItem.ForeColor = Color.Maroon
        Bixstxtbx.Visible = False
        starttxt.Visible = True
        starttxt.BringToFront()

    End Sub

    Private Sub starttxt__MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles starttxt.MouseDoubleClick
        starttxt.Visible = False

    End Sub


    ''' <summary>
    ''' BIXS-2 mode enables the make button at once and never prompts for numbers; Import also skips
    ''' its prompts while BIX is True.
    ''' </summary>
    Private Sub BixToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BixToolStripMenuItem.Click
        BIX = True
        Formfilegbx.Text = "Form File For BIXS-2"
        Formfilegbx.ForeColor = Color.Maroon
        Formfilegbx.Visible = True
        Formfilegbx.Visible = True
        Formfilegbx.BringToFront()
        makefilebtn.Enabled = True
        makefilebtn.Text = "Create  .CSV file"
        Importbtn.Focus()
        starttxt.Visible = True
        Herdmatch = "no"
        Entertgsgbx.Visible = False
        testbox.Clear()
        Testbox2.Clear()
        testbox.Visible = False
        Testbox2.Visible = False
        WebSiteLabel.Text = "Go to BIXS-2 Site"

        CreateCsvfileToolStripMenuItem1.ForeColor = Color.Maroon
        BixToolStripMenuItem.ForeColor = Color.DarkGreen
        starttxt.Visible = False
        Bixstxtbx.Visible = True
        Bixstxtbx.BringToFront()

    End Sub

    Private Sub Bixstxtbx_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Bixstxtbx.MouseDoubleClick
        Bixstxtbx.Visible = False
    End Sub

    ''' <summary>
    ''' Reads seven fixed-width 16-character records from Tagnumbers.kd in binary mode. Each record
    ''' starts at byte 1 + 16*(x-1), so x=1 reads from byte 1, x=2 from byte 17 and x=3 from byte
    ''' 33. A missing file closes the form.
    ''' </summary>
    Private Sub GetNewtags()
        If My.Settings.UserDir = "none" Then
            Exit Sub
        End If

        If My.Computer.FileSystem.FileExists(Tagdir & "\HerdFiles\" _
         & "Tagnumbers.kd") = False Then
            MessageBox.Show("Set & save your Tagging Options for this herd---See {Tools}")
            Me.Close()
            Exit Sub
        End If


        filenum = FreeFile() ' Get unused file number.
        FileOpen(filenum, Tagdir & "\HerdFiles\" _
        & "Tagnumbers.kd", OpenMode.Binary)

        count = 0
        line = 1
        For x = 1 To 7
            ' FileGet reads as many bytes as the string already holds, so this 16-space buffer
            ' fixes the record width.
            temp = New String(" "c, 16)
            line = line + count
            FileGet(filenum, temp, line)
            tags(x) = temp.Trim()
            count = 16
            ' These are reassigned on every pass, so their final values come from records 6 and 7
            ' after the loop ends.
            cliasequence = tags(6)
            namesequence = tags(7)
        Next x
        FileClose(filenum)

    End Sub

    Private Sub yrborntxbx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles yrborntxbx.TextChanged

    End Sub

    ''' <summary>
    ''' Any whole number from 1980 to 2100 passes, despite the message text; non-numeric input makes
    ''' CInt throw, and the Catch handles it.
    ''' </summary>
    Private Sub Gobtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Gobtn.Click
        Try
            yr = CInt(yrborntxbx.Text)
            If yr < 1980 Or yr > 2100 Then

                MessageBox.Show("Need a four digit number", "YEAR")

                Exit Sub
            End If
        Catch ex As Exception

            MessageBox.Show("Year is a four digit number-- no Letters please")

            Exit Sub
        End Try
        Import()


    End Sub

    ''' <summary>
    ''' Only reveals the year controls; the import itself starts from Gobtn.
    ''' </summary>
    Private Sub Importbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Importbtn.Click
        yrborntxbx.Visible = True
        Gobtn.Visible = True
        yrlbl.Visible = True

    End Sub

    ''' <summary>
    ''' Checks that the calf file exists, prompts for numbers still marked missing in CLIA mode,
    ''' then decides whether to keep or clear the current list before searching.
    ''' </summary>
    Private Sub Import()

        If My.Computer.FileSystem.FileExists(Custdir & "\HerdFiles\" & "HBcalffile.kd") = False Then
            MessageBox.Show("Cannot find Calffiles --either Directory not set or Herdfiles not created yet--See {Tools}")

            Exit Sub
        End If
        If BIX = False Then
            If account = "no account number" Then
                accountnumber()
            End If
            If SPrem = "no account number" Then
                Premises()
            End If
        End If

        ' MessageBox returns DialogResult, where Yes is 6 and No is 7. Starting at 7 means that
        ' when herdloaded differs from Tagdir no question is asked, and the list is cleared as if
        ' No were chosen.
        tempnum = 7
        addtolist = "no"
        If Foundlist.Items.Count > 0 And Herdmatch = "ok" Then

            If herdloaded = Tagdir Then
                tempnum = MessageBox.Show("add this herds calves to list?", "Add to list?", MessageBoxButtons.YesNo, _
                 MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            End If
            If tempnum = 6 Then
                addtolist = "yes"
            End If
            If tempnum = 7 Then

                Foundlist.Items.Clear()
                txtDocument.Text = Nothing
                Printtemp = Nothing
                addtolist = "no"
            End If

        Else
            Foundlist.Items.Clear()
            txtDocument.Text = Nothing
            Printtemp = Nothing
            addtolist = "no"
        End If


        ClIAPgsbar.Visible = True
        ' Bydate picks between the plain year search and the date-range search.
        If Bydate = False Then
            FindcsvCalfFiles()
        Else
            FindcsvCalfdaterange()
        End If
        recheckccia()
        ' recheckccia sets "nogo" only when it finds a duplicate, and never clears it otherwise.
        If temp = "nogo" Then
            Exit Sub
        End If

        ' When the list is empty, recheckccia's loops never run, so t keeps the value it held
        ' before.
        If t = 0 Then
            MessageBox.Show("No calves on file with CLIA#s for " & yr)

            ClIAPgsbar.Visible = False

            Exit Sub

        End If

        ' Only "Tag" and "Date" trigger a sort; any other value leaves the order found by the
        ' search.
        If sortoption = "Tag" Then

            Sortcsvcalves()
        End If
        If sortoption = "Date" Then

            SortcsvbyDate()

        End If


        ClIAPgsbar.Visible = False
        Foundlist.Visible = False
        makefilebtn.Text = "Create .csv file for " & yr

        makefilebtn.Enabled = True
        makefilebtn.Visible = True
        ' t holds the number of calves found, converted implicitly to text for the label.
        Cliaheadlbl.Text = t
        yrborntxbx.Visible = False
        Gobtn.Visible = False
        yrlbl.Visible = False
        herdloaded = Tagdir


    End Sub
    'checks validity of tag numbers also checks for duplicates

    Private Sub recheckccia()
        Dim y() As String

        Dim temp2 As String

        Dim temp5 As String
        ' Sized one slot past the last item; that extra slot is never filled.
        ReDim y(0 To Foundlist.Items.Count)
        For x = 0 To Foundlist.Items.Count - 1
            y(x) = foundcalf(x, 6)
        Next x

        For x = 0 To Foundlist.Items.Count - 1
            count = 0
            For t = 0 To Foundlist.Items.Count - 1
                If y(x) = foundcalf(t, 6) And Val(y(x).Trim) <> 0 Then
                    count = count + 1
                    ' z ends as the last matching row, which can be row x itself; it names the
                    ' second calf in the message.
                    z = t
                End If
            Next
            If count > 1 Then
                Foundlist.SelectedIndex = x
                MessageBox.Show(y(x) & " has been used " & count & " times--Please correct calf records and try again. " & foundcalf(x, 1) & "  " & foundcalf(z, 1))
                temp = "nogo"
                Exit Sub
            End If
        Next

        MessageBox.Show("You have no duplicate numbers -- OK")

        temp5 = ""
        ' Runs only when RDFnum is not "000"; otherwise the tags are accepted unchecked.
        If My.Settings.RDFnum <> "000" Then

            For x = 0 To Foundlist.Items.Count - 1

                temp2 = foundcalf(x, 6).Trim
                ' Values of one character are skipped silently. Longer values are cut to their
                ' last nine characters and prefixed in place. For example, "1234567890123" (13
                ' characters) becomes Mid(s, 5, 9) = "567890123", stored as RDFnum &
                ' "000567890123". Values of two to eight characters are listed as invalid.
                If Len(foundcalf(x, 6).Trim) > 1 Then
                    If temp2 <> "" And Len(temp2) > 9 Then

                        temp2 = Mid(temp2, Len(temp2) - 8, 9)
                    End If
                    If Len(temp2) = 9 Then
                        foundcalf(x, 6) = My.Settings.RDFnum & "000" & temp2
                    Else
                        temp5 = temp5 & foundcalf(x, 6).Trim & ", "

                    End If
                End If
            Next

            If temp5 <> "" Then
                MessageBox.Show(temp5 & "these RFID#s are not valid--Please Correct", "RFID Number Check", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Else
                MessageBox.Show("All RFID numbers values are acceptable -- Please ensure they are assigned to your account")

            End If
            ' Called whether or not any invalid RFID number was listed above.
            checkoddtags()


        Else

            MessageBox.Show("Note these are not RFID#s and cannot be checked for values")
        End If


    End Sub


End Class
