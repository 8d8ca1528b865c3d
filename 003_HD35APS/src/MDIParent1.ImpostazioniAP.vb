' Drives the device-setup exchanges of the main window as small state machines that advance one
' step per call, each keeping its state in a shared Variabili field. Commands go out by being
' appended as text to ListBox_SerCmd, and results are shown on the setup forms and written to the
' audit trail from the shared Info_Activity record. ImpostazioniAP and ImpostazioniAL run one step
' method per setting, chosen by SetAP_state or SetAL_state, and the AL steps shown move to the
' next step themselves once their own flag is -1. In most machines -1 is idle, 0 queues a command,
' 1 waits, 2 handles a reply and 3 a failure, but these methods never set 2 or 3 themselves.
' Save_cfr21_to_mysql stores a name/value row in the hd35ap_s MySQL database when module
' activation ends.
Imports System.IO
Imports System.Text
Imports MySql.Data.MySqlClient
Imports System.Globalization

Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sends the queued alarm input/output settings one at a time, always taking the last item of
    ''' Lista_set_input_output_alarm, and writes an audit record at each step. State 0 sends and 1
    ''' waits. States 2 and 3 both drop the item just sent and return to 0, so the list empties from
    ''' last to first and a failed item is not retried. Example: with [A, B] it sends B, then A
    ''' after B's 2 or 3, then finds the list empty and goes to -1.
    ''' </summary>
    Private Sub ImpostazioniAL_In_Out()
        With FormSetup_Alarm
            Select Case Variabili.SetAL_In_Out_state
                Case -1
                    .Label5.Text = " - "

                Case 0
                    ' Cleared so that new_data holds exactly the command being sent; the Case 2
                    ' audit record reuses it unchanged.
                    Variabili.Info_Activity.new_data = ""
                    If Variabili.Lista_set_input_output_alarm.Count > 0 Then
                        ListBox_SerCmd.Items.Add(Variabili.Lista_set_input_output_alarm(Variabili.Lista_set_input_output_alarm.Count - 1))
                        Variabili.SetAL_In_Out_state = 1
                        Variabili.Info_Activity.new_data += Variabili.Lista_set_input_output_alarm(Variabili.Lista_set_input_output_alarm.Count - 1)
                    Else
                        ' An empty list ends the sequence and clears fg_leggiInfo_SetupAlarm. The
                        ' audit record below is still written, with "-" as new data.
                        Variabili.SetAL_In_Out_state = -1
                        Variabili.Info_Activity.new_data = "-"
                        Variabili.fg_leggiInfo_SetupAlarm = 0
                    End If
                    ' Runs after both branches, so every pass through state 0 produces one audit
                    ' record.
                    .Label5.Text = StringaTesto(4487)
                    Variabili.Info_Activity.dateActivity = Now
                    Variabili.Info_Activity.category = .Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    Variabili.Info_Activity.old_data = "-"
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, Variabili.Info_Activity.computer, Variabili.Info_USER.login, Variabili.Info_Activity.category, Variabili.Info_Activity.remark, Variabili.Info_Activity.old_data, Variabili.Info_Activity.new_data)

                ' Waiting state with no timeout: it stays at 1 until the state is changed outside
                ' this method.
                Case 1

                Case 2
                    ' RemoveAt needs at least one item. In this method, state 1 is entered only
                    ' after an item has been sent. old_data and new_data are left as they were at
                    ' send time, so the record names the item just confirmed.
                    variabili.Lista_set_input_output_alarm.RemoveAt(variabili.Lista_set_input_output_alarm.Count - 1)
                    Variabili.SetAL_In_Out_state = 0
                    .Label5.Text = StringaTesto(4488)
                    Variabili.Info_Activity.dateActivity = Now
                    Variabili.Info_Activity.category = .Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, Variabili.Info_Activity.computer, Variabili.Info_USER.login, Variabili.Info_Activity.category, Variabili.Info_Activity.remark, Variabili.Info_Activity.old_data, Variabili.Info_Activity.new_data)
                Case 3
                    ' Failure also drops the item, so the sequence continues with the next one;
                    ' both data fields become "-".
                    Variabili.Lista_set_input_output_alarm.RemoveAt(Variabili.Lista_set_input_output_alarm.Count - 1)
                    Variabili.SetAL_In_Out_state = 0
                    .Label5.Text = StringaTesto(4489)
                    Variabili.Info_Activity.dateActivity = Now
                    Variabili.Info_Activity.category = .Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    Variabili.Info_Activity.new_data = "-"
                    Variabili.Info_Activity.old_data = "-"
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, Variabili.Info_Activity.computer, Variabili.Info_USER.login, Variabili.Info_Activity.category, Variabili.Info_Activity.remark, Variabili.Info_Activity.old_data, Variabili.Info_Activity.new_data)

            End Select
        End With
    End Sub
    ''' <summary>
    ''' Switches the statistics view on the access point with TSS;1 or TSS;0, following
    ''' fg_enable_ViewStatistics. On success it copies that choice into Info_AP(matr).ViewStatistics
    ''' and swaps Button28's image.
    ''' </summary>
    Private Sub ImpostazioniAPViewStat()
        Select Case Variabili.fg_req_ViewStatistics
            Case -1

            Case 0
                variabili.fg_req_ViewStatistics = 1
                If Variabili.fg_enable_ViewStatistics = True Then
                    ListBox_SerCmd.Items.Add("<000>TSS;1")
                Else
                    ListBox_SerCmd.Items.Add("<000>TSS;0")
                End If
                ' Wait budget. Case 1 decrements it once per call and, when it reaches 1, drops
                ' back to state 0, which queues the command again. Starting from 300, the 299th
                ' waiting call reaches 1, so the command is re-sent about every 300 calls until
                ' state 2 or 3 arrives.
                Variabili.cntTimeOut = 300
            Case 1
                If Variabili.cntTimeOut > 0 Then Variabili.cntTimeOut -= 1
                If Variabili.cntTimeOut = 1 Then
                    Variabili.fg_req_ViewStatistics = 0
                End If
            Case 2
                Variabili.fg_req_ViewStatistics = -1
                Variabili.cntTimeOut = 300
                ' The stored value is the one that was requested, not a value read back from the
                ' device.
                Variabili.Info_AP(Variabili.matr).ViewStatistics = Variabili.fg_enable_ViewStatistics

                ' zoom_out1 is shown while statistics are on and zoom_in while they are off.
                If Variabili.Info_AP(Variabili.matr).ViewStatistics = True Then
                    Button28.Image = My.Resources.zoom_out1
                Else
                    Button28.Image = My.Resources.zoom_in
                End If
            ' Failure leaves Info_AP and the button as they were.
            Case 3
                Variabili.fg_req_ViewStatistics = -1
                Variabili.cntTimeOut = 300

        End Select
    End Sub
    ''' <summary>
    ''' Runs the module-activation sequence shown on FormAttivazioneModuli. Each even state queues
    ''' one command and moves to the following odd state, which does nothing and has no timeout
    ''' until the flag reaches the next even state. The commands go in order: PW;9999, APLEV, P1,
    ''' PW;9876. At 8 the result is shown from Info_AP(matr).Level.
    ''' </summary>
    Private Sub ImpostazioneAP_PLUS()
        With FormAttivazioneModuli
            .Label4.Visible = True
            If variabili.FlagTerminatoAggiornamento < 0 Then
                .Label5.Visible = True
            Else
                .Label5.Visible = True
            End If
            Select Case Variabili.FlagTerminatoAggiornamento
                Case -1
                    .Label5.Text = " - "
                Case 0
                    .Label5.Text = StringaTesto(2862)
                    Variabili.FlagTerminatoAggiornamento = 1
                    ListBox_SerCmd.Items.Add("<000>PW;9999")
                Case 1

                Case 2
                    Variabili.FlagTerminatoAggiornamento = 3
                    ' The level argument depends on fg_save_cfr21: 0 sends APLEV;2 and any other
                    ' value sends APLEV;1.
                    If variabili.fg_save_cfr21 = 0 Then
                        ListBox_SerCmd.Items.Add("<000>APLEV;2")                                     'cfr 21
                    Else
                        ListBox_SerCmd.Items.Add("<000>APLEV;1")
                    End If

                Case 3

                Case 4
                    Variabili.FlagTerminatoAggiornamento = 5
                    ListBox_SerCmd.Items.Add("<000>P1")                                         'Riavvia AP

                Case 5

                Case 6
                    Variabili.FlagTerminatoAggiornamento = 7
                    ListBox_SerCmd.Items.Add("<000>PW;9876")
                    ' Label5 changes only here, so the text set in state 0 stays visible through
                    ' states 1 to 6.
                    .Label5.Text = StringaTesto(2863)

                Case 7

                Case 8

                    ' The sequence returns to idle here whatever the outcome.
                    Variabili.FlagTerminatoAggiornamento = -1
                    ' Level is compared as text with "1". Any other value, including an empty one,
                    ' shows the warning image and text 2865.
                    If Variabili.Info_AP(Variabili.matr).Level = "1" Then
                        .PictureBox1.Image = My.Resources.component_green1
                        .Label2.Text = StringaTesto(2864)
                        ' The MySQL row is written only while fg_save_cfr21 is 0, the same value
                        ' that chose APLEV;2 in state 2. Setting it to -1 afterwards makes later
                        ' runs skip the save.
                        If Variabili.fg_save_cfr21 = 0 Then
                            Save_cfr21_to_mysql("cfr21", "enabled")
                            Variabili.fg_save_cfr21 = -1
                        End If

                    Else
                        .PictureBox1.Image = My.Resources.warning5
                        .Label2.Text = StringaTesto(2865)

                    End If

            End Select
        End With
    End Sub
    ''' <summary>
    ''' Writes one (name, password) row into hd35ap_s.usercfr21, first creating the database and the
    ''' table if they do not exist. It does nothing without an open MySQL connection. Any exception
    ''' ends the method silently, so callers get no error. In this file it is called with "cfr21"
    ''' and "enabled".
    ''' </summary>
    Private Sub Save_cfr21_to_mysql(ByVal _ap_name As String, ByVal _password As String)
        If Variabili.fg_MySQL_Connect = False Then Exit Sub

        Dim cmd As MySqlCommand

        Try
            Dim dbname As String = "hd35ap_s"
            cmd = New MySqlCommand("create database if not exists " + dbname + ";", Variabili.MySQL_Connection)
            cmd.ExecuteNonQuery()

            ' USE changes the default database of the shared Variabili.MySQL_Connection for every
            ' later command sent on it, not only the commands in this method.
            cmd = New MySqlCommand("use " + dbname + ";", Variabili.MySQL_Connection)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Exit Sub
        End Try

        ' create table if not exists - setup
        Try
            Dim query As String = ""
            query = "create table if not exists hd35ap_s.usercfr21 (" + vbCrLf
            query += "name VARCHAR(50)," + vbCrLf
            query += "password VARCHAR(256))" + vbCrLf
            query += ";"
            cmd = New MySqlCommand(query, Variabili.MySQL_Connection)
            cmd.ExecuteNonQuery()
        Catch ex As Exception

            Exit Sub
        End Try


        Try
            ' Values are passed as parameters rather than joined into the SQL text. REPLACE INTO
            ' inserts the row, or replaces an existing row that clashes with it on a unique key.
            Dim values As String = " (name,password) values (@name,@password);"
            Dim query As String = "replace into hd35ap_s.usercfr21" + values
            cmd = New MySqlCommand(query, Variabili.MySQL_Connection)
            cmd.Parameters.AddWithValue("@name", _ap_name)
            cmd.Parameters.AddWithValue("@password", _password)
            cmd.ExecuteNonQuery()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Runs access-point settings. Each call runs the step method chosen by SetAP_state, then
    ''' handles any pending read or write request. The step methods advance SetAP_state themselves,
    ''' and state 99 closes the run.
    ''' </summary>
    Private Sub ImpostazioniAP()
        With FormImposta_AP
            .Label4.Visible = True
            If variabili.SetAP_state < 0 Then
                .Label5.Visible = True
            Else
                .Label5.Visible = True
            End If
            Select Case Variabili.SetAP_state
                Case -1
                    .Label5.Text = " - "
                Case 0
                    SetAP_UserCode()
                Case 1
                    setAP_Group()
                Case 3
                    setAP_autoReconn()
                Case 4
                    setAP_Rst_batt()
                Case 5
                    setAP_buzzer_meas()
                Case 6
                    SetAP_buzzer_RF()
                Case 7
                    setAP_sogliaPER()
                Case 8
                    SetAP_ModAddress()
                Case 9
                    setAP_cambio_ModBaud()
                Case 10
                    setAP_cambio_ModInterfaccia()
                Case 11
                    setAP_cambio_ModParStop()
                Case 12
                    setAP_cambio_ModTempoAttesa()
                Case 13
                    setAP_cambio_ModFamiglia()
                Case 14
                    setAP_DumpModbusRegister()
                Case 15
                    setAP_cambio_ModPsw()
                Case 16
                    SetAP_cambio_umT()
                Case 17
                    setAP_cambio_umPress()
                Case 18
                    setAP_cambio_umVel()
                Case 19
                    setAP_SearchOptimalChannel()
                Case 20
                    setAP_NewRFChannel()
                Case 21
                    setAP_letturaFileConfig()
                Case 22
                    setAP_scritturaFileConfig()
                Case 23
                    setAP_UserPassw()
                Case 24
                    setAP_OldestLog()
                Case 25
                    SetAP_DumpLogAP()
                Case 26
                    setAP_cambio_umPioggia()
                Case 27
                    setAP_cambio_umPress_r4()
                Case 28
                    setAP_cambio_umPress_r1_r2_r3_r5()

                Case 29
                    setAP_BatteryLevel()

                Case 30
                    setAP_APDB_activ()

                Case 31
                    setAP_APDB_deactiv()

                ' Closing step: back to idle, reload the form labels, reset MonitorState_NET to 0
                ' and set TimingReadAllDataNet to the current time.
                Case 99
                    Variabili.SetAP_state = -1
                    FormImposta_AP.CaricaLabel()
                    Variabili.MonitorState_NET = 0
                    TimingReadAllDataNet = Now


            End Select
        End With
        ' The read check comes before the write check. So the fg_leggiInfoAP set after
        ' ScriviInfoAP triggers LeggiInfoAP on the next call, not on this one.
        If Variabili.fg_leggiInfoAP = True Then
            Variabili.fg_leggiInfoAP = False
            LeggiInfoAP()
        End If
        If Variabili.fg_invio_setupAP = True Then
            Variabili.fg_invio_setupAP = False
            ScriviInfoAP()
            variabili.fg_leggiInfoAP = True
        End If
    End Sub
    ''' <summary>
    ''' Requests the HD208 log session list with GI. State 0 clears varGI and listaSessioniLog,
    ''' disables both dump entry points and shows a wait cursor, so a second request cannot start.
    ''' States 2 and 3 re-enable them, and only state 2 opens FormScaricoDati_HD208. State 1 has no
    ''' timeout, so the controls stay disabled until the state changes.
    ''' </summary>
    Private Sub LeggiSessioniLogHD208()
        Select Case Variabili.fg_req_GI
            Case -1

            Case 0
                Variabili.fg_req_GI = 1
                Variabili.varGI = -1
                Variabili.listaSessioniLog = ""
                ListBox_SerCmd.Items.Add("<000>GI")
                Dumpdati_HD208.Enabled = False
                Dumpdati_HD208ToolStripMenuItem.Enabled = False
                Cursor = Cursors.WaitCursor
            Case 1
            Case 2
                Variabili.fg_req_GI = -1
                Dumpdati_HD208.Enabled = True
                Dumpdati_HD208ToolStripMenuItem.Enabled = True
                Cursor = Cursors.Default
                FormScaricoDati_HD208.Show()
            Case 3
                Variabili.fg_req_GI = -1
                Dumpdati_HD208.Enabled = True
                Dumpdati_HD208ToolStripMenuItem.Enabled = True
                Cursor = Cursors.Default

        End Select
    End Sub
    ''' <summary>
    ''' Queues a BA request with IndirizzoSetup padded to three digits, e.g. "7" becomes
    ''' "&lt;000&gt;BA;007". A non-numeric IndirizzoSetup makes CInt throw.
    ''' </summary>
    Private Sub LeggiInfoED()
        'Legge i dai info del dispositivo stesso  su cui sto lavorando

        ListBox_SerCmd.Items.Add("<000>BA;" & String.Format("{0:000}", CInt(variabili.IndirizzoSetup)))


    End Sub

    ''' <summary>
    ''' Runs alarm-module settings, one step method per SetAL_state value. When its own request flag
    ''' is -1, a step sets SetAL_state to the next step, as SetAL_Address does with 1 and
    ''' SetAL_Appartiene_Modbus with 2. State 35 forwards to 99, and 99 raises fg_leggiInfoED and
    ''' goes idle.
    ''' </summary>
    Private Sub ImpostazioniAL()
        With FormImposta_AL
            .Label4.Visible = True
            If variabili.SetAL_state < 0 Then
                .Label5.Visible = True
            Else
                .Label5.Visible = True
            End If
            Select Case variabili.SetAL_state
                Case -1
                    .Label5.Text = " - "
                Case 0
                    SetAL_Address()
                Case 1
                    SetAL_Appartiene_Modbus()
                Case 2
                    SetAL_UserCode()
                Case 3
                    SetAL_Group()
                Case 4
                    SetAL_BuzzerTest()
                Case 6
                    SetAL_RfLogTime()
                Case 7
                    SetAL_rele1()
                Case 8
                    SetAL_rele2()
                Case 32
                    'dump lista register modbus (oltre primi 60)
                    setAL_dump_lista_Modbus()
                Case 33
                    setAL_refresh()

                Case 34
                    SetAL_buzzer_meas()
                Case 35
                    Variabili.SetAL_state = 99
                    '-------------------------------------------------------------------------------
                    'completo di inserimento dati nella variabile Info_NET(matr,indice)

                Case 99
                    Variabili.fg_leggiInfoED = True
                    Variabili.SetAL_state = -1
                Case 5

            End Select
        End With

        ' After the step runs, a pending write request calls ScriviInfoAL once and clears its
        ' flag. Unlike the AP runner, no read-back flag is raised here.
        If Variabili.fg_invio_setupAL = True Then
            Variabili.fg_invio_setupAL = False
            ScriviInfoAL()
        End If

    End Sub
    ''' <summary>
    ''' Changes a module's address with the SN command. oldaddress is a class-level field, also
    ''' written by SetAL_Appartiene_Modbus. It is stored at send time and used after success to move
    ''' the device's entry in Info_NET and in the DevicesList file.
    ''' </summary>
    Private Sub SetAL_Address()
        'SetSN;0xxxxx1;0xxxxx2;X 
        'Para1   indirizzo modulo
        'Para2   Nuovo indirizzo
        'Para3   X=1 modbus; x=0 radio
        Dim newIndirizzoAL As Integer
        With FormImposta_AL
            ' fg_req_AL_cambio_Addr: -1 hands over to step 1, 0 sends, 1 waits with retry, 2
            ' checks codiceUscita, 3 reports failure.
            Select Case Variabili.fg_req_AL_cambio_Addr
                Case -1
                    Variabili.SetAL_state = 1
                Case 0

                    Variabili.fg_req_AL_cambio_Addr = 1
                    Variabili.cntTimeOut = 300
                    .Label5.Text = StringaTesto(2202)
                    ' The new address is taken as typed in comboBox2B_1, with no check here. The
                    ' final ;1 or ;0 of the command follows RadioButton2B_4.
                    Dim newAddress As String = .comboBox2B_1.Text
                    oldaddress = Variabili.Info_NET(variabili.matr, Variabili.IndirizzoSetup).AddrID
                    Variabili.Info_Activity.new_data = newAddress
                    Variabili.Info_Activity.old_data = Variabili.Info_NET(variabili.matr, Variabili.IndirizzoSetup).AddrID
                    If .RadioButton2B_4.Checked = True Then
                        'indirizzo modbus now 0xxxxxx 
                        ListBox_SerCmd.Items.Add(variabili.addr_AP & "SN;" & Variabili.Info_NET(variabili.matr, Variabili.IndirizzoSetup).AddrID & ";" & newAddress & ";1")
                        Variabili.Info_Activity.new_data += ";" + .RadioButton2B_4.Text
                    Else
                        'indirizzo radio ID
                        ListBox_SerCmd.Items.Add(variabili.addr_AP & "SN;" & Variabili.Info_NET(variabili.matr, Variabili.IndirizzoSetup).AddrID & ";" & newAddress & ";0")
                        Variabili.Info_Activity.new_data += ";" + .RadioButton2B_5.Text

                    End If
                    Variabili.Info_Activity.dateActivity = Now
                    Variabili.Info_Activity.category = .Text & "/" & StringaTesto(2023)
                    Variabili.Info_Activity.remark = .Label5.Text
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, Variabili.Info_Activity.computer, Variabili.Info_USER.login, Variabili.Info_Activity.category, Variabili.Info_Activity.remark, Variabili.Info_Activity.old_data, Variabili.Info_Activity.new_data)

                ' Retry timer: starting from 300, the 299th waiting call reaches 1 and state 0
                ' sends the command again.
                Case 1
                    If Variabili.cntTimeOut > 0 Then Variabili.cntTimeOut -= 1
                    If Variabili.cntTimeOut = 1 Then Variabili.fg_req_AL_cambio_Addr = 0
                ' Failure shows the warning picture and sets fg_modifyvalue_AL_error. The audit
                ' new_data is set back to the old value, so the record shows no change.
                Case 3
                    Variabili.fg_req_AL_cambio_Addr = -1
                    Variabili.SetAL_state = 1                'sstato 1 dopo
                    .Label5.Text = StringaTesto(2267)                            'Time-Out
                    .PictureBox2B_5W.Visible = True
                    .PictureBox2B_5.Visible = False
                    Variabili.fg_modifyvalue_AL_error = True

                    Variabili.Info_Activity.dateActivity = Now
                    Variabili.Info_Activity.category = .Text & "/" & StringaTesto(2023)
                    Variabili.Info_Activity.remark = .Label5.Text
                    Variabili.Info_Activity.new_data = Variabili.Info_Activity.old_data
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, Variabili.Info_Activity.computer, Variabili.Info_USER.login, Variabili.Info_Activity.category, Variabili.Info_Activity.remark, Variabili.Info_Activity.old_data, Variabili.Info_Activity.new_data)

                Case 2
                    Variabili.fg_req_AL_cambio_Addr = -1
                    Variabili.SetAL_state = 1                'sstato 1 dopo
                    Select Case variabili.codiceUscita
                        ' Only exit codes "7" and "8" count as success; any other code is reported
                        ' like a time-out.
                        Case "7", "8"
                            .Label5.Text = StringaTesto(2203)                         'cambio indirizzo effettuato
                            Variabili.Info_Activity.dateActivity = Now
                            Variabili.Info_Activity.category = .Text & "/" & StringaTesto(2023)
                            Variabili.Info_Activity.remark = .Label5.Text
                            AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, Variabili.Info_Activity.computer, Variabili.Info_USER.login, Variabili.Info_Activity.category, Variabili.Info_Activity.remark, Variabili.Info_Activity.old_data, Variabili.Info_Activity.new_data)

                            .PictureBox2B_5W.Visible = False

                            ' Finds the first Info_NET slot whose AddrID parses as a number equal
                            ' to IndirizzoSetup, and renames it to codiceNewAddr. TryParse only
                            ' filters out non-numeric AddrIDs; the value it puts in newIndirizzoAL
                            ' is not used. Example: IndirizzoSetup "5" is padded to "005", and a
                            ' slot with AddrID "005" matches because both compare as 5.
                            For i As Integer = 1 To 255
                                If Short.TryParse(variabili.Info_NET(variabili.matr, i).AddrID, Globalization.NumberStyles.Integer, Nothing, newIndirizzoAL) = True Then
                                    Variabili.IndirizzoSetup = String.Format("{0:000}", CInt(Variabili.IndirizzoSetup))
                                    If CInt(variabili.Info_NET(variabili.matr, i).addrID) = CInt(Variabili.IndirizzoSetup) Then
                                        variabili.Info_NET(variabili.matr, i).addrID = Variabili.codiceNewAddr
                                        Variabili.fg_Aggiornamenti = False
                                        Exit For
                                    End If
                                End If

                            Next

                            ' Info_NET is indexed by address, so the entry's data is copied
                            ' between the slot for the new address and the slot for oldaddress.
                            ' The new slot then gets the new AddrID, and the old slot is marked as
                            ' not present.
                            CopyFromTo_Info_NET(CInt(Variabili.codiceNewAddr), CInt(oldaddress))
                            variabili.Info_NET(variabili.matr, Variabili.codiceNewAddr).addrID = Variabili.codiceNewAddr
                            variabili.Info_NET(variabili.matr, oldaddress).present = False


                            ' DevicesList plus the AP MAC address names the file, which holds one
                            ' "first_second" entry per row. The text is split on CR, and each row
                            ' is trimmed to drop the LF. Every row must contain "_", otherwise
                            ' element(1) throws. Rows whose second part equals oldaddress as text
                            ' are rewritten with the MAC address held at Info_NET IndirizzoSetup.
                            Dim ListaDeviceTXT As String = File.ReadAllText(Variabili.DirectoryIni & "DevicesList" & Variabili.Info_AP(variabili.matr).MacAddress & ".txt", Encoding.ASCII)
                            ListaDeviceTXT = ListaDeviceTXT.Trim
                            Dim rows As String() = ListaDeviceTXT.Split(Chr(13))
                            Dim j As Integer
                            Dim element As String()
                            For j = 0 To rows.Length - 1
                                rows(j) = rows(j).Trim
                                element = rows(j).Split("_"c)
                                If element(1).Trim = oldaddress Then rows(j) = element(0) & "_" & Variabili.Info_NET(variabili.matr, Variabili.IndirizzoSetup).MacAddress

                            Next
                            Dim Nuovalista As New StringBuilder
                            For j = 0 To rows.Length - 1
                                Nuovalista.Append(rows(j) & vbCrLf)

                            Next
                            ' The whole file is rewritten, with each row ending in CRLF.
                            File.WriteAllText(Variabili.DirectoryIni & "DevicesList" & Variabili.Info_AP(variabili.matr).MacAddress & ".txt", Nuovalista.ToString)
                            CreoListaMonitor()
                            ' ListaDevice(matr) is rebuilt from every present slot from 1 to 254,
                            ' so it reflects the renamed and removed entries.
                            ListaDevice(variabili.matr) = New List(Of Integer)
                            For i As Integer = 1 To 254
                                If variabili.Info_NET(variabili.matr, i).present = True Then
                                    ListaDevice(variabili.matr).add(CInt(variabili.Info_NET(variabili.matr, i).AddrID))
                                End If
                            Next


                        Case Else
                            .Label5.Text = StringaTesto(2267)                         'Time-Out
                            Variabili.Info_Activity.dateActivity = Now
                            Variabili.Info_Activity.category = .Text & "/" & StringaTesto(2023)
                            Variabili.Info_Activity.remark = .Label5.Text
                            Variabili.Info_Activity.new_data = Variabili.Info_Activity.old_data
                            AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, Variabili.Info_Activity.computer, Variabili.Info_USER.login, Variabili.Info_Activity.category, Variabili.Info_Activity.remark, Variabili.Info_Activity.old_data, Variabili.Info_Activity.new_data)
                            .PictureBox2B_5W.Visible = True
                            .PictureBox2B_5.Visible = False
                            Variabili.fg_modifyvalue_AL_error = True

                    End Select
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Sends the same SN exchange as SetAL_Address, logged under GroupBox2B_2's title, and moves to
    ''' step 2 once its flag is -1. On success it only reports and logs; Info_NET and the device
    ''' list file are left unchanged here.
    ''' </summary>
    Private Sub SetAL_Appartiene_Modbus()
        'SetED2;0xxxxxxxx; X
        'Para1   indirizzo modulo
        'Para2   1 modbus 0 radio
        With FormImposta_AL
            Select Case variabili.fg_req_AL_Appartiene_Modbus
                Case -1
                    Variabili.SetAL_state = 2
                Case 0

                    Variabili.fg_req_AL_Appartiene_Modbus = 1
                    Variabili.cntTimeOut = 300
                    .Label5.Text = StringaTesto(2499)
                    Dim newAddress As String = .comboBox2B_1.Text
                    Variabili.Info_Activity.new_data = newAddress
                    oldaddress = Variabili.Info_NET(variabili.matr, Variabili.IndirizzoSetup).AddrID
                    Variabili.Info_Activity.old_data = oldaddress
                    If .RadioButton2B_4.Checked = True Then
                        'indirizzo modbus now 0xxxxxx 
                        ListBox_SerCmd.Items.Add(Variabili.addr_AP & "SN;" & Variabili.Info_NET(variabili.matr, Variabili.IndirizzoSetup).AddrID & ";" & newAddress & ";1")
                        Variabili.Info_Activity.new_data += ";" + .RadioButton2B_4.Text

                    Else
                        'indirizzo radio ID
                        ListBox_SerCmd.Items.Add(Variabili.addr_AP & "SN;" & Variabili.Info_NET(variabili.matr, Variabili.IndirizzoSetup).AddrID & ";" & newAddress & ";0")
                        Variabili.Info_Activity.new_data += ";" + .RadioButton2B_5.Text

                    End If

                    Variabili.Info_Activity.dateActivity = Now
                    Variabili.Info_Activity.category = .Text & "/" & .GroupBox2B_2.Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, Variabili.Info_Activity.computer, Variabili.Info_USER.login, Variabili.Info_Activity.category, Variabili.Info_Activity.remark, Variabili.Info_Activity.old_data, Variabili.Info_Activity.new_data)

                Case 1
                    If Variabili.cntTimeOut > 0 Then
                        Variabili.cntTimeOut -= 1
                    End If
                    If Variabili.cntTimeOut = 1 Then
                        Variabili.fg_req_AL_Appartiene_Modbus = 0
                    End If
                ' Failure reloads cntTimeOut to 300, shows text 2501 and sets the AL error flag.
                ' The audit record shows the old value as unchanged.
                Case 3
                    Variabili.fg_req_AL_Appartiene_Modbus = -1
                    Variabili.SetAL_state = 2                'sstato 1 dopo
                    Variabili.cntTimeOut = 300
                    .Label5.Text = StringaTesto(2501)                         'parametri update associati sul PC
                    .PictureBox2B_5W.Visible = True
                    .PictureBox2B_5.Visible = False
                    Variabili.fg_modifyvalue_AL_error = True

                    Variabili.Info_Activity.dateActivity = Now
                    Variabili.Info_Activity.category = .Text & "/" & .GroupBox2B_2.Text
                    Variabili.Info_Activity.remark = .Label5.Text
                    Variabili.Info_Activity.new_data = Variabili.Info_Activity.old_data
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, Variabili.Info_Activity.computer, Variabili.Info_USER.login, Variabili.Info_Activity.category, Variabili.Info_Activity.remark, Variabili.Info_Activity.old_data, Variabili.Info_Activity.new_data)

                Case 2
                    Variabili.fg_req_AL_Appartiene_Modbus = -1
                    Variabili.SetAL_state = 2                'sstato 1 dopo
                    Variabili.cntTimeOut = 300
                    ' As in SetAL_Address, only "7" and "8" count as success.
                    Select Case variabili.codiceUscita
                        Case "7", "8"
                            .Label5.Text = StringaTesto(2500)                         'cambio indirizzo effettuato
                            .PictureBox2B_5W.Visible = False
                            Variabili.Info_Activity.dateActivity = Now
                            Variabili.Info_Activity.category = .Text & "/" & .GroupBox2B_2.Text
                            Variabili.Info_Activity.remark = .Label5.Text
                            AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, Variabili.Info_Activity.computer, Variabili.Info_USER.login, Variabili.Info_Activity.category, Variabili.Info_Activity.remark, Variabili.Info_Activity.old_data, Variabili.Info_Activity.new_data)
                        Case Else
                            .Label5.Text = StringaTesto(2267)                         'Time-Out
                            Variabili.Info_Activity.dateActivity = Now
                            Variabili.Info_Activity.category = .Text & "/" & .GroupBox2B_2.Text
                            Variabili.Info_Activity.remark = .Label5.Text
                            Variabili.Info_Activity.new_data = Variabili.Info_Activity.old_data
                            AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, Variabili.Info_Activity.computer, Variabili.Info_USER.login, Variabili.Info_Activity.category, Variabili.Info_Activity.remark, Variabili.Info_Activity.old_data, Variabili.Info_Activity.new_data)
                            .PictureBox2B_5W.Visible = True
                            .PictureBox2B_5.Visible = False
                            Variabili.fg_modifyvalue_AL_error = True

                    End Select
            End Select
        End With
    End Sub

End Class
