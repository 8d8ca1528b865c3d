<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormImposta_MySQL
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormImposta_MySQL))
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Button_Exit = New System.Windows.Forms.Button()
        Me.Button_Connect = New System.Windows.Forms.Button()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel1B = New System.Windows.Forms.Panel()
        Me.NumericUpDown1B_1 = New System.Windows.Forms.NumericUpDown()
        Me.TextBox1B_3 = New System.Windows.Forms.TextBox()
        Me.TextBox1B_2 = New System.Windows.Forms.TextBox()
        Me.Label1B_5 = New System.Windows.Forms.Label()
        Me.Label1B_4 = New System.Windows.Forms.Label()
        Me.Label1B_3 = New System.Windows.Forms.Label()
        Me.TextBox1B_1 = New System.Windows.Forms.TextBox()
        Me.Label1B_2 = New System.Windows.Forms.Label()
        Me.ComboBox1B_1 = New System.Windows.Forms.ComboBox()
        Me.Label1B_1 = New System.Windows.Forms.Label()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.PictureBox23 = New System.Windows.Forms.PictureBox()
        Me.Label1B = New System.Windows.Forms.Label()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.RenameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button_Save = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.Panel1B.SuspendLayout()
        CType(Me.NumericUpDown1B_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel30.SuspendLayout()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "server-mysql.png")
        '
        'Button_Exit
        '
        Me.Button_Exit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Exit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Exit.Image = My.Resources.Resources.exit3
        Me.Button_Exit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Exit.Location = New System.Drawing.Point(392, 301)
        Me.Button_Exit.Name = "Button_Exit"
        Me.Button_Exit.Size = New System.Drawing.Size(90, 32)
        Me.Button_Exit.TabIndex = 105
        Me.Button_Exit.Text = "Cancel"
        Me.Button_Exit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Exit.UseVisualStyleBackColor = True
        '
        'Button_Connect
        '
        Me.Button_Connect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Connect.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Connect.Image = My.Resources.Resources.arrow_right_green1
        Me.Button_Connect.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Connect.Location = New System.Drawing.Point(296, 301)
        Me.Button_Connect.Name = "Button_Connect"
        Me.Button_Connect.Size = New System.Drawing.Size(90, 32)
        Me.Button_Connect.TabIndex = 104
        Me.Button_Connect.Text = "Connect"
        Me.Button_Connect.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Connect.UseVisualStyleBackColor = True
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
        Me.Panel1B.Controls.Add(Me.NumericUpDown1B_1)
        Me.Panel1B.Controls.Add(Me.TextBox1B_3)
        Me.Panel1B.Controls.Add(Me.TextBox1B_2)
        Me.Panel1B.Controls.Add(Me.Label1B_5)
        Me.Panel1B.Controls.Add(Me.Label1B_4)
        Me.Panel1B.Controls.Add(Me.Label1B_3)
        Me.Panel1B.Controls.Add(Me.TextBox1B_1)
        Me.Panel1B.Controls.Add(Me.Label1B_2)
        Me.Panel1B.Controls.Add(Me.ComboBox1B_1)
        Me.Panel1B.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Panel1B.Controls.Add(Me.Label1B_1)
        Me.Panel1B.Controls.Add(Me.Panel30)
        Me.Panel1B.Location = New System.Drawing.Point(9, 9)
        Me.Panel1B.Name = "Panel1B"
        Me.Panel1B.Size = New System.Drawing.Size(473, 286)
        Me.Panel1B.TabIndex = 108
        '
        'NumericUpDown1B_1
        '
        Me.NumericUpDown1B_1.Location = New System.Drawing.Point(26, 214)
        Me.NumericUpDown1B_1.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown1B_1.Name = "NumericUpDown1B_1"
        Me.NumericUpDown1B_1.Size = New System.Drawing.Size(104, 20)
        Me.NumericUpDown1B_1.TabIndex = 20
        '
        'TextBox1B_3
        '
        Me.TextBox1B_3.Location = New System.Drawing.Point(27, 175)
        Me.TextBox1B_3.MaxLength = 50
        Me.TextBox1B_3.Name = "TextBox1B_3"
        Me.TextBox1B_3.Size = New System.Drawing.Size(416, 20)
        Me.TextBox1B_3.TabIndex = 19
        Me.TextBox1B_3.UseSystemPasswordChar = True
        '
        'TextBox1B_2
        '
        Me.TextBox1B_2.Location = New System.Drawing.Point(27, 136)
        Me.TextBox1B_2.Name = "TextBox1B_2"
        Me.TextBox1B_2.Size = New System.Drawing.Size(416, 20)
        Me.TextBox1B_2.TabIndex = 18
        '
        'Label1B_5
        '
        Me.Label1B_5.AutoSize = True
        Me.Label1B_5.Location = New System.Drawing.Point(24, 198)
        Me.Label1B_5.Name = "Label1B_5"
        Me.Label1B_5.Size = New System.Drawing.Size(58, 13)
        Me.Label1B_5.TabIndex = 17
        Me.Label1B_5.Text = "Label1B_5"
        '
        'Label1B_4
        '
        Me.Label1B_4.AutoSize = True
        Me.Label1B_4.Location = New System.Drawing.Point(24, 159)
        Me.Label1B_4.Name = "Label1B_4"
        Me.Label1B_4.Size = New System.Drawing.Size(58, 13)
        Me.Label1B_4.TabIndex = 16
        Me.Label1B_4.Text = "Label1B_4"
        '
        'Label1B_3
        '
        Me.Label1B_3.AutoSize = True
        Me.Label1B_3.Location = New System.Drawing.Point(24, 120)
        Me.Label1B_3.Name = "Label1B_3"
        Me.Label1B_3.Size = New System.Drawing.Size(58, 13)
        Me.Label1B_3.TabIndex = 15
        Me.Label1B_3.Text = "Label1B_3"
        '
        'TextBox1B_1
        '
        Me.TextBox1B_1.Location = New System.Drawing.Point(27, 97)
        Me.TextBox1B_1.Name = "TextBox1B_1"
        Me.TextBox1B_1.Size = New System.Drawing.Size(416, 20)
        Me.TextBox1B_1.TabIndex = 14
        '
        'Label1B_2
        '
        Me.Label1B_2.AutoSize = True
        Me.Label1B_2.Location = New System.Drawing.Point(24, 81)
        Me.Label1B_2.Name = "Label1B_2"
        Me.Label1B_2.Size = New System.Drawing.Size(58, 13)
        Me.Label1B_2.TabIndex = 13
        Me.Label1B_2.Text = "Label1B_2"
        '
        'ComboBox1B_1
        '
        Me.ComboBox1B_1.FormattingEnabled = True
        Me.ComboBox1B_1.Location = New System.Drawing.Point(26, 57)
        Me.ComboBox1B_1.Name = "ComboBox1B_1"
        Me.ComboBox1B_1.Size = New System.Drawing.Size(417, 21)
        Me.ComboBox1B_1.TabIndex = 12
        '
        'Label1B_1
        '
        Me.Label1B_1.AutoSize = True
        Me.Label1B_1.Location = New System.Drawing.Point(24, 41)
        Me.Label1B_1.Name = "Label1B_1"
        Me.Label1B_1.Size = New System.Drawing.Size(58, 13)
        Me.Label1B_1.TabIndex = 11
        Me.Label1B_1.Text = "Label1B_1"
        '
        'Panel30
        '
        Me.Panel30.Controls.Add(Me.PictureBox23)
        Me.Panel30.Controls.Add(Me.Label1B)
        Me.Panel30.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel30.Location = New System.Drawing.Point(0, 0)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(471, 25)
        Me.Panel30.TabIndex = 10
        '
        'PictureBox23
        '
        Me.PictureBox23.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox23.Image = My.Resources.Resources.data_gear1
        Me.PictureBox23.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox23.Name = "PictureBox23"
        Me.PictureBox23.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox23.TabIndex = 1
        Me.PictureBox23.TabStop = False
        '
        'Label1B
        '
        Me.Label1B.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label1B.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label1B.Location = New System.Drawing.Point(0, 0)
        Me.Label1B.Name = "Label1B"
        Me.Label1B.Size = New System.Drawing.Size(471, 26)
        Me.Label1B.TabIndex = 2
        Me.Label1B.Text = "Label1B"
        Me.Label1B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.DeleteToolStripMenuItem, Me.ToolStripSeparator1, Me.RenameToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(148, 98)
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Image = My.Resources.Resources.disk_blue4
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.SaveToolStripMenuItem.Text = "Save"
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Image = My.Resources.Resources.disk_blue_window
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.SaveAsToolStripMenuItem.Text = "Save as..."
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Image = My.Resources.Resources.delete24
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.Delete
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.DeleteToolStripMenuItem.Text = "Delete"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(144, 6)
        '
        'RenameToolStripMenuItem
        '
        Me.RenameToolStripMenuItem.Image = My.Resources.Resources.edit3
        Me.RenameToolStripMenuItem.Name = "RenameToolStripMenuItem"
        Me.RenameToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.RenameToolStripMenuItem.Text = "Rename"
        '
        'Button_Save
        '
        Me.Button_Save.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Save.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Save.Image = My.Resources.Resources.disk_blue4
        Me.Button_Save.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Save.Location = New System.Drawing.Point(9, 301)
        Me.Button_Save.Name = "Button_Save"
        Me.Button_Save.Size = New System.Drawing.Size(90, 32)
        Me.Button_Save.TabIndex = 122
        Me.Button_Save.Text = "Save"
        Me.Button_Save.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Save.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'FormImposta_MySQL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(494, 341)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.Button_Save)
        Me.Controls.Add(Me.Panel1B)
        Me.Controls.Add(Me.Button_Exit)
        Me.Controls.Add(Me.Button_Connect)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(510, 380)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(510, 380)
        Me.Name = "FormImposta_MySQL"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormImposta_MySQL"
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.Panel1B.ResumeLayout(False)
        Me.Panel1B.PerformLayout()
        CType(Me.NumericUpDown1B_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel30.ResumeLayout(False)
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents Button_Exit As System.Windows.Forms.Button
    Public WithEvents Button_Connect As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents Panel1B As System.Windows.Forms.Panel
    Friend WithEvents Panel30 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox23 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1B As System.Windows.Forms.Label
    Public WithEvents Button_Save As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents NumericUpDown1B_1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TextBox1B_3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1B_2 As System.Windows.Forms.TextBox
    Friend WithEvents Label1B_5 As System.Windows.Forms.Label
    Friend WithEvents Label1B_4 As System.Windows.Forms.Label
    Friend WithEvents Label1B_3 As System.Windows.Forms.Label
    Friend WithEvents TextBox1B_1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1B_2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1B_1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1B_1 As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RenameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
End Class
