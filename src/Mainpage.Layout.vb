' Sizes and places the main window's controls to fit the current screen, then handles the menu,
' the active-cow list and the calf lookup by year, name and sex. ResizeControls first sets fixed
' bounds for a 1250 by 728 base layout. It then works out ratioW, ratioH and their average ratio
' from the screen's working area and scales the children of the form and of several pages and
' panels by them. HelpMenu_Click and AcCowList_SelectedIndexChanged read those ratios later, so
' ResizeControls must run before them. The handlers share form-wide state such as newcalf,
' refcwlst, enterbtn, cfyear, Cowname and tempnum, refill AcCowList through getcowlist, and load a
' chosen cow through getcow and Getgridinfo.
#Region "Imports"

Imports System.Drawing.Imaging
Imports System.IO
Imports Microsoft.VisualBasic.FileIO
Imports System.Runtime.InteropServices
#End Region

Partial Public Class Mainpage
  Inherits Form


  ''' <summary>
  ''' Scales the whole layout from the 1250x728 base. For a 1920x1040 working area, Wunit is 77 and
  ''' Hunit is 129, so Wrest is 1843 and Hrest is 911. That gives ratioW of about 1.47, ratioH of
  ''' about 1.25 and ratio of about 1.36. Sizes and positions are multiplied by ratioW and ratioH,
  ''' and fonts by ratioH or ratio.
  ''' </summary>
  Public Sub ResizeControls()
    Dim fonst As Single

    Width = 1250
    Height = 728

    Dim topwidth As Integer
    ' Centres a 670-wide help box, so a 1920-wide screen gives (1920-670)/2 = 625. The help box
    ' itself is 660 wide.
    topwidth = (My.Computer.Screen.WorkingArea.Width - 670) / 2
    mainhelptxt.SetBounds(topwidth, 2, 660, 720)

    ' These are absolute base-layout bounds. Any control here that sits in a container scaled
    ' below is then multiplied by the ratios. FCgroupbx is set twice, and the Size and Location at
    ' the end of this block are the ones that stand.
    Cowextpnl.SetBounds(370, 318, 200, 314)
    photogroup.Width = 755
    photogroup.Height = 325
    Testherdblb.Width = 502
    Testherdblb.Height = 529
    Testherdblb.AutoSize = True
    Testherdblb.Top = 51
    Testherdblb.Left = 140
    AcCowList.Width = 600
    AcCowList.Height = 330
    AcCowList.Left = 309
    AcCowList.Top = 1
    tagingsystemlst.Height = 152
    tagingsystemlst.Width = 551
    tagingsystemlst.Left = 90
    tagingsystemlst.Top = 55
    FCgroupbx.Width = 333
    FCgroupbx.Height = 373
    FCgroupbx.Top = 6
    FCgroupbx.Left = 150
    NCGroupBox.Left = 374
    NCGroupBox.Top = 90
    NCGroupBox.AutoSize = True
    Entercowprmtlbl.Top = 206
    Entercowprmtlbl.Left = 121
    Entercowprmtlbl.Width = 567
    Entercowprmtlbl.Height = 344
    dirwarnlbl.Top = 27
    dirwarnlbl.Left = 188
    dirwarnlbl.Width = 457
    dirwarnlbl.Height = 102
    Cpastlist.Location = New Point(233, 180)
    Cowphotobx.Size = New Size(70, 117)
    Ccondlst.Location = New Point(230, 141)
    Ccondlst.Size = New Size(97, 143)
    Cdisposlist.Location = New Point(340, 205)
    Cdisposlist.Size = New Size(87, 169)
    Sirelst.Location = New Point(367, 150)
    Sirelst.Size = New Size(95, 169)
    Cbaglst.Location = New Point(463, 177)
    Cbaglst.Size = New Size(104, 195)
    Cfeetlst.Location = New Point(568, 212)
    Cfeetlst.Size = New Size(111, 182)
    CHeathlst.Location = New Point(610, 102)
    CHeathlst.Size = New Size(98, 169)
    Cfacecolst.Location = New Point(594, 37)
    Cfacecolst.Size = New Size(98, 182)
    Cbodycolist.Location = New Point(594, 37)
    Cbodycolist.Size = New Size(98, 195)
    Cezelst.Location = New Point(702, 37)
    Cezelst.Size = New Size(98, 169)
    Csizelst.Location = New Point(795, 37)
    Csizelst.Size = New Size(75, 221)
    Ctreatlist.Location = New Point(920, 109)
    Ctreatlist.Size = New Size(108, 195)
    Cmothlst.Location = New Point(561, 191)
    Cmothlst.Size = New Size(86, 104)
    cfezelst.Location = New Point(126, 116)
    cfezelst.Size = New Size(97, 169)
    cfhealthlst.Location = New Point(139, 208)
    cfhealthlst.Size = New Size(96, 182)
    cfsizelst.Location = New Point(234, 116)
    cfsizelst.Size = New Size(94, 208)
    Weightlstbx.Location = New Point(287, 116)
    Weightlstbx.Size = New Size(41, 195)
    cftreatlst.Location = New Point(400, 204)
    cftreatlst.Size = New Size(107, 182)
    cfcondlst.Location = New Point(516, 120)
    cfcondlst.Size = New Size(81, 208)
    cfpastlst.Location = New Point(514, 220)
    cfpastlst.Size = New Size(84, 130)
    cfsirelstbx.Location = New Point(634, 171)
    cfsirelstbx.Size = New Size(84, 208)
    cffacecollst.Location = New Point(724, 10)
    cffacecollst.Size = New Size(101, 195)
    cfbodycollst.Location = New Point(724, 10)
    cfbodycollst.Size = New Size(80, 195)
    Herdtagsystgbx.Location = New Point(350, 65)
    Herdtagsystgbx.Size = New Size(586, 485)
    GestPnl.Size = New Size(235, 196)
    BKuppnl.Location = New Point(356, 60)
    BKuppnl.Size = New Size(380, 520)
    FCgroupbx.Size = New Size(531, 412)
    FCgroupbx.Location = New Point(65, 90)
    FCgroupbx.AutoSize = True

    rfidnumtx.AutoSize = True
    BKuppnl.AutoSize = True
    GestPnl.AutoSize = True
    NotesPanel1.AutoSize = True
    ' Control Figures
    ratio = 1
    ratioH = 1
    ratioW = 0
    Dim Hunit As Integer
    Dim Wunit As Integer
    Dim Htot As Integer
    Dim Wtot As Integer
    Dim Hrest As Integer
    Dim Wrest As Integer

    Wtot = My.Computer.Screen.WorkingArea.Width
    Htot = My.Computer.Screen.WorkingArea.Height

    ' On a working area under 575 pixels high, the calf-year buttons get fixed positions before
    ' scaling.
    If Htot < 575 Then

      getcfyradd.Left = 443
      getcfyradd.Top = 66
      getcfyrminus.Top = 65
      getcfyrminus.Left = 457

    End If

    ' Reserves a margin of 50 pixels per 1250 of width and 90 per 728 of height. Assigning to
    ' Integer rounds the quotient.
    Wunit = Wtot * 50 / 1250
    Hunit = Htot * 90 / 728
    Hrest = Htot - Hunit
    Wrest = Wtot - Wunit


    ' The calf list width depends only on the raw screen width, and its left edge is set at the
    ' very end of this method.
    If Wtot < 1200 Then
      cfcalflistlstbx.Width = 220
    Else
      cfcalflistlstbx.Width = 350
    End If
    ' ratioH and ratioW scale geometry, while the page and panel fonts use their average, ratio.
    ratioH = Hrest / 728
    ratioW = Wrest / 1250
    ratio = (ratioH + ratioW) / 2

    Width = 1250 * ratioW
    Height = 728 * ratioH
    Dim T As Integer
    Dim k As Integer
    Dim j As Integer


    T = Me.Controls.Count - 1

    ' Each direct child of the form gets its size and position scaled. Its font is replaced with a
    ' new regular-style Microsoft Sans Serif at the old size times ratioH, so any bold or italic
    ' style is not carried over.
    For j = 0 To T
      temp = Me.Controls.Item(j).Name.ToString()
      Me.Controls.Item(j).Width = Me.Controls.Item(j).Width * ratioW
      Me.Controls.Item(j).Height = Me.Controls.Item(j).Height * ratioH
      Me.Controls.Item(j).Left = Me.Controls.Item(j).Left * ratioW
      Me.Controls.Item(j).Top = Me.Controls.Item(j).Top * ratioH
      fonst = Me.Controls.Item(j).Font.Size
      fonst = fonst * ratioH
      Dim newFont As New Font("Microsoft Sans Serif", fonst)
      Me.Controls.Item(j).Font = newFont
    Next j

    k = Cowpage.Controls.Count - 1
    ' ReSized the other pages
    NCGroupBox.Font = New System.Drawing.Font( _
      "Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Bold)

    For j = 0 To k
      Cowpage.Controls.Item(j).Width = Cowpage.Controls.Item(j).Width * ratioW
      Cowpage.Controls.Item(j).Height = Cowpage.Controls.Item(j).Height * ratioH
      Cowpage.Controls.Item(j).Left = Cowpage.Controls.Item(j).Left * ratioW
      Cowpage.Controls.Item(j).Top = Cowpage.Controls.Item(j).Top * ratioH
      ' The first time MPFont is still 0 in the settings, the scaled size of the first Cowpage
      ' control is saved. Every later control, and every later run, reads the saved value instead.
      ' For example, 8.25 times a ratio of 1.36 stores about 11.2.
      tempnum = Cowpage.Controls.Item(j).Font.Size
      fonst = Cowpage.Controls.Item(j).Font.Size
      fonst = fonst * ratio
      If My.Settings.MPFont = 0 Then
        MPfont = fonst
        My.Settings.MPFont = fonst
        My.Settings.Save()
      Else : MPfont = My.Settings.MPFont
      End If
      Dim newFont As New Font("Microsoft Sans Serif", fonst)
      'Control found;
      If TypeOf Cowpage.Controls.Item(j) Is TextBox _
            Or TypeOf Cowpage.Controls.Item(j) Is ListBox Then
        ' Text boxes and list boxes use the saved MPfont size, so their text size stays the same
        ' from run to run. Other controls take the size scaled from their own font.
        Cowpage.Controls.Item(j).Font = New Font("Microsoft Sans Serif", MPfont)
      Else : Cowpage.Controls.Item(j).Font = newFont
      End If
    Next j
    ' Orgfont takes the last scaled size from the Cowpage loop. If Cowpage has no controls, it
    ' keeps the value left over from the form loop.
    Orgfont = fonst
    k = TreePanel.Controls.Count - 1

    For j = 0 To k
      TreePanel.Controls.Item(j).Width = TreePanel.Controls.Item(j).Width * ratioW
      TreePanel.Controls.Item(j).Height = TreePanel.Controls.Item(j).Height * ratioH
      TreePanel.Controls.Item(j).Left = TreePanel.Controls.Item(j).Left * ratioW
      TreePanel.Controls.Item(j).Top = TreePanel.Controls.Item(j).Top * ratioH
      fonst = TreePanel.Controls.Item(j).Font.Size
      fonst = fonst * ratio
      Dim newFont As New Font("Microsoft Sans Serif", fonst)

      TreePanel.Controls.Item(j).Font = newFont

    Next j

    ' Records TreeBox1's width as it stands after the TreePanel scaling.
    treebwdth = TreeBox1.Width

    k = Treeinfogrd.Controls.Count - 1


    k = photogroup.Controls.Count - 1

    For j = 0 To k
      photogroup.Controls.Item(j).Width = photogroup.Controls.Item(j).Width * ratioW
      photogroup.Controls.Item(j).Height = photogroup.Controls.Item(j).Height * ratioH
      photogroup.Controls.Item(j).Left = photogroup.Controls.Item(j).Left * ratioW
      photogroup.Controls.Item(j).Top = photogroup.Controls.Item(j).Top * ratioH
      ' Every photogroup child gets 10 point times ratio, whatever its own font size was.
      fonst = 10 * ratio
      Dim newFont As New Font("Microsoft Sans Serif", fonst)

      photogroup.Controls.Item(j).Font = newFont

    Next j

    k = Calfpage.Controls.Count - 1

    ' Calfpage follows the same rule as Cowpage: text and list boxes use MPfont, and the rest use
    ' their own size times ratio.
    For j = 0 To k
      Calfpage.Controls.Item(j).Width = Calfpage.Controls.Item(j).Width * ratioW
      Calfpage.Controls.Item(j).Height = Calfpage.Controls.Item(j).Height * ratioH
      Calfpage.Controls.Item(j).Left = Calfpage.Controls.Item(j).Left * ratioW
      Calfpage.Controls.Item(j).Top = Calfpage.Controls.Item(j).Top * ratioH
      fonst = Calfpage.Controls.Item(j).Font.Size
      fonst = fonst * ratio
      Dim newFont As New Font("Microsoft Sans Serif", fonst)
      'Control found;
      If TypeOf Calfpage.Controls.Item(j) Is TextBox _
            Or TypeOf Calfpage.Controls.Item(j) Is ListBox Then
        Calfpage.Controls.Item(j).Font = New Font("Microsoft Sans Serif", MPfont)
      Else : Calfpage.Controls.Item(j).Font = newFont
      End If
    Next j

    ' The panel is reset to 850x600 before scaling, so its size does not depend on its earlier
    ' size. Its children are rescaled, but their fonts are left unchanged.
    NotesPanel1.Width = 850
    NotesPanel1.Height = 600
    NotesPanel1.Height = NotesPanel1.Height * ratioH
    NotesPanel1.Width = NotesPanel1.Width * ratioW

    k = NotesPanel1.Controls.Count - 1

    For j = 0 To k
      NotesPanel1.Controls.Item(j).Width = NotesPanel1.Controls.Item(j).Width * ratioW
      NotesPanel1.Controls.Item(j).Height = NotesPanel1.Controls.Item(j).Height * ratioH
      NotesPanel1.Controls.Item(j).Left = NotesPanel1.Controls.Item(j).Left * ratioW
      NotesPanel1.Controls.Item(j).Top = NotesPanel1.Controls.Item(j).Top * ratioH
    Next j

    ' The notes box width stays at an unscaled 750. Its height is 85% of the scaled panel, for
    ' example 600 × 1.25 = 750, giving 637.
    NotesMaintxbx.Width = 750
    NotesMaintxbx.Height = NotesPanel1.Height * 0.85

    fonst = Noteshelplbl.Font.Size
    fonst = fonst * ratio
    Dim newFo As New Font("Microsoft Sans Serif", fonst)
    Noteshelplbl.Font = newFo


    fonst = MenuStrip1.Font.Size
    fonst = fonst * ratio
    Dim newF As New Font("Microsoft Sans Serif", fonst)
    MenuStrip1.Font = newF

    ' These lines replace the 70x117 set earlier with 50x50 scaled by the ratios.
    Cowphotobx.Height = 50 * ratioH
    Cowphotobx.Width = 50 * ratioW

    Width = 1250 * ratioW

    Height = 728 * ratioH
    ' The form is maximized after its scaled size is set, so the Width and Height here matter only
    ' once the window is restored.
    WindowState = FormWindowState.Maximized
    Me.CenterToParent()
    treepnlleft = TreePanel.Left

    ' Places the calf list just right of the notes box, with a 50-pixel gap scaled by ratioW.
    cfcalflistlstbx.Left = (cfnotetxbx.Left + cfnotetxbx.Width) + CInt(50 * ratioW)
  End Sub

  ''' <summary>
  ''' Sizes the help box with the stored ratios but centres it on the unscaled 670 width. MPINFO.txt
  ''' is read again from Custdir on each click, and if the file is absent the box keeps whatever
  ''' text it had.
  ''' </summary>
  Private Sub HelpMenu_Click(ByVal sender As Object, _
         ByVal e As EventArgs) Handles HelpMenu.Click
    Dim topwidth As Integer
    topwidth = (My.Computer.Screen.WorkingArea.Width - 670) / 2
    mainhelptxt.SetBounds(topwidth, 10, 660 * ratioW, 720 * ratioH)
    If File.Exists(Custdir & "\MPINFO.txt") Then
      mainhelptxt.Text = File.ReadAllText(Custdir & "\MPINFO.txt")
    End If


    mainhelptxt.Visible = True
    mainhelptxt.BringToFront()

  End Sub

  Private Sub mainhelptxt_MouseDoubleClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles mainhelptxt.MouseDoubleClick
    mainhelptxt.Visible = False
  End Sub

  ''' <summary>
  ''' A pending new calf is offered for saving. Whether or not the user saves it, newcalf becomes
  ''' "no". The list is rebuilt only when refcwlst is set or the list is empty, and it is shown even
  ''' if it stays empty.
  ''' </summary>
  Private Sub ActiveCowListToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ActiveCowListToolStripMenuItem.Click
    If newcalf = "yes" Then
      tempnum = MessageBox.Show("Do you want to save New Calf", _
       "Save Changes", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
      If tempnum = DialogResult.OK Then cfsave()
      newcalf = "no"

    End If

    If refcwlst Or AcCowList.Items.Count = 0 Then
      AcCowList.Items.Clear()
      getcowlist()
      If AcCowList.Items.Count > 0 Then AcCowList.Visible = True
    Else
      If AcCowList.Items.Count > 0 Then AcCowList.Visible = True
    End If
    AcCowList.Visible = True
  End Sub

  ''' <summary>
  ''' Hovering does more than clicking. It stops and shows the directory warning when Custdir is
  ''' missing, reloads once after a format change, and hides the list with a message when no cows
  ''' are found.
  ''' </summary>
  Private Sub ActiveCowListToolStripMenuItem_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles ActiveCowListToolStripMenuItem.MouseHover
    If Not My.Computer.FileSystem.DirectoryExists(Custdir) Then
      dirwarnlbl.Visible = True
      dirwarnlbl.BringToFront()
      Exit Sub
    End If
    If changedformate = True Then
      changedformate = False
      getcowlist()
    End If
    If newcalf = "yes" Then
      tempnum = MessageBox.Show("Do you want to save New Calf", _
       "Save Changes", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
      If tempnum = DialogResult.OK Then cfsave()
      newcalf = "no"

    End If

    If refcwlst Or AcCowList.Items.Count = 0 Then AcCowList.Items.Clear() : getcowlist()
    If AcCowList.Items.Count > 0 Then
      AcCowList.Visible = True
      AcCowList.BringToFront()
    Else
      MessageBox.Show("Did not find any Active Cows on file")
      AcCowList.Visible = False

    End If
    loading = False
    ' Clearing this box raises TextChanged whenever it held text, and that handler sets enterbtn
    ' to "cf" and makes Getcowbtn the AcceptButton, so both are set again afterwards.
    Dim keepAccept As IButtonControl = AcceptButton
    getcfsxtxbx.Text = ""
    AcceptButton = keepAccept
    enterbtn = "cw"

  End Sub

  ''' <summary>
  ''' Toggles the sex between M and F, and any other text becomes M. The change raises TextChanged,
  ''' which makes Getcowbtn the accept button.
  ''' </summary>
  Private Sub getcfsxtxbx_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles getcfsxtxbx.MouseClick
    If getcfsxtxbx.Text = "M" Then
      getcfsxtxbx.Text = "F"
    Else
      getcfsxtxbx.Text = "M"
    End If
  End Sub

  ''' <summary>
  ''' Typing a sex or a calf name sets enterbtn to "cf", so Enter runs the calf lookup through
  ''' Getcowbtn.
  ''' </summary>
  Private Sub getcfsxtxbx_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles getcfsxtxbx.TextChanged
    enterbtn = "cf"
    AcceptButton = Getcowbtn

  End Sub

  ''' <summary>
  ''' Clearing the name raises TextChanged. The sex box is hidden for the "single" and "Damname"
  ''' tagging systems because getcalfenterbtn does not match on sex for them.
  ''' </summary>
  Private Sub getcalftxbx_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles getcalftxbx.MouseClick
    getcalftxbx.Clear()

    If tags(7) = "single" Or tags(7) = "Damname" Then
      getcfsxtxbx.Visible = False
    Else
      getcfsxtxbx.Visible = True
    End If
    If getcfsxtxbx.Text = "" Then getcfsxtxbx.Text = "M"
  End Sub

  Private Sub getcalftxbx_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles getcalftxbx.TextChanged
    enterbtn = "cf"
    AcceptButton = Getcowbtn

  End Sub

  ''' <summary>
  ''' The year is capped at the current year. When the cap is hit, the list is not reloaded. Mid
  ''' from character 3 shows the last two digits, so 2024 shows as "24".
  ''' </summary>
  Private Sub getcfyradd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles getcfyradd.Click
    cfyear += 1
    If cfyear <= Date.Today.Year Then
      AcCowList.Items.Clear()
      getcowlist()
      CowIDtxbx.Text = ""
      herdnumber = -1
      Cowname = ""
    Else
      cfyear = Date.Today.Year
    End If
    getcfyrlbl.Text = Mid(cfyear.ToString(), 3, 4)
    getcalftxbx.Clear()
  End Sub

  ''' <summary>
  ''' There is no lower limit on the year. Each step back reloads the list and clears the selected
  ''' cow.
  ''' </summary>
  Private Sub getcfyrminus_Click(ByVal sender As Object, ByVal e As EventArgs) Handles getcfyrminus.Click
    cfyear -= 1
    AcCowList.Items.Clear()
    getcowlist()
    CowIDtxbx.Text = ""
    herdnumber = -1
    Cowname = ""
    getcfyrlbl.Text = Mid(cfyear.ToString(), 3, 4)
    getcalftxbx.Clear()
  End Sub

  ''' <summary>
  ''' Looks up the calf name in findcalf rows 0 to calved-1, ignoring case. Column 0 holds the cow's
  ''' ID, column 1 the calf name, and column 2 a value whose first character is compared with the
  ''' sex box, except under the "single" and "Damname" tagging systems. The first match fills
  ''' CowIDtxbx. With no match, refcwlst is set so the list is rebuilt the next time it is opened.
  ''' </summary>
  Private Sub getcalfenterbtn()
    If getcalftxbx.Text = "" Then Exit Sub

    ' tempnum is a form-wide field, so this loop overwrites any value other code left in it.
    For tempnum = 0 To calved - 1
      temp = Mid(findcalf(tempnum, 2), 1, 1)
      temp = getcfsxtxbx.Text
      If tags(7) = "single" Or tags(7) = "Damname" Then
        If getcalftxbx.Text.ToUpper = findcalf(tempnum, 1).ToUpper Then
          CowIDtxbx.Text = findcalf(tempnum, 0)
          Exit Sub
        End If
        ' If the tagging system is not 'single' Or by Dam 
      ElseIf getcalftxbx.Text.ToUpper = findcalf(tempnum, 1).ToUpper And _
             getcfsxtxbx.Text = Mid(findcalf(tempnum, 2), 1, 1) Then
        CowIDtxbx.Text = findcalf(tempnum, 0)
        Exit Sub
      End If
    Next tempnum
    refcwlst = True
    Cowname = ""
    MessageBox.Show(getcalftxbx.Text & " is not entered for " & cfyear.ToString() & " or within previous 200 days--or Cow may no longer be Active -- use Search")
  End Sub

  Private Sub Cowpage_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cowpage.Click
    AcCowList.Visible = False
    ' An expanded photo is shrunk only when the photo box is not holding mouse capture.
    If Not Cowphotobx.Capture And photoexpanded Then minimizephoto()
  End Sub

  Private Sub Calfpage_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Calfpage.Click
    AcCowList.Visible = False
    mainhelptxt.Visible = False
  End Sub
  Private Sub me_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Click
    AcCowList.Visible = False
    backuphelptxtbox.Hide()
  End Sub

  Private Sub AcCowList_MouseDoubleClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles AcCowList.MouseDoubleClick
    AcCowList.Visible = False
  End Sub

  ''' <summary>
  ''' Runs checkinfochange before anything else. The first two entries, index 0 and index 1, never
  ''' select a cow, and the handler returns early while temp holds "updating".
  ''' </summary>
  Private Sub AcCowList_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles AcCowList.SelectedIndexChanged
    Dim reply As Integer
    If Not My.Computer.FileSystem.DirectoryExists(Custdir) Then
      MessageBox.Show("Your user Directory is not set--- if you have Herd Books files reset it -- if not You may form them -- Click 'Tools' - 'Create or Find your Herd*`")
      dirwarnlbl.Visible = True
      dirwarnlbl.BringToFront()
      Exit Sub
    End If

    checkinfochange()
    If AcCowList.SelectedIndex < 2 Then Exit Sub
    If temp = "updating" Then Exit Sub
    If AcCowList.Items.Count < 2 Then AcCowList.Visible = False : Exit Sub

    If AcCowList.SelectedItem Is Nothing Then AcCowList.Visible = False : Exit Sub
    Cowname = CStr(AcCowList.SelectedItem()).Trim()
    ' Trailing asterisks are removed, then the name is trimmed and uppercased below, so "ab12*"
    ' becomes "AB12".
    Cowname = CStr(AcCowList.SelectedItem).TrimEnd("*"c)
    CowIDtxbx.Text = Cowname

    If newcalf = "yes" Then

      reply = MessageBox.Show("Do you want to save New Calf", _
         "Save Changes", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
      If reply = DialogResult.OK Then cfsave()
      newcalf = "no"
    End If


    Cowname = CowIDtxbx.Text.Trim().ToUpper()
    If Cowname = "" Then Exit Sub
    CowIDtxbx.Text = Cowname
    addcow = "no"
    treesearch = "off"
    newcalf = "no"
    ' The pages are cleared, and the grid is reset to one hidden row holding the cow name before
    ' getcow and Getgridinfo fill it. treeR is set to "~" before Getgridinfo runs, and column 0 is
    ' widened to 50 afterwards.
    clearpages()
    Treeinfogrd.Rows.Clear()
    Treeinfogrd.Height = 190 * ratioH
    Treeinfogrd.Rows.Add(1)
    Treeinfogrd.Item(0, 0).Value = Cowname
    Treeinfogrd.Visible = False

    getcow()
    namecolwdth = 50
    treeR = "~"
    Getgridinfo()
    Treeinfogrd.Columns.Item(0).Width = 50
    CowPanel.SelectedTab = Cowpage
    AcCowList.Visible = False
  End Sub


End Class
