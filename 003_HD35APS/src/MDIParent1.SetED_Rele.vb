' Queues configuration commands for a chosen instrument and records each attempt in the audit
' trail. Each method is a small state machine keyed by its own request flag and advances one step
' per call. A flag of -1 means idle. A flag of 0 builds the command text, adds it to
' ListBox_SerCmd and logs the change. A flag of 1 waits while the shared cntTimeOut counts down,
' then resends. Flags 2 and 3 log success or failure and return to -1. Old values come from
' Info_NET(matr, CInt(IndirizzoSetup)) and new ones from the dialog controls, and the four ED
' methods keep both in Info_Activity between the send step and the result branches.
Imports System.ComponentModel

Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Configures relay 1 with the DAP command and command code 68. Each call runs one branch
    ''' chosen by fg_req_ED_rele1, so the method must be called repeatedly for the wait in state 1
    ''' to count down. Values 2 and 3 are never assigned here; these branches only react to them.
    ''' </summary>
    Private Sub setED_rele1()
        Dim Code_Command As Integer = 68
        Dim Strutt_Command As Integer = 0
        Dim appoggio As String, lung_vett_app As Integer
        Dim k As Integer
        ' Takes the form's default instance. Setting this local to Nothing at the end only drops
        ' the reference; it does not close the form.
        Dim FormImposta_ED47 As FormImposta_ED = FormImposta_ED

        ' Idle: only writes this method's command code into SetED_state and sends nothing.
        If fg_req_ED_rele1 = -1 Then
            SetED_state = Code_Command
        ElseIf fg_req_ED_rele1 = 0 Then
            ' Arms a wait of 300 calls and moves to state 1 before anything is built, so the very
            ' next call already enters the wait branch.
            cntTimeOut = 300
            fg_req_ED_rele1 = 1

            Info_Activity.new_data = ""
            Info_Activity.old_data = ""

            ' Label5 gets the in-progress message, which is then copied into the audit remark of
            ' the send record.
            FormImposta_ED47.Label5.Text = StringaTesto(2787)

            'stringa di comando da inviare al datalogger

            'AuditTrail Activity
            'AuditTrail Activity

            Dim appo_en_act As String = "0"
            ' Each checkbox goes into the command as 1 or 0 and into new_data as its caption
            ' followed by =YES or =NO, with ';' between pairs.
            If FormImposta_ED47.CheckBox20B_1.Checked Then
                appo_en_act = "1"
                Info_Activity.new_data = FormImposta_ED47.CheckBox20B_1.Text & "=YES"
            Else
                Info_Activity.new_data = FormImposta_ED47.CheckBox20B_1.Text & "=NO"
            End If

            Dim appo_en_rf As String = "0"
            If FormImposta_ED47.CheckBox20B_2.Checked Then
                appo_en_rf = "1"
                Info_Activity.new_data &= ";" & FormImposta_ED47.CheckBox20B_2.Text & "=YES"
            Else
                Info_Activity.new_data &= ";" & FormImposta_ED47.CheckBox20B_2.Text & "=NO"
            End If

            Dim appo_always_act As String = "0"
            If FormImposta_ED47.CheckBox20B_3.Checked Then
                appo_always_act = "1"
                Info_Activity.new_data &= ";" & FormImposta_ED47.CheckBox20B_3.Text & "=YES"
            Else
                Info_Activity.new_data &= ";" & FormImposta_ED47.CheckBox20B_3.Text & "=NO"
            End If

            ' NumericUpDown.Value is a Decimal. Assigning it to a String converts it implicitly,
            ' and that same text goes into both the command and the audit.
            Dim appo_t_rf As String = FormImposta_ED47.NumericUpDown20B_1.Value
            Dim appo_t_always_act As String = FormImposta_ED47.NumericUpDown20B_2.Value
            Dim appo_t_n_cicli As String = FormImposta_ED47.NumericUpDown20B_3.Value


            Info_Activity.new_data &= ";" & FormImposta_ED47.Label20B_1.Text & "=" & appo_t_rf
            Info_Activity.new_data &= ";" & FormImposta_ED47.Label20B_2.Text & "=" & appo_t_always_act
            Info_Activity.new_data &= ";" & FormImposta_ED47.Label20B_3.Text & "=" & appo_t_n_cicli


            ' old_data is built pair for pair like new_data, using the same captions as keys but
            ' the relay-1 values cached in Info_NET. This lets the audit set the before and after
            ' values side by side.
            If Info_NET(matr, CInt(IndirizzoSetup)).RL_1_en_meas = True Then
                Info_Activity.old_data = FormImposta_ED47.CheckBox20B_1.Text & "=YES"
            Else
                Info_Activity.old_data = FormImposta_ED47.CheckBox20B_1.Text & "=NO"
            End If

            If Info_NET(matr, CInt(IndirizzoSetup)).RL_1_en_rf = True Then
                Info_Activity.old_data &= ";" & FormImposta_ED47.CheckBox20B_2.Text & "=YES"
            Else
                Info_Activity.old_data &= ";" & FormImposta_ED47.CheckBox20B_2.Text & "=NO"
            End If

            If Info_NET(matr, CInt(IndirizzoSetup)).RL_1_always_act = True Then
                Info_Activity.old_data &= ";" & FormImposta_ED47.CheckBox20B_3.Text & "=YES"
            Else
                Info_Activity.old_data &= ";" & FormImposta_ED47.CheckBox20B_3.Text & "=NO"
            End If

            ' RL_1_act, RL_1_deact and RL_1_n_cicli pair in this order with NumericUpDown20B_1, _2
            ' and _3 above.
            Info_Activity.old_data &= ";" & FormImposta_ED47.Label20B_1.Text & "=" & Info_NET(matr, CInt(IndirizzoSetup)).RL_1_act.ToString
            Info_Activity.old_data &= ";" & FormImposta_ED47.Label20B_2.Text & "=" & Info_NET(matr, CInt(IndirizzoSetup)).RL_1_deact.ToString
            Info_Activity.old_data &= ";" & FormImposta_ED47.Label20B_3.Text & "=" & Info_NET(matr, CInt(IndirizzoSetup)).RL_1_n_cicli.ToString

            ' Queued text has a fixed <000> header, DAP;1 for relay 1, the address padded to three
            ' digits, then six values. Example: address 5, boxes checked, unchecked and checked,
            ' and values 10, 20 and 3 give <000>DAP;1;005;1;0;1;10;20;3.
            ListBox_SerCmd.Items.Add("<000>" + "DAP;1;" + String.Format("{0:000}", CInt(IndirizzoSetup)) + ";" + appo_en_act + ";" + appo_en_rf + ";" + appo_always_act + ";" + appo_t_rf + ";" + appo_t_always_act + ";" + appo_t_n_cicli)

            Info_Activity.dateActivity = DateAndTime.Now
            ' Category joins the form title, section label and relay group caption with '/'. Both
            ' result branches rebuild the same category.
            Info_Activity.category = FormImposta_ED47.Text & "/" & FormImposta_ED47.Label20B.Text & "/" & FormImposta_ED47.GroupBox20B_1.Text
            Info_Activity.remark = FormImposta_ED47.Label5.Text
            ' This send record holds the pending change; a second record with the outcome follows
            ' in state 2 or 3.
            AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

        ElseIf fg_req_ED_rele1 = 1 Then
            ' Wait: starting from 300, the counter reaches 1 after 299 calls here. The flag then
            ' drops back to 0, so the next call rebuilds, requeues and re-audits the command.
            If cntTimeOut > 0 Then
                cntTimeOut -= 1
            End If
            If cntTimeOut = 1 Then
                fg_req_ED_rele1 = 0
            End If
        ElseIf fg_req_ED_rele1 = 2 Then
            ' Success: the counter is re-armed for the next request and the flag returns to idle.
            cntTimeOut = 300
            SetED_state = Code_Command
            fg_req_ED_rele1 = -1
            ' The outcome message is set before being copied into the remark, so the audit records
            ' it.
            FormImposta_ED47.Label5.Text = StringaTesto(2788)
            ' Button7B_1 is re-enabled on both success and failure of either relay.
            FormImposta_ED47.Button7B_1.Enabled = True
            'SI = true sendOK, no => false Errore
            fg_new_command = True
            ' old_data and new_data still hold the text built at send time, so this record repeats
            ' the requested change under the success message.
            Info_Activity.dateActivity = DateAndTime.Now
            Info_Activity.category = FormImposta_ED47.Text & "/" & FormImposta_ED47.Label20B.Text & "/" & FormImposta_ED47.GroupBox20B_1.Text
            Info_Activity.remark = FormImposta_ED47.Label5.Text
            AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

        ElseIf fg_req_ED_rele1 = 3 Then
            ' Failure resets the same way as success, except that fg_new_command is left
            ' untouched.
            cntTimeOut = 300
            SetED_state = Code_Command
            fg_req_ED_rele1 = -1
            FormImposta_ED47.Label5.Text = StringaTesto(2789)
            FormImposta_ED47.Button7B_1.Enabled = True
            'SI = true sendOK, no => false Errore
            Info_Activity.dateActivity = DateAndTime.Now
            Info_Activity.category = FormImposta_ED47.Text & "/" & FormImposta_ED47.Label20B.Text & "/" & FormImposta_ED47.GroupBox20B_1.Text
            Info_Activity.remark = FormImposta_ED47.Label5.Text
            ' Copying old_data over new_data makes the failure record show the settings as
            ' unchanged.
            Info_Activity.new_data = Info_Activity.old_data
            AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
        End If

        FormImposta_ED47 = Nothing

    End Sub

    ''' <summary>
    ''' Sets the four channel index assignments with the DNR command and command code 70. The combos
    ''' show 1-based numbers, while Info_NET and the sent text use 0-based indices.
    ''' </summary>
    Private Sub setED_ch_nr_index()
        Dim Code_Command As Integer = 70
        Dim Strutt_Command As Integer = 0
        Dim appoggio As String, lung_vett_app As Integer
        Dim k As Integer
        Dim FormImposta_ED47 As FormImposta_ED = FormImposta_ED

        ' Idle: only writes code 70 into SetED_state.
        If fg_req_ED_ch_nr_index = -1 Then
            SetED_state = Code_Command
        ElseIf fg_req_ED_ch_nr_index = 0 Then
            ' Same setup as the relay methods: a 300-call wait, and state 1 is entered before the
            ' message is built.
            cntTimeOut = 300
            fg_req_ED_ch_nr_index = 1

            Info_Activity.new_data = ""
            Info_Activity.old_data = ""

            FormImposta_ED47.Label5.Text = StringaTesto(3743)

            ' Stored indices are 0-based, so 1 is added to log them as the combos display them.
            ' For example, a stored 2 is logged as ch0=3.
            Info_Activity.old_data = "ch0=" & (Info_NET(matr, CInt(IndirizzoSetup)).CH_NR_INDEX_0 + 1).ToString
            Info_Activity.old_data &= ";ch1=" & (Info_NET(matr, CInt(IndirizzoSetup)).CH_NR_INDEX_1 + 1).ToString
            Info_Activity.old_data &= ";ch2=" & (Info_NET(matr, CInt(IndirizzoSetup)).CH_NR_INDEX_2 + 1).ToString
            Info_Activity.old_data &= ";ch3=" & (Info_NET(matr, CInt(IndirizzoSetup)).CH_NR_INDEX_3 + 1).ToString


            ' new_data takes each combo's text as shown, with no conversion.
            Info_Activity.new_data = "ch0=" & FormImposta_ED47.ComboBox1.Text
            Info_Activity.new_data &= ";ch1=" & FormImposta_ED47.ComboBox2.Text
            Info_Activity.new_data &= ";ch2=" & FormImposta_ED47.ComboBox3.Text
            Info_Activity.new_data &= ";ch3=" & FormImposta_ED47.ComboBox4.Text


            appoggio = ""

            ' Converts back to 0-based for the command, so combo text 3 is sent as 2. CInt needs
            ' numeric combo text, otherwise it raises an exception.
            appoggio &= (CInt(FormImposta_ED47.ComboBox1.Text) - 1).ToString & ";"
            appoggio &= (CInt(FormImposta_ED47.ComboBox2.Text) - 1).ToString & ";"
            appoggio &= (CInt(FormImposta_ED47.ComboBox3.Text) - 1).ToString & ";"
            appoggio &= (CInt(FormImposta_ED47.ComboBox4.Text) - 1).ToString

            ' Message is <000>DNR; followed by the four indices separated by ';'. For example,
            ' combos 1, 2, 3 and 4 give <000>DNR;0;1;2;3.
            ListBox_SerCmd.Items.Add("<000>" + "DNR;" & appoggio)

            Info_Activity.dateActivity = DateAndTime.Now
            ' Category uses Label5B and Label136 instead of the relay captions, and the result
            ' branches repeat it.
            Info_Activity.category = FormImposta_ED47.Text & "/" & FormImposta_ED47.Label5B.Text & "/" & FormImposta_ED47.Label136.Text
            Info_Activity.remark = FormImposta_ED47.Label5.Text
            AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

        ElseIf fg_req_ED_ch_nr_index = 1 Then
            ' Same 299-call countdown and resend as the relay methods.
            If cntTimeOut > 0 Then
                cntTimeOut -= 1
            End If
            If cntTimeOut = 1 Then
                fg_req_ED_ch_nr_index = 0
            End If
        ElseIf fg_req_ED_ch_nr_index = 2 Then
            ' Success re-arms the counter and returns to idle. Unlike the relay methods, it does
            ' not touch Button7B_1.
            cntTimeOut = 300
            SetED_state = Code_Command
            fg_req_ED_ch_nr_index = -1
            FormImposta_ED47.Label5.Text = StringaTesto(3744)
            'SI = true sendOK, no => false Errore
            fg_new_command = True
            Info_Activity.dateActivity = DateAndTime.Now
            Info_Activity.category = FormImposta_ED47.Text & "/" & FormImposta_ED47.Label5B.Text & "/" & FormImposta_ED47.Label136.Text
            Info_Activity.remark = FormImposta_ED47.Label5.Text
            AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

        ElseIf fg_req_ED_ch_nr_index = 3 Then
            ' Failure resets like success but does not set fg_new_command.
            cntTimeOut = 300
            SetED_state = Code_Command
            fg_req_ED_ch_nr_index = -1
            FormImposta_ED47.Label5.Text = StringaTesto(3745)
            Info_Activity.dateActivity = DateAndTime.Now
            Info_Activity.category = FormImposta_ED47.Text & "/" & FormImposta_ED47.Label5B.Text & "/" & FormImposta_ED47.Label136.Text
            Info_Activity.remark = FormImposta_ED47.Label5.Text
            ' The failure record shows no change because old_data is copied over new_data.
            Info_Activity.new_data = Info_Activity.old_data
            AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

        End If

        FormImposta_ED47 = Nothing

    End Sub

    ''' <summary>
    ''' Sends the level probe settings with the ML command and command code 71. Unlike DAP and DNR,
    ''' the instrument address goes in the angle-bracket header.
    ''' </summary>
    Private Sub setED_sonda_livello()
        Dim Code_Command As Integer = 71
        Dim Strutt_Command As Integer = 0
        Dim appoggio As String, lung_vett_app As Integer
        Dim k As Integer
        Dim FormImposta_ED47 As FormImposta_ED = FormImposta_ED

        ' Idle: only writes code 71 into SetED_state.
        If fg_req_ED_sonda_livello = -1 Then
            SetED_state = Code_Command
        ElseIf fg_req_ED_sonda_livello = 0 Then
            cntTimeOut = 300
            fg_req_ED_sonda_livello = 1

            Info_Activity.new_data = ""
            ' Neither string is filled later in this branch, so the send record logs empty old and
            ' new data.
            Info_Activity.old_data = ""

            FormImposta_ED47.Label5.Text = StringaTesto(3757)

            'stringa di comando da inviare al datalogger

            appoggio = ""

            ' The first three fields are sent as whole numbers. CInt rounds any fraction to the
            ' nearest integer, with halves going to the even neighbour.
            appoggio &= CInt(FormImposta_ED47.NumericUpDown6.Value).ToString & ";"
            appoggio &= CInt(FormImposta_ED47.NumericUpDown7.Value).ToString & ";"
            appoggio &= CInt(FormImposta_ED47.NumericUpDown8.Value).ToString & ";"
            ' The fourth value is scaled by 100 before rounding, so 1.25 is sent as 125.
            appoggio &= CInt(FormImposta_ED47.NumericUpDown9.Value * 100).ToString

            ' Example: address 12 with values 1, 2, 3 and 1.25 gives <012>ML;1;2;3;125.
            ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">" + "ML;" & appoggio)


            Info_Activity.dateActivity = DateAndTime.Now
            Info_Activity.category = FormImposta_ED47.Text & "/" & FormImposta_ED47.Label5B.Text & "/" & FormImposta_ED47.Label136.Text
            Info_Activity.remark = FormImposta_ED47.Label5.Text
            AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

        ElseIf fg_req_ED_sonda_livello = 1 Then
            ' Same countdown as the other methods: after 299 calls the flag returns to 0 and the
            ' ML command is requeued.
            If cntTimeOut > 0 Then
                cntTimeOut -= 1
            End If
            If cntTimeOut = 1 Then
                fg_req_ED_sonda_livello = 0
            End If
        ElseIf fg_req_ED_sonda_livello = 2 Then
            ' Success: the counter is re-armed, the method returns to idle, and the outcome
            ' message goes into the audit remark.
            cntTimeOut = 300
            SetED_state = Code_Command
            fg_req_ED_sonda_livello = -1
            FormImposta_ED47.Label5.Text = StringaTesto(3758)
            'SI = true sendOK, no => false Errore
            fg_new_command = True
            Info_Activity.dateActivity = DateAndTime.Now
            Info_Activity.category = FormImposta_ED47.Text & "/" & FormImposta_ED47.Label5B.Text & "/" & FormImposta_ED47.Label136.Text
            Info_Activity.remark = FormImposta_ED47.Label5.Text
            AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

        ElseIf fg_req_ED_sonda_livello = 3 Then
            ' Failure: same reset as success, without setting fg_new_command.
            cntTimeOut = 300
            SetED_state = Code_Command
            fg_req_ED_sonda_livello = -1
            FormImposta_ED47.Label5.Text = StringaTesto(3759)
            Info_Activity.dateActivity = DateAndTime.Now
            Info_Activity.category = FormImposta_ED47.Text & "/" & FormImposta_ED47.Label5B.Text & "/" & FormImposta_ED47.Label136.Text
            Info_Activity.remark = FormImposta_ED47.Label5.Text
            ' Copying old_data keeps the failure record consistent with a no-change result.
            Info_Activity.new_data = Info_Activity.old_data
            AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

        End If

        FormImposta_ED47 = Nothing

    End Sub

    ''' <summary>
    ''' Relay-2 counterpart of setED_rele1, using command code 69. It reads CheckBox20B_4 to _6,
    ''' NumericUpDown20B_4 to _6, the RL_2 fields and GroupBox20B_2, and sends DAP;2.
    ''' </summary>
    Private Sub setED_rele2()
        Dim Code_Command As Integer = 69
        Dim Strutt_Command As Integer = 0
        Dim appoggio As String, lung_vett_app As Integer
        Dim k As Integer
        Dim FormImposta_ED47 As FormImposta_ED = FormImposta_ED

        ' Idle: only writes code 69 into SetED_state.
        If fg_req_ED_rele2 = -1 Then
            SetED_state = Code_Command
        ElseIf fg_req_ED_rele2 = 0 Then
            ' Arms the 300-call wait and enters state 1 before the command is built.
            cntTimeOut = 300
            fg_req_ED_rele2 = 1

            Info_Activity.new_data = ""
            Info_Activity.old_data = ""

            FormImposta_ED47.Label5.Text = StringaTesto(2790)

            'stringa di comando da inviare al datalogger

            'AuditTrail Activity
            'AuditTrail Activity

            Dim appo_en_act As String = "0"
            ' Relay-2 checkboxes become 1 or 0 in the command and caption=YES or =NO in new_data,
            ' in the same order as relay 1.
            If FormImposta_ED47.CheckBox20B_4.Checked Then
                appo_en_act = "1"
                Info_Activity.new_data = FormImposta_ED47.CheckBox20B_4.Text & "=YES"
            Else
                Info_Activity.new_data = FormImposta_ED47.CheckBox20B_4.Text & "=NO"
            End If

            Dim appo_en_rf As String = "0"
            If FormImposta_ED47.CheckBox20B_5.Checked Then
                appo_en_rf = "1"
                Info_Activity.new_data &= ";" & FormImposta_ED47.CheckBox20B_5.Text & "=YES"
            Else
                Info_Activity.new_data &= ";" & FormImposta_ED47.CheckBox20B_5.Text & "=NO"
            End If

            Dim appo_always_act As String = "0"
            If FormImposta_ED47.CheckBox20B_6.Checked Then
                appo_always_act = "1"
                Info_Activity.new_data &= ";" & FormImposta_ED47.CheckBox20B_6.Text & "=YES"
            Else
                Info_Activity.new_data &= ";" & FormImposta_ED47.CheckBox20B_6.Text & "=NO"
            End If

            Dim appo_t_rf As String = FormImposta_ED47.NumericUpDown20B_4.Value
            Dim appo_t_always_act As String = FormImposta_ED47.NumericUpDown20B_5.Value
            Dim appo_t_n_cicli As String = FormImposta_ED47.NumericUpDown20B_6.Value


            Info_Activity.new_data &= ";" & FormImposta_ED47.Label20B_4.Text & "=" & appo_t_rf
            Info_Activity.new_data &= ";" & FormImposta_ED47.Label20B_5.Text & "=" & appo_t_always_act
            Info_Activity.new_data &= ";" & FormImposta_ED47.Label20B_6.Text & "=" & appo_t_n_cicli


            ' Before values come from the RL_2 fields cached in Info_NET and are keyed by the same
            ' captions as new_data.
            If Info_NET(matr, CInt(IndirizzoSetup)).RL_2_en_meas = True Then
                Info_Activity.old_data = FormImposta_ED47.CheckBox20B_4.Text & "=YES"
            Else
                Info_Activity.old_data = FormImposta_ED47.CheckBox20B_4.Text & "=NO"
            End If

            If Info_NET(matr, CInt(IndirizzoSetup)).RL_2_en_rf = True Then
                Info_Activity.old_data &= ";" & FormImposta_ED47.CheckBox20B_5.Text & "=YES"
            Else
                Info_Activity.old_data &= ";" & FormImposta_ED47.CheckBox20B_5.Text & "=NO"
            End If

            If Info_NET(matr, CInt(IndirizzoSetup)).RL_2_always_act = True Then
                Info_Activity.old_data &= ";" & FormImposta_ED47.CheckBox20B_6.Text & "=YES"
            Else
                Info_Activity.old_data &= ";" & FormImposta_ED47.CheckBox20B_6.Text & "=NO"
            End If

            Info_Activity.old_data &= ";" & FormImposta_ED47.Label20B_4.Text & "=" & Info_NET(matr, CInt(IndirizzoSetup)).RL_2_act.ToString
            Info_Activity.old_data &= ";" & FormImposta_ED47.Label20B_5.Text & "=" & Info_NET(matr, CInt(IndirizzoSetup)).RL_2_deact.ToString
            Info_Activity.old_data &= ";" & FormImposta_ED47.Label20B_6.Text & "=" & Info_NET(matr, CInt(IndirizzoSetup)).RL_2_n_cicli.ToString

            ' Example: address 7, only the third box checked, and values 5, 5 and 1 give
            ' <000>DAP;2;007;0;0;1;5;5;1.
            ListBox_SerCmd.Items.Add("<000>" + "DAP;2;" + String.Format("{0:000}", CInt(IndirizzoSetup)) + ";" + appo_en_act + ";" + appo_en_rf + ";" + appo_always_act + ";" + appo_t_rf + ";" + appo_t_always_act + ";" + appo_t_n_cicli)

            Info_Activity.dateActivity = DateAndTime.Now
            ' Category ends with GroupBox20B_2, which separates relay-2 records from relay-1
            ' records in the audit.
            Info_Activity.category = FormImposta_ED47.Text & "/" & FormImposta_ED47.Label20B.Text & "/" & FormImposta_ED47.GroupBox20B_2.Text
            Info_Activity.remark = FormImposta_ED47.Label5.Text
            AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

        ElseIf fg_req_ED_rele2 = 1 Then
            ' Wait: after 299 calls the flag returns to 0 and the DAP;2 command is sent and
            ' audited again.
            If cntTimeOut > 0 Then
                cntTimeOut -= 1
            End If
            If cntTimeOut = 1 Then
                fg_req_ED_rele2 = 0
            End If
        ElseIf fg_req_ED_rele2 = 2 Then
            ' Success re-arms the counter, returns to idle and re-enables Button7B_1.
            cntTimeOut = 300
            SetED_state = Code_Command
            fg_req_ED_rele2 = -1
            FormImposta_ED47.Label5.Text = StringaTesto(2791)
            FormImposta_ED47.Button7B_1.Enabled = True
            'SI = true sendOK, no => false Errore
            fg_new_command = True
            Info_Activity.dateActivity = DateAndTime.Now
            Info_Activity.category = FormImposta_ED47.Text & "/" & FormImposta_ED47.Label20B.Text & "/" & FormImposta_ED47.GroupBox20B_2.Text
            Info_Activity.remark = FormImposta_ED47.Label5.Text
            AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

        ElseIf fg_req_ED_rele2 = 3 Then
            ' Failure resets like success and also re-enables Button7B_1.
            cntTimeOut = 300
            SetED_state = Code_Command
            fg_req_ED_rele2 = -1
            FormImposta_ED47.Label5.Text = StringaTesto(2792)
            FormImposta_ED47.Button7B_1.Enabled = True
            'SI = true sendOK, no => false Errore
            Info_Activity.dateActivity = DateAndTime.Now
            Info_Activity.category = FormImposta_ED47.Text & "/" & FormImposta_ED47.Label20B.Text & "/" & FormImposta_ED47.GroupBox20B_2.Text
            Info_Activity.remark = FormImposta_ED47.Label5.Text
            ' new_data is set to old_data, so the failure record reports no change.
            Info_Activity.new_data = Info_Activity.old_data
            AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

        End If

        FormImposta_ED47 = Nothing

    End Sub

    ''' <summary>
    ''' Writes the user code of an HD208 instrument with the D3 command. It writes the fixed value 3
    ''' into SetHD208_state and keeps its audit values in locals instead of Info_Activity's old_data
    ''' and new_data.
    ''' </summary>
    Private Sub SetHD208_UserCode()
        Dim Strutt_Command As Integer = 2
        Dim appoggio As String, lung_vett_app As Integer
        Dim k As Integer
        Dim FormImposta_ED_HD20847 As FormImposta_ED_HD208 = FormImposta_ED_HD208

        ' Idle: only writes 3 into SetHD208_state.
        If fg_req_ED_user_code = -1 Then
            SetHD208_state = 3
        ElseIf fg_req_ED_user_code = 0 Then
            ' The flag moves to 1 and the counter is armed before the message is queued, so the
            ' next call waits.
            fg_req_ED_user_code = 1
            cntTimeOut = 300
            ' After the status message, the text <address>D3; plus the textbox text is queued. For
            ' example, address 4 and code ABC give <004>D3;ABC.
            FormImposta_ED_HD20847.Label5.Text = StringaTesto(2204)
            'invio comando

            ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">" + "D3;" & FormImposta_ED_HD20847.TextBox2B_1.Text)

            ' Remark identifies the device as InstrType_MacAddress, followed by the requested
            ' code.
            Dim appo_MAC As String = Info_NET(matr, CInt(IndirizzoSetup)).InstrType & "_" & Info_NET(matr, CInt(IndirizzoSetup)).MacAddress & ": " & FormImposta_ED_HD20847.TextBox2B_1.Text
            Info_Activity.dateActivity = DateAndTime.Now
            ' Here the category is the status message itself, not the form/section path used by
            ' the ED methods.
            Info_Activity.category = FormImposta_ED_HD20847.Label5.Text
            Info_Activity.remark = appo_MAC
            ' Old value comes from the UserCode cached in Info_NET and the new value from the
            ' textbox, both logged at send time.
            Dim old_val As String = Info_NET(matr, CInt(IndirizzoSetup)).UserCode
            Dim new_val As String = FormImposta_ED_HD20847.TextBox2B_1.Text

            AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, old_val, new_val)

        ElseIf fg_req_ED_user_code = 1 Then
            ' After 299 calls here the flag returns to 0, so the D3 command is queued and audited
            ' again.
            If cntTimeOut > 0 Then
                cntTimeOut -= 1
            End If
            If cntTimeOut = 1 Then
                fg_req_ED_user_code = 0
            End If
        ElseIf fg_req_ED_user_code = 2 Then
            ' Success returns to idle, re-arms the counter and hides PictureBox2B_2W.
            fg_req_ED_user_code = -1
            SetHD208_state = 3
            cntTimeOut = 300
            FormImposta_ED_HD20847.PictureBox2B_2W.Visible = False
            FormImposta_ED_HD20847.Label5.Text = StringaTesto(2205)
            'SI = true sendOK, no => false Errore
            Dim appo_MAC As String = Info_NET(matr, CInt(IndirizzoSetup)).InstrType & "_" & Info_NET(matr, CInt(IndirizzoSetup)).MacAddress
            Info_Activity.dateActivity = DateAndTime.Now
            Info_Activity.category = FormImposta_ED_HD20847.Label5.Text
            Info_Activity.remark = appo_MAC

            ' Outcome records carry empty old and new values; the change itself was logged with
            ' the send record.
            Dim old_val As String = ""

            Dim new_val As String = ""

            AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, old_val, new_val)

        ElseIf fg_req_ED_user_code = 3 Then
            ' Failure resets like success, but shows PictureBox2B_2W and hides PictureBox2B_2.
            fg_req_ED_user_code = -1
            SetHD208_state = 3
            cntTimeOut = 300
            FormImposta_ED_HD20847.PictureBox2B_2W.Visible = True
            FormImposta_ED_HD20847.PictureBox2B_2.Visible = False
            FormImposta_ED_HD20847.Label5.Text = StringaTesto(2252)
            'SI = true sendOK, no => false Errore
            Dim appo_MAC As String = Info_NET(matr, CInt(IndirizzoSetup)).InstrType & "_" & Info_NET(matr, CInt(IndirizzoSetup)).MacAddress
            Info_Activity.dateActivity = DateAndTime.Now
            Info_Activity.category = FormImposta_ED_HD20847.Label5.Text
            Info_Activity.remark = appo_MAC

            Dim old_val As String = ""

            Dim new_val As String = ""

            AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, old_val, new_val)
            ' Only this failure branch raises fg_modifyvalue_ED_error.
            fg_modifyvalue_ED_error = True
        End If

        FormImposta_ED_HD20847 = Nothing

    End Sub


End Class
