''' <summary>The radio network's setup and the log interval of every device, against the access point stand-in.</summary>
Partial Public Class HD35APSDeviceTests

    <Fact>
    Public Sub Setup_Network_JoinTokenAndHopsOnTheAccessPoint_ReadBackOnReload()
        Avvia()
        Connetti()
        V.SetNET_state = -1 : V.fg_CFR21_IxteNix = False : V.fg_CFR21_part11 = False
        Gira(Function() f.ReteToolStripMenuItem.Enabled)   ' as the connected state shows (Timer3)
        f.ReteToolStripMenuItem.PerformClick()
        Dim c As FormImposta_NET = HD35AP_S.My.MyProject.Forms.FormImposta_NET
        Try
            Gira(Function() c.Button_Reload.Enabled)
            Assert.Equal(1D, c.NumericUpDown6B_2.Value)   ' the hops the access point holds
            c.NumericUpDown6B_1.Value = 4321
            c.NumericUpDown6B_2.Value = 3
            Dim inviati As Integer = f.ListBoxTx.Items.Count
            Premi(c.Button_Apply)
            Gira(Function() V.SetNET_state = -1 AndAlso c.Button_Reload.Enabled)
            Assert.Equal("<000>JZ;4321;1", ap.Rispondi("<000>JZ").Trim)
            Assert.Equal("<000>JH;3", ap.Rispondi("<000>JH").Trim)
            ' Only the changed settings are sent: not the latency, left as it was.
            Assert.DoesNotContain(f.ListBoxTx.Items.Cast(Of Object).Skip(inviati), Function(i) CStr(i).StartsWith("<000>Sl;"))
            c.NumericUpDown6B_1.Value = 0 : c.NumericUpDown6B_2.Value = 1
            ap.TokenModificabile = "0"   ' the access point locks its join token
            Premi(c.Button_Reload)
            Gira(Function() c.Button_Reload.Enabled)
            Assert.Equal(4321D, c.NumericUpDown6B_1.Value)
            Assert.False(c.NumericUpDown6B_1.Enabled)
            Assert.Equal(3D, c.NumericUpDown6B_2.Value)
            Assert.False(c.Button_Apply.Enabled)
        Finally
            c.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Setup_RfLogTime_IntervalOfEveryDevice_TakenByTheDevices_ShownOnReopening()
        Avvia()
        Connetti()
        V.SetAllED_state = -1
        Gira(Function() f.SetuploggingToolStripMenuItem.Enabled)   ' the menu's modal dialog, shown here modeless
        Dim c As FormRF_LOG_time = HD35AP_S.My.MyProject.Forms.FormRF_LOG_time
        Try
            c.Show()
            Dim combo() As ComboBox = c.Panel1.Controls.OfType(Of ComboBox).ToArray()   ' per device: RF, measure, status, mode
            Assert.Equal(6, combo(0).SelectedIndex)   ' the stand-in logs every 60 s
            combo(0).SelectedIndex = 4
            combo(5).SelectedIndex = 2
            combo(6).SelectedIndex = 1 - combo(6).SelectedIndex
            Premi(c.Button_Apply)
            Gira(Function() V.SetAllED_state = -1 AndAlso c.Button_Apply.Enabled)
            Assert.Equal(15, ap.Nodi(0).LogSecondi)
            Assert.Equal(60, ap.Nodi(1).LogSecondi)
            Assert.Equal("<002>LT;002", ap.Rispondi("<002>LT").Trim)
            Assert.Equal("<002>LS;" & combo(6).SelectedIndex, ap.Rispondi("<002>LS").Trim)
        Finally
            c.Dispose()
        End Try
        c = HD35AP_S.My.MyProject.Forms.FormRF_LOG_time
        Try
            c.Show()
            Dim combo() As ComboBox = c.Panel1.Controls.OfType(Of ComboBox).ToArray()
            Assert.Equal("15 s", combo(0).Text)
            ' The measurement interval set shows; set back to what it was, Apply sends it.
            Assert.Equal(2, combo(5).SelectedIndex)
            combo(5).SelectedIndex = 6
            Premi(c.Button_Apply)
            Gira(Function() V.SetAllED_state = -1 AndAlso c.Button_Apply.Enabled)
            Assert.Equal("<002>LT;006", ap.Rispondi("<002>LT").Trim)
        Finally
            c.Dispose()
        End Try
    End Sub

End Class
