' Runs nine configuration steps that queue commands for an APW device in ListBox_SerCmd and write
' each change to a MySQL audit trail. Each Sub is a small state machine on its own fg_req_ flag.
' At 0 it builds a command from FormImposta_APW controls, queues it and sets the flag to 1. At 2
' or 3 it closes the step with its own status text, resets the flag to -1 and sets SetAPW_state.
' At -1 it only sets SetAPW_state. All steps share the Info_Activity record, so a closing case
' logs whatever old and new data that record still holds.
Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    '--- Sezione Configurazione ---
    Private Sub SetAPW_http_en_period()
        ' Each step writes its own value into SetAPW_state, from 59 here up to 67 in
        ' SetAPW_Server_test, both when it is idle and when it has just finished.
        Dim Delay_Set As Integer = 59
        With FormImposta_APW
            ' Only -1, 0, 2 and 3 have branches. While the flag is 1, the step changes nothing,
            ' not even SetAPW_state, until the flag is moved to 2 or 3.
            Select Case fg_req_APW_http_en_period
                ' Idle: nothing is pending, so the step only reasserts its SetAPW_state value and
                ' returns before touching the form or the audit record.
                Case -1
                    SetAPW_state = Delay_Set
                    Exit Sub

                Case 0
                    ' Setting the flag to 1 before queueing means a later pass finds no branch for
                    ' 1, so the same command cannot be queued twice.
                    fg_req_APW_http_en_period = 1
                    ' Label5 is set before the audit fields because its text is copied into
                    ' Info_Activity.remark below; moving this line after that copy would log the
                    ' previous status.
                    .Label5.Text = StringaTesto(4306)

                    Dim comando As String = ""

                    ' The command starts with the enable flag: "1;" when CheckBox_http_periodico
                    ' is ticked, "0;" otherwise.
                    If .CheckBox_http_periodico.Checked = True Then
                        comando = "1;"
                    Else
                        comando = "0;"
                    End If

                    ' Finds the period shown in ComboBox4 within ftp_period and appends its index
                    ' minus one. A match at index 0 appends "-1" and a match at index 3 appends
                    ' "2". With no match nothing is appended, and the command ends right after the
                    ' semicolon.
                    For x = 0 To ftp_period.Length - 1
                        If ftp_period(x) = .ComboBox4.Text Then
                            comando = comando & (x - 1).ToString
                            Exit For
                        End If
                    Next

                    ' Example: ticked, with a match at index 3, this queues "<000>DGHP;1;2".
                    ListBox_SerCmd.Items.Add("<000>" & "DGHP;" & comando)
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label14A_B.Text & "/" & .CheckBox_http_periodico.Text
                    Info_Activity.remark = .Label5.Text
                    ' Both data fields are cleared before they are rebuilt, so values from an
                    ' earlier step cannot carry into this row.
                    Info_Activity.new_data = ""
                    Info_Activity.old_data = ""
                    If .CheckBox_http_periodico.Checked = True Then
                        Info_Activity.new_data = _
                        .CheckBox_http_periodico.Text & "=" & "YES"
                    Else
                        Info_Activity.new_data = _
                        .CheckBox_http_periodico.Text & "=" & "NO"
                    End If
                    ' The old value comes from the stored APW_httpstatus of device matr. Only "0"
                    ' is logged as NO; any other text, including an empty one, is logged as YES.
                    If Info_AP(matr).APW_httpstatus = "0" Then
                        Info_Activity.old_data = _
                        .CheckBox_http_periodico.Text & "=" & "NO"
                    Else
                        Info_Activity.old_data = _
                        .CheckBox_http_periodico.Text & "=" & "YES"
                    End If
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                           Info_Activity.computer, _
                                           Info_USER.login, _
                                           Info_Activity.category, _
                                           Info_Activity.remark, _
                                           Info_Activity.old_data, _
                                           Info_Activity.new_data)

                ' Case 2 sets no data of its own. It logs the old_data and new_data that
                ' Info_Activity holds at this point: the values case 0 wrote, unless another step
                ' has changed the shared record since.
                Case 2
                    ' Resetting to -1 returns the step to idle, so later passes only set
                    ' SetAPW_state.
                    fg_req_APW_http_en_period = -1
                    SetAPW_state = Delay_Set
                    .Label5.Text = StringaTesto(4308)
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label14A_B.Text & "/" & .CheckBox_http_periodico.Text
                    Info_Activity.remark = .Label5.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                           Info_Activity.computer, _
                                           Info_USER.login, _
                                           Info_Activity.category, _
                                           Info_Activity.remark, _
                                           Info_Activity.old_data, _
                                           Info_Activity.new_data)

                ' Case 3 closes with a different status text and logs new_data equal to old_data,
                ' so the audit row shows the setting as unchanged.
                Case 3
                    fg_req_APW_http_en_period = -1
                    SetAPW_state = Delay_Set
                    .Label5.Text = StringaTesto(4307)
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label14A_B.Text & "/" & .CheckBox_http_periodico.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = Info_Activity.old_data
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                           Info_Activity.computer, _
                                           Info_USER.login, _
                                           Info_Activity.category, _
                                           Info_Activity.remark, _
                                           Info_Activity.old_data, _
                                           Info_Activity.new_data)
            End Select
        End With
    End Sub

    '--- Sezione Configurazione ---
    Private Sub SetAPW_http_startdate()
        ' Follows the same flag protocol as SetAPW_http_en_period, on fg_req_APW_http_startdate
        ' with state value 60.
        Dim Delay_Set As Integer = 60

        With FormImposta_APW
            Select Case fg_req_APW_http_startdate
                Case -1
                    SetAPW_state = Delay_Set
                    Exit Sub

                Case 0
                    fg_req_APW_http_startdate = 1
                    ' Each picker gives only part of the stamp: the year, month and day come from
                    ' the first, and the hour, minute and second from the second.
                    Dim dtstart As DateTime = .DateTimePicker_http_init_1.Value
                    Dim tmstart As DateTime = .DateTimePicker_http_init_2.Value
                    Dim DateTimeStart As String
                    ' Builds a 12-character yyMMddHHmmss stamp. The year is padded to four digits
                    ' and its first two are dropped, so 2031 gives "31". Every other field is
                    ' padded to two digits, so hour 9 gives "09" and minute 0 gives "00".
                    DateTimeStart = String.Format("{0:0000}", dtstart.Year).Substring(2) & _
                                        (String.Format("{0:00}", dtstart.Month) & _
                                        String.Format("{0:00}", dtstart.Day) & _
                                        String.Format("{0:00}", tmstart.Hour) & _
                                        String.Format("{0:00}", tmstart.Minute) & _
                                        String.Format("{0:00}", tmstart.Second))
                    ' The queued line is "<000>RTGH;", then the 12-character stamp, then a fixed
                    ' ";1".
                    ListBox_SerCmd.Items.Add("<000>" & "RTGH;" & DateTimeStart & ";1")
                    ' Label5 is set here after queueing, but still before the remark copies it,
                    ' which is the order that matters.
                    .Label5.Text = StringaTesto(4309)
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label14A_B.Text & "/" & .GroupBox12.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = DateTimeStart
                    ' No previous start date is read back, so the row records "-" as the old
                    ' value.
                    Info_Activity.old_data = "-"
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                           Info_Activity.computer, _
                                           Info_USER.login, _
                                           Info_Activity.category, _
                                           Info_Activity.remark, _
                                           Info_Activity.old_data, _
                                           Info_Activity.new_data)

                ' The closing status is logged with the data still in Info_Activity. After this
                ' step's case 0, that is the start stamp as new_data and "-" as old_data.
                Case 2
                    fg_req_APW_http_startdate = -1
                    SetAPW_state = Delay_Set
                    .Label5.Text = StringaTesto(4310)
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label14A_B.Text & "/" & .GroupBox12.Text
                    Info_Activity.remark = .Label5.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                           Info_Activity.computer, _
                                           Info_USER.login, _
                                           Info_Activity.category, _
                                           Info_Activity.remark, _
                                           Info_Activity.old_data, _
                                           Info_Activity.new_data)

                Case 3
                    fg_req_APW_http_startdate = -1
                    SetAPW_state = Delay_Set
                    .Label5.Text = StringaTesto(4311)
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label14A_B.Text & "/" & .GroupBox12.Text
                    Info_Activity.remark = .Label5.Text
                    ' Copying old_data over new_data makes both columns equal, so the closing row
                    ' records no new value.
                    Info_Activity.new_data = Info_Activity.old_data
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                           Info_Activity.computer, _
                                           Info_USER.login, _
                                           Info_Activity.category, _
                                           Info_Activity.remark, _
                                           Info_Activity.old_data, _
                                           Info_Activity.new_data)
            End Select
        End With
    End Sub

    '--- Sezione Configurazione ---
    Private Sub SetAPW_http_startstopdate()
        ' Follows the same protocol on fg_req_APW_http_startstopdate with state value 61. This
        ' step sends a start stamp and a stop stamp in one command.
        Dim Delay_Set As Integer = 61

        With FormImposta_APW
            Select Case fg_req_APW_http_startstopdate
                Case -1
                    SetAPW_state = Delay_Set
                    Exit Sub

                Case 0
                    fg_req_APW_http_startstopdate = 1

                    ' Four pickers feed the two stamps; each stamp takes its date from one picker
                    ' and its time of day from another.
                    Dim dtstart As DateTime = .DateTimePicker_http_start_1.Value
                    Dim tmstart As DateTime = .DateTimePicker_http_start_2.Value
                    Dim dtstop As DateTime = .DateTimePicker_http_stop_1.Value
                    Dim tmstop As DateTime = .DateTimePicker_http_stop_2.Value

                    Dim DateTimeStart As String
                    DateTimeStart = String.Format("{0:0000}", dtstart.Year).Substring(2) & _
                                        (String.Format("{0:00}", dtstart.Month) & _
                                        String.Format("{0:00}", dtstart.Day) & _
                                        String.Format("{0:00}", tmstart.Hour) & _
                                        String.Format("{0:00}", tmstart.Minute) & _
                                        String.Format("{0:00}", tmstart.Second))

                    Dim DateTimeStop As String
                    ' The stop stamp uses the same two-digit-year, two-digits-per-field layout as
                    ' the start stamp, so both are 12 characters long.
                    DateTimeStop = String.Format("{0:0000}", dtstop.Year).Substring(2) & _
                                        (String.Format("{0:00}", dtstop.Month) & _
                                        String.Format("{0:00}", dtstop.Day) & _
                                        String.Format("{0:00}", tmstop.Hour) & _
                                        String.Format("{0:00}", tmstop.Minute) & _
                                        String.Format("{0:00}", tmstop.Second))

                    ' Queued as "<000>UTGH;", then start, ";" and stop. That makes 30 characters
                    ' after the prefix: 5 for "UTGH;", 12, 1 and 12.
                    ListBox_SerCmd.Items.Add("<000>" & "UTGH;" & DateTimeStart & ";" & DateTimeStop)
                    .Label5.Text = StringaTesto(4312)
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label14A_B.Text & "/" & .GroupBox9.Text
                    Info_Activity.remark = .Label5.Text
                    ' new_data stores both stamps with the same semicolon separator as the
                    ' command. old_data is "-" because no previous window is read.
                    Info_Activity.new_data = DateTimeStart & ";" & DateTimeStop
                    Info_Activity.old_data = "-"
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                           Info_Activity.computer, _
                                           Info_USER.login, _
                                           Info_Activity.category, _
                                           Info_Activity.remark, _
                                           Info_Activity.old_data, _
                                           Info_Activity.new_data)

                ' Case 2 logs the stamps still held in Info_Activity, so the row shows the window
                ' that was sent.
                Case 2
                    fg_req_APW_http_startstopdate = -1
                    SetAPW_state = Delay_Set
                    .Label5.Text = StringaTesto(4313)
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label14A_B.Text & "/" & .GroupBox9.Text
                    Info_Activity.remark = .Label5.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                           Info_Activity.computer, _
                                           Info_USER.login, _
                                           Info_Activity.category, _
                                           Info_Activity.remark, _
                                           Info_Activity.old_data, _
                                           Info_Activity.new_data)

                ' Case 3 copies old_data into new_data, so the row does not present the sent
                ' window as the new value.
                Case 3
                    fg_req_APW_http_startstopdate = -1
                    SetAPW_state = Delay_Set
                    .Label5.Text = StringaTesto(4314)
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label14A_B.Text & "/" & .GroupBox9.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = Info_Activity.old_data
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                           Info_Activity.computer, _
                                           Info_USER.login, _
                                           Info_Activity.category, _
                                           Info_Activity.remark, _
                                           Info_Activity.old_data, _
                                           Info_Activity.new_data)
            End Select
        End With
    End Sub

    '--- Sezione Configurazione ---
    Private Sub SetAPW_http_test()
        ' Follows the same protocol on fg_req_APW_http_test with state value 62. The command here
        ' takes no parameters.
        Dim Delay_Set As Integer = 62

        With FormImposta_APW
            Select Case fg_req_APW_http_test
                Case -1
                    SetAPW_state = Delay_Set
                    Exit Sub

                Case 0
                    fg_req_APW_http_test = 1
                    ' The command is a fixed string; the form values below go only into the audit
                    ' row.
                    ListBox_SerCmd.Items.Add("<000>" & "DGHTTPTEST")
                    .Label5.Text = StringaTesto(4315)
                    Info_Activity.dateActivity = Now
                    ' Unlike the setting steps, the category has two parts, form title and
                    ' Label15A_B, with no control caption.
                    Info_Activity.category = .Text & "/" & _
                                             .Label15A_B.Text
                    Info_Activity.remark = .Label5.Text
                    ' new_data pairs the Label91 caption with the TextBox19 text, joined by a
                    ' colon. old_data is "-" since nothing is being replaced.
                    Info_Activity.new_data = .Label91.Text & ":" & .TextBox19.Text
                    Info_Activity.old_data = "-"
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                           Info_Activity.computer, _
                                           Info_USER.login, _
                                           Info_Activity.category, _
                                           Info_Activity.remark, _
                                           Info_Activity.old_data, _
                                           Info_Activity.new_data)

                Case 2
                    fg_req_APW_http_test = -1
                    SetAPW_state = Delay_Set
                    .Label5.Text = StringaTesto(4316)
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label15A_B.Text
                    ' The closing remark appends the current Label77 text after ": ", so whatever
                    ' that label shows when case 2 runs ends up in the log.
                    Info_Activity.remark = .Label5.Text & ": " & .Label77.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                           Info_Activity.computer, _
                                           Info_USER.login, _
                                           Info_Activity.category, _
                                           Info_Activity.remark, _
                                           Info_Activity.old_data, _
                                           Info_Activity.new_data)

                Case 3
                    fg_req_APW_http_test = -1
                    SetAPW_state = Delay_Set
                    .Label5.Text = StringaTesto(4317)
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label15A_B.Text
                    Info_Activity.remark = .Label5.Text & ": " & .Label77.Text
                    ' Case 3 also appends Label77 to the remark, then makes new_data equal
                    ' old_data.
                    Info_Activity.new_data = Info_Activity.old_data
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                           Info_Activity.computer, _
                                           Info_USER.login, _
                                           Info_Activity.category, _
                                           Info_Activity.remark, _
                                           Info_Activity.old_data, _
                                           Info_Activity.new_data)
            End Select
        End With
    End Sub

    '--- Sezione Configurazione ---
    Private Sub SetAPW_Server_AddressPort()
        ' Follows the same protocol on fg_req_APW_Server_AddressPort with state value 63.
        Dim Delay_Set As Integer = 63

        With FormImposta_APW
            Select Case fg_req_APW_Server_AddressPort
                Case -1
                    SetAPW_state = Delay_Set
                    Exit Sub

                Case 0
                    fg_req_APW_Server_AddressPort = 1
                    .Label5.Text = StringaTesto(4332)
                    Dim Value As String
                    ' TextBox22 and TextBox21 are trimmed and joined with ";", so " a " and " 80"
                    ' give "a;80". Two empty boxes still give a lone ";".
                    Value = .TextBox22.Text.Trim & ";" & .TextBox21.Text.Trim
                    ' The same joined value is sent in the command and logged as new_data, so the
                    ' two always match.
                    ListBox_SerCmd.Items.Add("<000>" & "DGsWSERVER;" & Value)
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label16A_B.Text & "/" & .Label105.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = _
                    Value
                    ' old_data is rebuilt from the stored APW_ServerAddress and APW_ServerPort of
                    ' device matr in the same address;port layout, so old and new can be compared
                    ' directly.
                    Info_Activity.old_data = _
                    Info_AP(matr).APW_ServerAddress & ";" & Info_AP(matr).APW_ServerPort
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                           Info_Activity.computer, _
                                           Info_USER.login, _
                                           Info_Activity.category, _
                                           Info_Activity.remark, _
                                           Info_Activity.old_data, _
                                           Info_Activity.new_data)

                ' Case 2 logs the address pair still in Info_Activity, with status text 4334.
                Case 2
                    fg_req_APW_Server_AddressPort = -1
                    SetAPW_state = Delay_Set
                    .Label5.Text = StringaTesto(4334)
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label16A_B.Text & "/" & .Label105.Text
                    Info_Activity.remark = .Label5.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                           Info_Activity.computer, _
                                           Info_USER.login, _
                                           Info_Activity.category, _
                                           Info_Activity.remark, _
                                           Info_Activity.old_data, _
                                           Info_Activity.new_data)

                ' Case 3 uses status text 4333 and records new_data equal to old_data, so the
                ' address and port are logged as unchanged.
                Case 3
                    fg_req_APW_Server_AddressPort = -1
                    SetAPW_state = Delay_Set
                    .Label5.Text = StringaTesto(4333)
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label16A_B.Text & "/" & .Label105.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = Info_Activity.old_data
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                           Info_Activity.computer, _
                                           Info_USER.login, _
                                           Info_Activity.category, _
                                           Info_Activity.remark, _
                                           Info_Activity.old_data, _
                                           Info_Activity.new_data)
            End Select
        End With
    End Sub

    '--- Sezione Configurazione ---
    Private Sub SetAPW_Server_en_period()
        ' Follows the same protocol as SetAPW_http_en_period, with CheckBox6, ComboBox5 and
        ' fg_req_APW_Server_en_period and state value 64.
        Dim Delay_Set As Integer = 64
        With FormImposta_APW
            Select Case fg_req_APW_Server_en_period
                Case -1
                    SetAPW_state = Delay_Set
                    Exit Sub

                Case 0
                    fg_req_APW_Server_en_period = 1
                    .Label5.Text = StringaTesto(4335)

                    Dim comando As String = ""

                    If .CheckBox6.Checked = True Then
                        comando = "1;"
                    Else
                        comando = "0;"
                    End If

                    ' Uses the same ftp_period table and index-minus-one rule as the http step, so
                    ' the same combo text always gives the same number in both commands.
                    For x = 0 To ftp_period.Length - 1
                        If ftp_period(x) = .ComboBox5.Text Then
                            comando = comando & (x - 1).ToString
                            Exit For
                        End If
                    Next

                    ' Example: unticked, with a match at index 1, this queues "<000>DGsP;0;0".
                    ListBox_SerCmd.Items.Add("<000>" & "DGsP;" & comando)
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label17A_B.Text & "/" & .CheckBox6.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = ""
                    Info_Activity.old_data = ""
                    If .CheckBox6.Checked = True Then
                        Info_Activity.new_data = _
                        .CheckBox6.Text & "=" & "YES"
                    Else
                        Info_Activity.new_data = _
                        .CheckBox6.Text & "=" & "NO"
                    End If
                    ' The stored APW_Server_enable_period_upload value of device matr sets
                    ' old_data. Only "0" reads as NO; anything else reads as YES.
                    If Info_AP(matr).APW_Server_enable_period_upload = "0" Then
                        Info_Activity.old_data = _
                        .CheckBox6.Text & "=" & "NO"
                    Else
                        Info_Activity.old_data = _
                        .CheckBox6.Text & "=" & "YES"
                    End If
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                           Info_Activity.computer, _
                                           Info_USER.login, _
                                           Info_Activity.category, _
                                           Info_Activity.remark, _
                                           Info_Activity.old_data, _
                                           Info_Activity.new_data)

                ' Case 2 logs the YES/NO pair left in Info_Activity by this step's case 0, unless
                ' another step has changed it since.
                Case 2
                    fg_req_APW_Server_en_period = -1
                    SetAPW_state = Delay_Set
                    .Label5.Text = StringaTesto(4336)
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label17A_B.Text & "/" & .CheckBox6.Text
                    Info_Activity.remark = .Label5.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                           Info_Activity.computer, _
                                           Info_USER.login, _
                                           Info_Activity.category, _
                                           Info_Activity.remark, _
                                           Info_Activity.old_data, _
                                           Info_Activity.new_data)

                ' Case 3 logs new_data equal to old_data, so the flag is recorded as unchanged.
                Case 3
                    fg_req_APW_Server_en_period = -1
                    SetAPW_state = Delay_Set
                    .Label5.Text = StringaTesto(4337)
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label17A_B.Text & "/" & .CheckBox6.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = Info_Activity.old_data
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                           Info_Activity.computer, _
                                           Info_USER.login, _
                                           Info_Activity.category, _
                                           Info_Activity.remark, _
                                           Info_Activity.old_data, _
                                           Info_Activity.new_data)
            End Select
        End With
    End Sub

    '--- Sezione Configurazione ---
    Private Sub SetAPW_Server_startdate()
        ' Follows the same protocol as SetAPW_http_startdate on fg_req_APW_Server_startdate with
        ' state value 65. The date comes from DateTimePicker18 and the time from DateTimePicker17.
        Dim Delay_Set As Integer = 65

        With FormImposta_APW
            Select Case fg_req_APW_Server_startdate
                Case -1
                    SetAPW_state = Delay_Set
                    Exit Sub

                Case 0
                    fg_req_APW_Server_startdate = 1
                    Dim dtstart As DateTime = .DateTimePicker18.Value
                    Dim tmstart As DateTime = .DateTimePicker17.Value
                    Dim DateTimeStart As String
                    ' Uses the same 12-character stamp layout as the http start date: the last two
                    ' year digits, then month, day, hour, minute and second, two digits each.
                    DateTimeStart = String.Format("{0:0000}", dtstart.Year).Substring(2) & _
                                        (String.Format("{0:00}", dtstart.Month) & _
                                        String.Format("{0:00}", dtstart.Day) & _
                                        String.Format("{0:00}", tmstart.Hour) & _
                                        String.Format("{0:00}", tmstart.Minute) & _
                                        String.Format("{0:00}", tmstart.Second))
                    ' "RTGs;" takes the place of "RTGH;"; the stamp and the trailing ";1" are
                    ' built the same way.
                    ListBox_SerCmd.Items.Add("<000>" & "RTGs;" & DateTimeStart & ";1")
                    .Label5.Text = StringaTesto(4338)
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label17A_B.Text & "/" & .GroupBox15.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = DateTimeStart
                    ' old_data is "-" because no earlier start date is read back.
                    Info_Activity.old_data = "-"
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                           Info_Activity.computer, _
                                           Info_USER.login, _
                                           Info_Activity.category, _
                                           Info_Activity.remark, _
                                           Info_Activity.old_data, _
                                           Info_Activity.new_data)

                ' Case 2 logs the stamp still in Info_Activity under status text 4339.
                Case 2
                    fg_req_APW_Server_startdate = -1
                    SetAPW_state = Delay_Set
                    .Label5.Text = StringaTesto(4339)
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label17A_B.Text & "/" & .GroupBox15.Text
                    Info_Activity.remark = .Label5.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                           Info_Activity.computer, _
                                           Info_USER.login, _
                                           Info_Activity.category, _
                                           Info_Activity.remark, _
                                           Info_Activity.old_data, _
                                           Info_Activity.new_data)

                ' Case 3 equalises new_data and old_data, so the row shows no new start date.
                Case 3
                    fg_req_APW_Server_startdate = -1
                    SetAPW_state = Delay_Set
                    .Label5.Text = StringaTesto(4340)
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label17A_B.Text & "/" & .GroupBox15.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = Info_Activity.old_data
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                           Info_Activity.computer, _
                                           Info_USER.login, _
                                           Info_Activity.category, _
                                           Info_Activity.remark, _
                                           Info_Activity.old_data, _
                                           Info_Activity.new_data)
            End Select
        End With
    End Sub

    '--- Sezione Configurazione ---
    Private Sub SetAPW_Server_startstopdate()
        ' Follows the same protocol on fg_req_APW_Server_startstopdate with state value 66.
        Dim Delay_Set As Integer = 66

        With FormImposta_APW
            Select Case fg_req_APW_Server_startstopdate
                Case -1
                    SetAPW_state = Delay_Set
                    Exit Sub

                Case 0
                    fg_req_APW_Server_startstopdate = 1

                    ' The picker numbers do not follow start/stop order: 16 and 14 give the start
                    ' date and time, and 13 and 15 give the stop date and time.
                    Dim dtstart As DateTime = .DateTimePicker16.Value
                    Dim tmstart As DateTime = .DateTimePicker14.Value
                    Dim dtstop As DateTime = .DateTimePicker13.Value
                    Dim tmstop As DateTime = .DateTimePicker15.Value

                    Dim DateTimeStart As String
                    DateTimeStart = String.Format("{0:0000}", dtstart.Year).Substring(2) & _
                                        (String.Format("{0:00}", dtstart.Month) & _
                                        String.Format("{0:00}", dtstart.Day) & _
                                        String.Format("{0:00}", tmstart.Hour) & _
                                        String.Format("{0:00}", tmstart.Minute) & _
                                        String.Format("{0:00}", tmstart.Second))

                    Dim DateTimeStop As String
                    ' The stop stamp is built exactly like the start stamp, so the command always
                    ' carries two 12-character fields.
                    DateTimeStop = String.Format("{0:0000}", dtstop.Year).Substring(2) & _
                                        (String.Format("{0:00}", dtstop.Month) & _
                                        String.Format("{0:00}", dtstop.Day) & _
                                        String.Format("{0:00}", tmstop.Hour) & _
                                        String.Format("{0:00}", tmstop.Minute) & _
                                        String.Format("{0:00}", tmstop.Second))

                    ' Queued as "<000>UTGs;", then the start stamp, ";" and the stop stamp,
                    ' matching the UTGH layout of the http step.
                    ListBox_SerCmd.Items.Add("<000>" & "UTGs;" & DateTimeStart & ";" & DateTimeStop)
                    .Label5.Text = StringaTesto(4341)
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label17A_B.Text & "/" & .GroupBox14.Text
                    Info_Activity.remark = .Label5.Text
                    ' new_data keeps both stamps with the command's separator. old_data is "-"
                    ' because the previous window is not read.
                    Info_Activity.new_data = DateTimeStart & ";" & DateTimeStop
                    Info_Activity.old_data = "-"
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                           Info_Activity.computer, _
                                           Info_USER.login, _
                                           Info_Activity.category, _
                                           Info_Activity.remark, _
                                           Info_Activity.old_data, _
                                           Info_Activity.new_data)

                ' Case 2 logs the stamp pair left in Info_Activity with status text 4342.
                Case 2
                    fg_req_APW_Server_startstopdate = -1
                    SetAPW_state = Delay_Set
                    .Label5.Text = StringaTesto(4342)
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label17A_B.Text & "/" & .GroupBox14.Text
                    Info_Activity.remark = .Label5.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                           Info_Activity.computer, _
                                           Info_USER.login, _
                                           Info_Activity.category, _
                                           Info_Activity.remark, _
                                           Info_Activity.old_data, _
                                           Info_Activity.new_data)

                ' Case 3 copies old_data into new_data before logging, so the row records no
                ' change.
                Case 3
                    fg_req_APW_Server_startstopdate = -1
                    SetAPW_state = Delay_Set
                    .Label5.Text = StringaTesto(4343)
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label17A_B.Text & "/" & .GroupBox14.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = Info_Activity.old_data
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                           Info_Activity.computer, _
                                           Info_USER.login, _
                                           Info_Activity.category, _
                                           Info_Activity.remark, _
                                           Info_Activity.old_data, _
                                           Info_Activity.new_data)
            End Select
        End With
    End Sub

    '--- Sezione Configurazione ---
    Private Sub SetAPW_Server_test()
        ' Follows the same protocol on fg_req_APW_Server_test with state value 67, the highest in
        ' this group.
        Dim Delay_Set As Integer = 67

        With FormImposta_APW
            Select Case fg_req_APW_Server_test
                Case -1
                    SetAPW_state = Delay_Set
                    Exit Sub

                Case 0
                    fg_req_APW_Server_test = 1
                    ' A fixed command with no arguments; the text boxes below affect only the
                    ' audit row.
                    ListBox_SerCmd.Items.Add("<000>" & "DGswTEST")
                    .Label5.Text = StringaTesto(4344)
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label18A_B.Text
                    Info_Activity.remark = .Label5.Text
                    ' new_data pairs the Label110 caption with the TextBox24 text, joined by a
                    ' colon, and old_data is "-".
                    Info_Activity.new_data = .Label110.Text & ":" & .TextBox24.Text
                    Info_Activity.old_data = "-"
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                           Info_Activity.computer, _
                                           Info_USER.login, _
                                           Info_Activity.category, _
                                           Info_Activity.remark, _
                                           Info_Activity.old_data, _
                                           Info_Activity.new_data)

                Case 2
                    fg_req_APW_Server_test = -1
                    SetAPW_state = Delay_Set
                    .Label5.Text = StringaTesto(4345)
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label18A_B.Text
                    ' The remark appends the current Label107 text after ": ", so the log reflects
                    ' that label at the moment case 2 runs.
                    Info_Activity.remark = .Label5.Text & ": " & .Label107.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                           Info_Activity.computer, _
                                           Info_USER.login, _
                                           Info_Activity.category, _
                                           Info_Activity.remark, _
                                           Info_Activity.old_data, _
                                           Info_Activity.new_data)

                Case 3
                    fg_req_APW_Server_test = -1
                    SetAPW_state = Delay_Set
                    .Label5.Text = StringaTesto(4346)
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label18A_B.Text
                    Info_Activity.remark = .Label5.Text & ": " & .Label107.Text
                    ' Case 3 also appends Label107, then sets new_data equal to old_data before
                    ' logging.
                    Info_Activity.new_data = Info_Activity.old_data
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                           Info_Activity.computer, _
                                           Info_USER.login, _
                                           Info_Activity.category, _
                                           Info_Activity.remark, _
                                           Info_Activity.old_data, _
                                           Info_Activity.new_data)
            End Select
        End With
    End Sub


End Class
