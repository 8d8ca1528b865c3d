Partial Class FormImposta_AP
    Inherits System.Windows.Forms.Form

    Friend WithEvents DateTimePicker8B_4 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker8B_3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker8B_1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label8B_3 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker8B_2 As System.Windows.Forms.DateTimePicker
    Public WithEvents Button8B_1 As System.Windows.Forms.Button
    Public WithEvents RichTextBox8B_1 As System.Windows.Forms.RichTextBox
    Public WithEvents GroupBox7B_2 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton7B_2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton7B_1 As System.Windows.Forms.RadioButton
    Public WithEvents ListView4B_1 As System.Windows.Forms.ListView
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Button4B_2 As System.Windows.Forms.Button
    Private WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents comboBox7B_5 As System.Windows.Forms.ComboBox
    Public WithEvents comboBox7B_6 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox7B_8 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox7B_7 As System.Windows.Forms.ComboBox
    Friend WithEvents StatusStrip2 As System.Windows.Forms.StatusStrip
    Friend WithEvents Label4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Button6B_1 As System.Windows.Forms.Button
    Public WithEvents PictureBox4B_1W As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox8B_1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button8B_2 As System.Windows.Forms.Button
    Public WithEvents Label8B_1 As System.Windows.Forms.Label
    Friend WithEvents Label1B_19B As System.Windows.Forms.Label
    Friend WithEvents Label1B_19A As System.Windows.Forms.Label
    Public WithEvents CheckBox3B_6 As System.Windows.Forms.CheckBox
    Friend WithEvents Label3B_6 As System.Windows.Forms.Label
    Public WithEvents PictureBox3B_6 As System.Windows.Forms.PictureBox
    Public WithEvents ComboBox3B_6 As System.Windows.Forms.ComboBox
    Public WithEvents CheckBox3B_5 As System.Windows.Forms.CheckBox
    Friend WithEvents Label3B_5 As System.Windows.Forms.Label
    Public WithEvents PictureBox3B_5 As System.Windows.Forms.PictureBox
    Public WithEvents ComboBox3B_5 As System.Windows.Forms.ComboBox
    Public WithEvents CheckBox3B_4 As System.Windows.Forms.CheckBox
    Friend WithEvents Label3B_4 As System.Windows.Forms.Label
    Public WithEvents PictureBox3B_4 As System.Windows.Forms.PictureBox
End Class
