' Steps a small state machine forward by one step on each call, to send a measurement
' configuration to the instrument selected by matr and IndirizzoSetup and to record the outcome.
' The shared flag fg_req_ED_ch3_meas picks the step, cntTimeOut counts the calls spent waiting for
' a reply, and SetED_state gets 54 once the sequence has ended. Commands are never written to a
' port here; they are appended as text lines to ListBox_SerCmd, each prefixed with the instrument
' address padded to three digits. The instrument model picks one of three branches. Two model
' groups build a short or a full scaled "CT" command from the FormImposta_ED controls and, for
' type 29, add a second "ci" exchange; every other model sends only the short form. Each request
' and each ending writes a status text to Label5 and an audit-trail row through
' AuditTrail.AddTo_AuditTrail_MySQL.
Imports System.ComponentModel
Imports System.Text
Imports System.Threading

Imports MySql.Data.MySqlClient

Imports HD35AP_S.Costanti
Imports HD35AP_S.StringheComandi
Imports HD35AP_S.Strutture
Imports HD35AP_S.Dizionario
Imports HD35AP_S.Utility
Imports HD35AP_S.Log
Imports HD35AP_S.mtd_SQL
Imports System.Drawing

Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

#Region "Setup"

    ''' <summary>
    ''' Runs exactly one step per call and then returns, so all waiting is measured in calls through
    ''' cntTimeOut. The branch is chosen again on every call from Info_NET(matr,
    ''' IndirizzoSetup).InstrModel, so matr and IndirizzoSetup must keep pointing at the same
    ''' instrument for the whole sequence. If they change, later steps run under another branch's
    ''' states and texts.
    ''' </summary>
    Private Sub setED_ch3_meas()
        ' This value is written into SetED_state on every ending path: success, either failure
        ' text, and every later call while the flag rests at -1.
        Dim valore_req As Integer = 54
        ' First model group. It sends either a full channel configuration, read from the
        ' Cb_anx_4_* and N_an_4_* controls, or the short form, and it adds the "ci" exchange when
        ' the type is 29.
        If Info_NET(matr, IndirizzoSetup).InstrModel = "HD50GH" Or Info_NET(matr, IndirizzoSetup).InstrModel = "HD35EDMT" Or Info_NET(matr, IndirizzoSetup).InstrModel = "HD35EDLMT" Or Info_NET(matr, IndirizzoSetup).InstrModel = "HD33MT" Or Info_NET(matr, IndirizzoSetup).InstrModel = "HD33LMT" Or Info_NET(matr, IndirizzoSetup).InstrModel = "HD33MT4b" Or Info_NET(matr, IndirizzoSetup).InstrModel = "HD33LMT4b" Then
            With FormImposta_ED
                ' Inside this method the flag only moves 0→1, 1→0 on timeout, 2→4 or 2→-1, 4→2 on
                ' timeout, and 3, 5 or 6→-1. The method never sets the flag to 3, 5 or 6, and
                ' never moves it from 1 to 2, so those values must reach the shared flag from
                ' outside.
                Select Case fg_req_ED_ch3_meas
                    ' While the flag stays at -1, each call only reasserts the end value and
                    ' leaves everything else, including the queue and the counter, untouched.
                    Case -1
                        '''''EXIT
                        SetED_state = valore_req
                        Exit Sub
                    Case 0
                        ' The flag is advanced before the command is queued, so the next call
                        ' starts waiting in state 1 instead of building and queuing a second CT
                        ' line.
                        fg_req_ED_ch3_meas = 1
                        ' This gives 300 calls of budget. State 1 takes one off per call and
                        ' requeues when the count reaches 1, which happens after 299 calls spent
                        ' in state 1.
                        cntTimeOut = 300
                        'REQUEST
                        Dim strID As String = "3"
                        Dim strTYPE As String = "0"
                        Dim msg_A As String

                        ' The type code is the position of the combo's text in
                        ' StringaMisura_ED_analogico_chx4, not the combo's SelectedIndex. If the
                        ' text matches no entry, strTYPE stays "0" and the short form goes out
                        ' with type 0.
                        For i = 0 To StringaMisura_ED_analogico_chx4.Length - 1
                            If FormImposta_ED.Cb_anx_4_type.Text = StringaMisura_ED_analogico_chx4(i) Then
                                strTYPE = i.ToString
                                Exit For
                            End If
                        Next
                        Dim str_REQ As String
                        str_REQ = ""
                        ' Type 29 sends only the ID and the type. Its other settings travel in the
                        ' separate "ci" command queued from state 2.
                        If CInt(strTYPE) = 29 Then
                            ' Short form: the ID and type followed by six empty fields, for
                            ' example "3;29;;;;;;". This keeps the eight semicolon-separated
                            ' positions of the full form.
                            str_REQ = strID & ";" & strTYPE & ";;;;;;"
                        ElseIf ((CInt(strTYPE) >= 20 And CInt(strTYPE) < 26) Or CInt(strTYPE) = 28 Or CInt(strTYPE) = 31 Or CInt(strTYPE) = 32) Then
                            Dim strUM As String
                            ' SelectedItem is read without a check, so a unit must be selected in
                            ' Cb_anx_4_um before one of these types is sent.
                            strUM = .Cb_anx_4_um.SelectedItem.ToString

                            'GET value into the Combo
                            Dim index As Integer = 0
                            ' The unit is sent as its index in unitMeas, found by matching text
                            ' over the first unitMeas_Length entries. A text that matches nothing
                            ' leaves the index at 0, which is the same as the first unit.
                            For i = 0 To unitMeas_Length - 1
                                If strUM = unitMeas(i) Then
                                    index = i
                                    Exit For
                                End If
                            Next
                            Dim strUM_Index As String = index.ToString
                            ' The resolution goes out as the combo's SelectedIndex and also sets
                            ' the y multiplier below. With nothing selected this is "-1".
                            Dim strRES As String = .Cb_anx_4_res.SelectedIndex.ToString
                            Dim strX1 As String
                            Dim strX2 As String
                            Dim temp As Decimal
                            ' Each type has its own x scale so the x values can travel as
                            ' integers: type 28 is multiplied by 1000, type 20 by 10000, types 21,
                            ' 22, 31 and 32 by 100, and types 23 to 25 are not scaled. Example for
                            ' type 20: x1 = 0.0042 becomes 42. Convert.ToInt32 on a Decimal rounds
                            ' to the nearest integer with ties going to the even neighbour, and
                            ' throws OverflowException beyond the Int32 range.
                            Select Case CInt(strTYPE)
                                Case 28
                                    temp = .N_an_4_x1.Value * 1000
                                    strX1 = System.Convert.ToInt32(temp).ToString
                                    temp = .N_an_4_x2.Value * 1000
                                    strX2 = System.Convert.ToInt32(temp).ToString
                                Case 20
                                    temp = .N_an_4_x1.Value * 10000
                                    strX1 = System.Convert.ToInt32(temp).ToString
                                    temp = .N_an_4_x2.Value * 10000
                                    strX2 = System.Convert.ToInt32(temp).ToString
                                Case 21, 31, 32
                                    temp = .N_an_4_x1.Value * 100
                                    strX1 = System.Convert.ToInt32(temp).ToString
                                    temp = .N_an_4_x2.Value * 100
                                    strX2 = System.Convert.ToInt32(temp).ToString
                                Case 22
                                    temp = .N_an_4_x1.Value * 100
                                    strX1 = System.Convert.ToInt32(temp).ToString
                                    temp = .N_an_4_x2.Value * 100
                                    strX2 = System.Convert.ToInt32(temp).ToString
                                Case 23
                                    temp = .N_an_4_x1.Value
                                    strX1 = System.Convert.ToInt32(temp).ToString
                                    temp = .N_an_4_x2.Value
                                    strX2 = System.Convert.ToInt32(temp).ToString
                                Case 24
                                    temp = .N_an_4_x1.Value
                                    strX1 = System.Convert.ToInt32(temp).ToString
                                    temp = .N_an_4_x2.Value
                                    strX2 = System.Convert.ToInt32(temp).ToString
                                Case 25
                                    temp = .N_an_4_x1.Value
                                    strX1 = System.Convert.ToInt32(temp).ToString
                                    temp = .N_an_4_x2.Value
                                    strX2 = System.Convert.ToInt32(temp).ToString
                                Case Else
                                    strX1 = 1
                                    strX2 = 1
                            End Select
                            ' y values are scaled by ten to the power of the resolution index.
                            ' Index 2 gives molt 100, so y1 = 12.34 is sent as 1234. strRES is a
                            ' String tested against Integer cases, so it is converted to a number
                            ' for the match, and any index outside 0 to 4 (including -1) leaves
                            ' molt at 1.
                            Dim molt As Integer = 1
                            Select Case strRES
                                Case 0
                                    molt = 1
                                Case 1
                                    molt = 10
                                Case 2
                                    molt = 100
                                Case 3
                                    molt = 1000
                                Case 4
                                    molt = 10000
                            End Select
                            Dim strY1 As String
                            Dim strY2 As String
                            ' The y values use the resolution multiplier, not the per-type x
                            ' scale, so the two axes of one command can be at different scales.
                            strY1 = System.Convert.ToInt32(.N_an_4_y1.Value * molt).ToString
                            strY2 = System.Convert.ToInt32(.N_an_4_y2.Value * molt).ToString
                            ' Full form, eight fields: ID;type;unit;resolution;x1;y1;x2;y2.
                            ' Example for type 22 with resolution index 2, x1 1.5, y1 12.34, x2 20
                            ' and y2 56.78: "3;22;4;2;150;1234;2000;5678" when the unit index is
                            ' 4.
                            str_REQ = strID & ";" & strTYPE & ";" & strUM_Index & ";" & strRES & ";" & strX1 & ";" & strY1 & ";" & strX2 & ";" & strY2
                        Else
                            ' Every other type, including 0 from a failed lookup, is sent in the
                            ' short form.
                            str_REQ = strID & ";" & strTYPE & ";;;;;;"
                        End If

                        ' The status text is set first because the same text becomes the
                        ' audit-trail category a few lines below.
                        .Label5.Text = StringaTesto(3287)
                        ' The command is queued as a text line: the address is padded to three
                        ' digits and "CT;" is placed before the payload. For example,
                        ' IndirizzoSetup 5 with type 29 gives "<005>CT;3;29;;;;;;".
                        ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">CT;" & str_REQ)
                        'LOG
                        str_REQ = Info_NET(matr, IndirizzoSetup).InstrType & "_" & Info_NET(matr, IndirizzoSetup).MacAddress
                        ' Info_Activity is shared, so its date, category and remark are
                        ' overwritten just before the call. Its computer field and Info_USER.login
                        ' are not set in this method.
                        Info_Activity.dateActivity = Now
                        Info_Activity.category = .Label5.Text
                        Info_Activity.remark = str_REQ
                        msg_A = ""
                        Dim msg_B As String = ""
                        ' msg_A and msg_B go in as empty strings, and neither is read after the
                        ' call.
                        AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, msg_A, msg_B)
                    ' Waiting for the reply to CT. The count drops by one per call but never below
                    ' 0.
                    Case 1
                        'TIMEOUT
                        If cntTimeOut > 0 Then
                            cntTimeOut -= 1
                        End If
                        ' At 1 the flag goes back to 0, so the next call rebuilds the command from
                        ' the controls' current values, queues it again and re-arms 300. This
                        ' method sets no limit on the number of retries.
                        If cntTimeOut = 1 Then
                            fg_req_ED_ch3_meas = 0
                        End If
                    ' Reply to CT has arrived. The type is looked up again from the combo text, so
                    ' the choice follows what the combo shows now, not what was sent.
                    Case 2
                        'RESPONSE
                        Dim strID As String = "3"
                        Dim strTYPE As String = "0"

                        For i = 0 To StringaMisura_ED_analogico_chx4.Length - 1
                            If FormImposta_ED.Cb_anx_4_type.Text = StringaMisura_ED_analogico_chx4(i) Then
                                strTYPE = i.ToString
                                Exit For
                            End If
                        Next
                        ' Type 29 needs a second exchange. The flag moves to 4 and a "ci" line is
                        ' queued holding "1" if RadioButton23 is checked or "0" if not, then
                        ' NumericUpDown5's value as text, for example "<005>ci;1;5".
                        If CInt(strTYPE) = 29 Then
                            fg_req_ED_ch3_meas = 4
                            'RESPONSE
                            Dim strC_I As String
                            Dim strN_I As String
                            strC_I = "0"
                            If .RadioButton23.Checked Then strC_I = "1"
                            strN_I = .NumericUpDown5.Value.ToString
                            ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">ci;" & strC_I & ";" & strN_I)
                        Else
                            ' Any other type ends the sequence here. It shows the 3288 text,
                            ' writes an audit row and resets the count to 300.
                            fg_req_ED_ch3_meas = -1
                            'EXIT
                            SetED_state = valore_req
                            'TIMEOUT
                            cntTimeOut = 300
                            .Label5.Text = StringaTesto(3288)
                            'LOG
                            Dim str_REQ As String = Info_NET(matr, IndirizzoSetup).InstrType & "_" & Info_NET(matr, IndirizzoSetup).MacAddress
                            Info_Activity.dateActivity = Now
                            Info_Activity.category = .Label5.Text
                            Info_Activity.remark = str_REQ
                            Dim msg_A As String = ""
                            Dim msg_B As String = ""
                            AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, msg_A, msg_B)
                        End If
                    ' Ending reached only when the flag is set to 3 from outside. It differs from
                    ' the state-2 ending only in using the 3289 text.
                    Case 3
                        fg_req_ED_ch3_meas = -1
                        'EXIT
                        SetED_state = valore_req
                        'TIMEOUT
                        cntTimeOut = 300
                        .Label5.Text = StringaTesto(3289)
                        'LOG
                        Dim str_REQ As String = Info_NET(matr, IndirizzoSetup).InstrType & "_" & Info_NET(matr, IndirizzoSetup).MacAddress
                        Info_Activity.dateActivity = Now
                        Info_Activity.category = .Label5.Text
                        Info_Activity.remark = str_REQ
                        Dim msg_A As String = ""
                        Dim msg_B As String = ""
                        AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, msg_A, msg_B)
                    ' Waiting for the reply to "ci". When the count reaches 1 the flag returns to
                    ' 2, which queues the "ci" line again without resending CT. If the combo no
                    ' longer shows type 29 by then, state 2 ends the sequence instead.
                    Case 4
                        If cntTimeOut > 0 Then
                            cntTimeOut -= 1
                        End If
                        If cntTimeOut = 1 Then
                            fg_req_ED_ch3_meas = 2
                        End If
                    ' Ending for the type-29 path with the 3288 text, the same text state 2 uses
                    ' for the other types.
                    Case 5
                        fg_req_ED_ch3_meas = -1
                        'EXIT
                        SetED_state = valore_req
                        'TIMEOUT
                        cntTimeOut = 300
                        .Label5.Text = StringaTesto(3288)
                        'LOG
                        Dim str_REQ As String = Info_NET(matr, IndirizzoSetup).InstrType & "_" & Info_NET(matr, IndirizzoSetup).MacAddress
                        Info_Activity.dateActivity = Now
                        Info_Activity.category = .Label5.Text
                        Info_Activity.remark = str_REQ
                        Dim msg_A As String = ""
                        Dim msg_B As String = ""
                        AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, msg_A, msg_B)
                    ' Ending with the 3289 text, matching state 3.
                    Case 6
                        fg_req_ED_ch3_meas = -1
                        'EXIT
                        SetED_state = valore_req
                        'TIMEOUT
                        cntTimeOut = 300
                        .Label5.Text = StringaTesto(3289)
                        'LOG
                        Dim str_REQ As String = Info_NET(matr, IndirizzoSetup).InstrType & "_" & Info_NET(matr, IndirizzoSetup).MacAddress
                        Info_Activity.dateActivity = Now
                        Info_Activity.category = .Label5.Text
                        Info_Activity.remark = str_REQ
                        Dim msg_A As String = ""
                        Dim msg_B As String = ""
                        AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, msg_A, msg_B)
                End Select
            End With
        ElseIf Info_NET(matr, IndirizzoSetup).InstrModel = "HD35EDWHE" Or Info_NET(matr, IndirizzoSetup).InstrModel = "HD35EDLWHE" Or Info_NET(matr, IndirizzoSetup).InstrModel = "HD35EDLWH" Or Info_NET(matr, IndirizzoSetup).InstrModel = "HD35EDWH" Or Info_NET(matr, IndirizzoSetup).InstrModel = "LR35WH" Or Info_NET(matr, IndirizzoSetup).InstrModel = "LR35LWH" Or Info_NET(matr, IndirizzoSetup).InstrModel = "LR35WHE" Or Info_NET(matr, IndirizzoSetup).InstrModel = "LR35LWHE" Then
            With FormImposta_ED
                ' The same state values and moves as in the first group apply. Here too the moves
                ' into 2, 3, 5 and 6 are not made by this method.
                Select Case fg_req_ED_ch3_meas
                    Case -1
                        '''''EXIT
                        SetED_state = valore_req
                        Exit Sub
                    Case 0
                        fg_req_ED_ch3_meas = 1
                        cntTimeOut = 300
                        'REQUEST
                        Dim strID As String = "3"
                        Dim strTYPE As String = "0"
                        Dim msg_A As String

                        ' The type is again found by matching Cb_anx_4_type's text. An unmatched
                        ' text leaves type 0 and the short form.
                        For i = 0 To StringaMisura_ED_analogico_chx4.Length - 1
                            If FormImposta_ED.Cb_anx_4_type.Text = StringaMisura_ED_analogico_chx4(i) Then
                                strTYPE = i.ToString
                                Exit For
                            End If
                        Next
                        Dim str_REQ As String
                        str_REQ = ""
                        If CInt(strTYPE) = 29 Then
                            str_REQ = strID & ";" & strTYPE & ";;;;;;"
                        ElseIf ((CInt(strTYPE) >= 20 And CInt(strTYPE) < 26) Or CInt(strTYPE) = 28 Or CInt(strTYPE) = 31 Or CInt(strTYPE) = 32) Then
                            Dim strUM As String
                            strUM = .Cb_anx_4_um.SelectedItem.ToString

                            'GET value into the Combo
                            Dim index As Integer = 0
                            For i = 0 To unitMeas_Length - 1
                                If strUM = unitMeas(i) Then
                                    index = i
                                    Exit For
                                End If
                            Next
                            Dim strUM_Index As String = index.ToString
                            Dim strRES As String = .Cb_anx_4_res.SelectedIndex.ToString
                            Dim strX1 As String
                            Dim strX2 As String
                            Dim temp As Decimal
                            ' The x scale follows the type exactly as in the first group. For type
                            ' 28, x1 = 2.5 is sent as 2500.
                            Select Case CInt(strTYPE)
                                Case 28
                                    temp = .N_an_4_x1.Value * 1000
                                    strX1 = System.Convert.ToInt32(temp).ToString
                                    temp = .N_an_4_x2.Value * 1000
                                    strX2 = System.Convert.ToInt32(temp).ToString
                                Case 20
                                    temp = .N_an_4_x1.Value * 10000
                                    strX1 = System.Convert.ToInt32(temp).ToString
                                    temp = .N_an_4_x2.Value * 10000
                                    strX2 = System.Convert.ToInt32(temp).ToString
                                Case 21, 31, 32
                                    temp = .N_an_4_x1.Value * 100
                                    strX1 = System.Convert.ToInt32(temp).ToString
                                    temp = .N_an_4_x2.Value * 100
                                    strX2 = System.Convert.ToInt32(temp).ToString
                                Case 22
                                    temp = .N_an_4_x1.Value * 100
                                    strX1 = System.Convert.ToInt32(temp).ToString
                                    temp = .N_an_4_x2.Value * 100
                                    strX2 = System.Convert.ToInt32(temp).ToString
                                Case 23
                                    temp = .N_an_4_x1.Value
                                    strX1 = System.Convert.ToInt32(temp).ToString
                                    temp = .N_an_4_x2.Value
                                    strX2 = System.Convert.ToInt32(temp).ToString
                                Case 24
                                    temp = .N_an_4_x1.Value
                                    strX1 = System.Convert.ToInt32(temp).ToString
                                    temp = .N_an_4_x2.Value
                                    strX2 = System.Convert.ToInt32(temp).ToString
                                Case 25
                                    temp = .N_an_4_x1.Value
                                    strX1 = System.Convert.ToInt32(temp).ToString
                                    temp = .N_an_4_x2.Value
                                    strX2 = System.Convert.ToInt32(temp).ToString
                                Case Else
                                    strX1 = 1
                                    strX2 = 1
                            End Select
                            Dim molt As Integer = 1
                            ' Resolution index 4 gives molt 10000, so y2 = 0.1234 is sent as 1234.
                            Select Case strRES
                                Case 0
                                    molt = 1
                                Case 1
                                    molt = 10
                                Case 2
                                    molt = 100
                                Case 3
                                    molt = 1000
                                Case 4
                                    molt = 10000
                            End Select
                            Dim strY1 As String
                            Dim strY2 As String
                            strY1 = System.Convert.ToInt32(.N_an_4_y1.Value * molt).ToString
                            strY2 = System.Convert.ToInt32(.N_an_4_y2.Value * molt).ToString
                            str_REQ = strID & ";" & strTYPE & ";" & strUM_Index & ";" & strRES & ";" & strX1 & ";" & strY1 & ";" & strX2 & ";" & strY2
                        Else
                            str_REQ = strID & ";" & strTYPE & ";;;;;;"
                        End If

                        .Label5.Text = StringaTesto(3287)
                        ' The line is queued with the three-digit address and "CT;", after Label5
                        ' shows the 3287 text that the audit row below uses as its category.
                        ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">CT;" & str_REQ)
                        'LOG
                        str_REQ = Info_NET(matr, IndirizzoSetup).InstrType & "_" & Info_NET(matr, IndirizzoSetup).MacAddress
                        Info_Activity.dateActivity = Now
                        Info_Activity.category = .Label5.Text
                        Info_Activity.remark = str_REQ
                        msg_A = ""
                        Dim msg_B As String = ""
                        AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, msg_A, msg_B)
                    ' The CT wait counts down one per call. When the count reaches 1, the flag
                    ' returns to 0 and the command is rebuilt and queued again.
                    Case 1
                        'TIMEOUT
                        If cntTimeOut > 0 Then
                            cntTimeOut -= 1
                        End If
                        If cntTimeOut = 1 Then
                            fg_req_ED_ch3_meas = 0
                        End If
                    ' The CT reply is handled by rechecking the combo's current type.
                    Case 2
                        'RESPONSE
                        Dim strID As String = "3"
                        Dim strTYPE As String = "0"

                        For i = 0 To StringaMisura_ED_analogico_chx4.Length - 1
                            If FormImposta_ED.Cb_anx_4_type.Text = StringaMisura_ED_analogico_chx4(i) Then
                                strTYPE = i.ToString
                                Exit For
                            End If
                        Next
                        If CInt(strTYPE) = 29 Then
                            ' The flag moves to 4 while the "ci" line, with the RadioButton23 flag
                            ' and the NumericUpDown5 value, is queued for type 29.
                            fg_req_ED_ch3_meas = 4
                            'RESPONSE
                            Dim strC_I As String
                            Dim strN_I As String
                            strC_I = "0"
                            If .RadioButton23.Checked Then strC_I = "1"
                            strN_I = .NumericUpDown5.Value.ToString
                            ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">ci;" & strC_I & ";" & strN_I)
                        Else
                            ' A CT reply for any type other than 29 ends the sequence with the
                            ' 3288 text.
                            fg_req_ED_ch3_meas = -1
                            'EXIT
                            SetED_state = valore_req
                            'TIMEOUT
                            cntTimeOut = 300
                            .Label5.Text = StringaTesto(3288)
                            'LOG
                            Dim str_REQ As String = Info_NET(matr, IndirizzoSetup).InstrType & "_" & Info_NET(matr, IndirizzoSetup).MacAddress
                            Info_Activity.dateActivity = Now
                            Info_Activity.category = .Label5.Text
                            Info_Activity.remark = str_REQ
                            Dim msg_A As String = ""
                            Dim msg_B As String = ""
                            AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, msg_A, msg_B)
                        End If
                    Case 3
                        fg_req_ED_ch3_meas = -1
                        'EXIT
                        SetED_state = valore_req
                        'TIMEOUT
                        cntTimeOut = 300
                        .Label5.Text = StringaTesto(3289)
                        'LOG
                        Dim str_REQ As String = Info_NET(matr, IndirizzoSetup).InstrType & "_" & Info_NET(matr, IndirizzoSetup).MacAddress
                        Info_Activity.dateActivity = Now
                        Info_Activity.category = .Label5.Text
                        Info_Activity.remark = str_REQ
                        Dim msg_A As String = ""
                        Dim msg_B As String = ""
                        AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, msg_A, msg_B)
                    ' The ci wait times out back to state 2, which requeues "ci".
                    Case 4
                        If cntTimeOut > 0 Then
                            cntTimeOut -= 1
                        End If
                        If cntTimeOut = 1 Then
                            fg_req_ED_ch3_meas = 2
                        End If
                    ' States 5 and 6 close the sequence with the 3288 and 3289 texts, in the same
                    ' way as in the first group.
                    Case 5
                        fg_req_ED_ch3_meas = -1
                        'EXIT
                        SetED_state = valore_req
                        'TIMEOUT
                        cntTimeOut = 300
                        .Label5.Text = StringaTesto(3288)
                        'LOG
                        Dim str_REQ As String = Info_NET(matr, IndirizzoSetup).InstrType & "_" & Info_NET(matr, IndirizzoSetup).MacAddress
                        Info_Activity.dateActivity = Now
                        Info_Activity.category = .Label5.Text
                        Info_Activity.remark = str_REQ
                        Dim msg_A As String = ""
                        Dim msg_B As String = ""
                        AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, msg_A, msg_B)
                    Case 6
                        fg_req_ED_ch3_meas = -1
                        'EXIT
                        SetED_state = valore_req
                        'TIMEOUT
                        cntTimeOut = 300
                        .Label5.Text = StringaTesto(3289)
                        'LOG
                        Dim str_REQ As String = Info_NET(matr, IndirizzoSetup).InstrType & "_" & Info_NET(matr, IndirizzoSetup).MacAddress
                        Info_Activity.dateActivity = Now
                        Info_Activity.category = .Label5.Text
                        Info_Activity.remark = str_REQ
                        Dim msg_A As String = ""
                        Dim msg_B As String = ""
                        AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, msg_A, msg_B)
                End Select
            End With
        Else
            ' All remaining models. Only the type is sent, read from Cb_an_4_type rather than
            ' Cb_anx_4_type, with the texts 3246 to 3248 and no "ci" step. Flag values 4, 5 and 6
            ' match no case here, so a call in those states changes nothing.
            With FormImposta_ED
                Select Case fg_req_ED_ch3_meas
                    Case -1
                        '''''EXIT
                        SetED_state = valore_req
                        Exit Sub
                    Case 0
                        fg_req_ED_ch3_meas = 1
                        cntTimeOut = 300
                        'REQUEST
                        Dim strID As String = "3"
                        Dim strTYPE As String = "0"

                        For i = 0 To StringaMisura_ED_analogico_chx4.Length - 1
                            ' Same lookup table as the other groups, but a different combo. An
                            ' unmatched text still gives type 0.
                            If FormImposta_ED.Cb_an_4_type.Text = StringaMisura_ED_analogico_chx4(i) Then
                                strTYPE = i.ToString
                                Exit For
                            End If
                        Next
                        Dim str_REQ As String
                        str_REQ = ""
                        ' Always the short form whatever the type, for example "3;7;;;;;;", so no
                        ' unit, resolution or scaling is sent for these models.
                        str_REQ = strID & ";" & strTYPE & ";;;;;;"

                        ' These models use texts 3246, 3247 and 3248 where the other groups use
                        ' 3287, 3288 and 3289.
                        .Label5.Text = StringaTesto(3246)
                        ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">CT;" & str_REQ)
                        'LOG
                        str_REQ = Info_NET(matr, IndirizzoSetup).InstrType & "_" & Info_NET(matr, IndirizzoSetup).MacAddress
                        Info_Activity.dateActivity = Now
                        Info_Activity.category = .Label5.Text
                        Info_Activity.remark = str_REQ
                        Dim msg_A As String = ""
                        Dim msg_B As String = ""
                        AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, msg_A, msg_B)
                    ' The same timeout rule applies: at a count of 1 the flag returns to 0 and CT
                    ' is queued again.
                    Case 1
                        'TIMEOUT
                        If cntTimeOut > 0 Then
                            cntTimeOut -= 1
                        End If
                        If cntTimeOut = 1 Then
                            fg_req_ED_ch3_meas = 0
                        End If
                    ' Any reply ends the sequence at once with the 3247 text, since there is no
                    ' second exchange for these models.
                    Case 2
                        'RESPONSE
                        fg_req_ED_ch3_meas = -1
                        'EXIT
                        SetED_state = valore_req
                        'TIMEOUT
                        cntTimeOut = 300
                        .Label5.Text = StringaTesto(3247)
                        'LOG
                        Dim str_REQ As String = Info_NET(matr, IndirizzoSetup).InstrType & "_" & Info_NET(matr, IndirizzoSetup).MacAddress
                        Info_Activity.dateActivity = Now
                        Info_Activity.category = .Label5.Text
                        Info_Activity.remark = str_REQ
                        Dim msg_A As String = ""
                        Dim msg_B As String = ""
                        AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, msg_A, msg_B)
                    ' Ending with the 3248 text. This method never sets the flag to 3 itself.
                    Case 3
                        fg_req_ED_ch3_meas = -1
                        'EXIT
                        SetED_state = valore_req
                        'TIMEOUT
                        cntTimeOut = 300
                        .Label5.Text = StringaTesto(3248)
                        'LOG
                        Dim str_REQ As String = Info_NET(matr, IndirizzoSetup).InstrType & "_" & Info_NET(matr, IndirizzoSetup).MacAddress
                        Info_Activity.dateActivity = Now
                        Info_Activity.category = .Label5.Text
                        Info_Activity.remark = str_REQ
                        Dim msg_A As String = ""
                        Dim msg_B As String = ""
                        AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, msg_A, msg_B)
                End Select
            End With
        End If
    End Sub

#End Region

End Class
