' Runs the instrument set-up requests issued from FormImposta_ED, with one request per method.
' Each method is a small state machine keyed on its own flag field and must be called repeatedly.
' On flag 0 it builds a text command of the form "<addr>XX;args" and queues it in ListBox_SerCmd.
' It also arms the shared cntTimeOut at 300 and writes an audit-trail row to MySQL. On flag 1 most
' methods count down and re-send, while the higher flag values show an outcome, log it and drop
' the flag to -1. On -1 a method writes a step number into SetED_state, or into Sub_SetED_state
' for channel user codes, which moves the caller to its next step.
Imports System.Math
Imports System.Data.OleDb
Imports System.Xml.XPath
Imports MySql.Data.MySqlClient
Imports System.Net.Mail
Imports MigraDoc.DocumentObjectModel
Imports MigraDoc.DocumentObjectModel.Styles
Imports MigraDoc.RtfRendering
Imports MigraDoc.DocumentObjectModel.Tables
Imports CabLib
Imports System.Net.Sockets
Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles the log dump over the date range dataInizioDumpED..dataFineDumpED, keyed on
    ''' fg_dump_fromED. Both completion paths (4 and 5) and the -1 path lead SetED_state to 15. An
    ''' abort leaves the flag at -1, so the next call makes that move.
    ''' </summary>
    Private Sub setED_DumpLogED()
        Select Case fg_dump_fromED
            Case -1
                SetED_state = 15

            Case 0
                fg_dump_fromED = 1
                cntTimeOut = 300
                FormImposta_ED.Label5.Text = StringaTesto(2235)
                ' The address goes through CInt and then the "000" format, so IndirizzoSetup "7"
                ' gives "<007>UT;" followed by the start date, ";" and the end date. The same
                ' prefix is built the same way for every command in these methods.
                ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">UT" & ";" & dataInizioDumpED & ";" & dataFineDumpED)
                Info_Activity.dateActivity = Now
                ' Category joins form text, tab label, "/" and then ";start;end", so the dump
                ' range is recorded as "Form/Tab/;start;end".
                Info_Activity.category = FormImposta_ED.Text & "/" & FormImposta_ED.Label6B.Text & "/" & ";" & dataInizioDumpED & ";" & dataFineDumpED
                Info_Activity.remark = FormImposta_ED.Label5.Text
                Info_Activity.new_data = "-"
                Info_Activity.old_data = "-"
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            ' Unlike the other steps, these flag values do not count cntTimeOut down; they only
            ' refresh the progress text and watch for an abort request.
            Case 1, 2, 3
                FormImposta_ED.Label5.Text = StringaTesto(2236)
                ' The abort is handled once: the flag is cleared first, so the next call with the
                ' same dump flag does not send UA a second time.
                If fg_dumpAbort_fromED = True Then
                    fg_dumpAbort_fromED = False
                    ' The queue is emptied before UA is added, so any commands still waiting are
                    ' dropped and the abort is the only pending command.
                    ListBox_SerCmd.Items.Clear()
                    fg_new_command = True
                    ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">UA")
                    FormImposta_ED.RichTextBox6B_1.Text = StringaTesto(2128)
                    FormImposta_ED.Button6B_1.Image = My.Resources.import1
                    FormImposta_ED.Button6B_1.Text = StringaTesto(1015)
                    ' Whatever has already arrived in m_hexEditReceive is parsed even on abort, so
                    ' a partial dump is still processed. The radio button selects the parsing
                    ' variant.
                    Parsing_DumpMemory(m_hexEditReceive.Text, FormImposta_ED.RadioButton6B_1.Checked, False, Nothing)
                    ' Setting -1 here, without touching SetED_state, defers the move to state 15
                    ' until the next call reaches Case -1.
                    fg_dump_fromED = -1
                    fg_monitor = True

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = FormImposta_ED.Text & "/" & FormImposta_ED.Label6B.Text & "/" & ";" & dataInizioDumpED & ";" & dataFineDumpED
                    Info_Activity.remark = StringaTesto(2128)
                    Info_Activity.new_data = "-"
                    Info_Activity.old_data = "-"
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                    fg_new_command = True
                End If
            ' Completion path that parses the received dump. It logs before parsing, so the audit
            ' row is written even if parsing then fails.
            Case 4
                SetED_state = 15
                fg_dump_fromED = -1
                fg_monitor = True
                FormImposta_ED.Label5.Text = StringaTesto(2237)
                FormImposta_ED.Button6B_1.Image = My.Resources.import1
                FormImposta_ED.Button6B_1.Text = StringaTesto(1015)
                FormImposta_ED.Button6B_1.Enabled = True
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_ED.Text & "/" & FormImposta_ED.Label6B.Text & "/" & ";" & dataInizioDumpED & ";" & dataFineDumpED
                Info_Activity.remark = FormImposta_ED.Label5.Text
                Info_Activity.new_data = "-"
                Info_Activity.old_data = "-"
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                ' Parsed after the audit row and before fg_new_command is raised.
                Parsing_DumpMemory(m_hexEditReceive.Text, FormImposta_ED.RadioButton6B_1.Checked, False, Nothing)
                fg_new_command = True
            ' Completion path that ends the dump like Case 4 but without parsing the received data
            ' and without raising fg_new_command, showing message 2708 instead.
            Case 5
                SetED_state = 15
                fg_dump_fromED = -1
                fg_monitor = True
                FormImposta_ED.Button6B_1.Image = My.Resources.import1
                FormImposta_ED.Button6B_1.Text = StringaTesto(1015)
                FormImposta_ED.Button6B_1.Enabled = True
                FormImposta_ED.Label5.Text = StringaTesto(2708)
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_ED.Text & "/" & FormImposta_ED.Label6B.Text & "/" & ";" & dataInizioDumpED & ";" & dataFineDumpED
                Info_Activity.remark = FormImposta_ED.Label5.Text
                Info_Activity.new_data = "-"
                Info_Activity.old_data = "-"
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
        End Select
    End Sub

    ''' <summary>
    ''' Sends the RH75 set-point command C3 and colours Label5B_7 by outcome. The -1 path leads
    ''' SetED_state to 16.
    ''' </summary>
    Private Sub setED_CalRH75()
        Select Case fg_req_ED_rh75
            Case -1
                SetED_state = 16
            Case 0
                fg_req_ED_rh75 = 1
                cntTimeOut = 300
                FormImposta_ED.Label5.Text = StringaTesto(2238)
                ' The set-point is multiplied by 10 and sent as an integer, e.g. 75.3 becomes
                ' "753". Convert.ToInt32 on a Decimal rounds half to even, so 75.25 gives "752"
                ' and 75.35 gives "754".
                Dim sub_cmd As String = Convert.ToInt32(FormImposta_ED.NumericUpDown5B_1.Value * 10).ToString
                ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">C3" & ";" & sub_cmd)


                ' The audit remark identifies the instrument as InstrType_MacAddress, taken from
                ' Info_NET at the current matr and address. Old and new data are logged as empty
                ' strings.
                Dim NET As String = Info_NET(matr, CInt(IndirizzoSetup)).InstrType & "_" & Info_NET(matr, CInt(IndirizzoSetup)).MacAddress
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_ED.Label5.Text
                Info_Activity.remark = NET
                Dim old_data As String = ""
                Dim new_data As String = ""
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, old_data, new_data)
            Case 1
                ' Resend cycle: starting from 300, the counter reaches 1 after 299 waiting calls.
                ' Resetting the flag to 0 then makes the next call queue the command again and
                ' re-arm the counter to 300. Nothing in this method caps the number of re-sends.
                If cntTimeOut > 0 Then
                    cntTimeOut = cntTimeOut - 1
                    If cntTimeOut = 1 Then fg_req_ED_rh75 = 0
                End If

            ' Flag 2 re-enables Button5B_2, turns the label green and logs message 2239; flag 3
            ' does the same with red and 2240. Both re-arm cntTimeOut for the next step and finish
            ' at -1 with SetED_state 16.
            Case 2
                SetED_state = 16
                fg_req_ED_rh75 = -1
                cntTimeOut = 300
                FormImposta_ED.Button5B_2.Enabled = True
                FormImposta_ED.Label5B_7.BackColor = Color.LightGreen
                FormImposta_ED.Label5.Text = StringaTesto(2239)
                Dim NET As String = Info_NET(matr, CInt(IndirizzoSetup)).InstrType & "_" & Info_NET(matr, CInt(IndirizzoSetup)).MacAddress

                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_ED.Label5.Text
                Info_Activity.remark = NET
                Dim old_data As String = ""
                Dim new_data As String = ""
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, old_data, new_data)
                fg_new_command = True

            Case 3
                SetED_state = 16
                fg_req_ED_rh75 = -1
                cntTimeOut = 300
                FormImposta_ED.Button5B_2.Enabled = True
                FormImposta_ED.Label5B_7.BackColor = Color.Red
                FormImposta_ED.Label5.Text = StringaTesto(2240)
                Dim NET As String = Info_NET(matr, CInt(IndirizzoSetup)).InstrType & "_" & Info_NET(matr, CInt(IndirizzoSetup)).MacAddress


                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_ED.Label5.Text
                Info_Activity.remark = NET
                Dim old_data As String = ""
                Dim new_data As String = ""
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, old_data, new_data)
                fg_new_command = True
        End Select
    End Sub

    ''' <summary>
    ''' Same pattern as setED_CalRH75 but for the RH33 point. It uses command C2, NumericUpDown5B_2,
    ''' Button5B_3 and Label5B_8, and the -1 path leads SetED_state to 17.
    ''' </summary>
    Private Sub setED_CalRH33()
        Select Case fg_req_ED_rh33
            Case -1
                SetED_state = 17
            Case 0
                fg_req_ED_rh33 = 1
                cntTimeOut = 300
                FormImposta_ED.Label5.Text = StringaTesto(2241)
                ' Scaled by 10 with half-to-even rounding, e.g. 33.0 becomes "330".
                Dim sub_cmd As String = Convert.ToInt32(FormImposta_ED.NumericUpDown5B_2.Value * 10).ToString
                ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">C2" & ";" & sub_cmd)

                Dim NET As String = Info_NET(matr, CInt(IndirizzoSetup)).InstrType & "_" & Info_NET(matr, CInt(IndirizzoSetup)).MacAddress
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_ED.Label5.Text
                Info_Activity.remark = NET
                Dim old_data As String = ""
                Dim new_data As String = ""
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, old_data, new_data)
            Case 1
                If cntTimeOut > 0 Then
                    cntTimeOut = cntTimeOut - 1
                    ' Re-sends after 299 waiting calls, exactly as the RH75 step does.
                    If cntTimeOut = 1 Then fg_req_ED_rh33 = 0
                End If
            Case 2
                SetED_state = 17
                fg_req_ED_rh33 = -1
                cntTimeOut = 300
                FormImposta_ED.Button5B_3.Enabled = True
                FormImposta_ED.Label5B_8.BackColor = Color.LightGreen
                FormImposta_ED.Label5.Text = StringaTesto(2242)
                Dim NET As String = Info_NET(matr, CInt(IndirizzoSetup)).InstrType & "_" & Info_NET(matr, CInt(IndirizzoSetup)).MacAddress
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_ED.Label5.Text
                Info_Activity.remark = NET
                Dim old_data As String = ""
                Dim new_data As String = ""
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, old_data, new_data)
                fg_new_command = True

            ' The failure colour is red, while Case 2 uses LightGreen on the same label.
            Case 3
                SetED_state = 17
                fg_req_ED_rh33 = -1
                cntTimeOut = 300
                FormImposta_ED.Button5B_3.Enabled = True
                FormImposta_ED.Label5B_8.BackColor = Color.Red
                FormImposta_ED.Label5.Text = StringaTesto(2243)
                Dim NET As String = Info_NET(matr, CInt(IndirizzoSetup)).InstrType & "_" & Info_NET(matr, CInt(IndirizzoSetup)).MacAddress
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_ED.Label5.Text
                Info_Activity.remark = NET
                Dim old_data As String = ""
                Dim new_data As String = ""
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, old_data, new_data)
                fg_new_command = True
        End Select
    End Sub

    ''' <summary>
    ''' Sends the calibration-type choice as command CC, keyed on fg_req_ED_cal_fact_user. The -1
    ''' path leads SetED_state to 18.
    ''' </summary>
    Private Sub setED_CalType()
        Select Case fg_req_ED_cal_fact_user
            Case -1
                SetED_state = 18
            Case 0
                fg_req_ED_cal_fact_user = 1
                ' The argument comes only from RadioButton5B_1: checked sends "CC;0", otherwise
                ' "CC;1". The status text is chosen by the same test.
                If FormImposta_ED.RadioButton5B_1.Checked Then
                    FormImposta_ED.Label5.Text = StringaTesto(2244)
                    ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">CC" & ";" & "0")
                Else
                    FormImposta_ED.Label5.Text = StringaTesto(2245)
                    ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">CC" & ";" & "1")
                End If
                cntTimeOut = 300
                Dim NET As String = Info_NET(matr, CInt(IndirizzoSetup)).InstrType & "_" & Info_NET(matr, CInt(IndirizzoSetup)).MacAddress
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_ED.Label5.Text
                Info_Activity.remark = NET
                Dim old_data As String = ""
                Dim new_data As String = ""
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, old_data, new_data)
            Case 1
                If cntTimeOut > 0 Then
                    cntTimeOut = cntTimeOut - 1
                    If cntTimeOut = 1 Then fg_req_ED_cal_fact_user = 0
                End If
            ' The radio button is read again at completion rather than stored at send time. If the
            ' user changes it while waiting, the confirmation text (2246 or 2247) follows the new
            ' choice.
            Case 2
                cntTimeOut = 300
                SetED_state = 18
                fg_req_ED_cal_fact_user = -1
                If FormImposta_ED.RadioButton5B_1.Checked Then
                    FormImposta_ED.Label5.Text = StringaTesto(2246)
                Else
                    FormImposta_ED.Label5.Text = StringaTesto(2247)
                End If
                Dim NET As String = Info_NET(matr, CInt(IndirizzoSetup)).InstrType & "_" & Info_NET(matr, CInt(IndirizzoSetup)).MacAddress
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_ED.Label5.Text
                Info_Activity.remark = NET
                Dim old_data As String = ""
                Dim new_data As String = ""
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, old_data, new_data)
                fg_new_command = True
            ' Unlike Case 2, this path leaves cntTimeOut as it is.
            Case 3
                SetED_state = 18
                fg_req_ED_cal_fact_user = -1
                FormImposta_ED.Label5.Text = StringaTesto(2268)
                Dim NET As String = Info_NET(matr, CInt(IndirizzoSetup)).InstrType & "_" & Info_NET(matr, CInt(IndirizzoSetup)).MacAddress
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_ED.Label5.Text
                Info_Activity.remark = NET
                Dim old_data As String = ""
                Dim new_data As String = ""
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, old_data, new_data)
                fg_new_command = True
        End Select
    End Sub


    ''' <summary>
    ''' Handles the probe serial-number step. Only flags -1, 0, 1 and 4 are handled here, so flag
    ''' values 2 and 3 do nothing. The -1 path leads SetED_state to 19.
    ''' </summary>
    Private Sub setED_new_probe_sn()
        Select Case fg_req_ED_new_probe_sn
            Case -1
                SetED_state = 19

            Case 0
                fg_req_ED_new_probe_sn = 1
                cntTimeOut = 300
                FormImposta_ED.Label5.Text = StringaTesto(2248)
                Dim NET As String = Info_NET(matr, CInt(IndirizzoSetup)).InstrType & "_" & Info_NET(matr, CInt(IndirizzoSetup)).MacAddress
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_ED.Label5.Text
                Info_Activity.remark = NET
                Dim old_data As String = ""
                Dim new_data As String = ""
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, old_data, new_data)
                ' This command uses the fixed address 000 rather than IndirizzoSetup. It is queued
                ' after the audit row is written.
                ListBox_SerCmd.Items.Add("<000>PW;9999")
            Case 1
                If cntTimeOut > 0 Then
                    cntTimeOut = cntTimeOut - 1
                    If cntTimeOut = 1 Then fg_req_ED_new_probe_sn = 0
                End If
            ' Completion sets SetED_state to -1 rather than a next step number. It then moves the
            ' calibration wizard one page forward.
            Case 4
                cntTimeOut = 300
                SetED_state = -1
                fg_req_ED_new_probe_sn = -1
                FormImposta_ED.Label5.Text = StringaTesto(2249)
                FormImposta_ED.Button5B_1.Enabled = True
                fg_new_command = True
                ' start_cal only advances while it is below the last index. With step_cal.Count =
                ' 3 and start_cal = 1, it becomes 2, Select_Cal(2) is called and Next is disabled
                ' because 2 >= 2. Prev is always re-enabled.
                If start_cal < step_cal.Count - 1 Then
                    start_cal = start_cal + 1
                    Call FormImposta_ED.Select_Cal(start_cal)
                End If
                FormImposta_ED.Button_Prev.Enabled = True
                If start_cal >= step_cal.Count - 1 Then
                    FormImposta_ED.Button_Next.Enabled = False
                End If
                ' Logged after the wizard moves, so the audit category is completion message 2249.
                Dim NET As String = Info_NET(matr, CInt(IndirizzoSetup)).InstrType & "_" & Info_NET(matr, CInt(IndirizzoSetup)).MacAddress
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_ED.Label5.Text
                Info_Activity.remark = NET
                Dim old_data As String = ""
                Dim new_data As String = ""
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, old_data, new_data)
        End Select
    End Sub


    ''' <summary>
    ''' Writes the user code of channel ch, using the per-channel flag fg_req_ED_chx_userCode(ch).
    ''' On completion or at -1 it stores output into Sub_SetED_state, so the caller chooses the next
    ''' sub-step for each channel.
    ''' </summary>
    Private Sub SetED_chx_userCode(ch As Integer, output As Integer)
        Select Case fg_req_ED_chx_userCode(ch)
            Case -1
                Sub_SetED_state = output
            Case 0
                cntTimeOut = 300
                fg_req_ED_chx_userCode(ch) = 1
                FormImposta_ED.Label5.Text = StringaTesto(2250)
                ' The channel number and the text of TextBox8B_x(ch) follow "Dm". With address 5,
                ' ch = 2 and text "A1" the command is "<005>Dm;2;A1". The text is sent as typed.
                ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">Dm" & String.Format(";{0};", ch) & FormImposta_ED.TextBox8B_x(ch).Text)
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_ED.Text & "/" & FormImposta_ED.Label8B.Text & "/" & FormImposta_ED.Label8B_1.Text
                Info_Activity.remark = FormImposta_ED.Label5.Text
                Info_Activity.new_data = FormImposta_ED.TextBox8B_x(ch).Text
                ' The previous code comes from the cached channel data in Info_NET and is kept in
                ' the shared Info_Activity for the later completion row.
                Info_Activity.old_data = Info_NET(matr, CInt(IndirizzoSetup)).ch_vect(ch).UserCode
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            Case 1
                If cntTimeOut > 0 Then
                    cntTimeOut = cntTimeOut - 1
                    If cntTimeOut = 1 Then fg_req_ED_chx_userCode(ch) = 0
                End If
            ' The audit row reuses Info_Activity.old_data and new_data set in Case 0. Any code
            ' that overwrites Info_Activity between send and reply would change what is logged
            ' here.
            Case 2
                cntTimeOut = 300
                Sub_SetED_state = output
                fg_req_ED_chx_userCode(ch) = -1
                FormImposta_ED.Label5.Text = StringaTesto(2251)
                fg_new_command = True
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_ED.Text & "/" & FormImposta_ED.Label8B.Text & "/" & FormImposta_ED.Label8B_1.Text
                Info_Activity.remark = FormImposta_ED.Label5.Text
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            ' Unlike Case 2, this path leaves cntTimeOut as it is.
            Case 3
                Sub_SetED_state = output
                fg_req_ED_chx_userCode(ch) = -1
                FormImposta_ED.Label5.Text = StringaTesto(2252)
                fg_new_command = True
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_ED.Text & "/" & FormImposta_ED.Label8B.Text & "/" & FormImposta_ED.Label8B_1.Text
                Info_Activity.remark = FormImposta_ED.Label5.Text
                ' On this outcome new_data is overwritten with old_data, so the audit row records
                ' no change of user code.
                Info_Activity.new_data = Info_Activity.old_data
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

        End Select
    End Sub


    ''' <summary>
    ''' Sends command LE to clear the instrument memory, keyed on fg_req_ED_del_memory. The -1 path
    ''' leads SetED_state to 32, while both outcome paths (2 and 3) set it to -1. Old and new data
    ''' are logged as "-".
    ''' </summary>
    Private Sub setED_del_memory()
        Select Case fg_req_ED_del_memory
            Case -1
                SetED_state = 32
            Case 0
                cntTimeOut = 300
                fg_req_ED_del_memory = 1
                FormImposta_ED.Label5.Text = StringaTesto(2487)
                ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">LE")
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_ED.Text & "/" & FormImposta_ED.Label3B.Text & "/" & FormImposta_ED.GroupBox3B_2.Text
                Info_Activity.remark = FormImposta_ED.Label5.Text
                Info_Activity.old_data = "-"
                Info_Activity.new_data = "-"
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            ' Flags 2 and 3 differ only in the message shown and logged (2488 or 2489).
            Case 2
                cntTimeOut = 300
                SetED_state = -1
                fg_req_ED_del_memory = -1
                FormImposta_ED.Label5.Text = StringaTesto(2488)
                fg_new_command = True
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_ED.Text & "/" & FormImposta_ED.Label3B.Text & "/" & FormImposta_ED.GroupBox3B_2.Text
                Info_Activity.remark = FormImposta_ED.Label5.Text
                Info_Activity.old_data = "-"
                Info_Activity.new_data = "-"
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            Case 3
                cntTimeOut = 300
                SetED_state = -1
                fg_req_ED_del_memory = -1
                FormImposta_ED.Label5.Text = StringaTesto(2489)
                fg_new_command = True
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_ED.Text & "/" & FormImposta_ED.Label3B.Text & "/" & FormImposta_ED.GroupBox3B_2.Text
                Info_Activity.remark = FormImposta_ED.Label5.Text
                Info_Activity.old_data = "-"
                Info_Activity.new_data = "-"
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            ' The wait case is placed last here, but Select Case matches by value, so it behaves
            ' like the re-send countdown in the other steps.
            Case 1
                If cntTimeOut > 0 Then
                    cntTimeOut = cntTimeOut - 1
                    If cntTimeOut = 1 Then fg_req_ED_del_memory = 0
                End If
        End Select
    End Sub
End Class
