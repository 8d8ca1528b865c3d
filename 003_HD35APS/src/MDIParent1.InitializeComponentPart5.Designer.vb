Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDIParent1))
        Dim Label1 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel()
        Dim Indicator6 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator()
        Dim Default2 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Dim Label2 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel()
        Dim Indicator7 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator()
        Dim Default3 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Dim Label5 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel()
        Dim Indicator22 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator()
        Dim Default6 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Dim Label6 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel()
        Dim Indicator23 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator()
        Dim Default5 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Dim Label3 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel()
        Dim Indicator8 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator()
        Dim Default4 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.Label93, 2, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.Button12, 4, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.Lb_H5, 1, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.Lb_L5, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.Lb_M5, 3, 0)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel6.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 1
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(178, 19)
        Me.TableLayoutPanel6.TabIndex = 28
        '
        'Label93
        '
        Me.Label93.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label93.Location = New System.Drawing.Point(43, 0)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(19, 19)
        Me.Label93.TabIndex = 29
        Me.Label93.Text = "5"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button12
        '
        Me.Button12.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button12.BackColor = System.Drawing.SystemColors.Control
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button12.Image = CType(resources.GetObject("Button12.Image"), System.Drawing.Image)
        Me.Button12.Location = New System.Drawing.Point(158, 0)
        Me.Button12.Margin = New System.Windows.Forms.Padding(0)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(20, 19)
        Me.Button12.TabIndex = 28
        Me.Button12.UseVisualStyleBackColor = False
        '
        'Lb_H5
        '
        Me.Lb_H5.BackColor = System.Drawing.Color.Transparent
        Me.Lb_H5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_H5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_H5.Location = New System.Drawing.Point(22, 2)
        Me.Lb_H5.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_H5.Name = "Lb_H5"
        Me.Lb_H5.Size = New System.Drawing.Size(16, 15)
        Me.Lb_H5.TabIndex = 5
        Me.Lb_H5.Text = "H"
        Me.Lb_H5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_L5
        '
        Me.Lb_L5.BackColor = System.Drawing.Color.Transparent
        Me.Lb_L5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_L5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_L5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_L5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lb_L5.Location = New System.Drawing.Point(2, 2)
        Me.Lb_L5.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_L5.Name = "Lb_L5"
        Me.Lb_L5.Size = New System.Drawing.Size(16, 15)
        Me.Lb_L5.TabIndex = 4
        Me.Lb_L5.Text = "L"
        Me.Lb_L5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_M5
        '
        Me.Lb_M5.BackColor = System.Drawing.Color.Gray
        Me.Lb_M5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_M5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_M5.ForeColor = System.Drawing.Color.White
        Me.Lb_M5.Location = New System.Drawing.Point(68, 0)
        Me.Lb_M5.Name = "Lb_M5"
        Me.Lb_M5.Size = New System.Drawing.Size(87, 19)
        Me.Lb_M5.TabIndex = 1
        Me.Lb_M5.Text = "Lb_M5"
        Me.Lb_M5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_M5.UseMnemonic = False
        '
        'Panel_M6
        '
        Me.Panel_M6.Controls.Add(Me.GaugeContainer_M6)
        Me.Panel_M6.Controls.Add(Me.TableLayoutPanel10)
        Me.Panel_M6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_M6.Location = New System.Drawing.Point(191, 62)
        Me.Panel_M6.Name = "Panel_M6"
        Me.Panel_M6.Size = New System.Drawing.Size(178, 49)
        Me.Panel_M6.TabIndex = 6
        '
        'GaugeContainer_M6
        '
        Me.GaugeContainer_M6.BackColor = System.Drawing.Color.Gray
        Me.GaugeContainer_M6.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M6.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M6.BackFrame.BorderWidth = 2
        Me.GaugeContainer_M6.BackFrame.FrameWidth = 0.0!
        Me.GaugeContainer_M6.BackFrame.Shape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.GaugeContainer_M6.BackFrame.Style = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.GaugeContainer_M6.Dock = System.Windows.Forms.DockStyle.Fill
        Label1.BackColor = System.Drawing.Color.Transparent
        Label1.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Label1.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Bold)
        Label1.FontUnit = Dundas.Gauges.WinControl.FontUnit.Percent
        Label1.Location.X = 0.0!
        Label1.Location.Y = 0.0!
        Label1.Name = "Label1"
        Label1.Parent = ""
        Label1.Selected = True
        Label1.Size.Height = 100.0!
        Label1.Size.Width = 100.0!
        Label1.Text = ""
        Label1.TextAlignment = System.Drawing.ContentAlignment.MiddleRight
        Label1.TextColor = System.Drawing.Color.Gold
        Me.GaugeContainer_M6.Labels.Add(Label1)
        Me.GaugeContainer_M6.Location = New System.Drawing.Point(0, 19)
        Me.GaugeContainer_M6.Name = "GaugeContainer_M6"
        Indicator6.BackColor = System.Drawing.Color.Transparent
        Indicator6.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Indicator6.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Indicator6.BorderColor = System.Drawing.Color.Black
        Indicator6.BorderWidth = 0
        Indicator6.DecimalColor = System.Drawing.Color.White
        Indicator6.Decimals = 0
        Indicator6.DigitColor = System.Drawing.Color.White
        Indicator6.Digits = 5
        Indicator6.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Indicator6.Location.X = 0.0!
        Indicator6.Location.Y = 0.0!
        Indicator6.Name = "Indicator6"
        Indicator6.Parent = ""
        Indicator6.RefreshRate = 0.0!
        Indicator6.ShowDecimalPoint = True
        Indicator6.ShowLeadingZeros = False
        Indicator6.Size.Height = 99.0!
        Indicator6.Size.Width = 99.0!
        Indicator6.Style = Dundas.Gauges.WinControl.NumericIndicatorStyle.Digital7Segment
        Indicator6.ValueSource = "Default"
        Me.GaugeContainer_M6.NumericIndicators.Add(Indicator6)
        Me.GaugeContainer_M6.RefreshRate = Double.NaN
        Me.GaugeContainer_M6.Size = New System.Drawing.Size(178, 30)
        Me.GaugeContainer_M6.TabIndex = 0
        Default2.Name = "Default"
        Me.GaugeContainer_M6.Values.Add(Default2)
        '
        'TableLayoutPanel10
        '
        Me.TableLayoutPanel10.ColumnCount = 5
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel10.Controls.Add(Me.Label94, 2, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.Button13, 4, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.Lb_H6, 1, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.Lb_L6, 0, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.Lb_M6, 3, 0)
        Me.TableLayoutPanel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel10.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel10.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel10.Name = "TableLayoutPanel10"
        Me.TableLayoutPanel10.RowCount = 1
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel10.Size = New System.Drawing.Size(178, 19)
        Me.TableLayoutPanel10.TabIndex = 28
        '
        'Label94
        '
        Me.Label94.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label94.Location = New System.Drawing.Point(43, 0)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(19, 19)
        Me.Label94.TabIndex = 29
        Me.Label94.Text = "6"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button13
        '
        Me.Button13.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button13.BackColor = System.Drawing.SystemColors.Control
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button13.Image = CType(resources.GetObject("Button13.Image"), System.Drawing.Image)
        Me.Button13.Location = New System.Drawing.Point(158, 0)
        Me.Button13.Margin = New System.Windows.Forms.Padding(0)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(20, 19)
        Me.Button13.TabIndex = 28
        Me.Button13.UseVisualStyleBackColor = False
        '
        'Lb_H6
        '
        Me.Lb_H6.BackColor = System.Drawing.Color.Transparent
        Me.Lb_H6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_H6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_H6.Location = New System.Drawing.Point(22, 2)
        Me.Lb_H6.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_H6.Name = "Lb_H6"
        Me.Lb_H6.Size = New System.Drawing.Size(16, 15)
        Me.Lb_H6.TabIndex = 5
        Me.Lb_H6.Text = "H"
        Me.Lb_H6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_L6
        '
        Me.Lb_L6.BackColor = System.Drawing.Color.Transparent
        Me.Lb_L6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_L6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_L6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_L6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lb_L6.Location = New System.Drawing.Point(2, 2)
        Me.Lb_L6.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_L6.Name = "Lb_L6"
        Me.Lb_L6.Size = New System.Drawing.Size(16, 15)
        Me.Lb_L6.TabIndex = 4
        Me.Lb_L6.Text = "L"
        Me.Lb_L6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_M6
        '
        Me.Lb_M6.BackColor = System.Drawing.Color.Gray
        Me.Lb_M6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_M6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_M6.ForeColor = System.Drawing.Color.White
        Me.Lb_M6.Location = New System.Drawing.Point(68, 0)
        Me.Lb_M6.Name = "Lb_M6"
        Me.Lb_M6.Size = New System.Drawing.Size(87, 19)
        Me.Lb_M6.TabIndex = 1
        Me.Lb_M6.Text = "Lb_M6"
        Me.Lb_M6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_M6.UseMnemonic = False
        '
        'Panel_M7
        '
        Me.Panel_M7.Controls.Add(Me.GaugeContainer_M7)
        Me.Panel_M7.Controls.Add(Me.TableLayoutPanel7)
        Me.Panel_M7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_M7.Location = New System.Drawing.Point(191, 119)
        Me.Panel_M7.Name = "Panel_M7"
        Me.Panel_M7.Size = New System.Drawing.Size(178, 49)
        Me.Panel_M7.TabIndex = 6
        '
        'GaugeContainer_M7
        '
        Me.GaugeContainer_M7.BackColor = System.Drawing.Color.Gray
        Me.GaugeContainer_M7.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M7.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M7.BackFrame.BorderWidth = 2
        Me.GaugeContainer_M7.BackFrame.FrameWidth = 0.0!
        Me.GaugeContainer_M7.BackFrame.Shape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.GaugeContainer_M7.BackFrame.Style = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.GaugeContainer_M7.Dock = System.Windows.Forms.DockStyle.Fill
        Label2.BackColor = System.Drawing.Color.Transparent
        Label2.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Label2.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Bold)
        Label2.FontUnit = Dundas.Gauges.WinControl.FontUnit.Percent
        Label2.Location.X = 0.0!
        Label2.Location.Y = 0.0!
        Label2.Name = "Label1"
        Label2.Parent = ""
        Label2.Selected = True
        Label2.Size.Height = 100.0!
        Label2.Size.Width = 100.0!
        Label2.Text = ""
        Label2.TextAlignment = System.Drawing.ContentAlignment.MiddleRight
        Label2.TextColor = System.Drawing.Color.Gold
        Me.GaugeContainer_M7.Labels.Add(Label2)
        Me.GaugeContainer_M7.Location = New System.Drawing.Point(0, 19)
        Me.GaugeContainer_M7.Name = "GaugeContainer_M7"
        Indicator7.BackColor = System.Drawing.Color.Transparent
        Indicator7.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Indicator7.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Indicator7.BorderColor = System.Drawing.Color.Black
        Indicator7.BorderWidth = 0
        Indicator7.DecimalColor = System.Drawing.Color.White
        Indicator7.Decimals = 0
        Indicator7.DigitColor = System.Drawing.Color.White
        Indicator7.Digits = 5
        Indicator7.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Indicator7.Location.X = 0.0!
        Indicator7.Location.Y = 0.0!
        Indicator7.Name = "Indicator6"
        Indicator7.Parent = ""
        Indicator7.RefreshRate = 0.0!
        Indicator7.ShowDecimalPoint = True
        Indicator7.ShowLeadingZeros = False
        Indicator7.Size.Height = 99.0!
        Indicator7.Size.Width = 99.0!
        Indicator7.Style = Dundas.Gauges.WinControl.NumericIndicatorStyle.Digital7Segment
        Indicator7.ValueSource = "Default"
        Me.GaugeContainer_M7.NumericIndicators.Add(Indicator7)
        Me.GaugeContainer_M7.RefreshRate = Double.NaN
        Me.GaugeContainer_M7.Size = New System.Drawing.Size(178, 30)
        Me.GaugeContainer_M7.TabIndex = 0
        Default3.Name = "Default"
        Me.GaugeContainer_M7.Values.Add(Default3)
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.ColumnCount = 5
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.Label95, 2, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.Button14, 4, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.Lb_H7, 1, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.Lb_L7, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.Lb_M7, 3, 0)
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel7.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 1
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(178, 19)
        Me.TableLayoutPanel7.TabIndex = 28
        '
        'Label95
        '
        Me.Label95.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label95.Location = New System.Drawing.Point(43, 0)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(19, 19)
        Me.Label95.TabIndex = 29
        Me.Label95.Text = "7"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button14
        '
        Me.Button14.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button14.BackColor = System.Drawing.SystemColors.Control
        Me.Button14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button14.Image = CType(resources.GetObject("Button14.Image"), System.Drawing.Image)
        Me.Button14.Location = New System.Drawing.Point(158, 0)
        Me.Button14.Margin = New System.Windows.Forms.Padding(0)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(20, 19)
        Me.Button14.TabIndex = 28
        Me.Button14.UseVisualStyleBackColor = False
        '
        'Lb_H7
        '
        Me.Lb_H7.BackColor = System.Drawing.Color.Transparent
        Me.Lb_H7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_H7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_H7.Location = New System.Drawing.Point(22, 2)
        Me.Lb_H7.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_H7.Name = "Lb_H7"
        Me.Lb_H7.Size = New System.Drawing.Size(16, 15)
        Me.Lb_H7.TabIndex = 5
        Me.Lb_H7.Text = "H"
        Me.Lb_H7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_L7
        '
        Me.Lb_L7.BackColor = System.Drawing.Color.Transparent
        Me.Lb_L7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_L7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_L7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_L7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lb_L7.Location = New System.Drawing.Point(2, 2)
        Me.Lb_L7.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_L7.Name = "Lb_L7"
        Me.Lb_L7.Size = New System.Drawing.Size(16, 15)
        Me.Lb_L7.TabIndex = 4
        Me.Lb_L7.Text = "L"
        Me.Lb_L7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_M7
        '
        Me.Lb_M7.BackColor = System.Drawing.Color.Gray
        Me.Lb_M7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_M7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_M7.ForeColor = System.Drawing.Color.White
        Me.Lb_M7.Location = New System.Drawing.Point(68, 0)
        Me.Lb_M7.Name = "Lb_M7"
        Me.Lb_M7.Size = New System.Drawing.Size(87, 19)
        Me.Lb_M7.TabIndex = 1
        Me.Lb_M7.Text = "Lb_M7"
        Me.Lb_M7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_M7.UseMnemonic = False
        '
        'Panel_OneMeasure_TabPage1
        '
        Me.Panel_OneMeasure_TabPage1.Controls.Add(Me.SplitContainer2)
        Me.Panel_OneMeasure_TabPage1.Controls.Add(Me.TableLayoutPanel18)
        Me.Panel_OneMeasure_TabPage1.Location = New System.Drawing.Point(0, 271)
        Me.Panel_OneMeasure_TabPage1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel_OneMeasure_TabPage1.Name = "Panel_OneMeasure_TabPage1"
        Me.Panel_OneMeasure_TabPage1.Size = New System.Drawing.Size(895, 208)
        Me.Panel_OneMeasure_TabPage1.TabIndex = 13
        '
        'SplitContainer2
        '
        Me.SplitContainer2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 27)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.GaugeContainer_M1_x)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.zg_M1_x)
        Me.SplitContainer2.Size = New System.Drawing.Size(895, 181)
        Me.SplitContainer2.SplitterDistance = 92
        Me.SplitContainer2.TabIndex = 29
        '
        'GaugeContainer_M1_x
        '
        Me.GaugeContainer_M1_x.BackColor = System.Drawing.Color.Gray
        Me.GaugeContainer_M1_x.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M1_x.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M1_x.BackFrame.BorderWidth = 2
        Me.GaugeContainer_M1_x.BackFrame.FrameWidth = 0.0!
        Me.GaugeContainer_M1_x.BackFrame.Shape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.GaugeContainer_M1_x.BackFrame.Style = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.GaugeContainer_M1_x.Dock = System.Windows.Forms.DockStyle.Fill
        Label5.BackColor = System.Drawing.Color.Transparent
        Label5.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Label5.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Bold)
        Label5.FontUnit = Dundas.Gauges.WinControl.FontUnit.Percent
        Label5.Location.X = 0.0!
        Label5.Location.Y = 0.0!
        Label5.Name = "Label1"
        Label5.Parent = ""
        Label5.Size.Height = 100.0!
        Label5.Size.Width = 100.0!
        Label5.Text = ""
        Label5.TextAlignment = System.Drawing.ContentAlignment.MiddleRight
        Label5.TextColor = System.Drawing.Color.Gold
        Me.GaugeContainer_M1_x.Labels.Add(Label5)
        Me.GaugeContainer_M1_x.Location = New System.Drawing.Point(0, 0)
        Me.GaugeContainer_M1_x.Name = "GaugeContainer_M1_x"
        Indicator22.BackColor = System.Drawing.Color.Transparent
        Indicator22.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Indicator22.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Indicator22.BorderColor = System.Drawing.Color.Black
        Indicator22.BorderWidth = 0
        Indicator22.DecimalColor = System.Drawing.Color.White
        Indicator22.Decimals = 0
        Indicator22.DigitColor = System.Drawing.Color.White
        Indicator22.Digits = 15
        Indicator22.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Indicator22.Location.X = 0.0!
        Indicator22.Location.Y = 0.0!
        Indicator22.Name = "Indicator6"
        Indicator22.Parent = ""
        Indicator22.RefreshRate = 0.0!
        Indicator22.ShowDecimalPoint = True
        Indicator22.ShowLeadingZeros = False
        Indicator22.Size.Height = 99.0!
        Indicator22.Size.Width = 99.0!
        Indicator22.Style = Dundas.Gauges.WinControl.NumericIndicatorStyle.Digital7Segment
        Indicator22.ValueSource = "Default"
        Me.GaugeContainer_M1_x.NumericIndicators.Add(Indicator22)
        Me.GaugeContainer_M1_x.RefreshRate = Double.NaN
        Me.GaugeContainer_M1_x.Size = New System.Drawing.Size(891, 88)
        Me.GaugeContainer_M1_x.TabIndex = 1
        Default6.Name = "Default"
        Me.GaugeContainer_M1_x.Values.Add(Default6)
        '
        'zg_M1_x
        '
        Me.zg_M1_x.AutoScroll = True
        Me.zg_M1_x.BackColor = System.Drawing.Color.Transparent
        Me.zg_M1_x.Dock = System.Windows.Forms.DockStyle.Fill
        Me.zg_M1_x.EditButtons = System.Windows.Forms.MouseButtons.None
        Me.zg_M1_x.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.zg_M1_x.ForeColor = System.Drawing.SystemColors.ControlText
        Me.zg_M1_x.IsAutoScrollRange = True
        Me.zg_M1_x.IsEnableHPan = False
        Me.zg_M1_x.IsEnableHZoom = False
        Me.zg_M1_x.IsEnableVPan = False
        Me.zg_M1_x.IsEnableVZoom = False
        Me.zg_M1_x.IsEnableWheelZoom = False
        Me.zg_M1_x.IsPrintFillPage = False
        Me.zg_M1_x.IsShowContextMenu = False
        Me.zg_M1_x.IsShowPointValues = True
        Me.zg_M1_x.IsSynchronizeXAxes = True
        Me.zg_M1_x.IsSynchronizeYAxes = True
        Me.zg_M1_x.Location = New System.Drawing.Point(0, 0)
        Me.zg_M1_x.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.zg_M1_x.Name = "zg_M1_x"
        Me.zg_M1_x.PointValueFormat = "g"
        Me.zg_M1_x.ScrollGrace = 0.0R
        Me.zg_M1_x.ScrollMaxX = 0.0R
        Me.zg_M1_x.ScrollMaxY = 0.0R
        Me.zg_M1_x.ScrollMaxY2 = 0.0R
        Me.zg_M1_x.ScrollMinX = 0.0R
        Me.zg_M1_x.ScrollMinY = 0.0R
        Me.zg_M1_x.ScrollMinY2 = 0.0R
        Me.zg_M1_x.Size = New System.Drawing.Size(891, 81)
        Me.zg_M1_x.TabIndex = 29
        '
        'TableLayoutPanel18
        '
        Me.TableLayoutPanel18.BackColor = System.Drawing.Color.Gray
        Me.TableLayoutPanel18.ColumnCount = 13
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel18.Controls.Add(Me.Label103, 9, 0)
        Me.TableLayoutPanel18.Controls.Add(Me.Label102, 7, 0)
        Me.TableLayoutPanel18.Controls.Add(Me.Label15, 5, 0)
        Me.TableLayoutPanel18.Controls.Add(Me.ChkAuto_M1_x, 4, 0)
        Me.TableLayoutPanel18.Controls.Add(Me.Lb_H1_x, 1, 0)
        Me.TableLayoutPanel18.Controls.Add(Me.Lb_L1_x, 0, 0)
        Me.TableLayoutPanel18.Controls.Add(Me.Lb_M1_x, 2, 0)
        Me.TableLayoutPanel18.Controls.Add(Me.ChkMarker_M1_x, 3, 0)
        Me.TableLayoutPanel18.Controls.Add(Me.Button6, 12, 0)
        Me.TableLayoutPanel18.Controls.Add(Me.Button7, 11, 0)
        Me.TableLayoutPanel18.Controls.Add(Me.ComboBox2, 10, 0)
        Me.TableLayoutPanel18.Controls.Add(Me.TextBoxMinY, 6, 0)
        Me.TableLayoutPanel18.Controls.Add(Me.TextBoxMaxY, 8, 0)
        Me.TableLayoutPanel18.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel18.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel18.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel18.Name = "TableLayoutPanel18"
        Me.TableLayoutPanel18.RowCount = 1
        Me.TableLayoutPanel18.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel18.Size = New System.Drawing.Size(895, 27)
        Me.TableLayoutPanel18.TabIndex = 28
        '
        'Label103
        '
        Me.Label103.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label103.AutoSize = True
        Me.Label103.ForeColor = System.Drawing.Color.White
        Me.Label103.Location = New System.Drawing.Point(711, 7)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(51, 13)
        Me.Label103.TabIndex = 44
        Me.Label103.Text = "Label103"
        Me.Label103.UseMnemonic = False
        '
        'Label102
        '
        Me.Label102.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label102.AutoSize = True
        Me.Label102.ForeColor = System.Drawing.Color.White
        Me.Label102.Location = New System.Drawing.Point(561, 7)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(51, 13)
        Me.Label102.TabIndex = 43
        Me.Label102.Text = "Label102"
        Me.Label102.UseMnemonic = False
        '
        'Label15
        '
        Me.Label15.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(408, 7)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(45, 13)
        Me.Label15.TabIndex = 42
        Me.Label15.Text = "Label15"
        Me.Label15.UseMnemonic = False
        '
        'ChkAuto_M1_x
        '
        Me.ChkAuto_M1_x.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ChkAuto_M1_x.AutoSize = True
        Me.ChkAuto_M1_x.ForeColor = System.Drawing.Color.White
        Me.ChkAuto_M1_x.Location = New System.Drawing.Point(278, 5)
        Me.ChkAuto_M1_x.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.ChkAuto_M1_x.Name = "ChkAuto_M1_x"
        Me.ChkAuto_M1_x.Size = New System.Drawing.Size(99, 17)
        Me.ChkAuto_M1_x.TabIndex = 30
        Me.ChkAuto_M1_x.Text = "ChkAuto_M1_x"
        Me.ChkAuto_M1_x.UseMnemonic = False
        Me.ChkAuto_M1_x.UseVisualStyleBackColor = True
        '
        'Lb_H1_x
        '
        Me.Lb_H1_x.BackColor = System.Drawing.Color.Transparent
        Me.Lb_H1_x.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_H1_x.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_H1_x.Location = New System.Drawing.Point(22, 2)
        Me.Lb_H1_x.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_H1_x.Name = "Lb_H1_x"
        Me.Lb_H1_x.Size = New System.Drawing.Size(16, 23)
        Me.Lb_H1_x.TabIndex = 5
        Me.Lb_H1_x.Text = "H"
        Me.Lb_H1_x.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_L1_x
        '
        Me.Lb_L1_x.BackColor = System.Drawing.Color.Transparent
        Me.Lb_L1_x.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_L1_x.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_L1_x.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_L1_x.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lb_L1_x.Location = New System.Drawing.Point(2, 2)
        Me.Lb_L1_x.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_L1_x.Name = "Lb_L1_x"
        Me.Lb_L1_x.Size = New System.Drawing.Size(16, 23)
        Me.Lb_L1_x.TabIndex = 4
        Me.Lb_L1_x.Text = "L"
        Me.Lb_L1_x.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_M1_x
        '
        Me.Lb_M1_x.BackColor = System.Drawing.Color.Gray
        Me.Lb_M1_x.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_M1_x.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_M1_x.ForeColor = System.Drawing.Color.White
        Me.Lb_M1_x.Location = New System.Drawing.Point(43, 0)
        Me.Lb_M1_x.Name = "Lb_M1_x"
        Me.Lb_M1_x.Size = New System.Drawing.Size(99, 27)
        Me.Lb_M1_x.TabIndex = 3
        Me.Lb_M1_x.Text = "Lb_M1_x"
        Me.Lb_M1_x.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_M1_x.UseMnemonic = False
        '
        'ChkMarker_M1_x
        '
        Me.ChkMarker_M1_x.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ChkMarker_M1_x.AutoSize = True
        Me.ChkMarker_M1_x.ForeColor = System.Drawing.Color.White
        Me.ChkMarker_M1_x.Location = New System.Drawing.Point(148, 5)
        Me.ChkMarker_M1_x.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.ChkMarker_M1_x.Name = "ChkMarker_M1_x"
        Me.ChkMarker_M1_x.Size = New System.Drawing.Size(110, 17)
        Me.ChkMarker_M1_x.TabIndex = 29
        Me.ChkMarker_M1_x.Text = "ChkMarker_M1_x"
        Me.ChkMarker_M1_x.UseMnemonic = False
        Me.ChkMarker_M1_x.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button6.BackColor = System.Drawing.SystemColors.Control
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Image = Global.HD35AP_S.My.Resources.Resources.navigate_minus3
        Me.Button6.Location = New System.Drawing.Point(875, 4)
        Me.Button6.Margin = New System.Windows.Forms.Padding(0)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(20, 19)
        Me.Button6.TabIndex = 27
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button7.BackColor = System.Drawing.SystemColors.Control
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Image = Global.HD35AP_S.My.Resources.Resources.window_split_ver1
        Me.Button7.Location = New System.Drawing.Point(855, 4)
        Me.Button7.Margin = New System.Windows.Forms.Padding(0)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(20, 19)
        Me.Button7.TabIndex = 28
        Me.Button7.UseVisualStyleBackColor = False
        '
        'ComboBox2
        '
        Me.ComboBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(768, 3)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(84, 21)
        Me.ComboBox2.TabIndex = 45
        '
        'TextBoxMinY
        '
        Me.TextBoxMinY.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.TextBoxMinY.Location = New System.Drawing.Point(468, 3)
        Me.TextBoxMinY.Name = "TextBoxMinY"
        Me.TextBoxMinY.Size = New System.Drawing.Size(84, 20)
        Me.TextBoxMinY.TabIndex = 46
        Me.TextBoxMinY.Text = "0"
        '
        'TextBoxMaxY
        '
        Me.TextBoxMaxY.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.TextBoxMaxY.Location = New System.Drawing.Point(618, 3)
        Me.TextBoxMaxY.Name = "TextBoxMaxY"
        Me.TextBoxMaxY.Size = New System.Drawing.Size(84, 20)
        Me.TextBoxMaxY.TabIndex = 47
        Me.TextBoxMaxY.Text = "100"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Panel_Monitor_TabPage2)
        Me.TabPage2.Controls.Add(Me.Panel_OneMeasure_TabPage2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(913, 415)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Panel_Monitor_TabPage2
        '
        Me.Panel_Monitor_TabPage2.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Monitor_TabPage2.Controls.Add(Me.TableLayoutPanel21)
        Me.Panel_Monitor_TabPage2.Location = New System.Drawing.Point(67, 21)
        Me.Panel_Monitor_TabPage2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel_Monitor_TabPage2.Name = "Panel_Monitor_TabPage2"
        Me.Panel_Monitor_TabPage2.Size = New System.Drawing.Size(561, 232)
        Me.Panel_Monitor_TabPage2.TabIndex = 14
        '
        'TableLayoutPanel21
        '
        Me.TableLayoutPanel21.BackColor = System.Drawing.Color.Gray
        Me.TableLayoutPanel21.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Inset
        Me.TableLayoutPanel21.ColumnCount = 3
        Me.TableLayoutPanel21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel21.Controls.Add(Me.Panel_M24, 2, 3)
        Me.TableLayoutPanel21.Controls.Add(Me.Panel_M23, 2, 2)
        Me.TableLayoutPanel21.Controls.Add(Me.Panel_M22, 2, 1)
        Me.TableLayoutPanel21.Controls.Add(Me.Panel_M21, 2, 0)
        Me.TableLayoutPanel21.Controls.Add(Me.Panel_M20, 1, 3)
        Me.TableLayoutPanel21.Controls.Add(Me.Panel_M14, 0, 1)
        Me.TableLayoutPanel21.Controls.Add(Me.Panel_M13, 0, 0)
        Me.TableLayoutPanel21.Controls.Add(Me.Panel_M15, 0, 2)
        Me.TableLayoutPanel21.Controls.Add(Me.Panel_M16, 0, 3)
        Me.TableLayoutPanel21.Controls.Add(Me.Panel_M17, 1, 0)
        Me.TableLayoutPanel21.Controls.Add(Me.Panel_M18, 1, 1)
        Me.TableLayoutPanel21.Controls.Add(Me.Panel_M19, 1, 2)
        Me.TableLayoutPanel21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel21.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel21.Name = "TableLayoutPanel21"
        Me.TableLayoutPanel21.RowCount = 4
        Me.TableLayoutPanel21.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel21.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel21.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel21.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel21.Size = New System.Drawing.Size(561, 232)
        Me.TableLayoutPanel21.TabIndex = 10
        '
        'Panel_M24
        '
        Me.Panel_M24.Controls.Add(Me.GaugeContainer_M24)
        Me.Panel_M24.Controls.Add(Me.TableLayoutPanel22)
        Me.Panel_M24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_M24.Location = New System.Drawing.Point(377, 176)
        Me.Panel_M24.Name = "Panel_M24"
        Me.Panel_M24.Size = New System.Drawing.Size(179, 51)
        Me.Panel_M24.TabIndex = 27
        '
        'GaugeContainer_M24
        '
        Me.GaugeContainer_M24.BackColor = System.Drawing.Color.Gray
        Me.GaugeContainer_M24.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M24.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M24.BackFrame.BorderWidth = 2
        Me.GaugeContainer_M24.BackFrame.FrameWidth = 0.0!
        Me.GaugeContainer_M24.BackFrame.Shape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.GaugeContainer_M24.BackFrame.Style = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.GaugeContainer_M24.Dock = System.Windows.Forms.DockStyle.Fill
        Label6.BackColor = System.Drawing.Color.Transparent
        Label6.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Label6.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Bold)
        Label6.FontUnit = Dundas.Gauges.WinControl.FontUnit.Percent
        Label6.Location.X = 0.0!
        Label6.Location.Y = 0.0!
        Label6.Name = "Label1"
        Label6.Parent = ""
        Label6.Selected = True
        Label6.Size.Height = 100.0!
        Label6.Size.Width = 100.0!
        Label6.Text = ""
        Label6.TextAlignment = System.Drawing.ContentAlignment.MiddleRight
        Label6.TextColor = System.Drawing.Color.Gold
        Me.GaugeContainer_M24.Labels.Add(Label6)
        Me.GaugeContainer_M24.Location = New System.Drawing.Point(0, 19)
        Me.GaugeContainer_M24.Name = "GaugeContainer_M24"
        Indicator23.BackColor = System.Drawing.Color.Transparent
        Indicator23.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Indicator23.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Indicator23.BorderColor = System.Drawing.Color.Black
        Indicator23.BorderWidth = 0
        Indicator23.DecimalColor = System.Drawing.Color.White
        Indicator23.Decimals = 0
        Indicator23.DigitColor = System.Drawing.Color.White
        Indicator23.Digits = 5
        Indicator23.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Indicator23.Location.X = 0.0!
        Indicator23.Location.Y = 0.0!
        Indicator23.Name = "Indicator6"
        Indicator23.Parent = ""
        Indicator23.RefreshRate = 0.0!
        Indicator23.ShowDecimalPoint = True
        Indicator23.ShowLeadingZeros = False
        Indicator23.Size.Height = 99.0!
        Indicator23.Size.Width = 99.0!
        Indicator23.Style = Dundas.Gauges.WinControl.NumericIndicatorStyle.Digital7Segment
        Indicator23.ValueSource = "Default"
        Me.GaugeContainer_M24.NumericIndicators.Add(Indicator23)
        Me.GaugeContainer_M24.RefreshRate = Double.NaN
        Me.GaugeContainer_M24.Size = New System.Drawing.Size(179, 32)
        Me.GaugeContainer_M24.TabIndex = 0
        Default5.Name = "Default"
        Me.GaugeContainer_M24.Values.Add(Default5)
        '
        'TableLayoutPanel22
        '
        Me.TableLayoutPanel22.ColumnCount = 5
        Me.TableLayoutPanel22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel22.Controls.Add(Me.Label78, 2, 0)
        Me.TableLayoutPanel22.Controls.Add(Me.Button1, 4, 0)
        Me.TableLayoutPanel22.Controls.Add(Me.Lb_H24, 1, 0)
        Me.TableLayoutPanel22.Controls.Add(Me.Lb_L24, 0, 0)
        Me.TableLayoutPanel22.Controls.Add(Me.Lb_M24, 3, 0)
        Me.TableLayoutPanel22.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel22.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel22.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel22.Name = "TableLayoutPanel22"
        Me.TableLayoutPanel22.RowCount = 1
        Me.TableLayoutPanel22.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel22.Size = New System.Drawing.Size(179, 19)
        Me.TableLayoutPanel22.TabIndex = 28
        '
        'Label78
        '
        Me.Label78.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label78.Location = New System.Drawing.Point(43, 0)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(19, 19)
        Me.Label78.TabIndex = 29
        Me.Label78.Text = "24"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(159, 0)
        Me.Button1.Margin = New System.Windows.Forms.Padding(0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(20, 19)
        Me.Button1.TabIndex = 28
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Lb_H24
        '
        Me.Lb_H24.BackColor = System.Drawing.Color.Transparent
        Me.Lb_H24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_H24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_H24.Location = New System.Drawing.Point(22, 2)
        Me.Lb_H24.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_H24.Name = "Lb_H24"
        Me.Lb_H24.Size = New System.Drawing.Size(16, 15)
        Me.Lb_H24.TabIndex = 5
        Me.Lb_H24.Text = "H"
        Me.Lb_H24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_L24
        '
        Me.Lb_L24.BackColor = System.Drawing.Color.Transparent
        Me.Lb_L24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_L24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_L24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_L24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lb_L24.Location = New System.Drawing.Point(2, 2)
        Me.Lb_L24.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_L24.Name = "Lb_L24"
        Me.Lb_L24.Size = New System.Drawing.Size(16, 15)
        Me.Lb_L24.TabIndex = 4
        Me.Lb_L24.Text = "L"
        Me.Lb_L24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_M24
        '
        Me.Lb_M24.BackColor = System.Drawing.Color.Gray
        Me.Lb_M24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_M24.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_M24.ForeColor = System.Drawing.Color.White
        Me.Lb_M24.Location = New System.Drawing.Point(68, 0)
        Me.Lb_M24.Name = "Lb_M24"
        Me.Lb_M24.Size = New System.Drawing.Size(88, 19)
        Me.Lb_M24.TabIndex = 1
        Me.Lb_M24.Text = "Lb_M24"
        Me.Lb_M24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_M24.UseMnemonic = False
        '
        'Panel_M23
        '
        Me.Panel_M23.Controls.Add(Me.GaugeContainer_M23)
        Me.Panel_M23.Controls.Add(Me.TableLayoutPanel23)
        Me.Panel_M23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_M23.Location = New System.Drawing.Point(377, 119)
        Me.Panel_M23.Name = "Panel_M23"
        Me.Panel_M23.Size = New System.Drawing.Size(179, 49)
        Me.Panel_M23.TabIndex = 27
        '
        'GaugeContainer_M23
        '
        Me.GaugeContainer_M23.BackColor = System.Drawing.Color.Gray
        Me.GaugeContainer_M23.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M23.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M23.BackFrame.BorderWidth = 2
        Me.GaugeContainer_M23.BackFrame.FrameWidth = 0.0!
        Me.GaugeContainer_M23.BackFrame.Shape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.GaugeContainer_M23.BackFrame.Style = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.GaugeContainer_M23.Dock = System.Windows.Forms.DockStyle.Fill
        Label3.BackColor = System.Drawing.Color.Transparent
        Label3.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Label3.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Bold)
        Label3.FontUnit = Dundas.Gauges.WinControl.FontUnit.Percent
        Label3.Location.X = 0.0!
        Label3.Location.Y = 0.0!
        Label3.Name = "Label1"
        Label3.Parent = ""
        Label3.Selected = True
        Label3.Size.Height = 100.0!
        Label3.Size.Width = 100.0!
        Label3.Text = ""
        Label3.TextAlignment = System.Drawing.ContentAlignment.MiddleRight
        Label3.TextColor = System.Drawing.Color.Gold
        Me.GaugeContainer_M23.Labels.Add(Label3)
        Me.GaugeContainer_M23.Location = New System.Drawing.Point(0, 19)
        Me.GaugeContainer_M23.Name = "GaugeContainer_M23"
        Indicator8.BackColor = System.Drawing.Color.Transparent
        Indicator8.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Indicator8.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Indicator8.BorderColor = System.Drawing.Color.Black
        Indicator8.BorderWidth = 0
        Indicator8.DecimalColor = System.Drawing.Color.White
        Indicator8.Decimals = 0
        Indicator8.DigitColor = System.Drawing.Color.White
        Indicator8.Digits = 5
        Indicator8.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Indicator8.Location.X = 0.0!
        Indicator8.Location.Y = 0.0!
        Indicator8.Name = "Indicator6"
        Indicator8.Parent = ""
        Indicator8.RefreshRate = 0.0!
        Indicator8.ShowDecimalPoint = True
        Indicator8.ShowLeadingZeros = False
        Indicator8.Size.Height = 99.0!
        Indicator8.Size.Width = 99.0!
        Indicator8.Style = Dundas.Gauges.WinControl.NumericIndicatorStyle.Digital7Segment
        Indicator8.ValueSource = "Default"
        Me.GaugeContainer_M23.NumericIndicators.Add(Indicator8)
        Me.GaugeContainer_M23.RefreshRate = Double.NaN
        Me.GaugeContainer_M23.Size = New System.Drawing.Size(179, 30)
        Me.GaugeContainer_M23.TabIndex = 0
        Default4.Name = "Default"
        Me.GaugeContainer_M23.Values.Add(Default4)
        '
        'TableLayoutPanel23
        '
        Me.TableLayoutPanel23.ColumnCount = 5
        Me.TableLayoutPanel23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel23.Controls.Add(Me.Label82, 2, 0)
        Me.TableLayoutPanel23.Controls.Add(Me.Button21, 4, 0)
        Me.TableLayoutPanel23.Controls.Add(Me.Lb_H23, 1, 0)
        Me.TableLayoutPanel23.Controls.Add(Me.Lb_L23, 0, 0)
        Me.TableLayoutPanel23.Controls.Add(Me.Lb_M23, 3, 0)
        Me.TableLayoutPanel23.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel23.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel23.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel23.Name = "TableLayoutPanel23"
        Me.TableLayoutPanel23.RowCount = 1
        Me.TableLayoutPanel23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel23.Size = New System.Drawing.Size(179, 19)
        Me.TableLayoutPanel23.TabIndex = 28
        '
        'Label82
        '
        Me.Label82.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label82.Location = New System.Drawing.Point(43, 0)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(19, 19)
        Me.Label82.TabIndex = 29
        Me.Label82.Text = "23"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button21
        '
        Me.Button21.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button21.BackColor = System.Drawing.SystemColors.Control
        Me.Button21.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button21.Image = CType(resources.GetObject("Button21.Image"), System.Drawing.Image)
        Me.Button21.Location = New System.Drawing.Point(159, 0)
        Me.Button21.Margin = New System.Windows.Forms.Padding(0)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(20, 19)
        Me.Button21.TabIndex = 28
        Me.Button21.UseVisualStyleBackColor = False
        '
        'Lb_H23
        '
        Me.Lb_H23.BackColor = System.Drawing.Color.Transparent
        Me.Lb_H23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_H23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_H23.Location = New System.Drawing.Point(22, 2)
        Me.Lb_H23.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_H23.Name = "Lb_H23"
        Me.Lb_H23.Size = New System.Drawing.Size(16, 15)
        Me.Lb_H23.TabIndex = 5
        Me.Lb_H23.Text = "H"
        Me.Lb_H23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_L23
        '
        Me.Lb_L23.BackColor = System.Drawing.Color.Transparent
        Me.Lb_L23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_L23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_L23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_L23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lb_L23.Location = New System.Drawing.Point(2, 2)
        Me.Lb_L23.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_L23.Name = "Lb_L23"
        Me.Lb_L23.Size = New System.Drawing.Size(16, 15)
        Me.Lb_L23.TabIndex = 4
        Me.Lb_L23.Text = "L"
        Me.Lb_L23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_M23
        '
        Me.Lb_M23.BackColor = System.Drawing.Color.Gray
        Me.Lb_M23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_M23.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_M23.ForeColor = System.Drawing.Color.White
        Me.Lb_M23.Location = New System.Drawing.Point(68, 0)
        Me.Lb_M23.Name = "Lb_M23"
        Me.Lb_M23.Size = New System.Drawing.Size(88, 19)
        Me.Lb_M23.TabIndex = 1
        Me.Lb_M23.Text = "Lb_M23"
        Me.Lb_M23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_M23.UseMnemonic = False
        '
        'Panel_M22
        '
        Me.Panel_M22.Controls.Add(Me.GaugeContainer_M22)
        Me.Panel_M22.Controls.Add(Me.TableLayoutPanel24)
        Me.Panel_M22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_M22.Location = New System.Drawing.Point(377, 62)
        Me.Panel_M22.Name = "Panel_M22"
        Me.Panel_M22.Size = New System.Drawing.Size(179, 49)
        Me.Panel_M22.TabIndex = 27
        '
        'GaugeContainer_M22
        '
        Me.GaugeContainer_M22.BackColor = System.Drawing.Color.Gray
        Me.GaugeContainer_M22.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M22.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M22.BackFrame.BorderWidth = 2
        Me.GaugeContainer_M22.BackFrame.FrameWidth = 0.0!
        Me.GaugeContainer_M22.BackFrame.Shape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.GaugeContainer_M22.BackFrame.Style = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.GaugeContainer_M22.Dock = System.Windows.Forms.DockStyle.Fill
    End Sub

End Class
