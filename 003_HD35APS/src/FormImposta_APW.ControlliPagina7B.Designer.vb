Partial Class FormImposta_APW
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label7B_1 As System.Windows.Forms.Label
    Public WithEvents PictureBox7B_5 As System.Windows.Forms.PictureBox
    Public WithEvents ComboBox7B_4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label7B_5 As System.Windows.Forms.Label
    Public WithEvents GroupBox7B_1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7B_7 As System.Windows.Forms.Label
    Friend WithEvents Label7B_6 As System.Windows.Forms.Label
    Public WithEvents ComboBox7B_8 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox7B_7 As System.Windows.Forms.ComboBox
    Public WithEvents comboBox7B_6 As System.Windows.Forms.ComboBox
    Public WithEvents PictureBox7B_7 As System.Windows.Forms.PictureBox
    Friend WithEvents Button7B_1 As System.Windows.Forms.Button
    Friend WithEvents Label7B_8 As System.Windows.Forms.Label
    Public WithEvents GroupBox7B_2 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton7B_2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton7B_1 As System.Windows.Forms.RadioButton
    Public WithEvents PictureBox24 As System.Windows.Forms.PictureBox
    Public WithEvents PictureBox23 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label5A As System.Windows.Forms.Label
    Friend WithEvents PictureBox25 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel23 As System.Windows.Forms.Panel
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents PictureBox50 As System.Windows.Forms.PictureBox
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Panel25 As System.Windows.Forms.Panel
    Friend WithEvents Panel24 As System.Windows.Forms.Panel
    Friend WithEvents Panel27 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents ListBox3 As System.Windows.Forms.ListBox
    Friend WithEvents Panel26 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button22 As System.Windows.Forms.Button
End Class
