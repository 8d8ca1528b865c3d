Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ' The access point's own settings, read by LeggiInfoAP (and the connect sequence): the Info_AP
    ' fields each reply fills, in the order of its fields. A setting is read by the command that
    ' pairs with the one that writes it, with the same fields in the same order: Txx by Hxx
    ' (TZ buzzer, TW RF buzzer;threshold x10;battery threshold, TT/TP/TWS/Tr/TPD4/TPDD units),
    ' Mxx by Nxx (MJD reconnection, MW Modbus wait), Sxx by Jxx (SR Modbus start;end address),
    ' Dxx by Gxx (DMA Modbus address, DUM baud;parity, DPWM password). JTxx tells whether the unit
    ' of Txx can be chosen; the state of the access point itself: NC channels;channel (SC sets the
    ' channel), NE memory cycles, YB battery present;percentage;hours, YP power source, YF frequency.
    Private Shared ReadOnly CampiAP As New Dictionary(Of String, String) From {
        {"HZ", "AlarmBuzzStatus"}, {"HW", "RfBuzzStatus RfBuzzTime BatteryLevelThld"},
        {"HT", "UmTemp"}, {"HP", "UmPress"}, {"HWS", "UmWind"}, {"Hr", "UmPioggia"},
        {"HPD4", "UmPressDiff_r4"}, {"HPDD", "UmPressDiff_r1_r2_r3_r5"},
        {"JTT", "UmTemp_Enable"}, {"JTP", "UmPress_Enable"}, {"JTWS", "UmWind_Enable"}, {"JTr", "UmPioggia_Enable"},
        {"JTPD4", "UmPressDiff_r4_Enable"}, {"JTPDD", "UmPressDiff_r1_r2_r3_r5_Enable"},
        {"NJD", "EnableReconn"}, {"NW", "Modbus_attesa"}, {"JR", "Modbus_startAddr Modbus_endAddr"},
        {"GMA", "Modbus_Addr"}, {"GUM", "Modbus_baudrate Modbus_paritystop"}, {"GPWM", "PasswordEnable"},
        {"NC", "Number_RfLogicalChan RfLogicalChan"}, {"NE", "Memory_cycle"},
        {"YB", "BatteryPresence BatteryPercentage BatteryLife"}, {"YP", "Power"}, {"YF", "Frequency"}}

    ' A reply to one of those reads fills its fields. GPWM is the last read LeggiInfoAP queues:
    ' its reply ends the read, and the access point window, when open, shows what was read.
    Private Sub LetturaAP(ByVal cmd As String, ByVal f() As String, ByVal esito As Integer)
        If Not CampiAP.ContainsKey(cmd) Then Exit Sub
        If esito = 2 Then
            Dim ap As ValueType = Info_AP(matr)
            For Each c As String() In CampiAP(cmd).Split(" "c).Zip(f.Skip(1), Function(n, v) {n, v})
                Dim campo As Reflection.FieldInfo = GetType(Struct_info_AP).GetField(c(0))
                campo.SetValue(ap, Convert.ChangeType(c(1), campo.FieldType))
            Next
            Info_AP(matr) = CType(ap, Struct_info_AP)
        End If
        If cmd = "GPWM" AndAlso Application.OpenForms.OfType(Of FormImposta_AP).Any Then AggiornaImpostaAP()
    End Sub

    ' The Wi-Fi networks of the Wi-Fi/LAN access point (LeggiInfoAPW): GWR-RP20 lists, in one line, each network the
    ' module keeps or finds as the columns of FormImposta_APW's DataGridView_wifi, channel;present;rssi;discovery;
    ' security type;AP or Ad-hoc;SSID (GW-!RP10, the one it is connected to, is in CampiLettura). DWN's reply ends
    ' the connect step (setAPW_wifi_connetti) that waits at 4: 6 connected, 7 not.
    Private Sub LetturaWifi(ByVal cmd As String, ByVal f() As String, ByVal esito As Integer)
        If cmd = "DWN" AndAlso fg_req_APW_wifi_connetti = 4 Then fg_req_APW_wifi_connetti = esito + 4
        If cmd <> "GWR-RP20" Then Exit Sub
        For i As Integer = 1 To f.Length - 7 Step 7
            Info_AP(matr).APW_info_discovery.Add(String.Join(";", f, i, 6))
            Info_AP(matr).APW_info_discovery_ssid.Add(f(i + 6))
        Next
    End Sub
End Class
