' Refreshes three settings dialogs from cached device records: one for an AL device, one for the
' clock and one for an RE device. The AL and RE methods read Info_NET(matr, addrED), and the clock
' method reads Info_AP(matr). They copy fields into labels, text boxes, radio buttons, check boxes
' and numeric controls, with fixed texts taken from StringaTesto by number. Each method sets its
' Variabili.fg_load_setup flag to False before filling and back to True only at the end, so the
' flag is False for the whole span in which controls change. The AL and RE methods also reset
' their request flags to -1 and clear their modification flag.
Imports ICSharpCode.SharpZipLib.Zip
Imports Microsoft.Win32
Imports System.Math

Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form


#Region "AggiornaImpostaAL"
    ''' <summary>
    ''' Fills FormImposta_AL from the record at Info_NET(matr, addrED). On return Apply is disabled,
    ''' Exit and Panel9 are enabled, back colours are reset and fg_modifyvalue_AL is False.
    ''' </summary>
    Public Sub AggiornaImpostaAL(addrED As Integer)
        '--------------------------------------
        'AGGIORNA PANNELLO AL
        '--------------------------------------
        Dim panelconfAL = FormImposta_AL

        ' If an exception escapes before the last line (for example from the unwrapped Boolean
        ' assignments further down), the method leaves early and this flag stays False.
        Variabili.fg_load_setupAL = False

        ' The title is "[" + InstrType + "_" + MacAddress + "] " + text 2084; a type "AL" with MAC
        ' "0A1B" gives "[AL_0A1B] " followed by that text.
        panelconfAL.Text = "[" & Info_NET(matr, addrED).InstrType & "_" & Info_NET(matr, addrED).MacAddress & "] " & StringaTesto(2084)


        panelconfAL.Label1B_17B.Text = Info_NET(matr, addrED).InstrType & "_" & Info_NET(matr, addrED).MacAddress
        panelconfAL.Label1B_1B.Text = Info_NET(matr, addrED).AddrID
        panelconfAL.Label1B_3B.Text = Info_NET(matr, addrED).InstrModel
        panelconfAL.Label1B_4B.Text = Info_NET(matr, addrED).InstrSN
        panelconfAL.Label1B_5B.Text = Info_NET(matr, addrED).UserCode
        panelconfAL.Label1B_6B.Text = Info_NET(matr, addrED).GroupName
        panelconfAL.Label1B_7B.Text = Info_NET(matr, addrED).InstrFirmVer & "  " & Info_NET(matr, addrED).InstrFirmDate
        ' table_RFTime is indexed by RF_Log_Time. The label shows the trimmed entry, while
        ' ComboBox3B_1 further down gets the untrimmed one.
        panelconfAL.Label1B_8B.Text = table_RFTime(Info_NET(matr, addrED).RF_Log_Time).Trim()

        panelconfAL.Label1B_11B.Text = Info_NET(matr, addrED).ConnStatus
        ' Only the exact string "0" selects text 1739; any other value, empty included, shows text
        ' 1740. The same test drives the buzzer radio buttons below.
        If (Info_NET(matr, addrED).ActiveBuzzer = "0") Then
            panelconfAL.Label1B_12B.Text = StringaTesto(1739)
        Else
            panelconfAL.Label1B_12B.Text = StringaTesto(1740)
        End If
        panelconfAL.Label1B_13B.Text = "Ch.: " & Info_NET(matr, addrED).LogicalChannel & "  -  Freq.: "
        panelconfAL.Label1B_13B.Text &= Info_NET(matr, addrED).Frequency & " " & StringaTesto(2450)

        panelconfAL.Label1B_14B.Text = StringaTesto(2165) & ": " & Info_NET(matr, addrED).Battery_Lev & "  " & StringaTesto(2166) & ": " & Info_NET(matr, addrED).BatteryLife
        If (Info_NET(matr, addrED).ErrStatus = "0") Then
            panelconfAL.Label1B_18B.Text = StringaTesto(2099)
        Else
            panelconfAL.Label1B_18B.Text = StringaTesto(2098)
        End If

        ' The combo is reset to its first item only when it has items; an empty list leaves its
        ' text unchanged.
        If (panelconfAL.comboBox2B_1.Items.Count > 0) Then panelconfAL.comboBox2B_1.Text = panelconfAL.comboBox2B_1.Items(0)
        ' Only "1" and "0" are handled; any other value leaves both radio buttons and Label7B_2 as
        ' they were from the previous load.
        Select Case Info_NET(matr, addrED).memberModbus
            Case "1"
                panelconfAL.RadioButton2B_4.Checked = True
                panelconfAL.RadioButton2B_5.Checked = False

                panelconfAL.Label7B_2.Text = panelconfAL.RadioButton2B_4.Text
            Case "0"
                panelconfAL.RadioButton2B_4.Checked = False
                panelconfAL.RadioButton2B_5.Checked = True

                panelconfAL.Label7B_2.Text = panelconfAL.RadioButton2B_5.Text
        End Select

        panelconfAL.LoadAdressID()
        panelconfAL.TextBox2B_1.Text = Info_NET(matr, addrED).UserCode
        panelconfAL.TextBox2B_2.Text = Info_NET(matr, addrED).GroupName

        panelconfAL.Button2B_1.Enabled = True
        ' Label2B_1 is rebuilt from scratch: text 2023, a space, text 2114, a space, AddrID and ".
        ' ", then text 2115.
        panelconfAL.Label2B_1.Text = StringaTesto(2023)


        panelconfAL.Label2B_1.Text &= " " & StringaTesto(2114)
        panelconfAL.Label2B_1.Text &= " " & Info_NET(matr, addrED).AddrID & ". "
        panelconfAL.Label2B_1.Text &= StringaTesto(2115)

        panelconfAL.ComboBox3B_1.Text = table_RFTime(Info_NET(matr, addrED).RF_Log_Time)


        ' Buzzer "0" checks RadioButton4B_2; every other value checks RadioButton4B_1. The two are
        ' always set as opposites.
        If (Info_NET(matr, addrED).ActiveBuzzer = "0") Then
            panelconfAL.RadioButton4B_1.Checked = False
            panelconfAL.RadioButton4B_2.Checked = True

        Else
            panelconfAL.RadioButton4B_1.Checked = True
            panelconfAL.RadioButton4B_2.Checked = False

        End If
        ' The empty Catch means a value that cannot be converted to Boolean leaves CheckBox8B_1 in
        ' its previous state. The next two assignments are not wrapped, so a failure there ends
        ' the method.
        Try
            panelconfAL.CheckBox8B_1.Checked = Info_NET(matr, addrED).RL_1_en_meas
        Catch ex As Exception

        End Try
        panelconfAL.CheckBox8B_2.Checked = Info_NET(matr, addrED).RL_1_en_rf
        panelconfAL.CheckBox1.Checked = Info_NET(matr, addrED).RL_1_always_act
        ' The relay 1 timing table is usable only while the always-active box is unchecked.
        panelconfAL.TableLayoutPanel8B_2.Enabled = Not (panelconfAL.CheckBox1.Checked)
        ' Setting Value outside Minimum..Maximum throws ArgumentOutOfRangeException, and a field
        ' that does not convert throws too. Either way the control falls back to its Minimum. For
        ' example, a value above Maximum is shown as Minimum, not clipped to Maximum.
        Try
            panelconfAL.NumericUpDown8B_1.Value = Info_NET(matr, addrED).RL_1_act
        Catch ex As Exception
            panelconfAL.NumericUpDown8B_1.Value = panelconfAL.NumericUpDown8B_1.Minimum
        End Try
        Try
            panelconfAL.NumericUpDown8B_2.Value = Info_NET(matr, addrED).RL_1_deact
        Catch ex As Exception
            panelconfAL.NumericUpDown8B_2.Value = panelconfAL.NumericUpDown8B_2.Minimum
        End Try
        Try
            panelconfAL.NumericUpDown8B_3.Value = Info_NET(matr, addrED).RL_1_n_cicli
        Catch ex As Exception
            panelconfAL.NumericUpDown8B_3.Value = panelconfAL.NumericUpDown8B_3.Minimum
        End Try

        ' Relay 2 follows the same pattern as relay 1, but here the measurement check box is not
        ' inside a Try.
        panelconfAL.CheckBox8B_3.Checked = Info_NET(matr, addrED).RL_2_en_meas
        panelconfAL.CheckBox8B_4.Checked = Info_NET(matr, addrED).RL_2_en_rf
        panelconfAL.CheckBox2.Checked = Info_NET(matr, addrED).RL_2_always_act
        panelconfAL.TableLayoutPanel8B_3.Enabled = Not (panelconfAL.CheckBox2.Checked)


        Try
            panelconfAL.NumericUpDown8B_4.Value = Info_NET(matr, addrED).RL_2_act
        Catch ex As Exception
            panelconfAL.NumericUpDown8B_4.Value = panelconfAL.NumericUpDown8B_4.Minimum
        End Try
        Try
            panelconfAL.NumericUpDown8B_5.Value = Info_NET(matr, addrED).RL_2_deact
        Catch ex As Exception
            panelconfAL.NumericUpDown8B_5.Value = panelconfAL.NumericUpDown8B_5.Minimum
        End Try
        Try
            panelconfAL.NumericUpDown8B_6.Value = Info_NET(matr, addrED).RL_2_n_cicli
        Catch ex As Exception
            panelconfAL.NumericUpDown8B_6.Value = panelconfAL.NumericUpDown8B_6.Minimum
        End Try


        ' Every AL request flag, plus fg_dump_lista_Modbus, is reset to -1 on each refresh, so
        ' none carries over from the previous device or load.
        fg_req_AL_cambio_Addr = -1
        fg_req_AL_Appartiene_Modbus = -1
        fg_req_AL_user_code = -1
        fg_req_AL_group = -1
        fg_refresh_AL = -1

        fg_req_AL_buzzer_test = -1
        fg_req_AL_rf_log_interval = -1
        fg_dump_lista_Modbus = -1

        fg_req_AL_buzzer_meas = -1
        fg_req_AL_rele1 = -1
        fg_req_AL_rele2 = -1



        panelconfAL.Button_Apply.Enabled = False
        panelconfAL.Button_Exit.Enabled = True
        panelconfAL.Panel9.Enabled = True
        panelconfAL.Cursor = Cursors.Default
        panelconfAL.Reset_BackColor()
        fg_modifyvalue_AL = False

        Variabili.fg_load_setupAL = True

    End Sub

