Partial Class Mainpage
    Inherits System.Windows.Forms.Form

    Friend WithEvents TreeBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TreeBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TreeBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TreeBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TreeBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TreeBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TreeBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TreeBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TreeBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TreeBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TreeBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TreeBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TreeEditbtn As System.Windows.Forms.Button
    Friend WithEvents Treeexitbtn As System.Windows.Forms.Button
    Friend WithEvents ShowTreebtn As System.Windows.Forms.Button
    Friend WithEvents CowSavebtn As System.Windows.Forms.Button
    Friend WithEvents Addherdbtn As System.Windows.Forms.Button
    Friend WithEvents treelbl3 As System.Windows.Forms.Label
    Friend WithEvents treelbl2 As System.Windows.Forms.Label
    Friend WithEvents treelbl1 As System.Windows.Forms.Label
    Friend WithEvents cfyrlble As System.Windows.Forms.Label
    Friend WithEvents cfyrtxbx As System.Windows.Forms.TextBox
    Friend WithEvents cfsextxbx As System.Windows.Forms.TextBox
    Friend WithEvents cftagtxbx As System.Windows.Forms.TextBox
    Friend WithEvents cfdatelbl As System.Windows.Forms.Label
    Friend WithEvents cfsexlbl As System.Windows.Forms.Label
    Friend WithEvents cftaglbl As System.Windows.Forms.Label
    Friend WithEvents cfsizetxbx As System.Windows.Forms.TextBox
    Friend WithEvents cfezetxbx As System.Windows.Forms.TextBox
    Friend WithEvents cfezelbl As System.Windows.Forms.Label
    Friend WithEvents cfsizelbl As System.Windows.Forms.Label
End Class
