' Sends six kinds of settings requests to a device from the FormImposta_APW form, each handled by
' a small state machine that does one step per call, chosen by its own fg_req_APW_ flag. With the
' flag at 0, a call builds the command, sends it either as a raw byte frame through Outbyte or as
' a text line added to ListBox_SerCmd, and moves the flag to a waiting value. Later calls react to
' outcome values: they show a message in Label5, return the flag to -1 and write the method's own
' number (39 to 44) into SetAPW_state. The first send of each request and every final outcome are
' logged through the shared Info_Activity record and AuditTrail.AddTo_AuditTrail_MySQL. Fields
' left in Info_Activity by one call can be reused by a later call.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient

Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

#Region " VARIABLES DECLARATIONS "

#End Region

#Region " FUNCTION/SUBROUTINE "

#Region " SETTAGGIO AP "

    ''' <summary>
    ''' Sends the address list in send_all_ip as a binary DWMa frame and then reports the outcome.
    ''' The flag moves from 0 to 1 when the frame goes out. Values 2 and 3 are never set here; they
    ''' reach this method from outside while the flag waits at 1.
    ''' </summary>
    Private Sub setAPW_add_ip()
        ' Number this method writes into SetAPW_state when it is idle or has finished; each method
        ' in this class uses its own value, from 39 to 44.
        Dim APW_State As Integer = 39
        With FormImposta_APW
            ' -1 means idle, 0 means start, 1 means waiting (no case, so a call does nothing), and
            ' 2 and 3 are the two possible outcomes.
            Select Case fg_req_APW_add_ip 'set data
                ' While idle, the call only restores SetAPW_state to this method's number.
                Case -1
                    SetAPW_state = APW_State
                Case 0
                    ' The flag is set to 1 before the frame is built, so a second call made while
                    ' the reply is pending falls into no case and does not resend.
                    fg_req_APW_add_ip = 1
                    .Label5.Text = StringaTesto(3154)
                    ' VB array bounds are inclusive, so this gives Length + 12 bytes: a 10-byte
                    ' header, 1 count byte, the payload, and 1 checksum byte. An empty send_all_ip
                    ' still yields a valid 12-byte frame with count 0 and checksum 0.
                    Dim send_datain(send_all_ip.Length + 11) As Byte
                    ' The header is the ASCII text "<000>DWMa;" written byte by byte. Only byte 8
                    ' differs from the frame built by setAPW_prioritario_ip.
                    send_datain(0) = &H3C '<
                    send_datain(1) = &H30 '0
                    send_datain(2) = &H30 '0
                    send_datain(3) = &H30 '0
                    send_datain(4) = &H3E '>
                    send_datain(5) = &H44 'D
                    send_datain(6) = &H57 'W
                    send_datain(7) = &H4D 'M
                    send_datain(8) = &H61 'a
                    send_datain(9) = &H3B ';
                    Dim idx_check As Integer = 0
                    ' The checksum starts from the address count, which is Length / 4. That is a
                    ' floating-point division converted to Byte, so it is exact only when Length
                    ' is a multiple of 4. A count above 255 makes CByte throw OverflowException.
                    idx_check = idx_check + CByte(send_all_ip.Length / 4)
                    idx_check = idx_check And &HFF
                    For gg = 0 To send_all_ip.Length - 1
                        idx_check = idx_check + send_all_ip(gg)
                        idx_check = idx_check And &HFF
                    Next
                    ' Byte 10 carries the same count that was folded into the checksum. Keep the
                    ' two in step if the count rule changes.
                    send_datain(10) = send_all_ip.Length / 4
                    ' The payload is copied unchanged into bytes 11 through Length + 10, directly
                    ' after the count.
                    For gg = 0 To send_all_ip.Length - 1
                        send_datain(gg + 11) = send_all_ip(gg)
                    Next
                    ' The checksum sits in the last element, index Length + 11. For the 8-byte
                    ' example that is index 19, holding 128.
                    send_datain(send_datain.Length - 1) = idx_check
                    ' Unlike the text commands elsewhere in this class, the frame is written as
                    ' bytes through Outbyte and does not go into ListBox_SerCmd.
                    Outbyte(send_datain, 0, send_datain.Length)

                    '********************ACTIVITY AUDIT_TRAIL*************************
                    Info_Activity.dateActivity = Now()
                    ' Only this starting step adds Label71 to the category; the outcome steps
                    ' below log the form text alone.
                    Info_Activity.category = .Text + "/" + .Label71.Text
                    Info_Activity.remark = .Label5.Text
                    ' No before/after values are kept for the address list, so both fields are
                    ' logged as "-".
                    Info_Activity.new_data = "-"
                    Info_Activity.old_data = "-"
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                    '****************************************************************

                Case 2
                    ' Outcome 2 ends the request: the flag goes back to -1, so the next call takes
                    ' the idle branch, and the outcome text goes to Label5.
                    fg_req_APW_add_ip = -1
                    SetAPW_state = APW_State
                    .Label5.Text = StringaTesto(3155)

                    '********************ACTIVITY AUDIT_TRAIL*************************
                    Info_Activity.dateActivity = Now()
                    ' The remark is the message just placed in Label5, so the audit row matches
                    ' what the user sees.
                    Info_Activity.category = .Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = "-"
                    Info_Activity.old_data = "-"
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                    '****************************************************************

                    fg_req_reset = True
                ' Outcome 3 follows the same steps as outcome 2 and differs only in the message;
                ' both set fg_req_reset.
                Case 3
                    fg_req_APW_add_ip = -1
                    SetAPW_state = APW_State
                    .Label5.Text = StringaTesto(3156)

                    '********************ACTIVITY AUDIT_TRAIL*************************
                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = "-"
                    Info_Activity.old_data = "-"
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                    '****************************************************************

                    fg_req_reset = True
            End Select
        End With

    End Sub

    ''' <summary>
    ''' Same protocol as setAPW_add_ip, but it sends send_all_ip_prioritari in a frame whose header
    ''' ends in "p;" instead of "a;". Count, checksum and layout are built the same way.
    ''' </summary>
    Private Sub setAPW_prioritario_ip()
        Dim APW_State As Integer = 40
        With FormImposta_APW
            Select Case fg_req_APW_prioritario_ip 'set data
                Case -1
                    SetAPW_state = APW_State
                Case 0
                    fg_req_APW_prioritario_ip = 1
                    .Label5.Text = StringaTesto(3157)
                    Dim send_datain(send_all_ip_prioritari.Length + 11) As Byte
                    send_datain(0) = &H3C '<
                    send_datain(1) = &H30 '0
                    send_datain(2) = &H30 '0
                    send_datain(3) = &H30 '0
                    send_datain(4) = &H3E '>
                    send_datain(5) = &H44 'D
                    send_datain(6) = &H57 'W
                    send_datain(7) = &H4D 'M
                    ' This byte ('p') is the only header byte that separates this frame from the
                    ' DWMa frame.
                    send_datain(8) = &H70 'p
                    send_datain(9) = &H3B ';
                    Dim idx_check As Integer = 0
                    ' Count plus payload bytes, masked to 8 bits. CByte throws OverflowException
                    ' if the count exceeds 255.
                    idx_check = idx_check + CByte(send_all_ip_prioritari.Length / 4)
                    idx_check = idx_check And &HFF
                    For gg = 0 To send_all_ip_prioritari.Length - 1
                        idx_check = idx_check + send_all_ip_prioritari(gg)
                        idx_check = idx_check And &HFF
                    Next
                    send_datain(10) = send_all_ip_prioritari.Length / 4
                    For gg = 0 To send_all_ip_prioritari.Length - 1
                        send_datain(gg + 11) = send_all_ip_prioritari(gg)
                    Next
                    ' The checksum goes in the final byte at index Length + 11, after the count
                    ' byte and the payload.
                    send_datain(send_datain.Length - 1) = idx_check
                    Outbyte(send_datain, 0, send_datain.Length)

                    '********************ACTIVITY AUDIT_TRAIL*************************
                    Info_Activity.dateActivity = Now()
                    ' Here the starting step logs only the form text, without the Label71 suffix
                    ' used by setAPW_add_ip.
                    Info_Activity.category = .Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = "-"
                    Info_Activity.old_data = "-"
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                    '****************************************************************

                Case 2
                    ' Outcome 2: return to idle, show the message and set fg_req_reset.
                    fg_req_APW_prioritario_ip = -1
                    SetAPW_state = APW_State
                    .Label5.Text = StringaTesto(3158)

                    '********************ACTIVITY AUDIT_TRAIL*************************
                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = "-"
                    Info_Activity.old_data = "-"
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                    '****************************************************************

                    fg_req_reset = True
                ' Outcome 3: same steps as outcome 2 with a different message.
                Case 3
                    fg_req_APW_prioritario_ip = -1
                    SetAPW_state = APW_State
                    .Label5.Text = StringaTesto(3159)

                    '********************ACTIVITY AUDIT_TRAIL*************************
                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = "-"
                    Info_Activity.old_data = "-"
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                    '****************************************************************

                    fg_req_reset = True
            End Select
        End With

    End Sub
    ''' <summary>
    ''' Sends a one-field text command, DWMAA, whose value is 1 or 0 depending on RadioButton7. The
    ''' audit record compares that value with the one held in Info_AP(matr).Modbus_all_IP.
    ''' </summary>
    Private Sub setAPW_all_ip()
        Dim APW_State As Integer = 41
        With FormImposta_APW
            Select Case fg_req_APW_all_ip 'set data
                Case -1
                    SetAPW_state = APW_State
                Case 0
                    fg_req_APW_all_ip = 1
                    ' Both audit fields are cleared here because outcome 2 logs them again without
                    ' rebuilding them.
                    Info_Activity.new_data = ""
                    Info_Activity.old_data = ""
                    ' RadioButton7 checked gives "<000>DWMAA;1"; any other state gives ";0". The
                    ' text of the chosen button is the new value in the audit.
                    If FormImposta_APW.RadioButton7.Checked = True Then
                        ListBox_SerCmd.Items.Add("<000>DWMAA;1")
                        .Label5.Text = StringaTesto(3160)
                        Info_Activity.new_data = .RadioButton7.Text
                    Else
                        ListBox_SerCmd.Items.Add("<000>DWMAA;0")
                        .Label5.Text = StringaTesto(3161)
                        Info_Activity.new_data = .RadioButton6.Text
                    End If
                    ' The previous setting is read from the stored Info_AP entry for the current
                    ' matr. Only the exact string "1" counts as RadioButton7; anything else,
                    ' including an empty value, is logged as RadioButton6.
                    If Info_AP(matr).Modbus_all_IP = "1" Then
                        Info_Activity.old_data = .RadioButton7.Text
                    Else
                        Info_Activity.old_data = .RadioButton6.Text
                    End If

                    '********************ACTIVITY AUDIT_TRAIL*************************
                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Text + "/" + .Label71.Text
                    Info_Activity.remark = .Label5.Text
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                    '****************************************************************

                Case 2
                    ' Outcome 2 logs the old_data and new_data left in Info_Activity by the
                    ' starting step. This holds only if nothing else has changed those fields in
                    ' between.
                    fg_req_APW_all_ip = -1
                    SetAPW_state = APW_State
                    .Label5.Text = StringaTesto(3162)
                    '********************ACTIVITY AUDIT_TRAIL*************************
                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Text + "/" + .Label71.Text
                    Info_Activity.remark = .Label5.Text
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                    '****************************************************************
                    fg_req_reset = True
                Case 3
                    fg_req_APW_all_ip = -1
                    SetAPW_state = APW_State
                    .Label5.Text = StringaTesto(3163)
                    '********************ACTIVITY AUDIT_TRAIL*************************
                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Text + "/" + .Label71.Text
                    Info_Activity.remark = .Label5.Text
                    ' On outcome 3 the new value is overwritten with the old one, so the audit row
                    ' shows the setting as unchanged.
                    Info_Activity.new_data = Info_Activity.old_data
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                    '****************************************************************
                    fg_req_reset = True
            End Select
        End With

    End Sub
    ''' <summary>
    ''' Builds one DWIP text command holding the address settings and the DNS settings, and logs the
    ''' form values against those stored in Info_AP(matr).
    ''' </summary>
    Private Sub setAPW_parametri_ip()
        Dim APW_State As Integer = 42
        With FormImposta_APW
            Select Case fg_req_APW_parametri_ip 'set data
                Case -1
                    SetAPW_state = APW_State
                Case 0
                    Dim str_ip As String = ""
                    fg_req_APW_parametri_ip = 1
                    .Label5.Text = StringaTesto(3164)
                    Info_Activity.new_data = ""
                    Info_Activity.old_data = ""
                    ' The command is "<000>DWIP;" followed by an address part and a DNS part. Each
                    ' branch below writes the same number of fields, so the device sees a fixed
                    ' layout whether values are filled or left empty.
                    Dim dataout_req As String = "<000>DWIP;"
                    Dim dhcp As String = "0"
                    Dim dns_flag As String = "0"
                    If .RadioButton1.Checked = True Then
                        Info_Activity.new_data += .RadioButton1.Text
                        ' Automatic addressing sends the flag 1 plus three empty fields, in place
                        ' of address, subnet and gateway. With automatic DNS as well, the whole
                        ' command is "<000>DWIP;1;;;;1;;".
                        dataout_req = dataout_req + "1;;;;"
                    Else
                        'indirizzo ip nnn.nnn.nnn.nnn;maschera subnet;gateway
                        Info_Activity.new_data += .RadioButton2.Text
                        Info_Activity.new_data += .Label37.Text + "="
                        ' Manual addressing sends the flag 0, then the address, subnet and
                        ' gateway, each followed by ";".
                        dataout_req = dataout_req + "0;"
                        str_ip = ""
                        str_ip = str_ip + .IP_addr_0.Value.ToString
                        str_ip = str_ip + "."
                        str_ip = str_ip + .IP_addr_1.Value.ToString
                        str_ip = str_ip + "."
                        str_ip = str_ip + .IP_addr_2.Value.ToString
                        str_ip = str_ip + "."
                        str_ip = str_ip + .IP_addr_3.Value.ToString
                        Info_Activity.new_data += str_ip + ";"
                        Info_Activity.new_data += .Label38.Text + "="
                        ' The address goes into the command and into new_data, labelled with
                        ' Label37. The subnet and gateway below follow the same pattern with
                        ' Label38 and Label43.
                        dataout_req = dataout_req + str_ip + ";"

                        str_ip = ""
                        str_ip = str_ip + .IP_sub_0.Value.ToString
                        str_ip = str_ip + "."
                        str_ip = str_ip + .IP_sub_1.Value.ToString
                        str_ip = str_ip + "."
                        str_ip = str_ip + .IP_sub_2.Value.ToString
                        str_ip = str_ip + "."
                        str_ip = str_ip + .IP_sub_3.Value.ToString
                        Info_Activity.new_data += str_ip + ";"
                        Info_Activity.new_data += .Label43.Text + "="
                        dataout_req = dataout_req + str_ip + ";"

                        str_ip = ""
                        str_ip = str_ip + .IP_gat_0.Value.ToString
                        str_ip = str_ip + "."
                        str_ip = str_ip + .IP_gat_1.Value.ToString
                        str_ip = str_ip + "."
                        str_ip = str_ip + .IP_gat_2.Value.ToString
                        str_ip = str_ip + "."
                        str_ip = str_ip + .IP_gat_3.Value.ToString
                        Info_Activity.new_data += str_ip + ";"
                        dataout_req = dataout_req + str_ip + ";"
                    End If
                    ' DNS part: RadioButton3 sends the flag 1 plus two empty fields; otherwise the
                    ' flag 0 is followed by the two DNS addresses.
                    If .RadioButton3.Checked = True Then
                        'dns automatico
                        dataout_req = dataout_req + "1;;"
                        Info_Activity.new_data += .RadioButton3.Text
                    Else
                        dataout_req = dataout_req + "0;"
                        Info_Activity.new_data += .RadioButton4.Text + ";"
                        'DNS1
                        Info_Activity.new_data += .Label45.Text + "="
                        str_ip = ""
                        str_ip = str_ip + .IP_dns1_0.Value.ToString
                        str_ip = str_ip + "."
                        str_ip = str_ip + .IP_dns1_1.Value.ToString
                        str_ip = str_ip + "."
                        str_ip = str_ip + .IP_dns1_2.Value.ToString
                        str_ip = str_ip + "."
                        str_ip = str_ip + .IP_dns1_3.Value.ToString
                        Info_Activity.new_data += str_ip + ";"
                        'DNS2
                        Info_Activity.new_data += .Label47.Text + "="
                        ' The first DNS address goes into the command here, after new_data has
                        ' already received the label for the second one. Keep both strings in this
                        ' order if fields are added.
                        dataout_req = dataout_req + str_ip + ";"
                        str_ip = ""
                        str_ip = str_ip + .IP_dns2_0.Value.ToString
                        str_ip = str_ip + "."
                        str_ip = str_ip + .IP_dns2_1.Value.ToString
                        str_ip = str_ip + "."
                        str_ip = str_ip + .IP_dns2_2.Value.ToString
                        str_ip = str_ip + "."
                        str_ip = str_ip + .IP_dns2_3.Value.ToString
                        ' The second DNS address is the last field and has no trailing ";", just
                        ' as the automatic form ends after its second empty field.
                        dataout_req = dataout_req + str_ip
                        Info_Activity.new_data += str_ip
                    End If

                    ' The finished line is added as one item to ListBox_SerCmd; the audit below is
                    ' written after it.
                    ListBox_SerCmd.Items.Add(dataout_req)

                    '********************ACTIVITY AUDIT_TRAIL*************************
                    If Info_AP(matr).APW_dhcp_on_IP = "1" Then
                        ' The old values come from the stored Info_AP(matr) entry. Only the exact
                        ' string "1" counts as automatic addressing.
                        Info_Activity.old_data = .RadioButton1.Text
                    Else
                        Info_Activity.old_data = .RadioButton2.Text + ";"
                    End If
                    ' In VB a String compared with Nothing also equals "", so empty values are
                    ' skipped too. Values without a dot are left out of old_data.
                    If Info_AP(matr).APW_address_IP <> Nothing Then
                        If Info_AP(matr).APW_address_IP.Contains(".") Then
                            Info_Activity.old_data += .Label37.Text + "=" + Info_AP(matr).APW_address_IP + ";"
                        End If
                    End If

                    If Info_AP(matr).APW_subnet_IP <> Nothing Then
                        If Info_AP(matr).APW_subnet_IP.Contains(".") Then
                            Info_Activity.old_data += .Label38.Text + "=" + Info_AP(matr).APW_subnet_IP + ";"
                        End If
                    End If

                    If Info_AP(matr).APW_gateway_IP <> Nothing Then
                        If Info_AP(matr).APW_gateway_IP.Contains(".") Then
                            Info_Activity.old_data += .Label43.Text + "=" + Info_AP(matr).APW_gateway_IP + ";"
                        End If
                    End If

                    ' DNS mode is logged only when a stored value exists, and "1" means automatic.
                    If Info_AP(matr).APW_dns_on_IP <> Nothing Then
                        If Info_AP(matr).APW_dns_on_IP = "1" Then
                            Info_Activity.old_data += .RadioButton3.Text
                        Else
                            Info_Activity.old_data += .RadioButton4.Text + ";"
                        End If
                    End If

                    If Info_AP(matr).APW_dns1_IP <> Nothing Then
                        If Info_AP(matr).APW_dns1_IP.Contains(".") Then
                            Info_Activity.old_data += .Label45.Text + "=" + Info_AP(matr).APW_dns1_IP + ";"
                        End If
                    End If

                    If Info_AP(matr).APW_dns2_IP <> Nothing Then
                        If Info_AP(matr).APW_dns2_IP.Contains(".") Then
                            Info_Activity.old_data += .Label47.Text + "=" + Info_AP(matr).APW_dns2_IP
                        End If
                    End If

                    Info_Activity.dateActivity = Now()
                    ' This request logs its category with Label14, not Label71.
                    Info_Activity.category = .Text + "/" + .Label14.Text
                    Info_Activity.remark = .Label5.Text
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                    '****************************************************************

                Case 2
                    ' Outcome 2 logs the old_data and new_data built by the starting step, which
                    ' are still held in Info_Activity.
                    fg_req_APW_parametri_ip = -1
                    SetAPW_state = APW_State
                    .Label5.Text = StringaTesto(3165)

                    '********************ACTIVITY AUDIT_TRAIL*************************
                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Text + "/" + .Label14.Text
                    Info_Activity.remark = .Label5.Text
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                    '****************************************************************

                    fg_req_reset = True
                Case 3
                    fg_req_APW_parametri_ip = -1
                    SetAPW_state = APW_State
                    .Label5.Text = StringaTesto(3166)

                    '********************ACTIVITY AUDIT_TRAIL*************************
                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Text + "/" + .Label14.Text
                    Info_Activity.remark = .Label5.Text
                    ' Outcome 3 replaces both values with "-", so its row does not show the
                    ' attempted settings.
                    Info_Activity.new_data = "-"
                    Info_Activity.old_data = "-"
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                    '****************************************************************

                    fg_req_reset = True
            End Select
        End With

    End Sub
    ''' <summary>
    ''' Connects the device to the network held in wifi_net_toConnect in two exchanges. The first
    ''' sends the SSID (DWs), and the second, started when the flag reads 2, sends the security
    ''' type, mode and password (DWN). This method only makes the moves 0 to 1 and 2 to 4; the
    ''' values 2, 3, 6 and 7 arrive from outside while the flag waits at 1 or 4.
    ''' </summary>
    Private Sub setAPW_wifi_connetti()
        Dim APW_State As Integer = 43
        With FormImposta_APW
            Select Case fg_req_APW_wifi_connetti 'set data
                Case -1
                    SetAPW_state = APW_State
                Case 0
                    ' Moving to 1 before sending keeps later calls in the empty waiting case 1
                    ' until the first reply changes the flag.
                    fg_req_APW_wifi_connetti = 1
                    .Label5.Text = StringaTesto(3209)
                    ' First exchange: "<000>DWs;0;" followed by the SSID as it stands. The 0 is
                    ' the same fixed field that opens the DWN command below.
                    Dim dataout_req As String = "<000>DWs;0;" + wifi_net_toConnect.wifi_ssid
                    ListBox_SerCmd.Items.Add(dataout_req)

                    '********************ACTIVITY AUDIT_TRAIL*************************
                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = "-"
                    Info_Activity.old_data = "-"
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                    '****************************************************************
                Case 1

                ' Second exchange: moving to 4 before sending parks later calls in the empty case
                ' 4 until the final outcome, 6 or 7, arrives.
                Case 2
                    fg_req_APW_wifi_connetti = 4
                    Dim secu_type As String = wifi_net_toConnect.wifi_securityType
                    Dim ap_adhoc_type As String = "0"
                    ' The mode field is 0 only when wifi_ap_adhoc, trimmed and lower-cased, is
                    ' exactly "ap"; any other text, including empty, gives 1.
                    If wifi_net_toConnect.wifi_ap_adhoc.ToLowerInvariant.Trim = "ap" Then
                        ap_adhoc_type = "0"
                    Else
                        ap_adhoc_type = "1"
                    End If
                    ' Example: security type "3", mode "ap" and password "x" produce
                    ' "<000>DWN;0;3;0;x". The security type is passed through unchanged.
                    Dim dataout_req As String = "<000>DWN;0;" + secu_type + ";" + ap_adhoc_type + ";" + wifi_net_toConnect.wifi_password

                    ListBox_SerCmd.Items.Add(dataout_req)

                    '********************ACTIVITY AUDIT_TRAIL*************************
                    '**Not Recorded**
                    '****************************************************************

                Case 3
                    ' Outcome 3 ends the request and shows the same message as outcome 7. Unlike
                    ' the IP requests, none of the endings here set fg_req_reset.
                    fg_req_APW_wifi_connetti = -1
                    SetAPW_state = APW_State
                    .Label5.Text = StringaTesto(3211)

                    '********************ACTIVITY AUDIT_TRAIL*************************
                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Text
                    Info_Activity.remark = .Label5.Text
                    ' old_data and new_data are not set in this case, so the row carries whatever
                    ' Info_Activity last held; after the starting step that is "-".
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                    '****************************************************************
                Case 4

                ' Outcome 6 is the only ending with message 3210; it returns to idle like the
                ' others.
                Case 6
                    fg_req_APW_wifi_connetti = -1
                    SetAPW_state = APW_State
                    .Label5.Text = StringaTesto(3210)

                    '********************ACTIVITY AUDIT_TRAIL*************************
                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Text
                    Info_Activity.remark = .Label5.Text
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                    '****************************************************************
                Case 7
                    ' Outcome 7 ends with the same message as outcome 3.
                    fg_req_APW_wifi_connetti = -1
                    SetAPW_state = APW_State
                    .Label5.Text = StringaTesto(3211)

                    '********************ACTIVITY AUDIT_TRAIL*************************
                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Text
                    Info_Activity.remark = .Label5.Text
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_Activity.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                    '****************************************************************
            End Select
        End With

    End Sub
    ''' <summary>
    ''' Removes a stored network entry in two exchanges that mirror setAPW_wifi_connetti. Both
    ''' commands carry wifi_net_toConnect.wifi_ch in place of the fixed 0. A call at 0 logs first
    ''' and then adds "&lt;000&gt;DWs;" plus the channel and ";" to ListBox_SerCmd. Example: channel
    ''' "2" gives "&lt;000&gt;DWs;2;" and then "&lt;000&gt;DWN;2;0;0;".
    ''' </summary>
    Private Sub setAPW_wifi_elimina()
        Dim APW_State As Integer = 44
        With FormImposta_APW
            Select Case fg_req_APW_wifi_elimina 'set data
                Case -1
                    SetAPW_state = APW_State
                Case 0
                    fg_req_APW_wifi_elimina = 1
                    ' Label5 is cleared and not given a message, so the audit remark for this step
                    ' is empty.
                    .Label5.Text = ""
                    '********************ACTIVITY AUDIT_TRAIL*************************
                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.old_data = "-"
                    Info_Activity.new_data = "-"
                    ' Unlike the other methods, the login passed to the audit here comes from
                    ' Info_USER, not Info_Activity. The same holds for every audit call in this
                    ' method.
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                    '****************************************************************
                    ListBox_SerCmd.Items.Add("<000>DWs;" + wifi_net_toConnect.wifi_ch + ";")
                ' Waiting for the reply to the DWs command; the call does nothing.
                Case 1

                Case 2
                    ' The flag moves to 4 before the second command is sent, so later calls wait
                    ' in case 4 until outcome 6 or 7.
                    fg_req_APW_wifi_elimina = 4
                    ' Sends the channel with both remaining fields set to 0 and a trailing ";",
                    ' and no password field.
                    ListBox_SerCmd.Items.Add("<000>DWN;" + wifi_net_toConnect.wifi_ch + ";0;0;")
                ' Outcome 3 writes the literal "error" to Label5 and logs it as the remark.
                Case 3
                    fg_req_APW_wifi_elimina = -1
                    SetAPW_state = APW_State
                    .Label5.Text = "error"
                    '********************ACTIVITY AUDIT_TRAIL*************************
                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.old_data = "-"
                    Info_Activity.new_data = "-"
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                    '****************************************************************
                Case 4

                ' Only outcome 6 shows "ok", and after logging it also adds "<000>DWRST" to
                ' ListBox_SerCmd. This is the only ending in this class that adds a further
                ' command.
                Case 6
                    fg_req_APW_wifi_elimina = -1
                    SetAPW_state = APW_State
                    .Label5.Text = "ok"
                    '********************ACTIVITY AUDIT_TRAIL*************************
                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.old_data = "-"
                    Info_Activity.new_data = "-"
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                    '****************************************************************
                    ListBox_SerCmd.Items.Add("<000>DWRST")
                ' Outcome 7 ends the same way as outcome 3, with "error" and no extra command.
                Case 7
                    fg_req_APW_wifi_elimina = -1
                    SetAPW_state = APW_State
                    .Label5.Text = "error"
                    '********************ACTIVITY AUDIT_TRAIL*************************
                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.old_data = "-"
                    Info_Activity.new_data = "-"
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                    '****************************************************************
            End Select
        End With

    End Sub

#End Region

#End Region

End Class
