' STAND-IN for the third-party tcpServer component (a TCP server placed on a form), on real sockets.
' Only the members the programs use. Open listens on Port; each client is a TcpServerConnection whose
' Socket is its TcpClient. Events come from a background thread: OnConnect for a new client,
' OnDataAvailable while a client has unread bytes (the handler reads them), OnError on a failure.
Imports System.ComponentModel
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Public Class TcpServerConnection
    Public Property Socket As TcpClient

    Public Sub New(socket As TcpClient)
        Me.Socket = socket
    End Sub
End Class

Public Class TcpServer
    Inherits Component

    Public Event OnConnect(connection As TcpServerConnection)
    Public Event OnDataAvailable(connection As TcpServerConnection)
    Public Event OnError(server As TcpServer, e As Exception)

    Public Property Port As Integer = -1
    Public Property IsOpen As Boolean
    Public Property Encoding As System.Text.Encoding = System.Text.Encoding.ASCII
    ''' <summary>Milliseconds between two looks at the clients for data.</summary>
    Public Property IdleTime As Integer = 50
    Public Property MaxCallbackThreads As Integer = 100
    Public Property MaxSendAttempts As Integer = 3
    Public Property VerifyConnectionInterval As Integer
    Public ReadOnly Property Connections As New List(Of TcpServerConnection)

    Private listener As TcpListener
    Private worker As Thread

    Public Sub New()
    End Sub

    Public Sub New(container As IContainer)
        container.Add(Me)
    End Sub

    Public Sub Open()
        If IsOpen Then Return
        Try
            listener = New TcpListener(IPAddress.Any, Port)
            listener.Start()
        Catch ex As SocketException
            RaiseEvent OnError(Me, ex)
            Return
        End Try
        IsOpen = True
        worker = New Thread(AddressOf Run) With {.IsBackground = True}
        worker.Start(listener)
    End Sub

    Public Sub Close()
        IsOpen = False
        If listener IsNot Nothing Then listener.Stop()
        SyncLock Connections
            For Each c As TcpServerConnection In Connections
                c.Socket.Close()
            Next
            Connections.Clear()
        End SyncLock
    End Sub

    ''' <summary>Sends the text to every client, retrying a failed client up to MaxSendAttempts times.</summary>
    Public Sub Send(data As String)
        Dim bytes As Byte() = Encoding.GetBytes(data)
        For Each c As TcpServerConnection In Connections.ToArray()
            For attempt As Integer = 1 To Math.Max(1, MaxSendAttempts)
                Try
                    c.Socket.GetStream().Write(bytes, 0, bytes.Length)
                    Exit For
                Catch ex As Exception When attempt = Math.Max(1, MaxSendAttempts)
                    RaiseEvent OnError(Me, ex)
                Catch ex As Exception
                End Try
            Next
        Next
    End Sub

    Private Sub Run(state As Object)
        Dim own As TcpListener = CType(state, TcpListener)
        Try
            While IsOpen AndAlso listener Is own
                While own.Pending()
                    Dim c As New TcpServerConnection(own.AcceptTcpClient())
                    SyncLock Connections
                        Connections.Add(c)
                    End SyncLock
                    RaiseEvent OnConnect(c)
                End While
                For Each c As TcpServerConnection In Connections.ToArray()
                    Dim s As Socket = c.Socket.Client
                    If s.Poll(0, SelectMode.SelectRead) Then
                        If s.Available > 0 Then
                            RaiseEvent OnDataAvailable(c)
                        Else
                            SyncLock Connections
                                Connections.Remove(c)
                            End SyncLock
                            c.Socket.Close()
                        End If
                    End If
                Next
                Thread.Sleep(Math.Max(1, IdleTime))
            End While
        Catch ex As Exception When IsOpen
            RaiseEvent OnError(Me, ex)
        Catch ex As Exception
        End Try
    End Sub

    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing Then Close()
        MyBase.Dispose(disposing)
    End Sub
End Class
