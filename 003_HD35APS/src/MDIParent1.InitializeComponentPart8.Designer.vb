Partial Class MDIParent1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDIParent1))
        Dim Label1 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel()
        Dim NumericIndicator27 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator()
        Dim InputValue32 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Dim Label2 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel()
        Dim NumericIndicator26 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator()
        Dim InputValue31 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Dim Label6 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel()
        Dim NumericIndicator22 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator()
        Dim InputValue27 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Dim Label10 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel()
        Dim NumericIndicator4 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator()
        Dim InputValue9 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Dim Label5 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel()
        Dim NumericIndicator19 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator()
        Dim InputValue24 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Dim Label9 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel()
        Dim NumericIndicator3 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator()
        Dim InputValue6 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Dim Label3 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel()
        Dim NumericIndicator12 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator()
        Dim InputValue17 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Dim Label4 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel()
        Dim NumericIndicator9 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator()
        Dim InputValue14 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Button36.Location = New System.Drawing.Point(159, 0)
        Button36.Margin = New System.Windows.Forms.Padding(0)
        Button36.Name = "Button36"
        Button36.Size = New System.Drawing.Size(20, 19)
        Button36.TabIndex = 28
        Button36.UseVisualStyleBackColor = False
        Lb_H35.BackColor = System.Drawing.Color.Transparent
        Lb_H35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Lb_H35.Dock = System.Windows.Forms.DockStyle.Fill
        Lb_H35.Location = New System.Drawing.Point(22, 2)
        Lb_H35.Margin = New System.Windows.Forms.Padding(2)
        Lb_H35.Name = "Lb_H35"
        Lb_H35.Size = New System.Drawing.Size(16, 15)
        Lb_H35.TabIndex = 5
        Lb_H35.Text = "H"
        Lb_H35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Lb_L35.BackColor = System.Drawing.Color.Transparent
        Lb_L35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Lb_L35.Dock = System.Windows.Forms.DockStyle.Fill
        Lb_L35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Lb_L35.ForeColor = System.Drawing.SystemColors.ControlText
        Lb_L35.Location = New System.Drawing.Point(2, 2)
        Lb_L35.Margin = New System.Windows.Forms.Padding(2)
        Lb_L35.Name = "Lb_L35"
        Lb_L35.Size = New System.Drawing.Size(16, 15)
        Lb_L35.TabIndex = 4
        Lb_L35.Text = "L"
        Lb_L35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Lb_M35.BackColor = System.Drawing.Color.Gray
        Lb_M35.Dock = System.Windows.Forms.DockStyle.Fill
        Lb_M35.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Lb_M35.ForeColor = System.Drawing.Color.White
        Lb_M35.Location = New System.Drawing.Point(68, 0)
        Lb_M35.Name = "Lb_M35"
        Lb_M35.Size = New System.Drawing.Size(88, 19)
        Lb_M35.TabIndex = 1
        Lb_M35.Text = "Lb_M35"
        Lb_M35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Lb_M35.UseMnemonic = False
        Panel_M34.Controls.Add(Me.GaugeContainer_M34)
        Panel_M34.Controls.Add(Me.TableLayoutPanel38)
        Panel_M34.Dock = System.Windows.Forms.DockStyle.Fill
        Panel_M34.Location = New System.Drawing.Point(377, 62)
        Panel_M34.Name = "Panel_M34"
        Panel_M34.Size = New System.Drawing.Size(179, 49)
        Panel_M34.TabIndex = 27
        GaugeContainer_M34.BackColor = System.Drawing.Color.Gray
        GaugeContainer_M34.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        GaugeContainer_M34.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        GaugeContainer_M34.BackFrame.BorderWidth = 2
        GaugeContainer_M34.BackFrame.FrameWidth = 0!
        GaugeContainer_M34.BackFrame.Shape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        GaugeContainer_M34.BackFrame.Style = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        GaugeContainer_M34.Dock = System.Windows.Forms.DockStyle.Fill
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
        GaugeContainer_M34.Labels.Add(Label1)
        GaugeContainer_M34.Location = New System.Drawing.Point(0, 19)
        GaugeContainer_M34.Name = "GaugeContainer_M34"
        NumericIndicator27.BackColor = System.Drawing.Color.Transparent
        NumericIndicator27.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        NumericIndicator27.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator27.BorderColor = System.Drawing.Color.Black
        NumericIndicator27.BorderWidth = 0
        NumericIndicator27.DecimalColor = System.Drawing.Color.White
        NumericIndicator27.Decimals = 0
        NumericIndicator27.DigitColor = System.Drawing.Color.White
        NumericIndicator27.Digits = 5
        NumericIndicator27.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NumericIndicator27.Location.X = 0.0!
        NumericIndicator27.Location.Y = 0.0!
        NumericIndicator27.Name = "Indicator6"
        NumericIndicator27.Parent = ""
        NumericIndicator27.RefreshRate = 0.0!
        NumericIndicator27.ShowDecimalPoint = True
        NumericIndicator27.ShowLeadingZeros = False
        NumericIndicator27.Size.Height = 99.0!
        NumericIndicator27.Size.Width = 99.0!
        NumericIndicator27.Style = Dundas.Gauges.WinControl.NumericIndicatorStyle.Digital7Segment
        NumericIndicator27.ValueSource = "Default"
        GaugeContainer_M34.NumericIndicators.Add(NumericIndicator27)
        GaugeContainer_M34.RefreshRate = Double.NaN
        GaugeContainer_M34.Size = New System.Drawing.Size(179, 30)
        GaugeContainer_M34.TabIndex = 0
        InputValue32.Name = "Default"
        GaugeContainer_M34.Values.Add(InputValue32)
        TableLayoutPanel38.ColumnCount = 5
        TableLayoutPanel38.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel38.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel38.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        TableLayoutPanel38.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        TableLayoutPanel38.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel38.Controls.Add(Me.Label156, 2, 0)
        TableLayoutPanel38.Controls.Add(Me.Button37, 4, 0)
        TableLayoutPanel38.Controls.Add(Me.Lb_H34, 1, 0)
        TableLayoutPanel38.Controls.Add(Me.Lb_L34, 0, 0)
        TableLayoutPanel38.Controls.Add(Me.Lb_M34, 3, 0)
        TableLayoutPanel38.Dock = System.Windows.Forms.DockStyle.Top
        TableLayoutPanel38.Location = New System.Drawing.Point(0, 0)
        TableLayoutPanel38.Margin = New System.Windows.Forms.Padding(0)
        TableLayoutPanel38.Name = "TableLayoutPanel38"
        TableLayoutPanel38.RowCount = 1
        TableLayoutPanel38.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        TableLayoutPanel38.Size = New System.Drawing.Size(179, 19)
        TableLayoutPanel38.TabIndex = 28
        Label156.Dock = System.Windows.Forms.DockStyle.Fill
        Label156.Location = New System.Drawing.Point(43, 0)
        Label156.Name = "Label156"
        Label156.Size = New System.Drawing.Size(19, 19)
        Label156.TabIndex = 29
        Label156.Text = "34"
        Label156.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Button37.Anchor = System.Windows.Forms.AnchorStyles.None
        Button37.BackColor = System.Drawing.SystemColors.Control
        Button37.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button37.Image = CType(resources.GetObject("Button37.Image"), System.Drawing.Image)
        Button37.Location = New System.Drawing.Point(159, 0)
        Button37.Margin = New System.Windows.Forms.Padding(0)
        Button37.Name = "Button37"
        Button37.Size = New System.Drawing.Size(20, 19)
        Button37.TabIndex = 28
        Button37.UseVisualStyleBackColor = False
        Lb_H34.BackColor = System.Drawing.Color.Transparent
        Lb_H34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Lb_H34.Dock = System.Windows.Forms.DockStyle.Fill
        Lb_H34.Location = New System.Drawing.Point(22, 2)
        Lb_H34.Margin = New System.Windows.Forms.Padding(2)
        Lb_H34.Name = "Lb_H34"
        Lb_H34.Size = New System.Drawing.Size(16, 15)
        Lb_H34.TabIndex = 5
        Lb_H34.Text = "H"
        Lb_H34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Lb_L34.BackColor = System.Drawing.Color.Transparent
        Lb_L34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Lb_L34.Dock = System.Windows.Forms.DockStyle.Fill
        Lb_L34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Lb_L34.ForeColor = System.Drawing.SystemColors.ControlText
        Lb_L34.Location = New System.Drawing.Point(2, 2)
        Lb_L34.Margin = New System.Windows.Forms.Padding(2)
        Lb_L34.Name = "Lb_L34"
        Lb_L34.Size = New System.Drawing.Size(16, 15)
        Lb_L34.TabIndex = 4
        Lb_L34.Text = "L"
        Lb_L34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Lb_M34.BackColor = System.Drawing.Color.Gray
        Lb_M34.Dock = System.Windows.Forms.DockStyle.Fill
        Lb_M34.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Lb_M34.ForeColor = System.Drawing.Color.White
        Lb_M34.Location = New System.Drawing.Point(68, 0)
        Lb_M34.Name = "Lb_M34"
        Lb_M34.Size = New System.Drawing.Size(88, 19)
        Lb_M34.TabIndex = 1
        Lb_M34.Text = "Lb_M34"
        Lb_M34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Lb_M34.UseMnemonic = False
        Panel_M33.Controls.Add(Me.GaugeContainer_M33)
        Panel_M33.Controls.Add(Me.TableLayoutPanel39)
        Panel_M33.Dock = System.Windows.Forms.DockStyle.Fill
        Panel_M33.Location = New System.Drawing.Point(377, 5)
        Panel_M33.Name = "Panel_M33"
        Panel_M33.Size = New System.Drawing.Size(179, 49)
        Panel_M33.TabIndex = 27
        GaugeContainer_M33.BackColor = System.Drawing.Color.Gray
        GaugeContainer_M33.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        GaugeContainer_M33.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        GaugeContainer_M33.BackFrame.BorderWidth = 2
        GaugeContainer_M33.BackFrame.FrameWidth = 0!
        GaugeContainer_M33.BackFrame.Shape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        GaugeContainer_M33.BackFrame.Style = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        GaugeContainer_M33.Dock = System.Windows.Forms.DockStyle.Fill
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
        GaugeContainer_M33.Labels.Add(Label2)
        GaugeContainer_M33.Location = New System.Drawing.Point(0, 19)
        GaugeContainer_M33.Name = "GaugeContainer_M33"
        NumericIndicator26.BackColor = System.Drawing.Color.Transparent
        NumericIndicator26.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        NumericIndicator26.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator26.BorderColor = System.Drawing.Color.Black
        NumericIndicator26.BorderWidth = 0
        NumericIndicator26.DecimalColor = System.Drawing.Color.White
        NumericIndicator26.Decimals = 0
        NumericIndicator26.DigitColor = System.Drawing.Color.White
        NumericIndicator26.Digits = 5
        NumericIndicator26.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NumericIndicator26.Location.X = 0.0!
        NumericIndicator26.Location.Y = 0.0!
        NumericIndicator26.Name = "Indicator6"
        NumericIndicator26.Parent = ""
        NumericIndicator26.RefreshRate = 0.0!
        NumericIndicator26.ShowDecimalPoint = True
        NumericIndicator26.ShowLeadingZeros = False
        NumericIndicator26.Size.Height = 99.0!
        NumericIndicator26.Size.Width = 99.0!
        NumericIndicator26.Style = Dundas.Gauges.WinControl.NumericIndicatorStyle.Digital7Segment
        NumericIndicator26.ValueSource = "Default"
        GaugeContainer_M33.NumericIndicators.Add(NumericIndicator26)
        GaugeContainer_M33.RefreshRate = Double.NaN
        GaugeContainer_M33.Size = New System.Drawing.Size(179, 30)
        GaugeContainer_M33.TabIndex = 0
        InputValue31.Name = "Default"
        GaugeContainer_M33.Values.Add(InputValue31)
        TableLayoutPanel39.ColumnCount = 5
        TableLayoutPanel39.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel39.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel39.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        TableLayoutPanel39.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        TableLayoutPanel39.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel39.Controls.Add(Me.Label160, 2, 0)
        TableLayoutPanel39.Controls.Add(Me.Button38, 4, 0)
        TableLayoutPanel39.Controls.Add(Me.Lb_H33, 1, 0)
        TableLayoutPanel39.Controls.Add(Me.Lb_L33, 0, 0)
        TableLayoutPanel39.Controls.Add(Me.Lb_M33, 3, 0)
        TableLayoutPanel39.Dock = System.Windows.Forms.DockStyle.Top
        TableLayoutPanel39.Location = New System.Drawing.Point(0, 0)
        TableLayoutPanel39.Margin = New System.Windows.Forms.Padding(0)
        TableLayoutPanel39.Name = "TableLayoutPanel39"
        TableLayoutPanel39.RowCount = 1
        TableLayoutPanel39.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        TableLayoutPanel39.Size = New System.Drawing.Size(179, 19)
        TableLayoutPanel39.TabIndex = 28
        Label160.Dock = System.Windows.Forms.DockStyle.Fill
        Label160.Location = New System.Drawing.Point(43, 0)
        Label160.Name = "Label160"
        Label160.Size = New System.Drawing.Size(19, 19)
        Label160.TabIndex = 29
        Label160.Text = "33"
        Label160.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Button38.Anchor = System.Windows.Forms.AnchorStyles.None
        Button38.BackColor = System.Drawing.SystemColors.Control
        Button38.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button38.Image = CType(resources.GetObject("Button38.Image"), System.Drawing.Image)
        Button38.Location = New System.Drawing.Point(159, 0)
        Button38.Margin = New System.Windows.Forms.Padding(0)
        Button38.Name = "Button38"
        Button38.Size = New System.Drawing.Size(20, 19)
        Button38.TabIndex = 28
        Button38.UseVisualStyleBackColor = False
        Lb_H33.BackColor = System.Drawing.Color.Transparent
        Lb_H33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Lb_H33.Dock = System.Windows.Forms.DockStyle.Fill
        Lb_H33.Location = New System.Drawing.Point(22, 2)
        Lb_H33.Margin = New System.Windows.Forms.Padding(2)
        Lb_H33.Name = "Lb_H33"
        Lb_H33.Size = New System.Drawing.Size(16, 15)
        Lb_H33.TabIndex = 5
        Lb_H33.Text = "H"
        Lb_H33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Lb_L33.BackColor = System.Drawing.Color.Transparent
        Lb_L33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Lb_L33.Dock = System.Windows.Forms.DockStyle.Fill
        Lb_L33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Lb_L33.ForeColor = System.Drawing.SystemColors.ControlText
        Lb_L33.Location = New System.Drawing.Point(2, 2)
        Lb_L33.Margin = New System.Windows.Forms.Padding(2)
        Lb_L33.Name = "Lb_L33"
        Lb_L33.Size = New System.Drawing.Size(16, 15)
        Lb_L33.TabIndex = 4
        Lb_L33.Text = "L"
        Lb_L33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Lb_M33.BackColor = System.Drawing.Color.Gray
        Lb_M33.Dock = System.Windows.Forms.DockStyle.Fill
        Lb_M33.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Lb_M33.ForeColor = System.Drawing.Color.White
        Lb_M33.Location = New System.Drawing.Point(68, 0)
        Lb_M33.Name = "Lb_M33"
        Lb_M33.Size = New System.Drawing.Size(88, 19)
        Lb_M33.TabIndex = 1
        Lb_M33.Text = "Lb_M33"
        Lb_M33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Lb_M33.UseMnemonic = False
        Panel_M32.Controls.Add(Me.GaugeContainer_M32)
        Panel_M32.Controls.Add(Me.TableLayoutPanel40)
        Panel_M32.Dock = System.Windows.Forms.DockStyle.Fill
        Panel_M32.Location = New System.Drawing.Point(191, 176)
        Panel_M32.Name = "Panel_M32"
        Panel_M32.Size = New System.Drawing.Size(178, 51)
        Panel_M32.TabIndex = 42
        GaugeContainer_M32.BackColor = System.Drawing.Color.Gray
        GaugeContainer_M32.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        GaugeContainer_M32.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        GaugeContainer_M32.BackFrame.BorderWidth = 2
        GaugeContainer_M32.BackFrame.FrameWidth = 0!
        GaugeContainer_M32.BackFrame.Shape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        GaugeContainer_M32.BackFrame.Style = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        GaugeContainer_M32.Dock = System.Windows.Forms.DockStyle.Fill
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
        GaugeContainer_M32.Labels.Add(Label6)
        GaugeContainer_M32.Location = New System.Drawing.Point(0, 19)
        GaugeContainer_M32.Name = "GaugeContainer_M32"
        NumericIndicator22.BackColor = System.Drawing.Color.Transparent
        NumericIndicator22.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        NumericIndicator22.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator22.BorderColor = System.Drawing.Color.Black
        NumericIndicator22.BorderWidth = 0
        NumericIndicator22.DecimalColor = System.Drawing.Color.White
        NumericIndicator22.Decimals = 0
        NumericIndicator22.DigitColor = System.Drawing.Color.White
        NumericIndicator22.Digits = 5
        NumericIndicator22.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NumericIndicator22.Location.X = 0.0!
        NumericIndicator22.Location.Y = 0.0!
        NumericIndicator22.Name = "Indicator6"
        NumericIndicator22.Parent = ""
        NumericIndicator22.RefreshRate = 0.0!
        NumericIndicator22.ShowDecimalPoint = True
        NumericIndicator22.ShowLeadingZeros = False
        NumericIndicator22.Size.Height = 99.0!
        NumericIndicator22.Size.Width = 99.0!
        NumericIndicator22.Style = Dundas.Gauges.WinControl.NumericIndicatorStyle.Digital7Segment
        NumericIndicator22.ValueSource = "Default"
        GaugeContainer_M32.NumericIndicators.Add(NumericIndicator22)
        GaugeContainer_M32.RefreshRate = Double.NaN
        GaugeContainer_M32.Size = New System.Drawing.Size(178, 32)
        GaugeContainer_M32.TabIndex = 0
        InputValue27.Name = "Default"
        GaugeContainer_M32.Values.Add(InputValue27)
        TableLayoutPanel40.ColumnCount = 5
        TableLayoutPanel40.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel40.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel40.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        TableLayoutPanel40.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        TableLayoutPanel40.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel40.Controls.Add(Me.Label164, 2, 0)
        TableLayoutPanel40.Controls.Add(Me.Button39, 4, 0)
        TableLayoutPanel40.Controls.Add(Me.Lb_H32, 1, 0)
        TableLayoutPanel40.Controls.Add(Me.Lb_L32, 0, 0)
        TableLayoutPanel40.Controls.Add(Me.Lb_M32, 3, 0)
        TableLayoutPanel40.Dock = System.Windows.Forms.DockStyle.Top
        TableLayoutPanel40.Location = New System.Drawing.Point(0, 0)
        TableLayoutPanel40.Margin = New System.Windows.Forms.Padding(0)
        TableLayoutPanel40.Name = "TableLayoutPanel40"
        TableLayoutPanel40.RowCount = 1
        TableLayoutPanel40.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        TableLayoutPanel40.Size = New System.Drawing.Size(178, 19)
        TableLayoutPanel40.TabIndex = 28
        Label164.Dock = System.Windows.Forms.DockStyle.Fill
        Label164.Location = New System.Drawing.Point(43, 0)
        Label164.Name = "Label164"
        Label164.Size = New System.Drawing.Size(19, 19)
        Label164.TabIndex = 29
        Label164.Text = "32"
        Label164.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Button39.Anchor = System.Windows.Forms.AnchorStyles.None
        Button39.BackColor = System.Drawing.SystemColors.Control
        Button39.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button39.Image = CType(resources.GetObject("Button39.Image"), System.Drawing.Image)
        Button39.Location = New System.Drawing.Point(158, 0)
        Button39.Margin = New System.Windows.Forms.Padding(0)
        Button39.Name = "Button39"
        Button39.Size = New System.Drawing.Size(20, 19)
        Button39.TabIndex = 28
        Button39.UseVisualStyleBackColor = False
        Lb_H32.BackColor = System.Drawing.Color.Transparent
        Lb_H32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Lb_H32.Dock = System.Windows.Forms.DockStyle.Fill
        Lb_H32.Location = New System.Drawing.Point(22, 2)
        Lb_H32.Margin = New System.Windows.Forms.Padding(2)
        Lb_H32.Name = "Lb_H32"
        Lb_H32.Size = New System.Drawing.Size(16, 15)
        Lb_H32.TabIndex = 5
        Lb_H32.Text = "H"
        Lb_H32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Lb_L32.BackColor = System.Drawing.Color.Transparent
        Lb_L32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Lb_L32.Dock = System.Windows.Forms.DockStyle.Fill
        Lb_L32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Lb_L32.ForeColor = System.Drawing.SystemColors.ControlText
        Lb_L32.Location = New System.Drawing.Point(2, 2)
        Lb_L32.Margin = New System.Windows.Forms.Padding(2)
        Lb_L32.Name = "Lb_L32"
        Lb_L32.Size = New System.Drawing.Size(16, 15)
        Lb_L32.TabIndex = 4
        Lb_L32.Text = "L"
        Lb_L32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Lb_M32.BackColor = System.Drawing.Color.Gray
        Lb_M32.Dock = System.Windows.Forms.DockStyle.Fill
        Lb_M32.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Lb_M32.ForeColor = System.Drawing.Color.White
        Lb_M32.Location = New System.Drawing.Point(68, 0)
        Lb_M32.Name = "Lb_M32"
        Lb_M32.Size = New System.Drawing.Size(87, 19)
        Lb_M32.TabIndex = 1
        Lb_M32.Text = "Lb_M32"
        Lb_M32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Lb_M32.UseMnemonic = False
        Panel_M26.Controls.Add(Me.GaugeContainer_M26)
        Panel_M26.Controls.Add(Me.TableLayoutPanel41)
        Panel_M26.Dock = System.Windows.Forms.DockStyle.Fill
        Panel_M26.Location = New System.Drawing.Point(5, 62)
        Panel_M26.Name = "Panel_M26"
        Panel_M26.Size = New System.Drawing.Size(178, 49)
        Panel_M26.TabIndex = 1
        GaugeContainer_M26.BackColor = System.Drawing.Color.Gray
        GaugeContainer_M26.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        GaugeContainer_M26.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        GaugeContainer_M26.BackFrame.BorderWidth = 2
        GaugeContainer_M26.BackFrame.FrameWidth = 0!
        GaugeContainer_M26.BackFrame.Shape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        GaugeContainer_M26.BackFrame.Style = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        GaugeContainer_M26.Dock = System.Windows.Forms.DockStyle.Fill
        Label10.BackColor = System.Drawing.Color.Transparent
        Label10.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Label10.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label10.FontUnit = Dundas.Gauges.WinControl.FontUnit.Percent
        Label10.Location.X = 0.0!
        Label10.Location.Y = 0.0!
        Label10.Name = "Label1"
        Label10.Parent = ""
        Label10.Size.Height = 100.0!
        Label10.Size.Width = 100.0!
        Label10.Text = ""
        Label10.TextAlignment = System.Drawing.ContentAlignment.MiddleRight
        Label10.TextColor = System.Drawing.Color.Gold
        GaugeContainer_M26.Labels.Add(Label10)
        GaugeContainer_M26.Location = New System.Drawing.Point(0, 19)
        GaugeContainer_M26.Name = "GaugeContainer_M26"
        NumericIndicator4.BackColor = System.Drawing.Color.Transparent
        NumericIndicator4.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        NumericIndicator4.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator4.BorderColor = System.Drawing.Color.Black
        NumericIndicator4.BorderWidth = 0
        NumericIndicator4.DecimalColor = System.Drawing.Color.White
        NumericIndicator4.Decimals = 0
        NumericIndicator4.DigitColor = System.Drawing.Color.White
        NumericIndicator4.Digits = 5
        NumericIndicator4.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NumericIndicator4.Location.X = 0.0!
        NumericIndicator4.Location.Y = 0.0!
        NumericIndicator4.Name = "Indicator6"
        NumericIndicator4.Parent = ""
        NumericIndicator4.RefreshRate = 0.0!
        NumericIndicator4.ShowDecimalPoint = True
        NumericIndicator4.ShowLeadingZeros = False
        NumericIndicator4.Size.Height = 99.0!
        NumericIndicator4.Size.Width = 99.0!
        NumericIndicator4.Style = Dundas.Gauges.WinControl.NumericIndicatorStyle.Digital7Segment
        NumericIndicator4.ValueSource = "Default"
        GaugeContainer_M26.NumericIndicators.Add(NumericIndicator4)
        GaugeContainer_M26.RefreshRate = Double.NaN
        GaugeContainer_M26.Size = New System.Drawing.Size(178, 30)
        GaugeContainer_M26.TabIndex = 0
        InputValue9.Name = "Default"
        GaugeContainer_M26.Values.Add(InputValue9)
        TableLayoutPanel41.ColumnCount = 5
        TableLayoutPanel41.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel41.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel41.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        TableLayoutPanel41.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        TableLayoutPanel41.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel41.Controls.Add(Me.Label168, 2, 0)
        TableLayoutPanel41.Controls.Add(Me.Button40, 4, 0)
        TableLayoutPanel41.Controls.Add(Me.Lb_H26, 1, 0)
        TableLayoutPanel41.Controls.Add(Me.Lb_L26, 0, 0)
        TableLayoutPanel41.Controls.Add(Me.Lb_M26, 3, 0)
        TableLayoutPanel41.Dock = System.Windows.Forms.DockStyle.Top
        TableLayoutPanel41.Location = New System.Drawing.Point(0, 0)
        TableLayoutPanel41.Margin = New System.Windows.Forms.Padding(0)
        TableLayoutPanel41.Name = "TableLayoutPanel41"
        TableLayoutPanel41.RowCount = 1
        TableLayoutPanel41.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        TableLayoutPanel41.Size = New System.Drawing.Size(178, 19)
        TableLayoutPanel41.TabIndex = 28
        Label168.Dock = System.Windows.Forms.DockStyle.Fill
        Label168.Location = New System.Drawing.Point(43, 0)
        Label168.Name = "Label168"
        Label168.Size = New System.Drawing.Size(19, 19)
        Label168.TabIndex = 29
        Label168.Text = "26"
        Label168.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Button40.Anchor = System.Windows.Forms.AnchorStyles.None
        Button40.BackColor = System.Drawing.SystemColors.Control
        Button40.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button40.Image = CType(resources.GetObject("Button40.Image"), System.Drawing.Image)
        Button40.Location = New System.Drawing.Point(158, 0)
        Button40.Margin = New System.Windows.Forms.Padding(0)
        Button40.Name = "Button40"
        Button40.Size = New System.Drawing.Size(20, 19)
        Button40.TabIndex = 42
        Button40.UseVisualStyleBackColor = False
        Lb_H26.BackColor = System.Drawing.Color.Transparent
        Lb_H26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Lb_H26.Dock = System.Windows.Forms.DockStyle.Fill
        Lb_H26.Location = New System.Drawing.Point(22, 2)
        Lb_H26.Margin = New System.Windows.Forms.Padding(2)
        Lb_H26.Name = "Lb_H26"
        Lb_H26.Size = New System.Drawing.Size(16, 15)
        Lb_H26.TabIndex = 5
        Lb_H26.Text = "H"
        Lb_H26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Lb_L26.BackColor = System.Drawing.Color.Transparent
        Lb_L26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Lb_L26.Dock = System.Windows.Forms.DockStyle.Fill
        Lb_L26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Lb_L26.ForeColor = System.Drawing.SystemColors.ControlText
        Lb_L26.Location = New System.Drawing.Point(2, 2)
        Lb_L26.Margin = New System.Windows.Forms.Padding(2)
        Lb_L26.Name = "Lb_L26"
        Lb_L26.Size = New System.Drawing.Size(16, 15)
        Lb_L26.TabIndex = 4
        Lb_L26.Text = "L"
        Lb_L26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Lb_M26.BackColor = System.Drawing.Color.Gray
        Lb_M26.Dock = System.Windows.Forms.DockStyle.Fill
        Lb_M26.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Lb_M26.ForeColor = System.Drawing.Color.White
        Lb_M26.Location = New System.Drawing.Point(68, 0)
        Lb_M26.Name = "Lb_M26"
        Lb_M26.Size = New System.Drawing.Size(87, 19)
        Lb_M26.TabIndex = 1
        Lb_M26.Text = "Lb_M26"
        Lb_M26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Lb_M26.UseMnemonic = False
        Panel_M25.Controls.Add(Me.GaugeContainer_M25)
        Panel_M25.Controls.Add(Me.TableLayoutPanel42)
        Panel_M25.Dock = System.Windows.Forms.DockStyle.Fill
        Panel_M25.Location = New System.Drawing.Point(5, 5)
        Panel_M25.Name = "Panel_M25"
        Panel_M25.Size = New System.Drawing.Size(178, 49)
        Panel_M25.TabIndex = 4
        GaugeContainer_M25.BackColor = System.Drawing.Color.Gray
        GaugeContainer_M25.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        GaugeContainer_M25.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        GaugeContainer_M25.BackFrame.BorderWidth = 2
        GaugeContainer_M25.BackFrame.FrameWidth = 0!
        GaugeContainer_M25.BackFrame.Shape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        GaugeContainer_M25.BackFrame.Style = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        GaugeContainer_M25.Dock = System.Windows.Forms.DockStyle.Fill
        Label9.BackColor = System.Drawing.Color.Transparent
        Label9.BackGradientEndColor = System.Drawing.Color.Empty
        Label9.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Bold)
        Label9.FontUnit = Dundas.Gauges.WinControl.FontUnit.Percent
        Label9.Location.X = 0.0!
        Label9.Location.Y = 0.0!
        Label9.Name = "Label1"
        Label9.Parent = ""
        Label9.Size.Height = 100.0!
        Label9.Size.Width = 100.0!
        Label9.Text = ""
        Label9.TextAlignment = System.Drawing.ContentAlignment.MiddleRight
        Label9.TextColor = System.Drawing.Color.Gold
        GaugeContainer_M25.Labels.Add(Label9)
        GaugeContainer_M25.Location = New System.Drawing.Point(0, 19)
        GaugeContainer_M25.Name = "GaugeContainer_M25"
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
        GaugeContainer_M25.NumericIndicators.Add(NumericIndicator3)
        GaugeContainer_M25.RefreshRate = Double.NaN
        GaugeContainer_M25.Size = New System.Drawing.Size(178, 30)
        GaugeContainer_M25.TabIndex = 0
        InputValue6.Name = "Default"
        GaugeContainer_M25.Values.Add(InputValue6)
        TableLayoutPanel42.ColumnCount = 5
        TableLayoutPanel42.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel42.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel42.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        TableLayoutPanel42.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        TableLayoutPanel42.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel42.Controls.Add(Me.Button41, 4, 0)
        TableLayoutPanel42.Controls.Add(Me.Lb_H25, 1, 0)
        TableLayoutPanel42.Controls.Add(Me.Lb_L25, 0, 0)
        TableLayoutPanel42.Controls.Add(Me.Lb_M25, 3, 0)
        TableLayoutPanel42.Controls.Add(Me.Label175, 2, 0)
        TableLayoutPanel42.Dock = System.Windows.Forms.DockStyle.Top
        TableLayoutPanel42.Location = New System.Drawing.Point(0, 0)
        TableLayoutPanel42.Margin = New System.Windows.Forms.Padding(0)
        TableLayoutPanel42.Name = "TableLayoutPanel42"
        TableLayoutPanel42.RowCount = 1
        TableLayoutPanel42.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        TableLayoutPanel42.Size = New System.Drawing.Size(178, 19)
        TableLayoutPanel42.TabIndex = 27
        Button41.Anchor = System.Windows.Forms.AnchorStyles.None
        Button41.BackColor = System.Drawing.SystemColors.Control
        Button41.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button41.Image = CType(resources.GetObject("Button41.Image"), System.Drawing.Image)
        Button41.Location = New System.Drawing.Point(158, 0)
        Button41.Margin = New System.Windows.Forms.Padding(0)
        Button41.Name = "Button41"
        Button41.Size = New System.Drawing.Size(20, 19)
        Button41.TabIndex = 27
        Button41.UseVisualStyleBackColor = False
        Lb_H25.BackColor = System.Drawing.Color.Transparent
        Lb_H25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Lb_H25.Dock = System.Windows.Forms.DockStyle.Fill
        Lb_H25.Location = New System.Drawing.Point(22, 2)
        Lb_H25.Margin = New System.Windows.Forms.Padding(2)
        Lb_H25.Name = "Lb_H25"
        Lb_H25.Size = New System.Drawing.Size(16, 15)
        Lb_H25.TabIndex = 5
        Lb_H25.Text = "H"
        Lb_H25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Lb_L25.BackColor = System.Drawing.Color.Transparent
        Lb_L25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Lb_L25.Dock = System.Windows.Forms.DockStyle.Fill
        Lb_L25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Lb_L25.ForeColor = System.Drawing.SystemColors.ControlText
        Lb_L25.Location = New System.Drawing.Point(2, 2)
        Lb_L25.Margin = New System.Windows.Forms.Padding(2)
        Lb_L25.Name = "Lb_L25"
        Lb_L25.Size = New System.Drawing.Size(16, 15)
        Lb_L25.TabIndex = 4
        Lb_L25.Text = "L"
        Lb_L25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Lb_M25.BackColor = System.Drawing.Color.Gray
        Lb_M25.Dock = System.Windows.Forms.DockStyle.Fill
        Lb_M25.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Lb_M25.ForeColor = System.Drawing.Color.White
        Lb_M25.Location = New System.Drawing.Point(68, 0)
        Lb_M25.Name = "Lb_M25"
        Lb_M25.Size = New System.Drawing.Size(87, 19)
        Lb_M25.TabIndex = 3
        Lb_M25.Text = "Lb_M25"
        Lb_M25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Lb_M25.UseMnemonic = False
        Label175.Dock = System.Windows.Forms.DockStyle.Fill
        Label175.Location = New System.Drawing.Point(43, 0)
        Label175.Name = "Label175"
        Label175.Size = New System.Drawing.Size(19, 19)
        Label175.TabIndex = 28
        Label175.Text = "25"
        Label175.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Panel_M27.Controls.Add(Me.GaugeContainer_M27)
        Panel_M27.Controls.Add(Me.TableLayoutPanel43)
        Panel_M27.Dock = System.Windows.Forms.DockStyle.Fill
        Panel_M27.Location = New System.Drawing.Point(5, 119)
        Panel_M27.Name = "Panel_M27"
        Panel_M27.Size = New System.Drawing.Size(178, 49)
        Panel_M27.TabIndex = 2
        GaugeContainer_M27.BackColor = System.Drawing.Color.Gray
        GaugeContainer_M27.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        GaugeContainer_M27.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        GaugeContainer_M27.BackFrame.BorderWidth = 2
        GaugeContainer_M27.BackFrame.FrameWidth = 0!
        GaugeContainer_M27.BackFrame.Shape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        GaugeContainer_M27.BackFrame.Style = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        GaugeContainer_M27.Dock = System.Windows.Forms.DockStyle.Fill
        Label3.BackColor = System.Drawing.Color.Transparent
        Label3.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Label3.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label3.FontUnit = Dundas.Gauges.WinControl.FontUnit.Percent
        Label3.Location.X = 0.0!
        Label3.Location.Y = 0.0!
        Label3.Name = "Label1"
        Label3.Parent = ""
        Label3.Size.Height = 100.0!
        Label3.Size.Width = 100.0!
        Label3.Text = ""
        Label3.TextAlignment = System.Drawing.ContentAlignment.MiddleRight
        Label3.TextColor = System.Drawing.Color.Gold
        GaugeContainer_M27.Labels.Add(Label3)
        GaugeContainer_M27.Location = New System.Drawing.Point(0, 19)
        GaugeContainer_M27.Name = "GaugeContainer_M27"
        NumericIndicator12.BackColor = System.Drawing.Color.Transparent
        NumericIndicator12.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        NumericIndicator12.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator12.BorderColor = System.Drawing.Color.Black
        NumericIndicator12.BorderWidth = 0
        NumericIndicator12.DecimalColor = System.Drawing.Color.White
        NumericIndicator12.Decimals = 0
        NumericIndicator12.DigitColor = System.Drawing.Color.White
        NumericIndicator12.Digits = 5
        NumericIndicator12.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NumericIndicator12.Location.X = 0.0!
        NumericIndicator12.Location.Y = 0.0!
        NumericIndicator12.Name = "Indicator6"
        NumericIndicator12.Parent = ""
        NumericIndicator12.RefreshRate = 0.0!
        NumericIndicator12.ShowDecimalPoint = True
        NumericIndicator12.ShowLeadingZeros = False
        NumericIndicator12.Size.Height = 99.0!
        NumericIndicator12.Size.Width = 99.0!
        NumericIndicator12.Style = Dundas.Gauges.WinControl.NumericIndicatorStyle.Digital7Segment
        NumericIndicator12.ValueSource = "Default"
        GaugeContainer_M27.NumericIndicators.Add(NumericIndicator12)
        GaugeContainer_M27.RefreshRate = Double.NaN
        GaugeContainer_M27.Size = New System.Drawing.Size(178, 30)
        GaugeContainer_M27.TabIndex = 0
        InputValue17.Name = "Default"
        GaugeContainer_M27.Values.Add(InputValue17)
        TableLayoutPanel43.ColumnCount = 5
        TableLayoutPanel43.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel43.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel43.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        TableLayoutPanel43.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        TableLayoutPanel43.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel43.Controls.Add(Me.Label176, 2, 0)
        TableLayoutPanel43.Controls.Add(Me.Button42, 4, 0)
        TableLayoutPanel43.Controls.Add(Me.Lb_H27, 1, 0)
        TableLayoutPanel43.Controls.Add(Me.Lb_L27, 0, 0)
        TableLayoutPanel43.Controls.Add(Me.Lb_M27, 3, 0)
        TableLayoutPanel43.Dock = System.Windows.Forms.DockStyle.Top
        TableLayoutPanel43.Location = New System.Drawing.Point(0, 0)
        TableLayoutPanel43.Margin = New System.Windows.Forms.Padding(0)
        TableLayoutPanel43.Name = "TableLayoutPanel43"
        TableLayoutPanel43.RowCount = 1
        TableLayoutPanel43.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        TableLayoutPanel43.Size = New System.Drawing.Size(178, 19)
        TableLayoutPanel43.TabIndex = 28
        Label176.Dock = System.Windows.Forms.DockStyle.Fill
        Label176.Location = New System.Drawing.Point(43, 0)
        Label176.Name = "Label176"
        Label176.Size = New System.Drawing.Size(19, 19)
        Label176.TabIndex = 29
        Label176.Text = "27"
        Label176.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Button42.Anchor = System.Windows.Forms.AnchorStyles.None
        Button42.BackColor = System.Drawing.SystemColors.Control
        Button42.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button42.Image = CType(resources.GetObject("Button42.Image"), System.Drawing.Image)
        Button42.Location = New System.Drawing.Point(158, 0)
        Button42.Margin = New System.Windows.Forms.Padding(0)
        Button42.Name = "Button42"
        Button42.Size = New System.Drawing.Size(20, 19)
        Button42.TabIndex = 28
        Button42.UseVisualStyleBackColor = False
        Lb_H27.BackColor = System.Drawing.Color.Transparent
        Lb_H27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Lb_H27.Dock = System.Windows.Forms.DockStyle.Fill
        Lb_H27.Location = New System.Drawing.Point(22, 2)
        Lb_H27.Margin = New System.Windows.Forms.Padding(2)
        Lb_H27.Name = "Lb_H27"
        Lb_H27.Size = New System.Drawing.Size(16, 15)
        Lb_H27.TabIndex = 5
        Lb_H27.Text = "H"
        Lb_H27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Lb_L27.BackColor = System.Drawing.Color.Transparent
        Lb_L27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Lb_L27.Dock = System.Windows.Forms.DockStyle.Fill
        Lb_L27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Lb_L27.ForeColor = System.Drawing.SystemColors.ControlText
        Lb_L27.Location = New System.Drawing.Point(2, 2)
        Lb_L27.Margin = New System.Windows.Forms.Padding(2)
        Lb_L27.Name = "Lb_L27"
        Lb_L27.Size = New System.Drawing.Size(16, 15)
        Lb_L27.TabIndex = 4
        Lb_L27.Text = "L"
        Lb_L27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Lb_M27.BackColor = System.Drawing.Color.Gray
        Lb_M27.Dock = System.Windows.Forms.DockStyle.Fill
        Lb_M27.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Lb_M27.ForeColor = System.Drawing.Color.White
        Lb_M27.Location = New System.Drawing.Point(68, 0)
        Lb_M27.Name = "Lb_M27"
        Lb_M27.Size = New System.Drawing.Size(87, 19)
        Lb_M27.TabIndex = 1
        Lb_M27.Text = "Lb_M27"
        Lb_M27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Lb_M27.UseMnemonic = False
        Panel_M28.Controls.Add(Me.GaugeContainer_M28)
        Panel_M28.Controls.Add(Me.TableLayoutPanel44)
        Panel_M28.Dock = System.Windows.Forms.DockStyle.Fill
        Panel_M28.Location = New System.Drawing.Point(5, 176)
        Panel_M28.Name = "Panel_M28"
        Panel_M28.Size = New System.Drawing.Size(178, 51)
        Panel_M28.TabIndex = 2
        GaugeContainer_M28.BackColor = System.Drawing.Color.Gray
        GaugeContainer_M28.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        GaugeContainer_M28.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        GaugeContainer_M28.BackFrame.BorderWidth = 2
        GaugeContainer_M28.BackFrame.FrameWidth = 0!
        GaugeContainer_M28.BackFrame.Shape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        GaugeContainer_M28.BackFrame.Style = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        GaugeContainer_M28.Dock = System.Windows.Forms.DockStyle.Fill
        Label4.BackColor = System.Drawing.Color.Transparent
        Label4.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Label4.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label4.FontUnit = Dundas.Gauges.WinControl.FontUnit.Percent
        Label4.Location.X = 0.0!
        Label4.Location.Y = 0.0!
        Label4.Name = "Label1"
        Label4.Parent = ""
        Label4.Size.Height = 100.0!
        Label4.Size.Width = 100.0!
        Label4.Text = ""
        Label4.TextAlignment = System.Drawing.ContentAlignment.MiddleRight
        Label4.TextColor = System.Drawing.Color.Gold
        GaugeContainer_M28.Labels.Add(Label4)
        GaugeContainer_M28.Location = New System.Drawing.Point(0, 19)
        GaugeContainer_M28.Name = "GaugeContainer_M28"
        NumericIndicator9.BackColor = System.Drawing.Color.Transparent
        NumericIndicator9.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        NumericIndicator9.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator9.BorderColor = System.Drawing.Color.Black
        NumericIndicator9.BorderWidth = 0
        NumericIndicator9.DecimalColor = System.Drawing.Color.White
        NumericIndicator9.Decimals = 0
        NumericIndicator9.DigitColor = System.Drawing.Color.White
        NumericIndicator9.Digits = 5
        NumericIndicator9.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NumericIndicator9.Location.X = 0.0!
        NumericIndicator9.Location.Y = 0.0!
        NumericIndicator9.Name = "Indicator6"
        NumericIndicator9.Parent = ""
        NumericIndicator9.RefreshRate = 0.0!
        NumericIndicator9.ShowDecimalPoint = True
        NumericIndicator9.ShowLeadingZeros = False
        NumericIndicator9.Size.Height = 99.0!
        NumericIndicator9.Size.Width = 99.0!
        NumericIndicator9.Style = Dundas.Gauges.WinControl.NumericIndicatorStyle.Digital7Segment
        NumericIndicator9.ValueSource = "Default"
        GaugeContainer_M28.NumericIndicators.Add(NumericIndicator9)
        GaugeContainer_M28.RefreshRate = Double.NaN
        GaugeContainer_M28.Size = New System.Drawing.Size(178, 32)
        GaugeContainer_M28.TabIndex = 0
        InputValue14.Name = "Default"
        GaugeContainer_M28.Values.Add(InputValue14)
        TableLayoutPanel44.ColumnCount = 5
        TableLayoutPanel44.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel44.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel44.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        TableLayoutPanel44.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        TableLayoutPanel44.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel44.Controls.Add(Me.Label180, 2, 0)
        TableLayoutPanel44.Controls.Add(Me.Button43, 4, 0)
        TableLayoutPanel44.Controls.Add(Me.Lb_H28, 1, 0)
        TableLayoutPanel44.Controls.Add(Me.Lb_L28, 0, 0)
        TableLayoutPanel44.Controls.Add(Me.Lb_M28, 3, 0)
        TableLayoutPanel44.Dock = System.Windows.Forms.DockStyle.Top
        TableLayoutPanel44.Location = New System.Drawing.Point(0, 0)
        TableLayoutPanel44.Margin = New System.Windows.Forms.Padding(0)
        TableLayoutPanel44.Name = "TableLayoutPanel44"
        TableLayoutPanel44.RowCount = 1
        TableLayoutPanel44.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        TableLayoutPanel44.Size = New System.Drawing.Size(178, 19)
        TableLayoutPanel44.TabIndex = 28
        Label180.Dock = System.Windows.Forms.DockStyle.Fill
        Label180.Location = New System.Drawing.Point(43, 0)
        Label180.Name = "Label180"
        Label180.Size = New System.Drawing.Size(19, 19)
        Label180.TabIndex = 29
        Label180.Text = "28"
        Label180.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Button43.Anchor = System.Windows.Forms.AnchorStyles.None
        Button43.BackColor = System.Drawing.SystemColors.Control
        Button43.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button43.Image = CType(resources.GetObject("Button43.Image"), System.Drawing.Image)
        Button43.Location = New System.Drawing.Point(158, 0)
        Button43.Margin = New System.Windows.Forms.Padding(0)
        Button43.Name = "Button43"
        Button43.Size = New System.Drawing.Size(20, 19)
        Button43.TabIndex = 28
        Button43.UseVisualStyleBackColor = False
        Lb_H28.BackColor = System.Drawing.Color.Transparent
    End Sub
End Class
