''' <summary>The channel rows of the end device setup against the access point stand-in.</summary>
Partial Public Class HD35APSDeviceTests

    <Fact>
    Public Sub Setup_EndDevice_ThresholdEnableEmailAlarmNameAndAlarmDelayOnTheDevice_ReadBackOnReload()
        Avvia()
        Connetti()
        V.SetED_state = -1 : V.Sub_SetED_state = 0 : V.fg_CFR21_IxteNix = False : V.fg_CFR21_part11 = False
        Dim c As FormImposta_ED = SetupED(1)
        Try
            Assert.Equal(5.5D, c.NumUpDw_B(0).Value)   ' channel 1's upper threshold on the stand-in
            Assert.True(c.CheckBoxM_x(1).Checked)
            c.NumUpDw_B(0).Value = 7.5D
            c.CheckBoxM_x(1).Checked = False : c.CheckBoxM_13.Checked = True
            c.ChkBox_A(0).Checked = True : c.ChkBox_B(1).Checked = True   ' e-mail alarms: channel 1 low, channel 2 high
            c.TextBox8B_x(0).Text = "DOOR"   ' channel 1's name
            ' The box is toggled rather than set, so it differs from the loaded value whatever
            ' that was; the DAf check below builds its expected line from the box's final state.
            c.CheckBox4B_4.Checked = Not c.CheckBox4B_4.Checked   ' the battery e-mail alarm
            c.NumericUpDown_9B_Sx(0).Value = 3D : c.ComboBox_9B_Ix(0).SelectedIndex = 2   ' alarm threshold and delay
            Premi(c.Button_Apply)
            Gira(Function() V.SetED_state = -1 AndAlso V.fg_load_setupED AndAlso f.ListBox_SerCmd.Items.Count = 0)
            ' The 7.5 set above comes back as 75, so the threshold is expected in tenths.
            Assert.StartsWith("<001>TU;0;75;", ap.Rispondi("<001>TU"))
            Assert.Equal("<001>DL;1;1", ap.Rispondi("<001>DL").Trim)
            Assert.Equal("<000>DAb;7;1;0;1;1;2", ap.Rispondi("<000>DAb").Trim)
            Assert.Equal("<001>Dm;0;DOOR", ap.Rispondi("<001>Dm").Trim)
            Assert.Equal("<000>DAf;7;1;" & If(c.CheckBox4B_2.Checked, 1, 0) & ";" & If(c.CheckBox4B_4.Checked, 1, 0), ap.Rispondi("<000>DAf").Trim)
            Assert.Equal("<001>TH;0;3;1;0", ap.Rispondi("<001>TH").Trim)
            Assert.Equal("<001>Td;0;2;1;0", ap.Rispondi("<001>Td").Trim)
            ' Each checked control is first moved away from its applied value, so the wait after
            ' Reload can only pass once the values are read back from the device.
            c.NumUpDw_B(0).Value = 6D : c.CheckBoxM_x(1).Checked = True : c.CheckBoxM_13.Checked = False : c.NumericUpDown_9B_Sx(0).Value = 0D : c.ComboBox_9B_Ix(0).SelectedIndex = 0
            Premi(c.Button_Reload)
            Gira(Function() c.NumUpDw_B(0).Value = 7.5D AndAlso Not c.CheckBoxM_x(1).Checked AndAlso c.CheckBoxM_13.Checked AndAlso c.NumericUpDown_9B_Sx(0).Value = 3D AndAlso c.ComboBox_9B_Ix(0).SelectedIndex = 2)
        Finally
            c.Dispose()
        End Try
    End Sub

End Class
