' These routines are step handlers for configuring channel 2 of the instrument at IndirizzoSetup.
' One sets the channel's analog measure and its scaling, one sets its offset, and one resets the
' offset. Each handler is called repeatedly, and its own flag picks the step: 0 builds a command,
' appends it to ListBox_SerCmd and writes an audit record; 1 counts cntTimeOut down and rebuilds
' the command when it reaches 1; 2 and 3 close the step with a status text and audit record; -1
' only reports a value in SetED_state. No code here sets a flag to 2 or 3, so those values come
' from outside these routines. All three handlers share cntTimeOut, SetED_state, Info_Activity and
' the HD35AP_S.FormImposta_ED form, so only one request can be in flight at a time.
Imports System.Windows.Forms
Imports System.IO.Ports
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.xml
Imports System.Security.Cryptography
Imports System.Math
Imports MySql.Data.MySqlClient


Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a "CT;" command for channel 2 from the form's type, unit, resolution and x/y scaling
    ''' controls, then tracks the reply. The instrument model decides which set of controls is read
    ''' and which measure indices carry scaling values.
    ''' </summary>
    Private Sub setED_ch2_meas()

        ' Written to SetED_state when this step finishes, whether by ACK, NAK or an
        ' already-finished flag, so the caller moves on to the next state.
        Dim state_exit As Integer = 51

        ' The listed models read the Cb_anx_3_* and N_an_3_* controls and also accept measure
        ' indices 28, 31 and 32 with scaling. Every other model reads Cb_an_3_* and Tb_an_3_* and
        ' scales only indices 20 to 25.
        If Info_NET(matr, IndirizzoSetup).InstrModel = "HD50GH" Or Info_NET(matr, IndirizzoSetup).InstrModel = "HD35EDWHE" Or Info_NET(matr, IndirizzoSetup).InstrModel = "HD35EDLWHE" Or Info_NET(matr, IndirizzoSetup).InstrModel = "HD35EDLWH" Or Info_NET(matr, IndirizzoSetup).InstrModel = "HD35EDLMT" Or Info_NET(matr, IndirizzoSetup).InstrModel = "HD35EDMT" Or Info_NET(matr, IndirizzoSetup).InstrModel = "HD35EDWH" Or Info_NET(matr, IndirizzoSetup).InstrModel = "HD33MT" Or Info_NET(matr, IndirizzoSetup).InstrModel = "HD33LMT" Or Info_NET(matr, IndirizzoSetup).InstrModel = "HD33MT4b" Or Info_NET(matr, IndirizzoSetup).InstrModel = "HD33LMT4b" Or Info_NET(matr, IndirizzoSetup).InstrModel = "LR35WH" Or Info_NET(matr, IndirizzoSetup).InstrModel = "LR35WHE" Or Info_NET(matr, IndirizzoSetup).InstrModel = "LR35LWHE" Or Info_NET(matr, IndirizzoSetup).InstrModel = "LR35LWH" Then

            With HD35AP_S.FormImposta_ED
                Select Case fg_req_ED_ch2_meas
                    ' -1 means the request is finished; each further call just reports state_exit
                    ' again.
                    Case -1
                        SetED_state = state_exit

                    Case 0
                        ' The flag moves to 1 before the command is built, so the next call waits
                        ' instead of sending a second copy.
                        fg_req_ED_ch2_meas = 1
                        ' This is a count of calls to this routine, not of seconds; the wait step
                        ' re-sends after 299 calls.
                        cntTimeOut = 300
                        Dim tipo_chx As String = "2"
                        Dim misura As String = "0"
                        ' misura becomes the position of the selected type text in
                        ' StringaMisura_ED_analogico_chx4; for example, a match at entry 21 gives
                        ' "21". If nothing matches, misura stays "0", which falls into the short
                        ' payload below.
                        For i As Integer = 0 To StringaMisura_ED_analogico_chx4.Length - 1
                            If FormImposta_ED.Cb_anx_3_type.Text = StringaMisura_ED_analogico_chx4(i) Then
                                misura = i.ToString
                                Exit For
                            End If
                        Next
                        Dim analog As String = ""
                        ' VB gives And higher precedence than Or, so this reads as (20 <= m < 26)
                        ' Or m = 28 Or m = 31 Or m = 32. Only these measures send unit, resolution
                        ' and scaling fields.
                        If (CInt(misura) >= 20) And (CInt(misura) < 26) Or (CInt(misura) = 28) Or (CInt(misura) = 31) Or (CInt(misura) = 32) Then
                            ' A unit item must be selected here, because SelectedItem.ToString is
                            ' called on it directly.
                            Dim um As String = .Cb_anx_3_um.SelectedItem.ToString
                            Dim um_index1 As Integer = 0
                            ' This is a linear search of unitMeas for the selected text; if the
                            ' text is not found, the index sent is 0.
                            For u = 0 To unitMeas_Length - 1
                                If um = unitMeas(u) Then
                                    um_index1 = u
                                    Exit For
                                End If
                            Next
                            Dim um_index As String = um_index1.ToString
                            ' SelectedIndex is -1 when no resolution is chosen; that value is sent
                            ' as is and leaves mult at 1 below.
                            Dim res_index As String = .Cb_anx_3_res.SelectedIndex.ToString
                            Dim analog_x1 As String
                            Dim analog_x2 As String
                            ' The x limits are turned into integers with a factor fixed per
                            ' measure: 20 uses ×10000, 28 uses ×1000, 21, 22, 31 and 32 use ×100,
                            ' and 23 to 25 use ×1. For example, measure 21 with x1 = 4 sends
                            ' "400". Convert.ToInt32 rounds fractional results to the nearest
                            ' integer, sending ties to the even value.
                            Select Case CInt(misura)
                                Case 28
                                    analog_x1 = Convert.ToInt32(.N_an_3_x1.Value * 1000).ToString
                                    analog_x2 = Convert.ToInt32(.N_an_3_x2.Value * 1000).ToString
                                Case 20
                                    analog_x1 = Convert.ToInt32(.N_an_3_x1.Value * 10000).ToString
                                    analog_x2 = Convert.ToInt32(.N_an_3_x2.Value * 10000).ToString
                                Case 21, 31, 32
                                    analog_x1 = Convert.ToInt32(.N_an_3_x1.Value * 100).ToString
                                    analog_x2 = Convert.ToInt32(.N_an_3_x2.Value * 100).ToString
                                Case 22
                                    analog_x1 = Convert.ToInt32(.N_an_3_x1.Value * 100).ToString
                                    analog_x2 = Convert.ToInt32(.N_an_3_x2.Value * 100).ToString
                                Case 23
                                    analog_x1 = Convert.ToInt32(.N_an_3_x1.Value).ToString
                                    analog_x2 = Convert.ToInt32(.N_an_3_x2.Value).ToString
                                Case 24
                                    analog_x1 = Convert.ToInt32(.N_an_3_x1.Value).ToString
                                    analog_x2 = Convert.ToInt32(.N_an_3_x2.Value).ToString
                                Case 25
                                    analog_x1 = Convert.ToInt32(.N_an_3_x1.Value).ToString
                                    analog_x2 = Convert.ToInt32(.N_an_3_x2.Value).ToString
                                Case Else
                                    analog_x1 = 1
                                    analog_x2 = 1
                            End Select
                            Dim mult = 1
                            ' mult is 10 raised to the resolution index for indices 0 to 4, and
                            ' stays 1 for anything else; for example, index 2 with y1 = 12.5 sends
                            ' 1250.
                            Select Case res_index
                                Case 0
                                    mult = 1
                                Case 1
                                    mult = 10
                                Case 2
                                    mult = 100
                                Case 3
                                    mult = 1000
                                Case 4
                                    mult = 10000
                            End Select
                            Dim analog_y1 As String = Convert.ToInt32(.N_an_3_y1.Value * mult).ToString
                            Dim analog_y2 As String = Convert.ToInt32(.N_an_3_y2.Value * mult).ToString
                            ' Field order is channel;measure;unit;resolution;x1;y1;x2;y2, with x
                            ' and y interleaved, for example "2;21;3;1;400;0;2000;1000". The x and
                            ' y values are scaled differently, so changing one factor does not
                            ' change the other.
                            analog = tipo_chx & ";" & misura & ";" & um_index & ";" & res_index & ";" & analog_x1 & ";" & analog_y1 & ";" & analog_x2 & ";" & analog_y2
                        Else
                            ' The six trailing separators keep the eight-field shape when no
                            ' scaling applies, for example "2;5;;;;;;".
                            analog = tipo_chx & ";" & misura & ";;;;;;"
                        End If

                        ' This status text also becomes the audit category, so the audit log
                        ' records the same wording the user sees.
                        .Label5.Text = StringaTesto(3084)

                        ' The address is padded to three digits in angle brackets; address 7 gives
                        ' "<007>CT;2;...".
                        ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">" & "CT;" & analog)
                        ' analog is reused here to hold the audit remark, built as instrument
                        ' type, an underscore and MAC address.
                        analog = Info_NET(matr, IndirizzoSetup).InstrType & "_" & Info_NET(matr, IndirizzoSetup).MacAddress
                        Info_Activity.dateActivity = Now()
                        Info_Activity.category = .Label5.Text
                        Info_Activity.remark = analog
                        ' The two extra audit parameters are always empty for this record.
                        Dim par1 As String = ""
                        Dim par2 As String = ""
                        AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, par1, par2)

                    Case 1 'wait
                        ' The counter stops at 0 and never goes negative. When it reaches 1, the
                        ' flag returns to 0, so the next call rebuilds and appends the same
                        ' command again; this keeps retrying until the flag becomes 2 or 3.
                        If cntTimeOut > 0 Then cntTimeOut -= 1
                        If cntTimeOut = 1 Then fg_req_ED_ch2_meas = 0

                    Case 2 'ACK
                        ' On ACK the flag becomes -1 so later calls only report state_exit. The
                        ' counter is reset to 300 so the next request starts with a full wait.
                        fg_req_ED_ch2_meas = -1
                        SetED_state = state_exit
                        cntTimeOut = 300
                        .Label5.Text = StringaTesto(3085)
                        Dim analog As String = Info_NET(matr, IndirizzoSetup).InstrType & "_" & Info_NET(matr, IndirizzoSetup).MacAddress
                        Info_Activity.dateActivity = Now()
                        Info_Activity.category = .Label5.Text
                        Info_Activity.remark = analog
                        Dim par1 As String = ""
                        Dim par2 As String = ""
                        AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, par1, par2)

                    ' NAK closes the step the same way as ACK and still advances SetED_state to
                    ' state_exit; only the status text and audit category differ.
                    Case 3 'NAK
                        fg_req_ED_ch2_meas = -1
                        SetED_state = state_exit
                        cntTimeOut = 300
                        .Label5.Text = StringaTesto(3086)
                        Dim analog As String = Info_NET(matr, IndirizzoSetup).InstrType & "_" & Info_NET(matr, IndirizzoSetup).MacAddress
                        Info_Activity.dateActivity = Now()
                        Info_Activity.category = .Label5.Text
                        Info_Activity.remark = analog
                        Dim par1 As String = ""
                        Dim par2 As String = ""
                        AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, par1, par2)


                End Select
            End With
        Else

            ' This branch is for models outside the list: it follows the same protocol as above,
            ' but reads Cb_an_3_* and Tb_an_3_* controls and scales a narrower set of measures.
            With HD35AP_S.FormImposta_ED
                Select Case fg_req_ED_ch2_meas
                    Case -1
                        SetED_state = state_exit

                    Case 0
                        fg_req_ED_ch2_meas = 1
                        cntTimeOut = 300
                        Dim tipo_chx As String = "2"
                        Dim misura As String = "0"
                        For i As Integer = 0 To StringaMisura_ED_analogico_chx4.Length - 1
                            ' Here the type is read from Cb_an_3_type rather than Cb_anx_3_type,
                            ' but it is looked up in the same StringaMisura_ED_analogico_chx4
                            ' table.
                            If FormImposta_ED.Cb_an_3_type.Text = StringaMisura_ED_analogico_chx4(i) Then
                                misura = i.ToString
                                Exit For
                            End If
                        Next
                        Dim analog As String = ""
                        ' Only measures 20 to 25 carry scaling fields here; measures 28, 31 and 32
                        ' are sent with empty fields for these models.
                        If (CInt(misura) >= 20) And (CInt(misura) < 26) Then
                            Dim um As String = .Cb_an_3_um.SelectedItem.ToString
                            Dim um_index1 As Integer = 0
                            For u = 0 To unitMeas_Length - 1
                                If um = unitMeas(u) Then
                                    um_index1 = u
                                    Exit For
                                End If
                            Next
                            Dim um_index As String = um_index1.ToString
                            Dim res_index As String = .Cb_an_3_res.SelectedIndex.ToString
                            Dim analog_x1 As String
                            Dim analog_x2 As String
                            ' The factors match the branch above for 20 to 25: ×10000 for 20, ×100
                            ' for 21 and 22, and ×1 for 23 to 25.
                            Select Case CInt(misura)
                                Case 20
                                    analog_x1 = Convert.ToInt32(.Tb_an_3_x1.Value * 10000).ToString
                                    analog_x2 = Convert.ToInt32(.Tb_an_3_x2.Value * 10000).ToString
                                Case 21
                                    analog_x1 = Convert.ToInt32(.Tb_an_3_x1.Value * 100).ToString
                                    analog_x2 = Convert.ToInt32(.Tb_an_3_x2.Value * 100).ToString
                                Case 22
                                    analog_x1 = Convert.ToInt32(.Tb_an_3_x1.Value * 100).ToString
                                    analog_x2 = Convert.ToInt32(.Tb_an_3_x2.Value * 100).ToString
                                Case 23
                                    analog_x1 = Convert.ToInt32(.Tb_an_3_x1.Value).ToString
                                    analog_x2 = Convert.ToInt32(.Tb_an_3_x2.Value).ToString
                                Case 24
                                    analog_x1 = Convert.ToInt32(.Tb_an_3_x1.Value).ToString
                                    analog_x2 = Convert.ToInt32(.Tb_an_3_x2.Value).ToString
                                Case 25
                                    analog_x1 = Convert.ToInt32(.Tb_an_3_x1.Value).ToString
                                    analog_x2 = Convert.ToInt32(.Tb_an_3_x2.Value).ToString
                                Case Else
                                    analog_x1 = 1
                                    analog_x2 = 1
                            End Select
                            Dim mult = 1
                            ' This uses the same resolution-to-multiplier mapping as the first
                            ' branch; an index outside 0 to 4 keeps y unscaled.
                            Select Case res_index
                                Case 0
                                    mult = 1
                                Case 1
                                    mult = 10
                                Case 2
                                    mult = 100
                                Case 3
                                    mult = 1000
                                Case 4
                                    mult = 10000
                            End Select
                            Dim analog_y1 As String = Convert.ToInt32(.Tb_an_3_y1.Value * mult).ToString
                            Dim analog_y2 As String = Convert.ToInt32(.Tb_an_3_y2.Value * mult).ToString
                            analog = tipo_chx & ";" & misura & ";" & um_index & ";" & res_index & ";" & analog_x1 & ";" & analog_y1 & ";" & analog_x2 & ";" & analog_y2
                        Else
                            analog = tipo_chx & ";" & misura & ";;;;;;"
                        End If

                        .Label5.Text = StringaTesto(3084)

                        ' The command is appended in the same "<nnn>CT;..." form, so the device
                        ' sees the same layout regardless of model.
                        ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">" & "CT;" & analog)
                        analog = Info_NET(matr, IndirizzoSetup).InstrType & "_" & Info_NET(matr, IndirizzoSetup).MacAddress
                        Info_Activity.dateActivity = Now()
                        Info_Activity.category = .Label5.Text
                        Info_Activity.remark = analog
                        Dim par1 As String = ""
                        Dim par2 As String = ""
                        AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, par1, par2)

                    Case 1 'wait
                        ' This wait-and-resend rule is the same as in the first branch, and it
                        ' shares the one cntTimeOut counter with the other handlers.
                        If cntTimeOut > 0 Then cntTimeOut -= 1
                        If cntTimeOut = 1 Then fg_req_ED_ch2_meas = 0

                    Case 2 'ACK
                        fg_req_ED_ch2_meas = -1
                        SetED_state = state_exit
                        cntTimeOut = 300
                        .Label5.Text = StringaTesto(3085)
                        Dim analog As String = Info_NET(matr, IndirizzoSetup).InstrType & "_" & Info_NET(matr, IndirizzoSetup).MacAddress
                        Info_Activity.dateActivity = Now()
                        Info_Activity.category = .Label5.Text
                        Info_Activity.remark = analog
                        Dim par1 As String = ""
                        Dim par2 As String = ""
                        AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, par1, par2)

                    ' NAK again advances SetED_state to state_exit, so the configuration sequence
                    ' continues after a rejection.
                    Case 3 'NAK
                        fg_req_ED_ch2_meas = -1
                        SetED_state = state_exit
                        cntTimeOut = 300
                        .Label5.Text = StringaTesto(3086)
                        Dim analog As String = Info_NET(matr, IndirizzoSetup).InstrType & "_" & Info_NET(matr, IndirizzoSetup).MacAddress
                        Info_Activity.dateActivity = Now()
                        Info_Activity.category = .Label5.Text
                        Info_Activity.remark = analog
                        Dim par1 As String = ""
                        Dim par2 As String = ""
                        AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, par1, par2)


                End Select
            End With
        End If
    End Sub

    ''' <summary>
    ''' Sends "CZ;2", an offset-set command for channel 2 that carries no value, then waits for the
    ''' reply like the measure handler does.
    ''' </summary>
    Private Sub setED_ch2_set_offset()

        ' 52 is written only while the flag is -1; the ACK and NAK steps below write -1 to
        ' SetED_state instead.
        Dim state_exit As Integer = 52

        With HD35AP_S.FormImposta_ED
            Select Case fg_req_ED_ch2_set_offset
                Case -1
                    SetED_state = state_exit

                Case 0
                    fg_req_ED_ch2_set_offset = 1
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(3087)
                    ' Unlike the measure command, this payload has no fields from the form beyond
                    ' the fixed channel "2".
                    ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">" & "CZ;2")
                    Dim par5 As String = Info_NET(matr, IndirizzoSetup).InstrType & "_" & Info_NET(matr, IndirizzoSetup).MacAddress
                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = par5
                    Dim par3 As String = ""
                    Dim par4 As String = ""
                    ' The audit record uses the status text as its category and type_MAC as its
                    ' remark, the same as in the measure handler.
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, par3, par4)

                Case 1 'wait
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    ' As in the measure handler, reaching 1 on the shared counter re-queues "CZ;2"
                    ' on the next call.
                    If cntTimeOut = 1 Then fg_req_ED_ch2_set_offset = 0

                Case 2 'ACK
                    fg_req_ED_ch2_set_offset = -1
                    ' Writing -1 here, rather than state_exit, ends the SetED sequence on this
                    ' reply instead of moving to another state.
                    SetED_state = -1
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(3088)
                    ' Button19 is re-enabled on both ACK and NAK, so the user can start the
                    ' operation again whatever the result.
                    .Button19.Enabled = True
                    Dim par5 As String = Info_NET(matr, IndirizzoSetup).InstrType & "_" & Info_NET(matr, IndirizzoSetup).MacAddress
                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = par5
                    Dim par3 As String = ""
                    Dim par4 As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, par3, par4)

                Case 3 'NAK
                    fg_req_ED_ch2_set_offset = -1
                    ' NAK ends the sequence the same way as ACK; only the status text differs.
                    SetED_state = -1
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(3089)
                    .Button19.Enabled = True
                    Dim par5 As String = Info_NET(matr, IndirizzoSetup).InstrType & "_" & Info_NET(matr, IndirizzoSetup).MacAddress
                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = par5
                    Dim par3 As String = ""
                    Dim par4 As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, par3, par4)

            End Select
        End With
    End Sub

    ''' <summary>
    ''' Sends "CZ;2;0", which differs from the set-offset command only by the trailing 0 field. Its
    ''' reply handling mirrors setED_ch2_set_offset but re-enables Button18.
    ''' </summary>
    Private Sub setED_ch2_reset_offset()

        ' 53 is written only while the flag is -1; ACK and NAK write -1 instead.
        Dim state_exit As Integer = 53

        With HD35AP_S.FormImposta_ED
            Select Case fg_req_ED_ch2_reset_offset
                Case -1
                    SetED_state = state_exit

                Case 0
                    fg_req_ED_ch2_reset_offset = 1
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(3090)
                    ' The trailing ";0" is the only difference from the set-offset payload; the
                    ' address prefix follows the same three-digit padding.
                    ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">" & "CZ;2;0")
                    Dim par5 As String = Info_NET(matr, IndirizzoSetup).InstrType & "_" & Info_NET(matr, IndirizzoSetup).MacAddress
                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = par5
                    Dim par3 As String = ""
                    Dim par4 As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, par3, par4)

                Case 1 'wait
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    ' Running out of the shared counter puts the flag back to 0, so the next call
                    ' queues "CZ;2;0" again along with a new audit record.
                    If cntTimeOut = 1 Then fg_req_ED_ch2_reset_offset = 0

                Case 2 'ACK
                    fg_req_ED_ch2_reset_offset = -1
                    ' This ends the SetED sequence on ACK, just as the set-offset handler does.
                    SetED_state = -1
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(3091)
                    ' Button18 is re-enabled on both outcomes, so the reset can be requested
                    ' again.
                    .Button18.Enabled = True
                    Dim par5 As String = Info_NET(matr, IndirizzoSetup).InstrType & "_" & Info_NET(matr, IndirizzoSetup).MacAddress
                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = par5
                    Dim par3 As String = ""
                    Dim par4 As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, par3, par4)

                Case 3 'NAK
                    fg_req_ED_ch2_reset_offset = -1
                    ' NAK also ends the sequence with -1; the user sees StringaTesto(3092) instead
                    ' of the ACK text.
                    SetED_state = -1
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(3092)
                    .Button18.Enabled = True
                    Dim par5 As String = Info_NET(matr, IndirizzoSetup).InstrType & "_" & Info_NET(matr, IndirizzoSetup).MacAddress
                    Info_Activity.dateActivity = Now()
                    Info_Activity.category = .Label5.Text
                    Info_Activity.remark = par5
                    Dim par3 As String = ""
                    Dim par4 As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, par3, par4)

            End Select
        End With
    End Sub

End Class
