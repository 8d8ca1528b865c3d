Partial Class FormImposta_APW
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
   
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.Label4A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PictureBox6.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox6.Image = My.Resources.Resources.logo_modbus
        Me.PictureBox6.Location = New System.Drawing.Point(2, 2)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(28, 28)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 1
        Me.PictureBox6.TabStop = False
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.Label96)
        Me.Panel15.Controls.Add(Me.Label8A)
        Me.Panel15.Controls.Add(Me.PictureBox51)
        Me.Panel15.Location = New System.Drawing.Point(0, 242)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(168, 32)
        Me.Panel15.TabIndex = 115
        '
        'Label96
        '
        Me.Label96.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.ForeColor = System.Drawing.Color.Red
        Me.Label96.Location = New System.Drawing.Point(12, 11)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(44, 15)
        Me.Label96.TabIndex = 3
        Me.Label96.Text = "15+14"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label96.Visible = False
        '
        'Label8A
        '
        Me.Label8A.BackColor = System.Drawing.Color.Transparent
        Me.Label8A.Location = New System.Drawing.Point(32, 0)
        Me.Label8A.Name = "Label8A"
        Me.Label8A.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label8A.Size = New System.Drawing.Size(136, 32)
        Me.Label8A.TabIndex = 2
        Me.Label8A.Text = "Label8A"
        Me.Label8A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox51
        '
        Me.PictureBox51.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox51.Image = My.Resources.Resources.mail_file
        Me.PictureBox51.Location = New System.Drawing.Point(2, 2)
        Me.PictureBox51.Name = "PictureBox51"
        Me.PictureBox51.Size = New System.Drawing.Size(28, 28)
        Me.PictureBox51.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox51.TabIndex = 1
        Me.PictureBox51.TabStop = False
        '
        'Panel18
        '
        Me.Panel18.Controls.Add(Me.Label50)
        Me.Panel18.Controls.Add(Me.Label12A)
        Me.Panel18.Controls.Add(Me.PictureBox10)
        Me.Panel18.Location = New System.Drawing.Point(0, 379)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(168, 32)
        Me.Panel18.TabIndex = 114
        '
        'Label50
        '
        Me.Label50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.Red
        Me.Label50.Location = New System.Drawing.Point(12, 10)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(44, 15)
        Me.Label50.TabIndex = 113
        Me.Label50.Text = "18+21"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label50.Visible = False
        '
        'Label12A
        '
        Me.Label12A.BackColor = System.Drawing.Color.Transparent
        Me.Label12A.Location = New System.Drawing.Point(32, 0)
        Me.Label12A.Name = "Label12A"
        Me.Label12A.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label12A.Size = New System.Drawing.Size(136, 32)
        Me.Label12A.TabIndex = 2
        Me.Label12A.Text = "Label12A"
        Me.Label12A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox10
        '
        Me.PictureBox10.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox10.Image = My.Resources.Resources.ftp_test
        Me.PictureBox10.Location = New System.Drawing.Point(2, 2)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(28, 28)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox10.TabIndex = 1
        Me.PictureBox10.TabStop = False
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.Label48)
        Me.Panel17.Controls.Add(Me.Label9A)
        Me.Panel17.Controls.Add(Me.PictureBox9)
        Me.Panel17.Location = New System.Drawing.Point(0, 274)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(168, 32)
        Me.Panel17.TabIndex = 114
        '
        'Label48
        '
        Me.Label48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.Red
        Me.Label48.Location = New System.Drawing.Point(12, 10)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(44, 15)
        Me.Label48.TabIndex = 113
        Me.Label48.Text = "17+20"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label48.Visible = False
        '
        'Label9A
        '
        Me.Label9A.BackColor = System.Drawing.Color.Transparent
        Me.Label9A.Location = New System.Drawing.Point(32, 0)
        Me.Label9A.Name = "Label9A"
        Me.Label9A.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label9A.Size = New System.Drawing.Size(136, 32)
        Me.Label9A.TabIndex = 2
        Me.Label9A.Text = "Label9A"
        Me.Label9A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox9
        '
        Me.PictureBox9.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox9.Image = My.Resources.Resources.mail_test
        Me.PictureBox9.Location = New System.Drawing.Point(2, 2)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(28, 28)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox9.TabIndex = 1
        Me.PictureBox9.TabStop = False
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.Label44)
        Me.Panel8.Controls.Add(Me.Label11A)
        Me.Panel8.Controls.Add(Me.PictureBox5)
        Me.Panel8.Location = New System.Drawing.Point(0, 348)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(168, 32)
        Me.Panel8.TabIndex = 6
        '
        'Label44
        '
        Me.Label44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Red
        Me.Label44.Location = New System.Drawing.Point(12, 11)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(44, 15)
        Me.Label44.TabIndex = 3
        Me.Label44.Text = "8+11"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label44.Visible = False
        '
        'Label11A
        '
        Me.Label11A.BackColor = System.Drawing.Color.Transparent
        Me.Label11A.Location = New System.Drawing.Point(32, 0)
        Me.Label11A.Name = "Label11A"
        Me.Label11A.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label11A.Size = New System.Drawing.Size(136, 32)
        Me.Label11A.TabIndex = 2
        Me.Label11A.Text = "Label11A"
        Me.Label11A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.Image = My.Resources.Resources.ftp_file
        Me.PictureBox5.Location = New System.Drawing.Point(2, 2)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(28, 28)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 1
        Me.PictureBox5.TabStop = False
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Label42)
        Me.Panel6.Controls.Add(Me.Label7A)
        Me.Panel6.Controls.Add(Me.PictureBox3)
        Me.Panel6.Location = New System.Drawing.Point(0, 210)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(168, 32)
        Me.Panel6.TabIndex = 4
        '
        'Label42
        '
        Me.Label42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Red
        Me.Label42.Location = New System.Drawing.Point(12, 10)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(44, 15)
        Me.Label42.TabIndex = 113
        Me.Label42.Text = "6+9"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label42.Visible = False
        '
        'Label7A
        '
        Me.Label7A.BackColor = System.Drawing.Color.Transparent
        Me.Label7A.Location = New System.Drawing.Point(32, 0)
        Me.Label7A.Name = "Label7A"
        Me.Label7A.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label7A.Size = New System.Drawing.Size(136, 32)
        Me.Label7A.TabIndex = 2
        Me.Label7A.Text = "Label7A"
        Me.Label7A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Image = My.Resources.Resources.mail_write
        Me.PictureBox3.Location = New System.Drawing.Point(2, 2)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(28, 28)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 1
        Me.PictureBox3.TabStop = False
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label41)
        Me.Panel4.Controls.Add(Me.Label10A)
        Me.Panel4.Controls.Add(Me.PictureBox2)
        Me.Panel4.Location = New System.Drawing.Point(0, 315)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(168, 32)
        Me.Panel4.TabIndex = 3
        '
        'Label41
        '
        Me.Label41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Red
        Me.Label41.Location = New System.Drawing.Point(12, 11)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(44, 15)
        Me.Label41.TabIndex = 3
        Me.Label41.Text = "4+5"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label41.Visible = False
        '
        'Label10A
        '
        Me.Label10A.BackColor = System.Drawing.Color.Transparent
        Me.Label10A.Location = New System.Drawing.Point(32, 0)
        Me.Label10A.Name = "Label10A"
        Me.Label10A.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label10A.Size = New System.Drawing.Size(136, 32)
        Me.Label10A.TabIndex = 2
        Me.Label10A.Text = "Label10A"
        Me.Label10A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = My.Resources.Resources.ftp_settings
        Me.PictureBox2.Location = New System.Drawing.Point(2, 2)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(28, 28)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label40)
        Me.Panel2.Controls.Add(Me.Label6A)
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Location = New System.Drawing.Point(0, 178)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(168, 32)
        Me.Panel2.TabIndex = 2
        '
        'Label40
        '
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Red
        Me.Label40.Location = New System.Drawing.Point(12, 10)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(44, 15)
        Me.Label40.TabIndex = 113
        Me.Label40.Text = "2+3"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label40.Visible = False
        '
        'Label6A
        '
        Me.Label6A.BackColor = System.Drawing.Color.Transparent
        Me.Label6A.Location = New System.Drawing.Point(32, 0)
        Me.Label6A.Name = "Label6A"
        Me.Label6A.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label6A.Size = New System.Drawing.Size(136, 32)
        Me.Label6A.TabIndex = 2
        Me.Label6A.Text = "Label6A"
        Me.Label6A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = My.Resources.Resources.mail_setting
        Me.PictureBox1.Location = New System.Drawing.Point(2, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(28, 28)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'Button_Exit
        '
        Me.Button_Exit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Exit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Exit.Image = My.Resources.Resources.exit4
        Me.Button_Exit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Exit.Location = New System.Drawing.Point(472, 804)
        Me.Button_Exit.Name = "Button_Exit"
        Me.Button_Exit.Size = New System.Drawing.Size(90, 32)
        Me.Button_Exit.TabIndex = 103
        Me.Button_Exit.Text = "Cancel"
        Me.Button_Exit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Exit.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.PictureBox48)
        Me.Panel3.Controls.Add(Me.ComboBox2)
        Me.Panel3.Controls.Add(Me.Label24)
        Me.Panel3.Controls.Add(Me.PictureBox47)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.Button7)
        Me.Panel3.Controls.Add(Me.ComboBox_Lingue_APW)
        Me.Panel3.Controls.Add(Me.PictureBox35)
        Me.Panel3.Controls.Add(Me.Label5AX)
        Me.Panel3.Controls.Add(Me.Label88)
        Me.Panel3.Controls.Add(Me.PictureBox32)
        Me.Panel3.Controls.Add(Me.PictureBox31)
        Me.Panel3.Controls.Add(Me.PictureBox30)
        Me.Panel3.Controls.Add(Me.PictureBox29)
        Me.Panel3.Controls.Add(Me.PictureBox28)
        Me.Panel3.Controls.Add(Me.PictureBox27)
        Me.Panel3.Controls.Add(Me.TextBox7)
        Me.Panel3.Controls.Add(Me.Label18)
        Me.Panel3.Controls.Add(Me.TextBox6)
        Me.Panel3.Controls.Add(Me.Label17)
        Me.Panel3.Controls.Add(Me.CheckBox1)
        Me.Panel3.Controls.Add(Me.TextBox5)
        Me.Panel3.Controls.Add(Me.Label16)
        Me.Panel3.Controls.Add(Me.TextBox2)
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Controls.Add(Me.TextBox1)
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Location = New System.Drawing.Point(1679, 45)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(373, 363)
        Me.Panel3.TabIndex = 104
        '
        'PictureBox48
        '
        Me.PictureBox48.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox48.Location = New System.Drawing.Point(328, 306)
        Me.PictureBox48.Name = "PictureBox48"
        Me.PictureBox48.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox48.TabIndex = 150
        Me.PictureBox48.TabStop = False
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(202, 308)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox2.TabIndex = 149
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(185, 292)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(45, 13)
        Me.Label24.TabIndex = 148
        Me.Label24.Text = "Label24"
        '
        'PictureBox47
        '
        Me.PictureBox47.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox47.Location = New System.Drawing.Point(157, 306)
        Me.PictureBox47.Name = "PictureBox47"
        Me.PictureBox47.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox47.TabIndex = 147
        Me.PictureBox47.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(2, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 15)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Panel3"
        Me.Label3.Visible = False
        '
        'Button7
        '
        Me.Button7.Image = My.Resources.Resources.help21
        Me.Button7.Location = New System.Drawing.Point(340, 0)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(32, 32)
        Me.Button7.TabIndex = 2
        Me.Button7.UseVisualStyleBackColor = True
        '
        'ComboBox_Lingue_APW
        '
        Me.ComboBox_Lingue_APW.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Lingue_APW.FormattingEnabled = True
        Me.ComboBox_Lingue_APW.Location = New System.Drawing.Point(31, 308)
        Me.ComboBox_Lingue_APW.Name = "ComboBox_Lingue_APW"
        Me.ComboBox_Lingue_APW.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox_Lingue_APW.TabIndex = 146
        '
        'PictureBox35
        '
        Me.PictureBox35.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox35.Image = My.Resources.Resources.mail_setting
        Me.PictureBox35.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox35.Name = "PictureBox35"
        Me.PictureBox35.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox35.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox35.TabIndex = 144
        Me.PictureBox35.TabStop = False
        '
        'Label5AX
        '
        Me.Label5AX.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label5AX.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label5AX.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5AX.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label5AX.Location = New System.Drawing.Point(0, 0)
        Me.Label5AX.Name = "Label5AX"
        Me.Label5AX.Size = New System.Drawing.Size(371, 32)
        Me.Label5AX.TabIndex = 1
        Me.Label5AX.Text = "Label5AX"
        Me.Label5AX.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(14, 292)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(45, 13)
        Me.Label88.TabIndex = 145
        Me.Label88.Text = "Label88"
        '
        'PictureBox32
        '
        Me.PictureBox32.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox32.Location = New System.Drawing.Point(328, 256)
        Me.PictureBox32.Name = "PictureBox32"
        Me.PictureBox32.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox32.TabIndex = 142
        Me.PictureBox32.TabStop = False
        '
        'PictureBox31
        '
        Me.PictureBox31.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox31.Location = New System.Drawing.Point(97, 256)
        Me.PictureBox31.Name = "PictureBox31"
        Me.PictureBox31.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox31.TabIndex = 141
        Me.PictureBox31.TabStop = False
        '
        'PictureBox30
        '
        Me.PictureBox30.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox30.Location = New System.Drawing.Point(328, 207)
        Me.PictureBox30.Name = "PictureBox30"
        Me.PictureBox30.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox30.TabIndex = 140
        Me.PictureBox30.TabStop = False
        '
        'PictureBox29
        '
        Me.PictureBox29.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox29.Location = New System.Drawing.Point(328, 158)
        Me.PictureBox29.Name = "PictureBox29"
        Me.PictureBox29.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox29.TabIndex = 139
        Me.PictureBox29.TabStop = False
        '
        'PictureBox28
        '
        Me.PictureBox28.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox28.Location = New System.Drawing.Point(328, 109)
        Me.PictureBox28.Name = "PictureBox28"
        Me.PictureBox28.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox28.TabIndex = 138
        Me.PictureBox28.TabStop = False
        '
        'PictureBox27
        '
        Me.PictureBox27.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox27.Location = New System.Drawing.Point(328, 60)
        Me.PictureBox27.Name = "PictureBox27"
        Me.PictureBox27.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox27.TabIndex = 137
        Me.PictureBox27.TabStop = False
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(31, 62)
        Me.TextBox7.MaxLength = 64
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(291, 20)
        Me.TextBox7.TabIndex = 4
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(14, 46)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(45, 13)
        Me.Label18.TabIndex = 3
        Me.Label18.Text = "Label18"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(31, 258)
        Me.TextBox6.MaxLength = 5
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(60, 20)
        Me.TextBox6.TabIndex = 12
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(14, 242)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(45, 13)
        Me.Label17.TabIndex = 11
        Me.Label17.Text = "Label17"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(141, 260)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(81, 17)
        Me.CheckBox1.TabIndex = 13
        Me.CheckBox1.Text = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(31, 209)
        Me.TextBox5.MaxLength = 64
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(291, 20)
        Me.TextBox5.TabIndex = 10
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(14, 193)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(45, 13)
        Me.Label16.TabIndex = 9
        Me.Label16.Text = "Label16"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(31, 160)
        Me.TextBox2.MaxLength = 64
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox2.Size = New System.Drawing.Size(291, 20)
        Me.TextBox2.TabIndex = 8
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(14, 144)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(45, 13)
        Me.Label13.TabIndex = 7
        Me.Label13.Text = "Label13"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(31, 111)
        Me.TextBox1.MaxLength = 64
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(291, 20)
        Me.TextBox1.TabIndex = 6
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(14, 95)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(45, 13)
        Me.Label12.TabIndex = 5
        Me.Label12.Text = "Label12"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.SystemColors.Control
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.PictureBox49)
        Me.Panel5.Controls.Add(Me.Label69)
        Me.Panel5.Controls.Add(Me.ComboBox3)
        Me.Panel5.Controls.Add(Me.Button3)
        Me.Panel5.Controls.Add(Me.Label31)
        Me.Panel5.Controls.Add(Me.PictureBox33)
        Me.Panel5.Controls.Add(Me.PictureBox13)
        Me.Panel5.Controls.Add(Me.PictureBox12)
        Me.Panel5.Controls.Add(Me.PictureBox11)
        Me.Panel5.Controls.Add(Me.PictureBox7)
        Me.Panel5.Controls.Add(Me.PictureBox3B_1)
        Me.Panel5.Controls.Add(Me.TextBox12)
        Me.Panel5.Controls.Add(Me.Label23)
        Me.Panel5.Controls.Add(Me.TextBox11)
        Me.Panel5.Controls.Add(Me.Label22)
        Me.Panel5.Controls.Add(Me.TextBox10)
        Me.Panel5.Controls.Add(Me.Label21)
        Me.Panel5.Controls.Add(Me.TextBox9)
        Me.Panel5.Controls.Add(Me.Label20)
        Me.Panel5.Controls.Add(Me.TextBox8)
        Me.Panel5.Controls.Add(Me.Label19)
        Me.Panel5.Controls.Add(Me.Label3B)
        Me.Panel5.Location = New System.Drawing.Point(1459, 204)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(373, 363)
        Me.Panel5.TabIndex = 105
        '
        'PictureBox49
        '
        Me.PictureBox49.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox49.Location = New System.Drawing.Point(328, 305)
        Me.PictureBox49.Name = "PictureBox49"
        Me.PictureBox49.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox49.TabIndex = 153
        Me.PictureBox49.TabStop = False
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.Red
        Me.Label69.Location = New System.Drawing.Point(2, 7)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(48, 15)
        Me.Label69.TabIndex = 140
        Me.Label69.Text = "Panel5"
        Me.Label69.Visible = False
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(31, 307)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox3.TabIndex = 152
        '
        'Button3
        '
        Me.Button3.Image = My.Resources.Resources.help21
        Me.Button3.Location = New System.Drawing.Point(340, 0)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(32, 32)
        Me.Button3.TabIndex = 2
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(14, 291)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(45, 13)
        Me.Label31.TabIndex = 151
        Me.Label31.Text = "Label31"
        '
        'PictureBox33
        '
        Me.PictureBox33.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox33.Image = My.Resources.Resources.ftp_settings
        Me.PictureBox33.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox33.Name = "PictureBox33"
        Me.PictureBox33.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox33.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox33.TabIndex = 138
        Me.PictureBox33.TabStop = False
        '
        'PictureBox13
        '
        Me.PictureBox13.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox13.Location = New System.Drawing.Point(328, 256)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox13.TabIndex = 132
        Me.PictureBox13.TabStop = False
        '
        'PictureBox12
        '
        Me.PictureBox12.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox12.Location = New System.Drawing.Point(328, 207)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox12.TabIndex = 131
        Me.PictureBox12.TabStop = False
        '
        'PictureBox11
        '
        Me.PictureBox11.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox11.Location = New System.Drawing.Point(328, 158)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox11.TabIndex = 130
        Me.PictureBox11.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox7.Location = New System.Drawing.Point(328, 109)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox7.TabIndex = 129
        Me.PictureBox7.TabStop = False
        '
        'PictureBox3B_1
        '
        Me.PictureBox3B_1.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox3B_1.Location = New System.Drawing.Point(328, 60)
        Me.PictureBox3B_1.Name = "PictureBox3B_1"
        Me.PictureBox3B_1.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox3B_1.TabIndex = 128
        Me.PictureBox3B_1.TabStop = False
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(31, 258)
        Me.TextBox12.MaxLength = 5
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(60, 20)
        Me.TextBox12.TabIndex = 12
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(14, 242)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(45, 13)
        Me.Label23.TabIndex = 11
        Me.Label23.Text = "Label23"
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(31, 209)
        Me.TextBox11.MaxLength = 64
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(291, 20)
        Me.TextBox11.TabIndex = 10
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(14, 193)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(45, 13)
        Me.Label22.TabIndex = 9
        Me.Label22.Text = "Label22"
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(31, 160)
        Me.TextBox10.MaxLength = 64
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox10.Size = New System.Drawing.Size(291, 20)
        Me.TextBox10.TabIndex = 8
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(14, 144)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(45, 13)
        Me.Label21.TabIndex = 7
        Me.Label21.Text = "Label21"
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(31, 111)
        Me.TextBox9.MaxLength = 64
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(291, 20)
        Me.TextBox9.TabIndex = 6
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(14, 95)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(45, 13)
        Me.Label20.TabIndex = 5
        Me.Label20.Text = "Label20"
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(31, 62)
        Me.TextBox8.MaxLength = 64
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(291, 20)
        Me.TextBox8.TabIndex = 4
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(14, 46)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(45, 13)
        Me.Label19.TabIndex = 3
        Me.Label19.Text = "Label19"
        '
        'Label3B
        '
        Me.Label3B.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label3B.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3B.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label3B.Location = New System.Drawing.Point(0, 0)
        Me.Label3B.Name = "Label3B"
        Me.Label3B.Size = New System.Drawing.Size(371, 32)
        Me.Label3B.TabIndex = 1
        Me.Label3B.Text = "Label3B"
        Me.Label3B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.SystemColors.Control
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.PictureBox41)
        Me.Panel9.Controls.Add(Me.PictureBox39)
        Me.Panel9.Controls.Add(Me.CheckBox4)
        Me.Panel9.Controls.Add(Me.CheckBox3)
        Me.Panel9.Controls.Add(Me.Label9)
        Me.Panel9.Controls.Add(Me.Button8)
        Me.Panel9.Controls.Add(Me.PictureBox36)
        Me.Panel9.Controls.Add(Me.Label29)
        Me.Panel9.Controls.Add(Me.PictureBox17)
        Me.Panel9.Controls.Add(Me.PictureBox16)
        Me.Panel9.Controls.Add(Me.PictureBox15)
        Me.Panel9.Controls.Add(Me.PictureBox14)
        Me.Panel9.Controls.Add(Me.TextBox16)
        Me.Panel9.Controls.Add(Me.Label28)
        Me.Panel9.Controls.Add(Me.TextBox15)
        Me.Panel9.Controls.Add(Me.Label27)
        Me.Panel9.Controls.Add(Me.TextBox14)
        Me.Panel9.Controls.Add(Me.Label26)
        Me.Panel9.Controls.Add(Me.TextBox13)
        Me.Panel9.Controls.Add(Me.Label25)
        Me.Panel9.Location = New System.Drawing.Point(1629, 86)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(373, 363)
        Me.Panel9.TabIndex = 106
        '
        'PictureBox41
        '
        Me.PictureBox41.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox41.Location = New System.Drawing.Point(328, 279)
        Me.PictureBox41.Name = "PictureBox41"
        Me.PictureBox41.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox41.TabIndex = 148
        Me.PictureBox41.TabStop = False
        '
        'PictureBox39
        '
        Me.PictureBox39.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox39.Location = New System.Drawing.Point(328, 243)
        Me.PictureBox39.Name = "PictureBox39"
        Me.PictureBox39.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox39.TabIndex = 147
        Me.PictureBox39.TabStop = False
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(17, 283)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(81, 17)
        Me.CheckBox4.TabIndex = 146
        Me.CheckBox4.Text = "CheckBox4"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(17, 247)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(81, 17)
        Me.CheckBox3.TabIndex = 145
        Me.CheckBox3.Text = "CheckBox3"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(1, 7)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(48, 15)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Panel9"
        Me.Label9.Visible = False
        '
        'Button8
        '
        Me.Button8.Image = My.Resources.Resources.help21
        Me.Button8.Location = New System.Drawing.Point(340, 0)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(32, 32)
        Me.Button8.TabIndex = 2
        Me.Button8.UseVisualStyleBackColor = True
        '
        'PictureBox36
        '
        Me.PictureBox36.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox36.Image = My.Resources.Resources.mail_write
        Me.PictureBox36.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox36.Name = "PictureBox36"
        Me.PictureBox36.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox36.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox36.TabIndex = 144
        Me.PictureBox36.TabStop = False
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label29.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label29.Location = New System.Drawing.Point(0, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(371, 32)
        Me.Label29.TabIndex = 1
        Me.Label29.Text = "Label29"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox17
        '
        Me.PictureBox17.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox17.Location = New System.Drawing.Point(328, 207)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox17.TabIndex = 136
        Me.PictureBox17.TabStop = False
        '
        'PictureBox16
        '
        Me.PictureBox16.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox16.Location = New System.Drawing.Point(328, 158)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox16.TabIndex = 135
        Me.PictureBox16.TabStop = False
        '
        'PictureBox15
        '
        Me.PictureBox15.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox15.Location = New System.Drawing.Point(328, 109)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox15.TabIndex = 134
        Me.PictureBox15.TabStop = False
        '
        'PictureBox14
        '
        Me.PictureBox14.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox14.Location = New System.Drawing.Point(328, 60)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox14.TabIndex = 133
        Me.PictureBox14.TabStop = False
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(31, 209)
        Me.TextBox16.MaxLength = 64
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(291, 20)
        Me.TextBox16.TabIndex = 10
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(14, 193)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(45, 13)
        Me.Label28.TabIndex = 9
        Me.Label28.Text = "Label28"
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(31, 160)
        Me.TextBox15.MaxLength = 64
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(291, 20)
        Me.TextBox15.TabIndex = 8
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(14, 144)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(45, 13)
        Me.Label27.TabIndex = 7
        Me.Label27.Text = "Label27"
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(31, 111)
        Me.TextBox14.MaxLength = 64
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(291, 20)
        Me.TextBox14.TabIndex = 6
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(14, 95)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(45, 13)
        Me.Label26.TabIndex = 5
        Me.Label26.Text = "Label26"
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(31, 62)
        Me.TextBox13.MaxLength = 64
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(291, 20)
        Me.TextBox13.TabIndex = 4
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(14, 46)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(45, 13)
        Me.Label25.TabIndex = 3
        Me.Label25.Text = "Label25"
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.SystemColors.Control
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Controls.Add(Me.GroupBox1)
        Me.Panel11.Controls.Add(Me.PictureBox40)
        Me.Panel11.Controls.Add(Me.GroupBox_ftp_startTime)
        Me.Panel11.Controls.Add(Me.GroupBox_ftp_periodico)
        Me.Panel11.Controls.Add(Me.Label11)
        Me.Panel11.Controls.Add(Me.Button10)
        Me.Panel11.Controls.Add(Me.PictureBox42)
        Me.Panel11.Controls.Add(Me.Label36)
        Me.Panel11.Location = New System.Drawing.Point(1347, 8)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(373, 363)
        Me.Panel11.TabIndex = 108
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.DateTimePicker_stop_1)
        Me.GroupBox1.Controls.Add(Me.DateTimePicker_start_2)
        Me.GroupBox1.Controls.Add(Me.DateTimePicker_stop_2)
        Me.GroupBox1.Controls.Add(Me.DateTimePicker_start_1)
        Me.GroupBox1.Controls.Add(Me.Button18)
        Me.GroupBox1.Controls.Add(Me.Label60)
        Me.GroupBox1.Controls.Add(Me.Label100)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 226)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(310, 116)
        Me.GroupBox1.TabIndex = 153
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        '
        'DateTimePicker_stop_1
        '
        Me.DateTimePicker_stop_1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker_stop_1.Location = New System.Drawing.Point(107, 45)
        Me.DateTimePicker_stop_1.Name = "DateTimePicker_stop_1"
        Me.DateTimePicker_stop_1.Size = New System.Drawing.Size(97, 20)
        Me.DateTimePicker_stop_1.TabIndex = 129
        '
        'DateTimePicker_start_2
        '
        Me.DateTimePicker_start_2.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker_start_2.Location = New System.Drawing.Point(210, 20)
        Me.DateTimePicker_start_2.Name = "DateTimePicker_start_2"
        Me.DateTimePicker_start_2.ShowUpDown = True
        Me.DateTimePicker_start_2.Size = New System.Drawing.Size(73, 20)
        Me.DateTimePicker_start_2.TabIndex = 133
        '
        'DateTimePicker_stop_2
        '
        Me.DateTimePicker_stop_2.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker_stop_2.Location = New System.Drawing.Point(210, 46)
        Me.DateTimePicker_stop_2.Name = "DateTimePicker_stop_2"
        Me.DateTimePicker_stop_2.ShowUpDown = True
        Me.DateTimePicker_stop_2.Size = New System.Drawing.Size(73, 20)
        Me.DateTimePicker_stop_2.TabIndex = 130
        '
        'DateTimePicker_start_1
        '
        Me.DateTimePicker_start_1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker_start_1.Location = New System.Drawing.Point(107, 20)
        Me.DateTimePicker_start_1.Name = "DateTimePicker_start_1"
        Me.DateTimePicker_start_1.Size = New System.Drawing.Size(97, 20)
        Me.DateTimePicker_start_1.TabIndex = 128
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(208, 77)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(75, 23)
        Me.Button18.TabIndex = 144
        Me.Button18.Text = "Button18"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(32, 24)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(45, 13)
        Me.Label60.TabIndex = 131
        Me.Label60.Text = "Label60"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(32, 49)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(51, 13)
        Me.Label100.TabIndex = 132
        Me.Label100.Text = "Label100"
        '
        'PictureBox40
        '
        Me.PictureBox40.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox40.Location = New System.Drawing.Point(331, 75)
        Me.PictureBox40.Name = "PictureBox40"
        Me.PictureBox40.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox40.TabIndex = 149
        Me.PictureBox40.TabStop = False
        '
        'GroupBox_ftp_startTime
        '
        Me.GroupBox_ftp_startTime.Controls.Add(Me.Button17)
        Me.GroupBox_ftp_startTime.Controls.Add(Me.Label_ftp_startTime)
        Me.GroupBox_ftp_startTime.Controls.Add(Me.DateTimePicker_init_2)
        Me.GroupBox_ftp_startTime.Controls.Add(Me.DateTimePicker_init_1)
        Me.GroupBox_ftp_startTime.Location = New System.Drawing.Point(15, 135)
        Me.GroupBox_ftp_startTime.Name = "GroupBox_ftp_startTime"
        Me.GroupBox_ftp_startTime.Size = New System.Drawing.Size(310, 85)
        Me.GroupBox_ftp_startTime.TabIndex = 151
        Me.GroupBox_ftp_startTime.TabStop = False
        Me.GroupBox_ftp_startTime.Text = "GroupBox_ftp_startTime"
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(208, 53)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(75, 23)
        Me.Button17.TabIndex = 134
        Me.Button17.Text = "Button17"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Label_ftp_startTime
        '
        Me.Label_ftp_startTime.AutoSize = True
        Me.Label_ftp_startTime.Location = New System.Drawing.Point(32, 25)
        Me.Label_ftp_startTime.Name = "Label_ftp_startTime"
        Me.Label_ftp_startTime.Size = New System.Drawing.Size(50, 13)
        Me.Label_ftp_startTime.TabIndex = 131
        Me.Label_ftp_startTime.Text = "startTime"
        '
        'DateTimePicker_init_2
        '
        Me.DateTimePicker_init_2.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker_init_2.Location = New System.Drawing.Point(210, 21)
        Me.DateTimePicker_init_2.Name = "DateTimePicker_init_2"
        Me.DateTimePicker_init_2.ShowUpDown = True
        Me.DateTimePicker_init_2.Size = New System.Drawing.Size(73, 20)
        Me.DateTimePicker_init_2.TabIndex = 133
        '
        'DateTimePicker_init_1
        '
        Me.DateTimePicker_init_1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker_init_1.Location = New System.Drawing.Point(107, 21)
        Me.DateTimePicker_init_1.Name = "DateTimePicker_init_1"
        Me.DateTimePicker_init_1.Size = New System.Drawing.Size(97, 20)
        Me.DateTimePicker_init_1.TabIndex = 128
        '
        'GroupBox_ftp_periodico
        '
        Me.GroupBox_ftp_periodico.Controls.Add(Me.CheckBox_ftp_periodico)
        Me.GroupBox_ftp_periodico.Controls.Add(Me.Label57)
        Me.GroupBox_ftp_periodico.Controls.Add(Me.ComboBox_Periodo_ftp)
        Me.GroupBox_ftp_periodico.Location = New System.Drawing.Point(15, 45)
        Me.GroupBox_ftp_periodico.Name = "GroupBox_ftp_periodico"
        Me.GroupBox_ftp_periodico.Size = New System.Drawing.Size(310, 84)
        Me.GroupBox_ftp_periodico.TabIndex = 150
        Me.GroupBox_ftp_periodico.TabStop = False
        Me.GroupBox_ftp_periodico.Text = "GroupBox_ftp_periodico"
        '
        'CheckBox_ftp_periodico
        '
        Me.CheckBox_ftp_periodico.AutoSize = True
        Me.CheckBox_ftp_periodico.Location = New System.Drawing.Point(35, 19)
        Me.CheckBox_ftp_periodico.Name = "CheckBox_ftp_periodico"
        Me.CheckBox_ftp_periodico.Size = New System.Drawing.Size(142, 17)
        Me.CheckBox_ftp_periodico.TabIndex = 153
        Me.CheckBox_ftp_periodico.Text = "CheckBox_ftp_periodico"
        Me.CheckBox_ftp_periodico.UseVisualStyleBackColor = True
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(32, 49)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(45, 13)
        Me.Label57.TabIndex = 137
        Me.Label57.Text = "Label57"
        '
        'ComboBox_Periodo_ftp
        '
        Me.ComboBox_Periodo_ftp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Periodo_ftp.FormattingEnabled = True
        Me.ComboBox_Periodo_ftp.Location = New System.Drawing.Point(107, 45)
        Me.ComboBox_Periodo_ftp.Name = "ComboBox_Periodo_ftp"
        Me.ComboBox_Periodo_ftp.Size = New System.Drawing.Size(97, 21)
        Me.ComboBox_Periodo_ftp.TabIndex = 134
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Location = New System.Drawing.Point(1, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(55, 15)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Panel11"
        Me.Label11.Visible = False
        '
        'Button10
        '
        Me.Button10.Image = My.Resources.Resources.help21
        Me.Button10.Location = New System.Drawing.Point(340, 0)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(32, 32)
        Me.Button10.TabIndex = 148
        Me.Button10.UseVisualStyleBackColor = True
        '
        'PictureBox42
        '
        Me.PictureBox42.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox42.Image = My.Resources.Resources.ftp_file
        Me.PictureBox42.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox42.Name = "PictureBox42"
        Me.PictureBox42.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox42.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox42.TabIndex = 147
        Me.PictureBox42.TabStop = False
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label36.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label36.Location = New System.Drawing.Point(0, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(371, 32)
        Me.Label36.TabIndex = 146
        Me.Label36.Text = "Label36"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel13
        '
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel13.Controls.Add(Me.PictureBox24)
        Me.Panel13.Controls.Add(Me.PictureBox23)
        Me.Panel13.Controls.Add(Me.GroupBox7B_2)
        Me.Panel13.Controls.Add(Me.comboBox7B_6)
        Me.Panel13.Controls.Add(Me.PictureBox7B_7)
        Me.Panel13.Controls.Add(Me.Button7B_1)
        Me.Panel13.Controls.Add(Me.Label7B_8)
        Me.Panel13.Controls.Add(Me.GroupBox7B_1)
        Me.Panel13.Controls.Add(Me.PictureBox7B_5)
        Me.Panel13.Controls.Add(Me.ComboBox7B_4)
        Me.Panel13.Controls.Add(Me.Label7B_5)
        Me.Panel13.Controls.Add(Me.comboBox7B_5)
        Me.Panel13.Controls.Add(Me.PictureBox7B_1)
        Me.Panel13.Controls.Add(Me.Label7B_1)
        Me.Panel13.Controls.Add(Me.Label32)
        Me.Panel13.Controls.Add(Me.Button6)
        Me.Panel13.Controls.Add(Me.PictureBox34)
        Me.Panel13.Controls.Add(Me.Label2)
        Me.Panel13.Location = New System.Drawing.Point(1282, 304)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(373, 363)
        Me.Panel13.TabIndex = 109
        '
        'PictureBox24
        '
        Me.PictureBox24.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox24.Location = New System.Drawing.Point(340, 296)
        Me.PictureBox24.Name = "PictureBox24"
        Me.PictureBox24.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox24.TabIndex = 165
        Me.PictureBox24.TabStop = False
        '
        'PictureBox23
        '
        Me.PictureBox23.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox23.Location = New System.Drawing.Point(340, 172)
        Me.PictureBox23.Name = "PictureBox23"
        Me.PictureBox23.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox23.TabIndex = 164
        Me.PictureBox23.TabStop = False
        '
        'GroupBox7B_2
        '
        Me.GroupBox7B_2.Controls.Add(Me.RadioButton7B_2)
        Me.GroupBox7B_2.Controls.Add(Me.RadioButton7B_1)
        Me.GroupBox7B_2.Location = New System.Drawing.Point(15, 282)
        Me.GroupBox7B_2.Name = "GroupBox7B_2"
        Me.GroupBox7B_2.Size = New System.Drawing.Size(282, 53)
        Me.GroupBox7B_2.TabIndex = 163
        Me.GroupBox7B_2.TabStop = False
        Me.GroupBox7B_2.Text = "GroupBox7B_2"
        '
        'RadioButton7B_2
        '
        Me.RadioButton7B_2.AutoSize = True
        Me.RadioButton7B_2.Location = New System.Drawing.Point(145, 22)
        Me.RadioButton7B_2.Name = "RadioButton7B_2"
        Me.RadioButton7B_2.Size = New System.Drawing.Size(109, 17)
        Me.RadioButton7B_2.TabIndex = 1
        Me.RadioButton7B_2.TabStop = True
        Me.RadioButton7B_2.Text = "RadioButton7B_2"
        Me.RadioButton7B_2.UseMnemonic = False
        Me.RadioButton7B_2.UseVisualStyleBackColor = True
        '
        'RadioButton7B_1
        '
        Me.RadioButton7B_1.AutoSize = True
        Me.RadioButton7B_1.Location = New System.Drawing.Point(14, 22)
        Me.RadioButton7B_1.Name = "RadioButton7B_1"
        Me.RadioButton7B_1.Size = New System.Drawing.Size(109, 17)
        Me.RadioButton7B_1.TabIndex = 0
        Me.RadioButton7B_1.TabStop = True
        Me.RadioButton7B_1.Text = "RadioButton7B_1"
        Me.RadioButton7B_1.UseMnemonic = False
        Me.RadioButton7B_1.UseVisualStyleBackColor = True
        '
        'comboBox7B_6
        '
        Me.comboBox7B_6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboBox7B_6.FormattingEnabled = True
        Me.comboBox7B_6.Location = New System.Drawing.Point(29, 248)
        Me.comboBox7B_6.Name = "comboBox7B_6"
        Me.comboBox7B_6.Size = New System.Drawing.Size(125, 21)
        Me.comboBox7B_6.TabIndex = 162
        '
        'PictureBox7B_7
        '
        Me.PictureBox7B_7.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox7B_7.Location = New System.Drawing.Point(340, 246)
        Me.PictureBox7B_7.Name = "PictureBox7B_7"
        Me.PictureBox7B_7.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox7B_7.TabIndex = 161
        Me.PictureBox7B_7.TabStop = False
        '
        'Button7B_1
        '
        Me.Button7B_1.Location = New System.Drawing.Point(160, 247)
        Me.Button7B_1.Name = "Button7B_1"
        Me.Button7B_1.Size = New System.Drawing.Size(125, 23)
        Me.Button7B_1.TabIndex = 160
        Me.Button7B_1.Text = "Button7B_1"
        Me.Button7B_1.UseMnemonic = False
        Me.Button7B_1.UseVisualStyleBackColor = True
        '
        'Label7B_8
        '
        Me.Label7B_8.AutoSize = True
        Me.Label7B_8.Location = New System.Drawing.Point(12, 231)
        Me.Label7B_8.Name = "Label7B_8"
        Me.Label7B_8.Size = New System.Drawing.Size(58, 13)
        Me.Label7B_8.TabIndex = 159
        Me.Label7B_8.Text = "Label7B_8"
        '
        'GroupBox7B_1
        '
        Me.GroupBox7B_1.Controls.Add(Me.Label7B_7)
        Me.GroupBox7B_1.Controls.Add(Me.Label7B_6)
        Me.GroupBox7B_1.Controls.Add(Me.ComboBox7B_8)
        Me.GroupBox7B_1.Controls.Add(Me.ComboBox7B_7)
        Me.GroupBox7B_1.Location = New System.Drawing.Point(15, 152)
        Me.GroupBox7B_1.Name = "GroupBox7B_1"
        Me.GroupBox7B_1.Size = New System.Drawing.Size(282, 65)
        Me.GroupBox7B_1.TabIndex = 158
        Me.GroupBox7B_1.TabStop = False
        Me.GroupBox7B_1.Text = "GroupBox7B_1"
        '
        'Label7B_7
        '
        Me.Label7B_7.AutoSize = True
        Me.Label7B_7.Location = New System.Drawing.Point(142, 19)
        Me.Label7B_7.Name = "Label7B_7"
        Me.Label7B_7.Size = New System.Drawing.Size(58, 13)
        Me.Label7B_7.TabIndex = 137
        Me.Label7B_7.Text = "Label7B_7"
        Me.Label7B_7.UseMnemonic = False
        '
        'Label7B_6
        '
        Me.Label7B_6.AutoSize = True
        Me.Label7B_6.Location = New System.Drawing.Point(11, 19)
        Me.Label7B_6.Name = "Label7B_6"
        Me.Label7B_6.Size = New System.Drawing.Size(58, 13)
        Me.Label7B_6.TabIndex = 135
        Me.Label7B_6.Text = "Label7B_6"
        Me.Label7B_6.UseMnemonic = False
        '
        'ComboBox7B_8
        '
        Me.ComboBox7B_8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox7B_8.FormattingEnabled = True
        Me.ComboBox7B_8.Location = New System.Drawing.Point(145, 35)
        Me.ComboBox7B_8.Name = "ComboBox7B_8"
        Me.ComboBox7B_8.Size = New System.Drawing.Size(125, 21)
        Me.ComboBox7B_8.TabIndex = 154
        '
        'ComboBox7B_7
        '
        Me.ComboBox7B_7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox7B_7.FormattingEnabled = True
        Me.ComboBox7B_7.Location = New System.Drawing.Point(14, 35)
        Me.ComboBox7B_7.Name = "ComboBox7B_7"
        Me.ComboBox7B_7.Size = New System.Drawing.Size(125, 21)
        Me.ComboBox7B_7.TabIndex = 153
        '
        'PictureBox7B_5
        '
        Me.PictureBox7B_5.Image = My.Resources.Resources.nav_plain_green
        End Sub
End Class
