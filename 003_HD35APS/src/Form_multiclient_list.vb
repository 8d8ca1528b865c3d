Public Class Form_multiclient_list


    ''' <summary>
    ''' Child controls get their own clicks, not the form's, so each one is listed to restart the
    ''' countdown.
    ''' </summary>
    Private Sub MultiTcpAddress_MouseClick(sender As Object, e As MouseEventArgs) Handles Me.MouseClick,
                                                                                       multiTcpAddress.MouseClick,
                                                                                       Label1.MouseClick,
                                                                                       Button_Abort.MouseClick
        ReinizializzaTimeoutScreenSaver()
    End Sub

    ''' <summary>
    ''' Moving or resizing also restarts it.
    ''' </summary>
    Private Sub Me_Resize(sender As Object, e As EventArgs) Handles Me.Resize, Me.Move
        ReinizializzaTimeoutScreenSaver()
    End Sub
End Class
