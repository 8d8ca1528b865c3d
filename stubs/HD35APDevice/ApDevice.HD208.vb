' STAND-IN (part of the access point stand-in, ApDevice.vb), used by the HD208 stand-in
' (stubs/HD208Device): what an HD208 sends before its BA, its own settings as it holds them, each
' in the fields of the set command that writes it: TED and TEU ";channel;0|1" for each channel
' (lower and upper limit enabled), PDF ";0|1" (the report switch), SLP ";start delay;start mode;
' stop mode;logged channels;start;stop" (the logging parameters) and the temperature unit as the
' reply to the read HT. The sets are kept as ApDevice keeps any other; before any, every limit is
' enabled, no report, logging from the first stored record with no delay.

Partial Public Class ApDevice

    ''' <summary>The reply to "&lt;000&gt;BA;addr" of an HD208: its settings' lines, then BA's own reply.</summary>
    Public Function LetturaHD208(ByVal comando As String) As String
        Dim n As Nodo = Nodi.FirstOrDefault(Function(d) comando.Split(";"c).Length > 1 AndAlso d.Indirizzo = Val(comando.Split(";"c)(1)))
        If n Is Nothing Then Return Rispondi(comando)
        Dim p As String = String.Format("<{0:000}>", n.Indirizzo)
        Dim tutti As String = String.Concat(n.Canali.Select(Function(c, i) i & ";1;")).TrimEnd(";"c)
        Dim primo As String = Inizio.ToString("yyMMddHHmmss")
        Dim righe As New List(Of String)
        For Each l As String() In New String()() {New String() {p & "TED", tutti}, New String() {p & "TEU", tutti}, New String() {"<000>PDF", "0"},
                New String() {"<000>SLP", String.Join(";", 0, 0, 0, (1 << n.Canali.Count) - 1, primo, primo)}}
            Dim v As String = Nothing
            If Not impostazioni.TryGetValue(l(0), v) Then v = l(1)
            righe.Add(l(0) & ";" & v & vbCrLf)
        Next
        Return String.Concat(righe) & Rispondi("<000>HT") & Rispondi(comando)
    End Function

End Class
