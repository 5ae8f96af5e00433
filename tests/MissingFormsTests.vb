Imports WindowsApplication1.My

''' <summary>The forms Mainpage opens that the first commit lacked: About, Bulls, Calving Book, Transfer, old-format notice.</summary>
Public Class MissingFormsTests
    Inherits HerdTest

    ''' <summary>A herd whose Lists\Bulls.kd holds 50 blank entries of 10 characters, as the list files are formed.</summary>
    Private Function HerdWithBullsFile() As String
        Dim herd = MakeHerd()
        File.WriteAllText(Path.Combine(herd, "Lists", "Bulls.kd"), New String(" "c, 500))
        MyProject.Forms.Mainpage.Custdir = herd
        Return herd
    End Function

    <Fact>
    Public Sub About_shows_the_programs_title_version_and_copyright()
        Raise(MyProject.Forms.Mainpage.AboutHerdBooksToolStripMenuItem, "Click")
        Dim about = MyProject.Forms.AboutHerdBooks
        Assert.True(about.Visible)
        Assert.Equal("Herd Books", about.Titlelbl.Text)
        Assert.Equal("Version 1.0.0.0", about.Versionlbl.Text)
        Assert.Contains("Herd Books", about.Copyrightlbl.Text)
    End Sub

    <Fact>
    Public Sub Bulls_are_added_changed_and_saved_in_Bulls_kd()
        Dim herd = HerdWithBullsFile()
        Raise(MyProject.Forms.Mainpage.ToolStripBulls, "Click")
        Dim bulls = MyProject.Forms.Bulls
        bulls.entrytxbx.Text = "Angus1"
        Raise(bulls.Addbtn, "Click")
        bulls.entrytxbx.Text = "Hereford2"
        Raise(bulls.Addbtn, "Click")
        bulls.Bullslst.SelectedIndex = 1
        bulls.entrytxbx.Text = "Simm3"
        Raise(bulls.Changebtn, "Click")
        Raise(bulls.Savebtn, "Click")
        bulls.Close()

        Dim saved = File.ReadAllText(Path.Combine(herd, "Lists", "Bulls.kd"))
        Assert.Equal(500, saved.Length)
        Assert.Equal("Hereford2 Simm3     ", saved.Substring(0, 20))
        MyProject.Forms.Bulls.Show()
        Assert.Equal({"Hereford2", "Simm3"}, MyProject.Forms.Bulls.Bullslst.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub A_bull_name_longer_than_10_characters_is_refused()
        HerdWithBullsFile()
        Dim bulls = MyProject.Forms.Bulls
        bulls.Show()
        bulls.entrytxbx.Text = "Charolais12"
        Assert.Equal("", bulls.entrytxbx.Text)
        Raise(bulls.Addbtn, "Click")
        Assert.Equal(0, bulls.Bullslst.Items.Count)
        Assert.Contains("Max length is 10", Messages)
    End Sub

    <Fact>
    Public Sub Old_format_herd_files_stop_the_load_and_say_what_to_do()
        Dim herd = MakeHerd()
        File.WriteAllText(Path.Combine(herd, "HerdFiles", "Cows.kd"), "old")
        Dim main = MyProject.Forms.Mainpage
        main.Show()
        Application.DoEvents()

        Dim notice = MyProject.Forms.New_file_formate
        Assert.True(notice.Visible)
        Assert.True(notice.Enabled)
        Assert.Contains("Cows.kd", notice.Infolbl.Text)
        Assert.Contains("Create or Find your Herd", notice.Infolbl.Text)
    End Sub

End Class
