Imports WindowsApplication1.My

Public Class DirTests
    Inherits HerdTest

    ''' <summary>Opens Dir as Tools > Create or Find your Herd does, after the start's registration form.</summary>
    Private Function OpenDir() As Dir
        ' The registration form is shown and closed first, as at start-up, before Dir is opened.
        MyProject.Forms.customer.Show()
        MyProject.Forms.customer.Close()
        Dim d = MyProject.Forms.Dir
        d.Show()
        Application.DoEvents()
        Return d
    End Function

    Private Sub PickUserDir(ByVal d As Dir)
        ' The handler fills in the folder and answers OK, so searchbtn goes on as if the user had
        ' picked UserDir.
        OnDialog = Sub(f)
                       d.FolderBrowserDialog1.SelectedPath = UserDir
                       f.DialogResult = DialogResult.OK
                   End Sub
        Raise(d.searchbtn, "Click")
    End Sub

    Private Function CowSlots(ByVal herd As String) As Long
        ' Each cow record takes 522 bytes. The file holds one slot more than the record spaces:
        ' 100 spaces give 101 slots and 210 give 211.
        Return New FileInfo(Path.Combine(herd, "HerdFiles", "HBCows.kd")).Length \ 522
    End Function

    <Fact>
    Public Sub Forms_herd_files_for_the_herd_size_set_and_ignores_letters()
        Dim d = OpenDir()
        PickUserDir(d)
        Raise(d.herdfilesbtn, "Click")
        Assert.True(d.Herdsizepnl.Visible)
        Dim shown = d.Fileszlbl.Text
        d.Herdsztxbx.Text = "ten"
        Assert.Equal(shown, d.Fileszlbl.Text)
        d.Herdsztxbx.Text = "10"
        ' With a size of 10 and a first year five years back, the label shows 50, which then
        ' becomes the Herdsize setting and 51 slots.
        d.Oldyrstxbx.Text = CStr(Date.Today.Year - 5)
        Assert.Equal("50", d.Fileszlbl.Text)
        Raise(d.Hszaccptbtn, "Click")
        Raise(d.herdfilesbtn, "Click")

        Assert.Equal(51, CowSlots(Path.Combine(UserDir, "Herdbook")))
        Assert.Equal(50, MySettings.Default.Herdsize)
    End Sub

    <Fact>
    Public Sub Enlarges_a_herd_made_before_and_keeps_its_records()
        Dim herd = MakeHerd()
        Dim cows = Path.Combine(herd, "HerdFiles", "HBCows.kd")
        Dim bytes = File.ReadAllBytes(cows)
        ' Marks the first byte of record 1 and of record 100, the last of the 101 slots a new herd
        ' has, to check that both survive the enlarging.
        bytes(522) = AscW("7"c)
        bytes(100 * 522) = AscW("8"c)
        File.WriteAllBytes(cows, bytes)
        Dim d = OpenDir()
        Assert.Contains("Herdfiles found", d.Userdirtxbx.Text)
        Raise(d.Herdsizebtn, "Click")
        ' The No queued here answers a question box shown during the steps below.
        Answers.Enqueue(DialogResult.No)
        Raise(d.resetHz, "Click")
        d.hrdslstbx.SelectedIndex = 0
        ' With a size of 40 and five years, the spaces grow from 100 to 210, giving 211 slots.
        d.Herdsztxbx.Text = "40"
        d.Oldyrstxbx.Text = CStr(Date.Today.Year - 5)
        Raise(d.Hszaccptbtn, "Click")
        Raise(d.resetHz, "Click")

        Assert.Equal(211, CowSlots(herd))
        Assert.Equal(AscW("7"c), File.ReadAllBytes(cows)(522))
        Assert.Equal(AscW("8"c), File.ReadAllBytes(cows)(100 * 522))
        Assert.Contains("Your number of record spaces has increased form 100 to 210", Messages)
    End Sub

    <Fact>
    Public Sub Adds_up_to_four_herds()
        Dim herd = MakeHerd()
        Dim d = OpenDir()
        For Each name In {"North", "South", "East"}
            ' Each pass answers No and gives the herd's name before herdfilesbtn is clicked; each
            ' new herd gets 101 slots.
            Answers.Enqueue(DialogResult.No)
            Inputs.Enqueue(name)
            Assert.True(d.herdfilesbtn.Enabled)
            Raise(d.herdfilesbtn, "Click")
            Assert.Equal(101, CowSlots(Path.Combine(herd, name)))
        Next
        Assert.False(d.herdfilesbtn.Enabled)
        ' Herds.kd holds each herd name padded to 15 characters, Herdbook first; with four herds
        ' the button turns off.
        Assert.Equal("Herdbook       North          South          East           ", File.ReadAllText(Path.Combine(herd, "Herds.kd")))
    End Sub

    <Fact>
    Public Sub Finds_a_herd_folder_made_before()
        MakeHerd()
        Dim d = MyProject.Forms.Dir
        d.Show()
        ' Three answers, OK, OK and Yes, are queued for the boxes met while searchbtn finds the
        ' folder.
        Answers.Enqueue(DialogResult.OK)
        Answers.Enqueue(DialogResult.OK)
        Answers.Enqueue(DialogResult.Yes)
        PickUserDir(d)

        Assert.Contains("Herdfiles found", d.Userdirtxbx.Text)
        Assert.Equal("Herdbook", d.hrdslstbx.Items(0))
    End Sub

End Class
