''' <summary>
''' Wait window that stays above other windows, paints itself at once when shown, and calls
''' ReinizializzaTimeoutScreenSaver whenever it is resized, moved or clicked.
''' </summary>
Public Class FormAttendiElaborazione


    Private Sub FormAttendiElaborazione_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.TopMost = True
    End Sub

    Private Sub FormAttendiElaborazione_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        ' Paints the window right away instead of waiting for queued paint messages.
        Me.Refresh()

    End Sub

    Private Sub Me_Resize(sender As Object, e As EventArgs) Handles Me.Resize, Me.Move
        ReinizializzaTimeoutScreenSaver()

    End Sub

    Private Sub FormAttendiElaborazione_MouseClick(sender As Object, e As MouseEventArgs) Handles MyBase.MouseClick

        ReinizializzaTimeoutScreenSaver()
    End Sub

End Class
