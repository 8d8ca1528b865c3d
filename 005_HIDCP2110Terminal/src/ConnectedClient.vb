Imports System.Net.Sockets
Imports System.Threading

''' <summary>
''' A client of a TCP listener: what it sends is read on a thread of its own and handed on through
''' dataReceived, and "DISCONNECT" when it leaves.
''' </summary>
Public Class ConnectedClient
    Public Event dataReceived(ByVal sender As ConnectedClient, ByVal message As String)

    Public Property Username As String
    Public ReadOnly Property Owner As System.Windows.Forms.Form

    Private ReadOnly client As TcpClient

    Public Sub New(ByVal client As TcpClient, ByVal owner As System.Windows.Forms.Form)
        Me.client = client
        Me.Owner = owner
        Username = client.Client.RemoteEndPoint.ToString()
        Dim t As New Thread(AddressOf Receive)
        t.IsBackground = True
        t.Start()
    End Sub

    Private Sub Receive()
        Dim buffer(1023) As Byte
        Try
            Dim n As Integer = client.GetStream().Read(buffer, 0, buffer.Length)
            While n > 0
                RaiseEvent dataReceived(Me, System.Text.Encoding.ASCII.GetString(buffer, 0, n))
                n = client.GetStream().Read(buffer, 0, buffer.Length)
            End While
        Catch ex As Exception
        End Try
        client.Close()
        RaiseEvent dataReceived(Me, "DISCONNECT")
    End Sub
End Class
