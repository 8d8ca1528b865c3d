<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormImposta_RE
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormImposta_RE))
        Me.Label2B_1 = New System.Windows.Forms.Label()
        Me.comboBox2B_1 = New System.Windows.Forms.ComboBox()
        Me.TextBox2B_1 = New System.Windows.Forms.TextBox()
        Me.Label2B_3 = New System.Windows.Forms.Label()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Label2B_2 = New System.Windows.Forms.Label()
        Me.TextBox2B_2 = New System.Windows.Forms.TextBox()
        Me.Label2B_4 = New System.Windows.Forms.Label()
        Me.Button_Exit = New System.Windows.Forms.Button()
        Me.Button_Apply = New System.Windows.Forms.Button()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel1B = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1B_12B = New System.Windows.Forms.Label()
        Me.Label1B_11B = New System.Windows.Forms.Label()
        Me.Label1B_10B = New System.Windows.Forms.Label()
        Me.Label1B_12A = New System.Windows.Forms.Label()
        Me.Label1B_11A = New System.Windows.Forms.Label()
        Me.Label1B_10A = New System.Windows.Forms.Label()
        Me.Label1B_7B = New System.Windows.Forms.Label()
        Me.Label1B_6B = New System.Windows.Forms.Label()
        Me.Label1B_5B = New System.Windows.Forms.Label()
        Me.Label1B_4B = New System.Windows.Forms.Label()
        Me.Label1B_3B = New System.Windows.Forms.Label()
        Me.Label1B_2B = New System.Windows.Forms.Label()
        Me.Label1B_1A = New System.Windows.Forms.Label()
        Me.Label1B_2A = New System.Windows.Forms.Label()
        Me.Label1B_3A = New System.Windows.Forms.Label()
        Me.Label1B_4A = New System.Windows.Forms.Label()
        Me.Label1B_5A = New System.Windows.Forms.Label()
        Me.Label1B_6A = New System.Windows.Forms.Label()
        Me.Label1B_7A = New System.Windows.Forms.Label()
        Me.Label1B_1B = New System.Windows.Forms.Label()
        Me.Label1B_8A = New System.Windows.Forms.Label()
        Me.Label1B_8B = New System.Windows.Forms.Label()
        Me.Label1B_9A = New System.Windows.Forms.Label()
        Me.Label1B_9B = New System.Windows.Forms.Label()
        Me.Label1B_14A = New System.Windows.Forms.Label()
        Me.Label1B_14B = New System.Windows.Forms.Label()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.PictureBox24 = New System.Windows.Forms.PictureBox()
        Me.Label1B = New System.Windows.Forms.Label()
        Me.Panel2B = New System.Windows.Forms.Panel()
        Me.Button2B_2 = New System.Windows.Forms.Button()
        Me.Label2B_5 = New System.Windows.Forms.Label()
        Me.GroupBox2B_2 = New System.Windows.Forms.GroupBox()
        Me.RadioButton2B_5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2B_4 = New System.Windows.Forms.RadioButton()
        Me.PictureBox2B_4 = New System.Windows.Forms.PictureBox()
        Me.Button2B_3 = New System.Windows.Forms.Button()
        Me.Label2B_6 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.PictureBox2B_3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2B_2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2B_1 = New System.Windows.Forms.PictureBox()
        Me.Button2B_1 = New System.Windows.Forms.Button()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.PictureBox23 = New System.Windows.Forms.PictureBox()
        Me.Label2B = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel7A = New System.Windows.Forms.Panel()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label7A = New System.Windows.Forms.Label()
        Me.PictureBox7A = New System.Windows.Forms.PictureBox()
        Me.Panel2A = New System.Windows.Forms.Panel()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label2A = New System.Windows.Forms.Label()
        Me.PictureBox2A = New System.Windows.Forms.PictureBox()
        Me.Panel1A = New System.Windows.Forms.Panel()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label1A = New System.Windows.Forms.Label()
        Me.PictureBox1A = New System.Windows.Forms.PictureBox()
        Me.Button_Reload = New System.Windows.Forms.Button()
        Me.Panel7B = New System.Windows.Forms.Panel()
        Me.GroupBox7B_1 = New System.Windows.Forms.GroupBox()
        Me.Label7B_3 = New System.Windows.Forms.Label()
        Me.Label7B_2 = New System.Windows.Forms.Label()
        Me.Button7B_1 = New System.Windows.Forms.Button()
        Me.Label7B_1 = New System.Windows.Forms.Label()
        Me.Panel31 = New System.Windows.Forms.Panel()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.PictureBox7B = New System.Windows.Forms.PictureBox()
        Me.Label7B = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.Label4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Button30 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.Panel1B.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel24.SuspendLayout()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2B.SuspendLayout()
        Me.GroupBox2B_2.SuspendLayout()
        CType(Me.PictureBox2B_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2B_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2B_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2B_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel30.SuspendLayout()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        Me.Panel7A.SuspendLayout()
        CType(Me.PictureBox7A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2A.SuspendLayout()
        CType(Me.PictureBox2A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1A.SuspendLayout()
        CType(Me.PictureBox1A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7B.SuspendLayout()
        Me.GroupBox7B_1.SuspendLayout()
        Me.Panel31.SuspendLayout()
        CType(Me.PictureBox7B, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2B_1
        '
        Me.Label2B_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2B_1.AutoSize = True
        Me.Label2B_1.Location = New System.Drawing.Point(14, 46)
        Me.Label2B_1.Name = "Label2B_1"
        Me.Label2B_1.Size = New System.Drawing.Size(58, 13)
        Me.Label2B_1.TabIndex = 24
        Me.Label2B_1.Text = "Label2B_1"
        Me.Label2B_1.UseMnemonic = False
        '
        'comboBox2B_1
        '
        Me.comboBox2B_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboBox2B_1.FormattingEnabled = True
        Me.comboBox2B_1.Location = New System.Drawing.Point(31, 62)
        Me.comboBox2B_1.Name = "comboBox2B_1"
        Me.comboBox2B_1.Size = New System.Drawing.Size(166, 21)
        Me.comboBox2B_1.TabIndex = 1
        '
        'TextBox2B_1
        '
        Me.TextBox2B_1.Location = New System.Drawing.Point(31, 183)
        Me.TextBox2B_1.MaxLength = 20
        Me.TextBox2B_1.Name = "TextBox2B_1"
        Me.TextBox2B_1.Size = New System.Drawing.Size(166, 20)
        Me.TextBox2B_1.TabIndex = 26
        '
        'Label2B_3
        '
        Me.Label2B_3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2B_3.AutoSize = True
        Me.Label2B_3.Location = New System.Drawing.Point(14, 206)
        Me.Label2B_3.Name = "Label2B_3"
        Me.Label2B_3.Size = New System.Drawing.Size(58, 13)
        Me.Label2B_3.TabIndex = 24
        Me.Label2B_3.Text = "Label2B_3"
        Me.Label2B_3.UseMnemonic = False
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "about.png")
        Me.ImageList1.Images.SetKeyName(1, "form_blue.png")
        Me.ImageList1.Images.SetKeyName(2, "wrench.png")
        Me.ImageList1.Images.SetKeyName(3, "Wireless-icon24x24.png")
        Me.ImageList1.Images.SetKeyName(4, "disk_blue.png")
        Me.ImageList1.Images.SetKeyName(5, "magic-wand.png")
        Me.ImageList1.Images.SetKeyName(6, "line-chart.png")
        Me.ImageList1.Images.SetKeyName(7, "import1.png")
        '
        'Label2B_2
        '
        Me.Label2B_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2B_2.AutoSize = True
        Me.Label2B_2.Location = New System.Drawing.Point(14, 167)
        Me.Label2B_2.Name = "Label2B_2"
        Me.Label2B_2.Size = New System.Drawing.Size(58, 13)
        Me.Label2B_2.TabIndex = 24
        Me.Label2B_2.Text = "Label2B_2"
        Me.Label2B_2.UseMnemonic = False
        '
        'TextBox2B_2
        '
        Me.TextBox2B_2.Location = New System.Drawing.Point(31, 222)
        Me.TextBox2B_2.MaxLength = 10
        Me.TextBox2B_2.Name = "TextBox2B_2"
        Me.TextBox2B_2.Size = New System.Drawing.Size(166, 20)
        Me.TextBox2B_2.TabIndex = 26
        '
        'Label2B_4
        '
        Me.Label2B_4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2B_4.AutoSize = True
        Me.Label2B_4.Location = New System.Drawing.Point(14, 245)
        Me.Label2B_4.Name = "Label2B_4"
        Me.Label2B_4.Size = New System.Drawing.Size(58, 13)
        Me.Label2B_4.TabIndex = 30
        Me.Label2B_4.Text = "Label2B_4"
        Me.Label2B_4.UseMnemonic = False
        '
        'Button_Exit
        '
        Me.Button_Exit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Exit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Exit.Image = My.Resources.Resources.exit5
        Me.Button_Exit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Exit.Location = New System.Drawing.Point(590, 683)
        Me.Button_Exit.Name = "Button_Exit"
        Me.Button_Exit.Size = New System.Drawing.Size(90, 32)
        Me.Button_Exit.TabIndex = 105
        Me.Button_Exit.Text = "Cancel"
        Me.Button_Exit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Exit.UseMnemonic = False
        Me.Button_Exit.UseVisualStyleBackColor = True
        '
        'Button_Apply
        '
        Me.Button_Apply.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Apply.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Apply.Image = My.Resources.Resources.book_blue_next1
        Me.Button_Apply.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Apply.Location = New System.Drawing.Point(494, 683)
        Me.Button_Apply.Name = "Button_Apply"
        Me.Button_Apply.Size = New System.Drawing.Size(90, 32)
        Me.Button_Apply.TabIndex = 104
        Me.Button_Apply.Text = "Apply"
        Me.Button_Apply.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Apply.UseMnemonic = False
        Me.Button_Apply.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 1
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.01715!))
        Me.TableLayoutPanel6.Controls.Add(Me.RadioButton1, 0, 0)
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 2
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel6.TabIndex = 0
        '
        'RadioButton1
        '
        Me.RadioButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(90, 14)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "RadioButton1"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(3, 10)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(90, 1)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "RadioButton2"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'PrintDocument1
        '
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "about.png")
        Me.ImageList2.Images.SetKeyName(1, "form_blue.png")
        Me.ImageList2.Images.SetKeyName(2, "wrench.png")
        Me.ImageList2.Images.SetKeyName(3, "Wireless-icon24x24.png")
        Me.ImageList2.Images.SetKeyName(4, "disk_blue.png")
        Me.ImageList2.Images.SetKeyName(5, "magic-wand.png")
        Me.ImageList2.Images.SetKeyName(6, "line-chart.png")
        Me.ImageList2.Images.SetKeyName(7, "import1.png")
        '
        'Panel1B
        '
        Me.Panel1B.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1B.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel1B.Controls.Add(Me.Panel24)
        Me.Panel1B.Location = New System.Drawing.Point(182, 9)
        Me.Panel1B.Name = "Panel1B"
        Me.Panel1B.Size = New System.Drawing.Size(506, 425)
        Me.Panel1B.TabIndex = 107
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 38.9899!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 61.0101!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_12B, 1, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_11B, 1, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_10B, 1, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_12A, 0, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_11A, 0, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_10A, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_7B, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_6B, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_5B, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_4B, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_3B, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_2B, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_1A, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_2A, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_3A, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_4A, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_5A, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_6A, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_7A, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_1B, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_8A, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_8B, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_9A, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_9B, 1, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_14A, 0, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1B_14B, 1, 12)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 35)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 13
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(496, 275)
        Me.TableLayoutPanel1.TabIndex = 11
        '
        'Label1B_12B
        '
        Me.Label1B_12B.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_12B.AutoSize = True
        Me.Label1B_12B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_12B.Location = New System.Drawing.Point(197, 235)
        Me.Label1B_12B.Name = "Label1B_12B"
        Me.Label1B_12B.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_12B.TabIndex = 130
        Me.Label1B_12B.Text = "Label1B_12B"
        Me.Label1B_12B.UseMnemonic = False
        '
        'Label1B_11B
        '
        Me.Label1B_11B.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_11B.AutoSize = True
        Me.Label1B_11B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_11B.Location = New System.Drawing.Point(197, 214)
        Me.Label1B_11B.Name = "Label1B_11B"
        Me.Label1B_11B.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_11B.TabIndex = 130
        Me.Label1B_11B.Text = "Label1B_11B"
        Me.Label1B_11B.UseMnemonic = False
        '
        'Label1B_10B
        '
        Me.Label1B_10B.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_10B.AutoSize = True
        Me.Label1B_10B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_10B.Location = New System.Drawing.Point(197, 193)
        Me.Label1B_10B.Name = "Label1B_10B"
        Me.Label1B_10B.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_10B.TabIndex = 130
        Me.Label1B_10B.Text = "Label1B_10B"
        Me.Label1B_10B.UseMnemonic = False
        '
        'Label1B_12A
        '
        Me.Label1B_12A.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_12A.AutoSize = True
        Me.Label1B_12A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_12A.Location = New System.Drawing.Point(4, 235)
        Me.Label1B_12A.Name = "Label1B_12A"
        Me.Label1B_12A.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_12A.TabIndex = 131
        Me.Label1B_12A.Text = "Label1B_12A"
        Me.Label1B_12A.UseMnemonic = False
        '
        'Label1B_11A
        '
        Me.Label1B_11A.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_11A.AutoSize = True
        Me.Label1B_11A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_11A.Location = New System.Drawing.Point(4, 214)
        Me.Label1B_11A.Name = "Label1B_11A"
        Me.Label1B_11A.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_11A.TabIndex = 130
        Me.Label1B_11A.Text = "Label1B_11A"
        Me.Label1B_11A.UseMnemonic = False
        '
        'Label1B_10A
        '
        Me.Label1B_10A.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_10A.AutoSize = True
        Me.Label1B_10A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_10A.Location = New System.Drawing.Point(4, 193)
        Me.Label1B_10A.Name = "Label1B_10A"
        Me.Label1B_10A.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_10A.TabIndex = 129
        Me.Label1B_10A.Text = "Label1B_10A"
        Me.Label1B_10A.UseMnemonic = False
        '
        'Label1B_7B
        '
        Me.Label1B_7B.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_7B.AutoSize = True
        Me.Label1B_7B.Location = New System.Drawing.Point(197, 130)
        Me.Label1B_7B.Name = "Label1B_7B"
        Me.Label1B_7B.Size = New System.Drawing.Size(65, 13)
        Me.Label1B_7B.TabIndex = 14
        Me.Label1B_7B.Text = "Label1B_7B"
        Me.Label1B_7B.UseMnemonic = False
        '
        'Label1B_6B
        '
        Me.Label1B_6B.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_6B.AutoSize = True
        Me.Label1B_6B.Location = New System.Drawing.Point(197, 109)
        Me.Label1B_6B.Name = "Label1B_6B"
        Me.Label1B_6B.Size = New System.Drawing.Size(65, 13)
        Me.Label1B_6B.TabIndex = 13
        Me.Label1B_6B.Text = "Label1B_6B"
        Me.Label1B_6B.UseMnemonic = False
        '
        'Label1B_5B
        '
        Me.Label1B_5B.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_5B.AutoSize = True
        Me.Label1B_5B.Location = New System.Drawing.Point(197, 88)
        Me.Label1B_5B.Name = "Label1B_5B"
        Me.Label1B_5B.Size = New System.Drawing.Size(65, 13)
        Me.Label1B_5B.TabIndex = 12
        Me.Label1B_5B.Text = "Label1B_5B"
        Me.Label1B_5B.UseMnemonic = False
        '
        'Label1B_4B
        '
        Me.Label1B_4B.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_4B.AutoSize = True
        Me.Label1B_4B.Location = New System.Drawing.Point(197, 67)
        Me.Label1B_4B.Name = "Label1B_4B"
        Me.Label1B_4B.Size = New System.Drawing.Size(65, 13)
        Me.Label1B_4B.TabIndex = 11
        Me.Label1B_4B.Text = "Label1B_4B"
        Me.Label1B_4B.UseMnemonic = False
        '
        'Label1B_3B
        '
        Me.Label1B_3B.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_3B.AutoSize = True
        Me.Label1B_3B.Location = New System.Drawing.Point(197, 46)
        Me.Label1B_3B.Name = "Label1B_3B"
        Me.Label1B_3B.Size = New System.Drawing.Size(65, 13)
        Me.Label1B_3B.TabIndex = 10
        Me.Label1B_3B.Text = "Label1B_3B"
        Me.Label1B_3B.UseMnemonic = False
        '
        'Label1B_2B
        '
        Me.Label1B_2B.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_2B.AutoSize = True
        Me.Label1B_2B.Location = New System.Drawing.Point(197, 25)
        Me.Label1B_2B.Name = "Label1B_2B"
        Me.Label1B_2B.Size = New System.Drawing.Size(65, 13)
        Me.Label1B_2B.TabIndex = 9
        Me.Label1B_2B.Text = "Label1B_2B"
        Me.Label1B_2B.UseMnemonic = False
        '
        'Label1B_1A
        '
        Me.Label1B_1A.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_1A.AutoSize = True
        Me.Label1B_1A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_1A.Location = New System.Drawing.Point(4, 4)
        Me.Label1B_1A.Name = "Label1B_1A"
        Me.Label1B_1A.Size = New System.Drawing.Size(65, 13)
        Me.Label1B_1A.TabIndex = 0
        Me.Label1B_1A.Text = "Label1B_1A"
        Me.Label1B_1A.UseMnemonic = False
        '
        'Label1B_2A
        '
        Me.Label1B_2A.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_2A.AutoSize = True
        Me.Label1B_2A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_2A.Location = New System.Drawing.Point(4, 25)
        Me.Label1B_2A.Name = "Label1B_2A"
        Me.Label1B_2A.Size = New System.Drawing.Size(65, 13)
        Me.Label1B_2A.TabIndex = 1
        Me.Label1B_2A.Text = "Label1B_2A"
        Me.Label1B_2A.UseMnemonic = False
        '
        'Label1B_3A
        '
        Me.Label1B_3A.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_3A.AutoSize = True
        Me.Label1B_3A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_3A.Location = New System.Drawing.Point(4, 46)
        Me.Label1B_3A.Name = "Label1B_3A"
        Me.Label1B_3A.Size = New System.Drawing.Size(65, 13)
        Me.Label1B_3A.TabIndex = 2
        Me.Label1B_3A.Text = "Label1B_3A"
        Me.Label1B_3A.UseMnemonic = False
        '
        'Label1B_4A
        '
        Me.Label1B_4A.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_4A.AutoSize = True
        Me.Label1B_4A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_4A.Location = New System.Drawing.Point(4, 67)
        Me.Label1B_4A.Name = "Label1B_4A"
        Me.Label1B_4A.Size = New System.Drawing.Size(65, 13)
        Me.Label1B_4A.TabIndex = 3
        Me.Label1B_4A.Text = "Label1B_4A"
        Me.Label1B_4A.UseMnemonic = False
        '
        'Label1B_5A
        '
        Me.Label1B_5A.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_5A.AutoSize = True
        Me.Label1B_5A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_5A.Location = New System.Drawing.Point(4, 88)
        Me.Label1B_5A.Name = "Label1B_5A"
        Me.Label1B_5A.Size = New System.Drawing.Size(65, 13)
        Me.Label1B_5A.TabIndex = 4
        Me.Label1B_5A.Text = "Label1B_5A"
        Me.Label1B_5A.UseMnemonic = False
        '
        'Label1B_6A
        '
        Me.Label1B_6A.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_6A.AutoSize = True
        Me.Label1B_6A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_6A.Location = New System.Drawing.Point(4, 109)
        Me.Label1B_6A.Name = "Label1B_6A"
        Me.Label1B_6A.Size = New System.Drawing.Size(65, 13)
        Me.Label1B_6A.TabIndex = 5
        Me.Label1B_6A.Text = "Label1B_6A"
        Me.Label1B_6A.UseMnemonic = False
        '
        'Label1B_7A
        '
        Me.Label1B_7A.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_7A.AutoSize = True
        Me.Label1B_7A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_7A.Location = New System.Drawing.Point(4, 130)
        Me.Label1B_7A.Name = "Label1B_7A"
        Me.Label1B_7A.Size = New System.Drawing.Size(65, 13)
        Me.Label1B_7A.TabIndex = 6
        Me.Label1B_7A.Text = "Label1B_7A"
        Me.Label1B_7A.UseMnemonic = False
        '
        'Label1B_1B
        '
        Me.Label1B_1B.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_1B.AutoSize = True
        Me.Label1B_1B.Location = New System.Drawing.Point(197, 4)
        Me.Label1B_1B.Name = "Label1B_1B"
        Me.Label1B_1B.Size = New System.Drawing.Size(65, 13)
        Me.Label1B_1B.TabIndex = 8
        Me.Label1B_1B.Text = "Label1B_1B"
        Me.Label1B_1B.UseMnemonic = False
        '
        'Label1B_8A
        '
        Me.Label1B_8A.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_8A.AutoSize = True
        Me.Label1B_8A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_8A.Location = New System.Drawing.Point(4, 151)
        Me.Label1B_8A.Name = "Label1B_8A"
        Me.Label1B_8A.Size = New System.Drawing.Size(65, 13)
        Me.Label1B_8A.TabIndex = 18
        Me.Label1B_8A.Text = "Label1B_8A"
        Me.Label1B_8A.UseMnemonic = False
        '
        'Label1B_8B
        '
        Me.Label1B_8B.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_8B.AutoSize = True
        Me.Label1B_8B.Location = New System.Drawing.Point(197, 151)
        Me.Label1B_8B.Name = "Label1B_8B"
        Me.Label1B_8B.Size = New System.Drawing.Size(65, 13)
        Me.Label1B_8B.TabIndex = 29
        Me.Label1B_8B.Text = "Label1B_8B"
        Me.Label1B_8B.UseMnemonic = False
        '
        'Label1B_9A
        '
        Me.Label1B_9A.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_9A.AutoSize = True
        Me.Label1B_9A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_9A.Location = New System.Drawing.Point(4, 172)
        Me.Label1B_9A.Name = "Label1B_9A"
        Me.Label1B_9A.Size = New System.Drawing.Size(65, 13)
        Me.Label1B_9A.TabIndex = 20
        Me.Label1B_9A.Text = "Label1B_9A"
        Me.Label1B_9A.UseMnemonic = False
        '
        'Label1B_9B
        '
        Me.Label1B_9B.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_9B.AutoSize = True
        Me.Label1B_9B.Location = New System.Drawing.Point(197, 172)
        Me.Label1B_9B.Name = "Label1B_9B"
        Me.Label1B_9B.Size = New System.Drawing.Size(65, 13)
        Me.Label1B_9B.TabIndex = 31
        Me.Label1B_9B.Text = "Label1B_9B"
        Me.Label1B_9B.UseMnemonic = False
        '
        'Label1B_14A
        '
        Me.Label1B_14A.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_14A.AutoSize = True
        Me.Label1B_14A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_14A.Location = New System.Drawing.Point(4, 257)
        Me.Label1B_14A.Name = "Label1B_14A"
        Me.Label1B_14A.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_14A.TabIndex = 123
        Me.Label1B_14A.Text = "Label1B_14A"
        Me.Label1B_14A.UseMnemonic = False
        '
        'Label1B_14B
        '
        Me.Label1B_14B.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1B_14B.AutoSize = True
        Me.Label1B_14B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_14B.Location = New System.Drawing.Point(197, 257)
        Me.Label1B_14B.Name = "Label1B_14B"
        Me.Label1B_14B.Size = New System.Drawing.Size(71, 13)
        Me.Label1B_14B.TabIndex = 124
        Me.Label1B_14B.Text = "Label1B_14B"
        Me.Label1B_14B.UseMnemonic = False
        '
        'Panel24
        '
        Me.Panel24.Controls.Add(Me.Button3)
        Me.Panel24.Controls.Add(Me.Label65)
        Me.Panel24.Controls.Add(Me.PictureBox24)
        Me.Panel24.Controls.Add(Me.Label1B)
        Me.Panel24.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel24.Location = New System.Drawing.Point(0, 0)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(504, 32)
        Me.Panel24.TabIndex = 10
        '
        'Button3
        '
        Me.Button3.Image = My.Resources.Resources.help21
        Me.Button3.Location = New System.Drawing.Point(472, 0)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(32, 32)
        Me.Button3.TabIndex = 130
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.BackColor = System.Drawing.Color.White
        Me.Label65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.Red
        Me.Label65.Location = New System.Drawing.Point(3, 2)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(24, 15)
        Me.Label65.TabIndex = 0
        Me.Label65.Text = "1B"
        Me.Label65.Visible = False
        '
        'PictureBox24
        '
        Me.PictureBox24.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox24.Image = My.Resources.Resources.about
        Me.PictureBox24.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox24.Name = "PictureBox24"
        Me.PictureBox24.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox24.TabIndex = 1
        Me.PictureBox24.TabStop = False
        '
        'Label1B
        '
        Me.Label1B.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label1B.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label1B.Location = New System.Drawing.Point(0, 0)
        Me.Label1B.Name = "Label1B"
        Me.Label1B.Size = New System.Drawing.Size(504, 32)
        Me.Label1B.TabIndex = 2
        Me.Label1B.Text = "Label1B"
        Me.Label1B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label1B.UseMnemonic = False
        '
        'Panel2B
        '
        Me.Panel2B.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2B.Controls.Add(Me.Button2B_2)
        Me.Panel2B.Controls.Add(Me.Label2B_5)
        Me.Panel2B.Controls.Add(Me.GroupBox2B_2)
        Me.Panel2B.Controls.Add(Me.PictureBox2B_4)
        Me.Panel2B.Controls.Add(Me.Button2B_3)
        Me.Panel2B.Controls.Add(Me.Label2B_6)
        Me.Panel2B.Controls.Add(Me.Button4)
        Me.Panel2B.Controls.Add(Me.PictureBox2B_3)
        Me.Panel2B.Controls.Add(Me.PictureBox2B_2)
        Me.Panel2B.Controls.Add(Me.PictureBox2B_1)
        Me.Panel2B.Controls.Add(Me.Button2B_1)
        Me.Panel2B.Controls.Add(Me.Panel30)
        Me.Panel2B.Controls.Add(Me.Label2B_4)
        Me.Panel2B.Controls.Add(Me.TextBox2B_2)
        Me.Panel2B.Controls.Add(Me.Label2B_3)
        Me.Panel2B.Controls.Add(Me.TextBox2B_1)
        Me.Panel2B.Controls.Add(Me.Label2B_2)
        Me.Panel2B.Controls.Add(Me.comboBox2B_1)
        Me.Panel2B.Controls.Add(Me.Label2B_1)
        Me.Panel2B.Location = New System.Drawing.Point(697, 9)
        Me.Panel2B.Name = "Panel2B"
        Me.Panel2B.Size = New System.Drawing.Size(506, 425)
        Me.Panel2B.TabIndex = 108
        '
        'Button2B_2
        '
        Me.Button2B_2.Location = New System.Drawing.Point(287, 261)
        Me.Button2B_2.Name = "Button2B_2"
        Me.Button2B_2.Size = New System.Drawing.Size(121, 23)
        Me.Button2B_2.TabIndex = 143
        Me.Button2B_2.Text = "Button2B_2"
        Me.Button2B_2.UseMnemonic = False
        Me.Button2B_2.UseVisualStyleBackColor = True
        '
        'Label2B_5
        '
        Me.Label2B_5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2B_5.AutoSize = True
        Me.Label2B_5.Location = New System.Drawing.Point(270, 245)
        Me.Label2B_5.Name = "Label2B_5"
        Me.Label2B_5.Size = New System.Drawing.Size(58, 13)
        Me.Label2B_5.TabIndex = 142
        Me.Label2B_5.Text = "Label2B_5"
        Me.Label2B_5.UseMnemonic = False
        '
        'GroupBox2B_2
        '
        Me.GroupBox2B_2.Controls.Add(Me.RadioButton2B_5)
        Me.GroupBox2B_2.Controls.Add(Me.RadioButton2B_4)
        Me.GroupBox2B_2.Location = New System.Drawing.Point(17, 89)
        Me.GroupBox2B_2.Name = "GroupBox2B_2"
        Me.GroupBox2B_2.Size = New System.Drawing.Size(331, 68)
        Me.GroupBox2B_2.TabIndex = 138
        Me.GroupBox2B_2.TabStop = False
        Me.GroupBox2B_2.Text = "GroupBox2B_2"
        '
        'RadioButton2B_5
        '
        Me.RadioButton2B_5.AutoSize = True
        Me.RadioButton2B_5.Location = New System.Drawing.Point(13, 42)
        Me.RadioButton2B_5.Name = "RadioButton2B_5"
        Me.RadioButton2B_5.Size = New System.Drawing.Size(109, 17)
        Me.RadioButton2B_5.TabIndex = 1
        Me.RadioButton2B_5.TabStop = True
        Me.RadioButton2B_5.Text = "RadioButton2B_5"
        Me.RadioButton2B_5.UseMnemonic = False
        Me.RadioButton2B_5.UseVisualStyleBackColor = True
        '
        'RadioButton2B_4
        '
        Me.RadioButton2B_4.AutoSize = True
        Me.RadioButton2B_4.Location = New System.Drawing.Point(13, 19)
        Me.RadioButton2B_4.Name = "RadioButton2B_4"
        Me.RadioButton2B_4.Size = New System.Drawing.Size(109, 17)
        Me.RadioButton2B_4.TabIndex = 0
        Me.RadioButton2B_4.TabStop = True
        Me.RadioButton2B_4.Text = "RadioButton2B_4"
        Me.RadioButton2B_4.UseMnemonic = False
        Me.RadioButton2B_4.UseVisualStyleBackColor = True
        '
        'PictureBox2B_4
        '
        Me.PictureBox2B_4.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox2B_4.Location = New System.Drawing.Point(354, 111)
        Me.PictureBox2B_4.Name = "PictureBox2B_4"
        Me.PictureBox2B_4.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox2B_4.TabIndex = 137
        Me.PictureBox2B_4.TabStop = False
        '
        'Button2B_3
        '
        Me.Button2B_3.Location = New System.Drawing.Point(31, 303)
        Me.Button2B_3.Name = "Button2B_3"
        Me.Button2B_3.Size = New System.Drawing.Size(121, 23)
        Me.Button2B_3.TabIndex = 134
        Me.Button2B_3.Text = "Button2B_3"
        Me.Button2B_3.UseMnemonic = False
        Me.Button2B_3.UseVisualStyleBackColor = True
        '
        'Label2B_6
        '
        Me.Label2B_6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2B_6.AutoSize = True
        Me.Label2B_6.Location = New System.Drawing.Point(14, 287)
        Me.Label2B_6.Name = "Label2B_6"
        Me.Label2B_6.Size = New System.Drawing.Size(58, 13)
        Me.Label2B_6.TabIndex = 136
        Me.Label2B_6.Text = "Label2B_6"
        Me.Label2B_6.UseMnemonic = False
        '
        'Button4
        '
        Me.Button4.Image = My.Resources.Resources.help21
        Me.Button4.Location = New System.Drawing.Point(472, 0)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(32, 32)
        Me.Button4.TabIndex = 131
        Me.Button4.UseVisualStyleBackColor = True
        '
        'PictureBox2B_3
        '
        Me.PictureBox2B_3.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox2B_3.Location = New System.Drawing.Point(203, 220)
        Me.PictureBox2B_3.Name = "PictureBox2B_3"
        Me.PictureBox2B_3.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox2B_3.TabIndex = 128
        Me.PictureBox2B_3.TabStop = False
        '
        'PictureBox2B_2
        '
        Me.PictureBox2B_2.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox2B_2.Location = New System.Drawing.Point(203, 181)
        Me.PictureBox2B_2.Name = "PictureBox2B_2"
        Me.PictureBox2B_2.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox2B_2.TabIndex = 127
        Me.PictureBox2B_2.TabStop = False
        '
        'PictureBox2B_1
        '
        Me.PictureBox2B_1.Image = My.Resources.Resources.nav_plain_green
        Me.PictureBox2B_1.Location = New System.Drawing.Point(203, 60)
        Me.PictureBox2B_1.Name = "PictureBox2B_1"
        Me.PictureBox2B_1.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox2B_1.TabIndex = 126
        Me.PictureBox2B_1.TabStop = False
        '
        'Button2B_1
        '
        Me.Button2B_1.Location = New System.Drawing.Point(31, 261)
        Me.Button2B_1.Name = "Button2B_1"
        Me.Button2B_1.Size = New System.Drawing.Size(121, 23)
        Me.Button2B_1.TabIndex = 124
        Me.Button2B_1.Text = "Button2B_1"
        Me.Button2B_1.UseMnemonic = False
        Me.Button2B_1.UseVisualStyleBackColor = True
        '
        'Panel30
        '
        Me.Panel30.Controls.Add(Me.Label58)
        Me.Panel30.Controls.Add(Me.PictureBox23)
        Me.Panel30.Controls.Add(Me.Label2B)
        Me.Panel30.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel30.Location = New System.Drawing.Point(0, 0)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(504, 32)
        Me.Panel30.TabIndex = 10
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.BackColor = System.Drawing.Color.White
        Me.Label58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.Red
        Me.Label58.Location = New System.Drawing.Point(3, 2)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(24, 15)
        Me.Label58.TabIndex = 0
        Me.Label58.Text = "2B"
        Me.Label58.Visible = False
        '
        'PictureBox23
        '
        Me.PictureBox23.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox23.Image = My.Resources.Resources.gear1
        Me.PictureBox23.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox23.Name = "PictureBox23"
        Me.PictureBox23.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox23.TabIndex = 1
        Me.PictureBox23.TabStop = False
        '
        'Label2B
        '
        Me.Label2B.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label2B.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2B.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label2B.Location = New System.Drawing.Point(0, 0)
        Me.Label2B.Name = "Label2B"
        Me.Label2B.Size = New System.Drawing.Size(504, 32)
        Me.Label2B.TabIndex = 2
        Me.Label2B.Text = "Label2B"
        Me.Label2B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel9
        '
        Me.Panel9.AutoScroll = True
        Me.Panel9.BackColor = System.Drawing.SystemColors.Control
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.Panel7A)
        Me.Panel9.Controls.Add(Me.Panel2A)
        Me.Panel9.Controls.Add(Me.Panel1A)
        Me.Panel9.Location = New System.Drawing.Point(9, 9)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(168, 425)
        Me.Panel9.TabIndex = 113
        '
        'Panel7A
        '
        Me.Panel7A.Controls.Add(Me.Label53)
        Me.Panel7A.Controls.Add(Me.Label7A)
        Me.Panel7A.Controls.Add(Me.PictureBox7A)
        Me.Panel7A.Location = New System.Drawing.Point(0, 64)
        Me.Panel7A.Name = "Panel7A"
        Me.Panel7A.Size = New System.Drawing.Size(166, 32)
        Me.Panel7A.TabIndex = 118
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.BackColor = System.Drawing.Color.White
        Me.Label53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Red
        Me.Label53.Location = New System.Drawing.Point(18, 5)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(46, 15)
        Me.Label53.TabIndex = 113
        Me.Label53.Text = "7A+7B"
        Me.Label53.Visible = False
        '
        'Label7A
        '
        Me.Label7A.BackColor = System.Drawing.Color.Transparent
        Me.Label7A.Location = New System.Drawing.Point(32, 0)
        Me.Label7A.Name = "Label7A"
        Me.Label7A.Size = New System.Drawing.Size(130, 32)
        Me.Label7A.TabIndex = 2
        Me.Label7A.Text = "Label7A"
        Me.Label7A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7A.UseMnemonic = False
        '
        'PictureBox7A
        '
        Me.PictureBox7A.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox7A.Image = My.Resources.Resources.logo_modbus
        Me.PictureBox7A.Location = New System.Drawing.Point(2, 2)
        Me.PictureBox7A.Name = "PictureBox7A"
        Me.PictureBox7A.Size = New System.Drawing.Size(28, 28)
        Me.PictureBox7A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox7A.TabIndex = 1
        Me.PictureBox7A.TabStop = False
        '
        'Panel2A
        '
        Me.Panel2A.Controls.Add(Me.Label74)
        Me.Panel2A.Controls.Add(Me.Label2A)
        Me.Panel2A.Controls.Add(Me.PictureBox2A)
        Me.Panel2A.Location = New System.Drawing.Point(0, 32)
        Me.Panel2A.Name = "Panel2A"
        Me.Panel2A.Size = New System.Drawing.Size(166, 32)
        Me.Panel2A.TabIndex = 7
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.BackColor = System.Drawing.Color.White
        Me.Label74.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.Red
        Me.Label74.Location = New System.Drawing.Point(18, 7)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(46, 15)
        Me.Label74.TabIndex = 113
        Me.Label74.Text = "2A+2B"
        Me.Label74.Visible = False
        '
        'Label2A
        '
        Me.Label2A.BackColor = System.Drawing.Color.Transparent
        Me.Label2A.Location = New System.Drawing.Point(32, 0)
        Me.Label2A.Name = "Label2A"
        Me.Label2A.Size = New System.Drawing.Size(130, 32)
        Me.Label2A.TabIndex = 2
        Me.Label2A.Text = "Label2A"
        Me.Label2A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2A.UseMnemonic = False
        '
        'PictureBox2A
        '
        Me.PictureBox2A.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2A.Image = My.Resources.Resources.gear1
        Me.PictureBox2A.Location = New System.Drawing.Point(2, 2)
        Me.PictureBox2A.Name = "PictureBox2A"
        Me.PictureBox2A.Size = New System.Drawing.Size(28, 28)
        Me.PictureBox2A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2A.TabIndex = 1
        Me.PictureBox2A.TabStop = False
        '
        'Panel1A
        '
        Me.Panel1A.Controls.Add(Me.Label76)
        Me.Panel1A.Controls.Add(Me.Label1A)
        Me.Panel1A.Controls.Add(Me.PictureBox1A)
        Me.Panel1A.Location = New System.Drawing.Point(0, 0)
        Me.Panel1A.Name = "Panel1A"
        Me.Panel1A.Size = New System.Drawing.Size(166, 32)
        Me.Panel1A.TabIndex = 4
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.BackColor = System.Drawing.Color.White
        Me.Label76.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.Red
        Me.Label76.Location = New System.Drawing.Point(18, 4)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(46, 15)
        Me.Label76.TabIndex = 113
        Me.Label76.Text = "1A+1B"
        Me.Label76.Visible = False
        '
        'Label1A
        '
        Me.Label1A.BackColor = System.Drawing.Color.Transparent
        Me.Label1A.Location = New System.Drawing.Point(32, 0)
        Me.Label1A.Name = "Label1A"
        Me.Label1A.Size = New System.Drawing.Size(130, 32)
        Me.Label1A.TabIndex = 2
        Me.Label1A.Text = "Label1A"
        Me.Label1A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1A.UseMnemonic = False
        '
        'PictureBox1A
        '
        Me.PictureBox1A.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1A.Image = My.Resources.Resources.about2
        Me.PictureBox1A.Location = New System.Drawing.Point(2, 2)
        Me.PictureBox1A.Name = "PictureBox1A"
        Me.PictureBox1A.Size = New System.Drawing.Size(28, 28)
        Me.PictureBox1A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1A.TabIndex = 1
        Me.PictureBox1A.TabStop = False
        '
        'Button_Reload
        '
        Me.Button_Reload.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Reload.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Reload.Image = My.Resources.Resources.book_blue_view
        Me.Button_Reload.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Reload.Location = New System.Drawing.Point(398, 683)
        Me.Button_Reload.Name = "Button_Reload"
        Me.Button_Reload.Size = New System.Drawing.Size(90, 32)
        Me.Button_Reload.TabIndex = 123
        Me.Button_Reload.Text = "Reload"
        Me.Button_Reload.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Reload.UseMnemonic = False
        Me.Button_Reload.UseVisualStyleBackColor = True
        '
        'Panel7B
        '
        Me.Panel7B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7B.Controls.Add(Me.GroupBox7B_1)
        Me.Panel7B.Controls.Add(Me.Button7B_1)
        Me.Panel7B.Controls.Add(Me.Label7B_1)
        Me.Panel7B.Controls.Add(Me.Panel31)
        Me.Panel7B.Location = New System.Drawing.Point(739, 475)
        Me.Panel7B.Name = "Panel7B"
        Me.Panel7B.Size = New System.Drawing.Size(506, 425)
        Me.Panel7B.TabIndex = 127
        '
        'GroupBox7B_1
        '
        Me.GroupBox7B_1.Controls.Add(Me.Label7B_3)
        Me.GroupBox7B_1.Controls.Add(Me.Label7B_2)
        Me.GroupBox7B_1.Location = New System.Drawing.Point(17, 109)
        Me.GroupBox7B_1.Name = "GroupBox7B_1"
        Me.GroupBox7B_1.Size = New System.Drawing.Size(458, 87)
        Me.GroupBox7B_1.TabIndex = 147
        Me.GroupBox7B_1.TabStop = False
        Me.GroupBox7B_1.Text = "GroupBox7B_1"
        '
        'Label7B_3
        '
        Me.Label7B_3.AutoSize = True
        Me.Label7B_3.Location = New System.Drawing.Point(11, 68)
        Me.Label7B_3.Name = "Label7B_3"
        Me.Label7B_3.Size = New System.Drawing.Size(58, 13)
        Me.Label7B_3.TabIndex = 118
        Me.Label7B_3.Text = "Label7B_3"
        Me.Label7B_3.UseMnemonic = False
        '
        'Label7B_2
        '
        Me.Label7B_2.AutoSize = True
        Me.Label7B_2.Location = New System.Drawing.Point(11, 29)
        Me.Label7B_2.Name = "Label7B_2"
        Me.Label7B_2.Size = New System.Drawing.Size(58, 13)
        Me.Label7B_2.TabIndex = 117
        Me.Label7B_2.Text = "Label7B_2"
        Me.Label7B_2.UseMnemonic = False
        '
        'Button7B_1
        '
        Me.Button7B_1.Location = New System.Drawing.Point(31, 64)
        Me.Button7B_1.Name = "Button7B_1"
        Me.Button7B_1.Size = New System.Drawing.Size(121, 23)
        Me.Button7B_1.TabIndex = 146
        Me.Button7B_1.Text = "Button7B_1"
        Me.Button7B_1.UseMnemonic = False
        Me.Button7B_1.UseVisualStyleBackColor = True
        '
        'Label7B_1
        '
        Me.Label7B_1.AutoSize = True
        Me.Label7B_1.Location = New System.Drawing.Point(14, 46)
        Me.Label7B_1.Name = "Label7B_1"
        Me.Label7B_1.Size = New System.Drawing.Size(58, 13)
        Me.Label7B_1.TabIndex = 116
        Me.Label7B_1.Text = "Label7B_1"
        Me.Label7B_1.UseMnemonic = False
        '
        'Panel31
        '
        Me.Panel31.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Panel31.Controls.Add(Me.Label67)
        Me.Panel31.Controls.Add(Me.Button7)
        Me.Panel31.Controls.Add(Me.PictureBox7B)
        Me.Panel31.Controls.Add(Me.Label7B)
        Me.Panel31.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel31.Location = New System.Drawing.Point(0, 0)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(504, 32)
        Me.Panel31.TabIndex = 114
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.BackColor = System.Drawing.Color.White
        Me.Label67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.Red
        Me.Label67.Location = New System.Drawing.Point(3, 4)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(24, 15)
        Me.Label67.TabIndex = 0
        Me.Label67.Text = "7B"
        Me.Label67.Visible = False
        '
        'Button7
        '
        Me.Button7.Image = My.Resources.Resources.help21
        Me.Button7.Location = New System.Drawing.Point(472, 0)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(32, 32)
        Me.Button7.TabIndex = 148
        Me.Button7.UseVisualStyleBackColor = True
        '
        'PictureBox7B
        '
        Me.PictureBox7B.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox7B.Image = My.Resources.Resources.logo_modbus1
        Me.PictureBox7B.Location = New System.Drawing.Point(2, 2)
        Me.PictureBox7B.Name = "PictureBox7B"
        Me.PictureBox7B.Size = New System.Drawing.Size(28, 28)
        Me.PictureBox7B.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7B.TabIndex = 1
        Me.PictureBox7B.TabStop = False
        '
        'Label7B
        '
        Me.Label7B.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label7B.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label7B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7B.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label7B.Location = New System.Drawing.Point(0, 0)
        Me.Label7B.Name = "Label7B"
        Me.Label7B.Size = New System.Drawing.Size(504, 32)
        Me.Label7B.TabIndex = 2
        Me.Label7B.Text = "Label7B"
        Me.Label7B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label7B.UseMnemonic = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Label4, Me.Label5})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 720)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1354, 22)
        Me.StatusStrip1.TabIndex = 136
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'Label4
        '
        Me.Label4.ActiveLinkColor = System.Drawing.Color.Black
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
        'Button30
        '
        Me.Button30.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button30.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button30.Image = My.Resources.Resources.printer2
        Me.Button30.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button30.Location = New System.Drawing.Point(9, 683)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(90, 32)
        Me.Button30.TabIndex = 138
        Me.Button30.Text = "Report"
        Me.Button30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button30.UseMnemonic = False
        Me.Button30.UseVisualStyleBackColor = True
        '
        'FormImposta_RE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(1354, 742)
        Me.Controls.Add(Me.Button30)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Panel7B)
        Me.Controls.Add(Me.Button_Reload)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Panel2B)
        Me.Controls.Add(Me.Panel1B)
        Me.Controls.Add(Me.Button_Exit)
        Me.Controls.Add(Me.Button_Apply)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormImposta_RE"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormImpostaStrumenti"
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.Panel1B.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel24.ResumeLayout(False)
        Me.Panel24.PerformLayout()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2B.ResumeLayout(False)
        Me.Panel2B.PerformLayout()
        Me.GroupBox2B_2.ResumeLayout(False)
        Me.GroupBox2B_2.PerformLayout()
        CType(Me.PictureBox2B_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2B_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2B_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2B_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel30.ResumeLayout(False)
        Me.Panel30.PerformLayout()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        Me.Panel7A.ResumeLayout(False)
        Me.Panel7A.PerformLayout()
        CType(Me.PictureBox7A, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2A.ResumeLayout(False)
        Me.Panel2A.PerformLayout()
        CType(Me.PictureBox2A, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1A.ResumeLayout(False)
        Me.Panel1A.PerformLayout()
        CType(Me.PictureBox1A, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7B.ResumeLayout(False)
        Me.Panel7B.PerformLayout()
        Me.GroupBox7B_1.ResumeLayout(False)
        Me.GroupBox7B_1.PerformLayout()
        Me.Panel31.ResumeLayout(False)
        Me.Panel31.PerformLayout()
        CType(Me.PictureBox7B, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents Button_Exit As System.Windows.Forms.Button
    Public WithEvents Button_Apply As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents Panel1B As System.Windows.Forms.Panel
    Friend WithEvents Panel24 As System.Windows.Forms.Panel
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents PictureBox24 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1B As System.Windows.Forms.Label
    Friend WithEvents Panel2B As System.Windows.Forms.Panel
    Friend WithEvents Panel30 As System.Windows.Forms.Panel
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents PictureBox23 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2B As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel2A As System.Windows.Forms.Panel
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label2A As System.Windows.Forms.Label
    Friend WithEvents PictureBox2A As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1A As System.Windows.Forms.Panel
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label1A As System.Windows.Forms.Label
    Friend WithEvents PictureBox1A As System.Windows.Forms.PictureBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1B_14B As System.Windows.Forms.Label
    Friend WithEvents Label1B_14A As System.Windows.Forms.Label
    Public WithEvents Label1B_7B As System.Windows.Forms.Label
    Public WithEvents Label1B_6B As System.Windows.Forms.Label
    Public WithEvents Label1B_5B As System.Windows.Forms.Label
    Public WithEvents Label1B_4B As System.Windows.Forms.Label
    Public WithEvents Label1B_3B As System.Windows.Forms.Label
    Public WithEvents Label1B_2B As System.Windows.Forms.Label
    Friend WithEvents Label1B_1A As System.Windows.Forms.Label
    Friend WithEvents Label1B_2A As System.Windows.Forms.Label
    Friend WithEvents Label1B_3A As System.Windows.Forms.Label
    Friend WithEvents Label1B_4A As System.Windows.Forms.Label
    Friend WithEvents Label1B_5A As System.Windows.Forms.Label
    Friend WithEvents Label1B_6A As System.Windows.Forms.Label
    Friend WithEvents Label1B_7A As System.Windows.Forms.Label
    Public WithEvents Label1B_1B As System.Windows.Forms.Label
    Friend WithEvents Label1B_9A As System.Windows.Forms.Label
    Public WithEvents Label1B_9B As System.Windows.Forms.Label
    Public WithEvents Button_Reload As System.Windows.Forms.Button
    Friend WithEvents Panel7A As System.Windows.Forms.Panel
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label7A As System.Windows.Forms.Label
    Friend WithEvents PictureBox7A As System.Windows.Forms.PictureBox
    Friend WithEvents Panel7B As System.Windows.Forms.Panel
    Friend WithEvents Button7B_1 As System.Windows.Forms.Button
    Friend WithEvents Label7B_1 As System.Windows.Forms.Label
    Friend WithEvents Panel31 As System.Windows.Forms.Panel
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents PictureBox7B As System.Windows.Forms.PictureBox
    Friend WithEvents Label7B As System.Windows.Forms.Label
    Friend WithEvents Button2B_1 As System.Windows.Forms.Button
    Public WithEvents PictureBox2B_3 As System.Windows.Forms.PictureBox
    Public WithEvents PictureBox2B_2 As System.Windows.Forms.PictureBox
    Public WithEvents PictureBox2B_1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label1B_8A As System.Windows.Forms.Label
    Public WithEvents Label1B_8B As System.Windows.Forms.Label
    Friend WithEvents Label1B_12A As System.Windows.Forms.Label
    Friend WithEvents Label1B_11A As System.Windows.Forms.Label
    Friend WithEvents Label1B_10A As System.Windows.Forms.Label
    Friend WithEvents Label1B_12B As System.Windows.Forms.Label
    Friend WithEvents Label1B_11B As System.Windows.Forms.Label
    Friend WithEvents Label1B_10B As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents Label4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GroupBox2B_2 As System.Windows.Forms.GroupBox
    Public WithEvents PictureBox2B_4 As System.Windows.Forms.PictureBox
    Public WithEvents GroupBox7B_1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7B_3 As System.Windows.Forms.Label
    Friend WithEvents Label7B_2 As System.Windows.Forms.Label
    Friend WithEvents Button2B_2 As System.Windows.Forms.Button
    Public WithEvents Button30 As System.Windows.Forms.Button
    Friend WithEvents Label2B_3 As System.Windows.Forms.Label
    Friend WithEvents Label2B_2 As System.Windows.Forms.Label
    Friend WithEvents Label2B_4 As System.Windows.Forms.Label
    Friend WithEvents comboBox2B_1 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox2B_1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2B_2 As System.Windows.Forms.TextBox
    Friend WithEvents Button2B_3 As System.Windows.Forms.Button
    Friend WithEvents Label2B_6 As System.Windows.Forms.Label
    Friend WithEvents Label2B_1 As System.Windows.Forms.Label
    Friend WithEvents RadioButton2B_5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2B_4 As System.Windows.Forms.RadioButton
    Friend WithEvents Label2B_5 As System.Windows.Forms.Label
End Class
