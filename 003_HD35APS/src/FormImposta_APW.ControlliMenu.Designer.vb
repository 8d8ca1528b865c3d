Partial Class FormImposta_APW
    Inherits System.Windows.Forms.Form

    Friend WithEvents ComboBox1 As ComboBox
    Public WithEvents PictureBox41 As PictureBox
    Public WithEvents PictureBox39 As PictureBox
    Friend WithEvents CheckBox4 As CheckBox
    Friend WithEvents CheckBox3 As CheckBox
    Friend WithEvents Panel12 As Panel
    Friend WithEvents Label39 As Label
    Friend WithEvents Label4A As Label
    Friend WithEvents PictureBox6 As PictureBox
    Friend WithEvents Panel10 As Panel
    Friend WithEvents Label15 As Label
    Friend WithEvents Label2A As Label
    Friend WithEvents PictureBox18 As PictureBox
    Friend WithEvents Panel7 As Panel
    Public WithEvents PictureBox4 As PictureBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Button4 As Button
    Friend WithEvents PictureBox8 As PictureBox
    Friend WithEvents Label14 As Label
    Friend WithEvents Panel16 As Panel
    Friend WithEvents Label10 As Label
    Friend WithEvents Label3A As Label
    Friend WithEvents PictureBox19 As PictureBox
    Friend WithEvents Panel19 As Panel
    Friend WithEvents Label34 As Label
    Friend WithEvents Button5 As Button
    Friend WithEvents PictureBox21 As PictureBox
    Friend WithEvents Label35 As Label
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents RadioButton4 As RadioButton
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents RadioButton2 As RadioButton
    Friend WithEvents RadioButton3 As RadioButton
    Friend WithEvents RadioButton1 As RadioButton
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents Label45 As Label
    Friend WithEvents Label47 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents Label43 As Label
    Friend WithEvents Label38 As Label
    Public WithEvents PictureBox22 As PictureBox
    Public WithEvents comboBox7B_5 As ComboBox
    Public WithEvents PictureBox7B_1 As PictureBox
End Class
