' Shows any unhandled exception to the user, appends it to a log, then closes the application.
Namespace My

    Partial Friend Class MyApplication

        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            MessageBox.Show("Sorry, an error has occured---Herd Books will have to shut down," + e.Exception.ToString())
            Dim logBase As String = My.Settings.UserDir + "\Herdbook"
            ' Appends rather than overwrites: with UserDir "C:\Data" it writes to
            ' "C:\Data\HerdbookExeptionslog", with a comma after each entry.
            My.Computer.FileSystem.WriteAllText(logBase + "Exeptionslog", e.Exception.ToString() + ",", True)
            ' Ends the program after this handler returns.
            e.ExitApplication = True
        End Sub

    End Class

End Namespace
