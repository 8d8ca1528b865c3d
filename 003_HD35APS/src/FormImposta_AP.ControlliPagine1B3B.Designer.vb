Partial Class FormImposta_AP
    Inherits System.Windows.Forms.Form

    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Public WithEvents PictureBox3B_2 As System.Windows.Forms.PictureBox
    Public WithEvents PictureBox3B_1 As System.Windows.Forms.PictureBox
    Public WithEvents PictureBox3B_3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3B_2 As System.Windows.Forms.Label
    Friend WithEvents Label3B_1 As System.Windows.Forms.Label
    Friend WithEvents Label3B_3 As System.Windows.Forms.Label
    Public WithEvents PictureBox7B_6 As System.Windows.Forms.PictureBox
    Friend WithEvents Label7B_7 As System.Windows.Forms.Label
    Friend WithEvents Label7B_6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2B_1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2B_2 As System.Windows.Forms.GroupBox
    Public WithEvents PictureBox2B_7 As System.Windows.Forms.PictureBox
    Public WithEvents PictureBox2B_6 As System.Windows.Forms.PictureBox
    Private WithEvents Label4B_1 As System.Windows.Forms.Label
    Private WithEvents Label4B_3 As System.Windows.Forms.Label
    Friend WithEvents Button4B_1 As System.Windows.Forms.Button
    Friend WithEvents Label7B_8 As System.Windows.Forms.Label
    Friend WithEvents Button7B_1 As System.Windows.Forms.Button
    Public WithEvents PictureBox7B_7 As System.Windows.Forms.PictureBox
    Private WithEvents Label4B_2 As System.Windows.Forms.Label
    Public WithEvents PictureBox7B_8 As System.Windows.Forms.PictureBox
    Public WithEvents TextBox2B_1 As System.Windows.Forms.TextBox
    Public WithEvents TextBox2B_2 As System.Windows.Forms.TextBox
    Public WithEvents NumericUpDown2B_2 As System.Windows.Forms.NumericUpDown
    Public WithEvents Label1B_8B As System.Windows.Forms.Label
    Public WithEvents Label1B_7B As System.Windows.Forms.Label
    Public WithEvents Label1B_6B As System.Windows.Forms.Label
    Public WithEvents Label1B_5B As System.Windows.Forms.Label
    Public WithEvents Label1B_4B As System.Windows.Forms.Label
    Public WithEvents Label1B_3B As System.Windows.Forms.Label
    Public WithEvents Label1B_1B As System.Windows.Forms.Label
    Public WithEvents Label1B_9B As System.Windows.Forms.Label
    Public WithEvents Label1B_10B As System.Windows.Forms.Label
    Public WithEvents Label1B_11B As System.Windows.Forms.Label
    Public WithEvents Label1B_12B As System.Windows.Forms.Label
    Public WithEvents Label1B_13B As System.Windows.Forms.Label
    Public WithEvents Label1B_14B As System.Windows.Forms.Label
    Public WithEvents Label1B_15B As System.Windows.Forms.Label
    Public WithEvents Label1B_16B As System.Windows.Forms.Label
    Public WithEvents ComboBox3B_2 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox3B_1 As System.Windows.Forms.ComboBox
End Class
