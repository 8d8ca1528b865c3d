' Drives three instrument-setup exchanges as small state machines, each run by repeated calls and
' steered by its own request flag. One builds a "CT" command from the FormImposta_ED channel
' controls, one sends "CZ;1" and one sends "CZ;1;0". In each machine, flag 0 queues the command
' text into ListBox_SerCmd, and flag 1 counts down the shared cntTimeOut until the command is
' queued again. Flags 2 and 3 mean OK and error replies. Every send and every reply updates Label5
' and writes an audit-trail entry built from the instrument type and MAC address of Info_NET(Matr,
' IndirizzoSetup).
Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each call advances fg_req_ED_ch1_meas by at most one step, so the method must be called
    ''' repeatedly. It never sets the flag to 2 or 3 itself; it only reacts to those values once
    ''' they are set.
    ''' </summary>
    Private Sub SetED_ch1_meas()
        ' This method writes 48 into SetED_state when it is idle (-1) and after either reply. The
        ' two offset methods write -1 after a reply instead.
        Dim stato As Integer = 48
        'HD50
        If Info_NET(Matr, IndirizzoSetup).InstrModel = "HD50GH" Or Info_NET(Matr, IndirizzoSetup).InstrModel = "HD35EDWHE" Or Info_NET(Matr, IndirizzoSetup).InstrModel = "HD35EDLWHE" Or Info_NET(Matr, IndirizzoSetup).InstrModel = "HD35EDLWH" Or Info_NET(Matr, IndirizzoSetup).InstrModel = "HD35EDLMT" Or Info_NET(Matr, IndirizzoSetup).InstrModel = "HD35EDMT" Or Info_NET(Matr, IndirizzoSetup).InstrModel = "HD35EDWH" Or Info_NET(Matr, IndirizzoSetup).InstrModel = "HD33MT" Or Info_NET(Matr, IndirizzoSetup).InstrModel = "HD33LMT" Or Info_NET(Matr, IndirizzoSetup).InstrModel = "HD33MT4b" Or Info_NET(Matr, IndirizzoSetup).InstrModel = "HD33LMT4b" Or Info_NET(Matr, IndirizzoSetup).InstrModel = "LR35WH" Or Info_NET(Matr, IndirizzoSetup).InstrModel = "LR35WHE" Or Info_NET(Matr, IndirizzoSetup).InstrModel = "LR35LWHE" Or Info_NET(Matr, IndirizzoSetup).InstrModel = "LR35LWH" Then
            With FormImposta_ED
                ' -1 means idle, 0 means a command is due, 1 means waiting for a reply, 2 means
                ' the reply was OK and 3 means it was an error.
                Select Case fg_req_ED_ch1_meas
                    Case -1
                        SetED_state = stato
                    ' The flag moves to 1 before the command is built, so the next call waits for
                    ' a reply instead of queuing a second copy.
                    Case 0  'invio comando

                        fg_req_ED_ch1_meas = 1
                        ' cntTimeOut is one counter shared by all three methods, and it counts
                        ' calls, not seconds. Each send sets it back to 300.
                        cntTimeOut = 300

                        Dim KP_Click As String
                        Dim Valore As String
                        Dim temp As String
                        Dim i As Integer
                        Dim Stringa As String
                        Dim Stringa1 As String
                        Dim CommandoInvio As String

                        Dim j As Integer
                        Dim x1 As String
                        Dim y1 As String
                        Dim UnitaMisura As String
                        Dim RisoIndex As String
                        Dim x2 As String
                        Dim y2 As String
                        Dim FattoreMoltiplicativo As Integer

                        ' The first field of the CT payload is always "1".
                        KP_Click = "1"
                        ' If the selected type text matches no entry in
                        ' StringaMisura_ED_analogico_chx4, the type index stays "0" and the short,
                        ' parameter-less form of the command is sent.
                        Valore = "0"

                        ' Valore becomes the position of the first entry that equals the combo
                        ' text. The command sends this position, not the text.
                        For i = 0 To StringaMisura_ED_analogico_chx4.Length - 1
                            If FormImposta_ED.Cb_anx_2_type.Text = StringaMisura_ED_analogico_chx4(i) Then
                                Valore = i.ToString
                                Exit For
                            End If
                        Next

                        temp = ""

                        ' Only type indices 20 to 25, 28, 31 and 32 carry scaling parameters. Any
                        ' other index goes to the Else branch and sends empty fields.
                        If ((CInt(Valore) >= 20) And (CInt(Valore) < 26)) Or CInt(Valore) = 28 Or CInt(Valore) = 31 Or CInt(Valore) = 32 Then
                            ' An item must be selected in the unit combo, because
                            ' SelectedItem.ToString is called on it directly.
                            Stringa = .Cb_anx_2_um.SelectedItem.ToString
                            ' j stays 0 when the selected unit is not found among the first
                            ' unitMeas_Length entries, so an unknown unit is sent as index 0.
                            j = 0
                            For i = 0 To unitMeas_Length - 1
                                If Stringa = unitMeas(i) Then
                                    j = i
                                    Exit For
                                End If
                            Next
                            UnitaMisura = j.ToString
                            ' The resolution is sent as the combo's SelectedIndex. With nothing
                            ' selected this is "-1", which also leaves the multiplier below at 1.
                            RisoIndex = .Cb_anx_2_res.SelectedIndex.ToString

                            ' The x points are scaled to integers by a factor that depends on the
                            ' type index. Convert.ToInt32 rounds to the nearest integer with ties
                            ' to even, and it throws OverflowException if the scaled value leaves
                            ' the Int32 range.
                            Select Case CInt(Valore)
                                ' For type 28, x is scaled by 1000, so 1.25 is sent as 1250.
                                Case 28
                                    x1 = (Convert.ToInt32(.N_an_2_x1.Value * 1000)).ToString
                                    x2 = (Convert.ToInt32(.N_an_2_x2.Value * 1000)).ToString
                                Case 20  'tensione
                                    ' For type 20, x is scaled by 10000, so 0.5 is sent as 5000
                                    ' and 2.3456 as 23456.
                                    x1 = (Convert.ToInt32(.N_an_2_x1.Value * 10000)).ToString '<200001>
                                    x2 = (Convert.ToInt32(.N_an_2_x2.Value * 10000)).ToString '<200001>
                                Case 21, 31, 32  'corrente
                                    ' Types 21, 31 and 32 share a scale of 100, so 4.2 is sent as
                                    ' 420.
                                    x1 = (Convert.ToInt32(.N_an_2_x1.Value * 100)).ToString '<200001>
                                    x2 = (Convert.ToInt32(.N_an_2_x2.Value * 100)).ToString '<200001>
                                Case 22  'potenza
                                    x1 = (Convert.ToInt32(.N_an_2_x1.Value * 100)).ToString '<200001>
                                    x2 = (Convert.ToInt32(.N_an_2_x2.Value * 100)).ToString '<200001>
                                Case 23  'p.factor
                                    ' Types 23, 24 and 25 send x unscaled, only rounded, so 12.5
                                    ' becomes 12 because ties go to even.
                                    x1 = (Convert.ToInt32(.N_an_2_x1.Value)).ToString
                                    x2 = (Convert.ToInt32(.N_an_2_x2.Value)).ToString
                                Case 24  'frequenza
                                    x1 = (Convert.ToInt32(.N_an_2_x1.Value)).ToString
                                    x2 = (Convert.ToInt32(.N_an_2_x2.Value)).ToString
                                Case 25  'temperatura
                                    x1 = (Convert.ToInt32(.N_an_2_x1.Value)).ToString
                                    x2 = (Convert.ToInt32(.N_an_2_x2.Value)).ToString
                                Case Else
                                    x1 = 1
                                    x2 = 1
                            End Select

                            ' The y points are scaled by 10 raised to the resolution index, for
                            ' indices 0 to 4. Any other index leaves the factor at 1.
                            FattoreMoltiplicativo = 1
                            Select Case RisoIndex
                                Case "0"
                                    FattoreMoltiplicativo = 1
                                Case "1"
                                    FattoreMoltiplicativo = 10
                                Case "2"
                                    FattoreMoltiplicativo = 100
                                Case "3"
                                    FattoreMoltiplicativo = 1000
                                Case "4"
                                    FattoreMoltiplicativo = 10000
                            End Select

                            ' Example: y1 = 12.34 with resolution index 2 is multiplied by 100 and
                            ' sent as 1234.
                            y1 = (Convert.ToInt32(.N_an_2_y1.Value * FattoreMoltiplicativo)).ToString
                            y2 = (Convert.ToInt32(.N_an_2_y2.Value * FattoreMoltiplicativo)).ToString

                            ' Eight fields separated by ";": 1, type, unit, resolution, x1, y1,
                            ' x2, y2. Example: "1;20;3;2;5000;1234;20000;5678".
                            temp = KP_Click & ";" & Valore & ";" & UnitaMisura & ";" & RisoIndex & ";" & x1 & ";" & y1 & ";" & x2 & ";" & y2
                        Else
                            ' This keeps the same eight-field layout with the last six fields
                            ' empty, for example "1;4;;;;;;".
                            temp = KP_Click & ";" & Valore & ";;;;;;"
                        End If


                        ' Label5 is set before the audit entry because the entry's category is
                        ' read back from Label5.Text.
                        .Label5.Text = StringaTesto(3075) 'setto
                        ' The command is only appended to ListBox_SerCmd here. The address is
                        ' padded to three digits, so address 5 gives "<005>CT;...".
                        ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">CT;" & temp)

                        '<ARCHIVIO LOG ATTIVITA'
                        CommandoInvio = Info_NET(Matr, IndirizzoSetup).InstrType & "_" & Info_NET(Matr, IndirizzoSetup).MacAddress
                        ' The remark is "InstrType_MacAddress" of the instrument being set up.
                        ' Info_Activity.computer is not changed here and keeps whatever value it
                        ' already holds.
                        With Info_Activity
                            .dateActivity = Now
                            .category = FormImposta_ED.Label5.Text
                            .remark = CommandoInvio
                        End With
                        ' Stringa still holds the unit name from the lookup above. It is cleared
                        ' so that the last two audit arguments are empty.
                        Stringa = ""
                        Stringa1 = ""
                        ' The audit entry records the logged-in user, the category taken from
                        ' Label5 and the instrument remark.
                        AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Stringa, Stringa1)

                    Case 1  'comando inviato attendo risposta strumento
                        ' Each call while waiting lowers the counter by one, and the counter stops
                        ' at 0.
                        If cntTimeOut > 0 Then cntTimeOut -= 1
                        ' When the counter reaches 1, the flag goes back to 0 so the next call
                        ' re-queues the same command. Starting from 300, that happens after 299
                        ' waiting calls. The code here retries rather than giving up.
                        If cntTimeOut = 1 Then fg_req_ED_ch1_meas = 0
                    Case 2  'strumento risponde  OK
                        ' After an OK reply the machine goes idle, and the counter is reset for
                        ' the next exchange.
                        fg_req_ED_ch1_meas = -1
                        SetED_state = stato
                        cntTimeOut = 300

                        ' Label5 shows the OK text, and this text becomes the category of the
                        ' audit entry below.
                        .Label5.Text = StringaTesto(3076) 'OK

                        '<ARCHIVIO LOG ATTIVITA'
                        Dim Commandoinvio As String
                        Commandoinvio = Info_NET(Matr, IndirizzoSetup).InstrType & "_" & Info_NET(Matr, IndirizzoSetup).MacAddress
                        With Info_Activity
                            .dateActivity = Now
                            .category = FormImposta_ED.Label5.Text
                            .remark = Commandoinvio
                        End With
                        Dim Stringa As String = ""
                        Dim Stringa1 As String = ""
                        AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Stringa, Stringa1)


                    Case 3  'strumento risponde ERRORE
                        ' An error reply ends the exchange the same way as an OK reply. Only the
                        ' Label5 text, and so the audit category, differs.
                        fg_req_ED_ch1_meas = -1
                        SetED_state = stato
                        cntTimeOut = 300

                        ' The error text in Label5 is also what the audit entry records as its
                        ' category.
                        .Label5.Text = StringaTesto(3077) 'ERRORE

                        '<ARCHIVIO LOG ATTIVITA'
                        Dim Commandoinvio As String
                        Commandoinvio = Info_NET(Matr, IndirizzoSetup).InstrType & "_" & Info_NET(Matr, IndirizzoSetup).MacAddress
                        With Info_Activity
                            .dateActivity = Now
                            .category = FormImposta_ED.Label5.Text
                            .remark = Commandoinvio
                        End With
                        Dim Stringa As String = ""
                        Dim Stringa1 As String = ""
                        AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Stringa, Stringa1)
                End Select
            End With
        Else
            ' For every model not listed above, the same sequence runs, but it reads the Cb_an_2_*
            ' and Tb_an_2_* controls instead.
            With FormImposta_ED
                Select Case fg_req_ED_ch1_meas
                    Case -1
                        SetED_state = stato
                    Case 0  'invio comando

                        fg_req_ED_ch1_meas = 1
                        cntTimeOut = 300


                        Dim KP_Click As String
                        Dim Valore As String
                        Dim temp As String
                        Dim i As Integer
                        Dim Stringa As String
                        Dim Stringa1 As String
                        Dim CommandoInvio As String

                        Dim j As Integer
                        Dim x1 As String
                        Dim y1 As String
                        Dim UnitaMisura As String
                        Dim RisoIndex As String
                        Dim x2 As String
                        Dim y2 As String
                        Dim FattoreMoltiplicativo As Integer

                        KP_Click = "1"
                        Valore = "0"

                        For i = 0 To StringaMisura_ED_analogico_chx4.Length - 1
                            ' The type is matched against the same string table, but the text
                            ' comes from Cb_an_2_type.
                            If FormImposta_ED.Cb_an_2_type.Text = StringaMisura_ED_analogico_chx4(i) Then
                                Valore = i.ToString
                                Exit For
                            End If
                        Next

                        temp = ""

                        ' In this branch only type indices 20 to 25 carry parameters. Indices 28,
                        ' 31 and 32 send the short form here.
                        If ((CInt(Valore) >= 20) And (CInt(Valore) < 26)) Then
                            ' As in the other branch, a unit must be selected, and an unmatched
                            ' unit is sent as index 0.
                            Stringa = .Cb_an_2_um.SelectedItem.ToString
                            j = 0
                            For i = 0 To unitMeas_Length - 1
                                If Stringa = unitMeas(i) Then
                                    j = i
                                    Exit For
                                End If
                            Next
                            UnitaMisura = j.ToString
                            RisoIndex = .Cb_an_2_res.SelectedIndex.ToString

                            ' The scale factors are the same as in the other branch: 10000 for
                            ' type 20, 100 for types 21 and 22, and unscaled for types 23 to 25.
                            ' This branch has no case for 28, 31 or 32.
                            Select Case CInt(Valore)
                                Case 20  'tensione
                                    x1 = (Convert.ToInt32(.Tb_an_2_x1.Value * 10000)).ToString '<200001>
                                    x2 = (Convert.ToInt32(.Tb_an_2_x2.Value * 10000)).ToString '<200001>
                                Case 21  'corrente
                                    x1 = (Convert.ToInt32(.Tb_an_2_x1.Value * 100)).ToString '<200001>
                                    x2 = (Convert.ToInt32(.Tb_an_2_x2.Value * 100)).ToString '<200001>
                                Case 22  'potenza
                                    x1 = (Convert.ToInt32(.Tb_an_2_x1.Value * 100)).ToString '<200001>
                                    x2 = (Convert.ToInt32(.Tb_an_2_x2.Value * 100)).ToString '<200001>
                                Case 23  'p.factor
                                    x1 = (Convert.ToInt32(.Tb_an_2_x1.Value)).ToString
                                    x2 = (Convert.ToInt32(.Tb_an_2_x2.Value)).ToString
                                Case 24  'frequenza
                                    x1 = (Convert.ToInt32(.Tb_an_2_x1.Value)).ToString
                                    x2 = (Convert.ToInt32(.Tb_an_2_x2.Value)).ToString
                                Case 25  'temperatura
                                    x1 = (Convert.ToInt32(.Tb_an_2_x1.Value)).ToString
                                    x2 = (Convert.ToInt32(.Tb_an_2_x2.Value)).ToString
                                Case Else
                                    x1 = 1
                                    x2 = 1
                            End Select

                            FattoreMoltiplicativo = 1
                            Select Case RisoIndex
                                Case "0"
                                    FattoreMoltiplicativo = 1
                                Case "1"
                                    FattoreMoltiplicativo = 10
                                Case "2"
                                    FattoreMoltiplicativo = 100
                                Case "3"
                                    FattoreMoltiplicativo = 1000
                                Case "4"
                                    FattoreMoltiplicativo = 10000
                            End Select

                            ' As above, y is multiplied by 10 raised to the resolution index.
                            ' Example: 0.75 at index 1 is sent as 8, because 7.5 rounds to the
                            ' even value 8.
                            y1 = (Convert.ToInt32(.Tb_an_2_y1.Value * FattoreMoltiplicativo)).ToString
                            y2 = (Convert.ToInt32(.Tb_an_2_y2.Value * FattoreMoltiplicativo)).ToString

                            temp = KP_Click & ";" & Valore & ";" & UnitaMisura & ";" & RisoIndex & ";" & x1 & ";" & y1 & ";" & x2 & ";" & y2
                        Else
                            temp = KP_Click & ";" & Valore & ";;;;;;"
                        End If


                        .Label5.Text = StringaTesto(3075) 'setto
                        ' The queued text has the same "<NNN>CT;" form as the other branch.
                        ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">CT;" & temp)

                        '<ARCHIVIO LOG ATTIVITA'
                        CommandoInvio = Info_NET(Matr, IndirizzoSetup).InstrType & "_" & Info_NET(Matr, IndirizzoSetup).MacAddress
                        With Info_Activity
                            .dateActivity = Now
                            .category = FormImposta_ED.Label5.Text
                            .remark = CommandoInvio
                        End With
                        ' Clearing these strings keeps the unit name out of the audit arguments.
                        Stringa = ""
                        Stringa1 = ""
                        AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Stringa, Stringa1)

                    Case 1  'comando inviato attendo risposta strumento
                        If cntTimeOut > 0 Then cntTimeOut -= 1
                        ' On timeout the command is re-queued on the next call, exactly as in the
                        ' other branch.
                        If cntTimeOut = 1 Then fg_req_ED_ch1_meas = 0
                    Case 2  'strumento risponde  OK
                        fg_req_ED_ch1_meas = -1
                        ' On an OK reply SetED_state is set to 48 again, the same value used while
                        ' idle.
                        SetED_state = stato
                        cntTimeOut = 300

                        .Label5.Text = StringaTesto(3076) 'OK

                        '<ARCHIVIO LOG ATTIVITA'
                        Dim Commandoinvio As String
                        Commandoinvio = Info_NET(Matr, IndirizzoSetup).InstrType & "_" & Info_NET(Matr, IndirizzoSetup).MacAddress
                        With Info_Activity
                            .dateActivity = Now
                            .category = FormImposta_ED.Label5.Text
                            .remark = Commandoinvio
                        End With
                        Dim Stringa As String = ""
                        Dim Stringa1 As String = ""
                        AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Stringa, Stringa1)


                    Case 3  'strumento risponde ERRORE
                        fg_req_ED_ch1_meas = -1
                        ' On an error reply SetED_state is also set to 48, so the caller sees the
                        ' same state as after an OK reply.
                        SetED_state = stato
                        cntTimeOut = 300

                        .Label5.Text = StringaTesto(3077) 'ERRORE

                        '<ARCHIVIO LOG ATTIVITA'
                        Dim Commandoinvio As String
                        Commandoinvio = Info_NET(Matr, IndirizzoSetup).InstrType & "_" & Info_NET(Matr, IndirizzoSetup).MacAddress
                        With Info_Activity
                            .dateActivity = Now
                            .category = FormImposta_ED.Label5.Text
                            .remark = Commandoinvio
                        End With
                        Dim Stringa As String = ""
                        Dim Stringa1 As String = ""
                        AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Stringa, Stringa1)
                End Select
            End With
        End If
    End Sub


    ''' <summary>
    ''' This is a single-step exchange that queues "CZ;1" and waits for its reply. It uses the same
    ''' flag values and the same shared counter as the method above.
    ''' </summary>
    Private Sub SetED_ch1_set_offset()
        ' While idle this method holds SetED_state at 49. After a reply it sets SetED_state to -1
        ' instead.
        Dim stato As Integer = 49

        With FormImposta_ED
            Select Case fg_req_ED_ch1_set_offset
                Case -1
                    SetED_state = stato
                Case 0  'invio comando

                    ' The flag moves to 1 before queuing, so repeated calls do not queue duplicate
                    ' commands.
                    fg_req_ED_ch1_set_offset = 1
                    cntTimeOut = 300

                    .Label5.Text = StringaTesto(3078) 'setto
                    ' The command has no payload beyond "1". With address 12 the queued text is
                    ' "<012>CZ;1".
                    ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">CZ;1")


                    '<ARCHIVIO LOG ATTIVITA'
                    Dim Commandoinvio As String
                    Commandoinvio = Info_NET(Matr, IndirizzoSetup).InstrType & "_" & Info_NET(Matr, IndirizzoSetup).MacAddress
                    With Info_Activity
                        .dateActivity = Now
                        .category = FormImposta_ED.Label5.Text
                        .remark = Commandoinvio
                    End With
                    Dim Stringa As String = ""
                    Dim Stringa1 As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Stringa, Stringa1)


                Case 1  'comando inviato attendo risposta strumento
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    ' When the counter reaches 1, the flag returns to 0 and the next call
                    ' re-queues "CZ;1".
                    If cntTimeOut = 1 Then fg_req_ED_ch1_set_offset = 0
                Case 2  'strumento risponde  OK
                    fg_req_ED_ch1_set_offset = -1
                    ' Unlike SetED_ch1_meas, a reply here moves SetED_state to -1 rather than back
                    ' to this method's own number.
                    SetED_state = -1
                    cntTimeOut = 300

                    .Label5.Text = StringaTesto(3079) 'OK
                    ' Button17 is enabled again on both OK and error, so the user can repeat the
                    ' operation whatever the result.
                    .Button17.Enabled = True

                    '<ARCHIVIO LOG ATTIVITA'
                    Dim Commandoinvio As String
                    Commandoinvio = Info_NET(Matr, IndirizzoSetup).InstrType & "_" & Info_NET(Matr, IndirizzoSetup).MacAddress
                    With Info_Activity
                        .dateActivity = Now
                        .category = FormImposta_ED.Label5.Text
                        .remark = Commandoinvio
                    End With
                    Dim Stringa As String = ""
                    Dim Stringa1 As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Stringa, Stringa1)


                Case 3  'strumento risponde ERRORE
                    fg_req_ED_ch1_set_offset = -1
                    SetED_state = -1
                    cntTimeOut = 300

                    .Label5.Text = StringaTesto(3080) 'ERRORE
                    ' The error path restores Button17 the same way as the OK path. Only the
                    ' Label5 text differs.
                    .Button17.Enabled = True

                    '<ARCHIVIO LOG ATTIVITA'
                    Dim Commandoinvio As String
                    Commandoinvio = Info_NET(Matr, IndirizzoSetup).InstrType & "_" & Info_NET(Matr, IndirizzoSetup).MacAddress
                    With Info_Activity
                        .dateActivity = Now
                        .category = FormImposta_ED.Label5.Text
                        .remark = Commandoinvio
                    End With
                    Dim Stringa As String = ""
                    Dim Stringa1 As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Stringa, Stringa1)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' This exchange matches the set-offset one, but it queues "CZ;1;0" and re-enables Button16
    ''' when the reply arrives.
    ''' </summary>
    Private Sub SetED_ch1_reset_offset()
        ' While idle this method holds SetED_state at 50. After a reply it sets SetED_state to -1.
        Dim stato As Integer = 50

        With FormImposta_ED
            Select Case fg_req_ED_ch1_reset_offset
                Case -1
                    SetED_state = stato
                Case 0  'invio comando

                    fg_req_ED_ch1_reset_offset = 1
                    cntTimeOut = 300

                    .Label5.Text = StringaTesto(3081) 'setto
                    ' This command differs from the set-offset command only by the extra ";0"
                    ' field. With address 7 the queued text is "<007>CZ;1;0".
                    ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">CZ;1;0")


                    '<ARCHIVIO LOG ATTIVITA'
                    Dim Commandoinvio As String
                    Commandoinvio = Info_NET(Matr, IndirizzoSetup).InstrType & "_" & Info_NET(Matr, IndirizzoSetup).MacAddress
                    With Info_Activity
                        .dateActivity = Now
                        .category = FormImposta_ED.Label5.Text
                        .remark = Commandoinvio
                    End With
                    Dim Stringa As String = ""
                    Dim Stringa1 As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Stringa, Stringa1)


                Case 1  'comando inviato attendo risposta strumento
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    ' The retry rule is the same as in the other methods: the command is queued
                    ' again once the counter falls to 1.
                    If cntTimeOut = 1 Then fg_req_ED_ch1_reset_offset = 0
                Case 2  'strumento risponde  OK
                    fg_req_ED_ch1_reset_offset = -1
                    ' After a reply this method sets SetED_state to -1, and the shared counter is
                    ' reset for the next exchange.
                    SetED_state = -1
                    cntTimeOut = 300

                    .Label5.Text = StringaTesto(3082) 'OK
                    ' Button16 is re-enabled on both outcomes.
                    .Button16.Enabled = True

                    '<ARCHIVIO LOG ATTIVITA'
                    Dim Commandoinvio As String
                    Commandoinvio = Info_NET(Matr, IndirizzoSetup).InstrType & "_" & Info_NET(Matr, IndirizzoSetup).MacAddress
                    With Info_Activity
                        .dateActivity = Now
                        .category = FormImposta_ED.Label5.Text
                        .remark = Commandoinvio
                    End With
                    Dim Stringa As String = ""
                    Dim Stringa1 As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Stringa, Stringa1)


                Case 3  'strumento risponde ERRORE
                    fg_req_ED_ch1_reset_offset = -1
                    SetED_state = -1
                    cntTimeOut = 300

                    .Label5.Text = StringaTesto(3083) 'ERRORE
                    ' After an error reply Button16 is re-enabled as well, and the audit entry
                    ' records the error text from Label5.
                    .Button16.Enabled = True

                    '<ARCHIVIO LOG ATTIVITA'
                    Dim Commandoinvio As String
                    Commandoinvio = Info_NET(Matr, IndirizzoSetup).InstrType & "_" & Info_NET(Matr, IndirizzoSetup).MacAddress
                    With Info_Activity
                        .dateActivity = Now
                        .category = FormImposta_ED.Label5.Text
                        .remark = Commandoinvio
                    End With
                    Dim Stringa As String = ""
                    Dim Stringa1 As String = ""
                    AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, Stringa, Stringa1)
            End Select

        End With
    End Sub


End Class
