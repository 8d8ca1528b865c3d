' These routines are step handlers of a polled state machine that sends settings and log requests
' to an AP unit through the ListBox_SerCmd command queue and records each step in the audit trail.
' Each routine reads its own request flag: 0 queues the command and moves to 1, 1 counts
' cntTimeOut down, 2 handles the reply, 3 handles a communication error, and -1 only sets
' SetAP_state. These methods read flag values 2 and 3 but never assign them. Info_Activity is
' shared, so the old and new values saved when sending are still there when the reply or error is
' logged.
Imports System.IO.Ports
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
Imports System.Net.Mail
Imports PdfSharp
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf
Imports ZedGraph
Imports MigraDoc
Imports MigraDoc.Rendering
Imports MigraDoc.RtfRendering
Imports MigraDoc.DocumentObjectModel
Imports MigraDoc.DocumentObjectModel.Tables
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
Imports MailKit.Net.Smtp
Imports MailKit
Imports MimeKit
Imports System.Security.Cryptography
Imports System.Web
Imports System.Drawing.Drawing2D

Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Requests the oldest log record from the AP. On the reply it fills the download form's date
    ''' range from that record's timestamp up to now.
    ''' </summary>
    Private Sub setAP_OldestLog()

        Dim formDumpAP = FormScaricoDati_AP

        ' Flag cycle: 0 sends and moves to 1. While waiting at 1, a timeout drops back to 0, so
        ' the request is sent again instead of failing. Values 2 and 3 finish the request and park
        ' the flag at -1.
        Select Case fg_req_AP_log_oldest
            Case -1
                SetAP_state = -1
            Case 0
                fg_req_AP_log_oldest = 1
                ' Unlike the unit-change commands, this one is addressed with addr_AP and has no
                ' "<000>"/"<255>" prefix.
                ListBox_SerCmd.Items.Add(addr_AP & "RP")

                formDumpAP.Label5.Text = StringaTesto(2233) 'Richiedo più datato
                ' The countdown starts from 300 on every send, including the resend that follows a
                ' timeout.
                cntTimeOut = 300
                Info_Activity.dateActivity = Now
                Info_Activity.category = formDumpAP.Label5.Text
                Info_Activity.remark = ""
                Dim old_data As String = ""
                Dim new_data As String = ""
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, old_data, new_data)
            Case 1 'in attesa risposta
                ' The countdown stops at 0 and the timeout fires when it reaches 1. From 300 that
                ' takes 299 waiting calls, after which case 0 queues the same command again and
                ' writes another audit entry.
                If cntTimeOut > 0 Then cntTimeOut -= 1
                If cntTimeOut = 1 Then 'time out
                    fg_req_AP_log_oldest = 0
                End If
            Case 2 'risposta dal campo
                ' Parking the flag at -1 makes later calls fall into case -1, so the reply is
                ' processed only once.
                fg_req_AP_log_oldest = -1
                SetAP_state = -1

                cntTimeOut = 300

                formDumpAP.Label5.Text = StringaTesto(2234) 'Ricevuto log più vecchio

                'yyMMddHHmmss
                Dim a_str As String = datoOld.dateTime
                ' Each two-character field goes through Integer and back to a two-digit string, so
                ' a non-numeric field throws here. The year is always placed in 2000–2099.
                ' Example: "230415093007" gives 2023-04-15 09:30:07.
                Dim _year As String = "20" & String.Format("{0:00}", CType(a_str.Substring(0, 2), Integer))
                Dim _month As String = String.Format("{0:00}", CType(a_str.Substring(2, 2), Integer))
                Dim _day As String = String.Format("{0:00}", CType(a_str.Substring(4, 2), Integer))
                Dim _hour As String = String.Format("{0:00}", CType(a_str.Substring(6, 2), Integer))
                Dim _min As String = String.Format("{0:00}", CType(a_str.Substring(8, 2), Integer))
                Dim _sec As String = String.Format("{0:00}", CType(a_str.Substring(10, 2), Integer))
                ' An impossible date, such as month 13, makes the DateTime constructor throw
                ' before any picker is changed.
                formDumpAP.DateTimePicker8B_1.Value = New DateTime(Convert.ToInt16(_year), Convert.ToInt16(_month), Convert.ToInt16(_day), Convert.ToInt16(_hour), Convert.ToInt16(_min), Convert.ToInt16(_sec))
                ' Pickers 1 and 2 both start at the oldest record, and pickers 3 and 4 at the
                ' current time. Button8B_2 is enabled only after a valid reply.
                formDumpAP.DateTimePicker8B_2.Value = formDumpAP.DateTimePicker8B_1.Value
                formDumpAP.DateTimePicker8B_3.Value = Now
                formDumpAP.DateTimePicker8B_4.Value = Now
                formDumpAP.Button8B_2.Enabled = True

                Info_Activity.dateActivity = Now
                Info_Activity.category = formDumpAP.Label5.Text
                Info_Activity.remark = ""
                Dim old_data As String = ""
                Dim new_data As String = ""
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, old_data, new_data)
            ' Label5 is not updated on a communication error, so the audit category reuses
            ' whatever text it already shows, normally the "requesting oldest" message from case
            ' 0.
            Case 3 'errore di comunicazione
                fg_req_AP_log_oldest = -1
                SetAP_state = -1

                cntTimeOut = 300

                Info_Activity.dateActivity = Now
                Info_Activity.category = formDumpAP.Label5.Text
                Info_Activity.remark = ""
                Dim old_data As String = ""
                Dim new_data As String = ""
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, old_data, new_data)
        End Select

        ' This only clears the local reference. The form itself stays open.
        formDumpAP = Nothing

    End Sub

    ''' <summary>
    ''' Runs the log download from the AP for the range dataInizioDumpAP–dataFineDumpAP. Live
    ''' monitoring is suspended from the start until completion (4) or timeout (5), which restore
    ''' the button and monitoring together.
    ''' </summary>
    Private Sub SetAP_DumpLogAP()

        Dim formDumpAP = FormScaricoDati_AP

        ' This flag has no countdown of its own. The timeout is reached through value 5, and the
        ' request start time is saved in DumpAPTime_out.
        Select Case fg_dump_fromAP
            Case -1
                SetAP_state = -1
            Case 0
                fg_dump_fromAP = 1
                cntTimeOut = 300
                ' Monitoring stays off for the whole download. Only cases 4 and 5 turn it back on,
                ' so if the flag stopped at another value, monitoring would stay off.
                fg_monitor = False
                ' Command layout is address, "UT", start, end and a trailing "1", separated by
                ' semicolons.
                ListBox_SerCmd.Items.Add(addr_AP & "UT;" & dataInizioDumpAP & ";" & dataFineDumpAP & ";1")

                formDumpAP.Label5.Text = StringaTesto(2367) 'Dump Log to AP
                ' The start time is stamped at send, so any elapsed-time check measures from the
                ' moment the command was queued.
                DumpAPTime_out = Nothing
                DumpAPTime_out = Now

                Info_Activity.dateActivity = Now
                Info_Activity.category = formDumpAP.Label5.Text
                Info_Activity.remark = ""
                Dim old_data As String = ""
                Dim new_data As String = ""
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, old_data, new_data)

                ' fg_new_command is raised only when the dump command is queued. The other
                ' routines here do not touch it.
                fg_new_command = True

            ' While waiting, the sub-step index and sub-flag are reset on every call, so the event
            ' reading in step 3 always begins from its first step.
            Case 1, 2 'attesa  risposta campo
                IndiceStepDumpAp = 0
                fg_SUB_dump_fromAP = 0 'lettura eventi full
            ' Req_scarico_dati_AP is called on every pass while the flag stays at 3. This routine
            ' does not advance the flag.
            Case 3
                'sono in attesa di ricevere i log. finito di ricevere i log sarà attivato fg_new_command
                Req_scarico_dati_AP()

            ' Completion and timeout restore the same button image, text and monitoring. They
            ' differ only in the Label5 message written to the audit trail.
            Case 4 'dump completato

                formDumpAP.Button8B_1.Image = My.Resources.import1
                formDumpAP.Button8B_1.Text = StringaTesto(1015)
                fg_monitor = True

                fg_dump_fromAP = -1
                SetAP_state = -1

                formDumpAP.Label5.Text = StringaTesto(2368) 'Completed Data transfer from AP

                Info_Activity.dateActivity = Now
                Info_Activity.category = formDumpAP.Label5.Text
                Info_Activity.remark = ""
                Dim old_data As String = ""
                Dim new_data As String = ""
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, old_data, new_data)
            Case 5 'time out

                formDumpAP.Button8B_1.Image = My.Resources.import1
                formDumpAP.Button8B_1.Text = StringaTesto(1015)
                fg_monitor = True

                fg_dump_fromAP = -1
                SetAP_state = -1

                formDumpAP.Label5.Text = StringaTesto(2708) 'Timed Out

                Info_Activity.dateActivity = Now
                Info_Activity.category = formDumpAP.Label5.Text
                Info_Activity.remark = ""
                Dim old_data As String = ""
                Dim new_data As String = ""
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, old_data, new_data)


        End Select

        formDumpAP = Nothing

    End Sub

    ''' <summary>
    ''' Changes the rain measurement unit on the AP and logs the old and new units. Every exit path
    ''' moves SetAP_state to 27.
    ''' </summary>
    Private Sub setAP_cambio_umPioggia()

        Dim formImposta As FormImposta_AP

        formImposta = FormImposta_AP

        ' Same flag cycle as the other requests: 0 sends, 1 waits and resends on timeout, 2 is the
        ' reply, 3 is the error, and -1 is idle.
        Select Case fg_req_AP_cambio_umPioggia
            Case -1
                SetAP_state = 27
            Case 0
                fg_req_AP_cambio_umPioggia = 1

                formImposta.Label5.Text = StringaTesto(3320) 'Change U.M.

                cntTimeOut = 300 '30 secondi

                Dim str As String = ""
                ' The checkbox only chooses which of the two prefixes opens the command. No
                ' addr_AP is added to this command.
                If Not formImposta.CheckBox3B_4.Checked Then
                    str = "<000>"
                Else
                    str = "<255>"
                End If
                str = str & "Tr;"

                ' Index 0..2 maps to codes 38..40. Any other index, such as -1 when nothing is
                ' selected, appends no code and queues just the prefix and "Tr;".
                Select Case formImposta.ComboBox3B_4.SelectedIndex
                    Case 0
                        str = str & "38"
                    Case 1
                        str = str & "39"
                    Case 2
                        str = str & "40"
                End Select

                ListBox_SerCmd.Items.Add(str)

                ' The old unit comes from the stored record of the unit selected by matr, and the
                ' new unit from the combo text. The reply and error cases log these same values
                ' again.
                Info_Activity.new_data = formImposta.ComboBox3B_4.Text
                Info_Activity.old_data = unitMeas(CInt(Info_AP(matr).UmPioggia))
                Info_Activity.dateActivity = Now
                Info_Activity.category = formImposta.Text & "/" & formImposta.Label3B.Text & "/" & formImposta.Label3B_4.Text
                Info_Activity.remark = formImposta.Label5.Text
                If formImposta.CheckBox3B_4.Checked Then
                    Info_Activity.remark &= " (" & formImposta.CheckBox3B_4.Text & ")"
                End If
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            Case 1 'in attesa di risposta dal campo
                If cntTimeOut > 0 Then cntTimeOut -= 1
                ' A timeout returns the flag to 0, which re-sends the command and writes another
                ' audit entry with the combo's current text.
                If cntTimeOut = 1 Then
                    fg_req_AP_cambio_umPioggia = 0
                End If
            ' On success the audit row repeats the old and new units saved in case 0. The combo is
            ' not read again.
            Case 2 'risposta dal campo
                SetAP_state = 27
                fg_req_AP_cambio_umPioggia = -1

                formImposta.Label5.Text = StringaTesto(3321) ' Changed U.M.

                cntTimeOut = 300

                Info_Activity.dateActivity = Now
                Info_Activity.category = formImposta.Text & "/" & formImposta.Label3B.Text & "/" & formImposta.Label3B_4.Text
                Info_Activity.remark = formImposta.Label5.Text
                If formImposta.CheckBox3B_4.Checked Then Info_Activity.remark &= " (" & formImposta.CheckBox3B_4.Text & ")"
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            ' On error, new_data is overwritten with old_data so the audit row shows no change.
            ' Because Info_Activity is shared, this leaves new_data equal to old_data until the
            ' next send.
            Case 3 ' errore di comunicazione
                SetAP_state = 27
                fg_req_AP_cambio_umPioggia = -1

                formImposta.Label5.Text = StringaTesto(3322) ' No data

                cntTimeOut = 300

                Info_Activity.dateActivity = Now
                Info_Activity.category = formImposta.Text & "/" & formImposta.Label3B.Text & "/" & formImposta.Label3B_4.Text
                Info_Activity.remark = formImposta.Label5.Text
                If formImposta.CheckBox3B_4.Checked Then Info_Activity.remark &= " (" & formImposta.CheckBox3B_4.Text & ")"
                Info_Activity.new_data = Info_Activity.old_data
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
        End Select

        formImposta = Nothing

    End Sub

    ''' <summary>
    ''' Changes the pressure unit stored as UmPressDiff_r4 using the "TPD4" command. The flow
    ''' matches the rain-unit routine, and every exit path moves SetAP_state to 28.
    ''' </summary>
    Private Sub setAP_cambio_umPress_r4()

        Dim formImposta As FormImposta_AP

        formImposta = FormImposta_AP

        Select Case fg_req_AP_cambio_umPress_r4
            Case -1
                SetAP_state = 28
            Case 0
                fg_req_AP_cambio_umPress_r4 = 1

                formImposta.Label5.Text = StringaTesto(3323) 'Change U.M.

                cntTimeOut = 300 '30 secondi

                Dim str As String = ""
                If Not formImposta.CheckBox3B_5.Checked Then
                    str = "<000>"
                Else
                    str = "<255>"
                End If
                str = str & "TPD4;"

                ' Matches the combo text against strUmPressure entries 0..12 and sends the code
                ' index+5, so entry 3 sends "8" and entry 12 sends "17". Text matching no entry
                ' appends nothing. If two entries are equal, the first matching Case wins.
                Select Case formImposta.ComboBox3B_5.Text
                    Case strUmPressure(0)
                        str = str & "5"
                    Case strUmPressure(1)
                        str = str & "6"
                    Case strUmPressure(2)
                        str = str & "7"
                    Case strUmPressure(3)
                        str = str & "8"
                    Case strUmPressure(4)
                        str = str & "9"
                    Case strUmPressure(5)
                        str = str & "10"
                    Case strUmPressure(6)
                        str = str & "11"
                    Case strUmPressure(7)
                        str = str & "12"
                    Case strUmPressure(8)
                        str = str & "13"
                    Case strUmPressure(9)
                        str = str & "14"
                    Case strUmPressure(10)
                        str = str & "15"
                    Case strUmPressure(11)
                        str = str & "16"
                    Case strUmPressure(12)
                        str = str & "17"
                End Select

                ListBox_SerCmd.Items.Add(str)

                Info_Activity.new_data = formImposta.ComboBox3B_5.Text
                ' The old unit is read from the r4 field of the selected unit's record, so the
                ' audit shows the unit before the change.
                Info_Activity.old_data = unitMeas(CInt(Info_AP(matr).UmPressDiff_r4))
                Info_Activity.dateActivity = Now
                Info_Activity.category = formImposta.Text & "/" & formImposta.Label3B.Text & "/" & formImposta.Label3B_5.Text
                Info_Activity.remark = formImposta.Label5.Text
                If formImposta.CheckBox3B_5.Checked Then
                    Info_Activity.remark &= " (" & formImposta.CheckBox3B_5.Text & ")"
                End If
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            Case 1 'in attesa di risposta dal campo
                If cntTimeOut > 0 Then cntTimeOut -= 1
                If cntTimeOut = 1 Then
                    fg_req_AP_cambio_umPress_r4 = 0
                End If
            Case 2 'risposta dal campo
                SetAP_state = 28
                fg_req_AP_cambio_umPress_r4 = -1

                formImposta.Label5.Text = StringaTesto(3324) ' Changed U.M.

                cntTimeOut = 300

                Info_Activity.dateActivity = Now
                Info_Activity.category = formImposta.Text & "/" & formImposta.Label3B.Text & "/" & formImposta.Label3B_5.Text
                Info_Activity.remark = formImposta.Label5.Text
                If formImposta.CheckBox3B_5.Checked Then
                    Info_Activity.remark &= " (" & formImposta.CheckBox3B_5.Text & ")"
                End If
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            Case 3 'errore di comunicazione
                SetAP_state = 28
                fg_req_AP_cambio_umPress_r4 = -1

                formImposta.Label5.Text = StringaTesto(3325) ' No data

                cntTimeOut = 300

                Info_Activity.dateActivity = Now
                Info_Activity.category = formImposta.Text & "/" & formImposta.Label3B.Text & "/" & formImposta.Label3B_5.Text
                Info_Activity.remark = formImposta.Label5.Text
                If formImposta.CheckBox3B_5.Checked Then
                    Info_Activity.remark &= " (" & formImposta.CheckBox3B_5.Text & ")"
                End If
                Info_Activity.new_data = Info_Activity.old_data
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
        End Select

        formImposta = Nothing

    End Sub

    ''' <summary>
    ''' Same as the r4 routine, but it sends "TPDD" from ComboBox3B_6 and records the
    ''' UmPressDiff_r1_r2_r3_r5 field. Every exit path moves SetAP_state to 29.
    ''' </summary>
    Private Sub setAP_cambio_umPress_r1_r2_r3_r5()

        Dim formImposta As FormImposta_AP

        formImposta = FormImposta_AP

        Select Case fg_req_AP_cambio_umPress_r1_r2_r3_r5
            Case -1
                SetAP_state = 29
            Case 0
                fg_req_AP_cambio_umPress_r1_r2_r3_r5 = 1

                formImposta.Label5.Text = StringaTesto(3323) 'Change U.M.

                cntTimeOut = 300 '30 secondi

                Dim str As String = ""
                If Not formImposta.CheckBox3B_6.Checked Then
                    str = "<000>"
                Else
                    str = "<255>"
                End If
                ' It uses the same strUmPressure-to-code table, index+5, as the r4 routine.
                str = str & "TPDD;"

                Select Case formImposta.ComboBox3B_6.Text
                    Case strUmPressure(0)
                        str = str & "5"
                    Case strUmPressure(1)
                        str = str & "6"
                    Case strUmPressure(2)
                        str = str & "7"
                    Case strUmPressure(3)
                        str = str & "8"
                    Case strUmPressure(4)
                        str = str & "9"
                    Case strUmPressure(5)
                        str = str & "10"
                    Case strUmPressure(6)
                        str = str & "11"
                    Case strUmPressure(7)
                        str = str & "12"
                    Case strUmPressure(8)
                        str = str & "13"
                    Case strUmPressure(9)
                        str = str & "14"
                    Case strUmPressure(10)
                        str = str & "15"
                    Case strUmPressure(11)
                        str = str & "16"
                    Case strUmPressure(12)
                        str = str & "17"
                End Select

                ListBox_SerCmd.Items.Add(str)

                Info_Activity.new_data = formImposta.ComboBox3B_6.Text
                Info_Activity.old_data = unitMeas(CInt(Info_AP(matr).UmPressDiff_r1_r2_r3_r5))
                Info_Activity.dateActivity = Now
                Info_Activity.category = formImposta.Text & "/" & formImposta.Label3B.Text & "/" & formImposta.Label3B_6.Text
                Info_Activity.remark = formImposta.Label5.Text
                If formImposta.CheckBox3B_6.Checked Then
                    Info_Activity.remark &= " (" & formImposta.CheckBox3B_6.Text & ")"
                End If
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            Case 1 'in attesa di risposta dal campo
                If cntTimeOut > 0 Then cntTimeOut -= 1
                If cntTimeOut = 1 Then
                    fg_req_AP_cambio_umPress_r1_r2_r3_r5 = 0
                End If
            Case 2 'risposta dal campo
                SetAP_state = 29
                fg_req_AP_cambio_umPress_r1_r2_r3_r5 = -1

                formImposta.Label5.Text = StringaTesto(3324) ' Changed U.M.

                cntTimeOut = 300

                Info_Activity.dateActivity = Now
                Info_Activity.category = formImposta.Text & "/" & formImposta.Label3B.Text & "/" & formImposta.Label3B_6.Text
                Info_Activity.remark = formImposta.Label5.Text
                If formImposta.CheckBox3B_6.Checked Then
                    Info_Activity.remark &= " (" & formImposta.CheckBox3B_6.Text & ")"
                End If
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            Case 3 'errore di comunicazione
                SetAP_state = 29
                fg_req_AP_cambio_umPress_r1_r2_r3_r5 = -1

                formImposta.Label5.Text = StringaTesto(3325) ' No data

                cntTimeOut = 300

                Info_Activity.dateActivity = Now
                Info_Activity.category = formImposta.Text & "/" & formImposta.Label3B.Text & "/" & formImposta.Label3B_6.Text
                Info_Activity.remark = formImposta.Label5.Text
                If formImposta.CheckBox3B_6.Checked Then
                    Info_Activity.remark &= " (" & formImposta.CheckBox3B_6.Text & ")"
                End If
                Info_Activity.new_data = Info_Activity.old_data
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
        End Select

        formImposta = Nothing

    End Sub

    ''' <summary>
    ''' Sends the battery level threshold settings to the AP and logs the threshold change. Every
    ''' exit path moves SetAP_state to the local value 99.
    ''' </summary>
    Private Sub setAP_BatteryLevel()

        ' A single local holds the next state for all exit paths, so it is changed in one place.
        Dim setAPstate As Integer = 99
        Dim formImposta As FormImposta_AP

        formImposta = FormImposta_AP

        Select Case fg_req_AP_BatteryLevel
            Case -1
                SetAP_state = setAPstate
            Case 0
                fg_req_AP_BatteryLevel = 1

                cntTimeOut = 300 '30 secondi
                ' Layout: address, "TW", mode (0 if RadioButton2B_4 is checked, else 1),
                ' NumericUpDown2B_2 times ten, then NumericUpDown1. Example: checked, 3.6 and 20
                ' give "TW;0;36;20" after the address.
                Dim str = addr_AP & "TW"
                If formImposta.RadioButton2B_4.Checked Then
                    str = str & ";0;"
                Else
                    str = str & ";1;"
                End If
                ' Scaling by ten sends the value as an integer in tenths. Convert.ToInt32 on a
                ' Decimal rounds halves to even, so 3.65 is sent as 36.
                Dim value As String = Convert.ToInt32(formImposta.NumericUpDown2B_2.Value * 10).ToString
                str = str & value
                str = str & ";" & formImposta.NumericUpDown1.Value.ToString
                ListBox_SerCmd.Items.Add(str)

                formImposta.Label5.Text = StringaTesto(4463) ' Sending Battery level threshold

                Info_Activity.dateActivity = Now
                Info_Activity.category = formImposta.Text & "/" & formImposta.Label7.Text & "/" & formImposta.GroupBox1.Text
                Info_Activity.remark = formImposta.Label5.Text
                ' Only NumericUpDown1 is logged as the new value. The mode and the scaled
                ' NumericUpDown2B_2 value sent in the same command are not in the audit row.
                Info_Activity.old_data = Info_AP(matr).BatteryLevelThld
                Info_Activity.new_data = formImposta.NumericUpDown1.Value.ToString
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            Case 1 'attesa risposta campo
                If cntTimeOut > 0 Then cntTimeOut -= 1
                If cntTimeOut = 1 Then 'time out
                    fg_req_AP_BatteryLevel = 0
                End If

            Case 2 'risposta dal campo
                SetAP_state = setAPstate
                fg_req_AP_BatteryLevel = -1

                formImposta.Label5.Text = StringaTesto(4464) ' Battery level threshold changed

                cntTimeOut = 300

                Info_Activity.dateActivity = Now
                Info_Activity.category = formImposta.Text & "/" & formImposta.Label7.Text & "/" & formImposta.GroupBox1.Text
                Info_Activity.remark = formImposta.Label5.Text
                ' The old value is read again from the stored record at reply time rather than
                ' reused from case 0.
                Info_Activity.old_data = Info_AP(matr).BatteryLevelThld
                Info_Activity.new_data = formImposta.NumericUpDown1.Value.ToString
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            Case 3 'errore di comunicazione
                SetAP_state = setAPstate
                fg_req_AP_BatteryLevel = -1

                formImposta.Label5.Text = StringaTesto(4465) ' Battery level threshold did not change

                cntTimeOut = 300

                Info_Activity.dateActivity = Now
                Info_Activity.category = formImposta.Text & "/" & formImposta.Label7.Text & "/" & formImposta.GroupBox1.Text
                Info_Activity.remark = formImposta.Label5.Text
                ' On error the audit shows no change because new_data is set equal to the old
                ' threshold.
                Info_Activity.new_data = Info_Activity.old_data
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

        End Select

        ' Clears only the local reference. The settings form remains open.
        formImposta = Nothing

    End Sub

End Class
