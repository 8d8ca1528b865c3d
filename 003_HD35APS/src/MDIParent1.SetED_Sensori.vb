' Runs a group of polled, step-by-step device exchanges for the setup forms, each driven by its
' own request flag. On step 0 a method usually queues a text command in ListBox_SerCmd, sets its
' flag to 1 and arms the shared cntTimeOut counter at 300. While the flag stays at 1, each call
' counts down, and on reaching 1 the flag goes back to 0 so the command is queued again. None of
' these methods sets a flag to 2 or higher, so the success and failure steps run only after other
' code in the class changes the flag. The idle and finished steps write a state code into
' SetED_state, and most steps add an audit entry through AddTo_AuditTrail_MySQL.
Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form


#Region "SETUP: VIEW"

    ''' <summary>
    ''' Reads the Modbus register list from the device at Download_RegisterModbusAddr and saves the
    ''' received text; fg_dump_lista_Modbus selects the step, and SetED_state reads 33 while idle
    ''' and -1 once an exchange ends.
    ''' </summary>
    Private Sub setED_dump_lista_Modbus()

        ' Uses the project's default instance of FormImposta_ED, so the labels and buttons changed
        ' here belong to the form on screen; setting f to Nothing at the end drops only this local
        ' reference.
        Dim f As FormImposta_ED = FormImposta_ED


        Select Case (fg_dump_lista_Modbus)

            Case -1
                SetED_state = 33

            Case 0 ' first command

                ' Arms the shared countdown before queuing, so the wait step starts from 300
                ' calls.
                cntTimeOut = 300
                fg_dump_lista_Modbus = 1

                f.Label5.Text = StringaTesto(2334)
                f.StatusStrip1.Refresh()

                ' GRM command
                ListBox_SerCmd.Items.Add("<000>GRM;" & Download_RegisterModbusAddr)

                ' Logs the start of the dump, using the form title and the two section labels as
                ' the category and the status text as the remark.
                Info_Activity.dateActivity = Now
                Info_Activity.category = f.Text & "/" & f.Label7B.Text & "/" & f.Label7B_1.Text
                Info_Activity.remark = f.Label5.Text
                Info_Activity.old_data = "-"
                Info_Activity.new_data = "-"
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            Case 1 ' wait for response

                ' Counts down once per call: from 300 it reaches 1 after 299 calls, and the flag
                ' then returns to 0, so the next call queues GRM again; this step never gives up
                ' by itself.
                If cntTimeOut > 0 Then cntTimeOut = cntTimeOut - 1
                If (cntTimeOut = 1) Then fg_dump_lista_Modbus = 0


            ' Reached only when other code sets the flag to 2; it ends the exchange, re-enables
            ' Button7B_1 and sets SetED_state to -1.
            Case 2 ' finished

                cntTimeOut = 300
                SetED_state = -1
                fg_dump_lista_Modbus = -1

                f.Label5.Text = StringaTesto(2335) ' ok
                f.Button7B_1.Enabled = True

                Info_Activity.dateActivity = Now
                Info_Activity.category = f.Text & "/" & f.Label7B.Text & "/" & f.Label7B_1.Text
                Info_Activity.remark = f.Label5.Text
                Info_Activity.old_data = "-"
                Info_Activity.new_data = "-"
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                ' Saves the reply text held in m_hexEditReceive as the Modbus list, after the
                ' audit entry has been written.
                SalvaListaModbus(m_hexEditReceive.Text)

                ' Raised at the end of both the success branch and the time-out branch.
                fg_new_command = True

            ' Reached only when other code sets the flag to 3, because the wait step re-queues
            ' instead. It ends like the success branch but shows the time-out text and saves
            ' nothing.
            Case 3 ' TIME OUT

                cntTimeOut = 300
                SetED_state = -1
                fg_dump_lista_Modbus = -1

                f.Label5.Text = StringaTesto(2336) ' ERRORE time-out, comando non eseguito
                f.Button7B_1.Enabled = True

                Info_Activity.dateActivity = Now
                Info_Activity.category = f.Text & "/" & f.Label7B.Text & "/" & f.Label7B_1.Text
                Info_Activity.remark = f.Label5.Text
                Info_Activity.old_data = "-"
                Info_Activity.new_data = "-"
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                fg_new_command = True

        End Select

        f = Nothing

    End Sub

    ''' <summary>
    ''' Requests the whole configuration of the device at IndirizzoSetup with JW, or with SW on a
    ''' separate path that starts at step 5; SetED_state stays 34 while idle and after either path
    ''' ends.
    ''' </summary>
    Private Sub setED_refresh()


        Dim f As FormImposta_ED = FormImposta_ED

        Select Case (fg_refresh_ED)

            Case -1

                SetED_state = 34

            Case 0

                fg_refresh_ED = 1

                cntTimeOut = 300

                f.Label5.Text = StringaTesto(2756) ' REFRESH...

                ' Builds the command from addr_AP, the JW keyword and the zero-padded address, so
                ' IndirizzoSetup 7 gives addr_AP followed by JW;007.
                ListBox_SerCmd.Items.Add(addr_AP & "JW;" & String.Format("{0:000}", CInt(IndirizzoSetup))) ' Legge tutta la configurazione

                ' fg_audit_trail_CMD_JW is set to 1 here and never cleared in this method, so
                ' retries after a time-out or a bad reply queue JW again without adding more audit
                ' entries.
                If fg_audit_trail_CMD_JW = 0 Then
                    fg_audit_trail_CMD_JW = 1
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = f.Text & "/" & f.Label2B.Text & "/" & f.Label2B_5.Text
                    Info_Activity.remark = f.Label5.Text
                    Info_Activity.old_data = "-"
                    Info_Activity.new_data = "-"
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                End If

            Case 1 ' wait for response

                If cntTimeOut > 0 Then cntTimeOut = cntTimeOut - 1
                ' After 299 calls from 300, the flag returns to 0 and JW is queued again.
                If (cntTimeOut = 1) Then fg_refresh_ED = 0


            Case 2 ' finished

                fg_refresh_ED = -1
                SetED_state = 34

                cntTimeOut = 300

                f.Label5.Text = StringaTesto(2757) ' ok
                f.Button2B_2.Enabled = True

                Info_Activity.dateActivity = Now
                Info_Activity.category = f.Text & "/" & f.Label2B.Text & "/" & f.Label2B_5.Text
                Info_Activity.remark = f.Label5.Text
                Info_Activity.old_data = "-"
                Info_Activity.new_data = "-"
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                ' Once the configuration has arrived, calls EnableView with False for views 1
                ' through 36.
                For i = 1 To 36
                    EnableView(i, False)
                Next

            ' An invalid reply and a time-out both send the flag back to 0, so JW is requested
            ' again with a fresh countdown.
            Case 3 ' No valid response 

                fg_refresh_ED = 0

            Case 4 ' TIME OUT

                fg_refresh_ED = 0


            ' Second entry point, reached when the flag is set to 5: it queues SW instead of JW
            ' and moves to 6, which has no case here, so nothing happens until the flag becomes 7.
            Case 5

                fg_refresh_ED = 6

                cntTimeOut = 300

                f.Label5.Text = StringaTesto(2756) ' REFRESH...

                ListBox_SerCmd.Items.Add(addr_AP & "SW;" & String.Format("{0:000}", CInt(IndirizzoSetup))) ' Legge tutta la configurazione

            ' Ends the SW path with its own status text and re-enables Button2B_2, leaving the
            ' views as they are.
            Case 7 ' finished

                fg_refresh_ED = -1
                SetED_state = 34

                cntTimeOut = 300

                f.Label5.Text = StringaTesto(2758) ' ok	Ad1: Dispositivo e parametri non compatibili. 
                f.Button2B_2.Enabled = True

                Info_Activity.dateActivity = Now
                Info_Activity.category = f.Text & "/" & f.Label2B.Text & "/" & f.Label2B_5.Text
                Info_Activity.remark = f.Label5.Text
                Info_Activity.old_data = "-"
                Info_Activity.new_data = "-"
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

        End Select


        f = Nothing


    End Sub

    ''' <summary>
    ''' Sends the coefficient in NumericUpDown5B_4_1 to the device with the Cs command;
    ''' fg_req_ED_sens_piranometro selects the step, and SetED_state becomes 35 while idle or when
    ''' done.
    ''' </summary>
    Private Sub setED_sens_piranometro()

        Dim SetED_state_tmp As Integer
        Dim strTemp As String
        Dim strLog As String

        SetED_state_tmp = 35

        Dim f As FormImposta_ED = FormImposta_ED

        Select Case (fg_req_ED_sens_piranometro)

            Case -1

                SetED_state = SetED_state_tmp

            Case 0

                fg_req_ED_sens_piranometro = 1
                cntTimeOut = 300

                ' Scales the value by 100 to an integer. Value is Decimal, so 1.25 gives 125, and
                ' CInt rounds halves to even, so 0.125 gives 12, not 13.
                strTemp = CInt(f.NumericUpDown5B_4_1.Value * 100).ToString
                f.Label5.Text = StringaTesto(2794) ' CMD: Set coefficiente sensore piranometro. 
                ' With IndirizzoSetup 5 and the value above, this queues <005>Cs;125; the keyword
                ' is lowercase s here, unlike CS in setED_sens_CO.
                ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">Cs;" & strTemp)

                ' The remark names the instrument as its type and MAC address joined by an
                ' underscore, read from Info_NET at row matr and column IndirizzoSetup.
                strLog = Info_NET(matr, CInt(IndirizzoSetup)).InstrType & "_" & Info_NET(matr, CInt(IndirizzoSetup)).MacAddress
                Info_Activity.dateActivity = Now
                Info_Activity.category = f.Label5.Text
                Info_Activity.remark = strLog
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, "", "")

            Case 1 ' wait for response

                If cntTimeOut > 0 Then cntTimeOut = cntTimeOut - 1
                ' After 299 countdown calls, the flag returns to 0 and the Cs command is queued
                ' again.
                If (cntTimeOut = 1) Then fg_req_ED_sens_piranometro = 0

            Case 2 ' finished 

                fg_req_ED_sens_piranometro = -1
                SetED_state = SetED_state_tmp
                cntTimeOut = 300

                f.Label5.Text = StringaTesto(2795) ' Ok, modificato 
                ' Reads the control again at completion, so if the user changed it during the
                ' exchange, the log shows the new value rather than the one sent.
                strTemp = CInt(f.NumericUpDown5B_4_1.Value * 100).ToString
                strLog = Info_NET(matr, CInt(IndirizzoSetup)).InstrType & "_" & Info_NET(matr, CInt(IndirizzoSetup)).MacAddress & ": " & strTemp
                Info_Activity.dateActivity = Now
                Info_Activity.category = f.Label5.Text
                Info_Activity.remark = strLog
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, "", "")


            ' A bad reply ends the exchange without retry, unlike a time-out, and logs only the
            ' instrument identity.
            Case 3 ' No valid response

                fg_req_ED_sens_piranometro = -1
                SetED_state = SetED_state_tmp
                cntTimeOut = 300

                f.Label5.Text = StringaTesto(2796) ' ERRORE nella modifica dell'impianto
                strLog = Info_NET(matr, CInt(IndirizzoSetup)).InstrType & "_" & Info_NET(matr, CInt(IndirizzoSetup)).MacAddress
                Info_Activity.dateActivity = Now
                Info_Activity.category = f.Label5.Text
                Info_Activity.remark = strLog
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, "", "")


        End Select

        f = Nothing

    End Sub

    ''' <summary>
    ''' Follows the same steps as setED_sens_piranometro for the coefficient in NumericUpDown5B_2_1,
    ''' sent with CS; SetED_state becomes 36 while idle or when done.
    ''' </summary>
    Private Sub setED_sens_CO()

        Dim SetED_state_tmp As Integer
        Dim strTemp As String
        Dim strLog As String

        SetED_state_tmp = 36

        Dim f As FormImposta_ED = FormImposta_ED

        Select Case (fg_req_ED_sens_CO)

            Case -1

                SetED_state = SetED_state_tmp

            Case 0

                fg_req_ED_sens_CO = 1
                cntTimeOut = 300

                ' Scales by 10 here, not 100: 3.7 becomes 37, and 2.25 becomes 22 because CInt
                ' rounds halves to even.
                strTemp = CInt(f.NumericUpDown5B_2_1.Value * 10).ToString
                f.Label5.Text = StringaTesto(2803) ' CMD: Set coefficiente sensore CO. 
                ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">CS;" & strTemp)

                ' Unlike setED_sens_piranometro, the start entry already includes the value sent.
                strLog = Info_NET(matr, CInt(IndirizzoSetup)).InstrType & "_" & Info_NET(matr, CInt(IndirizzoSetup)).MacAddress & ": " & strTemp
                Info_Activity.dateActivity = Now
                Info_Activity.category = f.Label5.Text
                Info_Activity.remark = strLog
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, "", "")

            Case 1 ' wait for response

                If cntTimeOut > 0 Then cntTimeOut = cntTimeOut - 1
                ' After 299 countdown calls, the flag returns to 0 and CS is queued again.
                If (cntTimeOut = 1) Then fg_req_ED_sens_CO = 0


            Case 2 ' finished 

                fg_req_ED_sens_CO = -1
                SetED_state = SetED_state_tmp
                cntTimeOut = 300

                f.Label5.Text = StringaTesto(2804) ' Ok, modificato 

                strTemp = CInt(f.NumericUpDown5B_2_1.Value * 10).ToString
                strLog = Info_NET(matr, CInt(IndirizzoSetup)).InstrType & "_" & Info_NET(matr, CInt(IndirizzoSetup)).MacAddress & ": " & strTemp
                Info_Activity.dateActivity = Now
                Info_Activity.category = f.Label5.Text
                Info_Activity.remark = strLog
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, "", "")


            ' A bad reply ends the exchange without retry, and its log leaves out the value.
            Case 3 ' No valid response

                fg_req_ED_sens_CO = -1
                SetED_state = SetED_state_tmp
                cntTimeOut = 300

                f.Label5.Text = StringaTesto(2805) ' ERRORE nella modifica dell'impianto
                strLog = Info_NET(matr, CInt(IndirizzoSetup)).InstrType & "_" & Info_NET(matr, CInt(IndirizzoSetup)).MacAddress

                Info_Activity.dateActivity = Now
                Info_Activity.category = f.Label5.Text
                Info_Activity.remark = strLog
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, "", "")


        End Select

        f = Nothing

    End Sub

    ''' <summary>
    ''' Sends the channel selection with the DL command as two bit masks, one from the CheckBoxM_x
    ''' array and one from CheckBoxM_13 and CheckBoxM_14; SetED_state becomes 37 while idle or when
    ''' done.
    ''' </summary>
    Private Sub SetED_ch_check()

        Dim SetED_state_tmp As Integer
        Dim strLog As String

        SetED_state_tmp = 37

        Dim f As FormImposta_ED = FormImposta_ED

        Select Case (fg_req_ED_ch_check)

            Case -1

                SetED_state = SetED_state_tmp

            Case 0

                fg_req_ED_ch_check = 1
                cntTimeOut = 300

                Info_Activity.new_data = ""
                Info_Activity.old_data = ""

                Dim f1 As Integer = 0
                Dim f2 As Integer = 0

                ' Bit i of f1 is set when CheckBoxM_x(i) is checked, so with boxes 0 and 2 checked
                ' f1 = 1 + 4 = 5; 2 ^ i yields a Double that is converted back to Integer on each
                ' addition.
                For i = 0 To f.CheckBoxM_x.Length - 1
                    If f.CheckBoxM_x(i).Checked = True Then
                        f1 = f1 + 2 ^ i
                        If i < 10 Then
                            Info_Activity.new_data += "ch" & (i + 1).ToString & "=" & "YES"
                        Else
                            Info_Activity.new_data += "ch" & (i + 1).ToString & "=" & "YES"
                        End If
                    End If
                Next
                ' A single-line If runs every statement after Then only when its box is checked;
                ' CheckBoxM_13 sets bit 0 and CheckBoxM_14 sets bit 1 of f2, so both checked gives
                ' 3.
                If f.CheckBoxM_13.Checked = True Then f2 = f2 + 2 ^ 0 : Info_Activity.new_data += "ch13" & "=" & "YES"
                If f.CheckBoxM_14.Checked = True Then f2 = f2 + 2 ^ 1 : Info_Activity.new_data += "ch14" & "=" & "YES"

                ' With address 5 and the masks above, this queues <005>DL;5;3.
                ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">DL;" & f1.ToString & ";" & f2.ToString)

                f.Label5.Text = StringaTesto(2809) ' Ok, modificata rete.

                Info_Activity.dateActivity = Now
                Info_Activity.category = f.Text & "/" & f.Label8B.Text & "/" & "check"
                Info_Activity.remark = f.Label5.Text
                Info_Activity.new_data = ""
                Info_Activity.old_data = ""
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            Case 1 ' wait for response

                If cntTimeOut > 0 Then cntTimeOut = cntTimeOut - 1
                ' After 299 countdown calls, the flag returns to 0 and the masks are read from the
                ' form again and resent.
                If (cntTimeOut = 1) Then fg_req_ED_ch_check = 0

            ' The completion log holds only the instrument identity, not the masks sent.
            Case 2 ' finished 

                fg_req_ED_ch_check = -1
                SetED_state = SetED_state_tmp
                cntTimeOut = 300


                f.Label5.Text = StringaTesto(2810)
                strLog = Info_NET(matr, CInt(IndirizzoSetup)).InstrType & "_" & Info_NET(matr, CInt(IndirizzoSetup)).MacAddress

                Info_Activity.dateActivity = Now
                Info_Activity.category = f.Label5.Text
                Info_Activity.remark = strLog
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, "", "")

            ' A bad reply ends the exchange without retry, with its own status text.
            Case 3 ' No valid response

                fg_req_ED_ch_check = -1
                SetED_state = SetED_state_tmp
                cntTimeOut = 300

                f.Label5.Text = StringaTesto(2811) ' ERRORE nella modifica dell'impianto
                strLog = Info_NET(matr, CInt(IndirizzoSetup)).InstrType & "_" & Info_NET(matr, CInt(IndirizzoSetup)).MacAddress
                Info_Activity.dateActivity = Now
                Info_Activity.category = f.Label5.Text
                Info_Activity.remark = strLog
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, "", "")

        End Select

        f = Nothing

    End Sub

    ''' <summary>
    ''' Tracks a request on FormImposta_ED_HD208 through fg_req_ED_cal_CO2, with SetED_state 38
    ''' while idle or when done.
    ''' </summary>
    Private Sub setED_cal_CO2()

        Dim SetED_state_tmp As Integer
        Dim strLog As String

        SetED_state_tmp = 38

        Dim f As FormImposta_ED_HD208 = FormImposta_ED_HD208

        Select Case (fg_req_ED_cal_CO2)

            Case -1

                SetED_state = SetED_state_tmp

            Case 0

                ' This step adds nothing to ListBox_SerCmd; it marks the request as waiting,
                ' starts the countdown and logs Label5's current text with the instrument
                ' identity.
                fg_req_ED_cal_CO2 = 1
                cntTimeOut = 300

                strLog = Info_NET(matr, CInt(IndirizzoSetup)).InstrType & "_" & Info_NET(matr, CInt(IndirizzoSetup)).MacAddress
                Info_Activity.dateActivity = Now
                Info_Activity.category = f.Label5.Text
                Info_Activity.remark = strLog
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, "", "")

            Case 1 ' wait for response

                If cntTimeOut > 0 Then cntTimeOut = cntTimeOut - 1
                ' On time-out, the flag returns to 0, which repeats only the audit entry, since
                ' step 0 queues no command.
                If (cntTimeOut = 1) Then fg_req_ED_cal_CO2 = 0


            ' Success here and a bad reply in step 3 are logged the same way, with whatever Label5
            ' already shows, because this method changes no label.
            Case 2 ' finished 

                fg_req_ED_cal_CO2 = -1
                SetED_state = SetED_state_tmp
                cntTimeOut = 300


                strLog = Info_NET(matr, CInt(IndirizzoSetup)).InstrType & "_" & Info_NET(matr, CInt(IndirizzoSetup)).MacAddress

                Info_Activity.dateActivity = Now
                Info_Activity.category = f.Label5.Text
                Info_Activity.remark = strLog
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, "", "")

            Case 3 ' No valid response

                fg_req_ED_cal_CO2 = -1 ' finished
                SetED_state = SetED_state_tmp
                cntTimeOut = 300

                strLog = Info_NET(matr, CInt(IndirizzoSetup)).InstrType & "_" & Info_NET(matr, CInt(IndirizzoSetup)).MacAddress
                Info_Activity.dateActivity = Now
                Info_Activity.category = f.Label5.Text
                Info_Activity.remark = strLog
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, "", "")

        End Select

        f = Nothing

    End Sub

    ''' <summary>
    ''' Has the same structure as setED_cal_CO2, using fg_req_ED_CO2_delta_max and SetED_state 39.
    ''' </summary>
    Private Sub setED_CO2_delta_max()

        Dim SetED_state_tmp As Integer
        Dim strLog As String

        SetED_state_tmp = 39

        Dim f As FormImposta_ED_HD208 = FormImposta_ED_HD208

        Select Case (fg_req_ED_CO2_delta_max)

            Case -1

                SetED_state = SetED_state_tmp

            Case 0

                ' As in setED_cal_CO2, no command is queued; only the wait flag, the countdown and
                ' an audit entry are set.
                fg_req_ED_CO2_delta_max = 1
                cntTimeOut = 300

                strLog = Info_NET(matr, CInt(IndirizzoSetup)).InstrType & "_" & Info_NET(matr, CInt(IndirizzoSetup)).MacAddress

                Info_Activity.dateActivity = Now
                Info_Activity.category = f.Label5.Text
                Info_Activity.remark = strLog
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, "", "")

            Case 1 ' wait for response

                If cntTimeOut > 0 Then cntTimeOut = cntTimeOut - 1
                ' A time-out returns to step 0 and so writes another audit entry.
                If (cntTimeOut = 1) Then fg_req_ED_CO2_delta_max = 0


            Case 2 ' finished 

                fg_req_ED_CO2_delta_max = -1 ' finished
                SetED_state = SetED_state_tmp
                cntTimeOut = 300


                strLog = Info_NET(matr, CInt(IndirizzoSetup)).InstrType & "_" & Info_NET(matr, CInt(IndirizzoSetup)).MacAddress


                Info_Activity.dateActivity = Now
                Info_Activity.category = f.Label5.Text
                Info_Activity.remark = strLog
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, "", "")

            ' A bad reply ends the exchange exactly like success, differing only in which step was
            ' reached.
            Case 3 ' No valid response

                fg_req_ED_CO2_delta_max = -1 ' finished
                SetED_state = SetED_state_tmp
                cntTimeOut = 300

                strLog = Info_NET(matr, CInt(IndirizzoSetup)).InstrType & "_" & Info_NET(matr, CInt(IndirizzoSetup)).MacAddress
                Info_Activity.dateActivity = Now
                Info_Activity.category = f.Label5.Text
                Info_Activity.remark = strLog
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, "", "")

        End Select

        f = Nothing

    End Sub

#End Region

End Class
