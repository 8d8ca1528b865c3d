Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ' Replies of the radio network's settings and of the logging setup of every device (ParseRiga
    ' hands them on):
    '   <000>JZ;token;enable  JH;hops  Jl;latency index  JRW;mode;threshold;reliability: the reads of
    '   LeggiInfoAP (JH also of the connect sequence and the monitor) of what SZ, SH, Sl, SRW set.
    '   JZ's enable (0: the token can't be changed) is Info_AP's JoinToken_Enable: LeggiInfoAP's
    '   JZ, JTWS, JTT, JTP, JTPD4, JTPDD, JTr go in the order of its _Enable fields.
    '   <000>Mt;checksum: SetallED_RfLogTime's frame taken (1 -> 2, FlagImpostazioni), then
    '   <000>Mt;devices: its INFO, the devices took the intervals sent (2 -> 4).
    '   BT and BL: the reads the two steps send last, that they wait for in 5 (5 -> 6).
    '   <000>PW;&;level: the password of the connect sequence taken, with the access level it
    '   gives (3 factory, 2 admin, 1 user, as the CP2110 terminal reads it): Info_AP's Environment,
    '   that opens the network, logging, clock and FTP menus (AbilitaTasti_Ambiente) at 2 or 3.
    Private Sub RispostaRete(ByVal cmd As String, ByVal f() As String)
        Select Case cmd
            Case "JZ" : Info_AP(matr).JoinToken = f(1) : Info_AP(matr).JoinToken_Enable = f(2)
            Case "JH" : Info_AP(matr).HopMax = CInt(f(1))
            Case "Jl" : Info_AP(matr).latenza = f(1)
            Case "JRW"
                Info_AP(matr).AutoSync_RW = f(1)
                Info_AP(matr).AutoSync_RW_soglia = f(2)
                Info_AP(matr).Affidabilita_RW = f(3)
            Case "Mt"
                If fg_req_allED_rf_log_interval = 2 Then
                    For p As Integer = 0 To 127
                        If send_all_rf(p) <> 255 Then Info_NET(matr, p).RF_Log_Time = CStr(send_all_rf(p))
                    Next
                    fg_req_allED_rf_log_interval = 4
                End If
            Case "BT"
                If fg_req_allED_rf_log_interval = 5 Then fg_req_allED_rf_log_interval = 6
            Case "BL"
                If fg_req_allED_meas_log = 5 Then fg_req_allED_meas_log = 6
            Case "PW"
                If f.Length > 2 AndAlso f(1) = "&" Then Info_AP(matr).Environment = f(2)
        End Select
    End Sub

    ''' <summary>
    ''' The read FormImposta_NET asks for (LeggiInfoNET raises fg_leggiInfoNET with fg_leggiInfoAP):
    ''' once the reads of LeggiInfoAP went out and the last reply came, the form shows what the
    ''' access point holds, nothing is left to send, and its buttons come back.
    ''' </summary>
    Private Sub LetturaNETFinita()
        If SetNET_state >= 0 OrElse fg_leggiInfoAP OrElse ListBox_SerCmd.Items.Count > 0 OrElse Not fg_parsing_enable Then Exit Sub
        fg_leggiInfoNET = False
        With FormImposta_NET
            .NumericUpDown6B_1.Value = Convert.ToDecimal(Info_AP(matr).JoinToken)
            .NumericUpDown6B_1.Enabled = Info_AP(matr).JoinToken_Enable <> "0"   ' CaricaLabel's rule
            .NumericUpDown6B_2.Value = Convert.ToDecimal(Info_AP(matr).HopMax)
            .RadioButton1.Checked = Info_AP(matr).AutoSync_RW = "0"
            .RadioButton2.Checked = Not .RadioButton1.Checked
            .NumericUpDown1.Value = Convert.ToDecimal(Info_AP(matr).AutoSync_RW_soglia)
            .RadioButton3.Checked = Info_AP(matr).Affidabilita_RW = "0"
            .RadioButton4.Checked = Not .RadioButton3.Checked
            AggiornaImpostaNET()
            ' The values filled in marked themselves changed (the form's handlers): none is.
            fg_set_net_jointoken = -1 : fg_set_net_maxhop = -1 : fg_set_net_latenza = -1 : fg_lowpowerParametri = -1
            .Reset_BackColor()
            .Button_Apply.Enabled = False
            .Button_Reload.Enabled = True
            .Button_Exit.Enabled = True
            .Panel9.Enabled = True
            .Cursor = Cursors.Default
        End With
    End Sub
End Class
