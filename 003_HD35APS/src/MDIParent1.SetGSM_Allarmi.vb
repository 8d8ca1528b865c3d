' Runs a set of configuration steps, each a small state machine that is polled repeatedly: GSM
' test commands, GSM language, e-mail and SMS alarm flags, and the AP user code and group. Each
' method switches on its own request flag. A value of 0 queues a "<000>..." command string in
' ListBox_SerCmd, moves the flag to 1, shows a status text from StringaTesto and writes an audit
' entry. Values 2 and 3, which this file never assigns, each log a second audit entry and set the
' flag to -1, and -1 advances SetGSM_state or SetAP_state to the method's next state. All audit
' data passes through the shared Info_Activity record, so later branches reuse fields an earlier
' call filled in, and only the AP methods count down cntTimeOut while waiting in state 1.
Imports System.Data.SqlClient
Imports System.IO.Ports

Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Steps the "&lt;000&gt;DGEMAILTEST" request through fg_req_GSM_email_test, and each call does
    ''' only the work for the flag's current value, so the caller must keep calling until the state
    ''' moves on. A flag of 1, or any value other than -1, 0, 2 or 3, falls through the Select and
    ''' changes nothing, which is how this method waits.
    ''' </summary>
    Private Sub setGSM_email_test()
        ' Next GSM state, 34, is reached only through the -1 branch; both outcome branches below
        ' assign 99 to SetGSM_state instead.
        Dim state_end As Integer = 34
        ' Uses the default instance of FormImposta_GSM, so every label read here is whatever that
        ' form currently shows.
        Dim pFormImposta_GSM As FormImposta_GSM = FormImposta_GSM
        With pFormImposta_GSM
            Select Case fg_req_GSM_email_test
                ' The -1 branch only advances the state; it queues nothing and writes no audit
                ' entry.
                Case -1
                    SetGSM_state = state_end
                Case 0
                    ' Setting the flag to 1 first makes later calls skip this branch, so the
                    ' command is queued once per request.
                    fg_req_GSM_email_test = 1
                    ListBox_SerCmd.Items.Add("<000>DGEMAILTEST")

                    ' The status label is set before the audit entry is built because its text
                    ' becomes the remark.
                    pFormImposta_GSM.Label5.Text = StringaTesto(3040)

                    Info_Activity.dateActivity = Now
                    ' Category is the form title and the section caption joined by "/", e.g.
                    ' "Title/Section".
                    Info_Activity.category = pFormImposta_GSM.Text + "/" + pFormImposta_GSM.Label67.Text

                    Info_Activity.remark = pFormImposta_GSM.Label5.Text

                    ' new_data lists Labels 82 to 85, numbered after Label58's caption, giving
                    ' "Caption: 1) a; 2) b; 3) c; 4) d".
                    Info_Activity.new_data = pFormImposta_GSM.Label58.Text + ":"
                    Info_Activity.new_data += " 1) " + pFormImposta_GSM.Label82.Text + ";"
                    Info_Activity.new_data += " 2) " + pFormImposta_GSM.Label83.Text + ";"
                    Info_Activity.new_data += " 3) " + pFormImposta_GSM.Label84.Text + ";"
                    Info_Activity.new_data += " 4) " + pFormImposta_GSM.Label85.Text
                    ' The test has no previous value, so old_data is "-".
                    Info_Activity.old_data = "-"

                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 2
                    ' Flag -1 marks the request finished, so any later call takes the -1 branch.
                    fg_req_GSM_email_test = -1

                    SetGSM_state = 99

                    pFormImposta_GSM.Label5.Text = StringaTesto(3041)

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = pFormImposta_GSM.Text + "/" + pFormImposta_GSM.Label67.Text

                    ' Remark joins the status text and Label95's text with ": ".
                    Info_Activity.remark = pFormImposta_GSM.Label5.Text + ": " + pFormImposta_GSM.Label95.Text

                    ' old_data and new_data are not refreshed here, so this entry reuses what
                    ' Info_Activity still holds, normally the "-" and the label list from the case
                    ' 0 entry.
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 3
                    fg_req_GSM_email_test = -1

                    SetGSM_state = 99

                    pFormImposta_GSM.Label5.Text = StringaTesto(3042)

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = pFormImposta_GSM.Text + "/" + pFormImposta_GSM.Label67.Text

                    Info_Activity.remark = pFormImposta_GSM.Label5.Text + ": " + pFormImposta_GSM.Label95.Text
                    ' Copying old_data into new_data makes the entry show no change, "-" to "-" if
                    ' nothing rewrote Info_Activity since case 0.
                    Info_Activity.new_data = Info_Activity.old_data

                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            End Select
        End With
    End Sub

    ''' <summary>
    ''' Same pattern as the e-mail test for "&lt;000&gt;DGFTPTEST", keyed on fg_req_GSM_ftp_test,
    ''' with state_end 35 and Label68 in the category.
    ''' </summary>
    Private Sub setGSM_ftp_test()
        Dim state_end As Integer = 35
        Dim pFormImposta_GSM As FormImposta_GSM = FormImposta_GSM
        With pFormImposta_GSM
            Select Case fg_req_GSM_ftp_test
                Case -1
                    SetGSM_state = state_end
                Case 0
                    fg_req_GSM_ftp_test = 1

                    ListBox_SerCmd.Items.Add("<000>DGFTPTEST")

                    pFormImposta_GSM.Label5.Text = StringaTesto(3043)

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = pFormImposta_GSM.Text + "/" + pFormImposta_GSM.Label68.Text

                    Info_Activity.remark = pFormImposta_GSM.Label5.Text
                    ' new_data is Label59's caption, a colon and TextBox28's text with no space,
                    ' e.g. "Caption:value".
                    Info_Activity.new_data = pFormImposta_GSM.Label59.Text & ":" & pFormImposta_GSM.TextBox28.Text
                    Info_Activity.old_data = "-"

                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 2
                    fg_req_GSM_ftp_test = -1
                    ' As in the e-mail test, both outcomes jump to 99 rather than to 35.
                    SetGSM_state = 99

                    pFormImposta_GSM.Label5.Text = StringaTesto(3044)

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = pFormImposta_GSM.Text + "/" + pFormImposta_GSM.Label68.Text

                    ' Label98 supplies the text after the colon, where the e-mail test used
                    ' Label95.
                    Info_Activity.remark = pFormImposta_GSM.Label5.Text + ": " + pFormImposta_GSM.Label98.Text

                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 3
                    fg_req_GSM_ftp_test = -1
                    SetGSM_state = 99

                    pFormImposta_GSM.Label5.Text = StringaTesto(3045)

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = pFormImposta_GSM.Text + "/" + pFormImposta_GSM.Label68.Text

                    Info_Activity.remark = pFormImposta_GSM.Label5.Text + ": " + pFormImposta_GSM.Label98.Text
                    ' new_data mirrors old_data, so this entry records no change.
                    Info_Activity.new_data = Info_Activity.old_data
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Sends the selected GSM language index; unlike the two tests, both outcome branches move
    ''' straight to state_end 36, and a later -1 call assigns the same state again.
    ''' </summary>
    Private Sub setGSM_language()
        Dim state_end As Integer = 36
        Dim pFormImposta_GSM As FormImposta_GSM = FormImposta_GSM
        With pFormImposta_GSM
            Select Case fg_req_GSM_language
                Case -1
                    SetGSM_state = state_end
                Case 0
                    fg_req_GSM_language = 1
                    ' The index goes out as text after "DGLA;", e.g. index 1 gives "<000>DGLA;1";
                    ' with nothing selected SelectedIndex is -1 and the command is "<000>DGLA;-1".
                    ListBox_SerCmd.Items.Add("<000>DGLA;" + .ComboBox_Lingue_GSM.SelectedIndex.ToString)

                    pFormImposta_GSM.Label5.Text = StringaTesto(3046)

                    Info_Activity.dateActivity = Now
                    ' Category has three parts here: form title, Label2 and Label88.
                    Info_Activity.category = pFormImposta_GSM.Text + "/" + pFormImposta_GSM.Label2.Text + "/" + pFormImposta_GSM.Label88.Text

                    Info_Activity.remark = pFormImposta_GSM.Label5.Text
                    ' The audit records the displayed combo text while the command carries the
                    ' index.
                    Info_Activity.new_data = pFormImposta_GSM.ComboBox_Lingue_GSM.Text
                    ' The previous language is inferred from Info_AP(matr).GSM_language: "0" maps
                    ' to "English" and every other value to "Italian".
                    If Info_AP(matr).GSM_language = "0" Then
                        Info_Activity.old_data = "English"
                    Else
                        Info_Activity.old_data = "Italian"
                    End If
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 2
                    fg_req_GSM_language = -1
                    SetGSM_state = state_end
                    pFormImposta_GSM.Label5.Text = StringaTesto(3047)

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = pFormImposta_GSM.Text + "/" + pFormImposta_GSM.Label2.Text + "/" + pFormImposta_GSM.Label88.Text

                    Info_Activity.remark = pFormImposta_GSM.Label5.Text

                    ' Case 2 reuses the old_data and new_data left by case 0.
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 3
                    fg_req_GSM_language = -1
                    SetGSM_state = state_end
                    pFormImposta_GSM.Label5.Text = StringaTesto(3048)

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = pFormImposta_GSM.Text + "/" + pFormImposta_GSM.Label2.Text + "/" + pFormImposta_GSM.Label88.Text

                    Info_Activity.remark = pFormImposta_GSM.Label5.Text
                    ' new_data equal to old_data records the language as unchanged.
                    Info_Activity.new_data = Info_Activity.old_data
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Sends the e-mail alarm flags through a "DAP;4;0" command tracked by
    ''' fg_req_GSM_email_al_meas, with state_end 37; its audit entries cover CheckBox3 only.
    ''' </summary>
    Private Sub setGSM_email_al_meas()
        Dim state_end As Integer = 37
        Dim pFormImposta_GSM As FormImposta_GSM = FormImposta_GSM
        With pFormImposta_GSM
            Select Case fg_req_GSM_email_al_meas
                Case -1
                    SetGSM_state = state_end
                Case 0
                    fg_req_GSM_email_al_meas = 1
                    ' The command always carries both e-mail check boxes, CheckBox3 then
                    ' CheckBox4, each as "1" or "0".
                    Dim c0_str As String = "0"
                    If pFormImposta_GSM.CheckBox3.Checked Then c0_str = "1"
                    Dim c1_str As String = "0"
                    If pFormImposta_GSM.CheckBox4.Checked Then c1_str = "1"
                    ' E.g. CheckBox3 ticked and CheckBox4 not gives "<000>DAP;4;0;1;0;;;;", with
                    ' the four trailing fields left empty.
                    ListBox_SerCmd.Items.Add("<000>DAP;4;0;" + c0_str + ";" + c1_str + ";;;;")

                    pFormImposta_GSM.Label5.Text = StringaTesto(3053)

                    ' Clearing both fields first keeps text from an earlier step out of this
                    ' entry.
                    Info_Activity.new_data = ""
                    Info_Activity.old_data = ""

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = pFormImposta_GSM.Text + "/" + pFormImposta_GSM.Label29.Text + "/" & pFormImposta_GSM.CheckBox3.Text

                    Info_Activity.remark = pFormImposta_GSM.Label5.Text
                    ' new_data is the check box caption plus "=YES" or "=NO".
                    If pFormImposta_GSM.CheckBox3.Checked = True Then
                        Info_Activity.new_data = pFormImposta_GSM.CheckBox3.Text & "=YES"
                    Else
                        Info_Activity.new_data = pFormImposta_GSM.CheckBox3.Text & "=NO"
                    End If

                    ' old_data comes from the stored Info_AP(matr).en_email_al_meas flag, so the
                    ' entry sets the stored setting against the box.
                    If Info_AP(matr).en_email_al_meas = True Then
                        Info_Activity.old_data = pFormImposta_GSM.CheckBox3.Text & "=YES"
                    Else
                        Info_Activity.old_data = pFormImposta_GSM.CheckBox3.Text & "=NO"
                    End If
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 2
                    fg_req_GSM_email_al_meas = -1
                    SetGSM_state = state_end

                    pFormImposta_GSM.Label5.Text = StringaTesto(3054)

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = pFormImposta_GSM.Text + "/" + pFormImposta_GSM.Label29.Text + "/" & pFormImposta_GSM.CheckBox3.Text

                    Info_Activity.remark = pFormImposta_GSM.Label5.Text

                    ' Case 2 logs with the YES/NO pair built in case 0.
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 3
                    fg_req_GSM_email_al_meas = -1
                    SetGSM_state = state_end

                    pFormImposta_GSM.Label5.Text = StringaTesto(3055)

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = pFormImposta_GSM.Text + "/" + pFormImposta_GSM.Label29.Text + "/" & pFormImposta_GSM.CheckBox3.Text

                    Info_Activity.remark = pFormImposta_GSM.Label5.Text
                    ' new_data mirrors old_data, so the entry shows the setting unchanged.
                    Info_Activity.new_data = Info_Activity.old_data
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            End Select
        End With
    End Sub

    ''' <summary>
    ''' Queues the same command as the previous method, built from the same two boxes, but is
    ''' tracked by fg_req_GSM_email_al_rf with state_end 38 and audited for CheckBox4 against
    ''' Info_AP(matr).en_email_al_rf.
    ''' </summary>
    Private Sub setGSM_email_al_rf()
        Dim state_end As Integer = 38
        Dim pFormImposta_GSM As FormImposta_GSM = FormImposta_GSM
        With pFormImposta_GSM
            Select Case fg_req_GSM_email_al_rf
                Case -1
                    SetGSM_state = state_end
                Case 0
                    fg_req_GSM_email_al_rf = 1
                    Dim c0_str As String = "0"
                    If pFormImposta_GSM.CheckBox3.Checked Then c0_str = "1"
                    Dim c1_str As String = "0"
                    If pFormImposta_GSM.CheckBox4.Checked Then c1_str = "1"
                    ' Because both e-mail methods send both flags, whichever one runs carries the
                    ' current state of both boxes.
                    ListBox_SerCmd.Items.Add("<000>DAP;4;0;" + c0_str + ";" + c1_str + ";;;;")

                    pFormImposta_GSM.Label5.Text = StringaTesto(3056)

                    Info_Activity.new_data = ""
                    Info_Activity.old_data = ""

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = pFormImposta_GSM.Text + "/" + pFormImposta_GSM.Label29.Text + "/" & pFormImposta_GSM.CheckBox4.Text

                    Info_Activity.remark = pFormImposta_GSM.Label5.Text
                    If pFormImposta_GSM.CheckBox4.Checked = True Then
                        ' += appends to the string cleared just above, so the result equals a
                        ' plain assignment.
                        Info_Activity.new_data += pFormImposta_GSM.CheckBox4.Text & "=YES"
                    Else
                        Info_Activity.new_data += pFormImposta_GSM.CheckBox4.Text & "=NO"
                    End If

                    ' old_data comes from the stored en_email_al_rf flag.
                    If Info_AP(matr).en_email_al_rf = True Then
                        Info_Activity.old_data += pFormImposta_GSM.CheckBox4.Text & "=YES"
                    Else
                        Info_Activity.old_data += pFormImposta_GSM.CheckBox4.Text & "=NO"
                    End If
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 2
                    fg_req_GSM_email_al_rf = -1
                    SetGSM_state = state_end
                    pFormImposta_GSM.Label5.Text = StringaTesto(3057)

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = pFormImposta_GSM.Text + "/" + pFormImposta_GSM.Label29.Text + "/" & pFormImposta_GSM.CheckBox4.Text

                    Info_Activity.remark = pFormImposta_GSM.Label5.Text

                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 3
                    fg_req_GSM_email_al_rf = -1
                    SetGSM_state = state_end
                    pFormImposta_GSM.Label5.Text = StringaTesto(3058)

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = pFormImposta_GSM.Text + "/" + pFormImposta_GSM.Label29.Text + "/" & pFormImposta_GSM.CheckBox4.Text

                    Info_Activity.remark = pFormImposta_GSM.Label5.Text

                    ' new_data mirrors old_data, so this entry records no change.
                    Info_Activity.new_data = Info_Activity.old_data

                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            End Select
        End With
    End Sub

    ''' <summary>
    ''' SMS counterpart: command "DAP;3;0" with CheckBox6 first and CheckBox5 second, flag
    ''' fg_req_GSM_sms_al_meas, state_end 39, audited for CheckBox6 against en_sms_al_meas.
    ''' </summary>
    Private Sub setGSM_sms_al_meas()
        Dim state_end As Integer = 39
        Dim pFormImposta_GSM As FormImposta_GSM = FormImposta_GSM
        With pFormImposta_GSM
            Select Case fg_req_GSM_sms_al_meas
                Case -1
                    SetGSM_state = state_end
                Case 0
                    fg_req_GSM_sms_al_meas = 1
                    Dim c0_str As String = "0"
                    If pFormImposta_GSM.CheckBox6.Checked Then c0_str = "1"
                    Dim c1_str As String = "0"
                    If pFormImposta_GSM.CheckBox5.Checked Then c1_str = "1"
                    ' E.g. CheckBox6 unticked and CheckBox5 ticked gives "<000>DAP;3;0;0;1;;;;";
                    ' the field order is not the box numbering order.
                    ListBox_SerCmd.Items.Add("<000>DAP;3;0;" + c0_str + ";" + c1_str + ";;;;")

                    pFormImposta_GSM.Label5.Text = StringaTesto(3059)

                    Info_Activity.new_data = ""
                    Info_Activity.old_data = ""

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = pFormImposta_GSM.Text + "/" + pFormImposta_GSM.Label65.Text + "/" & pFormImposta_GSM.CheckBox6.Text

                    Info_Activity.remark = pFormImposta_GSM.Label5.Text
                    If pFormImposta_GSM.CheckBox6.Checked = True Then
                        Info_Activity.new_data += pFormImposta_GSM.CheckBox6.Text & "=YES"

                    Else
                        Info_Activity.new_data += pFormImposta_GSM.CheckBox6.Text & "=NO"
                    End If

                    ' old_data comes from the stored en_sms_al_meas flag.
                    If Info_AP(matr).en_sms_al_meas = True Then
                        Info_Activity.old_data += pFormImposta_GSM.CheckBox6.Text & "=YES"
                    Else
                        Info_Activity.old_data += pFormImposta_GSM.CheckBox6.Text & "=NO"
                    End If
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 2
                    fg_req_GSM_sms_al_meas = -1
                    SetGSM_state = state_end

                    pFormImposta_GSM.Label5.Text = StringaTesto(3060)

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = pFormImposta_GSM.Text + "/" + pFormImposta_GSM.Label65.Text + "/" & pFormImposta_GSM.CheckBox6.Text

                    Info_Activity.remark = pFormImposta_GSM.Label5.Text

                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 3
                    fg_req_GSM_sms_al_meas = -1
                    SetGSM_state = state_end
                    pFormImposta_GSM.Label5.Text = StringaTesto(3061)

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = pFormImposta_GSM.Text + "/" + pFormImposta_GSM.Label65.Text + "/" & pFormImposta_GSM.CheckBox6.Text

                    Info_Activity.remark = pFormImposta_GSM.Label5.Text
                    ' new_data mirrors old_data, so the entry shows no change.
                    Info_Activity.new_data = Info_Activity.old_data
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            End Select
        End With
    End Sub

    ''' <summary>
    ''' Queues the same SMS command as the previous method, tracked by fg_req_GSM_sms_al_rf with
    ''' state_end 40 and audited for CheckBox5 against en_sms_al_rf.
    ''' </summary>
    Private Sub setGSM_sms_al_rf()
        Dim state_end As Integer = 40
        Dim pFormImposta_GSM As FormImposta_GSM = FormImposta_GSM
        With pFormImposta_GSM
            Select Case fg_req_GSM_sms_al_rf
                Case -1
                    SetGSM_state = state_end
                Case 0
                    fg_req_GSM_sms_al_rf = 1
                    Dim c0_str As String = "0"
                    If pFormImposta_GSM.CheckBox6.Checked Then c0_str = "1"
                    Dim c1_str As String = "0"
                    If pFormImposta_GSM.CheckBox5.Checked Then c1_str = "1"
                    ' Both SMS boxes are sent whichever of the two SMS methods runs.
                    ListBox_SerCmd.Items.Add("<000>DAP;3;0;" + c0_str + ";" + c1_str + ";;;;")

                    pFormImposta_GSM.Label5.Text = StringaTesto(3062)

                    Info_Activity.new_data = ""
                    Info_Activity.old_data = ""

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = pFormImposta_GSM.Text + "/" + pFormImposta_GSM.Label65.Text + "/" & pFormImposta_GSM.CheckBox5.Text

                    Info_Activity.remark = pFormImposta_GSM.Label5.Text
                    If pFormImposta_GSM.CheckBox5.Checked = True Then
                        Info_Activity.new_data += pFormImposta_GSM.CheckBox5.Text & "=YES"
                    Else
                        Info_Activity.new_data += pFormImposta_GSM.CheckBox5.Text & "=NO"
                    End If

                    ' old_data comes from the stored en_sms_al_rf flag.
                    If Info_AP(matr).en_sms_al_rf = True Then
                        Info_Activity.old_data += pFormImposta_GSM.CheckBox5.Text & "=YES"
                    Else
                        Info_Activity.old_data += pFormImposta_GSM.CheckBox5.Text & "=NO"
                    End If
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 2
                    fg_req_GSM_sms_al_rf = -1
                    SetGSM_state = state_end

                    pFormImposta_GSM.Label5.Text = StringaTesto(3063)

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = pFormImposta_GSM.Text + "/" + pFormImposta_GSM.Label65.Text + "/" & pFormImposta_GSM.CheckBox5.Text

                    Info_Activity.remark = pFormImposta_GSM.Label5.Text

                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 3
                    fg_req_GSM_sms_al_rf = -1
                    SetGSM_state = state_end

                    pFormImposta_GSM.Label5.Text = StringaTesto(3064)

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = pFormImposta_GSM.Text + "/" + pFormImposta_GSM.Label65.Text + "/" & pFormImposta_GSM.CheckBox5.Text

                    Info_Activity.remark = pFormImposta_GSM.Label5.Text

                    ' new_data mirrors old_data, so the entry records no change.
                    Info_Activity.new_data = Info_Activity.old_data

                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            End Select
        End With
    End Sub


    ''' <summary>
    ''' Sends the AP user code with "&lt;000&gt;D3;" under fg_req_AP_user_code; unlike the GSM
    ''' steps, it counts down the shared cntTimeOut in state 1 and queues the command again when the
    ''' count runs down. Its next state, 1, is assigned in three branches.
    ''' </summary>
    Private Sub SetAP_UserCode()
        Dim pFormImposta_AP As FormImposta_AP = FormImposta_AP
        Dim Userc As String
        With pFormImposta_AP
            Select Case fg_req_AP_user_code
                Case -1
                    'passo al comando successivo
                    SetAP_state = 1
                Case 0
                    fg_req_AP_user_code = 1
                    .Label5.Text = StringaTesto(2204)
                    Userc = .TextBox2B_1.Text
                    ' E.g. a text box holding "1234" queues "<000>D3;1234"; the text is sent as
                    ' typed.
                    ListBox_SerCmd.Items.Add("<000>D3;" & Userc)
                    ' cntTimeOut starts at 300 for the wait in state 1.
                    cntTimeOut = 300

                    ' This method copies the login into Info_Activity and logs that copy, where
                    ' the GSM and group steps pass Info_USER.login directly.
                    Info_Activity.login = Info_USER.login
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = pFormImposta_AP.Text & "/" & pFormImposta_AP.Label2B.Text & "/" & pFormImposta_AP.Label2B_1.Text
                    Info_Activity.remark = pFormImposta_AP.Label5.Text
                    ' old_data is the stored Info_AP(matr).UserCode and new_data the typed value.
                    Info_Activity.old_data = Info_AP(matr).UserCode
                    Info_Activity.new_data = pFormImposta_AP.TextBox2B_1.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 1
                    ' The guard keeps the counter from going below 0.
                    If cntTimeOut > 0 Then
                        cntTimeOut -= 1
                    End If
                    ' Retry point: starting at 300, the 299th call in state 1 brings the counter
                    ' to 1 and resets the flag to 0, so the next call queues the command again and
                    ' restarts the count at 300.
                    If cntTimeOut = 1 Then
                        fg_req_AP_user_code = 0
                    End If
                Case 2
                    fg_req_AP_user_code = -1

                    SetAP_state = 1
                    .Label5.Text = StringaTesto(2205)
                    ' cntTimeOut goes back to 300 so the next timed step starts with a full count.
                    cntTimeOut = 300

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = pFormImposta_AP.Text & "/" & pFormImposta_AP.Label2B.Text & "/" & pFormImposta_AP.Label2B_1.Text
                    Info_Activity.remark = pFormImposta_AP.Label5.Text
                    ' Login, old_data and new_data are reused from case 0.
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 3
                    fg_req_AP_user_code = -1

                    SetAP_state = 1
                    ' Case 3 shows StringaTesto(2252) and, unlike the GSM methods, keeps the typed
                    ' value as new_data in its entry.
                    .Label5.Text = StringaTesto(2252)
                    cntTimeOut = 300

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = pFormImposta_AP.Text & "/" & pFormImposta_AP.Label2B.Text & "/" & pFormImposta_AP.Label2B_1.Text
                    Info_Activity.remark = pFormImposta_AP.Label5.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Sends the AP group name with "&lt;000&gt;D6;" under fg_req_AP_group, with the same countdown
    ''' and retry as the user code; its next state is SetAP_state 3.
    ''' </summary>
    Private Sub setAP_Group()
        Dim pFormImposta_AP As FormImposta_AP = FormImposta_AP
        With pFormImposta_AP
            Select Case fg_req_AP_group
                Case -1
                    SetAP_state = 3
                Case 0
                    fg_req_AP_group = 1
                    .Label5.Text = StringaTesto(2206)
                    ' E.g. TextBox2B_2 holding "North" queues "<000>D6;North".
                    ListBox_SerCmd.Items.Add("<000>D6;" + pFormImposta_AP.TextBox2B_2.Text)
                    cntTimeOut = 300

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = pFormImposta_AP.Text & "/" & pFormImposta_AP.Label2B.Text & "/" & pFormImposta_AP.Label2B_2.Text
                    Info_Activity.remark = pFormImposta_AP.Label5.Text
                    ' The previous group comes from Info_AP(matr).GroupName.
                    Info_Activity.old_data = Info_AP(matr).GroupName
                    Info_Activity.new_data = pFormImposta_AP.TextBox2B_2.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 1
                    If cntTimeOut > 0 Then
                        cntTimeOut -= 1
                    End If
                    ' Same retry point as the user code: 299 calls in state 1 after the send.
                    If cntTimeOut = 1 Then
                        fg_req_AP_group = 0
                    End If
                Case 2
                    fg_req_AP_group = -1
                    ' Only the case-2 outcome queues a further "<000>G6" command, added after
                    ' whatever is already in the list.
                    ListBox_SerCmd.Items.Add("<000>G6")
                    .Label5.Text = StringaTesto(2207)
                    cntTimeOut = 300
                    SetAP_state = 3

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = pFormImposta_AP.Text & "/" & pFormImposta_AP.Label2B.Text & "/" & pFormImposta_AP.Label2B_2.Text
                    Info_Activity.remark = pFormImposta_AP.Label5.Text
                    ' The entry reuses the old and new group names stored in case 0.
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 3
                    fg_req_AP_group = -1
                    SetAP_state = 3
                    ' Case 3 queues nothing extra and also keeps the case-0 old and new data in
                    ' its entry.
                    .Label5.Text = StringaTesto(2315)
                    cntTimeOut = 300

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = pFormImposta_AP.Text & "/" & pFormImposta_AP.Label2B.Text & "/" & pFormImposta_AP.Label2B_2.Text
                    Info_Activity.remark = pFormImposta_AP.Label5.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            End Select
        End With
    End Sub

End Class
