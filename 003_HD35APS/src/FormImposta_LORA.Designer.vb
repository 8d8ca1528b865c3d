<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormImposta_LORA
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormImposta_LORA))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3A = New System.Windows.Forms.Label()
        Me.PictureBox3A = New System.Windows.Forms.PictureBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2A = New System.Windows.Forms.Label()
        Me.PictureBox2A = New System.Windows.Forms.PictureBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label1A = New System.Windows.Forms.Label()
        Me.PictureBox1A = New System.Windows.Forms.PictureBox()
        Me.Button_Exit = New System.Windows.Forms.Button()
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip()
        Me.Label4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Button_Reload = New System.Windows.Forms.Button()
        Me.Button_Apply = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.PictureBox1A_B = New System.Windows.Forms.PictureBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label5B = New System.Windows.Forms.Label()
        Me.TextBox5B = New System.Windows.Forms.TextBox()
        Me.Label6B = New System.Windows.Forms.Label()
        Me.TextBox6B = New System.Windows.Forms.TextBox()
        Me.Label7B = New System.Windows.Forms.Label()
        Me.TextBox7B = New System.Windows.Forms.TextBox()
        Me.PictureBox5B = New System.Windows.Forms.PictureBox()
        Me.PictureBox6B = New System.Windows.Forms.PictureBox()
        Me.PictureBox7B = New System.Windows.Forms.PictureBox()
        Me.PictureBox8B = New System.Windows.Forms.PictureBox()
        Me.GroupBox1B = New System.Windows.Forms.GroupBox()
        Me.Button2B = New System.Windows.Forms.Button()
        Me.Button3B = New System.Windows.Forms.Button()
        Me.PictureBox2B = New System.Windows.Forms.PictureBox()
        Me.Label3x = New System.Windows.Forms.Label()
        Me.TextBox8B = New System.Windows.Forms.TextBox()
        Me.Button1B = New System.Windows.Forms.Button()
        Me.Label8B = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label2B = New System.Windows.Forms.Label()
        Me.Label1B = New System.Windows.Forms.Label()
        Me.PictureBox4B = New System.Windows.Forms.PictureBox()
        Me.PictureBox3B = New System.Windows.Forms.PictureBox()
        Me.TextBox4B = New System.Windows.Forms.TextBox()
        Me.Label4B = New System.Windows.Forms.Label()
        Me.TextBox3B = New System.Windows.Forms.TextBox()
        Me.Label3B = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.PictureBox6B_5 = New System.Windows.Forms.PictureBox()
        Me.CheckBox6B_5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6B_4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6B_3 = New System.Windows.Forms.CheckBox()
        Me.PictureBox6B_2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2A_B = New System.Windows.Forms.PictureBox()
        Me.PictureBox6B_4 = New System.Windows.Forms.PictureBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label6B_1 = New System.Windows.Forms.Label()
        Me.ComboBox6B_2 = New System.Windows.Forms.ComboBox()
        Me.Label2A_B = New System.Windows.Forms.Label()
        Me.PictureBox6B_3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6B_1 = New System.Windows.Forms.PictureBox()
        Me.TextBox6B_1 = New System.Windows.Forms.TextBox()
        Me.Label6B_2 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.GroupBox8B_1 = New System.Windows.Forms.GroupBox()
        Me.Button8B_1 = New System.Windows.Forms.Button()
        Me.NumericUpDown8B_4 = New System.Windows.Forms.NumericUpDown()
        Me.CheckBox8B_4 = New System.Windows.Forms.CheckBox()
        Me.NumericUpDown8B_3 = New System.Windows.Forms.NumericUpDown()
        Me.CheckBox8B_3 = New System.Windows.Forms.CheckBox()
        Me.NumericUpDown8B_2 = New System.Windows.Forms.NumericUpDown()
        Me.CheckBox8B_2 = New System.Windows.Forms.CheckBox()
        Me.NumericUpDown8B_1 = New System.Windows.Forms.NumericUpDown()
        Me.CheckBox8B_1 = New System.Windows.Forms.CheckBox()
        Me.PictureBox3A_B = New System.Windows.Forms.PictureBox()
        Me.PictureBox8B_4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox8B_1 = New System.Windows.Forms.PictureBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label8B_4 = New System.Windows.Forms.Label()
        Me.Label8B_1 = New System.Windows.Forms.Label()
        Me.Label3A_B = New System.Windows.Forms.Label()
        Me.PictureBox8B_3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox8B_2 = New System.Windows.Forms.PictureBox()
        Me.Label8B_3 = New System.Windows.Forms.Label()
        Me.Label8B_2 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.PictureBox3A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.PictureBox2A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox1A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox1A_B, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.PictureBox5B, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6B, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7B, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8B, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1B.SuspendLayout()
        CType(Me.PictureBox2B, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4B, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3B, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.PictureBox6B_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6B_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2A_B, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6B_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6B_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6B_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        Me.GroupBox8B_1.SuspendLayout()
        CType(Me.NumericUpDown8B_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown8B_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown8B_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown8B_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3A_B, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8B_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8B_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8B_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8B_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Panel7)
        Me.Panel1.Controls.Add(Me.Panel5)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Location = New System.Drawing.Point(9, 9)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(189, 363)
        Me.Panel1.TabIndex = 0
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Label2)
        Me.Panel7.Controls.Add(Me.Label3A)
        Me.Panel7.Controls.Add(Me.PictureBox3A)
        Me.Panel7.Location = New System.Drawing.Point(0, 64)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(166, 32)
        Me.Panel7.TabIndex = 155
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(21, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(44, 15)
        Me.Label2.TabIndex = 113
        Me.Label2.Text = "7+8"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label2.Visible = False
        '
        'Label3A
        '
        Me.Label3A.BackColor = System.Drawing.Color.Transparent
        Me.Label3A.Location = New System.Drawing.Point(53, 0)
        Me.Label3A.Name = "Label3A"
        Me.Label3A.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label3A.Size = New System.Drawing.Size(109, 32)
        Me.Label3A.TabIndex = 2
        Me.Label3A.Text = "Label3A"
        Me.Label3A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox3A
        '
        Me.PictureBox3A.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3A.Image = My.Resources.Resources.Nuvola_blu_con_ingranaggio
        Me.PictureBox3A.Location = New System.Drawing.Point(2, 2)
        Me.PictureBox3A.Name = "PictureBox3A"
        Me.PictureBox3A.Size = New System.Drawing.Size(45, 28)
        Me.PictureBox3A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3A.TabIndex = 1
        Me.PictureBox3A.TabStop = False
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label1)
        Me.Panel5.Controls.Add(Me.Label2A)
        Me.Panel5.Controls.Add(Me.PictureBox2A)
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(166, 32)
        Me.Panel5.TabIndex = 154
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(21, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 15)
        Me.Label1.TabIndex = 113
        Me.Label1.Text = "5+6"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label1.Visible = False
        '
        'Label2A
        '
        Me.Label2A.BackColor = System.Drawing.Color.Transparent
        Me.Label2A.Location = New System.Drawing.Point(53, 0)
        Me.Label2A.Name = "Label2A"
        Me.Label2A.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label2A.Size = New System.Drawing.Size(109, 32)
        Me.Label2A.TabIndex = 2
        Me.Label2A.Text = "Label2A"
        Me.Label2A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox2A
        '
        Me.PictureBox2A.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2A.Image = My.Resources.Resources.iot_lora_alliance_logo_svg_
        Me.PictureBox2A.Location = New System.Drawing.Point(2, 2)
        Me.PictureBox2A.Name = "PictureBox2A"
        Me.PictureBox2A.Size = New System.Drawing.Size(45, 28)
        Me.PictureBox2A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2A.TabIndex = 1
        Me.PictureBox2A.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label40)
        Me.Panel2.Controls.Add(Me.Label1A)
        Me.Panel2.Controls.Add(Me.PictureBox1A)
        Me.Panel2.Location = New System.Drawing.Point(0, 32)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(166, 32)
        Me.Panel2.TabIndex = 2
        '
        'Label40
        '
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Red
        Me.Label40.Location = New System.Drawing.Point(21, 9)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(44, 15)
        Me.Label40.TabIndex = 113
        Me.Label40.Text = "2+3"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label40.Visible = False
        '
        'Label1A
        '
        Me.Label1A.BackColor = System.Drawing.Color.Transparent
        Me.Label1A.Location = New System.Drawing.Point(53, 0)
        Me.Label1A.Name = "Label1A"
        Me.Label1A.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label1A.Size = New System.Drawing.Size(109, 32)
        Me.Label1A.TabIndex = 2
        Me.Label1A.Text = "Label1A"
        Me.Label1A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1A
        '
        Me.PictureBox1A.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1A.Image = My.Resources.Resources.Nuvola_blu_con_onde
        Me.PictureBox1A.Location = New System.Drawing.Point(2, 2)
        Me.PictureBox1A.Name = "PictureBox1A"
        Me.PictureBox1A.Size = New System.Drawing.Size(45, 28)
        Me.PictureBox1A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1A.TabIndex = 1
        Me.PictureBox1A.TabStop = False
        '
        'Button_Exit
        '
        Me.Button_Exit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Exit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Exit.Image = My.Resources.Resources.exit4
        Me.Button_Exit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Exit.Location = New System.Drawing.Point(470, 728)
        Me.Button_Exit.Name = "Button_Exit"
        Me.Button_Exit.Size = New System.Drawing.Size(90, 32)
        Me.Button_Exit.TabIndex = 103
        Me.Button_Exit.Text = "Cancel"
        Me.Button_Exit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Exit.UseVisualStyleBackColor = True
        '
        'StatusStrip2
        '
        Me.StatusStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Label4, Me.Label5})
        Me.StatusStrip2.Location = New System.Drawing.Point(0, 767)
        Me.StatusStrip2.Name = "StatusStrip2"
        Me.StatusStrip2.Size = New System.Drawing.Size(1258, 22)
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
        'Button_Reload
        '
        Me.Button_Reload.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Reload.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Reload.Image = My.Resources.Resources.book_blue_view
        Me.Button_Reload.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Reload.Location = New System.Drawing.Point(278, 728)
        Me.Button_Reload.Name = "Button_Reload"
        Me.Button_Reload.Size = New System.Drawing.Size(90, 32)
        Me.Button_Reload.TabIndex = 141
        Me.Button_Reload.Text = "Reload"
        Me.Button_Reload.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Reload.UseVisualStyleBackColor = True
        '
        'Button_Apply
        '
        Me.Button_Apply.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Apply.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Apply.Image = My.Resources.Resources.book_blue_next1
        Me.Button_Apply.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Apply.Location = New System.Drawing.Point(374, 728)
        Me.Button_Apply.Name = "Button_Apply"
        Me.Button_Apply.Size = New System.Drawing.Size(90, 32)
        Me.Button_Apply.TabIndex = 139
        Me.Button_Apply.Text = "Apply"
        Me.Button_Apply.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Apply.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.Control
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.PictureBox1A_B)
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Controls.Add(Me.PictureBox8B)
        Me.Panel3.Controls.Add(Me.GroupBox1B)
        Me.Panel3.Controls.Add(Me.PictureBox2B)
        Me.Panel3.Controls.Add(Me.Label3x)
        Me.Panel3.Controls.Add(Me.TextBox8B)
        Me.Panel3.Controls.Add(Me.Button1B)
        Me.Panel3.Controls.Add(Me.Label8B)
        Me.Panel3.Controls.Add(Me.ComboBox1)
        Me.Panel3.Controls.Add(Me.Label2B)
        Me.Panel3.Controls.Add(Me.Label1B)
        Me.Panel3.Controls.Add(Me.PictureBox4B)
        Me.Panel3.Controls.Add(Me.PictureBox3B)
        Me.Panel3.Controls.Add(Me.TextBox4B)
        Me.Panel3.Controls.Add(Me.Label4B)
        Me.Panel3.Controls.Add(Me.TextBox3B)
        Me.Panel3.Controls.Add(Me.Label3B)
        Me.Panel3.Location = New System.Drawing.Point(587, 9)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(373, 363)
        Me.Panel3.TabIndex = 153
        '
        'PictureBox1A_B
        '
        Me.PictureBox1A_B.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1A_B.Image = My.Resources.Resources.Nuvola_blu_con_onde
        Me.PictureBox1A_B.Location = New System.Drawing.Point(2, 1)
        Me.PictureBox1A_B.Name = "PictureBox1A_B"
        Me.PictureBox1A_B.Size = New System.Drawing.Size(45, 28)
        Me.PictureBox1A_B.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1A_B.TabIndex = 3
        Me.PictureBox1A_B.TabStop = False
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label5B)
        Me.Panel4.Controls.Add(Me.TextBox5B)
        Me.Panel4.Controls.Add(Me.Label6B)
        Me.Panel4.Controls.Add(Me.TextBox6B)
        Me.Panel4.Controls.Add(Me.Label7B)
        Me.Panel4.Controls.Add(Me.TextBox7B)
        Me.Panel4.Controls.Add(Me.PictureBox5B)
        Me.Panel4.Controls.Add(Me.PictureBox6B)
        Me.Panel4.Controls.Add(Me.PictureBox7B)
        Me.Panel4.Location = New System.Drawing.Point(0, 204)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(371, 158)
        Me.Panel4.TabIndex = 157
        '
        'Label5B
        '
        Me.Label5B.AutoSize = True
        Me.Label5B.Location = New System.Drawing.Point(14, 4)
        Me.Label5B.Name = "Label5B"
        Me.Label5B.Size = New System.Drawing.Size(46, 13)
        Me.Label5B.TabIndex = 7
        Me.Label5B.Text = "Label5B"
        '
        'TextBox5B
        '
        Me.TextBox5B.Location = New System.Drawing.Point(31, 20)
        Me.TextBox5B.MaxLength = 64
        Me.TextBox5B.Name = "TextBox5B"
        Me.TextBox5B.Size = New System.Drawing.Size(291, 20)
        Me.TextBox5B.TabIndex = 8
        '
        'Label6B
        '
        Me.Label6B.AutoSize = True
        Me.Label6B.Location = New System.Drawing.Point(14, 53)
        Me.Label6B.Name = "Label6B"
        Me.Label6B.Size = New System.Drawing.Size(46, 13)
        Me.Label6B.TabIndex = 9
        Me.Label6B.Text = "Label6B"
        '
        'TextBox6B
        '
        Me.TextBox6B.Location = New System.Drawing.Point(31, 67)
        Me.TextBox6B.MaxLength = 64
        Me.TextBox6B.Name = "TextBox6B"
        Me.TextBox6B.Size = New System.Drawing.Size(291, 20)
        Me.TextBox6B.TabIndex = 10
        '
        'Label7B
        '
        Me.Label7B.AutoSize = True
        Me.Label7B.Location = New System.Drawing.Point(14, 102)
        Me.Label7B.Name = "Label7B"
        Me.Label7B.Size = New System.Drawing.Size(46, 13)
        Me.Label7B.TabIndex = 11
        Me.Label7B.Text = "Label7B"
        '
        'TextBox7B
        '
        Me.TextBox7B.Location = New System.Drawing.Point(31, 116)
        Me.TextBox7B.MaxLength = 64
        Me.TextBox7B.Name = "TextBox7B"
        Me.TextBox7B.Size = New System.Drawing.Size(291, 20)
        Me.TextBox7B.TabIndex = 12
        '
        'PictureBox5B
        '
        Me.PictureBox5B.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox5B.Location = New System.Drawing.Point(328, 18)
        Me.PictureBox5B.Name = "PictureBox5B"
        Me.PictureBox5B.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox5B.TabIndex = 138
        Me.PictureBox5B.TabStop = False
        '
        'PictureBox6B
        '
        Me.PictureBox6B.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox6B.Location = New System.Drawing.Point(328, 65)
        Me.PictureBox6B.Name = "PictureBox6B"
        Me.PictureBox6B.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox6B.TabIndex = 139
        Me.PictureBox6B.TabStop = False
        '
        'PictureBox7B
        '
        Me.PictureBox7B.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox7B.Location = New System.Drawing.Point(328, 114)
        Me.PictureBox7B.Name = "PictureBox7B"
        Me.PictureBox7B.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox7B.TabIndex = 140
        Me.PictureBox7B.TabStop = False
        '
        'PictureBox8B
        '
        Me.PictureBox8B.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox8B.Location = New System.Drawing.Point(328, 222)
        Me.PictureBox8B.Name = "PictureBox8B"
        Me.PictureBox8B.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox8B.TabIndex = 160
        Me.PictureBox8B.TabStop = False
        '
        'GroupBox1B
        '
        Me.GroupBox1B.Controls.Add(Me.Button2B)
        Me.GroupBox1B.Controls.Add(Me.Button3B)
        Me.GroupBox1B.Location = New System.Drawing.Point(149, 40)
        Me.GroupBox1B.Name = "GroupBox1B"
        Me.GroupBox1B.Size = New System.Drawing.Size(173, 67)
        Me.GroupBox1B.TabIndex = 156
        Me.GroupBox1B.TabStop = False
        Me.GroupBox1B.Text = "GroupBox1B"
        '
        'Button2B
        '
        Me.Button2B.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button2B.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button2B.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2B.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2B.Location = New System.Drawing.Point(20, 21)
        Me.Button2B.Name = "Button2B"
        Me.Button2B.Size = New System.Drawing.Size(64, 32)
        Me.Button2B.TabIndex = 155
        Me.Button2B.Text = "START"
        Me.Button2B.UseVisualStyleBackColor = True
        '
        'Button3B
        '
        Me.Button3B.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button3B.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button3B.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3B.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3B.Location = New System.Drawing.Point(90, 21)
        Me.Button3B.Name = "Button3B"
        Me.Button3B.Size = New System.Drawing.Size(64, 32)
        Me.Button3B.TabIndex = 154
        Me.Button3B.Text = "STOP"
        Me.Button3B.UseVisualStyleBackColor = True
        '
        'PictureBox2B
        '
        Me.PictureBox2B.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox2B.Location = New System.Drawing.Point(111, 75)
        Me.PictureBox2B.Name = "PictureBox2B"
        Me.PictureBox2B.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox2B.TabIndex = 152
        Me.PictureBox2B.TabStop = False
        '
        'Label3x
        '
        Me.Label3x.AutoSize = True
        Me.Label3x.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3x.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3x.ForeColor = System.Drawing.Color.Red
        Me.Label3x.Location = New System.Drawing.Point(73, 7)
        Me.Label3x.Name = "Label3x"
        Me.Label3x.Size = New System.Drawing.Size(48, 15)
        Me.Label3x.TabIndex = 0
        Me.Label3x.Text = "Panel3"
        Me.Label3x.Visible = False
        '
        'TextBox8B
        '
        Me.TextBox8B.Location = New System.Drawing.Point(31, 224)
        Me.TextBox8B.MaxLength = 64
        Me.TextBox8B.Name = "TextBox8B"
        Me.TextBox8B.Size = New System.Drawing.Size(291, 20)
        Me.TextBox8B.TabIndex = 159
        '
        'Button1B
        '
        Me.Button1B.Image = My.Resources.Resources.help21
        Me.Button1B.Location = New System.Drawing.Point(340, 0)
        Me.Button1B.Name = "Button1B"
        Me.Button1B.Size = New System.Drawing.Size(32, 32)
        Me.Button1B.TabIndex = 2
        Me.Button1B.UseVisualStyleBackColor = True
        '
        'Label8B
        '
        Me.Label8B.AutoSize = True
        Me.Label8B.Location = New System.Drawing.Point(14, 208)
        Me.Label8B.Name = "Label8B"
        Me.Label8B.Size = New System.Drawing.Size(46, 13)
        Me.Label8B.TabIndex = 158
        Me.Label8B.Text = "Label8B"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"OTAA"})
        Me.ComboBox1.Location = New System.Drawing.Point(31, 77)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(74, 21)
        Me.ComboBox1.TabIndex = 146
        '
        'Label2B
        '
        Me.Label2B.AutoSize = True
        Me.Label2B.Location = New System.Drawing.Point(14, 61)
        Me.Label2B.Name = "Label2B"
        Me.Label2B.Size = New System.Drawing.Size(46, 13)
        Me.Label2B.TabIndex = 145
        Me.Label2B.Text = "Label2B"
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
        Me.Label1B.TabIndex = 1
        Me.Label1B.Text = "Label1B"
        Me.Label1B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox4B
        '
        Me.PictureBox4B.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox4B.Location = New System.Drawing.Point(328, 173)
        Me.PictureBox4B.Name = "PictureBox4B"
        Me.PictureBox4B.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox4B.TabIndex = 137
        Me.PictureBox4B.TabStop = False
        '
        'PictureBox3B
        '
        Me.PictureBox3B.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox3B.Location = New System.Drawing.Point(328, 124)
        Me.PictureBox3B.Name = "PictureBox3B"
        Me.PictureBox3B.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox3B.TabIndex = 136
        Me.PictureBox3B.TabStop = False
        '
        'TextBox4B
        '
        Me.TextBox4B.Location = New System.Drawing.Point(31, 175)
        Me.TextBox4B.MaxLength = 32
        Me.TextBox4B.Name = "TextBox4B"
        Me.TextBox4B.Size = New System.Drawing.Size(291, 20)
        Me.TextBox4B.TabIndex = 6
        '
        'Label4B
        '
        Me.Label4B.AutoSize = True
        Me.Label4B.Location = New System.Drawing.Point(14, 159)
        Me.Label4B.Name = "Label4B"
        Me.Label4B.Size = New System.Drawing.Size(46, 13)
        Me.Label4B.TabIndex = 5
        Me.Label4B.Text = "Label4B"
        '
        'TextBox3B
        '
        Me.TextBox3B.Location = New System.Drawing.Point(31, 126)
        Me.TextBox3B.MaxLength = 23
        Me.TextBox3B.Name = "TextBox3B"
        Me.TextBox3B.ReadOnly = True
        Me.TextBox3B.Size = New System.Drawing.Size(291, 20)
        Me.TextBox3B.TabIndex = 4
        '
        'Label3B
        '
        Me.Label3B.AutoSize = True
        Me.Label3B.Location = New System.Drawing.Point(14, 110)
        Me.Label3B.Name = "Label3B"
        Me.Label3B.Size = New System.Drawing.Size(46, 13)
        Me.Label3B.TabIndex = 3
        Me.Label3B.Text = "Label3B"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.SystemColors.Control
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.PictureBox6B_5)
        Me.Panel6.Controls.Add(Me.CheckBox6B_5)
        Me.Panel6.Controls.Add(Me.CheckBox6B_4)
        Me.Panel6.Controls.Add(Me.CheckBox6B_3)
        Me.Panel6.Controls.Add(Me.PictureBox6B_2)
        Me.Panel6.Controls.Add(Me.PictureBox2A_B)
        Me.Panel6.Controls.Add(Me.PictureBox6B_4)
        Me.Panel6.Controls.Add(Me.Label8)
        Me.Panel6.Controls.Add(Me.Button3)
        Me.Panel6.Controls.Add(Me.Label6B_1)
        Me.Panel6.Controls.Add(Me.ComboBox6B_2)
        Me.Panel6.Controls.Add(Me.Label2A_B)
        Me.Panel6.Controls.Add(Me.PictureBox6B_3)
        Me.Panel6.Controls.Add(Me.PictureBox6B_1)
        Me.Panel6.Controls.Add(Me.TextBox6B_1)
        Me.Panel6.Controls.Add(Me.Label6B_2)
        Me.Panel6.Location = New System.Drawing.Point(205, 9)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(373, 363)
        Me.Panel6.TabIndex = 161
        '
        'PictureBox6B_5
        '
        Me.PictureBox6B_5.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox6B_5.Location = New System.Drawing.Point(328, 269)
        Me.PictureBox6B_5.Name = "PictureBox6B_5"
        Me.PictureBox6B_5.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox6B_5.TabIndex = 165
        Me.PictureBox6B_5.TabStop = False
        '
        'CheckBox6B_5
        '
        Me.CheckBox6B_5.AutoSize = True
        Me.CheckBox6B_5.Location = New System.Drawing.Point(30, 273)
        Me.CheckBox6B_5.Name = "CheckBox6B_5"
        Me.CheckBox6B_5.Size = New System.Drawing.Size(100, 17)
        Me.CheckBox6B_5.TabIndex = 164
        Me.CheckBox6B_5.Text = "CheckBox6B_5"
        Me.CheckBox6B_5.UseVisualStyleBackColor = True
        '
        'CheckBox6B_4
        '
        Me.CheckBox6B_4.AutoSize = True
        Me.CheckBox6B_4.Location = New System.Drawing.Point(30, 226)
        Me.CheckBox6B_4.Name = "CheckBox6B_4"
        Me.CheckBox6B_4.Size = New System.Drawing.Size(100, 17)
        Me.CheckBox6B_4.TabIndex = 163
        Me.CheckBox6B_4.Text = "CheckBox6B_4"
        Me.CheckBox6B_4.UseVisualStyleBackColor = True
        '
        'CheckBox6B_3
        '
        Me.CheckBox6B_3.AutoSize = True
        Me.CheckBox6B_3.Location = New System.Drawing.Point(30, 177)
        Me.CheckBox6B_3.Name = "CheckBox6B_3"
        Me.CheckBox6B_3.Size = New System.Drawing.Size(100, 17)
        Me.CheckBox6B_3.TabIndex = 162
        Me.CheckBox6B_3.Text = "CheckBox6B_3"
        Me.CheckBox6B_3.UseVisualStyleBackColor = True
        '
        'PictureBox6B_2
        '
        Me.PictureBox6B_2.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox6B_2.Location = New System.Drawing.Point(328, 124)
        Me.PictureBox6B_2.Name = "PictureBox6B_2"
        Me.PictureBox6B_2.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox6B_2.TabIndex = 161
        Me.PictureBox6B_2.TabStop = False
        '
        'PictureBox2A_B
        '
        Me.PictureBox2A_B.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2A_B.Image = My.Resources.Resources.iot_lora_alliance_logo_svg_
        Me.PictureBox2A_B.Location = New System.Drawing.Point(2, 1)
        Me.PictureBox2A_B.Name = "PictureBox2A_B"
        Me.PictureBox2A_B.Size = New System.Drawing.Size(45, 28)
        Me.PictureBox2A_B.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2A_B.TabIndex = 3
        Me.PictureBox2A_B.TabStop = False
        '
        'PictureBox6B_4
        '
        Me.PictureBox6B_4.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox6B_4.Location = New System.Drawing.Point(328, 222)
        Me.PictureBox6B_4.Name = "PictureBox6B_4"
        Me.PictureBox6B_4.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox6B_4.TabIndex = 160
        Me.PictureBox6B_4.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(73, 7)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 15)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Panel6"
        Me.Label8.Visible = False
        '
        'Button3
        '
        Me.Button3.Image = My.Resources.Resources.help21
        Me.Button3.Location = New System.Drawing.Point(340, 0)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(32, 32)
        Me.Button3.TabIndex = 2
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label6B_1
        '
        Me.Label6B_1.AutoSize = True
        Me.Label6B_1.Location = New System.Drawing.Point(14, 61)
        Me.Label6B_1.Name = "Label6B_1"
        Me.Label6B_1.Size = New System.Drawing.Size(58, 13)
        Me.Label6B_1.TabIndex = 145
        Me.Label6B_1.Text = "Label6B_1"
        '
        'ComboBox6B_2
        '
        Me.ComboBox6B_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6B_2.FormattingEnabled = True
        Me.ComboBox6B_2.Items.AddRange(New Object() {"OTAA"})
        Me.ComboBox6B_2.Location = New System.Drawing.Point(30, 126)
        Me.ComboBox6B_2.Name = "ComboBox6B_2"
        Me.ComboBox6B_2.Size = New System.Drawing.Size(145, 21)
        Me.ComboBox6B_2.TabIndex = 146
        '
        'Label2A_B
        '
        Me.Label2A_B.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label2A_B.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2A_B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2A_B.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label2A_B.Location = New System.Drawing.Point(0, 0)
        Me.Label2A_B.Name = "Label2A_B"
        Me.Label2A_B.Size = New System.Drawing.Size(371, 32)
        Me.Label2A_B.TabIndex = 1
        Me.Label2A_B.Text = "Label2A_B"
        Me.Label2A_B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox6B_3
        '
        Me.PictureBox6B_3.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox6B_3.Location = New System.Drawing.Point(328, 173)
        Me.PictureBox6B_3.Name = "PictureBox6B_3"
        Me.PictureBox6B_3.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox6B_3.TabIndex = 137
        Me.PictureBox6B_3.TabStop = False
        '
        'PictureBox6B_1
        '
        Me.PictureBox6B_1.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox6B_1.Location = New System.Drawing.Point(328, 75)
        Me.PictureBox6B_1.Name = "PictureBox6B_1"
        Me.PictureBox6B_1.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox6B_1.TabIndex = 136
        Me.PictureBox6B_1.TabStop = False
        '
        'TextBox6B_1
        '
        Me.TextBox6B_1.Location = New System.Drawing.Point(31, 77)
        Me.TextBox6B_1.MaxLength = 23
        Me.TextBox6B_1.Name = "TextBox6B_1"
        Me.TextBox6B_1.ReadOnly = True
        Me.TextBox6B_1.Size = New System.Drawing.Size(145, 20)
        Me.TextBox6B_1.TabIndex = 4
        '
        'Label6B_2
        '
        Me.Label6B_2.AutoSize = True
        Me.Label6B_2.Location = New System.Drawing.Point(14, 110)
        Me.Label6B_2.Name = "Label6B_2"
        Me.Label6B_2.Size = New System.Drawing.Size(58, 13)
        Me.Label6B_2.TabIndex = 3
        Me.Label6B_2.Text = "Label6B_2"
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.SystemColors.Control
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.GroupBox8B_1)
        Me.Panel8.Controls.Add(Me.NumericUpDown8B_4)
        Me.Panel8.Controls.Add(Me.CheckBox8B_4)
        Me.Panel8.Controls.Add(Me.NumericUpDown8B_3)
        Me.Panel8.Controls.Add(Me.CheckBox8B_3)
        Me.Panel8.Controls.Add(Me.NumericUpDown8B_2)
        Me.Panel8.Controls.Add(Me.CheckBox8B_2)
        Me.Panel8.Controls.Add(Me.NumericUpDown8B_1)
        Me.Panel8.Controls.Add(Me.CheckBox8B_1)
        Me.Panel8.Controls.Add(Me.PictureBox3A_B)
        Me.Panel8.Controls.Add(Me.PictureBox8B_4)
        Me.Panel8.Controls.Add(Me.PictureBox8B_1)
        Me.Panel8.Controls.Add(Me.Label6)
        Me.Panel8.Controls.Add(Me.Button1)
        Me.Panel8.Controls.Add(Me.Label8B_4)
        Me.Panel8.Controls.Add(Me.Label8B_1)
        Me.Panel8.Controls.Add(Me.Label3A_B)
        Me.Panel8.Controls.Add(Me.PictureBox8B_3)
        Me.Panel8.Controls.Add(Me.PictureBox8B_2)
        Me.Panel8.Controls.Add(Me.Label8B_3)
        Me.Panel8.Controls.Add(Me.Label8B_2)
        Me.Panel8.Location = New System.Drawing.Point(583, 378)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(373, 363)
        Me.Panel8.TabIndex = 162
        '
        'GroupBox8B_1
        '
        Me.GroupBox8B_1.Controls.Add(Me.Button8B_1)
        Me.GroupBox8B_1.Location = New System.Drawing.Point(17, 271)
        Me.GroupBox8B_1.Name = "GroupBox8B_1"
        Me.GroupBox8B_1.Size = New System.Drawing.Size(173, 67)
        Me.GroupBox8B_1.TabIndex = 171
        Me.GroupBox8B_1.TabStop = False
        Me.GroupBox8B_1.Text = "GroupBox8B_1"
        '
        'Button8B_1
        '
        Me.Button8B_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button8B_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button8B_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8B_1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button8B_1.Location = New System.Drawing.Point(20, 21)
        Me.Button8B_1.Name = "Button8B_1"
        Me.Button8B_1.Size = New System.Drawing.Size(136, 32)
        Me.Button8B_1.TabIndex = 155
        Me.Button8B_1.Text = "Button8B_1"
        Me.Button8B_1.UseVisualStyleBackColor = True
        '
        'NumericUpDown8B_4
        '
        Me.NumericUpDown8B_4.Location = New System.Drawing.Point(53, 224)
        Me.NumericUpDown8B_4.Name = "NumericUpDown8B_4"
        Me.NumericUpDown8B_4.Size = New System.Drawing.Size(120, 20)
        Me.NumericUpDown8B_4.TabIndex = 170
        '
        'CheckBox8B_4
        '
        Me.CheckBox8B_4.AutoSize = True
        Me.CheckBox8B_4.Location = New System.Drawing.Point(31, 227)
        Me.CheckBox8B_4.Name = "CheckBox8B_4"
        Me.CheckBox8B_4.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox8B_4.TabIndex = 169
        Me.CheckBox8B_4.UseVisualStyleBackColor = True
        '
        'NumericUpDown8B_3
        '
        Me.NumericUpDown8B_3.Location = New System.Drawing.Point(53, 175)
        Me.NumericUpDown8B_3.Name = "NumericUpDown8B_3"
        Me.NumericUpDown8B_3.Size = New System.Drawing.Size(120, 20)
        Me.NumericUpDown8B_3.TabIndex = 168
        '
        'CheckBox8B_3
        '
        Me.CheckBox8B_3.AutoSize = True
        Me.CheckBox8B_3.Location = New System.Drawing.Point(31, 178)
        Me.CheckBox8B_3.Name = "CheckBox8B_3"
        Me.CheckBox8B_3.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox8B_3.TabIndex = 167
        Me.CheckBox8B_3.UseVisualStyleBackColor = True
        '
        'NumericUpDown8B_2
        '
        Me.NumericUpDown8B_2.Location = New System.Drawing.Point(53, 126)
        Me.NumericUpDown8B_2.Name = "NumericUpDown8B_2"
        Me.NumericUpDown8B_2.Size = New System.Drawing.Size(120, 20)
        Me.NumericUpDown8B_2.TabIndex = 166
        '
        'CheckBox8B_2
        '
        Me.CheckBox8B_2.AutoSize = True
        Me.CheckBox8B_2.Location = New System.Drawing.Point(31, 129)
        Me.CheckBox8B_2.Name = "CheckBox8B_2"
        Me.CheckBox8B_2.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox8B_2.TabIndex = 165
        Me.CheckBox8B_2.UseVisualStyleBackColor = True
        '
        'NumericUpDown8B_1
        '
        Me.NumericUpDown8B_1.Location = New System.Drawing.Point(53, 77)
        Me.NumericUpDown8B_1.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.NumericUpDown8B_1.Name = "NumericUpDown8B_1"
        Me.NumericUpDown8B_1.Size = New System.Drawing.Size(120, 20)
        Me.NumericUpDown8B_1.TabIndex = 164
        Me.NumericUpDown8B_1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'CheckBox8B_1
        '
        Me.CheckBox8B_1.AutoSize = True
        Me.CheckBox8B_1.Location = New System.Drawing.Point(31, 80)
        Me.CheckBox8B_1.Name = "CheckBox8B_1"
        Me.CheckBox8B_1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox8B_1.TabIndex = 163
        Me.CheckBox8B_1.UseVisualStyleBackColor = True
        '
        'PictureBox3A_B
        '
        Me.PictureBox3A_B.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3A_B.Image = My.Resources.Resources.Nuvola_blu_con_ingranaggio
        Me.PictureBox3A_B.Location = New System.Drawing.Point(2, 1)
        Me.PictureBox3A_B.Name = "PictureBox3A_B"
        Me.PictureBox3A_B.Size = New System.Drawing.Size(45, 28)
        Me.PictureBox3A_B.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3A_B.TabIndex = 3
        Me.PictureBox3A_B.TabStop = False
        '
        'PictureBox8B_4
        '
        Me.PictureBox8B_4.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox8B_4.Location = New System.Drawing.Point(328, 222)
        Me.PictureBox8B_4.Name = "PictureBox8B_4"
        Me.PictureBox8B_4.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox8B_4.TabIndex = 160
        Me.PictureBox8B_4.TabStop = False
        '
        'PictureBox8B_1
        '
        Me.PictureBox8B_1.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox8B_1.Location = New System.Drawing.Point(328, 75)
        Me.PictureBox8B_1.Name = "PictureBox8B_1"
        Me.PictureBox8B_1.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox8B_1.TabIndex = 152
        Me.PictureBox8B_1.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(73, 7)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 15)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Panel8"
        Me.Label6.Visible = False
        '
        'Button1
        '
        Me.Button1.Image = My.Resources.Resources.help21
        Me.Button1.Location = New System.Drawing.Point(340, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(32, 32)
        Me.Button1.TabIndex = 2
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label8B_4
        '
        Me.Label8B_4.AutoSize = True
        Me.Label8B_4.Location = New System.Drawing.Point(14, 208)
        Me.Label8B_4.Name = "Label8B_4"
        Me.Label8B_4.Size = New System.Drawing.Size(58, 13)
        Me.Label8B_4.TabIndex = 158
        Me.Label8B_4.Text = "Label8B_4"
        '
        'Label8B_1
        '
        Me.Label8B_1.AutoSize = True
        Me.Label8B_1.Location = New System.Drawing.Point(14, 61)
        Me.Label8B_1.Name = "Label8B_1"
        Me.Label8B_1.Size = New System.Drawing.Size(58, 13)
        Me.Label8B_1.TabIndex = 145
        Me.Label8B_1.Text = "Label8B_1"
        '
        'Label3A_B
        '
        Me.Label3A_B.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label3A_B.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3A_B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3A_B.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label3A_B.Location = New System.Drawing.Point(0, 0)
        Me.Label3A_B.Name = "Label3A_B"
        Me.Label3A_B.Size = New System.Drawing.Size(371, 32)
        Me.Label3A_B.TabIndex = 1
        Me.Label3A_B.Text = "Label3A_B"
        Me.Label3A_B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox8B_3
        '
        Me.PictureBox8B_3.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox8B_3.Location = New System.Drawing.Point(328, 173)
        Me.PictureBox8B_3.Name = "PictureBox8B_3"
        Me.PictureBox8B_3.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox8B_3.TabIndex = 137
        Me.PictureBox8B_3.TabStop = False
        '
        'PictureBox8B_2
        '
        Me.PictureBox8B_2.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox8B_2.Location = New System.Drawing.Point(328, 124)
        Me.PictureBox8B_2.Name = "PictureBox8B_2"
        Me.PictureBox8B_2.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox8B_2.TabIndex = 136
        Me.PictureBox8B_2.TabStop = False
        '
        'Label8B_3
        '
        Me.Label8B_3.AutoSize = True
        Me.Label8B_3.Location = New System.Drawing.Point(14, 159)
        Me.Label8B_3.Name = "Label8B_3"
        Me.Label8B_3.Size = New System.Drawing.Size(58, 13)
        Me.Label8B_3.TabIndex = 5
        Me.Label8B_3.Text = "Label8B_3"
        '
        'Label8B_2
        '
        Me.Label8B_2.AutoSize = True
        Me.Label8B_2.Location = New System.Drawing.Point(14, 110)
        Me.Label8B_2.Name = "Label8B_2"
        Me.Label8B_2.Size = New System.Drawing.Size(58, 13)
        Me.Label8B_2.TabIndex = 3
        Me.Label8B_2.Text = "Label8B_2"
        '
        'FormImposta_LORA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1258, 789)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Button_Reload)
        Me.Controls.Add(Me.Button_Apply)
        Me.Controls.Add(Me.StatusStrip2)
        Me.Controls.Add(Me.Button_Exit)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormImposta_LORA"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FormImposta_LORA"
        Me.Panel1.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        CType(Me.PictureBox3A, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        CType(Me.PictureBox2A, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.PictureBox1A, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip2.ResumeLayout(False)
        Me.StatusStrip2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PictureBox1A_B, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.PictureBox5B, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6B, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7B, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8B, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1B.ResumeLayout(False)
        CType(Me.PictureBox2B, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4B, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3B, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.PictureBox6B_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6B_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2A_B, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6B_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6B_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6B_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.GroupBox8B_1.ResumeLayout(False)
        CType(Me.NumericUpDown8B_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown8B_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown8B_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown8B_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3A_B, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8B_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8B_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8B_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8B_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label1A As System.Windows.Forms.Label
    Friend WithEvents PictureBox1A As System.Windows.Forms.PictureBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Public WithEvents Button_Exit As System.Windows.Forms.Button
    Friend WithEvents StatusStrip2 As System.Windows.Forms.StatusStrip
    Friend WithEvents Label4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label5 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents Button_Reload As System.Windows.Forms.Button
    Public WithEvents Button_Apply As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Public WithEvents PictureBox2B As System.Windows.Forms.PictureBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2B As System.Windows.Forms.Label
    Friend WithEvents Label3x As System.Windows.Forms.Label
    Friend WithEvents Button1B As System.Windows.Forms.Button
    Friend WithEvents Label1B As System.Windows.Forms.Label
    Public WithEvents PictureBox7B As System.Windows.Forms.PictureBox
    Public WithEvents PictureBox6B As System.Windows.Forms.PictureBox
    Public WithEvents PictureBox5B As System.Windows.Forms.PictureBox
    Public WithEvents PictureBox4B As System.Windows.Forms.PictureBox
    Public WithEvents PictureBox3B As System.Windows.Forms.PictureBox
    Public WithEvents TextBox7B As System.Windows.Forms.TextBox
    Friend WithEvents Label7B As System.Windows.Forms.Label
    Public WithEvents TextBox6B As System.Windows.Forms.TextBox
    Friend WithEvents Label6B As System.Windows.Forms.Label
    Public WithEvents TextBox5B As System.Windows.Forms.TextBox
    Friend WithEvents Label5B As System.Windows.Forms.Label
    Public WithEvents TextBox4B As System.Windows.Forms.TextBox
    Friend WithEvents Label4B As System.Windows.Forms.Label
    Public WithEvents TextBox3B As System.Windows.Forms.TextBox
    Friend WithEvents Label3B As System.Windows.Forms.Label
    Friend WithEvents GroupBox1B As System.Windows.Forms.GroupBox
    Public WithEvents Button2B As System.Windows.Forms.Button
    Public WithEvents Button3B As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Public WithEvents PictureBox8B As System.Windows.Forms.PictureBox
    Public WithEvents TextBox8B As System.Windows.Forms.TextBox
    Friend WithEvents Label8B As System.Windows.Forms.Label
    Friend WithEvents PictureBox1A_B As System.Windows.Forms.PictureBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2A As System.Windows.Forms.Label
    Friend WithEvents PictureBox2A As System.Windows.Forms.PictureBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox2A_B As System.Windows.Forms.PictureBox
    Public WithEvents PictureBox6B_4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label6B_1 As System.Windows.Forms.Label
    Friend WithEvents Label2A_B As System.Windows.Forms.Label
    Public WithEvents PictureBox6B_3 As System.Windows.Forms.PictureBox
    Public WithEvents PictureBox6B_1 As System.Windows.Forms.PictureBox
    Public WithEvents TextBox6B_1 As System.Windows.Forms.TextBox
    Friend WithEvents Label6B_2 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3A As System.Windows.Forms.Label
    Friend WithEvents PictureBox3A As System.Windows.Forms.PictureBox
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox3A_B As System.Windows.Forms.PictureBox
    Public WithEvents PictureBox8B_4 As System.Windows.Forms.PictureBox
    Public WithEvents PictureBox8B_1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label8B_4 As System.Windows.Forms.Label
    Friend WithEvents ComboBox6B_2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label8B_1 As System.Windows.Forms.Label
    Friend WithEvents Label3A_B As System.Windows.Forms.Label
    Public WithEvents PictureBox8B_3 As System.Windows.Forms.PictureBox
    Public WithEvents PictureBox8B_2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label8B_3 As System.Windows.Forms.Label
    Friend WithEvents Label8B_2 As System.Windows.Forms.Label
    Public WithEvents PictureBox6B_5 As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBox6B_5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6B_4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6B_3 As System.Windows.Forms.CheckBox
    Public WithEvents PictureBox6B_2 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox8B_1 As System.Windows.Forms.GroupBox
    Public WithEvents Button8B_1 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown8B_4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox8B_4 As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown8B_3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox8B_3 As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown8B_2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox8B_2 As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown8B_1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox8B_1 As System.Windows.Forms.CheckBox
End Class
