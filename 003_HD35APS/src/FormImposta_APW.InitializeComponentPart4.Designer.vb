Partial Class FormImposta_APW
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'Label35
        '
        Me.Label35.Size = New System.Drawing.Size(314, 32)
        Me.Label35.TabIndex = 0
        Me.Label35.Text = "Label35"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        '
        'Panel23
        '
        Me.Panel23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel23.Controls.Add(Me.Panel27)
        Me.Panel23.Controls.Add(Me.Panel26)
        Me.Panel23.Controls.Add(Me.Label70)
        Me.Panel23.Controls.Add(Me.Button11)
        Me.Panel23.Controls.Add(Me.PictureBox50)
        Me.Panel23.Controls.Add(Me.Label71)
        Me.Panel23.Location = New System.Drawing.Point(1107, 413)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(373, 363)
        Me.Panel23.TabIndex = 144
        '
        'Panel27
        '
        Me.Panel27.Controls.Add(Me.PictureBox37)
        Me.Panel27.Controls.Add(Me.GroupBox8)
        Me.Panel27.Location = New System.Drawing.Point(0, 198)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(368, 160)
        Me.Panel27.TabIndex = 147
        '
        'PictureBox37
        '
        Me.PictureBox37.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox37.Location = New System.Drawing.Point(335, 4)
        Me.PictureBox37.Name = "PictureBox37"
        Me.PictureBox37.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox37.TabIndex = 155
        Me.PictureBox37.TabStop = False
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Button22)
        Me.GroupBox8.Controls.Add(Me.Button23)
        Me.GroupBox8.Controls.Add(Me.Button24)
        Me.GroupBox8.Controls.Add(Me.Button25)
        Me.GroupBox8.Controls.Add(Me.ListBox3)
        Me.GroupBox8.Location = New System.Drawing.Point(3, 28)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(362, 129)
        Me.GroupBox8.TabIndex = 153
        Me.GroupBox8.TabStop = False
        '
        'Button22
        '
        Me.Button22.Image = My.Resources.Resources.arrow_down_blue3
        Me.Button22.Location = New System.Drawing.Point(321, 100)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(35, 24)
        Me.Button22.TabIndex = 151
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Button23
        '
        Me.Button23.Image = My.Resources.Resources.arrow_up_blue3
        Me.Button23.Location = New System.Drawing.Point(321, 71)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(35, 24)
        Me.Button23.TabIndex = 150
        Me.Button23.UseVisualStyleBackColor = True
        '
        'Button24
        '
        Me.Button24.Image = My.Resources.Resources.navigate_plus7
        Me.Button24.Location = New System.Drawing.Point(321, 13)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(35, 24)
        Me.Button24.TabIndex = 148
        Me.Button24.UseVisualStyleBackColor = True
        '
        'Button25
        '
        Me.Button25.Image = My.Resources.Resources.navigate_minus6
        Me.Button25.Location = New System.Drawing.Point(321, 42)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(35, 24)
        Me.Button25.TabIndex = 149
        Me.Button25.UseVisualStyleBackColor = True
        '
        'ListBox3
        '
        Me.ListBox3.FormattingEnabled = True
        Me.ListBox3.Location = New System.Drawing.Point(24, 26)
        Me.ListBox3.Name = "ListBox3"
        Me.ListBox3.Size = New System.Drawing.Size(291, 95)
        Me.ListBox3.TabIndex = 142
        '
        'Panel26
        '
        Me.Panel26.Controls.Add(Me.PictureBox26)
        Me.Panel26.Controls.Add(Me.RadioButton6)
        Me.Panel26.Controls.Add(Me.RadioButton7)
        Me.Panel26.Controls.Add(Me.GroupBox7)
        Me.Panel26.Location = New System.Drawing.Point(0, 35)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(368, 160)
        Me.Panel26.TabIndex = 146
        '
        'PictureBox26
        '
        Me.PictureBox26.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox26.Location = New System.Drawing.Point(335, 5)
        Me.PictureBox26.Name = "PictureBox26"
        Me.PictureBox26.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox26.TabIndex = 154
        Me.PictureBox26.TabStop = False
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(28, 25)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(90, 17)
        Me.RadioButton6.TabIndex = 149
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Text = "RadioButton6"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(28, 5)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(90, 17)
        Me.RadioButton7.TabIndex = 148
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Text = "RadioButton7"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Button21)
        Me.GroupBox7.Controls.Add(Me.Button16)
        Me.GroupBox7.Controls.Add(Me.ListBox1)
        Me.GroupBox7.Controls.Add(Me.Button9)
        Me.GroupBox7.Controls.Add(Me.Button15)
        Me.GroupBox7.Location = New System.Drawing.Point(3, 28)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(362, 129)
        Me.GroupBox7.TabIndex = 152
        Me.GroupBox7.TabStop = False
        '
        'Button21
        '
        Me.Button21.Image = My.Resources.Resources.arrow_down_blue3
        Me.Button21.Location = New System.Drawing.Point(321, 100)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(35, 24)
        Me.Button21.TabIndex = 147
        Me.Button21.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.Image = My.Resources.Resources.arrow_up_blue3
        Me.Button16.Location = New System.Drawing.Point(321, 71)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(35, 24)
        Me.Button16.TabIndex = 146
        Me.Button16.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(24, 26)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(291, 95)
        Me.ListBox1.TabIndex = 142
        '
        'Button9
        '
        Me.Button9.Image = My.Resources.Resources.navigate_plus7
        Me.Button9.Location = New System.Drawing.Point(321, 13)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(35, 24)
        Me.Button9.TabIndex = 144
        Me.ToolTip1.SetToolTip(Me.Button9, "aggiungi un indirizzo IP")
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Image = My.Resources.Resources.navigate_minus6
        Me.Button15.Location = New System.Drawing.Point(321, 42)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(35, 24)
        Me.Button15.TabIndex = 145
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.Red
        Me.Label70.Location = New System.Drawing.Point(1, 3)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(55, 15)
        Me.Label70.TabIndex = 0
        Me.Label70.Text = "Panel23"
        Me.Label70.Visible = False
        '
        'Button11
        '
        Me.Button11.Image = My.Resources.Resources.help21
        Me.Button11.Location = New System.Drawing.Point(340, 0)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(32, 32)
        Me.Button11.TabIndex = 1
        Me.Button11.UseVisualStyleBackColor = True
        '
        'PictureBox50
        '
        Me.PictureBox50.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox50.Image = My.Resources.Resources.logo_modbus
        Me.PictureBox50.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox50.Name = "PictureBox50"
        Me.PictureBox50.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox50.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox50.TabIndex = 141
        Me.PictureBox50.TabStop = False
        '
        'Label71
        '
        Me.Label71.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label71.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label71.Location = New System.Drawing.Point(0, 0)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(371, 32)
        Me.Label71.TabIndex = 0
        Me.Label71.Text = "Label71"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1B
        '
        Me.Panel1B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1B.Controls.Add(Me.NumericUpDown_N_IP_modbus)
        Me.Panel1B.Controls.Add(Me.Label6)
        Me.Panel1B.Controls.Add(Me.Label8)
        Me.Panel1B.Controls.Add(Me.PictureBox_ping_url)
        Me.Panel1B.Controls.Add(Me.GroupBox11)
        Me.Panel1B.Controls.Add(Me.PictureBox20)
        Me.Panel1B.Controls.Add(Me.PictureBox43)
        Me.Panel1B.Controls.Add(Me.TextBox_url)
        Me.Panel1B.Controls.Add(Me.GroupBox10)
        Me.Panel1B.Controls.Add(Me.GroupBox_modulo_ON)
        Me.Panel1B.Controls.Add(Me.Label1)
        Me.Panel1B.Controls.Add(Me.Button28)
        Me.Panel1B.Controls.Add(Me.Button27)
        Me.Panel1B.Controls.Add(Me.Label56)
        Me.Panel1B.Controls.Add(Me.Button1B)
        Me.Panel1B.Controls.Add(Me.PictureBox1B)
        Me.Panel1B.Controls.Add(Me.Label1B)
        Me.Panel1B.Location = New System.Drawing.Point(1733, 9)
        Me.Panel1B.Name = "Panel1B"
        Me.Panel1B.Size = New System.Drawing.Size(373, 363)
        Me.Panel1B.TabIndex = 145
        '
        'NumericUpDown_N_IP_modbus
        '
        Me.NumericUpDown_N_IP_modbus.Location = New System.Drawing.Point(33, 262)
        Me.NumericUpDown_N_IP_modbus.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDown_N_IP_modbus.Name = "NumericUpDown_N_IP_modbus"
        Me.NumericUpDown_N_IP_modbus.Size = New System.Drawing.Size(79, 20)
        Me.NumericUpDown_N_IP_modbus.TabIndex = 162
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(30, 286)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(39, 13)
        Me.Label6.TabIndex = 146
        Me.Label6.Text = "Label6"
        Me.Label6.UseMnemonic = False
        '
        'Label8
        '
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(29, 246)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(39, 13)
        Me.Label8.TabIndex = 161
        Me.Label8.Text = "Label8"
        Me.Label8.UseMnemonic = False
        '
        'PictureBox_ping_url
        '
        Me.PictureBox_ping_url.Image = My.Resources.Resources.check1
        Me.PictureBox_ping_url.Location = New System.Drawing.Point(4, 301)
        Me.PictureBox_ping_url.Name = "PictureBox_ping_url"
        Me.PictureBox_ping_url.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_ping_url.TabIndex = 160
        Me.PictureBox_ping_url.TabStop = False
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Label1B_2C)
        Me.GroupBox11.Controls.Add(Me.Label1B_2A)
        Me.GroupBox11.Controls.Add(Me.Combo_protocollo_2)
        Me.GroupBox11.Controls.Add(Me.Label1B_2B)
        Me.GroupBox11.Controls.Add(Me.Numeric_port_number_2)
        Me.GroupBox11.Controls.Add(Me.Numeric_numero_socket_2)
        Me.GroupBox11.Location = New System.Drawing.Point(13, 181)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(301, 63)
        Me.GroupBox11.TabIndex = 149
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "GroupBox11"
        '
        'Label1B_2C
        '
        Me.Label1B_2C.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_2C.AutoSize = True
        Me.Label1B_2C.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_2C.Location = New System.Drawing.Point(242, 19)
        Me.Label1B_2C.Name = "Label1B_2C"
        Me.Label1B_2C.Size = New System.Drawing.Size(65, 13)
        Me.Label1B_2C.TabIndex = 131
        Me.Label1B_2C.Text = "Label1B_2C"
        Me.Label1B_2C.UseMnemonic = False
        '
        'Label1B_2A
        '
        Me.Label1B_2A.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_2A.AutoSize = True
        Me.Label1B_2A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_2A.Location = New System.Drawing.Point(16, 19)
        Me.Label1B_2A.Name = "Label1B_2A"
        Me.Label1B_2A.Size = New System.Drawing.Size(65, 13)
        Me.Label1B_2A.TabIndex = 123
        Me.Label1B_2A.Text = "Label1B_2A"
        Me.Label1B_2A.UseMnemonic = False
        '
        'Combo_protocollo_2
        '
        Me.Combo_protocollo_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_protocollo_2.FormattingEnabled = True
        Me.Combo_protocollo_2.Location = New System.Drawing.Point(19, 35)
        Me.Combo_protocollo_2.Name = "Combo_protocollo_2"
        Me.Combo_protocollo_2.Size = New System.Drawing.Size(121, 21)
        Me.Combo_protocollo_2.TabIndex = 1
        '
        'Label1B_2B
        '
        Me.Label1B_2B.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_2B.AutoSize = True
        Me.Label1B_2B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_2B.Location = New System.Drawing.Point(143, 20)
        Me.Label1B_2B.Name = "Label1B_2B"
        Me.Label1B_2B.Size = New System.Drawing.Size(65, 13)
        Me.Label1B_2B.TabIndex = 130
        Me.Label1B_2B.Text = "Label1B_2B"
        Me.Label1B_2B.UseMnemonic = False
        '
        'Numeric_port_number_2
        '
        Me.Numeric_port_number_2.Location = New System.Drawing.Point(146, 35)
        Me.Numeric_port_number_2.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.Numeric_port_number_2.Name = "Numeric_port_number_2"
        Me.Numeric_port_number_2.Size = New System.Drawing.Size(93, 20)
        Me.Numeric_port_number_2.TabIndex = 125
        '
        'Numeric_numero_socket_2
        '
        Me.Numeric_numero_socket_2.Location = New System.Drawing.Point(245, 35)
        Me.Numeric_numero_socket_2.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.Numeric_numero_socket_2.Name = "Numeric_numero_socket_2"
        Me.Numeric_numero_socket_2.Size = New System.Drawing.Size(43, 20)
        Me.Numeric_numero_socket_2.TabIndex = 127
        '
        'PictureBox20
        '
        Me.PictureBox20.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox20.Location = New System.Drawing.Point(321, 62)
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox20.TabIndex = 155
        Me.PictureBox20.TabStop = False
        '
        'PictureBox43
        '
        Me.PictureBox43.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox43.Location = New System.Drawing.Point(321, 169)
        Me.PictureBox43.Name = "PictureBox43"
        Me.PictureBox43.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox43.TabIndex = 156
        Me.PictureBox43.TabStop = False
        '
        'TextBox_url
        '
        Me.TextBox_url.Location = New System.Drawing.Point(33, 303)
        Me.TextBox_url.Name = "TextBox_url"
        Me.TextBox_url.Size = New System.Drawing.Size(226, 20)
        Me.TextBox_url.TabIndex = 149
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label1B_1C)
        Me.GroupBox10.Controls.Add(Me.Label1B_1B)
        Me.GroupBox10.Controls.Add(Me.Numeric_numero_socket_1)
        Me.GroupBox10.Controls.Add(Me.Numeric_port_number_1)
        Me.GroupBox10.Controls.Add(Me.Combo_protocollo_1)
        Me.GroupBox10.Controls.Add(Me.Label1B_1A)
        Me.GroupBox10.Location = New System.Drawing.Point(13, 112)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(301, 63)
        Me.GroupBox10.TabIndex = 148
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "GroupBox10"
        '
        'Label1B_1C
        '
        Me.Label1B_1C.AutoSize = True
        Me.Label1B_1C.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_1C.Location = New System.Drawing.Point(242, 18)
        Me.Label1B_1C.Name = "Label1B_1C"
        Me.Label1B_1C.Size = New System.Drawing.Size(65, 13)
        Me.Label1B_1C.TabIndex = 129
        Me.Label1B_1C.Text = "Label1B_1C"
        Me.Label1B_1C.UseMnemonic = False
        '
        'Label1B_1B
        '
        Me.Label1B_1B.AutoSize = True
        Me.Label1B_1B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_1B.Location = New System.Drawing.Point(143, 18)
        Me.Label1B_1B.Name = "Label1B_1B"
        Me.Label1B_1B.Size = New System.Drawing.Size(65, 13)
        Me.Label1B_1B.TabIndex = 128
        Me.Label1B_1B.Text = "Label1B_1B"
        Me.Label1B_1B.UseMnemonic = False
        '
        'Numeric_numero_socket_1
        '
        Me.Numeric_numero_socket_1.Location = New System.Drawing.Point(245, 34)
        Me.Numeric_numero_socket_1.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.Numeric_numero_socket_1.Name = "Numeric_numero_socket_1"
        Me.Numeric_numero_socket_1.Size = New System.Drawing.Size(43, 20)
        Me.Numeric_numero_socket_1.TabIndex = 126
        '
        'Numeric_port_number_1
        '
        Me.Numeric_port_number_1.Location = New System.Drawing.Point(146, 34)
        Me.Numeric_port_number_1.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.Numeric_port_number_1.Name = "Numeric_port_number_1"
        Me.Numeric_port_number_1.Size = New System.Drawing.Size(93, 20)
        Me.Numeric_port_number_1.TabIndex = 124
        '
        'Combo_protocollo_1
        '
        Me.Combo_protocollo_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_protocollo_1.FormattingEnabled = True
        Me.Combo_protocollo_1.Location = New System.Drawing.Point(19, 34)
        Me.Combo_protocollo_1.Name = "Combo_protocollo_1"
        Me.Combo_protocollo_1.Size = New System.Drawing.Size(121, 21)
        Me.Combo_protocollo_1.TabIndex = 0
        '
        'Label1B_1A
        '
        Me.Label1B_1A.AutoSize = True
        Me.Label1B_1A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_1A.Location = New System.Drawing.Point(16, 18)
        Me.Label1B_1A.Name = "Label1B_1A"
        Me.Label1B_1A.Size = New System.Drawing.Size(65, 13)
        Me.Label1B_1A.TabIndex = 0
        Me.Label1B_1A.Text = "Label1B_1A"
        Me.Label1B_1A.UseMnemonic = False
        '
        'GroupBox_modulo_ON
        '
        Me.GroupBox_modulo_ON.Controls.Add(Me.RadioButton_ethernet)
        Me.GroupBox_modulo_ON.Controls.Add(Me.RadioButton_wifi)
        Me.GroupBox_modulo_ON.Controls.Add(Me.modulo_ON)
        Me.GroupBox_modulo_ON.Location = New System.Drawing.Point(13, 43)
        Me.GroupBox_modulo_ON.Name = "GroupBox_modulo_ON"
        Me.GroupBox_modulo_ON.Size = New System.Drawing.Size(301, 63)
        Me.GroupBox_modulo_ON.TabIndex = 147
        Me.GroupBox_modulo_ON.TabStop = False
        '
        'RadioButton_ethernet
        '
        Me.RadioButton_ethernet.AutoSize = True
        Me.RadioButton_ethernet.Location = New System.Drawing.Point(19, 41)
        Me.RadioButton_ethernet.Name = "RadioButton_ethernet"
        Me.RadioButton_ethernet.Size = New System.Drawing.Size(129, 17)
        Me.RadioButton_ethernet.TabIndex = 148
        Me.RadioButton_ethernet.TabStop = True
        Me.RadioButton_ethernet.Text = "RadioButton_ethernet"
        Me.RadioButton_ethernet.UseVisualStyleBackColor = True
        '
        'RadioButton_wifi
        '
        Me.RadioButton_wifi.AutoSize = True
        Me.RadioButton_wifi.Location = New System.Drawing.Point(19, 22)
        Me.RadioButton_wifi.Name = "RadioButton_wifi"
        Me.RadioButton_wifi.Size = New System.Drawing.Size(105, 17)
        Me.RadioButton_wifi.TabIndex = 147
        Me.RadioButton_wifi.TabStop = True
        Me.RadioButton_wifi.Text = "RadioButton_wifi"
        Me.RadioButton_wifi.UseVisualStyleBackColor = True
        '
        'modulo_ON
        '
        Me.modulo_ON.AutoSize = True
        Me.modulo_ON.Location = New System.Drawing.Point(9, -1)
        Me.modulo_ON.Name = "modulo_ON"
        Me.modulo_ON.Size = New System.Drawing.Size(82, 17)
        Me.modulo_ON.TabIndex = 146
        Me.modulo_ON.Text = "modulo_ON"
        Me.modulo_ON.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(255, 287)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 13)
        Me.Label1.TabIndex = 145
        Me.Label1.Text = "fg_ping_internet"
        Me.Label1.Visible = False
        '
        'Button28
        '
        Me.Button28.Location = New System.Drawing.Point(265, 302)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(80, 23)
        Me.Button28.TabIndex = 144
        Me.Button28.Text = "ping"
        Me.Button28.UseVisualStyleBackColor = True
        '
        'Button27
        '
        Me.Button27.Location = New System.Drawing.Point(265, 331)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(80, 23)
        Me.Button27.TabIndex = 143
        Me.Button27.Text = "hwreset"
        Me.Button27.UseVisualStyleBackColor = True
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.Red
        Me.Label56.Location = New System.Drawing.Point(1, 3)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(56, 15)
        Me.Label56.TabIndex = 0
        Me.Label56.Text = "Panel1B"
        Me.Label56.Visible = False
        '
        'Button1B
        '
        Me.Button1B.Image = My.Resources.Resources.help21
        Me.Button1B.Location = New System.Drawing.Point(340, 0)
        Me.Button1B.Name = "Button1B"
        Me.Button1B.Size = New System.Drawing.Size(32, 32)
        Me.Button1B.TabIndex = 1
        Me.Button1B.UseVisualStyleBackColor = True
        '
        'PictureBox1B
        '
        Me.PictureBox1B.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox1B.Image = My.Resources.Resources.gear1
        Me.PictureBox1B.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1B.Name = "PictureBox1B"
        Me.PictureBox1B.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1B.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1B.TabIndex = 141
        Me.PictureBox1B.TabStop = False
        '
        'Label1B
        '
        Me.Label1B.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label1B.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label1B.Location = New System.Drawing.Point(0, 0)
        Me.Label1B.Name = "Label1B"
        Me.Label1B.Size = New System.Drawing.Size(371, 32)
        Me.Label1B.TabIndex = 0
        Me.Label1B.Text = "Label1B"
        Me.Label1B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button26
        '
        Me.Button26.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button26.BackColor = System.Drawing.Color.Red
        Me.Button26.Image = My.Resources.Resources.check22
        Me.Button26.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button26.Location = New System.Drawing.Point(184, 804)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(90, 32)
        Me.Button26.TabIndex = 142
        Me.Button26.Text = "Reset"
        Me.Button26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button26.UseVisualStyleBackColor = False
        '
        'Button29
        '
        Me.Button29.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button29.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button29.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button29.Location = New System.Drawing.Point(230, 208)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(90, 32)
        Me.Button29.TabIndex = 141
        Me.Button29.Text = "Button29"
        Me.Button29.UseVisualStyleBackColor = True
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.Red
        Me.Label49.Location = New System.Drawing.Point(2, 7)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(55, 15)
        Me.Label49.TabIndex = 140
        Me.Label49.Text = "Panel33"
        Me.Label49.Visible = False
        '
        'Button31
        '
        Me.Button31.Image = My.Resources.Resources.help21
        Me.Button31.Location = New System.Drawing.Point(340, 0)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(32, 32)
        Me.Button31.TabIndex = 2
        Me.Button31.UseVisualStyleBackColor = True
        '
        'PictureBox52
        '
        Me.PictureBox52.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox52.Image = My.Resources.Resources.cloud_dark_48_tools
        Me.PictureBox52.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox52.Name = "PictureBox52"
        Me.PictureBox52.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox52.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox52.TabIndex = 138
        Me.PictureBox52.TabStop = False
        '
        'PictureBox55
        '
        Me.PictureBox55.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox55.Location = New System.Drawing.Point(328, 158)
        Me.PictureBox55.Name = "PictureBox55"
        Me.PictureBox55.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox55.TabIndex = 130
        Me.PictureBox55.TabStop = False
        '
        'PictureBox56
        '
        Me.PictureBox56.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox56.Location = New System.Drawing.Point(328, 109)
        Me.PictureBox56.Name = "PictureBox56"
        Me.PictureBox56.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox56.TabIndex = 129
        Me.PictureBox56.TabStop = False
        '
        'PictureBox57
        '
        Me.PictureBox57.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox57.Location = New System.Drawing.Point(328, 60)
        Me.PictureBox57.Name = "PictureBox57"
        Me.PictureBox57.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox57.TabIndex = 128
        Me.PictureBox57.TabStop = False
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(31, 160)
        Me.TextBox3.MaxLength = 64
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(291, 20)
        Me.TextBox3.TabIndex = 8
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(14, 144)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(45, 13)
        Me.Label51.TabIndex = 7
        Me.Label51.Text = "Label51"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(31, 111)
        Me.TextBox4.MaxLength = 64
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(78, 20)
        Me.TextBox4.TabIndex = 6
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(14, 95)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(45, 13)
        Me.Label53.TabIndex = 5
        Me.Label53.Text = "Label53"
        '
        'TextBox17
        '
        Me.TextBox17.Location = New System.Drawing.Point(31, 62)
        Me.TextBox17.MaxLength = 64
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(291, 20)
        Me.TextBox17.TabIndex = 4
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(14, 46)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(45, 13)
        Me.Label63.TabIndex = 3
        Me.Label63.Text = "Label63"
        '
        'Label13A_B
        '
        Me.Label13A_B.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label13A_B.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label13A_B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13A_B.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label13A_B.Location = New System.Drawing.Point(0, 0)
        Me.Label13A_B.Name = "Label13A_B"
        Me.Label13A_B.Size = New System.Drawing.Size(371, 32)
        Me.Label13A_B.TabIndex = 1
        Me.Label13A_B.Text = "Label13A_B"
        Me.Label13A_B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel33
        '
        Me.Panel33.BackColor = System.Drawing.SystemColors.Control
        Me.Panel33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel33.Controls.Add(Me.Button29)
        Me.Panel33.Controls.Add(Me.Label49)
        Me.Panel33.Controls.Add(Me.Button31)
        Me.Panel33.Controls.Add(Me.PictureBox52)
        Me.Panel33.Controls.Add(Me.PictureBox55)
        Me.Panel33.Controls.Add(Me.PictureBox56)
        Me.Panel33.Controls.Add(Me.PictureBox57)
        Me.Panel33.Controls.Add(Me.TextBox3)
        Me.Panel33.Controls.Add(Me.Label51)
        Me.Panel33.Controls.Add(Me.TextBox4)
        Me.Panel33.Controls.Add(Me.Label53)
        Me.Panel33.Controls.Add(Me.TextBox17)
        Me.Panel33.Controls.Add(Me.Label63)
        Me.Panel33.Controls.Add(Me.Label13A_B)
        Me.Panel33.Location = New System.Drawing.Point(204, 9)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(373, 363)
        Me.Panel33.TabIndex = 162
        '
        'DateTimePicker_http_stop_1
        '
        Me.DateTimePicker_http_stop_1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker_http_stop_1.Location = New System.Drawing.Point(107, 45)
        Me.DateTimePicker_http_stop_1.Name = "DateTimePicker_http_stop_1"
        Me.DateTimePicker_http_stop_1.Size = New System.Drawing.Size(97, 20)
        Me.DateTimePicker_http_stop_1.TabIndex = 129
        '
        'DateTimePicker_http_start_2
        '
        Me.DateTimePicker_http_start_2.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker_http_start_2.Location = New System.Drawing.Point(210, 20)
        Me.DateTimePicker_http_start_2.Name = "DateTimePicker_http_start_2"
        Me.DateTimePicker_http_start_2.ShowUpDown = True
        Me.DateTimePicker_http_start_2.Size = New System.Drawing.Size(73, 20)
        Me.DateTimePicker_http_start_2.TabIndex = 133
        '
        'DateTimePicker_http_stop_2
        '
        Me.DateTimePicker_http_stop_2.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker_http_stop_2.Location = New System.Drawing.Point(210, 46)
        Me.DateTimePicker_http_stop_2.Name = "DateTimePicker_http_stop_2"
        Me.DateTimePicker_http_stop_2.ShowUpDown = True
        Me.DateTimePicker_http_stop_2.Size = New System.Drawing.Size(73, 20)
        Me.DateTimePicker_http_stop_2.TabIndex = 130
        '
        'DateTimePicker_http_start_1
        '
        Me.DateTimePicker_http_start_1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker_http_start_1.Location = New System.Drawing.Point(107, 20)
        Me.DateTimePicker_http_start_1.Name = "DateTimePicker_http_start_1"
        Me.DateTimePicker_http_start_1.Size = New System.Drawing.Size(97, 20)
        Me.DateTimePicker_http_start_1.TabIndex = 128
        '
        'Button32
        '
        Me.Button32.Location = New System.Drawing.Point(208, 77)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(75, 23)
        Me.Button32.TabIndex = 144
        Me.Button32.Text = "Button32"
        Me.Button32.UseVisualStyleBackColor = True
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(32, 24)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(45, 13)
        Me.Label66.TabIndex = 131
        Me.Label66.Text = "Label66"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(32, 49)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(45, 13)
        Me.Label72.TabIndex = 132
        Me.Label72.Text = "Label72"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.DateTimePicker_http_stop_1)
        Me.GroupBox9.Controls.Add(Me.DateTimePicker_http_start_2)
        Me.GroupBox9.Controls.Add(Me.DateTimePicker_http_stop_2)
        Me.GroupBox9.Controls.Add(Me.DateTimePicker_http_start_1)
        Me.GroupBox9.Controls.Add(Me.Button32)
        Me.GroupBox9.Controls.Add(Me.Label66)
        Me.GroupBox9.Controls.Add(Me.Label72)
        Me.GroupBox9.Location = New System.Drawing.Point(15, 226)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(310, 116)
        Me.GroupBox9.TabIndex = 153
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "GroupBox9"
        '
        'PictureBox58
        '
        Me.PictureBox58.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox58.Location = New System.Drawing.Point(331, 73)
        Me.PictureBox58.Name = "PictureBox58"
        Me.PictureBox58.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox58.TabIndex = 149
        Me.PictureBox58.TabStop = False
        '
        'Button33
        '
        Me.Button33.Location = New System.Drawing.Point(208, 53)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(75, 23)
        Me.Button33.TabIndex = 134
        Me.Button33.Text = "Button33"
        Me.Button33.UseVisualStyleBackColor = True
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(32, 25)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(45, 13)
        Me.Label73.TabIndex = 131
        Me.Label73.Text = "Label73"
        '
        'DateTimePicker_http_init_2
        '
        Me.DateTimePicker_http_init_2.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker_http_init_2.Location = New System.Drawing.Point(210, 21)
        Me.DateTimePicker_http_init_2.Name = "DateTimePicker_http_init_2"
        Me.DateTimePicker_http_init_2.ShowUpDown = True
        Me.DateTimePicker_http_init_2.Size = New System.Drawing.Size(73, 20)
        Me.DateTimePicker_http_init_2.TabIndex = 133
        '
        'DateTimePicker_http_init_1
        '
        Me.DateTimePicker_http_init_1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker_http_init_1.Location = New System.Drawing.Point(107, 21)
        Me.DateTimePicker_http_init_1.Name = "DateTimePicker_http_init_1"
        Me.DateTimePicker_http_init_1.Size = New System.Drawing.Size(97, 20)
        Me.DateTimePicker_http_init_1.TabIndex = 128
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.Button33)
        Me.GroupBox12.Controls.Add(Me.Label73)
        Me.GroupBox12.Controls.Add(Me.DateTimePicker_http_init_2)
        Me.GroupBox12.Controls.Add(Me.DateTimePicker_http_init_1)
        Me.GroupBox12.Location = New System.Drawing.Point(15, 135)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(310, 85)
        Me.GroupBox12.TabIndex = 151
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "GroupBox12"
        '
        'CheckBox_http_periodico
        '
        Me.CheckBox_http_periodico.AutoSize = True
        Me.CheckBox_http_periodico.Location = New System.Drawing.Point(35, 19)
        Me.CheckBox_http_periodico.Name = "CheckBox_http_periodico"
        Me.CheckBox_http_periodico.Size = New System.Drawing.Size(148, 17)
        Me.CheckBox_http_periodico.TabIndex = 153
        Me.CheckBox_http_periodico.Text = "CheckBox_http_periodico"
        Me.CheckBox_http_periodico.UseVisualStyleBackColor = True
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(32, 49)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(45, 13)
        Me.Label74.TabIndex = 137
        Me.Label74.Text = "Label74"
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(107, 45)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(97, 21)
        Me.ComboBox4.TabIndex = 134
        '
        'GroupBox_http_periodico
        '
        Me.GroupBox_http_periodico.Controls.Add(Me.CheckBox_http_periodico)
        Me.GroupBox_http_periodico.Controls.Add(Me.Label74)
        Me.GroupBox_http_periodico.Controls.Add(Me.ComboBox4)
        Me.GroupBox_http_periodico.Location = New System.Drawing.Point(15, 45)
        Me.GroupBox_http_periodico.Name = "GroupBox_http_periodico"
        Me.GroupBox_http_periodico.Size = New System.Drawing.Size(310, 84)
        Me.GroupBox_http_periodico.TabIndex = 150
        Me.GroupBox_http_periodico.TabStop = False
        Me.GroupBox_http_periodico.Text = "GroupBox_http_periodico"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.Red
        Me.Label75.Location = New System.Drawing.Point(1, 8)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(55, 15)
        Me.Label75.TabIndex = 0
        Me.Label75.Text = "Panel35"
        Me.Label75.Visible = False
        '
        'Button34
        '
        Me.Button34.Image = My.Resources.Resources.help21
        Me.Button34.Location = New System.Drawing.Point(340, 0)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(32, 32)
        Me.Button34.TabIndex = 148
        Me.Button34.UseVisualStyleBackColor = True
        '
        'PictureBox59
        '
        Me.PictureBox59.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox59.Image = My.Resources.Resources.cloud_dark_48_document
        Me.PictureBox59.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox59.Name = "PictureBox59"
        Me.PictureBox59.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox59.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox59.TabIndex = 147
        Me.PictureBox59.TabStop = False
        '
        'Label14A_B
        '
        Me.Label14A_B.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label14A_B.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label14A_B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14A_B.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label14A_B.Location = New System.Drawing.Point(0, 0)
        Me.Label14A_B.Name = "Label14A_B"
        Me.Label14A_B.Size = New System.Drawing.Size(371, 32)
        Me.Label14A_B.TabIndex = 146
        Me.Label14A_B.Text = "Label14A_B"
        Me.Label14A_B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel35
        '
        Me.Panel35.BackColor = System.Drawing.SystemColors.Control
        Me.Panel35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel35.Controls.Add(Me.GroupBox9)
        Me.Panel35.Controls.Add(Me.PictureBox58)
        Me.Panel35.Controls.Add(Me.GroupBox12)
        Me.Panel35.Controls.Add(Me.GroupBox_http_periodico)
        Me.Panel35.Controls.Add(Me.Label75)
        Me.Panel35.Controls.Add(Me.Button34)
        Me.Panel35.Controls.Add(Me.PictureBox59)
        Me.Panel35.Controls.Add(Me.Label14A_B)
        Me.Panel35.Location = New System.Drawing.Point(583, 9)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(373, 363)
        Me.Panel35.TabIndex = 160
        '
        'PictureBox60
        '
        Me.PictureBox60.Image = My.Resources.Resources.check1
        Me.PictureBox60.Location = New System.Drawing.Point(30, 331)
        Me.PictureBox60.Name = "PictureBox60"
        Me.PictureBox60.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox60.TabIndex = 159
        Me.PictureBox60.TabStop = False
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(60, 337)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(45, 13)
        Me.Label77.TabIndex = 158
        Me.Label77.Text = "Label77"
        '
        'TextBoxHTTPTEST
        '
        Me.TextBoxHTTPTEST.AcceptsReturn = True
        Me.TextBoxHTTPTEST.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxHTTPTEST.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxHTTPTEST.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxHTTPTEST.Location = New System.Drawing.Point(30, 230)
        Me.TextBoxHTTPTEST.Multiline = True
        Me.TextBoxHTTPTEST.Name = "TextBoxHTTPTEST"
        Me.TextBoxHTTPTEST.ReadOnly = True
        Me.TextBoxHTTPTEST.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBoxHTTPTEST.Size = New System.Drawing.Size(326, 92)
        Me.TextBoxHTTPTEST.TabIndex = 157
        Me.TextBoxHTTPTEST.Text = "testo"
        Me.TextBoxHTTPTEST.WordWrap = False
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label89.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.ForeColor = System.Drawing.Color.Red
        Me.Label89.Location = New System.Drawing.Point(2, 7)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(55, 15)
        Me.Label89.TabIndex = 0
        Me.Label89.Text = "Panel36"
        Me.Label89.Visible = False
        '
        'Button35
        '
        Me.Button35.Image = My.Resources.Resources.help21
        Me.Button35.Location = New System.Drawing.Point(340, 0)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(32, 32)
        Me.Button35.TabIndex = 2
        Me.Button35.UseVisualStyleBackColor = True
        '
        'PictureBox61
        '
        Me.PictureBox61.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox61.Image = My.Resources.Resources.cloud_dark_48_question
        Me.PictureBox61.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox61.Name = "PictureBox61"
        Me.PictureBox61.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox61.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox61.TabIndex = 156
        Me.PictureBox61.TabStop = False
        '
        'Label15A_B
        '
        Me.Label15A_B.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label15A_B.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label15A_B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15A_B.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label15A_B.Location = New System.Drawing.Point(0, 0)
        Me.Label15A_B.Name = "Label15A_B"
        Me.Label15A_B.Size = New System.Drawing.Size(371, 32)
        Me.Label15A_B.TabIndex = 1
        Me.Label15A_B.Text = "Label15A_B"
        Me.Label15A_B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button36
        '
        Me.Button36.Image = My.Resources.Resources.arrow_right_green
        Me.Button36.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button36.Location = New System.Drawing.Point(30, 186)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(93, 32)
        Me.Button36.TabIndex = 5
        Me.Button36.Text = "Button36"
        Me.Button36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button36.UseVisualStyleBackColor = True
        '
        'TextBox19
        '
        Me.TextBox19.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox19.Location = New System.Drawing.Point(30, 80)
        Me.TextBox19.MaxLength = 32
        Me.TextBox19.Multiline = True
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.ReadOnly = True
        Me.TextBox19.Size = New System.Drawing.Size(308, 100)
        Me.TextBox19.TabIndex = 4
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(13, 56)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(45, 13)
        Me.Label91.TabIndex = 3
        Me.Label91.Text = "Label91"
        '
        'Panel36
        '
        Me.Panel36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel36.Controls.Add(Me.PictureBox60)
        Me.Panel36.Controls.Add(Me.Label77)
        Me.Panel36.Controls.Add(Me.TextBoxHTTPTEST)
        Me.Panel36.Controls.Add(Me.Label89)
        Me.Panel36.Controls.Add(Me.Button35)
        Me.Panel36.Controls.Add(Me.PictureBox61)
        Me.Panel36.Controls.Add(Me.Label15A_B)
        Me.Panel36.Controls.Add(Me.Button36)
        Me.Panel36.Controls.Add(Me.TextBox19)
        Me.Panel36.Controls.Add(Me.Label91)
        Me.Panel36.Location = New System.Drawing.Point(962, 9)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(373, 363)
        Me.Panel36.TabIndex = 161
        '
        'Panel43
        '
        Me.Panel43.BackColor = System.Drawing.SystemColors.Control
        Me.Panel43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel43.Controls.Add(Me.Label102)
        Me.Panel43.Controls.Add(Me.Button37)
        Me.Panel43.Controls.Add(Me.PictureBox65)
        Me.Panel43.Controls.Add(Me.PictureBox67)
        Me.Panel43.Controls.Add(Me.PictureBox68)
        Me.Panel43.Controls.Add(Me.TextBox21)
        Me.Panel43.Controls.Add(Me.Label104)
        Me.Panel43.Controls.Add(Me.TextBox22)
        Me.Panel43.Controls.Add(Me.Label105)
        Me.Panel43.Controls.Add(Me.Label16A_B)
        Me.Panel43.Location = New System.Drawing.Point(203, 381)
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Size = New System.Drawing.Size(373, 363)
        Me.Panel43.TabIndex = 165
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label102.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.ForeColor = System.Drawing.Color.Red
        Me.Label102.Location = New System.Drawing.Point(2, 7)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(55, 15)
        Me.Label102.TabIndex = 140
        Me.Label102.Text = "Panel43"
        Me.Label102.Visible = False
        '
        'Button37
        '
        Me.Button37.Image = My.Resources.Resources.help21
        Me.Button37.Location = New System.Drawing.Point(340, 0)
        Me.Button37.Name = "Button37"
        Me.Button37.Size = New System.Drawing.Size(32, 32)
        Me.Button37.TabIndex = 2
        Me.Button37.UseVisualStyleBackColor = True
        '
        'PictureBox65
        '
        Me.PictureBox65.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox65.Image = My.Resources.Resources.data_48_tools
        Me.PictureBox65.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox65.Name = "PictureBox65"
        Me.PictureBox65.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox65.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox65.TabIndex = 138
        Me.PictureBox65.TabStop = False
        '
        'PictureBox67
        '
        Me.PictureBox67.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox67.Location = New System.Drawing.Point(328, 109)
        Me.PictureBox67.Name = "PictureBox67"
        Me.PictureBox67.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox67.TabIndex = 129
        Me.PictureBox67.TabStop = False
        '
        'PictureBox68
        '
        Me.PictureBox68.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox68.Location = New System.Drawing.Point(328, 60)
        Me.PictureBox68.Name = "PictureBox68"
        Me.PictureBox68.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox68.TabIndex = 128
        Me.PictureBox68.TabStop = False
        '
        'TextBox21
        '
        Me.TextBox21.Location = New System.Drawing.Point(31, 111)
        Me.TextBox21.MaxLength = 64
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(78, 20)
        Me.TextBox21.TabIndex = 6
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(14, 95)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(51, 13)
        Me.Label104.TabIndex = 5
        Me.Label104.Text = "Label104"
        '
        'TextBox22
        '
        Me.TextBox22.Location = New System.Drawing.Point(31, 62)
        Me.TextBox22.MaxLength = 64
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(291, 20)
        Me.TextBox22.TabIndex = 4
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(14, 46)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(51, 13)
        Me.Label105.TabIndex = 3
        Me.Label105.Text = "Label105"
        '
        'Label16A_B
        '
        Me.Label16A_B.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label16A_B.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label16A_B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16A_B.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label16A_B.Location = New System.Drawing.Point(0, 0)
        Me.Label16A_B.Name = "Label16A_B"
        Me.Label16A_B.Size = New System.Drawing.Size(371, 32)
        Me.Label16A_B.TabIndex = 1
        Me.Label16A_B.Text = "Label16A_B"
        Me.Label16A_B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel44
        '
        Me.Panel44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel44.Controls.Add(Me.PictureBox69)
        Me.Panel44.Controls.Add(Me.Label107)
        Me.Panel44.Controls.Add(Me.TextBoxSERVERTEST)
        Me.Panel44.Controls.Add(Me.Label108)
        Me.Panel44.Controls.Add(Me.Button38)
        Me.Panel44.Controls.Add(Me.PictureBox70)
        Me.Panel44.Controls.Add(Me.Label18A_B)
        Me.Panel44.Controls.Add(Me.Button39)
        Me.Panel44.Controls.Add(Me.TextBox24)
        Me.Panel44.Controls.Add(Me.Label110)
        Me.Panel44.Location = New System.Drawing.Point(961, 381)
        Me.Panel44.Name = "Panel44"
        Me.Panel44.Size = New System.Drawing.Size(373, 363)
        Me.Panel44.TabIndex = 164
        '
        'PictureBox69
        '
        Me.PictureBox69.Image = My.Resources.Resources.check1
        Me.PictureBox69.Location = New System.Drawing.Point(30, 331)
        Me.PictureBox69.Name = "PictureBox69"
        Me.PictureBox69.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox69.TabIndex = 159
        Me.PictureBox69.TabStop = False
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(60, 337)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(51, 13)
        Me.Label107.TabIndex = 158
        Me.Label107.Text = "Label107"
        '
        'TextBoxSERVERTEST
        '
        Me.TextBoxSERVERTEST.AcceptsReturn = True
        Me.TextBoxSERVERTEST.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxSERVERTEST.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSERVERTEST.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSERVERTEST.Location = New System.Drawing.Point(30, 230)
        Me.TextBoxSERVERTEST.Multiline = True
        Me.TextBoxSERVERTEST.Name = "TextBoxSERVERTEST"
        Me.TextBoxSERVERTEST.ReadOnly = True
        Me.TextBoxSERVERTEST.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBoxSERVERTEST.Size = New System.Drawing.Size(326, 92)
        Me.TextBoxSERVERTEST.TabIndex = 157
        Me.TextBoxSERVERTEST.Text = "testo"
        Me.TextBoxSERVERTEST.WordWrap = False
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label108.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.ForeColor = System.Drawing.Color.Red
        Me.Label108.Location = New System.Drawing.Point(2, 7)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(55, 15)
        Me.Label108.TabIndex = 0
        Me.Label108.Text = "Panel44"
        Me.Label108.Visible = False
        '
        'Button38
        '
        Me.Button38.Image = My.Resources.Resources.help21
        Me.Button38.Location = New System.Drawing.Point(340, 0)
        Me.Button38.Name = "Button38"
        Me.Button38.Size = New System.Drawing.Size(32, 32)
        Me.Button38.TabIndex = 2
        Me.Button38.UseVisualStyleBackColor = True
        '
        'PictureBox70
        '
        Me.PictureBox70.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox70.Image = My.Resources.Resources.data_48_question
        Me.PictureBox70.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox70.Name = "PictureBox70"
        Me.PictureBox70.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox70.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox70.TabIndex = 156
        Me.PictureBox70.TabStop = False
        '
        'Label18A_B
        '
        Me.Label18A_B.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label18A_B.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label18A_B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18A_B.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label18A_B.Location = New System.Drawing.Point(0, 0)
        Me.Label18A_B.Name = "Label18A_B"
        Me.Label18A_B.Size = New System.Drawing.Size(371, 32)
        Me.Label18A_B.TabIndex = 1
        Me.Label18A_B.Text = "Label18A_B"
        Me.Label18A_B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button39
        '
        Me.Button39.Image = My.Resources.Resources.arrow_right_green
        Me.Button39.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button39.Location = New System.Drawing.Point(30, 186)
        Me.Button39.Name = "Button39"
        Me.Button39.Size = New System.Drawing.Size(93, 32)
        Me.Button39.TabIndex = 5
        Me.Button39.Text = "Button39"
        Me.Button39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button39.UseVisualStyleBackColor = True
        '
        'TextBox24
        '
        Me.TextBox24.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox24.Location = New System.Drawing.Point(30, 80)
        Me.TextBox24.MaxLength = 32
        Me.TextBox24.Multiline = True
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.ReadOnly = True
        Me.TextBox24.Size = New System.Drawing.Size(308, 100)
        Me.TextBox24.TabIndex = 4
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Location = New System.Drawing.Point(13, 56)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(51, 13)
        Me.Label110.TabIndex = 3
        Me.Label110.Text = "Label110"
        '
        'Panel45
        '
        Me.Panel45.BackColor = System.Drawing.SystemColors.Control
        Me.Panel45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel45.Controls.Add(Me.GroupBox14)
        Me.Panel45.Controls.Add(Me.PictureBox71)
        Me.Panel45.Controls.Add(Me.GroupBox15)
        Me.Panel45.Controls.Add(Me.GroupBox16)
        Me.Panel45.Controls.Add(Me.Label115)
        Me.Panel45.Controls.Add(Me.Button42)
        Me.Panel45.Controls.Add(Me.PictureBox72)
        Me.Panel45.Controls.Add(Me.Label17A_B)
        Me.Panel45.Location = New System.Drawing.Point(582, 381)
        Me.Panel45.Name = "Panel45"
        Me.Panel45.Size = New System.Drawing.Size(373, 363)
        Me.Panel45.TabIndex = 163
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.DateTimePicker13)
        Me.GroupBox14.Controls.Add(Me.DateTimePicker14)
        Me.GroupBox14.Controls.Add(Me.DateTimePicker15)
        Me.GroupBox14.Controls.Add(Me.DateTimePicker16)
        Me.GroupBox14.Controls.Add(Me.Button40)
        Me.GroupBox14.Controls.Add(Me.Label111)
        Me.GroupBox14.Controls.Add(Me.Label112)
        Me.GroupBox14.Location = New System.Drawing.Point(15, 226)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(310, 116)
        Me.GroupBox14.TabIndex = 153
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "GroupBox14"
    End Sub
End Class
