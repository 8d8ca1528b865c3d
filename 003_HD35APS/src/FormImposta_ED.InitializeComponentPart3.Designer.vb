Partial Class FormImposta_ED
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormImposta_ED))
        
        '
        'PictureBox2B_4W
        '
        PictureBox2B_4W.Size = New System.Drawing.Size(24, 24)
        PictureBox2B_4W.TabIndex = 139
        PictureBox2B_4W.TabStop = False
        '
        'PictureBox2B_3W
        '
        PictureBox2B_3W.Image = My.Resources.Resources.warning4
        PictureBox2B_3W.Location = New System.Drawing.Point(203, 236)
        PictureBox2B_3W.Name = "PictureBox2B_3W"
        PictureBox2B_3W.Size = New System.Drawing.Size(24, 24)
        PictureBox2B_3W.TabIndex = 138
        PictureBox2B_3W.TabStop = False
        '
        'PictureBox2B_2W
        '
        PictureBox2B_2W.Image = My.Resources.Resources.warning4
        PictureBox2B_2W.Location = New System.Drawing.Point(203, 197)
        PictureBox2B_2W.Name = "PictureBox2B_2W"
        PictureBox2B_2W.Size = New System.Drawing.Size(24, 24)
        PictureBox2B_2W.TabIndex = 137
        PictureBox2B_2W.TabStop = False
        '
        'PictureBox2B_1W
        '
        PictureBox2B_1W.Image = My.Resources.Resources.warning4
        PictureBox2B_1W.Location = New System.Drawing.Point(354, 111)
        PictureBox2B_1W.Name = "PictureBox2B_1W"
        PictureBox2B_1W.Size = New System.Drawing.Size(24, 24)
        PictureBox2B_1W.TabIndex = 136
        PictureBox2B_1W.TabStop = False
        '
        'PictureBox2B_5W
        '
        PictureBox2B_5W.Image = My.Resources.Resources.warning4
        PictureBox2B_5W.Location = New System.Drawing.Point(354, 60)
        PictureBox2B_5W.Name = "PictureBox2B_5W"
        PictureBox2B_5W.Size = New System.Drawing.Size(24, 24)
        PictureBox2B_5W.TabIndex = 135
        PictureBox2B_5W.TabStop = False
        '
        'PictureBox2B_5
        '
        PictureBox2B_5.Image = My.Resources.Resources.nav_plain_green
        PictureBox2B_5.Location = New System.Drawing.Point(354, 60)
        PictureBox2B_5.Name = "PictureBox2B_5"
        PictureBox2B_5.Size = New System.Drawing.Size(24, 24)
        PictureBox2B_5.TabIndex = 133
        PictureBox2B_5.TabStop = False
        '
        'GroupBox2B_2
        '
        GroupBox2B_2.Controls.Add(RadioButton2B_5)
        GroupBox2B_2.Controls.Add(RadioButton2B_4)
        GroupBox2B_2.Location = New System.Drawing.Point(17, 89)
        GroupBox2B_2.Name = "GroupBox2B_2"
        GroupBox2B_2.Size = New System.Drawing.Size(331, 68)
        GroupBox2B_2.TabIndex = 129
        GroupBox2B_2.TabStop = False
        GroupBox2B_2.Text = "GroupBox2B_2"
        '
        'RadioButton2B_5
        '
        RadioButton2B_5.AutoSize = True
        RadioButton2B_5.Location = New System.Drawing.Point(13, 42)
        RadioButton2B_5.Name = "RadioButton2B_5"
        RadioButton2B_5.Size = New System.Drawing.Size(109, 17)
        RadioButton2B_5.TabIndex = 1
        RadioButton2B_5.TabStop = True
        RadioButton2B_5.Text = "RadioButton2B_5"
        RadioButton2B_5.UseMnemonic = False
        RadioButton2B_5.UseVisualStyleBackColor = True
        '
        'RadioButton2B_4
        '
        RadioButton2B_4.AutoSize = True
        RadioButton2B_4.Location = New System.Drawing.Point(13, 19)
        RadioButton2B_4.Name = "RadioButton2B_4"
        RadioButton2B_4.Size = New System.Drawing.Size(109, 17)
        RadioButton2B_4.TabIndex = 0
        RadioButton2B_4.TabStop = True
        RadioButton2B_4.Text = "RadioButton2B_4"
        RadioButton2B_4.UseMnemonic = False
        RadioButton2B_4.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Button4.Image = My.Resources.Resources.help21
        Button4.Location = New System.Drawing.Point(472, 0)
        Button4.Name = "Button4"
        Button4.Size = New System.Drawing.Size(32, 32)
        Button4.TabIndex = 131
        Button4.UseVisualStyleBackColor = True
        '
        'PictureBox2B_4
        '
        PictureBox2B_4.Image = My.Resources.Resources.nav_plain_green
        PictureBox2B_4.Location = New System.Drawing.Point(354, 338)
        PictureBox2B_4.Name = "PictureBox2B_4"
        PictureBox2B_4.Size = New System.Drawing.Size(24, 24)
        PictureBox2B_4.TabIndex = 129
        PictureBox2B_4.TabStop = False
        '
        'PictureBox2B_3
        '
        PictureBox2B_3.Image = My.Resources.Resources.nav_plain_green
        PictureBox2B_3.Location = New System.Drawing.Point(203, 236)
        PictureBox2B_3.Name = "PictureBox2B_3"
        PictureBox2B_3.Size = New System.Drawing.Size(24, 24)
        PictureBox2B_3.TabIndex = 128
        PictureBox2B_3.TabStop = False
        '
        'PictureBox2B_2
        '
        PictureBox2B_2.Image = My.Resources.Resources.nav_plain_green
        PictureBox2B_2.Location = New System.Drawing.Point(203, 197)
        PictureBox2B_2.Name = "PictureBox2B_2"
        PictureBox2B_2.Size = New System.Drawing.Size(24, 24)
        PictureBox2B_2.TabIndex = 127
        PictureBox2B_2.TabStop = False
        '
        'PictureBox2B_1
        '
        PictureBox2B_1.Image = My.Resources.Resources.nav_plain_green
        PictureBox2B_1.Location = New System.Drawing.Point(354, 111)
        PictureBox2B_1.Name = "PictureBox2B_1"
        PictureBox2B_1.Size = New System.Drawing.Size(24, 24)
        PictureBox2B_1.TabIndex = 126
        PictureBox2B_1.TabStop = False
        '
        'Button2B_1
        '
        Button2B_1.Location = New System.Drawing.Point(31, 277)
        Button2B_1.Name = "Button2B_1"
        Button2B_1.Size = New System.Drawing.Size(121, 23)
        Button2B_1.TabIndex = 124
        Button2B_1.Text = "Button2B_1"
        Button2B_1.UseMnemonic = False
        Button2B_1.UseVisualStyleBackColor = True
        '
        'GroupBox2B_1
        '
        GroupBox2B_1.Controls.Add(RadioButton2B_3)
        GroupBox2B_1.Controls.Add(RadioButton2B_2)
        GroupBox2B_1.Controls.Add(RadioButton2B_1)
        GroupBox2B_1.Location = New System.Drawing.Point(17, 303)
        GroupBox2B_1.Name = "GroupBox2B_1"
        GroupBox2B_1.Size = New System.Drawing.Size(331, 95)
        GroupBox2B_1.TabIndex = 123
        GroupBox2B_1.TabStop = False
        GroupBox2B_1.Text = "GroupBox2B_1"
        '
        'RadioButton2B_3
        '
        RadioButton2B_3.AutoSize = True
        RadioButton2B_3.Location = New System.Drawing.Point(13, 65)
        RadioButton2B_3.Name = "RadioButton2B_3"
        RadioButton2B_3.Size = New System.Drawing.Size(109, 17)
        RadioButton2B_3.TabIndex = 2
        RadioButton2B_3.TabStop = True
        RadioButton2B_3.Text = "RadioButton2B_3"
        RadioButton2B_3.UseMnemonic = False
        RadioButton2B_3.UseVisualStyleBackColor = True
        '
        'RadioButton2B_2
        '
        RadioButton2B_2.AutoSize = True
        RadioButton2B_2.Location = New System.Drawing.Point(13, 42)
        RadioButton2B_2.Name = "RadioButton2B_2"
        RadioButton2B_2.Size = New System.Drawing.Size(109, 17)
        RadioButton2B_2.TabIndex = 1
        RadioButton2B_2.TabStop = True
        RadioButton2B_2.Text = "RadioButton2B_2"
        RadioButton2B_2.UseMnemonic = False
        RadioButton2B_2.UseVisualStyleBackColor = True
        '
        'RadioButton2B_1
        '
        RadioButton2B_1.AutoSize = True
        RadioButton2B_1.Location = New System.Drawing.Point(13, 19)
        RadioButton2B_1.Name = "RadioButton2B_1"
        RadioButton2B_1.Size = New System.Drawing.Size(109, 17)
        RadioButton2B_1.TabIndex = 0
        RadioButton2B_1.TabStop = True
        RadioButton2B_1.Text = "RadioButton2B_1"
        RadioButton2B_1.UseMnemonic = False
        RadioButton2B_1.UseVisualStyleBackColor = True
        '
        'Panel30
        '
        Panel30.Controls.Add(Label58)
        Panel30.Controls.Add(PictureBox23)
        Panel30.Controls.Add(Label2B)
        Panel30.Dock = System.Windows.Forms.DockStyle.Top
        Panel30.Location = New System.Drawing.Point(0, 0)
        Panel30.Name = "Panel30"
        Panel30.Size = New System.Drawing.Size(504, 32)
        Panel30.TabIndex = 10
        '
        'Label58
        '
        Label58.AutoSize = True
        Label58.BackColor = System.Drawing.Color.White
        Label58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label58.ForeColor = System.Drawing.Color.Red
        Label58.Location = New System.Drawing.Point(3, 2)
        Label58.Name = "Label58"
        Label58.Size = New System.Drawing.Size(24, 15)
        Label58.TabIndex = 0
        Label58.Text = "2B"
        Label58.Visible = False
        '
        'PictureBox23
        '
        PictureBox23.BackColor = System.Drawing.SystemColors.ActiveCaption
        PictureBox23.Image = My.Resources.Resources.gear1
        PictureBox23.Location = New System.Drawing.Point(0, 0)
        PictureBox23.Name = "PictureBox23"
        PictureBox23.Size = New System.Drawing.Size(32, 32)
        PictureBox23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox23.TabIndex = 1
        PictureBox23.TabStop = False
        '
        'Label2B
        '
        Label2B.BackColor = System.Drawing.SystemColors.ActiveCaption
        Label2B.Dock = System.Windows.Forms.DockStyle.Top
        Label2B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label2B.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label2B.Location = New System.Drawing.Point(0, 0)
        Label2B.Name = "Label2B"
        Label2B.Size = New System.Drawing.Size(504, 32)
        Label2B.TabIndex = 2
        Label2B.Text = "Label2B"
        Label2B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Label2B.UseMnemonic = False
        '
        'Panel3B
        '
        Panel3B.BackColor = System.Drawing.SystemColors.Control
        Panel3B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel3B.Controls.Add(GroupBox3B_3)
        Panel3B.Controls.Add(PictureBox3B_1WX)
        Panel3B.Controls.Add(PictureBox3B_4W)
        Panel3B.Controls.Add(PictureBox3B_3W)
        Panel3B.Controls.Add(PictureBox3B_2W)
        Panel3B.Controls.Add(PictureBox3B_1W)
        Panel3B.Controls.Add(Label3B_3)
        Panel3B.Controls.Add(Button5)
        Panel3B.Controls.Add(PictureBox3B_4)
        Panel3B.Controls.Add(PictureBox3B_3)
        Panel3B.Controls.Add(PictureBox3B_2)
        Panel3B.Controls.Add(PictureBox3B_1)
        Panel3B.Controls.Add(Label3B_1)
        Panel3B.Controls.Add(ComboBox3B_2)
        Panel3B.Controls.Add(ComboBox3B_1)
        Panel3B.Controls.Add(Label3B_2)
        Panel3B.Controls.Add(Panel50)
        Panel3B.Controls.Add(GroupBox3B_2)
        Panel3B.Controls.Add(GroupBox3B_1)
        Panel3B.Location = New System.Drawing.Point(1492, 12)
        Panel3B.Name = "Panel3B"
        Panel3B.Size = New System.Drawing.Size(506, 425)
        Panel3B.TabIndex = 109
        '
        'GroupBox3B_3
        '
        GroupBox3B_3.Controls.Add(Button3B_1)
        GroupBox3B_3.Location = New System.Drawing.Point(17, 324)
        GroupBox3B_3.Name = "GroupBox3B_3"
        GroupBox3B_3.Size = New System.Drawing.Size(307, 88)
        GroupBox3B_3.TabIndex = 140
        GroupBox3B_3.TabStop = False
        GroupBox3B_3.Text = "GroupBox3B_3"
        '
        'Button3B_1
        '
        Button3B_1.Location = New System.Drawing.Point(14, 36)
        Button3B_1.Name = "Button3B_1"
        Button3B_1.Size = New System.Drawing.Size(121, 23)
        Button3B_1.TabIndex = 139
        Button3B_1.Text = "Button3B_1"
        Button3B_1.UseMnemonic = False
        Button3B_1.UseVisualStyleBackColor = True
        '
        'PictureBox3B_1WX
        '
        PictureBox3B_1WX.Image = My.Resources.Resources.delete25
        PictureBox3B_1WX.Location = New System.Drawing.Point(203, 60)
        PictureBox3B_1WX.Name = "PictureBox3B_1WX"
        PictureBox3B_1WX.Size = New System.Drawing.Size(24, 24)
        PictureBox3B_1WX.TabIndex = 136
        PictureBox3B_1WX.TabStop = False
        '
        'PictureBox3B_4W
        '
        PictureBox3B_4W.Image = My.Resources.Resources.warning4
        PictureBox3B_4W.Location = New System.Drawing.Point(330, 262)
        PictureBox3B_4W.Name = "PictureBox3B_4W"
        PictureBox3B_4W.Size = New System.Drawing.Size(24, 24)
        PictureBox3B_4W.TabIndex = 137
        PictureBox3B_4W.TabStop = False
        '
        'PictureBox3B_3W
        '
        PictureBox3B_3W.Image = My.Resources.Resources.warning4
        PictureBox3B_3W.Location = New System.Drawing.Point(330, 168)
        PictureBox3B_3W.Name = "PictureBox3B_3W"
        PictureBox3B_3W.Size = New System.Drawing.Size(24, 24)
        PictureBox3B_3W.TabIndex = 136
        PictureBox3B_3W.TabStop = False
        '
        'PictureBox3B_2W
        '
        PictureBox3B_2W.Image = My.Resources.Resources.warning4
        PictureBox3B_2W.Location = New System.Drawing.Point(203, 100)
        PictureBox3B_2W.Name = "PictureBox3B_2W"
        PictureBox3B_2W.Size = New System.Drawing.Size(24, 24)
        PictureBox3B_2W.TabIndex = 135
        PictureBox3B_2W.TabStop = False
        '
        'PictureBox3B_1W
        '
        PictureBox3B_1W.Image = My.Resources.Resources.warning4
        PictureBox3B_1W.Location = New System.Drawing.Point(203, 60)
        PictureBox3B_1W.Name = "PictureBox3B_1W"
        PictureBox3B_1W.Size = New System.Drawing.Size(24, 24)
        PictureBox3B_1W.TabIndex = 134
        PictureBox3B_1W.TabStop = False
        '
        'Label3B_3
        '
        Label3B_3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Label3B_3.AutoSize = True
        Label3B_3.Location = New System.Drawing.Point(266, 46)
        Label3B_3.Name = "Label3B_3"
        Label3B_3.Size = New System.Drawing.Size(58, 13)
        Label3B_3.TabIndex = 133
        Label3B_3.Text = "Label3B_3"
        Label3B_3.UseMnemonic = False
        '
        'Button5
        '
        Button5.Image = My.Resources.Resources.help21
        Button5.Location = New System.Drawing.Point(472, 0)
        Button5.Name = "Button5"
        Button5.Size = New System.Drawing.Size(32, 32)
        Button5.TabIndex = 132
        Button5.UseVisualStyleBackColor = True
        '
        'PictureBox3B_4
        '
        PictureBox3B_4.Image = My.Resources.Resources.nav_plain_green
        PictureBox3B_4.Location = New System.Drawing.Point(330, 262)
        PictureBox3B_4.Name = "PictureBox3B_4"
        PictureBox3B_4.Size = New System.Drawing.Size(24, 24)
        PictureBox3B_4.TabIndex = 130
        PictureBox3B_4.TabStop = False
        '
        'PictureBox3B_3
        '
        PictureBox3B_3.Image = My.Resources.Resources.nav_plain_green
        PictureBox3B_3.Location = New System.Drawing.Point(330, 168)
        PictureBox3B_3.Name = "PictureBox3B_3"
        PictureBox3B_3.Size = New System.Drawing.Size(24, 24)
        PictureBox3B_3.TabIndex = 129
        PictureBox3B_3.TabStop = False
        '
        'PictureBox3B_2
        '
        PictureBox3B_2.Image = My.Resources.Resources.nav_plain_green
        PictureBox3B_2.Location = New System.Drawing.Point(203, 100)
        PictureBox3B_2.Name = "PictureBox3B_2"
        PictureBox3B_2.Size = New System.Drawing.Size(24, 24)
        PictureBox3B_2.TabIndex = 128
        PictureBox3B_2.TabStop = False
        '
        'PictureBox3B_1
        '
        PictureBox3B_1.Image = My.Resources.Resources.nav_plain_green
        PictureBox3B_1.Location = New System.Drawing.Point(203, 60)
        PictureBox3B_1.Name = "PictureBox3B_1"
        PictureBox3B_1.Size = New System.Drawing.Size(24, 24)
        PictureBox3B_1.TabIndex = 127
        PictureBox3B_1.TabStop = False
        '
        'Panel50
        '
        Panel50.Controls.Add(Label68)
        Panel50.Controls.Add(PictureBox32)
        Panel50.Controls.Add(Label3B)
        Panel50.Dock = System.Windows.Forms.DockStyle.Top
        Panel50.Location = New System.Drawing.Point(0, 0)
        Panel50.Name = "Panel50"
        Panel50.Size = New System.Drawing.Size(504, 32)
        Panel50.TabIndex = 10
        '
        'Label68
        '
        Label68.AutoSize = True
        Label68.BackColor = System.Drawing.Color.White
        Label68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label68.ForeColor = System.Drawing.Color.Red
        Label68.Location = New System.Drawing.Point(3, 2)
        Label68.Name = "Label68"
        Label68.Size = New System.Drawing.Size(24, 15)
        Label68.TabIndex = 0
        Label68.Text = "3B"
        Label68.Visible = False
        '
        'PictureBox32
        '
        PictureBox32.BackColor = System.Drawing.SystemColors.ActiveCaption
        PictureBox32.Image = My.Resources.Resources.disk_blue5
        PictureBox32.Location = New System.Drawing.Point(0, 0)
        PictureBox32.Name = "PictureBox32"
        PictureBox32.Size = New System.Drawing.Size(32, 32)
        PictureBox32.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox32.TabIndex = 1
        PictureBox32.TabStop = False
        '
        'Label3B
        '
        Label3B.BackColor = System.Drawing.SystemColors.ActiveCaption
        Label3B.Dock = System.Windows.Forms.DockStyle.Top
        Label3B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label3B.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label3B.Location = New System.Drawing.Point(0, 0)
        Label3B.Name = "Label3B"
        Label3B.Size = New System.Drawing.Size(504, 32)
        Label3B.TabIndex = 2
        Label3B.Text = "Label3B"
        Label3B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Label3B.UseMnemonic = False
        '
        'Panel4B
        '
        Panel4B.BackColor = System.Drawing.SystemColors.Control
        Panel4B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel4B.Controls.Add(CheckBox4B_4)
        Panel4B.Controls.Add(PictureBox4B_BAT)
        Panel4B.Controls.Add(CheckBox4B_2)
        Panel4B.Controls.Add(PictureBox4B_RF)
        Panel4B.Controls.Add(PictureBox4B_BUZ)
        Panel4B.Controls.Add(CheckBox4B_1)
        Panel4B.Controls.Add(Label153)
        Panel4B.Controls.Add(GroupBox4B_3)
        Panel4B.Controls.Add(Label4B_3T1)
        Panel4B.Controls.Add(Label4B_2T1)
        Panel4B.Controls.Add(Panel14)
        Panel4B.Controls.Add(PictureBox4B_1UW)
        Panel4B.Controls.Add(Button6)
        Panel4B.Controls.Add(Panel61)
        Panel4B.Controls.Add(Label4B_2T)
        Panel4B.Controls.Add(Label4B_3T)
        Panel4B.Location = New System.Drawing.Point(1030, 362)
        Panel4B.Name = "Panel4B"
        Panel4B.Size = New System.Drawing.Size(506, 442)
        Panel4B.TabIndex = 110
        '
        'CheckBox4B_4
        '
        CheckBox4B_4.AutoSize = True
        CheckBox4B_4.Location = New System.Drawing.Point(42, 62)
        CheckBox4B_4.Name = "CheckBox4B_4"
        CheckBox4B_4.Size = New System.Drawing.Size(100, 17)
        CheckBox4B_4.TabIndex = 202
        CheckBox4B_4.Text = "CheckBox4B_4"
        CheckBox4B_4.UseVisualStyleBackColor = True
        '
        'PictureBox4B_BAT
        '
        PictureBox4B_BAT.Image = My.Resources.Resources.nav_plain_green
        PictureBox4B_BAT.Location = New System.Drawing.Point(16, 60)
        PictureBox4B_BAT.Name = "PictureBox4B_BAT"
        PictureBox4B_BAT.Size = New System.Drawing.Size(20, 20)
        PictureBox4B_BAT.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox4B_BAT.TabIndex = 203
        PictureBox4B_BAT.TabStop = False
        '
        'CheckBox4B_2
        '
        CheckBox4B_2.AutoSize = True
        CheckBox4B_2.Location = New System.Drawing.Point(42, 39)
        CheckBox4B_2.Name = "CheckBox4B_2"
        CheckBox4B_2.Size = New System.Drawing.Size(100, 17)
        CheckBox4B_2.TabIndex = 201
        CheckBox4B_2.Text = "CheckBox4B_2"
        CheckBox4B_2.UseVisualStyleBackColor = True
        '
        'PictureBox4B_RF
        '
        PictureBox4B_RF.Image = My.Resources.Resources.nav_plain_green
        PictureBox4B_RF.Location = New System.Drawing.Point(16, 37)
        PictureBox4B_RF.Name = "PictureBox4B_RF"
        PictureBox4B_RF.Size = New System.Drawing.Size(20, 20)
        PictureBox4B_RF.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox4B_RF.TabIndex = 201
        PictureBox4B_RF.TabStop = False
        '
        'PictureBox4B_BUZ
        '
        PictureBox4B_BUZ.Image = My.Resources.Resources.nav_plain_green
        PictureBox4B_BUZ.Location = New System.Drawing.Point(16, 83)
        PictureBox4B_BUZ.Name = "PictureBox4B_BUZ"
        PictureBox4B_BUZ.Size = New System.Drawing.Size(20, 20)
        PictureBox4B_BUZ.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox4B_BUZ.TabIndex = 139
        PictureBox4B_BUZ.TabStop = False
        '
        'CheckBox4B_1
        '
        CheckBox4B_1.AutoSize = True
        CheckBox4B_1.Location = New System.Drawing.Point(42, 85)
        CheckBox4B_1.Name = "CheckBox4B_1"
        CheckBox4B_1.Size = New System.Drawing.Size(100, 17)
        CheckBox4B_1.TabIndex = 200
        CheckBox4B_1.Text = "CheckBox4B_1"
        CheckBox4B_1.UseVisualStyleBackColor = True
        '
        'Label153
        '
        Label153.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label153.Location = New System.Drawing.Point(11, 111)
        Label153.Name = "Label153"
        Label153.Size = New System.Drawing.Size(482, 1)
        Label153.TabIndex = 181
        Label153.UseMnemonic = False
        '
        'GroupBox4B_3
        '
        GroupBox4B_3.Controls.Add(PictureBox4B_EMAIL)
        GroupBox4B_3.Controls.Add(ComboBox4B_1)
        GroupBox4B_3.Controls.Add(Bt_4B1)
        GroupBox4B_3.Location = New System.Drawing.Point(214, 34)
        GroupBox4B_3.Name = "GroupBox4B_3"
        GroupBox4B_3.Size = New System.Drawing.Size(285, 44)
        GroupBox4B_3.TabIndex = 141
        GroupBox4B_3.TabStop = False
        GroupBox4B_3.Text = "GroupBox4B_3"
        '
        'PictureBox4B_EMAIL
        '
        PictureBox4B_EMAIL.Image = My.Resources.Resources.nav_plain_green
        PictureBox4B_EMAIL.Location = New System.Drawing.Point(6, 16)
        PictureBox4B_EMAIL.Name = "PictureBox4B_EMAIL"
        PictureBox4B_EMAIL.Size = New System.Drawing.Size(20, 20)
        PictureBox4B_EMAIL.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox4B_EMAIL.TabIndex = 202
        PictureBox4B_EMAIL.TabStop = False
        '
        'ComboBox4B_1
        '
        ComboBox4B_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBox4B_1.FormattingEnabled = True
        ComboBox4B_1.Location = New System.Drawing.Point(29, 16)
        ComboBox4B_1.Name = "ComboBox4B_1"
        ComboBox4B_1.Size = New System.Drawing.Size(189, 21)
        ComboBox4B_1.TabIndex = 0
        '
        'Bt_4B1
        '
        Bt_4B1.Location = New System.Drawing.Point(226, 15)
        Bt_4B1.Name = "Bt_4B1"
        Bt_4B1.Size = New System.Drawing.Size(53, 23)
        Bt_4B1.TabIndex = 147
        Bt_4B1.Text = "Bt_4B1"
        Bt_4B1.UseMnemonic = False
        Bt_4B1.UseVisualStyleBackColor = True
        '
        'Label4B_3T1
        '
        Label4B_3T1.AutoSize = True
        Label4B_3T1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label4B_3T1.Location = New System.Drawing.Point(460, 84)
        Label4B_3T1.Name = "Label4B_3T1"
        Label4B_3T1.Size = New System.Drawing.Size(38, 26)
        Label4B_3T1.TabIndex = 176
        Label4B_3T1.Text = "Alarm" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Email" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Label4B_3T1.UseMnemonic = False
        '
        'Label4B_2T1
        '
        Label4B_2T1.AutoSize = True
        Label4B_2T1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label4B_2T1.Location = New System.Drawing.Point(312, 84)
        Label4B_2T1.Name = "Label4B_2T1"
        Label4B_2T1.Size = New System.Drawing.Size(38, 26)
        Label4B_2T1.TabIndex = 175
        Label4B_2T1.Text = "Alarm" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Email" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Label4B_2T1.UseMnemonic = False
        '
        'Panel14
        '
        Panel14.AutoScroll = True
        Panel14.Location = New System.Drawing.Point(0, 112)
        Panel14.Name = "Panel14"
        Panel14.Size = New System.Drawing.Size(504, 329)
        Panel14.TabIndex = 141
        '
        'PictureBox4B_1UW
        '
        PictureBox4B_1UW.Image = My.Resources.Resources.warning4
        PictureBox4B_1UW.Location = New System.Drawing.Point(434, 86)
        PictureBox4B_1UW.Name = "PictureBox4B_1UW"
        PictureBox4B_1UW.Size = New System.Drawing.Size(20, 20)
        PictureBox4B_1UW.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox4B_1UW.TabIndex = 174
        PictureBox4B_1UW.TabStop = False
        '
        'Button6
        '
        Button6.Image = My.Resources.Resources.help21
        Button6.Location = New System.Drawing.Point(472, 0)
        Button6.Name = "Button6"
        Button6.Size = New System.Drawing.Size(32, 32)
        Button6.TabIndex = 131
        Button6.UseVisualStyleBackColor = True
        '
        'Panel61
        '
        Panel61.Controls.Add(Label60)
        Panel61.Controls.Add(PictureBox26)
        Panel61.Controls.Add(Label4B)
        Panel61.Dock = System.Windows.Forms.DockStyle.Top
        Panel61.Location = New System.Drawing.Point(0, 0)
        Panel61.Name = "Panel61"
        Panel61.Size = New System.Drawing.Size(504, 32)
        Panel61.TabIndex = 10
        '
        'Label60
        '
        Label60.AutoSize = True
        Label60.BackColor = System.Drawing.Color.White
        Label60.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label60.ForeColor = System.Drawing.Color.Red
        Label60.Location = New System.Drawing.Point(3, 2)
        Label60.Name = "Label60"
        Label60.Size = New System.Drawing.Size(24, 15)
        Label60.TabIndex = 0
        Label60.Text = "4B"
        Label60.Visible = False
        '
        'PictureBox26
        '
        PictureBox26.BackColor = System.Drawing.SystemColors.ActiveCaption
        PictureBox26.Image = My.Resources.Resources.line_chart2
        PictureBox26.Location = New System.Drawing.Point(0, 0)
        PictureBox26.Name = "PictureBox26"
        PictureBox26.Size = New System.Drawing.Size(32, 32)
        PictureBox26.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox26.TabIndex = 1
        PictureBox26.TabStop = False
        '
        'Label4B
        '
        Label4B.BackColor = System.Drawing.SystemColors.ActiveCaption
        Label4B.Dock = System.Windows.Forms.DockStyle.Top
        Label4B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label4B.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label4B.Location = New System.Drawing.Point(0, 0)
        Label4B.Name = "Label4B"
        Label4B.Size = New System.Drawing.Size(504, 32)
        Label4B.TabIndex = 2
        Label4B.Text = "Label4B"
        Label4B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Label4B.UseMnemonic = False
        '
        'Panel5B
        '
        Panel5B.BackColor = System.Drawing.SystemColors.Control
        Panel5B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel5B.Controls.Add(Panel5B_11)
        Panel5B.Controls.Add(Panel3)
        Panel5B.Controls.Add(Panel5B_1)
        Panel5B.Controls.Add(Panel5B_6)
        Panel5B.Controls.Add(Panel5B_10)
        Panel5B.Controls.Add(Panel5B_2)
        Panel5B.Controls.Add(Panel5B_9)
        Panel5B.Controls.Add(Panel5B_3)
        Panel5B.Controls.Add(Panel5B_8)
        Panel5B.Controls.Add(Panel5B_7)
        Panel5B.Controls.Add(Panel5B_4)
        Panel5B.Controls.Add(Panel5B_5)
        Panel5B.Controls.Add(Button8)
        Panel5B.Controls.Add(Panel8)
        Panel5B.Controls.Add(Panel5B_12)
        Panel5B.Location = New System.Drawing.Point(1155, 300)
        Panel5B.Name = "Panel5B"
        Panel5B.Size = New System.Drawing.Size(506, 425)
        Panel5B.TabIndex = 111
        '
        'Panel5B_11
        '
        Panel5B_11.BackColor = System.Drawing.Color.White
        Panel5B_11.Controls.Add(Label137)
        Panel5B_11.Controls.Add(Panel6)
        Panel5B_11.Controls.Add(Label136)
        Panel5B_11.Controls.Add(Label135)
        Panel5B_11.Controls.Add(Label130)
        Panel5B_11.Controls.Add(PictureBox11)
        Panel5B_11.Controls.Add(PictureBox12)
        Panel5B_11.Location = New System.Drawing.Point(479, 38)
        Panel5B_11.Name = "Panel5B_11"
        Panel5B_11.Size = New System.Drawing.Size(504, 390)
        Panel5B_11.TabIndex = 146
        '
        'Label137
        '
        Label137.AutoSize = True
        Label137.BackColor = System.Drawing.Color.White
        Label137.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label137.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label137.ForeColor = System.Drawing.Color.Red
        Label137.Location = New System.Drawing.Point(190, 11)
        Label137.Name = "Label137"
        Label137.Size = New System.Drawing.Size(85, 15)
        Label137.TabIndex = 2
        Label137.Text = "PANEL5B_11"
        Label137.Visible = False
        '
        'Panel6
        '
        Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel6.Controls.Add(Label134)
        Panel6.Controls.Add(PictureBox13)
        Panel6.Controls.Add(ComboBox1)
        Panel6.Controls.Add(ComboBox2)
        Panel6.Controls.Add(ComboBox3)
        Panel6.Controls.Add(PictureBox16)
        Panel6.Controls.Add(ComboBox4)
        Panel6.Controls.Add(Label131)
        Panel6.Controls.Add(Label133)
        Panel6.Controls.Add(Label139)
        Panel6.Location = New System.Drawing.Point(6, 190)
        Panel6.Name = "Panel6"
        Panel6.Size = New System.Drawing.Size(492, 193)
        Panel6.TabIndex = 153
        '
        'Label134
        '
        Label134.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label134.Location = New System.Drawing.Point(73, 32)
        Label134.Name = "Label134"
        Label134.Size = New System.Drawing.Size(127, 24)
        Label134.TabIndex = 137
        Label134.Text = "Label134"
        Label134.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox13
        '
        PictureBox13.Image = My.Resources.Resources.nav_plain_green
        PictureBox13.Location = New System.Drawing.Point(405, 79)
        PictureBox13.Name = "PictureBox13"
        PictureBox13.Size = New System.Drawing.Size(21, 21)
        PictureBox13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox13.TabIndex = 132
        PictureBox13.TabStop = False
        '
        'ComboBox1
        '
        ComboBox1.BackColor = System.Drawing.Color.White
        ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBox1.FormattingEnabled = True
        ComboBox1.Items.AddRange(New Object() {"-", "+"})
        ComboBox1.Location = New System.Drawing.Point(294, 34)
        ComboBox1.Name = "ComboBox1"
        ComboBox1.Size = New System.Drawing.Size(64, 21)
        ComboBox1.TabIndex = 138
        '
        'ComboBox2
        '
        ComboBox2.BackColor = System.Drawing.Color.White
        ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBox2.FormattingEnabled = True
        ComboBox2.Items.AddRange(New Object() {"-", "+"})
        ComboBox2.Location = New System.Drawing.Point(294, 63)
        ComboBox2.Name = "ComboBox2"
        ComboBox2.Size = New System.Drawing.Size(64, 21)
        ComboBox2.TabIndex = 139
        '
        'ComboBox3
        '
        ComboBox3.BackColor = System.Drawing.Color.White
        ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBox3.FormattingEnabled = True
        ComboBox3.Items.AddRange(New Object() {"-", "+"})
        ComboBox3.Location = New System.Drawing.Point(294, 92)
        ComboBox3.Name = "ComboBox3"
        ComboBox3.Size = New System.Drawing.Size(64, 21)
        ComboBox3.TabIndex = 140
        '
        'PictureBox16
        '
        PictureBox16.Image = CType(resources.GetObject("PictureBox16.Image"), System.Drawing.Image)
        PictureBox16.Location = New System.Drawing.Point(203, 31)
        PictureBox16.Name = "PictureBox16"
        PictureBox16.Size = New System.Drawing.Size(77, 124)
        PictureBox16.TabIndex = 149
        PictureBox16.TabStop = False
        '
        'ComboBox4
        '
        ComboBox4.BackColor = System.Drawing.Color.White
        ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBox4.FormattingEnabled = True
        ComboBox4.Items.AddRange(New Object() {"-", "+"})
        ComboBox4.Location = New System.Drawing.Point(294, 121)
        ComboBox4.Name = "ComboBox4"
        ComboBox4.Size = New System.Drawing.Size(64, 21)
        ComboBox4.TabIndex = 141
        '
        'Label131
        '
        Label131.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label131.Location = New System.Drawing.Point(73, 61)
        Label131.Name = "Label131"
        Label131.Size = New System.Drawing.Size(127, 24)
        Label131.TabIndex = 144
        Label131.Text = "Label131"
        Label131.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label133
        '
        Label133.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label133.Location = New System.Drawing.Point(73, 90)
        Label133.Name = "Label133"
        Label133.Size = New System.Drawing.Size(127, 24)
        Label133.TabIndex = 145
        Label133.Text = "Label133"
        Label133.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label139
        '
        Label139.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label139.Location = New System.Drawing.Point(73, 119)
        Label139.Name = "Label139"
        Label139.Size = New System.Drawing.Size(127, 24)
        Label139.TabIndex = 146
        Label139.Text = "Label139"
        Label139.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label136
        '
        Label136.Anchor = System.Windows.Forms.AnchorStyles.Left
        Label136.BackColor = System.Drawing.Color.LightGray
        Label136.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label136.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label136.Location = New System.Drawing.Point(6, 167)
        Label136.Name = "Label136"
        Label136.Size = New System.Drawing.Size(492, 24)
        Label136.TabIndex = 152
        Label136.Text = "Label136"
        Label136.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label135
        '
        Label135.Anchor = System.Windows.Forms.AnchorStyles.Left
        Label135.BackColor = System.Drawing.Color.LightGray
        Label135.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label135.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label135.Location = New System.Drawing.Point(238, 10)
        Label135.Name = "Label135"
        Label135.Size = New System.Drawing.Size(260, 24)
        Label135.TabIndex = 151
        Label135.Text = "Label135"
        Label135.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label130
        '
        Label130.Anchor = System.Windows.Forms.AnchorStyles.Left
        Label130.BackColor = System.Drawing.Color.LightGray
        Label130.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label130.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label130.Location = New System.Drawing.Point(6, 10)
        Label130.Name = "Label130"
        Label130.Size = New System.Drawing.Size(226, 24)
        Label130.TabIndex = 150
        Label130.Text = "Label130"
        Label130.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox11
        '
        PictureBox11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        PictureBox11.Image = CType(resources.GetObject("PictureBox11.Image"), System.Drawing.Image)
        PictureBox11.Location = New System.Drawing.Point(6, 33)
        PictureBox11.Name = "PictureBox11"
        PictureBox11.Size = New System.Drawing.Size(226, 123)
        PictureBox11.TabIndex = 148
        PictureBox11.TabStop = False
        '
        'PictureBox12
        '
        PictureBox12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        PictureBox12.Image = CType(resources.GetObject("PictureBox12.Image"), System.Drawing.Image)
        PictureBox12.Location = New System.Drawing.Point(238, 33)
        PictureBox12.Name = "PictureBox12"
        PictureBox12.Size = New System.Drawing.Size(260, 123)
        PictureBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox12.TabIndex = 147
        PictureBox12.TabStop = False
        '
        'Panel3
        '
        Panel3.Controls.Add(TabControl2)
        Panel3.Location = New System.Drawing.Point(17, 382)
        Panel3.Name = "Panel3"
        Panel3.Size = New System.Drawing.Size(504, 391)
        Panel3.TabIndex = 144
        '
        'TabControl2
        '
        TabControl2.Appearance = System.Windows.Forms.TabAppearance.Buttons
        TabControl2.Controls.Add(TabPage5)
        TabControl2.Controls.Add(TabPage6)
        TabControl2.Controls.Add(TabPage7)
        TabControl2.Controls.Add(TabPage8)
        TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        TabControl2.Location = New System.Drawing.Point(0, 0)
        TabControl2.Name = "TabControl2"
        TabControl2.SelectedIndex = 0
        TabControl2.Size = New System.Drawing.Size(504, 391)
        TabControl2.TabIndex = 3
        '
        'TabPage5
        '
        TabPage5.Controls.Add(Panel_TabPage1x)
        TabPage5.Location = New System.Drawing.Point(4, 25)
        TabPage5.Name = "TabPage5"
        TabPage5.Padding = New System.Windows.Forms.Padding(3)
        TabPage5.Size = New System.Drawing.Size(496, 362)
        TabPage5.TabIndex = 0
        TabPage5.Text = "TabPage5"
        TabPage5.UseVisualStyleBackColor = True
        '
        'Panel_TabPage1x
        '
        Panel_TabPage1x.Controls.Add(TextBox1x)
        Panel_TabPage1x.Controls.Add(PictureBox_CHX_1)
        Panel_TabPage1x.Controls.Add(PictureBox_MAP_CHX_1)
        Panel_TabPage1x.Controls.Add(Label44)
        Panel_TabPage1x.Controls.Add(Cb_anx_1_type)
        Panel_TabPage1x.Controls.Add(PictureBox15)
        Panel_TabPage1x.Controls.Add(Label45)
        Panel_TabPage1x.Controls.Add(Panel_chx1)
        Panel_TabPage1x.Controls.Add(Label71)
        Panel_TabPage1x.Dock = System.Windows.Forms.DockStyle.Fill
        Panel_TabPage1x.Location = New System.Drawing.Point(3, 3)
        Panel_TabPage1x.Name = "Panel_TabPage1x"
        Panel_TabPage1x.Size = New System.Drawing.Size(490, 356)
        Panel_TabPage1x.TabIndex = 190
        '
        'TextBox1x
        '
        TextBox1x.Location = New System.Drawing.Point(32, 85)
        TextBox1x.MaxLength = 12
        TextBox1x.Name = "TextBox1x"
        TextBox1x.Size = New System.Drawing.Size(223, 20)
        TextBox1x.TabIndex = 196
        '
        'PictureBox_CHX_1
        '
        PictureBox_CHX_1.Image = My.Resources.Resources.TC_rev11
        PictureBox_CHX_1.Location = New System.Drawing.Point(337, 4)
        PictureBox_CHX_1.Name = "PictureBox_CHX_1"
        PictureBox_CHX_1.Size = New System.Drawing.Size(149, 204)
        PictureBox_CHX_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PictureBox_CHX_1.TabIndex = 215
        PictureBox_CHX_1.TabStop = False
        '
        'PictureBox_MAP_CHX_1
        '
        PictureBox_MAP_CHX_1.Image = My.Resources.Resources.Mapping1
        PictureBox_MAP_CHX_1.Location = New System.Drawing.Point(261, 213)
        PictureBox_MAP_CHX_1.Name = "PictureBox_MAP_CHX_1"
        PictureBox_MAP_CHX_1.Size = New System.Drawing.Size(229, 123)
        PictureBox_MAP_CHX_1.TabIndex = 216
        PictureBox_MAP_CHX_1.TabStop = False
        '
        'Label44
        '
        Label44.AutoSize = True
        Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label44.Location = New System.Drawing.Point(29, 25)
        Label44.Name = "Label44"
        Label44.Size = New System.Drawing.Size(45, 13)
        Label44.TabIndex = 180
        Label44.Text = "Label44"
        '
        'Cb_anx_1_type
        '
        Cb_anx_1_type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Cb_anx_1_type.FormattingEnabled = True
        Cb_anx_1_type.Location = New System.Drawing.Point(32, 41)
        Cb_anx_1_type.Name = "Cb_anx_1_type"
        Cb_anx_1_type.Size = New System.Drawing.Size(223, 21)
        Cb_anx_1_type.TabIndex = 179
        '
        'PictureBox15
        '
        PictureBox15.Image = My.Resources.Resources.nav_plain_green
        PictureBox15.Location = New System.Drawing.Point(278, 17)
        PictureBox15.Name = "PictureBox15"
        PictureBox15.Size = New System.Drawing.Size(21, 21)
        PictureBox15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox15.TabIndex = 143
        PictureBox15.TabStop = False
        '
        'Label45
        '
        Label45.AutoSize = True
        Label45.BackColor = System.Drawing.Color.White
        Label45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label45.ForeColor = System.Drawing.Color.Red
        Label45.Location = New System.Drawing.Point(145, 13)
        Label45.Name = "Label45"
        Label45.Size = New System.Drawing.Size(56, 15)
        Label45.TabIndex = 2
        Label45.Text = "PANEL3"
        Label45.Visible = False
        '
        'Panel_chx1
        '
        Panel_chx1.Controls.Add(Label_um_yy2_ch1)
        Panel_chx1.Controls.Add(Label_um_yy1_ch1)
        Panel_chx1.Controls.Add(Label_um_xx2_ch1)
        Panel_chx1.Controls.Add(Label_um_xx1_ch1)
        Panel_chx1.Controls.Add(N_an_1_y2)
        Panel_chx1.Controls.Add(N_an_1_y1)
        Panel_chx1.Controls.Add(N_an_1_x2)
        Panel_chx1.Controls.Add(N_an_1_x1)
        Panel_chx1.Controls.Add(Label54)
        Panel_chx1.Controls.Add(Label56)
        Panel_chx1.Controls.Add(Button21)
        Panel_chx1.Controls.Add(Button22)
        Panel_chx1.Controls.Add(Cb_anx_1_um)
        Panel_chx1.Controls.Add(Label57)
        Panel_chx1.Controls.Add(Label59)
        Panel_chx1.Controls.Add(Cb_anx_1_res)
        Panel_chx1.Controls.Add(Label61)
        Panel_chx1.Controls.Add(Label63)
        Panel_chx1.Controls.Add(Label66)
        Panel_chx1.Controls.Add(Label69)
        Panel_chx1.Location = New System.Drawing.Point(0, 105)
        Panel_chx1.Name = "Panel_chx1"
        Panel_chx1.Size = New System.Drawing.Size(262, 232)
        Panel_chx1.TabIndex = 216
        '
        'Label_um_yy2_ch1
        '
        Label_um_yy2_ch1.AutoSize = True
        Label_um_yy2_ch1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label_um_yy2_ch1.Location = New System.Drawing.Point(201, 170)
        Label_um_yy2_ch1.Name = "Label_um_yy2_ch1"
        Label_um_yy2_ch1.Size = New System.Drawing.Size(21, 13)
        Label_um_yy2_ch1.TabIndex = 223
        Label_um_yy2_ch1.Text = "um"
        '
        'Label_um_yy1_ch1
        '
        Label_um_yy1_ch1.AutoSize = True
        Label_um_yy1_ch1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label_um_yy1_ch1.Location = New System.Drawing.Point(201, 125)
        Label_um_yy1_ch1.Name = "Label_um_yy1_ch1"
        Label_um_yy1_ch1.Size = New System.Drawing.Size(21, 13)
        Label_um_yy1_ch1.TabIndex = 222
        Label_um_yy1_ch1.Text = "um"
        '
        'Label_um_xx2_ch1
        '
        Label_um_xx2_ch1.AutoSize = True
        Label_um_xx2_ch1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label_um_xx2_ch1.Location = New System.Drawing.Point(104, 170)
        Label_um_xx2_ch1.Name = "Label_um_xx2_ch1"
        Label_um_xx2_ch1.Size = New System.Drawing.Size(21, 13)
        Label_um_xx2_ch1.TabIndex = 221
        Label_um_xx2_ch1.Text = "um"
        '
        'Label_um_xx1_ch1
        '
        Label_um_xx1_ch1.AutoSize = True
        Label_um_xx1_ch1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label_um_xx1_ch1.Location = New System.Drawing.Point(104, 125)
        Label_um_xx1_ch1.Name = "Label_um_xx1_ch1"
        Label_um_xx1_ch1.Size = New System.Drawing.Size(21, 13)
        Label_um_xx1_ch1.TabIndex = 136
        Label_um_xx1_ch1.Text = "um"
        '
        'N_an_1_y2
        '
        N_an_1_y2.Location = New System.Drawing.Point(129, 166)
        N_an_1_y2.Maximum = New Decimal(New Integer() {32768, 0, 0, 0})
        N_an_1_y2.Minimum = New Decimal(New Integer() {32768, 0, 0, -2147483648})
        N_an_1_y2.Name = "N_an_1_y2"
        N_an_1_y2.Size = New System.Drawing.Size(70, 20)
        N_an_1_y2.TabIndex = 220
        '
        'N_an_1_y1
        '
        N_an_1_y1.Location = New System.Drawing.Point(129, 121)
        N_an_1_y1.Maximum = New Decimal(New Integer() {32768, 0, 0, 0})
        N_an_1_y1.Minimum = New Decimal(New Integer() {32768, 0, 0, -2147483648})
        N_an_1_y1.Name = "N_an_1_y1"
        N_an_1_y1.Size = New System.Drawing.Size(70, 20)
        N_an_1_y1.TabIndex = 219
        '
        'N_an_1_x2
        '
        N_an_1_x2.DecimalPlaces = 3
        N_an_1_x2.Location = New System.Drawing.Point(32, 166)
        N_an_1_x2.Maximum = New Decimal(New Integer() {32768, 0, 0, 0})
        N_an_1_x2.Minimum = New Decimal(New Integer() {32768, 0, 0, -2147483648})
        N_an_1_x2.Name = "N_an_1_x2"
        N_an_1_x2.Size = New System.Drawing.Size(70, 20)
        N_an_1_x2.TabIndex = 218
        '
        'N_an_1_x1
        '
        N_an_1_x1.Location = New System.Drawing.Point(32, 121)
        N_an_1_x1.Maximum = New Decimal(New Integer() {32768, 0, 0, 0})
        N_an_1_x1.Minimum = New Decimal(New Integer() {32768, 0, 0, -2147483648})
        N_an_1_x1.Name = "N_an_1_x1"
        N_an_1_x1.Size = New System.Drawing.Size(70, 20)
        N_an_1_x1.TabIndex = 136
        '
        'Label54
        '
        Label54.AutoSize = True
        Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label54.Location = New System.Drawing.Point(29, 85)
        Label54.Name = "Label54"
        Label54.Size = New System.Drawing.Size(45, 13)
        Label54.TabIndex = 217
        Label54.Text = "Label54"
        '
        'Label56
        '
        Label56.AutoSize = True
        Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label56.Location = New System.Drawing.Point(29, 208)
        Label56.Name = "Label56"
        Label56.Size = New System.Drawing.Size(45, 13)
        Label56.TabIndex = 193
        Label56.Text = "Label56"
        '
        'Button21
        '
        Button21.Location = New System.Drawing.Point(185, 203)
        Button21.Name = "Button21"
        Button21.Size = New System.Drawing.Size(70, 23)
        Button21.TabIndex = 189
        Button21.Text = "Button21"
        Button21.UseVisualStyleBackColor = True
        '
        'Button22
        '
        Button22.Location = New System.Drawing.Point(109, 203)
        Button22.Name = "Button22"
        Button22.Size = New System.Drawing.Size(70, 23)
        Button22.TabIndex = 188
        Button22.Text = "Button22"
        Button22.UseVisualStyleBackColor = True
        '
        'Cb_anx_1_um
        '
        Cb_anx_1_um.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Cb_anx_1_um.FormattingEnabled = True
        Cb_anx_1_um.Location = New System.Drawing.Point(32, 19)
        Cb_anx_1_um.Name = "Cb_anx_1_um"
        Cb_anx_1_um.Size = New System.Drawing.Size(223, 21)
        Cb_anx_1_um.TabIndex = 209
        '
        'Label57
        '
        Label57.AutoSize = True
        Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label57.Location = New System.Drawing.Point(29, 3)
        Label57.Name = "Label57"
        Label57.Size = New System.Drawing.Size(45, 13)
        Label57.TabIndex = 190
        Label57.Text = "Label57"
        '
        'Label59
        '
        Label59.AutoSize = True
        Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label59.Location = New System.Drawing.Point(29, 44)
        Label59.Name = "Label59"
        Label59.Size = New System.Drawing.Size(45, 13)
        Label59.TabIndex = 192
        Label59.Text = "Label59"
        '
        'Cb_anx_1_res
        '
        Cb_anx_1_res.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Cb_anx_1_res.FormattingEnabled = True
        Cb_anx_1_res.Location = New System.Drawing.Point(32, 60)
        Cb_anx_1_res.Name = "Cb_anx_1_res"
        Cb_anx_1_res.Size = New System.Drawing.Size(223, 21)
        Cb_anx_1_res.TabIndex = 210
        '
        'Label61
        '
        Label61.AutoSize = True
        Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label61.Location = New System.Drawing.Point(125, 106)
        Label61.Name = "Label61"
        Label61.Size = New System.Drawing.Size(20, 13)
        Label61.TabIndex = 183
        Label61.Text = "Y1"
        '
        'Label63
        '
        Label63.AutoSize = True
        Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label63.Location = New System.Drawing.Point(29, 106)
        Label63.Name = "Label63"
        Label63.Size = New System.Drawing.Size(20, 13)
        Label63.TabIndex = 129
        Label63.Text = "X1"
        '
        'Label66
        '
        Label66.AutoSize = True
        Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label66.Location = New System.Drawing.Point(29, 151)
        Label66.Name = "Label66"
        Label66.Size = New System.Drawing.Size(20, 13)
        Label66.TabIndex = 181
        Label66.Text = "X2"
        '
        'Label69
        '
        Label69.AutoSize = True
        Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label69.Location = New System.Drawing.Point(125, 151)
        Label69.Name = "Label69"
        Label69.Size = New System.Drawing.Size(20, 13)
        Label69.TabIndex = 185
        Label69.Text = "Y2"
        '
        'Label71
        '
        Label71.AutoSize = True
        Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label71.Location = New System.Drawing.Point(29, 69)
        Label71.Name = "Label71"
        Label71.Size = New System.Drawing.Size(45, 13)
        Label71.TabIndex = 195
        Label71.Text = "Label71"
        '
        'TabPage6
        '
        TabPage6.Controls.Add(Panel_TabPage2x)
        TabPage6.Location = New System.Drawing.Point(4, 25)
        TabPage6.Name = "TabPage6"
        TabPage6.Padding = New System.Windows.Forms.Padding(3)
        TabPage6.Size = New System.Drawing.Size(496, 362)
        TabPage6.TabIndex = 1
        TabPage6.Text = "TabPage6"
        TabPage6.UseVisualStyleBackColor = True
        '
        'Panel_TabPage2x
        '
        Panel_TabPage2x.Controls.Add(PictureBox_CHX_2)
        Panel_TabPage2x.Controls.Add(PictureBox_MAP_CHX_2)
        Panel_TabPage2x.Controls.Add(Label73)
        Panel_TabPage2x.Controls.Add(Cb_anx_2_type)
        Panel_TabPage2x.Controls.Add(Panel_chx2)
        Panel_TabPage2x.Controls.Add(PictureBox18)
        Panel_TabPage2x.Controls.Add(Label88)
        Panel_TabPage2x.Controls.Add(TextBox2x)
        Panel_TabPage2x.Dock = System.Windows.Forms.DockStyle.Fill
        Panel_TabPage2x.Location = New System.Drawing.Point(3, 3)
        Panel_TabPage2x.Name = "Panel_TabPage2x"
        Panel_TabPage2x.Size = New System.Drawing.Size(490, 356)
        Panel_TabPage2x.TabIndex = 191
        '
        'PictureBox_CHX_2
        '
        PictureBox_CHX_2.Image = My.Resources.Resources.TC
        PictureBox_CHX_2.Location = New System.Drawing.Point(337, 4)
        PictureBox_CHX_2.Name = "PictureBox_CHX_2"
        PictureBox_CHX_2.Size = New System.Drawing.Size(149, 204)
        PictureBox_CHX_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PictureBox_CHX_2.TabIndex = 219
        PictureBox_CHX_2.TabStop = False
        '
        'PictureBox_MAP_CHX_2
        '
        PictureBox_MAP_CHX_2.Image = My.Resources.Resources.Mapping1
        PictureBox_MAP_CHX_2.Location = New System.Drawing.Point(261, 213)
        PictureBox_MAP_CHX_2.Name = "PictureBox_MAP_CHX_2"
        PictureBox_MAP_CHX_2.Size = New System.Drawing.Size(229, 123)
        PictureBox_MAP_CHX_2.TabIndex = 217
        PictureBox_MAP_CHX_2.TabStop = False
        '
        'Label73
        '
        Label73.AutoSize = True
        Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label73.Location = New System.Drawing.Point(29, 25)
        Label73.Name = "Label73"
        Label73.Size = New System.Drawing.Size(45, 13)
        Label73.TabIndex = 180
        Label73.Text = "Label73"
        '
        'Cb_anx_2_type
        '
        Cb_anx_2_type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Cb_anx_2_type.FormattingEnabled = True
        Cb_anx_2_type.Location = New System.Drawing.Point(32, 41)
        Cb_anx_2_type.Name = "Cb_anx_2_type"
        Cb_anx_2_type.Size = New System.Drawing.Size(223, 21)
        Cb_anx_2_type.TabIndex = 179
        '
        'Panel_chx2
        '
        Panel_chx2.Controls.Add(Label_um_yy2_ch2)
    End Sub

End Class
