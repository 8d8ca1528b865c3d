' Drives a set of polled command steps that queue text commands for the access point into
' ListBox_SerCmd and watch a shared cntTimeOut counter. Each step keeps its own fg_CMD_* state,
' which moves through -1 (finished), 0 (send), 1 (waiting) and 2 or 3 (answer outcomes labelled
' time out and G-BUS), and writes its own step code into GetIni_NET. The file also builds a JSON
' description of the network's devices and channels from Info_AP and Info_NET for the current
' matr, and parses compact date-time strings. It also opens or closes the connection chosen by
' TipoConnessione, runs the TCP server with its audit-trail entry, and handles messages from
' connected TCP clients.
Imports System.Math
Imports System.Collections.Generic
Imports HD35AP_S.ClassDatiStrumento
Imports HD35AP_S.ClassDatiStrumento_NET
Imports MySql.Data.MySqlClient
Imports System.Text
Imports System.Net.Sockets
Imports System.Drawing.Printing
Imports System.Net.Dns

Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Polled step with code 68 that queues "GGS" only for the six listed model strings; any other
    ''' model records the code at once, marks the step finished and re-arms the counter without
    ''' sending anything.
    ''' </summary>
    Private Sub GetCMD_GGS()
        Dim CMD As Int32 = 68
        If (Info_AP(matr).InstrModel = "HD35APG" Or
                Info_AP(matr).InstrModel = "HD35AP3G" Or
                Info_AP(matr).InstrModel = "HD35AP4G" Or
                Info_AP(matr).InstrModel = "HD35APGS" Or
                Info_AP(matr).InstrModel = "HD35AP3GS" Or
                Info_AP(matr).InstrModel = "HD35AP4GS") Then '04/04/2018    
            ' In state 0 the command is queued and the counter armed at 300. State 1 counts down
            ' on each call, and when the counter reaches 1 (299 calls later) the state returns to
            ' 0, so the next call queues the command again. States 2 and 3 are never set here, so
            ' they must be set elsewhere when the outcome is known.
            Select Case fg_CMD_GGS
                Case -1
                    GetIni_NET = CMD
                Case 0
                    fg_CMD_GGS = 1
                    Dim cmd_GGS As String = addr_AP & "GGS"
                    ListBox_SerCmd.Items.Add(cmd_GGS)
                    cntTimeOut = 300

                Case 1
                    If (cntTimeOut > 0) Then
                        cntTimeOut -= 1
                    End If
                    ' The resend fires only on the call that leaves the counter at exactly 1; a
                    ' counter already at 0 stays at 0 and never triggers it.
                    If cntTimeOut = 1 Then
                        fg_CMD_GGS = 0
                    End If
                ' Both outcome states record the step code, finish the step and restore the
                ' counter to 300 for whichever step runs next.
                Case 2 'time out
                    GetIni_NET = CMD
                    fg_CMD_GGS = -1
                    cntTimeOut = 300
                Case 3 '***G-BUS***
                    GetIni_NET = CMD
                    fg_CMD_GGS = -1
                    cntTimeOut = 300
            End Select
        Else
            GetIni_NET = CMD
            fg_CMD_GGS = -1
            cntTimeOut = 300
        End If

    End Sub

    ''' <summary>
    ''' Same polled pattern as GetCMD_GGS with code 69 and command "GWw", limited to the two listed
    ''' model strings; other models finish immediately.
    ''' </summary>
    Private Sub getCMD_GW_w()
        Dim CMD As Int32 = 69
        If (Info_AP(matr).InstrModel = "HD35APW" Or Info_AP(matr).InstrModel = "HD35APR") Then
            Select Case fg_CMD_GW_w
                Case -1
                    GetIni_NET = CMD
                Case 0
                    fg_CMD_GW_w = 1
                    Dim cmd_Bw As String = addr_AP & "GWw"
                    ListBox_SerCmd.Items.Add(cmd_Bw)
                    cntTimeOut = 300

                Case 1
                    If (cntTimeOut > 0) Then
                        cntTimeOut -= 1
                    End If
                    If cntTimeOut = 1 Then
                        fg_CMD_GW_w = 0
                    End If
                Case 2 'time out
                    GetIni_NET = CMD
                    fg_CMD_GW_w = -1
                    cntTimeOut = 300
                Case 3 '***G-BUS***
                    GetIni_NET = CMD
                    fg_CMD_GW_w = -1
                    cntTimeOut = 300
            End Select
        Else
            GetIni_NET = CMD
            fg_CMD_GW_w = -1
            cntTimeOut = 300
        End If

    End Sub

    ''' <summary>
    ''' Polled step that queues "JRW". Its code is 70, or 72 when fg_reqBX_BK is 1, so every place
    ''' it writes GetIni_NET uses the adjusted code.
    ''' </summary>
    Private Sub getCMD_JRW()   '24/11/2015
        Dim CMD As Int32 = 70
        If (fg_reqBX_BK = 1) Then '16/03/2016   versione BX
            CMD = 72
        End If
        Select Case fg_CMD_JRW
            Case -1
                GetIni_NET = CMD
            Case 0
                fg_CMD_JRW = 1
                Dim cmd_JRW As String = addr_AP & "JRW"
                ListBox_SerCmd.Items.Add(cmd_JRW)
                cntTimeOut = 300
            Case 1
                If (cntTimeOut > 0) Then
                    cntTimeOut -= 1
                End If
                If cntTimeOut = 1 Then
                    fg_CMD_JRW = 0
                End If
            Case 2 'time out
                GetIni_NET = CMD
                fg_CMD_JRW = -1
                cntTimeOut = 300
            Case 3    '***G-BUS***
                GetIni_NET = CMD
                fg_CMD_JRW = -1
                cntTimeOut = 300
        End Select
    End Sub

    ''' <summary>
    ''' Polled step with code 71 that queues "Bi", but first checks the firmware version unless
    ''' TipoConnessione is 3. A too-old firmware skips straight to code 72 without sending.
    ''' </summary>
    Private Sub getCMD_B_i()     '14/10/2016
        Dim CMD As Int32 = 71
        Dim version As String = Info_AP(matr).InstrFirmVer ' 00.112
        Dim NumVer As Int32 = 0
        If (TipoConnessione <> 3) Then
            Try
                Dim xx() As String
                ' Only the part before any "-" is parsed, and the version becomes major*1000 +
                ' minor. For example "00.112" gives 0*1000+112 = 112, so the step goes ahead,
                ' while "00.105-x" gives 105, which is below 109, so code 72 is written and the
                ' sub exits.
                If (version.Contains("-")) Then
                    Dim tstr() As String = version.Split("-")
                    xx = tstr(0).Split(".")
                Else
                    xx = version.Split(".")
                End If
                NumVer = Convert.ToInt32(xx(0)) * 1000
                NumVer += Convert.ToInt32(xx(1))
                If (NumVer < 109) Then                         '17/05/2021
                    CMD = 72
                    GetIni_NET = CMD
                    cntTimeOut = 300
                    Exit Sub
                End If
            Catch ex As Exception
            End Try
        End If


        Select Case fg_CMD_B_i
            Case -1
                GetIni_NET = CMD
            Case 0
                fg_CMD_B_i = 1
                Dim cmd_Bi As String = addr_AP & "Bi"
                ListBox_SerCmd.Items.Add(cmd_Bi)
                cntTimeOut = 300
            Case 1
                If (cntTimeOut > 0) Then
                    cntTimeOut -= 1
                End If
                If cntTimeOut = 1 Then
                    fg_CMD_B_i = 0
                End If
            Case 2 'time out
                GetIni_NET = CMD
                fg_CMD_B_i = -1
                cntTimeOut = 300
            Case 3    '***G-BUS***
                GetIni_NET = CMD
                fg_CMD_B_i = -1
                cntTimeOut = 300
        End Select
    End Sub

    ''' <summary>
    ''' Polled step with code 72 that queues "Bt" after the same firmware check as getCMD_B_i. Here
    ''' the parse is inside the Try, so parse failures fall through to the state machine in the same
    ''' way.
    ''' </summary>
    Private Sub getCMD_B_t()     '14/10/2016
        Dim CMD As Int32 = 72
        Try                                                  '17/05/2021
            Dim version As String = Info_AP(matr).InstrFirmVer
            Dim NumVer As Int32 = 0
            If (TipoConnessione <> 3) Then
                Dim xx() As String
                If (version.Contains("-")) Then
                    Dim tstr() As String = version.Split("-")
                    xx = tstr(0).Split(".")
                Else
                    xx = version.Split(".")
                End If
                NumVer = Convert.ToInt32(xx(0)) * 1000
                NumVer += Convert.ToInt32(xx(1))
                ' Firmware below 109 records code 72 and leaves without queuing "Bt" and without
                ' touching fg_CMD_B_t.
                If (NumVer < 109) Then
                    CMD = 72
                    GetIni_NET = CMD
                    cntTimeOut = 300
                    Exit Sub
                End If
            End If
        Catch ex As Exception

        End Try


        Select Case fg_CMD_B_t
            Case -1
                GetIni_NET = CMD
            Case 0
                fg_CMD_B_t = 1
                Dim cmd_Bt As String = addr_AP & "Bt"
                ListBox_SerCmd.Items.Add(cmd_Bt)
                cntTimeOut = 300
            Case 1
                If (cntTimeOut > 0) Then
                    cntTimeOut -= 1
                End If
                If cntTimeOut = 1 Then
                    fg_CMD_B_t = 0
                End If
            Case 2 'time out
                GetIni_NET = CMD
                fg_CMD_B_t = -1
                cntTimeOut = 300
            Case 3    '***G-BUS***
                GetIni_NET = CMD
                fg_CMD_B_t = -1
                cntTimeOut = 300
        End Select
    End Sub


    ''' <summary>
    ''' Polled step with code 73 for the alarm-list commands. When fg_comando_RTA is False the step
    ''' is finished at once.
    ''' </summary>
    Private Sub GetCMD_RTA()
        Dim CMD As Int32 = 73
        If (fg_comando_RTA = False) Then
            fg_CMD_RTA = -1
            GetIni_NET = CMD
            Exit Sub
        End If
        Select Case fg_CMD_RTA
            ' Unlike the other steps, state -1 does nothing here, so GetIni_NET is written only
            ' through the disabled path or the outcome states.
            Case -1
            Case 0
                ' The database lookup runs first, and ListaStartBackgroundAlarmList is read right
                ' after it. Every entry in the list is queued as its own command, and the state
                ' goes to 1 only if at least one entry exists; an empty list finishes the step.
                CercoDataBase_LastDateTime_ALarmList_MySQL()
                If (ListaStartBackgroundAlarmList.Count > 0) Then
                    For i = 0 To ListaStartBackgroundAlarmList.Count - 1
                        ListBox_SerCmd.Items.Add(ListaStartBackgroundAlarmList.Item(i))
                        fg_CMD_RTA = 1
                    Next
                Else
                    fg_CMD_RTA = -1
                End If
                ' The list is cleared after queuing so the same entries are not sent twice on a
                ' later pass.
                ListaStartBackgroundAlarmList.Clear()
                ' A much longer wait of 5000 calls is used here than the 300 of the other steps.
                cntTimeOut = 5000

            ' When the wait runs out, the step gives up and is finished without resending, unlike
            ' the other steps, which return to state 0.
            Case 1
                If (cntTimeOut > 0) Then
                    cntTimeOut -= 1
                Else
                    fg_CMD_RTA = -1
                End If

            ' The two outcomes differ only in fg_Monitor_AlarmList: state 2 turns alarm-list
            ' monitoring on, and state 3 turns it off.
            Case 2 'time out
                GetIni_NET = CMD
                fg_CMD_RTA = -1
                fg_Monitor_AlarmList = True
            Case 3 'G-BUS
                GetIni_NET = CMD
                fg_CMD_RTA = -1
                fg_Monitor_AlarmList = False
        End Select


    End Sub

    ''' <summary>
    ''' Polled step with code 81 that queues "P0", refreshing the progress bar of FormInConnessione
    ''' first. Either outcome closes that form, so this step ends the connection progress display.
    ''' </summary>
    Private Sub GetCMD_P0()
        Dim CMD As Int32 = 81
        Select Case fg_CMD_P0
            Case -1
                GetIni_NET = CMD
            Case 0
                fg_CMD_P0 = 1
                FormInConnessione.ProgressBar2.Refresh()
                Dim cmd_P0 As String = addr_AP & "P0"
                ListBox_SerCmd.Items.Add(cmd_P0)
                cntTimeOut = 300

            Case 1
                If (cntTimeOut > 0) Then
                    cntTimeOut -= 1
                End If
                If cntTimeOut = 1 Then
                    fg_CMD_P0 = 0
                End If
            Case 2 'time out
                GetIni_NET = CMD
                fg_CMD_P0 = -1
                cntTimeOut = 300
                FormInConnessione.Close()
            Case 3 '***G-BUS***
                GetIni_NET = CMD
                fg_CMD_P0 = -1
                cntTimeOut = 300
                FormInConnessione.Close()
        End Select
    End Sub


    ''' <summary>
    ''' Builds one JSON object for a single channel. The values of sn and id are quoted, um goes
    ''' inside square brackets without quotes, so it must already be valid array content, and the
    ''' label comes from StringaMisura(tipo).
    ''' </summary>
    Private Function Componi(id As String, sn As String, um As String, tipo As String, res As String) As String
        Dim par As String = ""
        Dim qual As String = "1"
        Dim resol As String = "0"
        ' A res of -1 keeps zero decimals, so res "2" gives "format":[5.2] and res "-1" gives
        ' [5.0]. A res that is not numeric throws from Convert.ToInt16.
        If Convert.ToInt16(res) <> -1 Then
            resol = res
        End If
        par += "{"
        par += ControlChars.Quote & "sn" & ControlChars.Quote & ":" & ControlChars.Quote & sn & ControlChars.Quote & "," & ControlChars.Quote & "id" & ControlChars.Quote & ":" & ControlChars.Quote & id & ControlChars.Quote & "," &
            ControlChars.Quote & "unit" & ControlChars.Quote & ":" & "[" & um & "]" & "," & ControlChars.Quote & "label" & ControlChars.Quote & ":" & ControlChars.Quote & StringaMisura(tipo) & ControlChars.Quote & "," &
            ControlChars.Quote & "sublabel" & ControlChars.Quote & ":" & ControlChars.Quote & "" & ControlChars.Quote & "," & ControlChars.Quote & "qual" & ControlChars.Quote & ":" & ControlChars.Quote & qual & ControlChars.Quote & "," &
            ControlChars.Quote & "format" & ControlChars.Quote & ":" & "[5." & resol & "]" & "," & ControlChars.Quote & "scale" & ControlChars.Quote & ":" & "[1.0]" & "," & ControlChars.Quote & "offset" & ControlChars.Quote & ":" & "[0]" & "}"
        Return par
    End Function

    ''' <summary>
    ''' Joins the channel objects of the device at address adr for the twelve channel slots 0 to 11,
    ''' giving each the id slot+1 (slot 0 is id "1" and slot 11 is id "12"). Only slots flagged
    ''' present are written, and the result is "" when none are, which the caller checks.
    ''' </summary>
    Private Function Componi_params(adr As Integer) As String
        Dim par As String = ""
        If (Info_NET(matr, adr).ch_vect(0).fgChPresent = True) Then
            par += Componi("1", Info_NET(matr, adr).InstrSN, Info_NET(matr, adr).ch_vect(0).fgUnitMeas, Info_NET(matr, adr).ch_vect(0).fgTipoMeas, Info_NET(matr, adr).ch_vect(0).fgResolution)
        End If
        If (Info_NET(matr, adr).ch_vect(1).fgChPresent = True) Then
            par += ","
            par += Componi("2", Info_NET(matr, adr).InstrSN, Info_NET(matr, adr).ch_vect(1).fgUnitMeas, Info_NET(matr, adr).ch_vect(1).fgTipoMeas, Info_NET(matr, adr).ch_vect(1).fgResolution)
        End If
        If (Info_NET(matr, adr).ch_vect(2).fgChPresent = True) Then
            par += ","
            par += Componi("3", Info_NET(matr, adr).InstrSN, Info_NET(matr, adr).ch_vect(2).fgUnitMeas, Info_NET(matr, adr).ch_vect(2).fgTipoMeas, Info_NET(matr, adr).ch_vect(2).fgResolution)
        End If
        If (Info_NET(matr, adr).ch_vect(3).fgChPresent = True) Then
            par += ","
            par += Componi("4", Info_NET(matr, adr).InstrSN, Info_NET(matr, adr).ch_vect(3).fgUnitMeas, Info_NET(matr, adr).ch_vect(3).fgTipoMeas, Info_NET(matr, adr).ch_vect(3).fgResolution)
        End If
        If (Info_NET(matr, adr).ch_vect(4).fgChPresent = True) Then
            par += ","
            par += Componi("5", Info_NET(matr, adr).InstrSN, Info_NET(matr, adr).ch_vect(4).fgUnitMeas, Info_NET(matr, adr).ch_vect(4).fgTipoMeas, Info_NET(matr, adr).ch_vect(4).fgResolution)
        End If
        If (Info_NET(matr, adr).ch_vect(5).fgChPresent = True) Then
            par += ","
            par += Componi("6", Info_NET(matr, adr).InstrSN, Info_NET(matr, adr).ch_vect(5).fgUnitMeas, Info_NET(matr, adr).ch_vect(5).fgTipoMeas, Info_NET(matr, adr).ch_vect(5).fgResolution)
        End If
        If (Info_NET(matr, adr).ch_vect(6).fgChPresent = True) Then
            par += ","
            par += Componi("7", Info_NET(matr, adr).InstrSN, Info_NET(matr, adr).ch_vect(6).fgUnitMeas, Info_NET(matr, adr).ch_vect(6).fgTipoMeas, Info_NET(matr, adr).ch_vect(6).fgResolution)
        End If
        If (Info_NET(matr, adr).ch_vect(7).fgChPresent = True) Then
            par += ","
            par += Componi("8", Info_NET(matr, adr).InstrSN, Info_NET(matr, adr).ch_vect(7).fgUnitMeas, Info_NET(matr, adr).ch_vect(7).fgTipoMeas, Info_NET(matr, adr).ch_vect(7).fgResolution)
        End If
        If (Info_NET(matr, adr).ch_vect(8).fgChPresent = True) Then
            par += ","
            par += Componi("9", Info_NET(matr, adr).InstrSN, Info_NET(matr, adr).ch_vect(8).fgUnitMeas, Info_NET(matr, adr).ch_vect(8).fgTipoMeas, Info_NET(matr, adr).ch_vect(8).fgResolution)
        End If
        If (Info_NET(matr, adr).ch_vect(9).fgChPresent = True) Then
            par += ","
            par += Componi("10", Info_NET(matr, adr).InstrSN, Info_NET(matr, adr).ch_vect(9).fgUnitMeas, Info_NET(matr, adr).ch_vect(9).fgTipoMeas, Info_NET(matr, adr).ch_vect(9).fgResolution)
        End If
        If (Info_NET(matr, adr).ch_vect(10).fgChPresent = True) Then
            par += ","
            par += Componi("11", Info_NET(matr, adr).InstrSN, Info_NET(matr, adr).ch_vect(10).fgUnitMeas, Info_NET(matr, adr).ch_vect(10).fgTipoMeas, Info_NET(matr, adr).ch_vect(10).fgResolution)
        End If
        If (Info_NET(matr, adr).ch_vect(11).fgChPresent = True) Then
            par += ","
            par += Componi("12", Info_NET(matr, adr).InstrSN, Info_NET(matr, adr).ch_vect(11).fgUnitMeas, Info_NET(matr, adr).ch_vect(11).fgTipoMeas, Info_NET(matr, adr).ch_vect(11).fgResolution)
        End If
        Return par
    End Function

    ''' <summary>
    ''' Builds the configuration JSON. It scans all 256 network addresses, and each present device
    ''' adds its quoted serial number to the devices array and its channel objects to the params
    ''' array.
    ''' </summary>
    Private Function ComponiJson_Configurazione() As String
        Dim dev As String = ControlChars.Quote & "devices" & ControlChars.Quote & ":" & "["
        Dim par As String = ControlChars.Quote & "params" & ControlChars.Quote & ":" & "["
        Dim name As String
        Dim json As String

        For adr As Int32 = 0 To 255
            If (Info_NET(matr, adr).Present) Then
                dev += ControlChars.Quote & Info_NET(matr, adr).InstrSN
                dev += ControlChars.Quote
                dev += ","
                Dim par_tmp As String = Componi_params(adr)
                If (par_tmp <> "") Then
                    par += par_tmp
                    par += ","
                End If
            End If
        Next
        ' Each present device leaves a trailing comma in both lists, so the last one is cut off
        ' before the arrays are closed. For example, devices with serials A and B give
        ' "devices":["A","B"].
        par = par.Trim()
        If par.EndsWith(",") Then
            par = par.Substring(0, par.Length - 1)
        End If
        dev = dev.Trim()
        If dev.EndsWith(",") Then
            dev = dev.Substring(0, dev.Length - 1)
        End If
        dev += "]"
        ' The network name is "AP_" followed by the access point's MacAddress, so the result has
        ' the shape {"api-key":…,"network":{"name":"AP_…","devices":[…]},"params":[…]}, with
        ' params closed here rather than above.
        name = "AP_" & Info_AP(matr).MacAddress
        json = "{" & ControlChars.Quote & "api-key" & ControlChars.Quote & ":" & ControlChars.Quote & "abcd" & ControlChars.Quote & "," & ControlChars.Quote & "network" & ControlChars.Quote & ":" & "{" &
        ControlChars.Quote & "name" & ControlChars.Quote & ":" & ControlChars.Quote & name & ControlChars.Quote & "," & dev & "}," & par & "]" & "}"
        Return json
    End Function

    ''' <summary>
    ''' Parses a trimmed fixed-width string of twelve digits in pairs (year, month, day, hour,
    ''' minute, second), prefixing "20" to the year, so two-digit years map to 2000–2099. A shorter
    ''' string throws from Substring, and an impossible date or time throws from the DateTime
    ''' constructor.
    ''' </summary>
    Private Function converti_Data_Ora_2(dataOra As String) As DateTime
        Dim dd As String = dataOra.Trim
        Dim year As String = "20" & String.Format("{0:00}", CInt(dd.Substring(0, 2)))
        Dim month As String = String.Format("{0:00}", CInt(dd.Substring(2, 2)))
        Dim day As String = String.Format("{0:00}", CInt(dd.Substring(4, 2)))
        Dim hour As String = String.Format("{0:00}", CInt(dd.Substring(6, 2)))
        Dim minute As String = String.Format("{0:00}", CInt(dd.Substring(8, 2)))
        Dim second As String = String.Format("{0:00}", CInt(dd.Substring(10, 2)))
        Dim timeValue As DateTime = New DateTime(System.Convert.ToInt32(year), System.Convert.ToInt32(month), System.Convert.ToInt32(day), System.Convert.ToInt32(hour), System.Convert.ToInt32(minute), System.Convert.ToInt32(second))

        Return timeValue
    End Function

    ''' <summary>
    ''' Shared handler for the three connect commands in the menu, check box and toolbar. It resets
    ''' the screen-saver timeout and marks this as a user-requested connect or disconnect before
    ''' calling Connessione.
    ''' </summary>
    Private Sub ToolStripButton12_Click(sender As Object, e As EventArgs) Handles ConnectToolStripMenuItem.Click, m_check_connect.Click, Strip_Connet.Click
        'connect
        ReinizializzaTimeoutScreenSaver()
        fg_connessione_disconnessione = True
        fg_disconnessione_volontaria = True
        fg_prima_connessione_HD208 = True
        Connessione()
    End Sub

    ''' <summary>
    ''' Sets every pending setup, read and dump state to -1 so that no operation started before a
    ''' reconnect carries on afterwards.
    ''' </summary>
    Private Sub Refresh_var()
        statoLeggiInfoLORA = -1
        fg_req_LORA_status = -1
        SetLORA_state = -1
        statoSetUser = -1
        statoLeggiInfoGSM = -1
        statoLeggiInfoAPW = -1
        fg_req_GSM_status = -1
        FlagTerminatoAggiornamento = -1
        set_All_userCode = -1
        SetCLOCK_state = -1
        SetAPW_state = -1
        SetGSM_state = -1
        fg_req_ViewStatistics = -1
        fg_leggiInfo_SetupUser = -1
        fg_leggiInfo_SetupAlarm = -1

        SetAL_In_Out_state = -1
        SetNET_state = -1
        SetED_state = -1
        SetHD208_state = -1
        SetRE_state = -1

        SetAL_state = -1
        SetAP_state = -1
        SetAllED_state = -1
        fg_dump_fromED = -1
        fg_dump_fromAP = -1
        fg_set_PW = -1
    End Sub


    ''' <summary>
    ''' Resets monitor state, the timeout counter and GetIni_NET, then opens the link type chosen by
    ''' TipoConnessione: "0" HID, "1" TCP server, "2" TCP client, "3" HID_208, "4" TCP multi-client.
    ''' Any other value falls back to HID.
    ''' </summary>
    Private Sub Connessione()
        Variabili.fg_MonitorState_NET = -1
        fg_new_YM = True
        cntTimeOut = 300
        GetIni_NET = -1
        Refresh_var()
        Select Case Variabili.TipoConnessione
            Case "0"
                Connecting_HID(True)      '04/06/2014
            Case "1"
                Connecting_TCP_Server(True)      '04/06/2014
            Case "2"
                Connecting_TCP_Client(True)      '07/11/2018
            Case "3"
                Connecting_HID_208(True)
            Case "4"
                Connecting_TCP_MultiClient(True)
            Case Else
                Connecting_HID(True)
        End Select
    End Sub

    ''' <summary>
    ''' TCP server used by Connecting_TCP_Server; it is declared WithEvents so its events can be
    ''' handled by this form.
    ''' </summary>
    Private WithEvents tcpServer1 As tcpServer.TcpServer
    ''' <summary>
    ''' Toggle driven by fg_connect. When it is True, the method connects and, on success, reopens
    ''' tcpServer1 on TcpPort and marks the state as connected. When it is False, the method closes
    ''' and disposes the server, disconnects the instrument and records the disconnection in the
    ''' audit trail. It returns False in every case and re-enables the connect check box on the way
    ''' out.
    ''' </summary>
    Private Function Connecting_TCP_Server(type As Boolean) As Boolean

        Try
            Dim result As Boolean
            If (fg_connect = True) Then
                result = Connect(type) ' connect
                If result = True Then '07/10/2014
                    m_check_connect.Enabled = False
                    ' The server is closed before Port is changed and Open is called, so a
                    ' listener that was already open is restarted on the configured port.
                    tcpServer1.InitializeLifetimeService()
                    fg_tcp_connect = 0
                    fg_connect = False
                    tcpServer1.Close()
                    tcpServer1.Port = Convert.ToInt32(TcpPort)
                    tcpServer1.Open()
                    fg_connect = False
                    statoConnessione = 1 ' connesso
                    Set_fg_lettura_network(0)
                End If
            Else
                fg_connect = True

                tcpServer1.Close()
                tcpServer1.Dispose()
                fg_connect_tcpServer1 = False
                fg_tcp_connect = -1
                CheckDlgButton(IDC_CHECK_CONNECT, True)
                SetDlgItemText(IDC_CHECK_CONNECT, "Connect")

                Dim result_dummy As String = "1"
                If result_dummy.Equals("1") = True Then
                    '05_06_2014
                    If (Disconnect()) Then  ' 06_06_2014 disconnessione strumento    /* 07/04/2014 */
                        statoConnessione = 0 ' disconnesso
                        fg_connect = True
                        StatoDellaConnessione()
                        fg_tcp_serial_connect = -1
                        m_hexEditReceive.Text = ""     ' 22/12/2015
                        fg_new_command = False
                        fg_viewERR = False

                        'AuditTrail
                        Info_Activity.dateActivity = Now()
                        Info_Activity.category = StringaTesto(2874)   'Disconnessione strumenti:      OK
                        Info_Activity.remark = ""
                        ' The audit remark lists the access point as type_mac followed by
                        ' ";type_mac" for each present network device, in address order from 0 to
                        ' 255.
                        Info_Activity.remark += Info_AP(matr).InstrType & "_" & Info_AP(matr).MacAddress
                        For adr As Int32 = 0 To 255
                            If (Info_NET(matr, adr).Present) Then
                                Info_Activity.remark += ";" & Info_NET(matr, adr).InstrType & "_" & Info_NET(matr, adr).MacAddress
                            End If
                        Next
                        Dim str4 As String = "-"
                        Dim str5 As String = "-"
                        AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, Info_Activity.category, Info_Activity.remark, str4, str5)
                    End If
                End If
                If result_dummy.Equals("2") = True Then
                End If
            End If
        Catch ex As Exception
            ' Any exception from either branch is only shown to the user, and execution still
            ' reaches the re-enable and return below.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
        m_check_connect.Enabled = True
        Return False
    End Function

