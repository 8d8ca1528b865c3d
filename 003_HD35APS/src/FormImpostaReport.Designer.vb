Partial Class FormImpostaReport
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormImpostaReport))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer()
        Me.ThreeStateTreeview1 = New HD35AP_S.ThreeStateTreeview()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Panel2B_1 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel_elenco_report = New System.Windows.Forms.Panel()
        Me.Label_row2 = New System.Windows.Forms.Label()
        Me.TextBox_row2 = New System.Windows.Forms.TextBox()
        Me.Label_row1 = New System.Windows.Forms.Label()
        Me.TextBox_row1 = New System.Windows.Forms.TextBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label_row0 = New System.Windows.Forms.Label()
        Me.TextBox_row0 = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label154 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.TabControl4 = New System.Windows.Forms.TabControl()
        Me.TabPage12 = New System.Windows.Forms.TabPage()
        Me.txtAttivitaAziendale = New System.Windows.Forms.TextBox()
        Me.txtAzienda = New System.Windows.Forms.TextBox()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.lblSeleziona = New System.Windows.Forms.Label()
        Me.cmbSeleziona = New System.Windows.Forms.ComboBox()
        Me.txtDatoreLavoro = New System.Windows.Forms.TextBox()
        Me.txtIndirizzo = New System.Windows.Forms.TextBox()
        Me.cmdModifica = New System.Windows.Forms.Button()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtFax = New System.Windows.Forms.TextBox()
        Me.txtTelefono = New System.Windows.Forms.TextBox()
        Me.cmdCancella = New System.Windows.Forms.Button()
        Me.txtProvincia = New System.Windows.Forms.TextBox()
        Me.cmdSalva = New System.Windows.Forms.Button()
        Me.txtCitta = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TabPage13 = New System.Windows.Forms.TabPage()
        Me.txtFax_1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtEmail_1 = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txtTelefono_1 = New System.Windows.Forms.TextBox()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.cmbSeleziona_1 = New System.Windows.Forms.ComboBox()
        Me.lblSeleziona_1 = New System.Windows.Forms.Label()
        Me.txtCitta_1 = New System.Windows.Forms.TextBox()
        Me.txtIndirizzo_1 = New System.Windows.Forms.TextBox()
        Me.txtAzienda_1 = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.cmdModifica_1 = New System.Windows.Forms.Button()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.cmdCancella_1 = New System.Windows.Forms.Button()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.cmdSalva_1 = New System.Windows.Forms.Button()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.Label198 = New System.Windows.Forms.Label()
        Me.Label199 = New System.Windows.Forms.Label()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.Label179 = New System.Windows.Forms.Label()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.Label200 = New System.Windows.Forms.Label()
        Me.Label207 = New System.Windows.Forms.Label()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.Label180 = New System.Windows.Forms.Label()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.Label210 = New System.Windows.Forms.Label()
        Me.Label211 = New System.Windows.Forms.Label()
        Me.TextBox31 = New System.Windows.Forms.TextBox()
        Me.Label182 = New System.Windows.Forms.Label()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.Label311 = New System.Windows.Forms.Label()
        Me.Label310 = New System.Windows.Forms.Label()
        Me.Label309 = New System.Windows.Forms.Label()
        Me.Label308 = New System.Windows.Forms.Label()
        Me.Label307 = New System.Windows.Forms.Label()
        Me.Label306 = New System.Windows.Forms.Label()
        Me.Label305 = New System.Windows.Forms.Label()
        Me.Label228 = New System.Windows.Forms.Label()
        Me.Label227 = New System.Windows.Forms.Label()
        Me.Label226 = New System.Windows.Forms.Label()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.Label316 = New System.Windows.Forms.Label()
        Me.Label315 = New System.Windows.Forms.Label()
        Me.Label314 = New System.Windows.Forms.Label()
        Me.Label313 = New System.Windows.Forms.Label()
        Me.Label312 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label225 = New System.Windows.Forms.Label()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.Label208 = New System.Windows.Forms.Label()
        Me.Label209 = New System.Windows.Forms.Label()
        Me.TextBox29 = New System.Windows.Forms.TextBox()
        Me.Label181 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel_elenco_report.SuspendLayout()
        Me.Panel21.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.TabControl4.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.TabPage13.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.Panel29.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel24.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer4)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel_elenco_report)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel21)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel6)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel22)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel23)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel25)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel27)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel24)
        Me.SplitContainer1.Size = New System.Drawing.Size(1101, 414)
        Me.SplitContainer1.SplitterDistance = 330
        Me.SplitContainer1.TabIndex = 0
        '
        'SplitContainer4
        '
        Me.SplitContainer4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer4.Name = "SplitContainer4"
        Me.SplitContainer4.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.ThreeStateTreeview1)
        Me.SplitContainer4.Panel1.Controls.Add(Me.Label48)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.TabControl2)
        Me.SplitContainer4.Size = New System.Drawing.Size(330, 414)
        Me.SplitContainer4.SplitterDistance = 108
        Me.SplitContainer4.TabIndex = 5
        '
        'ThreeStateTreeview1
        '
        Me.ThreeStateTreeview1.CheckBoxes = True
        Me.ThreeStateTreeview1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ThreeStateTreeview1.DrawMode = System.Windows.Forms.TreeViewDrawMode.OwnerDrawAll
        Me.ThreeStateTreeview1.Location = New System.Drawing.Point(0, 22)
        Me.ThreeStateTreeview1.Name = "ThreeStateTreeview1"
        Me.ThreeStateTreeview1.Size = New System.Drawing.Size(326, 82)
        Me.ThreeStateTreeview1.TabIndex = 3
        '
        'Label48
        '
        Me.Label48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label48.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label48.Location = New System.Drawing.Point(0, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Padding = New System.Windows.Forms.Padding(2)
        Me.Label48.Size = New System.Drawing.Size(326, 22)
        Me.Label48.TabIndex = 2
        Me.Label48.Text = "Label48"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabControl2
        '
        Me.TabControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl2.Controls.Add(Me.TabPage2)
        Me.TabControl2.Location = New System.Drawing.Point(3, 5)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(320, 290)
        Me.TabControl2.TabIndex = 50
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.DataGridView1)
        Me.TabPage2.ImageIndex = 9
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(312, 264)
        Me.TabPage2.TabIndex = 0
        Me.TabPage2.Text = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.ColumnHeadersVisible = False
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2})
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.GridColor = System.Drawing.Color.White
        Me.DataGridView1.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(306, 258)
        Me.DataGridView1.TabIndex = 0
        '
        'Column1
        '
        Me.Column1.FillWeight = 150.0!
        Me.Column1.HeaderText = "Column1"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'Column2
        '
        Me.Column2.FillWeight = 200.0!
        Me.Column2.HeaderText = "Column2"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 200
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.Control
        Me.Panel3.Controls.Add(Me.CheckBox1)
        Me.Panel3.Controls.Add(Me.Panel2B_1)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Location = New System.Drawing.Point(5, 10)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(432, 284)
        Me.Panel3.TabIndex = 9735
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(144, 50)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox1.TabIndex = 126
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Panel2B_1
        '
        Me.Panel2B_1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2B_1.AutoScroll = True
        Me.Panel2B_1.Location = New System.Drawing.Point(0, 75)
        Me.Panel2B_1.Name = "Panel2B_1"
        Me.Panel2B_1.Size = New System.Drawing.Size(432, 209)
        Me.Panel2B_1.TabIndex = 125
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Black
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(0, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(432, 23)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Label8"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_elenco_report
        '
        Me.Panel_elenco_report.BackColor = System.Drawing.SystemColors.Control
        Me.Panel_elenco_report.Controls.Add(Me.Label_row2)
        Me.Panel_elenco_report.Controls.Add(Me.TextBox_row2)
        Me.Panel_elenco_report.Controls.Add(Me.Label_row1)
        Me.Panel_elenco_report.Controls.Add(Me.TextBox_row1)
        Me.Panel_elenco_report.Controls.Add(Me.Button5)
        Me.Panel_elenco_report.Controls.Add(Me.Label_row0)
        Me.Panel_elenco_report.Controls.Add(Me.TextBox_row0)
        Me.Panel_elenco_report.Controls.Add(Me.Button2)
        Me.Panel_elenco_report.Controls.Add(Me.Button1)
        Me.Panel_elenco_report.Controls.Add(Me.Label4)
        Me.Panel_elenco_report.Location = New System.Drawing.Point(736, 3)
        Me.Panel_elenco_report.Name = "Panel_elenco_report"
        Me.Panel_elenco_report.Size = New System.Drawing.Size(432, 238)
        Me.Panel_elenco_report.TabIndex = 9734
        '
        'Label_row2
        '
        Me.Label_row2.AutoSize = True
        Me.Label_row2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_row2.Location = New System.Drawing.Point(14, 83)
        Me.Label_row2.Name = "Label_row2"
        Me.Label_row2.Size = New System.Drawing.Size(72, 13)
        Me.Label_row2.TabIndex = 9735
        Me.Label_row2.Text = "Label_row2"
        Me.Label_row2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox_row2
        '
        Me.TextBox_row2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox_row2.BackColor = System.Drawing.Color.White
        Me.TextBox_row2.Location = New System.Drawing.Point(174, 78)
        Me.TextBox_row2.Name = "TextBox_row2"
        Me.TextBox_row2.Size = New System.Drawing.Size(255, 20)
        Me.TextBox_row2.TabIndex = 9731
        '
        'Label_row1
        '
        Me.Label_row1.AutoSize = True
        Me.Label_row1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_row1.Location = New System.Drawing.Point(14, 57)
        Me.Label_row1.Name = "Label_row1"
        Me.Label_row1.Size = New System.Drawing.Size(72, 13)
        Me.Label_row1.TabIndex = 9733
        Me.Label_row1.Text = "Label_row1"
        Me.Label_row1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox_row1
        '
        Me.TextBox_row1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox_row1.BackColor = System.Drawing.Color.White
        Me.TextBox_row1.Location = New System.Drawing.Point(174, 52)
        Me.TextBox_row1.Name = "TextBox_row1"
        Me.TextBox_row1.Size = New System.Drawing.Size(255, 20)
        Me.TextBox_row1.TabIndex = 9729
        '
        'Button5
        '
        Me.Button5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button5.Image = My.Resources.Resources.printer2
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button5.Location = New System.Drawing.Point(174, 152)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(120, 32)
        Me.Button5.TabIndex = 9734
        Me.Button5.Text = "Print Report"
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Label_row0
        '
        Me.Label_row0.AutoSize = True
        Me.Label_row0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_row0.Location = New System.Drawing.Point(14, 31)
        Me.Label_row0.Name = "Label_row0"
        Me.Label_row0.Size = New System.Drawing.Size(72, 13)
        Me.Label_row0.TabIndex = 9730
        Me.Label_row0.Text = "Label_row0"
        Me.Label_row0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox_row0
        '
        Me.TextBox_row0.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox_row0.BackColor = System.Drawing.Color.White
        Me.TextBox_row0.Location = New System.Drawing.Point(174, 26)
        Me.TextBox_row0.Name = "TextBox_row0"
        Me.TextBox_row0.Size = New System.Drawing.Size(255, 20)
        Me.TextBox_row0.TabIndex = 9728
        '
        'Button2
        '
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button2.Image = My.Resources.Resources.disk_blue4
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(174, 114)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(120, 32)
        Me.Button2.TabIndex = 9732
        Me.Button2.Text = "Apply"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(304, 192)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(113, 23)
        Me.Button1.TabIndex = 38
        Me.Button1.Text = "Button1"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Black
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(432, 23)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Label4"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel21
        '
        Me.Panel21.BackColor = System.Drawing.SystemColors.Control
        Me.Panel21.Controls.Add(Me.Button4)
        Me.Panel21.Controls.Add(Me.PictureBox1)
        Me.Panel21.Controls.Add(Me.Label154)
        Me.Panel21.Location = New System.Drawing.Point(642, 94)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(250, 251)
        Me.Panel21.TabIndex = 9732
        '
        'Button4
        '
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.Location = New System.Drawing.Point(22, 198)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(113, 42)
        Me.Button4.TabIndex = 47
        Me.Button4.Text = "Apply"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button4.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Location = New System.Drawing.Point(22, 38)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(200, 150)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        '
        'Label154
        '
        Me.Label154.BackColor = System.Drawing.Color.Black
        Me.Label154.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label154.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label154.ForeColor = System.Drawing.Color.White
        Me.Label154.Location = New System.Drawing.Point(0, 0)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(250, 23)
        Me.Label154.TabIndex = 4
        Me.Label154.Text = "Label154"
        Me.Label154.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel6
        '
        Me.Panel6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel6.AutoScroll = True
        Me.Panel6.BackColor = System.Drawing.SystemColors.Control
        Me.Panel6.Controls.Add(Me.TabControl4)
        Me.Panel6.Location = New System.Drawing.Point(593, 132)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(546, 366)
        Me.Panel6.TabIndex = 9733
        '
        'TabControl4
        '
        Me.TabControl4.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.TabControl4.Controls.Add(Me.TabPage12)
        Me.TabControl4.Controls.Add(Me.TabPage13)
        Me.TabControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl4.Location = New System.Drawing.Point(0, 0)
        Me.TabControl4.Name = "TabControl4"
        Me.TabControl4.SelectedIndex = 0
        Me.TabControl4.Size = New System.Drawing.Size(546, 366)
        Me.TabControl4.TabIndex = 9725
        '
        'TabPage12
        '
        Me.TabPage12.BackColor = System.Drawing.Color.LightGray
        Me.TabPage12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage12.Controls.Add(Me.txtAttivitaAziendale)
        Me.TabPage12.Controls.Add(Me.txtAzienda)
        Me.TabPage12.Controls.Add(Me.txtEmail)
        Me.TabPage12.Controls.Add(Me.Panel18)
        Me.TabPage12.Controls.Add(Me.txtDatoreLavoro)
        Me.TabPage12.Controls.Add(Me.txtIndirizzo)
        Me.TabPage12.Controls.Add(Me.cmdModifica)
        Me.TabPage12.Controls.Add(Me.Label35)
        Me.TabPage12.Controls.Add(Me.txtFax)
        Me.TabPage12.Controls.Add(Me.txtTelefono)
        Me.TabPage12.Controls.Add(Me.cmdCancella)
        Me.TabPage12.Controls.Add(Me.txtProvincia)
        Me.TabPage12.Controls.Add(Me.cmdSalva)
        Me.TabPage12.Controls.Add(Me.txtCitta)
        Me.TabPage12.Controls.Add(Me.Label28)
        Me.TabPage12.Controls.Add(Me.Label23)
        Me.TabPage12.Controls.Add(Me.Label31)
        Me.TabPage12.Controls.Add(Me.Label29)
        Me.TabPage12.Controls.Add(Me.Label30)
        Me.TabPage12.Controls.Add(Me.Label32)
        Me.TabPage12.Controls.Add(Me.Label33)
        Me.TabPage12.Controls.Add(Me.Label34)
        Me.TabPage12.Location = New System.Drawing.Point(4, 25)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage12.Size = New System.Drawing.Size(538, 337)
        Me.TabPage12.TabIndex = 0
        Me.TabPage12.Text = "TabPage12"
        '
        'txtAttivitaAziendale
        '
        Me.txtAttivitaAziendale.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAttivitaAziendale.BackColor = System.Drawing.Color.White
        Me.txtAttivitaAziendale.Location = New System.Drawing.Point(172, 220)
        Me.txtAttivitaAziendale.Name = "txtAttivitaAziendale"
        Me.txtAttivitaAziendale.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtAttivitaAziendale.Size = New System.Drawing.Size(356, 20)
        Me.txtAttivitaAziendale.TabIndex = 108
        Me.txtAttivitaAziendale.WordWrap = False
        '
        'txtAzienda
        '
        Me.txtAzienda.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAzienda.BackColor = System.Drawing.Color.White
        Me.txtAzienda.Location = New System.Drawing.Point(172, 38)
        Me.txtAzienda.Name = "txtAzienda"
        Me.txtAzienda.Size = New System.Drawing.Size(356, 20)
        Me.txtAzienda.TabIndex = 101
        '
        'txtEmail
        '
        Me.txtEmail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEmail.BackColor = System.Drawing.Color.White
        Me.txtEmail.Location = New System.Drawing.Point(172, 194)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(356, 20)
        Me.txtEmail.TabIndex = 107
        '
        'Panel18
        '
        Me.Panel18.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel18.BackColor = System.Drawing.Color.DarkGray
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel18.Controls.Add(Me.lblSeleziona)
        Me.Panel18.Controls.Add(Me.cmbSeleziona)
        Me.Panel18.Location = New System.Drawing.Point(0, 0)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(533, 32)
        Me.Panel18.TabIndex = 9726
        '
        'lblSeleziona
        '
        Me.lblSeleziona.AutoSize = True
        Me.lblSeleziona.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSeleziona.Location = New System.Drawing.Point(11, 7)
        Me.lblSeleziona.Name = "lblSeleziona"
        Me.lblSeleziona.Size = New System.Drawing.Size(75, 13)
        Me.lblSeleziona.TabIndex = 18
        Me.lblSeleziona.Text = "lblSeleziona"
        Me.lblSeleziona.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbSeleziona
        '
        Me.cmbSeleziona.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbSeleziona.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmbSeleziona.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSeleziona.FormattingEnabled = True
        Me.cmbSeleziona.Location = New System.Drawing.Point(171, 4)
        Me.cmbSeleziona.Name = "cmbSeleziona"
        Me.cmbSeleziona.Size = New System.Drawing.Size(356, 21)
        Me.cmbSeleziona.TabIndex = 100
        '
        'txtDatoreLavoro
        '
        Me.txtDatoreLavoro.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDatoreLavoro.BackColor = System.Drawing.Color.White
        Me.txtDatoreLavoro.Location = New System.Drawing.Point(172, 246)
        Me.txtDatoreLavoro.Name = "txtDatoreLavoro"
        Me.txtDatoreLavoro.Size = New System.Drawing.Size(356, 20)
        Me.txtDatoreLavoro.TabIndex = 109
        '
        'txtIndirizzo
        '
        Me.txtIndirizzo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtIndirizzo.BackColor = System.Drawing.Color.White
        Me.txtIndirizzo.Location = New System.Drawing.Point(172, 64)
        Me.txtIndirizzo.Name = "txtIndirizzo"
        Me.txtIndirizzo.Size = New System.Drawing.Size(356, 20)
        Me.txtIndirizzo.TabIndex = 102
        '
        'cmdModifica
        '
        Me.cmdModifica.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdModifica.Image = My.Resources.Resources.document_edit1
        Me.cmdModifica.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdModifica.Location = New System.Drawing.Point(156, 272)
        Me.cmdModifica.Name = "cmdModifica"
        Me.cmdModifica.Size = New System.Drawing.Size(120, 32)
        Me.cmdModifica.TabIndex = 111
        Me.cmdModifica.Text = "cmdModifica"
        Me.cmdModifica.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdModifica.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(12, 224)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(45, 13)
        Me.Label35.TabIndex = 6
        Me.Label35.Text = "Label35"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtFax
        '
        Me.txtFax.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFax.BackColor = System.Drawing.Color.White
        Me.txtFax.Location = New System.Drawing.Point(172, 168)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(356, 20)
        Me.txtFax.TabIndex = 106
        '
        'txtTelefono
        '
        Me.txtTelefono.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTelefono.BackColor = System.Drawing.Color.White
        Me.txtTelefono.Location = New System.Drawing.Point(172, 142)
        Me.txtTelefono.Name = "txtTelefono"
        Me.txtTelefono.Size = New System.Drawing.Size(356, 20)
        Me.txtTelefono.TabIndex = 105
        '
        'cmdCancella
        '
        Me.cmdCancella.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancella.Image = My.Resources.Resources.delete24
        Me.cmdCancella.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdCancella.Location = New System.Drawing.Point(408, 272)
        Me.cmdCancella.Name = "cmdCancella"
        Me.cmdCancella.Size = New System.Drawing.Size(120, 32)
        Me.cmdCancella.TabIndex = 113
        Me.cmdCancella.Text = "cmdCancella"
        Me.cmdCancella.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdCancella.UseVisualStyleBackColor = True
        '
        'txtProvincia
        '
        Me.txtProvincia.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtProvincia.BackColor = System.Drawing.Color.White
        Me.txtProvincia.Location = New System.Drawing.Point(172, 116)
        Me.txtProvincia.Name = "txtProvincia"
        Me.txtProvincia.Size = New System.Drawing.Size(356, 20)
        Me.txtProvincia.TabIndex = 104
        '
        'cmdSalva
        '
        Me.cmdSalva.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSalva.Image = My.Resources.Resources.disk_blue4
        Me.cmdSalva.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdSalva.Location = New System.Drawing.Point(282, 272)
        Me.cmdSalva.Name = "cmdSalva"
        Me.cmdSalva.Size = New System.Drawing.Size(120, 32)
        Me.cmdSalva.TabIndex = 112
        Me.cmdSalva.Text = "cmdSalva"
        Me.cmdSalva.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdSalva.UseVisualStyleBackColor = True
        '
        'txtCitta
        '
        Me.txtCitta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCitta.BackColor = System.Drawing.Color.White
        Me.txtCitta.Location = New System.Drawing.Point(172, 90)
        Me.txtCitta.Name = "txtCitta"
        Me.txtCitta.Size = New System.Drawing.Size(356, 20)
        Me.txtCitta.TabIndex = 103
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(12, 42)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(45, 13)
        Me.Label28.TabIndex = 12
        Me.Label28.Text = "Label28"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(12, 250)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(45, 13)
        Me.Label23.TabIndex = 7
        Me.Label23.Text = "Label23"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(12, 68)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(45, 13)
        Me.Label31.TabIndex = 11
        Me.Label31.Text = "Label31"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(12, 94)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(45, 13)
        Me.Label29.TabIndex = 1
        Me.Label29.Text = "Label29"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(12, 120)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(45, 13)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "Label30"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(12, 146)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(45, 13)
        Me.Label32.TabIndex = 11
        Me.Label32.Text = "Label32"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(12, 172)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(45, 13)
        Me.Label33.TabIndex = 0
        Me.Label33.Text = "Label33"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(12, 198)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(45, 13)
        Me.Label34.TabIndex = 1
        Me.Label34.Text = "Label34"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage13
        '
        Me.TabPage13.BackColor = System.Drawing.Color.LightGray
        Me.TabPage13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage13.Controls.Add(Me.txtFax_1)
        Me.TabPage13.Controls.Add(Me.Label1)
        Me.TabPage13.Controls.Add(Me.txtEmail_1)
        Me.TabPage13.Controls.Add(Me.Label37)
        Me.TabPage13.Controls.Add(Me.txtTelefono_1)
        Me.TabPage13.Controls.Add(Me.Panel20)
        Me.TabPage13.Controls.Add(Me.txtCitta_1)
        Me.TabPage13.Controls.Add(Me.txtIndirizzo_1)
        Me.TabPage13.Controls.Add(Me.txtAzienda_1)
        Me.TabPage13.Controls.Add(Me.Label38)
        Me.TabPage13.Controls.Add(Me.cmdModifica_1)
        Me.TabPage13.Controls.Add(Me.Label39)
        Me.TabPage13.Controls.Add(Me.cmdCancella_1)
        Me.TabPage13.Controls.Add(Me.Label40)
        Me.TabPage13.Controls.Add(Me.cmdSalva_1)
        Me.TabPage13.Controls.Add(Me.Label41)
        Me.TabPage13.Location = New System.Drawing.Point(4, 25)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage13.Size = New System.Drawing.Size(538, 337)
        Me.TabPage13.TabIndex = 1
        Me.TabPage13.Text = "TabPage13"
        '
        'txtFax_1
        '
        Me.txtFax_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFax_1.BackColor = System.Drawing.Color.White
        Me.txtFax_1.Location = New System.Drawing.Point(172, 142)
        Me.txtFax_1.Name = "txtFax_1"
        Me.txtFax_1.Size = New System.Drawing.Size(356, 20)
        Me.txtFax_1.TabIndex = 105
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 146)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 9728
        Me.Label1.Text = "Label1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtEmail_1
        '
        Me.txtEmail_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEmail_1.BackColor = System.Drawing.Color.White
        Me.txtEmail_1.Location = New System.Drawing.Point(172, 168)
        Me.txtEmail_1.Name = "txtEmail_1"
        Me.txtEmail_1.Size = New System.Drawing.Size(356, 20)
        Me.txtEmail_1.TabIndex = 106
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(12, 172)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(45, 13)
        Me.Label37.TabIndex = 12
        Me.Label37.Text = "Label37"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTelefono_1
        '
        Me.txtTelefono_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTelefono_1.BackColor = System.Drawing.Color.White
        Me.txtTelefono_1.Location = New System.Drawing.Point(172, 116)
        Me.txtTelefono_1.Name = "txtTelefono_1"
        Me.txtTelefono_1.Size = New System.Drawing.Size(356, 20)
        Me.txtTelefono_1.TabIndex = 104
        '
        'Panel20
        '
        Me.Panel20.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel20.BackColor = System.Drawing.Color.DarkGray
        Me.Panel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel20.Controls.Add(Me.cmbSeleziona_1)
        Me.Panel20.Controls.Add(Me.lblSeleziona_1)
        Me.Panel20.Location = New System.Drawing.Point(0, 0)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(533, 32)
        Me.Panel20.TabIndex = 9727
        '
        'cmbSeleziona_1
        '
        Me.cmbSeleziona_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbSeleziona_1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmbSeleziona_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSeleziona_1.FormattingEnabled = True
        Me.cmbSeleziona_1.ItemHeight = 13
        Me.cmbSeleziona_1.Location = New System.Drawing.Point(171, 4)
        Me.cmbSeleziona_1.Name = "cmbSeleziona_1"
        Me.cmbSeleziona_1.Size = New System.Drawing.Size(356, 21)
        Me.cmbSeleziona_1.TabIndex = 19
        '
        'lblSeleziona_1
        '
        Me.lblSeleziona_1.AutoSize = True
        Me.lblSeleziona_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSeleziona_1.Location = New System.Drawing.Point(11, 7)
        Me.lblSeleziona_1.Name = "lblSeleziona_1"
        Me.lblSeleziona_1.Size = New System.Drawing.Size(89, 13)
        Me.lblSeleziona_1.TabIndex = 95
        Me.lblSeleziona_1.Text = "lblSeleziona_1"
        Me.lblSeleziona_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCitta_1
        '
        Me.txtCitta_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCitta_1.BackColor = System.Drawing.Color.White
        Me.txtCitta_1.Location = New System.Drawing.Point(172, 90)
        Me.txtCitta_1.Name = "txtCitta_1"
        Me.txtCitta_1.Size = New System.Drawing.Size(356, 20)
        Me.txtCitta_1.TabIndex = 103
        '
        'txtIndirizzo_1
        '
        Me.txtIndirizzo_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtIndirizzo_1.BackColor = System.Drawing.Color.White
        Me.txtIndirizzo_1.Location = New System.Drawing.Point(172, 64)
        Me.txtIndirizzo_1.Name = "txtIndirizzo_1"
        Me.txtIndirizzo_1.Size = New System.Drawing.Size(356, 20)
        Me.txtIndirizzo_1.TabIndex = 102
        '
        'txtAzienda_1
        '
        Me.txtAzienda_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAzienda_1.BackColor = System.Drawing.Color.White
        Me.txtAzienda_1.Location = New System.Drawing.Point(172, 38)
        Me.txtAzienda_1.Name = "txtAzienda_1"
        Me.txtAzienda_1.Size = New System.Drawing.Size(356, 20)
        Me.txtAzienda_1.TabIndex = 101
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(12, 120)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(45, 13)
        Me.Label38.TabIndex = 12
        Me.Label38.Text = "Label38"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdModifica_1
        '
        Me.cmdModifica_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdModifica_1.Image = My.Resources.Resources.document_edit1
        Me.cmdModifica_1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdModifica_1.Location = New System.Drawing.Point(156, 194)
        Me.cmdModifica_1.Name = "cmdModifica_1"
        Me.cmdModifica_1.Size = New System.Drawing.Size(120, 32)
        Me.cmdModifica_1.TabIndex = 108
        Me.cmdModifica_1.Text = "cmdModifica_1"
        Me.cmdModifica_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdModifica_1.UseVisualStyleBackColor = True
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(12, 94)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(45, 13)
        Me.Label39.TabIndex = 12
        Me.Label39.Text = "Label39"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdCancella_1
        '
        Me.cmdCancella_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancella_1.Image = My.Resources.Resources.delete24
        Me.cmdCancella_1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdCancella_1.Location = New System.Drawing.Point(408, 194)
        Me.cmdCancella_1.Name = "cmdCancella_1"
        Me.cmdCancella_1.Size = New System.Drawing.Size(120, 32)
        Me.cmdCancella_1.TabIndex = 110
        Me.cmdCancella_1.Text = "cmdCancella_1"
        Me.cmdCancella_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdCancella_1.UseVisualStyleBackColor = True
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(12, 68)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(45, 13)
        Me.Label40.TabIndex = 6
        Me.Label40.Text = "Label40"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdSalva_1
        '
        Me.cmdSalva_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSalva_1.Image = My.Resources.Resources.disk_blue4
        Me.cmdSalva_1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdSalva_1.Location = New System.Drawing.Point(282, 194)
        Me.cmdSalva_1.Name = "cmdSalva_1"
        Me.cmdSalva_1.Size = New System.Drawing.Size(120, 32)
        Me.cmdSalva_1.TabIndex = 109
        Me.cmdSalva_1.Text = "cmdSalva_1"
        Me.cmdSalva_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdSalva_1.UseVisualStyleBackColor = True
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(12, 42)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(45, 13)
        Me.Label41.TabIndex = 7
        Me.Label41.Text = "Label41"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel22
        '
        Me.Panel22.BackColor = System.Drawing.SystemColors.Control
        Me.Panel22.Controls.Add(Me.Button3)
        Me.Panel22.Controls.Add(Me.Button7)
        Me.Panel22.Controls.Add(Me.TextBox23)
        Me.Panel22.Controls.Add(Me.Label198)
        Me.Panel22.Controls.Add(Me.Label199)
        Me.Panel22.Controls.Add(Me.TextBox24)
        Me.Panel22.Controls.Add(Me.Label179)
        Me.Panel22.Location = New System.Drawing.Point(266, 313)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(432, 284)
        Me.Panel22.TabIndex = 9731
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.Image = My.Resources.Resources.disk_blue4
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(179, 231)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(113, 23)
        Me.Button3.TabIndex = 39
        Me.Button3.Text = "Button3"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button7.Image = CType(resources.GetObject("Button7.Image"), System.Drawing.Image)
        Me.Button7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button7.Location = New System.Drawing.Point(298, 231)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(113, 23)
        Me.Button7.TabIndex = 38
        Me.Button7.Text = "Button7"
        Me.Button7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button7.UseVisualStyleBackColor = True
        '
        'TextBox23
        '
        Me.TextBox23.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox23.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox23.Location = New System.Drawing.Point(23, 105)
        Me.TextBox23.MaxLength = 10000
        Me.TextBox23.Multiline = True
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox23.Size = New System.Drawing.Size(388, 120)
        Me.TextBox23.TabIndex = 23
        '
        'Label198
        '
        Me.Label198.AutoSize = True
        Me.Label198.Location = New System.Drawing.Point(23, 88)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(51, 13)
        Me.Label198.TabIndex = 22
        Me.Label198.Text = "Label198"
        '
        'Label199
        '
        Me.Label199.AutoSize = True
        Me.Label199.Location = New System.Drawing.Point(23, 35)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(51, 13)
        Me.Label199.TabIndex = 21
        Me.Label199.Text = "Label199"
        '
        'TextBox24
        '
        Me.TextBox24.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox24.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox24.Location = New System.Drawing.Point(23, 49)
        Me.TextBox24.MaxLength = 80
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(388, 26)
        Me.TextBox24.TabIndex = 20
        '
        'Label179
        '
        Me.Label179.BackColor = System.Drawing.Color.Black
        Me.Label179.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label179.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label179.ForeColor = System.Drawing.Color.White
        Me.Label179.Location = New System.Drawing.Point(0, 0)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(432, 23)
        Me.Label179.TabIndex = 4
        Me.Label179.Text = "Label179"
        Me.Label179.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel23
        '
        Me.Panel23.BackColor = System.Drawing.SystemColors.Control
        Me.Panel23.Controls.Add(Me.Button10)
        Me.Panel23.Controls.Add(Me.Button6)
        Me.Panel23.Controls.Add(Me.TextBox25)
        Me.Panel23.Controls.Add(Me.Label200)
        Me.Panel23.Controls.Add(Me.Label207)
        Me.Panel23.Controls.Add(Me.TextBox26)
        Me.Panel23.Controls.Add(Me.Label180)
        Me.Panel23.Location = New System.Drawing.Point(328, 282)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(432, 284)
        Me.Panel23.TabIndex = 9730
        '
        'Button10
        '
        Me.Button10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button10.Image = My.Resources.Resources.disk_blue4
        Me.Button10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button10.Location = New System.Drawing.Point(179, 231)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(113, 23)
        Me.Button10.TabIndex = 41
        Me.Button10.Text = "Button10"
        Me.Button10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.Button6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button6.Location = New System.Drawing.Point(298, 231)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(113, 23)
        Me.Button6.TabIndex = 37
        Me.Button6.Text = "Button6"
        Me.Button6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button6.UseVisualStyleBackColor = True
        '
        'TextBox25
        '
        Me.TextBox25.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox25.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox25.Location = New System.Drawing.Point(23, 105)
        Me.TextBox25.MaxLength = 10000
        Me.TextBox25.Multiline = True
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox25.Size = New System.Drawing.Size(388, 120)
        Me.TextBox25.TabIndex = 29
        '
        'Label200
        '
        Me.Label200.AutoSize = True
        Me.Label200.Location = New System.Drawing.Point(23, 88)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(51, 13)
        Me.Label200.TabIndex = 28
        Me.Label200.Text = "Label200"
        '
        'Label207
        '
        Me.Label207.AutoSize = True
        Me.Label207.Location = New System.Drawing.Point(23, 35)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(51, 13)
        Me.Label207.TabIndex = 27
        Me.Label207.Text = "Label207"
        '
        'TextBox26
        '
        Me.TextBox26.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox26.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox26.Location = New System.Drawing.Point(23, 49)
        Me.TextBox26.MaxLength = 80
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(388, 26)
        Me.TextBox26.TabIndex = 26
        '
        'Label180
        '
        Me.Label180.BackColor = System.Drawing.Color.Black
        Me.Label180.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label180.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label180.ForeColor = System.Drawing.Color.White
        Me.Label180.Location = New System.Drawing.Point(0, 0)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(432, 23)
        Me.Label180.TabIndex = 4
        Me.Label180.Text = "Label180"
        Me.Label180.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel25
        '
        Me.Panel25.BackColor = System.Drawing.SystemColors.Control
        Me.Panel25.Controls.Add(Me.Button12)
        Me.Panel25.Controls.Add(Me.Button13)
        Me.Panel25.Controls.Add(Me.TextBox30)
        Me.Panel25.Controls.Add(Me.Label210)
        Me.Panel25.Controls.Add(Me.Label211)
        Me.Panel25.Controls.Add(Me.TextBox31)
        Me.Panel25.Controls.Add(Me.Label182)
        Me.Panel25.Location = New System.Drawing.Point(409, 259)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(432, 284)
        Me.Panel25.TabIndex = 9728
        '
        'Button12
        '
        Me.Button12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button12.Image = My.Resources.Resources.disk_blue4
        Me.Button12.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button12.Location = New System.Drawing.Point(179, 244)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(113, 23)
        Me.Button12.TabIndex = 44
        Me.Button12.Text = "Button12"
        Me.Button12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button13.Image = CType(resources.GetObject("Button13.Image"), System.Drawing.Image)
        Me.Button13.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button13.Location = New System.Drawing.Point(298, 244)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(113, 23)
        Me.Button13.TabIndex = 43
        Me.Button13.Text = "Button13"
        Me.Button13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button13.UseVisualStyleBackColor = True
        '
        'TextBox30
        '
        Me.TextBox30.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox30.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox30.Location = New System.Drawing.Point(23, 105)
        Me.TextBox30.MaxLength = 10000
        Me.TextBox30.Multiline = True
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox30.Size = New System.Drawing.Size(388, 133)
        Me.TextBox30.TabIndex = 41
        '
        'Label210
        '
        Me.Label210.AutoSize = True
        Me.Label210.Location = New System.Drawing.Point(23, 88)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(51, 13)
        Me.Label210.TabIndex = 40
        Me.Label210.Text = "Label210"
        '
        'Label211
        '
        Me.Label211.AutoSize = True
        Me.Label211.Location = New System.Drawing.Point(23, 35)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(51, 13)
        Me.Label211.TabIndex = 39
        Me.Label211.Text = "Label211"
        '
        'TextBox31
        '
        Me.TextBox31.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox31.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox31.Location = New System.Drawing.Point(23, 49)
        Me.TextBox31.MaxLength = 80
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.Size = New System.Drawing.Size(388, 26)
        Me.TextBox31.TabIndex = 38
        '
        'Label182
        '
        Me.Label182.BackColor = System.Drawing.Color.Black
        Me.Label182.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label182.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label182.ForeColor = System.Drawing.Color.White
        Me.Label182.Location = New System.Drawing.Point(0, 0)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(432, 23)
        Me.Label182.TabIndex = 4
        Me.Label182.Text = "Label182"
        Me.Label182.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel27
        '
        Me.Panel27.AutoScroll = True
        Me.Panel27.Controls.Add(Me.Panel28)
        Me.Panel27.Location = New System.Drawing.Point(704, 36)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(586, 647)
        Me.Panel27.TabIndex = 9727
        '
        'Panel28
        '
        Me.Panel28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel28.Controls.Add(Me.Label311)
        Me.Panel28.Controls.Add(Me.Label310)
        Me.Panel28.Controls.Add(Me.Label309)
        Me.Panel28.Controls.Add(Me.Label308)
        Me.Panel28.Controls.Add(Me.Label307)
        Me.Panel28.Controls.Add(Me.Label306)
        Me.Panel28.Controls.Add(Me.Label305)
        Me.Panel28.Controls.Add(Me.Label228)
        Me.Panel28.Controls.Add(Me.Label227)
        Me.Panel28.Controls.Add(Me.Label226)
        Me.Panel28.Controls.Add(Me.Panel29)
        Me.Panel28.Controls.Add(Me.Label225)
        Me.Panel28.Location = New System.Drawing.Point(27, 14)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(508, 614)
        Me.Panel28.TabIndex = 7
        '
        'Label311
        '
        Me.Label311.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label311.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label311.Location = New System.Drawing.Point(0, 567)
        Me.Label311.Name = "Label311"
        Me.Label311.Size = New System.Drawing.Size(506, 63)
        Me.Label311.TabIndex = 19
        Me.Label311.Text = "Label311"
        '
        'Label310
        '
        Me.Label310.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label310.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label310.Location = New System.Drawing.Point(0, 543)
        Me.Label310.Name = "Label310"
        Me.Label310.Size = New System.Drawing.Size(506, 25)
        Me.Label310.TabIndex = 18
        Me.Label310.Text = "Label310"
        Me.Label310.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label309
        '
        Me.Label309.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label309.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label309.Location = New System.Drawing.Point(0, 491)
        Me.Label309.Name = "Label309"
        Me.Label309.Size = New System.Drawing.Size(506, 67)
        Me.Label309.TabIndex = 17
        Me.Label309.Text = "Label309"
        '
        'Label308
        '
        Me.Label308.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label308.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label308.Location = New System.Drawing.Point(0, 467)
        Me.Label308.Name = "Label308"
        Me.Label308.Size = New System.Drawing.Size(506, 25)
        Me.Label308.TabIndex = 16
        Me.Label308.Text = "Label308"
        Me.Label308.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label307
        '
        Me.Label307.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label307.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label307.Location = New System.Drawing.Point(0, 387)
        Me.Label307.Name = "Label307"
        Me.Label307.Size = New System.Drawing.Size(506, 57)
        Me.Label307.TabIndex = 15
        Me.Label307.Text = "Label307"
        '
        'Label306
        '
        Me.Label306.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label306.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label306.Location = New System.Drawing.Point(0, 365)
        Me.Label306.Name = "Label306"
        Me.Label306.Size = New System.Drawing.Size(506, 25)
        Me.Label306.TabIndex = 14
        Me.Label306.Text = "Label306"
        Me.Label306.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label305
        '
        Me.Label305.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label305.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label305.Location = New System.Drawing.Point(0, 269)
        Me.Label305.Name = "Label305"
        Me.Label305.Size = New System.Drawing.Size(506, 102)
        Me.Label305.TabIndex = 13
        Me.Label305.Text = "Label305"
        '
        'Label228
        '
        Me.Label228.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label228.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label228.Location = New System.Drawing.Point(0, 245)
        Me.Label228.Name = "Label228"
        Me.Label228.Size = New System.Drawing.Size(506, 25)
        Me.Label228.TabIndex = 12
        Me.Label228.Text = "Label228"
        Me.Label228.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label227
        '
        Me.Label227.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label227.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label227.Location = New System.Drawing.Point(0, 65)
        Me.Label227.Name = "Label227"
        Me.Label227.Size = New System.Drawing.Size(506, 22)
        Me.Label227.TabIndex = 11
        Me.Label227.Text = "Label227"
        Me.Label227.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label226
        '
        Me.Label226.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label226.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label226.Location = New System.Drawing.Point(0, 28)
        Me.Label226.Name = "Label226"
        Me.Label226.Size = New System.Drawing.Size(506, 37)
        Me.Label226.TabIndex = 10
        Me.Label226.Text = "Label226"
        Me.Label226.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel29
        '
        Me.Panel29.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel29.Controls.Add(Me.Label316)
        Me.Panel29.Controls.Add(Me.Label315)
        Me.Panel29.Controls.Add(Me.Label314)
        Me.Panel29.Controls.Add(Me.Label313)
        Me.Panel29.Controls.Add(Me.Label312)
        Me.Panel29.Controls.Add(Me.PictureBox2)
        Me.Panel29.Location = New System.Drawing.Point(-1, 95)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(508, 139)
        Me.Panel29.TabIndex = 8
        '
        'Label316
        '
        Me.Label316.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label316.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label316.Location = New System.Drawing.Point(166, 99)
        Me.Label316.Name = "Label316"
        Me.Label316.Size = New System.Drawing.Size(337, 23)
        Me.Label316.TabIndex = 11
        Me.Label316.Text = "Label316"
        Me.Label316.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label315
        '
        Me.Label315.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label315.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label315.Location = New System.Drawing.Point(166, 77)
        Me.Label315.Name = "Label315"
        Me.Label315.Size = New System.Drawing.Size(337, 23)
        Me.Label315.TabIndex = 10
        Me.Label315.Text = "Label315"
        Me.Label315.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label314
        '
        Me.Label314.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label314.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label314.Location = New System.Drawing.Point(166, 55)
        Me.Label314.Name = "Label314"
        Me.Label314.Size = New System.Drawing.Size(337, 23)
        Me.Label314.TabIndex = 9
        Me.Label314.Text = "Label314"
        Me.Label314.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label313
        '
        Me.Label313.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label313.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label313.Location = New System.Drawing.Point(166, 33)
        Me.Label313.Name = "Label313"
        Me.Label313.Size = New System.Drawing.Size(337, 23)
        Me.Label313.TabIndex = 8
        Me.Label313.Text = "Label313"
        Me.Label313.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label312
        '
        Me.Label312.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label312.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label312.Location = New System.Drawing.Point(166, 11)
        Me.Label312.Name = "Label312"
        Me.Label312.Size = New System.Drawing.Size(337, 23)
        Me.Label312.TabIndex = 7
        Me.Label312.Text = "Label312"
        Me.Label312.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Location = New System.Drawing.Point(20, 11)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(127, 111)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 6
        Me.PictureBox2.TabStop = False
        '
        'Label225
        '
        Me.Label225.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label225.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label225.Location = New System.Drawing.Point(0, 0)
        Me.Label225.Name = "Label225"
        Me.Label225.Size = New System.Drawing.Size(506, 28)
        Me.Label225.TabIndex = 9
        Me.Label225.Text = "Label225"
        Me.Label225.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel24
        '
        Me.Panel24.BackColor = System.Drawing.SystemColors.Control
        Me.Panel24.Controls.Add(Me.Button14)
        Me.Panel24.Controls.Add(Me.Button15)
        Me.Panel24.Controls.Add(Me.TextBox28)
        Me.Panel24.Controls.Add(Me.Label208)
        Me.Panel24.Controls.Add(Me.Label209)
        Me.Panel24.Controls.Add(Me.TextBox29)
        Me.Panel24.Controls.Add(Me.Label181)
        Me.Panel24.Location = New System.Drawing.Point(96, 372)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(432, 284)
        Me.Panel24.TabIndex = 9729
        '
        'Button14
        '
        Me.Button14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button14.Image = My.Resources.Resources.disk_blue4
        Me.Button14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button14.Location = New System.Drawing.Point(179, 232)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(113, 23)
        Me.Button14.TabIndex = 44
        Me.Button14.Text = "Button14"
        Me.Button14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button15.Image = CType(resources.GetObject("Button15.Image"), System.Drawing.Image)
        Me.Button15.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button15.Location = New System.Drawing.Point(298, 232)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(113, 23)
        Me.Button15.TabIndex = 43
        Me.Button15.Text = "Button15"
        Me.Button15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button15.UseVisualStyleBackColor = True
        '
        'TextBox28
        '
        Me.TextBox28.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox28.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox28.Location = New System.Drawing.Point(23, 105)
        Me.TextBox28.MaxLength = 10000
        Me.TextBox28.Multiline = True
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox28.Size = New System.Drawing.Size(388, 120)
        Me.TextBox28.TabIndex = 35
        '
        'Label208
        '
        Me.Label208.AutoSize = True
        Me.Label208.Location = New System.Drawing.Point(23, 88)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(51, 13)
        Me.Label208.TabIndex = 34
        Me.Label208.Text = "Label208"
        '
        'Label209
        '
        Me.Label209.AutoSize = True
        Me.Label209.Location = New System.Drawing.Point(23, 35)
        Me.Label209.Name = "Label209"
        Me.Label209.Size = New System.Drawing.Size(51, 13)
        Me.Label209.TabIndex = 33
        Me.Label209.Text = "Label209"
        '
        'TextBox29
        '
        Me.TextBox29.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox29.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox29.Location = New System.Drawing.Point(23, 49)
        Me.TextBox29.MaxLength = 80
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(388, 26)
        Me.TextBox29.TabIndex = 32
        '
        'Label181
        '
        Me.Label181.BackColor = System.Drawing.Color.Black
        Me.Label181.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label181.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label181.ForeColor = System.Drawing.Color.White
        Me.Label181.Location = New System.Drawing.Point(0, 0)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(432, 23)
        Me.Label181.TabIndex = 4
        Me.Label181.Text = "Label181"
        Me.Label181.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'SplitContainer2
        '
        Me.SplitContainer2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.SplitContainer1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer2.Size = New System.Drawing.Size(1101, 658)
        Me.SplitContainer2.SplitterDistance = 414
        Me.SplitContainer2.TabIndex = 1
        '
        'SplitContainer3
        '
        Me.SplitContainer3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.TabControl1)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.Panel2)
        Me.SplitContainer3.Panel2.Controls.Add(Me.Label5)
        Me.SplitContainer3.Size = New System.Drawing.Size(1101, 240)
        Me.SplitContainer3.SplitterDistance = 331
        Me.SplitContainer3.TabIndex = 20
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Location = New System.Drawing.Point(3, 5)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(321, 232)
        Me.TabControl1.TabIndex = 49
        '
        'TabPage1
        '
        Me.TabPage1.ImageIndex = 9
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(313, 206)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 23)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(762, 213)
        Me.Panel2.TabIndex = 20
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Black
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(762, 23)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Label5"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FormImpostaReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1101, 658)
        Me.Controls.Add(Me.SplitContainer2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormImpostaReport"
        Me.Text = "FormImpostaReport"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer4.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel_elenco_report.ResumeLayout(False)
        Me.Panel_elenco_report.PerformLayout()
        Me.Panel21.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.TabControl4.ResumeLayout(False)
        Me.TabPage12.ResumeLayout(False)
        Me.TabPage12.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.TabPage13.ResumeLayout(False)
        Me.TabPage13.PerformLayout()
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.Panel23.ResumeLayout(False)
        Me.Panel23.PerformLayout()
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout()
        Me.Panel27.ResumeLayout(False)
        Me.Panel28.ResumeLayout(False)
        Me.Panel29.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel24.ResumeLayout(False)
        Me.Panel24.PerformLayout()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
