' Connects and disconnects the form to a measuring device over one of five links, chosen by
' Variabili.TipoConnessione: a CP2110 HID UART ("0"), a TCP server ("1"), a single TCP client
' ("2"), an HD208 HID stream opened through HidSharp ("3"), or several TCP clients at once ("4").
' Each Connecting_* routine reads Variabili.fg_connect to pick a direction: True means connect,
' False means disconnect. A connect attempt first passes the shared Connect gate and an optional
' password dialog, then sets fg_connect False, statoConnessione 1 and Set_fg_lettura_network(0). A
' disconnect calls Disconnect for the link-specific teardown, resets the shared flags and, in most
' paths, writes an audit-trail row listing the access point and every present network node.
' UpdateDeviceInformation and SetStatusText refresh the device fields and the status-bar layout
' after either change.
Imports System
Imports System.Runtime.InteropServices
Imports System.Threading
Imports System.Text
Imports System.IO
Imports System.Net.IPAddress
Imports System.Net.IPEndPoint
Imports System.Net.Sockets
Imports System.Net
Imports HD35AP_S.SLAB_CP2110
Imports System.Media
Imports HidSharp

Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Opens one TCP socket per entry of Variabili.TcpMultiAddress, paired by index with
    ''' multiIpAddr and multiPort, and records each outcome in DataGridView2. A host that fails to
    ''' connect does not stop the loop, but a host that cannot be resolved aborts the whole attempt.
    ''' </summary>
    Private Sub Connecting_TCP_MultiClient(ByVal type As Boolean)

        ' -------------------------------------------------
        ' Auditrail connect - disconnect  from Tcp client 
        ' -------------------------------------------------

        If Variabili.fg_connect = True Then


            ' Nothing happens unless Connect returns True; its result is the only gate before the
            ' password check and the socket work.
            If Connect(type) Then

                ' The password step is skipped entirely when fg_CFR21_part11 is True. When a
                ' password is not required, 0 is written so the Select below lets the connection
                ' go ahead.
                If Variabili.fg_CFR21_part11 = False Then
                    ' -1 stays in place unless the password dialog writes another value, so
                    ' closing the dialog without changing it counts as a refusal.
                    Variabili.fg_verify_ConnectionPassword = -1
                    If Variabili.fg_req_password_start_program = True Then
                        Form_Req_Connection_Password.ShowDialog()
                    Else
                        Variabili.fg_verify_ConnectionPassword = 0
                    End If
                    ' Only 0 and 1 continue; any other value shows the refusal text and leaves
                    ' before any socket is created.
                    Select Case Variabili.fg_verify_ConnectionPassword
                        Case 0
                        Case 1

                        Case Else
                            MessageBox.Show(Dizionario.StringaTesto(1600), Variabili.NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                    End Select
                End If

                ' Multi

                ReDim Variabili.ipEndPoint(Variabili.TcpMultiAddress.Length - 1)
                ' The endpoint, socket and status arrays are resized to the address count on every
                ' connect, so indices 0..Length-1 line up across all of them and with the grid
                ' rows.
                ReDim Variabili.senderSock(Variabili.TcpMultiAddress.Length - 1)
                ReDim Variabili.tcp_connection_status(Variabili.TcpMultiAddress.Length - 1)

                ' DataGridView2 must have at least TcpMultiAddress.Length rows, because
                ' row_tcp_client indexes its rows directly.
                For row_tcp_client = 0 To (Variabili.TcpMultiAddress.Length - 1)
                    Try
                        ' Status codes per host: -1 not yet resolved, 0 connect in progress, 1
                        ' connected, 2 connect failed.
                        Variabili.tcp_connection_status(row_tcp_client) = -1
                        Variabili.multiIpAddr(row_tcp_client) = IPAddress.Parse(Variabili.TcpMultiAddress(row_tcp_client))
                    Catch ex0 As Exception
                        Try
                            ' Only the first address returned by the lookup is used, even when the
                            ' name resolves to several.
                            Dim dnsHost As IPHostEntry = Dns.GetHostEntry(Variabili.TcpMultiAddress(row_tcp_client))
                            Dim ipDns As IPAddress() = dnsHost.AddressList
                            Variabili.multiIpAddr(row_tcp_client) = ipDns(0)
                        Catch ex1 As Exception
                            ' The message shown is the parse error (ex0), not the DNS failure,
                            ' even though the DNS lookup is the one that failed last.
                            MessageBox.Show(ex0.Message.ToString, Variabili.NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                            ' Closes the sockets of rows 0..row_tcp_client-1, which were created
                            ' in earlier iterations. The current row has no socket yet, so it is
                            ' not touched.
                            For k As Integer = 0 To row_tcp_client - 1
                                Variabili.senderSock(k).Close()
                            Next
                            Me.m_check_connect.Enabled = True
                            SetStatusText(Dizionario.StringaTesto(1771), -1)
                            EnableSettingsCtrls(True)
                            UpdateDeviceInformation()
                            CheckDlgButton(Variabili.IDC_CHECK_CONNECT, False)
                            SetDlgItemText(Variabili.IDC_CHECK_CONNECT, Dizionario.StringaTesto(9))

                            Variabili.statoConnessione = 0
                            Variabili.fg_connect = True
                            StatoDellaConnessione()
                            Variabili.fg_tcp_serial_connect = -1
                            m_hexEditReceive.Text = ""
                            Variabili.fg_new_command = False
                            Variabili.fg_viewERR = False
                            Exit Sub
                        End Try
                    End Try

                    ' The port comes from multiPort with the same index and is converted with
                    ' Convert.ToInt32, which throws if that entry is not numeric.
                    Variabili.ipEndPoint(row_tcp_client) = New IPEndPoint(Variabili.multiIpAddr(row_tcp_client), Convert.ToInt32(Variabili.multiPort(row_tcp_client)))
                    Variabili.senderSock(row_tcp_client) = New Socket(Variabili.multiIpAddr(row_tcp_client).AddressFamily, SocketType.Stream, ProtocolType.Tcp)
                    Me.m_check_connect.Enabled = False
                    Variabili.permission.Demand()
                    ' NoDelay False keeps Nagle's algorithm on, so small writes may be coalesced
                    ' before they are sent.
                    Variabili.senderSock(row_tcp_client).NoDelay = False
                    Try
                        ' The grid can briefly show 0 here because Connect below blocks until the
                        ' host accepts or the attempt fails.
                        Variabili.tcp_connection_status(row_tcp_client) = 0

                        Variabili.senderSock(row_tcp_client).Connect(Variabili.ipEndPoint(row_tcp_client))
                        Variabili.tcp_connection_status(row_tcp_client) = 1
                        ' These are set after each successful connect. After the loop the form is
                        ' in the connected state when at least one row reached status 1.
                        Variabili.fg_connect = False
                        Variabili.statoConnessione = 1
                    Catch ex As Exception
                        ' A refused or timed-out host is only marked 2, and the loop moves on to
                        ' the next address.
                        Variabili.tcp_connection_status(row_tcp_client) = 2
                    End Try
                    ' Writes the final code for this row (1 or 2) to the first cell, so the user
                    ' sees which hosts joined.
                    DataGridView2.Rows(row_tcp_client).Cells(0).Value = Variabili.tcp_connection_status(row_tcp_client)


                Next


                ' fg_connect is False only if some row reached status 1, so reading starts only
                ' when at least one socket is live.
                If Variabili.fg_connect = False Then
                    Set_fg_lettura_network(0)
                End If

            End If
        Else
            Dim flag_disconnessione_volontaria As String
            flag_disconnessione_volontaria = "1"

            ' The flag is assigned "1" just above, so this branch, and with it Disconnect, is
            ' taken on every disconnect request.
            If flag_disconnessione_volontaria.Equals("1") Then
                If Disconnect() Then


                    Variabili.statoConnessione = 0
                    Variabili.fg_connect = True
                    StatoDellaConnessione()
                    Variabili.fg_tcp_serial_connect = -1
                    m_hexEditReceive.Text = ""
                    Variabili.fg_new_command = False
                    Variabili.fg_viewERR = False

                    Variabili.Info_Activity.dateActivity = Now
                    Variabili.Info_Activity.category = Dizionario.StringaTesto(2874) 'Disconnect

                    Variabili.Info_Activity.remark = ""
                    ' The remark is the access point as InstrType_MacAddress followed by
                    ' ";"-separated entries for each present Info_NET slot of row matr. For
                    ' example, AP "A"/"M0" with only slots 3 and 7 present gives
                    ' "A_M0;T3_M3;T7_M7".
                    Variabili.Info_Activity.remark += Variabili.Info_AP(Variabili.matr).InstrType + "_" + Variabili.Info_AP(Variabili.matr).MacAddress
                    For i = 0 To 255
                        If Variabili.Info_NET(Variabili.matr, i).Present = True Then
                            Variabili.Info_Activity.remark += ";" + Variabili.Info_NET(Variabili.matr, i).InstrType + "_" + Variabili.Info_NET(Variabili.matr, i).MacAddress
                        End If
                    Next

                    Dim old_value As String
                    Dim new_value As String
                    old_value = "-"
                    new_value = "-"

                    ' The TCP paths put the device list in the remark and pass "-" for both old
                    ' and new value, unlike the HID paths, which put the list in new_data.
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity,
                                                      Variabili.Info_Activity.computer,
                                                      Variabili.Info_USER.login,
                                                      Variabili.Info_Activity.category,
                                                      Variabili.Info_Activity.remark,
                                                      old_value,
                                                      new_value)

                End If
            End If
        End If
        ' Re-enables the connect control on every exit that reaches the end of the routine, since
        ' the socket code disables it while a connect is pending.
        Me.m_check_connect.Enabled = True

    End Sub

    '************************************** 

    Private Sub Connecting_TCP_Client(ByVal type As Boolean)

        ' -------------------------------------------------
        ' Auditrail connect - disconnect  from Tcp client 
        ' -------------------------------------------------

        If Variabili.fg_connect = True Then

            If Connect(type) Then

                ' The While 1 loop exists only to retry. Continue While repeats the password check
                ' and the name resolution, and Exit While at the bottom is reached only after
                ' Connect succeeds.
                While 1

                    If Variabili.fg_CFR21_part11 = False Then
                        Variabili.fg_verify_ConnectionPassword = -1
                        If Variabili.fg_req_password_start_program = True Then
                            Form_Req_Connection_Password.ShowDialog()
                        Else
                            Variabili.fg_verify_ConnectionPassword = 0
                        End If
                        Select Case Variabili.fg_verify_ConnectionPassword
                            Case 0
                            Case 1

                            Case Else
                                MessageBox.Show(Dizionario.StringaTesto(1600), Variabili.NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Me.m_check_connect.Enabled = True
                                Exit Sub
                        End Select
                    End If


                    Try
                        ' Same resolution order as the multi-client path: a literal IP first, then
                        ' the first DNS address. If both fail, the parse error is shown and the UI
                        ' is reset to disconnected.
                        Variabili.ipAddr = IPAddress.Parse(Variabili.TcpAddress)
                    Catch ex0 As Exception
                        Try
                            Dim dnsHost As IPHostEntry = Dns.GetHostEntry(Variabili.TcpAddress)
                            Dim ipDns As IPAddress() = dnsHost.AddressList
                            Variabili.ipAddr = ipDns(0)
                        Catch ex1 As Exception
                            MessageBox.Show(ex0.Message.ToString, Variabili.NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                            SetStatusText(Dizionario.StringaTesto(1771), -1)
                            EnableSettingsCtrls(True)
                            UpdateDeviceInformation()
                            CheckDlgButton(Variabili.IDC_CHECK_CONNECT, False)
                            SetDlgItemText(Variabili.IDC_CHECK_CONNECT, Dizionario.StringaTesto(9))

                            Variabili.statoConnessione = 0
                            Variabili.fg_connect = True
                            StatoDellaConnessione()
                            Variabili.fg_tcp_serial_connect = -1
                            m_hexEditReceive.Text = ""
                            Variabili.fg_new_command = False
                            Variabili.fg_viewERR = False
                            Exit Sub
                        End Try
                    End Try

                    ' Slot 0 of the shared endpoint and socket arrays is used for the single
                    ' client, which is the slot Disconnect case 2 later closes.
                    ReDim Variabili.ipEndPoint(0)
                    Variabili.ipEndPoint(0) = New IPEndPoint(Variabili.ipAddr, Convert.ToInt32(Variabili.TcpPort))
                    ReDim Variabili.senderSock(0)
                    Variabili.senderSock(0) = New Socket(Variabili.ipAddr.AddressFamily, SocketType.Stream, ProtocolType.Tcp)
                    Me.m_check_connect.Enabled = False
                    Variabili.permission.Demand()
                    Variabili.senderSock(0).NoDelay = False
                    Try
                        ' A failed Connect closes this socket, so every retry builds a fresh
                        ' socket at the top of the loop.
                        Variabili.senderSock(0).Connect(Variabili.ipEndPoint(0))
                    Catch ex As Exception
                        ' fg_ritenta_connessione_TCP is set True before the reconnect dialog
                        ' opens. The dialog can clear it; if it is still True afterwards, the loop
                        ' retries, otherwise the UI is reset and the routine exits.
                        Variabili.senderSock(0).Close()
                        Variabili.fg_ritenta_connessione_TCP = True
                        Form_AutoReconn_TCP.Label1.Text = ex.Message.ToString
                        Form_AutoReconn_TCP.ShowDialog()
                        If Variabili.fg_ritenta_connessione_TCP Then
                            Continue While
                        Else
                            Me.m_check_connect.Enabled = True
                            SetStatusText(Dizionario.StringaTesto(1771), -1)
                            EnableSettingsCtrls(True)
                            UpdateDeviceInformation()
                            CheckDlgButton(Variabili.IDC_CHECK_CONNECT, False)
                            SetDlgItemText(Variabili.IDC_CHECK_CONNECT, Dizionario.StringaTesto(9))

                            Variabili.statoConnessione = 0
                            Variabili.fg_connect = True
                            StatoDellaConnessione()
                            Variabili.fg_tcp_serial_connect = -1
                            m_hexEditReceive.Text = ""
                            Variabili.fg_new_command = False
                            Variabili.fg_viewERR = False
                            Exit Sub
                        End If

                    End Try
                    ' Reached only when Connect did not throw, so the state below is set only for
                    ' a live socket.
                    Exit While
                End While


                ' This is set only after a successful connect.
                Variabili.fg_connect = False
                Variabili.statoConnessione = 1

                ' Reading is started after statoConnessione is 1, matching the order used in the
                ' multi-client path.
                Set_fg_lettura_network(0)

            End If
        Else
            Dim flag_disconnessione_volontaria As String
            flag_disconnessione_volontaria = "1"

            If flag_disconnessione_volontaria.Equals("1") Then
                If Disconnect() Then


                    Variabili.statoConnessione = 0
                    Variabili.fg_connect = True
                    StatoDellaConnessione()
                    Variabili.fg_tcp_serial_connect = -1
                    m_hexEditReceive.Text = ""
                    Variabili.fg_new_command = False
                    Variabili.fg_viewERR = False

                    Variabili.Info_Activity.dateActivity = Now
                    Variabili.Info_Activity.category = Dizionario.StringaTesto(2874) 'Disconnect

                    Variabili.Info_Activity.remark = ""
                    Variabili.Info_Activity.remark += Variabili.Info_AP(Variabili.matr).InstrType + "_" + Variabili.Info_AP(Variabili.matr).MacAddress
                    For i = 0 To 255
                        If Variabili.Info_NET(Variabili.matr, i).Present = True Then
                            Variabili.Info_Activity.remark += ";" + Variabili.Info_NET(Variabili.matr, i).InstrType + "_" + Variabili.Info_NET(Variabili.matr, i).MacAddress
                        End If
                    Next

                    Dim old_value As String
                    Dim new_value As String
                    old_value = "-"
                    new_value = "-"

                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity,
                                                      Variabili.Info_Activity.computer,
                                                      Variabili.Info_USER.login,
                                                      Variabili.Info_Activity.category,
                                                      Variabili.Info_Activity.remark,
                                                      old_value,
                                                      new_value)

                End If
            End If
        End If
        Me.m_check_connect.Enabled = True

    End Sub

    '******************************************

    Public Sub Connecting_HID(ByVal type As Boolean)

        ' -------------------------------------------------
        ' Auditrail connect - disconnect 
        ' -------------------------------------------------

        If Variabili.fg_connect = True Then

            ' The CP2110 path does no link work here: once Connect returns True, the flags are
            ' simply switched to connected.
            If Connect(type) Then

                ' The password is asked only when all three hold: fg_disconnessione_volontaria is
                ' True, 21 CFR part 11 mode is off, and fg_prima_connessione_HD208 is True.
                If Variabili.fg_disconnessione_volontaria Then
                    If Variabili.fg_CFR21_part11 = False Then
                        If Variabili.fg_prima_connessione_HD208 Then
                            Variabili.fg_verify_ConnectionPassword = -1
                            If Variabili.fg_req_password_start_program = True Then
                                Form_Req_Connection_Password.ShowDialog()
                            Else
                                Variabili.fg_verify_ConnectionPassword = 0
                            End If
                            Select Case Variabili.fg_verify_ConnectionPassword
                                Case 0
                                Case 1

                                Case Else
                                    MessageBox.Show(Dizionario.StringaTesto(1600), Variabili.NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Exit Sub
                            End Select
                        End If
                    End If
                End If


                ' fg_tcp_serial_connect is 0 here after a connect and -1 after any disconnect,
                ' which the rest of the form can use to tell the two states apart.
                Variabili.statoConnessione = 1
                Set_fg_lettura_network(0)
                Variabili.fg_connect = False
                Variabili.fg_tcp_serial_connect = 0
            End If
        Else
            Dim flag_disconnessione_volontaria As String
            flag_disconnessione_volontaria = "1"

            If flag_disconnessione_volontaria.Equals("1") Then
                If Disconnect() Then

                    Variabili.statoConnessione = 0
                    Variabili.fg_connect = True
                    StatoDellaConnessione()
                    Variabili.fg_tcp_serial_connect = -1
                    m_hexEditReceive.Text = ""
                    Variabili.fg_new_command = False
                    Variabili.fg_viewERR = False

                    Variabili.Info_Activity.dateActivity = Now
                    ' For HID links the category is the current text of Strip_Connet, the remark
                    ' is the disconnect text, and the device list goes to new_data with "-" as
                    ' old_data.
                    Variabili.Info_Activity.category = Strip_Connet.Text

                    Variabili.Info_Activity.remark = Dizionario.StringaTesto(2874)
                    Variabili.Info_Activity.new_data = ""
                    Variabili.Info_Activity.new_data += Variabili.Info_AP(Variabili.matr).InstrType + "_" + Variabili.Info_AP(Variabili.matr).MacAddress
                    For i = 0 To 255
                        If Variabili.Info_NET(Variabili.matr, i).Present = True Then
                            Variabili.Info_Activity.new_data += ";" + Variabili.Info_NET(Variabili.matr, i).InstrType + "_" + Variabili.Info_NET(Variabili.matr, i).MacAddress
                        End If
                    Next
                    Variabili.Info_Activity.old_data = "-"

                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity,
                                              Variabili.Info_Activity.computer,
                                              Variabili.Info_USER.login,
                                              Variabili.Info_Activity.category,
                                              Variabili.Info_Activity.remark,
                                              Variabili.Info_Activity.old_data,
                                              Variabili.Info_Activity.new_data)

                End If
            End If
        End If
        Me.m_check_connect.Enabled = True

    End Sub
    ''' <summary>
    ''' Connects to the HD208 over a HidSharp stream. After the Connect gate and password check, it
    ''' sends one query frame and treats either a matching reply or a successful reopen of the
    ''' device as a live connection.
    ''' </summary>
    Public Sub Connecting_HID_208(ByVal type As Boolean)

        ' -------------------------------------------------
        ' Auditrail connect - disconnect 
        ' -------------------------------------------------

        If Variabili.fg_connect = True Then
            If Connect(type) Then


                If Variabili.fg_disconnessione_volontaria Then
                    If Variabili.fg_CFR21_part11 = False Then
                        If Variabili.fg_prima_connessione_HD208 Then
                            Variabili.fg_verify_ConnectionPassword = -1
                            If Variabili.fg_req_password_start_program = True Then
                                Form_Req_Connection_Password.ShowDialog()
                            Else
                                Variabili.fg_verify_ConnectionPassword = 0
                            End If
                            Select Case Variabili.fg_verify_ConnectionPassword
                                Case 0
                                Case 1

                                Case Else
                                    ' Unlike the other paths, a refused password leaves here
                                    ' without any message.
                                    Exit Sub
                            End Select
                        End If
                    End If
                End If


                ' The frame is "<000>P0" plus CR LF, 9 characters. It goes into a buffer declared
                ' (9 + 2), i.e. indices 0..11, so bytes 2..10 hold the text and byte 11 stays 0.
                Dim message As String = "<000>P0" + vbCrLf
                Dim strchar() As Char = message.ToCharArray
                Dim strLenMsg As Integer = message.Length

                Dim writeBuffer(strLenMsg + 2) As Byte
                Dim timerCount As Integer
                Dim timerLimit As Integer

                For i = 0 To strchar.Length - 1
                    writeBuffer(2 + i) = Convert.ToByte(strchar(i))
                Next

                ' Byte 0 is the report marker '?' and byte 1 is the text length, 9 here. A message
                ' longer than 255 characters would make Convert.ToByte throw.
                writeBuffer(0) = &H3F 'Ascii ?  
                writeBuffer(1) = Convert.ToByte(strLenMsg)
                timerCount = 50
                timerLimit = 2000

                Try

                    ' Any exception from Write or the read handling below ends in the single
                    ' message box at the bottom, and the routine stays disconnected.
                    Variabili.currentDeviceStreamHID_HD208.Write(writeBuffer)

                    Dim errReadHid As Integer
                    Dim readReturnLength As UInteger = 0
                    Dim readBufferSize As Integer = 10000

                    Dim readBufferTest(readBufferSize) As Byte

                    Dim readReturnLengTest(SelectedDeviceHID_HD208.MaxInputReportLength - 1) As Byte
                    Try
                        ' Waits at most 100 ms and asks for MaxInputReportLength bytes into a
                        ' 10001-byte buffer. A timeout is recorded as 18 and leaves
                        ' readReturnLength at 0.
                        Variabili.currentDeviceStreamHID_HD208.ReadTimeout = 100
                        readReturnLength = CType(Variabili.currentDeviceStreamHID_HD208.Read(readBufferTest, 0, readReturnLengTest.Length), UInteger)
                        errReadHid = 0
                    Catch ex As TimeoutException
                        errReadHid = 18
                    End Try

                    ' The check passes in both recorded cases (0 or 18), so what happens next
                    ' depends only on whether any bytes arrived.
                    If errReadHid = 0 Or errReadHid = 18 Then
                        If readReturnLength > 0 Then

                            Me.datoRx = ConvertToString(readBufferTest)
                            ' The first two characters, matching the marker and length bytes of
                            ' the report, are dropped before looking for the expected "<000>0;P0"
                            ' answer. Any other reply leaves the form disconnected.
                            Me.datoRx = Me.datoRx.Substring(2)
                            If Me.datoRx.Contains("<000>0;P0") Then

                                Set_fg_lettura_network(0)
                                Variabili.fg_connect = False
                                Variabili.fg_tcp_serial_connect = 0
                                Variabili.statoConnessione = 1
                            End If
                        Else

                            ' No reply: the stream is closed, and the code waits for the device to
                            ' go away and come back before the connection is accepted.
                            Me.ToolStrip_L2_x.Enabled = False
                            Me.ToolStrip_L2_x.Refresh()

                            timerCount = 0
                            Variabili.currentDeviceStreamHID_HD208.Close()
                            ' While the device can still be opened, each successful open is closed
                            ' again and the loop sleeps 1 s, giving up after 10 tries.
                            While Variabili.SelectedDeviceHID_HD208.TryOpen(Variabili.currentDeviceStreamHID_HD208)
                                Variabili.currentDeviceStreamHID_HD208.Close()
                                timerCount = timerCount + 1
                                System.Threading.Thread.Sleep(1000)
                                If timerCount = 10 Then Exit While
                            End While
                            timerCount = 0
                            ' Then it polls once a second, up to 200 times, until TryOpen
                            ' succeeds. The stream opened here is left open in
                            ' currentDeviceStreamHID_HD208 for later use.
                            While Not Variabili.SelectedDeviceHID_HD208.TryOpen(Variabili.currentDeviceStreamHID_HD208)
                                timerCount += 1
                                System.Threading.Thread.Sleep(1000)
                                If timerCount = 200 Then Exit While
                            End While


                            ' The loop exits at 200 only when it runs out of attempts without
                            ' opening, so any smaller count means the device reopened and the
                            ' connection is accepted.
                            If timerCount < 200 Then
                                Set_fg_lettura_network(0)
                                Variabili.fg_connect = False
                                Variabili.fg_tcp_serial_connect = 0
                                Variabili.statoConnessione = 1
                            End If

                        End If

                    End If

                Catch ex As Exception
                    MessageBox.Show(ex.Message, Variabili.NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End Try

            End If
        Else
            Dim flag_disconnessione_volontaria As String
            flag_disconnessione_volontaria = "1"

            If flag_disconnessione_volontaria.Equals("1") Then
                If Disconnect() Then
                    ' The HidSharp stream is closed here after Disconnect succeeds, because
                    ' Disconnect case "3" does not touch the stream.
                    Variabili.currentDeviceStreamHID_HD208.Close()
                    Variabili.statoConnessione = 0
                    Variabili.fg_connect = True
                    StatoDellaConnessione()
                    Variabili.fg_tcp_serial_connect = -1
                    m_hexEditReceive.Text = ""
                    Variabili.fg_new_command = False
                    Variabili.fg_viewERR = False

                    ' The state has already been reset at this point; this flag only decides
                    ' whether an audit row is written.
                    If Not Variabili.fg_connessione_disconnessione Then
                        Exit Sub
                    End If
                    Variabili.Info_Activity.dateActivity = Now
                    Variabili.Info_Activity.category = Strip_Connet.Text

                    Variabili.Info_Activity.remark = Dizionario.StringaTesto(2874)
                    Variabili.Info_Activity.new_data = ""
                    Variabili.Info_Activity.new_data += Variabili.Info_AP(Variabili.matr).InstrType + "_" + Variabili.Info_AP(Variabili.matr).MacAddress
                    For i = 0 To 255
                        If Variabili.Info_NET(Variabili.matr, i).Present = True Then
                            Variabili.Info_Activity.new_data += ";" + Variabili.Info_NET(Variabili.matr, i).InstrType + "_" + Variabili.Info_NET(Variabili.matr, i).MacAddress
                        End If
                    Next
                    Variabili.Info_Activity.old_data = "-"
                    AuditTrail.AddTo_AuditTrail_MySQL(Variabili.Info_Activity.dateActivity,
                                      Variabili.Info_Activity.computer,
                                      Variabili.Info_USER.login,
                                      Variabili.Info_Activity.category,
                                      Variabili.Info_Activity.remark,
                                      Variabili.Info_Activity.old_data,
                                      Variabili.Info_Activity.new_data)

                End If
                If flag_disconnessione_volontaria.Equals("2") Then ' internal fault
                End If
            End If
        End If
        Me.m_check_connect.Enabled = True

    End Sub

    ''' <summary>
    ''' Tears down the link selected by TipoConnessione, resets the device fields and the connect
    ''' control, and returns True on success. When TipoConnessione matches no case, nothing is done
    ''' and the function returns False, the default value of a Boolean.
    ''' </summary>
    Public Function Disconnect() As Boolean
        Dim hidStatus As Integer

        ' Case "3" is written as a string while the other cases are numbers, and VB converts
        ' TipoConnessione to compare against each one.
        Select Case Variabili.TipoConnessione
            Case "3"
                Variabili.Status = 0
                SetStatusText(Dizionario.StringaTesto(1771), -1)
                EnableSettingsCtrls(True)
                UpdateDeviceInformation()
                CheckDlgButton(Variabili.IDC_CHECK_CONNECT, False)
                SetDlgItemText(Variabili.IDC_CHECK_CONNECT, Dizionario.StringaTesto(9))

                Variabili.statoConnessione = 0
                Variabili.fg_connect = True
                StatoDellaConnessione()

                ' Status was set to 0 two steps earlier, so the HD208 case returns True; its
                ' stream is closed by the caller.
                Return Variabili.Status = 0

            Case 0
                ' A non-zero status from HidUart_Close is shown to the user, but the UI is reset
                ' to disconnected anyway. The return value then tells the caller to skip its own
                ' state reset and the audit row.
                hidStatus = HidUart_Close(Variabili.m_hidUart)

                If hidStatus <> 0 Then
                    Dim errorStr As String = GetHidUartStatusStr(hidStatus)
                    Dim msg As String = Dizionario.StringaTesto(1772) + " " + errorStr
                    MessageBox.Show(msg, Variabili.NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                End If
                SetStatusText(Dizionario.StringaTesto(1771), -1)
                EnableSettingsCtrls(True)
                UpdateDeviceInformation()
                CheckDlgButton(Variabili.IDC_CHECK_CONNECT, False)
                SetDlgItemText(Variabili.IDC_CHECK_CONNECT, Dizionario.StringaTesto(9))

                Return hidStatus = 0

            Case 1
                Dim hidTCP As Boolean = True
                SetStatusText(Dizionario.StringaTesto(1771), -1)
                EnableSettingsCtrls(True)
                UpdateDeviceInformation()
                CheckDlgButton(Variabili.IDC_CHECK_CONNECT, False)
                SetDlgItemText(Variabili.IDC_CHECK_CONNECT, Dizionario.StringaTesto(9))
                Variabili.fg_connect = True

                ' The server path resets the state flags here as well as in the caller, so they
                ' end up the same whichever path runs.
                tcpServer1.Close()

                Variabili.fg_connect_tcpServer1 = False
                Variabili.fg_tcp_connect = -1
                ' After being cleared above, the connect control is checked again and relabelled
                ' "Connect", so this link ends with that control state.
                CheckDlgButton(Variabili.IDC_CHECK_CONNECT, True)
                SetDlgItemText(Variabili.IDC_CHECK_CONNECT, "Connect")

                Variabili.statoConnessione = 0
                Variabili.fg_connect = True
                StatoDellaConnessione()
                Variabili.fg_tcp_serial_connect = -1
                m_hexEditReceive.Text = ""
                Variabili.fg_new_command = False
                Variabili.fg_viewERR = False
                Return hidTCP

            Case 2
                If Not Variabili.fg_disconnessione_volontaria Then
                End If

                Dim hidTCP As Boolean = True
                SetStatusText(Dizionario.StringaTesto(1771), -1)
                EnableSettingsCtrls(True)
                UpdateDeviceInformation()
                CheckDlgButton(Variabili.IDC_CHECK_CONNECT, False)
                SetDlgItemText(Variabili.IDC_CHECK_CONNECT, Dizionario.StringaTesto(9))
                ' Disconnect(True) on socket 0 keeps the socket object reusable. The result is
                ' True unless this call throws.
                Variabili.senderSock(0).Disconnect(True)
                Return hidTCP

            Case 4
                Dim hidTCP As Boolean = True
                SetStatusText(Dizionario.StringaTesto(1771), -1)
                EnableSettingsCtrls(True)
                UpdateDeviceInformation()
                CheckDlgButton(Variabili.IDC_CHECK_CONNECT, False)
                SetDlgItemText(Variabili.IDC_CHECK_CONNECT, Dizionario.StringaTesto(9))
                ' Slots that are Nothing or not connected are skipped, so hosts marked 2 by the
                ' multi-client connect are ignored.
                For Each sock As Socket In Variabili.senderSock
                    If sock IsNot Nothing AndAlso sock.Connected Then sock.Disconnect(True)
                Next
                Return hidTCP

            Case Else
        End Select
    End Function

    ' Update Device information field
    Private Sub UpdateDeviceInformation()
        ' Clears all eight device fields first, then fills each one only if the CP2110 query
        ' succeeds. Called right after a close, the fields therefore end up blank whenever the
        ' handle no longer answers.
        Dim str(260) As Byte
        Dim Stringa As String = ""

        ' Update Device information field
        SetDlgItemText(Variabili.IDC_EDIT_VID, "")
        SetDlgItemText(Variabili.IDC_EDIT_PID, "")
        SetDlgItemText(Variabili.IDC_EDIT_SERIAL, "")
        SetDlgItemText(Variabili.IDC_EDIT_PATH, "")
        SetDlgItemText(Variabili.IDC_EDIT_PART_NUMBER, "")
        SetDlgItemText(Variabili.IDC_EDIT_VERSION, "")
        SetDlgItemText(Variabili.IDC_EDIT_MFR, "")
        SetDlgItemText(Variabili.IDC_EDIT_PRODUCT, "")

        ' A return of 0 means success. The same 261-byte buffer is reused for every string, and
        ' ConvertToString turns it into text.
        If SLAB_CP2110.HidUart_GetOpenedString(Variabili.m_hidUart, str, Variabili.HID_UART_GET_VID_STRING) = 0 Then
            Stringa = ConvertToString(str)
            SetDlgItemText(Variabili.IDC_EDIT_VID, Stringa)
        End If
        If SLAB_CP2110.HidUart_GetOpenedString(Variabili.m_hidUart, str, Variabili.HID_UART_GET_PID_STRING) = 0 Then
            Stringa = ConvertToString(str)
            SetDlgItemText(Variabili.IDC_EDIT_PID, Stringa)
        End If
        If SLAB_CP2110.HidUart_GetOpenedString(Variabili.m_hidUart, str, Variabili.HID_UART_GET_DEVICE_SERIAL_STRING) =
           0 Then
            Stringa = ConvertToString(str)
            SetDlgItemText(Variabili.IDC_EDIT_SERIAL, Stringa)
        End If
        If SLAB_CP2110.HidUart_GetOpenedString(Variabili.m_hidUart, str, Variabili.HID_UART_GET_DEVICE_PATH_STRING) = 0 Then
            Stringa = ConvertToString(str)
            SetDlgItemText(Variabili.IDC_EDIT_PATH, Stringa)
        End If
        If SLAB_CP2110.HidUart_GetOpenedString(Variabili.m_hidUart, str, Variabili.HID_UART_GET_MANUFACTURER_STRING) = 0 Then
            Stringa = ConvertToString(str)
            SetDlgItemText(Variabili.IDC_EDIT_MFR, Stringa)
        End If
        If SLAB_CP2110.HidUart_GetOpenedString(Variabili.m_hidUart, str, Variabili.HID_UART_GET_PRODUCT_STRING) = 0 Then
            Stringa = ConvertToString(str)
            SetDlgItemText(Variabili.IDC_EDIT_PRODUCT, Stringa)
        End If
        Dim cp As Byte
        Dim ver As Byte
        ' The part number and the version byte are shown as plain decimal numbers.
        If SLAB_CP2110.HidUart_GetPartNumber(Variabili.m_hidUart, cp, ver) = 0 Then
            Stringa = cp.ToString
            SetDlgItemText(Variabili.IDC_EDIT_PART_NUMBER, Stringa)
            Stringa = ver.ToString
            SetDlgItemText(Variabili.IDC_EDIT_VERSION, Stringa)
        End If

    End Sub

    ' Set status text in status bar.
    Private Sub SetStatusText(ByVal statusStr As String, ByVal connesso As Integer)
        ' Only a connesso value of 1 writes statusStr as it is; every call in this file passes -1,
        ' which goes to the per-link layout below.
        If connesso = 1 Then
            m_statusBar.Text = statusStr
        Else
            ' Each link type sets the label, the text, which device combo is visible and the
            ' status-bar position and size. The TCP cases ignore statusStr and show the configured
            ' port, address or a fixed text instead.
            Select Case Variabili.TipoConnessione
                Case "0"

                    Me.Lb_AP.Text = "AP"
                    Me.m_statusBar.Text = "HID: " + statusStr
                    m_comboDeviceList.Visible = True
                    m_comboHD208List.Visible = False

                    m_comboDeviceList.Location = New Point(31, 2)
                    m_statusBar.Location = New Point(115, 6)
                    m_statusBar.Size = New Size(65, 13)
                Case "1"
                    Me.Lb_AP.Text = "AP"
                    ' TcpPort is joined as text with +, so it must already be a string, which
                    ' matches how the client path converts it with Convert.ToInt32 before use.
                    Me.m_statusBar.Text = "Tcp server: " + Variabili.TcpPort
                    m_comboDeviceList.Visible = False
                    m_comboHD208List.Visible = False
                    m_statusBar.Location = New Point(30, 6)
                    m_statusBar.Size = New Size(120, 13)

                Case "2"
                    Me.Lb_AP.Text = "AP"
                    Me.m_statusBar.Text = "Tcp client: " + Variabili.TcpAddress + ":" + Variabili.TcpPort
                    m_comboDeviceList.Visible = False
                    m_comboHD208List.Visible = False
                    m_statusBar.Location = New Point(30, 6)
                    m_statusBar.Size = New Size(120, 13)

                Case "3"
                    Me.Lb_AP.Text = Dizionario.StringaTesto(3495)
                    Me.m_statusBar.Text = "HID: " + statusStr
                    m_comboDeviceList.Visible = False
                    m_comboHD208List.Visible = True
                    m_comboHD208List.Location = New Point(51, 2)
                    m_statusBar.Location = New Point(135, 6)
                    m_statusBar.Size = New Size(65, 13)
                Case "4"
                    Me.Lb_AP.Text = ""
                    Me.m_statusBar.Text = "Tcp multi-client"
                    m_comboDeviceList.Visible = False
                    m_comboHD208List.Visible = False
                    m_statusBar.Location = New Point(30, 6)
                    m_statusBar.Size = New Size(120, 13)
            End Select
        End If
    End Sub

End Class
