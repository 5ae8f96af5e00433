Imports WindowsApplication1.My

Public Class GraphsTests
    Inherits HerdTest

    <Fact>
    Public Sub A_year_with_no_calves_says_so_and_draws_nothing()
        MakeHerd()
        Dim g = MyProject.Forms.Graphs
        g.Show()
        g.Year1txbx.Text = "2019"
        Raise(g.Graph1btn, "Click")

        Assert.Contains("There are no calves born in 2019 in Herdbook's calf records", Messages)
        Assert.Null(g.PictureBox1.Image)
    End Sub

End Class
