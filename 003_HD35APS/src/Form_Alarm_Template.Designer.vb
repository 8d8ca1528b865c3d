<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Alarm_Template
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Alarm_Template))
        Me.Bt_ADD = New System.Windows.Forms.Button()
        Me.Bt_Exit = New System.Windows.Forms.Button()
        Me.Tb_NewTemplate = New System.Windows.Forms.TextBox()
        Me.Lb_Text_AllTemplate = New System.Windows.Forms.Label()
        Me.Lb_Text_NewTemplate = New System.Windows.Forms.Label()
        Me.Lb_AllTemplate = New System.Windows.Forms.ListBox()
        Me.Bt_DEL = New System.Windows.Forms.Button()
        Me.Lb_ID = New System.Windows.Forms.ListBox()
        Me.SuspendLayout()
        '
        'Bt_ADD
        '
        Me.Bt_ADD.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bt_ADD.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Bt_ADD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt_ADD.ForeColor = System.Drawing.Color.Black
        Me.Bt_ADD.Location = New System.Drawing.Point(296, 304)
        Me.Bt_ADD.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Bt_ADD.Name = "Bt_ADD"
        Me.Bt_ADD.Size = New System.Drawing.Size(133, 44)
        Me.Bt_ADD.TabIndex = 2
        Me.Bt_ADD.Text = "Bt_ADD"
        Me.Bt_ADD.UseVisualStyleBackColor = True
        '
        'Bt_Exit
        '
        Me.Bt_Exit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bt_Exit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Bt_Exit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt_Exit.ForeColor = System.Drawing.Color.Black
        Me.Bt_Exit.Location = New System.Drawing.Point(438, 304)
        Me.Bt_Exit.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Bt_Exit.Name = "Bt_Exit"
        Me.Bt_Exit.Size = New System.Drawing.Size(133, 44)
        Me.Bt_Exit.TabIndex = 3
        Me.Bt_Exit.Text = "Bt_Exit"
        Me.Bt_Exit.UseVisualStyleBackColor = True
        '
        'Tb_NewTemplate
        '
        Me.Tb_NewTemplate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Tb_NewTemplate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tb_NewTemplate.Location = New System.Drawing.Point(13, 251)
        Me.Tb_NewTemplate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Tb_NewTemplate.Name = "Tb_NewTemplate"
        Me.Tb_NewTemplate.Size = New System.Drawing.Size(558, 22)
        Me.Tb_NewTemplate.TabIndex = 1
        '
        'Lb_Text_AllTemplate
        '
        Me.Lb_Text_AllTemplate.AutoSize = True
        Me.Lb_Text_AllTemplate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_Text_AllTemplate.Location = New System.Drawing.Point(13, 22)
        Me.Lb_Text_AllTemplate.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_Text_AllTemplate.Name = "Lb_Text_AllTemplate"
        Me.Lb_Text_AllTemplate.Size = New System.Drawing.Size(136, 16)
        Me.Lb_Text_AllTemplate.TabIndex = 100
        Me.Lb_Text_AllTemplate.Text = "Lb_Text_AllTemplate"
        '
        'Lb_Text_NewTemplate
        '
        Me.Lb_Text_NewTemplate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Lb_Text_NewTemplate.AutoSize = True
        Me.Lb_Text_NewTemplate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_Text_NewTemplate.Location = New System.Drawing.Point(13, 231)
        Me.Lb_Text_NewTemplate.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_Text_NewTemplate.Name = "Lb_Text_NewTemplate"
        Me.Lb_Text_NewTemplate.Size = New System.Drawing.Size(148, 16)
        Me.Lb_Text_NewTemplate.TabIndex = 200
        Me.Lb_Text_NewTemplate.Text = "Lb_Text_NewTemplate"
        '
        'Lb_AllTemplate
        '
        Me.Lb_AllTemplate.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lb_AllTemplate.FormattingEnabled = True
        Me.Lb_AllTemplate.ItemHeight = 16
        Me.Lb_AllTemplate.Location = New System.Drawing.Point(13, 42)
        Me.Lb_AllTemplate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Lb_AllTemplate.Name = "Lb_AllTemplate"
        Me.Lb_AllTemplate.Size = New System.Drawing.Size(558, 164)
        Me.Lb_AllTemplate.TabIndex = 201
        '
        'Bt_DEL
        '
        Me.Bt_DEL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bt_DEL.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Bt_DEL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt_DEL.ForeColor = System.Drawing.Color.Black
        Me.Bt_DEL.Location = New System.Drawing.Point(155, 304)
        Me.Bt_DEL.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Bt_DEL.Name = "Bt_DEL"
        Me.Bt_DEL.Size = New System.Drawing.Size(133, 44)
        Me.Bt_DEL.TabIndex = 202
        Me.Bt_DEL.Text = "Bt_DEL"
        Me.Bt_DEL.UseVisualStyleBackColor = True
        '
        'Lb_ID
        '
        Me.Lb_ID.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lb_ID.FormattingEnabled = True
        Me.Lb_ID.ItemHeight = 16
        Me.Lb_ID.Location = New System.Drawing.Point(238, 42)
        Me.Lb_ID.Margin = New System.Windows.Forms.Padding(4)
        Me.Lb_ID.Name = "Lb_ID"
        Me.Lb_ID.Size = New System.Drawing.Size(56, 164)
        Me.Lb_ID.TabIndex = 203
        Me.Lb_ID.Visible = False
        '
        'Form_Alarm_Template
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 361)
        Me.Controls.Add(Me.Lb_ID)
        Me.Controls.Add(Me.Bt_DEL)
        Me.Controls.Add(Me.Lb_AllTemplate)
        Me.Controls.Add(Me.Lb_Text_NewTemplate)
        Me.Controls.Add(Me.Lb_Text_AllTemplate)
        Me.Controls.Add(Me.Tb_NewTemplate)
        Me.Controls.Add(Me.Bt_Exit)
        Me.Controls.Add(Me.Bt_ADD)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(600, 400)
        Me.Name = "Form_Alarm_Template"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Form_AddName_email"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Bt_ADD As Button
    Friend WithEvents Bt_Exit As Button
    Friend WithEvents Tb_NewTemplate As TextBox
    Friend WithEvents Lb_Text_AllTemplate As Label
    Friend WithEvents Lb_Text_NewTemplate As Label
    Friend WithEvents Lb_AllTemplate As ListBox
    Friend WithEvents Bt_DEL As Button
    Friend WithEvents Lb_ID As ListBox
End Class
