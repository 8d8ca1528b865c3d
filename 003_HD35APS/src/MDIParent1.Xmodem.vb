' Runs the AP's network configuration exchanges from the main window and moves its network file
' over XMODEM with an 8-bit checksum. Set_sincronizzaNetAP, Set_lowpowerParametri, Set_net_latenza
' and LeggiNetFileAP are polled state machines, each with its own fg_ flag: -1 idle, 0 queue a
' command, 1 wait, then a result state that updates FormImposta_NET and logs to the MySQL audit
' trail. Commands are queued as addr_AP plus a code in ListBox_SerCmd. The machines share
' cntTimeOut and Info_Activity, whose fields carry over from one call to the next. Menu handlers,
' a MySQL database check and command-batch helpers complete the class.
Imports System.Threading
Imports System.IO.IsolatedStorage
Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary
Imports MySql.Data.MySqlClient
Imports System.Deployment.Application
Imports HD35AP_S.Module2
Imports HD35AP_S.Dizionario
Imports System

Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each call does one step, chosen by fg_sincronizzaNetAP. State 0 queues the command and moves
    ''' to 1, state 1 only reloads cntTimeOut, and states 2 (OK) and 3 (KO) log the result, enable
    ''' btntest and return to -1. State -1 reports 10 through SetNET_state.
    ''' </summary>
    Private Sub Set_sincronizzaNetAP()

        With FormImposta_NET
            Select Case fg_sincronizzaNetAP
                Case -1
                    SetNET_state = (10)
                Case 0
                    ' The flag moves to 1 before the command is queued, so later calls wait
                    ' instead of adding the same "Wd" command again.
                    fg_sincronizzaNetAP = 1
                    cntTimeOut = 300
                    ListBox_SerCmd.Items.Add(addr_AP & "Wd")
                    .Label5.Text = StringaTesto(3222) '" sincronizz. azzeramento x Net rete:"
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label6B.Text + "/" + .GroupBox1.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = "-"
                    Info_Activity.old_data = "-"
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, _
                                          Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                    Dim oraLoc As DateTime = Now
                    ' Builds the time stamp with two digits per field, so 9:05:07 becomes "09" &
                    ' SeparatoreOre & "05" & SeparatoreOre & "07".
                    Dim strOra As String = String.Format("{0:00}", oraLoc.Hour) & SeparatoreOre & String.Format("{0:00}", oraLoc.Minute) & SeparatoreOre & String.Format("{0:00}", oraLoc.Second)
                    .TextBoxNET_Sinc.AppendText("[" & strOra & "] ")
                    .TextBoxNET_Sinc.AppendText(StringaTesto(3227)) ' "comando inviato ...")
                    .TextBoxNET_Sinc.AppendText(vbCrLf)
                Case 1
                    'Attesa invio comando
                    cntTimeOut = 300
                Case 2
                    fg_sincronizzaNetAP = -1
                    SetNET_state = (10)
                    cntTimeOut = 300
                    .btntest.Enabled = True
                    .Label5.Text = StringaTesto(3223) 'risposta / azzeramenti x rete: OK"
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label6B.Text + "/" + .GroupBox1.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = "-"
                    Info_Activity.old_data = "-"
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, _
                                          Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                    Dim oraLoc As DateTime = Now
                    Dim strOra As String = String.Format("{0:00}", oraLoc.Hour) & SeparatoreOre & String.Format("{0:00}", oraLoc.Minute) & SeparatoreOre & String.Format("{0:00}", oraLoc.Second)
                    .TextBoxNET_Sinc.AppendText("[" & strOra & "] ")
                    .TextBoxNET_Sinc.AppendText(StringaTesto(3228)) ' "comando risposta ok.")
                    .TextBoxNET_Sinc.AppendText(vbCrLf)
                Case 3
                    ' The KO branch writes the audit record, but unlike the OK branch it adds no
                    ' line to TextBoxNET_Sinc.
                    fg_sincronizzaNetAP = -1
                    SetNET_state = (10)
                    cntTimeOut = 300
                    .btntest.Enabled = True
                    .Label5.Text = StringaTesto(3224) 'risposta / azzeramenti x rete: KO"
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label6B.Text + "/" + .GroupBox1.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = "-"
                    Info_Activity.old_data = "-"
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, _
                                        Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Same polled pattern as the sync machine, driven by fg_lowpowerParametri and reporting 11
    ''' when idle. State 0 builds the parameter script from the form controls. State 2 also restarts
    ''' the JRW read so the form shows the values the AP now holds.
    ''' </summary>
    Private Sub Set_lowpowerParametri()
        Dim nd_str As String
        Dim script As String
        With FormImposta_NET
            Select Case fg_lowpowerParametri
                Case -1
                    SetNET_state = (11)

                Case 0
                    fg_lowpowerParametri = 1
                    cntTimeOut = 300

                    ' The script is ";", then the first choice (0 or 1), then NumericUpDown1, then
                    ' the second choice. For example, RadioButton1 checked, a value of 5 and
                    ' RadioButton4 checked give "SRW;0;5;1".
                    script = ";"
                    If .RadioButton1.Checked Then
                        script = script & "0;"
                        Info_Activity.new_data = .RadioButton1.Text
                    Else
                        script = script & "1;"
                        Info_Activity.new_data = .RadioButton2.Text
                    End If
                    nd_str = Convert.ToString(.NumericUpDown1.Value)
                    script = script & nd_str & ";"
                    ' new_data keeps the two radio-button captions joined by ";" for the audit
                    ' record. The numeric value goes only into the script.
                    Info_Activity.new_data += ";"


                    If .RadioButton3.Checked Then
                        script = script & "0"
                        Info_Activity.new_data += .RadioButton3.Text
                    Else
                        script = script & "1"
                        Info_Activity.new_data += .RadioButton4.Text
                    End If

                    ListBox_SerCmd.Items.Add(addr_AP + "SRW" + script)

                    .Label5.Text = StringaTesto(3240) '" setto attiv.lowpower parametri:"
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label6B.Text + "/" + .GroupBox2.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.old_data = "-"
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, _
                                          Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)


                Case 1
                    'Attesa invio comando
                    cntTimeOut = 300
                Case 2
                    fg_lowpowerParametri = -1
                    SetNET_state = (11)
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(3241) '" risposta / settaggio parametri: OK"
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label6B.Text + "/" + .GroupBox2.Text
                    Info_Activity.remark = .Label5.Text
                    ' No new values are set here, so the OK record reuses the new_data from state
                    ' 0 and the "-" placed in old_data there.
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, _
                                       Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                    ' Resetting fg_CMD_JRW to 0 before calling getCMD_JRW starts that command's
                    ' own sequence from its first step.
                    fg_CMD_JRW = 0
                    getCMD_JRW()


                Case 3
                    fg_lowpowerParametri = -1
                    SetNET_state = (11)
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(3242) '" risposta / settaggio parametri: KO"
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label6B.Text + "/" + .GroupBox2.Text
                    Info_Activity.remark = .Label5.Text
                    ' On KO, new_data is overwritten with old_data, so the audit record shows that
                    ' nothing changed.
                    Info_Activity.new_data = Info_Activity.old_data
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, _
                             Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            End Select
        End With
    End Sub
    ''' <summary>
    ''' Polled machine for the RF latency setting, driven by fg_set_net_latenza and reporting 12
    ''' when idle. Unlike the other machines, its wait state counts down and resends the command if
    ''' no reply arrives.
    ''' </summary>
    Private Sub Set_net_latenza()
        Dim nd_str_1 As String
        With FormImposta_NET
            Select Case fg_set_net_latenza
                Case -1
                    SetNET_state = (12)
                Case 0
                    fg_set_net_latenza = 1
                    time_out_latenza = 10000

                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(3258) '"set latenza comando inviato..."
                    ' The combo box's zero-based index is sent, not its text. Index 2 queues
                    ' addr_AP + "Sl;2;1".
                    nd_str_1 = .ComboBox6B_1.SelectedIndex.ToString
                    ListBox_SerCmd.Items.Add(addr_AP + "Sl" + ";" + nd_str_1 + ";" + "1")
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label6B.Text + "/" + .Label6B_3.Text 'parametri LCD-HPA
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = .ComboBox6B_1.Text
                    ' The previous value comes from the AP record selected by matr, turned into
                    ' text by latenza_rf so it reads like the combo text stored in new_data.
                    Info_Activity.old_data = latenza_rf(CInt(Info_AP(matr).latenza))
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, _
                                           Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                ' cntTimeOut starts at 300 in state 0. The 299th call in this state finds it at 1
                ' and drops the flag back to 0, so the following call queues the command again.
                Case 1
                    'Attende invio comando
                    If cntTimeOut > 0 Then cntTimeOut -= 1
                    'passati 30 sec , non arriva risposta
                    If cntTimeOut = 1 Then
                        'se non arriva risposta di -latt- non visulizza checked
                        fg_set_net_latenza = 0
                    End If
                Case 2
                    fg_set_net_latenza = -1
                    SetNET_state = (12)
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(3259) '"cmd latenza rf pronto ok"
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label6B.Text + "/" + .Label6B_3.Text 'parametri LCD-HPA
                    Info_Activity.remark = .Label5.Text
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, _
                                          Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

                Case 3
                    fg_set_net_latenza = -1
                    SetNET_state = (12)
                    cntTimeOut = 300
                    .Label5.Text = StringaTesto(3260) '"cmd latenza rf pronto ko"

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label6B.Text + "/" + .Label6B_3.Text 'parametri LCD-HPA
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.new_data = Info_Activity.old_data
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, _
                                       Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)

            End Select
        End With
    End Sub

    ''' <summary>
    ''' Sends the file named by strFileName to the AP over XMODEM. The result of XmodemTransmit is
    ''' mapped to fg_scriviNetFileAP: 3 for any failure, 5 for a normal end. The result is also
    ''' shown as text in Label5.
    ''' </summary>
    Private Sub TransmitXmodem()
        Dim TimeOutDefTx As Integer
        Dim TimeOutDefRx As Integer
        Dim status As Integer
        With FormImposta_NET
            InizioTrasmettoFile = True

            ' The file is read as text and as bytes, and its length is also stored in
            ' lunghezza_fileReader. The byte array is replaced by the result of ReadAllBytes.
            fileReader = My.Computer.FileSystem.ReadAllText(strFileName)
            lunghezza_fileReader = FileLen(strFileName)

            ReDim fileByteReader(lunghezza_fileReader)
            fileByteReader = My.Computer.FileSystem.ReadAllBytes(strFileName)

            .Label5.Text = ""

            'riallunga timeout seriale
            TimeOutDefTx = (1000)
            TimeOutDefRx = (2000)
            ' During the transfer the CP2110 UART gets longer timeouts (1000 ms write, 2000 ms
            ' read) so single-byte XMODEM reads can wait for the device.
            status = SLAB_CP2110.HidUart_SetTimeouts(New IntPtr(m_hidUart), TimeOutDefTx, TimeOutDefRx)

            Try

                Dim txResult As Long
                Dim caseIndex As Long
                txResult = XmodemTransmit()
                ' Moves results -5 to -1 to cases -1 to 3; -5, an EOT never acknowledged, is an xmit
                ' error like -4. Any other result is the byte count of a normal end.
                caseIndex = txResult - -4
                ' A result of -1 gives case 3 and -4 gives case 0. A result of 1024 gives 1028,
                ' which falls to Case Else.
                Select Case caseIndex
                    Case 3 'Case XMODEM_TX_CANCEL_BY_REMOTE
                        fg_scriviNetFileAP = 3
                        .Label5.Text = "Canceled by remote"

                    Case 2 'Case XMODEM_TX_SYNC_ERROR
                        fg_scriviNetFileAP = 3
                        .Label5.Text = "Sync error"

                    Case 1 'Case XMODEM_TX_TOO_MANY_RETRY_ERROR
                        fg_scriviNetFileAP = 3
                        .Label5.Text = "Too many retry error"

                    Case 0, -1 'Case XMODEM_XMIT_ERROR
                        fg_scriviNetFileAP = 3
                        .Label5.Text = "xmit error"
                    ' A non-negative result is the byte count sent, for example "TX 1024 bytes.
                    ' Normal end". A result of 0 also lands here, since 0 + 4 = 4.
                    Case Else
                        fg_scriviNetFileAP = 5

                        .RichTextBox5B_1.Text += vbCrLf + StringaTesto(2748) '"NON spegnere strumento
                        .RichTextBox5B_1.Text += vbCrLf + StringaTesto(2749) '"A trasferimento terminato
                        .RichTextBox5B_1.Refresh()

                        .Label5.Text = "TX " + txResult.ToString() + " bytes. Normal end"

                End Select
            Catch ex As Exception
                ' Any exception during the transfer is treated like a protocol failure: state 3,
                ' with no message set.
                fg_scriviNetFileAP = 3

            End Try

            ' The short 50 ms write timeout is restored, and the 3 second pause keeps the result
            ' in Label5 visible before it is cleared.
            status = SLAB_CP2110.HidUart_SetTimeouts(New IntPtr(m_hidUart), 50, 2000)
            System.Threading.Thread.Sleep(3000)

            .Label5.Text = ""
        End With

    End Sub

    ''' <summary>
    ''' Polled machine that reads the AP's network file, driven by fg_leggiNetFileAP and reporting 6
    ''' when idle. State 0 queues "GNT". State 2 runs the XMODEM receive, which itself sets 3
    ''' (error) or 5 (OK). States 3 and 5 log the outcome, clear fg_modifyvalue_net and return to
    ''' -1.
    ''' </summary>
    Private Sub LeggiNetFileAP()
        With FormImposta_NET
            Select Case fg_leggiNetFileAP
                Case -1
                    SetNET_state = (6)
                Case 0
                    fg_leggiNetFileAP = 1
                    ListBox_SerCmd.Items.Add(addr_AP + "GNT")
                    .Label5.Text = .Text ' "leggi net file su AP ..."
                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label3B.Text + "/" + .Label3B_1.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.old_data = "-"
                    Info_Activity.new_data = "-"
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, _
                                          Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                Case 1
                    'attende pronto invio comando thread express

                Case 2
                    ' The flag is set to 4 before the receive starts, so it never stays at 2 and
                    ' the receive cannot be started a second time. receiveXmodem then replaces the
                    ' 4 with 3 or 5.
                    fg_leggiNetFileAP = 4
                    receiveXmodem()
                Case 3
                    fg_leggiNetFileAP = -1
                    SetNET_state = (6)
                    fg_modifyvalue_net = False
                    .Label5.Text = .Text + ": " + "Error"

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label3B.Text + "/" + .Label3B_1.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.old_data = "-"
                    Info_Activity.new_data = "-"
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, _
                                          Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
                Case 4
                    'Attesa file
                Case 5
                    fg_leggiNetFileAP = -1
                    SetNET_state = (6)
                    fg_modifyvalue_net = False
                    .Label5.Text = .Text + ": " + "OK"

                    Info_Activity.dateActivity = Now
                    Info_Activity.category = .Text + "/" + .Label3B.Text + "/" + .Label3B_1.Text
                    Info_Activity.remark = .Label5.Text
                    Info_Activity.old_data = "-"
                    Info_Activity.new_data = "-"
                    AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, _
                                          Info_Activity.remark, Info_Activity.old_data, Info_Activity.new_data)
            End Select
        End With

    End Sub

    ''' <summary>
    ''' Wraps XmodemReceive: it lengthens the UART timeouts, receives into path_netfile, restores
    ''' the 50 ms write timeout, waits 3 seconds and reports the result in a message box. It also
    ''' sets fg_leggiNetFileAP to 3 or 5 for LeggiNetFileAP.
    ''' </summary>
    Private Sub receiveXmodem()
        Dim TimeOutDefTx As Integer
        Dim TimeOutDefRx As Integer
        Dim status As Integer

        'riallunga timeout seriale
        TimeOutDefTx = (1000)
        TimeOutDefRx = (2000)
        status = SLAB_CP2110.HidUart_SetTimeouts(New IntPtr(m_hidUart), TimeOutDefTx, TimeOutDefRx)

        FormImposta_NET.Label5.Text = "-"

        Dim rxResult As Long
        Dim caseIndex As Long
        rxResult = XmodemReceive(path_netfile)
        FormImposta_NET.Label5.Text = "-"
        status = SLAB_CP2110.HidUart_SetTimeouts(New IntPtr(m_hidUart), 50, 2000)

        System.Threading.Thread.Sleep(3000)

        ' Adding 3 maps XmodemReceive's error codes -1, -2 and -3 to cases 2, 1 and 0.
        caseIndex = rxResult - -3

        Select Case caseIndex
            Case 2 ' Case XMODEM_RX_CANCEL_BY_REMOTE
                fg_leggiNetFileAP = 3
                System.Windows.Forms.MessageBox.Show("Canceled by remote", NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Information)

            Case 1 ' Case XMODEM_RX_SYNC_ERROR
                fg_leggiNetFileAP = 3
                System.Windows.Forms.MessageBox.Show("Sync error", NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Information)

            Case 0 ' Case XMODEM_RX_TOO_MANY_RETRY_ERROR
                fg_leggiNetFileAP = 3
                System.Windows.Forms.MessageBox.Show("Too many retry error", NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Information)

            ' Any non-negative result is a byte count. For example, 0 bytes gives case 3, which
            ' lands here as a normal end.
            Case Else
                fg_leggiNetFileAP = 5
                System.Windows.Forms.MessageBox.Show("RX " + rxResult.ToString() + " bytes." + vbCrLf + "Normal end", NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Select

    End Sub
    ''' <summary>
    ''' Adds the 128 data bytes at buf(2) through buf(129), keeping the sum to 8 bits, and compares
    ''' the result with the checksum in buf(130). For example, 128 data bytes of value 1 sum to 128,
    ''' so buf(130) must be &amp;H80.
    ''' </summary>
    Private Function Check(ByVal buf() As Byte, ByVal sz As Integer) As Boolean
        Dim i As Integer
        Dim cks As Integer
        cks = 0
        i = 2
        Do
            cks += buf(i)
            cks = cks And &HFF 'CByte
            i += 1
        Loop While i <= 129

        Dim ch As Byte
        ch = CType(cks, Byte)

        If ch = buf(130) Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Receives an XMODEM checksum transfer and appends the data to dest. It returns the number of
    ''' data bytes written on EOT, -1 if the sender cancels, -2 if no packet start arrives, and -3
    ''' after 100 repeated packets in a row. The file is closed before each return.
    ''' </summary>
    Private Function XmodemReceive(ByVal dest As String) As Long
        Dim packetno As Byte
        Dim filesize As Long
        Dim byteswrites As Long
        Dim amountdatasplitreceive As Integer
        Dim fileWrite As Stream

        amountdatasplitreceive = 0
        filesize = lunghezza_fileReader

        ' FileMode.Append keeps whatever dest already holds and adds the received data after it.
        fileWrite = New FileStream(dest, FileMode.Append)

        Dim ch As Integer
        Dim i As Integer
        Dim trychar As Byte
        Dim bufprefix(128 - 1) As Byte
        ' The buffer holds the bytes that follow SOH: packet number at 0, its complement at 1, 128
        ' data bytes at 2 to 129, and the checksum at 130.
        Dim packet(130) As Byte
        Dim packetbuff As Integer
        Dim packetsize As Integer
        Dim maxlen As Integer
        Dim num As Integer
        Dim trychar_victim As Byte
        Dim timeoutvictim As Integer
        num = 0
        'Initialize the packet buffer to zero
        For i = 0 To (packet.Length - 1)
            packet(i) = 0
        Next i

        'Initialize the other variables to default values
        maxlen = Int32.MaxValue
        packetbuff = 0

        byteswrites = 0

        'Set default value
        trychar_victim = 67

        timeoutvictim = 100

        packetno = 1

        byteswrites = 0
        ' The outer loop handles one packet per pass. The inner For reads up to 16 bytes looking
        ' for SOH, EOT or a double CAN. trychar_victim starts nonzero, so each try first sends a
        ' NAK to ask the sender to start.
        Do

            For i = 0 To 15
                ' After the first valid packet trychar_victim is 0. From then on no NAK is sent
                ' here, because the ACK at the end of each packet already asks for the next one.
                If trychar_victim <> 0 Then

                    xbuff(0) = 21 'NAK
                    Outbyte(xbuff, 0, 1)

                End If

                trychar = Inbyte()

                Select Case trychar
                    Case 1 'SOH
                        ch = 128
                        Exit For
                    ' EOT ends the transfer. Input is flushed and an ACK sent, and the count of
                    ' data bytes written is returned, 128 per accepted packet, so 10 packets
                    ' return 1280.
                    Case 4 'EOT
                        Flushinput()
                        xbuff(0) = 6 'ACK
                        Outbyte(xbuff, 0, 1)
                        ' The file is closed here on this normal end.
                        fileWrite.Close()

                        Return byteswrites

                    ' Only two CAN bytes in a row cancel the transfer. A single CAN followed by
                    ' another byte is ignored and the search goes on.
                    Case 24 'CAN
                        trychar = Inbyte()
                        If trychar = 24 Then 'CAN = 24
                            Flushinput()
                            xbuff(0) = 6 'ACK
                            Outbyte(xbuff, 0, 1)
                            fileWrite.Close()
                            Return -1L
                        End If
                End Select


            Next

            ' i is 16 only when the For loop ran out without Exit For. The first time,
            ' trychar_victim changes from &H43 to &H15 and 16 more NAK tries follow. Any later
            ' run-out sends three CANs and gives up.
            If i > 15 Then
                If (trychar_victim = &H43) Then
                    trychar_victim = &H15
                Else
                    Flushinput()
                    xbuff(0) = 24 ' CAN=24
                    xbuff(1) = 24 ' CAN=24
                    xbuff(2) = 24 ' CAN=24
                    Outbyte(xbuff, 0, 3)

                    fileWrite.Close()
                    Return -2L
                End If
            Else
                'Here if first header packet is already read
                'SOH = 1st byte of header to identify length
                trychar_victim = 0
                ' With ch = 128, packetsize is 130, so the loop below reads 131 bytes into
                ' packet(0) through packet(130).
                packetsize = ch + 3 - 1
                packetbuff = 0
                While packetbuff <= packetsize
                    trychar = Inbyte()
                    packet(packetbuff) = CType(trychar, Byte)
                    packetbuff += 1
                End While

                ' A packet is accepted if its number byte plus its complement equal 255, its
                ' number is the expected one or the previous one, and its checksum matches.
                If (packet(0) = &HFF - packet(1)) And ((packet(0) = packetno) Or (packet(0) = (packetno - 1))) And (Check(packet, ch)) Then
                    'Write the data of buffer to file

                    If (packet(0) = packetno) Then

                        Dim packetlen As Integer

                        ' maxlen is Int32.MaxValue, so this stays above 128 and packetlen is cut
                        ' to ch.
                        packetlen = CInt(maxlen - byteswrites)

                        If packetlen > ch Then
                            packetlen = ch
                        End If

                        If packetlen > 0 Then

                            Dim srcIndex As Integer
                            Dim lastIndex As Integer
                            srcIndex = 2
                            lastIndex = packetlen - 1 + 2
                            Dim valuenumr As Integer
                            valuenumr = 0
                            While srcIndex <= lastIndex
                                bufprefix(valuenumr) = packet(srcIndex)
                                valuenumr += 1
                                srcIndex += 1
                            End While

                            ' The whole 128-byte bufprefix is written for each new packet.
                            fileWrite.Write(bufprefix, 0, bufprefix.Length)

                            byteswrites += packetlen

                            num = num + 1
                            ' The progress counter adds 132 per packet: SOH, 2 number bytes, 128
                            ' data bytes and the checksum. After 3 packets the label reads "Rx :
                            ' 396 bytes".
                            amountdatasplitreceive += 132

                            FormImposta_NET.Label5.Text = "Rx : " + amountdatasplitreceive.ToString + " bytes"
                            FormImposta_NET.Refresh()

                        End If

                        Dim nextPacket As Integer
                        nextPacket = 0
                        nextPacket = packetno
                        nextPacket += 1
                        ' The packet number wraps as one byte, so after 255 the next expected
                        ' number is 0.
                        nextPacket = nextPacket And &HFF 'CByte
                        packetno = CType(nextPacket, Byte) 'Prossimo numero di packet
                        timeoutvictim = 101
                    End If

                    ' A new packet resets the counter to 101, so this leaves 100. Each repeated
                    ' packet, which is only ACKed and not written, takes one more, and 100 repeats
                    ' in a row reach 0 and cancel.
                    timeoutvictim -= 1

                    If timeoutvictim <= 0 Then
                        Flushinput()
                        xbuff(0) = 24 ' CAN=24
                        xbuff(1) = 24 ' CAN=24
                        xbuff(2) = 24 ' CAN=24
                        Outbyte(xbuff, 0, 3)

                        fileWrite.Close()
                        Return -3L
                    Else

                        xbuff(0) = 6 'ACK
                        Outbyte(xbuff, 0, 1)


                    End If

                Else
                    'Invio sequenza di auto chiusura
                    'e richiesta di invio ritrasmissione
                    Flushinput()
                    ' A packet with a bad complement, unexpected number or wrong checksum is
                    ' discarded, and after a flush a NAK asks the sender to resend it.
                    xbuff(0) = 21 'NAK
                    Outbyte(xbuff, 0, 1)

                End If
            End If


        Loop

    End Function


    ''' <summary>
    ''' Appends 33 read commands for the AP, each prefixed with addr_AP, to the command queue in
    ''' this order. It only queues them and does not wait for replies.
    ''' </summary>
    Private Sub LeggiInfoAP()
        ListBox_SerCmd.Items.Add(addr_AP + "P1")
        ListBox_SerCmd.Items.Add(addr_AP + "NE")
        ListBox_SerCmd.Items.Add(addr_AP + "HZ")
        ListBox_SerCmd.Items.Add(addr_AP + "HW")
        ListBox_SerCmd.Items.Add(addr_AP + "NG")
        ListBox_SerCmd.Items.Add(addr_AP + "NC")
        ListBox_SerCmd.Items.Add(addr_AP + "YG")
        ListBox_SerCmd.Items.Add(addr_AP + "YB")
        ListBox_SerCmd.Items.Add(addr_AP + "YP")
        ListBox_SerCmd.Items.Add(addr_AP + "ND")
        ListBox_SerCmd.Items.Add(addr_AP + "Jl")
        ListBox_SerCmd.Items.Add(addr_AP + "JH")
        ListBox_SerCmd.Items.Add(addr_AP + "GMA")
        ListBox_SerCmd.Items.Add(addr_AP + "GUM")
        ListBox_SerCmd.Items.Add(addr_AP + "NW")
        ListBox_SerCmd.Items.Add(addr_AP + "JR")
        ListBox_SerCmd.Items.Add(addr_AP + "HWS")
        ListBox_SerCmd.Items.Add(addr_AP + "HT")
        ListBox_SerCmd.Items.Add(addr_AP + "HP")
        ListBox_SerCmd.Items.Add(addr_AP + "Hr")
        ListBox_SerCmd.Items.Add(addr_AP + "HPDD")
        ListBox_SerCmd.Items.Add(addr_AP + "HPD4")
        ListBox_SerCmd.Items.Add(addr_AP + "NJD")
        ListBox_SerCmd.Items.Add(addr_AP + "JZ")
        ListBox_SerCmd.Items.Add(addr_AP + "JTWS")

        ListBox_SerCmd.Items.Add(addr_AP + "JTT")
        ListBox_SerCmd.Items.Add(addr_AP + "JTP")
        ListBox_SerCmd.Items.Add(addr_AP + "JTPD4")
        ListBox_SerCmd.Items.Add(addr_AP + "JTPDD")
        ListBox_SerCmd.Items.Add(addr_AP + "JTr")
        ListBox_SerCmd.Items.Add(addr_AP + "YF")
        ListBox_SerCmd.Items.Add(addr_AP + "JRW")
        ListBox_SerCmd.Items.Add(addr_AP + "GPWM")

    End Sub
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ReinizializzaTimeoutScreenSaver()
        ' fg_about is set before the modal dialog opens, so the splash form can tell it was opened
        ' from the About menu.
        fg_about = True
        FormSplashScreen.ShowDialog()
    End Sub
    Private Sub HelpToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Strip_Help.Click, ContentsToolStripMenuItem.Click

        ReinizializzaTimeoutScreenSaver()
        arg_help_view = "Home.htm"
        ' When TipoConnessione is "3" the help viewer opens a different home page.
        If TipoConnessione = "3" Then arg_help_view = "Help_HD208/Home.htm"
        Dim frmHelp As New FormHelpView
        frmHelp.Show()
    End Sub

    Private Sub TreeviewToolStripMenuItem_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeviewToolStripMenuItem.CheckStateChanged
        If TreeviewToolStripMenuItem.Checked = False Then
            Me.SplitContainer1.Panel1Collapsed = True
        Else
            Me.SplitContainer1.Panel1Collapsed = False
        End If
    End Sub

    ''' <summary>
    ''' Lists the server's databases with SHOW DATABASES on MySQL_Connection and returns True when a
    ''' name equals nameDatabase exactly. A MySqlException is swallowed and the result is False.
    ''' </summary>
    Private Function DatabaseExist(ByVal nameDatabase As String) As Boolean
        Dim dbRow As MySqlDataReader = Nothing
        Dim sqlCmd As New MySqlCommand("SHOW DATABASES", MySQL_Connection)
        Try
            dbRow = sqlCmd.ExecuteReader
            While dbRow.Read
                If nameDatabase = dbRow.GetString(0) Then
                    Return True
                End If
            End While
        Catch ex As MySql.Data.MySqlClient.MySqlException

        Finally
            ' The Finally block also runs when True is returned from inside the loop, so the
            ' reader is closed on every path where it was opened.
            If Not dbRow Is Nothing Then
                dbRow.Close()
            End If
        End Try
        Return False
    End Function


    Private Sub LicenzaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LicenzaToolStripMenuItem.Click
        ReinizializzaTimeoutScreenSaver()
        FormLicenza.ShowDialog()
    End Sub

    Private Sub CartellaDiLavoroToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CartellaDiLavoroToolStripMenuItem.Click
        ReinizializzaTimeoutScreenSaver()
        FormCartellaDiLavoro.ShowDialog()
    End Sub

    ''' <summary>
    ''' Queues the "ND" command and raises fg_new_command and fg_parsing_enable, so the queued
    ''' command and its reply are handled through the shared command flags.
    ''' </summary>
    Private Sub VerificaStrumento()
        ListBox_SerCmd.Items.Add(addr_AP + "ND")
        fg_new_command = True
        fg_parsing_enable = True
    End Sub

End Class
