' Runs the clock-setting and network-search exchanges with the middleware as small state machines
' that advance one step per call. Each Set_ method reads its own fg_req_ flag. At 0 it marks the
' request pending with 1, writes an audit row and queues a command string in ListBox_SerCmd. At 2
' (timeout) or 3 (success) it logs the outcome and normally returns the flag to -1, and because no
' Case handles 1, calls made while a reply is pending do nothing. All methods share the
' Info_Activity record, so values stored at send time stay there for the outcome row unless that
' case overwrites them; Config_view_base separately writes a fixed list of table_field entries to
' a text file.
Imports System.ComponentModel
Imports System.IO
Imports System.Threading
Imports MailKit
Imports MailKit.Net.Smtp
Imports MimeKit

Imports HidSharp
Imports System.Web

Imports System.Text

Imports System.Net.Sockets
Imports System.Net.NetworkInformation
Imports CabLib


Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Advances the set-clock request by one step according to fg_req_new_Clock. Only the value 0
    ''' sends anything. When idle or finished, SetCLOCK_state is left at 1, the value that belongs
    ''' to this method.
    ''' </summary>
    Private Sub Set_new_Clock()
        ' Uses the default instance of FormImposta_Clock, so its caption is what goes into the
        ' audit category.
        Dim FormTmp As FormImposta_Clock = FormImposta_Clock
        Select Case fg_req_new_Clock
            ' Idle: only SetCLOCK_state is written; nothing is queued or logged.
            Case Is = -1
                ' comando non inviato
                SetCLOCK_state = 1
            Case Is = 0
                ' inviare comando al midleware
                fg_req_new_Clock = 1
                ' The old and new values stored here remain in Info_Activity, and the timeout row
                ' below logs them again because it does not assign them.
                Info_Activity.login = Info_USER.login
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormTmp.Text
                Info_Activity.remark = StringaTesto(3102)
                Info_Activity.old_data = DataOraAP
                Info_Activity.new_data = ClockImpostato
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                ' The command is "<000>DA;" followed by ClockImpostato exactly as it is held, with
                ' no reformatting, so whatever format that value has is what gets queued.
                ListBox_SerCmd.Items.Add("<000>DA;" & ClockImpostato)

            ' Timeout: logs remark 3104 with the old and new values left over from the send step,
            ' then sets the flag to -1 so a new request can start from 0.
            Case 2
                ' comando non andato a buon fine (timeout risposta)
                SetCLOCK_state = 1
                Info_Activity.login = Info_USER.login
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormTmp.Text
                Info_Activity.remark = StringaTesto(3104)
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                fg_req_new_Clock = -1
            Case 3
                ' comando andato a buon fine
                SetCLOCK_state = 1
                Info_Activity.login = Info_USER.login
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormTmp.Text
                Info_Activity.remark = StringaTesto(3103)
                ' On success the row puts old_data in both the old and new columns before it is
                ' written.
                Info_Activity.new_data = Info_Activity.old_data
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                fg_req_new_Clock = -1
                fg_clockSet = True   ' FormImposta_Clock confirms it and reads the clock again
        End Select
        ' Clears only the local reference; the default form instance and its control values are
        ' untouched.
        FormTmp = Nothing
    End Sub

    ''' <summary>
    ''' Sends the automatic time-sync setting, with SetCLOCK_state kept at 2. The time-zone and
    ''' offset methods send the same DAA command, each with the full state of CheckBox2, CheckBox3
    ''' and ComboBox_fusi, and they differ only in their audit text.
    ''' </summary>
    Private Sub Set_CLOCK_auto_time_sync()
        Dim FormTmp As FormImposta_Clock = FormImposta_Clock
        Select Case fg_req_CLOCK_auto_time_sync
            Case Is = -1
                ' comando non inviato
                SetCLOCK_state = 2
            Case Is = 0
                ' inviare comando al midleware
                fg_req_CLOCK_auto_time_sync = 1
                ' Worked layout: CheckBox2 checked, CheckBox3 unchecked and the third combo entry
                ' selected give "<000>DAA;1;0;2". With no selection, SelectedIndex is -1 and the
                ' string ends in ";-1".
                Dim s As String = "<000>DAA;"

                If (FormTmp.CheckBox2.Checked = False) Then
                    s += "0;"
                    ' The audit new value is the CheckBox2 caption followed by "=YES" or "=NO",
                    ' matching the 1 or 0 added to the command.
                    Info_Activity.new_data = FormTmp.CheckBox2.Text & "=NO"
                Else
                    s += "1;"
                    Info_Activity.new_data = FormTmp.CheckBox2.Text & "=YES"
                End If

                If (FormTmp.CheckBox3.Checked = False) Then
                    s += "0;"
                Else
                    s += "1;"
                End If
                ' The command carries the zero-based index, not the displayed text, so reordering
                ' the combo items changes the value that is sent.
                s += FormTmp.ComboBox_fusi.SelectedIndex.ToString

                FormTmp.Label5.Text = StringaTesto(3105)
                Info_Activity.login = Info_USER.login
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormTmp.Text & "/" & FormTmp.CheckBox2.Text
                Info_Activity.remark = FormTmp.Label5.Text
                ' The old value is taken from fusi using the net_offset_id stored for device index
                ' matr.
                Info_Activity.old_data = fusi(Info_AP(matr).net_offset_id)
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                ListBox_SerCmd.Items.Add(s)

            ' Timeout: the flag returns to -1, Label5 shows text 3107, and the row reuses the old
            ' and new values from the send step.
            Case 2
                ' comando non andato a buon fine (timeout risposta)
                SetCLOCK_state = 2
                fg_req_CLOCK_auto_time_sync = -1
                FormTmp.Label5.Text = StringaTesto(3107)
                Info_Activity.login = Info_USER.login
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormTmp.Text & "/" & FormTmp.CheckBox2.Text
                Info_Activity.remark = FormTmp.Label5.Text
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            Case 3
                ' comando andato a buon fine
                SetCLOCK_state = 2
                fg_req_CLOCK_auto_time_sync = -1
                FormTmp.Label5.Text = StringaTesto(3106)
                Info_Activity.login = Info_USER.login
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormTmp.Text & "/" & FormTmp.CheckBox2.Text
                Info_Activity.remark = FormTmp.Label5.Text

                ' old_data is looked up in fusi again at completion, so it reflects net_offset_id
                ' as it stands now rather than when the command was queued.
                Info_Activity.old_data = fusi(Info_AP(matr).net_offset_id)
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

        End Select
        FormTmp = Nothing
    End Sub
    ''' <summary>
    ''' Sends the automatic time-zone setting, with SetCLOCK_state kept at 3. The audit focuses on
    ''' CheckBox3, but the command still carries all three fields.
    ''' </summary>
    Private Sub Set_CLOCK_auto_time_zone()
        Dim FormTmp As FormImposta_Clock = FormImposta_Clock
        Select Case fg_req_CLOCK_auto_time_zone
            Case Is = -1
                ' comando non inviato
                SetCLOCK_state = 3
            Case Is = 0
                ' inviare comando al midleware
                fg_req_CLOCK_auto_time_zone = 1
                ' Same field layout as the time-sync command. CheckBox2's current state is sent
                ' too, so both settings are written together.
                Dim s As String = "<000>DAA;"
                If (FormTmp.CheckBox2.Checked = False) Then
                    s += "0;"
                Else
                    s += "1;"
                End If

                If (FormTmp.CheckBox3.Checked = False) Then
                    s += "0;"
                    Info_Activity.new_data = FormTmp.CheckBox3.Text & "=NO"
                Else
                    s += "1;"
                    Info_Activity.new_data = FormTmp.CheckBox3.Text & "=YES"
                End If
                s += FormTmp.ComboBox_fusi.SelectedIndex.ToString

                FormTmp.Label5.Text = StringaTesto(3108)
                ListBox_SerCmd.Items.Add(s)
                Info_Activity.login = Info_USER.login
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormTmp.Text & "/" & FormTmp.CheckBox3.Text
                Info_Activity.remark = FormTmp.Label5.Text
                ' There is no prior value to record for this setting, so "-" is logged as the old
                ' value.
                Info_Activity.old_data = "-"
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            Case 2
                ' comando non andato a buon fine (timeout risposta)
                SetCLOCK_state = 3
                fg_req_CLOCK_auto_time_zone = -1
                FormTmp.Label5.Text = StringaTesto(3110)
                Info_Activity.login = Info_USER.login
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormTmp.Text & "/" & FormTmp.CheckBox3.Text
                Info_Activity.remark = FormTmp.Label5.Text
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            Case 3
                ' comando andato a buon fine
                SetCLOCK_state = 3
                fg_req_CLOCK_auto_time_zone = -1
                FormTmp.Label5.Text = StringaTesto(3109)
                Info_Activity.login = Info_USER.login
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormTmp.Text & "/" & FormTmp.CheckBox3.Text
                Info_Activity.remark = FormTmp.Label5.Text
                ' The success row records "-" for both values instead of repeating the ones from
                ' the send step.
                Info_Activity.new_data = "-"
                Info_Activity.old_data = "-"
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

        End Select
        FormTmp = Nothing
    End Sub

    ''' <summary>
    ''' Sends the offset index chosen in ComboBox_fusi, with SetCLOCK_state kept at 4. The field
    ''' layout is the same DAA form used by the two methods above.
    ''' </summary>
    Private Sub Set_CLOCK_gsm_offset_index()
        Dim FormTmp As FormImposta_Clock = FormImposta_Clock
        Select Case fg_req_CLOCK_gsm_offset_index
            Case Is = -1
                ' comando non inviato
                SetCLOCK_state = 4
            Case Is = 0
                ' inviare comando al midleware
                fg_req_CLOCK_gsm_offset_index = 1
                Dim s As String = "<000>DAA;"
                Info_Activity.new_data = ""
                If FormTmp.CheckBox2.Checked = False Then
                    s += "0;"
                Else
                    s += "1;"
                End If

                If FormTmp.CheckBox3.Checked = False Then
                    s += "0;"
                Else
                    s += "1;"
                End If
                s += FormTmp.ComboBox_fusi.SelectedIndex.ToString
                ' The audit records the displayed combo text, while the command carries
                ' SelectedIndex. The two differ whenever the items are not their own indexes.
                Info_Activity.new_data = FormTmp.ComboBox_fusi.Text

                FormTmp.Label5.Text = StringaTesto(3111)
                ListBox_SerCmd.Items.Add(s)
                Info_Activity.login = Info_USER.login
                Info_Activity.dateActivity = Now
                ' The category is built from the form caption plus the Label_offset caption, which
                ' separates this row from the time-sync and time-zone rows.
                Info_Activity.category = FormTmp.Text & "/" & FormTmp.Label_offset.Text

                Info_Activity.remark = FormTmp.Label5.Text
                Info_Activity.old_data = fusi(Info_AP(matr).net_offset_id)
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            Case 2
                ' comando non andato a buon fine (timeout risposta)
                SetCLOCK_state = 4
                fg_req_CLOCK_gsm_offset_index = -1
                FormTmp.Label5.Text = StringaTesto(3113)
                Info_Activity.login = Info_USER.login
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormTmp.Text & "/" & FormTmp.Label_offset.Text
                Info_Activity.remark = FormTmp.Label5.Text
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            Case 3
                ' comando andato a buon fine
                SetCLOCK_state = 4
                fg_req_CLOCK_gsm_offset_index = -1
                FormTmp.Label5.Text = StringaTesto(3112)
                Info_Activity.login = Info_USER.login
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormTmp.Text & "/" & FormTmp.Label_offset.Text
                Info_Activity.remark = FormTmp.Label5.Text
                ' On success the row logs the fusi value read at send time in both columns.
                Info_Activity.new_data = Info_Activity.old_data
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

        End Select
        FormTmp = Nothing
    End Sub

    ''' <summary>
    ''' Requests a sync check with the fixed command "&lt;000&gt;DAAC". Unlike the first four
    ''' methods, it sets SetCLOCK_state to -1 when the exchange ends, not to its own 5.
    ''' </summary>
    Private Sub Set_CLOCK_check_sync()
        Dim FormTmp As FormImposta_Clock = FormImposta_Clock
        Select Case fg_req_CLOCK_check_sync
            Case Is = -1
                ' comando non inviato
                SetCLOCK_state = 5
            Case Is = 0
                ' inviare comando al midleware
                fg_req_CLOCK_check_sync = 1
                FormTmp.Label5.Text = StringaTesto(3114)
                ' This command has no separator and no fields, so it does not depend on the state
                ' of the form controls.
                ListBox_SerCmd.Items.Add("<000>DAAC")
                Info_Activity.login = Info_USER.login
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormTmp.Text & "/" & FormTmp.Label_checkTime.Text
                Info_Activity.remark = FormTmp.Label5.Text
                Info_Activity.new_data = "-"
                Info_Activity.old_data = "-"
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            ' Timeout: logs text 3116 with "-" for both values and leaves the flag at -1.
            Case 2
                ' comando non andato a buon fine (timeout risposta)
                SetCLOCK_state = -1
                fg_req_CLOCK_check_sync = -1
                FormTmp.Label5.Text = StringaTesto(3116)
                Info_Activity.login = Info_USER.login
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormTmp.Text & "/" & FormTmp.Label_checkTime.Text
                Info_Activity.remark = FormTmp.Label5.Text
                Info_Activity.new_data = "-"
                Info_Activity.old_data = "-"
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            Case 3
                ' comando andato a buon fine
                SetCLOCK_state = -1
                fg_req_CLOCK_check_sync = -1
                FormTmp.Label5.Text = StringaTesto(3115)
                Info_Activity.login = Info_USER.login
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormTmp.Text & "/" & FormTmp.Label_checkTime.Text
                Info_Activity.remark = FormTmp.Label5.Text
                Info_Activity.new_data = "-"
                Info_Activity.old_data = "-"
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

        End Select
        FormTmp = Nothing
    End Sub

    ''' <summary>
    ''' Requests a sync set with the fixed command "&lt;000&gt;DAAS". It follows the same pattern as
    ''' the sync check: SetCLOCK_state is 6 while idle and -1 once a reply or timeout has been
    ''' handled.
    ''' </summary>
    Private Sub Set_CLOCK_set_sync()
        Dim FormTmp As FormImposta_Clock = FormImposta_Clock
        Select Case fg_req_CLOCK_set_sync
            Case Is = -1
                ' comando non inviato
                SetCLOCK_state = 6
            Case Is = 0
                ' inviare comando al midleware
                fg_req_CLOCK_set_sync = 1

                FormTmp.Label5.Text = StringaTesto(3117)
                ListBox_SerCmd.Items.Add("<000>DAAS")
                Info_Activity.login = Info_USER.login
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormTmp.Text & "/" & FormTmp.Label_setTime.Text
                Info_Activity.remark = FormTmp.Label5.Text
                Info_Activity.new_data = "-"
                Info_Activity.old_data = "-"
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            Case 2
                ' comando non andato a buon fine (timeout risposta)
                SetCLOCK_state = -1
                fg_req_CLOCK_set_sync = -1
                FormTmp.Label5.Text = StringaTesto(3119)
                Info_Activity.login = Info_USER.login
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormTmp.Text & "/" & FormTmp.Label_setTime.Text
                Info_Activity.remark = FormTmp.Label5.Text
                Info_Activity.new_data = "-"
                Info_Activity.old_data = "-"
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            Case 3
                ' comando andato a buon fine
                SetCLOCK_state = -1
                fg_req_CLOCK_set_sync = -1
                FormTmp.Label5.Text = StringaTesto(3118)
                Info_Activity.login = Info_USER.login
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormTmp.Text & "/" & FormTmp.Label_setTime.Text
                Info_Activity.remark = FormTmp.Label5.Text
                Info_Activity.new_data = "-"
                Info_Activity.old_data = "-"
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

        End Select
        FormTmp = Nothing
    End Sub

    ''' <summary>
    ''' Drives the network device search through these steps: 0 sends SJ, 2 (timeout) closes
    ''' collection and prepares one BA read per address found, 4 queues those reads one per call,
    ''' and 5 builds a check box and text box for each device. Case 3 handles an internal error.
    ''' </summary>
    Private Sub SetNET_SerchDevices()
        Dim FormTmp As FormImposta_NET = FormImposta_NET
        ' Inside this With block, names starting with a dot refer to the FormImposta_NET default
        ' instance.
        With FormTmp
            Select Case fg_req_NET_SearchDevices
                Case -1
                    ' comando non inviato

                    SetNET_state = 1

                Case 0
                    ' inviare comando al midleware

                    fg_req_NET_SearchDevices = 1

                    .Label5.Text = StringaTesto(2374)
                    ' Replacing listDevices with an empty list discards addresses from any earlier
                    ' search, so Cases 2 and 5 work only on addresses gathered after this command.
                    listDevices = New List(Of String)

                    ' Time_SJ is appended through ToString. For example, a value of 10 produces
                    ' "<000>SJ;10".
                    ListBox_SerCmd.Items.Add("<000>SJ;" & Time_SJ.ToString)      ' invio comando "SJ"

                    ' ************************ AUDIT *************************************
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label1B.Text & "/" & .Label1B_1.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = "-"
                    Info_Activity.old_data = "-"
                    ' The login comes straight from Info_USER here; Info_Activity.login is not
                    ' assigned in this method.
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                ' A timeout is the normal end of the search: the addresses collected since Case 0
                ' are turned into follow-up BA reads below.
                Case 2
                    ' comando non andato a buon fine (timeout risposta)
                    .Label5.Text = StringaTesto(2375)

                    .Button1B_1.Enabled = True
                    .ToolStripStatusLabel1B_1.Text = ""
                    .ToolStripProgressBar1B_1.Value = 0

                    ' Set to 4 before the list is checked. The Else branch overrides it with -1
                    ' when nothing was found, so Case 4 never runs on an empty result.
                    fg_req_NET_SearchDevices = 4

                    ' ************************ AUDIT *************************************
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label1B.Text & "/" & .Label1B_1.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = "-"
                    Info_Activity.old_data = "-"
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                    ' ricavo gli eventuali nuovi dispositivi presenti in rete
                    lista_nuovi_dispositivi = New List(Of String)
                    Dim lung As Integer = listDevices.Count()
                    If lung > 0 Then
                        For i As Integer = 0 To lung - 1
                            ' After the loop, IndirizzoSetup holds the last address in its
                            ' formatted form.
                            IndirizzoSetup = listDevices(i)
                            ' Addresses are padded to three digits: "7" becomes CInt 7 and then
                            ' "007", giving "<000>BA;007". An entry that is not numeric makes CInt
                            ' throw.
                            IndirizzoSetup = String.Format("{0:000}", CInt(IndirizzoSetup))
                            lista_nuovi_dispositivi.Add("<000>BA;" & String.Format("{0:000}", CInt(IndirizzoSetup)))
                            ' Cleared on each pass, so after the loop the flag is False and the
                            ' first call in Case 4 can queue a read.
                            fg_lettura_BA_nuovi_dispositivi = False
                        Next
                    Else
                        fg_req_NET_SearchDevices = -1
                        SetNET_state = -1
                    End If

                ' Queues at most one BA read per call, and only while
                ' fg_lettura_BA_nuovi_dispositivi is False. It takes the last list entry, so reads
                ' go out in reverse order: listDevices {"3","12"} queues "<000>BA;012" first and
                ' "<000>BA;003" next.
                Case 4
                    If fg_lettura_BA_nuovi_dispositivi = False Then
                        If lista_nuovi_dispositivi.Count > 0 Then
                            Dim ind2 As Integer = lista_nuovi_dispositivi.Count() - 1
                            ListBox_SerCmd.Items.Add(lista_nuovi_dispositivi(ind2))
                            lista_nuovi_dispositivi.RemoveAt(ind2)
                            ' Setting the flag True blocks further queuing until it is False
                            ' again, so only one read is outstanding at a time.
                            Variabili.fg_lettura_BA_nuovi_dispositivi = True
                        Else
                            ' Once every read has been queued, the next call builds the device
                            ' controls.
                            fg_req_NET_SearchDevices = 5
                        End If
                    End If

                ' Builds one row of controls for each collected address, using the Info_NET
                ' entries for matr.
                Case 5

                    Dim numero_nuovi_dispositivi As Integer = listDevices.Count
                    ' ReDim without Preserve discards the previous arrays, so index i lines up
                    ' with listDevices(i). An address with no matching entry leaves its slots as
                    ' Nothing.
                    ReDim .ChkBox(numero_nuovi_dispositivi - 1)
                    ReDim .TxtBox(numero_nuovi_dispositivi - 1)

                    For i As Integer = 0 To numero_nuovi_dispositivi - 1
                        ' Scans all 256 Info_NET slots for matr. Addresses are compared as
                        ' integers, so "007" matches an AddrID of "7". If several present slots
                        ' match, a pair of controls is created for each of them.
                        For j As Integer = 0 To 255

                            If Info_NET(matr, j).Present Then
                                If CInt(listDevices(i).Trim) = CInt(Info_NET(matr, j).AddrID.Trim()) Then
                                    ' ************** crea una casella per la check box *********************
                                    .ChkBox(i) = New CheckBox
                                    With .ChkBox(i)
                                        .AutoSize = True
                                        ' Rows are 25 pixels apart. For i = 2 the check box sits
                                        ' at y 53 and the text box at x 274, y 51.
                                        .Location = New Point(7, 3 + (25 * i))
                                        ' The check box and text box of a row get the same Name,
                                        ' the raw address string, so the pair can be matched by
                                        ' name.
                                        .Name = listDevices(i)
                                        .Size = New Size(81, 17)
                                        .TabIndex = 127
                                        .Text = Info_NET(matr, j).InstrType & "_" & Info_NET(matr, j).MacAddress
                                        .UseVisualStyleBackColor = True
                                    End With
                                    ' ************** crea una casella di testo per il numero del dispositivio *********************
                                    .TxtBox(i) = New TextBox
                                    With .TxtBox(i)
                                        .Location = New Point(274, 1 + (25 * i))
                                        ' Limits the device number the user types to 8 characters.
                                        .MaxLength = 8
                                        .Name = listDevices(i)
                                        .Text = ""
                                        .Size = New Size(100, 20)
                                        .TabIndex = 128
                                        .TextAlign = HorizontalAlignment.Center
                                    End With

                                    .Panel1.Controls.Add(.ChkBox(i))
                                    .Panel1.Controls.Add(.TxtBox(i))
                                End If
                            End If
                        Next
                    Next

                    ' The search is complete: both the flag and SetNET_state return to -1.
                    fg_req_NET_SearchDevices = -1
                    SetNET_state = -1

                ' Internal error: the button and progress display are reset as on a timeout, but
                ' no device reads follow and no controls are built.
                Case 3
                    ' comando non andato a buon fine (errore interno)
                    SetNET_state = -1
                    .Label5.Text = StringaTesto(2376)
                    .Button1B_1.Enabled = True
                    .ToolStripStatusLabel1B_1.Text = ""
                    .ToolStripProgressBar1B_1.Value = 0
                    ' ************************ AUDIT *************************************
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text & "/" & .Label1B.Text & "/" & .Label1B_1.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = "-"
                    Info_Activity.old_data = "-"
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            End Select
        End With
        FormTmp = Nothing
    End Sub

    ''' <summary>
    ''' Writes a fixed selection of table_field entries, one per line, to a setup-view text file
    ''' named after _ap_name.
    ''' </summary>
    Private Sub Config_view_base(ByVal _ap_name As String)
        Dim Buffer As New StringBuilder

        ' The order is fixed as fields 8, 7, 0, 3, 15, 4, 5, 6, 10, 12. Each one is followed by
        ' CRLF, including the last, so the file ends with a line break.
        Buffer.Append(table_field(8) & vbCrLf)
        Buffer.Append(table_field(7) & vbCrLf)
        Buffer.Append(table_field(0) & vbCrLf)
        Buffer.Append(table_field(3) & vbCrLf)
        Buffer.Append(table_field(15) & vbCrLf)
        Buffer.Append(table_field(4) & vbCrLf)
        Buffer.Append(table_field(5) & vbCrLf)
        Buffer.Append(table_field(6) & vbCrLf)
        Buffer.Append(table_field(10) & vbCrLf)
        Buffer.Append(table_field(12) & vbCrLf)

        ' The path is joined without a separator: with _ap_name "AP1" it is DirectoryIni &
        ' "SetupViewAP1.txt", so DirectoryIni must end in one. An existing file is overwritten,
        ' and ASCII encoding turns any non-ASCII character into "?".
        File.WriteAllText(DirectoryIni & "SetupView" & _ap_name & ".txt", Buffer.ToString, System.Text.Encoding.ASCII)
    End Sub

End Class
