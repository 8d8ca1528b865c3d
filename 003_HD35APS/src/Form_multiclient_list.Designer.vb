<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_multiclient_list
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
        Me.multiTcpAddress = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button_Abort = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'multiTcpAddress
        '
        Me.multiTcpAddress.Location = New System.Drawing.Point(12, 34)
        Me.multiTcpAddress.Multiline = True
        Me.multiTcpAddress.Name = "multiTcpAddress"
        Me.multiTcpAddress.Size = New System.Drawing.Size(219, 201)
        Me.multiTcpAddress.TabIndex = 0
        Me.multiTcpAddress.Text = "192.168.1.219:5100" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "192.168.1.53:1495" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "192.168.1.61:5100"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Client list"
        '
        'Button_Abort
        '
        Me.Button_Abort.BackColor = System.Drawing.SystemColors.Control
        Me.Button_Abort.ForeColor = System.Drawing.Color.Black
        Me.Button_Abort.Image = My.Resources.Resources.check3
        Me.Button_Abort.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Abort.Location = New System.Drawing.Point(167, 248)
        Me.Button_Abort.Name = "Button_Abort"
        Me.Button_Abort.Size = New System.Drawing.Size(64, 23)
        Me.Button_Abort.TabIndex = 6
        Me.Button_Abort.Text = "OK"
        Me.Button_Abort.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Abort.UseVisualStyleBackColor = False
        '
        'Form_multiclient_list
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(243, 283)
        Me.Controls.Add(Me.Button_Abort)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.multiTcpAddress)
        Me.Name = "Form_multiclient_list"
        Me.Text = "Multi-Client"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents multiTcpAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Button_Abort As System.Windows.Forms.Button
End Class
