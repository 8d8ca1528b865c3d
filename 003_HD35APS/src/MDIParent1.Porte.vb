' Sends commands typed in TextBox10 to a device over the transport chosen by TipoConnessione, and
' opens that connection. Connect opens one of two links. For a CP2110 HID-UART it calls
' GetConnectSettings and then ConnectUart. For an HD208 HID device it opens a stream. Either way
' it then switches the connect controls. InviaDato writes the text to whatever handle, stream or
' socket is in place, so a send on paths "0" and "3" needs Connect to have run first, since they
' use m_hidUart and currentDeviceStreamHID_HD208. With _Debug on, each sent command is appended to
' Serial_debug.txt in DirectoryIni after VerificaDimFile rolls that file over, and
' GetHidUartStatusStr turns CP2110 status codes into dictionary text.
Imports System.IO
Imports System.Text
Imports System.Security.Cryptography
Imports DundasWinGauge
Imports System.IO.Ports
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports HD35AP_S.UpdateDevice
Imports MailKit
Imports MimeKit
Imports MailKit.Security
Imports MailKit.Net.SMTP
Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

#Region "Form"

#End Region

#Region "Function e Sub"
    ''' <summary>
    ''' Maps a CP2110 library status code to localized text from Dizionario. Codes 0 to 5, 16 to 22
    ''' and 255 each have their own entry, and any other code keeps the default text 1776.
    ''' </summary>
    Private Function GetHidUartStatusStr(status As Integer) As String
        Dim statusstring As String
        statusstring = Dizionario.StringaTesto(1776)
        Select Case status
            Case 0
                statusstring = Dizionario.StringaTesto(1777)
            Case 1
                statusstring = Dizionario.StringaTesto(1778)
            Case 2
                statusstring = Dizionario.StringaTesto(1779)
            Case 3
                statusstring = Dizionario.StringaTesto(1780)
            Case 4
                statusstring = Dizionario.StringaTesto(1781)
            Case 5
                statusstring = Dizionario.StringaTesto(1782)
            Case 16
                statusstring = Dizionario.StringaTesto(1783)
            Case 17
                statusstring = Dizionario.StringaTesto(1784)
            Case 18
                statusstring = Dizionario.StringaTesto(1785)
            Case 19
                statusstring = Dizionario.StringaTesto(1786)
            Case 20
                statusstring = Dizionario.StringaTesto(1787)
            Case 21
                statusstring = Dizionario.StringaTesto(1788)
            Case 22
                statusstring = Dizionario.StringaTesto(1789)
            Case 255
                statusstring = Dizionario.StringaTesto(1790)
        End Select
        GetHidUartStatusStr = statusstring
    End Function

    ''' <summary>
    ''' Rolls a log file over once it grows past _dimfile bytes: the current content is copied
    ''' beside it under a time-stamped name and the original is emptied, so later appends start from
    ''' zero. _path is joined to _pathfile by plain concatenation, so it must already end with a
    ''' separator.
    ''' </summary>
    Private Sub VerificaDimFile(ByVal _path As String, ByVal _pathfile As String, ByVal _dimfile As UInteger)

        Dim infoFile As New System.IO.FileInfo(_path & _pathfile)
        If infoFile.Length > _dimfile Then
            Dim datai As DateTime
            datai = Now
            Dim fileName As String
            ' The stamp joins year, month, day, hour, minute and second with no zero padding, so a
            ' time of 9:05:03 contributes 953 just before the extension.
            fileName = infoFile.FullName.Replace(infoFile.Extension, "") + "_" & datai.Year & datai.Month & datai.Day & datai.Hour & datai.Minute & datai.Second & infoFile.Extension
            ' The copy comes before the truncation; if CopyTo throws, for example because a copy
            ' with the same stamp already exists, the exception leaves the method before the log
            ' is emptied.
            infoFile.CopyTo(fileName)

            ' Writing an empty string truncates the file to zero length rather than deleting it,
            ' so the path stays valid for the next append.
            System.IO.File.WriteAllText(_path & _pathfile, "")

        End If


    End Sub

    ''' <summary>
    ''' Sends the text in TextBox10 over the transport selected by TipoConnessione and returns True
    ''' when it was handed off. Before any send, each path adds the text to ListBoxTx, clears the
    ''' box and increments cntComandi, so a command refused afterwards still appears in the sent
    ''' list. When RB_Ascii is not checked nothing is transmitted, yet the text is consumed and True
    ''' is returned. Any other TipoConnessione value returns False.
    ''' </summary>
    Private Function InviaDato() As Boolean
        Select Case TipoConnessione
#Region "Porta Seriale"
            Case "3"
                ' This path sends only while fg_connect is False; otherwise the text stays in the
                ' box and False is returned. fg_new_command is cleared before the send.
                If fg_connect = False Then
                    fg_new_command = False
                    Dim retval As String
                    retval = 0
                    Dim instr As String
                    instr = TextBox10.Text
                    ListBoxTx.Items.Add(instr)
                    TextBox10.Text = ""
                    cntComandi += 1
                    If RB_Ascii.Checked = True Then
                        'Stringa ASCII o Hex
                        Dim status As Integer = 0
                        Dim str_tx As String
                        ' This path ends the command with CR LF, while the other transports append
                        ' only CR.
                        str_tx = instr & vbCr & vbLf
                        Dim TransferBuffer As Char() = str_tx.ToCharArray()
                        Dim stringLength As Integer = str_tx.Length()
                        ' VB declares the upper bound, so the buffer holds stringLength + 3 bytes:
                        ' two header bytes, the characters from index 2 on, and one trailing zero
                        ' byte. For example "<000>PW;" plus CR LF is 10 characters, giving a
                        ' 13-byte report with 10 in the length byte.
                        Dim WriteBuffer(stringLength + 2) As Byte
                        Dim i As Integer
                        For i = 0 To TransferBuffer.Length - 1
                            ' Convert.ToByte throws for any character above U+00FF, so only 8-bit
                            ' characters can be sent; any other command is not sent and False is returned.
                            If AscW(TransferBuffer(i)) > 255 Then Return False
                            WriteBuffer(i + 2) = Convert.ToByte(TransferBuffer(i))
                        Next
                        WriteBuffer(0) = &H3F ' Report Type
                        ' The length byte counts the characters including CR LF. A command longer
                        ' than 253 characters pushes this value past 255, and the implicit
                        ' conversion to Byte throws.
                        WriteBuffer(1) = stringLength ' Data Length
                        Dim writeTimeout As Integer = 50
                        Dim readTimeout As Integer = 2000
                        ' A write error returns False, since nothing reached the device.
                        Try
                            currentDeviceStreamHID_HD208.Write(WriteBuffer)
                        Catch ex As Exception
                            Return False
                        End Try
                        Dim _status As Integer
                        _status = 0
                        ' Logging runs only when _Debug is set and FlagTerminatoAggiornamento is
                        ' -1. The size check runs before each append, with a limit of 1048576
                        ' bytes (1 MiB).
                        If _Debug Then
                            If FlagTerminatoAggiornamento = -1 Then

                                VerificaDimFile(DirectoryIni, "Serial_debug.txt", 1048576)
                                Dim strArray1() As String
                                strArray1 = instr.Split(";")
                                Dim strArray2() As String
                                ' For "<001>PW;abc" the first field is "<001>PW", and splitting it
                                ' on '>' gives "<001" and "PW", so element 1 is the command name.
                                strArray2 = strArray1(0).Trim.Split(">")
                                ' The log parser expects a '>' in the first ';'-separated field,
                                ' as in <000>PW; without one, the command is logged verbatim.
                                If strArray2.Length > 1 AndAlso (strArray2(1).Trim = "PW" Or strArray2(1).Trim = "APDB" Or strArray2(1).Trim = "PC") Then

                                    If strArray2(1).Trim = "PW" Then File.AppendAllText(DirectoryIni & "Serial_debug.txt", "/* " & Now & " */" & vbCrLf & "<000>PW;****" & vbCrLf)
                                    If strArray2(1).Trim = "APDB" Then File.AppendAllText(DirectoryIni & "Serial_debug.txt", "/* " & Now & " */" & vbCrLf & "<000>APDB;****" & vbCrLf)
                                    If strArray2(1).Trim = "PC" Then File.AppendAllText(DirectoryIni & "Serial_debug.txt", "/* " & Now & " */" & vbCrLf & "<000>PC;****" & vbCrLf)
                                Else
                                    File.AppendAllText(DirectoryIni & "Serial_debug.txt", "/* " & Now & " */" & vbCrLf & instr & vbCrLf)
                                End If
                            End If
                        End If
                    End If
                    ' Reached after a successful write whether or not a log line was written, and
                    ' also when RB_Ascii is unchecked and nothing was sent.
                    Return True
                End If
                Return False
#End Region
#Region "Porta Seriale SLAB"
            ' The CP2110 path uses m_hidUart as opened by ConnectUart. It sends only when
            ' fg_connect is False and HidUart_IsOpened both succeeds with status 0 and reports the
            ' handle open through ok.
            Case "0"
                Dim ok As Integer
                If fg_connect = False Then
                    Dim status As Integer
                    If SLAB_CP2110.HidUart_IsOpened(m_hidUart, ok) = 0 And ok Then
                        Dim instr As String
                        instr = TextBox10.Text
                        ListBoxTx.Items.Add(instr)
                        TextBox10.Text = ""
                        cntComandi += 1
                        If RB_Ascii.Checked = True Then
                            'Stringa ASCII o Hex
                            Dim status1 As Integer = 0
                            Dim str_tx As String
                            str_tx = instr & vbCr
                            Dim bytesWritten As UInt32 = 0
                            Dim TransferBuffer As Char() = str_tx.ToCharArray()
                            Dim stringLength As Integer = str_tx.Length()
                            ' The buffer has one byte more than the text. Only stringLength bytes
                            ' are passed to HidUart_Write, so that extra zero byte is never sent.
                            Dim WriteBuffer(stringLength) As Byte
                            Dim i As Integer
                            For i = 0 To TransferBuffer.Length - 1
                                If AscW(TransferBuffer(i)) > 255 Then Return False
                                WriteBuffer(i) = Convert.ToByte(TransferBuffer(i))
                            Next
                            ' The library reports its count in bytesWritten, which is not compared
                            ' with stringLength; only the returned status decides success.
                            status1 = SLAB_CP2110.HidUart_Write(m_hidUart, WriteBuffer, stringLength, bytesWritten)
                            If _Debug Then
                                If FlagTerminatoAggiornamento = -1 Then

                                    VerificaDimFile(DirectoryIni, "Serial_debug.txt", 1048576)
                                    Dim strArray1() As String
                                    strArray1 = instr.Split(";")
                                    Dim strArray2() As String
                                    strArray2 = strArray1(0).Trim.Split(">")
                                    If strArray2.Length > 1 AndAlso (strArray2(1).Trim = "PW" Or strArray2(1).Trim = "APDB" Or strArray2(1).Trim = "PC") Then

                                        If strArray2(1).Trim = "PW" Then File.AppendAllText(DirectoryIni & "Serial_debug.txt", "/* " & Now & " */" & vbCrLf & "<000>PW;****" & vbCrLf)
                                        If strArray2(1).Trim = "APDB" Then File.AppendAllText(DirectoryIni & "Serial_debug.txt", "/* " & Now & " */" & vbCrLf & "<000>APDB;****" & vbCrLf)
                                        If strArray2(1).Trim = "PC" Then File.AppendAllText(DirectoryIni & "Serial_debug.txt", "/* " & Now & " */" & vbCrLf & "<000>PC;****" & vbCrLf)
                                    Else
                                        File.AppendAllText(DirectoryIni & "Serial_debug.txt", "/* " & Now & " */" & vbCrLf & instr & vbCrLf)
                                    End If
                                End If
                            End If
                            ' The log line is written before this check, so the debug log can hold
                            ' commands that the write call rejected with a non-zero status.
                            If status1 <> 0 Then
                                Dim strstatus As String
                                strstatus = GetHidUartStatusStr(status1)
                                Return False
                            End If
                        End If
                        Return True
                    End If
                End If
                Return False
#End Region
#Region "Porta USB"
            ' This path hands the text plus CR to tcpServer1. Any exception, including one from
            ' the log file, is shown in a warning box and returns False.
            Case "1"
                Try
                    Dim instr As String
                    instr = TextBox10.Text
                    ListBoxTx.Items.Add(instr)
                    TextBox10.Text = ""
                    cntComandi += 1
                    If RB_Ascii.Checked = True Then
                        'Stringa ASCII o Hex
                        tcpServer1.Send(instr & vbCr)
                        If _Debug Then
                            If FlagTerminatoAggiornamento = -1 Then

                                VerificaDimFile(DirectoryIni, "Serial_debug.txt", 1048576)
                                Dim strArray1() As String
                                strArray1 = instr.Split(";")
                                Dim strArray2() As String
                                strArray2 = strArray1(0).Trim.Split(">")
                                If strArray2.Length > 1 AndAlso (strArray2(1).Trim = "PW" Or strArray2(1).Trim = "APDB" Or strArray2(1).Trim = "PC") Then

                                    If strArray2(1).Trim = "PW" Then File.AppendAllText(DirectoryIni & "Serial_debug.txt", "/* " & Now & " */" & vbCrLf & "<000>PW;****" & vbCrLf)
                                    If strArray2(1).Trim = "APDB" Then File.AppendAllText(DirectoryIni & "Serial_debug.txt", "/* " & Now & " */" & vbCrLf & "<000>APDB;****" & vbCrLf)
                                    If strArray2(1).Trim = "PC" Then File.AppendAllText(DirectoryIni & "Serial_debug.txt", "/* " & Now & " */" & vbCrLf & "<000>PC;****" & vbCrLf)
                                Else
                                    File.AppendAllText(DirectoryIni & "Serial_debug.txt", "/* " & Now & " */" & vbCrLf & instr & vbCrLf)
                                End If
                            End If
                        End If
                    End If
                    Return True
                Catch ex As Exception
                    MessageBox.Show(ex.Message, NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End Try
#End Region
#Region "Linea di comunicazione TCP/IP"
            ' Sends to the single socket senderSock(matrTx) and returns True even when RB_Ascii is
            ' unchecked and nothing is sent.
            Case "2"
                Dim instr As String
                instr = TextBox10.Text
                ListBoxTx.Items.Add(instr)
                TextBox10.Text = ""
                cntComandi += 1
                If RB_Ascii.Checked = True Then
                    'Stringa ASCII o Hex
                    Dim status As Integer = 0
                    Dim str_tx As String
                    str_tx = instr & vbCr
                    Dim TransferBuffer As Char() = str_tx.ToCharArray()
                    Dim stringLength As Integer = str_tx.Length()
                    Dim WriteBuffer(stringLength) As Byte
                    Dim i As Integer
                    For i = 0 To TransferBuffer.Length - 1
                        If AscW(TransferBuffer(i)) > 255 Then Return False
                        WriteBuffer(i) = Convert.ToByte(TransferBuffer(i))
                    Next
                    Try
                        ' If the send throws, Connessione is called twice, fg_new_command and
                        ' fg_InizioProgramma are set and startWithProg takes fg_dumpMemory, and
                        ' only then is False returned; the command has already been counted and
                        ' listed.
                        senderSock(matrTx).Send(WriteBuffer)
                    Catch ex As Exception
                        'ricarica lato server
                        Connessione()
                        Connessione()
                        fg_new_command = True
                        fg_InizioProgramma = True
                        startWithProg = fg_dumpMemory
                        Return False
                    End Try
                    Dim _status As Integer
                    _status = 0

                    If _Debug Then
                        If FlagTerminatoAggiornamento = -1 Then

                            VerificaDimFile(DirectoryIni, "Serial_debug.txt", 1048576)
                            Dim strArray1() As String
                            strArray1 = instr.Split(";")
                            Dim strArray2() As String
                            strArray2 = strArray1(0).Trim.Split(">")
                            If strArray2.Length > 1 AndAlso (strArray2(1).Trim = "PW" Or strArray2(1).Trim = "APDB" Or strArray2(1).Trim = "PC") Then

                                If strArray2(1).Trim = "PW" Then File.AppendAllText(DirectoryIni & "Serial_debug.txt", "/* " & Now & " */" & vbCrLf & "<000>PW;****" & vbCrLf)
                                If strArray2(1).Trim = "APDB" Then File.AppendAllText(DirectoryIni & "Serial_debug.txt", "/* " & Now & " */" & vbCrLf & "<000>APDB;****" & vbCrLf)
                                If strArray2(1).Trim = "PC" Then File.AppendAllText(DirectoryIni & "Serial_debug.txt", "/* " & Now & " */" & vbCrLf & "<000>PC;****" & vbCrLf)
                            Else
                                File.AppendAllText(DirectoryIni & "Serial_debug.txt", "/* " & Now & " */" & vbCrLf & instr & vbCrLf)
                            End If
                        End If
                    End If

                    If _status <> 0 Then
                        Dim strstatus As String
                        strstatus = GetHidUartStatusStr(_status)
                        Return False
                    End If
                End If
                Return True
#End Region
#Region "USB MULTIPORT"
            ' Sends the same bytes to senderSock(0) through senderSock(multiPort.Length - 1), so
            ' senderSock must hold at least as many sockets as multiPort has entries. If one send
            ' throws, the remaining sockets are skipped and the same recovery as the single-socket
            ' path runs, so earlier devices may already have the command.
            Case "4"
                Dim instr As String
                instr = TextBox10.Text
                ListBoxTx.Items.Add(instr)
                TextBox10.Text = ""
                cntComandi += 1
                If RB_Ascii.Checked = True Then
                    'Stringa ASCII o Hex
                    Dim status As Integer = 0
                    Dim str_tx As String
                    str_tx = instr & vbCr
                    Dim TransferBuffer As Char() = str_tx.ToCharArray()
                    Dim stringLength As Integer = str_tx.Length()
                    Dim WriteBuffer(stringLength) As Byte
                    Dim i As Integer
                    For i = 0 To TransferBuffer.Length - 1
                        If AscW(TransferBuffer(i)) > 255 Then Return False
                        WriteBuffer(i) = Convert.ToByte(TransferBuffer(i))
                    Next
                    Try
                        For i = 0 To multiPort.Length - 1
                            senderSock(i).Send(WriteBuffer)
                        Next
                    Catch ex As Exception
                        'ricarica lato server
                        Connessione()
                        Connessione()
                        fg_new_command = True
                        fg_InizioProgramma = True
                        startWithProg = fg_dumpMemory
                        Return False
                    End Try
                    Dim _status As Integer
                    _status = 0

                    If _Debug Then
                        If FlagTerminatoAggiornamento = -1 Then

                            VerificaDimFile(DirectoryIni, "Serial_debug.txt", 1048576)
                            Dim strArray1() As String
                            strArray1 = instr.Split(";")
                            Dim strArray2() As String
                            strArray2 = strArray1(0).Trim.Split(">")
                            If strArray2.Length > 1 AndAlso (strArray2(1).Trim = "PW" Or strArray2(1).Trim = "APDB" Or strArray2(1).Trim = "PC") Then

                                If strArray2(1).Trim = "PW" Then File.AppendAllText(DirectoryIni & "Serial_debug.txt", "/* " & Now & " */" & vbCrLf & "<000>PW;****" & vbCrLf)
                                If strArray2(1).Trim = "APDB" Then File.AppendAllText(DirectoryIni & "Serial_debug.txt", "/* " & Now & " */" & vbCrLf & "<000>APDB;****" & vbCrLf)
                                If strArray2(1).Trim = "PC" Then File.AppendAllText(DirectoryIni & "Serial_debug.txt", "/* " & Now & " */" & vbCrLf & "<000>PC;****" & vbCrLf)
                            Else
                                File.AppendAllText(DirectoryIni & "Serial_debug.txt", "/* " & Now & " */" & vbCrLf & instr & vbCrLf)
                            End If
                        End If
                    End If

                    If _status <> 0 Then
                        Dim strstatus As String
                        strstatus = GetHidUartStatusStr(_status)
                        Return False
                    End If
                End If
                Return True
#End Region
            Case Else
                Return False
        End Select
    End Function


    ''' <summary>
    ''' Translates the settings combos into the CP2110 codes. Data bits 5 to 8 become 0 to 3 and
    ''' parity N, O, E, M, S becomes 0 to 4. Stop bits "1" gives 0 and any other text gives 1, and
    ''' flow control "No" gives 0 and anything else 1. For example "8", "N", "1", "No" yields 3, 0,
    ''' 0, 0. A data-bits or parity text outside these lists leaves that ByRef argument unchanged,
    ''' and CInt throws on non-numeric data-bits text. The function always returns True and does not
    ''' touch serial.
    ''' </summary>
    Private Function GetConnectSettings(ByRef serial As String, ByRef baudRate As UInteger, ByRef dataBits As Byte, ByRef parity As Byte, ByRef stopBits As Byte, ByRef flowControl As Byte) As Boolean
        Select Case CInt(m_comboDataBits.Text)
            Case 5
                dataBits = 0
            Case 6
                dataBits = 1
            Case 7
                dataBits = 2
            Case 8
                dataBits = 3
        End Select
        Select Case m_comboParity.Text
            Case "N"
                parity = 0
            Case "O"
                parity = 1
            Case "E"
                parity = 2
            Case "M"
                parity = 3
            Case "S"
                parity = 4
        End Select
        Select Case m_comboStopBits.Text
            Case "1"
                stopBits = 0
            Case Else
                stopBits = 1
        End Select
        Select Case m_comboFlowControl.Text
            Case "No"
                flowControl = 0
            Case Else
                flowControl = 1
        End Select
        ' The baud rate comes from the m_baudRate field, not from a combo box.
        baudRate = m_baudRate
        Return True
    End Function

    ''' <summary>
    ''' Opens the CP2110 whose serial string equals serial and then configures it, each step running
    ''' only while status is still 0. status starts at 1, so when no device matches every later step
    ''' is skipped and the cleanup branch runs. On success m_hidUart stays open, and its handle and
    ''' serial are copied into hid_enumerator and hid_name.
    ''' </summary>
    Private Function ConnectUart(serial As String, baudRate As UInteger, dataBits As Byte, parity As Byte, stopBits As Byte, flowControl As Byte) As Boolean
        Dim status As Integer = 1
        Dim numDevices As UInteger = 0
        'Check the number of devices present.
        If SLAB_CP2110.HidUart_GetNumDevices(numDevices, VID, PID) = 0 Then
            ' This check also keeps numDevices - 1 from wrapping around, since numDevices is
            ' unsigned.
            If numDevices > 0 Then
                'Searching for the device that have our serial number.
                For deviceNum As UInteger = 0 To numDevices - 1
                    'Reading the serial number of the current device.
                    Dim currentSerial As Byte() = New Byte(260) {}
                    Dim serialString As String = ""
                    If SLAB_CP2110.HidUart_GetString(deviceNum, VID, PID, currentSerial, 4) = 0 Then
                        serialString = ConvertToString(currentSerial)
                        ' The comparison is exact and case-sensitive, and the first matching
                        ' device is the one opened.
                        If serial = serialString Then
                            'If the we found the serial number, we open the device and break the loop.
                            status = SLAB_CP2110.HidUart_Open(m_hidUart, deviceNum, VID, PID)
                            hid_enumerator = m_hidUart
                            hid_name = serialString
                            Exit For
                        End If
                    End If
                Next
            End If
        End If
        'Get the device part number and version number.
        If status = 0 Then
            status = SLAB_CP2110.HidUart_GetPartNumber(m_hidUart, m_edit_partNumber, m_edit_version)
        End If
        'Set the UART configuration.
        If status = 0 Then
            status = SLAB_CP2110.HidUart_SetUartConfig(m_hidUart, baudRate, dataBits, parity, stopBits, flowControl)
        End If
        'Get the UART configuration to verify the set setting are applied.
        If status = 0 Then
            Dim currentBaudRate As UInteger
            Dim currentDataBits As Byte
            Dim currentParity As Byte
            Dim currentStopBits As Byte
            Dim currentFlowControl As Byte
            status = SLAB_CP2110.HidUart_GetUartConfig(m_hidUart, currentBaudRate, currentDataBits, currentParity, currentStopBits, currentFlowControl)
            If status = 0 Then
                ' If the read-back differs from the request in any field, status becomes 4. That
                ' counts as failure, so the device is closed instead of being left running with
                ' settings other than those chosen.
                If currentBaudRate <> baudRate Or currentDataBits <> dataBits Or currentParity <> parity Or currentStopBits <> stopBits Or currentFlowControl <> flowControl Then
                    status = 4
                End If
            End If
        End If
        'Set the read and write timeout to 50ms and 2000ms respectively.
        If status = 0 Then
            status = SLAB_CP2110.HidUart_SetTimeouts(m_hidUart, 50, 2000)
        End If
        'Clean the hid_uart.
        If status <> 0 Then
            ' Cleanup also runs when no device matched, so CancelIo and Close act on whatever
            ' m_hidUart holds. Their return values are ignored, and status text 1771 is shown.
            SLAB_CP2110.HidUart_CancelIo(m_hidUart)
            SLAB_CP2110.HidUart_Close(m_hidUart)
            SetStatusText(Dizionario.StringaTesto(1771), -1)
        End If
        Return status = 0
    End Function

#End Region

#Region "Connessioni USB - tcp/IP"

    ''' <summary>
    ''' Runs the same open sequence as Connect's case 0 but leaves the connect controls unchanged.
    ''' It reads the settings, opens and configures the device chosen in m_comboDeviceList, then
    ''' refreshes the device information. It returns True only when ConnectUart succeeds.
    ''' </summary>
    Public Function ReadDispositivi() As Boolean
        Dim serial As String
        serial = m_comboDeviceList.Text
        Dim settingsFound As Boolean
        Dim baudRate As UInteger
        Dim dataBits As Byte
        Dim parity As Byte
        Dim stopBits As Byte
        Dim flowControl As Byte
        settingsFound = GetConnectSettings(serial, baudRate, dataBits, parity, stopBits, flowControl)
        If settingsFound Then
            'Connect to the device. Update the device information and close it if needed.
            Dim connectSucceed As Boolean = False
            connectSucceed = ConnectUart(serial, baudRate, dataBits, parity, stopBits, flowControl)
            If connectSucceed Then
                UpdateDeviceInformation()
                Return True
            End If

        End If
        Return False


    End Function

    ''' <summary>
    ''' Opens the connection for TipoConnessione. On success it disables the settings controls,
    ''' refreshes device information and checks the connect box with text 10. Cases 1, 2 and 4 open
    ''' nothing here and always report success, so whatever InviaDato sends through for them must be
    ''' set up elsewhere.
    ''' </summary>
    Public Function Connect(ByVal type As Boolean) As Boolean
        Dim serial As String
        Dim settingsFound As Boolean
        Dim baudRate As UInteger
        Dim dataBits As Byte
        Dim parity As Byte
        Dim stopBits As Byte
        Dim flowControl As Byte
        Select Case TipoConnessione
