Partial Public Class FormImposta_AL

    ''' <summary>
    ''' The menu entries (panel, label and picture of each row) open the page whose number their
    ''' names carry: pages 1, 2, 7 and 8 (PanelnA/LabelnA with PanelnB).
    ''' </summary>
    Private Sub Panel1A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel1A.Click, Label1A.Click, PictureBox1A.Click, Panel2A.Click, Label2A.Click, PictureBox2A.Click, Panel7A.Click, Label7A.Click, PictureBox7A.Click, Panel8A.Click, Label8A.Click, PictureBox8A.Click
        ReinizializzaTimeoutScreenSaver()
        Dim voci(8, 2) As String
        For Each i As Integer In {1, 2, 7, 8}
            voci(i, 0) = "Panel" & i & "A" : voci(i, 1) = "Label" & i & "A" : voci(i, 2) = "Panel" & i & "B"
        Next
        Dim nome As String = CType(sender, Control).Name
        SelezionaVoce(Me, voci, CInt(nome.Substring(nome.Length - 2, 1)))
    End Sub

    ''' <summary>
    ''' The help button in the title of a page opens a new non-modal help window at that page's anchor.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click, Button4.Click, Button7.Click, Button1.Click
        ReinizializzaTimeoutScreenSaver()
        If sender Is Button3 Then arg_help_view = "Home.htm#Info_AL"
        If sender Is Button4 Then arg_help_view = "Home.htm#Setup_AL"
        If sender Is Button7 Then arg_help_view = "Home.htm#Setup_ModbusAL"
        If sender Is Button1 Then arg_help_view = "Home.htm#Rele_AL"
        Dim form_help_view As New FormHelpView
        form_help_view.Show()
    End Sub

    ''' <summary>
    ''' The setup forms' fixed size with the pages (PanelnB) in one place and the first page shown,
    ''' as FormImposta_RE's Load has them; the RF log interval list, indexed as the unit's
    ''' RF_Log_Time (table_RFTime).
    ''' </summary>
    Private Sub FormImposta_AL_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.ClientSize = New System.Drawing.Size(704, 533)
        Me.MaximumSize = New System.Drawing.Size(704, 533)
        Me.MinimumSize = New System.Drawing.Size(704, 533)
        Panel1B.Location = New System.Drawing.Point(182, 9)
        Panel2B.Location = New System.Drawing.Point(182, 9)
        Panel7B.Location = New System.Drawing.Point(182, 9)
        Panel8B.Location = New System.Drawing.Point(182, 9)
        Panel1A_Click(Panel1A, EventArgs.Empty)
        If ComboBox3B_1.Items.Count = 0 Then ComboBox3B_1.Items.AddRange(table_RFTime)
    End Sub

    Private Sub Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button30.Click
        ReinizializzaTimeoutScreenSaver()
        FormReport_AL.ShowDialog()
    End Sub

    Private Sub Button_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Exit.Click
        ReinizializzaTimeoutScreenSaver()
        Me.Close()
    End Sub

    Private Sub Button_Reload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Reload.Click
        ReinizializzaTimeoutScreenSaver()
        If fg_load_setupAL = False Then Exit Sub
        If SetAL_state <> -1 Then
            MessageBox.Show(StringaTesto(2713), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button3)
            Exit Sub
        End If
        ' The change markers go before the values are read again, so reloaded values show as unchanged.
        Reset_BackColor()
        fg_leggiInfoED = True
    End Sub

    ''' <summary>
    ''' Apply, the buzzer test and the Modbus register download run only while no other request is
    ''' pending (SetAL_state -1); they set the request flag and the step of MDIParent1.ImpostazioniAL
    ''' to start from. Apply starts from step 0 and sends every marked change; the buzzer test asks
    ''' no password.
    ''' </summary>
    Private Sub Button_Apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Apply.Click, Button2B_1.Click, Button7B_1.Click
        ReinizializzaTimeoutScreenSaver()
        If fg_load_setupAL = False Then Exit Sub
        If SetAL_state <> -1 Then
            MessageBox.Show(StringaTesto(2713), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button3)
            Exit Sub
        End If
        If sender IsNot Button2B_1 AndAlso Not Form_account_user.VerificaPasswordUtente() Then
            MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        CType(sender, Button).Enabled = False
        If sender Is Button2B_1 Then
            fg_buzzer = True
            fg_req_AL_buzzer_test = 0 : SetAL_state = 4
        ElseIf sender Is Button7B_1 Then
            ' The registers of the device's own address go to Modbus_registers_NNN.
            Download_RegisterModbusAddr = String.Format("{0:000}", CInt(IndirizzoSetup))
            nameDevice_ListaModbus = "Modbus_registers_" & Download_RegisterModbusAddr
            fg_dump_lista_Modbus = 0 : SetAL_state = 32
        Else
            SetAL_state = 0
        End If
    End Sub

    ''' <summary>
    ''' A change made by the user marks its request for the next Apply (the address, the Modbus
    ''' membership, the user code, the group, the RF log interval, the buzzer setting, relay 1 or relay 2, each sent whole),
    ''' shows the marker beside the control and enables Apply; changes made while the form is filled
    ''' (fg_load_setupAL False) do not. A key typed in a number field counts as a change before the
    ''' field is left. "Always active" locks the timing of its relay.
    ''' </summary>
    Private Sub CheckBox8B_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4B_1.CheckedChanged, RadioButton4B_2.CheckedChanged,
            CheckBox8B_1.CheckedChanged, CheckBox8B_2.CheckedChanged, CheckBox1.CheckedChanged, NumericUpDown8B_1.ValueChanged, NumericUpDown8B_2.ValueChanged, NumericUpDown8B_3.ValueChanged,
            NumericUpDown8B_1.KeyPress, NumericUpDown8B_2.KeyPress, NumericUpDown8B_3.KeyPress,
            CheckBox8B_3.CheckedChanged, CheckBox8B_4.CheckedChanged, CheckBox2.CheckedChanged, NumericUpDown8B_4.ValueChanged, NumericUpDown8B_5.ValueChanged, NumericUpDown8B_6.ValueChanged,
            NumericUpDown8B_4.KeyPress, NumericUpDown8B_5.KeyPress, NumericUpDown8B_6.KeyPress, TextBox2B_1.TextChanged, TextBox2B_2.TextChanged,
            comboBox2B_1.SelectedIndexChanged, RadioButton2B_4.CheckedChanged, RadioButton2B_5.CheckedChanged, ComboBox3B_1.SelectedIndexChanged
        ReinizializzaTimeoutScreenSaver()
        If sender Is CheckBox1 Then TableLayoutPanel8B_2.Enabled = Not CheckBox1.Checked
        If sender Is CheckBox2 Then TableLayoutPanel8B_3.Enabled = Not CheckBox2.Checked
        If fg_load_setupAL = False Then Exit Sub
        Select Case CType(sender, Control).Name
            Case "comboBox2B_1" : fg_req_AL_cambio_Addr = 0 : PictureBox2B_5.Visible = True
            Case "RadioButton2B_4", "RadioButton2B_5" : fg_req_AL_Appartiene_Modbus = 0 : PictureBox2B_1.Visible = True
            Case "TextBox2B_1" : fg_req_AL_user_code = 0 : PictureBox2B_2.Visible = True
            Case "TextBox2B_2" : fg_req_AL_group = 0 : PictureBox2B_3.Visible = True
            Case "ComboBox3B_1" : new_RF_Log_time = ComboBox3B_1.SelectedIndex : fg_req_AL_rf_log_interval = 0 : PictureBox3B_1.Visible = True
            Case "RadioButton4B_1", "RadioButton4B_2" : fg_req_AL_buzzer_meas = 0 : PictureBox4B_13.Visible = True
            Case "CheckBox8B_1" : fg_req_AL_rele1 = 0 : PictureBox8B_1.Visible = True
            Case "CheckBox8B_2" : fg_req_AL_rele1 = 0 : PictureBox8B_2.Visible = True
            Case "CheckBox1" : fg_req_AL_rele1 = 0 : PictureBox1.Visible = True
            Case "NumericUpDown8B_1" : fg_req_AL_rele1 = 0 : PictureBox8B_3.Visible = True
            Case "NumericUpDown8B_2" : fg_req_AL_rele1 = 0 : PictureBox8B_4.Visible = True
            Case "NumericUpDown8B_3" : fg_req_AL_rele1 = 0 : PictureBox8B_5.Visible = True
            Case "CheckBox8B_3" : fg_req_AL_rele2 = 0 : PictureBox8B_6.Visible = True
            Case "CheckBox8B_4" : fg_req_AL_rele2 = 0 : PictureBox8B_7.Visible = True
            Case "CheckBox2" : fg_req_AL_rele2 = 0 : PictureBox2.Visible = True
            Case "NumericUpDown8B_4" : fg_req_AL_rele2 = 0 : PictureBox8B_8.Visible = True
            Case "NumericUpDown8B_5" : fg_req_AL_rele2 = 0 : PictureBox8B_9.Visible = True
            Case "NumericUpDown8B_6" : fg_req_AL_rele2 = 0 : PictureBox8B_10.Visible = True
        End Select
        Button_Apply.Enabled = True
        fg_modifyvalue_AL = True
    End Sub

    ''' <summary>
    ''' Any click on these controls restarts the screen-saver timeout.
    ''' </summary>
    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click, Label5.Click,
            Button1.MouseClick, Button2B_1.MouseClick, Button3.MouseClick, Button30.MouseClick, Button4.MouseClick, Button7.MouseClick, Button7B_1.MouseClick, Button_Apply.MouseClick, Button_Exit.MouseClick, Button_Reload.MouseClick,
            Label1A.MouseClick, Label1B.MouseClick, Label1B_11A.MouseClick, Label1B_11B.MouseClick, Label1B_12A.MouseClick, Label1B_12B.MouseClick, Label1B_13A.MouseClick, Label1B_13B.MouseClick, Label1B_14A.MouseClick, Label1B_14B.MouseClick,
            Label1B_17A.MouseClick, Label1B_17B.MouseClick, Label1B_18A.MouseClick, Label1B_18B.MouseClick, Label1B_1A.MouseClick, Label1B_1B.MouseClick, Label1B_3A.MouseClick, Label1B_3B.MouseClick, Label1B_4A.MouseClick, Label1B_4B.MouseClick,
            Label1B_5A.MouseClick, Label1B_5B.MouseClick, Label1B_6A.MouseClick, Label1B_6B.MouseClick, Label1B_7A.MouseClick, Label1B_7B.MouseClick, Label1B_8A.MouseClick, Label1B_8B.MouseClick,
            Label2A.MouseClick, Label2B.MouseClick, Label2B_2.MouseClick, Label2B_3.MouseClick, Label7A.MouseClick, Label7B.MouseClick, Label7B_1.MouseClick, Label7B_2.MouseClick, Label7B_3.MouseClick, Label8A.MouseClick, Label8B.MouseClick,
            Panel1A.MouseClick, Panel1B.MouseClick, Panel2A.MouseClick, Panel2B.MouseClick, Panel7A.MouseClick, Panel7B.MouseClick, Panel8A.MouseClick, Panel8B.MouseClick, Panel8B_1.MouseClick, Panel9.MouseClick,
            PictureBox1A.MouseClick, PictureBox23.MouseClick, PictureBox24.MouseClick, PictureBox28.MouseClick, PictureBox2A.MouseClick, PictureBox2B_1.MouseClick, PictureBox2B_1W.MouseClick, PictureBox2B_2.MouseClick, PictureBox2B_2W.MouseClick,
            PictureBox2B_3.MouseClick, PictureBox2B_3W.MouseClick, PictureBox2B_5.MouseClick, PictureBox2B_5W.MouseClick, PictureBox3B_1.MouseClick, PictureBox4B_13.MouseClick, PictureBox7A.MouseClick, PictureBox7B.MouseClick, PictureBox8A.MouseClick,
            RadioButton4B_1.MouseClick, RadioButton4B_2.MouseClick, StatusStrip1.MouseClick, TableLayoutPanel1.MouseClick
        ReinizializzaTimeoutScreenSaver()
    End Sub

End Class
