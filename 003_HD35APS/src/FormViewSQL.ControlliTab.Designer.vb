Partial Class FormViewSQL
    Inherits System.Windows.Forms.Form

    Friend WithEvents TabControl2 As TabControl
    Friend WithEvents Tab_DataBase As TabPage
    Friend WithEvents CheckBox2 As CheckBox
    Friend WithEvents Tab_Collections As TabPage
    Friend WithEvents treeViewListMySQL As TreeView
    Friend WithEvents CheckBox3 As CheckBox
    Friend WithEvents ToolStripButton3 As ToolStripButton
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Public WithEvents treeViewMySQL As TreeView
    Public WithEvents BackgroundWorker4 As System.ComponentModel.BackgroundWorker
    Friend WithEvents ToolStripButton2 As ToolStripDropDownButton
    Friend WithEvents ExportcsvToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SetupcsvToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TabControl3 As TabControl
    Friend WithEvents Tab_Date As TabPage
    Friend WithEvents Tab_Graph As TabPage
    Friend WithEvents Ck_Alarm_LOW_Marker As CheckBox
    Friend WithEvents Ck_Curve As CheckBox
    Friend WithEvents Ck_Alarm_HIGH_Marker As CheckBox
    Friend WithEvents SplitContainer4 As SplitContainer
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents Button5 As Button
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents Button6 As Button
    Friend WithEvents Panel2 As Panel
    Public WithEvents dataGridView_InfoNet As DataGridView
    Public WithEvents dataGridView_SelectColor As DataGridView
    Friend WithEvents ToolStripLabel1 As ToolStripLabel
    Friend WithEvents ToolStripButton6 As ToolStripButton
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label5 As Label
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents CheckBox1 As CheckBox
    Private WithEvents zg2 As ZedGraph.ZedGraphControl
    Friend WithEvents Button7 As Button
    Friend WithEvents ToolStripButton_cfr21 As ToolStripButton
    Friend WithEvents ToolStripSeparator6 As ToolStripSeparator
    Friend WithEvents Ck_Alarm_ASYNC As CheckBox
    Public WithEvents dataGridView_Statistics As DataGridView
    Friend WithEvents TabControl4 As TabControl
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents TabPage3 As TabPage
End Class
