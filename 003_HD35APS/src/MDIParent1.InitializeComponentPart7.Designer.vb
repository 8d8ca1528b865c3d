Partial Class MDIParent1
    Inherits System.Windows.Forms.Form

    'Windows Form Designer를 사용하여 수정할 수 있습니다.
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDIParent1))
        Dim GaugeLabel107 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel
        Dim NumericIndicator107 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
        Dim InputValue107 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim GaugeLabel108 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel
        Dim NumericIndicator108 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
        Dim InputValue108 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim GaugeLabel109 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel
        Dim NumericIndicator109 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
        Dim InputValue109 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim GaugeLabel110 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel
        Dim NumericIndicator110 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
        Dim InputValue110 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim GaugeLabel111 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel
        Dim NumericIndicator111 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
        Dim InputValue111 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim GaugeLabel112 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel
        Dim NumericIndicator112 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
        Dim InputValue112 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        GaugeLabel107.BackColor = System.Drawing.Color.Transparent
        GaugeLabel107.BackGradientEndColor = System.Drawing.SystemColors.ActiveCaptionText
        GaugeLabel107.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Bold)
        GaugeLabel107.FontUnit = Dundas.Gauges.WinControl.FontUnit.[Default]
        GaugeLabel107.Location.X = 0!
        GaugeLabel107.Location.Y = 0!
        GaugeLabel107.Name = "Label1"
        GaugeLabel107.Parent = ""
        GaugeLabel107.Selected = True
        GaugeLabel107.Size.Height = 100!
        GaugeLabel107.Size.Width = 100!
        GaugeLabel107.Text = ""
        GaugeLabel107.TextAlignment = System.Drawing.ContentAlignment.MiddleRight
        GaugeLabel107.TextColor = System.Drawing.Color.Gold
        Me.GaugeContainer_M17.Labels.Add(GaugeLabel107)
        Me.GaugeContainer_M17.Location = New System.Drawing.Point(0, 19)
        Me.GaugeContainer_M17.Name = "GaugeContainer_M17"
        NumericIndicator107.BackColor = System.Drawing.Color.Transparent
        NumericIndicator107.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        NumericIndicator107.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator107.BorderColor = System.Drawing.Color.Black
        NumericIndicator107.BorderWidth = 0
        NumericIndicator107.DecimalColor = System.Drawing.Color.White
        NumericIndicator107.Decimals = 0
        NumericIndicator107.DigitColor = System.Drawing.Color.White
        NumericIndicator107.Digits = 5
        NumericIndicator107.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NumericIndicator107.Location.X = 0!
        NumericIndicator107.Location.Y = 0!
        NumericIndicator107.Name = "Indicator6"
        NumericIndicator107.Parent = ""
        NumericIndicator107.RefreshRate = 0!
        NumericIndicator107.ShowDecimalPoint = True
        NumericIndicator107.ShowLeadingZeros = False
        NumericIndicator107.Size.Height = 99!
        NumericIndicator107.Size.Width = 99!
        NumericIndicator107.Style = Dundas.Gauges.WinControl.NumericIndicatorStyle.Digital7Segment
        NumericIndicator107.ValueSource = "Default"
        Me.GaugeContainer_M17.NumericIndicators.Add(NumericIndicator107)
        Me.GaugeContainer_M17.RefreshRate = Double.NaN
        Me.GaugeContainer_M17.Size = New System.Drawing.Size(178, 30)
        Me.GaugeContainer_M17.TabIndex = 0
        InputValue107.Name = "Default"
        Me.GaugeContainer_M17.Values.Add(InputValue107)
        '
        'TableLayoutPanel31
        '
        Me.TableLayoutPanel31.ColumnCount = 5
        Me.TableLayoutPanel31.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel31.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel31.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel31.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel31.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel31.Controls.Add(Me.Label130, 2, 0)
        Me.TableLayoutPanel31.Controls.Add(Me.Button30, 4, 0)
        Me.TableLayoutPanel31.Controls.Add(Me.Lb_H17, 1, 0)
        Me.TableLayoutPanel31.Controls.Add(Me.Lb_L17, 0, 0)
        Me.TableLayoutPanel31.Controls.Add(Me.Lb_M17, 3, 0)
        Me.TableLayoutPanel31.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel31.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel31.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel31.Name = "TableLayoutPanel31"
        Me.TableLayoutPanel31.RowCount = 1
        Me.TableLayoutPanel31.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel31.Size = New System.Drawing.Size(178, 19)
        Me.TableLayoutPanel31.TabIndex = 28
        '
        'Label130
        '
        Me.Label130.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label130.Location = New System.Drawing.Point(43, 0)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(19, 19)
        Me.Label130.TabIndex = 29
        Me.Label130.Text = "17"
        Me.Label130.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button30
        '
        Me.Button30.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button30.BackColor = System.Drawing.SystemColors.Control
        Me.Button30.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button30.Image = CType(resources.GetObject("Button30.Image"), System.Drawing.Image)
        Me.Button30.Location = New System.Drawing.Point(158, 0)
        Me.Button30.Margin = New System.Windows.Forms.Padding(0)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(20, 19)
        Me.Button30.TabIndex = 28
        Me.Button30.UseVisualStyleBackColor = False
        '
        'Lb_H17
        '
        Me.Lb_H17.BackColor = System.Drawing.Color.Transparent
        Me.Lb_H17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_H17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_H17.Location = New System.Drawing.Point(22, 2)
        Me.Lb_H17.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_H17.Name = "Lb_H17"
        Me.Lb_H17.Size = New System.Drawing.Size(16, 15)
        Me.Lb_H17.TabIndex = 5
        Me.Lb_H17.Text = "H"
        Me.Lb_H17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_L17
        '
        Me.Lb_L17.BackColor = System.Drawing.Color.Transparent
        Me.Lb_L17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_L17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_L17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_L17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lb_L17.Location = New System.Drawing.Point(2, 2)
        Me.Lb_L17.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_L17.Name = "Lb_L17"
        Me.Lb_L17.Size = New System.Drawing.Size(16, 15)
        Me.Lb_L17.TabIndex = 4
        Me.Lb_L17.Text = "L"
        Me.Lb_L17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_M17
        '
        Me.Lb_M17.BackColor = System.Drawing.Color.Gray
        Me.Lb_M17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_M17.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_M17.ForeColor = System.Drawing.Color.White
        Me.Lb_M17.Location = New System.Drawing.Point(68, 0)
        Me.Lb_M17.Name = "Lb_M17"
        Me.Lb_M17.Size = New System.Drawing.Size(87, 19)
        Me.Lb_M17.TabIndex = 1
        Me.Lb_M17.Text = "Lb_M17"
        Me.Lb_M17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_M17.UseMnemonic = False
        '
        'Panel_M18
        '
        Me.Panel_M18.Controls.Add(Me.GaugeContainer_M18)
        Me.Panel_M18.Controls.Add(Me.TableLayoutPanel32)
        Me.Panel_M18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_M18.Location = New System.Drawing.Point(191, 62)
        Me.Panel_M18.Name = "Panel_M18"
        Me.Panel_M18.Size = New System.Drawing.Size(178, 49)
        Me.Panel_M18.TabIndex = 6
        '
        'GaugeContainer_M18
        '
        Me.GaugeContainer_M18.BackColor = System.Drawing.Color.Gray
        Me.GaugeContainer_M18.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M18.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M18.BackFrame.BorderWidth = 2
        Me.GaugeContainer_M18.BackFrame.FrameWidth = 0!
        Me.GaugeContainer_M18.BackFrame.Shape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.GaugeContainer_M18.BackFrame.Style = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.GaugeContainer_M18.Dock = System.Windows.Forms.DockStyle.Fill
        GaugeLabel108.BackColor = System.Drawing.Color.Transparent
        GaugeLabel108.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        GaugeLabel108.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Bold)
        GaugeLabel108.FontUnit = Dundas.Gauges.WinControl.FontUnit.[Default]
        GaugeLabel108.Location.X = 0!
        GaugeLabel108.Location.Y = 0!
        GaugeLabel108.Name = "Label1"
        GaugeLabel108.Parent = ""
        GaugeLabel108.Selected = True
        GaugeLabel108.Size.Height = 100!
        GaugeLabel108.Size.Width = 100!
        GaugeLabel108.Text = ""
        GaugeLabel108.TextAlignment = System.Drawing.ContentAlignment.MiddleRight
        GaugeLabel108.TextColor = System.Drawing.Color.Gold
        Me.GaugeContainer_M18.Labels.Add(GaugeLabel108)
        Me.GaugeContainer_M18.Location = New System.Drawing.Point(0, 19)
        Me.GaugeContainer_M18.Name = "GaugeContainer_M18"
        NumericIndicator108.BackColor = System.Drawing.Color.Transparent
        NumericIndicator108.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        NumericIndicator108.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator108.BorderColor = System.Drawing.Color.Black
        NumericIndicator108.BorderWidth = 0
        NumericIndicator108.DecimalColor = System.Drawing.Color.White
        NumericIndicator108.Decimals = 0
        NumericIndicator108.DigitColor = System.Drawing.Color.White
        NumericIndicator108.Digits = 5
        NumericIndicator108.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NumericIndicator108.Location.X = 0!
        NumericIndicator108.Location.Y = 0!
        NumericIndicator108.Name = "Indicator6"
        NumericIndicator108.Parent = ""
        NumericIndicator108.RefreshRate = 0!
        NumericIndicator108.ShowDecimalPoint = True
        NumericIndicator108.ShowLeadingZeros = False
        NumericIndicator108.Size.Height = 99!
        NumericIndicator108.Size.Width = 99!
        NumericIndicator108.Style = Dundas.Gauges.WinControl.NumericIndicatorStyle.Digital7Segment
        NumericIndicator108.ValueSource = "Default"
        Me.GaugeContainer_M18.NumericIndicators.Add(NumericIndicator108)
        Me.GaugeContainer_M18.RefreshRate = Double.NaN
        Me.GaugeContainer_M18.Size = New System.Drawing.Size(178, 30)
        Me.GaugeContainer_M18.TabIndex = 0
        InputValue108.Name = "Default"
        Me.GaugeContainer_M18.Values.Add(InputValue108)
        '
        'TableLayoutPanel32
        '
        Me.TableLayoutPanel32.ColumnCount = 5
        Me.TableLayoutPanel32.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel32.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel32.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel32.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel32.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel32.Controls.Add(Me.Label134, 2, 0)
        Me.TableLayoutPanel32.Controls.Add(Me.Button31, 4, 0)
        Me.TableLayoutPanel32.Controls.Add(Me.Lb_H18, 1, 0)
        Me.TableLayoutPanel32.Controls.Add(Me.Lb_L18, 0, 0)
        Me.TableLayoutPanel32.Controls.Add(Me.Lb_M18, 3, 0)
        Me.TableLayoutPanel32.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel32.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel32.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel32.Name = "TableLayoutPanel32"
        Me.TableLayoutPanel32.RowCount = 1
        Me.TableLayoutPanel32.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel32.Size = New System.Drawing.Size(178, 19)
        Me.TableLayoutPanel32.TabIndex = 28
        '
        'Label134
        '
        Me.Label134.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label134.Location = New System.Drawing.Point(43, 0)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(19, 19)
        Me.Label134.TabIndex = 29
        Me.Label134.Text = "18"
        Me.Label134.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button31
        '
        Me.Button31.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button31.BackColor = System.Drawing.SystemColors.Control
        Me.Button31.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button31.Image = CType(resources.GetObject("Button31.Image"), System.Drawing.Image)
        Me.Button31.Location = New System.Drawing.Point(158, 0)
        Me.Button31.Margin = New System.Windows.Forms.Padding(0)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(20, 19)
        Me.Button31.TabIndex = 28
        Me.Button31.UseVisualStyleBackColor = False
        '
        'Lb_H18
        '
        Me.Lb_H18.BackColor = System.Drawing.Color.Transparent
        Me.Lb_H18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_H18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_H18.Location = New System.Drawing.Point(22, 2)
        Me.Lb_H18.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_H18.Name = "Lb_H18"
        Me.Lb_H18.Size = New System.Drawing.Size(16, 15)
        Me.Lb_H18.TabIndex = 5
        Me.Lb_H18.Text = "H"
        Me.Lb_H18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_L18
        '
        Me.Lb_L18.BackColor = System.Drawing.Color.Transparent
        Me.Lb_L18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_L18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_L18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_L18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lb_L18.Location = New System.Drawing.Point(2, 2)
        Me.Lb_L18.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_L18.Name = "Lb_L18"
        Me.Lb_L18.Size = New System.Drawing.Size(16, 15)
        Me.Lb_L18.TabIndex = 4
        Me.Lb_L18.Text = "L"
        Me.Lb_L18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_M18
        '
        Me.Lb_M18.BackColor = System.Drawing.Color.Gray
        Me.Lb_M18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_M18.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_M18.ForeColor = System.Drawing.Color.White
        Me.Lb_M18.Location = New System.Drawing.Point(68, 0)
        Me.Lb_M18.Name = "Lb_M18"
        Me.Lb_M18.Size = New System.Drawing.Size(87, 19)
        Me.Lb_M18.TabIndex = 1
        Me.Lb_M18.Text = "Lb_M18"
        Me.Lb_M18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_M18.UseMnemonic = False
        '
        'Panel_M19
        '
        Me.Panel_M19.Controls.Add(Me.GaugeContainer_M19)
        Me.Panel_M19.Controls.Add(Me.TableLayoutPanel33)
        Me.Panel_M19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_M19.Location = New System.Drawing.Point(191, 119)
        Me.Panel_M19.Name = "Panel_M19"
        Me.Panel_M19.Size = New System.Drawing.Size(178, 49)
        Me.Panel_M19.TabIndex = 6
        '
        'GaugeContainer_M19
        '
        Me.GaugeContainer_M19.BackColor = System.Drawing.Color.Gray
        Me.GaugeContainer_M19.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M19.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M19.BackFrame.BorderWidth = 2
        Me.GaugeContainer_M19.BackFrame.FrameWidth = 0!
        Me.GaugeContainer_M19.BackFrame.Shape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.GaugeContainer_M19.BackFrame.Style = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.GaugeContainer_M19.Dock = System.Windows.Forms.DockStyle.Fill
        GaugeLabel109.BackColor = System.Drawing.Color.Transparent
        GaugeLabel109.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        GaugeLabel109.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Bold)
        GaugeLabel109.FontUnit = Dundas.Gauges.WinControl.FontUnit.[Default]
        GaugeLabel109.Location.X = 0!
        GaugeLabel109.Location.Y = 0!
        GaugeLabel109.Name = "Label1"
        GaugeLabel109.Parent = ""
        GaugeLabel109.Selected = True
        GaugeLabel109.Size.Height = 100!
        GaugeLabel109.Size.Width = 100!
        GaugeLabel109.Text = ""
        GaugeLabel109.TextAlignment = System.Drawing.ContentAlignment.MiddleRight
        GaugeLabel109.TextColor = System.Drawing.Color.Gold
        Me.GaugeContainer_M19.Labels.Add(GaugeLabel109)
        Me.GaugeContainer_M19.Location = New System.Drawing.Point(0, 19)
        Me.GaugeContainer_M19.Name = "GaugeContainer_M19"
        NumericIndicator109.BackColor = System.Drawing.Color.Transparent
        NumericIndicator109.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        NumericIndicator109.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator109.BorderColor = System.Drawing.Color.Black
        NumericIndicator109.BorderWidth = 0
        NumericIndicator109.DecimalColor = System.Drawing.Color.White
        NumericIndicator109.Decimals = 0
        NumericIndicator109.DigitColor = System.Drawing.Color.White
        NumericIndicator109.Digits = 5
        NumericIndicator109.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NumericIndicator109.Location.X = 0!
        NumericIndicator109.Location.Y = 0!
        NumericIndicator109.Name = "Indicator6"
        NumericIndicator109.Parent = ""
        NumericIndicator109.RefreshRate = 0!
        NumericIndicator109.ShowDecimalPoint = True
        NumericIndicator109.ShowLeadingZeros = False
        NumericIndicator109.Size.Height = 99!
        NumericIndicator109.Size.Width = 99!
        NumericIndicator109.Style = Dundas.Gauges.WinControl.NumericIndicatorStyle.Digital7Segment
        NumericIndicator109.ValueSource = "Default"
        Me.GaugeContainer_M19.NumericIndicators.Add(NumericIndicator109)
        Me.GaugeContainer_M19.RefreshRate = Double.NaN
        Me.GaugeContainer_M19.Size = New System.Drawing.Size(178, 30)
        Me.GaugeContainer_M19.TabIndex = 0
        InputValue109.Name = "Default"
        Me.GaugeContainer_M19.Values.Add(InputValue109)
        '
        'TableLayoutPanel33
        '
        Me.TableLayoutPanel33.ColumnCount = 5
        Me.TableLayoutPanel33.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel33.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel33.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel33.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel33.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel33.Controls.Add(Me.Label138, 2, 0)
        Me.TableLayoutPanel33.Controls.Add(Me.Button32, 4, 0)
        Me.TableLayoutPanel33.Controls.Add(Me.Lb_H19, 1, 0)
        Me.TableLayoutPanel33.Controls.Add(Me.Lb_L19, 0, 0)
        Me.TableLayoutPanel33.Controls.Add(Me.Lb_M19, 3, 0)
        Me.TableLayoutPanel33.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel33.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel33.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel33.Name = "TableLayoutPanel33"
        Me.TableLayoutPanel33.RowCount = 1
        Me.TableLayoutPanel33.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel33.Size = New System.Drawing.Size(178, 19)
        Me.TableLayoutPanel33.TabIndex = 28
        '
        'Label138
        '
        Me.Label138.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label138.Location = New System.Drawing.Point(43, 0)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(19, 19)
        Me.Label138.TabIndex = 29
        Me.Label138.Text = "19"
        Me.Label138.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button32
        '
        Me.Button32.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button32.BackColor = System.Drawing.SystemColors.Control
        Me.Button32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button32.Image = CType(resources.GetObject("Button32.Image"), System.Drawing.Image)
        Me.Button32.Location = New System.Drawing.Point(158, 0)
        Me.Button32.Margin = New System.Windows.Forms.Padding(0)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(20, 19)
        Me.Button32.TabIndex = 28
        Me.Button32.UseVisualStyleBackColor = False
        '
        'Lb_H19
        '
        Me.Lb_H19.BackColor = System.Drawing.Color.Transparent
        Me.Lb_H19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_H19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_H19.Location = New System.Drawing.Point(22, 2)
        Me.Lb_H19.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_H19.Name = "Lb_H19"
        Me.Lb_H19.Size = New System.Drawing.Size(16, 15)
        Me.Lb_H19.TabIndex = 5
        Me.Lb_H19.Text = "H"
        Me.Lb_H19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_L19
        '
        Me.Lb_L19.BackColor = System.Drawing.Color.Transparent
        Me.Lb_L19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_L19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_L19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_L19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lb_L19.Location = New System.Drawing.Point(2, 2)
        Me.Lb_L19.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_L19.Name = "Lb_L19"
        Me.Lb_L19.Size = New System.Drawing.Size(16, 15)
        Me.Lb_L19.TabIndex = 4
        Me.Lb_L19.Text = "L"
        Me.Lb_L19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_M19
        '
        Me.Lb_M19.BackColor = System.Drawing.Color.Gray
        Me.Lb_M19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_M19.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_M19.ForeColor = System.Drawing.Color.White
        Me.Lb_M19.Location = New System.Drawing.Point(68, 0)
        Me.Lb_M19.Name = "Lb_M19"
        Me.Lb_M19.Size = New System.Drawing.Size(87, 19)
        Me.Lb_M19.TabIndex = 1
        Me.Lb_M19.Text = "Lb_M19"
        Me.Lb_M19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_M19.UseMnemonic = False
        '
        'Panel_OneMeasure_TabPage2
        '
        Me.Panel_OneMeasure_TabPage2.Controls.Add(Me.SplitContainer6)
        Me.Panel_OneMeasure_TabPage2.Controls.Add(Me.TableLayoutPanel34)
        Me.Panel_OneMeasure_TabPage2.Location = New System.Drawing.Point(0, 268)
        Me.Panel_OneMeasure_TabPage2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel_OneMeasure_TabPage2.Name = "Panel_OneMeasure_TabPage2"
        Me.Panel_OneMeasure_TabPage2.Size = New System.Drawing.Size(895, 208)
        Me.Panel_OneMeasure_TabPage2.TabIndex = 15
        '
        'SplitContainer6
        '
        Me.SplitContainer6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer6.Location = New System.Drawing.Point(0, 27)
        Me.SplitContainer6.Name = "SplitContainer6"
        Me.SplitContainer6.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer6.Panel1
        '
        Me.SplitContainer6.Panel1.Controls.Add(Me.GaugeContainer_M2_x)
        '
        'SplitContainer6.Panel2
        '
        Me.SplitContainer6.Panel2.Controls.Add(Me.zg_M2_x)
        Me.SplitContainer6.Size = New System.Drawing.Size(895, 181)
        Me.SplitContainer6.SplitterDistance = 92
        Me.SplitContainer6.TabIndex = 29
        '
        'GaugeContainer_M2_x
        '
        Me.GaugeContainer_M2_x.BackColor = System.Drawing.Color.Gray
        Me.GaugeContainer_M2_x.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M2_x.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M2_x.BackFrame.BorderWidth = 2
        Me.GaugeContainer_M2_x.BackFrame.FrameWidth = 0!
        Me.GaugeContainer_M2_x.BackFrame.Shape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.GaugeContainer_M2_x.BackFrame.Style = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.GaugeContainer_M2_x.Dock = System.Windows.Forms.DockStyle.Fill
        GaugeLabel110.BackColor = System.Drawing.Color.Transparent
        GaugeLabel110.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        GaugeLabel110.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Bold)
        GaugeLabel110.FontUnit = Dundas.Gauges.WinControl.FontUnit.[Default]
        GaugeLabel110.Location.X = 0!
        GaugeLabel110.Location.Y = 0!
        GaugeLabel110.Name = "Label1"
        GaugeLabel110.Parent = ""
        GaugeLabel110.Size.Height = 100!
        GaugeLabel110.Size.Width = 100!
        GaugeLabel110.Text = ""
        GaugeLabel110.TextAlignment = System.Drawing.ContentAlignment.MiddleRight
        GaugeLabel110.TextColor = System.Drawing.Color.Gold
        Me.GaugeContainer_M2_x.Labels.Add(GaugeLabel110)
        Me.GaugeContainer_M2_x.Location = New System.Drawing.Point(0, 0)
        Me.GaugeContainer_M2_x.Name = "GaugeContainer_M2_x"
        NumericIndicator110.BackColor = System.Drawing.Color.Transparent
        NumericIndicator110.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        NumericIndicator110.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator110.BorderColor = System.Drawing.Color.Black
        NumericIndicator110.BorderWidth = 0
        NumericIndicator110.DecimalColor = System.Drawing.Color.White
        NumericIndicator110.Decimals = 0
        NumericIndicator110.DigitColor = System.Drawing.Color.White
        NumericIndicator110.Digits = 15
        NumericIndicator110.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NumericIndicator110.Location.X = 0!
        NumericIndicator110.Location.Y = 0!
        NumericIndicator110.Name = "Indicator6"
        NumericIndicator110.Parent = ""
        NumericIndicator110.RefreshRate = 0!
        NumericIndicator110.ShowDecimalPoint = True
        NumericIndicator110.ShowLeadingZeros = False
        NumericIndicator110.Size.Height = 99!
        NumericIndicator110.Size.Width = 99!
        NumericIndicator110.Style = Dundas.Gauges.WinControl.NumericIndicatorStyle.Digital7Segment
        NumericIndicator110.ValueSource = "Default"
        Me.GaugeContainer_M2_x.NumericIndicators.Add(NumericIndicator110)
        Me.GaugeContainer_M2_x.RefreshRate = Double.NaN
        Me.GaugeContainer_M2_x.Size = New System.Drawing.Size(891, 88)
        Me.GaugeContainer_M2_x.TabIndex = 1
        InputValue110.Name = "Default"
        Me.GaugeContainer_M2_x.Values.Add(InputValue110)
        '
        'zg_M2_x
        '
        Me.zg_M2_x.AutoScroll = True
        Me.zg_M2_x.BackColor = System.Drawing.Color.Transparent
        Me.zg_M2_x.Dock = System.Windows.Forms.DockStyle.Fill
        Me.zg_M2_x.EditButtons = System.Windows.Forms.MouseButtons.None
        Me.zg_M2_x.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.zg_M2_x.ForeColor = System.Drawing.SystemColors.ControlText
        Me.zg_M2_x.IsAutoScrollRange = True
        Me.zg_M2_x.IsEnableHPan = False
        Me.zg_M2_x.IsEnableHZoom = False
        Me.zg_M2_x.IsEnableVPan = False
        Me.zg_M2_x.IsEnableVZoom = False
        Me.zg_M2_x.IsEnableWheelZoom = False
        Me.zg_M2_x.IsPrintFillPage = False
        Me.zg_M2_x.IsShowContextMenu = False
        Me.zg_M2_x.IsShowPointValues = True
        Me.zg_M2_x.IsSynchronizeXAxes = True
        Me.zg_M2_x.IsSynchronizeYAxes = True
        Me.zg_M2_x.Location = New System.Drawing.Point(0, 0)
        Me.zg_M2_x.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.zg_M2_x.Name = "zg_M2_x"
        Me.zg_M2_x.PointValueFormat = "g"
        Me.zg_M2_x.ScrollGrace = 0.0R
        Me.zg_M2_x.ScrollMaxX = 0.0R
        Me.zg_M2_x.ScrollMaxY = 0.0R
        Me.zg_M2_x.ScrollMaxY2 = 0.0R
        Me.zg_M2_x.ScrollMinX = 0.0R
        Me.zg_M2_x.ScrollMinY = 0.0R
        Me.zg_M2_x.ScrollMinY2 = 0.0R
        Me.zg_M2_x.Size = New System.Drawing.Size(891, 81)
        Me.zg_M2_x.TabIndex = 29
        '
        'TableLayoutPanel34
        '
        Me.TableLayoutPanel34.BackColor = System.Drawing.Color.Gray
        Me.TableLayoutPanel34.ColumnCount = 13
        Me.TableLayoutPanel34.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel34.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel34.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel34.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanel34.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanel34.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel34.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel34.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel34.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel34.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel34.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel34.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel34.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel34.Controls.Add(Me.Label142, 9, 0)
        Me.TableLayoutPanel34.Controls.Add(Me.Label143, 7, 0)
        Me.TableLayoutPanel34.Controls.Add(Me.Label144, 5, 0)
        Me.TableLayoutPanel34.Controls.Add(Me.ChkAuto_M2_x, 4, 0)
        Me.TableLayoutPanel34.Controls.Add(Me.Lb_H2_x, 1, 0)
        Me.TableLayoutPanel34.Controls.Add(Me.Lb_L2_x, 0, 0)
        Me.TableLayoutPanel34.Controls.Add(Me.Lb_M2_x, 2, 0)
        Me.TableLayoutPanel34.Controls.Add(Me.ChkMarker_M2_x, 3, 0)
        Me.TableLayoutPanel34.Controls.Add(Me.Button33, 12, 0)
        Me.TableLayoutPanel34.Controls.Add(Me.Button34, 11, 0)
        Me.TableLayoutPanel34.Controls.Add(Me.ComboBox3, 10, 0)
        Me.TableLayoutPanel34.Controls.Add(Me.TextBoxMinY2, 6, 0)
        Me.TableLayoutPanel34.Controls.Add(Me.TextBoxMaxY2, 8, 0)
        Me.TableLayoutPanel34.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel34.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel34.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel34.Name = "TableLayoutPanel34"
        Me.TableLayoutPanel34.RowCount = 1
        Me.TableLayoutPanel34.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel34.Size = New System.Drawing.Size(895, 27)
        Me.TableLayoutPanel34.TabIndex = 28
        '
        'Label142
        '
        Me.Label142.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label142.AutoSize = True
        Me.Label142.ForeColor = System.Drawing.Color.White
        Me.Label142.Location = New System.Drawing.Point(711, 7)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(51, 13)
        Me.Label142.TabIndex = 44
        Me.Label142.Text = "Label142"
        Me.Label142.UseMnemonic = False
        '
        'Label143
        '
        Me.Label143.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label143.AutoSize = True
        Me.Label143.ForeColor = System.Drawing.Color.White
        Me.Label143.Location = New System.Drawing.Point(561, 7)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(51, 13)
        Me.Label143.TabIndex = 43
        Me.Label143.Text = "Label143"
        Me.Label143.UseMnemonic = False
        '
        'Label144
        '
        Me.Label144.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label144.AutoSize = True
        Me.Label144.ForeColor = System.Drawing.Color.White
        Me.Label144.Location = New System.Drawing.Point(408, 7)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(51, 13)
        Me.Label144.TabIndex = 42
        Me.Label144.Text = "Label144"
        Me.Label144.UseMnemonic = False
        '
        'ChkAuto_M2_x
        '
        Me.ChkAuto_M2_x.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ChkAuto_M2_x.AutoSize = True
        Me.ChkAuto_M2_x.ForeColor = System.Drawing.Color.White
        Me.ChkAuto_M2_x.Location = New System.Drawing.Point(278, 5)
        Me.ChkAuto_M2_x.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.ChkAuto_M2_x.Name = "ChkAuto_M2_x"
        Me.ChkAuto_M2_x.Size = New System.Drawing.Size(99, 17)
        Me.ChkAuto_M2_x.TabIndex = 30
        Me.ChkAuto_M2_x.Text = "ChkAuto_M2_x"
        Me.ChkAuto_M2_x.UseMnemonic = False
        Me.ChkAuto_M2_x.UseVisualStyleBackColor = True
        '
        'Lb_H2_x
        '
        Me.Lb_H2_x.BackColor = System.Drawing.Color.Transparent
        Me.Lb_H2_x.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_H2_x.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_H2_x.Location = New System.Drawing.Point(22, 2)
        Me.Lb_H2_x.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_H2_x.Name = "Lb_H2_x"
        Me.Lb_H2_x.Size = New System.Drawing.Size(16, 23)
        Me.Lb_H2_x.TabIndex = 5
        Me.Lb_H2_x.Text = "H"
        Me.Lb_H2_x.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_L2_x
        '
        Me.Lb_L2_x.BackColor = System.Drawing.Color.Transparent
        Me.Lb_L2_x.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_L2_x.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_L2_x.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_L2_x.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lb_L2_x.Location = New System.Drawing.Point(2, 2)
        Me.Lb_L2_x.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_L2_x.Name = "Lb_L2_x"
        Me.Lb_L2_x.Size = New System.Drawing.Size(16, 23)
        Me.Lb_L2_x.TabIndex = 4
        Me.Lb_L2_x.Text = "L"
        Me.Lb_L2_x.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_M2_x
        '
        Me.Lb_M2_x.BackColor = System.Drawing.Color.Gray
        Me.Lb_M2_x.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_M2_x.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_M2_x.ForeColor = System.Drawing.Color.White
        Me.Lb_M2_x.Location = New System.Drawing.Point(43, 0)
        Me.Lb_M2_x.Name = "Lb_M2_x"
        Me.Lb_M2_x.Size = New System.Drawing.Size(99, 27)
        Me.Lb_M2_x.TabIndex = 3
        Me.Lb_M2_x.Text = "Lb_M2_x"
        Me.Lb_M2_x.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_M2_x.UseMnemonic = False
        '
        'ChkMarker_M2_x
        '
        Me.ChkMarker_M2_x.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ChkMarker_M2_x.AutoSize = True
        Me.ChkMarker_M2_x.ForeColor = System.Drawing.Color.White
        Me.ChkMarker_M2_x.Location = New System.Drawing.Point(148, 5)
        Me.ChkMarker_M2_x.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.ChkMarker_M2_x.Name = "ChkMarker_M2_x"
        Me.ChkMarker_M2_x.Size = New System.Drawing.Size(110, 17)
        Me.ChkMarker_M2_x.TabIndex = 29
        Me.ChkMarker_M2_x.Text = "ChkMarker_M2_x"
        Me.ChkMarker_M2_x.UseMnemonic = False
        Me.ChkMarker_M2_x.UseVisualStyleBackColor = True
        '
        'Button33
        '
        Me.Button33.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button33.BackColor = System.Drawing.SystemColors.Control
        Me.Button33.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button33.Image = My.Resources.Resources.navigate_minus3
        Me.Button33.Location = New System.Drawing.Point(875, 4)
        Me.Button33.Margin = New System.Windows.Forms.Padding(0)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(20, 19)
        Me.Button33.TabIndex = 27
        Me.Button33.UseVisualStyleBackColor = False
        '
        'Button34
        '
        Me.Button34.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button34.BackColor = System.Drawing.SystemColors.Control
        Me.Button34.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button34.Image = My.Resources.Resources.window_split_ver1
        Me.Button34.Location = New System.Drawing.Point(855, 4)
        Me.Button34.Margin = New System.Windows.Forms.Padding(0)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(20, 19)
        Me.Button34.TabIndex = 28
        Me.Button34.UseVisualStyleBackColor = False
        '
        'ComboBox3
        '
        Me.ComboBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(768, 3)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(84, 21)
        Me.ComboBox3.TabIndex = 45
        '
        'TextBoxMinY2
        '
        Me.TextBoxMinY2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.TextBoxMinY2.Location = New System.Drawing.Point(468, 3)
        Me.TextBoxMinY2.Name = "TextBoxMinY2"
        Me.TextBoxMinY2.Size = New System.Drawing.Size(84, 20)
        Me.TextBoxMinY2.TabIndex = 46
        Me.TextBoxMinY2.Text = "0"
        '
        'TextBoxMaxY2
        '
        Me.TextBoxMaxY2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.TextBoxMaxY2.Location = New System.Drawing.Point(618, 3)
        Me.TextBoxMaxY2.Name = "TextBoxMaxY2"
        Me.TextBoxMaxY2.Size = New System.Drawing.Size(84, 20)
        Me.TextBoxMaxY2.TabIndex = 47
        Me.TextBoxMaxY2.Text = "100"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Panel_Monitor_TabPage3)
        Me.TabPage3.Controls.Add(Me.Panel_OneMeasure_TabPage3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(913, 415)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Panel_Monitor_TabPage3
        '
        Me.Panel_Monitor_TabPage3.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Monitor_TabPage3.Controls.Add(Me.TableLayoutPanel35)
        Me.Panel_Monitor_TabPage3.Location = New System.Drawing.Point(57, 30)
        Me.Panel_Monitor_TabPage3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel_Monitor_TabPage3.Name = "Panel_Monitor_TabPage3"
        Me.Panel_Monitor_TabPage3.Size = New System.Drawing.Size(561, 232)
        Me.Panel_Monitor_TabPage3.TabIndex = 14
        '
        'TableLayoutPanel35
        '
        Me.TableLayoutPanel35.BackColor = System.Drawing.Color.Gray
        Me.TableLayoutPanel35.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Inset
        Me.TableLayoutPanel35.ColumnCount = 3
        Me.TableLayoutPanel35.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel35.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel35.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel35.Controls.Add(Me.Panel_M36, 2, 3)
        Me.TableLayoutPanel35.Controls.Add(Me.Panel_M35, 2, 2)
        Me.TableLayoutPanel35.Controls.Add(Me.Panel_M34, 2, 1)
        Me.TableLayoutPanel35.Controls.Add(Me.Panel_M33, 2, 0)
        Me.TableLayoutPanel35.Controls.Add(Me.Panel_M32, 1, 3)
        Me.TableLayoutPanel35.Controls.Add(Me.Panel_M26, 0, 1)
        Me.TableLayoutPanel35.Controls.Add(Me.Panel_M25, 0, 0)
        Me.TableLayoutPanel35.Controls.Add(Me.Panel_M27, 0, 2)
        Me.TableLayoutPanel35.Controls.Add(Me.Panel_M28, 0, 3)
        Me.TableLayoutPanel35.Controls.Add(Me.Panel_M29, 1, 0)
        Me.TableLayoutPanel35.Controls.Add(Me.Panel_M30, 1, 1)
        Me.TableLayoutPanel35.Controls.Add(Me.Panel_M31, 1, 2)
        Me.TableLayoutPanel35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel35.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel35.Name = "TableLayoutPanel35"
        Me.TableLayoutPanel35.RowCount = 4
        Me.TableLayoutPanel35.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel35.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel35.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel35.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel35.Size = New System.Drawing.Size(561, 232)
        Me.TableLayoutPanel35.TabIndex = 10
        '
        'Panel_M36
        '
        Me.Panel_M36.Controls.Add(Me.GaugeContainer_M36)
        Me.Panel_M36.Controls.Add(Me.TableLayoutPanel36)
        Me.Panel_M36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_M36.Location = New System.Drawing.Point(377, 176)
        Me.Panel_M36.Name = "Panel_M36"
        Me.Panel_M36.Size = New System.Drawing.Size(179, 51)
        Me.Panel_M36.TabIndex = 27
        '
        'GaugeContainer_M36
        '
        Me.GaugeContainer_M36.BackColor = System.Drawing.Color.Gray
        Me.GaugeContainer_M36.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M36.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M36.BackFrame.BorderWidth = 2
        Me.GaugeContainer_M36.BackFrame.FrameWidth = 0!
        Me.GaugeContainer_M36.BackFrame.Shape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.GaugeContainer_M36.BackFrame.Style = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.GaugeContainer_M36.Dock = System.Windows.Forms.DockStyle.Fill
        GaugeLabel111.BackColor = System.Drawing.Color.Transparent
        GaugeLabel111.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        GaugeLabel111.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Bold)
        GaugeLabel111.FontUnit = Dundas.Gauges.WinControl.FontUnit.[Default]
        GaugeLabel111.Location.X = 0!
        GaugeLabel111.Location.Y = 0!
        GaugeLabel111.Name = "Label1"
        GaugeLabel111.Parent = ""
        GaugeLabel111.Selected = True
        GaugeLabel111.Size.Height = 100!
        GaugeLabel111.Size.Width = 100!
        GaugeLabel111.Text = ""
        GaugeLabel111.TextAlignment = System.Drawing.ContentAlignment.MiddleRight
        GaugeLabel111.TextColor = System.Drawing.Color.Gold
        Me.GaugeContainer_M36.Labels.Add(GaugeLabel111)
        Me.GaugeContainer_M36.Location = New System.Drawing.Point(0, 19)
        Me.GaugeContainer_M36.Name = "GaugeContainer_M36"
        NumericIndicator111.BackColor = System.Drawing.Color.Transparent
        NumericIndicator111.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        NumericIndicator111.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator111.BorderColor = System.Drawing.Color.Black
        NumericIndicator111.BorderWidth = 0
        NumericIndicator111.DecimalColor = System.Drawing.Color.White
        NumericIndicator111.Decimals = 0
        NumericIndicator111.DigitColor = System.Drawing.Color.White
        NumericIndicator111.Digits = 5
        NumericIndicator111.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NumericIndicator111.Location.X = 0!
        NumericIndicator111.Location.Y = 0!
        NumericIndicator111.Name = "Indicator6"
        NumericIndicator111.Parent = ""
        NumericIndicator111.RefreshRate = 0!
        NumericIndicator111.ShowDecimalPoint = True
        NumericIndicator111.ShowLeadingZeros = False
        NumericIndicator111.Size.Height = 99!
        NumericIndicator111.Size.Width = 99!
        NumericIndicator111.Style = Dundas.Gauges.WinControl.NumericIndicatorStyle.Digital7Segment
        NumericIndicator111.ValueSource = "Default"
        Me.GaugeContainer_M36.NumericIndicators.Add(NumericIndicator111)
        Me.GaugeContainer_M36.RefreshRate = Double.NaN
        Me.GaugeContainer_M36.Size = New System.Drawing.Size(179, 32)
        Me.GaugeContainer_M36.TabIndex = 0
        InputValue111.Name = "Default"
        Me.GaugeContainer_M36.Values.Add(InputValue111)
        '
        'TableLayoutPanel36
        '
        Me.TableLayoutPanel36.ColumnCount = 5
        Me.TableLayoutPanel36.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel36.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel36.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel36.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel36.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel36.Controls.Add(Me.Label148, 2, 0)
        Me.TableLayoutPanel36.Controls.Add(Me.Button35, 4, 0)
        Me.TableLayoutPanel36.Controls.Add(Me.Lb_H36, 1, 0)
        Me.TableLayoutPanel36.Controls.Add(Me.Lb_L36, 0, 0)
        Me.TableLayoutPanel36.Controls.Add(Me.Lb_M36, 3, 0)
        Me.TableLayoutPanel36.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel36.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel36.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel36.Name = "TableLayoutPanel36"
        Me.TableLayoutPanel36.RowCount = 1
        Me.TableLayoutPanel36.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel36.Size = New System.Drawing.Size(179, 19)
        Me.TableLayoutPanel36.TabIndex = 28
        '
        'Label148
        '
        Me.Label148.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label148.Location = New System.Drawing.Point(43, 0)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(19, 19)
        Me.Label148.TabIndex = 29
        Me.Label148.Text = "36"
        Me.Label148.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button35
        '
        Me.Button35.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button35.BackColor = System.Drawing.SystemColors.Control
        Me.Button35.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button35.Image = CType(resources.GetObject("Button35.Image"), System.Drawing.Image)
        Me.Button35.Location = New System.Drawing.Point(159, 0)
        Me.Button35.Margin = New System.Windows.Forms.Padding(0)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(20, 19)
        Me.Button35.TabIndex = 28
        Me.Button35.UseVisualStyleBackColor = False
        '
        'Lb_H36
        '
        Me.Lb_H36.BackColor = System.Drawing.Color.Transparent
        Me.Lb_H36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_H36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_H36.Location = New System.Drawing.Point(22, 2)
        Me.Lb_H36.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_H36.Name = "Lb_H36"
        Me.Lb_H36.Size = New System.Drawing.Size(16, 15)
        Me.Lb_H36.TabIndex = 5
        Me.Lb_H36.Text = "H"
        Me.Lb_H36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_L36
        '
        Me.Lb_L36.BackColor = System.Drawing.Color.Transparent
        Me.Lb_L36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_L36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_L36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_L36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lb_L36.Location = New System.Drawing.Point(2, 2)
        Me.Lb_L36.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_L36.Name = "Lb_L36"
        Me.Lb_L36.Size = New System.Drawing.Size(16, 15)
        Me.Lb_L36.TabIndex = 4
        Me.Lb_L36.Text = "L"
        Me.Lb_L36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_M36
        '
        Me.Lb_M36.BackColor = System.Drawing.Color.Gray
        Me.Lb_M36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_M36.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_M36.ForeColor = System.Drawing.Color.White
        Me.Lb_M36.Location = New System.Drawing.Point(68, 0)
        Me.Lb_M36.Name = "Lb_M36"
        Me.Lb_M36.Size = New System.Drawing.Size(88, 19)
        Me.Lb_M36.TabIndex = 1
        Me.Lb_M36.Text = "Lb_M36"
        Me.Lb_M36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_M36.UseMnemonic = False
        '
        'Panel_M35
        '
        Me.Panel_M35.Controls.Add(Me.GaugeContainer_M35)
        Me.Panel_M35.Controls.Add(Me.TableLayoutPanel37)
        Me.Panel_M35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_M35.Location = New System.Drawing.Point(377, 119)
        Me.Panel_M35.Name = "Panel_M35"
        Me.Panel_M35.Size = New System.Drawing.Size(179, 49)
        Me.Panel_M35.TabIndex = 27
        '
        'GaugeContainer_M35
        '
        Me.GaugeContainer_M35.BackColor = System.Drawing.Color.Gray
        Me.GaugeContainer_M35.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M35.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M35.BackFrame.BorderWidth = 2
        Me.GaugeContainer_M35.BackFrame.FrameWidth = 0!
        Me.GaugeContainer_M35.BackFrame.Shape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.GaugeContainer_M35.BackFrame.Style = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.GaugeContainer_M35.Dock = System.Windows.Forms.DockStyle.Fill
        GaugeLabel112.BackColor = System.Drawing.Color.Transparent
        GaugeLabel112.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        GaugeLabel112.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Bold)
        GaugeLabel112.FontUnit = Dundas.Gauges.WinControl.FontUnit.[Default]
        GaugeLabel112.Location.X = 0!
        GaugeLabel112.Location.Y = 0!
        GaugeLabel112.Name = "Label1"
        GaugeLabel112.Parent = ""
        GaugeLabel112.Selected = True
        GaugeLabel112.Size.Height = 100!
        GaugeLabel112.Size.Width = 100!
        GaugeLabel112.Text = ""
        GaugeLabel112.TextAlignment = System.Drawing.ContentAlignment.MiddleRight
        GaugeLabel112.TextColor = System.Drawing.Color.Gold
        Me.GaugeContainer_M35.Labels.Add(GaugeLabel112)
        Me.GaugeContainer_M35.Location = New System.Drawing.Point(0, 19)
        Me.GaugeContainer_M35.Name = "GaugeContainer_M35"
        NumericIndicator112.BackColor = System.Drawing.Color.Transparent
        NumericIndicator112.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        NumericIndicator112.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator112.BorderColor = System.Drawing.Color.Black
        NumericIndicator112.BorderWidth = 0
        NumericIndicator112.DecimalColor = System.Drawing.Color.White
        NumericIndicator112.Decimals = 0
        NumericIndicator112.DigitColor = System.Drawing.Color.White
        NumericIndicator112.Digits = 5
        NumericIndicator112.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NumericIndicator112.Location.X = 0!
        NumericIndicator112.Location.Y = 0!
        NumericIndicator112.Name = "Indicator6"
        NumericIndicator112.Parent = ""
        NumericIndicator112.RefreshRate = 0!
        NumericIndicator112.ShowDecimalPoint = True
        NumericIndicator112.ShowLeadingZeros = False
        NumericIndicator112.Size.Height = 99!
        NumericIndicator112.Size.Width = 99!
        NumericIndicator112.Style = Dundas.Gauges.WinControl.NumericIndicatorStyle.Digital7Segment
        NumericIndicator112.ValueSource = "Default"
        Me.GaugeContainer_M35.NumericIndicators.Add(NumericIndicator112)
        Me.GaugeContainer_M35.RefreshRate = Double.NaN
        Me.GaugeContainer_M35.Size = New System.Drawing.Size(179, 30)
        Me.GaugeContainer_M35.TabIndex = 0
        InputValue112.Name = "Default"
        Me.GaugeContainer_M35.Values.Add(InputValue112)
        '
        'TableLayoutPanel37
        '
        Me.TableLayoutPanel37.ColumnCount = 5
        Me.TableLayoutPanel37.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel37.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel37.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel37.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel37.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel37.Controls.Add(Me.Label152, 2, 0)
        Me.TableLayoutPanel37.Controls.Add(Me.Button36, 4, 0)
        Me.TableLayoutPanel37.Controls.Add(Me.Lb_H35, 1, 0)
        Me.TableLayoutPanel37.Controls.Add(Me.Lb_L35, 0, 0)
        Me.TableLayoutPanel37.Controls.Add(Me.Lb_M35, 3, 0)
        Me.TableLayoutPanel37.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel37.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel37.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel37.Name = "TableLayoutPanel37"
        Me.TableLayoutPanel37.RowCount = 1
        Me.TableLayoutPanel37.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel37.Size = New System.Drawing.Size(179, 19)
        Me.TableLayoutPanel37.TabIndex = 28
        '
        'Label152
        '
        Me.Label152.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label152.Location = New System.Drawing.Point(43, 0)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(19, 19)
        Me.Label152.TabIndex = 29
        Me.Label152.Text = "35"
        Me.Label152.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button36
        '
        Me.Button36.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button36.BackColor = System.Drawing.SystemColors.Control
        Me.Button36.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button36.Image = CType(resources.GetObject("Button36.Image"), System.Drawing.Image)

    End Sub

End Class
