<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_wifi_pw
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox_ssid = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBox_sicurezza = New System.Windows.Forms.ComboBox()
        Me.ComboBox_tipo = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox_password = New System.Windows.Forms.TextBox()
        Me.Button_OK = New System.Windows.Forms.Button()
        Me.Button_Exit = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 20)
        Me.Label1.Text = "SSID"
        '
        'TextBox_ssid
        '
        Me.TextBox_ssid.Location = New System.Drawing.Point(108, 12)
        Me.TextBox_ssid.Name = "TextBox_ssid"
        Me.TextBox_ssid.ReadOnly = True
        Me.TextBox_ssid.Size = New System.Drawing.Size(200, 20)
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 20)
        '
        'ComboBox_sicurezza
        '
        Me.ComboBox_sicurezza.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_sicurezza.Enabled = False
        Me.ComboBox_sicurezza.Items.AddRange(New Object() {"OPEN", "WEP", "WPA", "WPA2"})
        Me.ComboBox_sicurezza.Location = New System.Drawing.Point(108, 41)
        Me.ComboBox_sicurezza.Name = "ComboBox_sicurezza"
        Me.ComboBox_sicurezza.Size = New System.Drawing.Size(96, 21)
        '
        'ComboBox_tipo
        '
        Me.ComboBox_tipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_tipo.Enabled = False
        Me.ComboBox_tipo.Items.AddRange(New Object() {"AP", "Ad-hoc"})
        Me.ComboBox_tipo.Location = New System.Drawing.Point(212, 41)
        Me.ComboBox_tipo.Name = "ComboBox_tipo"
        Me.ComboBox_tipo.Size = New System.Drawing.Size(96, 21)
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 73)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(90, 20)
        Me.Label3.Text = "Password"
        '
        'TextBox_password
        '
        Me.TextBox_password.Location = New System.Drawing.Point(108, 70)
        Me.TextBox_password.Name = "TextBox_password"
        Me.TextBox_password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox_password.Size = New System.Drawing.Size(200, 20)
        '
        'Button_OK
        '
        Me.Button_OK.Location = New System.Drawing.Point(130, 104)
        Me.Button_OK.Name = "Button_OK"
        Me.Button_OK.Size = New System.Drawing.Size(86, 26)
        Me.Button_OK.Text = "OK"
        '
        'Button_Exit
        '
        Me.Button_Exit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button_Exit.Location = New System.Drawing.Point(222, 104)
        Me.Button_Exit.Name = "Button_Exit"
        Me.Button_Exit.Size = New System.Drawing.Size(86, 26)
        Me.Button_Exit.Text = "Exit"
        '
        'Form_wifi_pw
        '
        Me.AcceptButton = Me.Button_OK
        Me.CancelButton = Me.Button_Exit
        Me.ClientSize = New System.Drawing.Size(320, 140)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox_ssid)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ComboBox_sicurezza)
        Me.Controls.Add(Me.ComboBox_tipo)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBox_password)
        Me.Controls.Add(Me.Button_OK)
        Me.Controls.Add(Me.Button_Exit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_wifi_pw"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Wi-Fi"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox_ssid As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_sicurezza As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_tipo As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox_password As System.Windows.Forms.TextBox
    Friend WithEvents Button_OK As System.Windows.Forms.Button
    Friend WithEvents Button_Exit As System.Windows.Forms.Button
End Class
