' Runs a series of alarm-unit setting steps. Each step is a small state machine keyed on its own
' request flag. A flag of -1 skips the step and moves SetAL_state on; 0 queues a command string in
' ListBox_SerCmd and starts a countdown; 1 waits and re-arms 0 when the countdown runs out; higher
' values close the step with a result message. Every step reads its inputs from FormImposta_AL,
' shows progress in its Label5, and writes an audit row through AuditTrail.AddTo_AuditTrail_MySQL,
' with the result cases reusing the old and new values that case 0 left in the shared
' Info_Activity. All steps share one cntTimeOut counter, and a step finishes only by setting
' SetAL_state: to 3, 4, 7 or 8, or, for the buzzer test, to 6 when idle and -1 after a result.
Imports System.IO.Ports
Imports System.Text
Imports System.Threading.Thread
Imports System.Data.SqlClient
Imports System.IO

Imports Microsoft.Win32
Imports DundasWinGauge
Imports MySql.Data.MySqlClient


Imports MigraDoc.DocumentObjectModel
Imports MigraDoc.DocumentObjectModel.Styles
Imports MigraDoc.Rendering
Imports MigraDoc.RtfRendering
Imports MigraDoc.DocumentObjectModel.Tables


Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form


#Region "AL"
    'setting alarm
    Private Sub SetAL_UserCode()
        ' Sends the user code typed in TextBox2B_1 to the unit at IndirizzoSetup and reports the
        ' outcome; the stored Info_NET user code is recorded as the old value so the audit row
        ' shows the change.
        With FormImposta_AL

            ' A flag of -1 means there is nothing to do for this step: it only sets SetAL_state to
            ' 3 and returns without touching the form.
            Select Case fg_req_AL_user_code
                Case -1
                    SetAL_state = 3
                    Return
                Case Is = 0
                    fg_req_AL_user_code = 1
                    ' The countdown starts at 300 and case 1 lowers it by one per call, so after
                    ' 299 waiting calls it reaches 1 and the flag drops back to 0, which queues
                    ' the same command again on the following call.
                    cntTimeOut = 300

                    .Label5.Text = StringaTesto(2204)

                    ' Pads the address to three digits, e.g. IndirizzoSetup 7 gives "007" and the
                    ' command "<007>D3;" followed by the typed code; values above 999 keep all
                    ' their digits. CInt throws if IndirizzoSetup cannot be converted to an
                    ' integer.
                    Dim stradd As String = String.Format("{0:000}", CInt(IndirizzoSetup))
                    Dim cmd_buf As String = "<" & stradd & ">" & "D3;" & .TextBox2B_1.Text
                    ListBox_SerCmd.Items.Add(cmd_buf)


                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .Label2B_2.Text
                    Info_Activity.remark = .Label5.Text
                    ' The old and new values set here stay in Info_Activity and are logged again
                    ' by case 2 and, with new_data overwritten, by case 3.
                    Info_Activity.old_data = Info_NET(matr, IndirizzoSetup).UserCode
                    Info_Activity.new_data = .TextBox2B_1.Text
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login,
                                                                Info_Activity.category, Info_Activity.remark,
                                                                Info_Activity.old_data, Info_Activity.new_data)

                Case Is = 1
                    ' The guard keeps the counter from going below zero; the retry fires on
                    ' reaching 1, not 0.
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    If (cntTimeOut = 1) Then
                        fg_req_AL_user_code = 0
                    End If

                ' A flag of 2 is handled as success: the step closes with flag -1, hides
                ' PictureBox2B_2W and logs the change recorded in case 0.
                Case Is = 2
                    fg_req_AL_user_code = -1
                    SetAL_state = 3
                    cntTimeOut = 300

                    .PictureBox2B_2W.Visible = False
                    .Label5.Text = StringaTesto(2205)

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .Label2B_2.Text
                    Info_Activity.remark = .Label5.Text
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login,
                                                                Info_Activity.category, Info_Activity.remark,
                                                                Info_Activity.old_data, Info_Activity.new_data)

                ' A flag of 3 is handled as failure: PictureBox2B_2W is shown in place of
                ' PictureBox2B_2, fg_modifyvalue_AL_error is raised, and new_data is set equal to
                ' old_data so the audit row shows the value as unchanged.
                Case Is = 3
                    fg_req_AL_user_code = -1
                    SetAL_state = 3
                    cntTimeOut = 300

                    .PictureBox2B_2W.Visible = True
                    .PictureBox2B_2.Visible = False

                    .Label5.Text = StringaTesto(2252)

                    fg_modifyvalue_AL_error = True

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .Label2B_2.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = Info_Activity.old_data

                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login,
                                                                Info_Activity.category, Info_Activity.remark,
                                                                Info_Activity.old_data, Info_Activity.new_data)
            End Select
        End With
    End Sub

    'setting alarm
    Private Sub SetAL_Group()
        ' Sends the group name from TextBox2B_2 and, on success, renames the group in the local
        ' group list file for this access point; oldgroup and newgroup carry the names from case 0
        ' to case 2.
        With FormImposta_AL

            Select Case fg_req_AL_group
                Case -1
                    SetAL_state = 4
                    Return
                Case Is = 0
                    fg_req_AL_group = 1
                    cntTimeOut = 300

                    .Label5.Text = StringaTesto(2206)

                    ' The previous name is captured before sending because case 2 looks for it in
                    ' the file and does not read Info_NET again.
                    oldgroup = Info_NET(matr, IndirizzoSetup).GroupName
                    newgroup = FormImposta_AL.TextBox2B_2.Text

                    Dim stradd As String = String.Format("{0:000}", CInt(IndirizzoSetup))
                    ' Same framing as the user code command, e.g. address 12 and group "LAB" give
                    ' "<012>D6;LAB".
                    Dim cmd_buf As String = "<" & stradd & ">" & "D6;" & newgroup
                    ListBox_SerCmd.Items.Add(cmd_buf)


                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .Label2B_3.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = newgroup
                    Info_Activity.old_data = oldgroup
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login,
                                                                Info_Activity.category, Info_Activity.remark,
                                                                Info_Activity.old_data, Info_Activity.new_data)

                Case Is = 1
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    If (cntTimeOut = 1) Then
                        fg_req_AL_group = 0
                    End If

                ' Success closes the step with SetAL_state 4 and logs the change first, so the
                ' audit row exists even if the file update below fails.
                Case Is = 2
                    fg_req_AL_group = -1
                    SetAL_state = 4
                    cntTimeOut = 300

                    .Label5.Text = StringaTesto(2207)
                    .PictureBox2B_3W.Visible = False

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .Label2B_3.Text
                    Info_Activity.remark = .Label5.Text
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login,
                                                                Info_Activity.category, Info_Activity.remark,
                                                                Info_Activity.old_data, Info_Activity.new_data)

                    ' The file name joins DirectoryIni, "GroupsList" and the MacAddress of
                    ' Info_AP(matr), so each access point keeps its own list. If the file is
                    ' missing, File.ReadAllText throws and the rest of this case does not run,
                    ' while the flag, state, label and audit row above are already updated.
                    Dim data As String
                    Dim TESTO() As String
                    Dim buffer As StringBuilder
                    data = File.ReadAllText(DirectoryIni & "GroupsList" & Info_AP(matr).MacAddress & ".txt", Encoding.UTF8)
                    data = data.Trim
                    ' Each piece is trimmed below, so line-break characters left over from the
                    ' split do not stop a match.
                    TESTO = data.Split(vbCrLf)
                    For ind = 0 To TESTO.Length - 1
                        TESTO(ind) = TESTO(ind).Trim
                        ' Every line that matches the old name, compared without surrounding
                        ' spaces, is replaced, so duplicate entries are all renamed; with no match
                        ' the file is still rewritten, with its lines trimmed.
                        If (TESTO(ind).Trim = oldgroup.Trim) Then
                            TESTO(ind) = newgroup
                        End If
                    Next
                    buffer = New StringBuilder
                    ' Each line, the last one included, gets a CRLF, so the file always ends with
                    ' a line break; an empty file comes back as a single CRLF.
                    For ind = 0 To TESTO.Length - 1
                        buffer.Append(TESTO(ind) & vbCrLf)
                    Next
                    ' WriteAllText without an encoding writes UTF-8 without a byte-order mark,
                    ' matching the UTF-8 used to read the file.
                    File.WriteAllText(DirectoryIni & "GroupsList" & Info_AP(matr).MacAddress & ".txt", buffer.ToString)


                ' Failure restores the warning picture for the group field, raises
                ' fg_modifyvalue_AL_error and logs the old name as both old and new; the file is
                ' left untouched.
                Case Is = 3
                    fg_req_AL_group = -1
                    SetAL_state = 4
                    cntTimeOut = 300

                    .PictureBox2B_3W.Visible = True
                    .PictureBox2B_3.Visible = False

                    .Label5.Text = StringaTesto(2268)

                    fg_modifyvalue_AL_error = True

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .Label2B_3.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = Info_Activity.old_data

                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login,
                                                                Info_Activity.category, Info_Activity.remark,
                                                                Info_Activity.old_data, Info_Activity.new_data)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Asks the unit at IndirizzoSetup to run its buzzer test with "PB;5". No setting changes, so
    ''' both audit values are "-".
    ''' </summary>
    Private Sub SetAL_BuzzerTest()
        With FormImposta_AL
            Select Case fg_req_AL_buzzer_test
                Case -1 'non fa niente
                    ' Unlike the result cases of this step, the idle case hands on with
                    ' SetAL_state 6, while success and failure both set SetAL_state to -1.
                    SetAL_state = 6
                    Return
                Case Is = 0
                    fg_req_AL_buzzer_test = 1
                    cntTimeOut = 300

                    .Label5.Text = StringaTesto(2208)

                    Dim cmd_buf As String
                    Dim StrNum As String
                    StrNum = String.Format("{0:000}", CInt(IndirizzoSetup))
                    ' For example, address 3 gives "<003>PB;5".
                    cmd_buf = "<" & StrNum & ">" & "PB;5"
                    ListBox_SerCmd.Items.Add(cmd_buf)

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .Label2B_4.Text
                    Info_Activity.remark = .Label5.Text

                    Info_Activity.new_data = "-"
                    Info_Activity.old_data = "-"
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login,
                                                             Info_Activity.category, Info_Activity.remark,
                                                             Info_Activity.old_data, Info_Activity.new_data)

                Case Is = 1
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    If (cntTimeOut = 1) Then
                        fg_req_AL_buzzer_test = 0
                    End If


                ' Success re-enables Button2B_1 so the test can be started again.
                Case Is = 2
                    fg_req_AL_buzzer_test = -1
                    SetAL_state = -1
                    cntTimeOut = 300

                    .Label5.Text = StringaTesto(2209)
                    .Button2B_1.Enabled = True


                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .Label2B_4.Text
                    Info_Activity.remark = .Label5.Text

                    Info_Activity.new_data = "-"
                    Info_Activity.old_data = "-"
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login,
                                                             Info_Activity.category, Info_Activity.remark,
                                                             Info_Activity.old_data, Info_Activity.new_data)

                ' Failure differs from success only in message 2706; fg_modifyvalue_AL_error is
                ' not raised for the buzzer test.
                Case Is = 3
                    fg_req_AL_buzzer_test = -1
                    SetAL_state = -1
                    cntTimeOut = 300

                    .Label5.Text = StringaTesto(2706)
                    .Button2B_1.Enabled = True

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .Label2B_4.Text
                    Info_Activity.remark = .Label5.Text

                    Info_Activity.new_data = "-"
                    Info_Activity.old_data = "-"
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login,
                                                             Info_Activity.category, Info_Activity.remark,
                                                             Info_Activity.old_data, Info_Activity.new_data)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Sends a new RF log interval only when new_RF_Log_time differs from the stored Info_NET
    ''' RF_Log_Time; otherwise the step jumps straight to its done case without any traffic. The
    ''' handled flag values are -1, 0, 1, 3, 4 and 5; any other value leaves flag, counter and state
    ''' as they are.
    ''' </summary>
    Private Sub SetAL_RfLogTime()
        With FormImposta_AL
            Select Case fg_req_AL_rf_log_interval
                Case -1
                    SetAL_state = 7
                    Return
                Case Is = 0
                    fg_req_AL_rf_log_interval = 1
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(2770)

                    ' The values are compared as text, taking new_RF_Log_time through ToString.
                    If CBool(new_RF_Log_time.ToString <> Info_NET(matr, IndirizzoSetup).RF_Log_Time) Then

                        Dim stradd As String = String.Format("{0:000}", CInt(IndirizzoSetup))
                        ' This command starts with addr_AP instead of a "<nnn>" unit prefix and
                        ' carries the unit address as a field, e.g. addr_AP followed by
                        ' "MT;007;10" for unit 7 and interval 10.
                        Dim cmd_buf As String = addr_AP & "MT;" & stradd & ";" & new_RF_Log_time.ToString
                        ListBox_SerCmd.Items.Add(cmd_buf)
                    Else
                        ' Setting 5 here means the next call runs case 5 and closes the step with
                        ' message 2771, without sending or waiting.
                        fg_req_AL_rf_log_interval = 5
                    End If

                    ' The audit row is written in both branches, so an unchanged interval still
                    ' logs its request with equal old and new values.
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .Label3B_1.Text
                    Info_Activity.remark = .Label5.Text

                    Info_Activity.new_data = new_RF_Log_time.ToString
                    Info_Activity.old_data = Info_NET(matr, IndirizzoSetup).RF_Log_Time
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login,
                                                                            Info_Activity.category, Info_Activity.remark,
                                                                            Info_Activity.old_data, Info_Activity.new_data)

                Case Is = 1
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    If (cntTimeOut = 1) Then
                        fg_req_AL_rf_log_interval = 0
                    End If
                ' An error closes the step with SetAL_state 7, raises fg_modifyvalue_AL_error and
                ' logs the old value as the new one.
                Case Is = 3 'errore 
                    fg_req_AL_rf_log_interval = -1
                    SetAL_state = 7
                    cntTimeOut = 300

                    .Label5.Text = StringaTesto(2772)
                    fg_modifyvalue_AL_error = True


                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .Label3B_1.Text
                    Info_Activity.remark = .Label5.Text

                    Info_Activity.new_data = Info_Activity.old_data
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login,
                                                         Info_Activity.category, Info_Activity.remark,
                                                         Info_Activity.old_data, Info_Activity.new_data)
                ' A cancellation is handled like an error but shows message 2278.
                Case Is = 4 'annullato
                    fg_req_AL_rf_log_interval = -1
                    SetAL_state = 7
                    cntTimeOut = 300

                    .Label5.Text = StringaTesto(2278)
                    fg_modifyvalue_AL_error = True

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .Label3B_1.Text
                    Info_Activity.remark = .Label5.Text

                    Info_Activity.new_data = Info_Activity.old_data
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login,
                                                         Info_Activity.category, Info_Activity.remark,
                                                         Info_Activity.old_data, Info_Activity.new_data)
                ' Closes the step with message 2771 and logs the old and new values left by case
                ' 0.
                Case Is = 5 'codice corretto
                    fg_req_AL_rf_log_interval = -1
                    SetAL_state = 7
                    cntTimeOut = 300

                    .Label5.Text = StringaTesto(2771)
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .Label3B_1.Text
                    Info_Activity.remark = .Label5.Text
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login,
                                                                Info_Activity.category, Info_Activity.remark,
                                                                Info_Activity.old_data, Info_Activity.new_data)

            End Select

        End With
    End Sub

    'setting alarm
    Private Sub SetAL_rele1()
        ' Sends the whole relay 1 configuration for the unit at IndirizzoSetup in one command and
        ' logs every field before and after as "label=value" pairs joined by semicolons.
        ' SetAL_state_Next holds the value 8 in one place for all three exits.
        Dim SetAL_state_Next As Integer = 8
        With FormImposta_AL
            Select Case fg_req_AL_rele1
                Case -1
                    SetAL_state = SetAL_state_Next
                    Return
                Case Is = 0
                    cntTimeOut = 300
                    fg_req_AL_rele1 = 1


                    ' Both audit strings are cleared first because the code below builds them up
                    ' with &=.
                    Info_Activity.new_data = ""
                    Info_Activity.old_data = ""

                    .Label5.Text = StringaTesto(2787)

                    ' Each check box becomes "1" or "0" in the command and "YES" or "NO" in the
                    ' audit text.
                    Dim en_meas As String = "0"
                    If .CheckBox8B_1.Checked = True Then
                        en_meas = "1"
                        Info_Activity.new_data = .CheckBox8B_1.Text & "=YES"
                    Else
                        Info_Activity.new_data = .CheckBox8B_1.Text & "=NO"
                    End If

                    Dim en_rf As String = "0"
                    If .CheckBox8B_2.Checked = True Then
                        en_rf = "1"
                        Info_Activity.new_data &= ";" & .CheckBox8B_2.Text & "=YES"
                    Else
                        Info_Activity.new_data &= ";" & .CheckBox8B_2.Text & "=NO"
                    End If

                    Dim always_act As String = "0"
                    If .CheckBox1.Checked = True Then
                        always_act = "1"
                        Info_Activity.new_data &= ";" & .CheckBox1.Text & "=YES"
                    Else
                        Info_Activity.new_data &= ";" & .CheckBox1.Text & "=NO"
                    End If

                    ' NumericUpDown values are Decimal and are turned into text implicitly; whole
                    ' values appear as plain numbers such as 8 and 30.
                    Dim act_hh As String = .NumericUpDown8B_1.Value
                    Dim act_mm As String = .NumericUpDown8B_2.Value
                    Dim n_cic As String = .NumericUpDown8B_3.Value

                    Info_Activity.new_data &= ";" & .Label8B_1.Text & "=" & act_hh
                    Info_Activity.new_data &= ";" & .Label8B_2.Text & "=" & act_mm
                    Info_Activity.new_data &= ";" & .Label8B_3.Text & "=" & n_cic


                    ' old_data follows the same field order as new_data but uses the stored
                    ' Info_NET values, so the two strings line up field by field; the second and
                    ' third numeric labels pair with RL_1_deact and RL_1_n_cicli.
                    If Info_NET(matr, IndirizzoSetup).RL_1_en_meas = True Then
                        Info_Activity.old_data = .CheckBox8B_1.Text & "=YES"
                    Else
                        Info_Activity.old_data = .CheckBox8B_1.Text & "=NO"
                    End If
                    If Info_NET(matr, IndirizzoSetup).RL_1_en_rf = True Then
                        Info_Activity.old_data &= ";" & .CheckBox8B_2.Text & "=YES"
                    Else
                        Info_Activity.old_data &= ";" & .CheckBox8B_2.Text & "=NO"
                    End If
                    If Info_NET(matr, IndirizzoSetup).RL_1_always_act = True Then
                        Info_Activity.old_data &= ";" & .CheckBox1.Text & "=YES"
                    Else
                        Info_Activity.old_data &= ";" & .CheckBox1.Text & "=NO"
                    End If
                    Info_Activity.old_data &= ";" & .Label8B_1.Text & "=" & Info_NET(matr, IndirizzoSetup).RL_1_act.ToString
                    Info_Activity.old_data &= ";" & .Label8B_2.Text & "=" & Info_NET(matr, IndirizzoSetup).RL_1_deact.ToString
                    Info_Activity.old_data &= ";" & .Label8B_3.Text & "=" & Info_NET(matr, IndirizzoSetup).RL_1_n_cicli.ToString


                    Dim stradd As String = String.Format("{0:000}", CInt(IndirizzoSetup))
                    ' The command is addressed to "<000>" and carries the unit address inside. For
                    ' example, unit 7 with measure enabled, RF off, not always active, 8, 30 and 2
                    ' cycles gives "<000>DAP;1;007;1;0;0;8;30;2".
                    Dim cmd_buf As String = "<000>" & "DAP;1;" & stradd & ";" & en_meas & ";" & en_rf & ";" _
                                                & always_act & ";" & act_hh & ";" & act_mm & ";" & n_cic
                    ListBox_SerCmd.Items.Add(cmd_buf)

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label8B.Text & "/" & .GroupBox8B_1.Text
                    Info_Activity.remark = .Label5.Text
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login,
                                                                Info_Activity.category, Info_Activity.remark,
                                                                Info_Activity.old_data, Info_Activity.new_data)


                ' The wait works as in the other steps: after 299 calls without a result the
                ' command is queued again.
                Case Is = 1
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    If (cntTimeOut = 1) Then
                        fg_req_AL_rele1 = 0
                    End If

                ' Success re-enables Button7B_1 and sets fg_new_command before logging the change
                ' recorded in case 0.
                Case Is = 2
                    cntTimeOut = 300
                    SetAL_state = SetAL_state_Next
                    fg_req_AL_rele1 = -1
                    .Label5.Text = StringaTesto(2788)
                    .Button7B_1.Enabled = True
                    fg_new_command = True

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label8B.Text & "/" & .GroupBox8B_1.Text
                    Info_Activity.remark = .Label5.Text
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login,
                                                                Info_Activity.category, Info_Activity.remark,
                                                                Info_Activity.old_data, Info_Activity.new_data)

                ' Failure logs the old configuration as both old and new. Unlike the user code,
                ' group and RF interval steps, it does not raise fg_modifyvalue_AL_error.
                Case Is = 3
                    cntTimeOut = 300
                    SetAL_state = SetAL_state_Next
                    fg_req_AL_rele1 = -1
                    .Label5.Text = StringaTesto(2789)
                    .Button7B_1.Enabled = True

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label8B.Text & "/" & .GroupBox8B_1.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = Info_Activity.old_data
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login,
                                                                Info_Activity.category, Info_Activity.remark,
                                                                Info_Activity.old_data, Info_Activity.new_data)

            End Select
        End With
    End Sub

#End Region


End Class
