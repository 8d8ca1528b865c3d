' Runs the instrument's start-up read and its repeating read as step machines, one step per call.
' LetturaInizialeNetwork and LetturaInizialeNetwork_HD208 walk GetIni_NET through a fixed list of
' commands, and LetturaRicorrenteNetwork_HD208 loops GetRep_NET over a shorter list. Each step
' calls a getter whose fg_CMD_ flag is its own small state machine: 0 queues the command text in
' ListBox_SerCmd, 1 counts down cntTimeOut, 2 or 3 close it, and -1 writes the next step number
' back. Because every getter shares cntTimeOut, only one command can be in flight at a time, and
' the step methods must be called repeatedly to make progress. A separate pair of routines stores
' one ap_cfr21 row per instrument serial in MySQL.
Imports System.Threading

Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

#Region "Lettura register continua"

    ''' <summary>
    ''' Puts every listed fg_CMD_ flag to one value; 0 rearms them so each getter sends its command
    ''' again on its next call instead of just handing over its next step. fg_CMD_BA is not in the
    ''' list and is set on its own at the end of the HD208 start-up.
    ''' </summary>
    Private Sub Set_fg_lettura_network(ByVal type As Integer)
        fg_CMD_GUC = type
        fg_CMD_PC = type
        fg_CMD_VI = type
        fg_CMD_QS = type
        fg_CMD_PW = type
        fg_CMD_ND = type
        fg_CMD_P1 = type
        fg_CMD_G3 = type
        fg_CMD_HSS = type
        fg_CMD_GZ = type
        fg_CMD_RZ = type
        fg_CMD_RP = type
        fg_CMD_BZ = type
        fg_CMD_BX = type
        fg_CMD_BK = type
        fg_CMD_B0 = type
        fg_CMD_BYM = type
        fg_CMD_B1 = type
        fg_CMD_B2 = type
        fg_CMD_B3 = type
        fg_CMD_B6 = type
        fg_CMD_B4 = type
        fg_CMD_B5 = type
        fg_CMD_B8 = type
        fg_CMD_B_u = type
        fg_CMD_B_r = type
        fg_CMD_BC = type
        fg_CMD_BD = type
        fg_CMD_BU = type
        fg_CMD_BL = type
        fg_CMD_BT = type
        fg_CMD_BF = type
        fg_CMD_BS = type
        fg_CMD_BG = type
        fg_CMD_HZ = type
        fg_CMD_HW = type
        fg_CMD_HT = type
        fg_CMD_HP = type
        fg_CMD_HWS = type
        fg_CMD_H_r = type
        fg_CMD_HPDD = type
        fg_CMD_HPD4 = type
        fg_CMD_NE = type
        fg_CMD_NC = type
        fg_CMD_YG = type
        fg_CMD_YB = type
        fg_CMD_YP = type
        fg_CMD_JH = type
        fg_CMD_GMA = type
        fg_CMD_JR = type
        fg_CMD_NG = type
        fg_CMD_B_d = type
        fg_CMD_BW = type
        fg_CMD_BE = type
        fg_CMD_B_c = type
        fg_CMD_BB = type
        fg_CMD_BTM = type
        fg_CMD_BLD = type
        fg_CMD_B_p = type
        fg_CMD_BWP = type
        fg_CMD_BRS = type
        fg_CMD_BYP = type
        fg_CMD_BYB = type
        fg_CMD_B_m_u = type
        fg_CMD_YF = type
        fg_CMD_B8M = type
        fg_CMD_B8_m = type
        fg_CMD_B8S = type
        fg_CMD_GA = type
        fg_CMD_BM = type
        fg_CMD_P0 = type
        fg_CMD_YD = type
        fg_CMD_BP = type

        fg_CMD_GGS = type

        fg_CMD_GW_w = type
        fg_CMD_JRW = type

        fg_CMD_B_i = type
        fg_CMD_B_t = type

        fg_CMD_RTA = type
    End Sub

#End Region

#Region "AP HD208"
    ''' <summary>
    ''' Each getter writes the next index when its command is finished, so the loop order comes from
    ''' each getter's rep_point_select: BYM at 0 moves to 1, and VI at 24 moves to 25. -1 and any
    ''' index with no Case do nothing. Case 26 can be reached by Req_BA_HD208 jumping there after
    ''' BYM.
    ''' </summary>
    Private Sub LetturaRicorrenteNetwork_HD208()

        Select Case (GetRep_NET)

            Case -1

            Case 0
                GetCMD_BYM()
            Case 1
                getCMD_BL()
            Case 2
                getCMD_BE()
            Case 3
                getCMD_B_u()
            Case 4
                GetCMD_P1()
            Case 5
                getCMD_B3()
            Case 6
                getCMD_B6()
            Case 7
                getCMD_B4()
            Case 8
                getCMD_B5()
            Case 9
                getCMD_B8()
            Case 10
                getCMD_B_r()
            Case 11
                getCMD_BC()
            Case 12
                getCMD_BD()
            Case 13
                getCMD_BU()
            Case 14
                getCMD_BF()
            Case 15
                getCMD_HT()
            Case 16
                getCMD_BB()
            Case 17
                getCMD_BLD()
            Case 18
                getCMD_B_p()
            Case 19
                getCMD_B8M()
            Case 20
                getCMD_B8_m()
            Case 21
                getCMD_B8S()
            Case 22
                getCMD_GA()
            Case 23
                getCMD_BM()
            Case 24
                getCMD_VI()
            Case 25
                getCMD_BS()

            Case 26
                getCMD_BA()

            ' Restarts the cycle at step 0 and rearms every flag to 0, so each command is sent
            ' again rather than skipped as already done.
            Case 99
                GetRep_NET = 0
                Call Set_fg_lettura_network(0)
        End Select

    End Sub

#End Region

#Region "Lettura iniziale network in stand-alone"

    ''' <summary>
    ''' Uses the same step numbers as LetturaInizialeNetwork but leaves commands out; a Case that
    ''' only assigns GetIni_NET jumps over the missing indices, e.g. 26 goes straight to 29 and 30
    ''' to 44. ND, VI and PW write 2, 5 and 6 when TipoConnessione is "3", which matches ND at 1, VI
    ''' at 4 and PW at 5 here; with any other value those getters would write their own index back
    ''' and repeat.
    ''' </summary>
    Private Sub LetturaInizialeNetwork_HD208()

        ' Shows progress as step + 1; for example, step 10 sets the bar to 11. A step at or beyond
        ' Maximum leaves the bar unchanged, and any negative state (-1 or the finished -99)
        ' empties it.
        If GetIni_NET >= 0 Then
            If GetIni_NET < FormInConnessione.ProgressBar2.Maximum Then
                FormInConnessione.ProgressBar2.Value = GetIni_NET + 1
            End If
        Else
            FormInConnessione.ProgressBar2.Value = 0
        End If

        Select Case GetIni_NET
            Case -1
                Exit Sub
            ' Step 0 sends nothing in this variant, because ND sits at step 1.
            Case 0
                GetIni_NET = 1

            Case 1
                getCMD_ND()

            Case 2
                GetCMD_P1()

            Case 3
                GetCMD_PC()

            Case 4
                getCMD_VI()

            Case 5
                getCMD_PW()

            Case 6
                getCMD_G3()

            Case 7
                getCMD_RP()

            Case 8
                GetIni_NET = 9

            Case 9
                GetCMD_B0()

            Case 10
                getCMD_B1()

            Case 11
                getCMD_B2()

            Case 12
                getCMD_B3()

            Case 13
                getCMD_B6()

            Case 14
                getCMD_B4()

            Case 15
                getCMD_B5()

            Case 16
                getCMD_B8()

            Case 17
                getCMD_B_u()

            Case 18
                getCMD_B_r()

            Case 19
                getCMD_BC()

            Case 20
                getCMD_BD()

            Case 21
                getCMD_BU()

            Case 22
                getCMD_BL()

            Case 23
                GetIni_NET = 24

            Case 24
                getCMD_BF()

            Case 25
                getCMD_BS()

            Case 26
                GetIni_NET = 29

            Case 29
                getCMD_HT()

            Case 30
                GetIni_NET = 44

            Case 44
                getCMD_B_d()

            Case 45
                GetIni_NET = 46

            Case 46
                getCMD_BE()

            Case 47
                GetIni_NET = 48

            Case 48
                getCMD_BB()

            Case 49
                GetIni_NET = 50

            Case 50
                getCMD_BLD()

            Case 51
                getCMD_B_p()

            Case 52
                GetIni_NET = 56

            Case 56
                getCMD_B_m_u()

            Case 57
                GetIni_NET = 58

            Case 58
                getCMD_B8M()

            Case 59
                getCMD_B8_m()

            Case 60
                getCMD_B8S()

            Case 61
                getCMD_GA()

            Case 62
                getCMD_BM()

            Case 63
                getCMD_YD()
            Case 64
                getCMD_GZ()

            Case 65
                GetIni_NET = 70

            Case 70
                getCMD_B_i()

            Case 71
                getCMD_B_t()

            Case 72
                GetCMD_P0()

            ' Indices 73 to 80 have no Case and would stall the sequence, so only a step that
            ' writes 81 or 99 leads to the end.
            Case 81
                GetIni_NET = 99

            Case 99
                ' sequenza di comandi terminata
                GetIni_NET = -99
                statoConnessione = 2    ' segnale connesso
                fg_tcp_serial_connect = 1
                ' Starts the repeating read at step 0 with every flag rearmed. fg_CMD_BA = -1
                ' stops Req_BA_HD208 from diverting to BA until that flag is set back to 0.
                GetRep_NET = 0
                Call Set_fg_lettura_network(0)
                fg_CMD_BA = -1

        End Select
    End Sub
