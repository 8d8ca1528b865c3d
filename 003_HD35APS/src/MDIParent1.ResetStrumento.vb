' Keeps the main window's connection controls and device-info fields in step with integer control
' ids, and returns the program's shared request state to a neutral starting point. All of that
' state lives in Variabili: the Reset_* routines set each device family's state value and request
' flags to -1, and Reset_NET chains all of them before clearing a further set of var* fields and
' the Info_NET table. Reset_NET also runs Reset_DumpBackground, which puts the background-dump
' menu items and check box back to their "start" look. DisconnettiStrumento sets a flag before
' calling Connessione. VerificaPassword and Inserisci_OutputAllarme_NET are small helpers that
' work on their inputs and on the alarm setup form.
Imports MigraDoc
Imports MigraDoc.Rendering
Imports MigraDoc.DocumentObjectModel
Imports MigraDoc.DocumentObjectModel.Tables
Imports MigraDoc.RtfRendering
Imports MigraDoc.DocumentObjectModel.Styles
Imports MigraDoc.DocumentObjectModel.Shapes
Imports System.Drawing.Printing
Imports System.Security.Principal



Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Turns the six serial-port and device-selection controls on or off as a group. Pass False to
    ''' lock the settings while a link is in use and True to let the user edit them again; no other
    ''' control is affected.
    ''' </summary>
    Private Sub EnableSettingsCtrls(ByVal enable As Boolean)
        m_edit_baudrate.Enabled = enable
        m_comboDataBits.Enabled = enable
        m_comboParity.Enabled = enable
        m_comboStopBits.Enabled = enable
        m_comboFlowControl.Enabled = enable
        m_comboDeviceList.Enabled = enable
    End Sub

    ''' <summary>
    ''' Only the Enabled state of the connect check box is handled, and only for the
    ''' IDC_CHECK_CONNECT id. Any other id falls through the Select Case and changes nothing.
    ''' </summary>
    Private Sub CheckDlgButton(ByVal type As Integer, ByVal enable As Boolean)
        Select Case type
            Case Variabili.IDC_CHECK_CONNECT
                Me.m_check_connect.Enabled = enable
        End Select
    End Sub

    ''' <summary>
    ''' Routes a text value to the text box that matches an IDC_* id. Ids not listed here are
    ''' ignored without an error, so a new field needs its own Case branch before it can be set this
    ''' way.
    ''' </summary>
    Private Sub SetDlgItemText(ByVal type As Integer, ByVal value As String)
        Select Case type
            Case Variabili.IDC_EDIT_VID
                Me.m_vid.Text = value
            Case Variabili.IDC_EDIT_PID
                Me.m_pid.Text = value
            Case Variabili.IDC_EDIT_SERIAL
                Me.m_serial.Text = value
            Case Variabili.IDC_EDIT_PATH
                Me.m_path.Text = value
            Case Variabili.IDC_EDIT_PART_NUMBER
                Me.m_partNumber.Text = value
            Case Variabili.IDC_EDIT_VERSION
                Me.m_version.Text = value
            Case Variabili.IDC_EDIT_MFR
                Me.m_manufacturer.Text = value
            Case Variabili.IDC_EDIT_PRODUCT
                Me.m_product.Text = value
            ' The connect check box is the one id with side effects: besides its own caption, the
            ' toolbar button and the menu item get a matching image, text and tooltip.
            Case Variabili.IDC_CHECK_CONNECT
                Me.m_check_connect.Text = value
                ' Only two exact captions are recognised. StringaTesto(9) selects the refresh
                ' image and StringaTesto(10) selects replace21. Any other string updates the check
                ' box caption alone and leaves the toolbar and menu as they were.
                Select Case value
                    Case Dizionario.StringaTesto(9)
                        Me.Strip_Connet.Image = My.Resources.Resources.refresh
                        Me.ConnectToolStripMenuItem.Image = My.Resources.Resources.refresh
                        Me.Strip_Connet.Text = Dizionario.StringaTesto(9)
                        Me.Strip_Connet.ToolTipText = Dizionario.StringaTesto(9)
                        Me.ConnectToolStripMenuItem.Text = Dizionario.StringaTesto(9)
                        Me.ConnectToolStripMenuItem.ToolTipText = Dizionario.StringaTesto(9)
                    Case Dizionario.StringaTesto(10)
                        Me.Strip_Connet.Image = My.Resources.Resources.replace21
                        Me.ConnectToolStripMenuItem.Image = My.Resources.Resources.replace21
                        Me.Strip_Connet.Text = Dizionario.StringaTesto(10)
                        Me.Strip_Connet.ToolTipText = Dizionario.StringaTesto(10)
                        Me.ConnectToolStripMenuItem.Text = Dizionario.StringaTesto(10)
                        Me.ConnectToolStripMenuItem.ToolTipText = Dizionario.StringaTesto(10)

                End Select
        End Select
    End Sub
    ''' <summary>
    ''' Returns everything from character index 3 onward, so "ABC123" gives "123" and a
    ''' three-character string gives "". A string shorter than three characters makes Substring
    ''' throw ArgumentOutOfRangeException, and a Nothing argument throws NullReferenceException.
    ''' Neither is caught here, so callers must pass at least three characters.
    ''' </summary>
    Private Function estrapolaNumero(ByVal str As String) As String

        Return str.Substring(3)


    End Function
    ''' <summary>
    ''' Acts only when fg_connect is False; when it is True the routine returns without touching any
    ''' state.
    ''' </summary>
    Private Sub DisconnettiStrumento()

        Try

            If Variabili.fg_connect = False Then


                ' The flag is set before Connessione runs, so it already reads True for the whole
                ' of that call.
                Variabili.fg_disconnessione_volontaria = True

                ' Any exception thrown by Connessione is caught by the empty handler below and
                ' dropped. The caller gets no signal that the call failed, and
                ' fg_disconnessione_volontaria stays True.
                Connessione()

            End If
        Catch ex As Exception

        End Try


    End Sub
    Public Sub SafeDisconnect()
    End Sub


    ''' <summary>
    ''' Returns False only in one case: the input splits on ';' into exactly three fields and the
    ''' third, once trimmed, is "#". For example, "a;b; # " gives False and shows the warning, while
    ''' "a;b;#;c" (four fields) and "" (one field) both give True.
    ''' </summary>
    Private Function VerificaPassword(ByVal dato As String) As Boolean

        Try
            ' Convert.ToChar turns the one-character string into the Char that Split expects.
            Dim parser() As String = dato.Split(Convert.ToChar(";"))

            If (parser.Length = 3) Then
                If parser(2).Trim() = "#" Then

                    MessageBox.Show(Dizionario.StringaTesto(1599), Variabili.NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    Return False
                End If
            End If

        Catch ex As Exception

            MessageBox.Show(ex.ToString())
            Return False
        End Try

        Return True


    End Function

    ''' <summary>
    ''' Clears the access point's pending work. SetAP_state and every AP request flag go back to -1,
    ''' including channel change, config file read/write, the log and dump flags and the
    ''' unit-of-measure changes. fg_save_cfr21 is also set to -1 here and again in Reset_APW, so
    ''' calling either routine clears it for both.
    ''' </summary>
    Public Sub Reset_AP()
        Variabili.SetAP_state = -1
        Variabili.fg_req_AP_user_code = -1
        Variabili.fg_req_AP_group = -1
        Variabili.fg_req_ViewStatistics = -1
        Variabili.fg_req_AP_autoReconn = -1
        Variabili.fg_req_AP_Rst_batt = -1
        Variabili.fg_req_AP_buzzer_meas = -1
        Variabili.fg_req_AP_buzzer_RF = -1
        Variabili.fg_req_AP_sogliaPER = -1
        Variabili.fg_req_AP_BatteryLevel = -1

        Variabili.fg_req_AP_cambio_ModAddr = -1
        Variabili.fg_req_AP_cambio_ModBaud = -1
        Variabili.fg_req_AP_cambio_ModInterfaccia = -1
        Variabili.fg_req_AP_cambio_ModParStop = -1
        Variabili.fg_req_AP_cambio_ModTempoAttesa = -1
        Variabili.fg_req_AP_cambio_ModFamiglia = -1
        Variabili.fg_req_AP_dump_ModRegistri = -1
        Variabili.fg_req_AP_cambio_ModPsw = -1
        Variabili.fg_req_AP_cambio_umT = -1
        Variabili.fg_req_AP_cambio_umPress = -1
        Variabili.fg_req_AP_cambio_umVel = -1
        Variabili.fg_req_AP_SearchOptimalChannel = -1
        Variabili.fg_esegui_cambio_chRF = -1
        Variabili.fg_req_AP_letturaFileConfig = -1
        Variabili.fg_req_AP_scritturaFileConfig = -1
        Variabili.fg_req_AP_UserPassw = -1
        Variabili.fg_req_AP_log_oldest = -1
        Variabili.fg_dump_fromAP = -1
        Variabili.fg_SUB_dump_fromAP = -1

        Variabili.fg_req_AP_Password_Database = -1
        Variabili.fg_req_AP_cambio_umPioggia = -1

        Variabili.fg_req_AP_cambio_umPress_r4 = -1
        Variabili.fg_req_AP_cambio_umPress_r1_r2_r3_r5 = -1

        Variabili.fg_save_cfr21 = -1
    End Sub
    ''' <summary>
    ''' Puts SetGSM_state and every GSM request flag back to -1. The group covers the PIN/APN, SMTP,
    ''' FTP, HTTP, email/SMS recipient, schedule, test and TCP server settings. Only fields of
    ''' Variabili are touched, with no change to the UI.
    ''' </summary>
    Public Sub Reset_GSM()
        Variabili.SetGSM_state = -1
        Variabili.fg_req_GSM_user_code = -1
        Variabili.fg_req_GSM_psw = -1
        Variabili.fg_req_GSM_pin = -1
        Variabili.fg_req_GSM_apn = -1
        Variabili.fg_req_GSM_ret_email = -1
        Variabili.fg_req_GSM_smtp_user = -1
        Variabili.fg_req_GSM_smtp_psw = -1
        Variabili.fg_req_GSM_smtp_server = -1
        Variabili.fg_req_GSM_smtp_port = -1
        Variabili.fg_req_GSM_smtp_cfg = -1
        Variabili.fg_req_GSM_ftp_server = -1
        Variabili.fg_req_GSM_ftp_user = -1
        Variabili.fg_req_GSM_ftp_psw = -1
        Variabili.fg_req_GSM_ftp_file_dest = -1
        Variabili.fg_req_GSM_ftp_port = -1
        Variabili.fg_req_GSM_email_0 = -1
        Variabili.fg_req_GSM_email_1 = -1
        Variabili.fg_req_GSM_email_2 = -1
        Variabili.fg_req_GSM_email_3 = -1
        Variabili.fg_req_GSM_num_0 = -1
        Variabili.fg_req_GSM_num_1 = -1
        Variabili.fg_req_GSM_num_2 = -1
        Variabili.fg_req_GSM_num_3 = -1
        Variabili.fg_req_GSM_sms_encode = -1
        Variabili.fg_req_GSM_ftp_enable = -1
        Variabili.fg_req_GSM_ftp_period = -1
        Variabili.fg_req_GSM_ftp_startdate = -1
        Variabili.fg_req_GSM_ftp_startstopdate = -1
        Variabili.fg_req_GSM_email_enable = -1
        Variabili.fg_req_GSM_email_period = -1
        Variabili.fg_req_GSM_email_startdate = -1
        Variabili.fg_req_GSM_email_startstopdate = -1
        Variabili.fg_req_GSM_sms_test = -1
        Variabili.fg_req_GSM_email_test = -1
        Variabili.fg_req_GSM_ftp_test = -1
        Variabili.fg_req_GSM_email_al_meas = -1
        Variabili.fg_req_GSM_email_al_rf = -1
        Variabili.fg_req_GSM_language = -1
        Variabili.fg_req_GSM_sms_al_meas = -1
        Variabili.fg_req_GSM_sms_al_rf = -1
        Variabili.fg_req_GSM_email_modo_trasmissione = -1
        Variabili.fg_req_GSM_ftp_modo_trasmissione = -1
        Variabili.fg_req_GSM_email_modo_sicurezza_connessione = -1
        Variabili.fg_req_GSM_tcpserver_address = -1
        Variabili.fg_req_GSM_tcpserver_port = -1
        Variabili.fg_req_GSM_attiva_modalita_server = -1

        Variabili.fg_req_GSM_http_host = -1
        Variabili.fg_req_GSM_http_port = -1
        Variabili.fg_req_GSM_http_absoluteLink = -1
        Variabili.fg_req_GSM_http_en_period = -1
        Variabili.fg_req_GSM_http_startdate = -1
        Variabili.fg_req_GSM_http_startstopdate = -1
        Variabili.fg_req_GSM_http_test = -1
    End Sub
    ''' <summary>
    ''' Puts SetLORA_state and each LoRa request flag back to -1. The group covers the EUIs and
    ''' keys, join/unjoin, protocol, time sync, RX window timings and the set-to-default request.
    ''' </summary>
    Public Sub Reset_LORA()
        Variabili.SetLORA_state = -1
        Variabili.fg_req_LORA_DeviceEUI = -1
        Variabili.fg_req_LORA_AppEUI = -1
        Variabili.fg_req_LORA_JOIN_Type = -1
        Variabili.fg_req_LORA_ApplicationKey = -1
        Variabili.fg_req_LORA_DeviceAddress = -1
        Variabili.fg_req_LORA_NetworkSessionKey = -1
        Variabili.fg_req_LORA_ApplicationSessionKey = -1
        Variabili.fg_req_LORA_Join = -1
        Variabili.fg_req_LORA_UnJoin = -1
        Variabili.fg_req_LORA_Protocol = -1
        Variabili.fg_req_LORA_InfoNotification = -1
        Variabili.fg_req_LORA_TimeSync = -1
        Variabili.fg_req_LORA_RxWindow1_Delay = -1
        Variabili.fg_req_LORA_RxWindow2_Delay = -1
        Variabili.fg_req_LORA_RxWindow2_DataRate = -1
        Variabili.fg_req_LORA_RxWindow2_Frequency = -1
        Variabili.fg_req_LORA_SetToDefault = -1

    End Sub
    ''' <summary>
    ''' Puts SetAPW_state and every APW request flag back to -1. Besides the Modbus and
    ''' email/FTP/HTTP/server settings, this includes the Wi-Fi, IP list, socket type and module
    ''' reset/ping/net flags.
    ''' </summary>
    Public Sub Reset_APW()
        Variabili.SetAPW_state = -1
        Variabili.fg_req_APW_cambio_ModPsw = -1
        Variabili.fg_req_APW_dump_ModRegistri = -1
        Variabili.fg_req_APW_cambio_ModFamiglia = -1
        Variabili.fg_req_APW_cambio_ModAddr = -1
        Variabili.fg_req_APW_Modbus_num_comandi_coda = -1
        Variabili.fg_req_APW_ret_email = -1
        Variabili.fg_req_APW_smtp_user = -1
        Variabili.fg_req_APW_smtp_psw = -1
        Variabili.fg_req_APW_smtp_server = -1
        Variabili.fg_req_APW_smtp_port = -1
        Variabili.fg_req_APW_smtp_cfg = -1
        Variabili.fg_req_APW_ftp_server = -1
        Variabili.fg_req_APW_ftp_user = -1
        Variabili.fg_req_APW_ftp_psw = -1
        Variabili.fg_req_APW_ftp_file_dest = -1
        Variabili.fg_req_APW_ftp_port = -1
        Variabili.fg_req_APW_email_0 = -1
        Variabili.fg_req_APW_email_1 = -1
        Variabili.fg_req_APW_email_2 = -1
        Variabili.fg_req_APW_email_3 = -1
        Variabili.fg_req_APW_ftp_enable = -1
        Variabili.fg_req_APW_ftp_period = -1
        Variabili.fg_req_APW_ftp_startdate = -1
        Variabili.fg_req_APW_ftp_startstopdate = -1
        Variabili.fg_req_APW_email_enable = -1
        Variabili.fg_req_APW_email_period = -1
        Variabili.fg_req_APW_email_startdate = -1
        Variabili.fg_req_APW_email_startstopdate = -1
        Variabili.fg_req_APW_email_test = -1
        Variabili.fg_req_APW_ftp_test = -1
        Variabili.fg_req_APW_email_al_meas = -1
        Variabili.fg_req_APW_email_al_rf = -1
        Variabili.fg_req_APW_language = -1
        Variabili.fg_req_APW_email_modo_trasmissione = -1
        Variabili.fg_req_APW_ftp_modo_trasmissione = -1
        Variabili.fg_req_APW_add_ip = -1
        Variabili.fg_req_APW_prioritario_ip = -1
        Variabili.fg_req_APW_all_ip = -1
        Variabili.fg_req_APW_parametri_ip = -1
        Variabili.fg_req_APW_wifi_connetti = -1
        Variabili.fg_req_APW_wifi_elimina = -1
        Variabili.fg_req_APW_wifi_lan_tipo_connettivita = -1
        Variabili.fg_req_APW_tipo_socket = -1
        Variabili.fg_req_APW_reset_modulo = -1
        Variabili.fg_req_APW_hard_reset_modulo = -1
        Variabili.fg_req_APW_ping_internet = -1
        Variabili.fg_req_APW_erase_net = -1
        Variabili.fg_req_APW_connect_net = -1
        Variabili.fg_req_APW_http_host = -1
        Variabili.fg_req_APW_http_port = -1
        Variabili.fg_req_APW_http_absoluteLink = -1
        Variabili.fg_req_APW_http_en_period = -1
        Variabili.fg_req_APW_http_startdate = -1
        Variabili.fg_req_APW_http_startstopdate = -1
        Variabili.fg_req_APW_http_test = -1
        Variabili.fg_req_APW_Server_AddressPort = -1
        Variabili.fg_req_APW_Server_en_period = -1
        Variabili.fg_req_APW_Server_startdate = -1
        Variabili.fg_req_APW_Server_startstopdate = -1
        Variabili.fg_req_APW_Server_test = -1
        ' fg_save_cfr21 is shared with Reset_AP, so resetting either device family clears it for
        ' both.
        Variabili.fg_save_cfr21 = -1
    End Sub
    ''' <summary>
    ''' Puts SetED_state and the ED request flags back to -1. These cover addressing, logging,
    ''' thresholds, per-channel user codes for channels 01 to 12, calibration (CO, CO2, wind,
    ''' pyranometer), rain gauge resets, the ch0 to ch3 scaling points, relays and level probe. It
    ''' also clears shared flags outside the fg_req_ED_ prefix, such as fg_dump_lista_Modbus (also
    ''' reset in Reset_AL), fg_dump_fromHD208, fg_CAL_delta_time_percent and fg_req_GI.
    ''' </summary>
    Public Sub Reset_ED()
        Variabili.SetED_state = -1

        Variabili.fg_req_ED_cambio_Addr = -1
        Variabili.fg_req_ED_Appartiene_Modbus = -1
        Variabili.fg_req_ED_recovery_data = -1
        Variabili.fg_req_ED_user_code = -1
        Variabili.fg_req_ED_group = -1
        Variabili.fg_req_ED_act_energy = -1
        Variabili.fg_req_ED_log_parameters = -1
        Variabili.fg_refresh_ED = -1
        Variabili.fg_audit_trail_CMD_JW = -1
        Variabili.fg_req_ED_buzzer_test = -1
        Variabili.fg_req_ED_mode_func = -1
        Variabili.fg_req_ED_rf_log_interval = -1
        Variabili.fg_req_ED_meas_interval = -1
        Variabili.fg_req_ED_log_activ = -1
        Variabili.fg_req_ED_log_cicl = -1
        Variabili.fg_req_ED_buzzer_meas = -1
        Variabili.fg_req_ED_thd = -1
        Variabili.fg_req_ED_thu = -1
        Variabili.fg_req_ED_email_thdu = -1
        Variabili.fg_req_ED_log_oldest = -1
        Variabili.fg_req_ED_genera_pdf = -1
        Variabili.fg_req_ED_cambio_umT = -1

        Variabili.fg_dump_fromED = -1

        Variabili.fg_req_ED_rh75 = -1
        Variabili.fg_req_ED_rh33 = -1
        Variabili.fg_req_ED_cal_fact_user = -1
        Variabili.fg_req_ED_new_probe_sn = -1
        Variabili.fg_req_ED_ch01_userCode = -1
        Variabili.fg_req_ED_ch02_userCode = -1
        Variabili.fg_req_ED_ch03_userCode = -1
        Variabili.fg_req_ED_ch04_userCode = -1
        Variabili.fg_req_ED_ch05_userCode = -1
        Variabili.fg_req_ED_ch06_userCode = -1
        Variabili.fg_req_ED_ch07_userCode = -1
        Variabili.fg_req_ED_ch08_userCode = -1
        Variabili.fg_req_ED_ch09_userCode = -1
        Variabili.fg_req_ED_ch10_userCode = -1
        Variabili.fg_req_ED_ch11_userCode = -1
        Variabili.fg_req_ED_ch12_userCode = -1

        Variabili.fg_req_ED_del_memory = -1

        Variabili.fg_dump_lista_Modbus = -1

        Variabili.fg_req_ED_sens_piranometro = -1
        Variabili.fg_req_ED_set_senspyra = -1
        Variabili.fg_req_ED_reset_allpluvio = -1


        Variabili.fg_CAL_delta_time_percent = -1

        Variabili.fg_req_ED_sens_CO = -1
        Variabili.fg_req_ED_ch_check = -1
        Variabili.fg_modify_channel_meas = -1
        Variabili.fg_req_ED_soglia = -1
        Variabili.fg_req_ED_isteresi = -1
        Variabili.fg_req_ED_windchill = -1
        Variabili.fg_req_ED_gainoffset_wind = -1
        Variabili.fg_req_ED_cal_CO2 = -1
        Variabili.fg_req_ED_CO2_delta_max = -1
        Variabili.fg_req_ED_CO2_background = -1
        Variabili.fg_req_ED_autocal_CO2_first_period = -1
        Variabili.fg_req_ED_autocal_CO2_period = -1
        Variabili.fg_req_ED_autocal_CO2 = -1
        Variabili.fg_req_ED_zero_CO = -1
        Variabili.fg_req_ED_sense_pluviobucket = -1
        Variabili.fg_req_ED_reset_pluviototale = -1
        Variabili.fg_req_ED_reset_pluviogiornaliero = -1
        Variabili.fg_req_ED_reset_allpluvio = -1
        Variabili.fg_req_ED_ch0_meas = -1
        Variabili.fg_req_ED_ch0_um = -1
        Variabili.fg_req_ED_ch0_res = -1
        Variabili.fg_req_ED_ch0_x1 = -1
        Variabili.fg_req_ED_ch0_y1 = -1
        Variabili.fg_req_ED_ch0_x2 = -1
        Variabili.fg_req_ED_ch0_y2 = -1
        Variabili.fg_req_ED_ch0_set_offset = -1
        Variabili.fg_req_ED_ch0_reset_offset = -1
        Variabili.fg_req_ED_ch1_meas = -1
        Variabili.fg_req_ED_ch1_um = -1
        Variabili.fg_req_ED_ch1_res = -1
        Variabili.fg_req_ED_ch1_x1 = -1
        Variabili.fg_req_ED_ch1_y1 = -1
        Variabili.fg_req_ED_ch1_x2 = -1
        Variabili.fg_req_ED_ch1_y2 = -1
        Variabili.fg_req_ED_ch1_set_offset = -1
        Variabili.fg_req_ED_ch1_reset_offset = -1
        Variabili.fg_req_ED_ch2_meas = -1
        Variabili.fg_req_ED_ch2_um = -1
        Variabili.fg_req_ED_ch2_res = -1
        Variabili.fg_req_ED_ch2_x1 = -1
        Variabili.fg_req_ED_ch2_y1 = -1
        Variabili.fg_req_ED_ch2_x2 = -1
        Variabili.fg_req_ED_ch2_y2 = -1
        Variabili.fg_req_ED_ch2_set_offset = -1
        Variabili.fg_req_ED_ch2_reset_offset = -1
        Variabili.fg_req_ED_ch3_meas = -1
        Variabili.fg_req_ED_rele1 = -1
        Variabili.fg_req_ED_rele2 = -1
        Variabili.fg_req_ED_ch_nr_index = -1
        Variabili.fg_req_ED_sonda_livello = -1
        Variabili.fg_dump_fromHD208 = -1
        Variabili.fg_req_GI = -1

    End Sub
    ''' <summary>
    ''' Clears the state and the two request flags used for settings that apply to all ED units at
    ''' once, kept apart from the single-unit flags in Reset_ED.
    ''' </summary>
    Public Sub ResetALL_ED()
        Variabili.SetAllED_state = -1

        Variabili.fg_req_allED_rf_log_interval = -1
        Variabili.fg_req_allED_meas_log = -1

    End Sub

    ''' <summary>
    ''' Puts SetAL_state and the AL request flags back to -1, including both relays. It also clears
    ''' fg_dump_lista_Modbus, the same shared flag that Reset_ED clears.
    ''' </summary>
    Public Sub Reset_AL()
        Variabili.SetAL_state = -1
        Variabili.fg_req_AL_cambio_Addr = -1
        Variabili.fg_req_AL_Appartiene_Modbus = -1
        Variabili.fg_req_AL_user_code = -1
        Variabili.fg_req_AL_group = -1
        Variabili.fg_refresh_AL = -1
        Variabili.fg_req_AL_buzzer_test = -1
        Variabili.fg_req_AL_rf_log_interval = -1
        Variabili.fg_dump_lista_Modbus = -1
        Variabili.fg_req_AL_buzzer_meas = -1

        Variabili.fg_req_AL_rele1 = -1
        Variabili.fg_req_AL_rele2 = -1
    End Sub

    ''' <summary>
    ''' Puts SetRE_state and the RE request flags back to -1: address, user code, group, buzzer
    ''' test, battery reset and refresh.
    ''' </summary>
    Public Sub Reset_RE()
        Variabili.SetRE_state = -1
        Variabili.fg_req_RE_cambio_Addr = -1
        Variabili.fg_req_RE_user_code = -1
        Variabili.fg_req_RE_group = -1
        Variabili.fg_req_RE_buzzer_test = -1
        Variabili.fg_req_RE_reset_batteria = -1
        Variabili.fg_refresh_RE = -1
    End Sub

    ''' <summary>
    ''' Stops tracking a background memory dump. fg_dumpMemory becomes False and both START_RN
    ''' values go back to -1, then the controls return to their idle "start" appearance.
    ''' </summary>
    Public Sub Reset_DumpBackground()
        Variabili.fg_dumpMemory = False
        Variabili.fg_START_RN = (-1)
        Variabili.Set_START_RN = (-1)
        ' Setting Checked to False raises CheckBox2's CheckedChanged event if the box was checked.
        ' Any handler on that event therefore runs in the middle of this reset.
        CheckBox2.Checked = False
        ' Both menu entries get the green play image and StringaTesto(1927), so each shows the
        ' same "start" state no matter which one began the dump.
        ScaricodatiToolStripMenuItem.Image = My.Resources.Resources.media_play_green1
        ScaricodatiToolStripMenuItem.Text = Dizionario.StringaTesto(1927)
        ScaricodatiToolStripMenuItem.ToolTipText = Dizionario.StringaTesto(1927)
        StartdumpToolStripMenuItem.Image = My.Resources.Resources.media_play_green1
        StartdumpToolStripMenuItem.Text = Dizionario.StringaTesto(1927)
        StartdumpToolStripMenuItem.ToolTipText = Dizionario.StringaTesto(1927)

        ' Using the form's type name reaches Visual Basic's default instance of
        ' FormSetupScaricoDati. That instance is created at this point if it does not exist yet,
        ' and its menu item gets a slightly different image and text (StringaTesto(89)).
        With FormSetupScaricoDati
            .ScaricodatiToolStripMenuItem.Image = My.Resources.Resources.media_play_green2
            .ScaricodatiToolStripMenuItem.Text = Dizionario.StringaTesto(89)
        End With

    End Sub

    ''' <summary>
    ''' Full network reset. It first runs every per-device reset (LORA, AP, GSM, APW, ED, all-ED,
    ''' AL, RE), then the dump reset, then the var* fields and the node table. Shared flags such as
    ''' fg_save_cfr21 and fg_dump_lista_Modbus are cleared more than once along the way, and the
    ''' final value is -1 either way.
    ''' </summary>
    Public Sub Reset_NET()
        Reset_LORA()
        Reset_AP()
        Reset_GSM()
        Reset_APW()
        Reset_ED()
        ResetALL_ED()

        Reset_AL()
        Reset_RE()

        Reset_DumpBackground()
        Variabili.fg_sincronizzaNetAP = -1
        Variabili.fg_lowpowerParametri = -1
        Variabili.varB_m_u = -1
        Variabili.varBMA = -1
        Variabili.varBMP = -1
        Variabili.varGWN = -1
    
        Variabili.varB0 = -1
        Variabili.varB1 = -1
        Variabili.varB2 = -1
        Variabili.varB3 = -1
        Variabili.varB4 = -1
        Variabili.varB5 = -1
        Variabili.varB6 = -1
        Variabili.varB8 = -1
        Variabili.varB_u = -1
        Variabili.varB_r = -1
        Variabili.varB_i = -1
        Variabili.varB_t = -1
        Variabili.varBP = -1
        Variabili.varBT = -1
        Variabili.varBD = -1
        Variabili.varBU = -1
        Variabili.varBL = -1
        Variabili.varRN = -1
        Variabili.varBZ = -1
        Variabili.varBI = -1

        Variabili.varBH = -1

        Variabili.varBYM = -1

        ' A new empty list replaces Lista_stampaYM rather than clearing the old one. Code still
        ' holding the previous list keeps its contents, but reads through this field see an empty
        ' list.
        Lista_stampaYM = New List(Of String())
        Variabili.varBA = -1

        Variabili.varLD = -1
        Variabili.varGI = -1
        ' The session list is a string, so it is reset to empty rather than -1, unlike the numeric
        ' var* fields around it.
        Variabili.listaSessioniLog = ""
        Variabili.varBO = -1
        Variabili.varBF = -1
        Variabili.varBS = -1
        Variabili.varBG = -1
        Variabili.varBC = -1
        Variabili.varBM = -1
        Variabili.varB8M = -1
        Variabili.varB8_m = -1
        Variabili.varB8S = -1
        Variabili.varB_d = -1
        Variabili.varBE = -1
        Variabili.varBW = -1
        Variabili.varB_c = -1
        Variabili.varBB = -1
        Variabili.varBTM = -1
        Variabili.varBLD = -1
        Variabili.varB_p = -1
        Variabili.varBWP = -1
        Variabili.varBRS = -1
        Variabili.varBYP = -1
        Variabili.varBYB = -1

        ' Clears node slots 0 to 254 (255 entries), but only in row Variabili.matr of Info_NET;
        ' other rows keep their data. The second dimension of Info_NET must hold at least 255
        ' entries, or the loop throws IndexOutOfRangeException.
        For i = 0 To 254
            ' Text fields become "0" and flags become False, so a cleared slot reads as absent
            ' (Present = False) with zero values, not as empty strings.
            Variabili.Info_NET(Variabili.matr, i).ActiveBuzzer = "0"
            Variabili.Info_NET(Variabili.matr, i).Present = False
            Variabili.Info_NET(Variabili.matr, i).AddrID = "0"
            Variabili.Info_NET(Variabili.matr, i).InstrFirmDate = "0"
            Variabili.Info_NET(Variabili.matr, i).InstrFirmVer = "0"
            Variabili.Info_NET(Variabili.matr, i).InstrModel = "0"
            Variabili.Info_NET(Variabili.matr, i).InstrSN = "0"
            Variabili.Info_NET(Variabili.matr, i).InstrType = "0"
            Variabili.Info_NET(Variabili.matr, i).UserCode = "0"
            Variabili.Info_NET(Variabili.matr, i).RF_Log_Time = "0"
            Variabili.Info_NET(Variabili.matr, i).ConnStatus = "0"

            ' Each node has 36 channel entries (0 to 35), so ch_vect must be at least that long.
            ' Thresholds and flags are zeroed, but fgCheck is set to -1, the same "nothing
            ' pending" value used by the request flags, and the channel user code becomes an empty
            ' string.
            For j = 0 To 35
                Variabili.Info_NET(Variabili.matr, i).ch_vect(j).fgChPresent = False
                Variabili.Info_NET(Variabili.matr, i).ch_vect(j).fgTh = False
                Variabili.Info_NET(Variabili.matr, i).ch_vect(j).fgTipoMeas = "0"
                Variabili.Info_NET(Variabili.matr, i).ch_vect(j).DwTh = 0
                Variabili.Info_NET(Variabili.matr, i).ch_vect(j).UpTh = 0
                Variabili.Info_NET(Variabili.matr, i).ch_vect(j).fgCheck = -1
                Variabili.Info_NET(Variabili.matr, i).ch_vect(j).fgUserCode = False
                Variabili.Info_NET(Variabili.matr, i).ch_vect(j).UserCode = ""
            Next

            ' Link quality, battery, timing and alarm text fields are set to "0", and the eight
            ' RF_Al0 to RF_Al7 alarm bits are cleared to False.
            Variabili.Info_NET(Variabili.matr, i).Meas_Time = "0"
            Variabili.Info_NET(Variabili.matr, i).LogMode = "0"
            Variabili.Info_NET(Variabili.matr, i).LogStatus = "0"
            Variabili.Info_NET(Variabili.matr, i).Last_RF_Packet = "0"
            Variabili.Info_NET(Variabili.matr, i).Time_Elapsed = "0"
            Variabili.Info_NET(Variabili.matr, i).Rx_PWR = "0"
            Variabili.Info_NET(Variabili.matr, i).Multi_Hop = "0"
            Variabili.Info_NET(Variabili.matr, i).Battery_Lev = "0"
            Variabili.Info_NET(Variabili.matr, i).ConnMode = "0"
            Variabili.Info_NET(Variabili.matr, i).LogicalChannel = "0"
            Variabili.Info_NET(Variabili.matr, i).per_MAC = "0"
            Variabili.Info_NET(Variabili.matr, i).RFTimeProblem = "0"
            Variabili.Info_NET(Variabili.matr, i).RE_Interference = "0"
            Variabili.Info_NET(Variabili.matr, i).Sign_Level = "0"
            Variabili.Info_NET(Variabili.matr, i).Device_Off = "0"
            Variabili.Info_NET(Variabili.matr, i).RF_Alarm = "0"
            Variabili.Info_NET(Variabili.matr, i).Meas_Alarm = "0"
            Variabili.Info_NET(Variabili.matr, i).RF_Al0 = False
            Variabili.Info_NET(Variabili.matr, i).RF_Al1 = False
            Variabili.Info_NET(Variabili.matr, i).RF_Al2 = False
            Variabili.Info_NET(Variabili.matr, i).RF_Al3 = False
            Variabili.Info_NET(Variabili.matr, i).RF_Al4 = False
            Variabili.Info_NET(Variabili.matr, i).RF_Al5 = False
            Variabili.Info_NET(Variabili.matr, i).RF_Al6 = False
            Variabili.Info_NET(Variabili.matr, i).RF_Al7 = False

        Next


    End Sub

    ''' <summary>
    ''' Maps alarm output index al from 0 to 7 onto one of eight tree view/check box pairs on
    ''' FormSetup_Alarm, then forwards a and val to Add_OUT_node. For example, al = 3 adds to
    ''' TreeViewAL_OUT_4 with CheckBoxAL_OUT_4. Values outside 0 to 7 match no Case and add nothing.
    ''' </summary>
    Private Sub Inserisci_OutputAllarme_NET(ByVal al As Integer, ByVal a As Integer, ByVal val As Integer)

        With FormSetup_Alarm
            Select Case al
                Case 0 : .Add_OUT_node(.TreeViewAL_OUT_1, .CheckBoxAL_OUT_1, a, val)

                Case 1 : .Add_OUT_node(.TreeViewAL_OUT_2, .CheckBoxAL_OUT_2, a, val)

                Case 2 : .Add_OUT_node(.TreeViewAL_OUT_3, .CheckBoxAL_OUT_3, a, val)

                Case 3 : .Add_OUT_node(.TreeViewAL_OUT_4, .CheckBoxAL_OUT_4, a, val)

                Case 4 : .Add_OUT_node(.TreeViewAL_OUT_5, .CheckBoxAL_OUT_5, a, val)

                Case 5 : .Add_OUT_node(.TreeViewAL_OUT_6, .CheckBoxAL_OUT_6, a, val)

                Case 6 : .Add_OUT_node(.TreeViewAL_OUT_7, .CheckBoxAL_OUT_7, a, val)

                Case 7 : .Add_OUT_node(.TreeViewAL_OUT_8, .CheckBoxAL_OUT_8, a, val)

            End Select
        End With

    End Sub


End Class
