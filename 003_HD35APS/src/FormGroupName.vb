''' <summary>
''' Keeps the screen saver timeout from expiring while this form is in use: loading, clicking,
''' resizing or moving it each call ReinizializzaTimeoutScreenSaver.
''' </summary>
Public Class FormGroupName
    Private Sub FormGroupName_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ReinizializzaTimeoutScreenSaver()
    End Sub

    Private Sub FormGroupName_MouseClick(sender As Object, e As MouseEventArgs) Handles MyBase.MouseClick
        ReinizializzaTimeoutScreenSaver()
    End Sub

    Private Sub Me_Resize(sender As Object, e As EventArgs) Handles Me.Resize, Me.Move
        ReinizializzaTimeoutScreenSaver()
    End Sub
End Class
