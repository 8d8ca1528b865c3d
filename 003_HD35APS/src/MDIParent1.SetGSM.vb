' Pushes GSM settings from the FormImposta_GSM form to a device one field at a time, by queueing
' text commands in ListBox_SerCmd and writing an audit row at each step. Every method is a small
' state step keyed on its own request flag: 0 queues the command and moves the flag to 1, 2 or 3
' closes the exchange with a status message and sets the flag to -1, and -1 only publishes the
' method's fixed state number in SetGSM_state. A flag of 1 matches no case, so calls made while it
' holds 1 have no effect. All methods share the Info_Activity record and overwrite its fields in
' place.
Imports System.ComponentModel
Imports System.IO.Ports

Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    '********* SET GSM PSW *********
    Private Sub setGSM_PSW()
        ' The state number for the password step is 2. The method reports it in SetGSM_state when
        ' it finds the exchange already closed (-1) or when it closes the exchange (2 or 3). Each
        ' method below has its own fixed number, rising by one per method from 2 up to 11.
        Dim state As Integer = 2 ' preset
        ' Refers to the form's default instance, so the text boxes and labels read here are the
        ' ones the user edited on screen. The local variable only shortens access.
        Dim _FormImposta_GSM As FormImposta_GSM = FormImposta_GSM

        ' Flag values are -1, 0, 1, 2 and 3. The value 1 falls through every case, so a call made
        ' while the command is pending only clears the local variable and returns.
        Select Case fg_req_GSM_psw
            Case -1
                ' A value of -1 means this field's exchange is finished, so the method only
                ' reports its state number and returns before touching the queue, the form or the
                ' audit trail.
                SetGSM_state = state
                Exit Sub
            Case 0
                ' The flag moves to 1 in the same step that queues the command. A later call
                ' therefore matches no case and cannot queue the command a second time.
                fg_req_GSM_psw = 1
                ' Commands take the form "<000>" + keyword + ";" + value. With TextBox30 holding
                ' ab12, the queued item is <000>DGPRSPSW;ab12. The text is sent exactly as typed,
                ' with no trimming or checking.
                ListBox_SerCmd.Items.Add("<000>" + "DGPRSPSW" + ";" + _FormImposta_GSM.TextBox30.Text)
                ' The status text is fetched from the StringaTesto table by index, and the same
                ' label text then becomes the audit remark. Each outcome of each method uses its
                ' own index.
                _FormImposta_GSM.Label5.Text = StringaTesto(2944)
                Info_Activity.dateActivity = Now
                ' The audit category is a slash-joined path of the form caption, the group label
                ' and the field label, giving text such as Caption/Group/Field.
                Info_Activity.category = _FormImposta_GSM.Text + "/" + _FormImposta_GSM.Label2.Text + "/" + _FormImposta_GSM.Label37.Text ' MADRE/MADRE/FIGLIA
                Info_Activity.remark = _FormImposta_GSM.Label5.Text
                ' Both values are masked, so the password itself never reaches the audit table.
                ' The masked pair is left in Info_Activity for the closing step, unless other code
                ' overwrites it before then.
                Info_Activity.new_data = "****"
                Info_Activity.old_data = "****"
                ' This row is written with Info_Activity.login as the user, as are the rows of the
                ' PIN and APN methods. The methods from return e-mail onward pass Info_USER.login
                ' instead.
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            Case 2
                ' Reaching 2 ends the exchange. The flag goes to -1, so later calls take the
                ' early-return branch, and the state number is published.
                fg_req_GSM_psw = -1
                SetGSM_state = state
                _FormImposta_GSM.Label5.Text = StringaTesto(2945)
                Info_Activity.dateActivity = Now
                Info_Activity.category = _FormImposta_GSM.Text + "/" + _FormImposta_GSM.Label2.Text + "/" + _FormImposta_GSM.Label37.Text ' MADRE/MADRE/FIGLIA
                Info_Activity.remark = _FormImposta_GSM.Label5.Text
                ' No old or new value is set in this branch. The row therefore reuses whatever
                ' Info_Activity currently holds, which is normally the masked pair written when
                ' the command was queued.
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            Case 3
                ' Case 3 also ends the exchange and publishes the state, but it shows its own
                ' status text and logs the value differently.
                fg_req_GSM_psw = -1
                SetGSM_state = state
                _FormImposta_GSM.Label5.Text = StringaTesto(2946)
                Info_Activity.dateActivity = Now
                Info_Activity.category = _FormImposta_GSM.Text + "/" + _FormImposta_GSM.Label2.Text + "/" + _FormImposta_GSM.Label37.Text ' MADRE/MADRE/FIGLIA
                Info_Activity.remark = _FormImposta_GSM.Label5.Text
                ' Copying the old value over the new one makes the audit row record this outcome
                ' as no change to the setting.
                Info_Activity.new_data = Info_Activity.old_data
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
        End Select
        ' Clearing the local variable only drops this method's reference. It neither closes nor
        ' resets the form, whose fields keep their values for the next step.
        _FormImposta_GSM = Nothing
    End Sub '********* SET GSM PSW *********


    '********* SET GSM PIN *********
    Private Sub setGSM_pin()
        ' State number 3 identifies the PIN step. The flow matches the password method; only the
        ' flag, the keyword, the text box, the field label and the message indexes differ.
        Dim state As Integer = 3 ' preset
        Dim _FormImposta_GSM As FormImposta_GSM = FormImposta_GSM

        Select Case fg_req_GSM_pin
            Case -1
                SetGSM_state = state
                Exit Sub
            Case 0
                fg_req_GSM_pin = 1
                ' The PIN goes out exactly as typed in TextBox3, so 1234 queues <000>DGPIN;1234.
                ListBox_SerCmd.Items.Add("<000>" + "DGPIN" + ";" + _FormImposta_GSM.TextBox3.Text)
                _FormImposta_GSM.Label5.Text = StringaTesto(2947)
                Info_Activity.dateActivity = Now
                Info_Activity.category = _FormImposta_GSM.Text + "/" + _FormImposta_GSM.Label2.Text + "/" + _FormImposta_GSM.Label15.Text ' MADRE/MADRE/FIGLIA
                Info_Activity.remark = _FormImposta_GSM.Label5.Text
                ' The values are masked as for the password, which keeps the PIN out of the audit
                ' table.
                Info_Activity.new_data = "****"
                Info_Activity.old_data = "****"
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            Case 2
                ' The flag goes to -1 here, so the next call returns early with state 3.
                fg_req_GSM_pin = -1
                SetGSM_state = state
                _FormImposta_GSM.Label5.Text = StringaTesto(2948)
                Info_Activity.dateActivity = Now
                Info_Activity.category = _FormImposta_GSM.Text + "/" + _FormImposta_GSM.Label2.Text + "/" + _FormImposta_GSM.Label15.Text ' MADRE/MADRE/FIGLIA
                Info_Activity.remark = _FormImposta_GSM.Label5.Text
                ' The old and new values logged here are those left in Info_Activity by the
                ' queueing step.
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            Case 3
                fg_req_GSM_pin = -1
                SetGSM_state = state
                _FormImposta_GSM.Label5.Text = StringaTesto(2949)
                Info_Activity.dateActivity = Now
                Info_Activity.category = _FormImposta_GSM.Text + "/" + _FormImposta_GSM.Label2.Text + "/" + _FormImposta_GSM.Label15.Text ' MADRE/MADRE/FIGLIA
                Info_Activity.remark = _FormImposta_GSM.Label5.Text
                ' If nothing has changed them since queueing, both sides are already ****, so this
                ' copy keeps the PIN hidden.
                Info_Activity.new_data = Info_Activity.old_data
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
        End Select
        _FormImposta_GSM = Nothing
    End Sub '********* SET GSM PIN *********


    '********* SET GSM APN *********
    Private Sub setGSM_apn()
        ' State 4. Unlike the two secret fields, the APN is logged in clear, with both its old and
        ' its new value.
        Dim state As Integer = 4 ' preset
        Dim _FormImposta_GSM As FormImposta_GSM = FormImposta_GSM

        Select Case fg_req_GSM_apn
            Case -1
                SetGSM_state = state
                Exit Sub
            Case 0
                fg_req_GSM_apn = 1
                ' With internet.example in TextBox4, the queued item is
                ' <000>DGAPN;internet.example.
                ListBox_SerCmd.Items.Add("<000>" + "DGAPN" + ";" + _FormImposta_GSM.TextBox4.Text)
                _FormImposta_GSM.Label5.Text = StringaTesto(2950)
                Info_Activity.dateActivity = Now
                Info_Activity.category = _FormImposta_GSM.Text + "/" + _FormImposta_GSM.Label2.Text + "/" + _FormImposta_GSM.Label14.Text ' MADRE/MADRE/FIGLIA
                Info_Activity.remark = _FormImposta_GSM.Label5.Text
                Info_Activity.new_data = _FormImposta_GSM.TextBox4.Text
                ' The old value is read from the stored device data at Info_AP(matr), not from any
                ' reply. The row therefore shows what the program last held for this field.
                Info_Activity.old_data = Info_AP(matr).GSM_apn
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            Case 2
                fg_req_GSM_apn = -1
                SetGSM_state = state
                ' This branch keeps the TextBox4 and Info_AP values set during queueing, so its
                ' row records the change from old to new.
                _FormImposta_GSM.Label5.Text = StringaTesto(2951)
                Info_Activity.dateActivity = Now
                Info_Activity.category = _FormImposta_GSM.Text + "/" + _FormImposta_GSM.Label2.Text + "/" + _FormImposta_GSM.Label14.Text ' MADRE/MADRE/FIGLIA
                Info_Activity.remark = _FormImposta_GSM.Label5.Text
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            Case 3
                fg_req_GSM_apn = -1
                SetGSM_state = state
                _FormImposta_GSM.Label5.Text = StringaTesto(2952)
                Info_Activity.dateActivity = Now
                Info_Activity.category = _FormImposta_GSM.Text + "/" + _FormImposta_GSM.Label2.Text + "/" + _FormImposta_GSM.Label14.Text ' MADRE/MADRE/FIGLIA
                Info_Activity.remark = _FormImposta_GSM.Label5.Text
                ' Case 3 drops the new value from the log by copying the old value over it.
                Info_Activity.new_data = Info_Activity.old_data
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
        End Select
        ' Releasing the local variable has no effect on the form or on Info_AP.
        _FormImposta_GSM = Nothing
    End Sub '********* SET GSM APN *********


    '********* SET GSM RET EMAIL *********
    Private Sub setGSM_ret_email()
        ' State 5. From here on, the category uses Label5A as the group label, and audit rows
        ' carry Info_USER.login as the user.
        Dim state As Integer = 5 ' preset
        Dim _FormImposta_GSM As FormImposta_GSM = FormImposta_GSM

        Select Case fg_req_GSM_ret_email
            Case -1
                SetGSM_state = state
                Exit Sub
            Case 0
                fg_req_GSM_ret_email = 1
                ListBox_SerCmd.Items.Add("<000>" + "DGRETEMAIL" + ";" + _FormImposta_GSM.TextBox7.Text)
                _FormImposta_GSM.Label5.Text = StringaTesto(2953)
                Info_Activity.dateActivity = Now
                Info_Activity.category = _FormImposta_GSM.Text + "/" + _FormImposta_GSM.Label5A.Text + "/" + _FormImposta_GSM.Label18.Text ' MADRE/MADRE/FIGLIA
                Info_Activity.remark = _FormImposta_GSM.Label5.Text
                Info_Activity.new_data = _FormImposta_GSM.TextBox7.Text
                ' The previous address comes from the stored device data and is logged next to the
                ' new one.
                Info_Activity.old_data = Info_AP(matr).GSM_ret_email
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            Case 2
                fg_req_GSM_ret_email = -1
                SetGSM_state = state
                _FormImposta_GSM.Label5.Text = StringaTesto(2954)
                Info_Activity.dateActivity = Now
                Info_Activity.category = _FormImposta_GSM.Text + "/" + _FormImposta_GSM.Label5A.Text + "/" + _FormImposta_GSM.Label18.Text ' MADRE/MADRE/FIGLIA
                Info_Activity.remark = _FormImposta_GSM.Label5.Text
                ' The old and new values are the ones set in the queueing step, unless other code
                ' wrote to Info_Activity in between.
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            Case 3
                fg_req_GSM_ret_email = -1
                SetGSM_state = state
                _FormImposta_GSM.Label5.Text = StringaTesto(2955)
                Info_Activity.dateActivity = Now
                Info_Activity.category = _FormImposta_GSM.Text + "/" + _FormImposta_GSM.Label5A.Text + "/" + _FormImposta_GSM.Label18.Text ' MADRE/MADRE/FIGLIA
                Info_Activity.remark = _FormImposta_GSM.Label5.Text
                ' The audit row records the address as unchanged for this outcome.
                Info_Activity.new_data = Info_Activity.old_data
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
        End Select
        _FormImposta_GSM = Nothing
    End Sub '********* SET GSM RET EMAIL *********


    '********* SET GSM SMTP USER *********
    Private Sub setGSM_smtp_user()
        ' State 6. The SMTP user name follows the same path as the return e-mail address,
        ' including its group label and login source.
        Dim state As Integer = 6 ' preset
        Dim _FormImposta_GSM As FormImposta_GSM = FormImposta_GSM

        Select Case fg_req_GSM_smtp_user
            Case -1
                SetGSM_state = state
                Exit Sub
            Case 0
                fg_req_GSM_smtp_user = 1
                ' TextBox1 supplies the user name. For example, mailer queues
                ' <000>DGSMTPUSER;mailer.
                ListBox_SerCmd.Items.Add("<000>" + "DGSMTPUSER" + ";" + _FormImposta_GSM.TextBox1.Text)
                _FormImposta_GSM.Label5.Text = StringaTesto(2956)
                Info_Activity.dateActivity = Now
                Info_Activity.category = _FormImposta_GSM.Text + "/" + _FormImposta_GSM.Label5A.Text + "/" + _FormImposta_GSM.Label12.Text ' MADRE/MADRE/FIGLIA
                Info_Activity.remark = _FormImposta_GSM.Label5.Text
                Info_Activity.new_data = _FormImposta_GSM.TextBox1.Text
                ' The previous user name comes from Info_AP(matr). User names are logged in clear,
                ' unlike passwords.
                Info_Activity.old_data = Info_AP(matr).GSM_smtp_user
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            Case 2
                fg_req_GSM_smtp_user = -1
                SetGSM_state = state
                _FormImposta_GSM.Label5.Text = StringaTesto(2957)
                Info_Activity.dateActivity = Now
                Info_Activity.category = _FormImposta_GSM.Text + "/" + _FormImposta_GSM.Label5A.Text + "/" + _FormImposta_GSM.Label12.Text ' MADRE/MADRE/FIGLIA
                Info_Activity.remark = _FormImposta_GSM.Label5.Text
                ' This branch reuses the values from queueing, so the row shows the change from
                ' old to new.
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            Case 3
                fg_req_GSM_smtp_user = -1
                SetGSM_state = state
                _FormImposta_GSM.Label5.Text = StringaTesto(2958)
                Info_Activity.dateActivity = Now
                Info_Activity.category = _FormImposta_GSM.Text + "/" + _FormImposta_GSM.Label5A.Text + "/" + _FormImposta_GSM.Label12.Text ' MADRE/MADRE/FIGLIA
                Info_Activity.remark = _FormImposta_GSM.Label5.Text
                ' Copying the old value over the new one logs no change.
                Info_Activity.new_data = Info_Activity.old_data
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
        End Select
        _FormImposta_GSM = Nothing
    End Sub '********* SET GSM SMTP USER *********


    '********* SET GSM SMTP PSW *********
    Private Sub setGSM_smtp_psw()
        ' State 7, the SMTP password. Every branch re-masks both audit values, so the password
        ' never reaches the audit table, even in the closing steps.
        Dim state As Integer = 7 ' preset
        Dim _FormImposta_GSM As FormImposta_GSM = FormImposta_GSM

        Select Case fg_req_GSM_smtp_psw
            Case -1
                SetGSM_state = state
                Exit Sub
            Case 0
                fg_req_GSM_smtp_psw = 1
                ' The password from TextBox2 is queued in clear in the command list, while the
                ' audit row receives only ****.
                ListBox_SerCmd.Items.Add("<000>" + "DGSMTPPSW" + ";" + _FormImposta_GSM.TextBox2.Text)
                _FormImposta_GSM.Label5.Text = StringaTesto(2959)
                Info_Activity.dateActivity = Now
                Info_Activity.category = _FormImposta_GSM.Text + "/" + _FormImposta_GSM.Label5A.Text + "/" + _FormImposta_GSM.Label13.Text ' MADRE/MADRE/FIGLIA
                Info_Activity.remark = _FormImposta_GSM.Label5.Text
                Info_Activity.new_data = "****"
                Info_Activity.old_data = "****"
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            Case 2
                fg_req_GSM_smtp_psw = -1
                SetGSM_state = state
                _FormImposta_GSM.Label5.Text = StringaTesto(2960)
                Info_Activity.dateActivity = Now
                Info_Activity.category = _FormImposta_GSM.Text + "/" + _FormImposta_GSM.Label5A.Text + "/" + _FormImposta_GSM.Label13.Text ' MADRE/MADRE/FIGLIA
                Info_Activity.remark = _FormImposta_GSM.Label5.Text
                ' Masking again here means this branch does not rely on values left in
                ' Info_Activity by the queueing step.
                Info_Activity.new_data = "****"
                Info_Activity.old_data = "****"
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            Case 3
                fg_req_GSM_smtp_psw = -1
                SetGSM_state = state
                _FormImposta_GSM.Label5.Text = StringaTesto(2961)
                Info_Activity.dateActivity = Now
                Info_Activity.category = _FormImposta_GSM.Text + "/" + _FormImposta_GSM.Label5A.Text + "/" + _FormImposta_GSM.Label13.Text ' MADRE/MADRE/FIGLIA
                Info_Activity.remark = _FormImposta_GSM.Label5.Text
                ' Because both sides are set to ****, case 3 looks the same in the log as case 2,
                ' apart from the remark.
                Info_Activity.new_data = "****"
                Info_Activity.old_data = "****"
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
        End Select
        _FormImposta_GSM = Nothing
    End Sub '********* SET GSM SMTP PSW *********


    '********* SET GSM SMTP SERVER *********
    Private Sub setGSM_smtp_server()
        ' State 8, the SMTP server. Both the old and the new host appear in the audit row.
        Dim state As Integer = 8 ' preset
        Dim _FormImposta_GSM As FormImposta_GSM = FormImposta_GSM

        Select Case fg_req_GSM_smtp_server
            Case -1
                SetGSM_state = state
                Exit Sub
            Case 0
                fg_req_GSM_smtp_server = 1
                ' With smtp.example in TextBox5, the queued item is
                ' <000>DGSMTPSERVER;smtp.example.
                ListBox_SerCmd.Items.Add("<000>" + "DGSMTPSERVER" + ";" + _FormImposta_GSM.TextBox5.Text)
                _FormImposta_GSM.Label5.Text = StringaTesto(2962)
                Info_Activity.dateActivity = Now
                Info_Activity.category = _FormImposta_GSM.Text + "/" + _FormImposta_GSM.Label5A.Text + "/" + _FormImposta_GSM.Label16.Text ' MADRE/MADRE/FIGLIA
                Info_Activity.remark = _FormImposta_GSM.Label5.Text
                Info_Activity.new_data = _FormImposta_GSM.TextBox5.Text
                ' The previous server comes from the stored device data at Info_AP(matr).
                Info_Activity.old_data = Info_AP(matr).GSM_smtp_server
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            Case 2
                fg_req_GSM_smtp_server = -1
                SetGSM_state = state
                _FormImposta_GSM.Label5.Text = StringaTesto(2963)
                Info_Activity.dateActivity = Now
                Info_Activity.category = _FormImposta_GSM.Text + "/" + _FormImposta_GSM.Label5A.Text + "/" + _FormImposta_GSM.Label16.Text ' MADRE/MADRE/FIGLIA
                Info_Activity.remark = _FormImposta_GSM.Label5.Text
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            Case 3
                fg_req_GSM_smtp_server = -1
                SetGSM_state = state
                _FormImposta_GSM.Label5.Text = StringaTesto(2964)
                Info_Activity.dateActivity = Now
                Info_Activity.category = _FormImposta_GSM.Text + "/" + _FormImposta_GSM.Label5A.Text + "/" + _FormImposta_GSM.Label16.Text ' MADRE/MADRE/FIGLIA
                Info_Activity.remark = _FormImposta_GSM.Label5.Text
                ' The audit row records the server as unchanged for this outcome.
                Info_Activity.new_data = Info_Activity.old_data
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
        End Select
        _FormImposta_GSM = Nothing
    End Sub '********* SET GSM SMTP SERVER *********


    '********* SET GSM SMTP PORT *********
    Private Sub setGSM_smtp_port()
        ' State 9, the SMTP port. The port is handled as text throughout.
        Dim state As Integer = 9 ' preset
        Dim _FormImposta_GSM As FormImposta_GSM = FormImposta_GSM

        Select Case fg_req_GSM_smtp_port
            Case -1
                SetGSM_state = state
                Exit Sub
            Case 0
                fg_req_GSM_smtp_port = 1
                ' The port text is sent without a numeric or range check. For example, 587 queues
                ' <000>DGSMTPPORT;587.
                ListBox_SerCmd.Items.Add("<000>" + "DGSMTPPORT" + ";" + _FormImposta_GSM.TextBox6.Text)
                _FormImposta_GSM.Label5.Text = StringaTesto(2965)
                Info_Activity.dateActivity = Now
                Info_Activity.category = _FormImposta_GSM.Text + "/" + _FormImposta_GSM.Label5A.Text + "/" + _FormImposta_GSM.Label17.Text ' MADRE/MADRE/FIGLIA
                Info_Activity.remark = _FormImposta_GSM.Label5.Text
                Info_Activity.new_data = _FormImposta_GSM.TextBox6.Text
                ' The old port comes from Info_AP(matr) and is logged next to the typed value.
                Info_Activity.old_data = Info_AP(matr).GSM_smtp_port
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            Case 2
                fg_req_GSM_smtp_port = -1
                SetGSM_state = state
                _FormImposta_GSM.Label5.Text = StringaTesto(2966)
                Info_Activity.dateActivity = Now
                Info_Activity.category = _FormImposta_GSM.Text + "/" + _FormImposta_GSM.Label5A.Text + "/" + _FormImposta_GSM.Label17.Text ' MADRE/MADRE/FIGLIA
                Info_Activity.remark = _FormImposta_GSM.Label5.Text
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            Case 3
                fg_req_GSM_smtp_port = -1
                SetGSM_state = state
                _FormImposta_GSM.Label5.Text = StringaTesto(2967)
                Info_Activity.dateActivity = Now
                Info_Activity.category = _FormImposta_GSM.Text + "/" + _FormImposta_GSM.Label5A.Text + "/" + _FormImposta_GSM.Label17.Text ' MADRE/MADRE/FIGLIA
                Info_Activity.remark = _FormImposta_GSM.Label5.Text
                ' The audit row records the port as unchanged for this outcome.
                Info_Activity.new_data = Info_Activity.old_data
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
        End Select
        _FormImposta_GSM = Nothing
    End Sub '********* SET GSM SMTP PORT *********


    '********* SET GSM SMTP CFG *********
    Private Sub setGSM_smtp_cfg()
        ' State 10. This is the only step driven by a check box rather than a text box, and it
        ' sends a 0/1 flag.
        Dim state As Integer = 10 ' preset
        Dim _FormImposta_GSM As FormImposta_GSM = FormImposta_GSM

        Select Case fg_req_GSM_smtp_cfg
            Case -1
                SetGSM_state = state
                Exit Sub
            Case 0
                fg_req_GSM_smtp_cfg = 1
                ' The status text is set before the branch because both branches share it.
                _FormImposta_GSM.Label5.Text = StringaTesto(2968)
                ' A checked box sends <000>DGSMTPCFG;1 and logs the new value as box text +
                ' "=YES". An unchecked box sends ;0 and logs "=NO".
                If _FormImposta_GSM.CheckBox1.Checked Then ' E' un flag
                    ListBox_SerCmd.Items.Add("<000>" + "DGSMTPCFG" + ";" + "1")
                    Info_Activity.new_data = _FormImposta_GSM.CheckBox1.Text + "=" + "YES"
                Else
                    ListBox_SerCmd.Items.Add("<000>" + "DGSMTPCFG" + ";" + "0")
                    Info_Activity.new_data = _FormImposta_GSM.CheckBox1.Text + "=" + "NO"
                End If

                Info_Activity.dateActivity = Now
                ' The field level of the category is the check box text, because this setting has
                ' no separate label.
                Info_Activity.category = _FormImposta_GSM.Text + "/" + _FormImposta_GSM.Label5A.Text + "/" + _FormImposta_GSM.CheckBox1.Text ' MADRE/MADRE/FIGLIA
                Info_Activity.remark = _FormImposta_GSM.Label5.Text

                ' The stored value is compared as the string "1". Only "1" logs the old value as
                ' YES; any other text logs NO.
                If Info_AP(matr).GSM_smtp_cfg = "1" Then
                    Info_Activity.old_data = _FormImposta_GSM.CheckBox1.Text + "=" + "YES"
                Else
                    Info_Activity.old_data = _FormImposta_GSM.CheckBox1.Text + "=" + "NO"
                End If

                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            Case 2
                fg_req_GSM_smtp_cfg = -1
                SetGSM_state = state
                _FormImposta_GSM.Label5.Text = StringaTesto(2969)
                Info_Activity.dateActivity = Now
                Info_Activity.category = _FormImposta_GSM.Text + "/" + _FormImposta_GSM.Label5A.Text + "/" + _FormImposta_GSM.CheckBox1.Text ' MADRE/MADRE/FIGLIA
                Info_Activity.remark = _FormImposta_GSM.Label5.Text
                ' The YES/NO pair from queueing is reused as the row's old and new values.
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            Case 3
                fg_req_GSM_smtp_cfg = -1
                SetGSM_state = state
                _FormImposta_GSM.Label5.Text = StringaTesto(2970)
                Info_Activity.dateActivity = Now
                Info_Activity.category = _FormImposta_GSM.Text + "/" + _FormImposta_GSM.Label5A.Text + "/" + _FormImposta_GSM.CheckBox1.Text ' MADRE/MADRE/FIGLIA
                Info_Activity.remark = _FormImposta_GSM.Label5.Text
                ' Copying the old value over the new one logs the flag as unchanged.
                Info_Activity.new_data = Info_Activity.old_data
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
        End Select
        _FormImposta_GSM = Nothing
    End Sub '********* SET GSM SMTP CFG *********


    '********* SET GSM FTP SERVER *********
    Private Sub setGSM_ftp_server()
        ' State 11, the highest state number in this group. The group label here is Label3B.
        Dim state As Integer = 11 ' preset
        Dim _FormImposta_GSM As FormImposta_GSM = FormImposta_GSM

        Select Case fg_req_GSM_ftp_server
            Case -1
                SetGSM_state = state
                Exit Sub
            Case 0
                fg_req_GSM_ftp_server = 1
                ' With ftp.example in TextBox8, the queued item is <000>DGFTPSERVER;ftp.example.
                ListBox_SerCmd.Items.Add("<000>" + "DGFTPSERVER" + ";" + _FormImposta_GSM.TextBox8.Text)
                _FormImposta_GSM.Label5.Text = StringaTesto(2971)
                Info_Activity.dateActivity = Now
                Info_Activity.category = _FormImposta_GSM.Text + "/" + _FormImposta_GSM.Label3B.Text + "/" + _FormImposta_GSM.Label19.Text ' MADRE/MADRE/FIGLIA
                Info_Activity.remark = _FormImposta_GSM.Label5.Text
                Info_Activity.new_data = _FormImposta_GSM.TextBox8.Text
                ' The previous FTP server comes from the stored device data at Info_AP(matr).
                Info_Activity.old_data = Info_AP(matr).GSM_ftp_server
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            Case 2
                fg_req_GSM_ftp_server = -1
                SetGSM_state = state
                _FormImposta_GSM.Label5.Text = StringaTesto(2972)
                Info_Activity.dateActivity = Now
                Info_Activity.category = _FormImposta_GSM.Text + "/" + _FormImposta_GSM.Label3B.Text + "/" + _FormImposta_GSM.Label19.Text ' MADRE/MADRE/FIGLIA
                Info_Activity.remark = _FormImposta_GSM.Label5.Text
                ' The values from queueing are reused, so the row shows the change from old to
                ' new.
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            Case 3
                fg_req_GSM_ftp_server = -1
                SetGSM_state = state
                _FormImposta_GSM.Label5.Text = StringaTesto(2973)
                Info_Activity.dateActivity = Now
                Info_Activity.category = _FormImposta_GSM.Text + "/" + _FormImposta_GSM.Label3B.Text + "/" + _FormImposta_GSM.Label19.Text ' MADRE/MADRE/FIGLIA
                Info_Activity.remark = _FormImposta_GSM.Label5.Text
                ' The audit row records the FTP server as unchanged for this outcome.
                Info_Activity.new_data = Info_Activity.old_data
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
        End Select
        ' The form's default instance keeps its values after this; only the local reference is
        ' dropped.
        _FormImposta_GSM = Nothing
    End Sub '********* SET GSM FTP SERVER *********


End Class
