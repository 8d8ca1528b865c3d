<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMonitor
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GaugeLabel1 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel()
        Dim GaugeLabel3 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel()
        Dim NumericIndicator1 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator()
        Dim InputValue1 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Dim GaugeLabel1_1 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel()
        Dim GaugeLabel2 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMonitor))
        Me.gaugeContainer1 = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.gaugeContainer2 = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Panel_Data = New System.Windows.Forms.Panel()
        Me.Panel_Graph = New System.Windows.Forms.Panel()
        Me.zg1 = New ZedGraph.ZedGraphControl()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.gaugeContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gaugeContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Panel_Data.SuspendLayout()
        Me.Panel_Graph.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.SuspendLayout()
        '
        'gaugeContainer1
        '
        Me.gaugeContainer1.BackColor = System.Drawing.Color.Gray
        Me.gaugeContainer1.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.gaugeContainer1.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.gaugeContainer1.BackFrame.FrameWidth = 0!
        Me.gaugeContainer1.BackFrame.GlassEffect = Dundas.Gauges.WinControl.GlassEffect.Simple
        Me.gaugeContainer1.BackFrame.Shape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.gaugeContainer1.BackFrame.Style = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.gaugeContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        GaugeLabel1.BackColor = System.Drawing.Color.Transparent
        GaugeLabel1.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        GaugeLabel1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        GaugeLabel1.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Bold)
        GaugeLabel1.FontUnit = Dundas.Gauges.WinControl.FontUnit.Percent
        GaugeLabel1.Location.X = 0!
        GaugeLabel1.Location.Y = 0!
        GaugeLabel1.Name = "Label_ERR"
        GaugeLabel1.Parent = ""
        GaugeLabel1.Size.Height = 100!
        GaugeLabel1.Size.Width = 100!
        GaugeLabel1.Text = "Label_ERR"
        GaugeLabel1.TextAlignment = System.Drawing.ContentAlignment.MiddleLeft
        GaugeLabel1.TextColor = System.Drawing.Color.Gold
        GaugeLabel3.BackColor = System.Drawing.Color.Transparent
        GaugeLabel3.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        GaugeLabel3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        GaugeLabel3.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Bold)
        GaugeLabel3.FontUnit = Dundas.Gauges.WinControl.FontUnit.Percent
        GaugeLabel3.Location.X = 0!
        GaugeLabel3.Location.Y = 0!
        GaugeLabel3.Name = "Label_Overflow"
        GaugeLabel3.Parent = ""
        GaugeLabel3.Size.Height = 30!
        GaugeLabel3.Size.Width = 100!
        GaugeLabel3.Text = "Label_Overflow"
        GaugeLabel3.TextAlignment = System.Drawing.ContentAlignment.MiddleLeft
        GaugeLabel3.TextColor = System.Drawing.Color.Red
        Me.gaugeContainer1.Labels.Add(GaugeLabel1)
        Me.gaugeContainer1.Labels.Add(GaugeLabel3)
        Me.gaugeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.gaugeContainer1.Name = "gaugeContainer1"
        NumericIndicator1.BackColor = System.Drawing.Color.Transparent
        NumericIndicator1.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        NumericIndicator1.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        NumericIndicator1.BorderWidth = 0
        NumericIndicator1.DecimalColor = System.Drawing.Color.White
        NumericIndicator1.Decimals = 3
        NumericIndicator1.DigitColor = System.Drawing.Color.White
        NumericIndicator1.Digits = 5
        NumericIndicator1.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NumericIndicator1.Location.X = 0!
        NumericIndicator1.Location.Y = 0!
        NumericIndicator1.Name = "Indicator4"
        NumericIndicator1.Parent = ""
        NumericIndicator1.RefreshRate = 0!
        NumericIndicator1.SeparatorColor = System.Drawing.Color.LightGray
        NumericIndicator1.ShowDecimalPoint = True
        NumericIndicator1.ShowLeadingZeros = False
        NumericIndicator1.Size.Height = 100!
        NumericIndicator1.Size.Width = 100!
        NumericIndicator1.Style = Dundas.Gauges.WinControl.NumericIndicatorStyle.Digital7Segment
        NumericIndicator1.ValueSource = "Default"
        Me.gaugeContainer1.NumericIndicators.Add(NumericIndicator1)
        Me.gaugeContainer1.RefreshRate = 0R
        Me.gaugeContainer1.Size = New System.Drawing.Size(877, 137)
        Me.gaugeContainer1.TabIndex = 82
        InputValue1.Name = "Default"
        Me.gaugeContainer1.Values.Add(InputValue1)
        '
        'gaugeContainer2
        '
        Me.gaugeContainer2.BackColor = System.Drawing.Color.Gray
        Me.gaugeContainer2.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.gaugeContainer2.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.gaugeContainer2.BackFrame.FrameWidth = 0!
        Me.gaugeContainer2.BackFrame.GlassEffect = Dundas.Gauges.WinControl.GlassEffect.Simple
        Me.gaugeContainer2.BackFrame.Shape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.gaugeContainer2.BackFrame.Style = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.gaugeContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        GaugeLabel1_1.BackColor = System.Drawing.Color.Transparent
        GaugeLabel1_1.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        GaugeLabel1_1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        GaugeLabel1_1.Font = New System.Drawing.Font("Consolas", 9.75!)
        GaugeLabel1_1.FontUnit = Dundas.Gauges.WinControl.FontUnit.Percent
        GaugeLabel1_1.Location.X = 0!
        GaugeLabel1_1.Location.Y = 0!
        GaugeLabel1_1.Name = "Label_UserCode"
        GaugeLabel1_1.Parent = ""
        GaugeLabel1_1.Size.Height = 50!
        GaugeLabel1_1.Size.Width = 100!
        GaugeLabel1_1.Text = "Label_UserCode"
        GaugeLabel1_1.TextAlignment = System.Drawing.ContentAlignment.MiddleLeft
        GaugeLabel1_1.TextColor = System.Drawing.Color.White
        GaugeLabel2.BackColor = System.Drawing.Color.Transparent
        GaugeLabel2.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        GaugeLabel2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        GaugeLabel2.BorderStyle = Dundas.Gauges.WinControl.GaugeDashStyle.NotSet
        GaugeLabel2.Font = New System.Drawing.Font("Consolas", 9.75!)
        GaugeLabel2.FontUnit = Dundas.Gauges.WinControl.FontUnit.Percent
        GaugeLabel2.Location.X = 0!
        GaugeLabel2.Location.Y = 50!
        GaugeLabel2.Name = "Label_TypeMeas"
        GaugeLabel2.Parent = ""
        GaugeLabel2.Size.Height = 50!
        GaugeLabel2.Size.Width = 100!
        GaugeLabel2.Text = "Label_TypeMeas"
        GaugeLabel2.TextAlignment = System.Drawing.ContentAlignment.MiddleLeft
        GaugeLabel2.TextColor = System.Drawing.Color.White
        Me.gaugeContainer2.Labels.Add(GaugeLabel1_1)
        Me.gaugeContainer2.Labels.Add(GaugeLabel2)
        Me.gaugeContainer2.Location = New System.Drawing.Point(0, 0)
        Me.gaugeContainer2.Name = "gaugeContainer2"
        Me.gaugeContainer2.RefreshRate = 0R
        Me.gaugeContainer2.Size = New System.Drawing.Size(877, 80)
        Me.gaugeContainer2.TabIndex = 83
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.gaugeContainer2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.gaugeContainer1)
        Me.SplitContainer1.Size = New System.Drawing.Size(879, 225)
        Me.SplitContainer1.SplitterDistance = 82
        Me.SplitContainer1.TabIndex = 84
        '
        'Panel_Data
        '
        Me.Panel_Data.Controls.Add(Me.SplitContainer1)
        Me.Panel_Data.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Data.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Data.Name = "Panel_Data"
        Me.Panel_Data.Size = New System.Drawing.Size(879, 225)
        Me.Panel_Data.TabIndex = 85
        '
        'Panel_Graph
        '
        Me.Panel_Graph.Controls.Add(Me.zg1)
        Me.Panel_Graph.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Graph.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Graph.Name = "Panel_Graph"
        Me.Panel_Graph.Size = New System.Drawing.Size(879, 221)
        Me.Panel_Graph.TabIndex = 86
        '
        'zg1
        '
        Me.zg1.AutoScroll = True
        Me.zg1.BackColor = System.Drawing.Color.Transparent
        Me.zg1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.zg1.EditButtons = System.Windows.Forms.MouseButtons.None
        Me.zg1.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.zg1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.zg1.IsAutoScrollRange = True
        Me.zg1.IsEnableHPan = False
        Me.zg1.IsEnableHZoom = False
        Me.zg1.IsEnableVPan = False
        Me.zg1.IsEnableVZoom = False
        Me.zg1.IsEnableWheelZoom = False
        Me.zg1.IsShowPointValues = True
        Me.zg1.IsSynchronizeXAxes = True
        Me.zg1.IsSynchronizeYAxes = True
        Me.zg1.Location = New System.Drawing.Point(0, 0)
        Me.zg1.Name = "zg1"
        Me.zg1.PointValueFormat = "g"
        Me.zg1.ScrollGrace = 0R
        Me.zg1.ScrollMaxX = 0R
        Me.zg1.ScrollMaxY = 0R
        Me.zg1.ScrollMaxY2 = 0R
        Me.zg1.ScrollMinX = 0R
        Me.zg1.ScrollMinY = 0R
        Me.zg1.ScrollMinY2 = 0R
        Me.zg1.Size = New System.Drawing.Size(879, 221)
        Me.zg1.TabIndex = 30
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.Panel_Data)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.Panel_Graph)
        Me.SplitContainer2.Size = New System.Drawing.Size(879, 450)
        Me.SplitContainer2.SplitterDistance = 225
        Me.SplitContainer2.TabIndex = 87
        '
        'FormMonitor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(879, 450)
        Me.Controls.Add(Me.SplitContainer2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormMonitor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "FormMonitor"
        CType(Me.gaugeContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gaugeContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.Panel_Data.ResumeLayout(False)
        Me.Panel_Graph.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents gaugeContainer1 As Dundas.Gauges.WinControl.GaugeContainer
    Private WithEvents gaugeContainer2 As Dundas.Gauges.WinControl.GaugeContainer
    Public WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Public WithEvents Panel_Data As System.Windows.Forms.Panel
    Public WithEvents Panel_Graph As System.Windows.Forms.Panel
    Public WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Public WithEvents Timer1 As System.Windows.Forms.Timer
    Public WithEvents zg1 As ZedGraph.ZedGraphControl
End Class
