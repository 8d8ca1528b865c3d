Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ' B0/BA of an alarm unit: after the logical channel come its buzzer, as TZ sets it (0 off, 1 on), and
    ' relays 1 and 2, as DAP sets them (measure alarm, radio alarm, always active: 0 or 1; then the
    ' two times and the number of cycles): the Info_NET fields that AggiornaImpostaAL shows.
    Private Sub LetturaAL(ByVal a As Integer, ByVal f() As String)
        If f.Length < 34 Then Exit Sub
        With Info_NET(matr, a)
            .ActiveBuzzer = f(21)
            .RL_1_en_meas = f(22) = "1" : .RL_1_en_rf = f(23) = "1" : .RL_1_always_act = f(24) = "1"
            .RL_1_act = CInt(f(25)) : .RL_1_deact = CInt(f(26)) : .RL_1_n_cicli = CInt(f(27))
            .RL_2_en_meas = f(28) = "1" : .RL_2_en_rf = f(29) = "1" : .RL_2_always_act = f(30) = "1"
            .RL_2_act = CInt(f(31)) : .RL_2_deact = CInt(f(32)) : .RL_2_n_cicli = CInt(f(33))
        End With
    End Sub
End Class
