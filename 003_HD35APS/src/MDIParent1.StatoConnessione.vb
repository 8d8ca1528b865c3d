' Drives the main window's connection-state display, alarm bell and setup state machines, and
' builds the list of commands polled from the instrument. StatoDellaConnessione reads the shared
' Variabili.statoConnessione, runs the matching routine for 0, 1 or 2, and then passes the
' possibly changed state to enableTasti. The connecting and connected routines count down
' Variabili.SerialTimeOut; when it reaches 1 they disconnect and fall back to the disconnected
' routine in the same call. The clock, network and user-code routines advance through numbered
' steps held in Variabili, and each finishes through step 99 back to the idle value -1.
' CreoListaMonitor fills Variabili.ListaMonitor_YM with command strings, each prefixed by
' Variabili.addr_AP, and sets the state counters that go with that list.
Imports System.Data
Imports System.Windows.Forms
Imports System.Text.RegularExpressions
Imports Microsoft.VisualBasic.ApplicationServices
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports System.Runtime.InteropServices
Imports Microsoft.Win32.SafeHandles
Imports System.Net.NetworkInformation

Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

#Region "fn check string"

    ''' <summary>
    ''' Returns True only when every character is an ASCII letter, because the pattern matches any
    ''' character outside a-z and A-Z. An empty string has nothing to match, so it returns True.
    ''' "Abc" gives True; "Abc1" and "è" give False.
    ''' </summary>
    Public Function IsAlpha(ByVal strToCheck As String) As Boolean
        Dim objAlphaPattern As Regex
        objAlphaPattern = New Regex("[^a-zA-Z]")
        Return Not objAlphaPattern.IsMatch(strToCheck)
    End Function
    ''' <summary>
    ''' Same test as IsAlpha with ASCII digits also allowed. "AB12" gives True, "AB-12" gives False,
    ''' and an empty string gives True.
    ''' </summary>
    Public Function IsAlphaNumeric(ByVal strToCheck As String) As Boolean
        Dim objAlphaNumericPattern As Regex
        objAlphaNumericPattern = New Regex("[^a-zA-Z0-9]")
        Return Not objAlphaNumericPattern.IsMatch(strToCheck)
    End Function

#End Region

#Region "fn Stato Connessione"

    ' modifiche aprile 2021
    Public Sub StatoDellaConnessione()
        ' Stato strumentoNonConnesso
        Select Case Variabili.statoConnessione
            ' State -1 has no branch, so only enableTasti runs for it. The handlers for 1 and 2
            ' can reset statoConnessione to 0, and enableTasti reads the field after the Select,
            ' so the buttons follow the new state in the same call.
            Case 0 ' 0 - Strumento NON connesso
                StrumentoNonConnesso()
            Case 1 ' 1 - Strumento in fase di connessione
                StrumentoInConnessione()
            Case 2 ' 2 - Strumento connesso
                StrumentoConnesso()
            Case -1 ' -1 - Strumento connesso in monitor
        End Select
        ' switch by connection
        enableTasti(Variabili.statoConnessione)
    End Sub

#Region "pagina 1 - Strip - Timer"

    ''' <summary>
    ''' Returns the window to its idle look. It resets the connection flags, sets the connect button
    ''' to its configure image and text, hides the panels used while connected, blanks all 36 gauges
    ''' and the instrument labels, and clears the command and message lists. It also reapplies the
    ''' CFR21 part 11 menu locks. It runs on every tick while the state is 0, and it is also called
    ''' directly when a timeout forces a disconnect.
    ''' </summary>
    Private Sub StrumentoNonConnesso()
        ' Stato Connessione Strumento
        ' appena aperta la pagina o fallita la connessione si passa a 0 per il ciclo successivo
        ' di conseguenza vengono abilitati o disabilitati i tasti
        Variabili.fg_tcp_serial_connect = -1
        Variabili.fg_Aggiornamenti = False
        Strip_Connet.Image = My.Resources.refresh
        ConnectToolStripMenuItem.Image = My.Resources.refresh
        Strip_Connet.Text = Dizionario.StringaTesto(9) ' 01 04 21
        Strip_Connet.ToolTipText = Dizionario.StringaTesto(9) '"Configuring the Instrument"
        ConnectToolStripMenuItem.Text = Dizionario.StringaTesto(9) '"Configuring the Instrument"
        ConnectToolStripMenuItem.ToolTipText = Dizionario.StringaTesto(9) '"Configuring the Instrument"
        ' limitatori di ricerca colonna
        SetupDataGridToolStripMenuItem1.Enabled = False
        ' grafica
        ListBox_SerCmd.Items.Clear()
        ' Monitor mode is turned off, so a later connection starts outside it.
        If Variabili.fg_monitor Then Variabili.fg_monitor = False
        fg_zoom_in = False

        ' 20211026 monitor

        SplitContainer3.Panel1Collapsed = False ' sett 8 2022

        ' These panels stay hidden until StrumentoConnesso makes them visible again. That method
        ' re-shows Label_InfoAP, the grid, TableLayoutPanel12, Panel5 and PictureBox1, but not
        ' PictureBox10.
        MenuStrip.Visible = True
        Label_InfoAP.Visible = False
        dataGridView_Principale.Visible = False
        TableLayoutPanel12.Visible = False
        Panel5.Visible = False
        PictureBox10.Visible = False
        PictureBox1.Visible = False

        ' Both flags are cleared, so a new session starts with no serial command marked busy and
        ' no setup marked as running.
        Variabili.fg_serial_busy = False
        Variabili.fg_setup = False

        ' pulizia strumento
        Variabili.dataTable_Info(0).Clear()

        ' grafica pulizia manometri
        GaugeContainer_M1.NumericIndicators("Indicator6").Value = Double.NaN
        GaugeContainer_M2.NumericIndicators("Indicator6").Value = Double.NaN
        GaugeContainer_M3.NumericIndicators("Indicator6").Value = Double.NaN
        GaugeContainer_M4.NumericIndicators("Indicator6").Value = Double.NaN
        GaugeContainer_M5.NumericIndicators("Indicator6").Value = Double.NaN
        GaugeContainer_M6.NumericIndicators("Indicator6").Value = Double.NaN
        GaugeContainer_M7.NumericIndicators("Indicator6").Value = Double.NaN
        GaugeContainer_M8.NumericIndicators("Indicator6").Value = Double.NaN
        GaugeContainer_M9.NumericIndicators("Indicator6").Value = Double.NaN
        GaugeContainer_M10.NumericIndicators("Indicator6").Value = Double.NaN
        GaugeContainer_M11.NumericIndicators("Indicator6").Value = Double.NaN
        GaugeContainer_M12.NumericIndicators("Indicator6").Value = Double.NaN

        GaugeContainer_M13.NumericIndicators("Indicator6").Value = Double.NaN
        GaugeContainer_M14.NumericIndicators("Indicator6").Value = Double.NaN
        GaugeContainer_M15.NumericIndicators("Indicator6").Value = Double.NaN
        GaugeContainer_M16.NumericIndicators("Indicator6").Value = Double.NaN
        GaugeContainer_M17.NumericIndicators("Indicator6").Value = Double.NaN
        GaugeContainer_M18.NumericIndicators("Indicator6").Value = Double.NaN
        GaugeContainer_M19.NumericIndicators("Indicator6").Value = Double.NaN
        GaugeContainer_M20.NumericIndicators("Indicator6").Value = Double.NaN

        GaugeContainer_M21.NumericIndicators("Indicator6").Value = Double.NaN
        GaugeContainer_M22.NumericIndicators("Indicator6").Value = Double.NaN
        GaugeContainer_M23.NumericIndicators("Indicator6").Value = Double.NaN
        GaugeContainer_M24.NumericIndicators("Indicator6").Value = Double.NaN
        GaugeContainer_M25.NumericIndicators("Indicator6").Value = Double.NaN
        GaugeContainer_M26.NumericIndicators("Indicator6").Value = Double.NaN
        GaugeContainer_M27.NumericIndicators("Indicator6").Value = Double.NaN
        GaugeContainer_M28.NumericIndicators("Indicator6").Value = Double.NaN

        GaugeContainer_M29.NumericIndicators("Indicator6").Value = Double.NaN
        GaugeContainer_M30.NumericIndicators("Indicator6").Value = Double.NaN
        GaugeContainer_M31.NumericIndicators("Indicator6").Value = Double.NaN
        GaugeContainer_M32.NumericIndicators("Indicator6").Value = Double.NaN
        GaugeContainer_M33.NumericIndicators("Indicator6").Value = Double.NaN
        GaugeContainer_M34.NumericIndicators("Indicator6").Value = Double.NaN
        GaugeContainer_M35.NumericIndicators("Indicator6").Value = Double.NaN
        GaugeContainer_M36.NumericIndicators("Indicator6").Value = Double.NaN

        ' grafica pulizia manometri
        GaugeContainer_M1.Labels("Label1").Text = "" ' sett 2022 17
        ' The text label of every gauge is emptied along with its numeric indicator.
        GaugeContainer_M2.Labels("Label1").Text = ""
        GaugeContainer_M3.Labels("Label1").Text = ""
        GaugeContainer_M4.Labels("Label1").Text = ""
        GaugeContainer_M5.Labels("Label1").Text = ""
        GaugeContainer_M6.Labels("Label1").Text = ""
        GaugeContainer_M7.Labels("Label1").Text = ""
        GaugeContainer_M8.Labels("Label1").Text = ""
        GaugeContainer_M9.Labels("Label1").Text = ""
        GaugeContainer_M10.Labels("Label1").Text = ""
        GaugeContainer_M11.Labels("Label1").Text = ""
        GaugeContainer_M12.Labels("Label1").Text = ""
        GaugeContainer_M12.Labels("Label1").Text = ""

        GaugeContainer_M13.Labels("Label1").Text = ""
        GaugeContainer_M14.Labels("Label1").Text = ""
        GaugeContainer_M15.Labels("Label1").Text = ""
        GaugeContainer_M16.Labels("Label1").Text = ""
        GaugeContainer_M17.Labels("Label1").Text = ""
        GaugeContainer_M18.Labels("Label1").Text = ""
        GaugeContainer_M19.Labels("Label1").Text = ""
        GaugeContainer_M20.Labels("Label1").Text = ""

        GaugeContainer_M21.Labels("Label1").Text = ""
        GaugeContainer_M22.Labels("Label1").Text = ""
        GaugeContainer_M23.Labels("Label1").Text = ""
        GaugeContainer_M24.Labels("Label1").Text = ""
        GaugeContainer_M25.Labels("Label1").Text = ""
        GaugeContainer_M26.Labels("Label1").Text = ""
        GaugeContainer_M27.Labels("Label1").Text = ""
        GaugeContainer_M28.Labels("Label1").Text = ""

        GaugeContainer_M29.Labels("Label1").Text = ""
        GaugeContainer_M30.Labels("Label1").Text = ""
        GaugeContainer_M31.Labels("Label1").Text = ""
        GaugeContainer_M32.Labels("Label1").Text = ""
        GaugeContainer_M33.Labels("Label1").Text = ""
        GaugeContainer_M34.Labels("Label1").Text = ""
        GaugeContainer_M35.Labels("Label1").Text = ""
        GaugeContainer_M36.Labels("Label1").Text = ""

        ComboBox1.Items.Clear()
        ' grafica
        Label_TimeStamp.Text = ""
        Label_InstrModel.Text = ""
        Label_InstrSN.Text = ""
        Label_UserCode.Text = ""
        Label_GroupName.Text = ""
        ' All six status pictures go back to the same image, PictureBox2's InitialImage.
        PictureBox2.Image = PictureBox2.InitialImage
        PictureBox3.Image = PictureBox2.InitialImage
        PictureBox4.Image = PictureBox2.InitialImage
        PictureBox7.Image = PictureBox2.InitialImage
        PictureBox11.Image = PictureBox2.InitialImage
        PictureBox8.Image = PictureBox2.InitialImage
        ListBox_SerCmd.Items.Clear()
        ListBox1.Items.Clear()
        ' The MySQL session manager is available while disconnected only outside CFR21 part 11
        ' mode. The connecting and connected routines disable it again on every tick.
        SessionManagerMySQLToolStripMenuItem.Enabled = Not Variabili.fg_CFR21_part11
        St_Error.Text = "-"
        St_Error.BackColor = SystemColors.Control
        St_Error.ForeColor = SystemColors.ControlText
        St_GSM.Text = "-"
        St_GSM.BackColor = SystemColors.Control
        St_GSM.ForeColor = SystemColors.ControlText
        ' The GSM status of the current Info_AP entry, indexed by matr, is set to the string "255"
        ' while nothing is connected.
        Variabili.Info_AP(Variabili.matr).GSM_status = "255"
        Me.Text = Variabili.NOME_DELTALOG
        ' In CFR21 part 11 mode, connect, view and FTP are fully disabled when fg_kwkey_cfr is
        ' False; otherwise they are disabled only for a temporary user. Outside that mode this
        ' method leaves their Enabled state untouched.
        If Variabili.fg_CFR21_part11 = True Then
            If Variabili.fg_kwkey_cfr = False Then
                Strip_Connet.Enabled = False
                ConnectToolStripMenuItem.Enabled = False
                Strip_View.Enabled = False
                ViewToolStripMenuItem.Enabled = False
                Strip_FTP.Enabled = False
                SetupFTPToolStripMenuItem1.Enabled = False
            Else
                Strip_Connet.Enabled = Not Variabili.fg_utente_provvisorio ' 20211124
                ConnectToolStripMenuItem.Enabled = Not Variabili.fg_utente_provvisorio
                Strip_View.Enabled = Not Variabili.fg_utente_provvisorio
                ViewToolStripMenuItem.Enabled = Not Variabili.fg_utente_provvisorio
                Strip_FTP.Enabled = Not Variabili.fg_utente_provvisorio
                SetupFTPToolStripMenuItem1.Enabled = Not Variabili.fg_utente_provvisorio
            End If
        End If
    End Sub

    ''' <summary>
    ''' Counts down the shared timeout while a connection is being set up. The counter drops by one
    ''' per call and fires when it reaches 1. For example, SerialTimeOut = 3 becomes 2 on one call
    ''' and 1 on the next, which triggers the disconnect. A value of 0 or 1 before the call never
    ''' fires, because the counter never lands on 1.
    ''' </summary>
    Private Sub StrumentoInConnessione()
        ' timeOut Generale
        If Variabili.SerialTimeOut > 0 Then Variabili.SerialTimeOut -= 1
        ' The warning is shown before disconnecting, so the serial link stays open until the user
        ' closes the box. The state is then set to 0 and the idle UI is applied at once rather
        ' than on the next tick.
        If Variabili.SerialTimeOut = 1 Then
            MessageBox.Show(Dizionario.StringaTesto(1439), Variabili.NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            DisconnettiStrumento()
            Variabili.statoConnessione = 0
            StrumentoNonConnesso()
        Else
            SessionManagerMySQLToolStripMenuItem.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Runs on each tick while connected. It decrements the same SerialTimeOut as
    ''' StrumentoInConnessione and reapplies the connected look whenever no timeout fires.
    ''' </summary>
    Private Sub StrumentoConnesso()
        ' COLLEGAMENTO AD UN AP
        ' aggiorna timeout connessione
        If Variabili.SerialTimeOut > 0 Then Variabili.SerialTimeOut -= 1
        ' Unlike the connecting case, this disconnects and resets the UI first and only then shows
        ' the warning, so the window is already idle behind the message box.
        If Variabili.SerialTimeOut = 1 Then
            ' se il timer va in timeout
            ' stacca la seriale !!!!!!!!
            ' e inizializza il ciclo da fare
            DisconnettiStrumento()
            Variabili.statoConnessione = 0
            StrumentoNonConnesso()
            MessageBox.Show(Dizionario.StringaTesto(1439), Variabili.NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            ' Every property here is written again on each call, so the connected look is restored
            ' even if something else changed it between ticks.
            SessionManagerMySQLToolStripMenuItem.Enabled = False
            Strip_Connet.Image = My.Resources.replace21
            ConnectToolStripMenuItem.Image = My.Resources.replace21
            Strip_Connet.Text = Dizionario.StringaTesto(10) ' 01 04 21
            Strip_Connet.ToolTipText = Dizionario.StringaTesto(10) '"Instrument connected -> Configuring......"
            ConnectToolStripMenuItem.Text = Dizionario.StringaTesto(10) '"Instrument connected -> Configuring......"
            ConnectToolStripMenuItem.ToolTipText = Dizionario.StringaTesto(10) '"Instrument connected -> Configuring......"
            ' grafica

            Label_InfoAP.Visible = True
            dataGridView_Principale.Visible = True
            TableLayoutPanel12.Visible = True
            Panel5.Visible = True
            PictureBox1.Visible = True

            Dim TitoloTesto As String = Variabili.InfoStrumento.InstrModel &
                                "  Us.Code: " & Variabili.InfoStrumento.UserID &
                                "  " & Dizionario.StringaTesto(1163) & Variabili.InfoStrumento.InstrSN &
                                "  " & Dizionario.StringaTesto(1131) & Variabili.InfoStrumento.InstrFirmVer

            SetupDataGridToolStripMenuItem1.Enabled = True

        End If


    End Sub

    ''' <summary>
    ''' Sets the alarm bell on the toolbar from the alarm_list table. It returns at once without a
    ''' MySQL connection, and it also returns, without changing the bell, if the database cannot be
    ''' created or selected.
    ''' </summary>
    Private Sub AggiornaListaAllarmi()
        If Variabili.fg_MySQL_Connect = False Then Exit Sub
        ' sistema il box allarmi

            Dim connStr As String = ""
            Dim cmd_sql As MySqlCommand
            Dim nome_db As String = "hd35ap_s"
            Dim query As String = ""

            ' The database is created if missing and then made current on the shared
            ' Variabili.MySQL_Connection, so the rest of the method works on hd35ap_s.
            Try
                cmd_sql = New MySqlCommand("create database if not exists " & nome_db & ";", Variabili.MySQL_Connection)
                cmd_sql.ExecuteNonQuery()
                cmd_sql = New MySqlCommand("use " & nome_db & ";", Variabili.MySQL_Connection)
                cmd_sql.ExecuteNonQuery()
            Catch ex As Exception
                Exit Sub
            End Try

            Try
            ' ricerca allarmi attivi
            ' legge tutta la tabella e verifica in stato allarme

            query = "select * from hd35ap_s.alarm_list order by date_time;"

            ' The whole table is loaded into memory and scanned row by row; date_time order does
            ' not affect the result.
            Dim dtMySql As New DataTable()
            Dim daMySql As New MySqlDataAdapter(query, Variabili.MySQL_Connection)
            Dim comMySql As New MySqlCommandBuilder(daMySql)
            daMySql.Fill(dtMySql)
            ' count is -1 for an empty table, 0 when rows exist but none has al_status "-1", and 1
            ' as soon as one row has it. For example, three rows with the second at "-1" stop the
            ' loop at index 1 with count = 1.
            Dim count As Integer = -1
            If dtMySql.Rows.Count > 0 Then
                count = 0
                For i = 0 To dtMySql.Rows.Count - 1
                    If dtMySql.Rows(i).Item("al_status") = "-1" Then
                        count = 1
                        Exit For
                    End If
                Next
            End If
            ' -1 shows a disabled grey bell, 0 shows an enabled plain bell, and 1 shows an active
            ' alarm.
            Select Case count
                Case -1
                    Strip_Alarm.Enabled = False
                    Strip_Alarm.Image = My.Resources.bell_gray1
                    Strip_Alarm.ToolTipText = Dizionario.StringaTesto(1943) '"Message Warning"
                Case 0
                    Strip_Alarm.Enabled = True
                    Strip_Alarm.Image = My.Resources.bell
                    Strip_Alarm.ToolTipText = Dizionario.StringaTesto(1943) '"Message Warning"
                Case 1
                    Strip_Alarm.Enabled = True
                    ' In CFR21 part 11 mode the image depends on fg_blink, bell or blank. Repeated
                    ' calls with fg_blink toggling between them make the icon flash. Outside that
                    ' mode the bell stays steady.
                    If Variabili.fg_CFR21_part11 = True Then
                        If fg_blink = True Then
                            Strip_Alarm.Image = My.Resources.bell
                        Else
                            Strip_Alarm.Image = My.Resources.blank32_32
                        End If
                    Else
                        Strip_Alarm.Image = My.Resources.bell
                    End If
                    Strip_Alarm.ToolTipText = Dizionario.StringaTesto(1943) '"Message Warning"
                    ' The second assignment is the one that stays, so an active alarm shows text
                    ' 1942 as its tooltip.
                    Strip_Alarm.ToolTipText = Dizionario.StringaTesto(1942) '"Alarm active!"
            End Select

        Catch ex As MySqlException

            End Try


    End Sub

#End Region

#Region "pagina 2 - Imposta Allarmi Spia LED"

#End Region

#Region "pagina 3 - Gestione Utenti - Usercode e Grups" 
    ''' <summary>
    ''' Runs one step of the user-code setup chosen by Variabili.set_All_userCode: 0 for user codes,
    ''' 1 for groups, 2 for the buzzer test. -1 means idle, and any value not listed does nothing.
    ''' </summary>
    Private Sub ImpostazioniAllUserCode()
        Dim FU As FormUsercode = My.Forms.FormUsercode
        Select Case Variabili.set_All_userCode
            Case -1 '- Nessuna operazione in corso
            Case 0 ' 0 - setAll_UserCode()
                setAll_UserCode()
            Case 1 ' 1 - setAll_Group()
                setAll_Group()
            Case 2
                setAll_testBuzzer()
            ' Closing step: it queues B3 and B6 for address <000> on the serial command list and
            ' returns the sequence to idle.
            Case 99 ' NULL fine procedura 
                ListBox_SerCmd.Items.Add("<000>B3")
                ListBox_SerCmd.Items.Add("<000>B6")
                Variabili.set_All_userCode = -1
        End Select
        FU = Nothing
    End Sub

#End Region

#Region "pagina 4 - Configurazione - Imposta Clock"


    ''' <summary>
    ''' Runs one step of the clock setup chosen by Variabili.SetCLOCK_state. Labels 4 and 5 of the
    ''' clock form are made visible on every call, and state -1 writes " - " into Label5.
    ''' </summary>
    Private Sub ImpostazioniClock()
        Dim FC As FormImposta_Clock = My.Forms.FormImposta_Clock
        FC.Label4.Visible = True
        If Variabili.SetCLOCK_state >= 0 Then
            FC.Label5.Visible = True
        Else
            FC.Label5.Visible = True
        End If
        Select Case Variabili.SetCLOCK_state
            Case -1 ' -1 = nessun comando in corso
                FC.Label5.Text = " - "
            Case 0 ' 0 = Sincronizza Data/Ora col PC ....
                Set_new_Clock()
            Case 1 ' 1 = sincronizza automatico orario
                Set_CLOCK_auto_time_sync()
            Case 2 ' 2 = Imposta automatico fuso orario
                Set_CLOCK_auto_time_zone()
            Case 3 ' 3 = Imposta correzione automatica fuso orario
                Set_CLOCK_gsm_offset_index()
            Case 4 ' 4 = GA
                Set_CLOCK_check_sync()
            Case 5 ' 5 = GS1
                Set_CLOCK_set_sync()
            ' Step 6 calls nothing and only moves to 99, so the next call performs the closing
            ' read-back.
            Case 6 ' 6 = AD
                Variabili.SetCLOCK_state = 99
            Case 99 ' NULL fine procedura 
                ' The clock is read back once, and the setup is idle again.
                ListBox_SerCmd.Items.Add("<000>GA") ' Visualizza data/ora attuale
                Variabili.SetCLOCK_state = -1
        End Select
        FC = Nothing
    End Sub

#End Region

#Region "pagina 5  Configurazione - Configura la Rete Radio"

    ''' <summary>
    ''' Runs one step of the radio-network setup chosen by Variabili.SetNET_state, values 0 to 11,
    ''' on the network form. State -1 shows " - " in Label5, and values not listed do nothing.
    ''' </summary>
    Private Sub ImpostazioniNET()
        Dim FN As FormImposta_NET = My.Forms.FormImposta_NET
        FN.Label4.Visible = True
        If Variabili.SetNET_state >= 0 Then
            FN.Label5.Visible = True
        Else
            FN.Label5.Visible = True
        End If
        Select Case Variabili.SetNET_state
            Case -1 ' -1 = nessun comando in corso
                FN.Label5.Text = " - "
            Case 0 ' 0 = Struttura rete - Ricerca dispositivi 
                SetNET_SerchDevices()
            Case 1 ' 1 = Struttura rete - Inserisci Dispositivo (modifica automatica di NE)
                SetNET_AddDevices()
            Case 2 ' 2 = Struttura rete - rimuovi dispositivo .... (modifica automatica di NE)
                SetNET_DeleteDevices()
            Case 3 ' 3 = Canali radio - Ricerca canale ottimale .....
                SetNET_SearchOptimalChannel()
            Case 4 ' 4 = Canali radio - Imposta ....(comando YC - poi tutti gli altri dispotivi .... YC+ tutti)
                SetNET_NewRFChannel()
            Case 5 ' 5 = Parametri di rete
                LeggiNetFileAP()
            Case 6 ' 6 = Parametri di rete
                ScriviNetFileAP()
            Case 7 ' 7 = Dispositivo - Gestisci join/drop
                Set_net_jointoken()
            Case 8 ' 8 = Dispositivo - Imposta ritrasmissione dati fra AP
                Set_net_maxhop()
            Case 9 ' 9 = Sincronizzazione del dati rete dal dispositivo master (Ethern)
                Set_sincronizzaNetAP()
            Case 10 ' 10 = Parametri invio dati stato e sensori (La scrittura  Interattiva
                Set_lowpowerParametri()
            Case 11 ' 11 = Imposta parametri invio dati di stato (latenza invio dati))
                Set_net_latenza()
            ' Step 12 only moves to 99, which finishes the sequence on the following call.
            Case 12
                Variabili.SetNET_state = 99
            ' The state returns to idle before the form's labels are reloaded through
            ' FormImposta_NET.CaricaLabel.
            Case 99 ' NULL fine procedura
                Variabili.SetNET_state = -1
                FormImposta_NET.CaricaLabel()
        End Select
        FN = Nothing
    End Sub


#End Region

#Region "pagina 6 - Data/Time Logging"


#End Region

#Region "pagina 7 - Gestione 'Ad HOC'"

#End Region

#Region "pagina 8 - Monitor Sincronizzazione"


#End Region

#Region "pagina 9 - Display Manometri - digital"


#End Region

#Region "pagina 10 - Data Logging"


#End Region

#End Region

#Region "fn creazione automatica di una lista dei comandi col monitor"
    ''' <summary>
    ''' Builds a new polling list of instrument commands, each prefixed with Variabili.addr_AP, and
    ''' sets nMIN and Variabili.MonitorState_NET to match. Connection type "3" gets a shorter list;
    ''' any other type gets the full list plus commands that depend on the model.
    ''' </summary>
    Private Sub CreoListaMonitor()  ' creazione automatica di una lista dei comandi monitor
        ' A new list replaces the old one, so commands from a previous build never remain.
        Variabili.ListaMonitor_YM = New List(Of String)()
        Variabili.ListaMonitor_YM.Clear()
        ' Both timestamps are reset to now, so timeouts and read cycles measured from them restart
        ' with the new list.
        MonitorTime_out = Nothing
        MonitorTime_out = Now
        ' ciclo di analisi
        TimingReadAllDataNet = Nothing
        TimingReadAllDataNet = Now
        Dim fg_view_YM_pos As Integer

        fg_view_YM_pos = 0
        ' The short list has 25 fixed commands, plus BYM when fg_view_YM is set, and ends with
        ' MonitorState_NET = 22 + 3 = 25.
        If Variabili.TipoConnessione = "3" Then
            ' lista ridotta
            Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "BS") ' stato Store
            Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "BL") ' date time Stringa
            Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "BE") ' check analog Array
            Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "Bu") ' check log time
            Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "P1") ' Instr SN 
            Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "B3")
            Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "B6")
            Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "B4")
            Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "B5")
            Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "B8")
            Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "Br")
            Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "BC")
            Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "BD")
            Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "BU") ' user code changements
            Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "BF")
            Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "HT")
            Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "BB") ' end datalogging
            Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "BLD") ' datetime Array
            Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "Bp") ' ver firm
            Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "B8M")
            Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "B8m")
            Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "B8S")
            Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "GA") ' get RTC_Clock
            Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "BM") ' get RTC_Clock
            Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "VI") ' gsm version
            fg_view_YM_pos = 0
            ' fg_view_YM_pos is reset just before this test, so it can only be 0 or 1.
            If Variabili.fg_view_YM Then
                Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "BYM") ' monitor
                ' PROBLEMA GESTIONE RN CON BYM  >>>> dataGrid risulta sempre vuota  
                fg_view_YM_pos += 1
                Variabili.fg_MonitorState_NET = 0
            End If
            nMIN = 22
            Variabili.MonitorState_NET = nMIN + 3
        Else
            ' lista completa
                Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "BS") ' stato Store
                Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "BL") ' date time Stringa
                Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "BZ")
                Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "BT") ' get Store
                Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "BE") ' check analog Array
                Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "Bu") ' check log time
                Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "P1") ' Instr SN 
                Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "B3")
                Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "B6")
                Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "B4")
                Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "B5")
                Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "B8") ' instr overall requestes
                Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "Br")
                Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "BC")
                Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "BD")
                Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "BU") ' user code changements
                Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "BF")
                Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "BG")
                Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "HZ")
                Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "HW")
                Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "HT")
                Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "HP") ' end datalogging
                Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "HWS")
                Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "NE")
                Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "YB") ' autorizzazioni Root
                Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "YP") ' autorizzazioni Gruppo
                Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "JH") ' GPRS Credentials
                Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "GMA") ' Get Sensor Log Groups
                Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "JR") ' Network System log
                Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "NG") ' GPRS Credentials
                Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "BW")
                Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "BB") ' end datalogging
                Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "BTM")
                Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "BLD") ' datetime Array
                Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "Bp") ' ver firm
                Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "BWP") ' wifi parameters
                Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "BRS") ' wifi parameters
                Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "BYP")
                Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "BYB")
                Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "Bmu")
                Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "Hr") ' print 
                Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "HPDD")
                Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "HPD4")
                Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "YF") ' id modem gsm
                Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "B8M")
                Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "B8m")
                Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "B8S")
                Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "GA") ' get RTC_Clock
                Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "BM") ' get RTC_Clock
                Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "VI") ' gsm version
                ' ql modello possiede il wifi?
                If Variabili.Info_AP(Variabili.matr).InstrModel = "HD35APW" Or Variabili.Info_AP(Variabili.matr).InstrModel = "HD35APR" Then
                    ' The model must match exactly: HD35APW and HD35APR add GWw, and the listed
                    ' GSM models add GGS. A model string matches at most one group, so at most one
                    ' of the two is added.
                    Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "GWw") 'Get Wifi info
                End If
            ' ql modello possiede il GSM?
            If Variabili.Info_AP(Variabili.matr).InstrModel = "HD35APG" Or
                Variabili.Info_AP(Variabili.matr).InstrModel = "HD35AP3G" Or
                Variabili.Info_AP(Variabili.matr).InstrModel = "HD35AP4G" Or
                Variabili.Info_AP(Variabili.matr).InstrModel = "HD35APGS" Or
                Variabili.Info_AP(Variabili.matr).InstrModel = "HD35AP3GS" Or
                Variabili.Info_AP(Variabili.matr).InstrModel = "HD35AP4GS" Then
                Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "GGS") '  info gsm
            End If
                fg_view_YM_pos = 0


                    ' RA is always added in the full branch, after the 50 fixed commands and any
                    ' model-specific one; BYM follows only when fg_view_YM is set.
                    Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "RA") '  info gsm
                    If Variabili.fg_view_YM Then
                        Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "BYM") ' monitor
                        ' PROBLEMA GESTIONE RN CON BYM  >>>> dataGrid risulta sempre vuota  
                        fg_view_YM_pos += 1
                        Variabili.fg_MonitorState_NET = 0
                    End If

            ' nMIN is 47 in both branches. With fg_dumpMemory set, RN;1 is added fg_view_YM_pos ×
            ' speedRN + 1 times, since the loop includes both bounds. With BYM on and speedRN = 3,
            ' n runs from 0 to 3 and adds four entries; with BYM off, exactly one is added.
            If Variabili.fg_dumpMemory Then
                nMIN = 47
                    Variabili.MonitorState_NET = nMIN + 3
                For n = 0 To fg_view_YM_pos * Variabili.speedRN
                    Variabili.rn_ack = True
                    Variabili.ListaMonitor_YM.Add(Variabili.addr_AP & "RN;1")
                Next
            Else
                nMIN = 47
                Variabili.MonitorState_NET = nMIN + 3
            End If
            ' In the full branch MonitorState_NET ends at 47 + 3 + 1 = 51, one more than the short
            ' branch's pattern gives.
            Variabili.MonitorState_NET = Variabili.MonitorState_NET + 1
        End If
    End Sub

#End Region

End Class
