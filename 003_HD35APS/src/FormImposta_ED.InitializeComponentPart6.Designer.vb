Partial Class FormImposta_ED
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        '
        'PictureBox_CH1
        '
        Me.PictureBox_CH1.Size = New System.Drawing.Size(149, 204)
        Me.PictureBox_CH1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox_CH1.TabIndex = 215
        Me.PictureBox_CH1.TabStop = False
        '
        'PictureBox_MAP_ch1
        '
        Me.PictureBox_MAP_ch1.Image = My.Resources.Resources.Mapping1
        Me.PictureBox_MAP_ch1.Location = New System.Drawing.Point(261, 213)
        Me.PictureBox_MAP_ch1.Name = "PictureBox_MAP_ch1"
        Me.PictureBox_MAP_ch1.Size = New System.Drawing.Size(229, 123)
        Me.PictureBox_MAP_ch1.TabIndex = 216
        Me.PictureBox_MAP_ch1.TabStop = False
        '
        'Lb_an_1_type
        '
        Me.Lb_an_1_type.AutoSize = True
        Me.Lb_an_1_type.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_an_1_type.Location = New System.Drawing.Point(29, 25)
        Me.Lb_an_1_type.Name = "Lb_an_1_type"
        Me.Lb_an_1_type.Size = New System.Drawing.Size(75, 13)
        Me.Lb_an_1_type.TabIndex = 180
        Me.Lb_an_1_type.Text = "Lb_an_1_type"
        '
        'Cb_an_1_type
        '
        Me.Cb_an_1_type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cb_an_1_type.FormattingEnabled = True
        Me.Cb_an_1_type.Location = New System.Drawing.Point(32, 41)
        Me.Cb_an_1_type.Name = "Cb_an_1_type"
        Me.Cb_an_1_type.Size = New System.Drawing.Size(223, 21)
        Me.Cb_an_1_type.TabIndex = 179
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox1.Location = New System.Drawing.Point(278, 17)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(21, 21)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 143
        Me.PictureBox1.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(145, 13)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(78, 15)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "PANEL5B_3"
        Me.Label7.Visible = False
        '
        'Panel_ch1
        '
        Me.Panel_ch1.Controls.Add(Me.Label_um_y2_ch1)
        Me.Panel_ch1.Controls.Add(Me.Label_um_y1_ch1)
        Me.Panel_ch1.Controls.Add(Me.Label_um_x2_ch1)
        Me.Panel_ch1.Controls.Add(Me.Label_um_x1_ch1)
        Me.Panel_ch1.Controls.Add(Me.Tb_an_1_y2)
        Me.Panel_ch1.Controls.Add(Me.Tb_an_1_y1)
        Me.Panel_ch1.Controls.Add(Me.Tb_an_1_x2)
        Me.Panel_ch1.Controls.Add(Me.Tb_an_1_x1)
        Me.Panel_ch1.Controls.Add(Me.Label35)
        Me.Panel_ch1.Controls.Add(Me.Label29)
        Me.Panel_ch1.Controls.Add(Me.Button15)
        Me.Panel_ch1.Controls.Add(Me.Button14)
        Me.Panel_ch1.Controls.Add(Me.Cb_an_1_um)
        Me.Panel_ch1.Controls.Add(Me.Lb_an_1_um)
        Me.Panel_ch1.Controls.Add(Me.Lb_an_1_res)
        Me.Panel_ch1.Controls.Add(Me.Cb_an_1_res)
        Me.Panel_ch1.Controls.Add(Me.Lb_an_1_y1)
        Me.Panel_ch1.Controls.Add(Me.Lb_an_1_x1)
        Me.Panel_ch1.Controls.Add(Me.Lb_an_1_x2)
        Me.Panel_ch1.Controls.Add(Me.Lb_an_1_y2)
        Me.Panel_ch1.Location = New System.Drawing.Point(0, 105)
        Me.Panel_ch1.Name = "Panel_ch1"
        Me.Panel_ch1.Size = New System.Drawing.Size(262, 232)
        Me.Panel_ch1.TabIndex = 216
        '
        'Label_um_y2_ch1
        '
        Me.Label_um_y2_ch1.AutoSize = True
        Me.Label_um_y2_ch1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_um_y2_ch1.Location = New System.Drawing.Point(201, 170)
        Me.Label_um_y2_ch1.Name = "Label_um_y2_ch1"
        Me.Label_um_y2_ch1.Size = New System.Drawing.Size(21, 13)
        Me.Label_um_y2_ch1.TabIndex = 223
        Me.Label_um_y2_ch1.Text = "um"
        '
        'Label_um_y1_ch1
        '
        Me.Label_um_y1_ch1.AutoSize = True
        Me.Label_um_y1_ch1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_um_y1_ch1.Location = New System.Drawing.Point(201, 125)
        Me.Label_um_y1_ch1.Name = "Label_um_y1_ch1"
        Me.Label_um_y1_ch1.Size = New System.Drawing.Size(21, 13)
        Me.Label_um_y1_ch1.TabIndex = 222
        Me.Label_um_y1_ch1.Text = "um"
        '
        'Label_um_x2_ch1
        '
        Me.Label_um_x2_ch1.AutoSize = True
        Me.Label_um_x2_ch1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_um_x2_ch1.Location = New System.Drawing.Point(104, 170)
        Me.Label_um_x2_ch1.Name = "Label_um_x2_ch1"
        Me.Label_um_x2_ch1.Size = New System.Drawing.Size(21, 13)
        Me.Label_um_x2_ch1.TabIndex = 221
        Me.Label_um_x2_ch1.Text = "um"
        '
        'Label_um_x1_ch1
        '
        Me.Label_um_x1_ch1.AutoSize = True
        Me.Label_um_x1_ch1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_um_x1_ch1.Location = New System.Drawing.Point(104, 125)
        Me.Label_um_x1_ch1.Name = "Label_um_x1_ch1"
        Me.Label_um_x1_ch1.Size = New System.Drawing.Size(21, 13)
        Me.Label_um_x1_ch1.TabIndex = 136
        Me.Label_um_x1_ch1.Text = "um"
        '
        'Tb_an_1_y2
        '
        Me.Tb_an_1_y2.Location = New System.Drawing.Point(129, 166)
        Me.Tb_an_1_y2.Maximum = New Decimal(New Integer() {32768, 0, 0, 0})
        Me.Tb_an_1_y2.Minimum = New Decimal(New Integer() {32768, 0, 0, -2147483648})
        Me.Tb_an_1_y2.Name = "Tb_an_1_y2"
        Me.Tb_an_1_y2.Size = New System.Drawing.Size(70, 20)
        Me.Tb_an_1_y2.TabIndex = 220
        '
        'Tb_an_1_y1
        '
        Me.Tb_an_1_y1.Location = New System.Drawing.Point(129, 121)
        Me.Tb_an_1_y1.Maximum = New Decimal(New Integer() {32768, 0, 0, 0})
        Me.Tb_an_1_y1.Minimum = New Decimal(New Integer() {32768, 0, 0, -2147483648})
        Me.Tb_an_1_y1.Name = "Tb_an_1_y1"
        Me.Tb_an_1_y1.Size = New System.Drawing.Size(70, 20)
        Me.Tb_an_1_y1.TabIndex = 219
        '
        'Tb_an_1_x2
        '
        Me.Tb_an_1_x2.DecimalPlaces = 3
        Me.Tb_an_1_x2.Location = New System.Drawing.Point(32, 166)
        Me.Tb_an_1_x2.Maximum = New Decimal(New Integer() {32768, 0, 0, 0})
        Me.Tb_an_1_x2.Minimum = New Decimal(New Integer() {32768, 0, 0, -2147483648})
        Me.Tb_an_1_x2.Name = "Tb_an_1_x2"
        Me.Tb_an_1_x2.Size = New System.Drawing.Size(70, 20)
        Me.Tb_an_1_x2.TabIndex = 218
        '
        'Tb_an_1_x1
        '
        Me.Tb_an_1_x1.Location = New System.Drawing.Point(32, 121)
        Me.Tb_an_1_x1.Maximum = New Decimal(New Integer() {32768, 0, 0, 0})
        Me.Tb_an_1_x1.Minimum = New Decimal(New Integer() {32768, 0, 0, -2147483648})
        Me.Tb_an_1_x1.Name = "Tb_an_1_x1"
        Me.Tb_an_1_x1.Size = New System.Drawing.Size(70, 20)
        Me.Tb_an_1_x1.TabIndex = 136
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(29, 85)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(45, 13)
        Me.Label35.TabIndex = 217
        Me.Label35.Text = "Label35"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(29, 208)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(45, 13)
        Me.Label29.TabIndex = 193
        Me.Label29.Text = "Label29"
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(185, 203)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(70, 23)
        Me.Button15.TabIndex = 189
        Me.Button15.Text = "Button15"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(109, 203)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(70, 23)
        Me.Button14.TabIndex = 188
        Me.Button14.Text = "Button14"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Cb_an_1_um
        '
        Me.Cb_an_1_um.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cb_an_1_um.FormattingEnabled = True
        Me.Cb_an_1_um.Location = New System.Drawing.Point(32, 19)
        Me.Cb_an_1_um.Name = "Cb_an_1_um"
        Me.Cb_an_1_um.Size = New System.Drawing.Size(223, 21)
        Me.Cb_an_1_um.TabIndex = 209
        '
        'Lb_an_1_um
        '
        Me.Lb_an_1_um.AutoSize = True
        Me.Lb_an_1_um.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_an_1_um.Location = New System.Drawing.Point(29, 3)
        Me.Lb_an_1_um.Name = "Lb_an_1_um"
        Me.Lb_an_1_um.Size = New System.Drawing.Size(69, 13)
        Me.Lb_an_1_um.TabIndex = 190
        Me.Lb_an_1_um.Text = "Lb_an_1_um"
        '
        'Lb_an_1_res
        '
        Me.Lb_an_1_res.AutoSize = True
        Me.Lb_an_1_res.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_an_1_res.Location = New System.Drawing.Point(29, 44)
        Me.Lb_an_1_res.Name = "Lb_an_1_res"
        Me.Lb_an_1_res.Size = New System.Drawing.Size(69, 13)
        Me.Lb_an_1_res.TabIndex = 192
        Me.Lb_an_1_res.Text = "Lb_an_1_res"
        '
        'Cb_an_1_res
        '
        Me.Cb_an_1_res.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cb_an_1_res.FormattingEnabled = True
        Me.Cb_an_1_res.Location = New System.Drawing.Point(32, 60)
        Me.Cb_an_1_res.Name = "Cb_an_1_res"
        Me.Cb_an_1_res.Size = New System.Drawing.Size(223, 21)
        Me.Cb_an_1_res.TabIndex = 210
        '
        'Lb_an_1_y1
        '
        Me.Lb_an_1_y1.AutoSize = True
        Me.Lb_an_1_y1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_an_1_y1.Location = New System.Drawing.Point(125, 106)
        Me.Lb_an_1_y1.Name = "Lb_an_1_y1"
        Me.Lb_an_1_y1.Size = New System.Drawing.Size(20, 13)
        Me.Lb_an_1_y1.TabIndex = 183
        Me.Lb_an_1_y1.Text = "Y1"
        '
        'Lb_an_1_x1
        '
        Me.Lb_an_1_x1.AutoSize = True
        Me.Lb_an_1_x1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_an_1_x1.Location = New System.Drawing.Point(29, 106)
        Me.Lb_an_1_x1.Name = "Lb_an_1_x1"
        Me.Lb_an_1_x1.Size = New System.Drawing.Size(20, 13)
        Me.Lb_an_1_x1.TabIndex = 129
        Me.Lb_an_1_x1.Text = "X1"
        '
        'Lb_an_1_x2
        '
        Me.Lb_an_1_x2.AutoSize = True
        Me.Lb_an_1_x2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_an_1_x2.Location = New System.Drawing.Point(29, 151)
        Me.Lb_an_1_x2.Name = "Lb_an_1_x2"
        Me.Lb_an_1_x2.Size = New System.Drawing.Size(20, 13)
        Me.Lb_an_1_x2.TabIndex = 181
        Me.Lb_an_1_x2.Text = "X2"
        '
        'Lb_an_1_y2
        '
        Me.Lb_an_1_y2.AutoSize = True
        Me.Lb_an_1_y2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_an_1_y2.Location = New System.Drawing.Point(125, 151)
        Me.Lb_an_1_y2.Name = "Lb_an_1_y2"
        Me.Lb_an_1_y2.Size = New System.Drawing.Size(20, 13)
        Me.Lb_an_1_y2.TabIndex = 185
        Me.Lb_an_1_y2.Text = "Y2"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(29, 69)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(45, 13)
        Me.Label22.TabIndex = 195
        Me.Label22.Text = "Label22"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Panel_TabPage2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(496, 362)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Panel_TabPage2
        '
        Me.Panel_TabPage2.Controls.Add(Me.PictureBox_CH2)
        Me.Panel_TabPage2.Controls.Add(Me.PictureBox_MAP_ch2)
        Me.Panel_TabPage2.Controls.Add(Me.Lb_an_2_type)
        Me.Panel_TabPage2.Controls.Add(Me.Cb_an_2_type)
        Me.Panel_TabPage2.Controls.Add(Me.Panel_ch2)
        Me.Panel_TabPage2.Controls.Add(Me.PictureBox10)
        Me.Panel_TabPage2.Controls.Add(Me.Label27)
        Me.Panel_TabPage2.Controls.Add(Me.TextBox2)
        Me.Panel_TabPage2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_TabPage2.Location = New System.Drawing.Point(3, 3)
        Me.Panel_TabPage2.Name = "Panel_TabPage2"
        Me.Panel_TabPage2.Size = New System.Drawing.Size(490, 356)
        Me.Panel_TabPage2.TabIndex = 191
        '
        'PictureBox_CH2
        '
        Me.PictureBox_CH2.Image = My.Resources.Resources.TC
        Me.PictureBox_CH2.Location = New System.Drawing.Point(337, 4)
        Me.PictureBox_CH2.Name = "PictureBox_CH2"
        Me.PictureBox_CH2.Size = New System.Drawing.Size(149, 204)
        Me.PictureBox_CH2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox_CH2.TabIndex = 219
        Me.PictureBox_CH2.TabStop = False
        '
        'PictureBox_MAP_ch2
        '
        Me.PictureBox_MAP_ch2.Image = My.Resources.Resources.Mapping1
        Me.PictureBox_MAP_ch2.Location = New System.Drawing.Point(261, 213)
        Me.PictureBox_MAP_ch2.Name = "PictureBox_MAP_ch2"
        Me.PictureBox_MAP_ch2.Size = New System.Drawing.Size(229, 123)
        Me.PictureBox_MAP_ch2.TabIndex = 217
        Me.PictureBox_MAP_ch2.TabStop = False
        '
        'Lb_an_2_type
        '
        Me.Lb_an_2_type.AutoSize = True
        Me.Lb_an_2_type.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_an_2_type.Location = New System.Drawing.Point(29, 25)
        Me.Lb_an_2_type.Name = "Lb_an_2_type"
        Me.Lb_an_2_type.Size = New System.Drawing.Size(75, 13)
        Me.Lb_an_2_type.TabIndex = 180
        Me.Lb_an_2_type.Text = "Lb_an_2_type"
        '
        'Cb_an_2_type
        '
        Me.Cb_an_2_type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cb_an_2_type.FormattingEnabled = True
        Me.Cb_an_2_type.Location = New System.Drawing.Point(32, 41)
        Me.Cb_an_2_type.Name = "Cb_an_2_type"
        Me.Cb_an_2_type.Size = New System.Drawing.Size(223, 21)
        Me.Cb_an_2_type.TabIndex = 179
        '
        'Panel_ch2
        '
        Me.Panel_ch2.Controls.Add(Me.Label_um_y2_ch2)
        Me.Panel_ch2.Controls.Add(Me.Label_um_y1_ch2)
        Me.Panel_ch2.Controls.Add(Me.Label_um_x2_ch2)
        Me.Panel_ch2.Controls.Add(Me.Label_um_x1_ch2)
        Me.Panel_ch2.Controls.Add(Me.Tb_an_2_y2)
        Me.Panel_ch2.Controls.Add(Me.Tb_an_2_x1)
        Me.Panel_ch2.Controls.Add(Me.Tb_an_2_y1)
        Me.Panel_ch2.Controls.Add(Me.Label34)
        Me.Panel_ch2.Controls.Add(Me.Tb_an_2_x2)
        Me.Panel_ch2.Controls.Add(Me.Label30)
        Me.Panel_ch2.Controls.Add(Me.Button16)
        Me.Panel_ch2.Controls.Add(Me.Lb_an_2_um)
        Me.Panel_ch2.Controls.Add(Me.Button17)
        Me.Panel_ch2.Controls.Add(Me.Lb_an_2_x1)
        Me.Panel_ch2.Controls.Add(Me.Cb_an_2_res)
        Me.Panel_ch2.Controls.Add(Me.Cb_an_2_um)
        Me.Panel_ch2.Controls.Add(Me.Lb_an_2_y1)
        Me.Panel_ch2.Controls.Add(Me.Lb_an_2_res)
        Me.Panel_ch2.Controls.Add(Me.Lb_an_2_x2)
        Me.Panel_ch2.Controls.Add(Me.Lb_an_2_y2)
        Me.Panel_ch2.Location = New System.Drawing.Point(0, 105)
        Me.Panel_ch2.Name = "Panel_ch2"
        Me.Panel_ch2.Size = New System.Drawing.Size(262, 232)
        Me.Panel_ch2.TabIndex = 218
        '
        'Label_um_y2_ch2
        '
        Me.Label_um_y2_ch2.AutoSize = True
        Me.Label_um_y2_ch2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_um_y2_ch2.Location = New System.Drawing.Point(201, 170)
        Me.Label_um_y2_ch2.Name = "Label_um_y2_ch2"
        Me.Label_um_y2_ch2.Size = New System.Drawing.Size(21, 13)
        Me.Label_um_y2_ch2.TabIndex = 226
        Me.Label_um_y2_ch2.Text = "um"
        '
        'Label_um_y1_ch2
        '
        Me.Label_um_y1_ch2.AutoSize = True
        Me.Label_um_y1_ch2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_um_y1_ch2.Location = New System.Drawing.Point(201, 125)
        Me.Label_um_y1_ch2.Name = "Label_um_y1_ch2"
        Me.Label_um_y1_ch2.Size = New System.Drawing.Size(21, 13)
        Me.Label_um_y1_ch2.TabIndex = 225
        Me.Label_um_y1_ch2.Text = "um"
        '
        'Label_um_x2_ch2
        '
        Me.Label_um_x2_ch2.AutoSize = True
        Me.Label_um_x2_ch2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_um_x2_ch2.Location = New System.Drawing.Point(104, 170)
        Me.Label_um_x2_ch2.Name = "Label_um_x2_ch2"
        Me.Label_um_x2_ch2.Size = New System.Drawing.Size(21, 13)
        Me.Label_um_x2_ch2.TabIndex = 224
        Me.Label_um_x2_ch2.Text = "um"
        '
        'Label_um_x1_ch2
        '
        Me.Label_um_x1_ch2.AutoSize = True
        Me.Label_um_x1_ch2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_um_x1_ch2.Location = New System.Drawing.Point(104, 125)
        Me.Label_um_x1_ch2.Name = "Label_um_x1_ch2"
        Me.Label_um_x1_ch2.Size = New System.Drawing.Size(21, 13)
        Me.Label_um_x1_ch2.TabIndex = 137
        Me.Label_um_x1_ch2.Text = "um"
        '
        'Tb_an_2_y2
        '
        Me.Tb_an_2_y2.Location = New System.Drawing.Point(129, 166)
        Me.Tb_an_2_y2.Maximum = New Decimal(New Integer() {32768, 0, 0, 0})
        Me.Tb_an_2_y2.Minimum = New Decimal(New Integer() {32768, 0, 0, -2147483648})
        Me.Tb_an_2_y2.Name = "Tb_an_2_y2"
        Me.Tb_an_2_y2.Size = New System.Drawing.Size(70, 20)
        Me.Tb_an_2_y2.TabIndex = 223
        '
        'Tb_an_2_x1
        '
        Me.Tb_an_2_x1.Location = New System.Drawing.Point(32, 121)
        Me.Tb_an_2_x1.Maximum = New Decimal(New Integer() {32768, 0, 0, 0})
        Me.Tb_an_2_x1.Minimum = New Decimal(New Integer() {32768, 0, 0, -2147483648})
        Me.Tb_an_2_x1.Name = "Tb_an_2_x1"
        Me.Tb_an_2_x1.Size = New System.Drawing.Size(70, 20)
        Me.Tb_an_2_x1.TabIndex = 220
        '
        'Tb_an_2_y1
        '
        Me.Tb_an_2_y1.Location = New System.Drawing.Point(129, 121)
        Me.Tb_an_2_y1.Maximum = New Decimal(New Integer() {32768, 0, 0, 0})
        Me.Tb_an_2_y1.Minimum = New Decimal(New Integer() {32768, 0, 0, -2147483648})
        Me.Tb_an_2_y1.Name = "Tb_an_2_y1"
        Me.Tb_an_2_y1.Size = New System.Drawing.Size(70, 20)
        Me.Tb_an_2_y1.TabIndex = 222
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(29, 85)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(45, 13)
        Me.Label34.TabIndex = 211
        Me.Label34.Text = "Label34"
        '
        'Tb_an_2_x2
        '
        Me.Tb_an_2_x2.Location = New System.Drawing.Point(32, 166)
        Me.Tb_an_2_x2.Maximum = New Decimal(New Integer() {32768, 0, 0, 0})
        Me.Tb_an_2_x2.Minimum = New Decimal(New Integer() {32768, 0, 0, -2147483648})
        Me.Tb_an_2_x2.Name = "Tb_an_2_x2"
        Me.Tb_an_2_x2.Size = New System.Drawing.Size(70, 20)
        Me.Tb_an_2_x2.TabIndex = 221
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(29, 208)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(45, 13)
        Me.Label30.TabIndex = 193
        Me.Label30.Text = "Label30"
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(185, 203)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(70, 23)
        Me.Button16.TabIndex = 191
        Me.Button16.Text = "Button16"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Lb_an_2_um
        '
        Me.Lb_an_2_um.AutoSize = True
        Me.Lb_an_2_um.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_an_2_um.Location = New System.Drawing.Point(29, 3)
        Me.Lb_an_2_um.Name = "Lb_an_2_um"
        Me.Lb_an_2_um.Size = New System.Drawing.Size(69, 13)
        Me.Lb_an_2_um.TabIndex = 194
        Me.Lb_an_2_um.Text = "Lb_an_2_um"
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(109, 203)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(70, 23)
        Me.Button17.TabIndex = 190
        Me.Button17.Text = "Button17"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Lb_an_2_x1
        '
        Me.Lb_an_2_x1.AutoSize = True
        Me.Lb_an_2_x1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_an_2_x1.Location = New System.Drawing.Point(29, 106)
        Me.Lb_an_2_x1.Name = "Lb_an_2_x1"
        Me.Lb_an_2_x1.Size = New System.Drawing.Size(20, 13)
        Me.Lb_an_2_x1.TabIndex = 129
        Me.Lb_an_2_x1.Text = "X1"
        '
        'Cb_an_2_res
        '
        Me.Cb_an_2_res.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cb_an_2_res.FormattingEnabled = True
        Me.Cb_an_2_res.Location = New System.Drawing.Point(32, 60)
        Me.Cb_an_2_res.Name = "Cb_an_2_res"
        Me.Cb_an_2_res.Size = New System.Drawing.Size(223, 21)
        Me.Cb_an_2_res.TabIndex = 210
        '
        'Cb_an_2_um
        '
        Me.Cb_an_2_um.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cb_an_2_um.FormattingEnabled = True
        Me.Cb_an_2_um.Location = New System.Drawing.Point(32, 19)
        Me.Cb_an_2_um.Name = "Cb_an_2_um"
        Me.Cb_an_2_um.Size = New System.Drawing.Size(223, 21)
        Me.Cb_an_2_um.TabIndex = 209
        '
        'Lb_an_2_y1
        '
        Me.Lb_an_2_y1.AutoSize = True
        Me.Lb_an_2_y1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_an_2_y1.Location = New System.Drawing.Point(125, 106)
        Me.Lb_an_2_y1.Name = "Lb_an_2_y1"
        Me.Lb_an_2_y1.Size = New System.Drawing.Size(20, 13)
        Me.Lb_an_2_y1.TabIndex = 183
        Me.Lb_an_2_y1.Text = "Y1"
        '
        'Lb_an_2_res
        '
        Me.Lb_an_2_res.AutoSize = True
        Me.Lb_an_2_res.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_an_2_res.Location = New System.Drawing.Point(29, 44)
        Me.Lb_an_2_res.Name = "Lb_an_2_res"
        Me.Lb_an_2_res.Size = New System.Drawing.Size(69, 13)
        Me.Lb_an_2_res.TabIndex = 196
        Me.Lb_an_2_res.Text = "Lb_an_2_res"
        '
        'Lb_an_2_x2
        '
        Me.Lb_an_2_x2.AutoSize = True
        Me.Lb_an_2_x2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_an_2_x2.Location = New System.Drawing.Point(29, 151)
        Me.Lb_an_2_x2.Name = "Lb_an_2_x2"
        Me.Lb_an_2_x2.Size = New System.Drawing.Size(20, 13)
        Me.Lb_an_2_x2.TabIndex = 181
        Me.Lb_an_2_x2.Text = "X2"
        '
        'Lb_an_2_y2
        '
        Me.Lb_an_2_y2.AutoSize = True
        Me.Lb_an_2_y2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_an_2_y2.Location = New System.Drawing.Point(125, 151)
        Me.Lb_an_2_y2.Name = "Lb_an_2_y2"
        Me.Lb_an_2_y2.Size = New System.Drawing.Size(20, 13)
        Me.Lb_an_2_y2.TabIndex = 185
        Me.Lb_an_2_y2.Text = "Y2"
        '
        'PictureBox10
        '
        Me.PictureBox10.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox10.Location = New System.Drawing.Point(278, 17)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(21, 21)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox10.TabIndex = 214
        Me.PictureBox10.TabStop = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(29, 69)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(45, 13)
        Me.Label27.TabIndex = 201
        Me.Label27.Text = "Label27"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(32, 85)
        Me.TextBox2.MaxLength = 12
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(223, 20)
        Me.TextBox2.TabIndex = 202
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Panel_TabPage3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(496, 362)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Panel_TabPage3
        '
        Me.Panel_TabPage3.Controls.Add(Me.PictureBox_CH3)
        Me.Panel_TabPage3.Controls.Add(Me.PictureBox_MAP_ch3)
        Me.Panel_TabPage3.Controls.Add(Me.Lb_an_3_type)
        Me.Panel_TabPage3.Controls.Add(Me.Panel_ch3)
        Me.Panel_TabPage3.Controls.Add(Me.Cb_an_3_type)
        Me.Panel_TabPage3.Controls.Add(Me.PictureBox14)
        Me.Panel_TabPage3.Controls.Add(Me.Label28)
        Me.Panel_TabPage3.Controls.Add(Me.TextBox3)
        Me.Panel_TabPage3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_TabPage3.Location = New System.Drawing.Point(3, 3)
        Me.Panel_TabPage3.Name = "Panel_TabPage3"
        Me.Panel_TabPage3.Size = New System.Drawing.Size(490, 356)
        Me.Panel_TabPage3.TabIndex = 191
        '
        'PictureBox_CH3
        '
        Me.PictureBox_CH3.Image = My.Resources.Resources.VersC_TC3
        Me.PictureBox_CH3.Location = New System.Drawing.Point(337, 4)
        Me.PictureBox_CH3.Name = "PictureBox_CH3"
        Me.PictureBox_CH3.Size = New System.Drawing.Size(149, 204)
        Me.PictureBox_CH3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox_CH3.TabIndex = 220
        Me.PictureBox_CH3.TabStop = False
        '
        'PictureBox_MAP_ch3
        '
        Me.PictureBox_MAP_ch3.Image = My.Resources.Resources.Mapping1
        Me.PictureBox_MAP_ch3.Location = New System.Drawing.Point(261, 213)
        Me.PictureBox_MAP_ch3.Name = "PictureBox_MAP_ch3"
        Me.PictureBox_MAP_ch3.Size = New System.Drawing.Size(229, 123)
        Me.PictureBox_MAP_ch3.TabIndex = 218
        Me.PictureBox_MAP_ch3.TabStop = False
        '
        'Lb_an_3_type
        '
        Me.Lb_an_3_type.AutoSize = True
        Me.Lb_an_3_type.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_an_3_type.Location = New System.Drawing.Point(29, 25)
        Me.Lb_an_3_type.Name = "Lb_an_3_type"
        Me.Lb_an_3_type.Size = New System.Drawing.Size(75, 13)
        Me.Lb_an_3_type.TabIndex = 180
        Me.Lb_an_3_type.Text = "Lb_an_3_type"
        '
        'Panel_ch3
        '
        Me.Panel_ch3.Controls.Add(Me.Label_um_y2_ch3)
        Me.Panel_ch3.Controls.Add(Me.Label_um_y1_ch3)
        Me.Panel_ch3.Controls.Add(Me.Label_um_x2_ch3)
        Me.Panel_ch3.Controls.Add(Me.Label_um_x1_ch3)
        Me.Panel_ch3.Controls.Add(Me.Tb_an_3_y2)
        Me.Panel_ch3.Controls.Add(Me.Label33)
        Me.Panel_ch3.Controls.Add(Me.Tb_an_3_y1)
        Me.Panel_ch3.Controls.Add(Me.Label32)
        Me.Panel_ch3.Controls.Add(Me.Tb_an_3_x2)
        Me.Panel_ch3.Controls.Add(Me.Cb_an_3_um)
        Me.Panel_ch3.Controls.Add(Me.Tb_an_3_x1)
        Me.Panel_ch3.Controls.Add(Me.Button18)
        Me.Panel_ch3.Controls.Add(Me.Lb_an_3_um)
        Me.Panel_ch3.Controls.Add(Me.Button19)
        Me.Panel_ch3.Controls.Add(Me.Lb_an_3_x1)
        Me.Panel_ch3.Controls.Add(Me.Lb_an_3_res)
        Me.Panel_ch3.Controls.Add(Me.Cb_an_3_res)
        Me.Panel_ch3.Controls.Add(Me.Lb_an_3_y1)
        Me.Panel_ch3.Controls.Add(Me.Lb_an_3_x2)
        Me.Panel_ch3.Controls.Add(Me.Lb_an_3_y2)
        Me.Panel_ch3.Location = New System.Drawing.Point(0, 105)
        Me.Panel_ch3.Name = "Panel_ch3"
        Me.Panel_ch3.Size = New System.Drawing.Size(262, 232)
        Me.Panel_ch3.TabIndex = 217
        '
        'Label_um_y2_ch3
        '
        Me.Label_um_y2_ch3.AutoSize = True
        Me.Label_um_y2_ch3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_um_y2_ch3.Location = New System.Drawing.Point(201, 170)
        Me.Label_um_y2_ch3.Name = "Label_um_y2_ch3"
        Me.Label_um_y2_ch3.Size = New System.Drawing.Size(21, 13)
        Me.Label_um_y2_ch3.TabIndex = 227
        Me.Label_um_y2_ch3.Text = "um"
        '
        'Label_um_y1_ch3
        '
        Me.Label_um_y1_ch3.AutoSize = True
        Me.Label_um_y1_ch3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_um_y1_ch3.Location = New System.Drawing.Point(201, 125)
        Me.Label_um_y1_ch3.Name = "Label_um_y1_ch3"
        Me.Label_um_y1_ch3.Size = New System.Drawing.Size(21, 13)
        Me.Label_um_y1_ch3.TabIndex = 226
        Me.Label_um_y1_ch3.Text = "um"
        '
        'Label_um_x2_ch3
        '
        Me.Label_um_x2_ch3.AutoSize = True
        Me.Label_um_x2_ch3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_um_x2_ch3.Location = New System.Drawing.Point(104, 170)
        Me.Label_um_x2_ch3.Name = "Label_um_x2_ch3"
        Me.Label_um_x2_ch3.Size = New System.Drawing.Size(21, 13)
        Me.Label_um_x2_ch3.TabIndex = 225
        Me.Label_um_x2_ch3.Text = "um"
        '
        'Label_um_x1_ch3
        '
        Me.Label_um_x1_ch3.AutoSize = True
        Me.Label_um_x1_ch3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_um_x1_ch3.Location = New System.Drawing.Point(104, 125)
        Me.Label_um_x1_ch3.Name = "Label_um_x1_ch3"
        Me.Label_um_x1_ch3.Size = New System.Drawing.Size(21, 13)
        Me.Label_um_x1_ch3.TabIndex = 221
        Me.Label_um_x1_ch3.Text = "um"
        '
        'Tb_an_3_y2
        '
        Me.Tb_an_3_y2.Location = New System.Drawing.Point(129, 166)
        Me.Tb_an_3_y2.Maximum = New Decimal(New Integer() {32768, 0, 0, 0})
        Me.Tb_an_3_y2.Minimum = New Decimal(New Integer() {32768, 0, 0, -2147483648})
        Me.Tb_an_3_y2.Name = "Tb_an_3_y2"
        Me.Tb_an_3_y2.Size = New System.Drawing.Size(70, 20)
        Me.Tb_an_3_y2.TabIndex = 224
        Me.Tb_an_3_y2.Value = New Decimal(New Integer() {32768, 0, 0, 0})
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(29, 85)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(45, 13)
        Me.Label33.TabIndex = 210
        Me.Label33.Text = "Label33"
        '
        'Tb_an_3_y1
        '
        Me.Tb_an_3_y1.Location = New System.Drawing.Point(129, 121)
        Me.Tb_an_3_y1.Maximum = New Decimal(New Integer() {32768, 0, 0, 0})
        Me.Tb_an_3_y1.Minimum = New Decimal(New Integer() {32768, 0, 0, -2147483648})
        Me.Tb_an_3_y1.Name = "Tb_an_3_y1"
        Me.Tb_an_3_y1.Size = New System.Drawing.Size(70, 20)
        Me.Tb_an_3_y1.TabIndex = 223
        Me.Tb_an_3_y1.Value = New Decimal(New Integer() {32768, 0, 0, 0})
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(29, 208)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(45, 13)
        Me.Label32.TabIndex = 209
        Me.Label32.Text = "Label32"
        '
        'Tb_an_3_x2
        '
        Me.Tb_an_3_x2.Location = New System.Drawing.Point(32, 166)
        Me.Tb_an_3_x2.Maximum = New Decimal(New Integer() {32768, 0, 0, 0})
        Me.Tb_an_3_x2.Minimum = New Decimal(New Integer() {32768, 0, 0, -2147483648})
        Me.Tb_an_3_x2.Name = "Tb_an_3_x2"
        Me.Tb_an_3_x2.Size = New System.Drawing.Size(70, 20)
        Me.Tb_an_3_x2.TabIndex = 222
        Me.Tb_an_3_x2.Value = New Decimal(New Integer() {32768, 0, 0, 0})
        '
        'Cb_an_3_um
        '
        Me.Cb_an_3_um.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cb_an_3_um.FormattingEnabled = True
        Me.Cb_an_3_um.Location = New System.Drawing.Point(32, 19)
        Me.Cb_an_3_um.Name = "Cb_an_3_um"
        Me.Cb_an_3_um.Size = New System.Drawing.Size(223, 21)
        Me.Cb_an_3_um.TabIndex = 207
        '
        'Tb_an_3_x1
        '
        Me.Tb_an_3_x1.Location = New System.Drawing.Point(32, 121)
        Me.Tb_an_3_x1.Maximum = New Decimal(New Integer() {32768, 0, 0, 0})
        Me.Tb_an_3_x1.Minimum = New Decimal(New Integer() {32768, 0, 0, -2147483648})
        Me.Tb_an_3_x1.Name = "Tb_an_3_x1"
        Me.Tb_an_3_x1.Size = New System.Drawing.Size(70, 20)
        Me.Tb_an_3_x1.TabIndex = 221
        Me.Tb_an_3_x1.Value = New Decimal(New Integer() {32768, 0, 0, 0})
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(185, 203)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(70, 23)
        Me.Button18.TabIndex = 191
        Me.Button18.Text = "Button18"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Lb_an_3_um
        '
        Me.Lb_an_3_um.AutoSize = True
        Me.Lb_an_3_um.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_an_3_um.Location = New System.Drawing.Point(29, 3)
        Me.Lb_an_3_um.Name = "Lb_an_3_um"
        Me.Lb_an_3_um.Size = New System.Drawing.Size(69, 13)
        Me.Lb_an_3_um.TabIndex = 198
        Me.Lb_an_3_um.Text = "Lb_an_3_um"
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(109, 203)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(70, 23)
        Me.Button19.TabIndex = 190
        Me.Button19.Text = "Button19"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'Lb_an_3_x1
        '
        Me.Lb_an_3_x1.AutoSize = True
        Me.Lb_an_3_x1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_an_3_x1.Location = New System.Drawing.Point(29, 106)
        Me.Lb_an_3_x1.Name = "Lb_an_3_x1"
        Me.Lb_an_3_x1.Size = New System.Drawing.Size(20, 13)
        Me.Lb_an_3_x1.TabIndex = 129
        Me.Lb_an_3_x1.Text = "X1"
        '
        'Lb_an_3_res
        '
        Me.Lb_an_3_res.AutoSize = True
        Me.Lb_an_3_res.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_an_3_res.Location = New System.Drawing.Point(29, 44)
        Me.Lb_an_3_res.Name = "Lb_an_3_res"
        Me.Lb_an_3_res.Size = New System.Drawing.Size(69, 13)
        Me.Lb_an_3_res.TabIndex = 200
        Me.Lb_an_3_res.Text = "Lb_an_3_res"
        '
        'Cb_an_3_res
        '
        Me.Cb_an_3_res.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cb_an_3_res.FormattingEnabled = True
        Me.Cb_an_3_res.Location = New System.Drawing.Point(32, 60)
        Me.Cb_an_3_res.Name = "Cb_an_3_res"
        Me.Cb_an_3_res.Size = New System.Drawing.Size(223, 21)
        Me.Cb_an_3_res.TabIndex = 208
        '
        'Lb_an_3_y1
        '
        Me.Lb_an_3_y1.AutoSize = True
        Me.Lb_an_3_y1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_an_3_y1.Location = New System.Drawing.Point(125, 106)
        Me.Lb_an_3_y1.Name = "Lb_an_3_y1"
        Me.Lb_an_3_y1.Size = New System.Drawing.Size(20, 13)
        Me.Lb_an_3_y1.TabIndex = 183
        Me.Lb_an_3_y1.Text = "Y1"
        '
        'Lb_an_3_x2
        '
        Me.Lb_an_3_x2.AutoSize = True
        Me.Lb_an_3_x2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_an_3_x2.Location = New System.Drawing.Point(29, 151)
        Me.Lb_an_3_x2.Name = "Lb_an_3_x2"
        Me.Lb_an_3_x2.Size = New System.Drawing.Size(20, 13)
        Me.Lb_an_3_x2.TabIndex = 181
        Me.Lb_an_3_x2.Text = "X2"
        '
        'Lb_an_3_y2
        '
        Me.Lb_an_3_y2.AutoSize = True
        Me.Lb_an_3_y2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_an_3_y2.Location = New System.Drawing.Point(125, 151)
        Me.Lb_an_3_y2.Name = "Lb_an_3_y2"
        Me.Lb_an_3_y2.Size = New System.Drawing.Size(20, 13)
        Me.Lb_an_3_y2.TabIndex = 185
        Me.Lb_an_3_y2.Text = "Y2"
        '
        'Cb_an_3_type
        '
        Me.Cb_an_3_type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cb_an_3_type.FormattingEnabled = True
        Me.Cb_an_3_type.Location = New System.Drawing.Point(32, 41)
        Me.Cb_an_3_type.Name = "Cb_an_3_type"
        Me.Cb_an_3_type.Size = New System.Drawing.Size(223, 21)
        Me.Cb_an_3_type.TabIndex = 179
        '
        'PictureBox14
        '
        Me.PictureBox14.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox14.Location = New System.Drawing.Point(278, 17)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(21, 21)
        Me.PictureBox14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox14.TabIndex = 214
        Me.PictureBox14.TabStop = False
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(29, 69)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(45, 13)
        Me.Label28.TabIndex = 205
        Me.Label28.Text = "Label28"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(32, 85)
        Me.TextBox3.MaxLength = 12
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(223, 20)
        Me.TextBox3.TabIndex = 206
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Panel1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 25)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(496, 362)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TextBox4)
        Me.Panel1.Controls.Add(Me.PictureBox_CH4)
        Me.Panel1.Controls.Add(Me.Label36)
        Me.Panel1.Controls.Add(Me.Cb_an_4_type)
        Me.Panel1.Controls.Add(Me.PictureBox5)
        Me.Panel1.Controls.Add(Me.Label50)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(490, 356)
        Me.Panel1.TabIndex = 191
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(32, 85)
        Me.TextBox4.MaxLength = 12
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(223, 20)
        Me.TextBox4.TabIndex = 196
        '
        'PictureBox_CH4
        '
        Me.PictureBox_CH4.Image = My.Resources.Resources.TC4
        Me.PictureBox_CH4.Location = New System.Drawing.Point(337, 4)
        Me.PictureBox_CH4.Name = "PictureBox_CH4"
        Me.PictureBox_CH4.Size = New System.Drawing.Size(149, 204)
        Me.PictureBox_CH4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox_CH4.TabIndex = 215
        Me.PictureBox_CH4.TabStop = False
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(29, 25)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(45, 13)
        Me.Label36.TabIndex = 180
        Me.Label36.Text = "Label36"
        '
        'Cb_an_4_type
        '
        Me.Cb_an_4_type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cb_an_4_type.FormattingEnabled = True
        Me.Cb_an_4_type.Location = New System.Drawing.Point(32, 41)
        Me.Cb_an_4_type.Name = "Cb_an_4_type"
        Me.Cb_an_4_type.Size = New System.Drawing.Size(223, 21)
        Me.Cb_an_4_type.TabIndex = 179
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox5.Location = New System.Drawing.Point(278, 17)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(21, 21)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 143
        Me.PictureBox5.TabStop = False
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(29, 69)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(45, 13)
        Me.Label50.TabIndex = 195
        Me.Label50.Text = "Label50"
        '
        'Panel5B_8
        '
        Me.Panel5B_8.Controls.Add(Me.PictureBox5B_8_1)
        Me.Panel5B_8.Controls.Add(Me.GroupBox5B_8_1)
        Me.Panel5B_8.Controls.Add(Me.Label90)
        Me.Panel5B_8.Location = New System.Drawing.Point(391, 97)
        Me.Panel5B_8.Name = "Panel5B_8"
        Me.Panel5B_8.Size = New System.Drawing.Size(504, 390)
        Me.Panel5B_8.TabIndex = 148
        '
        'PictureBox5B_8_1
        '
        Me.PictureBox5B_8_1.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox5B_8_1.Location = New System.Drawing.Point(369, 89)
        Me.PictureBox5B_8_1.Name = "PictureBox5B_8_1"
        Me.PictureBox5B_8_1.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox5B_8_1.TabIndex = 145
        Me.PictureBox5B_8_1.TabStop = False
        '
        'GroupBox5B_8_1
        '
        Me.GroupBox5B_8_1.Controls.Add(Me.Label105)
        Me.GroupBox5B_8_1.Controls.Add(Me.Label91)
        Me.GroupBox5B_8_1.Controls.Add(Me.Label5B_8_3)
        Me.GroupBox5B_8_1.Controls.Add(Me.Label92)
        Me.GroupBox5B_8_1.Controls.Add(Me.NumericUpDown5B_8_3)
        Me.GroupBox5B_8_1.Controls.Add(Me.Label5B_8_2)
        Me.GroupBox5B_8_1.Controls.Add(Me.Label5B_8_1)
        Me.GroupBox5B_8_1.Controls.Add(Me.NumericUpDown5B_8_2)
        Me.GroupBox5B_8_1.Controls.Add(Me.NumericUpDown5B_8_1)
        Me.GroupBox5B_8_1.Location = New System.Drawing.Point(14, 46)
        Me.GroupBox5B_8_1.Name = "GroupBox5B_8_1"
        Me.GroupBox5B_8_1.Size = New System.Drawing.Size(349, 111)
        Me.GroupBox5B_8_1.TabIndex = 144
        Me.GroupBox5B_8_1.TabStop = False
        Me.GroupBox5B_8_1.Text = "GroupBox5B_8_1"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(287, 80)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(39, 13)
        Me.Label105.TabIndex = 150
        Me.Label105.Text = "kJ/mol"
        Me.Label105.UseMnemonic = False
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(287, 54)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(39, 13)
        Me.Label91.TabIndex = 147
        Me.Label91.Text = "kJ/mol"
        Me.Label91.UseMnemonic = False
        '
        'Label5B_8_3
        '
        Me.Label5B_8_3.AutoSize = True
        Me.Label5B_8_3.Location = New System.Drawing.Point(11, 80)
        Me.Label5B_8_3.Name = "Label5B_8_3"
        Me.Label5B_8_3.Size = New System.Drawing.Size(70, 13)
        Me.Label5B_8_3.TabIndex = 149
        Me.Label5B_8_3.Text = "Label5B_8_3"
        Me.Label5B_8_3.UseMnemonic = False
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(287, 28)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(39, 13)
        Me.Label92.TabIndex = 146
        Me.Label92.Text = "kJ/mol"
        Me.Label92.UseMnemonic = False
        '
        'NumericUpDown5B_8_3
        '
        Me.NumericUpDown5B_8_3.DecimalPlaces = 3
        Me.NumericUpDown5B_8_3.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericUpDown5B_8_3.Location = New System.Drawing.Point(184, 76)
        Me.NumericUpDown5B_8_3.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.NumericUpDown5B_8_3.Name = "NumericUpDown5B_8_3"
        Me.NumericUpDown5B_8_3.Size = New System.Drawing.Size(97, 20)
        Me.NumericUpDown5B_8_3.TabIndex = 148
        '
        'Label5B_8_2
        '
        Me.Label5B_8_2.AutoSize = True
        Me.Label5B_8_2.Location = New System.Drawing.Point(11, 54)
        Me.Label5B_8_2.Name = "Label5B_8_2"
        Me.Label5B_8_2.Size = New System.Drawing.Size(70, 13)
        Me.Label5B_8_2.TabIndex = 145
        Me.Label5B_8_2.Text = "Label5B_8_2"
        Me.Label5B_8_2.UseMnemonic = False
        '
        'Label5B_8_1
        '
        Me.Label5B_8_1.AutoSize = True
        Me.Label5B_8_1.Location = New System.Drawing.Point(11, 28)
        Me.Label5B_8_1.Name = "Label5B_8_1"
        Me.Label5B_8_1.Size = New System.Drawing.Size(70, 13)
        Me.Label5B_8_1.TabIndex = 144
        Me.Label5B_8_1.Text = "Label5B_8_1"
        Me.Label5B_8_1.UseMnemonic = False
        '
        'NumericUpDown5B_8_2
        '
        Me.NumericUpDown5B_8_2.DecimalPlaces = 3
        Me.NumericUpDown5B_8_2.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericUpDown5B_8_2.Location = New System.Drawing.Point(184, 50)
        Me.NumericUpDown5B_8_2.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.NumericUpDown5B_8_2.Name = "NumericUpDown5B_8_2"
        Me.NumericUpDown5B_8_2.Size = New System.Drawing.Size(97, 20)
        Me.NumericUpDown5B_8_2.TabIndex = 140
        '
        'NumericUpDown5B_8_1
        '
        Me.NumericUpDown5B_8_1.DecimalPlaces = 3
        Me.NumericUpDown5B_8_1.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericUpDown5B_8_1.Location = New System.Drawing.Point(184, 24)
        Me.NumericUpDown5B_8_1.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.NumericUpDown5B_8_1.Name = "NumericUpDown5B_8_1"
        Me.NumericUpDown5B_8_1.Size = New System.Drawing.Size(97, 20)
        Me.NumericUpDown5B_8_1.TabIndex = 139
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.BackColor = System.Drawing.Color.White
        Me.Label90.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label90.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.ForeColor = System.Drawing.Color.Red
        Me.Label90.Location = New System.Drawing.Point(118, 5)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(78, 15)
        Me.Label90.TabIndex = 2
        Me.Label90.Text = "PANEL5B_8"
        Me.Label90.Visible = False
        '
        'Panel5B_7
        '
        Me.Panel5B_7.Controls.Add(Me.RadioButton19)
        Me.Panel5B_7.Controls.Add(Me.Button38)
        Me.Panel5B_7.Controls.Add(Me.RadioButton20)
        Me.Panel5B_7.Controls.Add(Me.RadioButton21)
        Me.Panel5B_7.Controls.Add(Me.RadioButton22)
        Me.Panel5B_7.Controls.Add(Me.Label79)
        Me.Panel5B_7.Location = New System.Drawing.Point(348, 136)
        Me.Panel5B_7.Name = "Panel5B_7"
        Me.Panel5B_7.Size = New System.Drawing.Size(504, 390)
        Me.Panel5B_7.TabIndex = 147
        '
        'RadioButton19
        '
        Me.RadioButton19.AutoSize = True
        Me.RadioButton19.Location = New System.Drawing.Point(29, 94)
        Me.RadioButton19.Name = "RadioButton19"
        Me.RadioButton19.Size = New System.Drawing.Size(96, 17)
        Me.RadioButton19.TabIndex = 106
        Me.RadioButton19.TabStop = True
        Me.RadioButton19.Text = "RadioButton19"
        Me.RadioButton19.UseVisualStyleBackColor = True
        Me.RadioButton19.Visible = False
        '
        'Button38
        '
        Me.Button38.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button38.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button38.Image = My.Resources.Resources.book_blue_next1
        Me.Button38.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button38.Location = New System.Drawing.Point(29, 128)
        Me.Button38.Name = "Button38"
        Me.Button38.Size = New System.Drawing.Size(80, 32)
        Me.Button38.TabIndex = 105
        Me.Button38.Text = "Apply"
        Me.Button38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button38.UseMnemonic = False
        Me.Button38.UseVisualStyleBackColor = True
        '
        'RadioButton20
        '
        Me.RadioButton20.AutoSize = True
        Me.RadioButton20.Location = New System.Drawing.Point(29, 71)
        Me.RadioButton20.Name = "RadioButton20"
        Me.RadioButton20.Size = New System.Drawing.Size(96, 17)
        Me.RadioButton20.TabIndex = 5
        Me.RadioButton20.TabStop = True
        Me.RadioButton20.Text = "RadioButton20"
        Me.RadioButton20.UseVisualStyleBackColor = True
        '
        'RadioButton21
        '
        Me.RadioButton21.AutoSize = True
        Me.RadioButton21.Location = New System.Drawing.Point(29, 48)
        Me.RadioButton21.Name = "RadioButton21"
        Me.RadioButton21.Size = New System.Drawing.Size(96, 17)
        Me.RadioButton21.TabIndex = 4
        Me.RadioButton21.TabStop = True
        Me.RadioButton21.Text = "RadioButton21"
        Me.RadioButton21.UseVisualStyleBackColor = True
        '
        'RadioButton22
        '
        Me.RadioButton22.AutoSize = True
        Me.RadioButton22.Location = New System.Drawing.Point(29, 25)
        Me.RadioButton22.Name = "RadioButton22"
        Me.RadioButton22.Size = New System.Drawing.Size(96, 17)
        Me.RadioButton22.TabIndex = 3
        Me.RadioButton22.TabStop = True
        Me.RadioButton22.Text = "RadioButton22"
        Me.RadioButton22.UseVisualStyleBackColor = True
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.BackColor = System.Drawing.Color.White
        Me.Label79.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.Red
        Me.Label79.Location = New System.Drawing.Point(118, 5)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(78, 15)
        Me.Label79.TabIndex = 2
        Me.Label79.Text = "PANEL5B_7"
        Me.Label79.Visible = False
        '
        'Panel5B_4
        '
        Me.Panel5B_4.Controls.Add(Me.Label12)
        Me.Panel5B_4.Controls.Add(Me.NumericUpDown5B_4_1)
        Me.Panel5B_4.Controls.Add(Me.PictureBox5B_4_1)
        Me.Panel5B_4.Controls.Add(Me.Label5B_4_1)
        Me.Panel5B_4.Controls.Add(Me.Label11)
        Me.Panel5B_4.Location = New System.Drawing.Point(447, 66)
        Me.Panel5B_4.Name = "Panel5B_4"
        Me.Panel5B_4.Size = New System.Drawing.Size(504, 390)
        Me.Panel5B_4.TabIndex = 142
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(170, 60)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(69, 13)
        Me.Label12.TabIndex = 124
        Me.Label12.Text = " mV/(kW/m²)"
        '
        'NumericUpDown5B_4_1
        '
        Me.NumericUpDown5B_4_1.DecimalPlaces = 2
        Me.NumericUpDown5B_4_1.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumericUpDown5B_4_1.Location = New System.Drawing.Point(68, 56)
        Me.NumericUpDown5B_4_1.Minimum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumericUpDown5B_4_1.Name = "NumericUpDown5B_4_1"
        Me.NumericUpDown5B_4_1.Size = New System.Drawing.Size(96, 20)
        Me.NumericUpDown5B_4_1.TabIndex = 123
        Me.NumericUpDown5B_4_1.Value = New Decimal(New Integer() {1, 0, 0, 131072})
        '
        'PictureBox5B_4_1
        '
        Me.PictureBox5B_4_1.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox5B_4_1.Location = New System.Drawing.Point(41, 56)
        Me.PictureBox5B_4_1.Name = "PictureBox5B_4_1"
        Me.PictureBox5B_4_1.Size = New System.Drawing.Size(21, 21)
        Me.PictureBox5B_4_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5B_4_1.TabIndex = 122
        Me.PictureBox5B_4_1.TabStop = False
        '
        'Label5B_4_1
        '
        Me.Label5B_4_1.AutoSize = True
        Me.Label5B_4_1.Location = New System.Drawing.Point(65, 40)
        Me.Label5B_4_1.Name = "Label5B_4_1"
        Me.Label5B_4_1.Size = New System.Drawing.Size(70, 13)
        Me.Label5B_4_1.TabIndex = 3
        Me.Label5B_4_1.Text = "Label5B_4_1"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.White
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Location = New System.Drawing.Point(14, 9)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(78, 15)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "PANEL5B_4"
        Me.Label11.Visible = False
        '
        'Panel5B_5
        '
        Me.Panel5B_5.Controls.Add(Me.GroupBox7)
        Me.Panel5B_5.Controls.Add(Me.PictureBox9)
        Me.Panel5B_5.Controls.Add(Me.PictureBox7)
        Me.Panel5B_5.Controls.Add(Me.PictureBox6)
        Me.Panel5B_5.Controls.Add(Me.PictureBox4)
        Me.Panel5B_5.Controls.Add(Me.PictureBox3)
        Me.Panel5B_5.Controls.Add(Me.GroupBox8)
        Me.Panel5B_5.Controls.Add(Me.GroupBox6)
        Me.Panel5B_5.Controls.Add(Me.GroupBox5)
        Me.Panel5B_5.Controls.Add(Me.GroupBox4)
        Me.Panel5B_5.Controls.Add(Me.Label40)
        Me.Panel5B_5.Location = New System.Drawing.Point(61, 356)
        Me.Panel5B_5.Name = "Panel5B_5"
        Me.Panel5B_5.Size = New System.Drawing.Size(504, 390)
        Me.Panel5B_5.TabIndex = 143
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.RadioButton13)
        Me.GroupBox7.Controls.Add(Me.RadioButton14)
        Me.GroupBox7.Location = New System.Drawing.Point(14, 279)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(446, 44)
        Me.GroupBox7.TabIndex = 126
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "GroupBox7"
        '
        'RadioButton13
        '
        Me.RadioButton13.AutoSize = True
        Me.RadioButton13.Location = New System.Drawing.Point(226, 19)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(96, 17)
        Me.RadioButton13.TabIndex = 122
        Me.RadioButton13.TabStop = True
        Me.RadioButton13.Text = "RadioButton13"
        Me.RadioButton13.UseMnemonic = False
        Me.RadioButton13.UseVisualStyleBackColor = True
        '
        'RadioButton14
        '
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.Location = New System.Drawing.Point(16, 19)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(96, 17)
        Me.RadioButton14.TabIndex = 121
        Me.RadioButton14.TabStop = True
        Me.RadioButton14.Text = "RadioButton14"
    End Sub

End Class
