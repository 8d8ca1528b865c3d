''' <summary>
''' Settings of the cellular access points (HD35APG, AP3G, AP4G and their "S" models): GPRS, SMS,
''' e-mail, FTP, TCP server and HTTP. MDIParent1.AggiornaImpostaGSM fills the controls from
''' Info_AP(matr); each edit marks its field (request flag at 0, field highlighted) and Apply starts
''' MDIParent1.ImpostazioniGSM at state 0, which sends every marked field in turn. The test buttons
''' start the matching single step (SMS 32, e-mail 33, FTP 34, HTTP 53, server mode 44).
''' </summary>
Public Class FormImposta_GSM

    ''' <summary>Fields edited since the last load, shown highlighted until Reset_BackColor.</summary>
    Private ReadOnly modificati As New List(Of Control)

    ''' <summary>
    ''' Moving or resizing the window counts as activity and restarts the screen saver timeout.
    ''' </summary>
    Private Sub Me_Resize(sender As Object, e As EventArgs) Handles Me.Resize, Me.Move
        ReinizializzaTimeoutScreenSaver()
    End Sub

    ''' <summary>Fills every caption and list from StringaTesto; lists are cleared before they are refilled.</summary>
    Public Sub CaricaLabel()
        Label4.Visible = True
        Label4.Text = StringaTesto(2180)
        Label5.Text = ""
        ' Both flags are cleared before any list is emptied. Any SelectedIndexChanged raised while
        ' a list is cleared and refilled is then ignored by Modificato, and closing does not ask
        ' about unsent changes until the user edits again.
        fg_load_setupGSM = False
        fg_modifyvalue_GSM = False
        Me.Text = StringaTesto(4711)
        TabPage1.Text = StringaTesto(3132) : TabPage2.Text = StringaTesto(3153) : TabPage3.Text = StringaTesto(1331)
        TabPage4.Text = StringaTesto(4324) : TabPage5.Text = StringaTesto(4731)
        ' GPRS and SMS
        Label2.Text = StringaTesto(3132) : Label38.Text = StringaTesto(2010) : Label37.Text = StringaTesto(4714)
        Label15.Text = StringaTesto(4712) : Label14.Text = StringaTesto(4713) : Label88.Text = StringaTesto(3135)
        ' Unlike the HD208 form, these lists are cleared and refilled on every call, which drops
        ' any selection. CaricaLabel must therefore run before AggiornaImpostaGSM selects items,
        ' which is the order Load uses.
        ComboBox_Lingue_GSM.Items.Clear()
        ComboBox_Lingue_GSM.Items.AddRange({"English", "Italian"})
        Label65.Text = StringaTesto(4715) : Label45.Text = StringaTesto(4717)
        Label35.Text = StringaTesto(4716) & " 1" : Label34.Text = StringaTesto(4716) & " 2"
        Label33.Text = StringaTesto(4716) & " 3" : Label31.Text = StringaTesto(4716) & " 4"
        CheckBox6.Text = StringaTesto(3049) : CheckBox5.Text = StringaTesto(3050)
        ' e-mail
        Label5A.Text = StringaTesto(3153) : Label18.Text = StringaTesto(1308) : Label12.Text = StringaTesto(1305)
        Label13.Text = StringaTesto(1307) : Label16.Text = StringaTesto(1306) : Label17.Text = StringaTesto(1323)
        CheckBox1.Text = StringaTesto(1324) : Label110.Text = StringaTesto(4728) : Label63.Text = StringaTesto(3212)
        Label29.Text = StringaTesto(1333) : Label25.Text = StringaTesto(1309) : Label26.Text = StringaTesto(1310)
        Label27.Text = StringaTesto(1311) : Label28.Text = StringaTesto(1312)
        CheckBox3.Text = StringaTesto(3049) : CheckBox4.Text = StringaTesto(3050)
        Label87.Text = StringaTesto(2710) : GroupBox4.Text = StringaTesto(2935) : CheckBox2.Text = StringaTesto(2936)
        Label62.Text = StringaTesto(2720) : GroupBox3.Text = StringaTesto(2928) : GroupBox2.Text = StringaTesto(2931)
        ' FTP
        Label3B.Text = StringaTesto(1331) : Label19.Text = StringaTesto(1318) : Label20.Text = StringaTesto(1319)
        Label21.Text = StringaTesto(1320) : Label22.Text = StringaTesto(1321) : Label23.Text = StringaTesto(1322)
        Label64.Text = StringaTesto(3212) : Label36.Text = StringaTesto(2709)
        GroupBox_ftp_periodico.Text = StringaTesto(2719) : CheckBox_ftp_periodico.Text = StringaTesto(2718)
        Label57.Text = StringaTesto(2720) : GroupBox_ftp_startTime.Text = StringaTesto(2928) : GroupBox1.Text = StringaTesto(2931)
        ' ComboBox2 and ComboBox3 drive the e-mail and FTP transmission-mode flags, and both get
        ' the same three entries, 3213 to 3215. The same index therefore means the same mode in
        ' both lists.
        For Each cb As ComboBox In {ComboBox2, ComboBox3}
            cb.Items.Clear()
            cb.Items.AddRange({StringaTesto(3213), StringaTesto(3214), StringaTesto(3215)})
        Next
        ' The three period lists take ftp_period in array order, so an index means the same period in each.
        For Each cb As ComboBox In {ComboBox1, ComboBox_Periodo_ftp, ComboBox_Periodo_http}
            cb.Items.Clear()
            ' If ftp_period is Nothing, all three period lists stay empty and have no index to
            ' select.
            If ftp_period IsNot Nothing Then cb.Items.AddRange(ftp_period)
        Next
        ' TCP server and HTTP
        Label104.Text = StringaTesto(4324) : Label101.Text = StringaTesto(4718) : Label102.Text = StringaTesto(4719)
        Label106.Text = StringaTesto(4720) : Button_server.Text = StringaTesto(4720)
        Label128.Text = StringaTesto(4721) : Label127.Text = StringaTesto(4722) : Label126.Text = StringaTesto(4723)
        Label125.Text = StringaTesto(4724) : Label116.Text = StringaTesto(4721) : CheckBox_http_periodico.Text = StringaTesto(4287)
        GroupBox_http_startTime.Text = StringaTesto(2928) : GroupBox6.Text = StringaTesto(2931)
        ' tests
        Label66.Text = StringaTesto(4726) : Label56.Text = StringaTesto(4729) : Button_test_sms.Text = StringaTesto(4726)
        Label67.Text = StringaTesto(1379) : Label58.Text = StringaTesto(1390) : Button_test_email.Text = StringaTesto(1379)
        Label68.Text = StringaTesto(1380) : Label59.Text = StringaTesto(1396) : Button_test_ftp.Text = StringaTesto(1380)
        Label119.Text = StringaTesto(4725) : Label120.Text = StringaTesto(4730) : Button_test_http.Text = StringaTesto(4725)
        Button_Reload.Text = StringaTesto(1543)
        Button_Apply.Text = StringaTesto(73)
        Button_Exit.Text = StringaTesto(1007)
    End Sub

    ''' <summary>Clears the highlight of every field edited since the last load.</summary>
    Public Sub Reset_BackColor()
        ' This clears only the highlights. Unlike the HD208 form, it touches no markers or
        ' per-channel flags.
        AnnullaEvidenziazione(modificati)
    End Sub

    Private Sub FormImposta_GSM_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ReinizializzaTimeoutScreenSaver()
        Button_Apply.Enabled = False
        ' The captions and lists are loaded before the read is requested, so the refill that
        ' follows has items to select.
        CaricaLabel()
        LeggiInfoGSM()
    End Sub

    ''' <summary>
    ''' Asks MDIParent1 to read every GSM setting again; AggiornaImpostaGSM refills the form and
    ''' enables the buttons once the last reply is in.
    ''' </summary>
    Private Sub LeggiInfoGSM()
        ' Apply, Reload and Exit stay disabled, and the wait cursor stays on, until
        ' AggiornaImpostaGSM has the last reply.
        Button_Apply.Enabled = False
        Button_Reload.Enabled = False
        Button_Exit.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        ' Clearing the loading flag makes the values written during the refill leave the request
        ' flags and highlights untouched.
        fg_load_setupGSM = False
        ' The state is reset to 0 before fg_leggiInfoGSM is raised, so the read always begins at
        ' its first step.
        statoLeggiInfoGSM = 0
        fg_leggiInfoGSM = True
    End Sub

    ''' <summary>True when the CFR21 passwords are passed and no other request is in progress.</summary>
    Private Function PasswordAccettata() As Boolean
        ' Here the passwords are asked first and the busy check follows, which is the reverse of
        ' the HD208 form.
        If Not PasswordCFR21Accettata() Then Return False
        If SetGSM_state <> -1 Then
            MessageBox.Show(StringaTesto(2713), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button3)
            Return False
        End If
        Return True
    End Function

    Private Sub Button_Apply_Click(sender As Object, e As EventArgs) Handles Button_Apply.Click
        ReinizializzaTimeoutScreenSaver()
        If Not PasswordAccettata() Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        Button_Apply.Enabled = False
        ' State 0 starts the sequence; steps whose flag is still -1 are skipped.
        SetGSM_state = 0
    End Sub

    Private Sub Button_Reload_Click(sender As Object, e As EventArgs) Handles Button_Reload.Click
        ReinizializzaTimeoutScreenSaver()
        If SetGSM_state <> -1 Then
            MessageBox.Show(StringaTesto(2713), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button3)
        Else
            ' The old highlights are cleared before the read, so fields refilled from the device
            ' do not keep the marks of earlier edits.
            Reset_BackColor()
            LeggiInfoGSM()
        End If
    End Sub

    Private Sub Button_Exit_Click(sender As Object, e As EventArgs) Handles Button_Exit.Click
        ReinizializzaTimeoutScreenSaver()
        Me.Close()
    End Sub

    ''' <summary>Same questions as FormImposta_APW on closing: a send in progress, then unsent changes.</summary>
    Private Sub FormImposta_GSM_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ReinizializzaTimeoutScreenSaver()
        ' -1 means idle. With a send running, No keeps the form open and Yes goes on to the
        ' unsent-change question.
        If SetGSM_state <> -1 Then
            If MessageBox.Show(StringaTesto(2713) & vbCrLf & StringaTesto(2761), NOME_DELTALOG, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.No Then
                e.Cancel = True
                Exit Sub
            End If
        End If
        If fg_modifyvalue_GSM Then
            Select Case MessageBox.Show(StringaTesto(1559), NOME_DELTALOG, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Exclamation)
                ' No sets the state to -1 and closes without calling Reset_GSM. Yes falls through
                ' to Reset_GSM. Cancel keeps the form open.
                Case DialogResult.No
                    SetGSM_state = -1
                    Exit Sub
                Case DialogResult.Cancel
                    e.Cancel = True
                    Exit Sub
            End Select
            MDIParent1.Reset_GSM()
        End If
    End Sub

    ''' <summary>
    ''' Marks one setting as changed by the user: its request flag goes to 0 so the next Apply sends
    ''' it, and the field is highlighted. Changes made while the form is being filled are ignored.
    ''' </summary>
    Private Sub Modificato(ByRef flag As Integer, campo As Object)
        ReinizializzaTimeoutScreenSaver()
        If Not fg_load_setupGSM Then Exit Sub
        ' Flag is passed ByRef, so this writes directly into the module field that the calling
        ' handler named.
        flag = 0
        EvidenziaModificato(campo, modificati)
        Button_Apply.Enabled = True
        fg_modifyvalue_GSM = True
    End Sub

#Region "CHECK OF MODIFY VALUE TO SET"
    ''' <summary>
    ''' Each handler below passes its own fg_req_GSM_* field, so an edit queues only that setting.
    ''' For example, typing in TextBox4 sets fg_req_GSM_apn to 0 and leaves every other flag as it
    ''' was.
    ''' </summary>
    Private Sub TextBox29_TextChanged(sender As Object, e As EventArgs) Handles TextBox29.TextChanged
        Modificato(fg_req_GSM_user_code, sender)
    End Sub
    Private Sub TextBox30_TextChanged(sender As Object, e As EventArgs) Handles TextBox30.TextChanged
        Modificato(fg_req_GSM_psw, sender)
    End Sub
    Private Sub TextBox3_TextChanged(sender As Object, e As EventArgs) Handles TextBox3.TextChanged
        Modificato(fg_req_GSM_pin, sender)
    End Sub
    Private Sub TextBox4_TextChanged(sender As Object, e As EventArgs) Handles TextBox4.TextChanged
        Modificato(fg_req_GSM_apn, sender)
    End Sub
    Private Sub TextBox7_TextChanged(sender As Object, e As EventArgs) Handles TextBox7.TextChanged
        Modificato(fg_req_GSM_ret_email, sender)
    End Sub
    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        Modificato(fg_req_GSM_smtp_user, sender)
    End Sub
    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles TextBox2.TextChanged
        Modificato(fg_req_GSM_smtp_psw, sender)
    End Sub
    Private Sub TextBox5_TextChanged(sender As Object, e As EventArgs) Handles TextBox5.TextChanged
        Modificato(fg_req_GSM_smtp_server, sender)
    End Sub
    Private Sub TextBox6_TextChanged(sender As Object, e As EventArgs) Handles TextBox6.TextChanged
        Modificato(fg_req_GSM_smtp_port, sender)
    End Sub
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        Modificato(fg_req_GSM_smtp_cfg, sender)
    End Sub
    Private Sub TextBox8_TextChanged(sender As Object, e As EventArgs) Handles TextBox8.TextChanged
        Modificato(fg_req_GSM_ftp_server, sender)
    End Sub
    Private Sub TextBox9_TextChanged(sender As Object, e As EventArgs) Handles TextBox9.TextChanged
        Modificato(fg_req_GSM_ftp_user, sender)
    End Sub
    Private Sub TextBox10_TextChanged(sender As Object, e As EventArgs) Handles TextBox10.TextChanged
        Modificato(fg_req_GSM_ftp_psw, sender)
    End Sub
    Private Sub TextBox11_TextChanged(sender As Object, e As EventArgs) Handles TextBox11.TextChanged
        Modificato(fg_req_GSM_ftp_file_dest, sender)
    End Sub
    Private Sub TextBox12_TextChanged(sender As Object, e As EventArgs) Handles TextBox12.TextChanged
        Modificato(fg_req_GSM_ftp_port, sender)
    End Sub
    Private Sub TextBox13_TextChanged(sender As Object, e As EventArgs) Handles TextBox13.TextChanged
        ' The four e-mail boxes, TextBox13 to TextBox16, map in order to fg_req_GSM_email_0 to
        ' fg_req_GSM_email_3. The e-mail test copies the same four boxes into its labels.
        Modificato(fg_req_GSM_email_0, sender)
    End Sub
    Private Sub TextBox14_TextChanged(sender As Object, e As EventArgs) Handles TextBox14.TextChanged
        Modificato(fg_req_GSM_email_1, sender)
    End Sub
    Private Sub TextBox15_TextChanged(sender As Object, e As EventArgs) Handles TextBox15.TextChanged
        Modificato(fg_req_GSM_email_2, sender)
    End Sub
    Private Sub TextBox16_TextChanged(sender As Object, e As EventArgs) Handles TextBox16.TextChanged
        Modificato(fg_req_GSM_email_3, sender)
    End Sub
    Private Sub TextBox22_TextChanged(sender As Object, e As EventArgs) Handles TextBox22.TextChanged
        ' The phone number boxes run in reverse order of their names: TextBox22 is number 0 and
        ' TextBox19 is number 3. The SMS test copies them in that same order.
        Modificato(fg_req_GSM_num_0, sender)
    End Sub
    Private Sub TextBox21_TextChanged(sender As Object, e As EventArgs) Handles TextBox21.TextChanged
        Modificato(fg_req_GSM_num_1, sender)
    End Sub
    Private Sub TextBox20_TextChanged(sender As Object, e As EventArgs) Handles TextBox20.TextChanged
        Modificato(fg_req_GSM_num_2, sender)
    End Sub
    Private Sub TextBox19_TextChanged(sender As Object, e As EventArgs) Handles TextBox19.TextChanged
        Modificato(fg_req_GSM_num_3, sender)
    End Sub
    Private Sub TextKeywordSms_TextChanged(sender As Object, e As EventArgs) Handles TextKeywordSms.TextChanged
        Modificato(fg_req_GSM_sms_encode, sender)
    End Sub
    Private Sub CheckBox_ftp_periodico_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_ftp_periodico.CheckedChanged
        Modificato(fg_req_GSM_ftp_enable, sender)
    End Sub
    Private Sub ComboBox_Periodo_ftp_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Periodo_ftp.SelectedIndexChanged
        Modificato(fg_req_GSM_ftp_period, sender)
    End Sub
    ''' <summary>
    ''' Both init pickers share one flag, so a change in either queues the FTP start date.
    ''' </summary>
    Private Sub DateTimePicker_init_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker_init_1.ValueChanged, DateTimePicker_init_2.ValueChanged
        Modificato(fg_req_GSM_ftp_startdate, sender)
    End Sub
    ''' <summary>
    ''' All four start and stop pickers share fg_req_GSM_ftp_startstopdate.
    ''' </summary>
    Private Sub DateTimePicker_start_stop_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker_start_1.ValueChanged, DateTimePicker_start_2.ValueChanged, DateTimePicker_stop_1.ValueChanged, DateTimePicker_stop_2.ValueChanged
        Modificato(fg_req_GSM_ftp_startstopdate, sender)
    End Sub
    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged
        Modificato(fg_req_GSM_email_enable, sender)
    End Sub
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        Modificato(fg_req_GSM_email_period, sender)
    End Sub
    Private Sub DateTimePicker56_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker5.ValueChanged, DateTimePicker6.ValueChanged
        Modificato(fg_req_GSM_email_startdate, sender)
    End Sub
    Private Sub DateTimePicker1234_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker1.ValueChanged, DateTimePicker2.ValueChanged, DateTimePicker3.ValueChanged, DateTimePicker4.ValueChanged
        Modificato(fg_req_GSM_email_startstopdate, sender)
    End Sub
    Private Sub ComboBox_Lingue_GSM_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Lingue_GSM.SelectedIndexChanged
        Modificato(fg_req_GSM_language, sender)
    End Sub
    Private Sub CheckBox3_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox3.CheckedChanged
        Modificato(fg_req_GSM_email_al_meas, sender)
    End Sub
    Private Sub CheckBox4_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox4.CheckedChanged
        Modificato(fg_req_GSM_email_al_rf, sender)
    End Sub
    Private Sub CheckBox6_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox6.CheckedChanged
        Modificato(fg_req_GSM_sms_al_meas, sender)
    End Sub
    Private Sub CheckBox5_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox5.CheckedChanged
        Modificato(fg_req_GSM_sms_al_rf, sender)
    End Sub
    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged
        Modificato(fg_req_GSM_email_modo_trasmissione, sender)
    End Sub
    Private Sub ComboBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox3.SelectedIndexChanged
        Modificato(fg_req_GSM_ftp_modo_trasmissione, sender)
    End Sub
    Private Sub TextBox17_TextChanged(sender As Object, e As EventArgs) Handles TextBox17.TextChanged
        Modificato(fg_req_GSM_tcpserver_address, sender)
    End Sub
    Private Sub NumericUpDown1_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown1.ValueChanged
        Modificato(fg_req_GSM_tcpserver_port, sender)
    End Sub
    Private Sub ComboBox4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox4.SelectedIndexChanged
        Modificato(fg_req_GSM_email_modo_sicurezza_connessione, sender)
    End Sub
    Private Sub TextBox31_TextChanged(sender As Object, e As EventArgs) Handles TextBox31.TextChanged
        Modificato(fg_req_GSM_http_host, sender)
    End Sub
    Private Sub TextBox27_TextChanged(sender As Object, e As EventArgs) Handles TextBox27.TextChanged
        Modificato(fg_req_GSM_http_port, sender)
    End Sub
    Private Sub TextBox26_TextChanged(sender As Object, e As EventArgs) Handles TextBox26.TextChanged
        Modificato(fg_req_GSM_http_absoluteLink, sender)
    End Sub
    ''' <summary>
    ''' For HTTP, the enable box and the period list share one flag, whereas FTP keeps
    ''' fg_req_GSM_ftp_enable and fg_req_GSM_ftp_period apart.
    ''' </summary>
    Private Sub Http_periodico_Changed(sender As Object, e As EventArgs) Handles CheckBox_http_periodico.CheckedChanged, ComboBox_Periodo_http.SelectedIndexChanged
        Modificato(fg_req_GSM_http_en_period, sender)
    End Sub
    ''' <summary>
    ''' The HTTP date pickers follow the FTP pattern: one flag for the two init pickers, one for the
    ''' four start and stop pickers.
    ''' </summary>
    Private Sub DateTimePicker_http_init_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker_http_init_1.ValueChanged, DateTimePicker_http_init_2.ValueChanged
        Modificato(fg_req_GSM_http_startdate, sender)
    End Sub
    Private Sub DateTimePicker_http_start_stop_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker_http_start_1.ValueChanged, DateTimePicker_http_start_2.ValueChanged, DateTimePicker_http_stop_1.ValueChanged, DateTimePicker_http_stop_2.ValueChanged
        Modificato(fg_req_GSM_http_startstopdate, sender)
    End Sub
