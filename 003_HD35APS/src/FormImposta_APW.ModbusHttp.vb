' Collects the setting edits and action requests made on this setup form, handing them over
' through shared flags rather than sending anything itself. Each edit handler, once
' fg_load_setupAPW is True, resets a per-setting fg_req_APW_* flag to 0, shows that setting's
' indicator picture, enables Button_Apply and sets fg_modifyvalue_APW. Most action buttons refuse
' to start while SetAPW_state is not -1, may require one or two password dialogs that must leave
' fg_verify_Password at 0, then reset a request flag, show the wait cursor, disable Apply and load
' SetAPW_state with a request number. Every handler except Timer1_Tick first calls
' ReinizializzaTimeoutScreenSaver, and several handlers exist only for that call, so any click or
' date change counts as user activity. Timer1 blinks Button26 while fg_req_reset is True, and the
' help buttons pass a page anchor to a new FormHelpView through arg_help_view.
Partial Public Class FormImposta_APW
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Marks the socket setting as pending and starts Timer1;
    ''' NumericUpDown_N_IP_modbus_ValueChanged does exactly the same, so both controls reset the
    ''' same fg_req_APW_tipo_socket flag and light the same PictureBox43 indicator.
    ''' </summary>
    Private Sub Numeric_numero_socket_2_ValueChanged(sender As Object, e As EventArgs) Handles Numeric_numero_socket_2.ValueChanged
        ReinizializzaTimeoutScreenSaver()
        ' While fg_load_setupAPW is False the change is ignored, so values written into the
        ' control before that flag turns True do not reset a request flag, light an indicator or
        ' enable Apply.
        If fg_load_setupAPW = False Then
            Exit Sub
        End If
        ' Starting Timer1 here is harmless when no reset is wanted, because Timer1_Tick only acts
        ' while fg_req_reset is True; none of these handlers stops the timer again.
        Timer1.Enabled = True
        fg_req_APW_tipo_socket = 0
        PictureBox43.Visible = True
        Button_Apply.Enabled = True
        fg_modifyvalue_APW = True
    End Sub

    ''' <summary>
    ''' arg_help_view has to be assigned before FormHelpView is created and shown, because that is
    ''' how the anchor reaches the new window; each click opens another non-modal help window rather
    ''' than reusing one.
    ''' </summary>
    Private Sub Button1B_Click(sender As Object, e As EventArgs) Handles Button1B.Click
        ReinizializzaTimeoutScreenSaver()
        arg_help_view = "Home.htm#LAN_network"
        Dim Formhelpnew As FormHelpView = New FormHelpView()
        Formhelpnew.Show()
    End Sub
    ''' <summary>
    ''' Same order as Button1B_Click: anchor first, then a new help window.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ReinizializzaTimeoutScreenSaver()
        arg_help_view = "Home.htm#LAN_PropertiesIP"
        Dim Formhelpnew As FormHelpView = New FormHelpView()
        Formhelpnew.Show()
    End Sub
    ''' <summary>
    ''' Same order as Button1B_Click: anchor first, then a new help window.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ReinizializzaTimeoutScreenSaver()
        arg_help_view = "Home.htm#LAN_wifi"
        Dim Formhelpnew As FormHelpView = New FormHelpView()
        Formhelpnew.Show()
    End Sub
    ''' <summary>
    ''' Same order as Button1B_Click: anchor first, then a new help window.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        ReinizializzaTimeoutScreenSaver()
        arg_help_view = "Home.htm#LAN_IPaddr"
        Dim Formhelpnew As FormHelpView = New FormHelpView()
        Formhelpnew.Show()
    End Sub

    ''' <summary>
    ''' Blinks Button26 by flipping its back color on each tick while fg_req_reset is True; when the
    ''' flag is False nothing changes, so the button keeps whichever color the last tick left it.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The warning image is set again on every tick, which costs nothing once it is already
        ' shown.
        If fg_req_reset = True Then
            Button26.Image = My.Resources.warning4
            ' Starting from the default color, tick one sets Red, tick two returns to
            ' SystemColors.Control, tick three sets Red again, so the period of a full blink is
            ' two timer intervals.
            If Button26.BackColor <> Color.Red Then
                Button26.BackColor = Color.Red

            Else
                Button26.BackColor = SystemColors.Control
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shares its flag and indicator with Numeric_numero_socket_2_ValueChanged, so changing either
    ''' control leaves the same single pending request.
    ''' </summary>
    Private Sub NumericUpDown_N_IP_modbus_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown_N_IP_modbus.ValueChanged
        ReinizializzaTimeoutScreenSaver()
        If fg_load_setupAPW = False Then
            Exit Sub
        End If
        Timer1.Enabled = True
        fg_req_APW_tipo_socket = 0
        PictureBox43.Visible = True
        Button_Apply.Enabled = True
        fg_modifyvalue_APW = True
    End Sub
    ''' <summary>
    ''' Guarded like the other edit handlers; this one does not start Timer1, it only resets
    ''' fg_req_APW_Modbus_num_comandi_coda and shows PictureBox7B_5.
    ''' </summary>
    Private Sub ComboBox7B_4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox7B_4.SelectedIndexChanged

        ReinizializzaTimeoutScreenSaver()
        If fg_load_setupAPW = False Then
            Exit Sub
        End If
        fg_req_APW_Modbus_num_comandi_coda = 0
        PictureBox7B_5.Visible = True
        Button_Apply.Enabled = True
        fg_modifyvalue_APW = True
    End Sub

    ''' <summary>
    ''' Starts the dump of the Modbus registers for the address picked in comboBox7B_6; no busy
    ''' check on SetAPW_state is made here before the state is overwritten with 53.
    ''' </summary>
    Private Sub Button7B_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7B_1.Click
        ReinizializzaTimeoutScreenSaver()
        ' The button is disabled before the password prompts so it cannot be pressed again while a
        ' dialog is open; only the refusal paths below re-enable it, so after a request is
        ' accepted it stays disabled as far as this handler goes.
        Button7B_1.Enabled = False
        If fg_CFR21_IxteNix = True Then
            ' Presetting -2 means a dialog that closes without writing fg_verify_Password still
            ' counts as a refusal; only a value of exactly 0 lets the handler go on.
            fg_verify_Password = -2
            FormUserPassw_ScreenSaver.ShowDialog()
            Select Case fg_verify_Password
                Case 0
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Button7B_1.Enabled = True
                    Exit Sub
            End Select
        End If

        ' This check is independent of the one above, so when both fg_CFR21_IxteNix and
        ' fg_CFR21_part11 are True the user must pass both dialogs in turn.
        If fg_CFR21_part11 = True Then
            fg_verify_Password = -2
            Form_Req_Password.ShowDialog()
            Select Case fg_verify_Password
                Case 0
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Button7B_1.Enabled = True
                    Exit Sub

            End Select
        End If
        ' The combo box text is stored as the address to download and then converted with CInt, so
        ' text that is not a number makes CInt throw before any request flag is set.
        Download_RegisterModbusAddr = comboBox7B_6.Text
        ' The "000" format pads to at least three digits: an address text of "7" gives
        ' "Modbus_registers_007", "45" gives "Modbus_registers_045" and "123" stays
        ' "Modbus_registers_123".
        nameDevice_ListaModbus = "Modbus_registers_" & String.Format("{0:000}", CInt(Download_RegisterModbusAddr))
        fg_req_APW_dump_ModRegistri = 0
        ' The request flag is reset before SetAPW_state is set, so the pending request is already
        ' prepared when the state value changes.
        SetAPW_state = 53


    End Sub
    ''' <summary>
    ''' Address change: guarded by fg_load_setupAPW, then marks fg_req_APW_cambio_ModAddr as pending
    ''' and lights PictureBox7B_1.
    ''' </summary>
    Private Sub ComboBox7B_5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBox7B_5.SelectedIndexChanged
        ReinizializzaTimeoutScreenSaver()
        If fg_load_setupAPW = False Then
            Exit Sub
        End If
        PictureBox7B_1.Visible = True
        Button_Apply.Enabled = True
        fg_modifyvalue_APW = True
        fg_req_APW_cambio_ModAddr = 0
    End Sub

    ''' <summary>
    ''' ComboBox7B_7 and ComboBox7B_8 both route here, so a change in either one resets the single
    ''' fg_req_APW_cambio_ModFamiglia flag and lights PictureBox23.
    ''' </summary>
    Private Sub ComboBox7B_7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox7B_8.SelectedIndexChanged, ComboBox7B_7.SelectedIndexChanged
        ReinizializzaTimeoutScreenSaver()
        If fg_load_setupAPW = False Then
            Exit Sub
        End If
        PictureBox23.Visible = True
        Button_Apply.Enabled = True
        fg_modifyvalue_APW = True
        fg_req_APW_cambio_ModFamiglia = 0

    End Sub

    ''' <summary>
    ''' Both radio buttons are wired here, so one click that checks one button and unchecks the
    ''' other raises this handler twice; the second pass only repeats the same assignments.
    ''' </summary>
    Private Sub RadioButton7B_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton7B_2.CheckedChanged, RadioButton7B_1.CheckedChanged
        ReinizializzaTimeoutScreenSaver()
        If fg_load_setupAPW = False Then
            Exit Sub
        End If
        PictureBox24.Visible = True
        Button_Apply.Enabled = True
        fg_modifyvalue_APW = True
        fg_req_APW_cambio_ModPsw = 0

    End Sub
    ''' <summary>
    ''' Runs the same password gate as the other protected buttons but has no SetAPW_state busy
    ''' check, so the dialog can open while a request is still running.
    ''' </summary>
    Private Sub Bt_add_manual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_add_manual.Click
        ReinizializzaTimeoutScreenSaver()
        If fg_CFR21_IxteNix = True Then
            fg_verify_Password = -2
            FormUserPassw_ScreenSaver.ShowDialog()
            Select Case fg_verify_Password
                Case 0
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
            End Select
        End If

        If fg_CFR21_part11 = True Then
            fg_verify_Password = -2
            Form_Req_Password.ShowDialog()
            Select Case fg_verify_Password
                Case 0
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub

            End Select
        End If

        ' ShowDialog blocks this handler until Form_wifi_nascosta closes; nothing here reads its
        ' result.
        Form_wifi_nascosta.ShowDialog()
    End Sub

    ''' <summary>
    ''' Exists only to reset the screen saver timeout, so a click on any of the listed controls or
    ''' on the form counts as activity even when the control itself has no other handler.
    ''' </summary>
    Private Sub FormImposta_APW_MouseClick(sender As Object, e As MouseEventArgs) Handles Me.MouseClick, Panel1.MouseClick, Panel2.MouseClick, Label6A.MouseClick, PictureBox1.MouseClick, Panel4.MouseClick, Label10A.MouseClick, PictureBox2.MouseClick, Panel3.MouseClick, Panel5.MouseClick, Panel8.MouseClick, Label11A.MouseClick, PictureBox5.MouseClick, Panel6.MouseClick, Label7A.MouseClick, PictureBox3.MouseClick, Panel9.MouseClick, Panel11.MouseClick, Label13.MouseClick, Label12.MouseClick, Label16.MouseClick, Label17.MouseClick, Label18.MouseClick, Label19.MouseClick, Label23.MouseClick, Label22.MouseClick, Label21.MouseClick, Label20.MouseClick, Panel13.MouseClick, Label28.MouseClick, Label27.MouseClick, Label26.MouseClick, Label25.MouseClick, Panel18.MouseClick, Label12A.MouseClick, PictureBox10.MouseClick, Panel17.MouseClick, Label48.MouseClick, Label9A.MouseClick, PictureBox9.MouseClick, Panel20.MouseClick, Panel21.MouseClick, TextBox2.MouseClick, TextBox1.MouseClick, TextBox5.MouseClick, CheckBox1.MouseClick, TextBox6.MouseClick, TextBox7.MouseClick, TextBox8.MouseClick, TextBox12.MouseClick, TextBox11.MouseClick, TextBox10.MouseClick, TextBox9.MouseClick, TextBox16.MouseClick, TextBox15.MouseClick, TextBox14.MouseClick, TextBox13.MouseClick, Button_Exit.MouseClick, Button1.MouseClick, Label58.MouseClick, TextBoxEMAILTEST.MouseClick, Button2.MouseClick, Label59.MouseClick, StatusStrip2.MouseClick, PictureBox13.MouseClick, PictureBox12.MouseClick, PictureBox11.MouseClick, PictureBox7.MouseClick, PictureBox3B_1.MouseClick, PictureBox32.MouseClick, PictureBox31.MouseClick, PictureBox30.MouseClick, PictureBox29.MouseClick, PictureBox28.MouseClick, PictureBox27.MouseClick, PictureBox17.MouseClick, PictureBox16.MouseClick, PictureBox15.MouseClick, PictureBox14.MouseClick, Label3B.MouseClick, Button3.MouseClick, PictureBox33.MouseClick, Button6.MouseClick, PictureBox34.MouseClick, Label2.MouseClick, Button7.MouseClick, PictureBox35.MouseClick, Label5AX.MouseClick, Button8.MouseClick, PictureBox36.MouseClick, Label29.MouseClick, Button10.MouseClick, PictureBox42.MouseClick, Label36.MouseClick, Button12.MouseClick, PictureBox44.MouseClick, Label67.MouseClick, Button13.MouseClick, PictureBox45.MouseClick, Label68.MouseClick, TableLayoutPanel2.MouseClick, Panel15.MouseClick, Label8A.MouseClick, PictureBox51.MouseClick, PictureBox40.MouseClick, Label_ftp_startTime.MouseClick, Label57.MouseClick, ComboBox_Periodo_ftp.MouseClick, Panel14.MouseClick, PictureBox38.MouseClick, Button14.MouseClick, PictureBox46.MouseClick, Label87.MouseClick, Button_Reload.MouseClick, Button_Apply.MouseClick, PictureBox47.MouseClick, ComboBox_Lingue_APW.MouseClick, Label88.MouseClick, Label95.MouseClick, PictureBox53.MouseClick, PictureBox54.MouseClick, Label98.MouseClick, TextBoxFTPTEST.MouseClick, CheckBox_ftp_periodico.MouseClick, Label60.MouseClick, Label100.MouseClick, Button18.MouseClick, Button17.MouseClick, Button19.MouseClick, Label30.MouseClick, Label55.MouseClick, Button20.MouseClick, Label61.MouseClick, CheckBox2.MouseClick, Label62.MouseClick, ComboBox1.MouseClick, PictureBox41.MouseClick, PictureBox39.MouseClick, CheckBox4.MouseClick, CheckBox3.MouseClick, Panel12.MouseClick, Label4A.MouseClick, PictureBox6.MouseClick, Panel10.MouseClick, Label2A.MouseClick, PictureBox18.MouseClick, Panel7.MouseClick, PictureBox8.MouseClick, Label14.MouseClick, Panel16.MouseClick, Label3A.MouseClick, PictureBox19.MouseClick, Panel19.MouseClick, Button5.MouseClick, PictureBox21.MouseClick, Label35.MouseClick, RadioButton4.MouseClick, TableLayoutPanel1.MouseClick, RadioButton2.MouseClick, RadioButton3.MouseClick, RadioButton1.MouseClick, TableLayoutPanel3.MouseClick, Label45.MouseClick, Label47.MouseClick, Label37.MouseClick, Label43.MouseClick, Label38.MouseClick, comboBox7B_5.MouseClick, PictureBox7B_1.MouseClick, Label7B_1.MouseClick, PictureBox7B_5.MouseClick, ComboBox7B_4.MouseClick, Label7B_5.MouseClick, Label7B_7.MouseClick, Label7B_6.MouseClick, ComboBox7B_8.MouseClick, ComboBox7B_7.MouseClick, comboBox7B_6.MouseClick, PictureBox7B_7.MouseClick, Button7B_1.MouseClick, Label7B_8.MouseClick, RadioButton7B_2.MouseClick, RadioButton7B_1.MouseClick, PictureBox24.MouseClick, PictureBox23.MouseClick, Panel22.MouseClick, Label5A.MouseClick, PictureBox25.MouseClick, Panel23.MouseClick, Button11.MouseClick, PictureBox50.MouseClick, Label71.MouseClick, Button15.MouseClick, Button9.MouseClick, ListBox1.MouseClick, Panel25.MouseClick, Panel24.MouseClick, Panel27.MouseClick, ListBox3.MouseClick, Panel26.MouseClick, RadioButton6.MouseClick, RadioButton7.MouseClick, Button21.MouseClick, Button16.MouseClick, Button22.MouseClick, Button23.MouseClick, Button24.MouseClick, Button25.MouseClick, PictureBox26.MouseClick, PictureBox37.MouseClick, IP_addr_1.MouseClick, IP_gat_1.MouseClick, IP_sub_1.MouseClick, IP_dns2_1.MouseClick, Panel34.MouseClick, DataGridView_wifi.MouseClick, Panel1B.MouseClick, Button1B.MouseClick, PictureBox1B.MouseClick, Label1B.MouseClick, Panel1A.MouseClick, Label1A.MouseClick, PictureBox1A.MouseClick, Label1B_2A.MouseClick, Label1B_1A.MouseClick, Button27.MouseClick, Button26.MouseClick, Button28.MouseClick, Label1.MouseClick, RadioButton_ethernet.MouseClick, RadioButton_wifi.MouseClick, modulo_ON.MouseClick, Numeric_numero_socket_2.MouseClick, Numeric_numero_socket_1.MouseClick, Numeric_port_number_2.MouseClick, Numeric_port_number_1.MouseClick, Combo_protocollo_2.MouseClick, Combo_protocollo_1.MouseClick, PictureBox43.MouseClick, PictureBox20.MouseClick, PictureBox_ping_url.MouseClick, Label1B_2C.MouseClick, Label1B_2B.MouseClick, TextBox_url.MouseClick, Label1B_1C.MouseClick, Label1B_1B.MouseClick, Label6.MouseClick, NumericUpDown_N_IP_modbus.MouseClick, Label8.MouseClick, PictureBox48.MouseClick, ComboBox2.MouseClick, Label24.MouseClick, PictureBox49.MouseClick, ComboBox3.MouseClick, Label31.MouseClick, TextBox28.MouseClick, Bt_add_manual.MouseClick
        ReinizializzaTimeoutScreenSaver()
    End Sub

    ''' <summary>
    ''' Changing these pickers only counts as activity; nothing here resets a request flag, lights
    ''' an indicator or enables Apply.
    ''' </summary>
    Private Sub DateTimePicker_init_1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker_init_2.ValueChanged, DateTimePicker_init_1.ValueChanged, DateTimePicker_stop_1.ValueChanged, DateTimePicker_start_2.ValueChanged, DateTimePicker_stop_2.ValueChanged, DateTimePicker_start_1.ValueChanged
        ReinizializzaTimeoutScreenSaver()
    End Sub

    ''' <summary>
    ''' As with the pickers above, a date change only resets the screen saver timeout.
    ''' </summary>
    Private Sub DateTimePicker4_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker1.ValueChanged, DateTimePicker2.ValueChanged, DateTimePicker3.ValueChanged, DateTimePicker4.ValueChanged, DateTimePicker5.ValueChanged, DateTimePicker6.ValueChanged
        ReinizializzaTimeoutScreenSaver()
    End Sub

    ''' <summary>
    ''' Same role as FormImposta_APW_MouseClick for the controls listed here: a click only resets
    ''' the screen saver timeout.
    ''' </summary>
    Private Sub Panel33_MouseClick(sender As Object, e As MouseEventArgs) Handles Button29.MouseClick, Label49.MouseClick, Button31.MouseClick, PictureBox52.MouseClick, PictureBox55.MouseClick, PictureBox56.MouseClick, PictureBox57.MouseClick, TextBox3.MouseClick, Label51.MouseClick, TextBox4.MouseClick, Label53.MouseClick, TextBox17.MouseClick, Label63.MouseClick, Label13A_B.MouseClick, Panel33.MouseClick, Button32.MouseClick, Label66.MouseClick, Label72.MouseClick, PictureBox58.MouseClick, Button33.MouseClick, Label73.MouseClick, CheckBox_http_periodico.MouseClick, Label74.MouseClick, ComboBox4.MouseClick, Label75.MouseClick, Button34.MouseClick, PictureBox59.MouseClick, Label14A_B.MouseClick, Panel35.MouseClick, PictureBox60.MouseClick, Label77.MouseClick, TextBoxHTTPTEST.MouseClick, Label89.MouseClick, Button35.MouseClick, PictureBox61.MouseClick, Label15A_B.MouseClick, Button36.MouseClick, TextBox19.MouseClick, Label91.MouseClick, Panel36.MouseClick, Panel43.MouseClick, Label102.MouseClick, Button37.MouseClick, PictureBox65.MouseClick, PictureBox67.MouseClick, PictureBox68.MouseClick, TextBox21.MouseClick, Label104.MouseClick, TextBox22.MouseClick, Label105.MouseClick, Label16A_B.MouseClick, PictureBox69.MouseClick, Label107.MouseClick, TextBoxSERVERTEST.MouseClick, Button38.MouseClick, PictureBox70.MouseClick, Label18A_B.MouseClick, Button39.MouseClick, TextBox24.MouseClick, Label110.MouseClick, Button40.MouseClick, Label111.MouseClick, Label112.MouseClick, PictureBox71.MouseClick, Button41.MouseClick, Label113.MouseClick, CheckBox6.MouseClick, Label114.MouseClick, ComboBox5.MouseClick, Label115.MouseClick, Button42.MouseClick, PictureBox72.MouseClick, Label17A_B.MouseClick
        ReinizializzaTimeoutScreenSaver()
    End Sub

    ''' <summary>
    ''' Each keystroke raises TextChanged, so the flag reset and indicator run on every character
    ''' typed, not once per edit; the result is the same pending request either way.
    ''' </summary>
    Private Sub TextBox17_TextChanged(sender As Object, e As EventArgs) Handles TextBox17.TextChanged
        ReinizializzaTimeoutScreenSaver()
        If fg_load_setupAPW = False Then
            Exit Sub
        End If
        fg_req_APW_http_host = 0
        PictureBox57.Visible = True
        Button_Apply.Enabled = True
        fg_modifyvalue_APW = True
    End Sub

    ''' <summary>
    ''' Same pattern as TextBox17_TextChanged, for fg_req_APW_http_port and PictureBox56.
    ''' </summary>
    Private Sub TextBox4_TextChanged(sender As Object, e As EventArgs) Handles TextBox4.TextChanged
        ReinizializzaTimeoutScreenSaver()
        If fg_load_setupAPW = False Then
            Exit Sub
        End If
        fg_req_APW_http_port = 0
        PictureBox56.Visible = True
        Button_Apply.Enabled = True
        fg_modifyvalue_APW = True
    End Sub

    ''' <summary>
    ''' Same pattern as TextBox17_TextChanged, for fg_req_APW_http_absoluteLink and PictureBox55.
    ''' </summary>
    Private Sub TextBox3_TextChanged(sender As Object, e As EventArgs) Handles TextBox3.TextChanged
        ReinizializzaTimeoutScreenSaver()
        If fg_load_setupAPW = False Then
            Exit Sub
        End If
        fg_req_APW_http_absoluteLink = 0
        PictureBox55.Visible = True
        Button_Apply.Enabled = True
        fg_modifyvalue_APW = True
    End Sub

    ''' <summary>
    ''' Wired to both CheckBox_http_periodico and ComboBox4, so either toggling the check box or
    ''' picking another period resets the single fg_req_APW_http_en_period flag.
    ''' </summary>
    Private Sub CheckBox_http_periodico_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_http_periodico.CheckedChanged, ComboBox4.SelectedIndexChanged
        ReinizializzaTimeoutScreenSaver()
        If fg_load_setupAPW = False Then
            Exit Sub
        End If
        fg_req_APW_http_en_period = 0
        PictureBox58.Visible = True
        Button_Apply.Enabled = True
        fg_modifyvalue_APW = True
    End Sub

    ''' <summary>
    ''' Like the other pickers, this one only counts as activity and does not mark the date as
    ''' pending.
    ''' </summary>
    Private Sub DateTimePicker11_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker_http_init_2.ValueChanged
        ReinizializzaTimeoutScreenSaver()
    End Sub

    ''' <summary>
    ''' Only resets the screen saver timeout; the date is not marked as pending here.
    ''' </summary>
    Private Sub DateTimePicker_http_init_1_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker_http_init_1.ValueChanged
        ReinizializzaTimeoutScreenSaver()


    End Sub

    ''' <summary>
    ''' The checks run in a fixed order: busy state first, then fg_load_setupAPW, then passwords, so
    ''' a refused request never opens a password dialog.
    ''' </summary>
    Private Sub Button33_Click(sender As Object, e As EventArgs) Handles Button33.Click
        ReinizializzaTimeoutScreenSaver()
        ' SetAPW_state must be -1 for a new request to start; any other value means a request is
        ' already in progress, so the user is warned and nothing changes.
        If SetAPW_state <> -1 Then
            MessageBox.Show(StringaTesto(2713), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button3)
            Exit Sub
        End If
        If fg_load_setupAPW = False Then
            Exit Sub
        End If
        If fg_CFR21_IxteNix = True Then
            fg_verify_Password = -2
            FormUserPassw_ScreenSaver.ShowDialog()
            Select Case fg_verify_Password
                Case 0
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
            End Select
        End If

        If fg_CFR21_part11 = True Then
            fg_verify_Password = -2
            Form_Req_Password.ShowDialog()
            Select Case fg_verify_Password
                Case 0
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
            End Select
        End If
        ' Apply is disabled and the wait cursor shown until SetAPW_state leaves 59; this handler
        ' does not restore either of them.
        fg_req_APW_http_startdate = 0
        Me.Cursor = Cursors.WaitCursor
        Button_Apply.Enabled = False
        SetAPW_state = 59

    End Sub

    ''' <summary>
    ''' Like the other pickers, these only count as activity and do not mark anything pending.
    ''' </summary>
    Private Sub DateTimePicker_http_start_1_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker_http_stop_1.ValueChanged, DateTimePicker_http_start_2.ValueChanged, DateTimePicker_http_stop_2.ValueChanged, DateTimePicker_http_start_1.ValueChanged
        ReinizializzaTimeoutScreenSaver()
    End Sub

    ''' <summary>
    ''' Same sequence as Button33_Click, but it resets fg_req_APW_http_startstopdate and loads
    ''' SetAPW_state with 60.
    ''' </summary>
    Private Sub Button32_Click(sender As Object, e As EventArgs) Handles Button32.Click
        ReinizializzaTimeoutScreenSaver()
        If SetAPW_state <> -1 Then
            MessageBox.Show(StringaTesto(2713), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button3)
            Exit Sub
        End If
        If fg_load_setupAPW = False Then
            Exit Sub
        End If
        If fg_CFR21_IxteNix = True Then
            fg_verify_Password = -2
            FormUserPassw_ScreenSaver.ShowDialog()
            Select Case fg_verify_Password
                Case 0
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
            End Select
        End If

        If fg_CFR21_part11 = True Then
            fg_verify_Password = -2
            Form_Req_Password.ShowDialog()
            Select Case fg_verify_Password
                Case 0
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
            End Select
        End If

        fg_req_APW_http_startstopdate = 0
        Me.Cursor = Cursors.WaitCursor
        Button_Apply.Enabled = False
        SetAPW_state = 60

    End Sub

    ''' <summary>
    ''' The HTTP test asks for passwords before the busy check, so when SetAPW_state is not -1 the
    ''' user can pass the dialogs and still be refused below.
    ''' </summary>
    Private Sub Button36_Click(sender As Object, e As EventArgs) Handles Button36.Click
        ReinizializzaTimeoutScreenSaver()
        If fg_CFR21_IxteNix = True Then
            fg_verify_Password = -2
            FormUserPassw_ScreenSaver.ShowDialog()
            Select Case fg_verify_Password
                Case 0
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
            End Select
        End If

        If fg_CFR21_part11 = True Then
            fg_verify_Password = -2
            Form_Req_Password.ShowDialog()
            Select Case fg_verify_Password
                Case 0
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
            End Select
        End If
        ' Checked after authentication here, unlike Button33_Click, so the busy warning is shown
        ' only to a user who has passed the dialogs.
        If SetAPW_state <> -1 Then
            MessageBox.Show(StringaTesto(2713), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button3)
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        TextBoxHTTPTEST.Text = ""    'elimino il precedente risultato
        Label77.Text = ""
        ' The image is set back to the check icon and then hidden, so the previous test's outcome
        ' is not shown while the new test is pending.
        PictureBox60.Image = My.Resources.check1
        PictureBox60.Visible = False
        Button_Apply.Enabled = False
        ' SetAPW_state is set before the request flag is reset here, the reverse of the order used
        ' by the date buttons.
        SetAPW_state = 61
        fg_req_APW_http_test = 0
        ' A test also sets fg_modifyvalue_APW, so starting one marks the form as modified even
        ' though no setting value changed.
        fg_modifyvalue_APW = True

    End Sub

    ''' <summary>
    ''' TextBox22 and TextBox21 both reset the same fg_req_APW_Server_AddressPort flag, but each
    ''' lights its own indicator (PictureBox68 here, PictureBox67 below).
    ''' </summary>
    Private Sub TextBox22_TextChanged(sender As Object, e As EventArgs) Handles TextBox22.TextChanged
        ReinizializzaTimeoutScreenSaver()
        If fg_load_setupAPW = False Then
            Exit Sub
        End If
        fg_req_APW_Server_AddressPort = 0
        PictureBox68.Visible = True
        Button_Apply.Enabled = True
        fg_modifyvalue_APW = True

    End Sub

    ''' <summary>
    ''' Shares fg_req_APW_Server_AddressPort with TextBox22_TextChanged, so editing either box
    ''' leaves one pending request for both values.
    ''' </summary>
    Private Sub TextBox21_TextChanged(sender As Object, e As EventArgs) Handles TextBox21.TextChanged
        ReinizializzaTimeoutScreenSaver()
        If fg_load_setupAPW = False Then
            Exit Sub
        End If
        fg_req_APW_Server_AddressPort = 0
        PictureBox67.Visible = True
        Button_Apply.Enabled = True
        fg_modifyvalue_APW = True
    End Sub

    ''' <summary>
    ''' Wired to both CheckBox6 and ComboBox5, so either control resets fg_req_APW_Server_en_period
    ''' and lights PictureBox71.
    ''' </summary>
    Private Sub CheckBox6_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox6.CheckedChanged, ComboBox5.SelectedIndexChanged
        ReinizializzaTimeoutScreenSaver()
        If fg_load_setupAPW = False Then
            Exit Sub
        End If
        fg_req_APW_Server_en_period = 0
        PictureBox71.Visible = True
        Button_Apply.Enabled = True
        fg_modifyvalue_APW = True

    End Sub

    ''' <summary>
    ''' These pickers only count as activity; nothing here marks them pending.
    ''' </summary>
    Private Sub DateTimePicker18_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker13.ValueChanged, DateTimePicker14.ValueChanged, DateTimePicker15.ValueChanged, DateTimePicker16.ValueChanged, DateTimePicker17.ValueChanged, DateTimePicker18.ValueChanged
        ReinizializzaTimeoutScreenSaver()
    End Sub

    ''' <summary>
    ''' Same sequence as Button33_Click (busy check, load check, passwords) for the server start
    ''' date, loading SetAPW_state with 64.
    ''' </summary>
    Private Sub Button41_Click(sender As Object, e As EventArgs) Handles Button41.Click
        ReinizializzaTimeoutScreenSaver()
        If SetAPW_state <> -1 Then
            MessageBox.Show(StringaTesto(2713), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button3)
            Exit Sub
        End If
        If fg_load_setupAPW = False Then
            Exit Sub
        End If
        If fg_CFR21_IxteNix = True Then
            fg_verify_Password = -2
            FormUserPassw_ScreenSaver.ShowDialog()
            Select Case fg_verify_Password
                Case 0
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
            End Select
        End If

        If fg_CFR21_part11 = True Then
            fg_verify_Password = -2
            Form_Req_Password.ShowDialog()
            Select Case fg_verify_Password
                Case 0
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
            End Select
        End If
        fg_req_APW_Server_startdate = 0
        Me.Cursor = Cursors.WaitCursor
        Button_Apply.Enabled = False
        SetAPW_state = 64
    End Sub

    ''' <summary>
    ''' Asks for passwords first and checks the busy state and fg_load_setupAPW only afterwards, so
    ''' a user can authenticate and still be stopped by either check.
    ''' </summary>
    Private Sub Button40_Click(sender As Object, e As EventArgs) Handles Button40.Click
        ReinizializzaTimeoutScreenSaver()
        If fg_CFR21_IxteNix = True Then
            fg_verify_Password = -2
            FormUserPassw_ScreenSaver.ShowDialog()
            Select Case fg_verify_Password
                Case 0
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
            End Select
        End If

        If fg_CFR21_part11 = True Then
            fg_verify_Password = -2
            Form_Req_Password.ShowDialog()
            Select Case fg_verify_Password
                Case 0
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
            End Select
        End If

        ' Refuses to overwrite a request that is already running.
        If SetAPW_state <> -1 Then
            MessageBox.Show(StringaTesto(2713), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button3)
            Exit Sub
        End If
        If fg_load_setupAPW = False Then
            Exit Sub
        End If
        'start - stopdate
        fg_req_APW_Server_startstopdate = 0
        Me.Cursor = Cursors.WaitCursor
        Button_Apply.Enabled = False
        SetAPW_state = 65

    End Sub

    ''' <summary>
    ''' The server test follows the same order as Button36_Click: passwords first, then the busy
    ''' check.
    ''' </summary>
    Private Sub Button39_Click(sender As Object, e As EventArgs) Handles Button39.Click
        ReinizializzaTimeoutScreenSaver()
        If fg_CFR21_IxteNix = True Then
            fg_verify_Password = -2
            FormUserPassw_ScreenSaver.ShowDialog()
            Select Case fg_verify_Password
                Case 0
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
            End Select
        End If

        If fg_CFR21_part11 = True Then
            fg_verify_Password = -2
            Form_Req_Password.ShowDialog()
            Select Case fg_verify_Password
                Case 0
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
            End Select
        End If
        If SetAPW_state <> -1 Then
            MessageBox.Show(StringaTesto(2713), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button3)
            Exit Sub
        End If
        ' This clears the server result box, and the same label and image as the HTTP test, before
        ' starting the server test.
        Me.Cursor = Cursors.WaitCursor
        TextBoxSERVERTEST.Text = ""    'elimino il precedente risultato
        Label77.Text = ""
        PictureBox60.Image = My.Resources.check1
        PictureBox60.Visible = False
        Button_Apply.Enabled = False
        ' The server test loads SetAPW_state with 66 and resets fg_req_APW_Server_test, the
        ' server-side counterparts of 61 and fg_req_APW_http_test.
        SetAPW_state = 66
        fg_req_APW_Server_test = 0
        fg_modifyvalue_APW = True
    End Sub

    ''' <summary>
    ''' Offers to put the HTTP host, port and link fields back to fixed values after the user
    ''' confirms.
    ''' </summary>
    Private Sub Button29_Click(sender As Object, e As EventArgs) Handles Button29.Click
        ReinizializzaTimeoutScreenSaver()
        ' verifica se la Sessione APW e' attiva         
        If fg_load_setupAPW = False Then
            Exit Sub
        End If
        Dim risposta As DialogResult
        ' The default button is the second one (No), so pressing Enter leaves the fields
        ' unchanged.
        risposta = MessageBox.Show(StringaTesto(4255), NOME_DELTALOG, MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
        If risposta = DialogResult.Yes Then
            ' Because fg_load_setupAPW is True at this point, each assignment fires its
            ' TextChanged handler, which resets that field's request flag and shows its indicator
            ' just as a typed edit would.
            TextBox17.Text = "www.mirilia.cloud" ' "hostname"// valori impostato di default di campo
            TextBox4.Text = "" '"port"//valore impostato di default di campo
            TextBox3.Text = "rest/v1/device/" '"link"    //valore impostato predefinito 
        End If
        ' Apply is enabled and fg_modifyvalue_APW set whichever answer is given, so answering No
        ' still marks the form as modified.
        Button_Apply.Enabled = True
        fg_modifyvalue_APW = True

    End Sub
End Class
