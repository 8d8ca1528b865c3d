' Runs polled, step-by-step exchanges with the AP and its RE units: a memory dump download from
' the AP, and a run of RE settings covering address, user code, group, buzzer test and battery
' reset. Each method is a state machine keyed on its own flag, where 0 queues a text command in
' ListBox_SerCmd, 1 waits, 2 and 3 handle a success or failure reply, and -1 is idle; these
' methods never set 2 or 3 themselves. Every transition writes an audit-trail row to MySQL. The
' shared Info_Activity record carries the old and new values from the sending step to the closing
' step, so step 0 must run first in each exchange.
Imports System.Math
Imports MySql.Data.MySqlClient
Imports HD35AP_S.Variabili
Imports System.Text
Imports System.IO
Imports System.Globalization
Imports System.Drawing.Printing
Imports ZedGraph
Imports tcpServerDLL
Imports System.ComponentModel
Imports MimeKit


Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Advances the dump by one step per call, driven by fg_SUB_dump_fromAP. ListaDumpAP holds the
    ''' commands to send and IndiceStepDumpAp the one in progress, so the dump goes one command at a
    ''' time, with each reply collected in a per-MAC file.
    ''' </summary>
    Private Sub Req_scarico_dati_AP()
        With FormScaricoDati_AP
            ' -1 is idle; case 3 also does nothing.
            Select Case fg_SUB_dump_fromAP
                Case -1
                Case 0
                    .Button8B_1.Enabled = True
                    If Variabili.ListaDumpAP.Count > 0 Then
                        ' The file is opened with append False, so each send, including a retry
                        ' after a timeout, starts from an empty file, and state 2 parses only the
                        ' reply to the current command.
                        StreamWrite_Download = New System.IO.StreamWriter(DirectoryIni & "Download_" & Variabili.Info_AP(matr).MacAddress & ".txt", False)
                        ' Only the current step's command is queued; the next one is queued after
                        ' state 2 advances the index and returns to 0.
                        ListBox_SerCmd.Items.Add(Variabili.ListaDumpAP(Variabili.IndiceStepDumpAp))
                        Variabili.fg_SUB_dump_fromAP = 1
                    Else
                        ' With an empty list the download stops without opening a file, but the
                        ' audit row below is still written, with the form's Label5 text as its
                        ' category.
                        Variabili.fg_SUB_dump_fromAP = -1
                    End If
                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = ""
                    Dim old_data As String = ""
                    Dim new_data As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login,
                                       Info_Activity.category, Info_Activity.remark, old_data, new_data)

                ' Waiting for the reply. This method never sets state 2, so success moves out of
                ' waiting from outside it.
                Case 1
                    ' Abort: the dump flags and SetAP_state go back to -1 and the writer is
                    ' closed. Pending commands are dropped, leaving only addr_AP & "LA" queued,
                    ' and the form's button, text and progress are reset to their starting look.
                    If Variabili.fg_dumpAbort_fromAP = True Then
                        Variabili.fg_dump_fromAP = -1
                        Variabili.SetAP_state = -1
                        Variabili.fg_SUB_dump_fromAP = -1
                        StreamWrite_Download.Flush()
                        StreamWrite_Download.Close()
                        Variabili.ListaDumpAP.Clear()
                        ListBox_SerCmd.Items.Clear()
                        ListBox_SerCmd.Items.Add(addr_AP & "LA")
                        Variabili.fg_dumpAbort_fromAP = False
                        Variabili.fg_new_command = True
                        .ProgressBar1.Value = 0
                        .RichTextBox8B_1.Text = StringaTesto(2128)
                        .Button8B_1.Image = My.Resources.import1
                        .Button8B_1.Text = StringaTesto(1015)
                    End If
                    ' TimeSpan.Minutes is the minutes component, not the total, so this fires once
                    ' at least one full minute has passed since DumpAPTime_out (1 min 10 s gives
                    ' 1). Going back to state 0 resends the same index and reopens the file empty.
                    If (Now() - DumpAPTime_out).Minutes > 0 Then
                        DumpAPTime_out = Now()
                        Variabili.fg_SUB_dump_fromAP = 0
                        StreamWrite_Download.Close()
                    End If
                Case 2
                    ' The writer must be flushed and closed before ReadAllText; otherwise buffered
                    ' reply text would be missing from what is parsed.
                    StreamWrite_Download.Flush()
                    StreamWrite_Download.Close()
                    Dim TestoDumpEeprom As String = System.IO.File.ReadAllText(DirectoryIni & "Download_" & Info_AP(matr).MacAddress & ".txt")
                    Parsing_DumpMemory(TestoDumpEeprom, FormScaricoDati_AP.RadioButton8B_1.Checked, False, Nothing)
                    ' Resetting the timer gives the next step a fresh minute before a retry.
                    DumpAPTime_out = Now()
                    .RichTextBox8B_1.Text = ""
                    ' The bar moves one unit per completed step and is held at Maximum, so a list
                    ' longer than Maximum cannot push Value past it.
                    If .ProgressBar1.Value < .ProgressBar1.Maximum Then
                        .ProgressBar1.Value += 1
                    Else
                        .ProgressBar1.Value = .ProgressBar1.Maximum
                    End If
                    Dim percent As Integer = 100
                    ' Example: Value 3 of Maximum 8 gives 37.5, which CInt rounds to 38 (rounding
                    ' to even). When Value is 0 the label keeps 100.
                    If .ProgressBar1.Value > 0 Then percent = CInt(.ProgressBar1.Value * 100 / .ProgressBar1.Maximum)
                    .Label8B_5.Text = percent.ToString & " %"
                    ' The index only grows while it is below Count - 1, so it stays inside
                    ' ListaDumpAP. After the last step the download ends with fg_dump_fromAP = 4
                    ' and the bar resets to 0.
                    If Variabili.IndiceStepDumpAp < Variabili.ListaDumpAP.Count - 1 Then
                        Variabili.IndiceStepDumpAp += 1
                        Variabili.fg_SUB_dump_fromAP = 0
                    Else
                        .RichTextBox8B_1.Text = StringaTesto(2129)
                        .Label8B_5.Text = ""
                        Variabili.fg_SUB_dump_fromAP = -1
                        Variabili.fg_dump_fromAP = 4
                        .ProgressBar1.Value = 0
                    End If
                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = ""
                    Dim old_data As String = ""
                    Dim new_data As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login,
                                       Info_Activity.category, Info_Activity.remark, old_data, new_data)
                Case 3
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Changes an RE unit's network address with an SN command carrying the current and new
    ''' address. On a success reply it moves the unit's Info_NET record, rewrites the per-MAC device
    ''' list file and rebuilds ListaDevice(matr).
    ''' </summary>
    Private Sub SetRE_Address()
        Dim idx As Integer
        Dim i As Integer
        With FormImposta_RE
            Select Case fg_req_RE_cambio_Addr
                ' Idle sets SetRE_state to 1, this method's own number. The other setting methods
                ' do the same with their n.
                Case -1
                    Variabili.SetRE_state = 1
                Case 0
                    fg_req_RE_cambio_Addr = 1
                    ' The counter is set here, but this method has no waiting case that counts it
                    ' down.
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(2202)
                    Dim NewAddr As String = .comboBox2B_1.Text
                    Info_Activity.new_data = .comboBox2B_1.Text
                    ' oldaddress is kept in a field because state 2 uses it on a later call.
                    oldaddress = Info_NET(matr, CInt(IndirizzoSetup)).AddrID
                    Info_Activity.category = .Text & "/" & StringaTesto(2023)
                    ' The trailing ";1" or ";0" follows RadioButton2B_4, and the chosen radio text
                    ' is added to the audit new value after a semicolon.
                    If .RadioButton2B_4.Checked Then
                        ListBox_SerCmd.Items.Add(addr_AP & "SN;" & Info_NET(matr, CInt(IndirizzoSetup)).AddrID & ";" & NewAddr & ";1")
                        Info_Activity.new_data &= ";" & .RadioButton2B_4.Text
                    Else
                        ListBox_SerCmd.Items.Add(addr_AP & "SN;" & Info_NET(matr, CInt(IndirizzoSetup)).AddrID & ";" & NewAddr & ";0")
                        Info_Activity.new_data &= ";" & .RadioButton2B_5.Text
                    End If
                    Info_Activity.dateActivity = Now()
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.old_data = Info_NET(matr, CInt(IndirizzoSetup)).AddrID
                    Dim flag As String = Info_NET(matr, CInt(IndirizzoSetup)).memberModbus

                    ' The old value gets a text for the current memberModbus flag; any value other
                    ' than "1" or "0" adds nothing.
                    Select Case flag
                        Case "1"
                            Info_Activity.old_data &= ";" & StringaTesto(2094)
                        Case "0"
                            Info_Activity.old_data &= ";" & StringaTesto(2095)
                    End Select
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login,
                                           Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                ' Failure reply: ends the exchange and logs it with the old and new values kept
                ' since state 0.
                Case 3
                    fg_req_RE_cambio_Addr = -1
                    Variabili.SetRE_state = 1
                    .Label5.Text = StringaTesto(2267)
                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Text & "/" & StringaTesto(2023)
                    Info_Activity.remark = .Label5.Text
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                Case 2
                    fg_req_RE_cambio_Addr = -1
                    Variabili.SetRE_state = 1
                    Dim path As String
                    ' Only exit codes "7" and "8" count as success. Any other code goes to Case
                    ' Else, which logs new equal to old so the audit shows no change.
                    Select Case codiceUscita
                        Case "7", "8"
                            .Label5.Text = StringaTesto(2203)
                            For i = 1 To 255
                                ' Entries whose AddrID does not parse as Int16 are skipped, so the
                                ' CInt comparison cannot fail on them. The first match takes
                                ' codiceNewAddr and the loop stops.
                                If Int16.TryParse(Info_NET(matr, i).AddrID, Globalization.NumberStyles.Integer, Nothing, idx) Then
                                    ' IndirizzoSetup is rewritten as three digits; "5" becomes
                                    ' "005".
                                    IndirizzoSetup = System.String.Format("{0:000}", CInt(IndirizzoSetup))
                                    If CInt(Info_NET(matr, i).AddrID) = CInt(IndirizzoSetup) Then
                                        Variabili.Info_NET(matr, i).AddrID = codiceNewAddr
                                        Variabili.fg_Aggiornamenti = False
                                        Exit For
                                    End If
                                End If
                            Next
                            ' After the copy, the new slot is given its address and the old slot
                            ' is marked not present, so the Present scan below finds the unit only
                            ' at its new index.
                            CopyFromTo_Info_NET(CInt(codiceNewAddr), CInt(oldaddress))
                            Variabili.Info_NET(matr, CInt(codiceNewAddr)).AddrID = codiceNewAddr
                            Variabili.Info_NET(matr, CInt(oldaddress)).Present = False

                            ' The file is read as ASCII, trimmed and split on vbCr, and Trim below
                            ' removes each line's leading vbLf. Every line must contain an
                            ' underscore; otherwise IO(1) is out of range and throws.
                            path = System.IO.File.ReadAllText(DirectoryIni & "DevicesList" & Info_AP(matr).MacAddress & ".txt", System.Text.Encoding.ASCII)
                            path = path.Trim
                            Dim DevicesList() As String = path.Split(vbCr)
                            For n As Integer = 0 To DevicesList.Length - 1
                                DevicesList(n) = DevicesList(n).Trim
                                Dim IO() As String = DevicesList(n).Split("_")

                                ' Lines have the form "prefix_MAC". A line whose MAC matches the
                                ' old slot keeps its prefix and takes the MAC held at
                                ' IndirizzoSetup.
                                If IO(1).Trim = Info_NET(matr, CInt(oldaddress)).MacAddress Then
                                    DevicesList(n) = IO(0) & "_" & Info_NET(matr, CInt(IndirizzoSetup)).MacAddress
                                End If
                            Next
                            ' The lines are joined with vbCrLf and overwrite the file.
                            Dim listhString As New StringBuilder
                            For n As Integer = 0 To DevicesList.Length - 1
                                listhString.Append(DevicesList(n) & vbCrLf)
                            Next
                            System.IO.File.WriteAllText(DirectoryIni & "DevicesList" & Info_AP(matr).MacAddress & ".txt", listhString.ToString)
                            CreoListaMonitor()

                            ' The list is rebuilt from scratch over slots 1 to 254, so it holds
                            ' only present units, in slot order.
                            ListaDevice(matr) = New List(Of Integer)
                            For i = 1 To 254
                                If Info_NET(matr, i).Present Then
                                    ListaDevice(matr).Add(CInt(Info_NET(matr, i).AddrID))
                                End If
                            Next
                            Info_Activity.dateActivity = Now()
                            Info_Activity.category = .Text & "/" & StringaTesto(2023)
                            Info_Activity.remark = .Label5.Text
                            AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                        Case Else
                            .Label5.Text = StringaTesto(2267)
                            Info_Activity.dateActivity = Now()
                            Info_Activity.category = .Text & "/" & StringaTesto(2023)
                            Info_Activity.remark = .Label5.Text
                            Info_Activity.new_data = Info_Activity.old_data
                            AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                    End Select
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Sets an RE unit's user code with a D3 command. n = 2 is the value SetRE_state takes when
    ''' idle, and success or failure leaves it at n as well.
    ''' </summary>
    Private Sub SetRE_UserCode()
        Dim n As Integer = 2
        With FormImposta_RE
            Select Case fg_req_RE_user_code
                Case -1
                    Variabili.SetRE_state = n
                Case 0
                    fg_req_RE_user_code = 1
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(2204)
                    ' The address is padded to three digits, so IndirizzoSetup 7 with text ABC
                    ' sends "<007>D3;ABC".
                    ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">D3;" & .TextBox2B_1.Text)
                    Dim Instr As String = Info_NET(matr, CInt(IndirizzoSetup)).InstrType & "_" & Info_NET(matr, CInt(IndirizzoSetup)).MacAddress
                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .Label2B_2.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = .TextBox2B_1.Text
                    Info_Activity.old_data = Info_NET(matr, CInt(IndirizzoSetup)).UserCode
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                ' Waiting: the counter drops by one per call from 300. When it reaches 1, after
                ' 299 calls, the state returns to 0 and the same command is queued again. The
                ' guard stops it from going below 0.
                Case 1
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    If cntTimeOut = 1 Then fg_req_RE_user_code = 0
                Case 2
                    Variabili.fg_req_RE_user_code = -1
                    Variabili.SetRE_state = n
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(2205)
                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .Label2B_2.Text
                    Info_Activity.remark = .Label5.Text
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                ' Failure: new_data is set to old_data so the audit row records no change.
                Case 3
                    Variabili.fg_req_RE_user_code = -1
                    Variabili.SetRE_state = n
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(2252)
                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .Label2B_2.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = Info_Activity.old_data
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Sets an RE unit's group with a D6 command and, on success, updates the per-MAC groups list
    ''' file. oldgroup and newgroup are fields so state 2 can use them on a later call.
    ''' </summary>
    Private Sub SetRE_Group()
        Dim n As Integer = 3
        With FormImposta_RE
            Select Case fg_req_RE_group
                Case -1
                    Variabili.SetRE_state = n
                Case 0
                    fg_req_RE_group = 1
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(2206)
                    oldgroup = Info_NET(matr, CInt(IndirizzoSetup)).GroupName
                    newgroup = .TextBox2B_2.Text
                    ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">D6;" & newgroup)
                    Info_Activity.old_data = oldgroup
                    Info_Activity.new_data = newgroup
                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .Label2B_3.Text
                    Info_Activity.remark = .Label5.Text
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                ' Same countdown as the user code step: 299 waiting calls before the command is
                ' resent.
                Case 1
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    If cntTimeOut = 1 Then fg_req_RE_group = 0
                Case 2
                    Variabili.fg_req_RE_group = -1
                    Variabili.SetRE_state = n
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(2207)
                    ' The groups file is read as UTF-8, trimmed and split on vbCr. Entries are
                    ' trimmed before they are compared or written back.
                    Dim path As String = System.IO.File.ReadAllText(DirectoryIni & "GroupsList" & Info_AP(matr).MacAddress & ".txt", System.Text.Encoding.UTF8)
                    path = path.Trim
                    Dim gl() As String = path.Split(vbCr)
                    Dim b As Integer = 0
                    For i As Integer = 1 To 255
                        If Info_NET(matr, i).Present = True Then
                            If Info_NET(matr, i).GroupName = oldgroup Then b += 1
                        End If
                    Next
                    Dim listhString As New StringBuilder
                    ' b counts present receivers whose stored group still equals oldgroup,
                    ' including the one being changed. At most one means no other receiver uses
                    ' the old name, so it is renamed in place. Otherwise it stays and newgroup is
                    ' appended, unless the list already holds it. Example: three receivers in
                    ' "A", one moved to "B" gives b = 3, so "A" stays and "B" is added.
                    If b <= 1 Then
                        For i As Integer = 0 To gl.Length - 1
                            gl(i) = gl(i).Trim
                            If gl(i).Trim = oldgroup.Trim Then gl(i) = newgroup
                        Next
                        For i As Integer = 0 To gl.Length - 1
                            listhString.Append(gl(i) & vbCrLf)
                        Next
                    Else
                        For i As Integer = 0 To gl.Length - 1
                            gl(i) = gl(i).Trim
                            listhString.Append(gl(i) & vbCrLf)
                        Next
                        ' The check is an exact, case-sensitive match against the trimmed entries.
                        If Array.IndexOf(gl, newgroup.Trim) < 0 Then listhString.Append(newgroup & vbCrLf)
                    End If
                    ' The file is overwritten with one group per line, separated by vbCrLf.
                    System.IO.File.WriteAllText(DirectoryIni & "GroupsList" & Info_AP(matr).MacAddress & ".txt", listhString.ToString)
                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .Label2B_3.Text
                    Info_Activity.remark = .Label5.Text
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                ' Failure: logs new equal to old and leaves the groups file untouched.
                Case 3
                    Variabili.fg_req_RE_group = -1
                    Variabili.SetRE_state = n
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(2268)
                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .Label2B_3.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = Info_Activity.old_data
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Runs a buzzer test on the unit with the PB;5 command. No setting changes, so old and new are
    ''' logged as "-". Unlike the earlier steps, success and failure both set SetRE_state to -1 and
    ''' re-enable Button2B_1.
    ''' </summary>
    Private Sub SetRE_BuzzerTest()
        Dim n As Integer = 4
        With FormImposta_RE
            Select Case fg_req_RE_buzzer_test
                Case -1
                    Variabili.SetRE_state = n
                Case 0
                    Variabili.fg_req_RE_buzzer_test = 1
                    Variabili.cntTimeOut = 300
                    .Label5.Text = StringaTesto(2208)
                    ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">PB;5")
                    Info_Activity.old_data = "-"
                    Info_Activity.new_data = "-"
                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .Label2B_4.Text
                    Info_Activity.remark = .Label5.Text
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                ' Same countdown as the other waits: 299 calls, then the command is sent again.
                Case 1
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    If cntTimeOut = 1 Then fg_req_RE_buzzer_test = 0
                Case 2
                    Variabili.fg_req_RE_buzzer_test = -1
                    Variabili.SetRE_state = -1
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(2209)
                    .Button2B_1.Enabled = True
                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .Label2B_4.Text
                    Info_Activity.remark = .Label5.Text
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                Case 3
                    Variabili.fg_req_RE_buzzer_test = -1
                    Variabili.SetRE_state = -1
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(2706)
                    .Button2B_1.Enabled = True
                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .Label2B_4.Text
                    Info_Activity.remark = .Label5.Text
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Sends DB2 to reset the unit's battery. The flow matches the buzzer test, with Button2B_3
    ''' re-enabled and SetRE_state set to -1 when the exchange ends.
    ''' </summary>
    Private Sub SetRE_Rst_batteria()
        Dim n As Integer = 5
        With FormImposta_RE
            Select Case fg_req_RE_reset_batteria
                Case -1
                    Variabili.SetRE_state = n
                Case 0
                    Variabili.fg_req_RE_reset_batteria = 1
                    .Label5.Text = StringaTesto(2258)
                    ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">DB2")
                    cntTimeOut = 300
                    Info_Activity.old_data = "-"
                    Info_Activity.new_data = "-"
                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .Label2B_6.Text
                    Info_Activity.remark = .Label5.Text
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                ' Same countdown as the other waits: after 299 calls the state returns to 0 and
                ' DB2 is queued again.
                Case 1
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    If cntTimeOut = 1 Then fg_req_RE_reset_batteria = 0
                Case 2
                    Variabili.SetRE_state = -1
                    Variabili.fg_req_RE_reset_batteria = -1
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(2259)
                    .Button2B_3.Enabled = True
                    Info_Activity.old_data = "-"
                    Info_Activity.new_data = "-"
                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .Label2B_6.Text
                    Info_Activity.remark = .Label5.Text
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                ' Failure differs from success only in its message text; both re-enable the button
                ' and log "-" as old and new.
                Case 3
                    Variabili.SetRE_state = -1
                    Variabili.fg_req_RE_reset_batteria = -1
                    .Label5.Text = StringaTesto(2260)
                    .Button2B_3.Enabled = True
                    cntTimeOut = 300
                    Info_Activity.old_data = "-"
                    Info_Activity.new_data = "-"
                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Text & "/" & .Label2B.Text & "/" & .Label2B_6.Text
                    Info_Activity.remark = .Label5.Text
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            End Select
        End With
    End Sub

End Class
