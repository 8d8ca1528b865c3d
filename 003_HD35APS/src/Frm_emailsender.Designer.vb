<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm_emailsender
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Label_Lista = New System.Windows.Forms.Label()
        Me.ComboBox_Lista = New System.Windows.Forms.ComboBox()
        Me.Button_To = New System.Windows.Forms.Button()
        Me.txtTo = New System.Windows.Forms.TextBox()
        Me.Button_Cc = New System.Windows.Forms.Button()
        Me.txtCc = New System.Windows.Forms.TextBox()
        Me.Button_Bcc = New System.Windows.Forms.Button()
        Me.txtBcc = New System.Windows.Forms.TextBox()
        Me.Button_Save = New System.Windows.Forms.Button()
        Me.Button_Delete = New System.Windows.Forms.Button()
        Me.Button_Exit = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        Me.Label_Lista.Location = New System.Drawing.Point(12, 15)
        Me.Label_Lista.Size = New System.Drawing.Size(70, 20)
        Me.ComboBox_Lista.Location = New System.Drawing.Point(88, 12)
        Me.ComboBox_Lista.MaxLength = 50
        Me.ComboBox_Lista.Size = New System.Drawing.Size(380, 21)
        Me.Button_To.Location = New System.Drawing.Point(12, 42)
        Me.Button_To.Size = New System.Drawing.Size(70, 24)
        Me.Button_To.Text = "To..."
        Me.txtTo.Location = New System.Drawing.Point(88, 44)
        Me.txtTo.Size = New System.Drawing.Size(380, 20)
        Me.Button_Cc.Location = New System.Drawing.Point(12, 72)
        Me.Button_Cc.Size = New System.Drawing.Size(70, 24)
        Me.Button_Cc.Text = "Cc..."
        Me.txtCc.Location = New System.Drawing.Point(88, 74)
        Me.txtCc.Size = New System.Drawing.Size(380, 20)
        Me.Button_Bcc.Location = New System.Drawing.Point(12, 102)
        Me.Button_Bcc.Size = New System.Drawing.Size(70, 24)
        Me.Button_Bcc.Text = "Bcc..."
        Me.txtBcc.Location = New System.Drawing.Point(88, 104)
        Me.txtBcc.Size = New System.Drawing.Size(380, 20)
        Me.Button_Save.Location = New System.Drawing.Point(186, 138)
        Me.Button_Save.Size = New System.Drawing.Size(90, 28)
        Me.Button_Delete.Location = New System.Drawing.Point(282, 138)
        Me.Button_Delete.Size = New System.Drawing.Size(90, 28)
        Me.Button_Exit.Location = New System.Drawing.Point(378, 138)
        Me.Button_Exit.Size = New System.Drawing.Size(90, 28)
        Me.ClientSize = New System.Drawing.Size(480, 178)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label_Lista, Me.ComboBox_Lista, Me.Button_To, Me.txtTo, Me.Button_Cc, Me.txtCc, Me.Button_Bcc, Me.txtBcc, Me.Button_Save, Me.Button_Delete, Me.Button_Exit})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_emailsender"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents Label_Lista As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Lista As System.Windows.Forms.ComboBox
    Friend WithEvents Button_To As System.Windows.Forms.Button
    Friend WithEvents txtTo As System.Windows.Forms.TextBox
    Friend WithEvents Button_Cc As System.Windows.Forms.Button
    Friend WithEvents txtCc As System.Windows.Forms.TextBox
    Friend WithEvents Button_Bcc As System.Windows.Forms.Button
    Friend WithEvents txtBcc As System.Windows.Forms.TextBox
    Friend WithEvents Button_Save As System.Windows.Forms.Button
    Friend WithEvents Button_Delete As System.Windows.Forms.Button
    Friend WithEvents Button_Exit As System.Windows.Forms.Button
End Class
