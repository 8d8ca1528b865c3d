' STAND-IN (part of the access point stand-in, see ApDevice.vb): the dump of its memory.
' "UT;start;end;1" asks a dump and is acknowledged; "UT;start;end" sends every stored record of
' the range ("<NNN>M;" lines, as the download RN sends them) and closes with "UT;E4;2".
' An end device's own dump, "<NNN>UT;start;end", is taken at once (the same line back); a second
' later come its records of the range ("<NNN>M;" lines), and a second after them "<NNN>UT;E1;count".

Partial Public Class ApDevice

    ' What the last reply on this connection leaves to send later, one part a second.
    <ThreadStatic> Private Shared seguito() As String

    Private Function Memoria(ByVal args() As String, Optional ByVal nodo As Nodo = Nothing) As List(Of String)
        Dim righe As New List(Of String)
        Dim formato As String = "yyMMddHHmmss"
        Dim da, fino As DateTime
        If args.Length < 2 OrElse Not DateTime.TryParseExact(args(0), formato, Nothing, Globalization.DateTimeStyles.None, da) OrElse
            Not DateTime.TryParseExact(args(1), formato, Nothing, Globalization.DateTimeStyles.None, fino) Then
            righe.Add("UT;?")
        ElseIf args.Length > 2 Then
            righe.Add("UT;" & String.Join(";", args))
        Else
            For Each r In Registrati(da, Integer.MaxValue).Where(Function(x) x.Key <= fino AndAlso (nodo Is Nothing OrElse x.Value Is nodo))
                righe.Add(String.Format("<{0:000}>M;", r.Value.Indirizzo) & Record(r.Value, r.Key))
            Next
            righe.Add(If(nodo Is Nothing, "UT;E4;2", "UT;E1;" & righe.Count))
        End If
        Return righe
    End Function

    Private Function MemoriaED(ByVal nodo As Nodo, ByVal pre As String, ByVal args() As String) As String
        Dim righe As List(Of String) = Memoria(args, nodo).Select(Function(r) If(r.StartsWith("<"), r, pre & r) & vbCrLf).ToList
        If Not righe.Last.Contains(";E1;") Then Return righe(0)   ' UT;? for a wrong range
        seguito = {String.Concat(righe.Take(righe.Count - 1)), righe.Last}
        Return pre & "UT;" & String.Join(";", args) & vbCrLf
    End Function

    Private Sub InviaSeguito(ByVal s As NetworkStream)
        For Each parte As String In If(seguito, {})
            Thread.Sleep(1000)
            Dim b() As Byte = Encoding.GetEncoding(28591).GetBytes(parte)
            s.Write(b, 0, b.Length)
        Next
        seguito = Nothing
    End Sub
End Class
