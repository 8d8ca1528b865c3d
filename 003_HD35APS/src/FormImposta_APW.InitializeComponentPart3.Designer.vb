Partial Class FormImposta_APW
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        '
        'PictureBox7B_5
        '
        Me.PictureBox7B_5.Location = New System.Drawing.Point(340, 115)
        Me.PictureBox7B_5.Name = "PictureBox7B_5"
        Me.PictureBox7B_5.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox7B_5.TabIndex = 157
        Me.PictureBox7B_5.TabStop = False
        '
        'ComboBox7B_4
        '
        Me.ComboBox7B_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox7B_4.DropDownWidth = 250
        Me.ComboBox7B_4.FormattingEnabled = True
        Me.ComboBox7B_4.Location = New System.Drawing.Point(29, 117)
        Me.ComboBox7B_4.Name = "ComboBox7B_4"
        Me.ComboBox7B_4.Size = New System.Drawing.Size(256, 21)
        Me.ComboBox7B_4.TabIndex = 156
        '
        'Label7B_5
        '
        Me.Label7B_5.AutoSize = True
        Me.Label7B_5.Location = New System.Drawing.Point(12, 101)
        Me.Label7B_5.Name = "Label7B_5"
        Me.Label7B_5.Size = New System.Drawing.Size(58, 13)
        Me.Label7B_5.TabIndex = 155
        Me.Label7B_5.Text = "Label7B_5"
        Me.Label7B_5.UseMnemonic = False
        '
        'comboBox7B_5
        '
        Me.comboBox7B_5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboBox7B_5.FormattingEnabled = True
        Me.comboBox7B_5.Location = New System.Drawing.Point(29, 74)
        Me.comboBox7B_5.Name = "comboBox7B_5"
        Me.comboBox7B_5.Size = New System.Drawing.Size(82, 21)
        Me.comboBox7B_5.TabIndex = 154
        '
        'PictureBox7B_1
        '
        Me.PictureBox7B_1.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox7B_1.Location = New System.Drawing.Point(340, 72)
        Me.PictureBox7B_1.Name = "PictureBox7B_1"
        Me.PictureBox7B_1.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox7B_1.TabIndex = 153
        Me.PictureBox7B_1.TabStop = False
        '
        'Label7B_1
        '
        Me.Label7B_1.Location = New System.Drawing.Point(12, 42)
        Me.Label7B_1.Name = "Label7B_1"
        Me.Label7B_1.Size = New System.Drawing.Size(322, 29)
        Me.Label7B_1.TabIndex = 152
        Me.Label7B_1.Text = "Label7B_1"
        Me.Label7B_1.UseMnemonic = False
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Red
        Me.Label32.Location = New System.Drawing.Point(1, 3)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(55, 15)
        Me.Label32.TabIndex = 0
        Me.Label32.Text = "Panel13"
        Me.Label32.Visible = False
        '
        'Button6
        '
        Me.Button6.Image = My.Resources.Resources.help21
        Me.Button6.Location = New System.Drawing.Point(340, 0)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(32, 32)
        Me.Button6.TabIndex = 1
        Me.Button6.UseVisualStyleBackColor = True
        '
        'PictureBox34
        '
        Me.PictureBox34.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox34.Image = My.Resources.Resources.logo_modbus
        Me.PictureBox34.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox34.Name = "PictureBox34"
        Me.PictureBox34.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox34.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox34.TabIndex = 141
        Me.PictureBox34.TabStop = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(371, 32)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Label2"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel20
        '
        Me.Panel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel20.Controls.Add(Me.PictureBox53)
        Me.Panel20.Controls.Add(Me.Label95)
        Me.Panel20.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel20.Controls.Add(Me.Label52)
        Me.Panel20.Controls.Add(Me.Button12)
        Me.Panel20.Controls.Add(Me.PictureBox44)
        Me.Panel20.Controls.Add(Me.Label67)
        Me.Panel20.Controls.Add(Me.TextBoxEMAILTEST)
        Me.Panel20.Controls.Add(Me.Button1)
        Me.Panel20.Controls.Add(Me.Label58)
        Me.Panel20.Location = New System.Drawing.Point(1510, 165)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(373, 363)
        Me.Panel20.TabIndex = 114
        '
        'PictureBox53
        '
        Me.PictureBox53.Image = My.Resources.Resources.check1
        Me.PictureBox53.Location = New System.Drawing.Point(30, 331)
        Me.PictureBox53.Name = "PictureBox53"
        Me.PictureBox53.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox53.TabIndex = 155
        Me.PictureBox53.TabStop = False
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(60, 337)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(45, 13)
        Me.Label95.TabIndex = 154
        Me.Label95.Text = "Label95"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.881579!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 91.11842!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label78, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label79, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label80, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label81, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label82, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label83, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label84, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label85, 1, 3)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(30, 80)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 4
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(308, 100)
        Me.TableLayoutPanel2.TabIndex = 4
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label78.Location = New System.Drawing.Point(1, 76)
        Me.Label78.Margin = New System.Windows.Forms.Padding(1)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(25, 23)
        Me.Label78.TabIndex = 11
        Me.Label78.Text = "4"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label79.Location = New System.Drawing.Point(1, 1)
        Me.Label79.Margin = New System.Windows.Forms.Padding(1)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(25, 23)
        Me.Label79.TabIndex = 5
        Me.Label79.Text = "1"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label80.Location = New System.Drawing.Point(1, 26)
        Me.Label80.Margin = New System.Windows.Forms.Padding(1)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(25, 23)
        Me.Label80.TabIndex = 7
        Me.Label80.Text = "2"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label81.Location = New System.Drawing.Point(1, 51)
        Me.Label81.Margin = New System.Windows.Forms.Padding(1)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(25, 23)
        Me.Label81.TabIndex = 9
        Me.Label81.Text = "3"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label82
        '
        Me.Label82.BackColor = System.Drawing.SystemColors.Control
        Me.Label82.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label82.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label82.Location = New System.Drawing.Point(29, 2)
        Me.Label82.Margin = New System.Windows.Forms.Padding(2)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(277, 21)
        Me.Label82.TabIndex = 6
        Me.Label82.Text = "Label82"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label83
        '
        Me.Label83.BackColor = System.Drawing.SystemColors.Control
        Me.Label83.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label83.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label83.Location = New System.Drawing.Point(29, 27)
        Me.Label83.Margin = New System.Windows.Forms.Padding(2)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(277, 21)
        Me.Label83.TabIndex = 8
        Me.Label83.Text = "Label83"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label84
        '
        Me.Label84.BackColor = System.Drawing.SystemColors.Control
        Me.Label84.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label84.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label84.Location = New System.Drawing.Point(29, 52)
        Me.Label84.Margin = New System.Windows.Forms.Padding(2)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(277, 21)
        Me.Label84.TabIndex = 10
        Me.Label84.Text = "Label84"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label85
        '
        Me.Label85.BackColor = System.Drawing.SystemColors.Control
        Me.Label85.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label85.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label85.Location = New System.Drawing.Point(29, 77)
        Me.Label85.Margin = New System.Windows.Forms.Padding(2)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(277, 21)
        Me.Label85.TabIndex = 12
        Me.Label85.Text = "Label85"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Red
        Me.Label52.Location = New System.Drawing.Point(3, 9)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(55, 15)
        Me.Label52.TabIndex = 0
        Me.Label52.Text = "Panel20"
        Me.Label52.Visible = False
        '
        'Button12
        '
        Me.Button12.Image = My.Resources.Resources.help21
        Me.Button12.Location = New System.Drawing.Point(340, 0)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(32, 32)
        Me.Button12.TabIndex = 2
        Me.Button12.UseVisualStyleBackColor = True
        '
        'PictureBox44
        '
        Me.PictureBox44.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox44.Image = My.Resources.Resources.mail_test
        Me.PictureBox44.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox44.Name = "PictureBox44"
        Me.PictureBox44.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox44.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox44.TabIndex = 153
        Me.PictureBox44.TabStop = False
        '
        'Label67
        '
        Me.Label67.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label67.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label67.Location = New System.Drawing.Point(0, 0)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(371, 32)
        Me.Label67.TabIndex = 1
        Me.Label67.Text = "Label67"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBoxEMAILTEST
        '
        Me.TextBoxEMAILTEST.AcceptsReturn = True
        Me.TextBoxEMAILTEST.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxEMAILTEST.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxEMAILTEST.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxEMAILTEST.Location = New System.Drawing.Point(30, 230)
        Me.TextBoxEMAILTEST.Multiline = True
        Me.TextBoxEMAILTEST.Name = "TextBoxEMAILTEST"
        Me.TextBoxEMAILTEST.ReadOnly = True
        Me.TextBoxEMAILTEST.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBoxEMAILTEST.Size = New System.Drawing.Size(326, 92)
        Me.TextBoxEMAILTEST.TabIndex = 14
        Me.TextBoxEMAILTEST.Text = "testo"
        Me.TextBoxEMAILTEST.WordWrap = False
        '
        'Button1
        '
        Me.Button1.Image = My.Resources.Resources.arrow_right_green
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(30, 186)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(93, 32)
        Me.Button1.TabIndex = 13
        Me.Button1.Text = "test"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(13, 56)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(45, 13)
        Me.Label58.TabIndex = 3
        Me.Label58.Text = "Label58"
        '
        'Panel21
        '
        Me.Panel21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel21.Controls.Add(Me.PictureBox54)
        Me.Panel21.Controls.Add(Me.Label98)
        Me.Panel21.Controls.Add(Me.TextBoxFTPTEST)
        Me.Panel21.Controls.Add(Me.Label54)
        Me.Panel21.Controls.Add(Me.Button13)
        Me.Panel21.Controls.Add(Me.PictureBox45)
        Me.Panel21.Controls.Add(Me.Label68)
        Me.Panel21.Controls.Add(Me.Button2)
        Me.Panel21.Controls.Add(Me.TextBox28)
        Me.Panel21.Controls.Add(Me.Label59)
        Me.Panel21.Location = New System.Drawing.Point(1344, 270)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(373, 363)
        Me.Panel21.TabIndex = 115
        '
        'PictureBox54
        '
        Me.PictureBox54.Image = My.Resources.Resources.check1
        Me.PictureBox54.Location = New System.Drawing.Point(30, 331)
        Me.PictureBox54.Name = "PictureBox54"
        Me.PictureBox54.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox54.TabIndex = 159
        Me.PictureBox54.TabStop = False
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(60, 337)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(45, 13)
        Me.Label98.TabIndex = 158
        Me.Label98.Text = "Label98"
        '
        'TextBoxFTPTEST
        '
        Me.TextBoxFTPTEST.AcceptsReturn = True
        Me.TextBoxFTPTEST.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxFTPTEST.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxFTPTEST.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxFTPTEST.Location = New System.Drawing.Point(30, 230)
        Me.TextBoxFTPTEST.Multiline = True
        Me.TextBoxFTPTEST.Name = "TextBoxFTPTEST"
        Me.TextBoxFTPTEST.ReadOnly = True
        Me.TextBoxFTPTEST.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBoxFTPTEST.Size = New System.Drawing.Size(326, 92)
        Me.TextBoxFTPTEST.TabIndex = 157
        Me.TextBoxFTPTEST.Text = "testo"
        Me.TextBoxFTPTEST.WordWrap = False
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.Red
        Me.Label54.Location = New System.Drawing.Point(2, 7)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(55, 15)
        Me.Label54.TabIndex = 0
        Me.Label54.Text = "Panel21"
        Me.Label54.Visible = False
        '
        'Button13
        '
        Me.Button13.Image = My.Resources.Resources.help21
        Me.Button13.Location = New System.Drawing.Point(340, 0)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(32, 32)
        Me.Button13.TabIndex = 2
        Me.Button13.UseVisualStyleBackColor = True
        '
        'PictureBox45
        '
        Me.PictureBox45.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox45.Image = My.Resources.Resources.ftp_test
        Me.PictureBox45.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox45.Name = "PictureBox45"
        Me.PictureBox45.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox45.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox45.TabIndex = 156
        Me.PictureBox45.TabStop = False
        '
        'Label68
        '
        Me.Label68.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label68.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label68.Location = New System.Drawing.Point(0, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(371, 32)
        Me.Label68.TabIndex = 1
        Me.Label68.Text = "Label68"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button2
        '
        Me.Button2.Image = My.Resources.Resources.arrow_right_green
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(30, 186)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(93, 32)
        Me.Button2.TabIndex = 5
        Me.Button2.Text = "test"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.UseVisualStyleBackColor = True
        '
        'TextBox28
        '
        Me.TextBox28.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox28.Location = New System.Drawing.Point(30, 80)
        Me.TextBox28.MaxLength = 32
        Me.TextBox28.Multiline = True
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.ReadOnly = True
        Me.TextBox28.Size = New System.Drawing.Size(308, 100)
        Me.TextBox28.TabIndex = 4
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(13, 56)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(45, 13)
        Me.Label59.TabIndex = 3
        Me.Label59.Text = "Label59"
        '
        'StatusStrip2
        '
        Me.StatusStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Label4, Me.Label5})
        Me.StatusStrip2.Location = New System.Drawing.Point(0, 844)
        Me.StatusStrip2.Name = "StatusStrip2"
        Me.StatusStrip2.Size = New System.Drawing.Size(1792, 22)
        Me.StatusStrip2.TabIndex = 137
        Me.StatusStrip2.Text = "StatusStrip2"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 17)
        Me.Label4.Text = "Label4"
        '
        'Label5
        '
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 17)
        Me.Label5.Text = "Label5"
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.SystemColors.Control
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel14.Controls.Add(Me.GroupBox2)
        Me.Panel14.Controls.Add(Me.GroupBox3)
        Me.Panel14.Controls.Add(Me.GroupBox4)
        Me.Panel14.Controls.Add(Me.PictureBox38)
        Me.Panel14.Controls.Add(Me.Label86)
        Me.Panel14.Controls.Add(Me.Button14)
        Me.Panel14.Controls.Add(Me.PictureBox46)
        Me.Panel14.Controls.Add(Me.Label87)
        Me.Panel14.Location = New System.Drawing.Point(1570, 126)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(373, 363)
        Me.Panel14.TabIndex = 138
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.DateTimePicker1)
        Me.GroupBox2.Controls.Add(Me.DateTimePicker2)
        Me.GroupBox2.Controls.Add(Me.DateTimePicker3)
        Me.GroupBox2.Controls.Add(Me.DateTimePicker4)
        Me.GroupBox2.Controls.Add(Me.Button19)
        Me.GroupBox2.Controls.Add(Me.Label30)
        Me.GroupBox2.Controls.Add(Me.Label55)
        Me.GroupBox2.Location = New System.Drawing.Point(15, 226)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(310, 116)
        Me.GroupBox2.TabIndex = 156
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "GroupBox2"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(107, 45)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(97, 20)
        Me.DateTimePicker1.TabIndex = 129
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker2.Location = New System.Drawing.Point(210, 20)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.ShowUpDown = True
        Me.DateTimePicker2.Size = New System.Drawing.Size(73, 20)
        Me.DateTimePicker2.TabIndex = 133
        '
        'DateTimePicker3
        '
        Me.DateTimePicker3.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker3.Location = New System.Drawing.Point(210, 46)
        Me.DateTimePicker3.Name = "DateTimePicker3"
        Me.DateTimePicker3.ShowUpDown = True
        Me.DateTimePicker3.Size = New System.Drawing.Size(73, 20)
        Me.DateTimePicker3.TabIndex = 130
        '
        'DateTimePicker4
        '
        Me.DateTimePicker4.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker4.Location = New System.Drawing.Point(107, 20)
        Me.DateTimePicker4.Name = "DateTimePicker4"
        Me.DateTimePicker4.Size = New System.Drawing.Size(97, 20)
        Me.DateTimePicker4.TabIndex = 128
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(208, 77)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(75, 23)
        Me.Button19.TabIndex = 144
        Me.Button19.Text = "Button19"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(32, 24)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(45, 13)
        Me.Label30.TabIndex = 131
        Me.Label30.Text = "Label30"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(32, 49)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(45, 13)
        Me.Label55.TabIndex = 132
        Me.Label55.Text = "Label55"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Button20)
        Me.GroupBox3.Controls.Add(Me.Label61)
        Me.GroupBox3.Controls.Add(Me.DateTimePicker5)
        Me.GroupBox3.Controls.Add(Me.DateTimePicker6)
        Me.GroupBox3.Location = New System.Drawing.Point(15, 135)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(310, 85)
        Me.GroupBox3.TabIndex = 155
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "GroupBox3"
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(208, 53)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(75, 23)
        Me.Button20.TabIndex = 134
        Me.Button20.Text = "Button20"
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(32, 25)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(50, 13)
        Me.Label61.TabIndex = 131
        Me.Label61.Text = "startTime"
        '
        'DateTimePicker5
        '
        Me.DateTimePicker5.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker5.Location = New System.Drawing.Point(210, 21)
        Me.DateTimePicker5.Name = "DateTimePicker5"
        Me.DateTimePicker5.ShowUpDown = True
        Me.DateTimePicker5.Size = New System.Drawing.Size(73, 20)
        Me.DateTimePicker5.TabIndex = 133
        '
        'DateTimePicker6
        '
        Me.DateTimePicker6.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker6.Location = New System.Drawing.Point(107, 21)
        Me.DateTimePicker6.Name = "DateTimePicker6"
        Me.DateTimePicker6.Size = New System.Drawing.Size(97, 20)
        Me.DateTimePicker6.TabIndex = 128
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CheckBox2)
        Me.GroupBox4.Controls.Add(Me.Label62)
        Me.GroupBox4.Controls.Add(Me.ComboBox1)
        Me.GroupBox4.Location = New System.Drawing.Point(15, 45)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(310, 84)
        Me.GroupBox4.TabIndex = 154
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "GroupBox4"
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(35, 19)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(81, 17)
        Me.CheckBox2.TabIndex = 153
        Me.CheckBox2.Text = "CheckBox2"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(32, 49)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(45, 13)
        Me.Label62.TabIndex = 137
        Me.Label62.Text = "Label62"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(107, 45)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(97, 21)
        Me.ComboBox1.TabIndex = 134
        '
        'PictureBox38
        '
        Me.PictureBox38.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox38.Location = New System.Drawing.Point(331, 75)
        Me.PictureBox38.Name = "PictureBox38"
        Me.PictureBox38.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox38.TabIndex = 151
        Me.PictureBox38.TabStop = False
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.ForeColor = System.Drawing.Color.Red
        Me.Label86.Location = New System.Drawing.Point(3, 8)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(55, 15)
        Me.Label86.TabIndex = 0
        Me.Label86.Text = "Panel14"
        Me.Label86.Visible = False
        '
        'Button14
        '
        Me.Button14.Image = My.Resources.Resources.help21
        Me.Button14.Location = New System.Drawing.Point(340, 0)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(32, 32)
        Me.Button14.TabIndex = 148
        Me.Button14.UseVisualStyleBackColor = True
        '
        'PictureBox46
        '
        Me.PictureBox46.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox46.Image = My.Resources.Resources.mail_file
        Me.PictureBox46.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox46.Name = "PictureBox46"
        Me.PictureBox46.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox46.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox46.TabIndex = 147
        Me.PictureBox46.TabStop = False
        '
        'Label87
        '
        Me.Label87.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label87.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label87.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label87.Location = New System.Drawing.Point(0, 0)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(371, 32)
        Me.Label87.TabIndex = 146
        Me.Label87.Text = "Label87"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button_Reload
        '
        Me.Button_Reload.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Reload.BackColor = System.Drawing.SystemColors.Control
        Me.Button_Reload.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Reload.Image = My.Resources.Resources.book_blue_view
        Me.Button_Reload.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Reload.Location = New System.Drawing.Point(280, 804)
        Me.Button_Reload.Name = "Button_Reload"
        Me.Button_Reload.Size = New System.Drawing.Size(90, 32)
        Me.Button_Reload.TabIndex = 141
        Me.Button_Reload.Text = "Reload"
        Me.Button_Reload.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Reload.UseVisualStyleBackColor = False
        '
        'Button_Apply
        '
        Me.Button_Apply.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Apply.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Apply.Image = My.Resources.Resources.book_blue_next1
        Me.Button_Apply.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Apply.Location = New System.Drawing.Point(376, 804)
        Me.Button_Apply.Name = "Button_Apply"
        Me.Button_Apply.Size = New System.Drawing.Size(90, 32)
        Me.Button_Apply.TabIndex = 139
        Me.Button_Apply.Text = "Apply"
        Me.Button_Apply.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Apply.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Panel25)
        Me.Panel7.Controls.Add(Me.Label7)
        Me.Panel7.Controls.Add(Me.Button4)
        Me.Panel7.Controls.Add(Me.PictureBox8)
        Me.Panel7.Controls.Add(Me.Label14)
        Me.Panel7.Controls.Add(Me.Panel24)
        Me.Panel7.Location = New System.Drawing.Point(1168, 377)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(373, 363)
        Me.Panel7.TabIndex = 142
        '
        'Panel25
        '
        Me.Panel25.Controls.Add(Me.RadioButton2)
        Me.Panel25.Controls.Add(Me.RadioButton1)
        Me.Panel25.Controls.Add(Me.GroupBox5)
        Me.Panel25.Controls.Add(Me.PictureBox4)
        Me.Panel25.Location = New System.Drawing.Point(0, 45)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(368, 143)
        Me.Panel25.TabIndex = 145
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(28, 25)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(90, 17)
        Me.RadioButton2.TabIndex = 149
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "RadioButton2"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(28, 5)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(90, 17)
        Me.RadioButton1.TabIndex = 148
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "RadioButton1"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.TableLayoutPanel1)
        Me.GroupBox5.Location = New System.Drawing.Point(9, 28)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(317, 102)
        Me.GroupBox5.TabIndex = 152
        Me.GroupBox5.TabStop = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel30, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel29, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel28, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label37, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label43, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label38, 0, 1)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(6, 22)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(305, 75)
        Me.TableLayoutPanel1.TabIndex = 150
        '
        'Panel30
        '
        Me.Panel30.BackColor = System.Drawing.Color.White
        Me.Panel30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel30.Controls.Add(Me.IP_gat_3)
        Me.Panel30.Controls.Add(Me.IP_gat_2)
        Me.Panel30.Controls.Add(Me.IP_gat_1)
        Me.Panel30.Controls.Add(Me.IP_gat_0)
        Me.Panel30.Location = New System.Drawing.Point(155, 53)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(147, 19)
        Me.Panel30.TabIndex = 150
        '
        'IP_gat_3
        '
        Me.IP_gat_3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.IP_gat_3.Location = New System.Drawing.Point(111, 2)
        Me.IP_gat_3.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.IP_gat_3.Name = "IP_gat_3"
        Me.IP_gat_3.Size = New System.Drawing.Size(51, 16)
        Me.IP_gat_3.TabIndex = 148
        Me.IP_gat_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.IP_gat_3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'IP_gat_2
        '
        Me.IP_gat_2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.IP_gat_2.Location = New System.Drawing.Point(74, 2)
        Me.IP_gat_2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.IP_gat_2.Name = "IP_gat_2"
        Me.IP_gat_2.Size = New System.Drawing.Size(51, 16)
        Me.IP_gat_2.TabIndex = 147
        Me.IP_gat_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.IP_gat_2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'IP_gat_1
        '
        Me.IP_gat_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.IP_gat_1.Location = New System.Drawing.Point(37, 2)
        Me.IP_gat_1.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.IP_gat_1.Name = "IP_gat_1"
        Me.IP_gat_1.Size = New System.Drawing.Size(51, 16)
        Me.IP_gat_1.TabIndex = 146
        Me.IP_gat_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.IP_gat_1.Value = New Decimal(New Integer() {168, 0, 0, 0})
        '
        'IP_gat_0
        '
        Me.IP_gat_0.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.IP_gat_0.Location = New System.Drawing.Point(0, 2)
        Me.IP_gat_0.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.IP_gat_0.Name = "IP_gat_0"
        Me.IP_gat_0.Size = New System.Drawing.Size(51, 16)
        Me.IP_gat_0.TabIndex = 145
        Me.IP_gat_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.IP_gat_0.Value = New Decimal(New Integer() {192, 0, 0, 0})
        '
        'Panel29
        '
        Me.Panel29.BackColor = System.Drawing.Color.White
        Me.Panel29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel29.Controls.Add(Me.IP_sub_3)
        Me.Panel29.Controls.Add(Me.IP_sub_2)
        Me.Panel29.Controls.Add(Me.IP_sub_1)
        Me.Panel29.Controls.Add(Me.IP_sub_0)
        Me.Panel29.Location = New System.Drawing.Point(155, 28)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(147, 19)
        Me.Panel29.TabIndex = 150
        '
        'IP_sub_3
        '
        Me.IP_sub_3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.IP_sub_3.Location = New System.Drawing.Point(111, 2)
        Me.IP_sub_3.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.IP_sub_3.Name = "IP_sub_3"
        Me.IP_sub_3.Size = New System.Drawing.Size(51, 16)
        Me.IP_sub_3.TabIndex = 148
        Me.IP_sub_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'IP_sub_2
        '
        Me.IP_sub_2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.IP_sub_2.Location = New System.Drawing.Point(74, 2)
        Me.IP_sub_2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.IP_sub_2.Name = "IP_sub_2"
        Me.IP_sub_2.Size = New System.Drawing.Size(51, 16)
        Me.IP_sub_2.TabIndex = 147
        Me.IP_sub_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.IP_sub_2.Value = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'IP_sub_1
        '
        Me.IP_sub_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.IP_sub_1.Location = New System.Drawing.Point(37, 2)
        Me.IP_sub_1.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.IP_sub_1.Name = "IP_sub_1"
        Me.IP_sub_1.Size = New System.Drawing.Size(51, 16)
        Me.IP_sub_1.TabIndex = 146
        Me.IP_sub_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.IP_sub_1.Value = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'IP_sub_0
        '
        Me.IP_sub_0.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.IP_sub_0.Location = New System.Drawing.Point(0, 2)
        Me.IP_sub_0.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.IP_sub_0.Name = "IP_sub_0"
        Me.IP_sub_0.Size = New System.Drawing.Size(51, 16)
        Me.IP_sub_0.TabIndex = 145
        Me.IP_sub_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.IP_sub_0.Value = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'Panel28
        '
        Me.Panel28.BackColor = System.Drawing.Color.White
        Me.Panel28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel28.Controls.Add(Me.IP_addr_3)
        Me.Panel28.Controls.Add(Me.IP_addr_2)
        Me.Panel28.Controls.Add(Me.IP_addr_1)
        Me.Panel28.Controls.Add(Me.IP_addr_0)
        Me.Panel28.Location = New System.Drawing.Point(155, 3)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(147, 19)
        Me.Panel28.TabIndex = 149
        '
        'IP_addr_3
        '
        Me.IP_addr_3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.IP_addr_3.Location = New System.Drawing.Point(111, 2)
        Me.IP_addr_3.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.IP_addr_3.Name = "IP_addr_3"
        Me.IP_addr_3.Size = New System.Drawing.Size(51, 16)
        Me.IP_addr_3.TabIndex = 148
        Me.IP_addr_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.IP_addr_3.Value = New Decimal(New Integer() {45, 0, 0, 0})
        '
        'IP_addr_2
        '
        Me.IP_addr_2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.IP_addr_2.Location = New System.Drawing.Point(74, 2)
        Me.IP_addr_2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.IP_addr_2.Name = "IP_addr_2"
        Me.IP_addr_2.Size = New System.Drawing.Size(51, 16)
        Me.IP_addr_2.TabIndex = 147
        Me.IP_addr_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.IP_addr_2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'IP_addr_1
        '
        Me.IP_addr_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.IP_addr_1.Location = New System.Drawing.Point(37, 2)
        Me.IP_addr_1.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.IP_addr_1.Name = "IP_addr_1"
        Me.IP_addr_1.Size = New System.Drawing.Size(51, 16)
        Me.IP_addr_1.TabIndex = 146
        Me.IP_addr_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.IP_addr_1.Value = New Decimal(New Integer() {168, 0, 0, 0})
        '
        'IP_addr_0
        '
        Me.IP_addr_0.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.IP_addr_0.Location = New System.Drawing.Point(0, 2)
        Me.IP_addr_0.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.IP_addr_0.Name = "IP_addr_0"
        Me.IP_addr_0.Size = New System.Drawing.Size(51, 16)
        Me.IP_addr_0.TabIndex = 145
        Me.IP_addr_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.IP_addr_0.Value = New Decimal(New Integer() {192, 0, 0, 0})
        '
        'Label37
        '
        Me.Label37.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(3, 6)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(45, 13)
        Me.Label37.TabIndex = 0
        Me.Label37.Text = "Label37"
        '
        'Label43
        '
        Me.Label43.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(3, 56)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(45, 13)
        Me.Label43.TabIndex = 2
        Me.Label43.Text = "Label43"
        '
        'Label38
        '
        Me.Label38.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(3, 31)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(45, 13)
        Me.Label38.TabIndex = 1
        Me.Label38.Text = "Label38"
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox4.Location = New System.Drawing.Point(332, 67)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox4.TabIndex = 147
        Me.PictureBox4.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(1, 3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 15)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Panel7"
        Me.Label7.Visible = False
        '
        'Button4
        '
        Me.Button4.Image = My.Resources.Resources.help21
        Me.Button4.Location = New System.Drawing.Point(340, 0)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(32, 32)
        Me.Button4.TabIndex = 1
        Me.Button4.UseVisualStyleBackColor = True
        '
        'PictureBox8
        '
        Me.PictureBox8.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox8.Image = My.Resources.Resources.client_network
        Me.PictureBox8.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 141
        Me.PictureBox8.TabStop = False
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label14.Location = New System.Drawing.Point(0, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(371, 32)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Label14"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel24
        '
        Me.Panel24.Controls.Add(Me.PictureBox22)
        Me.Panel24.Controls.Add(Me.RadioButton4)
        Me.Panel24.Controls.Add(Me.GroupBox6)
        Me.Panel24.Controls.Add(Me.RadioButton3)
        Me.Panel24.Location = New System.Drawing.Point(0, 194)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(368, 145)
        Me.Panel24.TabIndex = 154
        '
        'PictureBox22
        '
        Me.PictureBox22.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox22.Location = New System.Drawing.Point(332, 63)
        Me.PictureBox22.Name = "PictureBox22"
        Me.PictureBox22.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox22.TabIndex = 148
        Me.PictureBox22.TabStop = False
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(28, 30)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(90, 17)
        Me.RadioButton4.TabIndex = 151
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "RadioButton4"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.TableLayoutPanel3)
        Me.GroupBox6.Location = New System.Drawing.Point(9, 32)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(317, 79)
        Me.GroupBox6.TabIndex = 153
        Me.GroupBox6.TabStop = False
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.Panel32, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel31, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label45, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label47, 0, 1)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(6, 22)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(305, 51)
        Me.TableLayoutPanel3.TabIndex = 151
        '
        'Panel32
        '
        Me.Panel32.BackColor = System.Drawing.Color.White
        Me.Panel32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel32.Controls.Add(Me.IP_dns2_3)
        Me.Panel32.Controls.Add(Me.IP_dns2_2)
        Me.Panel32.Controls.Add(Me.IP_dns2_1)
        Me.Panel32.Controls.Add(Me.IP_dns2_0)
        Me.Panel32.Location = New System.Drawing.Point(155, 28)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(147, 19)
        Me.Panel32.TabIndex = 150
        '
        'IP_dns2_3
        '
        Me.IP_dns2_3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.IP_dns2_3.Location = New System.Drawing.Point(111, 2)
        Me.IP_dns2_3.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.IP_dns2_3.Name = "IP_dns2_3"
        Me.IP_dns2_3.Size = New System.Drawing.Size(51, 16)
        Me.IP_dns2_3.TabIndex = 148
        Me.IP_dns2_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.IP_dns2_3.Value = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'IP_dns2_2
        '
        Me.IP_dns2_2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.IP_dns2_2.Location = New System.Drawing.Point(74, 2)
        Me.IP_dns2_2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.IP_dns2_2.Name = "IP_dns2_2"
        Me.IP_dns2_2.Size = New System.Drawing.Size(51, 16)
        Me.IP_dns2_2.TabIndex = 147
        Me.IP_dns2_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.IP_dns2_2.Value = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'IP_dns2_1
        '
        Me.IP_dns2_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.IP_dns2_1.Location = New System.Drawing.Point(37, 2)
        Me.IP_dns2_1.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.IP_dns2_1.Name = "IP_dns2_1"
        Me.IP_dns2_1.Size = New System.Drawing.Size(51, 16)
        Me.IP_dns2_1.TabIndex = 146
        Me.IP_dns2_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.IP_dns2_1.Value = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'IP_dns2_0
        '
        Me.IP_dns2_0.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.IP_dns2_0.Location = New System.Drawing.Point(0, 2)
        Me.IP_dns2_0.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.IP_dns2_0.Name = "IP_dns2_0"
        Me.IP_dns2_0.Size = New System.Drawing.Size(51, 16)
        Me.IP_dns2_0.TabIndex = 145
        Me.IP_dns2_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.IP_dns2_0.Value = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'Panel31
        '
        Me.Panel31.BackColor = System.Drawing.Color.White
        Me.Panel31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel31.Controls.Add(Me.IP_dns1_3)
        Me.Panel31.Controls.Add(Me.IP_dns1_2)
        Me.Panel31.Controls.Add(Me.IP_dns1_1)
        Me.Panel31.Controls.Add(Me.IP_dns1_0)
        Me.Panel31.Location = New System.Drawing.Point(155, 3)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(147, 19)
        Me.Panel31.TabIndex = 150
        '
        'IP_dns1_3
        '
        Me.IP_dns1_3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.IP_dns1_3.Location = New System.Drawing.Point(111, 2)
        Me.IP_dns1_3.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.IP_dns1_3.Name = "IP_dns1_3"
        Me.IP_dns1_3.Size = New System.Drawing.Size(51, 16)
        Me.IP_dns1_3.TabIndex = 148
        Me.IP_dns1_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.IP_dns1_3.Value = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'IP_dns1_2
        '
        Me.IP_dns1_2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.IP_dns1_2.Location = New System.Drawing.Point(74, 2)
        Me.IP_dns1_2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.IP_dns1_2.Name = "IP_dns1_2"
        Me.IP_dns1_2.Size = New System.Drawing.Size(51, 16)
        Me.IP_dns1_2.TabIndex = 147
        Me.IP_dns1_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.IP_dns1_2.Value = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'IP_dns1_1
        '
        Me.IP_dns1_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.IP_dns1_1.Location = New System.Drawing.Point(37, 2)
        Me.IP_dns1_1.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.IP_dns1_1.Name = "IP_dns1_1"
        Me.IP_dns1_1.Size = New System.Drawing.Size(51, 16)
        Me.IP_dns1_1.TabIndex = 146
        Me.IP_dns1_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.IP_dns1_1.Value = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'IP_dns1_0
        '
        Me.IP_dns1_0.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.IP_dns1_0.Location = New System.Drawing.Point(0, 2)
        Me.IP_dns1_0.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.IP_dns1_0.Name = "IP_dns1_0"
        Me.IP_dns1_0.Size = New System.Drawing.Size(51, 16)
        Me.IP_dns1_0.TabIndex = 145
        Me.IP_dns1_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.IP_dns1_0.Value = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'Label45
        '
        Me.Label45.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(3, 6)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(45, 13)
        Me.Label45.TabIndex = 0
        Me.Label45.Text = "Label45"
        '
        'Label47
        '
        Me.Label47.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(3, 31)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(45, 13)
        Me.Label47.TabIndex = 1
        Me.Label47.Text = "Label47"
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(28, 9)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(90, 17)
        Me.RadioButton3.TabIndex = 150
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "RadioButton3"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'Panel19
        '
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel19.Controls.Add(Me.Label33)
        Me.Panel19.Controls.Add(Me.Bt_add_manual)
        Me.Panel19.Controls.Add(Me.Panel34)
        Me.Panel19.Controls.Add(Me.Label34)
        Me.Panel19.Controls.Add(Me.Button5)
        Me.Panel19.Controls.Add(Me.PictureBox21)
        Me.Panel19.Controls.Add(Me.Label35)
        Me.Panel19.Location = New System.Drawing.Point(1222, 341)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(373, 363)
        Me.Panel19.TabIndex = 143
        '
        'Label33
        '
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label33.Location = New System.Drawing.Point(11, 318)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(350, 1)
        Me.Label33.TabIndex = 144
        '
        'Bt_add_manual
        '
        Me.Bt_add_manual.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Bt_add_manual.BackColor = System.Drawing.SystemColors.Control
        Me.Bt_add_manual.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Bt_add_manual.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_add_manual.Location = New System.Drawing.Point(171, 323)
        Me.Bt_add_manual.Name = "Bt_add_manual"
        Me.Bt_add_manual.Size = New System.Drawing.Size(186, 32)
        Me.Bt_add_manual.TabIndex = 143
        Me.Bt_add_manual.Text = "Connetti a rete nascosta"
        Me.Bt_add_manual.UseVisualStyleBackColor = False
        '
        'Panel34
        '
        Me.Panel34.AutoScroll = True
        Me.Panel34.Controls.Add(Me.DataGridView_wifi)
        Me.Panel34.Location = New System.Drawing.Point(0, 33)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(371, 280)
        Me.Panel34.TabIndex = 142
        '
        'DataGridView_wifi
        '
        Me.DataGridView_wifi.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_wifi.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.channel, Me.present, Me.rssi, Me.discovery, Me.security_type, Me.ap_adhoc, Me.ssid})
        Me.DataGridView_wifi.Location = New System.Drawing.Point(12, 17)
        Me.DataGridView_wifi.Name = "DataGridView_wifi"
        Me.DataGridView_wifi.Size = New System.Drawing.Size(342, 200)
        Me.DataGridView_wifi.TabIndex = 153
        Me.DataGridView_wifi.Visible = False
        '
        'channel
        '
        Me.channel.HeaderText = "channel"
        Me.channel.Name = "channel"
        '
        'present
        '
        Me.present.HeaderText = "present"
        Me.present.Name = "present"
        '
        'rssi
        '
        Me.rssi.HeaderText = "rssi"
        Me.rssi.Name = "rssi"
        '
        'discovery
        '
        Me.discovery.HeaderText = "discovery"
        Me.discovery.Name = "discovery"
        '
        'security_type
        '
        Me.security_type.HeaderText = "security_type"
        Me.security_type.Name = "security_type"
        '
        'ap_adhoc
        '
        Me.ap_adhoc.HeaderText = "ap_adhoc"
        Me.ap_adhoc.Name = "ap_adhoc"
        '
        'ssid
        '
        Me.ssid.HeaderText = "ssid"
        Me.ssid.Name = "ssid"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Red
        Me.Label34.Location = New System.Drawing.Point(1, 3)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(55, 15)
        Me.Label34.TabIndex = 0
        Me.Label34.Text = "Panel19"
        Me.Label34.Visible = False
        '
        'Button5
        '
        Me.Button5.Image = My.Resources.Resources.help21
        Me.Button5.Location = New System.Drawing.Point(340, 0)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(32, 32)
        Me.Button5.TabIndex = 1
        Me.Button5.UseVisualStyleBackColor = True
        '
        'PictureBox21
        '
        Me.PictureBox21.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox21.Image = My.Resources.Resources.wifi_icon_4
        Me.PictureBox21.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox21.Name = "PictureBox21"
        Me.PictureBox21.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox21.TabIndex = 141
        Me.PictureBox21.TabStop = False
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label35.Location = New System.Drawing.Point(29, 0)
        Me.Label35.Name = "Label35"
    End Sub
End Class
