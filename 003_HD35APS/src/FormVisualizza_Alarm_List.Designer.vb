<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormVisualizza_Alarm_List
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label_Status = New System.Windows.Forms.Label()
        Me.Button_Aggiorna = New System.Windows.Forms.Button()
        Me.Button_Verifica = New System.Windows.Forms.Button()
        Me.Button_Template = New System.Windows.Forms.Button()
        Me.Button_Exit = New System.Windows.Forms.Button()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label_Status, Me.Button_Aggiorna, Me.Button_Verifica, Me.Button_Template, Me.Button_Exit})
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Size = New System.Drawing.Size(900, 40)
        Me.Label_Status.Location = New System.Drawing.Point(8, 12)
        Me.Label_Status.Size = New System.Drawing.Size(480, 20)
        Me.Button_Aggiorna.Location = New System.Drawing.Point(510, 6)
        Me.Button_Aggiorna.Size = New System.Drawing.Size(90, 28)
        Me.Button_Verifica.Location = New System.Drawing.Point(606, 6)
        Me.Button_Verifica.Size = New System.Drawing.Size(90, 28)
        Me.Button_Template.Location = New System.Drawing.Point(702, 6)
        Me.Button_Template.Size = New System.Drawing.Size(90, 28)
        Me.Button_Exit.Location = New System.Drawing.Point(798, 6)
        Me.Button_Exit.Size = New System.Drawing.Size(90, 28)
        Me.ClientSize = New System.Drawing.Size(900, 500)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "FormVisualizza_Alarm_List"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label_Status As System.Windows.Forms.Label
    Friend WithEvents Button_Aggiorna As System.Windows.Forms.Button
    Friend WithEvents Button_Verifica As System.Windows.Forms.Button
    Friend WithEvents Button_Template As System.Windows.Forms.Button
    Friend WithEvents Button_Exit As System.Windows.Forms.Button
End Class
