Partial Class FormImposta_AP
    Inherits System.Windows.Forms.Form

    Public WithEvents ComboBox3B_3 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox4B_1 As System.Windows.Forms.ComboBox
    Public WithEvents TextBox6B_1 As System.Windows.Forms.TextBox
    Public WithEvents ComboBox7B_1 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox7B_4 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox7B_3 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox7B_2 As System.Windows.Forms.ComboBox
    Public WithEvents GroupBox7B_1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2B_3 As System.Windows.Forms.GroupBox
    Public WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label1B_17A As System.Windows.Forms.Label
    Friend WithEvents Label1B_17B As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Public WithEvents PictureBox2B_8 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox2B_4 As System.Windows.Forms.GroupBox
    Public WithEvents PictureBox2B_9 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox2B_5 As System.Windows.Forms.GroupBox
    Friend WithEvents Ch As System.Windows.Forms.ColumnHeader
    Friend WithEvents Packet As System.Windows.Forms.ColumnHeader
    Friend WithEvents RSSI As System.Windows.Forms.ColumnHeader
    Friend WithEvents n_RSSI As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1B_18B As System.Windows.Forms.Label
    Friend WithEvents Label1B_18A As System.Windows.Forms.Label
    Public WithEvents CheckBox3B_1 As System.Windows.Forms.CheckBox
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Public WithEvents CheckBox3B_3 As System.Windows.Forms.CheckBox
    Public WithEvents CheckBox3B_2 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel8A As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label8A As System.Windows.Forms.Label
    Friend WithEvents PictureBox8A As System.Windows.Forms.PictureBox
    Friend WithEvents Panel8B As System.Windows.Forms.Panel
    Friend WithEvents RadioButton8B_2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8B_1 As System.Windows.Forms.RadioButton
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Label8B_4 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label8B As System.Windows.Forms.Label
End Class
