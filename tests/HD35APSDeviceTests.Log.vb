Imports System.Windows.Forms
Imports HD35AP_S
Imports Xunit
Imports V = HD35RAP_S_EMAIL.Variabili

''' <summary>The radio channel the network is on, as an end device's Info page shows it.</summary>
Partial Public Class HD35APSDeviceTests

    <Fact>
    Public Sub Network_RadioChannelChanged_ShownOnTheEndDeviceInfoPage()
        Avvia()
        Connetti()
        V.SetNET_state = -1 : V.fg_CFR21_IxteNix = False : V.fg_CFR21_part11 = False
        Gira(Function() f.ReteToolStripMenuItem.Enabled)
        f.ReteToolStripMenuItem.PerformClick()
        Dim c As FormImposta_NET = HD35AP_S.My.MyProject.Forms.FormImposta_NET
        Try
            ' Waiting on Reload lets the window's opening work end before the channel is changed.
            Gira(Function() c.Button_Reload.Enabled)
            c.ComboBox4B_1.SelectedIndex = 5
            Premi(c.Button4B_2)
            ' Together, these two conditions mark the end of the send started by Button4B_2.
            Gira(Function() V.SetNET_state = -1 AndAlso c.Button4B_2.Enabled)
        Finally
            c.Dispose()
        End Try
        V.SetED_state = -1
        Dim e As FormImposta_ED = SetupED(1)
        Try
            ' Index 5 of the channel list is expected to show as channel 5. The trailing space
            ' keeps a longer number such as 50 from matching.
            Assert.StartsWith("Ch.: 5 ", e.Label1B_13B.Text)
        Finally
            e.Dispose()
        End Try
    End Sub

End Class
