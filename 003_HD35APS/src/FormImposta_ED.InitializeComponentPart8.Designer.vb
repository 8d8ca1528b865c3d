Partial Class FormImposta_ED
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata  in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Me.LabelR_14.Location = New System.Drawing.Point(373, 371)
        Me.LabelR_14.Name = "LabelR_14"
        Me.LabelR_14.Size = New System.Drawing.Size(59, 13)
        Me.LabelR_14.TabIndex = 136
        Me.LabelR_14.Text = "LabelR_14"
        Me.LabelR_14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelR_14.UseMnemonic = False
        '
        'Label8B_13
        '
        Me.Label8B_13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8B_13.Enabled = False
        Me.Label8B_13.Location = New System.Drawing.Point(31, 340)
        Me.Label8B_13.Margin = New System.Windows.Forms.Padding(3)
        Me.Label8B_13.Name = "Label8B_13"
        Me.Label8B_13.Size = New System.Drawing.Size(23, 20)
        Me.Label8B_13.TabIndex = 177
        Me.Label8B_13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label8B_13.UseMnemonic = False
        '
        'LabelR_13
        '
        Me.LabelR_13.AutoSize = True
        Me.LabelR_13.Location = New System.Drawing.Point(373, 344)
        Me.LabelR_13.Name = "LabelR_13"
        Me.LabelR_13.Size = New System.Drawing.Size(59, 13)
        Me.LabelR_13.TabIndex = 136
        Me.LabelR_13.Text = "LabelR_13"
        Me.LabelR_13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelR_13.UseMnemonic = False
        '
        'Label8B_14
        '
        Me.Label8B_14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8B_14.Enabled = False
        Me.Label8B_14.Location = New System.Drawing.Point(31, 368)
        Me.Label8B_14.Margin = New System.Windows.Forms.Padding(3)
        Me.Label8B_14.Name = "Label8B_14"
        Me.Label8B_14.Size = New System.Drawing.Size(23, 19)
        Me.Label8B_14.TabIndex = 178
        Me.Label8B_14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label8B_14.UseMnemonic = False
        '
        'LabelM_14
        '
        Me.LabelM_14.AutoSize = True
        Me.LabelM_14.Location = New System.Drawing.Point(62, 371)
        Me.LabelM_14.Name = "LabelM_14"
        Me.LabelM_14.Size = New System.Drawing.Size(60, 13)
        Me.LabelM_14.TabIndex = 178
        Me.LabelM_14.Text = "LabelM_14"
        Me.LabelM_14.UseMnemonic = False
        '
        'LabelM_13
        '
        Me.LabelM_13.AutoSize = True
        Me.LabelM_13.Location = New System.Drawing.Point(62, 344)
        Me.LabelM_13.Name = "LabelM_13"
        Me.LabelM_13.Size = New System.Drawing.Size(60, 13)
        Me.LabelM_13.TabIndex = 178
        Me.LabelM_13.Text = "LabelM_13"
        Me.LabelM_13.UseMnemonic = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Controls.Add(Me.Label51)
        Me.Panel2.Controls.Add(Me.PictureBox28)
        Me.Panel2.Controls.Add(Me.Label8B)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(504, 32)
        Me.Panel2.TabIndex = 10
        '
        'Button1
        '
        Me.Button1.Image = My.Resources.Resources.help21
        Me.Button1.Location = New System.Drawing.Point(472, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(32, 32)
        Me.Button1.TabIndex = 130
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.Color.White
        Me.Label51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.Red
        Me.Label51.Location = New System.Drawing.Point(3, 2)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(24, 15)
        Me.Label51.TabIndex = 0
        Me.Label51.Text = "8B"
        Me.Label51.Visible = False
        '
        'PictureBox28
        '
        Me.PictureBox28.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox28.Image = My.Resources.Resources.gear_information
        Me.PictureBox28.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox28.Name = "PictureBox28"
        Me.PictureBox28.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox28.TabIndex = 1
        Me.PictureBox28.TabStop = False
        '
        'Label8B
        '
        Me.Label8B.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label8B.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label8B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8B.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label8B.Location = New System.Drawing.Point(0, 0)
        Me.Label8B.Name = "Label8B"
        Me.Label8B.Size = New System.Drawing.Size(504, 32)
        Me.Label8B.TabIndex = 2
        Me.Label8B.Text = "Label8B"
        Me.Label8B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label8B.UseMnemonic = False
        '
        'Panel7B
        '
        Me.Panel7B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7B.Controls.Add(Me.Button7B_1)
        Me.Panel7B.Controls.Add(Me.GroupBox7B_1)
        Me.Panel7B.Controls.Add(Me.Label7B_1)
        Me.Panel7B.Controls.Add(Me.Panel31)
        Me.Panel7B.Location = New System.Drawing.Point(827, 590)
        Me.Panel7B.Name = "Panel7B"
        Me.Panel7B.Size = New System.Drawing.Size(506, 425)
        Me.Panel7B.TabIndex = 127
        '
        'Button7B_1
        '
        Me.Button7B_1.Location = New System.Drawing.Point(31, 64)
        Me.Button7B_1.Name = "Button7B_1"
        Me.Button7B_1.Size = New System.Drawing.Size(121, 23)
        Me.Button7B_1.TabIndex = 146
        Me.Button7B_1.Text = "Button7B_1"
        Me.Button7B_1.UseMnemonic = False
        Me.Button7B_1.UseVisualStyleBackColor = True
        '
        'GroupBox7B_1
        '
        Me.GroupBox7B_1.Controls.Add(Me.Label7B_3)
        Me.GroupBox7B_1.Controls.Add(Me.Label7B_2)
        Me.GroupBox7B_1.Location = New System.Drawing.Point(17, 106)
        Me.GroupBox7B_1.Name = "GroupBox7B_1"
        Me.GroupBox7B_1.Size = New System.Drawing.Size(458, 87)
        Me.GroupBox7B_1.TabIndex = 142
        Me.GroupBox7B_1.TabStop = False
        Me.GroupBox7B_1.Text = "GroupBox7B_1"
        '
        'Label7B_3
        '
        Me.Label7B_3.AutoSize = True
        Me.Label7B_3.Location = New System.Drawing.Point(11, 68)
        Me.Label7B_3.Name = "Label7B_3"
        Me.Label7B_3.Size = New System.Drawing.Size(58, 13)
        Me.Label7B_3.TabIndex = 118
        Me.Label7B_3.Text = "Label7B_3"
        Me.Label7B_3.UseMnemonic = False
        '
        'Label7B_2
        '
        Me.Label7B_2.AutoSize = True
        Me.Label7B_2.Location = New System.Drawing.Point(11, 29)
        Me.Label7B_2.Name = "Label7B_2"
        Me.Label7B_2.Size = New System.Drawing.Size(58, 13)
        Me.Label7B_2.TabIndex = 117
        Me.Label7B_2.Text = "Label7B_2"
        Me.Label7B_2.UseMnemonic = False
        '
        'Label7B_1
        '
        Me.Label7B_1.AutoSize = True
        Me.Label7B_1.Location = New System.Drawing.Point(14, 46)
        Me.Label7B_1.Name = "Label7B_1"
        Me.Label7B_1.Size = New System.Drawing.Size(58, 13)
        Me.Label7B_1.TabIndex = 116
        Me.Label7B_1.Text = "Label7B_1"
        Me.Label7B_1.UseMnemonic = False
        '
        'Panel31
        '
        Me.Panel31.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Panel31.Controls.Add(Me.Label67)
        Me.Panel31.Controls.Add(Me.Button7)
        Me.Panel31.Controls.Add(Me.PictureBox7B)
        Me.Panel31.Controls.Add(Me.Label7B)
        Me.Panel31.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel31.Location = New System.Drawing.Point(0, 0)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(504, 32)
        Me.Panel31.TabIndex = 114
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.BackColor = System.Drawing.Color.White
        Me.Label67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.Red
        Me.Label67.Location = New System.Drawing.Point(3, 4)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(24, 15)
        Me.Label67.TabIndex = 0
        Me.Label67.Text = "7B"
        Me.Label67.Visible = False
        '
        'Button7
        '
        Me.Button7.Image = My.Resources.Resources.help21
        Me.Button7.Location = New System.Drawing.Point(472, 0)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(32, 32)
        Me.Button7.TabIndex = 148
        Me.Button7.UseVisualStyleBackColor = True
        '
        'PictureBox7B
        '
        Me.PictureBox7B.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox7B.Image = My.Resources.Resources.logo_modbus1
        Me.PictureBox7B.Location = New System.Drawing.Point(2, 2)
        Me.PictureBox7B.Name = "PictureBox7B"
        Me.PictureBox7B.Size = New System.Drawing.Size(28, 28)
        Me.PictureBox7B.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7B.TabIndex = 1
        Me.PictureBox7B.TabStop = False
        '
        'Label7B
        '
        Me.Label7B.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label7B.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label7B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7B.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label7B.Location = New System.Drawing.Point(0, 0)
        Me.Label7B.Name = "Label7B"
        Me.Label7B.Size = New System.Drawing.Size(504, 32)
        Me.Label7B.TabIndex = 2
        Me.Label7B.Text = "Label7B"
        Me.Label7B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button2.Image = My.Resources.Resources.recycle3
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(302, 835)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(90, 32)
        Me.Button2.TabIndex = 128
        Me.Button2.Text = "Refresh"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.UseMnemonic = False
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'TimerImpostaED
        '
        Me.TimerImpostaED.Interval = 1000
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Label4, Me.Label5})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 872)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1588, 22)
        Me.StatusStrip1.TabIndex = 135
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'Label4
        '
        Me.Label4.ActiveLinkColor = System.Drawing.Color.Black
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
        'Panel9B
        '
        Me.Panel9B.BackColor = System.Drawing.SystemColors.Control
        Me.Panel9B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9B.Controls.Add(Me.Panel17)
        Me.Panel9B.Controls.Add(Me.Label152)
        Me.Panel9B.Controls.Add(Me.Label9B_1T)
        Me.Panel9B.Controls.Add(Me.Button20)
        Me.Panel9B.Controls.Add(Me.Panel4)
        Me.Panel9B.Controls.Add(Me.Label9B_2T)
        Me.Panel9B.Controls.Add(Me.Label9B_3T)
        Me.Panel9B.Location = New System.Drawing.Point(1380, 105)
        Me.Panel9B.Name = "Panel9B"
        Me.Panel9B.Size = New System.Drawing.Size(506, 425)
        Me.Panel9B.TabIndex = 136
        '
        'Panel17
        '
        Me.Panel17.AutoScroll = True
        Me.Panel17.Location = New System.Drawing.Point(-1, 58)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(506, 361)
        Me.Panel17.TabIndex = 183
        '
        'Label152
        '
        Me.Label152.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label152.Location = New System.Drawing.Point(5, 54)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(494, 1)
        Me.Label152.TabIndex = 182
        Me.Label152.UseMnemonic = False
        '
        'Label9B_1T
        '
        Me.Label9B_1T.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label9B_1T.AutoSize = True
        Me.Label9B_1T.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9B_1T.Location = New System.Drawing.Point(32, 39)
        Me.Label9B_1T.Name = "Label9B_1T"
        Me.Label9B_1T.Size = New System.Drawing.Size(75, 13)
        Me.Label9B_1T.TabIndex = 8
        Me.Label9B_1T.Text = "Label9B_1T"
        Me.Label9B_1T.UseMnemonic = False
        '
        'Button20
        '
        Me.Button20.Image = My.Resources.Resources.help21
        Me.Button20.Location = New System.Drawing.Point(472, 0)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(32, 32)
        Me.Button20.TabIndex = 131
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label55)
        Me.Panel4.Controls.Add(Me.PictureBox43)
        Me.Panel4.Controls.Add(Me.Label9B)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(504, 32)
        Me.Panel4.TabIndex = 10
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.BackColor = System.Drawing.Color.White
        Me.Label55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.Red
        Me.Label55.Location = New System.Drawing.Point(3, 2)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(24, 15)
        Me.Label55.TabIndex = 0
        Me.Label55.Text = "9B"
        Me.Label55.Visible = False
        '
        'PictureBox43
        '
        Me.PictureBox43.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox43.Image = My.Resources.Resources.dot_chart1
        Me.PictureBox43.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox43.Name = "PictureBox43"
        Me.PictureBox43.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox43.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox43.TabIndex = 1
        Me.PictureBox43.TabStop = False
        '
        'Label9B
        '
        Me.Label9B.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label9B.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label9B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9B.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label9B.Location = New System.Drawing.Point(0, 0)
        Me.Label9B.Name = "Label9B"
        Me.Label9B.Size = New System.Drawing.Size(504, 32)
        Me.Label9B.TabIndex = 2
        Me.Label9B.Text = "Label9B"
        Me.Label9B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label9B.UseMnemonic = False
        '
        'Label9B_2T
        '
        Me.Label9B_2T.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label9B_2T.AutoSize = True
        Me.Label9B_2T.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9B_2T.Location = New System.Drawing.Point(227, 39)
        Me.Label9B_2T.Name = "Label9B_2T"
        Me.Label9B_2T.Size = New System.Drawing.Size(75, 13)
        Me.Label9B_2T.TabIndex = 106
        Me.Label9B_2T.Text = "Label9B_2T"
        Me.Label9B_2T.UseMnemonic = False
        '
        'Label9B_3T
        '
        Me.Label9B_3T.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label9B_3T.AutoSize = True
        Me.Label9B_3T.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9B_3T.Location = New System.Drawing.Point(373, 39)
        Me.Label9B_3T.Name = "Label9B_3T"
        Me.Label9B_3T.Size = New System.Drawing.Size(75, 13)
        Me.Label9B_3T.TabIndex = 113
        Me.Label9B_3T.Text = "Label9B_3T"
        Me.Label9B_3T.UseMnemonic = False
        '
        'Button30
        '
        Me.Button30.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button30.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button30.Image = My.Resources.Resources.printer2
        Me.Button30.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button30.Location = New System.Drawing.Point(9, 835)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(90, 32)
        Me.Button30.TabIndex = 137
        Me.Button30.Text = "Report"
        Me.Button30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button30.UseMnemonic = False
        Me.Button30.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.PictureBox10B_1)
        Me.Panel5.Controls.Add(Me.ListBox3)
        Me.Panel5.Controls.Add(Me.Button31)
        Me.Panel5.Controls.Add(Me.Button32)
        Me.Panel5.Controls.Add(Me.Button33)
        Me.Panel5.Controls.Add(Me.Button34)
        Me.Panel5.Controls.Add(Me.Label43)
        Me.Panel5.Controls.Add(Me.Button35)
        Me.Panel5.Controls.Add(Me.Label47)
        Me.Panel5.Controls.Add(Me.ListBox1)
        Me.Panel5.Controls.Add(Me.Button36)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 32)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(504, 391)
        Me.Panel5.TabIndex = 138
        '
        'PictureBox10B_1
        '
        Me.PictureBox10B_1.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox10B_1.Location = New System.Drawing.Point(466, 25)
        Me.PictureBox10B_1.Name = "PictureBox10B_1"
        Me.PictureBox10B_1.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox10B_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox10B_1.TabIndex = 161
        Me.PictureBox10B_1.TabStop = False
        '
        'ListBox3
        '
        Me.ListBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ListBox3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListBox3.FormattingEnabled = True
        Me.ListBox3.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"})
        Me.ListBox3.Location = New System.Drawing.Point(240, 25)
        Me.ListBox3.Name = "ListBox3"
        Me.ListBox3.ScrollAlwaysVisible = True
        Me.ListBox3.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.ListBox3.Size = New System.Drawing.Size(220, 342)
        Me.ListBox3.TabIndex = 93
        '
        'Button31
        '
        Me.Button31.BackColor = System.Drawing.SystemColors.Control
        Me.Button31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button31.Image = My.Resources.Resources.arrow_down_blue2
        Me.Button31.Location = New System.Drawing.Point(466, 111)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(32, 32)
        Me.Button31.TabIndex = 106
        Me.Button31.UseVisualStyleBackColor = False
        '
        'Button32
        '
        Me.Button32.BackColor = System.Drawing.SystemColors.Control
        Me.Button32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button32.Image = My.Resources.Resources.arrow_up_blue2
        Me.Button32.Location = New System.Drawing.Point(466, 80)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(32, 32)
        Me.Button32.TabIndex = 105
        Me.Button32.UseVisualStyleBackColor = False
        '
        'Button33
        '
        Me.Button33.BackColor = System.Drawing.SystemColors.Control
        Me.Button33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button33.Image = My.Resources.Resources.navigate_right3
        Me.Button33.Location = New System.Drawing.Point(202, 80)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(32, 32)
        Me.Button33.TabIndex = 91
        Me.Button33.UseVisualStyleBackColor = False
        '
        'Button34
        '
        Me.Button34.BackColor = System.Drawing.SystemColors.Control
        Me.Button34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button34.Image = My.Resources.Resources.navigate_left22
        Me.Button34.Location = New System.Drawing.Point(202, 182)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(32, 32)
        Me.Button34.TabIndex = 100
        Me.Button34.UseVisualStyleBackColor = False
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(251, 9)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(45, 13)
        Me.Label43.TabIndex = 96
        Me.Label43.Text = "Label43"
        '
        'Button35
        '
        Me.Button35.BackColor = System.Drawing.SystemColors.Control
        Me.Button35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button35.Image = My.Resources.Resources.navigate_right2
        Me.Button35.Location = New System.Drawing.Point(202, 151)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(32, 32)
        Me.Button35.TabIndex = 99
        Me.Button35.UseVisualStyleBackColor = False
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(5, 9)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(45, 13)
        Me.Label47.TabIndex = 94
        Me.Label47.Text = "Label47"
        '
        'ListBox1
        '
        Me.ListBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(8, 25)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.ScrollAlwaysVisible = True
        Me.ListBox1.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.ListBox1.Size = New System.Drawing.Size(190, 342)
        Me.ListBox1.TabIndex = 90
        '
        'Button36
        '
        Me.Button36.BackColor = System.Drawing.SystemColors.Control
        Me.Button36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button36.Image = My.Resources.Resources.navigate_left3
        Me.Button36.Location = New System.Drawing.Point(202, 111)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(32, 32)
        Me.Button36.TabIndex = 92
        Me.Button36.UseVisualStyleBackColor = False
        '
        'Panel10B
        '
        Me.Panel10B.BackColor = System.Drawing.SystemColors.Control
        Me.Panel10B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10B.Controls.Add(Me.Button37)
        Me.Panel10B.Controls.Add(Me.Panel5)
        Me.Panel10B.Controls.Add(Me.Panel11)
        Me.Panel10B.Location = New System.Drawing.Point(720, 659)
        Me.Panel10B.Name = "Panel10B"
        Me.Panel10B.Size = New System.Drawing.Size(506, 425)
        Me.Panel10B.TabIndex = 139
        '
        'Button37
        '
        Me.Button37.Image = My.Resources.Resources.help21
        Me.Button37.Location = New System.Drawing.Point(472, 0)
        Me.Button37.Name = "Button37"
        Me.Button37.Size = New System.Drawing.Size(32, 32)
        Me.Button37.TabIndex = 131
        Me.Button37.UseVisualStyleBackColor = True
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.Label120)
        Me.Panel11.Controls.Add(Me.PictureBox49)
        Me.Panel11.Controls.Add(Me.Label10B)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel11.Location = New System.Drawing.Point(0, 0)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(504, 32)
        Me.Panel11.TabIndex = 10
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.BackColor = System.Drawing.Color.White
        Me.Label120.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label120.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label120.ForeColor = System.Drawing.Color.Red
        Me.Label120.Location = New System.Drawing.Point(3, 2)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(31, 15)
        Me.Label120.TabIndex = 0
        Me.Label120.Text = "10B"
        Me.Label120.Visible = False
        '
        'PictureBox49
        '
        Me.PictureBox49.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox49.Image = My.Resources.Resources.gears
        Me.PictureBox49.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox49.Name = "PictureBox49"
        Me.PictureBox49.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox49.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox49.TabIndex = 1
        Me.PictureBox49.TabStop = False
        '
        'Label10B
        '
        Me.Label10B.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label10B.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label10B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10B.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label10B.Location = New System.Drawing.Point(0, 0)
        Me.Label10B.Name = "Label10B"
        Me.Label10B.Size = New System.Drawing.Size(504, 32)
        Me.Label10B.TabIndex = 2
        Me.Label10B.Text = "Label10B"
        Me.Label10B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label10B.UseMnemonic = False
        '
        'Panel20B
        '
        Me.Panel20B.BackColor = System.Drawing.SystemColors.Control
        Me.Panel20B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel20B.Controls.Add(Me.Panel12)
        Me.Panel20B.Controls.Add(Me.Panel13)
        Me.Panel20B.Location = New System.Drawing.Point(1441, 56)
        Me.Panel20B.Name = "Panel20B"
        Me.Panel20B.Size = New System.Drawing.Size(506, 425)
        Me.Panel20B.TabIndex = 140
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.GroupBox20B_2)
        Me.Panel12.Controls.Add(Me.GroupBox20B_1)
        Me.Panel12.Location = New System.Drawing.Point(0, 33)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(504, 390)
        Me.Panel12.TabIndex = 138
        '
        'GroupBox20B_2
        '
        Me.GroupBox20B_2.Controls.Add(Me.Label129)
        Me.GroupBox20B_2.Controls.Add(Me.TableLayoutPanel7)
        Me.GroupBox20B_2.Controls.Add(Me.TableLayoutPanel8)
        Me.GroupBox20B_2.Controls.Add(Me.TableLayoutPanel20B_2)
        Me.GroupBox20B_2.Location = New System.Drawing.Point(14, 200)
        Me.GroupBox20B_2.Name = "GroupBox20B_2"
        Me.GroupBox20B_2.Size = New System.Drawing.Size(473, 171)
        Me.GroupBox20B_2.TabIndex = 29
        Me.GroupBox20B_2.TabStop = False
        Me.GroupBox20B_2.Text = "GroupBox20B_2"
        '
        'Label129
        '
        Me.Label129.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label129.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label129.Location = New System.Drawing.Point(11, 70)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(453, 1)
        Me.Label129.TabIndex = 188
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.ColumnCount = 2
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.19469!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 93.80531!))
        Me.TableLayoutPanel7.Controls.Add(Me.CheckBox20B_4, 1, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.PictureBox20B_7, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.PictureBox20B_8, 0, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.CheckBox20B_5, 1, 1)
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(11, 22)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 2
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(453, 45)
        Me.TableLayoutPanel7.TabIndex = 33
        '
        'CheckBox20B_4
        '
        Me.CheckBox20B_4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.CheckBox20B_4.AutoSize = True
        Me.CheckBox20B_4.Location = New System.Drawing.Point(31, 3)
        Me.CheckBox20B_4.Name = "CheckBox20B_4"
        Me.CheckBox20B_4.Size = New System.Drawing.Size(106, 16)
        Me.CheckBox20B_4.TabIndex = 20
        Me.CheckBox20B_4.Text = "CheckBox20B_4"
        Me.CheckBox20B_4.UseMnemonic = False
        Me.CheckBox20B_4.UseVisualStyleBackColor = True
        '
        'PictureBox20B_7
        '
        Me.PictureBox20B_7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBox20B_7.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox20B_7.Location = New System.Drawing.Point(6, 3)
        Me.PictureBox20B_7.Name = "PictureBox20B_7"
        Me.PictureBox20B_7.Size = New System.Drawing.Size(16, 15)
        Me.PictureBox20B_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox20B_7.TabIndex = 180
        Me.PictureBox20B_7.TabStop = False
        '
        'PictureBox20B_8
        '
        Me.PictureBox20B_8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBox20B_8.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox20B_8.Location = New System.Drawing.Point(6, 26)
        Me.PictureBox20B_8.Name = "PictureBox20B_8"
        Me.PictureBox20B_8.Size = New System.Drawing.Size(16, 15)
        Me.PictureBox20B_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox20B_8.TabIndex = 181
        Me.PictureBox20B_8.TabStop = False
        '
        'CheckBox20B_5
        '
        Me.CheckBox20B_5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.CheckBox20B_5.AutoSize = True
        Me.CheckBox20B_5.Location = New System.Drawing.Point(31, 25)
        Me.CheckBox20B_5.Name = "CheckBox20B_5"
        Me.CheckBox20B_5.Size = New System.Drawing.Size(106, 17)
        Me.CheckBox20B_5.TabIndex = 21
        Me.CheckBox20B_5.Text = "CheckBox20B_5"
        Me.CheckBox20B_5.UseMnemonic = False
        Me.CheckBox20B_5.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.ColumnCount = 2
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.401766!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 93.59824!))
        Me.TableLayoutPanel8.Controls.Add(Me.CheckBox20B_6, 1, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.PictureBox20B_9, 0, 0)
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(11, 73)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 1
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(453, 23)
        Me.TableLayoutPanel8.TabIndex = 32
        '
        'CheckBox20B_6
        '
        Me.CheckBox20B_6.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.CheckBox20B_6.AutoSize = True
        Me.CheckBox20B_6.Location = New System.Drawing.Point(31, 3)
        Me.CheckBox20B_6.Name = "CheckBox20B_6"
        Me.CheckBox20B_6.Size = New System.Drawing.Size(106, 17)
        Me.CheckBox20B_6.TabIndex = 188
        Me.CheckBox20B_6.Text = "CheckBox20B_6"
        Me.CheckBox20B_6.UseMnemonic = False
        Me.CheckBox20B_6.UseVisualStyleBackColor = True
        '
        'PictureBox20B_9
        '
        Me.PictureBox20B_9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBox20B_9.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox20B_9.Location = New System.Drawing.Point(6, 4)
        Me.PictureBox20B_9.Name = "PictureBox20B_9"
        Me.PictureBox20B_9.Size = New System.Drawing.Size(16, 15)
        Me.PictureBox20B_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox20B_9.TabIndex = 179
        Me.PictureBox20B_9.TabStop = False
        '
        'TableLayoutPanel20B_2
        '
        Me.TableLayoutPanel20B_2.ColumnCount = 5
        Me.TableLayoutPanel20B_2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 37.14286!))
        Me.TableLayoutPanel20B_2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 62.85714!))
        Me.TableLayoutPanel20B_2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 208.0!))
        Me.TableLayoutPanel20B_2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 81.0!))
        Me.TableLayoutPanel20B_2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 164.0!))
        Me.TableLayoutPanel20B_2.Controls.Add(Me.Label20B_10, 4, 1)
        Me.TableLayoutPanel20B_2.Controls.Add(Me.Label20B_9, 4, 0)
        Me.TableLayoutPanel20B_2.Controls.Add(Me.Label20B_4, 2, 0)
        Me.TableLayoutPanel20B_2.Controls.Add(Me.PictureBox20B_10, 1, 0)
        Me.TableLayoutPanel20B_2.Controls.Add(Me.NumericUpDown20B_6, 3, 2)
        Me.TableLayoutPanel20B_2.Controls.Add(Me.PictureBox20B_12, 1, 2)
        Me.TableLayoutPanel20B_2.Controls.Add(Me.NumericUpDown20B_5, 3, 1)
        Me.TableLayoutPanel20B_2.Controls.Add(Me.NumericUpDown20B_4, 3, 0)
        Me.TableLayoutPanel20B_2.Controls.Add(Me.Label20B_6, 2, 2)
        Me.TableLayoutPanel20B_2.Controls.Add(Me.Label20B_5, 2, 1)
        Me.TableLayoutPanel20B_2.Controls.Add(Me.PictureBox20B_11, 1, 1)
        Me.TableLayoutPanel20B_2.Location = New System.Drawing.Point(11, 97)
        Me.TableLayoutPanel20B_2.Name = "TableLayoutPanel20B_2"
        Me.TableLayoutPanel20B_2.RowCount = 3
        Me.TableLayoutPanel20B_2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel20B_2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel20B_2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel20B_2.Size = New System.Drawing.Size(453, 68)
        Me.TableLayoutPanel20B_2.TabIndex = 30
        '
        'Label20B_10
        '
        Me.Label20B_10.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label20B_10.AutoSize = True
        Me.Label20B_10.Location = New System.Drawing.Point(292, 26)
        Me.Label20B_10.Name = "Label20B_10"
        Me.Label20B_10.Size = New System.Drawing.Size(70, 13)
        Me.Label20B_10.TabIndex = 185
        Me.Label20B_10.Text = "Label20B_10"
        Me.Label20B_10.UseMnemonic = False
        '
        'Label20B_9
        '
        Me.Label20B_9.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label20B_9.AutoSize = True
        Me.Label20B_9.Location = New System.Drawing.Point(292, 4)
        Me.Label20B_9.Name = "Label20B_9"
        Me.Label20B_9.Size = New System.Drawing.Size(64, 13)
        Me.Label20B_9.TabIndex = 188
        Me.Label20B_9.Text = "Label20B_9"
        Me.Label20B_9.UseMnemonic = False
        '
        'Label20B_4
        '
        Me.Label20B_4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label20B_4.AutoSize = True
        Me.Label20B_4.Location = New System.Drawing.Point(3, 4)
        Me.Label20B_4.Name = "Label20B_4"
        Me.Label20B_4.Size = New System.Drawing.Size(64, 13)
        Me.Label20B_4.TabIndex = 23
        Me.Label20B_4.Text = "Label20B_4"
        Me.Label20B_4.UseMnemonic = False
        '
        'PictureBox20B_10
        '
        Me.PictureBox20B_10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBox20B_10.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox20B_10.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox20B_10.Name = "PictureBox20B_10"
        Me.PictureBox20B_10.Size = New System.Drawing.Size(1, 15)
        Me.PictureBox20B_10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox20B_10.TabIndex = 182
        Me.PictureBox20B_10.TabStop = False
        '
        'NumericUpDown20B_6
        '
        Me.NumericUpDown20B_6.Location = New System.Drawing.Point(208, 44)
        Me.NumericUpDown20B_6.Margin = New System.Windows.Forms.Padding(0)
        Me.NumericUpDown20B_6.Name = "NumericUpDown20B_6"
        Me.NumericUpDown20B_6.Size = New System.Drawing.Size(80, 20)
        Me.NumericUpDown20B_6.TabIndex = 26
        '
        'PictureBox20B_12
        '
        Me.PictureBox20B_12.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBox20B_12.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox20B_12.Location = New System.Drawing.Point(3, 48)
        Me.PictureBox20B_12.Name = "PictureBox20B_12"
        Me.PictureBox20B_12.Size = New System.Drawing.Size(1, 15)
        Me.PictureBox20B_12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox20B_12.TabIndex = 184
        Me.PictureBox20B_12.TabStop = False
        '
        'NumericUpDown20B_5
        '
        Me.NumericUpDown20B_5.Location = New System.Drawing.Point(208, 22)
        Me.NumericUpDown20B_5.Margin = New System.Windows.Forms.Padding(0)
        Me.NumericUpDown20B_5.Name = "NumericUpDown20B_5"
        Me.NumericUpDown20B_5.Size = New System.Drawing.Size(80, 20)
        Me.NumericUpDown20B_5.TabIndex = 24
        '
        'NumericUpDown20B_4
        '
        Me.NumericUpDown20B_4.Location = New System.Drawing.Point(208, 0)
        Me.NumericUpDown20B_4.Margin = New System.Windows.Forms.Padding(0)
        Me.NumericUpDown20B_4.Name = "NumericUpDown20B_4"
        Me.NumericUpDown20B_4.Size = New System.Drawing.Size(80, 20)
        Me.NumericUpDown20B_4.TabIndex = 22
        '
        'Label20B_6
        '
        Me.Label20B_6.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label20B_6.AutoSize = True
        Me.Label20B_6.Location = New System.Drawing.Point(3, 49)
        Me.Label20B_6.Name = "Label20B_6"
        Me.Label20B_6.Size = New System.Drawing.Size(64, 13)
        Me.Label20B_6.TabIndex = 27
        Me.Label20B_6.Text = "Label20B_6"
        Me.Label20B_6.UseMnemonic = False
        '
        'Label20B_5
        '
        Me.Label20B_5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label20B_5.AutoSize = True
        Me.Label20B_5.Location = New System.Drawing.Point(3, 26)
        Me.Label20B_5.Name = "Label20B_5"
        Me.Label20B_5.Size = New System.Drawing.Size(64, 13)
        Me.Label20B_5.TabIndex = 25
        Me.Label20B_5.Text = "Label20B_5"
        Me.Label20B_5.UseMnemonic = False
        '
        'PictureBox20B_11
        '
        Me.PictureBox20B_11.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBox20B_11.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox20B_11.Location = New System.Drawing.Point(3, 25)
        Me.PictureBox20B_11.Name = "PictureBox20B_11"
        Me.PictureBox20B_11.Size = New System.Drawing.Size(1, 15)
        Me.PictureBox20B_11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox20B_11.TabIndex = 183
        Me.PictureBox20B_11.TabStop = False
        '
        'GroupBox20B_1
        '
        Me.GroupBox20B_1.Controls.Add(Me.Label132)
        Me.GroupBox20B_1.Controls.Add(Me.TableLayoutPanel9)
        Me.GroupBox20B_1.Controls.Add(Me.TableLayoutPanel10)
        Me.GroupBox20B_1.Controls.Add(Me.TableLayoutPanel20B_1)
        Me.GroupBox20B_1.Location = New System.Drawing.Point(14, 13)
        Me.GroupBox20B_1.Name = "GroupBox20B_1"
        Me.GroupBox20B_1.Size = New System.Drawing.Size(473, 171)
        Me.GroupBox20B_1.TabIndex = 28
        Me.GroupBox20B_1.TabStop = False
        Me.GroupBox20B_1.Text = "GroupBox20B_1"
        '
        'Label132
        '
        Me.Label132.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label132.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label132.Location = New System.Drawing.Point(11, 70)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(453, 1)
        Me.Label132.TabIndex = 187
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.ColumnCount = 2
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.19469!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 93.80531!))
        Me.TableLayoutPanel9.Controls.Add(Me.CheckBox20B_2, 1, 1)
        Me.TableLayoutPanel9.Controls.Add(Me.PictureBox20B_2, 0, 1)
        Me.TableLayoutPanel9.Controls.Add(Me.PictureBox20B_1, 0, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.CheckBox20B_1, 1, 0)
        Me.TableLayoutPanel9.Location = New System.Drawing.Point(11, 22)
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.RowCount = 2
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel9.Size = New System.Drawing.Size(453, 45)
        Me.TableLayoutPanel9.TabIndex = 33
        '
        'CheckBox20B_2
        '
        Me.CheckBox20B_2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.CheckBox20B_2.AutoSize = True
        Me.CheckBox20B_2.Location = New System.Drawing.Point(31, 25)
        Me.CheckBox20B_2.Name = "CheckBox20B_2"
        Me.CheckBox20B_2.Size = New System.Drawing.Size(106, 17)
        Me.CheckBox20B_2.TabIndex = 13
        Me.CheckBox20B_2.Text = "CheckBox20B_2"
        Me.CheckBox20B_2.UseMnemonic = False
        Me.CheckBox20B_2.UseVisualStyleBackColor = True
        '
        'PictureBox20B_2
        '
        Me.PictureBox20B_2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBox20B_2.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox20B_2.Location = New System.Drawing.Point(6, 26)
        Me.PictureBox20B_2.Name = "PictureBox20B_2"
        Me.PictureBox20B_2.Size = New System.Drawing.Size(16, 15)
        Me.PictureBox20B_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox20B_2.TabIndex = 176
        Me.PictureBox20B_2.TabStop = False
        '
        'PictureBox20B_1
        '
        Me.PictureBox20B_1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBox20B_1.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox20B_1.Location = New System.Drawing.Point(6, 3)
        Me.PictureBox20B_1.Name = "PictureBox20B_1"
        Me.PictureBox20B_1.Size = New System.Drawing.Size(16, 15)
        Me.PictureBox20B_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox20B_1.TabIndex = 175
        Me.PictureBox20B_1.TabStop = False
        '
        'CheckBox20B_1
        '
        Me.CheckBox20B_1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.CheckBox20B_1.AutoSize = True
        Me.CheckBox20B_1.Location = New System.Drawing.Point(31, 3)
        Me.CheckBox20B_1.Name = "CheckBox20B_1"
        Me.CheckBox20B_1.Size = New System.Drawing.Size(106, 16)
        Me.CheckBox20B_1.TabIndex = 12
        Me.CheckBox20B_1.Text = "CheckBox20B_1"
        Me.CheckBox20B_1.UseMnemonic = False
        Me.CheckBox20B_1.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel10
        '
        Me.TableLayoutPanel10.ColumnCount = 2
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.181015!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 93.81898!))
        Me.TableLayoutPanel10.Controls.Add(Me.PictureBox20B_3, 0, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.CheckBox20B_3, 1, 0)
        Me.TableLayoutPanel10.Location = New System.Drawing.Point(11, 73)
        Me.TableLayoutPanel10.Name = "TableLayoutPanel10"
        Me.TableLayoutPanel10.RowCount = 1
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel10.Size = New System.Drawing.Size(453, 23)
        Me.TableLayoutPanel10.TabIndex = 32
        '
        'PictureBox20B_3
        '
        Me.PictureBox20B_3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBox20B_3.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox20B_3.Location = New System.Drawing.Point(6, 4)
        Me.PictureBox20B_3.Name = "PictureBox20B_3"
        Me.PictureBox20B_3.Size = New System.Drawing.Size(16, 15)
        Me.PictureBox20B_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox20B_3.TabIndex = 178
        Me.PictureBox20B_3.TabStop = False
        '
        'CheckBox20B_3
        '
        Me.CheckBox20B_3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.CheckBox20B_3.AutoSize = True
        Me.CheckBox20B_3.Location = New System.Drawing.Point(31, 3)
        Me.CheckBox20B_3.Name = "CheckBox20B_3"
        Me.CheckBox20B_3.Size = New System.Drawing.Size(106, 17)
        Me.CheckBox20B_3.TabIndex = 187
        Me.CheckBox20B_3.Text = "CheckBox20B_3"
        Me.CheckBox20B_3.UseMnemonic = False
        Me.CheckBox20B_3.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel20B_1
        '
        Me.TableLayoutPanel20B_1.ColumnCount = 5
        Me.TableLayoutPanel20B_1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 37.14286!))
        Me.TableLayoutPanel20B_1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 62.85714!))
        Me.TableLayoutPanel20B_1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 208.0!))
        Me.TableLayoutPanel20B_1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 81.0!))
        Me.TableLayoutPanel20B_1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 164.0!))
        Me.TableLayoutPanel20B_1.Controls.Add(Me.Label20B_7, 4, 0)
        Me.TableLayoutPanel20B_1.Controls.Add(Me.Label20B_8, 4, 1)
        Me.TableLayoutPanel20B_1.Controls.Add(Me.NumericUpDown20B_1, 3, 0)
        Me.TableLayoutPanel20B_1.Controls.Add(Me.NumericUpDown20B_2, 3, 1)
        Me.TableLayoutPanel20B_1.Controls.Add(Me.NumericUpDown20B_3, 3, 2)
        Me.TableLayoutPanel20B_1.Controls.Add(Me.Label20B_1, 2, 0)
        Me.TableLayoutPanel20B_1.Controls.Add(Me.Label20B_2, 2, 1)
        Me.TableLayoutPanel20B_1.Controls.Add(Me.Label20B_3, 2, 2)
        Me.TableLayoutPanel20B_1.Controls.Add(Me.PictureBox20B_6, 1, 2)
        Me.TableLayoutPanel20B_1.Controls.Add(Me.PictureBox20B_5, 1, 1)
        Me.TableLayoutPanel20B_1.Controls.Add(Me.PictureBox20B_4, 1, 0)
        Me.TableLayoutPanel20B_1.Location = New System.Drawing.Point(11, 97)
        Me.TableLayoutPanel20B_1.Name = "TableLayoutPanel20B_1"
        Me.TableLayoutPanel20B_1.RowCount = 3
        Me.TableLayoutPanel20B_1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel20B_1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel20B_1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel20B_1.Size = New System.Drawing.Size(453, 68)
        Me.TableLayoutPanel20B_1.TabIndex = 30
        '
        'Label20B_7
        '
        Me.Label20B_7.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label20B_7.AutoSize = True
        Me.Label20B_7.Location = New System.Drawing.Point(292, 4)
        Me.Label20B_7.Name = "Label20B_7"
        Me.Label20B_7.Size = New System.Drawing.Size(64, 13)
        Me.Label20B_7.TabIndex = 186
        Me.Label20B_7.Text = "Label20B_7"
        Me.Label20B_7.UseMnemonic = False
        '
        'Label20B_8
        '
        Me.Label20B_8.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label20B_8.AutoSize = True
        Me.Label20B_8.Location = New System.Drawing.Point(292, 26)
        Me.Label20B_8.Name = "Label20B_8"
        Me.Label20B_8.Size = New System.Drawing.Size(64, 13)
        Me.Label20B_8.TabIndex = 181
        Me.Label20B_8.Text = "Label20B_8"
        Me.Label20B_8.UseMnemonic = False
        '
        'NumericUpDown20B_1
        '
        Me.NumericUpDown20B_1.Location = New System.Drawing.Point(208, 0)
        Me.NumericUpDown20B_1.Margin = New System.Windows.Forms.Padding(0)
        Me.NumericUpDown20B_1.Name = "NumericUpDown20B_1"
        Me.NumericUpDown20B_1.Size = New System.Drawing.Size(80, 20)
        Me.NumericUpDown20B_1.TabIndex = 14
        '
        'NumericUpDown20B_2
        '
        Me.NumericUpDown20B_2.Location = New System.Drawing.Point(208, 22)
        Me.NumericUpDown20B_2.Margin = New System.Windows.Forms.Padding(0)
        Me.NumericUpDown20B_2.Name = "NumericUpDown20B_2"
        Me.NumericUpDown20B_2.Size = New System.Drawing.Size(80, 20)
        Me.NumericUpDown20B_2.TabIndex = 16
        '
        'NumericUpDown20B_3
        '
        Me.NumericUpDown20B_3.Location = New System.Drawing.Point(208, 44)
        Me.NumericUpDown20B_3.Margin = New System.Windows.Forms.Padding(0)
        Me.NumericUpDown20B_3.Name = "NumericUpDown20B_3"
        Me.NumericUpDown20B_3.Size = New System.Drawing.Size(80, 20)
        Me.NumericUpDown20B_3.TabIndex = 18
        '
        'Label20B_1
        '
        Me.Label20B_1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label20B_1.AutoSize = True
        Me.Label20B_1.Location = New System.Drawing.Point(3, 4)
        Me.Label20B_1.Name = "Label20B_1"
        Me.Label20B_1.Size = New System.Drawing.Size(64, 13)
        Me.Label20B_1.TabIndex = 15
        Me.Label20B_1.Text = "Label20B_1"
        Me.Label20B_1.UseMnemonic = False
        '
        'Label20B_2
        '
        Me.Label20B_2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label20B_2.AutoSize = True
        Me.Label20B_2.Location = New System.Drawing.Point(3, 26)
        Me.Label20B_2.Name = "Label20B_2"
        Me.Label20B_2.Size = New System.Drawing.Size(64, 13)
        Me.Label20B_2.TabIndex = 17
        Me.Label20B_2.Text = "Label20B_2"
        Me.Label20B_2.UseMnemonic = False
        '
        'Label20B_3
        '
        Me.Label20B_3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label20B_3.AutoSize = True
        Me.Label20B_3.Location = New System.Drawing.Point(3, 49)
        Me.Label20B_3.Name = "Label20B_3"
        Me.Label20B_3.Size = New System.Drawing.Size(64, 13)
        Me.Label20B_3.TabIndex = 19
        Me.Label20B_3.Text = "Label20B_3"
        Me.Label20B_3.UseMnemonic = False
        '
        'PictureBox20B_6
        '
        Me.PictureBox20B_6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBox20B_6.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox20B_6.Location = New System.Drawing.Point(3, 48)
        Me.PictureBox20B_6.Name = "PictureBox20B_6"
        Me.PictureBox20B_6.Size = New System.Drawing.Size(1, 15)
        Me.PictureBox20B_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox20B_6.TabIndex = 179
        Me.PictureBox20B_6.TabStop = False
        '
        'PictureBox20B_5
        '
        Me.PictureBox20B_5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBox20B_5.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox20B_5.Location = New System.Drawing.Point(3, 25)
        Me.PictureBox20B_5.Name = "PictureBox20B_5"
        Me.PictureBox20B_5.Size = New System.Drawing.Size(1, 15)
        Me.PictureBox20B_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox20B_5.TabIndex = 178
        Me.PictureBox20B_5.TabStop = False
        '
        'PictureBox20B_4
        '
        Me.PictureBox20B_4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBox20B_4.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox20B_4.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox20B_4.Name = "PictureBox20B_4"
        Me.PictureBox20B_4.Size = New System.Drawing.Size(1, 15)
        Me.PictureBox20B_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox20B_4.TabIndex = 177
        Me.PictureBox20B_4.TabStop = False
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.Button39)
        Me.Panel13.Controls.Add(Me.Label138)
        Me.Panel13.Controls.Add(Me.PictureBox20)
        Me.Panel13.Controls.Add(Me.Label20B)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel13.Location = New System.Drawing.Point(0, 0)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(504, 32)
        Me.Panel13.TabIndex = 10
        '
        'Button39
        '
        Me.Button39.Image = My.Resources.Resources.help21
        Me.Button39.Location = New System.Drawing.Point(472, 0)
        Me.Button39.Name = "Button39"
        Me.Button39.Size = New System.Drawing.Size(32, 32)
        Me.Button39.TabIndex = 130
        Me.Button39.UseVisualStyleBackColor = True
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.BackColor = System.Drawing.Color.White
        Me.Label138.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label138.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label138.ForeColor = System.Drawing.Color.Red
        Me.Label138.Location = New System.Drawing.Point(3, 2)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(31, 15)
        Me.Label138.TabIndex = 0
        Me.Label138.Text = "20B"
        Me.Label138.Visible = False
        '
        'PictureBox20
        '
        Me.PictureBox20.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox20.Image = My.Resources.Resources.gear_information
        Me.PictureBox20.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox20.TabIndex = 1
        Me.PictureBox20.TabStop = False
        '
        'Label20B
        '
        Me.Label20B.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label20B.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label20B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20B.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label20B.Location = New System.Drawing.Point(0, 0)
        Me.Label20B.Name = "Label20B"
        Me.Label20B.Size = New System.Drawing.Size(504, 32)
        Me.Label20B.TabIndex = 2
        Me.Label20B.Text = "Label20B"
        Me.Label20B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FormImposta_ED
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(1588, 894)
        Me.Controls.Add(Me.Panel5B)
        Me.Controls.Add(Me.Panel4B)
        Me.Controls.Add(Me.Panel9B)
        Me.Controls.Add(Me.Panel8B)
        Me.Controls.Add(Me.Panel20B)
        Me.Controls.Add(Me.Panel10B)
    End Sub
End Class
