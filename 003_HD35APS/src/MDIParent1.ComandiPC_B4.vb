' Polled state machines that send a series of commands to an analyzer. Most methods read their own
' fg_CMD_xx flag: in state 0 they queue addr_AP plus a code into ListBox_SerCmd, in state 1 they
' count down the shared cntTimeOut, and on result 2 or 3 they write a fixed step into GetIni_NET
' and go back to -1. GetCMD_P1 and GetCMD_PC form the CFR21 path: P1 loads the instrument's
' password from ap_cfr21 by serial and arms PC, which sends it and then accepts, asks via dialogs
' or aborts. GetCMD_UC writes a raw HID report instead and turns itself off at once.
Imports System.Drawing.Drawing2D
Imports System.Net.Mail
Imports System.Security.Cryptography
Imports System.Text
Imports DundasWinGauge
Imports ICSharpCode.SharpZipLib.Zip
Imports MailKit
Imports MailKit.Net.Smtp
Imports MailKit.Security
Imports Microsoft.Reporting.WinForms
Imports MigraDoc.DocumentObjectModel
Imports MigraDoc.DocumentObjectModel.Styles
Imports MigraDoc.RtfRendering
Imports MimeKit
Imports MySql.Data.MySqlClient
Imports ZedGraph
Imports System.Web



Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs one step of the PC command per call, chosen by fg_CMD_PC. GetIni_tmp is the step value
    ''' this method writes to GetIni_NET: 3 normally, 4 when TipoConnessione is "3".
    ''' </summary>
    Private Sub GetCMD_PC()
        Dim GetIni_tmp As Integer = 3
        If TipoConnessione = "3" Then
            GetIni_tmp = 4
        End If
        ' State -1 idles, 0 sends, 1 waits, 2 handles the reply, and 3 starts a session without an
        ' operator. Values such as 10 and 15 match no Case, so calls change nothing while
        ' fg_CMD_PC holds them.
        Select Case fg_CMD_PC
            Case -1   'stato neutro programma fluog
                GetIni_NET = GetIni_tmp
            Case 0  'stato 
                ' Moving to 1 before queuing means the next call counts down instead of queuing
                ' the command a second time.
                fg_CMD_PC = 1
                fg_current_CFR = False
                fg_new_command = True
                ' The password loaded by GetCMD_P1 follows a semicolon, so an address "01" with
                ' password "abc" queues "01PC;abc".
                Dim var As String = addr_AP & "PC" & ";" & password_database_AP
                ListBox_SerCmd.Items.Add(var)
                ' cntTimeOut is one field shared by every command in this class, so starting any
                ' of them restarts the countdown the others see.
                cntTimeOut = 300
                fg_show_msg = True
            Case 1    'stato attesa risposta
                ' The countdown stops at 0 but acts only on reaching 1. Starting from 300, the
                ' 299th waiting call puts the state back to 0, so PC is queued again rather than
                ' abandoned.
                If cntTimeOut > 0 Then
                    cntTimeOut = cntTimeOut - 1
                End If
                If cntTimeOut = 1 Then
                    fg_CMD_PC = 0
                End If
            Case 2
                ' fg_activation picks the outcome: 0 ends the session with a warning, 1 runs the
                ' CFR21 dialogs, and 2 accepts the analyzer and labels it. Any other value only
                ' resets the timeout below.
                Select Case fg_activation
                    Case 0
                        ' Parking in state 10, which no Case handles, stops PC from being resent.
                        ' fg_abort_connection and fg_disconnessione_volontaria are raised together
                        ' for every abort in this method.
                        fg_CMD_PC = 10
                        GetIni_NET = GetIni_tmp
                        resul_cfr = ""
                        fg_show_msg = True
                        fg_resul_cfr = True  'Reset della risposta della form nuova CFR21
                        fg_abort_connection = True
                        fg_disconnessione_volontaria = True
                        ' Close on a form that is already disposed throws; the error is dropped so
                        ' the warning still appears.
                        Try
                            'chk 5.13 - mostra form in connessione
                            FormInConnessione.Close()
                        Catch ex As Exception
                        End Try
                        MessageBox.Show(StringaTesto(3493), NOME_EVTAVIA, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Case 1
                        ' Only profile "2" goes through the CFR21 dialogs. Any other profile takes
                        ' the Else branch, which parks PC at 10 with the connection form on top
                        ' but without aborting.
                        If Info_USER.profile = "2" Then         'di base è prevista per il solo utente 
                            ' fg_resul_cfr acts as a sub-state across calls. If the field is
                            ' numeric, True and False compare as -1 and 0, so the 0 written by the
                            ' True branch selects the False branch on the next call.
                            Select Case fg_resul_cfr
                                Case True
                                    ' Lowering TopMost on the connection form keeps it from
                                    ' covering the CFR21 dialog that the next call opens.
                                    fg_resul_cfr = 0
                                    FormInConnessione.TopMost = False
                                Case False    'stato neutro programma fluog
                                    ' Set to 1 before ShowDialog, so any call that reaches this
                                    ' method while the modal dialog is open falls into the empty
                                    ' Case 1 instead of opening the dialog again.
                                    fg_resul_cfr = 1
                                    FormNewCFR21.ShowDialog()
                                    ' Only a value equal to False after the dialog continues to
                                    ' registration. Anything else takes the Else branch and aborts
                                    ' the connection without a message.
                                    If fg_resul_cfr = False Then   'fix apertura FormInstrumentsManagement
                                        'La nuova CFR va registrata indipendentemente dalla accettazione dello strumento
                                        '-------------------------------------------------------------------------------
                                        Try
                                            ' Set back to 1 so that calls made while the
                                            ' instruments dialog is open again fall into the empty
                                            ' Case 1.
                                            fg_resul_cfr = 1
                                            registra_cfr21()
                                            FormInstrumentsManagement.TopMost = True
                                            FormInstrumentsManagement.TopMost = False
                                            FormInstrumentsManagement.ShowDialog()
                                            ' -1 after the instruments dialog aborts the
                                            ' connection. Any other value becomes 2, which the
                                            ' next call accepts through Case 2.
                                            If fg_resul_cfr = -1 Then
                                                fg_CMD_PC = 10
                                                fg_CMD_P1 = -1
                                                GetIni_NET = -1
                                                fg_current_CFR = False
                                                fg_abort_connection = True
                                                fg_disconnessione_volontaria = True
                                                Try
                                                    'chk 5.13 - mostra form in connessione
                                                    FormInConnessione.Close()
                                                Catch ex As Exception
                                                End Try
                                            Else
                                                ' If registra_cfr21 or the dialog throws, the Catch
                                                ' drops the error and fg_resul_cfr stays 1, so later
                                                ' calls land in the empty Case 1.
                                                fg_resul_cfr = 2
                                            End If
                                        Catch ex As Exception
                                        End Try
                                    Else
                                        fg_CMD_PC = 10
                                        fg_CMD_P1 = -1
                                        GetIni_NET = -1
                                        ' True restores the value the Case True branch starts
                                        ' from, so the next connection runs the dialogs from the
                                        ' beginning.
                                        fg_resul_cfr = True   'mod apertura FormInstrumentsManagement
                                        fg_current_CFR = False
                                        fg_abort_connection = True
                                        fg_disconnessione_volontaria = True
                                        Try
                                            'chk 5.13 - mostra form in connessione
                                            FormInConnessione.Close()
                                        Catch ex As Exception
                                        End Try

                                    End If

                                Case 1
                                    '----
                                Case 2  'vista macchina e analizzatore non nuova e non plus
                                    ' Accepted with CFR active. Returning PC to -1 rather than 10
                                    ' makes it idle, and GetIni_NET advances to the step value.
                                    fg_resul_cfr = True  'reset variabile
                                    fg_CMD_PC = -1    'disattivo la finestra
                                    fg_CMD_P1 = -1
                                    GetIni_NET = GetIni_tmp
                                    FormInConnessione.TopMost = True
                                    fg_current_CFR = True
                                    '----
                                Case 3
                                    ' This branch parks PC at 10 and leaves fg_current_CFR
                                    ' untouched. GetCMD_PC itself never sets fg_resul_cfr to 3.
                                    fg_resul_cfr = True  'reset variabile
                                    fg_CMD_PC = 10
                                    fg_CMD_P1 = -1
                                    GetIni_NET = GetIni_tmp
                                    FormInConnessione.TopMost = True
                                    '----
                                Case 10
                                    ' Same abort as a rejected CFR21 dialog, but this branch also
                                    ' shows the warning used for fg_activation 0.
                                    fg_CMD_PC = 10
                                    fg_CMD_P1 = -1
                                    GetIni_NET = -1
                                    fg_current_CFR = False
                                    fg_abort_connection = True
                                    fg_disconnessione_volontaria = True
                                    Try
                                        'chk 5.13 - mostra form in connessione
                                        FormInConnessione.Close()
                                    Catch ex As Exception
                                    End Try
                                    MessageBox.Show(StringaTesto(3493), NOME_EVTAVIA, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            End Select
                        Else
                            ' For other profiles the reply is accepted without dialogs. PC is
                            ' parked at 10 rather than made idle.
                            fg_resul_cfr = True  'reset variabile
                            fg_CMD_PC = 10
                            fg_CMD_P1 = -1
                            GetIni_NET = GetIni_tmp
                            FormInConnessione.TopMost = True
                        End If
                    Case 2   'analizzatore connesso, tutto nel formato database
                        ' The analyzer is accepted with CFR on. Both the PC and P1 machines go
                        ' idle before the label is built.
                        fg_CMD_PC = -1
                        fg_CMD_P1 = -1
                        GetIni_NET = GetIni_tmp
                        fg_current_CFR = True
                        ' Only Level "0" and "1" build a label. Any other level leaves
                        ' Label_InfoAP unchanged.
                        Select Case Info_AP(matr).Level
                            Case "0"
                                If fg_CFR21_part11 Then
                                    Label1Txt = "[NO CFR]"
                                Else
                                    Label1Txt = ""
                                End If
                                ' With MAC "A1", model "HD35", LowPower "-L", part 11 on, serial
                                ' "123" and user "U", the text is "AP_A1  [ HD35-L [NO CFR] SN:123
                                ' -  U ]".
                                Label_InfoAP.Text = "AP_" & Info_AP(matr).MacAddress & "  [ " & Info_AP(matr).InstrModel & LowPower & " " & Label1Txt & " SN:" & Info_AP(matr).InstrSN & "  -  " & Info_AP(matr).UserCode & " ]"
                            Case "1"    'anlizzatore plus
                                'part 11....  o  non part 11
                                If fg_CFR21_part11 Then
                                    If fg_current_CFR = False Then
                                        Label1Txt = "[NO CFR]"
                                    Else
                                        Label1Txt = "[CFR]"
                                    End If
                                    ' The Plus label inserts " Plus " before the CFR tag.
                                    Label_InfoAP.Text = "AP_" & Info_AP(matr).MacAddress & "  [ " & Info_AP(matr).InstrModel & LowPower & " Plus " & Label1Txt & " SN:" & Info_AP(matr).InstrSN & "  -  " & Info_AP(matr).UserCode & " ]"
                                Else
                                    Label1Txt = ""
                                    ' Without part 11 there is no tag, and " Plus " followed by "
                                    ' SN:" leaves two spaces before SN.
                                    Label_InfoAP.Text = "AP_" & Info_AP(matr).MacAddress & "  [ " & Info_AP(matr).InstrModel & LowPower & " Plus " & " SN:" & Info_AP(matr).InstrSN & "  -  " & Info_AP(matr).UserCode & " ]"
                                End If
                        End Select
                End Select
                ' Reset after every reply outcome, so the next command to start waiting sees a
                ' full countdown.
                cntTimeOut = 300
            Case 3  'connessione dall'esterno, interrogazione senza operatore,il sistema consente solo la modalità plus CFR
                GetIni_NET = GetIni_tmp
                ' No dialogs in this path. It forces activation 1, parks PC at 15, which no Case
                ' handles, and sets fg_CMD_P1 to 2 so GetCMD_P1 treats the next call as a ready
                ' result, including the ap_cfr21 lookup.
                fg_CMD_PC = 15
                fg_activation = 1
                cntTimeOut = 300
                fg_CMD_P1 = 2
                fg_current_CFR = False
        End Select
    End Sub
    ''' <summary>
    ''' Makes sure the hd35ap_s database and its ap_cfr21 table exist on MySQL_Connection, and
    ''' selects that database. Returns True only when fg_MySQL_Connect is set and every statement
    ''' runs; any exception gives False.
    ''' </summary>
    Private Function CreoDataBase_Instrument_cfr21_MySQL() As Boolean
        If fg_MySQL_Connect = False Then Return False
        Try
            Dim DataBase_name As String = "hd35ap_s"
            ' Because of "if not exists" the statements can be repeated, and GetCMD_P1 runs them
            ' on every ready result of a Plus analyzer with part 11.
            Dim myCommand As New MySqlCommand("create database if not exists " & DataBase_name & ";", MySQL_Connection)
            myCommand.ExecuteNonQuery()
            myCommand = New MySqlCommand("use " & DataBase_name & ";", MySQL_Connection)
            myCommand.ExecuteNonQuery()
        Catch ex As Exception
            Return False
        End Try

        'Puo ritornare true solo a connessione attiva fg_MySQL_Connect=True
        Try
            'Tabella per la cfr21....
            Dim command_str As String = ""
            ' serial is the primary key, so the table holds at most one row, and so one password,
            ' per instrument serial. date_reg and password may be NULL.
            command_str = command_str & "create table if not exists hd35ap_s.ap_cfr21 (" & vbCrLf
            command_str = command_str & "date_reg datetime," & vbCrLf
            command_str = command_str & "model text not null," & vbCrLf
            command_str = command_str & "mac text not null," & vbCrLf
            command_str = command_str & "serial varchar(50) not null," & vbCrLf
            command_str = command_str & "password text," & vbCrLf
            command_str = command_str & "primary key (serial))" & " " & vbCrLf
            command_str = command_str & ";"
            Dim myCommand As New MySqlCommand(command_str, MySQL_Connection)
            myCommand.ExecuteNonQuery()
        Catch ex As Exception
            Return False
        End Try

        Return True

    End Function
    ''' <summary>
    ''' Used only for connection type "3". It sends GUC as a raw HID report in a single call and
    ''' switches itself off at once; states 1 to 3 are empty.
    ''' </summary>
    Private Sub GetCMD_UC()
        'richiesta configurazione parametri utili per la forzatura dlc
        If TipoConnessione <> "3" Then Exit Sub
        Dim GetIni_tmp As Integer = 1
        Select Case fg_CMD_GUC
            Case -1   'stato neutro programma fluog
                GetIni_NET = GetIni_tmp
            Case 0  'stato 
                fg_new_command = False
                ' The receive view is cleared first, so whatever arrives afterwards belongs to
                ' this request.
                m_hexEditReceive.Text = ""
                Dim command_string As String = addr_AP & "GUC"
                cntTimeOut = 1500    '1 minuto + margine
                Dim return_cable As Integer = 0
                'preparazione comando hex da inviare
                Dim command_string_crlf As String = command_string & vbCrLf
                Dim arrchar_cmd() As Char = command_string_crlf.ToCharArray
                Dim size_cmd As Integer = command_string_crlf.Length
                ' The report is the text plus two header bytes. With address "01", "01GUC" plus
                ' CRLF is 7 characters, so the array has 9 bytes, byte 1 is 7 and the text sits at
                ' indexes 2 to 8.
                Dim array_byte(0 To size_cmd + 1) As Byte    'aggiungo le informazioni addizionali per il comando hid
                For i As Integer = 0 To arrchar_cmd.Length - 1
                    ' Convert.ToByte on a Char throws OverflowException for code points above 255,
                    ' and this loop is outside any Try.
                    array_byte(i + 2) = Convert.ToByte(arrchar_cmd(i))
                Next
                array_byte(0) = 63      'comando hid (? ASCII)
                ' Byte 1 holds the text length including CRLF, not the array length.
                array_byte(1) = size_cmd  'lunghezza massima informazione hid
                Dim numByteRead As Integer = 50                     'byte da leggere per volta
                Dim TimeOut As Integer = 2000  't 2 second

                'invio comando
                Try
                    ' Write errors are ignored, so the reconnect below runs whether or not the
                    ' report went out.
                    currentDeviceStreamHID_HD208.Write(array_byte)
                Catch ex As Exception
                End Try

                'strategia emulazione 2 connessione e 2 disconnessione
                fg_connessione_disconnessione = False  'forza disconnessione
                ' Connessione is called twice while fg_connessione_disconnessione is False. The
                ' flag is then set back to True so later Connessione calls see it as before.
                Connessione()      'connessione strumento
                Connessione()      'connessione strumento
                fg_connessione_disconnessione = True  ''recupero condizione di base

                fg_prima_connessione_HD208 = True   'fix per arrivo risposta al 5.50
                GetIni_NET = GetIni_tmp
                ' Setting -1 here ends the procedure in the same call that sent it, so this method
                ' never reaches a waiting state.
                fg_CMD_GUC = -1   'spegni procedura
                fg_new_command = True
            Case 1    'stato attesa risposta
            Case 2   'risultato
            Case 3   'risultato
        End Select
    End Sub

    ''' <summary>
    ''' Runs the P1 readiness check. GetIni_tmp is 2, or 3 for connection type "3", and GetRep_NET
    ''' gets 5.
    ''' </summary>
    Private Sub GetCMD_P1()
        Dim GetIni_tmp As Integer = 2
        If TipoConnessione = "3" Then
            GetIni_tmp = 3
        End If
        Dim GetRep_tmp As Integer = 5
        Select Case fg_CMD_P1
            Case -1   'stato neutro programma fluog
                ' A -99 in GetIni_NET or GetRep_NET is kept, so these step values never overwrite
                ' it; every state below follows the same rule.
                If GetIni_NET <> -99 Then
                    GetIni_NET = GetIni_tmp
                End If
                If GetRep_NET <> -99 Then
                    GetRep_NET = GetRep_tmp
                End If
            Case 0  'stato 
                fg_CMD_P1 = 1
                ' Starting P1 parks the PC machine at -1, so PC cannot send while P1 waits. P1
                ' arms PC again after a ready reply from a Plus analyzer with part 11.
                fg_CMD_PC = -1
                Dim var As String = addr_AP & "P1"
                ListBox_SerCmd.Items.Add(var)
                cntTimeOut = 300
            Case 1    'stato attesa risposta
                If cntTimeOut > 0 Then
                    cntTimeOut = cntTimeOut - 1
                End If
                If cntTimeOut = 1 Then
                    ' Unlike most commands here, a timeout does not resend P1. It moves to 3 and
                    ' is handled as a not-ready result.
                    fg_CMD_P1 = 3
                End If
            Case 2  'risultato analizzatore pronto
                'modifica data 07/11/2018
                'gestisce la password le cfr etc etc in base al tipo strumento
                If Info_AP(matr).Level = "1" Then  'solo se analizzatore plus con Cfr21 attiva
                    If fg_CFR21_part11 Then
                        ' PC is armed before the database step, so it is queued even when the
                        ' check below exits early.
                        If fg_CMD_PC = -1 Then  'il CMD "PC" non viene azionato se già presente in attesa risposta o accessibile da PREFERENZE
                            'Carico la password del modulo
                            fg_CMD_PC = 0
                        End If
                        'Richiede la password dalla conoscenza del seriale macchina
                        Dim dt3 = New DataTable
                        ' If the database cannot be prepared, the method exits with fg_CMD_P1
                        ' still at 2, so the next call repeats this whole branch.
                        If CreoDataBase_Instrument_cfr21_MySQL() = False Then
                            Exit Sub
                        End If

                        Try
                            ' Because serial is the primary key, this query returns one row at
                            ' most.
                            Dim myCommand As New MySqlDataAdapter("select * from hd35ap_s.ap_cfr21 where serial = @serial;", MySQL_Connection)
                            myCommand.SelectCommand.Parameters.AddWithValue("@serial", Info_AP(matr).InstrSN)
                            Dim myCommandBuilder As New MySqlCommandBuilder(myCommand)

                            ' A failed query is ignored and leaves dt3 empty, which is then
                            ' treated as an instrument that is not registered.
                            myCommand.Fill(dt3)
                        Catch ex As Exception
                        End Try

                        ' Cleared first, so a password from an instrument handled earlier is never
                        ' sent for this one.
                        password_database_AP = ""
                        If dt3.Rows.Count > 0 Then  'gestito password macchina per l'account corretto
                            password_database_AP = dt3.Rows(0)("password")
                            fg_ap_registrato_cfr21 = True
                        Else
                            fg_ap_registrato_cfr21 = False
                        End If
                        ' Forced to 0 again, so GetCMD_PC queues the command with this password on
                        ' its next call.
                        fg_CMD_PC = 0
                        If GetIni_NET <> -99 Then
                            GetIni_NET = GetIni_tmp
                        End If
                        If GetRep_NET <> -99 Then
                            GetRep_NET = GetRep_tmp
                        End If
                        fg_CMD_P1 = -1    'reset finestra commadi P1
                        cntTimeOut = 300
                    Else
                        If GetIni_NET <> -99 Then
                            GetIni_NET = GetIni_tmp
                        End If
                        If GetRep_NET <> -99 Then
                            GetRep_NET = GetRep_tmp
                        End If
                        fg_CMD_P1 = -1    'reset finestra commadi P1
                        cntTimeOut = 300
                    End If
                Else

                    If GetIni_NET <> -99 Then
                        GetIni_NET = GetIni_tmp
                    End If
                    If GetRep_NET <> -99 Then
                        GetRep_NET = GetRep_tmp
                    End If
                    fg_CMD_P1 = -1    'reset finestra commadi P1
                    cntTimeOut = 300
                End If
            Case 3  'risultato analizzatore non pronto
                If GetIni_NET <> -99 Then
                    GetIni_NET = GetIni_tmp
                End If
                If GetRep_NET <> -99 Then
                    GetRep_NET = GetRep_tmp
                End If
                fg_CMD_P1 = -1    'reset finestra commadi P1
                cntTimeOut = 300
            ' An incompatible analyzer writes the step values and goes idle like the other
            ' results, then tries to disconnect.
            Case 4  'risultato analizzatore non compatibile
                If GetIni_NET <> -99 Then
                    GetIni_NET = GetIni_tmp
                End If
                If GetRep_NET <> -99 Then
                    GetRep_NET = GetRep_tmp
                End If
                fg_CMD_P1 = -1    'reset finestra commadi P1
                cntTimeOut = 300

                'Disconnessione alla fine della procedura
                If Disconnect() = True Then
                    ' Reached only when Disconnect returns True. It sets fg_connect, disposes the
                    ' connection form and clears fg_new_command; the warning below is shown either
                    ' way.
                    fg_connect = True
                    If GetIni_NET <> -99 Then
                        GetIni_NET = GetIni_tmp
                    End If
                    If GetRep_NET <> -99 Then
                        GetRep_NET = GetRep_tmp
                    End If
                    'chk 5.13 - mostra form in connessione
                    FormInConnessione.Dispose()

                    fg_new_command = False

                End If
                MessageBox.Show(StringaTesto(2835), NOME_EVTAVIA, MessageBoxButtons.OK, MessageBoxIcon.Warning)


        End Select
    End Sub
    ''' <summary>
    ''' Sends G3 and, on either reply, sets GetIni_NET to 7. A timeout returns to state 0 and queues
    ''' G3 again, with no limit on retries.
    ''' </summary>
    Private Sub getCMD_G3()
        Dim GetIni_tmp As Integer = 7
        Select Case fg_CMD_G3
            Case -1   'stato neutro programma fluog
                GetIni_NET = GetIni_tmp
            Case 0  'stato 
                fg_CMD_G3 = 1
                Dim var As String = addr_AP & "G3"
                ListBox_SerCmd.Items.Add(var)
                cntTimeOut = 300
            Case 1    'stato attesa risposta
                If cntTimeOut > 0 Then
                    cntTimeOut = cntTimeOut - 1
                End If
                If cntTimeOut = 1 Then
                    fg_CMD_G3 = 0
                End If
            ' Ready (2) and not ready (3) are handled the same way: both advance the step and go
            ' idle, so the sequence continues in either case.
            Case 2  'risultato analizzatore pronto
                GetIni_NET = GetIni_tmp
                fg_CMD_G3 = -1
                cntTimeOut = 300
            Case 3  'risultato analizzatore non pronto
                GetIni_NET = GetIni_tmp
                fg_CMD_G3 = -1
                cntTimeOut = 300
        End Select
    End Sub
    ''' <summary>
    ''' Same pattern as G3 for RP, with step value 8.
    ''' </summary>
    Private Sub getCMD_RP()
        Dim GetIni_tmp As Integer = 8
        Select Case fg_CMD_RP
            Case -1   'stato neutro programma fluog
                GetIni_NET = GetIni_tmp
            Case 0  'stato 
                fg_CMD_RP = 1
                Dim var As String = addr_AP & "RP"
                ListBox_SerCmd.Items.Add(var)
                cntTimeOut = 300
            Case 1    'stato attesa risposta
                If cntTimeOut > 0 Then
                    cntTimeOut = cntTimeOut - 1
                End If
                If cntTimeOut = 1 Then
                    fg_CMD_RP = 0
                End If
            Case 2  'risultato analizzatore pronto
                GetIni_NET = GetIni_tmp
                fg_CMD_RP = -1
                cntTimeOut = 300
            Case 3  'risultato analizzatore non pronto
                GetIni_NET = GetIni_tmp
                fg_CMD_RP = -1
                cntTimeOut = 300
        End Select
    End Sub
    ''' <summary>
    ''' Same pattern as G3 for BZ, with step value 9.
    ''' </summary>
    Private Sub GetCMD_BZ()
        Dim GetIni_tmp As Integer = 9
        Select Case fg_CMD_BZ
            Case -1   'stato neutro programma fluog
                GetIni_NET = GetIni_tmp
            Case 0  'stato 
                fg_CMD_BZ = 1
                Dim var As String = addr_AP & "BZ"
                ListBox_SerCmd.Items.Add(var)
                cntTimeOut = 300
            Case 1    'stato attesa risposta
                If cntTimeOut > 0 Then
                    cntTimeOut = cntTimeOut - 1
                End If
                If cntTimeOut = 1 Then
                    fg_CMD_BZ = 0
                End If
            Case 2  'risultato analizzatore pronto
                GetIni_NET = GetIni_tmp
                fg_CMD_BZ = -1
                cntTimeOut = 300
            Case 3  'risultato analizzatore non pronto
                GetIni_NET = GetIni_tmp
                fg_CMD_BZ = -1
                cntTimeOut = 300
        End Select
    End Sub
    ''' <summary>
    ''' Same pattern as G3 for BX, with step value 27.
    ''' </summary>
    Private Sub GetCMD_BX()
        Dim GetIni_tmp As Integer = 27
        Select Case fg_CMD_BX
            Case -1   'stato neutro programma fluog
                GetIni_NET = GetIni_tmp
            Case 0  'stato 
                fg_CMD_BX = 1
                ' varBX is zeroed before each send of BX.
                varBX = 0
                Dim var As String = addr_AP & "BX"
                ListBox_SerCmd.Items.Add(var)
                cntTimeOut = 300
            Case 1    'stato attesa risposta
                If cntTimeOut > 0 Then
                    cntTimeOut = cntTimeOut - 1
                End If
                If cntTimeOut = 1 Then
                    fg_CMD_BX = 0
                End If
            Case 2  'risultato analizzatore pronto
                GetIni_NET = GetIni_tmp
                fg_CMD_BX = -1
                cntTimeOut = 300
            Case 3  'risultato analizzatore non pronto
                GetIni_NET = GetIni_tmp
                fg_CMD_BX = -1
                cntTimeOut = 300
        End Select
    End Sub
    ''' <summary>
    ''' Same pattern for BK, with step value 72, which is also shown on the connection form's
    ''' ProgressBar2.
    ''' </summary>
    Private Sub GetCMD_BK()
        Dim GetIni_tmp As Integer = 72


        Select Case fg_CMD_BK
            Case -1   'stato neutro programma fluog
                GetIni_NET = GetIni_tmp
            Case 0  'stato 
                fg_CMD_BK = 1
                ' varBK is zeroed before each send of BK.
                varBK = 0
                ' At send time the bar shows the step value left by the previous command, not 72.
                FormInConnessione.ProgressBar2.Value = GetIni_NET
                Dim var As String = addr_AP & "BK"
                ListBox_SerCmd.Items.Add(var)
                cntTimeOut = 300
            Case 1    'stato attesa risposta
                If cntTimeOut > 0 Then
                    cntTimeOut = cntTimeOut - 1
                End If
                If cntTimeOut = 1 Then
                    fg_CMD_BK = 0
                End If
            Case 2  'risultato analizzatore pronto
                GetIni_NET = GetIni_tmp
                fg_CMD_BK = -1
                cntTimeOut = 300
                ' ProgressBar.Value throws ArgumentOutOfRangeException above Maximum, so the value
                ' is clamped. With Maximum 50, step 72 sets the bar to 50.
                If GetIni_NET < FormInConnessione.ProgressBar2.Maximum Then
                    FormInConnessione.ProgressBar2.Value = GetIni_NET
                Else
                    FormInConnessione.ProgressBar2.Value = FormInConnessione.ProgressBar2.Maximum
                End If
            Case 3  'risultato analizzatore non pronto
                GetIni_NET = GetIni_tmp
                fg_CMD_BK = -1
                cntTimeOut = 300
                ' Same clamp for the not-ready result.
                If GetIni_NET < FormInConnessione.ProgressBar2.Maximum Then
                    FormInConnessione.ProgressBar2.Value = GetIni_NET
                Else
                    FormInConnessione.ProgressBar2.Value = FormInConnessione.ProgressBar2.Maximum
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Same pattern as G3 for B0, with step value 10.
    ''' </summary>
    Private Sub GetCMD_B0()
        Dim GetIni_tmp As Integer = 10
        Select Case fg_CMD_B0
            Case -1   'stato neutro programma fluog
                GetIni_NET = GetIni_tmp
            Case 0  'stato 
                fg_CMD_B0 = 1
                Dim var As String = addr_AP & "B0"
                ListBox_SerCmd.Items.Add(var)
                cntTimeOut = 300
            Case 1    'stato attesa risposta
                If cntTimeOut > 0 Then
                    cntTimeOut = cntTimeOut - 1
                End If
                If cntTimeOut = 1 Then
                    fg_CMD_B0 = 0
                End If
            Case 2  'risultato analizzatore pronto
                GetIni_NET = GetIni_tmp
                fg_CMD_B0 = -1
                cntTimeOut = 300
            Case 3  'risultato analizzatore non pronto
                GetIni_NET = GetIni_tmp
                fg_CMD_B0 = -1
                cntTimeOut = 300
        End Select
    End Sub
    ''' <summary>
    ''' Same pattern as G3 for B1, with step value 11.
    ''' </summary>
    Private Sub getCMD_B1()
        Dim GetIni_tmp As Integer = 11
        Select Case fg_CMD_B1
            Case -1   'stato neutro programma fluog
                GetIni_NET = GetIni_tmp
            Case 0  'stato 
                fg_CMD_B1 = 1
                Dim var As String = addr_AP & "B1"
                ListBox_SerCmd.Items.Add(var)
                cntTimeOut = 300
            Case 1    'stato attesa risposta
                If cntTimeOut > 0 Then
                    cntTimeOut = cntTimeOut - 1
                End If
                If cntTimeOut = 1 Then
                    fg_CMD_B1 = 0
                End If
            Case 2  'risultato analizzatore pronto
                GetIni_NET = GetIni_tmp
                fg_CMD_B1 = -1
                cntTimeOut = 300
            Case 3  'risultato analizzatore non pronto
                GetIni_NET = GetIni_tmp
                fg_CMD_B1 = -1
                cntTimeOut = 300
        End Select
    End Sub
    ''' <summary>
    ''' Same pattern as G3 for B2, with step value 12.
    ''' </summary>
    Private Sub getCMD_B2()
        Dim GetIni_tmp As Integer = 12
        Select Case fg_CMD_B2
            Case -1   'stato neutro programma fluog
                GetIni_NET = GetIni_tmp
            Case 0  'stato 
                fg_CMD_B2 = 1
                Dim var As String = addr_AP & "B2"
                ListBox_SerCmd.Items.Add(var)
                cntTimeOut = 300
            Case 1    'stato attesa risposta
                If cntTimeOut > 0 Then
                    cntTimeOut = cntTimeOut - 1
                End If
                If cntTimeOut = 1 Then
                    fg_CMD_B2 = 0
                End If
            Case 2  'risultato analizzatore pronto
                GetIni_NET = GetIni_tmp
                fg_CMD_B2 = -1
                cntTimeOut = 300
            Case 3  'risultato analizzatore non pronto
                GetIni_NET = GetIni_tmp
                fg_CMD_B2 = -1
                cntTimeOut = 300
        End Select
    End Sub
    ''' <summary>
    ''' Handles B3 with steps 13 for GetIni_NET and 6 for GetRep_NET. A -99 in either field is kept,
    ''' and both results end by calling Req_BA_HD208.
    ''' </summary>
    Private Sub getCMD_B3()
        Dim GetIni_tmp As Integer = 13
        Dim GetRep_tmp As Integer = 6
        Select Case fg_CMD_B3
            Case -1   'stato neutro programma fluog
                If GetIni_NET <> -99 Then
                    GetIni_NET = GetIni_tmp
                End If
                If GetRep_NET <> -99 Then
                    GetRep_NET = GetRep_tmp
                End If
            Case 0  'stato 
                fg_CMD_B3 = 1
                Dim var As String = addr_AP & "B3"
                ListBox_SerCmd.Items.Add(var)
                cntTimeOut = 300
            Case 1    'stato attesa risposta
                If cntTimeOut > 0 Then
                    cntTimeOut = cntTimeOut - 1
                End If
                If cntTimeOut = 1 Then
                    ' A timeout does not resend B3. It goes to 3, which still calls Req_BA_HD208.
                    fg_CMD_B3 = 3
                End If
            Case 2  'risultato analizzatore pronto
                If GetIni_NET <> -99 Then
                    GetIni_NET = GetIni_tmp
                End If
                If GetRep_NET <> -99 Then
                    GetRep_NET = GetRep_tmp
                End If
                fg_CMD_B3 = -1
                cntTimeOut = 300
                ' The machine is made idle before Req_BA_HD208 runs, so each result triggers that
                ' call only once.
                Req_BA_HD208()
            Case 3  'risultato analizzatore pronto, legggo il contatore
                If GetIni_NET <> -99 Then
                    GetIni_NET = GetIni_tmp
                End If
                If GetRep_NET <> -99 Then
                    GetRep_NET = GetRep_tmp
                End If
                fg_CMD_B3 = -1
                cntTimeOut = 300
                Req_BA_HD208()
        End Select
    End Sub
    ''' <summary>
    ''' Same pattern as B3 for B6, with steps 14 and 7.
    ''' </summary>
    Private Sub getCMD_B6()
        Dim GetIni_tmp As Integer = 14
        Dim GetRep_tmp As Integer = 7
        Select Case fg_CMD_B6
            Case -1   'stato neutro programma fluog
                If GetIni_NET <> -99 Then
                    GetIni_NET = GetIni_tmp
                End If
                If GetRep_NET <> -99 Then
                    GetRep_NET = GetRep_tmp
                End If
            Case 0  'stato 
                fg_CMD_B6 = 1
                Dim var As String = addr_AP & "B6"
                ListBox_SerCmd.Items.Add(var)
                cntTimeOut = 300
            Case 1    'stato attesa risposta
                If cntTimeOut > 0 Then
                    cntTimeOut = cntTimeOut - 1
                End If
                If cntTimeOut = 1 Then
                    ' A timeout goes to 3, which still calls Req_BA_HD208.
                    fg_CMD_B6 = 3
                End If
            Case 2  'risultato analizzatore pronto
                If GetIni_NET <> -99 Then
                    GetIni_NET = GetIni_tmp
                End If
                If GetRep_NET <> -99 Then
                    GetRep_NET = GetRep_tmp
                End If
                fg_CMD_B6 = -1
                cntTimeOut = 300
                Req_BA_HD208()
            Case 3  'risultato analizzatore pronto, legggo il contatore
                If GetIni_NET <> -99 Then
                    GetIni_NET = GetIni_tmp
                End If
                If GetRep_NET <> -99 Then
                    GetRep_NET = GetRep_tmp
                End If
                fg_CMD_B6 = -1
                cntTimeOut = 300
                Req_BA_HD208()
        End Select
    End Sub
    ''' <summary>
    ''' Same pattern as B3 for B4, with steps 15 and 8.
    ''' </summary>
    Private Sub getCMD_B4()
        Dim GetIni_tmp As Integer = 15
        Dim GetRep_tmp As Integer = 8
        Select Case fg_CMD_B4
            Case -1   'stato neutro programma fluog
                If GetIni_NET <> -99 Then
                    GetIni_NET = GetIni_tmp
                End If
                If GetRep_NET <> -99 Then
                    GetRep_NET = GetRep_tmp
                End If
            Case 0  'stato 
                fg_CMD_B4 = 1
                Dim var As String = addr_AP & "B4"
                ListBox_SerCmd.Items.Add(var)
                cntTimeOut = 300
            Case 1    'stato attesa risposta
                If cntTimeOut > 0 Then
                    cntTimeOut = cntTimeOut - 1
                End If
                If cntTimeOut = 1 Then
                    ' A timeout goes to 3, which still calls Req_BA_HD208.
                    fg_CMD_B4 = 3
                End If
            Case 2  'risultato analizzatore pronto
                If GetIni_NET <> -99 Then
                    GetIni_NET = GetIni_tmp
                End If
                If GetRep_NET <> -99 Then
                    GetRep_NET = GetRep_tmp
                End If
                fg_CMD_B4 = -1
                cntTimeOut = 300
                Req_BA_HD208()
            Case 3  'risultato analizzatore pronto, legggo il contatore
                If GetIni_NET <> -99 Then
                    GetIni_NET = GetIni_tmp
                End If
                If GetRep_NET <> -99 Then
                    GetRep_NET = GetRep_tmp
                End If
                fg_CMD_B4 = -1
                cntTimeOut = 300
                Req_BA_HD208()
        End Select
    End Sub

End Class
