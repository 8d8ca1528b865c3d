' STAND-IN (part of the access point stand-in, see ApDevice.vb): a device's address change.
' "SN;address;new address;modbus member;recovery" moves the device at address to the new one,
' with the settings it keeps, and answers "SN;7;new address" (7: taken); the same address keeps
' it where it is. A new address outside 1-254 or held by another device, or no device at the
' address, is refused: "SN;?".

Partial Public Class ApDevice

    Private Function NuovoIndirizzo(ByVal args() As String) As String
        If args.Length < 2 Then Return "SN;?"
        Dim vecchio As Integer = CInt(Val(args(0))), nuovo As Integer = CInt(Val(args(1)))
        Dim n As Nodo = Nodi.FirstOrDefault(Function(d) d.Indirizzo = vecchio)
        If n Is Nothing OrElse nuovo < 1 OrElse nuovo > 254 OrElse Nodi.Any(Function(d) d.Indirizzo = nuovo AndAlso d IsNot n) Then Return "SN;?"
        n.Indirizzo = nuovo
        Dim prima As String = String.Format("<{0:000}>", vecchio)
        For Each k As String In impostazioni.Keys.Where(Function(c) c.StartsWith(prima)).ToList
            impostazioni(String.Format("<{0:000}>", nuovo) & k.Substring(5)) = impostazioni(k)
            If vecchio <> nuovo Then impostazioni.Remove(k)
        Next
        For Each k As String In impostazioniCanali.Keys.Where(Function(c) c.StartsWith(vecchio & ";")).ToList
            impostazioniCanali(nuovo & k.Substring(k.IndexOf(";"))) = impostazioniCanali(k)
            If vecchio <> nuovo Then impostazioniCanali.Remove(k)
        Next
        Return "SN;7;" & nuovo
    End Function
End Class
