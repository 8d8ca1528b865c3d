Imports System.IO
Imports System.Windows.Forms
Imports MySql.Data.MySqlClient
Imports HD35AP_S
Imports Xunit
Imports V = HD35RAP_S_EMAIL.Variabili

''' <summary>
''' 003's start as the program runs it (the Startup settings read from a fresh DirectoryIni, then
''' MDIParent1 shown), against the MariaDB on 127.0.0.1 (root/root), and its MySQL session
''' dialog. Message boxes and the modal dialogs the start opens are answered through Dialoghi.
''' </summary>
Public Class HD35APSStartTests
    Implements IDisposable

    Private ReadOnly cartella As String = Path.Combine(Path.GetTempPath(), "hd35s_" & Guid.NewGuid().ToString("N")) & "/"
    Private ReadOnly dialoghi As New Dialoghi()
    ''' <summary>Set when the main window of the last start has closed (FormClosed).</summary>
    Private chiuso As Boolean

    Public Sub New()
        Directory.CreateDirectory(cartella)
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "white.png"), cartella & "white.png")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        FinestraPrincipale.Ritira()
        dialoghi.Dispose()
        Directory.Delete(cartella, True)
    End Sub

    Private Shared Function Sql(testo As String) As Object
        Using c As New MySqlConnection("server=127.0.0.1;port=3306;user id=root;password=root")
            c.Open()
            Return New MySqlCommand(testo, c).ExecuteScalar()
        End Using
    End Function

    ''' <summary>The start: the settings of DirectoryIni, then the main window shown until Shown has run.</summary>
    Private Function Avvia() As MDIParent1
        chiuso = False
        FinestraPrincipale.Ritira()
        HD35AP_S.My.MyApplication.CaricaImpostazioni(cartella)
        V.fg_user_on = False
        Dim f As MDIParent1 = HD35AP_S.My.MyProject.Forms.MDIParent1
        f.Show()
        AddHandler f.FormClosed, Sub() chiuso = True
        MySQLBackupTests.Attendi(Function() V.fg_user_on OrElse chiuso)
        Return f
    End Function

    ''' <summary>
    ''' Closes the main window and waits for it. Its Dispose ends the program with Application.Exit;
    ''' the quit message that leaves is taken by a message box, as a new process starts without it.
    ''' </summary>
    Private Sub Chiudi(f As MDIParent1)
        f.Close()
        MySQLBackupTests.Attendi(Function() chiuso)
        MessageBox.Show("")
    End Sub

    ''' <summary>Runs once what a user does in a modal window of type T, after it has opened.</summary>
    Private Sub Quando(Of T As Form)(azione As Action(Of T))
        Dim fatto As Boolean = False
        dialoghi.Altro = Sub(finestra)
                             If fatto OrElse Not TypeOf finestra Is T Then Return
                             fatto = True
                             finestra.BeginInvoke(Sub() azione(CType(finestra, T)))
                         End Sub
    End Sub

    Private Shared Sub DaiNome(r As FormRenameMySQL, nome As String)
        r.TextBox1.Text = nome
        r.Button2.PerformClick()
    End Sub

    <Fact>
    Public Sub Avvio_PrimaVoltaLaSessione_PoiDatabaseEUscita()
        Sql("DROP DATABASE IF EXISTS hd35_stored_procedure")
        Sql("DROP USER IF EXISTS 'root'@'%'")
        Quando(Of FormImposta_MySQL)(Sub(d)
                                         d.TextBox1B_3.Text = "root"
                                         d.Button_Save.PerformClick()
                                         d.Button_Connect.PerformClick()
                                         d.Button_Exit.PerformClick()
                                     End Sub)
        Dim f As MDIParent1 = Avvia()
        Assert.Equal("ENG", File.ReadAllText(cartella & "Language.txt").Trim)
        Assert.False(V.fg_CFR21_part11)
        Assert.Equal(Color.Green, f.MySQL_status.BackColor)
        Assert.Equal(1L, Convert.ToInt64(Sql("SELECT COUNT(*) FROM information_schema.routines WHERE routine_schema='hd35_stored_procedure' AND routine_name='rain_hystogram'")))
        Assert.Equal(1L, Convert.ToInt64(Sql("SELECT COUNT(*) FROM information_schema.tables WHERE table_schema='hd35ap_s' AND table_name='alarm_list'")))
        Assert.DoesNotContain(">root<", File.ReadAllText(cartella & "MySQL_CurrentSession.xml").Replace("<user>root<", ""))
        ' The session's account, made for the suite's other PCs, may do everything but grant.
        Dim diritti As String = CStr(Sql("SHOW GRANTS FOR 'root'@'%'"))
        Assert.StartsWith("GRANT ALL PRIVILEGES ON *.* TO `root`@`%`", diritti)
        Assert.DoesNotContain("WITH GRANT OPTION", diritti)

        f.ToolBarToolStripMenuItem.Checked = False
        Chiudi(f)
        Assert.Equal("False", File.ReadAllLines(cartella & "View.txt")(0))
        ' The next start reads the session saved by the dialog and asks nothing.
        HD35AP_S.My.MyApplication.CaricaImpostazioni(cartella)
        Assert.False(V.fg_first_Mysql_connection)
        Assert.Equal("root", V.Password_MySQL_Text)
    End Sub

    <Fact>
    Public Sub SessioniMySQL_SalvaConNome_Rinomina_Elimina()
        HD35AP_S.My.MyApplication.CaricaImpostazioni(cartella)
        Dim d As New FormImposta_MySQL
        d.Show()
        d.TextBox1B_1.Text = "127.0.0.1" : d.TextBox1B_2.Text = "root" : d.TextBox1B_3.Text = "root" : d.NumericUpDown1B_1.Value = 3306
        Quando(Of FormRenameMySQL)(Sub(r) DaiNome(r, "prova"))
        d.SaveAsToolStripMenuItem.PerformClick()
        d.NumericUpDown1B_1.Value = 3307
        Quando(Of FormRenameMySQL)(Sub(r) DaiNome(r, "altra"))
        d.SaveAsToolStripMenuItem.PerformClick()
        Quando(Of FormRenameMySQL)(Sub(r) DaiNome(r, "seconda"))
        d.RenameToolStripMenuItem.PerformClick()
        Assert.Equal({"prova", "seconda"}, d.ComboBox1B_1.Items.Cast(Of String)().ToArray())
        HD35AP_S.My.MyApplication.CaricaImpostazioni(cartella)
        Assert.Equal("3307", V.Port_MySQL_Text)

        ' The first session chosen again and saved is the one the next start uses.
        d.ComboBox1B_1.SelectedIndex = 0
        GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(d.ComboBox1B_1, {EventArgs.Empty})
        d.Button_Save.PerformClick()
        HD35AP_S.My.MyApplication.CaricaImpostazioni(cartella)
        Assert.Equal("3306", V.Port_MySQL_Text)
        Assert.Equal("root", V.Password_MySQL_Text)

        d.DeleteToolStripMenuItem.PerformClick()
        Assert.Equal({"seconda"}, d.ComboBox1B_1.Items.Cast(Of String)().ToArray())
        d.Close()
        HD35AP_S.My.MyApplication.CaricaImpostazioni(cartella)
        Assert.True(V.fg_first_Mysql_connection)
        ' An edit left unsaved is offered for saving when the window closes; Yes keeps it.
        d = New FormImposta_MySQL
        d.Show()
        d.TextBox1B_3.Text = "root"
        d.Close()
        HD35AP_S.My.MyApplication.CaricaImpostazioni(cartella)
        Assert.False(V.fg_first_Mysql_connection)
    End Sub

End Class

''' <summary>
''' Ends the main window that a test class leaves behind: its timers stopped and hidden, and
''' My.Forms makes a new one at its next use, so that no class runs on another's window.
''' </summary>
Public Class FinestraPrincipale
    Implements IDisposable

    Public Shared Sub Ritira()
        Dim f As MDIParent1 = HD35AP_S.My.MyProject.Forms.m_MDIParent1
        If f Is Nothing Then Return
        f.Timer1.Stop() : f.Timer3.Stop() : f.Timer4.Stop()
        If Not f.IsDisposed Then f.Hide()
        HD35AP_S.My.MyProject.Forms.m_MDIParent1 = Nothing
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ritira()
    End Sub
End Class
