<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class customer
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(customer))
        Me.customerpnel = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.custnamlbl = New System.Windows.Forms.Label()
        Me.custinfolbl2 = New System.Windows.Forms.Label()
        Me.Custaddlbl = New System.Windows.Forms.Label()
        Me.Custinfolbl = New System.Windows.Forms.Label()
        Me.custemaillbl = New System.Windows.Forms.Label()
        Me.Phontxbx = New System.Windows.Forms.Label()
        Me.custLstnmlb = New System.Windows.Forms.Label()
        Me.frstnmtxtbx = New System.Windows.Forms.TextBox()
        Me.custlstnamtxbx = New System.Windows.Forms.TextBox()
        Me.phonetxbx = New System.Windows.Forms.TextBox()
        Me.emailtxbx = New System.Windows.Forms.TextBox()
        Me.custaddtxbx = New System.Windows.Forms.TextBox()
        Me.cussendbtn = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Buynowbtn = New System.Windows.Forms.Button()
        Me.Custhelplbe = New System.Windows.Forms.Label()
        Me.daysleftlbl = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Custformlbl = New System.Windows.Forms.Label()
        Me.Codetxbx = New System.Windows.Forms.TextBox()
        Me.custvercodetxbx = New System.Windows.Forms.TextBox()
        Me.custexitbtn = New System.Windows.Forms.Button()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.clearallbtn = New System.Windows.Forms.Button()
        Me.Infotxtbx = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Warninglbl = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.Notageebtn = New System.Windows.Forms.Button()
        Me.Agrementlbl = New System.Windows.Forms.Label()
        Me.Condacceptbtn = New System.Windows.Forms.Button()
        Me.notelbl = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Errortxbx = New System.Windows.Forms.TextBox()
        Me.OKbtn = New System.Windows.Forms.Button()
        Me.customerpnel.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'customerpnel
        '
        Me.customerpnel.BackColor = System.Drawing.Color.Ivory
        Me.customerpnel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.customerpnel.Controls.Add(Me.Panel3)
        Me.customerpnel.Controls.Add(Me.Panel2)
        Me.customerpnel.Controls.Add(Me.daysleftlbl)
        Me.customerpnel.Controls.Add(Me.Label1)
        Me.customerpnel.Controls.Add(Me.Custformlbl)
        Me.customerpnel.Controls.Add(Me.Codetxbx)
        Me.customerpnel.Controls.Add(Me.custvercodetxbx)
        Me.customerpnel.Controls.Add(Me.custexitbtn)
        Me.customerpnel.Controls.Add(Me.Label31)
        Me.customerpnel.Controls.Add(Me.Button1)
        Me.customerpnel.Controls.Add(Me.clearallbtn)
        Me.customerpnel.Controls.Add(Me.Infotxtbx)
        Me.customerpnel.Controls.Add(Me.Button2)
        Me.customerpnel.Controls.Add(Me.Warninglbl)
        Me.customerpnel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.customerpnel.ForeColor = System.Drawing.Color.Maroon
        Me.customerpnel.Location = New System.Drawing.Point(202, 12)
        Me.customerpnel.Name = "customerpnel"
        Me.customerpnel.Padding = New System.Windows.Forms.Padding(3)
        Me.customerpnel.Size = New System.Drawing.Size(816, 594)
        Me.customerpnel.TabIndex = 80
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.custnamlbl)
        Me.Panel3.Controls.Add(Me.custinfolbl2)
        Me.Panel3.Controls.Add(Me.Custaddlbl)
        Me.Panel3.Controls.Add(Me.Custinfolbl)
        Me.Panel3.Controls.Add(Me.custemaillbl)
        Me.Panel3.Controls.Add(Me.Phontxbx)
        Me.Panel3.Controls.Add(Me.custLstnmlb)
        Me.Panel3.Controls.Add(Me.frstnmtxtbx)
        Me.Panel3.Controls.Add(Me.custlstnamtxbx)
        Me.Panel3.Controls.Add(Me.phonetxbx)
        Me.Panel3.Controls.Add(Me.emailtxbx)
        Me.Panel3.Controls.Add(Me.custaddtxbx)
        Me.Panel3.Controls.Add(Me.cussendbtn)
        Me.Panel3.Location = New System.Drawing.Point(6, 112)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(348, 370)
        Me.Panel3.TabIndex = 28
        '
        'custnamlbl
        '
        Me.custnamlbl.AutoSize = True
        Me.custnamlbl.Location = New System.Drawing.Point(10, 73)
        Me.custnamlbl.Name = "custnamlbl"
        Me.custnamlbl.Size = New System.Drawing.Size(77, 15)
        Me.custnamlbl.TabIndex = 4
        Me.custnamlbl.Text = "First Name"
        '
        'custinfolbl2
        '
        Me.custinfolbl2.AutoSize = True
        Me.custinfolbl2.BackColor = System.Drawing.Color.Ivory
        Me.custinfolbl2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.custinfolbl2.Location = New System.Drawing.Point(3, 36)
        Me.custinfolbl2.Name = "custinfolbl2"
        Me.custinfolbl2.Size = New System.Drawing.Size(212, 13)
        Me.custinfolbl2.TabIndex = 27
        Me.custinfolbl2.Text = "for use after or during purchase only"
        '
        'Custaddlbl
        '
        Me.Custaddlbl.AutoSize = True
        Me.Custaddlbl.Location = New System.Drawing.Point(13, 233)
        Me.Custaddlbl.Name = "Custaddlbl"
        Me.Custaddlbl.Size = New System.Drawing.Size(59, 30)
        Me.Custaddlbl.TabIndex = 10
        Me.Custaddlbl.Text = "Mailing "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Address"
        '
        'Custinfolbl
        '
        Me.Custinfolbl.AutoSize = True
        Me.Custinfolbl.Location = New System.Drawing.Point(3, 14)
        Me.Custinfolbl.Name = "Custinfolbl"
        Me.Custinfolbl.Size = New System.Drawing.Size(244, 15)
        Me.Custinfolbl.TabIndex = 26
        Me.Custinfolbl.Text = "Customer Information for verification "
        '
        'custemaillbl
        '
        Me.custemaillbl.AutoSize = True
        Me.custemaillbl.Location = New System.Drawing.Point(10, 186)
        Me.custemaillbl.Name = "custemaillbl"
        Me.custemaillbl.Size = New System.Drawing.Size(104, 15)
        Me.custemaillbl.TabIndex = 6
        Me.custemaillbl.Text = "E-Mail Address"
        Me.custemaillbl.UseMnemonic = False
        '
        'Phontxbx
        '
        Me.Phontxbx.AutoSize = True
        Me.Phontxbx.Location = New System.Drawing.Point(10, 149)
        Me.Phontxbx.Name = "Phontxbx"
        Me.Phontxbx.Size = New System.Drawing.Size(75, 15)
        Me.Phontxbx.TabIndex = 15
        Me.Phontxbx.Text = "Telephone"
        '
        'custLstnmlb
        '
        Me.custLstnmlb.AutoSize = True
        Me.custLstnmlb.Location = New System.Drawing.Point(10, 112)
        Me.custLstnmlb.Name = "custLstnmlb"
        Me.custLstnmlb.Size = New System.Drawing.Size(76, 15)
        Me.custLstnmlb.TabIndex = 5
        Me.custLstnmlb.Text = "Last Name"
        '
        'frstnmtxtbx
        '
        Me.frstnmtxtbx.BackColor = System.Drawing.Color.FloralWhite
        Me.frstnmtxtbx.ForeColor = System.Drawing.Color.Maroon
        Me.frstnmtxtbx.Location = New System.Drawing.Point(119, 67)
        Me.frstnmtxtbx.MaxLength = 15
        Me.frstnmtxtbx.Name = "frstnmtxtbx"
        Me.frstnmtxtbx.Size = New System.Drawing.Size(124, 21)
        Me.frstnmtxtbx.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.frstnmtxtbx, "Enter First name as you"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"would like it to appear "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"on printe"& _ 
                "d sheets. "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"eg: Joe & Martha")
        Me.frstnmtxtbx.WordWrap = False
        '
        'custlstnamtxbx
        '
        Me.custlstnamtxbx.BackColor = System.Drawing.Color.FloralWhite
        Me.custlstnamtxbx.ForeColor = System.Drawing.Color.Maroon
        Me.custlstnamtxbx.Location = New System.Drawing.Point(119, 106)
        Me.custlstnamtxbx.MaxLength = 15
        Me.custlstnamtxbx.Name = "custlstnamtxbx"
        Me.custlstnamtxbx.Size = New System.Drawing.Size(153, 21)
        Me.custlstnamtxbx.TabIndex = 1
        '
        'phonetxbx
        '
        Me.phonetxbx.BackColor = System.Drawing.Color.FloralWhite
        Me.phonetxbx.ForeColor = System.Drawing.Color.Maroon
        Me.phonetxbx.Location = New System.Drawing.Point(120, 143)
        Me.phonetxbx.MaxLength = 15
        Me.phonetxbx.Name = "phonetxbx"
        Me.phonetxbx.Size = New System.Drawing.Size(104, 21)
        Me.phonetxbx.TabIndex = 2
        '
        'emailtxbx
        '
        Me.emailtxbx.BackColor = System.Drawing.Color.FloralWhite
        Me.emailtxbx.ForeColor = System.Drawing.Color.Maroon
        Me.emailtxbx.Location = New System.Drawing.Point(120, 183)
        Me.emailtxbx.MaxLength = 40
        Me.emailtxbx.Name = "emailtxbx"
        Me.emailtxbx.Size = New System.Drawing.Size(220, 21)
        Me.emailtxbx.TabIndex = 3
        '
        'custaddtxbx
        '
        Me.custaddtxbx.AcceptsReturn = True
        Me.custaddtxbx.BackColor = System.Drawing.Color.FloralWhite
        Me.custaddtxbx.ForeColor = System.Drawing.Color.Maroon
        Me.custaddtxbx.Location = New System.Drawing.Point(122, 222)
        Me.custaddtxbx.MaxLength = 50
        Me.custaddtxbx.Multiline = True
        Me.custaddtxbx.Name = "custaddtxbx"
        Me.custaddtxbx.Size = New System.Drawing.Size(221, 70)
        Me.custaddtxbx.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.custaddtxbx, " Click to clear"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&" - Enter for next line")
        '
        'cussendbtn
        '
        Me.cussendbtn.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.cussendbtn.Enabled = False
        Me.cussendbtn.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.cussendbtn.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.cussendbtn.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ButtonShadow
        Me.cussendbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cussendbtn.Location = New System.Drawing.Point(267, 308)
        Me.cussendbtn.Name = "cussendbtn"
        Me.cussendbtn.Size = New System.Drawing.Size(65, 24)
        Me.cussendbtn.TabIndex = 5
        Me.cussendbtn.Text = "Accept"
        Me.ToolTip1.SetToolTip(Me.cussendbtn, "Read How do I purchase Herd Books")
        Me.cussendbtn.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Buynowbtn)
        Me.Panel2.Controls.Add(Me.Custhelplbe)
        Me.Panel2.Location = New System.Drawing.Point(160, -2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(650, 593)
        Me.Panel2.TabIndex = 24
        Me.Panel2.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Location = New System.Drawing.Point(602, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(45, 17)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "Close"
        '
        'Buynowbtn
        '
        Me.Buynowbtn.BackColor = System.Drawing.Color.Navy
        Me.Buynowbtn.FlatAppearance.BorderColor = System.Drawing.Color.Gold
        Me.Buynowbtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Buynowbtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Blue
        Me.Buynowbtn.ForeColor = System.Drawing.Color.Gold
        Me.Buynowbtn.Location = New System.Drawing.Point(169, 557)
        Me.Buynowbtn.Name = "Buynowbtn"
        Me.Buynowbtn.Size = New System.Drawing.Size(186, 27)
        Me.Buynowbtn.TabIndex = 23
        Me.Buynowbtn.Text = "Buy Herd Books online"
        Me.Buynowbtn.UseVisualStyleBackColor = False
        '
        'Custhelplbe
        '
        Me.Custhelplbe.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Custhelplbe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Custhelplbe.ForeColor = System.Drawing.Color.Navy
        Me.Custhelplbe.Location = New System.Drawing.Point(3, 19)
        Me.Custhelplbe.Name = "Custhelplbe"
        Me.Custhelplbe.Size = New System.Drawing.Size(644, 535)
        Me.Custhelplbe.TabIndex = 9
        Me.Custhelplbe.Text = resources.GetString("Custhelplbe.Text")
        '
        'daysleftlbl
        '
        Me.daysleftlbl.AutoSize = True
        Me.daysleftlbl.BackColor = System.Drawing.Color.Ivory
        Me.daysleftlbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.daysleftlbl.Location = New System.Drawing.Point(149, 4)
        Me.daysleftlbl.Name = "daysleftlbl"
        Me.daysleftlbl.Size = New System.Drawing.Size(153, 13)
        Me.daysleftlbl.TabIndex = 12
        Me.daysleftlbl.Text = "you have 90 days use left"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(396, 129)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(259, 15)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "For trial click the Try Herd Books button"
        '
        'Custformlbl
        '
        Me.Custformlbl.AutoSize = True
        Me.Custformlbl.BackColor = System.Drawing.Color.Ivory
        Me.Custformlbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Custformlbl.Location = New System.Drawing.Point(172, 20)
        Me.Custformlbl.Name = "Custformlbl"
        Me.Custformlbl.Size = New System.Drawing.Size(14, 20)
        Me.Custformlbl.TabIndex = 8
        Me.Custformlbl.Text = " "
        '
        'Codetxbx
        '
        Me.Codetxbx.AcceptsReturn = True
        Me.Codetxbx.BackColor = System.Drawing.Color.FloralWhite
        Me.Codetxbx.ForeColor = System.Drawing.Color.Maroon
        Me.Codetxbx.HideSelection = False
        Me.Codetxbx.Location = New System.Drawing.Point(426, 313)
        Me.Codetxbx.MaxLength = 400
        Me.Codetxbx.Multiline = True
        Me.Codetxbx.Name = "Codetxbx"
        Me.Codetxbx.ReadOnly = True
        Me.Codetxbx.ShortcutsEnabled = False
        Me.Codetxbx.Size = New System.Drawing.Size(269, 126)
        Me.Codetxbx.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.Codetxbx, " Click to Re-copy to Clipboard")
        Me.Codetxbx.Visible = False
        '
        'custvercodetxbx
        '
        Me.custvercodetxbx.BackColor = System.Drawing.Color.FloralWhite
        Me.custvercodetxbx.Enabled = False
        Me.custvercodetxbx.ForeColor = System.Drawing.Color.Maroon
        Me.custvercodetxbx.Location = New System.Drawing.Point(485, 262)
        Me.custvercodetxbx.MaxLength = 32
        Me.custvercodetxbx.Name = "custvercodetxbx"
        Me.custvercodetxbx.Size = New System.Drawing.Size(173, 21)
        Me.custvercodetxbx.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.custvercodetxbx, "Will be sent Via E-Mail"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"copy & paste from E-mail"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"---Click V"& _ 
                "erify")
        '
        'custexitbtn
        '
        Me.custexitbtn.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.custexitbtn.FlatAppearance.BorderColor = System.Drawing.Color.DarkGreen
        Me.custexitbtn.FlatAppearance.BorderSize = 3
        Me.custexitbtn.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.custexitbtn.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ButtonShadow
        Me.custexitbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType(((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic) _
                Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.custexitbtn.ForeColor = System.Drawing.Color.Maroon
        Me.custexitbtn.Location = New System.Drawing.Point(19, 20)
        Me.custexitbtn.Name = "custexitbtn"
        Me.custexitbtn.Size = New System.Drawing.Size(131, 63)
        Me.custexitbtn.TabIndex = 5
        Me.custexitbtn.Text = "Try "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Herd Books"
        Me.ToolTip1.SetToolTip(Me.custexitbtn, "Go to Herd Books")
        Me.custexitbtn.UseVisualStyleBackColor = False
        '
        'Label31
        '
        Me.Label31.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(396, 253)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(83, 30)
        Me.Label31.TabIndex = 7
        Me.Label31.Text = "Verification "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Code"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Beige
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button1.FlatAppearance.BorderSize = 2
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(673, 256)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(55, 27)
        Me.Button1.TabIndex = 13
        Me.Button1.Text = "Verify"
        Me.ToolTip1.SetToolTip(Me.Button1, "click when code entered")
        Me.Button1.UseVisualStyleBackColor = False
        '
        'clearallbtn
        '
        Me.clearallbtn.BackColor = System.Drawing.Color.Ivory
        Me.clearallbtn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.clearallbtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Black
        Me.clearallbtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.clearallbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clearallbtn.Image = CType(resources.GetObject("clearallbtn.Image"), System.Drawing.Image)
        Me.clearallbtn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.clearallbtn.Location = New System.Drawing.Point(653, 459)
        Me.clearallbtn.Name = "clearallbtn"
        Me.clearallbtn.Size = New System.Drawing.Size(75, 23)
        Me.clearallbtn.TabIndex = 16
        Me.clearallbtn.Text = "Clear all"
        Me.clearallbtn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.clearallbtn, "Clears all textboxes and"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"old verification codes ie:"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"complete start ove"& _ 
                "r."&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"DO NOT click if sent Email"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"for verification code or code"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"receive"& _ 
                "d will not work.")
        Me.clearallbtn.UseVisualStyleBackColor = False
        '
        'Infotxtbx
        '
        Me.Infotxtbx.AutoSize = True
        Me.Infotxtbx.BackColor = System.Drawing.Color.Gold
        Me.Infotxtbx.Location = New System.Drawing.Point(286, 7)
        Me.Infotxtbx.MaximumSize = New System.Drawing.Size(300, 0)
        Me.Infotxtbx.Name = "Infotxtbx"
        Me.Infotxtbx.Size = New System.Drawing.Size(61, 15)
        Me.Infotxtbx.TabIndex = 19
        Me.Infotxtbx.Text = "Infotxtbx"
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.DarkGreen
        Me.Button2.FlatAppearance.BorderSize = 3
        Me.Button2.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Maroon
        Me.Button2.Location = New System.Drawing.Point(552, 159)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(151, 66)
        Me.Button2.TabIndex = 25
        Me.Button2.Text = "How do I purchace"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"     Herd Books"
        Me.ToolTip1.SetToolTip(Me.Button2, "See instructions")
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Warninglbl
        '
        Me.Warninglbl.AutoSize = True
        Me.Warninglbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Warninglbl.ForeColor = System.Drawing.Color.Maroon
        Me.Warninglbl.Location = New System.Drawing.Point(347, 20)
        Me.Warninglbl.Name = "Warninglbl"
        Me.Warninglbl.Size = New System.Drawing.Size(403, 105)
        Me.Warninglbl.TabIndex = 14
        Me.Warninglbl.Text = resources.GetString("Warninglbl.Text")
        '
        'Panel1
        '
        Me.Panel1.AutoSize = True
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.RichTextBox1)
        Me.Panel1.Controls.Add(Me.Notageebtn)
        Me.Panel1.Controls.Add(Me.Agrementlbl)
        Me.Panel1.Controls.Add(Me.Condacceptbtn)
        Me.Panel1.Controls.Add(Me.notelbl)
        Me.Panel1.Location = New System.Drawing.Point(202, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(816, 598)
        Me.Panel1.TabIndex = 18
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BackColor = System.Drawing.Color.Ivory
        Me.RichTextBox1.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Me.RichTextBox1.DetectUrls = False
        Me.RichTextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox1.ForeColor = System.Drawing.Color.Maroon
        Me.RichTextBox1.Location = New System.Drawing.Point(60, 40)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.RichTextBox1.Size = New System.Drawing.Size(653, 399)
        Me.RichTextBox1.TabIndex = 4
        Me.RichTextBox1.TabStop = False
        Me.RichTextBox1.Text = resources.GetString("RichTextBox1.Text")
        Me.RichTextBox1.WordWrap = False
        '
        'Notageebtn
        '
        Me.Notageebtn.BackColor = System.Drawing.Color.Gray
        Me.Notageebtn.Location = New System.Drawing.Point(220, 450)
        Me.Notageebtn.Name = "Notageebtn"
        Me.Notageebtn.Size = New System.Drawing.Size(112, 38)
        Me.Notageebtn.TabIndex = 3
        Me.Notageebtn.Text = "I Do not Agree"
        Me.Notageebtn.UseVisualStyleBackColor = False
        '
        'Agrementlbl
        '
        Me.Agrementlbl.AutoSize = True
        Me.Agrementlbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Agrementlbl.ForeColor = System.Drawing.Color.Ivory
        Me.Agrementlbl.Location = New System.Drawing.Point(198, 6)
        Me.Agrementlbl.Name = "Agrementlbl"
        Me.Agrementlbl.Size = New System.Drawing.Size(134, 17)
        Me.Agrementlbl.TabIndex = 2
        Me.Agrementlbl.Text = "Conditions of use"
        '
        'Condacceptbtn
        '
        Me.Condacceptbtn.BackColor = System.Drawing.Color.SeaGreen
        Me.Condacceptbtn.Location = New System.Drawing.Point(95, 450)
        Me.Condacceptbtn.Name = "Condacceptbtn"
        Me.Condacceptbtn.Size = New System.Drawing.Size(75, 38)
        Me.Condacceptbtn.TabIndex = 0
        Me.Condacceptbtn.Text = "I Agree"
        Me.Condacceptbtn.UseVisualStyleBackColor = False
        '
        'notelbl
        '
        Me.notelbl.AutoSize = True
        Me.notelbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.notelbl.ForeColor = System.Drawing.Color.Red
        Me.notelbl.Location = New System.Drawing.Point(349, 8)
        Me.notelbl.Name = "notelbl"
        Me.notelbl.Size = New System.Drawing.Size(245, 15)
        Me.notelbl.TabIndex = 5
        Me.notelbl.Text = "Pressing the Enter Key indicates agreement"
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 6000
        Me.ToolTip1.ForeColor = System.Drawing.Color.DarkGreen
        Me.ToolTip1.InitialDelay = 100
        Me.ToolTip1.ReshowDelay = 50
        '
        'Errortxbx
        '
        Me.Errortxbx.BackColor = System.Drawing.Color.Azure
        Me.Errortxbx.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Errortxbx.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Errortxbx.Location = New System.Drawing.Point(12, 60)
        Me.Errortxbx.Multiline = True
        Me.Errortxbx.Name = "Errortxbx"
        Me.Errortxbx.Size = New System.Drawing.Size(453, 138)
        Me.Errortxbx.TabIndex = 6
        Me.Errortxbx.Text = resources.GetString("Errortxbx.Text")
        Me.Errortxbx.Visible = False
        '
        'OKbtn
        '
        Me.OKbtn.BackColor = System.Drawing.Color.Azure
        Me.OKbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OKbtn.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.OKbtn.Location = New System.Drawing.Point(93, 222)
        Me.OKbtn.Name = "OKbtn"
        Me.OKbtn.Size = New System.Drawing.Size(75, 23)
        Me.OKbtn.TabIndex = 81
        Me.OKbtn.Text = "OK"
        Me.OKbtn.UseVisualStyleBackColor = False
        Me.OKbtn.Visible = False
        '
        'customer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1185, 653)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Errortxbx)
        Me.Controls.Add(Me.OKbtn)
        Me.Controls.Add(Me.customerpnel)
        Me.DoubleBuffered = True
        Me.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(785, 590)
        Me.Name = "customer"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " "
        Me.TopMost = True
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.customerpnel.ResumeLayout(False)
        Me.customerpnel.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents customerpnel As System.Windows.Forms.Panel
    Friend WithEvents custaddtxbx As System.Windows.Forms.TextBox
    Friend WithEvents Custaddlbl As System.Windows.Forms.Label
    Friend WithEvents Custhelplbe As System.Windows.Forms.Label
    Friend WithEvents Custformlbl As System.Windows.Forms.Label
    Friend WithEvents cussendbtn As System.Windows.Forms.Button
    Friend WithEvents custexitbtn As System.Windows.Forms.Button
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents custemaillbl As System.Windows.Forms.Label
    Friend WithEvents custLstnmlb As System.Windows.Forms.Label
    Friend WithEvents custnamlbl As System.Windows.Forms.Label
    Friend WithEvents custvercodetxbx As System.Windows.Forms.TextBox
    Friend WithEvents custlstnamtxbx As System.Windows.Forms.TextBox
    Friend WithEvents frstnmtxtbx As System.Windows.Forms.TextBox
    Friend WithEvents Codetxbx As System.Windows.Forms.TextBox
    Friend WithEvents daysleftlbl As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Warninglbl As System.Windows.Forms.Label
    Friend WithEvents Phontxbx As System.Windows.Forms.Label
    Friend WithEvents phonetxbx As System.Windows.Forms.TextBox
    Friend WithEvents emailtxbx As System.Windows.Forms.TextBox
    Friend WithEvents clearallbtn As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Notageebtn As System.Windows.Forms.Button
    Friend WithEvents Agrementlbl As System.Windows.Forms.Label
    Friend WithEvents Condacceptbtn As System.Windows.Forms.Button
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Infotxtbx As System.Windows.Forms.Label
    Friend WithEvents notelbl As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Buynowbtn As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents custinfolbl2 As System.Windows.Forms.Label
    Friend WithEvents Custinfolbl As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Errortxbx As System.Windows.Forms.TextBox
    Friend WithEvents OKbtn As System.Windows.Forms.Button
End Class
