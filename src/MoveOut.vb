''' <summary>
''' Move Out, built on Retire Tags (RemoveCCIA, a sibling of CCIACows): after a sale the user picks
''' the animals of the herd, the date and the destination premises, and the form writes the CLIA
''' upload file that moves them out, with the producer account and premises.
''' </summary>
Public Class MoveOut
    Private Sub MoveOut_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        [event] = "MOVEOUT"
        Filetag = "OUT_"
        Filekind = "_ MoveOut"
    End Sub
    Protected Overrides Sub checkdata()
        temp = ""
        If Desttxbx.Text.Trim = "" Then
            MessageBox.Show("Please enter the destination Premises#")
            temp = "notdone"
            Exit Sub
        End If
        MyBase.checkdata()
    End Sub
    Protected Overrides Sub Documentheader()
        header = ""
        'Header line 
        header &= """EVENT_TYPE"","
        header &= """EVENT_DATE"","
        header &= """SOURCE_ACCOUNT"","
        header &= """SOURCE_PREMISES"","
        header &= """DEST_PREMISES"","
        header &= """TAG_START"","
        header &= """TAG_END"","
        header &= """TAG_TYPE"","
        header &= """SEX"","
        header &= """SPECIES"","
        header &= """BREED"","
        header &= """COLOUR"","
        header &= """COMMENT"""
    End Sub
    Protected Overrides Function csvline(ByVal eventdate As String) As String
        Dim Dnum As Int64 = Convert.ToInt64(cwsplit(3))
        Return """" & [event] & """," & eventdate & ",""" & account & """,""" & SPrem & """,""" & Desttxbx.Text.Trim.ToUpper & """," & Dnum & ",,,""" & cwsplit(4) & """,""C"",,,"
    End Function
End Class
