Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Windows.Forms
Imports MySql.Data.MySqlClient
Imports HD35AP_S
Imports Xunit
Imports V = HD35RAP_S_EMAIL.Variabili
Imports U = HD35RAP_S_EMAIL.Utility

''' <summary>
''' 003's users, login, audit trail and access checks, through the forms as the program opens them
''' (their default instances, shown modally) against the MariaDB on 127.0.0.1 (root/root). Message
''' boxes are answered by Dialoghi, as in the other tests; a modal form is answered by Rispondi,
''' which waits for it to be shown and then types and clicks as a user does. The 21 CFR Part 11
''' jobs start behind the licence check: the test sets the state the check would have set.
''' </summary>
Public Class HD35APSUsersTests
    Implements IDisposable

    ''' <summary>
    ''' A fresh folder for each test instance, which xUnit creates per test, so files such as
    ''' password.txt or cfr21.txt never carry over between tests. The trailing "/" lets the tests
    ''' append file names directly, as in cartella &amp; "password.txt".
    ''' </summary>
    Private ReadOnly cartella As String = Path.Combine(Path.GetTempPath(), "hd35u_" & Guid.NewGuid().ToString("N")) & "/"
    ''' <summary>
    ''' Answers every message box raised while the test runs and collects their texts in Testi,
    ''' which the tests compare against Dizionario strings. It is disposed in Dispose.
    ''' </summary>
    Private ReadOnly dialoghi As New Dialoghi()
    ''' <summary>
    ''' The program's default MDIParent1 instance, read when the test instance is built; Passo and
    ''' Clicca act on this object.
    ''' </summary>
    Private ReadOnly mdi As MDIParent1 = HD35AP_S.My.MyProject.Forms.MDIParent1
    Private ReadOnly forms As Object = HD35AP_S.My.MyProject.Forms

    ''' <summary>
    ''' Each test starts in plain mode with every mode flag off, its ini and data folders in the
    ''' temp folder, and an open connection to the local database. The logged-in user has profile
    ''' "2" and the password "segreta" encrypted as the program stores it. The users table is
    ''' dropped and rebuilt empty before every test.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(cartella)
        V.DirectoryIni = cartella
        V.DirectoryDati = cartella
        V.NOME_DELTALOG = "HD35AP-S"
        V.fg_CFR21_part11 = False : V.fg_CFR21_IxteNix = False : V.fg_CFR21_BurgerKing = False : V.demo_program = False
        V.fg_utente_provvisorio = False : V.fg_req_password_start_program = False
        V.Server_MySQL_Text = "127.0.0.1" : V.Port_MySQL_Text = "3306" : V.UserId_MySQL_Text = "root" : V.Password_MySQL_Text = "root"
        ' The connection must be open before Sql runs below; the program's own code also uses it
        ' through V.
        V.MySQL_Connection = Form_account_user.NuovaConnessione()
        V.fg_MySQL_Connect = True
        V.matr = 0
        ' The password is stored through Cripta_password, so Form_Req_Password accepts the plain
        ' "segreta" for this user (ReqPassword_UtentePart11ECodici expects 0 for it).
        V.Info_USER = New V.InfoUser With {.login = "anna", .profile = "2", .password = Form_Req_Password.Cripta_password("segreta")}
        Sql("create database if not exists hd35ap_s")
        ' Dropped first so that CreoDataBase_InfoUSER_MySQL recreates the table with no rows. The
        ' login tests depend on starting from an empty users table.
        Sql("drop table if exists hd35ap_s.members_rev1")
        Passo("CreoDataBase_InfoUSER_MySQL")
    End Sub

    ''' <summary>
    ''' V is shared by every test, so teardown undoes what a test may have left behind. The main
    ''' window is withdrawn. Pending Rispondi timers are disposed, so none can answer a form in the
    ''' next test. The shared connection is closed and the mode flags are switched off again.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        FinestraPrincipale.Ritira()
        dialoghi.Dispose()
        ' Covers timers whose form never appeared, which would otherwise keep ticking. It also
        ' covers those that already fired and disposed themselves.
        inAttesa.ForEach(Sub(t) t.Dispose())
        inAttesa.Clear()
        V.MySQL_Connection.Close()
        V.fg_CFR21_part11 = False : V.fg_CFR21_IxteNix = False : V.fg_CFR21_BurgerKing = False : V.demo_program = False
    End Sub

    ''' <summary>
    ''' ExecuteScalar returns the first column of the first row, or Nothing for statements that
    ''' return no rows, such as drop or update. Callers convert the result with CLng, CInt or CStr,
    ''' and V.MySQL_Connection must be open.
    ''' </summary>
    Private Shared Function Sql(testo As String) As Object
        Using c As New MySqlCommand(testo, V.MySQL_Connection)
            Return c.ExecuteScalar()
        End Using
    End Function

    ''' <summary>Runs a private step of MDIParent1, as the program does.</summary>
    Private Function Passo(nome As String, ParamArray argomenti() As Object) As Object
        ' The step is found by name among MDIParent1's private instance methods and run on the
        ' default instance. A misspelt name makes GetMethod return Nothing, so Invoke fails. An
        ' exception thrown inside the step arrives wrapped in a TargetInvocationException.
        Return GetType(MDIParent1).GetMethod(nome, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(mdi, argomenti)
    End Function

    ''' <summary>Clicks a menu item or a control as the user does (its OnClick).</summary>
    Private Shared Sub Clicca(c As Object)
        ' Calling the protected OnClick raises Click directly. This skips the Enabled and
        ' Available check that ToolStripItem.PerformClick makes, so menu items run their handlers
        ' exactly as the program wires them.
        c.GetType().GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Once a form of type T is shown, answers it with azione (a timer of its own, so answers nest).</summary>
    Private Shared ReadOnly inAttesa As New List(Of Timer)

    ''' <summary>
    ''' The answer must be queued before the call that shows the form, because ShowDialog blocks
    ''' until the form closes. A Windows Forms timer ticks on the UI thread, and the modal loop
    ''' keeps pumping messages, so the tick still fires while the dialog is up.
    ''' </summary>
    Private Shared Sub Rispondi(Of T As Form)(azione As Action(Of T))
        Dim orologio As New Timer With {.Interval = 100}
        inAttesa.Add(orologio)
        AddHandler orologio.Tick, Sub()
                                      ' Only a visible form counts, so a default instance that
                                      ' exists but is hidden is not answered. With no such form
                                      ' yet, the tick returns and the check repeats 100 ms later.
                                      Dim f As T = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(x) x.Visible)
                                      If f Is Nothing Then Exit Sub
                                      ' The timer is disposed before azione runs. If azione opens
                                      ' another modal form, the nested message loop would
                                      ' otherwise tick again and answer this form twice.
                                      orologio.Dispose()
                                      azione(f)
                                  End Sub
        orologio.Start()
    End Sub

    ''' <summary>The login of FormUserPassw_ScreenSaver, as typed by the user.</summary>
    Private Shared Sub Login(utente As String, password As String)
        ' Nothing is shown here. The values go to whichever FormUserPassw_ScreenSaver becomes
        ' visible next, whether the test or the program's own code shows it, such as NuovoUtente's
        ' Save or ScreenSaverSetup's Apply.
        Rispondi(Of FormUserPassw_ScreenSaver)(Sub(f)
                                                    f.TextBox1B_4.Text = utente
                                                    f.TextBox1.Text = password
                                                    f.Button_OK.PerformClick()
                                                End Sub)
    End Sub

    Private Sub ModalitaIxteNix()
        ' Both flags are needed by the user-management tests; the constructor and Dispose switch
        ' them off again.
        V.fg_CFR21_IxteNix = True : V.fg_CFR21_BurgerKing = True
    End Sub

    ''' <summary>Adds a user through FormUserManagement as the IxteNix administrator does.</summary>
    Private Sub NuovoUtente(utente As String, password As String, profilo As Integer)
        ' A new instance is shown non-modally so its load code runs and its controls are ready.
        ' Save may show the login form, which the caller answers beforehand with Login. profilo is
        ' the combo index, which the tests use as the profile number.
        Dim f As New FormUserManagement
        f.Show()
        f.TextBox_Login.Text = utente : f.TextBox_Password.Text = password : f.TextBox_ConfirmPassword.Text = password
        f.TextBox_Nome.Text = "Nome" : f.TextBox_Cognome.Text = "Cognome"
        f.ComboBox_profile.SelectedIndex = profilo
        f.Button_Save.PerformClick()
        f.Close()
    End Sub

    Private Shared Function Verifica(utente As String, password As String) As Integer
        ' -2 is a sentinel the form does not itself return. If the form never sets the flag, the
        ' call reports -2, as the empty-table case below expects, instead of a value left by an
        ' earlier check.
        V.fg_verify_Password = -2
        Login(utente, password)
        HD35AP_S.My.MyProject.Forms.FormUserPassw_ScreenSaver.ShowDialog()
        Return V.fg_verify_Password
    End Function

    <Fact>
    Public Sub IxteNix_IlPrimoUtenteSiCreaConLUtenteDiFabbrica_PoiAccede()
        ModalitaIxteNix()
        Login("MiriLia", "9876")
        NuovoUtente("bruno", "Bruno-1", 2)
        Assert.Equal(1L, CLng(Sql("select count(*) from hd35ap_s.members_rev1 where login='bruno'")))
        Assert.Equal("bruno", CStr(Sql("select remark from HD35AP_S.audit_trail_rev2 where remark='bruno' limit 1")))
        Assert.Equal(0, Verifica("bruno", "Bruno-1"))
        Assert.Equal("bruno", V.Info_USER.login)
    End Sub

    <Fact>
    Public Sub IxteNix_LoginERegistrazione_Rami()
        ModalitaIxteNix()
        ' Empty table: nobody passes, and the factory user only while a user is being created.
        Assert.Equal(-2, Verifica("MiriLia", "9876"))
        ' A wrong factory password while saving leaves the table empty and raises message 2742.
        Login("MiriLia", "1234")
        NuovoUtente("bruno", "Bruno-1", 2)
        Assert.Equal(0L, CLng(Sql("select count(*) from hd35ap_s.members_rev1")))
        Assert.Contains(HD35RAP_S_EMAIL.Dizionario.StringaTesto(2742), dialoghi.Testi)
        Login("MiriLia", "9876")
        NuovoUtente("bruno", "Bruno-1", 2)
        ' Once a user exists the factory user no longer creates users; a profile 2 user does.
        Login("MiriLia", "9876")
        NuovoUtente("carla", "Carla-1", 0)
        Assert.Equal(0L, CLng(Sql("select count(*) from hd35ap_s.members_rev1 where login='carla'")))
        Login("bruno", "Bruno-1")
        NuovoUtente("carla", "Carla-1", 0)
        Assert.Equal(1L, CLng(Sql("select count(*) from hd35ap_s.members_rev1 where login='carla'")))
        ' Wrong password, unknown user, and a user whose profile is not 2.
        Assert.Equal(-1, Verifica("bruno", "bruno-1"))
        Assert.Equal(-1, Verifica("dario", "Bruno-1"))
        Assert.Equal(-1, Verifica("carla", "Carla-1"))
        ' An inactive user is refused, right password or not.
        Sql("update hd35ap_s.members_rev1 set inactive=1 where login='bruno'")
        Assert.Equal(-1, Verifica("bruno", "Bruno-1"))
        ' Where any known user may act (fg_verify_userType), profile 0 passes too.
        V.fg_verify_userType = True
        Assert.Equal(0, Verifica("carla", "Carla-1"))
    End Sub

    ''' <summary>MDIParent1's write of a user: the second write of the same user (its id read back) updates its row.</summary>
    <Fact>
    Public Sub ScritturaUtente_LaSecondaVoltaAggiornaLaStessaRiga()
        ' The first write has no id, so it inserts a row. The id is then read back into the
        ' object, and the second write with that id changes the description in place. One row
        ' remains, holding "seconda".
        Dim utente As New V.InfoUser With {.login = "dario", .password = "x", .description = "prima", .inactive = "0", .firstname = "Dario", .surname = "D", .email = "", .profile = "1", .changePasswordAtLogon = "0"}
        Passo("Write_DataBase_InfoUSER_MySQL", utente)
        utente.id = CInt(Sql("select id from hd35ap_s.members_rev1 where login='dario'"))
        utente.description = "seconda"
        Passo("Write_DataBase_InfoUSER_MySQL", utente)
        Assert.Equal(1L, CLng(Sql("select count(*) from hd35ap_s.members_rev1 where login='dario'")))
        Assert.Equal("seconda", Sql("select description from hd35ap_s.members_rev1 where login='dario'"))
    End Sub

    <Fact>
    Public Sub AuditTrail_VistaFiltriEStampa()
        ' One entry is added and the table is then emptied, so exactly the three entries below are
        ' present. Two are from today and one is three days old.
        Sql("create database if not exists HD35AP_S")
        AuditTrail.AddTo_AuditTrail_MySQL(Today.AddHours(1), "PC1", "anna", "Setup", "prima", "a", "b")
        Sql("delete from HD35AP_S.audit_trail_rev2")
        AuditTrail.AddTo_AuditTrail_MySQL(Today.AddHours(1), "PC1", "anna", "Setup", "prima", "a", "b")
        AuditTrail.AddTo_AuditTrail_MySQL(Today.AddHours(2), "PC2", "bruno", "Login", "seconda", "-", "-")
        AuditTrail.AddTo_AuditTrail_MySQL(Today.AddDays(-3), "PC2", "bruno", "Login", "vecchia", "-", "-")
        Dim righe As Integer = -1, filtrate As Integer = -1, stampate As Integer = -1, vecchiaIn24Ore As Boolean = True
        ' The form is answered while open. With no filter it is expected to list 2 rows, excluding
        ' the three-day-old entry. Checking the second user in the user filter and applying leaves
        ' 1 row. That row is also the only one in the report's data table.
        Rispondi(Of FormAuditTrail)(Sub(f)
                                        righe = f.ListViewAuditTrail.Items.Count
                                        ' The user filter list is found by its control name
                                        ' anywhere inside the filter panel; Find searches child
                                        ' controls when its second argument is True.
                                        Dim utenti As CheckedListBox = f.TableLayoutPanel_Filter.Controls.Find("CheckedListBox01", True).OfType(Of CheckedListBox).First
                                        utenti.SetItemChecked(utenti.Items.IndexOf("bruno"), True)
                                        f.Button1.PerformClick()
                                        filtrate = f.ListViewAuditTrail.Items.Count
                                        ' Queued before Button3, which shows the report modally
                                        ' from inside this answer. The nested timer then answers
                                        ' the report while this answer is still running.
                                        Rispondi(Of FormReport_AuditTrail)(Sub(r)
                                                                               stampate = CType(CObj(r.Controls.Find("ReportViewer1", True)(0)).LocalReport.DataSources(0).Value, DataTable).Rows.Count
                                                                               r.Close()
                                                                           End Sub)
                                        f.Button3.PerformClick()
                                        ' After the 24-hour choice is applied, no listed row may
                                        ' carry the old entry's text in sub-item 5.
                                        f.ComboBox1.SelectedIndex = 0 ' the last 24 hours
                                        f.Button1.PerformClick()
                                        vecchiaIn24Ore = f.ListViewAuditTrail.Items.Cast(Of ListViewItem).Any(Function(i) i.SubItems(5).Text = "vecchia")
                                        f.Close()
                                    End Sub)
        ' Opens the audit trail form from the menu as a user would; the queued answer above runs
        ' during that call.
        Clicca(mdi.Strip_Activity)
        Assert.Equal(2, righe)
        Assert.Equal(1, filtrate)
        Assert.Equal(1, stampate)
        Assert.False(vecchiaIn24Ore)
        ' A second entry of the same moment is kept too.
        AuditTrail.AddTo_AuditTrail_MySQL(Today.AddHours(2), "PC3", "carlo", "Login", "stessa ora", "-", "-")
        ' The timestamp is written in the yyyy-MM-dd HH:mm:ss form the database compares as a date
        ' literal. Two rows at the same instant show that neither entry replaced the other.
        Assert.Equal(2, CInt(Sql("select count(*) from HD35AP_S.audit_trail_rev2 where DATE_TIME = '" & Today.AddHours(2).ToString("yyyy-MM-dd HH:mm:ss") & "'")))
    End Sub

    <Fact>
    Public Sub ReqConnectionPassword_GiustaSupervisoreSbagliataVuotaERicordata()
        ' Queues the typed answer, shows the default form modally, and returns the code the form
        ' left. Apply may close the form itself; otherwise the answer closes it so ShowDialog
        ' returns.
        Dim risposta = Function(testo As String, ricorda As Boolean) As Integer
                           Rispondi(Of Form_Req_Connection_Password)(Sub(f)
                                                                          f.TextBox1.Text = testo
                                                                          f.CheckBox1.Checked = ricorda
                                                                          f.Button_Apply.PerformClick()
                                                                          If f.Visible Then f.Close()
                                                                      End Sub)
                           HD35AP_S.My.MyProject.Forms.Form_Req_Connection_Password.ShowDialog()
                           Return V.fg_verify_ConnectionPassword
                       End Function
        ' Expected codes: "9876" gives 0 and is kept in value_PW, "9999" gives 1, and "1234" gives
        ' -1. After the refusal value_PW is expected to read "0000". An empty box also gives -1,
        ' with message 4574.
        Assert.Equal(0, risposta("9876", False))
        Assert.Equal("9876", V.value_PW)
        Assert.Equal(1, risposta("9999", False))
        Assert.Equal(-1, risposta("1234", False))
        Assert.Equal("0000", V.value_PW)
        Assert.Equal(-1, risposta("", False))
        Assert.Contains(HD35RAP_S_EMAIL.Dizionario.StringaTesto(4574), dialoghi.Testi)
        ' Remembered: the next time the box is filled in and checked.
        Assert.Equal(0, risposta("9876", True))
        Assert.DoesNotContain("9876", File.ReadAllText(cartella & "password.txt"))
        Dim ricordata As String = Nothing
        ' This answer only reads what the form shows on opening: the remembered text and a checked
        ' box, expected as "9876True".
        Rispondi(Of Form_Req_Connection_Password)(Sub(f)
                                                      ricordata = f.TextBox1.Text & f.CheckBox1.Checked.ToString
                                                      f.Close()
                                                  End Sub)
        HD35AP_S.My.MyProject.Forms.Form_Req_Connection_Password.ShowDialog()
        Assert.Equal("9876True", ricordata)
        ' Applying without remember removes the file again.
        Assert.Equal(0, risposta("9876", False))
        Assert.False(File.Exists(cartella & "password.txt"))
        ' Enter in the box stands for Apply, the remember choice included.
        Rispondi(Of Form_Req_Connection_Password)(Sub(f)
                                                      f.TextBox1.Text = "9876"
                                                      f.CheckBox1.Checked = True
                                                      ' OnKeyPress is protected, so it is called through
                                                      ' reflection with character 13, the Enter key. The
                                                      ' file reappearing shows that the remember choice
                                                      ' was applied too.
                                                      GetType(TextBox).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.TextBox1, {New KeyPressEventArgs(ChrW(13))})
                                                  End Sub)
        HD35AP_S.My.MyProject.Forms.Form_Req_Connection_Password.ShowDialog()
        Assert.True(File.Exists(cartella & "password.txt"))
    End Sub

    <Fact>
    Public Sub ReqPassword_UtentePart11ECodici()
        ' Queues the typed text, clicks Apply and shows the default instance modally; each case
        ' reads the code the form leaves.
        Dim risposta = Sub(testo As String)
                           Rispondi(Of Form_Req_Password)(Sub(f)
                                                              f.TextBox1.Text = testo
                                                              f.Button_Apply.PerformClick()
                                                          End Sub)
                           HD35AP_S.My.MyProject.Forms.Form_Req_Password.ShowDialog()
                       End Sub
        V.fg_CFR21_part11 = True
        ' Each pair is the typed text and the expected code. Under Part 11 the text is checked
        ' against the current user's stored password, so only the exact "segreta" passes, and a
        ' case change or empty text is refused.
        For Each prova In {("segreta", 0), ("Segreta", -1), ("", -1)}
            V.fg_verify_Password = -2
            risposta(prova.Item1)
            Assert.Equal(prova.Item2, V.fg_verify_Password)
        Next
        ' A provisional user (no user registered yet) gives the provisional password.
        V.fg_utente_provvisorio = True
        V.fg_verify_Password = -2
        risposta("segreta")
        Assert.Equal(-1, V.fg_verify_Password)
        V.fg_verify_Password = -2
        risposta("9876")
        Assert.Equal(0, V.fg_verify_Password)
        ' Outside Part 11 (FTP): 9876 user, 9999 supervisor, anything else refused.
        V.fg_CFR21_part11 = False
        ' Outside Part 11 the result is read from fg_verify_ReqPassword. The expected codes are 0,
        ' 1, -1 and -1 for "9876", "9999", "1234" and empty.
        For Each prova In {("9876", 0), ("9999", 1), ("1234", -1), ("", -1)}
            V.fg_verify_Password = -1
            risposta(prova.Item1)
            Assert.Equal(prova.Item2, V.fg_verify_ReqPassword)
        Next
    End Sub

    <Fact>
    Public Sub RequestPassword_CodiciDellaTaratura()
        Dim applica As Boolean
        ' Each case reads whether Apply is enabled once the text is typed, clicks it, then leaves
        ' with Exit. Exit is needed because Apply alone is not relied on to close the form.
        For Each prova In {("9876", 0), ("9999", 1), ("1234", -1), ("", -1)}
            Rispondi(Of Form_Request_Password)(Sub(f)
                                                   f.TextBox1.Text = prova.Item1
                                                   applica = f.Button_Apply.Enabled
                                                   ' On a disabled button PerformClick does nothing, so
                                                   ' for the empty case only Exit acts and the code is
                                                   ' -1.
                                                   f.Button_Apply.PerformClick()
                                                   f.Button_Exit.PerformClick()
                                               End Sub)
            HD35AP_S.My.MyProject.Forms.Form_Request_Password.ShowDialog()
            ' Nothing typed: Apply stays off and leaving gives -1.
            Assert.Equal(prova.Item1 <> "", applica)
            If applica Then Assert.Equal(prova.Item1, V.value_PW)
            Assert.Equal(prova.Item2, V.fg_verify_Password)
        Next
    End Sub

    <Fact>
    Public Sub ScreenSaver_BloccaDopoLAttesaESbloccaSoloConLaLoginGiusta()
        ModalitaIxteNix()
        ' The user is inserted directly with profile 2, active and with no password change due.
        ' The password is encrypted as the program stores it.
        Sql("insert into hd35ap_s.members_rev1 (login,password,inactive,firstname,surname,email,profile,changepasswordatlogon) values ('bruno','" & FormUserPassw_ScreenSaver.Cripta_password("Bruno-1") & "',0,'B','B','',2,0)")
        V.ATTESA = 60
        U.ReinizializzaTimeoutScreenSaver()
        Dim richieste As Integer = 0
        ' The first time the lock form appears, a wrong password is typed and OK pressed. A
        ' correct login is then queued for the form still open or shown next. The counter sees
        ' only this first appearance, because the timer disposes itself.
        Rispondi(Of FormUserPassw_ScreenSaver)(Sub(f)
                                                   richieste += 1
                                                   f.TextBox1B_4.Text = "bruno" : f.TextBox1.Text = "sbagliata" : f.Button_OK.PerformClick()
                                                   Login("bruno", "Bruno-1")
                                               End Sub)
        ' The private field is set through reflection before the ticks, so both ticks start from
        ' the same state.
        GetType(MDIParent1).GetField("fg_blink", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(mdi, False)
        ' date1 is the last activity time. 59 seconds against the 60-second wait asks nothing; 61
        ' seconds asks once. After the right login, the code is 0 and date1 is back within 5
        ' seconds of now.
        V.date1 = Now.AddSeconds(-59)
        Passo("ScreenSaver_Tick", Nothing, EventArgs.Empty)
        Assert.Equal(0, richieste)
        V.date1 = Now.AddSeconds(-61)
        Passo("ScreenSaver_Tick", Nothing, EventArgs.Empty)
        Assert.Equal(1, richieste)
        Assert.Equal(0, V.fg_verify_Password)
        Assert.True(Now.Subtract(V.date1).TotalSeconds < 5)
    End Sub

    <Fact>
    Public Sub ScreenSaverSetup_InIxteNixVuoleLaLogin()
        ModalitaIxteNix()
        Login("MiriLia", "9876")
        NuovoUtente("bruno", "Bruno-1", 2)
        ' The wait starts at 300 so a change to 60 is visible. Apply first asks for a login: a
        ' wrong password leaves 300, the right one stores 60.
        V.ATTESA = 300
        Dim f As New ScreenSaverSetup
        f.Show()
        f.NumericUpDown1.Value = 60
        Login("bruno", "sbagliata")
        f.Button_Apply.PerformClick()
        Assert.Equal(300, V.ATTESA)
        Login("bruno", "Bruno-1")
        f.Button_Apply.PerformClick()
        Assert.Equal(60, V.ATTESA)
    End Sub

    <Fact>
    Public Sub Demo_BloccaUtentiAuditTrailELingue()
        ' Started in demo mode: the language items are disabled, and the user and activity menus
        ' open no visible form. Switching demo off afterwards is enough for the user menu to open
        ' its form, so the flag is read at click time.
        Dim finestra As MDIParent1 = Avvia(Sub() V.demo_program = True)
        Assert.False(finestra.FrenchToolStripMenuItem1.Enabled)
        Assert.False(finestra.UserlanguageToolStripMenuItem.Enabled)
        Clicca(finestra.Strip_User)
        Clicca(finestra.Strip_Activity)
        Assert.False(Application.OpenForms.OfType(Of FormUserManagement).Any(Function(f) f.Visible))
        Assert.False(Application.OpenForms.OfType(Of FormAuditTrail).Any(Function(f) f.Visible))
        V.demo_program = False
        Dim aperta As Boolean = False
        Rispondi(Of FormUserManagement)(Sub(f)
                                            aperta = True
                                            f.Close()
                                        End Sub)
        Clicca(finestra.Strip_User)
        Assert.True(aperta)
    End Sub

    <Fact>
    Public Sub Part11_LaChiaveRifiutataNonAccendeLaModalita()
        File.WriteAllText(cartella & "TCPClient_key.txt", "127.0.0.1;15151")
        File.WriteAllText(cartella & "cfr21.txt", mdi.Cripta_password("0"))
        Dim ascolto As New TcpListener(IPAddress.Loopback, 15151)
        ascolto.Start()
        ' The key server runs on its own thread, because the menu click blocks the test thread in
        ' modal forms.
        Dim servitore As New Threading.Thread(Sub() KeyServer.KeyServer.Servi(ascolto))
        servitore.Start()
        Dim stato As String = Nothing
        Rispondi(Of Form_Sok)(Sub(f)
                                  f.Button_Test.PerformClick()
                                  stato = f.ToolStripStatusLabel1.Text
                                  f.Close()
                              End Sub)
        ' Set on beforehand, so the asserts show that the refused key switched it off.
        V.fg_kwkey_cfr = True
        Clicca(mdi.ToolStripMenuItem_CFR21)
        ' Stopping the listener comes before Join, so the server thread can end and Join returns.
        ascolto.Stop()
        servitore.Join()
        Assert.Equal("ERROR!!!", stato)
        Assert.False(V.fg_kwkey_cfr)
        Assert.Contains(HD35RAP_S_EMAIL.Dizionario.StringaTesto(3908), dialoghi.Testi)
        ' The decrypted cfr21.txt is trimmed of trailing NULs and spaces. It must then begin with
        ' this machine's name followed by "0".
        Assert.Equal(Environment.MachineName & "0", mdi.Decripta(File.ReadAllText(cartella & "cfr21.txt")).TrimEnd(ChrW(0), " "c).Substring(0, Environment.MachineName.Length + 1))
        ' With no key server at all the test fails the same way.
        Rispondi(Of Form_Sok)(Sub(f)
                                  f.Button_Test.PerformClick()
                                  stato = f.ToolStripStatusLabel1.Text
                                  f.Close()
                              End Sub)
        ' Now nothing listens on the port. The flag stays off, and the status text differs from
        ' the one shown when the server refused the key.
        HD35AP_S.My.MyProject.Forms.Form_Sok.ShowDialog()
        Assert.False(V.fg_kwkey_cfr)
        Assert.NotEqual("ERROR!!!", stato)
    End Sub

    <Fact>
    Public Sub Part11_LogoutEnuovoLogin_NellAuditTrail()
        ' Part 11 is on with connection state 0, and the audit table is emptied the same way as
        ' above.
        V.fg_CFR21_part11 = True
        V.statoConnessione = 0
        Sql("create database if not exists HD35AP_S")
        AuditTrail.AddTo_AuditTrail_MySQL(Now.AddDays(-1), "PC", "x", "x", "x")
        Sql("delete from HD35AP_S.audit_trail_rev2")
        ' Both answers are queued before the click. Logout first asks the current user's password,
        ' then shows the log-in form for the next user. Each timer waits for its own form type.
        Rispondi(Of Form_Req_Password)(Sub(p)
                                           p.TextBox1.Text = "segreta"
                                           p.Button_Apply.PerformClick()
                                       End Sub)
        Rispondi(Of Form_account_user)(Sub(f)
                                           f.TextBox_Login.Text = "carlo" : f.TextBox_Password.Text = "9876"
                                           f.Button_OK.PerformClick()
                                       End Sub)
        Clicca(mdi.ToolStripLogout)
        Assert.False(V.fg_chiudi_programma)
        Assert.Equal("carlo", V.Info_USER.login)
        ' group_concat ordered by date_time_double gives the logins in the order they were
        ' recorded: the outgoing user, then the new one.
        Assert.Equal({"anna", "carlo"}, CStr(Sql("select group_concat(user order by date_time_double) from HD35AP_S.audit_trail_rev2")).Split(","c))
    End Sub

    <Fact>
    Public Sub Part11_ProfiliEMenu()
        ' Read once before the updates, then again after them, so the changed n19 and n18 values
        ' are the ones the menus are set from.
        Leggi_abilitazioni_database()
        Sql("update hd35ap_s.abilitazioni set n19=0, n18=1 where profile=0")
        Sql("update hd35ap_s.abilitazioni set n19=1, n18=1 where profile=2")
        Try
            Leggi_abilitazioni_database()
            V.fg_CFR21_part11 = True
            V.Info_USER.profile = "0"
            ' Abilitazioni_cfr sets the menus from the current profile and the Part 11 flag.
            ' Profile 0 loses the CFR21 item, ToolStripMenuItem7 and the session manager but keeps
            ' the HID terminal. Profile 2 gets the first two, and the session manager returns only
            ' outside Part 11.
            mdi.Abilitazioni_cfr()
            Assert.False(mdi.ToolStripMenuItem_CFR21.Enabled)
            Assert.False(mdi.ToolStripMenuItem7.Enabled)
            Assert.True(mdi.HIDterminalToolStripMenuItem.Enabled)
            Assert.False(mdi.SessionManagerMySQLToolStripMenuItem.Enabled)
            V.Info_USER.profile = "2"
            mdi.Abilitazioni_cfr()
            Assert.True(mdi.ToolStripMenuItem_CFR21.Enabled)
            Assert.True(mdi.ToolStripMenuItem7.Enabled)
            Assert.False(mdi.SessionManagerMySQLToolStripMenuItem.Enabled)
            V.fg_CFR21_part11 = False
            mdi.Abilitazioni_cfr()
            Assert.True(mdi.SessionManagerMySQLToolStripMenuItem.Enabled)
        Finally
            ' Restored for every profile whatever the asserts did, since the table outlives the
            ' test.
            Sql("update hd35ap_s.abilitazioni set n19=1, n18=1")
        End Try
    End Sub

    ''' <summary>The access point answers the PC handshake: unregistered (fg_activation 1) while connecting.</summary>
    Private Sub StrumentoNonRegistrato()
        ' The table is dropped so that registration starts with no table at all. Only the first
        ' access point entry is filled in.
        Sql("drop table if exists hd35ap_s.ap_cfr21")
        V.Info_AP(0).InstrSN = "12345678" : V.Info_AP(0).MacAddress = "AABBCC" : V.Info_AP(0).InstrModel = "HD35AP" : V.Info_AP(0).Level = "1"
        V.statoConnessione = 1
        ' fg_CMD_PC 2 with fg_activation 1 is the handshake state that GetCMD_PC handles here,
        ' with Part 11 on.
        V.fg_CMD_PC = 2 : V.fg_activation = 1 : V.fg_resul_cfr = 0
        V.fg_CFR21_part11 = True
    End Sub

    ''' <summary>Registration as the administrator does it: OK, then Activ on the connected AP with the password.</summary>
    Private Sub Registra(password As String)
        ' All answers are queued before GetCMD_PC, which shows the forms in turn. Inside the
        ' instruments form, the password answer is queued before the Activ cell is clicked,
        ' because that click opens the password form modally.
        Rispondi(Of FormNewCFR21)(Sub(f) f.Button_OK.PerformClick())
        Rispondi(Of FormInstrumentsManagement)(Sub(f)
                                                   Rispondi(Of Form_Req_Password)(Sub(p)
                                                                                      p.TextBox1.Text = password
                                                                                      p.Button_Apply.PerformClick()
                                                                                  End Sub)
                                                   ' OnCellContentClick is protected, so it is called
                                                   ' through reflection for row 0 in the Col_Activ
                                                   ' column, as a click on that cell would be.
                                                   GetType(DataGridView).GetMethod("OnCellContentClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.dataGridView1, {New DataGridViewCellEventArgs(f.dataGridView1.Columns("Col_Activ").Index, 0)})
                                                   If f.Visible Then f.Close()
                                               End Sub)
        Passo("GetCMD_PC")
    End Sub

    <Fact>
    Public Sub Part11_RegistrazioneDelloStrumento()
        StrumentoNonRegistrato()
        Registra("segreta")
        ' Registration with the right password leaves fg_resul_cfr at 2 and SetAP_state at 30. The
        ' stored password must be non-empty and equal to str_password_cfr_21.
        Assert.Equal(2, V.fg_resul_cfr)
        Assert.Equal(30, V.SetAP_state)
        Assert.NotEqual("", CStr(Sql("select password from hd35ap_s.ap_cfr21 where serial='12345678'")))
        Assert.Equal(V.str_password_cfr_21, CStr(Sql("select password from hd35ap_s.ap_cfr21 where serial='12345678'")))
    End Sub

    <Fact>
    Public Sub Part11_RegistrazioneDelloStrumento_Rami()
        ' A wrong password registers the instrument but does not activate it.
        StrumentoNonRegistrato()
        ' -1 is a sentinel. A wrong password raises message 2742, the row is stored with an empty
        ' password, and SetAP_state is not touched.
        V.SetAP_state = -1
        Registra("sbagliata")
        Assert.Contains(HD35RAP_S_EMAIL.Dizionario.StringaTesto(2742), dialoghi.Testi)
        Assert.Equal("", CStr(Sql("select password from hd35ap_s.ap_cfr21 where serial='12345678'")))
        Assert.Equal(-1, V.SetAP_state)
        ' Only profile 2 registers: another profile goes on without CFR and nothing is stored.
        StrumentoNonRegistrato()
        ' Profile 1 stays set for the rest of this test. GetCMD_PC moves on to command 10, and
        ' information_schema shows the ap_cfr21 table was never created.
        V.Info_USER.profile = "1"
        Passo("GetCMD_PC")
        Assert.Equal(10, V.fg_CMD_PC)
        Assert.Equal(0L, CLng(Sql("select count(*) from information_schema.tables where table_schema='hd35ap_s' and table_name='ap_cfr21'")))
        ' The access point refusing the handshake (fg_activation 0) aborts the connection.
        StrumentoNonRegistrato()
        ' The abort flag is cleared first, so the assert shows GetCMD_PC set it.
        V.fg_activation = 0 : V.fg_abort_connection = False
        Passo("GetCMD_PC")
        Assert.True(V.fg_abort_connection)
    End Sub

    <Fact>
    Public Sub Licenza_TestoERichiesta()
        ' The language must be set before the form is shown, so the English licence text is
        ' loaded.
        V.Language = "ENG"
        Dim f As New FormLicenza
        f.Show()
        Assert.Contains("End User Licence Agreement", f.RichTextBox1.Text)
        f.Close()
        Dim r As New FormRichiestaLicenza
        r.Show()
        Assert.Contains("PC: " & Environment.MachineName, r.TextBox1.Text)
        r.Close()
    End Sub

    <Fact>
    Public Sub AttivazioneModuli_IlFileActVieneRifiutato_NienteSiAttiva()
        ' Settings are loaded from the test folder. DirectoryDati is set again afterwards, so the
        ' data files stay in the test folder whatever the settings contain.
        HD35AP_S.My.MyApplication.CaricaImpostazioni(cartella)
        V.DirectoryDati = cartella
        V.Info_AP(0).InstrSN = "12345678" : V.Info_AP(0).Level = "0"
        ' -1 is a sentinel, expected to be unchanged once the file is refused.
        V.fg_save_cfr21 = -1
        ' One row of 14 text columns in a table named Modulo. The serial matches InstrSN, and
        ' columns 12 and 13 hold a module name and a code string. It is written as XML with its
        ' schema, so the table can be read back with the same layout.
        Dim modulo As New DataTable("Modulo")
        For i As Integer = 0 To 13
            modulo.Columns.Add("c" & i)
        Next
        modulo.Rows.Add("12345678", "", "", "", "", "", "", "", "", "", "", "", "HD35AP CFR21", "0123456789ABCDEF")
        modulo.WriteXml(cartella & "cfr21.act", XmlWriteMode.WriteSchema)
        ' The file dialog the form opens is answered with this path.
        dialoghi.NomeFile = cartella & "cfr21.act"
        Clicca(mdi.AttivazioneprodottiToolStripMenuItem)
        Dim f As FormAttivazioneModuli = HD35AP_S.My.MyProject.Forms.FormAttivazioneModuli
        ' Picking the file shows its path, raises only message 3574, and leaves both
        ' FlagTerminatoAggiornamento and fg_save_cfr21 at -1.
        f.bt_1.PerformClick()
        Assert.Equal(cartella & "cfr21.act", f.TextBox1.Text)
        Assert.Equal({HD35RAP_S_EMAIL.Dizionario.StringaTesto(3574)}, dialoghi.Testi)
        Assert.Equal(-1, V.FlagTerminatoAggiornamento)
        Assert.Equal(-1, V.fg_save_cfr21)
        ' The activation steps send nothing, and the form closes without asking.
        Passo("ImpostazioneAP_PLUS")
        Assert.Equal(0, mdi.ListBox_SerCmd.Items.Count)
        f.bt_2.PerformClick()
        Assert.False(f.Visible)
        Assert.Single(dialoghi.Testi)
    End Sub

    ''' <summary>
    ''' The program's start as HD35APSStartTests runs it, in the mode that modo sets as /input= or
    ''' the licence check would have set it; returns once Shown has ended (fg_user_on).
    ''' </summary>
    Private Function Avvia(modo As Action) As MDIParent1
        ' white.png is copied from the test output folder into the folder the settings point to,
        ' overwriting any earlier copy.
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "white.png"), cartella & "white.png", True)
        ' The main window is withdrawn before settings load, and the mode is applied after
        ' loading, so the loaded settings cannot replace it.
        FinestraPrincipale.Ritira()
        HD35AP_S.My.MyApplication.CaricaImpostazioni(cartella)
        modo()
        V.fg_first_Mysql_connection = False : V.fg_Email_send = False
        ' A new process: no user, no profiles read, no connection to the database yet.
        V.Info_USER = New V.InfoUser
        V.dt_user = Nothing : V.dt_superuser = Nothing : V.dt_admin = Nothing
        ' The shared connection is closed and marked disconnected, so the start has to open its
        ' own.
        V.MySQL_Connection.Close()
        V.fg_MySQL_Connect = False
        ' Cleared so the wait ends only when the start sets it, or when the main window is
        ' disposed, as happens when the start closes the program.
        V.fg_user_on = False
        Dim f As MDIParent1 = HD35AP_S.My.MyProject.Forms.MDIParent1
        f.Show()
        MySQLBackupTests.Attendi(Function() V.fg_user_on OrElse f.IsDisposed)
        Return f
    End Function

    <Fact>
    Public Sub Part11_AccessoAllAvvio_UtenteProfiloEAuditTrail()
        ' The administrator registered an operator whose first password must be changed.
        V.fg_CFR21_part11 = True
        ' NuovoUtente's Save under Part 11 asks the current user's password, so the answer is
        ' queued first. The new user has profile 0.
        Rispondi(Of Form_Req_Password)(Sub(p)
                                           p.TextBox1.Text = "segreta"
                                           p.Button_Apply.PerformClick()
                                       End Sub)
        NuovoUtente("bruno", "Bruno-1", 0)
        Leggi_abilitazioni_database()
        ' After the abilitazioni table is read, profile 0 loses n19. The Finally block restores it
        ' through a separate connection.
        Sql("update hd35ap_s.abilitazioni set n19=0 where profile=0")
        Sql("create database if not exists HD35AP_S")
        AuditTrail.AddTo_AuditTrail_MySQL(Now, "PC", "x", "x", "x")
        Sql("delete from HD35AP_S.audit_trail_rev2 where user='bruno'")
        Dim tentativi As Object = Nothing
        ' The log-in at the start is answered in three steps. First a wrong-case password, after
        ' which the retry count is read. Then the right password. Then the new password twice,
        ' because the user must change it at first log-in.
        Rispondi(Of Form_account_user)(Sub(a)
                                           a.TextBox_Login.Text = "bruno" : a.TextBox_Password.Text = "bruno-1"
                                           a.Button_OK.PerformClick()
                                           ' A connection of its own: Avvia closed the shared one
                                           ' before the start began.
                                           Using c As MySqlConnection = Form_account_user.NuovaConnessione()
                                               tentativi = New MySqlCommand("select retry from hd35ap_s.members_rev1 where login='bruno'", c).ExecuteScalar()
                                           End Using
                                           a.TextBox_Password.Text = "Bruno-1"
                                           a.Button_OK.PerformClick()
                                           a.TextBox_NuovaPassword.Text = "Bruno-2" : a.TextBox_ConfermaPassword.Text = "Bruno-2"
                                           a.Button_OK.PerformClick()
                                       End Sub)
        Try
            Dim f As MDIParent1 = Avvia(Sub() V.fg_CFR21_part11 = True)
            Assert.Equal({HD35RAP_S_EMAIL.Dizionario.StringaTesto(5613)}, dialoghi.Testi)
            ' One wrong attempt counts 1, and the successful log-in sets the count back to 0. The
            ' changed password is stored encrypted, and the audit entry's category is text 3362.
            Assert.Equal(1, CInt(tentativi))
            Assert.Equal("bruno", V.Info_USER.login)
            Assert.Equal(0, V.stato_login_21CFR)
            Assert.False(V.fg_chiudi_programma)
            Assert.Equal(0, CInt(Sql("select retry from hd35ap_s.members_rev1 where login='bruno'")))
            Assert.Equal(Form_Req_Password.Cripta_password("Bruno-2"), CStr(Sql("select password from hd35ap_s.members_rev1 where login='bruno'")))
            Assert.Equal(HD35RAP_S_EMAIL.Dizionario.StringaTesto(3362), CStr(Sql("select category from HD35AP_S.audit_trail_rev2 where user='bruno'")))
            ' The operator opens Tools: no CFR21 menu, no firmware loader (n19=0), the terminal allowed, no session manager.
            Clicca(f.ToolsMenu)
            Assert.False(f.ToolStripMenuItem_CFR21.Enabled)
            Assert.False(f.ToolStripMenuItem7.Enabled)
            Assert.True(f.HIDterminalToolStripMenuItem.Enabled)
            Assert.False(f.SessionManagerMySQLToolStripMenuItem.Enabled)
        Finally
            ' A separate connection is used here as well, independent of what the start left open
            ' on the shared one.
            Using c As MySqlConnection = Form_account_user.NuovaConnessione()
                Call New MySqlCommand("update hd35ap_s.abilitazioni set n19=1", c).ExecuteNonQuery()
            End Using
        End Try
    End Sub

    <Fact>
    Public Sub Part11_Accesso_BloccatoDopoITentativiOSeInattivo()
        V.fg_CFR21_part11 = True
        Rispondi(Of Form_Req_Password)(Sub(p)
                                           p.TextBox1.Text = "segreta"
                                           p.Button_Apply.PerformClick()
                                       End Sub)
        NuovoUtente("bruno", "Bruno-1", 0)
        ' The password change at log-on is switched off, so a correct password ends the log-in at
        ' once.
        Sql("update hd35ap_s.members_rev1 set changepasswordatlogon=0")
        ' Each given password is tried in turn on the same log-in form. If the form is still open
        ' afterwards, Exit leaves it.
        Dim accedi = Sub(password() As String)
                         Rispondi(Of Form_account_user)(Sub(a)
                                                            For Each p As String In password
                                                                a.TextBox_Login.Text = "bruno" : a.TextBox_Password.Text = p
                                                                a.Button_OK.PerformClick()
                                                            Next
                                                            If a.Visible Then a.Button_Exit.PerformClick()
                                                        End Sub)
                         HD35AP_S.My.MyProject.Forms.Form_account_user.ShowDialog()
                     End Sub
        ' Two attempts allowed: after two wrong passwords the right one is refused too.
        V.Info_CFR21.check_psw_corretta_tentativi = True : V.Info_CFR21.value_psw_corretta_tentativi = 2
        Try
            accedi({"x", "y", "Bruno-1"})
            Dim errata As String = HD35RAP_S_EMAIL.Dizionario.StringaTesto(5613), bloccato As String = HD35RAP_S_EMAIL.Dizionario.StringaTesto(5614)
            Assert.Equal({errata, errata, bloccato}, dialoghi.Testi)
            Assert.True(V.fg_chiudi_programma)
            ' An inactive account is refused whatever the password, its attempts not counted.
            Sql("update hd35ap_s.members_rev1 set retry=0, inactive=1")
            accedi({"Bruno-1"})
            Assert.Equal(bloccato, dialoghi.Testi.Last)
            Assert.True(V.fg_chiudi_programma)
            Assert.Equal(0, CInt(Sql("select retry from hd35ap_s.members_rev1 where login='bruno'")))
            ' At the start, a log-in left with Exit closes the program before it opens the database.
            Rispondi(Of Form_account_user)(Sub(a) a.Button_Exit.PerformClick())
            Avvia(Sub() V.fg_CFR21_part11 = True)
            Assert.False(V.fg_MySQL_Connect)
            ' Each main window closed with it leaves a quit message: message boxes take them, up to one answered.
            Dim risposte As Integer = dialoghi.Testi.Count
            Do : MessageBox.Show("") : Loop Until dialoghi.Testi.Count > risposte
        Finally
            ' Info_CFR21 is replaced by a fresh instance, so the two-attempt limit does not carry
            ' over through V into later tests.
            V.Info_CFR21 = New V.InfoCfr21
        End Try
    End Sub

End Class
