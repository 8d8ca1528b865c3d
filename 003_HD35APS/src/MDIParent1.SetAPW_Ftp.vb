' Pushes FTP and email settings edited in FormImposta_APW to a device, one setting per step of the
' SetAPW_state sequence, and writes an audit row for each change through AddTo_AuditTrail_MySQL.
' Each method reads its own request flag. At 0 it queues a text command in ListBox_SerCmd, shows a
' status text in Label5, records old and new values in Info_Activity and sets the flag to 1. At 1
' no case matches, so the step waits until the flag becomes 2 or 3. Either value then logs again,
' sets the flag to -1 and moves SetAPW_state to the next step, while -1 itself just advances. The
' shared Info_Activity carries the values from the queuing call to the closing one.
Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles the FTP file destination step: queues DGFTPFILEDEST with the text of TextBox11 and
    ''' audits it against the stored value.
    ''' </summary>
    Private Sub setAPW_ftp_file_dest()
        ' Step number written to SetAPW_state when this setting is finished or skipped; the port
        ' step that follows uses 15.
        Dim stato_prossimo As Integer = 14


        With FormImposta_APW
            ' A flag of 1 falls through every case untouched, so repeated calls while waiting
            ' leave both the flag and SetAPW_state unchanged.
            Select Case fg_req_APW_ftp_file_dest
                ' A flag of -1 means nothing is pending for this setting, so the sequence moves on
                ' without queuing or logging.
                Case -1
                    SetAPW_state = stato_prossimo
                    Exit Sub
                Case 0
                    ' Set before anything else so the next call does not queue the command a
                    ' second time.
                    fg_req_APW_ftp_file_dest = 1
                    .Label5.Text = StringaTesto(2980)
                    ' The command is only appended to the list here; this method never writes to a
                    ' port, and no reply is read here.
                    ListBox_SerCmd.Items.Add("<000>DGFTPFILEDEST;" & .TextBox11.Text)

                    ' Audit category is the form title plus the group and field labels, so each
                    ' row names the screen field that changed.
                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Text & "/" & .Label3B.Text & "/" & .Label22.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = .TextBox11.Text
                    ' The previous value comes from the Info_AP record at index matr, which must
                    ' already be loaded for the selected device.
                    Info_Activity.old_data = Info_AP(matr).APW_ftp_file_dest
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                ' Closing log for outcome 2: Info_Activity is not rewritten apart from date,
                ' category and remark, so old and new data logged at flag 0 are repeated.
                Case 2
                    fg_req_APW_ftp_file_dest = -1

                    SetAPW_state = stato_prossimo
                    .Label5.Text = StringaTesto(2981)
                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Text & "/" & .Label3B.Text & "/" & .Label22.Text
                    Info_Activity.remark = .Label5.Text
                    ' The same old_data/new_data pair as the queuing row is written, now with the
                    ' outcome text as remark.
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                ' Outcome 3 also ends the step and advances the sequence, so the chain continues
                ' whichever outcome arrives.
                Case 3
                    fg_req_APW_ftp_file_dest = -1

                    SetAPW_state = stato_prossimo
                    .Label5.Text = StringaTesto(2982)

                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Text & "/" & .Label3B.Text & "/" & .Label22.Text
                    Info_Activity.remark = .Label5.Text
                    ' Copying old_data into new_data makes this row show the value as unchanged.
                    Info_Activity.new_data = Info_Activity.old_data
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            End Select
        End With

    End Sub

    ''' <summary>
    ''' FTP port step, identical in flow to the destination step but using TextBox12, Label23 and
    ''' the stored APW_ftp_port.
    ''' </summary>
    Private Sub setAPW_ftp_port()
        ' Follows step 14 and leads to the first email address step.
        Dim stato_prossimo As Integer = 15


        With FormImposta_APW
            Select Case fg_req_APW_ftp_port
                Case -1
                    SetAPW_state = stato_prossimo
                    Exit Sub
                Case 0
                    fg_req_APW_ftp_port = 1
                    .Label5.Text = StringaTesto(2983)
                    ' The port text is sent as typed; the shown code does no numeric check on it.
                    ListBox_SerCmd.Items.Add("<000>DGFTPPORT;" & .TextBox12.Text)

                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Text & "/" & .Label3B.Text & "/" & .Label23.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = .TextBox12.Text
                    ' Old port value for the audit row, read before any reply can change the
                    ' stored record.
                    Info_Activity.old_data = Info_AP(matr).APW_ftp_port
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                Case 2
                    fg_req_APW_ftp_port = -1

                    SetAPW_state = stato_prossimo
                    .Label5.Text = StringaTesto(2984)
                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Text & "/" & .Label3B.Text & "/" & .Label23.Text
                    Info_Activity.remark = .Label5.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                Case 3
                    fg_req_APW_ftp_port = -1

                    SetAPW_state = stato_prossimo
                    .Label5.Text = StringaTesto(2985)

                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Text & "/" & .Label3B.Text & "/" & .Label23.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = Info_Activity.old_data
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)


            End Select
        End With

    End Sub

    ''' <summary>
    ''' First email address step; the address index 0 is part of the command text, so the same
    ''' DGEMAIL command serves several slots.
    ''' </summary>
    Private Sub setAPW_email_0()
        Dim stato_prossimo As Integer = 16


        With FormImposta_APW
            Select Case fg_req_APW_email_0
                Case -1
                    SetAPW_state = stato_prossimo
                    Exit Sub
                Case 0
                    fg_req_APW_email_0 = 1
                    ' Command format is slot number, semicolon, address, for example a slot 0
                    ' entry becomes "<000>DGEMAIL;0;" followed by TextBox13's text.
                    ListBox_SerCmd.Items.Add("<000>DGEMAIL;0;" & .TextBox13.Text)
                    .Label5.Text = StringaTesto(2986)

                    Info_Activity.dateActivity = Now()
                    ' Email steps take their group label from Label29 instead of Label3B, with a
                    ' per-slot field label.
                    Info_Activity.category = .Text & "/" & .Label29.Text & "/" & .Label25.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = .TextBox13.Text
                    ' Old value comes from the slot-specific field APW_email_0, matching the slot
                    ' in the command.
                    Info_Activity.old_data = Info_AP(matr).APW_email_0
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                Case 2
                    fg_req_APW_email_0 = -1

                    SetAPW_state = stato_prossimo
                    .Label5.Text = StringaTesto(2987)
                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Text & "/" & .Label29.Text & "/" & .Label25.Text
                    Info_Activity.remark = .Label5.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                Case 3
                    fg_req_APW_email_0 = -1

                    SetAPW_state = stato_prossimo
                    .Label5.Text = StringaTesto(2988)

                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Text & "/" & .Label29.Text & "/" & .Label25.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = Info_Activity.old_data
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            End Select
        End With

    End Sub
    ''' <summary>
    ''' Second email slot: TextBox14, Label26 and APW_email_1 replace the slot 0 controls, and the
    ''' next step is 17.
    ''' </summary>
    Private Sub setAPW_email_1()
        Dim stato_prossimo As Integer = 17


        With FormImposta_APW
            Select Case fg_req_APW_email_1
                Case -1
                    SetAPW_state = stato_prossimo
                    Exit Sub
                Case 0
                    fg_req_APW_email_1 = 1
                    ' Slot index 1 in the command must stay aligned with the stored field
                    ' APW_email_1 used for the audit.
                    ListBox_SerCmd.Items.Add("<000>DGEMAIL;1;" & .TextBox14.Text)
                    .Label5.Text = StringaTesto(2989)

                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Text & "/" & .Label29.Text & "/" & .Label26.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = .TextBox14.Text
                    Info_Activity.old_data = Info_AP(matr).APW_email_1
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                Case 2
                    fg_req_APW_email_1 = -1

                    SetAPW_state = stato_prossimo
                    .Label5.Text = StringaTesto(2990)
                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Text & "/" & .Label29.Text & "/" & .Label26.Text
                    Info_Activity.remark = .Label5.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                Case 3
                    fg_req_APW_email_1 = -1

                    SetAPW_state = stato_prossimo
                    .Label5.Text = StringaTesto(2991)

                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Text & "/" & .Label29.Text & "/" & .Label26.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = Info_Activity.old_data
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            End Select
        End With

    End Sub
    ''' <summary>
    ''' Third email slot, using TextBox15, Label27 and APW_email_2, moving the sequence to step 18.
    ''' </summary>
    Private Sub setAPW_email_2()
        Dim stato_prossimo As Integer = 18


        With FormImposta_APW
            Select Case fg_req_APW_email_2
                Case -1
                    SetAPW_state = stato_prossimo
                    Exit Sub
                Case 0
                    fg_req_APW_email_2 = 1
                    ' Slot index 2 ties this command to APW_email_2 in the audit row.
                    ListBox_SerCmd.Items.Add("<000>DGEMAIL;2;" & .TextBox15.Text)
                    .Label5.Text = StringaTesto(2992)

                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Text & "/" & .Label29.Text & "/" & .Label27.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = .TextBox15.Text
                    Info_Activity.old_data = Info_AP(matr).APW_email_2
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                Case 2
                    fg_req_APW_email_2 = -1

                    SetAPW_state = stato_prossimo
                    .Label5.Text = StringaTesto(2993)
                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Text & "/" & .Label29.Text & "/" & .Label27.Text
                    Info_Activity.remark = .Label5.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                Case 3
                    fg_req_APW_email_2 = -1

                    SetAPW_state = stato_prossimo
                    .Label5.Text = StringaTesto(2994)

                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Text & "/" & .Label29.Text & "/" & .Label27.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = Info_Activity.old_data
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            End Select
        End With

    End Sub
    ''' <summary>
    ''' Fourth email slot, using TextBox16, Label28 and APW_email_3.
    ''' </summary>
    Private Sub setAPW_email_3()
        ' The next step jumps from 18 to 24, so the steps numbered between them are not reached
        ' from this chain.
        Dim stato_prossimo As Integer = 24


        With FormImposta_APW
            Select Case fg_req_APW_email_3
                Case -1
                    SetAPW_state = stato_prossimo
                    Exit Sub
                Case 0
                    fg_req_APW_email_3 = 1
                    ListBox_SerCmd.Items.Add("<000>DGEMAIL;3;" & .TextBox16.Text)
                    .Label5.Text = StringaTesto(2995)

                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Text & "/" & .Label29.Text & "/" & .Label28.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = .TextBox16.Text
                    Info_Activity.old_data = Info_AP(matr).APW_email_3
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                Case 2
                    fg_req_APW_email_3 = -1

                    SetAPW_state = stato_prossimo
                    .Label5.Text = StringaTesto(2996)
                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Text & "/" & .Label29.Text & "/" & .Label28.Text
                    Info_Activity.remark = .Label5.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                Case 3
                    fg_req_APW_email_3 = -1

                    SetAPW_state = stato_prossimo
                    .Label5.Text = StringaTesto(2997)

                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Text & "/" & .Label29.Text & "/" & .Label28.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = Info_Activity.old_data
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            End Select
        End With

    End Sub

    ''' <summary>
    ''' Periodic FTP enable step: builds the DGFP payload from the checkbox, the period combo and
    ''' ComboBox3, then audits the enable state as YES or NO text.
    ''' </summary>
    Private Sub setAPW_ftp_enable()
        Dim stato_prossimo As Integer = 25


        With FormImposta_APW
            Select Case fg_req_APW_ftp_enable
                Case -1
                    SetAPW_state = stato_prossimo
                    Exit Sub
                Case 0
                    fg_req_APW_ftp_enable = 1


                    Dim payload As String
                    ' Payload starts with the enable flag: "1;" when the periodic checkbox is
                    ' ticked, else "0;".
                    payload = "0;"
                    If .CheckBox_ftp_periodico.Checked Then
                        payload = "1;"
                    End If
                    ' Looks up the selected period text in ftp_period; the sent code is the array
                    ' index minus one, so the entry at index 1 is sent as 0 and index 0 as -1.
                    For ii = 0 To ftp_period.Length - 1
                        If ftp_period(ii) = .ComboBox_Periodo_ftp.Text Then
                            ' If no entry matches, nothing is appended and the payload has an
                            ' empty field, such as "1;;3".
                            payload += (ii - 1).ToString
                            Exit For
                        End If
                    Next
                    ' The last field is ComboBox3's position counted from 1: the first item gives
                    ' 1, and no selection (index -1) gives 0.
                    payload += ";" & (.ComboBox3.SelectedIndex + 1).ToString


                    ' Same DGFP command as the period step, so both steps send the full enable,
                    ' period and ComboBox3 triple whichever setting changed.
                    ListBox_SerCmd.Items.Add("<000>DGFP;" & payload)
                    .Label5.Text = StringaTesto(3016)

                    Info_Activity.dateActivity = Now()
                    ' Category ends with the checkbox caption, which also prefixes the YES/NO
                    ' texts below.
                    Info_Activity.category = .Text & "/" & .Label36.Text & "/" & .CheckBox_ftp_periodico.Text
                    Info_Activity.remark = .Label5.Text
                    ' Both values are cleared first so no leftover text from an earlier step can
                    ' reach this audit row.
                    Info_Activity.new_data = ""
                    Info_Activity.old_data = ""

                    If .CheckBox_ftp_periodico.Checked Then
                        Info_Activity.new_data = .CheckBox_ftp_periodico.Text & "=" & "YES"
                    Else
                        Info_Activity.new_data = .CheckBox_ftp_periodico.Text & "=" & "NO"
                    End If
                    ' Stored status "0" is shown as NO; any other stored value, including an empty
                    ' string, is shown as YES.
                    If Info_AP(matr).APW_ftpstatus = "0" Then
                        Info_Activity.old_data = .CheckBox_ftp_periodico.Text & "=" & "NO"
                    Else
                        Info_Activity.old_data = .CheckBox_ftp_periodico.Text & "=" & "YES"
                    End If
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)


                ' Closing logs for this step reuse the YES/NO pair built at flag 0.
                Case 2
                    fg_req_APW_ftp_enable = -1

                    SetAPW_state = stato_prossimo
                    .Label5.Text = StringaTesto(3017)
                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Text & "/" & .Label36.Text & "/" & .CheckBox_ftp_periodico.Text
                    Info_Activity.remark = .Label5.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                ' Outcome 3 records the stored YES/NO text as both old and new.
                Case 3
                    fg_req_APW_ftp_enable = -1

                    SetAPW_state = stato_prossimo
                    .Label5.Text = StringaTesto(3018)

                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Text & "/" & .Label36.Text & "/" & .CheckBox_ftp_periodico.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = Info_Activity.old_data
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)


            End Select
        End With

    End Sub

    ''' <summary>
    ''' FTP period step; it queues the same DGFP payload as the enable step but audits the period
    ''' text instead of the enable state.
    ''' </summary>
    Private Sub setAPW_ftp_period()
        Dim stato_prossimo As Integer = 26


        With FormImposta_APW
            Select Case fg_req_APW_ftp_period
                Case -1
                    SetAPW_state = stato_prossimo
                    Exit Sub
                Case 0
                    fg_req_APW_ftp_period = 1

                    Dim payload As String
                    ' Built exactly as in the enable step, so the two payload blocks must be kept
                    ' in step if the format changes.
                    payload = "0;"
                    If .CheckBox_ftp_periodico.Checked Then
                        payload = "1;"
                    End If
                    For ii = 0 To ftp_period.Length - 1
                        If ftp_period(ii) = .ComboBox_Periodo_ftp.Text Then
                            payload += (ii - 1).ToString
                            Exit For
                        End If
                    Next
                    payload += ";" & (.ComboBox3.SelectedIndex + 1).ToString

                    ListBox_SerCmd.Items.Add("<000>DGFP;" & payload)
                    .Label5.Text = StringaTesto(3013)

                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Text & "/" & .Label36.Text & "/" & .Label57.Text
                    Info_Activity.remark = .Label5.Text
                    ' New value is the combo text as shown, not the numeric code placed in the
                    ' payload.
                    Info_Activity.new_data = .ComboBox_Periodo_ftp.Text
                    ' Reverses the payload mapping: a stored period code n is shown as
                    ' ftp_period(n + 1), so code 0 reads the entry at index 1. The stored code
                    ' must be numeric for CInt and within the array once shifted.
                    Info_Activity.old_data = ftp_period(CInt(Info_AP(matr).APW_ftpperiod) + 1)
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                ' Logs the period texts from flag 0 again with the outcome remark.
                Case 2
                    fg_req_APW_ftp_period = -1

                    SetAPW_state = stato_prossimo
                    .Label5.Text = StringaTesto(3014)
                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Text & "/" & .Label36.Text & "/" & .Label57.Text
                    Info_Activity.remark = .Label5.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                ' Outcome 3 leaves the old period text as both values in the audit row.
                Case 3
                    fg_req_APW_ftp_period = -1

                    SetAPW_state = stato_prossimo
                    .Label5.Text = StringaTesto(3015)

                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Text & "/" & .Label36.Text & "/" & .Label57.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = Info_Activity.old_data
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            End Select
        End With

    End Sub

    ''' <summary>
    ''' FTP start time step: sends a date and time string with RTGF and, unlike the other steps, has
    ''' no stored value to compare against.
    ''' </summary>
    Private Sub SetAPW_ftp_startdate()

        ' Last step number set in this file.
        Dim stato_prossimo As Integer = 27

        With FormImposta_APW
            Select Case fg_req_APW_ftp_startdate
                Case -1
                    SetAPW_state = stato_prossimo
                    Exit Sub
                Case 0
                    fg_req_APW_ftp_startdate = 1

                    ' The date part is taken from the first picker and the time part from the
                    ' second, so the time of day in the first picker is ignored.
                    Dim dataPc As DateTime = .DateTimePicker_init_1.Value
                    Dim dataRes As DateTime = .DateTimePicker_init_2.Value

                    ' Produces twelve digits YYMMDDhhmmss: the year is padded to four digits and
                    ' its first two dropped, and every other part is padded to two, so month 3
                    ' becomes "03" and hour 9 becomes "09".
                    Dim payload As String = String.Format("{0:0000}", dataPc.Year).Substring(2) & String.Format("{0:00}", dataPc.Month) & String.Format("{0:00}", dataPc.Day) & String.Format("{0:00}", dataRes.Hour) & String.Format("{0:00}", dataRes.Minute) & String.Format("{0:00}", dataRes.Second)

                    ' The trailing ";1" is a fixed field sent with every start time command.
                    ListBox_SerCmd.Items.Add("<000>RTGF;" & payload & ";1")
                    .Label5.Text = StringaTesto(3019)

                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Text & "/" & .Label36.Text & "/" & .GroupBox_ftp_startTime.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = payload
                    ' A dash stands for the previous value, since no stored start time is read
                    ' here.
                    Info_Activity.old_data = "-"
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                ' Reuses the payload and dash logged at flag 0, as new_data and old_data are not
                ' touched in this case.
                Case 2
                    fg_req_APW_ftp_startdate = -1

                    SetAPW_state = stato_prossimo
                    .Label5.Text = StringaTesto(3020)

                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Text & "/" & .Label36.Text & "/" & .GroupBox_ftp_startTime.Text
                    Info_Activity.remark = .Label5.Text

                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                ' Copying old_data here makes the row show the dash as both old and new values.
                Case 3
                    fg_req_APW_ftp_startdate = -1

                    SetAPW_state = stato_prossimo
                    .Label5.Text = StringaTesto(3021)

                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Text & "/" & .Label36.Text & "/" & .GroupBox_ftp_startTime.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = Info_Activity.old_data
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            End Select
        End With
    End Sub

End Class
