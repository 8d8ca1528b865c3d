' Implements XMODEM file transfer with 128-byte blocks and a one-byte additive checksum, working
' only through Inbyte, Outbyte and flushinput, together with the form's log, connection-status and
' TCP handlers. xmodemReceive appends accepted blocks to a destination file, and check validates
' each block. xmodemTransmit sends the bytes from fileByteReader, up to lunghezza_fileReader.
' trasmetti wraps the send: it widens the CP2110 timeouts, maps the result code to a message box
' and restores the timeouts. The Timer2 and Timer3 ticks poll connection flags set by the connect
' handlers, and they poll the client socket for incoming text.
Imports System.IO
Imports System.IO.Ports
Imports System.Net.Sockets
Imports System.Threading


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "TCP"
    'server
#End Region

#Region "XFER"

#Region "XMODEM"

#Region "RX X-MODEM"

    ''' <summary>
    ''' Receives blocks until the sender sends byte 4 and returns the number of data bytes written,
    ''' which is always a multiple of 128. It returns -1 when two CAN bytes arrive in a row, -2 when
    ''' no block starts, and -3 when too many repeated blocks arrive. The file is opened in Append
    ''' mode, so an existing destination keeps its old content and the new data goes after it.
    ''' </summary>
    Private Function xmodemReceive(ByVal dest As String) As Long
        Dim cfirst As Integer, blockno As Integer, c As Integer, i As Long

        Dim retry As Integer
        Dim b As Byte
        Dim bufsz As Integer, crc As UShort
        Dim st As Byte, packetno As Byte, xbuff() As Byte
        Dim errors As Integer, filesize As Long
        Dim cntStep As Integer
        Dim fichier_da_scrivere_locale As FileStream
        Dim buff As Byte()
        Dim cc As Byte
        Dim ln As Integer
        Dim err_num As Integer
        Dim arg As Long
        Dim As_Integer As Integer

        err_num = 0
        filesize = lunghezza_fileReader

        ln = 0
        'creo e apro un FileStream (destinazione)

        fichier_da_scrivere_locale = New FileStream(dest, FileMode.Append)

        ' buff holds the 128 data bytes to write. xbuff holds one block after its leading 1 has
        ' already been read: block number, its complement, 128 data bytes and the checksum, so 131
        ' bytes.
        ReDim buff(127)
        ReDim xbuff(130)

        For cntStep = 0 To xbuff.Length - 1
            xbuff(cntStep) = 0
        Next

        ' With cfirst at Integer.MaxValue, cfirst - i stays above 128 for any realistic file size.
        ' Every new block is therefore written in full, including the 1A padding of the last
        ' block.
        cfirst = Integer.MaxValue
        blockno = 0
        i = 0
        ' While cc is nonzero, each read is preceded by a 21 that asks the sender to start. The
        ' starting value gives one extra round of polling before giving up.
        cc = 67    'inizio 

        ' cntStep is the budget of consecutive repeated blocks allowed before the transfer is
        ' cancelled.
        cntStep = 100

        packetno = 1
        i = 0
        Do

            retry = 0

            ' Up to 16 reads (retry 0 to 15) are made while waiting for a block header, an end
            ' byte or a cancel.
            Do
                ' After the first block, cc is 0, so later reads only wait. The reply to each
                ' block is sent at the bottom of the outer loop instead.
                If (cc > 0) Then
                    Variabili.xbuff(0) = 21
                    Outbyte(Variabili.xbuff, 0, 1)
                End If
                b = Inbyte()
                Select Case b
                    Case 1
                        bufsz = 128
                        GoTo haveSOH
                    ' Byte 4 ends the transfer. It is answered with 6, the file is closed, and the
                    ' running byte count is returned.
                    Case 4
                        flushinput()
                        Variabili.xbuff(0) = 6
                        Outbyte(Variabili.xbuff, 0, 1)
                        fichier_da_scrivere_locale.Close()
                        Return i

                    ' A single CAN followed by any other byte falls through and just counts as a
                    ' failed retry.
                    Case CAN
                        b = Inbyte()
                        If (b = CAN) Then
                            flushinput()
                            Variabili.xbuff(0) = 6
                            Outbyte(Variabili.xbuff, 0, 1)
                            fichier_da_scrivere_locale.Close()

                            Return -1
                        End If
                End Select
                retry = retry + 1
            Loop While retry <= 15


            ' If the first 16 polls get no block, cc switches to 21 and Continue Do restarts the
            ' outer loop with retry reset to 0. That allows up to 32 polls in all before three
            ' CANs are sent and -2 is returned.
            If (cc = 67) Then
                cc = 21
                Continue Do
            End If

            flushinput()
            Variabili.xbuff(0) = CAN
            Variabili.xbuff(1) = CAN
            Variabili.xbuff(2) = CAN
            Outbyte(Variabili.xbuff, 0, 3)
            fichier_da_scrivere_locale.Close()

            Return -2