#End Region

    ''' <summary>
    ''' Runs the full start-up sequence, one step per call: steps 0 to 73 each run one getter, and
    ''' steps 8 and 27 choose between two. VI, PW and QS hand over 4, 5 and 6 here, which are the
    ''' values they give when TipoConnessione is not "3".
    ''' </summary>
    Private Sub LetturaInizialeNetwork()

        ' Uses the same progress rule as LetturaInizialeNetwork_HD208.
        If GetIni_NET >= 0 Then
            If GetIni_NET < FormInConnessione.ProgressBar2.Maximum Then
                FormInConnessione.ProgressBar2.Value = GetIni_NET + 1
            End If
        Else
            FormInConnessione.ProgressBar2.Value = 0
        End If

        ' The same numbering rules apply here: an index with no Case does nothing. Each getter
        ' writes the next step's number when its command is done (ND writes 1, P0 writes 81), so
        ' the sequence starts at 0 with ND.
        Select Case (GetIni_NET)
            Case -1
                Exit Sub

            Case 0
                getCMD_ND()

            Case 1
                GetCMD_P1()

            Case 2
                GetCMD_PC()

            Case 3
                getCMD_VI()

            Case 4
                getCMD_PW()

            Case 5
                getCMD_QS()

            Case 6
                getCMD_G3()

            Case 7
                getCMD_RP()

            Case 8
                ' fg_reqBX_BK = 1 selects BX here and BK at step 27; any other value selects BZ
                ' here and HZ there.
                If fg_reqBX_BK = 1 Then
                    GetCMD_BX()
                Else
                    GetCMD_BZ()
                End If

            Case 9
                GetCMD_B0()

            Case 10
                getCMD_B1()

            Case 11
                getCMD_B2()

            Case 12
                getCMD_B3()

            Case 13
                getCMD_B6()

            Case 14
                getCMD_B4()

            Case 15
                getCMD_B5()

            Case 16
                getCMD_B8()

            Case 17
                getCMD_B_u()

            Case 18
                getCMD_B_r()

            Case 19
                getCMD_BC()

            Case 20
                getCMD_BD()

            Case 21
                getCMD_BU()

            Case 22
                getCMD_BL()

            Case 23
                getCMD_BT()

            Case 24
                getCMD_BF()

            Case 25
                getCMD_BS()

            Case 26
                getCMD_BG()

            Case 27
                If fg_reqBX_BK = 1 Then
                    GetCMD_BK()
                Else
                    getCMD_HZ()
                End If

            Case 28
                getCMD_HW()

            Case 29
                getCMD_HT()

            Case 30
                getCMD_HP()

            Case 31
                getCMD_HWS()

            Case 32
                getCMD_H_r()

            Case 33
                getCMD_HPDD()

            Case 34
                getCMD_HPD4()

            Case 35
                getCMD_NE()

            Case 36
                getCMD_NC()

            Case 37
                getCMD_YG()

            Case 38
                getCMD_YB()

            Case 39
                getCMD_YP()

            Case 40
                getCMD_JH()

            Case 41
                GetCMD_GMA()

            Case 42
                getCMD_JR()

            Case 43
                getCMD_NG()

            Case 44
                getCMD_B_d()

            Case 45
                getCMD_BW()

            Case 46
                getCMD_BE()

            Case 47
                getCMD_B_c()

            Case 48
                getCMD_BB()

            Case 49
                getCMD_BTM()

            Case 50
                getCMD_BLD()

            Case 51
                getCMD_B_p()

            Case 52
                getCMD_BWP()

            Case 53
                getCMD_BRS()

            Case 54
                getCMD_BYP()

            Case 55
                getCMD_BYB()

            Case 56
                getCMD_B_m_u()

            Case 57
                getCMD_YF()
            Case 58
                getCMD_B8M()

            Case 59
                getCMD_B8_m()

            Case 60
                getCMD_B8S()

            Case 61
                getCMD_GA()

            Case 62
                getCMD_BM()

            Case 63
                getCMD_YD()

            Case 64
                getCMD_GZ()

            Case 65
                getCMD_HSS()

            Case 66
                getCMD_BP()

            Case 67
                GetCMD_GGS()

            Case 68
                getCMD_GW_w()

            Case 69
                getCMD_JRW()

            Case 70
                getCMD_B_i()

            Case 71
                getCMD_B_t()

            Case 72
                GetCMD_RTA()

            Case 73
                GetCMD_P0()

            Case 81
                GetIni_NET = 99

            Case 99
                ' sequenza di comandi terminata
                GetIni_NET = -99
                statoConnessione = 2    ' segnale connesso
                fg_tcp_serial_connect = 1
                ' Unlike the HD208 ending, the repeating read is parked at -99 instead of started,
                ' and the fg_CMD_ flags are left as they are, so the guarded getters no longer
                ' move GetRep_NET.
                GetRep_NET = -99

        End Select
    End Sub

    ''' <summary>
    ''' Serves both sequences. It hands GetIni_NET step 4, or 5 when TipoConnessione is "3", and
    ''' hands GetRep_NET step 25; each write happens only while that sequence is not finished at
    ''' -99.
    ''' </summary>
    Private Sub getCMD_VI()

        Dim pointCommandToSet As Integer = 4
        If TipoConnessione = "3" Then
            pointCommandToSet = 5
        End If

        Dim rep_point_select As Integer = 25

        Select Case fg_CMD_VI

            Case -1
                ' The command is already done, so this just hands the next step to whichever
                ' sequence is still running.
                If Not GetIni_NET = -99 Then GetIni_NET = pointCommandToSet
                If Not GetRep_NET = -99 Then GetRep_NET = rep_point_select
            Case 0
                fg_CMD_VI = 1
                Dim comando As String = addr_AP & "VI"
                ListBox_SerCmd.Items.Add(comando)
                cntTimeOut = 300

            Case 1
                ' Counts down once per call, and the check runs after the decrement, so starting
                ' from 300 it fires on the 299th call in state 1. It then gives up with state 2
                ' rather than resending.
                If cntTimeOut > 0 Then
                    cntTimeOut = cntTimeOut - 1
                End If

                If cntTimeOut = 1 Then
                    fg_CMD_VI = 2
                End If

            ' States 2 and 3 do the same thing: show text 2497, advance both sequences and rearm
            ' the timeout.
            Case 2
                FormInConnessione.Label1.Text = StringaTesto(2497)
                If Not GetIni_NET = -99 Then GetIni_NET = pointCommandToSet
                fg_CMD_VI = -1
                cntTimeOut = 300
                If Not GetRep_NET = -99 Then GetRep_NET = rep_point_select

            Case 3
                FormInConnessione.Label1.Text = StringaTesto(2497)
                If Not GetIni_NET = -99 Then GetIni_NET = pointCommandToSet
                fg_CMD_VI = -1
                cntTimeOut = 300
                If Not GetRep_NET = -99 Then GetRep_NET = rep_point_select

            ' Fills the progress bar and calls Connessione, then advances exactly as states 2 and
            ' 3 do.
            Case 4
                FormInConnessione.Label1.Text = StringaTesto(1804)
                FormInConnessione.ProgressBar2.Value = FormInConnessione.ProgressBar2.Maximum
                Connessione()
                If Not GetIni_NET = -99 Then GetIni_NET = pointCommandToSet
                fg_CMD_VI = -1
                cntTimeOut = 300
                If Not GetRep_NET = -99 Then GetRep_NET = rep_point_select

            ' Queues the PW request and parks in state 26, which has no Case, so this getter stays
            ' idle until fg_CMD_VI is changed outside it.
            Case 5

                FormInConnessione.Label1.Text = StringaTesto(1805)
                ListBox_SerCmd.Items.Add(addr_AP & "PW;9876")
                fg_CMD_VI = 26
                cntTimeOut = 300
                'richiesta password

            Case 6
                ' Does the same as state 5 without the label, and parks in state 27, which also
                ' has no Case.
                ListBox_SerCmd.Items.Add(addr_AP & "PW;9876")
                fg_CMD_VI = 27
                cntTimeOut = 300
                'richiesta password

            Case 9
                ' Requeues the PW request and returns to state 1, so it waits on the timeout
                ' again.
                FormInConnessione.Label1.Text = StringaTesto(1809)
                ListBox_SerCmd.Items.Add(addr_AP & "PW;9876")
                fg_CMD_VI = 1
                cntTimeOut = 300
                'richiesta password

            Case 25
                ' Builds the DA argument from the local clock as two-digit year, month, day, hour,
                ' minute and second with no separators, 12 characters in all. Substring(2) drops
                ' the century, and a time of 9:05:03 contributes 090503.
                Dim dataOraAttuale As Date = Date.Now
                Dim string_year As String = String.Format("{0:0000}", dataOraAttuale.Year)
                string_year = string_year.Substring(2)
                Dim string_month As String = String.Format("{0:00}", dataOraAttuale.Month)
                Dim string_day As String = String.Format("{0:00}", dataOraAttuale.Day)
                Dim string_hour As String = String.Format("{0:00}", dataOraAttuale.Hour)
                Dim string_munite As String = String.Format("{0:00}", dataOraAttuale.Minute)
                Dim string_second As String = String.Format("{0:00}", dataOraAttuale.Second)
                Dim stringaDaInviare As String = string_year & string_month & string_day & string_hour & string_munite & string_second
                ListBox_SerCmd.Items.Add(addr_AP & "DA;" & stringaDaInviare)
                fg_CMD_VI = 1
                cntTimeOut = 300

            ' States 7 and 8 are accepted but do nothing, so the getter stays in them until the
            ' flag is changed.
            Case 7


            Case 8


        End Select
    End Sub
    ''' <summary>
    ''' Diverts the repeating read to step 26 (BA) when fg_CMD_BA is 0. It is called right after BYM
    ''' hands over step 1, so BA runs before the loop continues; with -1 it leaves step 1 in place.
    ''' </summary>
    Private Sub Req_BA_HD208()
        If fg_CMD_BA = 0 Then
            If Not GetRep_NET = -99 Then GetRep_NET = 26
        End If
    End Sub
    ''' <summary>
    ''' Step 0 of the repeating read. On timeout it gives up with state 3 instead of resending, and
    ''' both closing states hand over step 1, which Req_BA_HD208 may replace with 26.
    ''' </summary>
    Private Sub GetCMD_BYM()

        Dim rep_point_select As Integer = 1

        Select Case fg_CMD_BYM

            Case -1
                If Not GetRep_NET = -99 Then GetRep_NET = rep_point_select

            Case 0
                fg_CMD_BYM = 1
                Dim comando As String = addr_AP & "BYM"
                ListBox_SerCmd.Items.Add(comando)

                cntTimeOut = 300
            Case 1
                If cntTimeOut > 0 Then
                    cntTimeOut = cntTimeOut - 1
                End If


                If cntTimeOut = 1 Then
                    fg_CMD_BYM = 3

                End If

            Case 2
                If Not GetRep_NET = -99 Then GetRep_NET = rep_point_select
                fg_CMD_BYM = -1
                cntTimeOut = 300
                Req_BA_HD208()
            Case 3
                If Not GetRep_NET = -99 Then GetRep_NET = rep_point_select
                fg_CMD_BYM = -1
                cntTimeOut = 300
                Req_BA_HD208()

        End Select
    End Sub

