<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormQueryMySQL
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormQueryMySQL))
        Me.treeViewMySQL = New System.Windows.Forms.TreeView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Bt_add_1_item = New System.Windows.Forms.Button()
        Me.Bt_remove_all_items = New System.Windows.Forms.Button()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Cb_Collections = New System.Windows.Forms.ComboBox()
        Me.Panel2B = New System.Windows.Forms.Panel()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.TS_Exit1 = New System.Windows.Forms.ToolStripButton()
        Me.TS_Help1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.Bt_Delete = New System.Windows.Forms.Button()
        Me.Bt_Save = New System.Windows.Forms.Button()
        Me.TreeView2 = New System.Windows.Forms.TreeView()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label1B_01 = New System.Windows.Forms.Label()
        Me.Label1B_00 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1B_8B0 = New System.Windows.Forms.Label()
        Me.Label1B_7B0 = New System.Windows.Forms.Label()
        Me.Label1B_6B0 = New System.Windows.Forms.Label()
        Me.Label1B_5B0 = New System.Windows.Forms.Label()
        Me.Label1B_4B0 = New System.Windows.Forms.Label()
        Me.Label1B_3B0 = New System.Windows.Forms.Label()
        Me.Label1B_2B0 = New System.Windows.Forms.Label()
        Me.Label1B_1A0 = New System.Windows.Forms.Label()
        Me.Label1B_2A0 = New System.Windows.Forms.Label()
        Me.Label1B_3A0 = New System.Windows.Forms.Label()
        Me.Label1B_4A0 = New System.Windows.Forms.Label()
        Me.Label1B_5A0 = New System.Windows.Forms.Label()
        Me.Label1B_6A0 = New System.Windows.Forms.Label()
        Me.Label1B_7A0 = New System.Windows.Forms.Label()
        Me.Label1B_8A0 = New System.Windows.Forms.Label()
        Me.Label1B_1B0 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1B_6B1 = New System.Windows.Forms.Label()
        Me.Label1B_5B1 = New System.Windows.Forms.Label()
        Me.Label1B_4B1 = New System.Windows.Forms.Label()
        Me.Label1B_3B1 = New System.Windows.Forms.Label()
        Me.Label1B_2B1 = New System.Windows.Forms.Label()
        Me.Label1B_1A1 = New System.Windows.Forms.Label()
        Me.Label1B_2A1 = New System.Windows.Forms.Label()
        Me.Label1B_3A1 = New System.Windows.Forms.Label()
        Me.Label1B_4A1 = New System.Windows.Forms.Label()
        Me.Label1B_5A1 = New System.Windows.Forms.Label()
        Me.Label1B_6A1 = New System.Windows.Forms.Label()
        Me.Label1B_1B1 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TextBox_Query = New System.Windows.Forms.TextBox()
        Me.TreeViewSQLkeywords = New System.Windows.Forms.TreeView()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.TS_Exit = New System.Windows.Forms.ToolStripButton()
        Me.TS_Help = New System.Windows.Forms.ToolStripButton()
        Me.TS_PlayQuery = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TS_LoadQuery = New System.Windows.Forms.ToolStripButton()
        Me.TS_SaveQuery = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.saveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Panel2B.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'treeViewMySQL
        '
        Me.treeViewMySQL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.treeViewMySQL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.treeViewMySQL.ImageIndex = 0
        Me.treeViewMySQL.ImageList = Me.ImageList1
        Me.treeViewMySQL.Location = New System.Drawing.Point(279, 67)
        Me.treeViewMySQL.Name = "treeViewMySQL"
        Me.treeViewMySQL.SelectedImageIndex = 0
        Me.treeViewMySQL.Size = New System.Drawing.Size(243, 449)
        Me.treeViewMySQL.TabIndex = 116
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "data.png")
        Me.ImageList1.Images.SetKeyName(1, "data_selected.png")
        Me.ImageList1.Images.SetKeyName(2, "table.png")
        Me.ImageList1.Images.SetKeyName(3, "table_selecteds.png")
        Me.ImageList1.Images.SetKeyName(4, "table_view.png")
        Me.ImageList1.Images.SetKeyName(5, "table_selection_row.png")
        Me.ImageList1.Images.SetKeyName(6, "column.png")
        Me.ImageList1.Images.SetKeyName(7, "column_preferences.png")
        Me.ImageList1.Images.SetKeyName(8, "data_gear.png")
        Me.ImageList1.Images.SetKeyName(9, "media_play_green.png")
        Me.ImageList1.Images.SetKeyName(10, "key1.png")
        Me.ImageList1.Images.SetKeyName(11, "flash.png")
        '
        'Bt_add_1_item
        '
        Me.Bt_add_1_item.BackColor = System.Drawing.SystemColors.Control
        Me.Bt_add_1_item.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt_add_1_item.Image = My.Resources.Resources.navigate_right3
        Me.Bt_add_1_item.Location = New System.Drawing.Point(528, 211)
        Me.Bt_add_1_item.Name = "Bt_add_1_item"
        Me.Bt_add_1_item.Size = New System.Drawing.Size(32, 32)
        Me.Bt_add_1_item.TabIndex = 118
        Me.Bt_add_1_item.UseVisualStyleBackColor = False
        '
        'Bt_remove_all_items
        '
        Me.Bt_remove_all_items.BackColor = System.Drawing.SystemColors.Control
        Me.Bt_remove_all_items.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt_remove_all_items.Image = My.Resources.Resources.navigate_left22
        Me.Bt_remove_all_items.Location = New System.Drawing.Point(528, 245)
        Me.Bt_remove_all_items.Name = "Bt_remove_all_items"
        Me.Bt_remove_all_items.Size = New System.Drawing.Size(32, 32)
        Me.Bt_remove_all_items.TabIndex = 121
        Me.Bt_remove_all_items.UseVisualStyleBackColor = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(279, 47)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(81, 17)
        Me.CheckBox1.TabIndex = 126
        Me.CheckBox1.Text = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(563, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 135
        Me.Label2.Text = "Label2"
        '
        'Cb_Collections
        '
        Me.Cb_Collections.FormattingEnabled = True
        Me.Cb_Collections.Location = New System.Drawing.Point(566, 67)
        Me.Cb_Collections.Name = "Cb_Collections"
        Me.Cb_Collections.Size = New System.Drawing.Size(245, 21)
        Me.Cb_Collections.TabIndex = 138
        '
        'Panel2B
        '
        Me.Panel2B.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2B.Controls.Add(Me.ToolStrip2)
        Me.Panel2B.Controls.Add(Me.Bt_Delete)
        Me.Panel2B.Controls.Add(Me.Bt_Save)
        Me.Panel2B.Controls.Add(Me.TreeView2)
        Me.Panel2B.Controls.Add(Me.Panel3)
        Me.Panel2B.Controls.Add(Me.CheckBox1)
        Me.Panel2B.Controls.Add(Me.treeViewMySQL)
        Me.Panel2B.Controls.Add(Me.Cb_Collections)
        Me.Panel2B.Controls.Add(Me.Label2)
        Me.Panel2B.Controls.Add(Me.Bt_remove_all_items)
        Me.Panel2B.Controls.Add(Me.Bt_add_1_item)
        Me.Panel2B.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2B.Location = New System.Drawing.Point(3, 3)
        Me.Panel2B.Name = "Panel2B"
        Me.Panel2B.Size = New System.Drawing.Size(826, 528)
        Me.Panel2B.TabIndex = 144
        '
        'ToolStrip2
        '
        Me.ToolStrip2.AutoSize = False
        Me.ToolStrip2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TS_Exit1, Me.TS_Help1, Me.ToolStripLabel1})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Padding = New System.Windows.Forms.Padding(0)
        Me.ToolStrip2.Size = New System.Drawing.Size(826, 44)
        Me.ToolStrip2.TabIndex = 151
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'TS_Exit1
        '
        Me.TS_Exit1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TS_Exit1.Image = My.Resources.Resources.exit5
        Me.TS_Exit1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.TS_Exit1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TS_Exit1.ImageTransparentColor = System.Drawing.Color.Black
        Me.TS_Exit1.Name = "TS_Exit1"
        Me.TS_Exit1.Size = New System.Drawing.Size(54, 41)
        Me.TS_Exit1.Text = "TS_Exit1"
        Me.TS_Exit1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TS_Exit1.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'TS_Help1
        '
        Me.TS_Help1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TS_Help1.Image = My.Resources.Resources.help3
        Me.TS_Help1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.TS_Help1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TS_Help1.ImageTransparentColor = System.Drawing.Color.Black
        Me.TS_Help1.Name = "TS_Help1"
        Me.TS_Help1.Size = New System.Drawing.Size(59, 41)
        Me.TS_Help1.Text = "TS_Help1"
        Me.TS_Help1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TS_Help1.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel1.AutoSize = False
        Me.ToolStripLabel1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripLabel1.BackgroundImage = My.Resources.Resources.LOGO_MiriLia_H57
        Me.ToolStripLabel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ToolStripLabel1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.None
        Me.ToolStripLabel1.Margin = New System.Windows.Forms.Padding(3)
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Padding = New System.Windows.Forms.Padding(3)
        Me.ToolStripLabel1.Size = New System.Drawing.Size(150, 41)
        Me.ToolStripLabel1.Text = "ToolStripLabel1"
        '
        'Bt_Delete
        '
        Me.Bt_Delete.Image = My.Resources.Resources.delete24
        Me.Bt_Delete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_Delete.Location = New System.Drawing.Point(662, 94)
        Me.Bt_Delete.Name = "Bt_Delete"
        Me.Bt_Delete.Size = New System.Drawing.Size(90, 23)
        Me.Bt_Delete.TabIndex = 148
        Me.Bt_Delete.Text = "Bt_Delete"
        Me.Bt_Delete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Bt_Delete.UseVisualStyleBackColor = True
        '
        'Bt_Save
        '
        Me.Bt_Save.Image = My.Resources.Resources.disk_blue4
        Me.Bt_Save.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Bt_Save.Location = New System.Drawing.Point(566, 94)
        Me.Bt_Save.Name = "Bt_Save"
        Me.Bt_Save.Size = New System.Drawing.Size(90, 23)
        Me.Bt_Save.TabIndex = 147
        Me.Bt_Save.Text = "Bt_Save"
        Me.Bt_Save.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Bt_Save.UseVisualStyleBackColor = True
        '
        'TreeView2
        '
        Me.TreeView2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TreeView2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeView2.ImageIndex = 0
        Me.TreeView2.ImageList = Me.ImageList1
        Me.TreeView2.Location = New System.Drawing.Point(566, 123)
        Me.TreeView2.Name = "TreeView2"
        Me.TreeView2.SelectedImageIndex = 0
        Me.TreeView2.Size = New System.Drawing.Size(245, 393)
        Me.TreeView2.TabIndex = 146
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.Control
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label1B_01)
        Me.Panel3.Controls.Add(Me.Label1B_00)
        Me.Panel3.Controls.Add(Me.TableLayoutPanel3)
        Me.Panel3.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel3.Location = New System.Drawing.Point(14, 67)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(259, 450)
        Me.Panel3.TabIndex = 145
        '
        'Label1B_01
        '
        Me.Label1B_01.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label1B_01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1B_01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_01.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label1B_01.Location = New System.Drawing.Point(3, 199)
        Me.Label1B_01.Name = "Label1B_01"
        Me.Label1B_01.Size = New System.Drawing.Size(251, 22)
        Me.Label1B_01.TabIndex = 146
        Me.Label1B_01.Text = "Label1B_01"
        Me.Label1B_01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1B_00
        '
        Me.Label1B_00.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label1B_00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1B_00.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_00.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label1B_00.Location = New System.Drawing.Point(3, 3)
        Me.Label1B_00.Name = "Label1B_00"
        Me.Label1B_00.Size = New System.Drawing.Size(251, 22)
        Me.Label1B_00.TabIndex = 2
        Me.Label1B_00.Text = "Label1B_00"
        Me.Label1B_00.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 38.9899!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 61.0101!))
        Me.TableLayoutPanel3.Controls.Add(Me.Label1B_8B0, 1, 7)
        Me.TableLayoutPanel3.Controls.Add(Me.Label1B_7B0, 1, 6)
        Me.TableLayoutPanel3.Controls.Add(Me.Label1B_6B0, 1, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.Label1B_5B0, 1, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.Label1B_4B0, 1, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Label1B_3B0, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Label1B_2B0, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label1B_1A0, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label1B_2A0, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label1B_3A0, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Label1B_4A0, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Label1B_5A0, 0, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.Label1B_6A0, 0, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.Label1B_7A0, 0, 6)
        Me.TableLayoutPanel3.Controls.Add(Me.Label1B_8A0, 0, 7)
        Me.TableLayoutPanel3.Controls.Add(Me.Label1B_1B0, 1, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 24)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 8
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(251, 170)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'Label1B_8B0
        '
        Me.Label1B_8B0.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_8B0.AutoSize = True
        Me.Label1B_8B0.Location = New System.Drawing.Point(101, 152)
        Me.Label1B_8B0.Name = "Label1B_8B0"
        Me.Label1B_8B0.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_8B0.TabIndex = 15
        Me.Label1B_8B0.Text = "Label1B_8B0"
        '
        'Label1B_7B0
        '
        Me.Label1B_7B0.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_7B0.AutoSize = True
        Me.Label1B_7B0.Location = New System.Drawing.Point(101, 130)
        Me.Label1B_7B0.Name = "Label1B_7B0"
        Me.Label1B_7B0.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_7B0.TabIndex = 14
        Me.Label1B_7B0.Text = "Label1B_7B0"
        '
        'Label1B_6B0
        '
        Me.Label1B_6B0.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_6B0.AutoSize = True
        Me.Label1B_6B0.Location = New System.Drawing.Point(101, 109)
        Me.Label1B_6B0.Name = "Label1B_6B0"
        Me.Label1B_6B0.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_6B0.TabIndex = 13
        Me.Label1B_6B0.Text = "Label1B_6B0"
        '
        'Label1B_5B0
        '
        Me.Label1B_5B0.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_5B0.AutoSize = True
        Me.Label1B_5B0.Location = New System.Drawing.Point(101, 88)
        Me.Label1B_5B0.Name = "Label1B_5B0"
        Me.Label1B_5B0.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_5B0.TabIndex = 12
        Me.Label1B_5B0.Text = "Label1B_5B0"
        '
        'Label1B_4B0
        '
        Me.Label1B_4B0.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_4B0.AutoSize = True
        Me.Label1B_4B0.Location = New System.Drawing.Point(101, 67)
        Me.Label1B_4B0.Name = "Label1B_4B0"
        Me.Label1B_4B0.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_4B0.TabIndex = 11
        Me.Label1B_4B0.Text = "Label1B_4B0"
        '
        'Label1B_3B0
        '
        Me.Label1B_3B0.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_3B0.AutoSize = True
        Me.Label1B_3B0.Location = New System.Drawing.Point(101, 46)
        Me.Label1B_3B0.Name = "Label1B_3B0"
        Me.Label1B_3B0.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_3B0.TabIndex = 10
        Me.Label1B_3B0.Text = "Label1B_3B0"
        '
        'Label1B_2B0
        '
        Me.Label1B_2B0.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_2B0.AutoSize = True
        Me.Label1B_2B0.Location = New System.Drawing.Point(101, 25)
        Me.Label1B_2B0.Name = "Label1B_2B0"
        Me.Label1B_2B0.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_2B0.TabIndex = 9
        Me.Label1B_2B0.Text = "Label1B_2B0"
        '
        'Label1B_1A0
        '
        Me.Label1B_1A0.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_1A0.AutoSize = True
        Me.Label1B_1A0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_1A0.Location = New System.Drawing.Point(4, 4)
        Me.Label1B_1A0.Name = "Label1B_1A0"
        Me.Label1B_1A0.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_1A0.TabIndex = 0
        Me.Label1B_1A0.Text = "Label1B_1A0"
        '
        'Label1B_2A0
        '
        Me.Label1B_2A0.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_2A0.AutoSize = True
        Me.Label1B_2A0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_2A0.Location = New System.Drawing.Point(4, 25)
        Me.Label1B_2A0.Name = "Label1B_2A0"
        Me.Label1B_2A0.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_2A0.TabIndex = 1
        Me.Label1B_2A0.Text = "Label1B_2A0"
        '
        'Label1B_3A0
        '
        Me.Label1B_3A0.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_3A0.AutoSize = True
        Me.Label1B_3A0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_3A0.Location = New System.Drawing.Point(4, 46)
        Me.Label1B_3A0.Name = "Label1B_3A0"
        Me.Label1B_3A0.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_3A0.TabIndex = 2
        Me.Label1B_3A0.Text = "Label1B_3A0"
        '
        'Label1B_4A0
        '
        Me.Label1B_4A0.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_4A0.AutoSize = True
        Me.Label1B_4A0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_4A0.Location = New System.Drawing.Point(4, 67)
        Me.Label1B_4A0.Name = "Label1B_4A0"
        Me.Label1B_4A0.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_4A0.TabIndex = 3
        Me.Label1B_4A0.Text = "Label1B_4A0"
        '
        'Label1B_5A0
        '
        Me.Label1B_5A0.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_5A0.AutoSize = True
        Me.Label1B_5A0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_5A0.Location = New System.Drawing.Point(4, 88)
        Me.Label1B_5A0.Name = "Label1B_5A0"
        Me.Label1B_5A0.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_5A0.TabIndex = 4
        Me.Label1B_5A0.Text = "Label1B_5A0"
        '
        'Label1B_6A0
        '
        Me.Label1B_6A0.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_6A0.AutoSize = True
        Me.Label1B_6A0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_6A0.Location = New System.Drawing.Point(4, 109)
        Me.Label1B_6A0.Name = "Label1B_6A0"
        Me.Label1B_6A0.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_6A0.TabIndex = 5
        Me.Label1B_6A0.Text = "Label1B_6A0"
        '
        'Label1B_7A0
        '
        Me.Label1B_7A0.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_7A0.AutoSize = True
        Me.Label1B_7A0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_7A0.Location = New System.Drawing.Point(4, 130)
        Me.Label1B_7A0.Name = "Label1B_7A0"
        Me.Label1B_7A0.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_7A0.TabIndex = 6
        Me.Label1B_7A0.Text = "Label1B_7A0"
        '
        'Label1B_8A0
        '
        Me.Label1B_8A0.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_8A0.AutoSize = True
        Me.Label1B_8A0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_8A0.Location = New System.Drawing.Point(4, 152)
        Me.Label1B_8A0.Name = "Label1B_8A0"
        Me.Label1B_8A0.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_8A0.TabIndex = 7
        Me.Label1B_8A0.Text = "Label1B_8A0"
        '
        'Label1B_1B0
        '
        Me.Label1B_1B0.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_1B0.AutoSize = True
        Me.Label1B_1B0.Location = New System.Drawing.Point(101, 4)
        Me.Label1B_1B0.Name = "Label1B_1B0"
        Me.Label1B_1B0.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_1B0.TabIndex = 8
        Me.Label1B_1B0.Text = "Label1B_1B0"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 38.8!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 61.2!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label1B_6B1, 1, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Label1B_5B1, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label1B_4B1, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label1B_3B1, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label1B_2B1, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label1B_1A1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label1B_2A1, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label1B_3A1, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label1B_4A1, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label1B_5A1, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label1B_6A1, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Label1B_1B1, 1, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 220)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 6
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(251, 127)
        Me.TableLayoutPanel2.TabIndex = 11
        '
        'Label1B_6B1
        '
        Me.Label1B_6B1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_6B1.AutoSize = True
        Me.Label1B_6B1.Location = New System.Drawing.Point(101, 109)
        Me.Label1B_6B1.Name = "Label1B_6B1"
        Me.Label1B_6B1.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_6B1.TabIndex = 13
        Me.Label1B_6B1.Text = "Label1B_6B1"
        '
        'Label1B_5B1
        '
        Me.Label1B_5B1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_5B1.AutoSize = True
        Me.Label1B_5B1.Location = New System.Drawing.Point(101, 88)
        Me.Label1B_5B1.Name = "Label1B_5B1"
        Me.Label1B_5B1.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_5B1.TabIndex = 12
        Me.Label1B_5B1.Text = "Label1B_5B1"
        '
        'Label1B_4B1
        '
        Me.Label1B_4B1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_4B1.AutoSize = True
        Me.Label1B_4B1.Location = New System.Drawing.Point(101, 67)
        Me.Label1B_4B1.Name = "Label1B_4B1"
        Me.Label1B_4B1.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_4B1.TabIndex = 11
        Me.Label1B_4B1.Text = "Label1B_4B1"
        '
        'Label1B_3B1
        '
        Me.Label1B_3B1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_3B1.AutoSize = True
        Me.Label1B_3B1.Location = New System.Drawing.Point(101, 46)
        Me.Label1B_3B1.Name = "Label1B_3B1"
        Me.Label1B_3B1.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_3B1.TabIndex = 10
        Me.Label1B_3B1.Text = "Label1B_3B1"
        '
        'Label1B_2B1
        '
        Me.Label1B_2B1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_2B1.AutoSize = True
        Me.Label1B_2B1.Location = New System.Drawing.Point(101, 25)
        Me.Label1B_2B1.Name = "Label1B_2B1"
        Me.Label1B_2B1.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_2B1.TabIndex = 9
        Me.Label1B_2B1.Text = "Label1B_2B1"
        '
        'Label1B_1A1
        '
        Me.Label1B_1A1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_1A1.AutoSize = True
        Me.Label1B_1A1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_1A1.Location = New System.Drawing.Point(4, 4)
        Me.Label1B_1A1.Name = "Label1B_1A1"
        Me.Label1B_1A1.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_1A1.TabIndex = 0
        Me.Label1B_1A1.Text = "Label1B_1A1"
        '
        'Label1B_2A1
        '
        Me.Label1B_2A1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_2A1.AutoSize = True
        Me.Label1B_2A1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_2A1.Location = New System.Drawing.Point(4, 25)
        Me.Label1B_2A1.Name = "Label1B_2A1"
        Me.Label1B_2A1.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_2A1.TabIndex = 1
        Me.Label1B_2A1.Text = "Label1B_2A1"
        '
        'Label1B_3A1
        '
        Me.Label1B_3A1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_3A1.AutoSize = True
        Me.Label1B_3A1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_3A1.Location = New System.Drawing.Point(4, 46)
        Me.Label1B_3A1.Name = "Label1B_3A1"
        Me.Label1B_3A1.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_3A1.TabIndex = 2
        Me.Label1B_3A1.Text = "Label1B_3A1"
        '
        'Label1B_4A1
        '
        Me.Label1B_4A1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_4A1.AutoSize = True
        Me.Label1B_4A1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_4A1.Location = New System.Drawing.Point(4, 67)
        Me.Label1B_4A1.Name = "Label1B_4A1"
        Me.Label1B_4A1.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_4A1.TabIndex = 3
        Me.Label1B_4A1.Text = "Label1B_4A1"
        '
        'Label1B_5A1
        '
        Me.Label1B_5A1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_5A1.AutoSize = True
        Me.Label1B_5A1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_5A1.Location = New System.Drawing.Point(4, 88)
        Me.Label1B_5A1.Name = "Label1B_5A1"
        Me.Label1B_5A1.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_5A1.TabIndex = 4
        Me.Label1B_5A1.Text = "Label1B_5A1"
        '
        'Label1B_6A1
        '
        Me.Label1B_6A1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_6A1.AutoSize = True
        Me.Label1B_6A1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_6A1.Location = New System.Drawing.Point(4, 109)
        Me.Label1B_6A1.Name = "Label1B_6A1"
        Me.Label1B_6A1.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_6A1.TabIndex = 5
        Me.Label1B_6A1.Text = "Label1B_6A1"
        '
        'Label1B_1B1
        '
        Me.Label1B_1B1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_1B1.AutoSize = True
        Me.Label1B_1B1.Location = New System.Drawing.Point(101, 4)
        Me.Label1B_1B1.Name = "Label1B_1B1"
        Me.Label1B_1B1.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_1B1.TabIndex = 8
        Me.Label1B_1B1.Text = "Label1B_1B1"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.ImageList = Me.ImageList1
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(840, 561)
        Me.TabControl1.TabIndex = 146
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Panel2B)
        Me.TabPage1.ImageIndex = 8
        Me.TabPage1.Location = New System.Drawing.Point(4, 23)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(832, 534)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.SplitContainer2)
        Me.TabPage2.Controls.Add(Me.ToolStrip1)
        Me.TabPage2.ImageIndex = 9
        Me.TabPage2.Location = New System.Drawing.Point(4, 23)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(832, 534)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(3, 47)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.SplitContainer1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.Panel4)
        Me.SplitContainer2.Size = New System.Drawing.Size(826, 484)
        Me.SplitContainer2.SplitterDistance = 315
        Me.SplitContainer2.TabIndex = 151
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.TreeViewSQLkeywords)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TableLayoutPanel1)
        Me.SplitContainer1.Size = New System.Drawing.Size(826, 315)
        Me.SplitContainer1.SplitterDistance = 581
        Me.SplitContainer1.TabIndex = 149
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.TextBox_Query)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(581, 315)
        Me.Panel2.TabIndex = 150
        '
        'TextBox_Query
        '
        Me.TextBox_Query.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_Query.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox_Query.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.TextBox_Query.Location = New System.Drawing.Point(0, 0)
        Me.TextBox_Query.MaxLength = 0
        Me.TextBox_Query.Multiline = True
        Me.TextBox_Query.Name = "TextBox_Query"
        Me.TextBox_Query.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox_Query.Size = New System.Drawing.Size(579, 313)
        Me.TextBox_Query.TabIndex = 151
        Me.TextBox_Query.WordWrap = False
        '
        'TreeViewSQLkeywords
        '
        Me.TreeViewSQLkeywords.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeViewSQLkeywords.ImageIndex = 0
        Me.TreeViewSQLkeywords.ImageList = Me.ImageList1
        Me.TreeViewSQLkeywords.Location = New System.Drawing.Point(0, 22)
        Me.TreeViewSQLkeywords.Name = "TreeViewSQLkeywords"
        Me.TreeViewSQLkeywords.SelectedImageIndex = 0
        Me.TreeViewSQLkeywords.Size = New System.Drawing.Size(241, 293)
        Me.TreeViewSQLkeywords.TabIndex = 149
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox1, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(241, 22)
        Me.TableLayoutPanel1.TabIndex = 150
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(25, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Label1"
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.data
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(22, 22)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.TabControl2)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(826, 165)
        Me.Panel4.TabIndex = 0
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage3)
        Me.TabControl2.Controls.Add(Me.TabPage4)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Location = New System.Drawing.Point(0, 0)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(826, 165)
        Me.TabControl2.TabIndex = 0
        '
        'TabPage3
        '
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(818, 139)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(818, 139)
        Me.TabPage4.TabIndex = 1
        Me.TabPage4.Text = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TS_Exit, Me.TS_Help, Me.TS_PlayQuery, Me.ToolStripSeparator1, Me.TS_LoadQuery, Me.TS_SaveQuery, Me.ToolStripLabel2})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 3)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Padding = New System.Windows.Forms.Padding(0)
        Me.ToolStrip1.Size = New System.Drawing.Size(826, 44)
        Me.ToolStrip1.TabIndex = 150
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'TS_Exit
        '
        Me.TS_Exit.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TS_Exit.Image = My.Resources.Resources.exit5
        Me.TS_Exit.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.TS_Exit.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TS_Exit.ImageTransparentColor = System.Drawing.Color.Black
        Me.TS_Exit.Name = "TS_Exit"
        Me.TS_Exit.Size = New System.Drawing.Size(48, 41)
        Me.TS_Exit.Text = "TS_Exit"
        Me.TS_Exit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TS_Exit.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'TS_Help
        '
        Me.TS_Help.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TS_Help.Image = My.Resources.Resources.help3
        Me.TS_Help.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.TS_Help.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TS_Help.ImageTransparentColor = System.Drawing.Color.Black
        Me.TS_Help.Name = "TS_Help"
        Me.TS_Help.Size = New System.Drawing.Size(53, 41)
        Me.TS_Help.Text = "TS_Help"
        Me.TS_Help.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TS_Help.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'TS_PlayQuery
        '
        Me.TS_PlayQuery.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TS_PlayQuery.Image = My.Resources.Resources.media_play
        Me.TS_PlayQuery.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.TS_PlayQuery.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TS_PlayQuery.ImageTransparentColor = System.Drawing.Color.Black
        Me.TS_PlayQuery.Name = "TS_PlayQuery"
        Me.TS_PlayQuery.Size = New System.Drawing.Size(79, 41)
        Me.TS_PlayQuery.Text = "TS_PlayQuery"
        Me.TS_PlayQuery.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TS_PlayQuery.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 44)
        '
        'TS_LoadQuery
        '
        Me.TS_LoadQuery.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TS_LoadQuery.Image = My.Resources.Resources.folder3
        Me.TS_LoadQuery.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.TS_LoadQuery.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TS_LoadQuery.ImageTransparentColor = System.Drawing.Color.Black
        Me.TS_LoadQuery.Name = "TS_LoadQuery"
        Me.TS_LoadQuery.Size = New System.Drawing.Size(83, 41)
        Me.TS_LoadQuery.Text = "TS_LoadQuery"
        Me.TS_LoadQuery.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TS_LoadQuery.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TS_SaveQuery
        '
        Me.TS_SaveQuery.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TS_SaveQuery.Image = My.Resources.Resources.disk_blue3
        Me.TS_SaveQuery.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.TS_SaveQuery.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TS_SaveQuery.ImageTransparentColor = System.Drawing.Color.Black
        Me.TS_SaveQuery.Name = "TS_SaveQuery"
        Me.TS_SaveQuery.Size = New System.Drawing.Size(84, 41)
        Me.TS_SaveQuery.Text = "TS_SaveQuery"
        Me.TS_SaveQuery.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TS_SaveQuery.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel2.AutoSize = False
        Me.ToolStripLabel2.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripLabel2.BackgroundImage = My.Resources.Resources.LOGO_MiriLia_H57
        Me.ToolStripLabel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ToolStripLabel2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.None
        Me.ToolStripLabel2.Margin = New System.Windows.Forms.Padding(3)
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Padding = New System.Windows.Forms.Padding(3)
        Me.ToolStripLabel2.Size = New System.Drawing.Size(150, 41)
        Me.ToolStripLabel2.Text = "ToolStripLabel1"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'FormQueryMySQL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(840, 561)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(856, 600)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(856, 600)
        Me.Name = "FormQueryMySQL"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormQueryMySQL"
        Me.Panel2B.ResumeLayout(False)
        Me.Panel2B.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents treeViewMySQL As System.Windows.Forms.TreeView
    Friend WithEvents Bt_add_1_item As System.Windows.Forms.Button
    Friend WithEvents Bt_remove_all_items As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Cb_Collections As System.Windows.Forms.ComboBox
    Friend WithEvents Panel2B As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Public WithEvents Label1B_6B1 As Label
    Public WithEvents Label1B_5B1 As Label
    Public WithEvents Label1B_4B1 As Label
    Public WithEvents Label1B_3B1 As Label
    Public WithEvents Label1B_2B1 As Label
    Friend WithEvents Label1B_1A1 As Label
    Friend WithEvents Label1B_2A1 As Label
    Friend WithEvents Label1B_3A1 As Label
    Friend WithEvents Label1B_4A1 As Label
    Friend WithEvents Label1B_5A1 As Label
    Friend WithEvents Label1B_6A1 As Label
    Public WithEvents Label1B_1B1 As Label
    Friend WithEvents Label1B_00 As Label
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Public WithEvents Label1B_7B0 As Label
    Public WithEvents Label1B_6B0 As Label
    Public WithEvents Label1B_5B0 As Label
    Public WithEvents Label1B_4B0 As Label
    Public WithEvents Label1B_3B0 As Label
    Public WithEvents Label1B_2B0 As Label
    Friend WithEvents Label1B_1A0 As Label
    Friend WithEvents Label1B_2A0 As Label
    Friend WithEvents Label1B_3A0 As Label
    Friend WithEvents Label1B_4A0 As Label
    Friend WithEvents Label1B_5A0 As Label
    Friend WithEvents Label1B_6A0 As Label
    Friend WithEvents Label1B_7A0 As Label
    Public WithEvents Label1B_1B0 As Label
    Friend WithEvents Label1B_01 As Label
    Public WithEvents Label1B_8B0 As Label
    Friend WithEvents Label1B_8A0 As Label
    Friend WithEvents TreeView2 As System.Windows.Forms.TreeView
    Friend WithEvents Bt_Save As System.Windows.Forms.Button
    Friend WithEvents Bt_Delete As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents TreeViewSQLkeywords As TreeView
    Friend WithEvents Panel2 As Panel
    Public WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents TS_Help As ToolStripButton
    Friend WithEvents TS_PlayQuery As ToolStripButton
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents SplitContainer2 As SplitContainer
    Friend WithEvents Panel4 As Panel
    Friend WithEvents TabControl2 As TabControl
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents Label1 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents TS_SaveQuery As ToolStripButton
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents TS_LoadQuery As ToolStripButton
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Private WithEvents saveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents TextBox_Query As TextBox
    Public WithEvents ToolStrip2 As ToolStrip
    Friend WithEvents TS_Help1 As ToolStripButton
    Friend WithEvents TS_Exit As ToolStripButton
    Friend WithEvents TS_Exit1 As ToolStripButton
    Friend WithEvents ToolStripLabel1 As ToolStripLabel
    Friend WithEvents ToolStripLabel2 As ToolStripLabel
End Class
