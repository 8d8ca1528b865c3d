Partial Public Class FormImposta_AP

    ''' <summary>
    ''' The menu entries (panel, label and picture of each row) open the page whose number their
    ''' names carry: Panel3A, Label3A and PictureBox3A open page 3.
    ''' </summary>
    Private Sub Panel1A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel1A.Click, Label1A.Click, PictureBox1A.Click, Panel2A.Click, Label2A.Click, PictureBox2A.Click, Panel3A.Click, Label3A.Click, PictureBox3A.Click, Panel4A.Click, Label4A.Click, PictureBox4A.Click, Panel6A.Click, Label6A.Click, PictureBox6A.Click, Panel7A.Click, Label7A.Click, PictureBox7A.Click, Panel8A.Click, Label8A.Click, PictureBox8A.Click
        Dim nome As String = CType(sender, Control).Name
        Seleziona(CInt(nome.Substring(nome.Length - 2, 1)))
    End Sub

    ''' <summary>
    ''' The help button in the title of a page opens a new non-modal help window at that page's anchor.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, Button2.Click, Button3.Click, Button5.Click, Button7.Click
        ReinizializzaTimeoutScreenSaver()
        If sender Is Button1 Then arg_help_view = "Home.htm#Info_AP"
        If sender Is Button2 Then arg_help_view = "Home.htm#Setup_AP"
        If sender Is Button3 Then arg_help_view = "Home.htm#UM_AP"
        If sender Is Button5 Then arg_help_view = "Home.htm#Password_AP"
        If sender Is Button7 Then arg_help_view = "Home.htm#Setup_ModbusAP"
        Dim form_help_view As New FormHelpView
        form_help_view.Show()
    End Sub

    Private Sub Button_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Exit.Click
        ReinizializzaTimeoutScreenSaver()
        Me.Close()
    End Sub

    Private Sub Button_Reload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Reload.Click
        ReinizializzaTimeoutScreenSaver()
        If fg_load_setupAP = False Then Exit Sub
        If SetAP_state <> -1 Then
            MessageBox.Show(StringaTesto(2713), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button3)
            Exit Sub
        End If
        ' The change markers go before the values are read again, so reloaded values show as unchanged.
        Reset_BackColor()
        fg_leggiInfoAP = True
    End Sub

    ''' <summary>
    ''' Every request asks the passwords of the active compliance mode first and runs only while no
    ''' other request is pending (SetAP_state -1). It only sets the request flag and the step that
    ''' MDIParent1.ImpostazioniAP starts from; Apply starts from step 0 and sends every marked change.
    ''' </summary>
    Private Sub Button_Apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Apply.Click, Button_Open.Click, Button_Save.Click, Button2B_1.Click, Button4B_1.Click, Button4B_2.Click, Button6B_1.Click, Button7B_1.Click
        ReinizializzaTimeoutScreenSaver()
        If Not Form_account_user.VerificaPasswordUtente() Then
            MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        If SetAP_state <> -1 Then
            MessageBox.Show(StringaTesto(2713), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button3)
            Exit Sub
        End If
        Select Case CType(sender, Control).Name
            Case "Button_Open" : fg_req_AP_letturaFileConfig = 0 : SetAP_state = 21
            Case "Button_Save" : fg_req_AP_scritturaFileConfig = 0 : SetAP_state = 22
            Case "Button2B_1" : fg_req_AP_Rst_batt = 0 : SetAP_state = 4
            Case "Button4B_1" : fg_req_AP_SearchOptimalChannel = 0 : SetAP_state = 19
            Case "Button4B_2" : fg_esegui_cambio_chRF = 0 : SetAP_state = 20
            Case "Button6B_1"
                ' ScriviInfoAP sends PW with this password; the step writes the audit rows.
                loginPassword = CInt(TextBox6B_1.Text)
                fg_invio_setupAP = True
                fg_req_AP_UserPassw = 0 : SetAP_state = 23
            Case "Button7B_1"
                ' The registers of the address chosen in comboBox7B_6 go to Modbus_registers_NNN.
                Download_RegisterModbusAddr = comboBox7B_6.Text
                nameDevice_ListaModbus = "Modbus_registers_" & String.Format("{0:000}", CInt(Download_RegisterModbusAddr))
                fg_req_AP_dump_ModRegistri = 0 : SetAP_state = 14
            Case Else : SetAP_state = 0
        End Select
        ' Apply waits for the next change; the other buttons are enabled again by their step's reply.
        If sender IsNot Button_Open AndAlso sender IsNot Button_Save AndAlso sender IsNot Button4B_1 Then CType(sender, Button).Enabled = False
    End Sub

    ''' <summary>
    ''' A change made by the user marks its request for the next Apply, shows the marker beside the
    ''' control and enables Apply; changes made while the form is filled (fg_load_setupAP False) do not.
    ''' </summary>
    Private Sub TextBox2B_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2B_1.TextChanged, TextBox2B_2.TextChanged, CheckBox2B_1.CheckedChanged, RadioButton2B_1.CheckedChanged, RadioButton2B_2.CheckedChanged, RadioButton2B_3.CheckedChanged, RadioButton2B_4.CheckedChanged, NumericUpDown2B_2.ValueChanged, NumericUpDown1.ValueChanged,
            ComboBox3B_1.SelectedIndexChanged, ComboBox3B_2.SelectedIndexChanged, ComboBox3B_3.SelectedIndexChanged, ComboBox3B_4.SelectedIndexChanged, ComboBox3B_5.SelectedIndexChanged, ComboBox3B_6.SelectedIndexChanged,
            CheckBox3B_1.CheckedChanged, CheckBox3B_2.CheckedChanged, CheckBox3B_3.CheckedChanged, CheckBox3B_4.CheckedChanged, CheckBox3B_5.CheckedChanged, CheckBox3B_6.CheckedChanged,
            comboBox7B_5.SelectedIndexChanged, ComboBox7B_1.SelectedIndexChanged, ComboBox7B_2.SelectedIndexChanged, ComboBox7B_3.SelectedIndexChanged, ComboBox7B_4.SelectedIndexChanged, ComboBox7B_7.SelectedIndexChanged, ComboBox7B_8.SelectedIndexChanged, RadioButton7B_1.CheckedChanged, RadioButton7B_2.CheckedChanged
        ReinizializzaTimeoutScreenSaver()
        If fg_load_setupAP = False Then Exit Sub
        Select Case CType(sender, Control).Name
            Case "TextBox2B_1" : fg_req_AP_user_code = 0 : PictureBox2B_1.Visible = True
            Case "TextBox2B_2" : fg_req_AP_group = 0 : PictureBox2B_2.Visible = True
            Case "CheckBox2B_1" : fg_req_AP_autoReconn = 0 : PictureBox2B_9.Visible = True
            Case "RadioButton2B_1", "RadioButton2B_2" : fg_req_AP_buzzer_meas = 0 : PictureBox2B_6.Visible = True
            Case "RadioButton2B_3", "RadioButton2B_4" : fg_req_AP_buzzer_RF = 0 : PictureBox2B_7.Visible = True
            Case "NumericUpDown2B_2" : fg_req_AP_sogliaPER = 0 : PictureBox2B_8.Visible = True
            Case "NumericUpDown1" : fg_req_AP_BatteryLevel = 0 : PictureBox2B_10.Visible = True
            ' The check box beside a unit sends the change to every device ("<255>") instead of the AP alone.
            Case "ComboBox3B_1", "CheckBox3B_1" : fg_req_AP_cambio_umT = 0 : PictureBox3B_1.Visible = True
            Case "ComboBox3B_2", "CheckBox3B_2" : fg_req_AP_cambio_umPress = 0 : PictureBox3B_2.Visible = True
            Case "ComboBox3B_3", "CheckBox3B_3" : fg_req_AP_cambio_umVel = 0 : PictureBox3B_3.Visible = True
            Case "ComboBox3B_4", "CheckBox3B_4" : fg_req_AP_cambio_umPioggia = 0 : PictureBox3B_4.Visible = True
            Case "ComboBox3B_5", "CheckBox3B_5" : fg_req_AP_cambio_umPress_r4 = 0 : PictureBox3B_5.Visible = True
            Case "ComboBox3B_6", "CheckBox3B_6" : fg_req_AP_cambio_umPress_r1_r2_r3_r5 = 0 : PictureBox3B_6.Visible = True
            Case "comboBox7B_5" : fg_req_AP_cambio_ModAddr = 0 : PictureBox7B_1.Visible = True
            Case "ComboBox7B_1" : fg_req_AP_cambio_ModBaud = 0 : PictureBox7B_2.Visible = True
            Case "ComboBox7B_2" : fg_req_AP_cambio_ModInterfaccia = 0 : PictureBox7B_3.Visible = True
            Case "ComboBox7B_3" : fg_req_AP_cambio_ModParStop = 0 : PictureBox7B_4.Visible = True
            Case "ComboBox7B_4" : fg_req_AP_cambio_ModTempoAttesa = 0 : PictureBox7B_5.Visible = True
            Case "ComboBox7B_7", "ComboBox7B_8" : fg_req_AP_cambio_ModFamiglia = 0 : PictureBox7B_6.Visible = True
            Case "RadioButton7B_1", "RadioButton7B_2" : fg_req_AP_cambio_ModPsw = 0 : PictureBox7B_8.Visible = True
        End Select
        Button_Apply.Enabled = True
        fg_modifyvalue_AP = True
    End Sub

    ''' <summary>
    ''' User code and group travel as one field of a ";"-separated command: the separator and
    ''' characters outside printable ASCII are refused (Backspace passes).
    ''' </summary>
    Private Sub TextBox2B_1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2B_1.KeyPress, TextBox2B_2.KeyPress
        ReinizializzaTimeoutScreenSaver()
        If e.KeyChar = ";"c OrElse ((AscW(e.KeyChar) < 32 OrElse AscW(e.KeyChar) > 126) AndAlso e.KeyChar <> ControlChars.Back) Then e.Handled = True
    End Sub

    ''' <summary>
    ''' The AP password is four digits: the send button is enabled only while the text is a number.
    ''' </summary>
    Private Sub TextBox6B_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox6B_1.TextChanged
        ReinizializzaTimeoutScreenSaver()
        Button6B_1.Enabled = IsNumeric(TextBox6B_1.Text)
    End Sub

    ''' <summary>
    ''' The log of the AP is read through FormScaricoDati_AP, the window that MDIParent1's download
    ''' steps fill; both buttons of this page open it.
    ''' </summary>
    Private Sub Button8B_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8B_1.Click, Button8B_2.Click
        ReinizializzaTimeoutScreenSaver()
        FormScaricoDati_AP.ShowDialog()
    End Sub

    ''' <summary>
    ''' Any click, key or date change on these controls restarts the screen-saver timeout.
    ''' </summary>
    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click, Label5.Click, ToolStripStatusLabel1.Click, TextBox2B_1.KeyDown, TextBox2B_2.KeyDown,
            DateTimePicker8B_1.ValueChanged, DateTimePicker8B_2.ValueChanged, DateTimePicker8B_3.ValueChanged, DateTimePicker8B_4.ValueChanged,
            Button1.MouseClick, Button2.MouseClick, Button3.MouseClick, Button4.MouseClick, Button4B_1.MouseClick, Button4B_2.MouseClick, Button5.MouseClick, Button6B_1.MouseClick, Button7.MouseClick, Button7B_1.MouseClick, Button8B_1.MouseClick, Button8B_2.MouseClick, Button9.MouseClick,
            Button_Apply.MouseClick, Button_Exit.MouseClick, Button_Open.MouseClick, Button_Reload.MouseClick, Button_Save.MouseClick,
            CheckBox3B_1.MouseClick, CheckBox3B_2.MouseClick, CheckBox3B_3.MouseClick, CheckBox3B_4.MouseClick, CheckBox3B_5.MouseClick, CheckBox3B_6.MouseClick,
            ComboBox3B_1.MouseClick, ComboBox3B_2.MouseClick, ComboBox3B_3.MouseClick, ComboBox3B_5.MouseClick, ComboBox3B_6.MouseClick, ComboBox4B_1.MouseClick,
            ComboBox7B_1.MouseClick, ComboBox7B_2.MouseClick, ComboBox7B_3.MouseClick, ComboBox7B_4.MouseClick, ComboBox7B_7.MouseClick, ComboBox7B_8.MouseClick, comboBox7B_5.MouseClick, comboBox7B_6.MouseClick,
            Label1A.MouseClick, Label1B.MouseClick, Label1B_1A.MouseClick, Label1B_1B.MouseClick, Label1B_3A.MouseClick, Label1B_3B.MouseClick, Label1B_4A.MouseClick, Label1B_4B.MouseClick, Label1B_5A.MouseClick, Label1B_5B.MouseClick,
            Label1B_6A.MouseClick, Label1B_6B.MouseClick, Label1B_7A.MouseClick, Label1B_7B.MouseClick, Label1B_8A.MouseClick, Label1B_8B.MouseClick, Label1B_9A.MouseClick, Label1B_9B.MouseClick, Label1B_10A.MouseClick, Label1B_10B.MouseClick,
            Label1B_11A.MouseClick, Label1B_11B.MouseClick, Label1B_12A.MouseClick, Label1B_12B.MouseClick, Label1B_13A.MouseClick, Label1B_13B.MouseClick, Label1B_14A.MouseClick, Label1B_14B.MouseClick, Label1B_15A.MouseClick, Label1B_15B.MouseClick,
            Label1B_16A.MouseClick, Label1B_16B.MouseClick, Label1B_17A.MouseClick, Label1B_17B.MouseClick, Label1B_18A.MouseClick, Label1B_18B.MouseClick, Label1B_19A.MouseClick, Label1B_19B.MouseClick,
            Label2.MouseClick, Label2A.MouseClick, Label2B.MouseClick, Label3A.MouseClick, Label3B.MouseClick, Label3B_1.MouseClick, Label3B_2.MouseClick, Label3B_3.MouseClick, Label3B_4.MouseClick, Label3B_5.MouseClick, Label3B_6.MouseClick,
            Label4A.MouseClick, Label4B.MouseClick, Label4B_1.MouseClick, Label4B_2.MouseClick, Label4B_3.MouseClick, Label6A.MouseClick, Label6B.MouseClick, Label6B_1.MouseClick,
            Label7A.MouseClick, Label7B.MouseClick, Label7B_1.MouseClick, Label7B_2.MouseClick, Label7B_3.MouseClick, Label7B_4.MouseClick, Label7B_5.MouseClick, Label7B_6.MouseClick, Label7B_7.MouseClick, Label7B_8.MouseClick,
            Label8A.MouseClick, Label8B.MouseClick, Label8B_1.MouseClick, Label8B_3.MouseClick, Label8B_4.MouseClick, ListView4B_1.MouseClick, NumericUpDown2B_2.MouseClick,
            Panel1A.MouseClick, Panel1B.MouseClick, Panel2A.MouseClick, Panel2B.MouseClick, Panel3A.MouseClick, Panel3B.MouseClick, Panel4A.MouseClick, Panel4B.MouseClick, Panel6A.MouseClick, Panel6B.MouseClick,
            Panel7.MouseClick, Panel7A.MouseClick, Panel7B.MouseClick, Panel8A.MouseClick, Panel8B.MouseClick, Panel9.MouseClick,
            PictureBox1A.MouseClick, PictureBox2.MouseClick, PictureBox23.MouseClick, PictureBox24.MouseClick, PictureBox25.MouseClick, PictureBox26.MouseClick, PictureBox2A.MouseClick,
            PictureBox2B_1.MouseClick, PictureBox2B_2.MouseClick, PictureBox2B_6.MouseClick, PictureBox2B_7.MouseClick, PictureBox2B_8.MouseClick, PictureBox2B_9.MouseClick, PictureBox32.MouseClick, PictureBox3A.MouseClick,
            PictureBox3B_1.MouseClick, PictureBox3B_2.MouseClick, PictureBox3B_3.MouseClick, PictureBox3B_4.MouseClick, PictureBox3B_5.MouseClick, PictureBox3B_6.MouseClick, PictureBox4A.MouseClick, PictureBox4B_1W.MouseClick, PictureBox6A.MouseClick,
            PictureBox7A.MouseClick, PictureBox7B.MouseClick, PictureBox7B_1.MouseClick, PictureBox7B_2.MouseClick, PictureBox7B_3.MouseClick, PictureBox7B_4.MouseClick, PictureBox7B_5.MouseClick, PictureBox7B_6.MouseClick, PictureBox7B_7.MouseClick, PictureBox7B_8.MouseClick, PictureBox8A.MouseClick,
            RadioButton7B_1.MouseClick, RadioButton7B_2.MouseClick, RadioButton8B_1.MouseClick, RadioButton8B_2.MouseClick, RichTextBox8B_1.MouseClick, StatusStrip1.MouseClick, StatusStrip2.MouseClick, TableLayoutPanel1.MouseClick,
            TextBox2B_1.MouseClick, TextBox2B_2.MouseClick, TextBox6B_1.MouseClick
        ReinizializzaTimeoutScreenSaver()
    End Sub

End Class
