' STAND-IN (part of the access point stand-in, see ApDevice.vb): a device's log interval.
' "MT;addr;index" sets the device's log interval to the index-th of Intervalli (B0/BA report it
' back as that index) and is echoed; "MT;?" for an unknown device or index. After it B0/BA give
' the device's state: its measurement interval, log mode and log status as LT/LM/LS set them
' (stored as any other setting; before, the log interval, not cyclic, logging), then what no command
' sets: no error, a battery present at 100 % for 8760.0 hours, power source 0 and 868 MHz; last the
' network's radio channel, as <000>SC set it (0 before).

Partial Public Class ApDevice

    Private Function IntervalloLog(ByVal args() As String) As String
        Dim n As Nodo = Nodi.FirstOrDefault(Function(d) args.Length > 1 AndAlso d.Indirizzo = Val(args(0)))
        Dim i As Integer = If(args.Length > 1, CInt(Val(args(1))), -1)
        If n Is Nothing OrElse i < 0 OrElse i >= Intervalli.Length Then Return "MT;?"
        n.LogSecondi = Intervalli(i)
        Return "MT;" & args(0) & ";" & i
    End Function

    Private Function CampiStato(ByVal n As Nodo) As String
        Dim pre As String = String.Format("<{0:000}>", n.Indirizzo)
        Return ";" & String.Join(";", CInt(Val(Valore(pre & "LT", Array.IndexOf(Intervalli, n.LogSecondi).ToString))), Valore(pre & "LM", "0"), Valore(pre & "LS", "1"), "0", "1", "100", "8760.0", "0", "868", Valore("<000>SC", "0"))
    End Function
End Class
