Option Strict On
Option Explicit On

' My.Settings of Herd Books: every setting the forms read or write, user scoped, with the
' defaults that the code's own comparisons take for "not set yet" (Settings.settings).

Namespace My

    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        ' Mono writes a setting that still holds its default as an empty value, which reads back
        ' empty instead of as the default; setting each value to itself before a save writes it.
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each value As Global.System.Configuration.SettingsPropertyValue In Me.PropertyValues
                value.PropertyValue = value.PropertyValue
            Next
        End Sub

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("none")> _
        Public Property UserDir() As String
            Get
                Return CType(Me("UserDir"), String)
            End Get
            Set(ByVal value As String)
                Me("UserDir") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Herdbook")> _
        Public Property Herdone() As String
            Get
                Return CType(Me("Herdone"), String)
            End Get
            Set(ByVal value As String)
                Me("Herdone") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("none")> _
        Public Property Herdtwo() As String
            Get
                Return CType(Me("Herdtwo"), String)
            End Get
            Set(ByVal value As String)
                Me("Herdtwo") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("none")> _
        Public Property Herdthree() As String
            Get
                Return CType(Me("Herdthree"), String)
            End Get
            Set(ByVal value As String)
                Me("Herdthree") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("none")> _
        Public Property Herdfour() As String
            Get
                Return CType(Me("Herdfour"), String)
            End Get
            Set(ByVal value As String)
                Me("Herdfour") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("none")> _
        Public Property Herdx() As String
            Get
                Return CType(Me("Herdx"), String)
            End Get
            Set(ByVal value As String)
                Me("Herdx") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("100")> _
        Public Property Herdsize() As Integer
            Get
                Return CType(Me("Herdsize"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Herdsize") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("100")> _
        Public Property Numhead() As Integer
            Get
                Return CType(Me("Numhead"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Numhead") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("000")> _
        Public Property RDFnum() As String
            Get
                Return CType(Me("RDFnum"), String)
            End Get
            Set(ByVal value As String)
                Me("RDFnum") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("no account number")> _
        Public Property CLIAaccount() As String
            Get
                Return CType(Me("CLIAaccount"), String)
            End Get
            Set(ByVal value As String)
                Me("CLIAaccount") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property CLIAaccount2() As String
            Get
                Return CType(Me("CLIAaccount2"), String)
            End Get
            Set(ByVal value As String)
                Me("CLIAaccount2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property CLIAaccount3() As String
            Get
                Return CType(Me("CLIAaccount3"), String)
            End Get
            Set(ByVal value As String)
                Me("CLIAaccount3") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property CLIAaccount4() As String
            Get
                Return CType(Me("CLIAaccount4"), String)
            End Get
            Set(ByVal value As String)
                Me("CLIAaccount4") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("no account number")> _
        Public Property Premises() As String
            Get
                Return CType(Me("Premises"), String)
            End Get
            Set(ByVal value As String)
                Me("Premises") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property Premises2() As String
            Get
                Return CType(Me("Premises2"), String)
            End Get
            Set(ByVal value As String)
                Me("Premises2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property Premises3() As String
            Get
                Return CType(Me("Premises3"), String)
            End Get
            Set(ByVal value As String)
                Me("Premises3") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property Premises4() As String
            Get
                Return CType(Me("Premises4"), String)
            End Get
            Set(ByVal value As String)
                Me("Premises4") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property custfname() As String
            Get
                Return CType(Me("custfname"), String)
            End Get
            Set(ByVal value As String)
                Me("custfname") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property custlname() As String
            Get
                Return CType(Me("custlname"), String)
            End Get
            Set(ByVal value As String)
                Me("custlname") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property custemail() As String
            Get
                Return CType(Me("custemail"), String)
            End Get
            Set(ByVal value As String)
                Me("custemail") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property custaddress() As String
            Get
                Return CType(Me("custaddress"), String)
            End Get
            Set(ByVal value As String)
                Me("custaddress") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property Phone() As String
            Get
                Return CType(Me("Phone"), String)
            End Get
            Set(ByVal value As String)
                Me("Phone") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1900-01-01")> _
        Public Property lastchanged() As Date
            Get
                Return CType(Me("lastchanged"), Date)
            End Get
            Set(ByVal value As Date)
                Me("lastchanged") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("yes")> _
        Public Property showagree() As String
            Get
                Return CType(Me("showagree"), String)
            End Get
            Set(ByVal value As String)
                Me("showagree") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("no")> _
        Public Property agree() As String
            Get
                Return CType(Me("agree"), String)
            End Get
            Set(ByVal value As String)
                Me("agree") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property holddir() As Integer
            Get
                Return CType(Me("holddir"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("holddir") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("none")> _
        Public Property Photolst() As String
            Get
                Return CType(Me("Photolst"), String)
            End Get
            Set(ByVal value As String)
                Me("Photolst") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("none")> _
        Public Property tghd2() As String
            Get
                Return CType(Me("tghd2"), String)
            End Get
            Set(ByVal value As String)
                Me("tghd2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("none")> _
        Public Property tghd3() As String
            Get
                Return CType(Me("tghd3"), String)
            End Get
            Set(ByVal value As String)
                Me("tghd3") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("none")> _
        Public Property tghd4() As String
            Get
                Return CType(Me("tghd4"), String)
            End Get
            Set(ByVal value As String)
                Me("tghd4") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property tagappend() As String
            Get
                Return CType(Me("tagappend"), String)
            End Get
            Set(ByVal value As String)
                Me("tagappend") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("none")> _
        Public Property pgrmid() As String
            Get
                Return CType(Me("pgrmid"), String)
            End Get
            Set(ByVal value As String)
                Me("pgrmid") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("empty")> _
        Public Property userid() As String
            Get
                Return CType(Me("userid"), String)
            End Get
            Set(ByVal value As String)
                Me("userid") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("empty")> _
        Public Property codtest() As String
            Get
                Return CType(Me("codtest"), String)
            End Get
            Set(ByVal value As String)
                Me("codtest") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1900-01-01")> _
        Public Property codate() As Date
            Get
                Return CType(Me("codate"), Date)
            End Get
            Set(ByVal value As Date)
                Me("codate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property verifymsg() As String
            Get
                Return CType(Me("verifymsg"), String)
            End Get
            Set(ByVal value As String)
                Me("verifymsg") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property MPFont() As Single
            Get
                Return CType(Me("MPFont"), Single)
            End Get
            Set(ByVal value As Single)
                Me("MPFont") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("SaddleBrown")> _
        Public Property FCcbkcl() As Global.System.Drawing.Color
            Get
                Return CType(Me("FCcbkcl"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("FCcbkcl") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Gold")> _
        Public Property FCtxtcl() As Global.System.Drawing.Color
            Get
                Return CType(Me("FCtxtcl"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("FCtxtcl") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Maroon")> _
        Public Property FCbkcl() As Global.System.Drawing.Color
            Get
                Return CType(Me("FCbkcl"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("FCbkcl") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Gold")> _
        Public Property FCctxtcl() As Global.System.Drawing.Color
            Get
                Return CType(Me("FCctxtcl"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("FCctxtcl") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("none")> _
        Public Property temperaryset() As String
            Get
                Return CType(Me("temperaryset"), String)
            End Get
            Set(ByVal value As String)
                Me("temperaryset") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property sortcowlist() As Boolean
            Get
                Return CType(Me("sortcowlist"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("sortcowlist") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property lastentry() As String
            Get
                Return CType(Me("lastentry"), String)
            End Get
            Set(ByVal value As String)
                Me("lastentry") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property lastentry2() As String
            Get
                Return CType(Me("lastentry2"), String)
            End Get
            Set(ByVal value As String)
                Me("lastentry2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property lastentry3() As String
            Get
                Return CType(Me("lastentry3"), String)
            End Get
            Set(ByVal value As String)
                Me("lastentry3") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property lastentry4() As String
            Get
                Return CType(Me("lastentry4"), String)
            End Get
            Set(ByVal value As String)
                Me("lastentry4") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("9")> _
        Public Property Fontsize() As Integer
            Get
                Return CType(Me("Fontsize"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Fontsize") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property Backupdate() As Date
            Get
                Return CType(Me("Backupdate"), Date)
            End Get
            Set(ByVal value As Date)
                Me("Backupdate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Microsoft Sans Serif, 9pt")> _
        Public Property userfont() As Global.System.Drawing.Font
            Get
                Return CType(Me("userfont"), Global.System.Drawing.Font)
            End Get
            Set(ByVal value As Global.System.Drawing.Font)
                Me("userfont") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property usercount() As String
            Get
                Return CType(Me("usercount"), String)
            End Get
            Set(ByVal value As String)
                Me("usercount") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Black")> _
        Public Property fontcolor() As Global.System.Drawing.Color
            Get
                Return CType(Me("fontcolor"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("fontcolor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("http://www.clia.livestockid.ca")> _
        Public Property CLIAweb() As String
            Get
                Return CType(Me("CLIAweb"), String)
            End Get
            Set(ByVal value As String)
                Me("CLIAweb") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("http://bixs.cattle.ca/")> _
        Public Property Bix2() As String
            Get
                Return CType(Me("Bix2"), String)
            End Get
            Set(ByVal value As String)
                Me("Bix2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("no")> _
        Public Property startme() As String
            Get
                Return CType(Me("startme"), String)
            End Get
            Set(ByVal value As String)
                Me("startme") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.WindowsApplication1.My.MySettings
            Get
                Return Global.WindowsApplication1.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
