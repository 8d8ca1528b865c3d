<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormUserPassw_ScreenSaver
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormUserPassw_ScreenSaver))
        Me.Button_OK = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1B_6 = New System.Windows.Forms.Label()
        Me.Label1B_10 = New System.Windows.Forms.Label()
        Me.TextBox1B_4 = New System.Windows.Forms.TextBox()
        Me.Label1B_7 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label1B_8 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button_OK
        '
        Me.Button_OK.Image = Global.HD35RAP_S_EMAIL_SERVER.My.Resources.Resources.check1
        Me.Button_OK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_OK.Location = New System.Drawing.Point(371, 167)
        Me.Button_OK.Name = "Button_OK"
        Me.Button_OK.Size = New System.Drawing.Size(75, 32)
        Me.Button_OK.TabIndex = 210
        Me.Button_OK.Text = "ok"
        Me.Button_OK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_OK.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Button_OK)
        Me.Panel1.Controls.Add(Me.Label1B_6)
        Me.Panel1.Controls.Add(Me.Label1B_10)
        Me.Panel1.Controls.Add(Me.TextBox1B_4)
        Me.Panel1.Controls.Add(Me.Label1B_7)
        Me.Panel1.Controls.Add(Me.TextBox1)
        Me.Panel1.Controls.Add(Me.Label1B_8)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(473, 212)
        Me.Panel1.TabIndex = 211
        '
        'Label1B_6
        '
        Me.Label1B_6.BackColor = System.Drawing.Color.DarkBlue
        Me.Label1B_6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1B_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_6.ForeColor = System.Drawing.Color.White
        Me.Label1B_6.Location = New System.Drawing.Point(0, 0)
        Me.Label1B_6.Margin = New System.Windows.Forms.Padding(0)
        Me.Label1B_6.Name = "Label1B_6"
        Me.Label1B_6.Size = New System.Drawing.Size(471, 26)
        Me.Label1B_6.TabIndex = 207
        Me.Label1B_6.Text = "Label1B_6"
        Me.Label1B_6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1B_10
        '
        Me.Label1B_10.AutoSize = True
        Me.Label1B_10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1B_10.Location = New System.Drawing.Point(312, 96)
        Me.Label1B_10.Name = "Label1B_10"
        Me.Label1B_10.Size = New System.Drawing.Size(64, 13)
        Me.Label1B_10.TabIndex = 209
        Me.Label1B_10.Text = "Label1B_10"
        '
        'TextBox1B_4
        '
        Me.TextBox1B_4.Location = New System.Drawing.Point(29, 72)
        Me.TextBox1B_4.Name = "TextBox1B_4"
        Me.TextBox1B_4.Size = New System.Drawing.Size(417, 20)
        Me.TextBox1B_4.TabIndex = 201
        '
        'Label1B_7
        '
        Me.Label1B_7.AutoSize = True
        Me.Label1B_7.Location = New System.Drawing.Point(27, 56)
        Me.Label1B_7.Name = "Label1B_7"
        Me.Label1B_7.Size = New System.Drawing.Size(58, 13)
        Me.Label1B_7.TabIndex = 205
        Me.Label1B_7.Text = "Label1B_7"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(29, 112)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(417, 20)
        Me.TextBox1.TabIndex = 202
        Me.TextBox1.UseSystemPasswordChar = True
        '
        'Label1B_8
        '
        Me.Label1B_8.AutoSize = True
        Me.Label1B_8.Location = New System.Drawing.Point(27, 96)
        Me.Label1B_8.Name = "Label1B_8"
        Me.Label1B_8.Size = New System.Drawing.Size(58, 13)
        Me.Label1B_8.TabIndex = 206
        Me.Label1B_8.Text = "Label1B_8"
        '
        'FormUserPassw_ScreenSaver
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(473, 212)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(489, 251)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(489, 251)
        Me.Name = "FormUserPassw_ScreenSaver"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormUserPassw_ScreenSaver"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Button_OK As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label1B_6 As Label
    Friend WithEvents Label1B_10 As Label
    Friend WithEvents TextBox1B_4 As TextBox
    Friend WithEvents Label1B_7 As Label
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Label1B_8 As Label
End Class
