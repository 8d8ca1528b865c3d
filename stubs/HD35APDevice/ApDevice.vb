' STAND-IN for an HD35AP access point (the radio base that HD35APS drives) and its end devices.
' A plain simulation reached over TCP: it answers each command "<NNN>CMD;args" + CR with the reply
' lines that HD35APS's ParseData reads ("<NNN>CMD;fields" + CR LF), from the state it was set up
' with (HD35APDevice.txt) and was told since. End devices measure simulated values (a slow wave
' around each channel's base), log them every "log seconds" since "history" hours before the start,
' and the download (RP/RT, RN) returns those stored records; readings above a channel's upper
' threshold are the alarm list (RA); a device without channels is a repeater and logs nothing.
' A set command the stand-in does not model is stored, and its read command reads it back: the
' same command without arguments, GGxxx for DGxxx, lxxG for lxxS, GGEMAIL;slot for DGEMAIL;slot;address.

Partial Public Class ApDevice

    Public Class Canale
        Public Tipo, Unita, Risoluzione As Integer
        Public Base, Ampiezza, Soglia As Double
    End Class

    Public Class Nodo
        Public Indirizzo As Integer
        Public Tipo, Modello, Seriale, Mac, Firmware, DataFirmware, Gruppo, UserCode As String
        Public LogSecondi As Integer
        Public Canali As New List(Of Canale)
    End Class

    ' The log intervals a device offers, in seconds, in the order the program numbers them.
    Public Shared ReadOnly Intervalli() As Integer = {1, 2, 5, 10, 15, 30, 60, 120, 300, 600, 900, 1800, 3600}
    Public Mac, Modello, Seriale, Firmware, DataFirmware, UserCode, Gruppo, Livello, Password As String
    Public Nodi As New List(Of Nodo)
    Public Ascolta As New List(Of IPEndPoint)
    Public Chiama As IPEndPoint
    ' Device clock minus PC clock, set by DA.
    Public Scarto As TimeSpan
    ' First stored record, next record of the download, alarms acknowledged up to.
    Public Inizio, Puntatore, AllarmiFinoA As DateTime
    Private ultimoAllarmeInviato, inizioLotto As DateTime
    Private ReadOnly impostazioni As New Dictionary(Of String, String)
    Private ReadOnly ascoltatori As New List(Of TcpListener)
    Private ReadOnly connessioni As New List(Of TcpClient)
    ''' <summary>What answers the lines that arrive, when a device built on this one answers more (HD208Device).</summary>
    Public Risponditore As Func(Of String, String)

    ' Reads "key=value" lines; "#" starts a comment.
    Public Shared Function Carica(ByVal testo As String) As ApDevice
        Dim d As New ApDevice
        Dim ore As Double = 0
        For Each riga As String In testo.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
            If riga.Trim.StartsWith("#") OrElse Not riga.Contains("=") Then Continue For
            Dim chiave As String = riga.Substring(0, riga.IndexOf("=")).Trim.ToLower
            Dim v() As String = riga.Substring(riga.IndexOf("=") + 1).Trim.Split(";"c)
            Select Case chiave
                Case "listen" : d.Ascolta.Add(Indirizzo(v(0)))
                Case "connect" : d.Chiama = Indirizzo(v(0))
                Case "wifi" : d.AggiungiWifi(v)   ' the Wi-Fi networks: ApDevice.Wifi.vb
                Case "history" : ore = Val(v(0))
                Case "ap"
                    d.Mac = v(0) : d.Modello = v(1) : d.Seriale = v(2) : d.Firmware = v(3) : d.DataFirmware = v(4)
                    d.UserCode = v(5) : d.Gruppo = v(6) : d.Livello = v(7) : d.Password = If(v.Length > 8, v(8), "")
                Case "ed", "near"   ' near: a device in range outside the network (ApDevice.Rete.vb)
                    Dim n As New Nodo With {.Indirizzo = CInt(v(0)), .Tipo = v(1), .Modello = v(2), .Seriale = v(3), .Mac = v(4),
                        .Firmware = v(5), .DataFirmware = v(6), .Gruppo = v(7), .UserCode = v(8), .LogSecondi = CInt(v(9))}
                    For Each c As String In v(10).Split({","c}, StringSplitOptions.RemoveEmptyEntries)
                        Dim p() As String = c.Split("/"c)
                        n.Canali.Add(New Canale With {.Tipo = CInt(p(0)), .Unita = CInt(p(1)), .Risoluzione = CInt(p(2)),
                            .Base = Val(p(3)), .Ampiezza = Val(p(4)), .Soglia = If(p.Length > 5, Val(p(5)), Double.MaxValue)})
                    Next
                    If chiave = "ed" Then d.Nodi.Add(n) Else d.Vicini.Add(n)
            End Select
        Next
        Dim adesso As DateTime = Now
        d.Inizio = New DateTime(adesso.Year, adesso.Month, adesso.Day, adesso.Hour, adesso.Minute, 0).AddHours(-ore)
        d.Puntatore = d.Inizio
        d.AllarmiFinoA = d.Inizio.AddSeconds(-1)
        Return d
    End Function

    Private Shared Function Indirizzo(ByVal s As String) As IPEndPoint
        Dim h As String = s.Substring(0, s.LastIndexOf(":"))
        Dim ip As IPAddress = Nothing
        If Not IPAddress.TryParse(h, ip) Then ip = Dns.GetHostAddresses(h)(0)
        Return New IPEndPoint(ip, CInt(s.Substring(s.LastIndexOf(":") + 1)))
    End Function

    Public Function Orologio() As DateTime
        Return Now + Scarto
    End Function

    ' The value of a channel at a time: a one-hour wave around its base.
    Public Function Misura(ByVal n As Nodo, ByVal ch As Integer, ByVal t As DateTime) As Double
        Dim c As Canale = n.Canali(ch)
        Return Math.Round(c.Base + c.Ampiezza * Math.Sin(2 * Math.PI * (t - Inizio).TotalSeconds / 3600 + n.Indirizzo + ch), c.Risoluzione)
    End Function

    ' "yyMMddHHmmss;n;mask;" and status;type;raw;unit;res for each channel.
    Private Function Record(ByVal n As Nodo, ByVal t As DateTime) As String
        t = t.AddTicks(-(t.Ticks Mod TimeSpan.TicksPerSecond))   ' a record's time has whole seconds
        Dim sb As New StringBuilder(t.ToString("yyMMddHHmmss") & ";" & n.Canali.Count & ";" & ((1 << n.Canali.Count) - 1))
        For ch As Integer = 0 To n.Canali.Count - 1
            Dim c As Canale = n.Canali(ch)
            sb.Append(";0;" & c.Tipo & ";" & CLng(Misura(n, ch, t) * 10 ^ c.Risoluzione) & ";" & c.Unita & ";" & c.Risoluzione)
        Next
        Return sb.ToString
    End Function

    ' The stored records from a time on, oldest first: (time, node).
    Private Function Registrati(ByVal da As DateTime, ByVal massimo As Integer) As List(Of KeyValuePair(Of DateTime, Nodo))
        Dim lista As New List(Of KeyValuePair(Of DateTime, Nodo))
        Dim fino As DateTime = Orologio()
        For Each n As Nodo In Nodi.Where(Function(d) d.Canali.Count > 0)
            Dim k As Long = Math.Max(0, CLng(Math.Ceiling((da - Inizio).TotalSeconds / n.LogSecondi)))
            Dim t As DateTime = Inizio.AddSeconds(k * n.LogSecondi)
            Dim conta As Integer = 0
            While t <= fino And conta < massimo
                lista.Add(New KeyValuePair(Of DateTime, Nodo)(t, n))
                t = t.AddSeconds(n.LogSecondi)
                conta += 1
            End While
        Next
        lista.Sort(Function(a, b) a.Key.CompareTo(b.Key))
        Return lista.Take(massimo).ToList
    End Function

    ' The reply to one command, its lines ending in CR LF; "" for text that is no command. The
    ' program's writes end with a NUL after the CR, which the device passes over.
    Public Function Rispondi(ByVal comando As String) As String
        comando = comando.Trim(ChrW(0), ChrW(10), ChrW(13), " "c)
        If comando.Length < 6 OrElse Not comando.StartsWith("<") OrElse comando.Chars(4) <> ">" Then Return ""
        Dim pre As String = comando.Substring(0, 5)
        Dim parti() As String = comando.Substring(5).Split(";"c)
        Dim cmd As String = parti(0)
        Dim args() As String = parti.Skip(1).ToArray
        Dim arg As String = If(args.Length > 0, args(0), "")
        Dim righe As New List(Of String)
        SyncLock Me
            ' An end device or repeater keeps its own user code and group.
            Dim nodo As Nodo = Nodi.FirstOrDefault(Function(n) pre = String.Format("<{0:000}>", n.Indirizzo))
            If nodo IsNot Nothing AndAlso args.Length > 0 AndAlso (cmd = "D3" OrElse cmd = "D6") Then
                If cmd = "D3" Then nodo.UserCode = arg Else nodo.Gruppo = arg
                Return pre & cmd & ";" & arg & vbCrLf
            End If
            ' An end device's RP answers its oldest stored record; a repeater stores none.
            If nodo IsNot Nothing AndAlso cmd = "RP" Then Return pre & "RP;" & If(nodo.Canali.Count > 0, Inizio.ToString("yyMMddHHmmss"), "?") & vbCrLf
            If nodo IsNot Nothing AndAlso cmd = "UT" Then Return MemoriaED(nodo, pre, args)   ' its own memory: ApDevice.Memory.vb
            Dim lettura As String = LetturaAP(pre, cmd, args) : If lettura IsNot Nothing Then Return lettura   ' ApDevice.AP.vb
            If RispostaCanali(nodo, cmd, args, righe) Then Return pre & righe(0) & vbCrLf   ' per-channel settings: ApDevice.Canali.vb
            Select Case If(pre = "<000>", cmd, "")
                Case "ND" : righe.Add(String.Join(";", "ND", Mac, Modello, If(Modello.StartsWith("HD35AP"), Modello.Substring(4), "AP"), Seriale, Firmware, DataFirmware, UserCode, Gruppo))   ' its type: an HD35AP model's name without "HD35" (HD35APS: APS)
                Case "P1" : righe.Add("P1;" & Livello)
                Case "VI" : righe.Add("VI;" & Firmware)
                Case "PC"   ' 1: no CFR password kept; 2: the right one; 0: a wrong one
                    righe.Add("PC;" & If(Password = "", "1", If(arg = Password, "2", "0")))
                Case "PW" : righe.Add(If(arg = "9876" Or arg = "9999", "PW;&;2", "PW;?"))   ' taken, with the admin level
                Case "APDB" : Password = arg : Livello = If(arg = "", "0", "1") : righe.Add("APDB;" & arg)
                Case "D3" : UserCode = arg : righe.Add("D3;" & arg)
                Case "D6" : Gruppo = arg : righe.Add("D6;" & arg)
                Case "GA" : righe.Add("GA;" & Orologio().ToString("yyMMddHHmmss"))
                Case "DA"
                    Dim t As DateTime
                    If DateTime.TryParseExact("20" & arg, "yyyyMMddHHmmss", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, t) Then
                        Scarto = t - Now
                        righe.Add("DA;" & arg)
                    Else
                        righe.Add("DA;?")
                    End If
                Case "B0", "BA"     ' BA;addr: the one device a setup form reads again, or one in range; the log interval goes as its index in Intervalli
                    For Each n As Nodo In If(cmd = "B0", Nodi, Nodi.Concat(Vicini)).Where(Function(d) cmd = "B0" OrElse d.Indirizzo = Val(arg))
                        righe.Add(String.Join(";", cmd, n.Indirizzo, n.Tipo, n.Modello, n.Seriale, n.Mac, n.Firmware, n.DataFirmware, n.Gruppo, n.UserCode, Array.IndexOf(Intervalli, n.LogSecondi)) & CampiStato(n) & CampiAllarme(n))
                    Next
                Case "B3"
                    For Each n As Nodo In Nodi
                        righe.Add("B3;" & n.Indirizzo & String.Concat(n.Canali.Select(Function(c) ";" & c.Tipo & ";" & c.Unita & ";" & c.Risoluzione)))
                    Next
                Case "B4"   ' connected, battery 100%, signal, one hop, last packet at the last log time
                    For Each n As Nodo In Nodi
                        Dim ultimo As DateTime = Inizio.AddSeconds(Math.Floor((Orologio() - Inizio).TotalSeconds / n.LogSecondi) * n.LogSecondi)
                        righe.Add(String.Join(";", "B4", n.Indirizzo, "1", "100", "-60", "1", ultimo.ToString("yyMMddHHmmss")))
                    Next
                Case "BYM"
                    For Each n As Nodo In Nodi.Where(Function(d) d.Canali.Count > 0)
                        righe.Add(String.Format("<{0:000}>YM;", n.Indirizzo) & Record(n, Orologio()))
                    Next
                    righe.Add("BYM")
                Case "RP"
                    If arg = "" Then
                        righe.Add("RP;" & Inizio.ToString("yyMMddHHmmss"))
                    Else
                        Puntatore = Inizio
                        righe.Add("RP;" & arg)
                    End If
                Case "RT"
                    Dim t As DateTime
                    If DateTime.TryParseExact("20" & arg, "yyyyMMddHHmmss", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, t) Then
                        Puntatore = t.AddSeconds(1)
                        righe.Add("RT;" & arg)
                    Else
                        righe.Add("RT;?")
                    End If
                Case "RN"   ' 20 records from the read pointer on, and every other one of the last one's second; RN;0 sends the last ones again
                    If arg = "0" Then Puntatore = inizioLotto
                    inizioLotto = Puntatore
                    Dim lista = Registrati(Puntatore, 20)
                    If lista.Count > 0 Then lista = lista.Where(Function(r) r.Key < lista.Last.Key).Concat(Registrati(lista.Last.Key, Nodi.Count).Where(Function(r) r.Key = lista.Last.Key)).ToList
                    For Each r In lista
                        righe.Add(String.Format("<{0:000}>M;", r.Value.Indirizzo) & Record(r.Value, r.Key))
                    Next
                    If lista.Count > 0 Then Puntatore = lista.Last.Key.AddSeconds(1)
                    righe.Add("RN;" & lista.Count)
                Case "MT" : righe.Add(IntervalloLog(args))   ' a device's log interval: ApDevice.IntervalloLog.vb
                Case "SN" : righe.Add(If(args.Length = 1, Unisci(arg), NuovoIndirizzo(args)))   ' a device's new address: ApDevice.Indirizzo.vb; one joining: ApDevice.Rete.vb
                Case "SJ", "SE", "SF" : righe.AddRange(StrutturaRete(cmd, args))   ' devices found, leaving, the best channel: ApDevice.Rete.vb
                Case "DAP" : righe.Add(Rele(args))   ' an alarm unit's relay: ApDevice.Allarme.vb
                Case "DAB", "DAF", "DAC", "DAO", "BO", "BI", "BH" : righe.AddRange(SetupAllarmi(cmd, args))   ' the alarm setup: ApDevice.Uscite.vb
                Case "GWR-RP20", "GW-!RP10", "DWs", "DWN", "DWC", "DWE" : righe.Add(Wifi(cmd, args))   ' the Wi-Fi networks: ApDevice.Wifi.vb
                Case "UT" : righe.AddRange(Memoria(args))   ' memory dump: ApDevice.Memory.vb
                Case "GRM" : Return RegistriModbus(pre, args)   ' a Modbus register list: ApDevice.Modbus.vb
                Case "GNT", "DNT" : righe.Add("0;" & cmd & ";&") : fileReteChiesto = cmd   ' the network file: ApDevice.FileRete.vb
                Case "SZ", "JZ", "SH", "JH", "Sl", "Jl", "SRW", "JRW" : righe.Add(Rete(cmd, args))   ' the radio network: ApDevice.Net.vb
                Case "RA"   ' RA;1 acknowledges the alarms sent last time
                    If arg = "1" Then AllarmiFinoA = ultimoAllarmeInviato
                    Dim conta As Integer = 0
                    For Each r In Registrati(AllarmiFinoA.AddSeconds(1), 500)
                        For ch As Integer = 0 To r.Value.Canali.Count - 1
                            Dim c As Canale = r.Value.Canali(ch)
                            If conta < 5 AndAlso Misura(r.Value, ch, r.Key) > c.Soglia Then
                                Dim testa As String = String.Format("<{0:000}>;{1:yyyy-MM-dd HH:mm:ss};{2};", r.Value.Indirizzo, r.Key, r.Value.Mac)
                                righe.Add(testa & String.Join(";", "am", ch, "2", c.Tipo, CLng(Misura(r.Value, ch, r.Key) * 10 ^ c.Risoluzione), c.Unita, c.Risoluzione))
                                righe.Add(testa & String.Join(";", "ai", r.Value.Seriale, r.Value.Tipo, r.Value.Modello, r.Value.Gruppo, r.Value.UserCode, r.Value.Firmware, r.Value.DataFirmware, ch, "0", ""))
                                ultimoAllarmeInviato = r.Key
                                conta += 1
                            End If
                        Next
                    Next
                    righe.Add("RA;" & conta)
                Case Else
                    ' A setting is read back by its read command: DGxxx by GGxxx, lxxS by lxxG.
                    Dim chiave As String = pre & If(cmd.StartsWith("DG"), "G" & cmd.Substring(1), If(cmd.StartsWith("l") AndAlso cmd.EndsWith("S"), cmd.Substring(0, cmd.Length - 1) & "G", cmd))
                    ' E-mail addresses and phone numbers are kept by slot: DGEMAIL;slot;address, read by GGEMAIL;slot.
                    Dim conSlot As Boolean = chiave.EndsWith("GGEMAIL") OrElse chiave.EndsWith("GGNUM")
                    If conSlot Then chiave &= ";" & arg
                    If conSlot AndAlso args.Length = 1 Then
                        righe.Add(cmd & ";" & If(impostazioni.ContainsKey(chiave), impostazioni(chiave), arg & ";"))
                    ElseIf args.Length > 0 Then
                        impostazioni(chiave) = String.Join(";", args)
                        righe.Add(cmd & ";" & impostazioni(chiave))
                    ElseIf impostazioni.ContainsKey(chiave) Then
                        righe.Add(cmd & ";" & impostazioni(chiave))
                    Else
                        righe.Add(cmd & ";0")
                    End If
            End Select
            If righe.Count = 0 AndAlso {"<000>B0", "<000>B3", "<000>B4"}.Contains(pre & cmd) Then righe.Add(cmd & ";?")   ' no device in its network
        End SyncLock
        Return String.Concat(righe.Select(Function(r) If(r.StartsWith("<"), r, pre & r) & vbCrLf))
    End Function

    ' Waits on each listen address, or calls the program's server, in the background.
    Public Sub Avvia()
        For Each ep As IPEndPoint In Ascolta
            Dim l As New TcpListener(ep)
            l.Start()
            ascoltatori.Add(l)
            Dim t As New Thread(Sub()
                                    Try
                                        While True
                                            Servi(l.AcceptTcpClient())
                                        End While
                                    Catch ex As Exception
                                    End Try
                                End Sub) With {.IsBackground = True}
            t.Start()
        Next
        If Chiama IsNot Nothing Then
            Dim c As New TcpClient
            c.Connect(Chiama)
            Dim saluto() As Byte = Encoding.ASCII.GetBytes("test00011223344")
            c.GetStream.Write(saluto, 0, saluto.Length)
            Servi(c)
        End If
    End Sub

    Private Sub Servi(ByVal c As TcpClient)
        SyncLock connessioni
            connessioni.Add(c)
        End SyncLock
        Dim t As New Thread(Sub()
                                Dim s As NetworkStream = c.GetStream
                                Dim buf(4095) As Byte
                                Dim ricevuto As String = ""
                                Try
                                    While True
                                        Dim n As Integer = s.Read(buf, 0, buf.Length)
                                        If n = 0 Then Exit While
                                        ricevuto &= Encoding.GetEncoding(28591).GetString(buf, 0, n)
                                        Dim risposta As String = ProssimaRisposta(ricevuto)
                                        While risposta IsNot Nothing
                                            If risposta <> "" Then
                                                Dim b() As Byte = Encoding.GetEncoding(28591).GetBytes(risposta)
                                                s.Write(b, 0, b.Length)
                                            End If
                                            InviaSeguito(s)
                                            If fileReteChiesto IsNot Nothing Then ricevuto = "" : risposta = TrasferisciFileRete(c.Client) : Continue While
                                            risposta = ProssimaRisposta(ricevuto)
                                        End While
                                    End While
                                Catch ex As Exception
                                End Try
                                c.Close()
                            End Sub) With {.IsBackground = True}
        t.Start()
    End Sub

    Public Sub Ferma()
        For Each l As TcpListener In ascoltatori
            l.Stop()
        Next
        SyncLock connessioni
            For Each c As TcpClient In connessioni
                c.Close()
            Next
        End SyncLock
    End Sub
End Class

Public Module Program
    ' HD35APDevice [settings file]: the file beside the program by default.
    Public Sub Main(ByVal args() As String)
        Dim file As String = If(args.Length > 0, args(0), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "HD35APDevice.txt"))
        Dim d As ApDevice = ApDevice.Carica(IO.File.ReadAllText(file))
        d.Avvia()
        Console.WriteLine("HD35AP stand-in " & d.Mac & " on " & String.Join(", ", d.Ascolta) & If(d.Chiama IsNot Nothing, " calling " & d.Chiama.ToString, ""))
        Thread.Sleep(Timeout.Infinite)
    End Sub
End Module
