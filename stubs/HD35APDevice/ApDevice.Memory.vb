' STAND-IN (part of the access point stand-in, see ApDevice.vb): the dump of its memory.
' "UT;start;end;1" asks a dump and is acknowledged; "UT;start;end" sends every stored record of
' the range ("<NNN>M;" lines, as the download RN sends them) and closes with "UT;E4;2".

Partial Public Class ApDevice

    Private Function Memoria(ByVal args() As String) As List(Of String)
        Dim righe As New List(Of String)
        Dim formato As String = "yyMMddHHmmss"
        Dim da, fino As DateTime
        If args.Length < 2 OrElse Not DateTime.TryParseExact(args(0), formato, Nothing, Globalization.DateTimeStyles.None, da) OrElse
            Not DateTime.TryParseExact(args(1), formato, Nothing, Globalization.DateTimeStyles.None, fino) Then
            righe.Add("UT;?")
        ElseIf args.Length > 2 Then
            righe.Add("UT;" & String.Join(";", args))
        Else
            For Each r In Registrati(da, Integer.MaxValue).Where(Function(x) x.Key <= fino)
                righe.Add(String.Format("<{0:000}>M;", r.Value.Indirizzo) & Record(r.Value, r.Key))
            Next
            righe.Add("UT;E4;2")
        End If
        Return righe
    End Function
End Class