haveSOH:
            cc = 0
            ' Reads exactly bufsz + 3 = 131 bytes. A short or stalled line is left to whatever
            ' Inbyte returns on timeout.
            For blockno = 0 To bufsz + 3 - 1
                b = Inbyte()
                xbuff(blockno) = b
            Next
            ' A block passes when its second byte is 255 minus its number, its number is the
            ' expected one or the one before, and the checksum matches. Example: while packetno is
            ' 5, a block numbered 4 with complement 251 is accepted as a resend, acknowledged
            ' again and not written.
            If ((xbuff(0) = (255 - xbuff(1))) And ((xbuff(0) = packetno) Or (xbuff(0) = (packetno - 1))) And check(xbuff, bufsz) = True) Then
                If (xbuff(0) = packetno) Then
                    'se posso devo scrivere la destinazione
                    c = CInt((cfirst - i))
                    ' c is limited to one block and decides how much i grows. The write itself
                    ' always covers all 128 bytes of buff.
                    If (c > bufsz) Then c = bufsz
                    If (c > 0) Then
                        For j As Integer = 0 To c - 1
                            buff(j) = xbuff(2 + j)
                        Next
                        fichier_da_scrivere_locale.Write(buff, 0, buff.Length)
                        i = i + c
                        ' err_num counts written blocks. ln adds 132 per new block for the status
                        ' text, so after three blocks the label shows 396 bytes.
                        err_num = err_num + 1
                        ln = ln + 132
                        ToolStripStatusLabel4.Text = "Rx : " + ln.ToString + " bytes"
                        statusBar.Refresh()

                    End If
                    ' The increment is done in an Integer and masked with FF, so block 255 is
                    ' followed by 0 without overflowing the Byte.
                    As_Integer = 0
                    As_Integer = packetno
                    As_Integer += 1
                    As_Integer = As_Integer And &HFF
                    packetno = CByte(As_Integer)

                    ' It is set to 101 so that the decrement just below leaves a fresh budget of
                    ' 100.
                    cntStep = 101
                End If

                ' Only repeated blocks drain the budget, because a new block resets it. After 100
                ' repeats in a row, the count reaches 0 and the transfer is cancelled with -3.
                ' Blocks that fail the checks do not touch it.
                cntStep = cntStep - 1
                If (cntStep <= 0) Then
                    flushinput()
                    Variabili.xbuff(0) = CAN
                    Variabili.xbuff(1) = CAN
                    Variabili.xbuff(2) = CAN
                    Outbyte(Variabili.xbuff, 0, 3)
                    fichier_da_scrivere_locale.Close()
                    Return -3
                Else
                    ' Byte 6 acknowledges both new and repeated blocks, so the sender moves on
                    ' after a lost acknowledgement.
                    Variabili.xbuff(0) = 6
                    Outbyte(Variabili.xbuff, 0, 1)
                End If
            Else
                ' Pending input is discarded before the 21, so the resend starts from a clean
                ' line.
                flushinput()
                Variabili.xbuff(0) = 21
                Outbyte(Variabili.xbuff, 0, 1)

            End If
        Loop
    End Function

    ''' <summary>
    ''' Adds the 128 data bytes at positions 2 to 129 modulo 256 and compares the sum with position
    ''' 130. These positions match the block layout that xmodemReceive reads.
    ''' </summary>
    Private Function check(ByVal buf As Byte(), ByVal sz As Integer) As Boolean
        Dim i As Integer
        Dim cks As Byte
        Dim As_Integer As Integer

        Dim ii As Integer = 0
        cks = 0
        As_Integer = 0
        ' Example: a block of 128 bytes of 1A sums to 3328, which is 0 modulo 256. The checksum
        ' byte must then be 0.
        For i = 2 To 129
            As_Integer = As_Integer + buf(i)
            As_Integer = As_Integer And &HFF
        Next i
        cks = CByte(As_Integer)
        If ((cks = buf(130))) Then
            Return True
        Else
            Return False
        End If
    End Function

