' Runs a set of polled request/reply state machines, one per device command, each held in its own
' fg_CMD_ field and advanced one step every time its getCMD_ method is called. A state of 0 adds
' the command text to ListBox_SerCmd and loads the shared counter cntTimeOut with 300. State 1
' counts that counter down, state 2 is treated as a received reply and state 3 as a timeout, and
' both of those return the machine to the idle state -1. In the idle, reply and timeout states
' each method writes its own codes into GetIni_NET and/or GetRep_NET; many leave a field alone
' while it holds -99. Because every waiting machine decrements the same cntTimeOut, the wait
' length assumes only one command sits in state 1 at a time.
Imports System.Math
Imports System.Threading
Imports System.Drawing.Printing
Imports MySql.Data.MySqlClient
Imports MySql.Data
Imports System.IO.Ports
Imports System.Net.Mail

Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    '<----- "B5"  Calibrazione a zero canale seriale rs485 ------------------>
    Private Sub getCMD_B5()
        ' varS and varR are the codes this command writes into GetIni_NET and GetRep_NET. The
        ' GetIni_NET codes in this file run from &H10 here to &H28 in getCMD_YP, one per method
        ' and in file order, so the value shows which command wrote it last.
        Dim varS As Integer = &H10
        Dim varR As Integer = 9

        ' State -1 is idle, but the codes are still rewritten on every call. A field holding -99
        ' is skipped, so once either field is -99 these guarded branches never change it.
        If (fg_CMD_B5 = -1) Then
            If (GetIni_NET <> -99) Then GetIni_NET = varS
            If (GetRep_NET <> -99) Then GetRep_NET = varR
        ElseIf (fg_CMD_B5 = 0) Then 'richiesta invio dati
            ' The state moves to 1 before the text is queued, so the next call waits instead of
            ' adding "B5" to the list a second time.
            fg_CMD_B5 = 1
            ' Sending only means adding an item to ListBox_SerCmd. The item is addr_AP followed
            ' directly by the command letters, with no separator.
            ListBox_SerCmd.Items.Add(addr_AP & "B5")
            cntTimeOut = 300 '3 secondi
        ElseIf (fg_CMD_B5 = 1) Then 'attesa ricezione
            ' The counter only ever goes down here and stops at 0, so it cannot go negative even
            ' if other code has already drained it.
            If (cntTimeOut > 0) Then
                cntTimeOut = cntTimeOut - 1
            End If
            ' The test is for exactly 1 after the decrement. Starting from 300, the 299th waiting
            ' call brings it to 1 and switches to the timeout state, which leaves the counter at 1
            ' rather than 0.
            If (cntTimeOut = 1) Then fg_CMD_B5 = 3 '<<<-------------------------------------------- nuovo collaudo 
        ElseIf (fg_CMD_B5 = 2) Then 'ricevuto dato
            ' The reply branch and the timeout branch do exactly the same work, so once the
            ' machine is back at -1 nothing here records whether the device actually answered.
            If (GetIni_NET <> -99) Then GetIni_NET = varS
            If (GetRep_NET <> -99) Then GetRep_NET = varR
            ' The machine is set to idle before Req_BA_HD208 runs, so any state that call touches
            ' starts from this command already being finished.
            fg_CMD_B5 = -1
            ' Reloading to 300 on exit leaves the shared counter full instead of at the 1 the wait
            ' stopped on.
            cntTimeOut = 300 '3 secondi
            Call Req_BA_HD208()
        ElseIf (fg_CMD_B5 = 3) Then 'timeout 
            ' A timeout takes the same path as a reply: the codes are restored, the machine goes
            ' idle, and Req_BA_HD208 is still called.
            If (GetIni_NET <> -99) Then GetIni_NET = varS
            If (GetRep_NET <> -99) Then GetRep_NET = varR
            fg_CMD_B5 = -1
            cntTimeOut = 300 '3 secondi
            Call Req_BA_HD208()
        End If
    End Sub
    '------------------------------------------------------------------------>

    '<----- "B8"  Calibrazione a fondo scala Rs485  --------------------------->
    Private Sub getCMD_B8()
        ' This is the same machine as getCMD_B5, with codes &H11 and 10 and the text "B8".
        Dim varS As Integer = &H11
        Dim varR As Integer = 10

        If (fg_CMD_B8 = -1) Then
            If (GetIni_NET <> -99) Then GetIni_NET = varS
            If (GetRep_NET <> -99) Then GetRep_NET = varR
        ElseIf (fg_CMD_B8 = 0) Then 'richiesta invio dati
            fg_CMD_B8 = 1
            ListBox_SerCmd.Items.Add(addr_AP & "B8")
            cntTimeOut = 300 '3 secondi
        ElseIf (fg_CMD_B8 = 1) Then 'attesa ricezione
            If (cntTimeOut > 0) Then
                cntTimeOut = cntTimeOut - 1
            End If
            ' As in getCMD_B5, a timeout goes to state 3 and is never retried, so the caller must
            ' set 0 again to resend "B8".
            If (cntTimeOut = 1) Then fg_CMD_B8 = 3 '<<<-------------------------------------------- nuovo collaudo 
        ElseIf (fg_CMD_B8 = 2) Then 'ricevuto dato
            If (GetIni_NET <> -99) Then GetIni_NET = varS
            If (GetRep_NET <> -99) Then GetRep_NET = varR
            fg_CMD_B8 = -1
            cntTimeOut = 300 '3 secondi
            ' Req_BA_HD208 runs after "B8" finishes, whether it ended with a reply or a timeout.
            Call Req_BA_HD208()
        ElseIf (fg_CMD_B8 = 3) Then 'timeout 
            If (GetIni_NET <> -99) Then GetIni_NET = varS
            If (GetRep_NET <> -99) Then GetRep_NET = varR
            fg_CMD_B8 = -1
            cntTimeOut = 300 '3 secondi
            Call Req_BA_HD208()
        End If
    End Sub
    '------------------------------------------------------------------------>


    '<----- "Bu"  Imposta unità di misura (0=°c,1=°f) RS485 ------------------->
    Private Sub getCMD_B_u()
        ' The codes here are &H12 and &H4, and the text is "Bu". It is a separate machine from
        ' getCMD_BU, which sends upper-case "BU" and has its own field.
        Dim varS As Integer = &H12
        Dim varR As Integer = &H4

        If (fg_CMD_B_u = -1) Then
            If (GetIni_NET <> -99) Then GetIni_NET = varS
            If (GetRep_NET <> -99) Then GetRep_NET = varR
        ElseIf (fg_CMD_B_u = 0) Then 'richiesta invio dati
            fg_CMD_B_u = 1
            ListBox_SerCmd.Items.Add(addr_AP & "Bu")
            cntTimeOut = 300 '3 secondi
        ElseIf (fg_CMD_B_u = 1) Then 'attesa ricezione
            If (cntTimeOut > 0) Then
                cntTimeOut = cntTimeOut - 1
            End If
            ' A timeout is reached on the 299th call in state 1. The next call then handles state
            ' 3.
            If (cntTimeOut = 1) Then fg_CMD_B_u = 3 '<<<-------------------------------------------- nuovo collaudo 
        ElseIf (fg_CMD_B_u = 2) Then 'ricevuto dato
            If (GetIni_NET <> -99) Then GetIni_NET = varS
            If (GetRep_NET <> -99) Then GetRep_NET = varR
            fg_CMD_B_u = -1
            cntTimeOut = 300 '3 secondi
            ' The reply branch ends by calling Req_BA_HD208, as it does in getCMD_B5.
            Call Req_BA_HD208()
        ElseIf (fg_CMD_B_u = 3) Then 'timeout 
            If (GetIni_NET <> -99) Then GetIni_NET = varS
            If (GetRep_NET <> -99) Then GetRep_NET = varR
            fg_CMD_B_u = -1
            cntTimeOut = 300 '3 secondi
            Call Req_BA_HD208()
        End If
    End Sub
    '------------------------------------------------------------------------>

    '<----- "Br" Imposta risoluzione (0=1°c,1=0,1°c,2=0,01°c) RS485 ---------->
    Private Sub getCMD_B_r()
        ' The codes are &H13 and &HB and the text is "Br". Every step matches getCMD_B5.
        Dim varS As Integer = &H13
        Dim varR As Integer = &HB

        If (fg_CMD_B_r = -1) Then
            If (GetIni_NET <> -99) Then GetIni_NET = varS
            If (GetRep_NET <> -99) Then GetRep_NET = varR
        ElseIf (fg_CMD_B_r = 0) Then 'richiesta invio dati
            fg_CMD_B_r = 1
            ListBox_SerCmd.Items.Add(addr_AP & "Br")
            cntTimeOut = 300 '3 secondi
        ElseIf (fg_CMD_B_r = 1) Then 'attesa ricezione
            If (cntTimeOut > 0) Then
                cntTimeOut = cntTimeOut - 1
            End If
            ' The state only changes when the counter lands exactly on 1. A counter already at 0
            ' when the wait starts would stay in state 1.
            If (cntTimeOut = 1) Then fg_CMD_B_r = 3 '<<<-------------------------------------------- nuovo collaudo 
        ElseIf (fg_CMD_B_r = 2) Then 'ricevuto dato
            If (GetIni_NET <> -99) Then GetIni_NET = varS
            If (GetRep_NET <> -99) Then GetRep_NET = varR
            fg_CMD_B_r = -1
            cntTimeOut = 300 '3 secondi
            Call Req_BA_HD208()
        ElseIf (fg_CMD_B_r = 3) Then 'timeout 
            If (GetIni_NET <> -99) Then GetIni_NET = varS
            If (GetRep_NET <> -99) Then GetRep_NET = varR
            fg_CMD_B_r = -1
            cntTimeOut = 300 '3 secondi
            Call Req_BA_HD208()
        End If
    End Sub
    '------------------------------------------------------------------------>

    Private Sub getCMD_BC()
        ' The codes are &H14 and &HC and the text is "BC". The state handling is the same as
        ' getCMD_B5.
        Dim varS As Integer = &H14
        Dim varR As Integer = &HC

        If (fg_CMD_BC = -1) Then
            If (GetIni_NET <> -99) Then GetIni_NET = varS
            If (GetRep_NET <> -99) Then GetRep_NET = varR
        ElseIf (fg_CMD_BC = 0) Then 'richiesta invio dati
            fg_CMD_BC = 1
            ListBox_SerCmd.Items.Add(addr_AP & "BC")
            cntTimeOut = 300 '3 secondi
        ElseIf (fg_CMD_BC = 1) Then 'attesa ricezione
            If (cntTimeOut > 0) Then
                cntTimeOut = cntTimeOut - 1
            End If
            ' As with the other guarded commands, a timeout goes to state 3 rather than back to 0.
            If (cntTimeOut = 1) Then fg_CMD_BC = 3 '<<<-------------------------------------------- nuovo collaudo 
        ElseIf (fg_CMD_BC = 2) Then 'ricevuto dato
            If (GetIni_NET <> -99) Then GetIni_NET = varS
            If (GetRep_NET <> -99) Then GetRep_NET = varR
            fg_CMD_BC = -1
            cntTimeOut = 300 '3 secondi
            Call Req_BA_HD208()
        ElseIf (fg_CMD_BC = 3) Then 'timeout 
            If (GetIni_NET <> -99) Then GetIni_NET = varS
            If (GetRep_NET <> -99) Then GetRep_NET = varR
            fg_CMD_BC = -1
            cntTimeOut = 300 '3 secondi
            Call Req_BA_HD208()
        End If
    End Sub

    ''' <summary>
    ''' The codes are &amp;H15 and &amp;HD and the text is "BD". The machine is otherwise identical
    ''' to getCMD_B5.
    ''' </summary>
    Private Sub getCMD_BD()
        Dim varS As Integer = &H15
        Dim varR As Integer = &HD

        If (fg_CMD_BD = -1) Then
            If (GetIni_NET <> -99) Then GetIni_NET = varS
            If (GetRep_NET <> -99) Then GetRep_NET = varR
        ElseIf (fg_CMD_BD = 0) Then 'richiesta invio dati
            fg_CMD_BD = 1
            ListBox_SerCmd.Items.Add(addr_AP & "BD")
            cntTimeOut = 300 '3 secondi
        ElseIf (fg_CMD_BD = 1) Then 'attesa ricezione
            If (cntTimeOut > 0) Then
                cntTimeOut = cntTimeOut - 1
            End If
            If (cntTimeOut = 1) Then fg_CMD_BD = 3 '<<<-------------------------------------------- nuovo collaudo 
        ElseIf (fg_CMD_BD = 2) Then 'ricevuto dato
            If (GetIni_NET <> -99) Then GetIni_NET = varS
            If (GetRep_NET <> -99) Then GetRep_NET = varR
            fg_CMD_BD = -1
            cntTimeOut = 300 '3 secondi
            ' Req_BA_HD208 follows the reply here as well.
            Call Req_BA_HD208()
        ElseIf (fg_CMD_BD = 3) Then 'timeout 
            If (GetIni_NET <> -99) Then GetIni_NET = varS
            If (GetRep_NET <> -99) Then GetRep_NET = varR
            fg_CMD_BD = -1
            cntTimeOut = 300 '3 secondi
            Call Req_BA_HD208()
        End If
    End Sub

    ''' <summary>
    ''' The codes are &amp;H16 and &amp;HE and the text is upper-case "BU". Do not confuse it with
    ''' getCMD_B_u, which differs only in the case of its text and in its field.
    ''' </summary>
    Private Sub getCMD_BU()
        Dim varS As Integer = &H16
        Dim varR As Integer = &HE

        If (fg_CMD_BU = -1) Then
            If (GetIni_NET <> -99) Then GetIni_NET = varS
            If (GetRep_NET <> -99) Then GetRep_NET = varR
        ElseIf (fg_CMD_BU = 0) Then 'richiesta invio dati
            fg_CMD_BU = 1
            ListBox_SerCmd.Items.Add(addr_AP & "BU")
            cntTimeOut = 300 '3 secondi
        ElseIf (fg_CMD_BU = 1) Then 'attesa ricezione
            If (cntTimeOut > 0) Then
                cntTimeOut = cntTimeOut - 1
            End If
            ' The counter is shared with every other command, so its value here reflects any other
            ' machine that loaded it since this one sent.
            If (cntTimeOut = 1) Then fg_CMD_BU = 3 '<<<-------------------------------------------- nuovo collaudo 
        ElseIf (fg_CMD_BU = 2) Then 'ricevuto dato
            If (GetIni_NET <> -99) Then GetIni_NET = varS
            If (GetRep_NET <> -99) Then GetRep_NET = varR
            fg_CMD_BU = -1
            cntTimeOut = 300 '3 secondi
            Call Req_BA_HD208()
        ElseIf (fg_CMD_BU = 3) Then 'timeout 
            If (GetIni_NET <> -99) Then GetIni_NET = varS
            If (GetRep_NET <> -99) Then GetRep_NET = varR
            fg_CMD_BU = -1
            cntTimeOut = 300 '3 secondi
            Call Req_BA_HD208()
        End If
    End Sub

    ''' <summary>
    ''' The codes are &amp;H17 and &amp;H2 and the text is "BL". Its GetRep_NET code of 2 is the
    ''' lowest in the file.
    ''' </summary>
    Private Sub getCMD_BL()
        Dim varS As Integer = &H17
        Dim varR As Integer = &H2

        If (fg_CMD_BL = -1) Then
            If (GetIni_NET <> -99) Then GetIni_NET = varS
            If (GetRep_NET <> -99) Then GetRep_NET = varR
        ElseIf (fg_CMD_BL = 0) Then 'richiesta invio dati
            fg_CMD_BL = 1
            ListBox_SerCmd.Items.Add(addr_AP & "BL")
            cntTimeOut = 300 '3 secondi
        ElseIf (fg_CMD_BL = 1) Then 'attesa ricezione
            If (cntTimeOut > 0) Then
                cntTimeOut = cntTimeOut - 1
            End If
            ' A timeout goes to state 3, and the next call restores the codes and calls
            ' Req_BA_HD208.
            If (cntTimeOut = 1) Then fg_CMD_BL = 3 '<<<-------------------------------------------- nuovo collaudo 
        ElseIf (fg_CMD_BL = 2) Then 'ricevuto dato
            If (GetIni_NET <> -99) Then GetIni_NET = varS
            If (GetRep_NET <> -99) Then GetRep_NET = varR
            fg_CMD_BL = -1
            cntTimeOut = 300 '3 secondi
            Call Req_BA_HD208()
        ElseIf (fg_CMD_BL = 3) Then 'timeout 
            If (GetIni_NET <> -99) Then GetIni_NET = varS
            If (GetRep_NET <> -99) Then GetRep_NET = varR
            fg_CMD_BL = -1
            cntTimeOut = 300 '3 secondi
            Call Req_BA_HD208()
        End If
    End Sub

    ''' <summary>
    ''' This command follows a different pattern: it writes only GetIni_NET (&amp;H18), has no -99
    ''' guard, does not call Req_BA_HD208, and resends on timeout instead of failing.
    ''' </summary>
    Private Sub getCMD_BT()
        Dim varS As Integer = &H18

        If (fg_CMD_BT = -1) Then
            ' Without the -99 check, this idle branch overwrites GetIni_NET even when it holds
            ' -99, which the guarded commands never do.
            GetIni_NET = varS
        ElseIf (fg_CMD_BT = 0) Then 'richiesta invio dati
            fg_CMD_BT = 1
            ListBox_SerCmd.Items.Add(addr_AP & "BT")
            cntTimeOut = 300 '3 secondi
        ElseIf (fg_CMD_BT = 1) Then 'attesa ricezione
            If (cntTimeOut > 0) Then
                cntTimeOut = cntTimeOut - 1
            End If
            ' When the counter reaches 1 the machine goes back to 0, so the next call queues "BT"
            ' again and reloads 300. This repeats with no retry limit until state 2 is set, and
            ' this branch never enters state 3 itself.
            If (cntTimeOut = 1) Then fg_CMD_BT = 0
        ElseIf (fg_CMD_BT = 2) Then 'ricevuto dato
            ' A reply only restores the code and goes idle. No further request is started from
            ' here.
            GetIni_NET = varS
            fg_CMD_BT = -1
            cntTimeOut = 300 '3 secondi
        ElseIf (fg_CMD_BT = 3) Then 'timeout 
            ' This state 3 branch is reached only when fg_CMD_BT is set to 3 from outside, because
            ' the wait above retries rather than timing out.
            GetIni_NET = varS
            fg_CMD_BT = -1
            cntTimeOut = 300 '3 secondi
        End If
    End Sub

    ''' <summary>
    ''' The codes are &amp;H19 and &amp;HF and the text is "BF". It uses the same guarded
    ''' timeout-and-Req_BA_HD208 scheme as getCMD_B5.
    ''' </summary>
    Private Sub getCMD_BF()
        Dim varS As Integer = &H19
        Dim varR As Integer = &HF

        If (fg_CMD_BF = -1) Then
            If (GetIni_NET <> -99) Then GetIni_NET = varS
            If (GetRep_NET <> -99) Then GetRep_NET = varR
        ElseIf (fg_CMD_BF = 0) Then 'richiesta invio dati
            fg_CMD_BF = 1
            ListBox_SerCmd.Items.Add(addr_AP & "BF")
            cntTimeOut = 300 '3 secondi
        ElseIf (fg_CMD_BF = 1) Then 'attesa ricezione
            If (cntTimeOut > 0) Then
                cntTimeOut = cntTimeOut - 1
            End If
            If (cntTimeOut = 1) Then fg_CMD_BF = 3 '<<<-------------------------------------------- nuovo collaudo 
        ElseIf (fg_CMD_BF = 2) Then 'ricevuto dato
            If (GetIni_NET <> -99) Then GetIni_NET = varS
            If (GetRep_NET <> -99) Then GetRep_NET = varR
            fg_CMD_BF = -1
            cntTimeOut = 300 '3 secondi
            ' Req_BA_HD208 follows both the reply and the timeout here.
            Call Req_BA_HD208()
        ElseIf (fg_CMD_BF = 3) Then 'timeout 
            If (GetIni_NET <> -99) Then GetIni_NET = varS
            If (GetRep_NET <> -99) Then GetRep_NET = varR
            fg_CMD_BF = -1
            cntTimeOut = 300 '3 secondi
            Call Req_BA_HD208()
        End If
    End Sub

    ''' <summary>
    ''' This machine writes only GetRep_NET, with &amp;H63, and never touches GetIni_NET. Its
    ''' finishing branches also restore the cursor of FormImposta_ED_HD208.
    ''' </summary>
    Private Sub getCMD_BA()
        Dim varS As Integer = &H63

        If (fg_CMD_BA = -1) Then
            ' The -99 guard still applies, so an idle "BA" leaves a GetRep_NET of -99 alone.
            If (GetRep_NET <> -99) Then GetRep_NET = varS
        ElseIf (fg_CMD_BA = 0) Then 'richiesta invio dati
            fg_CMD_BA = 1

            ' IndirizzoSetup is overwritten with "1" on every send, so any value set earlier is
            ' lost before the text is built.
            IndirizzoSetup = "1"

            ' Unlike the other commands, this item does not use addr_AP. With IndirizzoSetup "1",
            ' CInt gives 1 and {0:000} pads it to "001", so the item reads "<000>BA;001".
            ListBox_SerCmd.Items.Add("<000>BA;" & String.Format("{0:000}", CInt(IndirizzoSetup)))

            cntTimeOut = 300 '3 secondi
        ElseIf (fg_CMD_BA = 1) Then 'attesa ricezione
            If (cntTimeOut > 0) Then
                cntTimeOut = cntTimeOut - 1
            End If
            ' The timeout works as elsewhere: the 299th waiting call sets state 3.
            If (cntTimeOut = 1) Then fg_CMD_BA = 3 '<<<-------------------------------------------- nuovo collaudo 
        ElseIf (fg_CMD_BA = 2) Then 'ricevuto dato
            ' This reply branch resets the cursor of FormImposta_ED_HD208. The timeout branch
            ' does too.
            If (GetRep_NET <> -99) Then GetRep_NET = varS
            ' There is no Req_BA_HD208 call here, so finishing "BA" does not start another request
            ' from this method.
            fg_CMD_BA = -1
            cntTimeOut = 300 '3 secondi
            '-> Valori a fine setup 
            FormImposta_ED_HD208.Cursor = Cursors.Default
        ElseIf (fg_CMD_BA = 3) Then 'timeout 
            ' The timeout branch writes the same GetRep_NET code as a reply.
            If (GetRep_NET <> -99) Then GetRep_NET = varS
            fg_CMD_BA = -1
            cntTimeOut = 300 '3 secondi
            FormImposta_ED_HD208.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Both codes are &amp;H1A, so GetIni_NET and GetRep_NET receive the same number. It keeps the
    ''' -99 guards and the timeout-to-3 path, but like the retrying commands it does not call
    ''' Req_BA_HD208.
    ''' </summary>
    Private Sub getCMD_BS()
        Dim varS As Integer = &H1A
        Dim varR As Integer = &H1A

        If (fg_CMD_BS = -1) Then
            If (GetIni_NET <> -99) Then GetIni_NET = varS
            If (GetRep_NET <> -99) Then GetRep_NET = varR
        ElseIf (fg_CMD_BS = 0) Then 'richiesta invio dati
            fg_CMD_BS = 1
            ListBox_SerCmd.Items.Add(addr_AP & "BS")
            cntTimeOut = 300 '3 secondi
        ElseIf (fg_CMD_BS = 1) Then 'attesa ricezione
            If (cntTimeOut > 0) Then
                cntTimeOut = cntTimeOut - 1
            End If
            ' After 299 waiting calls "BS" is given up without a resend.
            If (cntTimeOut = 1) Then fg_CMD_BS = 3 '<<<-------------------------------------------- nuovo collaudo 
        ElseIf (fg_CMD_BS = 2) Then 'ricevuto dato
            If (GetIni_NET <> -99) Then GetIni_NET = varS
            If (GetRep_NET <> -99) Then GetRep_NET = varR
            fg_CMD_BS = -1
            ' Finishing only restores the codes and the counter. No follow-up request is started.
            cntTimeOut = 300 '3 secondi
        ElseIf (fg_CMD_BS = 3) Then 'timeout 
            If (GetIni_NET <> -99) Then GetIni_NET = varS
            If (GetRep_NET <> -99) Then GetRep_NET = varR
            fg_CMD_BS = -1
            cntTimeOut = 300 '3 secondi
        End If
    End Sub

    ''' <summary>
    ''' This is the retrying pattern of getCMD_BT with code &amp;H1B and text "BG". Only GetIni_NET
    ''' is written, and always without the -99 guard.
    ''' </summary>
    Private Sub getCMD_BG()
        Dim varS As Integer = &H1B

        If (fg_CMD_BG = -1) Then
            GetIni_NET = varS
        ElseIf (fg_CMD_BG = 0) Then 'richiesta invio dati
            fg_CMD_BG = 1
            ListBox_SerCmd.Items.Add(addr_AP & "BG")
            cntTimeOut = 300 '3 secondi
        ElseIf (fg_CMD_BG = 1) Then 'attesa ricezione
            If (cntTimeOut > 0) Then
                cntTimeOut = cntTimeOut - 1
            End If
            ' On timeout "BG" is queued again on the next call, with no limit on the number of
            ' attempts.
            If (cntTimeOut = 1) Then fg_CMD_BG = 0
        ElseIf (fg_CMD_BG = 2) Then 'ricevuto dato
            GetIni_NET = varS
            fg_CMD_BG = -1
            cntTimeOut = 300 '3 secondi
        ElseIf (fg_CMD_BG = 3) Then 'timeout 
            GetIni_NET = varS
            fg_CMD_BG = -1
            cntTimeOut = 300 '3 secondi
        End If
    End Sub

    ''' <summary>
    ''' This is the retrying pattern with code &amp;H1C and text "HZ".
    ''' </summary>
    Private Sub getCMD_HZ()
        Dim varS As Integer = &H1C

        If (fg_CMD_HZ = -1) Then
            GetIni_NET = varS
        ElseIf (fg_CMD_HZ = 0) Then 'richiesta invio dati
            fg_CMD_HZ = 1
            ListBox_SerCmd.Items.Add(addr_AP & "HZ")
            cntTimeOut = 300 '3 secondi
        ElseIf (fg_CMD_HZ = 1) Then 'attesa ricezione
            If (cntTimeOut > 0) Then
                cntTimeOut = cntTimeOut - 1
            End If
            ' Going back to 0 rather than 3 means that, while the device stays silent, "HZ" is
            ' added to ListBox_SerCmd again roughly every 300 calls.
            If (cntTimeOut = 1) Then fg_CMD_HZ = 0
        ElseIf (fg_CMD_HZ = 2) Then 'ricevuto dato
            GetIni_NET = varS
            fg_CMD_HZ = -1
            cntTimeOut = 300 '3 secondi
        ElseIf (fg_CMD_HZ = 3) Then 'timeout 
            GetIni_NET = varS
            fg_CMD_HZ = -1
            cntTimeOut = 300 '3 secondi
        End If
    End Sub

    ''' <summary>
    ''' This is the retrying pattern with code &amp;H1D and text "HW".
    ''' </summary>
    Private Sub getCMD_HW()
        Dim varS As Integer = &H1D

        If (fg_CMD_HW = -1) Then
            GetIni_NET = varS
        ElseIf (fg_CMD_HW = 0) Then 'richiesta invio dati
            fg_CMD_HW = 1
            ListBox_SerCmd.Items.Add(addr_AP & "HW")
            cntTimeOut = 300 '3 secondi
        ElseIf (fg_CMD_HW = 1) Then 'attesa ricezione
            If (cntTimeOut > 0) Then
                cntTimeOut = cntTimeOut - 1
            End If
            ' The state 3 branch below is only reachable if another part of the program sets
            ' fg_CMD_HW to 3.
            If (cntTimeOut = 1) Then fg_CMD_HW = 0
        ElseIf (fg_CMD_HW = 2) Then 'ricevuto dato
            GetIni_NET = varS
            fg_CMD_HW = -1
            cntTimeOut = 300 '3 secondi
        ElseIf (fg_CMD_HW = 3) Then 'timeout 
            GetIni_NET = varS
            fg_CMD_HW = -1
            cntTimeOut = 300 '3 secondi
        End If
    End Sub

    ''' <summary>
    ''' This is the guarded pattern with codes &amp;H1E and &amp;H10 and text "HT". Its GetRep_NET
    ''' code happens to equal the GetIni_NET code of getCMD_B5, but the two are written to different
    ''' fields.
    ''' </summary>
    Private Sub getCMD_HT()
        Dim varS As Integer = &H1E
        Dim varR As Integer = &H10

        If (fg_CMD_HT = -1) Then
            If (GetIni_NET <> -99) Then GetIni_NET = varS
            If (GetRep_NET <> -99) Then GetRep_NET = varR
        ElseIf (fg_CMD_HT = 0) Then 'richiesta invio dati
            fg_CMD_HT = 1
            ListBox_SerCmd.Items.Add(addr_AP & "HT")
            cntTimeOut = 300 '3 secondi
        ElseIf (fg_CMD_HT = 1) Then 'attesa ricezione
            If (cntTimeOut > 0) Then
                cntTimeOut = cntTimeOut - 1
            End If
            ' A timeout goes to state 3 here, unlike the "H" commands around it that retry.
            If (cntTimeOut = 1) Then fg_CMD_HT = 3 '<<<-------------------------------------------- nuovo collaudo 
        ElseIf (fg_CMD_HT = 2) Then 'ricevuto dato
            If (GetIni_NET <> -99) Then GetIni_NET = varS
            If (GetRep_NET <> -99) Then GetRep_NET = varR
            fg_CMD_HT = -1
            cntTimeOut = 300 '3 secondi
            ' As with "B5", Req_BA_HD208 is called whether "HT" got a reply or timed out.
            Call Req_BA_HD208()
        ElseIf (fg_CMD_HT = 3) Then 'timeout 
            If (GetIni_NET <> -99) Then GetIni_NET = varS
            If (GetRep_NET <> -99) Then GetRep_NET = varR
            fg_CMD_HT = -1
            cntTimeOut = 300 '3 secondi
            Call Req_BA_HD208()
        End If
    End Sub

    ''' <summary>
    ''' This is the retrying pattern with code &amp;H1F and text "HP".
    ''' </summary>
    Private Sub getCMD_HP()
        Dim varS As Integer = &H1F

        If (fg_CMD_HP = -1) Then
            GetIni_NET = varS
        ElseIf (fg_CMD_HP = 0) Then 'richiesta invio dati
            fg_CMD_HP = 1
            ListBox_SerCmd.Items.Add(addr_AP & "HP")
            cntTimeOut = 300 '3 secondi
        ElseIf (fg_CMD_HP = 1) Then 'attesa ricezione
            If (cntTimeOut > 0) Then
                cntTimeOut = cntTimeOut - 1
            End If
            ' On timeout the machine returns to 0 and sends "HP" again on the next call.
            If (cntTimeOut = 1) Then fg_CMD_HP = 0
        ElseIf (fg_CMD_HP = 2) Then 'ricevuto dato
            GetIni_NET = varS
            fg_CMD_HP = -1
            cntTimeOut = 300 '3 secondi
        ElseIf (fg_CMD_HP = 3) Then 'timeout 
            GetIni_NET = varS
            fg_CMD_HP = -1
            cntTimeOut = 300 '3 secondi
        End If
    End Sub

    ''' <summary>
    ''' This is the retrying pattern with code &amp;H20 and the three-letter text "HWS". Longer
    ''' texts are appended after addr_AP in the same way as two-letter ones.
    ''' </summary>
    Private Sub getCMD_HWS()
        Dim varS As Integer = &H20

        If (fg_CMD_HWS = -1) Then
            GetIni_NET = varS
        ElseIf (fg_CMD_HWS = 0) Then 'richiesta invio dati
            fg_CMD_HWS = 1
            ListBox_SerCmd.Items.Add(addr_AP & "HWS")
            cntTimeOut = 300 '3 secondi
        ElseIf (fg_CMD_HWS = 1) Then 'attesa ricezione
            If (cntTimeOut > 0) Then
                cntTimeOut = cntTimeOut - 1
            End If
            ' A timeout sends "HWS" again rather than giving up.
            If (cntTimeOut = 1) Then fg_CMD_HWS = 0
        ElseIf (fg_CMD_HWS = 2) Then 'ricevuto dato
            GetIni_NET = varS
            fg_CMD_HWS = -1
            cntTimeOut = 300 '3 secondi
        ElseIf (fg_CMD_HWS = 3) Then 'timeout 
            GetIni_NET = varS
            fg_CMD_HWS = -1
            cntTimeOut = 300 '3 secondi
        End If
    End Sub

    ''' <summary>
    ''' This is the retrying pattern with code &amp;H21. The method name has an underscore, but the
    ''' text sent is "Hr".
    ''' </summary>
    Private Sub getCMD_H_r()
        Dim varS As Integer = &H21

        If (fg_CMD_H_r = -1) Then
            GetIni_NET = varS
        ElseIf (fg_CMD_H_r = 0) Then 'richiesta invio dati
            fg_CMD_H_r = 1
            ListBox_SerCmd.Items.Add(addr_AP & "Hr")
            cntTimeOut = 300 '3 secondi
        ElseIf (fg_CMD_H_r = 1) Then 'attesa ricezione
            If (cntTimeOut > 0) Then
                cntTimeOut = cntTimeOut - 1
            End If
            ' A timeout returns to 0, so "Hr" is resent.
            If (cntTimeOut = 1) Then fg_CMD_H_r = 0
        ElseIf (fg_CMD_H_r = 2) Then 'ricevuto dato
            GetIni_NET = varS
            fg_CMD_H_r = -1
            cntTimeOut = 300 '3 secondi
        ElseIf (fg_CMD_H_r = 3) Then 'timeout 
            GetIni_NET = varS
            fg_CMD_H_r = -1
            cntTimeOut = 300 '3 secondi
        End If
    End Sub

    ''' <summary>
    ''' This is the retrying pattern with code &amp;H22 and the four-letter text "HPDD".
    ''' </summary>
    Private Sub getCMD_HPDD()
        Dim varS As Integer = &H22

        If (fg_CMD_HPDD = -1) Then
            GetIni_NET = varS
        ElseIf (fg_CMD_HPDD = 0) Then 'richiesta invio dati
            fg_CMD_HPDD = 1
            ListBox_SerCmd.Items.Add(addr_AP & "HPDD")
            cntTimeOut = 300 '3 secondi
        ElseIf (fg_CMD_HPDD = 1) Then 'attesa ricezione
            If (cntTimeOut > 0) Then
                cntTimeOut = cntTimeOut - 1
            End If
            ' While no reply arrives, "HPDD" is queued again after each full count.
            If (cntTimeOut = 1) Then fg_CMD_HPDD = 0
        ElseIf (fg_CMD_HPDD = 2) Then 'ricevuto dato
            GetIni_NET = varS
            fg_CMD_HPDD = -1
            cntTimeOut = 300 '3 secondi
        ElseIf (fg_CMD_HPDD = 3) Then 'timeout 
            GetIni_NET = varS
            fg_CMD_HPDD = -1
            cntTimeOut = 300 '3 secondi
        End If
    End Sub

    ''' <summary>
    ''' This is the retrying pattern with code &amp;H23 and text "HPD4".
    ''' </summary>
    Private Sub getCMD_HPD4()
        Dim varS As Integer = &H23

        If (fg_CMD_HPD4 = -1) Then
            GetIni_NET = varS
        ElseIf (fg_CMD_HPD4 = 0) Then 'richiesta invio dati
            fg_CMD_HPD4 = 1
            ListBox_SerCmd.Items.Add(addr_AP & "HPD4")
            cntTimeOut = 300 '3 secondi
        ElseIf (fg_CMD_HPD4 = 1) Then 'attesa ricezione
            If (cntTimeOut > 0) Then
                cntTimeOut = cntTimeOut - 1
            End If
            ' A timeout resends "HPD4" and reloads the counter.
            If (cntTimeOut = 1) Then fg_CMD_HPD4 = 0
        ElseIf (fg_CMD_HPD4 = 2) Then 'ricevuto dato
            GetIni_NET = varS
            fg_CMD_HPD4 = -1
            cntTimeOut = 300 '3 secondi
        ElseIf (fg_CMD_HPD4 = 3) Then 'timeout 
            GetIni_NET = varS
            fg_CMD_HPD4 = -1
            cntTimeOut = 300 '3 secondi
        End If
    End Sub

    ''' <summary>
    ''' This is the retrying pattern with code &amp;H24 and text "NE".
    ''' </summary>
    Private Sub getCMD_NE()
        Dim varS As Integer = &H24

        If (fg_CMD_NE = -1) Then
            GetIni_NET = varS
        ElseIf (fg_CMD_NE = 0) Then 'richiesta invio dati
            fg_CMD_NE = 1
            ListBox_SerCmd.Items.Add(addr_AP & "NE")
            cntTimeOut = 300 '3 secondi
        ElseIf (fg_CMD_NE = 1) Then 'attesa ricezione
            If (cntTimeOut > 0) Then
                cntTimeOut = cntTimeOut - 1
            End If
            ' After a timeout the next call queues "NE" again.
            If (cntTimeOut = 1) Then fg_CMD_NE = 0
        ElseIf (fg_CMD_NE = 2) Then 'ricevuto dato
            GetIni_NET = varS
            fg_CMD_NE = -1
            cntTimeOut = 300 '3 secondi
        ElseIf (fg_CMD_NE = 3) Then 'timeout 
            GetIni_NET = varS
            fg_CMD_NE = -1
            cntTimeOut = 300 '3 secondi
        End If
    End Sub

    ''' <summary>
    ''' This is the retrying pattern with code &amp;H25 and text "NC".
    ''' </summary>
    Private Sub getCMD_NC()
        Dim varS As Integer = &H25

        If (fg_CMD_NC = -1) Then
            GetIni_NET = varS
        ElseIf (fg_CMD_NC = 0) Then 'richiesta invio dati
            fg_CMD_NC = 1
            ListBox_SerCmd.Items.Add(addr_AP & "NC")
            cntTimeOut = 300 '3 secondi
        ElseIf (fg_CMD_NC = 1) Then 'attesa ricezione
            If (cntTimeOut > 0) Then
                cntTimeOut = cntTimeOut - 1
            End If
            ' A timeout sends "NC" again with no retry limit.
            If (cntTimeOut = 1) Then fg_CMD_NC = 0
        ElseIf (fg_CMD_NC = 2) Then 'ricevuto dato
            GetIni_NET = varS
            fg_CMD_NC = -1
            cntTimeOut = 300 '3 secondi
        ElseIf (fg_CMD_NC = 3) Then 'timeout 
            GetIni_NET = varS
            fg_CMD_NC = -1
            cntTimeOut = 300 '3 secondi
        End If
    End Sub

    ''' <summary>
    ''' This is the retrying pattern with code &amp;H26 and text "YG".
    ''' </summary>
    Private Sub getCMD_YG()
        Dim varS As Integer = &H26

        If (fg_CMD_YG = -1) Then
            GetIni_NET = varS
        ElseIf (fg_CMD_YG = 0) Then 'richiesta invio dati
            fg_CMD_YG = 1
            ListBox_SerCmd.Items.Add(addr_AP & "YG")
            cntTimeOut = 300 '3 secondi
        ElseIf (fg_CMD_YG = 1) Then 'attesa ricezione
            If (cntTimeOut > 0) Then
                cntTimeOut = cntTimeOut - 1
            End If
            ' While no reply comes, "YG" repeats after each full count.
            If (cntTimeOut = 1) Then fg_CMD_YG = 0
        ElseIf (fg_CMD_YG = 2) Then 'ricevuto dato
            GetIni_NET = varS
            fg_CMD_YG = -1
            cntTimeOut = 300 '3 secondi
        ElseIf (fg_CMD_YG = 3) Then 'timeout 
            GetIni_NET = varS
            fg_CMD_YG = -1
            cntTimeOut = 300 '3 secondi
        End If
    End Sub

    ''' <summary>
    ''' This is the retrying pattern with code &amp;H27 and text "YB".
    ''' </summary>
    Private Sub getCMD_YB()
        Dim varS As Integer = &H27

        If (fg_CMD_YB = -1) Then
            GetIni_NET = varS
        ElseIf (fg_CMD_YB = 0) Then 'richiesta invio dati
            fg_CMD_YB = 1
            ListBox_SerCmd.Items.Add(addr_AP & "YB")
            cntTimeOut = 300 '3 secondi
        ElseIf (fg_CMD_YB = 1) Then 'attesa ricezione
            If (cntTimeOut > 0) Then
                cntTimeOut = cntTimeOut - 1
            End If
            ' A timeout returns to 0, so "YB" is resent on the next call.
            If (cntTimeOut = 1) Then fg_CMD_YB = 0
        ElseIf (fg_CMD_YB = 2) Then 'ricevuto dato
            GetIni_NET = varS
            fg_CMD_YB = -1
            cntTimeOut = 300 '3 secondi
        ElseIf (fg_CMD_YB = 3) Then 'timeout 
            GetIni_NET = varS
            fg_CMD_YB = -1
            cntTimeOut = 300 '3 secondi
        End If
    End Sub

    ''' <summary>
    ''' This is the last retrying machine, with code &amp;H28 (40), the highest GetIni_NET code in
    ''' the file, and text "YP".
    ''' </summary>
    Private Sub getCMD_YP()
        Dim varS As Integer = &H28

        If (fg_CMD_YP = -1) Then
            GetIni_NET = varS
        ElseIf (fg_CMD_YP = 0) Then 'richiesta invio dati
            fg_CMD_YP = 1
            ListBox_SerCmd.Items.Add(addr_AP & "YP")
            cntTimeOut = 300 '3 secondi
        ElseIf (fg_CMD_YP = 1) Then 'attesa ricezione
            If (cntTimeOut > 0) Then
                cntTimeOut = cntTimeOut - 1
            End If
            ' As with the other retrying commands, the state only leaves the send-and-wait loop
            ' when something sets it to 2 or 3.
            If (cntTimeOut = 1) Then fg_CMD_YP = 0
        ElseIf (fg_CMD_YP = 2) Then 'ricevuto dato
            GetIni_NET = varS
            fg_CMD_YP = -1
            cntTimeOut = 300 '3 secondi
        ElseIf (fg_CMD_YP = 3) Then 'timeout 
            GetIni_NET = varS
            fg_CMD_YP = -1
            cntTimeOut = 300 '3 secondi
        End If
    End Sub
End Class
