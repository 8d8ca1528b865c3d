Imports MySql.Data.MySqlClient
Partial Public Class FormViewSQL
    Inherits Form

    ''' <summary>
    ''' Loads the rows for tree node e into a new DataSet named after e.Text and returns it. It
    ''' never returns Nothing. The depth of e picks the work: level 0 walks a whole collection,
    ''' level 1 reads the info_ tables of a database, level 2 reads one device table with its alarm
    ''' rows, and level 3 reads one measure with its alarm rows. Side effects: ds_stat and
    ''' Variabili.ElencoDelleQuery are replaced, Variabili.sql_query is appended to, da and cb are
    ''' replaced, a level 1 call changes the connection's default database, and a level 2 call
    ''' rewrites e.Name.
    ''' </summary>
    Private Function Load_dataMySQL(e As TreeNode) As DataSet

        Dim q_string As String = ""
        ' Every result table lands here except the level 3 probe fills, which go to ds first. A
        ' Fill into a key that already exists appends rows to that DataTable instead of adding a
        ' second one.
        Dim dsLocal As New DataSet(e.Text)
        ' ds_stat is reset on every call to an empty set with the same name as the returned one;
        ' nothing in this method fills it.
        ds_stat = New DataSet(e.Text)
        ' Scratch set used only by the level 3 underflow, not-defined, overflow and error probes.
        Dim ds As New DataSet

        Dim q_items As String = ""
        Dim q_items_type As String = ""
        Dim q_items_um As String = ""
        Dim q_items_res As String = ""
        Dim q_items_MAX As String = ""
        Dim q_items_MIN As String = ""
        Dim q_items_AVG As String = ""
        Dim q_items_STD As String = ""
        Dim db_name As String = ""
        Dim table_name As String = ""
        Dim nome_query As String = ""
        Dim nome_query2 As String = ""

        ' TreeNode.Level is zero-based, so 0 is a root node of the tree.
        Dim livello As Integer = e.Level
        Dim nome_tabella As String = e.Text
        Dim tabella_Carica_Dati As String = ""

        ' The query list is rebuilt on every call, while sql_query below is only appended to here
        ' and never reset by this method.
        Variabili.ElencoDelleQuery = New List(Of String)
        Variabili.ElencoDelleQuery.Clear()
        Try

            'Se il livello è 1 sono sul Nodo Relativo al Database
            Select Case livello
                ' Level 0 does nothing unless fg_select_collezione is set; otherwise an empty
                ' dsLocal comes back.
                Case 0
                    'è stata selezionata una collezione
                    If fg_select_collezione Then
                        fg_nodo = True

                        Dim childNodes_first_level As New List(Of TreeNode)
                        Dim childNodes_second_level As New List(Of TreeNode)
                        Dim childNodes_third_level As New List(Of TreeNode)
                        'seleziono il database
                        childNodes_first_level = GetChildren(e)


                        ' The walk goes three levels under e. First-level nodes give the database
                        ' part of the table name, second-level nodes give the table, and
                        ' third-level nodes give the measures. A second-level node with no
                        ' children produces no query at all.
                        If childNodes_first_level.Count > 0 Then
                            'Ora prelevo i figli delle tabelle:
                            For t1 = 0 To childNodes_first_level.Count - 1
                                'prelevo le Tabelle del primo livello di Modbus (nel caso di red lion329) 
                                'secondo livello Bacnet240

                                childNodes_second_level = GetChildren(childNodes_first_level(t1))

                                If childNodes_second_level.Count > 0 Then
                                    'Ora prelevo i figli delle tabelle:
                                    For t2 = 0 To childNodes_second_level.Count - 1
                                        'prelevo le Tabelle del primo livello di Modbus (nel caso di red lion329) 
                                        'secondo livello Bacnet240
                                        'terzo livello 
                                        childNodes_third_level = GetChildren(childNodes_second_level(t2))
                                        If childNodes_third_level.Count > 0 Then
                                            'Eseguo la query che carica i nodi della TV
                                            q_items = "DATE_TIME,DATE_DOUBLE"

                                            'preparo per chiedere MEAS e Type e UM per tutte le misure del Tipo di ED selezionato o Virtuale selezionato
                                            For t3 = 0 To childNodes_third_level.Count - 1
                                                ' Children whose Text equals
                                                ' Dizionario.StringaTesto(2444) are left out of
                                                ' every column list and every alarm query.
                                                If childNodes_third_level(t3).Text <> Dizionario.StringaTesto(2444) Then
                                                    'controllo che il nome della MEAS scelta non sia 'Non Utilizzata'
                                                    q_items_type = childNodes_third_level(t3).Name.Trim.Replace("MEAS_", "")
                                                    ' For children MEAS_1 and MEAS_3 this yields
                                                    ' "DATE_TIME,DATE_DOUBLE,MEAS_1,UM_1,TYPE_1,MEAS_3,UM_3,TYPE_3".
                                                    ' The part after "MEAS_" must match the suffix of
                                                    ' the UM_ and TYPE_ columns.
                                                    q_items = q_items & "," & childNodes_third_level(t3).Name & ",UM_" & q_items_type & ",TYPE_" & q_items_type
                                                End If
                                            Next

                                            ' Cleared so that no name from the previous
                                            ' second-level node can carry over.
                                            table_name = ""
                                            'se le misure sono del tipo Bacnet240 estraggo il nome della tabella 'montaggio #1' da 'montaggio #1[1]' che è il Dev"
                                            If childNodes_second_level(t2).Name.Contains("[") Then
                                                ' Only the text before the first "[" is kept,
                                                ' trimmed, so "dev [2]" gives "dev".
                                                Dim tmp_name() As String = childNodes_second_level(t2).Name.Split("[")
                                                table_name = tmp_name(0).Trim
                                            Else
                                                table_name = childNodes_second_level(t2).Name
                                            End If
                                            ' nome_tabella drops the bracket suffix because it is
                                            ' the SQL table. tabella_Carica_Dati keeps the suffix
                                            ' because it only feeds the result keys.
                                            nome_tabella = childNodes_first_level(t1).Name & "." & table_name
                                            tabella_Carica_Dati = childNodes_first_level(t1).Name & "." & childNodes_second_level(t2).Name
                                            ' From_DateMySQL and To_DateMySQL are pasted in as
                                            ' they are, so they must already be complete SQL
                                            ' literals. BETWEEN includes both ends, and rows come
                                            ' out in ascending DATE_TIME.
                                            q_string = "SELECT " & q_items & " FROM " & nome_tabella & " WHERE DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"
                                            ' Only the range query is recorded. The newest-row
                                            ' query used when fg_cercaDati is set runs but is
                                            ' never recorded.
                                            If fg_cercaDati = False Then
                                                'aggiungo la query nell'elenco Variabili.ElencoDelleQuery
                                                Variabili.ElencoDelleQuery.Add(q_string)
                                                Variabili.sql_query = Variabili.sql_query + q_string + vbCrLf
                                                ' The part kept is what follows the first "_" of the
                                                ' second-level name, so "dev_ab_cd" gives "ab_cd". A
                                                ' name with no "_" is kept whole. Every occurrence
                                                ' of the prefix plus "_" is removed, so "dev_dev_x"
                                                ' gives "x".
                                                Dim mac_tmp() = childNodes_second_level(t2).Name.Split("_")
                                                Dim mac = childNodes_second_level(t2).Name.Replace(mac_tmp(0) & "_", "")
                                                Variabili.sql_query = Variabili.sql_query + "select * from " + childNodes_first_level(t1).Name + ".infonet where MacAddress='" + mac + "'" + vbCrLf
                                            End If
                                            If fg_cercaDati = True Then
                                                ' With fg_cercaDati set, the date range is dropped
                                                ' and only the newest row is read, using the fixed
                                                ' columns MEAS_1 to MEAS_12 whatever the tree holds.
                                                ' If the table lacks any of those columns, Fill
                                                ' fails and no measure table is added.
                                                q_items = "DATE_TIME,DATE_DOUBLE,MEAS_1,MEAS_2,MEAS_3,MEAS_4,MEAS_5,MEAS_6,MEAS_7,MEAS_8,MEAS_9,MEAS_10,MEAS_11,MEAS_12"
                                                q_string = "SELECT " & q_items & " FROM " & nome_tabella & " ORDER BY DATE_TIME DESC LIMIT 1;"

                                            End If

                                            ' Only mySqlDataAdapter_alarm is filled. da and cb are
                                            ' built on the same text and end the call holding the
                                            ' adapter for the last query built.
                                            Dim mySqlDataAdapter_alarm As New MySqlDataAdapter(q_string, MySQL_View_Connection)
                                            ' When using DataAdapter, you use a CommandBuilder object. This is only necessary if you need
                                            ' to write changes back to a database or if they datasource doesn't allow some actions (eg sorting).

                                            Dim builder As New MySqlCommandBuilder(mySqlDataAdapter_alarm)
                                            da = New MySqlDataAdapter(q_string, MySQL_View_Connection)
                                            cb = New MySqlCommandBuilder(da)

                                            Try
                                                ' Example: e.Name "root", first-level "db1" and
                                                ' second-level "dev[2]" give the key
                                                ' "root-db1-dev[2]-measure".
                                                Dim nome_oggetto_datagrid As String = e.Name & "-" & tabella_Carica_Dati.Replace(".", "-")
                                                nome_oggetto_datagrid += "-measure"

                                                ' A failing query is swallowed here. No table is
                                                ' added under that key, and the walk goes on with
                                                ' the next query.
                                                mySqlDataAdapter_alarm.Fill(dsLocal, nome_oggetto_datagrid)

                                            Catch ex As Exception

                                            End Try

                                            ' Low and high alarm tables are gated by their marker
                                            ' flags, while the underflow, not-defined, overflow
                                            ' and error tables below are always queried. At level
                                            ' 0 none of the alarm queries look at fg_cercaDati, so
                                            ' they keep the date range.
                                            If fg_alarm_LOW_marker = True Then
                                                'don't use timestamp parameter in the query cause sync it is not a continuos acquisition
                                                q_items = "DATE_TIME,DATE_DOUBLE"

                                                'preparo per chiedere MEAS e Type e UM per tutte le misure del Tipo di ED selezionato o Virtuale selezionato
                                                If childNodes_third_level.Count > 0 Then
                                                    ' q_items is reset once before this loop and grows
                                                    ' with each measure. So the query for a later
                                                    ' measure also selects the columns of every earlier
                                                    ' one: with MEAS_1 and MEAS_2, the second query
                                                    ' selects both sets and filters on E02_1.
                                                    For t3 = 0 To childNodes_third_level.Count - 1
                                                        If childNodes_third_level(t3).Text <> Dizionario.StringaTesto(2444) Then
                                                            'controllo che il nome della MEAS scelta non sia 'Non Utilizzata'
                                                            q_items_type = childNodes_third_level(t3).Name.Trim.Replace("MEAS_", "")
                                                            q_items = q_items & "," & childNodes_third_level(t3).Name & ",UM_" & q_items_type & ",TYPE_" & q_items_type
                                                            'modifico che fare le query solo su un bit
                                                            Dim item As Integer = q_items_type
                                                            ' "{0:00}" pads to at least two digits, so 7 gives
                                                            ' "E07_1" and 12 gives "E12_1". The digit after the
                                                            ' underscore matches the key suffix: _1 low_alarm,
                                                            ' _2 high_alarm, _3 underflow_table, _4
                                                            ' notdef_table, _5 overflow_table, _6 error_table.
                                                            Dim type_alarm_low = "E" & String.Format("{0:00}", item) & "_1"
                                                            q_string = "SELECT " & q_items & " FROM " & nome_tabella & " WHERE " & type_alarm_low & " = 1 AND DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"
                                                            mySqlDataAdapter_alarm = New MySqlDataAdapter(q_string, MySQL_View_Connection)
                                                            ' When using DataAdapter, you use a CommandBuilder object. This is only necessary if you need
                                                            ' to write changes back to a database or if they datasource doesn't allow some actions (eg sorting).

                                                            builder = New MySqlCommandBuilder(mySqlDataAdapter_alarm)
                                                            da = New MySqlDataAdapter(q_string, MySQL_View_Connection)
                                                            cb = New MySqlCommandBuilder(da)

                                                            Try
                                                                Dim nome_oggetto_datagrid As String = e.Name & "-" & tabella_Carica_Dati.Replace(".", "-")
                                                                ' Each measure gets its own key, e.g.
                                                                ' "root-db1-dev[2]-MEAS_2-low_alarm", so alarm rows
                                                                ' of different measures never merge.
                                                                nome_oggetto_datagrid += "-" + childNodes_third_level(t3).Name.Trim + "-" + "low_alarm"

                                                                mySqlDataAdapter_alarm.Fill(dsLocal, nome_oggetto_datagrid)

                                                            Catch ex As Exception

                                                            End Try
                                                        End If
                                                    Next
                                                End If
                                            End If
                                            ' Same shape as the low block, with flag suffix _2 and
                                            ' key suffix high_alarm. q_items is reset again so the
                                            ' low block's columns do not carry over.
                                            If fg_alarm_HIGH_marker = True Then
                                                'don't use timestamp parameter in the query cause sync it is not a continuos acquisition
                                                q_items = "DATE_TIME,DATE_DOUBLE"

                                                'preparo per chiedere MEAS e Type e UM per tutte le misure del Tipo di ED selezionato o Virtuale selezionato
                                                If childNodes_third_level.Count > 0 Then
                                                    For t3 = 0 To childNodes_third_level.Count - 1
                                                        If childNodes_third_level(t3).Text <> Dizionario.StringaTesto(2444) Then
                                                            'controllo che il nome della MEAS scelta non sia 'Non Utilizzata'
                                                            q_items_type = childNodes_third_level(t3).Name.Trim.Replace("MEAS_", "")
                                                            q_items = q_items & "," & childNodes_third_level(t3).Name & ",UM_" & q_items_type & ",TYPE_" & q_items_type
                                                            'modifico che fare le query solo su un bit
                                                            Dim item As Integer = q_items_type
                                                            Dim type_alarm_high = "E" & String.Format("{0:00}", item) & "_2"
                                                            q_string = "SELECT " & q_items & " FROM " & nome_tabella & " WHERE " & type_alarm_high & " = 1 AND DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"
                                                            mySqlDataAdapter_alarm = New MySqlDataAdapter(q_string, MySQL_View_Connection)
                                                            ' When using DataAdapter, you use a CommandBuilder object. This is only necessary if you need
                                                            ' to write changes back to a database or if they datasource doesn't allow some actions (eg sorting).

                                                            builder = New MySqlCommandBuilder(mySqlDataAdapter_alarm)
                                                            da = New MySqlDataAdapter(q_string, MySQL_View_Connection)
                                                            cb = New MySqlCommandBuilder(da)

                                                            Try
                                                                Dim nome_oggetto_datagrid As String = e.Name & "-" & tabella_Carica_Dati.Replace(".", "-")
                                                                nome_oggetto_datagrid += "-" + childNodes_third_level(t3).Name.Trim + "-" + "high_alarm"


                                                                mySqlDataAdapter_alarm.Fill(dsLocal, nome_oggetto_datagrid)

                                                            Catch ex As Exception

                                                            End Try
                                                        End If
                                                    Next
                                                End If
                                            End If

                                            'don't use timestamp parameter in the query cause sync it is not a continuos acquisition
                                            q_items = "DATE_TIME,DATE_DOUBLE"

                                            'preparo per chiedere MEAS e Type e UM per tutte le misure del Tipo di ED selezionato o Virtuale selezionato
                                            If childNodes_third_level.Count > 0 Then
                                                ' This block and the three after it have no flag.
                                                ' They run for every table that has measures,
                                                ' whatever fg_alarm_LOW_marker and
                                                ' fg_alarm_HIGH_marker say.
                                                For t3 = 0 To childNodes_third_level.Count - 1
                                                    If childNodes_third_level(t3).Text <> Dizionario.StringaTesto(2444) Then
                                                        'controllo che il nome della MEAS scelta non sia 'Non Utilizzata'
                                                        q_items_type = childNodes_third_level(t3).Name.Trim.Replace("MEAS_", "")
                                                        q_items = q_items & "," & childNodes_third_level(t3).Name & ",UM_" & q_items_type & ",TYPE_" & q_items_type
                                                        'modifico che fare le query solo su un bit
                                                        Dim item As Integer = q_items_type
                                                        ' Example: "MEAS_3" gives "E03_3".
                                                        Dim type_alarm_Underflow = "E" & String.Format("{0:00}", item) & "_3"
                                                        q_string = "SELECT " & q_items & " FROM " & nome_tabella & " WHERE " & type_alarm_Underflow & " = 1 AND DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"
                                                        mySqlDataAdapter_alarm = New MySqlDataAdapter(q_string, MySQL_View_Connection)
                                                        ' When using DataAdapter, you use a CommandBuilder object. This is only necessary if you need
                                                        ' to write changes back to a database or if they datasource doesn't allow some actions (eg sorting).

                                                        builder = New MySqlCommandBuilder(mySqlDataAdapter_alarm)
                                                        da = New MySqlDataAdapter(q_string, MySQL_View_Connection)
                                                        cb = New MySqlCommandBuilder(da)

                                                        Try
                                                            Dim nome_oggetto_datagrid As String = e.Name & "-" & tabella_Carica_Dati.Replace(".", "-")
                                                            nome_oggetto_datagrid += "-" + childNodes_third_level(t3).Name.Trim + "-" + "underflow_table"

                                                            mySqlDataAdapter_alarm.Fill(dsLocal, nome_oggetto_datagrid)

                                                        Catch ex As Exception

                                                        End Try
                                                    End If
                                                Next
                                            End If

                                            'don't use timestamp parameter in the query cause sync it is not a continuos acquisition
                                            q_items = "DATE_TIME,DATE_DOUBLE"

                                            'preparo per chiedere MEAS e Type e UM per tutte le misure del Tipo di ED selezionato o Virtuale selezionato
                                            If childNodes_third_level.Count > 0 Then
                                                For t3 = 0 To childNodes_third_level.Count - 1
                                                    If childNodes_third_level(t3).Text <> Dizionario.StringaTesto(2444) Then
                                                        'controllo che il nome della MEAS scelta non sia 'Non Utilizzata'
                                                        q_items_type = childNodes_third_level(t3).Name.Trim.Replace("MEAS_", "")
                                                        q_items = q_items & "," & childNodes_third_level(t3).Name & ",UM_" & q_items_type & ",TYPE_" & q_items_type
                                                        'modifico che fare le query solo su un bit
                                                        Dim item As Integer = q_items_type
                                                        ' Example: "MEAS_3" gives "E03_4".
                                                        Dim type_alarm_Notdefine = "E" & String.Format("{0:00}", item) & "_4"
                                                        q_string = "SELECT " & q_items & " FROM " & nome_tabella & " WHERE " & type_alarm_Notdefine & " = 1 AND DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"
                                                        mySqlDataAdapter_alarm = New MySqlDataAdapter(q_string, MySQL_View_Connection)
                                                        ' When using DataAdapter, you use a CommandBuilder object. This is only necessary if you need
                                                        ' to write changes back to a database or if they datasource doesn't allow some actions (eg sorting).

                                                        builder = New MySqlCommandBuilder(mySqlDataAdapter_alarm)
                                                        da = New MySqlDataAdapter(q_string, MySQL_View_Connection)
                                                        cb = New MySqlCommandBuilder(da)

                                                        Try
                                                            Dim nome_oggetto_datagrid As String = e.Name & "-" & tabella_Carica_Dati.Replace(".", "-")
                                                            nome_oggetto_datagrid += "-" + childNodes_third_level(t3).Name.Trim + "-" + "notdef_table"

                                                            mySqlDataAdapter_alarm.Fill(dsLocal, nome_oggetto_datagrid)

                                                        Catch ex As Exception

                                                        End Try
                                                    End If
                                                Next
                                            End If

                                            'don't use timestamp parameter in the query cause sync it is not a continuos acquisition
                                            q_items = "DATE_TIME,DATE_DOUBLE"

                                            'preparo per chiedere MEAS e Type e UM per tutte le misure del Tipo di ED selezionato o Virtuale selezionato
                                            If childNodes_third_level.Count > 0 Then
                                                For t3 = 0 To childNodes_third_level.Count - 1
                                                    If childNodes_third_level(t3).Text <> Dizionario.StringaTesto(2444) Then
                                                        'controllo che il nome della MEAS scelta non sia 'Non Utilizzata'
                                                        q_items_type = childNodes_third_level(t3).Name.Trim.Replace("MEAS_", "")
                                                        q_items = q_items & "," & childNodes_third_level(t3).Name & ",UM_" & q_items_type & ",TYPE_" & q_items_type
                                                        'modifico che fare le query solo su un bit
                                                        Dim item As Integer = q_items_type
                                                        ' Example: "MEAS_3" gives "E03_5".
                                                        Dim type_alarm_Overflow = "E" & String.Format("{0:00}", item) & "_5"
                                                        q_string = "SELECT " & q_items & " FROM " & nome_tabella & " WHERE " & type_alarm_Overflow & " = 1 AND DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"
                                                        mySqlDataAdapter_alarm = New MySqlDataAdapter(q_string, MySQL_View_Connection)
                                                        ' When using DataAdapter, you use a CommandBuilder object. This is only necessary if you need
                                                        ' to write changes back to a database or if they datasource doesn't allow some actions (eg sorting).

                                                        builder = New MySqlCommandBuilder(mySqlDataAdapter_alarm)
                                                        da = New MySqlDataAdapter(q_string, MySQL_View_Connection)
                                                        cb = New MySqlCommandBuilder(da)

                                                        Try
                                                            Dim nome_oggetto_datagrid As String = e.Name & "-" & tabella_Carica_Dati.Replace(".", "-")
                                                            nome_oggetto_datagrid += "-" + childNodes_third_level(t3).Name.Trim + "-" + "overflow_table"

                                                            mySqlDataAdapter_alarm.Fill(dsLocal, nome_oggetto_datagrid)

                                                        Catch ex As Exception

                                                        End Try
                                                    End If
                                                Next
                                            End If

                                            'don't use timestamp parameter in the query cause sync it is not a continuos acquisition
                                            q_items = "DATE_TIME,DATE_DOUBLE"

                                            'preparo per chiedere MEAS e Type e UM per tutte le misure del Tipo di ED selezionato o Virtuale selezionato
                                            If childNodes_third_level.Count > 0 Then
                                                For t3 = 0 To childNodes_third_level.Count - 1
                                                    If childNodes_third_level(t3).Text <> Dizionario.StringaTesto(2444) Then
                                                        'controllo che il nome della MEAS scelta non sia 'Non Utilizzata'
                                                        q_items_type = childNodes_third_level(t3).Name.Trim.Replace("MEAS_", "")
                                                        q_items = q_items & "," & childNodes_third_level(t3).Name & ",UM_" & q_items_type & ",TYPE_" & q_items_type
                                                        'modifico che fare le query solo su un bit
                                                        Dim item As Integer = q_items_type
                                                        ' Example: "MEAS_3" gives "E03_6".
                                                        Dim type_alarm_Error = "E" & String.Format("{0:00}", item) & "_6"
                                                        q_string = "SELECT " & q_items & " FROM " & nome_tabella & " WHERE " & type_alarm_Error & " = 1 AND DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"
                                                        mySqlDataAdapter_alarm = New MySqlDataAdapter(q_string, MySQL_View_Connection)
                                                        ' When using DataAdapter, you use a CommandBuilder object. This is only necessary if you need
                                                        ' to write changes back to a database or if they datasource doesn't allow some actions (eg sorting).

                                                        builder = New MySqlCommandBuilder(mySqlDataAdapter_alarm)
                                                        da = New MySqlDataAdapter(q_string, MySQL_View_Connection)
                                                        cb = New MySqlCommandBuilder(da)

                                                        Try
                                                            Dim nome_oggetto_datagrid As String = e.Name & "-" & tabella_Carica_Dati.Replace(".", "-")
                                                            nome_oggetto_datagrid += "-" + childNodes_third_level(t3).Name.Trim + "-" + "error_table"

                                                            mySqlDataAdapter_alarm.Fill(dsLocal, nome_oggetto_datagrid)

                                                        Catch ex As Exception

                                                        End Try
                                                    End If
                                                Next
                                            End If

                                        End If
                                    Next
                                End If
                            Next
                        End If

                    End If
                ' Level 1 is a database node. It switches the connection to that database and
                ' reads every table whose name contains "info_".
                Case 1

                    nome_tabella = e.Text
                    fg_nodo = False

                    'seleziono il database

                    Dim cmd_use_db As New MySqlCommand("USE " & nome_tabella, MySQL_View_Connection)
                    ' USE changes the default database of MySQL_View_Connection for every later
                    ' command on it, not just for this call. The connection must already be open.
                    ' A missing database throws to the outer Catch with dsLocal still empty.
                    cmd_use_db.ExecuteNonQuery()


                    'di seguito un ciclo che esegue la query per acquisire tutte le tabelle del Device
                    Dim elenco_tabelle As New List(Of String)
                    Dim query_tabelle As String = "SHOW TABLES;"
                    cmd_use_db = New MySqlCommand(query_tabelle, MySQL_View_Connection)
                    ' The reader is closed before any adapter runs because a MySQL connection
                    ' allows only one open reader at a time.
                    Dim Reader As MySqlDataReader = cmd_use_db.ExecuteReader

                    'Leggo tutte le tabelle ma li colleziono solo se INFO_ è contenuto nella stringa
                    While Reader.Read()
                        ' Names are lowercased before the test, so "INFO_" and "Info_" match too.
                        ' Contains lets the text sit anywhere in the name.
                        table_name = Reader(0).ToString.ToLowerInvariant
                        If table_name.Contains("info_") = True Then
                            elenco_tabelle.Add(nome_tabella & "." & table_name)
                        End If
                    End While

                    Reader.Close()

                    If elenco_tabelle.Count > 0 Then
                        For tab As Integer = 0 To elenco_tabelle.Count - 1
                            ' SELECT * means each info table brings its own columns; the range
                            ' rules are the same as for measure tables.
                            q_string = "SELECT * FROM " & elenco_tabelle(tab) & " WHERE DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"
                            'aggiungo la query nell'elenco Variabili.ElencoDelleQuery
                            Variabili.ElencoDelleQuery.Add(q_string)
                            Variabili.sql_query = Variabili.sql_query + q_string + vbCrLf
                            Dim mySqlDataAdapter_alarm As New MySqlDataAdapter(q_string, MySQL_View_Connection)
                            ' When using DataAdapter, you use a CommandBuilder object. This is only necessary if you need
                            ' to write changes back to a database or if they datasource doesn't allow some actions (eg sorting).

                            Dim builder As New MySqlCommandBuilder(mySqlDataAdapter_alarm)
                            da = New MySqlDataAdapter(q_string, MySQL_View_Connection)
                            cb = New MySqlCommandBuilder(da)

                            Try
                                Dim nome_oggetto_datagrid As String = e.Parent.Name & "-" & elenco_tabelle(tab).Replace(".", "-")

                                mySqlDataAdapter_alarm.Fill(dsLocal, nome_oggetto_datagrid)


                            Catch ex As Exception

                            End Try

                        Next

                    End If

                ' Level 2 is a device or virtual node whose children are its measures.
                Case 2
                    'Questo è il Nodo del tipo ed Device/Virtual

                    'elimino l'eventuale [numero]
                    Dim tmp_name() As String = e.Text.ToLowerInvariant.Trim.Split("[")
                    ' e.Name is overwritten with the lowercased text before the first "[", so
                    ' "ED_X [3]" becomes "ed_x". The node keeps this Name after the call, and
                    ' every key below uses it.
                    e.Name = tmp_name(0).Trim
                    'preparo il nome della tabella 

                    nome_tabella = e.Parent.Text & "." & tmp_name(0).Trim
                    fg_nodo = True

                    ' Nothing is queried unless the stripped name contains "ed_" somewhere;
                    ' otherwise an empty dsLocal is returned.
                    If e.Name.ToLowerInvariant.Contains("ed_") Then

                        q_items = "DATE_TIME,DATE_DOUBLE"

                        Dim childNodes_third_level As New List(Of TreeNode)
                        childNodes_third_level = GetChildren(e)

                        If childNodes_third_level.Count > 0 Then
                            For t3 = 0 To childNodes_third_level.Count - 1
                                If childNodes_third_level(t3).Text <> Dizionario.StringaTesto(2444) Then
                                    q_items_type = childNodes_third_level(t3).Name.Trim.Replace("MEAS_", "")
                                    q_items = q_items & "," & childNodes_third_level(t3).Name & ",UM_" & q_items_type & ",TYPE_" & q_items_type
                                    'QUERY MAX MIN AVG STD
                                    If t3 > 0 Then
                                        q_items_um &= ","
                                        q_items_MAX &= ","
                                        q_items_MIN &= ","
                                        q_items_AVG &= ","
                                        q_items_STD &= ","
                                        q_items_res &= ","
                                    Else
                                        'reset al primo giro
                                        q_items_um = ""
                                        q_items_MAX = ""
                                        q_items_MIN = ""
                                        q_items_AVG = ""
                                        q_items_STD = ""
                                        q_items_res = "DATE_TIME,"
                                    End If
                                    q_items_res &= childNodes_third_level(t3).Name.Trim
                                    q_items_MAX &= childNodes_third_level(t3).Name.Trim.Replace("MEAS", "TYPE") & "," & childNodes_third_level(t3).Name.Trim.Replace("MEAS", "UM") & "," & childNodes_third_level(t3).Name.Trim.Replace("MEAS", "RES") & ",max(" & childNodes_third_level(t3).Name.Trim & ") as 'MAX " & childNodes_third_level(t3).Text & "'"

                                    q_items_MIN &= childNodes_third_level(t3).Name.Trim.Replace("MEAS", "TYPE") & "," & childNodes_third_level(t3).Name.Trim.Replace("MEAS", "UM") & "," & childNodes_third_level(t3).Name.Trim.Replace("MEAS", "RES") & ",min(" & childNodes_third_level(t3).Name.Trim & ") as 'MIN " & childNodes_third_level(t3).Text & "'"

                                    q_items_AVG &= childNodes_third_level(t3).Name.Trim.Replace("MEAS", "TYPE") & "," & childNodes_third_level(t3).Name.Trim.Replace("MEAS", "UM") & "," & childNodes_third_level(t3).Name.Trim.Replace("MEAS", "RES") & ",round(avg(" & childNodes_third_level(t3).Name.Trim & "),2) as 'AVG " & childNodes_third_level(t3).Text & "'"

                                    q_items_STD &= childNodes_third_level(t3).Name.Trim.Replace("MEAS", "TYPE") & "," & childNodes_third_level(t3).Name.Trim.Replace("MEAS", "UM") & "," & childNodes_third_level(t3).Name.Trim.Replace("MEAS", "RES") & ",round(stddev(" & childNodes_third_level(t3).Name.Trim & "),4) as 'STDDEV " & childNodes_third_level(t3).Text & "'"

                                End If
                            Next
                        End If
                        q_items_res = q_items_res.Trim

                        'questa query viene eseguita con il tasto CERCA DATI o alla prima selezione del nodo; la stessa non può essere eseguita successivamente
                        'perchè è legata all'ora. una volta che ho fatto la prima query non posso rilanciarla perchè i dati potrebbero essersi mossi.
                        q_string = "SELECT " & q_items & " FROM " & nome_tabella & " WHERE DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"
                        ' The recorded query is the unfiltered range query. The type filter below
                        ' changes only the query that runs.
                        If fg_cercaDati = False Then
                            'aggiungo la query nell'elenco Variabili.ElencoDelleQuery
                            Variabili.ElencoDelleQuery.Add(q_string)
                            Variabili.sql_query = Variabili.sql_query + q_string + vbCrLf
                            ' The part kept is the text before "[", lowercased, with every "ed_"
                            ' removed, so "ED_X [3]" gives "x". This infonet line goes into the
                            ' text record only and is not run here.
                            Dim mac_tmp() = e.Text.Split("[")
                            Dim mac = mac_tmp(0).Trim.ToLowerInvariant.Replace("ed_", "")
                            Variabili.sql_query = Variabili.sql_query + "select * from " + e.Parent.Text + ".infonet where MacAddress='" + mac + "'" + vbCrLf
                        End If

                        'aggiungo " and type = 'm' or type = 'b'" per evitare di velocizzare il marker
                        If Ck_Alarm_ASYNC.Checked = False Then
                            ' With Ck_Alarm_ASYNC unchecked, only rows with type 'm' or 'b' are
                            ' kept.
                            q_string = "SELECT " & q_items & " FROM " & nome_tabella & " WHERE (type = 'm' or type = 'b') and DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"
                        End If

                        ' Checked last, so fg_cercaDati also overrides the type filter: the query
                        ' reads the newest row only, with the fixed columns MEAS_1 to MEAS_12 and
                        ' no date range.
                        If fg_cercaDati = True Then
                            q_items = "DATE_TIME,DATE_DOUBLE,MEAS_1,MEAS_2,MEAS_3,MEAS_4,MEAS_5,MEAS_6,MEAS_7,MEAS_8,MEAS_9,MEAS_10,MEAS_11,MEAS_12"
                            q_string = "SELECT " & q_items & " FROM " & nome_tabella & " ORDER BY DATE_TIME DESC LIMIT 1;"

                        End If

                        Dim mySqlDataAdapter_alarm As New MySqlDataAdapter(q_string, MySQL_View_Connection)
                        ' When using DataAdapter, you use a CommandBuilder object. This is only necessary if you need
                        ' to write changes back to a database or if they datasource doesn't allow some actions (eg sorting).


                        Dim builder As New MySqlCommandBuilder(mySqlDataAdapter_alarm)
                        da = New MySqlDataAdapter(q_string, MySQL_View_Connection)
                        cb = New MySqlCommandBuilder(da)

                        Try
                            'in questa maniera interroga solo il ED.
                            Dim nome_oggetto_datagrid As String = e.Parent.Parent.Name & "-" & e.Parent.Name & "-" & e.Name & "-measure"

                            ' Example key: "root-db1-ed_x-measure", built from the grandparent,
                            ' the parent and the rewritten e.Name.
                            mySqlDataAdapter_alarm.Fill(dsLocal, nome_oggetto_datagrid)

                        Catch ex As Exception

                        End Try
                        'Nelle righe che seguono interroga anche le tabelle che registrano gli step degli allarmi del tipo selezionato 
                        '-misure-
                        If fg_cercaDati = False Then

                            'Ora provo a solo leggere le tabelle. Ho eliminato il controllo (se siamo sulla pagina di marker allora "OK") perchè ho spostato in altro form l'operazione di visualizzazione 
                            'di QbRealtimeData - QbHisstoricalData

                        End If

                        'se la checkbox dei cerca dati è attiva allora non carico le altre tabelle ma devo fare return visto che è un elemento unico dataset con la sola tabella measure. 
                        If fg_cercaDati = True Then
                            ' With fg_cercaDati set, the result holds only the measure table, and
                            ' no alarm table is added.
                            Return dsLocal
                        End If
                        '-low_allarm-
                        If fg_alarm_LOW_marker = True Then
                            'don't use timestamp parameter in the query cause sync it is not a continuos acquisition
                            q_items = "DATE_TIME,DATE_DOUBLE"
                            'preparo per chiedere MEAS e Type e UM per tutte le misure del Tipo di ED selezionato o Virtuale selezionato
                            Dim childNodes2_third_level As New List(Of TreeNode)
                            ' The children are fetched again for each alarm block. Each block
                            ' starts q_items over from "DATE_TIME,DATE_DOUBLE" and grows it per
                            ' measure, as at level 0.
                            childNodes2_third_level = GetChildren(e)
                            'preparo per chiedere MEAS e Type e UM per tutte le misure del Tipo di ED selezionato o Virtuale selezionato
                            If childNodes2_third_level.Count > 0 Then
                                For t3 = 0 To childNodes2_third_level.Count - 1
                                    If childNodes2_third_level(t3).Text <> Dizionario.StringaTesto(2444) Then
                                        'controllo che il nome della MEAS scelta non sia 'Non Utilizzata'
                                        q_items_type = childNodes2_third_level(t3).Name.Trim.Replace("MEAS_", "")
                                        q_items = q_items & "," & childNodes2_third_level(t3).Name & ",UM_" & q_items_type & ",TYPE_" & q_items_type
                                        'modifico che fare le query solo su un bit
                                        'aggiungo " and type = 'm' or type = 'b'" per evitare di velocizzare il marker
                                        Dim item As Integer = q_items_type
                                        Dim type_alarm_low = "E" & String.Format("{0:00}", item) & "_1"
                                        q_string = "SELECT " & q_items & " FROM " & nome_tabella & " WHERE " & type_alarm_low & " = 1 AND DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"
                                        ' The type filter is added on top of the alarm flag, so a
                                        ' row must satisfy both.
                                        If Ck_Alarm_ASYNC.Checked = False Then
                                            q_string = "SELECT " & q_items & " FROM " & nome_tabella & " WHERE " & type_alarm_low & " = 1 and (type = 'm' or type = 'b') and DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"

                                        End If
                                        mySqlDataAdapter_alarm = New MySqlDataAdapter(q_string, MySQL_View_Connection)
                                        ' When using DataAdapter, you use a CommandBuilder object. This is only necessary if you need
                                        ' to write changes back to a database or if they datasource doesn't allow some actions (eg sorting).
                                        builder = New MySqlCommandBuilder(mySqlDataAdapter_alarm)
                                        da = New MySqlDataAdapter(q_string, MySQL_View_Connection)
                                        cb = New MySqlCommandBuilder(da)

                                        'When manually create a tableAdapter we can re-use adapter and declare only once CommandBulder para. As below

                                        Try
                                            ' Example key: "root-db1-ed_x-MEAS_2-low_alarm".
                                            Dim nome_oggetto_datagrid As String = e.Parent.Parent.Name & "-" & e.Parent.Name & "-" & e.Name & "-" & childNodes2_third_level(t3).Name.Trim & "-" & "low_alarm"

                                            mySqlDataAdapter_alarm.Fill(dsLocal, nome_oggetto_datagrid)

                                        Catch ex As Exception

                                        End Try
                                    End If
                                Next
                            End If
                        End If

                        '-high_allarm-
                        If fg_alarm_HIGH_marker = True Then
                            'don't use timestamp parameter in the query cause sync it is not a continuos acquisition
                            q_items = "DATE_TIME,DATE_DOUBLE"
                            'preparo per chiedere MEAS e Type e UM per tutte le misure del Tipo di ED selezionato o Virtuale selezionato
                            Dim childNodes2_third_level As New List(Of TreeNode)
                            childNodes2_third_level = GetChildren(e)
                            q_items_type = ""
                            'preparo per chiedere MEAS e Type e UM per tutte le misure del Tipo di ED selezionato o Virtuale selezionato
                            If childNodes2_third_level.Count > 0 Then
                                For t3 = 0 To childNodes2_third_level.Count - 1
                                    If childNodes2_third_level(t3).Text <> Dizionario.StringaTesto(2444) Then
                                        'controllo che il nome della MEAS scelta non sia 'Non Utilizzata'
                                        q_items_type = childNodes2_third_level(t3).Name.Trim.Replace("MEAS_", "")
                                        q_items = q_items & "," & childNodes2_third_level(t3).Name & ",UM_" & q_items_type & ",TYPE_" & q_items_type
                                        'modifico che fare le query solo su un bit
                                        'aggiungo " and type = 'm' or type = 'b'" per evitare di velocizzare il marker
                                        Dim item As Integer = q_items_type
                                        Dim type_alarm_high = "E" & String.Format("{0:00}", item) & "_2"
                                        q_string = "SELECT " & q_items & " FROM " & nome_tabella & " WHERE " & type_alarm_high & " = 1 AND DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"
                                        If Ck_Alarm_ASYNC.Checked = False Then
                                            q_string = "SELECT " & q_items & " FROM " & nome_tabella & " WHERE " & type_alarm_high & " = 1 and (type = 'm' or type = 'b') and DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"

                                        End If
                                        mySqlDataAdapter_alarm = New MySqlDataAdapter(q_string, MySQL_View_Connection)
                                        ' When using DataAdapter, you use a CommandBuilder object. This is only necessary if you need
                                        ' to write changes back to a database or if they datasource doesn't allow some actions (eg sorting).

                                        builder = New MySqlCommandBuilder(mySqlDataAdapter_alarm)

                                        'When manually create a tableAdapter we can re-use adapter and declare only once CommandBulder para. As below
                                        da = New MySqlDataAdapter(q_string, MySQL_View_Connection)
                                        cb = New MySqlCommandBuilder(da)
                                        Try
                                            Dim nome_oggetto_datagrid As String = e.Parent.Parent.Name & "-" & e.Parent.Name & "-" & e.Name & "-" & childNodes2_third_level(t3).Name.Trim & "-" & "high_alarm"


                                            mySqlDataAdapter_alarm.Fill(dsLocal, nome_oggetto_datagrid)

                                        Catch ex As Exception

                                        End Try
                                    End If
                                Next
                            End If
                        End If

                        '-underflow_tble-
                        'don't use timestamp parameter in the query cause sync it is not a continuos acquisition
                        q_items = "DATE_TIME,DATE_DOUBLE"
                        'preparo per chiedere MEAS e Type e UM per tutte le misure del Tipo di ED selezionato o Virtuale selezionato
                        Dim childNodes3_third_level As New List(Of TreeNode)
                        ' The underflow, not-defined, overflow and error blocks have no flag. They
                        ' run whenever fg_cercaDati is not set, because of the early return above.
                        childNodes3_third_level = GetChildren(e)
                        'preparo per chiedere MEAS e Type e UM per tutte le misure del Tipo di ED selezionato o Virtuale selezionato
                        q_items_type = ""
                        If childNodes3_third_level.Count > 0 Then
                            For t3 = 0 To childNodes3_third_level.Count - 1
                                If childNodes3_third_level(t3).Text <> Dizionario.StringaTesto(2444) Then
                                    'controllo che il nome della MEAS scelta non sia 'Non Utilizzata'
                                    q_items_type = childNodes3_third_level(t3).Name.Trim.Replace("MEAS_", "")
                                    q_items = q_items & "," & childNodes3_third_level(t3).Name & ",UM_" & q_items_type & ",TYPE_" & q_items_type
                                    'modifico che fare le query solo su un bit
                                    'aggiungo " and type = 'm' or type = 'b'" per evitare di velocizzare il marker

                                    Dim item1 As Integer = q_items_type
                                    ' Example: "MEAS_3" gives "E03_3". A suffix that is not a
                                    ' number throws outside the inner Try and ends the load at the
                                    ' outer Catch.
                                    Dim type_alarm_Underflow = "E" & String.Format("{0:00}", item1) & "_3"
                                    q_string = "SELECT " & q_items & " FROM " & nome_tabella & " WHERE " & type_alarm_Underflow & " = 1 AND DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"
                                    If Ck_Alarm_ASYNC.Checked = False Then
                                        q_string = "SELECT " & q_items & " FROM " & nome_tabella & " WHERE " & type_alarm_Underflow & " = 1 and (type = 'm' or type = 'b') and DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"

                                    End If
                                    mySqlDataAdapter_alarm = New MySqlDataAdapter(q_string, MySQL_View_Connection)
                                    ' When using DataAdapter, you use a CommandBuilder object. This is only necessary if you need
                                    ' to write changes back to a database or if they datasource doesn't allow some actions (eg sorting).

                                    builder = New MySqlCommandBuilder(mySqlDataAdapter_alarm)
                                    da = New MySqlDataAdapter(q_string, MySQL_View_Connection)
                                    cb = New MySqlCommandBuilder(da)


                                    Try
                                        Dim nome_oggetto_datagrid As String = e.Parent.Parent.Name & "-" & e.Parent.Name & "-" & e.Name & "-" & childNodes3_third_level(t3).Name.Trim & "-" & "underflow_table"

                                        mySqlDataAdapter_alarm.Fill(dsLocal, nome_oggetto_datagrid)

                                    Catch ex As Exception

                                    End Try
                                End If
                            Next
                        End If

                        '-notdefine_table-
                        'don't use timestamp parameter in the query cause sync it is not a continuos acquisition
                        q_items = "DATE_TIME,DATE_DOUBLE"
                        'preparo per chiedere MEAS e Type e UM per tutte le misure del Tipo di ED selezionato o Virtuale selezionato
                        Dim childNodes4_third_level As New List(Of TreeNode)
                        childNodes4_third_level = GetChildren(e)
                        'preparo per chiedere MEAS e Type e UM per tutte le misure del Tipo di ED selezionato o Virtuale selezionato
                        q_items_type = ""
                        If childNodes4_third_level.Count > 0 Then
                            For t3 = 0 To childNodes4_third_level.Count - 1
                                If childNodes4_third_level(t3).Text <> Dizionario.StringaTesto(2444) Then
                                    'controllo che il nome della MEAS scelta non sia 'Non Utilizzata'
                                    q_items_type = childNodes4_third_level(t3).Name.Trim.Replace("MEAS_", "")
                                    q_items = q_items & "," & childNodes4_third_level(t3).Name & ",UM_" & q_items_type & ",TYPE_" & q_items_type
                                    'modifico che fare le query solo su un bit
                                    'aggiungo " and type = 'm' or type = 'b'" per evitare di velocizzare il marker
                                    Dim item2 As Integer = q_items_type
                                    ' Example: "MEAS_3" gives "E03_4".
                                    Dim type_alarm_Notdefine = "E" & String.Format("{0:00}", item2) & "_4"
                                    q_string = "SELECT " & q_items & " FROM " & nome_tabella & " WHERE " & type_alarm_Notdefine & " = 1 AND DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"
                                    If Ck_Alarm_ASYNC.Checked = False Then
                                        q_string = "SELECT " & q_items & " FROM " & nome_tabella & " WHERE " & type_alarm_Notdefine & " = 1 and (type = 'm' or type = 'b') and DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"

                                    End If
                                    mySqlDataAdapter_alarm = New MySqlDataAdapter(q_string, MySQL_View_Connection)
                                    ' When using DataAdapter, you use a CommandBuilder object. This is only necessary if you need
                                    ' to write changes back to a database or if they datasource doesn't allow some actions (eg sorting).

                                    builder = New MySqlCommandBuilder(mySqlDataAdapter_alarm)
                                    da = New MySqlDataAdapter(q_string, MySQL_View_Connection)
                                    cb = New MySqlCommandBuilder(da)


                                    Try
                                        Dim nome_oggetto_datagrid As String = e.Parent.Parent.Name & "-" & e.Parent.Name & "-" & e.Name & "-" & childNodes4_third_level(t3).Name.Trim & "-" & "notdef_table"

                                        mySqlDataAdapter_alarm.Fill(dsLocal, nome_oggetto_datagrid)

                                    Catch ex As Exception

                                    End Try
                                End If
                            Next
                        End If

                        '-overflow-table-
                        'don't use timestamp parameter in the query cause sync it is not a continuos acquisition
                        q_items = "DATE_TIME,DATE_DOUBLE"
                        'preparo per chiedere MEAS e Type e UM per tutte le misure del Tipo di ED selezionato o Virtuale selezionato
                        Dim childNodes5_third_level As New List(Of TreeNode)
                        childNodes5_third_level = GetChildren(e)
                        'preparo per chiedere MEAS e Type e UM per tutte le misure del Tipo di ED selezionato o Virtuale selezionato
                        q_items_type = ""
                        If childNodes5_third_level.Count > 0 Then
                            For t3 = 0 To childNodes5_third_level.Count - 1
                                If childNodes5_third_level(t3).Text <> Dizionario.StringaTesto(2444) Then
                                    'controllo che il nome della MEAS scelta non sia 'Non Utilizzata'
                                    q_items_type = childNodes5_third_level(t3).Name.Trim.Replace("MEAS_", "")
                                    q_items = q_items & "," & childNodes5_third_level(t3).Name & ",UM_" & q_items_type & ",TYPE_" & q_items_type
                                    'modifico che fare le query solo su un bit
                                    'aggiungo " and type = 'm' or type = 'b'" per evitare di velocizzare il marker

                                    Dim item3 As Integer = q_items_type
                                    ' Example: "MEAS_3" gives "E03_5".
                                    Dim type_alarm_Overflow = "E" & String.Format("{0:00}", item3) & "_5"
                                    q_string = "SELECT " & q_items & " FROM " & nome_tabella & " WHERE " & type_alarm_Overflow & " = 1 AND DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"
                                    If Ck_Alarm_ASYNC.Checked = False Then
                                        q_string = "SELECT " & q_items & " FROM " & nome_tabella & " WHERE " & type_alarm_Overflow & " = 1 and (type = 'm' or type = 'b') and DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"

                                    End If
                                    mySqlDataAdapter_alarm = New MySqlDataAdapter(q_string, MySQL_View_Connection)
                                    ' When using DataAdapter, you use a CommandBuilder object. This is only necessary if you need
                                    ' to write changes back to a database or if they datasource doesn't allow some actions (eg sorting).

                                    builder = New MySqlCommandBuilder(mySqlDataAdapter_alarm)
                                    da = New MySqlDataAdapter(q_string, MySQL_View_Connection)
                                    cb = New MySqlCommandBuilder(da)


                                    Try
                                        Dim nome_oggetto_datagrid As String = e.Parent.Parent.Name & "-" & e.Parent.Name & "-" & e.Name & "-" & childNodes5_third_level(t3).Name.Trim & "-" & "overflow_table"

                                        mySqlDataAdapter_alarm.Fill(dsLocal, nome_oggetto_datagrid)

                                    Catch ex As Exception

                                    End Try
                                End If
                            Next
                        End If

                        '-error_table-
                        'don't use timestamp parameter in the query cause sync it is not a continuos acquisition
                        q_items = "DATE_TIME,DATE_DOUBLE"
                        'preparo per chiedere MEAS e Type e UM per tutte le misure del Tipo di ED selezionato o Virtuale selezionato
                        Dim childNodes6_third_level As New List(Of TreeNode)
                        childNodes6_third_level = GetChildren(e)
                        'preparo per chiedere MEAS e Type e UM per tutte le misure del Tipo di ED selezionato o Virtuale selezionato
                        q_items_type = ""
                        If childNodes6_third_level.Count > 0 Then
                            For t3 = 0 To childNodes6_third_level.Count - 1
                                If childNodes6_third_level(t3).Text <> Dizionario.StringaTesto(2444) Then
                                    'controllo che il nome della MEAS scelta non sia 'Non Utilizzata'
                                    q_items_type = childNodes6_third_level(t3).Name.Trim.Replace("MEAS_", "")
                                    q_items = q_items & "," & childNodes6_third_level(t3).Name & ",UM_" & q_items_type & ",TYPE_" & q_items_type
                                    'modifico che fare le query solo su un bit
                                    'aggiungo " and type = 'm' or type = 'b'" per evitare di velocizzare il marker

                                    Dim item4 As Integer = q_items_type
                                    ' Example: "MEAS_3" gives "E03_6".
                                    Dim type_alarm_Error = "E" & String.Format("{0:00}", item4) & "_6"
                                    q_string = "SELECT " & q_items & " FROM " & nome_tabella & " WHERE " & type_alarm_Error & " = 1 AND DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"
                                    If Ck_Alarm_ASYNC.Checked = False Then
                                        q_string = "SELECT " & q_items & " FROM " & nome_tabella & " WHERE " & type_alarm_Error & " = 1 and (type = 'm' or type = 'b') and DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"

                                    End If
                                    mySqlDataAdapter_alarm = New MySqlDataAdapter(q_string, MySQL_View_Connection)
                                    ' When using DataAdapter, you use a CommandBuilder object. This is only necessary if you need
                                    ' to write changes back to a database or if they datasource doesn't allow some actions (eg sorting).

                                    builder = New MySqlCommandBuilder(mySqlDataAdapter_alarm)
                                    da = New MySqlDataAdapter(q_string, MySQL_View_Connection)
                                    cb = New MySqlCommandBuilder(da)

                                    Try
                                        Dim nome_oggetto_datagrid As String = e.Parent.Parent.Name & "-" & e.Parent.Name & "-" & e.Name & "-" & childNodes6_third_level(t3).Name.Trim & "-" & "error_table"

                                        mySqlDataAdapter_alarm.Fill(dsLocal, nome_oggetto_datagrid)

                                    Catch ex As Exception

                                    End Try
                                End If
                            Next
                        End If
                    End If

                ' Level 3 is a single measure. Its table is the grandparent's Name plus the
                ' parent's Name up to "[", lowercased.
                Case 3
                    'se sono al terzo livello vuol dire che è direttamente selezionata una Measure da Modbus. 
                    'Levo il prefisso di Bacnet240 se è obbligatorio perchè è accorpata alla tabella figlia
                    'Measure solo se presenti 2 livelli dirammati

                    Dim tmp_name1() As String = e.Parent.Name.Split("[")
                    ' Only the parent part is lowercased; the database part keeps its case.
                    ' Grandparent "db1" with parent "Dev [2]" gives "db1.dev".
                    nome_tabella = e.Parent.Parent.Name & "." & tmp_name1(0).Trim.ToLowerInvariant
                    fg_nodo = True
                    'estraggo il numero della MEAS 
                    Dim nome_meas As String = e.Name.Replace("MEAS_", "")

                    ' e.Name must start with "MEAS_" so the UM_ and TYPE_ columns line up.
                    ' "MEAS_4" gives "DATE_TIME,DATE_DOUBLE,MEAS_4,UM_4,TYPE_4".
                    q_items = "DATE_TIME,DATE_DOUBLE," & e.Name & ",UM_" & nome_meas & ",TYPE_" & nome_meas
                    q_string = "SELECT " & q_items & " FROM " & nome_tabella & " WHERE DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"
                    ' Recorded before the type filter is added, so the record holds the unfiltered
                    ' query.
                    If fg_cercaDati = False Then
                        'aggiungo la query nell'elenco Variabili.ElencoDelleQuery
                        Variabili.ElencoDelleQuery.Add(q_string)
                        Variabili.sql_query = Variabili.sql_query + q_string + vbCrLf
                    End If

                    'aggiungo " and type = 'm' or type = 'b'" per evitare di velocizzare il marker
                    If Ck_Alarm_ASYNC.Checked = False Then
                        q_string = "SELECT " & q_items & " FROM " & nome_tabella & " WHERE (type = 'm' or type = 'b') and DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"
                    End If

                    If fg_cercaDati = True Then
                        nome_meas = e.Name.Replace("MEAS_", "")
                        ' The newest-row query here also selects the STAT_ column of the measure.
                        ' It drops both the range and the type filter.
                        q_items = "DATE_TIME,DATE_DOUBLE," & e.Name & ",UM_" & nome_meas & ",TYPE_" & nome_meas & ",STAT_" & nome_meas
                        q_string = "SELECT " & q_items & " FROM " & nome_tabella & " ORDER BY DATE_TIME DESC LIMIT 1;"

                    End If
                    Dim mySqlDataAdapter_alarm As New MySqlDataAdapter(q_string, MySQL_View_Connection)
                    ' When using DataAdapter, you use a CommandBuilder object. This is only necessary if you need
                    ' to write changes back to a database or if they datasource doesn't allow some actions (eg sorting).

                    Dim builder As New MySqlCommandBuilder(mySqlDataAdapter_alarm)
                    da = New MySqlDataAdapter(q_string, MySQL_View_Connection)
                    cb = New MySqlCommandBuilder(da)

                    Try
                        'in questa maniera interroga ANCHE le tabelle figlie se presenti
                        Dim nome_oggetto_datagrid As String = e.Parent.Parent.Parent.Name & "-" & e.Parent.Parent.Name & "-" & e.Parent.Name & "-" & "measure"

                        ' The key uses the parent's Name as it stands, bracket suffix included,
                        ' not the stripped table name.
                        mySqlDataAdapter_alarm.Fill(dsLocal, nome_oggetto_datagrid)

                    Catch ex As Exception

                    End Try

                    ' Here fg_cercaDati does not skip the alarm blocks. In each one it replaces
                    ' the alarm query with the newest-row query.
                    If fg_alarm_LOW_marker = True Then
                        'don't use timestamp parameter in the query cause sync it is not a continuos acquisition
                        'preparo per chiedere MEAS e Type e UM per tutte le misure del Tipo di ED selezionato o Virtuale selezionato
                        nome_meas = e.Name.Replace("MEAS_", "")
                        q_items = "DATE_TIME,DATE_DOUBLE,MEAS_" & nome_meas & ",UM_" & nome_meas & ",TYPE_" & nome_meas
                        ' "MEAS_4" gives 4 and "E04_1". A suffix that is not a number throws
                        ' outside the inner Try and ends the load with only the measure table.
                        Dim item As Integer = nome_meas
                        Dim type_alarm_low = "E" & String.Format("{0:00}", item) & "_1"
                        q_string = "SELECT " & q_items & " FROM " & nome_tabella & " WHERE " & type_alarm_low & " = 1 AND DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"

                        If Ck_Alarm_ASYNC.Checked = False Then
                            q_string = "SELECT " & q_items & " FROM " & nome_tabella & " WHERE " & type_alarm_low & " = 1 AND (type = 'm' or type = 'b') and DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"

                        End If

                        If fg_cercaDati = True Then
                            nome_meas = e.Name.Replace("MEAS_", "")
                            q_items = "DATE_TIME,DATE_DOUBLE," & e.Name & ",UM_" & nome_meas & ",TYPE_" & nome_meas & ",STAT_" & nome_meas
                            q_string = "SELECT " & q_items & " FROM " & nome_tabella & " ORDER BY DATE_TIME DESC LIMIT 1;"

                        End If

                        mySqlDataAdapter_alarm = New MySqlDataAdapter(q_string, MySQL_View_Connection)
                        ' When using DataAdapter, you use a CommandBuilder object. This is only necessary if you need
                        ' to write changes back to a database or if they datasource doesn't allow some actions (eg sorting).

                        builder = New MySqlCommandBuilder(mySqlDataAdapter_alarm)
                        da = New MySqlDataAdapter(q_string, MySQL_View_Connection)
                        cb = New MySqlCommandBuilder(da)

                        Try
                            'in questa maniera interroga ANCHE le tabelle figlie se presenti
                            Dim nome_oggetto_datagrid As String = e.Parent.Parent.Parent.Name & "-" & e.Parent.Parent.Name & "-" & e.Parent.Name & "-" & e.Name & "-" & "low_alarm"

                            ' Low and high keys are added even when their query returns no rows.
                            mySqlDataAdapter_alarm.Fill(dsLocal, nome_oggetto_datagrid)

                        Catch ex As Exception

                        End Try
                    End If

                    If fg_alarm_HIGH_marker = True Then
                        'don't use timestamp parameter in the query cause sync it is not a continuos acquisition
                        'preparo per chiedere MEAS e Type e UM per tutte le misure del Tipo di ED selezionato o Virtuale selezionato
                        nome_meas = e.Name.Replace("MEAS_", "")
                        q_items = "DATE_TIME,DATE_DOUBLE,MEAS_" & nome_meas & ",UM_" & nome_meas & ",TYPE_" & nome_meas
                        Dim item As Integer = nome_meas
                        Dim type_alarm_high = "E" & String.Format("{0:00}", item) & "_2"
                        q_string = "SELECT " & q_items & " FROM " & nome_tabella & " WHERE " & type_alarm_high & " = 1 AND DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"
                        If Ck_Alarm_ASYNC.Checked = False Then
                            q_string = "SELECT " & q_items & " FROM " & nome_tabella & " WHERE " & type_alarm_high & " = 1 AND (type = 'm' or type = 'b') and DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"

                        End If

                        If fg_cercaDati = True Then
                            nome_meas = e.Name.Replace("MEAS_", "")
                            q_items = "DATE_TIME,DATE_DOUBLE," & e.Name & ",UM_" & nome_meas & ",TYPE_" & nome_meas & ",STAT_" & nome_meas
                            q_string = "SELECT " & q_items & " FROM " & nome_tabella & " ORDER BY DATE_TIME DESC LIMIT 1;"

                        End If

                        mySqlDataAdapter_alarm = New MySqlDataAdapter(q_string, MySQL_View_Connection)
                        ' When using DataAdapter, you use a CommandBuilder object. This is only necessary if you need
                        ' to write changes back to a database or if they datasource doesn't allow some actions (eg sorting).

                        builder = New MySqlCommandBuilder(mySqlDataAdapter_alarm)
                        da = New MySqlDataAdapter(q_string, MySQL_View_Connection)
                        cb = New MySqlCommandBuilder(da)


                        Try
                            'in questa maniera interroga ANCHE le tabelle figlie se presenti
                            Dim nome_oggetto_datagrid As String = e.Parent.Parent.Parent.Name & "-" & e.Parent.Parent.Name & "-" & e.Parent.Name & "-" & e.Name & "-" & "high_alarm"

                            mySqlDataAdapter_alarm.Fill(dsLocal, nome_oggetto_datagrid)

                        Catch ex As Exception

                        End Try

                    End If

                    'don't use timestamp parameter in the query cause sync it is not a continuos acquisition
                    'preparo per chiedere MEAS e Type e UM per tutte le misure del Tipo di ED selezionato o Virtuale selezionato
                    nome_meas = e.Name.Replace("MEAS_", "")
                    q_items = "DATE_TIME,DATE_DOUBLE,MEAS_" & nome_meas & ",UM_" & nome_meas & ",TYPE_" & nome_meas
                    ' Example: "MEAS_4" gives "E04_3".
                    Dim item_low As Integer = nome_meas
                    Dim type_alarm_underflow = "E" & String.Format("{0:00}", item_low) & "_3"
                    q_string = "SELECT " & q_items & " FROM " & nome_tabella & " WHERE " & type_alarm_underflow & " = 1 AND DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"
                    If Ck_Alarm_ASYNC.Checked = False Then
                        q_string = "SELECT " & q_items & " FROM " & nome_tabella & " WHERE " & type_alarm_underflow & " = 1 AND (type = 'm' or type = 'b') and DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"

                    End If

                    If fg_cercaDati = True Then
                        nome_meas = e.Name.Replace("MEAS_", "")
                        q_items = "DATE_TIME,DATE_DOUBLE," & e.Name & ",UM_" & nome_meas & ",TYPE_" & nome_meas & ",STAT_" & nome_meas
                        q_string = "SELECT " & q_items & " FROM " & nome_tabella & " ORDER BY DATE_TIME DESC LIMIT 1;"

                    End If

                    mySqlDataAdapter_alarm = New MySqlDataAdapter(q_string, MySQL_View_Connection)
                    ' When using DataAdapter, you use a CommandBuilder object. This is only necessary if you need
                    ' to write changes back to a database or if they datasource doesn't allow some actions (eg sorting).

                    builder = New MySqlCommandBuilder(mySqlDataAdapter_alarm)
                    da = New MySqlDataAdapter(q_string, MySQL_View_Connection)
                    cb = New MySqlCommandBuilder(da)

                    Try
                        'in questa maniera interroga ANCHE le tabelle figlie se presenti
                        Dim nome_oggetto As String = e.Parent.Parent.Parent.Name & "-" & e.Parent.Parent.Name & "-" & e.Parent.Name & "-" & e.Name & "-" & "underflow_table"
                        ' Clearing keeps ds to this one probe, so the row count below belongs to
                        ' this query alone.
                        ds.Tables.Clear()
                        mySqlDataAdapter_alarm.Fill(ds, nome_oggetto)
                        ' Underflow rows reach dsLocal only when the probe found any. So an empty
                        ' underflow table never appears in the result, unlike low and high.
                        If ds.Tables(nome_oggetto).Rows.Count > 0 Then
                            ' Fill runs the query a second time against the database instead of
                            ' copying the probe table, so rows written in between can show up.
                            mySqlDataAdapter_alarm.Fill(dsLocal, nome_oggetto)
                        End If

                    Catch ex As Exception

                    End Try
                    'don't use timestamp parameter in the query cause sync it is not a continuos acquisition
                    'preparo per chiedere MEAS e Type e UM per tutte le misure del Tipo di ED selezionato o Virtuale selezionato
                    nome_meas = e.Name.Replace("MEAS_", "")
                    q_items = "DATE_TIME,DATE_DOUBLE,MEAS_" & nome_meas & ",UM_" & nome_meas & ",TYPE_" & nome_meas
                    ' Example: "MEAS_4" gives "E04_4".
                    Dim item_notdef As Integer = nome_meas
                    Dim type_alarm_notdefine = "E" & String.Format("{0:00}", item_notdef) & "_4"
                    q_string = "SELECT " & q_items & " FROM " & nome_tabella & " WHERE " & type_alarm_notdefine & " = 1 AND DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"
                    If Ck_Alarm_ASYNC.Checked = False Then
                        q_string = "SELECT " & q_items & " FROM " & nome_tabella & " WHERE " & type_alarm_notdefine & " = 1 AND (type = 'm' or type = 'b') and DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"

                    End If

                    If fg_cercaDati = True Then
                        nome_meas = e.Name.Replace("MEAS_", "")
                        q_items = "DATE_TIME,DATE_DOUBLE," & e.Name & ",UM_" & nome_meas & ",TYPE_" & nome_meas & ",STAT_" & nome_meas
                        q_string = "SELECT " & q_items & " FROM " & nome_tabella & " ORDER BY DATE_TIME DESC LIMIT 1;"

                    End If

                    mySqlDataAdapter_alarm = New MySqlDataAdapter(q_string, MySQL_View_Connection)
                    ' When using DataAdapter, you use a CommandBuilder object. This is only necessary if you need
                    ' to write changes back to a database or if they datasource doesn't allow some actions (eg sorting).

                    builder = New MySqlCommandBuilder(mySqlDataAdapter_alarm)
                    da = New MySqlDataAdapter(q_string, MySQL_View_Connection)
                    cb = New MySqlCommandBuilder(da)

                    Try
                        'in questa maniera interroga ANCHE le tabelle figlie se presenti
                        Dim nome_oggetto2 As String = e.Parent.Parent.Parent.Name & "-" & e.Parent.Parent.Name & "-" & e.Parent.Name & "-" & e.Name & "-" & "notdef_table"
                        ds.Tables.Clear()
                        mySqlDataAdapter_alarm.Fill(ds, nome_oggetto2)
                        ' As for underflow, a not-defined table is added only when the probe
                        ' returned rows.
                        If ds.Tables(nome_oggetto2).Rows.Count > 0 Then
                            mySqlDataAdapter_alarm.Fill(dsLocal, nome_oggetto2)
                        End If

                    Catch ex As Exception

                    End Try
                    'don't use timestamp parameter in the query cause sync it is not a continuos acquisition
                    'preparo per chiedere MEAS e Type e UM per tutte le misure del Tipo di ED selezionato o Virtuale selezionato
                    nome_meas = e.Name.Replace("MEAS_", "")
                    q_items = "DATE_TIME,DATE_DOUBLE,MEAS_" & nome_meas & ",UM_" & nome_meas & ",TYPE_" & nome_meas
                    ' Example: "MEAS_4" gives "E04_5".
                    Dim item_overflow As Integer = nome_meas
                    Dim type_alarm_overflow = "E" & String.Format("{0:00}", item_overflow) & "_5"
                    q_string = "SELECT " & q_items & " FROM " & nome_tabella & " WHERE " & type_alarm_overflow & " = 1 AND DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"
                    If Ck_Alarm_ASYNC.Checked = False Then
                        q_string = "SELECT " & q_items & " FROM " & nome_tabella & " WHERE " & type_alarm_overflow & " = 1 AND (type = 'm' or type = 'b') and DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"

                    End If

                    If fg_cercaDati = True Then
                        nome_meas = e.Name.Replace("MEAS_", "")
                        q_items = "DATE_TIME,DATE_DOUBLE," & e.Name & ",UM_" & nome_meas & ",TYPE_" & nome_meas & ",STAT_" & nome_meas
                        q_string = "SELECT " & q_items & " FROM " & nome_tabella & " ORDER BY DATE_TIME DESC LIMIT 1;"

                    End If

                    mySqlDataAdapter_alarm = New MySqlDataAdapter(q_string, MySQL_View_Connection)
                    ' When using DataAdapter, you use a CommandBuilder object. This is only necessary if you need
                    ' to write changes back to a database or if they datasource doesn't allow some actions (eg sorting).

                    builder = New MySqlCommandBuilder(mySqlDataAdapter_alarm)
                    da = New MySqlDataAdapter(q_string, MySQL_View_Connection)
                    cb = New MySqlCommandBuilder(da)

                    Try
                        'in questa maniera interroga ANCHE le tabelle figlie se presenti
                        Dim nome_oggetto2 As String = e.Parent.Parent.Parent.Name & "-" & e.Parent.Parent.Name & "-" & e.Parent.Name & "-" & e.Name & "-" & "overflow_table"
                        ds.Tables.Clear()
                        mySqlDataAdapter_alarm.Fill(ds, nome_oggetto2)
                        ' As for underflow, an overflow table is added only when the probe
                        ' returned rows.
                        If ds.Tables(nome_oggetto2).Rows.Count > 0 Then
                            mySqlDataAdapter_alarm.Fill(dsLocal, nome_oggetto2)
                        End If

                    Catch ex As Exception

                    End Try
                    'don't use timestamp parameter in the query cause sync it is not a continuos acquisition
                    'preparo per chiedere MEAS e Type e UM per tutte le misure del Tipo di ED selezionato o Virtuale selezionato
                    nome_meas = e.Name.Replace("MEAS_", "")
                    q_items = "DATE_TIME,DATE_DOUBLE,MEAS_" & nome_meas & ",UM_" & nome_meas & ",TYPE_" & nome_meas
                    ' Example: "MEAS_4" gives "E04_6".
                    Dim item_error As Integer = nome_meas
                    Dim type_alarm_error = "E" & String.Format("{0:00}", item_error) & "_6"
                    q_string = "SELECT " & q_items & " FROM " & nome_tabella & " WHERE " & type_alarm_error & " = 1 AND DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"
                    If Ck_Alarm_ASYNC.Checked = False Then
                        q_string = "SELECT " & q_items & " FROM " & nome_tabella & " WHERE " & type_alarm_error & " = 1 AND (type = 'm' or type = 'b') and DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"

                    End If

                    If fg_cercaDati = True Then
                        nome_meas = e.Name.Replace("MEAS_", "")
                        q_items = "DATE_TIME,DATE_DOUBLE," & e.Name & ",UM_" & nome_meas & ",TYPE_" & nome_meas & ",STAT_" & nome_meas
                        q_string = "SELECT " & q_items & " FROM " & nome_tabella & " ORDER BY DATE_TIME DESC LIMIT 1;"

                    End If

                    mySqlDataAdapter_alarm = New MySqlDataAdapter(q_string, MySQL_View_Connection)
                    ' When using DataAdapter, you use a CommandBuilder object. This is only necessary if you need
                    ' to write changes back to a database or if they datasource doesn't allow some actions (eg sorting).

                    builder = New MySqlCommandBuilder(mySqlDataAdapter_alarm)
                    da = New MySqlDataAdapter(q_string, MySQL_View_Connection)
                    cb = New MySqlCommandBuilder(da)

                    Try
                        'in questa maniera interroga ANCHE le tabelle figlie se presenti
                        Dim nome_oggetto2 As String = e.Parent.Parent.Parent.Name & "-" & e.Parent.Parent.Name & "-" & e.Parent.Name & "-" & e.Name & "-" & "error_table"
                        ds.Tables.Clear()
                        mySqlDataAdapter_alarm.Fill(ds, nome_oggetto2)
                        ' As for underflow, an error table is added only when the probe returned
                        ' rows.
                        If ds.Tables(nome_oggetto2).Rows.Count > 0 Then
                            mySqlDataAdapter_alarm.Fill(dsLocal, nome_oggetto2)
                        End If

                    Catch ex As Exception

                    End Try
            End Select

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try


        ' Also reached after the outer Catch, so a failure part way through returns the tables
        ' filled up to that point.
        Return dsLocal

    End Function

End Class
