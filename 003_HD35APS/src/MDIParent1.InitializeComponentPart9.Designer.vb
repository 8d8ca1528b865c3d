Partial Class MDIParent1
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDIParent1))
        Dim Label1 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel()
        Dim Indicator6 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator()
        Dim Default5 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Dim Label2 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel()
        Dim Indicator7 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator()
        Dim Default6 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Dim Label3 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel()
        Dim Indicator8 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator()
        Dim Default7 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Dim Label4 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel()
        Dim Indicator9 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator()
        Dim Default8 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Lb_H28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Lb_H28.Dock = System.Windows.Forms.DockStyle.Fill
        Lb_H28.Location = New System.Drawing.Point(22, 2)
        Lb_H28.Margin = New System.Windows.Forms.Padding(2)
        Lb_H28.Name = "Lb_H28"
        Lb_H28.Size = New System.Drawing.Size(16, 15)
        Lb_H28.TabIndex = 5
        Lb_H28.Text = "H"
        Lb_H28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Lb_L28.BackColor = System.Drawing.Color.Transparent
        Lb_L28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Lb_L28.Dock = System.Windows.Forms.DockStyle.Fill
        Lb_L28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Lb_L28.ForeColor = System.Drawing.SystemColors.ControlText
        Lb_L28.Location = New System.Drawing.Point(2, 2)
        Lb_L28.Margin = New System.Windows.Forms.Padding(2)
        Lb_L28.Name = "Lb_L28"
        Lb_L28.Size = New System.Drawing.Size(16, 15)
        Lb_L28.TabIndex = 4
        Lb_L28.Text = "L"
        Lb_L28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Lb_M28.BackColor = System.Drawing.Color.Gray
        Lb_M28.Dock = System.Windows.Forms.DockStyle.Fill
        Lb_M28.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Lb_M28.ForeColor = System.Drawing.Color.White
        Lb_M28.Location = New System.Drawing.Point(68, 0)
        Lb_M28.Name = "Lb_M28"
        Lb_M28.Size = New System.Drawing.Size(87, 19)
        Lb_M28.TabIndex = 1
        Lb_M28.Text = "Lb_M28"
        Lb_M28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Lb_M28.UseMnemonic = False
        Panel_M29.Controls.Add(Me.GaugeContainer_M29)
        Panel_M29.Controls.Add(Me.TableLayoutPanel45)
        Panel_M29.Dock = System.Windows.Forms.DockStyle.Fill
        Panel_M29.Location = New System.Drawing.Point(191, 5)
        Panel_M29.Name = "Panel_M29"
        Panel_M29.Size = New System.Drawing.Size(178, 49)
        Panel_M29.TabIndex = 3
        Me.GaugeContainer_M29.BackColor = System.Drawing.Color.Gray
        Me.GaugeContainer_M29.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M29.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M29.BackFrame.BorderWidth = 2
        Me.GaugeContainer_M29.BackFrame.FrameWidth = 0.0!
        Me.GaugeContainer_M29.BackFrame.Shape = CType(1, Dundas.Gauges.WinControl.BackFrameShape)
        Me.GaugeContainer_M29.BackFrame.Style = CType(1, Dundas.Gauges.WinControl.BackFrameStyle)
        Me.GaugeContainer_M29.Dock = System.Windows.Forms.DockStyle.Fill
        Label1.BackColor = System.Drawing.Color.Transparent
        Label1.BackGradientEndColor = System.Drawing.SystemColors.ActiveCaptionText
        Label1.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Bold)
        Label1.FontUnit = CType(0, Dundas.Gauges.WinControl.FontUnit)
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
        Me.GaugeContainer_M29.Labels.Add(Label1)
        Me.GaugeContainer_M29.Location = New System.Drawing.Point(0, 19)
        Me.GaugeContainer_M29.Name = "GaugeContainer_M29"
        Indicator6.BackColor = System.Drawing.Color.Transparent
        Indicator6.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Indicator6.BackGradientType = CType(0, Dundas.Gauges.WinControl.GradientType)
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
        Indicator6.Style = CType(1, Dundas.Gauges.WinControl.NumericIndicatorStyle)
        Indicator6.ValueSource = "Default"
        Me.GaugeContainer_M29.NumericIndicators.Add(Indicator6)
        Me.GaugeContainer_M29.RefreshRate = Double.NaN
        Me.GaugeContainer_M29.Size = New System.Drawing.Size(178, 30)
        Me.GaugeContainer_M29.TabIndex = 0
        Default5.Name = "Default"
        Me.GaugeContainer_M29.Values.Add(Default5)
        Me.TableLayoutPanel45.ColumnCount = 5
        Me.TableLayoutPanel45.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel45.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel45.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel45.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel45.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel45.Controls.Add(Me.Label184, 2, 0)
        Me.TableLayoutPanel45.Controls.Add(Me.Button44, 4, 0)
        Me.TableLayoutPanel45.Controls.Add(Me.Lb_H29, 1, 0)
        Me.TableLayoutPanel45.Controls.Add(Me.Lb_L29, 0, 0)
        Me.TableLayoutPanel45.Controls.Add(Me.Lb_M29, 3, 0)
        Me.TableLayoutPanel45.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel45.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel45.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel45.Name = "TableLayoutPanel45"
        Me.TableLayoutPanel45.RowCount = 1
        Me.TableLayoutPanel45.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel45.Size = New System.Drawing.Size(178, 19)
        Me.TableLayoutPanel45.TabIndex = 28
        Me.Label184.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label184.Location = New System.Drawing.Point(43, 0)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(19, 19)
        Me.Label184.TabIndex = 29
        Me.Label184.Text = "29"
        Me.Label184.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Button44.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button44.BackColor = System.Drawing.SystemColors.Control
        Me.Button44.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button44.Image = CType(resources.GetObject("Button44.Image"), System.Drawing.Image)
        Me.Button44.Location = New System.Drawing.Point(158, 0)
        Me.Button44.Margin = New System.Windows.Forms.Padding(0)
        Me.Button44.Name = "Button44"
        Me.Button44.Size = New System.Drawing.Size(20, 19)
        Me.Button44.TabIndex = 28
        Me.Button44.UseVisualStyleBackColor = False
        Me.Lb_H29.BackColor = System.Drawing.Color.Transparent
        Me.Lb_H29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_H29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_H29.Location = New System.Drawing.Point(22, 2)
        Me.Lb_H29.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_H29.Name = "Lb_H29"
        Me.Lb_H29.Size = New System.Drawing.Size(16, 15)
        Me.Lb_H29.TabIndex = 5
        Me.Lb_H29.Text = "H"
        Me.Lb_H29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_L29.BackColor = System.Drawing.Color.Transparent
        Me.Lb_L29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_L29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_L29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_L29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lb_L29.Location = New System.Drawing.Point(2, 2)
        Me.Lb_L29.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_L29.Name = "Lb_L29"
        Me.Lb_L29.Size = New System.Drawing.Size(16, 15)
        Me.Lb_L29.TabIndex = 4
        Me.Lb_L29.Text = "L"
        Me.Lb_L29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_M29.BackColor = System.Drawing.Color.Gray
        Me.Lb_M29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_M29.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_M29.ForeColor = System.Drawing.Color.White
        Me.Lb_M29.Location = New System.Drawing.Point(68, 0)
        Me.Lb_M29.Name = "Lb_M29"
        Me.Lb_M29.Size = New System.Drawing.Size(87, 19)
        Me.Lb_M29.TabIndex = 1
        Me.Lb_M29.Text = "Lb_M29"
        Me.Lb_M29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_M29.UseMnemonic = False
        Panel_M30.Controls.Add(Me.GaugeContainer_M30)
        Panel_M30.Controls.Add(Me.TableLayoutPanel46)
        Panel_M30.Dock = System.Windows.Forms.DockStyle.Fill
        Panel_M30.Location = New System.Drawing.Point(191, 62)
        Panel_M30.Name = "Panel_M30"
        Panel_M30.Size = New System.Drawing.Size(178, 49)
        Panel_M30.TabIndex = 6
        Me.GaugeContainer_M30.BackColor = System.Drawing.Color.Gray
        Me.GaugeContainer_M30.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M30.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M30.BackFrame.BorderWidth = 2
        Me.GaugeContainer_M30.BackFrame.FrameWidth = 0.0!
        Me.GaugeContainer_M30.BackFrame.Shape = CType(1, Dundas.Gauges.WinControl.BackFrameShape)
        Me.GaugeContainer_M30.BackFrame.Style = CType(1, Dundas.Gauges.WinControl.BackFrameStyle)
        Me.GaugeContainer_M30.Dock = System.Windows.Forms.DockStyle.Fill
        Label2.BackColor = System.Drawing.Color.Transparent
        Label2.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Label2.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Bold)
        Label2.FontUnit = CType(0, Dundas.Gauges.WinControl.FontUnit)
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
        Me.GaugeContainer_M30.Labels.Add(Label2)
        Me.GaugeContainer_M30.Location = New System.Drawing.Point(0, 19)
        Me.GaugeContainer_M30.Name = "GaugeContainer_M30"
        Indicator7.BackColor = System.Drawing.Color.Transparent
        Indicator7.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Indicator7.BackGradientType = CType(0, Dundas.Gauges.WinControl.GradientType)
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
        Indicator7.Style = CType(1, Dundas.Gauges.WinControl.NumericIndicatorStyle)
        Indicator7.ValueSource = "Default"
        Me.GaugeContainer_M30.NumericIndicators.Add(Indicator7)
        Me.GaugeContainer_M30.RefreshRate = Double.NaN
        Me.GaugeContainer_M30.Size = New System.Drawing.Size(178, 30)
        Me.GaugeContainer_M30.TabIndex = 0
        Default6.Name = "Default"
        Me.GaugeContainer_M30.Values.Add(Default6)
        Me.TableLayoutPanel46.ColumnCount = 5
        Me.TableLayoutPanel46.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel46.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel46.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel46.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel46.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel46.Controls.Add(Me.Label188, 2, 0)
        Me.TableLayoutPanel46.Controls.Add(Me.Button45, 4, 0)
        Me.TableLayoutPanel46.Controls.Add(Me.Lb_H30, 1, 0)
        Me.TableLayoutPanel46.Controls.Add(Me.Lb_L30, 0, 0)
        Me.TableLayoutPanel46.Controls.Add(Me.Lb_M30, 3, 0)
        Me.TableLayoutPanel46.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel46.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel46.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel46.Name = "TableLayoutPanel46"
        Me.TableLayoutPanel46.RowCount = 1
        Me.TableLayoutPanel46.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel46.Size = New System.Drawing.Size(178, 19)
        Me.TableLayoutPanel46.TabIndex = 28
        Me.Label188.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label188.Location = New System.Drawing.Point(43, 0)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(19, 19)
        Me.Label188.TabIndex = 29
        Me.Label188.Text = "30"
        Me.Label188.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Button45.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button45.BackColor = System.Drawing.SystemColors.Control
        Me.Button45.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button45.Image = CType(resources.GetObject("Button45.Image"), System.Drawing.Image)
        Me.Button45.Location = New System.Drawing.Point(158, 0)
        Me.Button45.Margin = New System.Windows.Forms.Padding(0)
        Me.Button45.Name = "Button45"
        Me.Button45.Size = New System.Drawing.Size(20, 19)
        Me.Button45.TabIndex = 28
        Me.Button45.UseVisualStyleBackColor = False
        Me.Lb_H30.BackColor = System.Drawing.Color.Transparent
        Me.Lb_H30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_H30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_H30.Location = New System.Drawing.Point(22, 2)
        Me.Lb_H30.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_H30.Name = "Lb_H30"
        Me.Lb_H30.Size = New System.Drawing.Size(16, 15)
        Me.Lb_H30.TabIndex = 5
        Me.Lb_H30.Text = "H"
        Me.Lb_H30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_L30.BackColor = System.Drawing.Color.Transparent
        Me.Lb_L30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_L30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_L30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_L30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lb_L30.Location = New System.Drawing.Point(2, 2)
        Me.Lb_L30.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_L30.Name = "Lb_L30"
        Me.Lb_L30.Size = New System.Drawing.Size(16, 15)
        Me.Lb_L30.TabIndex = 4
        Me.Lb_L30.Text = "L"
        Me.Lb_L30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_M30.BackColor = System.Drawing.Color.Gray
        Me.Lb_M30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_M30.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_M30.ForeColor = System.Drawing.Color.White
        Me.Lb_M30.Location = New System.Drawing.Point(68, 0)
        Me.Lb_M30.Name = "Lb_M30"
        Me.Lb_M30.Size = New System.Drawing.Size(87, 19)
        Me.Lb_M30.TabIndex = 1
        Me.Lb_M30.Text = "Lb_M30"
        Me.Lb_M30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_M30.UseMnemonic = False
        Panel_M31.Controls.Add(Me.GaugeContainer_M31)
        Panel_M31.Controls.Add(Me.TableLayoutPanel47)
        Panel_M31.Dock = System.Windows.Forms.DockStyle.Fill
        Panel_M31.Location = New System.Drawing.Point(191, 119)
        Panel_M31.Name = "Panel_M31"
        Panel_M31.Size = New System.Drawing.Size(178, 49)
        Panel_M31.TabIndex = 6
        Me.GaugeContainer_M31.BackColor = System.Drawing.Color.Gray
        Me.GaugeContainer_M31.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M31.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M31.BackFrame.BorderWidth = 2
        Me.GaugeContainer_M31.BackFrame.FrameWidth = 0.0!
        Me.GaugeContainer_M31.BackFrame.Shape = CType(1, Dundas.Gauges.WinControl.BackFrameShape)
        Me.GaugeContainer_M31.BackFrame.Style = CType(1, Dundas.Gauges.WinControl.BackFrameStyle)
        Me.GaugeContainer_M31.Dock = System.Windows.Forms.DockStyle.Fill
        Label3.BackColor = System.Drawing.Color.Transparent
        Label3.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Label3.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Bold)
        Label3.FontUnit = CType(0, Dundas.Gauges.WinControl.FontUnit)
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
        Me.GaugeContainer_M31.Labels.Add(Label3)
        Me.GaugeContainer_M31.Location = New System.Drawing.Point(0, 19)
        Me.GaugeContainer_M31.Name = "GaugeContainer_M31"
        Indicator8.BackColor = System.Drawing.Color.Transparent
        Indicator8.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Indicator8.BackGradientType = CType(0, Dundas.Gauges.WinControl.GradientType)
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
        Indicator8.Style = CType(1, Dundas.Gauges.WinControl.NumericIndicatorStyle)
        Indicator8.ValueSource = "Default"
        Me.GaugeContainer_M31.NumericIndicators.Add(Indicator8)
        Me.GaugeContainer_M31.RefreshRate = Double.NaN
        Me.GaugeContainer_M31.Size = New System.Drawing.Size(178, 30)
        Me.GaugeContainer_M31.TabIndex = 0
        Default7.Name = "Default"
        Me.GaugeContainer_M31.Values.Add(Default7)
        Me.TableLayoutPanel47.ColumnCount = 5
        Me.TableLayoutPanel47.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel47.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel47.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel47.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel47.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel47.Controls.Add(Me.Label192, 2, 0)
        Me.TableLayoutPanel47.Controls.Add(Me.Button46, 4, 0)
        Me.TableLayoutPanel47.Controls.Add(Me.Lb_H31, 1, 0)
        Me.TableLayoutPanel47.Controls.Add(Me.Lb_L31, 0, 0)
        Me.TableLayoutPanel47.Controls.Add(Me.Lb_M31, 3, 0)
        Me.TableLayoutPanel47.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel47.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel47.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel47.Name = "TableLayoutPanel47"
        Me.TableLayoutPanel47.RowCount = 1
        Me.TableLayoutPanel47.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel47.Size = New System.Drawing.Size(178, 19)
        Me.TableLayoutPanel47.TabIndex = 28
        Me.Label192.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label192.Location = New System.Drawing.Point(43, 0)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(19, 19)
        Me.Label192.TabIndex = 29
        Me.Label192.Text = "31"
        Me.Label192.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Button46.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button46.BackColor = System.Drawing.SystemColors.Control
        Me.Button46.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button46.Image = CType(resources.GetObject("Button46.Image"), System.Drawing.Image)
        Me.Button46.Location = New System.Drawing.Point(158, 0)
        Me.Button46.Margin = New System.Windows.Forms.Padding(0)
        Me.Button46.Name = "Button46"
        Me.Button46.Size = New System.Drawing.Size(20, 19)
        Me.Button46.TabIndex = 28
        Me.Button46.UseVisualStyleBackColor = False
        Me.Lb_H31.BackColor = System.Drawing.Color.Transparent
        Me.Lb_H31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_H31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_H31.Location = New System.Drawing.Point(22, 2)
        Me.Lb_H31.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_H31.Name = "Lb_H31"
        Me.Lb_H31.Size = New System.Drawing.Size(16, 15)
        Me.Lb_H31.TabIndex = 5
        Me.Lb_H31.Text = "H"
        Me.Lb_H31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_L31.BackColor = System.Drawing.Color.Transparent
        Me.Lb_L31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_L31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_L31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_L31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lb_L31.Location = New System.Drawing.Point(2, 2)
        Me.Lb_L31.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_L31.Name = "Lb_L31"
        Me.Lb_L31.Size = New System.Drawing.Size(16, 15)
        Me.Lb_L31.TabIndex = 4
        Me.Lb_L31.Text = "L"
        Me.Lb_L31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_M31.BackColor = System.Drawing.Color.Gray
        Me.Lb_M31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_M31.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_M31.ForeColor = System.Drawing.Color.White
        Me.Lb_M31.Location = New System.Drawing.Point(68, 0)
        Me.Lb_M31.Name = "Lb_M31"
        Me.Lb_M31.Size = New System.Drawing.Size(87, 19)
        Me.Lb_M31.TabIndex = 1
        Me.Lb_M31.Text = "Lb_M31"
        Me.Lb_M31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_M31.UseMnemonic = False
        Panel_OneMeasure_TabPage3.Controls.Add(Me.SplitContainer7)
        Panel_OneMeasure_TabPage3.Controls.Add(Me.TableLayoutPanel48)
        Panel_OneMeasure_TabPage3.Location = New System.Drawing.Point(15, 272)
        Panel_OneMeasure_TabPage3.Margin = New System.Windows.Forms.Padding(0)
        Panel_OneMeasure_TabPage3.Name = "Panel_OneMeasure_TabPage3"
        Panel_OneMeasure_TabPage3.Size = New System.Drawing.Size(895, 208)
        Panel_OneMeasure_TabPage3.TabIndex = 15
        Me.SplitContainer7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer7.Location = New System.Drawing.Point(0, 27)
        Me.SplitContainer7.Name = "SplitContainer7"
        Me.SplitContainer7.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.SplitContainer7.Panel1.Controls.Add(Me.GaugeContainer_M3_x)
        Me.SplitContainer7.Panel2.Controls.Add(Me.zg_M3_x)
        Me.SplitContainer7.Size = New System.Drawing.Size(895, 181)
        Me.SplitContainer7.SplitterDistance = 92
        Me.SplitContainer7.TabIndex = 29
        Me.GaugeContainer_M3_x.BackColor = System.Drawing.Color.Gray
        Me.GaugeContainer_M3_x.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M3_x.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer_M3_x.BackFrame.BorderWidth = 2
        Me.GaugeContainer_M3_x.BackFrame.FrameWidth = 0.0!
        Me.GaugeContainer_M3_x.BackFrame.Shape = CType(1, Dundas.Gauges.WinControl.BackFrameShape)
        Me.GaugeContainer_M3_x.BackFrame.Style = CType(1, Dundas.Gauges.WinControl.BackFrameStyle)
        Me.GaugeContainer_M3_x.Dock = System.Windows.Forms.DockStyle.Fill
        Label4.BackColor = System.Drawing.Color.Transparent
        Label4.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Label4.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Bold)
        Label4.FontUnit = CType(0, Dundas.Gauges.WinControl.FontUnit)
        Label4.Location.X = 0.0!
        Label4.Location.Y = 0.0!
        Label4.Name = "Label1"
        Label4.Parent = ""
        Label4.Size.Height = 100.0!
        Label4.Size.Width = 100.0!
        Label4.Text = ""
        Label4.TextAlignment = System.Drawing.ContentAlignment.MiddleRight
        Label4.TextColor = System.Drawing.Color.Gold
        Me.GaugeContainer_M3_x.Labels.Add(Label4)
        Me.GaugeContainer_M3_x.Location = New System.Drawing.Point(0, 0)
        Me.GaugeContainer_M3_x.Name = "GaugeContainer_M3_x"
        Indicator9.BackColor = System.Drawing.Color.Transparent
        Indicator9.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Indicator9.BackGradientType = CType(0, Dundas.Gauges.WinControl.GradientType)
        Indicator9.BorderColor = System.Drawing.Color.Black
        Indicator9.BorderWidth = 0
        Indicator9.DecimalColor = System.Drawing.Color.White
        Indicator9.Decimals = 0
        Indicator9.DigitColor = System.Drawing.Color.White
        Indicator9.Digits = 15
        Indicator9.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Indicator9.Location.X = 0.0!
        Indicator9.Location.Y = 0.0!
        Indicator9.Name = "Indicator6"
        Indicator9.Parent = ""
        Indicator9.RefreshRate = 0.0!
        Indicator9.ShowDecimalPoint = True
        Indicator9.ShowLeadingZeros = False
        Indicator9.Size.Height = 99.0!
        Indicator9.Size.Width = 99.0!
        Indicator9.Style = CType(1, Dundas.Gauges.WinControl.NumericIndicatorStyle)
        Indicator9.ValueSource = "Default"
        Me.GaugeContainer_M3_x.NumericIndicators.Add(Indicator9)
        Me.GaugeContainer_M3_x.RefreshRate = Double.NaN
        Me.GaugeContainer_M3_x.Size = New System.Drawing.Size(891, 88)
        Me.GaugeContainer_M3_x.TabIndex = 1
        Default8.Name = "Default"
        Me.GaugeContainer_M3_x.Values.Add(Default8)
        Me.zg_M3_x.AutoScroll = True
        Me.zg_M3_x.BackColor = System.Drawing.Color.Transparent
        Me.zg_M3_x.Dock = System.Windows.Forms.DockStyle.Fill
        Me.zg_M3_x.EditButtons = System.Windows.Forms.MouseButtons.None
        Me.zg_M3_x.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.zg_M3_x.ForeColor = System.Drawing.SystemColors.ControlText
        Me.zg_M3_x.IsAutoScrollRange = True
        Me.zg_M3_x.IsEnableHPan = False
        Me.zg_M3_x.IsEnableHZoom = False
        Me.zg_M3_x.IsEnableVPan = False
        Me.zg_M3_x.IsEnableVZoom = False
        Me.zg_M3_x.IsEnableWheelZoom = False
        Me.zg_M3_x.IsPrintFillPage = False
        Me.zg_M3_x.IsShowContextMenu = False
        Me.zg_M3_x.IsShowPointValues = True
        Me.zg_M3_x.IsSynchronizeXAxes = True
        Me.zg_M3_x.IsSynchronizeYAxes = True
        Me.zg_M3_x.Location = New System.Drawing.Point(0, 0)
        Me.zg_M3_x.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.zg_M3_x.Name = "zg_M3_x"
        Me.zg_M3_x.PointValueFormat = "g"
        Me.zg_M3_x.ScrollGrace = 0R
        Me.zg_M3_x.ScrollMaxX = 0R
        Me.zg_M3_x.ScrollMaxY = 0R
        Me.zg_M3_x.ScrollMaxY2 = 0R
        Me.zg_M3_x.ScrollMinX = 0R
        Me.zg_M3_x.ScrollMinY = 0R
        Me.zg_M3_x.ScrollMinY2 = 0R
        Me.zg_M3_x.Size = New System.Drawing.Size(891, 81)
        Me.zg_M3_x.TabIndex = 29
        Me.TableLayoutPanel48.BackColor = System.Drawing.Color.Gray
        Me.TableLayoutPanel48.ColumnCount = 13
        Me.TableLayoutPanel48.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel48.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel48.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel48.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanel48.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanel48.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel48.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel48.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel48.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel48.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel48.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel48.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel48.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel48.Controls.Add(Me.Label196, 9, 0)
        Me.TableLayoutPanel48.Controls.Add(Me.Label197, 7, 0)
        Me.TableLayoutPanel48.Controls.Add(Me.Label198, 5, 0)
        Me.TableLayoutPanel48.Controls.Add(Me.ChkAuto_M3_x, 4, 0)
        Me.TableLayoutPanel48.Controls.Add(Me.Lb_H3_x, 1, 0)
        Me.TableLayoutPanel48.Controls.Add(Me.Lb_L3_x, 0, 0)
        Me.TableLayoutPanel48.Controls.Add(Me.Lb_M3_x, 2, 0)
        Me.TableLayoutPanel48.Controls.Add(Me.ChkMarker_M3_x, 3, 0)
        Me.TableLayoutPanel48.Controls.Add(Me.Button47, 12, 0)
        Me.TableLayoutPanel48.Controls.Add(Me.Button48, 11, 0)
        Me.TableLayoutPanel48.Controls.Add(Me.ComboBox4, 10, 0)
        Me.TableLayoutPanel48.Controls.Add(Me.TextBoxMinY3, 6, 0)
        Me.TableLayoutPanel48.Controls.Add(Me.TextBoxMaxY3, 8, 0)
        Me.TableLayoutPanel48.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel48.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel48.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel48.Name = "TableLayoutPanel48"
        Me.TableLayoutPanel48.RowCount = 1
        Me.TableLayoutPanel48.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel48.Size = New System.Drawing.Size(895, 27)
        Me.TableLayoutPanel48.TabIndex = 28
        Me.Label196.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label196.AutoSize = True
        Me.Label196.ForeColor = System.Drawing.Color.White
        Me.Label196.Location = New System.Drawing.Point(711, 7)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(51, 13)
        Me.Label196.TabIndex = 44
        Me.Label196.Text = "Label196"
        Me.Label196.UseMnemonic = False
        Me.Label197.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label197.AutoSize = True
        Me.Label197.ForeColor = System.Drawing.Color.White
        Me.Label197.Location = New System.Drawing.Point(561, 7)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(51, 13)
        Me.Label197.TabIndex = 43
        Me.Label197.Text = "Label197"
        Me.Label197.UseMnemonic = False
        Me.Label198.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label198.AutoSize = True
        Me.Label198.ForeColor = System.Drawing.Color.White
        Me.Label198.Location = New System.Drawing.Point(408, 7)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(51, 13)
        Me.Label198.TabIndex = 42
        Me.Label198.Text = "Label198"
        Me.Label198.UseMnemonic = False
        Me.ChkAuto_M3_x.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ChkAuto_M3_x.AutoSize = True
        Me.ChkAuto_M3_x.ForeColor = System.Drawing.Color.White
        Me.ChkAuto_M3_x.Location = New System.Drawing.Point(278, 5)
        Me.ChkAuto_M3_x.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.ChkAuto_M3_x.Name = "ChkAuto_M3_x"
        Me.ChkAuto_M3_x.Size = New System.Drawing.Size(99, 17)
        Me.ChkAuto_M3_x.TabIndex = 30
        Me.ChkAuto_M3_x.Text = "ChkAuto_M3_x"
        Me.ChkAuto_M3_x.UseMnemonic = False
        Me.ChkAuto_M3_x.UseVisualStyleBackColor = True
        Me.Lb_H3_x.BackColor = System.Drawing.Color.Transparent
        Me.Lb_H3_x.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_H3_x.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_H3_x.Location = New System.Drawing.Point(22, 2)
        Me.Lb_H3_x.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_H3_x.Name = "Lb_H3_x"
        Me.Lb_H3_x.Size = New System.Drawing.Size(16, 23)
        Me.Lb_H3_x.TabIndex = 5
        Me.Lb_H3_x.Text = "H"
        Me.Lb_H3_x.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_L3_x.BackColor = System.Drawing.Color.Transparent
        Me.Lb_L3_x.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_L3_x.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_L3_x.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_L3_x.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lb_L3_x.Location = New System.Drawing.Point(2, 2)
        Me.Lb_L3_x.Margin = New System.Windows.Forms.Padding(2)
        Me.Lb_L3_x.Name = "Lb_L3_x"
        Me.Lb_L3_x.Size = New System.Drawing.Size(16, 23)
        Me.Lb_L3_x.TabIndex = 4
        Me.Lb_L3_x.Text = "L"
        Me.Lb_L3_x.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_M3_x.BackColor = System.Drawing.Color.Gray
        Me.Lb_M3_x.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lb_M3_x.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_M3_x.ForeColor = System.Drawing.Color.White
        Me.Lb_M3_x.Location = New System.Drawing.Point(43, 0)
        Me.Lb_M3_x.Name = "Lb_M3_x"
        Me.Lb_M3_x.Size = New System.Drawing.Size(99, 27)
        Me.Lb_M3_x.TabIndex = 3
        Me.Lb_M3_x.Text = "Lb_M3_x"
        Me.Lb_M3_x.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_M3_x.UseMnemonic = False
        Me.ChkMarker_M3_x.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ChkMarker_M3_x.AutoSize = True
        Me.ChkMarker_M3_x.ForeColor = System.Drawing.Color.White
        Me.ChkMarker_M3_x.Location = New System.Drawing.Point(148, 5)
        Me.ChkMarker_M3_x.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.ChkMarker_M3_x.Name = "ChkMarker_M3_x"
        Me.ChkMarker_M3_x.Size = New System.Drawing.Size(110, 17)
        Me.ChkMarker_M3_x.TabIndex = 29
        Me.ChkMarker_M3_x.Text = "ChkMarker_M3_x"
        Me.ChkMarker_M3_x.UseMnemonic = False
        Me.ChkMarker_M3_x.UseVisualStyleBackColor = True
        Me.Button47.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button47.BackColor = System.Drawing.SystemColors.Control
        Me.Button47.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button47.Image = Global.HD35AP_S.My.Resources.Resources.navigate_minus3
        Me.Button47.Location = New System.Drawing.Point(875, 4)
        Me.Button47.Margin = New System.Windows.Forms.Padding(0)
        Me.Button47.Name = "Button47"
        Me.Button47.Size = New System.Drawing.Size(20, 19)
        Me.Button47.TabIndex = 27
        Me.Button47.UseVisualStyleBackColor = False
        Me.Button48.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button48.BackColor = System.Drawing.SystemColors.Control
        Me.Button48.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button48.Image = Global.HD35AP_S.My.Resources.Resources.window_split_ver1
        Me.Button48.Location = New System.Drawing.Point(855, 4)
        Me.Button48.Margin = New System.Windows.Forms.Padding(0)
        Me.Button48.Name = "Button48"
        Me.Button48.Size = New System.Drawing.Size(20, 19)
        Me.Button48.TabIndex = 28
        Me.Button48.UseVisualStyleBackColor = False
        Me.ComboBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(768, 3)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(84, 21)
        Me.ComboBox4.TabIndex = 45
        Me.TextBoxMinY3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.TextBoxMinY3.Location = New System.Drawing.Point(468, 3)
        Me.TextBoxMinY3.Name = "TextBoxMinY3"
        Me.TextBoxMinY3.Size = New System.Drawing.Size(84, 20)
        Me.TextBoxMinY3.TabIndex = 46
        Me.TextBoxMinY3.Text = "0"
        Me.TextBoxMaxY3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.TextBoxMaxY3.Location = New System.Drawing.Point(618, 3)
        Me.TextBoxMaxY3.Name = "TextBoxMaxY3"
        Me.TextBoxMaxY3.Size = New System.Drawing.Size(84, 20)
        Me.TextBoxMaxY3.TabIndex = 47
        Me.TextBoxMaxY3.Text = "100"
        Me.TableLayoutPanel12.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel12.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel12.ColumnCount = 15
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 115.0!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 23.10735!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 18.54475!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.71514!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.62428!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.20203!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 78.0!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 3.903229!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 3.903229!))
        Me.TableLayoutPanel12.Controls.Add(Me.Label104, 13, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.Button28, 13, 1)
        Me.TableLayoutPanel12.Controls.Add(Me.PictureBox9, 9, 1)
        Me.TableLayoutPanel12.Controls.Add(Me.Label101, 9, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.Label_TimeStamp, 1, 1)
        Me.TableLayoutPanel12.Controls.Add(Me.Label39, 14, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.Label38, 12, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.Label37, 11, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.Label36, 10, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.Label35, 8, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.Label34, 7, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.Label33, 6, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.Label32, 0, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.Label31, 5, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.Label30, 4, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.Label29, 3, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.Label28, 2, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.ComboBox1, 0, 1)
        Me.TableLayoutPanel12.Controls.Add(Me.Label_InstrModel, 2, 1)
        Me.TableLayoutPanel12.Controls.Add(Me.Label_InstrSN, 3, 1)
        Me.TableLayoutPanel12.Controls.Add(Me.Label_UserCode, 4, 1)
        Me.TableLayoutPanel12.Controls.Add(Me.Label_GroupName, 5, 1)
        Me.TableLayoutPanel12.Controls.Add(Me.PictureBox2, 6, 1)
        Me.TableLayoutPanel12.Controls.Add(Me.PictureBox3, 7, 1)
        Me.TableLayoutPanel12.Controls.Add(Me.PictureBox4, 8, 1)
        Me.TableLayoutPanel12.Controls.Add(Me.PictureBox7, 10, 1)
        Me.TableLayoutPanel12.Controls.Add(Me.PictureBox11, 11, 1)
        Me.TableLayoutPanel12.Controls.Add(Me.PictureBox8, 12, 1)
        Me.TableLayoutPanel12.Controls.Add(Me.Button2, 14, 1)
        Me.TableLayoutPanel12.Controls.Add(Me.Label72, 1, 0)
        Me.TableLayoutPanel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel12.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel12.Name = "TableLayoutPanel12"
        Me.TableLayoutPanel12.RowCount = 2
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.TableLayoutPanel12.Size = New System.Drawing.Size(1711, 54)
        Me.TableLayoutPanel12.TabIndex = 11
        Me.Label104.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.Label104.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label104.Font = New System.Drawing.Font("Arial", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.ForeColor = System.Drawing.Color.White
        Me.Label104.Location = New System.Drawing.Point(1601, 1)
        Me.Label104.Margin = New System.Windows.Forms.Padding(0)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(53, 20)
        Me.Label104.TabIndex = 54
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Button28.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Button28.BackColor = System.Drawing.SystemColors.Control
        Me.Button28.Image = Global.HD35AP_S.My.Resources.Resources.zoom_in
        Me.Button28.Location = New System.Drawing.Point(1630, 25)
        Me.Button28.Margin = New System.Windows.Forms.Padding(1)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(23, 24)
        Me.Button28.TabIndex = 45
        Me.Button28.UseVisualStyleBackColor = False
        Me.PictureBox9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBox9.BackColor = System.Drawing.Color.White
        Me.PictureBox9.Location = New System.Drawing.Point(1450, 26)
        Me.PictureBox9.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(20, 23)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox9.TabIndex = 27
        Me.PictureBox9.TabStop = False
        Me.Label101.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.Label101.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label101.Font = New System.Drawing.Font("Arial", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.ForeColor = System.Drawing.Color.White
        Me.Label101.Location = New System.Drawing.Point(1448, 1)
        Me.Label101.Margin = New System.Windows.Forms.Padding(0)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(24, 20)
        Me.Label101.TabIndex = 50
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_TimeStamp.BackColor = System.Drawing.Color.Transparent
        Me.Label_TimeStamp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label_TimeStamp.ForeColor = System.Drawing.Color.Black
        Me.Label_TimeStamp.Location = New System.Drawing.Point(120, 22)
        Me.Label_TimeStamp.Name = "Label_TimeStamp"
        Me.Label_TimeStamp.Size = New System.Drawing.Size(308, 31)
        Me.Label_TimeStamp.TabIndex = 43
        Me.Label_TimeStamp.Text = "Label_TimeStamp"
        Me.Label_TimeStamp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_TimeStamp.UseMnemonic = False
        Me.Label39.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.Label39.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label39.Font = New System.Drawing.Font("Arial", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.White
        Me.Label39.Location = New System.Drawing.Point(1655, 1)
        Me.Label39.Margin = New System.Windows.Forms.Padding(0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(55, 20)
        Me.Label39.TabIndex = 53
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label38.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.Label38.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label38.Font = New System.Drawing.Font("Arial", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.White
        Me.Label38.Location = New System.Drawing.Point(1576, 1)
        Me.Label38.Margin = New System.Windows.Forms.Padding(0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(24, 20)
        Me.Label38.TabIndex = 52
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label37.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.Label37.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label37.Font = New System.Drawing.Font("Arial", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.White
        Me.Label37.Location = New System.Drawing.Point(1552, 1)
        Me.Label37.Margin = New System.Windows.Forms.Padding(0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(23, 20)
        Me.Label37.TabIndex = 51
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label36.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.Label36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label36.Font = New System.Drawing.Font("Arial", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.White
        Me.Label36.Location = New System.Drawing.Point(1473, 1)
        Me.Label36.Margin = New System.Windows.Forms.Padding(0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(78, 20)
        Me.Label36.TabIndex = 50
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label35.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.Label35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label35.Font = New System.Drawing.Font("Arial", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.White
        Me.Label35.Location = New System.Drawing.Point(1423, 1)
        Me.Label35.Margin = New System.Windows.Forms.Padding(0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(24, 20)
        Me.Label35.TabIndex = 49
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label34.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.Label34.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label34.Font = New System.Drawing.Font("Arial", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.White
        Me.Label34.Location = New System.Drawing.Point(1398, 1)
        Me.Label34.Margin = New System.Windows.Forms.Padding(0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(24, 20)
        Me.Label34.TabIndex = 48
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label33.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.Label33.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label33.Font = New System.Drawing.Font("Arial", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.White
        Me.Label33.Location = New System.Drawing.Point(1375, 1)
        Me.Label33.Margin = New System.Windows.Forms.Padding(0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(22, 20)
        Me.Label33.TabIndex = 47
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label32.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.Label32.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label32.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.White
        Me.Label32.Location = New System.Drawing.Point(1, 1)
        Me.Label32.Margin = New System.Windows.Forms.Padding(0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(115, 20)
        Me.Label32.TabIndex = 46
        Me.Label32.Text = "Indirizzo"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label31.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.Label31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label31.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.White
        Me.Label31.Location = New System.Drawing.Point(1208, 1)
        Me.Label31.Margin = New System.Windows.Forms.Padding(0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(166, 20)
        Me.Label31.TabIndex = 28
        Me.Label31.Text = "Gruppo"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    End Sub

End Class
