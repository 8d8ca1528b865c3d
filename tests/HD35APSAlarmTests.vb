Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports MySql.Data.MySqlClient
Imports HD35AP_S
Imports Xunit
Imports V = HD35RAP_S_EMAIL.Variabili

''' <summary>
''' 003's alarm and e-mail jobs beside the alarm list's own (HD35APSDeviceTests): the alarm rows read
''' through MDIParent1's own receive path into hd35ap_s.alarm_list, the bell, the templates, the
''' e-mail lists and the SMTP form against the server .ci/smtp starts on
''' 127.0.0.1:2525 (its Maildir /tmp/hd35ap_smtp). Message boxes are answered by Dialoghi.
''' </summary>
Public Class HD35APSAlarmTests
    Implements IDisposable

    ''' <summary>
    ''' Folder where the SMTP server leaves each received message as one file; the e-mail tests
    ''' count its files before and after a send to tell whether a message was delivered.
    ''' </summary>
    Private Const Maildir As String = "/tmp/hd35ap_smtp/new"
    ''' <summary>
    ''' Each test gets its own empty folder, because xunit builds a new instance of the class for
    ''' every test. The GUID in "N" form has no hyphens, and the trailing "/" is kept because the
    ''' program's folder globals are followed directly by file names.
    ''' </summary>
    Private ReadOnly cartella As String = Path.Combine(Path.GetTempPath(), "hd35al_" & Guid.NewGuid().ToString("N")) & "/"
    Private ReadOnly dialoghi As New Dialoghi()
    ''' <summary>
    ''' The program's one main window, shared by every test; Dispose closes every other open form
    ''' but leaves this one open.
    ''' </summary>
    Private ReadOnly mdi As MDIParent1 = HD35AP_S.My.MyProject.Forms.MDIParent1
    ''' <summary>
    ''' Saved so Dispose can restore the global flag that the template test changes.
    ''' </summary>
    Private ReadOnly provvisorio As Boolean = V.fg_utente_provvisorio

    ''' <summary>
    ''' The program's globals are pointed at the test folder, with the CFR21 and e-mail modes off.
    ''' The connection must be open before Sql and Passo run, since both use V.MySQL_Connection.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(cartella)
        V.DirectoryIni = cartella
        V.DirectoryDati = cartella
        V.NOME_DELTALOG = "HD35AP-S" : V.NOME_EVTAVIA = "HD35AP-S"
        V.fg_CFR21_part11 = False
        V.fg_CFR21_IxteNix = False
        V.fg_Email_send = False
        V.matr = 0
        V.Server_MySQL_Text = "127.0.0.1" : V.Port_MySQL_Text = "3306" : V.UserId_MySQL_Text = "root" : V.Password_MySQL_Text = "root"
        V.MySQL_Connection = Form_account_user.NuovaConnessione()
        V.fg_MySQL_Connect = True
        ' The table is dropped and then rebuilt by the program's own CreoTabella_Alarm_list, so
        ' each test starts with no alarms and with the columns the program expects.
        Sql("drop table if exists hd35ap_s.alarm_list")
        Passo("CreoTabella_Alarm_list")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        dialoghi.Dispose()
        ' ToList takes a snapshot first, because disposing a form removes it from
        ' Application.OpenForms while that collection is being walked.
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f IsNot mdi Then f.Dispose()
        Next
        ' Each test opens its own connection in New, so it is closed here.
        V.MySQL_Connection.Close()
        ' Flags that a test may have changed are reset, so that the next test starts from the same
        ' state.
        V.fg_CFR21_IxteNix = False : V.fg_Email_send = False : V.fg_utente_provvisorio = provvisorio
        Directory.Delete(cartella, True)
    End Sub

    ''' <summary>
    ''' ExecuteScalar gives the first column of the first row. Commands with no result set, such as
    ''' drop or update, run only for their effect.
    ''' </summary>
    Private Shared Function Sql(testo As String) As Object
        Using c As New MySqlCommand(testo, V.MySQL_Connection)
            Return c.ExecuteScalar()
        End Using
    End Function

    ''' <summary>Runs a private step of MDIParent1, as its timers do.</summary>
    Private Sub Passo(nome As String, ParamArray argomenti() As Object)
        ' Reflection reaches the private routines that the window's timers call. A wrong name
        ' makes GetMethod return Nothing, and an exception thrown inside the routine arrives
        ' wrapped in TargetInvocationException. With no arguments, the ParamArray is an empty
        ' array, which Invoke accepts for a routine with no parameters.
        GetType(MDIParent1).GetMethod(nome, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(mdi, argomenti)
    End Sub

    ''' <summary>A reply of the access point, through the receive path (ElaboraDato, ParseData).</summary>
    Private Sub Ricevi(risposta As String)
        ' The reply is placed in the receive box as though the serial line had delivered it, then
        ' ElaboraDato parses it exactly as it would parse real traffic.
        mdi.m_hexEditReceive.Text = risposta
        Passo("ElaboraDato")
    End Sub

    ''' <summary>What the user does in the next modal window of type T (azione closes it), through Dialoghi.</summary>
    Private Sub NelDialogo(Of T As Form)(azione As Action(Of T))
        ' Every form that Dialoghi meets is passed to this callback, which acts only on a form of
        ' type T. Each call sets Altro again, so the latest NelDialogo decides what happens in the
        ' next dialog.
        dialoghi.Altro = Sub(f)
                             If TypeOf f Is T Then azione(CType(f, T))
                         End Sub
    End Sub

    ''' <summary>
    ''' The device is built from a text description, one line per unit separated by vbLf. Its
    ''' Rispondi produces the reply to a command, and Ricevi then feeds that reply to the program.
    ''' </summary>
    Private Shared Function Stand_in() As HD35APDevice.ApDevice
        Return HD35APDevice.ApDevice.Carica("ap=A1B2C3D4;HD35AP;12345678;2.10;2020/01/15;AP_LAB;LAB;0;" & vbLf &
            "ed=1;ED;HD35EDW1NTV;20000001;00AA0001;1.50;2019/06/01;LAB;FRIDGE;60;0/0/1/4.5/1.5/5.5" & vbLf & "history=2")
    End Function

    <Fact>
    Public Sub Email_ArrivaAlServerSMTP_ConDestinatariETesto()
        ' Before the first delivery the folder may not exist yet, so the count starts at 0.
        Dim prima As Integer = If(Directory.Exists(Maildir), Directory.GetFiles(Maildir).Length, 0)
        Dim f As New FormSendMail
        f.Show()
        f.TB_NomeHost.Text = "127.0.0.1" : f.NM_Port.Value = 2525
        f.TB_EmailMittente.Text = "hd35@lab.example" : f.TB_EmailDestinatario.Text = "tecnico@lab.example"
        f.TB_OggettoEmail.Text = "Allarme FRIDGE" : f.TB_CorpoEmail.Text = "Canale 1 sopra soglia"
        f.Button1.PerformClick()
        Application.DoEvents()
        ' Exactly one message box appears, with the success text, so the send raised no error.
        Assert.Equal({"Email inviata"}, dialoghi.Testi.ToArray())
        ' The file written last is taken as the message just sent.
        Dim posta As String = File.ReadAllText(Directory.GetFiles(Maildir).OrderBy(Function(x) File.GetLastWriteTime(x)).Last())
        Assert.Equal(prima + 1, Directory.GetFiles(Maildir).Length)
        ' The recipients header lists the typed address first, followed by the two further
        ' recipients that the send path adds on its own.
        Assert.Contains("X-RcptTo: tecnico@lab.example, mario.rossi@mail.example, assistenza@company.example", posta)
        Assert.Contains("Subject: Allarme FRIDGE", posta)
        Assert.Contains("Canale 1 sopra soglia", posta)
        Assert.Contains("filename=ciao.txt", posta)
    End Sub

    ''' <summary>
    ''' In IxteNix mode, adding a template asks for the user's password, so a non-provisional user
    ''' with a known password is set up first.
    ''' </summary>
    <Fact>
    Public Sub Template_SalvatoConPasswordERiletto()
        V.fg_CFR21_IxteNix = True
        V.fg_utente_provvisorio = False
        V.Info_USER.login = "tecnico"
        ' The password is stored in the form that Cripta_password produces, which is what the
        ' password dialog checks the typed text against.
        V.Info_USER.password = FormUserPassw_ScreenSaver.Cripta_password("segreta")
        Sql("drop table if exists hd35ap_s.alarm_template")
        ' An alarm has to arrive first, otherwise the bell stays disabled and the alarm list
        ' cannot be opened.
        Ricevi(Stand_in().Rispondi("<000>RA;0"))
        mdi.Strip_Alarm.PerformClick()
        Dim lista As FormVisualizza_Alarm_List = HD35AP_S.My.MyProject.Forms.FormVisualizza_Alarm_List
        Application.DoEvents()
        Assert.True(lista.Button_Template.Visible)
        Dim righe() As String = Nothing
        NelDialogo(Of Form_Alarm_Template)(Sub(t)
                                               ' The callback can run more than once for the same
                                               ' template window. It acts only while the
                                               ' new-template box is still empty, so the template
                                               ' is added a single time.
                                               If t.Tb_NewTemplate.Text <> "" Then Exit Sub
                                               t.Tb_NewTemplate.Text = "Porta del frigo aperta"
                                               ' the password dialog it opens is then answered from its own loop
                                               t.BeginInvoke(Sub()
                                                                 NelDialogo(Of FormUserPassw_ScreenSaver)(Sub(p)
                                                                                                              p.TextBox1B_4.Text = "tecnico" : p.TextBox1.Text = "segreta"
                                                                                                              p.Button_OK.PerformClick()
                                                                                                          End Sub)
                                                                 t.Bt_ADD.PerformClick()
                                                                 ' The list box is read before Bt_Exit closes the
                                                                 ' window.
                                                                 righe = t.Lb_AllTemplate.Items.Cast(Of Object).Select(Function(x) x.ToString).ToArray()
                                                                 t.Bt_Exit.PerformClick()
                                                             End Sub)
                                           End Sub)
        ' The click returns only after Bt_Exit has closed the modal template window, so righe is
        ' filled by the time it is asserted.
        lista.Button_Template.PerformClick()
        Assert.Equal({"Porta del frigo aperta"}, righe)
        Assert.Equal("Porta del frigo aperta", Sql("select template from hd35ap_s.alarm_template"))
        ' No message box appeared, which means the password was accepted.
        Assert.Empty(dialoghi.Testi)
    End Sub

    <Fact>
    Public Sub Email_IndirizzoErrato_GestitoDalModulo()
        ' No Exists check is made here. Ordine sorts the tests by name, so
        ' Email_ArrivaAlServerSMTP runs first and has already created the folder.
        Dim prima As Integer = Directory.GetFiles(Maildir).Length
        Dim f As New FormSendMail
        f.Show()
        f.TB_NomeHost.Text = "127.0.0.1" : f.NM_Port.Value = 2525
        f.TB_EmailMittente.Text = "hd35@lab.example" : f.TB_EmailDestinatario.Text = "tecnico chez lab"
        f.Button1.PerformClick()
        Application.DoEvents()
        Assert.Single(dialoghi.Testi)
        ' An address that cannot be parsed raises FormatException. The form shows the exception's
        ' text, which begins with its type name, and no file reaches the folder.
        Assert.StartsWith("System.FormatException", dialoghi.Testi(0))
        Assert.Equal(prima, Directory.GetFiles(Maildir).Length)
    End Sub

    ''' <summary>The e-mail list: the To, Cc and Bcc buttons edit their own field through Form_AddName_email, joined with ";".</summary>
    <Fact>
    Public Sub ListaEmail_IndirizziPerCampo_Salvati()
        Sql("drop table if exists hd35ap_s.email_list")
        Dim f As Frm_emailsender = HD35AP_S.My.MyProject.Forms.Frm_emailsender
        ' An empty name loads no saved list, and the call still reports success.
        Assert.True(f.LoadEmailSettings(""))
        f.Show()
        f.ComboBox_Lista.Text = "Laboratorio"
        ' Each entry pairs a field's button with the addresses to add. The leading space in the
        ' second address and the blank entry added after the list check that the form trims
        ' addresses and skips empty ones.
        For Each campo In {New With {.Bottone = f.Button_To, .Indirizzi = {"a@lab.example", " b@lab.example"}}, New With {.Bottone = f.Button_Bcc, .Indirizzi = {"c@lab.example"}}}
            Dim indirizzi() As String = campo.Indirizzi
            NelDialogo(Of Form_AddName_email)(Sub(a)
                                                  For Each i As String In indirizzi
                                                      a.Tb_CurrentName.Text = i : a.Bt_ADD.PerformClick()
                                                  Next
                                                  a.Tb_CurrentName.Text = "  " : a.Bt_ADD.PerformClick()
                                                  a.Bt_Exit.PerformClick()
                                              End Sub)
            campo.Bottone.PerformClick()
        Next
        Assert.Equal("a@lab.example;b@lab.example", f.txtTo.Text)
        ' Cc is never clicked, so its field stays empty.
        Assert.Equal("", f.txtCc.Text)
        Assert.Equal("c@lab.example", f.txtBcc.Text)
        f.Button_Save.PerformClick()
        ' The list is stored under its name in the filename column. The query joins To and Bcc
        ' with "|" so that both can be compared in one value.
        Assert.Equal("a@lab.example;b@lab.example|c@lab.example", Sql("select concat(mailto,'|',mailbcc) from hd35ap_s.email_list where filename='Laboratorio'"))
    End Sub

    ''' <summary>The bell: grey and disabled with no alarm, the "active" tooltip while one is not verified, plain once all are.</summary>
    <Fact>
    Public Sub Campanella_SegueLoStatoDegliAllarmi()
        ' With an empty alarm table the bell is disabled.
        Passo("AggiornaListaAllarmi")
        Assert.False(mdi.Strip_Alarm.Enabled)
        Ricevi(Stand_in().Rispondi("<000>RA;0"))
        ' The tick handler is called the way its timer calls it, with no sender.
        Passo("Timer4_Tick", Nothing, EventArgs.Empty)
        Assert.True(mdi.Strip_Alarm.Enabled)
        Assert.Equal(HD35RAP_S_EMAIL.Dizionario.StringaTesto(1942), mdi.Strip_Alarm.ToolTipText)
        Sql("update hd35ap_s.alarm_list set al_status='0'")
        Passo("Timer4_Tick", Nothing, EventArgs.Empty)
        ' Clearing the status in the database alone leaves the tooltip unchanged; the tick
        ' re-reads the alarms only after fg_arrivati_nuovi_allarmi is set.
        Assert.Equal(HD35RAP_S_EMAIL.Dizionario.StringaTesto(1942), mdi.Strip_Alarm.ToolTipText)
        V.fg_arrivati_nuovi_allarmi = True
        Passo("Timer4_Tick", Nothing, EventArgs.Empty)
        Assert.True(mdi.Strip_Alarm.Enabled)
        Assert.Equal(HD35RAP_S_EMAIL.Dizionario.StringaTesto(1943), mdi.Strip_Alarm.ToolTipText)
    End Sub

    ''' <summary>
    ''' An alarm row: a repeat of the same alarm updates it, bit 3 of its flags asks for the e-mail
    ''' (email_al_status "0"), the pop-up waits ("0") only in the e-mail or IxteNix mode, and a
    ''' line too short for one alarm is skipped.
    ''' </summary>
    <Fact>
    Public Sub RigaAllarme_StatoEmailEPopup()
        ' A template for one alarm, made of an "am" line and an "ai" line, each ending in vbCr.
        ' {0} is the last digit of the seconds, {1} the raw value and {2} the flags.
        Dim riga As String = "<001>;2026-01-01 10:00:0{0};00AA0009;am;0;2;0;{1};0;1" & vbCr & "<001>;2026-01-01 10:00:0{0};00AA0009;ai;20000009;ED;M;G;U;1.0;2019;0;{2};" & vbCr
        ' The same alarm arrives twice with value 61 and flags 8. The repeat updates the existing
        ' row, the value is stored as 6.1, and flag bit 3 (8 = 2^3) gives email_al_status "0".
        Ricevi(String.Format(riga, 1, 61, 8) & String.Format(riga, 1, 61, 8) & "<000>RA;2")
        V.fg_Email_send = True
        ' With flags 0 no e-mail is asked for, so email_al_status is "-1". Since e-mail mode is
        ' now on, the pop-up waits with "0".
        Ricevi(String.Format(riga, 2, 60, 0) & "<000>RA;1")
        ' The line that ends right after "am" is too short to be an alarm and is skipped, while
        ' the third alarm before it is still stored, which gives three rows.
        Ricevi(String.Format(riga, 3, 60, 0) & "<001>;x;00AA0009;am" & vbCr & "<000>RA;2")
        Using da As New MySqlDataAdapter("select date_time, meas_val, alarm_event, email_al_status, fg_status_popup from hd35ap_s.alarm_list order by date_time", V.MySQL_Connection)
            Dim t As New DataTable
            da.Fill(t)
            Assert.Equal(3, t.Rows.Count)
            ' Row 0 arrived with e-mail mode off and IxteNix off, so its pop-up flag is "-1".
            Assert.Equal({"6.1", "0", "-1"}, {t.Rows(0)(1).ToString.Substring(0, 3), t.Rows(0)(3), t.Rows(0)(4)})
            Assert.Equal(HD35RAP_S_EMAIL.Dizionario.StringaTesto(4009), t.Rows(0)(2))
            Assert.Equal({"-1", "0"}, {t.Rows(1)(3), t.Rows(1)(4)})
        End Using
    End Sub

    ''' <summary>The e-mail service (e-mail mode): this PC takes over as the one sender from another, then switches sending off.</summary>
    <Fact>
    Public Sub ServizioEmail_QuestoPCDiventaMittente()
        V.fg_Email_send = True
        ' The machine's own name makes Bt_Change write this PC into the table.
        V.NomeDelMioPC = Environment.MachineName
        Sql("drop table if exists hd35ap_s.emailmaster")
        Dim f As Form_SoftwareEmail = HD35AP_S.My.MyProject.Forms.Form_SoftwareEmail
        f.CreoDataBase_Master_EmailSender()
        ' Another PC is registered as the sender with the service on, before the form opens and
        ' reads it.
        f.SalvoDataBase_Master_EmailSender("ALTRO-PC", "1", False)
        f.Show()
        Application.DoEvents()
        Assert.Equal("ALTRO-PC", f.Label2.Text)
        f.Bt_Change.PerformClick()
        Assert.Equal(V.NomeDelMioPC, f.Label2.Text)
        Assert.True(f.CheckBox1.Checked)
        f.CheckBox1.Checked = False
        ' Applying with the box unchecked switches sending off and disables Apply until something
        ' changes.
        f.Bt_Apply.PerformClick()
        Assert.False(f.Bt_Apply.Enabled)
        Assert.False(f.CheckBox1.Checked)
        ' count(*) = 1 shows that the row was replaced rather than a second one added.
        Assert.Equal(V.NomeDelMioPC & "|0|1", Sql("select concat(pcmaster,'|',service,'|',count(*)) from hd35ap_s.emailmaster"))
        ' Two message boxes are shown during Change and Apply.
        Assert.Equal(2, dialoghi.Testi.Count)
    End Sub

End Class