#End Region


    ''' <summary>
    ''' Fills FormImposta_Clock from Info_AP(matr) alone; unlike the other two methods it takes no
    ''' device index.
    ''' </summary>
    Public Sub AggiornaImpostaCLOCK()
        '--------------------------------------
        'AGGIORNA PANNELLO CLOCK
        '--------------------------------------
        Dim panelconfCLOCK = FormImposta_Clock


        Variabili.fg_load_setupCLOCK = False

        ' Only the value 1 checks the box; 0 or any other value leaves it unchecked. The same
        ' holds for the time-zone flag below.
        If Info_AP(matr).net_auto_time_sync = 1 Then
            panelconfCLOCK.CheckBox2.Checked = True
        Else
            panelconfCLOCK.CheckBox2.Checked = False
        End If
        If Info_AP(matr).net_auto_time_zone = 1 Then
            panelconfCLOCK.CheckBox3.Checked = True
        Else
            panelconfCLOCK.CheckBox3.Checked = False
        End If
        ' A net_offset_id below -1 or at or beyond the item count makes ComboBox.SelectedIndex
        ' throw; -1 clears the selection.
        panelconfCLOCK.ComboBox_fusi.SelectedIndex = Info_AP(matr).net_offset_id

        panelconfCLOCK.Button_Apply.Enabled = True
        panelconfCLOCK.Button_Cancel.Enabled = True
        panelconfCLOCK.Button_Reload.Enabled = True
        panelconfCLOCK.Cursor = Cursors.Default
        panelconfCLOCK.Reset_BackColor()
        ' For the listed models, CheckBox1 and the manual time panel are both disabled while
        ' automatic sync (CheckBox2) is on. For other models CheckBox1 stays enabled and the panel
        ' depends on CheckBox1 instead.
        If Info_AP(matr).InstrModel = "HD35APG" Or Info_AP(matr).InstrModel = "HD35AP3G" Or Info_AP(matr).InstrModel = "HD35AP4G" Or Info_AP(matr).InstrModel = "HD35APGS" Or Info_AP(matr).InstrModel = "HD35AP3GS" Or Info_AP(matr).InstrModel = "HD35AP4GS" Or Info_AP(matr).InstrModel = "HD35APW" Or Info_AP(matr).InstrModel = "HD35APR" Then
            panelconfCLOCK.CheckBox1.Enabled = Not (panelconfCLOCK.CheckBox2.Checked)
            panelconfCLOCK.TableLayoutPanel3.Enabled = Not (panelconfCLOCK.CheckBox2.Checked)
        Else
            panelconfCLOCK.CheckBox1.Enabled = True
            panelconfCLOCK.TableLayoutPanel3.Enabled = Not (panelconfCLOCK.CheckBox1.Checked)
        End If
        ' The time-zone list is editable only while automatic time zone is off.
        panelconfCLOCK.ComboBox_fusi.Enabled = Not (panelconfCLOCK.CheckBox3.Checked)

        Variabili.fg_load_setupCLOCK = True
    End Sub

