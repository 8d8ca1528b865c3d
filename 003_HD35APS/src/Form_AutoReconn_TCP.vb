''' <summary>
''' Dialog that asks whether to retry the TCP connection, showing a countdown and closing itself
''' when it reaches the end. The shared flag fg_ritenta_connessione_TCP is set True on load, so
''' closing by timeout leaves a retry requested, while the YES button keeps True and NO sets False.
''' A one-second timer drives the countdown from START_TIME, and every user interaction restarts the
''' screen-saver timeout.
''' </summary>
Public Class Form_AutoReconn_TCP

    Private fg_load As Boolean = True
    Dim START_TIME As Integer = 30
    Dim time_end As Integer = START_TIME

    Private Sub Me_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize, MyBase.Move
        ReinizializzaTimeoutScreenSaver()
    End Sub

    Private Sub Form_Req_Connection_Password_Load(sender As Object, e As EventArgs) Handles Me.Load

        fg_load = True

        Me.Text = Dizionario.StringaTesto(1791)
        PictureBox1.Visible = True
        PictureBox2.Visible = True
        Label1.Visible = True
        Label2.Visible = True

        time_end = START_TIME
        Label2.Text = String.Format("{0:00}", time_end) & "... sec"

        Label3.Text = Dizionario.StringaTesto(4149)
        Button_YES.Text = Dizionario.StringaTesto(4147)
        Button_NO.Text = Dizionario.StringaTesto(4148)

        ' Presetting True makes any close other than NO, including the countdown running out,
        ' count as a retry.
        fg_ritenta_connessione_TCP = True

        Button_YES.Select()
        Timer1.Interval = 1000
        Timer1.Enabled = True

        fg_load = False

    End Sub

    Private Sub Button_Apply_Click(sender As Object, e As EventArgs) Handles Button_YES.Click

        ReinizializzaTimeoutScreenSaver()

        fg_ritenta_connessione_TCP = True
        Me.Close()

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        ' With START_TIME 30 the label goes from 30 down to 01, and the tick after 01 stops the
        ' timer and closes the form, about 30 seconds in all.
        If time_end > 1 Then

            time_end -= 1
            Label2.Text = String.Format("{0:00}", time_end) & "... sec"

        Else

            Timer1.Enabled = False
            Me.Close()

        End If

    End Sub

    ''' <summary>
    ''' These clicks only restart the screen-saver timeout; the YES action itself runs in the
    ''' separate Click handler.
    ''' </summary>
    Private Sub Button_Apply_MouseClick(sender As Object, e As MouseEventArgs) Handles MyBase.MouseClick, Button_YES.MouseClick, PictureBox1.MouseClick, Label2.MouseClick

        ReinizializzaTimeoutScreenSaver()

    End Sub


    Private Sub Button_NO_Click(rer As Object, e As EventArgs) Handles Button_NO.Click

        ReinizializzaTimeoutScreenSaver()

        fg_ritenta_connessione_TCP = False
        Me.Close()

    End Sub


End Class
