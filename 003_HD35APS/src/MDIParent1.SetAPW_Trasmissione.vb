' Queues configuration commands for an APW unit and writes an audit row at each step, with one Sub
' per setting, all partial members of MDIParent1. Each Sub is a small state machine keyed on its
' own fg_req_ flag. At 0 it builds a command from FormImposta_APW controls, adds it to
' ListBox_SerCmd and moves the flag to 1. At 2 or 3 it closes the request with a status text and
' puts the flag back to -1, and at -1 it only writes its own state number into SetAPW_state. The
' Subs share Info_Activity, whose old and new values carry over between steps, and each call
' advances at most one step.
Imports System.Data.OleDb
Imports System.IO.Ports
Imports System.ComponentModel
Imports System.Math
Imports System.Web.HttpUtility
Imports CabLib
Imports System.Environment
Imports CabLib.CabLibClass

Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    'Processo di set APW
    Private Sub SetAPW_ftp_startstopdate()
        ' ActualState is this step's number, written to SetAPW_state while the flag is -1. There
        ' is no Case 1, so while the flag is 1 each call falls through the Select and does
        ' nothing, and the command is not resent.
        Dim ActualState As Integer = 28
        With FormImposta_APW
            ' Values 2 and 3 are never assigned in this Sub; it only reacts to them.
            Select Case fg_req_APW_ftp_startstopdate
                Case -1
                    SetAPW_state = ActualState

                ' Moving the flag to 1 first means the next call will not queue the same command
                ' again.
                Case 0
                    fg_req_APW_ftp_startstopdate = 1
                    ' Start and stop each come from two pickers. The first picker supplies year,
                    ' month and day, and the second supplies hour, minute and second.
                    Dim d1 As Date = .DateTimePicker_start_1.Value
                    Dim d2 As Date = .DateTimePicker_start_2.Value
                    Dim d3 As Date = .DateTimePicker_stop_1.Value
                    Dim d4 As Date = .DateTimePicker_stop_2.Value

                    ' Builds a 12-character yyMMddHHmmss stamp. The year is padded to four digits
                    ' and Substring(2) keeps its last two, and every other part is padded to two.
                    ' For example, month 3 becomes "03" and 9 seconds becomes "09".
                    Dim d1_str As String = String.Format("{0:0000}", d1.Year).Substring(2) & String.Format("{0:00}", d1.Month) & String.Format("{0:00}", d1.Day) &
                        String.Format("{0:00}", d2.Hour) & String.Format("{0:00}", d2.Minute) & String.Format("{0:00}", d2.Second)
                    Dim d2_str As String = String.Format("{0:0000}", d3.Year).Substring(2) & String.Format("{0:00}", d3.Month) & String.Format("{0:00}", d3.Day) &
                        String.Format("{0:00}", d4.Hour) & String.Format("{0:00}", d4.Minute) & String.Format("{0:00}", d4.Second)

                    ' The two stamps follow the UTGF keyword, separated by semicolons, behind the
                    ' fixed "<000>" prefix. Here the command is only added to the list.
                    ListBox_SerCmd.Items.Add("<000>UTGF;" & d1_str & ";" & d2_str)
                    .Label5.Text = StringaTesto(3022)
                    Info_Activity.dateActivity = Now
                    ' Category is the form title, then a section label, then the group caption,
                    ' joined with "/".
                    Info_Activity.category = .Text & "/" & .Label36.Text & "/" & .GroupBox1.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = d1_str & ";" & d2_str
                    ' No earlier window is read, so the audit row shows "-" as the old value.
                    Info_Activity.old_data = "-"


                    'AuditTrail
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                ' Closing branch. old_data and new_data are not reassigned, so the row carries
                ' whatever Info_Activity still holds, which is the pair written when the command
                ' was queued unless another step wrote to it in between.
                Case 2
                    fg_req_APW_ftp_startstopdate = -1
                    SetAPW_state = ActualState
                    .Label5.Text = StringaTesto(3023)
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label36.Text & "/" & .GroupBox1.Text
                    Info_Activity.remark = .Label5.Text
                    'AuditTrail
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                ' Other closing branch. Its own status text is followed by copying old_data into
                ' new_data, so the audit row records no change of value.
                Case 3
                    fg_req_APW_ftp_startstopdate = -1
                    SetAPW_state = ActualState
                    .Label5.Text = StringaTesto(3024)
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label36.Text & "/" & .GroupBox1.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = Info_Activity.old_data
                    'AuditTrail
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            End Select
        End With
    End Sub

    ''' <summary>
    ''' Sets the email transmission mode (state 52) with a DGEP command built from a periodic flag,
    ''' a period index and a mode number. It follows the same -1/0/2/3 flag pattern and has no Case
    ''' 1 retry.
    ''' </summary>
    Private Sub setAPW_email_modo_trasmissione()
        Dim ActualState As Integer = 52
        With FormImposta_APW
            Select Case fg_req_APW_email_modo_trasmissione
                Case -1
                    SetAPW_state = ActualState

                Case 0
                    fg_req_APW_email_modo_trasmissione = 1
                    ' The payload starts with "1;" when CheckBox2 is ticked, otherwise "0;".
                    Dim str As String = "0;"
                    If .CheckBox2.Checked Then
                        str = "1;"
                    End If
                    ' Looks up the combo text in ftp_period and appends its array index minus one.
                    ' A match at index 3 appends "2", and a match at index 0 appends "-1". If
                    ' nothing matches, nothing is appended and the field is left empty, as in
                    ' "1;;2".
                    For i As Integer = 0 To ftp_period.Length - 1 Step 1
                        If ftp_period(i) = .ComboBox1.Text Then
                            str = str & (i - 1).ToString
                            Exit For
                        End If
                    Next
                    ' The mode is SelectedIndex + 1, so the first item sends "1". With no
                    ' selection, SelectedIndex is -1 and "0" is sent. For example, ticked, period
                    ' match at index 2 and second item selected gives "<000>DGEP;1;1;2".
                    str = str & ";" & (.ComboBox2.SelectedIndex + 1).ToString
                    ListBox_SerCmd.Items.Add("<000>DGEP;" & str)
                    .Label5.Text = StringaTesto(3216)
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label5AX.Text & "/" & .Label24.Text
                    Info_Activity.remark = .Label5.Text
                    ' Stored modes "1", "2" and "3" map to texts 3213 to 3215, the same numbering
                    ' as the value sent above. Any other stored value logs an empty old value,
                    ' since old_data is cleared first.
                    Info_Activity.old_data = ""
                    If Info_AP(matr).APW_email_modo_trasmissione = "1" Then
                        Info_Activity.old_data = StringaTesto(3213)
                    End If
                    If Info_AP(matr).APW_email_modo_trasmissione = "2" Then
                        Info_Activity.old_data = StringaTesto(3214)
                    End If
                    If Info_AP(matr).APW_email_modo_trasmissione = "3" Then
                        Info_Activity.old_data = StringaTesto(3215)
                    End If
                    ' new_data is the combo's display text, while old_data is a looked-up text, so
                    ' the two sides of the audit row use the same wording only when the combo
                    ' items match those texts.
                    Info_Activity.new_data = .ComboBox2.Text

                    'AuditTrail
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                ' Closes the request without touching old_data or new_data, so the row repeats the
                ' values logged when DGEP was queued.
                Case 2
                    fg_req_APW_email_modo_trasmissione = -1
                    SetAPW_state = ActualState
                    .Label5.Text = StringaTesto(3217)
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label5AX.Text & "/" & .Label24.Text
                    Info_Activity.remark = .Label5.Text
                    'AuditTrail
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                ' Copying old_data into new_data logs the mode as unchanged.
                Case 3
                    fg_req_APW_email_modo_trasmissione = -1
                    SetAPW_state = ActualState
                    .Label5.Text = StringaTesto(3218)
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label5AX.Text & "/" & .Label24.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = Info_Activity.old_data
                    'AuditTrail
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            End Select
        End With
    End Sub

    ''' <summary>
    ''' Same layout as the email mode step, but for FTP (state 53). It reads the FTP checkbox,
    ''' period combo and ComboBox3, and sends DGFP. The status text is set before the payload is
    ''' built.
    ''' </summary>
    Private Sub setAPW_ftp_modo_trasmissione()
        Dim ActualState As Integer = 53
        With FormImposta_APW
            Select Case fg_req_APW_ftp_modo_trasmissione
                Case -1
                    SetAPW_state = ActualState

                Case 0
                    fg_req_APW_ftp_modo_trasmissione = 1
                    .Label5.Text = StringaTesto(3219)
                    ' "1;" when periodic FTP is ticked, otherwise "0;".
                    Dim str As String = "0;"
                    If .CheckBox_ftp_periodico.Checked Then
                        str = "1;"
                    End If
                    ' Appends the matched ftp_period index minus one. If no entry matches, an
                    ' empty field is left between the semicolons.
                    For i As Integer = 0 To ftp_period.Length - 1 Step 1
                        If ftp_period(i) = .ComboBox_Periodo_ftp.Text Then
                            str = str & (i - 1).ToString
                            Exit For
                        End If
                    Next
                    ' Mode number is the selected index plus one; with no selection this gives
                    ' "0".
                    str = str & ";" & (.ComboBox3.SelectedIndex + 1).ToString
                    ListBox_SerCmd.Items.Add("<000>DGFP;" & str)
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label3B.Text & "/" & .Label31.Text
                    Info_Activity.remark = .Label5.Text
                    ' new_data is taken from ComboBox3 before old_data is looked up from the
                    ' stored FTP mode. Stored values other than "1", "2" or "3" leave old_data
                    ' empty.
                    Info_Activity.new_data = .ComboBox3.Text
                    Info_Activity.old_data = ""
                    If Info_AP(matr).APW_ftp_modo_trasmissione = "1" Then
                        Info_Activity.old_data = StringaTesto(3213)
                    End If
                    If Info_AP(matr).APW_ftp_modo_trasmissione = "2" Then
                        Info_Activity.old_data = StringaTesto(3214)
                    End If
                    If Info_AP(matr).APW_ftp_modo_trasmissione = "3" Then
                        Info_Activity.old_data = StringaTesto(3215)
                    End If
                    'AuditTrail
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                ' Closing branch. The audit row reuses the old and new values set when DGFP was
                ' queued.
                Case 2
                    fg_req_APW_ftp_modo_trasmissione = -1
                    SetAPW_state = ActualState
                    .Label5.Text = StringaTesto(3220)
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label3B.Text & "/" & .Label31.Text
                    Info_Activity.remark = .Label5.Text
                    'AuditTrail
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                ' Closing branch that logs the mode as unchanged by copying old_data into
                ' new_data.
                Case 3
                    fg_req_APW_ftp_modo_trasmissione = -1
                    SetAPW_state = ActualState
                    .Label5.Text = StringaTesto(3221)
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label3B.Text & "/" & .Label31.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = Info_Activity.old_data
                    'AuditTrail
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            End Select
        End With
    End Sub

    ''' <summary>
    ''' Requests a dump of Modbus registers (state 54) with GRM. Unlike the set steps, it has a Case
    ''' 1 countdown that resends the request, and both closing branches put SetAPW_state back to -1
    ''' instead of to its own number.
    ''' </summary>
    Private Sub setAPW_DumpModbusRegister()
        Dim ActualState As Integer = 54
        With FormImposta_APW
            Select Case fg_req_APW_dump_ModRegistri
                Case -1
                    SetAPW_state = ActualState

                Case 0
                    fg_req_APW_dump_ModRegistri = 1
                    ' cntTimeOut is a shared counter, also used by the password step, and counts
                    ' calls rather than time.
                    cntTimeOut = 300
                    ' This command is prefixed with addr_AP instead of the fixed "<000>", followed
                    ' by GRM; and Download_RegisterModbusAddr.
                    ListBox_SerCmd.Items.Add(addr_AP & "GRM;" & Download_RegisterModbusAddr)
                    .Label5.Text = StringaTesto(2334)
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label2.Text & "/" & .Label7B_8.Text
                    Info_Activity.remark = .Label5.Text
                    ' Both audit values are "-" because the dump changes no setting.
                    Info_Activity.old_data = "-"
                    Info_Activity.new_data = "-"
                    'AuditTrail
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                ' While waiting, each call lowers the counter by one. Starting from 300, it
                ' reaches 1 after 299 calls, and the flag returns to 0, so the next call queues
                ' GRM again and restarts the count at 300.
                Case 1
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    If cntTimeOut = 1 Then
                        fg_req_APW_dump_ModRegistri = 0
                    End If

                ' Reply branch. The button disabled elsewhere is re-enabled, the counter is reset
                ' for the next request, and the received text is saved.
                Case 2
                    'Salva lista registri modbus
                    fg_req_APW_dump_ModRegistri = -1
                    cntTimeOut = 300
                    .Button7B_1.Enabled = True
                    .Label5.Text = StringaTesto(2335)
                    ' SetAPW_state becomes -1 here, not ActualState as in the other steps.
                    SetAPW_state = -1
                    Info_Activity.category = .Text & "/" & .Label2.Text & "/" & .Label7B_8.Text
                    Info_Activity.remark = .Label5.Text
                    ' SalvaListaModbus receives the text of m_hexEditReceive, so that control must
                    ' already hold the reply when this branch runs.
                    SalvaListaModbus(m_hexEditReceive.Text)
                    ' The timestamp is taken after the save has returned. old_data and new_data
                    ' keep the "-" values set when GRM was queued, unless another step overwrote
                    ' them.
                    Info_Activity.dateActivity = Now
                    'AuditTrail
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                ' Other closing branch. It restores the button and the counter like the reply
                ' branch but saves nothing.
                Case 3
                    fg_req_APW_dump_ModRegistri = -1
                    SetAPW_state = -1
                    cntTimeOut = 300
                    .Button7B_1.Enabled = True
                    .Label5.Text = StringaTesto(2336)
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label2.Text & "/" & .Label7B_8.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = Info_Activity.old_data
                    'AuditTrail
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            End Select
        End With
    End Sub

    ''' <summary>
    ''' Switches the unit's password option (state 55) with DPWM followed by 0 or 1. It has the same
    ''' 300-call resend countdown as the register dump.
    ''' </summary>
    Private Sub setAPW_cambio_ModPsw()
        Dim ActualState As Integer = 55
        With FormImposta_APW
            Select Case fg_req_APW_cambio_ModPsw
                Case -1
                    SetAPW_state = ActualState

                Case 0
                    fg_req_APW_cambio_ModPsw = 1
                    cntTimeOut = 300
                    ' Prefixed with addr_AP, like GRM.
                    Dim str As String = addr_AP & "DPWM;"
                    ' RadioButton7B_1 selects "0" and the other choice selects "1". The status and
                    ' new_data texts are picked in the same branch, so the command and the audit
                    ' row agree.
                    If .RadioButton7B_1.Checked Then
                        str &= "0"
                        .Label5.Text = StringaTesto(2362)
                        Info_Activity.new_data = StringaTesto(2131)
                    Else
                        str &= "1"
                        .Label5.Text = StringaTesto(2361)
                        Info_Activity.new_data = StringaTesto(2132)
                    End If
                    ListBox_SerCmd.Items.Add(str)

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label2.Text & "/" & .GroupBox7B_2.Text
                    Info_Activity.remark = .Label5.Text
                    ' A stored PasswordEnable of "0" maps to the same text as the "0" command. Any
                    ' other stored value, including empty, maps to the "1" text.
                    If Info_AP(matr).PasswordEnable = "0" Then
                        Info_Activity.old_data = StringaTesto(2131)
                    Else
                        Info_Activity.old_data = StringaTesto(2132)
                    End If
                    'AuditTrail
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                ' Same countdown as the dump: after 299 waiting calls the flag returns to 0 and
                ' DPWM is queued again.
                Case 1
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    If cntTimeOut = 1 Then
                        fg_req_APW_cambio_ModPsw = 0
                    End If

                ' The first status text is replaced straight away by one chosen from the radio
                ' button, so the message names the mode that was sent. new_data keeps the value
                ' set when DPWM was queued.
                Case 2
                    fg_req_APW_cambio_ModPsw = -1
                    SetAPW_state = ActualState
                    .Label5.Text = StringaTesto(2338)
                    If .RadioButton7B_1.Checked Then
                        .Label5.Text = StringaTesto(2364)
                    Else
                        .Label5.Text = StringaTesto(2363)
                    End If
                    cntTimeOut = 300

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label2.Text & "/" & .GroupBox7B_2.Text
                    Info_Activity.remark = .Label5.Text
                    'AuditTrail
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                ' The status text again follows the radio button. new_data is reset to old_data,
                ' so the row logs the previous password mode as unchanged.
                Case 3
                    fg_req_APW_cambio_ModPsw = -1
                    SetAPW_state = ActualState
                    .Label5.Text = StringaTesto(2339)
                    If .RadioButton7B_1.Checked Then
                        .Label5.Text = StringaTesto(2366)
                    Else
                        .Label5.Text = StringaTesto(2365)
                    End If
                    cntTimeOut = 300

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label2.Text & "/" & .GroupBox7B_2.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = Info_Activity.old_data
                    'AuditTrail
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            End Select
        End With
    End Sub

    ''' <summary>
    ''' Sets the HTTP host (state 56) by sending the text of TextBox17 after DURLHOST, using the
    ''' same flag pattern with no retry.
    ''' </summary>
    Private Sub SetAPW_http_host()
        Dim ActualState As Integer = 56
        With FormImposta_APW
            Select Case fg_req_APW_http_host
                Case -1
                    SetAPW_state = ActualState
                Case 0
                    fg_req_APW_http_host = 1
                    .Label5.Text = StringaTesto(4297)
                    ' The text box content is sent as typed; an empty box gives a command that
                    ' ends at the semicolon.
                    Dim str As String = .TextBox17.Text
                    ListBox_SerCmd.Items.Add("<000>DURLHOST;" & str)
                    'aggiorna stringhe riportate
                    'old e new data
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label13A_B.Text & "/" & .Label63.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = .TextBox17.Text
                    ' old_data comes from the stored APW_HTTP_host of the current unit, selected
                    ' by matr.
                    Info_Activity.old_data = Info_AP(matr).APW_HTTP_host
                    'AuditTrail
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                ' Closing branch. The host pair logged at queue time is repeated with this status
                ' text.
                Case 2
                    fg_req_APW_http_host = -1
                    SetAPW_state = ActualState
                    .Label5.Text = StringaTesto(4299)
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label13A_B.Text & "/" & .Label63.Text
                    Info_Activity.remark = .Label5.Text
                    'AuditTrail
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                ' Closing branch that logs the host as unchanged by copying old_data into
                ' new_data.
                Case 3
                    fg_req_APW_http_host = -1
                    SetAPW_state = ActualState
                    .Label5.Text = StringaTesto(4298)
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label13A_B.Text & "/" & .Label63.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = Info_Activity.old_data
                    'AuditTrail
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Sets the HTTP port (state 57) with DURLPORTNUM and the text of TextBox4. It uses the same
    ''' structure as the host step.
    ''' </summary>
    Private Sub SetAPW_http_port()
        Dim ActualState As Integer = 57
        With FormImposta_APW
            Select Case fg_req_APW_http_port
                Case -1
                    SetAPW_state = ActualState
                Case 0
                    fg_req_APW_http_port = 1
                    .Label5.Text = StringaTesto(4300)
                    ' The port is passed as text without conversion, so whatever is typed, digits
                    ' or not, goes into the command.
                    Dim str As String = .TextBox4.Text
                    ListBox_SerCmd.Items.Add("<000>DURLPORTNUM;" & str)
                    'aggiorna stringhe riportate
                    'old e new data
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label13A_B.Text & "/" & .Label53.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = .TextBox4.Text
                    ' The previous port is the stored APW_HTTP_port string of the unit indexed by
                    ' matr.
                    Info_Activity.old_data = Info_AP(matr).APW_HTTP_port
                    'AuditTrail
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                ' Closing branch. The port pair from queue time is logged again.
                Case 2
                    fg_req_APW_http_port = -1
                    SetAPW_state = ActualState
                    .Label5.Text = StringaTesto(4302)
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label13A_B.Text & "/" & .Label53.Text
                    Info_Activity.remark = .Label5.Text
                    'AuditTrail
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                ' Closing branch that logs the port as unchanged.
                Case 3
                    fg_req_APW_http_port = -1
                    SetAPW_state = ActualState
                    .Label5.Text = StringaTesto(4301)
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label13A_B.Text & "/" & .Label53.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = Info_Activity.old_data
                    'AuditTrail
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Sets the absolute link (state 58) with DURLABSLINK and the text of TextBox3. It uses the
    ''' same structure as the host and port steps.
    ''' </summary>
    Private Sub SetAPW_http_absoluteLink()
        Dim ActualState As Integer = 58
        With FormImposta_APW
            Select Case fg_req_APW_http_absoluteLink
                Case -1
                    SetAPW_state = ActualState
                Case 0
                    fg_req_APW_http_absoluteLink = 1
                    .Label5.Text = StringaTesto(4303)
                    ' As with the host, an empty box still produces a command ending in the
                    ' semicolon.
                    Dim str As String = .TextBox3.Text
                    ListBox_SerCmd.Items.Add("<000>DURLABSLINK;" & str)
                    'aggiorna stringhe riportate
                    'old e new data
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label13A_B.Text & "/" & .Label51.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = .TextBox3.Text
                    ' old_data is the stored APW_HTTP_absLink of the current unit.
                    Info_Activity.old_data = Info_AP(matr).APW_HTTP_absLink
                    'AuditTrail
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                ' Closing branch. The link pair from queue time is logged again with this status
                ' text.
                Case 2
                    fg_req_APW_http_absoluteLink = -1
                    SetAPW_state = ActualState
                    .Label5.Text = StringaTesto(4305)
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label13A_B.Text & "/" & .Label51.Text
                    Info_Activity.remark = .Label5.Text
                    'AuditTrail
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                ' Closing branch that logs the link as unchanged by copying old_data into
                ' new_data.
                Case 3
                    fg_req_APW_http_absoluteLink = -1
                    SetAPW_state = ActualState
                    .Label5.Text = StringaTesto(4304)
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label13A_B.Text & "/" & .Label51.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = Info_Activity.old_data
                    'AuditTrail
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            End Select
        End With
    End Sub

End Class
