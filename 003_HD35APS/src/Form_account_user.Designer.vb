<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form_account_user
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Label_Login = New System.Windows.Forms.Label()
        Me.TextBox_Login = New System.Windows.Forms.TextBox()
        Me.Label_Password = New System.Windows.Forms.Label()
        Me.TextBox_Password = New System.Windows.Forms.TextBox()
        Me.Label_NuovaPassword = New System.Windows.Forms.Label()
        Me.TextBox_NuovaPassword = New System.Windows.Forms.TextBox()
        Me.Label_ConfermaPassword = New System.Windows.Forms.Label()
        Me.TextBox_ConfermaPassword = New System.Windows.Forms.TextBox()
        Me.Button_OK = New System.Windows.Forms.Button()
        Me.Button_Exit = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        Me.Label_Login.Location = New System.Drawing.Point(12, 15)
        Me.Label_Login.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_Login.Location = New System.Drawing.Point(148, 12)
        Me.TextBox_Login.Size = New System.Drawing.Size(220, 20)
        Me.Label_Password.Location = New System.Drawing.Point(12, 41)
        Me.Label_Password.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_Password.Location = New System.Drawing.Point(148, 38)
        Me.TextBox_Password.Size = New System.Drawing.Size(220, 20)
        Me.TextBox_Password.UseSystemPasswordChar = True
        Me.Label_NuovaPassword.Location = New System.Drawing.Point(12, 67)
        Me.Label_NuovaPassword.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_NuovaPassword.Location = New System.Drawing.Point(148, 64)
        Me.TextBox_NuovaPassword.Size = New System.Drawing.Size(220, 20)
        Me.TextBox_NuovaPassword.UseSystemPasswordChar = True
        Me.Label_ConfermaPassword.Location = New System.Drawing.Point(12, 93)
        Me.Label_ConfermaPassword.Size = New System.Drawing.Size(130, 20)
        Me.TextBox_ConfermaPassword.Location = New System.Drawing.Point(148, 90)
        Me.TextBox_ConfermaPassword.Size = New System.Drawing.Size(220, 20)
        Me.TextBox_ConfermaPassword.UseSystemPasswordChar = True
        Me.Button_OK.Location = New System.Drawing.Point(182, 122)
        Me.Button_OK.Size = New System.Drawing.Size(90, 28)
        Me.Button_Exit.Location = New System.Drawing.Point(278, 122)
        Me.Button_Exit.Size = New System.Drawing.Size(90, 28)
        Me.AcceptButton = Me.Button_OK
        Me.ClientSize = New System.Drawing.Size(380, 162)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label_Login, Me.TextBox_Login, Me.Label_Password, Me.TextBox_Password, Me.Label_NuovaPassword, Me.TextBox_NuovaPassword, Me.Label_ConfermaPassword, Me.TextBox_ConfermaPassword, Me.Button_OK, Me.Button_Exit})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_account_user"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents Label_Login As System.Windows.Forms.Label
    Friend WithEvents TextBox_Login As System.Windows.Forms.TextBox
    Friend WithEvents Label_Password As System.Windows.Forms.Label
    Friend WithEvents TextBox_Password As System.Windows.Forms.TextBox
    Friend WithEvents Label_NuovaPassword As System.Windows.Forms.Label
    Friend WithEvents TextBox_NuovaPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label_ConfermaPassword As System.Windows.Forms.Label
    Friend WithEvents TextBox_ConfermaPassword As System.Windows.Forms.TextBox
    Friend WithEvents Button_OK As System.Windows.Forms.Button
    Friend WithEvents Button_Exit As System.Windows.Forms.Button
End Class
