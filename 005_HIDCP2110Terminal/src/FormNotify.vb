''' <summary>
''' A short notice: shows LabelToView and closes itself after two seconds.
''' </summary>
Public Class FormNotify
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As New System.Windows.Forms.Label
    Friend WithEvents Timer1 As New System.Windows.Forms.Timer

    Public Sub New()
        FormBorderStyle = FormBorderStyle.FixedToolWindow
        StartPosition = FormStartPosition.CenterScreen
        ShowInTaskbar = False
        ClientSize = New Size(260, 60)
        Label1.Dock = DockStyle.Fill
        Label1.TextAlign = ContentAlignment.MiddleCenter
        Controls.Add(Label1)
        Timer1.Interval = 2000
    End Sub

    Private Sub FormNotify_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' LabelToView is read only at load, so it must be set before the form is shown.
        Label1.Text = LabelToView
        ' The two-second countdown starts here, not in the constructor, so it runs from the moment
        ' the form appears.
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The timer is stopped first so the tick cannot fire again.
        Timer1.Stop()
        Close()
    End Sub
End Class
