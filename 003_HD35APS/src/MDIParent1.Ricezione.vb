' Reads incoming instrument data over the active connection type, routes each chunk to the screen,
' to a download file or to a dump-state flag, and keeps the menu and toolbar enabled states in
' step with the connection state. ReceiveData picks a path by Variabili.TipoConnessione: the two
' HID paths, a TCP-server path, a single socket and several sockets. Received text builds up in
' m_hexEditReceive, and ElaboraDato runs only once that text ends with a line terminator.
' Variabili.matr holds the index of the instrument that sent the data, and AbilitaTasti_Ambiente
' reads the same index to pick which Info_AP entry drives the menus. The remaining helpers convert
' a packed date-time string to an OLE Automation value, extract a cabinet file, start and stop
' timers, and test numeric strings with regular expressions.
Imports System.IO.Ports
Imports System.IO
Imports System.Reflection.Emit
Imports System.Threading
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Math
Imports DundasWinGauge
Imports ICSharpCode.SharpZipLib
Imports ICSharpCode.SharpZipLib.Zip
Imports ICSharpCode.SharpZipLib.Core
Imports System.Security.Cryptography
Imports System.Data.SqlClient
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports System.Xml.XPath

Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads one chunk from the HD208 HID stream, appends it to the receive text, and calls
    ''' ElaboraDato once the text built up so far ends with CRLF. A timeout is handled the same way
    ''' as success, so a quiet device just leaves numberOfBytesRead at 0 and nothing is appended.
    ''' </summary>
    Private Sub ReceiveDataHd208()
        Dim flg_test_open As Integer
        Dim numberOfBytesRead As UInt32 = 0
        Dim BUFFER_SIZE As Integer = 10000
        ' New Byte(BUFFER_SIZE) holds BUFFER_SIZE + 1 bytes (indices 0 to 10000), which leaves
        ' room for any single input report.
        Dim dataBuffer As Byte() = New Byte(BUFFER_SIZE) {}
        ' This array is never filled. Only its Length, the device's maximum input report length,
        ' is used as the read count below.
        Dim readBuffer As Object = New Byte(Variabili.SelectedDeviceHID_HD208.MaxInputReportLength - 1) {}
        Try

            ' A 100 ms timeout stops the read from blocking the calling thread for long when the
            ' device has nothing to send.
            Variabili.currentDeviceStreamHID_HD208.ReadTimeout = 100
            numberOfBytesRead = Variabili.currentDeviceStreamHID_HD208.Read(dataBuffer, 0, readBuffer.Length)
            flg_test_open = 0
        Catch ex As System.TimeoutException
            ' 18 is the same code the CP2110 path treats as acceptable, so both HID paths share
            ' the same check below.
            flg_test_open = 18
        End Try
        If flg_test_open = 0 Or flg_test_open = 18 Then
            If (numberOfBytesRead > 0) Then
                ' The first two characters of the converted buffer are dropped before the text is
                ' appended, and the result is kept in the datoRx field.
                datoRx = ConvertToString(dataBuffer).Substring(2)
                AppendiTesto(datoRx)
                ' Chunks can end partway through a line, so processing waits until the text built
                ' up in m_hexEditReceive ends with CRLF.
                If m_hexEditReceive.Text.EndsWith(vbCrLf) Then
                    ElaboraDato()
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Polled entry point for received data. It does nothing while disconnected and otherwise
    ''' dispatches on TipoConnessione. Within each path, an active ED dump comes first, then the AP
    ''' register dump, the APW register dump, the Modbus list dump and the AP data download. Only
    ''' when none of these is active does a line-terminated buffer reach ElaboraDato.
    ''' </summary>
    Private Sub ReceiveData()
        Dim DATA As String

        If Variabili.statoConnessione = StatoConnessione.Disconnesso Then
            Exit Sub
        End If
        ' While an AP sub-dump is running, the timestamp is refreshed on every poll, even when no
        ' bytes arrive.
        If Variabili.fg_SUB_dump_fromAP = 1 Then
            DumpAPTime_out = Now
        End If
        Select Case Variabili.TipoConnessione
            ' Any exception from the HD208 read is swallowed, so a failing read just yields no
            ' data for this poll.
            Case "3"
                Try
                    ReceiveDataHd208()
                Catch ex As Exception

                End Try
            ' CP2110 HID-to-UART path. It reads up to BUFFER_SIZE bytes in one call into a buffer
            ' of BUFFER_SIZE + 1 bytes.
            Case "0"
                Dim flg_test_open As Integer
                Dim numberOfBytesRead As UInt32 = 0
                Dim BUFFER_SIZE As Integer = 10000
                Dim dataBuffer As Byte() = New Byte(BUFFER_SIZE) {}

                flg_test_open = SLAB_CP2110.HidUart_Read(Variabili.m_hidUart, dataBuffer, BUFFER_SIZE, numberOfBytesRead)
                ' Return code 0 and 18 are both accepted. Any other code drops the chunk without
                ' touching the receive text.
                If flg_test_open = 0 Or flg_test_open = 18 Then
                    If (numberOfBytesRead > 0) Then
                        DATA = ConvertToString(dataBuffer)
                        ' Moving the caret to the end before AppendText and ScrollToCaret keeps
                        ' the newest data visible at the bottom of the box.
                        m_hexEditReceive.SelectionStart = m_hexEditReceive.Text.Length
                        m_hexEditReceive.AppendText(DATA)
                        m_hexEditReceive.ScrollToCaret()
                        m_hexEditReceive.Refresh()
                        Try
                            With FormImposta_ED
                                ' During an ED dump, each chunk replaces the dialog text rather
                                ' than adding to it, so only the latest chunk is shown.
                                If Variabili.fg_dump_fromED = StatoDumpStrumento.RichiediDump Then
                                    .RichTextBox6B_1.Text = DATA
                                    .Refresh()
                                    ' ";E1;" anywhere in the chunk replaces the shown text with
                                    ' the localized end-of-download text (2129) and ends the dump.
                                    If DATA.Contains(";E1;") Then
                                        .RichTextBox6B_1.Text = Dizionario.StringaTesto(2129)
                                        Variabili.fg_dump_fromED = StatoDumpStrumento.EseguitoConErrore
                                        Variabili.fg_new_command = True
                                    End If
                                    ' Exit Select leaves the whole connection-type Select from
                                    ' inside the With and Try blocks. It skips the register,
                                    ' Modbus and AP routing and ElaboraDato for this chunk.
                                    Exit Select
                                End If
                            End With
                        Catch ex As Exception

                        End Try
                        ' The three dump requests share one state scheme: 1 means waiting, 3 is
                        ' set when "GRM;?" appears and 2 when ";;MRL;" appears. Both tests run on
                        ' each chunk, so a chunk with both markers ends at 2. Only the first flag
                        ' found at 1 is updated.
                        If Variabili.fg_req_AP_dump_ModRegistri = 1 Then
                            If DATA.Contains("GRM;?") Then
                                Variabili.fg_req_AP_dump_ModRegistri = 3
                            End If

                            If DATA.Contains(";;MRL;") Then
                                Variabili.fg_req_AP_dump_ModRegistri = 2
                            End If

                        Else
                            If Variabili.fg_req_APW_dump_ModRegistri = 1 Then
                                If DATA.Contains("GRM;?") Then
                                    Variabili.fg_req_APW_dump_ModRegistri = 3
                                End If

                                If DATA.Contains(";;MRL;") Then
                                    Variabili.fg_req_APW_dump_ModRegistri = 2
                                End If

                            Else
                                If Variabili.fg_dump_lista_Modbus = 1 Then
                                    If DATA.Contains("GRM;?") Then
                                        Variabili.fg_dump_lista_Modbus = 3
                                    End If

                                    If DATA.Contains(";;MRL;") Then
                                        Variabili.fg_dump_lista_Modbus = 2
                                    End If
                                Else
                                    'HD35
                                    With FormScaricoDati_AP

                                        ' An AP data download sends the chunk to the dialog and to
                                        ' StreamWrite_Download, then leaves the Select so the
                                        ' chunk is not also parsed by ElaboraDato.
                                        If Variabili.fg_dump_fromAP = StatoDumpStrumento.RichiediDump Then
                                            .RichTextBox8B_1.Text = DATA
                                            .Refresh()
                                            StreamWrite_Download.Write(DATA)

                                            ' ";E4;2" in a chunk moves the AP sub-dump state to 2.
                                            ' The write above has already stored that chunk.
                                            If DATA.Contains(";E4;2") Then
                                                Variabili.fg_SUB_dump_fromAP = 2
                                            End If


                                            DATA = ""
                                            Exit Select
                                        End If
                                    End With
                                    ' Only LF is required here, unlike the CRLF check on the HD208
                                    ' path.
                                    If m_hexEditReceive.Text.EndsWith(vbLf) Then
                                        ElaboraDato()
                                    End If
                                End If


                            End If
                        End If


                    End If

                End If
            ' TCP-server path. Nothing is read from a socket here: the method works on text
            ' already in m_hexEditReceive and on dato_ricevuto_tcpserver, which this method reads
            ' but never fills.
            Case "1"
                'elabora dato press tcp_server

                If m_hexEditReceive.Text = "test00011223344" Then
                    VerificaStrumento()
                    m_hexEditReceive.Text = ""
                End If

                ' As on the other paths, an ED dump and then an AP dump take priority. Each shows
                ' the latest server text and leaves the Select before ElaboraDato.
                With FormImposta_ED
                    If Variabili.fg_dump_fromED = StatoDumpStrumento.RichiediDump Then
                        .RichTextBox6B_1.Text = dato_ricevuto_tcpserver
                        .Refresh()
                        Exit Select
                    End If

                End With
                With FormScaricoDati_AP
                    If Variabili.fg_dump_fromAP = StatoDumpStrumento.RichiediDump Then
                        .RichTextBox8B_1.Text = dato_ricevuto_tcpserver
                        .Refresh()
                        Exit Select
                    End If
                End With

                ' Server data is always credited to instrument index 0.
                Variabili.matr = 0
                If m_hexEditReceive.Text.EndsWith(vbLf) Then
                    ElaboraDato()
                End If
            Case "2"
                ' The receive timeout is set on every poll. Receive is only called when Available
                ' is nonzero, so the call does not wait for data.
                Variabili.senderSock(0).ReceiveTimeout = 100000
                ' A dropped socket puts the UI back in the disconnected state: status text,
                ' settings controls, the connect check box and its label, and the connection
                ' flags. It then returns before any read is tried.
                If Not Variabili.senderSock(0).Connected Then
                    SetStatusText($"{Dizionario.StringaTesto(1771)}", -1)
                    EnableSettingsCtrls(True)
                    UpdateDeviceInformation()

                    CheckDlgButton(Variabili.IDC_CHECK_CONNECT, False)
                    SetDlgItemText(Variabili.IDC_CHECK_CONNECT, $"{Dizionario.StringaTesto(9)}")
                    Variabili.statoConnessione = StatoConnessione.Disconnesso
                    Variabili.fg_connect = True
                    StatoDellaConnessione()
                    ' fg_tcp_serial_connect = -1 and the cleared receive box leave no
                    ' half-received line to be processed on the next connection.
                    Variabili.fg_tcp_serial_connect = -1 : m_hexEditReceive.Text = ""
                    Variabili.fg_new_command = False
                    Variabili.fg_viewERR = False
                    Return
                End If
                Try
                    ' Available is used as a Boolean, so any nonzero byte count starts a read.
                    If Variabili.senderSock(0).Available Then
                        ' One Receive call takes at most 8192 bytes. Larger bursts are picked up
                        ' over later polls.
                        Dim bytesToSend(8191) As Byte
                        Dim bytesReceived As Integer = Variabili.senderSock(0).Receive(bytesToSend)
                        If bytesReceived > 0 Then
                            ' Bytes are decoded as ASCII, so any byte above 127 becomes a
                            ' replacement character in the text.
                            DATA = Encoding.ASCII.GetString(bytesToSend, 0, bytesReceived)
                            m_hexEditReceive.AppendText(DATA)
                            With FormImposta_ED
                                If Variabili.fg_dump_fromED = StatoDumpStrumento.RichiediDump Then
                                    .RichTextBox6B_1.Text = DATA
                                    .Refresh()
                                    If DATA.Contains(";E1;") Then
                                        .RichTextBox6B_1.Text = Dizionario.StringaTesto(2129)
                                        Variabili.fg_dump_fromED = StatoDumpStrumento.EseguitoConErrore
                                        Variabili.fg_new_command = True
                                    End If
                                    Exit Select
                                End If

                            End With

                            ' Same register and Modbus dump state handling as the CP2110 path,
                            ' applied to the socket chunk.
                            If Variabili.fg_req_AP_dump_ModRegistri = 1 Then

                                If DATA.Contains("GRM;?") Then
                                    Variabili.fg_req_AP_dump_ModRegistri = 3
                                End If

                                If DATA.Contains(";;MRL;") Then
                                    Variabili.fg_req_AP_dump_ModRegistri = 2
                                End If
                            Else
                                If Variabili.fg_req_APW_dump_ModRegistri = 1 Then

                                    If DATA.Contains("GRM;?") Then
                                        Variabili.fg_req_APW_dump_ModRegistri = 3
                                    End If

                                    If DATA.Contains(";;MRL;") Then
                                        Variabili.fg_req_APW_dump_ModRegistri = 2
                                    End If

                                Else
                                    If Variabili.fg_dump_lista_Modbus = 1 Then

                                        If DATA.Contains("GRM;?") Then
                                            Variabili.fg_dump_lista_Modbus = 3
                                        End If

                                        If DATA.Contains(";;MRL;") Then
                                            Variabili.fg_dump_lista_Modbus = 2
                                        End If

                                    Else
                                        'HD35
                                        With FormScaricoDati_AP

                                            If Variabili.fg_dump_fromAP = StatoDumpStrumento.RichiediDump Then
                                                .RichTextBox8B_1.Text = DATA
                                                .Refresh()
                                                StreamWrite_Download.Write(DATA)

                                                If DATA.Contains(";E4;2") Then
                                                    Variabili.fg_SUB_dump_fromAP = 2
                                                End If

                                                DATA = ""
                                                Exit Select
                                            End If
                                        End With

                                        ' The single-socket path always processes as instrument 0
                                        ' before handing a complete line to ElaboraDato.
                                        Variabili.matr = 0
                                        If m_hexEditReceive.Text.EndsWith(vbLf) Then
                                            ElaboraDato()

                                        End If
                                    End If

                                End If
                            End If
                        End If
                    End If
                Catch ex As Exception
                    ' Socket and UI errors are written to debug output only, and polling goes on.
                    System.Diagnostics.Debug.Print(ex.ToString())
                End Try

            ' Multi-socket path. Each index of TcpMultiAddress is polled through the socket at the
            ' same index in senderSock, so senderSock must have at least that many entries.
            Case "4"

                For i = 0 To Variabili.TcpMultiAddress.Length - 1
                    Variabili.senderSock(i).ReceiveTimeout = 100000

                    ' Sockets that are not connected are skipped without changing the UI, unlike
                    ' the disconnect handling on the single-socket path.
                    If Variabili.senderSock(i).Connected Then
                        Try
                            If Variabili.senderSock(i).Available Then
                                Dim bytesToSend(8191) As Byte
                                Dim bytesReceived As Integer = Variabili.senderSock(i).Receive(bytesToSend)
                                If bytesReceived > 0 Then
                                    DATA = Encoding.ASCII.GetString(bytesToSend, 0, bytesReceived)
                                    m_hexEditReceive.AppendText(DATA)
                                    ' matr is set to the socket index before routing, so later
                                    ' processing and menu logic read that instrument's Info_AP
                                    ' entry.
                                    Variabili.matr = i
                                    With FormImposta_ED
                                        If Variabili.fg_dump_fromED = StatoDumpStrumento.RichiediDump Then
                                            .RichTextBox6B_1.Text = DATA
                                            .Refresh()
                                            If DATA.Contains(";E1;") Then
                                                .RichTextBox6B_1.Text = Dizionario.StringaTesto(2129)
                                                Variabili.fg_dump_fromED = StatoDumpStrumento.EseguitoConErrore
                                                Variabili.fg_new_command = True
                                            End If
                                            ' Continue For plays the part Exit Select plays
                                            ' elsewhere: it skips further routing for this socket
                                            ' and moves on to the next one.
                                            Continue For
                                        End If
                                    End With
                                    If Variabili.fg_req_AP_dump_ModRegistri = 1 Then

                                        If DATA.Contains("GRM;?") Then
                                            Variabili.fg_req_AP_dump_ModRegistri = 3
                                        End If

                                        If DATA.Contains(";;MRL;") Then
                                            Variabili.fg_req_AP_dump_ModRegistri = 2
                                        End If

                                    Else
                                        If Variabili.fg_req_APW_dump_ModRegistri = 1 Then

                                            If DATA.Contains("GRM;?") Then
                                                Variabili.fg_req_APW_dump_ModRegistri = 3
                                            End If

                                            If DATA.Contains(";;MRL;") Then
                                                Variabili.fg_req_APW_dump_ModRegistri = 2
                                            End If

                                        Else
                                            If Variabili.fg_dump_lista_Modbus = 1 Then

                                                If DATA.Contains("GRM;?") Then
                                                    Variabili.fg_dump_lista_Modbus = 3
                                                End If

                                                If DATA.Contains(";;MRL;") Then
                                                    Variabili.fg_dump_lista_Modbus = 2
                                                End If

                                            Else

                                                With FormScaricoDati_AP

                                                    If Variabili.fg_dump_fromAP = StatoDumpStrumento.RichiediDump Then
                                                        .RichTextBox8B_1.Text = DATA
                                                        .Refresh()
                                                        StreamWrite_Download.Write(DATA)

                                                        If DATA.Contains(";E4;2") Then
                                                            Variabili.fg_SUB_dump_fromAP = 2
                                                        End If


                                                        DATA = ""
                                                        ' The download chunk has been written, so the loop
                                                        ' moves on to the next socket without calling
                                                        ' ElaboraDato.
                                                        Continue For
                                                    End If
                                                End With

                                                Variabili.matr = i
                                                If m_hexEditReceive.Text.EndsWith(vbLf) Then
                                                    ElaboraDato()
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If

                        Catch ex As Exception
                            ' Each socket has its own Try, so an error on one socket does not stop
                            ' the others from being polled in the same pass.
                            System.Diagnostics.Debug.Print(ex.ToString())
                        End Try

                    End If
                Next
        End Select
    End Sub


#Region "durata procedure"

    ''' <summary>
    ''' Turns a packed YYMMDDhhmmss string plus a fraction field into an OLE Automation date number
    ''' as text, always using "." as the decimal separator.
    ''' </summary>
    Private Function Converti_Data_Ora_Fract(dataOra As String, fract As String) As String

        dataOra = dataOra.Trim()

        ' The two-digit year is prefixed with "20", so years 00 to 99 map to 2000 to 2099. Each
        ' field must be numeric or CInt throws, and strings shorter than 12 characters after Trim
        ' make Substring throw.
        Dim year = "20" & String.Format("{0:00}", CInt(dataOra.Substring(0, 2)))
        Dim mounth = String.Format("{0:00}", CInt(dataOra.Substring(2, 2)))
        Dim day = String.Format("{0:00}", CInt(dataOra.Substring(4, 2)))
        Dim hour = String.Format("{0:00}", CInt(dataOra.Substring(6, 2)))
        Dim min = String.Format("{0:00}", CInt(dataOra.Substring(8, 2)))
        Dim sec = String.Format("{0:00}", CInt(dataOra.Substring(10, 2)))

        ' The formatted strings are converted implicitly to the Integer arguments of the DateTime
        ' constructor. ToOADate gives days since the OLE epoch, with the time of day as a
        ' fraction.
        Dim data_ora_ole_automation = New DateTime(year, mounth, day, hour, min, sec).ToOADate()
        Dim fract_val As Double = 0.0
        ' The fraction is in ten-thousandths of a second. For example, fract "5000" adds 5000 /
        ' 864000000 ≈ 5.787e-6 of a day, which is 0.5 s. A fract that does not parse leaves the
        ' value at whole seconds.
        If (Double.TryParse(fract, fract_val)) Then
            data_ora_ole_automation += fract_val / (24.0 * 60.0 * 60.0 * 10000.0)
        End If

        ' ToString uses the current culture, which can produce a comma. The Replace below rewrites
        ' SeparatoreDecimale as "." so the text reads the same everywhere.
        dataOra = data_ora_ole_automation.ToString

        If (Variabili.SeparatoreDecimale <> ".") Then
            dataOra = dataOra.Replace(Variabili.SeparatoreDecimale, ".")
        End If

        Return dataOra

    End Function
#End Region

#Region "Administration"
    ''' <summary>
    ''' Extracts a cabinet file into the Temp folder under DirectoryIni through CabLib. Extraction
    ''' errors are not handled here and reach the caller.
    ''' </summary>
    Private Sub Extraction_MSCF(path_ini As String)
        Dim cab As New CabLib.Extract()
        cab.ExtractFile(path_ini, Variabili.DirectoryIni & "Temp")
        Dim directory As String = Variabili.DirectoryIni & "Temp"

    End Sub
#End Region

#Region "Tag enable/disable"
    ''' <summary>
    ''' Enables the menu items for a connected instrument. Configuration and user code stay disabled
    ''' while log_act is set. Other items follow the instrument environment through
    ''' AbilitaTasti_Ambiente.
    ''' </summary>
    Private Sub ConfiguraTasti_Enable()
        If Variabili.stato.log_act = True Then
            Strip_Config.Enabled = False
            UsercodeToolStripMenuItem.Enabled = False
        Else
            Strip_Config.Enabled = True
            UsercodeToolStripMenuItem.Enabled = True
        End If

        MonitorToolStripMenuItem1.Enabled = True
        StartmonitorToolStripMenuItem.Enabled = True
        ScaricodatiToolStripMenuItem.Enabled = True
        StartdumpToolStripMenuItem.Enabled = True
        SetupToolStripMenuItem.Enabled = True
        SetupmonitorToolStripMenuItem1.Enabled = True
        ScaricodatiAPToolStripMenuItem.Enabled = True
        ToolStripMenuItem10.Enabled = True
        AbilitaTasti_Ambiente()
        AttivazioneprodottiToolStripMenuItem.Enabled = True
        ' Marks the instrument as connected for the rest of the program. ConfiguraTasti_Disable
        ' clears the same flag.
        Variabili.fg_StrumentoConnesso = True

    End Sub
    ''' <summary>
    ''' Enables the network, FTP, clock, logging and model-specific menus based on the Info_AP entry
    ''' at index Variabili.matr. This relies on matr having been set for the current instrument.
    ''' </summary>
    Private Sub AbilitaTasti_Ambiente()

        ' GSM and APW items start disabled, so they stay off for any environment other than "2" or
        ' "3".
        SetupGSMToolStripMenuItem.Enabled = False : SetupGSMToolStripMenuItem1.Enabled = False
        SetupAPWToolStripMenuItem.Enabled = False : SetupAPWToolStripMenuItem1.Enabled = False


        Dim abilita = False


        ' Only environments "2" and "3" turn on the shared network, FTP, clock and logging items.
        ' For any other value abilita stays False.
        If Variabili.Info_AP(Variabili.matr).Environment = "2" Or Variabili.Info_AP(Variabili.matr).Environment = "3" Then
            abilita = True

            ' GSM setup is enabled only for the listed GSM model codes, compared exactly.
            If Variabili.Info_AP(Variabili.matr).InstrModel = "HD35APG" Or
                   Variabili.Info_AP(Variabili.matr).InstrModel = "HD35AP3G" Or
                   Variabili.Info_AP(Variabili.matr).InstrModel = "HD35AP4G" Or
                   Variabili.Info_AP(Variabili.matr).InstrModel = "HD35APGS" Or
                   Variabili.Info_AP(Variabili.matr).InstrModel = "HD35AP3GS" Or
                   Variabili.Info_AP(Variabili.matr).InstrModel = "HD35AP4GS" Then
                SetupGSMToolStripMenuItem.Enabled = True : SetupGSMToolStripMenuItem1.Enabled = True
            Else
                SetupGSMToolStripMenuItem.Enabled = False : SetupGSMToolStripMenuItem1.Enabled = False
            End If

            ' APW setup is shared by the HD35APW and HD35APR models.
            If Variabili.Info_AP(Variabili.matr).InstrModel = "HD35APW" Or
                    Variabili.Info_AP(Variabili.matr).InstrModel = "HD35APR" Then
                SetupAPWToolStripMenuItem.Enabled = True : SetupAPWToolStripMenuItem1.Enabled = True
            Else
                SetupAPWToolStripMenuItem.Enabled = False : SetupAPWToolStripMenuItem1.Enabled = False
            End If

        End If

        ' These assignments come after the model checks and apply abilita to every shared item in
        ' one place.
        Strip_Net.Enabled = abilita
        ReteToolStripMenuItem.Enabled = abilita
        Strip_FTP.Enabled = abilita
        SetupFTPToolStripMenuItem1.Enabled = abilita
        FtpserverToolStripMenuItem.Enabled = abilita
        FtpserverToolStripMenuItem1.Enabled = abilita
        HIDterminalToolStripMenuItem.Enabled = abilita
        ToolStripMenuItem7.Enabled = abilita

        SetupclockToolStripMenuItem.Enabled = abilita
        SetupclockToolStripMenuItem1.Enabled = abilita

        SetuploggingToolStripMenuItem.Enabled = abilita
        SetupLoggingToolStripMenuItem1.Enabled = abilita

        ' MacAddress "0" overrides abilita for the network and logging items. This runs after they
        ' were set above, so the order matters.
        If Variabili.Info_AP(Variabili.matr).MacAddress = "0" Then
            Strip_Net.Enabled = False
            ReteToolStripMenuItem.Enabled = False
            SetuploggingToolStripMenuItem.Enabled = False
            SetupLoggingToolStripMenuItem1.Enabled = False
        End If


        ' The LORA item depends only on fg_LORA_device_presente, not on the environment.
        If Variabili.fg_LORA_device_presente Then
            SetupLORAToolStripMenuItem.Enabled = True
        Else
            SetupLORAToolStripMenuItem.Enabled = False
        End If

        ' Abilitazioni_cfr runs last, so any state it sets is applied after the environment rules.
        Abilitazioni_cfr()
    End Sub

    ''' <summary>
    ''' Disables the instrument menus and clears fg_StrumentoConnesso. The GSM, APW, FTP and LORA
    ''' items are left as they are.
    ''' </summary>
    Private Sub ConfiguraTasti_Disable()
        Strip_Config.Enabled = False
        UsercodeToolStripMenuItem.Enabled = False
        MonitorToolStripMenuItem1.Enabled = False
        StartmonitorToolStripMenuItem.Enabled = False
        ScaricodatiToolStripMenuItem.Enabled = False
        StartdumpToolStripMenuItem.Enabled = False
        SetupToolStripMenuItem.Enabled = False
        SetupmonitorToolStripMenuItem1.Enabled = False
        ScaricodatiAPToolStripMenuItem.Enabled = False
        ToolStripMenuItem10.Enabled = False
        Strip_Net.Enabled = False : ReteToolStripMenuItem.Enabled = False

        AttivazioneprodottiToolStripMenuItem.Enabled = False
        Variabili.fg_StrumentoConnesso = False
    End Sub

    ''' <summary>
    ''' Sets menu and toolbar states for a connection state. Connesso keeps only refresh, help and
    ''' exit active. -1 and Disconnesso also allow connecting. StopScaricoDati turns the instrument
    ''' menus back on.
    ''' </summary>
    Private Sub enableTasti(ByVal stato As Integer)
        Select Case stato
            Case StatoConnessione.Connesso
                Strip_Connet.Enabled = False : ConnectToolStripMenuItem.Enabled = False
                MonitorToolStripMenuItem1.Enabled = False
                StartmonitorToolStripMenuItem.Enabled = False
                ScaricodatiToolStripMenuItem.Enabled = False
                StartdumpToolStripMenuItem.Enabled = False
                Strip_Config.Enabled = False : UsercodeToolStripMenuItem.Enabled = False
                Stri_Refresh.Enabled = True
                Strip_Help.Enabled = True
                Strip_Exit.Enabled = True
                SetupToolStripMenuItem.Enabled = False
                SetupmonitorToolStripMenuItem1.Enabled = False
                ScaricodatiAPToolStripMenuItem.Enabled = False
                ToolStripMenuItem10.Enabled = False
                Strip_Net.Enabled = False : ReteToolStripMenuItem.Enabled = False
                AttivazioneprodottiToolStripMenuItem.Enabled = False
                SetupGSMToolStripMenuItem.Enabled = False : SetupGSMToolStripMenuItem1.Enabled = False
                SetupAPWToolStripMenuItem.Enabled = False : SetupAPWToolStripMenuItem1.Enabled = False

                ' For connection type "3", ft = False switches off the FTP, download, AP-config
                ' and alarm items, and the dump items get the label from text 3557. The same block
                ' repeats in each case.
                Dim ft As Boolean = False

                If Variabili.TipoConnessione = "3" Then
                    Strip_Dumpdati.Text = $"{Dizionario.StringaTesto(3557)}" : Strip_Dumpdati.ToolTipText = $"{Dizionario.StringaTesto(3557)}"
                    DumpdatiToolStripMenuItem.Text = $"{Dizionario.StringaTesto(3557)}" : DumpdatiToolStripMenuItem.ToolTipText = $"{Dizionario.StringaTesto(3557)}"

                    Strip_FTP.Enabled = ft : SetupFTPToolStripMenuItem1.Enabled = ft
                    ScaricodatiToolStripMenuItem.Enabled = ft : StartdumpToolStripMenuItem.Enabled = ft
                    SetupscaricodatiToolStripMenuItem.Enabled = ft : SetupdumpToolStripMenuItem.Enabled = ft
                    ConfigAPToolStripMenuItem.Enabled = ft : SetupAlarmToolStripMenuItem.Enabled = ft
                    ToolStripMenuItem9.Enabled = ft : SetupAlarmToolStripMenuItem1.Enabled = ft
                End If
            ' -1 is handled the same as Disconnesso.
            Case -1, StatoConnessione.Disconnesso
                Strip_Connet.Enabled = True : ConnectToolStripMenuItem.Enabled = True
                MonitorToolStripMenuItem1.Enabled = False
                StartmonitorToolStripMenuItem.Enabled = False
                ScaricodatiToolStripMenuItem.Enabled = False
                StartdumpToolStripMenuItem.Enabled = False
                Strip_Config.Enabled = False : UsercodeToolStripMenuItem.Enabled = False
                Stri_Refresh.Enabled = True
                Strip_Help.Enabled = True
                Strip_Exit.Enabled = True
                ScaricodatiAPToolStripMenuItem.Enabled = False
                ToolStripMenuItem10.Enabled = False
                SetupToolStripMenuItem.Enabled = False
                SetupmonitorToolStripMenuItem1.Enabled = False
                Strip_Net.Enabled = False : ReteToolStripMenuItem.Enabled = False
                AttivazioneprodottiToolStripMenuItem.Enabled = False
                SetupGSMToolStripMenuItem.Enabled = False : SetupGSMToolStripMenuItem1.Enabled = False
                SetupAPWToolStripMenuItem.Enabled = False : SetupAPWToolStripMenuItem1.Enabled = False
                Dim ft As Boolean = False
                If Variabili.TipoConnessione = "3" Then
                    Strip_Dumpdati.Text = $"{Dizionario.StringaTesto(3557)}" : Strip_Dumpdati.ToolTipText = $"{Dizionario.StringaTesto(3557)}"
                    DumpdatiToolStripMenuItem.Text = $"{Dizionario.StringaTesto(3557)}" : DumpdatiToolStripMenuItem.ToolTipText = $"{Dizionario.StringaTesto(3557)}"

                    Strip_FTP.Enabled = ft : SetupFTPToolStripMenuItem1.Enabled = ft
                    ScaricodatiToolStripMenuItem.Enabled = ft : StartdumpToolStripMenuItem.Enabled = ft
                    SetupscaricodatiToolStripMenuItem.Enabled = ft : SetupdumpToolStripMenuItem.Enabled = ft
                    ConfigAPToolStripMenuItem.Enabled = ft : SetupAlarmToolStripMenuItem.Enabled = ft
                    ToolStripMenuItem9.Enabled = ft : SetupAlarmToolStripMenuItem1.Enabled = ft
                End If

                ' Under CFR21 part 11, no key disables connect, view and FTP. With a key, those
                ' items are enabled only for a non-provisional user.
                If Variabili.fg_CFR21_part11 Then
                    If Variabili.fg_kwkey_cfr = False Then
                        Strip_Connet.Enabled = False : ConnectToolStripMenuItem.Enabled = False
                        Strip_View.Enabled = False : ViewToolStripMenuItem.Enabled = False
                        Strip_FTP.Enabled = False : SetupFTPToolStripMenuItem1.Enabled = False
                    Else
                        Strip_Connet.Enabled = Not (Variabili.fg_utente_provvisorio) : ConnectToolStripMenuItem.Enabled = Not (Variabili.fg_utente_provvisorio)
                        Strip_View.Enabled = Not (Variabili.fg_utente_provvisorio) : ViewToolStripMenuItem.Enabled = Not (Variabili.fg_utente_provvisorio)
                        Strip_FTP.Enabled = Not (Variabili.fg_utente_provvisorio) : SetupFTPToolStripMenuItem1.Enabled = Not (Variabili.fg_utente_provvisorio)
                    End If
                End If
            ' Turns the instrument menus back on after a download stops, including the two HD208
            ' dump items.
            Case StatoConnessione.StopScaricoDati
                Strip_Connet.Enabled = True : ConnectToolStripMenuItem.Enabled = True
                MonitorToolStripMenuItem1.Enabled = True
                StartmonitorToolStripMenuItem.Enabled = True
                ScaricodatiToolStripMenuItem.Enabled = True
                StartdumpToolStripMenuItem.Enabled = True
                Strip_Config.Enabled = True : UsercodeToolStripMenuItem.Enabled = True
                Stri_Refresh.Enabled = True
                Strip_Help.Enabled = True
                Strip_Exit.Enabled = True
                ScaricodatiAPToolStripMenuItem.Enabled = True
                ToolStripMenuItem10.Enabled = True
                Dumpdati_HD208.Enabled = True
                Dumpdati_HD208ToolStripMenuItem.Enabled = True
                SetupToolStripMenuItem.Enabled = True
                SetupmonitorToolStripMenuItem1.Enabled = True
                AttivazioneprodottiToolStripMenuItem.Enabled = True
                ' AbilitaTasti_Ambiente runs before the type "3" block, so for that type the
                ' block's ft = False disables items the environment step may have enabled.
                AbilitaTasti_Ambiente()
                Dim ft As Boolean = False
                If Variabili.TipoConnessione = "3" Then
                    Strip_Dumpdati.Text = $"{Dizionario.StringaTesto(3557)}" : Strip_Dumpdati.ToolTipText = $"{Dizionario.StringaTesto(3557)}"
                    DumpdatiToolStripMenuItem.Text = $"{Dizionario.StringaTesto(3557)}" : DumpdatiToolStripMenuItem.ToolTipText = $"{Dizionario.StringaTesto(3557)}"

                    Strip_FTP.Enabled = ft : SetupFTPToolStripMenuItem1.Enabled = ft
                    ScaricodatiToolStripMenuItem.Enabled = ft : StartdumpToolStripMenuItem.Enabled = ft
                    SetupscaricodatiToolStripMenuItem.Enabled = ft : SetupdumpToolStripMenuItem.Enabled = ft
                    ConfigAPToolStripMenuItem.Enabled = ft : SetupAlarmToolStripMenuItem.Enabled = ft
                    ToolStripMenuItem9.Enabled = ft : SetupAlarmToolStripMenuItem1.Enabled = ft
                End If

        End Select
    End Sub
#End Region

#Region "timer"
    ''' <summary>
    ''' Timer1 ticks every 100 ms. Setting Enabled and calling Start both switch the timer on.
    ''' </summary>
    Private Sub StartTimer1()
        Timer1.Interval = 100
        Timer1.Enabled = True
        Timer1.Start()
    End Sub
    ''' <summary>
    ''' Timer4 ticks every 500 ms.
    ''' </summary>
    Private Sub StartTimer4()
        Timer4.Interval = 500
        Timer4.Enabled = True
        Timer4.Start()
    End Sub
    Private Sub StartTimer3()
        Timer3.Interval = 500
        Timer3.Enabled = True
        Timer3.Start()
    End Sub
    ''' <summary>
    ''' Only Enabled is cleared. Resetting the interval to 500 ms keeps it matching StartTimer3.
    ''' </summary>
    Private Sub StopTimer3()
        Timer3.Interval = 500
        Timer3.Enabled = False


    End Sub
