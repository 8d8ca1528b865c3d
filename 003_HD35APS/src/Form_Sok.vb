Imports MySql.Data.MySqlClient
Imports System.Net.Sockets
Imports System.Net
Imports System.IO
Imports System.Threading
Imports System.Text
Imports System.Security.Cryptography
''' <summary>
''' A settings form that keeps an IP address and a number in the text file TCPClient_key.txt under
''' DirectoryIni, and tests a TCP handshake with a device at that IP on the fixed port. Load reads
''' the file into the controls, and fg_load keeps that from enabling Save. Later edits enable Save,
''' which writes the file back. Test runs Connect_socket, which sends ID_CHECK, checks the reply
''' against a SHA-1 hex string and then asks KEY?. The result is stored in fg_kwkey_cfr and shown as
''' green or red on a menu item in MDIParent1. Moves, resizes and clicks restart the screen saver
''' timeout.
''' </summary>
Public Class Form_Sok

    ' The port number for the remote device.
    Const port As Integer = 15151

    ' ManualResetEvent instances signal completion.
    Private Shared connectDone As New ManualResetEvent(False)
    Private Shared sendDone As New ManualResetEvent(False)
    Private Shared receiveDone As New ManualResetEvent(False)

    ' The response from the remote device.
    Private Shared response As String = String.Empty
    Private Shared risposta_id_check As String = String.Empty
    ''' <summary>
    ''' Stays True while Load fills the controls, so the change handler ignores values read from the
    ''' file. Load clears it at the end.
    ''' </summary>
    Dim fg_load As Boolean = True

    ''' <summary>
    ''' Moving or resizing the window counts as activity for the screen saver timeout.
    ''' </summary>
    Private Sub Me_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize, Me.Move
        ReinizializzaTimeoutScreenSaver()
    End Sub
    ''' <summary>
    ''' Client, minimum and maximum size are all 510x380, which makes the form fixed-size. Captions
    ''' come from StringaTesto, and Save starts disabled.
    ''' </summary>
    Private Sub FormImposta_MySQL_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        fg_load = True
        Button_Save.Enabled = False
        Me.ClientSize = New System.Drawing.Size(510, 380)
        Me.MaximumSize = New System.Drawing.Size(510, 380)
        Me.MinimumSize = New System.Drawing.Size(510, 380)

        Me.Text = StringaTesto(3684)
        Label1B.Text = StringaTesto(3685)

        Label1B_2.Text = StringaTesto(3687)
        Label1B_5.Text = StringaTesto(2465)
        Button_Test.Text = StringaTesto(3686)

        Button_Exit.Text = StringaTesto(1007)
        Button_Save.Text = StringaTesto(2468)

        ToolStripStatusLabel1.Text = ""
        ToolStripStatusLabel1.ToolTipText = ""
        Label1.Text = StringaTesto(3905)
        Label2.Text = StringaTesto(3906)
        Label3.Text = StringaTesto(3907)

        ' Filling the controls raises TextChanged and ValueChanged, which fg_load, still True
        ' here, turns into no-ops.
        Load_TCPClient_key()
        fg_load = False
    End Sub

    ''' <summary>
    ''' Returns True only if the IP parses, the connection opens and the first reply matches the
    ''' expected hash. Each failure writes a status message and returns False. With the sleeps, a
    ''' run blocks the UI thread for at least seven seconds.
    ''' </summary>
    Function Connect_socket() As Boolean
        ToolStripStatusLabel1.Text = ""
        Refresh()
        Dim ip As IPAddress = Nothing
        ' Only a literal IP address passes TryParse. A host name fails here, before any socket is
        ' made.
        If IPAddress.TryParse(TextBox1B_1.Text, ip) = False Then
            ToolStripStatusLabel1.Text = "IP not valid!"
            Return False
        End If
        Threading.Thread.Sleep(1000)
        Threading.Thread.Sleep(1000)
        Dim remoteEP As New IPEndPoint(ip, port)
        Threading.Thread.Sleep(1000)
        ' Create a TCP/IP socket.
        Dim client As New Socket(AddressFamily.InterNetwork, _
            SocketType.Stream, ProtocolType.Tcp) With {
            .ReceiveTimeout = 4000
        }

        ' Connect to the remote endpoint.
        Try
            ' A synchronous connect on the port constant. The NumericUpDown value is not used. The
            ' 4000 ms ReceiveTimeout applies to the Receive calls below.
            client.Connect(ip, port)
        Catch ex As Exception
            ToolStripStatusLabel1.Text = "Impossibile stabilire la connessione"
            Return False
        End Try
        Threading.Thread.Sleep(1000)

        ' Send test data to the remote device.
        Dim id As String = "1234"
        ' Send only begins the write and returns at once. The pause gives the send and the device
        ' time to answer before Receive.
        Send(client, "ID_CHECK:" & id)
        Threading.Thread.Sleep(2000)
        Dim bytes(1024) As Byte
        ' One Receive reads up to 1025 bytes, so the reply must arrive in a single read.
        Dim bytesRec As Integer = client.Receive(bytes)
        Dim risposta As String = Encoding.UTF8.GetString(bytes, 0, bytesRec)

        ' The expected reply is SHA-1 of id followed by the fixed text, written as lowercase hex.
        ' The 20 hash bytes become 40 characters, two per byte, so 10 becomes "0a".
        Dim salt As String = id & "YOUR_SHARED_SECRET"

        Dim oSHA As New System.Security.Cryptography.SHA1CryptoServiceProvider()
        ' Convert the input string to a byte[] and compute the hash.
        Dim data() As Byte = System.Text.Encoding.ASCII.GetBytes(salt)
        data = oSHA.ComputeHash(data)
        Dim sBuilder As New System.Text.StringBuilder()
        For Each tbyte In data
            ' Loop through each byte of the hashed data  
            ' and format each one as a hexadecimal string.
            sBuilder.Append(tbyte.ToString("x2"))
        Next

        Dim risposta_2 As String = sBuilder.ToString()
        ' An exact, case-sensitive match. A reply with a trailing newline or uppercase hex fails.
        If risposta = risposta_2 Then
            Send(client, "KEY?")
            Threading.Thread.Sleep(2000)
            bytes(1024) = Nothing
            bytesRec = client.Receive(bytes)
            risposta = Encoding.UTF8.GetString(bytes, 0, bytesRec)
            ' The device's answer to KEY? is shown unchanged in the status bar.
            ToolStripStatusLabel1.Text = risposta
        Else
            ToolStripStatusLabel1.Text = "ERROR!!!"
            Return False
        End If

        ' Release the socket.
        client.Shutdown(SocketShutdown.Both)
        client.Close()

        Return True

    End Function

    ''' <summary>
    ''' Finishes an asynchronous connect started with the socket as state, then signals connectDone.
    ''' </summary>
    Private Shared Sub ConnectCallback(ByVal ar As IAsyncResult)
        ' Get the socket that handles the client request.
        Dim client As Socket = CType(ar.AsyncState, Socket)

        ' Complete the connection.
        client.EndConnect(ar)

        ' Signal that the connection has been made.
        connectDone.Set()
    End Sub

    ''' <summary>
    ''' ASCII encoding turns any non-ASCII character into '?'. Completion is reported only through
    ''' SendCallback.
    ''' </summary>
    Private Shared Sub Send(ByVal client As Socket, ByVal data As [String])
        ' Convert the string data to byte data using ASCII encoding.
        Dim byteData As Byte() = Encoding.ASCII.GetBytes(data)

        ' Begin sending the data to the remote device.
        client.BeginSend(byteData, 0, byteData.Length, 0, _
            New AsyncCallback(AddressOf SendCallback), client)
    End Sub

    ''' <summary>
    ''' Runs when the asynchronous send completes, logs the byte count from EndSend and signals
    ''' sendDone.
    ''' </summary>
    Private Shared Sub SendCallback(ByVal ar As IAsyncResult)
        ' Retrieve the socket from the state object.
        Dim client As Socket = CType(ar.AsyncState, Socket)

        ' Complete sending the data to the remote device.
        Dim bytesSent As Integer = client.EndSend(ar)
        Console.WriteLine("Sent {0} bytes to server.", bytesSent)

        ' Signal that all bytes have been sent.
        sendDone.Set()
    End Sub

    ''' <summary>
    ''' The button stays disabled while the blocking test runs. The result goes to the shared flag
    ''' fg_kwkey_cfr and colours the MDIParent1 menu item.
    ''' </summary>
    Private Sub Button_Connect_Click(sender As Object, e As EventArgs) Handles Button_Test.Click
        ReinizializzaTimeoutScreenSaver()
        Button_Test.Enabled = False

        If Connect_socket() = True Then
            fg_kwkey_cfr = True
        Else
            fg_kwkey_cfr = False
        End If
        With MDIParent1
            If fg_kwkey_cfr = True Then
                .ToolStripMenuItem_logo_cfr21.BackColor = Color.Green
            Else
                .ToolStripMenuItem_logo_cfr21.BackColor = Color.Red
            End If
        End With

        Button_Test.Enabled = True
    End Sub

    Private Sub Button_Exit_Click(sender As Object, e As EventArgs) Handles Button_Exit.Click
        ReinizializzaTimeoutScreenSaver()
        Close()
    End Sub

    Private Sub Save_TCPClient_key()

        Dim testo As String = TextBox1B_1.Text
        testo &= ";"
        testo &= NumericUpDown1B_1.Value.ToString
        System.IO.File.WriteAllText(DirectoryIni & "TCPClient_key.txt", testo)

    End Sub

    ''' <summary>
    ''' Expects at least two fields separated by ';'. A missing file, a missing field, a non-numeric
    ''' value or one outside the NumericUpDown range throws.
    ''' </summary>
    Private Sub Load_TCPClient_key()
        Dim testo As String = System.IO.File.ReadAllText(DirectoryIni & "TCPClient_key.txt")
        Dim vettore() As String = testo.Trim().Split(";"c)
        TextBox1B_1.Text = vettore(0).Trim
        NumericUpDown1B_1.Value = CDec(vettore(1).Trim)

    End Sub

    ''' <summary>
    ''' Save disables itself until the next edit re-enables it.
    ''' </summary>
    Private Sub Button_Save_Click(sender As Object, e As EventArgs) Handles Button_Save.Click
        ReinizializzaTimeoutScreenSaver()
        Button_Save.Enabled = False
        Button_Test.Enabled = True
        Save_TCPClient_key()
    End Sub

    ''' <summary>
    ''' Shared by both inputs, so a change to either one enables Save once loading is over.
    ''' </summary>
    Private Sub TextBox1B_1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1B_1.TextChanged, NumericUpDown1B_1.ValueChanged
        If fg_load = True Then Exit Sub
        Button_Save.Enabled = True
    End Sub

    ''' <summary>
    ''' A click on any listed control restarts the screen saver timeout.
    ''' </summary>
    Private Sub Panel1B_MouseClick(sender As Object, e As MouseEventArgs) Handles Panel1B.MouseClick, PictureBox23.MouseClick, Label1B.MouseClick, Panel30.MouseClick, Label1B_2.MouseClick, NumericUpDown1B_1.MouseClick, TextBox1B_1.MouseClick, Label1B_5.MouseClick, PictureBox1.MouseClick, Label1.MouseClick, Label2.MouseClick, Label3.MouseClick, StatusStrip1.MouseClick, Button_Test.MouseClick, Button_Save.MouseClick, Button_Exit.MouseClick
        ReinizializzaTimeoutScreenSaver()
    End Sub

    Private Sub ToolStripStatusLabel1_Click(sender As Object, e As EventArgs) Handles ToolStripStatusLabel1.Click
        ReinizializzaTimeoutScreenSaver()
    End Sub

End Class
