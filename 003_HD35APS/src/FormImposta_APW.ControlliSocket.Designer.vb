Partial Class FormImposta_APW
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button28 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox_modulo_ON As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton_ethernet As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_wifi As System.Windows.Forms.RadioButton
    Friend WithEvents modulo_ON As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Numeric_numero_socket_2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Numeric_numero_socket_1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Numeric_port_number_2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Numeric_port_number_1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Combo_protocollo_2 As System.Windows.Forms.ComboBox
    Friend WithEvents Combo_protocollo_1 As System.Windows.Forms.ComboBox
    Public WithEvents PictureBox43 As System.Windows.Forms.PictureBox
    Public WithEvents PictureBox20 As System.Windows.Forms.PictureBox
    Public WithEvents PictureBox_ping_url As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1B_2C As System.Windows.Forms.Label
    Friend WithEvents Label1B_2B As System.Windows.Forms.Label
    Friend WithEvents TextBox_url As System.Windows.Forms.TextBox
    Friend WithEvents Label1B_1C As System.Windows.Forms.Label
    Friend WithEvents Label1B_1B As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown_N_IP_modbus As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents channel As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents present As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents rssi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents discovery As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents security_type As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ap_adhoc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ssid As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents PictureBox48 As System.Windows.Forms.PictureBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Public WithEvents PictureBox49 As System.Windows.Forms.PictureBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Public WithEvents Bt_add_manual As System.Windows.Forms.Button
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Button29 As System.Windows.Forms.Button
    Friend WithEvents Label49 As System.Windows.Forms.Label
End Class
