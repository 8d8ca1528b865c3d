' Runs several steps of a polled, call-by-call exchange with an instrument, plus one helper that
' turns a text duration into seconds. Each setter is called repeatedly and switches on its own
' shared request flag. At 0 it queues a command string in ListBox_SerCmd and arms the shared
' countdown Variabili.cntTimeOut; at 1 it waits and drops back to 0 when the countdown runs out,
' so the command is queued again; at 2 or 3 it records success or error; at -1 it sets
' Variabili.SetHD208_state to a fixed value. Every send, success and error puts a status text in
' Label5 of FormImposta_ED_HD208 and copies that same text into the shared Variabili.Info_Activity
' before the audit call, so the message on screen and the logged category match.
' ConvertiStringaToSecondi stands apart and parses strings shaped like "0 h 1 m 16 s".
Imports System
Imports System.IO.Ports
Imports Microsoft.VisualBasic.FileIO
Imports System.Math
Imports MySql.Data.MySqlClient

Imports DundasWinGauge
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.ComponentModel

Imports ZedGraph
Imports System.Security.Cryptography
Imports System.Web

Imports iTextSharp.text

Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sends the text of TextBox8B_10 to the instrument as data item 9 and follows the reply
    ''' through the shared flag fg_req_ED_ch10_userCode. Nothing in this method sets the flag to 2
    ''' or 3; those values must be written into the shared flag from outside before the success or
    ''' error branch can run.
    ''' </summary>
    Private Sub setHD208_ch10_userCode()
        With FormImposta_ED_HD208
            Select Case Variabili.fg_req_ED_ch10_userCode
                ' Idle or finished: the step only sets the state to 29 and sends nothing, so a
                ' caller that keeps calling while the flag stays at -1 causes no further traffic.
                Case -1
                    Variabili.SetHD208_state = 29
                Case 0
                    ' The countdown is measured in calls to this method, not in time; 300 is the
                    ' number of waiting calls allowed before the command is sent again.
                    Variabili.cntTimeOut = 300
                    ' The flag is moved to 1 before the command is queued, so the next call waits
                    ' instead of queuing a duplicate.
                    Variabili.fg_req_ED_ch10_userCode = 1
                    .Label5.Text = Dizionario.StringaTesto(2250)
                    ' The address is padded to three digits inside angle brackets, so with
                    ' IndirizzoSetup = 7 and a box text of "AB12" the queued line is
                    ' "<007>Dm;9;AB12". The box text is appended as typed, with nothing added to
                    ' escape a ";" inside it.
                    ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">Dm;9;" & .TextBox8B_10.Text)
                    ' Only the send remark carries the value that was sent, as
                    ' "InstrType_MacAddress: text", taken from the Info_NET entry selected by matr
                    ' and IndirizzoSetup; the success and error remarks omit it.
                    Dim cmd_InfoCommand As String = Variabili.Info_NET(Variabili.matr, Variabili.IndirizzoSetup).InstrType & "_" &
                                                            Variabili.Info_NET(Variabili.matr, Variabili.IndirizzoSetup).MacAddress & ": " & .TextBox8B_10.Text
                    ' Info_Activity is one shared record, so every field is overwritten here right
                    ' before the audit call that reads it.
                    Variabili.Info_Activity.dateActivity = Now
                    Variabili.Info_Activity.category = .Label5.Text
                    Variabili.Info_Activity.remark = cmd_InfoCommand

                    Dim cmdSQL_audit_trail As String = ""
                    Dim cmd0 As String = ""
                    ' The last two arguments are passed as fresh empty strings on every call, so
                    ' no value from an earlier audit call is handed back in.
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity,
                                                      Variabili.Info_Activity.computer,
                                                      Variabili.Info_USER.login,
                                                      Variabili.Info_Activity.category,
                                                      Variabili.Info_Activity.remark, cmdSQL_audit_trail, cmd0)

                ' Waiting for the instrument's reply; each call consumes one unit of the
                ' countdown.
                Case 1  'attesa risposta dallo strumento

                    ' The decrement stops at 0, so the counter never goes negative.
                    If Variabili.cntTimeOut > 0 Then Variabili.cntTimeOut -= 1
                    ' Starting from 300, the 299th waiting call brings the counter to 1 and resets
                    ' the flag to 0; the call after that queues the same command again and
                    ' restarts the countdown at 300.
                    If Variabili.cntTimeOut = 1 Then Variabili.fg_req_ED_ch10_userCode = 0

                ' On success the countdown is reset, the state is set to 29 and the flag goes back
                ' to -1, so the next call only repeats the state assignment.
                Case 2                          'comando eseguito con successo
                    Variabili.cntTimeOut = 300
                    Variabili.SetHD208_state = 29
                    Variabili.fg_req_ED_ch10_userCode = -1
                    .Label5.Text = Dizionario.StringaTesto(2251)
                    ' fg_new_command is raised on both success and error, so any code waiting on
                    ' it sees the end of this exchange whatever the outcome.
                    Variabili.fg_new_command = True
                    ' Unlike the send remark, this remark holds only the instrument type and MAC
                    ' address, without the value that was written.
                    Dim cmd_InfoCommand As String = Variabili.Info_NET(Variabili.matr, Variabili.IndirizzoSetup).InstrType & "_" & Variabili.Info_NET(Variabili.matr, Variabili.IndirizzoSetup).MacAddress
                    Variabili.Info_Activity.dateActivity = Now
                    Variabili.Info_Activity.category = .Label5.Text
                    Variabili.Info_Activity.remark = cmd_InfoCommand

                    Dim cmdSQL_audit_trail As String = ""
                    Dim cmd0 As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity,
                                                      Variabili.Info_Activity.computer,
                                                      Variabili.Info_USER.login,
                                                      Variabili.Info_Activity.category,
                                                      Variabili.Info_Activity.remark, cmdSQL_audit_trail, cmd0)

                ' An error leads to the same state, 29, as success; only the status text differs,
                ' so the sequence goes on after a failed write.
                Case 3                          'errore esecuzione comando
                    Variabili.SetHD208_state = 29
                    Variabili.fg_req_ED_ch10_userCode = -1
                    .Label5.Text = Dizionario.StringaTesto(2252)
                    Variabili.fg_new_command = True
                    Dim cmd_InfoCommand As String = Variabili.Info_NET(Variabili.matr, Variabili.IndirizzoSetup).InstrType & "_" & Variabili.Info_NET(Variabili.matr, Variabili.IndirizzoSetup).MacAddress
                    Variabili.Info_Activity.dateActivity = Now
                    Variabili.Info_Activity.category = .Label5.Text
                    Variabili.Info_Activity.remark = cmd_InfoCommand

                    Dim cmdSQL_audit_trail As String = ""
                    Dim cmd0 As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity,
                                                      Variabili.Info_Activity.computer,
                                                      Variabili.Info_USER.login,
                                                      Variabili.Info_Activity.category,
                                                      Variabili.Info_Activity.remark, cmdSQL_audit_trail, cmd0)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Same exchange as the channel 10 step but for TextBox8B_11, sent as data item 10, and driven
    ''' by fg_req_ED_ch11_userCode; every exit sets the state to 30.
    ''' </summary>
    Private Sub setHD208_ch11_userCode()
        With FormImposta_ED_HD208
            Select Case Variabili.fg_req_ED_ch11_userCode
                Case -1
                    Variabili.SetHD208_state = 30
                Case 0
                    Variabili.cntTimeOut = 300
                    Variabili.fg_req_ED_ch11_userCode = 1
                    .Label5.Text = Dizionario.StringaTesto(2250)
                    ' With IndirizzoSetup = 7 and a box text of "XY" this queues "<007>Dm;10;XY";
                    ' the item number is one less than the channel number in the method name.
                    ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">Dm;10;" & .TextBox8B_11.Text)
                    Dim cmd_InfoCommand As String = Variabili.Info_NET(Variabili.matr, Variabili.IndirizzoSetup).InstrType & "_" &
                                                            Variabili.Info_NET(Variabili.matr, Variabili.IndirizzoSetup).MacAddress & ": " & .TextBox8B_11.Text
                    Variabili.Info_Activity.dateActivity = Now
                    Variabili.Info_Activity.category = .Label5.Text
                    Variabili.Info_Activity.remark = cmd_InfoCommand

                    Dim cmdSQL_audit_trail As String = ""
                    Dim cmd0 As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity,
                                                      Variabili.Info_Activity.computer,
                                                      Variabili.Info_USER.login,
                                                      Variabili.Info_Activity.category,
                                                      Variabili.Info_Activity.remark, cmdSQL_audit_trail, cmd0)

                Case 1  'attesa risposta dallo strumento

                    If Variabili.cntTimeOut > 0 Then Variabili.cntTimeOut -= 1
                    ' Same resend rule as the other steps: the flag returns to 0 when the counter
                    ' reaches 1, about 299 waiting calls after the send.
                    If Variabili.cntTimeOut = 1 Then Variabili.fg_req_ED_ch11_userCode = 0

                Case 2                          'comando eseguito con successo
                    Variabili.cntTimeOut = 300
                    ' Success and error both set state 30, the same value the idle branch sets.
                    Variabili.SetHD208_state = 30
                    Variabili.fg_req_ED_ch11_userCode = -1
                    .Label5.Text = Dizionario.StringaTesto(2251)
                    Variabili.fg_new_command = True
                    Dim cmd_InfoCommand As String = Variabili.Info_NET(Variabili.matr, Variabili.IndirizzoSetup).InstrType & "_" & Variabili.Info_NET(Variabili.matr, Variabili.IndirizzoSetup).MacAddress
                    Variabili.Info_Activity.dateActivity = Now
                    Variabili.Info_Activity.category = .Label5.Text
                    Variabili.Info_Activity.remark = cmd_InfoCommand

                    Dim cmdSQL_audit_trail As String = ""
                    Dim cmd0 As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity,
                                                      Variabili.Info_Activity.computer,
                                                      Variabili.Info_USER.login,
                                                      Variabili.Info_Activity.category,
                                                      Variabili.Info_Activity.remark, cmdSQL_audit_trail, cmd0)

                Case 3                          'errore esecuzione comando
                    Variabili.SetHD208_state = 30
                    Variabili.fg_req_ED_ch11_userCode = -1
                    .Label5.Text = Dizionario.StringaTesto(2252)
                    Variabili.fg_new_command = True
                    Dim cmd_InfoCommand As String = Variabili.Info_NET(Variabili.matr, Variabili.IndirizzoSetup).InstrType & "_" & Variabili.Info_NET(Variabili.matr, Variabili.IndirizzoSetup).MacAddress
                    Variabili.Info_Activity.dateActivity = Now
                    Variabili.Info_Activity.category = .Label5.Text
                    Variabili.Info_Activity.remark = cmd_InfoCommand

                    Dim cmdSQL_audit_trail As String = ""
                    Dim cmd0 As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity,
                                                      Variabili.Info_Activity.computer,
                                                      Variabili.Info_USER.login,
                                                      Variabili.Info_Activity.category,
                                                      Variabili.Info_Activity.remark, cmdSQL_audit_trail, cmd0)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Same exchange for TextBox8B_12, sent as data item 11 and driven by fg_req_ED_ch12_userCode;
    ''' every exit sets the state to 31.
    ''' </summary>
    Private Sub setHD208_ch12_userCode()
        With FormImposta_ED_HD208
            Select Case Variabili.fg_req_ED_ch12_userCode
                Case -1
                    Variabili.SetHD208_state = 31
                Case 0
                    Variabili.cntTimeOut = 300
                    Variabili.fg_req_ED_ch12_userCode = 1
                    .Label5.Text = Dizionario.StringaTesto(2250)
                    ' With IndirizzoSetup = 7 and a box text of "Q" this queues "<007>Dm;11;Q".
                    ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">Dm;11;" & .TextBox8B_12.Text)
                    Dim cmd_InfoCommand As String = Variabili.Info_NET(Variabili.matr, Variabili.IndirizzoSetup).InstrType & "_" &
                                                            Variabili.Info_NET(Variabili.matr, Variabili.IndirizzoSetup).MacAddress & ": " & .TextBox8B_12.Text
                    Variabili.Info_Activity.dateActivity = Now
                    Variabili.Info_Activity.category = .Label5.Text
                    Variabili.Info_Activity.remark = cmd_InfoCommand

                    Dim cmdSQL_audit_trail As String = ""
                    Dim cmd0 As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity,
                                                      Variabili.Info_Activity.computer,
                                                      Variabili.Info_USER.login,
                                                      Variabili.Info_Activity.category,
                                                      Variabili.Info_Activity.remark, cmdSQL_audit_trail, cmd0)

                Case 1  'attesa risposta dallo strumento

                    If Variabili.cntTimeOut > 0 Then Variabili.cntTimeOut -= 1
                    If Variabili.cntTimeOut = 1 Then Variabili.fg_req_ED_ch12_userCode = 0

                Case 2                          'comando eseguito con successo
                    Variabili.cntTimeOut = 300
                    ' State 31 is set on success, on error and while idle, so the outcome cannot
                    ' be told apart from this value alone.
                    Variabili.SetHD208_state = 31
                    Variabili.fg_req_ED_ch12_userCode = -1
                    .Label5.Text = Dizionario.StringaTesto(2251)
                    Variabili.fg_new_command = True
                    Dim cmd_InfoCommand As String = Variabili.Info_NET(Variabili.matr, Variabili.IndirizzoSetup).InstrType & "_" & Variabili.Info_NET(Variabili.matr, Variabili.IndirizzoSetup).MacAddress
                    Variabili.Info_Activity.dateActivity = Now
                    Variabili.Info_Activity.category = .Label5.Text
                    Variabili.Info_Activity.remark = cmd_InfoCommand

                    Dim cmdSQL_audit_trail As String = ""
                    Dim cmd0 As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity,
                                                      Variabili.Info_Activity.computer,
                                                      Variabili.Info_USER.login,
                                                      Variabili.Info_Activity.category,
                                                      Variabili.Info_Activity.remark, cmdSQL_audit_trail, cmd0)

                Case 3                          'errore esecuzione comando
                    Variabili.SetHD208_state = 31
                    Variabili.fg_req_ED_ch12_userCode = -1
                    .Label5.Text = Dizionario.StringaTesto(2252)
                    Variabili.fg_new_command = True
                    Dim cmd_InfoCommand As String = Variabili.Info_NET(Variabili.matr, Variabili.IndirizzoSetup).InstrType & "_" & Variabili.Info_NET(Variabili.matr, Variabili.IndirizzoSetup).MacAddress
                    Variabili.Info_Activity.dateActivity = Now
                    Variabili.Info_Activity.category = .Label5.Text
                    Variabili.Info_Activity.remark = cmd_InfoCommand

                    Dim cmdSQL_audit_trail As String = ""
                    Dim cmd0 As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity,
                                                      Variabili.Info_Activity.computer,
                                                      Variabili.Info_USER.login,
                                                      Variabili.Info_Activity.category,
                                                      Variabili.Info_Activity.remark, cmdSQL_audit_trail, cmd0)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Sends the "LE" command for the memory-erase request and follows the reply through
    ''' fg_req_ED_del_memory. Unlike the channel steps, success and error end with state -1 rather
    ''' than a step number, while the idle branch moves to state 36.
    ''' </summary>
    Private Sub setHD208_del_memory()
        ' Local base for the state number; only the idle branch uses it, as 30 + 6 = 36.
        Dim state_startValue As Integer = 30

        With FormImposta_ED_HD208
            Select Case Variabili.fg_req_ED_del_memory
                Case -1
                    Variabili.SetHD208_state = state_startValue + 6
                Case 0
                    Variabili.cntTimeOut = 300
                    Variabili.fg_req_ED_del_memory = 1
                    .Label5.Text = Dizionario.StringaTesto(2487)
                    ' The command has no payload, so with IndirizzoSetup = 7 the queued line is
                    ' exactly "<007>LE".
                    ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">LE")
                    Dim cmd_InfoCommand As String
                    ' The remark identifies only the instrument, because no value is sent with
                    ' this command.
                    cmd_InfoCommand = Variabili.Info_NET(Variabili.matr, Variabili.IndirizzoSetup).InstrType & "_" &
                              Variabili.Info_NET(Variabili.matr, Variabili.IndirizzoSetup).MacAddress
                    Variabili.Info_Activity.dateActivity = Now
                    Variabili.Info_Activity.category = .Label5.Text
                    Variabili.Info_Activity.remark = cmd_InfoCommand

                    Dim cmdSQL_audit_trail As String = ""
                    Dim cmd0 As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity,
                                                      Variabili.Info_Activity.computer,
                                                      Variabili.Info_USER.login,
                                                      Variabili.Info_Activity.category,
                                                      Variabili.Info_Activity.remark, cmdSQL_audit_trail, cmd0)

                Case 2                          'comando eseguito con successo
                    Variabili.cntTimeOut = 300
                    ' Both outcomes set state -1 and reset the countdown to 300, leaving the flag
                    ' at -1 for the next request.
                    Variabili.SetHD208_state = -1
                    Variabili.fg_req_ED_del_memory = -1
                    .Label5.Text = Dizionario.StringaTesto(2488)
                    Variabili.fg_new_command = True
                    Dim cmd_InfoCommand As String
                    cmd_InfoCommand = Variabili.Info_NET(Variabili.matr, Variabili.IndirizzoSetup).InstrType & "_" &
                                  Variabili.Info_NET(Variabili.matr, Variabili.IndirizzoSetup).MacAddress
                    Variabili.Info_Activity.dateActivity = Now
                    Variabili.Info_Activity.category = .Label5.Text
                    Variabili.Info_Activity.remark = cmd_InfoCommand

                    Dim cmdSQL_audit_trail As String = ""
                    Dim cmd0 As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity,
                                                      Variabili.Info_Activity.computer,
                                                      Variabili.Info_USER.login,
                                                      Variabili.Info_Activity.category,
                                                      Variabili.Info_Activity.remark, cmdSQL_audit_trail, cmd0)
                ' The error branch repeats the success steps except for the status text, so the
                ' audit trail is the only lasting record of a failed erase.
                Case 3                          'errore esecuzione comando
                    Variabili.cntTimeOut = 300
                    Variabili.SetHD208_state = -1
                    Variabili.fg_req_ED_del_memory = -1
                    .Label5.Text = Dizionario.StringaTesto(2489)
                    Variabili.fg_new_command = True
                    Dim cmd_InfoCommand As String
                    cmd_InfoCommand = Variabili.Info_NET(Variabili.matr, Variabili.IndirizzoSetup).InstrType & "_" &
                                  Variabili.Info_NET(Variabili.matr, Variabili.IndirizzoSetup).MacAddress
                    Variabili.Info_Activity.dateActivity = Now
                    Variabili.Info_Activity.category = .Label5.Text
                    Variabili.Info_Activity.remark = cmd_InfoCommand

                    Dim cmdSQL_audit_trail As String = ""
                    Dim cmd0 As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity,
                                                      Variabili.Info_Activity.computer,
                                                      Variabili.Info_USER.login,
                                                      Variabili.Info_Activity.category,
                                                      Variabili.Info_Activity.remark, cmdSQL_audit_trail, cmd0)

                ' The waiting case comes last in this Select, but Select Case picks by value, so
                ' the order of the branches has no effect.
                Case 1  'attesa risposta dallo strumento
                    If Variabili.cntTimeOut > 0 Then Variabili.cntTimeOut -= 1
                    ' The command is queued again about 299 calls after the send if no outcome has
                    ' arrived.
                    If Variabili.cntTimeOut = 1 Then Variabili.fg_req_ED_del_memory = 0

            End Select
        End With
    End Sub

    ''' <summary>
    ''' Sends a "DL" command whose first argument is a bit mask built from the twelve CheckBoxM
    ''' boxes, and follows the reply through fg_req_ED_ch_check. Every exit, including the idle one,
    ''' sets state 54.
    ''' </summary>
    Private Sub setHD208_ch_check()
        ' Base state number; each branch uses it unchanged, so success, error and idle all set 54.
        Dim state_startValue As Integer = 54

        ' Both locals are reset to 0 on every call and are used only when the command is built, so
        ' no mask carries over between calls.
        Dim dataListToSend As Integer = 0
        Dim dataListStart As Integer = 0

        With FormImposta_ED_HD208
            Select Case Variabili.fg_req_ED_ch_check
                Case -1
                    Variabili.SetHD208_state = state_startValue + 0
                Case 0
                    ' Set before the mask is built so the next call waits; this branch runs once
                    ' per send or resend.
                    Variabili.fg_req_ED_ch_check = 1

                    Variabili.cntTimeOut = 300

                    dataListStart = 0
                    dataListToSend = 0

                    ' Box number n adds 2^(n-1): box 01 is bit 0, box 12 is bit 11. With boxes 01
                    ' and 03 checked the mask is 1 + 4 = 5; all twelve give 4095 and none give 0.
                    ' The power is a Double, and the implicit conversion back to Integer is exact
                    ' because every sum stays below 4096.
                    If .CheckBoxM_01.Checked Then
                        'indice 0
                        dataListToSend += 2 ^ 0
                    End If
                    If .CheckBoxM_02.Checked Then
                        'indice 1
                        dataListToSend += 2 ^ 1
                    End If
                    If .CheckBoxM_03.Checked Then
                        'indice 2
                        dataListToSend += 2 ^ 2
                    End If
                    If .CheckBoxM_04.Checked Then
                        'indice 3
                        dataListToSend += 2 ^ 3
                    End If
                    If .CheckBoxM_05.Checked Then
                        'indice 4
                        dataListToSend += 2 ^ 4
                    End If
                    If .CheckBoxM_06.Checked Then
                        'indice 5
                        dataListToSend += 2 ^ 5
                    End If
                    If .CheckBoxM_07.Checked Then
                        'indice 6
                        dataListToSend += 2 ^ 6
                    End If
                    If .CheckBoxM_08.Checked Then
                        'indice 7
                        dataListToSend += 2 ^ 7
                    End If
                    If .CheckBoxM_09.Checked Then
                        'indice 8
                        dataListToSend += 2 ^ 8
                    End If
                    If .CheckBoxM_10.Checked Then
                        'indice 9
                        dataListToSend += 2 ^ 9
                    End If
                    If .CheckBoxM_11.Checked Then
                        'indice 10
                        dataListToSend += 2 ^ 10
                    End If
                    If .CheckBoxM_12.Checked Then
                        'indice 11
                        dataListToSend += 2 ^ 11
                    End If

                    ' The start argument is always 0 here, so with IndirizzoSetup = 7 and boxes 01
                    ' and 03 checked the queued line is "<007>DL;5;0".
                    .Label5.Text = Dizionario.StringaTesto(2809)
                    ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">" & _
                    "DL;" & dataListToSend.ToString & ";" & dataListStart.ToString)
                    Dim cmd_InfoCommand As String
                    cmd_InfoCommand = Variabili.Info_NET(Variabili.matr, Variabili.IndirizzoSetup).InstrType & "_" &
                              Variabili.Info_NET(Variabili.matr, Variabili.IndirizzoSetup).MacAddress
                    Variabili.Info_Activity.dateActivity = Now
                    Variabili.Info_Activity.category = .Label5.Text
                    Variabili.Info_Activity.remark = cmd_InfoCommand

                    Dim cmdSQL_audit_trail As String = ""
                    Dim cmd0 As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity,
                                                      Variabili.Info_Activity.computer,
                                                      Variabili.Info_USER.login,
                                                      Variabili.Info_Activity.category,
                                                      Variabili.Info_Activity.remark, cmdSQL_audit_trail, cmd0)

                ' Waiting for the reply; the countdown and resend rule match the other steps.
                Case 1

                    If Variabili.cntTimeOut > 0 Then Variabili.cntTimeOut -= 1
                    If Variabili.cntTimeOut = 1 Then Variabili.fg_req_ED_ch_check = 0

                ' Success returns the flag to -1 and sets state 54, the same value as the idle
                ' branch, so the state does not change.
                Case 2
                    Variabili.fg_req_ED_ch_check = -1
                    Variabili.SetHD208_state = state_startValue
                    Variabili.cntTimeOut = 300
                    ' Unlike the channel and erase steps, neither outcome branch here raises
                    ' fg_new_command.
                    .Label5.Text = Dizionario.StringaTesto(2810)

                    Dim cmd_InfoCommand As String
                    cmd_InfoCommand = Variabili.Info_NET(Variabili.matr, Variabili.IndirizzoSetup).InstrType & "_" &
                              Variabili.Info_NET(Variabili.matr, Variabili.IndirizzoSetup).MacAddress
                    Variabili.Info_Activity.dateActivity = Now
                    Variabili.Info_Activity.category = .Label5.Text
                    Variabili.Info_Activity.remark = cmd_InfoCommand

                    Dim cmdSQL_audit_trail As String = ""
                    Dim cmd0 As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity,
                                                      Variabili.Info_Activity.computer,
                                                      Variabili.Info_USER.login,
                                                      Variabili.Info_Activity.category,
                                                      Variabili.Info_Activity.remark, cmdSQL_audit_trail, cmd0)

                ' The error branch matches success except for the status text written to the label
                ' and the audit trail.
                Case 3
                    Variabili.fg_req_ED_ch_check = -1
                    Variabili.SetHD208_state = state_startValue
                    Variabili.cntTimeOut = 300
                    .Label5.Text = Dizionario.StringaTesto(2811)
                    Dim cmd_InfoCommand As String
                    cmd_InfoCommand = Variabili.Info_NET(Variabili.matr, Variabili.IndirizzoSetup).InstrType & "_" &
                              Variabili.Info_NET(Variabili.matr, Variabili.IndirizzoSetup).MacAddress
                    Variabili.Info_Activity.dateActivity = Now
                    Variabili.Info_Activity.category = .Label5.Text
                    Variabili.Info_Activity.remark = cmd_InfoCommand

                    Dim cmdSQL_audit_trail As String = ""
                    Dim cmd0 As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity,
                                                      Variabili.Info_Activity.computer,
                                                      Variabili.Info_USER.login,
                                                      Variabili.Info_Activity.category,
                                                      Variabili.Info_Activity.remark, cmdSQL_audit_trail, cmd0)


            End Select
        End With
    End Sub

    ''' <summary>
    ''' Sends a "TH" command with the threshold values selected by the shared flags
    ''' fg_req_ED_soglia_1 to _12 and follows the reply through fg_req_ED_soglia. Every exit sets
    ''' state 55.
    ''' </summary>
    Private Sub SetHD208_soglia()
        ' Used unchanged by every branch, so the idle, success and error branches all set 55.
        Dim state_startValue As Integer = 55

        With FormImposta_ED_HD208
            Select Case Variabili.fg_req_ED_soglia
                Case -1
                    Variabili.SetHD208_state = state_startValue + 0
                Case 0
                    ' The flag moves to 1 before the command is built, so the command string is
                    ' assembled only once per send or resend.
                    Variabili.fg_req_ED_soglia = 1

                    Variabili.cntTimeOut = 300

                    .Label5.Text = Dizionario.StringaTesto(3252)
                    ' Tokken starts empty; if no selection flag is set, the command goes out as
                    ' bare "TH" with no pairs.
                    Dim Tokken As String = ""
                    Dim index_str As String
                    Dim value As String
                    ' Each selected threshold appends ";index;value", with index 0 to 11 for flags
                    ' 1 to 12, so unselected thresholds leave no gap in the string.
                    If Variabili.fg_req_ED_soglia_1 Then
                        index_str = ";" & 0
                        ' NumericUpDown.Value is a Decimal, and Convert.ToString formats it with
                        ' the current culture, so the decimal separator follows the regional
                        ' settings of the machine.
                        value = Convert.ToString(.NumericUpDown_9B_S1.Value)
                        ' With thresholds 1 and 3 selected at 10 and 25.5, Tokken grows to ";0;10"
                        ' and then ";0;10;2;25.5".
                        Tokken = Tokken & index_str & ";" & value
                    End If
                    If Variabili.fg_req_ED_soglia_2 Then
                        index_str = ";" & 1
                        value = Convert.ToString(.NumericUpDown_9B_S2.Value)
                        Tokken = Tokken & index_str & ";" & value
                    End If
                    If Variabili.fg_req_ED_soglia_3 Then
                        index_str = ";" & 2
                        value = Convert.ToString(.NumericUpDown_9B_S3.Value)
                        Tokken = Tokken & index_str & ";" & value
                    End If
                    If Variabili.fg_req_ED_soglia_4 Then
                        index_str = ";" & 3
                        value = Convert.ToString(.NumericUpDown_9B_S4.Value)
                        Tokken = Tokken & index_str & ";" & value
                    End If
                    If Variabili.fg_req_ED_soglia_5 Then
                        index_str = ";" & 4
                        value = Convert.ToString(.NumericUpDown_9B_S5.Value)
                        Tokken = Tokken & index_str & ";" & value
                    End If
                    If Variabili.fg_req_ED_soglia_6 Then
                        index_str = ";" & 5
                        value = Convert.ToString(.NumericUpDown_9B_S6.Value)
                        Tokken = Tokken & index_str & ";" & value
                    End If
                    If Variabili.fg_req_ED_soglia_7 Then
                        index_str = ";" & 6
                        value = Convert.ToString(.NumericUpDown_9B_S7.Value)
                        Tokken = Tokken & index_str & ";" & value
                    End If
                    If Variabili.fg_req_ED_soglia_8 Then
                        index_str = ";" & 7
                        value = Convert.ToString(.NumericUpDown_9B_S8.Value)
                        Tokken = Tokken & index_str & ";" & value
                    End If
                    If Variabili.fg_req_ED_soglia_9 Then
                        index_str = ";" & 8
                        value = Convert.ToString(.NumericUpDown_9B_S9.Value)
                        Tokken = Tokken & index_str & ";" & value
                    End If
                    If Variabili.fg_req_ED_soglia_10 Then
                        index_str = ";" & 9
                        value = Convert.ToString(.NumericUpDown_9B_S10.Value)
                        Tokken = Tokken & index_str & ";" & value
                    End If
                    If Variabili.fg_req_ED_soglia_11 Then
                        index_str = ";" & 10
                        value = Convert.ToString(.NumericUpDown_9B_S11.Value)
                        Tokken = Tokken & index_str & ";" & value
                    End If
                    If Variabili.fg_req_ED_soglia_12 Then
                        index_str = ";" & 11
                        value = Convert.ToString(.NumericUpDown_9B_S12.Value)
                        Tokken = Tokken & index_str & ";" & value
                    End If

                    ' Tokken already starts with ";", so no separator follows "TH"; the example
                    ' above gives "<007>TH;0;10;2;25.5" for IndirizzoSetup = 7.
                    ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">" & _
                    "TH" & Tokken)
                    Dim cmd_InfoCommand As String
                    cmd_InfoCommand = Variabili.Info_NET(Variabili.matr, Variabili.IndirizzoSetup).InstrType & "_" &
                              Variabili.Info_NET(Variabili.matr, Variabili.IndirizzoSetup).MacAddress
                    Variabili.Info_Activity.dateActivity = Now
                    Variabili.Info_Activity.category = .Label5.Text
                    Variabili.Info_Activity.remark = cmd_InfoCommand

                    Dim cmdSQL_audit_trail As String = ""
                    Dim cmd0 As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity,
                                                      Variabili.Info_Activity.computer,
                                                      Variabili.Info_USER.login,
                                                      Variabili.Info_Activity.category,
                                                      Variabili.Info_Activity.remark, cmdSQL_audit_trail, cmd0)

                Case 1

                    If Variabili.cntTimeOut > 0 Then Variabili.cntTimeOut -= 1
                    If Variabili.cntTimeOut = 1 Then Variabili.fg_req_ED_soglia = 0

                ' Success clears the request and sets state 55, leaving the selection flags
                ' soglia_1 to _12 unchanged.
                Case 2
                    Variabili.fg_req_ED_soglia = -1
                    Variabili.SetHD208_state = state_startValue
                    Variabili.cntTimeOut = 300
                    .Label5.Text = Dizionario.StringaTesto(3253)

                    Dim cmd_InfoCommand As String
                    cmd_InfoCommand = Variabili.Info_NET(Variabili.matr, Variabili.IndirizzoSetup).InstrType & "_" &
                              Variabili.Info_NET(Variabili.matr, Variabili.IndirizzoSetup).MacAddress
                    Variabili.Info_Activity.dateActivity = Now
                    Variabili.Info_Activity.category = .Label5.Text
                    Variabili.Info_Activity.remark = cmd_InfoCommand

                    Dim cmdSQL_audit_trail As String = ""
                    Dim cmd0 As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity,
                                                      Variabili.Info_Activity.computer,
                                                      Variabili.Info_USER.login,
                                                      Variabili.Info_Activity.category,
                                                      Variabili.Info_Activity.remark, cmdSQL_audit_trail, cmd0)

                ' Error ends the same way as success apart from the status text; no threshold is
                ' retried automatically.
                Case 3
                    Variabili.fg_req_ED_soglia = -1
                    Variabili.SetHD208_state = state_startValue
                    Variabili.cntTimeOut = 300
                    .Label5.Text = Dizionario.StringaTesto(3254)
                    Dim cmd_InfoCommand As String
                    cmd_InfoCommand = Variabili.Info_NET(Variabili.matr, Variabili.IndirizzoSetup).InstrType & "_" &
                              Variabili.Info_NET(Variabili.matr, Variabili.IndirizzoSetup).MacAddress
                    Variabili.Info_Activity.dateActivity = Now
                    Variabili.Info_Activity.category = .Label5.Text
                    Variabili.Info_Activity.remark = cmd_InfoCommand

                    Dim cmdSQL_audit_trail As String = ""
                    Dim cmd0 As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity,
                                                      Variabili.Info_Activity.computer,
                                                      Variabili.Info_USER.login,
                                                      Variabili.Info_Activity.category,
                                                      Variabili.Info_Activity.remark, cmdSQL_audit_trail, cmd0)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Parses a duration such as "0 h   1 m  16 s" into a count of seconds returned as text. "no
    ''' delay" and any input that fails a shape check both return "0", so they cannot be told apart
    ''' from a real zero duration.
    ''' </summary>
    Public Function ConvertiStringaToSecondi(Input As String) As String
        ' Rimuove spazi iniziali/finali e converte in lowercase per robustezza
        Input = Input.Trim().ToLowerInvariant()
        ' This check runs first, on the trimmed lowercase text, so any input containing "no delay"
        ' returns "0" whatever else it holds.
        If Input.Contains("no delay") Then
            Return "0"
        End If

        ' Deve contenere sia "h", sia "m", sia "s"
        If Not (Input.Contains("h") AndAlso Input.Contains("m") AndAlso Input.Contains("s")) Then
            ' The letters are only looked for anywhere in the string, so this check just rejects
            ' input that lacks one of them; the position checks below do the real validation.
            Return "0"
        End If

        ' Si aspetta una stringa come "0 h   1 m  16 s"
        Dim parts As String() = Input.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)

        ' Deve esserci almeno: [0,h,1,m,16,s]
        If parts(1).Contains("h") Then
            ' OK
        Else
            ' The unit tokens are tested with Contains, not equality, so "hours", "min" and "sec"
            ' pass as well as "h", "m" and "s".
            Return "0"
        End If
        ' parts comes from Split on a single space with empty entries removed, so tokens may be
        ' separated by one or more spaces. The checks index parts directly, so input with too few entries
        ' throws IndexOutOfRangeException instead of returning "0"; "hms" already fails at
        ' parts(1).
        If parts(3).Contains("m") Then
            ' OK
        Else
            Return "0"
        End If
        ' The sixth token must contain "s"; any tokens after it are ignored, so "1 h 2 m 3 s
        ' extra" is still accepted.
        If parts(5).Contains("s") Then
            ' OK
        Else
            Return "0"
        End If

        ' The number tokens are converted with CInt, which throws instead of returning "0" when a
        ' token is not numeric, for example "x h 1 m 2 s".
        Dim hours As Integer = CInt(parts(0))
        Dim minutes As Integer = CInt(parts(2))
        Dim seconds As Integer = CInt(parts(4))

        ' For [0,h,1,m,16,s] this gives 0*3600 + 1*60 + 16 = 76. The sum is Integer arithmetic, so
        ' hours above 596523 overflow and throw an OverflowException. Negative tokens are not
        ' rejected and reduce the total.
        Dim totalSeconds As Integer = (hours * 3600) + (minutes * 60) + seconds
        ' The total is returned as a string, the same type as the "0" results, so callers get text
        ' in every case.
        Return totalSeconds.ToString()
    End Function


End Class
