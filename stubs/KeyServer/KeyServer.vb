Imports System.Net
Imports System.Net.Sockets
Imports System.Text

''' <summary>
''' Stand-in for the licence (hardware key) server that 003's Form_Sok asks on TCP port 15151 to
''' switch 21 CFR Part 11 on. The real server proves it holds the key; this one holds none, so it
''' refuses every request: whatever it is asked first, it answers "DENIED" and hangs up.
''' Start: KeyServer.exe [port] (listens on 127.0.0.1, port 15151 unless given).
''' </summary>
Public Module KeyServer

    Public Sub Main(args() As String)
        Dim ascolto As New TcpListener(IPAddress.Loopback, If(args.Length > 0, CInt(args(0)), 15151))
        ascolto.Start()
        Servi(ascolto)
    End Sub

    ''' <summary>Answers the clients of a started listener until it is stopped.</summary>
    Public Sub Servi(ascolto As TcpListener)
        Try
            Do
                Using client As TcpClient = ascolto.AcceptTcpClient(), flusso As NetworkStream = client.GetStream()
                    Dim richiesta(1023) As Byte
                    flusso.ReadTimeout = 10000
                    If flusso.Read(richiesta, 0, richiesta.Length) > 0 Then
                        Dim risposta() As Byte = Encoding.ASCII.GetBytes("DENIED")
                        flusso.Write(risposta, 0, risposta.Length)
                    End If
                End Using
            Loop
        Catch ex As SocketException
        Catch ex As ObjectDisposedException
        Catch ex As InvalidOperationException
        Catch ex As IO.IOException
        End Try
    End Sub

End Module
