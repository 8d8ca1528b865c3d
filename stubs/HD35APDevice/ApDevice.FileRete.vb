' STAND-IN (part of the access point stand-in, see ApDevice.vb): the network file, read from the
' access point (GNT) and written into it (DNT;n, n not used), by XMODEM over the same link (128-byte
' blocks, 8-bit checksum, the last block padded with SUB, &H1A). Both are answered "<000>0;GNT;&" /
' "<000>0;DNT;&"; for GNT the access point sends its file once the program's NAK comes; for DNT it
' asks for the file with a NAK a second and, once it took it (EOT acknowledged), holds the network the
' file names and says so with "<000>0;DNT;&" again ("<000>0;DNT;$" for a file it can't read).
' The network file is text: one line a device, as the settings' ed= lines
' ("ed=address;type;model;serial;mac;firmware;date;group;user code;log seconds;channels").

Partial Public Class ApDevice

    Private Const SOH As Byte = 1, EOT As Byte = 4, ACK As Byte = 6, NAK As Byte = &H15, CAN As Byte = &H18, SUB_ As Byte = &H1A

    ' GNT or DNT while its transfer waits for the reply to go out; Nothing else.
    Private fileReteChiesto As String

    ''' <summary>The transfer GNT or DNT asked for, on the link k; what the access point says after it.</summary>
    Private Function TrasferisciFileRete(k As Socket) As String
        Dim cmd As String = fileReteChiesto
        fileReteChiesto = Nothing
        If cmd = "GNT" Then
            InviaFileRete(k, Encoding.GetEncoding(28591).GetBytes(TestoFileRete()))
            Return ""
        End If
        Dim dati() As Byte = RiceviFileRete(k)
        If dati Is Nothing Then Return ""
        Try
            Dim rete As List(Of Nodo) = Carica(Encoding.GetEncoding(28591).GetString(dati).TrimEnd(ChrW(SUB_))).Nodi
            SyncLock Me
                Nodi = rete
            End SyncLock
            Return "<000>0;DNT;&" & vbCrLf
        Catch ex As Exception
            Return "<000>0;DNT;$" & vbCrLf
        End Try
    End Function

    Private Function TestoFileRete() As String
        Dim x As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture
        SyncLock Me
            Return String.Concat(Nodi.Select(Function(n) "ed=" & String.Join(";", n.Indirizzo, n.Tipo, n.Modello, n.Seriale, n.Mac, n.Firmware, n.DataFirmware, n.Gruppo, n.UserCode, n.LogSecondi,
                String.Join(",", n.Canali.Select(Function(c) String.Join("/", c.Tipo, c.Unita, c.Risoluzione, c.Base.ToString("R", x), c.Ampiezza.ToString("R", x)) &
                                                     If(c.Soglia = Double.MaxValue, "", "/" & c.Soglia.ToString("R", x))))) & vbCrLf))
        End SyncLock
    End Function

    ' The next byte within ms milliseconds, -1 when none comes.
    Private Shared Function Leggi(k As Socket, ms As Double) As Integer
        If Not k.Poll(CInt(Math.Max(0, ms) * 1000), SelectMode.SelectRead) Then Return -1
        Dim b(0) As Byte
        If k.Receive(b) = 0 Then Throw New IOException("link closed")
        Return b(0)
    End Function

    Private Shared Sub InviaFileRete(k As Socket, dati() As Byte)
        Dim b As Integer = -1
        Dim limite As Date = Now.AddSeconds(30)
        While b <> NAK   ' a command sent before the transfer began is passed over
            b = Leggi(k, (limite - Now).TotalMilliseconds)
            If b = -1 OrElse b = CAN Then Exit Sub
        End While
        For blocco As Integer = 0 To (dati.Length + 127) \ 128 - 1
            Dim p(131) As Byte
            p(0) = SOH : p(1) = CByte((blocco + 1) And 255) : p(2) = CByte(255 - p(1))
            For i As Integer = 0 To 127
                p(3 + i) = If(blocco * 128 + i < dati.Length, dati(blocco * 128 + i), SUB_)
                p(131) = CByte((CInt(p(131)) + p(3 + i)) And 255)
            Next
            For prova As Integer = 1 To 10
                k.Send(p)
                b = Leggi(k, 3000)
                If b = ACK Then Exit For
                If b = CAN Then Exit Sub
            Next
            If b <> ACK Then Exit Sub
        Next
        For prova As Integer = 1 To 10
            k.Send({EOT})
            If Leggi(k, 3000) = ACK Then Exit For
        Next
    End Sub

    ' The file's blocks, asked for with a NAK a second; Nothing when it does not come or is cancelled.
    Private Shared Function RiceviFileRete(k As Socket) As Byte()
        Dim dati As New List(Of Byte)
        Dim numero As Integer = 1
        Dim prove As Integer = 0
        Dim limite As Date = Now.AddSeconds(1)
        Do
            Dim b As Integer = Leggi(k, (limite - Now).TotalMilliseconds)
            If b = -1 Then
                prove += 1
                If prove > 20 Then Return Nothing
                k.Send({NAK})
                limite = Now.AddSeconds(1)
            ElseIf b = EOT Then
                k.Send({ACK})
                Return dati.ToArray
            ElseIf b = CAN Then
                Return Nothing
            ElseIf b = SOH Then
                Dim p(130) As Byte
                Dim somma As Integer = 0
                For i As Integer = 0 To 130
                    Dim c As Integer = Leggi(k, 1000)
                    p(i) = CByte(Math.Max(c, 0))
                    If i >= 2 AndAlso i <= 129 Then somma = (somma + p(i)) And 255
                Next
                If p(0) = 255 - p(1) AndAlso somma = p(130) AndAlso (p(0) = numero OrElse p(0) = ((numero + 255) And 255)) Then
                    If p(0) = numero Then dati.AddRange(p.Skip(2).Take(128)) : numero = (numero + 1) And 255
                    k.Send({ACK})
                Else
                    k.Send({NAK})
                End If
                prove = 0
                limite = Now.AddSeconds(1)
            End If   ' a command sent before the transfer began is passed over
        Loop
    End Function
End Class
