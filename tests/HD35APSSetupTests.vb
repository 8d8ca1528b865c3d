Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports HD35AP_S
Imports Xunit
Imports V = HD35RAP_S_EMAIL.Variabili

''' <summary>
''' 003's device setup forms and utilities, on the default instances the program uses: a change
''' marks its request, Apply starts the setup, and MDIParent1's own step (Impostazioni*, run by
''' Timer1) queues the set commands in ListBox_SerCmd; a reply (its request flag at 2) moves it on,
''' and the read-back refills the form. Message boxes are answered by Dialoghi.
''' </summary>
Public Class HD35APSSetupTests
    Implements IDisposable

    Private ReadOnly cartella As String = Path.Combine(Path.GetTempPath(), "hd35s_" & Guid.NewGuid().ToString("N")) & "/"
    Private ReadOnly dialoghi As New Dialoghi()
    Private ReadOnly mdi As MDIParent1 = HD35AP_S.My.MyProject.Forms.MDIParent1

    Public Sub New()
        Directory.CreateDirectory(cartella)
        V.DirectoryIni = cartella
        V.DirectoryDati = cartella
        V.NOME_DELTALOG = "HD35AP-S" : V.Language = "ENG"
        V.fg_CFR21_part11 = False
        V.fg_CFR21_IxteNix = False
        V.fg_MySQL_Connect = False
        V.matr = 0
        V.addr_AP = "<000>"
        V.fgLeggiInfoLORA_inviato = False : V.fgLeggiInfoAPW_inviato = False
        V.Info_AP(0).InstrType = "AP" : V.Info_AP(0).MacAddress = "1234" : V.Info_AP(0).Environment = "2"
        For i As Integer = 0 To 255
            V.Info_NET(0, i).Present = False
        Next
        mdi.Reset_AP() : mdi.Reset_GSM() : mdi.Reset_LORA() : mdi.Reset_RE() : mdi.Reset_APW() : mdi.Reset_AL()
        mdi.ListBox_SerCmd.Items.Clear()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        dialoghi.Dispose()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f IsNot mdi Then f.Dispose()
        Next
        FinestraPrincipale.Ritira()
        Directory.Delete(cartella, True)
    End Sub

    ''' <summary>Runs a private step of MDIParent1 n times, as its timer does.</summary>
    Private Sub Passo(nome As String, Optional n As Integer = 1)
        For i As Integer = 1 To n
            GetType(MDIParent1).GetMethod(nome, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(mdi, Nothing)
        Next
    End Sub

    Private Function Comandi() As String()
        Return mdi.ListBox_SerCmd.Items.Cast(Of Object).Select(Function(c) c.ToString).ToArray()
    End Function

    Private Shared Sub Clicca(c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>The main window as the program loads it (its grid and texts).</summary>
    Private Sub CaricaFinestraPrincipale()
        Using b As New System.Drawing.Bitmap(1, 1) : b.Save(cartella & "white.png") : End Using
        File.WriteAllText(cartella & "View.txt", String.Join(vbCrLf, {"True", "True", "True", "True"}))
        File.WriteAllText(cartella & "ReqP.txt", "False")
        V.TipoConnessione = "2"
        GetType(MDIParent1).GetMethod("MDIParent1_Load", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(mdi, {mdi, EventArgs.Empty})
        mdi.Timer1.Enabled = False ' the other tests run its steps themselves
    End Sub

    ' ---- Repeater (grid Setup column, FormImposta_RE) ----

    <Fact>
    Public Sub ImpostaRE_CodiceEGruppo_ApplySpedisceEPoiRilegge()
        V.Info_NET(0, 5).Present = True : V.Info_NET(0, 5).InstrType = "RE" : V.Info_NET(0, 5).AddrID = "5"
        V.Info_NET(0, 5).UserCode = "R1" : V.Info_NET(0, 5).GroupName = "G1" : V.Info_NET(0, 5).MacAddress = "00AA0005"
        V.IndirizzoSetup = "005"
        File.WriteAllText(cartella & "GroupsList1234.txt", "G1" & vbCrLf)
        Dim f As FormImposta_RE = HD35AP_S.My.MyProject.Forms.FormImposta_RE
        f.Show()
        Application.DoEvents()
        f.TextBox2B_1.Text = "RIP2"
        f.TextBox2B_2.Text = "PIANO2"
        f.Button_Apply.PerformClick()
        Assert.Equal(0, V.SetRE_state)
        Passo("ImpostazioniRE", 2)
        Assert.Equal({"<005>D3;RIP2"}, Comandi())
        V.fg_req_RE_user_code = 2
        Passo("ImpostazioniRE", 2)
        Assert.Equal("<005>D6;PIANO2", Comandi()(1))
        V.fg_req_RE_group = 2
        V.fg_leggiInfoED = False
        Passo("ImpostazioniRE", 6)
        Assert.Equal(-1, V.SetRE_state)
        Assert.True(V.fg_leggiInfoED)
    End Sub

    <Fact>
    Public Sub ImpostaRE_RichiestaInCorso_IlFormAvvisaENonRiparte()
        V.Info_NET(0, 5).Present = True : V.Info_NET(0, 5).InstrType = "RE" : V.Info_NET(0, 5).AddrID = "5" : V.Info_NET(0, 5).MacAddress = "00AA0005"
        V.IndirizzoSetup = "005"
        Dim f As FormImposta_RE = HD35AP_S.My.MyProject.Forms.FormImposta_RE
        f.Show()
        Application.DoEvents()
        f.TextBox2B_1.Text = "RIP3"
        V.SetRE_state = 4
        f.Button_Apply.PerformClick()
        Assert.Equal(4, V.SetRE_state)
        Assert.Equal({"Another operation is in progress, please wait"}, dialoghi.Testi.ToArray())
        V.SetRE_state = -1
    End Sub

    ' ---- GSM access point (FormImposta_GSM) ----

    <Fact>
    Public Sub ImpostaGSM_LetturaRiempie_ApplySpedisceDueCampi()
        V.Info_AP(0).InstrModel = "HD35APG"
        V.Info_AP(0).GSM_user_code = "U1" : V.Info_AP(0).GSM_apn = "web"
        V.Info_AP(0).GSM_emailperiod = "0" : V.Info_AP(0).GSM_ftpperiod = "0" : V.Info_AP(0).GSM_httpperiod = "0"
        Dim f As FormImposta_GSM = HD35AP_S.My.MyProject.Forms.FormImposta_GSM
        f.Show()
        Application.DoEvents()
        Assert.True(V.fg_leggiInfoGSM)
        Passo("ImpostazioniGSM")
        Assert.Equal({"<000>GGPRSUSER"}, Comandi())
        ' The last reply of the read-back refills the form.
        V.statoLeggiInfoGSM = 34
        Passo("ImpostazioniGSM")
        Assert.Equal("U1", f.TextBox29.Text)
        Assert.True(V.fg_load_setupGSM)
        f.TextBox29.Text = "U2"
        f.TextBox4.Text = "internet"
        f.Button_Apply.PerformClick()
        mdi.ListBox_SerCmd.Items.Clear()
        Passo("ImpostazioniGSM")
        V.fg_req_GSM_user_code = 2
        Passo("ImpostazioniGSM", 5)
        Assert.Equal({"<000>DGPRSUSER;U2", "<000>DGAPN;internet"}, Comandi())
    End Sub

    ' ---- LoRa access point (FormImposta_LORA) ----

    <Fact>
    Public Sub ImpostaLORA_AperturaLegge_ApplySpedisceDueChiavi()
        V.Info_AP(0).LORA_DeviceEui = "0011223344556677" : V.Info_AP(0).LORA_AppEui = "8899AABBCCDDEEFF"
        V.statoLeggiInfoLORA = 0 ' as the menu does before it opens the form
        Dim f As FormImposta_LORA = HD35AP_S.My.MyProject.Forms.FormImposta_LORA
        f.Show()
        Application.DoEvents()
        Assert.True(V.fg_leggiInfoLORA)
        Passo("ImpostazioniLORA")
        Assert.Equal({"<000>lDEG"}, Comandi())
        V.statoLeggiInfoLORA = 16
        Passo("ImpostazioniLORA")
        Assert.Equal("0011223344556677", f.TextBox3B.Text)
        f.TextBox3B.Text = "0011223344550000"
        f.TextBox4B.Text = "8899AABBCCDD0000"
        f.Button_Apply.PerformClick()
        mdi.ListBox_SerCmd.Items.Clear()
        Passo("ImpostazioniLORA")
        V.fg_req_LORA_DeviceEUI = 2
        Passo("ImpostazioniLORA", 2)
        Assert.Equal({"<000>lDES;0011223344550000", "<000>lJES;8899AABBCCDD0000"}, Comandi())
    End Sub

    ' ---- User codes (FormUsercode) ----

    <Fact>
    Public Sub Usercode_ApplySpedisceIlCodice_EPoiRilegge()
        V.Info_NET(0, 3).Present = True : V.Info_NET(0, 3).InstrType = "ED" : V.Info_NET(0, 3).MacAddress = "00AA0003" : V.Info_NET(0, 3).UserCode = "FRIGO"
        V.fg_req_All_user_code = -1 : V.set_All_userCode = -1
        Dim f As FormUsercode = HD35AP_S.My.MyProject.Forms.FormUsercode
        f.Show()
        Application.DoEvents()
        Assert.Equal("FRIGO", f.TextBox2B_1.Text)
        f.TextBox2B_1.Text = "FRIGO2"
        f.Button_Apply.PerformClick()
        Passo("ImpostazioniAllUserCode")
        Assert.Equal({"<003>D3;FRIGO2"}, Comandi())
        V.fg_req_All_user_code = 2
        Passo("ImpostazioniAllUserCode", 4)
        Assert.Equal({"<003>D3;FRIGO2", "<000>B3", "<000>B6"}, Comandi())
        Assert.Equal(-1, V.set_All_userCode)
    End Sub

    ' ---- Logging intervals of every device (FormRF_LOG_time) ----

    <Fact>
    Public Sub RFLogTime_IntervalloEStato_ApplySpedisceIComandi()
        V.Info_NET(0, 2).Present = True : V.Info_NET(0, 2).InstrType = "ED" : V.Info_NET(0, 2).MacAddress = "00AA0002"
        V.Info_NET(0, 2).RF_Log_Time = "1" : V.Info_NET(0, 2).Meas_Time = "1" : V.Info_NET(0, 2).LogStatus = "0" : V.Info_NET(0, 2).LogMode = "0"
        V.SetAllED_state = -1
        Dim f As FormRF_LOG_time = HD35AP_S.My.MyProject.Forms.FormRF_LOG_time
        f.Show()
        Application.DoEvents()
        Dim combo = f.Panel1.Controls.OfType(Of ComboBox).ToArray()
        combo(1).SelectedIndex = 2
        combo(2).SelectedIndex = 1
        Assert.True(f.Button_Apply.Enabled)
        f.Button_Apply.PerformClick()
        Assert.Equal({"<002>LT;002", "<002>LS;1"}, V.list_measTime.ToArray())
        Assert.Equal(-1, V.fg_req_allED_rf_log_interval)
        Passo("ImpostazioniAllED", 2)
        Assert.Contains("<002>LS;1", Comandi())
    End Sub

    ' ---- Clock (FormImposta_Clock) ----

    <Fact>
    Public Sub ImpostaClock_SincroEFuso_ApplySpedisceEPoiRilegge()
        V.Info_AP(0).InstrModel = "HD35APW" : V.Info_AP(0).net_auto_time_sync = 0 : V.Info_AP(0).net_auto_time_zone = 0 : V.Info_AP(0).net_offset_id = 12
        V.DataOraAP = "201214103000"
        Dim f As FormImposta_Clock = HD35AP_S.My.MyProject.Forms.FormImposta_Clock
        f.Show()
        Application.DoEvents()
        Assert.Equal("UTC+00:00", f.ComboBox_fusi.Text)
        f.CheckBox2.Checked = True
        f.ComboBox_fusi.SelectedIndex = 13
        f.Button_Apply.PerformClick()
        Passo("ImpostazioniClock", 2)
        Assert.Equal({"<000>DAA;1;0;13"}, Comandi())
        V.fg_req_CLOCK_auto_time_sync = 2
        Passo("ImpostazioniClock", 3)
        V.fg_req_CLOCK_gsm_offset_index = 2
        Passo("ImpostazioniClock", 6)
        Assert.Equal({"<000>DAA;1;0;13", "<000>DAA;1;0;13", "<000>GA"}, Comandi())
        Assert.Equal(-1, V.SetCLOCK_state)
    End Sub

    ' ---- Radio network (FormImposta_NET) ----

    <Fact>
    Public Sub ImpostaNET_SaltiELatenza_ApplySpedisceSoloIModificati()
        V.Info_AP(0).InstrModel = "HD35AP" : V.Info_AP(0).latenza = "0" : V.Info_AP(0).Number_RfLogicalChan = "8"
        V.Info_AP(0).JoinToken = "1" : V.Info_AP(0).HopMax = "1" : V.Info_AP(0).AutoSync_RW_soglia = "1"
        V.SetNET_state = -1 : V.fg_sincronizzaNetAP = -1 : V.fg_lowpowerParametri = -1
        Dim f As FormImposta_NET = HD35AP_S.My.MyProject.Forms.FormImposta_NET
        f.Show()
        Application.DoEvents()
        f.NumericUpDown6B_2.Value = 3
        f.ComboBox6B_1.SelectedIndex = 2
        Assert.True(f.Button_Apply.Enabled)
        Clicca(f.Button_Apply)
        Assert.Equal(0, V.SetNET_state)
        mdi.ListBox_SerCmd.Items.Clear()
        Passo("ImpostazioniNET", 9)
        Assert.Equal({"<000>SH;3"}, Comandi())
        V.fg_set_net_maxhop = 2
        Passo("ImpostazioniNET", 4)
        Assert.Equal({"<000>SH;3", "<000>Sl;2;1"}, Comandi())
        V.fg_set_net_latenza = 2
        Passo("ImpostazioniNET", 3)
        Assert.Equal(-1, V.SetNET_state)
    End Sub

    ' ---- Wi-Fi/LAN access point (FormImposta_APW) ----

    <Fact>
    Public Sub ImpostaAPW_LetturaRiempie_ApplySpedisceUtenteEServerSmtp()
        V.Info_AP(0).InstrModel = "HD35APW" : V.Info_AP(0).APW_smtp_user = "ap@lab" : V.Info_AP(0).APW_smtp_server = "smtp.lab"
        V.Info_AP(0).APW_emailperiod = "0" : V.Info_AP(0).APW_ftpperiod = "0" : V.Info_AP(0).APW_language = "1"
        V.statoLeggiInfoAPW = 0 ' as the menu does before it opens the form
        Dim f As FormImposta_APW = HD35AP_S.My.MyProject.Forms.FormImposta_APW
        f.Show()
        Application.DoEvents()
        Assert.True(V.fg_leggiInfoAPW)
        Passo("ImpostazioniAPW")
        Assert.NotEmpty(Comandi())
        V.statoLeggiInfoAPW = 37
        Passo("ImpostazioniAPW")
        Assert.Equal("ap@lab", f.TextBox1.Text)
        Assert.Equal("Italian", f.ComboBox_Lingue_APW.Text)
        f.TextBox1.Text = "logger@lab"
        f.TextBox5.Text = "127.0.0.1"
        Clicca(f.Button_Apply)
        Assert.Equal(0, V.SetAPW_state)
        mdi.ListBox_SerCmd.Items.Clear()
        Passo("ImpostazioniAPW", 6)
        V.fg_req_APW_smtp_user = 2
        Passo("ImpostazioniAPW", 3)
        Assert.Equal({"<000>DGSMTPUSER;logger@lab", "<000>DGSMTPSERVER;127.0.0.1"}, Comandi())
    End Sub

    ' ---- Download setup (FormSetupScaricoDati, startSetup.txt) ----

    <Fact>
    Public Sub SetupScaricoDati_SalvaAvvioEMinimizzato_InStartSetup()
        Dim f As FormSetupScaricoDati = HD35AP_S.My.MyProject.Forms.FormSetupScaricoDati
        f.Show()
        Application.DoEvents()
        Assert.Contains("startWithProg=False", File.ReadAllText(cartella & "startSetup.txt"))
        Assert.False(f.button_1.Enabled)
        f.CheckBox2.Checked = True
        f.CheckBox3.Checked = True
        Assert.True(f.button_1.Enabled)
        f.button_1.PerformClick()
        Dim testo As String = File.ReadAllText(cartella & "startSetup.txt")
        Assert.Contains("startWithProg=True", testo)
        Assert.Contains("startMinimized=True", testo)
        Assert.True(V.startWithProg)
    End Sub

    ' ---- FTP fetch of logger files (FormFTP_setup, FormFTP_Server; .ci/ftp serves 127.0.0.1:2121) ----

    Private Function ImpostaFtp(server As String, porta As String) As FormFTP_setup
        ' The key of the saved passwords, as the program's start sets it.
        V.passPhrase = "PASSPHRASE_PLACEHOLDER" : V.saltValue = "SALT_PLACEHOLDER" : V.hashAlgorithm = "SHA1"
        V.passwordIterations = 2 : V.initVector = "@1B2c3D4e5F6g7H8" : V.keySize = 256
        Dim f As FormFTP_setup = HD35AP_S.My.MyProject.Forms.FormFTP_setup
        f.Show()
        Application.DoEvents()
        f.TextBox_Server.Text = server : f.TextBox_Port.Text = porta
        f.TextBox_User.Text = "hd35" : f.TextBox_Password.Text = "hd35" : f.TextBox_Directory.Text = "/"
        f.Button_Save.PerformClick()
        Return f
    End Function

    <Fact>
    Public Sub FtpSetup_PortaNonNumerica_ControlloDelForm()
        Dim f = ImpostaFtp("127.0.0.1", "ventuno")
        Assert.False(f.IsDisposed)
        Assert.Single(dialoghi.Testi)
        Assert.False(File.Exists(cartella & "FTP_CurrentSession.xml"))
    End Sub

    <Fact>
    Public Sub FtpServer_ElencaEScaricaIFileDelLogger()
        Dim f = ImpostaFtp("127.0.0.1", "2121")
        Assert.True(f.IsDisposed)
        Assert.Equal("hd35", V.Password_FTP_Text)
        Dim nome As String = "HD35_" & Guid.NewGuid().ToString("N").Substring(0, 8) & "_test.log"
        Dim invio = CType(System.Net.WebRequest.Create("ftp://127.0.0.1:2121/" & nome), System.Net.FtpWebRequest)
        invio.Method = System.Net.WebRequestMethods.Ftp.UploadFile
        invio.Credentials = New System.Net.NetworkCredential("hd35", "hd35")
        Dim dati() As Byte = Text.Encoding.ASCII.GetBytes("riga di prova")
        Using flusso = invio.GetRequestStream() : flusso.Write(dati, 0, dati.Length) : End Using
        invio.GetResponse().Close()
        Dim s As FormFTP_Server = HD35AP_S.My.MyProject.Forms.FormFTP_Server
        s.Show()
        Application.DoEvents()
        Assert.Contains(nome, s.ListBox1.Items.Cast(Of String))
        s.ListBox1.SelectedItem = nome
        s.Button_Scarica.PerformClick()
        Assert.Equal("riga di prova", File.ReadAllText(cartella & "FTP/" & nome))
    End Sub

    ' ---- Utilities of the main menus ----

    <Fact>
    Public Sub TipoConnessione_ClientTcp_SalvatoPerIlProssimoAvvio()
        V.TipoConnessione = "0" : V.TcpAddress = "" : V.TcpPort = "" : V.elencoTcpMultiAddress = ""
        Dim f As ConnectionType = HD35AP_S.My.MyProject.Forms.ConnectionType
        f.Show()
        Application.DoEvents()
        f.RadioButton2.Checked = True
        f.TextBox_Indirizzo.Text = "127.0.0.1"
        f.TextBox_Porta.Text = ""
        f.Button_Apply.PerformClick()
        Assert.Equal("0", V.TipoConnessione)
        Assert.Single(dialoghi.Testi)
        f.TextBox_Porta.Text = "5035"
        f.Button_Apply.PerformClick()
        Assert.Equal("2", V.TipoConnessione)
        Assert.Equal({"2", "127.0.0.1", "5035", ""}, File.ReadAllLines(cartella & "ConnectionType.txt"))
    End Sub

    <Fact>
    Public Sub CartellaDiLavoro_CreataEScelta()
        Dim nuova As String = cartella & "dati\"
        Dim f As FormCartellaDiLavoro = HD35AP_S.My.MyProject.Forms.FormCartellaDiLavoro
        f.Show()
        Application.DoEvents()
        f.TextBox1.Text = nuova.TrimEnd("\"c)
        f.Button_Apply.PerformClick()
        Assert.Equal(nuova, V.DirectoryDati)
        Assert.True(Directory.Exists(nuova))
        Assert.Equal(nuova, File.ReadAllText(cartella & "CartellaDiLavoro.txt"))
    End Sub

    <Fact>
    Public Sub Lingua_Italiano_SalvataETestiRicaricati()
        CaricaFinestraPrincipale()
        mdi.ItalianToolStripMenuItem.PerformClick()
        Assert.Equal("ITA", V.Language)
        Assert.Equal("ITA", File.ReadAllText(cartella & "Language.txt").Trim())
        Assert.Equal("Temperatura", V.strT)
        mdi.EnglishToolStripMenuItem.PerformClick()
        Assert.Equal("ENG", V.Language)
        Assert.Equal("Temperature", V.strT)
    End Sub

    <Fact>
    Public Sub ControlloAggiornamenti_SenzaRete_NessunPulsanteNeMessaggio()
        mdi.TStrip_SW_NewVersion.Visible = False
        mdi.CheckupdatesToolStripMenuItem.PerformClick()
        Assert.False(mdi.TStrip_SW_NewVersion.Visible)
        Assert.False(File.Exists(cartella & "HD35AP_S.txt"))
        Assert.Empty(dialoghi.Testi)
    End Sub

    <Fact>
    Public Sub GestioneStrumenti_ElencaGliAccessPointRegistrati_SoloQuelloCollegatoModificabile()
        V.Server_MySQL_Text = "127.0.0.1" : V.Port_MySQL_Text = "3306" : V.UserId_MySQL_Text = "root" : V.Password_MySQL_Text = "root"
        V.MySQL_Connection = Form_account_user.NuovaConnessione()
        V.fg_MySQL_Connect = True
        Try
            Dim f As FormInstrumentsManagement = HD35AP_S.My.MyProject.Forms.FormInstrumentsManagement
            Using c As New MySql.Data.MySqlClient.MySqlCommand("create database if not exists hd35ap_s", V.MySQL_Connection) : c.ExecuteNonQuery() : End Using
            f.Show() ' creates hd35ap_s.ap_cfr21
            f.Close()
            Using c As New MySql.Data.MySqlClient.MySqlCommand("replace into hd35ap_s.ap_cfr21 values (now(), 'HD35AP', 'A1B2C3D4', 'T0000001', ''), (now(), 'HD35AP', 'A1B2C3D5', 'T0000002', '')", V.MySQL_Connection) : c.ExecuteNonQuery() : End Using
            V.statoConnessione = 2 : V.Info_AP(0).InstrSN = "T0000002" : V.fg_resul_cfr = -1
            f = HD35AP_S.My.MyProject.Forms.FormInstrumentsManagement
            f.Show()
            Application.DoEvents()
            Dim righe = f.dataGridView1.Rows.Cast(Of DataGridViewRow).Where(Function(r) CStr(r.Cells("Col_Serial").Value).StartsWith("T000000")).ToList()
            Assert.Equal(2, righe.Count)
            Assert.False(righe.Single(Function(r) CStr(r.Cells("Col_Serial").Value) = "T0000002").ReadOnly)
            Assert.True(righe.Single(Function(r) CStr(r.Cells("Col_Serial").Value) = "T0000001").ReadOnly)
        Finally
            Using c As New MySql.Data.MySqlClient.MySqlCommand("delete from hd35ap_s.ap_cfr21 where serial like 'T000000%'", V.MySQL_Connection) : c.ExecuteNonQuery() : End Using
            V.statoConnessione = 0 : V.fg_MySQL_Connect = False
            V.MySQL_Connection.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Gruppi_ColonneEDispositiviScelti_ScrittiEApplicatiAllaGriglia()
        CaricaFinestraPrincipale()
        V.Info_AP(0).MacAddress = "1234"
        V.Info_NET(0, 1).Present = True : V.Info_NET(0, 1).InstrType = "ED" : V.Info_NET(0, 1).MacAddress = "00AA0001" : V.Info_NET(0, 1).GroupName = "LAB"
        V.Info_NET(0, 2).Present = True : V.Info_NET(0, 2).InstrType = "ED" : V.Info_NET(0, 2).MacAddress = "00AA0002" : V.Info_NET(0, 2).GroupName = "MAGAZZINO"
        File.WriteAllText(cartella & "SetupView1234.txt", "StringaTesto(1836)" & vbCrLf & "StringaTesto(1842)" & vbCrLf)
        Dim f As FormGruppi = HD35AP_S.My.MyProject.Forms.FormGruppi
        f.Show()
        Application.DoEvents()
        Assert.True(f.CheckedListBox_colonne.GetItemChecked(1))
        f.CheckedListBox_colonne.SetItemChecked(1, False)
        f.CheckedListBox_gruppi.SetItemChecked(f.CheckedListBox_gruppi.Items.IndexOf("MAGAZZINO"), False)
        f.Button_Apply.PerformClick()
        Assert.Equal({"StringaTesto(1836)"}, File.ReadAllLines(cartella & "SetupView1234.txt"))
        Assert.Equal({"LAB"}, File.ReadAllLines(cartella & "GroupsList1234.txt"))
        Assert.Equal({"ED_00AA0001", "ED_00AA0002"}, File.ReadAllLines(cartella & "DevicesList1234.txt"))
        Assert.True(mdi.dataGridView_Principale.Columns("AddrID").Visible)
        Assert.False(mdi.dataGridView_Principale.Columns("UserCode").Visible)
    End Sub

    <Fact>
    Public Sub ElencoMulticlient_MostraGliAccessPoint()
        V.elencoTcpMultiAddress = "127.0.0.1:5035#127.0.0.1:5036"
        Dim f As Form_multiclient_list = HD35AP_S.My.MyProject.Forms.Form_multiclient_list
        f.Show()
        Application.DoEvents()
        Assert.Equal({"127.0.0.1:5035", "127.0.0.1:5036"}, f.multiTcpAddress.Lines)
        f.Button_Abort.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub

    ' ---- End device (grid Setup column, FormImposta_ED) ----

    <Fact>
    Public Sub ImpostaED_CodiceEGruppo_ApplySpedisceEPoiRilegge()
        V.Info_NET(0, 7).Present = True : V.Info_NET(0, 7).InstrType = "ED" : V.Info_NET(0, 7).AddrID = "7" : V.Info_NET(0, 7).MacAddress = "00AA0007"
        V.Info_NET(0, 7).UserCode = "CELLA1" : V.Info_NET(0, 7).GroupName = "LAB"
        V.IndirizzoSetup = "007"
        File.WriteAllText(cartella & "GroupsList1234.txt", "LAB" & vbCrLf)
        Dim f As FormImposta_ED = HD35AP_S.My.MyProject.Forms.FormImposta_ED
        f.Show()
        Application.DoEvents()
        mdi.AggiornaImpostaED(7)
        Assert.Equal("CELLA1", f.TextBox2B_1.Text)
        f.TextBox2B_1.Text = "CELLA2"
        f.TextBox2B_2.Text = "FRIGO"
        Clicca(f.Button_Apply)
        Assert.Equal(0, V.SetED_state)
        V.fg_leggiInfoED = False
        mdi.ListBox_SerCmd.Items.Clear()
        Passo("ImpostazioniED", 3)
        Assert.Equal({"<007>D3;CELLA2"}, Comandi())
        V.fg_req_ED_user_code = 2
        Passo("ImpostazioniED", 2)
        Assert.Equal("<007>D6;FRIGO", Comandi()(1))
        V.fg_req_ED_group = 2
        ' The other steps have nothing to send; 20 and 30 (e-mail) are Timer1's own.
        For i As Integer = 1 To 200
            If V.SetED_state = -1 Then Exit For
            If V.SetED_state = 20 Then V.SetED_state = 21
            If V.SetED_state = 30 Then V.SetED_state = 31
            Passo("ImpostazioniED")
        Next
        Assert.Equal(-1, V.SetED_state)
        Assert.True(V.fg_leggiInfoED)
        Assert.Equal(2, Comandi().Length)
    End Sub

End Class
