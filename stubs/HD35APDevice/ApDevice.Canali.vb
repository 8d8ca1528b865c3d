' STAND-IN (part of the access point stand-in, ApDevice.vb): the per-channel settings an end device
' keeps. TD and TU (lower and upper threshold, raw: the value times 10 ^ resolution), TH (alarm
' threshold) and Td (alarm delay, the program's index) take ";channel;value" pairs; DL the enabled
' channels as two masks (bits 0-11 channels 1-12, bits 0-1 of the second channels 13-14). Each
' answers with what the device now holds: TD and TU ";channel;raw;minimum;maximum;step" (the range
' and step of the threshold in the channel's unit), TH and Td pairs, for the channels named or,
' with no arguments, for all; DL the two masks. BA of a device with channels sends these lines
' before its own. The upper threshold is the one the alarm list (RA) compares the readings with.

Partial Public Class ApDevice

    Private ReadOnly impostazioniCanali As New Dictionary(Of String, Double)

    ''' <summary>
    ''' Adds to righe the reply to a per-channel command of a device and returns True; for BA, the
    ''' lines of the device it reads go first and False lets BA answer as well.
    ''' </summary>
    Private Function RispostaCanali(nodo As Nodo, cmd As String, args() As String, righe As List(Of String)) As Boolean
        If nodo Is Nothing Then
            If cmd = "BA" Then
                For Each n As Nodo In Nodi.Where(Function(d) args.Length > 0 AndAlso d.Indirizzo = Val(args(0)) AndAlso d.Canali.Count > 0)
                    For Each c As String In {"TD", "TU", "TH", "Td", "DL"}
                        righe.Add(String.Format("<{0:000}>", n.Indirizzo) & ValoriCanali(n, c, {}))
                    Next
                Next
            End If
            Return False
        End If
        If Not {"TD", "TU", "TH", "Td", "DL"}.Contains(cmd) Then Return False
        righe.Add(ValoriCanali(nodo, cmd, args))
        Return True
    End Function

    Private Function ValoriCanali(n As Nodo, cmd As String, args() As String) As String
        Dim chiave As String = n.Indirizzo & ";" & cmd & ";"
        If cmd = "DL" Then
            If args.Length > 1 Then impostazioniCanali(chiave) = Val(args(0)) + Val(args(1)) * 4096
            Dim tutti As Integer = (1 << Math.Min(n.Canali.Count, 14)) - 1
            Dim maschera As Integer = If(impostazioniCanali.ContainsKey(chiave), CInt(impostazioniCanali(chiave)), tutti)
            Return "DL;" & (maschera And 4095) & ";" & (maschera >> 12)
        End If
        Dim canali As New List(Of Integer)
        For i As Integer = 0 To args.Length - 2 Step 2
            Dim ch As Integer = CInt(args(i))
            If ch >= n.Canali.Count Then Continue For
            impostazioniCanali(chiave & ch) = Val(args(i + 1))
            If cmd = "TU" Then n.Canali(ch).Soglia = Val(args(i + 1)) / 10 ^ n.Canali(ch).Risoluzione
            canali.Add(ch)
        Next
        If args.Length = 0 Then canali.AddRange(Enumerable.Range(0, n.Canali.Count))
        Dim sb As New StringBuilder(cmd)
        For Each ch As Integer In canali
            Dim c As Canale = n.Canali(ch)
            Dim predefinito As Double = 0
            If cmd = "TD" Then predefinito = -1000 * 10 ^ c.Risoluzione
            If cmd = "TU" Then predefinito = Math.Round(Math.Min(c.Soglia, 1000) * 10 ^ c.Risoluzione)
            sb.Append(";" & ch & ";" & If(impostazioniCanali.ContainsKey(chiave & ch), impostazioniCanali(chiave & ch), predefinito))
            If cmd = "TD" OrElse cmd = "TU" Then sb.Append(";-1000;1000;" & (10 ^ -c.Risoluzione).ToString(Globalization.CultureInfo.InvariantCulture))
        Next
        Return sb.ToString
    End Function
End Class
