''' <summary>
''' Whenever this window is resized or moved, the shared Me_Resize handler calls
''' ReinizializzaTimeoutScreenSaver for either event.
''' </summary>
Public Class MDIParentMonitor

    Private Sub TileHorizontalToolStripMenuItem_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub CascadeToolStripMenuItem_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Me_Resize(sender As Object, e As EventArgs) Handles Me.Resize, Me.Move
        ReinizializzaTimeoutScreenSaver()
    End Sub
End Class
