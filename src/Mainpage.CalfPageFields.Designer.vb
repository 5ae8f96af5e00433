Partial Class Mainpage
    Inherits System.Windows.Forms.Form

    Friend WithEvents cfcolorlbl As System.Windows.Forms.Label
    Friend WithEvents cfcolortxbx As System.Windows.Forms.TextBox
    Friend WithEvents cfcondtxbx As System.Windows.Forms.TextBox
    Friend WithEvents cfhorntxbx As System.Windows.Forms.TextBox
    Friend WithEvents cfnotetxbx As System.Windows.Forms.TextBox
    Friend WithEvents cfavdgtxbx As System.Windows.Forms.TextBox
    Friend WithEvents cf200dywttxbx As System.Windows.Forms.TextBox
    Friend WithEvents cfweinwttxbx As System.Windows.Forms.TextBox
    Friend WithEvents cfcycletxbx As System.Windows.Forms.TextBox
    Friend WithEvents cfnoteslbl As System.Windows.Forms.Label
    Friend WithEvents cfavgglbl As System.Windows.Forms.Label
    Friend WithEvents cf200dylbl As System.Windows.Forms.Label
    Friend WithEvents cfweinlbl As System.Windows.Forms.Label
    Friend WithEvents cfcyclelbl As System.Windows.Forms.Label
    Friend WithEvents cfsirelbl As System.Windows.Forms.Label
    Friend WithEvents cfpastlbl As System.Windows.Forms.Label
    Friend WithEvents cftreatlbl As System.Windows.Forms.Label
    Friend WithEvents cfhealthlbl As System.Windows.Forms.Label
    Friend WithEvents cfclialbl As System.Windows.Forms.Label
    Friend WithEvents cfcondlbl As System.Windows.Forms.Label
    Friend WithEvents cfhornlbl As System.Windows.Forms.Label
    Friend WithEvents cfsiretxbx As System.Windows.Forms.TextBox
    Friend WithEvents cfpasttxbx As System.Windows.Forms.TextBox
    Friend WithEvents cftreattxbx As System.Windows.Forms.TextBox
    Friend WithEvents cfhealthtxbx As System.Windows.Forms.TextBox
    Friend WithEvents cfcliatxbx As System.Windows.Forms.TextBox
    Friend WithEvents cfdatetxbx As System.Windows.Forms.TextBox
    Friend WithEvents cfsavebtn As System.Windows.Forms.Button
    Friend WithEvents cfcalflistlstbx As System.Windows.Forms.ListBox
    Friend WithEvents cfDateTimePicker As System.Windows.Forms.DateTimePicker
    Private WithEvents CowpageToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents cfezelst As System.Windows.Forms.ListBox
    Friend WithEvents cffacecollst As System.Windows.Forms.ListBox
    Friend WithEvents cfbodycollst As System.Windows.Forms.ListBox
    Friend WithEvents cftreatlst As System.Windows.Forms.ListBox
    Friend WithEvents cfsizelst As System.Windows.Forms.ListBox
End Class
