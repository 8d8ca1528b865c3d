<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MDIParentMonitor
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDIParentMonitor))
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.ExitToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.WindowsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolbarMonitor = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolbarDati = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolbarBeep = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.CascadeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TileVerticalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TileHorizontalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.minimizeAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 431)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(632, 22)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "StatusStrip"
        '
        'ToolStripStatusLabel
        '
        Me.ToolStripStatusLabel.Name = "ToolStripStatusLabel"
        Me.ToolStripStatusLabel.Size = New System.Drawing.Size(33, 17)
        Me.ToolStripStatusLabel.Text = "Stato"
        '
        'ToolStrip
        '
        Me.ToolStrip.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ToolStrip.ImageScalingSize = New System.Drawing.Size(30, 30)
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripButton, Me.ToolStripSeparator2, Me.WindowsMenu})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip.Size = New System.Drawing.Size(632, 37)
        Me.ToolStrip.TabIndex = 37
        Me.ToolStrip.Text = "ToolStrip"
        '
        'ExitToolStripButton
        '
        Me.ExitToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ExitToolStripButton.Image = My.Resources.Resources._exit1
        Me.ExitToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.ExitToolStripButton.Name = "ExitToolStripButton"
        Me.ExitToolStripButton.Size = New System.Drawing.Size(34, 34)
        Me.ExitToolStripButton.Text = "EXIT"
        Me.ExitToolStripButton.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ExitToolStripButton.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 37)
        '
        'WindowsMenu
        '
        Me.WindowsMenu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WindowsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolbarMonitor, Me.toolbarDati, Me.toolbarBeep, Me.toolStripSeparator1, Me.CascadeToolStripMenuItem, Me.TileVerticalToolStripMenuItem, Me.TileHorizontalToolStripMenuItem, Me.minimizeAllToolStripMenuItem, Me.CloseAllToolStripMenuItem})
        Me.WindowsMenu.Image = My.Resources.Resources.window_view
        Me.WindowsMenu.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WindowsMenu.Name = "WindowsMenu"
        Me.WindowsMenu.Size = New System.Drawing.Size(44, 37)
        Me.WindowsMenu.Text = "Windows"
        Me.WindowsMenu.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.WindowsMenu.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'toolbarMonitor
        '
        Me.toolbarMonitor.CheckOnClick = True
        Me.toolbarMonitor.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.toolbarMonitor.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.toolbarMonitor.Name = "toolbarMonitor"
        Me.toolbarMonitor.Size = New System.Drawing.Size(155, 22)
        Me.toolbarMonitor.Text = "toolbarMonitor"
        '
        'toolbarDati
        '
        Me.toolbarDati.BackColor = System.Drawing.SystemColors.Control
        Me.toolbarDati.Checked = True
        Me.toolbarDati.CheckOnClick = True
        Me.toolbarDati.CheckState = System.Windows.Forms.CheckState.Checked
        Me.toolbarDati.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.toolbarDati.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.toolbarDati.Name = "toolbarDati"
        Me.toolbarDati.Size = New System.Drawing.Size(155, 22)
        Me.toolbarDati.Text = "toolbarDati"
        '
        'toolbarBeep
        '
        Me.toolbarBeep.BackColor = System.Drawing.SystemColors.Control
        Me.toolbarBeep.Checked = True
        Me.toolbarBeep.CheckOnClick = True
        Me.toolbarBeep.CheckState = System.Windows.Forms.CheckState.Checked
        Me.toolbarBeep.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.toolbarBeep.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.toolbarBeep.Name = "toolbarBeep"
        Me.toolbarBeep.Size = New System.Drawing.Size(155, 22)
        Me.toolbarBeep.Text = "toolbarBeep"
        '
        'toolStripSeparator1
        '
        Me.toolStripSeparator1.Name = "toolStripSeparator1"
        Me.toolStripSeparator1.Size = New System.Drawing.Size(152, 6)
        '
        'CascadeToolStripMenuItem
        '
        Me.CascadeToolStripMenuItem.Image = My.Resources.Resources.windows1
        Me.CascadeToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CascadeToolStripMenuItem.Name = "CascadeToolStripMenuItem"
        Me.CascadeToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.CascadeToolStripMenuItem.Text = "&Cascade"
        '
        'TileVerticalToolStripMenuItem
        '
        Me.TileVerticalToolStripMenuItem.Image = My.Resources.Resources.window_split_hor1
        Me.TileVerticalToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TileVerticalToolStripMenuItem.Name = "TileVerticalToolStripMenuItem"
        Me.TileVerticalToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.TileVerticalToolStripMenuItem.Text = "Tile &Vertical"
        '
        'TileHorizontalToolStripMenuItem
        '
        Me.TileHorizontalToolStripMenuItem.Image = My.Resources.Resources.window_split_ver1
        Me.TileHorizontalToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TileHorizontalToolStripMenuItem.Name = "TileHorizontalToolStripMenuItem"
        Me.TileHorizontalToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.TileHorizontalToolStripMenuItem.Text = "Tile &Horizontal"
        '
        'minimizeAllToolStripMenuItem
        '
        Me.minimizeAllToolStripMenuItem.Image = My.Resources.Resources.navigate_minus
        Me.minimizeAllToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.minimizeAllToolStripMenuItem.Name = "minimizeAllToolStripMenuItem"
        Me.minimizeAllToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.minimizeAllToolStripMenuItem.Text = "Minimize All"
        '
        'CloseAllToolStripMenuItem
        '
        Me.CloseAllToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CloseAllToolStripMenuItem.Name = "CloseAllToolStripMenuItem"
        Me.CloseAllToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.CloseAllToolStripMenuItem.Text = "C&lose All"
        Me.CloseAllToolStripMenuItem.Visible = False
        '
        'MDIParentMonitor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(632, 453)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "MDIParentMonitor"
        Me.Text = "MDIParentMonitor"
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents ToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents ExitToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents WindowsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolbarMonitor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolbarDati As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolbarBeep As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents toolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CascadeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TileVerticalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TileHorizontalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents minimizeAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
