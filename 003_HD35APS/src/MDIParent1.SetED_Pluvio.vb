' Steps seven requests to the instrument at address IndirizzoSetup, one step per call, each from
' FormImposta_ED values: channel thresholds, channel hysteresis, wind-chill options, wind
' gain/offset, bucket sensitivity, and the two rain-counter resets. Each method is a state machine
' on its own request flag. At 0 it builds a text command, queues it in ListBox_SerCmd, moves the
' flag to 1 and writes an audit record through AddTo_AuditTrail_MySQL. At 1 it counts down
' cntTimeOut and falls back to 0 to resend. At 2 or 3 it shows an outcome message, logs it and
' returns the flag to -1, and at -1 it only writes SetED_state. All methods share cntTimeOut,
' Info_Activity, matr and IndirizzoSetup, so requests pending together would step the same
' countdown.
Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

#Region "EQUIPMENT"
    ''' <summary>
    ''' Sends the per-channel values of NumericUpDown_9B_Sx as a single "&gt;TH" command, covering
    ''' only the channels whose fg_req_ED_soglia_x entry is True, and audits old against new values.
    ''' </summary>
    Private Sub setED_soglia()
        ' Code written to SetED_state both when idle (-1) and when the request ends (2 or 3).
        Dim cmd As Integer = 55

        With FormImposta_ED
            ' Only -1, 0, 1, 2 and 3 are handled; any other flag value makes the call do nothing.
            Select Case fg_req_ED_soglia
                ' Idle: no request is pending, so the call only writes SetED_state.
                Case -1
                    SetED_state = cmd

                Case 0
                    ' Moving to 1 at once means the next call waits instead of queueing the same
                    ' command again.
                    fg_req_ED_soglia = 1
                    ' 300 calls of the wait state before a resend; the count is shared by every
                    ' method here.
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(3252)

                    ' Cleared here because both strings are built by appending below; state 2
                    ' later logs whatever they hold then.
                    Info_Activity.new_data = ""
                    Info_Activity.old_data = ""
                    Dim msg_txt As String = ""

                    ' Scans all 36 channels, 0 to 35. If none is flagged, msg_txt stays empty and
                    ' the command is just the address and "TH", with empty audit data.
                    For n As Integer = 0 To 35
                        If fg_req_ED_soglia_x(n) = True Then
                            ' Convert.ToString on a Decimal uses the current culture, so the text
                            ' follows the machine's number format.
                            Dim Soglia_cmd As String = Convert.ToString(.NumericUpDown_9B_Sx(n).Value)
                            ' Each channel adds ";index;value", e.g. channel 3 at 20 and channel 7
                            ' at 15 give ";3;20;7;15".
                            msg_txt &= String.Format(";{0};{1}", n, Soglia_cmd)
                            ' A ";" goes in before every pair except the first, e.g.
                            ' "Ch3=20;Ch7=15".
                            If Info_Activity.new_data <> "" Then Info_Activity.new_data &= ";"
                            If Info_Activity.old_data <> "" Then Info_Activity.old_data &= ";"
                            Info_Activity.new_data &= .Label9B_x(n).Text & "=" & .NumericUpDown_9B_Sx(n).Value.ToString
                            ' The old value comes from the cached instrument data Info_NET(matr,
                            ' IndirizzoSetup) for the same channel, not from the form.
                            Info_Activity.old_data &= .Label9B_x(n).Text & "=" & Info_NET(matr, IndirizzoSetup).ch_vect(n).isteresi_soglia.ToString
                        End If
                    Next

                    ' Frame is "<" + address padded to three digits + ">" + code, e.g. address 7
                    ' gives "<007>TH;3;20;7;15".
                    ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">TH" & msg_txt)
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label9B.Text & "/" & .Label9B_2T.Text
                    Info_Activity.remark = .Label5.Text
                    ' The send itself is audited at once, with the old/new pairs just built.
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                ' Waiting: each call lowers cntTimeOut, never below 0.
                Case 1
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    ' Starting from 300 the count reaches 1 on the 299th waiting call; the flag
                    ' then returns to 0, so the next call rebuilds and re-queues the command.
                    If cntTimeOut = 1 Then fg_req_ED_soglia = 0

                ' Ends the request: the flag goes back to -1 and the outcome message text 3253 is
                ' shown.
                Case 2
                    fg_req_ED_soglia = -1
                    SetED_state = cmd
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(3253)
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label9B.Text & "/" & .Label9B_2T.Text
                    Info_Activity.remark = .Label5.Text
                    ' Logs the old/new pairs still held in Info_Activity since state 0, so nothing
                    ' between the send and this point may overwrite them.
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                ' Ends the request with message text 3254; unlike state 2 it logs "-" instead of
                ' value pairs.
                Case 3
                    fg_req_ED_soglia = -1
                    SetED_state = cmd
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(3254)
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label9B.Text & "/" & .Label9B_2T.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = "-"
                    Info_Activity.old_data = "-"
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            End Select
        End With
    End Sub


    ''' <summary>
    ''' Same flow as setED_soglia, but sends "&gt;Td" with the index chosen in each flagged
    ''' channel's ComboBox_9B_Ix.
    ''' </summary>
    Private Sub setED_isteresi()
        Dim cmd As Integer = 56

        With FormImposta_ED
            Select Case fg_req_ED_isteresi
                Case -1
                    SetED_state = cmd

                Case 0
                    fg_req_ED_isteresi = 1
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(3255)

                    Info_Activity.new_data = ""
                    Info_Activity.old_data = ""
                    Dim msg_txt As String = ""

                    ' Only channels flagged in fg_req_ED_isteresi_x among 0 to 35 are sent.
                    For n As Integer = 0 To 35
                        If fg_req_ED_isteresi_x(n) = True Then
                            ' The instrument gets the list position, not the shown text.
                            ' SelectedIndex is -1 when nothing is selected, and that value would
                            ' be sent as is.
                            Dim Isteresi_cmd As String = Convert.ToString(.ComboBox_9B_Ix(n).SelectedIndex)
                            msg_txt &= String.Format(";{0};{1}", n, Isteresi_cmd)
                            If Info_Activity.new_data <> "" Then Info_Activity.new_data &= ";"
                            If Info_Activity.old_data <> "" Then Info_Activity.old_data &= ";"
                            ' The audit logs the readable combo text, while the command carries
                            ' its index.
                            Info_Activity.new_data &= .Label9B_x(n).Text & "=" & .ComboBox_9B_Ix(n).Text
                            ' Old value: the cached isteresi_temporale goes through CDec and
                            ' Convert.ToInt32 (rounding to nearest, ties to even) before
                            ' alarm_delay maps it to text.
                            Info_Activity.old_data &= .Label9B_x(n).Text & "=" & alarm_delay(Convert.ToInt32(CDec(Info_NET(matr, IndirizzoSetup).ch_vect(n).isteresi_temporale)))
                        End If
                    Next

                    ' e.g. address 12 with channel 0 at index 2 gives "<012>Td;0;2".
                    ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">Td" & msg_txt)
                    Info_Activity.dateActivity = Now
                    ' Category uses Label9B_3T, where the threshold request uses Label9B_2T.
                    Info_Activity.category = .Text & "/" & .Label9B.Text & "/" & .Label9B_3T.Text
                    Info_Activity.remark = .Label5.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                ' Same countdown as the threshold request: a resend after 299 waiting calls.
                Case 1
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    If cntTimeOut = 1 Then fg_req_ED_isteresi = 0

                ' Ends the request with message 3256 and logs the pairs kept since state 0.
                Case 2
                    fg_req_ED_isteresi = -1
                    SetED_state = cmd
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(3256)
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label9B.Text & "/" & .Label9B_3T.Text
                    Info_Activity.remark = .Label5.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                ' Ends the request with message 3257, logging "-" for both old and new data.
                Case 3
                    fg_req_ED_isteresi = -1
                    SetED_state = cmd
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(3257)
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label9B.Text & "/" & .Label9B_3T.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = "-"
                    Info_Activity.old_data = "-"
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            End Select
        End With
    End Sub


    ''' <summary>
    ''' Sends four on/off wind-chill options as "&gt;TWP". Its audit records carry only the message
    ''' and instrument identity, with empty old/new data.
    ''' </summary>
    Private Sub setED_windchill()
        Dim cmd As Integer = 57             'set >TWP

        With FormImposta_ED
            Select Case fg_req_ED_windchill
                Case -1
                    SetED_state = cmd

                Case 0
                    fg_req_ED_windchill = 1
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(3263)

                    Dim msg_str As String = ""
                    ' Each option adds ";0" when its radio button is checked and ";1" otherwise,
                    ' in the fixed order 8, 11, 10, 14.
                    If .RadioButton8.Checked = True Then msg_str &= ";0" Else msg_str &= ";1"
                    If .RadioButton11.Checked = True Then msg_str &= ";0" Else msg_str &= ";1"
                    If .RadioButton10.Checked = True Then msg_str &= ";0" Else msg_str &= ";1"
                    If .RadioButton14.Checked = True Then msg_str &= ";0" Else msg_str &= ";1"

                    ' e.g. buttons 8 and 10 checked and 11 and 14 not, at address 5, give
                    ' "<005>TWP;0;1;0;1".
                    ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">TWP" & msg_str)
                    ' Remark identifies the instrument as InstrType + "_" + MacAddress, e.g. a
                    ' type and MAC joined by one underscore.
                    Dim stmp As String = Info_NET(matr, IndirizzoSetup).InstrType & "_" & Info_NET(matr, IndirizzoSetup).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = stmp
                    Dim old_dati As String = ""
                    Dim new_dati As String = ""
                    ' Old/new data are passed as empty strings, so this request does not touch
                    ' Info_Activity.new_data or old_data.
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, old_dati, new_dati)

                ' Resend after 299 waiting calls, as in the other requests.
                Case 1
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    If cntTimeOut = 1 Then fg_req_ED_windchill = 0

                ' Ends the request with message 3264; both end states rebuild the instrument
                ' remark from Info_NET.
                Case 2
                    fg_req_ED_windchill = -1
                    SetED_state = cmd
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(3264)
                    Dim stmp As String = Info_NET(matr, IndirizzoSetup).InstrType & "_" & Info_NET(matr, IndirizzoSetup).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = stmp
                    Dim old_dati As String = ""
                    Dim new_dati As String = ""
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, old_dati, new_dati)

                ' Ends the request with message 3265, logged the same way as state 2.
                Case 3
                    fg_req_ED_windchill = -1
                    SetED_state = cmd
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(3265)
                    Dim stmp As String = Info_NET(matr, IndirizzoSetup).InstrType & "_" & Info_NET(matr, IndirizzoSetup).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = stmp
                    Dim old_dati As String = ""
                    Dim new_dati As String = ""
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, old_dati, new_dati)
            End Select
        End With
    End Sub


    ''' <summary>
    ''' Sends the wind gain and offset as "&gt;CY", both scaled by 1000 to integers. It shows and
    ''' logs the same message texts (3263 to 3265) as the wind-chill request.
    ''' </summary>
    Private Sub setED_gainoffset_wind()
        Dim cmd As Integer = 58             'set >CY;Gain;Offset

        With FormImposta_ED
            Select Case fg_req_ED_gainoffset_wind
                Case -1
                    SetED_state = cmd

                Case 0
                    fg_req_ED_gainoffset_wind = 1
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(3263)

                    Dim gain_val As Decimal
                    Dim Offset_val As Decimal

                    ' Scaling by 1000 keeps three decimals as an integer, e.g. gain 1.234 becomes
                    ' 1234.
                    gain_val = Convert.ToDecimal(.NumericUpDown3.Value) * Convert.ToDecimal(1000)
                    ' Same scaling for the offset, e.g. -0.5 becomes -500.
                    Offset_val = Convert.ToDouble(.NumericUpDown4.Value) * Convert.ToDecimal(1000)

                    ' Convert.ToInt32 rounds to nearest with ties to even, so 1.2345 × 1000 =
                    ' 1234.5 is sent as 1234. e.g. "<003>CY;1234;-500".
                    ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">CY;" & Convert.ToInt32(gain_val).ToString & ";" & Convert.ToInt32(Offset_val).ToString)
                    Dim stmp As String = Info_NET(matr, IndirizzoSetup).InstrType & "_" & Info_NET(matr, IndirizzoSetup).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = stmp
                    Dim old_dati As String = ""
                    Dim new_dati As String = ""
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, old_dati, new_dati)

                ' Resend after 299 waiting calls.
                Case 1
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    If cntTimeOut = 1 Then fg_req_ED_gainoffset_wind = 0

                ' Ends the request with message 3264 and the instrument remark.
                Case 2
                    fg_req_ED_gainoffset_wind = -1
                    SetED_state = cmd
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(3264)
                    Dim stmp As String = Info_NET(matr, IndirizzoSetup).InstrType & "_" & Info_NET(matr, IndirizzoSetup).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = stmp
                    Dim old_dati As String = ""
                    Dim new_dati As String = ""
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, old_dati, new_dati)

                ' Ends the request with message 3265 and the same remark.
                Case 3
                    fg_req_ED_gainoffset_wind = -1
                    SetED_state = cmd
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(3265)
                    Dim stmp As String = Info_NET(matr, IndirizzoSetup).InstrType & "_" & Info_NET(matr, IndirizzoSetup).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = stmp
                    Dim old_dati As String = ""
                    Dim new_dati As String = ""
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, old_dati, new_dati)

            End Select
        End With
    End Sub

    ''' <summary>
    ''' Sends the bucket sensitivity as "&gt;DRS". It differs from the methods above: idle writes
    ''' 59, but both end states write 99 and re-enable Button5B_10_1.
    ''' </summary>
    Private Sub setED_sense_pluviobucket()
        'DRS
        With FormImposta_ED
            Select Case fg_req_ED_sense_pluviobucket
                Case -1
                    ' Idle value 59 is written literally here rather than through a cmd variable.
                    SetED_state = 59

                Case 0
                    fg_req_ED_sense_pluviobucket = 1
                    cntTimeOut = 300
                    Dim rss As Double = Convert.ToDouble(.NumericUpDown5B_10_1.Value)
                    ' Value × 1000 rounded by Convert.ToInt32 (ties to even), e.g. 0.2 becomes
                    ' "200".
                    Dim rss_str As String = Convert.ToInt32(rss * 1000).ToString
                    .Label5.Text = StringaTesto(3297)
                    ' e.g. address 9 with 0.2 gives "<009>DRS;200".
                    ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">DRS;" & rss_str)
                    Dim stmp As String = Info_NET(matr, IndirizzoSetup).InstrType & "_" & Info_NET(matr, IndirizzoSetup).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = stmp
                    Dim old_dati As String = ""
                    Dim new_dati As String = ""
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, old_dati, new_dati)

                Case 1
                    ' Resend after 299 waiting calls.
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    If cntTimeOut = 1 Then fg_req_ED_sense_pluviobucket = 0

                Case 2
                    fg_req_ED_sense_pluviobucket = -1
                    ' Both end states write 99 instead of the idle value 59.
                    SetED_state = 99
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(3298)
                    ' The button is turned back on only here and in state 3, so it stays as it is
                    ' while the request is pending.
                    .Button5B_10_1.Enabled = True
                    Dim stmp As String = Info_NET(matr, IndirizzoSetup).InstrType & "_" & Info_NET(matr, IndirizzoSetup).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = stmp
                    Dim old_dati As String = ""
                    Dim new_dati As String = ""
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, old_dati, new_dati)

                ' Ends the request with message 3299; otherwise the same as state 2.
                Case 3
                    fg_req_ED_sense_pluviobucket = -1
                    SetED_state = 99
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(3299)
                    .Button5B_10_1.Enabled = True
                    Dim stmp As String = Info_NET(matr, IndirizzoSetup).InstrType & "_" & Info_NET(matr, IndirizzoSetup).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = stmp
                    Dim old_dati As String = ""
                    Dim new_dati As String = ""
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, old_dati, new_dati)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Sends "&gt;DR;0;" with the total-rain value from NumericUpDown5B_10_2. Idle writes 60; both
    ''' end states write 99 and re-enable Button5B_10_2.
    ''' </summary>
    Private Sub setED_reset_pluviototale()

        With FormImposta_ED
            Select Case fg_req_ED_reset_pluviototale
                Case -1
                    SetED_state = 60

                Case 0
                    fg_req_ED_reset_pluviototale = 1
                    cntTimeOut = 300
                    ' Convert.ToUInt32 rounds a Decimal to nearest (ties to even) and throws
                    ' OverflowException for values below 0 or above UInt32.MaxValue.
                    Dim ptot As String = Convert.ToUInt32(.NumericUpDown5B_10_2.Value).ToString
                    .Label5.Text = StringaTesto(3301)
                    ' Selector 0 picks this counter, e.g. 125 at address 12 gives "<012>DR;0;125".
                    ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">DR;0;" & ptot)
                    Dim stmp As String = Info_NET(matr, IndirizzoSetup).InstrType & "_" & Info_NET(matr, IndirizzoSetup).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = stmp
                    Dim old_dati As String = ""
                    Dim new_dati As String = ""
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, old_dati, new_dati)

                Case 1
                    ' Resend after 299 waiting calls.
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    If cntTimeOut = 1 Then fg_req_ED_reset_pluviototale = 0

                ' Ends the request with message 3302 and re-enables Button5B_10_2.
                Case 2
                    fg_req_ED_reset_pluviototale = -1
                    SetED_state = 99
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(3302)
                    .Button5B_10_2.Enabled = True
                    Dim stmp As String = Info_NET(matr, IndirizzoSetup).InstrType & "_" & Info_NET(matr, IndirizzoSetup).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = stmp
                    Dim old_dati As String = ""
                    Dim new_dati As String = ""
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, old_dati, new_dati)

                ' Ends the request with message 3303, otherwise as state 2.
                Case 3
                    fg_req_ED_reset_pluviototale = -1
                    SetED_state = 99
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(3303)
                    .Button5B_10_2.Enabled = True
                    Dim stmp As String = Info_NET(matr, IndirizzoSetup).InstrType & "_" & Info_NET(matr, IndirizzoSetup).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = stmp
                    Dim old_dati As String = ""
                    Dim new_dati As String = ""
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, old_dati, new_dati)

            End Select
        End With
    End Sub

    ''' <summary>
    ''' Same flow as the total reset, with selector 3 and NumericUpDown5B_10_3. Idle writes 61; both
    ''' end states write 99 and re-enable Button5B_10_3.
    ''' </summary>
    Private Sub setED_reset_pluviogiornaliero()

        With FormImposta_ED
            Select Case fg_req_ED_reset_pluviogiornaliero
                Case -1
                    SetED_state = 61

                Case 0
                    fg_req_ED_reset_pluviogiornaliero = 1
                    cntTimeOut = 300
                    ' Same UInt32 conversion as the total reset: rounded to nearest, and
                    ' out-of-range input throws.
                    Dim pg As String = Convert.ToUInt32(.NumericUpDown5B_10_3.Value).ToString
                    .Label5.Text = StringaTesto(3304)
                    ' e.g. 40 at address 1 gives "<001>DR;3;40".
                    ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">DR;3;" & pg)
                    Dim stmp As String = Info_NET(matr, IndirizzoSetup).InstrType & "_" & Info_NET(matr, IndirizzoSetup).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = stmp
                    Dim old_dati As String = ""
                    Dim new_dati As String = ""
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, old_dati, new_dati)

                Case 1
                    ' Resend after 299 waiting calls.
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    If cntTimeOut = 1 Then fg_req_ED_reset_pluviogiornaliero = 0

                ' Ends the request with message 3305 and re-enables Button5B_10_3.
                Case 2
                    fg_req_ED_reset_pluviogiornaliero = -1
                    SetED_state = 99
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(3305)
                    .Button5B_10_3.Enabled = True
                    Dim stmp As String = Info_NET(matr, IndirizzoSetup).InstrType & "_" & Info_NET(matr, IndirizzoSetup).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = stmp
                    Dim old_dati As String = ""
                    Dim new_dati As String = ""
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, old_dati, new_dati)

                ' Ends the request with message 3306; both end states write 99 and re-enable
                ' Button5B_10_3.
                Case 3
                    fg_req_ED_reset_pluviogiornaliero = -1
                    SetED_state = 99
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(3306)
                    .Button5B_10_3.Enabled = True
                    Dim stmp As String = Info_NET(matr, IndirizzoSetup).InstrType & "_" & Info_NET(matr, IndirizzoSetup).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = stmp
                    Dim old_dati As String = ""
                    Dim new_dati As String = ""
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, old_dati, new_dati)
            End Select
        End With
    End Sub

#End Region
End Class
