Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>True while the screen saver waits for the user's login.</summary>
    Private schermoBloccato As Boolean

    ''' <summary>
    ''' Screen saver: the seconds left of ATTESA since the last user action (date1, which
    ''' ReinizializzaTimeoutScreenSaver, the start and the unlock set to now). At zero, in the 21 CFR
    ''' modes, the program stays locked until the user gives the login of the mode
    ''' (IxteNix FormUserPassw_ScreenSaver, Part 11 Form_Req_Password).
    ''' </summary>
    Private Sub ScreenSaver_Tick(sender As Object, e As EventArgs) Handles Timer4.Tick
        If fg_blink OrElse schermoBloccato OrElse Not (fg_CFR21_part11 OrElse fg_CFR21_IxteNix) Then Exit Sub
        Dim restanti As Integer = ATTESA - CInt(Now.Subtract(date1).TotalSeconds)
        TS_TimeOut_ScreenSaver.Text = Math.Max(restanti, 0).ToString & " s"
        If restanti > 0 Then Exit Sub
        schermoBloccato = True
        Do Until Form_account_user.VerificaPasswordUtente()
        Loop
        schermoBloccato = False
        ReinizializzaTimeoutScreenSaver()
    End Sub

End Class
