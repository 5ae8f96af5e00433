Imports WindowsApplication1.My

Public Class CustomerTests
    Inherits HerdTest

    <Fact>
    Public Sub Start_shows_the_trial_makes_the_info_text_and_refuses_a_wrong_code()
        ' Showing Mainpage brings up the customer form with its trial panel; DoEvents lets that
        ' happen before the checks.
        MyProject.Forms.Mainpage.Show()
        Application.DoEvents()
        Dim c = MyProject.Forms.customer
        Assert.True(c.Visible)
        Assert.True(c.Panel1.Visible)
        Assert.Equal("You have 90 days of use remaining", c.daysleftlbl.Text)
        Raise(c.Condacceptbtn, "Click")

        c.frstnmtxtbx.Text = "Ann"
        c.custlstnamtxbx.Text = "Lee"
        c.phonetxbx.Text = "403 555 0100"
        c.custaddtxbx.Text = "Box 1, Red Deer"
        c.emailtxbx.Text = "ann@farm.example"
        ' The code joins the fields with +, starting with first name, last name and email and
        ' ending with the phone and the user count; the ++ marks an empty field just before the
        ' phone.
        Raise(c.cussendbtn, "Click")
        Assert.StartsWith("Ann+Lee+ann@farm.example+", c.Codetxbx.Text)
        Assert.EndsWith("++403 555 0100+" & MySettings.Default.usercount, c.Codetxbx.Text)

        c.custvercodetxbx.Text = "HBX1234"
        Raise(c.Button1, "Click")
        Assert.StartsWith("Sorry Validation code is wrong", Messages.Last())
        Assert.Equal("", c.custvercodetxbx.Text)

        Raise(c.custexitbtn, "Click")
        Assert.False(c.Visible)
        Assert.True(MyProject.Forms.Mainpage.Visible)
    End Sub

End Class
