''' <summary>
''' Asks for an access code and reports the outcome through the variables fg_verify_Password,
''' fg_set_PW and value_PW, which are declared outside this class. Load resets the outcome to -1 and
''' disables Apply, and typing enables Apply again. Enter or Apply runs VerificaPsw, which matches
''' the text against two fixed codes. A match sets level 0 or 1 and starts a 5-second timer that
''' closes the form, and any other text sets -1. Clicks, resizing and moving reset the screen-saver
''' timeout.
''' </summary>
Public Class Form_Request_Password
    ''' <summary>
    ''' True only while Load runs, so that clearing TextBox1 there does not count as user typing.
    ''' </summary>
    Dim fg_load As Boolean = True
    Private Sub Form_Request_Password_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

    End Sub
    Private Sub Me_Resize(sender As Object, e As EventArgs) Handles Me.Resize, Me.Move
        '
        ' Resetta il TimeOut per ScreenSaver
        '
        ReinizializzaTimeoutScreenSaver()
    End Sub
    Private Sub Form_Request_Password_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        fg_load = True
        ' After a match the result stays visible for 5000 ms, and then Timer1_Tick closes the
        ' form.
        Timer1.Interval = 5000
        Timer1.Enabled = False
        PictureBox1.Visible = False
        PictureBox2.Visible = False
        Me.Text = StringaTesto(2739)
        Label1.Text = StringaTesto(2740)
        TextBox1.Text = ""
        Label2.Text = ""
        Button_Apply.Text = StringaTesto(73)
        Button_Exit.Text = StringaTesto(1007)
        Button_Apply.Enabled = False ' all'inizio il tasto APPLY è disattivo
        ' The code is typed at once, also when the dialog opens again after Apply took the focus.
        ActiveControl = TextBox1
        ' Starts as rejected, so closing with Exit or the window button without a match leaves -1.
        fg_verify_Password = -1
        fg_load = False
    End Sub
    Private Sub Button_Exit_Click(sender As Object, e As EventArgs) Handles Button_Exit.Click
        '
        ' Resetta il TimeOut per ScreenSaver
        '
        ReinizializzaTimeoutScreenSaver()
        Me.Close()
    End Sub

    Private Sub Button_Apply_Click(sender As Object, e As EventArgs) Handles Button_Apply.Click
        '
        ' Resetta il TimeOut per ScreenSaver
        '
        ReinizializzaTimeoutScreenSaver()
        VerificaPsw()
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        ' Skips the change made by Load's TextBox1.Text = "", which would otherwise enable Apply.
        If fg_load Then Exit Sub
        Button_Apply.Enabled = True
        Label2.Text = ""
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        '
        ' Esce dallla richiesta della password
        '
        Me.Close()
    End Sub

    Private Sub TextBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox1.KeyPress
        ' Enter runs the check even while Apply is disabled.
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            VerificaPsw()
        End If
    End Sub
    Private Sub VerificaPsw()
        ' Apply stays off until the text changes again, so the button cannot resubmit the same
        ' text.
        Button_Apply.Enabled = False
        Select Case TextBox1.Text
            Case "9876" ' Password LOCK
                PictureBox1.Visible = True
                PictureBox2.Visible = False
                Label2.Text = StringaTesto(2741)
                fg_verify_Password = 0
                Timer1.Enabled = True
            Case "9999" ' Password SUPERVIOSR
                PictureBox1.Visible = True
                PictureBox2.Visible = False
                Label2.Text = StringaTesto(2741)
                fg_verify_Password = 1
                Timer1.Enabled = True
            Case Else
                PictureBox1.Visible = False
                PictureBox2.Visible = True
                Label2.Text = StringaTesto(2742)
                fg_verify_Password = -1
                ' Stopping the timer here cancels the pending close left by an earlier match.
                Timer1.Enabled = False
        End Select
        ' These two values are set on every attempt, whether it matched or not; value_PW receives
        ' the raw text.
        fg_set_PW = 0
        value_PW = TextBox1.Text
    End Sub

    ''' <summary>
    ''' Despite its name, this handler is wired to the form and all of its controls.
    ''' </summary>
    Private Sub TextBox1_MouseClick(sender As Object, e As MouseEventArgs) Handles MyBase.MouseClick, TextBox1.MouseClick, PictureBox1.MouseClick, Label1.MouseClick, Button_Exit.MouseClick, Button_Apply.MouseClick, PictureBox2.MouseClick, Label2.MouseClick
        '
        ' Resetta il TimeOut per ScreenSaver
        '
        ReinizializzaTimeoutScreenSaver()
    End Sub
End Class
