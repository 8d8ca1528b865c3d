Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.m_product = New System.Windows.Forms.TextBox()
        Me.m_manufacturer = New System.Windows.Forms.TextBox()
        Me.m_version = New System.Windows.Forms.TextBox()
        Me.m_partNumber = New System.Windows.Forms.TextBox()
        Me.m_path = New System.Windows.Forms.TextBox()
        Me.m_serial = New System.Windows.Forms.TextBox()
        Me.m_pid = New System.Windows.Forms.TextBox()
        Me.m_vid = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.m_hexEditReceive = New System.Windows.Forms.RichTextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.EchoCRonly = New System.Windows.Forms.CheckBox()
        Me.IncomingCRtoCRLF = New System.Windows.Forms.CheckBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.RB_Hex = New System.Windows.Forms.RadioButton()
        Me.RB_Ascii = New System.Windows.Forms.RadioButton()
        Me.statusBar = New System.Windows.Forms.StatusStrip()
        Me.m_statusBar = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.m_LogFile = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundWorker2 = New System.ComponentModel.BackgroundWorker()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.Panel_Terminal = New System.Windows.Forms.Panel()
        Me.Panel_HIDE = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tcpServer1 = New tcpServer.TcpServer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.m_check_connect = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_comboDeviceList = New System.Windows.Forms.ToolStripComboBox()
        Me.m_comboHD208List = New System.Windows.Forms.ToolStripComboBox()
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearScreenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.local_echo = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoggingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LogToFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetLogFileNameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowLogfilesFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TransferToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_sendXmodem = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_receiveXmodem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TransferProtocolToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripComboBox()
        Me.ConfigurationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConfigurationToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ConnectionTypeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SendCRLFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.InfoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.statusBar.SuspendLayout()
        Me.Panel_Terminal.SuspendLayout()
        Me.Panel_HIDE.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.TextBox1)
        Me.GroupBox3.Controls.Add(Me.m_product)
        Me.GroupBox3.Controls.Add(Me.m_manufacturer)
        Me.GroupBox3.Controls.Add(Me.m_version)
        Me.GroupBox3.Controls.Add(Me.m_partNumber)
        Me.GroupBox3.Controls.Add(Me.m_path)
        Me.GroupBox3.Controls.Add(Me.m_serial)
        Me.GroupBox3.Controls.Add(Me.m_pid)
        Me.GroupBox3.Controls.Add(Me.m_vid)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Location = New System.Drawing.Point(27, 99)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(392, 194)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Device Information"
        Me.GroupBox3.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(279, 26)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(106, 20)
        Me.TextBox1.TabIndex = 16
        '
        'm_product
        '
        Me.m_product.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m_product.BackColor = System.Drawing.Color.White
        Me.m_product.Location = New System.Drawing.Point(90, 156)
        Me.m_product.Name = "m_product"
        Me.m_product.ReadOnly = True
        Me.m_product.Size = New System.Drawing.Size(296, 20)
        Me.m_product.TabIndex = 15
        '
        'm_manufacturer
        '
        Me.m_manufacturer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m_manufacturer.BackColor = System.Drawing.Color.White
        Me.m_manufacturer.Location = New System.Drawing.Point(90, 130)
        Me.m_manufacturer.Name = "m_manufacturer"
        Me.m_manufacturer.ReadOnly = True
        Me.m_manufacturer.Size = New System.Drawing.Size(296, 20)
        Me.m_manufacturer.TabIndex = 14
        '
        'm_version
        '
        Me.m_version.BackColor = System.Drawing.Color.White
        Me.m_version.Location = New System.Drawing.Point(210, 102)
        Me.m_version.Name = "m_version"
        Me.m_version.ReadOnly = True
        Me.m_version.Size = New System.Drawing.Size(63, 20)
        Me.m_version.TabIndex = 13
        '
        'm_partNumber
        '
        Me.m_partNumber.BackColor = System.Drawing.Color.White
        Me.m_partNumber.Location = New System.Drawing.Point(90, 104)
        Me.m_partNumber.Name = "m_partNumber"
        Me.m_partNumber.ReadOnly = True
        Me.m_partNumber.Size = New System.Drawing.Size(63, 20)
        Me.m_partNumber.TabIndex = 12
        '
        'm_path
        '
        Me.m_path.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m_path.BackColor = System.Drawing.Color.White
        Me.m_path.Location = New System.Drawing.Point(90, 78)
        Me.m_path.Name = "m_path"
        Me.m_path.ReadOnly = True
        Me.m_path.Size = New System.Drawing.Size(297, 20)
        Me.m_path.TabIndex = 11
        '
        'm_serial
        '
        Me.m_serial.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m_serial.BackColor = System.Drawing.Color.White
        Me.m_serial.Location = New System.Drawing.Point(90, 52)
        Me.m_serial.Name = "m_serial"
        Me.m_serial.ReadOnly = True
        Me.m_serial.Size = New System.Drawing.Size(297, 20)
        Me.m_serial.TabIndex = 10
        '
        'm_pid
        '
        Me.m_pid.BackColor = System.Drawing.Color.White
        Me.m_pid.Location = New System.Drawing.Point(210, 26)
        Me.m_pid.Name = "m_pid"
        Me.m_pid.ReadOnly = True
        Me.m_pid.Size = New System.Drawing.Size(63, 20)
        Me.m_pid.TabIndex = 9
        '
        'm_vid
        '
        Me.m_vid.BackColor = System.Drawing.Color.White
        Me.m_vid.Location = New System.Drawing.Point(90, 26)
        Me.m_vid.Name = "m_vid"
        Me.m_vid.ReadOnly = True
        Me.m_vid.Size = New System.Drawing.Size(63, 20)
        Me.m_vid.TabIndex = 3
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(37, 159)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(47, 13)
        Me.Label13.TabIndex = 7
        Me.Label13.Text = "Product:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(11, 133)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(73, 13)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "Manufacturer:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(159, 107)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(45, 13)
        Me.Label11.TabIndex = 5
        Me.Label11.Text = "Version:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(15, 107)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(69, 13)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "Part Number:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(52, 81)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(32, 13)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "Path:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(48, 55)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(36, 13)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Serial:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(176, 30)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(28, 13)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "PID:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(56, 30)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(28, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "VID:"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.m_hexEditReceive)
        Me.GroupBox4.Controls.Add(Me.TextBox10)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.Button2)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox4.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(477, 362)
        Me.GroupBox4.TabIndex = 16
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Data Transfer"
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
        Me.Label1.Size = New System.Drawing.Size(93, 15)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Panel Terminal"
        Me.Label1.Visible = False
        '
        'm_hexEditReceive
        '
        Me.m_hexEditReceive.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m_hexEditReceive.BackColor = System.Drawing.Color.White
        Me.m_hexEditReceive.DetectUrls = False
        Me.m_hexEditReceive.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_hexEditReceive.ForeColor = System.Drawing.Color.Black
        Me.m_hexEditReceive.Location = New System.Drawing.Point(6, 71)
        Me.m_hexEditReceive.Name = "m_hexEditReceive"
        Me.m_hexEditReceive.ReadOnly = True
        Me.m_hexEditReceive.Size = New System.Drawing.Size(466, 285)
        Me.m_hexEditReceive.TabIndex = 14
        Me.m_hexEditReceive.Text = ""
        Me.m_hexEditReceive.WordWrap = False
        '
        'TextBox10
        '
        Me.TextBox10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox10.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox10.Location = New System.Drawing.Point(6, 32)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox10.Size = New System.Drawing.Size(385, 20)
        Me.TextBox10.TabIndex = 1
        Me.TextBox10.WordWrap = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(6, 55)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(50, 13)
        Me.Label15.TabIndex = 7
        Me.Label15.Text = "Receive:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(6, 16)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(50, 13)
        Me.Label14.TabIndex = 6
        Me.Label14.Text = "Transmit:"
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Image = My.Resources.Resources.arrow_down_blue
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(397, 31)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "Transmit"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.UseVisualStyleBackColor = True
        '
        'EchoCRonly
        '
        Me.EchoCRonly.AutoSize = True
        Me.EchoCRonly.Location = New System.Drawing.Point(20, 65)
        Me.EchoCRonly.Name = "EchoCRonly"
        Me.EchoCRonly.Size = New System.Drawing.Size(91, 17)
        Me.EchoCRonly.TabIndex = 13
        Me.EchoCRonly.Text = "Echo CR only"
        Me.EchoCRonly.UseVisualStyleBackColor = True
        Me.EchoCRonly.Visible = False
        '
        'IncomingCRtoCRLF
        '
        Me.IncomingCRtoCRLF.AutoSize = True
        Me.IncomingCRtoCRLF.Checked = True
        Me.IncomingCRtoCRLF.CheckState = System.Windows.Forms.CheckState.Checked
        Me.IncomingCRtoCRLF.Location = New System.Drawing.Point(117, 65)
        Me.IncomingCRtoCRLF.Name = "IncomingCRtoCRLF"
        Me.IncomingCRtoCRLF.Size = New System.Drawing.Size(134, 17)
        Me.IncomingCRtoCRLF.TabIndex = 12
        Me.IncomingCRtoCRLF.Text = "Incoming CR to CR/LF"
        Me.IncomingCRtoCRLF.UseVisualStyleBackColor = True
        Me.IncomingCRtoCRLF.Visible = False
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(257, 65)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(60, 17)
        Me.ListBox1.TabIndex = 10
        Me.ListBox1.Visible = False
        '
        'RB_Hex
        '
        Me.RB_Hex.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RB_Hex.AutoSize = True
        Me.RB_Hex.Location = New System.Drawing.Point(222, 40)
        Me.RB_Hex.Name = "RB_Hex"
        Me.RB_Hex.Size = New System.Drawing.Size(44, 17)
        Me.RB_Hex.TabIndex = 4
        Me.RB_Hex.Text = "Hex"
        Me.RB_Hex.UseVisualStyleBackColor = True
        Me.RB_Hex.Visible = False
        '
        'RB_Ascii
        '
        Me.RB_Ascii.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RB_Ascii.AutoSize = True
        Me.RB_Ascii.Checked = True
        Me.RB_Ascii.Location = New System.Drawing.Point(163, 40)
        Me.RB_Ascii.Name = "RB_Ascii"
        Me.RB_Ascii.Size = New System.Drawing.Size(47, 17)
        Me.RB_Ascii.TabIndex = 3
        Me.RB_Ascii.TabStop = True
        Me.RB_Ascii.Text = "Ascii"
        Me.RB_Ascii.UseVisualStyleBackColor = True
        Me.RB_Ascii.Visible = False
        '
        'statusBar
        '
        Me.statusBar.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.statusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_statusBar, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3, Me.ToolStripStatusLabel1, Me.m_LogFile, Me.ToolStripStatusLabel4})
        Me.statusBar.Location = New System.Drawing.Point(0, 592)
        Me.statusBar.Name = "statusBar"
        Me.statusBar.Size = New System.Drawing.Size(735, 24)
        Me.statusBar.TabIndex = 17
        Me.statusBar.Text = "StatusStrip1"
        '
        'm_statusBar
        '
        Me.m_statusBar.BackColor = System.Drawing.Color.Red
        Me.m_statusBar.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.m_statusBar.BorderStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.m_statusBar.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_statusBar.ForeColor = System.Drawing.Color.White
        Me.m_statusBar.Name = "m_statusBar"
        Me.m_statusBar.Size = New System.Drawing.Size(90, 19)
        Me.m_statusBar.Text = "Not Connected"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.AutoSize = False
        Me.ToolStripStatusLabel2.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.ToolStripStatusLabel2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(120, 19)
        Me.ToolStripStatusLabel2.Text = "115200 8N1"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(55, 19)
        Me.ToolStripStatusLabel3.Text = "Xmodem"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel1.Margin = New System.Windows.Forms.Padding(10, 3, 0, 2)
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(64, 19)
        Me.ToolStripStatusLabel1.Text = "Log to File:"
        '
        'm_LogFile
        '
        Me.m_LogFile.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.m_LogFile.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_LogFile.Name = "m_LogFile"
        Me.m_LogFile.Size = New System.Drawing.Size(62, 19)
        Me.m_LogFile.Text = "m_LogFile"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Margin = New System.Windows.Forms.Padding(10, 3, 0, 2)
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(118, 19)
        Me.ToolStripStatusLabel4.Text = "ToolStripStatusLabel4"
        '
        'Timer1
        '
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'BackgroundWorker1
        '
        '
        'Timer2
        '
        '
        'BackgroundWorker2
        '
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(100, 18)
        '
        'Panel_Terminal
        '
        Me.Panel_Terminal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Terminal.Controls.Add(Me.GroupBox4)
        Me.Panel_Terminal.Location = New System.Drawing.Point(12, 60)
        Me.Panel_Terminal.Name = "Panel_Terminal"
        Me.Panel_Terminal.Size = New System.Drawing.Size(479, 364)
        Me.Panel_Terminal.TabIndex = 19
        '
        'Panel_HIDE
        '
        Me.Panel_HIDE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_HIDE.Controls.Add(Me.Label2)
        Me.Panel_HIDE.Controls.Add(Me.RB_Ascii)
        Me.Panel_HIDE.Controls.Add(Me.ListBox1)
        Me.Panel_HIDE.Controls.Add(Me.GroupBox3)
        Me.Panel_HIDE.Controls.Add(Me.RB_Hex)
        Me.Panel_HIDE.Controls.Add(Me.EchoCRonly)
        Me.Panel_HIDE.Controls.Add(Me.IncomingCRtoCRLF)
        Me.Panel_HIDE.Location = New System.Drawing.Point(115, 39)
        Me.Panel_HIDE.Name = "Panel_HIDE"
        Me.Panel_HIDE.Size = New System.Drawing.Size(558, 309)
        Me.Panel_HIDE.TabIndex = 20
        Me.Panel_HIDE.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(3, 2)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(98, 15)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "Panel Nascosto"
        Me.Label2.Visible = False
        '
        'tcpServer1
        '
        Me.tcpServer1.Encoding = CType(resources.GetObject("tcpServer1.Encoding"), System.Text.Encoding)
        Me.tcpServer1.IdleTime = 50
        Me.tcpServer1.IsOpen = False
        Me.tcpServer1.MaxCallbackThreads = 100
        Me.tcpServer1.MaxSendAttempts = 3
        Me.tcpServer1.Port = -1
        Me.tcpServer1.VerifyConnectionInterval = 0
        '
        'Timer3
        '
        '
        'm_check_connect
        '
        Me.m_check_connect.AutoSize = False
        Me.m_check_connect.Image = My.Resources.Resources.refresh
        Me.m_check_connect.Name = "m_check_connect"
        Me.m_check_connect.Size = New System.Drawing.Size(90, 23)
        Me.m_check_connect.Text = "Connect"
        '
        'm_comboDeviceList
        '
        Me.m_comboDeviceList.AutoSize = False
        Me.m_comboDeviceList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.m_comboDeviceList.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.m_comboDeviceList.Name = "m_comboDeviceList"
        Me.m_comboDeviceList.Size = New System.Drawing.Size(80, 23)
        '
        'm_comboHD208List
        '
        Me.m_comboHD208List.AutoSize = False
        Me.m_comboHD208List.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.m_comboHD208List.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.m_comboHD208List.Name = "m_comboHD208List"
        Me.m_comboHD208List.Size = New System.Drawing.Size(80, 23)
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClearScreenToolStripMenuItem, Me.local_echo})
        Me.ViewToolStripMenuItem.Image = My.Resources.Resources.view
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        Me.ViewToolStripMenuItem.Size = New System.Drawing.Size(60, 23)
        Me.ViewToolStripMenuItem.Text = "View"
        '
        'ClearScreenToolStripMenuItem
        '
        Me.ClearScreenToolStripMenuItem.Image = My.Resources.Resources.window
        Me.ClearScreenToolStripMenuItem.Name = "ClearScreenToolStripMenuItem"
        Me.ClearScreenToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.ClearScreenToolStripMenuItem.Text = "Clear screen"
        '
        'local_echo
        '
        Me.local_echo.Checked = True
        Me.local_echo.CheckOnClick = True
        Me.local_echo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.local_echo.Name = "local_echo"
        Me.local_echo.Size = New System.Drawing.Size(138, 22)
        Me.local_echo.Text = "Local echo"
        '
        'LoggingToolStripMenuItem
        '
        Me.LoggingToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LogToFileToolStripMenuItem, Me.SetLogFileNameToolStripMenuItem, Me.ShowLogfilesFolderToolStripMenuItem})
        Me.LoggingToolStripMenuItem.Image = My.Resources.Resources.disk_blue
        Me.LoggingToolStripMenuItem.Name = "LoggingToolStripMenuItem"
        Me.LoggingToolStripMenuItem.Size = New System.Drawing.Size(79, 23)
        Me.LoggingToolStripMenuItem.Text = "Logging"
        '
        'LogToFileToolStripMenuItem
        '
        Me.LogToFileToolStripMenuItem.Checked = True
        Me.LogToFileToolStripMenuItem.CheckOnClick = True
        Me.LogToFileToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.LogToFileToolStripMenuItem.Name = "LogToFileToolStripMenuItem"
        Me.LogToFileToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.LogToFileToolStripMenuItem.Text = "Log to file"
        '
        'SetLogFileNameToolStripMenuItem
        '
        Me.SetLogFileNameToolStripMenuItem.Image = My.Resources.Resources.disk_blue_window
        Me.SetLogFileNameToolStripMenuItem.Name = "SetLogFileNameToolStripMenuItem"
        Me.SetLogFileNameToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.SetLogFileNameToolStripMenuItem.Text = "Set logfile name..."
        '
        'ShowLogfilesFolderToolStripMenuItem
        '
        Me.ShowLogfilesFolderToolStripMenuItem.Image = My.Resources.Resources.folder_window
        Me.ShowLogfilesFolderToolStripMenuItem.Name = "ShowLogfilesFolderToolStripMenuItem"
        Me.ShowLogfilesFolderToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.ShowLogfilesFolderToolStripMenuItem.Text = "Show logfiles folder"
        '
        'TransferToolStripMenuItem
        '
        Me.TransferToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_sendXmodem, Me.m_receiveXmodem, Me.TransferProtocolToolStripMenuItem})
        Me.TransferToolStripMenuItem.Image = My.Resources.Resources.document_exchange
        Me.TransferToolStripMenuItem.Name = "TransferToolStripMenuItem"
        Me.TransferToolStripMenuItem.Size = New System.Drawing.Size(78, 23)
        Me.TransferToolStripMenuItem.Text = "Transfer"
        '
        'm_sendXmodem
        '
        Me.m_sendXmodem.Image = My.Resources.Resources.export1
        Me.m_sendXmodem.Name = "m_sendXmodem"
        Me.m_sendXmodem.Size = New System.Drawing.Size(165, 22)
        Me.m_sendXmodem.Text = "Upload..."
        '
        'm_receiveXmodem
        '
        Me.m_receiveXmodem.Image = My.Resources.Resources.import2
        Me.m_receiveXmodem.Name = "m_receiveXmodem"
        Me.m_receiveXmodem.Size = New System.Drawing.Size(165, 22)
        Me.m_receiveXmodem.Text = "Download..."
        '
        'TransferProtocolToolStripMenuItem
        '
        Me.TransferProtocolToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2})
        Me.TransferProtocolToolStripMenuItem.Name = "TransferProtocolToolStripMenuItem"
        Me.TransferProtocolToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.TransferProtocolToolStripMenuItem.Text = "Transfer protocol"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(152, 23)
        '
        'ConfigurationToolStripMenuItem
        '
        Me.ConfigurationToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConfigurationToolStripMenuItem1, Me.ToolStripSeparator1, Me.ConnectionTypeToolStripMenuItem, Me.SendCRLFToolStripMenuItem})
        Me.ConfigurationToolStripMenuItem.Image = My.Resources.Resources.gear
        Me.ConfigurationToolStripMenuItem.Name = "ConfigurationToolStripMenuItem"
        Me.ConfigurationToolStripMenuItem.Size = New System.Drawing.Size(65, 23)
        Me.ConfigurationToolStripMenuItem.Text = "Setup"
        '
        'ConfigurationToolStripMenuItem1
        '
        Me.ConfigurationToolStripMenuItem1.Image = My.Resources.Resources.gear
        Me.ConfigurationToolStripMenuItem1.Name = "ConfigurationToolStripMenuItem1"
        Me.ConfigurationToolStripMenuItem1.Size = New System.Drawing.Size(171, 22)
        Me.ConfigurationToolStripMenuItem1.Text = "Uart configuration"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(168, 6)
        '
        'ConnectionTypeToolStripMenuItem
        '
        Me.ConnectionTypeToolStripMenuItem.Image = My.Resources.Resources.replace
        Me.ConnectionTypeToolStripMenuItem.Name = "ConnectionTypeToolStripMenuItem"
        Me.ConnectionTypeToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.ConnectionTypeToolStripMenuItem.Text = "Connection type"
        '
        'SendCRLFToolStripMenuItem
        '
        Me.SendCRLFToolStripMenuItem.Checked = True
        Me.SendCRLFToolStripMenuItem.CheckOnClick = True
        Me.SendCRLFToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SendCRLFToolStripMenuItem.Name = "SendCRLFToolStripMenuItem"
        Me.SendCRLFToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.SendCRLFToolStripMenuItem.Text = "send CR/LF"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripMenuItem1.Image = My.Resources.Resources.door2
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(53, 23)
        Me.ToolStripMenuItem1.Text = "Exit"
        '
        'InfoToolStripMenuItem1
        '
        Me.InfoToolStripMenuItem1.Image = My.Resources.Resources.information
        Me.InfoToolStripMenuItem1.Name = "InfoToolStripMenuItem1"
        Me.InfoToolStripMenuItem1.Size = New System.Drawing.Size(79, 23)
        Me.InfoToolStripMenuItem1.Text = "Info HID"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(60, 23)
        Me.ToolStripMenuItem3.Text = "send 'b'"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_check_connect, Me.m_comboDeviceList, Me.m_comboHD208List, Me.ViewToolStripMenuItem, Me.LoggingToolStripMenuItem, Me.TransferToolStripMenuItem, Me.ConfigurationToolStripMenuItem, Me.ToolStripMenuItem1, Me.InfoToolStripMenuItem1, Me.ToolStripMenuItem3})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(735, 27)
        Me.MenuStrip1.TabIndex = 18
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(735, 616)
        Me.Controls.Add(Me.Panel_Terminal)
        Me.Controls.Add(Me.Panel_HIDE)
        Me.Controls.Add(Me.statusBar)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimumSize = New System.Drawing.Size(625, 650)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.statusBar.ResumeLayout(False)
        Me.statusBar.PerformLayout()
        Me.Panel_Terminal.ResumeLayout(False)
        Me.Panel_HIDE.ResumeLayout(False)
        Me.Panel_HIDE.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
