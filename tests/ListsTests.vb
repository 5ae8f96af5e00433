Imports WindowsApplication1.My

Public Class ListsTests
    Inherits HerdTest

    ''' <summary>
    ''' Turns the list box items into strings so they can be compared with List(Of String) values
    ''' and copied for the expected list.
    ''' </summary>
    Private Shared Function Items(ByVal l As ListBox) As List(Of String)
        Return l.Items.Cast(Of Object)().Select(Function(i) i.ToString()).ToList()
    End Function

    <Fact>
    Public Sub Adds_changes_and_deletes_entries_and_the_cow_page_lists_them()
        MakeHerd()
        Dim main = OpenMainpage()
        Raise(main.ToolStripEditlistsbtn, "Click")
        Dim l = MyProject.Forms.Lists
        ' Index 15 is expected to be the bulls list, since the saved Bulls.kd file is what gets
        ' checked at the end.
        l.Listoflistlst.SelectedIndex = 15
        l.entrytxbx.Text = "THUNDERBOLT"
        ' THUNDERBOLT has 11 letters. Setting it clears the box and shows the 10-letter limit, so
        ' nothing too long reaches Add.
        Assert.Equal("", l.entrytxbx.Text)
        Assert.Equal("Max length is 10", Messages.Last())
        l.entrytxbx.Text = "ZEUS"
        Raise(l.Addbtn, "Click")
        Raise(l.Setlistbtn, "Click")

        l.Listoflistlst.SelectedIndex = 0
        ' Takes a copy of the page's colour list before any edit, so the expected list can be
        ' built from it step by step.
        Dim colors = Items(main.Cbodycolist)
        l.entrytxbx.Text = "Roan"
        Raise(l.Addbtn, "Click")
        l.Listlst.SelectedIndex = 2
        l.entrytxbx.Text = "Dun"
        Raise(l.Replacebtn, "Click")
        l.Listlst.SelectedIndex = 3
        Raise(l.Deletebtn, "Click")
        Raise(l.Setlistbtn, "Click")
        Raise(l.Savebtn, "Click")
        ' A second add after a save must still fit in the list. The check for the "List is full"
        ' message proves it did.
        l.entrytxbx.Text = "Brindle"
        Raise(l.Addbtn, "Click")
        Raise(l.Setlistbtn, "Click")
        Raise(l.Savebtn, "Click")
        Assert.DoesNotContain("List is full- Use Replace", Messages)
        Raise(l.exitbtn, "Click")

        Dim bulls = File.ReadAllText(Path.Combine(UserDir, "Herdbook", "Lists", "Bulls.kd"))
        ' Entries are stored padded to 10 characters, so ZEUS is followed by six spaces at the
        ' start of the file.
        Assert.StartsWith("ZEUS      ", bulls)
        Assert.Equal("ZEUS", main.Sirelst.Items(0))
        ' Replays the edits on the page's list. For colours A,B,C the steps give Roan,A,B,C, then
        ' Roan,Dun,B,C, then Roan,Dun,C, and finally Brindle,Roan,Dun,C.
        Dim expected = colors.ToList()
        expected.Insert(0, "Roan")
        expected(1) = "Dun"
        expected.RemoveAt(2)
        expected.Insert(0, "Brindle")
        Assert.Equal(expected, Items(main.Cbodycolist))
    End Sub

End Class
