Partial Class FormImposta_NET
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormImposta_NET))
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel6A = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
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
        Me.Panel1B = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1B_4 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button1B_2 = New System.Windows.Forms.Button()
        Me.Label1B_3 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripProgressBar1B_1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel1B_1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label1B_2 = New System.Windows.Forms.Label()
        Me.Button1B_1 = New System.Windows.Forms.Button()
        Me.Label1B_1 = New System.Windows.Forms.Label()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.PictureBox24 = New System.Windows.Forms.PictureBox()
        Me.Label1B = New System.Windows.Forms.Label()
        Me.Button_Exit = New System.Windows.Forms.Button()
        Me.Button_Apply = New System.Windows.Forms.Button()
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip()
        Me.Label4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel2B = New System.Windows.Forms.Panel()
        Me.Label2B_5 = New System.Windows.Forms.Label()
        Me.Label2B_4 = New System.Windows.Forms.Label()
        Me.Label2B_3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label2B_1 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button2B_1 = New System.Windows.Forms.Button()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.PictureBox23 = New System.Windows.Forms.PictureBox()
        Me.Label2B = New System.Windows.Forms.Label()
        Me.Label2B_2 = New System.Windows.Forms.Label()
        Me.Panel4B = New System.Windows.Forms.Panel()
        Me.PictureBox4B_1W = New System.Windows.Forms.PictureBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Button4B_2 = New System.Windows.Forms.Button()
        Me.StatusStrip3 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ListView4B_1 = New System.Windows.Forms.ListView()
        Me.Ch = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Packet = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.RSSI = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.n_RSSI = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label4B_2 = New System.Windows.Forms.Label()
        Me.Button4B_1 = New System.Windows.Forms.Button()
        Me.ComboBox4B_1 = New System.Windows.Forms.ComboBox()
        Me.Label4B_3 = New System.Windows.Forms.Label()
        Me.Label4B_1 = New System.Windows.Forms.Label()
        Me.Panel61 = New System.Windows.Forms.Panel()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.PictureBox26 = New System.Windows.Forms.PictureBox()
        Me.Label4B = New System.Windows.Forms.Label()
        Me.Panel5B = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.RichTextBox5B_1 = New System.Windows.Forms.RichTextBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label5B_6 = New System.Windows.Forms.Label()
        Me.Button5B_2 = New System.Windows.Forms.Button()
        Me.Label5B_5 = New System.Windows.Forms.RichTextBox()
        Me.TextBox5B_2 = New System.Windows.Forms.TextBox()
        Me.Label5B_4 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Button5B_help = New System.Windows.Forms.Button()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.PictureBox27 = New System.Windows.Forms.PictureBox()
        Me.Label5B = New System.Windows.Forms.Label()
        Me.Panel3B = New System.Windows.Forms.Panel()
        Me.Button3B_1 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Panel50 = New System.Windows.Forms.Panel()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.PictureBox32 = New System.Windows.Forms.PictureBox()
        Me.Label3B = New System.Windows.Forms.Label()
        Me.Label3B_1 = New System.Windows.Forms.Label()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Panel6B = New System.Windows.Forms.Panel()
        Me.ComboBox6B_1 = New System.Windows.Forms.ComboBox()
        Me.Label6B_3 = New System.Windows.Forms.Label()
        Me.PictureBox6B_3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.PictureBox55 = New System.Windows.Forms.PictureBox()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.TextBoxNET_Sinc = New System.Windows.Forms.TextBox()
        Me.btntest = New System.Windows.Forms.Button()
        Me.Button_Reload = New System.Windows.Forms.Button()
        Me.NumericUpDown6B_2 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown6B_1 = New System.Windows.Forms.NumericUpDown()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.PictureBox6B = New System.Windows.Forms.PictureBox()
        Me.Label6B = New System.Windows.Forms.Label()
        Me.Label6B_1 = New System.Windows.Forms.Label()
        Me.Label6B_2 = New System.Windows.Forms.Label()
        Me.PictureBox6B_1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6B_2 = New System.Windows.Forms.PictureBox()
        Me.Button30 = New System.Windows.Forms.Button()
        Me.Panel9.SuspendLayout()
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
        Me.Panel1B.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.Panel24.SuspendLayout()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip2.SuspendLayout()
        Me.Panel2B.SuspendLayout()
        Me.Panel30.SuspendLayout()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4B.SuspendLayout()
        CType(Me.PictureBox4B_1W, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip3.SuspendLayout()
        Me.Panel61.SuspendLayout()
        CType(Me.PictureBox26, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5B.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        CType(Me.PictureBox27, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3B.SuspendLayout()
        Me.Panel50.SuspendLayout()
        CType(Me.PictureBox32, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6B.SuspendLayout()
        CType(Me.PictureBox6B_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown6B_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown6B_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.PictureBox6B, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6B_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6B_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel9
        '
        Me.Panel9.AutoScroll = True
        Me.Panel9.BackColor = System.Drawing.SystemColors.Control
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.Panel6A)
        Me.Panel9.Controls.Add(Me.Panel5A)
        Me.Panel9.Controls.Add(Me.Panel4A)
        Me.Panel9.Controls.Add(Me.Panel3A)
        Me.Panel9.Controls.Add(Me.Panel2A)
        Me.Panel9.Controls.Add(Me.Panel1A)
        Me.Panel9.Location = New System.Drawing.Point(9, 9)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(168, 425)
        Me.Panel9.TabIndex = 114
        '
        'Panel6A
        '
        Me.Panel6A.Controls.Add(Me.Label1)
        Me.Panel6A.Controls.Add(Me.Label6A)
        Me.Panel6A.Controls.Add(Me.PictureBox6A)
        Me.Panel6A.Location = New System.Drawing.Point(0, 159)
        Me.Panel6A.Name = "Panel6A"
        Me.Panel6A.Size = New System.Drawing.Size(166, 32)
        Me.Panel6A.TabIndex = 116
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(18, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 15)
        Me.Label1.TabIndex = 113
        Me.Label1.Text = "6A+6B"
        Me.Label1.Visible = False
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
        '
        'PictureBox6A
        '
        Me.PictureBox6A.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox6A.Image = My.Resources.Resources.gear1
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
        Me.Panel5A.Location = New System.Drawing.Point(0, 128)
        Me.Panel5A.Name = "Panel5A"
        Me.Panel5A.Size = New System.Drawing.Size(166, 32)
        Me.Panel5A.TabIndex = 115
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
        '
        'PictureBox5A
        '
        Me.PictureBox5A.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5A.Image = My.Resources.Resources.package_new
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
        Me.Panel4A.Location = New System.Drawing.Point(0, 64)
        Me.Panel4A.Name = "Panel4A"
        Me.Panel4A.Size = New System.Drawing.Size(166, 32)
        Me.Panel4A.TabIndex = 114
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
        '
        'PictureBox4A
        '
        Me.PictureBox4A.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4A.Image = My.Resources.Resources.server_new2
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
        Me.Panel3A.Location = New System.Drawing.Point(0, 96)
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
        Me.Label3A.Size = New System.Drawing.Size(131, 32)
        Me.Label3A.TabIndex = 2
        Me.Label3A.Text = "Label3A"
        Me.Label3A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox3A
        '
        Me.PictureBox3A.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3A.Image = My.Resources.Resources.clientsSAVE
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
        '
        'PictureBox2A
        '
        Me.PictureBox2A.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2A.Image = My.Resources.Resources.clientsDEL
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
        Me.Label1A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1A.Location = New System.Drawing.Point(32, 0)
        Me.Label1A.Name = "Label1A"
        Me.Label1A.Size = New System.Drawing.Size(130, 32)
        Me.Label1A.TabIndex = 2
        Me.Label1A.Text = "Label1A"
        Me.Label1A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1A
        '
        Me.PictureBox1A.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1A.Image = My.Resources.Resources.clientsADD
        Me.PictureBox1A.Location = New System.Drawing.Point(2, 2)
        Me.PictureBox1A.Name = "PictureBox1A"
        Me.PictureBox1A.Size = New System.Drawing.Size(28, 28)
        Me.PictureBox1A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1A.TabIndex = 1
        Me.PictureBox1A.TabStop = False
        '
        'Panel1B
        '
        Me.Panel1B.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1B.Controls.Add(Me.Label3)
        Me.Panel1B.Controls.Add(Me.Label2)
        Me.Panel1B.Controls.Add(Me.Label1B_4)
        Me.Panel1B.Controls.Add(Me.Panel1)
        Me.Panel1B.Controls.Add(Me.Button1B_2)
        Me.Panel1B.Controls.Add(Me.Label1B_3)
        Me.Panel1B.Controls.Add(Me.StatusStrip1)
        Me.Panel1B.Controls.Add(Me.Label1B_2)
        Me.Panel1B.Controls.Add(Me.Button1B_1)
        Me.Panel1B.Controls.Add(Me.Label1B_1)
        Me.Panel1B.Controls.Add(Me.Panel24)
        Me.Panel1B.Location = New System.Drawing.Point(986, 78)
        Me.Panel1B.Name = "Panel1B"
        Me.Panel1B.Size = New System.Drawing.Size(506, 425)
        Me.Panel1B.TabIndex = 115
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(7, 340)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(480, 1)
        Me.Label3.TabIndex = 134
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(7, 115)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(480, 1)
        Me.Label2.TabIndex = 133
        '
        'Label1B_4
        '
        Me.Label1B_4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1B_4.AutoSize = True
        Me.Label1B_4.Location = New System.Drawing.Point(14, 350)
        Me.Label1B_4.Name = "Label1B_4"
        Me.Label1B_4.Size = New System.Drawing.Size(58, 13)
        Me.Label1B_4.TabIndex = 132
        Me.Label1B_4.Text = "Label1B_4"
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Location = New System.Drawing.Point(7, 121)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(480, 214)
        Me.Panel1.TabIndex = 131
        '
        'Button1B_2
        '
        Me.Button1B_2.Location = New System.Drawing.Point(31, 366)
        Me.Button1B_2.Name = "Button1B_2"
        Me.Button1B_2.Size = New System.Drawing.Size(121, 23)
        Me.Button1B_2.TabIndex = 130
        Me.Button1B_2.Text = "Button1B_2"
        Me.Button1B_2.UseVisualStyleBackColor = True
        '
        'Label1B_3
        '
        Me.Label1B_3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1B_3.AutoSize = True
        Me.Label1B_3.Location = New System.Drawing.Point(280, 98)
        Me.Label1B_3.Name = "Label1B_3"
        Me.Label1B_3.Size = New System.Drawing.Size(58, 13)
        Me.Label1B_3.TabIndex = 129
        Me.Label1B_3.Text = "Label1B_3"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripProgressBar1B_1, Me.ToolStripStatusLabel1B_1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 401)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(504, 22)
        Me.StatusStrip1.TabIndex = 126
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripProgressBar1B_1
        '
        Me.ToolStripProgressBar1B_1.Maximum = 4
        Me.ToolStripProgressBar1B_1.Name = "ToolStripProgressBar1B_1"
        Me.ToolStripProgressBar1B_1.Size = New System.Drawing.Size(100, 16)
        Me.ToolStripProgressBar1B_1.Step = 4
        '
        'ToolStripStatusLabel1B_1
        '
        Me.ToolStripStatusLabel1B_1.Name = "ToolStripStatusLabel1B_1"
        Me.ToolStripStatusLabel1B_1.Size = New System.Drawing.Size(138, 17)
        Me.ToolStripStatusLabel1B_1.Text = "ToolStripStatusLabel1B_1"
        '
        'Label1B_2
        '
        Me.Label1B_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1B_2.AutoSize = True
        Me.Label1B_2.Location = New System.Drawing.Point(14, 98)
        Me.Label1B_2.Name = "Label1B_2"
        Me.Label1B_2.Size = New System.Drawing.Size(58, 13)
        Me.Label1B_2.TabIndex = 124
        Me.Label1B_2.Text = "Label1B_2"
        '
        'Button1B_1
        '
        Me.Button1B_1.Location = New System.Drawing.Point(31, 64)
        Me.Button1B_1.Name = "Button1B_1"
        Me.Button1B_1.Size = New System.Drawing.Size(121, 23)
        Me.Button1B_1.TabIndex = 30
        Me.Button1B_1.Text = "Button1B_1"
        Me.Button1B_1.UseVisualStyleBackColor = True
        '
        'Label1B_1
        '
        Me.Label1B_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1B_1.AutoSize = True
        Me.Label1B_1.Location = New System.Drawing.Point(14, 46)
        Me.Label1B_1.Name = "Label1B_1"
        Me.Label1B_1.Size = New System.Drawing.Size(58, 13)
        Me.Label1B_1.TabIndex = 29
        Me.Label1B_1.Text = "Label1B_1"
        '
        'Panel24
        '
        Me.Panel24.Controls.Add(Me.Button1)
        Me.Panel24.Controls.Add(Me.Label65)
        Me.Panel24.Controls.Add(Me.PictureBox24)
        Me.Panel24.Controls.Add(Me.Label1B)
        Me.Panel24.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel24.Location = New System.Drawing.Point(0, 0)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(504, 32)
        Me.Panel24.TabIndex = 10
        '
        'Button1
        '
        Me.Button1.Image = My.Resources.Resources.help21
        Me.Button1.Location = New System.Drawing.Point(472, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(32, 32)
        Me.Button1.TabIndex = 123
        Me.Button1.UseVisualStyleBackColor = True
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
        Me.PictureBox24.Image = My.Resources.Resources.clientsADD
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
        '
        'Button_Exit
        '
        Me.Button_Exit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Exit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Exit.Image = My.Resources.Resources.exit5
        Me.Button_Exit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Exit.Location = New System.Drawing.Point(591, 440)
        Me.Button_Exit.Name = "Button_Exit"
        Me.Button_Exit.Size = New System.Drawing.Size(90, 32)
        Me.Button_Exit.TabIndex = 117
        Me.Button_Exit.Text = "Cancel"
        Me.Button_Exit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Exit.UseVisualStyleBackColor = True
        '
        'Button_Apply
        '
        Me.Button_Apply.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Apply.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Apply.Image = My.Resources.Resources.book_blue_next1
        Me.Button_Apply.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Apply.Location = New System.Drawing.Point(408, 380)
        Me.Button_Apply.Name = "Button_Apply"
        Me.Button_Apply.Size = New System.Drawing.Size(90, 32)
        Me.Button_Apply.TabIndex = 116
        Me.Button_Apply.Text = "Apply"
        Me.Button_Apply.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Apply.UseVisualStyleBackColor = True
        '
        'StatusStrip2
        '
        Me.StatusStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Label4, Me.Label5})
        Me.StatusStrip2.Location = New System.Drawing.Point(0, 477)
        Me.StatusStrip2.Name = "StatusStrip2"
        Me.StatusStrip2.Size = New System.Drawing.Size(1028, 22)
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
        'Panel2B
        '
        Me.Panel2B.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2B.Controls.Add(Me.Label2B_5)
        Me.Panel2B.Controls.Add(Me.Label2B_4)
        Me.Panel2B.Controls.Add(Me.Label2B_3)
        Me.Panel2B.Controls.Add(Me.Label6)
        Me.Panel2B.Controls.Add(Me.Label7)
        Me.Panel2B.Controls.Add(Me.Panel2)
        Me.Panel2B.Controls.Add(Me.Label2B_1)
        Me.Panel2B.Controls.Add(Me.Button4)
        Me.Panel2B.Controls.Add(Me.Button2B_1)
        Me.Panel2B.Controls.Add(Me.Panel30)
        Me.Panel2B.Controls.Add(Me.Label2B_2)
        Me.Panel2B.Location = New System.Drawing.Point(931, 150)
        Me.Panel2B.Name = "Panel2B"
        Me.Panel2B.Size = New System.Drawing.Size(506, 425)
        Me.Panel2B.TabIndex = 138
        '
        'Label2B_5
        '
        Me.Label2B_5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2B_5.Location = New System.Drawing.Point(426, 42)
        Me.Label2B_5.Name = "Label2B_5"
        Me.Label2B_5.Size = New System.Drawing.Size(74, 27)
        Me.Label2B_5.TabIndex = 145
        Me.Label2B_5.Text = "Disconnesso RF off"
        '
        'Label2B_4
        '
        Me.Label2B_4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2B_4.Location = New System.Drawing.Point(333, 42)
        Me.Label2B_4.Name = "Label2B_4"
        Me.Label2B_4.Size = New System.Drawing.Size(74, 27)
        Me.Label2B_4.TabIndex = 144
        Me.Label2B_4.Text = "Disconnesso RF on"
        '
        'Label2B_3
        '
        Me.Label2B_3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2B_3.AutoSize = True
        Me.Label2B_3.Location = New System.Drawing.Point(239, 55)
        Me.Label2B_3.Name = "Label2B_3"
        Me.Label2B_3.Size = New System.Drawing.Size(59, 13)
        Me.Label2B_3.TabIndex = 142
        Me.Label2B_3.Text = "In missione"
        Me.Label2B_3.Visible = False
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Location = New System.Drawing.Point(7, 370)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(480, 1)
        Me.Label6.TabIndex = 143
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Location = New System.Drawing.Point(7, 70)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(480, 1)
        Me.Label7.TabIndex = 142
        '
        'Panel2
        '
        Me.Panel2.AutoScroll = True
        Me.Panel2.Location = New System.Drawing.Point(7, 74)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(480, 289)
        Me.Panel2.TabIndex = 141
        '
        'Label2B_1
        '
        Me.Label2B_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2B_1.AutoSize = True
        Me.Label2B_1.Location = New System.Drawing.Point(11, 55)
        Me.Label2B_1.Name = "Label2B_1"
        Me.Label2B_1.Size = New System.Drawing.Size(58, 13)
        Me.Label2B_1.TabIndex = 140
        Me.Label2B_1.Text = "Label2B_1"
        '
        'Button4
        '
        Me.Button4.Image = My.Resources.Resources.help21
        Me.Button4.Location = New System.Drawing.Point(472, 0)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(32, 32)
        Me.Button4.TabIndex = 131
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button2B_1
        '
        Me.Button2B_1.Location = New System.Drawing.Point(29, 394)
        Me.Button2B_1.Name = "Button2B_1"
        Me.Button2B_1.Size = New System.Drawing.Size(121, 23)
        Me.Button2B_1.TabIndex = 124
        Me.Button2B_1.Text = "Button2B_1"
        Me.Button2B_1.UseVisualStyleBackColor = True
        '
        'Panel30
        '
        Me.Panel30.Controls.Add(Me.Label58)
        Me.Panel30.Controls.Add(Me.PictureBox23)
        Me.Panel30.Controls.Add(Me.Label2B)
        Me.Panel30.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel30.Location = New System.Drawing.Point(0, 0)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(504, 32)
        Me.Panel30.TabIndex = 10
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.BackColor = System.Drawing.Color.White
        Me.Label58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.Red
        Me.Label58.Location = New System.Drawing.Point(3, 2)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(24, 15)
        Me.Label58.TabIndex = 0
        Me.Label58.Text = "2B"
        Me.Label58.Visible = False
        '
        'PictureBox23
        '
        Me.PictureBox23.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox23.Image = My.Resources.Resources.clientsDEL
        Me.PictureBox23.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox23.Name = "PictureBox23"
        Me.PictureBox23.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox23.TabIndex = 1
        Me.PictureBox23.TabStop = False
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
        '
        'Label2B_2
        '
        Me.Label2B_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2B_2.AutoSize = True
        Me.Label2B_2.Location = New System.Drawing.Point(12, 378)
        Me.Label2B_2.Name = "Label2B_2"
        Me.Label2B_2.Size = New System.Drawing.Size(58, 13)
        Me.Label2B_2.TabIndex = 30
        Me.Label2B_2.Text = "Label2B_2"
        '
        'Panel4B
        '
        Me.Panel4B.BackColor = System.Drawing.SystemColors.Control
        Me.Panel4B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4B.Controls.Add(Me.PictureBox4B_1W)
        Me.Panel4B.Controls.Add(Me.Label8)
        Me.Panel4B.Controls.Add(Me.Button4B_2)
        Me.Panel4B.Controls.Add(Me.StatusStrip3)
        Me.Panel4B.Controls.Add(Me.ListView4B_1)
        Me.Panel4B.Controls.Add(Me.Button2)
        Me.Panel4B.Controls.Add(Me.Label4B_2)
        Me.Panel4B.Controls.Add(Me.Button4B_1)
        Me.Panel4B.Controls.Add(Me.ComboBox4B_1)
        Me.Panel4B.Controls.Add(Me.Label4B_3)
        Me.Panel4B.Controls.Add(Me.Label4B_1)
        Me.Panel4B.Controls.Add(Me.Panel61)
        Me.Panel4B.Location = New System.Drawing.Point(882, 201)
        Me.Panel4B.Name = "Panel4B"
        Me.Panel4B.Size = New System.Drawing.Size(506, 425)
        Me.Panel4B.TabIndex = 139
        '
        'PictureBox4B_1W
        '
        Me.PictureBox4B_1W.Image = My.Resources.Resources.warning4
        Me.PictureBox4B_1W.Location = New System.Drawing.Point(276, 352)
        Me.PictureBox4B_1W.Name = "PictureBox4B_1W"
        Me.PictureBox4B_1W.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox4B_1W.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4B_1W.TabIndex = 136
        Me.PictureBox4B_1W.TabStop = False
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(28, 359)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(22, 13)
        Me.Label8.TabIndex = 127
        Me.Label8.Text = "ch."
        '
        'Button4B_2
        '
        Me.Button4B_2.Location = New System.Drawing.Point(149, 354)
        Me.Button4B_2.Name = "Button4B_2"
        Me.Button4B_2.Size = New System.Drawing.Size(121, 23)
        Me.Button4B_2.TabIndex = 126
        Me.Button4B_2.Text = "Button4B_2"
        Me.Button4B_2.UseVisualStyleBackColor = True
        '
        'StatusStrip3
        '
        Me.StatusStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip3.Location = New System.Drawing.Point(0, 401)
        Me.StatusStrip3.Name = "StatusStrip3"
        Me.StatusStrip3.Size = New System.Drawing.Size(504, 22)
        Me.StatusStrip3.TabIndex = 125
        Me.StatusStrip3.Text = "StatusStrip3"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(120, 17)
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        '
        'ListView4B_1
        '
        Me.ListView4B_1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Ch, Me.Packet, Me.RSSI, Me.n_RSSI})
        Me.ListView4B_1.Location = New System.Drawing.Point(31, 114)
        Me.ListView4B_1.Name = "ListView4B_1"
        Me.ListView4B_1.Size = New System.Drawing.Size(439, 222)
        Me.ListView4B_1.TabIndex = 123
        Me.ListView4B_1.UseCompatibleStateImageBehavior = False
        Me.ListView4B_1.View = System.Windows.Forms.View.Details
        '
        'Ch
        '
        Me.Ch.Text = "Ch"
        Me.Ch.Width = 40
        '
        'Packet
        '
        Me.Packet.Text = "Packet"
        Me.Packet.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Packet.Width = 130
        '
        'RSSI
        '
        Me.RSSI.Text = "RSSI"
        Me.RSSI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.RSSI.Width = 130
        '
        'n_RSSI
        '
        Me.n_RSSI.Text = "n. RSSI"
        Me.n_RSSI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.n_RSSI.Width = 130
        '
        'Button2
        '
        Me.Button2.Image = My.Resources.Resources.help21
        Me.Button2.Location = New System.Drawing.Point(472, 0)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(32, 32)
        Me.Button2.TabIndex = 124
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label4B_2
        '
        Me.Label4B_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4B_2.AutoSize = True
        Me.Label4B_2.Location = New System.Drawing.Point(14, 98)
        Me.Label4B_2.Name = "Label4B_2"
        Me.Label4B_2.Size = New System.Drawing.Size(58, 13)
        Me.Label4B_2.TabIndex = 30
        Me.Label4B_2.Text = "Label4B_2"
        '
        'Button4B_1
        '
        Me.Button4B_1.Location = New System.Drawing.Point(31, 62)
        Me.Button4B_1.Name = "Button4B_1"
        Me.Button4B_1.Size = New System.Drawing.Size(121, 23)
        Me.Button4B_1.TabIndex = 28
        Me.Button4B_1.Text = "Button4B_1"
        Me.Button4B_1.UseVisualStyleBackColor = True
        '
        'ComboBox4B_1
        '
        Me.ComboBox4B_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4B_1.FormattingEnabled = True
        Me.ComboBox4B_1.Location = New System.Drawing.Point(56, 355)
        Me.ComboBox4B_1.Name = "ComboBox4B_1"
        Me.ComboBox4B_1.Size = New System.Drawing.Size(87, 21)
        Me.ComboBox4B_1.TabIndex = 27
        '
        'Label4B_3
        '
        Me.Label4B_3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4B_3.AutoSize = True
        Me.Label4B_3.Location = New System.Drawing.Point(14, 339)
        Me.Label4B_3.Name = "Label4B_3"
        Me.Label4B_3.Size = New System.Drawing.Size(58, 13)
        Me.Label4B_3.TabIndex = 26
        Me.Label4B_3.Text = "Label4B_3"
        '
        'Label4B_1
        '
        Me.Label4B_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4B_1.AutoSize = True
        Me.Label4B_1.Location = New System.Drawing.Point(14, 46)
        Me.Label4B_1.Name = "Label4B_1"
        Me.Label4B_1.Size = New System.Drawing.Size(58, 13)
        Me.Label4B_1.TabIndex = 25
        Me.Label4B_1.Text = "Label4B_1"
        '
        'Panel61
        '
        Me.Panel61.Controls.Add(Me.Label60)
        Me.Panel61.Controls.Add(Me.PictureBox26)
        Me.Panel61.Controls.Add(Me.Label4B)
        Me.Panel61.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel61.Location = New System.Drawing.Point(0, 0)
        Me.Panel61.Name = "Panel61"
        Me.Panel61.Size = New System.Drawing.Size(504, 32)
        Me.Panel61.TabIndex = 10
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.BackColor = System.Drawing.Color.White
        Me.Label60.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.Red
        Me.Label60.Location = New System.Drawing.Point(3, 2)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(24, 15)
        Me.Label60.TabIndex = 0
        Me.Label60.Text = "4B"
        Me.Label60.Visible = False
        '
        'PictureBox26
        '
        Me.PictureBox26.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox26.Image = My.Resources.Resources.server_new
        Me.PictureBox26.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox26.Name = "PictureBox26"
        Me.PictureBox26.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox26.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox26.TabIndex = 1
        Me.PictureBox26.TabStop = False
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
        '
        'Panel5B
        '
        Me.Panel5B.BackColor = System.Drawing.SystemColors.Control
        Me.Panel5B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5B.Controls.Add(Me.Panel3)
        Me.Panel5B.Controls.Add(Me.Label5B_6)
        Me.Panel5B.Controls.Add(Me.Button5B_2)
        Me.Panel5B.Controls.Add(Me.Label5B_5)
        Me.Panel5B.Controls.Add(Me.TextBox5B_2)
        Me.Panel5B.Controls.Add(Me.Label5B_4)
        Me.Panel5B.Controls.Add(Me.Label9)
        Me.Panel5B.Controls.Add(Me.PictureBox1)
        Me.Panel5B.Controls.Add(Me.Panel8)
        Me.Panel5B.Location = New System.Drawing.Point(833, 264)
        Me.Panel5B.Name = "Panel5B"
        Me.Panel5B.Size = New System.Drawing.Size(506, 425)
        Me.Panel5B.TabIndex = 140
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.RichTextBox5B_1)
        Me.Panel3.Controls.Add(Me.ProgressBar1)
        Me.Panel3.Location = New System.Drawing.Point(39, 256)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(406, 157)
        Me.Panel3.TabIndex = 133
        '
        'RichTextBox5B_1
        '
        Me.RichTextBox5B_1.BackColor = System.Drawing.SystemColors.Control
        Me.RichTextBox5B_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox5B_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox5B_1.Location = New System.Drawing.Point(0, 0)
        Me.RichTextBox5B_1.Margin = New System.Windows.Forms.Padding(6)
        Me.RichTextBox5B_1.Name = "RichTextBox5B_1"
        Me.RichTextBox5B_1.ReadOnly = True
        Me.RichTextBox5B_1.Size = New System.Drawing.Size(404, 132)
        Me.RichTextBox5B_1.TabIndex = 131
        Me.RichTextBox5B_1.Text = ""
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar1.Location = New System.Drawing.Point(0, 132)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(404, 23)
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.TabIndex = 134
        '
        'Label5B_6
        '
        Me.Label5B_6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5B_6.AutoSize = True
        Me.Label5B_6.Location = New System.Drawing.Point(36, 240)
        Me.Label5B_6.Name = "Label5B_6"
        Me.Label5B_6.Size = New System.Drawing.Size(58, 13)
        Me.Label5B_6.TabIndex = 132
        Me.Label5B_6.Text = "Label5B_6"
        '
        'Button5B_2
        '
        Me.Button5B_2.Location = New System.Drawing.Point(324, 200)
        Me.Button5B_2.Name = "Button5B_2"
        Me.Button5B_2.Size = New System.Drawing.Size(121, 23)
        Me.Button5B_2.TabIndex = 31
        Me.Button5B_2.Text = "Button5B_2"
        Me.Button5B_2.UseVisualStyleBackColor = True
        '
        'Label5B_5
        '
        Me.Label5B_5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5B_5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label5B_5.Location = New System.Drawing.Point(71, 37)
        Me.Label5B_5.Name = "Label5B_5"
        Me.Label5B_5.ReadOnly = True
        Me.Label5B_5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.Label5B_5.Size = New System.Drawing.Size(387, 92)
        Me.Label5B_5.TabIndex = 130
        Me.Label5B_5.Text = "Label5B_5"
        '
        'TextBox5B_2
        '
        Me.TextBox5B_2.Location = New System.Drawing.Point(39, 174)
        Me.TextBox5B_2.MaxLength = 20
        Me.TextBox5B_2.Name = "TextBox5B_2"
        Me.TextBox5B_2.Size = New System.Drawing.Size(406, 20)
        Me.TextBox5B_2.TabIndex = 33
        '
        'Label5B_4
        '
        Me.Label5B_4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5B_4.AutoSize = True
        Me.Label5B_4.Location = New System.Drawing.Point(36, 158)
        Me.Label5B_4.Name = "Label5B_4"
        Me.Label5B_4.Size = New System.Drawing.Size(58, 13)
        Me.Label5B_4.TabIndex = 32
        Me.Label5B_4.Text = "Label5B_4"
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Location = New System.Drawing.Point(16, 134)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(442, 1)
        Me.Label9.TabIndex = 129
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = My.Resources.Resources.warning
        Me.PictureBox1.Location = New System.Drawing.Point(16, 37)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 126
        Me.PictureBox1.TabStop = False
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.Button5B_help)
        Me.Panel8.Controls.Add(Me.Label62)
        Me.Panel8.Controls.Add(Me.PictureBox27)
        Me.Panel8.Controls.Add(Me.Label5B)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(0, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(504, 32)
        Me.Panel8.TabIndex = 10
        '
        'Button5B_help
        '
        Me.Button5B_help.Image = My.Resources.Resources.help21
        Me.Button5B_help.Location = New System.Drawing.Point(472, 0)
        Me.Button5B_help.Name = "Button5B_help"
        Me.Button5B_help.Size = New System.Drawing.Size(32, 32)
        Me.Button5B_help.TabIndex = 32
        Me.Button5B_help.UseVisualStyleBackColor = True
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.BackColor = System.Drawing.Color.White
        Me.Label62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.Red
        Me.Label62.Location = New System.Drawing.Point(3, 2)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(24, 15)
        Me.Label62.TabIndex = 0
        Me.Label62.Text = "5B"
        Me.Label62.Visible = False
        '
        'PictureBox27
        '
        Me.PictureBox27.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox27.Image = My.Resources.Resources.package_new
        Me.PictureBox27.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox27.Name = "PictureBox27"
        Me.PictureBox27.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox27.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox27.TabIndex = 1
        Me.PictureBox27.TabStop = False
        '
        'Label5B
        '
        Me.Label5B.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label5B.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label5B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5B.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label5B.Location = New System.Drawing.Point(0, 0)
        Me.Label5B.Name = "Label5B"
        Me.Label5B.Size = New System.Drawing.Size(504, 32)
        Me.Label5B.TabIndex = 2
        Me.Label5B.Text = "Label5B"
        Me.Label5B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3B
        '
        Me.Panel3B.BackColor = System.Drawing.SystemColors.Control
        Me.Panel3B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3B.Controls.Add(Me.Button3B_1)
        Me.Panel3B.Controls.Add(Me.Button3)
        Me.Panel3B.Controls.Add(Me.Panel50)
        Me.Panel3B.Controls.Add(Me.Label3B_1)
        Me.Panel3B.Location = New System.Drawing.Point(772, 350)
        Me.Panel3B.Name = "Panel3B"
        Me.Panel3B.Size = New System.Drawing.Size(506, 425)
        Me.Panel3B.TabIndex = 141
        '
        'Button3B_1
        '
        Me.Button3B_1.Location = New System.Drawing.Point(31, 62)
        Me.Button3B_1.Name = "Button3B_1"
        Me.Button3B_1.Size = New System.Drawing.Size(121, 23)
        Me.Button3B_1.TabIndex = 133
        Me.Button3B_1.Text = "Button3B_1"
        Me.Button3B_1.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Image = My.Resources.Resources.help21
        Me.Button3.Location = New System.Drawing.Point(472, 0)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(32, 32)
        Me.Button3.TabIndex = 129
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Panel50
        '
        Me.Panel50.Controls.Add(Me.Label68)
        Me.Panel50.Controls.Add(Me.PictureBox32)
        Me.Panel50.Controls.Add(Me.Label3B)
        Me.Panel50.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel50.Location = New System.Drawing.Point(0, 0)
        Me.Panel50.Name = "Panel50"
        Me.Panel50.Size = New System.Drawing.Size(504, 32)
        Me.Panel50.TabIndex = 10
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.BackColor = System.Drawing.Color.White
        Me.Label68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.Red
        Me.Label68.Location = New System.Drawing.Point(3, 2)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(24, 15)
        Me.Label68.TabIndex = 0
        Me.Label68.Text = "3B"
        Me.Label68.Visible = False
        '
        'PictureBox32
        '
        Me.PictureBox32.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox32.Image = My.Resources.Resources.clientsSAVE
        Me.PictureBox32.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox32.Name = "PictureBox32"
        Me.PictureBox32.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox32.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox32.TabIndex = 1
        Me.PictureBox32.TabStop = False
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
        '
        'Label3B_1
        '
        Me.Label3B_1.AutoSize = True
        Me.Label3B_1.Location = New System.Drawing.Point(14, 46)
        Me.Label3B_1.Name = "Label3B_1"
        Me.Label3B_1.Size = New System.Drawing.Size(58, 13)
        Me.Label3B_1.TabIndex = 7
        Me.Label3B_1.Text = "Label3B_1"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Panel6B
        '
        Me.Panel6B.BackColor = System.Drawing.SystemColors.Control
        Me.Panel6B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6B.Controls.Add(Me.ComboBox6B_1)
        Me.Panel6B.Controls.Add(Me.Label6B_3)
        Me.Panel6B.Controls.Add(Me.PictureBox6B_3)
        Me.Panel6B.Controls.Add(Me.PictureBox3)
        Me.Panel6B.Controls.Add(Me.PictureBox2)
        Me.Panel6B.Controls.Add(Me.GroupBox3)
        Me.Panel6B.Controls.Add(Me.GroupBox2)
        Me.Panel6B.Controls.Add(Me.GroupBox1)
        Me.Panel6B.Controls.Add(Me.Button_Reload)
        Me.Panel6B.Controls.Add(Me.NumericUpDown6B_2)
        Me.Panel6B.Controls.Add(Me.NumericUpDown6B_1)
        Me.Panel6B.Controls.Add(Me.Panel6)
        Me.Panel6B.Controls.Add(Me.Label6B_1)
        Me.Panel6B.Controls.Add(Me.Label6B_2)
        Me.Panel6B.Controls.Add(Me.PictureBox6B_1)
        Me.Panel6B.Controls.Add(Me.PictureBox6B_2)
        Me.Panel6B.Controls.Add(Me.Button_Apply)
        Me.Panel6B.Location = New System.Drawing.Point(724, 403)
        Me.Panel6B.Name = "Panel6B"
        Me.Panel6B.Size = New System.Drawing.Size(506, 425)
        Me.Panel6B.TabIndex = 142
        '
        'ComboBox6B_1
        '
        Me.ComboBox6B_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6B_1.FormattingEnabled = True
        Me.ComboBox6B_1.Location = New System.Drawing.Point(350, 62)
        Me.ComboBox6B_1.Name = "ComboBox6B_1"
        Me.ComboBox6B_1.Size = New System.Drawing.Size(104, 21)
        Me.ComboBox6B_1.TabIndex = 161
        '
        'Label6B_3
        '
        Me.Label6B_3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6B_3.AutoSize = True
        Me.Label6B_3.Location = New System.Drawing.Point(333, 46)
        Me.Label6B_3.Name = "Label6B_3"
        Me.Label6B_3.Size = New System.Drawing.Size(58, 13)
        Me.Label6B_3.TabIndex = 159
        Me.Label6B_3.Text = "Label6B_3"
        '
        'PictureBox6B_3
        '
        Me.PictureBox6B_3.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox6B_3.Location = New System.Drawing.Point(471, 60)
        Me.PictureBox6B_3.Name = "PictureBox6B_3"
        Me.PictureBox6B_3.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox6B_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6B_3.TabIndex = 160
        Me.PictureBox6B_3.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox3.Location = New System.Drawing.Point(471, 174)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 158
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox2.Location = New System.Drawing.Point(471, 116)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 157
        Me.PictureBox2.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RadioButton4)
        Me.GroupBox3.Controls.Add(Me.RadioButton3)
        Me.GroupBox3.Location = New System.Drawing.Point(17, 161)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(448, 52)
        Me.GroupBox3.TabIndex = 156
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "GroupBox3"
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(205, 21)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(90, 17)
        Me.RadioButton4.TabIndex = 2
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "RadioButton4"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(14, 21)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(90, 17)
        Me.RadioButton3.TabIndex = 1
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "RadioButton3"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.RadioButton2)
        Me.GroupBox2.Controls.Add(Me.NumericUpDown1)
        Me.GroupBox2.Controls.Add(Me.RadioButton1)
        Me.GroupBox2.Location = New System.Drawing.Point(17, 90)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(448, 65)
        Me.GroupBox2.TabIndex = 155
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "GroupBox2"
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(316, 21)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(45, 13)
        Me.Label10.TabIndex = 125
        Me.Label10.Text = "Label10"
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(14, 42)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(90, 17)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "RadioButton2"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Enabled = False
        Me.NumericUpDown1.Location = New System.Drawing.Point(333, 37)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(104, 20)
        Me.NumericUpDown1.TabIndex = 124
        Me.NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(14, 19)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(90, 17)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "RadioButton1"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.PictureBox55)
        Me.GroupBox1.Controls.Add(Me.Label99)
        Me.GroupBox1.Controls.Add(Me.TextBoxNET_Sinc)
        Me.GroupBox1.Controls.Add(Me.btntest)
        Me.GroupBox1.Location = New System.Drawing.Point(17, 218)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(448, 156)
        Me.GroupBox1.TabIndex = 154
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        '
        'PictureBox55
        '
        Me.PictureBox55.Image = My.Resources.Resources.check1
        Me.PictureBox55.Location = New System.Drawing.Point(100, 120)
        Me.PictureBox55.Name = "PictureBox55"
        Me.PictureBox55.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox55.TabIndex = 159
        Me.PictureBox55.TabStop = False
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(130, 125)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(45, 13)
        Me.Label99.TabIndex = 158
        Me.Label99.Text = "Label99"
        '
        'TextBoxNET_Sinc
        '
        Me.TextBoxNET_Sinc.AcceptsReturn = True
        Me.TextBoxNET_Sinc.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxNET_Sinc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxNET_Sinc.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNET_Sinc.Location = New System.Drawing.Point(14, 19)
        Me.TextBoxNET_Sinc.Multiline = True
        Me.TextBoxNET_Sinc.Name = "TextBoxNET_Sinc"
        Me.TextBoxNET_Sinc.ReadOnly = True
        Me.TextBoxNET_Sinc.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBoxNET_Sinc.Size = New System.Drawing.Size(423, 92)
        Me.TextBoxNET_Sinc.TabIndex = 153
        Me.TextBoxNET_Sinc.WordWrap = False
        '
        'btntest
        '
        Me.btntest.Image = My.Resources.Resources.arrow_right_blue
        Me.btntest.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btntest.Location = New System.Drawing.Point(14, 118)
        Me.btntest.Name = "btntest"
        Me.btntest.Size = New System.Drawing.Size(80, 26)
        Me.btntest.TabIndex = 152
        Me.btntest.Text = "avvia"
        Me.btntest.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btntest.UseVisualStyleBackColor = True
        '
        'Button_Reload
        '
        Me.Button_Reload.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Reload.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Reload.Image = My.Resources.Resources.book_blue_view
        Me.Button_Reload.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Reload.Location = New System.Drawing.Point(312, 380)
        Me.Button_Reload.Name = "Button_Reload"
        Me.Button_Reload.Size = New System.Drawing.Size(90, 32)
        Me.Button_Reload.TabIndex = 143
        Me.Button_Reload.Text = "Reload"
        Me.Button_Reload.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Reload.UseVisualStyleBackColor = True
        '
        'NumericUpDown6B_2
        '
        Me.NumericUpDown6B_2.Location = New System.Drawing.Point(192, 62)
        Me.NumericUpDown6B_2.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.NumericUpDown6B_2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown6B_2.Name = "NumericUpDown6B_2"
        Me.NumericUpDown6B_2.Size = New System.Drawing.Size(104, 20)
        Me.NumericUpDown6B_2.TabIndex = 123
        Me.NumericUpDown6B_2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown6B_1
        '
        Me.NumericUpDown6B_1.Location = New System.Drawing.Point(31, 62)
        Me.NumericUpDown6B_1.Maximum = New Decimal(New Integer() {-2, 0, 0, 0})
        Me.NumericUpDown6B_1.Name = "NumericUpDown6B_1"
        Me.NumericUpDown6B_1.Size = New System.Drawing.Size(104, 20)
        Me.NumericUpDown6B_1.TabIndex = 122
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Button6)
        Me.Panel6.Controls.Add(Me.Label12)
        Me.Panel6.Controls.Add(Me.PictureBox6B)
        Me.Panel6.Controls.Add(Me.Label6B)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(504, 32)
        Me.Panel6.TabIndex = 10
        '
        'Button6
        '
        Me.Button6.Image = My.Resources.Resources.help21
        Me.Button6.Location = New System.Drawing.Point(472, 0)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(32, 32)
        Me.Button6.TabIndex = 123
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.White
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Red
        Me.Label12.Location = New System.Drawing.Point(3, 2)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(24, 15)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "6B"
        Me.Label12.Visible = False
        '
        'PictureBox6B
        '
        Me.PictureBox6B.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox6B.Image = My.Resources.Resources.gear1
        Me.PictureBox6B.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox6B.Name = "PictureBox6B"
        Me.PictureBox6B.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox6B.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6B.TabIndex = 1
        Me.PictureBox6B.TabStop = False
        '
        'Label6B
        '
        Me.Label6B.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label6B.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label6B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6B.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label6B.Location = New System.Drawing.Point(0, 0)
        Me.Label6B.Name = "Label6B"
        Me.Label6B.Size = New System.Drawing.Size(504, 32)
        Me.Label6B.TabIndex = 2
        Me.Label6B.Text = "Label6B"
        Me.Label6B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6B_1
        '
        Me.Label6B_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6B_1.AutoSize = True
        Me.Label6B_1.Location = New System.Drawing.Point(14, 46)
        Me.Label6B_1.Name = "Label6B_1"
        Me.Label6B_1.Size = New System.Drawing.Size(58, 13)
        Me.Label6B_1.TabIndex = 24
        Me.Label6B_1.Text = "Label6B_1"
        '
        'Label6B_2
        '
        Me.Label6B_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6B_2.AutoSize = True
        Me.Label6B_2.Location = New System.Drawing.Point(175, 46)
        Me.Label6B_2.Name = "Label6B_2"
        Me.Label6B_2.Size = New System.Drawing.Size(58, 13)
        Me.Label6B_2.TabIndex = 24
        Me.Label6B_2.Text = "Label6B_2"
        '
        'PictureBox6B_1
        '
        Me.PictureBox6B_1.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox6B_1.Location = New System.Drawing.Point(141, 60)
        Me.PictureBox6B_1.Name = "PictureBox6B_1"
        Me.PictureBox6B_1.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox6B_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6B_1.TabIndex = 120
        Me.PictureBox6B_1.TabStop = False
        '
        'PictureBox6B_2
        '
        Me.PictureBox6B_2.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox6B_2.Location = New System.Drawing.Point(302, 60)
        Me.PictureBox6B_2.Name = "PictureBox6B_2"
        Me.PictureBox6B_2.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox6B_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6B_2.TabIndex = 121
        Me.PictureBox6B_2.TabStop = False
        '
        'Button30
        '
        Me.Button30.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button30.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button30.Image = My.Resources.Resources.printer2
        Me.Button30.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button30.Location = New System.Drawing.Point(9, 440)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(90, 32)
        Me.Button30.TabIndex = 143
        Me.Button30.Text = "Report"
        Me.Button30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button30.UseMnemonic = False
        Me.Button30.UseVisualStyleBackColor = True
        Me.Button30.Visible = False
        '
        'FormImposta_NET
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1028, 499)
        Me.Controls.Add(Me.Button30)
        Me.Controls.Add(Me.Panel6B)
        Me.Controls.Add(Me.Panel5B)
        Me.Controls.Add(Me.Panel3B)
        Me.Controls.Add(Me.Panel4B)
        Me.Controls.Add(Me.Panel2B)
        Me.Controls.Add(Me.StatusStrip2)
        Me.Controls.Add(Me.Panel1B)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Button_Exit)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormImposta_NET"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormAddNewDevices"
        Me.Panel9.ResumeLayout(False)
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
        Me.Panel1B.ResumeLayout(False)
        Me.Panel1B.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel24.ResumeLayout(False)
        Me.Panel24.PerformLayout()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip2.ResumeLayout(False)
        Me.StatusStrip2.PerformLayout()
        Me.Panel2B.ResumeLayout(False)
        Me.Panel2B.PerformLayout()
        Me.Panel30.ResumeLayout(False)
        Me.Panel30.PerformLayout()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4B.ResumeLayout(False)
        Me.Panel4B.PerformLayout()
        CType(Me.PictureBox4B_1W, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip3.ResumeLayout(False)
        Me.StatusStrip3.PerformLayout()
        Me.Panel61.ResumeLayout(False)
        Me.Panel61.PerformLayout()
        CType(Me.PictureBox26, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5B.ResumeLayout(False)
        Me.Panel5B.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        CType(Me.PictureBox27, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3B.ResumeLayout(False)
        Me.Panel3B.PerformLayout()
        Me.Panel50.ResumeLayout(False)
        Me.Panel50.PerformLayout()
        CType(Me.PictureBox32, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6B.ResumeLayout(False)
        Me.Panel6B.PerformLayout()
        CType(Me.PictureBox6B_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown6B_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown6B_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.PictureBox6B, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6B_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6B_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
