' Drives, one step per call, the settings pushed from the FormImposta_ED dialog to the end device
' at address IndirizzoSetup: group name, buzzer test, connection mode, RF log interval,
' measurement interval and logging on/off. Each method is a small state machine keyed on its own
' request flag. Value 0 queues a text command in ListBox_SerCmd and writes an audit entry, 1 waits
' on the shared cntTimeOut and re-queues on expiry, and the remaining values show the outcome on
' Label5 and write a second audit entry. Once its flag is -1, each method stores a step number in
' SetED_state: 4 through 9 in turn, or -1 from the buzzer test's result branches. Info_Activity
' carries the old and new values from the sending step to the result step, and failures raise
' fg_modifyvalue_ED_error.
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Button
Imports System.Xml.Serialization
Imports System.ComponentModel
Imports System.IO
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Animation
Imports System.Math
Imports System.Windows
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Rebar
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Text

Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Renames the device's group. Case 0 keeps the current name in oldgroup and the typed one in
    ''' newgroup. Both are module-level values and must keep those contents until Case 2, which uses
    ''' them to rewrite the groups list file kept for each access point MAC address.
    ''' </summary>
    Private Sub setED_Group()
        With FormImposta_ED
            Select Case fg_req_ED_group
                Case -1
                    ' The flag stays -1 after both success and failure, so every later call
                    ' rewrites step 4 and nothing is sent again.
                    SetED_state = 4
                Case 0
                    fg_req_ED_group = 1
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(2206)

                    '<001>D6;tabla46
                    oldgroup = Info_NET(matr, IndirizzoSetup).GroupName
                    newgroup = .TextBox2B_2.Text
                    ' The address is zero-padded to three digits, so address 7 with group Lab
                    ' queues "<007>D6;Lab".
                    ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">D6;" & newgroup)

                    Info_Activity.dateActivity = Now
                    ' The category joins the dialog title and the labels naming the setting with
                    ' slashes. The remark is the status text just placed in Label5, so the audit
                    ' records the message the user saw.
                    Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .Label2B_3.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.old_data = Info_NET(matr, IndirizzoSetup).GroupName
                    Info_Activity.new_data = newgroup
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                Case 1
                    ' Each waiting call uses one tick of the counter shared by all these methods.
                    ' Starting from 300, the 299th call brings it to 1 and resets the flag to 0,
                    ' so the next call queues the same command again. This repeats for as long as
                    ' the flag stays 1.
                    If cntTimeOut > 0 Then cntTimeOut = cntTimeOut - 1
                    If cntTimeOut = 1 Then fg_req_ED_group = 0
                Case 2
                    ' On success no old or new value is assigned, so this audit entry reuses the
                    ' ones Case 0 stored in Info_Activity.
                    fg_req_ED_group = -1
                    SetED_state = 4

                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(2207)
                    .PictureBox2B_3W.Visible = False

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .Label2B_3.Text
                    Info_Activity.remark = .Label5.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                    '---------------------------------------------------
                    Dim lines_user As String = File.ReadAllText(DirectoryIni & "GroupsList" & Info_AP(matr).MacAddress & ".txt", System.Text.Encoding.UTF8)
                    lines_user = lines_user.Trim()
                    Dim ln_user() As String = Split(lines_user, Chr(13))

                    ' Counts present devices in slots 1 to 255 of this access point's table that
                    ' carry the old group name. The count decides whether the old name stays in
                    ' the list.
                    Dim cnt As Integer = 0
                    For id As Integer = 1 To 255
                        If Info_NET(matr, id).Present Then
                            If Info_NET(matr, id).GroupName = oldgroup Then
                                cnt = cnt + 1
                            End If
                        End If
                    Next id
                    Dim stringa_newGroupsFile As New System.Text.StringBuilder
                    ' Trace: if two present devices carry "A", cnt is 2, so "A" is kept and the
                    ' new name is added. With a count of 0 or 1, "A" is overwritten in place.
                    If (cnt > 1) Then ' se il gruppo è usato da almeno un AP allora non lo cancello dal file dei gruppi
                        For id As Integer = 0 To ln_user.Length - 1
                            ln_user(id) = ln_user(id).Trim()
                            stringa_newGroupsFile.Append(ln_user(id) & Chr(13) + Chr(10))
                        Next id
                        ' The new name is appended only if the file does not already list it.
                        If Array.IndexOf(ln_user, newgroup.Trim) < 0 Then stringa_newGroupsFile.Append(newgroup & Chr(13) + Chr(10))
                    Else ' lo sostituisco nel file dei gruppi
                        For id As Integer = 0 To ln_user.Length - 1
                            ln_user(id) = ln_user(id).Trim()
                            ' Every line equal to the old name after trimming becomes the new
                            ' name. Unlike the other branch, this one does not check whether the
                            ' new name is already listed.
                            If ln_user(id).Trim = oldgroup.Trim Then ln_user(id) = newgroup
                        Next id
                        For id As Integer = 0 To ln_user.Length - 1
                            stringa_newGroupsFile.Append(ln_user(id) & Chr(13) + Chr(10))
                        Next id
                    End If
                    ' The file is overwritten whole with CR LF terminated lines, the same form the
                    ' split and trims above expect when it is read back.
                    File.WriteAllText(DirectoryIni & "GroupsList" & Info_AP(matr).MacAddress & ".txt", stringa_newGroupsFile.ToString)

                    '---------------------------------------------------
                Case 3

                    ' On failure the warning icon replaces the OK icon. new_data is set back to
                    ' old_data, so the audit shows no change, and fg_modifyvalue_ED_error is
                    ' raised.
                    fg_req_ED_group = -1
                    SetED_state = 4

                    cntTimeOut = 300
                    .PictureBox2B_3W.Visible = True
                    .PictureBox2B_3.Visible = False
                    .Label5.Text = StringaTesto(2268)

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .Label2B_3.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = Info_Activity.old_data
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                    fg_modifyvalue_ED_error = True
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Asks the device to sound its buzzer with the fixed command PB;5. No stored setting changes,
    ''' so every audit entry written here records "-" for both the old and the new value.
    ''' </summary>
    Private Sub setED_BuzzerTest()
        With FormImposta_ED
            Select Case fg_req_ED_buzzer_test
                Case -1
                    ' The flag is -1 here, so this step passes control on as step 5.
                    SetED_state = 5
                Case 0
                    fg_req_ED_buzzer_test = 1
                    cntTimeOut = 300


                    .Label5.Text = StringaTesto(2208)
                    ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">PB;5")

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .Label2B_4.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.old_data = "-"
                    Info_Activity.new_data = "-"
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)


                Case 1
                    If cntTimeOut > 0 Then cntTimeOut = cntTimeOut - 1
                    If cntTimeOut = 1 Then fg_req_ED_buzzer_test = 0
                Case 2
                    fg_req_ED_buzzer_test = -1
                    ' Unlike the other methods, both the success and the failure branches set
                    ' SetED_state to -1 rather than a step number. Both also re-enable Button2B_1.
                    SetED_state = -1

                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(2209)
                    .Button2B_1.Enabled = True

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .Label2B_4.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.old_data = "-"
                    Info_Activity.new_data = "-"
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 3
                    fg_req_ED_buzzer_test = -1
                    SetED_state = -1

                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(2706)
                    .Button2B_1.Enabled = True

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .Label2B_4.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.old_data = "-"
                    Info_Activity.new_data = "-"
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Sends the connection mode chosen with three radio buttons as DF;0, DF;1 or DF;3; no code 2
    ''' is ever sent. Old and new values are stored as button captions rather than codes, so the
    ''' audit reads as the dialog does.
    ''' </summary>
    Private Sub setED_ModeFunc()
        With FormImposta_ED
            Select Case fg_req_ED_mode_func
                Case -1
                    SetED_state = 6
                Case 0
                    fg_req_ED_mode_func = 1
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(2210)
                    '<001>DF;0/1/3
                    If .RadioButton2B_1.Checked = True Then
                        ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">DF;0")
                        Info_Activity.new_data = .RadioButton2B_1.Text
                    End If
                    If .RadioButton2B_2.Checked = True Then
                        ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">DF;1")
                        Info_Activity.new_data = .RadioButton2B_2.Text
                    End If
                    If .RadioButton2B_3.Checked = True Then
                        ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">DF;3")
                        Info_Activity.new_data = .RadioButton2B_3.Text
                    End If
                    ' The stored ConnMode is mapped to the caption of the matching button. Any
                    ' value other than "0", "1" or "3" leaves old_data unchanged from earlier use.
                    Select Case Info_NET(matr, IndirizzoSetup).ConnMode
                        Case "0"
                            Info_Activity.old_data = .RadioButton2B_1.Text
                        Case "1"
                            Info_Activity.old_data = .RadioButton2B_2.Text
                        Case "3"
                            Info_Activity.old_data = .RadioButton2B_3.Text
                    End Select

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .GroupBox2B_1.Text
                    Info_Activity.remark = .Label5.Text

                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 1
                    If cntTimeOut > 0 Then cntTimeOut = cntTimeOut - 1
                    If cntTimeOut = 1 Then fg_req_ED_mode_func = 0
                Case 2
                    ' Success hides the warning icon and logs the values kept since Case 0. Step 6
                    ' is stored in SetED_state again, as in every branch of this method.
                    fg_req_ED_mode_func = -1
                    SetED_state = 6
                    cntTimeOut = 300
                    .PictureBox2B_4W.Visible = False

                    .Label5.Text = StringaTesto(2211)

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .GroupBox2B_1.Text
                    Info_Activity.remark = .Label5.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                Case 3
                    ' Failure shows the warning icon, raises the error flag and logs old_data as
                    ' the new value too, so the entry records no change.
                    fg_req_ED_mode_func = -1
                    SetED_state = 6
                    cntTimeOut = 300
                    .PictureBox2B_4W.Visible = True
                    .PictureBox2B_4.Visible = False
                    .Label5.Text = StringaTesto(2268)

                    fg_modifyvalue_ED_error = True

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .GroupBox2B_1.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = Info_Activity.old_data ' update the audittrail
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            End Select
        End With
    End Sub


    ''' <summary>
    ''' Sets the RF log interval from new_RF_Log_time. Unlike the other methods it skips the round
    ''' trip when the value is unchanged. There is no Case 2: 3, 4, 5 and 6 each end the request
    ''' with their own status text, and 5 is the completed-command path.
    ''' </summary>
    Private Sub setED_RfLogTime()
        With FormImposta_ED
            Select Case fg_req_ED_rf_log_interval
                Case -1
                    SetED_state = 7
                Case 0
                    fg_req_ED_rf_log_interval = 1
                    cntTimeOut = 300

                    .Label5.Text = StringaTesto(2212)
                    ' The status text is set before the comparison, so it is shown on both paths,
                    ' whether or not a command is sent.
                    If new_RF_Log_time <> Info_NET(matr, IndirizzoSetup).RF_Log_Time Then
                        '<001>MT;XXX
                        ListBox_SerCmd.Items.Add(addr_AP & "MT;" & String.Format("{0:000}", CInt(IndirizzoSetup)) & _
                                                            ";" & new_RF_Log_time.ToString)
                        Info_Activity.dateActivity = Now
                        Info_Activity.category = .Text & "/" & .Label3B.Text & "/" & .Label3B_1.Text
                        Info_Activity.remark = .Label5.Text
                        ' table_RFTime is indexed by interval code, turning both the stored code
                        ' and the requested one into display text for the audit.
                        Info_Activity.old_data = table_RFTime(Info_NET(matr, IndirizzoSetup).RF_Log_Time).Trim
                        Info_Activity.new_data = table_RFTime(new_RF_Log_time).Trim

                        AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                    Else
                        ' Taking this branch writes no audit entry here. Case 5 logs the
                        ' unchanged value as both old and new.
                        Info_Activity.old_data = table_RFTime(Info_NET(matr, IndirizzoSetup).RF_Log_Time).Trim
                        Info_Activity.new_data = Info_Activity.old_data
                        ' Jumping straight to 5 also skips the 300-tick wait, so the next call
                        ' ends the request at once.
                        fg_req_ED_rf_log_interval = 5

                    End If
                Case 1
                    If cntTimeOut > 0 Then cntTimeOut = cntTimeOut - 1
                    If cntTimeOut = 1 Then fg_req_ED_rf_log_interval = 0
                Case 3 ' Error modify
                    ' Case 3 keeps the requested value in new_data, so its audit entry shows the
                    ' attempted change. Case 4 sets new_data back to old_data instead.
                    fg_req_ED_rf_log_interval = -1
                    SetED_state = 7

                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(2214)
                    ' Cases 3 and 4 each leave exactly one of the three status icons visible and
                    ' hide the other two.
                    .PictureBox3B_1W.Visible = True
                    .PictureBox3B_1.Visible = False
                    .PictureBox3B_1WX.Visible = False

                    fg_modifyvalue_ED_error = True

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label3B.Text & "/" & .Label3B_1.Text
                    Info_Activity.remark = .Label5.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                Case 4 ' NO ED at the moment
                    ' Like Case 3, this case raises fg_modifyvalue_ED_error and stores step 7
                    ' again, but it shows the crossed icon rather than the warning icon.
                    fg_req_ED_rf_log_interval = -1
                    SetED_state = 7

                    cntTimeOut = 300

                    .Label5.Text = StringaTesto(2278)
                    .PictureBox3B_1WX.Visible = True
                    .PictureBox3B_1W.Visible = False
                    .PictureBox3B_1.Visible = False

                    fg_modifyvalue_ED_error = True


                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label3B.Text & "/" & .Label3B_1.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = Info_Activity.old_data ' update the audittrail
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                Case 5 ' CommandExecuted
                    ' Cases 5 and 6 hide both warning icons but leave PictureBox3B_1 as it was.
                    ' Neither raises fg_modifyvalue_ED_error.
                    fg_req_ED_rf_log_interval = -1
                    SetED_state = 7

                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(2213)
                    .PictureBox3B_1W.Visible = False
                    .PictureBox3B_1WX.Visible = False

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label3B.Text & "/" & .Label3B_1.Text
                    Info_Activity.remark = .Label5.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                Case 6 ' DO NOT
                    ' This case does the same icon and audit work as Case 5 and differs only in
                    ' the status text.
                    fg_req_ED_rf_log_interval = -1
                    SetED_state = 7

                    cntTimeOut = 300

                    .Label5.Text = StringaTesto(4184)
                    .PictureBox3B_1W.Visible = False
                    .PictureBox3B_1WX.Visible = False

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label3B.Text & "/" & .Label3B_1.Text
                    Info_Activity.remark = .Label5.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Sends the measurement interval as the combo box's selected index, padded to three digits:
    ''' index 4 at address 7 gives "&lt;007&gt;LT;004". The same table_RFTime used for RF log
    ''' intervals labels both values in the audit.
    ''' </summary>
    Private Sub setED_MeasTime()
        With FormImposta_ED
            Select Case fg_req_ED_meas_interval
                Case -1
                    SetED_state = 8
                Case 0
                    fg_req_ED_meas_interval = 1
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(2215)

                    Dim stringaCMD As String
                    '<004>LT;XX
                    stringaCMD = "<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">LT;" & String.Format("{0:000}", .ComboBox3B_2.SelectedIndex)
                    ListBox_SerCmd.Items.Add(stringaCMD)

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label3B.Text & "/" & .Label3B_2.Text
                    Info_Activity.remark = .Label5.Text
                    ' The stored Meas_Time and the selected index both go through table_RFTime.
                    ' The audit text matches the command only while the combo box order follows
                    ' that table's indices.
                    Info_Activity.old_data = table_RFTime(Info_NET(matr, IndirizzoSetup).Meas_Time).Trim
                    Info_Activity.new_data = table_RFTime(.ComboBox3B_2.SelectedIndex).Trim
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                Case 1
                    If cntTimeOut > 0 Then cntTimeOut = cntTimeOut - 1
                    If cntTimeOut = 1 Then fg_req_ED_meas_interval = 0
                Case 2
                    ' Success hides the warning icon and logs the values stored by Case 0. Step 8
                    ' is stored again, so later calls with flag -1 do not move past it.
                    fg_req_ED_meas_interval = -1
                    SetED_state = 8

                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(2216)
                    .PictureBox3B_2W.Visible = False

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label3B.Text & "/" & .Label3B_2.Text
                    Info_Activity.remark = .Label5.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 3
                    ' Failure shows the warning icon, raises the error flag and records the
                    ' unchanged old value as the new one.
                    fg_req_ED_meas_interval = -1
                    SetED_state = 8

                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(2273)
                    .PictureBox3B_2W.Visible = True
                    .PictureBox3B_2.Visible = False

                    fg_modifyvalue_ED_error = True

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label3B.Text & "/" & .Label3B_2.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = Info_Activity.old_data ' update the audittrail
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            End Select
        End With
    End Sub


    ''' <summary>
    ''' Turns device logging on or off. When RadioButton3B_1 is checked it sends LS;1; otherwise it
    ''' sends LS;0, so any other state of the dialog counts as off.
    ''' </summary>
    Private Sub setED_LogActiv()
        With FormImposta_ED
            Select Case fg_req_ED_log_activ
                Case -1

                    SetED_state = 9

                Case 0

                    fg_req_ED_log_activ = 1
                    cntTimeOut = 300
                    If (.RadioButton3B_1.Checked) Then
                        ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">LS;1")
                        .Label5.Text = StringaTesto(2217)
                        Info_Activity.new_data = .RadioButton3B_1.Text
                    Else
                        ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">LS;0")
                        .Label5.Text = StringaTesto(2218)
                        Info_Activity.new_data = .RadioButton3B_2.Text
                    End If
                    ' A stored LogStatus of "0" maps to the off caption, and any other value maps
                    ' to the on caption.
                    If Info_NET(matr, IndirizzoSetup).LogStatus = "0" Then
                        Info_Activity.old_data = .RadioButton3B_2.Text
                    Else
                        Info_Activity.old_data = .RadioButton3B_1.Text
                    End If

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label3B.Text & "/" & .GroupBox3B_1.Text
                    Info_Activity.remark = .Label5.Text

                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 1
                    If cntTimeOut > 0 Then cntTimeOut = cntTimeOut - 1
                    ' The same 300-tick wait as in the other methods. When it runs out, LS is
                    ' queued again with whatever the radio buttons show at that moment.
                    If cntTimeOut = 1 Then fg_req_ED_log_activ = 0
                Case 2
                    fg_req_ED_log_activ = -1
                    SetED_state = 9

                    cntTimeOut = 300
                    ' The success message is chosen from the radio buttons when the result is
                    ' handled, not from the command that was actually sent.
                    If (.RadioButton3B_1.Checked) Then
                        .Label5.Text = StringaTesto(2219)
                    Else
                        .Label5.Text = StringaTesto(2220)
                    End If
                    .PictureBox3B_3W.Visible = False

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label3B.Text & "/" & .GroupBox3B_1.Text
                    Info_Activity.remark = .Label5.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 3
                    ' Failure restores the warning icon, raises fg_modifyvalue_ED_error and logs
                    ' old_data as both values, ending the sequence at step 9.
                    fg_req_ED_log_activ = -1
                    SetED_state = 9

                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(2274)
                    .PictureBox3B_3W.Visible = True
                    .PictureBox3B_3.Visible = False

                    fg_modifyvalue_ED_error = True

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label3B.Text & "/" & .GroupBox3B_1.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = Info_Activity.old_data ' update the audittrail
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            End Select
        End With
    End Sub

End Class
