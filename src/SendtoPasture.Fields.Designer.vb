Partial Class SendtoPasture
    Inherits System.Windows.Forms.Form

    Friend WithEvents Deletefilebtn As System.Windows.Forms.Button
    Friend WithEvents Pasture12 As System.Windows.Forms.ListBox
    Friend WithEvents Pasture15 As System.Windows.Forms.ListBox
    Friend WithEvents Pasture14 As System.Windows.Forms.ListBox
    Friend WithEvents Pasture13 As System.Windows.Forms.ListBox
    Friend WithEvents Pasture21 As System.Windows.Forms.ListBox
    Friend WithEvents Pasture20 As System.Windows.Forms.ListBox
    Friend WithEvents Pasture19 As System.Windows.Forms.ListBox
    Friend WithEvents Pasture18 As System.Windows.Forms.ListBox
    Friend WithEvents Pasture17 As System.Windows.Forms.ListBox
    Friend WithEvents Pasture16 As System.Windows.Forms.ListBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Bullsintxbx As System.Windows.Forms.TextBox
    Friend WithEvents DatePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents Bullsouttxbx As System.Windows.Forms.TextBox
    Friend WithEvents ExCullbtn As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Exculltxbx2 As System.Windows.Forms.TextBox
    Friend WithEvents Exculllbl2 As System.Windows.Forms.Label
    Friend WithEvents Exculllbl1 As System.Windows.Forms.Label
    Friend WithEvents Exculltxbx1 As System.Windows.Forms.TextBox
    Friend WithEvents Exrecordbtn As System.Windows.Forms.Button
    Friend WithEvents ExcullLtBx As System.Windows.Forms.ListBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Exculllbl3 As System.Windows.Forms.Label
    Friend WithEvents Exculltxbx3 As System.Windows.Forms.TextBox
    Friend WithEvents Excwclosebtn As System.Windows.Forms.Label
    Friend WithEvents ExcullDatePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents Bullslstbx As System.Windows.Forms.ListBox
    Friend WithEvents bullinpastlstbx As System.Windows.Forms.ListBox
    Friend WithEvents PBlbl As System.Windows.Forms.Label
    Friend WithEvents BTlble As System.Windows.Forms.Label
    Friend WithEvents relodbllsbtn As System.Windows.Forms.Button
    Friend WithEvents Totactcountlbl As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Excullrecdtxbx As System.Windows.Forms.TextBox
End Class
