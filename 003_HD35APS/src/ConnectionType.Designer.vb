<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ConnectionType
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.RadioButton0 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox_Indirizzo = New System.Windows.Forms.TextBox()
        Me.TextBox_Porta = New System.Windows.Forms.TextBox()
        Me.TextBox_Elenco = New System.Windows.Forms.TextBox()
        Me.Button_Apply = New System.Windows.Forms.Button()
        Me.Button_Exit = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        Me.RadioButton0.Location = New System.Drawing.Point(12, 10)
        Me.RadioButton0.Size = New System.Drawing.Size(300, 20)
        Me.RadioButton0.Text = "USB (CP2110)"
        Me.RadioButton1.Location = New System.Drawing.Point(12, 32)
        Me.RadioButton1.Size = New System.Drawing.Size(300, 20)
        Me.RadioButton1.Text = "TCP server"
        Me.RadioButton2.Location = New System.Drawing.Point(12, 54)
        Me.RadioButton2.Size = New System.Drawing.Size(300, 20)
        Me.RadioButton2.Text = "TCP client"
        Me.RadioButton3.Location = New System.Drawing.Point(12, 76)
        Me.RadioButton3.Size = New System.Drawing.Size(300, 20)
        Me.RadioButton3.Text = "USB HD208"
        Me.RadioButton4.Location = New System.Drawing.Point(12, 98)
        Me.RadioButton4.Size = New System.Drawing.Size(300, 20)
        Me.RadioButton4.Text = "TCP multi-client"
        Me.Label1.Location = New System.Drawing.Point(12, 130)
        Me.Label1.Size = New System.Drawing.Size(100, 20)
        Me.TextBox_Indirizzo.Location = New System.Drawing.Point(118, 128)
        Me.TextBox_Indirizzo.Size = New System.Drawing.Size(240, 20)
        Me.Label2.Location = New System.Drawing.Point(12, 156)
        Me.Label2.Size = New System.Drawing.Size(100, 20)
        Me.TextBox_Porta.Location = New System.Drawing.Point(118, 154)
        Me.TextBox_Porta.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_Elenco.Location = New System.Drawing.Point(12, 182)
        Me.TextBox_Elenco.Multiline = True
        Me.TextBox_Elenco.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox_Elenco.Size = New System.Drawing.Size(346, 80)
        Me.Button_Apply.Location = New System.Drawing.Point(172, 272)
        Me.Button_Apply.Size = New System.Drawing.Size(90, 28)
        Me.Button_Exit.Location = New System.Drawing.Point(268, 272)
        Me.Button_Exit.Size = New System.Drawing.Size(90, 28)
        Me.ClientSize = New System.Drawing.Size(370, 312)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.RadioButton0, Me.RadioButton1, Me.RadioButton2, Me.RadioButton3, Me.RadioButton4, Me.Label1, Me.TextBox_Indirizzo, Me.Label2, Me.TextBox_Porta, Me.TextBox_Elenco, Me.Button_Apply, Me.Button_Exit})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ConnectionType"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents RadioButton0 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Indirizzo As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Porta As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Elenco As System.Windows.Forms.TextBox
    Friend WithEvents Button_Apply As System.Windows.Forms.Button
    Friend WithEvents Button_Exit As System.Windows.Forms.Button
End Class