#End Region  'RX X-MODEM
#Region "TX X-MODEM"

    ''' <summary>
    ''' Sends the file block by block and returns sentbytes, a multiple of 128, once the end byte 4
    ''' is acknowledged. Negative codes report failures: -1 for a remote cancel, -2 when the
    ''' receiver never asks to start, -4 when a block gets no acknowledgement, and -5 when the end
    ''' byte gets no acknowledgement. The unqualified xbuff buffer is rebuilt for every block.
    ''' </summary>
    Public Function xmodemTransmit() As Integer
        Dim st As Integer
        Dim c As Integer
        Dim retry, retrans As Integer
        Dim err_num As Integer
        Dim packetno As Byte
        Dim attempts As Integer
        Dim checksum As Integer
        Dim bufsz As Integer
        Dim last_tx_dim As Integer
        Dim sentbytes As Integer

        Dim filesize As Long, res As Integer


        Dim sent_global As Long
        Dim ln As Integer

        filesize = lunghezza_fileReader

        sent_global = 0

        ln = 0

        st = -1
        err_num = 0
        sentbytes = 0
        retry = 1

        packetno = 1

        attempts = 0
        ' Waits up to 16 polls, each 500 ms apart, for the receiver's 21. Any other byte, or no
        ' reply, just uses up an attempt.
        Do

            Thread.Sleep(500)
            'attende la lettura della seriale
            c = Inbyte()
            Select Case c
                Case 21
                    st = 0
                    GoTo xmit
                ' A cancel needs two CAN bytes. The second one is read after a further 500 ms.
                Case CAN
                    Thread.Sleep(500)
                    c = Inbyte()
                    If (c = CAN) Then
                        flushinput()
                        xbuff(0) = 6
                        Outbyte(xbuff, 0, 3)
                        Return -1
                    End If

            End Select
            attempts = attempts + 1

        Loop While attempts <= 15
        ' No start request arrived, so three CANs are sent and -2 is returned.
        flushinput()
        xbuff(0) = CAN
        xbuff(1) = CAN
        xbuff(2) = CAN
        Outbyte(xbuff, 0, 3)
        Debug.Print("TX CAN sync error  : " + xbuff(0).ToString("X"))
        Debug.Print("TX CAN sync error  : " + xbuff(1).ToString("X"))
        Debug.Print("TX CAN sync error  : " + xbuff(2).ToString("X"))
        Return -2

' Every acknowledged block jumps back here to build the next one.
xmit: 'send a block

        Do

