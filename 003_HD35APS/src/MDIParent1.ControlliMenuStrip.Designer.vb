Partial Class MDIParent1
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents UserlanguageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SetupUserLanguageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents ReteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SessionManagerMySQLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ScaricodatiAPToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Timer3 As System.Windows.Forms.Timer


    Public WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Public WithEvents ToolStrip_L2_x As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents zg_M1_x As ZedGraph.ZedGraphControl
    Friend WithEvents ChkMarker_M1_x As System.Windows.Forms.CheckBox
    Friend WithEvents Strip_View As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ChkAuto_M1_x As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxMinY As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxMaxY As System.Windows.Forms.TextBox
    Friend WithEvents SetupGSMToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetupGSMToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel32 As Panel
    Friend WithEvents DumpBackground As Label
    Friend WithEvents Lb_AP As Label
    Friend WithEvents m_comboDeviceList As ComboBox
    Friend WithEvents MySQL_status As Label
    Friend WithEvents m_statusBar As Label
    Friend WithEvents Strip_FTP As ToolStripDropDownButton
    Friend WithEvents FtpserverToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FtpsetupToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FtpserverToolStripMenuItem1 As ToolStripMenuItem
End Class
