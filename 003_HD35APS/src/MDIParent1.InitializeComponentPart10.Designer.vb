Imports System.Data.OleDb
Imports System.Security
Imports System.Security.Permissions
Imports System.ComponentModel

Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

#Region "INITIALIZE COMPONENT()"
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDIParent1))
        Dim GaugeLabel1 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel()
        Dim NumericIndicator1 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator()
        Dim InputValue1 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Me.Label30.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.Label30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label30.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.White
        Me.Label30.Location = New System.Drawing.Point(859, 1)
        Me.Label30.Margin = New System.Windows.Forms.Padding(0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(348, 20)
        Me.Label30.TabIndex = 28
        Me.Label30.Text = "Codice utente"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label29.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.Label29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label29.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Location = New System.Drawing.Point(685, 1)
        Me.Label29.Margin = New System.Windows.Forms.Padding(0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(173, 20)
        Me.Label29.TabIndex = 28
        Me.Label29.Text = "Sn"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label28.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.Label28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label28.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.White
        Me.Label28.Location = New System.Drawing.Point(432, 1)
        Me.Label28.Margin = New System.Windows.Forms.Padding(0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(252, 20)
        Me.Label28.TabIndex = 27
        Me.Label28.Text = "Codice"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ComboBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(4, 25)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(109, 24)
        Me.ComboBox1.TabIndex = 42
        Me.Label_InstrModel.BackColor = System.Drawing.Color.Transparent
        Me.Label_InstrModel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_InstrModel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label_InstrModel.ForeColor = System.Drawing.Color.Black
        Me.Label_InstrModel.Location = New System.Drawing.Point(435, 22)
        Me.Label_InstrModel.Name = "Label_InstrModel"
        Me.Label_InstrModel.Size = New System.Drawing.Size(246, 31)
        Me.Label_InstrModel.TabIndex = 42
        Me.Label_InstrModel.Text = "Label_InstrModel"
        Me.Label_InstrModel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_InstrModel.UseMnemonic = False
        Me.Label_InstrSN.BackColor = System.Drawing.Color.Transparent
        Me.Label_InstrSN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_InstrSN.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label_InstrSN.ForeColor = System.Drawing.Color.Black
        Me.Label_InstrSN.Location = New System.Drawing.Point(688, 22)
        Me.Label_InstrSN.Name = "Label_InstrSN"
        Me.Label_InstrSN.Size = New System.Drawing.Size(167, 31)
        Me.Label_InstrSN.TabIndex = 43
        Me.Label_InstrSN.Text = "Label_InstrSN"
        Me.Label_InstrSN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_InstrSN.UseMnemonic = False
        Me.Label_UserCode.BackColor = System.Drawing.Color.Transparent
        Me.Label_UserCode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_UserCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label_UserCode.ForeColor = System.Drawing.Color.Black
        Me.Label_UserCode.Location = New System.Drawing.Point(862, 22)
        Me.Label_UserCode.Name = "Label_UserCode"
        Me.Label_UserCode.Size = New System.Drawing.Size(342, 31)
        Me.Label_UserCode.TabIndex = 44
        Me.Label_UserCode.Text = "Label_UserCode"
        Me.Label_UserCode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_UserCode.UseMnemonic = False
        Me.Label_GroupName.BackColor = System.Drawing.Color.Transparent
        Me.Label_GroupName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_GroupName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label_GroupName.ForeColor = System.Drawing.Color.Black
        Me.Label_GroupName.Location = New System.Drawing.Point(1211, 22)
        Me.Label_GroupName.Name = "Label_GroupName"
        Me.Label_GroupName.Size = New System.Drawing.Size(160, 31)
        Me.Label_GroupName.TabIndex = 45
        Me.Label_GroupName.Text = "Label_GroupName"
        Me.Label_GroupName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_GroupName.UseMnemonic = False
        Me.PictureBox2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.InitialImage = Nothing
        Me.PictureBox2.Location = New System.Drawing.Point(1376, 26)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(20, 23)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 9
        Me.PictureBox2.TabStop = False
        Me.PictureBox3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBox3.BackColor = System.Drawing.Color.White
        Me.PictureBox3.Location = New System.Drawing.Point(1400, 26)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(20, 23)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabIndex = 10
        Me.PictureBox3.TabStop = False
        Me.PictureBox4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBox4.BackColor = System.Drawing.Color.White
        Me.PictureBox4.Location = New System.Drawing.Point(1425, 26)
        Me.PictureBox4.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(20, 23)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox4.TabIndex = 11
        Me.PictureBox4.TabStop = False
        Me.PictureBox7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBox7.BackColor = System.Drawing.Color.White
        Me.PictureBox7.Image = My.Resources.Resources.signal_level_0
        Me.PictureBox7.Location = New System.Drawing.Point(1474, 26)
        Me.PictureBox7.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(75, 23)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox7.TabIndex = 12
        Me.PictureBox7.TabStop = False
        Me.PictureBox11.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBox11.BackColor = System.Drawing.Color.White
        Me.PictureBox11.Image = My.Resources.Resources.loudspeaker
        Me.PictureBox11.Location = New System.Drawing.Point(1553, 26)
        Me.PictureBox11.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(20, 23)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox11.TabIndex = 8
        Me.PictureBox11.TabStop = False
        Me.PictureBox8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBox8.BackColor = System.Drawing.Color.White
        Me.PictureBox8.Location = New System.Drawing.Point(1578, 26)
        Me.PictureBox8.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(20, 23)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox8.TabIndex = 12
        Me.PictureBox8.TabStop = False
        Me.Button2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Button2.BackColor = System.Drawing.SystemColors.Control
        Me.Button2.Image = My.Resources.Resources.navigate_plus2
        Me.Button2.Location = New System.Drawing.Point(1683, 25)
        Me.Button2.Margin = New System.Windows.Forms.Padding(1)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(26, 24)
        Me.Button2.TabIndex = 6
        Me.Button2.UseVisualStyleBackColor = False
        Me.Label72.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.Label72.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label72.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.White
        Me.Label72.Location = New System.Drawing.Point(117, 1)
        Me.Label72.Margin = New System.Windows.Forms.Padding(0)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(314, 20)
        Me.Label72.TabIndex = 54
        Me.Label72.Text = "Data ora"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SplitContainer3.BackColor = System.Drawing.Color.LightSteelBlue
        Me.SplitContainer3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 87)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.SplitContainer3.Panel1.Controls.Add(Me.SplitContainer1)
        Me.SplitContainer3.Panel2.BackColor = System.Drawing.Color.Gray
        Me.SplitContainer3.Panel2.BackgroundImage = My.Resources.Resources.LOGO_MiriLia_in_grigio
        Me.SplitContainer3.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.SplitContainer3.Panel2.Controls.Add(Me.Panel5)
        Me.SplitContainer3.Panel2MinSize = 45
        Me.SplitContainer3.Size = New System.Drawing.Size(1717, 620)
        Me.SplitContainer3.SplitterDistance = 25
        Me.SplitContainer3.SplitterWidth = 10
        Me.SplitContainer3.TabIndex = 40
        Me.TableLayoutPanel4.ColumnCount = 4
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.51213!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 78.02198!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.72161!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.PictureBox5, 0, 0)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel4.TabIndex = 0
        Me.PictureBox5.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(11, 24)
        Me.PictureBox5.TabIndex = 9
        Me.PictureBox5.TabStop = False
        Me.PictureBox6.Location = New System.Drawing.Point(301, 3)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(33, 8)
        Me.PictureBox6.TabIndex = 8
        Me.PictureBox6.TabStop = False
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "signal_level_0.png")
        Me.ImageList2.Images.SetKeyName(1, "signal_level_1.png")
        Me.ImageList2.Images.SetKeyName(2, "signal_level_2.png")
        Me.ImageList2.Images.SetKeyName(3, "signal_level_3.png")
        Me.ImageList2.Images.SetKeyName(4, "signal_level_4.png")
        Me.ImageList2.Images.SetKeyName(5, "signal_level_5.png")
        Me.ImageList2.Images.SetKeyName(6, "signal_level_6.png")
        Me.ImageList2.Images.SetKeyName(7, "signal_level_7.png")
        Me.ImageList2.Images.SetKeyName(8, "signal_level_0_Alarm.png")
        Me.Panel13.Controls.Add(Me.GaugeContainer8)
        Me.Panel13.Location = New System.Drawing.Point(0, 0)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(200, 100)
        Me.Panel13.TabIndex = 0
        Me.GaugeContainer8.BackColor = System.Drawing.Color.Gray
        Me.GaugeContainer8.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer8.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.GaugeContainer8.BackFrame.BorderWidth = 2
        Me.GaugeContainer8.BackFrame.FrameWidth = 0.0!
        Me.GaugeContainer8.BackFrame.Shape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.GaugeContainer8.BackFrame.Style = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.GaugeContainer8.Dock = System.Windows.Forms.DockStyle.Fill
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
        GaugeLabel1.Text = "ERR 01"
        GaugeLabel1.TextAlignment = System.Drawing.ContentAlignment.MiddleRight
        GaugeLabel1.TextColor = System.Drawing.Color.Gold
        Me.GaugeContainer8.Labels.Add(GaugeLabel1)
        Me.GaugeContainer8.Location = New System.Drawing.Point(0, 0)
        Me.GaugeContainer8.Name = "GaugeContainer8"
        NumericIndicator1.BackColor = System.Drawing.Color.Transparent
        NumericIndicator1.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        NumericIndicator1.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator1.BorderColor = System.Drawing.Color.Black
        NumericIndicator1.BorderWidth = 0
        NumericIndicator1.DecimalColor = System.Drawing.Color.White
        NumericIndicator1.DigitColor = System.Drawing.Color.White
        NumericIndicator1.Digits = 5
        NumericIndicator1.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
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
        NumericIndicator1.Value = 1000.6R
        Me.GaugeContainer8.NumericIndicators.Add(NumericIndicator1)
        Me.GaugeContainer8.RefreshRate = Double.NaN
        Me.GaugeContainer8.Size = New System.Drawing.Size(200, 100)
        Me.GaugeContainer8.TabIndex = 0
        InputValue1.Name = "Default"
        Me.GaugeContainer8.Values.Add(InputValue1)
        Me.TableLayoutPanel11.ColumnCount = 4
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel11.Controls.Add(Me.Label55, 1, 0)
        Me.TableLayoutPanel11.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel11.Name = "TableLayoutPanel11"
        Me.TableLayoutPanel11.RowCount = 1
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel11.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel11.TabIndex = 0
        Me.Label55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label55.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label55.Location = New System.Drawing.Point(22, 2)
        Me.Label55.Margin = New System.Windows.Forms.Padding(2)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(16, 96)
        Me.Label55.TabIndex = 5
        Me.Label55.Text = "H"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label56.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label56.Location = New System.Drawing.Point(2, 2)
        Me.Label56.Margin = New System.Windows.Forms.Padding(2)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(16, 15)
        Me.Label56.TabIndex = 4
        Me.Label56.Text = "L"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TableLayoutPanel19.ColumnCount = 5
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel19.Controls.Add(Me.Button5, 4, 0)
        Me.TableLayoutPanel19.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel19.Name = "TableLayoutPanel19"
        Me.TableLayoutPanel19.RowCount = 1
        Me.TableLayoutPanel19.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel19.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel19.TabIndex = 0
        Me.Button5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button5.BackColor = System.Drawing.SystemColors.Control
        Me.Button5.Image = My.Resources.Resources.zoom_in
        Me.Button5.Location = New System.Drawing.Point(180, 40)
        Me.Button5.Margin = New System.Windows.Forms.Padding(0)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(20, 19)
        Me.Button5.TabIndex = 27
        Me.Button5.UseVisualStyleBackColor = False
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label26.Location = New System.Drawing.Point(22, 2)
        Me.Label26.Margin = New System.Windows.Forms.Padding(2)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(16, 15)
        Me.Label26.TabIndex = 5
        Me.Label26.Text = "H"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Panel32.BackColor = System.Drawing.SystemColors.Control
        Me.Panel32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel32.Controls.Add(Me.Command)
        Me.Panel32.Controls.Add(Me.m_comboHD208List)
        Me.Panel32.Controls.Add(Me.St_GSM)
        Me.Panel32.Controls.Add(Me.St_Error)
        Me.Panel32.Controls.Add(Me.DumpBackground)
        Me.Panel32.Controls.Add(Me.St_backFTP)
        Me.Panel32.Controls.Add(Me.Lb_AP)
        Me.Panel32.Controls.Add(Me.m_comboDeviceList)
        Me.Panel32.Controls.Add(Me.MySQL_status)
        Me.Panel32.Controls.Add(Me.m_statusBar)
        Me.Panel32.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel32.Location = New System.Drawing.Point(0, 707)
        Me.Panel32.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(1717, 26)
        Me.Panel32.TabIndex = 42
        Me.Command.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Command.AutoSize = True
        Me.Command.ForeColor = System.Drawing.Color.DimGray
        Me.Command.Location = New System.Drawing.Point(1616, 5)
        Me.Command.Name = "Command"
        Me.Command.Size = New System.Drawing.Size(54, 13)
        Me.Command.TabIndex = 20
        Me.Command.Text = "Command"
        Me.Command.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.m_comboHD208List.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.m_comboHD208List.BackColor = System.Drawing.SystemColors.Control
        Me.m_comboHD208List.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.m_comboHD208List.FormattingEnabled = True
        Me.m_comboHD208List.Location = New System.Drawing.Point(1171, 2)
        Me.m_comboHD208List.Margin = New System.Windows.Forms.Padding(0)
        Me.m_comboHD208List.Name = "m_comboHD208List"
        Me.m_comboHD208List.Size = New System.Drawing.Size(80, 21)
        Me.m_comboHD208List.TabIndex = 25
        Me.St_GSM.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.St_GSM.BackColor = System.Drawing.SystemColors.Control
        Me.St_GSM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.St_GSM.Location = New System.Drawing.Point(684, -1)
        Me.St_GSM.Name = "St_GSM"
        Me.St_GSM.Size = New System.Drawing.Size(139, 26)
        Me.St_GSM.TabIndex = 24
        Me.St_GSM.Text = "St_GSM"
        Me.St_GSM.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.St_Error.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.St_Error.BackColor = System.Drawing.SystemColors.Control
        Me.St_Error.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.St_Error.Location = New System.Drawing.Point(492, -1)
        Me.St_Error.Name = "St_Error"
        Me.St_Error.Size = New System.Drawing.Size(122, 26)
        Me.St_Error.TabIndex = 23
        Me.St_Error.Text = "St_Error"
        Me.St_Error.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.DumpBackground.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.DumpBackground.AutoSize = True
        Me.DumpBackground.Location = New System.Drawing.Point(824, 6)
        Me.DumpBackground.Name = "DumpBackground"
        Me.DumpBackground.Size = New System.Drawing.Size(93, 13)
        Me.DumpBackground.TabIndex = 20
        Me.DumpBackground.Text = "DumpBackground"
        Me.DumpBackground.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.St_backFTP.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.St_backFTP.BackColor = System.Drawing.SystemColors.Control
        Me.St_backFTP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.St_backFTP.Location = New System.Drawing.Point(613, -1)
        Me.St_backFTP.Name = "St_backFTP"
        Me.St_backFTP.Size = New System.Drawing.Size(72, 26)
        Me.St_backFTP.TabIndex = 22
        Me.St_backFTP.Text = "St_backFTP"
        Me.St_backFTP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_AP.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Lb_AP.AutoSize = True
        Me.Lb_AP.Location = New System.Drawing.Point(6, 6)
        Me.Lb_AP.Name = "Lb_AP"
        Me.Lb_AP.Size = New System.Drawing.Size(41, 13)
        Me.Lb_AP.TabIndex = 21
        Me.Lb_AP.Text = "HD208"
        Me.m_comboDeviceList.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.m_comboDeviceList.BackColor = System.Drawing.SystemColors.Control
        Me.m_comboDeviceList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.m_comboDeviceList.FormattingEnabled = True
        Me.m_comboDeviceList.Location = New System.Drawing.Point(51, 2)
        Me.m_comboDeviceList.Margin = New System.Windows.Forms.Padding(0)
        Me.m_comboDeviceList.Name = "m_comboDeviceList"
        Me.m_comboDeviceList.Size = New System.Drawing.Size(80, 21)
        Me.m_comboDeviceList.TabIndex = 8
        Me.MySQL_status.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.MySQL_status.BackColor = System.Drawing.SystemColors.Control
        Me.MySQL_status.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MySQL_status.ForeColor = System.Drawing.Color.Black
        Me.MySQL_status.Location = New System.Drawing.Point(263, -1)
        Me.MySQL_status.Margin = New System.Windows.Forms.Padding(0)
        Me.MySQL_status.Name = "MySQL_status"
        Me.MySQL_status.Size = New System.Drawing.Size(230, 26)
        Me.MySQL_status.TabIndex = 10
        Me.MySQL_status.Text = "MySQL_status"
        Me.MySQL_status.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.m_statusBar.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.m_statusBar.AutoSize = True
        Me.m_statusBar.Location = New System.Drawing.Point(135, 6)
        Me.m_statusBar.Name = "m_statusBar"
        Me.m_statusBar.Size = New System.Drawing.Size(65, 13)
        Me.m_statusBar.TabIndex = 9
        Me.m_statusBar.Text = "m_statusBar"
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        Me.ImageList3.ImageStream = CType(resources.GetObject("ImageList3.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList3.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList3.Images.SetKeyName(0, "GSM_signal_level_0.png")
        Me.ImageList3.Images.SetKeyName(1, "GSM_signal_level_1.png")
        Me.ImageList3.Images.SetKeyName(2, "GSM_signal_level_2.png")
        Me.ImageList3.Images.SetKeyName(3, "GSM_signal_level_3.png")
        Me.ImageList3.Images.SetKeyName(4, "GSM_signal_level_4.png")
        Me.ImageList3.Images.SetKeyName(5, "GSM_signal_level_5.png")
        Me.ImageList3.Images.SetKeyName(6, "wifi-icon_0.png")
        Me.ImageList3.Images.SetKeyName(7, "wifi-icon_1.png")
        Me.ImageList3.Images.SetKeyName(8, "wifi-icon_2.png")
        Me.ImageList3.Images.SetKeyName(9, "wifi-icon_3.png")
        Me.ImageList3.Images.SetKeyName(10, "wifi-icon_4.png")
        Me.tcpServer1.Encoding = CType(resources.GetObject("tcpServer1.Encoding"), System.Text.Encoding)
        Me.tcpServer1.IdleTime = 50
        Me.tcpServer1.IsOpen = False
        Me.tcpServer1.MaxCallbackThreads = 100
        Me.tcpServer1.MaxSendAttempts = 3
        Me.tcpServer1.Port = -1
        Me.tcpServer1.VerifyConnectionInterval = 0
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "NotifyIcon1"
        Me.NotifyIcon1.Visible = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(1717, 733)
        Me.Controls.Add(Me.SplitContainer3)
        Me.Controls.Add(Me.Panel32)
        Me.Controls.Add(Me.ToolStrip_L2_x)
        Me.Controls.Add(Me.MenuStrip)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "MDIParent1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "MDIParent1"
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ToolStrip_L2_x.ResumeLayout(False)
        Me.ToolStrip_L2_x.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.TableLayoutPanel20.ResumeLayout(False)
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer4.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.SplitContainer5.Panel1.ResumeLayout(False)
        Me.SplitContainer5.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer5.ResumeLayout(False)
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dataGridView_Principale, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.TabControl_Monitor.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Panel_Monitor_TabPage1.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.Panel_M12.ResumeLayout(False)
        CType(Me.GaugeContainer_M12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel17.ResumeLayout(False)
        Me.Panel_M11.ResumeLayout(False)
        CType(Me.GaugeContainer_M11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel16.ResumeLayout(False)
        Me.Panel_M10.ResumeLayout(False)
        CType(Me.GaugeContainer_M10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel15.ResumeLayout(False)
        Me.Panel_M9.ResumeLayout(False)
        CType(Me.GaugeContainer_M9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel14.ResumeLayout(False)
        Me.Panel_M8.ResumeLayout(False)
        CType(Me.GaugeContainer_M8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel13.ResumeLayout(False)
        Me.Panel_M2.ResumeLayout(False)
        CType(Me.GaugeContainer_M2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.Panel_M1.ResumeLayout(False)
        CType(Me.GaugeContainer_M1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel_M3.ResumeLayout(False)
        CType(Me.GaugeContainer_M3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.Panel_M4.ResumeLayout(False)
        CType(Me.GaugeContainer_M4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel9.ResumeLayout(False)
        Me.Panel_M5.ResumeLayout(False)
        CType(Me.GaugeContainer_M5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.Panel_M6.ResumeLayout(False)
        CType(Me.GaugeContainer_M6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel10.ResumeLayout(False)
        Me.Panel_M7.ResumeLayout(False)
        CType(Me.GaugeContainer_M7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.Panel_OneMeasure_TabPage1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.GaugeContainer_M1_x, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel18.ResumeLayout(False)
        Me.TableLayoutPanel18.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.Panel_Monitor_TabPage2.ResumeLayout(False)
        Me.TableLayoutPanel21.ResumeLayout(False)
        Me.Panel_M24.ResumeLayout(False)
        CType(Me.GaugeContainer_M24, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel22.ResumeLayout(False)
        Me.Panel_M23.ResumeLayout(False)
        CType(Me.GaugeContainer_M23, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel23.ResumeLayout(False)
        Me.Panel_M22.ResumeLayout(False)
        CType(Me.GaugeContainer_M22, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel24.ResumeLayout(False)
        Me.Panel_M21.ResumeLayout(False)
        CType(Me.GaugeContainer_M21, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel25.ResumeLayout(False)
        Me.Panel_M20.ResumeLayout(False)
        CType(Me.GaugeContainer_M20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel26.ResumeLayout(False)
        Me.Panel_M14.ResumeLayout(False)
        CType(Me.GaugeContainer_M14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel27.ResumeLayout(False)
        Me.Panel_M13.ResumeLayout(False)
        CType(Me.GaugeContainer_M13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel28.ResumeLayout(False)
        Me.Panel_M15.ResumeLayout(False)
        CType(Me.GaugeContainer_M15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel29.ResumeLayout(False)
        Me.Panel_M16.ResumeLayout(False)
        CType(Me.GaugeContainer_M16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel30.ResumeLayout(False)
        Me.Panel_M17.ResumeLayout(False)
        CType(Me.GaugeContainer_M17, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel31.ResumeLayout(False)
        Me.Panel_M18.ResumeLayout(False)
        CType(Me.GaugeContainer_M18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel32.ResumeLayout(False)
        Me.Panel_M19.ResumeLayout(False)
        CType(Me.GaugeContainer_M19, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel33.ResumeLayout(False)
        Me.Panel_OneMeasure_TabPage2.ResumeLayout(False)
        Me.SplitContainer6.Panel1.ResumeLayout(False)
        Me.SplitContainer6.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer6.ResumeLayout(False)
        CType(Me.GaugeContainer_M2_x, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel34.ResumeLayout(False)
        Me.TableLayoutPanel34.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.Panel_Monitor_TabPage3.ResumeLayout(False)
        Me.TableLayoutPanel35.ResumeLayout(False)
        Me.Panel_M36.ResumeLayout(False)
        CType(Me.GaugeContainer_M36, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel36.ResumeLayout(False)
        Me.Panel_M35.ResumeLayout(False)
        CType(Me.GaugeContainer_M35, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel37.ResumeLayout(False)
        Me.Panel_M34.ResumeLayout(False)
        CType(Me.GaugeContainer_M34, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel38.ResumeLayout(False)
        Me.Panel_M33.ResumeLayout(False)
        CType(Me.GaugeContainer_M33, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel39.ResumeLayout(False)
        Me.Panel_M32.ResumeLayout(False)
        CType(Me.GaugeContainer_M32, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel40.ResumeLayout(False)
        Me.Panel_M26.ResumeLayout(False)
        CType(Me.GaugeContainer_M26, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel41.ResumeLayout(False)
        Me.Panel_M25.ResumeLayout(False)
        CType(Me.GaugeContainer_M25, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel42.ResumeLayout(False)
        Me.Panel_M27.ResumeLayout(False)
        CType(Me.GaugeContainer_M27, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel43.ResumeLayout(False)
        Me.Panel_M28.ResumeLayout(False)
        CType(Me.GaugeContainer_M28, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel44.ResumeLayout(False)
        Me.Panel_M29.ResumeLayout(False)
        CType(Me.GaugeContainer_M29, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel45.ResumeLayout(False)
        Me.Panel_M30.ResumeLayout(False)
        CType(Me.GaugeContainer_M30, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel46.ResumeLayout(False)
        Me.Panel_M31.ResumeLayout(False)
        CType(Me.GaugeContainer_M31, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel47.ResumeLayout(False)
        Me.Panel_OneMeasure_TabPage3.ResumeLayout(False)
        Me.SplitContainer7.Panel1.ResumeLayout(False)
        Me.SplitContainer7.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer7.ResumeLayout(False)
        CType(Me.GaugeContainer_M3_x, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel48.ResumeLayout(False)
        Me.TableLayoutPanel48.PerformLayout()
        Me.TableLayoutPanel12.ResumeLayout(False)
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel13.ResumeLayout(False)
        CType(Me.GaugeContainer8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel11.ResumeLayout(False)
        Me.TableLayoutPanel19.ResumeLayout(False)
        Me.Panel32.ResumeLayout(False)
        Me.Panel32.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
