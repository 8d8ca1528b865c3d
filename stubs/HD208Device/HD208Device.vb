' STAND-IN for an HD208, a stand-alone USB HID data logger that HD35APS drives as connection type 3.
' The program talks to it as to an access point with one end device, itself at address 001: the
' same "<NNN>CMD;args" commands and "<NNN>CMD;fields" replies, here ending in CR LF. ApDevice
' (stubs/HD35APDevice) keeps that state and answers those commands: identity, clock, the node and
' its channels, live values and stored records, generic sets read back. This class adds what is the
' HD208's own: its answer to the link check P0 ("<000>0;P0"), the node's user code (D3) and group
' (D6) kept where the network reads show them, the log sessions (GI: the start of each,
' "yyyy/MM/dd HH:mm:ss", separated by ";") and the memory erase (LE) that ends the stored records and
' starts a new session. It listens on the "listen" address of its settings (HD208Device.txt,
' ApDevice's format); HD208Usb carries the program's HID reports there.

Public Class HD208Device

    Public ReadOnly Ap As ApDevice
    Public ReadOnly Sessioni As New List(Of DateTime)

    Public Sub New(impostazioni As String)
        Ap = ApDevice.Carica(impostazioni)
        Sessioni.Add(Ap.Inizio)
    End Sub

    ''' <summary>The reply to one command line, its lines ending in CR LF.</summary>
    Public Function Rispondi(comando As String) As String
        comando = comando.Trim(ChrW(0), ChrW(10), ChrW(13), " "c)
        If comando.Length < 6 OrElse Not comando.StartsWith("<") OrElse comando.Chars(4) <> ">" Then Return ""
        Dim pre As String = comando.Substring(0, 5)
        Dim parti() As String = comando.Substring(5).Split(";"c)
        Dim nodo As ApDevice.Nodo = Ap.Nodi.FirstOrDefault(Function(n) String.Format("<{0:000}>", n.Indirizzo) = pre)
        SyncLock Ap
            Select Case parti(0)
                Case "P0"   ' the link check: "<000>0;P0", as the program reads it
                    If pre = "<000>" Then Return pre & "0;P0" & vbCrLf
                Case "BA" : If pre = "<000>" Then Return Ap.LetturaHD208(comando)   ' its own settings first: ApDevice.HD208.vb
                Case "GI"
                    If pre = "<000>" Then Return pre & "GI;" & String.Join(";", Sessioni.Select(Function(t) t.ToString("yyyy/MM/dd HH:mm:ss"))) & vbCrLf
                Case "D3", "D6"
                    If nodo IsNot Nothing AndAlso parti.Length > 1 Then
                        If parti(0) = "D3" Then nodo.UserCode = parti(1) Else nodo.Gruppo = parti(1)
                        Return pre & parti(0) & ";" & parti(1) & vbCrLf
                    End If
                Case "LE"
                    If nodo IsNot Nothing Then
                        Dim adesso As DateTime = Ap.Orologio()
                        Ap.Inizio = adesso.AddTicks(-(adesso.Ticks Mod TimeSpan.TicksPerSecond))
                        Ap.Puntatore = Ap.Inizio
                        Sessioni.Add(Ap.Inizio)
                        Return pre & "LE;1" & vbCrLf
                    End If
            End Select
        End SyncLock
        Return Ap.Rispondi(comando)
    End Function

    ''' <summary>Waits on each listen address in the background, as ApDevice does, answering through Rispondi.</summary>
    Public Sub Avvia()
        Ap.Risponditore = AddressOf Rispondi
        Ap.Avvia()
    End Sub

    Public Sub Ferma()
        Ap.Ferma()
    End Sub
End Class

Public Module Programma
    ' HD208Device [settings file]: HD208Device.txt beside the program by default.
    Public Sub Main(args() As String)
        Dim file As String = If(args.Length > 0, args(0), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "HD208Device.txt"))
        Dim d As New HD208Device(IO.File.ReadAllText(file))
        d.Avvia()
        Console.WriteLine("HD208 stand-in " & d.Ap.Mac & " on " & String.Join(", ", d.Ap.Ascolta))
        Thread.Sleep(Timeout.Infinite)
    End Sub
End Module
