Imports WindowsApplication1.My

Public Class MoveInTests
    Inherits HerdTest

    ''' <summary>
    ''' A herd with cow DAISY and a calf (its save keeps the herd's tag numbers, which Move IN
    ''' reads); Move IN opened from the main page; two animals typed in: farm tag, RFID# and sex.
    ''' </summary>
    Private Function TypeTwoIn() As WindowsApplication1.MoveIn
        MakeHerd()
        Dim main = OpenMainpage()
        AddCow("DAISY", "D1", 2019)
        ' The calf is born on 15 March of the current year, so its date falls in this year
        ' whenever the test runs.
        AddCalf("DAISY", "12", "Female", New Date(Date.Today.Year, 3, 15))
        Raise(main.MoveINToolStripMenuItem, "Click")
        Dim m = MyProject.Forms.MoveIn
        m.NumIntxbx.Text = "2"
        Raise(m.numinbtn, "Click")
        ' Clicking Label2, Label3 or Label4 picks which column applyitembtn fills from Inputbx.
        Raise(m.Label2, "Click")
        For Each tag In {"DAISY", "B34"}
            m.Inputbx.Text = tag
            Raise(m.applyitembtn, "Click")
        Next
        Raise(m.Label3, "Click")
        m.Inlst.SelectedIndex = 0
        For Each rfid In {"123456781", "123456782"}
            m.Inputbx.Text = rfid
            Raise(m.applyitembtn, "Click")
        Next
        Raise(m.Label4, "Click")
        m.Inputbx.Text = "F"
        Raise(m.applyitembtn, "Click")
        ' The sex F is entered once, then Toallblt is clicked.
        Raise(m.Toallblt, "Click")
        Return m
    End Function

    <Fact>
    Public Sub Typed_animals_are_matched_made_herd_cows_and_printed()
        Dim m = TypeTwoIn()
        ' Each line pads its fields with underscores to fixed widths, separated by commas. The tag
        ' takes 7 characters ("DAISY__"), the RFID 16 ("123456781" plus seven underscores) and the
        ' sex 2 ("F_").
        Assert.StartsWith("DAISY__,123456781_______,F_,", CStr(m.Inlst.Items(0)))

        Raise(m.MatchToHerdToolStripMenuItem, "Click")
        Raise(m.CowsToolStripMenuItem, "Click")
        ' CowsToolStripMenuItem is clicked twice. The select list then holds a single entry, the
        ' herd's one cow.
        Raise(m.CowsToolStripMenuItem, "Click")
        Assert.Single(m.selectfromlst.Items)
        Raise(m.AutoMatchbtn, "Click")
        Assert.Equal({True, False}, {m.Inlst.GetItemChecked(0), m.Inlst.GetItemChecked(1)})
        Raise(m.matchdonebtn, "Click")

        Messages.Clear()
        Raise(m.MakeHerdCowsToolStripMenuItem, "Click")
        m.Inlst.SelectedIndex = 1
        m.NCcownametxbx.Text = "Bess"
        m.Ncyrbrntxbx.Text = "2020"
        Raise(m.NCaddbtn, "Click")
        Assert.Equal("BESS has been added to your herd", m.NCselectedlbl.Text)
        Assert.Empty(Messages)

        Dim main = MyProject.Forms.Mainpage
        LoadCow("DAISY")
        Assert.Equal("123456781", main.Ccliatxbx.Text)
        Raise(main.ActiveCowListToolStripMenuItem, "Click")
        Assert.Contains("BESS", main.AcCowList.Items.Cast(Of String)())

        Dim shown As Form = Nothing
        ' The preview control is refreshed before Cancel is set, so the pages are drawn while the
        ' dialog is up.
        OnDialog = Sub(f)
                       shown = f
                       Descendants(f).OfType(Of PrintPreviewControl)().First().Refresh()
                       f.DialogResult = DialogResult.Cancel
                   End Sub
        Raise(m.preveiwbtn, "Click")
        Assert.IsType(Of PrintPreviewDialog)(shown)
        Assert.Equal(3, CInt(Field(m, "x"))) ' both lines printed, then the empty one after them passed
    End Sub

End Class
