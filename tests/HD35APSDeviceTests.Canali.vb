Imports System.Windows.Forms
Imports HD35AP_S
Imports Xunit
Imports V = HD35RAP_S_EMAIL.Variabili

''' <summary>The channel rows of the end device setup against the access point stand-in.</summary>
Partial Public Class HD35APSDeviceTests

    <Fact>
    Public Sub Setup_EndDevice_UpperThresholdAndChannelEnableOnTheDevice_ReadBackOnReload()
        Avvia()
        Connetti()
        V.SetED_state = -1 : V.fg_CFR21_IxteNix = False : V.fg_CFR21_part11 = False
        SetupDallaGriglia(1)
        Gira(Function() Application.OpenForms.OfType(Of FormImposta_ED).Any AndAlso V.fg_load_setupED)
        Dim c As FormImposta_ED = Application.OpenForms.OfType(Of FormImposta_ED).First
        Try
            Assert.Equal(5.5D, c.NumUpDw_B(0).Value)   ' channel 1's upper threshold on the stand-in
            Assert.True(c.CheckBoxM_x(1).Checked)
            c.NumUpDw_B(0).Value = 7.5D
            c.CheckBoxM_x(1).Checked = False
            Premi(c.Button_Apply)
            Gira(Function() V.SetED_state = -1 AndAlso V.fg_load_setupED AndAlso f.ListBox_SerCmd.Items.Count = 0)
            Assert.StartsWith("<001>TU;0;75;", ap.Rispondi("<001>TU"))
            Assert.Equal("<001>DL;1;0", ap.Rispondi("<001>DL").Trim)
            c.NumUpDw_B(0).Value = 6D : c.CheckBoxM_x(1).Checked = True
            Premi(c.Button_Reload)
            Gira(Function() c.NumUpDw_B(0).Value = 7.5D AndAlso Not c.CheckBoxM_x(1).Checked)
        Finally
            c.Dispose()
        End Try
    End Sub

End Class
