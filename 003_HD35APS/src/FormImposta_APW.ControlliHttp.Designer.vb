Partial Class FormImposta_APW
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button31 As Button
    Friend WithEvents PictureBox52 As PictureBox
    Friend WithEvents PictureBox55 As PictureBox
    Friend WithEvents PictureBox56 As PictureBox
    Friend WithEvents PictureBox57 As PictureBox
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents Label51 As Label
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents Label53 As Label
    Friend WithEvents TextBox17 As TextBox
    Friend WithEvents Label63 As Label
    Friend WithEvents Label13A_B As Label
    Friend WithEvents Panel33 As Panel
    Friend WithEvents DateTimePicker_http_stop_1 As DateTimePicker
    Friend WithEvents DateTimePicker_http_start_2 As DateTimePicker
    Friend WithEvents DateTimePicker_http_stop_2 As DateTimePicker
    Friend WithEvents DateTimePicker_http_start_1 As DateTimePicker
    Friend WithEvents Button32 As Button
    Friend WithEvents Label66 As Label
    Friend WithEvents Label72 As Label
    Friend WithEvents GroupBox9 As GroupBox
    Friend WithEvents PictureBox58 As PictureBox
    Friend WithEvents Button33 As Button
    Friend WithEvents Label73 As Label
    Friend WithEvents DateTimePicker_http_init_2 As DateTimePicker
    Friend WithEvents DateTimePicker_http_init_1 As DateTimePicker
    Friend WithEvents GroupBox12 As GroupBox
    Friend WithEvents CheckBox_http_periodico As CheckBox
    Friend WithEvents Label74 As Label
    Friend WithEvents ComboBox4 As ComboBox
    Friend WithEvents GroupBox_http_periodico As GroupBox
    Friend WithEvents Label75 As Label
    Friend WithEvents Button34 As Button
    Friend WithEvents PictureBox59 As PictureBox
    Friend WithEvents Label14A_B As Label
    Friend WithEvents Panel35 As Panel
    Friend WithEvents PictureBox60 As PictureBox
    Friend WithEvents Label77 As Label
    Friend WithEvents TextBoxHTTPTEST As TextBox
    Friend WithEvents Label89 As Label
    Friend WithEvents Button35 As Button
    Friend WithEvents PictureBox61 As PictureBox
    Friend WithEvents Label15A_B As Label
    Friend WithEvents Button36 As Button
End Class
