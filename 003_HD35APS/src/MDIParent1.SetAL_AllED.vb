' Runs step-by-step command exchanges with the embedded device for FormImposta_AL and
' FormRF_LOG_time, advancing one step per call. Each method reads its own request flag. -1 means
' finished and hands control on through SetAL_state or SetAllED_state. 0 queues or sends a
' command, and most methods also write an audit trail entry. 1 counts down the shared cntTimeOut
' and resends on timeout. Higher values are set outside these methods when a reply arrives, and
' they end the exchange with a success or error message. ImpostazioniAllED chains
' SetallED_RfLogTime and setallED_MeasLog through SetAllED_state.
#Region "Imports"

Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports System.Net.Sockets
Imports MySql.Data.MySqlClient

Imports HD35AP_S.Telegram
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Data.Common
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
Imports System.Net.Mail
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.TextBox
Imports System.Web
Imports HD35AP_S.BackgroundForm
Imports ZedGraph

#End Region

Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

#Enable Warning CA1823

    ''' <summary>
    ''' Sends one DAP command carrying three checkbox states and three numeric values, and audits
    ''' the device's current values against the new ones in a "label=value;label=value" form.
    ''' </summary>
    Private Sub SetAL_rele2()

        ' Reported through SetAL_state while idle and on completion; the other FormImposta_AL
        ' handlers here use 33, 34 and 35.
        Dim SetAL_Off As Integer = 32
        With FormImposta_AL
            Select Case fg_req_AL_rele2
                Case -1
                    SetAL_state = SetAL_Off

                Case 0 ' inizio
                    ' Counted in calls to this method, not in time; see the countdown in the
                    ' waiting branch.
                    cntTimeOut = 300
                    fg_req_AL_rele2 = 1
                    ' Both audit strings are built by appending below, so they are cleared first;
                    ' a timeout resend passes through here again and rebuilds them from scratch.
                    Info_Activity.new_data = ""

                    Info_Activity.old_data = ""
                    ' invia comando
                    .Label5.Text = StringaTesto(2790)


                    ' Each checkbox becomes a "1"/"0" field in the command and a YES/NO entry in
                    ' new_data.
                    Dim stato_REL_MEAS As String = "0"

                    If .CheckBox8B_3.Checked = True Then
                        stato_REL_MEAS = "1"
                        Info_Activity.new_data &= .CheckBox8B_3.Text & "=YES"

                    Else
                        stato_REL_MEAS = "0"

                        Info_Activity.new_data &= .CheckBox8B_3.Text & "=NO"

                    End If

                    Dim stato_REL_RF As String = "0"

                    If .CheckBox8B_4.Checked = True Then
                        stato_REL_RF = "1"
                        Info_Activity.new_data &= ";" & .CheckBox8B_4.Text & "=YES"

                    Else
                        stato_REL_RF = "0"
                        Info_Activity.new_data &= ";" & .CheckBox8B_4.Text & "=NO"


                    End If

                    Dim stato_REL_always_on As String = "0"

                    If .CheckBox2.Checked = True Then
                        stato_REL_always_on = "1"
                        Info_Activity.new_data &= ";" & .CheckBox2.Text & "=YES"

                    Else
                        stato_REL_always_on = "0"
                        Info_Activity.new_data &= ";" & .CheckBox2.Text & "=NO"


                    End If

                    ' These values feed the queued command
                    ' "<000>DAP;2;aaa;meas;rf;always;start;stop;cycles", with the address padded
                    ' to three digits. For example, address 5 with only the first box checked and
                    ' values 10, 20 and 3 gives "<000>DAP;2;005;1;0;0;10;20;3".
                    Dim start As String = .NumericUpDown8B_4.Value
                    Dim stop_rel As String = .NumericUpDown8B_5.Value
                    Dim n_cicli As String = .NumericUpDown8B_6.Value

                    Info_Activity.new_data &= ";" & .Label8B_4.Text & "=" & start
                    Info_Activity.new_data &= ";" & .Label8B_5.Text & "=" & stop_rel
                    Info_Activity.new_data &= ";" & .Label8B_6.Text & "=" & n_cicli


                    ' old_data is taken from the stored device record Info_NET(matr, address) in
                    ' the same order and layout as new_data, so the audit entry lines up field by
                    ' field.
                    If Info_NET(matr, CInt(IndirizzoSetup)).RL_2_en_meas = True Then
                        Info_Activity.old_data = .CheckBox8B_3.Text & "=YES"
                    Else
                        Info_Activity.old_data = .CheckBox8B_3.Text & "=NO"
                    End If

                    If Info_NET(matr, CInt(IndirizzoSetup)).RL_2_en_rf = True Then
                        Info_Activity.old_data &= ";" & .CheckBox8B_4.Text & "=YES"
                    Else
                        Info_Activity.old_data &= ";" & .CheckBox8B_4.Text & "=NO"

                    End If


                    If Info_NET(matr, CInt(IndirizzoSetup)).RL_2_always_act = True Then
                        Info_Activity.old_data &= ";" & .CheckBox2.Text & "=YES"
                    Else
                        Info_Activity.old_data &= ";" & .CheckBox2.Text & "=NO"

                    End If

                    Info_Activity.old_data &= ";" & .Label8B_4.Text & "=" & Info_NET(matr, CInt(IndirizzoSetup)).RL_2_act.ToString
                    Info_Activity.old_data &= ";" & .Label8B_5.Text & "=" & Info_NET(matr, CInt(IndirizzoSetup)).RL_2_deact.ToString
                    Info_Activity.old_data &= ";" & .Label8B_6.Text & "=" & Info_NET(matr, CInt(IndirizzoSetup)).RL_2_n_cicli.ToString



                    ' invia lista comandi
                    ListBox_SerCmd.Items.Add("<000>DAP;2;" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ";" & stato_REL_MEAS & ";" & stato_REL_RF & ";" & stato_REL_always_on & ";" & start & ";" & stop_rel & ";" & n_cicli)

                    'scrivi audit trail
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label8B.Text & "/" & .GroupBox8B_2.Text
                    Info_Activity.remark = .Label5.Text

                    ' This entry is written every time this branch runs, so each timeout resend
                    ' adds another audit record.
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                Case 1 ' attesa risposta
                    ' Starting from 300, the counter reaches 1 on the 299th waiting call. The flag
                    ' then drops back to 0 and the command is rebuilt and queued again, with no
                    ' limit on retries.
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    If cntTimeOut = 1 Then fg_req_AL_rele2 = 0

                Case 2 ' risposta ok
                    cntTimeOut = 300
                    ' Success sets the flag to -1, so later calls only keep reporting 32.
                    SetAL_state = SetAL_Off
                    fg_req_AL_rele2 = -1
                    ' visualizza stringa
                    .Label5.Text = StringaTesto(2791)
                    .Button7B_1.Enabled = True

                    fg_new_command = True

                    'scrivi audit trail
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label8B.Text & "/" & .GroupBox8B_2.Text
                    Info_Activity.remark = .Label5.Text

                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)


                Case 3 ' errore
                    cntTimeOut = 300
                    SetAL_state = SetAL_Off
                    fg_req_AL_rele2 = -1
                    .Label5.Text = StringaTesto(2792)
                    .Button7B_1.Enabled = True
                    'scrivi audit trail
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label8B.Text & "/" & .GroupBox8B_2.Text
                    Info_Activity.remark = .Label5.Text
                    ' On error, new_data is overwritten with old_data, so the audit records the
                    ' device as unchanged.
                    Info_Activity.new_data = Info_Activity.old_data

                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            End Select
        End With


    End Sub

    ''' <summary>
    ''' Requests the register list with GRM for Download_RegisterModbusAddr. On success it saves the
    ''' received hex editor text; audit entries carry "-" for both old and new values.
    ''' </summary>
    Private Sub setAL_dump_lista_Modbus()


        Dim SetAL_Off As Integer = 33
        With FormImposta_AL
            Select Case fg_dump_lista_Modbus
                Case -1
                    SetAL_state = SetAL_Off

                Case 0 ' inizio
                    cntTimeOut = 300
                    fg_dump_lista_Modbus = 1
                    ' invia comando
                    .Label5.Text = StringaTesto(2334)
                    ' Refresh repaints the status strip at once, so the message shows without
                    ' waiting for the next paint.
                    .StatusStrip1.Refresh()
                    ListBox_SerCmd.Items.Add("<000>GRM;" & Download_RegisterModbusAddr)
                    'scrivi audit trail
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label7B.Text & "/" & .Label7B_1.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = "-"
                    Info_Activity.old_data = "-"
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 1 ' attesa risposta
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    If cntTimeOut = 1 Then fg_dump_lista_Modbus = 0

                Case 2 ' risposta ok
                    cntTimeOut = 300
                    ' Unlike the idle branch, completion and error set SetAL_state to -1 rather
                    ' than 33.
                    SetAL_state = -1
                    fg_dump_lista_Modbus = -1
                    ' visualizza stringa
                    .Label5.Text = StringaTesto(2335)
                    .Button7B_1.Enabled = True
                    'scrivi audit trail
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label7B.Text & "/" & .Label7B_1.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = "-"
                    Info_Activity.old_data = "-"

                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                    ' The save comes after the audit entry, and fg_new_command is raised only
                    ' after the save returns.
                    SalvaListaModbus(m_hexEditReceive.Text)
                    fg_new_command = True
                Case 3 ' errore
                    cntTimeOut = 300
                    SetAL_state = -1
                    fg_dump_lista_Modbus = -1
                    .Label5.Text = StringaTesto(2336)
                    .Button7B_1.Enabled = True
                    fg_new_command = True
                    'scrivi audit trail
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label7B.Text & "/" & .Label7B_1.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = "-"
                    Info_Activity.old_data = "-"
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            End Select
        End With


    End Sub
    ''' <summary>
    ''' Queues a JW read for the device at IndirizzoSetup and retries on error. A second path,
    ''' entered when the flag is set to 5 from outside, queues SW and finishes at 7.
    ''' </summary>
    Private Sub setAL_refresh()
        Dim SetAL_Off As Integer = 34

        With FormImposta_AL
            Select Case fg_refresh_AL
                Case -1
                    SetAL_state = SetAL_Off
                Case 0
                    fg_refresh_AL = 1
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(2756)
                    ' For example, address 5 gives addr_AP followed by "JW;005".
                    ListBox_SerCmd.Items.Add(addr_AP & "JW" & ";" & String.Format("{0:000}", CInt(IndirizzoSetup)))
                    ' fg_audit_trail_CMD_JW is not reset anywhere in this file, so timeout resends
                    ' and error retries do not add further audit entries here.
                    If fg_audit_trail_CMD_JW = 0 Then
                        fg_audit_trail_CMD_JW = 1
                        'scrivi audit trail
                        Dim old_value = "-"
                        Dim new_value = "-"
                        Info_Activity.dateActivity = Now
                        Info_Activity.category = .Text & "/" & .Label2B_5.Text
                        Info_Activity.remark = .Label5.Text
                        Info_Activity.old_data = old_value
                        Info_Activity.new_data = new_value

                        AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                    End If
                Case 1 ' attesa risposta
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    If cntTimeOut = 1 Then fg_refresh_AL = 0
                Case 2 ' risposta ok
                    fg_refresh_AL = -1
                    SetAL_state = -1
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(2757)
                    .Button2B_2.Enabled = True
                    'scrivi audit trail
                    Dim old_value = "-"
                    Dim new_value = "-"
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label2B_5.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.old_data = old_value
                    Info_Activity.new_data = new_value
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                Case 3 ' errore
                    ' Both error and repetition send the flow back to 0, so the JW command is
                    ' queued again on the next call with no retry count.
                    fg_refresh_AL = 0
                Case 4 ' ripetizione
                    fg_refresh_AL = 0


                ' The flag moves on to 6, which has no branch here. Nothing happens, not even a
                ' timeout countdown, until the flag is set to 7 outside this method.
                Case 5
                    fg_refresh_AL = 6
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(2756)
                    ListBox_SerCmd.Items.Add(addr_AP & "SW" & ";" & String.Format("{0:000}", CInt(IndirizzoSetup)))
                Case 7
                    fg_refresh_AL = -1
                    SetAL_state = -1
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(2758)
                    .Button2B_2.Enabled = True
                    'scrivi audit trail
                    Dim old_value = "-"
                    Dim new_value = "-"
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label2B_5.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.old_data = old_value
                    Info_Activity.new_data = new_value
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Sends TZ with 1 or 0 depending on which radio button is checked, and audits the stored
    ''' ActiveBuzzer value against the chosen one.
    ''' </summary>
    Private Sub SetAL_buzzer_meas()
        Dim SetAL_Off As Integer = 35
        ' invio comando al software embedded

        With FormImposta_AL
            Select Case fg_req_AL_buzzer_meas
                Case -1
                    SetAL_state = SetAL_Off

                Case 0 ' inizio
                    fg_req_AL_buzzer_meas = 1
                    cntTimeOut = 300
                    Info_Activity.new_data = ""
                    Info_Activity.old_data = ""
                    ' invia comando
                    If .RadioButton4B_1.Checked = True Then
                        ' Here the address goes in the angle-bracket prefix, unlike DAP's "<000>"
                        ' prefix. For example, address 5 with RadioButton4B_1 checked queues
                        ' "<005>TZ;1".
                        ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">" & "TZ" & ";" & "1")
                        .Label5.Text = StringaTesto(2226)
                        Info_Activity.new_data = .RadioButton4B_1.Text

                    Else
                        ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">" & "TZ" & ";" & "0")
                        .Label5.Text = StringaTesto(2225)
                        Info_Activity.new_data = .RadioButton4B_2.Text

                    End If

                    ' ActiveBuzzer "0" maps to RadioButton4B_2 and any other value to
                    ' RadioButton4B_1, matching the 0/1 that is sent.
                    If Info_NET(matr, CInt(IndirizzoSetup)).ActiveBuzzer = "0" Then
                        Info_Activity.old_data = .RadioButton4B_2.Text
                    Else
                        Info_Activity.old_data = .RadioButton4B_1.Text

                    End If

                    'scrivi audit trail

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .GroupBox4B_1.Text
                    Info_Activity.remark = .Label5.Text

                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                Case 1 ' attesa risposta
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    If cntTimeOut = 1 Then fg_req_AL_buzzer_meas = 0

                Case 2 ' risposta ok
                    fg_req_AL_buzzer_meas = -1
                    SetAL_state = SetAL_Off
                    cntTimeOut = 300

                    ' The success message depends on which button is checked at reply time, not on
                    ' what was sent.
                    If .RadioButton4B_2.Checked = True Then
                        .Label5.Text = StringaTesto(2227)
                    Else
                        .Label5.Text = StringaTesto(2228)

                    End If

                    'scrivi audit trail

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .GroupBox4B_1.Text
                    Info_Activity.remark = .Label5.Text

                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 3 ' errore
                    fg_req_AL_buzzer_meas = -1
                    SetAL_state = SetAL_Off
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(2276)
                    .PictureBox4B_13.Visible = False
                    'scrivi audit trail
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .GroupBox4B_1.Text
                    Info_Activity.remark = .Label5.Text
                    ' As in the relay handler, an error logs the old value as the new one.
                    Info_Activity.new_data = Info_Activity.old_data

                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            End Select
        End With

    End Sub

    ' finestra di configurazione funzionalità AP

    Private Sub ImpostazioniAllED()

        ' Sequences the RF log update: state 0 runs SetallED_RfLogTime until it sets state 1, then
        ' setallED_MeasLog runs until it sets state 2. The state then passes through 99 to -1, and
        ' Button_Apply is re-enabled one call after the sequence ends.
        With FormRF_LOG_time
            .Label4.Visible = True

            If SetAllED_state >= 0 Then
                .Label5.Visible = True

            Else
                .Label5.Visible = True

            End If
            ' -1 is the idle state; it only resets the status text.
            Select Case SetAllED_state
                Case -1
                    .Label5.Text = " - "

                Case 0
                    ' invio comando al software embedded

                    SetallED_RfLogTime()
                Case 1 ' imposta meas
                    ' invio comando al software embedded
                    setallED_MeasLog()

                Case 2
                    SetAllED_state = 99

                Case 99
                    SetAllED_state = -1
                    .Button_Apply.Enabled = True

            End Select
        End With
    End Sub
    ''' <summary>
    ''' Sends a 137-byte block built from send_all_rf straight to the device, then writes one audit
    ''' entry per instrument. Replies set the flag to 3 to finish, or to 4 to queue BT and wait for
    ''' 6.
    ''' </summary>
    Private Sub SetallED_RfLogTime()
        Dim next_state As Integer = 1
        With FormRF_LOG_time
            Select Case fg_req_allED_rf_log_interval
                Case -1
                    SetAllED_state = next_state
                Case 0
                    fg_req_allED_rf_log_interval = 1
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(2828)
                    ' Msg(136) holds 137 bytes: an eight-byte fixed header, 128 payload bytes, and
                    ' one checksum byte.
                    Dim Msg(136) As Byte
                    Msg(0) = 60
                    Msg(1) = 48
                    Msg(2) = 48
                    Msg(3) = 48
                    Msg(4) = 62
                    Msg(5) = 77
                    Msg(6) = 116
                    Msg(7) = 59
                    ' The checksum is the sum of the 128 payload bytes modulo 256, with the header
                    ' left out. For example, payload bytes 200 and 100 with the rest zero give 300
                    ' And 255 = 44.
                    Dim checksum As Integer = 0
                    For p As Integer = 0 To 127
                        checksum = checksum + (send_all_rf(p))
                        checksum = checksum And 255
                    Next

                    ' send_all_rf must hold at least 128 elements, or this copy throws.
                    For p As Integer = 0 To 127
                        Msg(8 + p) = send_all_rf(p)
                    Next
                    Msg(136) = checksum
                    ' Outbyte sends the raw bytes directly instead of going through the
                    ' ListBox_SerCmd text queue.
                    Outbyte(Msg, 0, 137)
                    'LOGGER salva comando inviato
                    For jj As Integer = 0 To new_save_RF_LOG_time.Length - 1
                        Dim old_value_log As String = ""
                        Dim new_value_log As String = ""
                        Dim category_log As String
                        ' The loop runs over new_save_RF_LOG_time and indexes old_save_RF_LOG_time
                        ' with the same jj, so the old array must be at least as long. The
                        ' instrument name comes from the old entry.
                        category_log = "[" & old_save_RF_LOG_time(jj).InstrName & "] " & StringaTesto(2826) & "/"
                        category_log &= StringaTesto(1670)
                        Info_Activity.dateActivity = Now
                        Info_Activity.category = category_log
                        Info_Activity.remark = StringaTesto(2212)
                        new_value_log = new_save_RF_LOG_time(jj).RF_Log_Time
                        old_value_log = old_save_RF_LOG_time(jj).RF_Log_Time
                        Info_Activity.new_data = new_value_log
                        Info_Activity.old_data = old_value_log
                        AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                    Next
                Case 1
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    ' A timeout resends the whole block and writes all the audit entries again.
                    If cntTimeOut = 1 Then fg_req_allED_rf_log_interval = 0
                ' While waiting in this state there is no countdown, so it stays here until the
                ' flag is changed from outside.
                Case 2
                    ' Attesa INFO
                Case 3
                    fg_req_allED_rf_log_interval = -1
                    SetAllED_state = next_state
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(2829)
                ' State 5 has no branch here, so after queuing BT the method waits, without a
                ' timeout, until the flag becomes 6.
                Case 4
                    fg_req_allED_rf_log_interval = 5
                    .Label5.Text = StringaTesto(2830)
                    ListBox_SerCmd.Items.Add(addr_AP & "BT")
                Case 6
                    fg_req_allED_rf_log_interval = -1
                    SetAllED_state = next_state
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(2830)
            End Select

        End With
    End Sub


    ''' <summary>
    ''' Works through list_measTime from its last entry backward, one command per round trip. After
    ''' each success it applies the value to the matching Info_NET record, hides that device's
    ''' pending marker, removes the entry and sends the next one.
    ''' </summary>
    Private Sub setallED_MeasLog()
        Dim next_state As Integer = 2

        With FormRF_LOG_time
            Select Case fg_req_allED_meas_log
                Case -1
                    SetAllED_state = next_state
                Case 0
                    fg_req_allED_meas_log = 1
                    cntTimeOut = 300
                    ' Only the last entry is sent; it is removed only after a successful reply, so
                    ' a timeout resends the same entry.
                    If list_measTime.Count > 0 Then

                        ListBox_SerCmd.Items.Add(list_measTime(list_measTime.Count - 1))
                    Else
                        ' With nothing to send, the method queues BL and goes to 5, which has no
                        ' branch here, and waits for 6 to finish.
                        fg_req_allED_meas_log = 5
                        cntTimeOut = 300
                        ListBox_SerCmd.Items.Add(addr_AP & "BL")
                    End If

                Case 1
                    'attesa risposta
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    If cntTimeOut = 1 Then fg_req_allED_meas_log = 0
                Case 2
                    ' risposta ok
                    If list_measTime.Count > 0 Then
                        Dim nn As String = list_measTime(list_measTime.Count - 1)

                        ' Each entry must look like "<addr>CMD;value", or one of the array indexes
                        ' below throws. For example, "<007>LT;0060" gives indirizzo "007" (device
                        ' 7), cmd "LT" and value "0060".
                        Dim v0() As String = nn.Split(";")
                        Dim v1() As String = v0(0).Split(">")
                        Dim indirizzo As String = v1(0).Replace("<", "").Trim
                        Dim cmd As String = v1(1).Trim
                        ' Each label text, with " ED_" removed, is compared with the device's
                        ' MacAddress. Only the first match has its marker hidden, and the marker
                        ' chosen depends on the command.
                        For g As Integer = 0 To .lbl.Length - 1
                            Dim mac = .lbl(g).Text.Replace(" ED_", "").Trim
                            Dim mac_addr As String = Variabili.Info_NET(matr, CInt(indirizzo)).MacAddress
                            If mac_addr = mac Then

                                Select Case cmd
                                    Case "LT"
                                        .lblColor2(g).Visible = False
                                    Case "LS"
                                        .lblColor3(g).Visible = False
                                    Case "LM"
                                        .lblColor4(g).Visible = False
                                End Select
                                Exit For
                            End If
                        Next
                        ' The device took the value sent: it is the one the form compares with now.
                        Select Case cmd
                            ' LT values go through CInt and back to text, so "0060" is stored as
                            ' "60"; a non-numeric value throws here. LS and LM values are stored
                            ' as received.
                            Case "LT" : Variabili.Info_NET(matr, CInt(indirizzo)).Meas_Time = CStr(CInt(v0(1)))
                            Case "LS" : Variabili.Info_NET(matr, CInt(indirizzo)).LogStatus = v0(1)
                            Case "LM" : Variabili.Info_NET(matr, CInt(indirizzo)).LogMode = v0(1)
                        End Select
                        ' Returning to 0 sends the new last entry on the next call. An empty list
                        ' then leads through BL, or straight to completion if the list was already
                        ' empty when this reply arrived.
                        list_measTime.RemoveAt(list_measTime.Count - 1)
                        fg_req_allED_meas_log = 0
                        cntTimeOut = 300
                    Else
                        fg_req_allED_meas_log = -1
                        SetAllED_state = next_state
                        cntTimeOut = 300
                    End If
                ' An error ends the step but still queues BL.
                Case 3
                    fg_req_allED_meas_log = -1
                    SetAllED_state = next_state
                    cntTimeOut = 300
                    ListBox_SerCmd.Items.Add(addr_AP & "BL")
                Case 6
                    fg_req_allED_meas_log = -1
                    SetAllED_state = next_state
                    cntTimeOut = 300
            End Select
        End With
    End Sub

End Class

#Enable Warning CA1823
