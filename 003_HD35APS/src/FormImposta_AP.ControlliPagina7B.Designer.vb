Partial Class FormImposta_AP
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label6B As System.Windows.Forms.Label
    Friend WithEvents Panel4A As System.Windows.Forms.Panel
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label4A As System.Windows.Forms.Label
    Friend WithEvents PictureBox4A As System.Windows.Forms.PictureBox
    Friend WithEvents Panel3A As System.Windows.Forms.Panel
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label3A As System.Windows.Forms.Label
    Friend WithEvents PictureBox3A As System.Windows.Forms.PictureBox
    Friend WithEvents Panel2A As System.Windows.Forms.Panel
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label2A As System.Windows.Forms.Label
    Friend WithEvents PictureBox2A As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1A As System.Windows.Forms.Panel
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label1A As System.Windows.Forms.Label
    Friend WithEvents PictureBox1A As System.Windows.Forms.PictureBox
    Friend WithEvents Panel6A As System.Windows.Forms.Panel
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label6A As System.Windows.Forms.Label
    Friend WithEvents PictureBox6A As System.Windows.Forms.PictureBox
    Friend WithEvents Panel7A As System.Windows.Forms.Panel
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label7A As System.Windows.Forms.Label
    Friend WithEvents PictureBox7A As System.Windows.Forms.PictureBox
    Friend WithEvents Panel7B As Panel
    Public WithEvents PictureBox7B_2 As PictureBox
    Public WithEvents PictureBox7B_1 As PictureBox
    Friend WithEvents Label7B_2 As Label
    Friend WithEvents Label7B_1 As Label
    Friend WithEvents Panel31 As Panel
    Friend WithEvents Label67 As Label
    Friend WithEvents PictureBox7B As PictureBox
    Friend WithEvents Label7B As Label
    Public WithEvents PictureBox7B_5 As PictureBox
    Public WithEvents PictureBox7B_4 As PictureBox
    Public WithEvents PictureBox7B_3 As PictureBox
    Friend WithEvents Label7B_5 As Label
    Friend WithEvents Label7B_4 As Label
    Friend WithEvents Label7B_3 As Label
    Public WithEvents Button_Reload As Button
    Public WithEvents Button_Save As Button
    Public WithEvents Button_Open As Button
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
End Class
