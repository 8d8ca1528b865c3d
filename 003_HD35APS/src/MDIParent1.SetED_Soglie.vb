' Runs a polled, step-by-step settings exchange with one addressed instrument. Each method is one
' step, steered by its own request flag. On flag 0 a step queues a text command in ListBox_SerCmd,
' shows a status text on FormImposta_ED and writes an audit-trail row. On flag 1 it counts down
' the shared cntTimeOut and drops back to 0 to resend. On 2 or 3 it records the outcome and moves
' SetED_state on. The old and new values put in Info_Activity when the command is sent are reused
' in the outcome's audit row, so that record must stay unchanged between the two.
Imports System.Text
Imports System.Xml.Serialization
Imports System.Security.Cryptography
Imports MySql.Data.MySqlClient

Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sends the log mode to the instrument and reports the outcome. Flag -1 means finished and
    ''' parks SetED_state at 10; 2 and 3 set that same state directly.
    ''' </summary>
    Private Sub setED_LogCicl()

        With FormImposta_ED
            ' Flag values: 0 means send, 1 means wait, 2 means the completion path, 3 means the
            ' failure path, -1 means done. Every call runs exactly one branch, so the caller must
            ' keep calling for the step to advance.
            Select Case fg_req_ED_log_cicl
                Case -1
                    SetED_state = 10
                Case 0
                    fg_req_ED_log_cicl = 1
                    ' cntTimeOut is one counter shared by every step here, so each send and each
                    ' outcome resets it to 300 for whichever step runs next.
                    cntTimeOut = 300
                    If .RadioButton3B_3.Checked Then
                        ' The address is padded to three digits inside angle brackets, so
                        ' IndirizzoSetup 7 with the radio button checked queues "<007>LM;1".
                        ListBox_SerCmd.Items.Add("<" + String.Format("{0:000}", CInt(IndirizzoSetup)) + ">LM;1")
                        .Label5.Text = StringaTesto(2221)
                        Info_Activity.new_data = .RadioButton3B_3.Text

                    Else
                        ListBox_SerCmd.Items.Add("<" + String.Format("{0:000}", CInt(IndirizzoSetup)) + ">LM;0")
                        .Label5.Text = StringaTesto(2222)
                        Info_Activity.new_data = .RadioButton3B_4.Text
                    End If

                    'Audi-Trace
                    If Info_NET(matr, CInt(IndirizzoSetup)).LogMode = "1" Then
                        Info_Activity.old_data = .RadioButton3B_3.Text
                    Else
                        Info_Activity.old_data = .RadioButton3B_4.Text
                    End If
                    'Activity
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label3B.Text + "/" + .GroupBox3B_2.Text
                    Info_Activity.remark = .Label5.Text
                    ' This audit row logs the request itself; a second row is written when the
                    ' outcome arrives.
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 1
                    ' Waiting branch: starting from 300, it takes 299 calls to reach 1. The flag
                    ' then returns to 0, and the following call queues the command again. A
                    ' counter already at 0 leaves the flag at 1 indefinitely.
                    If cntTimeOut > 0 Then
                        cntTimeOut -= 1
                        If cntTimeOut = 1 Then
                            fg_req_ED_log_cicl = 0
                        End If
                    End If
                ' Completion path: old_data and new_data are not rebuilt here, so the audit row
                ' repeats the pair captured when the command was sent.
                Case 2
                    fg_req_ED_log_cicl = -1
                    SetED_state = 10
                    cntTimeOut = 300
                    If .RadioButton3B_3.Checked Then
                        .Label5.Text = StringaTesto(2223)
                    Else
                        .Label5.Text = StringaTesto(2224)
                    End If

                    .PictureBox3B_4W.Visible = False

                    'Activity
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label3B.Text + "/" + .GroupBox3B_2.Text
                    Info_Activity.remark = .Label5.Text
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)


                ' Failure path: it shows the warning picture, hides the normal one and raises
                ' fg_modifyvalue_ED_error, yet still advances SetED_state so the sequence
                ' continues.
                Case 3
                    fg_req_ED_log_cicl = -1
                    SetED_state = 10
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(2275)
                    .PictureBox3B_4W.Visible = True
                    .PictureBox3B_4.Visible = False
                    fg_modifyvalue_ED_error = True

                    'Activity
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label3B.Text + "/" + .GroupBox3B_2.Text
                    Info_Activity.remark = .Label5.Text
                    ' Copying old_data into new_data records that the setting stayed at its
                    ' previous value.
                    Info_Activity.new_data = Info_Activity.old_data

                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            End Select
        End With
    End Sub

    ''' <summary>
    ''' Same send/wait/outcome pattern as the log-mode step, for the buzzer setting, with
    ''' SetED_state 11 as the next state.
    ''' </summary>
    Private Sub setED_BuzzerAlarm()

        With FormImposta_ED
            Select Case fg_req_ED_buzzer_meas
                Case -1
                    SetED_state = 11
                Case 0
                    fg_req_ED_buzzer_meas = 1
                    cntTimeOut = 300
                    ' An unchecked box sends TZ;0 and a checked one sends TZ;1. Both audit texts
                    ' use the same two captions (StringaTesto 2144 and 1734) as the old value
                    ' below, so the row compares like with like.
                    If Not (.CheckBox4B_1.Checked) Then
                        ListBox_SerCmd.Items.Add("<" + String.Format("{0:000}", CInt(IndirizzoSetup)) + ">TZ;0")
                        .Label5.Text = StringaTesto(2225)
                        Info_Activity.new_data = StringaTesto(2144)
                    Else
                        ListBox_SerCmd.Items.Add("<" + String.Format("{0:000}", CInt(IndirizzoSetup)) + ">TZ;1")
                        .Label5.Text = StringaTesto(2226)
                        Info_Activity.new_data = StringaTesto(1734)

                    End If

                    'Audi-Trace
                    If Info_NET(matr, CInt(IndirizzoSetup)).ActiveBuzzer = "0" Then
                        Info_Activity.old_data = StringaTesto(2144)
                    Else
                        Info_Activity.old_data = StringaTesto(1734)
                    End If
                    'Activity
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label4B.Text + "/" + StringaTesto(2022)
                    Info_Activity.remark = .Label5.Text
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)


                Case 1
                    If cntTimeOut > 0 Then
                        cntTimeOut -= 1
                        If cntTimeOut = 1 Then
                            fg_req_ED_buzzer_meas = 0
                        End If
                    End If
                ' Unlike the log-mode step, neither outcome path here touches a warning picture.
                ' Failure only hides PictureBox4B_BUZ.
                Case 2
                    fg_req_ED_buzzer_meas = -1
                    SetED_state = 11
                    cntTimeOut = 300
                    If Not (.CheckBox4B_1.Checked) Then
                        .Label5.Text = StringaTesto(2227)
                    Else
                        .Label5.Text = StringaTesto(2228)

                    End If

                    'Activity
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label4B.Text + "/" + StringaTesto(2022)
                    Info_Activity.remark = .Label5.Text
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 3
                    fg_req_ED_buzzer_meas = -1
                    SetED_state = 11
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(2276)
                    .PictureBox4B_BUZ.Visible = False
                    fg_modifyvalue_ED_error = True

                    'Activity
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label4B.Text + "/" + StringaTesto(2022)
                    Info_Activity.remark = .Label5.Text

                    ' As in the log-mode failure, the new value is set equal to the old one to
                    ' show nothing changed.
                    Info_Activity.new_data = Info_Activity.old_data

                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)


            End Select
        End With
    End Sub

    ''' <summary>
    ''' Sends the lower thresholds of the selected channels in one TD command, then moves to
    ''' SetED_state 12.
    ''' </summary>
    Private Sub setED_MeasThd()
        Dim sval As String = ""
        With FormImposta_ED
            Select Case fg_req_ED_thd
                Case -1
                    SetED_state = 12
                Case 0
                    fg_req_ED_thd = 1
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(2229)

                    'Audi-Trace
                    Info_Activity.new_data = ""
                    Info_Activity.old_data = ""


                    Dim SoglieDwSelez As String = ""
                    ' Indexes 0 to 35 cover 36 channels. The same index selects the request mark,
                    ' the NumUpDw_A control, the Label4B_A caption and the cached ch_vect entry,
                    ' so these arrays must stay aligned.
                    For ii As Integer = 0 To 35
                        If fg_req_ED_thd_x(ii) = True Then
                            ' The display value is scaled to an integer by 10 raised to the
                            ' channel's resolution. With resolution 2, a value of 12.34 becomes
                            ' 1234. Convert.ToInt32 rounds any remaining fraction to the nearest
                            ' integer and throws if the result is outside Int32 range.
                            Dim soglia As String = System.Convert.ToInt32(10 ^ CInt(Info_NET(matr, CInt(IndirizzoSetup)).ch_vect(ii).fgResolution) * (System.Convert.ToDouble(.NumUpDw_A(ii).Value))).ToString
                            ' Each selected channel appends ";index;value". Channels 0 and 5 with
                            ' 100 and 250 give ";0;100;5;250". With no channel selected, the
                            ' command is just "TD" after the address.
                            SoglieDwSelez &= String.Format(";{0};", ii) & soglia

                            'Audi-Trace
                            If Info_Activity.new_data <> "" Then
                                Info_Activity.new_data &= ";"
                            End If

                            If Info_Activity.old_data <> "" Then
                                Info_Activity.old_data &= ";"
                            End If

                            Info_Activity.new_data &= .Label4B_A(ii).Text + "=" + .NumUpDw_A(ii).Value.ToString
                            ' The old value comes from the cached lower threshold, formatted by
                            ' conver using the same resolution, so old and new read in the same
                            ' units.
                            sval = conver(Info_NET(matr, CInt(IndirizzoSetup)).ch_vect(ii).DwTh, Info_NET(matr, CInt(IndirizzoSetup)).ch_vect(ii).fgResolution)
                            Info_Activity.old_data &= .Label4B_A(ii).Text + "=" + sval

                        End If
                    Next
                    ' All selected channels go out in one queued line, so the single timeout and
                    ' outcome below cover every channel at once.
                    ListBox_SerCmd.Items.Add("<" + String.Format("{0:000}", CInt(IndirizzoSetup)) + ">TD" & SoglieDwSelez)

                    'Activity
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label4B.Text + "/" + .Label4B_2T.Text
                    Info_Activity.remark = .Label5.Text
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 1
                    If cntTimeOut > 0 Then
                        cntTimeOut -= 1
                        If cntTimeOut = 1 Then
                            fg_req_ED_thd = 0
                        End If
                    End If
                ' The outcome row reuses the per-channel old/new lists built when the command was
                ' sent.
                Case 2
                    fg_req_ED_thd = -1
                    SetED_state = 12
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(2230)

                    'Activity
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label4B.Text + "/" + .Label4B_2T.Text
                    Info_Activity.remark = .Label5.Text
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                ' On failure the channel lists are replaced with "-". The outcome does not say
                ' which channels failed, so none of them is logged as changed.
                Case 3
                    fg_req_ED_thd = -1
                    SetED_state = 12
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(2280)
                    .PictureBox4B_1UW.Visible = True
                    fg_modifyvalue_ED_error = True

                    'Activity
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label4B.Text + "/" + .Label4B_2T.Text
                    Info_Activity.remark = .Label5.Text

                    Info_Activity.new_data = "-"
                    Info_Activity.old_data = "-"

                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)


            End Select
        End With
    End Sub

    ''' <summary>
    ''' Mirror of the lower-threshold step for upper thresholds. It uses NumUpDw_B, the cached UpTh,
    ''' the TU command and SetED_state 13.
    ''' </summary>
    Private Sub SetED_MeasThu()
        Dim sval As String = ""

        With FormImposta_ED
            Select Case fg_req_ED_thu
                Case -1
                    SetED_state = 13
                Case 0
                    fg_req_ED_thu = 1
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(2231)
                    'Audi-Trace
                    Info_Activity.new_data = ""
                    Info_Activity.old_data = ""
                    Dim SoglieUpSelez As String = ""
                    For ii As Integer = 0 To 35
                        If fg_req_ED_thu_x(ii) = True Then
                            ' Same scaling as the lower thresholds. Resolution 1 and a value of
                            ' 3.5 give 35, so channel 2 adds ";2;35".
                            Dim soglia As String = System.Convert.ToInt32(10 ^ CInt(Info_NET(matr, CInt(IndirizzoSetup)).ch_vect(ii).fgResolution) * (System.Convert.ToDouble(.NumUpDw_B(ii).Value))).ToString
                            SoglieUpSelez &= String.Format(";{0};", ii) & soglia

                            'Audi-Trace
                            If Info_Activity.new_data <> "" Then
                                Info_Activity.new_data &= ";"
                            End If
                            If Info_Activity.old_data <> "" Then
                                Info_Activity.old_data &= ";"
                            End If
                            Info_Activity.new_data &= .Label4B_A(ii).Text + "=" + .NumUpDw_B(ii).Value.ToString
                            ' Captions still come from Label4B_A, so both threshold audits name
                            ' channels the same way.
                            sval = conver(Info_NET(matr, CInt(IndirizzoSetup)).ch_vect(ii).UpTh, Info_NET(matr, CInt(IndirizzoSetup)).ch_vect(ii).fgResolution)
                            Info_Activity.old_data &= .Label4B_A(ii).Text + "=" + sval

                        End If
                    Next
                    ListBox_SerCmd.Items.Add("<" + String.Format("{0:000}", CInt(IndirizzoSetup)) + ">TU" & SoglieUpSelez)

                    'Activity
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label4B.Text + "/" + .Label4B_3T.Text
                    Info_Activity.remark = .Label5.Text
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 1
                    If cntTimeOut > 0 Then
                        cntTimeOut -= 1
                        If cntTimeOut = 1 Then
                            fg_req_ED_thu = 0
                        End If
                    End If
                Case 2
                    fg_req_ED_thu = -1
                    SetED_state = 13
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(2232)

                    'Activity
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label4B.Text + "/" + .Label4B_3T.Text
                    Info_Activity.remark = .Label5.Text
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                ' Failure raises fg_modifyvalue_ED_error but, unlike the lower-threshold step,
                ' shows no warning picture.
                Case 3
                    fg_req_ED_thu = -1
                    SetED_state = 13
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(2279)
                    fg_modifyvalue_ED_error = True

                    'Activity
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label4B.Text + "/" + .Label4B_3T.Text
                    Info_Activity.remark = .Label5.Text

                    Info_Activity.new_data = "-"
                    Info_Activity.old_data = "-"

                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            End Select
        End With

    End Sub

    ''' <summary>
    ''' Asks the instrument for its oldest log entry (RP) and fills the date pickers from the reply.
    ''' Both outcomes end the sequence by setting SetED_state to -1.
    ''' </summary>
    Private Sub getED_OldestLog()

        With FormImposta_ED
            Select Case fg_req_ED_log_oldest
                ' Only this flag value sets SetED_state to 14; the outcome branches below set -1
                ' directly.
                Case -1
                    SetED_state = 14
                Case 0
                    fg_req_ED_log_oldest = 1
                    ListBox_SerCmd.Items.Add("<" + String.Format("{0:000}", CInt(IndirizzoSetup)) + ">RP")
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(2233)

                    'Activity
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label6B.Text + "/" + .GroupBox6B_1.Text
                    Info_Activity.remark = .Label5.Text

                    ' The request carries no setting, so both audit values are "-".
                    Info_Activity.new_data = "-"
                    Info_Activity.old_data = "-"

                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 1
                    If cntTimeOut > 0 Then
                        cntTimeOut -= 1
                        If cntTimeOut = 1 Then
                            fg_req_ED_log_oldest = 0
                        End If

                    End If

                ' Failure leaves the date pickers and Button6B_2 untouched and, unlike the other
                ' steps, does not raise fg_modifyvalue_ED_error.
                Case 3
                    fg_req_ED_log_oldest = -1
                    SetED_state = -1
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(2707)

                    'Activity
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label6B.Text + "/" + .GroupBox6B_1.Text
                    Info_Activity.remark = .Label5.Text

                    Info_Activity.new_data = "-"
                    Info_Activity.old_data = "-"

                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)


                Case 2
                    fg_req_ED_log_oldest = -1
                    SetED_state = -1
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(2234)
                    ' datoOld_ED.dateTime is read as twelve digits in pairs: year, month, day,
                    ' hour, minute, second. A shorter string makes Substring throw, and non-digit
                    ' pairs make CInt throw.
                    Dim st_data As String = datoOld_ED.dateTime
                    ' Only two year digits are sent, so "20" is put in front. Each pair is
                    ' reformatted to two digits, so the label below always shows fixed-width
                    ' fields.
                    Dim AA As String = "20" & String.Format("{0:00}", CInt(st_data.Substring(0, 2)))
                    Dim MM As String = String.Format("{0:00}", CInt(st_data.Substring(2, 2)))
                    Dim dd As String = String.Format("{0:00}", CInt(st_data.Substring(4, 2)))
                    Dim hh As String = String.Format("{0:00}", CInt(st_data.Substring(6, 2)))
                    Dim mn As String = String.Format("{0:00}", CInt(st_data.Substring(8, 2)))
                    Dim ss As String = String.Format("{0:00}", CInt(st_data.Substring(10, 2)))
                    ' New Date throws on an impossible combination, such as month 13, before any
                    ' picker changes.
                    .DateTimePicker6B_1.Value = New Date(Convert.ToInt16(AA), Convert.ToInt16(MM), Convert.ToInt16(dd), Convert.ToInt16(hh), Convert.ToInt16(mn), Convert.ToInt16(ss))
                    ' Both start pickers get the oldest entry and both end pickers get the current
                    ' time, so the offered range spans the whole stored log.
                    .DateTimePicker6B_2.Value = .DateTimePicker6B_1.Value
                    .DateTimePicker6B_3.Value = Now
                    .DateTimePicker6B_4.Value = Now
                    ' The label joins the parts with the configured SeparatoreData and
                    ' SeparatoreOre, in year-month-day order whatever the local format.
                    .Label6B_1.Text = StringaTesto(2186) + ": " + AA + SeparatoreData + MM + SeparatoreData + dd + " " + hh + SeparatoreOre + mn + SeparatoreOre + ss
                    ' The button stays disabled until a valid oldest date has been applied here.
                    .Button6B_2.Enabled = True

                    'Activity
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label6B.Text + "/" + .GroupBox6B_1.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = "-"
                    Info_Activity.old_data = "-"
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)


            End Select
        End With

    End Sub

End Class
