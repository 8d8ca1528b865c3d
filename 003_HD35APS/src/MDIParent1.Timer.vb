Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>When the last queued command went out (see Timer1_Tick).</summary>
    Private ultimoInvio As Date = Date.MinValue
    ''' <summary>The connection state the status bar and buttons last showed.</summary>
    Private statoMostrato As Integer = -2

    ''' <summary>
    ''' The main loop, every 100 ms from Load, while an access point is connected or connecting: one
    ''' receive poll, then the next queued command of ListBox_SerCmd, then one step of the connect
    ''' sequence, or, once connected, of the network monitor and of each setup in progress (and of
    ''' the read-back a setup form asks for). Their 300-call timeouts count these ticks.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If statoConnessione = StatoConnessione.Disconnesso Then Exit Sub
        ' RICEZIONE
        ReceiveData()

        ' TRASMISSIONE: a command goes out once the reply to the previous one was parsed
        ' (ElaboraDato sets fg_parsing_enable), or 2 s after it went out without one.
        If ListBox_SerCmd.Items.Count > 0 AndAlso (fg_parsing_enable OrElse (Now - ultimoInvio).TotalSeconds > 2) Then
            TextBox10.Text = ListBox_SerCmd.Items(0).ToString
            ListBox_SerCmd.Items.RemoveAt(0)
            fg_parsing_enable = False
            ultimoInvio = Now
            InviaDato()
        End If

        ' LETTURA INIZIALE: Connect leaves statoConnessione 1 with GetIni_NET -1; the sequence
        ' starts at step 0 and ends at -99 with statoConnessione 2.
        If statoConnessione = 1 AndAlso GetIni_NET = -1 Then GetIni_NET = 0
        If GetIni_NET >= 0 Then
            If TipoConnessione = "3" Then LetturaInizialeNetwork_HD208() Else LetturaInizialeNetwork()
            Exit Sub
        End If
        If statoConnessione <> StatoConnessione.StopScaricoDati Then Exit Sub

        ' MONITOR della rete
        If TipoConnessione = "3" Then LetturaRicorrenteNetwork_HD208() Else Req_monitor_net()

        ' IMPOSTAZIONI: each setup runs from state 0 (set by its form) and is idle at -1.
        If SetAP_state >= 0 OrElse fg_leggiInfoAP Then ImpostazioniAP()
        If SetAL_state >= 0 Then ImpostazioniAL()
        If SetAL_In_Out_state >= 0 Then ImpostazioniAL_In_Out()
        If fg_leggiInfo_SetupAlarm >= 0 Then Leggi_AL_In_Out()   ' the read FormSetup_Alarm asks for
        If fg_req_ViewStatistics >= 0 Then ImpostazioniAPViewStat()
        If SetNET_state >= 0 Then ImpostazioniNET()
        If fg_leggiInfoNET Then LetturaNETFinita()
        If SetCLOCK_state >= 0 Then ImpostazioniClock()
        If SetAPW_state >= 0 OrElse fg_leggiInfoAPW Then ImpostazioniAPW()
        If SetGSM_state >= 0 OrElse fg_leggiInfoGSM Then ImpostazioniGSM()
        If SetLORA_state >= 0 OrElse fg_leggiInfoLORA Then ImpostazioniLORA()
        If SetRE_state >= 0 Then ImpostazioniRE()
        If SetED_state >= 0 Then ImpostazioniED()
        If TipoConnessione = "3" AndAlso SetHD208_state >= 0 Then ImpostazioniHD208()
        If SetAllED_state >= 0 Then ImpostazioniAllED()
        If set_All_userCode >= 0 Then ImpostazioniAllUserCode()
        If fg_leggiInfo_SetupUser <> 0 Then ImpostazioniUSER()
        ' The HD208's log sessions (File > dump, connection type 3), then FormScaricoDati_HD208.
        If fg_req_GI >= 0 Then LeggiSessioniLogHD208()
        ' The e-mail flags of an end device are steps 20 and 30 of its setup (they end at 21 and 31).
        If SetED_state = 20 Then ImpostazioniAlarm_Battery_RFEmail()
        If SetED_state = 30 Then ImpostazioniAlarm_MeasuresEmail()
    End Sub

    ''' <summary>
    ''' Every 500 ms from Shown: the status bar and buttons follow the connection state when it
    ''' changes, a clock request sends the PC's time to the access point, and the background FTP
    ''' download runs while it is on.
    ''' </summary>
    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        If statoConnessione <> statoMostrato Then
            statoMostrato = statoConnessione
            StatoDellaConnessione()
        End If
        If fg_req_clock AndAlso statoConnessione = StatoConnessione.StopScaricoDati Then
            fg_req_clock = False
            Scrivi_orologio()
        End If
        ' FTP in background (FTP > start): while it is on, one pass of DowloadFTP after another.
        If fg_start_background_ftp AndAlso Not BackgroundWorker1.IsBusy Then BackgroundWorker1.RunWorkerAsync()
    End Sub

End Class
