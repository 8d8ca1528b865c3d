''' <summary>
''' Password of the Wi-Fi network found at row wifi_indice of FormImposta_APW's discovery list. OK
''' fills wifi_net_toConnect and starts MDIParent1's connect step (setAPW_wifi_connetti, state 42),
''' which queues DWs with the SSID, then DWN with security, mode and password.
''' Form_wifi_nascosta asks the same for a hidden network, whose name and security are typed in.
''' </summary>
Public Class Form_wifi_pw

    Protected Overridable Sub CaricaRete()
        TextBox_ssid.Text = wifi_discovery_ssid(wifi_indice)
        ComboBox_sicurezza.Items.Clear()
        ComboBox_tipo.Items.Clear()
        ComboBox_sicurezza.Items.Add(wifi_discovery_securitytype(wifi_indice))
        ComboBox_sicurezza.SelectedIndex = ComboBox_sicurezza.Items.Count - 1
        ComboBox_tipo.Items.Add(wifi_discovery_apadhoc(wifi_indice))
        ComboBox_tipo.SelectedIndex = ComboBox_tipo.Items.Count - 1
    End Sub

    ''' <summary>The security type as the DWN command takes it.</summary>
    Protected Overridable Function TipoSicurezza() As String
        Return ComboBox_sicurezza.Text
    End Function

    Private Sub Form_wifi_pw_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ReinizializzaTimeoutScreenSaver()
        Label2.Text = StringaTesto(4703)
        Button_Exit.Text = StringaTesto(1007)
        TextBox_password.Text = ""
        CaricaRete()
    End Sub

    Private Sub Button_OK_Click(sender As Object, e As EventArgs) Handles Button_OK.Click
        ReinizializzaTimeoutScreenSaver()
        If SetAPW_state <> -1 Then
            MessageBox.Show(StringaTesto(2713), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        wifi_net_toConnect = New Record_wifi With {.wifi_ssid = TextBox_ssid.Text.Trim, .wifi_securityType = TipoSicurezza(),
                                                  .wifi_ap_adhoc = ComboBox_tipo.Text, .wifi_password = TextBox_password.Text}
        fg_req_APW_wifi_connetti = 0
        SetAPW_state = 42
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

End Class
