Imports System.Data.OleDb
Imports HidSharp
Imports System.Math
Imports MySql.Data.MySqlClient
Imports System.Threading.Thread
Imports Microsoft.Reporting.WinForms

Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

#Region "COMANDI SERIALI"
    ''' <summary>
    ''' State machine for the JH read, one step per call: -1 idle or done, 0 queue the command, 1
    ''' wait, 2 OK reply, 3 ER reply or timeout. It writes step 41 to GetIni_NET whenever it is idle
    ''' or finishes, and a timeout goes back to 0 so JH is queued again.
    ''' </summary>
    Private Sub getCMD_JH()
        Dim ii As Integer = 41
        Select Case fg_CMD_JH
            Case -1
                ' An idle command writes the same step value as a finished one, and keeps writing
                ' it on every call while fg_CMD_JH stays -1.
                GetIni_NET = ii
            Case 0 ' AVVIO COMANDO
                ' The state moves to 1 before the item is added, so the next call waits instead of
                ' queuing a second copy.
                fg_CMD_JH = 1
                ' addr_AP is joined to the code with no separator. The text is only appended to
                ' ListBox_SerCmd here; this method never writes to the port itself.
                Dim vTrm As String = addr_AP & "JH"
                ListBox_SerCmd.Items.Add(vTrm)
                ' cntTimeOut is one counter shared by every command in this region. Each start and
                ' each finish resets it to 300.
                cntTimeOut = 300
            Case 1 ' ATTESA RISPOSTA
                ' This method never sets state 2 or 3 for JH. The wait ends only by the timeout
                ' below or when fg_CMD_JH is changed to 2 or 3 outside this method.
                If cntTimeOut > 0 Then
                    cntTimeOut -= 1
                End If
                ' Starting from 300, the count reaches 1 on the 299th call in state 1, so the wait
                ' lasts 299 calls, not 300.
                If cntTimeOut = 1 Then
                    ' Back to 0 means the next call queues JH again. With no reply, one new item
                    ' is added every 300 calls (1 start plus 299 waiting), with no limit on
                    ' retries.
                    fg_CMD_JH = 0
                End If
            Case 2 ' RISPOSTA OK
                ' OK and ER end in the same state, so an ER reply is not retried and the sequence
                ' moves past step 41 either way.
                GetIni_NET = ii
                fg_CMD_JH = -1
                cntTimeOut = 300
            Case 3 ' RISPOSTA ER o TIME OUT

                GetIni_NET = ii
                fg_CMD_JH = -1
                cntTimeOut = 300
        End Select
    End Sub

    ''' <summary>
    ''' Same cycle for GMA, step 42, retried on timeout.
    ''' </summary>
    Private Sub GetCMD_GMA()
        Dim ii As Integer = 42

        Select Case fg_CMD_GMA
            Case -1
                GetIni_NET = ii
            Case 0 ' AVVIO COMANDO
                fg_CMD_GMA = 1
                Dim vTrm As String = addr_AP & "GMA"
                ListBox_SerCmd.Items.Add(vTrm)
                cntTimeOut = 300
            Case 1 ' ATTESA RISPOSTA
                If cntTimeOut > 0 Then
                    cntTimeOut -= 1
                End If
                If cntTimeOut = 1 Then
                    fg_CMD_GMA = 0
                End If
            Case 2 ' RISPOSTA OK
                GetIni_NET = ii
                fg_CMD_GMA = -1
                cntTimeOut = 300
            Case 3 ' RISPOSTA ER o TIME OUT

                GetIni_NET = ii
                fg_CMD_GMA = -1
                cntTimeOut = 300
        End Select
    End Sub

    ''' <summary>
    ''' Same cycle for JR, step 43, retried on timeout.
    ''' </summary>
    Private Sub getCMD_JR()
        Dim ii As Integer = 43
        Select Case fg_CMD_JR
            Case -1
                GetIni_NET = ii
            Case 0 ' AVVIO COMANDO
                fg_CMD_JR = 1
                Dim vTrm As String = addr_AP & "JR"
                ListBox_SerCmd.Items.Add(vTrm)
                cntTimeOut = 300
            Case 1 ' ATTESA RISPOSTA
                If cntTimeOut > 0 Then
                    cntTimeOut -= 1
                End If
                If cntTimeOut = 1 Then
                    fg_CMD_JR = 0
                End If
            Case 2 ' RISPOSTA OK
                GetIni_NET = ii
                fg_CMD_JR = -1
                cntTimeOut = 300
            Case 3 ' RISPOSTA ER o TIME OUT

                GetIni_NET = ii
                fg_CMD_JR = -1
                cntTimeOut = 300
        End Select
    End Sub

    ''' <summary>
    ''' Same cycle for NG, retried on timeout. Step 44, or 57 when fg_reqBX_BK is 1.
    ''' </summary>
    Private Sub getCMD_NG()
        Dim ii As Integer = 44
        ' 57 is also the value getCMD_B_m_u writes, so after NG with fg_reqBX_BK = 1, GetIni_NET
        ' holds the same step as a finished Bmu.
        If fg_reqBX_BK = 1 Then ii = 57

        Select Case fg_CMD_NG
            Case -1
                GetIni_NET = ii
            Case 0 ' AVVIO COMANDO
                fg_CMD_NG = 1
                Dim vTrm As String = addr_AP & "NG"
                ListBox_SerCmd.Items.Add(vTrm)
                cntTimeOut = 300
            Case 1 ' ATTESA RISPOSTA
                If cntTimeOut > 0 Then
                    cntTimeOut -= 1
                End If
                If cntTimeOut = 1 Then
                    fg_CMD_NG = 0
                End If
            Case 2 ' RISPOSTA OK
                GetIni_NET = ii
                fg_CMD_NG = -1
                cntTimeOut = 300
            Case 3 ' RISPOSTA ER o TIME OUT

                GetIni_NET = ii
                fg_CMD_NG = -1
                cntTimeOut = 300
        End Select
    End Sub

    ''' <summary>
    ''' Same cycle for Bd, step 45, retried on timeout. An underscore in these method names marks a
    ''' lowercase letter in the code: B_d sends Bd.
    ''' </summary>
    Private Sub getCMD_B_d()
        Dim ii As Integer = 45
        Select Case fg_CMD_B_d
            Case -1
                GetIni_NET = ii
            Case 0 ' AVVIO COMANDO
                fg_CMD_B_d = 1
                Dim vTrm As String = addr_AP & "Bd"
                ListBox_SerCmd.Items.Add(vTrm)
                cntTimeOut = 300
            Case 1 ' ATTESA RISPOSTA
                If cntTimeOut > 0 Then
                    cntTimeOut -= 1
                End If
                If cntTimeOut = 1 Then
                    fg_CMD_B_d = 0
                End If
            Case 2 ' RISPOSTA OK
                GetIni_NET = ii
                fg_CMD_B_d = -1
                cntTimeOut = 300
            Case 3 ' RISPOSTA ER o TIME OUT

                GetIni_NET = ii
                fg_CMD_B_d = -1
                cntTimeOut = 300
        End Select
    End Sub

    ''' <summary>
    ''' Same cycle for BW, step 46, retried on timeout.
    ''' </summary>
    Private Sub getCMD_BW()
        Dim ii As Integer = 46
        Select Case fg_CMD_BW
            Case -1
                GetIni_NET = ii
            Case 0 ' AVVIO COMANDO
                fg_CMD_BW = 1
                Dim vTrm As String = addr_AP & "BW"
                ListBox_SerCmd.Items.Add(vTrm)
                cntTimeOut = 300
            Case 1 ' ATTESA RISPOSTA
                If cntTimeOut > 0 Then
                    cntTimeOut -= 1
                End If
                If cntTimeOut = 1 Then
                    fg_CMD_BW = 0
                End If
            Case 2 ' RISPOSTA OK
                GetIni_NET = ii
                fg_CMD_BW = -1
                cntTimeOut = 300
            Case 3 ' RISPOSTA ER o TIME OUT

                GetIni_NET = ii
                fg_CMD_BW = -1
                cntTimeOut = 300
        End Select
    End Sub

    ''' <summary>
    ''' Cycle for BE, step 47, report value 3. Unlike the plain commands it also writes GetRep_NET,
    ''' leaves either value alone while it is -99, is not retried, and calls Req_BA_HD208 when it
    ''' finishes. BB, BLD, Bp, B8M, B8m, B8S, GA and BM follow the same layout.
    ''' </summary>
    Private Sub getCMD_BE()
        Dim ii As Integer = 47
        Dim iiRep As Integer = 3
        Select Case fg_CMD_BE
            Case -1
                'non sovrascrivere i dati BA altrimenti si ripraterebbero filtri che nn cambierebbero più
                If Not GetIni_NET = -99 Then
                    GetIni_NET = ii
                End If

                If Not GetRep_NET = -99 Then
                    GetRep_NET = iiRep
                End If
            Case 0 ' AVVIO COMANDO
                fg_CMD_BE = 1
                Dim vTrm As String = addr_AP & "BE"
                ListBox_SerCmd.Items.Add(vTrm)
                cntTimeOut = 300
            Case 1 ' ATTESA RISPOSTA
                If cntTimeOut > 0 Then
                    cntTimeOut -= 1
                End If
                ' A timeout here goes to state 3, not 0, so BE is queued once and never retried.
                ' State 3 then finishes it just as an ER reply would.
                If cntTimeOut = 1 Then
                    fg_CMD_BE = 3
                End If
            Case 2 ' RISPOSTA OK

                'non sovrascrivere i dati BA altrimenti si ripraterebbero filtri che nn cambierebbero più
                If Not GetIni_NET = -99 Then
                    GetIni_NET = ii
                End If

                If Not GetRep_NET = -99 Then
                    GetRep_NET = iiRep
                End If

                ' The state is already -1 before Req_BA_HD208 runs. Later calls land in case -1,
                ' which never calls it, so it runs once per finished BE.
                fg_CMD_BE = -1
                cntTimeOut = 300

                'Acquisisce i dati BA per andare avanti
                Req_BA_HD208()

            Case 3 ' RISPOSTA ER o TIME OUT

                'non sovrascrivere i dati BA altrimenti si ripraterebbero filtri che nn cambierebbero più
                If Not GetIni_NET = -99 Then
                    GetIni_NET = ii
                End If

                If Not GetRep_NET = -99 Then
                    GetRep_NET = iiRep
                End If

                ' Timeout and ER end exactly like OK, including the Req_BA_HD208 call, so the BA
                ' reads go on even when BE got no answer.
                fg_CMD_BE = -1
                cntTimeOut = 300

                'Acquisisce i dati BA per andare avanti
                Req_BA_HD208()

        End Select
    End Sub

    ''' <summary>
    ''' Same cycle for Bc, step 48, retried on timeout.
    ''' </summary>
    Private Sub getCMD_B_c()
        Dim ii As Integer = 48
        Select Case fg_CMD_B_c
            Case -1
                GetIni_NET = ii
            Case 0 ' AVVIO COMANDO
                fg_CMD_B_c = 1
                Dim vTrm As String = addr_AP & "Bc"
                ListBox_SerCmd.Items.Add(vTrm)
                cntTimeOut = 300
            Case 1 ' ATTESA RISPOSTA
                If cntTimeOut > 0 Then
                    cntTimeOut -= 1
                End If
                If cntTimeOut = 1 Then
                    fg_CMD_B_c = 0
                End If
            Case 2 ' RISPOSTA OK
                GetIni_NET = ii
                fg_CMD_B_c = -1
                cntTimeOut = 300
            Case 3 ' RISPOSTA ER o TIME OUT

                GetIni_NET = ii
                fg_CMD_B_c = -1
                cntTimeOut = 300
        End Select
    End Sub

    ''' <summary>
    ''' Same cycle as BE for BB: step 49, report value 17, queued once, Req_BA_HD208 on OK, ER or
    ''' timeout.
    ''' </summary>
    Private Sub getCMD_BB()
        Dim ii As Integer = 49
        Dim iiRep As Integer = 17
        Select Case fg_CMD_BB
            Case -1
                'non sovrascrivere i dati BA altrimenti si ripraterebbero filtri che nn cambierebbero più
                If Not GetIni_NET = -99 Then
                    GetIni_NET = ii
                End If

                If Not GetRep_NET = -99 Then
                    GetRep_NET = iiRep
                End If

            Case 0 ' AVVIO COMANDO
                fg_CMD_BB = 1
                Dim vTrm As String = addr_AP & "BB"
                ListBox_SerCmd.Items.Add(vTrm)
                cntTimeOut = 300
            Case 1 ' ATTESA RISPOSTA
                If cntTimeOut > 0 Then
                    cntTimeOut -= 1
                End If
                If cntTimeOut = 1 Then
                    fg_CMD_BB = 3
                End If
            Case 2 ' RISPOSTA OK

                'non sovrascrivere i dati BA altrimenti si ripraterebbero filtri che nn cambierebbero più
                If Not GetIni_NET = -99 Then
                    GetIni_NET = ii
                End If

                If Not GetRep_NET = -99 Then
                    GetRep_NET = iiRep
                End If

                fg_CMD_BB = -1
                cntTimeOut = 300

                'Acquisisce i dati BA per andare avanti
                Req_BA_HD208()
            Case 3 ' RISPOSTA ER o TIME OUT

                'non sovrascrivere i dati BA altrimenti si ripraterebbero filtri che nn cambierebbero più
                If Not GetIni_NET = -99 Then
                    GetIni_NET = ii
                End If

                If Not GetRep_NET = -99 Then
                    GetRep_NET = iiRep
                End If

                fg_CMD_BB = -1
                cntTimeOut = 300

                'Acquisisce i dati BA per andare avanti
                Req_BA_HD208()
        End Select
    End Sub

    ''' <summary>
    ''' Same cycle for BTM, step 50, retried on timeout.
    ''' </summary>
    Private Sub getCMD_BTM()
        Dim ii As Integer = 50
        Select Case fg_CMD_BTM
            Case -1
                GetIni_NET = ii
            Case 0 ' AVVIO COMANDO
                fg_CMD_BTM = 1
                Dim vTrm As String = addr_AP & "BTM"
                ListBox_SerCmd.Items.Add(vTrm)
                cntTimeOut = 300
            Case 1 ' ATTESA RISPOSTA
                If cntTimeOut > 0 Then
                    cntTimeOut -= 1
                End If
                If cntTimeOut = 1 Then
                    fg_CMD_BTM = 0
                End If
            Case 2 ' RISPOSTA OK
                GetIni_NET = ii
                fg_CMD_BTM = -1
                cntTimeOut = 300
            Case 3 ' RISPOSTA ER o TIME OUT

                GetIni_NET = ii
                fg_CMD_BTM = -1
                cntTimeOut = 300
        End Select
    End Sub

    ''' <summary>
    ''' Same cycle as BE for BLD: step 51, report value 18, queued once, Req_BA_HD208 on finish.
    ''' </summary>
    Private Sub getCMD_BLD()
        Dim ii As Integer = 51
        Dim iiRep As Integer = 18
        Select Case fg_CMD_BLD
            Case -1
                'non sovrascrivere i dati BA altrimenti si ripraterebbero filtri che nn cambierebbero più
                If Not GetIni_NET = -99 Then
                    GetIni_NET = ii
                End If

                If Not GetRep_NET = -99 Then
                    GetRep_NET = iiRep
                End If
            Case 0 ' AVVIO COMANDO
                fg_CMD_BLD = 1
                Dim vTrm As String = addr_AP & "BLD"
                ListBox_SerCmd.Items.Add(vTrm)
                cntTimeOut = 300
            Case 1 ' ATTESA RISPOSTA
                If cntTimeOut > 0 Then
                    cntTimeOut -= 1
                End If
                If cntTimeOut = 1 Then
                    fg_CMD_BLD = 3
                End If
            Case 2 ' RISPOSTA OK

                'non sovrascrivere i dati BA altrimenti si ripraterebbero filtri che nn cambierebbero più
                If Not GetIni_NET = -99 Then
                    GetIni_NET = ii
                End If

                If Not GetRep_NET = -99 Then
                    GetRep_NET = iiRep
                End If

                fg_CMD_BLD = -1
                cntTimeOut = 300

                'Acquisisce i dati BA per andare avanti
                Req_BA_HD208()

            Case 3 ' RISPOSTA ER o TIME OUT

                'non sovrascrivere i dati BA altrimenti si ripraterebbero filtri che nn cambierebbero più
                If Not GetIni_NET = -99 Then
                    GetIni_NET = ii
                End If

                If Not GetRep_NET = -99 Then
                    GetRep_NET = iiRep
                End If

                fg_CMD_BLD = -1
                cntTimeOut = 300

                'Acquisisce i dati BA per andare avanti
                Req_BA_HD208()
        End Select
    End Sub

    ''' <summary>
    ''' Same cycle as BE for Bp: step 52, report value 19, queued once, Req_BA_HD208 on finish.
    ''' </summary>
    Private Sub getCMD_B_p()
        Dim ii As Integer = 52
        Dim iiRep As Integer = 19
        Select Case fg_CMD_B_p
            Case -1
                'non sovrascrivere i dati BA altrimenti si ripraterebbero filtri che nn cambierebbero più
                If Not GetIni_NET = -99 Then
                    GetIni_NET = ii
                End If

                If Not GetRep_NET = -99 Then
                    GetRep_NET = iiRep
                End If
            Case 0 ' AVVIO COMANDO
                fg_CMD_B_p = 1
                Dim vTrm As String = addr_AP & "Bp"
                ListBox_SerCmd.Items.Add(vTrm)
                cntTimeOut = 300
            Case 1 ' ATTESA RISPOSTA
                If cntTimeOut > 0 Then
                    cntTimeOut -= 1
                End If
                If cntTimeOut = 1 Then
                    fg_CMD_B_p = 3
                End If
            Case 2 ' RISPOSTA OK

                'non sovrascrivere i dati BA altrimenti si ripraterebbero filtri che nn cambierebbero più
                If Not GetIni_NET = -99 Then
                    GetIni_NET = ii
                End If

                If Not GetRep_NET = -99 Then
                    GetRep_NET = iiRep
                End If

                fg_CMD_B_p = -1
                cntTimeOut = 300

                'Acquisisce i dati BA per andare avanti
                Req_BA_HD208()
            Case 3 ' RISPOSTA ER o TIME OUT

                'non sovrascrivere i dati BA altrimenti si ripraterebbero filtri che nn cambierebbero più
                If Not GetIni_NET = -99 Then
                    GetIni_NET = ii
                End If

                If Not GetRep_NET = -99 Then
                    GetRep_NET = iiRep
                End If

                fg_CMD_B_p = -1
                cntTimeOut = 300

                'Acquisisce i dati BA per andare avanti
                Req_BA_HD208()
        End Select
    End Sub

    ''' <summary>
    ''' Same cycle for BWP, step 53, retried on timeout.
    ''' </summary>
    Private Sub getCMD_BWP()
        Dim ii As Integer = 53
        Select Case fg_CMD_BWP
            Case -1
                GetIni_NET = ii
            Case 0 ' AVVIO COMANDO
                fg_CMD_BWP = 1
                Dim vTrm As String = addr_AP & "BWP"
                ListBox_SerCmd.Items.Add(vTrm)
                cntTimeOut = 300
            Case 1 ' ATTESA RISPOSTA
                If cntTimeOut > 0 Then
                    cntTimeOut -= 1
                End If
                If cntTimeOut = 1 Then
                    fg_CMD_BWP = 0
                End If
            Case 2 ' RISPOSTA OK
                GetIni_NET = ii
                fg_CMD_BWP = -1
                cntTimeOut = 300
            Case 3 ' RISPOSTA ER o TIME OUT

                GetIni_NET = ii
                fg_CMD_BWP = -1
                cntTimeOut = 300
        End Select
    End Sub

    ''' <summary>
    ''' Same cycle for BRS, step 54, retried on timeout.
    ''' </summary>
    Private Sub getCMD_BRS()
        Dim ii As Integer = 54
        Select Case fg_CMD_BRS
            Case -1
                GetIni_NET = ii
            Case 0 ' AVVIO COMANDO
                fg_CMD_BRS = 1
                Dim vTrm As String = addr_AP & "BRS"
                ListBox_SerCmd.Items.Add(vTrm)
                cntTimeOut = 300
            Case 1 ' ATTESA RISPOSTA
                If cntTimeOut > 0 Then
                    cntTimeOut -= 1
                End If
                If cntTimeOut = 1 Then
                    fg_CMD_BRS = 0
                End If
            Case 2 ' RISPOSTA OK
                GetIni_NET = ii
                fg_CMD_BRS = -1
                cntTimeOut = 300
            Case 3 ' RISPOSTA ER o TIME OUT

                GetIni_NET = ii
                fg_CMD_BRS = -1
                cntTimeOut = 300
        End Select
    End Sub

    ''' <summary>
    ''' Same cycle for BYP, step 55, retried on timeout.
    ''' </summary>
    Private Sub getCMD_BYP()
        Dim ii As Integer = 55
        Select Case fg_CMD_BYP
            Case -1
                GetIni_NET = ii
            Case 0 ' AVVIO COMANDO
                fg_CMD_BYP = 1
                Dim vTrm As String = addr_AP & "BYP"
                ListBox_SerCmd.Items.Add(vTrm)
                cntTimeOut = 300
            Case 1 ' ATTESA RISPOSTA
                If cntTimeOut > 0 Then
                    cntTimeOut -= 1
                End If
                If cntTimeOut = 1 Then
                    fg_CMD_BYP = 0
                End If
            Case 2 ' RISPOSTA OK
                GetIni_NET = ii
                fg_CMD_BYP = -1
                cntTimeOut = 300
            Case 3 ' RISPOSTA ER o TIME OUT

                GetIni_NET = ii
                fg_CMD_BYP = -1
                cntTimeOut = 300
        End Select
    End Sub

    ''' <summary>
    ''' Same cycle for BYB, step 56, retried on timeout.
    ''' </summary>
    Private Sub getCMD_BYB()
        Dim ii As Integer = 56
        Select Case fg_CMD_BYB
            Case -1
                GetIni_NET = ii
            Case 0 ' AVVIO COMANDO
                fg_CMD_BYB = 1
                Dim vTrm As String = addr_AP & "BYB"
                ListBox_SerCmd.Items.Add(vTrm)
                cntTimeOut = 300
            Case 1 ' ATTESA RISPOSTA
                If cntTimeOut > 0 Then
                    cntTimeOut -= 1
                End If
                If cntTimeOut = 1 Then
                    fg_CMD_BYB = 0
                End If
            Case 2 ' RISPOSTA OK
                GetIni_NET = ii
                fg_CMD_BYB = -1
                cntTimeOut = 300
            Case 3 ' RISPOSTA ER o TIME OUT

                GetIni_NET = ii
                fg_CMD_BYB = -1
                cntTimeOut = 300
        End Select
    End Sub

    ''' <summary>
    ''' Same cycle for Bmu, step 57, retried on timeout. NG also writes 57 when fg_reqBX_BK is 1.
    ''' </summary>
    Private Sub getCMD_B_m_u()
        Dim ii As Integer = 57
        Select Case fg_CMD_B_m_u
            Case -1
                GetIni_NET = ii
            Case 0 ' AVVIO COMANDO
                fg_CMD_B_m_u = 1
                Dim vTrm As String = addr_AP & "Bmu"
                ListBox_SerCmd.Items.Add(vTrm)
                cntTimeOut = 300
            Case 1 ' ATTESA RISPOSTA
                If cntTimeOut > 0 Then
                    cntTimeOut -= 1
                End If
                If cntTimeOut = 1 Then
                    fg_CMD_B_m_u = 0
                End If
            Case 2 ' RISPOSTA OK
                GetIni_NET = ii
                fg_CMD_B_m_u = -1
                cntTimeOut = 300
            Case 3 ' RISPOSTA ER o TIME OUT

                GetIni_NET = ii
                fg_CMD_B_m_u = -1
                cntTimeOut = 300
        End Select
    End Sub

    ''' <summary>
    ''' Same cycle for YF, retried on timeout. Step 58, or 61 when fg_reqBX_BK is 1.
    ''' </summary>
    Private Sub getCMD_YF()

        Dim ii As Integer = 58
        ' 61 is also the step getCMD_B8S writes.
        If fg_reqBX_BK = 1 Then ii = 61
        Select Case fg_CMD_YF
            Case -1
                GetIni_NET = ii
            Case 0 ' AVVIO COMANDO
                fg_CMD_YF = 1
                Dim vTrm As String = addr_AP & "YF"
                ListBox_SerCmd.Items.Add(vTrm)
                cntTimeOut = 300
            Case 1 ' ATTESA RISPOSTA
                If cntTimeOut > 0 Then
                    cntTimeOut -= 1
                End If
                If cntTimeOut = 1 Then
                    fg_CMD_YF = 0
                End If
            Case 2 ' RISPOSTA OK
                GetIni_NET = ii
                fg_CMD_YF = -1
                cntTimeOut = 300
            Case 3 ' RISPOSTA ER o TIME OUT

                GetIni_NET = ii
                fg_CMD_YF = -1
                cntTimeOut = 300
        End Select
    End Sub

    ''' <summary>
    ''' Same cycle as BE for B8M: step 59, report value 20, queued once, Req_BA_HD208 on finish.
    ''' </summary>
    Private Sub getCMD_B8M()
        Dim ii As Integer = 59
        Dim iiRep As Integer = 20
        Select Case fg_CMD_B8M
            Case -1
                'non sovrascrivere i dati BA altrimenti si ripraterebbero filtri che nn cambierebbero più
                If Not GetIni_NET = -99 Then
                    GetIni_NET = ii
                End If

                If Not GetRep_NET = -99 Then
                    GetRep_NET = iiRep
                End If
            Case 0 ' AVVIO COMANDO
                fg_CMD_B8M = 1
                ' B8M and B8m (getCMD_B8_m) differ only in letter case and are separate commands,
                ' so the case must be kept as written.
                Dim vTrm As String = addr_AP & "B8M"
                ListBox_SerCmd.Items.Add(vTrm)
                cntTimeOut = 300
            Case 1 ' ATTESA RISPOSTA
                If cntTimeOut > 0 Then
                    cntTimeOut -= 1
                End If
                If cntTimeOut = 1 Then
                    fg_CMD_B8M = 3
                End If
            Case 2 ' RISPOSTA OK

                'non sovrascrivere i dati BA altrimenti si ripraterebbero filtri che nn cambierebbero più
                If Not GetIni_NET = -99 Then
                    GetIni_NET = ii
                End If

                If Not GetRep_NET = -99 Then
                    GetRep_NET = iiRep
                End If

                fg_CMD_B8M = -1
                cntTimeOut = 300

                'Acquisisce i dati BA per andare avanti
                Req_BA_HD208()
            Case 3 ' RISPOSTA ER o TIME OUT

                'non sovrascrivere i dati BA altrimenti si ripraterebbero filtri che nn cambierebbero più
                If Not GetIni_NET = -99 Then
                    GetIni_NET = ii
                End If

                If Not GetRep_NET = -99 Then
                    GetRep_NET = iiRep
                End If

                fg_CMD_B8M = -1
                cntTimeOut = 300

                'Acquisisce i dati BA per andare avanti
                Req_BA_HD208()
        End Select
    End Sub

    ''' <summary>
    ''' Same cycle as BE for B8m: step 60, report value 21, queued once, Req_BA_HD208 on finish.
    ''' </summary>
    Private Sub getCMD_B8_m()
        Dim ii As Integer = 60
        Dim iiRep As Integer = 21
        Select Case fg_CMD_B8_m
            Case -1
                'non sovrascrivere i dati BA altrimenti si ripraterebbero filtri che nn cambierebbero più
                If Not GetIni_NET = -99 Then
                    GetIni_NET = ii
                End If

                If Not GetRep_NET = -99 Then
                    GetRep_NET = iiRep
                End If
            Case 0 ' AVVIO COMANDO
                fg_CMD_B8_m = 1
                Dim vTrm As String = addr_AP & "B8m"
                ListBox_SerCmd.Items.Add(vTrm)
                cntTimeOut = 300
            Case 1 ' ATTESA RISPOSTA
                If cntTimeOut > 0 Then
                    cntTimeOut -= 1
                End If
                If cntTimeOut = 1 Then
                    fg_CMD_B8_m = 3
                End If
            Case 2 ' RISPOSTA OK

                'non sovrascrivere i dati BA altrimenti si ripraterebbero filtri che nn cambierebbero più
                If Not GetIni_NET = -99 Then
                    GetIni_NET = ii
                End If

                If Not GetRep_NET = -99 Then
                    GetRep_NET = iiRep
                End If

                fg_CMD_B8_m = -1
                cntTimeOut = 300

                'Acquisisce i dati BA per andare avanti
                Req_BA_HD208()
            Case 3 ' RISPOSTA ER o TIME OUT

                'non sovrascrivere i dati BA altrimenti si ripraterebbero filtri che nn cambierebbero più
                If Not GetIni_NET = -99 Then
                    GetIni_NET = ii
                End If

                If Not GetRep_NET = -99 Then
                    GetRep_NET = iiRep
                End If

                fg_CMD_B8_m = -1
                cntTimeOut = 300

                'Acquisisce i dati BA per andare avanti
                Req_BA_HD208()
        End Select
    End Sub

    ''' <summary>
    ''' Same cycle as BE for B8S: step 61, report value 22, queued once, Req_BA_HD208 on finish.
    ''' </summary>
    Private Sub getCMD_B8S()
        Dim ii As Integer = 61
        Dim iiRep As Integer = 22
        Select Case fg_CMD_B8S
            Case -1
                'non sovrascrivere i dati BA altrimenti si ripraterebbero filtri che nn cambierebbero più
                If Not GetIni_NET = -99 Then
                    GetIni_NET = ii
                End If

                If Not GetRep_NET = -99 Then
                    GetRep_NET = iiRep
                End If
            Case 0 ' AVVIO COMANDO
                fg_CMD_B8S = 1
                Dim vTrm As String = addr_AP & "B8S"
                ListBox_SerCmd.Items.Add(vTrm)
                cntTimeOut = 300
            Case 1 ' ATTESA RISPOSTA
                If cntTimeOut > 0 Then
                    cntTimeOut -= 1
                End If
                If cntTimeOut = 1 Then
                    fg_CMD_B8S = 3
                End If
            Case 2 ' RISPOSTA OK

                'non sovrascrivere i dati BA altrimenti si ripraterebbero filtri che nn cambierebbero più
                If Not GetIni_NET = -99 Then
                    GetIni_NET = ii
                End If

                If Not GetRep_NET = -99 Then
                    GetRep_NET = iiRep
                End If

                fg_CMD_B8S = -1
                cntTimeOut = 300

                'Acquisisce i dati BA per andare avanti
                Req_BA_HD208()
            Case 3 ' RISPOSTA ER o TIME OUT

                'non sovrascrivere i dati BA altrimenti si ripraterebbero filtri che nn cambierebbero più
                If Not GetIni_NET = -99 Then
                    GetIni_NET = ii
                End If

                If Not GetRep_NET = -99 Then
                    GetRep_NET = iiRep
                End If

                fg_CMD_B8S = -1
                cntTimeOut = 300

                'Acquisisce i dati BA per andare avanti
                Req_BA_HD208()
        End Select
    End Sub

    ''' <summary>
    ''' Same cycle as BE for GA: step 62, or 63 when fg_reqBX_BK is 1, report value 23, queued once,
    ''' Req_BA_HD208 on finish.
    ''' </summary>
    Private Sub getCMD_GA()
        Dim ii As Integer = 62
        ' 63 is also BM's step. Only GetIni_NET changes with fg_reqBX_BK; GetRep_NET stays 23.
        If fg_reqBX_BK = 1 Then ii = 63
        Dim iiRep As Integer = 23
        Select Case fg_CMD_GA
            Case -1
                'non sovrascrivere i dati BA altrimenti si ripraterebbero filtri che nn cambierebbero più
                If Not GetIni_NET = -99 Then
                    GetIni_NET = ii
                End If

                If Not GetRep_NET = -99 Then
                    GetRep_NET = iiRep
                End If
            Case 0 ' AVVIO COMANDO
                fg_CMD_GA = 1
                Dim vTrm As String = addr_AP & "GA"
                ListBox_SerCmd.Items.Add(vTrm)
                cntTimeOut = 300
            Case 1 ' ATTESA RISPOSTA
                If cntTimeOut > 0 Then
                    cntTimeOut -= 1
                End If
                If cntTimeOut = 1 Then
                    fg_CMD_GA = 3
                End If
            Case 2 ' RISPOSTA OK

                'non sovrascrivere i dati BA altrimenti si ripraterebbero filtri che nn cambierebbero più
                If Not GetIni_NET = -99 Then
                    GetIni_NET = ii
                End If

                If Not GetRep_NET = -99 Then
                    GetRep_NET = iiRep
                End If

                fg_CMD_GA = -1
                cntTimeOut = 300

                'Acquisisce i dati BA per andare avanti
                Req_BA_HD208()
            Case 3 ' RISPOSTA ER o TIME OUT

                'non sovrascrivere i dati BA altrimenti si ripraterebbero filtri che nn cambierebbero più
                If Not GetIni_NET = -99 Then
                    GetIni_NET = ii
                End If

                If Not GetRep_NET = -99 Then
                    GetRep_NET = iiRep
                End If

                fg_CMD_GA = -1
                cntTimeOut = 300

                'Acquisisce i dati BA per andare avanti
                Req_BA_HD208()
        End Select
    End Sub

    ''' <summary>
    ''' Same cycle as BE for BM: step 63, report value 24, queued once, Req_BA_HD208 on finish.
    ''' </summary>
    Private Sub getCMD_BM()
        Dim ii As Integer = 63
        Dim iiRep As Integer = 24
        Select Case fg_CMD_BM
            Case -1
                'non sovrascrivere i dati BA altrimenti si ripraterebbero filtri che nn cambierebbero più
                If Not GetIni_NET = -99 Then
                    GetIni_NET = ii
                End If

                If Not GetRep_NET = -99 Then
                    GetRep_NET = iiRep
                End If
            Case 0 ' AVVIO COMANDO
                fg_CMD_BM = 1
                Dim vTrm As String = addr_AP & "BM"
                ListBox_SerCmd.Items.Add(vTrm)
                cntTimeOut = 300
            Case 1 ' ATTESA RISPOSTA
                If cntTimeOut > 0 Then
                    cntTimeOut -= 1
                End If
                If cntTimeOut = 1 Then
                    fg_CMD_BM = 3
                End If
            Case 2 ' RISPOSTA OK

                'non sovrascrivere i dati BA altrimenti si ripraterebbero filtri che nn cambierebbero più
                If Not GetIni_NET = -99 Then
                    GetIni_NET = ii
                End If

                If Not GetRep_NET = -99 Then
                    GetRep_NET = iiRep
                End If

                fg_CMD_BM = -1
                cntTimeOut = 300

                'Acquisisce i dati BA per andare avanti
                Req_BA_HD208()
            Case 3 ' RISPOSTA ER o TIME OUT

                'non sovrascrivere i dati BA altrimenti si ripraterebbero filtri che nn cambierebbero più
                If Not GetIni_NET = -99 Then
                    GetIni_NET = ii
                End If

                If Not GetRep_NET = -99 Then
                    GetRep_NET = iiRep
                End If

                fg_CMD_BM = -1
                cntTimeOut = 300

                'Acquisisce i dati BA per andare avanti
                Req_BA_HD208()
        End Select
    End Sub

    ''' <summary>
    ''' Same cycle for YD, step 64, retried on timeout.
    ''' </summary>
    Private Sub getCMD_YD()
        Dim ii As Integer = 64
        Select Case fg_CMD_YD
            Case -1
                GetIni_NET = ii
            Case 0 ' AVVIO COMANDO
                fg_CMD_YD = 1
                Dim vTrm As String = addr_AP & "YD"
                ListBox_SerCmd.Items.Add(vTrm)
                cntTimeOut = 300
            Case 1 ' ATTESA RISPOSTA
                If cntTimeOut > 0 Then
                    cntTimeOut -= 1
                End If
                If cntTimeOut = 1 Then
                    fg_CMD_YD = 0
                End If
            Case 2 ' RISPOSTA OK
                GetIni_NET = ii
                fg_CMD_YD = -1
                cntTimeOut = 300
            Case 3 ' RISPOSTA ER o TIME OUT

                GetIni_NET = ii
                fg_CMD_YD = -1
                cntTimeOut = 300
        End Select
    End Sub

    ''' <summary>
    ''' Same cycle for GZ, step 65, retried on timeout.
    ''' </summary>
    Private Sub getCMD_GZ()
        Dim ii As Integer = 65
        Select Case fg_CMD_GZ
            Case -1
                GetIni_NET = ii
            Case 0 ' AVVIO COMANDO
                fg_CMD_GZ = 1
                Dim vTrm As String = addr_AP & "GZ"
                ListBox_SerCmd.Items.Add(vTrm)
                cntTimeOut = 300
            Case 1 ' ATTESA RISPOSTA
                If cntTimeOut > 0 Then
                    cntTimeOut -= 1
                End If
                If cntTimeOut = 1 Then
                    fg_CMD_GZ = 0
                End If
            Case 2 ' RISPOSTA OK
                GetIni_NET = ii
                fg_CMD_GZ = -1
                cntTimeOut = 300
            Case 3 ' RISPOSTA ER o TIME OUT

                GetIni_NET = ii
                fg_CMD_GZ = -1
                cntTimeOut = 300
        End Select
    End Sub

    ''' <summary>
    ''' Same cycle for HSS, retried on timeout. Step 66, or 67 when fg_reqBX_BK is 1. On finishing
    ''' it also sets the Button28 icon.
    ''' </summary>
    Private Sub getCMD_HSS()
        Dim ii As Integer = 66
        ' 67 is also the step getCMD_BP writes.
        If fg_reqBX_BK = 1 Then ii = 67
        Select Case fg_CMD_HSS
            Case -1
                GetIni_NET = ii
            Case 0 ' AVVIO COMANDO
                fg_CMD_HSS = 1
                Dim vTrm As String = addr_AP & "HSS"
                ListBox_SerCmd.Items.Add(vTrm)
                cntTimeOut = 300
            Case 1 ' ATTESA RISPOSTA
                If cntTimeOut > 0 Then
                    cntTimeOut -= 1
                End If
                If cntTimeOut = 1 Then
                    fg_CMD_HSS = 0
                End If
            Case 2 ' RISPOSTA OK
                GetIni_NET = ii
                fg_CMD_HSS = -1
                cntTimeOut = 300
                ' The icon follows whatever Info_AP(matr).ViewStatistics holds at this moment:
                ' True shows zoom_out1, False shows zoom_in.
                If Info_AP(matr).ViewStatistics Then
                    Me.Button28.Image = My.Resources.zoom_out1
                Else
                    Me.Button28.Image = My.Resources.zoom_in
                End If
            Case 3 ' RISPOSTA ER o TIME OUT

                GetIni_NET = ii
                fg_CMD_HSS = -1
                cntTimeOut = 300
                ' The icon is set in state 3 too, from the same field, so an ER reply still leaves
                ' the button matching that field.
                If Info_AP(matr).ViewStatistics Then
                    Me.Button28.Image = My.Resources.zoom_out1
                Else
                    Me.Button28.Image = My.Resources.zoom_in
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Same cycle for BP, step 67, retried on timeout. HSS writes the same step when fg_reqBX_BK is
    ''' 1.
    ''' </summary>
    Private Sub getCMD_BP()
        Dim ii As Integer = 67
        Select Case fg_CMD_BP
            Case -1
                GetIni_NET = ii
            Case 0 ' AVVIO COMANDO
                fg_CMD_BP = 1
                Dim vTrm As String = addr_AP & "BP"
                ListBox_SerCmd.Items.Add(vTrm)
                cntTimeOut = 300
            Case 1 ' ATTESA RISPOSTA
                If cntTimeOut > 0 Then
                    cntTimeOut -= 1
                End If
                If cntTimeOut = 1 Then
                    fg_CMD_BP = 0
                End If
            Case 2 ' RISPOSTA OK
                GetIni_NET = ii
                fg_CMD_BP = -1
                cntTimeOut = 300
            Case 3 ' RISPOSTA ER o TIME OUT

                GetIni_NET = ii
                fg_CMD_BP = -1
                cntTimeOut = 300
        End Select
    End Sub

#End Region 'COMANDI SERIALI

End Class