#Region "AggiornaImpostaRE"
    ''' <summary>
    ''' Fills FormImposta_RE from Info_NET(matr, addrED). On return Apply is disabled, back colours
    ''' are reset and fg_modifyvalue_RE is False.
    ''' </summary>
    Public Sub AggiornaImpostaRE(addrED As Integer)
        '--------------------------------------
        'AGGIORNA PANNELLO RE
        '--------------------------------------
        Dim panelconfRE = FormImposta_RE

        Variabili.fg_load_setupRE = False

        panelconfRE.Text = "[" & Info_NET(matr, addrED).InstrType & "_" & Info_NET(matr, addrED).MacAddress & "] " & StringaTesto(2112)
        panelconfRE.Label1B_1B.Text = Info_NET(matr, addrED).InstrType & "_" & Info_NET(matr, addrED).MacAddress
        panelconfRE.Label1B_2B.Text = Info_NET(matr, addrED).AddrID
        panelconfRE.Label1B_3B.Text = Info_NET(matr, addrED).InstrModel
        panelconfRE.Label1B_4B.Text = Info_NET(matr, addrED).InstrSN

        panelconfRE.Label1B_5B.Text = Info_NET(matr, addrED).UserCode
        panelconfRE.Label1B_6B.Text = Info_NET(matr, addrED).GroupName

        panelconfRE.Label1B_7B.Text = Info_NET(matr, addrED).InstrFirmVer & "  " & Info_NET(matr, addrED).InstrFirmDate

        panelconfRE.Label1B_8B.Text = Info_NET(matr, addrED).ConnStatus
        panelconfRE.Label1B_9B.Text = "Ch.: " & Info_NET(matr, addrED).LogicalChannel & "  -  Freq.: "
        panelconfRE.Label1B_9B.Text &= Info_NET(matr, addrED).Frequency & " " & StringaTesto(2450)

        ' The branch is chosen from the record at Variabili.IndirizzoSetup, while the values shown
        ' come from addrED; both name the same record only when the two indexes are equal.
        If Info_NET(matr, Variabili.IndirizzoSetup).InstrType = "RW" Then
            panelconfRE.Label1B_10B.Text = StringaTesto(2165) & ": " & Info_NET(matr, addrED).Battery_Lev & "  " & StringaTesto(2166) & ": " & Info_NET(matr, addrED).BatteryLife
        Else
            ' An empty BatteryPresence leaves both battery labels as they were. "0" puts text 2072
            ' in both, and any other value shows percentage and remaining time.
            If Info_NET(matr, addrED).BatteryPresence <> "" Then
                If Info_NET(matr, addrED).BatteryPresence = "0" Then
                    panelconfRE.Label1B_10B.Text = StringaTesto(2072)
                    panelconfRE.Label1B_11B.Text = StringaTesto(2072)
                Else
                    panelconfRE.Label1B_10B.Text = Info_NET(matr, addrED).BatteryPercentage & " %"

                    Dim words As String() = Info_NET(matr, addrED).BatteryLife.Split(New Char() {"."c})
                    Dim parte1 As String = words(0).Trim
                    Dim parte2 As String = If(words.Length > 1, words(1).Trim, "0")
                    ' BatteryLife is split at the '.' into hours and tenths of an hour, and the
                    ' tenths are turned into minutes. For example, "12.5" gives 5 / 10 * 60 = 30,
                    ' shown as "12 h 30 min". Only one digit after the point gives whole tenths. A
                    ' value with no '.' is shown as whole hours with 0 min.
                    parte2 = CInt(CDbl(parte2) / 10 * 60).ToString
                    panelconfRE.Label1B_11B.Text = parte1 & " h " & parte2 & " min"
                End If
            End If

            ' Power "0", "1" and "2" map to texts 2068, 2069 and 2070; other values leave
            ' Label1B_12B unchanged. This runs only outside the "RW" branch.
            Select Case Info_NET(matr, addrED).Power
                Case "0"
                    panelconfRE.Label1B_12B.Text = StringaTesto(2068)
                Case "1"
                    panelconfRE.Label1B_12B.Text = StringaTesto(2069)
                Case "2"
                    panelconfRE.Label1B_12B.Text = StringaTesto(2070)
            End Select

        End If
        If (Info_NET(matr, addrED).ErrStatus = "0") Then
            panelconfRE.Label1B_14B.Text = StringaTesto(2099)
        Else
            panelconfRE.Label1B_14B.Text = StringaTesto(2098)
        End If
        panelconfRE.LoadAdressID()
        panelconfRE.TextBox2B_1.Text = Info_NET(matr, addrED).UserCode
        panelconfRE.TextBox2B_2.Text = Info_NET(matr, addrED).GroupName

        panelconfRE.Button2B_1.Enabled = True
        panelconfRE.Label2B_1.Text = StringaTesto(2023)


        panelconfRE.Label2B_1.Text &= " " & StringaTesto(2114)
        panelconfRE.Label2B_1.Text &= " " & Info_NET(matr, addrED).AddrID & ". "
        panelconfRE.Label2B_1.Text &= StringaTesto(2115)

        ' As in the AL panel, the combo text is reset only when it has items, and a memberModbus
        ' other than "1" or "0" leaves the radio buttons untouched.
        If (panelconfRE.comboBox2B_1.Items.Count > 0) Then panelconfRE.comboBox2B_1.Text = panelconfRE.comboBox2B_1.Items(0)
        Select Case Info_NET(matr, addrED).memberModbus
            Case "1"
                panelconfRE.RadioButton2B_4.Checked = True
                panelconfRE.RadioButton2B_5.Checked = False

                panelconfRE.Label7B_2.Text = panelconfRE.RadioButton2B_4.Text
            Case "0"
                panelconfRE.RadioButton2B_4.Checked = False
                panelconfRE.RadioButton2B_5.Checked = True

                panelconfRE.Label7B_2.Text = panelconfRE.RadioButton2B_5.Text
        End Select
        ' The RE request flags are reset to -1 so that nothing pending from an earlier load
        ' survives the refresh.
        fg_req_RE_cambio_Addr = -1
        fg_req_RE_user_code = -1
        fg_req_RE_group = -1
        fg_req_RE_buzzer_test = -1
        fg_req_RE_reset_batteria = -1
        fg_refresh_RE = -1

        panelconfRE.Button_Apply.Enabled = False
        panelconfRE.Button_Exit.Enabled = True
        panelconfRE.Panel9.Enabled = True
        panelconfRE.Cursor = Cursors.Default
        panelconfRE.Reset_BackColor()
        fg_modifyvalue_RE = False

        Variabili.fg_load_setupRE = True
        ' This repeats the reset from above after the load flag is already True;
        ' fg_req_RE_cambio_Addr is -1 on return either way.
        fg_req_RE_cambio_Addr = -1
    End Sub

#End Region

End Class
