' Runs several step-by-step state machines for the main form, each advancing at most one step per
' call and driven by its own state variable. Commands are not sent from here: they are added as
' strings to ListBox_SerCmd, and most success and failure states (2, 3 and similar) are not
' assigned in this file. The shared cntTimeOut counts calls, not time, and a machine resends its
' request when it runs out. Req_monitor_net walks ListaMonitor_YM in a loop and, through
' Set_START_RN, hands control to Req_start_RN during background download. The APW, LoRa and GSM
' methods run one configuration setter per step and end at 99 by starting a read-back; the two
' alarm methods send one end-device command, log it to the audit trail and move SetED_state on.
Imports System.Data.SqlClient
Imports System.Math
Imports ZedGraph
Imports System.Threading
Imports System.IO
Imports System.ComponentModel
Imports MySql.Data.MySqlClient
Imports HD35AP_S.FuncCRC


Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Background-download start sequence keyed by fg_START_RN, idle at -1. Req_monitor_net calls
    ''' it on each pass while Set_START_RN is 1, and the finishing states set Set_START_RN back to
    ''' -1 so that method returns to generic polling.
    ''' </summary>
    Private Sub Req_start_RN()
        Select Case fg_START_RN
            Case -1 : Exit Select

            Case 0 : ' verifica del comando
                ' Only the first entry of ListaStartBackgroundDownload is examined. If it contains
                ' "RP", an "RP;1" request to the AP address is queued and the reply is awaited in
                ' state 1; otherwise the entry itself is sent from state 7.
                If ListaStartBackgroundDownload(0).Contains("RP") Then
                    ListBox_SerCmd.Items.Add(addr_AP + "RP;1")
                    fg_START_RN = 1
                Else
                    fg_START_RN = 7

                End If
                ' The budget is 5000 calls, larger than the 300 the monitor uses, and
                ' Req_monitor_net does not reset the counter while Set_START_RN is 1.
                cntTimeOut = 5000
            Case 1 : ' attendo risposta 
                ' One is removed per call; after 5000 calls with no change of state the machine
                ' drops back to 0, which queues the same request again.
                If (cntTimeOut > 0) Then
                    cntTimeOut -= 1
                Else
                    fg_START_RN = 0
                End If

            ' In this method, state 2 is entered only from 9. It goes on to 5 with a fresh
            ' counter.
            Case 2 : ' OK

                fg_START_RN = 5
                cntTimeOut = 5000

            ' States 3, 6 and 10 all end the sequence the same way: both flags go to -1 so the
            ' monitor loop resumes generic polling, and the UI is not changed.
            Case 3    ' errore -  se richiesto invia msg -
                fg_START_RN = -1
                Set_START_RN = -1
                cntTimeOut = 5000

            ' Success path: switches the download menu items to the stop image and text, updates
            ' the setup form's item, rebuilds the monitor list with CreoListaMonitor, then shows a
            ' topmost FormNotify after setting LabelToView.
            Case 5 'scrivo a monitor che ho ricevuto le date

                fg_START_RN = -1
                Set_START_RN = -1
                cntTimeOut = 5000

                ScaricodatiToolStripMenuItem.Image = My.Resources.stop1
                ScaricodatiToolStripMenuItem.Text = Dizionario.StringaTesto(1935)
                ScaricodatiToolStripMenuItem.ToolTipText = Dizionario.StringaTesto(1935)

                StartdumpToolStripMenuItem.Image = My.Resources.stop1
                StartdumpToolStripMenuItem.Text = Dizionario.StringaTesto(1935)
                StartdumpToolStripMenuItem.ToolTipText = Dizionario.StringaTesto(1935)

                With FormSetupScaricoDati
                    .ScaricodatiToolStripMenuItem.Image = My.Resources.stop2
                    .ScaricodatiToolStripMenuItem.Text = Dizionario.StringaTesto(90)
                End With

                CreoListaMonitor()
                LabelToView = Dizionario.StringaTesto(1936)
                Dim Formnot As New FormNotify
                Formnot.Show()
                Formnot.TopMost = True

            Case 6 'è presente il file con le date
                fg_START_RN = -1
                Set_START_RN = -1
                cntTimeOut = 5000
            Case 7  ' INIZIO COMMANDS RN
                ' The whole first entry is sent as the command string. The machine then sits at 8,
                ' which has no case here, so later calls do nothing until another value is written
                ' to fg_START_RN.
                ListBox_SerCmd.Items.Add(ListaStartBackgroundDownload(0))
                fg_START_RN = 8
                cntTimeOut = 5000
            Case 9  'OK
                fg_START_RN = 2
                cntTimeOut = 5000
            Case 10  'OK
                fg_START_RN = -1
                Set_START_RN = -1
                cntTimeOut = 5000
        End Select
    End Sub

    ''' <summary>
    ''' Polls the entries of ListaMonitor_YM in turn, with MonitorState_NET as the index and
    ''' fg_MonitorState_NET as the phase: 0 sends, 1 waits, 2 and 3 handle a correct or incorrect
    ''' reply and move to the next entry. Nothing happens while the phase is -1 or the list is
    ''' empty.
    ''' </summary>
    Private Sub Req_monitor_net()

        If fg_MonitorState_NET = -1 Then Exit Sub

        If (ListaMonitor_YM.Count > 0) Then
            Select Case fg_MonitorState_NET
                Case -1
                Case 0
                    ' Stamped on every send, so the two-minute check in state 1 measures only the
                    ' current wait.
                    MonitorTime_out = Now
                    ' While a background download runs (Set_START_RN = 1) the counter is left at
                    ' the value Req_start_RN set, so its 5000-call budget is not cut to 300.
                    If Set_START_RN <> 1 Then cntTimeOut = 300
                    ' A pending ED info read takes the place of the next monitor command for one
                    ' pass; the flag is cleared first so the read runs once.
                    If fg_leggiInfoED = True Then
                        fg_leggiInfoED = False
                        LeggiInfoED()
                    Else
                        Select Case Set_START_RN
                            Case -1 ' richiesta di monitoraggio generico
                                ' RN and RA entries are rewritten in place to carry the current
                                ' acknowledge bit; for example, with rn_ack True the entry becomes
                                ' "<000>RN;1". The new text still contains the tag, so the same
                                ' entry is updated again on every round.
                                If ListaMonitor_YM(MonitorState_NET).Contains("RN") Then
                                    If rn_ack Then
                                        ListaMonitor_YM(MonitorState_NET) = "<000>RN;1"
                                    Else
                                        ListaMonitor_YM(MonitorState_NET) = "<000>RN;0"
                                    End If
                                End If

                                If ListaMonitor_YM(MonitorState_NET).Contains("RA") Then
                                    If ra_ack Then
                                        ListaMonitor_YM(MonitorState_NET) = addr_AP + "RA;1"
                                    Else
                                        ListaMonitor_YM(MonitorState_NET) = addr_AP + "RA;0"
                                    End If
                                    ' Sending RA resets varRA and replaces ListaAllarmiRicevuti
                                    ' with an empty list, so alarms gathered afterwards belong to
                                    ' this request.
                                    varRA = 0
                                    ListaAllarmiRicevuti = New List(Of String)

                                End If

                                ListBox_SerCmd.Items.Add(ListaMonitor_YM(MonitorState_NET))
                                fg_MonitorState_NET = 1
                            ' Dump start: reads the last stored date from MySQL, sets the dump
                            ' flag and switches to background download with its machine at step 0.
                            ' From the next pass, state 0 calls Req_start_RN instead of sending
                            ' monitor entries.
                            Case 0 'inizio DUMP dei dati
                                CercoDataBase_LastDateTime_MySQL()
                                fg_dumpMemory = True
                                Set_START_RN = 1
                                fg_START_RN = 0
                            Case 1 ' Inizio backgound download
                                ' fg_MonitorState_NET stays 0 here, so Req_start_RN is stepped
                                ' once per call until it sets Set_START_RN back to -1.
                                Req_start_RN()
                            Case 2
                                Set_START_RN = -1
                            ' Ends the pause left by the data download: clears the dump flag and
                            ' rebuilds the list before generic polling restarts.
                            Case 99 ' riaccodo il monitor perchè lo avevo fermato con lo scaricodati
                                Set_START_RN = -1
                                fg_dumpMemory = False
                                CreoListaMonitor()
                        End Select
                    End If

                Case 1 ' attesa risposta
                    If (cntTimeOut > 0) Then
                        cntTimeOut -= 1
                    End If
                    ' Starting from 300, the counter reaches 1 after 299 calls. The phase then
                    ' returns to 0 without moving MonitorState_NET, so the same entry is sent
                    ' again.
                    If cntTimeOut = 1 Then
                        fg_MonitorState_NET = 0
                    End If

                    ' TimeSpan.Minutes is the minutes component, not the total, so this fires from
                    ' 2 minutes elapsed (2:00 gives 2 > 1). MonitorTime_out is restamped on every
                    ' resend from state 0, so this fires only when a single wait outlasts the call
                    ' counter. It moves to state 3, the same path as an incorrect reply: the entry is
                    ' skipped and, for an RA entry, ra_ack becomes False.
                    If ((Now - MonitorTime_out).Minutes > 1) Then
                        fg_MonitorState_NET = 3
                        If _Debug Then
                            If FlagTerminatoAggiornamento = -1 Then
                                System.IO.File.AppendAllText(DirectoryIni + "Serial_debug.txt", "/* " + (Now).ToString + " */" + vbCrLf + "Time out ERROR" + vbCrLf)
                            End If

                        End If
                    End If

                ' Correct reply: the counter is reset, a database update may run, and the index
                ' moves to the next entry.
                Case 2 ' risposta corretta
                    fg_MonitorState_NET = 0
                    cntTimeOut = 300

                    ' A reply to a BM entry refreshes the network info in MySQL only when
                    ' fg_create_DB is set and the NET, ED, RE and AP setup sequences are all idle
                    ' at -1.
                    If ListaMonitor_YM(MonitorState_NET).Contains("BM") Then
                        If fg_create_DB Then
                            If SetNET_state = -1 And SetED_state = -1 And SetRE_state = -1 And SetAP_state = -1 Then
                                Aggiorno_InfoNet_mysql()
                            End If
                        End If
                    End If

                    If ListaMonitor_YM(MonitorState_NET).Contains("RA") Then
                        ra_ack = True
                    End If

                    ' After the last entry the index wraps to nMIN, not 0, so entries below nMIN
                    ' are skipped on normal rounds.
                    If MonitorState_NET < ListaMonitor_YM.Count - 1 Then
                        MonitorState_NET += 1
                    Else
                        MonitorState_NET = nMIN

                    End If
                    Dim TimeLenght As TimeSpan = Now - TimingReadAllDataNet

                    Debug.Print("Time span = " + TimeLenght.ToString + "  " + MonitorState_NET.ToString + " = " + ListaMonitor_YM(MonitorState_NET))

                    ' Minutes is the minutes component, so this exceeds 4 from 5:00 elapsed; for
                    ' example, 5:10 gives 5 > 4. The index then restarts at 0 and the clock is
                    ' restamped, so entries below nMIN are visited again after at least five
                    ' minutes.
                    If (TimeLenght).Minutes > 4 Then
                        MonitorState_NET = 0
                        TimingReadAllDataNet = Now

                    End If

                ' Incorrect reply, also reached from the two-minute timeout. It moves on like
                ' state 2, but an RA entry clears ra_ack, so the next RA is sent with ";0", and
                ' there is no BM database update.
                Case 3 ' risposta non corretta
                    fg_MonitorState_NET = 0
                    cntTimeOut = 300
                    If ListaMonitor_YM(MonitorState_NET).Contains("RA") Then
                        ra_ack = False
                    End If

                    If MonitorState_NET < ListaMonitor_YM.Count - 1 Then
                        MonitorState_NET += 1
                    Else
                        MonitorState_NET = nMIN
                    End If
                    Dim TimeLenght As TimeSpan = Now - TimingReadAllDataNet
                    Debug.Print("Time span = " + TimeLenght.ToString + "  " + MonitorState_NET.ToString + " = " + ListaMonitor_YM(MonitorState_NET))
                    If (TimeLenght).Minutes > 4 Then
                        MonitorState_NET = 0
                        TimingReadAllDataNet = Now
                    End If
            End Select

        End If
    End Sub

    ''' <summary>
    ''' Applies an APW or APR module's configuration one setter per call. Any other InstrModel
    ''' forces SetAPW_state to -1 and returns before the form is touched.
    ''' </summary>
    Private Sub ImpostazioniAPW()

        If Info_AP(matr).InstrModel <> "HD35APW" Then
            If Info_AP(matr).InstrModel <> "HD35APR" Then
                SetAPW_state = -1
                Exit Sub
            End If
        End If

        With FormImposta_APW
            .Label4.Visible = True
            ' Both branches make Label5 visible, so the state has no effect on its visibility.
            If SetAPW_state >= 0 Then
                .Label5.Visible = True
            Else
                .Label5.Visible = True

            End If

            ' Each number selects one setter for one setting; this Select itself changes the state
            ' only at 3, 67 and 99. Values with no case, such as 19 to 23 and 32, do nothing on
            ' this call.
            Select Case SetAPW_state
                Case -1 'OK non visualizzo nessun Aimonta bar
                    .Label5.Text = " - "
                Case 0 ' richiesta numero comandi coda 
                    setAPW_Modbus_num_comandi_coda()
                Case 1 ' ModAddress
                    setAPW_ModAddress()
                Case 2 ' cambio model address 
                    SetAPW_cambio_ModFamiglia()
                Case 3 'abilitazione indirizzo 
                    ' Step 3 sends nothing and goes straight to the return-email step.
                    SetAPW_state = 4
                    'equivalente a lettura return email modbus 
                Case 4 ' return email
                    setAPW_ret_email()
                Case 5 ' SMTP USER
                    setAPW_smtp_user()
                Case 6 ' SMTP PSW
                    setAPW_smtp_psw()
                Case 7 ' SMTP SERVER
                    setAPW_smtp_server()
                Case 8 ' SMTP PORT
                    setAPW_smtp_port()
                Case 9 ' SMTP CFG
                    setAPW_smtp_cfg()
                Case 10 ' FTP SERVER
                    setAPW_ftp_server()
                Case 11 ' FTP User
                    setAPW_ftp_user()
                Case 12 ' FTP PSW
                    setAPW_ftp_psw()
                Case 13 ' FTP file dest
                    setAPW_ftp_file_dest()
                Case 14 ' FTP PORT
                    setAPW_ftp_port()
                Case 15 ' email 0
                    setAPW_email_0()
                Case 16 ' email 1
                    setAPW_email_1()
                Case 17 ' email 2
                    setAPW_email_2()
                Case 18 ' email 3
                    setAPW_email_3()
                Case 24 'CONFIGURAZIONE FTP invio ftp abilitato
                    setAPW_ftp_enable()
                Case 25 'invio  periodico ftp
                    setAPW_ftp_period()
                Case 26 'start date
                    SetAPW_ftp_startdate()
                Case 27 ' Stop date
                    SetAPW_ftp_startstopdate()

                Case 28 'CONFIGURAZIONE EMAIL invio email abilitato
                    SetAPW_email_enable()
                Case 29 'invio  periodico email
                    setAPW_email_period()
                Case 30 'start date
                    setAPW_email_startdate()
                Case 31 ' Stop date
                    setAPW_email_startstopdate()
                Case 33 ' EMAIL TEST
                    setAPW_email_test()
                Case 34 ' FTP TEST
                    SetAPW_ftp_test()
                Case 35 ' lingua
                    setAPW_language()
                Case 36 ' email all measures
                    setAPW_email_al_meas()
                Case 37 ' email all rf
                    setAPW_email_al_rf()

                Case 38 ' advanced WIZ800 AddIP
                    setAPW_add_ip()
                Case 39 ' advanced WIZ800 PrioritarioIP
                    setAPW_prioritario_ip()
                Case 40 ' advanced WIZ800 alltIP
                    setAPW_all_ip()
                Case 41 ' advanced WIZ800 ParIP
                    setAPW_parametri_ip()
                Case 42 ' advanced WIFI connetti
                    setAPW_wifi_connetti()
                Case 43 ' advanced WIFI elimina
                    setAPW_wifi_elimina()
                Case 44 ' advanced tipo connettività WIFI/LAN
                    setAPW_wifi_lan_tipo_connettivita()
                Case 45 ' advanced tipo socket
                    setAPW_tipo_socket()
                Case 46 ' advanced reset modulo
                    setAPW_reset_modulo()
                Case 47 ' advanced hard reset modulo
                    setAPW_hard_reset_modulo()
                Case 48 ' advanced ping in internet
                    setAPW_ping_internet() 
                Case 49 ' advanced cancella rete
                    setAPW_erase_net()
                Case 50 ' advanced connetti rete
                    setAPW_connect_net()

                Case 51 'email modo trasmissione
                    setAPW_email_modo_trasmissione()
                Case 52 'ftp modo trasmissione
                    setAPW_ftp_modo_trasmissione()
                Case 53 'dump registri modbus
                    setAPW_DumpModbusRegister()
                Case 54 'cambio password modulo
                    setAPW_cambio_ModPsw()

                Case 55 ' HTTP HOST
                    SetAPW_http_host()
                Case 56 ' HTTP PORT
                    SetAPW_http_port()
                Case 57 ' HTTP LINK PATH
                    SetAPW_http_absoluteLink()
                Case 58 'invio  periodico http
                    SetAPW_http_en_period()
                Case 59 'start date
                    SetAPW_http_startdate()
                Case 60 ' Stop date
                    SetAPW_http_startstopdate()
                Case 61 ' http test
                    SetAPW_http_test()


                Case 62 ' configurazione server remoto (server address and port)
                    SetAPW_Server_AddressPort()
                Case 63 'invio  periodico remote server
                    SetAPW_Server_en_period()
                Case 64 'start date
                    SetAPW_Server_startdate()
                Case 65 ' Stop date
                    SetAPW_Server_startstopdate()
                Case 66 ' Server test
                    SetAPW_Server_test()


                Case 67 ' attivazione tcp protocollo usato solo da WIZ800
                    SetAPW_state = 99 'debug
                ' Final step: back to idle, the form labels are reloaded, and a full read-back is
                ' armed from its first stage.
                Case 99
                    SetAPW_state = -1
                    FormImposta_APW.CaricaLabel()
                    fg_leggiInfoAPW = True
                    statoLeggiInfoAPW = 0
            End Select
        End With

        ' Runs on every call while the flag is set, including the call that armed it at 99.
        If fg_leggiInfoAPW Then
            LeggiInfoAPW()
        End If

        ' One-shot write: the flag is cleared before ScriviInfoAPW, then the read-back is armed.
        ' The read check comes earlier in this method, so the read starts on the next call.
        If fg_invio_setupAPW Then  : fg_invio_setupAPW = False
            ScriviInfoAPW()
            fg_leggiInfoAPW = True 'scateno la richiesta di tutte le info
        End If
    End Sub

    ''' <summary>
    ''' Same dispatcher pattern for the LoRa form, with no model check. Steps 0 to 17 each call one
    ''' setter, 18 jumps to 99, and 99 reloads the labels and arms LeggiInfoLORA.
    ''' </summary>
    Private Sub ImpostazioniLORA()
        With FormImposta_LORA
            .Label4.Visible = True
            If SetLORA_state >= 0 Then
                .Label5.Visible = True
            Else
                .Label5.Visible = True
            End If

            Select Case SetLORA_state
                Case -1 'OK non visualizzo nessun avanzamento bar
                    .Label5.Text = " - "
                Case 0 ' DeviceEUI
                    SetLORA_DeviceEUI()    'LORA_DeviceEUI
                Case 1 ' AppEUI
                    SetLORA_AppEUI()
                Case 2 ' JOIN_Type
                    SetLORA_JOIN_Type() 'LORA_JOIN_Type
                Case 3 ' ApplicationKey
                    SetLORA_ApplicationKey()    'LORA_ApplicationKey
                Case 4 ' DeviceAddress
                    SetLORA_DeviceAddress()    'LORA_DeviceAddress
                Case 5 ' NetworkSessionKey
                    SetLORA_NetworkSessionKey()    'LORA_NetworkSessionKey
                Case 6 ' ApplicationSessionKey
                    SetLORA_ApplicationSessionKey()    'LORA_ApplicationSessionKey
                Case 7 ' Join
                    SetLORA_Join()    'LORA_joint_network_connected
                Case 8
                    SetLORA_UnJoin()
                Case 9  ' Protocol Mode
                    SetLORA_Protocol()    'LORA_protocol
                Case 10 ' InfoNotification
                    SetLORA_InfoNotification()    'LORA_info_notification
                Case 11 ' TimeSync
                    SetLORA_TimeSync()    'LORA_timeSync
                Case 12 ' AckRequest
                    SetLORA_AckRequest()    'LORA_ack_request
                Case 13 ' RxWindow1_Delay
                    SetLORA_RxWindow1_Delay()    'LORA_frx_win1_delay
                Case 14 ' RxWindow2_Delay
                    SetLORA_RxWindow2_Delay()    'LORA_frx_win2_delay
                Case 15 ' RxWindow2_DataRate
                    SetLORA_RxWindow2_DataRate()    'LORA_frx_win2_datarate
                Case 16 ' RxWindow2_Frequency
                    SetLORA_RxWindow2_Frequency()    'LORA_frx_win2_freq
                Case 17
                    SetLORA_SetToDefault()
                Case 18
                    SetLORA_state = 99 'debug

                Case 99
                    SetLORA_state = -1
                    FormImposta_LORA.CaricaLabel()
                    fg_leggiInfoLORA = True
                    statoLeggiInfoLORA = 0
            End Select
        End With
        ' Steps the read-back on every call while armed.
        If fg_leggiInfoLORA Then
            LeggiInfoLORA()
        End If

        ' Unlike the APW and GSM methods, no write routine is called here. The flag only arms a
        ' read-back, which starts on the next call.
        If fg_invio_setupLORA Then : fg_invio_setupLORA = False
            fg_leggiInfoLORA = True
        End If
    End Sub

    ''' <summary>
    ''' Runs only for the six GSM models listed; any other model sets SetGSM_state to -1 and exits.
    ''' </summary>
    Private Sub ImpostazioniGSM()
        If Info_AP(matr).InstrModel <> "HD35APG" Then
            If Info_AP(matr).InstrModel <> "HD35AP3G" Then
                If Info_AP(matr).InstrModel <> "HD35AP4G" Then
                    If Info_AP(matr).InstrModel <> "HD35APGS" Then
                        If Info_AP(matr).InstrModel <> "HD35AP3GS" Then
                            If Info_AP(matr).InstrModel <> "HD35AP4GS" Then
                                SetGSM_state = -1
                                Exit Sub
                            End If
                        End If
                    End If
                End If
            End If
        End If

        With FormImposta_GSM
            .Label4.Visible = True
            If SetGSM_state >= 0 Then
                .Label5.Visible = True
            Else
                .Label5.Visible = True

            End If

            ' Steps 0 to 53 each call one setter, with no case for 50. Step 54 jumps to 99, which
            ' returns to idle, reloads the labels and arms LeggiInfoGSM.
            Select Case SetGSM_state
                Case -1 'OK non visualizzo nessun Aimonta bar
                    .Label5.Text = " - "
                Case 0 ' USER CODE
                    setGSM_UserCode()
                Case 1 ' PSW 
                    setGSM_PSW()
                Case 2 ' PIN 
                    setGSM_pin()
                Case 3 ' APN
                    setGSM_apn()
                Case 4 ' return email
                    setGSM_ret_email()
                Case 5 ' SMTP USER
                    setGSM_smtp_user()
                Case 6 ' SMTP PSW
                    setGSM_smtp_psw()
                Case 7 ' SMTP SERVER
                    setGSM_smtp_server()
                Case 8 ' SMTP PORT
                    setGSM_smtp_port()
                Case 9 ' SMTP CFG
                    setGSM_smtp_cfg()
                Case 10 ' FTP SERVER
                    setGSM_ftp_server()
                Case 11 ' FTP User
                    setGSM_ftp_user()
                Case 12 ' FTP PSW
                    setGSM_ftp_psw()
                Case 13 ' FTP file dest
                    setGSM_ftp_file_dest()
                Case 14 ' FTP PORT
                    setGSM_ftp_port()
                Case 15 ' email 0
                    setGSM_email_0()
                Case 16 ' email 1
                    setGSM_email_1()
                Case 17 ' email 2
                    setGSM_email_2()
                Case 18 ' email 3
                    setGSM_email_3()

                Case 19 ' num 0
                    setGSM_num_0()
                Case 20 ' num 1
                    setGSM_num_1()
                Case 21 ' num 2
                    setGSM_num_2()
                Case 22 ' num 3
                    setGSM_num_3()
                Case 23 ' sms_encode
                    setGSM_sms_encode()
                Case 24 'CONFIGURAZIONE FTP invio ftp abilitato
                    setGSM_ftp_enable()
                Case 25 'invio  periodico ftp
                    setGSM_ftp_period()
                Case 26 'start date
                    setGSM_ftp_startdate()
                Case 27 ' Stop date
                    setGSM_ftp_startstopdate()

                Case 28 'CONFIGURAZIONE EMAIL invio email abilitato
                    setGSM_email_enable()
                Case 29 'invio  periodico email
                    setGSM_email_period()
                Case 30 'start date
                    setGSM_email_startdate()
                Case 31 ' Stop date
                    setGSM_email_startstopdate()
                Case 32 ' SMS TEST
                    setGSM_sms_test()
                Case 33 ' EMAIL TEST
                    setGSM_email_test()
                Case 34 ' FTP TEST
                    setGSM_ftp_test()
                Case 35 ' lingua
                    setGSM_language()
                Case 36 ' email all measures
                    setGSM_email_al_meas()
                Case 37 ' email all rf
                    setGSM_email_al_rf()
                Case 38 ' sms all measures
                    setGSM_sms_al_meas()
                Case 39 ' sms all rf
                    setGSM_sms_al_rf()
                Case 40 ' MODO TRASMISSIONE EMAIL
                    setGSM_email_modo_trasmissione()
                Case 41 ' MODO TRASMISSIONE FTP
                    SetGSM_ftp_modo_trasmissione()
                Case 42 ' TCP SRV ADDRESS
                    setGSM_tcpserver_address()
                Case 43 ' TCP SRV PORT
                    setGSM_tcpserver_port()
                Case 44 ' attiva SERVER TCP
                    setGSM_attiva_modalita_server()
                Case 45 ' configurazione sicurezza email
                    setGSM_email_modo_sicurezza_connessione()

                Case 46 ' HTTP HOST
                    SetGSM_http_host()
                Case 47 ' HTTP PORT
                    SetGSM_http_port()
                Case 48 ' HTTP LINK PATH
                    SetGSM_http_absoluteLink()
                Case 49 'invio  periodico http
                    SetGSM_http_en_period()
                Case 51 'start date
                    SetGSM_http_startdate()
                Case 52 ' Stop date
                    SetGSM_http_startstopdate()
                Case 53 ' http test
                    SetGSM_http_test()
                Case 54
                    SetGSM_state = 99 'debug
                Case 99
                    SetGSM_state = -1
                    FormImposta_GSM.CaricaLabel()
                    fg_leggiInfoGSM = True
                    statoLeggiInfoGSM = 0
            End Select
        End With

        ' Steps the read-back on every call while armed, including the call that armed it at 99.
        If fg_leggiInfoGSM Then
            LeggiInfoGSM()
        End If

        ' One-shot flag that arms the read-back; it starts on the next call because the read check
        ' runs first.
        If fg_invio_setupGSM Then  : fg_invio_setupGSM = False
            fg_leggiInfoGSM = True 'scateno la richiesta di tutte le info
        End If
    End Sub

    Private Sub ImpostazioniUSER()
        With FormSetup_User

            If fg_leggiInfo_SetupUser = True Then
            End If

        End With
    End Sub


    ''' <summary>
    ''' Sends the battery/RF alarm email setting to the end device at IndirizzoSetup. Every ending
    ''' branch moves SetED_state to 21, the value held in nAll_ALrf.
    ''' </summary>
    Private Sub ImpostazioniAlarm_Battery_RFEmail()
        Dim nAll_ALrf = 21

        ' The header ends with ";" so the two checkbox bits follow directly. For example, address
        ' 5 with CheckBox4B_2 ticked and CheckBox4B_4 clear gives "<000>DAf;7;5;1;0".
        Dim cmd As String = String.Format("<000>{0};7;{1};", "DAf", CInt(IndirizzoSetup))
        Dim num_ch_out As Integer = 0

        With FormImposta_ED

            Select Case fg_req_ED_rf_alarm
                ' At -1 nothing is sent; the ED sequence just moves on to step 21.
                Case -1
                    SetED_state = nAll_ALrf

                Case 0
                    ' The phase is set to waiting before the command is queued, so this branch
                    ' runs once per attempt.
                    fg_req_ED_rf_alarm = 1
                    If .CheckBox4B_2.Checked Then cmd = cmd + "1;" Else cmd = cmd + "0;"
                    If .CheckBox4B_4.Checked Then cmd = cmd + "1" Else cmd = cmd + "0"

                    ListBox_SerCmd.Items.Add(cmd)
                    .Label5.Text = Dizionario.StringaTesto(4481)
                    cntTimeOut = 300
                    'Audit_Trail ---------------------------------------------------------------------------------
                    Info_Activity.login = Info_USER.login
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.old_data = Info_AP(matr).UserCode
                    Info_Activity.new_data = .TextBox2B_1.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                    '-----------------------------------------------------------------------------------------------------
                Case 1
                    If cntTimeOut > 0 Then
                        cntTimeOut -= 1

                    End If
                    ' After 299 calls with no reply, the phase returns to 0. The command is then
                    ' rebuilt from the current checkboxes and sent again, with a new audit entry.
                    If cntTimeOut = 1 Then
                        fg_req_ED_rf_alarm = 0
                    End If

                ' Outcomes 2 and 3 differ only in the status text; both end the step, move the ED
                ' sequence on and log the result.
                Case 2
                    fg_req_ED_rf_alarm = -1
                    SetED_state = nAll_ALrf
                    .Label5.Text = Dizionario.StringaTesto(4482)
                    cntTimeOut = 300
                    'Audit_Trail ---------------------------------------------------------------------------------
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text
                    Info_Activity.remark = .Label5.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                    '-----------------------------------------------------------------------------------------------------
                Case 3
                    fg_req_ED_rf_alarm = -1
                    SetED_state = nAll_ALrf
                    .Label5.Text = Dizionario.StringaTesto(4483)
                    cntTimeOut = 300
                    'Audit_Trail ---------------------------------------------------------------------------------
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text
                    Info_Activity.remark = .Label5.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                    '-----------------------------------------------------------------------------------------------------
            End Select
        End With
    End Sub


    ''' <summary>
    ''' Sends the measurement-alarm email mask for each present channel of the end device at
    ''' IndirizzoSetup, then moves SetED_state to 31, the value in nAll_Misure.
    ''' </summary>
    Private Sub ImpostazioniAlarm_MeasuresEmail()
        Dim nAll_Misure = 31

        Dim num_ch As Integer = 0
        Dim cmd As String = String.Format("<000>{0};7;{1}", "DAb", CInt(IndirizzoSetup))
        Dim num_ch_out As Integer

        With FormImposta_ED

            Select Case fg_SetAlarm_measuresEmail
                ' At -1 nothing is sent; the ED sequence just moves on to step 31.
                Case -1
                    SetED_state = nAll_Misure
                Case 0
                    fg_SetAlarm_measuresEmail = 1

                    ' The upper bound is inclusive: channels 0 through NumeroMaxMisureSupportabili
                    ' are checked, so ch_vect, ChkBox_A and ChkBox_B need one more entry than that
                    ' number.
                    For num_ch = 0 To Info_NET(matr, CInt(IndirizzoSetup)).NumeroMaxMisureSupportabili
                        If (Info_NET(matr, CInt(IndirizzoSetup)).ch_vect(num_ch).fgChPresent) Then
                            ' Each present channel adds ";channel;mask" with A = 1 and B = 2. For
                            ' example, address 3 with channel 0 on A only and channel 2 on both:
                            ' "<000>DAb;7;3" + ";0;1" + ";2;3". If no channel is present, only the
                            ' header is sent.
                            cmd = cmd + ";" + num_ch.ToString + ";"
                            num_ch_out = 0
                            If .ChkBox_A(num_ch).Checked Then num_ch_out += 1
                            If .ChkBox_B(num_ch).Checked Then num_ch_out += 2
                            cmd = cmd + num_ch_out.ToString
                        End If
                    Next
                    ListBox_SerCmd.Items.Add(cmd)
                    .Label5.Text = Dizionario.StringaTesto(4484)
                    cntTimeOut = 300
                    'Audit_Trail ---------------------------------------------------------------------------------
                    Info_Activity.login = Info_USER.login
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.old_data = Info_AP(matr).UserCode
                    Info_Activity.new_data = .TextBox2B_1.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                    '-----------------------------------------------------------------------------------------------------
                Case 1
                    If cntTimeOut > 0 Then
                        cntTimeOut -= 1

                    End If
                    ' After 299 calls with no reply, the phase returns to 0 and the mask is
                    ' rebuilt from the current checkboxes and sent again.
                    If cntTimeOut = 1 Then
                        fg_SetAlarm_measuresEmail = 0
                    End If

                ' Outcomes 2 and 3 differ only in the status text; both end the step, set
                ' SetED_state to 31 and log the result.
                Case 2
                    fg_SetAlarm_measuresEmail = -1
                    SetED_state = nAll_Misure
                    .Label5.Text = Dizionario.StringaTesto(4485)
                    cntTimeOut = 300
                    'Audit_Trail ---------------------------------------------------------------------------------
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text
                    Info_Activity.remark = .Label5.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                    '-----------------------------------------------------------------------------------------------------
                Case 3
                    fg_SetAlarm_measuresEmail = -1
                    SetED_state = nAll_Misure
                    .Label5.Text = Dizionario.StringaTesto(4486)
                    cntTimeOut = 300
                    'Audit_Trail ---------------------------------------------------------------------------------
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text
                    Info_Activity.remark = .Label5.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                    '-----------------------------------------------------------------------------------------------------
            End Select


        End With
    End Sub


End Class
