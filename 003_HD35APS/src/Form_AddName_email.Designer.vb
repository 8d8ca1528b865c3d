<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_AddName_email
    Inherits System.Windows.Forms.Form

    'Form esegue Dispose per pulire l'elenco dei componenti.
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
    'Non modificarla utilizzando l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_AddName_email))
        Me.Bt_ADD = New System.Windows.Forms.Button()
        Me.Bt_Exit = New System.Windows.Forms.Button()
        Me.Tb_CurrentName = New System.Windows.Forms.TextBox()
        Me.Lb_Text_AllName = New System.Windows.Forms.Label()
        Me.Lb_Text_CurrentName = New System.Windows.Forms.Label()
        Me.Lb_AllName = New System.Windows.Forms.ListBox()
        Me.Bt_DEL = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Bt_ADD
        '
        Me.Bt_ADD.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bt_ADD.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Bt_ADD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt_ADD.ForeColor = System.Drawing.Color.Black
        Me.Bt_ADD.Location = New System.Drawing.Point(166, 213)
        Me.Bt_ADD.Name = "Bt_ADD"
        Me.Bt_ADD.Size = New System.Drawing.Size(100, 36)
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
        Me.Bt_Exit.Location = New System.Drawing.Point(272, 213)
        Me.Bt_Exit.Name = "Bt_Exit"
        Me.Bt_Exit.Size = New System.Drawing.Size(100, 36)
        Me.Bt_Exit.TabIndex = 3
        Me.Bt_Exit.Text = "Bt_Exit"
        Me.Bt_Exit.UseVisualStyleBackColor = True
        '
        'Tb_CurrentName
        '
        Me.Tb_CurrentName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Tb_CurrentName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tb_CurrentName.Location = New System.Drawing.Point(12, 183)
        Me.Tb_CurrentName.Name = "Tb_CurrentName"
        Me.Tb_CurrentName.Size = New System.Drawing.Size(360, 22)
        Me.Tb_CurrentName.TabIndex = 1
        '
        'Lb_Text_AllName
        '
        Me.Lb_Text_AllName.AutoSize = True
        Me.Lb_Text_AllName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_Text_AllName.Location = New System.Drawing.Point(12, 18)
        Me.Lb_Text_AllName.Name = "Lb_Text_AllName"
        Me.Lb_Text_AllName.Size = New System.Drawing.Size(115, 16)
        Me.Lb_Text_AllName.TabIndex = 100
        Me.Lb_Text_AllName.Text = "Lb_Text_AllName"
        '
        'Lb_Text_CurrentName
        '
        Me.Lb_Text_CurrentName.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Lb_Text_CurrentName.AutoSize = True
        Me.Lb_Text_CurrentName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_Text_CurrentName.Location = New System.Drawing.Point(12, 164)
        Me.Lb_Text_CurrentName.Name = "Lb_Text_CurrentName"
        Me.Lb_Text_CurrentName.Size = New System.Drawing.Size(142, 16)
        Me.Lb_Text_CurrentName.TabIndex = 200
        Me.Lb_Text_CurrentName.Text = "Lb_Text_CurrentName"
        '
        'Lb_AllName
        '
        Me.Lb_AllName.FormattingEnabled = True
        Me.Lb_AllName.Location = New System.Drawing.Point(15, 39)
        Me.Lb_AllName.Name = "Lb_AllName"
        Me.Lb_AllName.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.Lb_AllName.Size = New System.Drawing.Size(357, 108)
        Me.Lb_AllName.TabIndex = 201
        '
        'Bt_DEL
        '
        Me.Bt_DEL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bt_DEL.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Bt_DEL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt_DEL.ForeColor = System.Drawing.Color.Black
        Me.Bt_DEL.Location = New System.Drawing.Point(60, 213)
        Me.Bt_DEL.Name = "Bt_DEL"
        Me.Bt_DEL.Size = New System.Drawing.Size(100, 36)
        Me.Bt_DEL.TabIndex = 202
        Me.Bt_DEL.Text = "Bt_DEL"
        Me.Bt_DEL.UseVisualStyleBackColor = True
        '
        'Form_AddName_email
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 261)
        Me.Controls.Add(Me.Bt_DEL)
        Me.Controls.Add(Me.Lb_AllName)
        Me.Controls.Add(Me.Lb_Text_CurrentName)
        Me.Controls.Add(Me.Lb_Text_AllName)
        Me.Controls.Add(Me.Tb_CurrentName)
        Me.Controls.Add(Me.Bt_Exit)
        Me.Controls.Add(Me.Bt_ADD)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_AddName_email"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Form_AddName_email"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Bt_ADD As Button
    Friend WithEvents Bt_Exit As Button
    Friend WithEvents Tb_CurrentName As TextBox
    Friend WithEvents Lb_Text_AllName As Label
    Friend WithEvents Lb_Text_CurrentName As Label
    Friend WithEvents Lb_AllName As ListBox
    Friend WithEvents Bt_DEL As Button
End Class
