' Drives a sequence of AP settings writes, one step per method, each meant to be called over and
' over with its own fg_req_ flag choosing the phase. In most steps a flag of 0 queues a text
' command, prefixed with addr_AP, onto ListBox_SerCmd, shows a status text in
' FormImposta_AP.Label5, arms the shared cntTimeOut at 300 and moves to 1. At 1 each call counts
' down, and a count of 1 sends the flag back to 0 so the command is queued again. Flags 2 and 3
' are handled as success and failure: they close the request with -1 and, except in
' setAP_Rst_batt, set SetAP_state to the next step number, as a flag of -1 does for a step with
' nothing to do. Start, success and failure each write an audit record from the shared
' Info_Activity fields, whose old and new values often carry over from the start phase.
Imports System.IO.Ports
Imports tcpServer.TCPServer
Imports tcpServer.Com
Imports HD35AP_S.Costanti
Imports System.Environment

Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the automatic reconnection setting (MJD command) and hands over to step 4. The value
    ''' of fg_req_AP_autoReconn picks the branch on each call. Any value outside -1 to 3 matches no
    ''' Case, so the call changes nothing.
    ''' </summary>
    Private Sub setAP_autoReconn()
        '****************************************************
        'WEB_AUTO_RECONN
        '****************************************************
        With FormImposta_AP
            ' Flag meaning, shared by every step below: -1 means done or not requested, 0 means
            ' send, 1 means waiting, 2 means success and 3 means failure.
            Select Case fg_req_AP_autoReconn
                Case -1
                    ' Nothing pending for this step: move straight to step 4 without touching the
                    ' form, the queue or the audit trail.
                    SetAP_state = 4
                Case 0
                    ' Marking the request as in transition before queuing makes the next call wait
                    ' in Case 1 instead of queuing the same command again.
                    fg_req_AP_autoReconn = 1                                    'imposto in transizione
                    .Label5.Text = StringaTesto(2255)                               'registrazione in corso
                    ' The counter is shared by all steps in this class. Starting from 300, Case 1
                    ' brings it to 1 on its 299th call (300, 299, … 1), and that triggers a
                    ' resend.
                    cntTimeOut = 300

                    ' Info_Activity is shared across every step. Only the fields assigned here are
                    ' refreshed, so any field left alone keeps the value from the previous record.
                    Info_Activity.dateActivity = Now
                    ' The category path joins the form title, the section label and the group
                    ' caption with '/' in that order. Every branch of this step rebuilds it the
                    ' same way.
                    Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .GroupBox2B_5.Text
                    Info_Activity.remark = .Label5.Text

                    ' The checkbox decides both the MJD parameter (0 when unchecked, 1 when
                    ' checked) and which text is logged as the new value.
                    If .CheckBox2B_1.Checked = False Then
                        ListBox_SerCmd.Items.Add(addr_AP & "MJD;0")
                        Info_Activity.new_data = StringaTesto(3473)                         '"DISABILITATO"
                    Else
                        ListBox_SerCmd.Items.Add(addr_AP & "MJD;1")
                        Info_Activity.new_data = StringaTesto(3472)                         '"ABILITATO"
                    End If

                    ' The old value comes from the stored AP record, not from the device. Any
                    ' EnableReconn other than the string "0" is logged as enabled.
                    If Info_AP(matr).EnableReconn = "0" Then
                        Info_Activity.old_data = StringaTesto(3473)                         '"DISABILITATO"
                    Else
                        Info_Activity.old_data = StringaTesto(3472)                         '"ABILITATO"
                    End If

                    '------------------------------------------------------------------------------------------
                    'scrittura del file Info_Activity per AuditTrail e su MySQL
                    '------------------------------------------------------------------------------------------
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity,
                                                      Info_Activity.computer,
                                                      Info_USER.login,
                                                      Info_Activity.category,
                                                      Info_Activity.remark,
                                                      Info_Activity.old_data,
                                                      Info_Activity.new_data)
                Case 1
                    ' The counter only goes down while it is positive. A counter already at 0
                    ' never passes through 1, so no resend happens from this branch.
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    ' Reaching 1 drops the flag to 0, so the next call runs Case 0 again: it
                    ' queues the command again, rearms the counter and writes another audit
                    ' record.
                    If cntTimeOut = 1 Then fg_req_AP_autoReconn = 0
                Case 2
                    ' Success moves on to step 4 and closes the request, so later calls for this
                    ' step take the -1 branch.
                    SetAP_state = 4
                    fg_req_AP_autoReconn = -1
                    .Label5.Text = StringaTesto(2256)                           'registrazione ok
                    ' The counter is rearmed here even though this step does not wait again; the
                    ' next Case 0 of any step sets it to 300 anyway.
                    cntTimeOut = 300

                    ' old_data and new_data are not reassigned, so this record repeats the values
                    ' chosen in Case 0 of the same request.
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .GroupBox2B_5.Text
                    Info_Activity.remark = .Label5.Text

                    '------------------------------------------------------------------------------------------
                    'scrittura del file Info_Activity per AuditTrail e su MySQL
                    '------------------------------------------------------------------------------------------
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity,
                                                      Info_Activity.computer,
                                                      Info_USER.login,
                                                      Info_Activity.category,
                                                      Info_Activity.remark,
                                                      Info_Activity.old_data,
                                                      Info_Activity.new_data)
                ' Failure follows the same path as success with a different text. SetAP_state
                ' still moves to 4, so a failed write does not halt the sequence.
                Case 3
                    SetAP_state = 4
                    fg_req_AP_autoReconn = -1
                    .Label5.Text = StringaTesto(2257)                           'registrazione fallita
                    cntTimeOut = 300

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .GroupBox2B_5.Text
                    Info_Activity.remark = .Label5.Text

                    '------------------------------------------------------------------------------------------
                    'scrittura del file Info_Activity per AuditTrail e su MySQL
                    '------------------------------------------------------------------------------------------
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity,
                                                      Info_Activity.computer,
                                                      Info_USER.login,
                                                      Info_Activity.category,
                                                      Info_Activity.remark,
                                                      Info_Activity.old_data,
                                                      Info_Activity.new_data)
            End Select

        End With

    End Sub

    ''' <summary>
    ''' Sends the parameterless DB2 command for the battery charge reset, then hands over. Unlike
    ''' the other steps, completion or failure ends with SetAP_state at -1 rather than at the next
    ''' step number, and Button2B_1 is re-enabled.
    ''' </summary>
    Private Sub setAP_Rst_batt()
        '****************************************************
        'WEB_RST_BATT
        '****************************************************
        With FormImposta_AP
            Select Case fg_req_AP_Rst_batt
                Case -1
                    ' With nothing pending, this step hands over to step 5. Only this branch uses
                    ' 5.
                    SetAP_state = 5
                Case 0
                    fg_req_AP_Rst_batt = 1                                    'imposto in transizione
                    ' This text stays on Label5 for the whole wait, until Case 2 or 3 replaces it.
                    .Label5.Text = StringaTesto(2258)                               'LO STRUMENTO è SALVO, NoN SOSPENDERE L ALIMENTAZIONE
                    ' The whole command is the AP address prefix followed by DB2. No value from
                    ' the form goes into it.
                    ListBox_SerCmd.Items.Add(addr_AP & "DB2")
                    cntTimeOut = 300

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .GroupBox2B_3.Text
                    Info_Activity.remark = .Label5.Text
                    ' No setting value changes here, so both old and new are logged as '-', in
                    ' every branch of this step.
                    Info_Activity.old_data = "-"
                    Info_Activity.new_data = "-"

                    '------------------------------------------------------------------------------------------
                    'scrittura del file Info_Activity per AuditTrail e su MySQL
                    '------------------------------------------------------------------------------------------
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity,
                                                      Info_Activity.computer,
                                                      Info_USER.login,
                                                      Info_Activity.category,
                                                      Info_Activity.remark,
                                                      Info_Activity.old_data,
                                                      Info_Activity.new_data)
                Case 1
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    If cntTimeOut = 1 Then fg_req_AP_Rst_batt = 0
                Case 2
                    ' Completion sets SetAP_state to -1, not 5, and re-enables Button2B_1. Both
                    ' outcome branches do the same, differing only in the message.
                    SetAP_state = -1
                    fg_req_AP_Rst_batt = -1
                    .Label5.Text = StringaTesto(2259)                           'reset carica ok
                    .Button2B_1.Enabled = True
                    cntTimeOut = 300

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .GroupBox2B_3.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.old_data = "-"
                    Info_Activity.new_data = "-"

                    '------------------------------------------------------------------------------------------
                    'scrittura del file Info_Activity per AuditTrail e su MySQL
                    '------------------------------------------------------------------------------------------
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity,
                                                      Info_Activity.computer,
                                                      Info_USER.login,
                                                      Info_Activity.category,
                                                      Info_Activity.remark,
                                                      Info_Activity.old_data,
                                                      Info_Activity.new_data)
                Case 3
                    ' Failure ends the same way as success: state -1, request closed, Button2B_1
                    ' re-enabled, and '-' for both logged values.
                    SetAP_state = -1
                    fg_req_AP_Rst_batt = -1
                    .Label5.Text = StringaTesto(2260)                           'reset carica fallita
                    .Button2B_1.Enabled = True
                    cntTimeOut = 300

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .GroupBox2B_3.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.old_data = "-"
                    Info_Activity.new_data = "-"

                    '------------------------------------------------------------------------------------------
                    'scrittura del file Info_Activity per AuditTrail e su MySQL
                    '------------------------------------------------------------------------------------------
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity,
                                                      Info_Activity.computer,
                                                      Info_USER.login,
                                                      Info_Activity.category,
                                                      Info_Activity.remark,
                                                      Info_Activity.old_data,
                                                      Info_Activity.new_data)
            End Select

        End With

    End Sub

    ''' <summary>
    ''' Turns the measurement acoustic alarm on or off with the TZ command and hands over to step 6.
    ''' On success the label shows the resulting state rather than an outcome message. On failure it
    ''' reports that data could not be read from the AP.
    ''' </summary>
    Private Sub setAP_buzzer_meas()
        '****************************************************
        'WEB_BUZZER_MEAS
        '****************************************************
        With FormImposta_AP
            Dim strStart As String

            Select Case fg_req_AP_buzzer_meas
                Case -1
                    SetAP_state = 6
                Case 0
                    fg_req_AP_buzzer_meas = 1                                    'imposto in transizione
                    cntTimeOut = 300

                    ' Prefix for the logged values, built as InstrType, '_', MacAddress and ': '.
                    ' For example, type T and address M give 'T_M: '.
                    strStart = Info_AP(matr).InstrType & "_" & Info_AP(matr).MacAddress & ": "

                    ' RadioButton2B_2 checked sends TZ;0 and logs text 2228 as old and 2227 as
                    ' new; otherwise it sends TZ;1 with the two texts swapped. The old value is
                    ' inferred from the radio choice, not read from the AP.
                    If .RadioButton2B_2.Checked Then
                        ListBox_SerCmd.Items.Add(addr_AP & "TZ;0")
                        .Label5.Text = StringaTesto(2225)                       'cambio stato allarme acustica mis a: DISATTIVO
                        Info_Activity.old_data = strStart & StringaTesto(2228)
                        Info_Activity.new_data = strStart & StringaTesto(2227)
                    Else
                        ListBox_SerCmd.Items.Add(addr_AP & "TZ;1")
                        .Label5.Text = StringaTesto(2226)                       'cambio stato allarme acustica mis a: ATTIVO
                        Info_Activity.old_data = strStart & StringaTesto(2227)
                        Info_Activity.new_data = strStart & StringaTesto(2228)
                    End If

                    ' The date, category and remark are set after the branch so that the remark
                    ' picks up the Label5 text just chosen.
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .GroupBox2B_1.Text
                    Info_Activity.remark = .Label5.Text

                    '------------------------------------------------------------------------------------------
                    'scrittura del file Info_Activity per AuditTrail e su MySQL
                    '------------------------------------------------------------------------------------------
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity,
                                                      Info_Activity.computer,
                                                      Info_USER.login,
                                                      Info_Activity.category,
                                                      Info_Activity.remark,
                                                      Info_Activity.old_data,
                                                      Info_Activity.new_data)
                Case 1
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    If cntTimeOut = 1 Then fg_req_AP_buzzer_meas = 0
                ' The outcome text is picked again from RadioButton2B_2. If the radio changed
                ' after Case 0, the label no longer matches the command that was sent.
                Case 2
                    strStart = Info_AP(matr).InstrType & "_" & Info_AP(matr).MacAddress & ": "

                    If .RadioButton2B_2.Checked Then
                        .Label5.Text = StringaTesto(2227)                       'stato allarme acustica misure
                    Else
                        .Label5.Text = StringaTesto(2228)
                    End If
                    cntTimeOut = 300

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .GroupBox2B_1.Text
                    ' old_data and new_data still hold the values set in Case 0, so the record
                    ' shows the same change as the start record.
                    Info_Activity.remark = .Label5.Text

                    '------------------------------------------------------------------------------------------
                    'scrittura del file Info_Activity per AuditTrail e su MySQL
                    '------------------------------------------------------------------------------------------
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity,
                                                      Info_Activity.computer,
                                                      Info_USER.login,
                                                      Info_Activity.category,
                                                      Info_Activity.remark,
                                                      Info_Activity.old_data,
                                                      Info_Activity.new_data)

                    ' The request closes only after the record is written. The record reads only
                    ' Info_Activity, so this order does not change its content.
                    fg_req_AP_buzzer_meas = -1
                    SetAP_state = 6
                Case 3
                    ' Failure keeps SetAP_state moving to step 6 like success, so the sequence
                    ' continues after an unreadable answer.
                    .Label5.Text = StringaTesto(2317)                           'Impossibile leggere i dati dall'AP. Ripetere l'operazione.
                    cntTimeOut = 300

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .GroupBox2B_1.Text
                    Info_Activity.remark = .Label5.Text
                    ' Setting new equal to old makes the record show that nothing changed.
                    Info_Activity.new_data = Info_Activity.old_data

                    '------------------------------------------------------------------------------------------
                    'scrittura del file Info_Activity per AuditTrail e su MySQL
                    '------------------------------------------------------------------------------------------
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity,
                                                      Info_Activity.computer,
                                                      Info_USER.login,
                                                      Info_Activity.category,
                                                      Info_Activity.remark,
                                                      Info_Activity.old_data,
                                                      Info_Activity.new_data)

                    fg_req_AP_buzzer_meas = -1
                    SetAP_state = 6
            End Select

        End With

    End Sub

    ''' <summary>
    ''' Turns the acoustic alarm at the RF threshold on or off and hands over to step 7. The TW
    ''' command sent also carries the threshold and the duration from the form.
    ''' </summary>
    Private Sub SetAP_buzzer_RF()
        '****************************************************
        'WEB_BUZZER_RF
        '****************************************************
        With FormImposta_AP
            ' str accumulates the command addr_AP & "TW;<enable>;<threshold in
            ' tenths>;<duration>".
            Dim str As String
            Dim strStart As String
            Dim strSoglia As String
            Dim strPermanenza As String

            Select Case fg_req_AP_buzzer_RF
                Case -1
                    SetAP_state = 7
                Case 0
                    fg_req_AP_buzzer_RF = 1                                    'imposto in transizione
                    cntTimeOut = 300

                    strStart = Info_AP(matr).InstrType & "_" & Info_AP(matr).MacAddress & ": "
                    str = (addr_AP & "TW")
                    ' RadioButton2B_4 checked puts 0 in the enable field, otherwise 1. The same
                    ' test swaps texts 2263 and 2264 between old and new, so here too the old
                    ' value comes from the radio, not from the AP.
                    If .RadioButton2B_4.Checked Then
                        str = str & ";" & "0" & ";"

                        .Label5.Text = StringaTesto(2261)                       'cambio stato allarme acustica alla sogliaRF X dopo Y secondi: DISATTIVO

                        Info_Activity.old_data = strStart & StringaTesto(2264)                  'allarme acustico alla soglia RF per X sec: attivato
                        Info_Activity.new_data = strStart & StringaTesto(2263)                  'allarme acustico alla soglia RF per X sec: disattivato
                    Else
                        str = str & ";" & "1" & ";"

                        .Label5.Text = StringaTesto(2262)                       'cambio stato allarme acustica alla sogliaRF X dopo Y secondi: ATTIVO

                        Info_Activity.old_data = strStart & StringaTesto(2263)                  'allarme acustico alla soglia RF per X sec: disattivato
                        Info_Activity.new_data = strStart & StringaTesto(2264)                  'allarme acustico alla soglia RF per X sec: attivato
                    End If

                    ' The threshold is sent in tenths. Convert.ToInt32 on a Decimal rounds halves
                    ' to even: 2.5 gives 25, 2.45 gives 24.5 and then 24, and 2.55 gives 25.5 and
                    ' then 26.
                    strSoglia = Convert.ToInt32(.NumericUpDown2B_2.Value * 10).ToString
                    str = str & strSoglia
                    str = str & ";"

                    ' The duration goes as the control's decimal text. With RadioButton2B_4
                    ' checked, a threshold of 2.5 and a duration of 12, the queued command is
                    ' addr_AP & "TW;0;25;12".
                    strPermanenza = .NumericUpDown1.Value.ToString
                    str = str & strPermanenza

                    ' The whole command is queued as a single string. The outcome arrives only as
                    ' a later change of fg_req_AP_buzzer_RF to 2 or 3.
                    ListBox_SerCmd.Items.Add(str)

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .GroupBox2B_2.Text
                    Info_Activity.remark = .Label5.Text
                    '------------------------------------------------------------------------------------------
                    'scrittura del file Info_Activity per AuditTrail e su MySQL
                    '------------------------------------------------------------------------------------------
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity,
                                                      Info_Activity.computer,
                                                      Info_USER.login,
                                                      Info_Activity.category,
                                                      Info_Activity.remark,
                                                      Info_Activity.old_data,
                                                      Info_Activity.new_data)
                Case 1
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    If cntTimeOut = 1 Then fg_req_AP_buzzer_RF = 0
                Case 2
                    ' Success closes the request and moves on to step 7 before the record is
                    ' written. The remaining lines only update the label and the audit trail.
                    fg_req_AP_buzzer_RF = -1
                    SetAP_state = 7

                    strStart = Info_AP(matr).InstrType & "_" & Info_AP(matr).MacAddress & ": "

                    ' The final state text is chosen again from RadioButton2B_4, so it matches the
                    ' command only if the radio has not changed since Case 0.
                    If .RadioButton2B_4.Checked Then
                        .Label5.Text = StringaTesto(2263)                       'allarme acustico alla soglia RF per X sec: disattivato
                    Else
                        .Label5.Text = StringaTesto(2264)                       'allarme acustico alla soglia RF per X sec: attivato
                    End If
                    cntTimeOut = 300

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .GroupBox2B_2.Text
                    ' No logged values are reassigned, so the success record carries the on/off
                    ' texts set in Case 0.
                    Info_Activity.remark = .Label5.Text

                    '------------------------------------------------------------------------------------------
                    'scrittura del file Info_Activity per AuditTrail e su MySQL
                    '------------------------------------------------------------------------------------------
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity,
                                                      Info_Activity.computer,
                                                      Info_USER.login,
                                                      Info_Activity.category,
                                                      Info_Activity.remark,
                                                      Info_Activity.old_data,
                                                      Info_Activity.new_data)
                Case 3
                    ' Failure also moves on to step 7, so the next step runs whether or not this
                    ' write took effect.
                    fg_req_AP_buzzer_RF = -1
                    SetAP_state = 7
                    .Label5.Text = StringaTesto(2318)                           'Impossibile leggere i dati dall'AP. Ripetere l'operazione.
                    cntTimeOut = 300

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .GroupBox2B_2.Text
                    Info_Activity.remark = .Label5.Text
                    ' Copying old into new makes the failure record show no change.
                    Info_Activity.new_data = Info_Activity.old_data

                    '------------------------------------------------------------------------------------------
                    'scrittura del file Info_Activity per AuditTrail e su MySQL
                    '------------------------------------------------------------------------------------------
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity,
                                                      Info_Activity.computer,
                                                      Info_USER.login,
                                                      Info_Activity.category,
                                                      Info_Activity.remark,
                                                      Info_Activity.old_data,
                                                      Info_Activity.new_data)
            End Select

        End With

    End Sub

    ''' <summary>
    ''' Writes the RF threshold and its duration and hands over to step 8. It uses the same TW
    ''' layout as SetAP_buzzer_RF, enable field included. It logs threshold numbers rather than
    ''' on/off texts.
    ''' </summary>
    Private Sub setAP_sogliaPER()
        '****************************************************
        'WEB_SET_SOGLIA_PERM_RF
        '****************************************************
        With FormImposta_AP
            Dim str As String
            Dim strSoglia As String
            Dim strPermanenza As String

            Select Case fg_req_AP_sogliaPER
                Case -1
                    SetAP_state = 8
                Case 0
                    fg_req_AP_sogliaPER = 1                                    'imposto in transizione
                    cntTimeOut = 300

                    'BEEP(5s) RF ENABLE/DISABLE(0/1) SOGLIA(10ppb) PERMANENZA(12s)(1-99)
                    str = (addr_AP & "TW")
                    ' The enable field follows the same radio as SetAP_buzzer_RF. If both steps
                    ' run in one sequence with the form unchanged, the same TW command is queued
                    ' twice.
                    If .RadioButton2B_4.Checked Then
                        str = str & ";" & "0" & ";"
                    Else
                        str = str & ";" & "1" & ";"
                    End If

                    ' Same tenths scaling and half-to-even rounding as in SetAP_buzzer_RF: 3.0 is
                    ' sent as 30.
                    strSoglia = Convert.ToInt32(.NumericUpDown2B_2.Value * 10).ToString
                    str = str & strSoglia
                    str = str & ";"

                    ' The duration text comes from NumericUpDown1, so this step and
                    ' SetAP_buzzer_RF always send the same duration.
                    strPermanenza = .NumericUpDown1.Value.ToString
                    str = str & strPermanenza

                    ListBox_SerCmd.Items.Add(str)

                    ' The label is set after queuing. This does not affect the command, which is
                    ' already built from the controls.
                    .Label5.Text = StringaTesto(2319)                                '"Impostazione della soglia RF e della sua permanenza in corso"

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .GroupBox2B_4.Text
                    Info_Activity.remark = .Label5.Text
                    ' The stored RfBuzzTime is treated as tenths. '/' is floating division, so 25
                    ' becomes 2.5 and then a Decimal, the inverse of the *10 applied to the
                    ' command.
                    Info_Activity.old_data = Convert.ToDecimal(Info_AP(matr).RfBuzzTime / 10).ToString
                    ' The new value is the control's Decimal in the current culture's format, so a
                    ' threshold of 2.5 may be logged with a comma as separator.
                    Info_Activity.new_data = .NumericUpDown2B_2.Value.ToString


                    '------------------------------------------------------------------------------------------
                    'scrittura del file Info_Activity per AuditTrail e su MySQL
                    '------------------------------------------------------------------------------------------
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity,
                                                      Info_Activity.computer,
                                                      Info_USER.login,
                                                      Info_Activity.category,
                                                      Info_Activity.remark,
                                                      Info_Activity.old_data,
                                                      Info_Activity.new_data)

                Case 1
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    If cntTimeOut = 1 Then fg_req_AP_sogliaPER = 0
                Case 2
                    SetAP_state = 8
                    fg_req_AP_sogliaPER = -1                                        'fine transizione
                    .Label5.Text = StringaTesto(2320)                               '"Soglia RF e sua permanenza impostati correttamente"
                    cntTimeOut = 300

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .GroupBox2B_4.Text
                    Info_Activity.remark = .Label5.Text
                    ' The success record recomputes both values from the stored AP record and the
                    ' control at this moment, not from the values logged in Case 0.
                    Info_Activity.old_data = Convert.ToDecimal(Info_AP(matr).RfBuzzTime / 10).ToString
                    Info_Activity.new_data = .NumericUpDown2B_2.Value.ToString
                    '------------------------------------------------------------------------------------------
                    'scrittura del file Info_Activity per AuditTrail e su MySQL
                    '------------------------------------------------------------------------------------------
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity,
                                                      Info_Activity.computer,
                                                      Info_USER.login,
                                                      Info_Activity.category,
                                                      Info_Activity.remark,
                                                      Info_Activity.old_data,
                                                      Info_Activity.new_data)
                Case 3
                    ' Failure still moves on to step 8. The old value logged is the one left in
                    ' Info_Activity, normally from Case 0 of this step.
                    SetAP_state = 8
                    fg_req_AP_sogliaPER = -1                                        'fine transizione
                    .Label5.Text = StringaTesto(2321)                               '"Errore durante l'impostazione della soglia RF e della sua permanenza."
                    cntTimeOut = 300

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .GroupBox2B_4.Text
                    Info_Activity.remark = .Label5.Text
                    ' new_data is overwritten with old_data, so the failure record shows the
                    ' threshold as unchanged.
                    Info_Activity.new_data = Info_Activity.old_data

                    '------------------------------------------------------------------------------------------
                    'scrittura del file Info_Activity per AuditTrail e su MySQL
                    '------------------------------------------------------------------------------------------
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity,
                                                      Info_Activity.computer,
                                                      Info_USER.login,
                                                      Info_Activity.category,
                                                      Info_Activity.remark,
                                                      Info_Activity.old_data,
                                                      Info_Activity.new_data)
            End Select

        End With

    End Sub


    ''' <summary>
    ''' Changes the AP Modbus address with the DMA command and hands over to step 9. The command is
    ''' sent only when the chosen address differs from the stored one.
    ''' </summary>
    Private Sub SetAP_ModAddress()
        '****************************************************
        'WEB_AP cambia indirizzo MODBUS
        '****************************************************
        With FormImposta_AP
            Dim num_mod As String

            Select Case fg_req_AP_cambio_ModAddr
                Case -1
                    SetAP_state = 9
                Case 0
                    fg_req_AP_cambio_ModAddr = 1                                    'imposto in transizione
                    cntTimeOut = 300

                    ' The address is taken as the combo's text, not its selected index.
                    num_mod = .comboBox7B_5.Text
                    ' CInt needs the combo text to be numeric; an empty or non-numeric text raises
                    ' InvalidCastException here. Comparing numbers means that '07' and 7 count as
                    ' the same address.
                    If Info_AP(matr).Modbus_Addr <> CInt(num_mod) Then
                        ' The text is sent exactly as shown. For example, '12' gives addr_AP &
                        ' "DMA;12".
                        ListBox_SerCmd.Items.Add(addr_AP & "DMA" & ";" & num_mod)             'indirizzo nuovo per questo IS
                        .Label5.Text = StringaTesto(2322)                       'cambio indirizzo modbus AP: nuovo indirizzo DA TX
                    Else
                        ' Same address: the request closes at once and the step moves to 9 without
                        ' a wait. The audit record below is still written, and its remark is
                        ' whatever text Label5 was already showing.
                        fg_req_AP_cambio_ModAddr = -1
                        SetAP_state = 9
                    End If

                    Info_Activity.dateActivity = Now
                    ' This category ends in the fixed text 2253 rather than a control caption. All
                    ' three outcome branches of this step use the same category.
                    Info_Activity.category = .Text & "/" & .Label7B.Text & "/" & StringaTesto(2253)  'Connettività MODBUS
                    Info_Activity.remark = .Label5.Text
                    ' The old address is padded to three digits, so 7 becomes '007'. new_data
                    ' keeps the combo text unchanged, so the same number can be logged in two
                    ' formats.
                    Info_Activity.old_data = String.Format("{0:000}", Info_AP(matr).Modbus_Addr)
                    Info_Activity.new_data = num_mod

                    '------------------------------------------------------------------------------------------
                    'scrittura del file Info_Activity per AuditTrail e su MySQL
                    '------------------------------------------------------------------------------------------
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity,
                                                          Info_Activity.computer,
                                                          Info_USER.login,
                                                          Info_Activity.category,
                                                          Info_Activity.remark,
                                                          Info_Activity.old_data,
                                                          Info_Activity.new_data)

                Case 1
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    If cntTimeOut = 1 Then fg_req_AP_cambio_ModAddr = 0
                Case 2
                    ' Success moves on to step 9. The logged old and new addresses carry over from
                    ' Case 0.
                    fg_req_AP_cambio_ModAddr = -1
                    SetAP_state = 9
                    .Label5.Text = StringaTesto(2323)                               'cambio indirizzo modbus ok
                    cntTimeOut = 300

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label7B.Text & "/" & StringaTesto(2253)  'Connettività MODBUS
                    Info_Activity.remark = .Label5.Text
                    '------------------------------------------------------------------------------------------
                    'scrittura del file Info_Activity per AuditTrail e su MySQL
                    '------------------------------------------------------------------------------------------
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity,
                                                          Info_Activity.computer,
                                                          Info_USER.login,
                                                          Info_Activity.category,
                                                          Info_Activity.remark,
                                                          Info_Activity.old_data,
                                                          Info_Activity.new_data)
                Case 3
                    ' Failure moves on to step 9 too, and logs the old address as both old and
                    ' new.
                    fg_req_AP_cambio_ModAddr = -1
                    SetAP_state = 9
                    .Label5.Text = StringaTesto(2324)                           'cambio indirizzo modbus fallito
                    cntTimeOut = 300

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label7B.Text & "/" & StringaTesto(2253)  'Connettività MODBUS
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = Info_Activity.old_data

                    '------------------------------------------------------------------------------------------
                    'scrittura del file Info_Activity per AuditTrail e su MySQL
                    '------------------------------------------------------------------------------------------
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity,
                                                          Info_Activity.computer,
                                                          Info_USER.login,
                                                          Info_Activity.category,
                                                          Info_Activity.remark,
                                                          Info_Activity.old_data,
                                                          Info_Activity.new_data)
            End Select

        End With

    End Sub

    ''' <summary>
    ''' Changes the AP Modbus baud rate and parity together with a single DUM command, then hands
    ''' over to step 10.
    ''' </summary>
    Private Sub setAP_cambio_ModBaud()
        '****************************************************
        'WEB_AP_cambio_baud
        '****************************************************
        With FormImposta_AP

            Select Case fg_req_AP_cambio_ModBaud
                Case -1
                    SetAP_state = 10                                    'passo al prossimo SET
                Case 0
                    fg_req_AP_cambio_ModBaud = 1                                    'imposto in transizione
                    cntTimeOut = 300
                    ' The combo positions are sent, not the displayed texts, so reordering the
                    ' items of either combo changes the codes sent. With nothing selected,
                    ' SelectedIndex is -1 and "-1" goes into the command.
                    ListBox_SerCmd.Items.Add(addr_AP & "DUM" & ";" & .ComboBox7B_1.SelectedIndex.ToString & ";" & .ComboBox7B_3.SelectedIndex.ToString) 'cambio baud per questo IS
                    .Label5.Text = StringaTesto(2325)                                 'cambio baud e parità in corso

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label7B.Text & "/" & .Label7B_2.Text 'Connettività MODBUS / baudrate
                    Info_Activity.remark = .Label5.Text
                    ' The old value is looked up through baud_MODBUS from the stored
                    ' Modbus_baudrate. The new value is the baud combo's displayed text. Parity is
                    ' not logged.
                    Info_Activity.old_data = baud_MODBUS(Info_AP(matr).Modbus_baudrate)
                    Info_Activity.new_data = .ComboBox7B_1.Text

                    '------------------------------------------------------------------------------------------
                    'scrittura del file Info_Activity per AuditTrail e su MySQL
                    '------------------------------------------------------------------------------------------
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity,
                                                      Info_Activity.computer,
                                                      Info_USER.login,
                                                      Info_Activity.category,
                                                      Info_Activity.remark,
                                                      Info_Activity.old_data,
                                                      Info_Activity.new_data)
                Case 1
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    If cntTimeOut = 1 Then fg_req_AP_cambio_ModBaud = 0
                Case 2
                    ' Success moves on to step 10. old_data and new_data carry over from Case 0.
                    fg_req_AP_cambio_ModBaud = -1
                    SetAP_state = 10
                    .Label5.Text = StringaTesto(2326)                           'cambio baud e parità eseguito correttamente
                    cntTimeOut = 300

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label7B.Text & "/" & .Label7B_2.Text 'Connettività MODBUS / baudrate
                    Info_Activity.remark = .Label5.Text

                    '------------------------------------------------------------------------------------------
                    'scrittura del file Info_Activity per AuditTrail e su MySQL
                    '------------------------------------------------------------------------------------------
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity,
                                                      Info_Activity.computer,
                                                      Info_USER.login,
                                                      Info_Activity.category,
                                                      Info_Activity.remark,
                                                      Info_Activity.old_data,
                                                      Info_Activity.new_data)
                Case 3
                    ' Failure moves on to step 10 as well. The sequence is not interrupted.
                    fg_req_AP_cambio_ModBaud = -1
                    SetAP_state = 10
                    .Label5.Text = StringaTesto(2327)                               'cambio baud e parità fallito
                    cntTimeOut = 300

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label7B.Text & "/" & .Label7B_2.Text 'Connettività MODBUS / baudrate
                    Info_Activity.remark = .Label5.Text
                    ' Copying old into new records that the baud rate stayed as before.
                    Info_Activity.new_data = Info_Activity.old_data

                    '------------------------------------------------------------------------------------------
                    'scrittura del file Info_Activity per AuditTrail e su MySQL
                    '------------------------------------------------------------------------------------------
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity,
                                                      Info_Activity.computer,
                                                      Info_USER.login,
                                                      Info_Activity.category,
                                                      Info_Activity.remark,
                                                      Info_Activity.old_data,
                                                      Info_Activity.new_data)
            End Select

        End With
    End Sub

    ''' <summary>
    ''' Logs a connectivity change and hands over to step 11. No command is queued in any branch,
    ''' and Case 0 jumps straight to the success phase.
    ''' </summary>
    Private Sub setAP_cambio_ModInterfaccia()
        '****************************************************
        'WEB_AP cambio connettività = MODBUS / RS485
        '****************************************************
        With FormImposta_AP

            Select Case fg_req_AP_cambio_ModInterfaccia
                Case -1
                    SetAP_state = 11        'End of this procedure, go to the next one
                Case 0
                    ' Going to 2 rather than 1 skips the wait. The next call takes the success
                    ' branch, so the step finishes in two calls and reports success.
                    fg_req_AP_cambio_ModInterfaccia = 2                             'imposto in transizione
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(2328)                               'cambio connettività in corso

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label7B.Text & "/" & .Label7B_3.Text 'Connettività MODBUS / Connettività DISATTIVO-MODBUS-RS485
                    Info_Activity.remark = .Label5.Text

                    ' No concrete values are logged for this change. Every record of this step
                    ' carries '-' unless Info_Activity was changed between calls.
                    Info_Activity.old_data = "-"
                    Info_Activity.new_data = "-"

                    '------------------------------------------------------------------------------------------
                    'scrittura del file Info_Activity per AuditTrail e su MySQL
                    '------------------------------------------------------------------------------------------
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity,
                                                          Info_Activity.computer,
                                                          Info_USER.login,
                                                          Info_Activity.category,
                                                          Info_Activity.remark,
                                                          Info_Activity.old_data,
                                                          Info_Activity.new_data)

                ' Case 0 never sets 1 in this step, so this countdown runs only if the flag
                ' already holds 1 when the method is entered.
                Case 1
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    If cntTimeOut = 1 Then fg_req_AP_cambio_ModInterfaccia = 0
                Case 2
                    ' Success closes the request and moves on to step 11. The record reuses the
                    ' '-' values from Case 0.
                    fg_req_AP_cambio_ModInterfaccia = -1
                    SetAP_state = 11                                                'end of this procedure go to the next one
                    .Label5.Text = StringaTesto(2329)                               'cambio connettività eseguito correttamente
                    cntTimeOut = 300

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label7B.Text & "/" & .Label7B_3.Text 'Connettività MODBUS / Connettività DISATTIVO-MODBUS-RS485
                    Info_Activity.remark = .Label5.Text
                    '------------------------------------------------------------------------------------------
                    'scrittura del file Info_Activity per AuditTrail e su MySQL
                    '------------------------------------------------------------------------------------------
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity,
                                                          Info_Activity.computer,
                                                          Info_USER.login,
                                                          Info_Activity.category,
                                                          Info_Activity.remark,
                                                          Info_Activity.old_data,
                                                          Info_Activity.new_data)

                Case 3
                    ' Failure moves on to step 11 as well, with new equal to old in the record.
                    fg_req_AP_cambio_ModInterfaccia = -1
                    SetAP_state = 11                                                'end of this procedure go to the next one 
                    .Label5.Text = StringaTesto(2330)                               'cambio connettività fallito
                    cntTimeOut = 300

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label7B.Text & "/" & .Label7B_3.Text 'Connettività MODBUS / Connettività DISATTIVO-MODBUS-RS485
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = Info_Activity.old_data
                    '------------------------------------------------------------------------------------------
                    'scrittura del file Info_Activity per AuditTrail e su MySQL
                    '------------------------------------------------------------------------------------------
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity,
                                                          Info_Activity.computer,
                                                          Info_USER.login,
                                                          Info_Activity.category,
                                                          Info_Activity.remark,
                                                          Info_Activity.old_data,
                                                          Info_Activity.new_data)


            End Select

        End With

    End Sub

End Class
