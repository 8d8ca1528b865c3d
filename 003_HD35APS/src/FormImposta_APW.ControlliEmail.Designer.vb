Partial Class FormImposta_APW
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label9A As Label
    Friend WithEvents PictureBox9 As PictureBox
    Friend WithEvents Panel20 As Panel
    Friend WithEvents Label52 As Label
    Friend WithEvents Panel21 As Panel
    Friend WithEvents Label54 As Label
    Public WithEvents TextBox2 As TextBox
    Public WithEvents TextBox1 As TextBox
    Public WithEvents TextBox5 As TextBox
    Public WithEvents CheckBox1 As CheckBox
    Public WithEvents TextBox6 As TextBox
    Public WithEvents TextBox7 As TextBox
    Public WithEvents TextBox8 As TextBox
    Public WithEvents TextBox12 As TextBox
    Public WithEvents TextBox11 As TextBox
    Public WithEvents TextBox10 As TextBox
    Public WithEvents TextBox9 As TextBox
    Public WithEvents TextBox16 As TextBox
    Public WithEvents TextBox15 As TextBox
    Public WithEvents TextBox14 As TextBox
    Public WithEvents TextBox13 As TextBox
    Public WithEvents Button_Exit As Button
    Public WithEvents Button1 As Button
    Friend WithEvents Label58 As Label
    Public WithEvents TextBoxEMAILTEST As TextBox
    Public WithEvents Button2 As Button
    Friend WithEvents Label59 As Label
    Friend WithEvents StatusStrip2 As StatusStrip
    Friend WithEvents Label4 As ToolStripStatusLabel
    Friend WithEvents Label5 As ToolStripStatusLabel
    Public WithEvents PictureBox13 As PictureBox
    Public WithEvents PictureBox12 As PictureBox
    Public WithEvents PictureBox11 As PictureBox
    Public WithEvents PictureBox7 As PictureBox
    Public WithEvents PictureBox3B_1 As PictureBox
    Public WithEvents PictureBox32 As PictureBox
    Public WithEvents PictureBox31 As PictureBox
    Public WithEvents PictureBox30 As PictureBox
    Public WithEvents PictureBox29 As PictureBox
    Public WithEvents PictureBox28 As PictureBox
End Class
