' Drives a series of request-and-confirm exchanges with an instrument through a serial command
' queue: changing Modbus parity/stop bits, wait time and register range, switching password
' protection, dumping the Modbus registers, and sending the APDB command. It also has MySQL
' helpers that read and delete rows of the ap_cfr21 table. Each step method is a small state
' machine on its own flag: 0 queues a command string in ListBox_SerCmd and writes an audit-trail
' row, 1 counts cntTimeOut down and falls back to 0 to resend, 2 and 3 record success or failure,
' and -1 sets SetAP_state to the next stage. A method advances one step per call, so it relies on
' being called repeatedly. All the step methods share cntTimeOut and Info_Activity, and the
' old_data and new_data written at the request step are reused by the confirmation step's audit
' row.
Imports System.Math
Imports System.Threading
Imports ZedGraph
Imports System.Drawing.Drawing2D
Imports HidSharp
Imports MySql.Data.MySqlClient

Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs request, wait and confirmation for the parity/stop setting. Once the flag is -1 it only
    ''' sets SetAP_state to 12 and returns, so a finished exchange queues nothing more.
    ''' </summary>
    Private Sub setAP_cambio_ModParStop()

        With (FormImposta_AP)

            Select Case fg_req_AP_cambio_ModParStop
                Case -1
                    SetAP_state = 12
                    Exit Sub

                Case 0
                    ' Richiesta
                    fg_req_AP_cambio_ModParStop = 1
                    ' The countdown starts at 300 and case 1 takes one off per call. It reaches 1
                    ' on the 299th call in that state, which puts the flag back to 0, so the next
                    ' call queues the command again with a fresh count.
                    cntTimeOut = 300

                    ' The command carries the two combo boxes' selected indexes, not their texts.
                    ' With indexes 2 and 0 the queued string ends in "DUM;2;0" after the address
                    ' prefix.
                    ListBox_SerCmd.Items.Add(addr_AP + "DUM;" + .ComboBox7B_1.SelectedIndex.ToString + ";" + .ComboBox7B_3.SelectedIndex.ToString)
                    .Label5.Text = StringaTesto(2331)

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label7B.Text + "/" + .Label7B_4.Text
                    Info_Activity.remark = .Label5.Text
                    ' The stored parity/stop value is turned into display text by parita_MODBUS,
                    ' so the audit row compares it with the combo text the user picked. It stays
                    ' in Info_Activity for the confirmation row.
                    Info_Activity.old_data = parita_MODBUS(CInt(Info_AP(matr).Modbus_paritystop))
                    Info_Activity.new_data = .ComboBox7B_3.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)


                ' This method never moves the flag to 2 or 3. It stays in this state until one of
                ' those values appears or the countdown forces a resend.
                Case 1
                    ' Attesa provision
                    If (cntTimeOut > 0) Then
                        cntTimeOut -= 1
                    End If
                    If (cntTimeOut = 1) Then
                        ' timeout del comando
                        fg_req_AP_cambio_ModParStop = 0
                    End If

                Case 2
                    ' Conferma OK
                    fg_req_AP_cambio_ModParStop = -1
                    SetAP_state = 12

                    .Label5.Text = StringaTesto(2332)
                    cntTimeOut = 300

                    ' old_data and new_data are not set here. The row reuses the values from the
                    ' request step, recording the change as applied.
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label7B.Text + "/" + .Label7B_4.Text
                    Info_Activity.remark = .Label5.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 3
                    ' Conferma KO
                    fg_req_AP_cambio_ModParStop = -1
                    SetAP_state = 12

                    .Label5.Text = StringaTesto(2333)
                    cntTimeOut = 300

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label7B.Text + "/" + .Label7B_4.Text
                    Info_Activity.remark = .Label5.Text
                    ' On failure the new value is overwritten with the old one, so the audit row
                    ' shows that nothing changed.
                    Info_Activity.new_data = Info_Activity.old_data
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            End Select

        End With

    End Sub

    ''' <summary>
    ''' Same request/wait/confirm pattern as the parity/stop step, applied to the wait-time setting;
    ''' its end state is 13.
    ''' </summary>
    Private Sub setAP_cambio_ModTempoAttesa()

        With (FormImposta_AP)

            Select Case fg_req_AP_cambio_ModTempoAttesa
                Case -1
                    SetAP_state = 13
                    Exit Sub

                Case 0
                    ' Richiesta
                    fg_req_AP_cambio_ModTempoAttesa = 1
                    cntTimeOut = 300

                    ' Only the selected index of ComboBox7B_4 is sent. The old value below goes
                    ' through attesa_MODBUS, so both audit values are display texts.
                    ListBox_SerCmd.Items.Add(addr_AP + "MW;" + .ComboBox7B_4.SelectedIndex.ToString)
                    .Label5.Text = StringaTesto(2312)

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label7B.Text + "/" + .Label7B_5.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.old_data = attesa_MODBUS(CInt(Info_AP(matr).Modbus_attesa))
                    Info_Activity.new_data = .ComboBox7B_4.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 1
                    ' Attesa provision
                    If (cntTimeOut > 0) Then
                        cntTimeOut -= 1
                    End If
                    If (cntTimeOut = 1) Then
                        ' timeout del comando
                        fg_req_AP_cambio_ModTempoAttesa = 0
                    End If

                Case 2
                    ' Conferma OK
                    fg_req_AP_cambio_ModTempoAttesa = -1
                    SetAP_state = 13

                    ' The success row keeps the old and new values set at the request step, while
                    ' the failure branch below replaces new_data with old_data.
                    .Label5.Text = StringaTesto(2313)
                    cntTimeOut = 300

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label7B.Text + "/" + .Label7B_5.Text
                    Info_Activity.remark = .Label5.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 3
                    ' Conferma KO
                    fg_req_AP_cambio_ModTempoAttesa = -1
                    SetAP_state = 13

                    .Label5.Text = StringaTesto(2314)
                    cntTimeOut = 300

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label7B.Text + "/" + .Label7B_5.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = Info_Activity.old_data
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            End Select

        End With

    End Sub

    ''' <summary>
    ''' Same pattern for the Modbus register range, ending at state 14.
    ''' </summary>
    Private Sub setAP_cambio_ModFamiglia()

        With (FormImposta_AP)

            Select Case fg_req_AP_cambio_ModFamiglia
                Case -1
                    SetAP_state = 14
                    Exit Sub

                Case 0
                    ' Richiesta
                    fg_req_AP_cambio_ModFamiglia = 1
                    cntTimeOut = 300

                    ' Unlike the other settings, the range is sent as the combo boxes' texts, so
                    ' whatever they show goes into the command unchanged, separated by ";".
                    ListBox_SerCmd.Items.Add(addr_AP + "SR;" + .ComboBox7B_7.Text + ";" + .ComboBox7B_8.Text)
                    .Label5.Text = StringaTesto(2309)

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label7B.Text + "/" + .GroupBox7B_1.Text
                    Info_Activity.remark = .Label5.Text
                    ' The old range is built in the same "start;end" shape as new_data on the next
                    ' line; stored values 1 and 100 give "1;100".
                    Info_Activity.old_data = Convert.ToString(Info_AP(matr).Modbus_startAddr) + ";" + Convert.ToString(Info_AP(matr).Modbus_endAddr)
                    Info_Activity.new_data = .ComboBox7B_7.Text + ";" + .ComboBox7B_8.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 1
                    ' Attesa provision
                    If (cntTimeOut > 0) Then
                        cntTimeOut -= 1
                    End If
                    If (cntTimeOut = 1) Then
                        ' timeout del comando
                        fg_req_AP_cambio_ModFamiglia = 0
                    End If

                Case 2
                    ' Conferma OK
                    fg_req_AP_cambio_ModFamiglia = -1
                    SetAP_state = 14

                    .Label5.Text = StringaTesto(2310)
                    cntTimeOut = 300

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label7B.Text + "/" + .GroupBox7B_1.Text
                    Info_Activity.remark = .Label5.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 3
                    ' Conferma KO
                    fg_req_AP_cambio_ModFamiglia = -1
                    SetAP_state = 14

                    .Label5.Text = StringaTesto(2311)
                    cntTimeOut = 300

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label7B.Text + "/" + .GroupBox7B_1.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = Info_Activity.old_data
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            End Select

        End With

    End Sub

    ''' <summary>
    ''' Requests a dump of the Modbus registers. Unlike the setting steps, both outcomes end the
    ''' sequence with SetAP_state = -1 instead of moving to a numbered stage.
    ''' </summary>
    Private Sub setAP_DumpModbusRegister()

        With (FormImposta_AP)

            Select Case fg_req_AP_dump_ModRegistri
                ' There is no Exit Sub here, but nothing follows the Select for this case, so the
                ' call ends the same way as in the other methods.
                Case -1
                    SetAP_state = 15

                Case 0
                    ' Richiesta
                    fg_req_AP_dump_ModRegistri = 1
                    cntTimeOut = 300

                    ' Download_RegisterModbusAddr is appended unchanged after "GRM;".
                    ListBox_SerCmd.Items.Add(addr_AP + "GRM;" + Download_RegisterModbusAddr)
                    .Label5.Text = StringaTesto(2334)

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label7B.Text + "/" + .Label7B_8.Text
                    Info_Activity.remark = .Label5.Text
                    ' Both audit values are "-" because a dump changes no setting. The
                    ' confirmation rows keep these values.
                    Info_Activity.old_data = "-"
                    Info_Activity.new_data = "-"
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 1
                    ' Attesa provision
                    If (cntTimeOut > 0) Then
                        cntTimeOut -= 1
                    End If
                    If (cntTimeOut = 1) Then
                        ' timeout del comando
                        fg_req_AP_dump_ModRegistri = 0
                    End If

                Case 2
                    ' Conferma OK
                    fg_req_AP_dump_ModRegistri = -1
                    cntTimeOut = 300

                    ' The button is re-enabled on both FormImposta_AP and FormImposta_ED in both
                    ' outcome branches.
                    FormImposta_AP.Button7B_1.Enabled = True
                    FormImposta_ED.Button7B_1.Enabled = True

                    .Label5.Text = StringaTesto(2335)
                    SetAP_state = -1
                    Info_Activity.category = .Text + "/" + .Label7B.Text + "/" + .Label7B_8.Text
                    Info_Activity.remark = .Label5.Text

                    ' The received text held in m_hexEditReceive is handed to SalvaListaModbus
                    ' before the audit row is written. This happens only on success.
                    SalvaListaModbus(m_hexEditReceive.Text)

                    Info_Activity.dateActivity = Now

                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 3
                    ' Conferma KO
                    fg_req_AP_dump_ModRegistri = -1
                    SetAP_state = -1
                    Info_Activity.category = .Text + "/" + .Label7B.Text + "/" + .Label7B_8.Text
                    cntTimeOut = 300

                    FormImposta_AP.Button7B_1.Enabled = True
                    FormImposta_ED.Button7B_1.Enabled = True

                    .Label5.Text = StringaTesto(2336)
                    Info_Activity.dateActivity = Now

                    Info_Activity.remark = .Label5.Text
                    ' Here both old_data and new_data are "-" from the request step, so the copy
                    ' leaves them unchanged.
                    Info_Activity.new_data = Info_Activity.old_data
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            End Select

        End With

    End Sub


    ''' <summary>
    ''' Same pattern for switching password protection, ending at state 16.
    ''' </summary>
    Private Sub setAP_cambio_ModPsw()

        With (FormImposta_AP)

            Select Case fg_req_AP_cambio_ModPsw
                Case -1
                    SetAP_state = 16
                    Exit Sub

                Case 0
                    ' Richiesta
                    fg_req_AP_cambio_ModPsw = 1
                    cntTimeOut = 300
                    ' If RadioButton7B_1 is checked the command sends "0", otherwise "1". The
                    ' matching texts 2131 and 2132 become new_data.
                    Dim StrCmd As String = addr_AP + "DPWM;"
                    If (.RadioButton7B_1.Checked) Then
                        StrCmd = StrCmd & "0"
                        .Label5.Text = StringaTesto(2362)
                        Info_Activity.new_data = StringaTesto(2131)

                    Else : StrCmd = StrCmd & "1"
                        .Label5.Text = StringaTesto(2361)
                        Info_Activity.new_data = StringaTesto(2132)
                    End If

                    ListBox_SerCmd.Items.Add(StrCmd)

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label7B.Text + "/" + .GroupBox7B_2.Text
                    Info_Activity.remark = .Label5.Text
                    ' A stored PasswordEnable of "0" maps to the same text 2131 used for a "0"
                    ' request, and any other value maps to 2132, so old and new audit values come
                    ' from one set of texts.
                    If Info_AP(matr).PasswordEnable = "0" Then Info_Activity.old_data = StringaTesto(2131) Else Info_Activity.old_data = StringaTesto(2132)
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 1
                    ' Attesa provision
                    If (cntTimeOut > 0) Then
                        cntTimeOut -= 1
                    End If
                    If (cntTimeOut = 1) Then
                        ' timeout del comando
                        fg_req_AP_cambio_ModPsw = 0
                    End If

                Case 2
                    ' Conferma OK
                    fg_req_AP_cambio_ModPsw = -1
                    SetAP_state = 16

                    .Label5.Text = StringaTesto(2338)
                    ' Button6B_1 is re-enabled in both the OK and KO branches.
                    FormImposta_AP.Button6B_1.Enabled = True

                    ' The final message is chosen from the radio button's state at the moment the
                    ' reply is handled.
                    If .RadioButton7B_1.Checked Then .Label5.Text = StringaTesto(2364) Else .Label5.Text = StringaTesto(2363)

                    cntTimeOut = 300

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label7B.Text + "/" + .GroupBox7B_2.Text
                    Info_Activity.remark = .Label5.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 3
                    ' Conferma KO
                    fg_req_AP_cambio_ModPsw = -1
                    SetAP_state = 16

                    .Label5.Text = StringaTesto(2339)
                    FormImposta_AP.Button6B_1.Enabled = True

                    If .RadioButton7B_1.Checked Then .Label5.Text = StringaTesto(2366) Else .Label5.Text = StringaTesto(2365)

                    cntTimeOut = 300

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label7B.Text + "/" + .GroupBox7B_2.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = Info_Activity.old_data
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            End Select

        End With

    End Sub


