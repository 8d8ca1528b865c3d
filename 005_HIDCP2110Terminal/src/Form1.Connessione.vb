' Opens and closes the terminal's link for the connection type in Variabili.TipoConnessione: a
' CP2110 HID-UART device through SLAB_CP2110 ("0"), the tcpServer1 component ("1"), a TCP client
' socket ("2"), or an HD208 HidSharp stream ("3"). A click on the connect button refreshes the
' device list and calls Connecting, which reads Variabili.fg_connect to choose Connect or
' Disconnect. Connect gathers UART settings with GetConnectSettings and opens the device in
' ConnectUart, or opens the HD208 stream; Disconnect undoes either. State is shared through
' Variabili (flags, device handle m_hidUart, settings), and each path keeps the status bar, button
' caption and settings controls in step. For incoming TCP clients, doListen accepts connections
' and messageReceived converts and shows their text.
Imports System.IO.Ports
Imports System.Threading
Imports System.Threading.Thread
Imports System.IO
Imports System.Text
Imports System.Security.Permissions
Imports System.Net
Imports System.Net.Sockets
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports HidSharp
Imports System.Linq
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'HD208

    ''' <summary>
    ''' Toggles the link for the connection type in Variabili.TipoConnessione. Variabili.fg_connect
    ''' True means nothing is connected, so the same call connects or disconnects. Types "0" and "3"
    ''' both go through Connect/Disconnect. An exception leaves the flags as they were at that point;
    ''' type "3" shows it, the others swallow it.
    ''' </summary>
    Public Sub Connecting(ByVal type As Boolean)
        ' The Case labels are strings, so TipoConnessione is compared as text; a value outside "0"
        ' to "3" changes nothing.
        Select Case Variabili.TipoConnessione
            Case "0"
                Try
                    If Variabili.fg_connect = True Then
                        ' A failed Connect leaves fg_connect True, so the next click tries to
                        ' connect again.
                        If Connect(type) = True Then
                            Variabili.fg_connect = False
                        End If
                    Else
                        If Disconnect() = True Then
                            Variabili.fg_connect = True
                        End If
                    End If
                    ' Re-enables the button, which the TCP branches disable while they run.
                    m_check_connect.Enabled = True
                Catch ex As Exception
                End Try

            Case "1"
                Try
                    If Variabili.fg_connect = True Then
                        ' The button stays disabled here; nothing in this branch enables it again.
                        m_check_connect.Enabled = False
                        tcpServer1.InitializeLifetimeService()
                        Timer2.Interval = 500
                        Timer2.Enabled = True
                        Timer2.Start()
                        ' In this code fg_tcp_connect is -1 when disconnected, 0 while a
                        ' connection is pending and 1 once a peer is connected.
                        Variabili.fg_tcp_connect = 0
                        Variabili.fg_connect = False
                        ' Closing before the port is set lets a server that is already open
                        ' restart on the current Variabili.TcpPort.
                        tcpServer1.Close()
                        tcpServer1.Port = Variabili.TcpPort
                        tcpServer1.Open()
                    Else
                        ' fg_connect is cleared before the socket calls, so if Close throws, the
                        ' flag still shows disconnected and the outer Catch hides the error.
                        Variabili.fg_connect = True
                        tcpServer1.Close()
                        fg_connect_tcpServer1 = False
                        Variabili.fg_tcp_connect = -1
                        CheckDlgButton(Variabili.IDC_CHECK_CONNECT, True)
                        SetDlgItemText(Variabili.IDC_CHECK_CONNECT, "Connect")
                    End If
                Catch ex As Exception
                End Try


            Case "2" 'TCP Client
                Try
                    If Variabili.fg_connect = True Then
                        ' Parsing the address and creating the socket come before any flag
                        ' changes, so a bad address is swallowed by the outer Catch and leaves
                        ' fg_connect True.
                        ipAddr = System.Net.IPAddress.Parse(Variabili.TcpAddress)
                        ipEndPoint = New System.Net.IPEndPoint(ipAddr, Variabili.TcpPort)
                        senderSock = New System.Net.Sockets.Socket(ipAddr.AddressFamily, System.Net.Sockets.SocketType.Stream, System.Net.Sockets.ProtocolType.Tcp)
                        m_check_connect.Enabled = False
                        Variabili.fg_tcp_connect = 0
                        Variabili.fg_connect = False
                        permission.Demand()
                        ' NoDelay False keeps Nagle's algorithm on, so small writes may be
                        ' combined before they are sent.
                        senderSock.NoDelay = False
                        Try
                            senderSock.Connect(ipEndPoint)
                        Catch ex As Exception

                            ' A refused or unreachable connection is reported, and the flags and
                            ' button are put back to the disconnected state before the Sub exits,
                            ' so Timer2 and Timer3 never start.
                            System.Windows.Forms.MessageBox.Show(ex.Message.ToString, "HID_CP2110_Terminal", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Warning)
                            senderSock.Close()
                            Variabili.fg_connect = True
                            Variabili.fg_tcp_connect = -1
                            CheckDlgButton(Variabili.IDC_CHECK_CONNECT, True)
                            SetDlgItemText(Variabili.IDC_CHECK_CONNECT, "Connect")
                            Exit Sub
                        End Try
                        ' Only a successful Connect reaches this point; both timers then tick
                        ' every 500 ms.
                        Variabili.fg_tcp_connect = 1
                        Timer2.Interval = 500
                        Timer2.Enabled = True
                        Timer2.Start()
                        Timer3.Interval = 500
                        Timer3.Enabled = True
                        Timer3.Start()
                    Else
                        Variabili.fg_connect = True
                        ' Disconnect(True) shuts the connection down with the socket marked
                        ' reusable, and Close then releases it.
                        senderSock.Disconnect(True)
                        senderSock.Close()
                        Variabili.fg_tcp_connect = -1
                        CheckDlgButton(Variabili.IDC_CHECK_CONNECT, True)
                        SetDlgItemText(Variabili.IDC_CHECK_CONNECT, "Connect")
                    End If
                Catch ex As Exception
                End Try

            Case "3"
                Try
                    If Variabili.fg_connect = True Then
                        If Connect(type) = True Then
                            Variabili.fg_connect = False
                        End If
                    Else
                        If Disconnect() = True Then
                            Variabili.fg_connect = True
                        End If
                    End If
                    m_check_connect.Enabled = True
                Catch ex As Exception
                    System.Windows.Forms.MessageBox.Show(ex.Message.ToString, "HID_CP2110_Terminal", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Warning)
                End Try

        End Select
    End Sub

    ''' <summary>
    ''' Clears the text area through SetText.
    ''' </summary>
    Private Sub ThreadProcSafe()
        Me.SetText("")
    End Sub

    ''' <summary>
    ''' Blocks on AcceptTcpClient for each new connection. Any exception, such as the listener being
    ''' stopped, ends the loop silently.
    ''' </summary>
    Private Sub doListen()
        Try
            While True ' listen for client connections
                Dim newClient As TcpClient = listener.AcceptTcpClient
                ' connClient holds only the most recent client; the full set is kept in clients.
                connClient = New ConnectedClient(newClient, Me) ' add them to our list
                AddHandler connClient.dataReceived, AddressOf messageReceived ' add the received data event handler to the client object
                clients.Add(connClient)
            End While
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Called with the sender when a client sends "DISCONNECT"; a client that is not in the list is
    ''' ignored.
    ''' </summary>
    Public Sub removeClient(ByVal client As ConnectedClient)
        If Me.clients.Contains(client) Then
            Me.clients.Remove(client)
        End If
    End Sub



    Private Sub messageReceived(ByVal sender As ConnectedClient, ByVal datoRicevuto As String)
        ' This is a substring test, so "CONNECTED" also sets the flag, while any text that
        ' contains "DISCONNECT" does not.
        If datoRicevuto.Contains("CONNECT") = True AndAlso datoRicevuto.Contains("DISCONNECT") = False Then
            Variabili.fg_tcp_connect = 1
        End If
        ' Only an exact match counts here: "CONNECT" does nothing, and "DISCONNECT" removes the
        ' sender. In both cases the text is still shown below.
        Select Case datoRicevuto
            Case "CONNECT"
            Case "DISCONNECT"
                removeClient(sender)
        End Select

        ' Every LF is removed first, then every CR becomes CR LF. For example, "A" CR LF "B" LF
        ' becomes "A" CR "B", then "A" CR LF "B", so a lone LF disappears.
        If Me.IncomingCRtoCRLF.Checked = True Then
            Dim TempChar() As Char = datoRicevuto.ToCharArray
            Dim lf As New System.Text.StringBuilder
            Dim i As Integer
            For i = 0 To TempChar.Length - 1
                If TempChar(i) <> ControlChars.Lf Then
                    lf.Append(TempChar(i))
                End If
            Next i
            TempChar = lf.ToString.ToCharArray
            Dim crlf As New System.Text.StringBuilder
            ' The second pass works on the LF-free text, so a CR LF pair in the input does not
            ' turn into CR LF LF.
            For i = 0 To TempChar.Length - 1
                If TempChar(i) = ControlChars.Cr Then
                    crlf.Append(ControlChars.Cr)
                    crlf.Append(ControlChars.Lf)
                Else
                    crlf.Append(TempChar(i))
                End If
            Next i
            datoRicevuto = crlf.ToString
        End If

        SetText(datoRicevuto)
    End Sub

    ''' <summary>
    ''' Linear search by Username. It returns the first match, or Nothing when no client has that
    ''' name.
    ''' </summary>
    Private Function GetClientByName(ByVal name As String) As ConnectedClient
        For Each client As ConnectedClient In Me.clients
            If client.Username = name Then
                Return client
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' The device list is refreshed before toggling so that Connect matches the combo text against
    ''' current devices. Passing True makes a successful connect start the read timer.
    ''' </summary>
    Private Sub m_check_connect_Click(sender As Object, e As EventArgs) Handles m_check_connect.Click
        Try
            UpdateDeviceList()
            Connecting(True)
        Catch ex As Exception
            MessageBox.Show(ex.ToString())
        End Try

    End Sub

    ''' <summary>
    ''' Translates the Variabili combo values into CP2110 constants and always returns True. The
    ''' serial argument is not touched here.
    ''' </summary>
    Private Function GetConnectSettings(ByRef serial As String, ByRef baudRate As UInt32, _
        ByRef dataBits As Byte, ByRef parity As Byte, ByRef stopBits As Byte, ByRef flowControl As Byte) As Boolean

        ' CInt throws on non-numeric text, and the exception goes up through Connect to
        ' Connecting. A numeric value other than 5 to 8 leaves dataBits with the caller's value.
        Select Case CInt(Variabili.m_comboDataBits)
            Case 5
                dataBits = C8051F3xx.HID_UART_FIVE_DATA_BITS
            Case 6
                dataBits = C8051F3xx.HID_UART_SIX_DATA_BITS
            Case 7
                dataBits = C8051F3xx.HID_UART_SEVEN_DATA_BITS
            Case 8
                dataBits = C8051F3xx.HID_UART_EIGHT_DATA_BITS
        End Select

        ' A parity letter other than N, O, E, M or S leaves parity unchanged.
        Select Case Variabili.m_comboParity
            Case "N"
                parity = C8051F3xx.HID_UART_NO_PARITY
            Case "O"
                parity = C8051F3xx.HID_UART_ODD_PARITY
            Case "E"
                parity = C8051F3xx.HID_UART_EVEN_PARITY
            Case "M"
                parity = C8051F3xx.HID_UART_MARK_PARITY
            Case "S"
                parity = C8051F3xx.HID_UART_SPACE_PARITY
        End Select

        ' Anything other than "1", for example "1.5" or "2", selects the long stop bit.
        Select Case Variabili.m_comboStopBits
            Case "1"
                stopBits = C8051F3xx.HID_UART_SHORT_STOP_BIT
            Case Else
                stopBits = C8051F3xx.HID_UART_LONG_STOP_BIT
        End Select

        ' Any value other than "No" selects RTS/CTS flow control.
        Select Case Variabili.m_comboFlowControl
            Case "No"
                flowControl = C8051F3xx.HID_UART_NO_FLOW_CONTROL
            Case Else
                flowControl = C8051F3xx.HID_UART_RTS_CTS_FLOW_CONTROL
        End Select

        ' Connect replaces this value with Variabili.m_edit_baudrate right after the call.
        baudRate = Variabili.m_baudRate

        Return True
    End Function

    Public Sub SetStatusText(ByVal statusStr As String)
        m_statusBar.Text = statusStr
    End Sub

    ''' <summary>
    ''' Finds the device whose serial string equals serial, opens it into Variabili.m_hidUart, reads
    ''' the part number, applies the UART settings and reads them back, then sets timeouts. Each
    ''' step runs only while status equals HID_UART_SUCCESS. The status bar and Configuration menu
    ''' are set to match the result, and the method returns whether everything succeeded.
    ''' </summary>
    Private Function ConnectUart(ByVal serial As String, ByVal baudRate As UInt32, _
                             ByVal dataBits As Byte, ByVal parity As Byte, _
                             ByVal stopBits As Byte, ByVal flowControl As Byte) As Boolean

        Dim baudRateOut As UInteger
        Dim dataBitsOut As Byte
        Dim flowControlOut As Byte
        Dim parityOut As Byte
        Dim stopBitsOut As Byte
        ' If enumeration fails or no serial matches, status keeps this value 1 and no Open is
        ' tried.
        Dim status As Integer = 1
        Dim numDevices As UInteger = 0
        Dim i As Integer

        ' Do the GetNumDevices() here, since we've changed the VID/PID values
        If (SLAB_CP2110.HidUart_GetNumDevices(numDevices, Variabili.VID, Variabili.PID) = C8051F3xx.HID_UART_SUCCESS) Then
            ' numDevices - 1 is computed as Long, so with zero devices the bound is -1 and the
            ' loop body does not run.
            For i = 0 To numDevices - 1
                Dim SerialStr(260) As Byte
                Dim RetStr As String = ""

                ' Get the serial string to check that it's a HID-UART device
                ' Only bother to open it if it matches the serial we're connecting to
                If (SLAB_CP2110.HidUart_GetString(i, Variabili.VID, Variabili.PID, SerialStr, C8051F3xx.HID_UART_GET_SERIAL_STR) = C8051F3xx.HID_UART_SUCCESS) Then
                    RetStr = convertToString(SerialStr)

                    ' The serial string sometimes has junk after a null char
                    If (serial = RetStr) Then
                        ' Once we call Open(), we will be connected to a device until we call Close()
                        status = SLAB_CP2110.HidUart_Open(Variabili.m_hidUart, i, Variabili.VID, Variabili.PID)
                        ' The handle and serial of the opened device are also kept in
                        ' hid_enumerator and hid_name.
                        Variabili.hid_enumerator = Variabili.m_hidUart
                        Variabili.hid_name = RetStr

                        Exit For
                    End If
                End If
            Next
        End If
        If status = C8051F3xx.HID_UART_SUCCESS Then
            status = SLAB_CP2110.HidUart_GetPartNumber(Variabili.m_hidUart, Variabili.m_edit_partNumber, Variabili.m_edit_version)
        End If
        If status = C8051F3xx.HID_UART_SUCCESS Then
            status = SLAB_CP2110.HidUart_SetUartConfig(Variabili.m_hidUart, baudRate, dataBits, parity, stopBits, flowControl)
        End If

        ' Double-check the set
        If status = C8051F3xx.HID_UART_SUCCESS Then
            ' Reads the configuration back from the device. If any field differs from what was
            ' requested, status becomes 4, which the failure branch reports.
            status = SLAB_CP2110.HidUart_GetUartConfig(Variabili.m_hidUart, baudRateOut, dataBitsOut, parityOut, stopBitsOut, flowControlOut)
            If status = C8051F3xx.HID_UART_SUCCESS Then
                If Not ((baudRateOut = baudRate) And (dataBitsOut = dataBits) _
                    And (parityOut = parity) And (stopBitsOut = stopBits) And _
                    (flowControlOut = flowControl)) Then
                    status = 4
                End If
            End If
        End If

        If status = C8051F3xx.HID_UART_SUCCESS Then
            status = SLAB_CP2110.HidUart_SetTimeouts(Variabili.m_hidUart, 50, 2000)
        End If
        ' The type suffix is the same one used in the failure branch and in Disconnect; with any
        ' other type the text ends at " - ".
        If (status = C8051F3xx.HID_UART_SUCCESS) Then
            Dim statusString As String = "Connected to " + serial
            Dim statusOutBuf As String = statusString + " - "

            Select Case Variabili.TipoConnessione
                Case "0"
                    statusOutBuf += "serial (HID)"

                Case "1"
                    statusOutBuf += "TCP server"

                Case "2" 'TCP Client
                    statusOutBuf += "TCP client"

                Case "3"
                    statusOutBuf += "HD208"

                Case Else

            End Select

            SetStatusText(statusOutBuf)
            Me.m_statusBar.BackColor = Color.Green
            Me.m_statusBar.ForeColor = Color.White
            Me.ConfigurationToolStripMenuItem.Enabled = False

        Else
            Dim errString As String
            ' probably unnecessary, as Close() should be executed (anyway), even if Open() error (check!)
            SLAB_CP2110.HidUart_CancelIo(Variabili.m_hidUart)
            ' CancelIo and Close run even when Open was never reached, on whatever handle
            ' m_hidUart holds.
            SLAB_CP2110.HidUart_Close(Variabili.m_hidUart)
            ' The message shows the numeric status of the step that failed, or 1 or 4 from the
            ' cases above.
            errString = "Failed to connect to " + serial + ": " + status.ToString()
            MessageBox.Show(errString)
            Me.m_statusBar.BackColor = Color.Red
            Me.m_statusBar.ForeColor = Color.White
            Dim statusOutBuf As String = "Not connected - "

            Select Case Variabili.TipoConnessione

                Case "0"
                    statusOutBuf += "serial (HID)"

                Case "1"
                    statusOutBuf += "TCP server"

                Case "2" 'TCP Client
                    statusOutBuf += "TCP client"

                Case "3"
                    statusOutBuf += "HD208"

                Case Else

            End Select

            SetStatusText(statusOutBuf)
            Me.ConfigurationToolStripMenuItem.Enabled = True

        End If
        Return status = C8051F3xx.HID_UART_SUCCESS

    End Function

    ''' <summary>
    ''' Opens the link for the current type and updates the button and settings controls. type
    ''' controls whether the read timer starts. Every failure falls through to the end, where the
    ''' button caption is reset to "Connect" and False is returned.
    ''' </summary>
    Public Function Connect(ByVal type As Boolean) As Boolean
        Dim serial As String = ""
        Dim baudRate As UInteger
        Dim dataBits As Byte
        Dim parity As Byte
        Dim stopBits As Byte
        Dim flowControl As Byte

        serial = m_comboDeviceList.Text
        ' CInt throws on a non-numeric baud rate, and Connecting's Catch handles it.
        baudRate = CInt(Variabili.m_edit_baudrate)


        Select Case Variabili.TipoConnessione
            Case "3"
                ' The HD208 device is chosen by matching SerialNumber with the HD208 combo text.
                ' If nothing matches, SelectedDeviceHID_HD208 keeps whatever it held before.
                For i = 0 To Me.arrDeviceHID_HD208.Length - 1
                    If arrDeviceHID_HD208(i).SerialNumber = m_comboHD208List.Text Then
                        SelectedDeviceHID_HD208 = arrDeviceHID_HD208(i)
                        Exit For
                    End If
                Next

                ' TryOpen returns the open stream in currentDeviceStreamHID_HD208, which
                ' Disconnect later disposes. On failure, this path returns False without resetting
                ' the button caption.
                If SelectedDeviceHID_HD208.TryOpen(currentDeviceStreamHID_HD208) = False Then
                    Return False
                Else
                    EnableSettingsCtrls(False)
                    CheckDlgButton(Variabili.IDC_CHECK_CONNECT, True)
                    SetDlgItemText(Variabili.IDC_CHECK_CONNECT, "Disconnect")
                    ' The HD208 path sets the status bar only when type is True; the UART path
                    ' gets its status text from ConnectUart in either case.
                    If type = True Then
                        StartReadTimer()
                        SetStatusText("HD208: " + m_comboHD208List.Text)
                        Me.m_statusBar.BackColor = Color.Green
                        Me.m_statusBar.ForeColor = Color.White
                    End If
                    Return True
                End If

            Case Else

                If GetConnectSettings(serial, baudRate, dataBits, parity, stopBits, flowControl) = True Then
                    ' The baud rate is taken again from m_edit_baudrate, which overrides the
                    ' m_baudRate value that GetConnectSettings wrote.
                    baudRate = CInt(Variabili.m_edit_baudrate)
                    If ConnectUart(serial, baudRate, dataBits, parity, stopBits, flowControl) = True Then
                        EnableSettingsCtrls(False)
                        UpdateDeviceInformation()
                        CheckDlgButton(Variabili.IDC_CHECK_CONNECT, True)
                        SetDlgItemText(Variabili.IDC_CHECK_CONNECT, "Disconnect")
                        If type = True Then
                            StartReadTimer()
                        End If
                        Return True
                    End If
                End If
        End Select

        ' Reached only when the UART settings or ConnectUart fail.
        CheckDlgButton(Variabili.IDC_CHECK_CONNECT, True)
        SetDlgItemText(Variabili.IDC_CHECK_CONNECT, "Connect")
        Return False
    End Function

    Private Sub StartReadTimer()
        ' An interval of 1 ms makes Timer1 tick as often as the Forms timer allows.
        Me.Timer1.Interval = 1
        Me.Timer1.Enabled = True
    End Sub

    Private Sub StopReadTimer()
        Me.Timer1.Enabled = False
    End Sub

    ''' <summary>
    ''' Closes the link for the current type and returns the form to its disconnected state. The
    ''' status bar, menu, settings controls and button are reset whether or not the close succeeds;
    ''' only the return value reflects the result.
    ''' </summary>
    Private Function Disconnect() As Boolean
        ' NOTE: Tha MSDN suggests calling Form.Timer1.Dispose(), but then it's never
        ' valid anymore, so starting it later fails. This cures some potential shutdown
        ' crashes, but stopping the form's timer is good enough for our app.
        '
        ' Note that Timer1.Dispose() causes the Forms Designer to error due to no longer 
        ' having a valid control.
        Dim status As Integer
        ' Timer1 is stopped before the handle or stream is closed, so no tick runs against a
        ' closed device.
        StopReadTimer()
        ' HD208 has no CP2110 handle, so only the timer stops, its stream closes and the result counts as success.
        If Variabili.TipoConnessione = "3" Then
            If currentDeviceStreamHID_HD208 IsNot Nothing Then
                currentDeviceStreamHID_HD208.Dispose()
            End If
            status = C8051F3xx.HID_UART_SUCCESS
        Else
            ' Each call overwrites status, so only the result of HidUart_Close decides the return
            ' value.
            status = SLAB_CP2110.HidUart_CancelIo(Variabili.m_hidUart)
            status = SLAB_CP2110.HidUart_FlushBuffers(Variabili.m_hidUart, 1, 1)
            status = SLAB_CP2110.HidUart_Close(Variabili.m_hidUart)
            If status <> C8051F3xx.HID_UART_SUCCESS Then
            End If
        End If
        Me.m_statusBar.BackColor = Color.Red
        Me.m_statusBar.ForeColor = Color.White
        Dim statusOutBuf As String = "Not connected - "

        Select Case Variabili.TipoConnessione

            Case "0"
                statusOutBuf += "serial (HID)"

            Case "1"
                statusOutBuf += "TCP server"

            Case "2" 'TCP Client
                statusOutBuf += "TCP client"

            Case "3"
                statusOutBuf += "HD208"

            Case Else

        End Select

        SetStatusText(statusOutBuf)

        Me.ConfigurationToolStripMenuItem.Enabled = True


        ' Re-enables the settings and refreshes the device information that Connect filled while
        ' connected.
        EnableSettingsCtrls(True)
        UpdateDeviceInformation()
        CheckDlgButton(Variabili.IDC_CHECK_CONNECT, True)
        SetDlgItemText(Variabili.IDC_CHECK_CONNECT, "Connect")
        Return status = C8051F3xx.HID_UART_SUCCESS

    End Function

End Class
