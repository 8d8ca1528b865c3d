' STAND-IN (part of the access point stand-in, see ApDevice.vb): the Modbus register list of an
' address. "GRM;address" answers one line a register, "register;device address;channel;type;unit;
' resolution" (registers counted from 0, one a channel, channels from 1; no "<NNN>" before them),
' closed by "<000>GRM;;MRL;": for the access point's own Modbus address (DMA, 1 before any set) the
' channels of every device of its network, for another address the channels of the device there
' (none for a repeater or an alarm unit). An address with no device is refused: "GRM;?".

Partial Public Class ApDevice

    Private Function RegistriModbus(ByVal pre As String, ByVal args() As String) As String
        Dim indirizzo As Integer = CInt(Val(If(args.Length > 0, args(0), "")))
        Dim proprio As String = Valore("<000>DMA", "1")
        Dim nodiLista As List(Of Nodo) = Nodi.Where(Function(n) n.Indirizzo = indirizzo OrElse indirizzo = Val(proprio)).OrderBy(Function(n) n.Indirizzo).ToList
        If nodiLista.Count = 0 AndAlso indirizzo <> Val(proprio) Then Return pre & "GRM;?" & vbCrLf
        Dim sb As New StringBuilder
        Dim registro As Integer = 0
        For Each n As Nodo In nodiLista
            For ch As Integer = 0 To n.Canali.Count - 1
                sb.Append(String.Join(";", registro, n.Indirizzo, ch + 1, n.Canali(ch).Tipo, n.Canali(ch).Unita, n.Canali(ch).Risoluzione) & vbCrLf)
                registro += 1
            Next
        Next
        Return sb.ToString & pre & "GRM;;MRL;" & vbCrLf
    End Function
End Class
