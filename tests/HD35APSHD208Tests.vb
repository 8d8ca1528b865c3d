Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports HD208Device

''' <summary>
''' 003's jobs with an HD208 (connection type 3, USB HID through HidSharp): MDIParent1 against the
''' HD208 stand-in (stubs/HD208Device), reached as the program's start plugs it in (HD208_PORT),
''' and the MariaDB on 127.0.0.1 (root/root).
''' </summary>
Public Class HD35APSHD208Tests
    Implements IDisposable, IClassFixture(Of FinestraPrincipale)

    Private Const IMPOSTAZIONI As String =
        "ap=00D208A1;HD208;20800001;1.20;2021/03/10;HD208_LAB;LAB;0;" & vbLf &
        "ed=1;ED;HD208;20800001;00D208A1;1.20;2021/03/10;LAB;HD208_LAB;60;0/0/1/20/3/40,1/2/1/50/8/90" & vbLf &
        "history=1"
    ''' <summary>
    ''' Shared with the program window, so the program keeps the same working folder for every test
    ''' in the class. The GUID keeps separate runs apart. The trailing "/" is needed because paths
    ''' are built by concatenation, as in cartella &amp; "hd208.log".
    ''' </summary>
    Private Shared ReadOnly cartella As String = Path.Combine(Path.GetTempPath(), "hd208_" & Guid.NewGuid().ToString("N")) & "/"
    ''' <summary>
    ''' HidSharp's local device list, captured once before the first plug-in so that Dispose can
    ''' restore it through the property's non-public setter.
    ''' </summary>
    Private Shared originale As HidSharp.DeviceList
    ''' <summary>
    ''' Shared because the program starts only once for the class; later tests plug the device into
    ''' this same window again.
    ''' </summary>
    Private Shared f As MDIParent1
    ''' <summary>
    ''' Made new for each test and disposed in Dispose; it answers message boxes, records their
    ''' texts in Testi and hands other windows to Altro.
    ''' </summary>
    Private ReadOnly dialoghi As New Dialoghi()
    ''' <summary>
    ''' A new device for each test, started in Avvia and stopped in Dispose.
    ''' </summary>
    Private hd208 As HD208Device.HD208Device

    Public Sub New()
        ' Drops the database named after the device's MAC (ap_ plus the lowercase MAC), so each
        ' test's connect creates its database and measure table from nothing.
        HD35APSDeviceTests.Sql("DROP DATABASE IF EXISTS ap_00d208a1")
    End Sub

    ''' <summary>Disconnects as the user does, stops the HD208 and unplugs it.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Clicks the same connect button the user clicks, but only while V.fg_connect is False, so
        ' the shared window is left disconnected for the next test.
        If f IsNot Nothing AndAlso Not V.fg_connect Then f.Strip_Connet.PerformClick()
        ' Stops the polling timers so the shared window talks to no device between tests; Avvia
        ' starts them again when it reuses the window.
        If f IsNot Nothing Then f.Timer1.Stop() : f.Timer3.Stop()
        ' Reads the dump window through its My.Forms backing field, so no new instance is created
        ' only to be closed.
        For Each finestra As Form In {HD35AP_S.My.MyProject.Forms.m_FormScaricoDati_HD208}
            If finestra IsNot Nothing Then finestra.Close()
        Next
        dialoghi.Dispose()
        If hd208 IsNot Nothing Then hd208.Ferma()
        Environment.SetEnvironmentVariable("HD208_PORT", Nothing)
        ' Clearing HD208_PORT and putting back the saved HidSharp list undoes the plug-in that
        ' Avvia made.
        GetType(HidSharp.DeviceList).GetProperty("Local").GetSetMethod(True).Invoke(Nothing, {originale})
    End Sub

    ''' <summary>
    ''' Starts the HD208 on a free port and plugs it in as the program's start does with HD208_PORT
    ''' set; the program (connection type 3) starts once for the class.
    ''' </summary>
    Private Sub Avvia()
        ' Port 0 lets the system pick a free port; the listener is stopped at once so the device
        ' can bind that port itself.
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Dim porta As Integer = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        ' The device's configuration is a listen line for that port followed by the fixed
        ' settings.
        hd208 = New HD208Device.HD208Device("listen=127.0.0.1:" & porta & vbLf & IMPOSTAZIONI)
        hd208.Avvia()
        ' Saved only the first time, so originale keeps the list from before any plug-in rather
        ' than one left by an earlier test.
        If originale Is Nothing Then originale = HidSharp.DeviceList.Local
        ' The program's start reads this variable, and the connect test builds its expected
        ' device-list entry from it ("HD208-" plus the port).
        Environment.SetEnvironmentVariable("HD208_PORT", porta.ToString)
        If f Is Nothing Then
            ' First test of the class: the program starts with connection type 3 and, because
            ' HD208_PORT is set, plugs the device in during start.
            f = HD35APSDeviceTests.AvviaProgramma(cartella, {"3", "127.0.0.1", "0", ""})
        Else
            ' Later tests plug in the device with the same VID and PID. UpdateDeviceList then
            ' refreshes the device combo, and the timers that Dispose stopped are started again.
            HD208Usb.Collega(HD35AP_S.HD208.VID_HD208, HD35AP_S.HD208.PID_HD208_B)
            f.UpdateDeviceList()
            f.Timer1.Start() : f.Timer3.Start()
        End If
        V.TipoConnessione = "3"
        V.fg_req_password_start_program = False
    End Sub

    ''' <summary>
    ''' Waits on the shared window until condition holds, for at most secondi seconds (90 by
    ''' default).
    ''' </summary>
    Private Sub Gira(condizione As Func(Of Boolean), Optional secondi As Integer = 90)
        HD35APSDeviceTests.Gira(f, condizione, secondi)
    End Sub

    Private Sub Connetti()
        f.Strip_Connet.PerformClick()
        ' Waiting for an empty command queue as well as state 2 means the assertions that follow
        ' read values only after every queued request of the connect sequence has been handled.
        Gira(Function() V.statoConnessione = 2 AndAlso f.ListBox_SerCmd.Items.Count = 0)
    End Sub

    <Fact>
    Public Sub Connect_ReadsTheHD208OverUsb_Disconnect()
        Avvia()
        ' A single entry, named HD208- plus the port, shows that the plugged device is the only
        ' one listed.
        Assert.Equal({"HD208-" & Environment.GetEnvironmentVariable("HD208_PORT")}, f.m_comboHD208List.Items.Cast(Of String))
        Connetti()
        Assert.Equal("00D208A1", V.Info_AP(0).MacAddress)
        Assert.Equal("HD208", V.Info_AP(0).InstrModel)
        Assert.Equal("HD208_LAB", V.dataTable_Info(0).Rows(0)("UserCode"))
        ' The connect creates the device's measure table, ed_ plus the MAC, inside the device's
        ' database.
        Assert.Equal(1L, Convert.ToInt64(HD35APSDeviceTests.Sql("SELECT COUNT(*) FROM information_schema.tables WHERE table_schema='ap_00d208a1' AND table_name='ed_00d208a1'")))
        f.Strip_Connet.PerformClick()
        ' Disconnecting takes effect at once: the state is 0 right after the click.
        Assert.Equal(0, V.statoConnessione)
    End Sub

    ''' <summary>The HD208's setup window from the grid's Setup column, as the user opens it.</summary>
    Private Function ApriSetup() As FormImposta_ED_HD208
        ' The load flag is cleared first so the wait below sees this opening's load and not one
        ' left by an earlier opening.
        V.fg_load_setupED = False
        ' Row 1 of the grid is the node at address 1, the one the settings' ed line declares.
        HD35APSDeviceTests.SetupDallaGriglia(f, 1)
        Gira(Function() Application.OpenForms.OfType(Of FormImposta_ED_HD208).Any AndAlso V.fg_load_setupED)
        Return Application.OpenForms.OfType(Of FormImposta_ED_HD208).First
    End Function

    <Fact>
    Public Sub Setup_UserCodeLogTimeThresholdLimitEnableAndUnitFromTheGridsSetup_HeldByTheHD208_ShownOnReopen()
        Avvia()
        Connetti()
        V.fg_CFR21_IxteNix = False : V.fg_CFR21_part11 = False
        Dim c As FormImposta_ED_HD208 = ApriSetup()
        Try
            Assert.Equal("HD208_LAB", c.TextBox2B_1.Text)
            Assert.Equal("1 min", c.ComboBox3B_1.Text)   ' the stand-in logs every 60 s
            c.TextBox2B_1.Text = "HD208_CELLA"
            ' Index 7 is the entry that reads "2 min" when the form is reopened; the device then
            ' holds LogSecondi = 120.
            c.ComboBox3B_1.SelectedIndex = 7
            Assert.Equal(40D, c.NumericUpDown4B_1B.Value)   ' channel 1's upper threshold
            c.NumericUpDown4B_1B.Value = 35.5D
            Assert.True(c.Ch_4B_1_D.Checked)   ' the HD208's limits are enabled
            c.Ch_4B_1_D.Checked = False
            c.ComboBox2B_6.SelectedIndex = 1   ' the second temperature unit
            c.RadioButton2B_1.Checked = True   ' the report switch on
            HD35APSDeviceTests.Premi(c.Button_Apply)
            ' the end of the sequence reads the HD208 again into the form
            Gira(Function() V.SetHD208_state = -1 AndAlso c.Label1B_5B.Text = "HD208_CELLA" AndAlso f.ListBox_SerCmd.Items.Count = 0)
            ' These values are read from the device object itself, so they prove the values were
            ' written to the device and not only kept by the program.
            Assert.Equal("HD208_CELLA", hd208.Ap.Nodi(0).UserCode)
            Assert.Equal(35.5, hd208.Ap.Nodi(0).Canali(0).Soglia)
            Assert.Equal(120, hd208.Ap.Nodi(0).LogSecondi)
        Finally
            c.Dispose()
        End Try
        ' Clears the program's own copies of each changed value, so the reopened form can show
        ' them only if it reads them back from the device.
        V.Info_NET(0, 1).UserCode = "" : V.Info_NET(0, 1).ch_vect(0).UpTh = 0 : V.Info_NET(0, 1).RF_Log_Time = "0"
        V.Info_NET(0, 1).ch_vect(0).en_D = True : V.Info_AP(0).UmTemp = "0" : V.Info_NET(0, 1).pdf_en = "0"
        c = ApriSetup()
        Try
            Assert.Equal("HD208_CELLA", c.TextBox2B_1.Text)
            Assert.Equal("2 min", c.ComboBox3B_1.Text)
            Assert.Equal(35.5D, c.NumericUpDown4B_1B.Value)
            Assert.False(c.Ch_4B_1_D.Checked)
            Assert.True(c.Ch_4B_1_U.Checked)
            Assert.Equal(V.strUmTemperature(1), c.ComboBox2B_6.Text)
            Assert.True(c.RadioButton2B_1.Checked)
        Finally
            c.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Setup_ProbeChange_TheHD208AcceptsTheCalibrationPassword_WizardGoesOn()
        Avvia()
        Connetti()
        V.fg_CFR21_IxteNix = False : V.fg_CFR21_part11 = False
        Dim c As FormImposta_ED_HD208 = ApriSetup()
        Try
            ' start_cal goes from 0 to 1 only when the device accepts the calibration password
            ' sent by the probe-change button; the Prev button then being enabled shows the wizard
            ' moved on.
            Assert.Equal(0, V.start_cal)
            HD35APSDeviceTests.Premi(c.Button5B_1)
            Gira(Function() V.SetHD208_state = -1 AndAlso V.start_cal = 1)
            Assert.True(c.Button_Prev.Enabled)
        Finally
            c.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Setup_MemoryErase_ConfirmedStartsANewLogSessionOnTheHD208()
        Avvia()
        Connetti()
        V.fg_CFR21_IxteNix = False : V.fg_CFR21_part11 = False
        Dim c As FormImposta_ED_HD208 = ApriSetup()
        Try
            HD35APSDeviceTests.Premi(c.Button3B_1)
            ' Dialoghi answers Yes to the confirmation, whose text is the button's text followed
            ' by " ?".
            Assert.Contains(c.Button3B_1.Text & " ?", dialoghi.Testi)   ' answered Yes
            Gira(Function() V.SetHD208_state = -1)
            ' The device began with one log session; the erase adds a second.
            Assert.Equal(2, hd208.Sessioni.Count)
        Finally
            c.Dispose()
        End Try
    End Sub

    ''' <summary>The replies whose steps wait for values of their own: MT 5 or 3, PDF 3 done or 2 refused.</summary>
    <Fact>
    Public Sub Replies_LogIntervalAndPdfSwitch_EndTheirStepsWithTheValuesTheyWaitFor()
        Avvia()
        ' ParseData is private, so it is called through reflection with a single reply line ending
        ' in CR LF, without going through the connection.
        Dim analizza As Reflection.MethodInfo = GetType(MDIParent1).GetMethod("ParseData", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Try
            ' Each case starts from step state 1: "MT;001;7" ends the step at 5 and "MT;?" at 3.
            For Each caso In {Tuple.Create("<000>MT;001;7", 5), Tuple.Create("<000>MT;?", 3)}
                V.fg_req_ED_rf_log_interval = 1
                analizza.Invoke(f, {caso.Item1 & vbCrLf})
                Assert.Equal(caso.Item2, V.fg_req_ED_rf_log_interval)
            Next
            ' Likewise from 1: "PDF;1" gives 3 and "PDF;?" gives 2.
            For Each caso In {Tuple.Create("<000>PDF;1", 3), Tuple.Create("<000>PDF;?", 2)}
                V.fg_req_ED_genera_pdf = 1
                analizza.Invoke(f, {caso.Item1 & vbCrLf})
                Assert.Equal(caso.Item2, V.fg_req_ED_genera_pdf)
            Next
        Finally
            ' Set back to -1 so the running window has no step left waiting on these flags.
            V.fg_req_ED_rf_log_interval = -1 : V.fg_req_ED_genera_pdf = -1
        End Try
    End Sub

    <Fact>
    Public Sub DumpMenu_ListsTheLogSessionsOfTheHD208()
        Avvia()
        ' An erase command to address 001 sent before connecting, so the device holds two sessions
        ' for the dump window to list.
        hd208.Rispondi("<001>LE")   ' the memory erased once on the device: a second session
        Connetti()
        ' The dump menu is enabled only after the connect sequence; clicking it earlier would do
        ' nothing.
        Gira(Function() f.ScaricodatiAPToolStripMenuItem.Enabled)
        f.ScaricodatiAPToolStripMenuItem.PerformClick()
        ' The backing field is checked first so that reading the My.Forms property does not create
        ' the window.
        Gira(Function() HD35AP_S.My.MyProject.Forms.m_FormScaricoDati_HD208 IsNot Nothing AndAlso HD35AP_S.My.MyProject.Forms.FormScaricoDati_HD208.Visible)
        ' Each session's start time, formatted yyyy/MM/dd HH:mm:ss, appears in the list in the
        ' device's order.
        Assert.Equal(hd208.Sessioni.Select(Function(t) t.ToString("yyyy/MM/dd HH:mm:ss")), HD35AP_S.My.MyProject.Forms.FormScaricoDati_HD208.ListBox1.Items.Cast(Of String))
        Assert.True(f.Dumpdati_HD208.Enabled)
    End Sub

    <Fact>
    Public Sub ImportLog_StoresTheLoggedRecordsInTheHD208Database()
        Avvia()
        Connetti()
        ' A log file saved from the HD208: its stored records from the first one on.
        hd208.Rispondi("<000>RP;1")
        Dim log As String = hd208.Rispondi("<000>RN").Replace(vbLf, "")
        ' Line feeds are removed and the text is split on carriage returns; only record lines that
        ' start with "<001>M;" are kept, and 20 of them are expected.
        Dim righe() As String = log.Split({vbCr}, StringSplitOptions.RemoveEmptyEntries).Where(Function(r) r.StartsWith("<001>M;")).ToArray
        Assert.Equal(20, righe.Length)
        ' The whole reply, other lines included, is saved as the file to import.
        File.WriteAllText(cartella & "hd208.log", log)
        Dim esito As String = Nothing
        ' Altro runs for every window Dialoghi does not answer itself; this handler acts only on
        ' the first FormImportLog, because esito is set after the import.
        dialoghi.Altro = Sub(finestra)
                             Dim il As FormImportLog = TryCast(finestra, FormImportLog)
                             If il Is Nothing OrElse esito IsNot Nothing Then Exit Sub
                             il.ListBox1.Items.Add(cartella & "hd208.log")   ' the file chosen with Open
                             il.Button_Apply.Enabled = True
                             il.Button_Apply.PerformClick()
                             esito = il.Label5.Text
                             il.Button_Exit.PerformClick()
                         End Sub
        ' The import window opens modally and is driven by the handler above, so esito is already
        ' set when this click returns.
        f.Dumpdati_HD208.PerformClick()
        ' The result label ends in ": 1 / 1", one file imported out of one.
        Assert.EndsWith(": 1 / 1", esito)
        ' A record's second field is its timestamp in yyMMddHHmmss; the first and last records
        ' bound the time range of the stored rows.
        Dim primo As DateTime = DateTime.ParseExact(righe(0).Split(";"c)(1), "yyMMddHHmmss", Globalization.CultureInfo.InvariantCulture)
        Dim ultimo As DateTime = DateTime.ParseExact(righe.Last.Split(";"c)(1), "yyMMddHHmmss", Globalization.CultureInfo.InvariantCulture)
        Assert.Equal(20L, Convert.ToInt64(HD35APSDeviceTests.Sql("SELECT COUNT(*) FROM ap_00d208a1.ed_00d208a1 WHERE DATE_TIME BETWEEN '" & primo.ToString("yyyy-MM-dd HH:mm:ss") & "' AND '" & ultimo.ToString("yyyy-MM-dd HH:mm:ss") & "'")))
        Dim valore As Object = HD35APSDeviceTests.Sql("SELECT MEAS_1 FROM ap_00d208a1.ed_00d208a1 WHERE DATE_TIME = '" & primo.ToString("yyyy-MM-dd HH:mm:ss") & "'")
        ' The stored channel 1 value must equal the device's own measure for node 0, channel 0 at
        ' that time, compared to 1 decimal place.
        Assert.Equal(hd208.Ap.Misura(hd208.Ap.Nodi(0), 0, primo), CDbl(valore), 1)
    End Sub

End Class
