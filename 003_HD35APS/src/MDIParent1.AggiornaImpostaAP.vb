' Copies the settings held in the Info_AP(matr) record into the controls of three setup forms, one
' per sub: FormImposta_LORA, FormImposta_GSM and FormImposta_AP, each reached through My.Forms.
' Stored values are mostly string codes such as "0" or "1", which are turned into checkbox states,
' combo indexes, enabled flags or texts from StringaTesto. Each sub sets its fg_load_setup flag to
' False first and back to True only after every control is written, and in between calls the
' form's Reset_BackColor and clears its fg_modifyvalue flag. Each sub ends with Apply disabled and
' Reload and Exit enabled. The AP sub also reads Info_NET(matr, 0 to 255) to list node addresses,
' so matr must point at the wanted record before any of these subs is called.
Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

#Region "setup WND"

    Sub AggiornaImpostaLORA()

        Dim FormImposta_LORA As FormImposta_LORA
        FormImposta_LORA = My.Forms.FormImposta_LORA

        ' The load flag stays False while the controls below are written and is set True only
        ' after the last one.
        fg_load_setupLORA = False
        With FormImposta_LORA

            .TextBox3B.Text = Info_AP(matr).LORA_DeviceEui
            .TextBox4B.Text = Info_AP(matr).LORA_AppEui
            .TextBox8B.Text = Info_AP(matr).LORA_ApplicationKey
            .TextBox5B.Text = Info_AP(matr).LORA_DeviceAddress
            .TextBox6B.Text = Info_AP(matr).LORA_NetworkSessionKey
            .TextBox7B.Text = Info_AP(matr).LORA_ApplicationSessionKey
            ' Only the exact code "ABP" selects item 0 and shows Panel4; any other join type,
            ' including an empty one, selects item 1 and hides the panel.
            If Info_AP(matr).LORA_JoinType = "ABP" Then
                .ComboBox1.SelectedIndex = 0
                .Panel4.Visible = True
            Else
                .ComboBox1.SelectedIndex = 1
                .Panel4.Visible = False
            End If
            .TextBox6B_1.Text = Info_AP(matr).LORA_Region

            If Info_AP(matr).LORA_Protocol = "0" Then
                .ComboBox6B_2.SelectedIndex = 0
            Else
                .ComboBox6B_2.SelectedIndex = 1
            End If

            ' For the checkbox flags below only "0" means unchecked, so any other stored value,
            ' including an empty string, checks the box.
            If Info_AP(matr).LORA_InfoNotification = "0" Then
                .CheckBox6B_3.Checked = False
            Else
                .CheckBox6B_3.Checked = True
            End If

            If Info_AP(matr).LORA_TimeSync = "0" Then
                .CheckBox6B_4.Checked = False
            Else
                .CheckBox6B_4.Checked = True
            End If

            If Info_AP(matr).LORA_AckRequest = "0" Then
                .CheckBox6B_5.Checked = False
            Else
                .CheckBox6B_5.Checked = True
            End If

            ' The value is written even when the matching enable flag is "0", so a disabled box
            ' still shows the stored delay. NumericUpDown.Value throws if the value is outside the
            ' control's Minimum and Maximum.
            .NumericUpDown8B_1.Value = Info_AP(matr).LORA_RxWindow1_Delay

            If Info_AP(matr).LORA_Enable_RxWindow1_Delay = "0" Then
                .CheckBox8B_1.Checked = False
                .NumericUpDown8B_1.Enabled = False
            Else
                .CheckBox8B_1.Checked = True
                .NumericUpDown8B_1.Enabled = True
            End If

            .NumericUpDown8B_2.Value = Info_AP(matr).LORA_RxWindow2_Delay

            If Info_AP(matr).LORA_Enable_RxWindow2_Delay = "0" Then
                .CheckBox8B_2.Checked = False
                .NumericUpDown8B_2.Enabled = False
            Else
                .CheckBox8B_2.Checked = True
                .NumericUpDown8B_2.Enabled = True
            End If

            .NumericUpDown8B_3.Value = Info_AP(matr).LORA_RxWindow2_DataRate

            If Info_AP(matr).LORA_Enable_RxWindow2_DataRate = "0" Then
                .CheckBox8B_3.Checked = False
                .NumericUpDown8B_3.Enabled = False
            Else
                .CheckBox8B_3.Checked = True
                .NumericUpDown8B_3.Enabled = True
            End If

            .NumericUpDown8B_4.Value = Info_AP(matr).LORA_RxWindow2_Frequency

            If Info_AP(matr).LORA_Enable_RxWindow2_Frequency = "0" Then
                .CheckBox8B_4.Checked = False
                .NumericUpDown8B_4.Enabled = False
            Else
                .CheckBox8B_4.Checked = True
                .NumericUpDown8B_4.Enabled = True
            End If

            ' After the stored values are in place, the form's colors are reset, its modified flag
            ' is cleared and Apply is disabled, because the controls now match the record and
            ' there is nothing to send.
            .Reset_BackColor()
            fg_modifyvalue_LORA = False
            fg_load_setupLORA = True
            .Button_Reload.Enabled = True
            .Button_Apply.Enabled = False
            .Button_Exit.Enabled = True

            .Cursor = Cursors.Default

        End With

    End Sub

    Sub AggiornaImpostaGSM()

        Dim FormImposta_GSM As FormImposta_GSM
        FormImposta_GSM = My.Forms.FormImposta_GSM

        fg_load_setupGSM = False
        With FormImposta_GSM
            .TextBox29.Text = Info_AP(matr).GSM_user_code
            .TextBox30.Text = Info_AP(matr).GSM_psw
            .TextBox3.Text = Info_AP(matr).GSM_pin
            .TextBox4.Text = Info_AP(matr).GSM_apn
            .TextBox7.Text = Info_AP(matr).GSM_ret_email
            .TextBox1.Text = Info_AP(matr).GSM_smtp_user
            .TextBox2.Text = Info_AP(matr).GSM_smtp_psw
            .TextBox5.Text = Info_AP(matr).GSM_smtp_server
            .TextBox6.Text = Info_AP(matr).GSM_smtp_port

            ' This flag is compared with "1", unlike most others that are compared with "0", so an
            ' empty or unknown value leaves CheckBox1 unchecked.
            If Info_AP(matr).GSM_smtp_cfg = "1" Then
                .CheckBox1.Checked = True
            Else
                .CheckBox1.Checked = False
            End If

            If Info_AP(matr).GSM_language = "0" Then
                .ComboBox_Lingue_GSM.SelectedIndex = 0
            Else
                .ComboBox_Lingue_GSM.SelectedIndex = 1
            End If

            .TextBox13.Text = Info_AP(matr).GSM_email_0
            .TextBox14.Text = Info_AP(matr).GSM_email_1
            .TextBox15.Text = Info_AP(matr).GSM_email_2
            .TextBox16.Text = Info_AP(matr).GSM_email_3
            If Info_AP(matr).GSM_emailstatus = "0" Then
                .CheckBox2.Checked = False
            Else
                .CheckBox2.Checked = True
            End If
            ' The stored period is shifted by one to get the combo index: "0" selects index 1 and
            ' "-1" selects index 0. The same offset is used for the ftp and http periods.
            .ComboBox1.SelectedIndex = CInt(Info_AP(matr).GSM_emailperiod) + 1


            .TextBox8.Text = Info_AP(matr).GSM_ftp_server
            .TextBox9.Text = Info_AP(matr).GSM_ftp_user
            .TextBox10.Text = Info_AP(matr).GSM_ftp_psw
            .TextBox11.Text = Info_AP(matr).GSM_ftp_file_dest
            .TextBox12.Text = Info_AP(matr).GSM_ftp_port

            If Info_AP(matr).GSM_ftpstatus = "0" Then
                .CheckBox_ftp_periodico.Checked = False
            Else
                .CheckBox_ftp_periodico.Checked = True
            End If
            .ComboBox_Periodo_ftp.SelectedIndex = CInt(Info_AP(matr).GSM_ftpperiod) + 1

            .TextBox22.Text = Info_AP(matr).GSM_num_0
            .TextBox21.Text = Info_AP(matr).GSM_num_1
            .TextBox20.Text = Info_AP(matr).GSM_num_2
            .TextBox19.Text = Info_AP(matr).GSM_num_3
            .TextKeywordSms.Text = Info_AP(matr).GSM_sms_encode
            ' Codes "1" to "3" map to indexes 0 to 2. Any other code leaves ComboBox2 on whatever
            ' it showed before, and the same holds for ComboBox3 below.
            If Info_AP(matr).GSM_email_modo_trasmissione = "1" Then
                .ComboBox2.SelectedIndex = 0
            End If
            If Info_AP(matr).GSM_email_modo_trasmissione = "2" Then
                .ComboBox2.SelectedIndex = 1
            End If
            If Info_AP(matr).GSM_email_modo_trasmissione = "3" Then
                .ComboBox2.SelectedIndex = 2
            End If
            If Info_AP(matr).GSM_ftp_modo_trasmissione = "1" Then
                .ComboBox3.SelectedIndex = 0
            End If
            If Info_AP(matr).GSM_ftp_modo_trasmissione = "2" Then
                .ComboBox3.SelectedIndex = 1
            End If
            If Info_AP(matr).GSM_ftp_modo_trasmissione = "3" Then
                .ComboBox3.SelectedIndex = 2
            End If

            ' The list is rebuilt on every load, and Items.Clear resets SelectedIndex to -1. A
            ' security code other than "0" or "1" therefore leaves nothing selected unless the TLS
            ' case below picks index 2.
            .ComboBox4.Items.Clear()
            .ComboBox4.Items.Add(StringaTesto(3719))  'Normal
            .ComboBox4.Items.Add(StringaTesto(3720))  'Ssl
            If Info_AP(matr).GSM_sicurezza_email = "0" Then
                .ComboBox4.SelectedIndex = 0
            End If
            If Info_AP(matr).GSM_sicurezza_email = "1" Then
                .ComboBox4.SelectedIndex = 1
            End If

            ' Only option "2" adds the third entry, so security code "2" can be selected only for
            ' that option. Option values other than "0", "1" or "2" leave the label and combo
            ' visibility as they were.
            Select Case Info_AP(matr).GSM_smtpOption
                Case "0"
                    .Label110.Visible = False
                    .ComboBox4.Visible = False
                Case "1"
                    .Label110.Visible = True
                    .ComboBox4.Visible = True

                Case "2"
                    .Label110.Visible = True
                    .ComboBox4.Visible = True
                    .ComboBox4.Items.Add(StringaTesto(3721))  'TLS
                    If Info_AP(matr).GSM_sicurezza_email = "2" Then
                        .ComboBox4.SelectedIndex = 2
                    End If
            End Select

            ' Each checkbox is cleared first and then set only when its boolean is True.
            .CheckBox3.Checked = False
            If Info_AP(matr).en_email_al_meas = True Then .CheckBox3.Checked = True
            .CheckBox4.Checked = False
            If Info_AP(matr).en_email_al_rf = True Then .CheckBox4.Checked = True
            .CheckBox6.Checked = False
            If Info_AP(matr).en_sms_al_meas = True Then .CheckBox6.Checked = True
            .CheckBox5.Checked = False
            If Info_AP(matr).en_sms_al_rf = True Then .CheckBox5.Checked = True

            .TextBox17.Text = Info_AP(matr).serveraddress

            .NumericUpDown1.Value = Info_AP(matr).serverport
            If Info_AP(matr).server_active = "1" Then
                .Label107.Text = StringaTesto(3358)
            Else
                .Label107.Text = StringaTesto(3359)
            End If

            .Label108.Text = Info_AP(matr).server_timeout

            .TextBox31.Text = Info_AP(matr).GSM_HTTP_host
            .TextBox27.Text = Info_AP(matr).GSM_HTTP_port
            .TextBox26.Text = Info_AP(matr).GSM_HTTP_absLink
            If Info_AP(matr).GSM_httpstatus = "0" Then
                .CheckBox_http_periodico.Checked = False
            Else
                .CheckBox_http_periodico.Checked = True
            End If
            .ComboBox_Periodo_http.SelectedIndex = CInt(Info_AP(matr).GSM_httpperiod) + 1
            ' For host "h", port "80" and link "p" the preview is "h:80/p". With an empty port it
            ' becomes "h/p", without a colon.
            If Info_AP(matr).GSM_HTTP_port <> "" Then
                .TextBox23.Text = Info_AP(matr).GSM_HTTP_host & ":" & Info_AP(matr).GSM_HTTP_port & "/" & Info_AP(matr).GSM_HTTP_absLink
            Else
                .TextBox23.Text = Info_AP(matr).GSM_HTTP_host & "/" & Info_AP(matr).GSM_HTTP_absLink
            End If

            .Reset_BackColor()
            fg_modifyvalue_GSM = False
            fg_load_setupGSM = True
            .Button_Reload.Enabled = True
            .Button_Apply.Enabled = False
            .Button_Exit.Enabled = True

            .Cursor = Cursors.Default

        End With
    End Sub

    Sub AggiornaImpostaAP()


        Dim Indice As Integer
        Dim hrs As String
        Dim min As String
        Dim arrsplit() As String
        Dim FormImposta_AP As FormImposta_AP
        FormImposta_AP = My.Forms.FormImposta_AP

        ' The load flag stays False while the controls below are filled.
        fg_load_setupAP = False

        With FormImposta_AP
            .Text = "[" & Info_AP(matr).InstrType & "_" & Info_AP(matr).MacAddress & "] " & StringaTesto(2046)

            .Label1B_15B.Text = Info_AP(matr).InstrType & "_" & Info_AP(matr).MacAddress
            ' Only these three instrument types show the Modbus address after the fixed "000"
            ' text, padded to three digits, so address 7 appears as "007".
            If Info_AP(matr).InstrType = "APS" Or Info_AP(matr).InstrType = "APGS" Or Info_AP(matr).InstrType = "APR" Then
                .Label1B_1B.Text = StringaTesto(2176) & " 000.     " & StringaTesto(2177) & " " & String.Format("{0:000}", Info_AP(matr).Modbus_Addr)
            Else
                .Label1B_1B.Text = StringaTesto(2176) & " 000"
            End If

            .Label1B_3B.Text = Info_AP(matr).InstrModel

            ' Level "1" appends " Plus" to the model name. "0" or any other level keeps the plain
            ' model text written just above.
            Select Case Info_AP(matr).Level
                Case "0"

                Case "1"
                    .Label1B_3B.Text = Info_AP(matr).InstrModel & " " & "Plus"
            End Select

            .NumericUpDown1.Value = Info_AP(matr).BatteryLevelThld

            .Label1B_4B.Text = Info_AP(matr).InstrSN
            .Label1B_5B.Text = Info_AP(matr).UserCode
            .Label1B_6B.Text = Info_AP(matr).GroupName
            .Label1B_7B.Text = Info_AP(matr).JoinToken



            .Label1B_8B.Text = Info_AP(matr).InstrFirmVer & "  " & Info_AP(matr).InstrFirmDate


            If Info_AP(matr).AlarmBuzzStatus = "0" Then
                .Label1B_9B.Text = StringaTesto(2043)
            Else
                .Label1B_9B.Text = StringaTesto(2042)
            End If

            If Info_AP(matr).RfBuzzStatus = "0" Then
                .Label1B_10B.Text = StringaTesto(2043)
            Else
                .Label1B_10B.Text = StringaTesto(2042)
            End If

            ' The stored buzzer time is in tenths: 25 becomes 2.5 and is shown as "2.5" through
            ' the 0.0 format.
            Dim RfBuzzTime As Double = Info_AP(matr).RfBuzzTime / 10
            .Label1B_18B.Text = String.Format("{0:0.0}", RfBuzzTime) & " " & StringaTesto(2044)

            .Label1B_11B.Text = Info_AP(matr).RfLogicalChan
            .Label1B_12B.Text = Info_AP(matr).Frequency & " " & StringaTesto(2450)

            ' With no battery, the percentage and life labels get the same text.
            If Info_AP(matr).BatteryPresence = "0" Then
                .Label1B_17B.Text = StringaTesto(2072)
                .Label1B_13B.Text = StringaTesto(2072)

            Else
                ' se presente la batteria controllo la sua carica.
                .Label1B_17B.Text = Info_AP(matr).BatteryPercentage & " %"
                ' BatteryLife holds hours and a fraction separated by "."; without a "." it is
                ' shown as whole hours with 0 min. Example: "3.5" gives 3 h and 5 / 10 * 60 = 30 min.
                arrsplit = Info_AP(matr).BatteryLife.Split(".")

                hrs = arrsplit(0).Trim
                min = If(arrsplit.Length > 1, arrsplit(1).Trim, "0")
                min = (CInt((CDbl(min) / 10 * 60))).ToString
                .Label1B_13B.Text = hrs & " h " & min & " min"
            End If

            ' Power codes "0" to "2" pick one of three texts. Any other code leaves Label1B_14B
            ' with its previous text.
            Select Case Info_AP(matr).Power
                Case "0"
                    .Label1B_14B.Text = StringaTesto(2068)
                Case "1"
                    .Label1B_14B.Text = StringaTesto(2069)
                Case "2"
                    .Label1B_14B.Text = StringaTesto(2070)
            End Select

            .Label1B_16B.Text = Info_AP(matr).HopMax

            .Label1B_19B.Text = Info_AP(matr).Memory_cycle

            .TextBox2B_1.Text = Info_AP(matr).UserCode
            .TextBox2B_2.Text = Info_AP(matr).GroupName

            If Info_AP(matr).EnableReconn = "0" Then
                .CheckBox2B_1.Checked = False
            Else
                .CheckBox2B_1.Checked = True
            End If
            ' Each buzzer status drives a pair of radio buttons. "0" checks the second button of
            ' the pair and anything else checks the first.
            If Info_AP(matr).AlarmBuzzStatus = "0" Then
                .RadioButton2B_1.Checked = False
                .RadioButton2B_2.Checked = True
            Else
                .RadioButton2B_1.Checked = True
                .RadioButton2B_2.Checked = False
            End If
            If Info_AP(matr).RfBuzzStatus = "0" Then
                .RadioButton2B_3.Checked = False
                .RadioButton2B_4.Checked = True
            Else
                .RadioButton2B_3.Checked = True
                .RadioButton2B_4.Checked = False
            End If
            ' Same tenths scaling as the label above: 25 sets the control to 2.5.
            .NumericUpDown2B_2.Value = Info_AP(matr).RfBuzzTime / 10
            If Info_AP(matr).UmTemp = "0" Then
                .ComboBox3B_1.Text = strUmTemperature(0)
            Else
                .ComboBox3B_1.Text = strUmTemperature(1)
            End If
            ' Stored unit codes are offset into the name arrays. A pressure code of 5 gives
            ' strUmPressure(0) and 7 gives strUmPressure(2). Wind codes start at 17, so 17 gives
            ' strUmAirSpeed(0).
            .ComboBox3B_2.Text = strUmPressure(CInt(Info_AP(matr).UmPress) - 5)
            .ComboBox3B_3.Text = strUmAirSpeed(CInt(Info_AP(matr).UmWind) - 17)
            .ComboBox3B_4.Text = unitMeas(Info_AP(matr).UmPioggia)
            .ComboBox3B_5.Text = unitMeas(Info_AP(matr).UmPressDiff_r4)
            .ComboBox3B_6.Text = unitMeas(Info_AP(matr).UmPressDiff_r1_r2_r3_r5)

            ' An enable code of "0" greys out the matching unit combo, while any other value
            ' leaves it usable. The combo still shows the stored unit either way.
            If Info_AP(matr).UmTemp_Enable = "0" Then
                .ComboBox3B_1.Enabled = False
            Else
                .ComboBox3B_1.Enabled = True
            End If

            If Info_AP(matr).UmPress_Enable = "0" Then
                .ComboBox3B_2.Enabled = False
            Else
                .ComboBox3B_2.Enabled = True
            End If

            If Info_AP(matr).UmWind_Enable = "0" Then
                .ComboBox3B_3.Enabled = False
            Else
                .ComboBox3B_3.Enabled = True
            End If
            If Info_AP(matr).UmPressDiff_r4_Enable = "0" Then
                .ComboBox3B_5.Enabled = False
            Else
                .ComboBox3B_5.Enabled = True
            End If
            If Info_AP(matr).UmPressDiff_r1_r2_r3_r5_Enable = "0" Then
                .ComboBox3B_6.Enabled = False
            Else
                .ComboBox3B_6.Enabled = True
            End If

            If Info_AP(matr).UmPioggia_Enable = "0" Then
                .ComboBox3B_4.Enabled = False
            Else
                .ComboBox3B_4.Enabled = True
            End If

            ' The six unit checkboxes start unchecked on every load, whatever they showed before.
            .CheckBox3B_1.Checked = False
            .CheckBox3B_2.Checked = False
            .CheckBox3B_3.Checked = False
            .CheckBox3B_4.Checked = False
            .CheckBox3B_5.Checked = False
            .CheckBox3B_6.Checked = False

            .ComboBox4B_1.Text = Info_AP(matr).RfLogicalChan
            .TextBox6B_1.Text = ""
            .Button6B_1.Enabled = False
            ' This text is replaced as soon as LoadAdressID returns, with a message built around
            ' the Modbus address in three-digit form.
            .Label7B_1.Text = StringaTesto(1535)
            .LoadAdressID()
            .Label7B_1.Text = StringaTesto(2253)
            .Label7B_1.Text &= " " & StringaTesto(2114)
            .Label7B_1.Text &= " " & String.Format("{0:000}", Info_AP(matr).Modbus_Addr) & ". "
            .Label7B_1.Text &= StringaTesto(2115)

            ' The first entry is shown only when the list has items, which avoids indexing an
            ' empty list.
            If .comboBox7B_5.Items.Count > 0 Then .comboBox7B_5.Text = .comboBox7B_5.Items(0)
            ' The stored Modbus baud rate, parity/stop and wait codes are passed through
            ' baud_MODBUS, parita_MODBUS and attesa_MODBUS to get the text shown in each combo.
            .ComboBox7B_1.Text = baud_MODBUS(Info_AP(matr).Modbus_baudrate)
            .ComboBox7B_3.Text = parita_MODBUS(Info_AP(matr).Modbus_paritystop)
            .ComboBox7B_4.Text = attesa_MODBUS(Info_AP(matr).Modbus_attesa)

            ' PasswordEnable "0" checks the first radio button and picks one group caption. Any
            ' other value checks the second button and picks the other caption.
            If Info_AP(matr).PasswordEnable = "0" Then
                .RadioButton7B_1.Checked = True
                .RadioButton7B_2.Checked = False
                .GroupBox7B_2.Text = StringaTesto(2131)
            Else
                .RadioButton7B_1.Checked = False
                .RadioButton7B_2.Checked = True
                .GroupBox7B_2.Text = StringaTesto(2132)
            End If

            ' The start address is shown with three digits, so "5" becomes "005". If the stored
            ' text cannot be converted to a number, 2 is shown instead.
            Try
                .ComboBox7B_7.Text = String.Format("{0:000}", Convert.ToDecimal(Info_AP(matr).Modbus_startAddr))
            Catch ex As Exception
                .ComboBox7B_7.Text = 2
            End Try

            ' Same three-digit formatting for the end address, with 247 shown when conversion
            ' fails.
            Try
                .ComboBox7B_8.Text = String.Format("{0:000}", Convert.ToDecimal(Info_AP(matr).Modbus_endAddr))
            Catch ex As Exception
                .ComboBox7B_8.Text = 247
            End Try

            .Button7B_1.Enabled = True

            ' carico il valore che interessa della combo box
            .comboBox7B_6.Items.Clear()
            ' Item 0 is always the record's own Modbus address. It is followed by the AddrID of
            ' each Info_NET slot, from 0 to 255, whose Present flag is set, in slot order.
            .comboBox7B_6.Items.Add(String.Format("{0:000}", Info_AP(matr).Modbus_Addr))
            For Indice = 0 To 255
                If Info_NET(matr, Indice).Present Then
                    .comboBox7B_6.Items.Add(String.Format("{0:000}", CInt(Info_NET(matr, Indice).AddrID)))
                End If
            Next
            ' The combo opens on item 0, the record's own address. Item 0 always exists because it
            ' is added before the loop.
            .comboBox7B_6.Text = .comboBox7B_6.Items(0)

            ' The form ends with Apply disabled and the file, report and Panel9 controls enabled.
            ' The modified flag is cleared and the load flag is set back to True only after every
            ' control has been written.
            .Button_Apply.Enabled = False
            .Button_Reload.Enabled = True
            .Button_Exit.Enabled = True
            .Button_Open.Enabled = True
            .Button_Save.Enabled = True
            .Panel9.Enabled = True
            .Button_reportAP.Enabled = True
            .Cursor = Cursors.Default
            .Reset_BackColor()
            fg_modifyvalue_AP = False
            fg_load_setupAP = True

            ' The text box is emptied on each load and both of its buttons are enabled.
            .RichTextBox8B_1.Text = ""
            .Button8B_1.Enabled = True
            .Button8B_2.Enabled = True

        End With

    End Sub

#End Region

End Class
