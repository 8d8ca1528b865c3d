''' <summary>
''' Resets the screen-saver timeout when the form loads, is resized or is moved.
''' </summary>
Public Class FormReport_3
    Private Sub FormReport_3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call ReinizializzaTimeoutScreenSaver()
    End Sub
    Private Sub Me_Resize(sender As Object, e As EventArgs) Handles Me.Resize, Me.Move
        Call ReinizializzaTimeoutScreenSaver()
    End Sub

End Class