#Region "delegate"
    ''' <summary>
    ''' Appends an empty string, so the only effect is SetText's scroll-to-end and refresh of the
    ''' receive box.
    ''' </summary>
    Private Sub ThreadProcSafe()
        SetText("")
    End Sub

    ''' <summary>
    ''' Called from other threads: it re-invokes itself on the UI thread through SetTextCallback
    ''' when needed, then appends the text to m_hexEditReceive and scrolls to the end.
    ''' </summary>
    Private Sub SetText(ByVal [text] As String)
        If Me.m_hexEditReceive.InvokeRequired Then
            Dim d As New SetTextCallback(AddressOf SetText)
            Me.Invoke(d, New Object() {[text]})
        Else
            Dim pos1 As Integer = Me.m_hexEditReceive.Text.Length
            Dim len As Integer = [text].Length
            m_hexEditReceive.SelectionStart = pos1
            m_hexEditReceive.SelectionLength = len
            m_hexEditReceive.AppendText([text])
            m_hexEditReceive.SelectionStart = m_hexEditReceive.Text.Length
            m_hexEditReceive.ScrollToCaret()
            m_hexEditReceive.Refresh()
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Removes the client only if it is listed, so a repeated disconnect is harmless.
    ''' </summary>
    Public Sub removeClient(ByVal client As ConnectedClient)
        If (clients.Contains(client)) Then
            clients.Remove(client)
        End If
    End Sub

    ''' <summary>
    ''' Every message is stored trimmed in listmsg before it is handled. After trimming, only an
    ''' exact, case-sensitive match counts: the fixed probe string starts VerificaStrumento, and
    ''' "DISCONNECT" drops the sending client.
    ''' </summary>
    Private Sub messageReceived(ByVal sender As ConnectedClient, ByVal message As String)
        Dim text As String
        listmsg.Add(message.Trim())
        text = message.Trim()
        Select Case text
            Case "test00011223344"
                VerificaStrumento()
            Case "DISCONNECT"
                removeClient(sender)
        End Select
    End Sub

    ''' <summary>
    ''' Linear search that returns the first client whose Username equals name exactly, or Nothing
    ''' when no client matches.
    ''' </summary>
    Private Function GetClientByName(ByVal name As String) As ConnectedClient
        For Each client As ConnectedClient In clients
            If (client.Username = name) Then
                Return client
            End If
        Next
        Return Nothing
    End Function

End Class
