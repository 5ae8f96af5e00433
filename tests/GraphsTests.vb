Imports System.Drawing.Printing
Imports WindowsApplication1.My

Public Class GraphsTests
    Inherits HerdTest

    ''' <summary>
    ''' Herd one with cows Bess, Daisy, Molly, Rosie and Tess; bulls went in on June 1, so with
    ''' British gestation (281 days) the first calves are due March 9 of the next year.
    ''' </summary>
    Private Sub HerdWithCalves()
        MakeHerd()
        OpenMainpage()
        For Each cow In {"Bess", "Daisy", "Molly", "Rosie", "Tess"}
            AddCow(cow, "M" & cow, 2019)
        Next
        ' Bess, Daisy, Molly and Rosie calve in 2026 but only Bess and Daisy in 2025, and each
        ' year is measured against all five cows.
        AddCalf("Bess", "61", "Male", #3/10/2026#)
        AddCalf("Daisy", "62", "Female", #3/12/2026#)
        AddCalf("Molly", "63", "Bull", #3/30/2026#)
        AddCalf("Rosie", "64", "Female", #4/20/2026#)
        AddCalf("Bess", "51", "Female", #3/5/2025#)
        AddCalf("Daisy", "52", "Male", #3/25/2025#)
    End Sub

    Private Function OpenGraphs() As WindowsApplication1.Graphs
        Dim g = MyProject.Forms.Graphs
        g.Show()
        Application.DoEvents()
        Return g
    End Function

    <Fact>
    Public Sub Cows_calved_graphs_two_years_by_day_and_cycle()
        HerdWithCalves()
        Dim g = OpenGraphs()
        g.Year1txbx.Text = "2026"
        Raise(g.Graph1btn, "Click")
        g.year2txbx.Text = "2025"
        Raise(g.Graph2btn, "Click")

        ' Row 0 holds the first graph's year and row 1 the second's, each indexed by day from the
        ' due date.
        Dim perday = CType(Field(g, "calvesprdy"), Integer(,))
        ' 2026: days 1, 3, 21 and 42 from March 9; 2025: March 5 (before it, day 0) and day 16.
        Assert.Equal({1, 1, 1, 1}, {perday(0, 1), perday(0, 3), perday(0, 21), perday(0, 42)})
        Assert.Equal({1, 1}, {perday(1, 0), perday(1, 16)})
        ' Cycles are 21 days long (day \ 21). In 2026, days 1 and 3 fall in the first cycle, 2 of
        ' 5 cows = 40 %, while day 21 falls in the second and day 42 in the third, 20 % each. In
        ' 2025, days 0 and 16 both fall in the first cycle.
        Assert.Equal({"40 %", "20 %", "20 %", "0 %"}, {g.TextBox1.Text, g.TextBox2.Text, g.TextBox3.Text, g.TextBox4.Text})
        Assert.Equal({"40 %", "0 %"}, {g.TextBox7.Text, g.TextBox8.Text})
        Assert.NotNull(g.PictureBox1.Image)
        Assert.NotNull(g.PictureBox2.Image)
    End Sub

    <Fact>
    Public Sub A_year_with_no_calves_says_so_and_draws_nothing()
        MakeHerd()
        Dim g = OpenGraphs()
        g.Year1txbx.Text = "2019"
        Raise(g.Graph1btn, "Click")

        Assert.Contains("There are no calves born in 2019 in Herdbook's calf records", Messages)
        Assert.Null(g.PictureBox1.Image)
    End Sub

    <Fact>
    Public Sub By_pastures_counts_each_pastures_calves_by_cycle_and_sex()
        HerdWithCalves()
        ' The 2025 pasture file as SendtoPasture writes it: 22 bulls, then the herd's list (0) and
        ' the pastures (1 to 21), each ended by Chr(162); the cows by their stored (capital) names,
        ' Bess and Daisy in pasture 2, Molly and Rosie in pasture 3.
        Dim lists As New List(Of String)({"culled"})
        lists.AddRange(Enumerable.Repeat("none", 21))
        lists.AddRange({"0", "TESS", Chr(162), "1", Chr(162), "2", "BESS", "DAISY", Chr(162), "3", "MOLLY", "ROSIE"})
        For n = 4 To 21
            lists.AddRange({Chr(162), CStr(n)})
        Next
        Dim f = FreeFile()
        ' VB's Write stores each item as a quoted field, with the fields separated by commas.
        FileOpen(f, Path.Combine(UserDir, "Herdbook", "Pastures", "2025.hbp"), OpenMode.Output)
        For Each item In lists
            Write(f, item)
        Next
        FileClose(f)

        Dim g = OpenGraphs()
        Raise(g.ByPasturesToolStripMenuItem, "Click")
        ' Clicking the year box lists the pasture file years, and the first one is then picked.
        Raise(g.pstyeartxbx1, "MouseClick")
        g.Fileyrlstbx.SelectedIndex = 0
        Raise(g.pstgrphbtn1, "Click")

        ' Indexed by pasture (2 at 0, 3 at 1), by sex (bull 0, heifer 1) and by cycle. The cycles
        ' match the 2026 births, so the 2025 pasture year counts the calves born the following
        ' spring.
        Dim counts = CType(Field(g, "addd"), Integer(,,))
        ' Pasture 2: a bull and a heifer in the first cycle; pasture 3: a bull in the second, a
        ' heifer in the third.
        Assert.Equal({1, 1, 1, 1}, {counts(0, 0, 0), counts(0, 1, 0), counts(1, 0, 1), counts(1, 1, 2)})
        Assert.Equal(4, counts.Cast(Of Integer).Sum())
        ' The totals line up with pastures 2, 3 and 4: two head each in the first two and none in
        ' the third.
        Assert.Equal({2, 2, 0}, CType(Field(g, "psttotal"), Integer()).Take(3))
        Assert.NotNull(g.pasturepict1.Image)
    End Sub

    <Fact>
    Public Sub A_year_typed_for_the_second_pasture_graph_on_the_31st_moves_the_date_to_June_30()
        MakeHerd()
        Dim g = OpenGraphs()
        g.DateTimePicker4.Value = #7/31/2024#
        g.pstyeartxb2.Text = "2025"
        Assert.Equal(#6/30/2025#, g.DateTimePicker4.Value)
    End Sub

    <Fact>
    Public Sub A_pasture_cycle_of_80_head_draws_its_bar_to_the_top()
        MakeHerd()
        Dim g = OpenGraphs()
        g.pstyeartxbx1.Text = "2025"
        ' Field hands back the form's own array, so writing 80 into its first cell changes the
        ' data that picture3draw draws from.
        CType(Field(g, "addd"), Integer(,,))(0, 0, 0) = 80
        CallPrivate(g, "picture3draw")
        Assert.DoesNotContain(Messages, Function(m) m.StartsWith("Sorry"))
        Assert.NotNull(g.pasturepict1.Image)
    End Sub

    <Fact>
    Public Sub Herds_graphs_the_chosen_herds_calves()
        MakeHerd()
        Inputs.Enqueue("Two")
        MakeHerd()
        Dim main = OpenMainpage()
        AddCow("Bess", "MBess", 2019)
        AddCalf("Bess", "61", "Male", #3/10/2026#)
        ' Herd index 1 is Two, so Nell and Tilly go into it while Bess stays in the first herd.
        main.Herdslst.SelectedIndex = 1
        AddCow("Nell", "MNell", 2019)
        AddCow("Tilly", "MTilly", 2020)
        AddCalf("Nell", "71", "Female", #4/1/2026#)

        Dim g = OpenGraphs()
        Assert.True(g.HerdsToolStripMenuItem.Visible)
        Raise(g.HerdsToolStripMenuItem, "Click")
        g.herdslst.SelectedIndex = 1
        g.Year1txbx.Text = "2026"
        ' Nell's April 1 calf is day 23 from March 9, which is the second cycle, and 1 of the
        ' herd's 2 cows gives 50 % in TextBox2; Bess's calf in the other herd is not counted.
        Raise(g.Graph1btn, "Click")

        Dim perday = CType(Field(g, "calvesprdy"), Integer(,))
        Assert.Equal("Two", g.herdlbl.Text)
        Assert.Equal(1, perday(0, 23))
        Assert.Equal(1, CType(perday, IEnumerable).Cast(Of Integer).Sum())
        Assert.Equal("50 %", g.TextBox2.Text)
    End Sub

    <Fact>
    Public Sub Print_preview_prints_the_graph_with_its_cycle_percents()
        MakeHerd()
        OpenMainpage()
        AddCow("Bess", "MBess", 2019)
        AddCalf("Bess", "61", "Male", #3/10/2026#)
        Dim g = OpenGraphs()
        g.Year1txbx.Text = "2026"
        Raise(g.Graph1btn, "Click")
        Dim pages = 0
        ' The handler counts PrintPage calls, so one rendered page shows as 1.
        AddHandler g.PrintDocument1.PrintPage, Sub(s, e) pages += 1
        OnDialog = Sub(d)
                       CType(d, PrintPreviewDialog).PrintPreviewControl.Refresh()
                       d.Close()
                   End Sub
        Raise(g.PrintPreveiwToolStripMenuItem, "Click")

        Assert.Equal(1, pages)
        ' One calf of one cow on day 1 gives 100 % in the first of six cycles and 0 % in the rest.
        Assert.Equal("Calves born 2026, percent of the herd by cycle:  100 %  0 %  0 %  0 %  0 %  0 %", Field(g, "temp"))
    End Sub

End Class
