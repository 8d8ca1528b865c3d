' Each method runs one step of a settings request as a small state machine keyed on its own
' integer flag. Every call acts once on the flag's current value. A flag of 0 queues a text
' command in ListBox_SerCmd, shows a status text on FormImposta_APW, writes an audit entry and
' moves the flag to 1. Flags 2 and 3 report a refused or failed request, log it and move the flag
' to -1, where the next call writes the method's own RET_ERR code into SetAPW_state and returns.
' All steps share the Info_Activity record, so what one entry logs can depend on what an earlier
' one left there.
Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Asks for a change of the two Modbus range values picked in ComboBox7B_7 and ComboBox7B_8.
    ''' This is the only step here that handles flag 1: a countdown in cntTimeOut queues the request
    ''' again if the flag has not moved on in time.
    ''' </summary>
    Private Sub SetAPW_cambio_ModFamiglia()
        ' Written to SetAPW_state once the flag sits at -1. Each step in this class uses a
        ' different value (3 here, 5 to 13 in the others), so the value identifies which step
        ' ended.
        Const RET_ERR As Integer = 3
        Const sValue As String = "SR" ' ESTENSIONE TEST

        ' Uses the form's default instance, so the texts read and Label5 written belong to the
        ' same object that other code reaches by the form name.
        Dim wfrmI As FormImposta_APW = FormImposta_APW
        '
        Select Case fg_req_APW_cambio_ModFamiglia
            ' End state, reached after either error case; it reports RET_ERR and returns before
            ' doing any other work.
            Case -1
                SetAPW_state = RET_ERR
                Exit Sub
            Case 0 ' invio richiesta
                ' The flag moves to 1 in the same call that queues the command, so the following
                ' call waits instead of queuing it a second time.
                fg_req_APW_cambio_ModFamiglia = 1
                ' Start value for the countdown in case 1; from 300, the resend comes on the 299th
                ' waiting call.
                cntTimeOut = 300
                ' The command is addr_AP followed by SR and the two values, separated by
                ' semicolons; with 1 and 100 selected it ends in SR;1;100. Because + binds tighter
                ' than &, the SR part is built first and then appended to addr_AP, which gives the
                ' same text. The line is only added to the list here; this method does not send
                ' it.
                ListBox_SerCmd.Items.Add(addr_AP & sValue + ";" + wfrmI.ComboBox7B_7.Text + ";" + wfrmI.ComboBox7B_8.Text)
                ' The same status text becomes the audit remark below, so the log records the
                ' message the user sees.
                wfrmI.Label5.Text = StringaTesto(2309) ' invio richiesta
                '
                ' AUDIT TRAIL
                Info_Activity.dateActivity = Now
                ' Category is the form title, the section label and the group title joined by
                ' slashes; every entry of this step uses the same path.
                Info_Activity.category = wfrmI.Text + "/" + wfrmI.Label2.Text + "/" + wfrmI.GroupBox7B_1.Text
                Info_Activity.remark = wfrmI.Label5.Text
                ' The old range comes from the cached Info_AP entry at index matr and is formatted
                ' like the new one (start 1, end 100 gives 1;100), so the log compares values in
                ' the same form.
                Info_Activity.old_data = Convert.ToString(Info_AP(matr).Modbus_startAddr) + ";" + Convert.ToString(Info_AP(matr).Modbus_endAddr)
                Info_Activity.new_data = wfrmI.ComboBox7B_7.Text + ";" + wfrmI.ComboBox7B_8.Text
                ' Info_Activity.computer and Info_USER.login are passed as they stand; this method
                ' never sets them.
                Call AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                                       Info_Activity.computer, _
                                                       Info_USER.login, _
                                                       Info_Activity.category, _
                                                       Info_Activity.remark, _
                                                       Info_Activity.old_data, _
                                                       Info_Activity.new_data)
            ' Waiting for an answer. The counter drops by one per call and never goes below 0.
            ' When it reaches 1, the flag returns to 0 and the next call queues the same command
            ' again with a fresh 300.
            Case 1
                If cntTimeOut > 0 Then
                    cntTimeOut = cntTimeOut - 1
                End If
                ' The test comes right after the decrement, so the reset happens on the same call
                ' that brings the counter to 1. A counter that is already 0 stays there and never
                ' triggers the reset.
                If cntTimeOut = 1 Then
                    fg_req_APW_cambio_ModFamiglia = 0
                End If
            ' Case 2 means the request was not executed and case 3 means a generic error. Both end
            ' the step by moving the flag to -1, so the call after this one lands in case -1 and
            ' reports RET_ERR.
            Case 2
                fg_req_APW_cambio_ModFamiglia = -1
                SetAP_state = 14
                wfrmI.Label5.Text = StringaTesto(2310) ' NON esegue' -> invio comando Annulla
                ' Re-arms the counter. With the flag now -1, later calls to this method never
                ' reach the countdown in case 1.
                cntTimeOut = 300
                ' AUDIT TRAIL
                Info_Activity.dateActivity = Now
                Info_Activity.category = wfrmI.Text + "/" + wfrmI.Label2.Text + "/" + wfrmI.GroupBox7B_1.Text
                Info_Activity.remark = wfrmI.Label5.Text
                ' old_data and new_data are not reassigned in this case, so the entry carries
                ' whatever the shared Info_Activity last held; normally those are the values
                ' logged when the request was queued.
                Call AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                                       Info_Activity.computer, _
                                                       Info_USER.login, _
                                                       Info_Activity.category, _
                                                       Info_Activity.remark, _
                                                       Info_Activity.old_data, _
                                                       Info_Activity.new_data)
            Case 3
                fg_req_APW_cambio_ModFamiglia = -1
                SetAP_state = 14
                wfrmI.Label5.Text = StringaTesto(2311) ' ' ERRORE generico -> invio comando Annulla
                ' Same re-arm as in case 2; the flag is already -1, so the countdown is not used
                ' again by this method.
                cntTimeOut = 300
                ' AUDIT TRAIL
                Info_Activity.dateActivity = Now
                Info_Activity.category = wfrmI.Text + "/" + wfrmI.Label2.Text + "/" + wfrmI.GroupBox7B_1.Text
                Info_Activity.remark = wfrmI.Label5.Text
                ' Copying old into new makes the failed attempt appear in the log as no change of
                ' value.
                Info_Activity.new_data = Info_Activity.old_data
                Call AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                                       Info_Activity.computer, _
                                                       Info_USER.login, _
                                                       Info_Activity.category, _
                                                       Info_Activity.remark, _
                                                       Info_Activity.old_data, _
                                                       Info_Activity.new_data)
        End Select
        ' Clears only the local reference; the form itself is not closed or changed.
        wfrmI = Nothing
    End Sub

    ''' <summary>
    ''' Queues the text of TextBox7 with the DGRETEMAIL command. There is no case 1, so while the
    ''' request is pending, calls do nothing until the flag becomes 2, 3 or -1. The error cases
    ''' write RET_ERR at once as well as moving the flag to -1.
    ''' </summary>
    Private Sub setAPW_ret_email()
        Const RET_ERR As Integer = 5
        '
        Dim wfrmI As FormImposta_APW = FormImposta_APW
        '
        Select Case fg_req_APW_ret_email
            Case -1
                SetAPW_state = RET_ERR
                Exit Sub
            Case 0  ' invio richiesta
                fg_req_APW_ret_email = 1
                ' The command uses a fixed <000> prefix instead of addr_AP. The text is appended
                ' as typed, so an empty box queues DGRETEMAIL; with nothing after the semicolon.
                ListBox_SerCmd.Items.Add("<000>DGRETEMAIL;" & wfrmI.TextBox7.Text)
                wfrmI.Label5.Text = StringaTesto(3137) ' invio richiesta
                ' AUDIT TRAIL
                Info_Activity.dateActivity = Now
                ' The category path uses the section label Label5AX and this field's caption, so
                ' entries from the different settings of one section group together.
                Info_Activity.category = wfrmI.Text + "/" + wfrmI.Label5AX.Text + "/" + wfrmI.Label18.Text
                Info_Activity.remark = wfrmI.Label5.Text
                Info_Activity.new_data = wfrmI.TextBox7.Text
                ' The previous value is the cached APW_ret_email of entry matr. It is logged even
                ' though the unit has not yet accepted the change.
                Info_Activity.old_data = Info_AP(matr).APW_ret_email
                Call AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                                       Info_Activity.computer, _
                                                       Info_USER.login, _
                                                       Info_Activity.category, _
                                                       Info_Activity.remark, _
                                                       Info_Activity.old_data, _
                                                       Info_Activity.new_data)
            Case 2
                ' Because RET_ERR is written here and the flag becomes -1, the next call writes
                ' the same code again through case -1 and returns.
                fg_req_APW_ret_email = -1
                SetAPW_state = RET_ERR
                wfrmI.Label5.Text = StringaTesto(3138) ' NON esegue' -> invio comando Annulla
                ' AUDIT TRAIL
                Info_Activity.dateActivity = Now
                Info_Activity.category = wfrmI.Text + "/" + wfrmI.Label5AX.Text + "/" + wfrmI.Label18.Text
                Info_Activity.remark = wfrmI.Label5.Text
                ' No values are reassigned, so this entry repeats the old and new values still
                ' held in Info_Activity from the last logged send.
                Call AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                                       Info_Activity.computer, _
                                                       Info_USER.login, _
                                                       Info_Activity.category, _
                                                       Info_Activity.remark, _
                                                       Info_Activity.old_data, _
                                                       Info_Activity.new_data)
            Case 3
                fg_req_APW_ret_email = -1
                SetAPW_state = RET_ERR
                wfrmI.Label5.Text = StringaTesto(3139) ' ' ERRORE generico -> invio comando Annulla
                ' AUDIT TRAIL
                Info_Activity.dateActivity = Now
                Info_Activity.category = wfrmI.Text + "/" + wfrmI.Label5AX.Text + "/" + wfrmI.Label18.Text
                Info_Activity.remark = wfrmI.Label5.Text
                ' The entry shows the old value on both sides, which records the failure as no
                ' change.
                Info_Activity.new_data = Info_Activity.old_data
                Call AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                                       Info_Activity.computer, _
                                                       Info_USER.login, _
                                                       Info_Activity.category, _
                                                       Info_Activity.remark, _
                                                       Info_Activity.old_data, _
                                                       Info_Activity.new_data)
        End Select
        wfrmI = Nothing
    End Sub

    ''' <summary>
    ''' Same pattern as the return e-mail step, for the SMTP user name in TextBox1 sent with
    ''' DGSMTPUSER; its end code is 6.
    ''' </summary>
    Private Sub setAPW_smtp_user()
        Const RET_ERR As Integer = 6
        '
        Dim wfrmI As FormImposta_APW = FormImposta_APW
        '
        Select Case fg_req_APW_smtp_user
            Case -1
                SetAPW_state = RET_ERR
                Exit Sub
            Case 0  ' invio richiesta
                fg_req_APW_smtp_user = 1
                ' Here the status text is set before the command is queued; neither line depends
                ' on the other, so the order has no effect.
                wfrmI.Label5.Text = StringaTesto(2956) ' invio richiesta
                ListBox_SerCmd.Items.Add("<000>DGSMTPUSER;" & wfrmI.TextBox1.Text)
                ' AUDIT TRAIL
                Info_Activity.dateActivity = Now
                Info_Activity.category = wfrmI.Text + "/" + wfrmI.Label5AX.Text + "/" + wfrmI.Label12.Text
                Info_Activity.remark = wfrmI.Label5.Text
                Info_Activity.new_data = wfrmI.TextBox1.Text
                ' Old value taken from the cached APW_smtp_user of entry matr, next to the typed
                ' text as the new value.
                Info_Activity.old_data = Info_AP(matr).APW_smtp_user
                Call AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                                       Info_Activity.computer, _
                                                       Info_USER.login, _
                                                       Info_Activity.category, _
                                                       Info_Activity.remark, _
                                                       Info_Activity.old_data, _
                                                       Info_Activity.new_data)
            Case 2
                fg_req_APW_smtp_user = -1
                SetAPW_state = RET_ERR
                ' Refused request; the flag becomes -1 and the code 6 is written at once.
                wfrmI.Label5.Text = StringaTesto(2957) ' NON esegue' -> invio comando Annulla
                ' AUDIT TRAIL
                Info_Activity.dateActivity = Now
                Info_Activity.category = wfrmI.Text + "/" + wfrmI.Label5AX.Text + "/" + wfrmI.Label12.Text
                Info_Activity.remark = wfrmI.Label5.Text
                ' Old and new values are reused from the shared record, as in the other steps.
                Call AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                                       Info_Activity.computer, _
                                                       Info_USER.login, _
                                                       Info_Activity.category, _
                                                       Info_Activity.remark, _
                                                       Info_Activity.old_data, _
                                                       Info_Activity.new_data)
            Case 3
                fg_req_APW_smtp_user = -1
                SetAPW_state = RET_ERR
                wfrmI.Label5.Text = StringaTesto(2958) ' ' ERRORE generico -> invio comando Annulla
                ' AUDIT TRAIL
                Info_Activity.dateActivity = Now
                Info_Activity.category = wfrmI.Text + "/" + wfrmI.Label5AX.Text + "/" + wfrmI.Label12.Text
                Info_Activity.remark = wfrmI.Label5.Text
                ' Logged as no change: new is set equal to old.
                Info_Activity.new_data = Info_Activity.old_data
                Call AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                                       Info_Activity.computer, _
                                                       Info_USER.login, _
                                                       Info_Activity.category, _
                                                       Info_Activity.remark, _
                                                       Info_Activity.old_data, _
                                                       Info_Activity.new_data)
        End Select
        wfrmI = Nothing
    End Sub

    ''' <summary>
    ''' Queues TextBox2 with DGSMTPPSW. The queued command contains the typed text, but every audit
    ''' entry written by this method replaces both old and new values with four asterisks, including
    ''' the two error cases.
    ''' </summary>
    Private Sub setAPW_smtp_psw()
        Const RET_ERR As Integer = 7
        '
        Dim wfrmI As FormImposta_APW = FormImposta_APW
        '
        Select Case fg_req_APW_smtp_psw
            Case -1
                SetAPW_state = RET_ERR
                Exit Sub
            Case 0  ' invio richiesta
                fg_req_APW_smtp_psw = 1
                wfrmI.Label5.Text = StringaTesto(2959) ' invio richiesta
                ' The typed text goes into the list item unmasked; only the audit fields below are
                ' masked.
                ListBox_SerCmd.Items.Add("<000>DGSMTPPSW;" & wfrmI.TextBox2.Text)
                ' AUDIT TRAIL
                Info_Activity.dateActivity = Now
                Info_Activity.category = wfrmI.Text + "/" + wfrmI.Label5AX.Text + "/" + wfrmI.Label13.Text
                Info_Activity.remark = wfrmI.Label5.Text
                ' Both values are masked and the cached password is never read, so the log shows
                ' only that a change was requested.
                Info_Activity.new_data = "****"
                Info_Activity.old_data = "****"
                Call AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                                       Info_Activity.computer, _
                                                       Info_USER.login, _
                                                       Info_Activity.category, _
                                                       Info_Activity.remark, _
                                                       Info_Activity.old_data, _
                                                       Info_Activity.new_data)
            Case 2
                fg_req_APW_smtp_psw = -1
                SetAPW_state = RET_ERR
                wfrmI.Label5.Text = StringaTesto(2960) ' NON esegue' -> invio comando Annulla
                ' AUDIT TRAIL
                Info_Activity.dateActivity = Now
                Info_Activity.category = wfrmI.Text + "/" + wfrmI.Label5AX.Text + "/" + wfrmI.Label13.Text
                Info_Activity.remark = wfrmI.Label5.Text
                ' These fields are reassigned instead of reused. Info_Activity is shared, so
                ' without these lines the entry would carry whatever the last logged step left
                ' there, which could be another step's values.
                Info_Activity.new_data = "****"
                Info_Activity.old_data = "****"
                Call AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                                       Info_Activity.computer, _
                                                       Info_USER.login, _
                                                       Info_Activity.category, _
                                                       Info_Activity.remark, _
                                                       Info_Activity.old_data, _
                                                       Info_Activity.new_data)
            Case 3
                fg_req_APW_smtp_psw = -1
                SetAPW_state = RET_ERR
                wfrmI.Label5.Text = StringaTesto(2961) ' ' ERRORE generico -> invio comando Annulla
                ' AUDIT TRAIL
                Info_Activity.dateActivity = Now
                Info_Activity.category = wfrmI.Text + "/" + wfrmI.Label5AX.Text + "/" + wfrmI.Label13.Text
                Info_Activity.remark = wfrmI.Label5.Text
                ' Masking is repeated for the generic error too; copying old into new, as other
                ' steps do, would not set anything without these lines.
                Info_Activity.new_data = "****"
                Info_Activity.old_data = "****"
                Call AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                                       Info_Activity.computer, _
                                                       Info_USER.login, _
                                                       Info_Activity.category, _
                                                       Info_Activity.remark, _
                                                       Info_Activity.old_data, _
                                                       Info_Activity.new_data)
        End Select
        wfrmI = Nothing
    End Sub

    ''' <summary>
    ''' SMTP server step: TextBox5 is queued with DGSMTPSERVER under the &lt;000&gt; prefix, with
    ''' end code 8.
    ''' </summary>
    Private Sub setAPW_smtp_server()
        Const RET_ERR As Integer = 8
        '
        Dim wfrmI As FormImposta_APW = FormImposta_APW
        '
        Select Case fg_req_APW_smtp_server
            Case -1
                SetAPW_state = RET_ERR
                Exit Sub
            Case 0  ' invio richiesta
                fg_req_APW_smtp_server = 1
                ' The server text is appended as typed; nothing here checks its format.
                ListBox_SerCmd.Items.Add("<000>DGSMTPSERVER;" & wfrmI.TextBox5.Text)
                wfrmI.Label5.Text = StringaTesto(2962) ' invio richiesta
                ' AUDIT TRAIL
                Info_Activity.dateActivity = Now
                Info_Activity.category = wfrmI.Text + "/" + wfrmI.Label5AX.Text + "/" + wfrmI.Label16.Text
                Info_Activity.remark = wfrmI.Label5.Text
                Info_Activity.new_data = wfrmI.TextBox5.Text
                ' The cached APW_smtp_server of entry matr is logged as the value being replaced.
                Info_Activity.old_data = Info_AP(matr).APW_smtp_server
                Call AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                                       Info_Activity.computer, _
                                                       Info_USER.login, _
                                                       Info_Activity.category, _
                                                       Info_Activity.remark, _
                                                       Info_Activity.old_data, _
                                                       Info_Activity.new_data)
            Case 2
                fg_req_APW_smtp_server = -1
                SetAPW_state = RET_ERR
                wfrmI.Label5.Text = StringaTesto(2963) ' NON esegue' -> invio comando Annulla
                ' AUDIT TRAIL
                Info_Activity.dateActivity = Now
                Info_Activity.category = wfrmI.Text + "/" + wfrmI.Label5AX.Text + "/" + wfrmI.Label16.Text
                Info_Activity.remark = wfrmI.Label5.Text
                ' The entry reuses the values left in Info_Activity, normally those from this
                ' step's send.
                Call AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                                       Info_Activity.computer, _
                                                       Info_USER.login, _
                                                       Info_Activity.category, _
                                                       Info_Activity.remark, _
                                                       Info_Activity.old_data, _
                                                       Info_Activity.new_data)
            Case 3
                fg_req_APW_smtp_server = -1
                SetAPW_state = RET_ERR
                wfrmI.Label5.Text = StringaTesto(2964) ' ' ERRORE generico -> invio comando Annulla
                ' AUDIT TRAIL
                Info_Activity.dateActivity = Now
                Info_Activity.category = wfrmI.Text + "/" + wfrmI.Label5AX.Text + "/" + wfrmI.Label16.Text
                Info_Activity.remark = wfrmI.Label5.Text
                ' Recorded as no change by copying old into new.
                Info_Activity.new_data = Info_Activity.old_data
                Call AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                                       Info_Activity.computer, _
                                                       Info_USER.login, _
                                                       Info_Activity.category, _
                                                       Info_Activity.remark, _
                                                       Info_Activity.old_data, _
                                                       Info_Activity.new_data)
        End Select
        wfrmI = Nothing
    End Sub

    ''' <summary>
    ''' SMTP port step: TextBox6 is queued with DGSMTPPORT, with end code 9.
    ''' </summary>
    Private Sub setAPW_smtp_port()
        Const RET_ERR As Integer = 9
        '
        Dim wfrmI As FormImposta_APW = FormImposta_APW
        '
        Select Case fg_req_APW_smtp_port
            Case -1
                SetAPW_state = RET_ERR
                Exit Sub
            Case 0  ' invio richiesta
                fg_req_APW_smtp_port = 1
                ' The port is sent as the text in the box. No numeric check happens here, so any
                ' text, including an empty one, reaches the command.
                ListBox_SerCmd.Items.Add("<000>DGSMTPPORT;" & wfrmI.TextBox6.Text)
                wfrmI.Label5.Text = StringaTesto(2965) ' invio richiesta
                ' AUDIT TRAIL
                Info_Activity.dateActivity = Now
                Info_Activity.category = wfrmI.Text + "/" + wfrmI.Label5AX.Text + "/" + wfrmI.Label17.Text
                Info_Activity.remark = wfrmI.Label5.Text
                Info_Activity.new_data = wfrmI.TextBox6.Text
                ' The cached APW_smtp_port of entry matr becomes the logged old value.
                Info_Activity.old_data = Info_AP(matr).APW_smtp_port
                Call AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                                       Info_Activity.computer, _
                                                       Info_USER.login, _
                                                       Info_Activity.category, _
                                                       Info_Activity.remark, _
                                                       Info_Activity.old_data, _
                                                       Info_Activity.new_data)
            Case 2
                fg_req_APW_smtp_port = -1
                SetAPW_state = RET_ERR
                wfrmI.Label5.Text = StringaTesto(2966) ' NON esegue' -> invio comando Annulla
                ' AUDIT TRAIL
                Info_Activity.dateActivity = Now
                Info_Activity.category = wfrmI.Text + "/" + wfrmI.Label5AX.Text + "/" + wfrmI.Label17.Text
                Info_Activity.remark = wfrmI.Label5.Text
                ' Values are reused from the shared record, as in the other refused cases.
                Call AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                                       Info_Activity.computer, _
                                                       Info_USER.login, _
                                                       Info_Activity.category, _
                                                       Info_Activity.remark, _
                                                       Info_Activity.old_data, _
                                                       Info_Activity.new_data)
            Case 3
                fg_req_APW_smtp_port = -1
                SetAPW_state = RET_ERR
                wfrmI.Label5.Text = StringaTesto(2967) ' ' ERRORE generico -> invio comando Annulla
                ' AUDIT TRAIL
                Info_Activity.dateActivity = Now
                Info_Activity.category = wfrmI.Text + "/" + wfrmI.Label5AX.Text + "/" + wfrmI.Label17.Text
                Info_Activity.remark = wfrmI.Label5.Text
                ' Old copied into new so that the failure logs no change.
                Info_Activity.new_data = Info_Activity.old_data
                Call AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                                       Info_Activity.computer, _
                                                       Info_USER.login, _
                                                       Info_Activity.category, _
                                                       Info_Activity.remark, _
                                                       Info_Activity.old_data, _
                                                       Info_Activity.new_data)
        End Select
        wfrmI = Nothing
    End Sub

    ''' <summary>
    ''' Flag step for the SMTP configuration, driven by CheckBox1 instead of a text box; end code
    ''' 10.
    ''' </summary>
    Private Sub setAPW_smtp_cfg()
        Const RET_ERR As Integer = 10
        '
        Dim wfrmI As FormImposta_APW = FormImposta_APW
        '
        Select Case fg_req_APW_smtp_cfg
            Case -1
                SetAPW_state = RET_ERR
                Exit Sub
            Case 0  ' invio richiesta
                fg_req_APW_smtp_cfg = 1
                wfrmI.Label5.Text = StringaTesto(2968) ' invio richiesta
                '
                If wfrmI.CheckBox1.Checked Then
                    ListBox_SerCmd.Items.Add("<000>DGSMTPCFG;1")
                    Info_Activity.new_data = wfrmI.CheckBox1.Text + "=YES"
                Else
                    ListBox_SerCmd.Items.Add("<000>DGSMTPCFG;0")
                    Info_Activity.new_data = wfrmI.CheckBox1.Text + "=NO"
                End If
                ' AUDIT TRAIL
                Info_Activity.dateActivity = Now
                ' Here the category ends with the checkbox caption, since this setting has no
                ' separate label.
                Info_Activity.category = wfrmI.Text + "/" + wfrmI.Label5AX.Text + "/" + wfrmI.CheckBox1.Text
                Info_Activity.remark = wfrmI.Label5.Text
                ' Only the cached text 1 counts as enabled. Any other value, empty included, is
                ' logged as NO, so the old value appears in the same caption=YES/NO form as the
                ' new one.
                If Info_AP(matr).APW_smtp_cfg = "1" Then
                    Info_Activity.old_data = wfrmI.CheckBox1.Text + "=YES"
                Else
                    Info_Activity.old_data = wfrmI.CheckBox1.Text + "=NO"
                End If
                Call AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                                       Info_Activity.computer, _
                                                       Info_USER.login, _
                                                       Info_Activity.category, _
                                                       Info_Activity.remark, _
                                                       Info_Activity.old_data, _
                                                       Info_Activity.new_data)
            Case 2
                fg_req_APW_smtp_cfg = -1
                SetAPW_state = RET_ERR
                wfrmI.Label5.Text = StringaTesto(2969) ' NON esegue' -> invio comando Annulla
                ' AUDIT TRAIL
                Info_Activity.dateActivity = Now
                Info_Activity.category = wfrmI.Text + "/" + wfrmI.Label5AX.Text + "/" + wfrmI.CheckBox1.Text
                Info_Activity.remark = wfrmI.Label5.Text
                ' The caption=YES/NO pair set when the request was queued is normally still in the
                ' shared record and is logged again.
                Call AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                                       Info_Activity.computer, _
                                                       Info_USER.login, _
                                                       Info_Activity.category, _
                                                       Info_Activity.remark, _
                                                       Info_Activity.old_data, _
                                                       Info_Activity.new_data)
            Case 3
                fg_req_APW_smtp_cfg = -1
                SetAPW_state = RET_ERR
                wfrmI.Label5.Text = StringaTesto(2970) ' ' ERRORE generico -> invio comando Annulla
                ' AUDIT TRAIL
                Info_Activity.dateActivity = Now
                Info_Activity.category = wfrmI.Text + "/" + wfrmI.Label5AX.Text + "/" + wfrmI.CheckBox1.Text
                Info_Activity.remark = wfrmI.Label5.Text
                ' With new copied from old, the failed change shows the previous YES or NO on both
                ' sides.
                Info_Activity.new_data = Info_Activity.old_data
                Call AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                                       Info_Activity.computer, _
                                                       Info_USER.login, _
                                                       Info_Activity.category, _
                                                       Info_Activity.remark, _
                                                       Info_Activity.old_data, _
                                                       Info_Activity.new_data)
        End Select
        wfrmI = Nothing
    End Sub

    ''' <summary>
    ''' FTP server step: TextBox8 is queued with DGFTPSERVER, logged under section Label3B, with end
    ''' code 11.
    ''' </summary>
    Private Sub setAPW_ftp_server()
        Const RET_ERR As Integer = 11
        '
        Dim wfrmI As FormImposta_APW = FormImposta_APW
        '
        Select Case fg_req_APW_ftp_server
            Case -1
                SetAPW_state = RET_ERR
                Exit Sub
            Case 0  ' invio richiesta
                fg_req_APW_ftp_server = 1
                ' The text is appended as typed after the semicolon.
                ListBox_SerCmd.Items.Add("<000>DGFTPSERVER;" & wfrmI.TextBox8.Text)
                wfrmI.Label5.Text = StringaTesto(2971) ' invio richiesta
                ' AUDIT TRAIL
                Info_Activity.dateActivity = Now
                Info_Activity.category = wfrmI.Text + "/" + wfrmI.Label3B.Text + "/" + wfrmI.Label19.Text
                Info_Activity.remark = wfrmI.Label5.Text
                Info_Activity.new_data = wfrmI.TextBox8.Text
                ' The cached APW_ftp_server of entry matr is the logged old value.
                Info_Activity.old_data = Info_AP(matr).APW_ftp_server
                Call AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                                       Info_Activity.computer, _
                                                       Info_USER.login, _
                                                       Info_Activity.category, _
                                                       Info_Activity.remark, _
                                                       Info_Activity.old_data, _
                                                       Info_Activity.new_data)
            Case 2
                fg_req_APW_ftp_server = -1
                SetAPW_state = RET_ERR
                wfrmI.Label5.Text = StringaTesto(2972) ' NON esegue' -> invio comando Annulla
                ' AUDIT TRAIL
                Info_Activity.dateActivity = Now
                Info_Activity.category = wfrmI.Text + "/" + wfrmI.Label3B.Text + "/" + wfrmI.Label19.Text
                Info_Activity.remark = wfrmI.Label5.Text
                ' Values are reused from the shared record.
                Call AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                                       Info_Activity.computer, _
                                                       Info_USER.login, _
                                                       Info_Activity.category, _
                                                       Info_Activity.remark, _
                                                       Info_Activity.old_data, _
                                                       Info_Activity.new_data)
            Case 3
                fg_req_APW_ftp_server = -1
                SetAPW_state = RET_ERR
                wfrmI.Label5.Text = StringaTesto(2973) ' ' ERRORE generico -> invio comando Annulla
                ' AUDIT TRAIL
                Info_Activity.dateActivity = Now
                Info_Activity.category = wfrmI.Text + "/" + wfrmI.Label3B.Text + "/" + wfrmI.Label19.Text
                Info_Activity.remark = wfrmI.Label5.Text
                ' Logged as no change.
                Info_Activity.new_data = Info_Activity.old_data
                Call AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                                       Info_Activity.computer, _
                                                       Info_USER.login, _
                                                       Info_Activity.category, _
                                                       Info_Activity.remark, _
                                                       Info_Activity.old_data, _
                                                       Info_Activity.new_data)
        End Select
        wfrmI = Nothing
    End Sub

    ''' <summary>
    ''' FTP user step: TextBox9 is queued with DGFTPUSER under section Label3B, with end code 12.
    ''' </summary>
    Private Sub setAPW_ftp_user()
        Const RET_ERR As Integer = 12
        '
        Dim wfrmI As FormImposta_APW = FormImposta_APW
        '
        Select Case fg_req_APW_ftp_user
            Case -1
                SetAPW_state = RET_ERR
                Exit Sub
            Case 0  ' invio richiesta
                fg_req_APW_ftp_user = 1
                wfrmI.Label5.Text = StringaTesto(2974) ' invio richiesta
                ListBox_SerCmd.Items.Add("<000>DGFTPUSER;" & wfrmI.TextBox9.Text)
                ' AUDIT TRAIL
                Info_Activity.dateActivity = Now
                Info_Activity.category = wfrmI.Text + "/" + wfrmI.Label3B.Text + "/" + wfrmI.Label20.Text
                Info_Activity.remark = wfrmI.Label5.Text
                Info_Activity.new_data = wfrmI.TextBox9.Text
                ' The old value comes from the cached APW_ftp_user of entry matr.
                Info_Activity.old_data = Info_AP(matr).APW_ftp_user
                Call AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                                       Info_Activity.computer, _
                                                       Info_USER.login, _
                                                       Info_Activity.category, _
                                                       Info_Activity.remark, _
                                                       Info_Activity.old_data, _
                                                       Info_Activity.new_data)
            Case 2
                fg_req_APW_ftp_user = -1
                SetAPW_state = RET_ERR
                wfrmI.Label5.Text = StringaTesto(2975) ' NON esegue' -> invio comando Annulla
                ' AUDIT TRAIL
                Info_Activity.dateActivity = Now
                Info_Activity.category = wfrmI.Text + "/" + wfrmI.Label3B.Text + "/" + wfrmI.Label20.Text
                Info_Activity.remark = wfrmI.Label5.Text
                ' The refused entry reuses what the shared record holds.
                Call AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                                       Info_Activity.computer, _
                                                       Info_USER.login, _
                                                       Info_Activity.category, _
                                                       Info_Activity.remark, _
                                                       Info_Activity.old_data, _
                                                       Info_Activity.new_data)
            Case 3
                fg_req_APW_ftp_user = -1
                SetAPW_state = RET_ERR
                wfrmI.Label5.Text = StringaTesto(2976) ' ' ERRORE generico -> invio comando Annulla
                ' AUDIT TRAIL
                Info_Activity.dateActivity = Now
                Info_Activity.category = wfrmI.Text + "/" + wfrmI.Label3B.Text + "/" + wfrmI.Label20.Text
                Info_Activity.remark = wfrmI.Label5.Text
                ' The failure is shown as no change.
                Info_Activity.new_data = Info_Activity.old_data
                Call AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                                       Info_Activity.computer, _
                                                       Info_USER.login, _
                                                       Info_Activity.category, _
                                                       Info_Activity.remark, _
                                                       Info_Activity.old_data, _
                                                       Info_Activity.new_data)
        End Select
        wfrmI = Nothing
    End Sub

    ''' <summary>
    ''' FTP password step: TextBox10 is queued with DGFTPPSW, with end code 13. As in the SMTP
    ''' password step, all three audit entries mask both values.
    ''' </summary>
    Private Sub setAPW_ftp_psw()
        Const RET_ERR As Integer = 13
        '
        Dim wfrmI As FormImposta_APW = FormImposta_APW
        '
        Select Case fg_req_APW_ftp_psw
            Case -1
                SetAPW_state = RET_ERR
                Exit Sub
            Case 0  ' invio richiesta
                fg_req_APW_ftp_psw = 1
                wfrmI.Label5.Text = StringaTesto(2977) ' invio richiesta
                ' The command carries the typed text; masking applies only to the log.
                ListBox_SerCmd.Items.Add("<000>DGFTPPSW;" & wfrmI.TextBox10.Text)
                ' AUDIT TRAIL
                Info_Activity.dateActivity = Now
                Info_Activity.category = wfrmI.Text + "/" + wfrmI.Label3B.Text + "/" + wfrmI.Label21.Text
                Info_Activity.remark = wfrmI.Label5.Text
                ' The cached password is never read; both sides are logged as asterisks.
                Info_Activity.new_data = "****"
                Info_Activity.old_data = "****"
                Call AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                                       Info_Activity.computer, _
                                                       Info_USER.login, _
                                                       Info_Activity.category, _
                                                       Info_Activity.remark, _
                                                       Info_Activity.old_data, _
                                                       Info_Activity.new_data)
            Case 2
                fg_req_APW_ftp_psw = -1
                SetAPW_state = RET_ERR
                wfrmI.Label5.Text = StringaTesto(2978) ' NON esegue' -> invio comando Annulla
                ' AUDIT TRAIL
                Info_Activity.dateActivity = Now
                Info_Activity.category = wfrmI.Text + "/" + wfrmI.Label3B.Text + "/" + wfrmI.Label21.Text
                Info_Activity.remark = wfrmI.Label5.Text
                ' Reassigned here so that a refused request cannot log values left in
                ' Info_Activity by another step.
                Info_Activity.new_data = "****"
                Info_Activity.old_data = "****"
                Call AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                                       Info_Activity.computer, _
                                                       Info_USER.login, _
                                                       Info_Activity.category, _
                                                       Info_Activity.remark, _
                                                       Info_Activity.old_data, _
                                                       Info_Activity.new_data)
            Case 3
                fg_req_APW_ftp_psw = -1
                SetAPW_state = RET_ERR
                wfrmI.Label5.Text = StringaTesto(2979) ' ' ERRORE generico -> invio comando Annulla
                ' AUDIT TRAIL
                Info_Activity.dateActivity = Now
                Info_Activity.category = wfrmI.Text + "/" + wfrmI.Label3B.Text + "/" + wfrmI.Label21.Text
                Info_Activity.remark = wfrmI.Label5.Text
                ' Masked for the generic error as well, so no entry of this method shows real
                ' text.
                Info_Activity.new_data = "****"
                Info_Activity.old_data = "****"
                Call AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, _
                                                       Info_Activity.computer, _
                                                       Info_USER.login, _
                                                       Info_Activity.category, _
                                                       Info_Activity.remark, _
                                                       Info_Activity.old_data, _
                                                       Info_Activity.new_data)
        End Select
        ' Drops the local reference only; the form keeps its state, including the status text just
        ' written to Label5.
        wfrmI = Nothing
    End Sub

End Class