#Region "RS232"
            ' Case 0 is the CP2110 path; on any failure the connect box is unchecked and given
            ' text 9 before False is returned.
            Case 0
                serial = m_comboDeviceList.Text
                settingsFound = GetConnectSettings(serial, baudRate, dataBits, parity, stopBits, flowControl)
                If settingsFound Then
                    'Connect to the device. Update the device information and close it if needed.
                    Dim connectSucceed As Boolean
                    connectSucceed = ConnectUart(serial, baudRate, dataBits, parity, stopBits, flowControl)
                    If connectSucceed Then
                        EnableSettingsCtrls(False)
                        UpdateDeviceInformation()
                        CheckDlgButton(IDC_CHECK_CONNECT, True)
                        SetDlgItemText(IDC_CHECK_CONNECT, Dizionario.StringaTesto(10))
                        Return True
                    End If
                End If
                CheckDlgButton(IDC_CHECK_CONNECT, False)
                SetDlgItemText(IDC_CHECK_CONNECT, Dizionario.StringaTesto(9))
                Return False
#End Region
#Region "RS232 SLAB"
            Case 4
                EnableSettingsCtrls(False)
                UpdateDeviceInformation()
                CheckDlgButton(IDC_CHECK_CONNECT, True)
                SetDlgItemText(IDC_CHECK_CONNECT, Dizionario.StringaTesto(10))
                Return True
