' Each method runs one setting change on the connected unit as a small state machine keyed on its
' own fg_req_GSM_* flag, reading the wanted value from the settings window FormImposta_GSM. With
' the flag at 0 it queues a text command in ListBox_SerCmd, moves the flag to 1, shows a "ready"
' message in Label5 and writes an audit record with the old and new value. At 2 (change confirmed)
' or 3 (change refused) it sets the flag to -1, puts its own end code into SetGSM_state, shows the
' outcome and writes a second audit record. At -1 it only repeats the end code, and at 1 or any
' other value it does nothing, so each method is meant to be called repeatedly while the reply is
' awaited. Info_Activity is shared by all of them: the old_data and new_data stored in the 0 step
' are reused by the 2 and 3 steps, so another method overwriting them in between changes what the
' outcome record shows.
Imports System.Net.Mail
Imports System.ComponentModel
Imports MySql.Data.MySqlClient

Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ' ripasso comandi GSM

    Private Sub setGSM_num_2()
        ' End code written to SetGSM_state once this step is finished; the methods below use 23 to
        ' 29 in the same way, one distinct value each, so a caller can tell which step has
        ' completed.
        Dim SetGSM_End As Integer = 22 ' definire ingresso / uscita
        Dim f As FormImposta_GSM
        ' Uses the form's default instance, so every value read and every label written is on the
        ' settings window the user is editing.
        f = FormImposta_GSM
        ' The flag reads as follows: -1 finished, 0 request to send, 1 command queued and reply
        ' awaited (falls to Case Else), 2 change confirmed, 3 change refused.
        Select Case fg_req_GSM_num_2
            Case -1
                ' Reported on every call while finished, without touching the form or the audit
                ' trail.
                SetGSM_state = SetGSM_End
                Exit Sub

            Case 0 ' richiesta impostazione GSM
                ' The flag moves to 1 first, so later calls fall into Case Else and the command is
                ' queued only once per request.
                fg_req_GSM_num_2 = 1
                ' Command for slot 2: with TextBox20 holding 12345 the queued line is
                ' <000>DGNUM;2;12345, and an empty box gives <000>DGNUM;2; because the text is
                ' sent as typed.
                ListBox_SerCmd.Items.Add("<000>" & "DGNUM" & ";" & "2" & ";" & f.TextBox20.Text)
                f.Label5.Text = StringaTesto(3004)  ' pronto modifica numero
                ' Timestamp of the request; the outcome record later takes its own timestamp.
                Info_Activity.dateActivity = Now
                ' Category is a path of on-screen captions: window title, Label65 and Label33,
                ' joined with slashes.
                Info_Activity.category = f.Text & "/" & f.Label65.Text & "/" & f.Label33.Text 'Label33=GSM Num. #2;
                Info_Activity.remark = f.Label5.Text
                Info_Activity.new_data = f.TextBox20.Text
                ' Previous value comes from the cached record of the current unit Info_AP(matr),
                ' new value from the box; both stay in Info_Activity for the outcome record
                ' written in step 2 or 3.
                Info_Activity.old_data = Info_AP(matr).GSM_num_2
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, _
                                       Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data) ' scrivilo in Audit Trail

            Case 2 ' ricevuta conferma di modifica numero
                ' The flag goes straight to -1, so the next call only reports the end code and no
                ' second confirmation record is written.
                fg_req_GSM_num_2 = -1
                SetGSM_state = SetGSM_End
                f.Label5.Text = StringaTesto(3005)  ' modifica impostazioni gsm num 2) effettuata
                Info_Activity.dateActivity = Now
                Info_Activity.category = f.Text & "/" & f.Label65.Text & "/" & f.Label33.Text 'Label33=GSM Num. #2;
                Info_Activity.remark = f.Label5.Text
                ' Only date, category and remark are refreshed here; old_data and new_data are
                ' still the ones stored in step 0, so the record shows the applied change.
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, _
                                       Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data) ' scrivilo in Audit Trail

            Case 3 ' ricevuta conferma di modifica numero NEGATIVA
                fg_req_GSM_num_2 = -1
                SetGSM_state = SetGSM_End
                f.Label5.Text = StringaTesto(3006)  ' modifica impostazioni gsm num 2) NON effettuata
                Info_Activity.dateActivity = Now
                Info_Activity.category = f.Text & "/" & f.Label65.Text & "/" & f.Label33.Text 'Label33=GSM Num. #2;
                Info_Activity.remark = f.Label5.Text
                ' On refusal new_data is set back to old_data, so the record shows the setting as
                ' unchanged.
                Info_Activity.new_data = Info_Activity.old_data
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, _
                                       Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data) ' scrivilo in Audit Trail

            Case Else
                ' Reached with the flag at 1 while the reply is awaited, or with any unlisted
                ' value; nothing is sent or logged. Clearing f only drops this local reference and
                ' leaves the form open.
                f = Nothing
                Exit Sub
        End Select
        ' Same release of the local reference after the 0, 2 and 3 branches; the -1 branch exits
        ' before reaching it.
        f = Nothing
    End Sub

    Private Sub setGSM_num_3()
        ' Same handshake as setGSM_num_2, for slot 3, reporting end code 23.
        Dim SetGSM_End As Integer = 23 ' definire ingresso / uscita
        Dim f As FormImposta_GSM
        f = FormImposta_GSM
        Select Case fg_req_GSM_num_3
            Case -1
                SetGSM_state = SetGSM_End
                Exit Sub

            Case 0 ' richiesta impostazione GSM
                fg_req_GSM_num_3 = 1
                ' Slot 3 command is built from TextBox19, e.g. 12345 gives <000>DGNUM;3;12345.
                ListBox_SerCmd.Items.Add("<000>" & "DGNUM" & ";" & "3" & ";" & f.TextBox19.Text)
                f.Label5.Text = StringaTesto(3007)  ' pronto modifica numero
                Info_Activity.dateActivity = Now
                Info_Activity.category = f.Text & "/" & f.Label65.Text & "/" & f.Label31.Text 'Label31=GSM Num. #1;
                Info_Activity.remark = f.Label5.Text
                Info_Activity.new_data = f.TextBox19.Text
                ' Old value is the cached GSM_num_3 of unit matr, kept for the outcome record.
                Info_Activity.old_data = Info_AP(matr).GSM_num_3
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, _
                                       Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data) ' scrivilo in Audit Trail

            Case 2 ' ricevuta conferma di modifica numero
                ' Confirmation ends the step; later calls only report 23.
                fg_req_GSM_num_3 = -1
                SetGSM_state = SetGSM_End
                f.Label5.Text = StringaTesto(3008)  ' modifica impostazioni gsm num 1) effettuata
                Info_Activity.dateActivity = Now
                Info_Activity.category = f.Text & "/" & f.Label65.Text & "/" & f.Label31.Text 'Label31=GSM Num. #1;
                Info_Activity.remark = f.Label5.Text
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, _
                                       Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data) ' scrivilo in Audit Trail

            Case 3 ' comando non eseguito
                fg_req_GSM_num_3 = -1
                SetGSM_state = SetGSM_End
                f.Label5.Text = StringaTesto(3009)  ' NON modificato numero 1 GSM
                Info_Activity.dateActivity = Now
                Info_Activity.category = f.Text & "/" & f.Label65.Text & "/" & f.Label31.Text 'Label31=GSM Num. #1;
                Info_Activity.remark = f.Label5.Text
                ' Refusal logs the value as unchanged, as in setGSM_num_2.
                Info_Activity.new_data = Info_Activity.old_data
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, _
                                       Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data) ' scrivilo in Audit Trail

            Case Else
                ' Waiting or unexpected flag: no action.
                f = Nothing
                Exit Sub
        End Select

        f = Nothing
    End Sub

    Private Sub setGSM_sms_encode()
        ' Sets the SMS encoding keyword on the unit, end code 24.
        Dim SetGSM_End As Integer = 24 ' definire ingresso / uscita
        Dim f As FormImposta_GSM
        f = FormImposta_GSM
        Select Case fg_req_GSM_sms_encode

            Case -1
                SetGSM_state = SetGSM_End
                Exit Sub

            Case 0 ' richiesta impostazione GSM
                ' <NUM>DGSMSENCODE;<SMS_ENCODE>\r
                fg_req_GSM_sms_encode = 1
                ' With TextKeywordSms holding ABC the queued line is <000>DGSMSENCODE;ABC; unlike
                ' DGNUM there is no slot field.
                ListBox_SerCmd.Items.Add("<000>" & "DGSMSENCODE" & ";" & f.TextKeywordSms.Text)
                f.Label5.Text = StringaTesto(3010)  ' pronto modifica NumeroSMS
                Info_Activity.dateActivity = Now
                Info_Activity.category = f.Text & "/" & f.Label65.Text & "/" & f.Label45.Text 'Label45=GSM SMS prefix;
                Info_Activity.remark = f.Label5.Text
                Info_Activity.new_data = f.TextKeywordSms.Text
                ' Previous value is the cached GSM_sms_encode of unit matr.
                Info_Activity.old_data = Info_AP(matr).GSM_sms_encode
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, _
                                       Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data) ' scrivilo in Audit Trail

            Case 2 ' ricevuta conferma di modifica
                fg_req_GSM_sms_encode = -1
                SetGSM_state = SetGSM_End
                f.Label5.Text = StringaTesto(3011) ' modifica impostazioni sms prefix tx) effettuata
                Info_Activity.dateActivity = Now
                Info_Activity.category = f.Text & "/" & f.Label65.Text & "/" & f.Label45.Text 'Label45=GSM SMS prefix;
                Info_Activity.remark = f.Label5.Text
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, _
                                       Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data) ' scrivilo in Audit Trail

            Case 3 ' comando non eseguito
                fg_req_GSM_sms_encode = -1
                SetGSM_state = SetGSM_End
                f.Label5.Text = StringaTesto(3012) ' modifica impostazioni sms prefix tx) NON effettuata
                Info_Activity.dateActivity = Now
                Info_Activity.category = f.Text & "/" & f.Label65.Text & "/" & f.Label45.Text 'Label45=GSM SMS prefix;
                Info_Activity.remark = f.Label5.Text
                ' A refused change is logged with the old keyword on both sides.
                Info_Activity.new_data = Info_Activity.old_data
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, _
                                       Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data) ' scrivilo in Audit Trail

            Case Else

                f = Nothing
                Exit Sub
        End Select

            f = Nothing
    End Sub

    Private Sub setGSM_ftp_enable()
        ' Changes the periodic FTP switch, end code 25. The DGFP command also carries the period
        ' and the ComboBox3 choice, so all three values are resent from what the form currently
        ' shows.
        Dim SetGSM_End As Integer = 25 ' definire ingresso / uscita
        Dim f As FormImposta_GSM
        f = FormImposta_GSM
        Select Case fg_req_GSM_ftp_enable
            Case -1
                SetGSM_state = SetGSM_End
                Exit Sub

            Case 0 ' richiesta impostazione GSM
                fg_req_GSM_ftp_enable = 1 ' 1=richiesta impostazione inviata ad AP
                ' Payload starts with the switch field: 0; when unchecked, 1; when checked.
                Dim st_dataFTP As String = "0;" 'comando DGFP[xxx]=[aaa][bbb];cccc
                If f.CheckBox_ftp_periodico.Checked = True Then st_dataFTP = "1;"
                ' Linear search of ftp_period for the exact text of the period box; the first
                ' match wins and ends the loop.
                For idx = 0 To (ftp_period.Length - 1) ' cerca il valore da inviare in ftp_period()
                    If ftp_period(idx) = f.ComboBox_Periodo_ftp.Text Then
                        ' The code sent is the array position minus one, so ftp_period(0) gives -1
                        ' and ftp_period(3) gives 2; setGSM_ftp_period adds 1 back when it reads
                        ' the cached period. If no entry matches, nothing is appended and the
                        ' field stays empty.
                        st_dataFTP = st_dataFTP & (idx - 1).ToString  '<---- idx-1 -----
                        Exit For
                    End If
                Next
                ' Third field is the ComboBox3 position plus one, so the first item sends 1 and no
                ' selection (-1) sends 0. Example: box checked, period matching ftp_period(3),
                ' first ComboBox3 item gives 1;2;1 and the line <000>DGFP;1;2;1.
                st_dataFTP = st_dataFTP & ";" & (f.ComboBox3.SelectedIndex + 1).ToString
                ListBox_SerCmd.Items.Add("<000>" & "DGFP" & ";" & st_dataFTP)
                f.Label5.Text = StringaTesto(3016)  ' pronto modifica abilitazione ftp periodico
                Info_Activity.dateActivity = Now
                Info_Activity.category = f.Text & "/" & f.Label36.Text & "/" & f.GroupBox_ftp_periodico.Text & "/" & f.CheckBox_ftp_periodico.Text 'Label36=Connection to Server FTP
                Info_Activity.remark = f.Label5.Text
                ' Both values are cleared first, then rebuilt as readable text such as the
                ' checkbox caption followed by =YES or =NO, not the raw 0 or 1.
                Info_Activity.new_data = ""
                Info_Activity.old_data = ""
                ' valore corrente
                If f.CheckBox_ftp_periodico.Checked = True Then
                    Info_Activity.new_data = f.CheckBox_ftp_periodico.Text & "=YES"
                Else
                    Info_Activity.new_data = f.CheckBox_ftp_periodico.Text & "=NO"
                End If
                ' valore precedente
                If Info_AP(matr).GSM_ftpstatus = "0" Then
                    Info_Activity.old_data = f.CheckBox_ftp_periodico.Text & "=NO"
                Else
                    Info_Activity.old_data = f.CheckBox_ftp_periodico.Text & "=YES"
                End If
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, _
                                       Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data) ' scrivilo in Audit Trail

            Case 2 ' ricevuta conferma di modifica
                fg_req_GSM_ftp_enable = -1
                ' Confirmation ends the step with end code 25 and logs the values stored in step
                ' 0.
                SetGSM_state = SetGSM_End
                f.Label5.Text = StringaTesto(3017) ' modifica impostazioni GSM ftp (enable) effettuata
                Info_Activity.dateActivity = Now
                Info_Activity.category = f.Text & "/" & f.Label36.Text & "/" & f.GroupBox_ftp_periodico.Text & "/" & f.CheckBox_ftp_periodico.Text 'Label36=Connection to Server FTP
                Info_Activity.remark = f.Label5.Text
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, _
                                       Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data) ' scrivilo in Audit Trail

            Case 3 ' errore modifica impostazioni GSM ftp (enable)
                fg_req_GSM_ftp_enable = -1
                SetGSM_state = SetGSM_End
                f.Label5.Text = StringaTesto(3018) ' modifica impostazioni GSM ftp (enable) NON effettuata
                Info_Activity.dateActivity = Now
                Info_Activity.category = f.Text & "/" & f.Label36.Text & "/" & f.GroupBox_ftp_periodico.Text & "/" & f.CheckBox_ftp_periodico.Text 'Label36=Connection to Server FTP
                Info_Activity.remark = f.Label5.Text
                ' Refusal logs the previous switch state as both old and new.
                Info_Activity.new_data = Info_Activity.old_data
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, _
                                       Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data) ' scrivilo in Audit Trail

            Case Else

                f = Nothing
                Exit Sub
        End Select


        f = Nothing
    End Sub

    Private Sub setGSM_ftp_period()
        ' Changes the FTP period, end code 26. It queues exactly the same DGFP payload as
        ' setGSM_ftp_enable, built from the same controls, so the switch and the ComboBox3 value
        ' are resent too.
        Dim SetGSM_End As Integer = 26 ' definire ingresso / uscita
        Dim f As FormImposta_GSM
        f = FormImposta_GSM
        Select Case fg_req_GSM_ftp_period
            Case -1
                SetGSM_state = SetGSM_End
                Exit Sub

            Case 0 ' richiesta impostazione GSM
                fg_req_GSM_ftp_period = 1
                Dim st_dataFTP As String = "0;"
                If f.CheckBox_ftp_periodico.Checked = True Then st_dataFTP = "1;"
                For idx = 0 To (ftp_period.Length - 1) ' cerca il valore da inviare in ftp_period()
                    If ftp_period(idx) = f.ComboBox_Periodo_ftp.Text Then
                        ' Same minus-one mapping as setGSM_ftp_enable; a period text not found in
                        ' ftp_period leaves the field empty.
                        st_dataFTP = st_dataFTP & (idx - 1).ToString  '<------------- idx-1 -----
                        Exit For
                    End If
                Next
                st_dataFTP = st_dataFTP & ";" & (f.ComboBox3.SelectedIndex + 1).ToString
                ListBox_SerCmd.Items.Add("<000>" & "DGFP" & ";" & st_dataFTP)
                f.Label5.Text = StringaTesto(3013)  ' pronto modifica periodo ftp
                Info_Activity.dateActivity = Now
                Info_Activity.category = f.Text & "/" & f.Label36.Text & "/" & f.GroupBox_ftp_periodico.Text & "/" & f.Label57.Text 'Label36=Connection to Server FTP
                Info_Activity.remark = f.Label5.Text
                ' The new value is logged as the period text, not the numeric code that was sent.
                Info_Activity.new_data = f.ComboBox_Periodo_ftp.Text
                ' Inverse of the minus-one mapping: a cached period of 2 reads ftp_period(3). The
                ' cached value must be a whole-number string inside the array range, or CInt or
                ' the index throws, after the flag is already 1 and the command already queued.
                Info_Activity.old_data = ftp_period(CInt(Info_AP(matr).GSM_ftpperiod) + 1)
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, _
                                       Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data) ' scrivilo in Audit Trail

            Case 2 ' ricevuta conferma di modifica
                fg_req_GSM_ftp_period = -1
                ' Confirmation ends the step with end code 26.
                SetGSM_state = SetGSM_End
                f.Label5.Text = StringaTesto(3014) ' modifica impostazioni GSM ftp effettuata
                Info_Activity.dateActivity = Now
                Info_Activity.category = f.Text & "/" & f.Label36.Text & "/" & f.GroupBox_ftp_periodico.Text & "/" & f.Label57.Text 'Label36=Connection to Server FTP
                Info_Activity.remark = f.Label5.Text
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, _
                                       Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data) ' scrivilo in Audit Trail

            Case 3 ' errore modifica impostazioni GSM ftp periodo
                fg_req_GSM_ftp_period = -1
                SetGSM_state = SetGSM_End
                f.Label5.Text = StringaTesto(3015) '  errore modifica impostazioni GSM ftp periodo
                Info_Activity.dateActivity = Now
                Info_Activity.category = f.Text & "/" & f.Label36.Text & "/" & f.GroupBox_ftp_periodico.Text & "/" & f.Label57.Text 'Label36=Connection to Server FTP
                Info_Activity.remark = f.Label5.Text
                ' A refused period is logged with the old period text on both sides.
                Info_Activity.new_data = Info_Activity.old_data
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, _
                                       Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data) ' scrivilo in Audit Trail

            Case Else

                f = Nothing
                Exit Sub
        End Select

            f = Nothing
    End Sub

    Private Sub setGSM_ftp_startdate()
        ' Sends the FTP start date and time, end code 27.
        Dim SetGSM_End As Integer = 27 ' definire ingresso / uscita
        Dim f As FormImposta_GSM
        f = FormImposta_GSM
        Select Case fg_req_GSM_ftp_startdate

            Case -1
                SetGSM_state = SetGSM_End
                Exit Sub

            Case 0 ' #1 richiesta impostazione GSM
                fg_req_GSM_ftp_startdate = 1
                Dim safe_startDate As Date, safe_startTime As Date
                ' Date comes from one picker and time from another; only Year, Month and Day of
                ' the first and Hour, Minute and Second of the second are used.
                safe_startDate = f.DateTimePicker_init_1.Value
                safe_startTime = f.DateTimePicker_init_2.Value
                ' YYMMDD;MMHHSS
                Dim st_DT = String.Format("{0:0000}", safe_startDate.Year).Substring(2) + _
                                    String.Format("{0:00}", safe_startDate.Month) + _
                                    String.Format("{0:00}", safe_startDate.Day) + _
                                    String.Format("{0:00}", safe_startTime.Hour) + _
                                    String.Format("{0:00}", safe_startTime.Minute) + _
                                    String.Format("{0:00}", safe_startTime.Second)
                ' st_DT is twelve digits with no separator: the year is padded to four digits and
                ' Substring(2) keeps the last two, every other part is padded to two, so a time of
                ' 9:05:07 ends the string with 090507. The queued line is <000>RTGF, then those
                ' digits, then a fixed trailing 1.
                ListBox_SerCmd.Items.Add("<000>" & "RTGF" & ";" & st_DT & ";" & "1")
                f.Label5.Text = StringaTesto(3019) ' pronto imposta data e ora
                Info_Activity.dateActivity = Now
                'group et parameter
                Info_Activity.category = f.Text & "/" & f.Label36.Text & "/" & f.GroupBox_ftp_startTime.Text
                Info_Activity.remark = f.Label5.Text
                ' The logged new value is the same twelve-digit string that was sent.
                Info_Activity.new_data = st_DT ' valore corrente
                ' No cached start time is read, so the previous value is logged as a dash.
                Info_Activity.old_data = "-"  ' valore precedente
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, _
                                       Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data) ' scrivilo in Audit Trail

            Case 2 ' #3 ricevuta conferma di modifica
                fg_req_GSM_ftp_startdate = -1
                ' Confirmation ends the step with end code 27.
                SetGSM_state = SetGSM_End
                f.Label5.Text = StringaTesto(3020) ' imposta data ora ftp effettuata
                Info_Activity.dateActivity = Now
                Info_Activity.category = f.Text & "/" & f.Label36.Text & "/" & f.GroupBox_ftp_startTime.Text
                Info_Activity.remark = f.Label5.Text
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, _
                                       Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data) ' scrivilo in Audit Trail

            Case 3 ' errore modifica
                fg_req_GSM_ftp_startdate = -1
                SetGSM_state = SetGSM_End
                f.Label5.Text = StringaTesto(3021) ' errore imposta data ora ftp 
                Info_Activity.dateActivity = Now
                Info_Activity.category = f.Text & "/" & f.Label36.Text & "/" & f.GroupBox_ftp_startTime.Text
                Info_Activity.remark = f.Label5.Text
                ' On refusal new_data becomes the dash, so the record shows no value applied.
                Info_Activity.new_data = Info_Activity.old_data
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, _
                                       Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data) ' scrivilo in Audit Trail

            Case Else

                f = Nothing
                Exit Sub
        End Select

            f = Nothing
    End Sub

    Private Sub setGSM_ftp_startstopdate()
        ' Sends an FTP enable window with a start and a stop moment, end code 28.
        Dim SetGSM_End As Integer = 28 ' definire ingresso / uscita
        Dim f As FormImposta_GSM
        f = FormImposta_GSM
        Select Case fg_req_GSM_ftp_startstopdate

            Case -1
                SetGSM_state = SetGSM_End
                Exit Sub

            Case 0 ' #1 richiesta impostazione GSM
                fg_req_GSM_ftp_startstopdate = 1
                Dim safe_startDate As Date, safe_startTime As Date, safe_stopDate As Date, safe_stopTime As Date
                safe_startDate = f.DateTimePicker_start_1.Value
                safe_startTime = f.DateTimePicker_start_2.Value
                safe_stopDate = f.DateTimePicker_stop_1.Value
                ' Four pickers give date and time for the start and date and time for the stop.
                ' Each pair becomes twelve digits as in setGSM_ftp_startdate, and both are queued
                ' as <000>UTGF followed by the start and stop strings, each after a semicolon.
                safe_stopTime = f.DateTimePicker_stop_2.Value

                ' YYMMDD;MMHHSS
                Dim st_DT1 = String.Format("{0:0000}", safe_startDate.Year).Substring(2) + _
                                    String.Format("{0:00}", safe_startDate.Month) + _
                                    String.Format("{0:00}", safe_startDate.Day) + _
                                    String.Format("{0:00}", safe_startTime.Hour) + _
                                    String.Format("{0:00}", safe_startTime.Minute) + _
                                    String.Format("{0:00}", safe_startTime.Second)
                ' YYMMDD;MMHHSS
                Dim st_DT2 = String.Format("{0:0000}", safe_stopDate.Year).Substring(2) + _
                                    String.Format("{0:00}", safe_stopDate.Month) + _
                                    String.Format("{0:00}", safe_stopDate.Day) + _
                                    String.Format("{0:00}", safe_stopTime.Hour) + _
                                    String.Format("{0:00}", safe_stopTime.Minute) + _
                                    String.Format("{0:00}", safe_stopTime.Second)

                ' UTGF;YYMMDD;MMHHSS;YYMMDD;MMHHSS\r
                ListBox_SerCmd.Items.Add("<000>" & "UTGF" & ";" & st_DT1 & ";" & st_DT2)
                f.Label5.Text = StringaTesto(3022) ' pronto imposta periodo abilitazione ftp
                Info_Activity.dateActivity = Now
                'group et parameter
                Info_Activity.category = f.Text & "/" & f.Label36.Text & "/" & f.GroupBox1.Text
                Info_Activity.remark = f.Label5.Text
                ' The logged new value joins both twelve-digit strings with a semicolon, matching
                ' the command payload.
                Info_Activity.new_data = st_DT1 & ";" & st_DT2 ' valore corrente
                ' The previous window is not read, so old_data is a dash.
                Info_Activity.old_data = "-"  ' valore precedente
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, _
                                       Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data) ' scrivilo in Audit Trail

            Case 2 ' #3 ricevuta conferma di modifica
                fg_req_GSM_ftp_startstopdate = -1
                ' Confirmation ends the step with end code 28.
                SetGSM_state = SetGSM_End
                f.Label5.Text = StringaTesto(3023) ' imposta period abilitazione ftp effettuata
                Info_Activity.dateActivity = Now
                Info_Activity.category = f.Text & "/" & f.Label36.Text & "/" & f.GroupBox1.Text
                Info_Activity.remark = f.Label5.Text
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, _
                                       Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data) ' scrivilo in Audit Trail

            Case 3 ' errore modifica
                fg_req_GSM_ftp_startstopdate = -1
                SetGSM_state = SetGSM_End
                f.Label5.Text = StringaTesto(3024) ' errore imposta periodo abilitazione ftp
                Info_Activity.dateActivity = Now
                Info_Activity.category = f.Text & "/" & f.Label36.Text & "/" & f.GroupBox1.Text
                Info_Activity.remark = f.Label5.Text
                ' Refusal logs the dash on both sides.
                Info_Activity.new_data = Info_Activity.old_data
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, _
                                       Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data) ' scrivilo in Audit Trail

            Case Else

                f = Nothing
                Exit Sub
        End Select


        f = Nothing
    End Sub

    Private Sub setGSM_email_enable()
        ' Changes the periodic e-mail switch, end code 29. The payload follows the DGFP scheme
        ' with CheckBox2, ComboBox1 and ComboBox2 and is queued as DGEP.
        Dim SetGSM_End As Integer = 29 ' definire ingresso / uscita
        Dim f As FormImposta_GSM
        f = FormImposta_GSM
        Select Case fg_req_GSM_email_enable
            Case -1
                SetGSM_state = SetGSM_End
                Exit Sub

            Case 0 ' richiesta impostazione GSM
                fg_req_GSM_email_enable = 1
                Dim st_dataFTP As String = "0;"
                If f.CheckBox2.Checked = True Then st_dataFTP = "1;"
                ' The e-mail period box is matched against the same ftp_period list, with the same
                ' minus-one code and an empty field when nothing matches.
                For idx = 0 To (ftp_period.Length - 1) ' cerca il valore da inviare in ftp_period()
                    If ftp_period(idx) = f.ComboBox1.Text Then
                        st_dataFTP = st_dataFTP & (idx - 1).ToString
                        Exit For
                    End If
                Next
                ' Example: box unchecked, ComboBox1 matching ftp_period(1), second ComboBox2 item
                ' gives 0;0;2 and the line <000>DGEP;0;0;2.
                st_dataFTP = st_dataFTP & ";" & (f.ComboBox2.SelectedIndex + 1).ToString
                ListBox_SerCmd.Items.Add("<000>" & "DGEP" & ";" & st_dataFTP)
                f.Label5.Text = StringaTesto(3028)  ' pronto modifica abilitazione e-mail periodica
                Info_Activity.dateActivity = Now
                Info_Activity.category = f.Text & "/" & f.Label87.Text & "/" & f.GroupBox4.Text & "/" & f.CheckBox2.Text 'Label87=Connection to Server e_mail
                Info_Activity.remark = f.Label5.Text
                ' Values are rebuilt as caption=YES or caption=NO text, as for the FTP switch.
                Info_Activity.new_data = ""
                Info_Activity.old_data = ""
                ' valore corrente
                If f.CheckBox2.Checked = True Then
                    Info_Activity.new_data = f.CheckBox2.Text & "=YES"
                Else
                    Info_Activity.new_data = f.CheckBox2.Text & "=NO"
                End If
                ' valore precedente
                If Info_AP(matr).GSM_emailstatus = "0" Then
                    Info_Activity.old_data = f.CheckBox2.Text & "=NO"
                Else
                    Info_Activity.old_data = f.CheckBox2.Text & "=YES"
                End If
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, _
                                       Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data) ' scrivilo in Audit Trail

            Case 2 ' ricevuta conferma di modifica
                fg_req_GSM_email_enable = -1
                ' Confirmation ends the step with end code 29.
                SetGSM_state = SetGSM_End
                f.Label5.Text = StringaTesto(3029) ' modifica impostazioni abilitazione e-mail
                Info_Activity.dateActivity = Now
                Info_Activity.category = f.Text & "/" & f.Label87.Text & "/" & f.GroupBox4.Text & "/" & f.CheckBox2.Text 'Label87=Connection to Server e_mail
                Info_Activity.remark = f.Label5.Text
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, _
                                       Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data) ' scrivilo in Audit Trail

            Case 3 ' errore modifica 
                fg_req_GSM_email_enable = -1
                SetGSM_state = SetGSM_End
                f.Label5.Text = StringaTesto(3030) ' errore modifica impostazioni abilitazione e-mail
                Info_Activity.dateActivity = Now
                Info_Activity.category = f.Text & "/" & f.Label87.Text & "/" & f.GroupBox4.Text & "/" & f.CheckBox2.Text 'Label87=Connection to Server e_mail
                Info_Activity.remark = f.Label5.Text
                ' Refusal logs the previous e-mail switch state as both old and new.
                Info_Activity.new_data = Info_Activity.old_data
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, _
                                       Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data) ' scrivilo in Audit Trail
            Case Else

                ' Waiting (flag 1) or an unexpected flag value: nothing is sent or logged.
                f = Nothing
                Exit Sub
        End Select

        f = Nothing
    End Sub

End Class
