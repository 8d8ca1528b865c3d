Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports HD35AP_S
Imports Xunit
Imports V = HD35RAP_S_EMAIL.Variabili

''' <summary>
''' 003's utilities of the main menus and a rule of the device setup forms, on the default
''' instances the program uses (the setups themselves run end to end in HD35APSDeviceTests).
''' Message boxes are answered by Dialoghi.
''' </summary>
Public Class HD35APSSetupTests
    Implements IDisposable

    ''' <summary>
    ''' A new folder for each test instance; the trailing "/" lets paths be built by concatenation.
    ''' </summary>
    Private ReadOnly cartella As String = Path.Combine(Path.GetTempPath(), "hd35s_" & Guid.NewGuid().ToString("N")) & "/"
    Private ReadOnly dialoghi As New Dialoghi()
    ''' <summary>
    ''' The program's default main window, the same object that My.Forms hands to the program's own
    ''' forms.
    ''' </summary>
    Private ReadOnly mdi As MDIParent1 = HD35AP_S.My.MyProject.Forms.MDIParent1

    Public Sub New()
        Directory.CreateDirectory(cartella)
        ' Settings and data both point to the temporary folder, so every file the forms write
        ' lands there and is deleted in Dispose.
        V.DirectoryIni = cartella
        V.DirectoryDati = cartella
        V.NOME_DELTALOG = "HD35AP-S" : V.Language = "ENG"
        V.fg_CFR21_part11 = False
        V.fg_CFR21_IxteNix = False
        V.fg_MySQL_Connect = False
        ' Address prefix <000> and AP MAC 1234; the MAC is used in the names of the per-AP files
        ' such as SetupView1234.txt.
        V.matr = 0
        V.addr_AP = "<000>"
        V.Info_AP(0).InstrType = "AP" : V.Info_AP(0).MacAddress = "1234" : V.Info_AP(0).Environment = "2"
        ' No node is left present from an earlier test.
        For i As Integer = 0 To 255
            V.Info_NET(0, i).Present = False
        Next
        ' Clears the AP and repeater state and the command queue so no request from another test
        ' is still pending.
        mdi.Reset_AP() : mdi.Reset_RE()
        mdi.ListBox_SerCmd.Items.Clear()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        dialoghi.Dispose()
        ' ToList takes a copy because disposing forms changes OpenForms during the loop; the main
        ' window is left for Ritira, which hides it and releases the default instance.
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f IsNot mdi Then f.Dispose()
        Next
        FinestraPrincipale.Ritira()
        Directory.Delete(cartella, True)
    End Sub

    ''' <summary>The main window as the program loads it (its grid and texts).</summary>
    Private Sub CaricaFinestraPrincipale()
        ' The image and the View and ReqP files are what the load handler reads from the settings
        ' folder.
        Using b As New System.Drawing.Bitmap(1, 1) : b.Save(cartella & "white.png") : End Using
        File.WriteAllText(cartella & "View.txt", String.Join(vbCrLf, {"True", "True", "True", "True"}))
        File.WriteAllText(cartella & "ReqP.txt", "False")
        V.TipoConnessione = "2"
        ' The load handler is private, so it is invoked through reflection with the main window as
        ' sender.
        GetType(MDIParent1).GetMethod("MDIParent1_Load", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(mdi, {mdi, EventArgs.Empty})
        mdi.Timer1.Enabled = False ' the tests run without its loop
    End Sub

    ' ---- Repeater (grid Setup column, FormImposta_RE) ----

    <Fact>
    Public Sub ImpostaRE_RichiestaInCorso_IlFormAvvisaENonRiparte()
        V.Info_NET(0, 5).Present = True : V.Info_NET(0, 5).InstrType = "RE" : V.Info_NET(0, 5).AddrID = "5" : V.Info_NET(0, 5).MacAddress = "00AA0005"
        V.IndirizzoSetup = "005"
        Dim f As FormImposta_RE = HD35AP_S.My.MyProject.Forms.FormImposta_RE
        f.Show()
        Application.DoEvents()
        f.TextBox2B_1.Text = "RIP3"
        ' State 4 stands for a request already in progress.
        V.SetRE_state = 4
        f.Button_Apply.PerformClick()
        ' Apply leaves the state unchanged and only shows the wait message.
        Assert.Equal(4, V.SetRE_state)
        Assert.Equal({"Another operation is in progress, please wait"}, dialoghi.Testi.ToArray())
        ' Reset to -1 so the next test starts with no repeater request running.
        V.SetRE_state = -1
    End Sub

    ' ---- Download setup (FormSetupScaricoDati, startSetup.txt) ----

    <Fact>
    Public Sub SetupScaricoDati_SalvaAvvioEMinimizzato_InStartSetup()
        Dim f As FormSetupScaricoDati = HD35AP_S.My.MyProject.Forms.FormSetupScaricoDati
        f.Show()
        Application.DoEvents()
        ' Opening the window in the fresh folder writes startSetup.txt with startWithProg=False.
        Assert.Contains("startWithProg=False", File.ReadAllText(cartella & "startSetup.txt"))
        ' The save button is enabled only once a setting has changed.
        Assert.False(f.button_1.Enabled)
        f.CheckBox2.Checked = True
        f.CheckBox3.Checked = True
        Assert.True(f.button_1.Enabled)
        f.button_1.PerformClick()
        Dim testo As String = File.ReadAllText(cartella & "startSetup.txt")
        Assert.Contains("startWithProg=True", testo)
        Assert.Contains("startMinimized=True", testo)
        Assert.True(V.startWithProg)
        ' A line end after the last setting, as an editor leaves it, keeps the settings when the window opens again.
        File.AppendAllText(cartella & "startSetup.txt", vbCrLf)
        f.Close()
        ' The closed form is disposed, so My.Forms hands back a new instance that reads the file
        ' again.
        f = HD35AP_S.My.MyProject.Forms.FormSetupScaricoDati
        f.Show()
        Assert.True(f.CheckBox2.Checked)
    End Sub

    ' ---- FTP fetch of logger files (FormFTP_setup, FormFTP_Server; .ci/ftp serves 127.0.0.1:2121) ----

    Private Function ImpostaFtp(server As String, porta As String) As FormFTP_setup
        ' The key of the saved passwords, as the program's start sets it.
        V.passPhrase = "PASSPHRASE_PLACEHOLDER" : V.saltValue = "SALT_PLACEHOLDER" : V.hashAlgorithm = "SHA1"
        ' The saved FTP password is encrypted with these key parameters; the server test reads it
        ' back as "hd35".
        V.passwordIterations = 2 : V.initVector = "@1B2c3D4e5F6g7H8" : V.keySize = 256
        Dim f As FormFTP_setup = HD35AP_S.My.MyProject.Forms.FormFTP_setup
        f.Show()
        Application.DoEvents()
        f.TextBox_Server.Text = server : f.TextBox_Port.Text = porta
        f.TextBox_User.Text = "hd35" : f.TextBox_Password.Text = "hd35" : f.TextBox_Directory.Text = "/"
        ' On success Save closes the form; with a non-numeric port the form stays open and shows
        ' one message.
        f.Button_Save.PerformClick()
        Return f
    End Function

    <Fact>
    Public Sub FtpSetup_PortaNonNumerica_ControlloDelForm()
        Dim f = ImpostaFtp("127.0.0.1", "ventuno")
        Assert.False(f.IsDisposed)
        Assert.Single(dialoghi.Testi)
        ' A rejected port saves no session file.
        Assert.False(File.Exists(cartella & "FTP_CurrentSession.xml"))
    End Sub

    <Fact>
    Public Sub FtpServer_ElencaEScaricaIFileDelLogger()
        Dim f = ImpostaFtp("127.0.0.1", "2121")
        Assert.True(f.IsDisposed)
        Assert.Equal("hd35", V.Password_FTP_Text)
        Dim nome As String = "HD35_" & Guid.NewGuid().ToString("N").Substring(0, 8) & "_test.log"
        ' A uniquely named file is uploaded straight to the FTP server on port 2121, so the server
        ' window must list it.
        Dim invio = CType(System.Net.WebRequest.Create("ftp://127.0.0.1:2121/" & nome), System.Net.FtpWebRequest)
        invio.Method = System.Net.WebRequestMethods.Ftp.UploadFile
        invio.Credentials = New System.Net.NetworkCredential("hd35", "hd35")
        Dim dati() As Byte = Text.Encoding.ASCII.GetBytes("riga di prova")
        Using flusso = invio.GetRequestStream() : flusso.Write(dati, 0, dati.Length) : End Using
        invio.GetResponse().Close()
        ' The server window lists the remote files when shown; the download writes into the FTP
        ' subfolder of the data folder.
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
        ' Every connection value is cleared so that the saved file can hold only what the form
        ' writes.
        V.TipoConnessione = "0" : V.TcpAddress = "" : V.TcpPort = "" : V.elencoTcpMultiAddress = ""
        Dim f As ConnectionType = HD35AP_S.My.MyProject.Forms.ConnectionType
        f.Show()
        Application.DoEvents()
        f.RadioButton2.Checked = True
        f.TextBox_Indirizzo.Text = "127.0.0.1"
        ' With an empty port Apply is refused: the type stays 0 and one message is shown.
        f.TextBox_Porta.Text = ""
        f.Button_Apply.PerformClick()
        Assert.Equal("0", V.TipoConnessione)
        Assert.Single(dialoghi.Testi)
        f.TextBox_Porta.Text = "5035"
        f.Button_Apply.PerformClick()
        Assert.Equal("2", V.TipoConnessione)
        ' The saved file holds four lines: type, address, port and an empty multi-address list.
        Assert.Equal({"2", "127.0.0.1", "5035", ""}, File.ReadAllLines(cartella & "ConnectionType.txt"))
    End Sub

    <Fact>
    Public Sub CartellaDiLavoro_CreataEScelta()
        Dim nuova As String = cartella & "dati\"
        Dim f As FormCartellaDiLavoro = HD35AP_S.My.MyProject.Forms.FormCartellaDiLavoro
        f.Show()
        Application.DoEvents()
        ' The folder is typed without its trailing backslash; the stored DirectoryDati and
        ' CartellaDiLavoro.txt both end with one.
        f.TextBox1.Text = nuova.TrimEnd("\"c)
        f.Button_Apply.PerformClick()
        Assert.Equal(nuova, V.DirectoryDati)
        Assert.True(Directory.Exists(nuova))
        Assert.Equal(nuova, File.ReadAllText(cartella & "CartellaDiLavoro.txt"))
    End Sub

    <Fact>
    Public Sub Lingua_Italiano_SalvataETestiRicaricati()
        CaricaFinestraPrincipale()
        ' The menu saves the language to Language.txt and reloads the program's texts, so strT
        ' changes with it.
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
        ' Hidden first, so the assertion shows that the check did not make the new-version button
        ' visible.
        mdi.TStrip_SW_NewVersion.Visible = False
        mdi.CheckupdatesToolStripMenuItem.PerformClick()
        Assert.False(mdi.TStrip_SW_NewVersion.Visible)
        Assert.False(File.Exists(cartella & "HD35AP_S.txt"))
        Assert.Empty(dialoghi.Testi)
    End Sub

    <Fact>
    Public Sub GestioneStrumenti_ElencaGliAccessPointRegistrati_SoloQuelloCollegatoModificabile()
        V.Server_MySQL_Text = "127.0.0.1" : V.Port_MySQL_Text = "3306" : V.UserId_MySQL_Text = "root" : V.Password_MySQL_Text = "root"
        ' The connection is built by the account form from the server, port, user and password set
        ' above.
        V.MySQL_Connection = Form_account_user.NuovaConnessione()
        V.fg_MySQL_Connect = True
        Try
            Dim f As FormInstrumentsManagement = HD35AP_S.My.MyProject.Forms.FormInstrumentsManagement
            Using c As New MySql.Data.MySqlClient.MySqlCommand("create database if not exists hd35ap_s", V.MySQL_Connection) : c.ExecuteNonQuery() : End Using
            f.Show() ' creates hd35ap_s.ap_cfr21
            f.Close()
            ' Two AP rows with serials T0000001 and T0000002.
            Using c As New MySql.Data.MySqlClient.MySqlCommand("replace into hd35ap_s.ap_cfr21 values (now(), 'HD35AP', 'A1B2C3D4', 'T0000001', ''), (now(), 'HD35AP', 'A1B2C3D5', 'T0000002', '')", V.MySQL_Connection) : c.ExecuteNonQuery() : End Using
            ' Marks the program as connected to the AP with serial T0000002, so only that row
            ' should be editable.
            V.statoConnessione = 2 : V.Info_AP(0).InstrSN = "T0000002" : V.fg_resul_cfr = -1
            f = HD35AP_S.My.MyProject.Forms.FormInstrumentsManagement
            f.Show()
            Application.DoEvents()
            ' Only the test's own serials are checked, since the table may hold other rows.
            Dim righe = f.dataGridView1.Rows.Cast(Of DataGridViewRow).Where(Function(r) CStr(r.Cells("Col_Serial").Value).StartsWith("T000000")).ToList()
            Assert.Equal(2, righe.Count)
            Assert.False(righe.Single(Function(r) CStr(r.Cells("Col_Serial").Value) = "T0000002").ReadOnly)
            Assert.True(righe.Single(Function(r) CStr(r.Cells("Col_Serial").Value) = "T0000001").ReadOnly)
        Finally
            ' The test rows are removed and the connection closed even when an assertion fails.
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
        ' Two visible-column entries; the form shows the second one checked at index 1, and
        ' unchecking it leaves only the first line in the file.
        File.WriteAllText(cartella & "SetupView1234.txt", "StringaTesto(1836)" & vbCrLf & "StringaTesto(1842)" & vbCrLf)
        Dim f As FormGruppi = HD35AP_S.My.MyProject.Forms.FormGruppi
        f.Show()
        Application.DoEvents()
        Assert.True(f.CheckedListBox_colonne.GetItemChecked(1))
        f.CheckedListBox_colonne.SetItemChecked(1, False)
        ' Unchecking a group leaves only LAB in the groups file, while the devices file still
        ' lists both ED nodes.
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
        ' The addresses are separated by '#'; the form shows one per line.
        V.elencoTcpMultiAddress = "127.0.0.1:5035#127.0.0.1:5036"
        Dim f As Form_multiclient_list = HD35AP_S.My.MyProject.Forms.Form_multiclient_list
        f.Show()
        Application.DoEvents()
        Assert.Equal({"127.0.0.1:5035", "127.0.0.1:5036"}, f.multiTcpAddress.Lines)
        ' Abort closes and disposes the window.
        f.Button_Abort.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub

End Class
