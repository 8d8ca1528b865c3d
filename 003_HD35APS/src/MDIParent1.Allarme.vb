Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ' B0/BA of an alarm unit: after the log time come its buzzer, as TZ sets it (0 off, 1 on), and
    ' relays 1 and 2, as DAP sets them (measure alarm, radio alarm, always active: 0 or 1; then the
    ' two times and the number of cycles): the Info_NET fields that AggiornaImpostaAL shows.
    Private Sub LetturaAL(ByVal a As Integer, ByVal f() As String)
        If f.Length < 24 Then Exit Sub
        With Info_NET(matr, a)
            .ActiveBuzzer = f(11)
            .RL_1_en_meas = f(12) = "1" : .RL_1_en_rf = f(13) = "1" : .RL_1_always_act = f(14) = "1"
            .RL_1_act = CInt(f(15)) : .RL_1_deact = CInt(f(16)) : .RL_1_n_cicli = CInt(f(17))
            .RL_2_en_meas = f(18) = "1" : .RL_2_en_rf = f(19) = "1" : .RL_2_always_act = f(20) = "1"
            .RL_2_act = CInt(f(21)) : .RL_2_deact = CInt(f(22)) : .RL_2_n_cicli = CInt(f(23))
        End With
    End Sub
End Class
