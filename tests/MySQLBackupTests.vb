Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports MySql.Data.MySqlClient
Imports MySQLBackup
Imports Xunit
Imports V = HD35RAP_S_EMAIL.Variabili

''' <summary>
''' The jobs of 006's Form1 against the MariaDB on 127.0.0.1 (root/root), with the stand-ins of
''' stubs/MySQLTools as the MySQL program folder. Under Mono a MessageBox or a FolderBrowserDialog
''' waits for a user: a timer on the test's thread (Dialoghi) finds the open dialog window, keeps
''' its text, and closes it with the answer a user would give (Yes, OK, or the folder to choose),
''' so the form's own code runs on unchanged.
''' </summary>
Public Class MySQLBackupTests
    Implements IDisposable

    ''' <summary>
    ''' Found once for the whole test class. Every test instance builds the stubs path from it, in
    ''' the constructor and in the folder test.
    ''' </summary>
    Private Shared ReadOnly Radice As String = TrovaRadice()
    ''' <summary>
    ''' The Guid makes the data folder new for each test instance. The trailing "/" lets tests join
    ''' file names by concatenation, as in cartellaDati &amp; "a.sql".
    ''' </summary>
    Private ReadOnly cartellaDati As String = Path.Combine(Path.GetTempPath(), "hd35t_" & Guid.NewGuid().ToString("N")) & "/"
    Private ReadOnly f As Form1
    ''' <summary>
    ''' Created with the instance, so its timer is running before the constructor shows the form.
    ''' The timer only ticks while messages are pumped, by Attendi's DoEvents or by a modal dialog's
    ''' own loop.
    ''' </summary>
    Private ReadOnly dialoghi As New Dialoghi()

    ''' <summary>
    ''' Walks up from the test binary's folder until a folder holds HD35.slnx. It returns that
    ''' folder, the repository root.
    ''' </summary>
    Private Shared Function TrovaRadice() As String
        Dim d As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until File.Exists(Path.Combine(d, "HD35.slnx"))
            ' BaseDirectory ends with a separator, and GetDirectoryName of "/r/tests/bin/" would
            ' return "/r/tests/bin" itself. Trimming first gives "/r/tests", one level up.
            d = Path.GetDirectoryName(d.TrimEnd("/"c, "\"c))
        Loop
        Return d
    End Function

    Public Sub New()
        Dim strumenti As String = Path.Combine(Radice, "stubs", "MySQLTools")
        ' cmd.exe is found on PATH, as Windows finds it in its system folder.
        If Not Environment.GetEnvironmentVariable("PATH").Contains(strumenti) Then Environment.SetEnvironmentVariable("PATH", strumenti & ":" & Environment.GetEnvironmentVariable("PATH"))
        ' Dropped before as well as after, so a run that stopped half-way leaves nothing behind
        ' for the next test.
        Sql("DROP DATABASE IF EXISTS hd35t_full; DROP DATABASE IF EXISTS ap_hd35t;")
        Directory.CreateDirectory(cartellaDati)
        f = New Form1()
        f.Show()
        ' Set after Show, so it is the value the form's jobs see when the buttons are clicked.
        V.DirectoryDati = cartellaDati
        ' TextBox1B_3 is the password the jobs use. Tests that need another password overwrite it
        ' after connecting.
        f.TextBox1B_3.Text = "root"
        f.TextBox1B_4.Text = strumenti
    End Sub

    ''' <summary>
    ''' The timer goes first, so no tick acts on windows of a form that is being closed. Then the
    ''' form, the data folder and its files, and the test databases go.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        dialoghi.Dispose()
        f.Close()
        Directory.Delete(cartellaDati, True)
        Sql("DROP DATABASE IF EXISTS hd35t_full; DROP DATABASE IF EXISTS ap_hd35t;")
    End Sub

    ''' <summary>
    ''' Opens a root connection per call with no default database, so every name is
    ''' schema-qualified. One call may carry several statements. It returns the first column of the
    ''' first row, or Nothing.
    ''' </summary>
    Private Shared Function Sql(testo As String) As Object
        Using c As New MySqlConnection("server=127.0.0.1;port=3306;user id=root;password=root")
            c.Open()
            Return New MySqlCommand(testo, c).ExecuteScalar()
        End Using
    End Function

    ''' <summary>
    ''' Label has no PerformClick, so the protected OnClick is invoked by reflection. This raises
    ''' the Click handlers just as a mouse click would.
    ''' </summary>
    Private Shared Sub Clicca(c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Polls for up to 60 s, pumping messages so the form's handlers and the Dialoghi timer keep
    ''' running. The final assert checks the condition again, so a timeout fails the test rather
    ''' than letting it go on.
    ''' </summary>
    Friend Shared Sub Attendi(condizione As Func(Of Boolean))
        Dim limite As Date = Now.AddSeconds(60)
        Do Until condizione() OrElse Now > limite
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Assert.True(condizione())
    End Sub

    Private Sub Connetti()
        Clicca(f.Label1A)
        f.bt_connect.PerformClick()
    End Sub

    ''' <summary>Connects, ticks the databases (all of them with Ch_2B_1 when none is named) and backs them up with the kind chosen; returns the files written.</summary>
    Private Function Backup(tipo As RadioButton, ParamArray db() As String) As String()
        Connetti()
        ' Every item is set, not just the named ones. With no names, all are cleared here and
        ' SelectAllCheckBox ticks them all below.
        For Each voce As ListViewItem In f.ListView2B_1.Items
            voce.Checked = db.Contains(voce.Text)
        Next
        tipo.Checked = True
        Clicca(f.Label2A)
        If db.Length = 0 Then f.SelectAllCheckBox.Checked = True
        f.bt_backup.PerformClick()
        ' The button is assumed disabled while the job runs, so waiting for it alone could stop at
        ' the wrong moment. The wait also needs the message that closes the job.
        Attendi(Function() f.bt_backup.Enabled AndAlso dialoghi.Testi.Contains(HD35RAP_S_EMAIL.Dizionario.StringaTesto(2840)))
        ' The data folder is new per test, so these are exactly the dumps this job wrote.
        Return Directory.GetFiles(cartellaDati, "*.sql")
    End Function

    ''' <summary>Connects, types password (when given), adds file to the restore list and restores it, as the third entry's buttons do; returns the message that ends the restore.</summary>
    Private Function Ripristina(file As String, Optional password As String = Nothing) As String
        Connetti()
        If password IsNot Nothing Then f.TextBox1B_3.Text = password
        Clicca(f.Label3A)
        ' Single fails the test if the file is missing from the list or listed twice.
        f.ListView3B_1.Items.Cast(Of ListViewItem).Single(Function(i) i.Text = file).Selected = True
        f.bt_3B_1.PerformClick()
        ' Counted before the click, so only the messages of this restore are awaited.
        Dim prima As Integer = dialoghi.Testi.Count
        f.bt_restore.PerformClick()
        ' The question, then the message at the end.
        Attendi(Function() f.bt_restore.Enabled AndAlso dialoghi.Testi.Count = prima + 2)
        Return dialoghi.Testi.Last()
    End Function

    <Fact>
    Public Sub Connect_ListsTheDatabasesWithTheirLastBackup()
        Sql("CREATE DATABASE hd35t_full; CREATE TABLE hd35t_full.backup (DATE_TIME DATETIME PRIMARY KEY, backup_type VARCHAR(50)); INSERT INTO hd35t_full.backup VALUES ('2024-03-05 06:07:08', 'absolute');")
        Connetti()
        Assert.True(V.MySQL_Connection.State = ConnectionState.Open)
        Dim voce As ListViewItem = f.ListView2B_1.Items.Cast(Of ListViewItem).Single(Function(i) i.Text = "hd35t_full")
        ' Date.Parse reads the subitem text in the current culture, so the test matches the form's
        ' own formatting.
        Assert.Equal(New Date(2024, 3, 5, 6, 7, 8), Date.Parse(voce.SubItems(1).Text))
    End Sub

    <Fact>
    Public Sub FullBackup_OfAllTicked_WritesEachDumpRenamedAndRecordsIt()
        Sql("CREATE DATABASE hd35t_full; CREATE TABLE hd35t_full.misure (id INT PRIMARY KEY, v INT); INSERT INTO hd35t_full.misure VALUES (1, 10), (2, 20);")
        ' The backup tables that this backup adds to the server's other databases are dropped again at the end.
        Dim ripulisci As String = CStr(Sql("SELECT GROUP_CONCAT('DROP TABLE IF EXISTS `', SCHEMA_NAME, '`.backup' SEPARATOR ';') FROM information_schema.SCHEMATA WHERE SCHEMA_NAME NOT IN (SELECT TABLE_SCHEMA FROM information_schema.TABLES WHERE TABLE_NAME = 'backup') AND SCHEMA_NAME NOT IN ('information_schema', 'performance_schema', 'hd35t_full')"))
        Try
            Dim files() As String = Backup(f.RadioButton1)
            ' One dump per database listed, since all of them are ticked.
            Assert.Equal(f.ListView2B_1.Items.Count, files.Length)
            ' Dumps are written under a temporary name and renamed. A leftover .tmp would mean a
            ' rename did not happen.
            Assert.Empty(Directory.GetFiles(cartellaDati, "*.tmp"))
            Dim copia As String = files.Single(Function(n) Path.GetFileName(n).StartsWith("hd35t_full_"))
            Dim nome As String = Path.GetFileName(copia)
            ' The first twelve digits are the last backup's time as yyMMddHHmmss. hd35t_full had
            ' no earlier backup, so here they are all zeros. The second group is only checked to
            ' be twelve digits.
            Assert.Matches("^hd35t_full_000000000000_\d{12}\.sql$", nome)
            Assert.Contains(nome, f.ListView2B_2.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
            Assert.Contains("INSERT INTO `misure` VALUES (2,20);", IO.File.ReadAllText(copia))
            ' The backup table was created by this job, so its one row is the new record.
            Assert.Equal("absolute", Sql("SELECT backup_type FROM hd35t_full.backup"))
        Finally
            If ripulisci IsNot Nothing Then Sql(ripulisci)
        End Try
    End Sub

    <Fact>
    Public Sub Restore_BringsBackADroppedTable()
        Sql("CREATE DATABASE hd35t_full; CREATE TABLE hd35t_full.misure (id INT PRIMARY KEY, v INT); INSERT INTO hd35t_full.misure VALUES (1, 10), (2, 20);")
        Dim file As String = Path.GetFileName(Backup(f.RadioButton1, "hd35t_full").Single())
        ' misure goes away and a new table appears. Only the return of misure is asserted.
        Sql("DROP TABLE hd35t_full.misure; CREATE TABLE hd35t_full.altra (id INT);")
        Assert.Equal(HD35RAP_S_EMAIL.Dizionario.StringaTesto(2843), Ripristina(file))
        ' 10 + 20 = 30. SUM yields a decimal, hence the conversion before comparing with a Long.
        Assert.Equal(30L, Convert.ToInt64(Sql("SELECT SUM(v) FROM hd35t_full.misure")))
        Assert.Equal(1, f.ListView3B_2.Items(0).StateImageIndex)
    End Sub

    <Fact>
    Public Sub Restore_AsAUserKnownOnlyAtTheChosenServer_BringsBackTheTable()
        Sql("CREATE DATABASE hd35t_full; CREATE TABLE hd35t_full.misure (id INT PRIMARY KEY, v INT); INSERT INTO hd35t_full.misure VALUES (1, 10), (2, 20);")
        Dim file As String = Path.GetFileName(Backup(f.RadioButton1, "hd35t_full").Single())
        ' The user may log in at 127.0.0.1 alone, not through the local server's default socket.
        Sql("DROP TABLE hd35t_full.misure; DROP USER IF EXISTS 'hd35t'@'127.0.0.1'; CREATE USER 'hd35t'@'127.0.0.1' IDENTIFIED BY 'hd35t'; GRANT ALL ON hd35t_full.* TO 'hd35t'@'127.0.0.1';")
        Try
            f.TextBox1B_2.Text = "hd35t"
            f.TextBox1B_3.Text = "hd35t"
            Assert.Equal(HD35RAP_S_EMAIL.Dizionario.StringaTesto(2843), Ripristina(file))
            Assert.Equal(30L, Convert.ToInt64(Sql("SELECT SUM(v) FROM hd35t_full.misure")))
        Finally
            ' In Finally, so the user is dropped even when an assert fails.
            Sql("DROP USER IF EXISTS 'hd35t'@'127.0.0.1'")
        End Try
    End Sub

    <Fact>
    Public Sub BackupAndRestore_AsAUserWithNoPassword_BringBackTheTable()
        Sql("CREATE DATABASE hd35t_full; CREATE TABLE hd35t_full.misure (id INT PRIMARY KEY, v INT); INSERT INTO hd35t_full.misure VALUES (1, 10), (2, 20);" &
            "DROP USER IF EXISTS 'hd35t'@'127.0.0.1'; CREATE USER 'hd35t'@'127.0.0.1'; GRANT ALL ON hd35t_full.* TO 'hd35t'@'127.0.0.1';")
        Try
            f.TextBox1B_2.Text = "hd35t"
            ' An empty password box must still let both the dump and the restore connect.
            f.TextBox1B_3.Text = ""
            Dim file As String = Path.GetFileName(Backup(f.RadioButton1, "hd35t_full").Single())
            Sql("DROP TABLE hd35t_full.misure")
            Assert.Equal(HD35RAP_S_EMAIL.Dizionario.StringaTesto(2843), Ripristina(file))
            Assert.Equal(30L, Convert.ToInt64(Sql("SELECT SUM(v) FROM hd35t_full.misure")))
        Finally
            Sql("DROP USER IF EXISTS 'hd35t'@'127.0.0.1'")
        End Try
    End Sub

    <Fact>
    Public Sub Backup_WithAWrongPassword_IsShownAsFailedAndRecordsNoBackup()
        Sql("CREATE DATABASE hd35t_full; CREATE TABLE hd35t_full.misure (id INT PRIMARY KEY, v INT); INSERT INTO hd35t_full.misure VALUES (1, 10);")
        ' The connection is made with the right password. The wrong one is typed afterwards, so
        ' only the backup job itself meets it.
        Connetti()
        f.TextBox1B_3.Text = "sbagliata"
        For Each voce As ListViewItem In f.ListView2B_1.Items
            voce.Checked = voce.Text = "hd35t_full"
        Next
        Clicca(f.Label2A)
        f.bt_backup.PerformClick()
        ' Two messages are shown, and the second ends the job.
        Attendi(Function() f.bt_backup.Enabled AndAlso dialoghi.Testi.Count = 2)
        Assert.Equal(HD35RAP_S_EMAIL.Dizionario.StringaTesto(2943) & vbCrLf & vbCrLf & "hd35t_full", dialoghi.Testi(1))
        Assert.Empty(Directory.GetFiles(cartellaDati, "*.sql"))
        ' COUNT on hd35t_full.backup would fail if the table were missing. So the table exists,
        ' but the failed dump added no row.
        Assert.Equal(0L, Convert.ToInt64(Sql("SELECT COUNT(*) FROM hd35t_full.backup")))
    End Sub

    <Fact>
    Public Sub Restore_WithAWrongPassword_IsShownAsFailed()
        Sql("CREATE DATABASE hd35t_full; CREATE TABLE hd35t_full.misure (id INT PRIMARY KEY, v INT); INSERT INTO hd35t_full.misure VALUES (1, 10);")
        Dim file As String = Path.GetFileName(Backup(f.RadioButton1, "hd35t_full").Single())
        Sql("DROP TABLE hd35t_full.misure")
        ' A failed restore ends with text 2943, two line breaks and the file's name.
        Assert.Equal(HD35RAP_S_EMAIL.Dizionario.StringaTesto(2943) & vbCrLf & vbCrLf & file, Ripristina(file, "sbagliata"))
        Assert.NotEqual(1, f.ListView3B_2.Items(0).StateImageIndex)
    End Sub

    <Fact>
    Public Sub IncrementalBackup_OfAnApDatabase_DumpsTheRowsSinceTheLastBackup()
        Sql("CREATE DATABASE ap_hd35t; CREATE TABLE ap_hd35t.misure (DATE_TIME DATETIME PRIMARY KEY, v INT); INSERT INTO ap_hd35t.misure VALUES ('2020-01-01', 1), ('2024-06-01', 2);" &
            "CREATE TABLE ap_hd35t.backup (DATE_TIME DATETIME PRIMARY KEY, backup_type VARCHAR(50)); INSERT INTO ap_hd35t.backup VALUES ('2024-01-01', 'absolute');")
        Dim files() As String = Backup(f.RadioButton2, "ap_hd35t")
        ' The last backup, 2024-01-01 00:00:00, gives 240101000000 in the file name.
        Assert.StartsWith("ap_hd35t_240101000000_", Path.GetFileName(files.Single()))
        Dim dump As String = File.ReadAllText(files(0))
        Assert.Contains("'2024-06-01 00:00:00',2", dump)
        ' Only rows after the last backup are dumped. 2024-06-01 is kept and 2020-01-01 is left
        ' out.
        Assert.DoesNotContain("'2020-01-01 00:00:00',1", dump)
        ' The newest row, the one this job wrote, records the kind.
        Assert.Equal("incremental", Sql("SELECT backup_type FROM ap_hd35t.backup ORDER BY DATE_TIME DESC LIMIT 1"))
    End Sub

    <Fact>
    Public Sub DateRangeBackup_OfAnApDatabase_DumpsTheRowsInTheRange()
        Sql("CREATE DATABASE ap_hd35t; CREATE TABLE ap_hd35t.misure (DATE_TIME DATETIME PRIMARY KEY, v INT); INSERT INTO ap_hd35t.misure VALUES ('2020-01-01', 1), ('2021-06-01 12:00', 2), ('2023-01-01', 3);")
        f.DateTimePicker2B_1.Value = New Date(2021, 1, 1)
        f.DateTimePicker2B_2.Value = New Date(2021, 1, 1, 0, 0, 0)
        f.DateTimePicker2B_3.Value = New Date(2022, 12, 31)
        ' The range is 2021-01-01 00:00:00 to 2022-12-31 23:59:59, so only the 2021-06-01 12:00
        ' row falls inside it.
        f.DateTimePicker2B_4.Value = New Date(2022, 12, 31, 23, 59, 59)
        Dim dump As String = File.ReadAllText(Backup(f.RadioButton3, "ap_hd35t").Single())
        Assert.Contains("'2021-06-01 12:00:00',2", dump)
        Assert.DoesNotContain("'2020-01-01 00:00:00',1", dump)
        Assert.DoesNotContain("'2023-01-01 00:00:00',3", dump)
    End Sub

    <Fact>
    Public Sub Backup_WithNoDatabaseTicked_ShowsItsMessageAndDoesNothing()
        Clicca(f.Label2A)
        ' No Attendi is needed. The MessageBox runs its own modal loop inside PerformClick, the
        ' Dialoghi timer answers it there, and Testi holds its text when PerformClick returns.
        f.bt_backup.PerformClick()
        Assert.Equal({HD35RAP_S_EMAIL.Dizionario.StringaTesto(2861)}, dialoghi.Testi)
        Assert.Empty(Directory.GetFiles(cartellaDati))
        Assert.True(f.bt_backup.Enabled)
    End Sub

    <Fact>
    Public Sub RestoreLists_AddAddAllRemoveClear_AndSelectAll()
        Sql("CREATE DATABASE hd35t_full;")
        ' Empty .sql files in the data folder are what the restore list offers.
        IO.File.WriteAllText(cartellaDati & "a.sql", "")
        IO.File.WriteAllText(cartellaDati & "b.sql", "")
        Connetti()
        Clicca(f.Label2A)
        f.SelectAllCheckBox.Checked = True
        Assert.Equal(f.ListView2B_1.Items.Count, f.ListView2B_1.CheckedItems.Count)
        Clicca(f.Label3A)
        f.ListView3B_1.Items(0).Selected = True
        f.bt_3B_1.PerformClick()
        ' A second Add of the same selection leaves the count at one, so duplicates are not added.
        f.bt_3B_1.PerformClick()
        Assert.Equal(1, f.ListView3B_2.Items.Count)
        f.bt_3B_3.PerformClick()
        ' Add-all brings in both files, a.sql and b.sql.
        Assert.Equal(2, f.ListView3B_2.Items.Count)
        f.ListView3B_2.Items(1).Selected = True
        f.bt_3B_2.PerformClick()
        Assert.Equal(1, f.ListView3B_2.Items.Count)
        f.bt_3B_4.PerformClick()
        Assert.Equal(0, f.ListView3B_2.Items.Count)
    End Sub

    <Fact>
    Public Sub ChosenFolders_MySQLFolderSavedAndReadBack_DataFolderUsed()
        Dim strumenti As String = Path.Combine(Radice, "stubs", "MySQLTools")
        Clicca(f.Label1A)
        dialoghi.Cartella = strumenti
        f.TextBox1B_4.Text = ""
        f.Button1B_1.PerformClick()
        ' Without the trailing "/", the form is expected to store the folder followed by "\".
        dialoghi.Cartella = cartellaDati.TrimEnd("/"c)
        f.Button1B_2.PerformClick()
        Assert.Equal(dialoghi.Cartella & "\", V.DirectoryDati)
        ' A new form reads the MySQL folder back from what Button1B_1 saved.
        Using nuovo As New Form1()
            nuovo.Show()
            Assert.Equal(strumenti, nuovo.TextBox1B_4.Text)
        End Using
        ' Deleted so forms built in later tests do not read this folder back.
        IO.File.Delete(V.DirectoryIni + "\mysqldir.txt")
    End Sub

    <Fact>
    Public Sub Help_OpensFormHelpView()
        Clicca(f.Label2A)
        f.Button4.PerformClick()
        Assert.Equal("MySQLBackup.htm", V.arg_help_view)
        ' The help form is open but not modal, so it is listed in OpenForms after PerformClick
        ' returns. Single also checks that it opened once.
        Dim aiuto As Form = Application.OpenForms.OfType(Of FormHelpView)().Single()
        aiuto.Close()
    End Sub

End Class

''' <summary>
''' Closes the modal dialogs of the form under test as a user would: a MessageBox is answered Yes
''' (or OK), its text kept in Testi; a FolderBrowserDialog chooses Cartella and is closed with OK;
''' an OpenFileDialog opens NomeFile.
''' It reads Mono's dialog windows (MessageBoxForm, CommonDialog's DialogForm) by reflection.
''' </summary>
Friend Class Dialoghi
    Implements IDisposable
    ''' <summary>
    ''' The texts of the message boxes answered, in the order they were shown.
    ''' </summary>
    Public ReadOnly Testi As New List(Of String)
    Public Cartella As String
    ''' <summary>The file that an open-file dialog opens.</summary>
    Public NomeFile As String
    ''' <summary>What a user does in any other modal window (a log-in, a password), when set.</summary>
    Public Altro As Action(Of Form)
    ''' <summary>
    ''' A Windows Forms timer ticks on the thread that created it, here the test's thread. It ticks
    ''' while a modal dialog of the form pumps messages on that thread.
    ''' </summary>
    Private WithEvents orologio As New Timer With {.Interval = 50, .Enabled = True}

    Private Sub Orologio_Tick(sender As Object, e As EventArgs) Handles orologio.Tick
        Const campo As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
        ' A snapshot, so forms that open or close during the loop don't disturb the enumeration.
        For Each finestra As Form In Application.OpenForms.Cast(Of Form).ToList()
            Dim tipo As Type = finestra.GetType()
            If tipo.Name = "MessageBoxForm" AndAlso finestra.Visible Then
                Testi.Add(CStr(tipo.GetField("msgbox_text", campo).GetValue(finestra)))
                Dim bottoni = CType(tipo.GetField("msgbox_buttons", campo).GetValue(finestra), MessageBoxButtons)
                ' Setting DialogResult on a modal form ends its ShowDialog with that result. Yes
                ' is the answer for Yes/No boxes and OK for the others.
                finestra.DialogResult = If(bottoni = MessageBoxButtons.YesNo OrElse bottoni = MessageBoxButtons.YesNoCancel, DialogResult.Yes, DialogResult.OK)
            ElseIf tipo.Name = "DialogForm" AndAlso finestra.Visible Then
                ' The CommonDialog that this window belongs to.
                Dim dialogo As Object = tipo.GetField("owner", campo).GetValue(finestra)
                If TypeOf dialogo Is FileDialog Then
                    ' A file dialog: the file's name typed in its box, then Open (after this tick, so that a
                    ' message box Open shows is answered by the next one).
                    CType(GetType(FileDialog).GetField("fileNameComboBox", campo).GetValue(dialogo), ComboBox).Text = NomeFile
                    Dim apri As Button = CType(GetType(FileDialog).GetField("openSaveButton", campo).GetValue(dialogo), Button)
                    finestra.BeginInvoke(Sub() apri.PerformClick())
                    Continue For
                End If
                ' Any other common dialog is treated as a folder browser. Its selected path is set
                ' before OK, so the form reads Cartella.
                dialogo.GetType().GetField("selectedPath", campo).SetValue(dialogo, Cartella)
                finestra.DialogResult = DialogResult.OK
            ElseIf Altro IsNot Nothing AndAlso finestra.Modal AndAlso finestra.Visible Then
                ' Called on every tick while the window stays visible, so Altro has to close the
                ' window or it runs again 50 ms later.
                Altro(finestra)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Stops the ticks, so no later test's windows are answered by this instance.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        orologio.Dispose()
    End Sub
End Class
