Imports System.IO
Imports System.Windows.Forms
Imports HD35AP_S
Imports V = HD35RAP_S_EMAIL.Variabili
Imports Xunit

' The monitor windows, the AP memory dump and the other connection types, from the menus.
Partial Public Class HD35APSDeviceTests

    ' The program closed, to start again with another connection type (ConnectionType's "at the
    ' next start"), with the download settings of a first start.
    Private Shared Sub NuovoAvvio()
        FinestraPrincipale.Ritira()
        f = Nothing
        File.Delete(cartella & "startSetup.txt")
    End Sub

    ' Disconnected and closed; the connection settings the other tests start from.
    Private Shared Sub FineNuovoAvvio()
        If f IsNot Nothing AndAlso Not V.fg_connect Then f.Strip_Connet.PerformClick()
        FinestraPrincipale.Ritira()
        If f IsNot Nothing Then f.Dispose()
        f = Nothing
        V.TipoConnessione = "2" : V.elencoTcpMultiAddress = "" : V.matr = 0
    End Sub

    Private Shared Function PortaLibera() As Integer
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        l.Start()
        PortaLibera = CType(l.LocalEndpoint, Net.IPEndPoint).Port
        l.Stop()
    End Function

    <Fact>
    Public Sub Monitor_SetUpStartSeeTheValuesStop()
        Avvia()
        Connetti()
        Gira(Function() f.SetupmonitorToolStripMenuItem1.Enabled)
        ' Setup monitor: the user ticks the first channel of the second end device and saves.
        dialoghi.Altro = Sub(finestra)
                             Dim s = TryCast(finestra, FormMonitorSetup)
                             If s Is Nothing Then Return
                             s.TreeView1.Nodes(1).Nodes(0).Checked = True
                             s.Button_Save.PerformClick()
                         End Sub
        f.SetupmonitorToolStripMenuItem1.PerformClick()
        dialoghi.Altro = Nothing
        Assert.Equal("ED_00AA0002\ch00 M000", File.ReadAllText(cartella & "monitor_menu_A1B2C3D4.txt").Substring(0, 21))
        f.StartmonitorToolStripMenuItem.PerformClick()
        Dim m As FormStartStopMonitor = HD35AP_S.My.MyProject.Forms.FormStartStopMonitor
        Try
            Dim g As FormMonitor = m.formMonitor(0)
            Dim indicatore As Object = CObj(g.Controls.Find("gaugeContainer1", True)(0)).NumericIndicators("Indicator4")
            indicatore.Value = -1000
            Gira(Function() CDbl(indicatore.Value) <> -1000)
            Assert.Equal(ap.Misura(ap.Nodi(1), 0, V.Info_NET(0, 2).Date_Time), CDbl(indicatore.Value), 1)
        Finally
            m.ExitToolStripButton.PerformClick()
        End Try
        Assert.False(V.fg_Form_Monitor_Attivo)
    End Sub

    <Fact>
    Public Sub DumpAP_WritesTheAccessPointMemoryToTheFile()
        Avvia()
        Connetti()
        Gira(Function() f.ScaricodatiAPToolStripMenuItem.Enabled)
        V.SetAP_state = -1 : V.fg_dump_fromAP = -1
        Dim inizio As Date = If(ap.Inizio > Today, ap.Inizio, Today)
        Dim piuVecchio As Date = Nothing, limite As Date = Now.AddSeconds(60)
        Dim avviato As Boolean = False
        dialoghi.Altro = Sub(finestra)
                             Dim d = TryCast(finestra, FormScaricoDati_AP)
                             If d Is Nothing Then Return
                             ' "oldest" first: the access point's oldest record fills the range.
                             If piuVecchio = Nothing AndAlso d.Button8B_2.Enabled Then
                                 piuVecchio = Date.MaxValue
                                 d.Button8B_2.PerformClick()
                             ElseIf piuVecchio = Date.MaxValue Then
                                 If d.Button8B_2.Enabled Then
                                     piuVecchio = d.DateTimePicker8B_1.Value
                                 ElseIf Now > limite Then
                                     d.Close()
                                 End If
                             ElseIf Not avviato Then
                                 avviato = True
                                 d.DateTimePicker8B_1.Value = inizio : d.DateTimePicker8B_2.Value = inizio
                                 d.Button8B_1.PerformClick()
                             ElseIf V.fg_dump_fromAP = -1 Then
                                 d.Close()
                             End If
                         End Sub
        f.ScaricodatiAPToolStripMenuItem.PerformClick()
        dialoghi.Altro = Nothing
        Assert.Equal(ap.Inizio, piuVecchio)
        Dim memoria As String = ap.Rispondi("<000>UT;" & V.dataInizioDumpAP & ";" & V.dataFineDumpAP)
        Assert.Contains("<002>M;", memoria)
        Assert.Contains(memoria, File.ReadAllText(cartella & "Download_A1B2C3D4.txt"))
    End Sub

    ''' <summary>
    ''' FTP with the access point's admin level: FTP setup (behind its password, 9876), a logger file
    ''' of the access point put on the FTP server, then FTP start: the main loop fetches the file
    ''' and imports its record into the access point's database.
    ''' </summary>
    <Fact>
    Public Sub FtpInBackground_FetchesAndImportsTheLoggerFile()
        Avvia()
        Connetti()
        dialoghi.Altro = Sub(finestra)
                             Dim p = TryCast(finestra, Form_Req_Password)
                             If p Is Nothing Then Return
                             p.TextBox1.Text = "9876"
                             p.Button_Apply.PerformClick()
                         End Sub
        f.FtpsetupToolStripMenuItem.PerformClick()
        dialoghi.Altro = Nothing
        Dim s As FormFTP_setup = HD35AP_S.My.MyProject.Forms.FormFTP_setup
        s.TextBox_Server.Text = "127.0.0.1" : s.TextBox_Port.Text = "2121"
        s.TextBox_User.Text = "hd35" : s.TextBox_Password.Text = "hd35" : s.TextBox_Directory.Text = "/"
        s.Button_Save.PerformClick()
        Dim invio = CType(Net.WebRequest.Create("ftp://127.0.0.1:2121/HD35APW_A1B2C3D4_" & Guid.NewGuid().ToString("N").Substring(0, 8) & ".log"), Net.FtpWebRequest)
        invio.Method = Net.WebRequestMethods.Ftp.UploadFile
        invio.Credentials = New Net.NetworkCredential("hd35", "hd35")
        Dim dati() As Byte = Text.Encoding.ASCII.GetBytes("<002>M;190101120000;1;1;0;0;215;0;1" & vbCr)
        Using flusso = invio.GetRequestStream() : flusso.Write(dati, 0, dati.Length) : End Using
        invio.GetResponse().Close()
        ' The pass colours the FTP status label, from the window's own thread.
        Dim daAltroThread As Boolean = False
        Dim colore As EventHandler = Sub() daAltroThread = daAltroThread OrElse f.St_backFTP.InvokeRequired
        AddHandler f.St_backFTP.BackColorChanged, colore
        f.FtpstartstopToolStripMenuItem.PerformClick()
        Try
            Gira(Function() Convert.ToInt64(Sql("SELECT COUNT(*) FROM ap_a1b2c3d4.ed_00aa0002 WHERE DATE_TIME = '2019-01-01 12:00:00' AND MEAS_1 = 21.5")) = 1, 60)
            Assert.False(daAltroThread)
        Finally
            RemoveHandler f.St_backFTP.BackColorChanged, colore
            f.FtpstartstopToolStripMenuItem.PerformClick()
        End Try
    End Sub

    ''' <summary>
    ''' Connection type 1: the program listens on its port and the access point calls in. The
    ''' access point of Avvia makes way for one that connects to the program.
    ''' </summary>
    <Fact>
    Public Sub ConnectionType1_TheAccessPointCallsIn()
        Avvia()
        ConnettiTipo1()   ' HD35APSDeviceTests.MemoriaED.vb
        Assert.Equal("12345678", V.Info_AP(0).InstrSN)
        Assert.Equal("00AA0002", V.Info_NET(0, 2).MacAddress)
    End Sub

    ''' <summary>
    ''' Connection type 4: the program, started with two access points in its list, connects to
    ''' both and reads each; the status bar shows the list. The window goes, so that the next test
    ''' starts the program again with one access point.
    ''' </summary>
    <Fact>
    Public Sub Start_WithConnectionType4_ReadsEveryAccessPointOfTheList()
        Sql("DROP DATABASE IF EXISTS ap_a1b2c3d5")
        Dim porta As Integer = PortaLibera()
        Dim secondo = HD35APDevice.ApDevice.Carica("listen=127.0.0.1:" & porta & vbLf & IMPOSTAZIONI.Replace("{modello}", "HD35AP").Replace("{livello}", "0").Replace("{password}", "").Replace("A1B2C3D4;HD35AP;12345678", "A1B2C3D5;HD35AP;12345679"))
        secondo.Avvia()
        NuovoAvvio()
        Try
            Avvia(connessione:={"4", "", "", "127.0.0.1:{porta}#127.0.0.1:" & porta & "#"})
            V.TipoConnessione = "4"
            Assert.Equal(CStr(porta), CStr(f.DataGridView2.Rows(1).Cells(2).Value))   ' the list's last port whole
            f.Strip_Connet.PerformClick()
            Gira(Function() V.statoConnessione = 2 AndAlso f.ListBox_SerCmd.Items.Count = 0 AndAlso V.Info_NET(1, 2).MacAddress = "00AA0002")
            Assert.Equal("A1B2C3D4", V.Info_AP(0).MacAddress)
            Assert.Equal("12345679", V.Info_AP(1).InstrSN)
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.m_statusBar, {EventArgs.Empty})
            Assert.Contains("127.0.0.1:" & porta, HD35AP_S.My.MyProject.Forms.Form_multiclient_list.multiTcpAddress.Text)
            HD35AP_S.My.MyProject.Forms.Form_multiclient_list.Button_Abort.PerformClick()
        Finally
            FineNuovoAvvio()
            secondo.Ferma()
        End Try
    End Sub

    ''' <summary>Connection type 4 with a host name in its list: the program starts and reads the access point it names.</summary>
    <Fact>
    Public Sub Start_WithConnectionType4_AHostNameInTheList_ReadsItsAccessPoint()
        NuovoAvvio()
        Try
            Avvia(connessione:={"4", "", "", "localhost:{porta}"})
            V.TipoConnessione = "4"
            Assert.Equal("localhost", CStr(f.DataGridView2.Rows(0).Cells(1).Value))
            f.Strip_Connet.PerformClick()
            Gira(Function() V.statoConnessione = 2 AndAlso f.ListBox_SerCmd.Items.Count = 0)
            Assert.Equal("A1B2C3D4", V.Info_AP(0).MacAddress)
        Finally
            FineNuovoAvvio()
        End Try
    End Sub

    ''' <summary>Connection type 4 with no access point of its list answering: the program stays disconnected.</summary>
    <Fact>
    Public Sub Start_WithConnectionType4_NoAccessPointAnswers_StaysDisconnected()
        NuovoAvvio()
        Try
            Avvia(connessione:={"4", "", "", "127.0.0.1:" & PortaLibera()})
            V.TipoConnessione = "4"
            f.Strip_Connet.PerformClick()
            Assert.Equal(HD35RAP_S_EMAIL.Stati.StatoConnessione.Disconnesso, V.statoConnessione)
            Assert.True(V.fg_connect)   ' the next click connects again
        Finally
            FineNuovoAvvio()
        End Try
    End Sub

    ''' <summary>
    ''' Connection type 0: the access point behind the CP2110 (stubs/SLABHIDtoUART, its UART on the
    ''' port of CP2110_UART_PORT). The program starts with type 0, finds the device and reads the
    ''' access point through it; the window goes after.
    ''' </summary>
    <Fact>
    Public Sub Start_WithConnectionType0_ReadsTheAccessPointThroughTheCP2110()
        Dim porta As Integer = PortaLibera()
        Dim dietro = HD35APDevice.ApDevice.Carica("listen=127.0.0.1:" & porta & vbLf & IMPOSTAZIONI.Replace("{modello}", "HD35AP").Replace("{livello}", "0").Replace("{password}", ""))
        dietro.Avvia()
        Environment.SetEnvironmentVariable("CP2110_UART_PORT", porta.ToString)
        NuovoAvvio()
        Try
            Avvia(connessione:={"0", "", "", ""})
            V.TipoConnessione = "0"
            ' The loop's own 100 ms: each read through the CP2110 waits its 50 ms timeout.
            f.Timer1.Interval = 100
            Assert.Equal("CP2110-" & porta, f.m_comboDeviceList.Text)
            f.Strip_Connet.PerformClick()
            Gira(Function() V.statoConnessione = 2 AndAlso f.ListBox_SerCmd.Items.Count = 0 AndAlso V.Info_NET(0, 2).MacAddress = "00AA0002")
            Assert.Equal("12345678", V.Info_AP(0).InstrSN)
        Finally
            FineNuovoAvvio()
            Environment.SetEnvironmentVariable("CP2110_UART_PORT", Nothing)
            dietro.Ferma()
        End Try
    End Sub

End Class
