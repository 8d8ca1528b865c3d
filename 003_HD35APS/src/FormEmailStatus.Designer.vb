<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormEmailStatus
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormEmailStatus))
        Me.Bt_OK = New System.Windows.Forms.Button
        Me.Label_EmailStatus = New System.Windows.Forms.Label
        Me.Label_Info = New System.Windows.Forms.Label
        Me.Bt_DisableEmail = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Bt_OK
        '
        Me.Bt_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bt_OK.Location = New System.Drawing.Point(346, 240)
        Me.Bt_OK.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Bt_OK.Name = "Bt_OK"
        Me.Bt_OK.Size = New System.Drawing.Size(225, 58)
        Me.Bt_OK.TabIndex = 5
        Me.Bt_OK.Text = "Bt_OK"
        Me.Bt_OK.UseVisualStyleBackColor = True
        '
        'Label_EmailStatus
        '
        Me.Label_EmailStatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_EmailStatus.BackColor = System.Drawing.Color.Silver
        Me.Label_EmailStatus.Enabled = False
        Me.Label_EmailStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Label_EmailStatus.ForeColor = System.Drawing.Color.Black
        Me.Label_EmailStatus.Location = New System.Drawing.Point(0, 0)
        Me.Label_EmailStatus.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_EmailStatus.Name = "Label_EmailStatus"
        Me.Label_EmailStatus.Size = New System.Drawing.Size(584, 40)
        Me.Label_EmailStatus.TabIndex = 3
        Me.Label_EmailStatus.Text = "Label_EmailStatus"
        Me.Label_EmailStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Info
        '
        Me.Label_Info.AutoSize = True
        Me.Label_Info.Location = New System.Drawing.Point(22, 68)
        Me.Label_Info.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_Info.Name = "Label_Info"
        Me.Label_Info.Size = New System.Drawing.Size(74, 17)
        Me.Label_Info.TabIndex = 22
        Me.Label_Info.Text = "Label_Info"
        '
        'Bt_DisableEmail
        '
        Me.Bt_DisableEmail.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bt_DisableEmail.Location = New System.Drawing.Point(113, 240)
        Me.Bt_DisableEmail.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_DisableEmail.Name = "Bt_DisableEmail"
        Me.Bt_DisableEmail.Size = New System.Drawing.Size(225, 58)
        Me.Bt_DisableEmail.TabIndex = 23
        Me.Bt_DisableEmail.Text = "Bt_DisableEmail"
        Me.Bt_DisableEmail.UseVisualStyleBackColor = True
        '
        'FormEmailStatus
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 311)
        Me.Controls.Add(Me.Bt_DisableEmail)
        Me.Controls.Add(Me.Label_Info)
        Me.Controls.Add(Me.Bt_OK)
        Me.Controls.Add(Me.Label_EmailStatus)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(600, 350)
        Me.Name = "FormEmailStatus"
        Me.Text = "FormEmailStatus"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Bt_OK As System.Windows.Forms.Button
    Friend WithEvents Label_EmailStatus As System.Windows.Forms.Label
    Friend WithEvents Label_Info As System.Windows.Forms.Label
    Friend WithEvents Bt_DisableEmail As System.Windows.Forms.Button
End Class
