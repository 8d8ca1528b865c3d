' STAND-IN (part of the access point stand-in, see ApDevice.vb): the radio network's settings and
' the log interval of every device at once.
' SZ;token, SH;hops, Sl;latency index;1 and SRW;mode;threshold;reliability are kept and echoed;
' JZ, JH, Jl and JRW read them back; JZ adds whether the token may be changed (TokenModificabile).
' The Mt frame ("<NNN>Mt;", 128 bytes: byte p the index in
' Intervalli for the device at address p, 255 for none; then the low byte of their sum) is binary,
' with no CR after it: the devices take their intervals, and two lines answer it, the frame taken
' (its checksum, "?" when it does not match) and the INFO of how many devices took one.

Partial Public Class ApDevice

    ' The network settings by the command that sets them, as a new access point holds them.
    Private ReadOnly valoriRete As New Dictionary(Of String, String) From {{"SZ", "0"}, {"SH", "1"}, {"Sl", "0;1"}, {"SRW", "0;0;0"}}

    ' 1: the join token may be changed; 0: it can't.
    Public TokenModificabile As String = "1"

    Private Function Rete(ByVal cmd As String, ByVal args() As String) As String
        Dim chiave As String = If(cmd.StartsWith("J"), "S" & cmd.Substring(1), cmd)
        If cmd.StartsWith("S") AndAlso args.Length > 0 Then valoriRete(chiave) = String.Join(";", args)
        Return cmd & ";" & valoriRete(chiave) & If(cmd = "JZ", ";" & TokenModificabile, "")
    End Function

    ' The next command of what arrived, taken off it, and its reply; Nothing while none is whole.
    Private Function ProssimaRisposta(ByRef ricevuto As String) As String
        Dim mt As Integer = ricevuto.IndexOf(">Mt;")
        Dim cr As Integer = ricevuto.IndexOf(vbCr)
        If mt >= 4 AndAlso (cr < 0 OrElse cr > mt) Then
            If ricevuto.Length < mt + 4 + 129 Then Return Nothing
            Dim frame() As Byte = Encoding.GetEncoding(28591).GetBytes(ricevuto.Substring(mt - 4, 137))
            ricevuto = ricevuto.Substring(mt + 133)
            Return FrameMt(frame)
        End If
        If cr < 0 Then Return Nothing
        Dim riga As String = ricevuto.Substring(0, cr)
        ricevuto = ricevuto.Substring(cr + 1)
        Return If(Risponditore, AddressOf Rispondi)(riga)
    End Function

    Private Function FrameMt(ByVal b() As Byte) As String
        Dim pre As String = Encoding.ASCII.GetString(b, 0, 5)
        Dim somma As Integer = 0
        For p As Integer = 8 To 135
            somma = (somma + b(p)) And 255
        Next
        If somma <> b(136) Then Return pre & "Mt;?" & vbCrLf
        Dim presi As Integer = 0
        SyncLock Me
            For Each n As Nodo In Nodi.Where(Function(d) d.Indirizzo <= 127 AndAlso b(8 + d.Indirizzo) < Intervalli.Length)
                n.LogSecondi = Intervalli(b(8 + n.Indirizzo))
                presi += 1
            Next
        End SyncLock
        Return pre & "Mt;" & somma & vbCrLf & pre & "Mt;" & presi & vbCrLf
    End Function
End Class
