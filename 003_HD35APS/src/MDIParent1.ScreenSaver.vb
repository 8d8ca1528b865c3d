Partial Public Class MDIParent1

    ''' <summary>
    ''' Screen saver of the 21 CFR modes (Tools > Screensaver sets ATTESA): every 500 ms the time
    ''' left before the lock, ATTESA seconds after the last activity (date1, restarted by
    ''' ReinizializzaTimeoutScreenSaver), is shown in TS_TimeOut_ScreenSaver. At zero the screen
    ''' locks (fg_stato_BloccoSchermo = 1) and FormUserPassw_ScreenSaver is shown until a user's
    ''' password is accepted; then the screen saver starts again.
    ''' </summary>
    Private Sub ScreenSaver_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        If Not (fg_CFR21_part11 Or fg_CFR21_IxteNix) OrElse ATTESA <= 0 OrElse fg_stato_BloccoSchermo <> 0 Then Exit Sub
        date2 = Now
        Dim resto As Integer = ATTESA - CInt(Math.Floor((date2 - date1).TotalSeconds))
        TS_TimeOut_ScreenSaver.Text = TimeSpan.FromSeconds(Math.Max(resto, 0)).ToString("hh\:mm\:ss")
        If resto > 0 Then Exit Sub
        fg_stato_BloccoSchermo = 1
        Do
            fg_verify_Password = -2
            FormUserPassw_ScreenSaver.ShowDialog()
        Loop Until fg_verify_Password = 0
        fg_stato_BloccoSchermo = 0
        ReinizializzaTimeoutScreenSaver()
    End Sub

End Class