#Region "CFR21"


    ''' <summary>
    ''' Sends the APDB command followed by the stored password. A flag of -1 sets SetAP_state to 99,
    ''' and both outcomes end the sequence with SetAP_state = -1.
    ''' </summary>
    Private Sub setAP_APDB_activ()

        With (FormInstrumentsManagement)

            Select Case fg_attiva_cfr_21
                Case -1
                    SetAP_state = 99
                    Exit Sub

                Case 0

                    ' Richiesta
                    fg_attiva_cfr_21 = 1
                    cntTimeOut = 300

                    Dim StrCmd As String = addr_AP + "APDB;"

                    ' str_password_cfr_21 is appended directly after "APDB;". The audit row
                    ' records "-" for both values, so the password is not written to the trail.
                    StrCmd = StrCmd & Variabili.str_password_cfr_21

                    ListBox_SerCmd.Items.Add(StrCmd)

                    Variabili.Info_Activity.dateActivity = Now
                    Variabili.Info_Activity.category = .Text + "/" + .Label14.Text
                    Variabili.Info_Activity.remark = Dizionario.StringaTesto(3584)
                    Variabili.Info_Activity.old_data = "-"
                    Variabili.Info_Activity.new_data = "-"
                    AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, Variabili.Info_Activity.computer, Variabili.Info_USER.login, Variabili.Info_Activity.category, Variabili.Info_Activity.remark, Variabili.Info_Activity.old_data, Variabili.Info_Activity.new_data)

                Case 1
                    ' Attesa provision
                    If (cntTimeOut > 0) Then
                        cntTimeOut -= 1
                    End If
                    If (cntTimeOut = 1) Then
                        ' timeout del comando
                        fg_attiva_cfr_21 = 0
                    End If

                ' Each outcome writes its own remark text and resets both audit values to "-"
                ' instead of reusing the request's values.
                Case 2
                    ' Conferma OK
                    fg_attiva_cfr_21 = -1
                    SetAP_state = -1
                    cntTimeOut = 300

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label14.Text
                    Info_Activity.remark = StringaTesto(3478)
                    Info_Activity.old_data = "-"
                    Info_Activity.new_data = "-"
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 3
                    ' Conferma KO
                    fg_attiva_cfr_21 = -1
                    SetAP_state = -1
                    cntTimeOut = 300

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label14.Text
                    Info_Activity.remark = StringaTesto(3585)
                    Info_Activity.old_data = "-"
                    Info_Activity.new_data = "-"
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            End Select

        End With

    End Sub

    ''' <summary>
    ''' Sends the same "APDB;" prefix with nothing after it, and otherwise follows the activation
    ''' step's flow.
    ''' </summary>
    Private Sub setAP_APDB_deactiv()

        With (FormInstrumentsManagement)

            Select Case fg_disattiva_cfr_21
                Case -1
                    SetAP_state = 99
                    Exit Sub

                Case 0

                    ' Richiesta
                    fg_disattiva_cfr_21 = 1
                    cntTimeOut = 300

                    Dim StrCmd As String = addr_AP + "APDB;"

                    ListBox_SerCmd.Items.Add(StrCmd)

                    Variabili.Info_Activity.dateActivity = Now
                    Variabili.Info_Activity.category = .Text + "/" + .Label14.Text
                    Variabili.Info_Activity.remark = Dizionario.StringaTesto(3586)
                    Variabili.Info_Activity.old_data = "-"
                    Variabili.Info_Activity.new_data = "-"
                    AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, Variabili.Info_Activity.computer, Variabili.Info_USER.login, Variabili.Info_Activity.category, Variabili.Info_Activity.remark, Variabili.Info_Activity.old_data, Variabili.Info_Activity.new_data)


                Case 1
                    ' Attesa provision
                    If (cntTimeOut > 0) Then
                        cntTimeOut -= 1
                    End If
                    If (cntTimeOut = 1) Then
                        ' timeout del comando
                        fg_disattiva_cfr_21 = 0
                    End If

                Case 2
                    ' Conferma OK
                    fg_disattiva_cfr_21 = -1
                    SetAP_state = -1
                    cntTimeOut = 300

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label14.Text
                    Info_Activity.remark = StringaTesto(3479)
                    Info_Activity.old_data = "-"
                    Info_Activity.new_data = "-"
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)


                    ' On success the device's row is deleted from ap_cfr21 by its serial number,
                    ' then the management form is closed.
                    delete_device_cfr21(Info_AP(Variabili.matr).InstrSN)

                    Try
                        ' Any exception from Close is caught and ignored, so the step still
                        ' completes with its flag at -1.
                        FormInstrumentsManagement.Close()


                    Catch ex As Exception

                    End Try

                Case 3
                    ' Conferma KO
                    fg_disattiva_cfr_21 = -1
                    SetAP_state = -1
                    cntTimeOut = 300

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label14.Text
                    Info_Activity.remark = StringaTesto(3587)
                    Info_Activity.old_data = "-"
                    Info_Activity.new_data = "-"
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            End Select

        End With

    End Sub

    ''' <summary>
    ''' Returns the stored password. It returns "" when there is no MySQL connection, when the
    ''' database cannot be created or selected, when the table has no rows, or when a MySqlException
    ''' occurs during the read.
    ''' </summary>
    Private Function Carica_password_database() As String

        Dim str_ris As String = ""

        If (fg_MySQL_Connect = False) Then
            Return str_ris
        End If

        'imposto il nome del database
        Dim str_nomeDB As String = "hd35ap_s"

        'creo database se non esistente
        Try
            ' CREATE DATABASE IF NOT EXISTS does nothing when the database already exists. The USE
            ' that follows makes it the connection's current database.
            Dim cmd As New MySqlCommand("CREATE DATABASE IF NOT EXISTS " + str_nomeDB + ";", MySQL_Connection)
            cmd.ExecuteNonQuery()

            cmd = New MySqlCommand("USE " + str_nomeDB + ";", MySQL_Connection)
            cmd.ExecuteNonQuery()


        Catch ex As Exception
            Return str_ris
        End Try


        'carico le password 
        Try

            'carico le pasw attuali
            Dim dt As New DataTable
            ' The table name is qualified with the database, so this query works independently of
            ' the USE above.
            Dim sql As String = "select * from " + str_nomeDB + ".ap_cfr21"
            Dim da As MySqlDataAdapter = New MySqlDataAdapter(sql, MySQL_Connection)
            Dim sb As MySqlCommandBuilder = New MySqlCommandBuilder(da)
            da.Fill(dt)

            'carico la password
            If dt.Rows.Count > 0 Then
                For i = 0 To dt.Rows.Count - 1
                    ' The result is the password column of row 0, whatever the row count.
                    str_ris = dt.Rows(0)("password").ToString

                Next
            Else
                str_ris = ""
            End If

        Catch myerror As MySqlException
            ' Only MySqlException is caught here. Any other exception raised while filling the
            ' table leaves the method.
            str_ris = ""
        End Try

        Return str_ris

    End Function

    ''' <summary>
    ''' Deletes every row whose serial matches dev_sn. No match is not an error. Any failure is
    ''' shown to the user, so the row left in the database is not missed.
    ''' </summary>
    Private Sub delete_device_cfr21(dev_sn As String)

        Try

            Dim sqlString As String = ""

            'scrivo comando per cancellare dal db

            sqlString = "delete from hd35ap_s.ap_cfr21 where serial=@serial;"

            ' This uses Variabili.MySQL_Connection directly with no connection check, unlike
            ' Carica_password_database. A closed connection ends up in the Catch.
            Dim cmd As New MySqlCommand(sqlString, Variabili.MySQL_Connection)
            ' The serial is bound as a parameter rather than concatenated into the SQL text, so
            ' quote characters in it cannot alter the statement.
            cmd.Parameters.AddWithValue("@serial", dev_sn)

            cmd.ExecuteNonQuery()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub

#End Region

End Class
