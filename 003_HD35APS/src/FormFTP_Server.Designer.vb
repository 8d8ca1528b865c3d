<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormFTP_Server
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label_Status = New System.Windows.Forms.Label()
        Me.Button_Aggiorna = New System.Windows.Forms.Button()
        Me.Button_Scarica = New System.Windows.Forms.Button()
        Me.Button_Exit = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        Me.ListBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBox1.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label_Status, Me.Button_Aggiorna, Me.Button_Scarica, Me.Button_Exit})
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Size = New System.Drawing.Size(500, 64)
        Me.Label_Status.Location = New System.Drawing.Point(8, 4)
        Me.Label_Status.Size = New System.Drawing.Size(484, 20)
        Me.Button_Aggiorna.Location = New System.Drawing.Point(210, 30)
        Me.Button_Aggiorna.Size = New System.Drawing.Size(90, 28)
        Me.Button_Scarica.Location = New System.Drawing.Point(306, 30)
        Me.Button_Scarica.Size = New System.Drawing.Size(90, 28)
        Me.Button_Exit.Location = New System.Drawing.Point(402, 30)
        Me.Button_Exit.Size = New System.Drawing.Size(90, 28)
        Me.ClientSize = New System.Drawing.Size(500, 400)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "FormFTP_Server"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label_Status As System.Windows.Forms.Label
    Friend WithEvents Button_Aggiorna As System.Windows.Forms.Button
    Friend WithEvents Button_Scarica As System.Windows.Forms.Button
    Friend WithEvents Button_Exit As System.Windows.Forms.Button
End Class
