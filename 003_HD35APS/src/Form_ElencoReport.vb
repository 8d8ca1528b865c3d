''' <summary>
''' Shows the report list and restarts the screen-saver timeout whenever the form, its label or the
''' grid is clicked, or the form is resized or moved.
''' </summary>
Public Class Form_ElencoReport
    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dataGridView1.CellContentClick

    End Sub

    Private Sub Label_ElencoReport_MouseClick(sender As Object, e As MouseEventArgs) Handles Me.MouseClick,
                                                                                       Label_ElencoReport.MouseClick,
                                                                                       dataGridView1.MouseClick
        ReinizializzaTimeoutScreenSaver()
    End Sub

    ''' <summary>
    ''' Move is handled too, so dragging the window counts as user activity just like resizing it.
    ''' </summary>
    Private Sub Me_Resize(sender As Object, e As EventArgs) Handles Me.Resize, Me.Move
        ReinizializzaTimeoutScreenSaver()
    End Sub
End Class
