''' <summary>
''' About box (Help > About, which sets fg_about): program name, version and copyright.
''' </summary>
Public Class FormSplashScreen

    Private Sub FormSplashScreen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = StringaTesto(19)
        Label1.Text = NOME_DELTALOG & vbCrLf & My.Application.Info.Version.ToString & vbCrLf & My.Application.Info.Copyright
        Button_OK.Text = StringaTesto(1176)
    End Sub

    Private Sub Button_OK_Click(sender As Object, e As EventArgs) Handles Button_OK.Click, Label1.Click
        ReinizializzaTimeoutScreenSaver()
        fg_about = False
        Me.Close()
    End Sub

End Class
