' Sends typed commands and shows incoming data for a terminal form over the link chosen by
' TipoConnessione: a CP2110 HID UART ("0"), tcpServer1 ("1"), senderSock ("2") or a HidSharp
' stream for an HD208 device ("3"). Button2 does not send; it sets fg_inviaDato, and the next
' Timer1_Tick that sees the flag calls InviaDato and clears it. Ticks with no pending send poll
' either the HD208 stream or the CP2110 handle instead. Received chunks may have CR/LF rewritten,
' are appended to the screen, and go to ElaboraDato when they hold a line feed. Sent commands are
' kept in ListBox1, echoed in red and optionally logged to LogFilePath.
Imports System.Text
Imports System.Net.Sockets
Imports SLAB_CP2110
Imports HidSharp

Partial Public Class Form1
    Inherits Form

    'dati relativi all'hid

    Private Sub InviaDato(ByVal sendCR As Boolean)

        ' The argument is overwritten here, so the Send CR/LF menu item alone decides whether a CR
        ' is added in cases "0" and "3"; the value passed by Timer1_Tick has no effect.
        sendCR = SendCRLFToolStripMenuItem.Checked

        Select Case TipoConnessione
            Case "0"
                Dim length As Integer = 0
                Dim ret As Integer
                Dim command As String
                Dim bytes As Byte()

                ' "0 And length" is a bitwise And with 0, so the right side is always 0 and the
                ' test passes only when HidUart_IsOpened returns 0.
                If (SLAB_CP2110.HidUart_IsOpened(m_hidUart, length) = (0 And length)) Then

                    'Elabora comando selezionato
                    command = 0
                    command = TextBox10.Text
                    ListBox1.Items.Add(command)

                    TextBox10.Text = ""
                    ' cntComandi tracks how many commands ListBox1 holds after each send; each of
                    ' the four cases updates it the same way.
                    cntComandi = ListBox1.Items.Count

                    If RB_Ascii.Checked = True Then

                        Dim index As Integer = 0
                        Dim stringaComando As String
                        stringaComando = command
                        ' Only a CR is appended on this link, never an LF. "AT" becomes "AT" plus
                        ' CR, so length_1 is 3.
                        If sendCR = True Then stringaComando = stringaComando + vbCr

                        Dim temp_chars As Char() = stringaComando.ToCharArray()
                        Dim length_1 As Integer = stringaComando.Length
                        ' New Byte(n) makes n+1 elements. Only length_1 bytes are passed to
                        ' HidUart_Write, so the extra zero at the end is not sent.
                        bytes = New Byte(length_1) {}

                        For i As Integer = 0 To temp_chars.Length - 1
                            ' Convert.ToByte throws OverflowException for any character above 255.
                            ' No Try guards this case, so the exception reaches Timer1_Tick, which
                            ' shows it and clears fg_inviaDato.
                            bytes(i) = Convert.ToByte(temp_chars(i))
                        Next
                        Dim timeoutReadConst As Integer = 50
                        Dim timeoutWriteConst As Integer = 2000

                        ' Timeouts are set again before every write: 50 ms for reads and 2000 ms
                        ' for writes. These also govern the HidUart_Read calls in ReceiveData.
                        ret = SLAB_CP2110.HidUart_SetTimeouts(m_hidUart, timeoutReadConst, timeoutWriteConst)

                        ret = SLAB_CP2110.HidUart_Write(m_hidUart, bytes, length_1, index)

                        ' Echo and logging run only when the write returns 0; any other code is
                        ' ignored without a message.
                        If (ret <> 0) Then
                        Else

                            If (local_echo.Checked = True) Then
                                If EchoCRonly.Checked Then

                                    Dim log As Integer = Me.m_hexEditReceive.Text.Length
                                    ' TextBox10 was cleared above, so num is 0 and the selection
                                    ' is an empty insertion point at the end. The red color set on
                                    ' it is what the appended echo text takes.
                                    Dim num As Integer = Me.TextBox10.Text.Length

                                    Me.m_hexEditReceive.SelectionStart = log
                                    Me.m_hexEditReceive.SelectionLength = num
                                    Me.m_hexEditReceive.SelectionColor = Color.Red
                                    ' With EchoCRonly the screen gets CR only, but the log line
                                    ' below always ends in CRLF.
                                    m_hexEditReceive.AppendText(command & vbCr)
                                    If LogToFileToolStripMenuItem.Checked Then
                                        System.IO.File.AppendAllText(LogFilePath, command & vbCrLf)
                                    End If
                                Else
                                    Dim log As Integer = Me.m_hexEditReceive.Text.Length
                                    Dim num As Integer = Me.TextBox10.Text.Length

                                    Me.m_hexEditReceive.SelectionStart = log
                                    Me.m_hexEditReceive.SelectionLength = num
                                    Me.m_hexEditReceive.SelectionColor = Color.Red
                                    m_hexEditReceive.AppendText(command & vbCrLf)
                                    If LogToFileToolStripMenuItem.Checked Then
                                        System.IO.File.AppendAllText(LogFilePath, command & vbCrLf)
                                    End If
                                End If
                                ' Moving the caret to the end before ScrollToCaret keeps the
                                ' newest text in view.
                                Me.m_hexEditReceive.SelectionStart = Me.m_hexEditReceive.Text.Length
                                Me.m_hexEditReceive.ScrollToCaret()
                                Me.m_hexEditReceive.Refresh()
                            End If

                        End If

                    End If
                End If

            Case "1"

                Dim comando As String
                Try
                    'Elabora comando selezionato
                    comando = 0
                    comando = TextBox10.Text
                    ListBox1.Items.Add(comando)
                    TextBox10.Text = ""
                    cntComandi = ListBox1.Items.Count

                    If RB_Ascii.Checked = True Then
                        ' This link always sends a CR after the command, whatever SendCRLF or
                        ' sendCR say.
                        tcpServer1.Send(comando + vbCr)
                        If (local_echo.Checked = True) Then
                            If EchoCRonly.Checked Then
                                Dim log As Integer = Me.m_hexEditReceive.Text.Length
                                Dim num As Integer = Me.TextBox10.Text.Length

                                Me.m_hexEditReceive.SelectionStart = log
                                Me.m_hexEditReceive.SelectionLength = num
                                Me.m_hexEditReceive.SelectionColor = Color.Red
                                m_hexEditReceive.AppendText(comando & vbCr)
                                If LogToFileToolStripMenuItem.Checked Then
                                    System.IO.File.AppendAllText(LogFilePath, comando & vbCrLf)
                                End If
                            Else
                                Dim log As Integer = Me.m_hexEditReceive.Text.Length
                                Dim num As Integer = Me.TextBox10.Text.Length

                                Me.m_hexEditReceive.SelectionStart = log
                                Me.m_hexEditReceive.SelectionLength = num
                                Me.m_hexEditReceive.SelectionColor = Color.Red
                                m_hexEditReceive.AppendText(comando & vbCrLf)
                                If LogToFileToolStripMenuItem.Checked Then
                                    System.IO.File.AppendAllText(LogFilePath, comando & vbCrLf)
                                End If
                            End If
                            Me.m_hexEditReceive.SelectionStart = Me.m_hexEditReceive.Text.Length
                            Me.m_hexEditReceive.ScrollToCaret()
                            Me.m_hexEditReceive.Refresh()
                        End If

                    End If

                Catch ex As Exception
                End Try
            Case "2"

                'Elabora comando selezionato
                Try

                    Dim Command As String
                    Command = 0
                    Command = TextBox10.Text
                    ListBox1.Items.Add(Command)
                    TextBox10.Text = ""
                    cntComandi = ListBox1.Items.Count

                    If RB_Ascii.Checked = True Then
                        Dim datoDaSpedire As String

                        ' This link always ends the command with CRLF, independent of the menu
                        ' setting.
                        datoDaSpedire = Command + vbCrLf

                        ' Encoding.ASCII turns each character outside 0-127 into '?', so the send
                        ' never fails on accented input the way case "0" can.
                        Dim sendBuf As Byte() = Encoding.ASCII.GetBytes(datoDaSpedire)
                        Dim cntTcpBytes As Integer = senderSock.Send(sendBuf)

                        If (local_echo.Checked = True) Then
                            If (EchoCRonly.Checked = True) Then
                                Dim log As Integer = Me.m_hexEditReceive.Text.Length
                                Dim num As Integer = Me.TextBox10.Text.Length

                                Me.m_hexEditReceive.SelectionStart = log
                                Me.m_hexEditReceive.SelectionLength = num
                                Me.m_hexEditReceive.SelectionColor = Color.Red
                                m_hexEditReceive.AppendText(Command & vbCr)
                                If LogToFileToolStripMenuItem.Checked Then
                                    System.IO.File.AppendAllText(LogFilePath, Command & vbCrLf)
                                End If
                            Else
                                Dim log As Integer = Me.m_hexEditReceive.Text.Length
                                Dim num As Integer = Me.TextBox10.Text.Length

                                Me.m_hexEditReceive.SelectionStart = log
                                Me.m_hexEditReceive.SelectionLength = num
                                Me.m_hexEditReceive.SelectionColor = Color.Red
                                m_hexEditReceive.AppendText(Command & vbCrLf)
                                If LogToFileToolStripMenuItem.Checked Then
                                    System.IO.File.AppendAllText(LogFilePath, Command & vbCrLf)
                                End If
                            End If

                            Me.m_hexEditReceive.SelectionStart = Me.m_hexEditReceive.Text.Length
                            Me.m_hexEditReceive.ScrollToCaret()
                            Me.m_hexEditReceive.Refresh()
                        End If
                    End If

                Catch ex As Exception
                    ' Socket errors, for example when senderSock is not connected, are shown here
                    ' instead of reaching Timer1_Tick.
                    MessageBox.Show(ex.Message)
                End Try
            Case "3"
                ' Sending over the HD208 stream only happens while fg_connect is False; otherwise
                ' the typed text stays in TextBox10 and nothing is stored in ListBox1.
                If (fg_connect = False) Then
                    'Elabora comando selezionato
                    Dim command As String
                    command = 0
                    command = TextBox10.Text
                    ListBox1.Items.Add(command)

                    TextBox10.Text = ""
                    cntComandi = ListBox1.Items.Count

                    If RB_Ascii.Checked = True Then

                        Dim index As Integer = 0
                        Dim stringaComando As String
                        stringaComando = command
                        If sendCR = True Then stringaComando = stringaComando + vbCr
                        ' An LF is always added, after the optional CR. "AB" with sendCR gives
                        ' "AB" CR LF, so length_1 is 4.
                        stringaComando += vbLf
                        Dim temp_chars As Char() = stringaComando.ToCharArray()
                        Dim length_1 As Integer = stringaComando.Length
                        ' The frame is two header bytes, the payload, and one zero at the end. For
                        ' "AB" CR LF that is 7 bytes: &H3F, 4, 'A', 'B', CR, LF, 0.
                        Dim bytes As Byte() = New Byte(length_1 + 2) {}

                        For i As Integer = 0 To temp_chars.Length - 1
                            bytes(i + 2) = Convert.ToByte(temp_chars(i))
                        Next
                        bytes(0) = &H3F
                        ' length_1 is narrowed to a Byte here, so a payload longer than 255
                        ' characters throws an OverflowException.
                        bytes(1) = length_1
                        Dim timeoutReadConst As Integer = 50
                        Dim timeoutWriteConst As Integer = 2000

                        ' The whole array is written, trailing zero included. Errors from Write
                        ' propagate out of InviaDato to Timer1_Tick.
                        currentDeviceStreamHID_HD208.Write(bytes)

                        Dim ret_1 As Integer = 0

                        ' ret_1 is 0 here, so the echo below runs whenever Write returned without
                        ' throwing.
                        If (ret_1 <> 0) Then
                        Else
                            If (local_echo.Checked = True) Then
                                If EchoCRonly.Checked Then
                                    Dim log As Integer = Me.m_hexEditReceive.Text.Length
                                    Dim num As Integer = Me.TextBox10.Text.Length

                                    Me.m_hexEditReceive.SelectionStart = log
                                    Me.m_hexEditReceive.SelectionLength = num
                                    Me.m_hexEditReceive.SelectionColor = Color.Red
                                    m_hexEditReceive.AppendText(command & vbCr)
                                    If LogToFileToolStripMenuItem.Checked Then
                                        System.IO.File.AppendAllText(LogFilePath, command & vbCrLf)
                                    End If
                                Else
                                    Dim log As Integer = Me.m_hexEditReceive.Text.Length
                                    Dim num As Integer = Me.TextBox10.Text.Length

                                    Me.m_hexEditReceive.SelectionStart = log
                                    Me.m_hexEditReceive.SelectionLength = num
                                    Me.m_hexEditReceive.SelectionColor = Color.Red
                                    m_hexEditReceive.AppendText(command & vbCrLf)
                                    If LogToFileToolStripMenuItem.Checked Then
                                        System.IO.File.AppendAllText(LogFilePath, command & vbCrLf)
                                    End If
                                End If
                                Me.m_hexEditReceive.SelectionStart = Me.m_hexEditReceive.Text.Length
                                Me.m_hexEditReceive.ScrollToCaret()
                                Me.m_hexEditReceive.Refresh()
                            End If
                        End If
                    End If
                End If
        End Select
    End Sub
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click

        ' This only queues the send. Timer1_Tick picks up the flag on its next tick and calls
        ' InviaDato.
        fg_inviaDato = True

        ' Timer3 is restarted with a 500 ms interval on every click.
        Timer3.Interval = 500
        Timer3.Enabled = True
        Timer3.Start()
    End Sub

    Private Sub Button3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ClearScreenToolStripMenuItem.Click
        ' Only the screen is cleared; ListBox1 history and the log file are left as they are.
        m_hexEditReceive.Text = ""
    End Sub

    ''' <summary>
    ''' The device selectors and the XMODEM buttons are always in opposite states. Passing False
    ''' (connected) locks the selectors and enables XMODEM.
    ''' </summary>
    Private Sub EnableSettingsCtrls(ByVal enable As Boolean)
        m_comboDeviceList.Enabled = enable
        m_comboHD208List.Enabled = enable
        m_sendXmodem.Enabled = Not enable
        m_receiveXmodem.Enabled = Not enable
    End Sub
    Private Sub CheckDlgButton(ByVal type As Integer, ByVal enable As Boolean)
        ' Only IDC_CHECK_CONNECT is handled; any other id is ignored.
        Select Case type
            Case IDC_CHECK_CONNECT
                m_check_connect.Enabled = enable
                Exit Select
        End Select
    End Sub
    Private Sub SetDlgItemText(ByVal type As Integer, ByVal value As String)
        ' Each id maps to one field; an id not listed here changes nothing.
        Select Case type
            Case IDC_EDIT_VID
                m_vid.Text = value
                Exit Select
            Case IDC_EDIT_PID
                m_pid.Text = value
                Exit Select
            Case IDC_EDIT_SERIAL
                m_serial.Text = value
                Exit Select
            Case IDC_EDIT_PATH
                m_path.Text = value
                Exit Select
            Case IDC_EDIT_PART_NUMBER
                m_partNumber.Text = value
                Exit Select
            Case IDC_EDIT_VERSION
                m_version.Text = value
                Exit Select
            Case IDC_EDIT_MFR
                m_manufacturer.Text = value
                Exit Select
            Case IDC_EDIT_PRODUCT
                m_product.Text = value
                Exit Select
            Case IDC_CHECK_CONNECT
                m_check_connect.Text = value
                ' The connect button's image depends on its text. Only the exact text "Connect"
                ' gets the refresh image; any other text gets replace2.
                If value = "Connect" Then
                    m_check_connect.Image = My.Resources.Resources.refresh
                Else
                    m_check_connect.Image = My.Resources.Resources.replace2
                End If
                Exit Select
        End Select
    End Sub
    Private Sub UpdateDeviceInformation()
        ' A single 261-byte buffer is reused for every string query. Each result is converted
        ' right after its own call, before the next query overwrites the buffer.
        Dim stringDesc As Byte() = New Byte(260) {}
        Dim partNumber As Byte
        Dim deviceString As String = ""

        ' All fields are blanked first, so a query that returns nonzero leaves its field empty
        ' rather than showing the previous device's value.
        SetDlgItemText(IDC_EDIT_VID, "")
        SetDlgItemText(IDC_EDIT_PID, "")
        SetDlgItemText(IDC_EDIT_SERIAL, "")
        SetDlgItemText(IDC_EDIT_PATH, "")
        SetDlgItemText(IDC_EDIT_PART_NUMBER, "")
        SetDlgItemText(IDC_EDIT_VERSION, "")
        SetDlgItemText(IDC_EDIT_MFR, "")
        SetDlgItemText(IDC_EDIT_PRODUCT, "")
        Dim version As Byte

        If SLAB_CP2110.HidUart_GetOpenedString(m_hidUart, stringDesc, HidUartStringType.HID_UART_VID_STR) = 0 Then
            deviceString = convertToString(stringDesc)
            SetDlgItemText(IDC_EDIT_VID, deviceString)
        End If

        If SLAB_CP2110.HidUart_GetOpenedString(m_hidUart, stringDesc, HidUartStringType.HID_UART_PID_STR) = 0 Then
            deviceString = convertToString(stringDesc)
            SetDlgItemText(IDC_EDIT_PID, deviceString)
        End If

        If SLAB_CP2110.HidUart_GetOpenedString(m_hidUart, stringDesc, HidUartStringType.HID_UART_SERIAL_STR) = 0 Then
            deviceString = convertToString(stringDesc)
            SetDlgItemText(IDC_EDIT_SERIAL, deviceString)
        End If

        If SLAB_CP2110.HidUart_GetOpenedString(m_hidUart, stringDesc, HidUartStringType.HID_UART_PATH_STR) = 0 Then
            deviceString = convertToString(stringDesc)
            SetDlgItemText(IDC_EDIT_PATH, deviceString)
        End If

        If SLAB_CP2110.HidUart_GetOpenedString(m_hidUart, stringDesc, HidUartStringType.HID_UART_MFG_STR) = 0 Then
            deviceString = convertToString(stringDesc)
            SetDlgItemText(IDC_EDIT_MFR, deviceString)
        End If

        If SLAB_CP2110.HidUart_GetOpenedString(m_hidUart, stringDesc, HidUartStringType.HID_UART_PRODUCT_STR) = 0 Then
            deviceString = convertToString(stringDesc)
            SetDlgItemText(IDC_EDIT_PRODUCT, deviceString)
        End If

        ' Part number and version come from one call, so both fields are filled or both stay
        ' blank.
        If SLAB_CP2110.HidUart_GetPartNumber(m_hidUart, partNumber, version) = 0 Then
            deviceString = partNumber.ToString()
            SetDlgItemText(IDC_EDIT_PART_NUMBER, deviceString)
            deviceString = version.ToString()
            SetDlgItemText(IDC_EDIT_VERSION, deviceString)
        End If
    End Sub

    ''' <summary>
    ''' Each tick either sends or polls, never both. fg_inviaDato is cleared after each send; when
    ''' InviaDato throws, the error is shown and the tick goes on to poll.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        Try

            If (fg_inviaDato = True) Then
                InviaDato(True)
                fg_inviaDato = False
                Return
            End If
        Catch ex As Exception
            fg_inviaDato = False
            MessageBox.Show(ex.Message)
        End Try

        ' Read failures on the HD208 stream are swallowed, so polling keeps going on later ticks.
        ' Every other connection type, including the TCP ones, reads from the CP2110 handle.
        If (TipoConnessione = "3") Then
            Try
                ReceiveDataHd208()
            Catch ex As Exception

            End Try
            Return
        End If
        ReceiveData()
    End Sub

    Private Sub ReceiveData()

        Dim ret As Integer
        Dim length As UInteger
        length = 0
        Dim maxLength As Integer = 1000
        ' The buffer holds 1001 bytes, while at most 1000 are requested.
        Dim DataBuf As Byte() = New Byte(maxLength) {}

        ret = SLAB_CP2110.HidUart_Read(m_hidUart, DataBuf, maxLength, length)
        ' A timed-out read can still return data, so it is treated like success whenever length is
        ' above zero.
        If ret = SLAB_CP2110.HID_UART_SUCCESS Or ret = SLAB_CP2110.HID_UART_READ_TIMED_OUT Then
            If CLng(length) > 0 Then

                Dim s As String = convertToString(DataBuf)

                ' When IncomingCRtoCRLF is on, every LF is removed first, then each CR becomes
                ' CRLF. "OK" CR LF ends up as "OK" CR LF, "A" LF "B" becomes "AB", and "A" CR "B"
                ' becomes "A" CR LF "B".
                If IncomingCRtoCRLF.Checked = True Then
                    Dim temp_chars1 As Char() = s.ToCharArray()
                    Dim sb1 As New StringBuilder()
                    For i As Integer = 0 To temp_chars1.Length - 1
                        If Not temp_chars1(i) = ControlChars.Lf Then
                            sb1.Append(temp_chars1(i))
                        End If
                    Next
                    Dim temp_chars2 As Char() = sb1.ToString().ToCharArray()
                    Dim sb2 As New StringBuilder()
                    For i1 As Integer = 0 To temp_chars2.Length - 1
                        If temp_chars2(i1) = ControlChars.Cr Then
                            sb2.Append(ControlChars.Cr)
                            sb2.Append(ControlChars.Lf)
                        Else
                            sb2.Append(temp_chars2(i1))
                        End If
                    Next
                    s = sb2.ToString()
                End If

                appendiTesto(s)

                ' Only chunks holding an LF are parsed. Each read is handled alone, so a line
                ' split across two ticks reaches ElaboraDato only in the chunk that has its LF.
                If s.Contains(vbLf) Then
                    ElaboraDato(s)
                End If
            End If
        End If
    End Sub

    Private Sub ReceiveDataHd208()

        Dim ret As Integer
        Dim length As UInteger
        length = 0
        Dim maxLength As Integer = 1000
        Dim DataBuf As Byte() = New Byte(maxLength) {}
        ' hid_input is only used for its length, which caps the read at one input report.
        Dim hid_input As Byte() = New Byte(SelectedDeviceHID_HD208.MaxInputReportLength - 1) {}


        Try
            ' The timeout is set to 0 before each read. When no report is waiting, the
            ' TimeoutException path sets ret to the timed-out code, length stays 0, and nothing is
            ' shown.
            currentDeviceStreamHID_HD208.ReadTimeout = 0
            length = currentDeviceStreamHID_HD208.Read(DataBuf, 0, hid_input.Length)
            ret = 0
        Catch te As TimeoutException
            ret = SLAB_CP2110.HID_UART_READ_TIMED_OUT
        End Try

        If ret = SLAB_CP2110.HID_UART_SUCCESS Or ret = SLAB_CP2110.HID_UART_READ_TIMED_OUT Then
            If CLng(length) > 0 Then
                ' The first two characters of the decoded report are dropped before display. The
                ' result is kept in the datoRx field, not a local.
                datoRx = convertToString(DataBuf).Substring(2)

                ' Same CR/LF rewrite as ReceiveData: strip every LF, then expand each CR to CRLF.
                If IncomingCRtoCRLF.Checked = True Then
                    Dim temp_chars1 As Char() = datoRx.ToCharArray()
                    Dim sb1 As New StringBuilder()
                    For i As Integer = 0 To temp_chars1.Length - 1
                        If Not temp_chars1(i) = ControlChars.Lf Then
                            sb1.Append(temp_chars1(i))
                        End If
                    Next
                    Dim temp_chars2 As Char() = sb1.ToString().ToCharArray()
                    Dim sb2 As New StringBuilder()
                    For i1 As Integer = 0 To temp_chars2.Length - 1
                        If temp_chars2(i1) = ControlChars.Cr Then
                            sb2.Append(ControlChars.Cr)
                            sb2.Append(ControlChars.Lf)
                        Else
                            sb2.Append(temp_chars2(i1))
                        End If
                    Next
                    datoRx = sb2.ToString()
                End If

                appendiTesto(datoRx)

                If datoRx.Contains(vbLf) Then
                    ElaboraDato(datoRx)
                End If
            End If
        End If
    End Sub
    Private Sub SetText(ByVal [text] As String)
        ' InvokeRequired required compares the thread ID of the
        ' calling thread to the thread ID of the creating thread.
        ' If these threads are different, it returns true.
        If Me.m_hexEditReceive.InvokeRequired Then
            Dim d As New SetTextCallback(AddressOf SetText)
            ' Invoke runs SetText again on the UI thread and waits for it, so the Else branch
            ' always runs on the thread that owns the control.
            Me.Invoke(d, New Object() {[text]})
        Else
            Dim log As Integer = Me.m_hexEditReceive.Text.Length
            Dim num As Integer = [text].Length

            Me.m_hexEditReceive.SelectionStart = log
            Me.m_hexEditReceive.SelectionLength = num
            ' Received text is shown in blue, while echoed commands are red.
            Me.m_hexEditReceive.SelectionColor = Color.Blue
            m_hexEditReceive.AppendText(text)

            Me.m_hexEditReceive.SelectionStart = Me.m_hexEditReceive.Text.Length
            Me.m_hexEditReceive.ScrollToCaret()
            Me.m_hexEditReceive.Refresh()

            If LogToFileToolStripMenuItem.Checked Then
                ' The text is logged exactly as received, with no line ending added, unlike the
                ' echo paths, which always add CRLF.
                System.IO.File.AppendAllText(LogFilePath, [text])
            End If
        End If
    End Sub

    Private Sub ElaboraDato(ByVal dato As String)

        ' All three modes go through the same ParseData; any other mode value leaves the data
        ' unparsed.
        Select Case tipoFunzionamento

            Case "FIW"
                ParseData(dato)

            Case "DNT"
                ParseData(dato)
            Case "GNT"
                ParseData(dato)

        End Select
    End Sub

    Private Function VerificaPassword(ByVal dato As String) As Boolean

        Try
            ' Returns False only when the text has exactly three ';' fields and the third,
            ' trimmed, is "#". "a;b; # " is False, while "a;b;c" and "a;#" are True.
            Dim words As String() = dato.Split(Convert.ToChar(";"))
            If words.Length = 3 Then
                If (words(2).Trim() = "#") Then
                    Return False
                End If

            End If
        Catch ex As Exception
            ' A Nothing argument makes Split throw; the error is shown and the check fails with
            ' False.
            MessageBox.Show(ex.ToString())
            Return False
        End Try

        Return True
    End Function

End Class
