''' <summary>
''' Shown by the main page when the herd folder holds HerdFiles\Cows.kd, a herd file of an older
''' layout. No code of this version reads that layout, so it is not converted: the form says what
''' was found and what to do. Mainpage reads its Enabled flag (set before it is shown) to stop
''' loading the herd.
''' </summary>
Public Class New_file_formate

    Private Sub New_file_formate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Custdir As String
        Try
            Custdir = Mainpage.Custdir
        Catch ex As Exception
            Custdir = My.Settings.UserDir & "\" & My.Settings.Herdone
        End Try
        Infolbl.Text = "Herd files of an older format were found: " & Custdir & "\HerdFiles\Cows.kd" & vbCrLf & vbCrLf &
            "This version of Herd Books keeps its records in HBcowdir.kd, HBCows.kd, HBcalffile.kd and Tree.kd " &
            "and cannot read or convert the older files, so this herd is not loaded. The old files are left as they are." & vbCrLf & vbCrLf &
            "What to do: move the old files (Cows.kd and the files beside it) out of the HerdFiles folder to keep them, " &
            "then use Tools > Create or Find your Herd to form new herd files, or to pick a folder holding files of this version " &
            "(Tools > Restore Files From Backup brings back a backup made by this version)."
    End Sub

    Private Sub OKbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKbtn.Click
        Close()
    End Sub

End Class