#End Region

#Region "Number e decimal"
    ''' <summary>
    ''' True when every character is a digit and at least one digit is non-zero. For example, "007"
    ''' is true, while "000" and "" are false.
    ''' </summary>
    Public Function IsNaturalNumber(ByVal strNumber As String) As Boolean
        Dim objNotNaturalPattern As Regex = New Regex("[^0-9]")
        Dim objNaturalPattern As Regex = New Regex("0*[1-9][0-9]*")
        Return Not objNotNaturalPattern.IsMatch(strNumber) AndAlso objNaturalPattern.IsMatch(strNumber)
    End Function

    ''' <summary>
    ''' Only rejects non-digit characters, so "" and "000" both return true.
    ''' </summary>
    Public Function IsWholeNumber(ByVal strNumber As String) As Boolean
        Dim objNotWholePattern As Regex = New Regex("[^0-9]")
        Return Not objNotWholePattern.IsMatch(strNumber)
    End Function

    ''' <summary>
    ''' Allows an optional leading minus followed by one or more digits. For example, "-12" is true,
    ''' while "1-2", "-" and "" are false.
    ''' </summary>
    Public Function IsInteger(ByVal strNumber As String) As Boolean
        Dim objNotIntPattern As Regex = New Regex("[^0-9-]")
        Dim objIntPattern As Regex = New Regex("^-[0-9]+$|^[0-9]+$")
        Return Not objNotIntPattern.IsMatch(strNumber) AndAlso objIntPattern.IsMatch(strNumber)
    End Function

    ''' <summary>
    ''' Allows digits with at most one dot and requires a digit at the end. For example, ".5" and
    ''' "0" are true, while "5." and "1.2.3" are false.
    ''' </summary>
    Public Function IsPositiveNumber(ByVal strNumber As String) As Boolean
        Dim objNotPositivePattern As Regex = New Regex("[^0-9.]")
        Dim objNotNumberPattern As Regex = New Regex("^[.][0-9]+$|[0-9]*[.]*[0-9]+$")
        Dim objTwoDotPattern As Regex = New Regex("[0-9]*[.][0-9]*[.][0-9]*")
        Return Not objNotPositivePattern.IsMatch(strNumber) AndAlso objNotNumberPattern.IsMatch(strNumber) AndAlso Not objTwoDotPattern.IsMatch(strNumber)
    End Function

    ''' <summary>
    ''' Allows only digits, dots and minus signs, rejects two dots or two minus signs, and needs the
    ''' whole string to match one of the two anchored patterns. For example, "-1.5" is true, while
    ''' "1-2" matches neither pattern and returns false.
    ''' </summary>
    Public Function IsNumber(ByVal strNumber As String) As Boolean
        Dim objNotNumberPattern As Regex = New Regex("[^0-9.-]")
        Dim objTwoDotPattern As Regex = New Regex("[0-9]*[.][0-9]*[.][0-9]*")
        Dim objTwoMinusPattern As Regex = New Regex("[0-9]*[-][0-9]*[-][0-9]*")
        Dim strValidRealPattern As String = "^([-]|[.]|[-.]|[0-9])[0-9]*[.]*[0-9]+$"
        Dim strValidIntegerPattern As String = "^([-]|[0-9])[0-9]*$"
        Dim objNumberPattern As Regex = New Regex("(" & strValidRealPattern & ")|(" & strValidIntegerPattern & ")")
        Return Not objNotNumberPattern.IsMatch(strNumber) AndAlso Not objTwoDotPattern.IsMatch(strNumber) AndAlso Not objTwoMinusPattern.IsMatch(strNumber) AndAlso objNumberPattern.IsMatch(strNumber)
    End Function
#End Region


End Class
