Partial Class FormViewSQL
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormViewSQL))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.MySQL_status = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MySQL_data = New System.Windows.Forms.ToolStripStatusLabel()
        Me.DumpBackground = New System.Windows.Forms.ToolStripStatusLabel()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.TabControl3 = New System.Windows.Forms.TabControl()
        Me.Tab_Date = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.ComboBox_Scroll = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ComboBox_Scale = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.DateTimePicker4 = New System.Windows.Forms.DateTimePicker()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.DateTimePicker3 = New System.Windows.Forms.DateTimePicker()
        Me.Tab_Graph = New System.Windows.Forms.TabPage()
        Me.Ck_Alarm_ASYNC = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Ck_Alarm_HIGH_Marker = New System.Windows.Forms.CheckBox()
        Me.Ck_Curve = New System.Windows.Forms.CheckBox()
        Me.Ck_Alarm_LOW_Marker = New System.Windows.Forms.CheckBox()
        Me.Ck_Marker = New System.Windows.Forms.CheckBox()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.Tab_DataBase = New System.Windows.Forms.TabPage()
        Me.treeViewMySQL = New System.Windows.Forms.TreeView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Tab_Collections = New System.Windows.Forms.TabPage()
        Me.treeViewListMySQL = New System.Windows.Forms.TreeView()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer()
        Me.TabControl4 = New System.Windows.Forms.TabControl()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.dataGridView_SelectColor = New System.Windows.Forms.DataGridView()
        Me.dataGridView_InfoNet = New System.Windows.Forms.DataGridView()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.dataGridView_Statistics = New System.Windows.Forms.DataGridView()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.zg2 = New ZedGraph.ZedGraphControl()
        Me.zg1 = New ZedGraph.ZedGraphControl()
        Me.ToolStripExit = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripHelp = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLast = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripRefresh = New System.Windows.Forms.ToolStripSplitButton()
        Me.AutoaggToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetupintvToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripFirst = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.SfondoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AssiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowhideyaxisToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnExportPDF = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ExportcsvToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetupcsvToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton_cfr21 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.colorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundWorker4 = New System.ComponentModel.BackgroundWorker()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.StatusStrip.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.TabControl3.SuspendLayout()
        Me.Tab_Date.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Tab_Graph.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.Tab_DataBase.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Tab_Collections.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        Me.TabControl4.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.dataGridView_SelectColor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dataGridView_InfoNet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.dataGridView_Statistics, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip
        '
        Me.StatusStrip.AutoSize = False
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MySQL_status, Me.MySQL_data, Me.DumpBackground})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 485)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(1030, 24)
        Me.StatusStrip.TabIndex = 38
        Me.StatusStrip.Text = "StatusStrip"
        '
        'MySQL_status
        '
        Me.MySQL_status.BackColor = System.Drawing.Color.Transparent
        Me.MySQL_status.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.MySQL_status.Name = "MySQL_status"
        Me.MySQL_status.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.MySQL_status.Size = New System.Drawing.Size(105, 19)
        Me.MySQL_status.Text = "MySQL_status"
        '
        'MySQL_data
        '
        Me.MySQL_data.BackColor = System.Drawing.Color.Transparent
        Me.MySQL_data.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.MySQL_data.Name = "MySQL_data"
        Me.MySQL_data.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.MySQL_data.Size = New System.Drawing.Size(97, 19)
        Me.MySQL_data.Text = "MySQL_data"
        '
        'DumpBackground
        '
        Me.DumpBackground.BackColor = System.Drawing.Color.Transparent
        Me.DumpBackground.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.DumpBackground.Name = "DumpBackground"
        Me.DumpBackground.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.DumpBackground.Size = New System.Drawing.Size(128, 19)
        Me.DumpBackground.Text = "DumpBackground"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 30)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.Gray
        Me.SplitContainer1.Panel2.BackgroundImage = My.Resources.Resources.LOGO_MiriLia_in_grigio
        Me.SplitContainer1.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.SplitContainer1.Panel2.Controls.Add(Me.zg2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.zg1)
        Me.SplitContainer1.Size = New System.Drawing.Size(1030, 455)
        Me.SplitContainer1.SplitterDistance = 228
        Me.SplitContainer1.TabIndex = 39
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.TabControl3)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer2.Size = New System.Drawing.Size(1026, 224)
        Me.SplitContainer2.SplitterDistance = 282
        Me.SplitContainer2.TabIndex = 0
        '
        'TabControl3
        '
        Me.TabControl3.Controls.Add(Me.Tab_Date)
        Me.TabControl3.Controls.Add(Me.Tab_Graph)
        Me.TabControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl3.Location = New System.Drawing.Point(0, 0)
        Me.TabControl3.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.Padding = New System.Drawing.Point(0, 0)
        Me.TabControl3.SelectedIndex = 0
        Me.TabControl3.Size = New System.Drawing.Size(282, 224)
        Me.TabControl3.TabIndex = 1
        '
        'Tab_Date
        '
        Me.Tab_Date.Controls.Add(Me.Panel1)
        Me.Tab_Date.Location = New System.Drawing.Point(4, 22)
        Me.Tab_Date.Name = "Tab_Date"
        Me.Tab_Date.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab_Date.Size = New System.Drawing.Size(274, 198)
        Me.Tab_Date.TabIndex = 0
        Me.Tab_Date.Text = "Tab_Date"
        Me.Tab_Date.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.DateTimePicker2)
        Me.Panel1.Controls.Add(Me.Button4)
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Controls.Add(Me.ComboBox_Scroll)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.ComboBox_Scale)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.DateTimePicker1)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.DateTimePicker4)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.DateTimePicker3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(268, 192)
        Me.Panel1.TabIndex = 0
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker2.Location = New System.Drawing.Point(181, 5)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.ShowUpDown = True
        Me.DateTimePicker2.Size = New System.Drawing.Size(73, 20)
        Me.DateTimePicker2.TabIndex = 127
        '
        'Button4
        '
        Me.Button4.Image = My.Resources.Resources.media_fast_forward1
        Me.Button4.Location = New System.Drawing.Point(200, 140)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(54, 24)
        Me.Button4.TabIndex = 126
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Image = My.Resources.Resources.arrow_left_right_1
        Me.Button3.Location = New System.Drawing.Point(200, 56)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(54, 24)
        Me.Button3.TabIndex = 125
        Me.Button3.UseVisualStyleBackColor = True
        '
        'ComboBox_Scroll
        '
        Me.ComboBox_Scroll.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Scroll.FormattingEnabled = True
        Me.ComboBox_Scroll.Location = New System.Drawing.Point(78, 113)
        Me.ComboBox_Scroll.Name = "ComboBox_Scroll"
        Me.ComboBox_Scroll.Size = New System.Drawing.Size(176, 21)
        Me.ComboBox_Scroll.TabIndex = 124
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 117)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 13)
        Me.Label4.TabIndex = 123
        Me.Label4.Text = "Label4"
        '
        'ComboBox_Scale
        '
        Me.ComboBox_Scale.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Scale.FormattingEnabled = True
        Me.ComboBox_Scale.Location = New System.Drawing.Point(78, 86)
        Me.ComboBox_Scale.Name = "ComboBox_Scale"
        Me.ComboBox_Scale.Size = New System.Drawing.Size(176, 21)
        Me.ComboBox_Scale.TabIndex = 122
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 90)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 121
        Me.Label1.Text = "Label1"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 34)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 120
        Me.Label3.Text = "Label3"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 119
        Me.Label2.Text = "Label2"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(78, 5)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(97, 20)
        Me.DateTimePicker1.TabIndex = 91
        '
        'Button2
        '
        Me.Button2.Image = My.Resources.Resources.arrow_left_blue
        Me.Button2.Location = New System.Drawing.Point(78, 140)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(24, 24)
        Me.Button2.TabIndex = 118
        Me.Button2.UseVisualStyleBackColor = True
        '
        'DateTimePicker4
        '
        Me.DateTimePicker4.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker4.Location = New System.Drawing.Point(181, 30)
        Me.DateTimePicker4.Name = "DateTimePicker4"
        Me.DateTimePicker4.ShowUpDown = True
        Me.DateTimePicker4.Size = New System.Drawing.Size(73, 20)
        Me.DateTimePicker4.TabIndex = 94
        '
        'Button1
        '
        Me.Button1.Image = My.Resources.Resources.arrow_right_blue
        Me.Button1.Location = New System.Drawing.Point(108, 140)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(24, 24)
        Me.Button1.TabIndex = 117
        Me.Button1.UseVisualStyleBackColor = True
        '
        'DateTimePicker3
        '
        Me.DateTimePicker3.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker3.Location = New System.Drawing.Point(78, 30)
        Me.DateTimePicker3.Name = "DateTimePicker3"
        Me.DateTimePicker3.Size = New System.Drawing.Size(97, 20)
        Me.DateTimePicker3.TabIndex = 93
        '
        'Tab_Graph
        '
        Me.Tab_Graph.BackColor = System.Drawing.Color.White
        Me.Tab_Graph.Controls.Add(Me.Ck_Alarm_ASYNC)
        Me.Tab_Graph.Controls.Add(Me.GroupBox1)
        Me.Tab_Graph.Controls.Add(Me.Ck_Alarm_HIGH_Marker)
        Me.Tab_Graph.Controls.Add(Me.Ck_Curve)
        Me.Tab_Graph.Controls.Add(Me.Ck_Alarm_LOW_Marker)
        Me.Tab_Graph.Controls.Add(Me.Ck_Marker)
        Me.Tab_Graph.Location = New System.Drawing.Point(4, 22)
        Me.Tab_Graph.Name = "Tab_Graph"
        Me.Tab_Graph.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab_Graph.Size = New System.Drawing.Size(274, 198)
        Me.Tab_Graph.TabIndex = 1
        Me.Tab_Graph.Text = "Tab_Graph"
        '
        'Ck_Alarm_ASYNC
        '
        Me.Ck_Alarm_ASYNC.AutoSize = True
        Me.Ck_Alarm_ASYNC.Location = New System.Drawing.Point(16, 98)
        Me.Ck_Alarm_ASYNC.Name = "Ck_Alarm_ASYNC"
        Me.Ck_Alarm_ASYNC.Size = New System.Drawing.Size(113, 17)
        Me.Ck_Alarm_ASYNC.TabIndex = 46
        Me.Ck_Alarm_ASYNC.Text = "Ck_Alarm_ASYNC"
        Me.Ck_Alarm_ASYNC.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button7)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 121)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(262, 75)
        Me.GroupBox1.TabIndex = 45
        Me.GroupBox1.TabStop = False
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(122, 46)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(121, 23)
        Me.Button7.TabIndex = 44
        Me.Button7.Text = "Button7"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.White
        Me.CheckBox1.Location = New System.Drawing.Point(10, 0)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(81, 17)
        Me.CheckBox1.TabIndex = 41
        Me.CheckBox1.Text = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(28, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(39, 13)
        Me.Label5.TabIndex = 43
        Me.Label5.Text = "Label5"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(122, 19)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox1.TabIndex = 42
        '
        'Ck_Alarm_HIGH_Marker
        '
        Me.Ck_Alarm_HIGH_Marker.AutoSize = True
        Me.Ck_Alarm_HIGH_Marker.Location = New System.Drawing.Point(16, 75)
        Me.Ck_Alarm_HIGH_Marker.Name = "Ck_Alarm_HIGH_Marker"
        Me.Ck_Alarm_HIGH_Marker.Size = New System.Drawing.Size(143, 17)
        Me.Ck_Alarm_HIGH_Marker.TabIndex = 44
        Me.Ck_Alarm_HIGH_Marker.Text = "Ck_Alarm_HIGH_Marker"
        Me.Ck_Alarm_HIGH_Marker.UseVisualStyleBackColor = True
        '
        'Ck_Curve
        '
        Me.Ck_Curve.AutoSize = True
        Me.Ck_Curve.Checked = True
        Me.Ck_Curve.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Ck_Curve.Location = New System.Drawing.Point(16, 6)
        Me.Ck_Curve.Name = "Ck_Curve"
        Me.Ck_Curve.Size = New System.Drawing.Size(73, 17)
        Me.Ck_Curve.TabIndex = 43
        Me.Ck_Curve.Text = "Ck_Curve"
        Me.Ck_Curve.UseVisualStyleBackColor = True
        '
        'Ck_Alarm_LOW_Marker
        '
        Me.Ck_Alarm_LOW_Marker.AutoSize = True
        Me.Ck_Alarm_LOW_Marker.Location = New System.Drawing.Point(16, 52)
        Me.Ck_Alarm_LOW_Marker.Name = "Ck_Alarm_LOW_Marker"
        Me.Ck_Alarm_LOW_Marker.Size = New System.Drawing.Size(141, 17)
        Me.Ck_Alarm_LOW_Marker.TabIndex = 41
        Me.Ck_Alarm_LOW_Marker.Text = "Ck_Alarm_LOW_Marker"
        Me.Ck_Alarm_LOW_Marker.UseVisualStyleBackColor = True
        '
        'Ck_Marker
        '
        Me.Ck_Marker.AutoSize = True
        Me.Ck_Marker.Location = New System.Drawing.Point(16, 29)
        Me.Ck_Marker.Name = "Ck_Marker"
        Me.Ck_Marker.Size = New System.Drawing.Size(78, 17)
        Me.Ck_Marker.TabIndex = 40
        Me.Ck_Marker.Text = "Ck_Marker"
        Me.Ck_Marker.UseVisualStyleBackColor = True
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.TabControl2)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.SplitContainer4)
        Me.SplitContainer3.Size = New System.Drawing.Size(740, 224)
        Me.SplitContainer3.SplitterDistance = 200
        Me.SplitContainer3.TabIndex = 1
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.Tab_DataBase)
        Me.TabControl2.Controls.Add(Me.Tab_Collections)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Location = New System.Drawing.Point(0, 0)
        Me.TabControl2.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.Padding = New System.Drawing.Point(0, 0)
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(200, 224)
        Me.TabControl2.TabIndex = 0
        '
        'Tab_DataBase
        '
        Me.Tab_DataBase.Controls.Add(Me.treeViewMySQL)
        Me.Tab_DataBase.Controls.Add(Me.TableLayoutPanel1)
        Me.Tab_DataBase.Location = New System.Drawing.Point(4, 22)
        Me.Tab_DataBase.Margin = New System.Windows.Forms.Padding(0)
        Me.Tab_DataBase.Name = "Tab_DataBase"
        Me.Tab_DataBase.Size = New System.Drawing.Size(192, 198)
        Me.Tab_DataBase.TabIndex = 0
        Me.Tab_DataBase.Text = "Tab_DataBase"
        Me.Tab_DataBase.UseVisualStyleBackColor = True
        '
        'treeViewMySQL
        '
        Me.treeViewMySQL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.treeViewMySQL.ImageIndex = 0
        Me.treeViewMySQL.ImageList = Me.ImageList1
        Me.treeViewMySQL.Location = New System.Drawing.Point(0, 0)
        Me.treeViewMySQL.Name = "treeViewMySQL"
        Me.treeViewMySQL.SelectedImageIndex = 0
        Me.treeViewMySQL.Size = New System.Drawing.Size(192, 176)
        Me.treeViewMySQL.TabIndex = 116
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "data.png")
        Me.ImageList1.Images.SetKeyName(1, "data_selected.png")
        Me.ImageList1.Images.SetKeyName(2, "table.png")
        Me.ImageList1.Images.SetKeyName(3, "table_selecteds.png")
        Me.ImageList1.Images.SetKeyName(4, "table_view.png")
        Me.ImageList1.Images.SetKeyName(5, "table_selection_row.png")
        Me.ImageList1.Images.SetKeyName(6, "column.png")
        Me.ImageList1.Images.SetKeyName(7, "column_preferences.png")
        Me.ImageList1.Images.SetKeyName(8, "chart.png")
        Me.ImageList1.Images.SetKeyName(9, "table_sql.png")
        Me.ImageList1.Images.SetKeyName(10, "server_view.png")
        Me.ImageList1.Images.SetKeyName(11, "table_sql_check.png")
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 12.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBox2, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Button5, 2, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 176)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(192, 22)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'CheckBox2
        '
        Me.CheckBox2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox2.Location = New System.Drawing.Point(0, 1)
        Me.CheckBox2.Margin = New System.Windows.Forms.Padding(0)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Padding = New System.Windows.Forms.Padding(3, 3, 0, 0)
        Me.CheckBox2.Size = New System.Drawing.Size(84, 20)
        Me.CheckBox2.TabIndex = 121
        Me.CheckBox2.Text = "CheckBox2"
        Me.CheckBox2.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button5.Location = New System.Drawing.Point(162, 0)
        Me.Button5.Margin = New System.Windows.Forms.Padding(0)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(30, 22)
        Me.Button5.TabIndex = 122
        Me.Button5.Text = ">>"
        Me.Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Tab_Collections
        '
        Me.Tab_Collections.Controls.Add(Me.treeViewListMySQL)
        Me.Tab_Collections.Controls.Add(Me.TableLayoutPanel2)
        Me.Tab_Collections.Location = New System.Drawing.Point(4, 22)
        Me.Tab_Collections.Name = "Tab_Collections"
        Me.Tab_Collections.Size = New System.Drawing.Size(192, 198)
        Me.Tab_Collections.TabIndex = 1
        Me.Tab_Collections.Text = "Tab_Collections"
        Me.Tab_Collections.UseVisualStyleBackColor = True
        '
        'treeViewListMySQL
        '
        Me.treeViewListMySQL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.treeViewListMySQL.ImageIndex = 0
        Me.treeViewListMySQL.ImageList = Me.ImageList1
        Me.treeViewListMySQL.Location = New System.Drawing.Point(0, 0)
        Me.treeViewListMySQL.Name = "treeViewListMySQL"
        Me.treeViewListMySQL.SelectedImageIndex = 0
        Me.treeViewListMySQL.Size = New System.Drawing.Size(192, 176)
        Me.treeViewListMySQL.TabIndex = 125
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Button6, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.CheckBox3, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 176)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(192, 22)
        Me.TableLayoutPanel2.TabIndex = 127
        '
        'Button6
        '
        Me.Button6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button6.Location = New System.Drawing.Point(162, 0)
        Me.Button6.Margin = New System.Windows.Forms.Padding(0)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(30, 22)
        Me.Button6.TabIndex = 122
        Me.Button6.Text = ">>"
        Me.Button6.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Button6.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox3.Location = New System.Drawing.Point(0, 1)
        Me.CheckBox3.Margin = New System.Windows.Forms.Padding(0)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Padding = New System.Windows.Forms.Padding(3, 3, 0, 0)
        Me.CheckBox3.Size = New System.Drawing.Size(84, 20)
        Me.CheckBox3.TabIndex = 126
        Me.CheckBox3.Text = "CheckBox3"
        Me.CheckBox3.UseVisualStyleBackColor = False
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer4.Margin = New System.Windows.Forms.Padding(0)
        Me.SplitContainer4.Name = "SplitContainer4"
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.TabControl4)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.TabControl1)
        Me.SplitContainer4.Size = New System.Drawing.Size(536, 224)
        Me.SplitContainer4.SplitterDistance = 332
        Me.SplitContainer4.TabIndex = 122
        '
        'TabControl4
        '
        Me.TabControl4.Controls.Add(Me.TabPage2)
        Me.TabControl4.Controls.Add(Me.TabPage3)
        Me.TabControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl4.ImageList = Me.ImageList1
        Me.TabControl4.Location = New System.Drawing.Point(0, 0)
        Me.TabControl4.Name = "TabControl4"
        Me.TabControl4.SelectedIndex = 0
        Me.TabControl4.Size = New System.Drawing.Size(332, 224)
        Me.TabControl4.TabIndex = 1
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Panel2)
        Me.TabPage2.ImageIndex = 9
        Me.TabPage2.Location = New System.Drawing.Point(4, 23)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(324, 197)
        Me.TabPage2.TabIndex = 0
        Me.TabPage2.Text = "Info"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.dataGridView_SelectColor)
        Me.Panel2.Controls.Add(Me.dataGridView_InfoNet)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(0, 0, 0, 4)
        Me.Panel2.Size = New System.Drawing.Size(318, 191)
        Me.Panel2.TabIndex = 27
        '
        'dataGridView_SelectColor
        '
        Me.dataGridView_SelectColor.AllowUserToAddRows = False
        Me.dataGridView_SelectColor.AllowUserToDeleteRows = False
        Me.dataGridView_SelectColor.AllowUserToOrderColumns = True
        Me.dataGridView_SelectColor.AllowUserToResizeRows = False
        Me.dataGridView_SelectColor.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dataGridView_SelectColor.BackgroundColor = System.Drawing.Color.White
        Me.dataGridView_SelectColor.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.LightSkyBlue
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dataGridView_SelectColor.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dataGridView_SelectColor.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dataGridView_SelectColor.DefaultCellStyle = DataGridViewCellStyle2
        Me.dataGridView_SelectColor.GridColor = System.Drawing.SystemColors.Control
        Me.dataGridView_SelectColor.Location = New System.Drawing.Point(3, 99)
        Me.dataGridView_SelectColor.MultiSelect = False
        Me.dataGridView_SelectColor.Name = "dataGridView_SelectColor"
        Me.dataGridView_SelectColor.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.NullValue = Nothing
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dataGridView_SelectColor.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dataGridView_SelectColor.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dataGridView_SelectColor.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dataGridView_SelectColor.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dataGridView_SelectColor.RowTemplate.Height = 25
        Me.dataGridView_SelectColor.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dataGridView_SelectColor.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dataGridView_SelectColor.Size = New System.Drawing.Size(312, 89)
        Me.dataGridView_SelectColor.TabIndex = 29
        '
        'dataGridView_InfoNet
        '
        Me.dataGridView_InfoNet.AllowUserToAddRows = False
        Me.dataGridView_InfoNet.AllowUserToDeleteRows = False
        Me.dataGridView_InfoNet.AllowUserToOrderColumns = True
        Me.dataGridView_InfoNet.AllowUserToResizeRows = False
        Me.dataGridView_InfoNet.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dataGridView_InfoNet.BackgroundColor = System.Drawing.Color.White
        Me.dataGridView_InfoNet.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.LightSkyBlue
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dataGridView_InfoNet.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dataGridView_InfoNet.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dataGridView_InfoNet.DefaultCellStyle = DataGridViewCellStyle6
        Me.dataGridView_InfoNet.GridColor = System.Drawing.SystemColors.Control
        Me.dataGridView_InfoNet.Location = New System.Drawing.Point(3, 3)
        Me.dataGridView_InfoNet.MultiSelect = False
        Me.dataGridView_InfoNet.Name = "dataGridView_InfoNet"
        Me.dataGridView_InfoNet.ReadOnly = True
        Me.dataGridView_InfoNet.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.NullValue = Nothing
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dataGridView_InfoNet.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dataGridView_InfoNet.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dataGridView_InfoNet.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.dataGridView_InfoNet.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dataGridView_InfoNet.RowTemplate.Height = 25
        Me.dataGridView_InfoNet.RowTemplate.ReadOnly = True
        Me.dataGridView_InfoNet.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dataGridView_InfoNet.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dataGridView_InfoNet.Size = New System.Drawing.Size(312, 90)
        Me.dataGridView_InfoNet.TabIndex = 28
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.dataGridView_Statistics)
        Me.TabPage3.Location = New System.Drawing.Point(4, 23)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(324, 197)
        Me.TabPage3.TabIndex = 1
        Me.TabPage3.Text = "Statistics"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'dataGridView_Statistics
        '
        Me.dataGridView_Statistics.AllowUserToAddRows = False
        Me.dataGridView_Statistics.AllowUserToDeleteRows = False
        Me.dataGridView_Statistics.AllowUserToOrderColumns = True
        Me.dataGridView_Statistics.AllowUserToResizeRows = False
        Me.dataGridView_Statistics.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dataGridView_Statistics.BackgroundColor = System.Drawing.Color.White
        Me.dataGridView_Statistics.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.LightSkyBlue
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dataGridView_Statistics.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.dataGridView_Statistics.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dataGridView_Statistics.DefaultCellStyle = DataGridViewCellStyle10
        Me.dataGridView_Statistics.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dataGridView_Statistics.GridColor = System.Drawing.SystemColors.Control
        Me.dataGridView_Statistics.Location = New System.Drawing.Point(3, 3)
        Me.dataGridView_Statistics.MultiSelect = False
        Me.dataGridView_Statistics.Name = "dataGridView_Statistics"
        Me.dataGridView_Statistics.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.NullValue = Nothing
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dataGridView_Statistics.RowHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.dataGridView_Statistics.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dataGridView_Statistics.RowsDefaultCellStyle = DataGridViewCellStyle12
        Me.dataGridView_Statistics.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dataGridView_Statistics.RowTemplate.Height = 25
        Me.dataGridView_Statistics.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dataGridView_Statistics.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dataGridView_Statistics.Size = New System.Drawing.Size(318, 191)
        Me.dataGridView_Statistics.TabIndex = 30
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.ImageList = Me.ImageList1
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(200, 224)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.ImageIndex = 9
        Me.TabPage1.Location = New System.Drawing.Point(4, 23)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(192, 197)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'zg2
        '
        Me.zg2.AutoScroll = True
        Me.zg2.BackColor = System.Drawing.Color.Transparent
        Me.zg2.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.zg2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.zg2.IsAutoScrollRange = True
        Me.zg2.IsEnableHEdit = True
        Me.zg2.IsEnableVEdit = True
        Me.zg2.IsShowPointValues = True
        Me.zg2.IsSynchronizeXAxes = True
        Me.zg2.IsSynchronizeYAxes = True
        Me.zg2.Location = New System.Drawing.Point(248, 3)
        Me.zg2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.zg2.Name = "zg2"
        Me.zg2.PointValueFormat = "g"
        Me.zg2.ScrollGrace = 0R
        Me.zg2.ScrollMaxX = 0R
        Me.zg2.ScrollMaxY = 0R
        Me.zg2.ScrollMaxY2 = 0R
        Me.zg2.ScrollMinX = 0R
        Me.zg2.ScrollMinY = 0R
        Me.zg2.ScrollMinY2 = 0R
        Me.zg2.Size = New System.Drawing.Size(241, 171)
        Me.zg2.TabIndex = 29
        '
        'zg1
        '
        Me.zg1.AutoScroll = True
        Me.zg1.BackColor = System.Drawing.Color.Transparent
        Me.zg1.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.zg1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.zg1.IsAutoScrollRange = True
        Me.zg1.IsEnableHEdit = True
        Me.zg1.IsEnableVEdit = True
        Me.zg1.IsShowPointValues = True
        Me.zg1.IsSynchronizeXAxes = True
        Me.zg1.IsSynchronizeYAxes = True
        Me.zg1.Location = New System.Drawing.Point(3, 3)
        Me.zg1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.zg1.Name = "zg1"
        Me.zg1.PointValueFormat = "g"
        Me.zg1.ScrollGrace = 0R
        Me.zg1.ScrollMaxX = 0R
        Me.zg1.ScrollMaxY = 0R
        Me.zg1.ScrollMaxY2 = 0R
        Me.zg1.ScrollMinX = 0R
        Me.zg1.ScrollMinY = 0R
        Me.zg1.ScrollMinY2 = 0R
        Me.zg1.Size = New System.Drawing.Size(241, 171)
        Me.zg1.TabIndex = 28
        '
        'ToolStripExit
        '
        Me.ToolStripExit.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripExit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripExit.Image = My.Resources.Resources.exit4
        Me.ToolStripExit.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripExit.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripExit.Name = "ToolStripExit"
        Me.ToolStripExit.Size = New System.Drawing.Size(28, 27)
        Me.ToolStripExit.Text = "ToolStripExit"
        Me.ToolStripExit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolStripExit.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'ToolStripHelp
        '
        Me.ToolStripHelp.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripHelp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripHelp.Image = My.Resources.Resources.help3
        Me.ToolStripHelp.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripHelp.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripHelp.Name = "ToolStripHelp"
        Me.ToolStripHelp.Size = New System.Drawing.Size(28, 27)
        Me.ToolStripHelp.Text = "ToolStripHelp"
        Me.ToolStripHelp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolStripHelp.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'ToolStripLast
        '
        Me.ToolStripLast.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripLast.Image = My.Resources.Resources.media_end
        Me.ToolStripLast.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripLast.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripLast.Name = "ToolStripLast"
        Me.ToolStripLast.Size = New System.Drawing.Size(28, 27)
        Me.ToolStripLast.Text = "ToolStripLast"
        Me.ToolStripLast.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolStripLast.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripRefresh, Me.ToolStripSeparator1, Me.ToolStripButton4, Me.ToolStripSeparator5, Me.ToolStripFirst, Me.ToolStripLast, Me.ToolStripSeparator3, Me.ToolStripButton5, Me.ToolStripButton1, Me.ToolStripSeparator4, Me.btnExportPDF, Me.ToolStripButton2, Me.ToolStripExit, Me.ToolStripHelp, Me.ToolStripSeparator6, Me.ToolStripButton_cfr21, Me.ToolStripLabel1, Me.ToolStripButton3, Me.ToolStripButton7, Me.ToolStripButton6})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Padding = New System.Windows.Forms.Padding(0)
        Me.ToolStrip1.Size = New System.Drawing.Size(1030, 30)
        Me.ToolStrip1.TabIndex = 37
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripRefresh
        '
        Me.ToolStripRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripRefresh.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AutoaggToolStripMenuItem, Me.SetupintvToolStripMenuItem})
        Me.ToolStripRefresh.Image = My.Resources.Resources.data_refresh
        Me.ToolStripRefresh.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripRefresh.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripRefresh.Margin = New System.Windows.Forms.Padding(10, 1, 20, 2)
        Me.ToolStripRefresh.Name = "ToolStripRefresh"
        Me.ToolStripRefresh.Size = New System.Drawing.Size(40, 27)
        Me.ToolStripRefresh.Text = "ToolStripRefresh"
        Me.ToolStripRefresh.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolStripRefresh.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'AutoaggToolStripMenuItem
        '
        Me.AutoaggToolStripMenuItem.Name = "AutoaggToolStripMenuItem"
        Me.AutoaggToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F5), System.Windows.Forms.Keys)
        Me.AutoaggToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.AutoaggToolStripMenuItem.Text = "auto_agg"
        '
        'SetupintvToolStripMenuItem
        '
        Me.SetupintvToolStripMenuItem.Name = "SetupintvToolStripMenuItem"
        Me.SetupintvToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.SetupintvToolStripMenuItem.Text = "setup_intv"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 30)
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = My.Resources.Resources.data_new1
        Me.ToolStripButton4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(28, 27)
        Me.ToolStripButton4.Text = "ToolStripLast"
        Me.ToolStripButton4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolStripButton4.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 30)
        '
        'ToolStripFirst
        '
        Me.ToolStripFirst.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripFirst.Image = My.Resources.Resources.media_beginning
        Me.ToolStripFirst.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripFirst.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripFirst.Name = "ToolStripFirst"
        Me.ToolStripFirst.Size = New System.Drawing.Size(28, 27)
        Me.ToolStripFirst.Text = "ToolStripFirst"
        Me.ToolStripFirst.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolStripFirst.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 30)
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton5.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SfondoToolStripMenuItem, Me.AssiToolStripMenuItem, Me.ShowhideyaxisToolStripMenuItem})
        Me.ToolStripButton5.Image = My.Resources.Resources.graph_wrench_24
        Me.ToolStripButton5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(37, 27)
        Me.ToolStripButton5.Text = "ToolStripLast"
        Me.ToolStripButton5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolStripButton5.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'SfondoToolStripMenuItem
        '
        Me.SfondoToolStripMenuItem.Image = My.Resources.Resources.monitor_brush1
        Me.SfondoToolStripMenuItem.Name = "SfondoToolStripMenuItem"
        Me.SfondoToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.SfondoToolStripMenuItem.Text = "colore_sfondo"
        '
        'AssiToolStripMenuItem
        '
        Me.AssiToolStripMenuItem.Image = My.Resources.Resources.palette1
        Me.AssiToolStripMenuItem.Name = "AssiToolStripMenuItem"
        Me.AssiToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.AssiToolStripMenuItem.Text = "colore_assi"
        '
        'ShowhideyaxisToolStripMenuItem
        '
        Me.ShowhideyaxisToolStripMenuItem.Image = My.Resources.Resources.ghost
        Me.ShowhideyaxisToolStripMenuItem.Name = "ShowhideyaxisToolStripMenuItem"
        Me.ShowhideyaxisToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.ShowhideyaxisToolStripMenuItem.Text = "show_hide_yaxis"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = My.Resources.Resources.document_zoom_in1
        Me.ToolStripButton1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(28, 27)
        Me.ToolStripButton1.Text = "ToolStripLast"
        Me.ToolStripButton1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolStripButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 30)
        '
        'btnExportPDF
        '
        Me.btnExportPDF.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnExportPDF.Image = My.Resources.Resources.printer2
        Me.btnExportPDF.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnExportPDF.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnExportPDF.Name = "btnExportPDF"
        Me.btnExportPDF.Size = New System.Drawing.Size(28, 27)
        Me.btnExportPDF.Text = "ToolStripButton8"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExportcsvToolStripMenuItem, Me.SetupcsvToolStripMenuItem})
        Me.ToolStripButton2.Image = My.Resources.Resources.excel_24x24
        Me.ToolStripButton2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(37, 27)
        Me.ToolStripButton2.Text = "ToolStripLast"
        Me.ToolStripButton2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolStripButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'ExportcsvToolStripMenuItem
        '
        Me.ExportcsvToolStripMenuItem.Image = My.Resources.Resources.excel_24x24
        Me.ExportcsvToolStripMenuItem.Name = "ExportcsvToolStripMenuItem"
        Me.ExportcsvToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.ExportcsvToolStripMenuItem.Text = "export_csv"
        '
        'SetupcsvToolStripMenuItem
        '
        Me.SetupcsvToolStripMenuItem.Image = My.Resources.Resources.contract
        Me.SetupcsvToolStripMenuItem.Name = "SetupcsvToolStripMenuItem"
        Me.SetupcsvToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.SetupcsvToolStripMenuItem.Text = "setup_csv"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 30)
        '
        'ToolStripButton_cfr21
        '
        Me.ToolStripButton_cfr21.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton_cfr21.AutoSize = False
        Me.ToolStripButton_cfr21.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripButton_cfr21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ToolStripButton_cfr21.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton_cfr21.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ToolStripButton_cfr21.Image = My.Resources.Resources.cfr21_12
        Me.ToolStripButton_cfr21.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton_cfr21.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.ToolStripButton_cfr21.Margin = New System.Windows.Forms.Padding(0)
        Me.ToolStripButton_cfr21.Name = "ToolStripButton_cfr21"
        Me.ToolStripButton_cfr21.Size = New System.Drawing.Size(150, 27)
        Me.ToolStripButton_cfr21.Text = "FDA 21 CFR part 11"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel1.AutoSize = False
        Me.ToolStripLabel1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripLabel1.BackgroundImage = My.Resources.Resources.LOGO_MiriLia_H57
        Me.ToolStripLabel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ToolStripLabel1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripLabel1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripLabel1.Margin = New System.Windows.Forms.Padding(6)
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Padding = New System.Windows.Forms.Padding(3)
        Me.ToolStripLabel1.Size = New System.Drawing.Size(80, 27)
        Me.ToolStripLabel1.Text = "ToolStripLabel1"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = My.Resources.Resources.printer2
        Me.ToolStripButton3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(28, 27)
        Me.ToolStripButton3.Text = "ToolStripLast"
        Me.ToolStripButton3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolStripButton3.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        Me.ToolStripButton3.Visible = False
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton7.Image = My.Resources.Resources.printer2
        Me.ToolStripButton7.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(28, 27)
        Me.ToolStripButton7.Text = "ToolStripButton7"
        Me.ToolStripButton7.Visible = False
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(23, 27)
        Me.ToolStripButton6.Text = "ToolStripButton6"
        Me.ToolStripButton6.Visible = False
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 6)
        '
        'Timer1
        '
        '
        'ToolTip1
        '
        '
        'FormViewSQL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1030, 509)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormViewSQL"
        Me.Text = "FormViewSQL"
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.TabControl3.ResumeLayout(False)
        Me.Tab_Date.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Tab_Graph.ResumeLayout(False)
        Me.Tab_Graph.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.Tab_DataBase.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Tab_Collections.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer4.ResumeLayout(False)
        Me.TabControl4.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.dataGridView_SelectColor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dataGridView_InfoNet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.dataGridView_Statistics, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
