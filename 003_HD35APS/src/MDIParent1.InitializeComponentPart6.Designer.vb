Partial Class MDIParent1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDIParent1))
        Dim GaugeLabel119 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel()
        Dim NumericIndicator119 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator()
        Dim InputValue119 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Dim GaugeLabel120 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel()
        Dim NumericIndicator120 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator()
        Dim InputValue120 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Dim GaugeLabel121 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel()
        Dim NumericIndicator121 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator()
        Dim InputValue121 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Dim GaugeLabel122 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel()
        Dim NumericIndicator122 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator()
        Dim InputValue122 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Dim GaugeLabel123 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel()
        Dim NumericIndicator123 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator()
        Dim InputValue123 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Dim GaugeLabel124 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel()
        Dim NumericIndicator124 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator()
        Dim InputValue124 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Dim GaugeLabel125 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel()
        Dim NumericIndicator125 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator()
        Dim InputValue125 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        '
        'GaugeLabel119
        '
        GaugeLabel119.BackColor = System.Drawing.Color.Transparent
        GaugeLabel119.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        GaugeLabel119.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Bold)
        GaugeLabel119.FontUnit = Dundas.Gauges.WinControl.FontUnit.Percent
        GaugeLabel119.Location.X = 0!
        GaugeLabel119.Location.Y = 0!
        GaugeLabel119.Name = "Label1"
        GaugeLabel119.Parent = ""
        GaugeLabel119.Selected = True
        GaugeLabel119.Size.Height = 100!
        GaugeLabel119.Size.Width = 100!
        GaugeLabel119.Text = ""
        GaugeLabel119.TextAlignment = System.Drawing.ContentAlignment.MiddleRight
        GaugeLabel119.TextColor = System.Drawing.Color.Gold
        GaugeContainer_M22.Labels.Add(GaugeLabel119)
        GaugeContainer_M22.Location = New System.Drawing.Point(0, 19)
        GaugeContainer_M22.Name = "GaugeContainer_M22"
        NumericIndicator119.BackColor = System.Drawing.Color.Transparent
        NumericIndicator119.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        NumericIndicator119.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator119.BorderColor = System.Drawing.Color.Black
        NumericIndicator119.BorderWidth = 0
        NumericIndicator119.DecimalColor = System.Drawing.Color.White
        NumericIndicator119.Decimals = 0
        NumericIndicator119.DigitColor = System.Drawing.Color.White
        NumericIndicator119.Digits = 5
        NumericIndicator119.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NumericIndicator119.Location.X = 0!
        NumericIndicator119.Location.Y = 0!
        NumericIndicator119.Name = "Indicator6"
        NumericIndicator119.Parent = ""
        NumericIndicator119.RefreshRate = 0!
        NumericIndicator119.ShowDecimalPoint = True
        NumericIndicator119.ShowLeadingZeros = False
        NumericIndicator119.Size.Height = 99!
        NumericIndicator119.Size.Width = 99!
        NumericIndicator119.Style = Dundas.Gauges.WinControl.NumericIndicatorStyle.Digital7Segment
        NumericIndicator119.ValueSource = "Default"
        GaugeContainer_M22.NumericIndicators.Add(NumericIndicator119)
        GaugeContainer_M22.RefreshRate = Double.NaN
        GaugeContainer_M22.Size = New System.Drawing.Size(179, 30)
        GaugeContainer_M22.TabIndex = 0
        InputValue119.Name = "Default"
        GaugeContainer_M22.Values.Add(InputValue119)
        '
        'TableLayoutPanel24
        '
        Me.TableLayoutPanel24.ColumnCount = 5
        Me.TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel24.Controls.Add(Me.Label86, 2, 0)
        Me.TableLayoutPanel24.Controls.Add(Me.Button22, 4, 0)
        Me.TableLayoutPanel24.Controls.Add(Me.Lb_H22, 1, 0)
        Me.TableLayoutPanel24.Controls.Add(Me.Lb_L22, 0, 0)
        Me.TableLayoutPanel24.Controls.Add(Me.Lb_M22, 3, 0)
        Me.TableLayoutPanel24.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel24.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel24.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel24.Name = "TableLayoutPanel24"
        Me.TableLayoutPanel24.RowCount = 1
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel24.Size = New System.Drawing.Size(179, 19)
        Me.TableLayoutPanel24.TabIndex = 28
        '
        'Label86
        '
        Me.Label86.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label86.Location = New System.Drawing.Point(43, 0)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(19, 19)
        Me.Label86.TabIndex = 29
        Me.Label86.Text = "22"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button22
        '
        Me.Button22.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button22.BackColor = System.Drawing.SystemColors.Control
        Me.Button22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button22.Image = CType(resources.GetObject("Button22.Image"), System.Drawing.Image)
        Me.Button22.Location = New System.Drawing.Point(159, 0)
        Me.Button22.Margin = New System.Windows.Forms.Padding(0)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(20, 19)
        Me.Button22.TabIndex = 28
        Me.Button22.UseVisualStyleBackColor = False
        '
        'Lb_H22
        '
        Me.Lb_H22.BackColor = System.Drawing.Color.Transparent
        Me.Lb_H22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_H22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_H22.Location = New System.Drawing.Point(22, 2)
        Me.Lb_H22.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_H22.Name = "Lb_H22"
        Me.Lb_H22.Size = New System.Drawing.Size(16, 15)
        Me.Lb_H22.TabIndex = 5
        Me.Lb_H22.Text = "H"
        Me.Lb_H22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_L22
        '
        Me.Lb_L22.BackColor = System.Drawing.Color.Transparent
        Me.Lb_L22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_L22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_L22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_L22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lb_L22.Location = New System.Drawing.Point(2, 2)
        Me.Lb_L22.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_L22.Name = "Lb_L22"
        Me.Lb_L22.Size = New System.Drawing.Size(16, 15)
        Me.Lb_L22.TabIndex = 4
        Me.Lb_L22.Text = "L"
        Me.Lb_L22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_M22
        '
        Me.Lb_M22.BackColor = System.Drawing.Color.Gray
        Me.Lb_M22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_M22.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_M22.ForeColor = System.Drawing.Color.White
        Me.Lb_M22.Location = New System.Drawing.Point(68, 0)
        Me.Lb_M22.Name = "Lb_M22"
        Me.Lb_M22.Size = New System.Drawing.Size(88, 19)
        Me.Lb_M22.TabIndex = 1
        Me.Lb_M22.Text = "Lb_M22"
        Me.Lb_M22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_M22.UseMnemonic = False
        '
        'Panel_M21
        '
        Me.Panel_M21.Controls.Add(Me.GaugeContainer_M21)
        Me.Panel_M21.Controls.Add(Me.TableLayoutPanel25)
        Me.Panel_M21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_M21.Location = New System.Drawing.Point(377, 5)
        Me.Panel_M21.Name = "Panel_M21"
        Me.Panel_M21.Size = New System.Drawing.Size(179, 49)
        Me.Panel_M21.TabIndex = 27
        '
        'GaugeContainer_M21
        '
        Me.GaugeContainer_M21.BackColor = System.Drawing.Color.Gray
        Me.GaugeContainer_M21.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M21.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M21.BackFrame.BorderWidth = 2
        Me.GaugeContainer_M21.BackFrame.FrameWidth = 0!
        Me.GaugeContainer_M21.BackFrame.Shape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.GaugeContainer_M21.BackFrame.Style = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.GaugeContainer_M21.Dock = System.Windows.Forms.DockStyle.Fill
        GaugeLabel120.BackColor = System.Drawing.Color.Transparent
        GaugeLabel120.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        GaugeLabel120.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Bold)
        GaugeLabel120.FontUnit = Dundas.Gauges.WinControl.FontUnit.Percent
        GaugeLabel120.Location.X = 0!
        GaugeLabel120.Location.Y = 0!
        GaugeLabel120.Name = "Label1"
        GaugeLabel120.Parent = ""
        GaugeLabel120.Selected = True
        GaugeLabel120.Size.Height = 100!
        GaugeLabel120.Size.Width = 100!
        GaugeLabel120.Text = ""
        GaugeLabel120.TextAlignment = System.Drawing.ContentAlignment.MiddleRight
        GaugeLabel120.TextColor = System.Drawing.Color.Gold
        GaugeContainer_M21.Labels.Add(GaugeLabel120)
        Me.GaugeContainer_M21.Location = New System.Drawing.Point(0, 19)
        Me.GaugeContainer_M21.Name = "GaugeContainer_M21"
        NumericIndicator120.BackColor = System.Drawing.Color.Transparent
        NumericIndicator120.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        NumericIndicator120.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator120.BorderColor = System.Drawing.Color.Black
        NumericIndicator120.BorderWidth = 0
        NumericIndicator120.DecimalColor = System.Drawing.Color.White
        NumericIndicator120.Decimals = 0
        NumericIndicator120.DigitColor = System.Drawing.Color.White
        NumericIndicator120.Digits = 5
        NumericIndicator120.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NumericIndicator120.Location.X = 0!
        NumericIndicator120.Location.Y = 0!
        NumericIndicator120.Name = "Indicator6"
        NumericIndicator120.Parent = ""
        NumericIndicator120.RefreshRate = 0!
        NumericIndicator120.ShowDecimalPoint = True
        NumericIndicator120.ShowLeadingZeros = False
        NumericIndicator120.Size.Height = 99!
        NumericIndicator120.Size.Width = 99!
        NumericIndicator120.Style = Dundas.Gauges.WinControl.NumericIndicatorStyle.Digital7Segment
        NumericIndicator120.ValueSource = "Default"
        GaugeContainer_M21.NumericIndicators.Add(NumericIndicator120)
        GaugeContainer_M21.RefreshRate = Double.NaN
        GaugeContainer_M21.Size = New System.Drawing.Size(179, 30)
        GaugeContainer_M21.TabIndex = 0
        InputValue120.Name = "Default"
        GaugeContainer_M21.Values.Add(InputValue120)
        '
        'TableLayoutPanel25
        '
        Me.TableLayoutPanel25.ColumnCount = 5
        Me.TableLayoutPanel25.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel25.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel25.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel25.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel25.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel25.Controls.Add(Me.Label106, 2, 0)
        Me.TableLayoutPanel25.Controls.Add(Me.Button23, 4, 0)
        Me.TableLayoutPanel25.Controls.Add(Me.Lb_H21, 1, 0)
        Me.TableLayoutPanel25.Controls.Add(Me.Lb_L21, 0, 0)
        Me.TableLayoutPanel25.Controls.Add(Me.Lb_M21, 3, 0)
        Me.TableLayoutPanel25.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel25.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel25.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel25.Name = "TableLayoutPanel25"
        Me.TableLayoutPanel25.RowCount = 1
        Me.TableLayoutPanel25.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel25.Size = New System.Drawing.Size(179, 19)
        Me.TableLayoutPanel25.TabIndex = 28
        '
        'Label106
        '
        Me.Label106.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label106.Location = New System.Drawing.Point(43, 0)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(19, 19)
        Me.Label106.TabIndex = 29
        Me.Label106.Text = "21"
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button23
        '
        Me.Button23.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button23.BackColor = System.Drawing.SystemColors.Control
        Me.Button23.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button23.Image = CType(resources.GetObject("Button23.Image"), System.Drawing.Image)
        Me.Button23.Location = New System.Drawing.Point(159, 0)
        Me.Button23.Margin = New System.Windows.Forms.Padding(0)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(20, 19)
        Me.Button23.TabIndex = 28
        Me.Button23.UseVisualStyleBackColor = False
        '
        'Lb_H21
        '
        Me.Lb_H21.BackColor = System.Drawing.Color.Transparent
        Me.Lb_H21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_H21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_H21.Location = New System.Drawing.Point(22, 2)
        Me.Lb_H21.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_H21.Name = "Lb_H21"
        Me.Lb_H21.Size = New System.Drawing.Size(16, 15)
        Me.Lb_H21.TabIndex = 5
        Me.Lb_H21.Text = "H"
        Me.Lb_H21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_L21
        '
        Me.Lb_L21.BackColor = System.Drawing.Color.Transparent
        Me.Lb_L21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_L21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_L21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_L21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lb_L21.Location = New System.Drawing.Point(2, 2)
        Me.Lb_L21.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_L21.Name = "Lb_L21"
        Me.Lb_L21.Size = New System.Drawing.Size(16, 15)
        Me.Lb_L21.TabIndex = 4
        Me.Lb_L21.Text = "L"
        Me.Lb_L21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_M21
        '
        Me.Lb_M21.BackColor = System.Drawing.Color.Gray
        Me.Lb_M21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_M21.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_M21.ForeColor = System.Drawing.Color.White
        Me.Lb_M21.Location = New System.Drawing.Point(68, 0)
        Me.Lb_M21.Name = "Lb_M21"
        Me.Lb_M21.Size = New System.Drawing.Size(88, 19)
        Me.Lb_M21.TabIndex = 1
        Me.Lb_M21.Text = "Lb_M21"
        Me.Lb_M21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_M21.UseMnemonic = False
        '
        'Panel_M20
        '
        Me.Panel_M20.Controls.Add(Me.GaugeContainer_M20)
        Me.Panel_M20.Controls.Add(Me.TableLayoutPanel26)
        Me.Panel_M20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_M20.Location = New System.Drawing.Point(191, 176)
        Me.Panel_M20.Name = "Panel_M20"
        Me.Panel_M20.Size = New System.Drawing.Size(178, 51)
        Me.Panel_M20.TabIndex = 42
        '
        'GaugeContainer_M20
        '
        Me.GaugeContainer_M20.BackColor = System.Drawing.Color.Gray
        Me.GaugeContainer_M20.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M20.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M20.BackFrame.BorderWidth = 2
        Me.GaugeContainer_M20.BackFrame.FrameWidth = 0!
        Me.GaugeContainer_M20.BackFrame.Shape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.GaugeContainer_M20.BackFrame.Style = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.GaugeContainer_M20.Dock = System.Windows.Forms.DockStyle.Fill
        GaugeLabel121.BackColor = System.Drawing.Color.Transparent
        GaugeLabel121.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        GaugeLabel121.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Bold)
        GaugeLabel121.FontUnit = Dundas.Gauges.WinControl.FontUnit.Percent
        GaugeLabel121.Location.X = 0!
        GaugeLabel121.Location.Y = 0!
        GaugeLabel121.Name = "Label1"
        GaugeLabel121.Parent = ""
        GaugeLabel121.Selected = True
        GaugeLabel121.Size.Height = 100!
        GaugeLabel121.Size.Width = 100!
        GaugeLabel121.Text = ""
        GaugeLabel121.TextAlignment = System.Drawing.ContentAlignment.MiddleRight
        GaugeLabel121.TextColor = System.Drawing.Color.Gold
        GaugeContainer_M20.Labels.Add(GaugeLabel121)
        Me.GaugeContainer_M20.Location = New System.Drawing.Point(0, 19)
        Me.GaugeContainer_M20.Name = "GaugeContainer_M20"
        NumericIndicator121.BackColor = System.Drawing.Color.Transparent
        NumericIndicator121.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        NumericIndicator121.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator121.BorderColor = System.Drawing.Color.Black
        NumericIndicator121.BorderWidth = 0
        NumericIndicator121.DecimalColor = System.Drawing.Color.White
        NumericIndicator121.Decimals = 0
        NumericIndicator121.DigitColor = System.Drawing.Color.White
        NumericIndicator121.Digits = 5
        NumericIndicator121.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NumericIndicator121.Location.X = 0!
        NumericIndicator121.Location.Y = 0!
        NumericIndicator121.Name = "Indicator6"
        NumericIndicator121.Parent = ""
        NumericIndicator121.RefreshRate = 0!
        NumericIndicator121.ShowDecimalPoint = True
        NumericIndicator121.ShowLeadingZeros = False
        NumericIndicator121.Size.Height = 99!
        NumericIndicator121.Size.Width = 99!
        NumericIndicator121.Style = Dundas.Gauges.WinControl.NumericIndicatorStyle.Digital7Segment
        NumericIndicator121.ValueSource = "Default"
        GaugeContainer_M20.NumericIndicators.Add(NumericIndicator121)
        GaugeContainer_M20.RefreshRate = Double.NaN
        GaugeContainer_M20.Size = New System.Drawing.Size(178, 32)
        GaugeContainer_M20.TabIndex = 0
        InputValue121.Name = "Default"
        GaugeContainer_M20.Values.Add(InputValue121)
        '
        'TableLayoutPanel26
        '
        Me.TableLayoutPanel26.ColumnCount = 5
        Me.TableLayoutPanel26.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel26.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel26.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel26.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel26.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel26.Controls.Add(Me.Label110, 2, 0)
        Me.TableLayoutPanel26.Controls.Add(Me.Button24, 4, 0)
        Me.TableLayoutPanel26.Controls.Add(Me.Lb_H20, 1, 0)
        Me.TableLayoutPanel26.Controls.Add(Me.Lb_L20, 0, 0)
        Me.TableLayoutPanel26.Controls.Add(Me.Lb_M20, 3, 0)
        Me.TableLayoutPanel26.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel26.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel26.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel26.Name = "TableLayoutPanel26"
        Me.TableLayoutPanel26.RowCount = 1
        Me.TableLayoutPanel26.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel26.Size = New System.Drawing.Size(178, 19)
        Me.TableLayoutPanel26.TabIndex = 28
        '
        'Label110
        '
        Me.Label110.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label110.Location = New System.Drawing.Point(43, 0)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(19, 19)
        Me.Label110.TabIndex = 29
        Me.Label110.Text = "20"
        Me.Label110.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button24
        '
        Me.Button24.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button24.BackColor = System.Drawing.SystemColors.Control
        Me.Button24.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button24.Image = CType(resources.GetObject("Button24.Image"), System.Drawing.Image)
        Me.Button24.Location = New System.Drawing.Point(158, 0)
        Me.Button24.Margin = New System.Windows.Forms.Padding(0)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(20, 19)
        Me.Button24.TabIndex = 28
        Me.Button24.UseVisualStyleBackColor = False
        '
        'Lb_H20
        '
        Me.Lb_H20.BackColor = System.Drawing.Color.Transparent
        Me.Lb_H20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_H20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_H20.Location = New System.Drawing.Point(22, 2)
        Me.Lb_H20.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_H20.Name = "Lb_H20"
        Me.Lb_H20.Size = New System.Drawing.Size(16, 15)
        Me.Lb_H20.TabIndex = 5
        Me.Lb_H20.Text = "H"
        Me.Lb_H20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_L20
        '
        Me.Lb_L20.BackColor = System.Drawing.Color.Transparent
        Me.Lb_L20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_L20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_L20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_L20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lb_L20.Location = New System.Drawing.Point(2, 2)
        Me.Lb_L20.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_L20.Name = "Lb_L20"
        Me.Lb_L20.Size = New System.Drawing.Size(16, 15)
        Me.Lb_L20.TabIndex = 4
        Me.Lb_L20.Text = "L"
        Me.Lb_L20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_M20
        '
        Me.Lb_M20.BackColor = System.Drawing.Color.Gray
        Me.Lb_M20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_M20.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_M20.ForeColor = System.Drawing.Color.White
        Me.Lb_M20.Location = New System.Drawing.Point(68, 0)
        Me.Lb_M20.Name = "Lb_M20"
        Me.Lb_M20.Size = New System.Drawing.Size(87, 19)
        Me.Lb_M20.TabIndex = 1
        Me.Lb_M20.Text = "Lb_M20"
        Me.Lb_M20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_M20.UseMnemonic = False
        '
        'Panel_M14
        '
        Me.Panel_M14.Controls.Add(Me.GaugeContainer_M14)
        Me.Panel_M14.Controls.Add(Me.TableLayoutPanel27)
        Me.Panel_M14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_M14.Location = New System.Drawing.Point(5, 62)
        Me.Panel_M14.Name = "Panel_M14"
        Me.Panel_M14.Size = New System.Drawing.Size(178, 49)
        Me.Panel_M14.TabIndex = 1
        '
        'GaugeContainer_M14
        '
        Me.GaugeContainer_M14.BackColor = System.Drawing.Color.Gray
        Me.GaugeContainer_M14.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M14.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M14.BackFrame.BorderWidth = 2
        Me.GaugeContainer_M14.BackFrame.FrameWidth = 0!
        Me.GaugeContainer_M14.BackFrame.Shape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.GaugeContainer_M14.BackFrame.Style = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.GaugeContainer_M14.Dock = System.Windows.Forms.DockStyle.Fill
        GaugeLabel122.BackColor = System.Drawing.Color.Transparent
        GaugeLabel122.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        GaugeLabel122.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GaugeLabel122.FontUnit = Dundas.Gauges.WinControl.FontUnit.Percent
        GaugeLabel122.Location.X = 0!
        GaugeLabel122.Location.Y = 0!
        GaugeLabel122.Name = "Label1"
        GaugeLabel122.Parent = ""
        GaugeLabel122.Size.Height = 100!
        GaugeLabel122.Size.Width = 100!
        GaugeLabel122.Text = ""
        GaugeLabel122.TextAlignment = System.Drawing.ContentAlignment.MiddleRight
        GaugeLabel122.TextColor = System.Drawing.Color.Gold
        GaugeContainer_M14.Labels.Add(GaugeLabel122)
        Me.GaugeContainer_M14.Location = New System.Drawing.Point(0, 19)
        Me.GaugeContainer_M14.Name = "GaugeContainer_M14"
        NumericIndicator122.BackColor = System.Drawing.Color.Transparent
        NumericIndicator122.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        NumericIndicator122.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator122.BorderColor = System.Drawing.Color.Black
        NumericIndicator122.BorderWidth = 0
        NumericIndicator122.DecimalColor = System.Drawing.Color.White
        NumericIndicator122.Decimals = 0
        NumericIndicator122.DigitColor = System.Drawing.Color.White
        NumericIndicator122.Digits = 5
        NumericIndicator122.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NumericIndicator122.Location.X = 0!
        NumericIndicator122.Location.Y = 0!
        NumericIndicator122.Name = "Indicator6"
        NumericIndicator122.Parent = ""
        NumericIndicator122.RefreshRate = 0!
        NumericIndicator122.ShowDecimalPoint = True
        NumericIndicator122.ShowLeadingZeros = False
        NumericIndicator122.Size.Height = 99!
        NumericIndicator122.Size.Width = 99!
        NumericIndicator122.Style = Dundas.Gauges.WinControl.NumericIndicatorStyle.Digital7Segment
        NumericIndicator122.ValueSource = "Default"
        GaugeContainer_M14.NumericIndicators.Add(NumericIndicator122)
        GaugeContainer_M14.RefreshRate = Double.NaN
        GaugeContainer_M14.Size = New System.Drawing.Size(178, 30)
        GaugeContainer_M14.TabIndex = 0
        InputValue122.Name = "Default"
        GaugeContainer_M14.Values.Add(InputValue122)
        '
        'TableLayoutPanel27
        '
        Me.TableLayoutPanel27.ColumnCount = 5
        Me.TableLayoutPanel27.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel27.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel27.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel27.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel27.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel27.Controls.Add(Me.Label114, 2, 0)
        Me.TableLayoutPanel27.Controls.Add(Me.Button25, 4, 0)
        Me.TableLayoutPanel27.Controls.Add(Me.Lb_H14, 1, 0)
        Me.TableLayoutPanel27.Controls.Add(Me.Lb_L14, 0, 0)
        Me.TableLayoutPanel27.Controls.Add(Me.Lb_M14, 3, 0)
        Me.TableLayoutPanel27.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel27.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel27.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel27.Name = "TableLayoutPanel27"
        Me.TableLayoutPanel27.RowCount = 1
        Me.TableLayoutPanel27.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel27.Size = New System.Drawing.Size(178, 19)
        Me.TableLayoutPanel27.TabIndex = 28
        '
        'Label114
        '
        Me.Label114.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label114.Location = New System.Drawing.Point(43, 0)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(19, 19)
        Me.Label114.TabIndex = 29
        Me.Label114.Text = "14"
        Me.Label114.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button25
        '
        Me.Button25.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button25.BackColor = System.Drawing.SystemColors.Control
        Me.Button25.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button25.Image = CType(resources.GetObject("Button25.Image"), System.Drawing.Image)
        Me.Button25.Location = New System.Drawing.Point(158, 0)
        Me.Button25.Margin = New System.Windows.Forms.Padding(0)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(20, 19)
        Me.Button25.TabIndex = 42
        Me.Button25.UseVisualStyleBackColor = False
        '
        'Lb_H14
        '
        Me.Lb_H14.BackColor = System.Drawing.Color.Transparent
        Me.Lb_H14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_H14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_H14.Location = New System.Drawing.Point(22, 2)
        Me.Lb_H14.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_H14.Name = "Lb_H14"
        Me.Lb_H14.Size = New System.Drawing.Size(16, 15)
        Me.Lb_H14.TabIndex = 5
        Me.Lb_H14.Text = "H"
        Me.Lb_H14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_L14
        '
        Me.Lb_L14.BackColor = System.Drawing.Color.Transparent
        Me.Lb_L14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_L14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_L14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_L14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lb_L14.Location = New System.Drawing.Point(2, 2)
        Me.Lb_L14.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_L14.Name = "Lb_L14"
        Me.Lb_L14.Size = New System.Drawing.Size(16, 15)
        Me.Lb_L14.TabIndex = 4
        Me.Lb_L14.Text = "L"
        Me.Lb_L14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_M14
        '
        Me.Lb_M14.BackColor = System.Drawing.Color.Gray
        Me.Lb_M14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_M14.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_M14.ForeColor = System.Drawing.Color.White
        Me.Lb_M14.Location = New System.Drawing.Point(68, 0)
        Me.Lb_M14.Name = "Lb_M14"
        Me.Lb_M14.Size = New System.Drawing.Size(87, 19)
        Me.Lb_M14.TabIndex = 1
        Me.Lb_M14.Text = "Lb_M14"
        Me.Lb_M14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_M14.UseMnemonic = False
        '
        'Panel_M13
        '
        Me.Panel_M13.Controls.Add(Me.GaugeContainer_M13)
        Me.Panel_M13.Controls.Add(Me.TableLayoutPanel28)
        Me.Panel_M13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_M13.Location = New System.Drawing.Point(5, 5)
        Me.Panel_M13.Name = "Panel_M13"
        Me.Panel_M13.Size = New System.Drawing.Size(178, 49)
        Me.Panel_M13.TabIndex = 4
        '
        'GaugeContainer_M13
        '
        Me.GaugeContainer_M13.BackColor = System.Drawing.Color.Gray
        Me.GaugeContainer_M13.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M13.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M13.BackFrame.BorderWidth = 2
        Me.GaugeContainer_M13.BackFrame.FrameWidth = 0!
        Me.GaugeContainer_M13.BackFrame.Shape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.GaugeContainer_M13.BackFrame.Style = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.GaugeContainer_M13.Dock = System.Windows.Forms.DockStyle.Fill
        GaugeLabel123.BackColor = System.Drawing.Color.Transparent
        GaugeLabel123.BackGradientEndColor = System.Drawing.Color.Empty
        GaugeLabel123.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Bold)
        GaugeLabel123.FontUnit = Dundas.Gauges.WinControl.FontUnit.Percent
        GaugeLabel123.Location.X = 0!
        GaugeLabel123.Location.Y = 0!
        GaugeLabel123.Name = "Label1"
        GaugeLabel123.Parent = ""
        GaugeLabel123.Size.Height = 100!
        GaugeLabel123.Size.Width = 100!
        GaugeLabel123.Text = ""
        GaugeLabel123.TextAlignment = System.Drawing.ContentAlignment.MiddleRight
        GaugeLabel123.TextColor = System.Drawing.Color.Gold
        GaugeContainer_M13.Labels.Add(GaugeLabel123)
        Me.GaugeContainer_M13.Location = New System.Drawing.Point(0, 19)
        Me.GaugeContainer_M13.Name = "GaugeContainer_M13"
        NumericIndicator123.BackColor = System.Drawing.Color.Transparent
        NumericIndicator123.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        NumericIndicator123.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator123.BorderColor = System.Drawing.Color.Black
        NumericIndicator123.BorderWidth = 0
        NumericIndicator123.DecimalColor = System.Drawing.Color.White
        NumericIndicator123.Decimals = 0
        NumericIndicator123.DigitColor = System.Drawing.Color.White
        NumericIndicator123.Digits = 5
        NumericIndicator123.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NumericIndicator123.Location.X = 0!
        NumericIndicator123.Location.Y = 0!
        NumericIndicator123.Name = "Indicator6"
        NumericIndicator123.Parent = ""
        NumericIndicator123.RefreshRate = 0!
        NumericIndicator123.ShowDecimalPoint = True
        NumericIndicator123.ShowLeadingZeros = False
        NumericIndicator123.Size.Height = 99!
        NumericIndicator123.Size.Width = 99!
        NumericIndicator123.Style = Dundas.Gauges.WinControl.NumericIndicatorStyle.Digital7Segment
        NumericIndicator123.ValueSource = "Default"
        GaugeContainer_M13.NumericIndicators.Add(NumericIndicator123)
        GaugeContainer_M13.RefreshRate = Double.NaN
        GaugeContainer_M13.Size = New System.Drawing.Size(178, 30)
        GaugeContainer_M13.TabIndex = 0
        InputValue123.Name = "Default"
        GaugeContainer_M13.Values.Add(InputValue123)
        '
        'TableLayoutPanel28
        '
        Me.TableLayoutPanel28.ColumnCount = 5
        Me.TableLayoutPanel28.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel28.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel28.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel28.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel28.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel28.Controls.Add(Me.Button26, 4, 0)
        Me.TableLayoutPanel28.Controls.Add(Me.Lb_H13, 1, 0)
        Me.TableLayoutPanel28.Controls.Add(Me.Lb_L13, 0, 0)
        Me.TableLayoutPanel28.Controls.Add(Me.Lb_M13, 3, 0)
        Me.TableLayoutPanel28.Controls.Add(Me.Label121, 2, 0)
        Me.TableLayoutPanel28.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel28.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel28.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel28.Name = "TableLayoutPanel28"
        Me.TableLayoutPanel28.RowCount = 1
        Me.TableLayoutPanel28.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel28.Size = New System.Drawing.Size(178, 19)
        Me.TableLayoutPanel28.TabIndex = 27
        '
        'Button26
        '
        Me.Button26.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button26.BackColor = System.Drawing.SystemColors.Control
        Me.Button26.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button26.Image = CType(resources.GetObject("Button26.Image"), System.Drawing.Image)
        Me.Button26.Location = New System.Drawing.Point(158, 0)
        Me.Button26.Margin = New System.Windows.Forms.Padding(0)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(20, 19)
        Me.Button26.TabIndex = 27
        Me.Button26.UseVisualStyleBackColor = False
        '
        'Lb_H13
        '
        Me.Lb_H13.BackColor = System.Drawing.Color.Transparent
        Me.Lb_H13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_H13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_H13.Location = New System.Drawing.Point(22, 2)
        Me.Lb_H13.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_H13.Name = "Lb_H13"
        Me.Lb_H13.Size = New System.Drawing.Size(16, 15)
        Me.Lb_H13.TabIndex = 5
        Me.Lb_H13.Text = "H"
        Me.Lb_H13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_L13
        '
        Me.Lb_L13.BackColor = System.Drawing.Color.Transparent
        Me.Lb_L13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_L13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_L13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_L13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lb_L13.Location = New System.Drawing.Point(2, 2)
        Me.Lb_L13.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_L13.Name = "Lb_L13"
        Me.Lb_L13.Size = New System.Drawing.Size(16, 15)
        Me.Lb_L13.TabIndex = 4
        Me.Lb_L13.Text = "L"
        Me.Lb_L13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_M13
        '
        Me.Lb_M13.BackColor = System.Drawing.Color.Gray
        Me.Lb_M13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_M13.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_M13.ForeColor = System.Drawing.Color.White
        Me.Lb_M13.Location = New System.Drawing.Point(68, 0)
        Me.Lb_M13.Name = "Lb_M13"
        Me.Lb_M13.Size = New System.Drawing.Size(87, 19)
        Me.Lb_M13.TabIndex = 3
        Me.Lb_M13.Text = "Lb_M13"
        Me.Lb_M13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_M13.UseMnemonic = False
        '
        'Label121
        '
        Me.Label121.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label121.Location = New System.Drawing.Point(43, 0)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(19, 19)
        Me.Label121.TabIndex = 28
        Me.Label121.Text = "13"
        Me.Label121.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_M15
        '
        Me.Panel_M15.Controls.Add(Me.GaugeContainer_M15)
        Me.Panel_M15.Controls.Add(Me.TableLayoutPanel29)
        Me.Panel_M15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_M15.Location = New System.Drawing.Point(5, 119)
        Me.Panel_M15.Name = "Panel_M15"
        Me.Panel_M15.Size = New System.Drawing.Size(178, 49)
        Me.Panel_M15.TabIndex = 2
        '
        'GaugeContainer_M15
        '
        Me.GaugeContainer_M15.BackColor = System.Drawing.Color.Gray
        Me.GaugeContainer_M15.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M15.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M15.BackFrame.BorderWidth = 2
        Me.GaugeContainer_M15.BackFrame.FrameWidth = 0!
        Me.GaugeContainer_M15.BackFrame.Shape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.GaugeContainer_M15.BackFrame.Style = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.GaugeContainer_M15.Dock = System.Windows.Forms.DockStyle.Fill
        GaugeLabel124.BackColor = System.Drawing.Color.Transparent
        GaugeLabel124.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        GaugeLabel124.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GaugeLabel124.FontUnit = Dundas.Gauges.WinControl.FontUnit.Percent
        GaugeLabel124.Location.X = 0!
        GaugeLabel124.Location.Y = 0!
        GaugeLabel124.Name = "Label1"
        GaugeLabel124.Parent = ""
        GaugeLabel124.Size.Height = 100!
        GaugeLabel124.Size.Width = 100!
        GaugeLabel124.Text = ""
        GaugeLabel124.TextAlignment = System.Drawing.ContentAlignment.MiddleRight
        GaugeLabel124.TextColor = System.Drawing.Color.Gold
        GaugeContainer_M15.Labels.Add(GaugeLabel124)
        Me.GaugeContainer_M15.Location = New System.Drawing.Point(0, 19)
        Me.GaugeContainer_M15.Name = "GaugeContainer_M15"
        NumericIndicator124.BackColor = System.Drawing.Color.Transparent
        NumericIndicator124.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        NumericIndicator124.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator124.BorderColor = System.Drawing.Color.Black
        NumericIndicator124.BorderWidth = 0
        NumericIndicator124.DecimalColor = System.Drawing.Color.White
        NumericIndicator124.Decimals = 0
        NumericIndicator124.DigitColor = System.Drawing.Color.White
        NumericIndicator124.Digits = 5
        NumericIndicator124.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NumericIndicator124.Location.X = 0!
        NumericIndicator124.Location.Y = 0!
        NumericIndicator124.Name = "Indicator6"
        NumericIndicator124.Parent = ""
        NumericIndicator124.RefreshRate = 0!
        NumericIndicator124.ShowDecimalPoint = True
        NumericIndicator124.ShowLeadingZeros = False
        NumericIndicator124.Size.Height = 99!
        NumericIndicator124.Size.Width = 99!
        NumericIndicator124.Style = Dundas.Gauges.WinControl.NumericIndicatorStyle.Digital7Segment
        NumericIndicator124.ValueSource = "Default"
        GaugeContainer_M15.NumericIndicators.Add(NumericIndicator124)
        GaugeContainer_M15.RefreshRate = Double.NaN
        GaugeContainer_M15.Size = New System.Drawing.Size(178, 30)
        GaugeContainer_M15.TabIndex = 0
        InputValue124.Name = "Default"
        GaugeContainer_M15.Values.Add(InputValue124)
        '
        'TableLayoutPanel29
        '
        Me.TableLayoutPanel29.ColumnCount = 5
        Me.TableLayoutPanel29.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel29.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel29.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel29.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel29.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel29.Controls.Add(Me.Label122, 2, 0)
        Me.TableLayoutPanel29.Controls.Add(Me.Button27, 4, 0)
        Me.TableLayoutPanel29.Controls.Add(Me.Lb_H15, 1, 0)
        Me.TableLayoutPanel29.Controls.Add(Me.Lb_L15, 0, 0)
        Me.TableLayoutPanel29.Controls.Add(Me.Lb_M15, 3, 0)
        Me.TableLayoutPanel29.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel29.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel29.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel29.Name = "TableLayoutPanel29"
        Me.TableLayoutPanel29.RowCount = 1
        Me.TableLayoutPanel29.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel29.Size = New System.Drawing.Size(178, 19)
        Me.TableLayoutPanel29.TabIndex = 28
        '
        'Label122
        '
        Me.Label122.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label122.Location = New System.Drawing.Point(43, 0)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(19, 19)
        Me.Label122.TabIndex = 29
        Me.Label122.Text = "15"
        Me.Label122.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button27
        '
        Me.Button27.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button27.BackColor = System.Drawing.SystemColors.Control
        Me.Button27.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button27.Image = CType(resources.GetObject("Button27.Image"), System.Drawing.Image)
        Me.Button27.Location = New System.Drawing.Point(158, 0)
        Me.Button27.Margin = New System.Windows.Forms.Padding(0)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(20, 19)
        Me.Button27.TabIndex = 28
        Me.Button27.UseVisualStyleBackColor = False
        '
        'Lb_H15
        '
        Me.Lb_H15.BackColor = System.Drawing.Color.Transparent
        Me.Lb_H15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_H15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_H15.Location = New System.Drawing.Point(22, 2)
        Me.Lb_H15.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_H15.Name = "Lb_H15"
        Me.Lb_H15.Size = New System.Drawing.Size(16, 15)
        Me.Lb_H15.TabIndex = 5
        Me.Lb_H15.Text = "H"
        Me.Lb_H15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_L15
        '
        Me.Lb_L15.BackColor = System.Drawing.Color.Transparent
        Me.Lb_L15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_L15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_L15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_L15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lb_L15.Location = New System.Drawing.Point(2, 2)
        Me.Lb_L15.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_L15.Name = "Lb_L15"
        Me.Lb_L15.Size = New System.Drawing.Size(16, 15)
        Me.Lb_L15.TabIndex = 4
        Me.Lb_L15.Text = "L"
        Me.Lb_L15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_M15
        '
        Me.Lb_M15.BackColor = System.Drawing.Color.Gray
        Me.Lb_M15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_M15.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_M15.ForeColor = System.Drawing.Color.White
        Me.Lb_M15.Location = New System.Drawing.Point(68, 0)
        Me.Lb_M15.Name = "Lb_M15"
        Me.Lb_M15.Size = New System.Drawing.Size(87, 19)
        Me.Lb_M15.TabIndex = 1
        Me.Lb_M15.Text = "Lb_M15"
        Me.Lb_M15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_M15.UseMnemonic = False
        '
        'Panel_M16
        '
        Me.Panel_M16.Controls.Add(Me.GaugeContainer_M16)
        Me.Panel_M16.Controls.Add(Me.TableLayoutPanel30)
        Me.Panel_M16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_M16.Location = New System.Drawing.Point(5, 176)
        Me.Panel_M16.Name = "Panel_M16"
        Me.Panel_M16.Size = New System.Drawing.Size(178, 51)
        Me.Panel_M16.TabIndex = 2
        '
        'GaugeContainer_M16
        '
        Me.GaugeContainer_M16.BackColor = System.Drawing.Color.Gray
        Me.GaugeContainer_M16.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M16.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M16.BackFrame.BorderWidth = 2
        Me.GaugeContainer_M16.BackFrame.FrameWidth = 0!
        Me.GaugeContainer_M16.BackFrame.Shape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.GaugeContainer_M16.BackFrame.Style = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.GaugeContainer_M16.Dock = System.Windows.Forms.DockStyle.Fill
        GaugeLabel125.BackColor = System.Drawing.Color.Transparent
        GaugeLabel125.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        GaugeLabel125.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GaugeLabel125.FontUnit = Dundas.Gauges.WinControl.FontUnit.Percent
        GaugeLabel125.Location.X = 0!
        GaugeLabel125.Location.Y = 0!
        GaugeLabel125.Name = "Label1"
        GaugeLabel125.Parent = ""
        GaugeLabel125.Size.Height = 100!
        GaugeLabel125.Size.Width = 100!
        GaugeLabel125.Text = ""
        GaugeLabel125.TextAlignment = System.Drawing.ContentAlignment.MiddleRight
        GaugeLabel125.TextColor = System.Drawing.Color.Gold
        GaugeContainer_M16.Labels.Add(GaugeLabel125)
        Me.GaugeContainer_M16.Location = New System.Drawing.Point(0, 19)
        Me.GaugeContainer_M16.Name = "GaugeContainer_M16"
        NumericIndicator125.BackColor = System.Drawing.Color.Transparent
        NumericIndicator125.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        NumericIndicator125.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator125.BorderColor = System.Drawing.Color.Black
        NumericIndicator125.BorderWidth = 0
        NumericIndicator125.DecimalColor = System.Drawing.Color.White
        NumericIndicator125.Decimals = 0
        NumericIndicator125.DigitColor = System.Drawing.Color.White
        NumericIndicator125.Digits = 5
        NumericIndicator125.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NumericIndicator125.Location.X = 0!
        NumericIndicator125.Location.Y = 0!
        NumericIndicator125.Name = "Indicator6"
        NumericIndicator125.Parent = ""
        NumericIndicator125.RefreshRate = 0!
        NumericIndicator125.ShowDecimalPoint = True
        NumericIndicator125.ShowLeadingZeros = False
        NumericIndicator125.Size.Height = 99!
        NumericIndicator125.Size.Width = 99!
        NumericIndicator125.Style = Dundas.Gauges.WinControl.NumericIndicatorStyle.Digital7Segment
        NumericIndicator125.ValueSource = "Default"
        GaugeContainer_M16.NumericIndicators.Add(NumericIndicator125)
        GaugeContainer_M16.RefreshRate = Double.NaN
        GaugeContainer_M16.Size = New System.Drawing.Size(178, 32)
        GaugeContainer_M16.TabIndex = 0
        InputValue125.Name = "Default"
        GaugeContainer_M16.Values.Add(InputValue125)
        '
        'TableLayoutPanel30
        '
        Me.TableLayoutPanel30.ColumnCount = 5
        Me.TableLayoutPanel30.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel30.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel30.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel30.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel30.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel30.Controls.Add(Me.Label126, 2, 0)
        Me.TableLayoutPanel30.Controls.Add(Me.Button29, 4, 0)
        Me.TableLayoutPanel30.Controls.Add(Me.Lb_H16, 1, 0)
        Me.TableLayoutPanel30.Controls.Add(Me.Lb_L16, 0, 0)
        Me.TableLayoutPanel30.Controls.Add(Me.Lb_M16, 3, 0)
        Me.TableLayoutPanel30.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel30.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel30.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel30.Name = "TableLayoutPanel30"
        Me.TableLayoutPanel30.RowCount = 1
        Me.TableLayoutPanel30.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel30.Size = New System.Drawing.Size(178, 19)
        Me.TableLayoutPanel30.TabIndex = 28
        '
        'Label126
        '
        Me.Label126.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label126.Location = New System.Drawing.Point(43, 0)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(19, 19)
        Me.Label126.TabIndex = 29
        Me.Label126.Text = "16"
        Me.Label126.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button29
        '
        Me.Button29.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button29.BackColor = System.Drawing.SystemColors.Control
        Me.Button29.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button29.Image = CType(resources.GetObject("Button29.Image"), System.Drawing.Image)
        Me.Button29.Location = New System.Drawing.Point(158, 0)
        Me.Button29.Margin = New System.Windows.Forms.Padding(0)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(20, 19)
        Me.Button29.TabIndex = 28
        Me.Button29.UseVisualStyleBackColor = False
        '
        'Lb_H16
        '
        Me.Lb_H16.BackColor = System.Drawing.Color.Transparent
        Me.Lb_H16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_H16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_H16.Location = New System.Drawing.Point(22, 2)
        Me.Lb_H16.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_H16.Name = "Lb_H16"
        Me.Lb_H16.Size = New System.Drawing.Size(16, 15)
        Me.Lb_H16.TabIndex = 5
        Me.Lb_H16.Text = "H"
        Me.Lb_H16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_L16
        '
        Me.Lb_L16.BackColor = System.Drawing.Color.Transparent
        Me.Lb_L16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_L16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_L16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_L16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lb_L16.Location = New System.Drawing.Point(2, 2)
        Me.Lb_L16.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_L16.Name = "Lb_L16"
        Me.Lb_L16.Size = New System.Drawing.Size(16, 15)
        Me.Lb_L16.TabIndex = 4
        Me.Lb_L16.Text = "L"
        Me.Lb_L16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_M16
        '
        Me.Lb_M16.BackColor = System.Drawing.Color.Gray
        Me.Lb_M16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_M16.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_M16.ForeColor = System.Drawing.Color.White
        Me.Lb_M16.Location = New System.Drawing.Point(68, 0)
        Me.Lb_M16.Name = "Lb_M16"
        Me.Lb_M16.Size = New System.Drawing.Size(87, 19)
        Me.Lb_M16.TabIndex = 1
        Me.Lb_M16.Text = "Lb_M16"
        Me.Lb_M16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_M16.UseMnemonic = False
        '
        'Panel_M17
        '
        Me.Panel_M17.Controls.Add(Me.GaugeContainer_M17)
        Me.Panel_M17.Controls.Add(Me.TableLayoutPanel31)
        Me.Panel_M17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_M17.Location = New System.Drawing.Point(191, 5)
        Me.Panel_M17.Name = "Panel_M17"
        Me.Panel_M17.Size = New System.Drawing.Size(178, 49)
        Me.Panel_M17.TabIndex = 3
        '
        'GaugeContainer_M17
        '
        Me.GaugeContainer_M17.BackColor = System.Drawing.Color.Gray
        Me.GaugeContainer_M17.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M17.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M17.BackFrame.BorderWidth = 2
        Me.GaugeContainer_M17.BackFrame.FrameWidth = 0!
        Me.GaugeContainer_M17.BackFrame.Shape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.GaugeContainer_M17.BackFrame.Style = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.GaugeContainer_M17.Dock = System.Windows.Forms.DockStyle.Fill

    End Sub

End Class
