Partial Class FormImposta_ED
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        RadioButton14.UseMnemonic = False
        RadioButton14.UseVisualStyleBackColor = True
        '
        'PictureBox9
        '
        PictureBox9.Image = My.Resources.Resources.nav_plain_green
        PictureBox9.Location = New System.Drawing.Point(466, 291)
        PictureBox9.Name = "PictureBox9"
        PictureBox9.Size = New System.Drawing.Size(20, 20)
        PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox9.TabIndex = 165
        PictureBox9.TabStop = False
        '
        'PictureBox7
        '
        PictureBox7.Image = My.Resources.Resources.nav_plain_green
        PictureBox7.Location = New System.Drawing.Point(466, 191)
        PictureBox7.Name = "PictureBox7"
        PictureBox7.Size = New System.Drawing.Size(20, 20)
        PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox7.TabIndex = 164
        PictureBox7.TabStop = False
        '
        'PictureBox6
        '
        PictureBox6.Image = My.Resources.Resources.nav_plain_green
        PictureBox6.Location = New System.Drawing.Point(466, 241)
        PictureBox6.Name = "PictureBox6"
        PictureBox6.Size = New System.Drawing.Size(20, 20)
        PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox6.TabIndex = 163
        PictureBox6.TabStop = False
        '
        'PictureBox4
        '
        PictureBox4.Image = My.Resources.Resources.nav_plain_green
        PictureBox4.Location = New System.Drawing.Point(466, 141)
        PictureBox4.Name = "PictureBox4"
        PictureBox4.Size = New System.Drawing.Size(20, 20)
        PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox4.TabIndex = 162
        PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        PictureBox3.Image = My.Resources.Resources.nav_plain_green
        PictureBox3.Location = New System.Drawing.Point(466, 71)
        PictureBox3.Name = "PictureBox3"
        PictureBox3.Size = New System.Drawing.Size(20, 20)
        PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox3.TabIndex = 161
        PictureBox3.TabStop = False
        '
        'GroupBox8
        '
        GroupBox8.Controls.Add(NumericUpDown3)
        GroupBox8.Controls.Add(Label39)
        GroupBox8.Controls.Add(NumericUpDown4)
        GroupBox8.Controls.Add(Label38)
        GroupBox8.Location = New System.Drawing.Point(14, 39)
        GroupBox8.Name = "GroupBox8"
        GroupBox8.Size = New System.Drawing.Size(446, 84)
        GroupBox8.TabIndex = 131
        GroupBox8.TabStop = False
        GroupBox8.Text = "GroupBox8"
        '
        'NumericUpDown3
        '
        NumericUpDown3.DecimalPlaces = 3
        NumericUpDown3.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        NumericUpDown3.Location = New System.Drawing.Point(226, 25)
        NumericUpDown3.Maximum = New Decimal(New Integer() {19001, 0, 0, 196608})
        NumericUpDown3.Minimum = New Decimal(New Integer() {1, 0, 0, 196608})
        NumericUpDown3.Name = "NumericUpDown3"
        NumericUpDown3.Size = New System.Drawing.Size(98, 20)
        NumericUpDown3.TabIndex = 127
        NumericUpDown3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        NumericUpDown3.Value = New Decimal(New Integer() {1, 0, 0, 196608})
        '
        'Label39
        '
        Label39.Anchor = System.Windows.Forms.AnchorStyles.Left
        Label39.AutoSize = True
        Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label39.Location = New System.Drawing.Point(30, 55)
        Label39.Name = "Label39"
        Label39.Size = New System.Drawing.Size(45, 13)
        Label39.TabIndex = 130
        Label39.Text = "Label39"
        Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label39.UseMnemonic = False
        '
        'NumericUpDown4
        '
        NumericUpDown4.DecimalPlaces = 3
        NumericUpDown4.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        NumericUpDown4.Location = New System.Drawing.Point(226, 51)
        NumericUpDown4.Maximum = New Decimal(New Integer() {19999, 0, 0, 196608})
        NumericUpDown4.Name = "NumericUpDown4"
        NumericUpDown4.Size = New System.Drawing.Size(98, 20)
        NumericUpDown4.TabIndex = 128
        NumericUpDown4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label38
        '
        Label38.Anchor = System.Windows.Forms.AnchorStyles.Left
        Label38.AutoSize = True
        Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label38.Location = New System.Drawing.Point(30, 29)
        Label38.Name = "Label38"
        Label38.Size = New System.Drawing.Size(45, 13)
        Label38.TabIndex = 129
        Label38.Text = "Label38"
        Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label38.UseMnemonic = False
        '
        'GroupBox6
        '
        GroupBox6.Controls.Add(RadioButton11)
        GroupBox6.Controls.Add(RadioButton12)
        GroupBox6.Location = New System.Drawing.Point(14, 179)
        GroupBox6.Name = "GroupBox6"
        GroupBox6.Size = New System.Drawing.Size(446, 44)
        GroupBox6.TabIndex = 126
        GroupBox6.TabStop = False
        GroupBox6.Text = "GroupBox6"
        '
        'RadioButton11
        '
        RadioButton11.AutoSize = True
        RadioButton11.Location = New System.Drawing.Point(16, 18)
        RadioButton11.Name = "RadioButton11"
        RadioButton11.Size = New System.Drawing.Size(96, 17)
        RadioButton11.TabIndex = 122
        RadioButton11.TabStop = True
        RadioButton11.Text = "RadioButton11"
        RadioButton11.UseMnemonic = False
        RadioButton11.UseVisualStyleBackColor = True
        '
        'RadioButton12
        '
        RadioButton12.AutoSize = True
        RadioButton12.Location = New System.Drawing.Point(226, 18)
        RadioButton12.Name = "RadioButton12"
        RadioButton12.Size = New System.Drawing.Size(96, 17)
        RadioButton12.TabIndex = 121
        RadioButton12.TabStop = True
        RadioButton12.Text = "RadioButton12"
        RadioButton12.UseMnemonic = False
        RadioButton12.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        GroupBox5.Controls.Add(RadioButton9)
        GroupBox5.Controls.Add(RadioButton10)
        GroupBox5.Location = New System.Drawing.Point(14, 229)
        GroupBox5.Name = "GroupBox5"
        GroupBox5.Size = New System.Drawing.Size(446, 44)
        GroupBox5.TabIndex = 126
        GroupBox5.TabStop = False
        GroupBox5.Text = "GroupBox5"
        '
        'RadioButton9
        '
        RadioButton9.AutoSize = True
        RadioButton9.Location = New System.Drawing.Point(226, 19)
        RadioButton9.Name = "RadioButton9"
        RadioButton9.Size = New System.Drawing.Size(90, 17)
        RadioButton9.TabIndex = 122
        RadioButton9.TabStop = True
        RadioButton9.Text = "RadioButton9"
        RadioButton9.UseMnemonic = False
        RadioButton9.UseVisualStyleBackColor = True
        '
        'RadioButton10
        '
        RadioButton10.AutoSize = True
        RadioButton10.Location = New System.Drawing.Point(16, 19)
        RadioButton10.Name = "RadioButton10"
        RadioButton10.Size = New System.Drawing.Size(96, 17)
        RadioButton10.TabIndex = 121
        RadioButton10.TabStop = True
        RadioButton10.Text = "RadioButton10"
        RadioButton10.UseMnemonic = False
        RadioButton10.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        GroupBox4.Controls.Add(RadioButton7)
        GroupBox4.Controls.Add(RadioButton8)
        GroupBox4.Location = New System.Drawing.Point(14, 129)
        GroupBox4.Name = "GroupBox4"
        GroupBox4.Size = New System.Drawing.Size(446, 44)
        GroupBox4.TabIndex = 126
        GroupBox4.TabStop = False
        GroupBox4.Text = "GroupBox4"
        '
        'RadioButton7
        '
        RadioButton7.AutoSize = True
        RadioButton7.Location = New System.Drawing.Point(226, 19)
        RadioButton7.Name = "RadioButton7"
        RadioButton7.Size = New System.Drawing.Size(90, 17)
        RadioButton7.TabIndex = 122
        RadioButton7.TabStop = True
        RadioButton7.Text = "RadioButton7"
        RadioButton7.UseMnemonic = False
        RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        RadioButton8.AutoSize = True
        RadioButton8.Location = New System.Drawing.Point(16, 19)
        RadioButton8.Name = "RadioButton8"
        RadioButton8.Size = New System.Drawing.Size(90, 17)
        RadioButton8.TabIndex = 121
        RadioButton8.TabStop = True
        RadioButton8.Text = "RadioButton8"
        RadioButton8.UseMnemonic = False
        RadioButton8.UseVisualStyleBackColor = True
        '
        'Label40
        '
        Label40.AutoSize = True
        Label40.BackColor = System.Drawing.Color.White
        Label40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label40.ForeColor = System.Drawing.Color.Red
        Label40.Location = New System.Drawing.Point(14, 9)
        Label40.Name = "Label40"
        Label40.Size = New System.Drawing.Size(78, 15)
        Label40.TabIndex = 2
        Label40.Text = "PANEL5B_5"
        Label40.Visible = False
        '
        'Button8
        '
        Button8.Image = My.Resources.Resources.help21
        Button8.Location = New System.Drawing.Point(472, 0)
        Button8.Name = "Button8"
        Button8.Size = New System.Drawing.Size(32, 32)
        Button8.TabIndex = 131
        Button8.UseVisualStyleBackColor = True
        '
        'Panel8
        '
        Panel8.Controls.Add(Label62)
        Panel8.Controls.Add(PictureBox27)
        Panel8.Controls.Add(Label5B)
        Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Panel8.Location = New System.Drawing.Point(0, 0)
        Panel8.Name = "Panel8"
        Panel8.Size = New System.Drawing.Size(504, 32)
        Panel8.TabIndex = 10
        '
        'Label62
        '
        Label62.AutoSize = True
        Label62.BackColor = System.Drawing.Color.White
        Label62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label62.ForeColor = System.Drawing.Color.Red
        Label62.Location = New System.Drawing.Point(3, 2)
        Label62.Name = "Label62"
        Label62.Size = New System.Drawing.Size(24, 15)
        Label62.TabIndex = 0
        Label62.Text = "5B"
        Label62.Visible = False
        '
        'PictureBox27
        '
        PictureBox27.BackColor = System.Drawing.SystemColors.ActiveCaption
        PictureBox27.Image = My.Resources.Resources.magic_wand
        PictureBox27.Location = New System.Drawing.Point(0, 0)
        PictureBox27.Name = "PictureBox27"
        PictureBox27.Size = New System.Drawing.Size(32, 32)
        PictureBox27.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox27.TabIndex = 1
        PictureBox27.TabStop = False
        '
        'Label5B
        '
        Label5B.BackColor = System.Drawing.SystemColors.ActiveCaption
        Label5B.Dock = System.Windows.Forms.DockStyle.Top
        Label5B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label5B.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label5B.Location = New System.Drawing.Point(0, 0)
        Label5B.Name = "Label5B"
        Label5B.Size = New System.Drawing.Size(504, 32)
        Label5B.TabIndex = 2
        Label5B.Text = "Label5B"
        Label5B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Label5B.UseMnemonic = False
        '
        'Panel5B_12
        '
        Panel5B_12.BackColor = System.Drawing.SystemColors.Control
        Panel5B_12.Controls.Add(PictureBox5B_12)
        Panel5B_12.Controls.Add(Label149)
        Panel5B_12.Controls.Add(Label148)
        Panel5B_12.Controls.Add(Label147)
        Panel5B_12.Controls.Add(Label146)
        Panel5B_12.Controls.Add(Label145)
        Panel5B_12.Controls.Add(Label144)
        Panel5B_12.Controls.Add(Label143)
        Panel5B_12.Controls.Add(Label142)
        Panel5B_12.Controls.Add(NumericUpDown9)
        Panel5B_12.Controls.Add(NumericUpDown8)
        Panel5B_12.Controls.Add(NumericUpDown7)
        Panel5B_12.Controls.Add(NumericUpDown6)
        Panel5B_12.Controls.Add(Label141)
        Panel5B_12.Location = New System.Drawing.Point(423, 77)
        Panel5B_12.Name = "Panel5B_12"
        Panel5B_12.Size = New System.Drawing.Size(504, 390)
        Panel5B_12.TabIndex = 150
        '
        'PictureBox5B_12
        '
        PictureBox5B_12.Image = My.Resources.Resources.nav_plain_green
        PictureBox5B_12.Location = New System.Drawing.Point(449, 113)
        PictureBox5B_12.Name = "PictureBox5B_12"
        PictureBox5B_12.Size = New System.Drawing.Size(20, 20)
        PictureBox5B_12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox5B_12.TabIndex = 161
        PictureBox5B_12.TabStop = False
        '
        'Label149
        '
        Label149.AutoSize = True
        Label149.Location = New System.Drawing.Point(324, 156)
        Label149.Name = "Label149"
        Label149.Size = New System.Drawing.Size(51, 13)
        Label149.TabIndex = 143
        Label149.Text = "Label149"
        '
        'Label148
        '
        Label148.AutoSize = True
        Label148.Location = New System.Drawing.Point(324, 130)
        Label148.Name = "Label148"
        Label148.Size = New System.Drawing.Size(51, 13)
        Label148.TabIndex = 142
        Label148.Text = "Label148"
        '
        'Label147
        '
        Label147.AutoSize = True
        Label147.Location = New System.Drawing.Point(324, 104)
        Label147.Name = "Label147"
        Label147.Size = New System.Drawing.Size(51, 13)
        Label147.TabIndex = 141
        Label147.Text = "Label147"
        '
        'Label146
        '
        Label146.AutoSize = True
        Label146.Location = New System.Drawing.Point(324, 78)
        Label146.Name = "Label146"
        Label146.Size = New System.Drawing.Size(51, 13)
        Label146.TabIndex = 140
        Label146.Text = "Label146"
        '
        'Label145
        '
        Label145.AutoSize = True
        Label145.Location = New System.Drawing.Point(26, 156)
        Label145.Name = "Label145"
        Label145.Size = New System.Drawing.Size(51, 13)
        Label145.TabIndex = 139
        Label145.Text = "Label145"
        '
        'Label144
        '
        Label144.AutoSize = True
        Label144.Location = New System.Drawing.Point(26, 130)
        Label144.Name = "Label144"
        Label144.Size = New System.Drawing.Size(51, 13)
        Label144.TabIndex = 138
        Label144.Text = "Label144"
        '
        'Label143
        '
        Label143.AutoSize = True
        Label143.Location = New System.Drawing.Point(26, 104)
        Label143.Name = "Label143"
        Label143.Size = New System.Drawing.Size(51, 13)
        Label143.TabIndex = 137
        Label143.Text = "Label143"
        '
        'Label142
        '
        Label142.AutoSize = True
        Label142.Location = New System.Drawing.Point(26, 78)
        Label142.Name = "Label142"
        Label142.Size = New System.Drawing.Size(51, 13)
        Label142.TabIndex = 136
        Label142.Text = "Label142"
        '
        'NumericUpDown9
        '
        NumericUpDown9.DecimalPlaces = 2
        NumericUpDown9.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        NumericUpDown9.Location = New System.Drawing.Point(190, 152)
        NumericUpDown9.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        NumericUpDown9.Name = "NumericUpDown9"
        NumericUpDown9.Size = New System.Drawing.Size(120, 20)
        NumericUpDown9.TabIndex = 6
        '
        'NumericUpDown8
        '
        NumericUpDown8.Location = New System.Drawing.Point(191, 126)
        NumericUpDown8.Maximum = New Decimal(New Integer() {30000, 0, 0, 0})
        NumericUpDown8.Name = "NumericUpDown8"
        NumericUpDown8.Size = New System.Drawing.Size(120, 20)
        NumericUpDown8.TabIndex = 5
        '
        'NumericUpDown7
        '
        NumericUpDown7.Location = New System.Drawing.Point(190, 100)
        NumericUpDown7.Maximum = New Decimal(New Integer() {30000, 0, 0, 0})
        NumericUpDown7.Name = "NumericUpDown7"
        NumericUpDown7.Size = New System.Drawing.Size(120, 20)
        NumericUpDown7.TabIndex = 4
        '
        'NumericUpDown6
        '
        NumericUpDown6.Location = New System.Drawing.Point(191, 74)
        NumericUpDown6.Maximum = New Decimal(New Integer() {30000, 0, 0, 0})
        NumericUpDown6.Name = "NumericUpDown6"
        NumericUpDown6.Size = New System.Drawing.Size(120, 20)
        NumericUpDown6.TabIndex = 3
        '
        'Label141
        '
        Label141.AutoSize = True
        Label141.BackColor = System.Drawing.Color.White
        Label141.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label141.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label141.ForeColor = System.Drawing.Color.Red
        Label141.Location = New System.Drawing.Point(190, 11)
        Label141.Name = "Label141"
        Label141.Size = New System.Drawing.Size(85, 15)
        Label141.TabIndex = 2
        Label141.Text = "PANEL5B_12"
        Label141.Visible = False
        '
        'Panel6B
        '
        Panel6B.BackColor = System.Drawing.SystemColors.Control
        Panel6B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel6B.Controls.Add(GroupBox6B_1)
        Panel6B.Controls.Add(RadioButton6B_2)
        Panel6B.Controls.Add(RadioButton6B_1)
        Panel6B.Controls.Add(Button9)
        Panel6B.Controls.Add(RichTextBox6B_1)
        Panel6B.Controls.Add(Label6B_3)
        Panel6B.Controls.Add(Panel7)
        Panel6B.Controls.Add(DateTimePicker6B_4)
        Panel6B.Controls.Add(DateTimePicker6B_3)
        Panel6B.Controls.Add(DateTimePicker6B_1)
        Panel6B.Controls.Add(Label6B_2)
        Panel6B.Controls.Add(DateTimePicker6B_2)
        Panel6B.Controls.Add(Button6B_1)
        Panel6B.Location = New System.Drawing.Point(864, 543)
        Panel6B.Name = "Panel6B"
        Panel6B.Size = New System.Drawing.Size(506, 425)
        Panel6B.TabIndex = 112
        '
        'GroupBox6B_1
        '
        GroupBox6B_1.Controls.Add(Button6B_2)
        GroupBox6B_1.Controls.Add(Label6B_1)
        GroupBox6B_1.Location = New System.Drawing.Point(8, 39)
        GroupBox6B_1.Name = "GroupBox6B_1"
        GroupBox6B_1.Size = New System.Drawing.Size(479, 57)
        GroupBox6B_1.TabIndex = 134
        GroupBox6B_1.TabStop = False
        GroupBox6B_1.Text = "GroupBox6B_1"
        '
        'Button6B_2
        '
        Button6B_2.Location = New System.Drawing.Point(6, 24)
        Button6B_2.Name = "Button6B_2"
        Button6B_2.Size = New System.Drawing.Size(133, 23)
        Button6B_2.TabIndex = 137
        Button6B_2.Text = "Button6B_2"
        Button6B_2.UseMnemonic = False
        Button6B_2.UseVisualStyleBackColor = True
        '
        'Label6B_1
        '
        Label6B_1.AutoSize = True
        Label6B_1.Location = New System.Drawing.Point(158, 29)
        Label6B_1.Name = "Label6B_1"
        Label6B_1.Size = New System.Drawing.Size(58, 13)
        Label6B_1.TabIndex = 136
        Label6B_1.Text = "Label6B_1"
        Label6B_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Label6B_1.UseMnemonic = False
        '
        'RadioButton6B_2
        '
        RadioButton6B_2.AutoSize = True
        RadioButton6B_2.Location = New System.Drawing.Point(6, 360)
        RadioButton6B_2.Name = "RadioButton6B_2"
        RadioButton6B_2.Size = New System.Drawing.Size(109, 17)
        RadioButton6B_2.TabIndex = 133
        RadioButton6B_2.TabStop = True
        RadioButton6B_2.Text = "RadioButton6B_2"
        RadioButton6B_2.UseMnemonic = False
        RadioButton6B_2.UseVisualStyleBackColor = True
        RadioButton6B_2.Visible = False
        '
        'RadioButton6B_1
        '
        RadioButton6B_1.AutoSize = True
        RadioButton6B_1.Location = New System.Drawing.Point(6, 337)
        RadioButton6B_1.Name = "RadioButton6B_1"
        RadioButton6B_1.Size = New System.Drawing.Size(109, 17)
        RadioButton6B_1.TabIndex = 132
        RadioButton6B_1.TabStop = True
        RadioButton6B_1.Text = "RadioButton6B_1"
        RadioButton6B_1.UseMnemonic = False
        RadioButton6B_1.UseVisualStyleBackColor = True
        RadioButton6B_1.Visible = False
        '
        'Button9
        '
        Button9.Image = My.Resources.Resources.help21
        Button9.Location = New System.Drawing.Point(472, 0)
        Button9.Name = "Button9"
        Button9.Size = New System.Drawing.Size(32, 32)
        Button9.TabIndex = 131
        Button9.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Panel7.Controls.Add(Label64)
        Panel7.Controls.Add(PictureBox25)
        Panel7.Controls.Add(Label6B)
        Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Panel7.Location = New System.Drawing.Point(0, 0)
        Panel7.Name = "Panel7"
        Panel7.Size = New System.Drawing.Size(504, 32)
        Panel7.TabIndex = 10
        '
        'Label64
        '
        Label64.AutoSize = True
        Label64.BackColor = System.Drawing.Color.White
        Label64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label64.ForeColor = System.Drawing.Color.Red
        Label64.Location = New System.Drawing.Point(3, 2)
        Label64.Name = "Label64"
        Label64.Size = New System.Drawing.Size(24, 15)
        Label64.TabIndex = 0
        Label64.Text = "6B"
        Label64.Visible = False
        '
        'PictureBox25
        '
        PictureBox25.BackColor = System.Drawing.SystemColors.ActiveCaption
        PictureBox25.Image = My.Resources.Resources.import1_48
        PictureBox25.Location = New System.Drawing.Point(0, 0)
        PictureBox25.Name = "PictureBox25"
        PictureBox25.Size = New System.Drawing.Size(32, 32)
        PictureBox25.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox25.TabIndex = 1
        PictureBox25.TabStop = False
        '
        'Label6B
        '
        Label6B.BackColor = System.Drawing.SystemColors.ActiveCaption
        Label6B.Dock = System.Windows.Forms.DockStyle.Top
        Label6B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label6B.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label6B.Location = New System.Drawing.Point(0, 0)
        Label6B.Name = "Label6B"
        Label6B.Size = New System.Drawing.Size(504, 32)
        Label6B.TabIndex = 2
        Label6B.Text = "Label6B"
        Label6B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel9
        '
        Panel9.AutoScroll = True
        Panel9.BackColor = System.Drawing.SystemColors.Control
        Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel9.Controls.Add(Panel20A)
        Panel9.Controls.Add(Panel11A)
        Panel9.Controls.Add(Panel10A)
        Panel9.Controls.Add(Panel9A)
        Panel9.Controls.Add(Panel8A)
        Panel9.Controls.Add(Panel7A)
        Panel9.Controls.Add(Panel6A)
        Panel9.Controls.Add(Panel5A)
        Panel9.Controls.Add(Panel4A)
        Panel9.Controls.Add(Panel3A)
        Panel9.Controls.Add(Panel2A)
        Panel9.Controls.Add(Panel1A)
        Panel9.Location = New System.Drawing.Point(9, 9)
        Panel9.Margin = New System.Windows.Forms.Padding(0)
        Panel9.Name = "Panel9"
        Panel9.Size = New System.Drawing.Size(168, 425)
        Panel9.TabIndex = 113
        '
        'Panel20A
        '
        Panel20A.Controls.Add(Label140)
        Panel20A.Controls.Add(PictureBox20A)
        Panel20A.Controls.Add(Label20A)
        Panel20A.Location = New System.Drawing.Point(0, 352)
        Panel20A.Name = "Panel20A"
        Panel20A.Size = New System.Drawing.Size(166, 32)
        Panel20A.TabIndex = 123
        '
        'Label140
        '
        Label140.AutoSize = True
        Label140.BackColor = System.Drawing.Color.White
        Label140.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label140.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label140.ForeColor = System.Drawing.Color.Red
        Label140.Location = New System.Drawing.Point(18, 9)
        Label140.Name = "Label140"
        Label140.Size = New System.Drawing.Size(60, 15)
        Label140.TabIndex = 113
        Label140.Text = "20A+20B"
        Label140.Visible = False
        '
        'PictureBox20A
        '
        PictureBox20A.BackColor = System.Drawing.Color.Transparent
        PictureBox20A.Image = My.Resources.Resources.gear_information
        PictureBox20A.Location = New System.Drawing.Point(2, 2)
        PictureBox20A.Name = "PictureBox20A"
        PictureBox20A.Size = New System.Drawing.Size(28, 28)
        PictureBox20A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox20A.TabIndex = 1
        PictureBox20A.TabStop = False
        '
        'Label20A
        '
        Label20A.BackColor = System.Drawing.Color.Transparent
        Label20A.Location = New System.Drawing.Point(32, 0)
        Label20A.Name = "Label20A"
        Label20A.Size = New System.Drawing.Size(130, 32)
        Label20A.TabIndex = 2
        Label20A.Text = "Label20A"
        Label20A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label20A.UseMnemonic = False
        '
        'Panel11A
        '
        Panel11A.Controls.Add(Label128)
        Panel11A.Controls.Add(Label11A)
        Panel11A.Controls.Add(PictureBox11A)
        Panel11A.Location = New System.Drawing.Point(0, 320)
        Panel11A.Name = "Panel11A"
        Panel11A.Size = New System.Drawing.Size(166, 32)
        Panel11A.TabIndex = 122
        '
        'Label128
        '
        Label128.AutoSize = True
        Label128.BackColor = System.Drawing.Color.White
        Label128.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label128.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label128.ForeColor = System.Drawing.Color.Red
        Label128.Location = New System.Drawing.Point(18, 5)
        Label128.Name = "Label128"
        Label128.Size = New System.Drawing.Size(60, 15)
        Label128.TabIndex = 113
        Label128.Text = "11A+11B"
        Label128.Visible = False
        '
        'Label11A
        '
        Label11A.BackColor = System.Drawing.Color.Transparent
        Label11A.Location = New System.Drawing.Point(32, 0)
        Label11A.Name = "Label11A"
        Label11A.Size = New System.Drawing.Size(130, 32)
        Label11A.TabIndex = 2
        Label11A.Text = "Label11A"
        Label11A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label11A.UseMnemonic = False
        '
        'PictureBox11A
        '
        PictureBox11A.BackColor = System.Drawing.Color.Transparent
        PictureBox11A.Image = My.Resources.Resources.magic_wand
        PictureBox11A.Location = New System.Drawing.Point(2, 2)
        PictureBox11A.Name = "PictureBox11A"
        PictureBox11A.Size = New System.Drawing.Size(28, 28)
        PictureBox11A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox11A.TabIndex = 1
        PictureBox11A.TabStop = False
        '
        'Panel10A
        '
        Panel10A.Controls.Add(Label49)
        Panel10A.Controls.Add(Label10A)
        Panel10A.Controls.Add(PictureBox10A)
        Panel10A.Location = New System.Drawing.Point(0, 288)
        Panel10A.Name = "Panel10A"
        Panel10A.Size = New System.Drawing.Size(166, 32)
        Panel10A.TabIndex = 121
        '
        'Label49
        '
        Label49.AutoSize = True
        Label49.BackColor = System.Drawing.Color.White
        Label49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label49.ForeColor = System.Drawing.Color.Red
        Label49.Location = New System.Drawing.Point(18, 8)
        Label49.Name = "Label49"
        Label49.Size = New System.Drawing.Size(60, 15)
        Label49.TabIndex = 113
        Label49.Text = "10A+10B"
        Label49.Visible = False
        '
        'Label10A
        '
        Label10A.BackColor = System.Drawing.Color.Transparent
        Label10A.Location = New System.Drawing.Point(32, 0)
        Label10A.Name = "Label10A"
        Label10A.Size = New System.Drawing.Size(130, 32)
        Label10A.TabIndex = 2
        Label10A.Text = "Label10A"
        Label10A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label10A.UseMnemonic = False
        '
        'PictureBox10A
        '
        PictureBox10A.BackColor = System.Drawing.Color.Transparent
        PictureBox10A.Image = My.Resources.Resources.gears
        PictureBox10A.Location = New System.Drawing.Point(2, 2)
        PictureBox10A.Name = "PictureBox10A"
        PictureBox10A.Size = New System.Drawing.Size(28, 28)
        PictureBox10A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox10A.TabIndex = 1
        PictureBox10A.TabStop = False
        '
        'Panel9A
        '
        Panel9A.Controls.Add(Label37)
        Panel9A.Controls.Add(Label9A)
        Panel9A.Controls.Add(PictureBox9A)
        Panel9A.Location = New System.Drawing.Point(0, 160)
        Panel9A.Name = "Panel9A"
        Panel9A.Size = New System.Drawing.Size(166, 32)
        Panel9A.TabIndex = 120
        '
        'Label37
        '
        Label37.AutoSize = True
        Label37.BackColor = System.Drawing.Color.White
        Label37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label37.ForeColor = System.Drawing.Color.Red
        Label37.Location = New System.Drawing.Point(18, 5)
        Label37.Name = "Label37"
        Label37.Size = New System.Drawing.Size(46, 15)
        Label37.TabIndex = 113
        Label37.Text = "9A+9B"
        Label37.Visible = False
        '
        'Label9A
        '
        Label9A.BackColor = System.Drawing.Color.Transparent
        Label9A.Location = New System.Drawing.Point(32, 0)
        Label9A.Name = "Label9A"
        Label9A.Size = New System.Drawing.Size(130, 32)
        Label9A.TabIndex = 2
        Label9A.Text = "Label9A"
        Label9A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label9A.UseMnemonic = False
        '
        'PictureBox9A
        '
        PictureBox9A.BackColor = System.Drawing.Color.Transparent
        PictureBox9A.Image = My.Resources.Resources.dot_chart1
        PictureBox9A.Location = New System.Drawing.Point(2, 2)
        PictureBox9A.Name = "PictureBox9A"
        PictureBox9A.Size = New System.Drawing.Size(28, 28)
        PictureBox9A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox9A.TabIndex = 1
        PictureBox9A.TabStop = False
        '
        'Panel8A
        '
        Panel8A.Controls.Add(Label3)
        Panel8A.Controls.Add(Label8A)
        Panel8A.Controls.Add(PictureBox8A)
        Panel8A.Location = New System.Drawing.Point(0, 64)
        Panel8A.Name = "Panel8A"
        Panel8A.Size = New System.Drawing.Size(166, 32)
        Panel8A.TabIndex = 119
        '
        'Label3
        '
        Label3.AutoSize = True
        Label3.BackColor = System.Drawing.Color.White
        Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label3.ForeColor = System.Drawing.Color.Red
        Label3.Location = New System.Drawing.Point(18, 4)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(46, 15)
        Label3.TabIndex = 113
        Label3.Text = "8A+8B"
        Label3.Visible = False
        '
        'Label8A
        '
        Label8A.BackColor = System.Drawing.Color.Transparent
        Label8A.Location = New System.Drawing.Point(32, 0)
        Label8A.Name = "Label8A"
        Label8A.Size = New System.Drawing.Size(130, 32)
        Label8A.TabIndex = 2
        Label8A.Text = "Label8A"
        Label8A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label8A.UseMnemonic = False
        '
        'PictureBox8A
        '
        PictureBox8A.BackColor = System.Drawing.Color.Transparent
        PictureBox8A.Image = My.Resources.Resources.gear_information
        PictureBox8A.Location = New System.Drawing.Point(2, 2)
        PictureBox8A.Name = "PictureBox8A"
        PictureBox8A.Size = New System.Drawing.Size(28, 28)
        PictureBox8A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox8A.TabIndex = 1
        PictureBox8A.TabStop = False
        '
        'Panel7A
        '
        Panel7A.Controls.Add(Label53)
        Panel7A.Controls.Add(Label7A)
        Panel7A.Controls.Add(PictureBox7A)
        Panel7A.Location = New System.Drawing.Point(0, 224)
        Panel7A.Name = "Panel7A"
        Panel7A.Size = New System.Drawing.Size(166, 32)
        Panel7A.TabIndex = 118
        '
        'Label53
        '
        Label53.AutoSize = True
        Label53.BackColor = System.Drawing.Color.White
        Label53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label53.ForeColor = System.Drawing.Color.Red
        Label53.Location = New System.Drawing.Point(18, 5)
        Label53.Name = "Label53"
        Label53.Size = New System.Drawing.Size(46, 15)
        Label53.TabIndex = 113
        Label53.Text = "7A+7B"
        Label53.Visible = False
        '
        'Label7A
        '
        Label7A.BackColor = System.Drawing.Color.Transparent
        Label7A.Location = New System.Drawing.Point(32, 0)
        Label7A.Name = "Label7A"
        Label7A.Size = New System.Drawing.Size(130, 32)
        Label7A.TabIndex = 2
        Label7A.Text = "Label7A"
        Label7A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label7A.UseMnemonic = False
        '
        'PictureBox7A
        '
        PictureBox7A.BackColor = System.Drawing.Color.Transparent
        PictureBox7A.Image = My.Resources.Resources.logo_modbus
        PictureBox7A.Location = New System.Drawing.Point(2, 2)
        PictureBox7A.Name = "PictureBox7A"
        PictureBox7A.Size = New System.Drawing.Size(28, 28)
        PictureBox7A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PictureBox7A.TabIndex = 1
        PictureBox7A.TabStop = False
        '
        'Panel6A
        '
        Panel6A.Controls.Add(Label95)
        Panel6A.Controls.Add(Label6A)
        Panel6A.Controls.Add(PictureBox6A)
        Panel6A.Location = New System.Drawing.Point(0, 192)
        Panel6A.Name = "Panel6A"
        Panel6A.Size = New System.Drawing.Size(166, 32)
        Panel6A.TabIndex = 116
        '
        'Label95
        '
        Label95.AutoSize = True
        Label95.BackColor = System.Drawing.Color.White
        Label95.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label95.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label95.ForeColor = System.Drawing.Color.Red
        Label95.Location = New System.Drawing.Point(18, 5)
        Label95.Name = "Label95"
        Label95.Size = New System.Drawing.Size(46, 15)
        Label95.TabIndex = 113
        Label95.Text = "6A+6B"
        Label95.Visible = False
        '
        'Label6A
        '
        Label6A.BackColor = System.Drawing.Color.Transparent
        Label6A.Location = New System.Drawing.Point(32, 0)
        Label6A.Name = "Label6A"
        Label6A.Size = New System.Drawing.Size(130, 32)
        Label6A.TabIndex = 2
        Label6A.Text = "Label6A"
        Label6A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label6A.UseMnemonic = False
        '
        'PictureBox6A
        '
        PictureBox6A.BackColor = System.Drawing.Color.Transparent
        PictureBox6A.Image = My.Resources.Resources.import1_48
        PictureBox6A.Location = New System.Drawing.Point(2, 2)
        PictureBox6A.Name = "PictureBox6A"
        PictureBox6A.Size = New System.Drawing.Size(28, 28)
        PictureBox6A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox6A.TabIndex = 1
        PictureBox6A.TabStop = False
        '
        'Panel5A
        '
        Panel5A.Controls.Add(Label52)
        Panel5A.Controls.Add(Label5A)
        Panel5A.Controls.Add(PictureBox5A)
        Panel5A.Location = New System.Drawing.Point(0, 256)
        Panel5A.Name = "Panel5A"
        Panel5A.Size = New System.Drawing.Size(166, 32)
        Panel5A.TabIndex = 115
        '
        'Label52
        '
        Label52.AutoSize = True
        Label52.BackColor = System.Drawing.Color.White
        Label52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label52.ForeColor = System.Drawing.Color.Red
        Label52.Location = New System.Drawing.Point(18, 5)
        Label52.Name = "Label52"
        Label52.Size = New System.Drawing.Size(46, 15)
        Label52.TabIndex = 113
        Label52.Text = "5A+5B"
        Label52.Visible = False
        '
        'Label5A
        '
        Label5A.BackColor = System.Drawing.Color.Transparent
        Label5A.Location = New System.Drawing.Point(32, 0)
        Label5A.Name = "Label5A"
        Label5A.Size = New System.Drawing.Size(130, 32)
        Label5A.TabIndex = 2
        Label5A.Text = "Label5A"
        Label5A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label5A.UseMnemonic = False
        '
        'PictureBox5A
        '
        PictureBox5A.BackColor = System.Drawing.Color.Transparent
        PictureBox5A.Image = My.Resources.Resources.magic_wand
        PictureBox5A.Location = New System.Drawing.Point(2, 2)
        PictureBox5A.Name = "PictureBox5A"
        PictureBox5A.Size = New System.Drawing.Size(28, 28)
        PictureBox5A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox5A.TabIndex = 1
        PictureBox5A.TabStop = False
        '
        'Panel4A
        '
        Panel4A.Controls.Add(Label70)
        Panel4A.Controls.Add(Label4A)
        Panel4A.Controls.Add(PictureBox4A)
        Panel4A.Location = New System.Drawing.Point(0, 128)
        Panel4A.Name = "Panel4A"
        Panel4A.Size = New System.Drawing.Size(166, 32)
        Panel4A.TabIndex = 114
        '
        'Label70
        '
        Label70.AutoSize = True
        Label70.BackColor = System.Drawing.Color.White
        Label70.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label70.ForeColor = System.Drawing.Color.Red
        Label70.Location = New System.Drawing.Point(18, 5)
        Label70.Name = "Label70"
        Label70.Size = New System.Drawing.Size(46, 15)
        Label70.TabIndex = 113
        Label70.Text = "4A+4B"
        Label70.Visible = False
        '
        'Label4A
        '
        Label4A.BackColor = System.Drawing.Color.Transparent
        Label4A.Location = New System.Drawing.Point(32, 0)
        Label4A.Name = "Label4A"
        Label4A.Size = New System.Drawing.Size(130, 32)
        Label4A.TabIndex = 2
        Label4A.Text = "Label4A"
        Label4A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label4A.UseMnemonic = False
        '
        'PictureBox4A
        '
        PictureBox4A.BackColor = System.Drawing.Color.Transparent
        PictureBox4A.Image = My.Resources.Resources.line_chart2
        PictureBox4A.Location = New System.Drawing.Point(2, 2)
        PictureBox4A.Name = "PictureBox4A"
        PictureBox4A.Size = New System.Drawing.Size(28, 28)
        PictureBox4A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox4A.TabIndex = 1
        PictureBox4A.TabStop = False
        '
        'Panel3A
        '
        Panel3A.Controls.Add(Label72)
        Panel3A.Controls.Add(Label3A)
        Panel3A.Controls.Add(PictureBox3A)
        Panel3A.Location = New System.Drawing.Point(0, 96)
        Panel3A.Name = "Panel3A"
        Panel3A.Size = New System.Drawing.Size(166, 32)
        Panel3A.TabIndex = 113
        '
        'Label72
        '
        Label72.AutoSize = True
        Label72.BackColor = System.Drawing.Color.White
        Label72.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label72.ForeColor = System.Drawing.Color.Red
        Label72.Location = New System.Drawing.Point(18, 5)
        Label72.Name = "Label72"
        Label72.Size = New System.Drawing.Size(46, 15)
        Label72.TabIndex = 113
        Label72.Text = "3A+3B"
        Label72.Visible = False
        '
        'Label3A
        '
        Label3A.BackColor = System.Drawing.Color.Transparent
        Label3A.Location = New System.Drawing.Point(32, 0)
        Label3A.Name = "Label3A"
        Label3A.Size = New System.Drawing.Size(130, 32)
        Label3A.TabIndex = 2
        Label3A.Text = "Label3A"
        Label3A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label3A.UseMnemonic = False
        '
        'PictureBox3A
        '
        PictureBox3A.BackColor = System.Drawing.Color.Transparent
        PictureBox3A.Image = My.Resources.Resources.disk_blue5
        PictureBox3A.Location = New System.Drawing.Point(2, 2)
        PictureBox3A.Name = "PictureBox3A"
        PictureBox3A.Size = New System.Drawing.Size(28, 28)
        PictureBox3A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox3A.TabIndex = 1
        PictureBox3A.TabStop = False
        '
        'Panel2A
        '
        Panel2A.Controls.Add(Label74)
        Panel2A.Controls.Add(Label2A)
        Panel2A.Controls.Add(PictureBox2A)
        Panel2A.Location = New System.Drawing.Point(0, 32)
        Panel2A.Name = "Panel2A"
        Panel2A.Size = New System.Drawing.Size(166, 32)
        Panel2A.TabIndex = 7
        '
        'Label74
        '
        Label74.AutoSize = True
        Label74.BackColor = System.Drawing.Color.White
        Label74.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label74.ForeColor = System.Drawing.Color.Red
        Label74.Location = New System.Drawing.Point(18, 7)
        Label74.Name = "Label74"
        Label74.Size = New System.Drawing.Size(46, 15)
        Label74.TabIndex = 113
        Label74.Text = "2A+2B"
        Label74.Visible = False
        '
        'Label2A
        '
        Label2A.BackColor = System.Drawing.Color.Transparent
        Label2A.Location = New System.Drawing.Point(32, 0)
        Label2A.Name = "Label2A"
        Label2A.Size = New System.Drawing.Size(130, 32)
        Label2A.TabIndex = 2
        Label2A.Text = "Label2A"
        Label2A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label2A.UseMnemonic = False
        '
        'PictureBox2A
        '
        PictureBox2A.BackColor = System.Drawing.Color.Transparent
        PictureBox2A.Image = My.Resources.Resources.gear1
        PictureBox2A.Location = New System.Drawing.Point(2, 2)
        PictureBox2A.Name = "PictureBox2A"
        PictureBox2A.Size = New System.Drawing.Size(28, 28)
        PictureBox2A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox2A.TabIndex = 1
        PictureBox2A.TabStop = False
        '
        'Panel1A
        '
        Panel1A.Controls.Add(Label76)
        Panel1A.Controls.Add(Label1A)
        Panel1A.Controls.Add(PictureBox1A)
        Panel1A.Location = New System.Drawing.Point(0, 0)
        Panel1A.Name = "Panel1A"
        Panel1A.Size = New System.Drawing.Size(166, 32)
        Panel1A.TabIndex = 4
        '
        'Label76
        '
        Label76.AutoSize = True
        Label76.BackColor = System.Drawing.Color.White
        Label76.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label76.ForeColor = System.Drawing.Color.Red
        Label76.Location = New System.Drawing.Point(18, 4)
        Label76.Name = "Label76"
        Label76.Size = New System.Drawing.Size(46, 15)
        Label76.TabIndex = 113
        Label76.Text = "1A+1B"
        Label76.Visible = False
        '
        'Label1A
        '
        Label1A.BackColor = System.Drawing.Color.Transparent
        Label1A.Location = New System.Drawing.Point(32, 0)
        Label1A.Name = "Label1A"
        Label1A.Size = New System.Drawing.Size(130, 32)
        Label1A.TabIndex = 2
        Label1A.Text = "Label1A"
        Label1A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label1A.UseMnemonic = False
        '
        'PictureBox1A
        '
        PictureBox1A.BackColor = System.Drawing.Color.Transparent
        PictureBox1A.Image = My.Resources.Resources.about2
        PictureBox1A.Location = New System.Drawing.Point(2, 2)
        PictureBox1A.Name = "PictureBox1A"
        PictureBox1A.Size = New System.Drawing.Size(28, 28)
        PictureBox1A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox1A.TabIndex = 1
        PictureBox1A.TabStop = False
        '
        'Button_Save
        '
        Button_Save.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Button_Save.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Button_Save.Image = My.Resources.Resources.disk_blue3
        Button_Save.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Button_Save.Location = New System.Drawing.Point(206, 835)
        Button_Save.Name = "Button_Save"
        Button_Save.Size = New System.Drawing.Size(90, 32)
        Button_Save.TabIndex = 125
        Button_Save.Text = "Save"
        Button_Save.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Button_Save.UseMnemonic = False
        Button_Save.UseVisualStyleBackColor = True
        Button_Save.Visible = False
        '
        'Button_Open
        '
        Button_Open.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Button_Open.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Button_Open.Image = My.Resources.Resources.folder3
        Button_Open.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Button_Open.Location = New System.Drawing.Point(110, 835)
        Button_Open.Name = "Button_Open"
        Button_Open.Size = New System.Drawing.Size(90, 32)
        Button_Open.TabIndex = 124
        Button_Open.Text = "Open"
        Button_Open.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Button_Open.UseMnemonic = False
        Button_Open.UseVisualStyleBackColor = True
        Button_Open.Visible = False
        '
        'Button_Reload
        '
        Button_Reload.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Button_Reload.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Button_Reload.Image = My.Resources.Resources.book_blue_view
        Button_Reload.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Button_Reload.Location = New System.Drawing.Point(398, 835)
        Button_Reload.Name = "Button_Reload"
        Button_Reload.Size = New System.Drawing.Size(90, 32)
        Button_Reload.TabIndex = 123
        Button_Reload.Text = "Reload"
        Button_Reload.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Button_Reload.UseMnemonic = False
        Button_Reload.UseVisualStyleBackColor = True
        '
        'Panel8B
        '
        Panel8B.BackColor = System.Drawing.SystemColors.Control
        Panel8B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel8B.Controls.Add(Panel8B_1)
        Panel8B.Controls.Add(Panel2)
        Panel8B.Location = New System.Drawing.Point(1305, 175)
        Panel8B.Name = "Panel8B"
        Panel8B.Size = New System.Drawing.Size(506, 425)
        Panel8B.TabIndex = 126
        '
        'Panel8B_1
        '
        Panel8B_1.Controls.Add(Label150)
        Panel8B_1.Controls.Add(Label151)
        Panel8B_1.Controls.Add(LabelCh)
        Panel8B_1.Controls.Add(CheckBoxM_14)
        Panel8B_1.Controls.Add(LabelM)
        Panel8B_1.Controls.Add(LabelUM)
        Panel8B_1.Controls.Add(Panel15)
        Panel8B_1.Controls.Add(Label8B_1)
        Panel8B_1.Controls.Add(CheckBoxM_13)
        Panel8B_1.Controls.Add(LabelR)
        Panel8B_1.Controls.Add(LabelUM_14)
        Panel8B_1.Controls.Add(LabelUM_13)
        Panel8B_1.Controls.Add(LabelR_14)
        Panel8B_1.Controls.Add(Label8B_13)
        Panel8B_1.Controls.Add(LabelR_13)
        Panel8B_1.Controls.Add(Label8B_14)
        Panel8B_1.Controls.Add(LabelM_14)
        Panel8B_1.Controls.Add(LabelM_13)
        Panel8B_1.Location = New System.Drawing.Point(0, 33)
        Panel8B_1.Name = "Panel8B_1"
        Panel8B_1.Size = New System.Drawing.Size(504, 390)
        Panel8B_1.TabIndex = 138
        '
        'Label150
        '
        Label150.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label150.Location = New System.Drawing.Point(6, 21)
        Label150.Name = "Label150"
        Label150.Size = New System.Drawing.Size(478, 1)
        Label150.TabIndex = 179
        Label150.UseMnemonic = False
        '
        'Label151
        '
        Label151.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label151.Location = New System.Drawing.Point(6, 335)
        Label151.Name = "Label151"
        Label151.Size = New System.Drawing.Size(478, 1)
        Label151.TabIndex = 180
        Label151.UseMnemonic = False
        '
        'LabelCh
        '
        LabelCh.AutoSize = True
        LabelCh.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        LabelCh.Location = New System.Drawing.Point(32, 6)
        LabelCh.Name = "LabelCh"
        LabelCh.Size = New System.Drawing.Size(22, 13)
        LabelCh.TabIndex = 11
        LabelCh.Text = "Ch"
        LabelCh.UseMnemonic = False
        '
        'CheckBoxM_14
        '
        CheckBoxM_14.Location = New System.Drawing.Point(7, 368)
        CheckBoxM_14.Name = "CheckBoxM_14"
        CheckBoxM_14.Size = New System.Drawing.Size(18, 18)
        CheckBoxM_14.TabIndex = 137
        CheckBoxM_14.Text = "CheckBoxM_14"
        CheckBoxM_14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        CheckBoxM_14.UseVisualStyleBackColor = True
        '
        'LabelM
        '
        LabelM.AutoSize = True
        LabelM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        LabelM.Location = New System.Drawing.Point(62, 6)
        LabelM.Name = "LabelM"
        LabelM.Size = New System.Drawing.Size(48, 13)
        LabelM.TabIndex = 129
        LabelM.Text = "LabelM"
        LabelM.UseMnemonic = False
        '
        'LabelUM
        '
        LabelUM.AutoSize = True
        LabelUM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        LabelUM.Location = New System.Drawing.Point(413, 6)
        LabelUM.Margin = New System.Windows.Forms.Padding(0)
        LabelUM.Name = "LabelUM"
        LabelUM.Size = New System.Drawing.Size(57, 13)
        LabelUM.TabIndex = 131
        LabelUM.Text = "LabelUM"
        LabelUM.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LabelUM.UseMnemonic = False
        '
        'Panel15
        '
        Panel15.AutoScroll = True
        Panel15.Location = New System.Drawing.Point(0, 23)
        Panel15.Name = "Panel15"
        Panel15.Size = New System.Drawing.Size(504, 309)
        Panel15.TabIndex = 142
        '
        'Label8B_1
        '
        Label8B_1.AutoSize = True
        Label8B_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label8B_1.Location = New System.Drawing.Point(219, 6)
        Label8B_1.Name = "Label8B_1"
        Label8B_1.Size = New System.Drawing.Size(67, 13)
        Label8B_1.TabIndex = 130
        Label8B_1.Text = "Label8B_1"
        Label8B_1.UseMnemonic = False
        '
        'CheckBoxM_13
        '
        CheckBoxM_13.Location = New System.Drawing.Point(7, 341)
        CheckBoxM_13.Name = "CheckBoxM_13"
        CheckBoxM_13.Size = New System.Drawing.Size(18, 18)
        CheckBoxM_13.TabIndex = 137
        CheckBoxM_13.Text = "CheckBoxM_13"
        CheckBoxM_13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        CheckBoxM_13.UseVisualStyleBackColor = True
        '
        'LabelR
        '
        LabelR.AutoSize = True
        LabelR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        LabelR.Location = New System.Drawing.Point(373, 6)
        LabelR.Margin = New System.Windows.Forms.Padding(0)
        LabelR.Name = "LabelR"
        LabelR.Size = New System.Drawing.Size(47, 13)
        LabelR.TabIndex = 130
        LabelR.Text = "LabelR"
        LabelR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LabelR.UseMnemonic = False
        '
        'LabelUM_14
        '
        LabelUM_14.AutoSize = True
        LabelUM_14.Location = New System.Drawing.Point(413, 371)
        LabelUM_14.Name = "LabelUM_14"
        LabelUM_14.Size = New System.Drawing.Size(68, 13)
        LabelUM_14.TabIndex = 136
        LabelUM_14.Text = "LabelUM_14"
        LabelUM_14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LabelUM_14.UseMnemonic = False
        '
        'LabelUM_13
        '
        LabelUM_13.AutoSize = True
        LabelUM_13.Location = New System.Drawing.Point(413, 344)
        LabelUM_13.Name = "LabelUM_13"
        LabelUM_13.Size = New System.Drawing.Size(68, 13)
        LabelUM_13.TabIndex = 179
        LabelUM_13.Text = "LabelUM_13"
        LabelUM_13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LabelUM_13.UseMnemonic = False
        '
        'LabelR_14
        '
        LabelR_14.AutoSize = True
    End Sub

End Class
