' Runs the main window's startup once it is first shown, plus the helpers around it. The Shown
' handler works through a fixed sequence: an optional database setup dialog, the regulated-mode
' login and permission flags, timers, a local server account check, opening the shared
' MySQL_Connection, reading the start options file, schema creation and upgrades, window state,
' and email-sender registration. Global flags such as fg_chiudi_programma, fg_MySQL_Connect and
' startMinimized are set by one step and read by later ones, so the order of steps matters. The
' other methods handle menu and zoom toggles, write an edited grid cell back to the INFONET table,
' and convert every user table to utf8, rebuilding indexes that are too long.
Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs once, when the form is first displayed. Each later step depends on flags set by the
    ''' earlier ones, so reordering the blocks changes which dialogs appear and whether the form
    ''' stays open.
    ''' </summary>
    Private Sub MDIParent1_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        ' Showing and repainting the window first means it is already drawn behind the modal
        ' dialogs that may follow.
        Me.Visible = True
        Me.Refresh()

        '----------------
        ' BUG SE DALLO STARTUP MI TROVO 2 FINESTRE CHILD ATTIVATE (STAT E REALTIME) LANCIA UNA EXCEPTION.
        ' AGGIUNGENDO QST RIGHE PARE NON VADA IN ERRORE.
        ToolStrip_L2_x.Focus()
        Strip_Connet.Select()
        ' Closing is assumed from here on. The non-regulated branch clears this flag. In the
        ' regulated branch it stays True unless it changes while the account dialog is open, and
        ' in that case the form closes below.
        fg_chiudi_programma = True

        ' AVVISO ALL UTENTE SE MANCA ANCORA CONFIGURAZIONE MYSQL
        If Not fg_CFR21_part11 Then
            ' The setup dialog opens only outside regulated mode, and only while the
            ' first-connection flag is set.
            If fg_first_Mysql_connection Then
                MessageBox.Show(StringaTesto(3904), NOME_EVTAVIA, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ' fg_setup_instruments is raised only for as long as the modal dialog is open and
                ' is cleared as soon as ShowDialog returns.
                fg_setup_instruments = True
                Dim NuovoForm2 As New FormImposta_MySQL
                NuovoForm2.ShowDialog()
                fg_setup_instruments = False
            End If
        End If

        ' ALL'APERTURA... NESSUNA MODALITA' HA VALORE
        fg_on_cfr = True


        ' GESTIONE UTENTE CFR... PER 21 CFR PART11
        If fg_CFR21_part11 Then
            ' The logo colour shows the key flag: green when fg_kwkey_cfr is set, red otherwise.
            ' The separators and the activity, user and instruments items are shown only in
            ' regulated mode.
            ToolStripMenuItem_logo_cfr21.Visible = True
            If fg_kwkey_cfr Then
                ToolStripMenuItem_logo_cfr21.BackColor = Color.Green
            Else
                ToolStripMenuItem_logo_cfr21.BackColor = Color.Red
            End If
            Strip_Activity.Visible = True
            Strip_User.Visible = True
            ToolStripButton2.Visible = True
            AttivitaToolStripMenuItem.Visible = True
            SetupUserToolStripMenuItem.Visible = True
            InstrumentsToolStripMenuItem.Visible = True
            ToolStripSeparator22.Visible = True
            ToolStripSeparator23.Visible = True
            ' This call is modal, so the permission read and the connection-state update run only
            ' after the account dialog closes. The permissions are read only if the close flag was
            ' cleared meanwhile.
            Form_account_user.ShowDialog()
            If Not fg_chiudi_programma Then
                Leggi_abilitazioni_database()
            End If
            StatoDellaConnessione()
            ' fg_on_cfr goes back to False only in regulated mode. Without it, the flag set just
            ' above stays True.
            fg_on_cfr = False
        Else
            fg_chiudi_programma = False
        End If


        ' FACCIO PARTIRE COMUNQUE COME SE FOSSE OPERATOR FIN DALL'INIZIO
        StartTimer3()
        ' Both timers start before the close check, so they run even when the form is about to
        ' close.
        StartTimer4()


        ' Reaching this point with the flag still set happens only in regulated mode, when the
        ' account dialog did not clear it. Exit Sub skips all database work.
        If fg_chiudi_programma Then
            Me.Close()
            Exit Sub
        End If

        '----------------
        Try
            ' Any exception from the local account check is swallowed, including a non-numeric
            ' port in CUInt. Startup then goes on to open the main connection.
            VerificaUtente()
        Catch ex As Exception
        End Try

        Try
            'Open connection
            Dim MySqlString As String
            ' No database is named, so later statements qualify names or issue USE.
            ' AllowUserVariables lets SQL text use @variables. ConvertZeroDateTime returns zero
            ' dates as DateTime.MinValue instead of failing.
            MySqlString = (New MySql.Data.MySqlClient.MySqlConnectionStringBuilder With {.Server = Server_MySQL_Text, .Port = CUInt(Port_MySQL_Text), .UserID = UserId_MySQL_Text, .Password = Password_MySQL_Text, .AllowUserVariables = True, .ConvertZeroDateTime = True}).ConnectionString
            MySQL_Connection = New MySql.Data.MySqlClient.MySqlConnection(MySqlString)

            'Open connection
            MySQL_Connection.Open()

            ' The green status, and the copy on the SQL viewer form, are set only outside
            ' regulated mode. The viewer is updated only if its handle already exists, so no
            ' hidden instance is created here.
            If Not fg_CFR21_part11 Then
                MySQL_status.Text = StringaTesto(2481) & " " & Server_MySQL_Text & ":" & Port_MySQL_Text
                MySQL_status.BackColor = Color.Green
                MySQL_status.ForeColor = Color.White

                If FormViewSQL.IsHandleCreated Then
                    With FormViewSQL
                        .MySQL_status.Text = StringaTesto(2481) & " " & Server_MySQL_Text & ":" & Port_MySQL_Text
                        .MySQL_status.ToolTipText = StringaTesto(2481) & " " & Server_MySQL_Text
                        .MySQL_status.BackColor = Color.Green
                        .MySQL_status.ForeColor = Color.White
                    End With
                End If
            End If
        Catch ex As Exception
            ' A failed Open, or a port that is not a number, lands here. The status turns red, the
            ' connection flag is cleared, and the startup options are still read. Everything after
            ' the Try is then skipped: schema work, alarm lists, window state, version check and
            ' email setup.
            MessageBox.Show(StringaTesto(2479) & " " & ex.Message, NOME_EVTAVIA, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            MySQL_status.Text = StringaTesto(2482)
            MySQL_status.BackColor = Color.Red
            MySQL_status.ForeColor = Color.White

            fg_MySQL_Connect = False
            LoadConfig()
            Exit Sub
        End Try

        ' This runs in both modes, so in regulated mode the status gets its text here but none of
        ' the colours set above.
        MySQL_status.Text = StringaTesto(2481) & " " & Server_MySQL_Text & ":" & Port_MySQL_Text

        fg_MySQL_Connect = True
        ' LoadConfig must run before the startMinimized test below, because that flag is filled
        ' from the start options file.
        LoadConfig()

        ' The result is kept in a global so that later code can read it.
        fg_MySQL_Version57 = ControlloVersioneMySQL()
        ' The wait cursor covers the stored-procedure creation. It is reset by hand, so an
        ' exception from either call would leave it showing.
        Cursor = Cursors.WaitCursor
        CreoDataBase_StoreProcedure()
        StoreProcedure_InstrFirmVerColumnChange()
        Cursor = Cursors.Default
        ' ESEGUO VARI ALTER TABLE
        '---------------------------------
        Me.Refresh()
        ' The wait form is shown without blocking. The UI thread is busy running the alters, so
        ' the explicit Refresh calls are what get both windows painted. Errors from adding the
        ' columns are ignored, and the wait form always closes.
        FormWaitAggiornamentoDataBase.Show()
        Me.Refresh()
        FormWaitAggiornamentoDataBase.Refresh()
        Try
            ' AGGIUNGO COLONNE ALLA INFONET PER L'HD35AP-S
            AlterTableInfonet.AggiungiColonne()
        Catch ex As Exception
        End Try

        Me.Refresh()
        FormWaitAggiornamentoDataBase.Close()
        Me.Refresh()

        ' SetGlobalModeMysql returns at once when there is no connection. On this path the flag is
        ' always True.
        SetGlobalModeMysql()

        CreoTabella_Alarm_list()
        AggiornaListaAllarmi()

        ' The fixed splitter size and limits apply only when opening maximized. The minimized
        ' start hides the form entirely and leaves the tray icon, with its balloon, as the visible
        ' sign that the program is running.
        If Not startMinimized Then
            Me.WindowState = Windows.Forms.FormWindowState.Maximized
            SplitContainer3.Size = New System.Drawing.Size(1016, 541)
            SplitContainer3.SplitterDistance = 164
            SplitContainer3.TabIndex = 40
            SplitContainer3.Panel2MinSize = 280
        Else
            Me.WindowState = Windows.Forms.FormWindowState.Minimized
            NotifyIcon1.Visible = True
            NotifyIcon1.ShowBalloonTip(10, "System", StringaTesto(4475), ToolTipIcon.Info)
            Me.Hide()
        End If

        CheckForNewVersion_http()


        CreoDataBase_InfoUSER_MySQL()
        Form_SoftwareEmail.CreoDataBase_Master_EmailSender()
        Form_SoftwareEmail.LeggoDataBase_Master_EmailSender()
        ' After the read, an empty pcSoftwareEmail means no sender row was stored, so this
        ' machine's name is saved as the sender.
        If pcSoftwareEmail = "" Then
            Form_SoftwareEmail.SalvoDataBase_Master_EmailSender(NomeDelMioPC, "1", False)
        End If
        ' This is set last, only after every startup step has completed.
        fg_user_on = True
        '---------------------------------


    End Sub
    ''' <summary>
    ''' Ensures that the hd35ap_s database exists and removes ONLY_FULL_GROUP_BY from the
    ''' server-wide sql_mode. A global setting affects sessions opened afterwards, not ones already
    ''' open. Failures, such as missing privileges, are ignored.
    ''' </summary>
    Private Sub SetGlobalModeMysql()

        If Not fg_MySQL_Connect Then Exit Sub
        Try
            Dim name As String = "hd35ap_s"
            Dim cmd As MySql.Data.MySqlClient.MySqlCommand = New MySql.Data.MySqlClient.MySqlCommand("create database if not exists " + name + ";", MySQL_Connection)
            cmd.ExecuteNonQuery()

            ' Esegui la query che modifica la sql_mode
            cmd = New MySql.Data.MySqlClient.MySqlCommand("SET GLOBAL sql_mode = REPLACE(@@sql_mode, 'ONLY_FULL_GROUP_BY', '');", MySQL_Connection)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
        End Try

    End Sub
    Sub VerificaUtente()
        If String.Equals(Server_MySQL_Text.Trim(), "localhost", StringComparison.OrdinalIgnoreCase) OrElse
           Server_MySQL_Text.Trim() = "127.0.0.1" OrElse
           Server_MySQL_Text.Trim() = "::1" Then

            ' This connects with the configured credentials, not separate administrator ones, so
            ' the statements below succeed only if that account already has user-management
            ' rights.
            Dim rootConnectionString As String = (New MySql.Data.MySqlClient.MySqlConnectionStringBuilder With {.Server = "localhost", .Port = CUInt(Port_MySQL_Text), .Database = "mysql", .UserID = UserId_MySQL_Text, .Password = Password_MySQL_Text}).ConnectionString

            Using rootConnection As New MySql.Data.MySqlClient.MySqlConnection(rootConnectionString)
                Try
                    rootConnection.Open()

                    Dim useDb As New MySql.Data.MySqlClient.MySqlCommand("USE mysql;", rootConnection)
                    useDb.ExecuteNonQuery()

                    ' Both values are escaped because they are placed inside quoted SQL literals
                    ' rather than passed as parameters.
                    Dim userEsc As String = MySql.Data.MySqlClient.MySqlHelper.EscapeString(UserId_MySQL_Text)
                    Dim passwordEsc As String = MySql.Data.MySqlClient.MySqlHelper.EscapeString(Password_MySQL_Text)

                    ' Verifica l'esistenza dell'utente
                    Dim checkUser As New MySql.Data.MySqlClient.MySqlCommand($"SELECT COUNT(*) FROM user WHERE user = '{userEsc}' AND host = '%';", rootConnection)
                    ' Only the host '%' entry is counted. A user that exists only for 'localhost'
                    ' still counts as 0 and gets a new '%' entry.
                    Dim userExists As Integer = Convert.ToInt32(checkUser.ExecuteScalar())

                    If userExists = 0 Then
                        Dim createUser As New MySql.Data.MySqlClient.MySqlCommand($"CREATE USER '{userEsc}'@'%' IDENTIFIED BY '{passwordEsc}';", rootConnection)
                        createUser.ExecuteNonQuery()
                    End If

                    ' Concedi i privilegi
                    Dim grantCmd As New MySql.Data.MySqlClient.MySqlCommand($"GRANT ALL PRIVILEGES ON *.* TO '{userEsc}'@'%';", rootConnection)
                    ' The grant runs every time, whether the user was just created or already
                    ' existed.
                    grantCmd.ExecuteNonQuery()

                    Dim flushCmd As New MySql.Data.MySqlClient.MySqlCommand("FLUSH PRIVILEGES;", rootConnection)
                    flushCmd.ExecuteNonQuery()
                Catch ex As MySql.Data.MySqlClient.MySqlException
                Finally
                    ' Only MySqlException is caught here. Any other exception propagates to the
                    ' caller, which ignores it. The Using block would also close the connection.
                    rootConnection.Close()
                End Try
            End Using
        End If
    End Sub
    ''' <summary>
    ''' Converts every table in every non-system database to utf8 with utf8_general_ci. When a
    ''' conversion fails because a key becomes too long, it shortens the affected index prefixes and
    ''' tries again. Everything runs on one connection.
    ''' </summary>
    Private Sub Alter_AllTable()
        Dim connectionString As String
        connectionString = (New MySql.Data.MySqlClient.MySqlConnectionStringBuilder With {.Server = Server_MySQL_Text, .Port = CUInt(Port_MySQL_Text), .UserID = UserId_MySQL_Text, .Password = Password_MySQL_Text, .AllowUserVariables = True, .ConvertZeroDateTime = True}).ConnectionString
        Using mySqlConnection = New MySql.Data.MySqlClient.MySqlConnection(connectionString)
            Try
                mySqlConnection.Open()

                ' Query per ottenere la lista di tutti i database nel server
                Dim showDatabasesQuery As String = "SHOW DATABASES;"

                ' Lista per memorizzare i nomi dei database
                Dim databaseList As New List(Of String)()

                ' Esegui la query per ottenere i nomi dei database
                Using command As New MySql.Data.MySqlClient.MySqlCommand(showDatabasesQuery, mySqlConnection)
                    ' The names are buffered into a list because the connection cannot run other
                    ' commands while this reader is open. The same pattern is used for tables,
                    ' indexes and columns below.
                    Using reader As MySql.Data.MySqlClient.MySqlDataReader = command.ExecuteReader()
                        While reader.Read()
                            ' Aggiungi il nome del database alla lista
                            Dim dbName As String = reader.GetString(0)

                            ' Escludi i database specificati
                            If Not dbName.Equals("information_schema") AndAlso
                               Not dbName.Equals("mysql") AndAlso
                               Not dbName.Equals("performance_schema") AndAlso
                               Not dbName.Equals("sys") Then
                                databaseList.Add(dbName)
                            End If
                        End While
                    End Using
                End Using

                ' Per ogni database, ottieni tutte le tabelle
                For Each dbName As String In databaseList
                    ' USE switches the connection's current database, which is what SHOW TABLES
                    ' and DATABASE() in the column query rely on.
                    Dim useDbQuery As String = $"USE {QuoteIdentifier(dbName)};"

                    Using commandUseDb As New MySql.Data.MySqlClient.MySqlCommand(useDbQuery, mySqlConnection)
                        commandUseDb.ExecuteNonQuery()
                    End Using

                    ' Query per ottenere tutte le tabelle nel database
                    Dim showTablesQuery As String = "SHOW TABLES;"

                    ' Lista per memorizzare i nomi delle tabelle
                    Dim tableList As New List(Of String)()

                    ' Esegui la query per ottenere i nomi delle tabelle
                    Using commandTables As New MySql.Data.MySqlClient.MySqlCommand(showTablesQuery, mySqlConnection)
                        Using readerTables As MySql.Data.MySqlClient.MySqlDataReader = commandTables.ExecuteReader()
                            While readerTables.Read()
                                ' Aggiungi il nome della tabella alla lista
                                tableList.Add(readerTables.GetString(0))
                            End While
                        End Using
                    End Using

                    ' Per ogni tabella, alter table per impostare collation
                    For Each tableName As String In tableList
                        Try
                            ' Each table has its own Try, so a key-length failure is repaired per
                            ' table. Any other MySqlException is rethrown, and the outer Catch
                            ' then ends the whole pass.
                            Dim alterTableQuery As String = $"ALTER TABLE {QuoteIdentifier(tableName)} CONVERT TO CHARACTER SET utf8 COLLATE utf8_general_ci;"

                            Using commandAlterTable As New MySql.Data.MySqlClient.MySqlCommand(alterTableQuery, mySqlConnection)
                                commandAlterTable.ExecuteNonQuery()
                            End Using
                        Catch ex As MySql.Data.MySqlClient.MySqlException
                            ' The error is recognised only by its message text. The repair
                            ' rebuilds indexes and then runs the conversion again inside this
                            ' Catch, so a second failure escapes to the outer handler and stops
                            ' all remaining tables.
                            If ex.Message.Contains("Specified key was too long") Then
                                ' Gestisci l'errore chiave troppo lunga
                                Console.WriteLine($"Errore di chiave troppo lunga nella tabella {tableName}. Modifica della lunghezza degli indici...")

                                ' Ottieni informazioni sull'indice per la tabella corrente
                                Dim showIndexQuery As String = $"SHOW INDEX FROM {QuoteIdentifier(tableName)};"

                                ' Esegui la query per ottenere informazioni sull'indice
                                Dim indexInfoList As New List(Of Tuple(Of String, String, Boolean, String, String))()

                                ' SHOW INDEX returns one row per indexed column. Each row is
                                ' stored as name, column, non-unique flag, prefix length ("" when
                                ' the whole column is indexed) and index type.
                                Using commandIndex As New MySql.Data.MySqlClient.MySqlCommand(showIndexQuery, mySqlConnection)
                                    Using readerIndex As MySql.Data.MySqlClient.MySqlDataReader = commandIndex.ExecuteReader()
                                        While readerIndex.Read()
                                            ' Ottieni il nome dell'indice e la colonna
                                            Dim indexName As String = readerIndex.GetString("Key_name")
                                            Dim columnName As String = readerIndex.GetString("Column_name")
                                            Dim nonUnique As Boolean = Convert.ToInt32(readerIndex("Non_unique")) <> 0
                                            Dim subPart As String = If(IsDBNull(readerIndex("Sub_part")), "", readerIndex("Sub_part").ToString())
                                            Dim indexType As String = readerIndex.GetString("Index_type")

                                            indexInfoList.Add(Tuple.Create(indexName, columnName, nonUnique, subPart, indexType))
                                        End While
                                    End Using
                                End Using

                                ' Colonne di testo piu' lunghe di 191 caratteri
                                Dim longTextColumns As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
                                ' Only character columns declared longer than 191 are candidates
                                ' for shortening.
                                Using commandColumns As New MySql.Data.MySqlClient.MySqlCommand("SELECT COLUMN_NAME FROM information_schema.COLUMNS WHERE TABLE_SCHEMA = DATABASE() AND TABLE_NAME = @tableName AND CHARACTER_SET_NAME IS NOT NULL AND CHARACTER_MAXIMUM_LENGTH > 191;", mySqlConnection)
                                    commandColumns.Parameters.AddWithValue("@tableName", tableName)
                                    Using readerColumns As MySql.Data.MySqlClient.MySqlDataReader = commandColumns.ExecuteReader()
                                        While readerColumns.Read()
                                            longTextColumns.Add(readerColumns.GetString(0))
                                        End While
                                    End Using
                                End Using

                                ' Distinct index names are kept in first-seen order, so each index
                                ' is rebuilt once even when it spans several columns.
                                Dim indexNames As New List(Of String)()
                                For Each indexInfo As Tuple(Of String, String, Boolean, String, String) In indexInfoList
                                    If Not indexNames.Contains(indexInfo.Item1) Then indexNames.Add(indexInfo.Item1)
                                Next

                                ' Per ciascun indice, modifica la lunghezza
                                For Each indexName As String In indexNames
                                    Dim parts As New List(Of String)()
                                    Dim needsPrefix As Boolean = False
                                    Dim isUnique As Boolean = False
                                    Dim indexType As String = ""

                                    ' For each column of the index: a long text column with no
                                    ' prefix, or a prefix above 191, gets a prefix of 191. For
                                    ' example, VARCHAR(255) indexed whole becomes `col`(191), a
                                    ' prefix of 200 becomes 191, a prefix of 150 stays, and a
                                    ' VARCHAR(100) column is left as it is.
                                    For Each indexInfo As Tuple(Of String, String, Boolean, String, String) In indexInfoList
                                        If indexInfo.Item1 <> indexName Then Continue For
                                        isUnique = Not indexInfo.Item3
                                        indexType = indexInfo.Item5
                                        Dim subPart As String = indexInfo.Item4
                                        If longTextColumns.Contains(indexInfo.Item2) AndAlso (subPart = "" OrElse CInt(subPart) > 191) Then
                                            subPart = "191"
                                            needsPrefix = True
                                        End If
                                        parts.Add(QuoteIdentifier(indexInfo.Item2) & If(subPart = "", "", $"({subPart})"))
                                    Next

                                    ' An index is rebuilt only if at least one of its columns was
                                    ' shortened. FULLTEXT and SPATIAL indexes are skipped even
                                    ' then.
                                    If Not needsPrefix OrElse indexType = "FULLTEXT" OrElse indexType = "SPATIAL" Then Continue For

                                    ' PRIMARY cannot be dropped by name, so it uses the
                                    ' primary-key clauses. Other indexes keep their name and their
                                    ' uniqueness, which comes from the negated Non_unique value.
                                    Dim dropClause As String = If(indexName = "PRIMARY", "DROP PRIMARY KEY", $"DROP INDEX {QuoteIdentifier(indexName)}")
                                    Dim addClause As String = If(indexName = "PRIMARY", "ADD PRIMARY KEY", If(isUnique, $"ADD UNIQUE INDEX {QuoteIdentifier(indexName)}", $"ADD INDEX {QuoteIdentifier(indexName)}"))

                                    ' The drop and the add are in one ALTER, so the table is never
                                    ' left without the index between two statements.
                                    Dim alterIndexQuery As String = $"ALTER TABLE {QuoteIdentifier(tableName)} {dropClause}, {addClause} ({String.Join(", ", parts)});"

                                    Using commandAlterIndex As New MySql.Data.MySqlClient.MySqlCommand(alterIndexQuery, mySqlConnection)
                                        commandAlterIndex.ExecuteNonQuery()
                                    End Using
                                Next

                                ' Dopo aver modificato gli indici, ripeti l'ALTER TABLE per la collation
                                Dim alterTableAfterIndexChangeQuery As String = $"ALTER TABLE {QuoteIdentifier(tableName)} CONVERT TO CHARACTER SET utf8 COLLATE utf8_general_ci;"

                                Using commandAlterTableAfterIndexChange As New MySql.Data.MySqlClient.MySqlCommand(alterTableAfterIndexChangeQuery, mySqlConnection)
                                    commandAlterTableAfterIndexChange.ExecuteNonQuery()
                                End Using
                            Else
                                ' Rilancia l'eccezione per gestire altri errori
                                Throw
                            End If
                        End Try
                    Next
                Next

                ' Chiudi la connessione
                mySqlConnection.Close()

                ' Success and failure are reported only on the console. The UI gets no report.
                Console.WriteLine("La collation di tutte le tabelle in tutti i database è stata modificata con successo.")
            Catch ex As MySql.Data.MySqlClient.MySqlException
                Console.WriteLine("Errore: " & ex.Message)
            End Try
        End Using

    End Sub

    ''' <summary>
    ''' Reads startSetup.txt into the global start options and applies two of them: the
    ''' startup-shortcut check and an automatic connection when startWithProg is set.
    ''' </summary>
    Private Sub LoadConfig()

        ' A missing file is first created with defaults. The stamp is twelve digits: a four-digit
        ' year keeps its last two digits, followed by two digits each for month, day, hour, minute
        ' and second.
        Try
            ' leggo setup salvato...
            If Not IO.File.Exists(DirectoryIni & "startSetup.txt") Then
                Dim tmp_day As Date = Now()
                Dim NowStr As String = String.Format("{0:0000}", tmp_day.Year).Substring(2) & String.Format("{0:00}", tmp_day.Month) & String.Format("{0:00}", tmp_day.Day) & String.Format("{0:00}", tmp_day.Hour) & String.Format("{0:00}", tmp_day.Minute) & String.Format("{0:00}", tmp_day.Second)
                Dim editContent As String
                editContent = ""
                editContent = editContent & "startWithProg" & "=" & "False" & vbCrLf
                editContent = editContent & "startRNFrom" & "=" & "3" & vbCrLf
                editContent = editContent & "startRN_FromDate" & "=" & NowStr & vbCrLf
                editContent = editContent & "startMinimized" & "=" & "False" & vbCrLf
                editContent = editContent & "speedRN" & "=" & "1" & vbCrLf
                IO.File.WriteAllText(DirectoryIni & "startSetup.txt", editContent, System.Text.Encoding.UTF8)
            End If

            Dim fromFile As String
            fromFile = IO.File.ReadAllText(DirectoryIni & "startSetup.txt")
            Dim fromFileArr() As String
            fromFileArr = fromFile.Split(vbCrLf)
            For i As Integer = 0 To fromFileArr.Length - 1
                ' Trim strips spaces and any leftover line-break character around each line, so
                ' keys compare exactly.
                fromFileArr(i) = fromFileArr(i).Trim()
                ' Lines without "=" are skipped. Only the text between the first and second "=" is
                ' used as the value. Unknown keys are ignored, and a repeated key takes its last
                ' value.
                Dim setup() As String = fromFileArr(i).Split("=")
                If setup.Length < 2 Then Continue For
                setup(0) = setup(0).Trim()
                setup(1) = setup(1).Trim()

                If setup(0) = "startWithProg" Then
                    ' Only the exact text "False" gives False. Any other value, including "false",
                    ' counts as True.
                    If setup(1) = "False" Then
                        startWithProg = False
                    Else
                        startWithProg = True
                    End If
                End If
                If setup(0) = "startRNFrom" Then
                    startRNFrom = setup(1)
                End If
                If setup(0) = "startRN_FromDate" Then
                    startRN_FromDate = setup(1)
                End If
                If setup(0) = "startMinimized" Then
                    If setup(1) = "False" Then
                        startMinimized = False
                    Else
                        startMinimized = True
                    End If
                End If
                If setup(0) = "speedRN" Then
                    speedRN = setup(1)
                End If
            Next

        Catch ex As Exception
            ' Any read or write failure falls back to the same defaults that a new file would
            ' contain, with the stamp taken from the current time.
            startWithProg = False
            startRNFrom = "3"
            Dim tmp_day As Date = Now()
            startRN_FromDate = String.Format("{0:0000}", tmp_day.Year).Substring(2) & String.Format("{0:00}", tmp_day.Month) & String.Format("{0:00}", tmp_day.Day) & String.Format("{0:00}", tmp_day.Hour) & String.Format("{0:00}", tmp_day.Minute) & String.Format("{0:00}", tmp_day.Second)
            startMinimized = False
            speedRN = 1
        End Try


        Try
            winStart = False
            ' The shortcut in the user's Startup programs folder decides winStart. When it exists,
            ' the device combo is preset to startWithSN.
            If IO.File.Exists(My.Computer.FileSystem.SpecialDirectories.Programs & "\Startup\HD35AP-S.lnk") Then
                winStart = True
                m_comboDeviceList.Text = startWithSN
            End If


            ' Memory dumping follows the auto-connect option. Errors from Connessione are
            ' swallowed by this Catch.
            fg_dumpMemory = startWithProg

            ' SE PREVISTO LO STARTUP.. INIZIALIZZO COMUNICAZIONE
            If startWithProg Then
                Connessione()
            End If
        Catch ex As Exception
        End Try


    End Sub
    ' SELEZIONA O DESELEZIONA LA VISIBILITA' DELLA CONSOLE RS232
    Private Sub ViewSerialCommandToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ViewSerialCommandToolStripMenuItem.Click
        ' Each handler resets the screen-saver timeout first. The panel collapses whenever the
        ' menu check is cleared.
        ReinizializzaTimeoutScreenSaver()
        ViewSerialCommandToolStripMenuItem.Checked = Not (ViewSerialCommandToolStripMenuItem.Checked)
        SplitContainer4.Panel2Collapsed = Not (ViewSerialCommandToolStripMenuItem.Checked)
    End Sub
    Private Sub ToolsMenu_Click(sender As Object, e As System.EventArgs) Handles ToolsMenu.Click

        ReinizializzaTimeoutScreenSaver()

        ' While a connection state above zero is active, the item is disabled and the
        ' regulated-mode permissions are not applied.
        If statoConnessione > 0 Then
            ToolStripMenuItem7.Enabled = False
        Else
            ToolStripMenuItem7.Enabled = True
            Abilitazioni_cfr()
        End If

    End Sub
    ''' <summary>
    ''' Writes an edited grid cell back to the INFONET table of the selected domain. The cell turns
    ''' yellow while the change is pending and stays yellow if the update fails.
    ''' </summary>
    Private Sub ModificaNomeGruppo(ByVal val As String, ByVal cellRow As String, ByVal cellCol As String)

        dataGridView_Principale.Rows(cellRow).Cells(CInt(cellCol)).Style.BackColor = Color.Yellow

        Dim ipSel As String = dataGridView_Principale.Rows(cellRow).Cells(0).Value.ToString
        Dim columnName As String = ""
        Try
            ' Prendo il nome del dominio selezionato e sa in quale dataBase Mysql devo salvare il nome del gruppo
            Dim dominio As String = Info_AP(matr).UserCode

            'prendo il nome della colonna
            Dim NomiColonne As New DataTable
            ' The column name comes from the table's schema at the same index as the grid cell.
            ' This relies on the grid's columns being in the same order as the INFONET columns.
            Dim DA As MySql.Data.MySqlClient.MySqlDataAdapter = New MySql.Data.MySqlClient.MySqlDataAdapter("SELECT * FROM " & QuoteIdentifier(dominio) + ".INFONET", MySQL_Connection)
            Dim CB As MySql.Data.MySqlClient.MySqlCommandBuilder = New MySql.Data.MySqlClient.MySqlCommandBuilder(DA)
            DA.Fill(NomiColonne)
            ' If this lookup throws a MySqlException, columnName stays empty when the update below
            ' runs.
            columnName = NomiColonne.Columns(CInt(cellCol)).ColumnName
        Catch ex As MySql.Data.MySqlClient.MySqlException
        End Try

        ' aggiorno il database su mySql...
        Try


            Dim dominio As String = Info_AP(matr).UserCode
            ' The row is matched by AddrID, using the value in the grid row's first cell. The new
            ' value is passed as a parameter.
            Dim updateQuery As String = "UPDATE " + QuoteIdentifier(dominio) + ".INFONET SET " + QuoteIdentifier(columnName) + "=@val WHERE AddrID=@addrID;"
            Dim cmd As MySql.Data.MySqlClient.MySqlCommand = New MySql.Data.MySqlClient.MySqlCommand(updateQuery, MySQL_Connection)
            cmd.Parameters.AddWithValue("@val", val)
            cmd.Parameters.AddWithValue("@addrID", ipSel)
            cmd.ExecuteNonQuery()

            ' On success the alternating row colour is restored: even rows white, odd rows light
            ' gray. For example, row 3 becomes light gray.
            If CInt(cellRow) Mod 2 = 0 Then
                dataGridView_Principale.Rows(cellRow).Cells(CInt(cellCol)).Style.BackColor = Color.White
            Else
                dataGridView_Principale.Rows(cellRow).Cells(CInt(cellCol)).Style.BackColor = Color.LightGray
            End If

        Catch ex As MySql.Data.MySqlClient.MySqlException
            dataGridView_Principale.Rows(cellRow).Cells(CInt(cellCol)).Style.BackColor = Color.Yellow
        End Try


    End Sub

    ''' <summary>
    ''' Double-clicking any of these labels, or clicking the button, toggles a full-view mode.
    ''' Zooming in hides the toolbar, the menu, the window border and the left panel.
    ''' </summary>
    Private Sub Button2_Click_1(sender As System.Object, e As System.EventArgs) Handles Button2.Click, TableLayoutPanel12.DoubleClick, Label_GroupName.DoubleClick, Label_UserCode.DoubleClick, Label_InstrSN.DoubleClick, Label_InstrModel.DoubleClick, Label31.DoubleClick, Label30.DoubleClick, Label29.DoubleClick, Label28.DoubleClick, Label32.DoubleClick, Label39.DoubleClick, Label38.DoubleClick, Label37.DoubleClick, Label36.DoubleClick, Label35.DoubleClick, Label34.DoubleClick, Label33.DoubleClick, Label72.DoubleClick, Label_TimeStamp.DoubleClick
        ReinizializzaTimeoutScreenSaver()
        fg_zoom_in = Not fg_zoom_in
        If fg_zoom_in Then
            ToolStrip_L2_x.Visible = False
            MenuStrip.Visible = False
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            SplitContainer3.Panel1Collapsed = True
            Button2.Image = My.Resources.navigate_minus3

        Else
            ' When zooming out, the toolbar and Panel32 follow their View menu checks instead of
            ' simply being shown. Panel32 is changed only on this path.
            ToolStrip_L2_x.Visible = ToolBarToolStripMenuItem.Checked
            Panel32.Visible = StatusBarToolStripMenuItem.Checked
            MenuStrip.Visible = True
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
            SplitContainer3.Panel1Collapsed = False
            Button2.Image = My.Resources.navigate_plus2

        End If
    End Sub
    ' QST PER ORA NON SI USANO MA SI PUO' SFRUTTARE....

    Private Sub SelezionaGrid(ByVal addrSel As String)

        ' These four labels are filled from Info_NET for the current matr and the given address.
        Label_InstrModel.Text = Info_NET(matr, addrSel).InstrModel
        Label_InstrSN.Text = Info_NET(matr, addrSel).InstrSN
        Label_UserCode.Text = Info_NET(matr, addrSel).UserCode
        Label_GroupName.Text = Info_NET(matr, addrSel).GroupName
    End Sub

End Class
