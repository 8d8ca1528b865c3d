' STAND-IN (part of the access point stand-in, see ApDevice.vb): devices joining and leaving the
' radio network, and the search for the best radio channel. A device in range outside the network
' ("near" lines of the settings) answers BA;addr as the network's do, but B0, B3 and B4 do not list it.
' SJ;seconds: "SJ;addr;addr..." the addresses of the devices in range outside the network, "SJ" for none.
' SN;addr (one field): the device in range at addr joins the network, "SN;7;addr"; "SN;?" when no
' device in range answers at addr or one of the network holds it.
' SE;addr;mode: the device at addr leaves the network, "SE;addr;mode"; "SE;?" for no device there.
' With mode 3 (radio off) it is heard no more; with 0 (in mission) or 2 (radio on) it stays in range.
' SF: one line a radio channel, "SF;channel;packets;RSSI;devices": the packets heard on it in a
' minute (each device of the network sends one a log interval, on the access point's channel: SC,
' 0 before), their RSSI (-60 dBm; the noise, -100 dBm, with none) and how many devices sent them;
' then "SF;channel", the best one: the first with the fewest packets.

Partial Public Class ApDevice

    ' The devices in range that are not in the network.
    Public Vicini As New List(Of Nodo)

    Private Function Unisci(ByVal arg As String) As String
        Dim n As Nodo = Vicini.FirstOrDefault(Function(d) d.Indirizzo = Val(arg))
        If n Is Nothing OrElse Nodi.Any(Function(d) d.Indirizzo = n.Indirizzo) Then Return "SN;?"
        Vicini.Remove(n)
        Nodi.Add(n)
        Return "SN;7;" & n.Indirizzo
    End Function

    Private Function StrutturaRete(ByVal cmd As String, ByVal args() As String) As List(Of String)
        Dim righe As New List(Of String)
        Select Case cmd
            Case "SJ" : righe.Add(String.Join(";", {"SJ"}.Concat(Vicini.Select(Function(d) d.Indirizzo.ToString))))
            Case "SE"
                Dim n As Nodo = Nodi.FirstOrDefault(Function(d) args.Length > 1 AndAlso d.Indirizzo = Val(args(0)))
                If n Is Nothing Then Return New List(Of String) From {"SE;?"}
                Nodi.Remove(n)
                If args(1) <> "3" Then Vicini.Add(n)
                righe.Add("SE;" & args(0) & ";" & args(1))
            Case "SF"
                Dim canale As String = Valore("<000>SC", LettureAP("NC")(1))
                Dim pacchetti As New List(Of Integer)
                For c As Integer = 0 To CInt(Val(LettureAP("NC")(2))) - 1
                    Dim sentiti As List(Of Nodo) = If(c = Val(canale), Nodi, New List(Of Nodo))
                    pacchetti.Add(sentiti.Sum(Function(d) Math.Max(1, 60 \ d.LogSecondi)))
                    righe.Add(String.Join(";", "SF", c, pacchetti(c), If(sentiti.Count > 0, -60, -100), sentiti.Count))
                Next
                righe.Add("SF;" & pacchetti.IndexOf(pacchetti.Min))
        End Select
        Return righe
    End Function
End Class
