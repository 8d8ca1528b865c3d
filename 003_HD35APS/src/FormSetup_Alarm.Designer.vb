Partial Class FormSetup_Alarm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSetup_Alarm))
        Me.TreeView_IN_Net = New System.Windows.Forms.TreeView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.Input = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CheckBox_IN = New System.Windows.Forms.CheckBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.TabControl_IN_Alarm = New System.Windows.Forms.TabControl()
        Me.AL_IN_1 = New System.Windows.Forms.TabPage()
        Me.TreeViewAL_IN_1 = New System.Windows.Forms.TreeView()
        Me.CheckBoxAL_IN_1 = New System.Windows.Forms.CheckBox()
        Me.AL_IN_2 = New System.Windows.Forms.TabPage()
        Me.TreeViewAL_IN_2 = New System.Windows.Forms.TreeView()
        Me.CheckBoxAL_IN_2 = New System.Windows.Forms.CheckBox()
        Me.AL_IN_3 = New System.Windows.Forms.TabPage()
        Me.TreeViewAL_IN_3 = New System.Windows.Forms.TreeView()
        Me.CheckBoxAL_IN_3 = New System.Windows.Forms.CheckBox()
        Me.AL_IN_4 = New System.Windows.Forms.TabPage()
        Me.TreeViewAL_IN_4 = New System.Windows.Forms.TreeView()
        Me.CheckBoxAL_IN_4 = New System.Windows.Forms.CheckBox()
        Me.AL_IN_5 = New System.Windows.Forms.TabPage()
        Me.TreeViewAL_IN_5 = New System.Windows.Forms.TreeView()
        Me.CheckBoxAL_IN_5 = New System.Windows.Forms.CheckBox()
        Me.AL_IN_6 = New System.Windows.Forms.TabPage()
        Me.TreeViewAL_IN_6 = New System.Windows.Forms.TreeView()
        Me.CheckBoxAL_IN_6 = New System.Windows.Forms.CheckBox()
        Me.AL_IN_7 = New System.Windows.Forms.TabPage()
        Me.TreeViewAL_IN_7 = New System.Windows.Forms.TreeView()
        Me.CheckBoxAL_IN_7 = New System.Windows.Forms.CheckBox()
        Me.AL_IN_8 = New System.Windows.Forms.TabPage()
        Me.TreeViewAL_IN_8 = New System.Windows.Forms.TreeView()
        Me.CheckBoxAL_IN_8 = New System.Windows.Forms.CheckBox()
        Me.Output = New System.Windows.Forms.TabPage()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CheckBox_OUT = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.TreeView_OUT_Net = New System.Windows.Forms.TreeView()
        Me.TabControl_OUT_Alarm = New System.Windows.Forms.TabControl()
        Me.AL_OUT_1 = New System.Windows.Forms.TabPage()
        Me.TreeViewAL_OUT_1 = New System.Windows.Forms.TreeView()
        Me.CheckBoxAL_OUT_1 = New System.Windows.Forms.CheckBox()
        Me.AL_OUT_2 = New System.Windows.Forms.TabPage()
        Me.TreeViewAL_OUT_2 = New System.Windows.Forms.TreeView()
        Me.CheckBoxAL_OUT_2 = New System.Windows.Forms.CheckBox()
        Me.AL_OUT_3 = New System.Windows.Forms.TabPage()
        Me.TreeViewAL_OUT_3 = New System.Windows.Forms.TreeView()
        Me.CheckBoxAL_OUT_3 = New System.Windows.Forms.CheckBox()
        Me.AL_OUT_4 = New System.Windows.Forms.TabPage()
        Me.TreeViewAL_OUT_4 = New System.Windows.Forms.TreeView()
        Me.CheckBoxAL_OUT_4 = New System.Windows.Forms.CheckBox()
        Me.AL_OUT_5 = New System.Windows.Forms.TabPage()
        Me.TreeViewAL_OUT_5 = New System.Windows.Forms.TreeView()
        Me.CheckBoxAL_OUT_5 = New System.Windows.Forms.CheckBox()
        Me.AL_OUT_6 = New System.Windows.Forms.TabPage()
        Me.TreeViewAL_OUT_6 = New System.Windows.Forms.TreeView()
        Me.CheckBoxAL_OUT_6 = New System.Windows.Forms.CheckBox()
        Me.AL_OUT_7 = New System.Windows.Forms.TabPage()
        Me.TreeViewAL_OUT_7 = New System.Windows.Forms.TreeView()
        Me.CheckBoxAL_OUT_7 = New System.Windows.Forms.CheckBox()
        Me.AL_OUT_8 = New System.Windows.Forms.TabPage()
        Me.TreeViewAL_OUT_8 = New System.Windows.Forms.TreeView()
        Me.CheckBoxAL_OUT_8 = New System.Windows.Forms.CheckBox()
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip()
        Me.Label4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Button_Reload = New System.Windows.Forms.Button()
        Me.Button_Exit = New System.Windows.Forms.Button()
        Me.Button_Apply = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.Input.SuspendLayout()
        Me.TabControl_IN_Alarm.SuspendLayout()
        Me.AL_IN_1.SuspendLayout()
        Me.AL_IN_2.SuspendLayout()
        Me.AL_IN_3.SuspendLayout()
        Me.AL_IN_4.SuspendLayout()
        Me.AL_IN_5.SuspendLayout()
        Me.AL_IN_6.SuspendLayout()
        Me.AL_IN_7.SuspendLayout()
        Me.AL_IN_8.SuspendLayout()
        Me.Output.SuspendLayout()
        Me.TabControl_OUT_Alarm.SuspendLayout()
        Me.AL_OUT_1.SuspendLayout()
        Me.AL_OUT_2.SuspendLayout()
        Me.AL_OUT_3.SuspendLayout()
        Me.AL_OUT_4.SuspendLayout()
        Me.AL_OUT_5.SuspendLayout()
        Me.AL_OUT_6.SuspendLayout()
        Me.AL_OUT_7.SuspendLayout()
        Me.AL_OUT_8.SuspendLayout()
        Me.StatusStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TreeView_IN_Net
        '
        Me.TreeView_IN_Net.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TreeView_IN_Net.ImageIndex = 0
        Me.TreeView_IN_Net.ImageList = Me.ImageList1
        Me.TreeView_IN_Net.Location = New System.Drawing.Point(6, 55)
        Me.TreeView_IN_Net.Name = "TreeView_IN_Net"
        Me.TreeView_IN_Net.SelectedImageIndex = 0
        Me.TreeView_IN_Net.Size = New System.Drawing.Size(307, 347)
        Me.TreeView_IN_Net.TabIndex = 0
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
        Me.ImageList1.Images.SetKeyName(12, "navigate_open.png")
        Me.ImageList1.Images.SetKeyName(13, "navigate_close.png")
        Me.ImageList1.Images.SetKeyName(14, "mobilephone1.png")
        Me.ImageList1.Images.SetKeyName(15, "mail2.png")
        Me.ImageList1.Images.SetKeyName(16, "flash.png")
        Me.ImageList1.Images.SetKeyName(17, "selection_down.png")
        Me.ImageList1.Images.SetKeyName(18, "check2.png")
        Me.ImageList1.Images.SetKeyName(19, "star_red.png")
        Me.ImageList1.Images.SetKeyName(20, "check2gray.png")
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.Input)
        Me.TabControl1.Controls.Add(Me.Output)
        Me.TabControl1.ImageList = Me.ImageList1
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(774, 435)
        Me.TabControl1.TabIndex = 1
        '
        'Input
        '
        Me.Input.Controls.Add(Me.Label1)
        Me.Input.Controls.Add(Me.CheckBox_IN)
        Me.Input.Controls.Add(Me.Button3)
        Me.Input.Controls.Add(Me.Button13)
        Me.Input.Controls.Add(Me.TabControl_IN_Alarm)
        Me.Input.Controls.Add(Me.TreeView_IN_Net)
        Me.Input.ImageIndex = 17
        Me.Input.Location = New System.Drawing.Point(4, 23)
        Me.Input.Name = "Input"
        Me.Input.Padding = New System.Windows.Forms.Padding(3)
        Me.Input.Size = New System.Drawing.Size(766, 408)
        Me.Input.TabIndex = 0
        Me.Input.Text = "Input"
        Me.Input.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(307, 25)
        Me.Label1.TabIndex = 128
        Me.Label1.Text = "Label1"
        '
        'CheckBox_IN
        '
        Me.CheckBox_IN.AutoSize = True
        Me.CheckBox_IN.Location = New System.Drawing.Point(6, 35)
        Me.CheckBox_IN.Name = "CheckBox_IN"
        Me.CheckBox_IN.Size = New System.Drawing.Size(92, 17)
        Me.CheckBox_IN.TabIndex = 127
        Me.CheckBox_IN.Text = "CheckBox_IN"
        Me.CheckBox_IN.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.SystemColors.Control
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Image = My.Resources.Resources.navigate_right3
        Me.Button3.Location = New System.Drawing.Point(319, 192)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(32, 32)
        Me.Button3.TabIndex = 123
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.SystemColors.Control
        Me.Button13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.Image = My.Resources.Resources.navigate_left22
        Me.Button13.Location = New System.Drawing.Point(319, 230)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(32, 32)
        Me.Button13.TabIndex = 126
        Me.Button13.UseVisualStyleBackColor = False
        '
        'TabControl_IN_Alarm
        '
        Me.TabControl_IN_Alarm.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl_IN_Alarm.Controls.Add(Me.AL_IN_1)
        Me.TabControl_IN_Alarm.Controls.Add(Me.AL_IN_2)
        Me.TabControl_IN_Alarm.Controls.Add(Me.AL_IN_3)
        Me.TabControl_IN_Alarm.Controls.Add(Me.AL_IN_4)
        Me.TabControl_IN_Alarm.Controls.Add(Me.AL_IN_5)
        Me.TabControl_IN_Alarm.Controls.Add(Me.AL_IN_6)
        Me.TabControl_IN_Alarm.Controls.Add(Me.AL_IN_7)
        Me.TabControl_IN_Alarm.Controls.Add(Me.AL_IN_8)
        Me.TabControl_IN_Alarm.ImageList = Me.ImageList1
        Me.TabControl_IN_Alarm.Location = New System.Drawing.Point(357, 6)
        Me.TabControl_IN_Alarm.Name = "TabControl_IN_Alarm"
        Me.TabControl_IN_Alarm.SelectedIndex = 0
        Me.TabControl_IN_Alarm.Size = New System.Drawing.Size(401, 396)
        Me.TabControl_IN_Alarm.TabIndex = 1
        '
        'AL_IN_1
        '
        Me.AL_IN_1.Controls.Add(Me.TreeViewAL_IN_1)
        Me.AL_IN_1.Controls.Add(Me.CheckBoxAL_IN_1)
        Me.AL_IN_1.ImageIndex = 18
        Me.AL_IN_1.Location = New System.Drawing.Point(4, 23)
        Me.AL_IN_1.Name = "AL_IN_1"
        Me.AL_IN_1.Padding = New System.Windows.Forms.Padding(3)
        Me.AL_IN_1.Size = New System.Drawing.Size(393, 369)
        Me.AL_IN_1.TabIndex = 0
        Me.AL_IN_1.Text = "AL_IN_1"
        Me.AL_IN_1.UseVisualStyleBackColor = True
        '
        'TreeViewAL_IN_1
        '
        Me.TreeViewAL_IN_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeViewAL_IN_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeViewAL_IN_1.ImageIndex = 0
        Me.TreeViewAL_IN_1.ImageList = Me.ImageList1
        Me.TreeViewAL_IN_1.Location = New System.Drawing.Point(3, 26)
        Me.TreeViewAL_IN_1.Margin = New System.Windows.Forms.Padding(0)
        Me.TreeViewAL_IN_1.Name = "TreeViewAL_IN_1"
        Me.TreeViewAL_IN_1.SelectedImageIndex = 0
        Me.TreeViewAL_IN_1.Size = New System.Drawing.Size(387, 340)
        Me.TreeViewAL_IN_1.TabIndex = 147
        '
        'CheckBoxAL_IN_1
        '
        Me.CheckBoxAL_IN_1.AutoSize = True
        Me.CheckBoxAL_IN_1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CheckBoxAL_IN_1.Location = New System.Drawing.Point(3, 3)
        Me.CheckBoxAL_IN_1.Name = "CheckBoxAL_IN_1"
        Me.CheckBoxAL_IN_1.Padding = New System.Windows.Forms.Padding(3)
        Me.CheckBoxAL_IN_1.Size = New System.Drawing.Size(387, 23)
        Me.CheckBoxAL_IN_1.TabIndex = 148
        Me.CheckBoxAL_IN_1.Text = "CheckBoxAL_IN_1"
        Me.CheckBoxAL_IN_1.UseVisualStyleBackColor = True
        '
        'AL_IN_2
        '
        Me.AL_IN_2.Controls.Add(Me.TreeViewAL_IN_2)
        Me.AL_IN_2.Controls.Add(Me.CheckBoxAL_IN_2)
        Me.AL_IN_2.ImageIndex = 18
        Me.AL_IN_2.Location = New System.Drawing.Point(4, 23)
        Me.AL_IN_2.Name = "AL_IN_2"
        Me.AL_IN_2.Padding = New System.Windows.Forms.Padding(3)
        Me.AL_IN_2.Size = New System.Drawing.Size(393, 369)
        Me.AL_IN_2.TabIndex = 1
        Me.AL_IN_2.Text = "AL_IN_2"
        Me.AL_IN_2.UseVisualStyleBackColor = True
        '
        'TreeViewAL_IN_2
        '
        Me.TreeViewAL_IN_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeViewAL_IN_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeViewAL_IN_2.ImageIndex = 0
        Me.TreeViewAL_IN_2.ImageList = Me.ImageList1
        Me.TreeViewAL_IN_2.Location = New System.Drawing.Point(3, 26)
        Me.TreeViewAL_IN_2.Name = "TreeViewAL_IN_2"
        Me.TreeViewAL_IN_2.SelectedImageIndex = 0
        Me.TreeViewAL_IN_2.Size = New System.Drawing.Size(387, 340)
        Me.TreeViewAL_IN_2.TabIndex = 148
        '
        'CheckBoxAL_IN_2
        '
        Me.CheckBoxAL_IN_2.AutoSize = True
        Me.CheckBoxAL_IN_2.Dock = System.Windows.Forms.DockStyle.Top
        Me.CheckBoxAL_IN_2.Location = New System.Drawing.Point(3, 3)
        Me.CheckBoxAL_IN_2.Name = "CheckBoxAL_IN_2"
        Me.CheckBoxAL_IN_2.Padding = New System.Windows.Forms.Padding(3)
        Me.CheckBoxAL_IN_2.Size = New System.Drawing.Size(387, 23)
        Me.CheckBoxAL_IN_2.TabIndex = 149
        Me.CheckBoxAL_IN_2.Text = "CheckBoxAL_IN_2"
        Me.CheckBoxAL_IN_2.UseVisualStyleBackColor = True
        '
        'AL_IN_3
        '
        Me.AL_IN_3.Controls.Add(Me.TreeViewAL_IN_3)
        Me.AL_IN_3.Controls.Add(Me.CheckBoxAL_IN_3)
        Me.AL_IN_3.ImageIndex = 18
        Me.AL_IN_3.Location = New System.Drawing.Point(4, 23)
        Me.AL_IN_3.Name = "AL_IN_3"
        Me.AL_IN_3.Padding = New System.Windows.Forms.Padding(3)
        Me.AL_IN_3.Size = New System.Drawing.Size(393, 369)
        Me.AL_IN_3.TabIndex = 2
        Me.AL_IN_3.Text = "AL_IN_3"
        Me.AL_IN_3.UseVisualStyleBackColor = True
        '
        'TreeViewAL_IN_3
        '
        Me.TreeViewAL_IN_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeViewAL_IN_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeViewAL_IN_3.ImageIndex = 0
        Me.TreeViewAL_IN_3.ImageList = Me.ImageList1
        Me.TreeViewAL_IN_3.Location = New System.Drawing.Point(3, 26)
        Me.TreeViewAL_IN_3.Name = "TreeViewAL_IN_3"
        Me.TreeViewAL_IN_3.SelectedImageIndex = 0
        Me.TreeViewAL_IN_3.Size = New System.Drawing.Size(387, 340)
        Me.TreeViewAL_IN_3.TabIndex = 148
        '
        'CheckBoxAL_IN_3
        '
        Me.CheckBoxAL_IN_3.AutoSize = True
        Me.CheckBoxAL_IN_3.Dock = System.Windows.Forms.DockStyle.Top
        Me.CheckBoxAL_IN_3.Location = New System.Drawing.Point(3, 3)
        Me.CheckBoxAL_IN_3.Name = "CheckBoxAL_IN_3"
        Me.CheckBoxAL_IN_3.Padding = New System.Windows.Forms.Padding(3)
        Me.CheckBoxAL_IN_3.Size = New System.Drawing.Size(387, 23)
        Me.CheckBoxAL_IN_3.TabIndex = 150
        Me.CheckBoxAL_IN_3.Text = "CheckBoxAL_IN_3"
        Me.CheckBoxAL_IN_3.UseVisualStyleBackColor = True
        '
        'AL_IN_4
        '
        Me.AL_IN_4.Controls.Add(Me.TreeViewAL_IN_4)
        Me.AL_IN_4.Controls.Add(Me.CheckBoxAL_IN_4)
        Me.AL_IN_4.ImageIndex = 18
        Me.AL_IN_4.Location = New System.Drawing.Point(4, 23)
        Me.AL_IN_4.Name = "AL_IN_4"
        Me.AL_IN_4.Padding = New System.Windows.Forms.Padding(3)
        Me.AL_IN_4.Size = New System.Drawing.Size(393, 369)
        Me.AL_IN_4.TabIndex = 3
        Me.AL_IN_4.Text = "AL_IN_4"
        Me.AL_IN_4.UseVisualStyleBackColor = True
        '
        'TreeViewAL_IN_4
        '
        Me.TreeViewAL_IN_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeViewAL_IN_4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeViewAL_IN_4.ImageIndex = 0
        Me.TreeViewAL_IN_4.ImageList = Me.ImageList1
        Me.TreeViewAL_IN_4.Location = New System.Drawing.Point(3, 26)
        Me.TreeViewAL_IN_4.Name = "TreeViewAL_IN_4"
        Me.TreeViewAL_IN_4.SelectedImageIndex = 0
        Me.TreeViewAL_IN_4.Size = New System.Drawing.Size(387, 340)
        Me.TreeViewAL_IN_4.TabIndex = 148
        '
        'CheckBoxAL_IN_4
        '
        Me.CheckBoxAL_IN_4.AutoSize = True
        Me.CheckBoxAL_IN_4.Dock = System.Windows.Forms.DockStyle.Top
        Me.CheckBoxAL_IN_4.Location = New System.Drawing.Point(3, 3)
        Me.CheckBoxAL_IN_4.Name = "CheckBoxAL_IN_4"
        Me.CheckBoxAL_IN_4.Padding = New System.Windows.Forms.Padding(3)
        Me.CheckBoxAL_IN_4.Size = New System.Drawing.Size(387, 23)
        Me.CheckBoxAL_IN_4.TabIndex = 150
        Me.CheckBoxAL_IN_4.Text = "CheckBoAL_IN_4"
        Me.CheckBoxAL_IN_4.UseVisualStyleBackColor = True
        '
        'AL_IN_5
        '
        Me.AL_IN_5.Controls.Add(Me.TreeViewAL_IN_5)
        Me.AL_IN_5.Controls.Add(Me.CheckBoxAL_IN_5)
        Me.AL_IN_5.ImageIndex = 18
        Me.AL_IN_5.Location = New System.Drawing.Point(4, 23)
        Me.AL_IN_5.Name = "AL_IN_5"
        Me.AL_IN_5.Padding = New System.Windows.Forms.Padding(3)
        Me.AL_IN_5.Size = New System.Drawing.Size(393, 369)
        Me.AL_IN_5.TabIndex = 4
        Me.AL_IN_5.Text = "AL_IN_5"
        Me.AL_IN_5.UseVisualStyleBackColor = True
        '
        'TreeViewAL_IN_5
        '
        Me.TreeViewAL_IN_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeViewAL_IN_5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeViewAL_IN_5.ImageIndex = 0
        Me.TreeViewAL_IN_5.ImageList = Me.ImageList1
        Me.TreeViewAL_IN_5.Location = New System.Drawing.Point(3, 26)
        Me.TreeViewAL_IN_5.Name = "TreeViewAL_IN_5"
        Me.TreeViewAL_IN_5.SelectedImageIndex = 0
        Me.TreeViewAL_IN_5.Size = New System.Drawing.Size(387, 340)
        Me.TreeViewAL_IN_5.TabIndex = 148
        '
        'CheckBoxAL_IN_5
        '
        Me.CheckBoxAL_IN_5.AutoSize = True
        Me.CheckBoxAL_IN_5.Dock = System.Windows.Forms.DockStyle.Top
        Me.CheckBoxAL_IN_5.Location = New System.Drawing.Point(3, 3)
        Me.CheckBoxAL_IN_5.Name = "CheckBoxAL_IN_5"
        Me.CheckBoxAL_IN_5.Padding = New System.Windows.Forms.Padding(3)
        Me.CheckBoxAL_IN_5.Size = New System.Drawing.Size(387, 23)
        Me.CheckBoxAL_IN_5.TabIndex = 150
        Me.CheckBoxAL_IN_5.Text = "CheckBoxAL_IN_5"
        Me.CheckBoxAL_IN_5.UseVisualStyleBackColor = True
        '
        'AL_IN_6
        '
        Me.AL_IN_6.Controls.Add(Me.TreeViewAL_IN_6)
        Me.AL_IN_6.Controls.Add(Me.CheckBoxAL_IN_6)
        Me.AL_IN_6.ImageIndex = 18
        Me.AL_IN_6.Location = New System.Drawing.Point(4, 23)
        Me.AL_IN_6.Name = "AL_IN_6"
        Me.AL_IN_6.Padding = New System.Windows.Forms.Padding(3)
        Me.AL_IN_6.Size = New System.Drawing.Size(393, 369)
        Me.AL_IN_6.TabIndex = 5
        Me.AL_IN_6.Text = "AL_IN_6"
        Me.AL_IN_6.UseVisualStyleBackColor = True
        '
        'TreeViewAL_IN_6
        '
        Me.TreeViewAL_IN_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeViewAL_IN_6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeViewAL_IN_6.ImageIndex = 0
        Me.TreeViewAL_IN_6.ImageList = Me.ImageList1
        Me.TreeViewAL_IN_6.Location = New System.Drawing.Point(3, 26)
        Me.TreeViewAL_IN_6.Name = "TreeViewAL_IN_6"
        Me.TreeViewAL_IN_6.SelectedImageIndex = 0
        Me.TreeViewAL_IN_6.Size = New System.Drawing.Size(387, 340)
        Me.TreeViewAL_IN_6.TabIndex = 148
        '
        'CheckBoxAL_IN_6
        '
        Me.CheckBoxAL_IN_6.AutoSize = True
        Me.CheckBoxAL_IN_6.Dock = System.Windows.Forms.DockStyle.Top
        Me.CheckBoxAL_IN_6.Location = New System.Drawing.Point(3, 3)
        Me.CheckBoxAL_IN_6.Name = "CheckBoxAL_IN_6"
        Me.CheckBoxAL_IN_6.Padding = New System.Windows.Forms.Padding(3)
        Me.CheckBoxAL_IN_6.Size = New System.Drawing.Size(387, 23)
        Me.CheckBoxAL_IN_6.TabIndex = 150
        Me.CheckBoxAL_IN_6.Text = "CheckBoxAL_IN_6"
        Me.CheckBoxAL_IN_6.UseVisualStyleBackColor = True
        '
        'AL_IN_7
        '
        Me.AL_IN_7.Controls.Add(Me.TreeViewAL_IN_7)
        Me.AL_IN_7.Controls.Add(Me.CheckBoxAL_IN_7)
        Me.AL_IN_7.ImageIndex = 18
        Me.AL_IN_7.Location = New System.Drawing.Point(4, 23)
        Me.AL_IN_7.Name = "AL_IN_7"
        Me.AL_IN_7.Padding = New System.Windows.Forms.Padding(3)
        Me.AL_IN_7.Size = New System.Drawing.Size(393, 369)
        Me.AL_IN_7.TabIndex = 6
        Me.AL_IN_7.Text = "AL_IN_7"
        Me.AL_IN_7.UseVisualStyleBackColor = True
        '
        'TreeViewAL_IN_7
        '
        Me.TreeViewAL_IN_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeViewAL_IN_7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeViewAL_IN_7.ImageIndex = 0
        Me.TreeViewAL_IN_7.ImageList = Me.ImageList1
        Me.TreeViewAL_IN_7.Location = New System.Drawing.Point(3, 26)
        Me.TreeViewAL_IN_7.Name = "TreeViewAL_IN_7"
        Me.TreeViewAL_IN_7.SelectedImageIndex = 0
        Me.TreeViewAL_IN_7.Size = New System.Drawing.Size(387, 340)
        Me.TreeViewAL_IN_7.TabIndex = 148
        '
        'CheckBoxAL_IN_7
        '
        Me.CheckBoxAL_IN_7.AutoSize = True
        Me.CheckBoxAL_IN_7.Dock = System.Windows.Forms.DockStyle.Top
        Me.CheckBoxAL_IN_7.Location = New System.Drawing.Point(3, 3)
        Me.CheckBoxAL_IN_7.Name = "CheckBoxAL_IN_7"
        Me.CheckBoxAL_IN_7.Padding = New System.Windows.Forms.Padding(3)
        Me.CheckBoxAL_IN_7.Size = New System.Drawing.Size(387, 23)
        Me.CheckBoxAL_IN_7.TabIndex = 150
        Me.CheckBoxAL_IN_7.Text = "CheckBoxAL_IN_7"
        Me.CheckBoxAL_IN_7.UseVisualStyleBackColor = True
        '
        'AL_IN_8
        '
        Me.AL_IN_8.Controls.Add(Me.TreeViewAL_IN_8)
        Me.AL_IN_8.Controls.Add(Me.CheckBoxAL_IN_8)
        Me.AL_IN_8.ImageIndex = 18
        Me.AL_IN_8.Location = New System.Drawing.Point(4, 23)
        Me.AL_IN_8.Name = "AL_IN_8"
        Me.AL_IN_8.Padding = New System.Windows.Forms.Padding(3)
        Me.AL_IN_8.Size = New System.Drawing.Size(393, 369)
        Me.AL_IN_8.TabIndex = 7
        Me.AL_IN_8.Text = "AL_IN_8"
        Me.AL_IN_8.UseVisualStyleBackColor = True
        '
        'TreeViewAL_IN_8
        '
        Me.TreeViewAL_IN_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeViewAL_IN_8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeViewAL_IN_8.ImageIndex = 0
        Me.TreeViewAL_IN_8.ImageList = Me.ImageList1
        Me.TreeViewAL_IN_8.Location = New System.Drawing.Point(3, 26)
        Me.TreeViewAL_IN_8.Name = "TreeViewAL_IN_8"
        Me.TreeViewAL_IN_8.SelectedImageIndex = 0
        Me.TreeViewAL_IN_8.Size = New System.Drawing.Size(387, 340)
        Me.TreeViewAL_IN_8.TabIndex = 148
        '
        'CheckBoxAL_IN_8
        '
        Me.CheckBoxAL_IN_8.AutoSize = True
        Me.CheckBoxAL_IN_8.Dock = System.Windows.Forms.DockStyle.Top
        Me.CheckBoxAL_IN_8.Location = New System.Drawing.Point(3, 3)
        Me.CheckBoxAL_IN_8.Name = "CheckBoxAL_IN_8"
        Me.CheckBoxAL_IN_8.Padding = New System.Windows.Forms.Padding(3)
        Me.CheckBoxAL_IN_8.Size = New System.Drawing.Size(387, 23)
        Me.CheckBoxAL_IN_8.TabIndex = 150
        Me.CheckBoxAL_IN_8.Text = "CheckBoxAL_IN_8"
        Me.CheckBoxAL_IN_8.UseVisualStyleBackColor = True
        '
        'Output
        '
        Me.Output.Controls.Add(Me.Label2)
        Me.Output.Controls.Add(Me.CheckBox_OUT)
        Me.Output.Controls.Add(Me.Button1)
        Me.Output.Controls.Add(Me.Button2)
        Me.Output.Controls.Add(Me.TreeView_OUT_Net)
        Me.Output.Controls.Add(Me.TabControl_OUT_Alarm)
        Me.Output.ImageIndex = 16
        Me.Output.Location = New System.Drawing.Point(4, 23)
        Me.Output.Name = "Output"
        Me.Output.Padding = New System.Windows.Forms.Padding(3)
        Me.Output.Size = New System.Drawing.Size(766, 408)
        Me.Output.TabIndex = 1
        Me.Output.Text = "Output"
        Me.Output.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(307, 25)
        Me.Label2.TabIndex = 132
        Me.Label2.Text = "Label2"
        '
        'CheckBox_OUT
        '
        Me.CheckBox_OUT.AutoSize = True
        Me.CheckBox_OUT.Location = New System.Drawing.Point(6, 35)
        Me.CheckBox_OUT.Name = "CheckBox_OUT"
        Me.CheckBox_OUT.Size = New System.Drawing.Size(104, 17)
        Me.CheckBox_OUT.TabIndex = 131
        Me.CheckBox_OUT.Text = "CheckBox_OUT"
        Me.CheckBox_OUT.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = My.Resources.Resources.navigate_right3
        Me.Button1.Location = New System.Drawing.Point(319, 192)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(32, 32)
        Me.Button1.TabIndex = 129
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.Control
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Image = My.Resources.Resources.navigate_left22
        Me.Button2.Location = New System.Drawing.Point(319, 230)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(32, 32)
        Me.Button2.TabIndex = 130
        Me.Button2.UseVisualStyleBackColor = False
        '
        'TreeView_OUT_Net
        '
        Me.TreeView_OUT_Net.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TreeView_OUT_Net.ImageIndex = 0
        Me.TreeView_OUT_Net.ImageList = Me.ImageList1
        Me.TreeView_OUT_Net.Location = New System.Drawing.Point(6, 55)
        Me.TreeView_OUT_Net.Name = "TreeView_OUT_Net"
        Me.TreeView_OUT_Net.SelectedImageIndex = 0
        Me.TreeView_OUT_Net.Size = New System.Drawing.Size(307, 347)
        Me.TreeView_OUT_Net.TabIndex = 128
        '
        'TabControl_OUT_Alarm
        '
        Me.TabControl_OUT_Alarm.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl_OUT_Alarm.Controls.Add(Me.AL_OUT_1)
        Me.TabControl_OUT_Alarm.Controls.Add(Me.AL_OUT_2)
        Me.TabControl_OUT_Alarm.Controls.Add(Me.AL_OUT_3)
        Me.TabControl_OUT_Alarm.Controls.Add(Me.AL_OUT_4)
        Me.TabControl_OUT_Alarm.Controls.Add(Me.AL_OUT_5)
        Me.TabControl_OUT_Alarm.Controls.Add(Me.AL_OUT_6)
        Me.TabControl_OUT_Alarm.Controls.Add(Me.AL_OUT_7)
        Me.TabControl_OUT_Alarm.Controls.Add(Me.AL_OUT_8)
        Me.TabControl_OUT_Alarm.ImageList = Me.ImageList1
        Me.TabControl_OUT_Alarm.Location = New System.Drawing.Point(357, 6)
        Me.TabControl_OUT_Alarm.Name = "TabControl_OUT_Alarm"
        Me.TabControl_OUT_Alarm.SelectedIndex = 0
        Me.TabControl_OUT_Alarm.Size = New System.Drawing.Size(401, 396)
        Me.TabControl_OUT_Alarm.TabIndex = 2
        '
        'AL_OUT_1
        '
        Me.AL_OUT_1.Controls.Add(Me.TreeViewAL_OUT_1)
        Me.AL_OUT_1.Controls.Add(Me.CheckBoxAL_OUT_1)
        Me.AL_OUT_1.ImageIndex = 18
        Me.AL_OUT_1.Location = New System.Drawing.Point(4, 23)
        Me.AL_OUT_1.Name = "AL_OUT_1"
        Me.AL_OUT_1.Padding = New System.Windows.Forms.Padding(3)
        Me.AL_OUT_1.Size = New System.Drawing.Size(393, 369)
        Me.AL_OUT_1.TabIndex = 0
        Me.AL_OUT_1.Text = "AL_OUT_1"
        Me.AL_OUT_1.UseVisualStyleBackColor = True
        '
        'TreeViewAL_OUT_1
        '
        Me.TreeViewAL_OUT_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeViewAL_OUT_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeViewAL_OUT_1.ImageIndex = 0
        Me.TreeViewAL_OUT_1.ImageList = Me.ImageList1
        Me.TreeViewAL_OUT_1.Location = New System.Drawing.Point(3, 26)
        Me.TreeViewAL_OUT_1.Margin = New System.Windows.Forms.Padding(0)
        Me.TreeViewAL_OUT_1.Name = "TreeViewAL_OUT_1"
        Me.TreeViewAL_OUT_1.SelectedImageIndex = 0
        Me.TreeViewAL_OUT_1.Size = New System.Drawing.Size(387, 340)
        Me.TreeViewAL_OUT_1.TabIndex = 147
        '
        'CheckBoxAL_OUT_1
        '
        Me.CheckBoxAL_OUT_1.AutoSize = True
        Me.CheckBoxAL_OUT_1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CheckBoxAL_OUT_1.Location = New System.Drawing.Point(3, 3)
        Me.CheckBoxAL_OUT_1.Name = "CheckBoxAL_OUT_1"
        Me.CheckBoxAL_OUT_1.Padding = New System.Windows.Forms.Padding(3)
        Me.CheckBoxAL_OUT_1.Size = New System.Drawing.Size(387, 23)
        Me.CheckBoxAL_OUT_1.TabIndex = 148
        Me.CheckBoxAL_OUT_1.Text = "CheckBoxAL_OUT_1"
        Me.CheckBoxAL_OUT_1.UseVisualStyleBackColor = True
        '
        'AL_OUT_2
        '
        Me.AL_OUT_2.Controls.Add(Me.TreeViewAL_OUT_2)
        Me.AL_OUT_2.Controls.Add(Me.CheckBoxAL_OUT_2)
        Me.AL_OUT_2.ImageIndex = 18
        Me.AL_OUT_2.Location = New System.Drawing.Point(4, 23)
        Me.AL_OUT_2.Name = "AL_OUT_2"
        Me.AL_OUT_2.Padding = New System.Windows.Forms.Padding(3)
        Me.AL_OUT_2.Size = New System.Drawing.Size(393, 369)
        Me.AL_OUT_2.TabIndex = 1
        Me.AL_OUT_2.Text = "AL_OUT_2"
        Me.AL_OUT_2.UseVisualStyleBackColor = True
        '
        'TreeViewAL_OUT_2
        '
        Me.TreeViewAL_OUT_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeViewAL_OUT_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeViewAL_OUT_2.ImageIndex = 0
        Me.TreeViewAL_OUT_2.ImageList = Me.ImageList1
        Me.TreeViewAL_OUT_2.Location = New System.Drawing.Point(3, 26)
        Me.TreeViewAL_OUT_2.Name = "TreeViewAL_OUT_2"
        Me.TreeViewAL_OUT_2.SelectedImageIndex = 0
        Me.TreeViewAL_OUT_2.Size = New System.Drawing.Size(387, 340)
        Me.TreeViewAL_OUT_2.TabIndex = 148
        '
        'CheckBoxAL_OUT_2
        '
        Me.CheckBoxAL_OUT_2.AutoSize = True
        Me.CheckBoxAL_OUT_2.Dock = System.Windows.Forms.DockStyle.Top
        Me.CheckBoxAL_OUT_2.Location = New System.Drawing.Point(3, 3)
        Me.CheckBoxAL_OUT_2.Name = "CheckBoxAL_OUT_2"
        Me.CheckBoxAL_OUT_2.Padding = New System.Windows.Forms.Padding(3)
        Me.CheckBoxAL_OUT_2.Size = New System.Drawing.Size(387, 23)
        Me.CheckBoxAL_OUT_2.TabIndex = 149
        Me.CheckBoxAL_OUT_2.Text = "CheckBoxAL_OUT_2"
        Me.CheckBoxAL_OUT_2.UseVisualStyleBackColor = True
        '
        'AL_OUT_3
        '
        Me.AL_OUT_3.Controls.Add(Me.TreeViewAL_OUT_3)
        Me.AL_OUT_3.Controls.Add(Me.CheckBoxAL_OUT_3)
        Me.AL_OUT_3.ImageIndex = 18
        Me.AL_OUT_3.Location = New System.Drawing.Point(4, 23)
        Me.AL_OUT_3.Name = "AL_OUT_3"
        Me.AL_OUT_3.Padding = New System.Windows.Forms.Padding(3)
        Me.AL_OUT_3.Size = New System.Drawing.Size(393, 369)
        Me.AL_OUT_3.TabIndex = 2
        Me.AL_OUT_3.Text = "AL_OUT_3"
        Me.AL_OUT_3.UseVisualStyleBackColor = True
        '
        'TreeViewAL_OUT_3
        '
        Me.TreeViewAL_OUT_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeViewAL_OUT_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeViewAL_OUT_3.ImageIndex = 0
        Me.TreeViewAL_OUT_3.ImageList = Me.ImageList1
        Me.TreeViewAL_OUT_3.Location = New System.Drawing.Point(3, 26)
        Me.TreeViewAL_OUT_3.Name = "TreeViewAL_OUT_3"
        Me.TreeViewAL_OUT_3.SelectedImageIndex = 0
        Me.TreeViewAL_OUT_3.Size = New System.Drawing.Size(387, 340)
        Me.TreeViewAL_OUT_3.TabIndex = 148
        '
        'CheckBoxAL_OUT_3
        '
        Me.CheckBoxAL_OUT_3.AutoSize = True
        Me.CheckBoxAL_OUT_3.Dock = System.Windows.Forms.DockStyle.Top
        Me.CheckBoxAL_OUT_3.Location = New System.Drawing.Point(3, 3)
        Me.CheckBoxAL_OUT_3.Name = "CheckBoxAL_OUT_3"
        Me.CheckBoxAL_OUT_3.Padding = New System.Windows.Forms.Padding(3)
        Me.CheckBoxAL_OUT_3.Size = New System.Drawing.Size(387, 23)
        Me.CheckBoxAL_OUT_3.TabIndex = 150
        Me.CheckBoxAL_OUT_3.Text = "CheckBoxAL_OUT_3"
        Me.CheckBoxAL_OUT_3.UseVisualStyleBackColor = True
        '
        'AL_OUT_4
        '
        Me.AL_OUT_4.Controls.Add(Me.TreeViewAL_OUT_4)
        Me.AL_OUT_4.Controls.Add(Me.CheckBoxAL_OUT_4)
        Me.AL_OUT_4.ImageIndex = 18
        Me.AL_OUT_4.Location = New System.Drawing.Point(4, 23)
        Me.AL_OUT_4.Name = "AL_OUT_4"
        Me.AL_OUT_4.Padding = New System.Windows.Forms.Padding(3)
        Me.AL_OUT_4.Size = New System.Drawing.Size(393, 369)
        Me.AL_OUT_4.TabIndex = 3
        Me.AL_OUT_4.Text = "AL_OUT_4"
        Me.AL_OUT_4.UseVisualStyleBackColor = True
        '
        'TreeViewAL_OUT_4
        '
        Me.TreeViewAL_OUT_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeViewAL_OUT_4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeViewAL_OUT_4.ImageIndex = 0
        Me.TreeViewAL_OUT_4.ImageList = Me.ImageList1
        Me.TreeViewAL_OUT_4.Location = New System.Drawing.Point(3, 26)
        Me.TreeViewAL_OUT_4.Name = "TreeViewAL_OUT_4"
        Me.TreeViewAL_OUT_4.SelectedImageIndex = 0
        Me.TreeViewAL_OUT_4.Size = New System.Drawing.Size(387, 340)
        Me.TreeViewAL_OUT_4.TabIndex = 148
        '
        'CheckBoxAL_OUT_4
        '
        Me.CheckBoxAL_OUT_4.AutoSize = True
        Me.CheckBoxAL_OUT_4.Dock = System.Windows.Forms.DockStyle.Top
        Me.CheckBoxAL_OUT_4.Location = New System.Drawing.Point(3, 3)
        Me.CheckBoxAL_OUT_4.Name = "CheckBoxAL_OUT_4"
        Me.CheckBoxAL_OUT_4.Padding = New System.Windows.Forms.Padding(3)
        Me.CheckBoxAL_OUT_4.Size = New System.Drawing.Size(387, 23)
        Me.CheckBoxAL_OUT_4.TabIndex = 150
        Me.CheckBoxAL_OUT_4.Text = "CheckBoxAL_OUT_4"
        Me.CheckBoxAL_OUT_4.UseVisualStyleBackColor = True
        '
        'AL_OUT_5
        '
        Me.AL_OUT_5.Controls.Add(Me.TreeViewAL_OUT_5)
        Me.AL_OUT_5.Controls.Add(Me.CheckBoxAL_OUT_5)
        Me.AL_OUT_5.ImageIndex = 18
        Me.AL_OUT_5.Location = New System.Drawing.Point(4, 23)
        Me.AL_OUT_5.Name = "AL_OUT_5"
        Me.AL_OUT_5.Padding = New System.Windows.Forms.Padding(3)
        Me.AL_OUT_5.Size = New System.Drawing.Size(393, 369)
        Me.AL_OUT_5.TabIndex = 4
        Me.AL_OUT_5.Text = "AL_OUT_5"
        Me.AL_OUT_5.UseVisualStyleBackColor = True
        '
        'TreeViewAL_OUT_5
        '
        Me.TreeViewAL_OUT_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeViewAL_OUT_5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeViewAL_OUT_5.ImageIndex = 0
        Me.TreeViewAL_OUT_5.ImageList = Me.ImageList1
        Me.TreeViewAL_OUT_5.Location = New System.Drawing.Point(3, 26)
        Me.TreeViewAL_OUT_5.Name = "TreeViewAL_OUT_5"
        Me.TreeViewAL_OUT_5.SelectedImageIndex = 0
        Me.TreeViewAL_OUT_5.Size = New System.Drawing.Size(387, 340)
        Me.TreeViewAL_OUT_5.TabIndex = 148
        '
        'CheckBoxAL_OUT_5
        '
        Me.CheckBoxAL_OUT_5.AutoSize = True
        Me.CheckBoxAL_OUT_5.Dock = System.Windows.Forms.DockStyle.Top
        Me.CheckBoxAL_OUT_5.Location = New System.Drawing.Point(3, 3)
        Me.CheckBoxAL_OUT_5.Name = "CheckBoxAL_OUT_5"
        Me.CheckBoxAL_OUT_5.Padding = New System.Windows.Forms.Padding(3)
        Me.CheckBoxAL_OUT_5.Size = New System.Drawing.Size(387, 23)
        Me.CheckBoxAL_OUT_5.TabIndex = 150
        Me.CheckBoxAL_OUT_5.Text = "CheckBoxAL_OUT_5"
        Me.CheckBoxAL_OUT_5.UseVisualStyleBackColor = True
        '
        'AL_OUT_6
        '
        Me.AL_OUT_6.Controls.Add(Me.TreeViewAL_OUT_6)
        Me.AL_OUT_6.Controls.Add(Me.CheckBoxAL_OUT_6)
        Me.AL_OUT_6.ImageIndex = 18
        Me.AL_OUT_6.Location = New System.Drawing.Point(4, 23)
        Me.AL_OUT_6.Name = "AL_OUT_6"
        Me.AL_OUT_6.Padding = New System.Windows.Forms.Padding(3)
        Me.AL_OUT_6.Size = New System.Drawing.Size(393, 369)
        Me.AL_OUT_6.TabIndex = 5
        Me.AL_OUT_6.Text = "AL_OUT_6"
        Me.AL_OUT_6.UseVisualStyleBackColor = True
        '
        'TreeViewAL_OUT_6
        '
        Me.TreeViewAL_OUT_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeViewAL_OUT_6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeViewAL_OUT_6.ImageIndex = 0
        Me.TreeViewAL_OUT_6.ImageList = Me.ImageList1
        Me.TreeViewAL_OUT_6.Location = New System.Drawing.Point(3, 26)
        Me.TreeViewAL_OUT_6.Name = "TreeViewAL_OUT_6"
        Me.TreeViewAL_OUT_6.SelectedImageIndex = 0
        Me.TreeViewAL_OUT_6.Size = New System.Drawing.Size(387, 340)
        Me.TreeViewAL_OUT_6.TabIndex = 148
        '
        'CheckBoxAL_OUT_6
        '
        Me.CheckBoxAL_OUT_6.AutoSize = True
        Me.CheckBoxAL_OUT_6.Dock = System.Windows.Forms.DockStyle.Top
        Me.CheckBoxAL_OUT_6.Location = New System.Drawing.Point(3, 3)
        Me.CheckBoxAL_OUT_6.Name = "CheckBoxAL_OUT_6"
        Me.CheckBoxAL_OUT_6.Padding = New System.Windows.Forms.Padding(3)
        Me.CheckBoxAL_OUT_6.Size = New System.Drawing.Size(387, 23)
        Me.CheckBoxAL_OUT_6.TabIndex = 150
        Me.CheckBoxAL_OUT_6.Text = "CheckBoxAL_OUT_6"
        Me.CheckBoxAL_OUT_6.UseVisualStyleBackColor = True
        '
        'AL_OUT_7
        '
        Me.AL_OUT_7.Controls.Add(Me.TreeViewAL_OUT_7)
        Me.AL_OUT_7.Controls.Add(Me.CheckBoxAL_OUT_7)
        Me.AL_OUT_7.ImageIndex = 18
        Me.AL_OUT_7.Location = New System.Drawing.Point(4, 23)
        Me.AL_OUT_7.Name = "AL_OUT_7"
        Me.AL_OUT_7.Padding = New System.Windows.Forms.Padding(3)
        Me.AL_OUT_7.Size = New System.Drawing.Size(393, 369)
        Me.AL_OUT_7.TabIndex = 6
        Me.AL_OUT_7.Text = "AL_OUT_7"
        Me.AL_OUT_7.UseVisualStyleBackColor = True
        '
        'TreeViewAL_OUT_7
        '
        Me.TreeViewAL_OUT_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeViewAL_OUT_7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeViewAL_OUT_7.ImageIndex = 0
        Me.TreeViewAL_OUT_7.ImageList = Me.ImageList1
        Me.TreeViewAL_OUT_7.Location = New System.Drawing.Point(3, 26)
        Me.TreeViewAL_OUT_7.Name = "TreeViewAL_OUT_7"
        Me.TreeViewAL_OUT_7.SelectedImageIndex = 0
        Me.TreeViewAL_OUT_7.Size = New System.Drawing.Size(387, 340)
        Me.TreeViewAL_OUT_7.TabIndex = 148
        '
        'CheckBoxAL_OUT_7
        '
        Me.CheckBoxAL_OUT_7.AutoSize = True
        Me.CheckBoxAL_OUT_7.Dock = System.Windows.Forms.DockStyle.Top
        Me.CheckBoxAL_OUT_7.Location = New System.Drawing.Point(3, 3)
        Me.CheckBoxAL_OUT_7.Name = "CheckBoxAL_OUT_7"
        Me.CheckBoxAL_OUT_7.Padding = New System.Windows.Forms.Padding(3)
        Me.CheckBoxAL_OUT_7.Size = New System.Drawing.Size(387, 23)
        Me.CheckBoxAL_OUT_7.TabIndex = 150
        Me.CheckBoxAL_OUT_7.Text = "CheckBoxAL_OUT_7"
        Me.CheckBoxAL_OUT_7.UseVisualStyleBackColor = True
        '
        'AL_OUT_8
        '
        Me.AL_OUT_8.Controls.Add(Me.TreeViewAL_OUT_8)
        Me.AL_OUT_8.Controls.Add(Me.CheckBoxAL_OUT_8)
        Me.AL_OUT_8.ImageIndex = 18
        Me.AL_OUT_8.Location = New System.Drawing.Point(4, 23)
        Me.AL_OUT_8.Name = "AL_OUT_8"
        Me.AL_OUT_8.Padding = New System.Windows.Forms.Padding(3)
        Me.AL_OUT_8.Size = New System.Drawing.Size(393, 369)
        Me.AL_OUT_8.TabIndex = 7
        Me.AL_OUT_8.Text = "AL_OUT_8"
        Me.AL_OUT_8.UseVisualStyleBackColor = True
        '
        'TreeViewAL_OUT_8
        '
        Me.TreeViewAL_OUT_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeViewAL_OUT_8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeViewAL_OUT_8.ImageIndex = 0
        Me.TreeViewAL_OUT_8.ImageList = Me.ImageList1
        Me.TreeViewAL_OUT_8.Location = New System.Drawing.Point(3, 26)
        Me.TreeViewAL_OUT_8.Name = "TreeViewAL_OUT_8"
        Me.TreeViewAL_OUT_8.SelectedImageIndex = 0
        Me.TreeViewAL_OUT_8.Size = New System.Drawing.Size(387, 340)
        Me.TreeViewAL_OUT_8.TabIndex = 148
        '
        'CheckBoxAL_OUT_8
        '
        Me.CheckBoxAL_OUT_8.AutoSize = True
        Me.CheckBoxAL_OUT_8.Dock = System.Windows.Forms.DockStyle.Top
        Me.CheckBoxAL_OUT_8.Location = New System.Drawing.Point(3, 3)
        Me.CheckBoxAL_OUT_8.Name = "CheckBoxAL_OUT_8"
        Me.CheckBoxAL_OUT_8.Padding = New System.Windows.Forms.Padding(3)
        Me.CheckBoxAL_OUT_8.Size = New System.Drawing.Size(387, 23)
        Me.CheckBoxAL_OUT_8.TabIndex = 150
        Me.CheckBoxAL_OUT_8.Text = "CheckBoxAL_OUT_8"
        Me.CheckBoxAL_OUT_8.UseVisualStyleBackColor = True
        '
        'StatusStrip2
        '
        Me.StatusStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Label4, Me.Label5})
        Me.StatusStrip2.Location = New System.Drawing.Point(0, 486)
        Me.StatusStrip2.Name = "StatusStrip2"
        Me.StatusStrip2.Size = New System.Drawing.Size(774, 22)
        Me.StatusStrip2.TabIndex = 137
        Me.StatusStrip2.Text = "StatusStrip2"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 17)
        Me.Label4.Text = "Label4"
        '
        'Label5
        '
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 17)
        Me.Label5.Text = "Label5"
        '
        'Button_Reload
        '
        Me.Button_Reload.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Reload.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Reload.Image = My.Resources.Resources.book_blue_view
        Me.Button_Reload.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Reload.Location = New System.Drawing.Point(480, 441)
        Me.Button_Reload.Name = "Button_Reload"
        Me.Button_Reload.Size = New System.Drawing.Size(90, 32)
        Me.Button_Reload.TabIndex = 140
        Me.Button_Reload.Text = "Reload"
        Me.Button_Reload.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Reload.UseVisualStyleBackColor = True
        '
        'Button_Exit
        '
        Me.Button_Exit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Exit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Exit.Image = My.Resources.Resources.exit5
        Me.Button_Exit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Exit.Location = New System.Drawing.Point(672, 441)
        Me.Button_Exit.Name = "Button_Exit"
        Me.Button_Exit.Size = New System.Drawing.Size(90, 32)
        Me.Button_Exit.TabIndex = 139
        Me.Button_Exit.Text = "Cancel"
        Me.Button_Exit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Exit.UseVisualStyleBackColor = True
        '
        'Button_Apply
        '
        Me.Button_Apply.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Apply.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Apply.Image = My.Resources.Resources.book_blue_next1
        Me.Button_Apply.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Apply.Location = New System.Drawing.Point(576, 441)
        Me.Button_Apply.Name = "Button_Apply"
        Me.Button_Apply.Size = New System.Drawing.Size(90, 32)
        Me.Button_Apply.TabIndex = 138
        Me.Button_Apply.Text = "Apply"
        Me.Button_Apply.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Apply.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button8.Image = My.Resources.Resources.help21
        Me.Button8.Location = New System.Drawing.Point(12, 441)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(32, 32)
        Me.Button8.TabIndex = 142
        Me.Button8.UseVisualStyleBackColor = True
        '
        'FormSetup_Alarm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(774, 508)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button_Reload)
        Me.Controls.Add(Me.Button_Exit)
        Me.Controls.Add(Me.Button_Apply)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.StatusStrip2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(790, 546)
        Me.Name = "FormSetup_Alarm"
        Me.Text = "FormSetup_Alarm"
        Me.TabControl1.ResumeLayout(False)
        Me.Input.ResumeLayout(False)
        Me.Input.PerformLayout()
        Me.TabControl_IN_Alarm.ResumeLayout(False)
        Me.AL_IN_1.ResumeLayout(False)
        Me.AL_IN_1.PerformLayout()
        Me.AL_IN_2.ResumeLayout(False)
        Me.AL_IN_2.PerformLayout()
        Me.AL_IN_3.ResumeLayout(False)
        Me.AL_IN_3.PerformLayout()
        Me.AL_IN_4.ResumeLayout(False)
        Me.AL_IN_4.PerformLayout()
        Me.AL_IN_5.ResumeLayout(False)
        Me.AL_IN_5.PerformLayout()
        Me.AL_IN_6.ResumeLayout(False)
        Me.AL_IN_6.PerformLayout()
        Me.AL_IN_7.ResumeLayout(False)
        Me.AL_IN_7.PerformLayout()
        Me.AL_IN_8.ResumeLayout(False)
        Me.AL_IN_8.PerformLayout()
        Me.Output.ResumeLayout(False)
        Me.Output.PerformLayout()
        Me.TabControl_OUT_Alarm.ResumeLayout(False)
        Me.AL_OUT_1.ResumeLayout(False)
        Me.AL_OUT_1.PerformLayout()
        Me.AL_OUT_2.ResumeLayout(False)
        Me.AL_OUT_2.PerformLayout()
        Me.AL_OUT_3.ResumeLayout(False)
        Me.AL_OUT_3.PerformLayout()
        Me.AL_OUT_4.ResumeLayout(False)
        Me.AL_OUT_4.PerformLayout()
        Me.AL_OUT_5.ResumeLayout(False)
        Me.AL_OUT_5.PerformLayout()
        Me.AL_OUT_6.ResumeLayout(False)
        Me.AL_OUT_6.PerformLayout()
        Me.AL_OUT_7.ResumeLayout(False)
        Me.AL_OUT_7.PerformLayout()
        Me.AL_OUT_8.ResumeLayout(False)
        Me.AL_OUT_8.PerformLayout()
        Me.StatusStrip2.ResumeLayout(False)
        Me.StatusStrip2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
