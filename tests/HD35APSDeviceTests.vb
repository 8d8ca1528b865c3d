Imports System.Drawing
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Windows.Forms
Imports MySql.Data.MySqlClient
Imports HD35AP_S
Imports HD35APDevice
Imports Xunit
Imports V = HD35RAP_S_EMAIL.Variabili

''' <summary>
''' 003's jobs with an access point: MDIParent1 against the access point stand-in
''' (stubs/HD35APDevice) over TCP (TipoConnessione 2) and the MariaDB on 127.0.0.1 (root/root).
''' Message boxes are answered by Dialoghi, as in the other tests.
''' </summary>
Partial Public Class HD35APSDeviceTests
    Implements IDisposable, IClassFixture(Of FinestraPrincipale)

    Private Const IMPOSTAZIONI As String =
        "ap=A1B2C3D4;{modello};12345678;2.10;2020/01/15;AP_LAB;LAB;{livello};{password}" & vbLf &
        "ed=1;ED;HD35EDW1NTV;20000001;00AA0001;1.50;2019/06/01;LAB;FRIDGE;60;0/0/1/4.5/1.5/5.5,1/2/1/55/10/99" & vbLf &
        "ed=2;ED;HD35EDW1NB;20000002;00AA0002;1.50;2019/06/01;LAB;ROOM;60;0/0/1/21/2/30" & vbLf &
        "history=2"
    Private Shared ReadOnly cartella As String = Path.Combine(Path.GetTempPath(), "hd35d_" & Guid.NewGuid().ToString("N")) & "/"
    Private ReadOnly dialoghi As New Dialoghi()
    Private ap As ApDevice
    Private Shared f As MDIParent1

    Public Sub New()
        Sql("DROP DATABASE IF EXISTS ap_a1b2c3d4; CREATE DATABASE IF NOT EXISTS hd35ap_s; DROP TABLE IF EXISTS hd35ap_s.ap_cfr21")
    End Sub

    ''' <summary>Disconnects as the user does, then stops the access point.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If f IsNot Nothing AndAlso Not V.fg_connect Then f.Strip_Connet.PerformClick()
        ' The program waits, its loop stopped, for the next test of this class.
        If f IsNot Nothing Then f.Timer1.Stop() : f.Timer3.Stop()
        V.fg_CFR21_part11 = False
        dialoghi.Dispose()
        If ap IsNot Nothing Then ap.Ferma()
    End Sub

    Friend Shared Function Sql(testo As String) As Object
        Using c As New MySqlConnection("server=127.0.0.1;port=3306;user id=root;password=root;Allow User Variables=True")
            c.Open()
            Return New MySqlCommand(testo, c).ExecuteScalar()
        End Using
    End Function

    ''' <summary>
    ''' Starts the access point on a free port and points the program at it (ConnectionType's
    ''' settings). The program starts once, as a user keeps it open from one access point to the next.
    ''' connessione: the lines of ConnectionType.txt for that start, "{porta}" the access point's port.
    ''' </summary>
    Private Sub Avvia(Optional livello As String = "0", Optional password As String = "", Optional connessione As String() = Nothing, Optional modello As String = "HD35AP")
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Dim porta As Integer = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        ap = ApDevice.Carica("listen=127.0.0.1:" & porta & vbLf & IMPOSTAZIONI.Replace("{livello}", livello).Replace("{password}", password).Replace("{modello}", modello))
        ap.Avvia()
        If f Is Nothing Then
            f = AvviaProgramma(cartella, If(connessione, {"2", "127.0.0.1", "{porta}", ""}).Select(Function(r) r.Replace("{porta}", porta.ToString)))
        Else
            f.Timer1.Start() : f.Timer3.Start()
        End If
        V.TipoConnessione = "2" : V.TcpAddress = "127.0.0.1" : V.TcpPort = porta.ToString
        ' The alarm list the program created at its start, without this access point's alarms.
        If Convert.ToInt64(Sql("SELECT COUNT(*) FROM information_schema.tables WHERE table_schema='hd35ap_s' AND table_name='alarm_list'")) = 1 Then
            Sql("DELETE FROM hd35ap_s.alarm_list WHERE apmacaddress = 'A1B2C3D4'")
        End If
    End Sub

    ''' <summary>Lets the program run (its timers, the replies) until the condition holds.</summary>
    Private Sub Gira(condizione As Func(Of Boolean), Optional secondi As Integer = 90)
        Gira(f, condizione, secondi)
    End Sub

    ''' <summary>Lets the program of the main window f run until the condition holds (also the HD208 tests').</summary>
    Friend Shared Sub Gira(f As MDIParent1, condizione As Func(Of Boolean), secondi As Integer)
        Dim limite As Date = Now.AddSeconds(secondi)
        Do Until condizione() OrElse Now > limite
            Try
                Application.DoEvents()
            Catch ex As NullReferenceException When ex.TargetSite IsNot Nothing AndAlso ex.TargetSite.DeclaringType.Name = "XplatUIX11"
                ' Mono's X11 driver lost a control of the window from its handle table (a late release of
                ' a recreated handle): put them back, as a new start of the program would have them.
                Ripristina(f)
            End Try
            Threading.Thread.Sleep(5)
        Loop
        Assert.True(condizione())
    End Sub

    ''' <summary>
    ''' The program's start on a fresh DirectoryIni (its connection type lines given), shown until its
    ''' Shown has run; the main loop's 100 ms shortened so that a test runs the connect sequence in seconds.
    ''' A main window that other tests left is gone.
    ''' </summary>
    Friend Shared Function AvviaProgramma(cartella As String, connessione As IEnumerable(Of String)) As MDIParent1
        Directory.CreateDirectory(cartella)
        Using b As New Bitmap(8, 8)
            b.Save(cartella & "white.png", Imaging.ImageFormat.Png)
        End Using
        File.WriteAllLines(cartella & "ConnectionType.txt", connessione)
        FinestraPrincipale.Ritira()
        HD35AP_S.My.MyApplication.CaricaImpostazioni(cartella)
        V.DirectoryDati = cartella
        V.fg_first_Mysql_connection = False
        V.Server_MySQL_Text = "127.0.0.1" : V.Port_MySQL_Text = "3306" : V.UserId_MySQL_Text = "root" : V.Password_MySQL_Text = "root"
        V.fg_user_on = False
        V.fg_connect = True
        Dim f As MDIParent1 = HD35AP_S.My.MyProject.Forms.MDIParent1
        f.Show()
        Gira(f, Function() V.fg_user_on, 90)
        f.Timer1.Interval = 10
        Return f
    End Function

    Friend Shared Sub Ripristina(c As Control)
        Const nascosto As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Static
        If c.IsHandleCreated AndAlso Control.FromHandle(c.Handle) Is Nothing Then
            GetType(NativeWindow).GetMethod("AddToTable", nascosto).Invoke(Nothing, {GetType(Control).GetField("window", nascosto).GetValue(c)})
        End If
        For Each figlio As Control In c.Controls
            Ripristina(figlio)
        Next
    End Sub

    Private Sub Connetti()
        f.Strip_Connet.PerformClick()
        Gira(Function() V.statoConnessione = 2 AndAlso f.ListBox_SerCmd.Items.Count = 0)
    End Sub

    <Fact>
    Public Sub Connect_ReadsTheAccessPointAndItsNetwork_Disconnect()
        Avvia()
        Connetti()
        Assert.Equal("A1B2C3D4", V.Info_AP(0).MacAddress)
        Assert.Equal("12345678", V.Info_AP(0).InstrSN)
        Assert.Equal(2, V.dataTable_Info(0).Rows.Count)
        Assert.Equal("00AA0002", V.dataTable_Info(0).Rows(1)("MacAddress"))
        Assert.Equal(1L, Convert.ToInt64(Sql("SELECT COUNT(*) FROM information_schema.tables WHERE table_schema='ap_a1b2c3d4' AND table_name='ed_00aa0001'")))
        ' The gauges show the first device's channels.
        Assert.Equal("00AA0001", f.ComboBox1.Text)
        Assert.Equal("20000001", f.Label_InstrSN.Text)
        Assert.True(f.Panel_M2.Enabled)
        ' A click on the second device's row (beside its text), once it has measured, shows that device.
        Gira(Function() V.Info_NET(0, 2).ch_vect(0).Meas <> 0)
        Dim g As DataGridView = f.dataGridView_Principale
        Dim cella As Rectangle = g.GetCellDisplayRectangle(g.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.Visible AndAlso c.DisplayIndex = 0).Index, 1, True)
        For Each evento As String In {"OnMouseDown", "OnMouseUp"}
            GetType(DataGridView).GetMethod(evento, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, {New MouseEventArgs(MouseButtons.Left, 1, cella.Right - 2, cella.Bottom - 2, 0)})
        Next
        Assert.Equal("00AA0002", f.ComboBox1.Text)
        Assert.Equal(V.Info_NET(0, 2).ch_vect(0).Meas, f.GaugeContainer_M1.NumericIndicators("Indicator6").Value)
        ' The filled grid resizes: the toolbar off and on again.
        Dim fine As Date = Now.AddSeconds(2)
        f.ToolBarToolStripMenuItem.PerformClick()
        Gira(Function() Now > fine, 5)
        f.ToolBarToolStripMenuItem.PerformClick()
        Assert.Empty(dialoghi.Testi)
        f.Strip_Connet.PerformClick()
        Assert.Equal(0, V.statoConnessione)
    End Sub

    <Fact>
    Public Sub GridLayout_ApplyFiltersTheRowsOfTheNetwork()
        Avvia()
        Connetti()
        Gira(Function() f.SetupDataGridToolStripMenuItem1.Enabled)
        ' Setup > grid layout: the user unticks the first end device and applies.
        dialoghi.Altro = Sub(finestra)
                             Dim g = TryCast(finestra, FormGruppi)
                             If g Is Nothing Then Return
                             g.CheckedListBox_dispositivi.SetItemChecked(g.CheckedListBox_dispositivi.Items.IndexOf("ED_00AA0001"), False)
                             g.Button_Apply.PerformClick()
                         End Sub
        Try
            f.SetupDataGridToolStripMenuItem1.PerformClick()
            Assert.False(f.dataGridView_Principale.Rows(0).Visible)
            Assert.True(f.dataGridView_Principale.Rows(1).Visible)
            Assert.Equal("00AA0002", f.ComboBox1.Text)
            Assert.Empty(dialoghi.Testi)
        Finally
            dialoghi.Altro = Nothing
            File.Delete(cartella & "DevicesListA1B2C3D4.txt") ' every device again from the next connect
        End Try
    End Sub

    <Fact>
    Public Sub Monitor_ShowsTheMeasuresOfTheEndDevices()
        Avvia()
        Connetti()
        V.Info_NET(0, 2).ch_vect(0).Meas = 0 ' the value the last access point sent
        Gira(Function() V.Info_NET(0, 2).ch_vect(0).Meas <> 0)
        Dim atteso As Double = ap.Misura(ap.Nodi(1), 0, V.Info_NET(0, 2).Date_Time)
        Assert.Equal(atteso, V.Info_NET(0, 2).ch_vect(0).Meas, 1)
    End Sub

    <Fact>
    Public Sub BackgroundDownload_StoresTheRecordsInTheApDatabase()
        Avvia()
        ' A 120 s device beside a 60 s one: a batch of 20 records can end inside a second.
        ap.Nodi(0).LogSecondi = 120
        File.WriteAllText(cartella & "startSetup.txt", "startRNFrom=3" & vbCrLf)
        Connetti()
        f.StartStop_DumpMemory(False)
        Gira(Function() Convert.ToInt64(Sql("SELECT COUNT(*) FROM ap_a1b2c3d4.ed_00aa0002")) >= 120, 120)
        Dim prima As Object = Sql("SELECT MEAS_1 FROM ap_a1b2c3d4.ed_00aa0002 ORDER BY DATE_TIME LIMIT 1")
        Assert.Equal(ap.Misura(ap.Nodi(1), 0, ap.Inizio), CDbl(prima), 1)
        ' Every stored record of the first 110 minutes: 56 of the first device, 111 of the second.
        Dim fino As String = ap.Inizio.AddMinutes(110).ToString("yyyy-MM-dd HH:mm:ss")
        Assert.Equal({56L, 111L}, {"ed_00aa0001", "ed_00aa0002"}.Select(Function(t) Convert.ToInt64(Sql("SELECT COUNT(*) FROM ap_a1b2c3d4." & t & " WHERE DATE_TIME <= '" & fino & "'"))))
    End Sub

    ''' <summary>
    ''' The monitor polls the alarm list (RA): the alarms land unverified in hd35ap_s.alarm_list and,
    ''' after that good reply, the next poll acknowledges them (RA;1). The bell opens the list, where
    ''' the first alarm is verified and then archived through FormEditAlarm.
    ''' </summary>
    <Fact>
    Public Sub Alarms_OfTheAccessPoint_LandInTheAlarmList_Acknowledged_VerifiedAndArchived()
        Avvia()
        Connetti()
        Const primo As String = "FROM hd35ap_s.alarm_list WHERE macaddress='00AA0001' AND apmacaddress='A1B2C3D4' AND al_type='am' ORDER BY date_time LIMIT 1"
        Gira(Function() Convert.ToInt64(Sql("SELECT COUNT(*) FROM information_schema.tables WHERE table_schema='hd35ap_s' AND table_name='alarm_list'")) = 1 AndAlso
                 "-1".Equals(Sql("SELECT al_status " & primo)), 120)
        Gira(Function() ap.AllarmiFinoA >= ap.Inizio)
        Gira(Function() f.Strip_Alarm.Enabled)
        f.Strip_Alarm.PerformClick()
        Dim lista As FormVisualizza_Alarm_List = HD35AP_S.My.MyProject.Forms.FormVisualizza_Alarm_List
        Try
            Dim quando As Date = CDate(Sql("SELECT date_time " & primo))
            For Each fase In {New With {.Bottone = "Bt_VERIFICA", .Stato = "0"}, New With {.Bottone = "Bt_ARCHIVIA", .Stato = "1"}}
                Dim b As String = fase.Bottone
                lista.DataGridView1.CurrentCell = lista.DataGridView1.Rows.Cast(Of DataGridViewRow).First(Function(r) CDate(r.Cells("date_time").Value) = quando AndAlso CStr(r.Cells("al_type").Value) = "am" AndAlso CStr(r.Cells("macaddress").Value) = "00AA0001").Cells(0)
                dialoghi.Altro = Sub(w)
                                     Dim e = TryCast(w, FormEditAlarm)
                                     If e Is Nothing Then Return
                                     e.TextBox_VerificatoDa.Text = "tecnico" : e.TextBox_Commenti.Text = "porta aperta"
                                     CType(e.Controls.Find(b, True)(0), Button).PerformClick()
                                 End Sub
                lista.Button_Verifica.PerformClick()
                Assert.Equal(fase.Stato & "|tecnico", Sql("SELECT CONCAT(al_status, '|', username) " & primo))
            Next
            Assert.EndsWith("porta aperta", CStr(Sql("SELECT usercomment " & primo)))
        Finally
            dialoghi.Altro = Nothing
            lista.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Clock_IsSetOnTheAccessPoint()
        Avvia()
        Connetti()
        Dim inizio As String = Now.AddSeconds(-1).ToString("yyyy-MM-dd HH:mm:ss")
        V.SetCLOCK_state = -1
        Dim c As FormImposta_Clock = HD35AP_S.My.MyProject.Forms.FormImposta_Clock
        Try
            c.Show()
            Application.DoEvents()
            c.DateTimePicker1.Value = New Date(2030, 1, 2) : c.DateTimePicker2.Value = New Date(2030, 1, 2, 3, 4, 5)
            Premi(c.Button1)
            ' The access point's reply ends the step as done: the window confirms it.
            Gira(Function() dialoghi.Testi.Contains(HD35RAP_S_EMAIL.Dizionario.StringaTesto(926)))
        Finally
            c.Dispose()
        End Try
        Assert.Equal(New Date(2030, 1, 2, 3, 4, 5), ap.Orologio(), TimeSpan.FromSeconds(30))
        ' The audit trail holds the request (the new time) and its outcome, a success.
        Dim audit As String = " FROM HD35AP_S.audit_trail_rev2 WHERE DATE_TIME >= '" & inizio & "'"
        Assert.StartsWith("300102030405,", CStr(Sql("SELECT GROUP_CONCAT(new_data ORDER BY DATE_TIME_DOUBLE)" & audit)))
        Assert.Equal(HD35RAP_S_EMAIL.Dizionario.StringaTesto(3103), CStr(Sql("SELECT remark" & audit & " ORDER BY DATE_TIME_DOUBLE DESC LIMIT 1")))
    End Sub

    <Fact>
    Public Sub Console_SendsTheTypedCommand()
        Avvia()
        Connetti()
        f.ViewSerialCommandToolStripMenuItem.PerformClick()
        f.TextBox10.Text = "<000>D6;CELLA"
        f.Button8.PerformClick()
        Gira(Function() V.fg_parsing_enable AndAlso ap.Gruppo = "CELLA")
        Assert.Contains("<000>D6;CELLA", f.ListBoxTx.Items.Cast(Of Object).Select(Function(o) CStr(o)))
        f.ViewSerialCommandToolStripMenuItem.PerformClick() ' the console closed again
    End Sub

    <Fact>
    Public Sub Connect_WithTheWrongDevicePassword_EndsWithTheMessage()
        Avvia("1", "giusta")
        V.fg_CFR21_part11 = True
        Sql("CREATE TABLE IF NOT EXISTS hd35ap_s.ap_cfr21 (date_reg datetime, model text not null, mac text not null, serial varchar(50) not null, password text, primary key (serial))")
        Sql("INSERT INTO hd35ap_s.ap_cfr21 VALUES (now(), 'HD35AP', 'A1B2C3D4', '12345678', 'sbagliata')")
        f.Strip_Connet.PerformClick()
        Gira(Function() dialoghi.Testi.Contains(HD35RAP_S_EMAIL.Dizionario.StringaTesto(3493)))
        Assert.NotEqual(2, V.statoConnessione)
    End Sub

    Private Sub Analizza(testo As String)
        GetType(MDIParent1).GetMethod("ParseData", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {testo})
    End Sub

    <Fact>
    Public Sub ParseData_AReplyEndsTheWaitOfItsCommand_RefusedWith3()
        Avvia()
        V.fg_CMD_B0 = 1 : V.fg_CMD_PW = 1 : V.fg_CMD_B_u = 1 : V.fg_CMD_BU = -1 : V.fg_req_new_Clock = 1
        Analizza("rumore" & vbCrLf & "<000>B0;7;ED;HD35EDW1NB;20000007;00AA0007;1.50;2019/06/01;SALA;PORTA;120;8;0;1;0;1;100;8760.0;0;868;0" & vbCrLf & "<000>PW;?" & vbCrLf & "<000>Bu;0" & vbCrLf & "<000>DA;?" & vbCrLf)
        Assert.Equal(2, V.fg_CMD_B0)
        Assert.True(V.Info_NET(0, 7).Present)
        Assert.Equal("00AA0007", V.Info_NET(0, 7).MacAddress)
        Assert.Equal("120", V.Info_NET(0, 7).RF_Log_Time)
        Assert.Equal(3, V.fg_CMD_PW)
        Assert.Equal(2, V.fg_CMD_B_u)
        Assert.Equal(-1, V.fg_CMD_BU)
        Assert.Equal(2, V.fg_req_new_Clock)   ' the clock set's step reads 2 as failed (Set_new_Clock)
    End Sub

    <Fact>
    Public Sub ParseData_TheMonitorStepMovesOnOnlyOnItsOwnReply()
        Avvia()
        V.ListaMonitor_YM = New List(Of String) From {"<000>BS", "<000>RA;1"}
        V.MonitorState_NET = 1 : V.fg_MonitorState_NET = 1
        Analizza("<000>BS;0" & vbCrLf)
        Assert.Equal(1, V.fg_MonitorState_NET)
        Analizza("<000>RA;?" & vbCrLf)
        Assert.Equal(3, V.fg_MonitorState_NET)
        V.fg_MonitorState_NET = -1
    End Sub

    <Fact>
    Public Sub ParseData_AlarmLinesAreStoredWhenTheListCloses()
        Avvia()
        V.Info_AP(0).MacAddress = "A1B2C3D4"
        Analizza("<003>;2026-01-02 03:04:05;00AA0003;am;0;2;0;58;0;1" & vbCrLf & "<003>;2026-01-02 03:04:05;00AA0003;ai;20000003;ED;HD35EDW1NTV;LAB;FRIGO;1.50;2019/06/01;0;0;" & vbCrLf)
        Assert.Equal(0L, Convert.ToInt64(Sql("SELECT COUNT(*) FROM hd35ap_s.alarm_list WHERE macaddress='00AA0003'")))
        Analizza("<000>RA;1" & vbCrLf)
        Assert.Equal("5.8 [°C]", Sql("SELECT meas_val FROM hd35ap_s.alarm_list WHERE macaddress='00AA0003'"))
    End Sub

End Class
