<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Sok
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Sok))
        Me.Panel1B = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.NumericUpDown1B_1 = New System.Windows.Forms.NumericUpDown()
        Me.Label1B_5 = New System.Windows.Forms.Label()
        Me.TextBox1B_1 = New System.Windows.Forms.TextBox()
        Me.Label1B_2 = New System.Windows.Forms.Label()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.PictureBox23 = New System.Windows.Forms.PictureBox()
        Me.Label1B = New System.Windows.Forms.Label()
        Me.Button_Exit = New System.Windows.Forms.Button()
        Me.Button_Test = New System.Windows.Forms.Button()
        Me.Button_Save = New System.Windows.Forms.Button()
        Me.Panel1B.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.NumericUpDown1B_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel30.SuspendLayout()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1B
        '
        Me.Panel1B.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1B.Controls.Add(Me.Label3)
        Me.Panel1B.Controls.Add(Me.Label2)
        Me.Panel1B.Controls.Add(Me.PictureBox1)
        Me.Panel1B.Controls.Add(Me.Label1)
        Me.Panel1B.Controls.Add(Me.StatusStrip1)
        Me.Panel1B.Controls.Add(Me.NumericUpDown1B_1)
        Me.Panel1B.Controls.Add(Me.Label1B_5)
        Me.Panel1B.Controls.Add(Me.TextBox1B_1)
        Me.Panel1B.Controls.Add(Me.Label1B_2)
        Me.Panel1B.Controls.Add(Me.Panel30)
        Me.Panel1B.Location = New System.Drawing.Point(9, 9)
        Me.Panel1B.Name = "Panel1B"
        Me.Panel1B.Size = New System.Drawing.Size(473, 286)
        Me.Panel1B.TabIndex = 109
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(78, 112)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(360, 41)
        Me.Label3.TabIndex = 25
        Me.Label3.Text = "Label3"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(78, 61)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(360, 41)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "Label2"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.information1
        Me.PictureBox1.Location = New System.Drawing.Point(23, 41)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox1.TabIndex = 23
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(77, 41)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 20)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "Label1"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 262)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(471, 22)
        Me.StatusStrip1.TabIndex = 21
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(120, 17)
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        '
        'NumericUpDown1B_1
        '
        Me.NumericUpDown1B_1.Location = New System.Drawing.Point(23, 225)
        Me.NumericUpDown1B_1.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown1B_1.Name = "NumericUpDown1B_1"
        Me.NumericUpDown1B_1.Size = New System.Drawing.Size(104, 20)
        Me.NumericUpDown1B_1.TabIndex = 20
        '
        'Label1B_5
        '
        Me.Label1B_5.AutoSize = True
        Me.Label1B_5.Location = New System.Drawing.Point(20, 209)
        Me.Label1B_5.Name = "Label1B_5"
        Me.Label1B_5.Size = New System.Drawing.Size(58, 13)
        Me.Label1B_5.TabIndex = 17
        Me.Label1B_5.Text = "Label1B_5"
        '
        'TextBox1B_1
        '
        Me.TextBox1B_1.Location = New System.Drawing.Point(22, 185)
        Me.TextBox1B_1.Name = "TextBox1B_1"
        Me.TextBox1B_1.Size = New System.Drawing.Size(416, 20)
        Me.TextBox1B_1.TabIndex = 14
        '
        'Label1B_2
        '
        Me.Label1B_2.AutoSize = True
        Me.Label1B_2.Location = New System.Drawing.Point(20, 169)
        Me.Label1B_2.Name = "Label1B_2"
        Me.Label1B_2.Size = New System.Drawing.Size(58, 13)
        Me.Label1B_2.TabIndex = 13
        Me.Label1B_2.Text = "Label1B_2"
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
        Me.PictureBox23.Image = My.Resources.Resources.gear
        Me.PictureBox23.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox23.Name = "PictureBox23"
        Me.PictureBox23.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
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
        'Button_Exit
        '
        Me.Button_Exit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Exit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Exit.Image = My.Resources.Resources.exit3
        Me.Button_Exit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Exit.Location = New System.Drawing.Point(392, 301)
        Me.Button_Exit.Name = "Button_Exit"
        Me.Button_Exit.Size = New System.Drawing.Size(90, 32)
        Me.Button_Exit.TabIndex = 110
        Me.Button_Exit.Text = "Cancel"
        Me.Button_Exit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Exit.UseVisualStyleBackColor = True
        '
        'Button_Test
        '
        Me.Button_Test.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Test.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Test.Image = My.Resources.Resources.arrow_right_green1
        Me.Button_Test.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Test.Location = New System.Drawing.Point(296, 301)
        Me.Button_Test.Name = "Button_Test"
        Me.Button_Test.Size = New System.Drawing.Size(90, 32)
        Me.Button_Test.TabIndex = 111
        Me.Button_Test.Text = "Test"
        Me.Button_Test.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Test.UseVisualStyleBackColor = True
        '
        'Button_Save
        '
        Me.Button_Save.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Save.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Save.Enabled = False
        Me.Button_Save.Image = My.Resources.Resources.disk_blue4
        Me.Button_Save.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Save.Location = New System.Drawing.Point(9, 301)
        Me.Button_Save.Name = "Button_Save"
        Me.Button_Save.Size = New System.Drawing.Size(90, 32)
        Me.Button_Save.TabIndex = 123
        Me.Button_Save.Text = "Save"
        Me.Button_Save.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Save.UseVisualStyleBackColor = True
        '
        'Form_Sok
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(494, 341)
        Me.Controls.Add(Me.Button_Save)
        Me.Controls.Add(Me.Button_Test)
        Me.Controls.Add(Me.Button_Exit)
        Me.Controls.Add(Me.Panel1B)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(510, 380)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(510, 380)
        Me.Name = "Form_Sok"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Socket"
        Me.Panel1B.ResumeLayout(False)
        Me.Panel1B.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.NumericUpDown1B_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel30.ResumeLayout(False)
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1B As Panel
    Friend WithEvents NumericUpDown1B_1 As NumericUpDown
    Friend WithEvents Label1B_5 As Label
    Friend WithEvents TextBox1B_1 As TextBox
    Friend WithEvents Label1B_2 As Label
    Friend WithEvents Panel30 As Panel
    Friend WithEvents PictureBox23 As PictureBox
    Friend WithEvents Label1B As Label
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
    Public WithEvents Button_Exit As Button
    Public WithEvents Button_Test As Button
    Public WithEvents Button_Save As Button
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
End Class
