Partial Class MDIParent1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the MDI Form Designer
    'It can be modified using the MDI Form Designer.  
    'Do not modify it using the code editor.

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDIParent1))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim GaugeLabel1 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel()
        Dim NumericIndicator1 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator()
        Dim InputValue1 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Dim GaugeLabel2 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel()
        Dim NumericIndicator2 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator()
        Dim InputValue2 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Dim GaugeLabel3 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel()
        Dim NumericIndicator3 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator()
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.NullValue = Nothing
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView2.RowHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView2.RowHeadersVisible = False
        Me.DataGridView2.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView2.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView2.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView2.RowTemplate.Height = 25
        Me.DataGridView2.RowTemplate.ReadOnly = True
        Me.DataGridView2.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView2.Size = New System.Drawing.Size(285, 0)
        Me.DataGridView2.TabIndex = 25
        '
        'C1
        '
        Me.C1.HeaderText = "C1"
        Me.C1.Name = "C1"
        Me.C1.ReadOnly = True
        Me.C1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.C1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.C1.Width = 30
        '
        'C2
        '
        Me.C2.HeaderText = "C2"
        Me.C2.Name = "C2"
        Me.C2.ReadOnly = True
        Me.C2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.C2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.C2.Width = 150
        '
        'C3
        '
        Me.C3.HeaderText = "C3"
        Me.C3.Name = "C3"
        Me.C3.ReadOnly = True
        Me.C3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.C3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.C3.Width = 80
        '
        'dataGridView_Principale
        '
        Me.dataGridView_Principale.AllowUserToAddRows = False
        Me.dataGridView_Principale.AllowUserToDeleteRows = False
        Me.dataGridView_Principale.AllowUserToOrderColumns = True
        Me.dataGridView_Principale.AllowUserToResizeRows = False
        Me.dataGridView_Principale.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dataGridView_Principale.BackgroundColor = System.Drawing.Color.White
        Me.dataGridView_Principale.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.LightSkyBlue
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dataGridView_Principale.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dataGridView_Principale.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dataGridView_Principale.DefaultCellStyle = DataGridViewCellStyle4
        Me.dataGridView_Principale.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dataGridView_Principale.GridColor = System.Drawing.SystemColors.Control
        Me.dataGridView_Principale.Location = New System.Drawing.Point(0, 0)
        Me.dataGridView_Principale.MultiSelect = False
        Me.dataGridView_Principale.Name = "dataGridView_Principale"
        Me.dataGridView_Principale.ReadOnly = True
        Me.dataGridView_Principale.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.NullValue = Nothing
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dataGridView_Principale.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dataGridView_Principale.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dataGridView_Principale.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dataGridView_Principale.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dataGridView_Principale.RowTemplate.Height = 25
        Me.dataGridView_Principale.RowTemplate.ReadOnly = True
        Me.dataGridView_Principale.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dataGridView_Principale.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dataGridView_Principale.Size = New System.Drawing.Size(1090, 0)
        Me.dataGridView_Principale.TabIndex = 24
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.Silver
        Me.TableLayoutPanel2.ColumnCount = 8
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 39.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 79.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 86.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.PictureBox1, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label_InfoAP, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Button20, 7, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.check_Monitor, 6, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.PictureBox10, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel2.ForeColor = System.Drawing.Color.Black
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(1383, 28)
        Me.TableLayoutPanel2.TabIndex = 26
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Silver
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.earth
        Me.PictureBox1.Location = New System.Drawing.Point(51, 1)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(28, 26)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 26
        Me.PictureBox1.TabStop = False
        '
        'Label_InfoAP
        '
        Me.Label_InfoAP.BackColor = System.Drawing.Color.Silver
        Me.Label_InfoAP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_InfoAP.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_InfoAP.ForeColor = System.Drawing.Color.Black
        Me.Label_InfoAP.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_InfoAP.ImageList = Me.ImageList1
        Me.Label_InfoAP.Location = New System.Drawing.Point(79, 1)
        Me.Label_InfoAP.Margin = New System.Windows.Forms.Padding(0)
        Me.Label_InfoAP.Name = "Label_InfoAP"
        Me.Label_InfoAP.Size = New System.Drawing.Size(1057, 26)
        Me.Label_InfoAP.TabIndex = 25
        Me.Label_InfoAP.Text = "Label_InfoAP"
        Me.Label_InfoAP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_InfoAP.UseMnemonic = False
        '
        'Button20
        '
        Me.Button20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button20.Image = My.Resources.Resources.delete24
        Me.Button20.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button20.Location = New System.Drawing.Point(1296, 1)
        Me.Button20.Margin = New System.Windows.Forms.Padding(0)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(86, 26)
        Me.Button20.TabIndex = 27
        Me.Button20.Text = "Misure"
        Me.Button20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button20.UseMnemonic = False
        Me.Button20.UseVisualStyleBackColor = True
        '
        'check_Monitor
        '
        Me.check_Monitor.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.check_Monitor.AutoSize = True
        Me.check_Monitor.Checked = True
        Me.check_Monitor.CheckState = System.Windows.Forms.CheckState.Checked
        Me.check_Monitor.Location = New System.Drawing.Point(1220, 5)
        Me.check_Monitor.Name = "check_Monitor"
        Me.check_Monitor.Size = New System.Drawing.Size(61, 17)
        Me.check_Monitor.TabIndex = 28
        Me.check_Monitor.Text = "Monitor"
        Me.check_Monitor.UseMnemonic = False
        Me.check_Monitor.UseVisualStyleBackColor = True
        Me.check_Monitor.Visible = False
        '
        'PictureBox10
        '
        Me.PictureBox10.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox10.Image = My.Resources.Resources.wifi_icon_4
        Me.PictureBox10.Location = New System.Drawing.Point(1, 1)
        Me.PictureBox10.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(50, 26)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox10.TabIndex = 29
        Me.PictureBox10.TabStop = False
        '
        'Panel19
        '
        Me.Panel19.AutoScroll = True
        Me.Panel19.Controls.Add(Me.Button3)
        Me.Panel19.Controls.Add(Me.ListBoxTx)
        Me.Panel19.Controls.Add(Me.m_product)
        Me.Panel19.Controls.Add(Me.m_manufacturer)
        Me.Panel19.Controls.Add(Me.ListBox1)
        Me.Panel19.Controls.Add(Me.m_version)
        Me.Panel19.Controls.Add(Me.Label53)
        Me.Panel19.Controls.Add(Me.m_partNumber)
        Me.Panel19.Controls.Add(Me.m_hexEditReceive)
        Me.Panel19.Controls.Add(Me.m_vid)
        Me.Panel19.Controls.Add(Me.RB_Hex)
        Me.Panel19.Controls.Add(Me.m_path)
        Me.Panel19.Controls.Add(Me.Label47)
        Me.Panel19.Controls.Add(Me.m_serial)
        Me.Panel19.Controls.Add(Me.RB_Ascii)
        Me.Panel19.Controls.Add(Me.Label46)
        Me.Panel19.Controls.Add(Me.Button8)
        Me.Panel19.Controls.Add(Me.m_pid)
        Me.Panel19.Controls.Add(Me.Label45)
        Me.Panel19.Controls.Add(Me.ListBox_SerCmd)
        Me.Panel19.Controls.Add(Me.Label44)
        Me.Panel19.Controls.Add(Me.TextBox10)
        Me.Panel19.Controls.Add(Me.Label40)
        Me.Panel19.Controls.Add(Me.GroupBox1)
        Me.Panel19.Controls.Add(Me.Label43)
        Me.Panel19.Controls.Add(Me.GroupBox2)
        Me.Panel19.Controls.Add(Me.Label41)
        Me.Panel19.Controls.Add(Me.Label54)
        Me.Panel19.Controls.Add(Me.Label42)
        Me.Panel19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel19.Location = New System.Drawing.Point(0, 0)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(322, 21)
        Me.Panel19.TabIndex = 2
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(322, 143)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(90, 23)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "Connect"
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Visible = False
        '
        'ListBoxTx
        '
        Me.ListBoxTx.BackColor = System.Drawing.Color.White
        Me.ListBoxTx.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBoxTx.ForeColor = System.Drawing.Color.Red
        Me.ListBoxTx.FormattingEnabled = True
        Me.ListBoxTx.ItemHeight = 16
        Me.ListBoxTx.Location = New System.Drawing.Point(336, 220)
        Me.ListBoxTx.Name = "ListBoxTx"
        Me.ListBoxTx.Size = New System.Drawing.Size(138, 20)
        Me.ListBoxTx.TabIndex = 12
        Me.ListBoxTx.Visible = False
        '
        'm_product
        '
        Me.m_product.Location = New System.Drawing.Point(322, 122)
        Me.m_product.Name = "m_product"
        Me.m_product.ReadOnly = True
        Me.m_product.Size = New System.Drawing.Size(183, 20)
        Me.m_product.TabIndex = 15
        '
        'm_manufacturer
        '
        Me.m_manufacturer.Location = New System.Drawing.Point(322, 99)
        Me.m_manufacturer.Name = "m_manufacturer"
        Me.m_manufacturer.ReadOnly = True
        Me.m_manufacturer.Size = New System.Drawing.Size(183, 20)
        Me.m_manufacturer.TabIndex = 14
        '
        'ListBox1
        '
        Me.ListBox1.BackColor = System.Drawing.Color.White
        Me.ListBox1.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.ForeColor = System.Drawing.Color.Red
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 16
        Me.ListBox1.Location = New System.Drawing.Point(172, 206)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(144, 132)
        Me.ListBox1.TabIndex = 11
        '
        'm_version
        '
        Me.m_version.Location = New System.Drawing.Point(442, 76)
        Me.m_version.Name = "m_version"
        Me.m_version.ReadOnly = True
        Me.m_version.Size = New System.Drawing.Size(63, 20)
        Me.m_version.TabIndex = 13
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(320, 192)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(50, 13)
        Me.Label53.TabIndex = 7
        Me.Label53.Text = "Receive:"
        '
        'm_partNumber
        '
        Me.m_partNumber.Location = New System.Drawing.Point(322, 76)
        Me.m_partNumber.Name = "m_partNumber"
        Me.m_partNumber.ReadOnly = True
        Me.m_partNumber.Size = New System.Drawing.Size(63, 20)
        Me.m_partNumber.TabIndex = 12
        '
        'm_hexEditReceive
        '
        Me.m_hexEditReceive.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_hexEditReceive.Location = New System.Drawing.Point(235, 18)
        Me.m_hexEditReceive.Multiline = True
        Me.m_hexEditReceive.Name = "m_hexEditReceive"
        Me.m_hexEditReceive.ReadOnly = True
        Me.m_hexEditReceive.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.m_hexEditReceive.Size = New System.Drawing.Size(48, 32)
        Me.m_hexEditReceive.TabIndex = 5
        Me.m_hexEditReceive.Visible = False
        Me.m_hexEditReceive.WordWrap = False
        '
        'm_vid
        '
        Me.m_vid.Location = New System.Drawing.Point(322, 7)
        Me.m_vid.Name = "m_vid"
        Me.m_vid.ReadOnly = True
        Me.m_vid.Size = New System.Drawing.Size(63, 20)
        Me.m_vid.TabIndex = 3
        '
        'RB_Hex
        '
        Me.RB_Hex.AutoSize = True
        Me.RB_Hex.Location = New System.Drawing.Point(152, 146)
        Me.RB_Hex.Name = "RB_Hex"
        Me.RB_Hex.Size = New System.Drawing.Size(44, 17)
        Me.RB_Hex.TabIndex = 4
        Me.RB_Hex.Text = "Hex"
        Me.RB_Hex.UseVisualStyleBackColor = True
        Me.RB_Hex.Visible = False
        '
        'm_path
        '
        Me.m_path.Location = New System.Drawing.Point(322, 53)
        Me.m_path.Name = "m_path"
        Me.m_path.ReadOnly = True
        Me.m_path.Size = New System.Drawing.Size(183, 20)
        Me.m_path.TabIndex = 11
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(232, 11)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(84, 13)
        Me.Label47.TabIndex = 0
        Me.Label47.Text = "VID:"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'm_serial
        '
        Me.m_serial.Location = New System.Drawing.Point(322, 30)
        Me.m_serial.Name = "m_serial"
        Me.m_serial.ReadOnly = True
        Me.m_serial.Size = New System.Drawing.Size(183, 20)
        Me.m_serial.TabIndex = 10
        '
        'RB_Ascii
        '
        Me.RB_Ascii.AutoSize = True
        Me.RB_Ascii.Checked = True
        Me.RB_Ascii.Location = New System.Drawing.Point(99, 146)
        Me.RB_Ascii.Name = "RB_Ascii"
        Me.RB_Ascii.Size = New System.Drawing.Size(47, 17)
        Me.RB_Ascii.TabIndex = 3
        Me.RB_Ascii.TabStop = True
        Me.RB_Ascii.Text = "Ascii"
        Me.RB_Ascii.UseVisualStyleBackColor = True
        Me.RB_Ascii.Visible = False
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(408, 11)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(28, 13)
        Me.Label46.TabIndex = 1
        Me.Label46.Text = "PID:"
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(430, 167)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(75, 23)
        Me.Button8.TabIndex = 2
        Me.Button8.Text = "Transmit"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'm_pid
        '
        Me.m_pid.Location = New System.Drawing.Point(442, 7)
        Me.m_pid.Name = "m_pid"
        Me.m_pid.ReadOnly = True
        Me.m_pid.Size = New System.Drawing.Size(63, 20)
        Me.m_pid.TabIndex = 9
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(232, 33)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(84, 13)
        Me.Label45.TabIndex = 2
        Me.Label45.Text = "Serial:"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ListBox_SerCmd
        '
        Me.ListBox_SerCmd.BackColor = System.Drawing.Color.White
        Me.ListBox_SerCmd.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox_SerCmd.ForeColor = System.Drawing.Color.Red
        Me.ListBox_SerCmd.FormattingEnabled = True
        Me.ListBox_SerCmd.ItemHeight = 16
        Me.ListBox_SerCmd.Location = New System.Drawing.Point(16, 206)
        Me.ListBox_SerCmd.Name = "ListBox_SerCmd"
        Me.ListBox_SerCmd.Size = New System.Drawing.Size(152, 132)
        Me.ListBox_SerCmd.TabIndex = 6
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(232, 56)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(84, 13)
        Me.Label44.TabIndex = 3
        Me.Label44.Text = "Path:"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TextBox10
        '
        Me.TextBox10.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox10.Location = New System.Drawing.Point(13, 169)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox10.Size = New System.Drawing.Size(411, 20)
        Me.TextBox10.TabIndex = 1
        Me.TextBox10.WordWrap = False
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(232, 125)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(84, 13)
        Me.Label40.TabIndex = 7
        Me.Label40.Text = "Product:"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.m_check_connect)
        Me.GroupBox1.Controls.Add(Me.m_comboDeviceList_x)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 99)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(215, 46)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Connection"
        Me.GroupBox1.Visible = False
        '
        'm_check_connect
        '
        Me.m_check_connect.Location = New System.Drawing.Point(119, 17)
        Me.m_check_connect.Name = "m_check_connect"
        Me.m_check_connect.Size = New System.Drawing.Size(90, 23)
        Me.m_check_connect.TabIndex = 1
        Me.m_check_connect.Text = "Connect"
        Me.m_check_connect.UseVisualStyleBackColor = True
        Me.m_check_connect.Visible = False
        '
        'm_comboDeviceList_x
        '
        Me.m_comboDeviceList_x.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m_comboDeviceList_x.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.m_comboDeviceList_x.FormattingEnabled = True
        Me.m_comboDeviceList_x.Location = New System.Drawing.Point(6, 18)
        Me.m_comboDeviceList_x.Name = "m_comboDeviceList_x"
        Me.m_comboDeviceList_x.Size = New System.Drawing.Size(107, 21)
        Me.m_comboDeviceList_x.TabIndex = 0
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(232, 80)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(84, 13)
        Me.Label43.TabIndex = 4
        Me.Label43.Text = "Part Number:"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.m_edit_baudrate)
        Me.GroupBox2.Controls.Add(Me.Label48)
        Me.GroupBox2.Controls.Add(Me.m_comboFlowControl)
        Me.GroupBox2.Controls.Add(Me.Label49)
        Me.GroupBox2.Controls.Add(Me.m_comboStopBits)
        Me.GroupBox2.Controls.Add(Me.Label50)
        Me.GroupBox2.Controls.Add(Me.m_comboParity)
        Me.GroupBox2.Controls.Add(Me.Label51)
        Me.GroupBox2.Controls.Add(Me.m_comboDataBits)
        Me.GroupBox2.Controls.Add(Me.Label52)
        Me.GroupBox2.Location = New System.Drawing.Point(7, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(215, 85)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Configuration"
        '
        'm_edit_baudrate
        '
        Me.m_edit_baudrate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m_edit_baudrate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.m_edit_baudrate.FormattingEnabled = True
        Me.m_edit_baudrate.Location = New System.Drawing.Point(92, 13)
        Me.m_edit_baudrate.Name = "m_edit_baudrate"
        Me.m_edit_baudrate.Size = New System.Drawing.Size(117, 21)
        Me.m_edit_baudrate.TabIndex = 10
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(159, 39)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(23, 13)
        Me.Label48.TabIndex = 9
        Me.Label48.Text = "FC:"
        '
        'm_comboFlowControl
        '
        Me.m_comboFlowControl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m_comboFlowControl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.m_comboFlowControl.FormattingEnabled = True
        Me.m_comboFlowControl.Items.AddRange(New Object() {"No", "HW"})
        Me.m_comboFlowControl.Location = New System.Drawing.Point(162, 55)
        Me.m_comboFlowControl.Name = "m_comboFlowControl"
        Me.m_comboFlowControl.Size = New System.Drawing.Size(47, 21)
        Me.m_comboFlowControl.TabIndex = 8
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(89, 39)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(17, 13)
        Me.Label49.TabIndex = 7
        Me.Label49.Text = "S:"
        '
        'm_comboStopBits
        '
        Me.m_comboStopBits.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m_comboStopBits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.m_comboStopBits.FormattingEnabled = True
        Me.m_comboStopBits.Items.AddRange(New Object() {"1", "1.5/2"})
        Me.m_comboStopBits.Location = New System.Drawing.Point(92, 55)
        Me.m_comboStopBits.Name = "m_comboStopBits"
        Me.m_comboStopBits.Size = New System.Drawing.Size(64, 21)
        Me.m_comboStopBits.TabIndex = 6
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(46, 39)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(17, 13)
        Me.Label50.TabIndex = 5
        Me.Label50.Text = "P:"
        '
        'm_comboParity
        '
        Me.m_comboParity.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m_comboParity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.m_comboParity.FormattingEnabled = True
        Me.m_comboParity.Items.AddRange(New Object() {"N", "O", "E", "M", "S"})
        Me.m_comboParity.Location = New System.Drawing.Point(49, 55)
        Me.m_comboParity.Name = "m_comboParity"
        Me.m_comboParity.Size = New System.Drawing.Size(37, 21)
        Me.m_comboParity.TabIndex = 4
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(6, 39)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(18, 13)
        Me.Label51.TabIndex = 3
        Me.Label51.Text = "D:"
        '
        'm_comboDataBits
        '
        Me.m_comboDataBits.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m_comboDataBits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.m_comboDataBits.FormattingEnabled = True
        Me.m_comboDataBits.Items.AddRange(New Object() {"5", "6", "7", "8"})
        Me.m_comboDataBits.Location = New System.Drawing.Point(6, 55)
        Me.m_comboDataBits.Name = "m_comboDataBits"
        Me.m_comboDataBits.Size = New System.Drawing.Size(37, 21)
        Me.m_comboDataBits.TabIndex = 2
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(6, 16)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(61, 13)
        Me.Label52.TabIndex = 1
        Me.Label52.Text = "Baud Rate:"
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(232, 102)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(84, 13)
        Me.Label41.TabIndex = 6
        Me.Label41.Text = "Manufacturer:"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(15, 148)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(50, 13)
        Me.Label54.TabIndex = 6
        Me.Label54.Text = "Transmit:"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(391, 80)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(45, 13)
        Me.Label42.TabIndex = 5
        Me.Label42.Text = "Version:"
        '
        'CheckBox2
        '
        Me.CheckBox2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.Enabled = False
        Me.CheckBox2.Location = New System.Drawing.Point(326, 95)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(97, 17)
        Me.CheckBox2.TabIndex = 42
        Me.CheckBox2.Text = "DownloadData"
        Me.CheckBox2.UseVisualStyleBackColor = True
        Me.CheckBox2.Visible = False
        '
        'CheckBox1
        '
        Me.CheckBox1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(219, 95)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(102, 17)
        Me.CheckBox1.TabIndex = 28
        Me.CheckBox1.Text = "View_NetStatus"
        Me.CheckBox1.UseVisualStyleBackColor = True
        Me.CheckBox1.Visible = False
        '
        'RadioButton1
        '
        Me.RadioButton1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(5, 95)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(97, 17)
        Me.RadioButton1.TabIndex = 43
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "View_LastData"
        Me.RadioButton1.UseVisualStyleBackColor = True
        Me.RadioButton1.Visible = False
        '
        'RadioButton2
        '
        Me.RadioButton2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(108, 95)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(105, 17)
        Me.RadioButton2.TabIndex = 44
        Me.RadioButton2.Text = "View_DumpData"
        Me.RadioButton2.UseVisualStyleBackColor = True
        Me.RadioButton2.Visible = False
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Gray
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.TabControl_Monitor)
        Me.Panel5.Controls.Add(Me.CheckBox2)
        Me.Panel5.Controls.Add(Me.CheckBox1)
        Me.Panel5.Controls.Add(Me.TableLayoutPanel12)
        Me.Panel5.Controls.Add(Me.RadioButton1)
        Me.Panel5.Controls.Add(Me.RadioButton2)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1713, 587)
        Me.Panel5.TabIndex = 14
        Me.Panel5.Visible = False
        '
        'TabControl_Monitor
        '
        Me.TabControl_Monitor.Controls.Add(Me.TabPage1)
        Me.TabControl_Monitor.Controls.Add(Me.TabPage2)
        Me.TabControl_Monitor.Controls.Add(Me.TabPage3)
        Me.TabControl_Monitor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TabControl_Monitor.Location = New System.Drawing.Point(10, 65)
        Me.TabControl_Monitor.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl_Monitor.Name = "TabControl_Monitor"
        Me.TabControl_Monitor.Padding = New System.Drawing.Point(0, 0)
        Me.TabControl_Monitor.SelectedIndex = 0
        Me.TabControl_Monitor.Size = New System.Drawing.Size(921, 441)
        Me.TabControl_Monitor.TabIndex = 45
        Me.TabControl_Monitor.Visible = False
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Panel_Monitor_TabPage1)
        Me.TabPage1.Controls.Add(Me.Panel_OneMeasure_TabPage1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(913, 415)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Panel_Monitor_TabPage1
        '
        Me.Panel_Monitor_TabPage1.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Monitor_TabPage1.Controls.Add(Me.TableLayoutPanel3)
        Me.Panel_Monitor_TabPage1.Location = New System.Drawing.Point(81, 31)
        Me.Panel_Monitor_TabPage1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel_Monitor_TabPage1.Name = "Panel_Monitor_TabPage1"
        Me.Panel_Monitor_TabPage1.Size = New System.Drawing.Size(561, 232)
        Me.Panel_Monitor_TabPage1.TabIndex = 12
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.BackColor = System.Drawing.Color.Gray
        Me.TableLayoutPanel3.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Inset
        Me.TableLayoutPanel3.ColumnCount = 3
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel3.Controls.Add(Me.Panel_M12, 2, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel_M11, 2, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel_M10, 2, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel_M9, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel_M8, 1, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel_M2, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel_M1, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel_M3, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel_M4, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel_M5, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel_M6, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel_M7, 1, 2)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 4
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(561, 232)
        Me.TableLayoutPanel3.TabIndex = 10
        '
        'Panel_M12
        '
        Me.Panel_M12.Controls.Add(Me.GaugeContainer_M12)
        Me.Panel_M12.Controls.Add(Me.TableLayoutPanel17)
        Me.Panel_M12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_M12.Location = New System.Drawing.Point(377, 176)
        Me.Panel_M12.Name = "Panel_M12"
        Me.Panel_M12.Size = New System.Drawing.Size(179, 51)
        Me.Panel_M12.TabIndex = 27
        '
        'GaugeContainer_M12
        '
        Me.GaugeContainer_M12.BackColor = System.Drawing.Color.Gray
        Me.GaugeContainer_M12.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M12.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M12.BackFrame.BorderWidth = 2
        Me.GaugeContainer_M12.BackFrame.FrameWidth = 0.0!
        Me.GaugeContainer_M12.BackFrame.Shape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.GaugeContainer_M12.BackFrame.Style = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.GaugeContainer_M12.Dock = System.Windows.Forms.DockStyle.Fill
        GaugeLabel1.BackColor = System.Drawing.Color.Transparent
        GaugeLabel1.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        GaugeLabel1.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Bold)
        GaugeLabel1.FontUnit = Dundas.Gauges.WinControl.FontUnit.Percent
        GaugeLabel1.Location.X = 0.0!
        GaugeLabel1.Location.Y = 0.0!
        GaugeLabel1.Name = "Label1"
        GaugeLabel1.Parent = ""
        GaugeLabel1.Selected = True
        GaugeLabel1.Size.Height = 100.0!
        GaugeLabel1.Size.Width = 100.0!
        GaugeLabel1.Text = ""
        GaugeLabel1.TextAlignment = System.Drawing.ContentAlignment.MiddleRight
        GaugeLabel1.TextColor = System.Drawing.Color.Gold
        Me.GaugeContainer_M12.Labels.Add(GaugeLabel1)
        Me.GaugeContainer_M12.Location = New System.Drawing.Point(0, 19)
        Me.GaugeContainer_M12.Name = "GaugeContainer_M12"
        NumericIndicator1.BackColor = System.Drawing.Color.Transparent
        NumericIndicator1.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        NumericIndicator1.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator1.BorderColor = System.Drawing.Color.Black
        NumericIndicator1.BorderWidth = 0
        NumericIndicator1.DecimalColor = System.Drawing.Color.White
        NumericIndicator1.Decimals = 0
        NumericIndicator1.DigitColor = System.Drawing.Color.White
        NumericIndicator1.Digits = 5
        NumericIndicator1.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NumericIndicator1.Location.X = 0.0!
        NumericIndicator1.Location.Y = 0.0!
        NumericIndicator1.Name = "Indicator6"
        NumericIndicator1.Parent = ""
        NumericIndicator1.RefreshRate = 0.0!
        NumericIndicator1.ShowDecimalPoint = True
        NumericIndicator1.ShowLeadingZeros = False
        NumericIndicator1.Size.Height = 99.0!
        NumericIndicator1.Size.Width = 99.0!
        NumericIndicator1.Style = Dundas.Gauges.WinControl.NumericIndicatorStyle.Digital7Segment
        NumericIndicator1.ValueSource = "Default"
        Me.GaugeContainer_M12.NumericIndicators.Add(NumericIndicator1)
        Me.GaugeContainer_M12.RefreshRate = System.Double.NaN
        Me.GaugeContainer_M12.Size = New System.Drawing.Size(179, 32)
        Me.GaugeContainer_M12.TabIndex = 0
        InputValue1.Name = "Default"
        Me.GaugeContainer_M12.Values.Add(InputValue1)
        '
        'TableLayoutPanel17
        '
        Me.TableLayoutPanel17.ColumnCount = 5
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel17.Controls.Add(Me.Label100, 2, 0)
        Me.TableLayoutPanel17.Controls.Add(Me.Button19, 4, 0)
        Me.TableLayoutPanel17.Controls.Add(Me.Lb_H12, 1, 0)
        Me.TableLayoutPanel17.Controls.Add(Me.Lb_L12, 0, 0)
        Me.TableLayoutPanel17.Controls.Add(Me.Lb_M12, 3, 0)
        Me.TableLayoutPanel17.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel17.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel17.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel17.Name = "TableLayoutPanel17"
        Me.TableLayoutPanel17.RowCount = 1
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel17.Size = New System.Drawing.Size(179, 19)
        Me.TableLayoutPanel17.TabIndex = 28
        '
        'Label100
        '
        Me.Label100.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label100.Location = New System.Drawing.Point(43, 0)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(19, 19)
        Me.Label100.TabIndex = 29
        Me.Label100.Text = "12"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button19
        '
        Me.Button19.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button19.BackColor = System.Drawing.SystemColors.Control
        Me.Button19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button19.Image = CType(resources.GetObject("Button19.Image"), System.Drawing.Image)
        Me.Button19.Location = New System.Drawing.Point(159, 0)
        Me.Button19.Margin = New System.Windows.Forms.Padding(0)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(20, 19)
        Me.Button19.TabIndex = 28
        Me.Button19.UseVisualStyleBackColor = False
        '
        'Lb_H12
        '
        Me.Lb_H12.BackColor = System.Drawing.Color.Transparent
        Me.Lb_H12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_H12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_H12.Location = New System.Drawing.Point(22, 2)
        Me.Lb_H12.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_H12.Name = "Lb_H12"
        Me.Lb_H12.Size = New System.Drawing.Size(16, 15)
        Me.Lb_H12.TabIndex = 5
        Me.Lb_H12.Text = "H"
        Me.Lb_H12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_L12
        '
        Me.Lb_L12.BackColor = System.Drawing.Color.Transparent
        Me.Lb_L12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_L12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_L12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_L12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lb_L12.Location = New System.Drawing.Point(2, 2)
        Me.Lb_L12.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_L12.Name = "Lb_L12"
        Me.Lb_L12.Size = New System.Drawing.Size(16, 15)
        Me.Lb_L12.TabIndex = 4
        Me.Lb_L12.Text = "L"
        Me.Lb_L12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_M12
        '
        Me.Lb_M12.BackColor = System.Drawing.Color.Gray
        Me.Lb_M12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_M12.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_M12.ForeColor = System.Drawing.Color.White
        Me.Lb_M12.Location = New System.Drawing.Point(68, 0)
        Me.Lb_M12.Name = "Lb_M12"
        Me.Lb_M12.Size = New System.Drawing.Size(88, 19)
        Me.Lb_M12.TabIndex = 1
        Me.Lb_M12.Text = "Lb_M12"
        Me.Lb_M12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_M12.UseMnemonic = False
        '
        'Panel_M11
        '
        Me.Panel_M11.Controls.Add(Me.GaugeContainer_M11)
        Me.Panel_M11.Controls.Add(Me.TableLayoutPanel16)
        Me.Panel_M11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_M11.Location = New System.Drawing.Point(377, 119)
        Me.Panel_M11.Name = "Panel_M11"
        Me.Panel_M11.Size = New System.Drawing.Size(179, 49)
        Me.Panel_M11.TabIndex = 27
        '
        'GaugeContainer_M11
        '
        Me.GaugeContainer_M11.BackColor = System.Drawing.Color.Gray
        Me.GaugeContainer_M11.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M11.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M11.BackFrame.BorderWidth = 2
        Me.GaugeContainer_M11.BackFrame.FrameWidth = 0.0!
        Me.GaugeContainer_M11.BackFrame.Shape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.GaugeContainer_M11.BackFrame.Style = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.GaugeContainer_M11.Dock = System.Windows.Forms.DockStyle.Fill
        GaugeLabel2.BackColor = System.Drawing.Color.Transparent
        GaugeLabel2.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        GaugeLabel2.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Bold)
        GaugeLabel2.FontUnit = Dundas.Gauges.WinControl.FontUnit.Percent
        GaugeLabel2.Location.X = 0.0!
        GaugeLabel2.Location.Y = 0.0!
        GaugeLabel2.Name = "Label1"
        GaugeLabel2.Parent = ""
        GaugeLabel2.Selected = True
        GaugeLabel2.Size.Height = 100.0!
        GaugeLabel2.Size.Width = 100.0!
        GaugeLabel2.Text = ""
        GaugeLabel2.TextAlignment = System.Drawing.ContentAlignment.MiddleRight
        GaugeLabel2.TextColor = System.Drawing.Color.Gold
        Me.GaugeContainer_M11.Labels.Add(GaugeLabel2)
        Me.GaugeContainer_M11.Location = New System.Drawing.Point(0, 19)
        Me.GaugeContainer_M11.Name = "GaugeContainer_M11"
        NumericIndicator2.BackColor = System.Drawing.Color.Transparent
        NumericIndicator2.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        NumericIndicator2.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator2.BorderColor = System.Drawing.Color.Black
        NumericIndicator2.BorderWidth = 0
        NumericIndicator2.DecimalColor = System.Drawing.Color.White
        NumericIndicator2.Decimals = 0
        NumericIndicator2.DigitColor = System.Drawing.Color.White
        NumericIndicator2.Digits = 5
        NumericIndicator2.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NumericIndicator2.Location.X = 0.0!
        NumericIndicator2.Location.Y = 0.0!
        NumericIndicator2.Name = "Indicator6"
        NumericIndicator2.Parent = ""
        NumericIndicator2.RefreshRate = 0.0!
        NumericIndicator2.ShowDecimalPoint = True
        NumericIndicator2.ShowLeadingZeros = False
        NumericIndicator2.Size.Height = 99.0!
        NumericIndicator2.Size.Width = 99.0!
        NumericIndicator2.Style = Dundas.Gauges.WinControl.NumericIndicatorStyle.Digital7Segment
        NumericIndicator2.ValueSource = "Default"
        Me.GaugeContainer_M11.NumericIndicators.Add(NumericIndicator2)
        Me.GaugeContainer_M11.RefreshRate = System.Double.NaN
        Me.GaugeContainer_M11.Size = New System.Drawing.Size(179, 30)
        Me.GaugeContainer_M11.TabIndex = 0
        InputValue2.Name = "Default"
        Me.GaugeContainer_M11.Values.Add(InputValue2)
        '
        'TableLayoutPanel16
        '
        Me.TableLayoutPanel16.ColumnCount = 5
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel16.Controls.Add(Me.Label99, 2, 0)
        Me.TableLayoutPanel16.Controls.Add(Me.Button18, 4, 0)
        Me.TableLayoutPanel16.Controls.Add(Me.Lb_H11, 1, 0)
        Me.TableLayoutPanel16.Controls.Add(Me.Lb_L11, 0, 0)
        Me.TableLayoutPanel16.Controls.Add(Me.Lb_M11, 3, 0)
        Me.TableLayoutPanel16.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel16.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel16.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel16.Name = "TableLayoutPanel16"
        Me.TableLayoutPanel16.RowCount = 1
        Me.TableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel16.Size = New System.Drawing.Size(179, 19)
        Me.TableLayoutPanel16.TabIndex = 28
        '
        'Label99
        '
        Me.Label99.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label99.Location = New System.Drawing.Point(43, 0)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(19, 19)
        Me.Label99.TabIndex = 29
        Me.Label99.Text = "11"
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button18
        '
        Me.Button18.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button18.BackColor = System.Drawing.SystemColors.Control
        Me.Button18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button18.Image = CType(resources.GetObject("Button18.Image"), System.Drawing.Image)
        Me.Button18.Location = New System.Drawing.Point(159, 0)
        Me.Button18.Margin = New System.Windows.Forms.Padding(0)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(20, 19)
        Me.Button18.TabIndex = 28
        Me.Button18.UseVisualStyleBackColor = False
        '
        'Lb_H11
        '
        Me.Lb_H11.BackColor = System.Drawing.Color.Transparent
        Me.Lb_H11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_H11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_H11.Location = New System.Drawing.Point(22, 2)
        Me.Lb_H11.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_H11.Name = "Lb_H11"
        Me.Lb_H11.Size = New System.Drawing.Size(16, 15)
        Me.Lb_H11.TabIndex = 5
        Me.Lb_H11.Text = "H"
        Me.Lb_H11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_L11
        '
        Me.Lb_L11.BackColor = System.Drawing.Color.Transparent
        Me.Lb_L11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_L11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_L11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_L11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lb_L11.Location = New System.Drawing.Point(2, 2)
        Me.Lb_L11.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_L11.Name = "Lb_L11"
        Me.Lb_L11.Size = New System.Drawing.Size(16, 15)
        Me.Lb_L11.TabIndex = 4
        Me.Lb_L11.Text = "L"
        Me.Lb_L11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_M11
        '
        Me.Lb_M11.BackColor = System.Drawing.Color.Gray
        Me.Lb_M11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_M11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_M11.ForeColor = System.Drawing.Color.White
        Me.Lb_M11.Location = New System.Drawing.Point(68, 0)
        Me.Lb_M11.Name = "Lb_M11"
        Me.Lb_M11.Size = New System.Drawing.Size(88, 19)
        Me.Lb_M11.TabIndex = 1
        Me.Lb_M11.Text = "Lb_M11"
        Me.Lb_M11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_M11.UseMnemonic = False
        '
        'Panel_M10
        '
        Me.Panel_M10.Controls.Add(Me.GaugeContainer_M10)
        Me.Panel_M10.Controls.Add(Me.TableLayoutPanel15)
        Me.Panel_M10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_M10.Location = New System.Drawing.Point(377, 62)
        Me.Panel_M10.Name = "Panel_M10"
        Me.Panel_M10.Size = New System.Drawing.Size(179, 49)
        Me.Panel_M10.TabIndex = 27
        '
        'GaugeContainer_M10
        '
        Me.GaugeContainer_M10.BackColor = System.Drawing.Color.Gray
        Me.GaugeContainer_M10.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M10.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M10.BackFrame.BorderWidth = 2
        Me.GaugeContainer_M10.BackFrame.FrameWidth = 0.0!
        Me.GaugeContainer_M10.BackFrame.Shape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.GaugeContainer_M10.BackFrame.Style = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.GaugeContainer_M10.Dock = System.Windows.Forms.DockStyle.Fill
        GaugeLabel3.BackColor = System.Drawing.Color.Transparent
        GaugeLabel3.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        GaugeLabel3.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Bold)
        GaugeLabel3.FontUnit = Dundas.Gauges.WinControl.FontUnit.Percent
        GaugeLabel3.Location.X = 0.0!
        GaugeLabel3.Location.Y = 0.0!
        GaugeLabel3.Name = "Label1"
        GaugeLabel3.Parent = ""
        GaugeLabel3.Selected = True
        GaugeLabel3.Size.Height = 100.0!
        GaugeLabel3.Size.Width = 100.0!
        GaugeLabel3.Text = ""
        GaugeLabel3.TextAlignment = System.Drawing.ContentAlignment.MiddleRight
        GaugeLabel3.TextColor = System.Drawing.Color.Gold
        Me.GaugeContainer_M10.Labels.Add(GaugeLabel3)
        Me.GaugeContainer_M10.Location = New System.Drawing.Point(0, 19)
        Me.GaugeContainer_M10.Name = "GaugeContainer_M10"
        NumericIndicator3.BackColor = System.Drawing.Color.Transparent
        NumericIndicator3.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        NumericIndicator3.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator3.BorderColor = System.Drawing.Color.Black
        NumericIndicator3.BorderWidth = 0
        NumericIndicator3.DecimalColor = System.Drawing.Color.White
        NumericIndicator3.Decimals = 0
        NumericIndicator3.DigitColor = System.Drawing.Color.White
        NumericIndicator3.Digits = 5
        NumericIndicator3.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NumericIndicator3.Location.X = 0.0!
        NumericIndicator3.Location.Y = 0.0!
        NumericIndicator3.Name = "Indicator6"
        NumericIndicator3.Parent = ""
        NumericIndicator3.RefreshRate = 0.0!
        NumericIndicator3.ShowDecimalPoint = True
        NumericIndicator3.ShowLeadingZeros = False
        NumericIndicator3.Size.Height = 99.0!
        NumericIndicator3.Size.Width = 99.0!
        NumericIndicator3.Style = Dundas.Gauges.WinControl.NumericIndicatorStyle.Digital7Segment
        NumericIndicator3.ValueSource = "Default"
        Me.GaugeContainer_M10.NumericIndicators.Add(NumericIndicator3)
        Me.GaugeContainer_M10.RefreshRate = System.Double.NaN
    End Sub

End Class
