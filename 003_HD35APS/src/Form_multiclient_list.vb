''' <summary>
''' Shows the multi-client access points, one per line, and restarts the screen-saver timeout on
''' clicks, resizes and moves, while Abort closes the window.
''' </summary>
Public Class Form_multiclient_list


    ''' <summary>
    ''' Button_Abort is listed so a click on it also resets the timeout, besides closing the form
    ''' through its Click handler.
    ''' </summary>
    Private Sub MultiTcpAddress_MouseClick(sender As Object, e As MouseEventArgs) Handles Me.MouseClick,
                                                                                       multiTcpAddress.MouseClick,
                                                                                       Label1.MouseClick,
                                                                                       Button_Abort.MouseClick
        ReinizializzaTimeoutScreenSaver()
    End Sub

    Private Sub Me_Resize(sender As Object, e As EventArgs) Handles Me.Resize, Me.Move
        ReinizializzaTimeoutScreenSaver()
    End Sub

    ''' <summary>
    ''' The access points of the multi-client connection (TipoConnessione "4"), one "ip:port" a line.
    ''' </summary>
    Private Sub Form_multiclient_list_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' If turns an unset elencoTcpMultiAddress into an empty text instead of failing on
        ' Replace, and "a:1#b:2" becomes two lines.
        multiTcpAddress.Text = If(elencoTcpMultiAddress, "").Replace("#", vbCrLf)
    End Sub

    Private Sub Button_Abort_Click(sender As Object, e As EventArgs) Handles Button_Abort.Click
        Me.Close()
    End Sub
End Class
