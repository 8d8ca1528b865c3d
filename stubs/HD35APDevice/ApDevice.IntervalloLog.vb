' STAND-IN (part of the access point stand-in, see ApDevice.vb): a device's log interval.
' "MT;addr;index" sets the device's log interval to the index-th of Intervalli (B0/BA report it
' back as that index) and is echoed; "MT;?" for an unknown device or index.

Partial Public Class ApDevice

    Private Function IntervalloLog(ByVal args() As String) As String
        Dim n As Nodo = Nodi.FirstOrDefault(Function(d) args.Length > 1 AndAlso d.Indirizzo = Val(args(0)))
        Dim i As Integer = If(args.Length > 1, CInt(Val(args(1))), -1)
        If n Is Nothing OrElse i < 0 OrElse i >= Intervalli.Length Then Return "MT;?"
        n.LogSecondi = Intervalli(i)
        Return "MT;" & args(0) & ";" & i
    End Function
End Class
