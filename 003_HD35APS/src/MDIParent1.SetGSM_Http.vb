' Sends GSM settings from FormImposta_GSM as text commands and records each one in the MySQL audit
' trail. The settings are the HTTP port, absolute link, periodic enable, start and start/stop
' times, HTTP and SMS tests, and the email schedule. Each Sub is a small state machine driven by
' its own fg_req_ flag: at 0 it builds a command from the form's controls, appends it to
' ListBox_SerCmd, sets the flag to 1 and writes an audit row. At 2 (timeout) or 3 (refused) it
' writes a status text, logs again, sets the flag to -1 and stores its step number in
' SetGSM_state. All handlers share the Info_Activity record, and the timeout rows reuse the old
' and new values left there by the send branch, so the send branch must run first for those rows
' to be right. A flag of 1, or any value not listed, matches no Case, so calls made while a reply
' is pending do nothing.
Imports System.Drawing.Printing
Imports MySql.Data.MySqlClient
Imports System.ComponentModel
Imports System.IO.Ports
Imports System.Threading
Imports iTextSharp
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports MimeKit


Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Port step: sends the text of TextBox27 as the new port and logs Info_AP(matr).GSM_HTTP_port
    ''' as the previous value.
    ''' </summary>
    Private Sub SetGSM_http_port()
        ' Step number written into SetGSM_state when this step ends, or is already ended; each
        ' handler has its own value (48 to 54 for HTTP steps, 31 to 33 for email and SMS).
        Dim c As Integer = 48

        With FormImposta_GSM
            ' Only -1, 0, 2 and 3 are handled; the value 1 set by the send branch falls through
            ' every Case, which is what keeps the handler idle while waiting.
            Select Case fg_req_GSM_http_port

                'fine ciclo
                Case -1
                    ' Already-finished step only republishes its number and writes no audit row.
                    SetGSM_state = c

                Case 0
                    ' The flag leaves 0 before anything is queued, so the command is added once
                    ' per request even if the handler is called again at once.
                    fg_req_GSM_http_port = 1
                    .Label5.Text = StringaTesto(4300)               'comando inviato
                    Dim porta_http As String = .TextBox27.Text
                    ' The port text goes out exactly as typed, with no range or format check; an
                    ' empty box produces a command that ends with the semicolon.
                    ListBox_SerCmd.Items.Add("<000>DURLPORTNUM;" & porta_http)

                    'Inserisce il comando inviato nell'audit trail
                    Info_Activity.dateActivity = Now
                    ' Category joins the form caption and two label captions with "/", e.g.
                    ' captions "A", "B" and "C" give "A/B/C".
                    Info_Activity.category = .Text & "/" & .Label128.Text & "/" & .Label126.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = .TextBox27.Text
                    ' The old and new values set here stay in Info_Activity and are reused
                    ' unchanged by the timeout row.
                    Info_Activity.old_data = Info_AP(matr).GSM_HTTP_port
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 2
                    ' Timeout closes the request: the flag goes to -1, so no resend happens, and
                    ' SetGSM_state takes this step's number.
                    fg_req_GSM_http_port = -1
                    SetGSM_state = c
                    .Label5.Text = StringaTesto(4302)               'timeout

                    'Inserisce il comando inviato nell'audit trail
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label128.Text & "/" & .Label126.Text
                    Info_Activity.remark = .Label5.Text
                    ' old_data and new_data are not assigned here, so this row repeats whatever
                    ' the send branch stored, unless another handler has written Info_Activity in
                    ' between.
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 3
                    fg_req_GSM_http_port = -1
                    SetGSM_state = c
                    .Label5.Text = StringaTesto(4301)               'ricevuto NO

                    'Inserisce il comando inviato nell'audit trail
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label128.Text & "/" & .Label126.Text
                    Info_Activity.remark = .Label5.Text
                    ' A refusal is logged as "no change" by copying the previous value into
                    ' new_data, so the row shows the same old and new value.
                    Info_Activity.new_data = Info_Activity.old_data
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Same send, timeout and refusal cycle for the absolute link: TextBox26 gives the new value
    ''' and Info_AP(matr).GSM_HTTP_absLink the old one.
    ''' </summary>
    Private Sub SetGSM_http_absoluteLink()
        Dim c As Integer = 49

        With FormImposta_GSM
            Select Case fg_req_GSM_http_absoluteLink

                'fine ciclo
                Case -1
                    SetGSM_state = c


                Case 0
                    fg_req_GSM_http_absoluteLink = 1
                    .Label5.Text = StringaTesto(4303)               'comando inviato
                    Dim indirizzoweb_http As String = .TextBox26.Text
                    ' The link text is appended verbatim after the semicolon, the same way as the
                    ' port in SetGSM_http_port.
                    ListBox_SerCmd.Items.Add("<000>DURLABSLINK;" & indirizzoweb_http)

                    'Inserisce il comando inviato nell'audit trail
                    Info_Activity.dateActivity = Now
                    ' The last category segment is Label125 rather than Label126, which is what
                    ' tells these rows apart from the port rows.
                    Info_Activity.category = .Text & "/" & .Label128.Text & "/" & .Label125.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = .TextBox26.Text
                    Info_Activity.old_data = Info_AP(matr).GSM_HTTP_absLink
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 2
                    fg_req_GSM_http_absoluteLink = -1
                    SetGSM_state = c
                    .Label5.Text = StringaTesto(4305)               'timeout

                    'Inserisce il comando inviato nell'audit trail
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label128.Text & "/" & .Label125.Text
                    Info_Activity.remark = .Label5.Text
                    ' As in the port step, this row depends on the values the send branch left in
                    ' Info_Activity.
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 3
                    fg_req_GSM_http_absoluteLink = -1
                    SetGSM_state = c
                    .Label5.Text = StringaTesto(4304)               'ricevuto NO

                    'Inserisce il comando inviato nell'audit trail
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label128.Text & "/" & .Label125.Text
                    Info_Activity.remark = .Label5.Text
                    ' The refusal row shows the old link as both old and new value.
                    Info_Activity.new_data = Info_Activity.old_data
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Sends whether periodic HTTP is enabled and which period is chosen, as one DGHP command with
    ''' two fields.
    ''' </summary>
    Private Sub SetGSM_http_en_period()
        Dim c As Integer = 51

        With FormImposta_GSM
            Select Case fg_req_GSM_http_en_period

                'fine ciclo
                Case -1
                    SetGSM_state = c


                Case 0
                    fg_req_GSM_http_en_period = 1
                    .Label5.Text = StringaTesto(4306)               'comando inviato

                    'creo la stringa inviata
                    Dim stringa1 As String = ""
                    ' The first field is "1;" when the box is ticked and "0;" otherwise.
                    If .CheckBox_http_periodico.Checked = True Then
                        stringa1 = "1;"
                    Else
                        stringa1 = "0;"
                    End If
                    ' Looks up the combo text in ftp_period and appends its index minus one. A
                    ' match at index 3 with the box ticked gives "1;2"; a match at index 0 gives
                    ' "1;-1".
                    For i = 0 To ftp_period.Length - 1
                        If ftp_period(i) = .ComboBox_Periodo_http.Text Then
                            stringa1 = stringa1 + (i - 1).ToString
                            ' Exit For keeps the first match if ftp_period holds the same text
                            ' more than once.
                            Exit For
                        End If
                    Next
                    ' If the combo text is not in ftp_period, nothing follows the semicolon and
                    ' the command ends in "DGHP;1;" or "DGHP;0;".
                    ListBox_SerCmd.Items.Add("<000>DGHP;" & stringa1)

                    'Inserisce il comando inviato nell'audit trail
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label116.Text & "/" & .CheckBox_http_periodico.Text
                    Info_Activity.remark = .Label5.Text
                    ' Both values are cleared first so that nothing from an earlier step leaks
                    ' into this row.
                    Info_Activity.new_data = ""
                    Info_Activity.old_data = ""
                    ' The log stores the checkbox caption with "=YES" or "=NO", not the 1 or 0
                    ' that is sent; the period choice is not logged.
                    If .CheckBox_http_periodico.Checked = True Then
                        Info_Activity.new_data = .CheckBox_http_periodico.Text & "=" & "YES"
                    Else
                        Info_Activity.new_data = .CheckBox_http_periodico.Text & "=" & "NO"
                    End If
                    ' The previous state comes from APW_httpstatus: exactly "0" means NO, and any
                    ' other value means YES.
                    If Info_AP(matr).APW_httpstatus = "0" Then
                        Info_Activity.old_data = .CheckBox_http_periodico.Text & "=" & "NO"
                    Else
                        Info_Activity.old_data = .CheckBox_http_periodico.Text & "=" & "YES"
                    End If
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 2
                    ' From here on the cycle matches the earlier steps: the flag goes to -1 and
                    ' SetGSM_state is set to 51.
                    fg_req_GSM_http_en_period = -1
                    SetGSM_state = c
                    .Label5.Text = StringaTesto(4308)               'timeout

                    'Inserisce il comando inviato nell'audit trail
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label116.Text & "/" & .CheckBox_http_periodico.Text
                    Info_Activity.remark = .Label5.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 3
                    fg_req_GSM_http_en_period = -1
                    SetGSM_state = c
                    .Label5.Text = StringaTesto(4307)               'ricevuto NO

                    'Inserisce il comando inviato nell'audit trail
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label116.Text & "/" & .CheckBox_http_periodico.Text
                    Info_Activity.remark = .Label5.Text
                    ' The refusal row records the stored YES/NO text as both old and new value.
                    Info_Activity.new_data = Info_Activity.old_data
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            End Select
        End With
    End Sub

    ''' <summary>
    ''' Sends the HTTP schedule start time as a 12-digit timestamp inside an RTGH command.
    ''' </summary>
    Private Sub SetGSM_http_startdate()
        Dim c As Integer = 52

        With FormImposta_GSM
            Select Case fg_req_GSM_http_startdate

                'fine ciclo
                Case -1
                    SetGSM_state = c
                Case 0
                    fg_req_GSM_http_startdate = 1

                    'Legge data e ora di partenza.
                    Dim ngg1 As Date = .DateTimePicker_http_init_1.Value
                    Dim ngg2 As Date = .DateTimePicker_http_init_2.Value

                    'stringa della data
                    Dim data0 As String = String.Format("{0:0000}", ngg1.Year).Substring(2) & String.Format("{0:00}", ngg1.Month) & String.Format("{0:00}", ngg1.Day) & String.Format("{0:00}", ngg2.Hour) & String.Format("{0:00}", ngg2.Minute) & String.Format("{0:00}", ngg2.Second)

                    'Invia la stringa con la data
                    ListBox_SerCmd.Items.Add("<000>RTGH;" & data0 & ";1")
                    ' The status text is set after the command is queued, but both happen in the
                    ' same call, so the order makes no difference to the result.
                    .Label5.Text = StringaTesto(4309)               'comando inviato

                    'Inserisce il comando inviato nell'audit trail
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label116.Text & "/" & .GroupBox_http_startTime.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = data0
                    ' old_data is fixed to "-" because this step reads no earlier start time from
                    ' Info_AP.
                    Info_Activity.old_data = "-"
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 2
                    fg_req_GSM_http_startdate = -1
                    SetGSM_state = c
                    .Label5.Text = StringaTesto(4310)               'timeout

                    'Inserisce il comando inviato nell'audit trail
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label116.Text & "/" & .GroupBox_http_startTime.Text
                    Info_Activity.remark = .Label5.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 3
                    fg_req_GSM_http_startdate = -1
                    SetGSM_state = c
                    .Label5.Text = StringaTesto(4311)               'ricevuto NO

                    'Inserisce il comando inviato nell'audit trail
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label116.Text & "/" & .GroupBox_http_startTime.Text
                    Info_Activity.remark = .Label5.Text
                    ' The refusal row copies "-" into new_data, so both of its values are "-".
                    Info_Activity.new_data = Info_Activity.old_data
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Sends an HTTP start and stop time pair with a UTGH command, each stamp built the same way as
    ''' in SetGSM_http_startdate.
    ''' </summary>
    Private Sub SetGSM_http_startstopdate()
        Dim c As Integer = 53

        With FormImposta_GSM
            Select Case fg_req_GSM_http_startstopdate
                'fine ciclo
                Case -1
                    SetGSM_state = c
                Case 0
                    fg_req_GSM_http_startstopdate = 1

                    'Legge data e ora di partenza e ora di fine.
                    Dim ngg1 As Date = .DateTimePicker_http_start_1.Value
                    Dim ngg2 As Date = .DateTimePicker_http_start_2.Value
                    ' The stop time is read from its own date picker and time picker, just as the
                    ' start time is.
                    Dim ngg3 As Date = .DateTimePicker_http_stop_1.Value
                    Dim ngg4 As Date = .DateTimePicker_http_stop_2.Value

                    'stringa della data
                    Dim data0 As String = String.Format("{0:0000}", ngg1.Year).Substring(2) & String.Format("{0:00}", ngg1.Month) & String.Format("{0:00}", ngg1.Day) & String.Format("{0:00}", ngg2.Hour) & String.Format("{0:00}", ngg2.Minute) & String.Format("{0:00}", ngg2.Second)
                    ' The same YYMMDDhhmmss rule is applied to the stop pickers; nothing here
                    ' checks that the stop time is after the start time.
                    Dim data1 As String = String.Format("{0:0000}", ngg3.Year).Substring(2) & String.Format("{0:00}", ngg3.Month) & String.Format("{0:00}", ngg3.Day) & String.Format("{0:00}", ngg4.Hour) & String.Format("{0:00}", ngg4.Minute) & String.Format("{0:00}", ngg4.Second)
                    'Invia la stringa con la data
                    ListBox_SerCmd.Items.Add("<000>UTGH;" & data0 & ";" & data1)
                    .Label5.Text = StringaTesto(4312)                                                       'comando inviato

                    'Inserisce il comando inviato nell'audit trail
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label116.Text & "/" & .GroupBox6.Text
                    Info_Activity.remark = .Label5.Text
                    ' new_data holds both stamps joined by ";", which is exactly the payload of
                    ' the command.
                    Info_Activity.new_data = data0 & ";" & data1
                    Info_Activity.old_data = "-"
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                Case 2
                    ' Timeout ends the step with SetGSM_state set to 53; the row reuses the stamps
                    ' stored above.
                    fg_req_GSM_http_startstopdate = -1
                    SetGSM_state = c
                    .Label5.Text = StringaTesto(4313)                                                       'timeout

                    'Inserisce il comando inviato nell'audit trail
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label116.Text & "/" & .GroupBox6.Text
                    Info_Activity.remark = .Label5.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 3
                    fg_req_GSM_http_startstopdate = -1
                    SetGSM_state = c
                    .Label5.Text = StringaTesto(4314)                                                       'ricevuto NO

                    'Inserisce il comando inviato nell'audit trail
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label116.Text & "/" & .GroupBox6.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = Info_Activity.old_data
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            End Select
        End With
    End Sub


    ''' <summary>
    ''' Requests an HTTP test with DGHTTPTEST, a command with no payload, and logs the form value
    ''' shown next to Label120.
    ''' </summary>
    Private Sub SetGSM_http_test()
        Dim c As Integer = 54

        With FormImposta_GSM
            Select Case fg_req_GSM_http_test

                'fine ciclo
                Case -1
                    SetGSM_state = c


                Case 0
                    fg_req_GSM_http_test = 1

                    'Invia la stringa richiesta!
                    ListBox_SerCmd.Items.Add("<000>DGHTTPTEST")

                    .Label5.Text = StringaTesto(4315)                                   'comando inviato

                    'Inserisce il comando inviato nell'audit trail
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label119.Text
                    Info_Activity.remark = .Label5.Text
                    ' Only the text currently in TextBox23 is logged, under Label120's caption; it
                    ' is not sent with the command.
                    Info_Activity.new_data = .Label120.Text & ":" & .TextBox23.Text
                    Info_Activity.old_data = "-"
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 2
                    fg_req_GSM_http_test = -1
                    SetGSM_state = c
                    .Label5.Text = StringaTesto(4316)                          'timeout

                    'Inserisce il comando inviato nell'audit trail
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label119.Text
                    ' Timeout and refusal rows append Label117's text to the status, so they
                    ' record whatever that label shows when the outcome is handled.
                    Info_Activity.remark = .Label5.Text & ": " & .Label117.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 3
                    fg_req_GSM_http_test = -1
                    SetGSM_state = c
                    .Label5.Text = StringaTesto(4317)                               'ricevuto NO

                    'Inserisce il comando inviato nell'audit trail
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label119.Text
                    Info_Activity.remark = .Label5.Text & ": " & .Label117.Text
                    ' The refusal row copies "-" from old_data into new_data.
                    Info_Activity.new_data = Info_Activity.old_data
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Email version of the start-time step: same timestamp format, sent with RTGE, with the date
    ''' from DateTimePicker6 and the time from DateTimePicker5.
    ''' </summary>
    Private Sub setGSM_email_startdate()
        ' Email and SMS steps use numbers 31 to 33, apart from the HTTP range.
        Dim c As Integer = 31
        With FormImposta_GSM
            Select Case fg_req_GSM_email_startdate
                'fine ciclo
                Case -1
                    SetGSM_state = c
                Case 0
                    fg_req_GSM_email_startdate = 1

                    'Legge data e ora di partenza.
                    Dim ngg1 As Date = .DateTimePicker6.Value
                    Dim ngg2 As Date = .DateTimePicker5.Value

                    'stringa della data
                    Dim data0 As String = String.Format("{0:0000}", ngg1.Year).Substring(2) & String.Format("{0:00}", ngg1.Month) & String.Format("{0:00}", ngg1.Day) & String.Format("{0:00}", ngg2.Hour) & String.Format("{0:00}", ngg2.Minute) & String.Format("{0:00}", ngg2.Second)

                    'Invia la stringa con la data
                    ListBox_SerCmd.Items.Add("<000>RTGE;" & data0 & ";1")
                    .Label5.Text = StringaTesto(3031)

                    'Inserisce il comando inviato nell'audit trail
                    Info_Activity.dateActivity = Now
                    ' The category ends with GroupBox3's caption, which separates these rows from
                    ' the HTTP start rows.
                    Info_Activity.category = .Text & "/" & .Label87.Text & "/" & .GroupBox3.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = data0
                    Info_Activity.old_data = "-"
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                Case 2
                    fg_req_GSM_email_startdate = -1
                    SetGSM_state = c
                    .Label5.Text = StringaTesto(3032)                                   'timeout

                    'Inserisce il comando inviato nell'audit trail
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label87.Text & "/" & .GroupBox3.Text
                    Info_Activity.remark = .Label5.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                Case 3
                    ' A refusal of the email start time leaves "-" as both of the row's values, as
                    ' in the HTTP start step.
                    fg_req_GSM_email_startdate = -1
                    SetGSM_state = c
                    .Label5.Text = StringaTesto(3033)                                   'ricevuto NO

                    'Inserisce il comando inviato nell'audit trail
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label87.Text & "/" & .GroupBox3.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = Info_Activity.old_data
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Email version of the start/stop step, sent with UTGE. The start date and time come from
    ''' DateTimePicker4 and DateTimePicker2, and the stop date and time from DateTimePicker1 and
    ''' DateTimePicker3.
    ''' </summary>
    Private Sub setGSM_email_startstopdate()
        Dim c As Integer = 32
        With FormImposta_GSM
            Select Case fg_req_GSM_email_startstopdate

                'fine ciclo
                Case -1
                    SetGSM_state = c


                Case 0
                    fg_req_GSM_email_startstopdate = 1

                    'Legge data e ora di partenza e ora di fine.
                    Dim ngg1 As Date = .DateTimePicker4.Value
                    Dim ngg2 As Date = .DateTimePicker2.Value
                    Dim ngg3 As Date = .DateTimePicker1.Value
                    Dim ngg4 As Date = .DateTimePicker3.Value

                    'stringa della data
                    Dim data0 As String = String.Format("{0:0000}", ngg1.Year).Substring(2) & String.Format("{0:00}", ngg1.Month) & String.Format("{0:00}", ngg1.Day) & String.Format("{0:00}", ngg2.Hour) & String.Format("{0:00}", ngg2.Minute) & String.Format("{0:00}", ngg2.Second)
                    ' The stop stamp comes from DateTimePicker1 (date) and DateTimePicker3 (time),
                    ' the reverse of the numbering used for the start stamp.
                    Dim data1 As String = String.Format("{0:0000}", ngg3.Year).Substring(2) & String.Format("{0:00}", ngg3.Month) & String.Format("{0:00}", ngg3.Day) & String.Format("{0:00}", ngg4.Hour) & String.Format("{0:00}", ngg4.Minute) & String.Format("{0:00}", ngg4.Second)
                    'Invia la stringa con la data
                    ListBox_SerCmd.Items.Add("<000>UTGE;" & data0 & ";" & data1)
                    .Label5.Text = StringaTesto(3034)                           'comando inviato

                    'Inserisce il comando inviato nell'audit trail
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label87.Text & "/" & .GroupBox2.Text
                    Info_Activity.remark = .Label5.Text
                    ' Both stamps are logged as one ";"-joined value that matches the command
                    ' payload.
                    Info_Activity.new_data = data0 & ";" & data1
                    Info_Activity.old_data = "-"
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                Case 2
                    fg_req_GSM_email_startstopdate = -1
                    SetGSM_state = c
                    .Label5.Text = StringaTesto(3035)                   'timeout

                    'Inserisce il comando inviato nell'audit trail
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label87.Text & "/" & .GroupBox2.Text
                    Info_Activity.remark = .Label5.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                Case 3
                    ' The refusal ends the email start/stop step with SetGSM_state set to 32.
                    fg_req_GSM_email_startstopdate = -1
                    SetGSM_state = c
                    .Label5.Text = StringaTesto(3036)                   'ricevuto NO

                    'Inserisce il comando inviato nell'audit trail
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label87.Text & "/" & .GroupBox2.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = Info_Activity.old_data
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            End Select
        End With
    End Sub


    ''' <summary>
    ''' Requests an SMS test with DGSMSTEST, which has no payload, and logs the four entries shown
    ''' in Label74 to Label77 under Label56's caption.
    ''' </summary>
    Private Sub setGSM_sms_test()
        Dim c As Integer = 33
        With FormImposta_GSM
            Select Case fg_req_GSM_sms_test
                'fine ciclo
                Case -1
                    SetGSM_state = c
                Case 0
                    fg_req_GSM_sms_test = 1
                    ListBox_SerCmd.Items.Add("<000>DGSMSTEST")
                    .Label5.Text = StringaTesto(3037)           'comando inviato

                    'Inserisce il comando inviato nell'audit trail
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label66.Text
                    Info_Activity.remark = .Label5.Text
                    ' new_data is built piece by piece: caption "N" and entries a, b, c and d give
                    ' "N: 1) a; 2) b; 3) c; 4) d".
                    Info_Activity.new_data = .Label56.Text & ":"
                    Info_Activity.new_data += " 1) " & .Label74.Text & ";"
                    Info_Activity.new_data += " 2) " & .Label75.Text & ";"
                    Info_Activity.new_data += " 3) " & .Label76.Text & ";"
                    Info_Activity.new_data += " 4) " & .Label77.Text
                    Info_Activity.old_data = "-"
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                Case 2
                    fg_req_GSM_sms_test = -1
                    ' Here, unlike every other handler in this file, timeout and refusal set
                    ' SetGSM_state to 99 instead of c; only the -1 branch uses 33.
                    SetGSM_state = 99
                    .Label5.Text = StringaTesto(3038)           'timeout

                    'Inserisce il comando inviato nell'audit trail
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label66.Text
                    ' As in the HTTP test, the status is followed by the text of a result label,
                    ' here Label99, read when the outcome is handled.
                    Info_Activity.remark = .Label5.Text & ": " & .Label99.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                Case 3
                    fg_req_GSM_sms_test = -1
                    SetGSM_state = 99
                    .Label5.Text = StringaTesto(3039)           'ricevuto NO

                    'Inserisce il comando inviato nell'audit trail
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label66.Text
                    Info_Activity.remark = .Label5.Text & ": " & .Label99.Text
                    ' The refusal row sets both values to "-" instead of copying old_data, so the
                    ' entry list from the send row is not repeated.
                    Info_Activity.new_data = "-"
                    Info_Activity.old_data = "-"
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            End Select
        End With
    End Sub
End Class
