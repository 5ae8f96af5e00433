Partial Class VeiwPhotos
    Inherits System.Windows.Forms.Form

    Friend WithEvents nextbtn As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents herdslst As System.Windows.Forms.ListBox
    Friend WithEvents Cowlistbtn As System.Windows.Forms.Button
    Friend WithEvents herdsbtn As System.Windows.Forms.Button
    Friend WithEvents exitbtn As System.Windows.Forms.Button
    Friend WithEvents Cowlstbx As System.Windows.Forms.ListBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents herdslbl As System.Windows.Forms.Label
    Friend WithEvents helplbl As System.Windows.Forms.Label
    Friend WithEvents hlptxtlbl As System.Windows.Forms.Label

    Friend WithEvents Allbtn As System.Windows.Forms.Button
    Friend WithEvents activebtn As System.Windows.Forms.Button
    Friend WithEvents PhotoFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents addphotobtn As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents addphotobox As System.Windows.Forms.Panel
    Friend WithEvents Setphotobtn As System.Windows.Forms.Button
    Friend WithEvents Cowphotobx As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Cancelbtn As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Applybtn As System.Windows.Forms.Button
    Friend WithEvents Renametxbx As System.Windows.Forms.TextBox
    Friend WithEvents ReNamebtn As System.Windows.Forms.RadioButton
    Friend WithEvents Deletptobtn As System.Windows.Forms.RadioButton
    Friend WithEvents Cnclbtn As System.Windows.Forms.Button
    Friend WithEvents CropButton As System.Windows.Forms.Button
    Friend WithEvents undobtn As System.Windows.Forms.Button
    Friend WithEvents NewSzlbl As System.Windows.Forms.Label
    Friend WithEvents TestButton As System.Windows.Forms.Button
    Friend WithEvents Reloadbtn As System.Windows.Forms.Button
    Friend WithEvents Rotatebtn As System.Windows.Forms.Button
    Friend WithEvents Flipbtn As System.Windows.Forms.Button
    Friend WithEvents addphthelpbtn As System.Windows.Forms.Button
    Friend WithEvents Editbtn As System.Windows.Forms.RadioButton
    Friend WithEvents edithelptxt As System.Windows.Forms.Label
    Friend WithEvents Backbtn As System.Windows.Forms.Button
    Friend WithEvents Photoszlbl As System.Windows.Forms.Label

End Class
