' Inside the main MDI window, a set of polled request handlers sends GSM, e-mail, FTP, TCP server
' and HTTP host settings from FormImposta_GSM as text commands and records each step in the audit
' trail. Each handler reads its own request flag in Variabili. When the flag is 0, it marks the
' flag 1, queues a "<000>"-prefixed command into ListBox_SerCmd, shows a status text and logs the
' change. When the flag is 2 (done) or 3 (transmission error), it resets the flag to -1, shows the
' outcome and logs again. When the flag is -1, it only writes its own state number into
' Variabili.SetGSM_state, and flag 1 has no branch, so nothing happens while a reply is awaited.
' All log entries share the single Variabili.Info_Activity record, so old_data and new_data filled
' when a command is queued are what the later outcome entries carry.
Imports HD35AP_S.FTPcoreTS
Imports MySql.Data.MySqlClient

Partial Public Class MDIParent1

    ''' <summary>
    ''' Handles the periodic e-mail request. It builds a three-field DGEP command from the enable
    ''' checkbox, the chosen period and the chosen mode, then logs the period change with the stored
    ''' period as the old value.
    ''' </summary>
    Private Sub setGSM_email_period()
        ' Number written into Variabili.SetGSM_state when this handler is idle or has finished;
        ' the handlers here use 30 and 41 to 47, one each.
        Const state As Integer = 30
        With FormImposta_GSM
            ' A flag of 1 (command queued, reply pending) matches no Case, so repeated polls leave
            ' the form, the queue and the log untouched until the flag reads 2 or 3.
            Select Case Variabili.fg_req_GSM_email_period
                Case -1
                    Variabili.SetGSM_state = state
                Case 0
                    ' The flag is moved to 1 before anything is queued, so the next poll cannot
                    ' queue the same command a second time.
                    Variabili.fg_req_GSM_email_period = 1

                    ' The first field is the enable bit: "1;" when CheckBox2 is ticked, otherwise
                    ' "0;".
                    Dim s As String = "0;"
                    If (.CheckBox2.Checked = True) Then
                        s = "1;"
                    End If
                    ' Linear search for the period text. The field sent is the index minus one, so
                    ' ftp_period(0) maps to -1, ftp_period(1) to 0, and a match at index 3 sends
                    ' 2. If no entry matches, nothing is appended and the field stays empty,
                    ' giving a command such as "1;;2".
                    For i As Integer = 0 To Variabili.ftp_period.Length - 1
                        If (Variabili.ftp_period(i) = .ComboBox1.Text) Then
                            s = s & (i - 1).ToString
                            Exit For
                        End If
                    Next
                    ' The third field is ComboBox2's position counted from 1; with nothing
                    ' selected, SelectedIndex is -1, so "0" is sent. Example: ticked box, period
                    ' match at index 3 and first mode give "1;2;1".
                    s = s & ";" & (.ComboBox2.SelectedIndex + 1).ToString

                    ' For the example above, the queued text is "<000>DGEP;1;2;1". The status
                    ' label is set after queuing, and the audit remark below copies it.
                    ListBox_SerCmd.Items.Add("<000>DGEP;" & s)
                    .Label5.Text = StringaTesto(3025) 'Inizializzazione intervallo invio mail periodico a Server fallita.
                    'metti in AUDITTRAIL
                    Variabili.Info_Activity.dateActivity = Now()
                    ' The category is a slash-joined path of the form caption and three label
                    ' texts, so it follows whatever language the labels are showing.
                    Variabili.Info_Activity.category = .Text & "/" & .Label87.Text & "/" & .GroupBox4.Text & "/" & .Label62.Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    Variabili.Info_Activity.new_data = .ComboBox1.Text
                    ' Inverse of the index-minus-one mapping above: a stored period of 2 reads
                    ' ftp_period(3). The stored value must convert with CInt and lie between -1
                    ' and ftp_period.Length - 2; otherwise this line throws after the command was
                    ' already queued, and no audit entry is written.
                    Variabili.Info_Activity.old_data = Variabili.ftp_period(CInt(Info_AP(matr).GSM_emailperiod) + 1)
                    ' After this call, old_data and new_data stay in the shared Info_Activity
                    ' record. The outcome entries for this request reuse them, so they are only
                    ' meaningful if no other request's Case 0 runs before the reply.
                    Call AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, _
                                                Variabili.Info_Activity.computer, _
                                                Variabili.Info_USER.login, _
                                                Variabili.Info_Activity.category, _
                                                Variabili.Info_Activity.remark, _
                                                Variabili.Info_Activity.old_data, _
                                                Variabili.Info_Activity.new_data)
                ' Success: the flag goes back to -1 so a new request can be raised, and the entry
                ' repeats the old and new values captured when the command was queued.
                Case 2
                    Variabili.fg_req_GSM_email_period = -1
                    Variabili.SetGSM_state = state

                    .Label5.Text = StringaTesto(3026) 'Inizializzazione intervallo invio mail periodico a Server eseguita.
                    'metti in AUDITTRAIL
                    Variabili.Info_Activity.dateActivity = Now()
                    Variabili.Info_Activity.category = .Text & "/" & .Label87.Text & "/" & .GroupBox4.Text & "/" & .Label62.Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    Call AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, _
                                                Variabili.Info_Activity.computer, _
                                                Variabili.Info_USER.login, _
                                                Variabili.Info_Activity.category, _
                                                Variabili.Info_Activity.remark, _
                                                Variabili.Info_Activity.old_data, _
                                                Variabili.Info_Activity.new_data)
                ' Transmission error: the flag is also reset to -1, and nothing here queues the
                ' command again, so the request ends.
                Case 3
                    Variabili.fg_req_GSM_email_period = -1
                    Variabili.SetGSM_state = state

                    .Label5.Text = StringaTesto(3027) 'Errore di Trasmissione.
                    'metti in AUDITTRAIL
                    Variabili.Info_Activity.dateActivity = Now()
                    Variabili.Info_Activity.category = .Text & "/" & .Label87.Text & "/" & .GroupBox4.Text & "/" & .Label62.Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    ' Copying old_data over new_data records the failed attempt as leaving the
                    ' period unchanged.
                    Variabili.Info_Activity.new_data = Variabili.Info_Activity.old_data
                    Call AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, _
                                                Variabili.Info_Activity.computer, _
                                                Variabili.Info_USER.login, _
                                                Variabili.Info_Activity.category, _
                                                Variabili.Info_Activity.remark, _
                                                Variabili.Info_Activity.old_data, _
                                                Variabili.Info_Activity.new_data)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Handles the e-mail transmission-mode request. Its Case 0 queues the same DGEP command, built
    ''' from the same checkbox and combo boxes, as setGSM_email_period; its audit category and
    ''' values differ.
    ''' </summary>
    Private Sub setGSM_email_modo_trasmissione()
        Const state As Integer = 41
        With FormImposta_GSM
            ' Same flag protocol as the other handlers: -1 idle, 0 pending, 1 waiting with no
            ' branch, 2 success and 3 error.
            Select Case Variabili.fg_req_GSM_email_modo_trasmissione
                Case -1
                    Variabili.SetGSM_state = state
                Case 0
                    Variabili.fg_req_GSM_email_modo_trasmissione = 1

                    ' The three fields are built as in setGSM_email_period: enable bit, period
                    ' index minus one, and ComboBox2 position plus one.
                    Dim s As String = "0;"
                    If (.CheckBox2.Checked = True) Then
                        s = "1;"
                    End If
                    For i As Integer = 0 To Variabili.ftp_period.Length - 1
                        If (Variabili.ftp_period(i) = .ComboBox1.Text) Then
                            s = s & (i - 1).ToString
                            Exit For
                        End If
                    Next
                    s = s & ";" & (.ComboBox2.SelectedIndex + 1).ToString

                    ListBox_SerCmd.Items.Add("<000>DGEP;" & s)
                    .Label5.Text = StringaTesto(3216) 'Inizializzazione modo invio email
                    'metti in AUDITTRAIL
                    Variabili.Info_Activity.dateActivity = Now()
                    ' The category uses Label5A and Label63, so these entries are filed under a
                    ' different path than the period ones.
                    Variabili.Info_Activity.category = .Text & "/" & .Label5A.Text & "/" & .Label63.Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    ' A stored mode of "1", "2" or "3" is logged as its display text. Any other
                    ' stored value leaves old_data holding whatever an earlier request put there.
                    If Info_AP(matr).GSM_email_modo_trasmissione = "1" Then Variabili.Info_Activity.old_data = StringaTesto(3213) 'Solo periodico
                    If Info_AP(matr).GSM_email_modo_trasmissione = "2" Then Variabili.Info_Activity.old_data = StringaTesto(3214) 'Solo allarmi
                    If Info_AP(matr).GSM_email_modo_trasmissione = "3" Then Variabili.Info_Activity.old_data = StringaTesto(3215) 'Periodico + allarmi
                    ' The new value is the combo's display text, so old and new are both display
                    ' strings and can be compared directly in the log.
                    Variabili.Info_Activity.new_data = .ComboBox2.Text
                    Call AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, _
                                                Variabili.Info_Activity.computer, _
                                                Variabili.Info_USER.login, _
                                                Variabili.Info_Activity.category, _
                                                Variabili.Info_Activity.remark, _
                                                Variabili.Info_Activity.old_data, _
                                                Variabili.Info_Activity.new_data)
                ' Reply received: the entry reuses the mode texts captured when the command was
                ' queued, because only the date, category and remark are refreshed here.
                Case 2
                    Variabili.fg_req_GSM_email_modo_trasmissione = -1
                    Variabili.SetGSM_state = state

                    .Label5.Text = StringaTesto(3217) 'Inizializzazione modo invio email eseguita.
                    'metti in AUDITTRAIL
                    Variabili.Info_Activity.dateActivity = Now()
                    Variabili.Info_Activity.category = .Text & "/" & .Label5A.Text & "/" & .Label63.Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    Call AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, _
                                                Variabili.Info_Activity.computer, _
                                                Variabili.Info_USER.login, _
                                                Variabili.Info_Activity.category, _
                                                Variabili.Info_Activity.remark, _
                                                Variabili.Info_Activity.old_data, _
                                                Variabili.Info_Activity.new_data)
                ' Error reply: the flag returns to -1 and the entry below records old and new as
                ' equal.
                Case 3
                    Variabili.fg_req_GSM_email_modo_trasmissione = -1
                    Variabili.SetGSM_state = state

                    .Label5.Text = StringaTesto(3218) 'Errore di Trasmissione.
                    'metti in AUDITTRAIL
                    Variabili.Info_Activity.dateActivity = Now()
                    Variabili.Info_Activity.category = .Text & "/" & .Label5A.Text & "/" & .Label63.Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    ' Old and new are made equal, so the log shows the mode as not changed.
                    Variabili.Info_Activity.new_data = Variabili.Info_Activity.old_data
                    Call AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, _
                                                Variabili.Info_Activity.computer, _
                                                Variabili.Info_USER.login, _
                                                Variabili.Info_Activity.category, _
                                                Variabili.Info_Activity.remark, _
                                                Variabili.Info_Activity.old_data, _
                                                Variabili.Info_Activity.new_data)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Handles the FTP transmission-mode request. It mirrors the e-mail mode handler but reads the
    ''' FTP checkbox and combo boxes and queues DGFP instead of DGEP.
    ''' </summary>
    Private Sub SetGSM_ftp_modo_trasmissione()
        Const state As Integer = 42
        With FormImposta_GSM
            Select Case Variabili.fg_req_GSM_ftp_modo_trasmissione
                Case -1
                    Variabili.SetGSM_state = state
                Case 0
                    Variabili.fg_req_GSM_ftp_modo_trasmissione = 1

                    ' Here the status text is set before the command is built. The remark is read
                    ' only when the audit entry is written, so it carries this text either way.
                    .Label5.Text = StringaTesto(3219) 'Inizializzazione modo invio FTP
                    Dim s As String = "0;"
                    ' The enable bit comes from CheckBox_ftp_periodico; the single-line If gives
                    ' "1;" when ticked and otherwise keeps "0;".
                    If (.CheckBox_ftp_periodico.Checked = True) Then s = "1;"
                    ' The same index-minus-one mapping applies. Example: unchecked box, period at
                    ' index 1 and third mode give "0;0;3", queued as "<000>DGFP;0;0;3"; an
                    ' unmatched period text leaves the middle field empty.
                    For i As Integer = 0 To Variabili.ftp_period.Length - 1
                        If (Variabili.ftp_period(i) = .ComboBox_Periodo_ftp.Text) Then
                            s = s & (i - 1).ToString
                            Exit For
                        End If
                    Next
                    ' ComboBox3 position counted from 1; with no selection, SelectedIndex -1 sends
                    ' "0".
                    s = s & ";" & (.ComboBox3.SelectedIndex + 1).ToString

                    ListBox_SerCmd.Items.Add("<000>DGFP;" & s)
                    'metti in AUDITTRAIL
                    Variabili.Info_Activity.dateActivity = Now()
                    Variabili.Info_Activity.category = .Text & "/" & .Label3B.Text & "/" & .Label64.Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    ' The old mode is read from the FTP field of Info_AP(matr). Values other than
                    ' "1" to "3" leave old_data from an earlier entry.
                    If Info_AP(matr).GSM_ftp_modo_trasmissione = "1" Then Variabili.Info_Activity.old_data = StringaTesto(3213) 'Solo periodico
                    If Info_AP(matr).GSM_ftp_modo_trasmissione = "2" Then Variabili.Info_Activity.old_data = StringaTesto(3214) 'Solo allarmi
                    If Info_AP(matr).GSM_ftp_modo_trasmissione = "3" Then Variabili.Info_Activity.old_data = StringaTesto(3215) 'Periodico + allarmi
                    ' The new value is ComboBox3's text, in the same display form as the old mode
                    ' strings above.
                    Variabili.Info_Activity.new_data = .ComboBox3.Text
                    Call AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, _
                                                Variabili.Info_Activity.computer, _
                                                Variabili.Info_USER.login, _
                                                Variabili.Info_Activity.category, _
                                                Variabili.Info_Activity.remark, _
                                                Variabili.Info_Activity.old_data, _
                                                Variabili.Info_Activity.new_data)
                ' Success: the flag is cleared and the entry reuses the mode texts stored when the
                ' command was queued.
                Case 2
                    Variabili.fg_req_GSM_ftp_modo_trasmissione = -1
                    Variabili.SetGSM_state = state

                    .Label5.Text = StringaTesto(3220) 'Inizializzazione modo invio FTP eseguita.
                    'metti in AUDITTRAIL
                    Variabili.Info_Activity.dateActivity = Now()
                    Variabili.Info_Activity.category = .Text & "/" & .Label3B.Text & "/" & .Label64.Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    Call AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, _
                                                Variabili.Info_Activity.computer, _
                                                Variabili.Info_USER.login, _
                                                Variabili.Info_Activity.category, _
                                                Variabili.Info_Activity.remark, _
                                                Variabili.Info_Activity.old_data, _
                                                Variabili.Info_Activity.new_data)
                ' Error: the flag is cleared in the same way, so a failed send does not block
                ' later requests.
                Case 3
                    Variabili.fg_req_GSM_ftp_modo_trasmissione = -1
                    Variabili.SetGSM_state = state

                    .Label5.Text = StringaTesto(3221) 'Errore di Trasmissione.
                    'metti in AUDITTRAIL
                    Variabili.Info_Activity.dateActivity = Now()
                    Variabili.Info_Activity.category = .Text & "/" & .Label3B.Text & "/" & .Label64.Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    ' Equal old and new values mark the FTP mode as unchanged after the failure.
                    Variabili.Info_Activity.new_data = Variabili.Info_Activity.old_data
                    Call AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, _
                                                Variabili.Info_Activity.computer, _
                                                Variabili.Info_USER.login, _
                                                Variabili.Info_Activity.category, _
                                                Variabili.Info_Activity.remark, _
                                                Variabili.Info_Activity.old_data, _
                                                Variabili.Info_Activity.new_data)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Handles the TCP server address request. It sends TextBox17's text as the only DGTCPSERVER
    ''' field and logs it against Info_AP(matr).serveraddress.
    ''' </summary>
    Private Sub setGSM_tcpserver_address()
        Const state As Integer = 43
        With FormImposta_GSM
            Select Case Variabili.fg_req_GSM_tcpserver_address
                Case -1
                    Variabili.SetGSM_state = state
                Case 0
                    Variabili.fg_req_GSM_tcpserver_address = 1

                    .Label5.Text = StringaTesto(3345) 'Inizializzazione Indirizzo Server TCP/IP
                    ' The text goes out as typed, with no checks. An empty box queues
                    ' "<000>DGTCPSERVER;" with nothing after the separator.
                    ListBox_SerCmd.Items.Add("<000>DGTCPSERVER;" & .TextBox17.Text)
                    'metti in AUDITTRAIL
                    Variabili.Info_Activity.dateActivity = Now()
                    Variabili.Info_Activity.category = .Text & "/" & .Label104.Text & "/" & .Label101.Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    Variabili.Info_Activity.new_data = .TextBox17.Text
                    ' The old value comes from the stored record for the current unit, not from
                    ' any reply, so it shows what the program last held.
                    Variabili.Info_Activity.old_data = Info_AP(matr).serveraddress
                    Call AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, _
                                                Variabili.Info_Activity.computer, _
                                                Variabili.Info_USER.login, _
                                                Variabili.Info_Activity.category, _
                                                Variabili.Info_Activity.remark, _
                                                Variabili.Info_Activity.old_data, _
                                                Variabili.Info_Activity.new_data)
                ' Success: flag back to -1, and the entry repeats the address pair logged at queue
                ' time.
                Case 2
                    Variabili.fg_req_GSM_tcpserver_address = -1
                    Variabili.SetGSM_state = state

                    .Label5.Text = StringaTesto(3347) 'Inizializzazione Indirizzo Server TCP/IP eseguita.
                    'metti in AUDITTRAIL
                    Variabili.Info_Activity.dateActivity = Now()
                    Variabili.Info_Activity.category = .Text & "/" & .Label104.Text & "/" & .Label101.Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    Call AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, _
                                                Variabili.Info_Activity.computer, _
                                                Variabili.Info_USER.login, _
                                                Variabili.Info_Activity.category, _
                                                Variabili.Info_Activity.remark, _
                                                Variabili.Info_Activity.old_data, _
                                                Variabili.Info_Activity.new_data)
                ' Error: flag back to -1; the address is logged as unchanged below.
                Case 3
                    Variabili.fg_req_GSM_tcpserver_address = -1
                    Variabili.SetGSM_state = state

                    .Label5.Text = StringaTesto(3346) 'Errore di Trasmissione.
                    'metti in AUDITTRAIL
                    Variabili.Info_Activity.dateActivity = Now()
                    Variabili.Info_Activity.category = .Text & "/" & .Label104.Text & "/" & .Label101.Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    ' Setting new equal to old records that the address was not applied.
                    Variabili.Info_Activity.new_data = Variabili.Info_Activity.old_data
                    Call AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, _
                                                Variabili.Info_Activity.computer, _
                                                Variabili.Info_USER.login, _
                                                Variabili.Info_Activity.category, _
                                                Variabili.Info_Activity.remark, _
                                                Variabili.Info_Activity.old_data, _
                                                Variabili.Info_Activity.new_data)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Handles the TCP server port request. The port comes from NumericUpDown1, so it stays within
    ''' that control's Minimum and Maximum.
    ''' </summary>
    Private Sub setGSM_tcpserver_port()
        Const state As Integer = 44
        With FormImposta_GSM
            Select Case Variabili.fg_req_GSM_tcpserver_port
                Case -1
                    Variabili.SetGSM_state = state
                Case 0
                    Variabili.fg_req_GSM_tcpserver_port = 1

                    ' NumericUpDown.Value is a Decimal, converted to text here. For example, a
                    ' value of 5000 queues "<000>DGTCPSERVERPORT;5000".
                    Dim s As String = Convert.ToString(.NumericUpDown1.Value)

                    ListBox_SerCmd.Items.Add("<000>DGTCPSERVERPORT;" & s)
                    .Label5.Text = StringaTesto(3348) 'Inizializzazione Porta IP Server TCP/IP
                    'metti in AUDITTRAIL
                    Variabili.Info_Activity.dateActivity = Now()
                    Variabili.Info_Activity.category = .Text & "/" & .Label104.Text & "/" & .Label102.Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    ' The same string is logged as the new value, so the log matches exactly what
                    ' was queued.
                    Variabili.Info_Activity.new_data = s
                    ' The stored serverport is turned into text so it can sit in the same string
                    ' column as the new value.
                    Variabili.Info_Activity.old_data = Info_AP(matr).serverport.ToString
                    Call AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, _
                                                Variabili.Info_Activity.computer, _
                                                Variabili.Info_USER.login, _
                                                Variabili.Info_Activity.category, _
                                                Variabili.Info_Activity.remark, _
                                                Variabili.Info_Activity.old_data, _
                                                Variabili.Info_Activity.new_data)
                ' Success: the entry reuses the port pair captured at queue time.
                Case 2
                    Variabili.fg_req_GSM_tcpserver_port = -1
                    Variabili.SetGSM_state = state

                    .Label5.Text = StringaTesto(3350) 'Inizializzazione Porta IP Server TCP/IP eseguita.
                    'metti in AUDITTRAIL
                    Variabili.Info_Activity.dateActivity = Now()
                    Variabili.Info_Activity.category = .Text & "/" & .Label104.Text & "/" & .Label102.Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    Call AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, _
                                                Variabili.Info_Activity.computer, _
                                                Variabili.Info_USER.login, _
                                                Variabili.Info_Activity.category, _
                                                Variabili.Info_Activity.remark, _
                                                Variabili.Info_Activity.old_data, _
                                                Variabili.Info_Activity.new_data)
                ' Error: the flag is cleared and the port is logged as unchanged.
                Case 3
                    Variabili.fg_req_GSM_tcpserver_port = -1
                    Variabili.SetGSM_state = state

                    .Label5.Text = StringaTesto(3349) 'Errore di Trasmissione.
                    'metti in AUDITTRAIL
                    Variabili.Info_Activity.dateActivity = Now()
                    Variabili.Info_Activity.category = .Text & "/" & .Label104.Text & "/" & .Label102.Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    ' New is copied from old, so the failed port change shows no difference in the
                    ' log.
                    Variabili.Info_Activity.new_data = Variabili.Info_Activity.old_data
                    Call AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, _
                                                Variabili.Info_Activity.computer, _
                                                Variabili.Info_USER.login, _
                                                Variabili.Info_Activity.category, _
                                                Variabili.Info_Activity.remark, _
                                                Variabili.Info_Activity.old_data, _
                                                Variabili.Info_Activity.new_data)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Handles the server-mode activation request. The command carries one fixed field, and each
    ''' audit entry writes "-" for both values because there is no setting to compare.
    ''' </summary>
    Private Sub setGSM_attiva_modalita_server()
        Const state As Integer = 45
        With FormImposta_GSM
            Select Case Variabili.fg_req_GSM_attiva_modalita_server
                Case -1
                    Variabili.SetGSM_state = state
                Case 0
                    Variabili.fg_req_GSM_attiva_modalita_server = 1

                    .Label5.Text = StringaTesto(3351) 'Inizializzazione Attivazione Modalità Server
                    Dim s As String = "1" 'Il secondo campo e' fisso in quanto deve essere messo a zero per il reset dell'AP che riceverà poi il comando.
                    ' Always queues "<000>DGTC;1", whatever the form holds.
                    ListBox_SerCmd.Items.Add("<000>DGTC;" & s)
                    'metti in AUDITTRAIL
                    Variabili.Info_Activity.dateActivity = Now()
                    Variabili.Info_Activity.category = .Text & "/" & .Label104.Text & "/" & .Label106.Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    ' Old and new are overwritten with "-" here and again in Cases 2 and 3, so
                    ' these entries never carry values left by another request.
                    Variabili.Info_Activity.new_data = "-"
                    Variabili.Info_Activity.old_data = "-"
                    Call AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, _
                                                Variabili.Info_Activity.computer, _
                                                Variabili.Info_USER.login, _
                                                Variabili.Info_Activity.category, _
                                                Variabili.Info_Activity.remark, _
                                                Variabili.Info_Activity.old_data, _
                                                Variabili.Info_Activity.new_data)
                ' Success: the flag is cleared and the entry is logged with "-" values.
                Case 2
                    Variabili.fg_req_GSM_attiva_modalita_server = -1
                    Variabili.SetGSM_state = state

                    .Label5.Text = StringaTesto(3353) 'Inizializzazione Attivazione Modalità Server eseguita.
                    'metti in AUDITTRAIL
                    Variabili.Info_Activity.dateActivity = Now()
                    Variabili.Info_Activity.category = .Text & "/" & .Label104.Text & "/" & .Label106.Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    Variabili.Info_Activity.new_data = "-"
                    Variabili.Info_Activity.old_data = "-"
                    Call AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, _
                                                Variabili.Info_Activity.computer, _
                                                Variabili.Info_USER.login, _
                                                Variabili.Info_Activity.category, _
                                                Variabili.Info_Activity.remark, _
                                                Variabili.Info_Activity.old_data, _
                                                Variabili.Info_Activity.new_data)
                ' Error: the flag is cleared; unlike the other handlers, old and new are not
                ' copied but reset to "-".
                Case 3
                    Variabili.fg_req_GSM_attiva_modalita_server = -1
                    Variabili.SetGSM_state = state

                    .Label5.Text = StringaTesto(3352) 'Errore di Trasmissione.
                    'metti in AUDITTRAIL
                    Variabili.Info_Activity.dateActivity = Now()
                    Variabili.Info_Activity.category = .Text & "/" & .Label104.Text & "/" & .Label106.Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    Variabili.Info_Activity.new_data = "-"
                    Variabili.Info_Activity.old_data = "-"
                    Call AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, _
                                                Variabili.Info_Activity.computer, _
                                                Variabili.Info_USER.login, _
                                                Variabili.Info_Activity.category, _
                                                Variabili.Info_Activity.remark, _
                                                Variabili.Info_Activity.old_data, _
                                                Variabili.Info_Activity.new_data)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Handles the e-mail connection-security request. It maps the chosen combo text to a code from
    ''' 0 to 2 and queues that code after the stored SSL version.
    ''' </summary>
    Private Sub setGSM_email_modo_sicurezza_connessione()
        Const state As Integer = 46
        With FormImposta_GSM
            Select Case Variabili.fg_req_GSM_email_modo_sicurezza_connessione
                Case -1
                    Variabili.SetGSM_state = state
                Case 0
                    Variabili.fg_req_GSM_email_modo_sicurezza_connessione = 1

                    .Label5.Text = StringaTesto(3722) 'Inizializzazione sicurezza connessione.

                    ' The match is on the texts StringaTesto returns for 3719 to 3721, so
                    ' ComboBox4 must hold exactly those strings. Any other text, including an
                    ' empty one, falls through and sends "0".
                    Dim s As String = "0"
                    Select Case .ComboBox4.Text
                        Case StringaTesto(3719) : s = "0"
                        Case StringaTesto(3720) : s = "1"
                        Case StringaTesto(3721) : s = "2"
                    End Select
                    ' Two fields are sent: the SSL version as stored in Info_AP(matr), which this
                    ' form does not change, then the security code. For example, a stored version
                    ' "1" with the second option gives "<000>DGSMTPSTYLE;1;1".
                    ListBox_SerCmd.Items.Add("<000>DGSMTPSTYLE;" & Info_AP(matr).GSM_sslVersion & ";" & s)

                    Variabili.Info_Activity.dateActivity = Now()
                    Variabili.Info_Activity.category = .Text & "/" & .Label5A.Text & "/" & .Label110.Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    Variabili.Info_Activity.new_data = .ComboBox4.Text
                    ' s is reused to turn the stored code back into display text. If the stored
                    ' code is not "0", "1" or "2", s still holds the code just sent, so old_data
                    ' becomes that bare digit.
                    Select Case Info_AP(matr).GSM_sicurezza_email
                        Case "0" : s = StringaTesto(3719)
                        Case "1" : s = StringaTesto(3720)
                        Case "2" : s = StringaTesto(3721)
                    End Select
                    Variabili.Info_Activity.old_data = s
                    Call AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, _
                                                Variabili.Info_Activity.computer, _
                                                Variabili.Info_USER.login, _
                                                Variabili.Info_Activity.category, _
                                                Variabili.Info_Activity.remark, _
                                                Variabili.Info_Activity.old_data, _
                                                Variabili.Info_Activity.new_data)
                ' Success: the flag is cleared and the entry repeats the security texts captured
                ' at queue time.
                Case 2
                    Variabili.fg_req_GSM_email_modo_sicurezza_connessione = -1
                    Variabili.SetGSM_state = state

                    .Label5.Text = StringaTesto(3724) 'Inizializzazione sicurezza connessione eseguita.
                    'metti in AUDITTRAIL
                    Variabili.Info_Activity.dateActivity = Now()
                    Variabili.Info_Activity.category = .Text & "/" & .Label5A.Text & "/" & .Label110.Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    Call AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, _
                                                Variabili.Info_Activity.computer, _
                                                Variabili.Info_USER.login, _
                                                Variabili.Info_Activity.category, _
                                                Variabili.Info_Activity.remark, _
                                                Variabili.Info_Activity.old_data, _
                                                Variabili.Info_Activity.new_data)
                ' Error: the flag is cleared; the entry below logs the setting as unchanged.
                Case 3
                    Variabili.fg_req_GSM_email_modo_sicurezza_connessione = -1
                    Variabili.SetGSM_state = state

                    .Label5.Text = StringaTesto(3723) 'Errore di Trasmissione.
                    'metti in AUDITTRAIL
                    Variabili.Info_Activity.dateActivity = Now()
                    Variabili.Info_Activity.category = .Text & "/" & .Label5A.Text & "/" & .Label110.Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    ' Equal old and new values mark the security mode as not applied.
                    Variabili.Info_Activity.new_data = Variabili.Info_Activity.old_data
                    Call AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, _
                                                Variabili.Info_Activity.computer, _
                                                Variabili.Info_USER.login, _
                                                Variabili.Info_Activity.category, _
                                                Variabili.Info_Activity.remark, _
                                                Variabili.Info_Activity.old_data, _
                                                Variabili.Info_Activity.new_data)
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Handles the HTTP host request. It sends TextBox31's text as the DURLHOST field and logs it
    ''' against Info_AP(matr).GSM_HTTP_host.
    ''' </summary>
    Private Sub SetGSM_http_host()
        Const state As Integer = 47
        With FormImposta_GSM
            Select Case Variabili.fg_req_GSM_http_host
                Case -1
                    Variabili.SetGSM_state = state
                Case 0
                    Variabili.fg_req_GSM_http_host = 1

                    ' The status text is set before queuing, so the remark logged below reads this
                    ' "sending" text rather than an outcome.
                    .Label5.Text = StringaTesto(4297) 'Invio comando...
                    ' The host text is sent as typed, with no trimming or checks; an empty box
                    ' queues "<000>DURLHOST;".
                    Dim s As String = .TextBox31.Text
                    ListBox_SerCmd.Items.Add("<000>DURLHOST;" & s)
                    'metti in AUDITTRAIL
                    Variabili.Info_Activity.dateActivity = Now()
                    Variabili.Info_Activity.category = .Text & "/" & .Label128.Text & "/" & .Label127.Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    Variabili.Info_Activity.new_data = .TextBox31.Text
                    ' The old host comes from the stored record, so the entry compares that record
                    ' with the typed value.
                    Variabili.Info_Activity.old_data = Info_AP(matr).GSM_HTTP_host
                    Call AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, _
                                                Variabili.Info_Activity.computer, _
                                                Variabili.Info_USER.login, _
                                                Variabili.Info_Activity.category, _
                                                Variabili.Info_Activity.remark, _
                                                Variabili.Info_Activity.old_data, _
                                                Variabili.Info_Activity.new_data)

                ' Success: flag back to -1, and the entry reuses the host pair logged when the
                ' command was queued.
                Case 2
                    Variabili.fg_req_GSM_http_host = -1
                    Variabili.SetGSM_state = state

                    .Label5.Text = StringaTesto(4299) 'OK.
                    'metti in AUDITTRAIL
                    Variabili.Info_Activity.dateActivity = Now()
                    Variabili.Info_Activity.category = .Text & "/" & .Label128.Text & "/" & .Label127.Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    Call AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, _
                                                Variabili.Info_Activity.computer, _
                                                Variabili.Info_USER.login, _
                                                Variabili.Info_Activity.category, _
                                                Variabili.Info_Activity.remark, _
                                                Variabili.Info_Activity.old_data, _
                                                Variabili.Info_Activity.new_data)
                ' Error: flag back to -1; the host is logged as unchanged.
                Case 3
                    Variabili.fg_req_GSM_http_host = -1
                    Variabili.SetGSM_state = state

                    .Label5.Text = StringaTesto(4298) 'Errore di Trasmissione.
                    'metti in AUDITTRAIL
                    Variabili.Info_Activity.dateActivity = Now()
                    Variabili.Info_Activity.category = .Text & "/" & .Label128.Text & "/" & .Label127.Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    ' Copying old into new records that the host change did not take effect.
                    Variabili.Info_Activity.new_data = Variabili.Info_Activity.old_data
                    Call AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, _
                                                Variabili.Info_Activity.computer, _
                                                Variabili.Info_USER.login, _
                                                Variabili.Info_Activity.category, _
                                                Variabili.Info_Activity.remark, _
                                                Variabili.Info_Activity.old_data, _
                                                Variabili.Info_Activity.new_data)

            End Select
        End With
    End Sub

End Class
