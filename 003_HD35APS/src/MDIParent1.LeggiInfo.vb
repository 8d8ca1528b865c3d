' Runs step-by-step state machines on the main form that read or write settings of the access
' point by queuing text commands, each prefixed with addr_AP, into ListBox_SerCmd. Each step
' method is a Select Case on a shared state integer, and each call does at most one step; -1 means
' idle. A state that sends a command then waits until the reply handling (RispostaAllarmi for the
' alarm reads) moves the integer on. The write sequences hand over by setting SetNET_state to the
' next step (7, 8 or 9), report progress in FormImposta_NET and record each outcome with
' AuditTrail.AddTo_AuditTrail_MySQL.
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports System.Security.AccessControl

Imports System.Data.OleDb
Imports System.Runtime.ExceptionServices


Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sends the read commands for states 0 to 37, one command per state and only once per state.
    ''' In this method, only states 26 and 37 change statoLeggiInfoAPW. In every other state, the
    ''' reply processing must clear fgLeggiInfoAPW_inviato and advance the state, or the sequence
    ''' stays where it is.
    ''' </summary>
    Private Sub LeggiInfoAPW()

        Select Case statoLeggiInfoAPW
            ' Idle: nothing is read until the state is set to 0.
            Case -1

            Case 0
                ' The flag stops the same request from being queued again on every call while the
                ' reply is pending.
                If fgLeggiInfoAPW_inviato = False Then
                    fgLeggiInfoAPW_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GGRETEMAIL")
                End If

            Case 1
                If fgLeggiInfoAPW_inviato = False Then
                    fgLeggiInfoAPW_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GGSMTPUSER")
                End If

            Case 2
                If fgLeggiInfoAPW_inviato = False Then
                    fgLeggiInfoAPW_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GGSMTPPSW")
                End If

            Case 3
                If fgLeggiInfoAPW_inviato = False Then
                    fgLeggiInfoAPW_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GGSMTPSERVER")
                End If

            Case 4
                If fgLeggiInfoAPW_inviato = False Then
                    fgLeggiInfoAPW_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GGSMTPPORT")
                End If


            Case 5
                If fgLeggiInfoAPW_inviato = False Then
                    fgLeggiInfoAPW_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GGSMTPCFG")
                End If

            Case 6
                If fgLeggiInfoAPW_inviato = False Then
                    fgLeggiInfoAPW_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GGFTPSERVER")
                End If

            Case 7
                If fgLeggiInfoAPW_inviato = False Then
                    fgLeggiInfoAPW_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GGFTPUSER")
                End If

            Case 8
                If fgLeggiInfoAPW_inviato = False Then
                    fgLeggiInfoAPW_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GGFTPPSW")
                End If

            Case 9
                If fgLeggiInfoAPW_inviato = False Then
                    fgLeggiInfoAPW_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GGFTPFILEDEST")
                End If

            Case 10
                If fgLeggiInfoAPW_inviato = False Then
                    fgLeggiInfoAPW_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GGFTPPORT")
                End If

            Case 11
                If fgLeggiInfoAPW_inviato = False Then
                    fgLeggiInfoAPW_inviato = True
                    ' The same command with indices 0 to 3 reads four separate entries, one state
                    ' each.
                    ListBox_SerCmd.Items.Add(addr_AP & "GGEMAIL;0")
                End If

            Case 12
                If fgLeggiInfoAPW_inviato = False Then
                    fgLeggiInfoAPW_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GGEMAIL;1")
                End If

            Case 13
                If fgLeggiInfoAPW_inviato = False Then
                    fgLeggiInfoAPW_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GGEMAIL;2")
                End If

            Case 14
                If fgLeggiInfoAPW_inviato = False Then
                    fgLeggiInfoAPW_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GGEMAIL;3")
                End If

            Case 15
                If fgLeggiInfoAPW_inviato = False Then
                    fgLeggiInfoAPW_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GGLA")
                End If

            Case 16
                If fgLeggiInfoAPW_inviato = False Then
                    fgLeggiInfoAPW_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GGFP")
                End If

            Case 17
                If fgLeggiInfoAPW_inviato = False Then
                    fgLeggiInfoAPW_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "BP")
                End If

            Case 18
                If fgLeggiInfoAPW_inviato = False Then
                    fgLeggiInfoAPW_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GMA")
                End If

            Case 19
                If fgLeggiInfoAPW_inviato = False Then
                    fgLeggiInfoAPW_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GW1")
                End If

            Case 20
                If fgLeggiInfoAPW_inviato = False Then
                    fgLeggiInfoAPW_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "JR")
                End If

            Case 21
                If fgLeggiInfoAPW_inviato = False Then
                    fgLeggiInfoAPW_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GPWM")
                End If

            Case 22
                If fgLeggiInfoAPW_inviato = False Then
                    fgLeggiInfoAPW_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GWMAA")
                End If

            Case 23
                If fgLeggiInfoAPW_inviato = False Then
                    fgLeggiInfoAPW_inviato = True
                    ' The stored list is emptied before it is requested, so the value for this
                    ' unit starts empty and is not left over from an earlier read.
                    Info_AP(matr).Modbus_elencoIP = ""
                    ListBox_SerCmd.Items.Add(addr_AP & "BMA")
                End If

            Case 24
                If fgLeggiInfoAPW_inviato = False Then
                    fgLeggiInfoAPW_inviato = True
                    ' Emptied for the same reason as the list above, before BMP is requested.
                    Info_AP(matr).Modbus_prioritariIP = ""
                    ListBox_SerCmd.Items.Add(addr_AP & "BMP")
                End If

            Case 25
                If fgLeggiInfoAPW_inviato = False Then
                    fgLeggiInfoAPW_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GWIP")
                End If

            Case 26
                ' State 26 queues nothing. It only re-arms the flag and jumps to 27, so the call
                ' after arriving here sends GWN.
                fgLeggiInfoAPW_inviato = False
                statoLeggiInfoAPW = 27

            Case 27
                If fgLeggiInfoAPW_inviato = False Then
                    fgLeggiInfoAPW_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GWN")
                End If

            Case 28
                If fgLeggiInfoAPW_inviato = False Then
                    fgLeggiInfoAPW_inviato = True
                    ' Fresh lists are created before the request, so discovery results from an
                    ' earlier read are discarded.
                    Info_AP(matr).APW_info_discovery = New List(Of String)
                    Info_AP(matr).APW_info_discovery_ssid = New List(Of String)
                    ListBox_SerCmd.Items.Add(addr_AP & "GWR-RP20")
                End If

            Case 29
                If fgLeggiInfoAPW_inviato = False Then
                    fgLeggiInfoAPW_inviato = True
                    ' The Wi-Fi status fields go back to empty strings and an RSSI of 0 before the
                    ' request, so a missing answer shows as blank rather than as the old values.
                    Info_AP(matr).APW_wifi_ssid = ""
                    Info_AP(matr).APW_wifi_security_type = ""
                    Info_AP(matr).APW_wifi_connection_status = ""
                    Info_AP(matr).APW_wifi_rssi = 0
                    ListBox_SerCmd.Items.Add(addr_AP & "GW-!RP10;")
                End If

            Case 30
                If fgLeggiInfoAPW_inviato = False Then
                    fgLeggiInfoAPW_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GWS")
                End If

            Case 31
                If fgLeggiInfoAPW_inviato = False Then
                    fgLeggiInfoAPW_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GWTLSP")
                End If

            Case 32
                If fgLeggiInfoAPW_inviato = False Then
                    fgLeggiInfoAPW_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GURL")
                End If

            Case 33
                If fgLeggiInfoAPW_inviato = False Then
                    fgLeggiInfoAPW_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GGHP")
                End If

            Case 34
                If fgLeggiInfoAPW_inviato = False Then
                    fgLeggiInfoAPW_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GGsWSERVER")
                End If

            Case 35
                If fgLeggiInfoAPW_inviato = False Then
                    fgLeggiInfoAPW_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GGsP")
                End If

            Case 36
                If fgLeggiInfoAPW_inviato = False Then
                    fgLeggiInfoAPW_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GGEP")
                End If

            Case 37
                ' End of the sequence: the state and fg_leggiInfoAPW both return to idle before
                ' AggiornaImpostaAPW runs once with the values collected.
                statoLeggiInfoAPW = -1
                fg_leggiInfoAPW = False
                AggiornaImpostaAPW()

        End Select

    End Sub

    Private Sub LeggiInfoNET()

    End Sub

    Private Sub ScriviInfoAL()

    End Sub
    Private Sub ClearInfo_NET_Alarm()
        ' Clears the 8 low and 8 high alarm flags of channels 0 to 35 for units 0 to 255 of the
        ' current matr, which is 256 × 36 channel entries.
        For i As Integer = 0 To 255
            For j As Integer = 0 To 35
                Info_NET(matr, i).ch_vect(j).L_Al0 = False
                Info_NET(matr, i).ch_vect(j).L_Al1 = False
                Info_NET(matr, i).ch_vect(j).L_Al2 = False
                Info_NET(matr, i).ch_vect(j).L_Al3 = False
                Info_NET(matr, i).ch_vect(j).L_Al4 = False
                Info_NET(matr, i).ch_vect(j).L_Al5 = False
                Info_NET(matr, i).ch_vect(j).L_Al6 = False
                Info_NET(matr, i).ch_vect(j).L_Al7 = False
                Info_NET(matr, i).ch_vect(j).H_Al0 = False
                Info_NET(matr, i).ch_vect(j).H_Al1 = False
                Info_NET(matr, i).ch_vect(j).H_Al2 = False
                Info_NET(matr, i).ch_vect(j).H_Al3 = False
                Info_NET(matr, i).ch_vect(j).H_Al4 = False
                Info_NET(matr, i).ch_vect(j).H_Al5 = False
                Info_NET(matr, i).ch_vect(j).H_Al6 = False
                Info_NET(matr, i).ch_vect(j).H_Al7 = False

            Next
        Next

    End Sub
    Private Sub ClearInfo_NET_User()

    End Sub
    ''' <summary>
    ''' State 0 prepares the form and reads the data. State 1 has no case, and states 2 and 3 both
    ''' restore the default cursor and return to -1.
    ''' </summary>
    Private Sub Leggi_USER()
        Select Case fg_leggiInfo_SetupUser
            Case -1

            Case 0
                fg_leggiInfo_SetupUser = 1

                ClearInfo_NET_User()

                FormSetup_User.CaricaLabel()

                ' leggiDataBaseUSER sets the state to 2, overwriting the 1 set above, so the next
                ' call goes straight to the finishing case.
                leggiDataBaseUSER()

            Case 2
                fg_leggiInfo_SetupUser = -1
                FormSetup_User.Cursor = System.Windows.Forms.Cursors.Default

            Case 3
                fg_leggiInfo_SetupUser = -1
                FormSetup_User.Cursor = System.Windows.Forms.Cursors.Default
        End Select

    End Sub

    Private Sub leggiDataBaseUSER()

        fg_leggiInfo_SetupUser = 2

    End Sub

    ''' <summary>
    ''' Reads the alarm setup in three requests: BO, then BI;255, then BH;255. The odd states 1, 3
    ''' and 5 do nothing and wait for the reply (RispostaAllarmi) to move them on.
    ''' </summary>
    Private Sub Leggi_AL_In_Out()
        Dim i As Integer

        Select Case fg_leggiInfo_SetupAlarm
            Case -1

            Case 0
                ' The flags are cleared first, so only what the BO, BI and BH replies report ends
                ' up set.
                ClearInfo_NET_Alarm()

                FormSetup_Alarm.CaricaLabel()

                ListBox_SerCmd.Items.Add(addr_AP & "BO")
                fg_leggiInfo_SetupAlarm = 1

            ' VB cases never fall through, so the empty Case 1 keeps state 1 from running the code
            ' of Case 2.
            Case 1
            Case 2
                ' The radio alarm flags of units 0 to 254 are reset before BI;255 is sent, so its
                ' replies rebuild them from a clean slate.
                For i = 0 To 254
                    Info_NET(matr, i).RF_Al0 = False
                    Info_NET(matr, i).RF_Al1 = False
                    Info_NET(matr, i).RF_Al2 = False
                    Info_NET(matr, i).RF_Al3 = False
                    Info_NET(matr, i).RF_Al4 = False
                    Info_NET(matr, i).RF_Al5 = False
                    Info_NET(matr, i).RF_Al6 = False
                    Info_NET(matr, i).RF_Al7 = False
                Next

                ListBox_SerCmd.Items.Add(addr_AP & "BI;255")
                fg_leggiInfo_SetupAlarm = 3

            Case 3
            Case 4
                ListBox_SerCmd.Items.Add(addr_AP & "BH;255")
                fg_leggiInfo_SetupAlarm = 5

            Case 5
            Case 6
                ' Runs only after all three replies have moved the state to 6. The tree images are
                ' refreshed once and the read goes idle.
                FormSetup_Alarm.SetImageTreeView()
                fg_leggiInfo_SetupAlarm = -1

        End Select

    End Sub

    ''' <summary>
    ''' The replies of the alarm setup (ParseRiga hands them on). Each read answers one line an alarm,
    ''' 0 to 7, with the fields of the set command that writes it, and the line of alarm 7 (or a
    ''' refusal) ends the read's step: BO;alarm;outputs as DAO sends them (relay;device, or a notice
    ''' 3 to 6 and an empty field) fills the alarm's output tree, BI;alarm;(device;measure;mask)...
    ''' the input flags, BH;alarm;(device;radio;battery)... only ends its step. The reply to DAB,
    ''' DAF, DAC or DAO ends the step of ImpostazioniAL_In_Out that sent it (2 done, 3 refused).
    ''' </summary>
    Private Sub RispostaAllarmi(ByVal cmd As String, ByVal f() As String, ByVal esito As Integer)
        ' A DA reply is only taken as the outcome if ImpostazioniAL_In_Out is waiting in state 1.
        ' Its esito is copied in, and the method returns before the read states below are touched.
        If cmd.StartsWith("DA") Then
            If SetAL_In_Out_state = 1 Then SetAL_In_Out_state = esito
            Exit Sub
        End If
        ' Maps the reply to the state that waits for it: BO to 1, BI to 3, and any other command
        ' to 5. For example, an accepted BI line for alarm 7 moves the state from 3 to 4.
        Dim passo As Integer = If(cmd = "BO", 1, If(cmd = "BI", 3, 5))
        ' A refusal skips the parsing and goes straight to advancing the step, so one refused read
        ' does not stall the sequence.
        If esito = 2 Then
            ' f(1) holds the alarm number. CInt throws if the field is not numeric.
            Dim al As Integer = CInt(f(1))
            If cmd = "BO" Then
                Dim i As Integer = 2
                ' Walks the fields from index 2. A pair of non-empty fields is taken as
                ' relay;device and consumes two fields; a lone field is taken as a notice with
                ' device 0. Example: f = {"BO","3","2","17","5",""} gives (3,17,2) for the pair
                ' "2","17" and (3,0,5) for the lone "5", then skips the empty field.
                While i < f.Length
                    If i + 1 < f.Length AndAlso f(i) <> "" AndAlso f(i + 1) <> "" Then
                        Inserisci_OutputAllarme_NET(al, CInt(f(i + 1)), CInt(f(i)))
                        i += 1
                    ElseIf f(i) <> "" AndAlso f(i) <> "0" Then   ' "0;" is an alarm with no output
                        Inserisci_OutputAllarme_NET(al, 0, CInt(f(i)))
                    End If
                    i += 1
                End While
            ElseIf cmd = "BI" Then
                ' Takes triples from index 2. The upper bound Length-3 guarantees that f(i+2)
                ' exists. For example, 8 fields give i = 2 and 5, which is two triples, and any
                ' incomplete trailing triple is ignored.
                For i As Integer = 2 To f.Length - 3 Step 3
                    Inserisci_InputAllarme_NET(CInt(f(i)), CInt(f(i + 1)), al, CInt(f(i + 2)))
                Next
            End If
            ' Alarms 0 to 6 return here without touching the state. Only alarm 7's line, or a
            ' refusal, ends the step.
            If al < 7 Then Exit Sub
        End If
        ' The state only moves if it is still waiting for this command, so a late or repeated
        ' reply in another state is ignored.
        If fg_leggiInfo_SetupAlarm = passo Then fg_leggiInfo_SetupAlarm = passo + 1
    End Sub

    ''' <summary>
    ''' Writes the network file: state 0 sends DNT and waits in 1, state 2 starts the XMODEM
    ''' transfer and waits in 4 or 5, state 3 ends with message 2747, and state 6 ends after
    ''' reconnecting. Each end returns to -1 and sets SetNET_state to 7.
    ''' </summary>
    Private Sub ScriviNetFileAP()

        With FormImposta_NET

            Select Case fg_scriviNetFileAP
                Case -1
                    ' While idle, every call keeps handing control to step 7 of the network setup.
                    SetNET_state = 7

                Case 0
                    FormImposta_NET.Cursor = System.Windows.Forms.Cursors.WaitCursor
                    fg_scriviNetFileAP = 1

                    ' The command carries the text of TextBox5B_2 as typed, without checking.
                    ListBox_SerCmd.Items.Add(addr_AP & "DNT;" & FormImposta_NET.TextBox5B_2.Text)

                    FormImposta_NET.RichTextBox5B_1.Text = StringaTesto(2746)
                    FormImposta_NET.RichTextBox5B_1.Refresh()

                    ' The audit entry uses the form title and section label as its category. Old
                    ' and new data are "-" because no single value changes.
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label5B.Text
                    Info_Activity.remark = StringaTesto(2746)
                    Info_Activity.old_data = "-"
                    Info_Activity.new_data = "-"
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 1

                Case 2
                    ' The state is moved to 4 before TransmitXmodem is called, so a later call
                    ' cannot start the transfer a second time.
                    fg_scriviNetFileAP = 4
                    TransmitXmodem()
                Case 3
                    FormImposta_NET.Cursor = System.Windows.Forms.Cursors.Default
                    FormImposta_NET.RichTextBox5B_1.Text &= vbCrLf & StringaTesto(2747)
                    FormImposta_NET.RichTextBox5B_1.Refresh()

                    fg_scriviNetFileAP = -1
                    SetNET_state = 7

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label5B.Text
                    Info_Activity.remark = StringaTesto(2747)
                    Info_Activity.old_data = "-"
                    Info_Activity.new_data = "-"
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 4
                Case 5
                Case 6
                    fg_modifyvalue_net = True

                    FormImposta_NET.RichTextBox5B_1.Text &= vbCrLf & StringaTesto(2940)
                    FormImposta_NET.RichTextBox5B_1.Refresh()

                    FormImposta_NET.Cursor = System.Windows.Forms.Cursors.Default

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label5B.Text
                    Info_Activity.remark = StringaTesto(2940)
                    Info_Activity.old_data = "-"
                    Info_Activity.new_data = "-"
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                    ' Connessione runs twice, first with fg_sostituzione_ap False and then with it
                    ' True. The flag is left True afterwards.
                    fg_sostituzione_ap = False
                    Connessione()
                    fg_sostituzione_ap = True
                    Connessione()

                    fg_scriviNetFileAP = -1
                    SetNET_state = 7
            End Select

        End With


    End Sub

    ''' <summary>
    ''' Sends the join token with SZ and waits in state 1. States 2 and 3 finish with different
    ''' messages and set SetNET_state to 8. The audit entry of state 0 records the old JoinToken
    ''' against the new value.
    ''' </summary>
    Private Sub Set_net_jointoken()

        With FormImposta_NET

            Select Case Variabili.fg_set_net_jointoken
                Case -1

                    SetNET_state = 8

                Case 0
                    Variabili.fg_set_net_jointoken = 1
                    ' cntTimeOut counts calls spent in state 1, not elapsed time.
                    cntTimeOut = 300

                    .Label5.Text = StringaTesto(2762)
                    ListBox_SerCmd.Items.Add(addr_AP & "SZ;" & .NumericUpDown6B_1.Value.ToString)

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label6B.Text & "/" & .Label6B_1.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.old_data = Info_AP(matr).JoinToken
                    Info_Activity.new_data = .NumericUpDown6B_1.Value.ToString
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 1
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    ' Starting from 300, the counter reaches 1 after 299 calls in state 1. The
                    ' state then drops back to 0, which sends SZ again and logs another entry.
                    If cntTimeOut = 1 Then Variabili.fg_set_net_jointoken = 0

                Case 2
                    Variabili.fg_set_net_jointoken = -1
                    SetNET_state = 8

                    ' The timeout counter is reloaded so the next sequence that uses it starts
                    ' from 300.
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(2764)
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label6B.Text & "/" & .Label6B_1.Text
                    Info_Activity.remark = .Label5.Text
                    ' old_data and new_data still hold the values set in state 0, so this entry
                    ' repeats the attempted change with the new message.
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 3
                    Variabili.fg_set_net_jointoken = -1
                    SetNET_state = 8

                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(2763)
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label6B.Text & "/" & .Label6B_1.Text
                    Info_Activity.remark = .Label5.Text
                    ' Copying the old value into new_data makes this entry record that the setting
                    ' did not change.
                    Info_Activity.new_data = Variabili.Info_Activity.old_data
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            End Select

        End With

    End Sub

    ''' <summary>
    ''' Same pattern as Set_net_jointoken for the hop limit, with SH and SetNET_state 9. num_maxhop
    ''' is reset before sending, so only a reply can make it positive. States 3 and 5 end the same
    ''' way, and state 4 has no case.
    ''' </summary>
    Private Sub Set_net_maxhop()

        With FormImposta_NET

            Select Case Variabili.fg_set_net_maxhop
                Case -1
                    SetNET_state = 9

                Case 0
                    Variabili.fg_set_net_maxhop = 1
                    cntTimeOut = 300
                    ' Reset so the message in state 2 reflects only what the reply to this SH
                    ' reports.
                    num_maxhop = 0

                    ListBox_SerCmd.Items.Add(addr_AP & "SH;" & .NumericUpDown6B_2.Value.ToString)
                    .Label5.Text = StringaTesto(2765)

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label6B.Text & "/" & .Label6B_2.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = .NumericUpDown6B_2.Value.ToString
                    Info_Activity.old_data = CStr(Info_AP(matr).HopMax)
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 1
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    ' Retries exactly as for the join token: after 299 calls without a reply, the
                    ' state returns to 0 and SH is sent again.
                    If cntTimeOut = 1 Then Variabili.fg_set_net_maxhop = 0

                Case 2
                    Variabili.fg_set_net_maxhop = -1
                    SetNET_state = 9

                    cntTimeOut = 300
                    ' When the reply has set num_maxhop, message 2767 is shown with each "$"
                    ' replaced by the count. For example, num_maxhop = 3 puts "3" in place of "$".
                    ' Otherwise the plain message 2766 is shown.
                    If num_maxhop > 0 Then
                        Dim a As String
                        a = StringaTesto(2767)

                        a = a.Replace("$", num_maxhop.ToString)
                        .Label5.Text = a
                    Else
                        .Label5.Text = StringaTesto(2766)
                    End If

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label6B.Text & "/" & .Label6B_2.Text
                    Info_Activity.remark = .Label5.Text
                    ' This entry reuses the old and new hop limits recorded in state 0.
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 3
                    Variabili.fg_set_net_maxhop = -1
                    SetNET_state = 9

                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(2768)

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label6B.Text & "/" & .Label6B_2.Text
                    Info_Activity.remark = .Label5.Text
                    ' Setting new_data to old_data records that the hop limit was left unchanged.
                    Info_Activity.new_data = Info_Activity.old_data
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 5
                    ' Handled exactly as state 3: same message, same unchanged-value audit entry,
                    ' same handover to step 9.
                    Variabili.fg_set_net_maxhop = -1
                    SetNET_state = 9

                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(2768)

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label6B.Text & "/" & .Label6B_2.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = Info_Activity.old_data
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            End Select

        End With

    End Sub

End Class
