Imports WindowsApplication1.My

Public Class WeightsTests
    Inherits HerdTest

    Private ReadOnly yr As Integer = Date.Today.Year
    Private herd As String

    ' TEMPORARY until Mainpage's record routines land: writes cow names and one calf each.
    Private Sub WriteCalf(ByVal cow As Integer, ByVal name As String, ByVal tag As String, ByVal sex As String, ByVal size As String)
        Using f As New FileStream(Path.Combine(herd, "HerdFiles", "HBcowdir.kd"), FileMode.Open)
            f.Position = cow * 64 : f.Write(Text.Encoding.ASCII.GetBytes(name.PadRight(16)), 0, 16)
        End Using
        Using f As New FileStream(Path.Combine(herd, "HerdFiles", "HBcalffile.kd"), FileMode.Open)
            For Each p In {New With {.at = 0, .s = CStr(yr).PadRight(4)}, New With {.at = 4, .s = tag.PadRight(15)}, New With {.at = 19, .s = sex.PadRight(8)}, New With {.at = 27, .s = "Mar 15".PadRight(12)}, New With {.at = 79, .s = size.PadRight(7)}}
                f.Position = cow * 7140 + p.at : f.Write(Text.Encoding.ASCII.GetBytes(p.s), 0, p.s.Length)
            Next
        End Using
    End Sub

    ''' <summary>Three calves of this year born Mar 15: steer 12 (Med), heifer 13 (Small), steer 14 (Large).</summary>
    Private Function OpenWithCalves() As WindowsApplication1.Weights
        herd = MakeHerd()
        WriteCalf(0, "DAISY", "12", "Male", "Med")
        WriteCalf(1, "ROSE", "13", "Female", "Small")
        WriteCalf(2, "MAY", "14", "Male", "Large")
        Dim w = MyProject.Forms.Weights
        w.Show()
        Application.DoEvents()
        Raise(w.LoadCalvesToolStripMenuItem, "Click")
        w.DateTimePicker1.Checked = True
        w.DateTimePicker1.Value = New Date(yr, 10, 1)
        Messages.Clear()
        Return w
    End Function

    ''' <summary>Enters the weights in list order: f13, m12, m14.</summary>
    Private Sub EnterWeights(ByVal w As WindowsApplication1.Weights, ByVal ParamArray weights As String())
        w.Foundlist.SelectedIndex = 0
        For Each wt In weights
            w.wghtentrybox.Text = wt
            Raise(w.Addweightbtn, "Click")
        Next
    End Sub

    Private Function CalfField(ByVal cow As Integer, ByVal at As Integer, ByVal width As Integer) As String
        Dim b = File.ReadAllBytes(Path.Combine(herd, "HerdFiles", "HBcalffile.kd"))
        Return Text.Encoding.ASCII.GetString(b, cow * 7140 + at, width).Trim()
    End Function

    <Fact>
    Public Sub Weights_are_saved_reopened_and_sent_to_the_herd()
        Dim w = OpenWithCalves()
        Assert.Equal({"f13", "m12", "m14"}, w.Foundlist.Items.Cast(Of String).Select(Function(s) s.Trim()))
        EnterWeights(w, "460", "500", "551")
        Raise(w.Recalbtn, "Click")
        Raise(w.SaveYearWeightsFileToolStripMenuItem1, "Click")
        Assert.True(File.Exists(Path.Combine(herd, "Weights", yr & "weights.wk")))

        w.Foundlist.Items.Clear()
        Raise(w.GetYearWeightsFileToolStripMenuItem, "Click")
        w.fileyearslst.SelectedIndex = 0
        Assert.Equal("m12             500", CStr(w.Foundlist.Items(1)))
        Assert.Equal("2 Steers Avwt  525", w.Steerswt.Text)

        Raise(w.SendWeightsToHerdToolStripMenuItem1, "Click")
        Assert.Equal("Weights updated in all files", w.Nofilelbl.Text)
        Assert.Equal({"500", "510", "2.12"}, {CalfField(0, 300, 5), CalfField(0, 305, 5), CalfField(0, 310, 4)})
        Assert.Equal("460", CalfField(1, 300, 5))
        Assert.Equal("Update Herd files with these weights?", Messages.Last())
        Assert.Equal(2, Messages.Count)
    End Sub

    ''' <summary>
    ''' Born Mar 15, weighed Oct 1: 200 days. Steer 12: (500 - 75) / 200 = 2.125, kept as 2.12,
    ''' 205-day 2.12 * 205 + 75 = 509.6, 510. Steer 14: (551 - 95) / 200 = 2.28. Steers: 1051 / 2 =
    ''' 525.5 shown 525, gain (2.12 + 2.28) / 2 = 2.2. Heifer 13: (460 - 60) / 200 = 2.
    ''' </summary>
    <Fact>
    Public Sub Gains_and_averages_are_worked_out_from_birth_weight_and_days_on_cow()
        Dim w = OpenWithCalves()
        EnterWeights(w, "460", "500", "551")
        Dim calves = CType(Field(w, "Sortedcalf"), String(,))
        Assert.Equal({"2.12", "510", "200"}, {calves(1, 9), calves(1, 10), calves(1, 14)})
        Assert.Equal({"2.28", "562"}, {calves(2, 9), calves(2, 10)})
        Assert.Equal("2 Steers Avwt  525", w.Steerswt.Text)
        Assert.Equal("2 Steers AvDg 2.2", w.Stravdglbl.Text)
        Assert.Equal("1 Heifers Avwt  460", w.Heiferwtlbl.Text)
        Assert.Equal("1 Heifers AvDg  2", w.hfavdglbl.Text)
    End Sub

    <Fact>
    Public Sub A_weight_with_letters_is_refused()
        Dim w = OpenWithCalves()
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
        EnterWeights(w, "800", "900")
        Raise(w.SaveYearWeightsFileToolStripMenuItem1, "Click")
        Dim yrlg = Path.Combine(herd, "Weights", "YRweights", "Yrlg" & yr & ".wk")
        Assert.True(File.Exists(yrlg))

        Raise(w.LoadYearingwtsToolStripMenuItem, "Click")
        Assert.Equal({" Yrlg" & yr}, w.Yrlgnfileslst.Items.Cast(Of String))
        w.Yrlgnfileslst.SelectedIndex = 0
        Assert.Equal("m12             900", CStr(w.Foundlist.Items(1)))

        Raise(w.DeleteYrlingwtFileToolStripMenuItem, "Click")
        w.Yrlgnfileslst.SelectedIndex = -1
        w.Yrlgnfileslst.SelectedIndex = 0
        Assert.False(File.Exists(yrlg))
    End Sub

End Class
