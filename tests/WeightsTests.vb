Imports WindowsApplication1.My

''' <summary>
''' Each test adds three cows and calves through Mainpage and opens Weights dated Oct 1 of this
''' year. It then checks the gains and averages, the files under Herdbook/Weights, and what reaches
''' the cow page.
''' </summary>
Public Class WeightsTests
    Inherits HerdTest

    ''' <summary>
    ''' The current year, so the calves are this year's and the Oct 1 weigh date falls after their
    ''' birth.
    ''' </summary>
    Private ReadOnly yr As Integer = Date.Today.Year

    ''' <summary>
    ''' A herd with three calves of this year born Mar 15 (steer 12, heifer 13, steer 14, sizes
    ''' left blank unless steer 14's is given), Enter Weights opened from the main page, calves
    ''' loaded, Oct 1 picked.
    ''' </summary>
    Private Function OpenWithCalves(Optional ByVal steer14Size As String = "") As WindowsApplication1.Weights
        MakeHerd()
        Dim main = OpenMainpage()
        For Each c In {({"DAISY", "12", "Male"}), ({"ROSE", "13", "Female"}), ({"MAY", "14", "Male"})}
            AddCow(c(0), "M" & c(1), yr - 4)
            ' From Mar 15 to Oct 1 is 200 days, the days-on-cow figure behind every gain in these
            ' tests.
            AddCalf(c(0), c(1), c(2), New Date(yr, 3, 15))
        Next
        If steer14Size <> "" Then
            LoadCow("MAY")
            ' Only MAY's calf, steer 14, gets a birth weight; the others keep a blank size.
            Raise(main.cfsizetxbx, "DoubleClick")
            main.cfsizetxbx.Text = steer14Size
            Raise(main.cfsavebtn, "Click")
        End If
        Raise(main.ToolStripweights, "Click")
        Dim w = MyProject.Forms.Weights
        Raise(w.LoadCalvesToolStripMenuItem, "Click")
        w.DateTimePicker1.Checked = True
        w.DateTimePicker1.Value = New Date(yr, 10, 1)
        Messages.Clear()
        Return w
    End Function

    ''' <summary>Enters the weights in list order: f13, m12, m14.</summary>
    Private Sub EnterWeights(ByVal w As WindowsApplication1.Weights, ByVal ParamArray weights As String())
        ' Entry starts on the first item and each Add moves on to the next, which is why the
        ' weights go in as f13, m12, m14.
        w.Foundlist.SelectedIndex = 0
        For Each wt In weights
            w.wghtentrybox.Text = wt
            Raise(w.Addweightbtn, "Click")
        Next
    End Sub

    <Fact>
    Public Sub Weights_are_saved_reopened_and_sent_to_the_herd()
        Dim w = OpenWithCalves()
        ' Each item is the sex letter plus the tag, padded, so it is trimmed before comparing.
        Assert.Equal({"f13", "m12", "m14"}, w.Foundlist.Items.Cast(Of String).Select(Function(s) s.Trim()))
        EnterWeights(w, "460", "500", "551")
        Raise(w.Recalbtn, "Click")
        Raise(w.SaveYearWeightsFileToolStripMenuItem1, "Click")
        Assert.True(File.Exists(Path.Combine(UserDir, "Herdbook", "Weights", yr & "weights.wk")))

        ' Clearing the list first means the rows checked next can only come from the file that was
        ' read back.
        w.Foundlist.Items.Clear()
        Raise(w.GetYearWeightsFileToolStripMenuItem, "Click")
        w.fileyearslst.SelectedIndex = 0
        ' Reading the file back restores the weight and the steer average, 1051 / 2 = 525.5 shown
        ' as 525.
        Assert.Equal("m12             500", CStr(w.Foundlist.Items(1)))
        Assert.Equal("2 Steers Avwt  525", w.Steerswt.Text)

        Raise(w.SendWeightsToHerdToolStripMenuItem1, "Click")
        Assert.Equal("Weights updated in all files", w.Nofilelbl.Text)
        ' Both confirmations are answered Yes by default; the date appears in Date's default text
        ' form.
        Assert.Equal({"Note all cattle's weighdate will be changed to " & New Date(yr, 10, 1) & " do you want to continue? ", "Update Herd files with these weights?"}, Messages)
        Dim main = MyProject.Forms.Mainpage
        LoadCow("DAISY")
        ' DAISY's calf shows weight 500, gain 2.12 and 205-day weight 510, the figures worked out
        ' in the next test.
        Assert.Equal({"500", "2.12", "510"}, {main.cfweinwttxbx.Text, main.cfavdgtxbx.Text, main.cf200dywttxbx.Text})
    End Sub

    ''' <summary>
    ''' Born Mar 15, weighed Oct 1: 200 days; a blank size counts 75 lb at birth. Steer 12: (500 -
    ''' 75) / 200 = 2.125, kept as 2.12, 205-day 2.12 * 205 + 75 = 509.6, 510. Steer 14: (551 - 75)
    ''' / 200 = 2.38. Steers: 1051 / 2 = 525.5 shown 525, gain (2.12 + 2.38) / 2 = 2.25. Heifer 13:
    ''' (460 - 75) / 200 = 1.925, kept as 1.92.
    ''' </summary>
    <Fact>
    Public Sub Gains_and_averages_are_worked_out_from_birth_weight_and_days_on_cow()
        Dim w = OpenWithCalves()
        EnterWeights(w, "460", "500", "551")
        Dim calves = CType(Field(w, "Sortedcalf"), String(,))
        ' In Sortedcalf, row 1 is m12 and row 2 is m14; column 9 is daily gain, 10 the 205-day
        ' weight and 14 the days on the cow. For steer 14: 2.38 * 205 + 75 = 562.9, shown as 563.
        Assert.Equal({"2.12", "510", "200"}, {calves(1, 9), calves(1, 10), calves(1, 14)})
        Assert.Equal({"2.38", "563"}, {calves(2, 9), calves(2, 10)})
        Assert.Equal("2 Steers Avwt  525", w.Steerswt.Text)
        Assert.Equal("2 Steers AvDg 2.25", w.Stravdglbl.Text)
        Assert.Equal("1 Heifers Avwt  460", w.Heiferwtlbl.Text)
        Assert.Equal("1 Heifers AvDg  1.92", w.hfavdglbl.Text)
    End Sub

    ''' <summary>
    ''' Steer 14 weighed 101 lb at birth: (551 - 101) / 200 = 2.25, 205-day 2.25 * 205 + 101 =
    ''' 562.25, 562; the blank-size steer before it in the list must not lend its 75 lb.
    ''' </summary>
    <Fact>
    Public Sub A_typed_birth_weight_is_used_for_its_own_calf()
        Dim w = OpenWithCalves("101")
        EnterWeights(w, "460", "500", "551")
        Dim calves = CType(Field(w, "Sortedcalf"), String(,))
        Assert.Equal({"2.25", "562"}, {calves(2, 9), calves(2, 10)})
    End Sub

    <Fact>
    Public Sub A_weight_with_letters_is_refused()
        Dim w = OpenWithCalves()
        ' The letter o in "5o0" brings one message, and the selection stays on f13.
        EnterWeights(w, "5o0")
        Assert.Equal({"Numbers only"}, Messages)
        Assert.Equal("f13", CStr(w.Foundlist.Items(0)).Trim())
    End Sub

    <Fact>
    Public Sub Yearling_weights_are_entered_saved_and_their_file_deleted()
        Dim w = OpenWithCalves()
        EnterWeights(w, "460", "500", "551")
        Raise(w.SaveYearWeightsFileToolStripMenuItem1, "Click")

        Raise(w.LoadHerdCalvesToolStripMenuItem, "Click")
        w.Yrlfrmweanlist.SelectedIndex = 0
        w.DateTimePicker1.Checked = True
        w.DateTimePicker1.Value = New Date(yr + 1, 3, 15)
        ' Only two weights are given, f13 800 and m12 900; m14 gets none.
        EnterWeights(w, "800", "900")
        Raise(w.Recalbtn, "Click")
        Raise(w.SaveYearWeightsFileToolStripMenuItem1, "Click")
        Dim yrlg = Path.Combine(UserDir, "Herdbook", "Weights", "YRweights", "Yrlg" & yr & ".wk")
        Assert.True(File.Exists(yrlg))

        Raise(w.LoadYearingwtsToolStripMenuItem, "Click")
        ' The list shows the file name without .wk and with a leading space.
        Assert.Equal({" Yrlg" & yr}, w.Yrlgnfileslst.Items.Cast(Of String))
        w.Yrlgnfileslst.SelectedIndex = 0
        Assert.Equal("m12             900", CStr(w.Foundlist.Items(1)))
        ' The computed yearling gain and 365-day weight are read before sending, and the cow page
        ' must show the same values.
        Dim calves = CType(Field(w, "Sortedcalf"), String(,))
        Raise(w.SendWeightsToHerdToolStripMenuItem1, "Click")
        Dim main = MyProject.Forms.Mainpage
        LoadCow("DAISY")
        Assert.Equal({"900", calves(1, 15), calves(1, 16)}, {main.cfyrwttxbx.Text, main.cfyrdgntxbx.Text, main.cf365wttxbx.Text})

        Raise(w.DeleteYrlingwtFileToolStripMenuItem, "Click")
        ' Moving to -1 and back to 0 raises a fresh selection change, and that change is what
        ' deletes the chosen file.
        w.Yrlgnfileslst.SelectedIndex = -1
        w.Yrlgnfileslst.SelectedIndex = 0
        Assert.False(File.Exists(yrlg))
    End Sub

End Class
