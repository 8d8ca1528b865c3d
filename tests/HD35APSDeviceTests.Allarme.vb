Partial Public Class HD35APSDeviceTests

    ''' <summary>
    ''' The alarm unit from the grid's Setup column: its user code, RF log interval, relay 1's cycles
    ''' and its buzzer changed, Apply sends them, the unit holds them, and Reload shows what it holds.
    ''' </summary>
    <Fact>
    Public Sub Setup_AlarmUnit_UserCodeRelayAndBuzzerFromTheGridsSetup_ReadBackOnReload()
        Avvia()
        ap.Nodi(1).Tipo = "AL"   ' the device at address 2 is an alarm unit
        Connetti()
        V.SetAL_state = -1 : V.fg_CFR21_IxteNix = False : V.fg_CFR21_part11 = False
        Try
            SetupDallaGriglia(2)
            Gira(Function() Application.OpenForms.OfType(Of FormImposta_AL).Any AndAlso V.fg_load_setupAL)
            Dim c As FormImposta_AL = Application.OpenForms.OfType(Of FormImposta_AL).First
            Try
                PagineNellaFinestra(c)
                Assert.Equal("ROOM", c.TextBox2B_1.Text)
                Assert.True(c.RadioButton4B_2.Checked)   ' the unit's buzzer is off
                c.TextBox2B_1.Text = "SIRENA"
                c.NumericUpDown8B_3.Value = 4
                c.RadioButton4B_1.Checked = True
                c.ComboBox3B_1.SelectedIndex = 7   ' 2 min
                Premi(c.Button_Apply)
                c.Label1B_5B.Text = ""
                Gira(Function() V.SetAL_state = -1 AndAlso c.Label1B_5B.Text <> "" AndAlso f.ListBox_SerCmd.Items.Count = 0)   ' the end of the sequence reads the unit again
                Assert.Equal("SIRENA", ap.Nodi(1).UserCode)
                Assert.Equal("<000>DAP;1;002;0;0;0;0;0;4", ap.Rispondi("<000>DAP;1;002").Trim)
                Assert.Equal("<002>TZ;1", ap.Rispondi("<002>TZ").Trim)
                Assert.Equal(120, ap.Nodi(1).LogSecondi)
                c.TextBox2B_1.Text = "" : c.NumericUpDown8B_3.Value = 0 : c.RadioButton4B_2.Checked = True : c.ComboBox3B_1.SelectedIndex = 0
                Premi(c.Button_Reload)
                Gira(Function() c.TextBox2B_1.Text <> "")
                Assert.Equal("SIRENA", c.TextBox2B_1.Text)
                Assert.Equal(4D, c.NumericUpDown8B_3.Value)
                Assert.True(c.RadioButton4B_1.Checked)
                Assert.Equal("2 min", c.ComboBox3B_1.Text)
            Finally
                c.Dispose()
            End Try
        Finally
            ap.Nodi(1).Tipo = "ED"
        End Try
    End Sub

End Class
