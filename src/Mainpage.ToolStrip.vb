' When the pointer enters the tool strip, re-enables Cowpage and shows the verification notice
' once, using the verifymsg setting.
Partial Public Class Mainpage
    Inherits System.Windows.Forms.Form

    Private Sub ToolStrip_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStrip.MouseEnter
        If Cowpage.Enabled = False Then Cowpage.Enabled = True
        ' Only the exact string "True" shows the notice, and setting "Showen" first stops later
        ' entries from showing it again.
        If My.Settings.verifymsg = "True" Then
            My.Settings.verifymsg = "Showen"
            ' Saving keeps the notice from showing again after a restart.
            My.Settings.Save()
            MessageBox.Show("The Herd Books program has not been verified to run on this computer, it is best if you fill out the Customer form,e-mail the info, and have Sam verify the program- click Tools-See Herdbook Argreement to access form.", "Re-Verify")
        End If
    End Sub

End Class
