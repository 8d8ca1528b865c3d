''' <summary>
''' Connects FormImposta_APW's module to a hidden Wi-Fi network: the SSID, security type (sent as its
''' index in the list) and AP/ad-hoc mode are typed in instead of taken from the discovery list.
''' </summary>
Public Class Form_wifi_nascosta
    Inherits Form_wifi_pw

    Protected Overrides Sub CaricaRete()
        TextBox_ssid.ReadOnly = False
        TextBox_ssid.Text = ""
        ComboBox_sicurezza.Enabled = True
        ComboBox_sicurezza.SelectedIndex = ComboBox_sicurezza.Items.Count - 1
        ComboBox_tipo.Enabled = True
        ComboBox_tipo.SelectedIndex = 0
    End Sub

    Protected Overrides Function TipoSicurezza() As String
        Return ComboBox_sicurezza.SelectedIndex.ToString
    End Function

End Class
