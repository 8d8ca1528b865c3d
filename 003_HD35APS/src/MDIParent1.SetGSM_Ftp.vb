' Walks the GSM settings sequence one step at a time, with one method per device setting, each
' driven by its own fg_req_ flag. A flag of 0 queues a text command into ListBox_SerCmd, sets the
' flag to 1, shows a status line in Label5 of FormImposta_GSM and writes an audit record. Values 2
' and 3 close the request: they reset the flag to -1, log the outcome and set SetGSM_state to the
' method's num_cmd, and -1 alone just sets the state. No case matches 1, and this file never sets
' 2 or 3 itself, so repeated calls while a request is pending change nothing until the flag is set
' from outside. All methods share the single Info_Activity record, so values written by the
' queueing call are still there when the closing call logs.
Imports System.ComponentModel

Imports ZedGraph
Imports Microsoft.VisualBasic
Imports Microsoft.Win32
Imports System.Drawing.Printing
Imports System.Threading.Timer
Imports System.Runtime.CompilerServices

Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One step of the sequence for the FTP user name; each call reads fg_req_GSM_ftp_user and acts
    ''' once, so it is expected to be called again until the flag returns to -1.
    ''' </summary>
    Private Sub setGSM_ftp_user()
        ' Value handed to SetGSM_state when this step is finished or skipped; the values run from
        ' 12 to 21, one higher in each method down this file.
        Dim num_cmd As Integer = 12
        ' Uses the project's default form instance, so the text boxes read here are the ones the
        ' user filled in and the labels written here are the ones on screen.
        Dim FormImposta_GSM As FormImposta_GSM = My.Forms.FormImposta_GSM
        ' Flag 1 (request queued, no outcome yet) and any other unlisted value fall through,
        ' leaving both the flag and SetGSM_state as they are.
        Select Case fg_req_GSM_ftp_user
            Case -1
                SetGSM_state = num_cmd          'passo al comando successivo
            Case 0
                ' Set to 1 before queueing so that the next call finds no matching case and does
                ' not queue the same command a second time.
                fg_req_GSM_ftp_user = 1
                ' Label5 must be set before the With block because the audit remark is copied from
                ' it.
                FormImposta_GSM.Label5.Text = StringaTesto(2974)
                ' Queued command is the fixed prefix plus the raw box text with no checks, so
                ' typing "abc" in TextBox9 queues "<000>DGFTPUSER;abc", and an empty box queues
                ' the prefix alone.
                ListBox_SerCmd.Items.Add("<000>DGFTPUSER;" & FormImposta_GSM.TextBox9.Text)
                With Info_Activity
                    .dateActivity = Now()
                    ' Category path is form title, section label, field label, joined by slashes;
                    ' the same path is rebuilt in cases 2 and 3 so that all three records for one
                    ' request group together.
                    .category = FormImposta_GSM.Text & "/" & FormImposta_GSM.Label3B.Text & "/" & FormImposta_GSM.Label20.Text
                    .remark = FormImposta_GSM.Label5.Text
                    .new_data = FormImposta_GSM.TextBox9.Text
                    ' Previous value comes from the stored record Info_AP(matr), so the audit line
                    ' pairs what the record held with what is being sent.
                    .old_data = Info_AP(matr).GSM_ftp_user
                End With
                ' Logged at queue time, before any outcome is known; cases 2 and 3 each add a
                ' second record for the same request.
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            Case 2
                ' Reset to -1 first so that any later call takes the skip branch and only advances
                ' the state.
                fg_req_GSM_ftp_user = -1
                SetGSM_state = num_cmd
                FormImposta_GSM.Label5.Text = StringaTesto(2975)
                ' old_data and new_data are not assigned here, so this record repeats whatever the
                ' Case 0 call left in the shared Info_Activity.
                With Info_Activity
                    .dateActivity = Now()
                    .category = FormImposta_GSM.Text & "/" & FormImposta_GSM.Label3B.Text & "/" & FormImposta_GSM.Label20.Text
                    .remark = FormImposta_GSM.Label5.Text
                End With
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            Case 3
                ' Closes the request the same way as case 2, with a different status text and a
                ' different audit value.
                fg_req_GSM_ftp_user = -1
                SetGSM_state = num_cmd
                FormImposta_GSM.Label5.Text = StringaTesto(2976)

                With Info_Activity
                    .dateActivity = Now()
                    .category = FormImposta_GSM.Text & "/" & FormImposta_GSM.Label3B.Text & "/" & FormImposta_GSM.Label20.Text
                    .remark = FormImposta_GSM.Label5.Text
                    ' Copying old_data over new_data logs the setting as unchanged, so a failed
                    ' request shows the same value on both sides.
                    .new_data = .old_data
                End With
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
        End Select
        ' Clears only this local reference; the default form instance and the text written into
        ' Label5 remain.
        FormImposta_GSM = Nothing
    End Sub

    ''' <summary>
    ''' Same step pattern for the FTP password, except that the audit records never carry the typed
    ''' value.
    ''' </summary>
    Private Sub setGSM_ftp_psw()
        ' Exit state 13.
        Dim num_cmd As Integer = 13
        Dim FormImposta_GSM As FormImposta_GSM = My.Forms.FormImposta_GSM
        ' As in the other steps, flag 1 matches no case and the call does nothing.
        Select Case fg_req_GSM_ftp_psw
            Case -1
                SetGSM_state = num_cmd          'passo al comando successivo
            Case 0
                ' Marked pending before the command is queued, so a second call cannot queue the
                ' password twice.
                fg_req_GSM_ftp_psw = 1
                ' Command is built from TextBox10, e.g. "<000>DGFTPPSW;" followed by the box text,
                ' while the audit fields just below are masked.
                ListBox_SerCmd.Items.Add("<000>DGFTPPSW;" & FormImposta_GSM.TextBox10.Text)
                FormImposta_GSM.Label5.Text = StringaTesto(2977)

                With Info_Activity
                    .dateActivity = Now()
                    ' Category ends with Label21 rather than the Label20 used for the user name,
                    ' which tells the two fields apart in the audit.
                    .category = FormImposta_GSM.Text & "/" & FormImposta_GSM.Label3B.Text & "/" & FormImposta_GSM.Label21.Text
                    .remark = FormImposta_GSM.Label5.Text
                    ' Both the old and new values are fixed to "****" in every branch, so these
                    ' records can never show a change in value.
                    .new_data = "****"
                    .old_data = "****"
                End With
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            Case 2
                ' Closes the request and sets SetGSM_state to 13.
                fg_req_GSM_ftp_psw = -1
                SetGSM_state = num_cmd
                FormImposta_GSM.Label5.Text = StringaTesto(2978)

                With Info_Activity
                    .dateActivity = Now()
                    .category = FormImposta_GSM.Text & "/" & FormImposta_GSM.Label3B.Text & "/" & FormImposta_GSM.Label21.Text
                    .remark = FormImposta_GSM.Label5.Text
                    ' The masked values are written again here instead of relying on
                    ' Info_Activity, so nothing left by another step can show up in this record.
                    .new_data = "****"
                    .old_data = "****"
                End With
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            Case 3
                ' Case 3 closes the request like case 2 and logs its own status text; with both
                ' values masked it needs no new_data = old_data step.
                fg_req_GSM_ftp_psw = -1
                SetGSM_state = num_cmd
                FormImposta_GSM.Label5.Text = StringaTesto(2979)

                With Info_Activity
                    .dateActivity = Now()
                    .category = FormImposta_GSM.Text & "/" & FormImposta_GSM.Label3B.Text & "/" & FormImposta_GSM.Label21.Text
                    .remark = FormImposta_GSM.Label5.Text
                    .new_data = "****"
                    .old_data = "****"
                End With
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
        End Select
        FormImposta_GSM = Nothing
    End Sub

    ''' <summary>
    ''' Step for the FTP destination file name, taken from TextBox11 and compared with
    ''' GSM_ftp_file_dest in the stored record.
    ''' </summary>
    Private Sub setGSM_ftp_file_dest()
        ' Exit state 14.
        Dim num_cmd As Integer = 14
        Dim FormImposta_GSM As FormImposta_GSM = My.Forms.FormImposta_GSM
        Select Case fg_req_GSM_ftp_file_dest
            Case -1
                SetGSM_state = num_cmd          'passo al comando successivo
            Case 0
                fg_req_GSM_ftp_file_dest = 1
                ' Example: TextBox11 holding "log.txt" queues "<000>DGFTPFILEDEST;log.txt".
                ListBox_SerCmd.Items.Add("<000>DGFTPFILEDEST;" & FormImposta_GSM.TextBox11.Text)
                ' Status text is set after the command is queued here, but still before the With
                ' block, which is the order the remark needs.
                FormImposta_GSM.Label5.Text = StringaTesto(2980)

                With Info_Activity
                    .dateActivity = Now()
                    .category = FormImposta_GSM.Text & "/" & FormImposta_GSM.Label3B.Text & "/" & FormImposta_GSM.Label22.Text
                    .remark = FormImposta_GSM.Label5.Text
                    .new_data = FormImposta_GSM.TextBox11.Text
                    ' Old value read at queue time; if Info_AP(matr) changes before the outcome
                    ' arrives, the later records still show this earlier value.
                    .old_data = Info_AP(matr).GSM_ftp_file_dest
                End With
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            Case 2
                ' Closes the request and sets SetGSM_state to 14.
                fg_req_GSM_ftp_file_dest = -1
                SetGSM_state = num_cmd
                FormImposta_GSM.Label5.Text = StringaTesto(2981)

                With Info_Activity
                    .dateActivity = Now()
                    .category = FormImposta_GSM.Text & "/" & FormImposta_GSM.Label3B.Text & "/" & FormImposta_GSM.Label22.Text
                    ' Only date, category and remark are refreshed; the value pair is the one left
                    ' in Info_Activity by the last assignment.
                    .remark = FormImposta_GSM.Label5.Text
                End With
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            Case 3
                fg_req_GSM_ftp_file_dest = -1
                SetGSM_state = num_cmd
                FormImposta_GSM.Label5.Text = StringaTesto(2982)

                With Info_Activity
                    .dateActivity = Now()
                    .category = FormImposta_GSM.Text & "/" & FormImposta_GSM.Label3B.Text & "/" & FormImposta_GSM.Label22.Text
                    .remark = FormImposta_GSM.Label5.Text
                    ' Failed outcome: new value forced equal to the old one, marking the
                    ' destination as unchanged.
                    .new_data = .old_data
                End With
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
        End Select
        FormImposta_GSM = Nothing
    End Sub

    ''' <summary>
    ''' Step for the FTP port, sent as the text of TextBox12 without any numeric check.
    ''' </summary>
    Private Sub setGSM_ftp_port()
        ' Exit state 15.
        Dim num_cmd As Integer = 15
        Dim FormImposta_GSM As FormImposta_GSM = My.Forms.FormImposta_GSM
        Select Case fg_req_GSM_ftp_port
            Case -1
                SetGSM_state = num_cmd          'passo al comando successivo
            Case 0
                fg_req_GSM_ftp_port = 1
                ' Example: "21" in TextBox12 queues "<000>DGFTPPORT;21"; text that is not a number
                ' is queued as typed.
                ListBox_SerCmd.Items.Add("<000>DGFTPPORT;" & FormImposta_GSM.TextBox12.Text)
                FormImposta_GSM.Label5.Text = StringaTesto(2983)

                With Info_Activity
                    .dateActivity = Now()
                    .category = FormImposta_GSM.Text & "/" & FormImposta_GSM.Label3B.Text & "/" & FormImposta_GSM.Label23.Text
                    .remark = FormImposta_GSM.Label5.Text
                    ' Both the new value (box text) and the old value (GSM_ftp_port) are stored in
                    ' the shared audit fields, so the later records for this request can show
                    ' them.
                    .new_data = FormImposta_GSM.TextBox12.Text
                    .old_data = Info_AP(matr).GSM_ftp_port
                End With
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            Case 2
                ' Closes the request and sets SetGSM_state to 15.
                fg_req_GSM_ftp_port = -1
                SetGSM_state = num_cmd
                FormImposta_GSM.Label5.Text = StringaTesto(2984)

                With Info_Activity
                    .dateActivity = Now()
                    .category = FormImposta_GSM.Text & "/" & FormImposta_GSM.Label3B.Text & "/" & FormImposta_GSM.Label23.Text
                    .remark = FormImposta_GSM.Label5.Text
                End With
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            Case 3
                ' Case 3 closes the request like case 2 before the status text and audit record
                ' are written.
                fg_req_GSM_ftp_port = -1
                SetGSM_state = num_cmd

                FormImposta_GSM.Label5.Text = StringaTesto(2985)

                With Info_Activity
                    .dateActivity = Now()
                    .category = FormImposta_GSM.Text & "/" & FormImposta_GSM.Label3B.Text & "/" & FormImposta_GSM.Label23.Text
                    .remark = FormImposta_GSM.Label5.Text
                    ' Logs the port as unchanged by copying the old value into the new one.
                    .new_data = .old_data
                End With
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
        End Select
        FormImposta_GSM = Nothing
    End Sub

    ''' <summary>
    ''' First of four e-mail steps; they differ only in slot number, text box, field label, status
    ''' texts and exit state.
    ''' </summary>
    Private Sub setGSM_email_0()
        ' Exit state 16; the e-mail slots 0 to 3 use 16 to 19.
        Dim num_cmd As Integer = 16
        Dim FormImposta_GSM As FormImposta_GSM = My.Forms.FormImposta_GSM
        Select Case fg_req_GSM_email_0
            Case -1
                SetGSM_state = num_cmd          'passo al comando successivo
            Case 0
                fg_req_GSM_email_0 = 1
                ' Slot index sits between the prefix and the address, so "x@y" in TextBox13 queues
                ' "<000>DGEMAIL;0;x@y".
                ListBox_SerCmd.Items.Add("<000>DGEMAIL;" & "0" & ";" & FormImposta_GSM.TextBox13.Text)
                FormImposta_GSM.Label5.Text = StringaTesto(2986)

                With Info_Activity
                    .dateActivity = Now()
                    ' E-mail steps use Label29 as the section part of the category, not the
                    ' Label3B used by the FTP steps.
                    .category = FormImposta_GSM.Text & "/" & FormImposta_GSM.Label29.Text & "/" & FormImposta_GSM.Label25.Text
                    .remark = FormImposta_GSM.Label5.Text
                    .new_data = FormImposta_GSM.TextBox13.Text
                    ' Old value is slot 0 of the stored record, GSM_email_0.
                    .old_data = Info_AP(matr).GSM_email_0
                End With
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            Case 2
                ' Closes the request and sets SetGSM_state to 16.
                fg_req_GSM_email_0 = -1
                SetGSM_state = num_cmd
                FormImposta_GSM.Label5.Text = StringaTesto(2987)

                With Info_Activity
                    .dateActivity = Now()
                    .category = FormImposta_GSM.Text & "/" & FormImposta_GSM.Label29.Text & "/" & FormImposta_GSM.Label25.Text
                    .remark = FormImposta_GSM.Label5.Text
                End With
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            Case 3
                fg_req_GSM_email_0 = -1
                ' Failure branch for slot 0; it sets SetGSM_state to 16 as well, so the sequence
                ' goes on whatever the outcome.
                SetGSM_state = num_cmd
                FormImposta_GSM.Label5.Text = StringaTesto(2988)

                With Info_Activity
                    .dateActivity = Now()
                    .category = FormImposta_GSM.Text & "/" & FormImposta_GSM.Label29.Text & "/" & FormImposta_GSM.Label25.Text
                    .remark = FormImposta_GSM.Label5.Text
                    ' Records slot 0 as unchanged.
                    .new_data = .old_data
                End With
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
        End Select
        FormImposta_GSM = Nothing
    End Sub


    ''' <summary>
    ''' E-mail slot 1: same command with index 1, text taken from TextBox14.
    ''' </summary>
    Private Sub setGSM_email_1()
        ' Exit state 17.
        Dim num_cmd As Integer = 17
        Dim FormImposta_GSM As FormImposta_GSM = My.Forms.FormImposta_GSM
        Select Case fg_req_GSM_email_1
            Case -1
                SetGSM_state = num_cmd          'passo al comando successivo
            Case 0
                fg_req_GSM_email_1 = 1
                ' Example: TextBox14 holding "x@y" queues "<000>DGEMAIL;1;x@y"; the device tells
                ' slots apart only by the number after the prefix.
                ListBox_SerCmd.Items.Add("<000>DGEMAIL;" & "1" & ";" & FormImposta_GSM.TextBox14.Text)
                FormImposta_GSM.Label5.Text = StringaTesto(2989)
                With Info_Activity
                    .dateActivity = Now()
                    .category = FormImposta_GSM.Text & "/" & FormImposta_GSM.Label29.Text & "/" & FormImposta_GSM.Label26.Text
                    .remark = FormImposta_GSM.Label5.Text
                    .new_data = FormImposta_GSM.TextBox14.Text
                    ' Old value read from GSM_email_1 of the stored record.
                    .old_data = Info_AP(matr).GSM_email_1
                End With
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            Case 2
                ' Closes the request and sets SetGSM_state to 17.
                fg_req_GSM_email_1 = -1
                SetGSM_state = num_cmd
                FormImposta_GSM.Label5.Text = StringaTesto(2990)

                With Info_Activity
                    .dateActivity = Now()
                    .category = FormImposta_GSM.Text & "/" & FormImposta_GSM.Label29.Text & "/" & FormImposta_GSM.Label26.Text
                    .remark = FormImposta_GSM.Label5.Text
                End With
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            Case 3
                fg_req_GSM_email_1 = -1
                SetGSM_state = num_cmd
                FormImposta_GSM.Label5.Text = StringaTesto(2991)

                With Info_Activity
                    .dateActivity = Now()
                    .category = FormImposta_GSM.Text & "/" & FormImposta_GSM.Label29.Text & "/" & FormImposta_GSM.Label26.Text
                    .remark = FormImposta_GSM.Label5.Text
                    ' Failed outcome logged with the slot 1 address unchanged.
                    .new_data = .old_data
                End With
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
        End Select
        FormImposta_GSM = Nothing
    End Sub

    ''' <summary>
    ''' E-mail slot 2: index 2, text from TextBox15, field label Label27.
    ''' </summary>
    Private Sub setGSM_email_2()
        ' Exit state 18.
        Dim num_cmd As Integer = 18
        Dim FormImposta_GSM As FormImposta_GSM = My.Forms.FormImposta_GSM
        Select Case fg_req_GSM_email_2
            Case -1
                SetGSM_state = num_cmd          'passo al comando successivo
            Case 0
                fg_req_GSM_email_2 = 1
                ' Example: TextBox15 holding "x@y" queues "<000>DGEMAIL;2;x@y".
                ListBox_SerCmd.Items.Add("<000>DGEMAIL;" & "2" & ";" & FormImposta_GSM.TextBox15.Text)
                FormImposta_GSM.Label5.Text = StringaTesto(2992)
                With Info_Activity
                    .dateActivity = Now()
                    .category = FormImposta_GSM.Text & "/" & FormImposta_GSM.Label29.Text & "/" & FormImposta_GSM.Label27.Text
                    .remark = FormImposta_GSM.Label5.Text
                    .new_data = FormImposta_GSM.TextBox15.Text
                    ' Old value taken from GSM_email_2.
                    .old_data = Info_AP(matr).GSM_email_2
                End With
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            Case 2
                ' Closes the request and sets SetGSM_state to 18.
                fg_req_GSM_email_2 = -1
                SetGSM_state = num_cmd
                FormImposta_GSM.Label5.Text = StringaTesto(2993)
                With Info_Activity
                    .dateActivity = Now()
                    .category = FormImposta_GSM.Text & "/" & FormImposta_GSM.Label29.Text & "/" & FormImposta_GSM.Label27.Text
                    .remark = FormImposta_GSM.Label5.Text
                End With
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            Case 3
                fg_req_GSM_email_2 = -1
                SetGSM_state = num_cmd
                FormImposta_GSM.Label5.Text = StringaTesto(2994)
                With Info_Activity
                    .dateActivity = Now()
                    .category = FormImposta_GSM.Text & "/" & FormImposta_GSM.Label29.Text & "/" & FormImposta_GSM.Label27.Text
                    .remark = FormImposta_GSM.Label5.Text
                    ' Failed outcome logged with the slot 2 address unchanged.
                    .new_data = .old_data
                End With
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
        End Select
        FormImposta_GSM = Nothing
    End Sub

    ''' <summary>
    ''' E-mail slot 3: index 3, text from TextBox16, field label Label28.
    ''' </summary>
    Private Sub setGSM_email_3()
        ' Exit state 19.
        Dim num_cmd As Integer = 19
        Dim FormImposta_GSM As FormImposta_GSM = My.Forms.FormImposta_GSM
        Select Case fg_req_GSM_email_3
            Case -1
                SetGSM_state = num_cmd          'passo al comando successivo
            Case 0
                fg_req_GSM_email_3 = 1
                ' Example: TextBox16 holding "x@y" queues "<000>DGEMAIL;3;x@y".
                ListBox_SerCmd.Items.Add("<000>DGEMAIL;" & "3" & ";" & FormImposta_GSM.TextBox16.Text)
                FormImposta_GSM.Label5.Text = StringaTesto(2995)
                With Info_Activity
                    .dateActivity = Now()
                    .category = FormImposta_GSM.Text & "/" & FormImposta_GSM.Label29.Text & "/" & FormImposta_GSM.Label28.Text
                    .remark = FormImposta_GSM.Label5.Text
                    .new_data = FormImposta_GSM.TextBox16.Text
                    ' Old value taken from GSM_email_3.
                    .old_data = Info_AP(matr).GSM_email_3
                End With
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            Case 2
                ' Closes the request and sets SetGSM_state to 19.
                fg_req_GSM_email_3 = -1
                SetGSM_state = num_cmd
                FormImposta_GSM.Label5.Text = StringaTesto(2996)
                With Info_Activity
                    .dateActivity = Now()
                    .category = FormImposta_GSM.Text & "/" & FormImposta_GSM.Label29.Text & "/" & FormImposta_GSM.Label28.Text
                    .remark = FormImposta_GSM.Label5.Text
                End With
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            Case 3
                fg_req_GSM_email_3 = -1
                SetGSM_state = num_cmd
                FormImposta_GSM.Label5.Text = StringaTesto(2997)
                With Info_Activity
                    .dateActivity = Now()
                    .category = FormImposta_GSM.Text & "/" & FormImposta_GSM.Label29.Text & "/" & FormImposta_GSM.Label28.Text
                    .remark = FormImposta_GSM.Label5.Text
                    ' Failed outcome logged with the slot 3 address unchanged.
                    .new_data = .old_data
                End With
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
        End Select
        FormImposta_GSM = Nothing
    End Sub

    ''' <summary>
    ''' First of two number steps, built like the e-mail steps but with the DGNUM command and the
    ''' Label65 section label.
    ''' </summary>
    Private Sub setGSM_num_0()
        ' Exit state 20.
        Dim num_cmd As Integer = 20
        Dim FormImposta_GSM As FormImposta_GSM = My.Forms.FormImposta_GSM
        Select Case fg_req_GSM_num_0
            Case -1
                SetGSM_state = num_cmd          'passo al comando successivo
            Case 0
                fg_req_GSM_num_0 = 1
                ' Slot 0 reads TextBox22, not TextBox21, so "123" there queues "<000>DGNUM;0;123".
                ListBox_SerCmd.Items.Add("<000>DGNUM;" & "0" & ";" & FormImposta_GSM.TextBox22.Text)
                FormImposta_GSM.Label5.Text = StringaTesto(2998)
                With Info_Activity
                    .dateActivity = Now()
                    .category = FormImposta_GSM.Text & "/" & FormImposta_GSM.Label65.Text & "/" & FormImposta_GSM.Label35.Text
                    .remark = FormImposta_GSM.Label5.Text
                    .new_data = FormImposta_GSM.TextBox22.Text
                    ' Old value taken from GSM_num_0.
                    .old_data = Info_AP(matr).GSM_num_0
                End With
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            Case 2
                ' Closes the request and sets SetGSM_state to 20.
                fg_req_GSM_num_0 = -1
                SetGSM_state = num_cmd
                FormImposta_GSM.Label5.Text = StringaTesto(2999)
                With Info_Activity
                    .dateActivity = Now()
                    .category = FormImposta_GSM.Text & "/" & FormImposta_GSM.Label65.Text & "/" & FormImposta_GSM.Label35.Text
                    .remark = FormImposta_GSM.Label5.Text
                End With
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            Case 3
                fg_req_GSM_num_0 = -1
                SetGSM_state = num_cmd
                FormImposta_GSM.Label5.Text = StringaTesto(3000)
                With Info_Activity
                    .dateActivity = Now()
                    .category = FormImposta_GSM.Text & "/" & FormImposta_GSM.Label65.Text & "/" & FormImposta_GSM.Label35.Text
                    .remark = FormImposta_GSM.Label5.Text
                    ' Failed outcome logged with number 0 unchanged.
                    .new_data = .old_data
                End With
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
        End Select
        FormImposta_GSM = Nothing
    End Sub

    ''' <summary>
    ''' Number slot 1: index 1, text from TextBox21, field label Label34, exit state 21, the highest
    ''' in this stretch of the sequence.
    ''' </summary>
    Private Sub setGSM_num_1()
        Dim num_cmd As Integer = 21
        Dim FormImposta_GSM As FormImposta_GSM = My.Forms.FormImposta_GSM
        Select Case fg_req_GSM_num_1
            Case -1
                SetGSM_state = num_cmd          'passo al comando successivo
            Case 0
                fg_req_GSM_num_1 = 1
                ' Example: TextBox21 holding "123" queues "<000>DGNUM;1;123".
                ListBox_SerCmd.Items.Add("<000>DGNUM;" & "1" & ";" & FormImposta_GSM.TextBox21.Text)
                FormImposta_GSM.Label5.Text = StringaTesto(3001)
                With Info_Activity
                    .dateActivity = Now()
                    .category = FormImposta_GSM.Text & "/" & FormImposta_GSM.Label65.Text & "/" & FormImposta_GSM.Label34.Text
                    .remark = FormImposta_GSM.Label5.Text
                    .new_data = FormImposta_GSM.TextBox21.Text
                    ' Old value taken from GSM_num_1.
                    .old_data = Info_AP(matr).GSM_num_1
                End With
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            Case 2
                ' Closes the request and sets SetGSM_state to 21.
                fg_req_GSM_num_1 = -1
                SetGSM_state = num_cmd
                FormImposta_GSM.Label5.Text = StringaTesto(3002)
                With Info_Activity
                    .dateActivity = Now()
                    .category = FormImposta_GSM.Text & "/" & FormImposta_GSM.Label65.Text & "/" & FormImposta_GSM.Label34.Text
                    .remark = FormImposta_GSM.Label5.Text
                End With
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            Case 3
                fg_req_GSM_num_1 = -1
                SetGSM_state = num_cmd
                FormImposta_GSM.Label5.Text = StringaTesto(3003)
                With Info_Activity
                    .dateActivity = Now()
                    .category = FormImposta_GSM.Text & "/" & FormImposta_GSM.Label65.Text & "/" & FormImposta_GSM.Label34.Text
                    .remark = FormImposta_GSM.Label5.Text
                    ' Failed outcome logged with number 1 unchanged.
                    .new_data = .old_data
                End With
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
        End Select
        FormImposta_GSM = Nothing
    End Sub

End Class
