Partial Class FormImposta_ED
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Me.Label5B_2.ForeColor = System.Drawing.Color.White
        Me.Label5B_2.Location = New System.Drawing.Point(0, 0)
        Me.Label5B_2.Name = "Label5B_2"
        Me.Label5B_2.Size = New System.Drawing.Size(199, 19)
        Me.Label5B_2.TabIndex = 3
        Me.Label5B_2.Text = "Label5B_2"
        Me.Label5B_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel5B_1C
        '
        Me.Panel5B_1C.Controls.Add(Me.Label8)
        Me.Panel5B_1C.Controls.Add(Me.GroupBox5B_2)
        Me.Panel5B_1C.Location = New System.Drawing.Point(269, 60)
        Me.Panel5B_1C.Name = "Panel5B_1C"
        Me.Panel5B_1C.Size = New System.Drawing.Size(480, 250)
        Me.Panel5B_1C.TabIndex = 139
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(3, 6)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(86, 15)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "PANEL5B_1C"
        Me.Label8.Visible = False
        '
        'GroupBox5B_2
        '
        Me.GroupBox5B_2.Controls.Add(Me.Button5B_1)
        Me.GroupBox5B_2.Controls.Add(Me.Label5B_1)
        Me.GroupBox5B_2.Controls.Add(Me.TextBox5B_1)
        Me.GroupBox5B_2.Location = New System.Drawing.Point(20, 24)
        Me.GroupBox5B_2.Name = "GroupBox5B_2"
        Me.GroupBox5B_2.Size = New System.Drawing.Size(457, 58)
        Me.GroupBox5B_2.TabIndex = 137
        Me.GroupBox5B_2.TabStop = False
        Me.GroupBox5B_2.Text = "GroupBox5B_2"
        '
        'Button5B_1
        '
        Me.Button5B_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button5B_1.Location = New System.Drawing.Point(282, 21)
        Me.Button5B_1.Name = "Button5B_1"
        Me.Button5B_1.Size = New System.Drawing.Size(105, 22)
        Me.Button5B_1.TabIndex = 124
        Me.Button5B_1.Text = "Button5B_1"
        Me.Button5B_1.UseVisualStyleBackColor = True
        '
        'Label5B_1
        '
        Me.Label5B_1.AutoSize = True
        Me.Label5B_1.Location = New System.Drawing.Point(41, 26)
        Me.Label5B_1.Name = "Label5B_1"
        Me.Label5B_1.Size = New System.Drawing.Size(58, 13)
        Me.Label5B_1.TabIndex = 123
        Me.Label5B_1.Text = "Label5B_1"
        '
        'TextBox5B_1
        '
        Me.TextBox5B_1.Location = New System.Drawing.Point(182, 22)
        Me.TextBox5B_1.MaxLength = 8
        Me.TextBox5B_1.Name = "TextBox5B_1"
        Me.TextBox5B_1.Size = New System.Drawing.Size(93, 20)
        Me.TextBox5B_1.TabIndex = 122
        '
        'Panel5B_1F
        '
        Me.Panel5B_1F.Controls.Add(Me.label_1F)
        Me.Panel5B_1F.Location = New System.Drawing.Point(71, 153)
        Me.Panel5B_1F.Name = "Panel5B_1F"
        Me.Panel5B_1F.Size = New System.Drawing.Size(480, 250)
        Me.Panel5B_1F.TabIndex = 144
        '
        'label_1F
        '
        Me.label_1F.AutoSize = True
        Me.label_1F.BackColor = System.Drawing.Color.White
        Me.label_1F.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label_1F.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label_1F.ForeColor = System.Drawing.Color.Red
        Me.label_1F.Location = New System.Drawing.Point(3, 6)
        Me.label_1F.Name = "label_1F"
        Me.label_1F.Size = New System.Drawing.Size(85, 15)
        Me.label_1F.TabIndex = 1
        Me.label_1F.Text = "PANEL5B_1F"
        Me.label_1F.Visible = False
        '
        'Panel5B_1E
        '
        Me.Panel5B_1E.Controls.Add(Me.Label31)
        Me.Panel5B_1E.Location = New System.Drawing.Point(102, 116)
        Me.Panel5B_1E.Name = "Panel5B_1E"
        Me.Panel5B_1E.Size = New System.Drawing.Size(480, 250)
        Me.Panel5B_1E.TabIndex = 143
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.White
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Red
        Me.Label31.Location = New System.Drawing.Point(3, 6)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(86, 15)
        Me.Label31.TabIndex = 1
        Me.Label31.Text = "PANEL5B_1E"
        Me.Label31.Visible = False
        '
        'Button_Next
        '
        Me.Button_Next.Image = My.Resources.Resources.arrow_right_blue1
        Me.Button_Next.Location = New System.Drawing.Point(98, 348)
        Me.Button_Next.Name = "Button_Next"
        Me.Button_Next.Size = New System.Drawing.Size(80, 32)
        Me.Button_Next.TabIndex = 142
        Me.Button_Next.UseVisualStyleBackColor = True
        '
        'Button_Prev
        '
        Me.Button_Prev.Image = My.Resources.Resources.arrow_left_blue1
        Me.Button_Prev.Location = New System.Drawing.Point(12, 348)
        Me.Button_Prev.Name = "Button_Prev"
        Me.Button_Prev.Size = New System.Drawing.Size(80, 32)
        Me.Button_Prev.TabIndex = 141
        Me.Button_Prev.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.White
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(3, 6)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(78, 15)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "PANEL5B_1"
        Me.Label10.Visible = False
        '
        'Panel5B_1A
        '
        Me.Panel5B_1A.Controls.Add(Me.GroupBox1)
        Me.Panel5B_1A.Controls.Add(Me.Label1)
        Me.Panel5B_1A.Controls.Add(Me.Panel40)
        Me.Panel5B_1A.Location = New System.Drawing.Point(322, 33)
        Me.Panel5B_1A.Name = "Panel5B_1A"
        Me.Panel5B_1A.Size = New System.Drawing.Size(480, 250)
        Me.Panel5B_1A.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton3)
        Me.GroupBox1.Controls.Add(Me.RadioButton4)
        Me.GroupBox1.Location = New System.Drawing.Point(20, 24)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(457, 66)
        Me.GroupBox1.TabIndex = 145
        Me.GroupBox1.TabStop = False
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(44, 19)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(90, 17)
        Me.RadioButton3.TabIndex = 143
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "RadioButton3"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(44, 41)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(90, 17)
        Me.RadioButton4.TabIndex = 144
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "RadioButton4"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(3, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 15)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "PANEL5B_1A"
        Me.Label1.Visible = False
        '
        'Panel5B_1B
        '
        Me.Panel5B_1B.Controls.Add(Me.Label2)
        Me.Panel5B_1B.Controls.Add(Me.GroupBox5B_1)
        Me.Panel5B_1B.Location = New System.Drawing.Point(354, 9)
        Me.Panel5B_1B.Name = "Panel5B_1B"
        Me.Panel5B_1B.Size = New System.Drawing.Size(480, 250)
        Me.Panel5B_1B.TabIndex = 138
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(3, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 15)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "PANEL5B_1B"
        Me.Label2.Visible = False
        '
        'Panel5B_6
        '
        Me.Panel5B_6.Controls.Add(Me.RadioButton27)
        Me.Panel5B_6.Controls.Add(Me.RadioButton26)
        Me.Panel5B_6.Controls.Add(Me.RadioButton25)
        Me.Panel5B_6.Controls.Add(Me.RadioButton18)
        Me.Panel5B_6.Controls.Add(Me.Button29)
        Me.Panel5B_6.Controls.Add(Me.RadioButton17)
        Me.Panel5B_6.Controls.Add(Me.RadioButton16)
        Me.Panel5B_6.Controls.Add(Me.RadioButton15)
        Me.Panel5B_6.Controls.Add(Me.Label48)
        Me.Panel5B_6.Location = New System.Drawing.Point(195, 273)
        Me.Panel5B_6.Name = "Panel5B_6"
        Me.Panel5B_6.Size = New System.Drawing.Size(504, 390)
        Me.Panel5B_6.TabIndex = 146
        '
        'RadioButton27
        '
        Me.RadioButton27.AutoSize = True
        Me.RadioButton27.Location = New System.Drawing.Point(29, 163)
        Me.RadioButton27.Name = "RadioButton27"
        Me.RadioButton27.Size = New System.Drawing.Size(96, 17)
        Me.RadioButton27.TabIndex = 109
        Me.RadioButton27.TabStop = True
        Me.RadioButton27.Text = "RadioButton27"
        Me.RadioButton27.UseVisualStyleBackColor = True
        '
        'RadioButton26
        '
        Me.RadioButton26.AutoSize = True
        Me.RadioButton26.Location = New System.Drawing.Point(29, 140)
        Me.RadioButton26.Name = "RadioButton26"
        Me.RadioButton26.Size = New System.Drawing.Size(96, 17)
        Me.RadioButton26.TabIndex = 108
        Me.RadioButton26.TabStop = True
        Me.RadioButton26.Text = "RadioButton26"
        Me.RadioButton26.UseVisualStyleBackColor = True
        '
        'RadioButton25
        '
        Me.RadioButton25.AutoSize = True
        Me.RadioButton25.Location = New System.Drawing.Point(29, 117)
        Me.RadioButton25.Name = "RadioButton25"
        Me.RadioButton25.Size = New System.Drawing.Size(96, 17)
        Me.RadioButton25.TabIndex = 107
        Me.RadioButton25.TabStop = True
        Me.RadioButton25.Text = "RadioButton25"
        Me.RadioButton25.UseVisualStyleBackColor = True
        '
        'RadioButton18
        '
        Me.RadioButton18.AutoSize = True
        Me.RadioButton18.Location = New System.Drawing.Point(29, 94)
        Me.RadioButton18.Name = "RadioButton18"
        Me.RadioButton18.Size = New System.Drawing.Size(96, 17)
        Me.RadioButton18.TabIndex = 106
        Me.RadioButton18.TabStop = True
        Me.RadioButton18.Text = "RadioButton18"
        Me.RadioButton18.UseVisualStyleBackColor = True
        '
        'Button29
        '
        Me.Button29.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button29.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button29.Image = My.Resources.Resources.book_blue_next1
        Me.Button29.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button29.Location = New System.Drawing.Point(42, 217)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(80, 32)
        Me.Button29.TabIndex = 105
        Me.Button29.Text = "Apply"
        Me.Button29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button29.UseMnemonic = False
        Me.Button29.UseVisualStyleBackColor = True
        '
        'RadioButton17
        '
        Me.RadioButton17.AutoSize = True
        Me.RadioButton17.Location = New System.Drawing.Point(29, 71)
        Me.RadioButton17.Name = "RadioButton17"
        Me.RadioButton17.Size = New System.Drawing.Size(96, 17)
        Me.RadioButton17.TabIndex = 5
        Me.RadioButton17.TabStop = True
        Me.RadioButton17.Text = "RadioButton17"
        Me.RadioButton17.UseVisualStyleBackColor = True
        '
        'RadioButton16
        '
        Me.RadioButton16.AutoSize = True
        Me.RadioButton16.Location = New System.Drawing.Point(29, 48)
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.Size = New System.Drawing.Size(96, 17)
        Me.RadioButton16.TabIndex = 4
        Me.RadioButton16.TabStop = True
        Me.RadioButton16.Text = "RadioButton16"
        Me.RadioButton16.UseVisualStyleBackColor = True
        '
        'RadioButton15
        '
        Me.RadioButton15.AutoSize = True
        Me.RadioButton15.Location = New System.Drawing.Point(29, 25)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.Size = New System.Drawing.Size(96, 17)
        Me.RadioButton15.TabIndex = 3
        Me.RadioButton15.TabStop = True
        Me.RadioButton15.Text = "RadioButton15"
        Me.RadioButton15.UseVisualStyleBackColor = True
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.White
        Me.Label48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.Red
        Me.Label48.Location = New System.Drawing.Point(118, 5)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(78, 15)
        Me.Label48.TabIndex = 2
        Me.Label48.Text = "PANEL5B_6"
        Me.Label48.Visible = False
        '
        'Panel5B_10
        '
        Me.Panel5B_10.Controls.Add(Me.Label78)
        Me.Panel5B_10.Controls.Add(Me.Label77)
        Me.Panel5B_10.Controls.Add(Me.Label75)
        Me.Panel5B_10.Controls.Add(Me.GroupBox5B_10_1)
        Me.Panel5B_10.Controls.Add(Me.Label5B_10_3)
        Me.Panel5B_10.Controls.Add(Me.Label5B_10_2)
        Me.Panel5B_10.Controls.Add(Me.Label5B_10_1)
        Me.Panel5B_10.Controls.Add(Me.PictureBox5B_10_3)
        Me.Panel5B_10.Controls.Add(Me.PictureBox5B_10_2)
        Me.Panel5B_10.Controls.Add(Me.PictureBox5B_10_1)
        Me.Panel5B_10.Controls.Add(Me.NumericUpDown5B_10_3)
        Me.Panel5B_10.Controls.Add(Me.NumericUpDown5B_10_2)
        Me.Panel5B_10.Controls.Add(Me.NumericUpDown5B_10_1)
        Me.Panel5B_10.Controls.Add(Me.Button5B_10_1)
        Me.Panel5B_10.Controls.Add(Me.Button5B_10_2)
        Me.Panel5B_10.Controls.Add(Me.Button5B_10_3)
        Me.Panel5B_10.Controls.Add(Me.Label46)
        Me.Panel5B_10.Controls.Add(Me.Panel5B_10_1)
        Me.Panel5B_10.Location = New System.Drawing.Point(290, 197)
        Me.Panel5B_10.Name = "Panel5B_10"
        Me.Panel5B_10.Size = New System.Drawing.Size(504, 390)
        Me.Panel5B_10.TabIndex = 145
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(119, 143)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(22, 13)
        Me.Label78.TabIndex = 141
        Me.Label78.Text = "cnt"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(119, 104)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(25, 13)
        Me.Label77.TabIndex = 140
        Me.Label77.Text = " cnt"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(119, 65)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(26, 13)
        Me.Label75.TabIndex = 139
        Me.Label75.Text = " mm"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox5B_10_1
        '
        Me.GroupBox5B_10_1.Controls.Add(Me.Button5B_10_4)
        Me.GroupBox5B_10_1.Location = New System.Drawing.Point(20, 166)
        Me.GroupBox5B_10_1.Name = "GroupBox5B_10_1"
        Me.GroupBox5B_10_1.Size = New System.Drawing.Size(261, 80)
        Me.GroupBox5B_10_1.TabIndex = 138
        Me.GroupBox5B_10_1.TabStop = False
        Me.GroupBox5B_10_1.Text = "GroupBox5B_10_1"
        '
        'Button5B_10_4
        '
        Me.Button5B_10_4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button5B_10_4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button5B_10_4.Location = New System.Drawing.Point(34, 33)
        Me.Button5B_10_4.Name = "Button5B_10_4"
        Me.Button5B_10_4.Size = New System.Drawing.Size(181, 23)
        Me.Button5B_10_4.TabIndex = 131
        Me.Button5B_10_4.Text = "RESET"
        Me.Button5B_10_4.UseMnemonic = False
        Me.Button5B_10_4.UseVisualStyleBackColor = True
        '
        'Label5B_10_3
        '
        Me.Label5B_10_3.AutoSize = True
        Me.Label5B_10_3.Location = New System.Drawing.Point(14, 124)
        Me.Label5B_10_3.Name = "Label5B_10_3"
        Me.Label5B_10_3.Size = New System.Drawing.Size(76, 13)
        Me.Label5B_10_3.TabIndex = 137
        Me.Label5B_10_3.Text = "Label5B_10_3"
        '
        'Label5B_10_2
        '
        Me.Label5B_10_2.AutoSize = True
        Me.Label5B_10_2.Location = New System.Drawing.Point(14, 85)
        Me.Label5B_10_2.Name = "Label5B_10_2"
        Me.Label5B_10_2.Size = New System.Drawing.Size(76, 13)
        Me.Label5B_10_2.TabIndex = 136
        Me.Label5B_10_2.Text = "Label5B_10_2"
        '
        'Label5B_10_1
        '
        Me.Label5B_10_1.AutoSize = True
        Me.Label5B_10_1.Location = New System.Drawing.Point(14, 46)
        Me.Label5B_10_1.Name = "Label5B_10_1"
        Me.Label5B_10_1.Size = New System.Drawing.Size(76, 13)
        Me.Label5B_10_1.TabIndex = 135
        Me.Label5B_10_1.Text = "Label5B_10_1"
        '
        'PictureBox5B_10_3
        '
        Me.PictureBox5B_10_3.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox5B_10_3.Location = New System.Drawing.Point(287, 138)
        Me.PictureBox5B_10_3.Name = "PictureBox5B_10_3"
        Me.PictureBox5B_10_3.Size = New System.Drawing.Size(21, 21)
        Me.PictureBox5B_10_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5B_10_3.TabIndex = 134
        Me.PictureBox5B_10_3.TabStop = False
        '
        'PictureBox5B_10_2
        '
        Me.PictureBox5B_10_2.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox5B_10_2.Location = New System.Drawing.Point(287, 98)
        Me.PictureBox5B_10_2.Name = "PictureBox5B_10_2"
        Me.PictureBox5B_10_2.Size = New System.Drawing.Size(21, 21)
        Me.PictureBox5B_10_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5B_10_2.TabIndex = 133
        Me.PictureBox5B_10_2.TabStop = False
        '
        'PictureBox5B_10_1
        '
        Me.PictureBox5B_10_1.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox5B_10_1.Location = New System.Drawing.Point(287, 64)
        Me.PictureBox5B_10_1.Name = "PictureBox5B_10_1"
        Me.PictureBox5B_10_1.Size = New System.Drawing.Size(21, 21)
        Me.PictureBox5B_10_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5B_10_1.TabIndex = 132
        Me.PictureBox5B_10_1.TabStop = False
        '
        'NumericUpDown5B_10_3
        '
        Me.NumericUpDown5B_10_3.Location = New System.Drawing.Point(17, 140)
        Me.NumericUpDown5B_10_3.Maximum = New Decimal(New Integer() {-1, 0, 0, 0})
        Me.NumericUpDown5B_10_3.Name = "NumericUpDown5B_10_3"
        Me.NumericUpDown5B_10_3.Size = New System.Drawing.Size(96, 20)
        Me.NumericUpDown5B_10_3.TabIndex = 130
        '
        'NumericUpDown5B_10_2
        '
        Me.NumericUpDown5B_10_2.Location = New System.Drawing.Point(17, 101)
        Me.NumericUpDown5B_10_2.Maximum = New Decimal(New Integer() {-1, 0, 0, 0})
        Me.NumericUpDown5B_10_2.Name = "NumericUpDown5B_10_2"
        Me.NumericUpDown5B_10_2.Size = New System.Drawing.Size(96, 20)
        Me.NumericUpDown5B_10_2.TabIndex = 129
        '
        'NumericUpDown5B_10_1
        '
        Me.NumericUpDown5B_10_1.DecimalPlaces = 3
        Me.NumericUpDown5B_10_1.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericUpDown5B_10_1.Location = New System.Drawing.Point(17, 62)
        Me.NumericUpDown5B_10_1.Maximum = New Decimal(New Integer() {1599, 0, 0, 196608})
        Me.NumericUpDown5B_10_1.Minimum = New Decimal(New Integer() {50, 0, 0, 196608})
        Me.NumericUpDown5B_10_1.Name = "NumericUpDown5B_10_1"
        Me.NumericUpDown5B_10_1.Size = New System.Drawing.Size(96, 20)
        Me.NumericUpDown5B_10_1.TabIndex = 128
        Me.NumericUpDown5B_10_1.Value = New Decimal(New Integer() {50, 0, 0, 196608})
        '
        'Button5B_10_1
        '
        Me.Button5B_10_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button5B_10_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button5B_10_1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button5B_10_1.Location = New System.Drawing.Point(201, 62)
        Me.Button5B_10_1.Name = "Button5B_10_1"
        Me.Button5B_10_1.Size = New System.Drawing.Size(80, 23)
        Me.Button5B_10_1.TabIndex = 127
        Me.Button5B_10_1.Text = "SET"
        Me.Button5B_10_1.UseMnemonic = False
        Me.Button5B_10_1.UseVisualStyleBackColor = True
        '
        'Button5B_10_2
        '
        Me.Button5B_10_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button5B_10_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button5B_10_2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button5B_10_2.Location = New System.Drawing.Point(201, 98)
        Me.Button5B_10_2.Name = "Button5B_10_2"
        Me.Button5B_10_2.Size = New System.Drawing.Size(80, 23)
        Me.Button5B_10_2.TabIndex = 126
        Me.Button5B_10_2.Text = "SET"
        Me.Button5B_10_2.UseMnemonic = False
        Me.Button5B_10_2.UseVisualStyleBackColor = True
        '
        'Button5B_10_3
        '
        Me.Button5B_10_3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button5B_10_3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button5B_10_3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button5B_10_3.Location = New System.Drawing.Point(201, 136)
        Me.Button5B_10_3.Name = "Button5B_10_3"
        Me.Button5B_10_3.Size = New System.Drawing.Size(80, 23)
        Me.Button5B_10_3.TabIndex = 125
        Me.Button5B_10_3.Text = "SET"
        Me.Button5B_10_3.UseMnemonic = False
        Me.Button5B_10_3.UseVisualStyleBackColor = True
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.White
        Me.Label46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Red
        Me.Label46.Location = New System.Drawing.Point(14, 9)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(85, 15)
        Me.Label46.TabIndex = 2
        Me.Label46.Text = "PANEL5B_10"
        Me.Label46.Visible = False
        '
        'Panel5B_10_1
        '
        Me.Panel5B_10_1.Controls.Add(Me.Button5B_10_5)
        Me.Panel5B_10_1.Controls.Add(Me.Label5B_10_4)
        Me.Panel5B_10_1.Controls.Add(Me.PictureBox5B_10_5)
        Me.Panel5B_10_1.Controls.Add(Me.NumericUpDown5B_10_4)
        Me.Panel5B_10_1.Controls.Add(Me.Label42)
        Me.Panel5B_10_1.Location = New System.Drawing.Point(9, 253)
        Me.Panel5B_10_1.Name = "Panel5B_10_1"
        Me.Panel5B_10_1.Size = New System.Drawing.Size(313, 61)
        Me.Panel5B_10_1.TabIndex = 143
        '
        'Button5B_10_5
        '
        Me.Button5B_10_5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button5B_10_5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button5B_10_5.Location = New System.Drawing.Point(192, 31)
        Me.Button5B_10_5.Name = "Button5B_10_5"
        Me.Button5B_10_5.Size = New System.Drawing.Size(80, 23)
        Me.Button5B_10_5.TabIndex = 142
        Me.Button5B_10_5.Text = "SET"
        Me.Button5B_10_5.UseMnemonic = False
        Me.Button5B_10_5.UseVisualStyleBackColor = True
        '
        'Label5B_10_4
        '
        Me.Label5B_10_4.AutoSize = True
        Me.Label5B_10_4.Location = New System.Drawing.Point(5, 16)
        Me.Label5B_10_4.Name = "Label5B_10_4"
        Me.Label5B_10_4.Size = New System.Drawing.Size(76, 13)
        Me.Label5B_10_4.TabIndex = 3
        Me.Label5B_10_4.Text = "Label5B_10_4"
        '
        'PictureBox5B_10_5
        '
        Me.PictureBox5B_10_5.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox5B_10_5.Location = New System.Drawing.Point(278, 32)
        Me.PictureBox5B_10_5.Name = "PictureBox5B_10_5"
        Me.PictureBox5B_10_5.Size = New System.Drawing.Size(21, 21)
        Me.PictureBox5B_10_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5B_10_5.TabIndex = 122
        Me.PictureBox5B_10_5.TabStop = False
        '
        'NumericUpDown5B_10_4
        '
        Me.NumericUpDown5B_10_4.DecimalPlaces = 2
        Me.NumericUpDown5B_10_4.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumericUpDown5B_10_4.Location = New System.Drawing.Point(8, 32)
        Me.NumericUpDown5B_10_4.Minimum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumericUpDown5B_10_4.Name = "NumericUpDown5B_10_4"
        Me.NumericUpDown5B_10_4.Size = New System.Drawing.Size(96, 20)
        Me.NumericUpDown5B_10_4.TabIndex = 123
        Me.NumericUpDown5B_10_4.Value = New Decimal(New Integer() {1, 0, 0, 131072})
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(110, 36)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(69, 13)
        Me.Label42.TabIndex = 124
        Me.Label42.Text = " mV/(kW/m²)"
        '
        'Panel5B_2
        '
        Me.Panel5B_2.Controls.Add(Me.PANEL5B_2B)
        Me.Panel5B_2.Controls.Add(Me.Button10)
        Me.Panel5B_2.Controls.Add(Me.Button11)
        Me.Panel5B_2.Controls.Add(Me.Panel5B_2C)
        Me.Panel5B_2.Controls.Add(Me.PANEL5B_2A)
        Me.Panel5B_2.Controls.Add(Me.Label6)
        Me.Panel5B_2.Location = New System.Drawing.Point(92, 319)
        Me.Panel5B_2.Name = "Panel5B_2"
        Me.Panel5B_2.Size = New System.Drawing.Size(504, 390)
        Me.Panel5B_2.TabIndex = 136
        '
        'PANEL5B_2B
        '
        Me.PANEL5B_2B.Controls.Add(Me.GroupBox3)
        Me.PANEL5B_2B.Controls.Add(Me.Label15)
        Me.PANEL5B_2B.Location = New System.Drawing.Point(230, 161)
        Me.PANEL5B_2B.Name = "PANEL5B_2B"
        Me.PANEL5B_2B.Size = New System.Drawing.Size(480, 255)
        Me.PANEL5B_2B.TabIndex = 140
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label5B_2_1)
        Me.GroupBox3.Controls.Add(Me.Label5B_4_2)
        Me.GroupBox3.Controls.Add(Me.NumericUpDown5B_2_1)
        Me.GroupBox3.Controls.Add(Me.PictureBox5B_2_1)
        Me.GroupBox3.Controls.Add(Me.Button13)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Location = New System.Drawing.Point(20, 24)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(457, 124)
        Me.GroupBox3.TabIndex = 132
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "GroupBox3"
        '
        'Label5B_2_1
        '
        Me.Label5B_2_1.AutoSize = True
        Me.Label5B_2_1.Location = New System.Drawing.Point(44, 19)
        Me.Label5B_2_1.Name = "Label5B_2_1"
        Me.Label5B_2_1.Size = New System.Drawing.Size(70, 13)
        Me.Label5B_2_1.TabIndex = 125
        Me.Label5B_2_1.Text = "Label5B_2_1"
        Me.Label5B_2_1.UseMnemonic = False
        '
        'Label5B_4_2
        '
        Me.Label5B_4_2.AutoSize = True
        Me.Label5B_4_2.Location = New System.Drawing.Point(44, 64)
        Me.Label5B_4_2.Name = "Label5B_4_2"
        Me.Label5B_4_2.Size = New System.Drawing.Size(70, 13)
        Me.Label5B_4_2.TabIndex = 126
        Me.Label5B_4_2.Text = "Label5B_4_2"
        Me.Label5B_4_2.UseMnemonic = False
        '
        'NumericUpDown5B_2_1
        '
        Me.NumericUpDown5B_2_1.DecimalPlaces = 2
        Me.NumericUpDown5B_2_1.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumericUpDown5B_2_1.Location = New System.Drawing.Point(47, 35)
        Me.NumericUpDown5B_2_1.Minimum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumericUpDown5B_2_1.Name = "NumericUpDown5B_2_1"
        Me.NumericUpDown5B_2_1.Size = New System.Drawing.Size(96, 20)
        Me.NumericUpDown5B_2_1.TabIndex = 127
        Me.NumericUpDown5B_2_1.Value = New Decimal(New Integer() {1, 0, 0, 131072})
        '
        'PictureBox5B_2_1
        '
        Me.PictureBox5B_2_1.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox5B_2_1.Location = New System.Drawing.Point(25, 37)
        Me.PictureBox5B_2_1.Name = "PictureBox5B_2_1"
        Me.PictureBox5B_2_1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox5B_2_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5B_2_1.TabIndex = 126
        Me.PictureBox5B_2_1.TabStop = False
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(47, 80)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(75, 23)
        Me.Button13.TabIndex = 125
        Me.Button13.Text = "Button13"
        Me.Button13.UseMnemonic = False
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(149, 39)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(45, 13)
        Me.Label13.TabIndex = 128
        Me.Label13.Text = "nA/ppm"
        Me.Label13.UseMnemonic = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.White
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Red
        Me.Label15.Location = New System.Drawing.Point(3, 6)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(86, 15)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "PANEL5B_2B"
        Me.Label15.Visible = False
        '
        'Button10
        '
        Me.Button10.Image = My.Resources.Resources.arrow_right_blue1
        Me.Button10.Location = New System.Drawing.Point(100, 347)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(80, 32)
        Me.Button10.TabIndex = 144
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Image = My.Resources.Resources.arrow_left_blue1
        Me.Button11.Location = New System.Drawing.Point(14, 347)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(80, 32)
        Me.Button11.TabIndex = 143
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Panel5B_2C
        '
        Me.Panel5B_2C.Controls.Add(Me.GroupBox8B_1)
        Me.Panel5B_2C.Controls.Add(Me.Label16)
        Me.Panel5B_2C.Location = New System.Drawing.Point(279, 109)
        Me.Panel5B_2C.Name = "Panel5B_2C"
        Me.Panel5B_2C.Size = New System.Drawing.Size(480, 280)
        Me.Panel5B_2C.TabIndex = 141
        '
        'GroupBox8B_1
        '
        Me.GroupBox8B_1.Controls.Add(Me.Button12)
        Me.GroupBox8B_1.Controls.Add(Me.Label23)
        Me.GroupBox8B_1.Controls.Add(Me.TableLayoutPanel5)
        Me.GroupBox8B_1.Controls.Add(Me.TableLayoutPanel4)
        Me.GroupBox8B_1.Controls.Add(Me.TableLayoutPanel8B_2)
        Me.GroupBox8B_1.Location = New System.Drawing.Point(20, 24)
        Me.GroupBox8B_1.Name = "GroupBox8B_1"
        Me.GroupBox8B_1.Size = New System.Drawing.Size(440, 240)
        Me.GroupBox8B_1.TabIndex = 143
        Me.GroupBox8B_1.TabStop = False
        Me.GroupBox8B_1.Text = "GroupBox8B_1"
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(293, 55)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(79, 23)
        Me.Button12.TabIndex = 188
        Me.Button12.Text = "Button12"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Location = New System.Drawing.Point(11, 103)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(422, 1)
        Me.Label23.TabIndex = 187
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 4
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 13.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.Label19, 3, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.NumericUpDown2, 2, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Label18, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.PictureBox8B_1, 0, 0)
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(11, 22)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 57.77778!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(422, 27)
        Me.TableLayoutPanel5.TabIndex = 33
        '
        'Label19
        '
        Me.Label19.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(369, 7)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(45, 13)
        Me.Label19.TabIndex = 187
        Me.Label19.Text = "Label19"
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.Location = New System.Drawing.Point(282, 0)
        Me.NumericUpDown2.Margin = New System.Windows.Forms.Padding(0)
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(79, 20)
        Me.NumericUpDown2.TabIndex = 145
        '
        'Label18
        '
        Me.Label18.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(32, 7)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(45, 13)
        Me.Label18.TabIndex = 145
        Me.Label18.Text = "Label18"
        '
        'PictureBox8B_1
        '
        Me.PictureBox8B_1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBox8B_1.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox8B_1.Location = New System.Drawing.Point(6, 6)
        Me.PictureBox8B_1.Name = "PictureBox8B_1"
        Me.PictureBox8B_1.Size = New System.Drawing.Size(16, 15)
        Me.PictureBox8B_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8B_1.TabIndex = 175
        Me.PictureBox8B_1.TabStop = False
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 93.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.PictureBox8, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.CheckBox2, 1, 0)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(11, 106)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(422, 23)
        Me.TableLayoutPanel4.TabIndex = 32
        '
        'PictureBox8
        '
        Me.PictureBox8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBox8.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox8.Location = New System.Drawing.Point(6, 4)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(16, 15)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 178
        Me.PictureBox8.TabStop = False
        '
        'CheckBox2
        '
        Me.CheckBox2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(32, 3)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(81, 17)
        Me.CheckBox2.TabIndex = 187
        Me.CheckBox2.Text = "CheckBox2"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel8B_2
        '
        Me.TableLayoutPanel8B_2.ColumnCount = 5
        Me.TableLayoutPanel8B_2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.0!))
        Me.TableLayoutPanel8B_2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.0!))
        Me.TableLayoutPanel8B_2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 53.0!))
        Me.TableLayoutPanel8B_2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel8B_2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 13.0!))
        Me.TableLayoutPanel8B_2.Controls.Add(Me.Label21, 4, 3)
        Me.TableLayoutPanel8B_2.Controls.Add(Me.Label20, 4, 2)
        Me.TableLayoutPanel8B_2.Controls.Add(Me.PictureBox2, 1, 3)
        Me.TableLayoutPanel8B_2.Controls.Add(Me.Label17, 2, 3)
        Me.TableLayoutPanel8B_2.Controls.Add(Me.NumericUpDown1, 3, 3)
        Me.TableLayoutPanel8B_2.Controls.Add(Me.Label24, 4, 0)
        Me.TableLayoutPanel8B_2.Controls.Add(Me.Label25, 4, 1)
        Me.TableLayoutPanel8B_2.Controls.Add(Me.NumericUpDown8B_1, 3, 0)
        Me.TableLayoutPanel8B_2.Controls.Add(Me.NumericUpDown8B_2, 3, 1)
        Me.TableLayoutPanel8B_2.Controls.Add(Me.NumericUpDown8B_3, 3, 2)
        Me.TableLayoutPanel8B_2.Controls.Add(Me.Label26, 2, 0)
        Me.TableLayoutPanel8B_2.Controls.Add(Me.Label8B_2, 2, 1)
        Me.TableLayoutPanel8B_2.Controls.Add(Me.Label8B_3, 2, 2)
        Me.TableLayoutPanel8B_2.Controls.Add(Me.PictureBox8B_5, 1, 2)
        Me.TableLayoutPanel8B_2.Controls.Add(Me.PictureBox8B_4, 1, 1)
        Me.TableLayoutPanel8B_2.Controls.Add(Me.PictureBox8B_3, 1, 0)
        Me.TableLayoutPanel8B_2.Location = New System.Drawing.Point(11, 130)
        Me.TableLayoutPanel8B_2.Name = "TableLayoutPanel8B_2"
        Me.TableLayoutPanel8B_2.RowCount = 4
        Me.TableLayoutPanel8B_2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel8B_2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel8B_2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel8B_2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel8B_2.Size = New System.Drawing.Size(422, 104)
        Me.TableLayoutPanel8B_2.TabIndex = 30
        '
        'Label21
        '
        Me.Label21.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(368, 84)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(45, 13)
        Me.Label21.TabIndex = 182
        Me.Label21.Text = "Label21"
        '
        'Label20
        '
        Me.Label20.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(368, 58)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(45, 13)
        Me.Label20.TabIndex = 182
        Me.Label20.Text = "Label20"
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBox2.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox2.Location = New System.Drawing.Point(35, 83)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 180
        Me.PictureBox2.TabStop = False
        '
        'Label17
        '
        Me.Label17.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(61, 84)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(45, 13)
        Me.Label17.TabIndex = 144
        Me.Label17.Text = "Label17"
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(281, 78)
        Me.NumericUpDown1.Margin = New System.Windows.Forms.Padding(0)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(80, 20)
        Me.NumericUpDown1.TabIndex = 144
        '
        'Label24
        '
        Me.Label24.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(368, 6)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(45, 13)
        Me.Label24.TabIndex = 186
        Me.Label24.Text = "Label24"
        '
        'Label25
        '
        Me.Label25.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(368, 32)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(45, 13)
        Me.Label25.TabIndex = 181
        Me.Label25.Text = "Label25"
        '
        'NumericUpDown8B_1
        '
        Me.NumericUpDown8B_1.Location = New System.Drawing.Point(281, 0)
        Me.NumericUpDown8B_1.Margin = New System.Windows.Forms.Padding(0)
        Me.NumericUpDown8B_1.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown8B_1.Name = "NumericUpDown8B_1"
        Me.NumericUpDown8B_1.Size = New System.Drawing.Size(80, 20)
        Me.NumericUpDown8B_1.TabIndex = 14
        '
        'NumericUpDown8B_2
        '
        Me.NumericUpDown8B_2.Location = New System.Drawing.Point(281, 26)
        Me.NumericUpDown8B_2.Margin = New System.Windows.Forms.Padding(0)
        Me.NumericUpDown8B_2.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown8B_2.Name = "NumericUpDown8B_2"
        Me.NumericUpDown8B_2.Size = New System.Drawing.Size(80, 20)
        Me.NumericUpDown8B_2.TabIndex = 16
        '
        'NumericUpDown8B_3
        '
        Me.NumericUpDown8B_3.Location = New System.Drawing.Point(281, 52)
        Me.NumericUpDown8B_3.Margin = New System.Windows.Forms.Padding(0)
        Me.NumericUpDown8B_3.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown8B_3.Name = "NumericUpDown8B_3"
        Me.NumericUpDown8B_3.Size = New System.Drawing.Size(80, 20)
        Me.NumericUpDown8B_3.TabIndex = 18
        '
        'Label26
        '
        Me.Label26.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(61, 6)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(45, 13)
        Me.Label26.TabIndex = 15
        Me.Label26.Text = "Label26"
        '
        'Label8B_2
        '
        Me.Label8B_2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label8B_2.AutoSize = True
        Me.Label8B_2.Location = New System.Drawing.Point(61, 32)
        Me.Label8B_2.Name = "Label8B_2"
        Me.Label8B_2.Size = New System.Drawing.Size(58, 13)
        Me.Label8B_2.TabIndex = 17
        Me.Label8B_2.Text = "Label8B_2"
        '
        'Label8B_3
        '
        Me.Label8B_3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label8B_3.AutoSize = True
        Me.Label8B_3.Location = New System.Drawing.Point(61, 58)
        Me.Label8B_3.Name = "Label8B_3"
        Me.Label8B_3.Size = New System.Drawing.Size(58, 13)
        Me.Label8B_3.TabIndex = 19
        Me.Label8B_3.Text = "Label8B_3"
        '
        'PictureBox8B_5
        '
        Me.PictureBox8B_5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBox8B_5.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox8B_5.Location = New System.Drawing.Point(35, 57)
        Me.PictureBox8B_5.Name = "PictureBox8B_5"
        Me.PictureBox8B_5.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox8B_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8B_5.TabIndex = 179
        Me.PictureBox8B_5.TabStop = False
        '
        'PictureBox8B_4
        '
        Me.PictureBox8B_4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBox8B_4.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox8B_4.Location = New System.Drawing.Point(35, 31)
        Me.PictureBox8B_4.Name = "PictureBox8B_4"
        Me.PictureBox8B_4.Size = New System.Drawing.Size(16, 15)
        Me.PictureBox8B_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8B_4.TabIndex = 178
        Me.PictureBox8B_4.TabStop = False
        '
        'PictureBox8B_3
        '
        Me.PictureBox8B_3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBox8B_3.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox8B_3.Location = New System.Drawing.Point(35, 5)
        Me.PictureBox8B_3.Name = "PictureBox8B_3"
        Me.PictureBox8B_3.Size = New System.Drawing.Size(16, 15)
        Me.PictureBox8B_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8B_3.TabIndex = 177
        Me.PictureBox8B_3.TabStop = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.White
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Red
        Me.Label16.Location = New System.Drawing.Point(3, 6)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(86, 15)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "PANEL5B_2C"
        Me.Label16.Visible = False
        '
        'PANEL5B_2A
        '
        Me.PANEL5B_2A.Controls.Add(Me.Label14)
        Me.PANEL5B_2A.Controls.Add(Me.GroupBox2)
        Me.PANEL5B_2A.Location = New System.Drawing.Point(335, 49)
        Me.PANEL5B_2A.Name = "PANEL5B_2A"
        Me.PANEL5B_2A.Size = New System.Drawing.Size(480, 232)
        Me.PANEL5B_2A.TabIndex = 139
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.White
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Red
        Me.Label14.Location = New System.Drawing.Point(3, 6)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(86, 15)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "PANEL5B_2A"
        Me.Label14.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RadioButton5)
        Me.GroupBox2.Controls.Add(Me.RadioButton6)
        Me.GroupBox2.Location = New System.Drawing.Point(20, 24)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(457, 66)
        Me.GroupBox2.TabIndex = 131
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "GroupBox2"
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(44, 41)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(90, 17)
        Me.RadioButton5.TabIndex = 1
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = "RadioButton5"
        Me.RadioButton5.UseMnemonic = False
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioButton6.Location = New System.Drawing.Point(44, 19)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(90, 17)
        Me.RadioButton6.TabIndex = 0
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Text = "RadioButton6"
        Me.RadioButton6.UseMnemonic = False
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(14, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(78, 15)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "PANEL5B_2"
        Me.Label6.Visible = False
        '
        'Panel5B_9
        '
        Me.Panel5B_9.Controls.Add(Me.Label5B_9_1)
        Me.Panel5B_9.Controls.Add(Me.NumericUpDown5B_9_1)
        Me.Panel5B_9.Controls.Add(Me.PictureBox5B_9_2)
        Me.Panel5B_9.Controls.Add(Me.PictureBox5B_9_1)
        Me.Panel5B_9.Controls.Add(Me.GroupBox5B_9_1)
        Me.Panel5B_9.Controls.Add(Me.Label119)
        Me.Panel5B_9.Location = New System.Drawing.Point(160, 292)
        Me.Panel5B_9.Name = "Panel5B_9"
        Me.Panel5B_9.Size = New System.Drawing.Size(504, 390)
        Me.Panel5B_9.TabIndex = 149
        '
        'Label5B_9_1
        '
        Me.Label5B_9_1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label5B_9_1.AutoSize = True
        Me.Label5B_9_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5B_9_1.Location = New System.Drawing.Point(19, 144)
        Me.Label5B_9_1.Name = "Label5B_9_1"
        Me.Label5B_9_1.Size = New System.Drawing.Size(70, 13)
        Me.Label5B_9_1.TabIndex = 149
        Me.Label5B_9_1.Text = "Label5B_9_1"
        Me.Label5B_9_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5B_9_1.UseMnemonic = False
        '
        'NumericUpDown5B_9_1
        '
        Me.NumericUpDown5B_9_1.Location = New System.Drawing.Point(31, 160)
        Me.NumericUpDown5B_9_1.Name = "NumericUpDown5B_9_1"
        Me.NumericUpDown5B_9_1.Size = New System.Drawing.Size(120, 20)
        Me.NumericUpDown5B_9_1.TabIndex = 0
        Me.NumericUpDown5B_9_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox5B_9_2
        '
        Me.PictureBox5B_9_2.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox5B_9_2.Location = New System.Drawing.Point(157, 158)
        Me.PictureBox5B_9_2.Name = "PictureBox5B_9_2"
        Me.PictureBox5B_9_2.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox5B_9_2.TabIndex = 148
        Me.PictureBox5B_9_2.TabStop = False
        '
        'PictureBox5B_9_1
        '
        Me.PictureBox5B_9_1.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox5B_9_1.Location = New System.Drawing.Point(372, 76)
        Me.PictureBox5B_9_1.Name = "PictureBox5B_9_1"
        Me.PictureBox5B_9_1.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox5B_9_1.TabIndex = 146
        Me.PictureBox5B_9_1.TabStop = False
        '
        'GroupBox5B_9_1
        '
        Me.GroupBox5B_9_1.Controls.Add(Me.RadioButton5B_9_2)
        Me.GroupBox5B_9_1.Controls.Add(Me.RadioButton5B_9_1)
        Me.GroupBox5B_9_1.Location = New System.Drawing.Point(17, 47)
        Me.GroupBox5B_9_1.Name = "GroupBox5B_9_1"
        Me.GroupBox5B_9_1.Size = New System.Drawing.Size(349, 84)
        Me.GroupBox5B_9_1.TabIndex = 145
        Me.GroupBox5B_9_1.TabStop = False
        Me.GroupBox5B_9_1.Text = "GroupBox5B_9_1"
        '
        'RadioButton5B_9_2
        '
        Me.RadioButton5B_9_2.AutoSize = True
        Me.RadioButton5B_9_2.Location = New System.Drawing.Point(17, 50)
        Me.RadioButton5B_9_2.Name = "RadioButton5B_9_2"
        Me.RadioButton5B_9_2.Size = New System.Drawing.Size(121, 17)
        Me.RadioButton5B_9_2.TabIndex = 1
        Me.RadioButton5B_9_2.TabStop = True
        Me.RadioButton5B_9_2.Text = "RadioButton5B_9_2"
        Me.RadioButton5B_9_2.UseVisualStyleBackColor = True
        '
        'RadioButton5B_9_1
        '
        Me.RadioButton5B_9_1.AutoSize = True
        Me.RadioButton5B_9_1.Location = New System.Drawing.Point(17, 27)
        Me.RadioButton5B_9_1.Name = "RadioButton5B_9_1"
        Me.RadioButton5B_9_1.Size = New System.Drawing.Size(121, 17)
        Me.RadioButton5B_9_1.TabIndex = 0
        Me.RadioButton5B_9_1.TabStop = True
        Me.RadioButton5B_9_1.Text = "RadioButton5B_9_1"
        Me.RadioButton5B_9_1.UseVisualStyleBackColor = True
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.BackColor = System.Drawing.Color.White
        Me.Label119.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label119.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label119.ForeColor = System.Drawing.Color.Red
        Me.Label119.Location = New System.Drawing.Point(118, 5)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(78, 15)
        Me.Label119.TabIndex = 2
        Me.Label119.Text = "PANEL5B_9"
        Me.Label119.Visible = False
        '
        'Panel5B_3
        '
        Me.Panel5B_3.Controls.Add(Me.TabControl1)
        Me.Panel5B_3.Location = New System.Drawing.Point(32, 59)
        Me.Panel5B_3.Name = "Panel5B_3"
        Me.Panel5B_3.Size = New System.Drawing.Size(504, 391)
        Me.Panel5B_3.TabIndex = 137
        '
        'TabControl1
        '
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(504, 391)
        Me.TabControl1.TabIndex = 3
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Panel_TabPage1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(496, 362)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Panel_TabPage1
        '
        Me.Panel_TabPage1.Controls.Add(Me.TextBox1)
        Me.Panel_TabPage1.Controls.Add(Me.PictureBox_CH1)
        Me.Panel_TabPage1.Controls.Add(Me.PictureBox_MAP_ch1)
        Me.Panel_TabPage1.Controls.Add(Me.Lb_an_1_type)
        Me.Panel_TabPage1.Controls.Add(Me.Cb_an_1_type)
        Me.Panel_TabPage1.Controls.Add(Me.PictureBox1)
        Me.Panel_TabPage1.Controls.Add(Me.Label7)
        Me.Panel_TabPage1.Controls.Add(Me.Panel_ch1)
        Me.Panel_TabPage1.Controls.Add(Me.Label22)
        Me.Panel_TabPage1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_TabPage1.Location = New System.Drawing.Point(3, 3)
        Me.Panel_TabPage1.Name = "Panel_TabPage1"
        Me.Panel_TabPage1.Size = New System.Drawing.Size(490, 356)
        Me.Panel_TabPage1.TabIndex = 190
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(32, 85)
        Me.TextBox1.MaxLength = 12
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(223, 20)
        Me.TextBox1.TabIndex = 196
        '
        'PictureBox_CH1
        '
        Me.PictureBox_CH1.Image = My.Resources.Resources.VersC_TC4
        Me.PictureBox_CH1.Location = New System.Drawing.Point(337, 4)
        Me.PictureBox_CH1.Name = "PictureBox_CH1"
    End Sub
End Class
