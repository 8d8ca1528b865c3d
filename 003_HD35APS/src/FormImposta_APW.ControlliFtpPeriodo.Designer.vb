Partial Class FormImposta_APW
    Inherits System.Windows.Forms.Form

    Friend WithEvents ComboBox_Periodo_ftp As System.Windows.Forms.ComboBox
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Public WithEvents PictureBox38 As System.Windows.Forms.PictureBox
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents PictureBox46 As System.Windows.Forms.PictureBox
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Public WithEvents Button_Reload As System.Windows.Forms.Button
    Public WithEvents Button_Apply As System.Windows.Forms.Button
    Public WithEvents PictureBox47 As System.Windows.Forms.PictureBox
    Friend WithEvents ComboBox_Lingue_APW As System.Windows.Forms.ComboBox
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Public WithEvents Label95 As System.Windows.Forms.Label
    Public WithEvents PictureBox53 As System.Windows.Forms.PictureBox
    Public WithEvents PictureBox54 As System.Windows.Forms.PictureBox
    Public WithEvents Label98 As System.Windows.Forms.Label
    Public WithEvents TextBoxFTPTEST As System.Windows.Forms.TextBox
    Public WithEvents CheckBox_ftp_periodico As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker_stop_1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker_start_2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker_stop_2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker_start_1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker4 As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker5 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker6 As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Public WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
End Class
