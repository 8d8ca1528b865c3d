' Pushes e-mail, FTP-test and language settings to a connected unit by queuing text commands in
' ListBox_SerCmd, and records each step in the MySQL audit trail through AddTo_AuditTrail_MySQL.
' Each Sub reads its own request flag. At 0 it builds the command from FormImposta_APW controls,
' queues it and moves the flag to 1. At 2 or 3 it treats the reply as success or failure, returns
' the flag to -1, and shows and logs the outcome through Label5. A flag of 1 matches no Case, so
' the Sub does nothing while the reply is pending, and -1 only writes a fixed index into the
' shared SetAPW_state. The shared Info_Activity record carries the old and new values from the
' queuing call to the outcome call, and Info_AP(matr) supplies the unit's previously known values
' used as old data.
Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

#Region "AP.....Write settings"
    ''' <summary>
    ''' Queues the same DGEP command as setAPW_email_period, because the command always carries the
    ''' enable flag, the period position and the ComboBox2 value together. This step differs only in
    ''' logging the CheckBox2 change, and it writes index 29 into SetAPW_state.
    ''' </summary>
    Private Sub SetAPW_email_enable()
        'Procedura di scrittura AP
        Dim SetAPW_index As Integer = 29
        With FormImposta_APW
            ' Only -1, 0, 2 and 3 are handled. The value 1, set once the command is queued,
            ' matches no Case, so repeated calls change nothing until the flag becomes 2 or 3.
            Select Case fg_req_APW_email_enable
                Case -1 'inattivo
                    ' Idle: no command is queued and nothing is logged; only this step's index is
                    ' stored in the shared SetAPW_state.
                    SetAPW_state = SetAPW_index
                Case 0 'attivo e ancora non accodato per poter essere processato
                    ' The flag moves to 1 before anything else, so the next call falls through the
                    ' Select instead of queuing a second copy of the command.
                    fg_req_APW_email_enable = 1

                    ' The first field is the enable flag: "1;" when CheckBox2 is ticked, otherwise
                    ' it stays "0;".
                    Dim s As String = "0;"
                    If .CheckBox2.Checked = True Then s = "1;"

                    ' The period field is the matching position in ftp_period minus one. For
                    ' example, a ComboBox1 text equal to ftp_period(3) appends "2", and a match at
                    ' position 0 appends "-1". If nothing matches, nothing is appended, leaving
                    ' that field empty, as in "1;;1".
                    For i As Integer = 0 To ftp_period.Length - 1
                        If (ftp_period(i) = .ComboBox1.Text) Then s = s & (i - 1).ToString : Exit For
                    Next
                    ' The third field is ComboBox2's zero-based selection plus one, so the first
                    ' entry sends 1 and no selection (-1) sends 0. For example, ticked, a period
                    ' at ftp_period(3) and the first ComboBox2 entry produce "1;2;1".
                    s = s & ";" & (.ComboBox2.SelectedIndex + 1).ToString
                    ' The command is only added to the ListBox_SerCmd queue here; the outcome
                    ' comes back later as flag value 2 or 3.
                    ListBox_SerCmd.Items.Add("<000>DGEP;" & s)
                    .Label5.Text = StringaTesto(3028) 'Richiesta comando Set nuovo periodo invio email inviata all'unità
                    '-------------------- Register in Activity Logger -----------------------------------
                    Info_Activity.dateActivity = Now
                    ' The category is a path built from the form caption, the Label87 caption and
                    ' the CheckBox2 caption, and the outcome branches repeat it the same way.
                    Info_Activity.category = .Text & "/" & .Label87.Text & "/" & .CheckBox2.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = "" : Info_Activity.old_data = ""
                    If .CheckBox2.Checked = True Then Info_Activity.new_data = .CheckBox2.Text & "=YES" Else Info_Activity.new_data = .CheckBox2.Text & "=NO"
                    ' The old value comes from the unit's last known status in Info_AP(matr): the
                    ' string "0" is logged as NO and any other string as YES.
                    If Info_AP(matr).APW_emailstatus = "0" Then Info_Activity.old_data = .CheckBox2.Text & "=NO" Else Info_Activity.old_data = .CheckBox2.Text & "=YES"
                    ' This entry is written at queue time, before the unit has answered, so each
                    ' request produces one log entry when sent and a second one with the outcome.
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 2 'completato con successo
                    ' Returning to -1 makes the step idle again, so a new request can start by
                    ' setting the flag to 0.
                    fg_req_APW_email_enable = -1
                    SetAPW_state = SetAPW_index
                    .Label5.Text = StringaTesto(3029)  'Set nuovo periodo invio email effettuato con successo
                    '-------------------- Register in Activity Logger -----------------------------------
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label87.Text & "/" & .CheckBox2.Text
                    Info_Activity.remark = .Label5.Text
                    ' old_data and new_data are not set in this branch. The entry reuses what
                    ' Info_Activity holds, which is the pair stored at queue time unless another
                    ' step rewrote it in between.
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 3 'fallito
                    fg_req_APW_email_enable = -1
                    SetAPW_state = SetAPW_index
                    .Label5.Text = StringaTesto(3030)  'Set nuovo periodo invio email fallito
                    '-------------------- Register in Activity Logger -----------------------------------
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label87.Text & "/" & .CheckBox2.Text
                    Info_Activity.remark = .Label5.Text
                    ' On failure, the new value is replaced by the old one, so the log shows that
                    ' no change took effect.
                    Info_Activity.new_data = Info_Activity.old_data
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)


            End Select
        End With
    End Sub

    ''' <summary>
    ''' Queues the same DGEP command as SetAPW_email_enable from the same three controls, but logs
    ''' the period change under the Label62 caption. It writes index 30 into SetAPW_state.
    ''' </summary>
    Private Sub setAPW_email_period()
        'Procedura di scrittura AP
        Dim SetAPW_index As Integer = 30
        With FormImposta_APW
            Select Case fg_req_APW_email_period
                Case -1 'inattivo
                    SetAPW_state = SetAPW_index
                Case 0 'attivo e ancora non accodato per poter essere processato
                    fg_req_APW_email_period = 1

                    Dim s As String = "0;"
                    If .CheckBox2.Checked = True Then s = "1;"

                    ' This is the same minus-one lookup as in SetAPW_email_enable. It must stay in
                    ' step with the plus-one used when the old period is read back below.
                    For i As Integer = 0 To ftp_period.Length - 1
                        If (ftp_period(i) = .ComboBox1.Text) Then s = s & (i - 1).ToString : Exit For
                    Next
                    s = s & ";" & (.ComboBox2.SelectedIndex + 1).ToString
                    ListBox_SerCmd.Items.Add("<000>DGEP;" & s)
                    .Label5.Text = StringaTesto(3025) 'Richiesta comando Set nuovo periodo invio email inviata all'unità

                    '-------------------- Register in Activity Logger -----------------------------------
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label87.Text & "/" & .Label62.Text
                    Info_Activity.remark = .Label5.Text
                    ' The new value is logged as the ComboBox1 text rather than the numeric field
                    ' actually sent.
                    Info_Activity.new_data = .ComboBox1.Text
                    ' This is the inverse of the minus-one mapping: a stored period of "2" reads
                    ' ftp_period(3). CInt throws on a non-numeric stored string, and a result
                    ' outside the array throws IndexOutOfRangeException, in either case after the
                    ' command has already been queued.
                    Info_Activity.old_data = ftp_period(CInt(Info_AP(matr).APW_emailperiod) + 1)
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)


                Case 2 'completato con successo
                    fg_req_APW_email_period = -1
                    SetAPW_state = SetAPW_index
                    .Label5.Text = StringaTesto(3026)  'Set nuovo periodo invio email effettuato con successo
                    '-------------------- Register in Activity Logger -----------------------------------
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label87.Text & "/" & .Label62.Text
                    Info_Activity.remark = .Label5.Text
                    ' As in the other success branches, the entry logs the old/new pair stored
                    ' when the command was queued.
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 3 'fallito
                    fg_req_APW_email_period = -1
                    SetAPW_state = SetAPW_index
                    .Label5.Text = StringaTesto(3027)  'Set nuovo periodo invio email fallito
                    '-------------------- Register in Activity Logger -----------------------------------
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label87.Text & "/" & .Label62.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = Info_Activity.old_data
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            End Select
        End With
    End Sub

    ''' <summary>
    ''' Sets only the start of e-mail transfer, taking the date part from DateTimePicker6 and the
    ''' time of day from DateTimePicker5, then queuing RTGE with a trailing field fixed at 1. It
    ''' writes index 31 into SetAPW_state.
    ''' </summary>
    Private Sub setAPW_email_startdate()
        'Procedura di scrittura AP
        Dim SetAPW_index As Integer = 31
        With FormImposta_APW
            Select Case fg_req_APW_email_startdate
                Case -1 'inattivo
                    SetAPW_state = SetAPW_index
                Case 0 'attivo e ancora non accodato per poter essere processato
                    fg_req_APW_email_startdate = 1

                    '---------- converte la data in ore e minuti in stringa -----------------------------
                    Dim d As Date = .DateTimePicker6.Value
                    Dim t As Date = .DateTimePicker5.Value
                    ' Builds a 12-digit yyMMddHHmmss stamp. The {0:0000} format pads the year to
                    ' four digits so that Substring(2) always keeps the last two; for example,
                    ' year 5 becomes "0005" and then "05", and month 3 becomes "03".
                    Dim tmp As String = String.Format("{0:0000}", d.Year).Substring(2) & _
                                        String.Format("{0:00}", d.Month) & _
                                        String.Format("{0:00}", d.Day) & _
                                        String.Format("{0:00}", t.Hour) & _
                                        String.Format("{0:00}", t.Minute) & _
                                        String.Format("{0:00}", t.Second)
                    ' The stamp and the fixed 1 are separated by semicolons, like the fields of
                    ' the other commands.
                    ListBox_SerCmd.Items.Add("<000>RTGE;" & tmp & ";1")
                    .Label5.Text = StringaTesto(3031) 'Richiesta comando Set data inizio trasferimento email inviato all'unità

                    '-------------------- Register in Activity Logger -----------------------------------
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label87.Text & "/" & .GroupBox3.Text
                    Info_Activity.remark = .Label5.Text
                    ' The log stores the raw 12-digit stamp, not the picker's formatted text.
                    Info_Activity.new_data = tmp
                    ' The previous start date is not kept in Info_AP, so the old value is logged
                    ' as a dash.
                    Info_Activity.old_data = "-"
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 2 'completato con successo
                    fg_req_APW_email_startdate = -1
                    SetAPW_state = SetAPW_index
                    .Label5.Text = StringaTesto(3032)  'Set data inizio trasferimento email
                    '-------------------- Register in Activity Logger -----------------------------------
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label87.Text & "/" & .GroupBox3.Text
                    Info_Activity.remark = .Label5.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 3 'fallito
                    fg_req_APW_email_startdate = -1
                    SetAPW_state = SetAPW_index
                    .Label5.Text = StringaTesto(3033)  'Set data inizio trasferimento email fallito
                    '-------------------- Register in Activity Logger -----------------------------------
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label87.Text & "/" & .GroupBox3.Text
                    Info_Activity.remark = .Label5.Text
                    ' Failure copies the dash into new_data, so both logged fields read "-".
                    Info_Activity.new_data = Info_Activity.old_data
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            End Select
        End With
    End Sub

    ''' <summary>
    ''' Queues start and stop of e-mail transfer in one UTGE command. Each stamp combines the date
    ''' of one picker with the time of another, in the same format as setAPW_email_startdate. It
    ''' writes index 33 into SetAPW_state.
    ''' </summary>
    Private Sub setAPW_email_startstopdate()
        'Procedura di scrittura AP
        Dim SetAPW_index As Integer = 33
        With FormImposta_APW
            Select Case fg_req_APW_email_startstopdate
                Case -1 'inattivo
                    SetAPW_state = SetAPW_index
                Case 0 'attivo e ancora non accodato per poter essere processato
                    fg_req_APW_email_startstopdate = 1

                    '---------- converte la data in ore e minuti in stringa -----------------------------
                    Dim d As Date 'date
                    Dim t As Date 'time
                    ' The start stamp takes its date from DateTimePicker4 and its time from
                    ' DateTimePicker2.
                    d = .DateTimePicker4.Value
                    t = .DateTimePicker2.Value
                    Dim tmp1 As String = String.Format("{0:0000}", d.Year).Substring(2) & _
                                           String.Format("{0:00}", d.Month) & _
                                           String.Format("{0:00}", d.Day) & _
                                           String.Format("{0:00}", t.Hour) & _
                                           String.Format("{0:00}", t.Minute) & _
                                           String.Format("{0:00}", t.Second)

                    ' d and t are reused for the stop stamp, with the date from DateTimePicker1
                    ' and the time from DateTimePicker3; tmp1 is already built, so reassigning
                    ' them does not affect it.
                    d = .DateTimePicker1.Value
                    t = .DateTimePicker3.Value
                    Dim tmp2 As String = String.Format("{0:0000}", d.Year).Substring(2) & _
                                           String.Format("{0:00}", d.Month) & _
                                           String.Format("{0:00}", d.Day) & _
                                           String.Format("{0:00}", t.Hour) & _
                                           String.Format("{0:00}", t.Minute) & _
                                           String.Format("{0:00}", t.Second)

                    ' The fields are the start stamp and then the stop stamp, in the same order as
                    ' the new_data logged below.
                    ListBox_SerCmd.Items.Add("<000>UTGE;" & tmp1 & ";" & tmp2)
                    .Label5.Text = StringaTesto(3034) 'Richiesta comando Set data inizio e fine trasferimento email inviato all'unità

                    '-------------------- Register in Activity Logger -----------------------------------
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label87.Text & "/" & .GroupBox2.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = tmp1 & ";" & tmp2
                    ' Neither previous stamp is kept, so old_data is a dash and a failure logs a
                    ' dash for both.
                    Info_Activity.old_data = "-"
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)


                Case 2 'completato con successo
                    fg_req_APW_email_startstopdate = -1
                    SetAPW_state = SetAPW_index
                    .Label5.Text = StringaTesto(3035)  'Set data inizio e fine trasferimento email effettuato con successo
                    '-------------------- Register in Activity Logger -----------------------------------
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label87.Text & "/" & .GroupBox2.Text
                    Info_Activity.remark = .Label5.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 3 'fallito
                    fg_req_APW_email_startstopdate = -1
                    SetAPW_state = SetAPW_index
                    .Label5.Text = StringaTesto(3036)  'Set  data inizio e fine trasferimento email fallito
                    '-------------------- Register in Activity Logger -----------------------------------
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label87.Text & "/" & .GroupBox2.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = Info_Activity.old_data
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            End Select
        End With
    End Sub

    ''' <summary>
    ''' Asks the unit to run an e-mail test, using a command with no parameters. Unlike the setting
    ''' steps, success and failure write 99 into SetAPW_state instead of this step's index 34.
    ''' </summary>
    Private Sub setAPW_email_test()
        'Procedura di scrittura AP
        Dim SetAPW_index As Integer = 34
        With FormImposta_APW
            Select Case fg_req_APW_email_test
                Case -1 'inattivo
                    SetAPW_state = SetAPW_index
                Case 0 'attivo e ancora non accodato per poter essere processato
                    fg_req_APW_email_test = 1
                    ListBox_SerCmd.Items.Add("<000>DGEMAILTEST")
                    .Label5.Text = StringaTesto(3040) 'Richiesta comando test email inviato all'unità
                    '-------------------- Register in Activity Logger -----------------------------------
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label67.Text
                    Info_Activity.remark = .Label5.Text
                    ' new_data lists the four values shown in Label82 to Label85 under the Label58
                    ' caption, numbered 1) to 4) and separated by semicolons, so the log records
                    ' the settings the test used.
                    Info_Activity.new_data = .Label58.Text & ":"
                    Info_Activity.new_data += " 1) " & .Label82.Text & ";"
                    Info_Activity.new_data += " 2) " & .Label83.Text & ";"
                    Info_Activity.new_data += " 3) " & .Label84.Text & ";"
                    Info_Activity.new_data += " 4) " & .Label85.Text
                    Info_Activity.old_data = "-"
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 2 'completato con successo
                    fg_req_APW_email_test = -1
                    ' The value is 99 rather than SetAPW_index in both outcome branches of this
                    ' step.
                    SetAPW_state = 99
                    .Label5.Text = StringaTesto(3041)  'Test email effettuato con successo
                    '-------------------- Register in Activity Logger -----------------------------------
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label67.Text
                    ' The remark appends the text of Label95 to the outcome message, while old/new
                    ' data stay as stored at queue time.
                    Info_Activity.remark = .Label5.Text & ": " & .Label95.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 3 'fallito
                    fg_req_APW_email_test = -1
                    SetAPW_state = 99
                    .Label5.Text = StringaTesto(3042)  'Test email fallito
                    '-------------------- Register in Activity Logger -----------------------------------
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label67.Text
                    Info_Activity.remark = .Label5.Text & ": " & .Label95.Text
                    ' Both fields are set to a dash here, unlike the setting steps, which copy
                    ' old_data into new_data on failure.
                    Info_Activity.new_data = "-"
                    Info_Activity.old_data = "-"
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            End Select
        End With
    End Sub

    ''' <summary>
    ''' The FTP counterpart of setAPW_email_test: DGFTPTEST has no parameters, both outcomes write
    ''' 99 into SetAPW_state, and the remark appends Label98's text. Its own index is 35.
    ''' </summary>
    Private Sub SetAPW_ftp_test()
        'Procedura di scrittura AP
        Dim SetAPW_index As Integer = 35
        With FormImposta_APW
            Select Case fg_req_APW_ftp_test
                Case -1 'inattivo
                    SetAPW_state = SetAPW_index
                Case 0 'attivo e ancora non accodato per poter essere processato
                    fg_req_APW_ftp_test = 1
                    ListBox_SerCmd.Items.Add("<000>DGFTPTEST")
                    .Label5.Text = StringaTesto(3043) 'Richiesta comando test ftp inviato all'unità

                    '-------------------- Register in Activity Logger -----------------------------------
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label68.Text
                    Info_Activity.remark = .Label5.Text
                    ' new_data pairs the Label59 caption with the TextBox28 value as it was when
                    ' the test was queued.
                    Info_Activity.new_data = .Label59.Text & ":" & .TextBox28.Text
                    Info_Activity.old_data = "-"
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 2 'completato con successo
                    fg_req_APW_ftp_test = -1
                    SetAPW_state = 99
                    .Label5.Text = StringaTesto(3044)    'Test ftp effettuato con successo
                    '-------------------- Register in Activity Logger -----------------------------------
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label68.Text
                    Info_Activity.remark = .Label5.Text & ": " & .Label98.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 3 'fallito
                    fg_req_APW_ftp_test = -1
                    SetAPW_state = 99
                    .Label5.Text = StringaTesto(3045)    'Test ftp fallito
                    '-------------------- Register in Activity Logger -----------------------------------
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label68.Text
                    Info_Activity.remark = .Label5.Text & ": " & .Label98.Text
                    ' old_data is the dash stored at queue time, so a failure logs "-" for both
                    ' fields.
                    Info_Activity.new_data = Info_Activity.old_data
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            End Select
        End With
    End Sub

    ''' <summary>
    ''' Sends the language as the zero-based SelectedIndex of ComboBox_Lingue_APW, so with nothing
    ''' selected, SelectedIndex is -1 and "-1" is sent. It writes index 36 into SetAPW_state.
    ''' </summary>
    Private Sub setAPW_language()
        'Procedura di scrittura AP
        Dim SetAPW_index As Integer = 36
        With FormImposta_APW
            Select Case fg_req_APW_language
                Case -1 'inattivo
                    SetAPW_state = SetAPW_index
                Case 0 'attivo e ancora non accodato per poter essere processato
                    fg_req_APW_language = 1
                    ListBox_SerCmd.Items.Add("<000>DGLA;" & .ComboBox_Lingue_APW.SelectedIndex.ToString)
                    .Label5.Text = StringaTesto(3140) 'Richiesta comando lingua inviato all'unità
                    '-------------------- Register in Activity Logger -----------------------------------
                    Info_Activity.dateActivity = Now
                    ' This category uses the Label5AX and Label88 captions, unlike the e-mail
                    ' steps, which use Label87.
                    Info_Activity.category = .Text & "/" & .Label5AX.Text & "/" & .Label88.Text
                    Info_Activity.remark = .Label5.Text
                    ' The new value is logged as the combo's display text, while the command
                    ' carries only its index.
                    Info_Activity.new_data = .ComboBox_Lingue_APW.Text
                    ' A stored "0" is logged as English and any other stored value as Italian,
                    ' whatever entries the combo list holds.
                    If Info_AP(matr).APW_language = "0" Then Info_Activity.old_data = "English" Else Info_Activity.old_data = "Italian"
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 2 'completato con successo
                    fg_req_APW_language = -1
                    SetAPW_state = SetAPW_index
                    .Label5.Text = StringaTesto(3141)   'Set lingua effettuato con successo
                    '-------------------- Register in Activity Logger -----------------------------------
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label5AX.Text & "/" & .Label88.Text
                    Info_Activity.remark = .Label5.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 3 'fallito
                    fg_req_APW_language = -1
                    SetAPW_state = SetAPW_index
                    .Label5.Text = StringaTesto(3142)   'Set lingua fallito
                    '-------------------- Register in Activity Logger -----------------------------------
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label5AX.Text & "/" & .Label88.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = Info_Activity.old_data
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)


            End Select
        End With
    End Sub

    ''' <summary>
    ''' Queues DAP with both alarm e-mail flags from CheckBox3 and CheckBox4, so this step and
    ''' setAPW_email_al_rf queue identical text; this one audits only the CheckBox3 change. It
    ''' writes index 37 into SetAPW_state.
    ''' </summary>
    Private Sub setAPW_email_al_meas()
        'Procedura di scrittura AP
        Dim SetAPW_index As Integer = 37
        With FormImposta_APW
            Select Case fg_req_APW_email_al_meas
                Case -1 'inattivo
                    SetAPW_state = SetAPW_index
                Case 0 'attivo e ancora non accodato per poter essere processato
                    fg_req_APW_email_al_meas = 1
                    Dim s_param As String = "0"
                    If .CheckBox3.Checked = True Then s_param = "1"
                    Dim s_param1 As String = "0"
                    If .CheckBox4.Checked = True Then s_param1 = "1"

                    ' After the fixed "4;0;" come the CheckBox3 flag and the CheckBox4 flag, each
                    ' 1 or 0, followed by four empty fields. For example, only CheckBox4 ticked
                    ' gives "<000>DAP;4;0;0;1;;;;".
                    ListBox_SerCmd.Items.Add("<000>DAP;4;0;" & s_param & ";" & s_param1 & ";;;;")
                    .Label5.Text = StringaTesto(3053) 'Richiesta comando enable email alarm meas e rf inviato all'unità
                    '-------------------- Register in Activity Logger -----------------------------------
                    Info_Activity.new_data = "" : Info_Activity.old_data = ""
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label29.Text & "/" & .CheckBox3.Text
                    Info_Activity.remark = .Label5.Text
                    If .CheckBox3.Checked = True Then Info_Activity.new_data = .CheckBox3.Text & "=YES" Else Info_Activity.new_data = .CheckBox3.Text & "=NO"
                    ' The old value comes from the Boolean en_email_al_meas in Info_AP(matr),
                    ' whereas the other steps compare stored strings.
                    If Info_AP(matr).en_email_al_meas = True Then Info_Activity.old_data = .CheckBox3.Text & "=YES" Else Info_Activity.old_data = .CheckBox3.Text & "=NO"
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 2 'completato con successo
                    fg_req_APW_email_al_meas = -1
                    SetAPW_state = SetAPW_index
                    .Label5.Text = StringaTesto(3054)   'Email alarm meas enabled
                    '-------------------- Register in Activity Logger -----------------------------------
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label29.Text & "/" & .CheckBox3.Text
                    Info_Activity.remark = .Label5.Text
                    ' As elsewhere, the entry reuses the YES/NO pair stored at queue time.
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 3 'fallito
                    fg_req_APW_email_al_meas = -1
                    SetAPW_state = SetAPW_index
                    .Label5.Text = StringaTesto(3055)   'Enable email alarm meas e rf fallita
                    '-------------------- Register in Activity Logger -----------------------------------
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label29.Text & "/" & .CheckBox3.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = Info_Activity.old_data
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            End Select
        End With
    End Sub

    ''' <summary>
    ''' Queues the same DAP command as setAPW_email_al_meas, still carrying both checkboxes, but
    ''' audits it under the CheckBox4 caption. It writes index 38 into SetAPW_state.
    ''' </summary>
    Private Sub setAPW_email_al_rf()
        'Procedura di scrittura AP
        Dim SetAPW_index As Integer = 38
        With FormImposta_APW
            Select Case fg_req_APW_email_al_rf
                Case -1 'inattivo
                    SetAPW_state = SetAPW_index
                Case 0 'attivo e ancora non accodato per poter essere processato
                    fg_req_APW_email_al_rf = 1
                    Dim s_param As String = "0"
                    If .CheckBox3.Checked = True Then s_param = "1"
                    Dim s_param1 As String = "0"
                    If .CheckBox4.Checked = True Then s_param1 = "1"

                    ListBox_SerCmd.Items.Add("<000>DAP;4;0;" & s_param & ";" & s_param1 & ";;;;")
                    .Label5.Text = StringaTesto(3056) 'Richiesta comando enable email alarm meas e rf inviato all'unità
                    '-------------------- Register in Activity Logger -----------------------------------
                    Info_Activity.new_data = "" : Info_Activity.old_data = ""
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label29.Text & "/" & .CheckBox4.Text
                    Info_Activity.remark = .Label5.Text
                    If .CheckBox4.Checked = True Then Info_Activity.new_data = .CheckBox4.Text & "=YES" Else Info_Activity.new_data = .CheckBox4.Text & "=NO"
                    ' The old value is read from the Boolean en_email_al_rf, so a unit record not
                    ' yet loaded would log its default False as NO.
                    If Info_AP(matr).en_email_al_rf = True Then Info_Activity.old_data = .CheckBox4.Text & "=YES" Else Info_Activity.old_data = .CheckBox4.Text & "=NO"
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 2 'completato con successo
                    fg_req_APW_email_al_rf = -1
                    SetAPW_state = SetAPW_index
                    .Label5.Text = StringaTesto(3057)   'Email alarm meas e rf enabled
                    '-------------------- Register in Activity Logger -----------------------------------
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label29.Text & "/" & .CheckBox4.Text
                    Info_Activity.remark = .Label5.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 3 'fallito
                    fg_req_APW_email_al_rf = -1
                    SetAPW_state = SetAPW_index
                    .Label5.Text = StringaTesto(3058)   'Enable email alarm meas e rf fallita
                    '-------------------- Register in Activity Logger -----------------------------------
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label29.Text & "/" & .CheckBox4.Text
                    Info_Activity.remark = .Label5.Text
                    ' Failure logs the prior YES/NO state as both the old and the new value.
                    Info_Activity.new_data = Info_Activity.old_data
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            End Select
        End With
    End Sub


#End Region

End Class
