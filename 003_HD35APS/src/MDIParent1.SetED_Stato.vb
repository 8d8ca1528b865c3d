' Runs the steps of a state machine that sends ED setting commands. Each handler serves one
' SetED_state step and switches on its own request flag. At -1 (idle) it moves SetED_state onward.
' At 0 it queues a command string in ListBox_SerCmd and sets the flag to 1. At 1 it counts down
' cntTimeOut, and at 2 or 3 (and 4 or 5 for channels) it reports the outcome; these handlers never
' assign 2 or higher. The countdown only advances when the handler is called again while the flag
' is 1. Most steps show a StringaTesto text in FormImposta_ED.Label5 and write an audit row
' through AddTo_AuditTrail_MySQL using the Info_Activity record.
Imports System.IO.Ports
Imports System.Drawing.Printing
Imports MigraDoc.DocumentObjectModel
Imports MigraDoc.Rendering
Imports MigraDoc.DocumentObjectModel.Tables
Imports MigraDoc.RtfRendering
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports System.Net.Sockets
Imports iTextSharp.text.xml.simpleparser
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Threading.Thread
Imports Microsoft.ReportingServices.RdlExpressions.ExpressionHostObjectModel


Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form


#Region "Macchina a stati per SETTAGGIO PARAMETRI ED"

    ''' <summary>
    ''' Drives the DRA request for the setup address. When idle it moves the machine to state 62. A
    ''' pending request is sent once and then waited on. Either reply moves the machine to state 99
    ''' and re-enables Button5B_10_4.
    ''' </summary>
    Private Sub setED_reset_allpluvio()


        ' A flag value outside -1 to 3, for example 4, matches no branch, so the call changes
        ' nothing.
        Select Case fg_req_ED_reset_allpluvio
            Case -1
                'richiesta non attiva
                SetED_state = 62 ' reset_allpluvio

            Case 0
                ' Setting the flag to 1 before queuing sends the next call into the waiting
                ' branch, so the command is queued only once per attempt.
                fg_req_ED_reset_allpluvio = 1
                'nessuna azione pending: invio comando
                cntTimeOut = 5 * 60
                ' The command is '<', the address padded to three digits, '>', then the code, so
                ' address 7 gives '<007>DRA'. The label text set here is also reused as the audit
                ' category below.
                FormImposta_ED.Label5.Text = StringaTesto(3311)
                'invio il comando di messaggio esteso
                ListBox_SerCmd.Items.Add("<" + String.Format("{0:000}", Convert.ToInt32(IndirizzoSetup)) + ">" + "DRA")

                ' The audit remark names the device as instrument type and MAC address joined by
                ' an underscore. Old and new values are empty because this command carries no
                ' parameter.
                Dim Dev As String = Info_NET(matr, IndirizzoSetup).InstrType + "_" + Info_NET(matr, IndirizzoSetup).MacAddress
                ' Info_Activity is shared by all handlers, and each audit step overwrites its
                ' date, category and remark, so it holds only the latest entry.
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_ED.Label5.Text
                Info_Activity.remark = Dev
                Dim oldAddress As String = ""
                Dim newAddress As String = ""
                Call AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, oldAddress, newAddress)


            Case 1
                ' The countdown starts at 300 and drops by one per call. After 299 calls in this
                ' state it reaches 1, and the flag falls back to 0. The next call then queues the
                ' command again with a fresh 300.
                If cntTimeOut > 0 Then
                    cntTimeOut = cntTimeOut - 1


                    If cntTimeOut = 1 Then
                        fg_req_ED_reset_allpluvio = 0 ' reset della richiesta
                    End If

                End If


            ' The flag returns to -1, so later calls take the idle branch instead of re-reporting
            ' this reply.
            Case 2
                'messaggio ricevuto, verificare l'esito                
                fg_req_ED_reset_allpluvio = -1 ' reset della richiesta

                'pagina successiva 
                SetED_state = 99

                cntTimeOut = 5 * 60
                ' Success and error differ only in the text shown and logged: 3312 on success,
                ' 3313 on error.
                FormImposta_ED.Label5.Text = StringaTesto(3312)
                FormImposta_ED.Button5B_10_4.Enabled = True
                Dim Dev As String = Info_NET(matr, IndirizzoSetup).InstrType + "_" + Info_NET(matr, IndirizzoSetup).MacAddress
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_ED.Label5.Text
                Info_Activity.remark = Dev
                Dim oldAddress As String = ""
                Dim newAddress As String = ""
                Call AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, oldAddress, newAddress)

            ' An error reply follows the same path as success: state 99, the button re-enabled and
            ' an audit entry.
            Case 3

                'messaggio errore
                fg_req_ED_reset_allpluvio = -1 ' reset della richiesta

                'pagina successiva 
                SetED_state = 99

                cntTimeOut = 5 * 60
                FormImposta_ED.Label5.Text = StringaTesto(3313)
                FormImposta_ED.Button5B_10_4.Enabled = True
                Dim Dev As String = Info_NET(matr, IndirizzoSetup).InstrType + "_" + Info_NET(matr, IndirizzoSetup).MacAddress
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_ED.Label5.Text
                Info_Activity.remark = Dev
                Dim oldAddress As String = ""
                Dim newAddress As String = ""
                Call AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, oldAddress, newAddress)
        End Select

    End Sub
    ''' <summary>
    ''' Sends the Cs command carrying the value of NumericUpDown5B_10_4 scaled by 100. Idle and both
    ''' replies all set SetED_state to 63, and either reply re-enables Button5B_10_5.
    ''' </summary>
    Private Sub setED_senspyra()
        Select Case fg_req_ED_set_senspyra
            Case -1
                'richiesta non attiva
                SetED_state = 63 ' reset_senspyra

            Case 0
                fg_req_ED_set_senspyra = 1
                'nessuna azione pending: invio comando
                cntTimeOut = 5 * 60

                ' The decimal value is multiplied by 100 and rounded by Convert.ToInt32 (ties go
                ' to the even integer). So 12.34 becomes '1234', and the command for address 7 is
                ' '<007>Cs;1234'.
                Dim valore As String = Convert.ToInt32(FormImposta_ED.NumericUpDown5B_10_4.Value * 100).ToString
                FormImposta_ED.Label5.Text = StringaTesto(2794)
                'invio il comando di messaggio esteso
                ListBox_SerCmd.Items.Add("<" + String.Format("{0:000}", Convert.ToInt32(IndirizzoSetup)) + ">" + "Cs;" + valore)

                Dim Dev As String = Info_NET(matr, IndirizzoSetup).InstrType + "_" + Info_NET(matr, IndirizzoSetup).MacAddress
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_ED.Label5.Text
                Info_Activity.remark = Dev
                Dim oldAddress As String = ""
                Dim newAddress As String = ""
                Call AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, oldAddress, newAddress)


            ' Same 300-call countdown as the other handlers: at 1 the flag returns to 0 and the
            ' command is queued again.
            Case 1
                If cntTimeOut > 0 Then
                    cntTimeOut = cntTimeOut - 1


                    If cntTimeOut = 1 Then
                        fg_req_ED_set_senspyra = 0 ' reset della richiesta
                    End If

                End If


            Case 2
                'messaggio ricevuto, verificare l'esito                
                fg_req_ED_set_senspyra = -1 ' reset della richiesta

                'pagina successiva 
                SetED_state = 63

                cntTimeOut = 5 * 60
                FormImposta_ED.Label5.Text = StringaTesto(2795)
                FormImposta_ED.Button5B_10_5.Enabled = True
                ' The value is read from the control again at reply time. The remark therefore
                ' shows what the control holds now, appended to the device id as ': 1234'.
                Dim valore As String = Convert.ToInt32(FormImposta_ED.NumericUpDown5B_10_4.Value * 100).ToString
                Dim Dev As String = Info_NET(matr, IndirizzoSetup).InstrType + "_" + Info_NET(matr, IndirizzoSetup).MacAddress + ": " + valore
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_ED.Label5.Text
                Info_Activity.remark = Dev
                Dim oldAddress As String = ""
                Dim newAddress As String = ""
                Call AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, oldAddress, newAddress)
            ' The error entry logs the device id without the value.
            Case 3
                'messaggio errore
                fg_req_ED_set_senspyra = -1 ' reset della richiesta

                'pagina successiva 
                SetED_state = 63

                cntTimeOut = 5 * 60
                FormImposta_ED.Label5.Text = StringaTesto(2796)
                FormImposta_ED.Button5B_10_5.Enabled = True
                Dim Dev As String = Info_NET(matr, IndirizzoSetup).InstrType + "_" + Info_NET(matr, IndirizzoSetup).MacAddress
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_ED.Label5.Text
                Info_Activity.remark = Dev
                Dim oldAddress As String = ""
                Dim newAddress As String = ""
                Call AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, oldAddress, newAddress)
        End Select

    End Sub


    ''' <summary>
    ''' Sends the SN command that sets the device's Modbus membership and the recovery-data option,
    ''' and records old and new settings in the audit trail. Every branch sets SetED_state to 64.
    ''' There is no waiting branch, so a call with the flag at 1 does nothing and cntTimeOut is
    ''' never counted down here.
    ''' </summary>
    Private Sub setED_recovery_data()

        Select Case fg_req_ED_recovery_data

            Case -1
                'richiesta non attiva
                SetED_state = 64

            Case 0
                fg_req_ED_recovery_data = 1
                'nessuna azione pending: invio comando
                cntTimeOut = 5 * 60
                FormImposta_ED.Label5.Text = StringaTesto(3498)
                'invio il comando di messaggio esteso
                Dim modbus As String = FormImposta_ED.comboBox2B_1.Text
                ' The current AddrID is kept in the oldaddress member and is also the id placed in
                ' the command.
                oldaddress = Info_NET(matr, IndirizzoSetup).AddrID
                Dim msgcmd As String = ""
                ' The command is Addr_AP, 'SN;', AddrID and the Modbus text from comboBox2B_1. It
                ' then gets a 1 or 0 for RadioButton2B_4 and a 1 or 0 for CheckBox2B_1. With
                ' AddrID '12', combo '3', the radio checked and the box clear, it ends in
                ' 'SN;12;3;1;0'.
                msgcmd = Addr_AP + "SN;" + Info_NET(matr, IndirizzoSetup).AddrID + ";" + modbus

                ' new_data is built from the captions of the chosen controls rather than the 1/0
                ' flags.
                If FormImposta_ED.RadioButton2B_4.Checked Then
                    msgcmd += ";1"
                    Info_Activity.new_data = FormImposta_ED.RadioButton2B_4.Text
                Else
                    msgcmd += ";0"
                    Info_Activity.new_data = FormImposta_ED.RadioButton2B_5.Text
                End If

                ' The checkbox caption joins new_data only when the box is both checked and
                ' visible; the command flag ignores visibility.
                If FormImposta_ED.CheckBox2B_1.Checked Then
                    msgcmd += ";1"
                    If FormImposta_ED.CheckBox2B_1.Visible Then
                        Info_Activity.new_data += ";" + FormImposta_ED.CheckBox2B_1.Text
                    End If
                Else
                    msgcmd += ";0"
                End If

                ListBox_SerCmd.Items.Add(msgcmd)

                ' old_data mirrors new_data from the stored device info: memberModbus '1' or '0'
                ' picks the matching radio caption. Any other value leaves old_data as it was from
                ' an earlier use of Info_Activity.
                Select Case Info_NET(matr, IndirizzoSetup).memberModbus

                    Case "1"
                        Info_Activity.old_data = FormImposta_ED.RadioButton2B_4.Text

                    Case "0"
                        Info_Activity.old_data = FormImposta_ED.RadioButton2B_5.Text

                End Select
                ' recoveryData '1' appends the checkbox caption to old_data, but only while the
                ' box is visible, matching how new_data was built.
                If FormImposta_ED.CheckBox2B_1.Visible Then
                    Select Case Info_NET(matr, IndirizzoSetup).recoveryData

                        Case "1"
                            Info_Activity.old_data += ";" + FormImposta_ED.CheckBox2B_1.Text

                    End Select

                End If
                Info_Activity.dateActivity = Now
                ' Unlike the other handlers, the category joins the form title and the checkbox
                ' caption, and the status text goes into the remark.
                Info_Activity.category = FormImposta_ED.Text + "/" + FormImposta_ED.CheckBox2B_1.Text
                Info_Activity.remark = FormImposta_ED.Label5.Text

                Call AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)


            Case 2
                'messaggio ricevuto, verificare l'esito                
                fg_req_ED_recovery_data = -1 ' reset della richiesta


                'pagina successiva 
                SetED_state = 64

                ' codiceUscita '7' or '8' counts as success and hides the warning picture; any
                ' other code is treated as a failure.
                Select Case codiceUscita

                    Case "7", "8"

                        FormImposta_ED.Label5.Text = StringaTesto(3499)
                        FormImposta_ED.PictureBox2B_5W.Visible = False
                        Info_Activity.dateActivity = Now
                        Info_Activity.category = FormImposta_ED.Text + "/" + FormImposta_ED.GroupBox2B_2.Text
                        Info_Activity.remark = FormImposta_ED.Label5.Text
                        Call AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                    Case Else

                        ' On failure the warning picture replaces the normal one and
                        ' fg_modifyvalue_ED_error is raised. new_data is overwritten with
                        ' old_data, so the audit row records the setting as unchanged.
                        FormImposta_ED.Label5.Text = StringaTesto(3500)
                        FormImposta_ED.PictureBox2B_5W.Visible = True
                        FormImposta_ED.PictureBox2B_5.Visible = False
                        fg_modifyvalue_ED_error = True
                        Info_Activity.dateActivity = Now
                        Info_Activity.category = FormImposta_ED.Text + "/" + FormImposta_ED.GroupBox2B_2.Text
                        Info_Activity.remark = FormImposta_ED.Label5.Text
                        Info_Activity.new_data = Info_Activity.old_data
                        Call AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                End Select
                Exit Select
            ' An error reply takes the same path as a rejected exit code, without checking
            ' codiceUscita.
            Case 3
                'messaggio errore
                fg_req_ED_recovery_data = -1 ' reset della richiesta
                'pagina successiva 
                SetED_state = 64
                FormImposta_ED.Label5.Text = StringaTesto(3500)
                FormImposta_ED.PictureBox2B_5W.Visible = True
                FormImposta_ED.PictureBox2B_5.Visible = False
                fg_modifyvalue_ED_error = True
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_ED.Text + "/" + FormImposta_ED.GroupBox2B_2.Text
                Info_Activity.remark = FormImposta_ED.Label5.Text
                Info_Activity.new_data = Info_Activity.old_data
                Call AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)


        End Select

    End Sub

    ''' <summary>
    ''' Sends the D8 command listing the channel numbers currently in ListBox3. There is no waiting
    ''' branch, so while the flag is 1 a call changes nothing. Every branch leaves SetED_state at
    ''' 65.
    ''' </summary>
    Private Sub setED_modify_channel_meas()

        Select Case fg_modify_channel_meas
            Case -1
                'richiesta non attiva
                SetED_state = 65 'Modify_channel_meas (gestione misure per canale)

            Case 0
                fg_modify_channel_meas = 1
                'nessuna azione pending: invio comando
                cntTimeOut = 5 * 60
                FormImposta_ED.Label5.Text = StringaTesto(3504)
                'invio il comando di messaggio esteso
                Dim msgcmd As String = ""
                Dim i As Integer
                Dim msg_set As String
                If FormImposta_ED.ListBox3.Items.Count > 0 Then
                    For i = 0 To FormImposta_ED.ListBox3.Items.Count - 1
                        ' Each item must hold '[' before its first ']'. The text before that ']'
                        ' is split on '[', and the second piece is the channel number, so '[12]
                        ' Pressure' yields 12. An item without '[' leaves mychnum with one element
                        ' and mychnum(1) out of range. A non-numeric number, or one beyond Int16,
                        ' makes Convert.ToInt16 throw.
                        Dim miaStringa() As String = FormImposta_ED.ListBox3.Items.Item(i).ToString.Split("]"c)
                        Dim mychnum As String() = miaStringa(0).Split("["c)
                        Dim ch_num As Integer = Convert.ToInt16(mychnum(1).Trim)
                        msgcmd += ch_num.ToString
                        ' Semicolons go only between numbers. Items '[3] a' and '[12] b' give
                        ' '3;12' and the command '<007>D8;3;12'; an empty list gives '<007>D8;'.
                        If i < FormImposta_ED.ListBox3.Items.Count - 1 Then
                            msgcmd += ";"
                        End If
                    Next
                End If
                msg_set = "<" + String.Format("{0:000}", Convert.ToInt32(IndirizzoSetup)) + ">" + "D8" + ";" + msgcmd

                ListBox_SerCmd.Items.Add(msg_set)

                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_ED.Label5.Text
                Info_Activity.remark = ""
                Dim oldAddress As String = ""
                Dim newAddress As String = ""
                Call AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, oldAddress, newAddress)


            ' The success entry uses the status text as category and leaves the remark empty, so
            ' no device id is logged for this command.
            Case 2
                'messaggio ricevuto, verificare l'esito                
                fg_modify_channel_meas = -1 ' reset della richiesta

                'pagina successiva 
                SetED_state = 65

                FormImposta_ED.Label5.Text = StringaTesto(3505)
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_ED.Label5.Text
                Info_Activity.remark = ""
                Dim oldAddress As String = ""
                Dim newAddress As String = ""
                Call AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, oldAddress, newAddress)


            ' Flag values 3, 4 and 5 all count as errors. Unlike success, they write no audit
            ' entry and leave cntTimeOut untouched.
            Case 3, 4, 5
                'messaggio errore
                fg_modify_channel_meas = -1 ' reset della richiesta
                SetED_state = 65
                FormImposta_ED.Label5.Text = StringaTesto(3507)

        End Select

    End Sub


    ''' <summary>
    ''' Sends the SAE command with three values from NumericUpDown5B_8_1 to 5B_8_3, each scaled by
    ''' 1000. All branches set SetED_state to 66, and the audit remark holds only the instrument
    ''' type.
    ''' </summary>
    Private Sub setED_act_energy()


        Select Case fg_req_ED_act_energy
            Case -1
                'richiesta non attiva
                SetED_state = 66 ' Attivazione batteria

            Case 0
                fg_req_ED_act_energy = 1
                'nessuna azione pending: invio comando
                cntTimeOut = 5 * 60
                FormImposta_ED.Label5.Text = StringaTesto(3545)


                ' Convert.ToUInt64 rounds each scaled decimal to a whole number and throws
                ' OverflowException if the result is below zero. So 1.5 becomes '1500', and the
                ' command is Addr_AP followed by 'SAE;' and the three numbers joined by
                ' semicolons.
                Dim valPresaE As String = Convert.ToUInt64(FormImposta_ED.NumericUpDown5B_8_1.Value * 1000).ToString
                Dim valPresaZ As String = Convert.ToUInt64(FormImposta_ED.NumericUpDown5B_8_2.Value * 1000).ToString
                Dim valCaricaAcc As String = Convert.ToUInt64(FormImposta_ED.NumericUpDown5B_8_3.Value * 1000).ToString


                'invio il comando di messaggio esteso
                ListBox_SerCmd.Items.Add(Addr_AP + "SAE;" + valPresaE + ";" + valPresaZ + ";" + valCaricaAcc)

                Dim Dev As String = Info_NET(matr, IndirizzoSetup).InstrType
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_ED.Label5.Text
                Info_Activity.remark = Dev
                Dim oldAddress As String = ""
                Dim newAddress As String = ""
                Call AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, oldAddress, newAddress)

            ' Same countdown as elsewhere: once cntTimeOut reaches 1 the flag returns to 0 and the
            ' SAE command is sent again.
            Case 1
                If cntTimeOut > 0 Then
                    cntTimeOut = cntTimeOut - 1


                    If cntTimeOut = 1 Then
                        fg_req_ED_act_energy = 0 ' reset della richiesta
                    End If

                End If


            ' Success shows text 3546 and error shows 3547; both reload cntTimeOut and log the
            ' instrument type.
            Case 2
                'messaggio ricevuto, verificare l'esito                
                fg_req_ED_act_energy = -1 ' reset della richiesta

                'pagina successiva 
                SetED_state = 66
                cntTimeOut = 5 * 60
                FormImposta_ED.Label5.Text = StringaTesto(3546)
                Dim Dev As String = Info_NET(matr, IndirizzoSetup).InstrType
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_ED.Label5.Text
                Info_Activity.remark = Dev
                Dim oldAddress As String = ""
                Dim newAddress As String = ""
                Call AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, oldAddress, newAddress)
            Case 3
                'messaggio errore
                fg_req_ED_act_energy = -1 ' reset della richiesta

                'pagina successiva 
                SetED_state = 66
                cntTimeOut = 5 * 60
                FormImposta_ED.Label5.Text = StringaTesto(3547)
                Dim Dev As String = Info_NET(matr, IndirizzoSetup).InstrType
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_ED.Label5.Text
                Info_Activity.remark = Dev
                Dim oldAddress As String = ""
                Dim newAddress As String = ""
                Call AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, oldAddress, newAddress)
        End Select

    End Sub



    ''' <summary>
    ''' Sends the ci command with a 0/1 choice and a numeric setting. It is driven by
    ''' fg_CAL_delta_time_percent, and every branch sets SetED_state to 67.
    ''' </summary>
    Private Sub setED_dflt_status()


        Select Case fg_CAL_delta_time_percent
            Case -1
                'richiesta non attiva
                SetED_state = 67

            Case 0
                fg_CAL_delta_time_percent = 1
                'nessuna azione pending: invio comando
                cntTimeOut = 5 * 60
                FormImposta_ED.Label5.Text = StringaTesto(3568)

                ' valore is '1' only when RadioButton5B_9_2 is checked; any other state of the
                ' radio group sends '0'.
                Dim valore As String = "0"
                If FormImposta_ED.RadioButton5B_9_2.Checked Then
                    valore = "1"
                End If

                ' The number is sent unscaled through Decimal.ToString, which uses the current
                ' culture's decimal separator. A whole value of 5 with the radio checked gives
                ' Addr_AP followed by 'ci;1;5'.
                Dim valore1 As String = FormImposta_ED.NumericUpDown5B_9_1.Value.ToString

                'invio il comando di messaggio esteso
                ListBox_SerCmd.Items.Add(Addr_AP + "ci;" + valore + ";" + valore1)

                Dim Dev As String = Info_NET(matr, IndirizzoSetup).InstrType
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_ED.Label5.Text
                Info_Activity.remark = Dev
                Dim oldAddress As String = ""
                Dim newAddress As String = ""
                Call AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, oldAddress, newAddress)

            ' Same 300-call countdown as the other handlers: at 1 the flag returns to 0 and the ci
            ' command is queued again.
            Case 1
                If cntTimeOut > 0 Then
                    cntTimeOut = cntTimeOut - 1


                    If cntTimeOut = 1 Then
                        fg_CAL_delta_time_percent = 0 ' reset della richiesta
                    End If

                End If


            ' Success shows text 3570 and error shows 3569. Both reset the flag to -1, reload
            ' cntTimeOut and log the instrument type as remark.
            Case 2
                'messaggio ricevuto, verificare l'esito                
                fg_CAL_delta_time_percent = -1 ' reset della richiesta

                'pagina successiva 
                SetED_state = 67

                cntTimeOut = 5 * 60
                FormImposta_ED.Label5.Text = StringaTesto(3570)
                Dim Dev As String = Info_NET(matr, IndirizzoSetup).InstrType
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_ED.Label5.Text
                Info_Activity.remark = Dev
                Dim oldAddress As String = ""
                Dim newAddress As String = ""
                Call AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, oldAddress, newAddress)
            Case 3
                'messaggio errore
                fg_CAL_delta_time_percent = -1 ' reset della richiesta

                'pagina successiva 
                SetED_state = 67

                cntTimeOut = 5 * 60
                FormImposta_ED.Label5.Text = StringaTesto(3569)
                Dim Dev As String = Info_NET(matr, IndirizzoSetup).InstrType
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_ED.Label5.Text
                Info_Activity.remark = Dev
                Dim oldAddress As String = ""
                Dim newAddress As String = ""
                Call AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, oldAddress, newAddress)
        End Select

    End Sub

#End Region

End Class
