Partial Class MDIParent1
    Inherits System.Windows.Forms.Form

    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel_M1 As System.Windows.Forms.Panel
    Friend WithEvents GaugeContainer_M1 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents Lb_M1 As System.Windows.Forms.Label
    Friend WithEvents Panel_M2 As System.Windows.Forms.Panel
    Friend WithEvents GaugeContainer_M2 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents Panel_M3 As System.Windows.Forms.Panel
    Friend WithEvents GaugeContainer_M3 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents Lb_M3 As System.Windows.Forms.Label
    Friend WithEvents Panel_M4 As System.Windows.Forms.Panel
    Friend WithEvents GaugeContainer_M4 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents Lb_M4 As System.Windows.Forms.Label
    Friend WithEvents Panel_M5 As System.Windows.Forms.Panel
    Friend WithEvents GaugeContainer_M5 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents Lb_M5 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Panel_M7 As System.Windows.Forms.Panel
    Friend WithEvents GaugeContainer_M7 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents Lb_M7 As System.Windows.Forms.Label
    Friend WithEvents GaugeContainer_M6 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents Lb_M6 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Strip_Config As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents SetuploggingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetupinputToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetupclockToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetupSoglieToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetupclockToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetupLoggingToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetupRFtimeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetupSoglieToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents Lb_H1 As Label
    Friend WithEvents Lb_L1 As Label
    Friend WithEvents TableLayoutPanel7 As TableLayoutPanel
    Friend WithEvents Lb_H7 As Label
    Friend WithEvents Lb_L7 As Label
    Friend WithEvents TableLayoutPanel5 As TableLayoutPanel
End Class