#End Region
#Region "USB"
            Case 1
                EnableSettingsCtrls(False)
                UpdateDeviceInformation()
                CheckDlgButton(IDC_CHECK_CONNECT, True)
                SetDlgItemText(IDC_CHECK_CONNECT, Dizionario.StringaTesto(10))
                Return True
#End Region
#Region "TCP/IP"
            Case 2
                EnableSettingsCtrls(False)
                UpdateDeviceInformation()
                CheckDlgButton(IDC_CHECK_CONNECT, True)
                SetDlgItemText(IDC_CHECK_CONNECT, Dizionario.StringaTesto(10))
                Return True
#End Region
#Region "USB HID HD208"
            Case 3
                Try
                    serial = m_comboHD208List.Text
                    ' If no entry matches the serial, SelectedDeviceHID_HD208 keeps what it held
                    ' before. If that is Nothing, TryOpen throws and the Catch below applies.
                    For i As Integer = 0 To arrDeviceHID_HD208.Length - 1
                        If arrDeviceHID_HD208(i).SerialNumber = serial Then
                            SelectedDeviceHID_HD208 = arrDeviceHID_HD208(i)
                            Exit For
                        End If

                    Next
                    ' TryOpen runs once; its stream is left in currentDeviceStreamHID_HD208,
                    ' and its result decides the outcome.
                    Dim opened As Boolean = SelectedDeviceHID_HD208.TryOpen(currentDeviceStreamHID_HD208)
                    If opened = False Then
                        Return False
                    End If


                    EnableSettingsCtrls(False)
                    UpdateDeviceInformation()
                    CheckDlgButton(IDC_CHECK_CONNECT, True)
                    SetDlgItemText(IDC_CHECK_CONNECT, Dizionario.StringaTesto(10))
                    Return True
                Catch ex As Exception
                    ' Exit Function returns the default Boolean, False, so any exception here
                    ' reports a failed connection without showing a message.
                    Exit Function
                End Try
#End Region

            Case Else
                Return False
        End Select
    End Function
#End Region


End Class