#Disable Warning BC42016 ' Conversione implicita da "'Integer'" a "'Byte'".
            ' Packet layout is 132 bytes: 1, block number, its complement, 128 data bytes at 3 to
            ' 130, and the checksum at 131.
            bufsz = 128

            ' ogni pacchetto inizia con SOH e nr del pacchetto        
            xbuff(0) = 1
            xbuff(1) = packetno
            xbuff(2) = 255 - packetno
            ' c is the count of unsent bytes, capped at 128. It goes negative only after the last
            ' block is acknowledged. Example: a 300-byte file sends blocks at offsets 0, 128 and
            ' 256. Then c = 300 - 384 = -84, so the end byte is sent and 384 is returned.
            c = filesize - sentbytes
            If (c > bufsz) Then
                c = bufsz
            End If
            If (c >= 0) Then
                ' If the file length is an exact multiple of 128, one extra block of 1A
                ' is sent before EOT. Example: 256 bytes gives 3 blocks.
                If (c = 0) Then
                    xbuff(3) = &H1A
                Else
                    For i As Integer = 0 To c - 1
                        xbuff(i + 3) = fileByteReader(i + sentbytes)
                    Next
                End If
                ' A short last block is padded with 1A after the data. Example: 300 bytes gives
                ' blocks of 128, 128 and 44 data bytes.
                For i As Integer = c To bufsz - 1
                    xbuff(3 + i) = &H1A
                Next

                checksum = 0
                ' CRC START
                For i As Integer = 3 To bufsz + 3 - 1
                    checksum = checksum + xbuff(i)
                    checksum = checksum And &HFF
                Next
                xbuff(bufsz + 3) = CByte(checksum)

#Enable Warning BC42016 ' Conversione implicita da "'Integer'" a "'Byte'".

                ' CRC END
                'trasmissione real e primo tentativo es. originale start

                attempts = 0
                ' The same block is sent up to 100 times, with a 50 ms pause before each reply is
                ' read.
                Do
                    Outbyte(xbuff, 0, bufsz + 4)
                    sent_global = sent_global + 1
                    ' ln counts 132 bytes for every send, resends included, so the status label
                    ' shows bytes put on the line rather than file bytes.
                    ln = ln + 132
                    ToolStripStatusLabel4.Text = "Tx : " + ln.ToString + " bytes"
                    statusBar.Refresh()

                    System.Threading.Thread.Sleep(50)
                    c = Inbyte()

                    Select Case c
                        ' The block number wraps from 255 to 0, matching the receiver's masked
                        ' increment.
                        Case 6
                            If (packetno < 255) Then
                                packetno = packetno + 1
                            Else
                                packetno = 0
                            End If
                            ' The full 128 is added even for a short last block, which is why the
                            ' return value is rounded up to whole blocks.
                            sentbytes = sentbytes + bufsz
                            GoTo xmit
                        Case CAN
                            Threading.Thread.Sleep(50)
                            c = Inbyte()
                            If (c = CAN) Then
                                xbuff(0) = 6
                                Outbyte(xbuff, 0, 1)
                                flushinput()
                                Return -1
                            End If

                        ' A reply of 21, any other byte or no reply falls through to another send
                        ' of the same block.
                        Case 21
                        End Select

#Enable Warning BC42016 ' Conversione implicita da "'Integer'" a "'Byte'".

                    attempts = attempts + 1

                Loop While attempts <= 99
                ' After 100 sends without an acknowledgement, three CANs are sent and -4 is
                ' returned.
                xbuff(0) = CAN
                xbuff(1) = CAN
                xbuff(2) = CAN
                Outbyte(xbuff, 0, 3)
                flushinput()
                Debug.Print("TX CAN sync error  : " + xbuff(0).ToString("X"))
                Debug.Print("TX CAN sync error  : " + xbuff(1).ToString("X"))
                Debug.Print("TX CAN sync error  : " + xbuff(2).ToString("X"))
                Return -4
            Else
                attempts = 0
                ' The end byte 4 is sent up to 10 times, with 100 ms between each send and the
                ' read of the reply.
                Do


                    xbuff(0) = 4
                    Outbyte(xbuff, 0, 1)
                    Threading.Thread.Sleep(100)
                    c = Inbyte()
                    If (c = 6) Then Exit Do
                    attempts = attempts + 1

                Loop While attempts <= 9

                flushinput()
                If (c = 6) Then
                    Return sentbytes
                Else
                    Return -5
                End If
            End If

        Loop


    End Function