#Region "QS - 35 Background System Requests Pag. 7"

    Private Sub getCMD_QS()
        ' LetturaInizialeNetwork calls QS at step 5 and goes on to step 6 (point_select) once it is
        ' answered. Unlike ND, PW and VI, this getter has no TipoConnessione adjustment.
        Dim point_select As Integer = 6

        ' Unlike VI, this getter writes GetIni_NET without the -99 guard, so calling it after the
        ' sequence has ended would reopen the sequence at step 6.
        Select Case fg_CMD_QS
            Case -1
                GetIni_NET = point_select

            Case 0
                fg_CMD_QS = 1
                Dim comando As String = addr_AP & "QS"
                ListBox_SerCmd.Items.Add(comando)

                cntTimeOut = 300
            Case 1
                If cntTimeOut > 0 Then
                    cntTimeOut = cntTimeOut - 1
                End If


                ' On timeout the command is sent again (state 0) rather than abandoned. The
                ' sequence advances only when fg_CMD_QS is 2 or 3, which this method itself never
                ' sets.
                If cntTimeOut = 1 Then
                    fg_CMD_QS = 0

                End If

            Case 2
                GetIni_NET = point_select
                fg_CMD_QS = -1
                cntTimeOut = 300

            Case 3
                GetIni_NET = point_select
                fg_CMD_QS = -1
                cntTimeOut = 300

        End Select
    End Sub

