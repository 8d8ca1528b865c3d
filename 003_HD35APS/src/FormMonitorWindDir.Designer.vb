<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormMonitorWindDir
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim circularGauge1 As Dundas.Gauges.WinControl.CircularGauge = New Dundas.Gauges.WinControl.CircularGauge()
        Dim circularPointer1 As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer()
        Dim circularScale1 As Dundas.Gauges.WinControl.CircularScale = New Dundas.Gauges.WinControl.CircularScale()
        Dim customLabel1 As Dundas.Gauges.WinControl.CustomLabel = New Dundas.Gauges.WinControl.CustomLabel()
        Dim customLabel2 As Dundas.Gauges.WinControl.CustomLabel = New Dundas.Gauges.WinControl.CustomLabel()
        Dim customLabel3 As Dundas.Gauges.WinControl.CustomLabel = New Dundas.Gauges.WinControl.CustomLabel()
        Dim customLabel4 As Dundas.Gauges.WinControl.CustomLabel = New Dundas.Gauges.WinControl.CustomLabel()
        Dim customLabel5 As Dundas.Gauges.WinControl.CustomLabel = New Dundas.Gauges.WinControl.CustomLabel()
        Dim customLabel6 As Dundas.Gauges.WinControl.CustomLabel = New Dundas.Gauges.WinControl.CustomLabel()
        Dim customLabel7 As Dundas.Gauges.WinControl.CustomLabel = New Dundas.Gauges.WinControl.CustomLabel()
        Dim customLabel8 As Dundas.Gauges.WinControl.CustomLabel = New Dundas.Gauges.WinControl.CustomLabel()
        Dim gaugeLabel1 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel()
        Dim gaugeLabel2 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel()
        Dim namedImage1 As Dundas.Gauges.WinControl.NamedImage = New Dundas.Gauges.WinControl.NamedImage()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMonitorWindDir))
        Dim namedImage2 As Dundas.Gauges.WinControl.NamedImage = New Dundas.Gauges.WinControl.NamedImage()
        Dim namedImage3 As Dundas.Gauges.WinControl.NamedImage = New Dundas.Gauges.WinControl.NamedImage()
        Dim namedImage4 As Dundas.Gauges.WinControl.NamedImage = New Dundas.Gauges.WinControl.NamedImage()
        Dim numericIndicator1 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator()
        Dim inputValue1 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Dim calculatedValueMax1 As Dundas.Gauges.WinControl.CalculatedValueMax = New Dundas.Gauges.WinControl.CalculatedValueMax()
        Dim calculatedValueMin1 As Dundas.Gauges.WinControl.CalculatedValueMin = New Dundas.Gauges.WinControl.CalculatedValueMin()
        Dim inputValue2 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Me.gaugeContainer1 = New Dundas.Gauges.WinControl.GaugeContainer()
        CType(Me.gaugeContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gaugeContainer1
        '
        Me.gaugeContainer1.AutoLayout = False
        Me.gaugeContainer1.BackColor = System.Drawing.SystemColors.Control
        Me.gaugeContainer1.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.gaugeContainer1.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.gaugeContainer1.BackFrame.BorderWidth = 2
        Me.gaugeContainer1.BackFrame.FrameGradientEndColor = System.Drawing.Color.Transparent
        Me.gaugeContainer1.BackFrame.FrameWidth = 0!
        Me.gaugeContainer1.BackFrame.ShadowOffset = 2!
        Me.gaugeContainer1.BackFrame.Shape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.gaugeContainer1.BackFrame.Style = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        circularGauge1.BackFrame.BackColor = System.Drawing.Color.Transparent
        circularGauge1.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        circularGauge1.BackFrame.FrameColor = System.Drawing.Color.Transparent
        circularGauge1.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
        circularGauge1.BackFrame.FrameWidth = 0!
        circularGauge1.BackFrame.Shape = Dundas.Gauges.WinControl.BackFrameShape.Circular
        circularGauge1.BackFrame.Style = Dundas.Gauges.WinControl.BackFrameStyle.None
        circularGauge1.ClipContent = False
        circularGauge1.Location.X = 0!
        circularGauge1.Location.Y = 2!
        circularGauge1.Name = "Default"
        circularGauge1.PivotPoint.X = 50!
        circularGauge1.PivotPoint.Y = 50!
        circularPointer1.CapFillGradientEndColor = System.Drawing.Color.Gray
        circularPointer1.FillColor = System.Drawing.Color.Red
        circularPointer1.FillGradientType = Dundas.Gauges.WinControl.GradientType.None
        circularPointer1.MarkerLength = 40!
        circularPointer1.MarkerStyle = Dundas.Gauges.WinControl.MarkerStyle.Pentagon
        circularPointer1.Name = "Default"
        circularPointer1.ShadowOffset = 0!
        circularPointer1.Type = Dundas.Gauges.WinControl.CircularPointerType.Marker
        circularPointer1.ValueSource = "WindDirection"
        circularPointer1.Width = 14!
        circularGauge1.Pointers.Add(circularPointer1)
        circularScale1.BorderStyle = Dundas.Gauges.WinControl.GaugeDashStyle.NotSet
        customLabel1.DistanceFromScale = 8!
        customLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold)
        customLabel1.Name = "CustomLabel1"
        customLabel1.Placement = Dundas.Gauges.WinControl.Placement.Cross
        customLabel1.Text = "S"
        customLabel1.TextColor = System.Drawing.Color.White
        customLabel1.TickMarkStyle.Length = 10!
        customLabel1.TickMarkStyle.Shape = Dundas.Gauges.WinControl.MarkerStyle.Trapezoid
        customLabel1.TickMarkStyle.Visible = False
        customLabel1.TickMarkStyle.Width = 6!
        customLabel2.DistanceFromScale = 8!
        customLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold)
        customLabel2.Name = "CustomLabel2"
        customLabel2.Placement = Dundas.Gauges.WinControl.Placement.Cross
        customLabel2.Text = "W"
        customLabel2.TextColor = System.Drawing.Color.White
        customLabel2.TickMarkStyle.Length = 10!
        customLabel2.TickMarkStyle.Shape = Dundas.Gauges.WinControl.MarkerStyle.Trapezoid
        customLabel2.TickMarkStyle.Visible = False
        customLabel2.TickMarkStyle.Width = 6!
        customLabel2.Value = 90.0R
        customLabel3.DistanceFromScale = 8!
        customLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold)
        customLabel3.Name = "CustomLabel3"
        customLabel3.Placement = Dundas.Gauges.WinControl.Placement.Cross
        customLabel3.Text = "N"
        customLabel3.TextColor = System.Drawing.Color.White
        customLabel3.TickMarkStyle.EnableGradient = False
        customLabel3.TickMarkStyle.Length = 10!
        customLabel3.TickMarkStyle.Shape = Dundas.Gauges.WinControl.MarkerStyle.Trapezoid
        customLabel3.TickMarkStyle.Visible = False
        customLabel3.TickMarkStyle.Width = 6!
        customLabel3.Value = 180.0R
        customLabel4.DistanceFromScale = 8!
        customLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold)
        customLabel4.Name = "CustomLabel4"
        customLabel4.Placement = Dundas.Gauges.WinControl.Placement.Cross
        customLabel4.Text = "E"
        customLabel4.TextColor = System.Drawing.Color.White
        customLabel4.TickMarkStyle.EnableGradient = False
        customLabel4.TickMarkStyle.Length = 10!
        customLabel4.TickMarkStyle.Shape = Dundas.Gauges.WinControl.MarkerStyle.Trapezoid
        customLabel4.TickMarkStyle.Visible = False
        customLabel4.TickMarkStyle.Width = 6!
        customLabel4.Value = 270.0R
        customLabel5.DistanceFromScale = 8!
        customLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold)
        customLabel5.Name = "CustomLabel5"
        customLabel5.Placement = Dundas.Gauges.WinControl.Placement.Cross
        customLabel5.Text = "SW"
        customLabel5.TextColor = System.Drawing.Color.White
        customLabel5.TickMarkStyle.Length = 10!
        customLabel5.TickMarkStyle.Shape = Dundas.Gauges.WinControl.MarkerStyle.Trapezoid
        customLabel5.TickMarkStyle.Visible = False
        customLabel5.TickMarkStyle.Width = 6!
        customLabel5.Value = 45.0R
        customLabel6.DistanceFromScale = 8!
        customLabel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold)
        customLabel6.Name = "CustomLabel6"
        customLabel6.Placement = Dundas.Gauges.WinControl.Placement.Cross
        customLabel6.Text = "NW"
        customLabel6.TextColor = System.Drawing.Color.White
        customLabel6.TickMarkStyle.Length = 10!
        customLabel6.TickMarkStyle.Shape = Dundas.Gauges.WinControl.MarkerStyle.Trapezoid
        customLabel6.TickMarkStyle.Visible = False
        customLabel6.TickMarkStyle.Width = 6!
        customLabel6.Value = 135.0R
        customLabel7.DistanceFromScale = 8!
        customLabel7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold)
        customLabel7.Name = "CustomLabel7"
        customLabel7.Placement = Dundas.Gauges.WinControl.Placement.Cross
        customLabel7.Text = "NE"
        customLabel7.TextColor = System.Drawing.Color.White
        customLabel7.TickMarkStyle.Length = 10!
        customLabel7.TickMarkStyle.Shape = Dundas.Gauges.WinControl.MarkerStyle.Trapezoid
        customLabel7.TickMarkStyle.Visible = False
        customLabel7.TickMarkStyle.Width = 6!
        customLabel7.Value = 225.0R
        customLabel8.DistanceFromScale = 8!
        customLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold)
        customLabel8.Name = "CustomLabel8"
        customLabel8.Placement = Dundas.Gauges.WinControl.Placement.Cross
        customLabel8.Text = "SE"
        customLabel8.TextColor = System.Drawing.Color.White
        customLabel8.TickMarkStyle.Length = 10!
        customLabel8.TickMarkStyle.Shape = Dundas.Gauges.WinControl.MarkerStyle.Trapezoid
        customLabel8.TickMarkStyle.Visible = False
        customLabel8.TickMarkStyle.Width = 6!
        customLabel8.Value = 315.0R
        circularScale1.CustomLabels.Add(customLabel1)
        circularScale1.CustomLabels.Add(customLabel2)
        circularScale1.CustomLabels.Add(customLabel3)
        circularScale1.CustomLabels.Add(customLabel4)
        circularScale1.CustomLabels.Add(customLabel5)
        circularScale1.CustomLabels.Add(customLabel6)
        circularScale1.CustomLabels.Add(customLabel7)
        circularScale1.CustomLabels.Add(customLabel8)
        circularScale1.FillColor = System.Drawing.Color.LightGray
        circularScale1.Interval = 22.5R
        circularScale1.LabelStyle.RotateLabels = False
        circularScale1.LabelStyle.Visible = False
        circularScale1.MajorTickMark.BorderColor = System.Drawing.Color.Gainsboro
        circularScale1.MajorTickMark.BorderWidth = 3
        circularScale1.MajorTickMark.EnableGradient = False
        circularScale1.MajorTickMark.FillColor = System.Drawing.Color.Black
        circularScale1.MajorTickMark.Length = 18!
        circularScale1.MajorTickMark.Shape = Dundas.Gauges.WinControl.MarkerStyle.None
        circularScale1.MajorTickMark.Width = 6!
        circularScale1.Maximum = 360.0R
        circularScale1.MinorTickMark.BorderWidth = 0
        circularScale1.MinorTickMark.EnableGradient = False
        circularScale1.MinorTickMark.FillColor = System.Drawing.Color.Black
        circularScale1.MinorTickMark.Visible = False
        circularScale1.MinorTickMark.Width = 1!
        circularScale1.Name = "Default"
        circularScale1.Reversed = True
        circularScale1.StartAngle = 0!
        circularScale1.SweepAngle = 360!
        circularScale1.Width = 2!
        circularGauge1.Scales.Add(circularScale1)
        circularGauge1.Size.Height = 96!
        circularGauge1.Size.Width = 100!
        Me.gaugeContainer1.CircularGauges.Add(circularGauge1)
        Me.gaugeContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        gaugeLabel1.BackColor = System.Drawing.Color.Empty
        gaugeLabel1.BackGradientEndColor = System.Drawing.Color.Empty
        gaugeLabel1.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        gaugeLabel1.Location.X = 32!
        gaugeLabel1.Location.Y = 38!
        gaugeLabel1.Name = "Label1"
        gaugeLabel1.Parent = "CircularGauges.Default"
        gaugeLabel1.Size.Height = 8!
        gaugeLabel1.Size.Width = 42!
        gaugeLabel1.Text = "Azimuth"
        gaugeLabel1.TextColor = System.Drawing.Color.White
        gaugeLabel2.BackColor = System.Drawing.Color.Transparent
        gaugeLabel2.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        gaugeLabel2.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        gaugeLabel2.FontUnit = Dundas.Gauges.WinControl.FontUnit.Percent
        gaugeLabel2.Location.X = 30!
        gaugeLabel2.Location.Y = 43!
        gaugeLabel2.Name = "Label3"
        gaugeLabel2.Parent = "CircularGauges.Default"
        gaugeLabel2.Size.Height = 15!
        gaugeLabel2.Size.Width = 40!
        gaugeLabel2.Text = "ERR 01"
        gaugeLabel2.TextAlignment = System.Drawing.ContentAlignment.MiddleRight
        gaugeLabel2.TextColor = System.Drawing.Color.Gold
        Me.gaugeContainer1.Labels.Add(gaugeLabel1)
        Me.gaugeContainer1.Labels.Add(gaugeLabel2)
        Me.gaugeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.gaugeContainer1.Name = "gaugeContainer1"
        namedImage1.Image = CType(resources.GetObject("NamedImage1.Image"), System.Drawing.Image)
        namedImage1.Name = "fire1.png"
        namedImage2.Image = CType(resources.GetObject("NamedImage2.Image"), System.Drawing.Image)
        namedImage2.Name = "fire1_gray.png"
        namedImage3.Image = CType(resources.GetObject("NamedImage3.Image"), System.Drawing.Image)
        namedImage3.Name = "about.png"
        namedImage4.Image = CType(resources.GetObject("NamedImage4.Image"), System.Drawing.Image)
        namedImage4.Name = "bookmark_new.png"
        Me.gaugeContainer1.NamedImages.Add(namedImage1)
        Me.gaugeContainer1.NamedImages.Add(namedImage2)
        Me.gaugeContainer1.NamedImages.Add(namedImage3)
        Me.gaugeContainer1.NamedImages.Add(namedImage4)
        numericIndicator1.BackColor = System.Drawing.Color.Transparent
        numericIndicator1.BackGradientEndColor = System.Drawing.Color.Transparent
        numericIndicator1.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        numericIndicator1.BorderColor = System.Drawing.Color.Transparent
        numericIndicator1.BorderStyle = Dundas.Gauges.WinControl.GaugeDashStyle.Dash
        numericIndicator1.BorderWidth = 0
        numericIndicator1.DecimalColor = System.Drawing.Color.White
        numericIndicator1.DigitColor = System.Drawing.Color.White
        numericIndicator1.Digits = 4
        numericIndicator1.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        numericIndicator1.Location.X = 30!
        numericIndicator1.Location.Y = 43!
        numericIndicator1.Name = "NumericIndicator1"
        numericIndicator1.Parent = "CircularGauges.Default"
        numericIndicator1.SeparatorColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        numericIndicator1.ShowDecimalPoint = True
        numericIndicator1.ShowLeadingZeros = False
        numericIndicator1.ShowSign = Dundas.Gauges.WinControl.ShowSign.None
        numericIndicator1.Size.Height = 15!
        numericIndicator1.Size.Width = 40!
        numericIndicator1.Style = Dundas.Gauges.WinControl.NumericIndicatorStyle.Digital7Segment
        numericIndicator1.Value = 59.9R
        Me.gaugeContainer1.NumericIndicators.Add(numericIndicator1)
        Me.gaugeContainer1.RefreshRate = 0.0R
        Me.gaugeContainer1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.gaugeContainer1.Size = New System.Drawing.Size(598, 419)
        Me.gaugeContainer1.TabIndex = 9
        calculatedValueMax1.BaseValueName = "WindDirection"
        calculatedValueMax1.Name = "Max1"
        calculatedValueMax1.Period = 5
        calculatedValueMax1.PeriodType = Dundas.Gauges.WinControl.DurationType.Milliseconds
        calculatedValueMin1.BaseValueName = "WindDirection"
        calculatedValueMin1.Name = "Min1"
        calculatedValueMin1.Period = 5
        calculatedValueMin1.PeriodType = Dundas.Gauges.WinControl.DurationType.Milliseconds
        inputValue1.CalculatedValues.Add(calculatedValueMax1)
        inputValue1.CalculatedValues.Add(calculatedValueMin1)
        inputValue1.Name = "WindDirection"
        inputValue2.Name = "WindSpeed"
        inputValue2.Value = 23.1R
        Me.gaugeContainer1.Values.Add(inputValue1)
        Me.gaugeContainer1.Values.Add(inputValue2)
        '
        'FormMonitorWindDir
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(598, 419)
        Me.Controls.Add(Me.gaugeContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormMonitorWindDir"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "FormMonitorMeteo"
        CType(Me.gaugeContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents gaugeContainer1 As Dundas.Gauges.WinControl.GaugeContainer
End Class
