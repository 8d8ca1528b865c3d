Partial Class MDIParent1
    Inherits System.Windows.Forms.Form

    Friend WithEvents FtpsetupToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FtpstartstopToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FtpdumpbackgroundToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents St_backFTP As System.Windows.Forms.Label
    Friend WithEvents St_Error As System.Windows.Forms.Label
    Friend WithEvents SetupAlarmToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetupAlarmToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Command As System.Windows.Forms.Label
    Friend WithEvents check_Monitor As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ReqlicPlusToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AttivazioneprodottiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Button28 As System.Windows.Forms.Button
    Friend WithEvents St_GSM As System.Windows.Forms.Label
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents ImageList3 As System.Windows.Forms.ImageList
    Friend WithEvents SetupAPWToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetupAPWToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel

    Friend WithEvents UtenteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator23 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem_CFR21 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents InstrumentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_logo_cfr21 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MysqlbackupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents m_comboHD208List As System.Windows.Forms.ComboBox
    Friend WithEvents DeutchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Dumpdati_HD208 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Dumpdati_HD208ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JapanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CfrkeyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitContainer5 As System.Windows.Forms.SplitContainer
    Public WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents C1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents C2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents C3 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
