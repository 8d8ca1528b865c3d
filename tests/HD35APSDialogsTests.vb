Imports System.IO
Imports System.Windows.Forms
Imports MySql.Data.MySqlClient
Imports HD35AP_S
Imports Xunit
Imports V = HD35RAP_S_EMAIL.Variabili

''' <summary>
''' The jobs of 003's smaller forms and dialogs, each through the form as the program opens it, against
''' the MariaDB on 127.0.0.1 (root/root) where a job stores data. Message boxes are answered by
''' Dialoghi, as in the other tests.
''' </summary>
Public Class HD35APSDialogsTests
    Implements IDisposable

    ''' <summary>
    ''' A new folder for each test, since xUnit builds a new instance per test, so files written
    ''' here, such as wait.txt or ConnectionType.txt, never reach another test.
    ''' </summary>
    Private ReadOnly cartella As String = Path.Combine(Path.GetTempPath(), "hd35dialogs_" & Guid.NewGuid().ToString("N")) & "/"
    Private ReadOnly dialoghi As New Dialoghi()

    Public Sub New()
        Directory.CreateDirectory(cartella)
        V.DirectoryIni = cartella
        V.DirectoryDati = cartella
        V.NOME_DELTALOG = "HD35AP-S"
        V.fg_CFR21_part11 = False
        V.fg_CFR21_IxteNix = False
        V.Server_MySQL_Text = "127.0.0.1" : V.Port_MySQL_Text = "3306" : V.UserId_MySQL_Text = "root" : V.Password_MySQL_Text = "root"
        ' The forms and Sql share this one connection through V.MySQL_Connection; Dispose closes
        ' it.
        V.MySQL_Connection = Form_account_user.NuovaConnessione()
        V.fg_MySQL_Connect = True
        ' The schema must exist before any test drops or creates its tables.
        Sql("create database if not exists hd35ap_s")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        dialoghi.Dispose()
        V.MySQL_Connection.Close()
    End Sub

    Private Shared Function Sql(testo As String) As Object
        Using c As New MySqlCommand(testo, V.MySQL_Connection)
            Return c.ExecuteScalar()
        End Using
    End Function

    ''' <summary>
    ''' The New constraint lets Apri build any form. DoEvents lets its Load and Shown run before the
    ''' test touches its controls.
    ''' </summary>
    Private Shared Function Apri(Of T As {Form, New})() As T
        Dim f As New T()
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>
    ''' DoEvents after the click runs what the click handler posted before the assertions.
    ''' </summary>
    Private Shared Sub Clic(b As Button)
        b.PerformClick()
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub Login_SenzaUtentiRegistrati_SoloIlProvvisorio()
        ' With the members table gone, no user is registered.
        Sql("drop table if exists hd35ap_s.members_rev1")
        Dim f = Apri(Of Form_account_user)()
        ' 1234 is expected to be refused, with the program marked to close. 9876 is then expected
        ' to open a provisional session with profile "2".
        f.TextBox_Login.Text = "primo" : f.TextBox_Password.Text = "1234" : Clic(f.Button_OK)
        Assert.True(V.fg_chiudi_programma)
        f.TextBox_Password.Text = "9876" : Clic(f.Button_OK)
        Assert.False(V.fg_chiudi_programma)
        Assert.True(V.fg_utente_provvisorio)
        Assert.Equal("2", V.Info_USER.profile)
        f.Close()
    End Sub

    <Fact>
    Public Sub ConnectionType_ElencoMulticlientSenzaPorta_Rifiutato()
        ' A known value, to show that the refused apply leaves it unchanged.
        V.TipoConnessione = "2"
        Dim f = Apri(Of ConnectionType)()
        ' A multiclient list with an address but no port: exactly one message is expected, and no
        ' ConnectionType.txt.
        f.RadioButton4.Checked = True : f.TextBox_Elenco.Text = "10.0.0.1"
        Clic(f.Button_Apply)
        Assert.Equal("2", V.TipoConnessione)
        Assert.Single(dialoghi.Testi)
        Assert.False(File.Exists(cartella & "ConnectionType.txt"))
        f.Close()
    End Sub

    <Fact>
    Public Sub ScreenSaverSetup_SalvaAttesa()
        Dim f = Apri(Of ScreenSaverSetup)()
        f.NumericUpDown1.Value = 120
        Clic(f.Button_Apply)
        Assert.Equal(120, V.ATTESA)
        ' The wait is stored as value;unit.
        Assert.Equal("120;sec", File.ReadAllText(cartella & "wait.txt").Trim)
    End Sub

    <Fact>
    Public Sub Frm_emailsender_SalvaERileggeLista()
        Sql("drop table if exists hd35ap_s.email_list")
        Dim f As New Frm_emailsender
        ' On the freshly dropped table the load still succeeds. After "reparto" is saved, loading
        ' "" empties the fields and loading "reparto" brings back To and Bcc.
        Assert.True(f.LoadEmailSettings(""))
        f.Show()
        f.ComboBox_Lista.Text = "reparto" : f.txtTo.Text = "a@x.example;b@x.example" : f.txtBcc.Text = "c@x.example"
        Clic(f.Button_Save)
        f.LoadEmailSettings("")
        Assert.Equal("", f.txtTo.Text)
        f.LoadEmailSettings("reparto")
        Assert.Equal("a@x.example;b@x.example", f.txtTo.Text)
        Assert.Equal("c@x.example", f.txtBcc.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub DocumentPdfSetup_PassaLeOpzioniAllExport()
        ' Exit must leave -1. OK must set 1 and copy the options into V, with the note's lines
        ' joined by "#": "riga1", CRLF, "riga2" gives "riga1#riga2".
        V.fg_stampa_report = -1
        Dim f = Apri(Of DocumentPdf_Setup)()
        f.CheckBox_titolo.Checked = True : f.TextBox_titolo.Text = "Relazione"
        f.CheckBox_testo_note.Checked = True : f.TextBox_testo_note.Text = "riga1" & vbCrLf & "riga2"
        Clic(f.Button_Exit)
        Assert.Equal(-1, V.fg_stampa_report)
        ' A new form with the same inputs, so only the button differs.
        f = Apri(Of DocumentPdf_Setup)()
        f.CheckBox_titolo.Checked = True : f.TextBox_titolo.Text = "Relazione"
        f.CheckBox_testo_note.Checked = True : f.TextBox_testo_note.Text = "riga1" & vbCrLf & "riga2"
        Clic(f.Button_OK)
        Assert.Equal(1, V.fg_stampa_report)
        Assert.True(V.fg_CheckBox_titolo)
        Assert.Equal("Relazione", V.TextBox_titolo)
        Assert.Equal("riga1#riga2", V.TextBox_testo_note)
    End Sub

    <Fact>
    Public Sub FormScaricoDatiAP_AccodaIlDumpTraLeDate()
        ' Clears the queue and both states, so the values asserted below come from the click.
        V.ListaDumpAP = New List(Of String) : V.SetAP_state = -1 : V.fg_dump_fromAP = -1
        Dim f = Apri(Of FormScaricoDati_AP)()
        f.DateTimePicker8B_1.Value = New Date(2024, 3, 15) : f.DateTimePicker8B_2.Value = New Date(2024, 3, 15, 8, 30, 0)
        f.DateTimePicker8B_3.Value = New Date(2024, 4, 1) : f.DateTimePicker8B_4.Value = New Date(2024, 4, 1, 23, 59, 59)
        Clic(f.Button8B_1)
        Assert.Equal(25, V.SetAP_state)
        Assert.Equal(0, V.fg_dump_fromAP)
        ' Each date picker joins its time picker as yyMMddHHmmss: 15 March 2024, 08:30:00 gives
        ' "240315083000".
        Assert.Equal("240315083000", V.dataInizioDumpAP)
        Assert.Equal("240401235959", V.dataFineDumpAP)
        ' The second button leaves SetAP_state at 25 too.
        Clic(f.Button8B_2)
        Assert.Equal(25, V.SetAP_state)
    End Sub

    <Fact>
    Public Sub FormNewCFR21_SoloOKRegistra()
        ' One Info_AP entry at index matr = 0, for the form to read.
        ReDim V.Info_AP(0) : V.matr = 0
        V.fg_resul_cfr = 1
        Dim f = Apri(Of FormNewCFR21)()
        ' Cancel must give -1, and OK must give 0.
        Clic(f.Button_Cancel)
        Assert.Equal(-1, V.fg_resul_cfr)
        f = Apri(Of FormNewCFR21)()
        Clic(f.Button_OK)
        Assert.Equal(0, V.fg_resul_cfr)
    End Sub

    <Fact>
    Public Sub FormViewPDF_FirmaSoloIlPassoDellUtente()
        Sql("drop table if exists hd35ap_s.documents")
        ' One document whose redactor is anna, verifier bob and approver carl, with no step
        ' signed.
        Sql("create table hd35ap_s.documents (id int, date_red datetime, fg_red int, login_red text, date_ver datetime, fg_ver int, login_ver text, date_app datetime, fg_app int, login_app text, status int, name text)")
        Sql("insert into hd35ap_s.documents values (1,null,0,'anna',null,0,'bob',null,0,'carl',0,'doc.pdf')")
        V.Info_USER.login = "bob"
        Dim f = Apri(Of FormViewPDF)()
        ' Bob, the verifier, signs before the redactor has, and the status stays 0.
        Clic(f.Button_Firma)
        Assert.Equal(0, CInt(Sql("select status from hd35ap_s.documents")))
        f.Close()
        V.Info_USER.login = "anna"
        f = Apri(Of FormViewPDF)()
        Clic(f.Button_Firma)
        Assert.Equal(1, CInt(Sql("select fg_red from hd35ap_s.documents")))
        Assert.Equal(1, CInt(Sql("select status from hd35ap_s.documents")))
        ' A second signature by the redactor leaves the status at 1.
        Clic(f.Button_Firma)
        Assert.Equal(1, CInt(Sql("select status from hd35ap_s.documents")))
        f.Close()
        ' The verifier answers "not verified" in FormVerificaReport: the approver can then sign nothing.
        Dim risposto As Boolean = False
        dialoghi.Altro = Sub(w)
                             ' Only the first FormVerificaReport is answered; risposto keeps later
                             ' ones from being touched.
                             If risposto OrElse TypeOf w IsNot FormVerificaReport Then Return
                             risposto = True
                             CType(w, FormVerificaReport).RadioButton2.Checked = True
                             ' clicked after the tick, which then answers the confirmation
                             w.BeginInvoke(New Action(AddressOf CType(w, FormVerificaReport).Button_OK.PerformClick))
                         End Sub
        ' Bob answers "not verified", which gives fg_ver 2 and status 2. Carl's click then leaves
        ' fg_app at 0.
        For Each utente As String In {"bob", "carl"}
            V.Info_USER.login = utente
            f = Apri(Of FormViewPDF)()
            Clic(f.Button_Firma)
            f.Close()
        Next
        Assert.Equal(2, CInt(Sql("select fg_ver from hd35ap_s.documents")))
        Assert.Equal(0, CInt(Sql("select fg_app from hd35ap_s.documents")))
        Assert.Equal(2, CInt(Sql("select status from hd35ap_s.documents")))
    End Sub

    <Fact>
    Public Sub FormFTPsetup_SalvaERilegge()
        ' The parameters the save and the load use to encrypt and decrypt the password.
        V.passPhrase = "frase" : V.saltValue = "sale" : V.hashAlgorithm = "SHA1" : V.passwordIterations = 2 : V.initVector = "@1B2c3D4e5F6g7H8" : V.keySize = 256
        Dim f = Apri(Of FormFTP_setup)()
        f.TextBox_Server.Text = "127.0.0.1" : f.TextBox_User.Text = "log" : f.TextBox_Password.Text = "segreta" : f.TextBox_Port.Text = "2121"
        Clic(f.Button_Save)
        ' Cleared, so the asserted values can only come from reading the saved file.
        V.Password_FTP_Text = "" : V.Port_FTP_Text = ""
        FormFTP_setup.CaricaImpostazioniFTP()
        Assert.Equal("segreta", V.Password_FTP_Text)
        Assert.Equal("2121", V.Port_FTP_Text)
        ' The password comes back on load but must not appear in the file as typed.
        Assert.DoesNotContain("segreta", File.ReadAllText(cartella & "FTP_CurrentSession.xml"))
    End Sub

End Class
