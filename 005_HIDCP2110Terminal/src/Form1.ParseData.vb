' Reads lines from a CP2110 HID UART device in a "<nnn>channel;field;field..." frame and acts on
' them: it sets flags in the shared Variabili module, warns about error bits, records password
' levels and starts file uploads or downloads. ParseData is the entry point. Its "DNT" and "GNT"
' replies reach SpedisciFile and RiceviFile, the same routines the two transfer buttons call. Both
' routines confirm with the user and pick a file, and the download path raises the UART timeouts
' while it runs. The remaining helpers marshal received text onto the UI thread and optionally log
' it, send a line when Enter is pressed, and wrap single HidUart read and write calls.
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each CR-separated line is handled on its own, and a line that fails the frame checks is
    ''' skipped without notice. For example, "&lt;000&gt;0;B;?;1" gives address "000", channel "0",
    ''' command "?" and a fourth field "1", which sets fg_new_command.
    ''' </summary>
    Public Sub ParseData(ByVal dato As String)    ' Possibly an annotated string from the device.

        Dim ArrayLines As String()

        Dim strCanale, strTipoMessaggio As String
        Dim strDEV As String()
        Dim strAddrCmd As String()
        Dim addrDEV As String
        Dim jj As Integer

        ' Cleared on entry. In this method only the empty-input path sets it back to True, so a
        ' normal finish or a bit-error Return leaves it False.
        Variabili.fg_parsing_enable = False

        If dato = "" Then
            Variabili.fg_parsing_enable = True
            Return
        End If

        'Parse data in lines
        ArrayLines = dato.Split(Chr(13))
        For jj = 0 To ArrayLines.Length() - 1
            'Parse string candidate in a new line
            'Clean line
            If ArrayLines(jj).Contains(Chr(10)) Then ArrayLines(jj) = ArrayLines(jj).Replace(Chr(10), "")
            If ArrayLines(jj).Contains(Chr(13)) Then ArrayLines(jj) = ArrayLines(jj).Replace(Chr(13), "")
            ' Trimming also removes leading spaces, so '<' is expected at index 0 of the trimmed
            ' text.
            ArrayLines(jj) = ArrayLines(jj).Trim()
            dato = ArrayLines(jj)

            '1) check length of string <A##/d>
            If dato.Length < 5 Then
                Continue For
            End If
            '2) check begin and end char
            If dato.Substring(0, 1) <> "<" Then
                Continue For
            End If
            If dato.Substring(4, 1) <> ">" Then
                Continue For
            End If
            '3)check character in the subString A##
            'cut the adder dev #A
            Dim strA As String
            Dim strA00 As Integer
            Try
                strA = dato.Substring(1, 3)
                'Convert strA number to indx device
                strA00 = Convert.ToInt16(strA)
                If strA00 < 0 Or strA00 > 255 Then
                    Continue For
                End If
            Catch
                Continue For
            End Try
            '4) Now string is ok

            'A##;B#>
            'Split dev
            strDEV = dato.Split(Convert.ToChar(";"))

            'dev A adder
            strAddrCmd = strDEV(0).Split(Convert.ToChar(">"))

            'This is A: addrdev
            addrDEV = strAddrCmd(0).Trim()
            addrDEV = addrDEV.Replace("<", "")

            'This is dev B device
            strCanale = strAddrCmd(1).Trim()

            '6) check tipo messggio <A##;Bx>
            If strDEV.Length > 2 Then
                strTipoMessaggio = strDEV(2).Trim()
                If strTipoMessaggio = "ER" Then
                    Variabili.fg_new_command = True
                    Continue For
                End If
            End If

            ''''''''''''''''''''''''''''
            'Good string <A##;B#> and now I can parse
            ''''''''''''''''''''''''''''
            Select Case strCanale

                ' Channel "0" reads the second and third fields unconditionally, so such a line
                ' needs at least three ';' fields. This block has no handler for a shorter line's
                ' index error.
                Case "0"

                    Dim strR As String

                    '6) Device 0 Echo local
                    'Received << Echo "<000>DNT<000>GNT&XX;00" >>

                    Dim strBaud As String
                    Dim strCmd As String
                    strBaud = strDEV(1).Trim()
                    strCmd = strDEV(2).Trim()

                    strR = strCmd

                    Select Case strR
                        ' A fourth field of "2" is the only value that leaves fg_new_command alone
                        ' here. The check on the second field below can still set it. For example,
                        ' "<000>0;B;?;2" changes nothing, while "<000>0;X;?;2" sets the flag.
                        Case "?"   'Richiesta status sei
                            '<000>?>
                            'This Dev is Ready
                            If strDEV.Length = 3 Then
                                'In fg_new_command I have stored all command
                            End If

                            If strDEV.Length > 3 Then

                                Select Case strDEV(3)

                                    Case "0"
                                        Variabili.fg_new_command = True
                                    Case "1"
                                        Variabili.fg_new_command = True
                                    Case "2"
                                    Case Else
                                        Variabili.fg_new_command = True
                                End Select
                            End If

                            If strDEV(1).Contains("B") = False Then
                                Variabili.fg_new_command = True
                            End If

                        ' For "&" and "$" replies the second field names the message type. The
                        ' flag is set to True first, so only a bit-error Return below ends with it
                        ' False.
                        Case "&", "$"
                            strTipoMessaggio = strBaud

                            Variabili.fg_new_command = True

                            Select Case strTipoMessaggio
                                Case "VI"
                                    ' The fourth field must be an unsigned decimal. ToUInt64
                                    ' throws on other text, and nothing in ParseData catches it.
                                    Dim valueBit As ULong = Convert.ToUInt64(strDEV(3).Trim())

                                    ' Zero means no error bit. Exit Select leaves only the inner
                                    ' Select, so the loop goes on to the next line.
                                    If valueBit = 0 Then
                                        Variabili.bit_error = -1
                                        Exit Select
                                    End If

                                    ' Bits 0 to 12 are tested lowest first, and the first set bit
                                    ' wins. Return then ends ParseData, so later lines in the same
                                    ' call are not parsed. For example, 12 (binary 1100) has bits
                                    ' 0 and 1 clear, so bit 2 gives bit_error 2 and "Bit Err 2". A
                                    ' value with only higher bits set, such as 8192, matches none
                                    ' of the tests: bit_error is unchanged and the flag stays
                                    ' True.
                                    If (valueBit And &H1) <> 0 Then
                                        Variabili.bit_error = 0
                                        Variabili.fg_new_command = False

                                        MessageBox.Show("Bit Err 0", "HID_CP2110_Terminal", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                                        Return
                                    End If

                                    If (valueBit And &H2) <> 0 Then
                                        Variabili.bit_error = 1
                                        Variabili.fg_new_command = False

                                        MessageBox.Show("Bit Err 1", "HID_CP2110_Terminal", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                                        Return
                                    End If

                                    If (valueBit And &H4) <> 0 Then
                                        Variabili.bit_error = 2
                                        Variabili.fg_new_command = False

                                        MessageBox.Show("Bit Err 2", "HID_CP2110_Terminal", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                                        Return
                                    End If

                                    If (valueBit And &H8) <> 0 Then
                                        Variabili.bit_error = 3
                                        Variabili.fg_new_command = False

                                        MessageBox.Show("Bit Err 3", "HID_CP2110_Terminal", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                                        Return
                                    End If

                                    If (valueBit And &H10) <> 0 Then
                                        Variabili.bit_error = 4
                                        Variabili.fg_new_command = False

                                        MessageBox.Show("Bit Err 4", "HID_CP2110_Terminal", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                                        Return
                                    End If

                                    If (valueBit And &H20) <> 0 Then
                                        Variabili.bit_error = 5
                                        Variabili.fg_new_command = False

                                        MessageBox.Show("Bit Err 5", "HID_CP2110_Terminal", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                                        Return
                                    End If

                                    If (valueBit And &H40) <> 0 Then
                                        Variabili.bit_error = 6
                                        Variabili.fg_new_command = False

                                        MessageBox.Show("Bit Err 6", "HID_CP2110_Terminal", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                                        Return
                                    End If

                                    If (valueBit And &H80) <> 0 Then
                                        Variabili.bit_error = 7
                                        Variabili.fg_new_command = False

                                        MessageBox.Show("Bit Err 7", "HID_CP2110_Terminal", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                                        Return
                                    End If

                                    If (valueBit And &H100) <> 0 Then
                                        Variabili.bit_error = 8
                                        Variabili.fg_new_command = False

                                        MessageBox.Show("Bit Err 8", "HID_CP2110_Terminal", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                                        Return
                                    End If

                                    If (valueBit And &H200) <> 0 Then
                                        Variabili.bit_error = 9
                                        Variabili.fg_new_command = False

                                        MessageBox.Show("Bit Err 9", "HID_CP2110_Terminal", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                                        Return
                                    End If

                                    If (valueBit And &H400) <> 0 Then
                                        Variabili.bit_error = 10
                                        Variabili.fg_new_command = False

                                        MessageBox.Show("Bit Err 10", "HID_CP2110_Terminal", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                                        Return
                                    End If

                                    If (valueBit And &H800) <> 0 Then
                                        Variabili.bit_error = 11
                                        Variabili.fg_new_command = False

                                        MessageBox.Show("Bit Err 11", "HID_CP2110_Terminal", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                                        Return
                                    End If

                                    If (valueBit And &H1000) <> 0 Then
                                        Variabili.bit_error = 12
                                        Variabili.fg_new_command = False

                                        MessageBox.Show("Bit Err 12", "HID_CP2110_Terminal", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                                        Return
                                    End If
                                ' These replies open the same upload and download dialogs as the
                                ' m_sendXmodem and m_receiveXmodem buttons.
                                Case "DNT"
                                    SpedisciFile()
                                Case "GNT"
                                    RiceviFile()
                                Case "PW"
                                    'User peer aasword
                                    'Verifica che sia la password critpata

                                    'Se stringa "<000>PW&X" è boardcast

                                    If VerificaPassword(dato) Then
                                        If strDEV(2).Trim() = "&" Then
                                            Dim ass As String
                                            ass = strDEV(3).Trim()
                                            ' Levels 3 and 2 also send the pending mode request
                                            ' through InviaRichiesta, and level 1 does not. "0"
                                            ' sets Environment but leaves fg_password_ok as it
                                            ' was. Each accepted reply appends its suffix to the
                                            ' form title again, so a repeated reply adds the
                                            ' suffix twice.
                                            Select Case ass
                                                Case "3"  'Factory
                                                    Variabili.Environment = "3"
                                                    Variabili.fg_password_ok = True
                                                    Me.Text = Me.Text & " Factory"
                                                    InviaRichiesta()
                                                Case "2"   '"ADMIN_PWD"
                                                    Variabili.Environment = "2"
                                                    Variabili.fg_password_ok = True
                                                    Me.Text = Me.Text & " Admin"
                                                    InviaRichiesta()
                                                Case "1"   '"USER_PWD"
                                                    Variabili.Environment = "1"
                                                    Variabili.fg_password_ok = True
                                                    Me.Text = Me.Text & " User"
                                                Case "0"
                                                    Variabili.Environment = "0"
                                                Case Else
                                                    Variabili.Environment = "Wrong password"
                                                    Variabili.fg_password_ok = False
                                            End Select
                                        Else
                                            Variabili.Environment = "Wrong password"
                                            Variabili.fg_password_ok = False
                                        End If

                                        Variabili.fg_new_command = True
                                    End If

                            End Select

                        ' "#" does nothing, while any other unrecognised command sets
                        ' fg_new_command.
                        Case "#"

                        Case Else
                            Variabili.fg_new_command = True
                    End Select

                ' Channel "1" picks the echo kind from the third field, so it also needs at least
                ' three fields. "E3" reads a fifth field, index 4. Only "EW" and "E6" change
                ' shared state.
                Case "1" 'Esecuzione
                    'Ricevi risposta eco
                    Dim ftype As String
                    ftype = strDEV(2).Trim()

                    If strDEV(2) = "ER" Then
                        Variabili.fg_new_command = True
                    Else
                        Select Case ftype

                            Case "EW"
                                Variabili.fg_new_command = True
                            Case "EV"
                            Case "E0"
                            Case "E1"
                                Dim statoTX As String = 0      '1:tastiera, 0: relay, 2:Uscita di scorta
                            Case "E3"
                                Dim serialNumber As String
                                serialNumber = strDEV(4).Trim()

                                Select Case serialNumber
                                    Case "0"


                                End Select
                            Case "E4"
                            Case "E5"
                            Case "E6"
                                Variabili.fg_new_command = True
                            Case "E7"
                            Case "E8"
                        End Select
                    End If

                ' Channel "6" and any channel not listed produce no action.
                Case "6"
                    'read stato memoria Blocco
            End Select
        Next

    End Sub

    ''' <summary>
    ''' Builds the frame "&lt;000&gt;" plus the mode name in TextBox10 and sends it with
    ''' InviaDato(True), the same call the Enter key makes. For example, mode "GNT" sends
    ''' "&lt;000&gt;GNT". A mode other than FIW, GNT or DNT sends nothing.
    ''' </summary>
    Private Sub InviaRichiesta()
        Dim StrDEV As String = "<000>"

        Select Case Variabili.tipoFunzionamento
            Case "FIW"
                TextBox10.Text = StrDEV & "FIW"
                InviaDato(True)
            Case "GNT"
                TextBox10.Text = StrDEV & "GNT"
                InviaDato(True)
            Case "DNT"
                TextBox10.Text = StrDEV & "DNT"
                InviaDato(True)
        End Select
    End Sub
    ''' <summary>
    ''' Replaces the whole receive box text. When called off the UI thread, it re-enters itself
    ''' through the form's Invoke, which waits until the UI thread has run it.
    ''' </summary>
    Private Sub scriviTesto(ByVal datoRicevuto As String)

        ' InvokeRequired required compares the thread ID of the
        ' calling thread to the thread ID of the creating thread.
        ' If these threads are different, it returns true.
        If Me.m_hexEditReceive.InvokeRequired Then
            Dim d As New SetTextCallback(AddressOf scriviTesto)
            Me.Invoke(d, New Object() {datoRicevuto})
        Else
            Me.m_hexEditReceive.Text = datoRicevuto
        End If
    End Sub

    ''' <summary>
    ''' Appends with the same thread marshalling as scriviTesto. When the log menu item is checked,
    ''' the raw string is also appended to Variabili.LogFilePath without an added line break.
    ''' </summary>
    Private Sub appendiTesto(ByVal datoRicevuto As String)
        If Me.m_hexEditReceive.InvokeRequired Then
            Dim d As New SetTextCallback(AddressOf appendiTesto)
            Me.Invoke(d, New Object() {datoRicevuto})
        Else
            'Poszione iniziale del dato in formato stringa
            Dim startindex As Integer = m_hexEditReceive.Text.Length
            'Lunghezza stringa
            Dim length As Integer = datoRicevuto.Length

            ' The selection is put at the current end before AppendText, so the blue colour
            ' applies to the incoming text and not to what is already shown.
            m_hexEditReceive.SelectionStart = startindex
            m_hexEditReceive.SelectionLength = length
            m_hexEditReceive.SelectionColor = Color.Blue ' Choose your color

            m_hexEditReceive.AppendText(datoRicevuto)

            ' Moving the caret to the new end before ScrollToCaret keeps the latest data in view.
            m_hexEditReceive.SelectionStart = m_hexEditReceive.Text.Length
            m_hexEditReceive.ScrollToCaret()
            m_hexEditReceive.Refresh()

            If LogToFileToolStripMenuItem.Checked = True Then
                System.IO.File.AppendAllText(Variabili.LogFilePath, datoRicevuto)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds a string from bytes up to the first zero (Nothing for a Byte is 0), mapping each byte
    ''' to the character with the same code. For example, {72,105,0,65} gives "Hi". If there is no
    ''' zero byte, the index runs past the end; the exception text is shown in a message box and the
    ''' characters gathered so far are returned.
    ''' </summary>
    Private Function convertToString(ByVal str() As Byte) As String
        Dim NewString As String = ""
        Dim i As Integer = 0
        Try
            While str(i) <> Nothing
                NewString = NewString & Convert.ToChar(str(i)).ToString
                i = i + 1

            End While
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
        Return NewString
    End Function


    ''' <summary>
    ''' Up and Down are marked handled so they do nothing in the send box.
    ''' </summary>
    Private Sub TextBox10_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox10.KeyDown
        ' Which key was pressed? Get the key code from KeyValue
        ' property of the KeyEventArgs.

        'TEXT DI INVIO DATI
        If e.KeyValue = Keys.Down Or e.KeyValue = Keys.Up Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox10_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox10.KeyPress
        ' KeyChar 13, a carriage return, has the same value as Keys.Enter, which is how Enter is
        ' detected here.
        Dim myKeys As Keys = AscW(e.KeyChar)
        If myKeys = Keys.Enter Then
            InviaDato(True)

            ' Connection type 3 skips the timer. Any other type restarts Timer3 with a 500 ms
            ' interval after each send.
            If (Variabili.TipoConnessione = 3) Then
                Exit Sub
            End If
            'Cambia timer timeoutcontrol
            Timer3.Interval = 500
            Timer3.Enabled = True
            Timer3.Start()
        End If
    End Sub

#Region "RiceviFile"

    ''' <summary>
    ''' Both transfer buttons are disabled for the whole download so a second transfer cannot start,
    ''' and every path turns them back on. The prompt defaults to No. An empty path from
    ''' DestinationFile, after a cancel or a failed create, ends the download quietly.
    ''' </summary>
    Private Sub RiceviFile()
        Dim risposta As DialogResult
        Dim pathRicevo As String

        m_sendXmodem.Enabled = False
        m_receiveXmodem.Enabled = False

        risposta = MessageBox.Show("Download File?", Variabili.NomeProgramma, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        If risposta = DialogResult.Yes Then
            pathRicevo = DestinationFile()
            If (pathRicevo <> "") Then
                ' The chosen path is passed to Ricevofile through Variabili, not as a parameter.
                Variabili.pathRicevoFile = pathRicevo
                Ricevofile()
            End If
        End If

        m_sendXmodem.Enabled = True
        m_receiveXmodem.Enabled = True
    End Sub

    Private Sub m_receiveXmodem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_receiveXmodem.Click
        RiceviFile()
        Return
    End Sub

    ''' <summary>
    ''' Raises the two HidUart timeout values to 1000 and 2000 for the transfer. xmodemReceive
    ''' returns -1, -2 or -3 for the failures shown; any other result is reported as the received
    ''' byte count.
    ''' </summary>
    Private Sub Ricevofile()

        Dim LengthCommandRx As Long
        Dim timeIntervalCharacter As Integer = 1000
        Dim timeoutMultiplierCharacter As Integer = 2000
        Dim ReturnCode As Integer

        ReturnCode = SLAB_CP2110.HidUart_SetTimeouts(Variabili.m_hidUart, timeIntervalCharacter, timeoutMultiplierCharacter)
        ToolStripStatusLabel4.Text = ""
        LengthCommandRx = xmodemReceive(Variabili.pathRicevoFile)
        ToolStripStatusLabel4.Text = ""
        Select Case LengthCommandRx
            Case -1
                MessageBox.Show("Canceled by remote", "HID_CP2110_Terminal", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Case -2
                MessageBox.Show("Sync error", "HID_CP2110_Terminal", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Case -3
                MessageBox.Show("Too many retry error", "HID_CP2110_Terminal", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Case Else
                MessageBox.Show("RX " & LengthCommandRx.ToString & " bytes." & vbCrLf & "Normal end", "HID_CP2110_Terminal", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Select
        ' The timeouts are set back to 50 and 2000 after every outcome of the transfer.
        timeIntervalCharacter = 50
        timeoutMultiplierCharacter = 2000
        ReturnCode = SLAB_CP2110.HidUart_SetTimeouts(Variabili.m_hidUart, timeIntervalCharacter, timeoutMultiplierCharacter)
        ' In FIW, GNT or DNT mode the form closes after one download; in any other mode it stays
        ' open.
        Select Case Variabili.tipoFunzionamento
            Case "FIW"
                Close()
            Case "GNT"
                Close()
            Case "DNT"
                Close()
        End Select
    End Sub


    Private Sub BackgroundWorker2_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker2.DoWork

    End Sub

    ''' <summary>
    ''' Offers a *.bin name in the Log folder under the application directory. WriteAllText with ""
    ''' creates or empties the file, so the path exists before the transfer writes to it. Any
    ''' exception there, or a cancelled dialog, returns "".
    ''' </summary>
    Private Function DestinationFile() As String

        'GET A DESTINATION FILE
        With SaveFileDialog1
            .InitialDirectory = My.Application.Info.DirectoryPath + "\Log"
            .DefaultExt = "bin"
            .Filter = "Network files (*.bin)|*.bin"
            .OverwritePrompt = True
            .Title = "Select name for network file"
        End With
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            Try
                Dim fi As FileInfo = New FileInfo(SaveFileDialog1.FileName)
                File.WriteAllText(fi.FullName, "")
                Return fi.FullName
            Catch ex As Exception
            End Try
        End If
        Return ("")
    End Function
#End Region

#Region "SpedisciFile"
    ''' <summary>
    ''' Locks out both transfer buttons as RiceviFile does. If fg_exit is set, the form closes
    ''' instead of sending. A nonzero FlagNak skips the transmission but still re-enables the
    ''' buttons.
    ''' </summary>
    Private Sub SpedisciFile()
        Dim ret As String
        Dim risposta As DialogResult
        'send a file 

        m_sendXmodem.Enabled = False
        m_receiveXmodem.Enabled = False

        risposta = MessageBox.Show("Upload File?", Variabili.NomeProgramma, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        If risposta = DialogResult.Yes Then

            With OpenFileDialog1
                .FileName = ""
                .Filter = "Hex files (*.hex)|*.hex|a43 files (*.a43)|*.a43|All Files (*.*)|*.*"
                OpenFileDialog1.FilterIndex = 1
                .Title = ""
            End With
            If OpenFileDialog1.ShowDialog = DialogResult.OK Then 'OK button was pressed. 
                ' The short name and the full path are both stored in Variabili for the sending
                ' code.
                Variabili.soloNome = OpenFileDialog1.SafeFileName ' getting only short name
                Variabili.strFileName = OpenFileDialog1.FileName ' Get name of file. 

                If fg_exit = False Then
                    Me.Refresh()
                    ret = ""
                    If FlagNak = 0 Then
                        TrasmettoFile()
                    End If
                    m_sendXmodem.Enabled = True
                    m_receiveXmodem.Enabled = True
                Else
                    m_sendXmodem.Enabled = True
                    m_receiveXmodem.Enabled = True
                    Close()
                End If
            Else
                m_sendXmodem.Enabled = True
                m_receiveXmodem.Enabled = True
            End If
        Else
            m_sendXmodem.Enabled = True
            m_receiveXmodem.Enabled = True
        End If
    End Sub

    Private Sub m_sendXmodem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_sendXmodem.Click
        SpedisciFile()
        Return
    End Sub


    ''' <summary>
    ''' Sets InizioTrasmettoFile, then loads the selected file into Variabili as text, as a length
    ''' and as bytes before trasmetti runs.
    ''' </summary>
    Private Sub TrasmettoFile()
        Connecting(False)
        Connecting(False)

        InizioTrasmettoFile = True

        'Load file to be send
        Variabili.fileReader = My.Computer.FileSystem.ReadAllText(Variabili.strFileName)
        ' The length sent is the file's length in bytes, as fileByteReader holds it.
        Variabili.lunghezza_fileReader = FileLen(Variabili.strFileName)
        ' ReDim makes lunghezza_fileReader+1 elements, but the next line replaces that array with
        ' the one ReadAllBytes returns, whose size equals the file length.
        ReDim Variabili.fileByteReader(Variabili.lunghezza_fileReader)
        Variabili.fileByteReader = My.Computer.FileSystem.ReadAllBytes(Variabili.strFileName)

        trasmetti()
    End Sub

    Private Function Inbyte() As Byte
        Dim lenread As Int32 = 0
        ' The upper bound of 1 gives two elements. The read asks for one byte, and only element 0
        ' is returned.
        Dim temp(1) As Byte
        Dim status As Int32

        lenread = 0
        temp(0) = 0

        Try
            ' One read; an error status is returned like a timeout. When no byte was read, temp(0)
            ' is still 0, the same value as a received zero byte.
            status = SLAB_CP2110.HidUart_Read(Variabili.m_hidUart, temp, 1, lenread)

            Return (temp(0))
        Catch
        End Try

        Return (temp(0))

    End Function


    Public Sub ChangeTexts(ByVal length As Long, ByVal position As Integer, ByVal percent As Integer, ByVal speed As Double)
    End Sub

    ''' <summary>
    ''' Sends count bytes from c in a single HidUart_Write. The status and written length stay local
    ''' to this method, and any exception from the call is discarded.
    ''' </summary>
    Private Sub Outbyte(ByVal c() As Byte, offset As Integer, count As Integer)
        Dim lenwritten As Int32 = 0
        Dim status As Int32 = 0

        lenwritten = 0

        Try
            status = SLAB_CP2110.HidUart_Write(Variabili.m_hidUart, c, count, lenwritten)
        Catch
        End Try

    End Sub


    Private Sub flushinput()
    End Sub
#End Region

End Class
