Partial Class FormImposta_ED
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormImposta_ED))
        CType(Me.PictureBox_CH3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_MAP_ch3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_ch3.SuspendLayout()
        CType(Me.Tb_an_3_y2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tb_an_3_y1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tb_an_3_x2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tb_an_3_x1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox_CH4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5B_8.SuspendLayout()
        CType(Me.PictureBox5B_8_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5B_8_1.SuspendLayout()
        CType(Me.NumericUpDown5B_8_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown5B_8_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown5B_8_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5B_7.SuspendLayout()
        Me.Panel5B_4.SuspendLayout()
        CType(Me.NumericUpDown5B_4_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5B_4_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5B_5.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel8.SuspendLayout()
        CType(Me.PictureBox27, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5B_12.SuspendLayout()
        CType(Me.PictureBox5B_12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6B.SuspendLayout()
        Me.GroupBox6B_1.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        Me.Panel20A.SuspendLayout()
        CType(Me.PictureBox20A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel11A.SuspendLayout()
        CType(Me.PictureBox11A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel10A.SuspendLayout()
        CType(Me.PictureBox10A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9A.SuspendLayout()
        CType(Me.PictureBox9A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8A.SuspendLayout()
        CType(Me.PictureBox8A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7A.SuspendLayout()
        CType(Me.PictureBox7A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6A.SuspendLayout()
        CType(Me.PictureBox6A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5A.SuspendLayout()
        CType(Me.PictureBox5A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4A.SuspendLayout()
        CType(Me.PictureBox4A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3A.SuspendLayout()
        CType(Me.PictureBox3A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2A.SuspendLayout()
        CType(Me.PictureBox2A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1A.SuspendLayout()
        CType(Me.PictureBox1A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8B.SuspendLayout()
        Me.Panel8B_1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox28, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7B.SuspendLayout()
        Me.GroupBox7B_1.SuspendLayout()
        Me.Panel31.SuspendLayout()
        CType(Me.PictureBox7B, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.Panel9B.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.PictureBox43, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.PictureBox10B_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel10B.SuspendLayout()
        Me.Panel11.SuspendLayout()
        CType(Me.PictureBox49, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel20B.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.GroupBox20B_2.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        CType(Me.PictureBox20B_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox20B_8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel8.SuspendLayout()
        CType(Me.PictureBox20B_9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel20B_2.SuspendLayout()
        CType(Me.PictureBox20B_10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown20B_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox20B_12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown20B_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown20B_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox20B_11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox20B_1.SuspendLayout()
        Me.TableLayoutPanel9.SuspendLayout()
        CType(Me.PictureBox20B_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox20B_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel10.SuspendLayout()
        CType(Me.PictureBox20B_3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel20B_1.SuspendLayout()
        CType(Me.NumericUpDown20B_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown20B_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown20B_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox20B_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox20B_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox20B_4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel13.SuspendLayout()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2B_1
        '
        Me.Label2B_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2B_1.AutoSize = True
        Me.Label2B_1.Location = New System.Drawing.Point(14, 46)
        Me.Label2B_1.Name = "Label2B_1"
        Me.Label2B_1.Size = New System.Drawing.Size(58, 13)
        Me.Label2B_1.TabIndex = 24
        Me.Label2B_1.Text = "Label2B_1"
        Me.Label2B_1.UseMnemonic = False
        '
        'GroupBox3B_2
        '
        Me.GroupBox3B_2.Controls.Add(Me.RadioButton3B_4)
        Me.GroupBox3B_2.Controls.Add(Me.RadioButton3B_3)
        Me.GroupBox3B_2.Location = New System.Drawing.Point(17, 230)
        Me.GroupBox3B_2.Name = "GroupBox3B_2"
        Me.GroupBox3B_2.Size = New System.Drawing.Size(307, 88)
        Me.GroupBox3B_2.TabIndex = 124
        Me.GroupBox3B_2.TabStop = False
        Me.GroupBox3B_2.Text = "GroupBox3B_2"
        '
        'RadioButton3B_4
        '
        Me.RadioButton3B_4.AutoSize = True
        Me.RadioButton3B_4.Location = New System.Drawing.Point(14, 50)
        Me.RadioButton3B_4.Name = "RadioButton3B_4"
        Me.RadioButton3B_4.Size = New System.Drawing.Size(109, 17)
        Me.RadioButton3B_4.TabIndex = 1
        Me.RadioButton3B_4.TabStop = True
        Me.RadioButton3B_4.Text = "RadioButton3B_4"
        Me.RadioButton3B_4.UseMnemonic = False
        Me.RadioButton3B_4.UseVisualStyleBackColor = True
        '
        'RadioButton3B_3
        '
        Me.RadioButton3B_3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RadioButton3B_3.AutoSize = True
        Me.RadioButton3B_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioButton3B_3.Location = New System.Drawing.Point(14, 27)
        Me.RadioButton3B_3.Name = "RadioButton3B_3"
        Me.RadioButton3B_3.Size = New System.Drawing.Size(109, 17)
        Me.RadioButton3B_3.TabIndex = 0
        Me.RadioButton3B_3.TabStop = True
        Me.RadioButton3B_3.Text = "RadioButton3B_3"
        Me.RadioButton3B_3.UseMnemonic = False
        Me.RadioButton3B_3.UseVisualStyleBackColor = True
        '
        'Label3B_1
        '
        Me.Label3B_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3B_1.AutoSize = True
        Me.Label3B_1.Location = New System.Drawing.Point(14, 46)
        Me.Label3B_1.Name = "Label3B_1"
        Me.Label3B_1.Size = New System.Drawing.Size(58, 13)
        Me.Label3B_1.TabIndex = 24
        Me.Label3B_1.Text = "Label3B_1"
        Me.Label3B_1.UseMnemonic = False
        '
        'ComboBox3B_1
        '
        Me.ComboBox3B_1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ComboBox3B_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3B_1.FormattingEnabled = True
        Me.ComboBox3B_1.Location = New System.Drawing.Point(31, 62)
        Me.ComboBox3B_1.Name = "ComboBox3B_1"
        Me.ComboBox3B_1.Size = New System.Drawing.Size(166, 21)
        Me.ComboBox3B_1.TabIndex = 1
        '
        'GroupBox3B_1
        '
        Me.GroupBox3B_1.Controls.Add(Me.RadioButton3B_2)
        Me.GroupBox3B_1.Controls.Add(Me.RadioButton3B_1)
        Me.GroupBox3B_1.Location = New System.Drawing.Point(17, 136)
        Me.GroupBox3B_1.Name = "GroupBox3B_1"
        Me.GroupBox3B_1.Size = New System.Drawing.Size(307, 88)
        Me.GroupBox3B_1.TabIndex = 123
        Me.GroupBox3B_1.TabStop = False
        Me.GroupBox3B_1.Text = "GroupBox3B_1"
        '
        'RadioButton3B_2
        '
        Me.RadioButton3B_2.AutoSize = True
        Me.RadioButton3B_2.Location = New System.Drawing.Point(14, 50)
        Me.RadioButton3B_2.Name = "RadioButton3B_2"
        Me.RadioButton3B_2.Size = New System.Drawing.Size(109, 17)
        Me.RadioButton3B_2.TabIndex = 1
        Me.RadioButton3B_2.TabStop = True
        Me.RadioButton3B_2.Text = "RadioButton3B_2"
        Me.RadioButton3B_2.UseMnemonic = False
        Me.RadioButton3B_2.UseVisualStyleBackColor = True
        '
        'RadioButton3B_1
        '
        Me.RadioButton3B_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RadioButton3B_1.AutoSize = True
        Me.RadioButton3B_1.Location = New System.Drawing.Point(14, 27)
        Me.RadioButton3B_1.Name = "RadioButton3B_1"
        Me.RadioButton3B_1.Size = New System.Drawing.Size(109, 17)
        Me.RadioButton3B_1.TabIndex = 0
        Me.RadioButton3B_1.TabStop = True
        Me.RadioButton3B_1.Text = "RadioButton3B_1"
        Me.RadioButton3B_1.UseMnemonic = False
        Me.RadioButton3B_1.UseVisualStyleBackColor = True
        '
        'comboBox2B_1
        '
        Me.comboBox2B_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboBox2B_1.FormattingEnabled = True
        Me.comboBox2B_1.Location = New System.Drawing.Point(31, 62)
        Me.comboBox2B_1.Name = "comboBox2B_1"
        Me.comboBox2B_1.Size = New System.Drawing.Size(166, 21)
        Me.comboBox2B_1.TabIndex = 1
        '
        'TextBox2B_1
        '
        Me.TextBox2B_1.Location = New System.Drawing.Point(31, 199)
        Me.TextBox2B_1.MaxLength = 20
        Me.TextBox2B_1.Name = "TextBox2B_1"
        Me.TextBox2B_1.Size = New System.Drawing.Size(166, 20)
        Me.TextBox2B_1.TabIndex = 26
        '
        'Label2B_3
        '
        Me.Label2B_3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2B_3.AutoSize = True
        Me.Label2B_3.Location = New System.Drawing.Point(14, 222)
        Me.Label2B_3.Name = "Label2B_3"
        Me.Label2B_3.Size = New System.Drawing.Size(58, 13)
        Me.Label2B_3.TabIndex = 24
        Me.Label2B_3.Text = "Label2B_3"
        Me.Label2B_3.UseMnemonic = False
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "about.png")
        Me.ImageList1.Images.SetKeyName(1, "form_blue.png")
        Me.ImageList1.Images.SetKeyName(2, "wrench.png")
        Me.ImageList1.Images.SetKeyName(3, "Wireless-icon24x24.png")
        Me.ImageList1.Images.SetKeyName(4, "disk_blue.png")
        Me.ImageList1.Images.SetKeyName(5, "magic-wand.png")
        Me.ImageList1.Images.SetKeyName(6, "line-chart.png")
        Me.ImageList1.Images.SetKeyName(7, "import1.png")
        '
        'Label2B_2
        '
        Me.Label2B_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2B_2.AutoSize = True
        Me.Label2B_2.Location = New System.Drawing.Point(14, 183)
        Me.Label2B_2.Name = "Label2B_2"
        Me.Label2B_2.Size = New System.Drawing.Size(58, 13)
        Me.Label2B_2.TabIndex = 24
        Me.Label2B_2.Text = "Label2B_2"
        Me.Label2B_2.UseMnemonic = False
        '
        'TextBox2B_2
        '
        Me.TextBox2B_2.Location = New System.Drawing.Point(31, 238)
        Me.TextBox2B_2.MaxLength = 10
        Me.TextBox2B_2.Name = "TextBox2B_2"
        Me.TextBox2B_2.Size = New System.Drawing.Size(166, 20)
        Me.TextBox2B_2.TabIndex = 26
        '
        'Label3B_2
        '
        Me.Label3B_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3B_2.AutoSize = True
        Me.Label3B_2.Location = New System.Drawing.Point(14, 86)
        Me.Label3B_2.Name = "Label3B_2"
        Me.Label3B_2.Size = New System.Drawing.Size(58, 13)
        Me.Label3B_2.TabIndex = 27
        Me.Label3B_2.Text = "Label3B_2"
        Me.Label3B_2.UseMnemonic = False
        '
        'ComboBox3B_2
        '
        Me.ComboBox3B_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3B_2.FormattingEnabled = True
        Me.ComboBox3B_2.Location = New System.Drawing.Point(31, 102)
        Me.ComboBox3B_2.Name = "ComboBox3B_2"
        Me.ComboBox3B_2.Size = New System.Drawing.Size(166, 21)
        Me.ComboBox3B_2.TabIndex = 28
        '
        'Label2B_4
        '
        Me.Label2B_4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2B_4.AutoSize = True
        Me.Label2B_4.Location = New System.Drawing.Point(14, 261)
        Me.Label2B_4.Name = "Label2B_4"
        Me.Label2B_4.Size = New System.Drawing.Size(58, 13)
        Me.Label2B_4.TabIndex = 30
        Me.Label2B_4.Text = "Label2B_4"
        Me.Label2B_4.UseMnemonic = False
        '
        'Label4B_3T
        '
        Me.Label4B_3T.AutoSize = True
        Me.Label4B_3T.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4B_3T.Location = New System.Drawing.Point(357, 84)
        Me.Label4B_3T.Name = "Label4B_3T"
        Me.Label4B_3T.Size = New System.Drawing.Size(75, 13)
        Me.Label4B_3T.TabIndex = 113
        Me.Label4B_3T.Text = "Label4B_3T"
        Me.Label4B_3T.UseMnemonic = False
        '
        'Label4B_2T
        '
        Me.Label4B_2T.AutoSize = True
        Me.Label4B_2T.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4B_2T.Location = New System.Drawing.Point(211, 84)
        Me.Label4B_2T.Name = "Label4B_2T"
        Me.Label4B_2T.Size = New System.Drawing.Size(75, 13)
        Me.Label4B_2T.TabIndex = 106
        Me.Label4B_2T.Text = "Label4B_2T"
        Me.Label4B_2T.UseMnemonic = False
        '
        'Panel40
        '
        Me.Panel40.Controls.Add(Me.Label5B_6)
        Me.Panel40.Controls.Add(Me.PictureBox21)
        Me.Panel40.Location = New System.Drawing.Point(22, 332)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Size = New System.Drawing.Size(457, 53)
        Me.Panel40.TabIndex = 134
        '
        'Label5B_6
        '
        Me.Label5B_6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5B_6.Location = New System.Drawing.Point(48, 0)
        Me.Label5B_6.Margin = New System.Windows.Forms.Padding(0)
        Me.Label5B_6.Name = "Label5B_6"
        Me.Label5B_6.Padding = New System.Windows.Forms.Padding(3)
        Me.Label5B_6.Size = New System.Drawing.Size(409, 53)
        Me.Label5B_6.TabIndex = 14
        Me.Label5B_6.Text = "Label5B_6"
        '
        'PictureBox21
        '
        Me.PictureBox21.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox21.Image = My.Resources.Resources.warning
        Me.PictureBox21.InitialImage = Nothing
        Me.PictureBox21.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox21.Name = "PictureBox21"
        Me.PictureBox21.Size = New System.Drawing.Size(48, 53)
        Me.PictureBox21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox21.TabIndex = 11
        Me.PictureBox21.TabStop = False
        '
        'GroupBox5B_1
        '
        Me.GroupBox5B_1.Controls.Add(Me.RadioButton5B_2)
        Me.GroupBox5B_1.Controls.Add(Me.RadioButton5B_1)
        Me.GroupBox5B_1.Controls.Add(Me.PictureBox5B_1)
        Me.GroupBox5B_1.Location = New System.Drawing.Point(20, 24)
        Me.GroupBox5B_1.Name = "GroupBox5B_1"
        Me.GroupBox5B_1.Size = New System.Drawing.Size(457, 66)
        Me.GroupBox5B_1.TabIndex = 131
        Me.GroupBox5B_1.TabStop = False
        Me.GroupBox5B_1.Text = "GroupBox5B_1"
        '
        'RadioButton5B_2
        '
        Me.RadioButton5B_2.AutoSize = True
        Me.RadioButton5B_2.Location = New System.Drawing.Point(44, 41)
        Me.RadioButton5B_2.Name = "RadioButton5B_2"
        Me.RadioButton5B_2.Size = New System.Drawing.Size(109, 17)
        Me.RadioButton5B_2.TabIndex = 1
        Me.RadioButton5B_2.TabStop = True
        Me.RadioButton5B_2.Text = "RadioButton5B_2"
        Me.RadioButton5B_2.UseVisualStyleBackColor = True
        '
        'RadioButton5B_1
        '
        Me.RadioButton5B_1.AutoSize = True
        Me.RadioButton5B_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioButton5B_1.Location = New System.Drawing.Point(44, 19)
        Me.RadioButton5B_1.Name = "RadioButton5B_1"
        Me.RadioButton5B_1.Size = New System.Drawing.Size(109, 17)
        Me.RadioButton5B_1.TabIndex = 0
        Me.RadioButton5B_1.TabStop = True
        Me.RadioButton5B_1.Text = "RadioButton5B_1"
        Me.RadioButton5B_1.UseVisualStyleBackColor = True
        '
        'PictureBox5B_1
        '
        Me.PictureBox5B_1.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox5B_1.Location = New System.Drawing.Point(6, 27)
        Me.PictureBox5B_1.Name = "PictureBox5B_1"
        Me.PictureBox5B_1.Size = New System.Drawing.Size(21, 21)
        Me.PictureBox5B_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5B_1.TabIndex = 121
        Me.PictureBox5B_1.TabStop = False
        '
        'RichTextBox6B_1
        '
        Me.RichTextBox6B_1.BackColor = System.Drawing.Color.White
        Me.RichTextBox6B_1.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox6B_1.Location = New System.Drawing.Point(6, 137)
        Me.RichTextBox6B_1.Name = "RichTextBox6B_1"
        Me.RichTextBox6B_1.ReadOnly = True
        Me.RichTextBox6B_1.Size = New System.Drawing.Size(481, 180)
        Me.RichTextBox6B_1.TabIndex = 112
        Me.RichTextBox6B_1.Text = ""
        Me.RichTextBox6B_1.WordWrap = False
        '
        'Label6B_3
        '
        Me.Label6B_3.Location = New System.Drawing.Point(248, 115)
        Me.Label6B_3.Name = "Label6B_3"
        Me.Label6B_3.Size = New System.Drawing.Size(45, 13)
        Me.Label6B_3.TabIndex = 111
        Me.Label6B_3.Text = "Label6B_3"
        Me.Label6B_3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label6B_3.UseMnemonic = False
        '
        'DateTimePicker6B_4
        '
        Me.DateTimePicker6B_4.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker6B_4.Location = New System.Drawing.Point(396, 111)
        Me.DateTimePicker6B_4.Name = "DateTimePicker6B_4"
        Me.DateTimePicker6B_4.ShowUpDown = True
        Me.DateTimePicker6B_4.Size = New System.Drawing.Size(91, 20)
        Me.DateTimePicker6B_4.TabIndex = 110
        '
        'DateTimePicker6B_3
        '
        Me.DateTimePicker6B_3.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker6B_3.Location = New System.Drawing.Point(299, 111)
        Me.DateTimePicker6B_3.Name = "DateTimePicker6B_3"
        Me.DateTimePicker6B_3.Size = New System.Drawing.Size(91, 20)
        Me.DateTimePicker6B_3.TabIndex = 109
        '
        'Label6B_2
        '
        Me.Label6B_2.Location = New System.Drawing.Point(5, 115)
        Me.Label6B_2.Name = "Label6B_2"
        Me.Label6B_2.Size = New System.Drawing.Size(45, 13)
        Me.Label6B_2.TabIndex = 108
        Me.Label6B_2.Text = "Label6B_2"
        Me.Label6B_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label6B_2.UseMnemonic = False
        '
        'Button6B_1
        '
        Me.Button6B_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button6B_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button6B_1.Image = My.Resources.Resources.import1
        Me.Button6B_1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button6B_1.Location = New System.Drawing.Point(407, 373)
        Me.Button6B_1.Name = "Button6B_1"
        Me.Button6B_1.Size = New System.Drawing.Size(80, 32)
        Me.Button6B_1.TabIndex = 106
        Me.Button6B_1.Text = "Button6B_1"
        Me.Button6B_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button6B_1.UseMnemonic = False
        Me.Button6B_1.UseVisualStyleBackColor = True
        '
        'DateTimePicker6B_2
        '
        Me.DateTimePicker6B_2.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker6B_2.Location = New System.Drawing.Point(153, 111)
        Me.DateTimePicker6B_2.Name = "DateTimePicker6B_2"
        Me.DateTimePicker6B_2.ShowUpDown = True
        Me.DateTimePicker6B_2.Size = New System.Drawing.Size(91, 20)
        Me.DateTimePicker6B_2.TabIndex = 2
        '
        'DateTimePicker6B_1
        '
        Me.DateTimePicker6B_1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker6B_1.Location = New System.Drawing.Point(56, 111)
        Me.DateTimePicker6B_1.Name = "DateTimePicker6B_1"
        Me.DateTimePicker6B_1.Size = New System.Drawing.Size(91, 20)
        Me.DateTimePicker6B_1.TabIndex = 1
        '
        'Button_Exit
        '
        Me.Button_Exit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Exit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Exit.Image = My.Resources.Resources.exit5
        Me.Button_Exit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Exit.Location = New System.Drawing.Point(590, 835)
        Me.Button_Exit.Name = "Button_Exit"
        Me.Button_Exit.Size = New System.Drawing.Size(90, 32)
        Me.Button_Exit.TabIndex = 105
        Me.Button_Exit.Text = "Cancel"
        Me.Button_Exit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Exit.UseMnemonic = False
        Me.Button_Exit.UseVisualStyleBackColor = True
        '
        'Button_Apply
        '
        Me.Button_Apply.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Apply.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Apply.Image = My.Resources.Resources.book_blue_next1
        Me.Button_Apply.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Apply.Location = New System.Drawing.Point(494, 835)
        Me.Button_Apply.Name = "Button_Apply"
        Me.Button_Apply.Size = New System.Drawing.Size(90, 32)
        Me.Button_Apply.TabIndex = 104
        Me.Button_Apply.Text = "Apply"
        Me.Button_Apply.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Apply.UseMnemonic = False
        Me.Button_Apply.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 1
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.01715!))
        Me.TableLayoutPanel6.Controls.Add(Me.RadioButton1, 0, 0)
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 2
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel6.TabIndex = 0
        '
        'RadioButton1
        '
        Me.RadioButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(90, 14)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "RadioButton1"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(3, 10)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(90, 1)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "RadioButton2"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "about.png")
        Me.ImageList2.Images.SetKeyName(1, "form_blue.png")
        Me.ImageList2.Images.SetKeyName(2, "wrench.png")
        Me.ImageList2.Images.SetKeyName(3, "Wireless-icon24x24.png")
        Me.ImageList2.Images.SetKeyName(4, "disk_blue.png")
        Me.ImageList2.Images.SetKeyName(5, "magic-wand.png")
        Me.ImageList2.Images.SetKeyName(6, "line-chart.png")
        Me.ImageList2.Images.SetKeyName(7, "import1.png")
        '
        'Panel1B
        '
        Me.Panel1B.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1B.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel1B.Controls.Add(Me.Panel24)
        Me.Panel1B.Location = New System.Drawing.Point(1217, 228)
        Me.Panel1B.Name = "Panel1B"
        Me.Panel1B.Size = New System.Drawing.Size(506, 425)
        Me.Panel1B.TabIndex = 107
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 38.9899!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 61.0101!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_20B, 1, 17)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_20A, 0, 17)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_17B, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_17A, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_1B, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_1A, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_3A, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_4A, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_5B, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_5A, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_6A, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_7A, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_8A, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_9A, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_10A, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_11A, 0, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_12A, 0, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_13A, 0, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_14A, 0, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_15A, 0, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_3B, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_4B, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_6B, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_7B, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_8B, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_9B, 1, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_10B, 1, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_11B, 1, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_12B, 1, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_13B, 1, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_14B, 1, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_15B, 1, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_18A, 0, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_19A, 0, 16)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_18B, 1, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_19B, 1, 16)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(4, 37)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 18
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(496, 381)
        Me.TableLayoutPanel1.TabIndex = 11
        '
        'Label1B_20B
        '
        Me.Label1B_20B.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_20B.AutoSize = True
        Me.Label1B_20B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_20B.Location = New System.Drawing.Point(197, 362)
        Me.Label1B_20B.Name = "Label1B_20B"
        Me.Label1B_20B.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_20B.TabIndex = 137
        Me.Label1B_20B.Text = "Label1B_20B"
        Me.Label1B_20B.UseMnemonic = False
        '
        'Label1B_20A
        '
        Me.Label1B_20A.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_20A.AutoSize = True
        Me.Label1B_20A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_20A.Location = New System.Drawing.Point(4, 362)
        Me.Label1B_20A.Name = "Label1B_20A"
        Me.Label1B_20A.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_20A.TabIndex = 137
        Me.Label1B_20A.Text = "Label1B_20A"
        Me.Label1B_20A.UseMnemonic = False
        '
        'Label1B_17B
        '
        Me.Label1B_17B.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_17B.AutoSize = True
        Me.Label1B_17B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_17B.Location = New System.Drawing.Point(197, 4)
        Me.Label1B_17B.Name = "Label1B_17B"
        Me.Label1B_17B.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_17B.TabIndex = 123
        Me.Label1B_17B.Text = "Label1B_17B"
        Me.Label1B_17B.UseMnemonic = False
        '
        'Label1B_17A
        '
        Me.Label1B_17A.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_17A.AutoSize = True
        Me.Label1B_17A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_17A.Location = New System.Drawing.Point(4, 4)
        Me.Label1B_17A.Name = "Label1B_17A"
        Me.Label1B_17A.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_17A.TabIndex = 123
        Me.Label1B_17A.Text = "Label1B_17A"
        Me.Label1B_17A.UseMnemonic = False
        '
        'Label1B_1B
        '
        Me.Label1B_1B.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_1B.AutoSize = True
        Me.Label1B_1B.Location = New System.Drawing.Point(197, 25)
        Me.Label1B_1B.Name = "Label1B_1B"
        Me.Label1B_1B.Size = New System.Drawing.Size(65, 13)
        Me.Label1B_1B.TabIndex = 8
        Me.Label1B_1B.Text = "Label1B_1B"
        Me.Label1B_1B.UseMnemonic = False
        '
        'Label1B_1A
        '
        Me.Label1B_1A.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_1A.AutoSize = True
        Me.Label1B_1A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_1A.Location = New System.Drawing.Point(4, 25)
        Me.Label1B_1A.Name = "Label1B_1A"
        Me.Label1B_1A.Size = New System.Drawing.Size(65, 13)
        Me.Label1B_1A.TabIndex = 0
        Me.Label1B_1A.Text = "Label1B_1A"
        Me.Label1B_1A.UseMnemonic = False
        '
        'Label1B_3A
        '
        Me.Label1B_3A.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_3A.AutoSize = True
        Me.Label1B_3A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_3A.Location = New System.Drawing.Point(4, 46)
        Me.Label1B_3A.Name = "Label1B_3A"
        Me.Label1B_3A.Size = New System.Drawing.Size(65, 13)
        Me.Label1B_3A.TabIndex = 2
        Me.Label1B_3A.Text = "Label1B_3A"
        Me.Label1B_3A.UseMnemonic = False
        '
        'Label1B_4A
        '
        Me.Label1B_4A.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_4A.AutoSize = True
        Me.Label1B_4A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_4A.Location = New System.Drawing.Point(4, 67)
        Me.Label1B_4A.Name = "Label1B_4A"
        Me.Label1B_4A.Size = New System.Drawing.Size(65, 13)
        Me.Label1B_4A.TabIndex = 3
        Me.Label1B_4A.Text = "Label1B_4A"
        Me.Label1B_4A.UseMnemonic = False
        '
        'Label1B_5B
        '
        Me.Label1B_5B.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_5B.AutoSize = True
        Me.Label1B_5B.Location = New System.Drawing.Point(197, 88)
        Me.Label1B_5B.Name = "Label1B_5B"
        Me.Label1B_5B.Size = New System.Drawing.Size(65, 13)
        Me.Label1B_5B.TabIndex = 12
        Me.Label1B_5B.Text = "Label1B_5B"
        Me.Label1B_5B.UseMnemonic = False
        '
        'Label1B_5A
        '
        Me.Label1B_5A.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_5A.AutoSize = True
        Me.Label1B_5A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_5A.Location = New System.Drawing.Point(4, 88)
        Me.Label1B_5A.Name = "Label1B_5A"
        Me.Label1B_5A.Size = New System.Drawing.Size(65, 13)
        Me.Label1B_5A.TabIndex = 4
        Me.Label1B_5A.Text = "Label1B_5A"
        Me.Label1B_5A.UseMnemonic = False
        '
        'Label1B_6A
        '
        Me.Label1B_6A.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_6A.AutoSize = True
        Me.Label1B_6A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_6A.Location = New System.Drawing.Point(4, 109)
        Me.Label1B_6A.Name = "Label1B_6A"
        Me.Label1B_6A.Size = New System.Drawing.Size(65, 13)
        Me.Label1B_6A.TabIndex = 5
        Me.Label1B_6A.Text = "Label1B_6A"
        Me.Label1B_6A.UseMnemonic = False
        '
        'Label1B_7A
        '
        Me.Label1B_7A.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_7A.AutoSize = True
        Me.Label1B_7A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_7A.Location = New System.Drawing.Point(4, 130)
        Me.Label1B_7A.Name = "Label1B_7A"
        Me.Label1B_7A.Size = New System.Drawing.Size(65, 13)
        Me.Label1B_7A.TabIndex = 6
        Me.Label1B_7A.Text = "Label1B_7A"
        Me.Label1B_7A.UseMnemonic = False
        '
        'Label1B_8A
        '
        Me.Label1B_8A.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_8A.AutoSize = True
        Me.Label1B_8A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_8A.Location = New System.Drawing.Point(4, 151)
        Me.Label1B_8A.Name = "Label1B_8A"
        Me.Label1B_8A.Size = New System.Drawing.Size(65, 13)
        Me.Label1B_8A.TabIndex = 7
        Me.Label1B_8A.Text = "Label1B_8A"
        Me.Label1B_8A.UseMnemonic = False
        '
        'Label1B_9A
        '
        Me.Label1B_9A.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_9A.AutoSize = True
        Me.Label1B_9A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_9A.Location = New System.Drawing.Point(4, 172)
        Me.Label1B_9A.Name = "Label1B_9A"
        Me.Label1B_9A.Size = New System.Drawing.Size(65, 13)
        Me.Label1B_9A.TabIndex = 16
        Me.Label1B_9A.Text = "Label1B_9A"
        Me.Label1B_9A.UseMnemonic = False
        '
        'Label1B_10A
        '
        Me.Label1B_10A.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_10A.AutoSize = True
        Me.Label1B_10A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_10A.Location = New System.Drawing.Point(4, 193)
        Me.Label1B_10A.Name = "Label1B_10A"
        Me.Label1B_10A.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_10A.TabIndex = 17
        Me.Label1B_10A.Text = "Label1B_10A"
        Me.Label1B_10A.UseMnemonic = False
        '
        'Label1B_11A
        '
        Me.Label1B_11A.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_11A.AutoSize = True
        Me.Label1B_11A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_11A.Location = New System.Drawing.Point(4, 214)
        Me.Label1B_11A.Name = "Label1B_11A"
        Me.Label1B_11A.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_11A.TabIndex = 18
        Me.Label1B_11A.Text = "Label1B_11A"
        Me.Label1B_11A.UseMnemonic = False
        '
        'Label1B_12A
        '
        Me.Label1B_12A.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_12A.AutoSize = True
        Me.Label1B_12A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_12A.Location = New System.Drawing.Point(4, 235)
        Me.Label1B_12A.Name = "Label1B_12A"
        Me.Label1B_12A.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_12A.TabIndex = 19
        Me.Label1B_12A.Text = "Label1B_12A"
        Me.Label1B_12A.UseMnemonic = False
        '
        'Label1B_13A
        '
        Me.Label1B_13A.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_13A.AutoSize = True
        Me.Label1B_13A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_13A.Location = New System.Drawing.Point(4, 256)
        Me.Label1B_13A.Name = "Label1B_13A"
        Me.Label1B_13A.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_13A.TabIndex = 20
        Me.Label1B_13A.Text = "Label1B_13A"
        Me.Label1B_13A.UseMnemonic = False
        '
        'Label1B_14A
        '
        Me.Label1B_14A.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_14A.AutoSize = True
        Me.Label1B_14A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_14A.Location = New System.Drawing.Point(4, 277)
        Me.Label1B_14A.Name = "Label1B_14A"
        Me.Label1B_14A.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_14A.TabIndex = 21
        Me.Label1B_14A.Text = "Label1B_14A"
        Me.Label1B_14A.UseMnemonic = False
        '
        'Label1B_15A
        '
        Me.Label1B_15A.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_15A.AutoSize = True
        Me.Label1B_15A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_15A.Location = New System.Drawing.Point(4, 298)
        Me.Label1B_15A.Name = "Label1B_15A"
        Me.Label1B_15A.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_15A.TabIndex = 22
        Me.Label1B_15A.Text = "Label1B_15A"
        Me.Label1B_15A.UseMnemonic = False
        '
        'Label1B_3B
        '
        Me.Label1B_3B.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_3B.AutoSize = True
        Me.Label1B_3B.Location = New System.Drawing.Point(197, 46)
        Me.Label1B_3B.Name = "Label1B_3B"
        Me.Label1B_3B.Size = New System.Drawing.Size(65, 13)
        Me.Label1B_3B.TabIndex = 10
        Me.Label1B_3B.Text = "Label1B_3B"
        Me.Label1B_3B.UseMnemonic = False
        '
        'Label1B_4B
        '
        Me.Label1B_4B.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_4B.AutoSize = True
        Me.Label1B_4B.Location = New System.Drawing.Point(197, 67)
        Me.Label1B_4B.Name = "Label1B_4B"
        Me.Label1B_4B.Size = New System.Drawing.Size(65, 13)
        Me.Label1B_4B.TabIndex = 11
        Me.Label1B_4B.Text = "Label1B_4B"
        Me.Label1B_4B.UseMnemonic = False
        '
        'Label1B_6B
        '
        Me.Label1B_6B.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_6B.AutoSize = True
        Me.Label1B_6B.Location = New System.Drawing.Point(197, 109)
        Me.Label1B_6B.Name = "Label1B_6B"
        Me.Label1B_6B.Size = New System.Drawing.Size(65, 13)
        Me.Label1B_6B.TabIndex = 13
        Me.Label1B_6B.Text = "Label1B_6B"
        Me.Label1B_6B.UseMnemonic = False
        '
        'Label1B_7B
        '
        Me.Label1B_7B.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_7B.AutoSize = True
        Me.Label1B_7B.Location = New System.Drawing.Point(197, 130)
        Me.Label1B_7B.Name = "Label1B_7B"
        Me.Label1B_7B.Size = New System.Drawing.Size(65, 13)
        Me.Label1B_7B.TabIndex = 14
        Me.Label1B_7B.Text = "Label1B_7B"
        Me.Label1B_7B.UseMnemonic = False
        '
        'Label1B_8B
        '
        Me.Label1B_8B.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_8B.AutoSize = True
        Me.Label1B_8B.Location = New System.Drawing.Point(197, 151)
        Me.Label1B_8B.Name = "Label1B_8B"
        Me.Label1B_8B.Size = New System.Drawing.Size(65, 13)
        Me.Label1B_8B.TabIndex = 15
        Me.Label1B_8B.Text = "Label1B_8B"
        Me.Label1B_8B.UseMnemonic = False
        '
        'Label1B_9B
        '
        Me.Label1B_9B.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_9B.AutoSize = True
        Me.Label1B_9B.Location = New System.Drawing.Point(197, 172)
        Me.Label1B_9B.Name = "Label1B_9B"
        Me.Label1B_9B.Size = New System.Drawing.Size(65, 13)
        Me.Label1B_9B.TabIndex = 27
        Me.Label1B_9B.Text = "Label1B_9B"
        Me.Label1B_9B.UseMnemonic = False
        '
        'Label1B_10B
        '
        Me.Label1B_10B.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_10B.AutoSize = True
        Me.Label1B_10B.Location = New System.Drawing.Point(197, 193)
        Me.Label1B_10B.Name = "Label1B_10B"
        Me.Label1B_10B.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_10B.TabIndex = 28
        Me.Label1B_10B.Text = "Label1B_10B"
        Me.Label1B_10B.UseMnemonic = False
        '
        'Label1B_11B
        '
        Me.Label1B_11B.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_11B.AutoSize = True
        Me.Label1B_11B.Location = New System.Drawing.Point(197, 214)
        Me.Label1B_11B.Name = "Label1B_11B"
        Me.Label1B_11B.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_11B.TabIndex = 29
        Me.Label1B_11B.Text = "Label1B_11B"
        Me.Label1B_11B.UseMnemonic = False
        '
        'Label1B_12B
        '
        Me.Label1B_12B.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_12B.AutoSize = True
        Me.Label1B_12B.Location = New System.Drawing.Point(197, 235)
        Me.Label1B_12B.Name = "Label1B_12B"
        Me.Label1B_12B.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_12B.TabIndex = 30
        Me.Label1B_12B.Text = "Label1B_12B"
        Me.Label1B_12B.UseMnemonic = False
        '
        'Label1B_13B
        '
        Me.Label1B_13B.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_13B.AutoSize = True
        Me.Label1B_13B.Location = New System.Drawing.Point(197, 256)
        Me.Label1B_13B.Name = "Label1B_13B"
        Me.Label1B_13B.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_13B.TabIndex = 31
        Me.Label1B_13B.Text = "Label1B_13B"
        Me.Label1B_13B.UseMnemonic = False
        '
        'Label1B_14B
        '
        Me.Label1B_14B.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_14B.AutoSize = True
        Me.Label1B_14B.Location = New System.Drawing.Point(197, 277)
        Me.Label1B_14B.Name = "Label1B_14B"
        Me.Label1B_14B.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_14B.TabIndex = 32
        Me.Label1B_14B.Text = "Label1B_14B"
        Me.Label1B_14B.UseMnemonic = False
        '
        'Label1B_15B
        '
        Me.Label1B_15B.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_15B.AutoSize = True
        Me.Label1B_15B.Location = New System.Drawing.Point(197, 298)
        Me.Label1B_15B.Name = "Label1B_15B"
        Me.Label1B_15B.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_15B.TabIndex = 33
        Me.Label1B_15B.Text = "Label1B_15B"
        Me.Label1B_15B.UseMnemonic = False
        '
        'Label1B_18A
        '
        Me.Label1B_18A.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_18A.AutoSize = True
        Me.Label1B_18A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_18A.Location = New System.Drawing.Point(4, 319)
        Me.Label1B_18A.Name = "Label1B_18A"
        Me.Label1B_18A.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_18A.TabIndex = 123
        Me.Label1B_18A.Text = "Label1B_18A"
        Me.Label1B_18A.UseMnemonic = False
        '
        'Label1B_19A
        '
        Me.Label1B_19A.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_19A.AutoSize = True
        Me.Label1B_19A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_19A.Location = New System.Drawing.Point(4, 340)
        Me.Label1B_19A.Name = "Label1B_19A"
        Me.Label1B_19A.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_19A.TabIndex = 136
        Me.Label1B_19A.Text = "Label1B_19A"
        Me.Label1B_19A.UseMnemonic = False
        '
        'Label1B_18B
        '
        Me.Label1B_18B.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_18B.AutoSize = True
        Me.Label1B_18B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_18B.Location = New System.Drawing.Point(197, 319)
        Me.Label1B_18B.Name = "Label1B_18B"
        Me.Label1B_18B.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_18B.TabIndex = 124
        Me.Label1B_18B.Text = "Label1B_18B"
        Me.Label1B_18B.UseMnemonic = False
        '
        'Label1B_19B
        '
        Me.Label1B_19B.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_19B.AutoSize = True
        Me.Label1B_19B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_19B.Location = New System.Drawing.Point(197, 340)
        Me.Label1B_19B.Name = "Label1B_19B"
        Me.Label1B_19B.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_19B.TabIndex = 136
        Me.Label1B_19B.Text = "Label1B_19B"
        Me.Label1B_19B.UseMnemonic = False
        '
        'Panel24
        '
        Me.Panel24.Controls.Add(Me.Button3)
        Me.Panel24.Controls.Add(Me.Label65)
        Me.Panel24.Controls.Add(Me.PictureBox24)
        Me.Panel24.Controls.Add(Me.Label1B)
        Me.Panel24.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel24.Location = New System.Drawing.Point(0, 0)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(504, 32)
        Me.Panel24.TabIndex = 10
        '
        'Button3
        '
        Me.Button3.Image = My.Resources.Resources.help21
        Me.Button3.Location = New System.Drawing.Point(472, 0)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(32, 32)
        Me.Button3.TabIndex = 130
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.BackColor = System.Drawing.Color.White
        Me.Label65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.Red
        Me.Label65.Location = New System.Drawing.Point(3, 2)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(24, 15)
        Me.Label65.TabIndex = 0
        Me.Label65.Text = "1B"
        Me.Label65.Visible = False
        '
        'PictureBox24
        '
        Me.PictureBox24.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox24.Image = My.Resources.Resources.about
        Me.PictureBox24.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox24.Name = "PictureBox24"
        Me.PictureBox24.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox24.TabIndex = 1
        Me.PictureBox24.TabStop = False
        '
        'Label1B
        '
        Me.Label1B.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label1B.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label1B.Location = New System.Drawing.Point(0, 0)
        Me.Label1B.Name = "Label1B"
        Me.Label1B.Size = New System.Drawing.Size(504, 32)
        Me.Label1B.TabIndex = 2
        Me.Label1B.Text = "Label1B"
        Me.Label1B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label1B.UseMnemonic = False
        '
        'Panel2B
        '
        Me.Panel2B.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2B.Controls.Add(Me.PictureBox2B_6W)
        Me.Panel2B.Controls.Add(Me.PictureBox2B_6)
        Me.Panel2B.Controls.Add(Me.CheckBox2B_1)
        Me.Panel2B.Controls.Add(Me.Button2B_2)
        Me.Panel2B.Controls.Add(Me.Label2B_5)
        Me.Panel2B.Controls.Add(Me.PictureBox2B_4W)
        Me.Panel2B.Controls.Add(Me.PictureBox2B_3W)
        Me.Panel2B.Controls.Add(Me.PictureBox2B_2W)
        Me.Panel2B.Controls.Add(Me.PictureBox2B_1W)
        Me.Panel2B.Controls.Add(Me.PictureBox2B_5W)
        Me.Panel2B.Controls.Add(Me.PictureBox2B_5)
        Me.Panel2B.Controls.Add(Me.GroupBox2B_2)
        Me.Panel2B.Controls.Add(Me.Button4)
        Me.Panel2B.Controls.Add(Me.PictureBox2B_4)
        Me.Panel2B.Controls.Add(Me.PictureBox2B_3)
        Me.Panel2B.Controls.Add(Me.PictureBox2B_2)
        Me.Panel2B.Controls.Add(Me.PictureBox2B_1)
        Me.Panel2B.Controls.Add(Me.Button2B_1)
        Me.Panel2B.Controls.Add(Me.GroupBox2B_1)
        Me.Panel2B.Controls.Add(Me.Panel30)
        Me.Panel2B.Controls.Add(Me.Label2B_4)
        Me.Panel2B.Controls.Add(Me.TextBox2B_2)
        Me.Panel2B.Controls.Add(Me.Label2B_3)
        Me.Panel2B.Controls.Add(Me.TextBox2B_1)
        Me.Panel2B.Controls.Add(Me.Label2B_2)
        Me.Panel2B.Controls.Add(Me.comboBox2B_1)
        Me.Panel2B.Controls.Add(Me.Label2B_1)
        Me.Panel2B.Location = New System.Drawing.Point(958, 450)
        Me.Panel2B.Name = "Panel2B"
        Me.Panel2B.Size = New System.Drawing.Size(506, 425)
        Me.Panel2B.TabIndex = 108
        '
        'PictureBox2B_6W
        '
        Me.PictureBox2B_6W.Image = My.Resources.Resources.warning4
        Me.PictureBox2B_6W.Location = New System.Drawing.Point(354, 161)
        Me.PictureBox2B_6W.Name = "PictureBox2B_6W"
        Me.PictureBox2B_6W.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox2B_6W.TabIndex = 144
        Me.PictureBox2B_6W.TabStop = False
        '
        'PictureBox2B_6
        '
        Me.PictureBox2B_6.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox2B_6.Location = New System.Drawing.Point(354, 161)
        Me.PictureBox2B_6.Name = "PictureBox2B_6"
        Me.PictureBox2B_6.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox2B_6.TabIndex = 143
        Me.PictureBox2B_6.TabStop = False
        '
        'CheckBox2B_1
        '
        Me.CheckBox2B_1.AutoSize = True
        Me.CheckBox2B_1.Location = New System.Drawing.Point(31, 162)
        Me.CheckBox2B_1.Name = "CheckBox2B_1"
        Me.CheckBox2B_1.Size = New System.Drawing.Size(100, 17)
        Me.CheckBox2B_1.TabIndex = 142
        Me.CheckBox2B_1.Text = "CheckBox2B_1"
        Me.CheckBox2B_1.UseVisualStyleBackColor = True
        '
        'Button2B_2
        '
        Me.Button2B_2.Location = New System.Drawing.Point(287, 277)
        Me.Button2B_2.Name = "Button2B_2"
        Me.Button2B_2.Size = New System.Drawing.Size(121, 23)
        Me.Button2B_2.TabIndex = 141
        Me.Button2B_2.Text = "Button2B_2"
        Me.Button2B_2.UseMnemonic = False
        Me.Button2B_2.UseVisualStyleBackColor = True
        '
        'Label2B_5
        '
        Me.Label2B_5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2B_5.AutoSize = True
        Me.Label2B_5.Location = New System.Drawing.Point(270, 261)
        Me.Label2B_5.Name = "Label2B_5"
        Me.Label2B_5.Size = New System.Drawing.Size(58, 13)
        Me.Label2B_5.TabIndex = 140
        Me.Label2B_5.Text = "Label2B_5"
        Me.Label2B_5.UseMnemonic = False
        '
        'PictureBox2B_4W
        '
        Me.PictureBox2B_4W.Image = My.Resources.Resources.warning4
        Me.PictureBox2B_4W.Location = New System.Drawing.Point(354, 338)
        Me.PictureBox2B_4W.Name = "PictureBox2B_4W"
    End Sub

End Class
