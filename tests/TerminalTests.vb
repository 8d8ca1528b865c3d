Imports System.Collections.Concurrent
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Text
Imports System.Threading
Imports HID_CP2110_Terminal
Imports Xunit
Imports V = Firmware_Loader_HD35AP.Variabili

''' <summary>
''' The jobs of the CP2110 terminal (005) and of its loader modes (002), through Form1 as the program
''' runs it: its menus are clicked and its keys pressed, and the device side is played by the test
''' over 127.0.0.1 (the CP2110 stand-in's UART goes to CP2110_UART_PORT; the TCP links to
''' Connection.txt's port).
''' Under Mono a MessageBox or a file dialog is a form of Application.OpenForms with its own modal
''' loop, inside which a WinForms timer still ticks: the tests' timer (Answer) finds it there and
''' presses its button as a user would (Yes/OK; a file dialog gets the test's file name), keeping
''' each message's text. Nothing in the program is changed for this.
''' </summary>
Public Class TerminalTests
    ''' <summary>
    ''' Queue of test bodies shared by every test instance; only the single UI thread takes items
    ''' from it, so bodies run one at a time and in the order they were added.
    ''' </summary>
    Private Shared ReadOnly work As New BlockingCollection(Of Action)
    ''' <summary>
    ''' Created on first use and reused by every later test, so all forms and WinForms timers live
    ''' on this one thread.
    ''' </summary>
    Private Shared uiThread As Thread

    ''' <summary>
    ''' Texts of the message boxes that Answer has closed in this test, in the order they appeared;
    ''' tests assert on it after a click returns.
    ''' </summary>
    Private ReadOnly messages As New List(Of String)
    ''' <summary>
    ''' Path that Answer types into whichever open or save dialog comes up; each test sets it before
    ''' the click that opens the dialog.
    ''' </summary>
    Private fileName As String
    ''' <summary>
    ''' Handler for the program's own dialog forms, which are neither message boxes nor file
    ''' dialogs; with none set, such forms stay open.
    ''' </summary>
    Private onDialog As Action(Of Form)

    Private Shared ReadOnly Property AppDir As String
        Get
            ' The entry assembly can be Nothing under a test host, so the folder of Form1's
            ' assembly is used instead; Connection.txt and UartConfig.txt are written there for
            ' the program to read.
            Return Path.GetDirectoryName(If(Assembly.GetEntryAssembly(), GetType(Form1).Assembly).Location)
        End Get
    End Property

    ''' <summary>Runs the test body on the one STA thread that holds the forms.</summary>
    Private Shared Sub OnUi(body As Action)
        ' The lock makes sure tests that start at the same time create only one UI thread.
        SyncLock work
            If uiThread Is Nothing Then
                uiThread = New Thread(Sub()
                                          ' GetConsumingEnumerable blocks while the queue is
                                          ' empty, so the thread stays alive and waits for the
                                          ' next body.
                                          For Each a As Action In work.GetConsumingEnumerable()
                                              a()
                                          Next
                                      End Sub) With {.IsBackground = True}
                ' The apartment state has to be set before Start; WinForms dialogs and the
                ' clipboard need an STA thread.
                uiThread.SetApartmentState(ApartmentState.STA)
                uiThread.Start()
            End If
        End SyncLock
        ' An exception thrown on the UI thread would not reach xUnit's thread, so it is kept here
        ' and rethrown after the wait.
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim()
        work.Add(Sub()
                     Try
                         body()
                     Catch ex As Exception
                         failure = ex
                     Finally
                         ' Every form still open, including a dialog left up by a failed assert,
                         ' is closed so the next body starts with only its own forms; ToArray
                         ' copies the list because closing a form removes it from OpenForms.
                         For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                             f.Close()
                         Next
                         done.Set()
                     End Try
                 End Sub)
        ' The calling thread blocks for up to two minutes; the assert fails if the body has not
        ' finished by then.
        Assert.True(done.Wait(TimeSpan.FromMinutes(2)), "the test body did not end")
        ' The original exception is kept as the inner exception, so its stack trace from the UI
        ' thread is still reported.
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>
    ''' Waits while still processing the message loop, so sockets, timers and Invoke calls on this
    ''' thread keep running. It returns the condition checked once more after the deadline, so a
    ''' condition that becomes true on the last pass still counts. With the default 10 seconds that
    ''' is up to about a thousand 10 ms rounds.
    ''' </summary>
    Private Shared Function Pump(condition As Func(Of Boolean), Optional seconds As Double = 10) As Boolean
        Dim until As Date = Date.Now.AddSeconds(seconds)
        While Not condition() AndAlso Date.Now < until
            Application.DoEvents()
            Thread.Sleep(10)
        End While
        Return condition()
    End Function

    ''' <summary>Answers the dialog that is up: message boxes, the terminal's file dialogs, the rest by onDialog.</summary>
    Private Sub Answer(terminal As Form1)
        ' A snapshot is needed because clicking a button closes the form and changes OpenForms
        ' while the loop runs.
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            ' The terminal itself and hidden forms are skipped, so only a dialog that is actually
            ' on screen gets answered.
            If f Is terminal OrElse Not f.Visible Then Continue For
            Dim t As Type = f.GetType()
            ' Mono shows a MessageBox as a form of this class; its text and buttons are read from
            ' private fields through reflection.
            If t.Name = "MessageBoxForm" Then
                messages.Add(CStr(t.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                Dim buttons = CType(t.GetField("buttons", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), Button())
                ' Yes is sorted first and every other button keeps its order, so a Yes/No box gets
                ' Yes and a box with only OK gets OK; the & of a mnemonic is removed before the
                ' comparison.
                buttons.Where(Function(b) b IsNot Nothing).OrderBy(Function(b) If(b.Text.Replace("&", "") = "Yes", 0, 1)).First().PerformClick()
            ElseIf t.FullName.StartsWith("System.Windows.Forms.") Then
                For Each d As FileDialog In {terminal.OpenFileDialog1, terminal.SaveFileDialog1}
                    If GetType(FileDialog).GetField("form", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(d) Is f Then
                        CType(GetType(FileDialog).GetField("fileNameComboBox", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(d), ComboBox).Text = fileName
                        CType(GetType(FileDialog).GetField("openSaveButton", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(d), Button).PerformClick()
                    End If
                Next
            ElseIf onDialog IsNot Nothing Then
                ' Any remaining form, such as the program's configuration or info dialog, goes to
                ' the test's handler.
                onDialog(f)
            End If
        Next
    End Sub

    ''' <summary>Opens the terminal on the given link, as its start does, with the dialog answerer running.</summary>
    Private Function StartTerminal(mode As String, port As Integer, Optional loaderMode As String = "") As Form1
        ' The line has the form CONN_MODE=mode;port;127.0.0.1. In the tests, mode 0 gives the
        ' serial (HID) link, 1 the TCP server, 2 the TCP client and 3 the HD208 link, as their
        ' status bar texts show.
        File.WriteAllText(Path.Combine(AppDir, "Connection.txt"), "CONN_MODE=" & mode & ";" & port & ";127.0.0.1" & vbCrLf)
        ' The UART settings are reset for every test; the configuration test checks that the
        ' dialog rewrites this line with 9600 as the baud rate.
        File.WriteAllText(Path.Combine(AppDir, "UartConfig.txt"), "115200;8;N;1;No")
        ' The loader mode is taken from Variabili before the form is built; an empty string opens
        ' the plain terminal.
        V.tipoFunzionamento = loaderMode
        ' Variabili is module state shared by the whole process, so handles, connection flags, the
        ' password flag and the environment are reset here and one test's state cannot carry into
        ' the next.
        V.m_hidUart = 0
        V.hid_enumerator = 0
        V.fg_connect = True
        V.fg_tcp_connect = -1
        V.fg_password_ok = False
        V.Environment = V.AMBIENTE_BASE
        Dim f As New Form1
        ' A WinForms timer ticks on this thread even inside the modal loop a click opens, so
        ' Answer runs while PerformClick is still blocked in a dialog.
        Dim answerer As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler answerer.Tick, Sub() Answer(f)
        ' Disposing the timer when the form closes stops it from answering for a form that no
        ' longer exists.
        AddHandler f.FormClosed, Sub() answerer.Dispose()
        answerer.Start()
        f.Show()
        ' Show returns before the form is visible, so the message loop is run until it is.
        Pump(Function() f.Visible)
        Return f
    End Function

    ''' <summary>
    ''' Calls the protected OnKeyDown directly, so the key event reaches the given control's
    ''' handlers without any real keyboard focus or input.
    ''' </summary>
    Private Shared Sub Press(target As Control, key As Keys)
        Dim onKeyDown = GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance)
        onKeyDown.Invoke(target, New Object() {New KeyEventArgs(key)})
    End Sub

    ''' <summary>
    ''' Sets the input box and raises a KeyPress for carriage return (13), which the terminal treats
    ''' as sending the line that was typed.
    ''' </summary>
    Private Shared Sub Enter(f As Form1, line As String)
        f.TextBox10.Text = line
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.TextBox10, New Object() {New KeyPressEventArgs(ChrW(13))})
    End Sub

    ''' <summary>
    ''' Binding to port 0 makes the system choose a free port. The listener is stopped at once, so
    ''' nothing is listening there, which the no-peer test relies on; the terminal's own listener or
    ''' connection can then use the number.
    ''' </summary>
    Private Shared Function FreePort() As Integer
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Dim p As Integer = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        Return p
    End Function

    ''' <summary>The device side: listens on 127.0.0.1 and keeps what the terminal sends.</summary>
    Private Class Instrument
        Implements IDisposable
        ''' <summary>
        ''' Bound to the loopback address only; port 0 lets the system pick a free port.
        ''' </summary>
        Public ReadOnly Listener As TcpListener
        ''' <summary>
        ''' Set by Connected when the first client is accepted; later clients are never accepted.
        ''' </summary>
        Public Stream As NetworkStream
        ''' <summary>
        ''' Every byte read by Got is added here and nothing is ever removed, so Got finds a text
        ''' anywhere in the history received so far.
        ''' </summary>
        Public ReadOnly Received As New StringBuilder

        Public Sub New(Optional port As Integer = 0)
            Listener = New TcpListener(IPAddress.Loopback, port)
            Listener.Start()
            ' Sets the variable for the whole process to this listener's port, so the program's
            ' CP2110 UART connects here. The variable stays set after Dispose, until a later
            ' Instrument changes it or the no-device test clears it.
            System.Environment.SetEnvironmentVariable("CP2110_UART_PORT", Me.Port.ToString)
        End Sub

        Public ReadOnly Property Port As Integer
            Get
                Return CType(Listener.LocalEndpoint, IPEndPoint).Port
            End Get
        End Property

        Public Function Connected() As Boolean
            ' Pending is checked first so Accept never blocks the UI thread; until the terminal
            ' connects this returns False.
            If Stream Is Nothing AndAlso Listener.Pending() Then Stream = Listener.AcceptTcpClient().GetStream()
            Return Stream IsNot Nothing
        End Function

        ''' <summary>Read by the UI thread's pump: true once the text has come.</summary>
        Public Function Got(text As String) As Boolean
            ' Without a connection nothing is read, and only text received earlier can match.
            If Connected() Then
                While Stream.DataAvailable
                    ' Each byte becomes the character with the same code (0 to 255), with no text
                    ' decoding; the texts the tests wait for are ASCII.
                    Received.Append(ChrW(Stream.ReadByte()))
                End While
            End If
            ' Example: after "VI" and CR have come, Got("VI" & vbCr) is True, and it stays True on
            ' every later call.
            Return Received.ToString.Contains(text)
        End Function

        ''' <summary>
        ''' Characters above 127 are sent as "?" because of the ASCII encoding. Stream must already
        ''' be set, so a test calls Got or Connected first, or the terminal's own writes have
        ''' already made the connection.
        ''' </summary>
        Public Sub Send(text As String)
            Dim b As Byte() = Encoding.ASCII.GetBytes(text)
            Stream.Write(b, 0, b.Length)
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ' The accepted stream is closed before the listener is stopped.
            If Stream IsNot Nothing Then Stream.Close()
            Listener.Stop()
        End Sub

        ''' <summary>XMODEM receiver with the 8-bit checksum: NAK until the first block, ACK each good one (and EOT, unless ackEot is False).</summary>
        Public Function XmodemReceive(Optional ackEot As Boolean = True) As Byte()
            ' Runs on its own thread while the UI thread is busy in the terminal's transfer
            ' started by a click.
            Dim data As New List(Of Byte)
            Dim expected As Byte = 1
            ' The 30 second deadline limits only the NAK loop that waits for the first block;
            ' waiting for the connection has no limit.
            Dim until As Date = Date.Now.AddSeconds(30)
            While Not Connected()
                Thread.Sleep(10)
            End While
            ' Each NAK is repeated after 1.5 seconds with no answer: the read timeout raises an
            ' IOException, which is ignored, and the loop sends NAK again.
            Stream.ReadTimeout = 1500
            Dim c As Integer = -1
            ' Only SOH (1) ends this loop; any other byte is dropped and answered with a new NAK.
            While c <> 1 AndAlso Date.Now < until
                Stream.WriteByte(21)
                Try
                    c = Stream.ReadByte()
                Catch ex As IOException
                End Try
            End While
            ' A longer timeout is used once blocks are arriving.
            Stream.ReadTimeout = 5000
            While c = 1
                ' SOH has already been read, so the 131 bytes are the block number, its
                ' complement, 128 data bytes and the checksum.
                Dim block(130) As Byte
                For i As Integer = 0 To 130
                    block(i) = CByte(Stream.ReadByte())
                Next
                Dim sum As Integer = 0
                ' The checksum is the sum of the 128 data bytes modulo 256; for example 0xFF plus
                ' 0x02 gives 0x01.
                For i As Integer = 2 To 129
                    sum = (sum + block(i)) And &HFF
                Next
                ' The number and its complement must add up to 255 (block 1 comes with 254), and
                ' the checksum must match; otherwise the block is answered with NAK.
                If block(0) = 255 - block(1) AndAlso sum = block(130) Then
                    ' Only the expected block number adds data. A valid block with another number,
                    ' such as a block sent again after a lost ACK, is still acknowledged but not
                    ' stored twice. The number wraps from 255 to 0.
                    If block(0) = expected Then data.AddRange(block.Skip(2).Take(128)) : expected = CByte((expected + 1) And &HFF)
                    Stream.WriteByte(6)
                Else
                    Stream.WriteByte(21)
                End If
                ' The next header byte decides what follows: 1 starts another block, 4 (EOT) ends
                ' the transfer, and any other value also ends the loop.
                c = Stream.ReadByte()
            End While
            ' Without the final ACK the sender never sees the end acknowledged; the upload error
            ' test relies on this.
            If c = 4 AndAlso ackEot Then Stream.WriteByte(6)
            ' The data includes the 0x1A padding of the last block; the upload test checks both
            ' the data and the padding.
            Return data.ToArray()
        End Function

        ''' <summary>What the receiver answered to each block sent.</summary>
        Public ReadOnly Answers As New List(Of Integer)

        ''' <summary>XMODEM sender with the 8-bit checksum, once the receiver asks with NAK; the first try of block 1 may go with a bad checksum.</summary>
        Public Sub XmodemSend(file As Byte(), Optional spoilFirst As Boolean = False)
            ' Waits with no limit until the terminal has connected.
            While Not Connected()
                Thread.Sleep(10)
            End While
            ' Any byte other than NAK (21) is dropped. A 10 second silence raises an IOException
            ' on this thread, which ends the send.
            Stream.ReadTimeout = 10000
            While Stream.ReadByte() <> 21
            End While
            Dim n As Integer = 0
            ' n counts the blocks that have been acknowledged; 256 bytes make two blocks, so n
            ' goes 0, 1, 2.
            While n * 128 < file.Length
                ' 132 bytes this time, because the SOH is sent inside the block.
                Dim block(131) As Byte
                ' Block numbers start at 1 and wrap modulo 256; the third byte is the complement,
                ' so block 2 carries 253.
                block(0) = 1 : block(1) = CByte((n + 1) And &HFF) : block(2) = CByte(255 - block(1))
                Dim sum As Integer = 0
                For i As Integer = 0 To 127
                    ' Bytes past the end of the file are filled with 0x1A up to the full 128.
                    block(3 + i) = If(n * 128 + i < file.Length, file(n * 128 + i), CByte(&H1A))
                    sum = (sum + block(3 + i)) And &HFF
                Next
                ' Inverting the checksum makes the receiver reject the first try; the flag is then
                ' cleared so the block is sent again with the correct sum. Example: a sum of 0x80
                ' goes out as 0x7F.
                block(131) = CByte(If(spoilFirst, sum Xor &HFF, sum))
                spoilFirst = False
                Stream.Write(block, 0, block.Length)
                ' Any answer other than ACK (6) sends the same block again. In the download test
                ' this gives 21 for the spoiled block 1, then 6 for its retry and 6 for block 2.
                Answers.Add(Stream.ReadByte())
                If Answers.Last() = 6 Then n += 1
            End While
            ' After EOT one answer byte is read and not checked.
            Stream.WriteByte(4)
            Stream.ReadByte()
        End Sub
    End Class

    <Fact>
    Public Sub Cp2110_ConnectsAndDisconnects()
        OnUi(Sub()
                 Using dev As New Instrument
                     Dim f = StartTerminal("0", 1470)
                     f.m_check_connect.PerformClick()
                     ' The status text shows the Instrument's port, which confirms the UART went
                     ' to the port from the environment variable and not to the port in
                     ' Connection.txt.
                     Assert.Equal("Connected to CP2110-" & dev.Port & " - serial (HID)", f.m_statusBar.Text)
                     Assert.Equal("10C4", f.m_vid.Text)
                     ' Pumps until the listener has accepted the terminal's connection.
                     Assert.True(Pump(AddressOf dev.Connected))
                     f.m_check_connect.PerformClick()
                     Assert.Equal("Not connected - serial (HID)", f.m_statusBar.Text)
                     f.Close()
                 End Using
             End Sub)
    End Sub

    <Fact>
    Public Sub Cp2110_TransmitsALineShowsTheReplyAndKeepsTheHistory()
        OnUi(Sub()
                 Using dev As New Instrument
                     Dim f = StartTerminal("0", 1470)
                     f.m_check_connect.PerformClick()
                     Enter(f, "VI")
                     ' Lines go out ending in CR only on this link.
                     Assert.True(Pump(Function() dev.Got("VI" & vbCr)))
                     dev.Send("<001>1;VI;E6" & vbCr)
                     Assert.True(Pump(Function() f.m_hexEditReceive.Text.Contains("<001>1;VI;E6")))
                     ' Only checks that the first line of the receive box contains VI.
                     Assert.Contains("VI", f.m_hexEditReceive.Lines(0))
                     Enter(f, "QS")
                     ' The form's key handling acts on the input box only when it is the active
                     ' control, so it is set before the arrow keys are pressed.
                     f.ActiveControl = f.TextBox10
                     ' After VI and QS have been entered, two Up presses step back to the older
                     ' line and one Down press returns to the newer one.
                     Press(f, Keys.Up)
                     Press(f, Keys.Up)
                     Assert.Equal("VI", f.TextBox10.Text)
                     Press(f, Keys.Down)
                     Assert.Equal("QS", f.TextBox10.Text)
                     f.Close()
                 End Using
             End Sub)
    End Sub

    <Fact>
    Public Sub Cp2110_WithNoDeviceShowsTheFailure()
        OnUi(Sub()
                 ' Clearing the variable leaves no UART to reach, so the device list is empty and
                 ' the connect click fails.
                 System.Environment.SetEnvironmentVariable("CP2110_UART_PORT", Nothing)
                 Dim f = StartTerminal("0", 1470)
                 Assert.Equal(0, f.m_comboDeviceList.Items.Count)
                 f.m_check_connect.PerformClick()
                 ' The message box shown by the failed connect has been answered by the timer, and
                 ' its text is checked here.
                 Assert.Contains("Failed to connect to : 1", messages)
                 Assert.Equal("Not connected - serial (HID)", f.m_statusBar.Text)
                 Assert.False(f.m_sendXmodem.Enabled)
                 f.Close()
             End Sub)
    End Sub

    <Fact>
    Public Sub TcpClient_WithNoPeerShowsTheFailure()
        OnUi(Sub()
                 Dim f = StartTerminal("2", FreePort())
                 f.m_check_connect.PerformClick()
                 ' A connection to the port from FreePort, where nothing listens, produces exactly
                 ' one message box.
                 Assert.Single(messages)
                 ' The flag keeps the value StartTerminal gave it, and the connect item stays
                 ' enabled for another try.
                 Assert.True(V.fg_connect)
                 Assert.True(f.m_check_connect.Enabled)
                 Assert.Equal("Not connected - TCP client", f.m_statusBar.Text)
                 f.Close()
             End Sub)
    End Sub

    <Fact>
    Public Sub TcpServer_TakesAClientAndTalks()
        OnUi(Sub()
                 Dim port As Integer = FreePort()
                 ' Mode 1 makes the terminal listen on the port, and the test connects to it as a
                 ' client.
                 Dim f = StartTerminal("1", port)
                 f.m_check_connect.PerformClick()
                 Using client As New TcpClient()
                     client.Connect("127.0.0.1", port)
                     Assert.True(Pump(Function() f.m_statusBar.Text = "Connected to - TCP server"))
                     Enter(f, "hello")
                     Dim buffer(99) As Byte
                     client.GetStream().ReadTimeout = 5000
                     ' One Read is expected to return the whole 6 bytes; in server mode the line
                     ' ends in CR only, while the client-mode test expects CR LF.
                     Assert.Equal("hello" & vbCr, Encoding.ASCII.GetString(buffer, 0, client.GetStream().Read(buffer, 0, 100)))
                     ' Five bytes: "pong" and CR.
                     client.GetStream().Write(Encoding.ASCII.GetBytes("pong" & vbCr), 0, 5)
                     Assert.True(Pump(Function() f.m_hexEditReceive.Text.Contains("pong")))
                     f.m_check_connect.PerformClick()
                     Assert.True(Pump(Function() f.m_statusBar.Text = "Not connected - TCP server"))
                 End Using
                 f.Close()
             End Sub)
    End Sub

    <Fact>
    Public Sub TcpClient_ConnectsToThePeerAndTalks()
        OnUi(Sub()
                 Using peer As New Instrument
                     Dim f = StartTerminal("2", peer.Port)
                     f.m_check_connect.PerformClick()
                     ' Both the accept on the peer side and the status text are waited for,
                     ' because the connection may complete after the click has returned.
                     Assert.True(Pump(Function() peer.Connected() AndAlso f.m_statusBar.Text = "Connected to - TCP client"))
                     Enter(f, "hello")
                     Assert.True(Pump(Function() peer.Got("hello" & vbCrLf)))
                     peer.Send("pong" & vbCr)
                     Assert.True(Pump(Function() f.m_hexEditReceive.Text.Contains("pong")))
                     f.m_check_connect.PerformClick()
                     Assert.True(Pump(Function() f.m_statusBar.Text = "Not connected - TCP client"))
                     f.Close()
                 End Using
             End Sub)
    End Sub

    <Fact>
    Public Sub Hd208_WithNoDeviceStaysNotConnected()
        OnUi(Sub()
                 Dim f = StartTerminal("3", 1470)
                 ' With no HD208 device the list is empty. Connecting leaves the status as not
                 ' connected and the connect flag unchanged; no message box text is checked.
                 Assert.Equal(0, f.m_comboHD208List.Items.Count)
                 f.m_check_connect.PerformClick()
                 Assert.Equal("Not connected - HD208 (HID)", f.m_statusBar.Text)
                 Assert.True(V.fg_connect)
                 f.Close()
             End Sub)
    End Sub

    <Fact>
    Public Sub Xmodem_UploadsABinaryFileByteForByte()
        OnUi(Sub()
                 Using dev As New Instrument
                     Dim f = StartTerminal("0", 1470)
                     f.m_check_connect.PerformClick()
                     fileName = Path.Combine(Path.GetTempPath(), "h005_up.bin")
                     ' 308 bytes (a short last block of 52): 26 two-byte UTF-8 characters, then every byte value.
                     Dim data As Byte() = Encoding.UTF8.GetBytes(New String(ChrW(&HE9), 26)).Concat(Enumerable.Range(0, 256).Select(Function(i) CByte(i))).ToArray()
                     File.WriteAllBytes(fileName, data)
                     Dim received As Byte() = Nothing
                     ' The receiver runs on its own thread because the click blocks the UI thread
                     ' for the whole transfer; the timer answers the file dialog with fileName.
                     Dim receiver As New Thread(Sub() received = dev.XmodemReceive())
                     receiver.Start()
                     f.m_sendXmodem.PerformClick()
                     ' The thread is given up to 10 seconds; if it has not finished, received is
                     ' still Nothing and the assert below throws.
                     receiver.Join(10000)
                     Assert.Equal(data, received.Take(data.Length).ToArray())
                     Assert.Equal(Enumerable.Repeat(CByte(&H1A), 384 - data.Length).ToArray(), received.Skip(data.Length).ToArray())
                     Assert.Contains(messages, Function(m) m.StartsWith("TX ") AndAlso m.EndsWith("Normal end"))
                     f.Close()
                 End Using
             End Sub)
    End Sub

    <Fact>
    Public Sub Xmodem_UploadWithTheEndNeverAcknowledgedIsAnError()
        OnUi(Sub()
                 Using dev As New Instrument
                     Dim f = StartTerminal("0", 1470)
                     f.m_check_connect.PerformClick()
                     fileName = Path.Combine(Path.GetTempPath(), "h005_up_noeot.bin")
                     ' 200 bytes make two blocks; the EOT is never acknowledged, so the terminal
                     ' has to report the error and not a normal end.
                     File.WriteAllBytes(fileName, Enumerable.Range(0, 200).Select(Function(i) CByte(i)).ToArray())
                     Dim receiver As New Thread(Sub() dev.XmodemReceive(ackEot:=False))
                     receiver.Start()
                     f.m_sendXmodem.PerformClick()
                     receiver.Join(10000)
                     Assert.Contains("xmit error", messages)
                     Assert.DoesNotContain(messages, Function(m) m.EndsWith("Normal end"))
                     f.Close()
                 End Using
             End Sub)
    End Sub

    <Fact>
    Public Sub Xmodem_DownloadsAFileWhole()
        OnUi(Sub()
                 Using dev As New Instrument
                     Dim f = StartTerminal("0", 1470)
                     f.m_check_connect.PerformClick()
                     ' A fresh name makes sure the file read back can only have been written by
                     ' this download.
                     fileName = Path.Combine(Path.GetTempPath(), "h005_down_" & Guid.NewGuid().ToString("N") & ".bin")
                     Dim data As Byte() = Enumerable.Range(0, 256).Select(Function(i) CByte(i)).ToArray()
                     Dim sender As New Thread(Sub() dev.XmodemSend(data, spoilFirst:=True))
                     sender.Start()
                     f.m_receiveXmodem.PerformClick()
                     sender.Join(10000)
                     Assert.Equal({21, 6, 6}, dev.Answers)
                     Assert.Equal(data, File.ReadAllBytes(fileName))
                     ' The message gives the byte count: two full blocks, with nothing cut from
                     ' the end.
                     Assert.Contains("RX 256 bytes." & vbCrLf & "Normal end", messages)
                     f.Close()
                 End Using
             End Sub)
    End Sub

    <Fact>
    Public Sub Log_GoesToTheFileNamedInTheMenu()
        OnUi(Sub()
                 Using dev As New Instrument
                     Dim f = StartTerminal("0", 1470)
                     fileName = Path.Combine(Path.GetTempPath(), "h005_log_" & Guid.NewGuid().ToString("N") & ".txt")
                     ' The menu opens a save dialog that Answer fills with fileName; the label
                     ' then shows only the file name.
                     f.SetLogFileNameToolStripMenuItem.PerformClick()
                     Assert.Equal(Path.GetFileName(fileName), f.m_LogFile.Text)
                     f.m_check_connect.PerformClick()
                     Enter(f, "QS")
                     Assert.True(Pump(Function() dev.Got("QS")))
                     dev.Send("<000>0;QS;&" & vbCrLf)
                     Assert.True(Pump(Function() File.Exists(fileName) AndAlso File.ReadAllText(fileName).Contains("<000>0;QS;&")))
                     ' The log starts with the line that was sent, followed by CR LF, before the
                     ' device's reply.
                     Assert.StartsWith("QS" & vbCrLf, File.ReadAllText(fileName))
                     ' Clicking the log item again turns logging off, and the label shows
                     ' "disable".
                     f.LogToFileToolStripMenuItem.PerformClick()
                     Assert.Equal("disable", f.m_LogFile.Text)
                     f.Close()
                 End Using
             End Sub)
    End Sub

    <Fact>
    Public Sub ConfigurationDialogs_SaveWhatTheNextConnectUses()
        OnUi(Sub()
                 Using dev As New Instrument
                     Dim f = StartTerminal("0", 1470)
                     ' The configuration dialog is set to 9600 baud and confirmed; from the info
                     ' dialog the second column of its first row is recorded as a message.
                     onDialog = Sub(d)
                                    Dim config = TryCast(d, FormConfiguration)
                                    If config IsNot Nothing Then config.ComboBaudRate.Text = "9600" : config.ButtonOK.PerformClick()
                                    Dim info = TryCast(d, FormInfo)
                                    If info IsNot Nothing Then messages.Add(info.ListInfo.Items(0).SubItems(1).Text) : info.ButtonOK.PerformClick()
                                End Sub
                     f.ConfigurationToolStripMenuItem1.PerformClick()
                     Assert.Equal("9600;8;N;1;No", File.ReadAllText(Path.Combine(AppDir, "UartConfig.txt")))
                     f.m_check_connect.PerformClick()
                     Dim baud As UInteger, bits, parity, stops, flow As Byte
                     ' The settings are read back from the open device through the HID library,
                     ' using the handle kept in Variabili; 0 is the success code expected.
                     Assert.Equal(0, SLAB_CP2110.HidUart_GetUartConfig(New IntPtr(V.m_hidUart), baud, bits, parity, stops, flow))
                     Assert.Equal(9600UI, baud)
                     f.InfoToolStripMenuItem1.PerformClick()
                     Assert.Contains("10C4", messages)
                     ' The link is closed before the connection type is changed.
                     f.m_check_connect.PerformClick()

                     onDialog = Sub(d)
                                    Dim kind = TryCast(d, FormConnectionType)
                                    ' Index 2 is written to Connection.txt as mode 2 (TCP client),
                                    ' with the Instrument's port.
                                    If kind IsNot Nothing Then kind.ComboType.SelectedIndex = 2 : kind.TextPort.Text = dev.Port.ToString : kind.ButtonOK.PerformClick()
                                End Sub
                     f.ConnectionTypeToolStripMenuItem.PerformClick()
                     Assert.Equal("CONN_MODE=2;" & dev.Port & ";127.0.0.1" & vbCrLf, File.ReadAllText(Path.Combine(AppDir, "Connection.txt")))
                     ' The status changes to the new link type at once, before any connect.
                     Assert.Equal("Not connected - TCP client", f.m_statusBar.Text)
                     f.m_check_connect.PerformClick()
                     Assert.True(Pump(Function() f.m_statusBar.Text = "Connected to - TCP client"))
                     f.m_check_connect.PerformClick()
                     f.Close()
                 End Using
             End Sub)
    End Sub

    <Fact>
    Public Sub FirmwareLoader_SendsThePasswordThenAsksForTheUpload()
        OnUi(Sub()
                 Using dev As New Instrument
                     Dim f = StartTerminal("0", 1470, "FIW")
                     ' The title is checked with the spelling the program uses.
                     Assert.StartsWith("Fimware Loader", f.Text)
                     ' In loader mode the password line is sent on its own as soon as the form
                     ' opens.
                     Assert.True(Pump(Function() dev.Got("<000>PW;9876" & vbCr)))
                     ' The reply ends in ;3; after it the terminal sends the FIW request, ends its
                     ' title with " Factory" and switches to the factory environment.
                     dev.Send("<000>0;PW;&;3" & vbCrLf)
                     Assert.True(Pump(Function() dev.Got("<000>FIW" & vbCr)))
                     Assert.EndsWith(" Factory", f.Text)
                     Assert.Equal(V.AMBIENTE_FACTORY, V.Environment)
                     f.Close()
                 End Using
             End Sub)
    End Sub

    <Fact>
    Public Sub NetworkFileLoader_UploadsTheFileAndCloses()
        OnUi(Sub()
                 Using dev As New Instrument
                     ' The same password exchange, with a reply ending in ;2, leads to the DNT
                     ' request.
                     Dim f = StartTerminal("0", 1470, "DNT")
                     Assert.True(Pump(Function() dev.Got("<000>PW;9876" & vbCr)))
                     dev.Send("<000>0;PW;&;2" & vbCrLf)
                     Assert.True(Pump(Function() dev.Got("<000>DNT" & vbCr)))
                     fileName = Path.Combine(Path.GetTempPath(), "h005_network.bin")
                     File.WriteAllText(fileName, "NETWORK;AP1;ED1;ED2")
                     Dim received As Byte() = Nothing
                     ' The thread is created before the reply is sent but started only after it;
                     ' its NAKs start the upload of the file named by the dialog answer.
                     Dim receiver As New Thread(Sub() received = dev.XmodemReceive())
                     dev.Send("<000>0;DNT;&" & vbCrLf)
                     receiver.Start()
                     ' After the upload the loader closes its form, so the test waits up to 20
                     ' seconds for the form to be hidden or disposed.
                     Assert.True(Pump(Function() f.IsDisposed OrElse Not f.Visible, 20))
                     receiver.Join(5000)
                     ' 19 is the length of the text written to the file; the bytes after it are
                     ' XMODEM padding.
                     Assert.Equal("NETWORK;AP1;ED1;ED2", Encoding.ASCII.GetString(received, 0, 19))
                 End Using
             End Sub)
    End Sub

    <Fact>
    Public Sub WrongDevicePassword_SendsNoRequest()
        OnUi(Sub()
                 Using dev As New Instrument
                     Dim f = StartTerminal("0", 1470, "FIW")
                     Assert.True(Pump(Function() dev.Got("<000>PW;9876" & vbCr)))
                     ' A reply ending in # instead of a number sets the environment to "Wrong
                     ' password" and leaves the password flag False.
                     dev.Send("<000>0;PW;&;#" & vbCrLf)
                     Assert.True(Pump(Function() V.Environment = "Wrong password"))
                     Assert.False(V.fg_password_ok)
                     ' Waiting one second without a FIW request shows that nothing was sent after
                     ' the refused password.
                     Assert.False(Pump(Function() dev.Got("FIW" & vbCr), 1))
                     Assert.False(f.Text.EndsWith(" Factory"))
                     f.Close()
                 End Using
             End Sub)
    End Sub
End Class
