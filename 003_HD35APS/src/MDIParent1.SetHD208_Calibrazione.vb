' Runs the HD208 setup and calibration sequence one step per call. Each method reads its own
' request flag, queues a text command for the instrument into ListBox_SerCmd, counts down while it
' waits, and on a reply hands SetHD208_state the next step number. The flag goes 0 (queue the
' command and set 1), then 1 (waiting; count cntTimeOut down and drop back to 0 to resend), then a
' reply value, then -1 (finished). None of these methods ever set the reply values 2, 3 or 4
' themselves. Every branch that changes Label5 also writes that text to the audit trail as the
' category, with instrument type and MAC address as the remark.
Imports System.Drawing.Printing
Imports System.ComponentModel

Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Queues the per-channel enable list (TEU) built from twelve check boxes, then moves to state
    ''' 15. The ok and error replies set state 15 themselves in the same call, so the -1 branch only
    ''' runs if the flag is already -1 on entry.
    ''' </summary>
    Private Sub SetHD208_en_U()
        With FormImposta_ED_HD208
            Select Case fg_req_ED_en_U
                Case -1
                    SetHD208_state = 15
                Case 0
                    fg_req_ED_en_U = 1
                    ' The 300 is a number of calls spent in the waiting branch before the command
                    ' is queued again (see the countdown below); the counter is shared by all
                    ' these steps.
                    cntTimeOut = 300
                    ' Label5 is set before the audit record because the record copies Label5 as
                    ' its category.
                    .Label5.Text = StringaTesto(3524)

                    ' Builds one index;state pair per check box, channels 0 to 11 in order, with 1
                    ' for checked and 0 for unchecked. Example: only boxes 1 and 3 checked gives
                    ' ";0;1;1;0;2;1;3;0;4;0;...;11;0", which is always 24 fields after the command
                    ' name.
                    Dim strChannelEnable_U1 As String = ""
                    If .Ch_4B_1_U.Checked Then
                        strChannelEnable_U1 &= ";0;1"
                    Else
                        strChannelEnable_U1 &= ";0;0"
                    End If
                    If .Ch_4B_2_U.Checked Then
                        strChannelEnable_U1 &= ";1;1"
                    Else
                        strChannelEnable_U1 &= ";1;0"
                    End If
                    If .Ch_4B_3_U.Checked Then
                        strChannelEnable_U1 &= ";2;1"
                    Else
                        strChannelEnable_U1 &= ";2;0"
                    End If
                    If .Ch_4B_4_U.Checked Then
                        strChannelEnable_U1 &= ";3;1"
                    Else
                        strChannelEnable_U1 &= ";3;0"
                    End If
                    If .Ch_4B_5_U.Checked Then
                        strChannelEnable_U1 &= ";4;1"
                    Else
                        strChannelEnable_U1 &= ";4;0"
                    End If
                    If .Ch_4B_6_U.Checked Then
                        strChannelEnable_U1 &= ";5;1"
                    Else
                        strChannelEnable_U1 &= ";5;0"
                    End If
                    If .Ch_4B_7_U.Checked Then
                        strChannelEnable_U1 &= ";6;1"
                    Else
                        strChannelEnable_U1 &= ";6;0"
                    End If
                    If .Ch_4B_8_U.Checked Then
                        strChannelEnable_U1 &= ";7;1"
                    Else
                        strChannelEnable_U1 &= ";7;0"
                    End If
                    If .Ch_4B_9_U.Checked Then
                        strChannelEnable_U1 &= ";8;1"
                    Else
                        strChannelEnable_U1 &= ";8;0"
                    End If
                    If .Ch_4B_10_U.Checked Then
                        strChannelEnable_U1 &= ";9;1"
                    Else
                        strChannelEnable_U1 &= ";9;0"
                    End If
                    If .Ch_4B_11_U.Checked Then
                        strChannelEnable_U1 &= ";10;1"
                    Else
                        strChannelEnable_U1 &= ";10;0"
                    End If
                    If .Ch_4B_12_U.Checked Then
                        strChannelEnable_U1 &= ";11;1"
                    Else
                        strChannelEnable_U1 &= ";11;0"
                    End If

                    ' The 000 format pads the address to three digits, so IndirizzoSetup 5 queues
                    ' "<005>TEU;0;1;...". CInt rounds a non-integer address before formatting.
                    ListBox_SerCmd.Items.Add("<" + String.Format("{0:000}", CInt(IndirizzoSetup)) + ">" + "TEU" + strChannelEnable_U1)
                    ' The remark identifies the instrument by type and MAC address joined with an
                    ' underscore, both looked up by matr and the setup address.
                    Dim strInfo As String = Info_NET(matr, IndirizzoSetup).InstrType + "_" + Info_NET(matr, IndirizzoSetup).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = strInfo
                    Dim strOldData As String = ""
                    Dim strNewData As String = ""
                    ' Old and new data go in empty, so only the category and remark describe the
                    ' action.
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, strOldData, strNewData)
                Case 1
                    ' The counter starts at 300 and loses one per call, so it reaches 1 on the
                    ' 299th waiting call. The flag then returns to 0, and the next call queues the
                    ' command again and restarts the counter at 300. The guard keeps the counter
                    ' from going below 0.
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    If cntTimeOut = 1 Then
                        fg_req_ED_en_U = 0
                    End If
                ' An ok reply finishes the step and sets the next state in this same call, instead
                ' of waiting for the -1 branch on a later call.
                Case 2 'reply ok
                    fg_req_ED_en_U = -1
                    SetHD208_state = 15

                    cntTimeOut = 300

                    .Label5.Text = StringaTesto(3525)
                    Dim strInfo As String = Info_NET(matr, IndirizzoSetup).InstrType + "_" + Info_NET(matr, IndirizzoSetup).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = strInfo
                    Dim strOldData As String = ""
                    Dim strNewData As String = ""
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, strOldData, strNewData)

                Case 3 'reply er
                    fg_req_ED_en_U = -1
                    SetHD208_state = 15

                    cntTimeOut = 300

                    .Label5.Text = StringaTesto(3526)
                    ' An error reply also raises fg_modifyvalue_ED_error, but the step still
                    ' completes and the sequence still moves on to state 15.
                    fg_modifyvalue_ED_error = True

                    Dim strInfo As String = Info_NET(matr, IndirizzoSetup).InstrType + "_" + Info_NET(matr, IndirizzoSetup).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = strInfo
                    Dim strOldData As String = ""
                    Dim strNewData As String = ""
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, strOldData, strNewData)

            End Select

        End With
    End Sub
    ''' <summary>
    ''' Sends a humidity calibration command for the point typed into NumericUpDown5B_1, then moves
    ''' to state 16. Button5B_2 is re-enabled and Label5B_7 is coloured to show whether the reply
    ''' was ok or an error.
    ''' </summary>
    Private Sub SetHD208_CalRH75()
        With FormImposta_ED_HD208
            Select Case fg_req_ED_rh75
                Case -1
                    SetHD208_state = 16
                Case 0
                    fg_req_ED_rh75 = 1
                    cntTimeOut = 300

                    .Label5.Text = StringaTesto(2238)
                    ' The value is sent in tenths as an integer, so 75.3 becomes "753". CInt
                    ' rounds halves to even, so 75.25 becomes 752.5 and then 752.
                    Dim strNewVal As String = CInt(.NumericUpDown5B_1.Value * 10).ToString
                    Dim strcmd As String = "CAL"
                    ' When the Info_AP entry for matr has Environment "3", the command name
                    ' changes from CAL to FCAL; the fields after it are the same.
                    If Info_AP(matr).Environment = "3" Then
                        strcmd = "FCAL"
                    End If
                    ' Example with address 5, channel index 1 and 75.3: "<005>CAL;1;2;1;753".
                    ListBox_SerCmd.Items.Add("<" + String.Format("{0:000}", CInt(IndirizzoSetup)) + ">" + strcmd + ";" + indice_canale_rh + ";2;1;" + strNewVal)
                    Dim strInfo As String = Info_NET(matr, IndirizzoSetup).InstrType + "_" + Info_NET(matr, IndirizzoSetup).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = strInfo
                    Dim strOldData As String = ""
                    Dim strNewData As String = ""
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, strOldData, strNewData)

                ' Same countdown and resend rule as in SetHD208_en_U, using the shared cntTimeOut.
                Case 1
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    If cntTimeOut = 1 Then
                        fg_req_ED_rh75 = 0
                    End If
                Case 2 'reply ok
                    SetHD208_state = 16
                    fg_req_ED_rh75 = -1
                    cntTimeOut = 300

                    ' Green here on ok and red in the error branch below, so the operator sees the
                    ' outcome of this point next to its button.
                    .Button5B_2.Enabled = True
                    .Label5B_7.BackColor = Color.LightGreen
                    .Label5.Text = StringaTesto(2239)
                    Dim strInfo As String = Info_NET(matr, IndirizzoSetup).InstrType + "_" + Info_NET(matr, IndirizzoSetup).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = strInfo
                    Dim strOldData As String = ""
                    Dim strNewData As String = ""
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, strOldData, strNewData)
                    ' fg_new_command is raised on both the ok and the error reply of this step.
                    fg_new_command = True
                Case 3 'reply er
                    SetHD208_state = 16
                    fg_req_ED_rh75 = -1
                    cntTimeOut = 300

                    .Button5B_2.Enabled = True
                    .Label5B_7.BackColor = Color.Red
                    .Label5.Text = StringaTesto(2240)
                    Dim strInfo As String = Info_NET(matr, IndirizzoSetup).InstrType + "_" + Info_NET(matr, IndirizzoSetup).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = strInfo
                    Dim strOldData As String = ""
                    Dim strNewData As String = ""
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, strOldData, strNewData)
                    fg_new_command = True

            End Select
        End With
    End Sub
    ''' <summary>
    ''' Same as SetHD208_CalRH75 for the value in NumericUpDown5B_2. It differs only in the fourth
    ''' field (0 instead of 1), reports on Button5B_3 and Label5B_8, and moves to state 17.
    ''' </summary>
    Private Sub SetHD208_CalRH33()
        With FormImposta_ED_HD208
            Select Case fg_req_ED_rh33
                Case -1
                    SetHD208_state = 17
                Case 0
                    fg_req_ED_rh33 = 1
                    cntTimeOut = 300

                    .Label5.Text = StringaTesto(2241)
                    Dim strNewVal As String = CInt(.NumericUpDown5B_2.Value * 10).ToString
                    Dim strcmd As String = "CAL"
                    If Info_AP(matr).Environment = "3" Then
                        strcmd = "FCAL"
                    End If
                    ' Example with address 5, channel index 1 and 33.0: "<005>CAL;1;2;0;330".
                    ListBox_SerCmd.Items.Add("<" + String.Format("{0:000}", CInt(IndirizzoSetup)) + ">" + strcmd + ";" + indice_canale_rh + ";2;0;" + strNewVal)
                    Dim strInfo As String = Info_NET(matr, IndirizzoSetup).InstrType + "_" + Info_NET(matr, IndirizzoSetup).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = strInfo
                    Dim strOldData As String = ""
                    Dim strNewData As String = ""
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, strOldData, strNewData)
                Case 1
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    If cntTimeOut = 1 Then
                        fg_req_ED_rh33 = 0
                    End If
                Case 2 'reply ok
                    SetHD208_state = 17
                    fg_req_ED_rh33 = -1
                    cntTimeOut = 300

                    .Button5B_3.Enabled = True
                    .Label5B_8.BackColor = Color.LightGreen
                    .Label5.Text = StringaTesto(2242)

                    Dim strInfo As String = Info_NET(matr, IndirizzoSetup).InstrType + "_" + Info_NET(matr, IndirizzoSetup).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = strInfo
                    Dim strOldData As String = ""
                    Dim strNewData As String = ""
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, strOldData, strNewData)
                    fg_new_command = True
                Case 3 'reply er
                    SetHD208_state = 17
                    fg_req_ED_rh33 = -1
                    cntTimeOut = 300

                    .Button5B_3.Enabled = True
                    .Label5B_8.BackColor = Color.Red
                    .Label5.Text = StringaTesto(2243)

                    Dim strInfo As String = Info_NET(matr, IndirizzoSetup).InstrType + "_" + Info_NET(matr, IndirizzoSetup).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = strInfo
                    Dim strOldData As String = ""
                    Dim strNewData As String = ""
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, strOldData, strNewData)
                    fg_new_command = True
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Queues CC;0 or CC;1 depending on RadioButton5B_1, then moves to state 18. The ok reply reads
    ''' the radio button again to choose its message, so changing the selection while waiting
    ''' changes the reported text but not the command already queued.
    ''' </summary>
    Private Sub SetHD208_CalType()
        With FormImposta_ED_HD208
            Select Case fg_req_ED_cal_fact_user
                Case -1
                    SetHD208_state = 18
                Case 0
                    fg_req_ED_cal_fact_user = 1
                    ' Checked queues CC;0 and unchecked queues CC;1; each choice has its own label
                    ' text, which becomes the audit category.
                    If .RadioButton5B_1.Checked Then
                        .Label5.Text = StringaTesto(2244)
                        ListBox_SerCmd.Items.Add("<" + String.Format("{0:000}", CInt(IndirizzoSetup)) + ">" + "CC;0")

                    Else
                        .Label5.Text = StringaTesto(2245)
                        ListBox_SerCmd.Items.Add("<" + String.Format("{0:000}", CInt(IndirizzoSetup)) + ">" + "CC;1")
                    End If
                    ' Here the counter is set after the command is queued; the order does not
                    ' matter because nothing in between reads it.
                    cntTimeOut = 300
                    Dim strInfo As String = Info_NET(matr, IndirizzoSetup).InstrType + "_" + Info_NET(matr, IndirizzoSetup).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = strInfo
                    Dim strOldData As String = ""
                    Dim strNewData As String = ""
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, strOldData, strNewData)

                Case 1
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    If cntTimeOut = 1 Then
                        fg_req_ED_cal_fact_user = 0
                    End If

                Case 2 'reply ok
                    cntTimeOut = 300
                    SetHD208_state = 18
                    fg_req_ED_cal_fact_user = -1
                    If .RadioButton5B_1.Checked Then
                        .Label5.Text = StringaTesto(2246)
                    Else
                        .Label5.Text = StringaTesto(2247)
                    End If
                    Dim strInfo As String = Info_NET(matr, IndirizzoSetup).InstrType + "_" + Info_NET(matr, IndirizzoSetup).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = strInfo
                    Dim strOldData As String = ""
                    Dim strNewData As String = ""
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, strOldData, strNewData)
                    fg_new_command = True
                ' On error the flag finishes and state becomes 18, but cntTimeOut is left as it
                ' was, unlike in the ok branch.
                Case 3 'reply Error
                    SetHD208_state = 18
                    fg_req_ED_cal_fact_user = -1
                    .Label5.Text = StringaTesto(2268)
                    Dim strInfo As String = Info_NET(matr, IndirizzoSetup).InstrType + "_" + Info_NET(matr, IndirizzoSetup).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = strInfo
                    Dim strOldData As String = ""
                    Dim strNewData As String = ""
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, strOldData, strNewData)
                    fg_new_command = True
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Queues PW;9999 and waits for reply value 4. That reply sets SetHD208_state to -1, re-enables
    ''' Button5B_1 and moves start_cal one entry along step_cal. This method has no branch for reply
    ''' values 2 or 3.
    ''' </summary>
    Private Sub SetHD208_new_probe_sn()
        With FormImposta_ED_HD208
            Select Case fg_req_ED_new_probe_sn
                Case -1
                    SetHD208_state = 19

                Case 0
                    fg_req_ED_new_probe_sn = 1
                    cntTimeOut = 300

                    .Label5.Text = StringaTesto(2248)

                    Dim strInfo As String = Info_NET(matr, IndirizzoSetup).InstrType + "_" + Info_NET(matr, IndirizzoSetup).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = strInfo
                    Dim strOldData As String = ""
                    Dim strNewData As String = ""
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, strOldData, strNewData)
                    ' This command always goes to address 000 with fixed text rather than to
                    ' IndirizzoSetup. It is queued after the audit record, which changes nothing
                    ' because the audit call does not read the list.
                    ListBox_SerCmd.Items.Add("<000>PW;9999")

                Case 1
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    If cntTimeOut = 1 Then
                        fg_req_ED_new_probe_sn = 0
                    End If
                ' Value 4 completes this step and sets state -1 directly, so the -1 branch above
                ' (state 19) only runs if the flag is -1 on entry.
                Case 4
                    cntTimeOut = 300
                    SetHD208_state = -1
                    fg_req_ED_new_probe_sn = -1
                    .Label5.Text = StringaTesto(2249)
                    .Button5B_1.Enabled = True
                    fg_new_command = True

                    ' Moves one position on unless start_cal is already on the last entry. Example
                    ' with step_cal.Count = 5: start_cal 3 becomes 4 and Select_Cal(4) is called,
                    ' while start_cal 4 stays 4 and no page is selected.
                    If start_cal < step_cal.Count - 1 Then
                        start_cal += 1
                        .Select_Cal(start_cal)

                    End If

                    ' Prev is always enabled here, and Next is disabled once start_cal is on the
                    ' last index (4 in the example above).
                    .Button_Prev.Enabled = True
                    If start_cal >= step_cal.Count - 1 Then
                        .Button_Next.Enabled = False
                    End If
                    Dim strInfo As String = Info_NET(matr, IndirizzoSetup).InstrType + "_" + Info_NET(matr, IndirizzoSetup).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = strInfo
                    Dim strOldData As String = ""
                    Dim strNewData As String = ""
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, strOldData, strNewData)

            End Select
        End With
    End Sub
    ''' <summary>
    ''' Queues the text of TextBox8B_01, as typed, as the user code of channel 0 (Dm;0;...), then
    ''' moves to state 20.
    ''' </summary>
    Private Sub SetHD208_ch01_userCode()
        With FormImposta_ED_HD208
            Select Case fg_req_ED_ch01_userCode
                Case -1
                    SetHD208_state = 20
                Case 0
                    fg_req_ED_ch01_userCode = 1
                    ListBox_SerCmd.Items.Add("<" + String.Format("{0:000}", CInt(IndirizzoSetup)) + ">" + "Dm;0;" + .TextBox8B_01.Text)
                    cntTimeOut = 300

                    .Label5.Text = StringaTesto(2250)
                    ' Only the send record appends the typed text after a colon, so the audit
                    ' shows what was written; the reply records carry just the instrument.
                    Dim strInfo As String = Info_NET(matr, IndirizzoSetup).InstrType + "_" + Info_NET(matr, IndirizzoSetup).MacAddress + ": " + .TextBox8B_01.Text
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = strInfo
                    Dim strOldData As String = ""
                    Dim strNewData As String = ""
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, strOldData, strNewData)

                ' Same countdown and resend rule as the other steps; a resend queues the textbox
                ' content as it is at that moment, which may differ from the first attempt.
                Case 1
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    If cntTimeOut = 1 Then
                        fg_req_ED_ch01_userCode = 0
                    End If
                Case 2 'reply ok
                    cntTimeOut = 300
                    SetHD208_state = 20
                    fg_req_ED_ch01_userCode = -1
                    .Label5.Text = StringaTesto(2251)

                    fg_new_command = True

                    Dim strInfo As String = Info_NET(matr, IndirizzoSetup).InstrType + "_" + Info_NET(matr, IndirizzoSetup).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = strInfo
                    Dim strOldData As String = ""
                    Dim strNewData As String = ""
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, strOldData, strNewData)

                ' The ok and error replies both raise fg_new_command and finish the step; they
                ' differ only in the label text written to the audit trail.
                Case 3 'reply Error
                    SetHD208_state = 20
                    fg_req_ED_ch01_userCode = -1
                    .Label5.Text = StringaTesto(2252)
                    fg_new_command = True
                    Dim strInfo As String = Info_NET(matr, IndirizzoSetup).InstrType + "_" + Info_NET(matr, IndirizzoSetup).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = strInfo
                    Dim strOldData As String = ""
                    Dim strNewData As String = ""
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, strOldData, strNewData)

            End Select
        End With
    End Sub
    ''' <summary>
    ''' Same as the channel 0 user code but with TextBox8B_02 and Dm;1;, moving to state 21. Label5
    ''' uses the same message indices as channel 0, so the audit category is the same for both
    ''' channels and only the send remark carries the typed text.
    ''' </summary>
    Private Sub SetHD208_ch02_userCode()
        With FormImposta_ED_HD208
            Select Case fg_req_ED_ch02_userCode
                Case -1
                    SetHD208_state = 21
                Case 0
                    fg_req_ED_ch02_userCode = 1

                    .Label5.Text = StringaTesto(2250)
                    ' Here Label5 is set before the command is queued; the order has no effect
                    ' because the audit call comes after both.
                    ListBox_SerCmd.Items.Add("<" + String.Format("{0:000}", CInt(IndirizzoSetup)) + ">" + "Dm;1;" + .TextBox8B_02.Text)
                    cntTimeOut = 300
                    Dim strInfo As String = Info_NET(matr, IndirizzoSetup).InstrType + "_" + Info_NET(matr, IndirizzoSetup).MacAddress + ": " + .TextBox8B_02.Text
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = strInfo
                    Dim strOldData As String = ""
                    Dim strNewData As String = ""
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, strOldData, strNewData)

                Case 1
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    If cntTimeOut = 1 Then
                        fg_req_ED_ch02_userCode = 0
                    End If
                Case 2 'reply ok
                    cntTimeOut = 300
                    SetHD208_state = 21
                    fg_req_ED_ch02_userCode = -1
                    .Label5.Text = StringaTesto(2251)

                    fg_new_command = True

                    Dim strInfo As String = Info_NET(matr, IndirizzoSetup).InstrType + "_" + Info_NET(matr, IndirizzoSetup).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = strInfo
                    Dim strOldData As String = ""
                    Dim strNewData As String = ""
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, strOldData, strNewData)

                Case 3 'reply Error
                    SetHD208_state = 21
                    fg_req_ED_ch02_userCode = -1
                    .Label5.Text = StringaTesto(2252)
                    fg_new_command = True
                    Dim strInfo As String = Info_NET(matr, IndirizzoSetup).InstrType + "_" + Info_NET(matr, IndirizzoSetup).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = strInfo
                    Dim strOldData As String = ""
                    Dim strNewData As String = ""
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, strOldData, strNewData)

            End Select
        End With
    End Sub

End Class
