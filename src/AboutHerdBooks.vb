''' <summary>
''' Tools > About Herd Books: the program's title, version and copyright from the assembly
''' information.
''' </summary>
Public Class AboutHerdBooks

    Private Sub AboutHerdBooks_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "About " & My.Application.Info.Title
        Titlelbl.Text = My.Application.Info.Title
        Versionlbl.Text = "Version " & My.Application.Info.Version.ToString
        Copyrightlbl.Text = My.Application.Info.Copyright
    End Sub

    Private Sub OKbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKbtn.Click
        Close()
    End Sub

End Class
