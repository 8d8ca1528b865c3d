' STAND-IN (part of the access point stand-in, see ApDevice.vb): an alarm unit's buzzer and relays.
' "DAP;relay;addr;measure alarm;radio alarm;always active;time;time;cycles" sets relay 1 or 2 of
' the unit at addr, "DAP;relay;addr" reads it; "<NNN>TZ;0|1" (its buzzer) is stored as any other
' setting. B0/BA of a unit of type AL add, after the log interval, the buzzer and both relays.

Partial Public Class ApDevice

    Private Function Rele(ByVal args() As String) As String
        If args.Length <> 2 AndAlso args.Length <> 8 Then Return "DAP;?"
        Dim chiave As String = String.Format("<{0:000}>DAP;{1}", CInt(Val(args(1))), args(0))
        If args.Length = 8 Then impostazioni(chiave) = String.Join(";", args.Skip(2))
        Return String.Join(";", "DAP", args(0), args(1), Valore(chiave, "0;0;0;0;0;0"))
    End Function

    Private Function CampiAllarme(ByVal n As Nodo) As String
        If n.Tipo <> "AL" Then Return ""
        Dim pre As String = String.Format("<{0:000}>", n.Indirizzo)
        Return ";" & String.Join(";", Valore(pre & "TZ", "0"), Valore(pre & "DAP;1", "0;0;0;0;0;0"), Valore(pre & "DAP;2", "0;0;0;0;0;0"))
    End Function

    ' A stored setting, or what the unit holds before it is set.
    Private Function Valore(ByVal chiave As String, ByVal predefinito As String) As String
        Return If(impostazioni.ContainsKey(chiave), impostazioni(chiave), predefinito)
    End Function
End Class
