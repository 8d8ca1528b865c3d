<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAdd_IP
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
        Me.IP_0 = New System.Windows.Forms.NumericUpDown()
        Me.IP_1 = New System.Windows.Forms.NumericUpDown()
        Me.IP_2 = New System.Windows.Forms.NumericUpDown()
        Me.IP_3 = New System.Windows.Forms.NumericUpDown()
        Me.Button_OK = New System.Windows.Forms.Button()
        Me.Button_Exit = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'IP_0 .. IP_3: the four bytes of the address
        '
        Me.IP_0.Location = New System.Drawing.Point(12, 14)
        Me.IP_0.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.IP_0.Name = "IP_0"
        Me.IP_0.Size = New System.Drawing.Size(50, 20)
        Me.IP_1.Location = New System.Drawing.Point(68, 14)
        Me.IP_1.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.IP_1.Name = "IP_1"
        Me.IP_1.Size = New System.Drawing.Size(50, 20)
        Me.IP_2.Location = New System.Drawing.Point(124, 14)
        Me.IP_2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.IP_2.Name = "IP_2"
        Me.IP_2.Size = New System.Drawing.Size(50, 20)
        Me.IP_3.Location = New System.Drawing.Point(180, 14)
        Me.IP_3.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.IP_3.Name = "IP_3"
        Me.IP_3.Size = New System.Drawing.Size(50, 20)
        '
        'Button_OK
        '
        Me.Button_OK.Location = New System.Drawing.Point(56, 48)
        Me.Button_OK.Name = "Button_OK"
        Me.Button_OK.Size = New System.Drawing.Size(84, 26)
        Me.Button_OK.Text = "OK"
        '
        'Button_Exit
        '
        Me.Button_Exit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button_Exit.Location = New System.Drawing.Point(146, 48)
        Me.Button_Exit.Name = "Button_Exit"
        Me.Button_Exit.Size = New System.Drawing.Size(84, 26)
        Me.Button_Exit.Text = "Exit"
        '
        'FormAdd_IP
        '
        Me.AcceptButton = Me.Button_OK
        Me.CancelButton = Me.Button_Exit
        Me.ClientSize = New System.Drawing.Size(244, 86)
        Me.Controls.Add(Me.IP_0)
        Me.Controls.Add(Me.IP_1)
        Me.Controls.Add(Me.IP_2)
        Me.Controls.Add(Me.IP_3)
        Me.Controls.Add(Me.Button_OK)
        Me.Controls.Add(Me.Button_Exit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormAdd_IP"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "IP"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents IP_0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents IP_1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents IP_2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents IP_3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button_OK As System.Windows.Forms.Button
    Friend WithEvents Button_Exit As System.Windows.Forms.Button
End Class
