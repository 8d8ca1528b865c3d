Partial Class MDIParent1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDIParent1))
        Dim InputValue1 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Dim GaugeLabel1 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel()
        Dim NumericIndicator6 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator()
        Dim InputValue4 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Dim GaugeLabel9 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel()
        Dim NumericIndicator16 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator()
        Dim InputValue5 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Dim GaugeLabel10 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel()
        Dim NumericIndicator17 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator()
        Dim InputValue6 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Dim GaugeLabel11 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel()
        Dim NumericIndicator18 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator()
        Dim InputValue7 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Dim GaugeLabel12 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel()
        Dim NumericIndicator19 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator()
        Dim InputValue8 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Dim GaugeLabel13 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel()
        Dim NumericIndicator20 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator()
        Dim InputValue9 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Dim GaugeLabel14 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel()
        Dim NumericIndicator21 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator()
        Dim InputValue10 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Me.GaugeContainer_M10.Size = New System.Drawing.Size(179, 30)
        Me.GaugeContainer_M10.TabIndex = 0
        InputValue1.Name = "Default"
        Me.GaugeContainer_M10.Values.Add(InputValue1)
        '
        'TableLayoutPanel15
        '
        Me.TableLayoutPanel15.ColumnCount = 5
        Me.TableLayoutPanel15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel15.Controls.Add(Me.Label98, 2, 0)
        Me.TableLayoutPanel15.Controls.Add(Me.Button17, 4, 0)
        Me.TableLayoutPanel15.Controls.Add(Me.Lb_H10, 1, 0)
        Me.TableLayoutPanel15.Controls.Add(Me.Lb_L10, 0, 0)
        Me.TableLayoutPanel15.Controls.Add(Me.Lb_M10, 3, 0)
        Me.TableLayoutPanel15.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel15.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel15.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel15.Name = "TableLayoutPanel15"
        Me.TableLayoutPanel15.RowCount = 1
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel15.Size = New System.Drawing.Size(179, 19)
        Me.TableLayoutPanel15.TabIndex = 28
        '
        'Label98
        '
        Me.Label98.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label98.Location = New System.Drawing.Point(43, 0)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(19, 19)
        Me.Label98.TabIndex = 29
        Me.Label98.Text = "10"
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button17
        '
        Me.Button17.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button17.BackColor = System.Drawing.SystemColors.Control
        Me.Button17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button17.Image = CType(resources.GetObject("Button17.Image"), System.Drawing.Image)
        Me.Button17.Location = New System.Drawing.Point(159, 0)
        Me.Button17.Margin = New System.Windows.Forms.Padding(0)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(20, 19)
        Me.Button17.TabIndex = 28
        Me.Button17.UseVisualStyleBackColor = False
        '
        'Lb_H10
        '
        Me.Lb_H10.BackColor = System.Drawing.Color.Transparent
        Me.Lb_H10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_H10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_H10.Location = New System.Drawing.Point(22, 2)
        Me.Lb_H10.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_H10.Name = "Lb_H10"
        Me.Lb_H10.Size = New System.Drawing.Size(16, 15)
        Me.Lb_H10.TabIndex = 5
        Me.Lb_H10.Text = "H"
        Me.Lb_H10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_L10
        '
        Me.Lb_L10.BackColor = System.Drawing.Color.Transparent
        Me.Lb_L10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_L10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_L10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_L10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lb_L10.Location = New System.Drawing.Point(2, 2)
        Me.Lb_L10.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_L10.Name = "Lb_L10"
        Me.Lb_L10.Size = New System.Drawing.Size(16, 15)
        Me.Lb_L10.TabIndex = 4
        Me.Lb_L10.Text = "L"
        Me.Lb_L10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_M10
        '
        Me.Lb_M10.BackColor = System.Drawing.Color.Gray
        Me.Lb_M10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_M10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_M10.ForeColor = System.Drawing.Color.White
        Me.Lb_M10.Location = New System.Drawing.Point(68, 0)
        Me.Lb_M10.Name = "Lb_M10"
        Me.Lb_M10.Size = New System.Drawing.Size(88, 19)
        Me.Lb_M10.TabIndex = 1
        Me.Lb_M10.Text = "Lb_M10"
        Me.Lb_M10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_M10.UseMnemonic = False
        '
        'Panel_M9
        '
        Me.Panel_M9.Controls.Add(Me.GaugeContainer_M9)
        Me.Panel_M9.Controls.Add(Me.TableLayoutPanel14)
        Me.Panel_M9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_M9.Location = New System.Drawing.Point(377, 5)
        Me.Panel_M9.Name = "Panel_M9"
        Me.Panel_M9.Size = New System.Drawing.Size(179, 49)
        Me.Panel_M9.TabIndex = 27
        '
        'GaugeContainer_M9
        '
        Me.GaugeContainer_M9.BackColor = System.Drawing.Color.Gray
        Me.GaugeContainer_M9.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M9.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M9.BackFrame.BorderWidth = 2
        Me.GaugeContainer_M9.BackFrame.FrameWidth = 0!
        Me.GaugeContainer_M9.BackFrame.Shape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.GaugeContainer_M9.BackFrame.Style = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.GaugeContainer_M9.Dock = System.Windows.Forms.DockStyle.Fill
        GaugeLabel1.BackColor = System.Drawing.Color.Transparent
        GaugeLabel1.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        GaugeLabel1.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Bold)
        GaugeLabel1.FontUnit = Dundas.Gauges.WinControl.FontUnit.Percent
        GaugeLabel1.Location.X = 0!
        GaugeLabel1.Location.Y = 0!
        GaugeLabel1.Name = "Label1"
        GaugeLabel1.Parent = ""
        GaugeLabel1.Selected = True
        GaugeLabel1.Size.Height = 100.0!
        GaugeLabel1.Size.Width = 100.0!
        GaugeLabel1.Text = ""
        GaugeLabel1.TextAlignment = System.Drawing.ContentAlignment.MiddleRight
        GaugeLabel1.TextColor = System.Drawing.Color.Gold
        Me.GaugeContainer_M9.Labels.Add(GaugeLabel1)
        Me.GaugeContainer_M9.Location = New System.Drawing.Point(0, 19)
        Me.GaugeContainer_M9.Name = "GaugeContainer_M9"
        NumericIndicator6.BackColor = System.Drawing.Color.Transparent
        NumericIndicator6.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        NumericIndicator6.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator6.BorderColor = System.Drawing.Color.Black
        NumericIndicator6.BorderWidth = 0
        NumericIndicator6.DecimalColor = System.Drawing.Color.White
        NumericIndicator6.Decimals = 0
        NumericIndicator6.DigitColor = System.Drawing.Color.White
        NumericIndicator6.Digits = 5
        NumericIndicator6.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NumericIndicator6.Location.X = 0!
        NumericIndicator6.Location.Y = 0!
        NumericIndicator6.Name = "Indicator6"
        NumericIndicator6.Parent = ""
        NumericIndicator6.RefreshRate = 0.0!
        NumericIndicator6.ShowDecimalPoint = True
        NumericIndicator6.ShowLeadingZeros = False
        NumericIndicator6.Size.Height = 99.0!
        NumericIndicator6.Size.Width = 99.0!
        NumericIndicator6.Style = Dundas.Gauges.WinControl.NumericIndicatorStyle.Digital7Segment
        NumericIndicator6.ValueSource = "Default"
        Me.GaugeContainer_M9.NumericIndicators.Add(NumericIndicator6)
        Me.GaugeContainer_M9.RefreshRate = Double.NaN
        Me.GaugeContainer_M9.Size = New System.Drawing.Size(179, 30)
        Me.GaugeContainer_M9.TabIndex = 0
        InputValue4.Name = "Default"
        Me.GaugeContainer_M9.Values.Add(InputValue4)
        '
        'TableLayoutPanel14
        '
        Me.TableLayoutPanel14.ColumnCount = 5
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel14.Controls.Add(Me.Label97, 2, 0)
        Me.TableLayoutPanel14.Controls.Add(Me.Button16, 4, 0)
        Me.TableLayoutPanel14.Controls.Add(Me.Lb_H9, 1, 0)
        Me.TableLayoutPanel14.Controls.Add(Me.Lb_L9, 0, 0)
        Me.TableLayoutPanel14.Controls.Add(Me.Lb_M9, 3, 0)
        Me.TableLayoutPanel14.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel14.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel14.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel14.Name = "TableLayoutPanel14"
        Me.TableLayoutPanel14.RowCount = 1
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel14.Size = New System.Drawing.Size(179, 19)
        Me.TableLayoutPanel14.TabIndex = 28
        '
        'Label97
        '
        Me.Label97.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label97.Location = New System.Drawing.Point(43, 0)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(19, 19)
        Me.Label97.TabIndex = 29
        Me.Label97.Text = "9"
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button16
        '
        Me.Button16.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button16.BackColor = System.Drawing.SystemColors.Control
        Me.Button16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button16.Image = CType(resources.GetObject("Button16.Image"), System.Drawing.Image)
        Me.Button16.Location = New System.Drawing.Point(159, 0)
        Me.Button16.Margin = New System.Windows.Forms.Padding(0)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(20, 19)
        Me.Button16.TabIndex = 28
        Me.Button16.UseVisualStyleBackColor = False
        '
        'Lb_H9
        '
        Me.Lb_H9.BackColor = System.Drawing.Color.Transparent
        Me.Lb_H9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_H9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_H9.Location = New System.Drawing.Point(22, 2)
        Me.Lb_H9.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_H9.Name = "Lb_H9"
        Me.Lb_H9.Size = New System.Drawing.Size(16, 15)
        Me.Lb_H9.TabIndex = 5
        Me.Lb_H9.Text = "H"
        Me.Lb_H9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_L9
        '
        Me.Lb_L9.BackColor = System.Drawing.Color.Transparent
        Me.Lb_L9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_L9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_L9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_L9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lb_L9.Location = New System.Drawing.Point(2, 2)
        Me.Lb_L9.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_L9.Name = "Lb_L9"
        Me.Lb_L9.Size = New System.Drawing.Size(16, 15)
        Me.Lb_L9.TabIndex = 4
        Me.Lb_L9.Text = "L"
        Me.Lb_L9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_M9
        '
        Me.Lb_M9.BackColor = System.Drawing.Color.Gray
        Me.Lb_M9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_M9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_M9.ForeColor = System.Drawing.Color.White
        Me.Lb_M9.Location = New System.Drawing.Point(68, 0)
        Me.Lb_M9.Name = "Lb_M9"
        Me.Lb_M9.Size = New System.Drawing.Size(88, 19)
        Me.Lb_M9.TabIndex = 1
        Me.Lb_M9.Text = "Lb_M9"
        Me.Lb_M9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_M9.UseMnemonic = False
        '
        'Panel_M8
        '
        Me.Panel_M8.Controls.Add(Me.GaugeContainer_M8)
        Me.Panel_M8.Controls.Add(Me.TableLayoutPanel13)
        Me.Panel_M8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_M8.Location = New System.Drawing.Point(191, 176)
        Me.Panel_M8.Name = "Panel_M8"
        Me.Panel_M8.Size = New System.Drawing.Size(178, 51)
        Me.Panel_M8.TabIndex = 42
        '
        'GaugeContainer_M8
        '
        Me.GaugeContainer_M8.BackColor = System.Drawing.Color.Gray
        Me.GaugeContainer_M8.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M8.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M8.BackFrame.BorderWidth = 2
        Me.GaugeContainer_M8.BackFrame.FrameWidth = 0!
        Me.GaugeContainer_M8.BackFrame.Shape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.GaugeContainer_M8.BackFrame.Style = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.GaugeContainer_M8.Dock = System.Windows.Forms.DockStyle.Fill
        GaugeLabel9.BackColor = System.Drawing.Color.Transparent
        GaugeLabel9.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        GaugeLabel9.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Bold)
        GaugeLabel9.FontUnit = Dundas.Gauges.WinControl.FontUnit.Percent
        GaugeLabel9.Location.X = 0!
        GaugeLabel9.Location.Y = 0!
        GaugeLabel9.Name = "Label1"
        GaugeLabel9.Parent = ""
        GaugeLabel9.Selected = True
        GaugeLabel9.Size.Height = 100.0!
        GaugeLabel9.Size.Width = 100.0!
        GaugeLabel9.Text = ""
        GaugeLabel9.TextAlignment = System.Drawing.ContentAlignment.MiddleRight
        GaugeLabel9.TextColor = System.Drawing.Color.Gold
        Me.GaugeContainer_M8.Labels.Add(GaugeLabel9)
        Me.GaugeContainer_M8.Location = New System.Drawing.Point(0, 19)
        Me.GaugeContainer_M8.Name = "GaugeContainer_M8"
        NumericIndicator16.BackColor = System.Drawing.Color.Transparent
        NumericIndicator16.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        NumericIndicator16.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator16.BorderColor = System.Drawing.Color.Black
        NumericIndicator16.BorderWidth = 0
        NumericIndicator16.DecimalColor = System.Drawing.Color.White
        NumericIndicator16.Decimals = 0
        NumericIndicator16.DigitColor = System.Drawing.Color.White
        NumericIndicator16.Digits = 5
        NumericIndicator16.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NumericIndicator16.Location.X = 0!
        NumericIndicator16.Location.Y = 0!
        NumericIndicator16.Name = "Indicator6"
        NumericIndicator16.Parent = ""
        NumericIndicator16.RefreshRate = 0.0!
        NumericIndicator16.ShowDecimalPoint = True
        NumericIndicator16.ShowLeadingZeros = False
        NumericIndicator16.Size.Height = 99.0!
        NumericIndicator16.Size.Width = 99.0!
        NumericIndicator16.Style = Dundas.Gauges.WinControl.NumericIndicatorStyle.Digital7Segment
        NumericIndicator16.ValueSource = "Default"
        Me.GaugeContainer_M8.NumericIndicators.Add(NumericIndicator16)
        Me.GaugeContainer_M8.RefreshRate = Double.NaN
        Me.GaugeContainer_M8.Size = New System.Drawing.Size(178, 32)
        Me.GaugeContainer_M8.TabIndex = 0
        InputValue5.Name = "Default"
        Me.GaugeContainer_M8.Values.Add(InputValue5)
        '
        'TableLayoutPanel13
        '
        Me.TableLayoutPanel13.ColumnCount = 5
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel13.Controls.Add(Me.Label96, 2, 0)
        Me.TableLayoutPanel13.Controls.Add(Me.Button15, 4, 0)
        Me.TableLayoutPanel13.Controls.Add(Me.Lb_H8, 1, 0)
        Me.TableLayoutPanel13.Controls.Add(Me.Lb_L8, 0, 0)
        Me.TableLayoutPanel13.Controls.Add(Me.Lb_M8, 3, 0)
        Me.TableLayoutPanel13.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel13.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel13.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel13.Name = "TableLayoutPanel13"
        Me.TableLayoutPanel13.RowCount = 1
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel13.Size = New System.Drawing.Size(178, 19)
        Me.TableLayoutPanel13.TabIndex = 28
        '
        'Label96
        '
        Me.Label96.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label96.Location = New System.Drawing.Point(43, 0)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(19, 19)
        Me.Label96.TabIndex = 29
        Me.Label96.Text = "8"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button15
        '
        Me.Button15.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button15.BackColor = System.Drawing.SystemColors.Control
        Me.Button15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button15.Image = CType(resources.GetObject("Button15.Image"), System.Drawing.Image)
        Me.Button15.Location = New System.Drawing.Point(158, 0)
        Me.Button15.Margin = New System.Windows.Forms.Padding(0)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(20, 19)
        Me.Button15.TabIndex = 28
        Me.Button15.UseVisualStyleBackColor = False
        '
        'Lb_H8
        '
        Me.Lb_H8.BackColor = System.Drawing.Color.Transparent
        Me.Lb_H8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_H8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_H8.Location = New System.Drawing.Point(22, 2)
        Me.Lb_H8.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_H8.Name = "Lb_H8"
        Me.Lb_H8.Size = New System.Drawing.Size(16, 15)
        Me.Lb_H8.TabIndex = 5
        Me.Lb_H8.Text = "H"
        Me.Lb_H8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_L8
        '
        Me.Lb_L8.BackColor = System.Drawing.Color.Transparent
        Me.Lb_L8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_L8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_L8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_L8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lb_L8.Location = New System.Drawing.Point(2, 2)
        Me.Lb_L8.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_L8.Name = "Lb_L8"
        Me.Lb_L8.Size = New System.Drawing.Size(16, 15)
        Me.Lb_L8.TabIndex = 4
        Me.Lb_L8.Text = "L"
        Me.Lb_L8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_M8
        '
        Me.Lb_M8.BackColor = System.Drawing.Color.Gray
        Me.Lb_M8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_M8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_M8.ForeColor = System.Drawing.Color.White
        Me.Lb_M8.Location = New System.Drawing.Point(68, 0)
        Me.Lb_M8.Name = "Lb_M8"
        Me.Lb_M8.Size = New System.Drawing.Size(87, 19)
        Me.Lb_M8.TabIndex = 1
        Me.Lb_M8.Text = "Lb_M8"
        Me.Lb_M8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_M8.UseMnemonic = False
        '
        'Panel_M2
        '
        Me.Panel_M2.Controls.Add(Me.GaugeContainer_M2)
        Me.Panel_M2.Controls.Add(Me.TableLayoutPanel8)
        Me.Panel_M2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_M2.Location = New System.Drawing.Point(5, 62)
        Me.Panel_M2.Name = "Panel_M2"
        Me.Panel_M2.Size = New System.Drawing.Size(178, 49)
        Me.Panel_M2.TabIndex = 1
        '
        'GaugeContainer_M2
        '
        Me.GaugeContainer_M2.BackColor = System.Drawing.Color.Gray
        Me.GaugeContainer_M2.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M2.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M2.BackFrame.BorderWidth = 2
        Me.GaugeContainer_M2.BackFrame.FrameWidth = 0!
        Me.GaugeContainer_M2.BackFrame.Shape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.GaugeContainer_M2.BackFrame.Style = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.GaugeContainer_M2.Dock = System.Windows.Forms.DockStyle.Fill
        GaugeLabel10.BackColor = System.Drawing.Color.Transparent
        GaugeLabel10.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        GaugeLabel10.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GaugeLabel10.FontUnit = Dundas.Gauges.WinControl.FontUnit.Percent
        GaugeLabel10.Location.X = 0!
        GaugeLabel10.Location.Y = 0!
        GaugeLabel10.Name = "Label1"
        GaugeLabel10.Parent = ""
        GaugeLabel10.Size.Height = 100.0!
        GaugeLabel10.Size.Width = 100.0!
        GaugeLabel10.Text = ""
        GaugeLabel10.TextAlignment = System.Drawing.ContentAlignment.MiddleRight
        GaugeLabel10.TextColor = System.Drawing.Color.Gold
        Me.GaugeContainer_M2.Labels.Add(GaugeLabel10)
        Me.GaugeContainer_M2.Location = New System.Drawing.Point(0, 19)
        Me.GaugeContainer_M2.Name = "GaugeContainer_M2"
        NumericIndicator17.BackColor = System.Drawing.Color.Transparent
        NumericIndicator17.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        NumericIndicator17.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator17.BorderColor = System.Drawing.Color.Black
        NumericIndicator17.BorderWidth = 0
        NumericIndicator17.DecimalColor = System.Drawing.Color.White
        NumericIndicator17.Decimals = 0
        NumericIndicator17.DigitColor = System.Drawing.Color.White
        NumericIndicator17.Digits = 5
        NumericIndicator17.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NumericIndicator17.Location.X = 0!
        NumericIndicator17.Location.Y = 0!
        NumericIndicator17.Name = "Indicator6"
        NumericIndicator17.Parent = ""
        NumericIndicator17.RefreshRate = 0.0!
        NumericIndicator17.ShowDecimalPoint = True
        NumericIndicator17.ShowLeadingZeros = False
        NumericIndicator17.Size.Height = 99.0!
        NumericIndicator17.Size.Width = 99.0!
        NumericIndicator17.Style = Dundas.Gauges.WinControl.NumericIndicatorStyle.Digital7Segment
        NumericIndicator17.ValueSource = "Default"
        Me.GaugeContainer_M2.NumericIndicators.Add(NumericIndicator17)
        Me.GaugeContainer_M2.RefreshRate = Double.NaN
        Me.GaugeContainer_M2.Size = New System.Drawing.Size(178, 30)
        Me.GaugeContainer_M2.TabIndex = 0
        InputValue6.Name = "Default"
        Me.GaugeContainer_M2.Values.Add(InputValue6)
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.ColumnCount = 5
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.Label90, 2, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.Button9, 4, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.Lb_H2, 1, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.Lb_L2, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.Lb_M2, 3, 0)
        Me.TableLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel8.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 1
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(178, 19)
        Me.TableLayoutPanel8.TabIndex = 28
        '
        'Label90
        '
        Me.Label90.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label90.Location = New System.Drawing.Point(43, 0)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(19, 19)
        Me.Label90.TabIndex = 29
        Me.Label90.Text = "2"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button9
        '
        Me.Button9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button9.BackColor = System.Drawing.SystemColors.Control
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Image = CType(resources.GetObject("Button9.Image"), System.Drawing.Image)
        Me.Button9.Location = New System.Drawing.Point(158, 0)
        Me.Button9.Margin = New System.Windows.Forms.Padding(0)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(20, 19)
        Me.Button9.TabIndex = 42
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Lb_H2
        '
        Me.Lb_H2.BackColor = System.Drawing.Color.Transparent
        Me.Lb_H2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_H2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_H2.Location = New System.Drawing.Point(22, 2)
        Me.Lb_H2.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_H2.Name = "Lb_H2"
        Me.Lb_H2.Size = New System.Drawing.Size(16, 15)
        Me.Lb_H2.TabIndex = 5
        Me.Lb_H2.Text = "H"
        Me.Lb_H2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_L2
        '
        Me.Lb_L2.BackColor = System.Drawing.Color.Transparent
        Me.Lb_L2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_L2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_L2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_L2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lb_L2.Location = New System.Drawing.Point(2, 2)
        Me.Lb_L2.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_L2.Name = "Lb_L2"
        Me.Lb_L2.Size = New System.Drawing.Size(16, 15)
        Me.Lb_L2.TabIndex = 4
        Me.Lb_L2.Text = "L"
        Me.Lb_L2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_M2
        '
        Me.Lb_M2.BackColor = System.Drawing.Color.Gray
        Me.Lb_M2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_M2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_M2.ForeColor = System.Drawing.Color.White
        Me.Lb_M2.Location = New System.Drawing.Point(68, 0)
        Me.Lb_M2.Name = "Lb_M2"
        Me.Lb_M2.Size = New System.Drawing.Size(87, 19)
        Me.Lb_M2.TabIndex = 1
        Me.Lb_M2.Text = "Lb_M2"
        Me.Lb_M2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_M2.UseMnemonic = False
        '
        'Panel_M1
        '
        Me.Panel_M1.Controls.Add(Me.GaugeContainer_M1)
        Me.Panel_M1.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel_M1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_M1.Location = New System.Drawing.Point(5, 5)
        Me.Panel_M1.Name = "Panel_M1"
        Me.Panel_M1.Size = New System.Drawing.Size(178, 49)
        Me.Panel_M1.TabIndex = 4
        '
        'GaugeContainer_M1
        '
        Me.GaugeContainer_M1.BackColor = System.Drawing.Color.Gray
        Me.GaugeContainer_M1.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M1.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M1.BackFrame.BorderWidth = 2
        Me.GaugeContainer_M1.BackFrame.FrameWidth = 0!
        Me.GaugeContainer_M1.BackFrame.Shape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.GaugeContainer_M1.BackFrame.Style = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.GaugeContainer_M1.Dock = System.Windows.Forms.DockStyle.Fill
        GaugeLabel11.BackColor = System.Drawing.Color.Transparent
        GaugeLabel11.BackGradientEndColor = System.Drawing.Color.Empty
        GaugeLabel11.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Bold)
        GaugeLabel11.FontUnit = Dundas.Gauges.WinControl.FontUnit.Percent
        GaugeLabel11.Location.X = 0!
        GaugeLabel11.Location.Y = 0!
        GaugeLabel11.Name = "Label1"
        GaugeLabel11.Parent = ""
        GaugeLabel11.Size.Height = 100.0!
        GaugeLabel11.Size.Width = 100.0!
        GaugeLabel11.Text = ""
        GaugeLabel11.TextAlignment = System.Drawing.ContentAlignment.MiddleRight
        GaugeLabel11.TextColor = System.Drawing.Color.Gold
        Me.GaugeContainer_M1.Labels.Add(GaugeLabel11)
        Me.GaugeContainer_M1.Location = New System.Drawing.Point(0, 19)
        Me.GaugeContainer_M1.Name = "GaugeContainer_M1"
        NumericIndicator18.BackColor = System.Drawing.Color.Transparent
        NumericIndicator18.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        NumericIndicator18.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator18.BorderColor = System.Drawing.Color.Black
        NumericIndicator18.BorderWidth = 0
        NumericIndicator18.DecimalColor = System.Drawing.Color.White
        NumericIndicator18.Decimals = 0
        NumericIndicator18.DigitColor = System.Drawing.Color.White
        NumericIndicator18.Digits = 5
        NumericIndicator18.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NumericIndicator18.Location.X = 0!
        NumericIndicator18.Location.Y = 0!
        NumericIndicator18.Name = "Indicator6"
        NumericIndicator18.Parent = ""
        NumericIndicator18.RefreshRate = 0.0!
        NumericIndicator18.ShowDecimalPoint = True
        NumericIndicator18.ShowLeadingZeros = False
        NumericIndicator18.Size.Height = 99.0!
        NumericIndicator18.Size.Width = 99.0!
        NumericIndicator18.Style = Dundas.Gauges.WinControl.NumericIndicatorStyle.Digital7Segment
        NumericIndicator18.ValueSource = "Default"
        Me.GaugeContainer_M1.NumericIndicators.Add(NumericIndicator18)
        Me.GaugeContainer_M1.RefreshRate = Double.NaN
        Me.GaugeContainer_M1.Size = New System.Drawing.Size(178, 30)
        Me.GaugeContainer_M1.TabIndex = 0
        InputValue7.Name = "Default"
        Me.GaugeContainer_M1.Values.Add(InputValue7)
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Button4, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_H1, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_L1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Lb_M1, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label89, 2, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(178, 19)
        Me.TableLayoutPanel1.TabIndex = 27
        '
        'Button4
        '
        Me.Button4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button4.BackColor = System.Drawing.SystemColors.Control
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(158, 0)
        Me.Button4.Margin = New System.Windows.Forms.Padding(0)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(20, 19)
        Me.Button4.TabIndex = 27
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Lb_H1
        '
        Me.Lb_H1.BackColor = System.Drawing.Color.Transparent
        Me.Lb_H1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_H1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_H1.Location = New System.Drawing.Point(22, 2)
        Me.Lb_H1.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_H1.Name = "Lb_H1"
        Me.Lb_H1.Size = New System.Drawing.Size(16, 15)
        Me.Lb_H1.TabIndex = 5
        Me.Lb_H1.Text = "H"
        Me.Lb_H1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_L1
        '
        Me.Lb_L1.BackColor = System.Drawing.Color.Transparent
        Me.Lb_L1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_L1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_L1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_L1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lb_L1.Location = New System.Drawing.Point(2, 2)
        Me.Lb_L1.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_L1.Name = "Lb_L1"
        Me.Lb_L1.Size = New System.Drawing.Size(16, 15)
        Me.Lb_L1.TabIndex = 4
        Me.Lb_L1.Text = "L"
        Me.Lb_L1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_M1
        '
        Me.Lb_M1.BackColor = System.Drawing.Color.Gray
        Me.Lb_M1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_M1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_M1.ForeColor = System.Drawing.Color.White
        Me.Lb_M1.Location = New System.Drawing.Point(68, 0)
        Me.Lb_M1.Name = "Lb_M1"
        Me.Lb_M1.Size = New System.Drawing.Size(87, 19)
        Me.Lb_M1.TabIndex = 3
        Me.Lb_M1.Text = "Lb_M1"
        Me.Lb_M1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_M1.UseMnemonic = False
        '
        'Label89
        '
        Me.Label89.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label89.Location = New System.Drawing.Point(43, 0)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(19, 19)
        Me.Label89.TabIndex = 28
        Me.Label89.Text = "1"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_M3
        '
        Me.Panel_M3.Controls.Add(Me.GaugeContainer_M3)
        Me.Panel_M3.Controls.Add(Me.TableLayoutPanel5)
        Me.Panel_M3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_M3.Location = New System.Drawing.Point(5, 119)
        Me.Panel_M3.Name = "Panel_M3"
        Me.Panel_M3.Size = New System.Drawing.Size(178, 49)
        Me.Panel_M3.TabIndex = 2
        '
        'GaugeContainer_M3
        '
        Me.GaugeContainer_M3.BackColor = System.Drawing.Color.Gray
        Me.GaugeContainer_M3.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M3.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M3.BackFrame.BorderWidth = 2
        Me.GaugeContainer_M3.BackFrame.FrameWidth = 0!
        Me.GaugeContainer_M3.BackFrame.Shape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.GaugeContainer_M3.BackFrame.Style = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.GaugeContainer_M3.Dock = System.Windows.Forms.DockStyle.Fill
        GaugeLabel12.BackColor = System.Drawing.Color.Transparent
        GaugeLabel12.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        GaugeLabel12.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GaugeLabel12.FontUnit = Dundas.Gauges.WinControl.FontUnit.Percent
        GaugeLabel12.Location.X = 0!
        GaugeLabel12.Location.Y = 0!
        GaugeLabel12.Name = "Label1"
        GaugeLabel12.Parent = ""
        GaugeLabel12.Size.Height = 100.0!
        GaugeLabel12.Size.Width = 100.0!
        GaugeLabel12.Text = ""
        GaugeLabel12.TextAlignment = System.Drawing.ContentAlignment.MiddleRight
        GaugeLabel12.TextColor = System.Drawing.Color.Gold
        Me.GaugeContainer_M3.Labels.Add(GaugeLabel12)
        Me.GaugeContainer_M3.Location = New System.Drawing.Point(0, 19)
        Me.GaugeContainer_M3.Name = "GaugeContainer_M3"
        NumericIndicator19.BackColor = System.Drawing.Color.Transparent
        NumericIndicator19.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        NumericIndicator19.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator19.BorderColor = System.Drawing.Color.Black
        NumericIndicator19.BorderWidth = 0
        NumericIndicator19.DecimalColor = System.Drawing.Color.White
        NumericIndicator19.Decimals = 0
        NumericIndicator19.DigitColor = System.Drawing.Color.White
        NumericIndicator19.Digits = 5
        NumericIndicator19.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NumericIndicator19.Location.X = 0!
        NumericIndicator19.Location.Y = 0!
        NumericIndicator19.Name = "Indicator6"
        NumericIndicator19.Parent = ""
        NumericIndicator19.RefreshRate = 0.0!
        NumericIndicator19.ShowDecimalPoint = True
        NumericIndicator19.ShowLeadingZeros = False
        NumericIndicator19.Size.Height = 99.0!
        NumericIndicator19.Size.Width = 99.0!
        NumericIndicator19.Style = Dundas.Gauges.WinControl.NumericIndicatorStyle.Digital7Segment
        NumericIndicator19.ValueSource = "Default"
        Me.GaugeContainer_M3.NumericIndicators.Add(NumericIndicator19)
        Me.GaugeContainer_M3.RefreshRate = Double.NaN
        Me.GaugeContainer_M3.Size = New System.Drawing.Size(178, 30)
        Me.GaugeContainer_M3.TabIndex = 0
        InputValue8.Name = "Default"
        Me.GaugeContainer_M3.Values.Add(InputValue8)
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 5
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.Label91, 2, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Button10, 4, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Lb_H3, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Lb_L3, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Lb_M3, 3, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel5.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(178, 19)
        Me.TableLayoutPanel5.TabIndex = 28
        '
        'Label91
        '
        Me.Label91.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label91.Location = New System.Drawing.Point(43, 0)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(19, 19)
        Me.Label91.TabIndex = 29
        Me.Label91.Text = "3"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button10
        '
        Me.Button10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button10.BackColor = System.Drawing.SystemColors.Control
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.Image = CType(resources.GetObject("Button10.Image"), System.Drawing.Image)
        Me.Button10.Location = New System.Drawing.Point(158, 0)
        Me.Button10.Margin = New System.Windows.Forms.Padding(0)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(20, 19)
        Me.Button10.TabIndex = 28
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Lb_H3
        '
        Me.Lb_H3.BackColor = System.Drawing.Color.Transparent
        Me.Lb_H3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_H3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_H3.Location = New System.Drawing.Point(22, 2)
        Me.Lb_H3.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_H3.Name = "Lb_H3"
        Me.Lb_H3.Size = New System.Drawing.Size(16, 15)
        Me.Lb_H3.TabIndex = 5
        Me.Lb_H3.Text = "H"
        Me.Lb_H3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_L3
        '
        Me.Lb_L3.BackColor = System.Drawing.Color.Transparent
        Me.Lb_L3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_L3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_L3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_L3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lb_L3.Location = New System.Drawing.Point(2, 2)
        Me.Lb_L3.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_L3.Name = "Lb_L3"
        Me.Lb_L3.Size = New System.Drawing.Size(16, 15)
        Me.Lb_L3.TabIndex = 4
        Me.Lb_L3.Text = "L"
        Me.Lb_L3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_M3
        '
        Me.Lb_M3.BackColor = System.Drawing.Color.Gray
        Me.Lb_M3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_M3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_M3.ForeColor = System.Drawing.Color.White
        Me.Lb_M3.Location = New System.Drawing.Point(68, 0)
        Me.Lb_M3.Name = "Lb_M3"
        Me.Lb_M3.Size = New System.Drawing.Size(87, 19)
        Me.Lb_M3.TabIndex = 1
        Me.Lb_M3.Text = "Lb_M3"
        Me.Lb_M3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_M3.UseMnemonic = False
        '
        'Panel_M4
        '
        Me.Panel_M4.Controls.Add(Me.GaugeContainer_M4)
        Me.Panel_M4.Controls.Add(Me.TableLayoutPanel9)
        Me.Panel_M4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_M4.Location = New System.Drawing.Point(5, 176)
        Me.Panel_M4.Name = "Panel_M4"
        Me.Panel_M4.Size = New System.Drawing.Size(178, 51)
        Me.Panel_M4.TabIndex = 2
        '
        'GaugeContainer_M4
        '
        Me.GaugeContainer_M4.BackColor = System.Drawing.Color.Gray
        Me.GaugeContainer_M4.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M4.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M4.BackFrame.BorderWidth = 2
        Me.GaugeContainer_M4.BackFrame.FrameWidth = 0!
        Me.GaugeContainer_M4.BackFrame.Shape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.GaugeContainer_M4.BackFrame.Style = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.GaugeContainer_M4.Dock = System.Windows.Forms.DockStyle.Fill
        GaugeLabel13.BackColor = System.Drawing.Color.Transparent
        GaugeLabel13.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        GaugeLabel13.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GaugeLabel13.FontUnit = Dundas.Gauges.WinControl.FontUnit.Percent
        GaugeLabel13.Location.X = 0!
        GaugeLabel13.Location.Y = 0!
        GaugeLabel13.Name = "Label1"
        GaugeLabel13.Parent = ""
        GaugeLabel13.Size.Height = 100.0!
        GaugeLabel13.Size.Width = 100.0!
        GaugeLabel13.Text = ""
        GaugeLabel13.TextAlignment = System.Drawing.ContentAlignment.MiddleRight
        GaugeLabel13.TextColor = System.Drawing.Color.Gold
        Me.GaugeContainer_M4.Labels.Add(GaugeLabel13)
        Me.GaugeContainer_M4.Location = New System.Drawing.Point(0, 19)
        Me.GaugeContainer_M4.Name = "GaugeContainer_M4"
        NumericIndicator20.BackColor = System.Drawing.Color.Transparent
        NumericIndicator20.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        NumericIndicator20.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator20.BorderColor = System.Drawing.Color.Black
        NumericIndicator20.BorderWidth = 0
        NumericIndicator20.DecimalColor = System.Drawing.Color.White
        NumericIndicator20.Decimals = 0
        NumericIndicator20.DigitColor = System.Drawing.Color.White
        NumericIndicator20.Digits = 5
        NumericIndicator20.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NumericIndicator20.Location.X = 0!
        NumericIndicator20.Location.Y = 0!
        NumericIndicator20.Name = "Indicator6"
        NumericIndicator20.Parent = ""
        NumericIndicator20.RefreshRate = 0.0!
        NumericIndicator20.ShowDecimalPoint = True
        NumericIndicator20.ShowLeadingZeros = False
        NumericIndicator20.Size.Height = 99.0!
        NumericIndicator20.Size.Width = 99.0!
        NumericIndicator20.Style = Dundas.Gauges.WinControl.NumericIndicatorStyle.Digital7Segment
        NumericIndicator20.ValueSource = "Default"
        Me.GaugeContainer_M4.NumericIndicators.Add(NumericIndicator20)
        Me.GaugeContainer_M4.RefreshRate = Double.NaN
        Me.GaugeContainer_M4.Size = New System.Drawing.Size(178, 32)
        Me.GaugeContainer_M4.TabIndex = 0
        InputValue9.Name = "Default"
        Me.GaugeContainer_M4.Values.Add(InputValue9)
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.ColumnCount = 5
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel9.Controls.Add(Me.Label92, 2, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.Button11, 4, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.Lb_H4, 1, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.Lb_L4, 0, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.Lb_M4, 3, 0)
        Me.TableLayoutPanel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel9.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel9.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.RowCount = 1
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel9.Size = New System.Drawing.Size(178, 19)
        Me.TableLayoutPanel9.TabIndex = 28
        '
        'Label92
        '
        Me.Label92.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label92.Location = New System.Drawing.Point(43, 0)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(19, 19)
        Me.Label92.TabIndex = 29
        Me.Label92.Text = "4"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button11
        '
        Me.Button11.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button11.BackColor = System.Drawing.SystemColors.Control
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button11.Image = CType(resources.GetObject("Button11.Image"), System.Drawing.Image)
        Me.Button11.Location = New System.Drawing.Point(158, 0)
        Me.Button11.Margin = New System.Windows.Forms.Padding(0)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(20, 19)
        Me.Button11.TabIndex = 28
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Lb_H4
        '
        Me.Lb_H4.BackColor = System.Drawing.Color.Transparent
        Me.Lb_H4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_H4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_H4.Location = New System.Drawing.Point(22, 2)
        Me.Lb_H4.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_H4.Name = "Lb_H4"
        Me.Lb_H4.Size = New System.Drawing.Size(16, 15)
        Me.Lb_H4.TabIndex = 5
        Me.Lb_H4.Text = "H"
        Me.Lb_H4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_L4
        '
        Me.Lb_L4.BackColor = System.Drawing.Color.Transparent
        Me.Lb_L4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_L4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_L4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_L4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lb_L4.Location = New System.Drawing.Point(2, 2)
        Me.Lb_L4.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_L4.Name = "Lb_L4"
        Me.Lb_L4.Size = New System.Drawing.Size(16, 15)
        Me.Lb_L4.TabIndex = 4
        Me.Lb_L4.Text = "L"
        Me.Lb_L4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_M4
        '
        Me.Lb_M4.BackColor = System.Drawing.Color.Gray
        Me.Lb_M4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_M4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_M4.ForeColor = System.Drawing.Color.White
        Me.Lb_M4.Location = New System.Drawing.Point(68, 0)
        Me.Lb_M4.Name = "Lb_M4"
        Me.Lb_M4.Size = New System.Drawing.Size(87, 19)
        Me.Lb_M4.TabIndex = 1
        Me.Lb_M4.Text = "Lb_M4"
        Me.Lb_M4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_M4.UseMnemonic = False
        '
        'Panel_M5
        '
        Me.Panel_M5.Controls.Add(Me.GaugeContainer_M5)
        Me.Panel_M5.Controls.Add(Me.TableLayoutPanel6)
        Me.Panel_M5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_M5.Location = New System.Drawing.Point(191, 5)
        Me.Panel_M5.Name = "Panel_M5"
        Me.Panel_M5.Size = New System.Drawing.Size(178, 49)
        Me.Panel_M5.TabIndex = 3
        '
        'GaugeContainer_M5
        '
        Me.GaugeContainer_M5.BackColor = System.Drawing.Color.Gray
        Me.GaugeContainer_M5.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M5.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M5.BackFrame.BorderWidth = 2
        Me.GaugeContainer_M5.BackFrame.FrameWidth = 0!
        Me.GaugeContainer_M5.BackFrame.Shape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.GaugeContainer_M5.BackFrame.Style = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.GaugeContainer_M5.Dock = System.Windows.Forms.DockStyle.Fill
        GaugeLabel14.BackColor = System.Drawing.Color.Transparent
        GaugeLabel14.BackGradientEndColor = System.Drawing.SystemColors.ActiveCaptionText
        GaugeLabel14.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Bold)
        GaugeLabel14.FontUnit = Dundas.Gauges.WinControl.FontUnit.Percent
        GaugeLabel14.Location.X = 0!
        GaugeLabel14.Location.Y = 0!
        GaugeLabel14.Name = "Label1"
        GaugeLabel14.Parent = ""
        GaugeLabel14.Selected = True
        GaugeLabel14.Size.Height = 100.0!
        GaugeLabel14.Size.Width = 100.0!
        GaugeLabel14.Text = ""
        GaugeLabel14.TextAlignment = System.Drawing.ContentAlignment.MiddleRight
        GaugeLabel14.TextColor = System.Drawing.Color.Gold
        Me.GaugeContainer_M5.Labels.Add(GaugeLabel14)
        Me.GaugeContainer_M5.Location = New System.Drawing.Point(0, 19)
        Me.GaugeContainer_M5.Name = "GaugeContainer_M5"
        NumericIndicator21.BackColor = System.Drawing.Color.Transparent
        NumericIndicator21.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        NumericIndicator21.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator21.BorderColor = System.Drawing.Color.Black
        NumericIndicator21.BorderWidth = 0
        NumericIndicator21.DecimalColor = System.Drawing.Color.White
        NumericIndicator21.Decimals = 0
        NumericIndicator21.DigitColor = System.Drawing.Color.White
        NumericIndicator21.Digits = 5
        NumericIndicator21.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NumericIndicator21.Location.X = 0!
        NumericIndicator21.Location.Y = 0!
        NumericIndicator21.Name = "Indicator6"
        NumericIndicator21.Parent = ""
        NumericIndicator21.RefreshRate = 0.0!
        NumericIndicator21.ShowDecimalPoint = True
        NumericIndicator21.ShowLeadingZeros = False
        NumericIndicator21.Size.Height = 99.0!
        NumericIndicator21.Size.Width = 99.0!
        NumericIndicator21.Style = Dundas.Gauges.WinControl.NumericIndicatorStyle.Digital7Segment
        NumericIndicator21.ValueSource = "Default"
        Me.GaugeContainer_M5.NumericIndicators.Add(NumericIndicator21)
        Me.GaugeContainer_M5.RefreshRate = Double.NaN
        Me.GaugeContainer_M5.Size = New System.Drawing.Size(178, 30)
        Me.GaugeContainer_M5.TabIndex = 0
        InputValue10.Name = "Default"
        Me.GaugeContainer_M5.Values.Add(InputValue10)
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 5
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    End Sub

End Class
