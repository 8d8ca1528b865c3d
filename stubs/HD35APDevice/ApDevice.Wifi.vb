' STAND-IN (part of the access point stand-in, see ApDevice.vb): the Wi-Fi networks of a Wi-Fi/LAN access point
' (model HD35APW). The networks come from its settings, a "wifi=SSID;security type;AP|Ad-hoc;rssi;password;kept"
' line each: rssi empty for a network out of range, kept 1 for one the module keeps (numbered 1, 2... in that order).
' GWR-RP20 answers in one line each kept network, then each other one in range, as ";number (0: not kept);present
' (1: kept);rssi (0: out of range);discovery (1: in range);security type;AP|Ad-hoc;SSID". GW-!RP10 answers the
' network it is connected to, "SSID;security type;1;rssi", or ";;0;0" for none. DWs;0;SSID names the network to
' join; DWN;0;security;mode;password joins it when it is in range and the password is its own: the network is kept
' (under its number, or the next one) and connected, "DWN;number"; otherwise "DWN;?". DWC;number connects a kept
' network in range, DWE;number forgets one (it stays a found network while in range); "?" for no such network.

Partial Public Class ApDevice

    Public Class ReteWifi
        Public Ssid, Sicurezza, Modo, Rssi, Password As String
        Public Numero As Integer
    End Class

    Public RetiWifi As New List(Of ReteWifi)
    Public ReteConnessa As ReteWifi
    Private ssidDaUnire As String = ""

    Public Sub AggiungiWifi(ByVal v() As String)
        RetiWifi.Add(New ReteWifi With {.Ssid = v(0), .Sicurezza = v(1), .Modo = v(2), .Rssi = v(3), .Password = v(4),
            .Numero = If(v.Length > 5 AndAlso v(5) = "1", RetiWifi.Where(Function(r) r.Numero > 0).Count + 1, 0)})
    End Sub

    Private Function Wifi(ByVal cmd As String, ByVal args() As String) As String
        Dim numero As Integer = If(args.Length > 0, CInt(Val(args(0))), 0)
        Dim rete As ReteWifi = RetiWifi.FirstOrDefault(Function(r) r.Numero > 0 AndAlso r.Numero = numero)
        Select Case cmd
            Case "GWR-RP20"
                Dim elenco = RetiWifi.Where(Function(r) r.Numero > 0).OrderBy(Function(r) r.Numero).Concat(RetiWifi.Where(Function(r) r.Numero = 0 AndAlso r.Rssi <> ""))
                Return cmd & String.Concat(elenco.Select(Function(r) String.Join(";", "", r.Numero, If(r.Numero > 0, 1, 0), If(r.Rssi = "", "0", r.Rssi), If(r.Rssi = "", 0, 1), r.Sicurezza, r.Modo, r.Ssid)))
            Case "GW-!RP10"
                Return cmd & If(ReteConnessa Is Nothing, ";;;0;0", String.Join(";", "", ReteConnessa.Ssid, ReteConnessa.Sicurezza, 1, ReteConnessa.Rssi))
            Case "DWs"
                ssidDaUnire = If(args.Length > 1, args(1), "")
                Return cmd & ";" & String.Join(";", args)
            Case "DWN"
                rete = RetiWifi.FirstOrDefault(Function(r) r.Ssid = ssidDaUnire AndAlso r.Rssi <> "")
                If numero <> 0 OrElse rete Is Nothing OrElse args.Length < 4 OrElse args(3) <> rete.Password Then Return "DWN;?"
                If rete.Numero = 0 Then rete.Numero = RetiWifi.Max(Function(r) r.Numero) + 1
                ReteConnessa = rete
                Return "DWN;" & rete.Numero
            Case "DWC"
                If rete Is Nothing OrElse rete.Rssi = "" Then Return "DWC;?"
                ReteConnessa = rete
                Return "DWC;" & numero
            Case Else   ' DWE
                If rete Is Nothing Then Return "DWE;?"
                rete.Numero = 0
                If ReteConnessa Is rete Then ReteConnessa = Nothing
                Return "DWE;" & numero
        End Select
    End Function
End Class
