Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs one step of the end device setup per call, as ImpostazioniAL does for the alarm module.
    ''' Each setED_* step moves SetED_state on to the next one, also when it has nothing pending
    ''' (-1); FormImposta_ED starts Apply at 0 and each of its buttons at its own step. Steps 20 and
    ''' 30 are the e-mail flags (Timer1 runs them), step 19 the channel names (MDIParent1.Canali.vb), the numbers without a step are passed over, and
    ''' after the last step the device's info is read again (Reload).
    ''' </summary>
    Private Sub ImpostazioniED()
        Select Case Variabili.SetED_state
            Case 0 : setED_Address()
            Case 1 : setED_Appartiene_Modbus()
            Case 2 : setED_UserCode()
            Case 3 : setED_Group()
            Case 4 : setED_BuzzerTest()
            Case 5 : setED_ModeFunc()
            Case 6 : setED_RfLogTime()
            Case 7 : setED_MeasTime()
            Case 8 : setED_LogActiv()
            Case 9 : setED_LogCicl()
            Case 10 : setED_BuzzerAlarm()
            Case 11 : setED_MeasThd()
            Case 12 : SetED_MeasThu()
            Case 13 : getED_OldestLog()
            Case 14 : setED_DumpLogED()
            Case 15 : setED_CalRH75()
            Case 16 : setED_CalRH33()
            Case 17 : setED_CalType()
            Case 18 : setED_new_probe_sn()
            Case 19 : NomiCanaliED()
            Case 20, 30
            Case 31 : setED_del_memory()
            Case 32 : setED_dump_lista_Modbus()
            Case 33 : setED_refresh()
            Case 34 : setED_sens_piranometro()
            Case 35 : setED_sens_CO()
            Case 36 : SetED_ch_check()
            Case 37 : setED_cal_CO2()
            Case 38 : setED_CO2_delta_max()
            Case 39 : setED_CO2_background()
            Case 40 : setED_autocal_CO2_first_period()
            Case 41 : setED_autocal_CO2_period()
            Case 42 : setED_autocal_CO2()
            Case 43 : setED_zero_CO()
            Case 44 : setED_ch0_meas()
            Case 45 : SetED_ch0_set_offset()
            Case 46 : SetED_ch0_reset_offset()
            Case 47 : SetED_ch1_meas()
            Case 48 : SetED_ch1_set_offset()
            Case 49 : SetED_ch1_reset_offset()
            Case 50 : setED_ch2_meas()
            Case 51 : setED_ch2_set_offset()
            Case 52 : setED_ch2_reset_offset()
            Case 53 : setED_ch3_meas()
            Case 54 : setED_soglia()
            Case 55 : setED_isteresi()
            Case 56 : setED_windchill()
            Case 57 : setED_gainoffset_wind()
            Case 58 : setED_sense_pluviobucket()
            Case 59 : setED_reset_pluviototale()
            Case 60 : setED_reset_pluviogiornaliero()
            Case 61 : setED_reset_allpluvio()
            Case 62 : setED_senspyra()
            Case 63 : setED_recovery_data()
            Case 64 : setED_modify_channel_meas()
            Case 65 : setED_act_energy()
            Case 66 : setED_dflt_status()
            Case 67 : setED_rele1()
            Case 68 : setED_rele2()
            Case 69 : setED_ch_nr_index()
            Case 70 : setED_sonda_livello()
            Case 71, 99
                Variabili.fg_leggiInfoED = True
                Variabili.SetED_state = -1
            Case 21 To 29
                Variabili.SetED_state += 1
        End Select
    End Sub

    ''' <summary>
    ''' Fills FormImposta_ED from Info_NET(matr, addrED) once the device's info was read (BA), as
    ''' AggiornaImpostaRE does for a repeater: the Info page's values (as AggiornaImpostaAL), the address list, the user code, the group, the RF log
    ''' interval, the log page (measurement interval, log on/off, cyclic or not) and the channel rows (CaricaCanaliED), with no request pending. Changes made by the user count from here on (fg_load_setupED).
    ''' </summary>
    Public Sub AggiornaImpostaED(ByVal addrED As Integer)
        Dim panelconfED = FormImposta_ED
        Variabili.fg_load_setupED = False
        panelconfED.Text = "[" & Info_NET(matr, addrED).InstrType & "_" & Info_NET(matr, addrED).MacAddress & "]"
        panelconfED.Label1B_17B.Text = Info_NET(matr, addrED).InstrType & "_" & Info_NET(matr, addrED).MacAddress
        panelconfED.Label1B_1B.Text = Info_NET(matr, addrED).AddrID
        panelconfED.Label1B_3B.Text = Info_NET(matr, addrED).InstrModel
        panelconfED.Label1B_4B.Text = Info_NET(matr, addrED).InstrSN
        panelconfED.Label1B_5B.Text = Info_NET(matr, addrED).UserCode
        panelconfED.Label1B_6B.Text = Info_NET(matr, addrED).GroupName
        panelconfED.Label1B_7B.Text = Info_NET(matr, addrED).InstrFirmVer & "  " & Info_NET(matr, addrED).InstrFirmDate
        panelconfED.Label1B_8B.Text = table_RFTime(Info_NET(matr, addrED).RF_Log_Time).Trim()
        ' Log mode and status, as AggiornaImpostaED_HD208 shows them: only "1" is cyclic, only "0" is off.
        panelconfED.Label1B_10B.Text = If(Info_NET(matr, addrED).LogMode = "1", StringaTesto(1735), StringaTesto(1736)) & "  -  " & If(Info_NET(matr, addrED).LogStatus = "0", StringaTesto(1737), StringaTesto(1738))
        panelconfED.Label1B_11B.Text = Info_NET(matr, addrED).ConnStatus
        panelconfED.Label1B_13B.Text = "Ch.: " & Info_NET(matr, addrED).LogicalChannel & "  -  Freq.: "
        panelconfED.Label1B_13B.Text &= Info_NET(matr, addrED).Frequency & " " & StringaTesto(2450)
        panelconfED.Label1B_14B.Text = StringaTesto(2165) & ": " & Info_NET(matr, addrED).Battery_Lev & "  " & StringaTesto(2166) & ": " & Info_NET(matr, addrED).BatteryLife
        If (Info_NET(matr, addrED).ErrStatus = "0") Then
            panelconfED.Label1B_18B.Text = StringaTesto(2099)
        Else
            panelconfED.Label1B_18B.Text = StringaTesto(2098)
        End If
        panelconfED.LoadAdressID()
        panelconfED.TextBox2B_1.Text = Info_NET(matr, addrED).UserCode
        panelconfED.TextBox2B_2.Text = Info_NET(matr, addrED).GroupName
        panelconfED.ComboBox3B_1.Text = table_RFTime(Info_NET(matr, addrED).RF_Log_Time)
        panelconfED.ComboBox3B_2.Text = table_RFTime(Info_NET(matr, addrED).Meas_Time)
        If Info_NET(matr, addrED).LogStatus = "0" Then panelconfED.RadioButton3B_2.Checked = True Else panelconfED.RadioButton3B_1.Checked = True
        If Info_NET(matr, addrED).LogMode = "1" Then panelconfED.RadioButton3B_3.Checked = True Else panelconfED.RadioButton3B_4.Checked = True
        CaricaCanaliED(addrED)
        Reset_ED()
        panelconfED.Reset_BackColor()
        panelconfED.Button_Apply.Enabled = False
        panelconfED.Button_Exit.Enabled = True
        panelconfED.Cursor = Cursors.Default
        fg_modifyvalue_ED = False
        Variabili.fg_load_setupED = True
    End Sub

End Class
