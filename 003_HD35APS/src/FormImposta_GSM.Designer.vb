<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormImposta_GSM
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.TextBox29 = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.ComboBox_Lingue_GSM = New System.Windows.Forms.ComboBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.TextKeywordSms = New System.Windows.Forms.TextBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.Label5A = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.DateTimePicker5 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker6 = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker3 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker4 = New System.Windows.Forms.DateTimePicker()
        Me.Label3B = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.GroupBox_ftp_periodico = New System.Windows.Forms.GroupBox()
        Me.CheckBox_ftp_periodico = New System.Windows.Forms.CheckBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.ComboBox_Periodo_ftp = New System.Windows.Forms.ComboBox()
        Me.GroupBox_ftp_startTime = New System.Windows.Forms.GroupBox()
        Me.DateTimePicker_init_1 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker_init_2 = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.DateTimePicker_start_1 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker_start_2 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker_stop_1 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker_stop_2 = New System.Windows.Forms.DateTimePicker()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Button_server = New System.Windows.Forms.Button()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.TextBox31 = New System.Windows.Forms.TextBox()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.CheckBox_http_periodico = New System.Windows.Forms.CheckBox()
        Me.ComboBox_Periodo_http = New System.Windows.Forms.ComboBox()
        Me.GroupBox_http_startTime = New System.Windows.Forms.GroupBox()
        Me.DateTimePicker_http_init_1 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker_http_init_2 = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.DateTimePicker_http_start_1 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker_http_start_2 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker_http_stop_1 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker_http_stop_2 = New System.Windows.Forms.DateTimePicker()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Button_test_sms = New System.Windows.Forms.Button()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Button_test_email = New System.Windows.Forms.Button()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.Button_test_ftp = New System.Windows.Forms.Button()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.Button_test_http = New System.Windows.Forms.Button()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button_Reload = New System.Windows.Forms.Button()
        Me.Button_Apply = New System.Windows.Forms.Button()
        Me.Button_Exit = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        Me.TabControl1.Location = New System.Drawing.Point(6, 6)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(636, 436)
        Me.Controls.Add(Me.TabControl1)
        Me.TabPage1.Name = "TabPage1"
        Me.TabControl1.TabPages.Add(Me.TabPage1)
        Me.TabPage2.Name = "TabPage2"
        Me.TabControl1.TabPages.Add(Me.TabPage2)
        Me.TabPage3.Name = "TabPage3"
        Me.TabControl1.TabPages.Add(Me.TabPage3)
        Me.TabPage4.Name = "TabPage4"
        Me.TabControl1.TabPages.Add(Me.TabPage4)
        Me.TabPage5.Name = "TabPage5"
        Me.TabControl1.TabPages.Add(Me.TabPage5)
        Me.Label2.Location = New System.Drawing.Point(8, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(290, 18)
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.Label38.Location = New System.Drawing.Point(8, 37)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(140, 18)
        Me.TabPage1.Controls.Add(Me.Label38)
        Me.TextBox29.Location = New System.Drawing.Point(153, 34)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(150, 20)
        Me.TabPage1.Controls.Add(Me.TextBox29)
        Me.Label37.Location = New System.Drawing.Point(8, 63)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(140, 18)
        Me.TabPage1.Controls.Add(Me.Label37)
        Me.TextBox30.Location = New System.Drawing.Point(153, 60)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Size = New System.Drawing.Size(150, 20)
        Me.TabPage1.Controls.Add(Me.TextBox30)
        Me.Label15.Location = New System.Drawing.Point(8, 89)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(140, 18)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TextBox3.Location = New System.Drawing.Point(153, 86)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(150, 20)
        Me.TabPage1.Controls.Add(Me.TextBox3)
        Me.Label14.Location = New System.Drawing.Point(8, 115)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(140, 18)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TextBox4.Location = New System.Drawing.Point(153, 112)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(150, 20)
        Me.TabPage1.Controls.Add(Me.TextBox4)
        Me.Label88.Location = New System.Drawing.Point(8, 141)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(140, 18)
        Me.TabPage1.Controls.Add(Me.Label88)
        Me.ComboBox_Lingue_GSM.Location = New System.Drawing.Point(153, 138)
        Me.ComboBox_Lingue_GSM.Name = "ComboBox_Lingue_GSM"
        Me.ComboBox_Lingue_GSM.Size = New System.Drawing.Size(150, 21)
        Me.ComboBox_Lingue_GSM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TabPage1.Controls.Add(Me.ComboBox_Lingue_GSM)
        Me.Label65.Location = New System.Drawing.Point(320, 11)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(290, 18)
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabPage1.Controls.Add(Me.Label65)
        Me.Label35.Location = New System.Drawing.Point(320, 37)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(140, 18)
        Me.TabPage1.Controls.Add(Me.Label35)
        Me.TextBox22.Location = New System.Drawing.Point(465, 34)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(150, 20)
        Me.TabPage1.Controls.Add(Me.TextBox22)
        Me.Label34.Location = New System.Drawing.Point(320, 63)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(140, 18)
        Me.TabPage1.Controls.Add(Me.Label34)
        Me.TextBox21.Location = New System.Drawing.Point(465, 60)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(150, 20)
        Me.TabPage1.Controls.Add(Me.TextBox21)
        Me.Label33.Location = New System.Drawing.Point(320, 89)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(140, 18)
        Me.TabPage1.Controls.Add(Me.Label33)
        Me.TextBox20.Location = New System.Drawing.Point(465, 86)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(150, 20)
        Me.TabPage1.Controls.Add(Me.TextBox20)
        Me.Label31.Location = New System.Drawing.Point(320, 115)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(140, 18)
        Me.TabPage1.Controls.Add(Me.Label31)
        Me.TextBox19.Location = New System.Drawing.Point(465, 112)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(150, 20)
        Me.TabPage1.Controls.Add(Me.TextBox19)
        Me.Label45.Location = New System.Drawing.Point(320, 141)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(140, 18)
        Me.TabPage1.Controls.Add(Me.Label45)
        Me.TextKeywordSms.Location = New System.Drawing.Point(465, 138)
        Me.TextKeywordSms.Name = "TextKeywordSms"
        Me.TextKeywordSms.Size = New System.Drawing.Size(150, 20)
        Me.TabPage1.Controls.Add(Me.TextKeywordSms)
        Me.CheckBox6.Location = New System.Drawing.Point(320, 164)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(290, 20)
        Me.TabPage1.Controls.Add(Me.CheckBox6)
        Me.CheckBox5.Location = New System.Drawing.Point(320, 190)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(290, 20)
        Me.TabPage1.Controls.Add(Me.CheckBox5)
        Me.Label5A.Location = New System.Drawing.Point(8, 11)
        Me.Label5A.Name = "Label5A"
        Me.Label5A.Size = New System.Drawing.Size(290, 18)
        Me.Label5A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabPage2.Controls.Add(Me.Label5A)
        Me.Label18.Location = New System.Drawing.Point(8, 37)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(140, 18)
        Me.TabPage2.Controls.Add(Me.Label18)
        Me.TextBox7.Location = New System.Drawing.Point(153, 34)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(150, 20)
        Me.TabPage2.Controls.Add(Me.TextBox7)
        Me.Label12.Location = New System.Drawing.Point(8, 63)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(140, 18)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TextBox1.Location = New System.Drawing.Point(153, 60)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(150, 20)
        Me.TabPage2.Controls.Add(Me.TextBox1)
        Me.Label13.Location = New System.Drawing.Point(8, 89)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(140, 18)
        Me.TabPage2.Controls.Add(Me.Label13)
        Me.TextBox2.Location = New System.Drawing.Point(153, 86)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(150, 20)
        Me.TabPage2.Controls.Add(Me.TextBox2)
        Me.Label16.Location = New System.Drawing.Point(8, 115)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(140, 18)
        Me.TabPage2.Controls.Add(Me.Label16)
        Me.TextBox5.Location = New System.Drawing.Point(153, 112)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(150, 20)
        Me.TabPage2.Controls.Add(Me.TextBox5)
        Me.Label17.Location = New System.Drawing.Point(8, 141)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(140, 18)
        Me.TabPage2.Controls.Add(Me.Label17)
        Me.TextBox6.Location = New System.Drawing.Point(153, 138)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(150, 20)
        Me.TabPage2.Controls.Add(Me.TextBox6)
        Me.CheckBox1.Location = New System.Drawing.Point(8, 164)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(290, 20)
        Me.TabPage2.Controls.Add(Me.CheckBox1)
        Me.Label110.Location = New System.Drawing.Point(8, 193)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(140, 18)
        Me.TabPage2.Controls.Add(Me.Label110)
        Me.ComboBox4.Location = New System.Drawing.Point(153, 190)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(150, 21)
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TabPage2.Controls.Add(Me.ComboBox4)
        Me.Label63.Location = New System.Drawing.Point(8, 219)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(140, 18)
        Me.TabPage2.Controls.Add(Me.Label63)
        Me.ComboBox2.Location = New System.Drawing.Point(153, 216)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(150, 21)
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TabPage2.Controls.Add(Me.ComboBox2)
        Me.Label29.Location = New System.Drawing.Point(320, 11)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(290, 18)
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabPage2.Controls.Add(Me.Label29)
        Me.Label25.Location = New System.Drawing.Point(320, 37)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(140, 18)
        Me.TabPage2.Controls.Add(Me.Label25)
        Me.TextBox13.Location = New System.Drawing.Point(465, 34)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(150, 20)
        Me.TabPage2.Controls.Add(Me.TextBox13)
        Me.Label26.Location = New System.Drawing.Point(320, 63)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(140, 18)
        Me.TabPage2.Controls.Add(Me.Label26)
        Me.TextBox14.Location = New System.Drawing.Point(465, 60)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(150, 20)
        Me.TabPage2.Controls.Add(Me.TextBox14)
        Me.Label27.Location = New System.Drawing.Point(320, 89)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(140, 18)
        Me.TabPage2.Controls.Add(Me.Label27)
        Me.TextBox15.Location = New System.Drawing.Point(465, 86)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(150, 20)
        Me.TabPage2.Controls.Add(Me.TextBox15)
        Me.Label28.Location = New System.Drawing.Point(320, 115)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(140, 18)
        Me.TabPage2.Controls.Add(Me.Label28)
        Me.TextBox16.Location = New System.Drawing.Point(465, 112)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(150, 20)
        Me.TabPage2.Controls.Add(Me.TextBox16)
        Me.CheckBox3.Location = New System.Drawing.Point(320, 138)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(290, 20)
        Me.TabPage2.Controls.Add(Me.CheckBox3)
        Me.CheckBox4.Location = New System.Drawing.Point(320, 164)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(290, 20)
        Me.TabPage2.Controls.Add(Me.CheckBox4)
        Me.Label87.Location = New System.Drawing.Point(8, 271)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(290, 18)
        Me.Label87.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabPage2.Controls.Add(Me.Label87)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 294)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(190, 100)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.CheckBox2.Location = New System.Drawing.Point(8, 18)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(170, 20)
        Me.GroupBox4.Controls.Add(Me.CheckBox2)
        Me.Label62.Location = New System.Drawing.Point(8, 44)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(170, 18)
        Me.GroupBox4.Controls.Add(Me.Label62)
        Me.ComboBox1.Location = New System.Drawing.Point(8, 64)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(170, 21)
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GroupBox4.Controls.Add(Me.ComboBox1)
        Me.GroupBox3.Location = New System.Drawing.Point(204, 294)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(190, 100)
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.DateTimePicker5.Location = New System.Drawing.Point(8, 20)
        Me.DateTimePicker5.Name = "DateTimePicker5"
        Me.DateTimePicker5.Size = New System.Drawing.Size(170, 20)
        Me.GroupBox3.Controls.Add(Me.DateTimePicker5)
        Me.DateTimePicker6.Location = New System.Drawing.Point(8, 48)
        Me.DateTimePicker6.Name = "DateTimePicker6"
        Me.DateTimePicker6.Size = New System.Drawing.Size(170, 20)
        Me.DateTimePicker6.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker6.ShowUpDown = True
        Me.GroupBox3.Controls.Add(Me.DateTimePicker6)
        Me.GroupBox2.Location = New System.Drawing.Point(400, 294)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(216, 100)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.DateTimePicker1.Location = New System.Drawing.Point(8, 20)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(100, 20)
        Me.GroupBox2.Controls.Add(Me.DateTimePicker1)
        Me.DateTimePicker2.Location = New System.Drawing.Point(110, 20)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(100, 20)
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker2.ShowUpDown = True
        Me.GroupBox2.Controls.Add(Me.DateTimePicker2)
        Me.DateTimePicker3.Location = New System.Drawing.Point(8, 48)
        Me.DateTimePicker3.Name = "DateTimePicker3"
        Me.DateTimePicker3.Size = New System.Drawing.Size(100, 20)
        Me.GroupBox2.Controls.Add(Me.DateTimePicker3)
        Me.DateTimePicker4.Location = New System.Drawing.Point(110, 48)
        Me.DateTimePicker4.Name = "DateTimePicker4"
        Me.DateTimePicker4.Size = New System.Drawing.Size(100, 20)
        Me.DateTimePicker4.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker4.ShowUpDown = True
        Me.GroupBox2.Controls.Add(Me.DateTimePicker4)
        Me.Label3B.Location = New System.Drawing.Point(8, 11)
        Me.Label3B.Name = "Label3B"
        Me.Label3B.Size = New System.Drawing.Size(290, 18)
        Me.Label3B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabPage3.Controls.Add(Me.Label3B)
        Me.Label19.Location = New System.Drawing.Point(8, 37)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(140, 18)
        Me.TabPage3.Controls.Add(Me.Label19)
        Me.TextBox8.Location = New System.Drawing.Point(153, 34)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(150, 20)
        Me.TabPage3.Controls.Add(Me.TextBox8)
        Me.Label20.Location = New System.Drawing.Point(8, 63)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(140, 18)
        Me.TabPage3.Controls.Add(Me.Label20)
        Me.TextBox9.Location = New System.Drawing.Point(153, 60)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(150, 20)
        Me.TabPage3.Controls.Add(Me.TextBox9)
        Me.Label21.Location = New System.Drawing.Point(8, 89)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(140, 18)
        Me.TabPage3.Controls.Add(Me.Label21)
        Me.TextBox10.Location = New System.Drawing.Point(153, 86)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(150, 20)
        Me.TabPage3.Controls.Add(Me.TextBox10)
        Me.Label22.Location = New System.Drawing.Point(8, 115)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(140, 18)
        Me.TabPage3.Controls.Add(Me.Label22)
        Me.TextBox11.Location = New System.Drawing.Point(153, 112)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(150, 20)
        Me.TabPage3.Controls.Add(Me.TextBox11)
        Me.Label23.Location = New System.Drawing.Point(8, 141)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(140, 18)
        Me.TabPage3.Controls.Add(Me.Label23)
        Me.TextBox12.Location = New System.Drawing.Point(153, 138)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(150, 20)
        Me.TabPage3.Controls.Add(Me.TextBox12)
        Me.Label64.Location = New System.Drawing.Point(8, 167)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(140, 18)
        Me.TabPage3.Controls.Add(Me.Label64)
        Me.ComboBox3.Location = New System.Drawing.Point(153, 164)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(150, 21)
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TabPage3.Controls.Add(Me.ComboBox3)
        Me.Label36.Location = New System.Drawing.Point(8, 219)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(290, 18)
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabPage3.Controls.Add(Me.Label36)
        Me.GroupBox_ftp_periodico.Location = New System.Drawing.Point(8, 242)
        Me.GroupBox_ftp_periodico.Name = "GroupBox_ftp_periodico"
        Me.GroupBox_ftp_periodico.Size = New System.Drawing.Size(190, 100)
        Me.TabPage3.Controls.Add(Me.GroupBox_ftp_periodico)
        Me.CheckBox_ftp_periodico.Location = New System.Drawing.Point(8, 18)
        Me.CheckBox_ftp_periodico.Name = "CheckBox_ftp_periodico"
        Me.CheckBox_ftp_periodico.Size = New System.Drawing.Size(170, 20)
        Me.GroupBox_ftp_periodico.Controls.Add(Me.CheckBox_ftp_periodico)
        Me.Label57.Location = New System.Drawing.Point(8, 44)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(170, 18)
        Me.GroupBox_ftp_periodico.Controls.Add(Me.Label57)
        Me.ComboBox_Periodo_ftp.Location = New System.Drawing.Point(8, 64)
        Me.ComboBox_Periodo_ftp.Name = "ComboBox_Periodo_ftp"
        Me.ComboBox_Periodo_ftp.Size = New System.Drawing.Size(170, 21)
        Me.ComboBox_Periodo_ftp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GroupBox_ftp_periodico.Controls.Add(Me.ComboBox_Periodo_ftp)
        Me.GroupBox_ftp_startTime.Location = New System.Drawing.Point(204, 242)
        Me.GroupBox_ftp_startTime.Name = "GroupBox_ftp_startTime"
        Me.GroupBox_ftp_startTime.Size = New System.Drawing.Size(190, 100)
        Me.TabPage3.Controls.Add(Me.GroupBox_ftp_startTime)
        Me.DateTimePicker_init_1.Location = New System.Drawing.Point(8, 20)
        Me.DateTimePicker_init_1.Name = "DateTimePicker_init_1"
        Me.DateTimePicker_init_1.Size = New System.Drawing.Size(170, 20)
        Me.GroupBox_ftp_startTime.Controls.Add(Me.DateTimePicker_init_1)
        Me.DateTimePicker_init_2.Location = New System.Drawing.Point(8, 48)
        Me.DateTimePicker_init_2.Name = "DateTimePicker_init_2"
        Me.DateTimePicker_init_2.Size = New System.Drawing.Size(170, 20)
        Me.DateTimePicker_init_2.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker_init_2.ShowUpDown = True
        Me.GroupBox_ftp_startTime.Controls.Add(Me.DateTimePicker_init_2)
        Me.GroupBox1.Location = New System.Drawing.Point(400, 242)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(216, 100)
        Me.TabPage3.Controls.Add(Me.GroupBox1)
        Me.DateTimePicker_start_1.Location = New System.Drawing.Point(8, 20)
        Me.DateTimePicker_start_1.Name = "DateTimePicker_start_1"
        Me.DateTimePicker_start_1.Size = New System.Drawing.Size(100, 20)
        Me.GroupBox1.Controls.Add(Me.DateTimePicker_start_1)
        Me.DateTimePicker_start_2.Location = New System.Drawing.Point(110, 20)
        Me.DateTimePicker_start_2.Name = "DateTimePicker_start_2"
        Me.DateTimePicker_start_2.Size = New System.Drawing.Size(100, 20)
        Me.DateTimePicker_start_2.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker_start_2.ShowUpDown = True
        Me.GroupBox1.Controls.Add(Me.DateTimePicker_start_2)
        Me.DateTimePicker_stop_1.Location = New System.Drawing.Point(8, 48)
        Me.DateTimePicker_stop_1.Name = "DateTimePicker_stop_1"
        Me.DateTimePicker_stop_1.Size = New System.Drawing.Size(100, 20)
        Me.GroupBox1.Controls.Add(Me.DateTimePicker_stop_1)
        Me.DateTimePicker_stop_2.Location = New System.Drawing.Point(110, 48)
        Me.DateTimePicker_stop_2.Name = "DateTimePicker_stop_2"
        Me.DateTimePicker_stop_2.Size = New System.Drawing.Size(100, 20)
        Me.DateTimePicker_stop_2.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker_stop_2.ShowUpDown = True
        Me.GroupBox1.Controls.Add(Me.DateTimePicker_stop_2)
        Me.Label104.Location = New System.Drawing.Point(8, 11)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(290, 18)
        Me.Label104.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabPage4.Controls.Add(Me.Label104)
        Me.Label101.Location = New System.Drawing.Point(8, 37)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(140, 18)
        Me.TabPage4.Controls.Add(Me.Label101)
        Me.TextBox17.Location = New System.Drawing.Point(153, 34)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(150, 20)
        Me.TabPage4.Controls.Add(Me.TextBox17)
        Me.Label102.Location = New System.Drawing.Point(8, 63)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(140, 18)
        Me.TabPage4.Controls.Add(Me.Label102)
        Me.NumericUpDown1.Location = New System.Drawing.Point(153, 60)
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(150, 20)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.TabPage4.Controls.Add(Me.NumericUpDown1)
        Me.Label106.Location = New System.Drawing.Point(8, 89)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(140, 18)
        Me.TabPage4.Controls.Add(Me.Label106)
        Me.Label107.Location = New System.Drawing.Point(153, 86)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(150, 20)
        Me.TabPage4.Controls.Add(Me.Label107)
        Me.Label108.Location = New System.Drawing.Point(153, 115)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(150, 18)
        Me.TabPage4.Controls.Add(Me.Label108)
        Me.Button_server.Location = New System.Drawing.Point(8, 138)
        Me.Button_server.Name = "Button_server"
        Me.Button_server.Size = New System.Drawing.Size(140, 24)
        Me.TabPage4.Controls.Add(Me.Button_server)
        Me.Label128.Location = New System.Drawing.Point(320, 11)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(290, 18)
        Me.Label128.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabPage4.Controls.Add(Me.Label128)
        Me.Label127.Location = New System.Drawing.Point(320, 37)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(140, 18)
        Me.TabPage4.Controls.Add(Me.Label127)
        Me.TextBox31.Location = New System.Drawing.Point(465, 34)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.Size = New System.Drawing.Size(150, 20)
        Me.TabPage4.Controls.Add(Me.TextBox31)
        Me.Label126.Location = New System.Drawing.Point(320, 63)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(140, 18)
        Me.TabPage4.Controls.Add(Me.Label126)
        Me.TextBox27.Location = New System.Drawing.Point(465, 60)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(150, 20)
        Me.TabPage4.Controls.Add(Me.TextBox27)
        Me.Label125.Location = New System.Drawing.Point(320, 89)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(140, 18)
        Me.TabPage4.Controls.Add(Me.Label125)
        Me.TextBox26.Location = New System.Drawing.Point(465, 86)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(150, 20)
        Me.TabPage4.Controls.Add(Me.TextBox26)
        Me.Label116.Location = New System.Drawing.Point(8, 193)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(290, 18)
        Me.Label116.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabPage4.Controls.Add(Me.Label116)
        Me.CheckBox_http_periodico.Location = New System.Drawing.Point(8, 216)
        Me.CheckBox_http_periodico.Name = "CheckBox_http_periodico"
        Me.CheckBox_http_periodico.Size = New System.Drawing.Size(190, 20)
        Me.TabPage4.Controls.Add(Me.CheckBox_http_periodico)
        Me.ComboBox_Periodo_http.Location = New System.Drawing.Point(8, 242)
        Me.ComboBox_Periodo_http.Name = "ComboBox_Periodo_http"
        Me.ComboBox_Periodo_http.Size = New System.Drawing.Size(170, 21)
        Me.ComboBox_Periodo_http.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TabPage4.Controls.Add(Me.ComboBox_Periodo_http)
        Me.GroupBox_http_startTime.Location = New System.Drawing.Point(204, 216)
        Me.GroupBox_http_startTime.Name = "GroupBox_http_startTime"
        Me.GroupBox_http_startTime.Size = New System.Drawing.Size(190, 100)
        Me.TabPage4.Controls.Add(Me.GroupBox_http_startTime)
        Me.DateTimePicker_http_init_1.Location = New System.Drawing.Point(8, 20)
        Me.DateTimePicker_http_init_1.Name = "DateTimePicker_http_init_1"
        Me.DateTimePicker_http_init_1.Size = New System.Drawing.Size(170, 20)
        Me.GroupBox_http_startTime.Controls.Add(Me.DateTimePicker_http_init_1)
        Me.DateTimePicker_http_init_2.Location = New System.Drawing.Point(8, 48)
        Me.DateTimePicker_http_init_2.Name = "DateTimePicker_http_init_2"
        Me.DateTimePicker_http_init_2.Size = New System.Drawing.Size(170, 20)
        Me.DateTimePicker_http_init_2.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker_http_init_2.ShowUpDown = True
        Me.GroupBox_http_startTime.Controls.Add(Me.DateTimePicker_http_init_2)
        Me.GroupBox6.Location = New System.Drawing.Point(400, 216)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(216, 100)
        Me.TabPage4.Controls.Add(Me.GroupBox6)
        Me.DateTimePicker_http_start_1.Location = New System.Drawing.Point(8, 20)
        Me.DateTimePicker_http_start_1.Name = "DateTimePicker_http_start_1"
        Me.DateTimePicker_http_start_1.Size = New System.Drawing.Size(100, 20)
        Me.GroupBox6.Controls.Add(Me.DateTimePicker_http_start_1)
        Me.DateTimePicker_http_start_2.Location = New System.Drawing.Point(110, 20)
        Me.DateTimePicker_http_start_2.Name = "DateTimePicker_http_start_2"
        Me.DateTimePicker_http_start_2.Size = New System.Drawing.Size(100, 20)
        Me.DateTimePicker_http_start_2.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker_http_start_2.ShowUpDown = True
        Me.GroupBox6.Controls.Add(Me.DateTimePicker_http_start_2)
        Me.DateTimePicker_http_stop_1.Location = New System.Drawing.Point(8, 48)
        Me.DateTimePicker_http_stop_1.Name = "DateTimePicker_http_stop_1"
        Me.DateTimePicker_http_stop_1.Size = New System.Drawing.Size(100, 20)
        Me.GroupBox6.Controls.Add(Me.DateTimePicker_http_stop_1)
        Me.DateTimePicker_http_stop_2.Location = New System.Drawing.Point(110, 48)
        Me.DateTimePicker_http_stop_2.Name = "DateTimePicker_http_stop_2"
        Me.DateTimePicker_http_stop_2.Size = New System.Drawing.Size(100, 20)
        Me.DateTimePicker_http_stop_2.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker_http_stop_2.ShowUpDown = True
        Me.GroupBox6.Controls.Add(Me.DateTimePicker_http_stop_2)
        Me.Label66.Location = New System.Drawing.Point(8, 11)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(290, 18)
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabPage5.Controls.Add(Me.Label66)
        Me.Label56.Location = New System.Drawing.Point(8, 37)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(140, 18)
        Me.TabPage5.Controls.Add(Me.Label56)
        Me.Label74.Location = New System.Drawing.Point(153, 31)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(150, 18)
        Me.TabPage5.Controls.Add(Me.Label74)
        Me.Label75.Location = New System.Drawing.Point(153, 51)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(150, 18)
        Me.TabPage5.Controls.Add(Me.Label75)
        Me.Label76.Location = New System.Drawing.Point(153, 71)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(150, 18)
        Me.TabPage5.Controls.Add(Me.Label76)
        Me.Label77.Location = New System.Drawing.Point(153, 91)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(150, 18)
        Me.TabPage5.Controls.Add(Me.Label77)
        Me.Button_test_sms.Location = New System.Drawing.Point(320, 34)
        Me.Button_test_sms.Name = "Button_test_sms"
        Me.Button_test_sms.Size = New System.Drawing.Size(120, 24)
        Me.TabPage5.Controls.Add(Me.Button_test_sms)
        Me.Label99.Location = New System.Drawing.Point(446, 37)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(170, 60)
        Me.TabPage5.Controls.Add(Me.Label99)
        Me.Label67.Location = New System.Drawing.Point(8, 167)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(290, 18)
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabPage5.Controls.Add(Me.Label67)
        Me.Label58.Location = New System.Drawing.Point(8, 193)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(140, 18)
        Me.TabPage5.Controls.Add(Me.Label58)
        Me.Label82.Location = New System.Drawing.Point(153, 193)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(150, 18)
        Me.TabPage5.Controls.Add(Me.Label82)
        Me.Label83.Location = New System.Drawing.Point(153, 213)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(150, 18)
        Me.TabPage5.Controls.Add(Me.Label83)
        Me.Label84.Location = New System.Drawing.Point(153, 233)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(150, 18)
        Me.TabPage5.Controls.Add(Me.Label84)
        Me.Label85.Location = New System.Drawing.Point(153, 253)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(150, 18)
        Me.TabPage5.Controls.Add(Me.Label85)
        Me.Button_test_email.Location = New System.Drawing.Point(320, 190)
        Me.Button_test_email.Name = "Button_test_email"
        Me.Button_test_email.Size = New System.Drawing.Size(120, 24)
        Me.TabPage5.Controls.Add(Me.Button_test_email)
        Me.Label95.Location = New System.Drawing.Point(446, 193)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(170, 60)
        Me.TabPage5.Controls.Add(Me.Label95)
        Me.Label68.Location = New System.Drawing.Point(8, 297)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(290, 18)
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabPage5.Controls.Add(Me.Label68)
        Me.Label59.Location = New System.Drawing.Point(8, 323)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(140, 18)
        Me.TabPage5.Controls.Add(Me.Label59)
        Me.TextBox28.Location = New System.Drawing.Point(153, 320)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(150, 20)
        Me.TabPage5.Controls.Add(Me.TextBox28)
        Me.Button_test_ftp.Location = New System.Drawing.Point(320, 320)
        Me.Button_test_ftp.Name = "Button_test_ftp"
        Me.Button_test_ftp.Size = New System.Drawing.Size(120, 24)
        Me.TabPage5.Controls.Add(Me.Button_test_ftp)
        Me.Label98.Location = New System.Drawing.Point(446, 323)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(170, 20)
        Me.TabPage5.Controls.Add(Me.Label98)
        Me.Label119.Location = New System.Drawing.Point(8, 349)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(290, 18)
        Me.Label119.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabPage5.Controls.Add(Me.Label119)
        Me.Label120.Location = New System.Drawing.Point(8, 375)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(140, 18)
        Me.TabPage5.Controls.Add(Me.Label120)
        Me.TextBox23.Location = New System.Drawing.Point(153, 372)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(150, 20)
        Me.TextBox23.ReadOnly = True
        Me.TabPage5.Controls.Add(Me.TextBox23)
        Me.Button_test_http.Location = New System.Drawing.Point(320, 372)
        Me.Button_test_http.Name = "Button_test_http"
        Me.Button_test_http.Size = New System.Drawing.Size(120, 24)
        Me.TabPage5.Controls.Add(Me.Button_test_http)
        Me.Label117.Location = New System.Drawing.Point(446, 375)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(170, 20)
        Me.TabPage5.Controls.Add(Me.Label117)
        Me.Label4.Location = New System.Drawing.Point(8, 450)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 18)
        Me.Controls.Add(Me.Label4)
        Me.Label5.Location = New System.Drawing.Point(110, 450)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(230, 18)
        Me.Controls.Add(Me.Label5)
        Me.Button_Reload.Location = New System.Drawing.Point(350, 446)
        Me.Button_Reload.Name = "Button_Reload"
        Me.Button_Reload.Size = New System.Drawing.Size(92, 26)
        Me.Controls.Add(Me.Button_Reload)
        Me.Button_Apply.Location = New System.Drawing.Point(448, 446)
        Me.Button_Apply.Name = "Button_Apply"
        Me.Button_Apply.Size = New System.Drawing.Size(92, 26)
        Me.Controls.Add(Me.Button_Apply)
        Me.Button_Exit.Location = New System.Drawing.Point(546, 446)
        Me.Button_Exit.Name = "Button_Exit"
        Me.Button_Exit.Size = New System.Drawing.Size(92, 26)
        Me.Controls.Add(Me.Button_Exit)
        '
        'FormImposta_GSM
        '
        Me.ClientSize = New System.Drawing.Size(648, 480)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "FormImposta_GSM"
        Me.Text = "FormImposta_GSM"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents TextBox30 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Lingue_GSM As System.Windows.Forms.ComboBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents TextKeywordSms As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents Label5A As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents DateTimePicker5 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker6 As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker4 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3B As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents GroupBox_ftp_periodico As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox_ftp_periodico As System.Windows.Forms.CheckBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Periodo_ftp As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox_ftp_startTime As System.Windows.Forms.GroupBox
    Friend WithEvents DateTimePicker_init_1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker_init_2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents DateTimePicker_start_1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker_start_2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker_stop_1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker_stop_2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents Button_server As System.Windows.Forms.Button
    Friend WithEvents Label128 As System.Windows.Forms.Label
    Friend WithEvents Label127 As System.Windows.Forms.Label
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents CheckBox_http_periodico As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox_Periodo_http As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox_http_startTime As System.Windows.Forms.GroupBox
    Friend WithEvents DateTimePicker_http_init_1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker_http_init_2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents DateTimePicker_http_start_1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker_http_start_2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker_http_stop_1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker_http_stop_2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Button_test_sms As System.Windows.Forms.Button
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Button_test_email As System.Windows.Forms.Button
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents Button_test_ftp As System.Windows.Forms.Button
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents Button_test_http As System.Windows.Forms.Button
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Button_Reload As System.Windows.Forms.Button
    Friend WithEvents Button_Apply As System.Windows.Forms.Button
    Friend WithEvents Button_Exit As System.Windows.Forms.Button
End Class
