Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' An end device's per-channel settings as it holds them: its reply to TD, TU, TH, Td and DL,
    ''' also sent before its BA. TD and TU give ";channel;raw;minimum;maximum;step" (the raw
    ''' threshold through inserisci_SogliaAllarme_NET, the range and step in the channel's unit),
    ''' TH and Td ";channel;value" (alarm threshold, alarm delay index), DL the enabled channels as
    ''' two masks (bits 0-11 channels 1-12, bits 0-1 of the second 13 and 14; fgCheck 1 or 0).
    ''' </summary>
    Private Sub LetturaCanali(ByVal riga As String, ByVal f() As String)
        Dim a As Integer = CInt(riga.Substring(1, 3))
        Dim cmd As String = f(0).Substring(5)
        If cmd = "DL" Then
            For ch As Integer = 0 To 13
                Info_NET(matr, a).ch_vect(ch).fgCheck = (CInt(f(If(ch < 12, 1, 2))) >> (ch Mod 12)) And 1
            Next
            Exit Sub
        End If
        Dim campi As Integer = If(cmd = "TD" OrElse cmd = "TU", 5, 2)
        For i As Integer = 1 To f.Length - campi Step campi
            Dim ch As Integer = CInt(f(i))
            With Info_NET(matr, a).ch_vect(ch)
                Select Case cmd
                    Case "TD", "TU"
                        inserisci_SogliaAllarme_NET(a, cmd = "TU", ch, f(i + 1))
                        .MinTh = Val(f(i + 2))
                        .MaxTh = Val(f(i + 3))
                        .Increment = Val(f(i + 4))
                    Case "TH" : .isteresi_soglia = CInt(f(i + 1))
                    Case "Td" : .isteresi_temporale = CInt(f(i + 1))
                End Select
            End With
        Next
    End Sub

    ''' <summary>
    ''' Fills the channel rows of FormImposta_ED from the device's channels: a present channel's
    ''' row shows its measure, thresholds (LoadValueMeas), alarm threshold and delay (LoadIsteresi)
    ''' and whether it is enabled (also channels 13 and 14, the designer's own rows); the rows of absent channels are hidden.
    ''' </summary>
    Private Sub CaricaCanaliED(ByVal addrED As Integer)
        For ch As Integer = 0 To FormImposta_ED.CheckBoxM_x.Length - 1
            Dim presente As Boolean = Info_NET(matr, addrED).ch_vect(ch).fgChPresent
            FormImposta_ED.MostraCanale(ch, presente)
            If presente Then
                LoadValueMeas(addrED, ch)
                LoadIsteresi(addrED, ch)
                FormImposta_ED.CheckBoxM_x(ch).Checked = (Info_NET(matr, addrED).ch_vect(ch).fgCheck = 1)
            End If
            fg_req_ED_chx_userCode(ch) = -1
        Next
        FormImposta_ED.CheckBoxM_13.Checked = (Info_NET(matr, addrED).ch_vect(12).fgCheck = 1) : FormImposta_ED.CheckBoxM_14.Checked = (Info_NET(matr, addrED).ch_vect(13).fgCheck = 1)
    End Sub

    ''' <summary>
    ''' Step 19 of the end device setup, the one setED_new_probe_sn hands on to (the HD208's setup
    ''' sends its channel names at 19 to 30): the channel names through SetED_chx_userCode, one
    ''' channel after another as its sub-state Sub_SetED_state hands on, then step 20.
    ''' </summary>
    Private Sub NomiCanaliED()
        If Sub_SetED_state < FormImposta_ED.TextBox8B_x.Length Then SetED_chx_userCode(Sub_SetED_state, Sub_SetED_state + 1) : Exit Sub
        Sub_SetED_state = 0
        SetED_state = 20
    End Sub

    ''' <summary>The reply to a channel name (Dm;channel;name, Dm;? refused) ends the step that waits on it.</summary>
    Private Sub EsitoNomeCanale(ByVal esito As Integer)
        For ch As Integer = 0 To fg_req_ED_chx_userCode.Length - 1
            If fg_req_ED_chx_userCode(ch) = 1 Then fg_req_ED_chx_userCode(ch) = esito
        Next
    End Sub

End Class
