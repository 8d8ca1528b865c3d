' Builds text commands for networked instruments and appends them to ListBox_SerCmd, which every
' method here uses to hold outgoing commands. The two HD208 routines are step machines driven by a
' shared flag: step 0 builds and queues a command and arms cntTimeOut, and later steps, chosen by
' the flag's value, finish with a result message, an audit record and a value written to
' SetHD208_state. The LoRa and GSM readers send one query per value of a step counter, using a
' sent-flag so that repeated calls in the same step queue nothing new. Other routines save a
' filtered Modbus list to a text file, start an external HID terminal program, and queue
' info-field writes and reads.
Imports System.IO
Partial Public Class MDIParent1
    Inherits Form

    ''' <summary>
    ''' Steps through fg_req_ED_isteresi on each call: -1 reports 64 and exits, 0 sends, 1 waits, 2
    ''' and 3 close the exchange. Any other value does nothing except release the form reference.
    ''' </summary>
    Private Sub SetHD208_isteresi()
        Dim objFrm As FormImposta_ED_HD208 = My.Forms.FormImposta_ED_HD208
        ' This is the value written to SetHD208_state in every branch that ends the exchange (-1,
        ' 2 and 3).
        Dim stato As Integer = 64

        Select Case fg_req_ED_isteresi
            Case -1
                SetHD208_state = stato
                Exit Sub
            Case 0
                ' The flag moves to 1 before the command is built, so the next call counts down
                ' the timeout instead of queuing the same command again.
                fg_req_ED_isteresi = 1
                ' Case 1 counts this down by one per call and resets the flag to 0 when it reaches
                ' 1. Starting from 300, that happens after 299 waiting calls, and the 300th call
                ' queues the command again.
                cntTimeOut = 300
                objFrm.Label5.Text = StringaTesto(3255) 'scrittura isteresi...

                ' Each selected channel appends ";index;value" using a zero-based index, so flag
                ' _1 maps to "0" and flag _12 to "11". For example, channels 1 and 3 give
                ' ";0;v1;2;v3". With no channel selected the command is just "Td".
                Dim comando As String = ""
                '---------------- attiva interruzione letture -----------------
                Dim campo1 As String

                If fg_req_ED_isteresi_1 = True Then
                    ' Convert.ToString turns an empty selection (Nothing) into an empty string, so
                    ' an unselected combo box still yields a string for the conversion call. Its
                    ' result is appended as returned.
                    campo1 = Convert.ToString(objFrm.ComboBox_9B_I1.SelectedItem)
                    campo1 = ConvertiStringaToSecondi(campo1)
                    ' The twelve blocks run in fixed order, so channel entries always appear in
                    ' ascending index order whatever order the user changed them in.
                    comando &= ";" & "0" & ";" & campo1
                End If

                If fg_req_ED_isteresi_2 = True Then
                    campo1 = Convert.ToString(objFrm.ComboBox_9B_I2.SelectedItem)
                    campo1 = ConvertiStringaToSecondi(campo1)
                    comando &= ";" & "1" & ";" & campo1
                End If

                If fg_req_ED_isteresi_3 = True Then
                    campo1 = Convert.ToString(objFrm.ComboBox_9B_I3.SelectedItem)
                    campo1 = ConvertiStringaToSecondi(campo1)
                    comando &= ";" & "2" & ";" & campo1
                End If

                If fg_req_ED_isteresi_4 = True Then
                    campo1 = Convert.ToString(objFrm.ComboBox_9B_I4.SelectedItem)
                    campo1 = ConvertiStringaToSecondi(campo1)
                    comando &= ";" & "3" & ";" & campo1
                End If

                If fg_req_ED_isteresi_5 = True Then
                    campo1 = Convert.ToString(objFrm.ComboBox_9B_I5.SelectedItem)
                    campo1 = ConvertiStringaToSecondi(campo1)
                    comando &= ";" & "4" & ";" & campo1
                End If

                If fg_req_ED_isteresi_6 = True Then
                    campo1 = Convert.ToString(objFrm.ComboBox_9B_I6.SelectedItem)
                    campo1 = ConvertiStringaToSecondi(campo1)
                    comando &= ";" & "5" & ";" & campo1
                End If

                If fg_req_ED_isteresi_7 = True Then
                    campo1 = Convert.ToString(objFrm.ComboBox_9B_I7.SelectedItem)
                    campo1 = ConvertiStringaToSecondi(campo1)
                    comando &= ";" & "6" & ";" & campo1
                End If

                If fg_req_ED_isteresi_8 = True Then
                    campo1 = Convert.ToString(objFrm.ComboBox_9B_I8.SelectedItem)
                    campo1 = ConvertiStringaToSecondi(campo1)
                    comando &= ";" & "7" & ";" & campo1
                End If

                If fg_req_ED_isteresi_9 = True Then
                    campo1 = Convert.ToString(objFrm.ComboBox_9B_I9.SelectedItem)
                    campo1 = ConvertiStringaToSecondi(campo1)
                    comando &= ";" & "8" & ";" & campo1
                End If

                If fg_req_ED_isteresi_10 = True Then
                    campo1 = Convert.ToString(objFrm.ComboBox_9B_I10.SelectedItem)
                    campo1 = ConvertiStringaToSecondi(campo1)
                    comando &= ";" & "9" & ";" & campo1
                End If

                If fg_req_ED_isteresi_11 = True Then
                    campo1 = Convert.ToString(objFrm.ComboBox_9B_I11.SelectedItem)
                    campo1 = ConvertiStringaToSecondi(campo1)
                    comando &= ";" & "10" & ";" & campo1
                End If

                If fg_req_ED_isteresi_12 = True Then
                    campo1 = Convert.ToString(objFrm.ComboBox_9B_I12.SelectedItem)
                    campo1 = ConvertiStringaToSecondi(campo1)
                    comando &= ";" & "11" & ";" & campo1
                End If


                ' The address is formatted as three digits with leading zeros, so IndirizzoSetup 5
                ' gives "<005>Td;0;v1". CInt rounds a fractional value before formatting.
                ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">" & "Td" & comando)

                '---------------- aggiorna database -----------------
                Dim instrProg As String = Info_NET(matr, CInt(IndirizzoSetup)).InstrType & "_" & Info_NET(matr, CInt(IndirizzoSetup)).MacAddress

                ' traccia Activity
                Info_Activity.dateActivity = Now
                ' The category is the label text just set, so the audit record holds the same
                ' localized message the user sees. The remark is the instrument type and MAC
                ' address joined by an underscore.
                Info_Activity.category = objFrm.Label5.Text
                Info_Activity.remark = instrProg
                Dim objpar As String = ""
                Dim parameter As String = ""
                ' This runs every time step 0 executes, including each resend after a timeout, so
                ' every retry leaves its own audit entry. Both extra parameters are empty strings.
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, objpar, parameter)


            Case 1
                ' The guard keeps the shared counter from going below zero.
                If cntTimeOut > 0 Then cntTimeOut -= 1
                If cntTimeOut = 1 Then
                    fg_req_ED_isteresi = 0
                End If
            ' Reaching 2 ends the exchange: the flag goes to -1, so later calls only report the
            ' state, and the timeout is re-armed at 300 for the next exchange.
            Case 2 'ricevuto ACK
                fg_req_ED_isteresi = -1
                SetHD208_state = stato
                cntTimeOut = 300
                ' The success message is shown on the form and, through the category below,
                ' written to the audit trail.
                objFrm.Label5.Text = StringaTesto(3256) ''scrittura isteresi effettuata
                '---------------- aggiorna database -----------------
                Dim instrProg As String = Info_NET(matr, CInt(IndirizzoSetup)).InstrType & "_" & Info_NET(matr, CInt(IndirizzoSetup)).MacAddress

                ' traccia Activity
                Info_Activity.dateActivity = Now
                Info_Activity.category = objFrm.Label5.Text
                Info_Activity.remark = instrProg
                Dim objpar As String = ""
                Dim parameter As String = ""
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, objpar, parameter)


            ' Mirrors the success branch except for the message. Both set the flag to -1, so an
            ' error reply ends the exchange without a retry.
            Case 3 'ricevuto errore
                fg_req_ED_isteresi = -1
                SetHD208_state = stato
                cntTimeOut = 300
                objFrm.Label5.Text = StringaTesto(3257) ''errore scrittura isteresi
                '---------------- aggiorna database -----------------
                Dim instrProg As String = Info_NET(matr, CInt(IndirizzoSetup)).InstrType & "_" & Info_NET(matr, CInt(IndirizzoSetup)).MacAddress

                ' traccia Activity
                Info_Activity.dateActivity = Now
                Info_Activity.category = objFrm.Label5.Text
                Info_Activity.remark = instrProg
                Dim objpar As String = ""
                Dim parameter As String = ""
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, objpar, parameter)


        End Select
        ' Clearing the variable drops only this local reference; the default form instance held by
        ' My.Forms stays alive.
        objFrm = Nothing
    End Sub
    ''' <summary>
    ''' Uses the same step pattern as SetHD208_isteresi on fg_modify_channel_meas, reporting 65.
    ''' There is no case 1, so nothing counts cntTimeOut down here and the command is never resent.
    ''' Values 3, 4 and 5 all take the error path, and other values do nothing.
    ''' </summary>
    Private Sub SetHD208_modify_channel_meas()
        Dim objFrm As FormImposta_ED_HD208 = My.Forms.FormImposta_ED_HD208

        Select Case fg_modify_channel_meas
            Case -1 '65
                SetHD208_state = 65
                Exit Sub
            Case 0
                '--------------attiva modifica canali e misure-----------------
                fg_modify_channel_meas = 1
                ' cntTimeOut is the same counter SetHD208_isteresi uses, so this assignment also
                ' resets any countdown that method has in progress.
                cntTimeOut = 300
                objFrm.Label5.Text = StringaTesto(3504)  'modifica canali e misure...

                Dim comando As String = ""

                ' comando stays empty, so the queued text is always "<nnn>D8;" with a trailing
                ' semicolon and no arguments, for example "<012>D8;".
                Dim cmd_diagn As String = "<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">" & "D8;" & comando
                ListBox_SerCmd.Items.Add(cmd_diagn)


                ' traccia Activity
                Info_Activity.dateActivity = Now
                Info_Activity.category = objFrm.Label5.Text
                ' Unlike the hysteresis routine, the remark here is empty, so these audit records
                ' carry no instrument identifier.
                Info_Activity.remark = ""
                Dim objpar As String = ""
                Dim parameter As String = ""
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, objpar, parameter)


            ' Success does not re-arm cntTimeOut, unlike the hysteresis routine's ACK branch.
            Case 2
                fg_modify_channel_meas = -1
                SetHD208_state = 65
                objFrm.Label5.Text = StringaTesto(3505)  '-----------modifica canali e misure effettuata

                ' traccia Activity
                Info_Activity.dateActivity = Now
                Info_Activity.category = objFrm.Label5.Text
                Info_Activity.remark = ""
                Dim objpar As String = ""
                Dim parameter As String = ""
                AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, objpar, parameter)


            ' The three reply codes share one handling, and this path writes no audit record,
            ' unlike the start and success branches.
            Case 3, 4, 5
                objFrm.Label5.Text = StringaTesto(3507)  'errore modifica stato
                SetHD208_state = 65
                fg_modify_channel_meas = -1
        End Select

        objFrm = Nothing
    End Sub
    ''' <summary>
    ''' Removes lines starting with "&lt;" or "/" from the text, then asks for a file name and
    ''' writes what remains.
    ''' </summary>
    Private Sub SalvaListaModbus(ByVal testo As String)

        ' Trimming first drops leading and trailing blank space, so an empty entry is not produced
        ' at either end.
        Dim lines As String() = testo.Trim.Split(ControlChars.CrLf)
        Dim sb As New System.Text.StringBuilder
        For i As Integer = 0 To lines.Length - 1
            ' Any line feed still inside an entry after the split is removed, and the entry is
            ' then trimmed of surrounding spaces.
            If lines(i).Contains(vbLf) = True Then
                lines(i) = lines(i).Replace(vbLf, "")
            End If
            lines(i) = lines(i).Trim()
            ' An empty entry starts with neither character and is kept as a bare CRLF. For
            ' example, "<001>X", "/ note", "A;1", "B;2" become "A;1" CRLF "B;2" CRLF.
            If (Not lines(i).StartsWith("<")) AndAlso (Not lines(i).StartsWith("/")) Then
                sb.Append(lines(i) & ControlChars.CrLf)
            End If
        Next
        ' The final Trim removes the trailing CRLF after the last kept line, as well as any
        ' leading blank lines.
        testo = sb.ToString.Trim

        ' SaveFileDialog1
        Dim nome As String = nameDevice_ListaModbus
        ' The dialog suggests nameDevice_ListaModbus as the file name, opens in DirectoryDati,
        ' offers only .txt files, and asks before overwriting an existing file.
        With saveFileDialog1
            .InitialDirectory = DirectoryDati
            .DefaultExt = "txt"
            .FileName = nome
            .Filter = StringaTesto(1546) & " (*.txt)|*.txt"
            .FilterIndex = 1
            .OverwritePrompt = True
            .Title = StringaTesto(2130)
        End With


        If saveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

            Try
                nome = saveFileDialog1.FileName
                Dim percorso As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments

                ' FileName from the dialog is an absolute path, and Path.Combine returns its
                ' second argument when that argument is rooted, so the file is written where the
                ' user chose and the Documents folder is not used.
                Dim filePercorso = System.IO.Path.Combine(percorso, nome)
                ' The success box appears only after a completed write. Any exception is shown
                ' to the user by the Catch as an error message.
                File.WriteAllText(filePercorso, testo.Trim)
                MessageBox.Show(StringaTesto(2179), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Information)  ' informazione salvataggio corretto
            Catch ex As Exception
                MessageBox.Show(ex.Message, NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Else
        End If

    End Sub
    ''' <summary>
    ''' Maps tipo 0 to "GNT" and tipo 1 to "DNT"; any other value leaves the argument string empty.
    ''' Connecting_HID(True) runs before the launch even when startProcess is False.
    ''' </summary>
    Private Sub goTerminalHid(ByVal tipo As Integer)
        Dim Arg As String = ""
        Select Case tipo
            Case Is = 0
                Arg = "GNT"
            Case Is = 1
                Arg = "DNT"
        End Select

        Connecting_HID(True)

        Try
            If startProcess Then
                Dim progTextLanguage As String = Language
                If progTextLanguage = "ESP" Then progTextLanguage = "SPA"

                Dim dirAppl As String = GetAppDir()

                Dim prog As String = "HID_CP2110_Terminal"
                ' The path is built by plain concatenation, so GetAppDir must return a folder
                ' ending in a separator. For example, "X:\App\" becomes
                ' "X:\App\HID_CP2110_Terminal\HID_CP2110_Terminal.exe".
                Dim pathexe As String = dirAppl & "HID_CP2110_Terminal\" & prog & ".exe"

                Dim app As Process = New Process

                With app
                    .StartInfo.UseShellExecute = True
                    .StartInfo.Arguments = Arg
                    .StartInfo.FileName = pathexe
                    ' With UseShellExecute True, "runas" requests elevation. If the user declines,
                    ' Start throws and the Catch shows the error.
                    .StartInfo.Verb = "runas"
                    ' Start returns once the process is launched; this method does not wait for
                    ' the terminal to exit.
                    .Start()
                End With


            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    ''' <summary>
    ''' Queues the password command first, then every entry of campi in index order. If campi holds
    ''' strings, VB's comparison with Nothing treats an empty string like Nothing, so empty entries
    ''' are skipped as well.
    ''' </summary>
    Private Sub ScriviInfoAP()
        '** scrittura campi info 
        ListBox_SerCmd.Items.Add(addr_AP & "PW;" & CStr(loginPassword))
        For n As Integer = 0 To campi.Length - 1
            If campi(n) <> Nothing Then
                ListBox_SerCmd.Items.Add(campi(n))
            End If
        Next
    End Sub
    ''' <summary>
    ''' Does the same as ScriviInfoAP, including the addr_AP prefix on the password command.
    ''' </summary>
    Private Sub ScriviInfoRE()
        '** scrittura campi info 
        ListBox_SerCmd.Items.Add(addr_AP & "PW;" & CStr(loginPassword))
        For n As Integer = 0 To campi.Length - 1
            If campi(n) <> Nothing Then
                ListBox_SerCmd.Items.Add(campi(n))
            End If
        Next
    End Sub
    ''' <summary>
    ''' The contents of campi are not sent; the array is only tested for length, and a single fixed
    ''' "SP;1;5;0" command is queued when it has at least one element.
    ''' </summary>
    Private Sub ScriviInfoED()
        '** scrittura campi info ED
        If campi.Length > 0 Then

            ListBox_SerCmd.Items.Add("<" & String.Format("{0:000}", CInt(IndirizzoSetup)) & ">" & "SP;1;5;0")
        End If

    End Sub
    Private Sub LeggiInfoRE()
        ' Queues a single "BM" command with the addr_AP prefix.
        ListBox_SerCmd.Items.Add(addr_AP & "BM")'cp torna al menu campi informativi 
    End Sub
    ''' <summary>
    ''' Each value of statoLeggiInfoLORA from 0 to 15 queues one query, and 16 ends the sequence.
    ''' This method never increments the counter or clears fgLeggiInfoLORA_inviato, so the next
    ''' query is queued only after both have been changed. Values -1, below -1 and above 16 do
    ''' nothing.
    ''' </summary>
    Private Sub LeggiInfoLORA()
        Select Case statoLeggiInfoLORA
            Case Is = -1
            Case Is = 0
                ' The sent-flag makes repeated calls in the same step queue the query only once.
                If fgLeggiInfoLORA_inviato = False Then
                    fgLeggiInfoLORA_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "lDEG")
                End If
            Case Is = 1
                If fgLeggiInfoLORA_inviato = False Then
                    fgLeggiInfoLORA_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "lJEG")
                End If
            Case Is = 2
                If fgLeggiInfoLORA_inviato = False Then
                    fgLeggiInfoLORA_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "lJTG")
                End If
            Case Is = 3
                If fgLeggiInfoLORA_inviato = False Then
                    fgLeggiInfoLORA_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "lAKG")
                End If
            Case Is = 4
                If fgLeggiInfoLORA_inviato = False Then
                    fgLeggiInfoLORA_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "lDAG")
                End If
            Case Is = 5
                If fgLeggiInfoLORA_inviato = False Then
                    fgLeggiInfoLORA_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "lNSKG")
                End If
            Case Is = 6
                If fgLeggiInfoLORA_inviato = False Then
                    fgLeggiInfoLORA_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "lASKG")
                End If

            Case Is = 7
                If fgLeggiInfoLORA_inviato = False Then
                    fgLeggiInfoLORA_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "lREG")
                End If
            Case Is = 8
                If fgLeggiInfoLORA_inviato = False Then
                    fgLeggiInfoLORA_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "lPG")
                End If
            Case Is = 9
                If fgLeggiInfoLORA_inviato = False Then
                    fgLeggiInfoLORA_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "lING")
                End If
            Case Is = 10
                If fgLeggiInfoLORA_inviato = False Then
                    fgLeggiInfoLORA_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "lATG")
                End If
            Case Is = 11
                If fgLeggiInfoLORA_inviato = False Then
                    fgLeggiInfoLORA_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "lCMG")
                End If
            Case Is = 12
                If fgLeggiInfoLORA_inviato = False Then
                    fgLeggiInfoLORA_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "lR1DG")
                End If
            Case Is = 13
                If fgLeggiInfoLORA_inviato = False Then
                    fgLeggiInfoLORA_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "lR2DG")
                End If
            Case Is = 14
                If fgLeggiInfoLORA_inviato = False Then
                    fgLeggiInfoLORA_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "lR2DRG")
                End If
            Case Is = 15
                If fgLeggiInfoLORA_inviato = False Then
                    fgLeggiInfoLORA_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "lR2FG")
                End If
            Case Is = 16
                ' Setting the counter to -1 and clearing fg_leggiInfoLORA stops further queries
                ' before the form is refreshed with the values read.
                statoLeggiInfoLORA = -1
                fg_leggiInfoLORA = False
                AggiornaImpostaLORA()
        End Select
    End Sub
    ''' <summary>
    ''' Follows the same pattern as LeggiInfoLORA over steps 0 to 33 with fgLeggiInfoGSM_inviato,
    ''' finishing at step 34. Values -1, below -1 and above 34 do nothing.
    ''' </summary>
    Private Sub LeggiInfoGSM()
        Select Case statoLeggiInfoGSM
            Case Is = -1
            Case Is = 0
                If fgLeggiInfoGSM_inviato = False Then
                    fgLeggiInfoGSM_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GGPRSUSER")
                End If
            Case Is = 1
                If fgLeggiInfoGSM_inviato = False Then
                    fgLeggiInfoGSM_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GGPRSPSW")
                End If
            Case Is = 2
                If fgLeggiInfoGSM_inviato = False Then
                    fgLeggiInfoGSM_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GGPIN")
                End If

            Case Is = 3
                If fgLeggiInfoGSM_inviato = False Then
                    fgLeggiInfoGSM_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GGAPN")
                End If
            Case Is = 4
                If fgLeggiInfoGSM_inviato = False Then
                    fgLeggiInfoGSM_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GGRETEMAIL")
                End If
            Case Is = 5
                If fgLeggiInfoGSM_inviato = False Then
                    fgLeggiInfoGSM_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GGSMTPUSER")
                End If
            Case Is = 6
                If fgLeggiInfoGSM_inviato = False Then
                    fgLeggiInfoGSM_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GGSMTPPSW")
                End If

            Case Is = 7
                If fgLeggiInfoGSM_inviato = False Then
                    fgLeggiInfoGSM_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GGSMTPSERVER")
                End If

            Case Is = 8
                If fgLeggiInfoGSM_inviato = False Then
                    fgLeggiInfoGSM_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GGSMTPPORT")
                End If
            Case Is = 9
                If fgLeggiInfoGSM_inviato = False Then
                    fgLeggiInfoGSM_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GGSMTPCFG")
                End If
            Case Is = 10
                If fgLeggiInfoGSM_inviato = False Then
                    fgLeggiInfoGSM_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GGFTPSERVER")
                End If
            Case Is = 11
                If fgLeggiInfoGSM_inviato = False Then
                    fgLeggiInfoGSM_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GGFTPUSER")
                End If
            Case Is = 12
                If fgLeggiInfoGSM_inviato = False Then
                    fgLeggiInfoGSM_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GGFTPPSW")
                End If

            Case Is = 13
                If fgLeggiInfoGSM_inviato = False Then
                    fgLeggiInfoGSM_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GGFTPFILEDEST")
                End If
            Case Is = 14
                If fgLeggiInfoGSM_inviato = False Then
                    fgLeggiInfoGSM_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GGFTPPORT")
                End If


            Case Is = 15
                If fgLeggiInfoGSM_inviato = False Then
                    fgLeggiInfoGSM_inviato = True
                    ' Steps 15 to 18 send the same request with index 0 to 3, and steps 19 to 22
                    ' do the same for GGNUM.
                    ListBox_SerCmd.Items.Add(addr_AP & "GGEMAIL;0")
                End If
            Case Is = 16
                If fgLeggiInfoGSM_inviato = False Then
                    fgLeggiInfoGSM_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GGEMAIL;1")
                End If
            Case Is = 17
                If fgLeggiInfoGSM_inviato = False Then
                    fgLeggiInfoGSM_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GGEMAIL;2")
                End If

            Case Is = 18
                If fgLeggiInfoGSM_inviato = False Then
                    fgLeggiInfoGSM_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GGEMAIL;3")
                End If

            Case Is = 19
                If fgLeggiInfoGSM_inviato = False Then
                    fgLeggiInfoGSM_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GGNUM;0")
                End If
            Case Is = 20
                If fgLeggiInfoGSM_inviato = False Then
                    fgLeggiInfoGSM_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GGNUM;1")
                End If
            Case Is = 21
                If fgLeggiInfoGSM_inviato = False Then
                    fgLeggiInfoGSM_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GGNUM;2")
                End If
            Case Is = 22
                If fgLeggiInfoGSM_inviato = False Then
                    fgLeggiInfoGSM_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GGNUM;3")
                End If


            Case Is = 23
                If fgLeggiInfoGSM_inviato = False Then
                    fgLeggiInfoGSM_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GGLA")
                End If
            Case Is = 24
                If fgLeggiInfoGSM_inviato = False Then
                    fgLeggiInfoGSM_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GGFP")
                End If
            Case Is = 25
                If fgLeggiInfoGSM_inviato = False Then
                    fgLeggiInfoGSM_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GGEP")
                End If
            Case Is = 26
                If fgLeggiInfoGSM_inviato = False Then
                    fgLeggiInfoGSM_inviato = True
                    ' This step sends "BP" without the GG prefix the neighbouring steps use.
                    ListBox_SerCmd.Items.Add(addr_AP & "BP")
                End If

            Case Is = 27
                If fgLeggiInfoGSM_inviato = False Then
                    fgLeggiInfoGSM_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GGTCPSERVER")
                End If
            Case Is = 28
                If fgLeggiInfoGSM_inviato = False Then
                    fgLeggiInfoGSM_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GGTCPSERVERPORT")
                End If
            Case Is = 29
                If fgLeggiInfoGSM_inviato = False Then
                    fgLeggiInfoGSM_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GGTC")
                End If
            Case Is = 30
                If fgLeggiInfoGSM_inviato = False Then
                    fgLeggiInfoGSM_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GGSMSENCODE") ' ENCODE
                End If


            Case Is = 31
                If fgLeggiInfoGSM_inviato = False Then
                    fgLeggiInfoGSM_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GURL")'inserimento url richiesta http 
                End If

            Case Is = 32
                If fgLeggiInfoGSM_inviato = False Then
                    fgLeggiInfoGSM_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GGHP")'inserimento header richiesta http 
                End If

            Case Is = 33 'range email type 
                If fgLeggiInfoGSM_inviato = False Then
                    fgLeggiInfoGSM_inviato = True
                    ListBox_SerCmd.Items.Add(addr_AP & "GGSMTPSTYLE")
                End If


            Case Is = 34
                ' Resetting the counter to -1 and clearing fg_leggiInfoGSM stops the sequence
                ' before AggiornaImpostaGSM refreshes the settings.
                statoLeggiInfoGSM = -1
                fg_leggiInfoGSM = False
                AggiornaImpostaGSM()

        End Select
    End Sub
    Private Sub ScriviInfoAPW()

    End Sub

End Class
