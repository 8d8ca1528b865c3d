<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSendMail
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
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TB_UsernameHost = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TB_PasswordHost = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TB_NomeHost = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TB_EmailMittente = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TB_EmailDestinatario = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TB_OggettoEmail = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TB_CorpoEmail = New System.Windows.Forms.TextBox()
        Me.CK_SSL = New System.Windows.Forms.CheckBox()
        Me.NM_Port = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        CType(Me.NM_Port, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Button1.Location = New System.Drawing.Point(29, 390)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(93, 29)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Invia"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label1.Location = New System.Drawing.Point(26, 57)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 17)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Username host"
        '
        'TB_UsernameHost
        '
        Me.TB_UsernameHost.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.TB_UsernameHost.Location = New System.Drawing.Point(29, 77)
        Me.TB_UsernameHost.Name = "TB_UsernameHost"
        Me.TB_UsernameHost.Size = New System.Drawing.Size(303, 23)
        Me.TB_UsernameHost.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label2.Location = New System.Drawing.Point(335, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 17)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Password host"
        '
        'TB_PasswordHost
        '
        Me.TB_PasswordHost.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.TB_PasswordHost.Location = New System.Drawing.Point(338, 77)
        Me.TB_PasswordHost.Name = "TB_PasswordHost"
        Me.TB_PasswordHost.Size = New System.Drawing.Size(231, 23)
        Me.TB_PasswordHost.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label3.Location = New System.Drawing.Point(26, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(76, 17)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Nome host"
        '
        'TB_NomeHost
        '
        Me.TB_NomeHost.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.TB_NomeHost.Location = New System.Drawing.Point(29, 29)
        Me.TB_NomeHost.Name = "TB_NomeHost"
        Me.TB_NomeHost.Size = New System.Drawing.Size(303, 23)
        Me.TB_NomeHost.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label4.Location = New System.Drawing.Point(26, 114)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 17)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Email mittente"
        '
        'TB_EmailMittente
        '
        Me.TB_EmailMittente.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.TB_EmailMittente.Location = New System.Drawing.Point(29, 134)
        Me.TB_EmailMittente.Name = "TB_EmailMittente"
        Me.TB_EmailMittente.Size = New System.Drawing.Size(303, 23)
        Me.TB_EmailMittente.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label5.Location = New System.Drawing.Point(26, 160)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 17)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Email destinatario"
        '
        'TB_EmailDestinatario
        '
        Me.TB_EmailDestinatario.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.TB_EmailDestinatario.Location = New System.Drawing.Point(29, 180)
        Me.TB_EmailDestinatario.Name = "TB_EmailDestinatario"
        Me.TB_EmailDestinatario.Size = New System.Drawing.Size(303, 23)
        Me.TB_EmailDestinatario.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label6.Location = New System.Drawing.Point(26, 206)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 17)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Oggetto email"
        '
        'TB_OggettoEmail
        '
        Me.TB_OggettoEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.TB_OggettoEmail.Location = New System.Drawing.Point(29, 226)
        Me.TB_OggettoEmail.Name = "TB_OggettoEmail"
        Me.TB_OggettoEmail.Size = New System.Drawing.Size(303, 23)
        Me.TB_OggettoEmail.TabIndex = 13
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label7.Location = New System.Drawing.Point(26, 252)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(83, 17)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "Corpo email"
        '
        'TB_CorpoEmail
        '
        Me.TB_CorpoEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.TB_CorpoEmail.Location = New System.Drawing.Point(29, 272)
        Me.TB_CorpoEmail.Multiline = True
        Me.TB_CorpoEmail.Name = "TB_CorpoEmail"
        Me.TB_CorpoEmail.Size = New System.Drawing.Size(540, 90)
        Me.TB_CorpoEmail.TabIndex = 15
        '
        'CK_SSL
        '
        Me.CK_SSL.AutoSize = True
        Me.CK_SSL.Location = New System.Drawing.Point(464, 32)
        Me.CK_SSL.Name = "CK_SSL"
        Me.CK_SSL.Size = New System.Drawing.Size(46, 17)
        Me.CK_SSL.TabIndex = 17
        Me.CK_SSL.Text = "SSL"
        Me.CK_SSL.UseVisualStyleBackColor = True
        '
        'NM_Port
        '
        Me.NM_Port.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.NM_Port.Location = New System.Drawing.Point(338, 29)
        Me.NM_Port.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NM_Port.Name = "NM_Port"
        Me.NM_Port.Size = New System.Drawing.Size(120, 23)
        Me.NM_Port.TabIndex = 18
        Me.NM_Port.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NM_Port.Value = New Decimal(New Integer() {25, 0, 0, 0})
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label8.Location = New System.Drawing.Point(335, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(42, 17)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "Porta"
        '
        'FormSendMail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.NM_Port)
        Me.Controls.Add(Me.CK_SSL)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TB_CorpoEmail)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TB_OggettoEmail)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TB_EmailDestinatario)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TB_EmailMittente)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TB_NomeHost)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TB_PasswordHost)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TB_UsernameHost)
        Me.Controls.Add(Me.Button1)
        Me.Name = "FormSendMail"
        Me.Text = "FormSendMail"
        CType(Me.NM_Port, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Button1 As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents TB_UsernameHost As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents TB_PasswordHost As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents TB_NomeHost As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents TB_EmailMittente As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents TB_EmailDestinatario As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents TB_OggettoEmail As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents TB_CorpoEmail As TextBox
    Friend WithEvents CK_SSL As CheckBox
    Friend WithEvents NM_Port As NumericUpDown
    Friend WithEvents Label8 As Label
End Class
