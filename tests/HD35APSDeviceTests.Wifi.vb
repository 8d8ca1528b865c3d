Imports System.Windows.Forms
Imports HD35AP_S
Imports Xunit
Imports V = HD35RAP_S_EMAIL.Variabili

''' <summary>The Wi-Fi/LAN access point's Wi-Fi networks page, against the access point stand-in's networks.</summary>
Partial Public Class HD35APSDeviceTests

    ''' <summary>The page as the access point's read fills it (FormImposta_APW, Wi-Fi networks).</summary>
    Private Function ReteWifi() As FormImposta_APW
        Avvia(modello:="HD35APW")
        ' Each entry is split on ";" into fields for AggiungiWifi. The page later lists LAB and
        ' OFFICE, whose last field is 1, in its first list, and GUEST, whose last field is empty,
        ' in its second.
        For Each rete As String In {"LAB;WPA2;AP;-55;labpass;1", "OFFICE;WPA2;AP;;office1;1", "GUEST;WPA;AP;-70;guest22;"}
            ap.AggiungiWifi(rete.Split(";"c))
        Next
        Connetti()
        ' Clears the read state and its sent flag, so the page's read of the networks starts from
        ' its first step when the page is shown.
        V.statoLeggiInfoAPW = 0 : V.fgLeggiInfoAPW_inviato = False
        Dim c As FormImposta_APW = HD35AP_S.My.MyProject.Forms.FormImposta_APW
        c.Show()
        ' The page is returned only once fg_leggiInfoAPW is false again; Gira fails the test after
        ' its default 90 s.
        Gira(Function() Not V.fg_leggiInfoAPW)
        Return c
    End Function

    <Fact>
    Public Sub Setup_WiFi_FoundNetworkConnected_WithItsPassword_ThenKeptAndShownConnected()
        Dim c As FormImposta_APW = ReteWifi()
        Try
            Assert.Equal({"LAB", "OFFICE"}, c.lab_1.Select(Function(l) l.Text))
            Assert.Equal({"GUEST"}, c.lab_2.Select(Function(l) l.Text))
            ' Neither kept network shows a status yet.
            Assert.Equal({"", ""}, c.lab_status_1.Select(Function(l) l.Text))
            For Each password As String In {"wrong", "guest22"}
                ' The password dialog is answered with the current loop password, then OK.
                dialoghi.Altro = Sub(d)
                                     CType(d, Form_wifi_pw).TextBox_password.Text = password
                                     CType(d, Form_wifi_pw).Button_OK.PerformClick()
                                 End Sub
                Premi(c.lab_2(0))
                Premi(c.butt_discovery_connetti(0))
                ' Up to 180 s for the set sequence to return to -1 and for the page's re-read to
                ' end.
                Gira(Function() V.SetAPW_state = -1 AndAlso Not V.fg_leggiInfoAPW, 180)
            Next
            Assert.Equal({"LAB", "OFFICE", "GUEST"}, c.lab_1.Select(Function(l) l.Text))
            Assert.Equal({"", "", HD35RAP_S_EMAIL.Dizionario.StringaTesto(2873)}, c.lab_status_1.Select(Function(l) l.Text))
            Assert.Empty(c.lab_2)
        Finally
            ' Disposed even when an assertion fails, so the page is gone before the next test.
            c.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Setup_WiFi_KeptNetworkConnected_ThenDeleted_FoundAgainInRange()
        Dim c As FormImposta_APW = ReteWifi()
        Try
            ' Selects LAB, the first kept network.
            Premi(c.picturebox_3(0))
            Premi(c.butt_connetti(0))   ' LAB
            Gira(Function() V.SetAPW_state = -1 AndAlso Not V.fg_leggiInfoAPW, 180)
            Assert.Equal({HD35RAP_S_EMAIL.Dizionario.StringaTesto(2873), ""}, c.lab_status_1.Select(Function(l) l.Text))
            Premi(c.panel_1(0))
            Premi(c.butt_elimina(0))
            Gira(Function() V.SetAPW_state = -1 AndAlso Not V.fg_leggiInfoAPW, 180)
            ' LAB, still in range, comes back among the found networks, listed before GUEST.
            Assert.Equal({"OFFICE"}, c.lab_1.Select(Function(l) l.Text))
            Assert.Equal({"LAB", "GUEST"}, c.lab_2.Select(Function(l) l.Text))
        Finally
            c.Dispose()
        End Try
    End Sub

End Class
