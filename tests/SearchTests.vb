Imports WindowsApplication1.My

Public Class SearchTests
    Inherits HerdTest

    ''' <summary>
    ''' A herd of five cows and two calves, added through the main page after Edit Lists made the
    ''' lists; then Search opens from the main page's tool strip.
    ''' </summary>
    Private Function SearchHerdOfFive() As Search
        MakeHerd()
        Dim main = OpenMainpage()
        Raise(main.ToolStripEditlistsbtn, "Click")
        MyProject.Forms.Lists.Close()
        AddCow("ANNA", "A1", 2021)
        AddCow("BESS", "A2", 2019)
        AddCow("CORA", "A3", 2020)
        AddCow("DOT", "A4", 2019)
        AddCow("EVE", "A5", 2022)
        AddCalf("BESS", "12", "Female", New Date(2024, 3, 5))
        AddCalf("CORA", "13", "Male", New Date(2024, 4, 7))
        Raise(main.ToolStripSearchbtn, "Click")
        ' DoEvents lets Search finish opening, and earlier messages are cleared so each test sees
        ' only its own.
        Application.DoEvents()
        Messages.Clear()
        Return MyProject.Forms.Search
    End Function

    Private Shared Function Found(ByVal s As Search) As List(Of String)
        ' Found-list items carry padding, so each is trimmed before it is compared.
        Return s.Foundlist.Items.Cast(Of Object)().Select(Function(i) i.ToString().Trim()).ToList()
    End Function

    <Fact>
    Public Sub Finds_cows_by_year_and_calves_by_sex_and_sorts_the_found_list()
        Dim s = SearchHerdOfFive()
        Raise(s.SerchCwbtn, "Click")
        ' Cow item 2 is matched against the year typed: 2019 finds BESS and DOT, the two cows born
        ' that year.
        s.Cwitemslst.SelectedIndex = 2
        s.Searchtxbx.Text = "2019"
        Raise(s.Entbtn, "Click")
        Raise(s.Findbtn, "Click")
        Assert.Equal({"BESS", "DOT"}, Found(s))

        Raise(s.SerchCwbtn, "Click")
        ' Clicking SerchCwbtn again and pressing Find with no criterion entered lists all five
        ' cows.
        Raise(s.Findbtn, "Click")
        Assert.Equal(5, Found(s).Count)
        Raise(s.resortbtn, "Click")
        s.CWresortlst.SelectedIndex = 1
        ' Resort choice 1 orders by birth year, oldest first: the two 2019 cows, then CORA 2020,
        ' ANNA 2021 and EVE 2022. Only the last three are checked.
        Assert.Equal({"CORA", "ANNA", "EVE"}, Found(s).Skip(2))

        Raise(s.SerchCfbtn, "Click")
        ' Calf item 2 is matched against the sex picked: Male finds CORA's calf, and the found
        ' line contains her name.
        s.Cfitemslst.SelectedIndex = 2
        s.Itemslst.SelectedItem = "Male"
        Raise(s.Findbtn, "Click")
        Assert.Single(Found(s))
        Assert.Contains("CORA", Found(s)(0))
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub An_empty_calf_search_finds_nothing_and_a_year_without_cows_says_so()
        Dim s = SearchHerdOfFive()
        Raise(s.SerchCfbtn, "Click")
        ' A calf search with no criterion finds nothing, unlike the cow search, which lists every
        ' cow.
        Raise(s.Findbtn, "Click")
        Assert.Empty(Found(s))
        ' The empty list still assembles, with no age to average.
        Raise(s.VeiwPrintbtn, "Click")
        Raise(s.Selectitemsbtn, "Click")
        s.cfprintlst.SelectedIndex = 0
        Raise(s.Assemblebtn, "Click")
        ' With no one found, the average age reads "0yrs", a line feed, then "0 days".
        Assert.Equal("0yrs " & vbLf & "0 days", s.prnlbl2.Text)
        Raise(s.SerchCwbtn, "Click")
        s.Cwitemslst.SelectedIndex = 2
        s.Searchtxbx.Text = "2015"
        Raise(s.Entbtn, "Click")
        Raise(s.Findbtn, "Click")
        Assert.Empty(Found(s))
        ' No cow was born in 2015, so the list stays empty and exactly one message is shown.
        Assert.Equal({"Sorry no matches found"}, Messages)
    End Sub

    <Fact>
    Public Sub Prints_the_found_list_through_the_preview_and_saves_it_as_csv()
        Dim s = SearchHerdOfFive()
        Raise(s.SerchCwbtn, "Click")
        Raise(s.Findbtn, "Click")
        Raise(s.VeiwPrintbtn, "Click")
        Raise(s.Selectitemsbtn, "Click")
        s.cwprintlst.SelectedItem = "Cowname"
        ' Both picks are kept, Cowname then Year, which is also the column order of the CSV header
        ' below.
        s.cwprintlst.SelectedItem = "Year"
        Raise(s.linespcbtn, "Click")
        Raise(s.Assemblebtn, "Click")
        Assert.Contains("BESS 2019", s.Veiwfoundtxbx.Text)

        ' Carriage returns are removed first, so only line feeds are counted when looking for a
        ' blank line.
        Assert.DoesNotContain(vbLf & vbLf, s.Veiwfoundtxbx.Text.Replace(vbCr, "").Trim())
        Raise(s.marginlbl, "Click")
        s.margncounter.Value = 40
        ' The margin counter's value goes straight into the private lfmargin field.
        Assert.Equal(40, Field(s, "lfmargin"))
        Dim pages = 0
        AddHandler s.PrintDocument1.PrintPage, Sub(o, e) pages += 1
        ' The handler waits up to 50 × 20 ms, about one second, for a page before closing. The
        ' preview gets Cancel and every other dialog OK; the font dialog is given 12 point, so the
        ' font button reads "Font Size 12".
        OnDialog = Sub(f)
                       s.FontDialog1.Font = New Font("Microsoft Sans Serif", 12)
                       For i = 1 To 50
                           If pages > 0 Then Exit For
                           Application.DoEvents()
                           Threading.Thread.Sleep(20)
                       Next
                       f.DialogResult = If(TypeOf f Is PrintPreviewDialog, DialogResult.Cancel, DialogResult.OK)
                   End Sub
        Raise(s.PrintPreveiwbtn, "Click")
        Assert.True(pages > 0)
        Raise(s.Pagesetupbtn, "Click")
        Raise(s.fontbtn, "Click")
        Assert.Equal("Font Size 12", s.fontbtn.Text)
        pages = 0
        Raise(s.Printbtn, "Click")
        ' Print sends exactly one page, now through the standard controller rather than a preview
        ' one.
        Assert.Equal(1, pages)
        Assert.IsType(Of Printing.StandardPrintController)(s.PrintDocument1.PrintController)
        ' Any message raised during printing must be the paper-length notice.
        Assert.All(Messages, Sub(m) Assert.StartsWith("Your printer has the paper length", m))

        Dim csv = Path.Combine(UserDir, "herd.csv")
        OnDialog = Sub(f)
                       ' The save dialog's name box, which holds "herd" from the queued prompt, is
                       ' replaced with a full path, and then Save is pressed.
                       Descendants(f).OfType(Of ComboBox)().First(Function(c) c.Text = "herd").Text = csv
                       Descendants(f).OfType(Of Button)().First(Function(b) b.Text = "Save").PerformClick()
                   End Sub
        Inputs.Enqueue("herd")
        Raise(s.Createcsvfilebtn, "Click")
        Dim text = File.ReadAllText(csv)
        Assert.StartsWith("Cowname,Year," & vbCrLf & "ANNA,2021,", text)
        Assert.Contains("BESS,2019,", text)
        Assert.Contains("Average age 5.8 years", text)
    End Sub

End Class
