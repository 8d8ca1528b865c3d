Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs one step of the HD208 setup per call (connection type 3), as ImpostazioniED does for an
    ''' end device. Each SetHD208_* step moves SetHD208_state on to the next one, also when it has
    ''' nothing pending (-1); FormImposta_ED_HD208 starts Apply at 0 and each calibration button at
    ''' its own step. The numbers without a step are passed over, and after the last step the
    ''' device is read again (BA, as the grid's Setup column asks for it), which fills the form.
    ''' </summary>
    Private Sub ImpostazioniHD208()
        Select Case Variabili.SetHD208_state
            Case 2 : SetHD208_UserCode()
            Case 3 : SetHD208_Group()
            Case 4 : SetHD208_act_energy()
            Case 5 : SetHD208_log_parameters()
            Case 6 : SetHD208_RfLogTime()
            Case 7 : SetHD208_genera_pdf()
            Case 8 : SetHD208_cambio_umT()
            Case 10 : SetHD208_LogCicl()
            Case 11 : SetHD208_MeasThd()
            Case 12 : SetHD208_MeasThu()
            Case 13 : SetHD208_en_D()
            Case 14 : SetHD208_en_U()
            Case 15 : SetHD208_CalRH75()
            Case 16 : SetHD208_CalRH33()
            Case 17 : SetHD208_CalType()
            Case 18 : SetHD208_new_probe_sn()
            Case 19 : SetHD208_ch01_userCode()
            Case 20 : SetHD208_ch02_userCode()
            Case 21 : setHD208_ch03_userCode()
            Case 22 : setHD208_ch04_userCode()
            Case 23 : setHD208_ch05_userCode()
            Case 24 : setHD208_ch06_userCode()
            Case 25 : setHD208_ch07_userCode()
            Case 26 : setHD208_ch08_userCode()
            Case 27 : setHD208_ch09_userCode()
            Case 28 : setHD208_ch10_userCode()
            Case 29 : setHD208_ch11_userCode()
            Case 30 : setHD208_ch12_userCode()
            Case 35 : setHD208_del_memory()
            Case 53 : setHD208_ch_check()
            Case 54 : SetHD208_soglia()
            Case 63 : SetHD208_isteresi()
            Case 64 : SetHD208_modify_channel_meas()
            Case 65
                Variabili.fg_CMD_BA = 0
                Variabili.SetHD208_state = -1
            Case 0, 1, 9, 31 To 34, 36 To 52, 55 To 62
                Variabili.SetHD208_state += 1
        End Select
    End Sub

    ''' <summary>
    ''' Replies whose setup steps wait for their own values: MT;addr;index, a device's log interval
    ''' (FormImposta_ED, FormImposta_AL and FormImposta_ED_HD208 send it), 5 done or 3 refused; PW,
    ''' the calibration password the probe change sends first (setED_new_probe_sn and
    ''' SetHD208_new_probe_sn), 4 accepted; PDF, the HD208's report switch (SetHD208_genera_pdf), 3
    ''' done and 2 refused; SE, a device removed from the network (SetNET_DeleteDevices), 4 done or 3
    ''' refused.
    ''' </summary>
    Private Sub EsitoPasso(ByVal cmd As String, ByVal esito As Integer)
        If cmd = "PW" Then
            If Variabili.fg_req_ED_new_probe_sn = 1 AndAlso esito = 2 Then Variabili.fg_req_ED_new_probe_sn = 4
            Exit Sub
        End If
        If cmd = "SE" Then
            If Variabili.fg_req_NET_DeleteDevices = 1 Then Variabili.fg_req_NET_DeleteDevices = If(esito = 2, 4, 3)
            Exit Sub
        End If
        If cmd = "PDF" Then
            If Variabili.fg_req_ED_genera_pdf = 1 Then Variabili.fg_req_ED_genera_pdf = If(esito = 2, 3, 2)
            Exit Sub
        End If
        If Variabili.fg_req_ED_rf_log_interval = 1 Then Variabili.fg_req_ED_rf_log_interval = If(esito = 2, 5, 3)
        If Variabili.fg_req_AL_rf_log_interval = 1 Then Variabili.fg_req_AL_rf_log_interval = If(esito = 2, 5, 3)
    End Sub

End Class
