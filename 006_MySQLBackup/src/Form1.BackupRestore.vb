' Backs up chosen MySQL databases by starting one hidden mysqldump per database, and restores dump
' files by typing a mysql command into one hidden cmd.exe per file; two timers then poll the
' running processes. For each checked database the backup click fills _ownProcesses,
' _saveDialogFiles and a row of ListView2B_2 at the same index. Once every dump has exited,
' Timer_polling_backup_Tick renames each good temporary file to a name built by New_name; for a
' failed dump it removes the backup times recorded since inizio_backup. Each database keeps a
' backup table of DATE_TIME rows, which LoadLastTimeStamp and New_name read as a twelve-digit
' yyMMddHHmmss stamp, and the incremental mode uses that stamp as a row filter. Restore works on
' the right-hand list ListView3B_2, filled from the files that LoadFileBackup finds in
' DirectoryDati.
Imports System.IO
Imports MySql.Data.MySqlClient
Imports System.Data


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Dispose run even when disposing the designer components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form

    Private Shared Function QuoteArg(value As String) As String
        ' Wraps a value in double quotes for a Windows command line: inner quotes become \" and
        ' the trailing run of backslashes is doubled, so it cannot escape the closing quote.
        ' Example: C:\dump\ has one trailing backslash, so trailing = 1 and the result is
        ' "C:\dump\\". Nothing is treated as an empty value and gives a bare pair of quotes.
        If value Is Nothing Then value = ""
        Dim trailing As Integer = value.Length - value.TrimEnd("\"c).Length
        Return """" & value.Replace("""", "\""") & New String("\"c, trailing) & """"
    End Function

    ''' <summary>
    ''' Backtick-quotes a MySQL identifier and doubles any backtick inside it, so a database name
    ''' such as a`b becomes `a``b` and is read as one name. Nothing gives an empty quoted name.
    ''' </summary>
    Private Shared Function QuoteIdentifier(name As String) As String
        If name Is Nothing Then name = ""
        Return "`" & name.Replace("`", "``") & "`"
    End Function

    ''' <summary>
    ''' Returns the newest DATE_TIME of the database's backup table as a twelve-digit yyMMddHHmmss
    ''' stamp. It returns an empty string when the table has no rows or when the query or the
    ''' conversion throws. The USE and CREATE TABLE steps sit outside the Try, so their errors reach
    ''' the caller.
    ''' </summary>
    Private Function LoadLastTimeStamp(_ap_name As String) As String
        Dim dt As New DataTable
        Dim dtRAM As New DataTable
        Dim cmd As MySqlCommand
        Dim sql As String

        ' USE switches the current database of the shared MySQL_Connection, and that choice stays
        ' in force for every later command on the same connection.
        cmd = New MySqlCommand("USE " + QuoteIdentifier(_ap_name) + ";", MySQL_Connection)
        cmd.ExecuteNonQuery()

        '------------------------------------------------------------------------------------
        sql = ""
        ' Creating the table first lets the SELECT below run on a database that has never been
        ' backed up. DATE_TIME is the primary key, so two records in the same second cannot both
        ' be stored.
        sql = "CREATE TABLE IF NOT EXISTS " & QuoteIdentifier(_ap_name) & ".backup ("
        sql += vbCrLf
        sql += "DATE_TIME DATETIME," + vbCrLf
        sql += "backup_type VARCHAR(50)," + vbCrLf
        sql += "PRIMARY KEY (DATE_TIME)) " + vbCrLf
        sql += "ENGINE = MyISAM;"

        cmd = New MySqlCommand(sql, MySQL_Connection)

        cmd.ExecuteNonQuery()
        '------------------------------------------------------------------------------------
        Try
            ' Sorting by DATE_TIME descending with LIMIT 1 returns at most the newest record.
            ' Column 0 of that row is DATE_TIME, the first column of the table as created above.
            _mySqlAdapter = New MySqlDataAdapter("SELECT * FROM " & QuoteIdentifier(_ap_name) & ".backup ORDER BY DATE_TIME DESC LIMIT 1;", MySQL_Connection)

            _commandBuilder = New MySqlCommandBuilder(_mySqlAdapter)
            _mySqlAdapter.Fill(dt)
            If dt.Rows.Count > 0 Then
                Dim dataUltimo As DateTime = Convert.ToDateTime(dt.Rows(0).Item(0))

                ' Each part is zero-padded to two digits and the four-digit year keeps only its
                ' last two, so month 3, day 5 and 9 seconds give 03, 05 and 09. The stamp is
                ' therefore always twelve characters, yyMMddHHmmss.
                Dim last_TIME_STAMP As String = String.Format("{0:0000}", dataUltimo.Year).Substring(2) & _
                                                String.Format("{0:00}", dataUltimo.Month) & _
                                                String.Format("{0:00}", dataUltimo.Day) & _
                                                String.Format("{0:00}", dataUltimo.Hour) & _
                                                String.Format("{0:00}", dataUltimo.Minute) & _
                                                String.Format("{0:00}", dataUltimo.Second)
                Return last_TIME_STAMP
            End If

        Catch ex As Exception

        End Try
        Return ""
    End Function

    ''' <summary>
    ''' Starts one hidden mysqldump per checked database in the mode chosen by the radio buttons,
    ''' then hands over to Timer_polling_backup. For each index i, _saveDialogFiles(i),
    ''' _ownProcesses(i) and row i of ListView2B_2 belong to the i-th checked database, and the
    ''' timer relies on that match.
    ''' </summary>
    Private Sub Bt_backup_Click(sender As Object, e As EventArgs) Handles bt_backup.Click
        Dim res As DialogResult
        Dim temp_dir As String
        If ListView2B_1.CheckedItems.Count <= 0 Then
            MessageBox.Show(Dizionario.StringaTesto(2861), "HD35AP-S", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            bt_backup.Enabled = True
            Exit Sub
        End If

        '------------------------------------------------------------
        res = MessageBox.Show(Dizionario.StringaTesto(2858) & " " + Server_MySQL_Text + vbCrLf & vbCrLf & Dizionario.StringaTesto(2859), "HD35AP-S", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        ' Button2 is the default, so pressing Enter answers No and nothing starts.
        If res = DialogResult.No Then Exit Sub
        ' Set before any Save_TimeStamp_Backup call below; the timer's failure path deletes the
        ' backup rows from this moment on.
        inizio_backup = Now
        bt_backup.Enabled = False
        ' Cleared so that the rows added below line up with the indexes of _ownProcesses and
        ' _saveDialogFiles.
        ListView2B_2.Items.Clear()
        temp_dir = TextBox1B_4.Text
        ' Only the folder is checked here for mysqldump.exe. The same folder setting is checked
        ' for mysql.exe by the restore and by Button1B_1_Click.
        If File.Exists(temp_dir + "\mysqldump.exe") Then
            TextBox1B_4.Text = temp_dir
        Else
            MessageBox.Show(Dizionario.StringaTesto(2846), "HD35AP-S", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            bt_backup.Enabled = True
            Exit Sub
        End If

        If ListView2B_1.CheckedItems.Count > 0 Then
            bt_backup.Enabled = False
            ' ReDim drops the processes of any earlier run. Both arrays are sized to the number of
            ' checked databases, and each of the three modes assigns every index.
            ReDim _ownProcesses(ListView2B_1.CheckedItems.Count - 1)
            ReDim _saveDialogFiles(ListView2B_1.CheckedItems.Count - 1)
            Dim myhost As String = TextBox1B_1.Text ' l'host "server" di MySql verso il quale collegarsi
            Dim myusername As String = TextBox1B_2.Text ' Lo username per collegarsi
            Dim mypassword As String = TextBox1B_3.Text ' la pwd per l'utente sopra riportato
            Dim mydblist As String = ""

            ' Full mode: every checked database is dumped whole and recorded as an "absolute"
            ' backup before its dump starts.
            If RadioButton1.Checked = True Then
                '-----------------------------------------------------------------------------------------
                For i = 0 To ListView2B_1.CheckedItems.Count - 1
                    _saveDialogFiles(i) = ListView2B_1.CheckedItems(i).Text
                    ' mydblist is rebuilt, not appended, on each pass, so it holds only the
                    ' current database.
                    mydblist = " " & QuoteArg(ListView2B_1.CheckedItems(i).Text)
                    listTABLES = New List(Of String)
                    listTABLES = Show_Tables(ListView2B_1.CheckedItems(i).Text)
                    Dim tabelle As String = ""
                    For lt = 0 To listTABLES.Count - 1
                        tabelle = tabelle & " " & QuoteArg(listTABLES(lt))
                    Next


                    ' The password goes as --password=value, so an empty one is sent as empty:
                    ' a bare -p (or "-p value" with a space) makes the tool prompt for it on the
                    ' hidden console. -h (glued to its value) and -P are the server and
                    ' port of the connection. --databases reads every name after it as a database,
                    ' so the database alone is named (the list of its tables is not passed): it is
                    ' dumped whole, with the CREATE DATABASE and USE lines that the restore, run
                    ' with no database, needs. --skip-add-drop-table keeps
                    ' existing tables on restore. --skip-extended-insert writes one INSERT per
                    ' row, so a restore run with --force skips only the rows that fail and still
                    ' loads the rest.
                    Dim arguments As String = " -u " & QuoteArg(myusername) & " -h" & QuoteArg(myhost) & " -P" & NumericUpDown1B_1.Value.ToString & " --password=" & QuoteArg(mypassword) & " --databases" + mydblist + " --skip-add-drop-table --skip-extended-insert -r " + QuoteArg(DirectoryDati + _saveDialogFiles(i) + estensione_temporanea)
                    Dim SvFile As ListViewItem = ListView2B_2.Items.Add(_saveDialogFiles(i) + estensione_temporanea)
                    SvFile.SubItems.Add("0")

                    ' An empty file is created first so that FileInfo.Length in the timer finds
                    ' the file and reads 0 until mysqldump starts writing. An existing temporary
                    ' file of the same name is emptied.
                    File.WriteAllText(DirectoryDati + _saveDialogFiles(i) + estensione_temporanea, "")
                    Save_TimeStamp_Backup(ListView2B_1.CheckedItems(i).Text, "absolute")

                    _ownProcesses(i) = New Process
                    _ownProcesses(i).StartInfo.FileName = temp_dir + "\mysqldump.exe"
                    _ownProcesses(i).StartInfo.Arguments = arguments
                    _ownProcesses(i).StartInfo.WindowStyle = ProcessWindowStyle.Hidden
                    _ownProcesses(i).StartInfo.CreateNoWindow = True
                    _ownProcesses(i).StartInfo.UseShellExecute = False
                    ' Start returns at once, so the dumps of all checked databases run side by
                    ' side and nothing waits for them here.
                    _ownProcesses(i).Start()

                Next
            End If

            ' Incremental mode: a database whose backup table already holds a time is dumped from
            ' that time on. A database with no time, or one whose read failed, takes the else
            ' branch below and gets a full dump recorded as "absolute".
            If RadioButton2.Checked = True Then

                '-----------------------------------------------------------------------------------------
                For i = 0 To ListView2B_1.CheckedItems.Count - 1
                    ' Read before Save_TimeStamp_Backup below adds this run's record, so the stamp
                    ' is the previous backup's time, not the current one.
                    Dim tmp_tstamp As String = LoadLastTimeStamp(ListView2B_1.CheckedItems(i).Text)
                    If tmp_tstamp <> "" Then
                        Dim last_TIME_STAMP As String = tmp_tstamp

                        _saveDialogFiles(i) = ListView2B_1.CheckedItems(i).Text
                        mydblist = " " & QuoteArg(ListView2B_1.CheckedItems(i).Text)
                        listTABLES = New List(Of String)
                        listTABLES = Show_Tables(ListView2B_1.CheckedItems(i).Text)
                        Dim tabelle As String = ""
                        For lt = 0 To listTABLES.Count - 1
                            tabelle = tabelle & " " & QuoteArg(listTABLES(lt))
                        Next

                        Dim arguments As String = ""
                        ' Only databases whose name starts with "ap_", in any case, get the
                        ' DATE_TIME filter; the others are always dumped whole. The filter applies
                        ' to every table of the database, so each must have a DATE_TIME column or
                        ' mysqldump stops with an error.
                        If ListView2B_1.CheckedItems(i).Text.ToLower().StartsWith("ap_") Then
                            ' The stamp goes into --where unquoted as a twelve-digit number, which
                            ' MySQL reads as yyMMddHHmmss when it compares it with a DATETIME
                            ' column. Because of >=, rows stamped exactly at the previous backup
                            ' time are dumped again.
                            arguments = " -u " & QuoteArg(myusername) & " -h" & QuoteArg(myhost) & " -P" & NumericUpDown1B_1.Value.ToString & " --password=" & QuoteArg(mypassword) & " --databases" + mydblist + " --where=""DATE_TIME >= " & last_TIME_STAMP & """ --skip-add-drop-table --skip-extended-insert -r " + QuoteArg(DirectoryDati + _saveDialogFiles(i) + estensione_temporanea)
                            ' Only this filtered branch records a time. A database that has a
                            ' stamp but no ap_ prefix is dumped whole, and nothing is recorded for
                            ' it.
                            Save_TimeStamp_Backup(ListView2B_1.CheckedItems(i).Text.ToLower(), "incremental")
                        Else
                            arguments = " -u " & QuoteArg(myusername) & " -h" & QuoteArg(myhost) & " -P" & NumericUpDown1B_1.Value.ToString & " --password=" & QuoteArg(mypassword) & " --databases" + mydblist + " --skip-add-drop-table --skip-extended-insert -r " + QuoteArg(DirectoryDati + _saveDialogFiles(i) + estensione_temporanea)
                        End If
                        Dim SvFile As ListViewItem = ListView2B_2.Items.Add(_saveDialogFiles(i) + estensione_temporanea)
                        SvFile.SubItems.Add("0")

                        File.WriteAllText(DirectoryDati + _saveDialogFiles(i) + estensione_temporanea, "")

                        _ownProcesses(i) = New Process
                        _ownProcesses(i).StartInfo.FileName = temp_dir + "\mysqldump.exe"
                        _ownProcesses(i).StartInfo.Arguments = arguments
                        _ownProcesses(i).StartInfo.WindowStyle = ProcessWindowStyle.Hidden
                        _ownProcesses(i).StartInfo.CreateNoWindow = True
                        _ownProcesses(i).StartInfo.UseShellExecute = False
                        _ownProcesses(i).Start()
                    Else
                        _saveDialogFiles(i) = ListView2B_1.CheckedItems(i).Text
                        mydblist = " " & QuoteArg(ListView2B_1.CheckedItems(i).Text)
                        listTABLES = New List(Of String)
                        listTABLES = Show_Tables(ListView2B_1.CheckedItems(i).Text)
                        Dim tabelle As String = ""
                        For lt = 0 To listTABLES.Count - 1
                            tabelle = tabelle & " " & QuoteArg(listTABLES(lt))
                        Next

                        Dim arguments As String = " -u " & QuoteArg(myusername) & " -h" & QuoteArg(myhost) & " -P" & NumericUpDown1B_1.Value.ToString & " --password=" & QuoteArg(mypassword) & " --databases" + mydblist + " --skip-add-drop-table --skip-extended-insert -r " + QuoteArg(DirectoryDati + _saveDialogFiles(i) + estensione_temporanea)
                        Dim SvFile As ListViewItem = ListView2B_2.Items.Add(_saveDialogFiles(i) + estensione_temporanea)
                        SvFile.SubItems.Add("0")

                        File.WriteAllText(DirectoryDati + _saveDialogFiles(i) + estensione_temporanea, "")
                        Save_TimeStamp_Backup(ListView2B_1.CheckedItems(i).Text, "absolute")

                        _ownProcesses(i) = New Process
                        _ownProcesses(i).StartInfo.FileName = temp_dir + "\mysqldump.exe"
                        _ownProcesses(i).StartInfo.Arguments = arguments
                        _ownProcesses(i).StartInfo.WindowStyle = ProcessWindowStyle.Hidden
                        _ownProcesses(i).StartInfo.CreateNoWindow = True
                        _ownProcesses(i).StartInfo.UseShellExecute = False
                        _ownProcesses(i).Start()

                    End If
                Next
            End If

            ' Date-range mode: ap_ databases get the rows with DATE_TIME from FromDate() to
            ' ToDate(), both ends included, and other databases are dumped whole. No backup time
            ' is recorded in this mode, so the start point of the next incremental backup is
            ' unchanged.
            If RadioButton3.Checked = True Then
                ' Both bounds are read once and pasted as they are into every --where clause, so
                ' they must already be in a form MySQL accepts for comparison with a DATETIME.
                Dim D1 As String = FromDate(), D2 As String = ToDate()

                '-----------------------------------------------------------------------------------------
                For i = 0 To ListView2B_1.CheckedItems.Count - 1
                    _saveDialogFiles(i) = ListView2B_1.CheckedItems(i).Text
                    mydblist = " " & QuoteArg(ListView2B_1.CheckedItems(i).Text)
                    listTABLES = New List(Of String)
                    listTABLES = Show_Tables(ListView2B_1.CheckedItems(i).Text)
                    Dim tabelle As String = ""
                    For lt = 0 To listTABLES.Count - 1
                        tabelle = tabelle & " " & QuoteArg(listTABLES(lt))
                    Next

                    Dim arguments As String = ""
                    If ListView2B_1.CheckedItems(i).Text.ToLower().StartsWith("ap_") Then
                        arguments = " -u " & QuoteArg(myusername) & " -h" & QuoteArg(myhost) & " -P" & NumericUpDown1B_1.Value.ToString & " --password=" & QuoteArg(mypassword) & " --databases" + mydblist + " --where=""DATE_TIME >= " & D1 & " AND DATE_TIME <= " & D2 & """ --skip-add-drop-table --skip-extended-insert -r " + QuoteArg(DirectoryDati + _saveDialogFiles(i) + estensione_temporanea)
                    Else
                        arguments = " -u " & QuoteArg(myusername) & " -h" & QuoteArg(myhost) & " -P" & NumericUpDown1B_1.Value.ToString & " --password=" & QuoteArg(mypassword) & " --databases" + mydblist + " --skip-add-drop-table --skip-extended-insert -r " + QuoteArg(DirectoryDati + _saveDialogFiles(i) + estensione_temporanea)
                    End If
                    Dim SvFile As ListViewItem = ListView2B_2.Items.Add(_saveDialogFiles(i) + estensione_temporanea)
                    SvFile.SubItems.Add("0")

                    File.WriteAllText(DirectoryDati + _saveDialogFiles(i) + estensione_temporanea, "")

                    _ownProcesses(i) = New Process
                    _ownProcesses(i).StartInfo.FileName = temp_dir + "\mysqldump.exe"
                    _ownProcesses(i).StartInfo.Arguments = arguments
                    _ownProcesses(i).StartInfo.WindowStyle = ProcessWindowStyle.Hidden
                    _ownProcesses(i).StartInfo.CreateNoWindow = True
                    _ownProcesses(i).StartInfo.UseShellExecute = False
                    _ownProcesses(i).Start()

                Next
            End If

            ' The timer finishes the job: it shows progress, renames or reports each dump and
            ' enables bt_backup again.
            Timer_polling_backup.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Returns True for any input and leaves listaDB as it is.
    ''' </summary>
    Private Function VerificaFileSQL(path As String, ByRef listaDB As List(Of String)) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Runs each file of ListView3B_2 through mysql with --force, each in its own hidden cmd.exe,
    ''' then hands over to Timer_polling_ripristino. No database is named on the command line, so
    ''' the dump file itself selects where its statements go.
    ''' </summary>
    Private Sub Bt_restore_Click(sender As Object, e As EventArgs) Handles bt_restore.Click
        Dim res As DialogResult
        Dim temp_dir As String

        If ListView3B_2.Items.Count <= 0 Then
            MessageBox.Show(Dizionario.StringaTesto(2860), "HD35AP-S", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            bt_restore.Enabled = True
            Exit Sub
        End If
        '------------------------------------------------------------
        res = MessageBox.Show(Dizionario.StringaTesto(2857) & " " + Server_MySQL_Text + vbCrLf & vbCrLf & Dizionario.StringaTesto(2859), "HD35AP-S", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        ' As in the backup, Button2 is the default, so Enter cancels the restore.
        If res = DialogResult.No Then Exit Sub

        temp_dir = TextBox1B_4.Text
        ' Unlike the backup check, a missing mysql.exe here also clears the folder box.
        If File.Exists(temp_dir + "\mysql.exe") Then
            TextBox1B_4.Text = temp_dir
        Else
            TextBox1B_4.Text = ""
            MessageBox.Show(Dizionario.StringaTesto(2845), "HD35AP-S", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        bt_restore.Enabled = False


        If Not temp_dir.EndsWith("\") Then temp_dir = temp_dir + "\"

        Dim tmpPath As String = ""
        Dim myhost As String = TextBox1B_1.Text ' l'host "server" di MySql verso il quale collegarsi
        Dim myusername As String = TextBox1B_2.Text ' Lo username per collegarsi
        Dim mypassword As String = TextBox1B_3.Text ' la pwd per l'utente sopra riportato
        Dim mydblist As String = ""

        If ListView3B_2.Items.Count > 0 Then

            ' One process per file, in list order, so myProcess(i) belongs to row i of
            ' ListView3B_2; the timer relies on this.
            ReDim myProcess(ListView3B_2.Items.Count - 1)
            For i = 0 To ListView3B_2.Items.Count - 1


                myProcess(i) = New Process
                myProcess(i).StartInfo.FileName = "cmd.exe"
                myProcess(i).StartInfo.UseShellExecute = False
                ' The working directory is the folder that holds mysql.exe, so cmd finds the bare
                ' "mysql" typed below there first. Its closing backslash is left out: Mono keeps it as
                ' part of the folder's name and then cmd does not start.
                myProcess(i).StartInfo.WorkingDirectory = temp_dir.TrimEnd("\"c)
                ' Redirecting standard input requires UseShellExecute to be False, as it is set
                ' above.
                myProcess(i).StartInfo.RedirectStandardInput = True
                myProcess(i).StartInfo.RedirectStandardOutput = True
                myProcess(i).StartInfo.WindowStyle = ProcessWindowStyle.Hidden
                myProcess(i).StartInfo.CreateNoWindow = True
                myProcess(i).StartInfo.UseShellExecute = False
                myProcess(i).Start()
                ' The mysql line is typed into cmd as if at its prompt, and the < redirect makes
                ' cmd feed the dump file to mysql as input.
                Dim myStreamWriter As StreamWriter = myProcess(i).StandardInput
                Dim myStreamReader As StreamReader = myProcess(i).StandardOutput


                ' DirectoryDati is expected to end with a backslash, as Button1B_2_Click leaves
                ' it, so the file name from the list is appended directly. FullName gives the
                ' absolute path that is passed to mysql.
                Dim fi As New FileInfo(DirectoryDati + ListView3B_2.Items(i).Text)
                tmpPath = fi.FullName
                myStreamWriter.WriteLine("mysql -u " + QuoteArg(myusername) + " -h" + QuoteArg(myhost) + " -P" + NumericUpDown1B_1.Value.ToString + " --password=" + QuoteArg(mypassword) + " --force < " + QuoteArg(tmpPath))
                ' Closing standard input gives cmd end of input after the one command, so cmd
                ' exits once mysql has finished.
                myStreamWriter.Close()

            Next
        End If
        Timer_polling_ripristino.Enabled = True


    End Sub

    ''' <summary>
    ''' Checks or unchecks every database in ListView2B_1 to match the select-all box; an empty list
    ''' is left as it is.
    ''' </summary>
    Private Sub Ch_2B_1_CheckedChanged(sender As Object, e As EventArgs) Handles SelectAllCheckBox.CheckedChanged
        If ListView2B_1.Items.Count > 0 Then
            For i = 0 To ListView2B_1.Items.Count - 1
                ListView2B_1.Items(i).Checked = SelectAllCheckBox.Checked
            Next
        End If

    End Sub

    ''' <summary>
    ''' Lets the user pick the MySQL tools folder. A folder holding mysql.exe is shown and saved to
    ''' mysqldir.txt in DirectoryIni; any other choice clears the box and shows a warning.
    ''' </summary>
    Private Sub Button1B_1_Click(sender As Object, e As EventArgs) Handles Button1B_1.Click
        Dim svDlg As FolderBrowserDialog = New FolderBrowserDialog

        FolderBrowserDialog1.SelectedPath = DirectoryDati
        Dim res As DialogResult = svDlg.ShowDialog()
        If res = Windows.Forms.DialogResult.OK Then
            Try
                Dim myPath As String = svDlg.SelectedPath
                If File.Exists(myPath + "\mysql.exe") Then
                    TextBox1B_4.Text = myPath
                    File.WriteAllText(DirectoryIni + "\mysqldir.txt", TextBox1B_4.Text)
                Else
                    TextBox1B_4.Text = ""
                    MessageBox.Show(Dizionario.StringaTesto(2845), "HD35AP-S", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If

            Catch ex As Exception
                ' Throw ex rethrows the exception from this point, so its stack trace starts here
                ' rather than where it was raised.
                Throw ex
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Builds the final file name, without extension, for dump i from three parts joined by
    ''' underscores: the database name, a stamp from its listDB entry, and the stamp of the newest
    ''' row of its backup table. Each stamp is twelve zeros when it cannot be read.
    ''' </summary>
    Private Function New_name(i As Integer) As String

        Dim temp As String = _saveDialogFiles(i)
        Dim tempo As String = _saveDialogFiles(i)
        Dim indice As Integer = 0
        ' Entries of listDB are split at ";". Field 0 is matched against the database name and
        ' field 1 is read as a date; the loop stops at the first matching entry.
        Dim item() As String = listDB(i).Split(";")
        For indice = 0 To listDB.Count - 1
            item = listDB(indice).Split(";")
            If item(0) = tempo Then
                Exit For
            End If
        Next


        Dim last_TIME_STAMP As String = "000000000000"
        Dim dataBackupMysqldump As DateTime
        ' TryParse reads the text with the current culture; a false result keeps the twelve zeros
        ' set above.
        If DateTime.TryParse(item(1), dataBackupMysqldump) = True Then
            last_TIME_STAMP = String.Format("{0:0000}", dataBackupMysqldump.Year).Substring(2) & String.Format("{0:00}", dataBackupMysqldump.Month) & String.Format("{0:00}", dataBackupMysqldump.Day) & String.Format("{0:00}", dataBackupMysqldump.Hour) & String.Format("{0:00}", dataBackupMysqldump.Minute) & String.Format("{0:00}", dataBackupMysqldump.Second)
        End If

        Dim dt As New DataTable
        Dim dtRAM As New DataTable
        Dim cmd As MySqlCommand
        Dim sql As String

        ' Same steps as LoadLastTimeStamp but without its Try, so a failing query here throws into
        ' the timer tick that calls this function.
        cmd = New MySqlCommand("USE " + QuoteIdentifier(tempo) + ";", MySQL_Connection)
        cmd.ExecuteNonQuery()

        '------------------------------------------------------------------------------------
        sql = ""
        sql = "CREATE TABLE IF NOT EXISTS " & QuoteIdentifier(tempo) & ".backup ("
        sql += vbCrLf
        sql += "DATE_TIME DATETIME," + vbCrLf
        sql += "backup_type VARCHAR(50)," + vbCrLf
        sql += "PRIMARY KEY (DATE_TIME)) " + vbCrLf
        sql += "ENGINE = MyISAM;"

        cmd = New MySqlCommand(sql, MySQL_Connection)

        cmd.ExecuteNonQuery()
        '------------------------------------------------------------------------------------

        _mySqlAdapter = New MySqlDataAdapter("SELECT * FROM " & QuoteIdentifier(tempo) & ".backup ORDER BY DATE_TIME DESC LIMIT 1;", MySQL_Connection)
        _commandBuilder = New MySqlCommandBuilder(_mySqlAdapter)
        _mySqlAdapter.Fill(dt)
        Dim last_TIME_STAMP_backup As String = "000000000000"
        If dt.Rows.Count > 0 Then
            Dim dataUltimo As DateTime
            ' Item(0) is converted to String for TryParse; a failed parse leaves the twelve zeros.
            If DateTime.TryParse(dt.Rows(0).Item(0), dataUltimo) = True Then
                last_TIME_STAMP_backup = String.Format("{0:0000}", dataUltimo.Year).Substring(2) & String.Format("{0:00}", dataUltimo.Month) & String.Format("{0:00}", dataUltimo.Day) & String.Format("{0:00}", dataUltimo.Hour) & String.Format("{0:00}", dataUltimo.Minute) & String.Format("{0:00}", dataUltimo.Second)

            End If
        End If

        ' Example: a database named plant with neither stamp readable gives
        ' plant_000000000000_000000000000, which is 5 + 1 + 12 + 1 + 12 = 31 characters before the
        ' extension.
        temp = temp + "_" + last_TIME_STAMP + "_" + last_TIME_STAMP_backup

        Return temp
    End Function

    ''' <summary>When the backup started: the backup times that it records are not earlier.</summary>
    Private inizio_backup As Date

    ''' <summary>
    ''' Runs on each tick while backups are running. The first loop refreshes the name and size of
    ''' each temporary file in order and stops at the first process still running, so later rows are
    ''' refreshed only once the earlier ones are done. When no process is running, the second loop
    ''' finishes every dump.
    ''' </summary>
    Private Sub Timer_polling_backup_Tick(sender As Object, e As EventArgs) Handles Timer_polling_backup.Tick
        Dim res As DialogResult

        Dim terminati As Boolean = True 'spegnere timer quando tutti i processi sono finiti
        For i = 0 To Me._ownProcesses.Length - 1
            Dim fi As FileInfo

            '-----------------------------------------------------
            fi = New FileInfo(DirectoryDati + _saveDialogFiles(i) + estensione_temporanea)

            '------------------------------------------------------------------------------
            ListView2B_2.Items(i).SubItems(0).Text = _saveDialogFiles(i) + estensione_temporanea
            ' The size is read from the file that Bt_backup_Click created empty, so it shows 0
            ' until mysqldump writes to it.
            ListView2B_2.Items(i).SubItems(1).Text = fi.Length.ToString
            '-----------------------------------------------------------------------------
            If (Me._ownProcesses(i).HasExited = False) Then
                terminati = False
                Exit For
            End If
        Next
        '-----------------------------------------------------------------------------------------


        If terminati Then 'STO ASPETTANDO CHE TUTTI I PROCESSI SIANO TERMINATI ......OK 
            '--------------------------------------------
            Timer_polling_backup.Enabled = False
            ' The timer is stopped before the message boxes below because a WinForms timer keeps
            ' ticking while a modal dialog is open. falliti collects the names of the failed
            ' databases, one per line.
            Dim falliti As String = ""
            '-------------------------------------------------------------
            For i = 0 To Me._ownProcesses.Length - 1
                Dim fi As FileInfo
                fi = New FileInfo(DirectoryDati + _saveDialogFiles(i) + estensione_temporanea)
                ' New_name runs for every dump, failed ones included. Its queries switch the
                ' shared connection to that database with USE and create the backup table if it is
                ' missing.
                Dim nuovo_nome_senza_estensione As String = New_name(i)
                ' A dump that exited with an error (a wrong password, an unknown host) keeps its
                ' .tmp file and is named in the message below; the backup time recorded for it is
                ' taken back, so the next incremental backup starts from the last one that worked.
                If _ownProcesses(i).ExitCode <> 0 Then
                    ' The time is passed as a parameter in yyyy-MM-dd HH:mm:ss form. The database
                    ' name cannot be a parameter, so it is backtick-quoted instead.
                    Dim cmd As New MySqlCommand("DELETE FROM " & QuoteIdentifier(_saveDialogFiles(i)) & ".backup WHERE DATE_TIME >= @inizio;", MySQL_Connection)
                    cmd.Parameters.AddWithValue("@inizio", inizio_backup.ToString("yyyy-MM-dd HH:mm:ss"))
                    cmd.ExecuteNonQuery()
                    falliti = falliti & vbCrLf & _saveDialogFiles(i)
                    Continue For
                End If
                '-------------------------------------------------------
                'Rename file sql
                File.Copy(DirectoryDati + _saveDialogFiles(i) + estensione_temporanea, DirectoryDati + nuovo_nome_senza_estensione + estensione_finale, True)
                ' The temporary file is deleted only after the copy above, with overwrite on, has
                ' replaced any earlier file of the final name.
                File.Delete(DirectoryDati + _saveDialogFiles(i) + estensione_temporanea)
                '------------------------------------------------------------------------------------------------------------------------------------------------
                fi = New FileInfo(DirectoryDati + nuovo_nome_senza_estensione + estensione_finale)
                ' Row i now shows the final name and the size of the renamed file.
                ListView2B_2.Items(i).SubItems(0).Text = nuovo_nome_senza_estensione + estensione_finale
                ListView2B_2.Items(i).SubItems(1).Text = fi.Length.ToString
                '-------------------------------------------------------------------------------
            Next
            ' One message for the whole run: success only when no dump failed, otherwise the list
            ' of failed databases.
            If falliti = "" Then
                res = MessageBox.Show(Dizionario.StringaTesto(2840), "HD35AP-S", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                res = MessageBox.Show(Dizionario.StringaTesto(2943) & vbCrLf & falliti, "HD35AP-S", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
            bt_backup.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Polls the restore processes. Rows get state image 1 in list order up to the first process
    ''' still running. Once every process has exited, the exit codes are collected, the processes
    ''' are closed and bt_restore is enabled again.
    ''' </summary>
    Private Sub Timer_polling_ripristino_Tick(sender As Object, e As EventArgs) Handles Timer_polling_ripristino.Tick
        Dim res As DialogResult
        Dim terminati As Boolean = True 'spegnere timer quando tutti i processi sono finiti
        For i = 0 To Me.myProcess.Length - 1
            ' A row is marked done only when it and every earlier process have exited. A restore
            ' that exited with an error (a wrong password, an unknown host) is not marked, and is
            ' named in the message below.
            If (Me.myProcess(i).HasExited = False) Then
                terminati = False
                Exit For
            End If
            If myProcess(i).ExitCode = 0 Then ListView3B_2.Items(i).StateImageIndex = 1 '-----aggiornamento stato campo (OK)
        Next
        If terminati Then
            Dim falliti As String = ""
            For i = 0 To Me.myProcess.Length - 1
                If myProcess(i).ExitCode <> 0 Then falliti = falliti & vbCrLf & ListView3B_2.Items(i).Text
                ' Close comes after ExitCode has been read, because reading ExitCode after Close
                ' throws.
                myProcess(i).Close()
            Next
            Timer_polling_ripristino.Enabled = False
            bt_restore.Enabled = True
            If falliti = "" Then
                res = MessageBox.Show(Dizionario.StringaTesto(2843), "HD35AP-S", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                res = MessageBox.Show(Dizionario.StringaTesto(2943) & vbCrLf & falliti, "HD35AP-S", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Fills ListView3B_1 with the files of DirectoryDati whose extension equals estensione_finale,
    ''' with the size in bytes in the second column. FileInfo.Extension includes the leading dot, so
    ''' estensione_finale only matches when it also starts with one.
    ''' </summary>
    Private Sub LoadFileBackup()
        'ListView3B_1
        Dim di As New IO.DirectoryInfo(DirectoryDati)
        ' GetFiles with no arguments lists only the top folder, not its subfolders.
        Dim aryFi As IO.FileInfo() = di.GetFiles()
        Dim fi As IO.FileInfo
        ListView3B_1.Items.Clear()
        Label3B_1.Text = DirectoryDati
        For Each fi In aryFi
            If fi.Extension = estensione_finale Then
                Dim svDlg As ListViewItem = ListView3B_1.Items.Add(fi.Name, 0)
                svDlg.SubItems.Add(CStr(fi.Length))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Copies the selected files to the restore list, skipping any name Cerca already finds there,
    ''' so these buttons never add a name twice. The size subitem is taken from the left-hand row.
    ''' </summary>
    Private Sub Bt_3B_1_Click(sender As Object, e As EventArgs) Handles bt_3B_1.Click
        'Aggiunge i file selezionati dalla lista di sinistra (ListView3B_1) in quella a destra (ListView3B_2) dei files da ripristinare
        If ListView3B_1.SelectedItems.Count > 0 Then
            For i = 0 To ListView3B_1.SelectedItems.Count - 1
                If Cerca(ListView3B_1.SelectedItems(i).Text, Me.ListView3B_2) = False Then
                    Dim svDlg As ListViewItem = ListView3B_2.Items.Add(ListView3B_1.SelectedItems(i).Text, 0)
                    svDlg.SubItems.Add(ListView3B_1.SelectedItems(i).SubItems(1))
                End If

            Next
        End If

    End Sub

    ''' <summary>
    ''' Linear search by item Text; an empty list returns False.
    ''' </summary>
    Private Function Cerca(elementoDaCercare As String, listaDoveCercare As ListView) As Boolean
        If (listaDoveCercare.Items.Count > 0) Then
            For i = 0 To listaDoveCercare.Items.Count - 1
                If elementoDaCercare = listaDoveCercare.Items(i).Text Then Return True
            Next
        End If
        Return False
    End Function

    Private Sub Bt_3B_2_Click(sender As Object, e As EventArgs) Handles bt_3B_2.Click
        'Rimuove gli elementi selezionati al momento della lista destra (ListView3B_2) dei files da ripristinare
        If ListView3B_2.SelectedItems.Count > 0 Then
            ' Items are removed from the last selected one back to the first because each removal
            ' shrinks SelectedItems; going backwards keeps the indexes still to visit valid.
            For i = ListView3B_2.SelectedItems.Count - 1 To 0 Step -1
                ListView3B_2.SelectedItems(i).Remove()
            Next
        End If
    End Sub

    Private Sub Bt_3B_3_Click(sender As Object, e As EventArgs) Handles bt_3B_3.Click
        'Aggiunge i file dalla lista di sinistra (ListView3B_1) in quella a destra (ListView3B_2) dei files da ripristinare
        If ListView3B_1.Items.Count > 0 Then
            ' Same as the selected-items copy, but over every file in the left list.
            For i = 0 To ListView3B_1.Items.Count - 1
                If Cerca(ListView3B_1.Items(i).Text, Me.ListView3B_2) = False Then
                    Dim svDlg As ListViewItem = ListView3B_2.Items.Add(ListView3B_1.Items(i).Text, 0)
                    svDlg.SubItems.Add(ListView3B_1.Items(i).SubItems(1))
                End If
            Next
        End If

    End Sub

    Private Sub Bt_3B_4_Click(sender As Object, e As EventArgs) Handles bt_3B_4.Click
        'pulisce la lista dei files da ripristinare
        ListView3B_2.Items.Clear()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

    End Sub

    ''' <summary>
    ''' Handles three buttons the same way: arg_help_view is set to the help page before a new
    ''' FormHelpView is created and shown without blocking this form.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click, Button2.Click, Button4.Click
        arg_help_view = "MySQLBackup.htm"
        Dim nuovo As New FormHelpView
        nuovo.Show()
    End Sub

    ''' <summary>
    ''' Sets the data folder used for dump and restore files and shows it on three labels.
    ''' </summary>
    Private Sub Button1B_2_Click(sender As Object, e As EventArgs) Handles Button1B_2.Click
        Dim svDlg As FolderBrowserDialog = New FolderBrowserDialog

        FolderBrowserDialog1.SelectedPath = DirectoryDati
        Dim res As DialogResult = svDlg.ShowDialog()
        If res = Windows.Forms.DialogResult.OK Then
            Try
                Dim myPath As String = svDlg.SelectedPath
                TextBox1B_5.Text = myPath
                DirectoryDati = TextBox1B_5.Text.Trim()
                ' A backslash is added when missing because every path in this form is built as
                ' DirectoryDati plus a file name, with no separator in between.
                If Not DirectoryDati.EndsWith("\") Then DirectoryDati = DirectoryDati + "\"
                Label2B_4.Text = DirectoryDati
                Label3B_1.Text = DirectoryDati
                Label3B_3.Text = DirectoryDati
            Catch ex As Exception
                Throw ex
            End Try

        End If
    End Sub

End Class
