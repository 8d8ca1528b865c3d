Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTA: Il codice che segue è richiesto da Progettazione Windows Form
    'Può essere modificato in Progettazione Windows Form.  
    'Non modificarlo nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Panel1B = New System.Windows.Forms.Panel()
        Me.Button1B_2 = New System.Windows.Forms.Button()
        Me.TextBox1B_5 = New System.Windows.Forms.TextBox()
        Me.Label1B_7 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.NumericUpDown1B_1 = New System.Windows.Forms.NumericUpDown()
        Me.TextBox1B_3 = New System.Windows.Forms.TextBox()
        Me.bt_connect = New System.Windows.Forms.Button()
        Me.Button1B_1 = New System.Windows.Forms.Button()
        Me.TextBox1B_2 = New System.Windows.Forms.TextBox()
        Me.TextBox1B_4 = New System.Windows.Forms.TextBox()
        Me.Label1B_5 = New System.Windows.Forms.Label()
        Me.Label1B_6 = New System.Windows.Forms.Label()
        Me.Label1B_4 = New System.Windows.Forms.Label()
        Me.Label1B_3 = New System.Windows.Forms.Label()
        Me.TextBox1B_1 = New System.Windows.Forms.TextBox()
        Me.Label1B_2 = New System.Windows.Forms.Label()
        Me.ComboBox1B_1 = New System.Windows.Forms.ComboBox()
        Me.Label1B_1 = New System.Windows.Forms.Label()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox1B_1 = New System.Windows.Forms.PictureBox()
        Me.Label1B = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel8A = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label8A = New System.Windows.Forms.Label()
        Me.PictureBox8A = New System.Windows.Forms.PictureBox()
        Me.Panel7A = New System.Windows.Forms.Panel()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label7A = New System.Windows.Forms.Label()
        Me.PictureBox7A = New System.Windows.Forms.PictureBox()
        Me.Panel6A = New System.Windows.Forms.Panel()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label6A = New System.Windows.Forms.Label()
        Me.PictureBox6A = New System.Windows.Forms.PictureBox()
        Me.Panel5A = New System.Windows.Forms.Panel()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label5A = New System.Windows.Forms.Label()
        Me.PictureBox5A = New System.Windows.Forms.PictureBox()
        Me.Panel4A = New System.Windows.Forms.Panel()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label4A = New System.Windows.Forms.Label()
        Me.PictureBox4A = New System.Windows.Forms.PictureBox()
        Me.Panel3A = New System.Windows.Forms.Panel()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label3A = New System.Windows.Forms.Label()
        Me.PictureBox3A = New System.Windows.Forms.PictureBox()
        Me.Panel2A = New System.Windows.Forms.Panel()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label2A = New System.Windows.Forms.Label()
        Me.PictureBox2A = New System.Windows.Forms.PictureBox()
        Me.Panel1A = New System.Windows.Forms.Panel()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label1A = New System.Windows.Forms.Label()
        Me.PictureBox1A = New System.Windows.Forms.PictureBox()
        Me.Panel2B = New System.Windows.Forms.Panel()
        Me.GroupBox2B_1 = New System.Windows.Forms.GroupBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.DateTimePicker2B_3 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker2B_4 = New System.Windows.Forms.DateTimePicker()
        Me.Label2B_2 = New System.Windows.Forms.Label()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.DateTimePicker2B_1 = New System.Windows.Forms.DateTimePicker()
        Me.Label2B_3 = New System.Windows.Forms.Label()
        Me.DateTimePicker2B_2 = New System.Windows.Forms.DateTimePicker()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.Label2B_4 = New System.Windows.Forms.Label()
        Me.ListView2B_1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader2B_1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2B_2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Button4 = New System.Windows.Forms.Button()
        Me.ListView2B_2 = New System.Windows.Forms.ListView()
        Me.ColumnHeader2B_3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2B_4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label2B_1 = New System.Windows.Forms.Label()
        Me.SelectAllCheckBox = New System.Windows.Forms.CheckBox()
        Me.bt_backup = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.PictureBox2B_1 = New System.Windows.Forms.PictureBox()
        Me.Label2B = New System.Windows.Forms.Label()
        Me.bt_restore = New System.Windows.Forms.Button()
        Me.Panel3B = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label3B_2 = New System.Windows.Forms.Label()
        Me.ListView3B_2 = New System.Windows.Forms.ListView()
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ListView3B_1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.bt_3B_1 = New System.Windows.Forms.Button()
        Me.bt_3B_4 = New System.Windows.Forms.Button()
        Me.Label3B_3 = New System.Windows.Forms.Label()
        Me.bt_3B_3 = New System.Windows.Forms.Button()
        Me.Label3B_1 = New System.Windows.Forms.Label()
        Me.bt_3B_2 = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox3B_1 = New System.Windows.Forms.PictureBox()
        Me.Label3B = New System.Windows.Forms.Label()
        Me.Timer_polling_backup = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Timer_polling_ripristino = New System.Windows.Forms.Timer(Me.components)
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.MySQL_status = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel4B = New System.Windows.Forms.Panel()
        Me.ListView4B_1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label4B = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1B.SuspendLayout()
        CType(Me.NumericUpDown1B_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel30.SuspendLayout()
        CType(Me.PictureBox1B_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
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
        Me.Panel2B.SuspendLayout()
        Me.GroupBox2B_1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox2B_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3B.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox3B_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.Panel4B.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1B
        '
        Me.Panel1B.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Panel1B.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1B.Controls.Add(Me.Button1B_2)
        Me.Panel1B.Controls.Add(Me.TextBox1B_5)
        Me.Panel1B.Controls.Add(Me.Label1B_7)
        Me.Panel1B.Controls.Add(Me.Button1)
        Me.Panel1B.Controls.Add(Me.NumericUpDown1B_1)
        Me.Panel1B.Controls.Add(Me.TextBox1B_3)
        Me.Panel1B.Controls.Add(Me.bt_connect)
        Me.Panel1B.Controls.Add(Me.Button1B_1)
        Me.Panel1B.Controls.Add(Me.TextBox1B_2)
        Me.Panel1B.Controls.Add(Me.TextBox1B_4)
        Me.Panel1B.Controls.Add(Me.Label1B_5)
        Me.Panel1B.Controls.Add(Me.Label1B_6)
        Me.Panel1B.Controls.Add(Me.Label1B_4)
        Me.Panel1B.Controls.Add(Me.Label1B_3)
        Me.Panel1B.Controls.Add(Me.TextBox1B_1)
        Me.Panel1B.Controls.Add(Me.Label1B_2)
        Me.Panel1B.Controls.Add(Me.ComboBox1B_1)
        Me.Panel1B.Controls.Add(Me.Label1B_1)
        Me.Panel1B.Controls.Add(Me.Panel30)
        Me.Panel1B.Location = New System.Drawing.Point(900, 42)
        Me.Panel1B.Name = "Panel1B"
        Me.Panel1B.Size = New System.Drawing.Size(506, 489)
        Me.Panel1B.TabIndex = 109
        '
        'Button1B_2
        '
        Me.Button1B_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1B_2.Location = New System.Drawing.Point(397, 291)
        Me.Button1B_2.Name = "Button1B_2"
        Me.Button1B_2.Size = New System.Drawing.Size(80, 23)
        Me.Button1B_2.TabIndex = 166
        Me.Button1B_2.Text = "Button1B_2"
        Me.Button1B_2.UseVisualStyleBackColor = True
        '
        'TextBox1B_5
        '
        Me.TextBox1B_5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1B_5.Location = New System.Drawing.Point(27, 292)
        Me.TextBox1B_5.Name = "TextBox1B_5"
        Me.TextBox1B_5.Size = New System.Drawing.Size(365, 20)
        Me.TextBox1B_5.TabIndex = 165
        '
        'Label1B_7
        '
        Me.Label1B_7.AutoSize = True
        Me.Label1B_7.Location = New System.Drawing.Point(24, 276)
        Me.Label1B_7.Name = "Label1B_7"
        Me.Label1B_7.Size = New System.Drawing.Size(58, 13)
        Me.Label1B_7.TabIndex = 164
        Me.Label1B_7.Text = "Label1B_7"
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Image = My.Resources.Resources.help2
        Me.Button1.Location = New System.Drawing.Point(472, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(32, 32)
        Me.Button1.TabIndex = 163
        Me.Button1.UseVisualStyleBackColor = True
        '
        'NumericUpDown1B_1
        '
        Me.NumericUpDown1B_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDown1B_1.Location = New System.Drawing.Point(26, 214)
        Me.NumericUpDown1B_1.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown1B_1.Name = "NumericUpDown1B_1"
        Me.NumericUpDown1B_1.Size = New System.Drawing.Size(104, 20)
        Me.NumericUpDown1B_1.TabIndex = 20
        '
        'TextBox1B_3
        '
        Me.TextBox1B_3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1B_3.Location = New System.Drawing.Point(27, 175)
        Me.TextBox1B_3.MaxLength = 50
        Me.TextBox1B_3.Name = "TextBox1B_3"
        Me.TextBox1B_3.Size = New System.Drawing.Size(450, 20)
        Me.TextBox1B_3.TabIndex = 19
        Me.TextBox1B_3.UseSystemPasswordChar = True
        '
        'bt_connect
        '
        Me.bt_connect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bt_connect.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_connect.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_connect.Location = New System.Drawing.Point(397, 461)
        Me.bt_connect.Name = "bt_connect"
        Me.bt_connect.Size = New System.Drawing.Size(80, 23)
        Me.bt_connect.TabIndex = 137
        Me.bt_connect.Text = "bt_connect"
        Me.bt_connect.UseMnemonic = False
        Me.bt_connect.UseVisualStyleBackColor = True
        '
        'Button1B_1
        '
        Me.Button1B_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1B_1.Location = New System.Drawing.Point(397, 252)
        Me.Button1B_1.Name = "Button1B_1"
        Me.Button1B_1.Size = New System.Drawing.Size(80, 23)
        Me.Button1B_1.TabIndex = 145
        Me.Button1B_1.Text = "Button1B_1"
        Me.Button1B_1.UseVisualStyleBackColor = True
        '
        'TextBox1B_2
        '
        Me.TextBox1B_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1B_2.Location = New System.Drawing.Point(27, 136)
        Me.TextBox1B_2.Name = "TextBox1B_2"
        Me.TextBox1B_2.Size = New System.Drawing.Size(450, 20)
        Me.TextBox1B_2.TabIndex = 18
        '
        'TextBox1B_4
        '
        Me.TextBox1B_4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1B_4.Location = New System.Drawing.Point(27, 253)
        Me.TextBox1B_4.Name = "TextBox1B_4"
        Me.TextBox1B_4.Size = New System.Drawing.Size(365, 20)
        Me.TextBox1B_4.TabIndex = 144
        '
        'Label1B_5
        '
        Me.Label1B_5.AutoSize = True
        Me.Label1B_5.Location = New System.Drawing.Point(24, 198)
        Me.Label1B_5.Name = "Label1B_5"
        Me.Label1B_5.Size = New System.Drawing.Size(58, 13)
        Me.Label1B_5.TabIndex = 17
        Me.Label1B_5.Text = "Label1B_5"
        '
        'Label1B_6
        '
        Me.Label1B_6.AutoSize = True
        Me.Label1B_6.Location = New System.Drawing.Point(24, 237)
        Me.Label1B_6.Name = "Label1B_6"
        Me.Label1B_6.Size = New System.Drawing.Size(58, 13)
        Me.Label1B_6.TabIndex = 142
        Me.Label1B_6.Text = "Label1B_6"
        '
        'Label1B_4
        '
        Me.Label1B_4.AutoSize = True
        Me.Label1B_4.Location = New System.Drawing.Point(24, 159)
        Me.Label1B_4.Name = "Label1B_4"
        Me.Label1B_4.Size = New System.Drawing.Size(58, 13)
        Me.Label1B_4.TabIndex = 16
        Me.Label1B_4.Text = "Label1B_4"
        '
        'Label1B_3
        '
        Me.Label1B_3.AutoSize = True
        Me.Label1B_3.Location = New System.Drawing.Point(24, 120)
        Me.Label1B_3.Name = "Label1B_3"
        Me.Label1B_3.Size = New System.Drawing.Size(58, 13)
        Me.Label1B_3.TabIndex = 15
        Me.Label1B_3.Text = "Label1B_3"
        '
        'TextBox1B_1
        '
        Me.TextBox1B_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1B_1.Location = New System.Drawing.Point(27, 97)
        Me.TextBox1B_1.Name = "TextBox1B_1"
        Me.TextBox1B_1.Size = New System.Drawing.Size(450, 20)
        Me.TextBox1B_1.TabIndex = 14
        '
        'Label1B_2
        '
        Me.Label1B_2.AutoSize = True
        Me.Label1B_2.Location = New System.Drawing.Point(24, 81)
        Me.Label1B_2.Name = "Label1B_2"
        Me.Label1B_2.Size = New System.Drawing.Size(58, 13)
        Me.Label1B_2.TabIndex = 13
        Me.Label1B_2.Text = "Label1B_2"
        '
        'ComboBox1B_1
        '
        Me.ComboBox1B_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox1B_1.FormattingEnabled = True
        Me.ComboBox1B_1.Location = New System.Drawing.Point(27, 58)
        Me.ComboBox1B_1.Name = "ComboBox1B_1"
        Me.ComboBox1B_1.Size = New System.Drawing.Size(450, 21)
        Me.ComboBox1B_1.TabIndex = 12
        '
        'Label1B_1
        '
        Me.Label1B_1.AutoSize = True
        Me.Label1B_1.Location = New System.Drawing.Point(24, 41)
        Me.Label1B_1.Name = "Label1B_1"
        Me.Label1B_1.Size = New System.Drawing.Size(58, 13)
        Me.Label1B_1.TabIndex = 11
        Me.Label1B_1.Text = "Label1B_1"
        '
        'Panel30
        '
        Me.Panel30.Controls.Add(Me.Label1)
        Me.Panel30.Controls.Add(Me.PictureBox1B_1)
        Me.Panel30.Controls.Add(Me.Label1B)
        Me.Panel30.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel30.Location = New System.Drawing.Point(0, 0)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(504, 32)
        Me.Panel30.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(3, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(24, 15)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "1B"
        Me.Label1.Visible = False
        '
        'PictureBox1B_1
        '
        Me.PictureBox1B_1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox1B_1.Image = My.Resources.Resources.data_gear
        Me.PictureBox1B_1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1B_1.Name = "PictureBox1B_1"
        Me.PictureBox1B_1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1B_1.TabIndex = 1
        Me.PictureBox1B_1.TabStop = False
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
        '
        'Panel9
        '
        Me.Panel9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel9.AutoScroll = True
        Me.Panel9.BackColor = System.Drawing.SystemColors.Control
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.Panel8A)
        Me.Panel9.Controls.Add(Me.Panel7A)
        Me.Panel9.Controls.Add(Me.Panel6A)
        Me.Panel9.Controls.Add(Me.Panel5A)
        Me.Panel9.Controls.Add(Me.Panel4A)
        Me.Panel9.Controls.Add(Me.Panel3A)
        Me.Panel9.Controls.Add(Me.Panel2A)
        Me.Panel9.Controls.Add(Me.Panel1A)
        Me.Panel9.Location = New System.Drawing.Point(9, 9)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(168, 489)
        Me.Panel9.TabIndex = 126
        '
        'Panel8A
        '
        Me.Panel8A.Controls.Add(Me.Label3)
        Me.Panel8A.Controls.Add(Me.Label8A)
        Me.Panel8A.Controls.Add(Me.PictureBox8A)
        Me.Panel8A.Location = New System.Drawing.Point(0, 321)
        Me.Panel8A.Name = "Panel8A"
        Me.Panel8A.Size = New System.Drawing.Size(166, 32)
        Me.Panel8A.TabIndex = 119
        Me.Panel8A.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(18, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 15)
        Me.Label3.TabIndex = 113
        Me.Label3.Text = "8A+8B"
        Me.Label3.Visible = False
        '
        'Label8A
        '
        Me.Label8A.BackColor = System.Drawing.Color.Transparent
        Me.Label8A.Location = New System.Drawing.Point(32, 0)
        Me.Label8A.Name = "Label8A"
        Me.Label8A.Size = New System.Drawing.Size(130, 32)
        Me.Label8A.TabIndex = 2
        Me.Label8A.Text = "Label8A"
        Me.Label8A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8A.UseMnemonic = False
        '
        'PictureBox8A
        '
        Me.PictureBox8A.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox8A.Location = New System.Drawing.Point(2, 2)
        Me.PictureBox8A.Name = "PictureBox8A"
        Me.PictureBox8A.Size = New System.Drawing.Size(28, 28)
        Me.PictureBox8A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8A.TabIndex = 1
        Me.PictureBox8A.TabStop = False
        '
        'Panel7A
        '
        Me.Panel7A.Controls.Add(Me.Label53)
        Me.Panel7A.Controls.Add(Me.Label7A)
        Me.Panel7A.Controls.Add(Me.PictureBox7A)
        Me.Panel7A.Location = New System.Drawing.Point(0, 192)
        Me.Panel7A.Name = "Panel7A"
        Me.Panel7A.Size = New System.Drawing.Size(166, 32)
        Me.Panel7A.TabIndex = 118
        Me.Panel7A.Visible = False
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.BackColor = System.Drawing.Color.White
        Me.Label53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Red
        Me.Label53.Location = New System.Drawing.Point(18, 5)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(46, 15)
        Me.Label53.TabIndex = 113
        Me.Label53.Text = "7A+7B"
        Me.Label53.Visible = False
        '
        'Label7A
        '
        Me.Label7A.BackColor = System.Drawing.Color.Transparent
        Me.Label7A.Location = New System.Drawing.Point(32, 0)
        Me.Label7A.Name = "Label7A"
        Me.Label7A.Size = New System.Drawing.Size(130, 32)
        Me.Label7A.TabIndex = 2
        Me.Label7A.Text = "Label7A"
        Me.Label7A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7A.UseMnemonic = False
        '
        'PictureBox7A
        '
        Me.PictureBox7A.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox7A.Location = New System.Drawing.Point(2, 2)
        Me.PictureBox7A.Name = "PictureBox7A"
        Me.PictureBox7A.Size = New System.Drawing.Size(28, 28)
        Me.PictureBox7A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox7A.TabIndex = 1
        Me.PictureBox7A.TabStop = False
        '
        'Panel6A
        '
        Me.Panel6A.Controls.Add(Me.Label95)
        Me.Panel6A.Controls.Add(Me.Label6A)
        Me.Panel6A.Controls.Add(Me.PictureBox6A)
        Me.Panel6A.Location = New System.Drawing.Point(0, 160)
        Me.Panel6A.Name = "Panel6A"
        Me.Panel6A.Size = New System.Drawing.Size(166, 32)
        Me.Panel6A.TabIndex = 116
        Me.Panel6A.Visible = False
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.BackColor = System.Drawing.Color.White
        Me.Label95.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label95.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.ForeColor = System.Drawing.Color.Red
        Me.Label95.Location = New System.Drawing.Point(18, 5)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(46, 15)
        Me.Label95.TabIndex = 113
        Me.Label95.Text = "6A+6B"
        Me.Label95.Visible = False
        '
        'Label6A
        '
        Me.Label6A.BackColor = System.Drawing.Color.Transparent
        Me.Label6A.Location = New System.Drawing.Point(32, 0)
        Me.Label6A.Name = "Label6A"
        Me.Label6A.Size = New System.Drawing.Size(130, 32)
        Me.Label6A.TabIndex = 2
        Me.Label6A.Text = "Label6A"
        Me.Label6A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6A.UseMnemonic = False
        '
        'PictureBox6A
        '
        Me.PictureBox6A.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox6A.Location = New System.Drawing.Point(2, 2)
        Me.PictureBox6A.Name = "PictureBox6A"
        Me.PictureBox6A.Size = New System.Drawing.Size(28, 28)
        Me.PictureBox6A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6A.TabIndex = 1
        Me.PictureBox6A.TabStop = False
        '
        'Panel5A
        '
        Me.Panel5A.Controls.Add(Me.Label52)
        Me.Panel5A.Controls.Add(Me.Label5A)
        Me.Panel5A.Controls.Add(Me.PictureBox5A)
        Me.Panel5A.Location = New System.Drawing.Point(0, 224)
        Me.Panel5A.Name = "Panel5A"
        Me.Panel5A.Size = New System.Drawing.Size(166, 32)
        Me.Panel5A.TabIndex = 115
        Me.Panel5A.Visible = False
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.White
        Me.Label52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Red
        Me.Label52.Location = New System.Drawing.Point(18, 5)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(46, 15)
        Me.Label52.TabIndex = 113
        Me.Label52.Text = "5A+5B"
        Me.Label52.Visible = False
        '
        'Label5A
        '
        Me.Label5A.BackColor = System.Drawing.Color.Transparent
        Me.Label5A.Location = New System.Drawing.Point(32, 0)
        Me.Label5A.Name = "Label5A"
        Me.Label5A.Size = New System.Drawing.Size(130, 32)
        Me.Label5A.TabIndex = 2
        Me.Label5A.Text = "Label5A"
        Me.Label5A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5A.UseMnemonic = False
        '
        'PictureBox5A
        '
        Me.PictureBox5A.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5A.Location = New System.Drawing.Point(2, 2)
        Me.PictureBox5A.Name = "PictureBox5A"
        Me.PictureBox5A.Size = New System.Drawing.Size(28, 28)
        Me.PictureBox5A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5A.TabIndex = 1
        Me.PictureBox5A.TabStop = False
        '
        'Panel4A
        '
        Me.Panel4A.Controls.Add(Me.Label70)
        Me.Panel4A.Controls.Add(Me.Label4A)
        Me.Panel4A.Controls.Add(Me.PictureBox4A)
        Me.Panel4A.Location = New System.Drawing.Point(0, 96)
        Me.Panel4A.Name = "Panel4A"
        Me.Panel4A.Size = New System.Drawing.Size(166, 32)
        Me.Panel4A.TabIndex = 114
        Me.Panel4A.Visible = False
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.BackColor = System.Drawing.Color.White
        Me.Label70.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.Red
        Me.Label70.Location = New System.Drawing.Point(18, 5)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(46, 15)
        Me.Label70.TabIndex = 113
        Me.Label70.Text = "4A+4B"
        Me.Label70.Visible = False
        '
        'Label4A
        '
        Me.Label4A.BackColor = System.Drawing.Color.Transparent
        Me.Label4A.Location = New System.Drawing.Point(32, 0)
        Me.Label4A.Name = "Label4A"
        Me.Label4A.Size = New System.Drawing.Size(130, 32)
        Me.Label4A.TabIndex = 2
        Me.Label4A.Text = "Label4A"
        Me.Label4A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4A.UseMnemonic = False
        '
        'PictureBox4A
        '
        Me.PictureBox4A.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4A.Image = My.Resources.Resources.document_text
        Me.PictureBox4A.Location = New System.Drawing.Point(2, 2)
        Me.PictureBox4A.Name = "PictureBox4A"
        Me.PictureBox4A.Size = New System.Drawing.Size(28, 28)
        Me.PictureBox4A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4A.TabIndex = 1
        Me.PictureBox4A.TabStop = False
        '
        'Panel3A
        '
        Me.Panel3A.Controls.Add(Me.Label72)
        Me.Panel3A.Controls.Add(Me.Label3A)
        Me.Panel3A.Controls.Add(Me.PictureBox3A)
        Me.Panel3A.Location = New System.Drawing.Point(0, 64)
        Me.Panel3A.Name = "Panel3A"
        Me.Panel3A.Size = New System.Drawing.Size(166, 32)
        Me.Panel3A.TabIndex = 113
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.BackColor = System.Drawing.Color.White
        Me.Label72.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.Red
        Me.Label72.Location = New System.Drawing.Point(18, 5)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(46, 15)
        Me.Label72.TabIndex = 113
        Me.Label72.Text = "3A+3B"
        Me.Label72.Visible = False
        '
        'Label3A
        '
        Me.Label3A.BackColor = System.Drawing.Color.Transparent
        Me.Label3A.Location = New System.Drawing.Point(32, 0)
        Me.Label3A.Name = "Label3A"
        Me.Label3A.Size = New System.Drawing.Size(130, 32)
        Me.Label3A.TabIndex = 2
        Me.Label3A.Text = "Label3A"
        Me.Label3A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3A.UseMnemonic = False
        '
        'PictureBox3A
        '
        Me.PictureBox3A.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3A.Image = My.Resources.Resources.data_out
        Me.PictureBox3A.Location = New System.Drawing.Point(2, 2)
        Me.PictureBox3A.Name = "PictureBox3A"
        Me.PictureBox3A.Size = New System.Drawing.Size(28, 28)
        Me.PictureBox3A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3A.TabIndex = 1
        Me.PictureBox3A.TabStop = False
        '
        'Panel2A
        '
        Me.Panel2A.Controls.Add(Me.Label74)
        Me.Panel2A.Controls.Add(Me.Label2A)
        Me.Panel2A.Controls.Add(Me.PictureBox2A)
        Me.Panel2A.Location = New System.Drawing.Point(0, 32)
        Me.Panel2A.Name = "Panel2A"
        Me.Panel2A.Size = New System.Drawing.Size(166, 32)
        Me.Panel2A.TabIndex = 7
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.BackColor = System.Drawing.Color.White
        Me.Label74.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.Red
        Me.Label74.Location = New System.Drawing.Point(18, 7)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(46, 15)
        Me.Label74.TabIndex = 113
        Me.Label74.Text = "2A+2B"
        Me.Label74.Visible = False
        '
        'Label2A
        '
        Me.Label2A.BackColor = System.Drawing.Color.Transparent
        Me.Label2A.Location = New System.Drawing.Point(32, 0)
        Me.Label2A.Name = "Label2A"
        Me.Label2A.Size = New System.Drawing.Size(130, 32)
        Me.Label2A.TabIndex = 2
        Me.Label2A.Text = "Label2A"
        Me.Label2A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2A.UseMnemonic = False
        '
        'PictureBox2A
        '
        Me.PictureBox2A.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2A.Image = My.Resources.Resources.data_disk
        Me.PictureBox2A.Location = New System.Drawing.Point(2, 2)
        Me.PictureBox2A.Name = "PictureBox2A"
        Me.PictureBox2A.Size = New System.Drawing.Size(28, 28)
        Me.PictureBox2A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2A.TabIndex = 1
        Me.PictureBox2A.TabStop = False
        '
        'Panel1A
        '
        Me.Panel1A.Controls.Add(Me.Label76)
        Me.Panel1A.Controls.Add(Me.Label1A)
        Me.Panel1A.Controls.Add(Me.PictureBox1A)
        Me.Panel1A.Location = New System.Drawing.Point(0, 0)
        Me.Panel1A.Name = "Panel1A"
        Me.Panel1A.Size = New System.Drawing.Size(166, 32)
        Me.Panel1A.TabIndex = 4
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.BackColor = System.Drawing.Color.White
        Me.Label76.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.Red
        Me.Label76.Location = New System.Drawing.Point(18, 4)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(46, 15)
        Me.Label76.TabIndex = 113
        Me.Label76.Text = "1A+1B"
        Me.Label76.Visible = False
        '
        'Label1A
        '
        Me.Label1A.BackColor = System.Drawing.Color.Transparent
        Me.Label1A.Location = New System.Drawing.Point(32, 0)
        Me.Label1A.Name = "Label1A"
        Me.Label1A.Size = New System.Drawing.Size(130, 32)
        Me.Label1A.TabIndex = 2
        Me.Label1A.Text = "Label1A"
        Me.Label1A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1A.UseMnemonic = False
        '
        'PictureBox1A
        '
        Me.PictureBox1A.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1A.Image = My.Resources.Resources.data_gear
        Me.PictureBox1A.Location = New System.Drawing.Point(2, 2)
        Me.PictureBox1A.Name = "PictureBox1A"
        Me.PictureBox1A.Size = New System.Drawing.Size(28, 28)
        Me.PictureBox1A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1A.TabIndex = 1
        Me.PictureBox1A.TabStop = False
        '
        'Panel2B
        '
        Me.Panel2B.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2B.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2B.Controls.Add(Me.GroupBox2B_1)
        Me.Panel2B.Controls.Add(Me.Label2B_4)
        Me.Panel2B.Controls.Add(Me.ListView2B_1)
        Me.Panel2B.Controls.Add(Me.Button4)
        Me.Panel2B.Controls.Add(Me.ListView2B_2)
        Me.Panel2B.Controls.Add(Me.Label2B_1)
        Me.Panel2B.Controls.Add(Me.SelectAllCheckBox)
        Me.Panel2B.Controls.Add(Me.bt_backup)
        Me.Panel2B.Controls.Add(Me.Panel1)
        Me.Panel2B.Location = New System.Drawing.Point(182, 9)
        Me.Panel2B.Name = "Panel2B"
        Me.Panel2B.Size = New System.Drawing.Size(506, 489)
        Me.Panel2B.TabIndex = 140
        '
        'GroupBox2B_1
        '
        Me.GroupBox2B_1.Controls.Add(Me.Panel4)
        Me.GroupBox2B_1.Location = New System.Drawing.Point(27, 38)
        Me.GroupBox2B_1.Name = "GroupBox2B_1"
        Me.GroupBox2B_1.Size = New System.Drawing.Size(450, 154)
        Me.GroupBox2B_1.TabIndex = 165
        Me.GroupBox2B_1.TabStop = False
        Me.GroupBox2B_1.Text = "GroupBox2B_1"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.RadioButton1)
        Me.Panel4.Controls.Add(Me.DateTimePicker2B_3)
        Me.Panel4.Controls.Add(Me.DateTimePicker2B_4)
        Me.Panel4.Controls.Add(Me.Label2B_2)
        Me.Panel4.Controls.Add(Me.RadioButton2)
        Me.Panel4.Controls.Add(Me.DateTimePicker2B_1)
        Me.Panel4.Controls.Add(Me.Label2B_3)
        Me.Panel4.Controls.Add(Me.DateTimePicker2B_2)
        Me.Panel4.Controls.Add(Me.RadioButton3)
        Me.Panel4.Location = New System.Drawing.Point(6, 20)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(438, 122)
        Me.Panel4.TabIndex = 165
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(2, 3)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(90, 17)
        Me.RadioButton1.TabIndex = 158
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "RadioButton1"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'DateTimePicker2B_3
        '
        Me.DateTimePicker2B_3.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker2B_3.Location = New System.Drawing.Point(64, 96)
        Me.DateTimePicker2B_3.Name = "DateTimePicker2B_3"
        Me.DateTimePicker2B_3.Size = New System.Drawing.Size(91, 20)
        Me.DateTimePicker2B_3.TabIndex = 152
        '
        'DateTimePicker2B_4
        '
        Me.DateTimePicker2B_4.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker2B_4.Location = New System.Drawing.Point(161, 96)
        Me.DateTimePicker2B_4.Name = "DateTimePicker2B_4"
        Me.DateTimePicker2B_4.ShowUpDown = True
        Me.DateTimePicker2B_4.Size = New System.Drawing.Size(91, 20)
        Me.DateTimePicker2B_4.TabIndex = 153
        '
        'Label2B_2
        '
        Me.Label2B_2.Location = New System.Drawing.Point(30, 74)
        Me.Label2B_2.Name = "Label2B_2"
        Me.Label2B_2.Size = New System.Drawing.Size(28, 13)
        Me.Label2B_2.TabIndex = 151
        Me.Label2B_2.Text = "from"
        Me.Label2B_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(2, 26)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(90, 17)
        Me.RadioButton2.TabIndex = 159
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "RadioButton2"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'DateTimePicker2B_1
        '
        Me.DateTimePicker2B_1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker2B_1.Location = New System.Drawing.Point(64, 70)
        Me.DateTimePicker2B_1.Name = "DateTimePicker2B_1"
        Me.DateTimePicker2B_1.Size = New System.Drawing.Size(91, 20)
        Me.DateTimePicker2B_1.TabIndex = 149
        '
        'Label2B_3
        '
        Me.Label2B_3.Location = New System.Drawing.Point(27, 100)
        Me.Label2B_3.Name = "Label2B_3"
        Me.Label2B_3.Size = New System.Drawing.Size(31, 13)
        Me.Label2B_3.TabIndex = 154
        Me.Label2B_3.Text = "to"
        Me.Label2B_3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DateTimePicker2B_2
        '
        Me.DateTimePicker2B_2.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker2B_2.Location = New System.Drawing.Point(161, 70)
        Me.DateTimePicker2B_2.Name = "DateTimePicker2B_2"
        Me.DateTimePicker2B_2.ShowUpDown = True
        Me.DateTimePicker2B_2.Size = New System.Drawing.Size(91, 20)
        Me.DateTimePicker2B_2.TabIndex = 150
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(2, 49)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(90, 17)
        Me.RadioButton3.TabIndex = 160
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "RadioButton3"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'Label2B_4
        '
        Me.Label2B_4.AutoSize = True
        Me.Label2B_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2B_4.Location = New System.Drawing.Point(24, 339)
        Me.Label2B_4.Name = "Label2B_4"
        Me.Label2B_4.Size = New System.Drawing.Size(58, 13)
        Me.Label2B_4.TabIndex = 164
        Me.Label2B_4.Text = "Label2B_4"
        '
        'ListView2B_1
        '
        Me.ListView2B_1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView2B_1.AutoArrange = False
        Me.ListView2B_1.CheckBoxes = True
        Me.ListView2B_1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2B_1, Me.ColumnHeader2B_2})
        Me.ListView2B_1.FullRowSelect = True
        Me.ListView2B_1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView2B_1.Location = New System.Drawing.Point(27, 229)
        Me.ListView2B_1.Name = "ListView2B_1"
        Me.ListView2B_1.Size = New System.Drawing.Size(450, 100)
        Me.ListView2B_1.TabIndex = 163
        Me.ListView2B_1.UseCompatibleStateImageBehavior = False
        Me.ListView2B_1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2B_1
        '
        Me.ColumnHeader2B_1.Text = "ColumnHeader2B_1"
        Me.ColumnHeader2B_1.Width = 187
        '
        'ColumnHeader2B_2
        '
        Me.ColumnHeader2B_2.Text = "ColumnHeader2B_2"
        Me.ColumnHeader2B_2.Width = 226
        '
        'Button4
        '
        Me.Button4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button4.Image = My.Resources.Resources.help2
        Me.Button4.Location = New System.Drawing.Point(472, 0)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(32, 32)
        Me.Button4.TabIndex = 162
        Me.Button4.UseVisualStyleBackColor = True
        '
        'ListView2B_2
        '
        Me.ListView2B_2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView2B_2.AutoArrange = False
        Me.ListView2B_2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2B_3, Me.ColumnHeader2B_4})
        Me.ListView2B_2.FullRowSelect = True
        Me.ListView2B_2.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView2B_2.Location = New System.Drawing.Point(27, 355)
        Me.ListView2B_2.Name = "ListView2B_2"
        Me.ListView2B_2.Size = New System.Drawing.Size(450, 100)
        Me.ListView2B_2.TabIndex = 161
        Me.ListView2B_2.UseCompatibleStateImageBehavior = False
        Me.ListView2B_2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2B_3
        '
        Me.ColumnHeader2B_3.Text = "ColumnHeader2B_3"
        Me.ColumnHeader2B_3.Width = 300
        '
        'ColumnHeader2B_4
        '
        Me.ColumnHeader2B_4.Text = "ColumnHeader2B_4"
        Me.ColumnHeader2B_4.Width = 146
        '
        'Label2B_1
        '
        Me.Label2B_1.AutoSize = True
        Me.Label2B_1.Location = New System.Drawing.Point(24, 213)
        Me.Label2B_1.Name = "Label2B_1"
        Me.Label2B_1.Size = New System.Drawing.Size(58, 13)
        Me.Label2B_1.TabIndex = 146
        Me.Label2B_1.Text = "Label2B_1"
        '
        'SelectAllCheckBox
        '
        Me.SelectAllCheckBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SelectAllCheckBox.AutoSize = True
        Me.SelectAllCheckBox.Location = New System.Drawing.Point(374, 211)
        Me.SelectAllCheckBox.Name = "SelectAllCheckBox"
        Me.SelectAllCheckBox.Size = New System.Drawing.Size(70, 17)
        Me.SelectAllCheckBox.TabIndex = 144
        Me.SelectAllCheckBox.Text = "Ch_2B_1"
        Me.SelectAllCheckBox.UseVisualStyleBackColor = True
        '
        'bt_backup
        '
        Me.bt_backup.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bt_backup.Location = New System.Drawing.Point(397, 461)
        Me.bt_backup.Name = "bt_backup"
        Me.bt_backup.Size = New System.Drawing.Size(80, 23)
        Me.bt_backup.TabIndex = 124
        Me.bt_backup.Text = "bt_backup"
        Me.bt_backup.UseMnemonic = False
        Me.bt_backup.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label58)
        Me.Panel1.Controls.Add(Me.PictureBox2B_1)
        Me.Panel1.Controls.Add(Me.Label2B)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(504, 32)
        Me.Panel1.TabIndex = 10
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.BackColor = System.Drawing.Color.White
        Me.Label58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.Red
        Me.Label58.Location = New System.Drawing.Point(3, 3)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(24, 15)
        Me.Label58.TabIndex = 0
        Me.Label58.Text = "2B"
        Me.Label58.Visible = False
        '
        'PictureBox2B_1
        '
        Me.PictureBox2B_1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox2B_1.Image = My.Resources.Resources.data_disk
        Me.PictureBox2B_1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox2B_1.Name = "PictureBox2B_1"
        Me.PictureBox2B_1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox2B_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2B_1.TabIndex = 1
        Me.PictureBox2B_1.TabStop = False
        '
        'Label2B
        '
        Me.Label2B.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label2B.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2B.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label2B.Location = New System.Drawing.Point(0, 0)
        Me.Label2B.Name = "Label2B"
        Me.Label2B.Size = New System.Drawing.Size(504, 32)
        Me.Label2B.TabIndex = 2
        Me.Label2B.Text = "Label2B"
        Me.Label2B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label2B.UseMnemonic = False
        '
        'bt_restore
        '
        Me.bt_restore.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bt_restore.Location = New System.Drawing.Point(397, 461)
        Me.bt_restore.Name = "bt_restore"
        Me.bt_restore.Size = New System.Drawing.Size(80, 23)
        Me.bt_restore.TabIndex = 141
        Me.bt_restore.Text = "bt_restore"
        Me.bt_restore.UseMnemonic = False
        Me.bt_restore.UseVisualStyleBackColor = True
        '
        'Panel3B
        '
        Me.Panel3B.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3B.BackColor = System.Drawing.SystemColors.Control
        Me.Panel3B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3B.Controls.Add(Me.Panel2)
        Me.Panel3B.Controls.Add(Me.Panel3)
        Me.Panel3B.Controls.Add(Me.bt_restore)
        Me.Panel3B.Location = New System.Drawing.Point(845, 87)
        Me.Panel3B.Name = "Panel3B"
        Me.Panel3B.Size = New System.Drawing.Size(506, 489)
        Me.Panel3B.TabIndex = 141
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.Label3B_2)
        Me.Panel2.Controls.Add(Me.ListView3B_2)
        Me.Panel2.Controls.Add(Me.ListView3B_1)
        Me.Panel2.Controls.Add(Me.bt_3B_1)
        Me.Panel2.Controls.Add(Me.bt_3B_4)
        Me.Panel2.Controls.Add(Me.Label3B_3)
        Me.Panel2.Controls.Add(Me.bt_3B_3)
        Me.Panel2.Controls.Add(Me.Label3B_1)
        Me.Panel2.Controls.Add(Me.bt_3B_2)
        Me.Panel2.Location = New System.Drawing.Point(3, 32)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(498, 423)
        Me.Panel2.TabIndex = 149
        '
        'Label3B_2
        '
        Me.Label3B_2.AutoSize = True
        Me.Label3B_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3B_2.Location = New System.Drawing.Point(23, 210)
        Me.Label3B_2.Name = "Label3B_2"
        Me.Label3B_2.Size = New System.Drawing.Size(58, 13)
        Me.Label3B_2.TabIndex = 164
        Me.Label3B_2.Text = "Label3B_2"
        '
        'ListView3B_2
        '
        Me.ListView3B_2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView3B_2.AutoArrange = False
        Me.ListView3B_2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader6})
        Me.ListView3B_2.FullRowSelect = True
        Me.ListView3B_2.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView3B_2.LargeImageList = Me.ImageList1
        Me.ListView3B_2.Location = New System.Drawing.Point(23, 242)
        Me.ListView3B_2.Name = "ListView3B_2"
        Me.ListView3B_2.Size = New System.Drawing.Size(450, 175)
        Me.ListView3B_2.SmallImageList = Me.ImageList1
        Me.ListView3B_2.StateImageList = Me.ImageList1
        Me.ListView3B_2.TabIndex = 163
        Me.ListView3B_2.UseCompatibleStateImageBehavior = False
        Me.ListView3B_2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "ColumnHeader5"
        Me.ColumnHeader5.Width = 250
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "ColumnHeader6"
        Me.ColumnHeader6.Width = 167
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "data_disk.png")
        Me.ImageList1.Images.SetKeyName(1, "check2.png")
        Me.ImageList1.Images.SetKeyName(2, "media_trasparent.png")
        '
        'ListView3B_1
        '
        Me.ListView3B_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView3B_1.AutoArrange = False
        Me.ListView3B_1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4})
        Me.ListView3B_1.FullRowSelect = True
        Me.ListView3B_1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView3B_1.LargeImageList = Me.ImageList1
        Me.ListView3B_1.Location = New System.Drawing.Point(23, 23)
        Me.ListView3B_1.Name = "ListView3B_1"
        Me.ListView3B_1.Size = New System.Drawing.Size(450, 175)
        Me.ListView3B_1.SmallImageList = Me.ImageList1
        Me.ListView3B_1.StateImageList = Me.ImageList1
        Me.ListView3B_1.TabIndex = 162
        Me.ListView3B_1.UseCompatibleStateImageBehavior = False
        Me.ListView3B_1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "ColumnHeader3"
        Me.ColumnHeader3.Width = 250
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "ColumnHeader4"
        Me.ColumnHeader4.Width = 167
        '
        'bt_3B_1
        '
        Me.bt_3B_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bt_3B_1.BackColor = System.Drawing.SystemColors.Control
        Me.bt_3B_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_3B_1.Image = My.Resources.Resources.navigate_down
        Me.bt_3B_1.Location = New System.Drawing.Point(320, 204)
        Me.bt_3B_1.Name = "bt_3B_1"
        Me.bt_3B_1.Size = New System.Drawing.Size(32, 32)
        Me.bt_3B_1.TabIndex = 91
        Me.bt_3B_1.UseVisualStyleBackColor = False
        '
        'bt_3B_4
        '
        Me.bt_3B_4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bt_3B_4.BackColor = System.Drawing.SystemColors.Control
        Me.bt_3B_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_3B_4.Image = My.Resources.Resources.navigate_up2
        Me.bt_3B_4.Location = New System.Drawing.Point(442, 204)
        Me.bt_3B_4.Name = "bt_3B_4"
        Me.bt_3B_4.Size = New System.Drawing.Size(32, 32)
        Me.bt_3B_4.TabIndex = 100
        Me.bt_3B_4.UseVisualStyleBackColor = False
        '
        'Label3B_3
        '
        Me.Label3B_3.AutoSize = True
        Me.Label3B_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3B_3.Location = New System.Drawing.Point(23, 226)
        Me.Label3B_3.Name = "Label3B_3"
        Me.Label3B_3.Size = New System.Drawing.Size(58, 13)
        Me.Label3B_3.TabIndex = 96
        Me.Label3B_3.Text = "Label3B_3"
        '
        'bt_3B_3
        '
        Me.bt_3B_3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bt_3B_3.BackColor = System.Drawing.SystemColors.Control
        Me.bt_3B_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_3B_3.Image = My.Resources.Resources.navigate_down2
        Me.bt_3B_3.Location = New System.Drawing.Point(411, 204)
        Me.bt_3B_3.Name = "bt_3B_3"
        Me.bt_3B_3.Size = New System.Drawing.Size(32, 32)
        Me.bt_3B_3.TabIndex = 99
        Me.bt_3B_3.UseVisualStyleBackColor = False
        '
        'Label3B_1
        '
        Me.Label3B_1.AutoSize = True
        Me.Label3B_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3B_1.Location = New System.Drawing.Point(23, 7)
        Me.Label3B_1.Name = "Label3B_1"
        Me.Label3B_1.Size = New System.Drawing.Size(58, 13)
        Me.Label3B_1.TabIndex = 94
        Me.Label3B_1.Text = "Label3B_1"
        '
        'bt_3B_2
        '
        Me.bt_3B_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bt_3B_2.BackColor = System.Drawing.SystemColors.Control
        Me.bt_3B_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_3B_2.Image = My.Resources.Resources.navigate_up
        Me.bt_3B_2.Location = New System.Drawing.Point(351, 204)
        Me.bt_3B_2.Name = "bt_3B_2"
        Me.bt_3B_2.Size = New System.Drawing.Size(32, 32)
        Me.bt_3B_2.TabIndex = 92
        Me.bt_3B_2.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Button2)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.PictureBox3B_1)
        Me.Panel3.Controls.Add(Me.Label3B)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(504, 32)
        Me.Panel3.TabIndex = 10
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Image = My.Resources.Resources.help2
        Me.Button2.Location = New System.Drawing.Point(472, 0)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(32, 32)
        Me.Button2.TabIndex = 163
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(3, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(24, 15)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "3B"
        Me.Label2.Visible = False
        '
        'PictureBox3B_1
        '
        Me.PictureBox3B_1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox3B_1.Image = My.Resources.Resources.data_out
        Me.PictureBox3B_1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox3B_1.Name = "PictureBox3B_1"
        Me.PictureBox3B_1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox3B_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3B_1.TabIndex = 1
        Me.PictureBox3B_1.TabStop = False
        '
        'Label3B
        '
        Me.Label3B.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label3B.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3B.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label3B.Location = New System.Drawing.Point(0, 0)
        Me.Label3B.Name = "Label3B"
        Me.Label3B.Size = New System.Drawing.Size(504, 32)
        Me.Label3B.TabIndex = 2
        Me.Label3B.Text = "Label3B"
        Me.Label3B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label3B.UseMnemonic = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MySQL_status})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 501)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1170, 22)
        Me.StatusStrip1.TabIndex = 142
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'MySQL_status
        '
        Me.MySQL_status.Name = "MySQL_status"
        Me.MySQL_status.Size = New System.Drawing.Size(81, 17)
        Me.MySQL_status.Text = "MySQL_status"
        '
        'Panel4B
        '
        Me.Panel4B.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4B.BackColor = System.Drawing.SystemColors.Control
        Me.Panel4B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4B.Controls.Add(Me.ListView4B_1)
        Me.Panel4B.Controls.Add(Me.Panel7)
        Me.Panel4B.Location = New System.Drawing.Point(779, 128)
        Me.Panel4B.Name = "Panel4B"
        Me.Panel4B.Size = New System.Drawing.Size(506, 489)
        Me.Panel4B.TabIndex = 143
        '
        'ListView4B_1
        '
        Me.ListView4B_1.AutoArrange = False
        Me.ListView4B_1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7, Me.ColumnHeader8})
        Me.ListView4B_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView4B_1.FullRowSelect = True
        Me.ListView4B_1.GridLines = True
        Me.ListView4B_1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView4B_1.LargeImageList = Me.ImageList1
        Me.ListView4B_1.Location = New System.Drawing.Point(0, 32)
        Me.ListView4B_1.Name = "ListView4B_1"
        Me.ListView4B_1.Size = New System.Drawing.Size(504, 455)
        Me.ListView4B_1.SmallImageList = Me.ImageList1
        Me.ListView4B_1.StateImageList = Me.ImageList1
        Me.ListView4B_1.TabIndex = 162
        Me.ListView4B_1.UseCompatibleStateImageBehavior = False
        Me.ListView4B_1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "ColumnHeader3"
        Me.ColumnHeader7.Width = 250
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "ColumnHeader4"
        Me.ColumnHeader8.Width = 167
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Button8)
        Me.Panel7.Controls.Add(Me.Label7)
        Me.Panel7.Controls.Add(Me.PictureBox1)
        Me.Panel7.Controls.Add(Me.Label4B)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(0, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(504, 32)
        Me.Panel7.TabIndex = 10
        '
        'Button8
        '
        Me.Button8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button8.Image = My.Resources.Resources.help2
        Me.Button8.Location = New System.Drawing.Point(472, 0)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(32, 32)
        Me.Button8.TabIndex = 163
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(3, 3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(24, 15)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "4B"
        Me.Label7.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox1.Image = My.Resources.Resources.document_text
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'Label4B
        '
        Me.Label4B.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label4B.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4B.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label4B.Location = New System.Drawing.Point(0, 0)
        Me.Label4B.Name = "Label4B"
        Me.Label4B.Size = New System.Drawing.Size(504, 32)
        Me.Label4B.TabIndex = 2
        Me.Label4B.Text = "Label4B"
        Me.Label4B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label4B.UseMnemonic = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1170, 523)
        Me.Controls.Add(Me.Panel4B)
        Me.Controls.Add(Me.Panel3B)
        Me.Controls.Add(Me.Panel2B)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Panel1B)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.Panel1B.ResumeLayout(False)
        Me.Panel1B.PerformLayout()
        CType(Me.NumericUpDown1B_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel30.ResumeLayout(False)
        Me.Panel30.PerformLayout()
        CType(Me.PictureBox1B_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        Me.Panel8A.ResumeLayout(False)
        Me.Panel8A.PerformLayout()
        CType(Me.PictureBox8A, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7A.ResumeLayout(False)
        Me.Panel7A.PerformLayout()
        CType(Me.PictureBox7A, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6A.ResumeLayout(False)
        Me.Panel6A.PerformLayout()
        CType(Me.PictureBox6A, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5A.ResumeLayout(False)
        Me.Panel5A.PerformLayout()
        CType(Me.PictureBox5A, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4A.ResumeLayout(False)
        Me.Panel4A.PerformLayout()
        CType(Me.PictureBox4A, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3A.ResumeLayout(False)
        Me.Panel3A.PerformLayout()
        CType(Me.PictureBox3A, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2A.ResumeLayout(False)
        Me.Panel2A.PerformLayout()
        CType(Me.PictureBox2A, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1A.ResumeLayout(False)
        Me.Panel1A.PerformLayout()
        CType(Me.PictureBox1A, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2B.ResumeLayout(False)
        Me.Panel2B.PerformLayout()
        Me.GroupBox2B_1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox2B_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3B.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PictureBox3B_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel4B.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
