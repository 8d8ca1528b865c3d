Partial Class FormImposta_APW
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel40 = New System.Windows.Forms.Panel()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label18A = New System.Windows.Forms.Label()
        Me.PictureBox62 = New System.Windows.Forms.PictureBox()
        Me.Panel37 = New System.Windows.Forms.Panel()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Label15A = New System.Windows.Forms.Label()
        Me.PictureBox74 = New System.Windows.Forms.PictureBox()
        Me.Panel41 = New System.Windows.Forms.Panel()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label17A = New System.Windows.Forms.Label()
        Me.PictureBox63 = New System.Windows.Forms.PictureBox()
        Me.Panel1A = New System.Windows.Forms.Panel()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label1A = New System.Windows.Forms.Label()
        Me.PictureBox1A = New System.Windows.Forms.PictureBox()
        Me.Panel42 = New System.Windows.Forms.Panel()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label16A = New System.Windows.Forms.Label()
        Me.PictureBox64 = New System.Windows.Forms.PictureBox()
        Me.Panel38 = New System.Windows.Forms.Panel()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.Label14A = New System.Windows.Forms.Label()
        Me.PictureBox75 = New System.Windows.Forms.PictureBox()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label5A = New System.Windows.Forms.Label()
        Me.PictureBox25 = New System.Windows.Forms.PictureBox()
        Me.Panel39 = New System.Windows.Forms.Panel()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Label13A = New System.Windows.Forms.Label()
        Me.PictureBox76 = New System.Windows.Forms.PictureBox()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label3A = New System.Windows.Forms.Label()
        Me.PictureBox19 = New System.Windows.Forms.PictureBox()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label2A = New System.Windows.Forms.Label()
        Me.PictureBox18 = New System.Windows.Forms.PictureBox()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label4A = New System.Windows.Forms.Label()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label8A = New System.Windows.Forms.Label()
        Me.PictureBox51 = New System.Windows.Forms.PictureBox()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label12A = New System.Windows.Forms.Label()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label9A = New System.Windows.Forms.Label()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label11A = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label7A = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label10A = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label6A = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Button_Exit = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.PictureBox48 = New System.Windows.Forms.PictureBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.PictureBox47 = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.ComboBox_Lingue_APW = New System.Windows.Forms.ComboBox()
        Me.PictureBox35 = New System.Windows.Forms.PictureBox()
        Me.Label5AX = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.PictureBox32 = New System.Windows.Forms.PictureBox()
        Me.PictureBox31 = New System.Windows.Forms.PictureBox()
        Me.PictureBox30 = New System.Windows.Forms.PictureBox()
        Me.PictureBox29 = New System.Windows.Forms.PictureBox()
        Me.PictureBox28 = New System.Windows.Forms.PictureBox()
        Me.PictureBox27 = New System.Windows.Forms.PictureBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.PictureBox49 = New System.Windows.Forms.PictureBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.PictureBox33 = New System.Windows.Forms.PictureBox()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3B_1 = New System.Windows.Forms.PictureBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label3B = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.PictureBox41 = New System.Windows.Forms.PictureBox()
        Me.PictureBox39 = New System.Windows.Forms.PictureBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.PictureBox36 = New System.Windows.Forms.PictureBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.PictureBox17 = New System.Windows.Forms.PictureBox()
        Me.PictureBox16 = New System.Windows.Forms.PictureBox()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.DateTimePicker_stop_1 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker_start_2 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker_stop_2 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker_start_1 = New System.Windows.Forms.DateTimePicker()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.PictureBox40 = New System.Windows.Forms.PictureBox()
        Me.GroupBox_ftp_startTime = New System.Windows.Forms.GroupBox()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Label_ftp_startTime = New System.Windows.Forms.Label()
        Me.DateTimePicker_init_2 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker_init_1 = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox_ftp_periodico = New System.Windows.Forms.GroupBox()
        Me.CheckBox_ftp_periodico = New System.Windows.Forms.CheckBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.ComboBox_Periodo_ftp = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.PictureBox42 = New System.Windows.Forms.PictureBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.PictureBox24 = New System.Windows.Forms.PictureBox()
        Me.PictureBox23 = New System.Windows.Forms.PictureBox()
        Me.GroupBox7B_2 = New System.Windows.Forms.GroupBox()
        Me.RadioButton7B_2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton7B_1 = New System.Windows.Forms.RadioButton()
        Me.comboBox7B_6 = New System.Windows.Forms.ComboBox()
        Me.PictureBox7B_7 = New System.Windows.Forms.PictureBox()
        Me.Button7B_1 = New System.Windows.Forms.Button()
        Me.Label7B_8 = New System.Windows.Forms.Label()
        Me.GroupBox7B_1 = New System.Windows.Forms.GroupBox()
        Me.Label7B_7 = New System.Windows.Forms.Label()
        Me.Label7B_6 = New System.Windows.Forms.Label()
        Me.ComboBox7B_8 = New System.Windows.Forms.ComboBox()
        Me.ComboBox7B_7 = New System.Windows.Forms.ComboBox()
        Me.PictureBox7B_5 = New System.Windows.Forms.PictureBox()
        Me.ComboBox7B_4 = New System.Windows.Forms.ComboBox()
        Me.Label7B_5 = New System.Windows.Forms.Label()
        Me.comboBox7B_5 = New System.Windows.Forms.ComboBox()
        Me.PictureBox7B_1 = New System.Windows.Forms.PictureBox()
        Me.Label7B_1 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.PictureBox34 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.PictureBox53 = New System.Windows.Forms.PictureBox()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.PictureBox44 = New System.Windows.Forms.PictureBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.TextBoxEMAILTEST = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.PictureBox54 = New System.Windows.Forms.PictureBox()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.TextBoxFTPTEST = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.PictureBox45 = New System.Windows.Forms.PictureBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip()
        Me.Label4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker3 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker4 = New System.Windows.Forms.DateTimePicker()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.DateTimePicker5 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker6 = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.PictureBox38 = New System.Windows.Forms.PictureBox()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.PictureBox46 = New System.Windows.Forms.PictureBox()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Button_Reload = New System.Windows.Forms.Button()
        Me.Button_Apply = New System.Windows.Forms.Button()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.IP_gat_3 = New System.Windows.Forms.NumericUpDown()
        Me.IP_gat_2 = New System.Windows.Forms.NumericUpDown()
        Me.IP_gat_1 = New System.Windows.Forms.NumericUpDown()
        Me.IP_gat_0 = New System.Windows.Forms.NumericUpDown()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.IP_sub_3 = New System.Windows.Forms.NumericUpDown()
        Me.IP_sub_2 = New System.Windows.Forms.NumericUpDown()
        Me.IP_sub_1 = New System.Windows.Forms.NumericUpDown()
        Me.IP_sub_0 = New System.Windows.Forms.NumericUpDown()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.IP_addr_3 = New System.Windows.Forms.NumericUpDown()
        Me.IP_addr_2 = New System.Windows.Forms.NumericUpDown()
        Me.IP_addr_1 = New System.Windows.Forms.NumericUpDown()
        Me.IP_addr_0 = New System.Windows.Forms.NumericUpDown()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.PictureBox22 = New System.Windows.Forms.PictureBox()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.IP_dns2_3 = New System.Windows.Forms.NumericUpDown()
        Me.IP_dns2_2 = New System.Windows.Forms.NumericUpDown()
        Me.IP_dns2_1 = New System.Windows.Forms.NumericUpDown()
        Me.IP_dns2_0 = New System.Windows.Forms.NumericUpDown()
        Me.Panel31 = New System.Windows.Forms.Panel()
        Me.IP_dns1_3 = New System.Windows.Forms.NumericUpDown()
        Me.IP_dns1_2 = New System.Windows.Forms.NumericUpDown()
        Me.IP_dns1_1 = New System.Windows.Forms.NumericUpDown()
        Me.IP_dns1_0 = New System.Windows.Forms.NumericUpDown()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Bt_add_manual = New System.Windows.Forms.Button()
        Me.Panel34 = New System.Windows.Forms.Panel()
        Me.DataGridView_wifi = New System.Windows.Forms.DataGridView()
        Me.channel = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.present = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.rssi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.discovery = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.security_type = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ap_adhoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ssid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.PictureBox21 = New System.Windows.Forms.PictureBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.PictureBox37 = New System.Windows.Forms.PictureBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.ListBox3 = New System.Windows.Forms.ListBox()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.PictureBox26 = New System.Windows.Forms.PictureBox()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.PictureBox50 = New System.Windows.Forms.PictureBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1B = New System.Windows.Forms.Panel()
        Me.NumericUpDown_N_IP_modbus = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.PictureBox_ping_url = New System.Windows.Forms.PictureBox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Label1B_2C = New System.Windows.Forms.Label()
        Me.Label1B_2A = New System.Windows.Forms.Label()
        Me.Combo_protocollo_2 = New System.Windows.Forms.ComboBox()
        Me.Label1B_2B = New System.Windows.Forms.Label()
        Me.Numeric_port_number_2 = New System.Windows.Forms.NumericUpDown()
        Me.Numeric_numero_socket_2 = New System.Windows.Forms.NumericUpDown()
        Me.PictureBox20 = New System.Windows.Forms.PictureBox()
        Me.PictureBox43 = New System.Windows.Forms.PictureBox()
        Me.TextBox_url = New System.Windows.Forms.TextBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Label1B_1C = New System.Windows.Forms.Label()
        Me.Label1B_1B = New System.Windows.Forms.Label()
        Me.Numeric_numero_socket_1 = New System.Windows.Forms.NumericUpDown()
        Me.Numeric_port_number_1 = New System.Windows.Forms.NumericUpDown()
        Me.Combo_protocollo_1 = New System.Windows.Forms.ComboBox()
        Me.Label1B_1A = New System.Windows.Forms.Label()
        Me.GroupBox_modulo_ON = New System.Windows.Forms.GroupBox()
        Me.RadioButton_ethernet = New System.Windows.Forms.RadioButton()
        Me.RadioButton_wifi = New System.Windows.Forms.RadioButton()
        Me.modulo_ON = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Button1B = New System.Windows.Forms.Button()
        Me.PictureBox1B = New System.Windows.Forms.PictureBox()
        Me.Label1B = New System.Windows.Forms.Label()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Button29 = New System.Windows.Forms.Button()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Button31 = New System.Windows.Forms.Button()
        Me.PictureBox52 = New System.Windows.Forms.PictureBox()
        Me.PictureBox55 = New System.Windows.Forms.PictureBox()
        Me.PictureBox56 = New System.Windows.Forms.PictureBox()
        Me.PictureBox57 = New System.Windows.Forms.PictureBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label13A_B = New System.Windows.Forms.Label()
        Me.Panel33 = New System.Windows.Forms.Panel()
        Me.DateTimePicker_http_stop_1 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker_http_start_2 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker_http_stop_2 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker_http_start_1 = New System.Windows.Forms.DateTimePicker()
        Me.Button32 = New System.Windows.Forms.Button()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.PictureBox58 = New System.Windows.Forms.PictureBox()
        Me.Button33 = New System.Windows.Forms.Button()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.DateTimePicker_http_init_2 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker_http_init_1 = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.CheckBox_http_periodico = New System.Windows.Forms.CheckBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.GroupBox_http_periodico = New System.Windows.Forms.GroupBox()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Button34 = New System.Windows.Forms.Button()
        Me.PictureBox59 = New System.Windows.Forms.PictureBox()
        Me.Label14A_B = New System.Windows.Forms.Label()
        Me.Panel35 = New System.Windows.Forms.Panel()
        Me.PictureBox60 = New System.Windows.Forms.PictureBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.TextBoxHTTPTEST = New System.Windows.Forms.TextBox()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Button35 = New System.Windows.Forms.Button()
        Me.PictureBox61 = New System.Windows.Forms.PictureBox()
        Me.Label15A_B = New System.Windows.Forms.Label()
        Me.Button36 = New System.Windows.Forms.Button()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Panel36 = New System.Windows.Forms.Panel()
        Me.Panel43 = New System.Windows.Forms.Panel()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Button37 = New System.Windows.Forms.Button()
        Me.PictureBox65 = New System.Windows.Forms.PictureBox()
        Me.PictureBox67 = New System.Windows.Forms.PictureBox()
        Me.PictureBox68 = New System.Windows.Forms.PictureBox()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label16A_B = New System.Windows.Forms.Label()
        Me.Panel44 = New System.Windows.Forms.Panel()
        Me.PictureBox69 = New System.Windows.Forms.PictureBox()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.TextBoxSERVERTEST = New System.Windows.Forms.TextBox()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Button38 = New System.Windows.Forms.Button()
        Me.PictureBox70 = New System.Windows.Forms.PictureBox()
        Me.Label18A_B = New System.Windows.Forms.Label()
        Me.Button39 = New System.Windows.Forms.Button()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Panel45 = New System.Windows.Forms.Panel()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.DateTimePicker13 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker14 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker15 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker16 = New System.Windows.Forms.DateTimePicker()
        Me.Button40 = New System.Windows.Forms.Button()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.PictureBox71 = New System.Windows.Forms.PictureBox()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.Button41 = New System.Windows.Forms.Button()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.DateTimePicker17 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker18 = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Button42 = New System.Windows.Forms.Button()
        Me.PictureBox72 = New System.Windows.Forms.PictureBox()
        Me.Label17A_B = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel40.SuspendLayout()
        CType(Me.PictureBox62, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel37.SuspendLayout()
        CType(Me.PictureBox74, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel41.SuspendLayout()
        CType(Me.PictureBox63, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1A.SuspendLayout()
        CType(Me.PictureBox1A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel42.SuspendLayout()
        CType(Me.PictureBox64, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel38.SuspendLayout()
        CType(Me.PictureBox75, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel22.SuspendLayout()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel39.SuspendLayout()
        CType(Me.PictureBox76, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel16.SuspendLayout()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel10.SuspendLayout()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel12.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel15.SuspendLayout()
        CType(Me.PictureBox51, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel18.SuspendLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel17.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox27, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.PictureBox49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3B_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        CType(Me.PictureBox41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel11.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox40, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_ftp_startTime.SuspendLayout()
        Me.GroupBox_ftp_periodico.SuspendLayout()
        CType(Me.PictureBox42, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel13.SuspendLayout()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7B_2.SuspendLayout()
        CType(Me.PictureBox7B_7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7B_1.SuspendLayout()
        CType(Me.PictureBox7B_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7B_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox34, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel20.SuspendLayout()
        CType(Me.PictureBox53, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.PictureBox44, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel21.SuspendLayout()
        CType(Me.PictureBox54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox45, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip2.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox46, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel30.SuspendLayout()
        CType(Me.IP_gat_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IP_gat_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IP_gat_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IP_gat_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel29.SuspendLayout()
        CType(Me.IP_sub_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IP_sub_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IP_sub_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IP_sub_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel28.SuspendLayout()
        CType(Me.IP_addr_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IP_addr_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IP_addr_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IP_addr_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel24.SuspendLayout()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.Panel32.SuspendLayout()
        CType(Me.IP_dns2_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IP_dns2_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IP_dns2_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IP_dns2_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel31.SuspendLayout()
        CType(Me.IP_dns1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IP_dns1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IP_dns1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IP_dns1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel19.SuspendLayout()
        Me.Panel34.SuspendLayout()
        CType(Me.DataGridView_wifi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel23.SuspendLayout()
        Me.Panel27.SuspendLayout()
        CType(Me.PictureBox37, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        Me.Panel26.SuspendLayout()
        CType(Me.PictureBox26, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        CType(Me.PictureBox50, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1B.SuspendLayout()
        CType(Me.NumericUpDown_N_IP_modbus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_ping_url, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox11.SuspendLayout()
        CType(Me.Numeric_port_number_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Numeric_numero_socket_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox43, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox10.SuspendLayout()
        CType(Me.Numeric_numero_socket_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Numeric_port_number_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_modulo_ON.SuspendLayout()
        CType(Me.PictureBox1B, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox57, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel33.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        CType(Me.PictureBox58, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox_http_periodico.SuspendLayout()
        CType(Me.PictureBox59, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel35.SuspendLayout()
        CType(Me.PictureBox60, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox61, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel36.SuspendLayout()
        Me.Panel43.SuspendLayout()
        CType(Me.PictureBox65, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox67, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox68, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel44.SuspendLayout()
        CType(Me.PictureBox69, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox70, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel45.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        CType(Me.PictureBox71, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        CType(Me.PictureBox72, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Panel40)
        Me.Panel1.Controls.Add(Me.Panel37)
        Me.Panel1.Controls.Add(Me.Panel41)
        Me.Panel1.Controls.Add(Me.Panel1A)
        Me.Panel1.Controls.Add(Me.Panel42)
        Me.Panel1.Controls.Add(Me.Panel38)
        Me.Panel1.Controls.Add(Me.Panel22)
        Me.Panel1.Controls.Add(Me.Panel39)
        Me.Panel1.Controls.Add(Me.Panel16)
        Me.Panel1.Controls.Add(Me.Panel10)
        Me.Panel1.Controls.Add(Me.Panel12)
        Me.Panel1.Controls.Add(Me.Panel15)
        Me.Panel1.Controls.Add(Me.Panel18)
        Me.Panel1.Controls.Add(Me.Panel17)
        Me.Panel1.Controls.Add(Me.Panel8)
        Me.Panel1.Controls.Add(Me.Panel6)
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Location = New System.Drawing.Point(9, 9)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(189, 755)
        Me.Panel1.TabIndex = 0
        '
        'Panel40
        '
        Me.Panel40.Controls.Add(Me.Label92)
        Me.Panel40.Controls.Add(Me.Label18A)
        Me.Panel40.Controls.Add(Me.PictureBox62)
        Me.Panel40.Location = New System.Drawing.Point(0, 592)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Size = New System.Drawing.Size(166, 32)
        Me.Panel40.TabIndex = 168
        '
        'Label92
        '
        Me.Label92.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label92.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.ForeColor = System.Drawing.Color.Red
        Me.Label92.Location = New System.Drawing.Point(17, 9)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(44, 15)
        Me.Label92.TabIndex = 113
        Me.Label92.Text = "40+44"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label92.Visible = False
        '
        'Label18A
        '
        Me.Label18A.BackColor = System.Drawing.Color.Transparent
        Me.Label18A.Location = New System.Drawing.Point(32, 0)
        Me.Label18A.Name = "Label18A"
        Me.Label18A.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label18A.Size = New System.Drawing.Size(130, 32)
        Me.Label18A.TabIndex = 2
        Me.Label18A.Text = "Label18A"
        Me.Label18A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox62
        '
        Me.PictureBox62.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox62.Image = My.Resources.Resources.data_48_question
        Me.PictureBox62.Location = New System.Drawing.Point(2, 2)
        Me.PictureBox62.Name = "PictureBox62"
        Me.PictureBox62.Size = New System.Drawing.Size(28, 28)
        Me.PictureBox62.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox62.TabIndex = 1
        Me.PictureBox62.TabStop = False
        '
        'Panel37
        '
        Me.Panel37.Controls.Add(Me.Label129)
        Me.Panel37.Controls.Add(Me.Label15A)
        Me.Panel37.Controls.Add(Me.PictureBox74)
        Me.Panel37.Location = New System.Drawing.Point(0, 484)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(166, 32)
        Me.Panel37.TabIndex = 165
        '
        'Label129
        '
        Me.Label129.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label129.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.ForeColor = System.Drawing.Color.Red
        Me.Label129.Location = New System.Drawing.Point(17, 9)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(44, 15)
        Me.Label129.TabIndex = 113
        Me.Label129.Text = "37+36"
        Me.Label129.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label129.Visible = False
        '
        'Label15A
        '
        Me.Label15A.BackColor = System.Drawing.Color.Transparent
        Me.Label15A.Location = New System.Drawing.Point(32, 0)
        Me.Label15A.Name = "Label15A"
        Me.Label15A.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label15A.Size = New System.Drawing.Size(130, 32)
        Me.Label15A.TabIndex = 2
        Me.Label15A.Text = "Label15A"
        Me.Label15A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox74
        '
        Me.PictureBox74.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox74.Image = My.Resources.Resources.cloud_dark_48_question
        Me.PictureBox74.Location = New System.Drawing.Point(2, 2)
        Me.PictureBox74.Name = "PictureBox74"
        Me.PictureBox74.Size = New System.Drawing.Size(28, 28)
        Me.PictureBox74.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox74.TabIndex = 1
        Me.PictureBox74.TabStop = False
        '
        'Panel41
        '
        Me.Panel41.Controls.Add(Me.Label94)
        Me.Panel41.Controls.Add(Me.Label17A)
        Me.Panel41.Controls.Add(Me.PictureBox63)
        Me.Panel41.Location = New System.Drawing.Point(0, 561)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(166, 32)
        Me.Panel41.TabIndex = 167
        '
        'Label94
        '
        Me.Label94.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label94.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.ForeColor = System.Drawing.Color.Red
        Me.Label94.Location = New System.Drawing.Point(17, 9)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(44, 15)
        Me.Label94.TabIndex = 3
        Me.Label94.Text = "41+45"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label94.Visible = False
        '
        'Label17A
        '
        Me.Label17A.BackColor = System.Drawing.Color.Transparent
        Me.Label17A.Location = New System.Drawing.Point(32, 0)
        Me.Label17A.Name = "Label17A"
        Me.Label17A.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label17A.Size = New System.Drawing.Size(130, 32)
        Me.Label17A.TabIndex = 2
        Me.Label17A.Text = "Label17A"
        Me.Label17A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox63
        '
        Me.PictureBox63.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox63.Image = My.Resources.Resources.data_48_document
        Me.PictureBox63.Location = New System.Drawing.Point(2, 2)
        Me.PictureBox63.Name = "PictureBox63"
        Me.PictureBox63.Size = New System.Drawing.Size(28, 28)
        Me.PictureBox63.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox63.TabIndex = 1
        Me.PictureBox63.TabStop = False
        '
        'Panel1A
        '
        Me.Panel1A.Controls.Add(Me.Label64)
        Me.Panel1A.Controls.Add(Me.Label1A)
        Me.Panel1A.Controls.Add(Me.PictureBox1A)
        Me.Panel1A.Location = New System.Drawing.Point(0, 0)
        Me.Panel1A.Name = "Panel1A"
        Me.Panel1A.Size = New System.Drawing.Size(168, 32)
        Me.Panel1A.TabIndex = 146
        '
        'Label64
        '
        Me.Label64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.Red
        Me.Label64.Location = New System.Drawing.Point(12, 10)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(53, 15)
        Me.Label64.TabIndex = 113
        Me.Label64.Text = "1A+1B"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label64.Visible = False
        '
        'Label1A
        '
        Me.Label1A.BackColor = System.Drawing.Color.Transparent
        Me.Label1A.Location = New System.Drawing.Point(32, 0)
        Me.Label1A.Name = "Label1A"
        Me.Label1A.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label1A.Size = New System.Drawing.Size(136, 32)
        Me.Label1A.TabIndex = 2
        Me.Label1A.Text = "Label1A"
        Me.Label1A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1A
        '
        Me.PictureBox1A.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1A.Image = My.Resources.Resources.gear1
        Me.PictureBox1A.Location = New System.Drawing.Point(2, 2)
        Me.PictureBox1A.Name = "PictureBox1A"
        Me.PictureBox1A.Size = New System.Drawing.Size(28, 28)
        Me.PictureBox1A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1A.TabIndex = 1
        Me.PictureBox1A.TabStop = False
        '
        'Panel42
        '
        Me.Panel42.Controls.Add(Me.Label99)
        Me.Panel42.Controls.Add(Me.Label16A)
        Me.Panel42.Controls.Add(Me.PictureBox64)
        Me.Panel42.Location = New System.Drawing.Point(0, 528)
        Me.Panel42.Name = "Panel42"
        Me.Panel42.Size = New System.Drawing.Size(166, 32)
        Me.Panel42.TabIndex = 166
        '
        'Label99
        '
        Me.Label99.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label99.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.ForeColor = System.Drawing.Color.Red
        Me.Label99.Location = New System.Drawing.Point(17, 9)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(44, 15)
        Me.Label99.TabIndex = 3
        Me.Label99.Text = "42+43"
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label99.Visible = False
        '
        'Label16A
        '
        Me.Label16A.BackColor = System.Drawing.Color.Transparent
        Me.Label16A.Location = New System.Drawing.Point(32, 0)
        Me.Label16A.Name = "Label16A"
        Me.Label16A.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label16A.Size = New System.Drawing.Size(130, 32)
        Me.Label16A.TabIndex = 2
        Me.Label16A.Text = "Label16A"
        Me.Label16A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox64
        '
        Me.PictureBox64.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox64.Image = My.Resources.Resources.data_48_tools
        Me.PictureBox64.Location = New System.Drawing.Point(2, 2)
        Me.PictureBox64.Name = "PictureBox64"
        Me.PictureBox64.Size = New System.Drawing.Size(28, 28)
        Me.PictureBox64.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox64.TabIndex = 1
        Me.PictureBox64.TabStop = False
        '
        'Panel38
        '
        Me.Panel38.Controls.Add(Me.Label131)
        Me.Panel38.Controls.Add(Me.Label14A)
        Me.Panel38.Controls.Add(Me.PictureBox75)
        Me.Panel38.Location = New System.Drawing.Point(0, 453)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(166, 32)
        Me.Panel38.TabIndex = 164
        '
        'Label131
        '
        Me.Label131.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label131.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label131.ForeColor = System.Drawing.Color.Red
        Me.Label131.Location = New System.Drawing.Point(17, 9)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(44, 15)
        Me.Label131.TabIndex = 3
        Me.Label131.Text = "38+35"
        Me.Label131.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label131.Visible = False
        '
        'Label14A
        '
        Me.Label14A.BackColor = System.Drawing.Color.Transparent
        Me.Label14A.Location = New System.Drawing.Point(32, 0)
        Me.Label14A.Name = "Label14A"
        Me.Label14A.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label14A.Size = New System.Drawing.Size(130, 32)
        Me.Label14A.TabIndex = 2
        Me.Label14A.Text = "Label14A"
        Me.Label14A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox75
        '
        Me.PictureBox75.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox75.Image = My.Resources.Resources.cloud_dark_48_document
        Me.PictureBox75.Location = New System.Drawing.Point(2, 2)
        Me.PictureBox75.Name = "PictureBox75"
        Me.PictureBox75.Size = New System.Drawing.Size(28, 28)
        Me.PictureBox75.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox75.TabIndex = 1
        Me.PictureBox75.TabStop = False
        '
        'Panel22
        '
        Me.Panel22.Controls.Add(Me.Label46)
        Me.Panel22.Controls.Add(Me.Label5A)
        Me.Panel22.Controls.Add(Me.PictureBox25)
        Me.Panel22.Location = New System.Drawing.Point(0, 137)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(168, 32)
        Me.Panel22.TabIndex = 117
        '
        'Label46
        '
        Me.Label46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Red
        Me.Label46.Location = New System.Drawing.Point(12, 10)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(44, 15)
        Me.Label46.TabIndex = 113
        Me.Label46.Text = "22+23"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label46.Visible = False
        '
        'Label5A
        '
        Me.Label5A.BackColor = System.Drawing.Color.Transparent
        Me.Label5A.Location = New System.Drawing.Point(32, 0)
        Me.Label5A.Name = "Label5A"
        Me.Label5A.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label5A.Size = New System.Drawing.Size(136, 32)
        Me.Label5A.TabIndex = 2
        Me.Label5A.Text = "Label5A"
        Me.Label5A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox25
        '
        Me.PictureBox25.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox25.Image = My.Resources.Resources.logo_modbus
        Me.PictureBox25.Location = New System.Drawing.Point(2, 2)
        Me.PictureBox25.Name = "PictureBox25"
        Me.PictureBox25.Size = New System.Drawing.Size(28, 28)
        Me.PictureBox25.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox25.TabIndex = 1
        Me.PictureBox25.TabStop = False
        '
        'Panel39
        '
        Me.Panel39.Controls.Add(Me.Label133)
        Me.Panel39.Controls.Add(Me.Label13A)
        Me.Panel39.Controls.Add(Me.PictureBox76)
        Me.Panel39.Location = New System.Drawing.Point(0, 420)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(166, 32)
        Me.Panel39.TabIndex = 163
        '
        'Label133
        '
        Me.Label133.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label133.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label133.ForeColor = System.Drawing.Color.Red
        Me.Label133.Location = New System.Drawing.Point(17, 9)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(44, 15)
        Me.Label133.TabIndex = 3
        Me.Label133.Text = "39+33"
        Me.Label133.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label133.Visible = False
        '
        'Label13A
        '
        Me.Label13A.BackColor = System.Drawing.Color.Transparent
        Me.Label13A.Location = New System.Drawing.Point(32, 0)
        Me.Label13A.Name = "Label13A"
        Me.Label13A.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label13A.Size = New System.Drawing.Size(130, 32)
        Me.Label13A.TabIndex = 2
        Me.Label13A.Text = "Label13A"
        Me.Label13A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox76
        '
        Me.PictureBox76.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox76.Image = My.Resources.Resources.cloud_dark_48_tools
        Me.PictureBox76.Location = New System.Drawing.Point(2, 2)
        Me.PictureBox76.Name = "PictureBox76"
        Me.PictureBox76.Size = New System.Drawing.Size(28, 28)
        Me.PictureBox76.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox76.TabIndex = 1
        Me.PictureBox76.TabStop = False
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.Label10)
        Me.Panel16.Controls.Add(Me.Label3A)
        Me.Panel16.Controls.Add(Me.PictureBox19)
        Me.Panel16.Location = New System.Drawing.Point(0, 65)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(168, 32)
        Me.Panel16.TabIndex = 118
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(12, 10)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(44, 15)
        Me.Label10.TabIndex = 113
        Me.Label10.Text = "16+19"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label10.Visible = False
        '
        'Label3A
        '
        Me.Label3A.BackColor = System.Drawing.Color.Transparent
        Me.Label3A.Location = New System.Drawing.Point(32, 0)
        Me.Label3A.Name = "Label3A"
        Me.Label3A.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label3A.Size = New System.Drawing.Size(136, 32)
        Me.Label3A.TabIndex = 2
        Me.Label3A.Text = "Label3A"
        Me.Label3A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox19
        '
        Me.PictureBox19.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox19.Image = My.Resources.Resources.wifi_icon_4
        Me.PictureBox19.Location = New System.Drawing.Point(2, 2)
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.Size = New System.Drawing.Size(28, 28)
        Me.PictureBox19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox19.TabIndex = 1
        Me.PictureBox19.TabStop = False
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.Label15)
        Me.Panel10.Controls.Add(Me.Label2A)
        Me.Panel10.Controls.Add(Me.PictureBox18)
        Me.Panel10.Location = New System.Drawing.Point(0, 33)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(168, 32)
        Me.Panel10.TabIndex = 117
        '
        'Label15
        '
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Red
        Me.Label15.Location = New System.Drawing.Point(12, 10)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(44, 15)
        Me.Label15.TabIndex = 113
        Me.Label15.Text = "10+7"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label15.Visible = False
        '
        'Label2A
        '
        Me.Label2A.BackColor = System.Drawing.Color.Transparent
        Me.Label2A.Location = New System.Drawing.Point(32, 0)
        Me.Label2A.Name = "Label2A"
        Me.Label2A.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label2A.Size = New System.Drawing.Size(136, 32)
        Me.Label2A.TabIndex = 2
        Me.Label2A.Text = "Label2A"
        Me.Label2A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox18
        '
        Me.PictureBox18.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox18.Image = My.Resources.Resources.client_network
        Me.PictureBox18.Location = New System.Drawing.Point(2, 2)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(28, 28)
        Me.PictureBox18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox18.TabIndex = 1
        Me.PictureBox18.TabStop = False
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.Label39)
        Me.Panel12.Controls.Add(Me.Label4A)
        Me.Panel12.Controls.Add(Me.PictureBox6)
        Me.Panel12.Location = New System.Drawing.Point(0, 105)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(168, 32)
        Me.Panel12.TabIndex = 116
        '
        'Label39
        '
        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Red
        Me.Label39.Location = New System.Drawing.Point(12, 10)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(44, 15)
        Me.Label39.TabIndex = 113
        Me.Label39.Text = "12+13"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label39.Visible = False
        '
        'Label4A
        '
        Me.Label4A.BackColor = System.Drawing.Color.Transparent
        Me.Label4A.Location = New System.Drawing.Point(32, 0)
        Me.Label4A.Name = "Label4A"
        Me.Label4A.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label4A.Size = New System.Drawing.Size(136, 32)
        Me.Label4A.TabIndex = 2
        Me.Label4A.Text = "Label4A"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
