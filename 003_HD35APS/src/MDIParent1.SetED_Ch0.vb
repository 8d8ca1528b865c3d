' Builds and tracks instrument commands for analog channel 0 inside the main MDI form, as three
' polled state machines that share the fields SetED_state and cntTimeOut. Each method switches on
' its own request flag: -1 hands SetED_state a fixed value, 0 appends a command line to
' ListBox_SerCmd and moves to 1, 1 counts down cntTimeOut and falls back to 0 to resend, and 2 or
' 3 take a positive or negative reply. The measure method reads its parameters from
' FormImposta_ED, and the two offset methods send fixed CZ commands. Every send and every reply
' writes a line to the audit trail through AddTo_AuditTrail_MySQL.
Partial Public Class MDIParent1
    Inherits Form

    ''' <summary>
    ''' Sends the channel 0 acquisition setup as a CT command, with fields taken from the
    ''' FormImposta_ED controls. It must be called repeatedly while fg_req_ED_ch0_meas moves through
    ''' its states, because a single call only handles the current state.
    ''' </summary>
    Private Sub setED_ch0_meas()
        '   Comprende i comandi di SET (CT;xxxx) per l'acquisizione e le richieste di RD (CW;xxx) per la lettura delle informazioni da visualizzare 
        '   Attenzione: il dato passato al PRG-ED è codificato secondo la logica interna del PRG-ED
        Dim new_SetED_state As Integer
        ' 45 is the value written to SetED_state when this step is idle or finished, including
        ' after a negative reply, so a later step runs either way.
        new_SetED_state = 45
        ' Instruments whose InstrModel matches one of these strings read their setup from the
        ' Cb_anx_1_* and N_an_1_* controls and also accept input types 28, 31 and 32. Every other
        ' model goes to the Else branch, which reads the Cb_an_1_* and Tb_an_1_* controls.
        If (Info_NET(matr, CInt(IndirizzoSetup)).InstrModel = "HD50GH" Or Info_NET(matr, CInt(IndirizzoSetup)).InstrModel = "HD35EDWHE" Or Info_NET(matr, CInt(IndirizzoSetup)).InstrModel = "HD35EDLWHE" Or Info_NET(matr, CInt(IndirizzoSetup)).InstrModel = "HD35EDLWH" Or
            Info_NET(matr, CInt(IndirizzoSetup)).InstrModel = "HD35EDLMT" Or Info_NET(matr, CInt(IndirizzoSetup)).InstrModel = "HD35EDMT" Or Info_NET(matr, CInt(IndirizzoSetup)).InstrModel = "HD35EDWH" Or Info_NET(matr, CInt(IndirizzoSetup)).InstrModel = "HD33MT" Or
            Info_NET(matr, CInt(IndirizzoSetup)).InstrModel = "HD33LMT" Or Info_NET(matr, CInt(IndirizzoSetup)).InstrModel = "HD33MT4b" Or Info_NET(matr, CInt(IndirizzoSetup)).InstrModel = "HD33LMT4b" Or Info_NET(matr, CInt(IndirizzoSetup)).InstrModel = "LR35WHE" Or
            Info_NET(matr, CInt(IndirizzoSetup)).InstrModel = "LR35LWHE" Or Info_NET(matr, CInt(IndirizzoSetup)).InstrModel = "LR35WH" Or Info_NET(matr, CInt(IndirizzoSetup)).InstrModel = "LR35LWH") Then
            ' Flag values: -1 idle, 0 send request, 1 waiting for reply, 2 positive reply, 3
            ' negative reply.
            Select Case fg_req_ED_ch0_meas
                Case -1   'NOP
                    SetED_state = new_SetED_state
                Case 0
                    ' Moving to 1 before the command is built means the next call waits for a
                    ' reply and does not send the same command again.
                    fg_req_ED_ch0_meas = 1
                    cntTimeOut = 300
                    Dim cmd_number, AnalogInput_Type_number, new_string As String
                    cmd_number = "0"
                    AnalogInput_Type_number = "0"
                    ' The input type is sent as the position of the combo text in
                    ' StringaMisura_ED_analogico_chx4. If no entry matches, the type stays "0", so
                    ' the short command form from the Else branch is sent.
                    For k = 0 To StringaMisura_ED_analogico_chx4.Length - 1
                        If (FormImposta_ED.Cb_anx_1_type.Text = StringaMisura_ED_analogico_chx4(k)) Then
                            AnalogInput_Type_number = k.ToString
                            Exit For
                        End If
                    Next
                    new_string = ""
                    ' Only these type indexes carry unit, resolution and scale fields. For
                    ' example, type 26 gets the short form "0;26;;;;;;".
                    If (CInt(AnalogInput_Type_number) >= 20 And CInt(AnalogInput_Type_number) < 26) Or CInt(AnalogInput_Type_number) = 28 Or CInt(AnalogInput_Type_number) = 31 Or CInt(AnalogInput_Type_number) = 32 Then
                        Dim XX As Integer
                        Dim Analogue_sel_unit, unit_index, AnalogInput_Type_res_index, Analogue_x1, Analogue_x2, Analogue_y1, Analogue_y2 As String
                        Dim value_x As Decimal
                        Dim dec_value As Integer
                        ' SelectedItem must not be Nothing here, because ToString is called on it.
                        Analogue_sel_unit = FormImposta_ED.Cb_anx_1_um.SelectedItem.ToString
                        XX = 0
                        ' The unit is sent as its index in unitMeas. If the text is not found, XX
                        ' stays 0 and unit index 0 is sent.
                        For j = 0 To unitMeas_Length - 1
                            If (Analogue_sel_unit = unitMeas(j)) Then
                                XX = j
                                Exit For
                            End If
                        Next
                        unit_index = XX.ToString
                        ' The SelectedIndex is sent as is. When nothing is selected it is -1,
                        ' which none of the resolution cases below match, so dec_value stays 1.
                        AnalogInput_Type_res_index = FormImposta_ED.Cb_anx_1_res.SelectedIndex.ToString
                        ' Input-scale limits go out as integers with a fixed implied decimal scale
                        ' for each type. Convert.ToInt32 on a Decimal rounds to the nearest
                        ' integer, and exact halves go to the even neighbour.
                        Select Case CInt(AnalogInput_Type_number)
                            Case 28
                                ' Type 28 uses three implied decimals, so an x1 of 4.5 is sent as
                                ' 4500.
                                value_x = FormImposta_ED.N_an_1_x1.Value * 1000
                                Analogue_x1 = Convert.ToInt32(value_x).ToString
                                value_x = FormImposta_ED.N_an_1_x2.Value * 1000
                                Analogue_x2 = Convert.ToInt32(value_x).ToString
                            Case 20
                                ' Type 20 uses four implied decimals, so an x1 of 0.25 is sent as
                                ' 2500.
                                value_x = FormImposta_ED.N_an_1_x1.Value * 10000
                                Analogue_x1 = Convert.ToInt32(value_x).ToString
                                value_x = FormImposta_ED.N_an_1_x2.Value * 10000
                                Analogue_x2 = Convert.ToInt32(value_x).ToString
                            Case 21, 31, 32
                                ' Two implied decimals, so an x1 of 12.34 is sent as 1234.
                                value_x = FormImposta_ED.N_an_1_x1.Value * 100
                                Analogue_x1 = Convert.ToInt32(value_x).ToString
                                value_x = FormImposta_ED.N_an_1_x2.Value * 100
                                Analogue_x2 = Convert.ToInt32(value_x).ToString
                            Case 22
                                'Top di scala = 10.00 bottom 0.00
                                value_x = FormImposta_ED.N_an_1_x1.Value * 100
                                Analogue_x1 = Convert.ToInt32(value_x).ToString
                                value_x = FormImposta_ED.N_an_1_x2.Value * 100
                                Analogue_x2 = Convert.ToInt32(value_x).ToString
                            Case 23
                                'Top di scala = 100.0 bottom 0.0
                                value_x = FormImposta_ED.N_an_1_x1.Value
                                Analogue_x1 = Convert.ToInt32(value_x).ToString
                                value_x = FormImposta_ED.N_an_1_x2.Value
                                Analogue_x2 = Convert.ToInt32(value_x).ToString
                            Case 24
                                'Top di scala = 1000.0 bottom 0.0
                                value_x = FormImposta_ED.N_an_1_x1.Value
                                Analogue_x1 = Convert.ToInt32(value_x).ToString
                                value_x = FormImposta_ED.N_an_1_x2.Value
                                Analogue_x2 = Convert.ToInt32(value_x).ToString
                            Case 25
                                'Top di scala = 10000.0 bottom 0.0
                                value_x = FormImposta_ED.N_an_1_x1.Value
                                Analogue_x1 = Convert.ToInt32(value_x).ToString
                                value_x = FormImposta_ED.N_an_1_x2.Value
                                Analogue_x2 = Convert.ToInt32(value_x).ToString
                            Case Else
                                ' The integer 1 is converted to the string "1" for both limits.
                                Analogue_x1 = 1
                                Analogue_x2 = 1
                        End Select
                        dec_value = 1
                        ' The resolution index sets how many decimals the output limits keep.
                        ' Index 0 to 4 maps to a multiplier of 1 to 10000, and any other index
                        ' leaves it at 1.
                        Select Case AnalogInput_Type_res_index
                            Case 0
                                dec_value = 1
                            Case 1
                                dec_value = 10
                            Case 2
                                dec_value = 100
                            Case 3
                                dec_value = 1000
                            Case 4
                                dec_value = 10000
                        End Select
                        ' With resolution index 2 and y1 = 12.5, dec_value is 100 and "1250" is
                        ' sent.
                        Analogue_y1 = Convert.ToInt32(FormImposta_ED.N_an_1_y1.Value * dec_value).ToString
                        Analogue_y2 = Convert.ToInt32(FormImposta_ED.N_an_1_y2.Value * dec_value).ToString

                        ' There are eight fields in the order
                        ' cmd;type;unit;resolution;x1;y1;x2;y2, for example
                        ' "0;21;3;2;1234;1250;2000;5000".
                        new_string = cmd_number + ";" + AnalogInput_Type_number + ";" + unit_index + ";" + AnalogInput_Type_res_index + ";" +
                                                      Analogue_x1 + ";" + Analogue_y1 + ";" + Analogue_x2 + ";" + Analogue_y2
                    Else
                        ' Six empty fields keep the same eight-field layout as the full command.
                        ' Type 7, for example, gives "0;7;;;;;;".
                        new_string = cmd_number + ";" + AnalogInput_Type_number + ";;;;;;"
                    End If

                    FormImposta_ED.Label5.Text = StringaTesto(3066)  'Inizio acquisizione impostazione modalità funzionamento ADC
                    ' The instrument address is padded to three digits, so address 5 gives
                    ' "<005>CT;0;...".
                    ListBox_SerCmd.Items.Add("<" + String.Format("{0:000}", CInt(IndirizzoSetup)) + ">CT;" + new_string)
                    ' new_string has already been appended to the list, so it is reused for the
                    ' audit remark: instrument type and MacAddress joined by "_".
                    new_string = Info_NET(matr, CInt(IndirizzoSetup)).InstrType + "_" + Info_NET(matr, CInt(IndirizzoSetup)).MacAddress
                    Info_Activity.dateActivity = Now
                    ' The audit category is the localized status text just written to Label5, so
                    ' the log matches what the user sees.
                    Info_Activity.category = FormImposta_ED.Label5.Text
                    Info_Activity.remark = new_string
                    Dim blank_a, blank_b As String
                    blank_a = ""
                    blank_b = ""
                    ' The last two audit arguments are always passed as empty strings.
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, blank_a, blank_b)

                Case 1
                    ' cntTimeOut starts at 300, so the wait in state 1 lasts 299 calls. The call
                    ' that brings it to 1 sets the flag back to 0, and the next call resends the
                    ' command and reloads 300.
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    If (cntTimeOut = 1) Then
                        fg_req_ED_ch0_meas = 0
                    End If
                Case 2
                    ' A positive reply ends the step: the flag goes idle and SetED_state moves on.
                    ' cntTimeOut is reloaded for the next step, which shares it.
                    fg_req_ED_ch0_meas = -1
                    SetED_state = new_SetED_state
                    cntTimeOut = 300
                    FormImposta_ED.Label5.Text = StringaTesto(3067) 'Risposta positiva all'acquisizione impostazione modalità funzionamento ADC
                    Dim strTmp, blank_a, blank_b As String
                    strTmp = Info_NET(matr, CInt(IndirizzoSetup)).InstrType + "_" + Info_NET(matr, CInt(IndirizzoSetup)).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = FormImposta_ED.Label5.Text
                    Info_Activity.remark = strTmp
                    blank_a = ""
                    blank_b = ""
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, blank_a, blank_b)
                Case 3
                    ' A negative reply also sets SetED_state to 45. Only the status text and the
                    ' audit category differ from the positive case.
                    fg_req_ED_ch0_meas = -1
                    SetED_state = new_SetED_state
                    cntTimeOut = 300
                    FormImposta_ED.Label5.Text = StringaTesto(3068)  'Negativa all'acquisizione impostazione modalità funzionamento ADC
                    Dim strTmp, blank_a, blank_b As String
                    strTmp = Info_NET(matr, CInt(IndirizzoSetup)).InstrType + "_" + Info_NET(matr, CInt(IndirizzoSetup)).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = FormImposta_ED.Label5.Text
                    Info_Activity.remark = strTmp
                    blank_a = ""
                    blank_b = ""
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, blank_a, blank_b)
            End Select
        Else
            ' Same state machine as above, for models not in the list, using the Cb_an_1_* and
            ' Tb_an_1_* controls.
            Select Case fg_req_ED_ch0_meas
                Case -1   'NOP
                    SetED_state = new_SetED_state
                Case 0
                    fg_req_ED_ch0_meas = 1
                    cntTimeOut = 300
                    Dim cmd_number, AnalogInput_Type_number, new_string As String
                    cmd_number = "0"
                    AnalogInput_Type_number = "0"
                    For k = 0 To StringaMisura_ED_analogico_chx4.Length - 1
                        ' The type is matched against the same StringaMisura_ED_analogico_chx4
                        ' table but read from Cb_an_1_type. An unmatched text again yields "0".
                        If (FormImposta_ED.Cb_an_1_type.Text = StringaMisura_ED_analogico_chx4(k)) Then
                            AnalogInput_Type_number = k.ToString
                            Exit For
                        End If
                    Next
                    new_string = ""
                    ' On these models only types 20 to 25 get full parameters. Types 28, 31 and 32
                    ' fall to the short form here.
                    If (CInt(AnalogInput_Type_number) >= 20 And CInt(AnalogInput_Type_number) < 26) Then
                        Dim XX As Integer
                        Dim Analogue_sel_unit, unit_index, AnalogInput_Type_res_index, Analogue_x1, Analogue_x2, Analogue_y1, Analogue_y2 As String
                        Dim value_x As Decimal
                        Dim dec_value As Integer
                        Analogue_sel_unit = FormImposta_ED.Cb_an_1_um.SelectedItem.ToString
                        XX = 0
                        For j = 0 To unitMeas_Length - 1
                            If (Analogue_sel_unit = unitMeas(j)) Then
                                XX = j
                                Exit For
                            End If
                        Next
                        unit_index = XX.ToString
                        AnalogInput_Type_res_index = FormImposta_ED.Cb_an_1_res.SelectedIndex.ToString
                        Select Case CInt(AnalogInput_Type_number)
                            Case 20
                                ' The scaling matches the first branch: four implied decimals for
                                ' type 20, two for types 21 and 22, and a plain rounded integer
                                ' for types 23 to 25.
                                value_x = FormImposta_ED.Tb_an_1_x1.Value * 10000
                                Analogue_x1 = Convert.ToInt32(value_x).ToString
                                value_x = FormImposta_ED.Tb_an_1_x2.Value * 10000
                                Analogue_x2 = Convert.ToInt32(value_x).ToString
                            Case 21
                                'Top di scala = 999.99 bottom 0.00
                                value_x = FormImposta_ED.Tb_an_1_x1.Value * 100
                                Analogue_x1 = Convert.ToInt32(value_x).ToString
                                value_x = FormImposta_ED.Tb_an_1_x2.Value * 100
                                Analogue_x2 = Convert.ToInt32(value_x).ToString
                            Case 22
                                'Top di scala = 10.00 bottom 0.00
                                value_x = FormImposta_ED.Tb_an_1_x1.Value * 100
                                Analogue_x1 = Convert.ToInt32(value_x).ToString
                                value_x = FormImposta_ED.Tb_an_1_x2.Value * 100
                                Analogue_x2 = Convert.ToInt32(value_x).ToString
                            Case 23
                                'Top di scala = 100.0 bottom 0.0
                                value_x = FormImposta_ED.Tb_an_1_x1.Value
                                Analogue_x1 = Convert.ToInt32(value_x).ToString
                                value_x = FormImposta_ED.Tb_an_1_x2.Value
                                Analogue_x2 = Convert.ToInt32(value_x).ToString
                            Case 24
                                'Top di scala = 1000.0 bottom 0.0
                                value_x = FormImposta_ED.Tb_an_1_x1.Value
                                Analogue_x1 = Convert.ToInt32(value_x).ToString
                                value_x = FormImposta_ED.Tb_an_1_x2.Value
                                Analogue_x2 = Convert.ToInt32(value_x).ToString
                            Case 25
                                'Top di scala = 10000.0 bottom 0.0
                                value_x = FormImposta_ED.Tb_an_1_x1.Value
                                Analogue_x1 = Convert.ToInt32(value_x).ToString
                                value_x = FormImposta_ED.Tb_an_1_x2.Value
                                Analogue_x2 = Convert.ToInt32(value_x).ToString
                            Case Else
                                Analogue_x1 = 1
                                Analogue_x2 = 1
                        End Select
                        dec_value = 1
                        ' The same 0 to 4 resolution index to 1 to 10000 multiplier mapping as
                        ' above. An index of -1 from an empty selection keeps 1.
                        Select Case AnalogInput_Type_res_index
                            Case 0
                                dec_value = 1
                            Case 1
                                dec_value = 10
                            Case 2
                                dec_value = 100
                            Case 3
                                dec_value = 1000
                            Case 4
                                dec_value = 10000
                        End Select
                        ' The output limits come from the Tb_an_1_y* controls, scaled by dec_value
                        ' and rounded by Convert.ToInt32.
                        Analogue_y1 = Convert.ToInt32(FormImposta_ED.Tb_an_1_y1.Value * dec_value).ToString
                        Analogue_y2 = Convert.ToInt32(FormImposta_ED.Tb_an_1_y2.Value * dec_value).ToString

                        new_string = cmd_number + ";" + AnalogInput_Type_number + ";" + unit_index + ";" + AnalogInput_Type_res_index + ";" +
                                                      Analogue_x1 + ";" + Analogue_y1 + ";" + Analogue_x2 + ";" + Analogue_y2
                    Else
                        ' The short form keeps eight fields so the instrument always receives the
                        ' same field count.
                        new_string = cmd_number + ";" + AnalogInput_Type_number + ";;;;;;"
                    End If

                    FormImposta_ED.Label5.Text = StringaTesto(3066)  'Inizio acquisizione impostazione modalità funzionamento ADC
                    ' The command is appended with the same zero-padded address prefix as in the
                    ' first branch.
                    ListBox_SerCmd.Items.Add("<" + String.Format("{0:000}", CInt(IndirizzoSetup)) + ">CT;" + new_string)
                    new_string = Info_NET(matr, CInt(IndirizzoSetup)).InstrType + "_" + Info_NET(matr, CInt(IndirizzoSetup)).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = FormImposta_ED.Label5.Text
                    Info_Activity.remark = new_string
                    Dim blank_a, blank_b As String
                    blank_a = ""
                    blank_b = ""
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, blank_a, blank_b)

                Case 1
                    ' This countdown shares cntTimeOut with every other step, so each send must
                    ' reload it to 300 first.
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    If (cntTimeOut = 1) Then
                        fg_req_ED_ch0_meas = 0
                    End If
                Case 2
                    ' Both reply states set SetED_state to 45 and reload cntTimeOut. The
                    ' difference is the message shown and logged.
                    fg_req_ED_ch0_meas = -1
                    SetED_state = new_SetED_state
                    cntTimeOut = 300
                    FormImposta_ED.Label5.Text = StringaTesto(3067) 'Risposta positiva all'acquisizione impostazione modalità funzionamento ADC
                    Dim strTmp, blank_a, blank_b As String
                    strTmp = Info_NET(matr, CInt(IndirizzoSetup)).InstrType + "_" + Info_NET(matr, CInt(IndirizzoSetup)).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = FormImposta_ED.Label5.Text
                    Info_Activity.remark = strTmp
                    blank_a = ""
                    blank_b = ""
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, blank_a, blank_b)
                Case 3
                    fg_req_ED_ch0_meas = -1
                    SetED_state = new_SetED_state
                    cntTimeOut = 300
                    FormImposta_ED.Label5.Text = StringaTesto(3068)  'Negativa all'acquisizione impostazione modalità funzionamento ADC
                    Dim strTmp, blank_a, blank_b As String
                    strTmp = Info_NET(matr, CInt(IndirizzoSetup)).InstrType + "_" + Info_NET(matr, CInt(IndirizzoSetup)).MacAddress
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = FormImposta_ED.Label5.Text
                    Info_Activity.remark = strTmp
                    blank_a = ""
                    blank_b = ""
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, blank_a, blank_b)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Sends "CZ;0" for channel 0 and follows the reply with the same -1/0/1/2/3 flag cycle as the
    ''' measure setup, driven by fg_req_ED_ch0_set_offset.
    ''' </summary>
    Private Sub SetED_ch0_set_offset()
        '   Esegue il comando per l'impostazione del offset compensato per la misura corrente sul canale 0
        Dim new_SetED_state As Integer
        ' 46 is written to SetED_state only while the flag is idle. A reply instead sets
        ' SetED_state to -1.
        new_SetED_state = 46
        Select Case fg_req_ED_ch0_set_offset
            Case -1   'NOP
                SetED_state = new_SetED_state
            Case 0
                fg_req_ED_ch0_set_offset = 1
                cntTimeOut = 300
                FormImposta_ED.Label5.Text = StringaTesto(3069)  'Richiesta impostazione offset compensato
                ' With address 12 this appends "<012>CZ;0".
                ListBox_SerCmd.Items.Add("<" + String.Format("{0:000}", CInt(IndirizzoSetup)) + ">" + "CZ;" + "0")
                Dim KK, data_a, data_b As String
                KK = Info_NET(matr, CInt(IndirizzoSetup)).InstrType + "_" + Info_NET(matr, CInt(IndirizzoSetup)).MacAddress
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_ED.Label5.Text
                Info_Activity.remark = KK
                data_a = ""
                data_b = ""
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, data_a, data_b)

            Case 1
                ' The same 299-call wait as the other steps, after which the flag returns to 0 and
                ' the CZ command is appended again.
                If cntTimeOut > 0 Then cntTimeOut -= 1
                If (cntTimeOut = 1) Then
                    fg_req_ED_ch0_set_offset = 0
                End If
            Case 2
                fg_req_ED_ch0_set_offset = -1
                ' After a reply, SetED_state becomes -1 instead of 46, unlike the measure step,
                ' which continues to its fixed next value.
                SetED_state = -1
                cntTimeOut = 300
                FormImposta_ED.Label5.Text = StringaTesto(3070) 'Richiesta impostazione offset compensato accettata 
                ' Button14 is enabled again on both an accepted and a refused reply, so the user
                ' can repeat the request.
                FormImposta_ED.Button14.Enabled = True
                Dim KK, data_a, data_b As String
                KK = Info_NET(matr, CInt(IndirizzoSetup)).InstrType + "_" + Info_NET(matr, CInt(IndirizzoSetup)).MacAddress
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_ED.Label5.Text
                Info_Activity.remark = KK
                data_a = ""
                data_b = ""
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, data_a, data_b)
            Case 3
                fg_req_ED_ch0_set_offset = -1
                SetED_state = -1
                cntTimeOut = 300
                ' A refused request takes the same path as an accepted one. Only the message text
                ' and its audit entry differ.
                FormImposta_ED.Label5.Text = StringaTesto(3071) 'Richiesta impostazione offset compensato rifiutata
                FormImposta_ED.Button14.Enabled = True
                Dim KK, data_a, data_b As String
                KK = Info_NET(matr, CInt(IndirizzoSetup)).InstrType + "_" + Info_NET(matr, CInt(IndirizzoSetup)).MacAddress
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_ED.Label5.Text
                Info_Activity.remark = KK
                data_a = ""
                data_b = ""
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, data_a, data_b)
        End Select

    End Sub
    ''' <summary>
    ''' Sends "CZ;0;0" for channel 0 and runs the same flag cycle on fg_req_ED_ch0_reset_offset,
    ''' enabling Button15 again once the instrument answers.
    ''' </summary>
    Private Sub SetED_ch0_reset_offset()
        '   Esegue il comando per il reset del offset compensato per la misura corrente sul canale 0
        Dim new_SetED_state As Integer
        ' 47 is written to SetED_state only in the idle state. Both replies set it to -1.
        new_SetED_state = 47
        Select Case fg_req_ED_ch0_reset_offset
            Case -1   'NOP
                SetED_state = new_SetED_state
            Case 0
                fg_req_ED_ch0_reset_offset = 1
                cntTimeOut = 300
                FormImposta_ED.Label5.Text = StringaTesto(3072) 'Richiesta reset offset compensato
                ' Unlike the set-offset request, this command carries a second field of 0. With
                ' address 12 it appends "<012>CZ;0;0".
                ListBox_SerCmd.Items.Add("<" + String.Format("{0:000}", CInt(IndirizzoSetup)) + ">" + "CZ;" + "0;0")
                Dim KK, data_a, data_b As String
                KK = Info_NET(matr, CInt(IndirizzoSetup)).InstrType + "_" + Info_NET(matr, CInt(IndirizzoSetup)).MacAddress
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_ED.Label5.Text
                Info_Activity.remark = KK
                data_a = ""
                data_b = ""
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, data_a, data_b)

            Case 1
                ' The countdown shares cntTimeOut with the other steps, and reaching 1 sends the
                ' reset command again.
                If cntTimeOut > 0 Then cntTimeOut -= 1
                If (cntTimeOut = 1) Then
                    fg_req_ED_ch0_reset_offset = 0
                End If
            Case 2
                fg_req_ED_ch0_reset_offset = -1
                ' After a reply, control leaves this step with SetED_state set to -1 and
                ' cntTimeOut reloaded to 300.
                SetED_state = -1
                cntTimeOut = 300
                FormImposta_ED.Label5.Text = StringaTesto(3073) 'Richiesta reset offset compensato accettata 
                ' Button15 is enabled again on an accepted reply, and the refused case below does
                ' the same.
                FormImposta_ED.Button15.Enabled = True
                Dim KK, data_a, data_b As String
                KK = Info_NET(matr, CInt(IndirizzoSetup)).InstrType + "_" + Info_NET(matr, CInt(IndirizzoSetup)).MacAddress
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_ED.Label5.Text
                Info_Activity.remark = KK
                data_a = ""
                data_b = ""
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, data_a, data_b)
            Case 3
                fg_req_ED_ch0_reset_offset = -1
                ' A refused reset is logged with its own message but otherwise follows the same
                ' path as an accepted one.
                SetED_state = -1
                cntTimeOut = 300
                FormImposta_ED.Label5.Text = StringaTesto(3074) 'Richiesta reset offset compensato rifiutata
                FormImposta_ED.Button15.Enabled = True
                Dim KK, data_a, data_b As String
                KK = Info_NET(matr, CInt(IndirizzoSetup)).InstrType + "_" + Info_NET(matr, CInt(IndirizzoSetup)).MacAddress
                Info_Activity.dateActivity = Now
                Info_Activity.category = FormImposta_ED.Label5.Text
                Info_Activity.remark = KK
                data_a = ""
                data_b = ""
                AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, data_a, data_b)

        End Select

    End Sub

End Class
