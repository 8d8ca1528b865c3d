Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ' Reply parser of the access point. Each reply line is "<NNN>CMD;field;field..." and echoes
    ' the address and the command it answers; "?" in place of the fields means the command was
    ' refused. The command's fg_CMD_xx flag then goes from 1 (waiting) to 2 (done) or 3
    ' (refused), and so does the monitor step that sent it. Lines of several records:
    '   <NNN>YM;yyMMddHHmmss;n;mask;(status;type;meas;unit;res) per present channel  live values (BYM)
    '   <NNN>M;yyMMddHHmmss;n;mask;...   stored record of the download (RN), closed by <000>RN;count
    '   <NNN>;yyyy-MM-dd HH:mm:ss;mac;am|ar|ab|ai;...   alarm list (RA), closed by <000>RA;count
    Private Sub ParseData(ByVal s As String)
        For Each riga As String In s.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
            riga = riga.Trim
            If riga.Length > 5 AndAlso riga.StartsWith("<") AndAlso riga.Chars(4) = ">" AndAlso IsNumeric(riga.Substring(1, 3)) Then
                ParseRiga(riga)
            End If
        Next
    End Sub

    ' The flag of a command: a lower case letter is written "_x", so Bu is fg_CMD_B_u and Bmu
    ' is fg_CMD_B_m_u.
    Private Function FlagComando(ByVal cmd As String) As Reflection.FieldInfo
        Dim nome As String = ""
        For Each c As Char In cmd
            nome &= If(Char.IsLower(c), "_" & c, c)
        Next
        Return GetType(Variabili).GetField("fg_CMD_" & nome, Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static Or Reflection.BindingFlags.IgnoreCase)
    End Function

    ' The setup steps' set commands: each step sets its request flag to 1 when it queues the
    ' command, and the reply moves the flag that waits to 2 or 3. One command serves several
    ' setups (D3 the access point, a repeater, an end device, an alarm unit or every device); one
    ' step runs at a time, so only its flag is at 1. DGEMAIL and DGNUM carry their slot, sent one after another.
    Private Shared ReadOnly FlagImpostazioni As New Dictionary(Of String, String) From {
        {"D3", "fg_req_AP_user_code fg_req_RE_user_code fg_req_ED_user_code fg_req_All_user_code fg_req_AL_user_code"},
        {"D6", "fg_req_AP_group fg_req_RE_group fg_req_ED_group fg_req_AL_group"},
        {"SN", "fg_req_NET_AddDevices fg_req_RE_cambio_Addr fg_req_ED_cambio_Addr fg_req_ED_Appartiene_Modbus fg_req_ED_recovery_data fg_req_AL_cambio_Addr fg_req_AL_Appartiene_Modbus"}, {"PB", "fg_req_RE_buzzer_test fg_req_ED_buzzer_test fg_req_AL_buzzer_test"},
        {"DAA", "fg_req_CLOCK_auto_time_sync fg_req_CLOCK_auto_time_zone fg_req_CLOCK_gsm_offset_index"},
        {"RP", "fg_req_AP_log_oldest fg_req_ED_log_oldest"}, {"SH", "fg_set_net_maxhop"}, {"Sl", "fg_set_net_latenza"}, {"SZ", "fg_set_net_jointoken"},
        {"LT", "fg_req_allED_meas_log fg_req_ED_meas_interval"}, {"LS", "fg_req_allED_meas_log fg_req_ED_log_activ"}, {"LM", "fg_req_allED_meas_log fg_req_ED_log_cicl"},
        {"JW", "fg_refresh_ED fg_refresh_RE"}, {"D8", "fg_modify_channel_meas"}, {"ci", "fg_CAL_delta_time_percent fg_req_ED_ch3_meas"},
        {"APDB", "fg_attiva_cfr_21 fg_disattiva_cfr_21"}, {"PW", "fg_req_AP_UserPassw"},
        {"Mt", "fg_req_allED_rf_log_interval"}, {"DAb", "fg_SetAlarm_measuresEmail"}, {"SRW", "fg_lowpowerParametri"}, {"Wd", "fg_sincronizzaNetAP"},
        {"DGPRSUSER", "fg_req_GSM_user_code"}, {"DGPRSPSW", "fg_req_GSM_psw"}, {"DGPIN", "fg_req_GSM_pin"},
        {"DGAPN", "fg_req_GSM_apn"}, {"DGSMSENCODE", "fg_req_GSM_sms_encode"},
        {"DGRETEMAIL", "fg_req_GSM_ret_email fg_req_APW_ret_email"},
        {"DGSMTPUSER", "fg_req_GSM_smtp_user fg_req_APW_smtp_user"},
        {"DGSMTPPSW", "fg_req_GSM_smtp_psw fg_req_APW_smtp_psw"},
        {"DGSMTPSERVER", "fg_req_GSM_smtp_server fg_req_APW_smtp_server"},
        {"DGSMTPPORT", "fg_req_GSM_smtp_port fg_req_APW_smtp_port"},
        {"DGSMTPCFG", "fg_req_GSM_smtp_cfg fg_req_APW_smtp_cfg"},
        {"DGFTPSERVER", "fg_req_GSM_ftp_server fg_req_APW_ftp_server"},
        {"DGFTPUSER", "fg_req_GSM_ftp_user fg_req_APW_ftp_user"},
        {"DGFTPPSW", "fg_req_GSM_ftp_psw fg_req_APW_ftp_psw"},
        {"DGFTPFILEDEST", "fg_req_GSM_ftp_file_dest fg_req_APW_ftp_file_dest"},
        {"DGFTPPORT", "fg_req_GSM_ftp_port fg_req_APW_ftp_port"},
        {"DGLA", "fg_req_GSM_language fg_req_APW_language"},
        {"DGEMAIL", "fg_req_GSM_email_0 fg_req_GSM_email_1 fg_req_GSM_email_2 fg_req_GSM_email_3 fg_req_APW_email_0 fg_req_APW_email_1 fg_req_APW_email_2 fg_req_APW_email_3"},
        {"DGNUM", "fg_req_GSM_num_0 fg_req_GSM_num_1 fg_req_GSM_num_2 fg_req_GSM_num_3"},
        {"lDES", "fg_req_LORA_DeviceEUI"}, {"lJES", "fg_req_LORA_AppEUI"}, {"lJTS", "fg_req_LORA_JOIN_Type"},
        {"lAKS", "fg_req_LORA_ApplicationKey"}, {"lDAS", "fg_req_LORA_DeviceAddress"},
        {"lNSKS", "fg_req_LORA_NetworkSessionKey"}, {"lASKS", "fg_req_LORA_ApplicationSessionKey"},
        {"lJS", "fg_req_LORA_Join fg_req_LORA_UnJoin"}, {"lPS", "fg_req_LORA_Protocol"},
        {"lINS", "fg_req_LORA_InfoNotification"}, {"lATS", "fg_req_LORA_TimeSync"},
        {"lCMS", "fg_req_LORA_AckRequest"}, {"lR1DS", "fg_req_LORA_RxWindow1_Delay"},
        {"lR2DS", "fg_req_LORA_RxWindow2_Delay"}, {"lR2DRS", "fg_req_LORA_RxWindow2_DataRate"},
        {"lR2FS", "fg_req_LORA_RxWindow2_Frequency"}, {"lDFLT", "fg_req_LORA_SetToDefault"}}

    ' The read sequences of the setup forms (LeggiInfoLORA, LeggiInfoAPW, LeggiInfoGSM) send one
    ' command a step and wait: the reply to that step's command, even a refused one, lets the
    ' next step go. Step 26 of the Wi-Fi/LAN read sends nothing.
    Private Shared ReadOnly LetturaLORA() As String = "lDEG lJEG lJTG lAKG lDAG lNSKG lASKG lREG lPG lING lATG lCMG lR1DG lR2DG lR2DRG lR2FG".Split(" "c)
    Private Shared ReadOnly LetturaAPW() As String = ("GGRETEMAIL GGSMTPUSER GGSMTPPSW GGSMTPSERVER GGSMTPPORT GGSMTPCFG GGFTPSERVER GGFTPUSER " &
        "GGFTPPSW GGFTPFILEDEST GGFTPPORT GGEMAIL GGEMAIL GGEMAIL GGEMAIL GGLA GGFP BP GMA GW1 JR GPWM GWMAA BMA BMP GWIP - GWN " &
        "GWR-RP20 GW-!RP10 GWS GWTLSP GURL GGHP GGsWSERVER GGsP GGEP").Split(" "c)
    Private Shared ReadOnly LetturaGSM() As String = ("GGPRSUSER GGPRSPSW GGPIN GGAPN GGRETEMAIL GGSMTPUSER GGSMTPPSW GGSMTPSERVER GGSMTPPORT " &
        "GGSMTPCFG GGFTPSERVER GGFTPUSER GGFTPPSW GGFTPFILEDEST GGFTPPORT GGEMAIL GGEMAIL GGEMAIL GGEMAIL GGNUM GGNUM GGNUM GGNUM " &
        "GGLA GGFP GGEP BP GGTCPSERVER GGTCPSERVERPORT GGTC GGSMSENCODE GURL GGHP GGSMTPSTYLE").Split(" "c)

    ' The Info_AP fields a read reply fills, in the order of its fields; "*" is APW_ or GSM_ as
    ' the Wi-Fi/LAN or the GSM read asks, and a name ending in "_" takes the slot (GGEMAIL;slot;address).
    Private Shared ReadOnly CampiLettura As New Dictionary(Of String, String) From {
        {"lDEG", "LORA_DeviceEui"}, {"lJEG", "LORA_AppEui"}, {"lJTG", "LORA_JoinType"},
        {"lAKG", "LORA_ApplicationKey"}, {"lDAG", "LORA_DeviceAddress"}, {"lNSKG", "LORA_NetworkSessionKey"},
        {"lASKG", "LORA_ApplicationSessionKey"}, {"lREG", "LORA_Region"}, {"lPG", "LORA_Protocol"},
        {"lING", "LORA_InfoNotification"}, {"lATG", "LORA_TimeSync"}, {"lCMG", "LORA_AckRequest"},
        {"lR1DG", "LORA_Enable_RxWindow1_Delay LORA_RxWindow1_Delay"},
        {"lR2DG", "LORA_Enable_RxWindow2_Delay LORA_RxWindow2_Delay"},
        {"lR2DRG", "LORA_Enable_RxWindow2_DataRate LORA_RxWindow2_DataRate"},
        {"lR2FG", "LORA_Enable_RxWindow2_Frequency LORA_RxWindow2_Frequency"},
        {"GGPRSUSER", "*user_code"}, {"GGPRSPSW", "*psw"}, {"GGPIN", "*pin"}, {"GGAPN", "*apn"},
        {"GGRETEMAIL", "*ret_email"}, {"GGSMTPUSER", "*smtp_user"}, {"GGSMTPPSW", "*smtp_psw"},
        {"GGSMTPSERVER", "*smtp_server"}, {"GGSMTPPORT", "*smtp_port"}, {"GGSMTPCFG", "*smtp_cfg"},
        {"GGFTPSERVER", "*ftp_server"}, {"GGFTPUSER", "*ftp_user"}, {"GGFTPPSW", "*ftp_psw"},
        {"GGFTPFILEDEST", "*ftp_file_dest"}, {"GGFTPPORT", "*ftp_port"}, {"GGLA", "*language"},
        {"GGSMSENCODE", "*sms_encode"}, {"GGEMAIL", "*email_"}, {"GGNUM", "*num_"},
        {"GWIP", "*dhcp_on_IP *address_IP *subnet_IP *gateway_IP *dns_on_IP *dns1_IP *dns2_IP"},
        {"GW-!RP10", "*wifi_ssid *wifi_security_type *wifi_connection_status *wifi_rssi"}}

    ' A reply to the step a read sequence waits on: its fields go to Info_AP, the step moves on.
    Private Sub LetturaImpostazione(ByVal cmd As String, ByVal f() As String, ByVal esito As Integer)
        Dim gruppo As String = ""
        If fg_leggiInfoLORA AndAlso fgLeggiInfoLORA_inviato AndAlso statoLeggiInfoLORA >= 0 AndAlso statoLeggiInfoLORA < LetturaLORA.Length AndAlso LetturaLORA(statoLeggiInfoLORA) = cmd Then
            statoLeggiInfoLORA += 1
            fgLeggiInfoLORA_inviato = False
        ElseIf fg_leggiInfoAPW AndAlso fgLeggiInfoAPW_inviato AndAlso statoLeggiInfoAPW >= 0 AndAlso statoLeggiInfoAPW < LetturaAPW.Length AndAlso LetturaAPW(statoLeggiInfoAPW) = cmd Then
            gruppo = "APW_"
            statoLeggiInfoAPW += 1
            fgLeggiInfoAPW_inviato = False
        ElseIf fg_leggiInfoGSM AndAlso fgLeggiInfoGSM_inviato AndAlso statoLeggiInfoGSM >= 0 AndAlso statoLeggiInfoGSM < LetturaGSM.Length AndAlso LetturaGSM(statoLeggiInfoGSM) = cmd Then
            gruppo = "GSM_"
            statoLeggiInfoGSM += 1
            fgLeggiInfoGSM_inviato = False
        Else
            Exit Sub
        End If
        If esito <> 2 OrElse Not CampiLettura.ContainsKey(cmd) Then Exit Sub
        Dim nomi As String = CampiLettura(cmd).Replace("*", gruppo)
        Dim valori As IEnumerable(Of String) = f.Skip(1)
        If nomi.EndsWith("_") Then
            nomi &= f(1)
            valori = f.Skip(2)
        End If
        Dim ap As ValueType = Info_AP(matr)
        For Each c As String() In nomi.Split(" "c).Zip(valori, Function(n, v) {n, v})
            GetType(Struct_info_AP).GetField(c(0)).SetValue(ap, Convert.ChangeType(c(1), GetType(Struct_info_AP).GetField(c(0)).FieldType))
        Next
        Info_AP(matr) = CType(ap, Struct_info_AP)
    End Sub

    Private Sub ParseRiga(ByVal riga As String)
        Dim f() As String = riga.Split(";"c)
        Dim cmd As String = f(0).Substring(5)
        Dim esito As Integer = If(f.Length > 1 AndAlso f(1) = "?", 3, 2)
        Select Case cmd
            Case ""     ' one alarm line, stored when the list is closed
                If ListaAllarmiRicevuti Is Nothing Then ListaAllarmiRicevuti = New List(Of String)
                ListaAllarmiRicevuti.Add(riga)
                varRA += 1
                Exit Sub
            Case "YM"
                StampaYM(f)
                Exit Sub
            Case "M"
                Parsing_DumpMemory(riga, True, False, Nothing)
                varRN += 1
                Exit Sub
            Case "0"    ' "<000>0;P0": the HD208 answers P0 so (Connecting_HID_208 waits for it)
                If f.Length > 1 AndAlso f(1) = "P0" Then ParseRiga(f(0).Substring(0, 5) & "P0;0")
                ' "<000>0;GNT;&" / "<000>0;DNT;&" (as the 005 terminal reads them): the network file's
                ' transfer may start (LeggiNetFileAP, ScriviNetFileAP); DNT's again once the access point took the file ("$": refused).
                If f.Length > 1 AndAlso f(1) = "GNT" AndAlso fg_leggiNetFileAP = 1 Then fg_leggiNetFileAP = 2
                If f.Length > 1 AndAlso f(1) = "DNT" AndAlso fg_scriviNetFileAP = 1 Then fg_scriviNetFileAP = 2
                If f.Length > 2 AndAlso f(1) = "DNT" AndAlso fg_scriviNetFileAP = 5 Then fg_scriviNetFileAP = If(f(2) = "$", 3, 6)
                Exit Sub
            Case "MT", "PW", "PDF", "SE" : EsitoPasso(cmd, esito)   ' steps that wait for values of their own (MDIParent1.ImpostazioniHD208.vb)
            Case "SF"   ' SF;channel;packets;RSSI;devices a radio channel, then SF;best channel (MDIParent1.SetNET.vb)
                If esito = 2 AndAlso fg_req_NET_SearchOptimalChannel = 1 Then CanaleOttimale(f)
                If f.Length > 2 Then Exit Sub
            Case "Dm" : EsitoNomeCanale(esito)   ' an end device's channel name (MDIParent1.Canali.vb)
            Case "BO", "BI", "BH", "DAB", "DAF", "DAC", "DAO"   ' the alarm setup's reads and sets (MDIParent1.LeggiInfo.vb)
                RispostaAllarmi(cmd, f, esito)
                Exit Sub
            Case "GI"   ' GI;session;session...: the HD208's log sessions, listed by FormScaricoDati_HD208
                listaSessioniLog = String.Join(";", f.Skip(1))
                varGI = f.Length - 1
                If fg_req_GI = 1 Then fg_req_GI = esito
                Exit Sub
        End Select
        LetturaImpostazione(cmd, f, esito)
        LetturaAP(cmd, f, esito)
        LetturaWifi(cmd, f, esito)   ' MDIParent1.LetturaAP.vb
        If esito = 2 Then
            Select Case cmd
                Case "ND"   ' ND;mac;model;type;serial;firmware version;firmware date;user code;group
                    Info_AP(matr).MacAddress = f(1)
                    Info_AP(matr).InstrModel = f(2)
                    Info_AP(matr).InstrType = f(3)
                    Info_AP(matr).InstrSN = f(4)
                    Info_AP(matr).InstrFirmVer = f(5)
                    Info_AP(matr).InstrFirmDate = f(6)
                    Info_AP(matr).UserCode = f(7)
                    Info_AP(matr).GroupName = f(8)
                Case "P1"   ' P1;level (0 standard, 1 plus)
                    Info_AP(matr).Level = f(1)
                Case "JZ", "JH", "Jl", "JRW", "Mt", "BT", "BL", "PW" : RispostaRete(cmd, f)   ' MDIParent1.LetturaNET.vb
                Case "SC"   ' SC;channel: the network's new radio channel, shown in the network window's status bar
                    If fg_req_NET_changechRF = 1 Then My.Forms.FormImposta_NET.ToolStripStatusLabel1.Text = f(1)
                Case "SJ" : listDevices.AddRange(f.Skip(1))   ' SJ;addr;addr...: the devices the search found (SetNET_SerchDevices)
                Case "SN" : RispostaIndirizzo(f)   ' an address change or Modbus membership taken: MDIParent1.Indirizzo.vb
                Case "PC"   ' PC;0 wrong password, 1 registered, 2 database format
                    fg_activation = CInt(f(1))
                Case "GA"   ' GA;yyMMddHHmmss, the clock of the access point
                    DataOraAP = f(1)
                Case "DA"   ' the clock set: Set_new_Clock reads 3 as done, 2 as failed
                    If fg_req_new_Clock = 1 Then fg_req_new_Clock = 3
                Case "DAA"  ' DAA;automatic clock sync;automatic time zone;time zone index
                    Info_AP(matr).net_auto_time_sync = CInt(f(1))
                    Info_AP(matr).net_auto_time_zone = CInt(f(2))
                    Info_AP(matr).net_offset_id = CInt(f(3))
                Case "B0", "BA"   ' B0;addr;type;model;serial;mac;firmware version;firmware date;group;user code;RF log interval;measurement
                    ' interval (both indexes of table_RFTime);log mode;log status;error status;battery presence;percentage;life;power;frequency;logical channel
                    Dim a As Integer = CInt(f(1))
                    With Info_NET(matr, a)
                        .Present = True
                        .AddrID = f(1)
                        .InstrType = f(2)
                        .InstrModel = f(3)
                        .InstrSN = f(4)
                        .MacAddress = f(5)
                        .InstrFirmVer = f(6)
                        .InstrFirmDate = f(7)
                        .GroupName = f(8)
                        .UserCode = f(9)
                        .RF_Log_Time = f(10)
                        .Meas_Time = f(11) : .LogMode = f(12) : .LogStatus = f(13) : .ErrStatus = f(14)
                        .BatteryPresence = f(15) : .BatteryPercentage = f(16) : .BatteryLife = f(17) : .Power = f(18) : .Frequency = f(19) : .LogicalChannel = f(20)
                    End With
                    If f(2) = "AL" Then LetturaAL(a, f)
                    ' BA is the device the grid's Setup column or a setup form's Reload asked for
                    ' (LeggiInfoED; with an HD208, getCMD_BA): its setup form opens, or shows it again.
                    If cmd = "BA" AndAlso fg_lettura_BA_nuovi_dispositivi Then
                        fg_lettura_BA_nuovi_dispositivi = False   ' a device the search found: the next one is read (SetNET_SerchDevices)
                    ElseIf cmd = "BA" AndAlso TipoConnessione = "3" Then
                        FormImposta_ED_HD208.Show()
                        AggiornaImpostaED_HD208(a)
                    ElseIf cmd = "BA" Then
                        Select Case f(2)
                            Case "RE"
                                FormImposta_RE.Show()
                                AggiornaImpostaRE(a)
                            Case "AL"
                                FormImposta_AL.Show()
                                AggiornaImpostaAL(a)
                            Case Else
                                FormImposta_ED.Show()
                                AggiornaImpostaED(a)
                        End Select
                    End If
                Case "B3"   ' B3;addr;(type;unit;resolution) per channel, 255 for a channel that is absent
                    Dim a As Integer = CInt(f(1))
                    For ch As Integer = 0 To (f.Length - 2) \ 3 - 1
                        With Info_NET(matr, a).ch_vect(ch)
                            .fgTipoMeas = f(2 + 3 * ch)
                            .fgUnitMeas = f(3 + 3 * ch)
                            .fgResolution = f(4 + 3 * ch)
                            .fgChPresent = .fgTipoMeas <> "255"
                        End With
                    Next
                    Info_NET(matr, a).nMeasure = (f.Length - 2) \ 3
                    Info_NET(matr, a).NumeroMaxMisureSupportabili = Info_NET(matr, a).nMeasure - 1   ' its last channel: the inclusive bound of the e-mail flags and of the channel list
                Case "B4"   ' B4;addr;connection status;battery level;rx power;hops;last packet
                    Dim a As Integer = CInt(f(1))
                    With Info_NET(matr, a)
                        .ConnStatus = f(2)
                        .Battery_Lev = f(3)
                        .Rx_PWR = f(4)
                        .Multi_Hop = f(5)
                        .Last_RF_Packet = f(6)
                    End With
                Case "RP", "RT"     ' read pointer set for the download; RP alone answers the oldest record
                    If cmd = "RP" AndAlso fg_req_AP_log_oldest = 1 Then datoOld.dateTime = f(1)   ' MDIParent1.SetAP_Log.vb
                    If cmd = "RP" AndAlso fg_req_ED_log_oldest = 1 Then datoOld_ED.dateTime = f(1)   ' MDIParent1.SetED_Soglie.vb
                    If fg_START_RN = 1 Then fg_START_RN = 2
                    If fg_START_RN = 8 Then fg_START_RN = 9
                Case "P0"   ' the last command of the connect sequence
                    If fg_CMD_P0 = 1 Then ReteConnessa()
                Case "UT"   ' UT;start;end;1: a memory dump accepted (MDIParent1.DumpAP.vb)
                    DumpAccettato(f)
                Case "TED", "TEU", "PDF", "SLP" : LetturaHD208(riga, f)   ' the HD208's own settings (MDIParent1.LetturaHD208.vb)
                Case "TD", "TU", "TH", "Td", "DL" : LetturaCanali(riga, f)   ' an end device's channel settings (MDIParent1.Canali.vb)
                Case "RA"   ' RA;count: the alarm lines sent before it go to the alarm list
                    If ListaAllarmiRicevuti IsNot Nothing Then ParsingListaAllarmiRicevuti(ListaAllarmiRicevuti)
                    ListaAllarmiRicevuti = New List(Of String)
            End Select
        ElseIf cmd = "RP" Or cmd = "RT" Then
            If fg_START_RN = 1 Or fg_START_RN = 8 Then fg_START_RN = 3
        ElseIf cmd = "DA" And fg_req_new_Clock = 1 Then
            fg_req_new_Clock = 2
        End If
        Dim flags As New List(Of Reflection.FieldInfo) From {FlagComando(cmd)}
        If FlagImpostazioni.ContainsKey(cmd) Then flags.AddRange(FlagImpostazioni(cmd).Split(" "c).Select(Function(n) GetType(Variabili).GetField(n)))
        ' Any other set command, one of the last sent (ListBoxTx; a slow reply may come after the
        ' next command went out): the step that sent it waits on its own request flag, the one at
        ' 1. The monitor's, download's and clock's commands are not a setup step's.
        Dim propri As Boolean = {"RA", "RN", "RP", "RT", "DA"}.Contains(cmd) OrElse (ListaMonitor_YM IsNot Nothing AndAlso ListaMonitor_YM.Any(Function(m) m.Length > 5 AndAlso m.Substring(5).Split(";"c)(0) = cmd))
        If flags(0) Is Nothing AndAlso flags.Count = 1 AndAlso Not propri AndAlso ListBoxTx.Items.Cast(Of Object).Skip(ListBoxTx.Items.Count - 3).Any(Function(t) CStr(t) = f(0) OrElse CStr(t).StartsWith(f(0) & ";")) Then
            flags.AddRange(GetType(Variabili).GetFields.Where(Function(c) c.Name.StartsWith("fg_req_") AndAlso c.FieldType Is GetType(Integer)))
        End If
        ' The clock's steps (MDIParent1.SetClock.vb) read 3 as done and 2 as failed, the other way round.
        For Each flag As Reflection.FieldInfo In flags
            If flag IsNot Nothing AndAlso CInt(flag.GetValue(Nothing)) = 1 Then flag.SetValue(Nothing, If(flag.Name.StartsWith("fg_req_CLOCK_"), 5 - esito, esito))
        Next
        ' The monitor step waiting for this command moves on.
        If fg_MonitorState_NET = 1 AndAlso ListaMonitor_YM IsNot Nothing AndAlso MonitorState_NET < ListaMonitor_YM.Count Then
            If ListaMonitor_YM(MonitorState_NET).Substring(5).Split(";"c)(0) = cmd Then fg_MonitorState_NET = esito
        End If
    End Sub

    ' When the connect sequence ends, the network it read fills the grid, the access point's
    ' database and the monitor list, as adding devices does (SetNET_AddDevices).
    Private Sub ReteConnessa()
        Dim mac As String = Info_AP(matr).MacAddress
        For Each elenco As String In {"GroupsList", "GraphsList", "DevicesList"}
            If System.IO.File.Exists(DirectoryIni & elenco & mac & ".txt") = False Then
                System.IO.File.WriteAllText(DirectoryIni & elenco & mac & ".txt", "")
            End If
        Next
        If System.IO.File.Exists(DirectoryIni & "SetupView" & mac & ".txt") = False Then
            Config_view_base(mac)
        End If
        ListaDevice(matrView) = New List(Of Integer)
        dataTable_Info(0).Rows.Clear()
        creaDataTable()
        For Each a As Integer In ListaDevice(matrView)
            AggiornaDataGRidView(a)
        Next
        VisibleDataGridView()
        fg_create_DB = False
        CreoDataBase_InfoAP_MySQL()
        creoDataBase_InfoNet_MySQL()
        Aggiorno_InfoNet_mysql()
        creoDataBase_DatiNet_MySQL()
        CreoDataBase_Instruments_MySQL()
        Aggiorno_Instruments_mysql()
        SaveDataBase_yaxis_MySQL()
        fg_create_DB = True
        CreoListaMonitor()
        CreoListaReteXML()
        Verifica_Presenza_LORA_Devices()   ' a LoRa ("LR") device enables Setup > LoRa (AbilitaTasti_Ambiente)
        MonitorState_NET = 0
    End Sub
End Class
