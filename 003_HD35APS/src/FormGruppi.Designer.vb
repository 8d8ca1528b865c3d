<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormGruppi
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CheckedListBox_colonne = New System.Windows.Forms.CheckedListBox()
        Me.CheckedListBox_dispositivi = New System.Windows.Forms.CheckedListBox()
        Me.CheckedListBox_gruppi = New System.Windows.Forms.CheckedListBox()
        Me.Button_Apply = New System.Windows.Forms.Button()
        Me.Button_Exit = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(190, 18)
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(210, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(190, 18)
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(408, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(190, 18)
        '
        'CheckedListBox_colonne
        '
        Me.CheckedListBox_colonne.CheckOnClick = True
        Me.CheckedListBox_colonne.Location = New System.Drawing.Point(12, 30)
        Me.CheckedListBox_colonne.Name = "CheckedListBox_colonne"
        Me.CheckedListBox_colonne.Size = New System.Drawing.Size(190, 304)
        '
        'CheckedListBox_dispositivi
        '
        Me.CheckedListBox_dispositivi.CheckOnClick = True
        Me.CheckedListBox_dispositivi.Location = New System.Drawing.Point(210, 30)
        Me.CheckedListBox_dispositivi.Name = "CheckedListBox_dispositivi"
        Me.CheckedListBox_dispositivi.Size = New System.Drawing.Size(190, 304)
        '
        'CheckedListBox_gruppi
        '
        Me.CheckedListBox_gruppi.CheckOnClick = True
        Me.CheckedListBox_gruppi.Location = New System.Drawing.Point(408, 30)
        Me.CheckedListBox_gruppi.Name = "CheckedListBox_gruppi"
        Me.CheckedListBox_gruppi.Size = New System.Drawing.Size(190, 304)
        '
        'Button_Apply
        '
        Me.Button_Apply.Location = New System.Drawing.Point(414, 344)
        Me.Button_Apply.Name = "Button_Apply"
        Me.Button_Apply.Size = New System.Drawing.Size(88, 26)
        Me.Button_Apply.Text = "Apply"
        '
        'Button_Exit
        '
        Me.Button_Exit.Location = New System.Drawing.Point(510, 344)
        Me.Button_Exit.Name = "Button_Exit"
        Me.Button_Exit.Size = New System.Drawing.Size(88, 26)
        Me.Button_Exit.Text = "Exit"
        '
        'FormGruppi
        '
        Me.ClientSize = New System.Drawing.Size(610, 380)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CheckedListBox_colonne)
        Me.Controls.Add(Me.CheckedListBox_dispositivi)
        Me.Controls.Add(Me.CheckedListBox_gruppi)
        Me.Controls.Add(Me.Button_Apply)
        Me.Controls.Add(Me.Button_Exit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "FormGruppi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormGruppi"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CheckedListBox_colonne As System.Windows.Forms.CheckedListBox
    Friend WithEvents CheckedListBox_dispositivi As System.Windows.Forms.CheckedListBox
    Friend WithEvents CheckedListBox_gruppi As System.Windows.Forms.CheckedListBox
    Friend WithEvents Button_Apply As System.Windows.Forms.Button
    Friend WithEvents Button_Exit As System.Windows.Forms.Button
End Class