#End Region  'TX X-MODEM
#Region "GUI"

    Public Delegate Sub invokeDelegate()

    Public Delegate Sub ChangeTextsSafe(ByVal length As Long, ByVal position As Integer, ByVal percent As Integer, ByVal speed As Double)

    Public Delegate Sub SetTextCallback(ByVal text As String)

    ''' <summary>
    ''' Runs one send with longer CP2110 timeouts (1000 and 2000 passed to HidUart_SetTimeouts) and
    ''' reports the result in a message box. Afterwards it restores the timeouts to 50 and 2000.
    ''' </summary>
    Private Sub trasmetti()
        ToolStripStatusLabel4.Text = ""
        Dim tt As Long


        Dim a As Integer = 1000

        Dim B As Integer = 2000

        ' imposto il timeout più lungo 2 sec
        Dim ret As Integer = SLAB_CP2110.HidUart_SetTimeouts(m_hidUart, a, B)

        Try
            tt = xmodemTransmit()
            ToolStripStatusLabel4.Text = ""

            ' Codes -5 to -1 are failures. Any other value is the byte count returned by
            ' xmodemTransmit.
            Select Case tt
                Case -5 To -1

                    Select Case tt
                        Case -1
                            MessageBox.Show("Canceled by remote", "HID_CP2110_Terminal", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Case -2

                            MessageBox.Show("Sync error", "HID_CP2110_Terminal", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Case -3

                            MessageBox.Show("Too many retry error", "HID_CP2110_Terminal", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Case -4, -5

                            MessageBox.Show("xmit error", "HID_CP2110_Terminal", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End Select
                Case Else
                    MessageBox.Show("TX " & tt.ToString + " bytes." + vbCrLf +
                                   "Normal end", "HID_CP2110_Terminal", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Select
        Catch ex As Exception
            ' An exception is routed through Me.Invoke to DownloadComplete with True, which closes
            ' the form.
            Dim d As New DownloadCompleteSafe(AddressOf DownloadComplete)

            Me.Invoke(d, New Object() {True})
        End Try


        ' imposto il timeout 50 msec
        a = 50

        B = 2000

        ret = SLAB_CP2110.HidUart_SetTimeouts(m_hidUart, a, B)
        ToolStripStatusLabel4.Text = ""
        ' The automatic modes FIW, GNT and DNT start by connecting and sending in Form1_Shown, and
        ' they close the form once the transfer ends.
        Select Case Variabili.tipoFunzionamento

            Case "FIW"
                Me.Close()
            Case "GNT"
                Me.Close()
            Case "DNT"
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Closes the form only when the cancelled flag is set.
    ''' </summary>
    Public Sub DownloadComplete(ByVal cancelled As Boolean)
        If cancelled Then
            Me.Close()

        End If
    End Sub

    Public Delegate Sub DownloadCompleteSafe(ByVal cancelled As Boolean)

#End Region  'GUI
#End Region 'XMODEM
#End Region 'XFER

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

    End Sub



    ''' <summary>
    ''' Walks the command history kept in ListBox1, using cntComandi as the current index, and
    ''' copies the chosen entry into TextBox10.
    ''' </summary>
    Private Sub Form1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown


        ' Any runtime error, such as an index past the list, is skipped and execution continues
        ' with the next statement.
        On Error Resume Next

        ' Acts when any TextBox has focus, but the result always goes into TextBox10. Up stops at
        ' index 0, and Down stops at the last item.
        If TypeOf ActiveControl Is TextBox Then
            Select Case e.KeyCode
                Case Keys.Up
                    If cntComandi > 0 Then
                        cntComandi = cntComandi - 1
                    Else
                        Exit Sub
                    End If
                    TextBox10.Text = ListBox1.Items(cntComandi).ToString
                    TextBox10.Focus()
                    TextBox10.SelectionStart = TextBox10.Text.Length

                Case Keys.Down

                    If cntComandi < ListBox1.Items.Count - 1 Then
                        cntComandi = cntComandi + 1
                    Else

                        Exit Sub
                    End If
                    TextBox10.Text = ListBox1.Items(cntComandi).ToString
                    TextBox10.SelectionStart = TextBox10.Text.Length + 1

            End Select
        End If


    End Sub

    Private Sub LogToFileToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles LogToFileToolStripMenuItem.Click

        ' The message is placed in Variabili.LabelToView before FormNotify is shown modally.
        If LogToFileToolStripMenuItem.Checked = True Then

            Variabili.LabelToView = "Start logging"
            m_LogFile.Text = Variabili.LogFileName
        Else

            Variabili.LabelToView = "Logging suspended"
            m_LogFile.Text = "disable"
        End If

        Dim ntfy As New FormNotify
        ntfy.ShowDialog()
    End Sub

    Private Sub ShowLogfilesFolderToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles m_LogFile.Click, ToolStripStatusLabel1.Click, ShowLogfilesFolderToolStripMenuItem.Click
        ' Opens the Log folder under the application directory. Clicking the log label, the first
        ' status label or the menu item all lead here.
        Process.Start(My.Application.Info.DirectoryPath & "\Log")
    End Sub

    ''' <summary>
    ''' Lets the user pick a log file name in the Log folder. OverwritePrompt is off, so choosing an
    ''' existing file raises no prompt.
    ''' </summary>
    Private Sub SetLogFileNameToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles SetLogFileNameToolStripMenuItem.Click

        With SaveFileDialog1
            .InitialDirectory = My.Application.Info.DirectoryPath & "\Log"
            .DefaultExt = "txt"
            .Filter = "txt log files (*.txt)|*.txt"
            .OverwritePrompt = False
            .Title = "Select Name for Log File"
        End With
        ' Displays the SaveFileDialog and uses
        ' the file selected by the user.
        If SaveFileDialog1.ShowDialog = DialogResult.OK Then
            Try
                ' The file created here is at the path held before the new choice, which is stored
                ' only on the next lines.
                If Not (System.IO.File.Exists(Variabili.LogFilePath)) Then
                    System.IO.File.WriteAllText(Variabili.LogFilePath, "")
                End If
                Dim dirinfo As System.IO.FileInfo = New System.IO.FileInfo(SaveFileDialog1.FileName)
                Variabili.LogFileName = dirinfo.Name
                Variabili.LogFilePath = dirinfo.FullName
                If LogToFileToolStripMenuItem.Checked = True Then
                    m_LogFile.Text = Variabili.LogFileName

                Else
                    m_LogFile.Text = "disable"
                End If


            Catch ex As Exception
                ' The file could not be saved.
            End Try
        End If
    End Sub

    Private Sub ConfigurationToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ConfigurationToolStripMenuItem1.Click

        FormConfiguration.ShowDialog()
    End Sub

    Private Sub InfoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles InfoToolStripMenuItem1.Click

        FormInfo.ShowDialog()

    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Me.Close()
    End Sub


    Private Sub ToolStripMenuItem2_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles ToolStripMenuItem2.SelectedIndexChanged
        Variabili.transferProtocol = ToolStripMenuItem2.SelectedItem.ToString
        ToolStripStatusLabel3.Text = Variabili.transferProtocol

    End Sub

    Private Sub ConnectionTypeToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ConnectionTypeToolStripMenuItem.Click

        FormConnectionType.ShowDialog()
        ' InitializeDialog runs again after the modal dialog closes, so a changed connection type
        ' takes effect.
        InitializeDialog()
    End Sub

    ''' <summary>
    ''' Runs on each tick to redraw the status bar from Variabili.fg_tcp_connect: -1 means not
    ''' connected, 0 means connecting, and 1 means connected.
    ''' </summary>
    Private Sub Timer2_Tick(sender As System.Object, e As System.EventArgs) Handles Timer2.Tick
        ' Once the TCP server has had a client, a drop to zero connections while it is still open
        ' triggers Connecting(True).
        If fg_connect_tcpServer1 Then
            If tcpServer1.Connections.Count = 0 Then
                If tcpServer1.IsOpen = True Then
                    Connecting(True)
                End If
            End If

        End If
        Select Case Variabili.fg_tcp_connect
            Case -1 '' NO CONNECT
                m_statusBar.BackColor = Color.Red
                m_statusBar.ForeColor = Color.White

                Dim messaggio As String

                messaggio = "Not connected - "

                Select Case Variabili.TipoConnessione
                    Case "0"
                        messaggio &= "serial (HID)"
                    Case "1"
                        messaggio &= "TCP server"
                    Case "2"
                        messaggio &= "TCP client"
                    Case "3"
                        messaggio &= "HD208"
                    ' Type "4" adds nothing, so the text ends with the bare prefix.
                    Case "4"
                End Select

                SetStatusText(messaggio)

                ConfigurationToolStripMenuItem.Enabled = True
                m_check_connect.Enabled = True

                ' Only the not-connected state sets fg_connect and re-enables the configuration
                ' menu and connect check.
                Variabili.fg_connect = True
            Case 0 '' CONNECTING
                Dim messaggio As String

                messaggio = "Connecting... - "

                Select Case Variabili.TipoConnessione
                    Case "0"
                        messaggio &= "serial (HID)"
                    Case "1"
                        messaggio &= "TCP server"
                    Case "2"
                        messaggio &= "TCP client"
                    Case "3"
                        messaggio &= "HD208"
                    Case "4"
                End Select

                SetStatusText(messaggio)
                m_statusBar.BackColor = Color.Yellow
                m_statusBar.ForeColor = Color.Black

                ConfigurationToolStripMenuItem.Enabled = False
                m_check_connect.Enabled = False

            Case 1 ''CONNECTED
                Dim messaggio As String
                messaggio = "Connected to - "

                Select Case Variabili.TipoConnessione

                    Case "0"
                        messaggio &= "serial (HID)"
                    Case "1"
                        messaggio &= "TCP server"
                    Case "2"
                        messaggio &= "TCP client"
                    Case "3"
                        messaggio &= "HD208"
                    Case "4"
                End Select
                SetStatusText(messaggio)
                m_statusBar.BackColor = Color.Green
                m_statusBar.ForeColor = Color.White
                ConfigurationToolStripMenuItem.Enabled = False

                ' In the connected state, the connect control is checked and relabelled
                ' "Disconnect".
                CheckDlgButton(IDC_CHECK_CONNECT, True)
                SetDlgItemText(IDC_CHECK_CONNECT, "Disconnect")
        End Select


    End Sub
    ''' <summary>
    ''' These flags are read on the next Timer2 tick to update the status bar.
    ''' </summary>
    Private Sub Winsock1_Connected(sender As Object, e As EventArgs)
        Variabili.fg_tcp_connect = 1
    End Sub

    Private Sub Winsock1_Disconnected(sender As Object, e As EventArgs)
        Variabili.fg_tcp_connect = -1
    End Sub

    ''' <summary>
    ''' The FIW, GNT and DNT modes connect and send as soon as the form appears, with no user
    ''' action.
    ''' </summary>
    Private Sub Form1_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        Select Case Variabili.tipoFunzionamento

            Case "FIW"
                Connecting(True)
                InviaDato(True)
            Case "GNT"
                Connecting(True)
                InviaDato(True)

            Case "DNT"
                Connecting(True)
                InviaDato(True)

        End Select
    End Sub

    Private Sub ToolStripMenuItem3_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem3.Click
        ' Loads the command text "b" into TextBox10 before calling InviaDato with False, while the
        ' automatic modes call it with True.
        TextBox10.Text = "b"
        InviaDato(False)
    End Sub


    ''' <summary>
    ''' Setting fg_connect_tcpServer1 makes Timer2 start watching for the connection count dropping
    ''' to zero.
    ''' </summary>
    Private Sub tcpServer1_OnConnect(connection As tcpServer.TcpServerConnection) Handles tcpServer1.OnConnect
        Variabili.fg_tcp_connect = 1
        fg_connect_tcpServer1 = True
    End Sub

    Private Sub tcpServer1_OnDataAvailable(connection As tcpServer.TcpServerConnection) Handles tcpServer1.OnDataAvailable
        Try

            ' readStream returns Nothing when no bytes are waiting, and then nothing is shown.
            Dim data() As Byte = readStream(connection.Socket)
            If data IsNot Nothing Then

                ' ASCII decoding turns every byte above 127 into '?'.
                Dim message As String = System.Text.Encoding.ASCII.GetString(data)
                SetText(message)
                data = Nothing

            End If
        Catch ex As Exception
            MessageBox.Show("TCP SERVER ERROR ON DATA RECEIVED: " & ex.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Reads whatever the socket has buffered right now, sized by client.Available, and returns
    ''' Nothing when no data is available.
    ''' </summary>
    Protected Function readStream(ByVal client As System.Net.Sockets.TcpClient) As Byte()
        Dim stream As NetworkStream = client.GetStream()
        Dim data As Byte() = Nothing
        Dim receivedLen As Integer = 0

        If stream.DataAvailable Then
            data = New Byte(client.Available - 1) {}
            'Before reading from the network stream, I check Available
            'If there are bytes, sit and read them.
            'If not, return nothing.
            receivedLen = 0
            Try
                ' An IOException leaves receivedLen at 0, so the trimmed result is an empty array
                ' rather than Nothing.
                receivedLen = stream.Read(data, 0, data.Length)
            Catch ex As System.IO.IOException
            End Try

            'And the read returns the quantity of bytes actually read.  
            'In my understanding there is a possibility that the number 
            'of bytes read is smaller than the requested so:
            If receivedLen < data.Length Then
                'I create a new temporary byte array
                Dim tmpBytes As Byte() = data
                'resize the final array to fit the actual data
                data = New Byte(receivedLen - 1) {}
                'and copy the actual data received
                Array.ConstrainedCopy(tmpBytes, 0, data, 0, receivedLen)
            End If

            ' Example: with Available at 10 and Read returning 6, a 6-byte copy is returned.
            Return data  'return this data
        Else
            Return Nothing
        End If
    End Function



    Private Sub tcpServer1_OnError(server As tcpServer.TcpServer, e As System.Exception) Handles tcpServer1.OnError
        MessageBox.Show("TCP SERVER ERROR: " & e.ToString())
    End Sub

    Private Sub Timer3_Tick(sender As System.Object, e As System.EventArgs) Handles Timer3.Tick

        ' Receive runs on the UI thread and blocks for up to 100 ms each tick. The timeout
        ' exception, like that of a socket closed on disconnect, is swallowed by the Catch below.
        Try
            senderSock.ReceiveTimeout = 100
            ' At most 1024 bytes are taken per tick, so longer bursts arrive over several ticks.
            Dim recvBuffer() As Byte = New Byte(1023) {}
            'per regolare il timeout serve l'opzione intrinseca del socket può essere settato  a 0.01 millisecondi
            Dim bytesReceived As Integer = senderSock.Receive(recvBuffer)

            If (bytesReceived > 0) Then

                Dim str As String = System.Text.Encoding.ASCII.GetString(recvBuffer, 0, bytesReceived)
                ' First every LF is removed, then every CR becomes CRLF. Example: "A\r\nB\rC\n"
                ' becomes "A\r\nB\r\nC", so a lone LF is dropped.
                If IncomingCRtoCRLF.Checked Then
                    Dim ch As Char() = str.ToCharArray()
                    Dim sb As New Text.StringBuilder
                    For cnt As Integer = 0 To ch.Length - 1
                        If Not ch(cnt) = Chr(10) Then
                            sb.Append(ch(cnt))
                        End If
                    Next

                    ch = sb.ToString.ToCharArray
                    Dim sb1 As New Text.StringBuilder
                    For cnt As Integer = 0 To ch.Length - 1
                        If ch(cnt) = Chr(13) Then
                            sb1.Append(Chr(13))
                            sb1.Append(Chr(10))
                        Else
                            sb1.Append(ch(cnt))

                        End If

                    Next
                    str = sb1.ToString

                End If

                ' The text is added to the terminal view through appendiTesto after any
                ' line-ending conversion.
                appendiTesto(str)
                If str.Contains(Chr(10)) Then

                End If
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub MenuStrip1_ItemClicked(sender As System.Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked

    End Sub

    Private Sub m_comboDeviceList_Click(sender As System.Object, e As System.EventArgs) Handles m_comboDeviceList.Click

    End Sub


End Class
