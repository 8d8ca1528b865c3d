<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormScaricoDati_AP
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button8B_2 = New System.Windows.Forms.Button()
        Me.DateTimePicker8B_1 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker8B_2 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker8B_3 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker8B_4 = New System.Windows.Forms.DateTimePicker()
        Me.RadioButton8B_1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton8B_2 = New System.Windows.Forms.RadioButton()
        Me.Button8B_1 = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label8B_5 = New System.Windows.Forms.Label()
        Me.RichTextBox8B_1 = New System.Windows.Forms.RichTextBox()
        Me.SuspendLayout()
        Me.Label5.Location = New System.Drawing.Point(12, 9)
        Me.Label5.Size = New System.Drawing.Size(460, 20)
        Me.Button8B_2.Location = New System.Drawing.Point(12, 34)
        Me.Button8B_2.Size = New System.Drawing.Size(220, 26)
        Me.DateTimePicker8B_1.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateTimePicker8B_1.Location = New System.Drawing.Point(12, 70)
        Me.DateTimePicker8B_1.Size = New System.Drawing.Size(110, 20)
        Me.DateTimePicker8B_2.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker8B_2.Location = New System.Drawing.Point(128, 70)
        Me.DateTimePicker8B_2.ShowUpDown = True
        Me.DateTimePicker8B_2.Size = New System.Drawing.Size(100, 20)
        Me.DateTimePicker8B_3.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateTimePicker8B_3.Location = New System.Drawing.Point(246, 70)
        Me.DateTimePicker8B_3.Size = New System.Drawing.Size(110, 20)
        Me.DateTimePicker8B_4.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker8B_4.Location = New System.Drawing.Point(362, 70)
        Me.DateTimePicker8B_4.ShowUpDown = True
        Me.DateTimePicker8B_4.Size = New System.Drawing.Size(100, 20)
        Me.RadioButton8B_1.Checked = True
        Me.RadioButton8B_1.Location = New System.Drawing.Point(12, 100)
        Me.RadioButton8B_1.Size = New System.Drawing.Size(220, 20)
        Me.RadioButton8B_2.Location = New System.Drawing.Point(246, 100)
        Me.RadioButton8B_2.Size = New System.Drawing.Size(220, 20)
        Me.Button8B_1.Image = Global.HD35AP_S.My.Resources.Resources.import1
        Me.Button8B_1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button8B_1.Location = New System.Drawing.Point(12, 128)
        Me.Button8B_1.Size = New System.Drawing.Size(140, 32)
        Me.ProgressBar1.Location = New System.Drawing.Point(160, 133)
        Me.ProgressBar1.Size = New System.Drawing.Size(250, 22)
        Me.Label8B_5.Location = New System.Drawing.Point(416, 136)
        Me.Label8B_5.Size = New System.Drawing.Size(56, 20)
        Me.RichTextBox8B_1.Location = New System.Drawing.Point(12, 168)
        Me.RichTextBox8B_1.ReadOnly = True
        Me.RichTextBox8B_1.Size = New System.Drawing.Size(460, 120)
        Me.ClientSize = New System.Drawing.Size(484, 300)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label5, Me.Button8B_2, Me.DateTimePicker8B_1, Me.DateTimePicker8B_2, Me.DateTimePicker8B_3, Me.DateTimePicker8B_4, Me.RadioButton8B_1, Me.RadioButton8B_2, Me.Button8B_1, Me.ProgressBar1, Me.Label8B_5, Me.RichTextBox8B_1})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormScaricoDati_AP"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Button8B_2 As System.Windows.Forms.Button
    Friend WithEvents DateTimePicker8B_1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker8B_2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker8B_3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker8B_4 As System.Windows.Forms.DateTimePicker
    Friend WithEvents RadioButton8B_1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8B_2 As System.Windows.Forms.RadioButton
    Friend WithEvents Button8B_1 As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label8B_5 As System.Windows.Forms.Label
    Friend WithEvents RichTextBox8B_1 As System.Windows.Forms.RichTextBox
End Class