#End Region

#Region "PW - 15 Modifica PW - PIN Pag. 49"

    ''' <summary>
    ''' Sends PW with a fixed argument. The next step is 5, or 6 when TipoConnessione is "3", which
    ''' fits PW at step 4 in LetturaInizialeNetwork and at step 5 in the HD208 sequence. Like QS, it
    ''' resends on timeout and writes GetIni_NET without the -99 guard.
    ''' </summary>
    Private Sub getCMD_PW()
        Dim point_select As Integer = 5

        If TipoConnessione = "3" Then
            point_select = 6
        End If

        Select Case fg_CMD_PW
            Case -1
                GetIni_NET = point_select

            Case 0
                fg_CMD_PW = 1
                Dim comando As String = addr_AP & "PW;9876"
                ListBox_SerCmd.Items.Add(comando)

                cntTimeOut = 300
            Case 1
                If cntTimeOut > 0 Then
                    cntTimeOut = cntTimeOut - 1
                End If


                If cntTimeOut = 1 Then
                    fg_CMD_PW = 0

                End If

            Case 2
                GetIni_NET = point_select
                fg_CMD_PW = -1
                cntTimeOut = 300

            Case 3
                GetIni_NET = point_select
                fg_CMD_PW = -1
                cntTimeOut = 300

        End Select
    End Sub

#End Region

#Region "ND - 19 Modifica Nome di Rete WiFi Pag. 51"

    ''' <summary>
    ''' First command of both start-up sequences. The value 2 matches the HD208 numbering, where ND
    ''' is at step 1 and P1 at step 2.
    ''' </summary>
    Private Sub getCMD_ND()
        Dim point_select As Integer = 1
        If TipoConnessione = "3" Then
            point_select = 2
        End If

        Select Case fg_CMD_ND
            Case -1
                GetIni_NET = point_select

            Case 0
                fg_CMD_ND = 1

                ' Reset_NET runs before ND is queued, and Thread.Sleep(500) then blocks the
                ' calling thread for half a second before the command is added.
                Call Reset_NET()

                FormInConnessione.Label1.Text = StringaTesto(2497)

                Thread.Sleep(500)
                Dim comando As String = addr_AP & "ND"
                ListBox_SerCmd.Items.Add(comando)

                ' cntTimeOut starts at 1, not 300. The first call in state 1 takes it to 0, so the
                ' check for 1 never matches and ND is not resent on its own; it advances only when
                ' fg_CMD_ND becomes 2 or 3.
                cntTimeOut = 1

                fg_new_command = True
                fg_parsing_enable = True

            Case 1
                If cntTimeOut > 0 Then
                    cntTimeOut = cntTimeOut - 1
                End If


                If cntTimeOut = 1 Then
                    fg_CMD_ND = 0

                End If

            Case 2
                GetIni_NET = point_select
                fg_CMD_ND = -1
                cntTimeOut = 300

            Case 3
                GetIni_NET = point_select
                fg_CMD_ND = -1
                cntTimeOut = 300

        End Select
    End Sub
#End Region

#Region "registra cfr21"

    ''' <summary>
    ''' Runs only when a MySQL connection is flagged, calling CreoDataBase_Instrument_cfr21_MySQL
    ''' before the save. The Boolean returned by the save is discarded.
    ''' </summary>
    Private Sub registra_cfr21()
        If fg_MySQL_Connect = False Then Exit Sub

        Call CreoDataBase_Instrument_cfr21_MySQL()
        Salva_Instrument_cfr21_database()
    End Sub
#End Region

    ''' <summary>
    ''' Inserts one ap_cfr21 row for Info_AP(matr), keyed by serial. It returns False when there is
    ''' no connection, when a row with that serial already exists, or when the insert throws, and
    ''' True only after a successful insert, so a caller cannot tell the False cases apart.
    ''' </summary>
    Private Function Salva_Instrument_cfr21_database() As Boolean

        If fg_MySQL_Connect = False Then Return False

        Dim dt As New DataTable

        ' Performs the duplicate check, where any existing row for the serial ends the method with
        ' False. If the lookup itself throws, the error is ignored and the insert is still
        ' attempted.
        Try
            Dim da As New MySql.Data.MySqlClient.MySqlDataAdapter("select * from hd35ap_s.ap_cfr21" & " where serial = @serial;", MySQL_Connection)
            da.SelectCommand.Parameters.AddWithValue("@serial", Info_AP(matr).InstrSN)
            Dim cb As New MySql.Data.MySqlClient.MySqlCommandBuilder(da)

            da.Fill(dt)

            If dt.Rows.Count > 0 Then
                Return False
            End If
        Catch ex As Exception

        End Try


        Try

            Dim Date_Now As DateTime = Now
            'data in formato stringa con la data di sistema
            Dim stringa_date As String
            ' '{0:00}' sets a minimum of two digits, so the year keeps all four and the result is
            ' 14 characters in year, month, day, hour, minute, second order. For example, hour 9
            ' gives 09; this differs from the 12-character string VI sends.
            stringa_date = String.Format("{0:00}", Date_Now.Year) & String.Format("{0:00}", Date_Now.Month) &
                        String.Format("{0:00}", Date_Now.Day) & String.Format("{0:00}", Date_Now.Hour) &
                        String.Format("{0:00}", Date_Now.Minute) & String.Format("{0:00}", Date_Now.Second)

            Dim comando As String
            comando = "insert into hd35ap_s.ap_cfr21" & "(date_reg,model,mac,serial,password"
            comando += ") values("
            comando += "@date_reg,"

            comando += "@model,"
            comando += "@mac,"
            comando += "@serial,"
            ' The password column is written as an empty string literal, not as a parameter.
            comando += "''"
            comando += ");"

            Dim cmd As New MySql.Data.MySqlClient.MySqlCommand(comando, MySQL_Connection)
            cmd.Parameters.AddWithValue("@date_reg", stringa_date)
            cmd.Parameters.AddWithValue("@model", Info_AP(matr).InstrModel)
            cmd.Parameters.AddWithValue("@mac", Info_AP(matr).MacAddress)
            cmd.Parameters.AddWithValue("@serial", Info_AP(matr).InstrSN)
            ' Any failure here, including an insert the database rejects, is caught and returns
            ' False.
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Return False
        End Try

        Return True
    End Function

End Class
