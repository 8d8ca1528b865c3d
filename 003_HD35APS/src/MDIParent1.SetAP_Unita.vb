' Runs a set of request/response steps for the AP: changing its temperature, pressure and
' air-speed units, searching for an optimal channel, changing the radio channel, and three further
' steps that only post a status text, log a row and wait for a reply. Each method is a small state
' machine on its own flag: -1 idle, 0 build and queue the command, 1 count down while waiting, 2
' reply OK, 3 reply ERR. Each method must be called repeatedly, once per tick. Commands are sent
' by adding them to ListBox_SerCmd, and progress text goes to FormImposta_AP.Label5. Except for
' waiting, every branch that acts also writes an audit row through
' AuditTrail.AddTo_AuditTrail_MySQL. All methods share cntTimeOut and Info_Activity, so two waits
' running together would decrement the same counter and overwrite the same audit fields.
Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One tick of the temperature-unit change, driven by fg_req_AP_cambio_umT. Idle and both
    ''' replies set SetAP_state to 17. A flag value outside -1..3 matches no Case, so the tick does
    ''' nothing. Nothing in these methods sets a flag to 2 or 3; they only react when the flag
    ''' already holds one of those values.
    ''' </summary>
    Private Sub SetAP_cambio_umT()

        With FormImposta_AP
            Select Case fg_req_AP_cambio_umT

                ' Idle branch: no request is pending, so the only effect is to set SetAP_state to
                ' 17.
                Case -1                     'non fa nulla
                    SetAP_state = 17

                Case 0                      ' a) init
                    ' The flag is set to waiting before the command is queued, so the next tick
                    ' counts down instead of sending again. Only the waiting branch's timeout puts
                    ' it back to 0.
                    fg_req_AP_cambio_umT = 1
                    ' Starting budget for the wait. The waiting branch subtracts one per tick and
                    ' resends when the counter reaches 1. That happens after 299 ticks in state 1:
                    ' the first tick takes 300 to 299, and the 299th takes 2 to 1.
                    cntTimeOut = 300
                    Dim stringa As String = ""
                    ' The prefix depends only on CheckBox3B_1: checked gives "<255>", unchecked
                    ' gives "<000>". The pressure and air-speed steps repeat this pattern with
                    ' their own checkboxes.
                    If Not .CheckBox3B_1.Checked = True Then stringa = "<000>" Else stringa = "<255>"

                    Dim str As String = stringa + "TT;"
                    ' Any combo text containing an uppercase C selects code 0, and anything else
                    ' selects code 1. For example, an unchecked box and a text with C give
                    ' "<000>TT;0". String.Contains is case-sensitive, so a lowercase c selects
                    ' code 1.
                    If .ComboBox3B_1.Text.Contains("C") Then
                        str += "0"
                        ' new_data is set now and read again by the OK branch's audit row many
                        ' ticks later. This works because Info_Activity keeps its fields between
                        ' ticks.
                        Info_Activity.new_data = strUmTemperature(0)
                    Else
                        str += "1"
                        Info_Activity.new_data = strUmTemperature(1)
                    End If


                    '----------------------------------------------------------------------
                    ' d-2) memorizza il vecchio valore
                    '----------------------------------------------------------------------
                    If Info_AP(matr).UmTemp = "0" Then
                        ' The current unit is read from the AP record Info_AP(matr). A stored
                        ' UmTemp of "0" maps to strUmTemperature(0), and every other value maps to
                        ' strUmTemperature(1).
                        Info_Activity.old_data = strUmTemperature(0)
                    Else
                        Info_Activity.old_data = strUmTemperature(1)
                    End If

                    ' Adding the text to ListBox_SerCmd is the only send this method performs. On
                    ' a timeout resend the command is rebuilt from the current form values, so
                    ' edits made while waiting are what gets sent.
                    ListBox_SerCmd.Items.Add(str)            ' invia comando

                    '----------------------------------------------------------------------
                    ' e) info su form setting
                    '----------------------------------------------------------------------
                    .Label5.Text = StringaTesto(2340)              ' invio comando x AP di cambiare umT temperatura

                    '----------------------------------------------------------------------
                    ' f) aggiorna dati x AuditoTrail
                    '----------------------------------------------------------------------
                    Info_Activity.dateActivity = Now
                    ' The audit category is the form caption, then Label3B, then Label3B_1, joined
                    ' by slashes, so the row names the exact setting that was requested.
                    Info_Activity.category = .Text + "/" + .Label3B.Text + "/" + .Label3B_1.Text

                    Info_Activity.remark = .Label5.Text
                    ' When the checkbox is ticked, its caption is appended in brackets. The log
                    ' then shows that the "<255>" prefix was used.
                    If .CheckBox3B_1.Checked Then Info_Activity.remark += " (" + .CheckBox3B_1.Text + ")"

                    '----------------------------------------------------------------------
                    ' h) scrive riga aduit trail
                    '----------------------------------------------------------------------
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                ' Waiting branch: each tick lowers cntTimeOut by one, and the counter never goes
                ' below 0.
                Case 1          ' b) attende risposta mando OK
                    If cntTimeOut > 0 Then
                        cntTimeOut -= 1
                    End If
                    ' When the counter reaches 1, the flag drops back to 0. The next tick then
                    ' rebuilds the command, queues it again, resets the counter and writes another
                    ' request row. Each timeout repeats this, with no retry count kept.
                    If cntTimeOut = 1 Then                  'dopo tot non ho preso il comando quindi lo ripoeto
                        fg_req_AP_cambio_umT = 0
                    End If

                Case 2          ' c) ricevuto OK
                    ' OK reply: the flag returns to idle, and SetAP_state gets 17, the same value
                    ' the idle branch sets. So OK, ERR and no request all lead to the same next
                    ' state.
                    fg_req_AP_cambio_umT = -1
                    SetAP_state = 17

                    '----------------------------------------------------------------------
                    ' e) info su form setting
                    '----------------------------------------------------------------------
                    .Label5.Text = StringaTesto(2341)          '-----> "Riceviuto OK Ipostazione um temperatura da AP"
                    ' This leaves the shared counter at its full value for whichever step uses it
                    ' next.
                    cntTimeOut = 300


                    '----------------------------------------------------------------------
                    ' f) aggiorna dati x AuditoTrail                                     
                    '----------------------------------------------------------------------
                    Info_Activity.dateActivity = Now
                    ' The OK row reuses the old_data and new_data written at init, so it logs the
                    ' same before/after pair as the request row.
                    Info_Activity.category = .Text + "/" + .Label3B.Text + "/" + .Label3B_1.Text
                    Info_Activity.remark = .Label5.Text
                    If .CheckBox3B_1.Checked Then Info_Activity.remark += " (" + .CheckBox3B_1.Text + ")"

                    '----------------------------------------------------------------------
                    ' h) scrive riga aduit trail
                    '----------------------------------------------------------------------
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                Case 3          ' d) ricevuto ERR
                    ' An ERR reply closes the request the same way as OK. Only the status text and
                    ' the audit data differ.
                    fg_req_AP_cambio_umT = -1
                    SetAP_state = 17

                    '----------------------------------------------------------------------
                    ' e) info su form setting
                    '----------------------------------------------------------------------
                    .Label5.Text = StringaTesto(2342)          '-----> "Riceviuto ERR Ipostazione um temperatura da AP"
                    cntTimeOut = 300

                    '----------------------------------------------------------------------
                    ' f) aggiorna dati x AuditoTrail                                     
                    '----------------------------------------------------------------------
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label3B.Text + "/" + .Label3B_1.Text
                    Info_Activity.remark = .Label5.Text
                    ' After the remark is built, new_data is overwritten with old_data. The ERR
                    ' row therefore logs the unit as unchanged, and Info_Activity keeps the old
                    ' value in both fields afterwards.
                    If .CheckBox3B_1.Checked Then Info_Activity.remark += " (" + .CheckBox3B_1.Text + ")"
                    '----------------------------------------------------------------------
                    ' g) setta proprietà dati x auditTrail
                    '----------------------------------------------------------------------
                    Info_Activity.new_data = Info_Activity.old_data

                    '----------------------------------------------------------------------
                    ' h) scrive riga aduit trail
                    '----------------------------------------------------------------------
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Pressure-unit counterpart of the temperature step, driven by fg_req_AP_cambio_umPress. Idle
    ''' and both replies set SetAP_state to 18.
    ''' </summary>
    Private Sub setAP_cambio_umPress()

        With FormImposta_AP
            Select Case fg_req_AP_cambio_umPress

                Case -1                     'non fa nulla
                    SetAP_state = 18

                Case 0                      ' a) init
                    ' The flag is marked as waiting before queuing, so the following ticks count
                    ' down rather than sending again.
                    fg_req_AP_cambio_umPress = 1
                    cntTimeOut = 300
                    Dim stringa As String = ""
                    ' The prefix comes from CheckBox3B_2: "<255>" when checked, "<000>" otherwise.
                    If Not .CheckBox3B_2.Checked = True Then stringa = "<000>" Else stringa = "<255>"

                    Dim str As String = stringa + "TP;"
                    ' The combo text is compared with 13 entries of strUmPressure, and entry i
                    ' sends code i+5. For example, strUmPressure(0) sends "5" and
                    ' strUmPressure(12) sends "17". If the text matches none of them, nothing is
                    ' appended and the queued command ends at "TP;".
                    Select Case .ComboBox3B_2.Text
                        Case strUmPressure(0)
                            str += "5"
                        Case strUmPressure(1)
                            str += "6"
                        Case strUmPressure(2)
                            str += "7"
                        Case strUmPressure(3)
                            str += "8"
                        Case strUmPressure(4)
                            str += "9"
                        Case strUmPressure(5)
                            str += "10"
                        Case strUmPressure(6)
                            str += "11"
                        Case strUmPressure(7)
                            str += "12"
                        Case strUmPressure(8)
                            str += "13"
                        Case strUmPressure(9)
                            str += "14"
                        Case strUmPressure(10)
                            str += "15"
                        Case strUmPressure(11)
                            str += "16"
                        Case strUmPressure(12)
                            str += "17"
                    End Select

                    ' new_data is the raw combo text, not a table entry. It equals a table string
                    ' only when one of the Cases above matched.
                    Info_Activity.new_data = .ComboBox3B_2.Text


                    ' Queued once per init, and again after each timeout.
                    ListBox_SerCmd.Items.Add(str)            ' invia comando

                    '----------------------------------------------------------------------
                    ' e) info su form setting
                    '----------------------------------------------------------------------
                    .Label5.Text = StringaTesto(2343)              ' invio comando x AP di cambiare umPress

                    '----------------------------------------------------------------------
                    ' f) aggiorna dati x AuditoTrail
                    '----------------------------------------------------------------------
                    Info_Activity.dateActivity = Now
                    ' The category uses Label3B_2, so pressure rows are told apart from
                    ' temperature and speed rows.
                    Info_Activity.category = .Text + "/" + .Label3B.Text + "/" + .Label3B_2.Text

                    Info_Activity.remark = .Label5.Text
                    If .CheckBox3B_2.Checked Then Info_Activity.remark += " (" + .CheckBox3B_2.Text + ")"

                    ' This reverses the mapping above: the stored code minus 5 gives the table
                    ' index, so UmPress "7" gives strUmPressure(2). CInt throws on non-numeric
                    ' text, and a code below 5 gives a negative index, which throws. old_data must
                    ' be set here, before the audit call that reads it.
                    Info_Activity.old_data = strUmPressure(CInt(Info_AP(matr).UmPress) - 5)

                    '----------------------------------------------------------------------
                    ' h) scrive riga aduit trail
                    '----------------------------------------------------------------------
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                ' Waiting branch: the shared counter falls by one per tick and stops at 0.
                Case 1          ' b) attende risposta mando OK
                    If cntTimeOut > 0 Then
                        cntTimeOut -= 1
                    End If
                    ' At 1 the request is rebuilt and resent on the next tick, along with a new
                    ' audit row.
                    If cntTimeOut = 1 Then                  'dopo tot non ho preso il comando quindi lo ripoeto
                        fg_req_AP_cambio_umPress = 0
                    End If

                Case 2          ' c) ricevuto OK quindi
                    ' OK reply: back to idle, with SetAP_state 18, the same value as the idle
                    ' branch.
                    fg_req_AP_cambio_umPress = -1
                    SetAP_state = 18

                    '----------------------------------------------------------------------
                    ' e) info su form setting
                    '----------------------------------------------------------------------
                    .Label5.Text = StringaTesto(2344)          '-----> "Riceviuto OK Ipostazione um pressione da AP"
                    ' The shared counter is restored to its full value for the next step.
                    cntTimeOut = 300

                    '----------------------------------------------------------------------
                    ' f) aggiorna dati x AuditoTrail                                     
                    '----------------------------------------------------------------------
                    Info_Activity.dateActivity = Now
                    ' The OK row reuses old_data and new_data from init, so it repeats the
                    ' requested change.
                    Info_Activity.category = .Text + "/" + .Label3B.Text + "/" + .Label3B_2.Text

                    Info_Activity.remark = .Label5.Text
                    If .CheckBox3B_2.Checked Then Info_Activity.remark += " (" + .CheckBox3B_2.Text + ")"

                    '----------------------------------------------------------------------
                    ' h) scrive riga aduit trail
                    '----------------------------------------------------------------------
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 3          ' d) ricevuto ERR
                    ' ERR reply: back to idle with SetAP_state 18, as for OK.
                    fg_req_AP_cambio_umPress = -1
                    SetAP_state = 18

                    '----------------------------------------------------------------------
                    ' e) info su form setting
                    '----------------------------------------------------------------------
                    .Label5.Text = StringaTesto(2345)          '-----> "Riceviuto ERR Ipostazione um pressione da AP"
                    cntTimeOut = 300

                    '----------------------------------------------------------------------
                    ' f) aggiorna dati x AuditoTrail                                     
                    '----------------------------------------------------------------------
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label3B.Text + "/" + .Label3B_2.Text
                    Info_Activity.remark = .Label5.Text
                    ' The next assignment copies old_data into new_data, so the ERR row records no
                    ' change of unit.
                    If .CheckBox3B_2.Checked Then Info_Activity.remark += " (" + .CheckBox3B_2.Text + ")"

                    '----------------------------------------------------------------------
                    ' g) setta proprietà dati x auditTrail
                    '----------------------------------------------------------------------
                    Info_Activity.new_data = Info_Activity.old_data


                    '----------------------------------------------------------------------
                    ' h) scrive riga aduit trail
                    '----------------------------------------------------------------------
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Air-speed-unit step driven by fg_req_AP_cambio_umVel. Idle and both replies set SetAP_state
    ''' to 19. Its structure matches the pressure step, with a different command and table.
    ''' </summary>
    Private Sub setAP_cambio_umVel()

        With FormImposta_AP
            Select Case fg_req_AP_cambio_umVel

                Case -1                     'non fa nulla
                    SetAP_state = 19

                Case 0                      ' a) init
                    ' The flag is set to waiting first, so only a timeout can cause a resend.
                    fg_req_AP_cambio_umVel = 1
                    cntTimeOut = 300
                    Dim stringa As String = ""
                    ' The prefix comes from CheckBox3B_3: "<255>" when checked, "<000>" otherwise.
                    If Not .CheckBox3B_3.Checked = True Then stringa = "<000>" Else stringa = "<255>"

                    Dim str As String = stringa + "TWS;"
                    ' Five strUmAirSpeed entries map to codes 17..21, and entry i sends i+17. For
                    ' example, strUmAirSpeed(3) with the box unchecked queues "<000>TWS;20". Text
                    ' that matches no entry leaves the command as the prefix followed by "TWS;".
                    Select Case .ComboBox3B_3.Text
                        Case strUmAirSpeed(0)
                            str += "17"
                        Case strUmAirSpeed(1)
                            str += "18"
                        Case strUmAirSpeed(2)
                            str += "19"
                        Case strUmAirSpeed(3)
                            str += "20"
                        Case strUmAirSpeed(4)
                            str += "21"
                    End Select

                    ' new_data is the raw combo text, and the OK branch logs it unchanged.
                    Info_Activity.new_data = .ComboBox3B_3.Text


                    ListBox_SerCmd.Items.Add(str)            ' invia comando

                    '----------------------------------------------------------------------
                    ' e) info su form setting
                    '----------------------------------------------------------------------
                    .Label5.Text = StringaTesto(2346)              ' invio comando x AP di cambiare umVel


                    ' The stored code minus 17 gives the table index, so UmWind "19" gives
                    ' strUmAirSpeed(2). A code below 17 gives a negative index and throws, and
                    ' non-numeric text makes CInt throw.
                    Info_Activity.old_data = strUmAirSpeed(CInt(Info_AP(matr).UmWind) - 17)
                    '----------------------------------------------------------------------
                    ' f) aggiorna dati x AuditoTrail
                    '----------------------------------------------------------------------
                    Info_Activity.dateActivity = Now
                    ' The category ends with Label3B_3, which identifies the air-speed setting.
                    Info_Activity.category = .Text + "/" + .Label3B.Text + "/" + .Label3B_3.Text

                    Info_Activity.remark = .Label5.Text
                    If .CheckBox3B_3.Checked Then Info_Activity.remark += " (" + .CheckBox3B_3.Text + ")"

                    '----------------------------------------------------------------------
                    ' h) scrive riga aduit trail
                    '----------------------------------------------------------------------
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                ' Waiting branch: one decrement per tick, stopping at 0.
                Case 1          ' b) attende risposta mando OK
                    If cntTimeOut > 0 Then
                        cntTimeOut -= 1
                    End If
                    ' At 1 the flag goes back to 0, so the command is rebuilt and queued again.
                    If cntTimeOut = 1 Then                  'dopo tot non ho preso il comando quindi lo ripoeto
                        fg_req_AP_cambio_umVel = 0
                    End If

                Case 2          ' c) ricevuto OK quindi setta vel
                    ' OK reply: back to idle, with SetAP_state 19, the same as the idle branch.
                    fg_req_AP_cambio_umVel = -1
                    SetAP_state = 19

                    '----------------------------------------------------------------------
                    ' e) info su form setting
                    '----------------------------------------------------------------------
                    .Label5.Text = StringaTesto(2347)          '-----> "Riceviuto OK Ipostazione um velocita da AP"
                    cntTimeOut = 300

                    '----------------------------------------------------------------------
                    ' f) aggiorna dati x AuditoTrail                                     
                    '----------------------------------------------------------------------
                    Info_Activity.dateActivity = Now
                    ' The OK row repeats the old/new pair set at init.
                    Info_Activity.category = .Text + "/" + .Label3B.Text + "/" + .Label3B_3.Text
                    Info_Activity.remark = .Label5.Text
                    If .CheckBox3B_3.Checked Then Info_Activity.remark += " (" + .CheckBox3B_3.Text + ")"

                    '----------------------------------------------------------------------
                    ' h) scrive riga aduit trail
                    '----------------------------------------------------------------------
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 3          ' d) ricevuto ERR
                    ' ERR reply: back to idle with SetAP_state 19, as for OK.
                    fg_req_AP_cambio_umVel = -1
                    SetAP_state = 19

                    '----------------------------------------------------------------------
                    ' e) info su form setting
                    '----------------------------------------------------------------------
                    .Label5.Text = StringaTesto(2348)          '-----> "Riceviuto ERR Ipostazione um velocita da AP"
                    cntTimeOut = 300

                    '----------------------------------------------------------------------
                    ' f) aggiorna dati x AuditoTrail
                    '----------------------------------------------------------------------
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label3B.Text + "/" + .Label3B_3.Text
                    Info_Activity.remark = .Label5.Text
                    ' new_data is then set equal to old_data, so the ERR row shows the speed unit
                    ' as unchanged.
                    If .CheckBox3B_3.Checked Then Info_Activity.remark += " (" + .CheckBox3B_3.Text + ")"

                    '----------------------------------------------------------------------
                    ' g) setta proprietà dati x auditTrail
                    '----------------------------------------------------------------------
                    Info_Activity.new_data = Info_Activity.old_data


                    '----------------------------------------------------------------------
                    ' h) scrive riga aduit trail
                    '----------------------------------------------------------------------
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Channel-search step driven by fg_req_AP_SearchOptimalChannel. Idle sets SetAP_state to 20,
    ''' but both replies set it to -1, unlike the unit steps, which keep their idle value.
    ''' </summary>
    Private Sub setAP_SearchOptimalChannel()

        With FormImposta_AP
            Select Case fg_req_AP_SearchOptimalChannel

                Case -1                     'non fa nulla
                    SetAP_state = 20

                Case 0                      ' a) init
                    fg_req_AP_SearchOptimalChannel = 1
                    cntTimeOut = 300
                    ' The command is addr_AP followed by "SF". It has no checkbox prefix and no
                    ' parameter, and it is queued in ListBox_SerCmd like the others.
                    ListBox_SerCmd.Items.Add(addr_AP + "SF")            ' invia comando

                    '----------------------------------------------------------------------
                    ' e) info su form setting
                    '----------------------------------------------------------------------
                    .Label5.Text = StringaTesto(2349)


                    '----------------------------------------------------------------------
                    ' f) aggiorna dati x AuditoTrail
                    '----------------------------------------------------------------------
                    Info_Activity.dateActivity = Now
                    ' Here the category is the status text itself, and old/new are fixed "-"
                    ' strings, because no setting value is being changed.
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = ""
                    Info_Activity.old_data = "-"
                    Info_Activity.new_data = "-"

                    '----------------------------------------------------------------------
                    ' h) scrive riga aduit trail
                    '----------------------------------------------------------------------
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                ' Waiting branch: one decrement per tick, stopping at 0.
                Case 1          ' b) attende risposta mando OK
                    If cntTimeOut > 0 Then
                        cntTimeOut -= 1
                    End If
                    ' A timeout re-runs init, which queues "SF" again and logs another request
                    ' row.
                    If cntTimeOut = 1 Then                  'dopo tot non ho preso il comando quindi lo ripoeto
                        fg_req_AP_SearchOptimalChannel = 0
                    End If
                Case 2          ' c) ricevuto OK quindi
                    ' OK reply: back to idle, and SetAP_state becomes -1 rather than 20.
                    fg_req_AP_SearchOptimalChannel = -1
                    SetAP_state = -1

                    '----------------------------------------------------------------------
                    ' e) info su form setting
                    '----------------------------------------------------------------------
                    .Label5.Text = StringaTesto(2350)
                    cntTimeOut = 300


                    '----------------------------------------------------------------------
                    ' f) aggiorna dati x AuditoTrail                                                                         
                    '----------------------------------------------------------------------
                    Info_Activity.dateActivity = Now
                    ' The reply rows pass empty local strings as old/new data instead of
                    ' Info_Activity's fields. Info_Activity.old_data and new_data therefore still
                    ' hold the "-" set at init.
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = ""
                    Dim old_data As String = ""
                    Dim new_data As String = ""

                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, old_data, new_data)

                Case 3          ' d) ricevuto ERR
                    ' ERR reply: back to idle with SetAP_state -1, the same as OK.
                    fg_req_AP_SearchOptimalChannel = -1
                    SetAP_state = -1

                    '----------------------------------------------------------------------
                    ' e) info su form setting
                    '----------------------------------------------------------------------
                    .Label5.Text = StringaTesto(2351)
                    cntTimeOut = 300

                    '----------------------------------------------------------------------
                    ' f) aggiorna dati x AuditoTrail
                    '----------------------------------------------------------------------
                    Info_Activity.dateActivity = Now
                    ' The category is the ERR status text, and the row logs empty old/new values.
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = ""
                    Dim old_data As String = ""
                    Dim new_data As String = ""

                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, old_data, new_data)
            End Select
        End With
    End Sub


    '----------------------------------------------------------------------
    ' ========================== AP =========================================
    '----------------------------------------------------------------------
    Private Sub setAP_NewRFChannel()

        ' Radio-channel change driven by fg_esegui_cambio_chRF. Idle sets SetAP_state to 21, while
        ' OK and ERR set it to -1 and re-enable Button4B_2.
        With FormImposta_AP
            Select Case fg_esegui_cambio_chRF

                Case -1                     'non fa nulla
                    SetAP_state = 21

                Case 0                      ' a) init cambia canale radio AP
                    ' The command is addr_AP, then "SC;", then the zero-based SelectedIndex of
                    ' ComboBox4B_1; for example, the third item gives "SC;2". With nothing
                    ' selected, SelectedIndex is -1 and "SC;-1" is queued. A resend reads the
                    ' index again, so a selection changed during the wait is what gets sent.
                    ListBox_SerCmd.Items.Add(addr_AP + "SC;" + FormImposta_AP.ComboBox4B_1.SelectedIndex.ToString)
                    fg_esegui_cambio_chRF = 1
                    ' fg_monitor is cleared when the change starts, and none of this method's
                    ' branches set it back.
                    fg_monitor = False
                    '----------------------------------------------------------------------
                    ' e) info su form setting
                    '----------------------------------------------------------------------
                    .Label5.Text = StringaTesto(2352)          '-----> "Effettua cambio canale radio AP"
                    ' The flag was set to 1 above, so the countdown starts on the next tick.
                    cntTimeOut = 300

                    '----------------------------------------------------------------------
                    ' f) aggiorna dati x AuditoTrail                                     
                    '----------------------------------------------------------------------
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = ""

                    ' Rows for this step pass literal empty strings as old and new data, so
                    ' Info_Activity's old/new fields are left as the previous step set them.
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, "", "")

                Case 1          ' b) attende risposta mando OK
                    ' Waiting branch: one decrement per tick, stopping at 0.
                    If cntTimeOut > 0 Then
                        cntTimeOut -= 1
                    End If
                    If cntTimeOut = 1 Then                  'dopo tot non ho preso il comando quindi lo ripoeto
                        ' A timeout resends the channel command and writes another request row.
                        fg_esegui_cambio_chRF = 0
                    End If

                Case 2          ' d) torna OK
                    ' OK reply: the request closes and SetAP_state becomes -1.
                    fg_esegui_cambio_chRF = -1
                    SetAP_state = -1
                    '----------------------------------------------------------------------
                    ' e) info su form setting
                    '----------------------------------------------------------------------
                    .Label5.Text = StringaTesto(2353)          '-----> "Riceviuto OK x Cambio canale radio"
                    ' Button4B_2 is enabled again on OK and on ERR, but not on a timeout, because
                    ' a timeout only resends.
                    .Button4B_2.Enabled = True
                    cntTimeOut = 300

                    '----------------------------------------------------------------------
                    ' f) aggiorna dati x AuditoTrail                                     
                    '----------------------------------------------------------------------
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = ""

                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, "", "")

                Case 3          ' d) torna ERR
                    ' ERR reply: the request closes the same way as OK, with SetAP_state -1.
                    fg_esegui_cambio_chRF = -1
                    SetAP_state = -1
                    '----------------------------------------------------------------------
                    ' e) info su form setting
                    '----------------------------------------------------------------------
                    .Label5.Text = StringaTesto(2354)          '-----> "Riceviuto ERR x cambio canale radio"
                    ' The button is re-enabled on failure as well, so the operator can act again.
                    .Button4B_2.Enabled = True
                    cntTimeOut = 300

                    '----------------------------------------------------------------------
                    ' f) aggiorna dati x AuditoTrail                                     
                    '----------------------------------------------------------------------
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = ""

                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, "", "")
            End Select
        End With
    End Sub


    '----------------------------------------------------------------------
    ' ========================== AP =========================================
    '----------------------------------------------------------------------
    Private Sub setAP_letturaFileConfig()

        ' Step driven by fg_req_AP_letturaFileConfig. Its init posts StringaTesto(2355), logs a
        ' row and starts the wait, but adds nothing to ListBox_SerCmd. Idle, OK and ERR all set
        ' SetAP_state to 22.
        With FormImposta_AP
            Select Case fg_req_AP_letturaFileConfig

                Case -1                     'non fa nulla
                    SetAP_state = 22

                Case 0                      ' a) init
                    ' Moving to waiting means the next ticks only count down until a reply flag or
                    ' the timeout.
                    fg_req_AP_letturaFileConfig = 1

                    '----------------------------------------------------------------------
                    ' e) info su form setting
                    '----------------------------------------------------------------------
                    .Label5.Text = StringaTesto(2355)
                    ' This gives the same 299-tick wait as the other steps before init runs again.
                    cntTimeOut = 300

                    '----------------------------------------------------------------------
                    ' f) aggiorna dati x AuditoTrail                                     
                    '----------------------------------------------------------------------
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = ""

                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, "", "")

                Case 1          ' b) attende risposta mando OK
                    ' Waiting branch: one decrement per tick, stopping at 0.
                    If cntTimeOut > 0 Then
                        cntTimeOut -= 1
                    End If
                    If cntTimeOut = 1 Then                  'dopo tot non ho preso il comando quindi lo ripoeto
                        ' A timeout returns the flag to 0, which re-runs init: another status text
                        ' and another audit row every 299 ticks until a reply arrives.
                        fg_req_AP_letturaFileConfig = 0
                    End If

                Case 2          ' d) torna OK
                    ' Here SetAP_state is set before the flag is cleared. Both happen in the same
                    ' tick, so the order makes no difference.
                    SetAP_state = 22
                    fg_req_AP_letturaFileConfig = -1
                    '----------------------------------------------------------------------
                    ' e) info su form setting
                    '----------------------------------------------------------------------
                    .Label5.Text = StringaTesto(2356)
                    cntTimeOut = 300

                    '----------------------------------------------------------------------
                    ' f) aggiorna dati x AuditoTrail                                     
                    '----------------------------------------------------------------------
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = ""

                    ' The OK row logs empty old/new values; only the status text tells it apart
                    ' from the ERR row.
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, "", "")

                Case 3          ' d) torna ERR

                    ' ERR reply: same SetAP_state 22 and return to idle as OK, with a different
                    ' status text.
                    SetAP_state = 22
                    fg_req_AP_letturaFileConfig = -1
                    '----------------------------------------------------------------------
                    ' e) info su form setting
                    '----------------------------------------------------------------------
                    .Label5.Text = StringaTesto(2357)
                    cntTimeOut = 300

                    '----------------------------------------------------------------------
                    ' f) aggiorna dati x AuditoTrail                                     
                    '----------------------------------------------------------------------
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = ""

                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, "", "")
            End Select
        End With
    End Sub

    '----------------------------------------------------------------------
    ' ========================== AP =========================================
    '----------------------------------------------------------------------
    Private Sub setAP_scritturaFileConfig()

        ' Step driven by fg_req_AP_scritturaFileConfig. Like the previous step, its init queues no
        ' command and only posts StringaTesto(2358), logs a row and starts the wait. Idle, OK and
        ' ERR all set SetAP_state to 23.
        With FormImposta_AP
            Select Case fg_req_AP_scritturaFileConfig

                Case -1                     'non fa nulla
                    SetAP_state = 23

                Case 0                      ' a) init
                    ' From here the method counts down on each tick until a reply value or the
                    ' timeout.
                    fg_req_AP_scritturaFileConfig = 1

                    '----------------------------------------------------------------------
                    ' e) info su form setting
                    '----------------------------------------------------------------------
                    .Label5.Text = StringaTesto(2358)
                    cntTimeOut = 300

                    '----------------------------------------------------------------------
                    ' f) aggiorna dati x AuditoTrail                                     
                    '----------------------------------------------------------------------
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = ""

                    ' The request row has an empty remark and empty old/new values; the category
                    ' carries the status text.
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, "", "")

                Case 1          ' b) attende risposta
                    ' Waiting branch: one decrement per tick, stopping at 0.
                    If cntTimeOut > 0 Then
                        cntTimeOut -= 1
                    End If
                    If cntTimeOut = 1 Then                  'dopo tot non ho preso il comando quindi lo ripoeto
                        ' At 1 the flag returns to 0, so init runs again and writes another
                        ' request row.
                        fg_req_AP_scritturaFileConfig = 0
                    End If

                Case 2          ' c) torna OK
                    ' OK reply: SetAP_state 23 and the flag back to idle, in the same tick.
                    SetAP_state = 23
                    fg_req_AP_scritturaFileConfig = -1
                    '----------------------------------------------------------------------
                    ' e) info su form setting
                    '----------------------------------------------------------------------
                    .Label5.Text = StringaTesto(2359)
                    cntTimeOut = 300

                    '----------------------------------------------------------------------
                    ' f) aggiorna dati x AuditoTrail                                     
                    '----------------------------------------------------------------------
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = ""

                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, "", "")

                Case 3          ' d) torna ERR

                    ' ERR reply: the same state values as OK, with a different text.
                    SetAP_state = 23
                    fg_req_AP_scritturaFileConfig = -1
                    '----------------------------------------------------------------------
                    ' e) info su form setting
                    '----------------------------------------------------------------------
                    .Label5.Text = StringaTesto(2360)
                    cntTimeOut = 300

                    '----------------------------------------------------------------------
                    ' f) aggiorna dati x AuditoTrail                                     
                    '----------------------------------------------------------------------
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = ""

                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, "", "")
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Step driven by fg_req_AP_UserPassw. Init queues no command, and its texts come from
    ''' StringaTesto(2337) to (2339). Idle sets SetAP_state to 26, while OK and ERR set it to 24.
    ''' </summary>
    Private Sub setAP_UserPassw()

        With FormImposta_AP
            Select Case fg_req_AP_UserPassw

                Case -1                     'non fa nulla
                    SetAP_state = 26

                Case 0                      ' a) init UserPassw AP
                    ' Marking the request as waiting means later ticks only count down until a
                    ' reply value or the timeout.
                    fg_req_AP_UserPassw = 1

                    '----------------------------------------------------------------------
                    ' e) info su form setting
                    '----------------------------------------------------------------------
                    .Label5.Text = StringaTesto(2337)
                    ' This gives the shared 299-tick wait before init repeats.
                    cntTimeOut = 300

                    '----------------------------------------------------------------------
                    ' f) aggiorna dati x AuditoTrail                                     
                    '----------------------------------------------------------------------
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = ""

                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, "", "")

                Case 1          ' b) attende risposta
                    ' Waiting branch: one decrement per tick, stopping at 0.
                    If cntTimeOut > 0 Then
                        cntTimeOut -= 1
                    End If
                    If cntTimeOut = 1 Then                  'dopo tot non ho preso il comando quindi lo ripoeto
                        ' A timeout re-runs init, so the status text and a new audit row are
                        ' produced again.
                        fg_req_AP_UserPassw = 0
                    End If

                Case 2          ' c) torna OK
                    ' OK reply: SetAP_state becomes 24, not the 26 set by the idle branch, and the
                    ' flag returns to -1.
                    SetAP_state = 24
                    fg_req_AP_UserPassw = -1
                    '----------------------------------------------------------------------
                    ' e) info su form setting
                    '----------------------------------------------------------------------
                    .Label5.Text = StringaTesto(2338)
                    cntTimeOut = 300

                    '----------------------------------------------------------------------
                    ' f) aggiorna dati x AuditoTrail                                     
                    '----------------------------------------------------------------------
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = ""

                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, "", "")

                Case 3          ' d) torna ERR

                    ' ERR reply: also SetAP_state 24 and a return to idle, differing from OK only
                    ' in the text and the logged category.
                    SetAP_state = 24
                    fg_req_AP_UserPassw = -1
                    '----------------------------------------------------------------------
                    ' e) info su form setting
                    '----------------------------------------------------------------------
                    .Label5.Text = StringaTesto(2339)
                    cntTimeOut = 300

                    '----------------------------------------------------------------------
                    ' f) aggiorna dati x AuditoTrail                                     
                    '----------------------------------------------------------------------
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = ""

                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, "", "")
            End Select
        End With
    End Sub
End Class
