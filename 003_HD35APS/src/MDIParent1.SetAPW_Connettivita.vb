' Runs a chain of APW module configuration steps and one LoRa setting, each step being a small
' state machine keyed on its own request flag and meant to be called again and again. On
' _COMMAND_IDLE_ a step passes control on by writing SetAPW_state (or SetLORA_state). On
' _COMMAND_TO_BE_SENT_ it builds a text command, queues it in ListBox_SerCmd and marks the flag
' sent. On the executed-ok or executed-error values it sets the flag back to idle, shows a status
' text from StringaTesto and moves the step counter. Info_Activity is shared across these calls,
' so the old and new values captured when a command is queued are the ones written to the audit
' trail when its result arrives.
Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region


    ''' <summary>
    ''' Sends the module on/off switch and the Wi-Fi/Ethernet choice as one DWS command; after idle,
    ''' success or failure the sequence continues with step 45.
    ''' </summary>
    Private Sub setAPW_wifi_lan_tipo_connettivita()

        ' Step that SetAPW_state moves to when this request is idle or has finished, whether it
        ' succeeded or failed.
        Dim nextState As Integer = 45

        ' The request flag records how far this command has got; this method moves it from
        ' to-be-sent to sent, and from either executed value back to idle.
        Select Case fg_req_APW_wifi_lan_tipo_connettivita

            ' Nothing requested, so the sequence skips straight to the next step.
            Case _COMMAND_IDLE_
                SetAPW_state = nextState


            ' The flag is set to sent before the command is queued, so the next call lands in the
            ' empty _COMMAND_SENT_ branch instead of queueing the same command again.
            Case _COMMAND_TO_BE_SENT_
                fg_req_APW_wifi_lan_tipo_connettivita = _COMMAND_SENT_

                ' The status text shown here is also used below as the audit remark.
                FormImposta_APW.Label5.Text = StringaTesto(3199)

                ' Both audit strings are cleared because the code below only appends to them; text
                ' left over from an earlier step would otherwise end up in front.
                Info_Activity.new_data = ""
                Info_Activity.old_data = ""

                ' Fields are appended after ';' separators. Example: module checked and Ethernet
                ' selected give "<000>DWS;1;1"; module unchecked and Wi-Fi selected give
                ' "<000>DWS;0;0".
                Dim strCmd As String = "<000>DWS"

                If FormImposta_APW.modulo_ON.Checked = False Then

                    strCmd &= ";0"
                    Info_Activity.new_data &= FormImposta_APW.modulo_ON.Text & "=" & "NO"

                Else

                    strCmd &= ";1"
                    Info_Activity.new_data &= FormImposta_APW.modulo_ON.Text & "=" & "YES"

                End If

                ' Separator between the on/off part and the connection type, giving audit text
                ' such as "<switch text>=YES;<ethernet text>".
                Info_Activity.new_data &= ";"

                ' If neither radio button is checked, no connection-type field is appended and the
                ' command ends after the on/off value.
                If FormImposta_APW.RadioButton_wifi.Checked Then

                    strCmd &= ";0"
                    Info_Activity.new_data &= FormImposta_APW.RadioButton_wifi.Text

                End If

                If FormImposta_APW.RadioButton_ethernet.Checked Then

                    strCmd &= ";1"
                    Info_Activity.new_data &= FormImposta_APW.RadioButton_ethernet.Text

                End If

                ' The method does not wait for a reply; it only queues the string in
                ' ListBox_SerCmd and returns.
                ListBox_SerCmd.Items.Add(strCmd)

                ' Old values come from the stored device record Info_AP(matr), not from the form:
                ' "1" is logged as YES and any other stored value as NO.
                If Info_AP(matr).APW_modulo_on_off = "1" Then

                    Info_Activity.old_data &= FormImposta_APW.modulo_ON.Text & "=" & "YES"

                Else

                    Info_Activity.old_data &= FormImposta_APW.modulo_ON.Text & "=" & "NO"

                End If

                Info_Activity.old_data &= ";"

                ' A stored value of "1" is logged with the Ethernet label; any other value is
                ' logged with the Wi-Fi label.
                If Info_AP(matr).APW_on_off_wifi_ethernet = "1" Then

                    Info_Activity.old_data &= FormImposta_APW.RadioButton_ethernet.Text
                Else

                    Info_Activity.old_data &= FormImposta_APW.RadioButton_wifi.Text

                End If

                ' First audit record: the request itself, with the status text just shown as its
                ' remark.
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_APW.Text & "/" & FormImposta_APW.Label1B.Text & "/" & FormImposta_APW.modulo_ON.Text
                Info_Activity.remark = FormImposta_APW.Label5.Text
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            ' Waiting for the result: the flag is left unchanged, so repeated calls do nothing
            ' until it is set to executed-ok or executed-error.
            Case _COMMAND_SENT_

            ' Success: back to idle and on to the next step. The old and new values captured when
            ' the command was queued are logged again, this time with the success text.
            Case _COMMAND_EXECUTED_OK_
                fg_req_APW_wifi_lan_tipo_connettivita = _COMMAND_IDLE_
                SetAPW_state = nextState

                FormImposta_APW.Label5.Text = StringaTesto(3200)
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_APW.Text & "/" & FormImposta_APW.Label1B.Text & "/" & FormImposta_APW.modulo_ON.Text
                Info_Activity.remark = FormImposta_APW.Label5.Text
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                ' fg_req_reset is raised after this change is applied or rejected; the module
                ' reset step further down clears it again.
                fg_req_reset = True

            ' A failure also advances the sequence, so later steps still run.
            Case _COMMAND_EXECUTED_ER_
                fg_req_APW_wifi_lan_tipo_connettivita = _COMMAND_IDLE_
                SetAPW_state = nextState

                FormImposta_APW.Label5.Text = StringaTesto(3201)
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_APW.Text & "/" & FormImposta_APW.Label1B.Text & "/" & FormImposta_APW.modulo_ON.Text
                Info_Activity.remark = FormImposta_APW.Label5.Text
                ' The change was not applied, so the audit record shows the new value equal to the
                ' old one.
                Info_Activity.new_data = Info_Activity.old_data
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                fg_req_reset = True


        End Select
    End Sub
    ''' <summary>
    ''' Sends protocol, port and socket count for two ports plus the NumericUpDown_N_IP_modbus value
    ''' as one DWTLSP command, then continues with step 46.
    ''' </summary>
    Private Sub setAPW_tipo_socket()

        Dim nextState As Integer = 46

        ' Same five-way pattern as the connectivity step: idle skips, to-be-sent queues, sent
        ' waits, executed values finish and advance.
        Select Case fg_req_APW_tipo_socket

            Case _COMMAND_IDLE_
                SetAPW_state = nextState


            Case _COMMAND_TO_BE_SENT_
                fg_req_APW_tipo_socket = _COMMAND_SENT_

                FormImposta_APW.Label5.Text = StringaTesto(3196)

                ' Seven fields follow: protocol, port and socket for port 1, the same three for
                ' port 2, then the Modbus value. Example: first combo at index 1, port 502, 3
                ' sockets; second combo at index 0, port 80, 1 socket; value 2 gives
                ' "<000>DWTLSP;2;502;3;1;80;1;2".
                Dim strCmd As String = "<000>DWTLSP"

                ' Protocol code: combo index 1 is sent as "2"; any other index, including -1 when
                ' nothing is selected, is sent as "1".
                Dim str1 As String = "1"
                If FormImposta_APW.Combo_protocollo_1.SelectedIndex = 1 Then

                    str1 = "2"

                End If
                strCmd &= ";" & str1 & ";" & FormImposta_APW.Numeric_port_number_1.Value.ToString & ";" & FormImposta_APW.Numeric_numero_socket_1.Value.ToString

                ' str1 is reset so that port 2's code does not carry over port 1's.
                str1 = "1"
                If FormImposta_APW.Combo_protocollo_2.SelectedIndex = 1 Then

                    str1 = "2"

                End If

                strCmd &= ";" & str1 & ";" & FormImposta_APW.Numeric_port_number_2.Value.ToString & ";" & FormImposta_APW.Numeric_numero_socket_2.Value.ToString

                strCmd &= ";" & FormImposta_APW.NumericUpDown_N_IP_modbus.Value.ToString

                ListBox_SerCmd.Items.Add(strCmd)

                ' New values are logged with the form's labels and displayed texts, so the audit
                ' shows the combo text rather than the numeric protocol code sent to the device.
                Info_Activity.new_data = FormImposta_APW.GroupBox10.Text & ": " & FormImposta_APW.Label1B_1A.Text & "=" & FormImposta_APW.Combo_protocollo_1.Text & "; " & FormImposta_APW.Label1B_1B.Text & "=" & FormImposta_APW.Numeric_port_number_1.Value.ToString & "; " & FormImposta_APW.Label1B_1C.Text & "=" & FormImposta_APW.Numeric_numero_socket_1.Value.ToString & ";" & FormImposta_APW.GroupBox11.Text & ": " & FormImposta_APW.Label1B_2A.Text & "=" & FormImposta_APW.Combo_protocollo_2.Text & "; " & FormImposta_APW.Label1B_2B.Text & "=" & FormImposta_APW.Numeric_port_number_2.Value.ToString & "; " & FormImposta_APW.Label1B_2C.Text & "=" & FormImposta_APW.Numeric_numero_socket_2.Value.ToString & "; " & FormImposta_APW.Label8.Text & "=" & FormImposta_APW.NumericUpDown_N_IP_modbus.Value.ToString

                ' Old values are rebuilt from Info_AP(matr) in a label=value layout like new_data,
                ' so the two can be compared in the audit trail.
                Info_Activity.old_data = ""
                Info_Activity.old_data &= FormImposta_APW.GroupBox10.Text & ": "
                Info_Activity.old_data &= FormImposta_APW.Label1B_1A.Text & "="
                ' A stored protocol of "1" is logged with text 3174; any other stored value is
                ' logged with text 3175.
                If Info_AP(matr).APW_porta1_protocollo = "1" Then
                    Info_Activity.old_data &= StringaTesto(3174)
                Else
                    Info_Activity.old_data &= StringaTesto(3175)
                End If

                Info_Activity.old_data &= "; "
                ' Stored port and socket strings are trimmed before logging.
                Info_Activity.old_data &= FormImposta_APW.Label1B_1B.Text & "=" & Info_AP(matr).APW_porta1_porta_numero.Trim
                Info_Activity.old_data &= "; "
                Info_Activity.old_data &= FormImposta_APW.Label1B_1C.Text & "=" & Info_AP(matr).APW_porta1_numero_socket.Trim
                Info_Activity.old_data &= "; "


                Info_Activity.old_data &= FormImposta_APW.GroupBox11.Text & ": " & FormImposta_APW.Label1B_2A.Text & "="

                If Info_AP(matr).APW_porta2_protocollo = "1" Then
                    Info_Activity.old_data &= StringaTesto(3174)
                Else
                    Info_Activity.old_data &= StringaTesto(3175)
                End If
                Info_Activity.old_data &= "; "
                Info_Activity.old_data &= FormImposta_APW.Label1B_2B.Text & "=" & Info_AP(matr).APW_porta2_porta_numero.Trim
                Info_Activity.old_data &= "; "
                Info_Activity.old_data &= FormImposta_APW.Label1B_2C.Text & "=" & Info_AP(matr).APW_porta2_numero_socket.Trim
                Info_Activity.old_data &= "; "
                Info_Activity.old_data &= FormImposta_APW.Label8.Text & "=" & Info_AP(matr).APW_modbus_numero_ip_prioritari
                ' First audit record for the socket request, written while the command waits in
                ' the queue.
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_APW.Text & "/" & FormImposta_APW.Label1B.Text
                Info_Activity.remark = FormImposta_APW.Label5.Text
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            Case _COMMAND_SENT_

            ' On success the flag returns to idle, the sequence moves to step 46, and the values
            ' captured at queue time are logged again.
            Case _COMMAND_EXECUTED_OK_
                fg_req_APW_tipo_socket = _COMMAND_IDLE_
                SetAPW_state = nextState

                FormImposta_APW.Label5.Text = StringaTesto(3197)
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_APW.Text & "/" & FormImposta_APW.Label1B.Text
                Info_Activity.remark = FormImposta_APW.Label5.Text
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                ' As in the connectivity step, fg_req_reset is raised once the result is known.
                fg_req_reset = True

            ' Failure advances to step 46 as well and also raises fg_req_reset.
            Case _COMMAND_EXECUTED_ER_
                fg_req_APW_tipo_socket = _COMMAND_IDLE_
                SetAPW_state = nextState

                FormImposta_APW.Label5.Text = StringaTesto(3198)
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_APW.Text & "/" & FormImposta_APW.Label1B.Text
                Info_Activity.remark = FormImposta_APW.Label5.Text
                ' The rejected change is logged with the new value equal to the old one.
                Info_Activity.new_data = Info_Activity.old_data
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                fg_req_reset = True


        End Select
    End Sub

    ''' <summary>
    ''' Queues a DWRST command with no parameters. When its result arrives, SetAPW_state is written
    ''' with the _COMMAND_IDLE_ constant instead of a step number, and fg_req_reset and Timer1 are
    ''' switched off.
    ''' </summary>
    Private Sub setAPW_reset_modulo()

        ' nextState is used only when no reset was requested; the executed branches do not use it.
        Dim nextState As Integer = 47

        Select Case fg_req_APW_reset_modulo

            Case _COMMAND_IDLE_
                SetAPW_state = nextState

            Case _COMMAND_TO_BE_SENT_
                fg_req_APW_reset_modulo = _COMMAND_SENT_

                ' A reset has no values to compare, so both audit values are "-"; here the audit
                ' record is written before the command is queued.
                FormImposta_APW.Label5.Text = StringaTesto(3193)
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_APW.Text & "/" & FormImposta_APW.Button26.Text
                Info_Activity.remark = FormImposta_APW.Label5.Text
                Info_Activity.new_data = "-"
                Info_Activity.old_data = "-"
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                ListBox_SerCmd.Items.Add("<000>DWRST")

            Case _COMMAND_SENT_

            Case _COMMAND_EXECUTED_OK_
                fg_req_APW_reset_modulo = _COMMAND_IDLE_
                SetAPW_state = _COMMAND_IDLE_

                FormImposta_APW.Label5.Text = StringaTesto(3194)
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_APW.Text & "/" & FormImposta_APW.Button26.Text
                Info_Activity.remark = FormImposta_APW.Label5.Text
                Info_Activity.new_data = "-"
                Info_Activity.old_data = "-"
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                ' Stops Timer1 and clears fg_req_reset, which the connectivity and socket steps
                ' raise after they finish.
                FormImposta_APW.Timer1.Enabled = False
                fg_req_reset = False
                ' Button26 goes back to the default control colour and shows a check icon; the
                ' error branch below shows a warning icon instead.
                FormImposta_APW.Button26.BackColor = SystemColors.Control
                FormImposta_APW.Button26.Image = My.Resources.check22

            Case _COMMAND_EXECUTED_ER_
                fg_req_APW_reset_modulo = _COMMAND_IDLE_
                SetAPW_state = _COMMAND_IDLE_

                FormImposta_APW.Label5.Text = StringaTesto(3195)
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_APW.Text & "/" & FormImposta_APW.Button26.Text
                Info_Activity.remark = FormImposta_APW.Label5.Text
                Info_Activity.new_data = "-"
                Info_Activity.old_data = "-"
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                ' Same clean-up as on success, so Timer1 and fg_req_reset are off whatever the
                ' result.
                FormImposta_APW.Timer1.Enabled = False
                fg_req_reset = False
                FormImposta_APW.Button26.BackColor = SystemColors.Control
                FormImposta_APW.Button26.Image = My.Resources.warning4

        End Select
    End Sub

    ''' <summary>
    ''' Queues DWHRST with no parameters. Like the plain reset, its result writes the _COMMAND_IDLE_
    ''' constant to SetAPW_state, but it leaves fg_req_reset, Timer1 and Button26 unchanged.
    ''' </summary>
    Private Sub setAPW_hard_reset_modulo()

        ' Used only on the idle branch; both executed branches write _COMMAND_IDLE_ instead.
        Dim nextState As Integer = 48

        Select Case fg_req_APW_hard_reset_modulo

            Case _COMMAND_IDLE_
                SetAPW_state = nextState


            Case _COMMAND_TO_BE_SENT_
                fg_req_APW_hard_reset_modulo = _COMMAND_SENT_

                FormImposta_APW.Label5.Text = StringaTesto(3190)
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_APW.Text & "/" & FormImposta_APW.Button27.Text
                Info_Activity.remark = FormImposta_APW.Label5.Text
                ' Both audit values are "-" in every branch of this step.
                Info_Activity.new_data = "-"
                Info_Activity.old_data = "-"
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                ListBox_SerCmd.Items.Add("<000>DWHRST")

            Case _COMMAND_SENT_

            Case _COMMAND_EXECUTED_OK_
                fg_req_APW_hard_reset_modulo = _COMMAND_IDLE_
                SetAPW_state = _COMMAND_IDLE_

                FormImposta_APW.Label5.Text = StringaTesto(3191)
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_APW.Text & "/" & FormImposta_APW.Button27.Text
                Info_Activity.remark = FormImposta_APW.Label5.Text
                Info_Activity.new_data = "-"
                Info_Activity.old_data = "-"
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)


            Case _COMMAND_EXECUTED_ER_
                fg_req_APW_hard_reset_modulo = _COMMAND_IDLE_
                SetAPW_state = _COMMAND_IDLE_

                FormImposta_APW.Label5.Text = StringaTesto(3192)
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_APW.Text & "/" & FormImposta_APW.Button27.Text
                Info_Activity.remark = FormImposta_APW.Label5.Text
                Info_Activity.new_data = "-"
                Info_Activity.old_data = "-"
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)


        End Select
    End Sub

    ''' <summary>
    ''' Asks the module to ping, optionally with a target typed into TextBox_url; the outcome shown
    ''' to the user comes from Info_AP(matr).APW_fg_ping_internet once the command reports success.
    ''' </summary>
    Private Sub setAPW_ping_internet()

        Dim nextState As Integer = 49

        Select Case fg_req_APW_ping_internet

            Case _COMMAND_IDLE_
                SetAPW_state = nextState


            Case _COMMAND_TO_BE_SENT_
                fg_req_APW_ping_internet = _COMMAND_SENT_

                FormImposta_APW.Label5.Text = StringaTesto(3187)

                ' An empty box sends the bare "<000>DWPING"; otherwise the text is appended after
                ' a ';' separator.
                If FormImposta_APW.TextBox_url.Text = "" Then
                    ListBox_SerCmd.Items.Add("<000>DWPING")
                Else
                    ListBox_SerCmd.Items.Add("<000>DWPING;" & FormImposta_APW.TextBox_url.Text)
                End If

                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_APW.Text & "/" & FormImposta_APW.Label6.Text
                Info_Activity.remark = FormImposta_APW.Label5.Text
                ' The audit new value is the target as typed, and empty when the box was empty.
                Info_Activity.new_data = FormImposta_APW.TextBox_url.Text
                Info_Activity.old_data = "-"
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            Case _COMMAND_SENT_

            ' Even on executed-ok the ping can have failed: the boolean in Info_AP(matr) chooses
            ' the check or warning icon and the matching message.
            Case _COMMAND_EXECUTED_OK_
                fg_req_APW_ping_internet = _COMMAND_IDLE_
                SetAPW_state = _COMMAND_IDLE_

                If Info_AP(matr).APW_fg_ping_internet = True Then
                    FormImposta_APW.PictureBox_ping_url.Image = My.Resources.check1
                    FormImposta_APW.PictureBox_ping_url.Visible = True

                    FormImposta_APW.Label5.Text = StringaTesto(3188)

                Else
                    FormImposta_APW.PictureBox_ping_url.Image = My.Resources.warning4
                    FormImposta_APW.PictureBox_ping_url.Visible = True

                    FormImposta_APW.Label5.Text = StringaTesto(3189)


                End If
                ' Label1 shows the boolean as "True" or "False".
                FormImposta_APW.Label1.Text = Info_AP(matr).APW_fg_ping_internet.ToString

                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_APW.Text & "/" & FormImposta_APW.Label6.Text
                Info_Activity.remark = FormImposta_APW.Label5.Text
                ' old_data and new_data still hold the values set when the ping was queued.
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                ' Button28 is enabled after the ping finishes, in both the success and the error
                ' branch.
                FormImposta_APW.Button28.Enabled = True

            ' A command error shows the same text, 3189, as a failed ping, but leaves the picture
            ' box as it was.
            Case _COMMAND_EXECUTED_ER_
                fg_req_APW_ping_internet = _COMMAND_IDLE_
                SetAPW_state = _COMMAND_IDLE_

                FormImposta_APW.Label5.Text = StringaTesto(3189)

                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_APW.Text & "/" & FormImposta_APW.Label6.Text
                Info_Activity.remark = FormImposta_APW.Label5.Text
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                FormImposta_APW.Button28.Enabled = True

        End Select
    End Sub

    ''' <summary>
    ''' Sends DWE with wifi_net_toConnect.wifi_ch as its only parameter; on success or failure
    ''' SetAPW_state becomes 99 rather than the following step number.
    ''' </summary>
    Private Sub setAPW_erase_net()

        Dim nextState As Integer = 50

        Select Case fg_req_APW_erase_net

            Case _COMMAND_IDLE_
                SetAPW_state = nextState


            Case _COMMAND_TO_BE_SENT_
                fg_req_APW_erase_net = _COMMAND_SENT_
                FormImposta_APW.Label5.Text = StringaTesto(3206)

                ' wifi_net_toConnect must be filled in before this request is raised, because its
                ' wifi_ch is sent here and also logged as the new value.
                ListBox_SerCmd.Items.Add("<000>DWE;" & wifi_net_toConnect.wifi_ch)

                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_APW.Text & "/" & FormImposta_APW.Label35.Text
                Info_Activity.remark = FormImposta_APW.Label5.Text
                Info_Activity.new_data = wifi_net_toConnect.wifi_ch
                Info_Activity.old_data = "-"
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            Case _COMMAND_SENT_

            ' Both outcomes jump to state 99; nextState is used only when nothing was requested.
            Case _COMMAND_EXECUTED_OK_
                fg_req_APW_erase_net = _COMMAND_IDLE_
                SetAPW_state = 99

                FormImposta_APW.Label5.Text = StringaTesto(3207)

                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_APW.Text & "/" & FormImposta_APW.Label35.Text
                Info_Activity.remark = FormImposta_APW.Label5.Text
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)


            Case _COMMAND_EXECUTED_ER_
                fg_req_APW_erase_net = _COMMAND_IDLE_
                SetAPW_state = 99

                FormImposta_APW.Label5.Text = StringaTesto(3208)

                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_APW.Text & "/" & FormImposta_APW.Label35.Text
                Info_Activity.remark = FormImposta_APW.Label5.Text
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

        End Select
    End Sub

    ''' <summary>
    ''' Same pattern as the erase step, but with DWC, its own status texts and step 51 when idle.
    ''' </summary>
    Private Sub setAPW_connect_net()

        Dim nextState As Integer = 51

        Select Case fg_req_APW_connect_net

            Case _COMMAND_IDLE_
                SetAPW_state = nextState


            Case _COMMAND_TO_BE_SENT_
                fg_req_APW_connect_net = _COMMAND_SENT_
                FormImposta_APW.Label5.Text = StringaTesto(3209)

                ' The parameter is again wifi_net_toConnect.wifi_ch, so erase and connect work on
                ' the same selected network.
                ListBox_SerCmd.Items.Add("<000>DWC;" & wifi_net_toConnect.wifi_ch)

                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_APW.Text & "/" & FormImposta_APW.Label35.Text
                Info_Activity.remark = FormImposta_APW.Label5.Text
                Info_Activity.new_data = wifi_net_toConnect.wifi_ch
                Info_Activity.old_data = "-"
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            Case _COMMAND_SENT_

            Case _COMMAND_EXECUTED_OK_
                fg_req_APW_connect_net = _COMMAND_IDLE_
                ' Success and failure both set state 99, as in the erase step.
                SetAPW_state = 99

                FormImposta_APW.Label5.Text = StringaTesto(3210)

                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_APW.Text & "/" & FormImposta_APW.Label35.Text
                Info_Activity.remark = FormImposta_APW.Label5.Text
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Exit Sub


            Case _COMMAND_EXECUTED_ER_
                fg_req_APW_connect_net = _COMMAND_IDLE_
                SetAPW_state = 99

                FormImposta_APW.Label5.Text = StringaTesto(3211)

                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_APW.Text & "/" & FormImposta_APW.Label35.Text
                Info_Activity.remark = FormImposta_APW.Label5.Text
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Exit Sub

        End Select
    End Sub

    ''' <summary>
    ''' LoRa step built the same way as the APW steps: it sends TextBox3B's text in an lDES command
    ''' and drives SetLORA_state, which becomes 1 after idle, success or failure.
    ''' </summary>
    Private Sub SetLORA_DeviceEUI()

        Dim nextState As Integer = 1

        Select Case fg_req_LORA_DeviceEUI

            Case _COMMAND_IDLE_
                SetLORA_state = nextState


            Case _COMMAND_TO_BE_SENT_
                fg_req_LORA_DeviceEUI = _COMMAND_SENT_
                ' The text box value is sent after "lDES;" exactly as typed; here the command is
                ' queued before the status text is set.
                ListBox_SerCmd.Items.Add("<000>lDES;" & FormImposta_LORA.TextBox3B.Text)

                FormImposta_LORA.Label5.Text = StringaTesto(4215)
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_LORA.Text & "/" & FormImposta_LORA.Label1B.Text & "/" & FormImposta_LORA.Label3B.Text
                Info_Activity.remark = FormImposta_LORA.Label5.Text
                Info_Activity.new_data = FormImposta_LORA.TextBox3B.Text
                ' The old value is the EUI stored in Info_AP(matr); it stays in Info_Activity
                ' until the result is logged.
                Info_Activity.old_data = Info_AP(matr).LORA_DeviceEui
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            Case _COMMAND_SENT_

            Case _COMMAND_EXECUTED_OK_
                fg_req_LORA_DeviceEUI = _COMMAND_IDLE_
                SetLORA_state = nextState

                FormImposta_LORA.Label5.Text = StringaTesto(4217)

                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_LORA.Text & "/" & FormImposta_LORA.Label1B.Text & "/" & FormImposta_LORA.Label3B.Text
                Info_Activity.remark = FormImposta_LORA.Label5.Text
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            Case _COMMAND_EXECUTED_ER_
                fg_req_LORA_DeviceEUI = _COMMAND_IDLE_
                SetLORA_state = nextState

                FormImposta_LORA.Label5.Text = StringaTesto(4216)
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_LORA.Text & "/" & FormImposta_LORA.Label1B.Text & "/" & FormImposta_LORA.Label3B.Text
                Info_Activity.remark = FormImposta_LORA.Label5.Text
                ' On error the audit record shows no change, with the new value equal to the old
                ' one.
                Info_Activity.new_data = Info_Activity.old_data
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

        End Select
    End Sub

End Class