#End Region

#Region "TEST"
    ''' <summary>Starts one single step of MDIParent1.ImpostazioniGSM; the step ends the sequence at 99.</summary>
    Private Sub AvviaPasso(ByRef flag As Integer, stato As Integer)
        ' This does not check passwords or the busy state, so every caller runs PasswordAccettata
        ' first. Unlike the HD208 version, the test button itself stays enabled.
        Me.Cursor = Cursors.WaitCursor
        Button_Apply.Enabled = False
        ' The flag marks the step as requested, and the state number chooses which step of
        ' ImpostazioniGSM runs.
        flag = 0
        SetGSM_state = stato
    End Sub

    Private Sub Button_test_sms_Click(sender As Object, e As EventArgs) Handles Button_test_sms.Click
        ReinizializzaTimeoutScreenSaver()
        If Not PasswordAccettata() Then Exit Sub
        ' The recipients shown are the ones currently on screen. If there are unsent edits, they
        ' may differ from what the device holds.
        Label74.Text = TextBox22.Text : Label75.Text = TextBox21.Text : Label76.Text = TextBox20.Text : Label77.Text = TextBox19.Text
        ' The label is emptied before the step starts, so text left from an earlier test does not
        ' remain.
        Label99.Text = ""
        AvviaPasso(fg_req_GSM_sms_test, 32)
    End Sub

    Private Sub Button_test_email_Click(sender As Object, e As EventArgs) Handles Button_test_email.Click
        ReinizializzaTimeoutScreenSaver()
        If Not PasswordAccettata() Then Exit Sub
        Label82.Text = TextBox13.Text : Label83.Text = TextBox14.Text : Label84.Text = TextBox15.Text : Label85.Text = TextBox16.Text
        Label95.Text = ""
        AvviaPasso(fg_req_GSM_email_test, 33)
    End Sub

    Private Sub Button_test_ftp_Click(sender As Object, e As EventArgs) Handles Button_test_ftp.Click
        ReinizializzaTimeoutScreenSaver()
        If Not PasswordAccettata() Then Exit Sub
        ' Both TextBox28 and Label98 are emptied before the FTP test, for the same reason as in
        ' the other tests.
        TextBox28.Text = ""
        Label98.Text = ""
        AvviaPasso(fg_req_GSM_ftp_test, 34)
    End Sub

    Private Sub Button_test_http_Click(sender As Object, e As EventArgs) Handles Button_test_http.Click
        ReinizializzaTimeoutScreenSaver()
        If Not PasswordAccettata() Then Exit Sub
        ' Only Label117 is emptied before the HTTP test (state 53).
        Label117.Text = ""
        AvviaPasso(fg_req_GSM_http_test, 53)
    End Sub

    Private Sub Button_server_Click(sender As Object, e As EventArgs) Handles Button_server.Click
        ReinizializzaTimeoutScreenSaver()
        If Not PasswordAccettata() Then Exit Sub
        ' Server mode (state 44) empties and copies nothing; it only passes the password and busy
        ' check and queues its step.
        AvviaPasso(fg_req_GSM_attiva_modalita_server, 44)
    End Sub
#End Region

End Class
