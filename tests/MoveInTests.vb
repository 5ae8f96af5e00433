Imports WindowsApplication1.My

Public Class MoveInTests
    Inherits HerdTest

    ''' <summary>Opens Move IN on a new herd and types two animals in: farm tag and RFID#.</summary>
    Private Function TypeTwoIn() As WindowsApplication1.MoveIn
        Dim herd = MakeHerd()
        File.WriteAllText(Path.Combine(herd, "HerdFiles", "Tagnumbers.kd"), New String(" "c, 112))
        Dim m = MyProject.Forms.MoveIn
        m.Show()
        Application.DoEvents()
        m.NumIntxbx.Text = "2"
        Raise(m.numinbtn, "Click")
        Raise(m.Label2, "Click")
        For Each tag In {"A12", "B34"}
            m.Inputbx.Text = tag
            Raise(m.applyitembtn, "Click")
        Next
        Raise(m.Label3, "Click")
        m.Inlst.SelectedIndex = 0
        For Each rfid In {"123456781", "123456782"}
            m.Inputbx.Text = rfid
            Raise(m.applyitembtn, "Click")
        Next
        Return m
    End Function

    <Fact>
    Public Sub Typed_animals_become_herd_cows_and_print()
        Dim m = TypeTwoIn()
        Assert.StartsWith("A12____,123456781_______", CStr(m.Inlst.Items(0)))

        Raise(m.MakeHerdCowsToolStripMenuItem, "Click")
        m.Inlst.SelectedIndex = 1
        m.NCcownametxbx.Text = "Bess"
        m.Ncyrbrntxbx.Text = "2020"
        Raise(m.NCaddbtn, "Click")
        Assert.Equal("BESS has been added to your herd", m.NCselectedlbl.Text)
        Assert.True(m.Inlst.GetItemChecked(1))

        Dim shown As Form = Nothing
        OnDialog = Sub(f)
                       shown = f
                       f.DialogResult = DialogResult.Cancel
                   End Sub
        Raise(m.preveiwbtn, "Click")
        Assert.IsType(Of PrintPreviewDialog)(shown)
        Assert.True(CInt(Field(m, "x")) >= 2)
    End Sub

End Class
