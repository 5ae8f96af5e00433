Imports WindowsApplication1.My

Public Class StartTests
    Inherits HerdTest

    <Fact>
    Public Sub Mainpage_with_no_herd_files_shows_its_no_herd_state()
        ' With no herd made, showing the page and letting it handle events is enough to show the
        ' no-herd label and help text and hide the directory warning.
        Dim main = MyProject.Forms.Mainpage
        main.Show()
        Application.DoEvents()

        Assert.True(main.Testherdblb.Visible)
        Assert.True(main.mainhelptxt.Visible)
        Assert.False(main.dirwarnlbl.Visible)
    End Sub

End Class
