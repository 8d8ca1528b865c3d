' Loads MySQL measurement rows for one TreeNode into the form's shared DataSet ds_stat, choosing
' the work by the node's depth. Level 0 walks a whole collection, level 1 reads the info_ tables
' of one database, level 2 reads every channel of one device table, and level 3 reads a single
' channel. Each target gets a date-range query on its measure table, then one query per status
' flag column E<nn>_1 to E<nn>_6, each filled into a DataTable whose name joins the node path and
' a category suffix. The flags fg_cercaDati, fg_alarm_LOW_marker and fg_alarm_HIGH_marker and the
' checkbox Ck_Alarm_ASYNC decide which queries run, and non-search queries are logged into
' ElencoDelleQuery and sql_query. MySQL_View_Connection must already be open, and all errors are
' swallowed, so the caller gets whatever was filled before a failure.
Imports MySql.Data.MySqlClient
Imports ZedGraph
Imports System.Data.SqlClient
Imports Microsoft.Win32
Imports System.Web.Security.AntiXss

Partial Public Class FormViewSQL
    Inherits Form

    ''' <summary>
    ''' Returns ds_stat itself rather than a copy. Callers find each result table by name: ancestor
    ''' node names joined with "-", then a suffix such as measure, low_alarm, high_alarm,
    ''' underflow_table, notdef_table, overflow_table or error_table.
    ''' </summary>
    Private Function Load_dataMySQL_old(e As TreeNode) As DataSet
        ' ds_stat is a form field that is replaced on every call and named after the node text.
        ' Any other code that reads the field sees only the most recent load.
        ds_stat = New DataSet(e.Text)
        ' Scratch DataSet used only at level 3. It probes whether a status query returns rows
        ' before that query is filled into ds_stat.
        Dim DS_SUPPORT As New DataSet
        Dim r As String
        Dim s As String
        ' These aggregate clauses are built only in the level 2 branch. They grow one channel at a
        ' time, with commas between entries.
        Dim MEAS_SELECT_CLAUSE As String = ""
        Dim MEAS_GROUP_BY_CLAUSE As String = ""
        Dim MAX_SELECT_CLAUSE As String = ""
        Dim MIN_SELECT_CLAUSE As String = ""
        Dim AVG_SELECT_CLAUSE As String = ""
        Dim STDDEV_SELECT_CLAUSE As String = ""
        ' The depth picks the branch. A node deeper than 3 matches no Case, so an empty ds_stat
        ' named after the node is returned.
        Dim Node_Level As Integer = e.Level
        ' Local copy of the node text.
        Dim name As String = e.Text
        Dim Tab_Query As String
        Dim Table_Measure As String

        ' The query list is recreated at the start of every call, so it holds only the queries
        ' logged during this load.
        Variabili.ElencoDelleQuery = New List(Of String)
        Variabili.ElencoDelleQuery.Clear()
        ' This outer Try catches anything the inner Try blocks around Fill do not. Examples are
        ' CInt on a channel name that is not numeric after removing "MEAS_", a failed USE, or a
        ' null Parent. Such an error ends the whole load, and the partly filled ds_stat is still
        ' returned.
        Try
            Select Case Node_Level
                Case 0
                    ' At the root, data loads only when fg_select_collezione is set. Otherwise the
                    ' method returns an empty DataSet.
                    If Variabili.fg_select_collezione Then

                        ' fg_nodo is a form flag set by every branch except level 1, which clears
                        ' it.
                        fg_nodo = True
                        Dim Array_nodo As New List(Of TreeNode)
                        ' The nested GetChildren calls walk three levels below the root.
                        ' Array_nodo holds databases, Array_net holds device tables inside each
                        ' one, and Array_K holds the channel nodes of each device table.
                        Array_nodo = GetChildren(e)
                        Dim Array_net As New List(Of TreeNode)
                        Dim sSplit() As String, Y As String, T As String
                        ' An empty collection simply skips all loading. The method still returns
                        ' the freshly created, empty ds_stat.
                        If Array_nodo.Count > 0 Then
                            For P = 0 To Array_nodo.Count - 1
                                ' Array_net is replaced for each database node, so it always holds
                                ' the current database's tables.
                                Array_net = GetChildren(Array_nodo(P))
                                ' A database node with no table children produces no queries.
                                If Array_net.Count > 0 Then
                                    Dim Array_K As New List(Of TreeNode)
                                    For z = 0 To Array_net.Count - 1
                                        ' Array_K holds the channel nodes of the current table.
                                        ' Every block below reuses this list instead of fetching
                                        ' it again.
                                        Array_K = GetChildren(Array_net(z))
                                        ' A table node without channel children produces no
                                        ' queries at all, not even the measure query.
                                        If Array_K.Count > 0 Then
                                            ' The column list starts with the two date columns.
                                            ' Each channel then adds three columns: its value, UM_
                                            ' and TYPE_.
                                            r = "DATE_TIME,DATE_DOUBLE"
                                            For K1 = 0 To Array_K.Count - 1
                                                ' A child whose text equals dictionary entry 2444 is
                                                ' skipped in every loop of this method. It
                                                ' contributes no columns and no status queries.
                                                If Array_K(K1).Text = Dizionario.StringaTesto(2444) Then
                                                Else
                                                    ' Example: Name "MEAS_7" gives s = "7", and
                                                    ' ",MEAS_7,UM_7,TYPE_7" is appended to the column
                                                    ' list.
                                                    s = Array_K(K1).Name.Trim.Replace("MEAS_", "")
                                                    r += "," & Array_K(K1).Name & ",UM_" & s & ",TYPE_" & s
                                                End If
                                            Next

                                            Y = ""
                                            ' The table name is the part of the node name before
                                            ' "[". For example, "LNODE006 [x]" becomes "LNODE006",
                                            ' while a name with no bracket is used as is.
                                            If Array_net(z).Name.Contains("[") Then
                                                sSplit = Array_net(z).Name.Split("[")
                                                Y = sSplit(0).Trim
                                            Else
                                                Y = Array_net(z).Name
                                            End If
                                            ' Table_Measure is the qualified name used in SQL. T
                                            ' keeps the full node name, bracket text included, and
                                            ' is used only to build DataTable names.
                                            Table_Measure = Array_nodo(P).Name & "." & Y
                                            T = Array_nodo(P).Name & "." & Array_net(z).Name

                                            ' From_DateMySQL and To_DateMySQL are pasted in
                                            ' verbatim. They must already be valid MySQL
                                            ' expressions for BETWEEN.
                                            Tab_Query = "SELECT " & r & " FROM " & Table_Measure & " WHERE DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"
                                            ' Queries are logged only outside search mode.
                                            If fg_cercaDati = False Then
                                                ElencoDelleQuery.Add(Tab_Query)
                                                sql_query &= Tab_Query & vbCrLf
                                                ' The MAC address is the node name with every
                                                ' occurrence of its first "_"-separated token plus
                                                ' "_" removed. For example, "ED_1234" gives "1234".
                                                Dim sSplit1() As String = Array_net(z).Name.Split("_")
                                                Dim macAddressString = Array_net(z).Name.Replace(sSplit1(0) & "_", "")

                                                ' This infonet lookup is only appended to the
                                                ' sql_query text. It is never executed here.
                                                sql_query &= "select * from " & Array_nodo(P).Name & ".infonet where MacAddress='" & macAddressString & "'" & vbCrLf
                                            End If
                                            ' Search mode swaps the range query for the newest
                                            ' single row over fixed columns MEAS_1 to MEAS_12,
                                            ' with no date filter. Level 0 does not return early,
                                            ' so the status queries below still run.
                                            If fg_cercaDati Then
                                                r = "DATE_TIME,DATE_DOUBLE,MEAS_1,MEAS_2,MEAS_3,MEAS_4,MEAS_5,MEAS_6,MEAS_7,MEAS_8,MEAS_9,MEAS_10,MEAS_11,MEAS_12"
                                                Tab_Query = "SELECT " & r & " FROM " & Table_Measure & " ORDER BY DATE_TIME DESC LIMIT 1;"
                                            End If

                                            ' Each query gets a fresh adapter on the shared
                                            ' connection. The form fields da and cb are pointed at
                                            ' an adapter for the same text, so after the call they
                                            ' refer to the last query built.
                                            Dim daMeas As New MySqlDataAdapter(Tab_Query, MySQL_View_Connection)
                                            Dim cbMeas As New MySqlCommandBuilder(daMeas)
                                            da = New MySqlDataAdapter(Tab_Query, MySQL_View_Connection)
                                            cb = New MySqlCommandBuilder(da)
                                            Try
                                                ' Example: root Name "root" and T "db1.LNODE003"
                                                ' give the table "root-db1-LNODE003-measure". The
                                                ' dots are replaced so that "-" is the only
                                                ' separator.
                                                Dim TabName1 = e.Name & "-" & T.Replace(".", "-")
                                                TabName1 &= "-" & "measure"
                                                ' A failing Fill is ignored. That table is simply
                                                ' absent from ds_stat, and the loops carry on with
                                                ' the next query.
                                                daMeas.Fill(ds_stat, TabName1)
                                            Catch ex As Exception

                                            End Try

                                            'END TABLE MEASURE
                                            If fg_alarm_LOW_marker Then
                                                ' Within each block, r is reset once but keeps
                                                ' growing inside the channel loop. For channels
                                                ' MEAS_1 then MEAS_3, the second query selects both
                                                ' channels' columns while filtering on E03_1.
                                                r = "DATE_TIME,DATE_DOUBLE"
                                                If Array_K.Count > 0 Then
                                                    For K1 = 0 To Array_K.Count - 1
                                                        If Array_K(K1).Text = Dizionario.StringaTesto(2444) Then
                                                        Else
                                                            s = Array_K(K1).Name.Trim.Replace("MEAS_", "")
                                                            r += "," & Array_K(K1).Name & ",UM_" & s & ",TYPE_" & s
                                                            ' CInt sits outside the inner Try. A channel suffix
                                                            ' that is not numeric therefore throws to the outer
                                                            ' Try and stops the whole load.
                                                            Dim id_nodo = CInt(s)
                                                            ' The flag column is "E", the two-digit channel
                                                            ' number, and a category digit. Channel 6 gives
                                                            ' "E06_1" and channel 12 gives "E12_1"; the _1 rows
                                                            ' go to the low_alarm table.
                                                            Dim ALARM_BAR_N_STRING = "E" & String.Format("{0:00}", id_nodo) & "_1"
                                                            ' Only rows whose flag column equals 1 inside the
                                                            ' date range are returned, oldest first.
                                                            Tab_Query = "SELECT " & r & " FROM " & Table_Measure & " WHERE " & ALARM_BAR_N_STRING & " = 1 AND DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"

                                                            ' The adapters built for the measure query are
                                                            ' replaced here. Only the current query's adapter is
                                                            ' filled.
                                                            daMeas = New MySqlDataAdapter(Tab_Query, MySQL_View_Connection)
                                                            cbMeas = New MySqlCommandBuilder(daMeas)
                                                            da = New MySqlDataAdapter(Tab_Query, MySQL_View_Connection)
                                                            cb = New MySqlCommandBuilder(da)

                                                            Try
                                                                Dim TabName1 = e.Name & "-" & T.Replace(".", "-")
                                                                ' The channel name is part of the table name, so
                                                                ' each channel gets its own low_alarm table, for
                                                                ' example "root-db1-LNODE003-MEAS_6-low_alarm".
                                                                TabName1 &= "-" & Array_K(K1).Name.Trim & "-low_alarm"
                                                                daMeas.Fill(ds_stat, TabName1)
                                                            Catch ex As Exception

                                                            End Try

                                                        End If
                                                    Next
                                                End If
                                            End If
                                            ' High-alarm rows load only when fg_alarm_HIGH_marker
                                            ' is set. They use the same loop as the low block,
                                            ' with category digit _2.
                                            If fg_alarm_HIGH_marker Then
                                                ' Resetting r here keeps columns gathered in the low
                                                ' block out of the high queries.
                                                r = "DATE_TIME,DATE_DOUBLE"
                                                If Array_K.Count > 0 Then
                                                    For K1 = 0 To Array_K.Count - 1
                                                        If Array_K(K1).Text = Dizionario.StringaTesto(2444) Then
                                                        Else
                                                            s = Array_K(K1).Name.Trim.Replace("MEAS_", "")
                                                            r += "," & Array_K(K1).Name & ",UM_" & s & ",TYPE_" & s
                                                            Dim id_nodo = CInt(s)
                                                            ' Channel 6 gives the flag column "E06_2".
                                                            Dim ALARM_BAR_N_STRING = "E" & String.Format("{0:00}", id_nodo) & "_2"
                                                            Tab_Query = "SELECT " & r & " FROM " & Table_Measure & " WHERE " & ALARM_BAR_N_STRING & " = 1 AND DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"

                                                            daMeas = New MySqlDataAdapter(Tab_Query, MySQL_View_Connection)
                                                            cbMeas = New MySqlCommandBuilder(daMeas)
                                                            da = New MySqlDataAdapter(Tab_Query, MySQL_View_Connection)
                                                            cb = New MySqlCommandBuilder(da)

                                                            Try

                                                                Dim TabName1 = e.Name & "-" & T.Replace(".", "-")
                                                                ' The table is named with the suffix high_alarm,
                                                                ' next to that channel's low_alarm table.
                                                                TabName1 &= "-" & Array_K(K1).Name.Trim & "-high_alarm"
                                                                daMeas.Fill(ds_stat, TabName1)
                                                            Catch ex As Exception

                                                            End Try

                                                        End If
                                                    Next
                                                End If
                                            End If
                                            'underflow_table
                                            r = "DATE_TIME,DATE_DOUBLE"
                                            ' The underflow block has no flag of its own and runs
                                            ' on every level 0 load. It filters on category digit
                                            ' _3.
                                            If Array_K.Count > 0 Then
                                                For K1 = 0 To Array_K.Count - 1
                                                    If Array_K(K1).Text = Dizionario.StringaTesto(2444) Then
                                                    Else
                                                        s = Array_K(K1).Name.Trim.Replace("MEAS_", "")
                                                        r += "," & Array_K(K1).Name & ",UM_" & s & ",TYPE_" & s
                                                        Dim id_nodo = CInt(s)
                                                        ' Channel 6 gives "E06_3".
                                                        Dim ALARM_BAR_N_STRING = "E" & String.Format("{0:00}", id_nodo) & "_3"
                                                        Tab_Query = "SELECT " & r & " FROM " & Table_Measure & " WHERE " & ALARM_BAR_N_STRING & " = 1 AND DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"

                                                        daMeas = New MySqlDataAdapter(Tab_Query, MySQL_View_Connection)
                                                        cbMeas = New MySqlCommandBuilder(daMeas)
                                                        da = New MySqlDataAdapter(Tab_Query, MySQL_View_Connection)
                                                        cb = New MySqlCommandBuilder(da)

                                                        Try
                                                            Dim TabName1 = e.Name & "-" & T.Replace(".", "-")
                                                            ' Each channel's rows go to
                                                            ' "<path>-<channel>-underflow_table".
                                                            TabName1 &= "-" & Array_K(K1).Name.Trim & "-underflow_table"
                                                            daMeas.Fill(ds_stat, TabName1)
                                                        Catch ex As Exception

                                                        End Try

                                                    End If
                                                Next
                                            End If
                                            'notdef_table
                                            r = "DATE_TIME,DATE_DOUBLE"
                                            ' The notdef block also runs unconditionally. It
                                            ' filters on category digit _4.
                                            If Array_K.Count > 0 Then
                                                For K1 = 0 To Array_K.Count - 1
                                                    If Array_K(K1).Text = Dizionario.StringaTesto(2444) Then
                                                    Else
                                                        s = Array_K(K1).Name.Trim.Replace("MEAS_", "")
                                                        r += "," & Array_K(K1).Name & ",UM_" & s & ",TYPE_" & s
                                                        Dim id_nodo = CInt(s)


                                                        ' Channel 12 gives "E12_4". The two-digit format
                                                        ' keeps single-digit channels padded: 4 gives
                                                        ' "E04_4".
                                                        Dim ALARM_BAR_N_STRING = "E" & String.Format("{0:00}", id_nodo) & "_4"
                                                        Tab_Query = "SELECT " & r & " FROM " & Table_Measure & " WHERE " & ALARM_BAR_N_STRING & " = 1 AND DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"

                                                        daMeas = New MySqlDataAdapter(Tab_Query, MySQL_View_Connection)
                                                        cbMeas = New MySqlCommandBuilder(daMeas)
                                                        da = New MySqlDataAdapter(Tab_Query, MySQL_View_Connection)
                                                        cb = New MySqlCommandBuilder(da)

                                                        Try
                                                            Dim TabName1 = e.Name & "-" & T.Replace(".", "-")
                                                            ' The suffix is notdef_table.
                                                            TabName1 &= "-" & Array_K(K1).Name.Trim & "-notdef_table"
                                                            daMeas.Fill(ds_stat, TabName1)
                                                        Catch ex As Exception

                                                        End Try

                                                    End If
                                                Next
                                            End If
                                            'overflow_table
                                            r = "DATE_TIME,DATE_DOUBLE"
                                            ' The overflow block is unconditional and uses
                                            ' category digit _5.
                                            If Array_K.Count > 0 Then
                                                For K1 = 0 To Array_K.Count - 1
                                                    If Array_K(K1).Text = Dizionario.StringaTesto(2444) Then
                                                    Else
                                                        s = Array_K(K1).Name.Trim.Replace("MEAS_", "")
                                                        r += "," & Array_K(K1).Name & ",UM_" & s & ",TYPE_" & s
                                                        Dim id_nodo = CInt(s)

                                                        ' Channel 6 gives "E06_5".
                                                        Dim ALARM_BAR_N_STRING = "E" & String.Format("{0:00}", id_nodo) & "_5"
                                                        Tab_Query = "SELECT " & r & " FROM " & Table_Measure & " WHERE " & ALARM_BAR_N_STRING & " = 1 AND DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"

                                                        daMeas = New MySqlDataAdapter(Tab_Query, MySQL_View_Connection)
                                                        cbMeas = New MySqlCommandBuilder(daMeas)
                                                        da = New MySqlDataAdapter(Tab_Query, MySQL_View_Connection)
                                                        cb = New MySqlCommandBuilder(da)


                                                        Try
                                                            Dim TabName1 = e.Name & "-" & T.Replace(".", "-")
                                                            ' The suffix is overflow_table.
                                                            TabName1 &= "-" & Array_K(K1).Name.Trim & "-overflow_table"
                                                            daMeas.Fill(ds_stat, TabName1)
                                                        Catch ex As Exception

                                                        End Try

                                                    End If
                                                Next
                                            End If
                                            'MEAS_ERROR_TABLE
                                            r = "DATE_TIME,DATE_DOUBLE"
                                            ' The last status block is unconditional and uses
                                            ' category digit _6.
                                            If Array_K.Count > 0 Then
                                                For K1 = 0 To Array_K.Count - 1
                                                    If Array_K(K1).Text = Dizionario.StringaTesto(2444) Then
                                                    Else
                                                        s = Array_K(K1).Name.Trim.Replace("MEAS_", "")
                                                        r += "," & Array_K(K1).Name & ",UM_" & s & ",TYPE_" & s
                                                        Dim id_nodo = CInt(s)

                                                        ' Channel 6 gives "E06_6".
                                                        Dim ALARM_BAR_N_STRING = "E" & String.Format("{0:00}", id_nodo) & "_6"
                                                        Tab_Query = "SELECT " & r & " FROM " & Table_Measure & " WHERE " & ALARM_BAR_N_STRING & " = 1 AND DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"

                                                        daMeas = New MySqlDataAdapter(Tab_Query, MySQL_View_Connection)
                                                        cbMeas = New MySqlCommandBuilder(daMeas)
                                                        da = New MySqlDataAdapter(Tab_Query, MySQL_View_Connection)
                                                        cb = New MySqlCommandBuilder(da)

                                                        Try
                                                            Dim TabName1 = e.Name & "-" & T.Replace(".", "-")
                                                            ' The suffix is error_table. The status loop for
                                                            ' this table is then done, and control moves to the
                                                            ' next table node.
                                                            TabName1 &= "-" & Array_K(K1).Name.Trim & "-error_table"
                                                            daMeas.Fill(ds_stat, TabName1)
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
                ' At level 1 the node text is a database name. This branch loads only that
                ' database's info_ tables and ignores the search and alarm flags.
                Case 1
                    Table_Measure = e.Text
                    ' Level 1 is the only branch that clears fg_nodo.
                    fg_nodo = False

                    'ADD I NODE TABELLE INFO_ TABELLE INFONET
                    ' Create a new Command with the USE command string.
                    Dim createCommand = New MySqlCommand("USE " & Table_Measure, MySQL_View_Connection)
                    ' USE changes the default database of the shared connection for every later
                    ' command on it, not just this method's. It needs the connection already open,
                    ' and if it fails the outer Try ends the load.
                    createCommand.ExecuteNonQuery()
                    Dim TabInfoName As New List(Of String)
                    'LOAD TABELLE INFO_<NET_NAME>
                    createCommand = New MySqlCommand("SHOW TABLES;", MySQL_View_Connection)
                    ' Table names are lowercased before matching. Contains, not StartsWith, is
                    ' used, so any name holding "info_" anywhere is selected.
                    Dim Lettore As MySqlDataReader = createCommand.ExecuteReader
                    While Lettore.Read()
                        s = Lettore(0).ToString.ToLowerInvariant
                        If s.Contains("info_") Then
                            ' Names are stored qualified with the database, e.g. "db1.info_x". The
                            ' SELECT below therefore works whatever the default database is.
                            TabInfoName.Add(Table_Measure & "." & s)
                        End If
                    End While
                    ' The reader must be closed before the adapters below reuse the connection,
                    ' because a MySQL connection allows only one open reader at a time.
                    Lettore.Close()
                    'END TABELLE INFO
                    If TabInfoName.Count > 0 Then
                        ' A database with no matching table adds nothing. ds_stat then stays
                        ' empty.
                        For i = 0 To TabInfoName.Count - 1

                            ' Each info table is read in full, all columns, within the date range,
                            ' oldest first.
                            Tab_Query = "SELECT * FROM " & TabInfoName(i) & " WHERE DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"
                            ElencoDelleQuery.Add(Tab_Query)
                            sql_query &= Tab_Query & vbCrLf
                            ' These adapters are replaced on each pass of the loop.
                            Dim daMeas As New MySqlDataAdapter(Tab_Query, MySQL_View_Connection)
                            Dim cbMeas As New MySqlCommandBuilder(daMeas)
                            da = New MySqlDataAdapter(Tab_Query, MySQL_View_Connection)
                            cb = New MySqlCommandBuilder(da)
                            Try
                                ' The table is named after the parent node plus the qualified name
                                ' with "." changed to "-". For example, parent "root" and
                                ' "db1.info_x" give "root-db1-info_x".
                                Dim TabName1 = e.Parent.Name & "-" & TabInfoName(i).Replace(".", "-")
                                daMeas.Fill(ds_stat, TabName1)
                            Catch ex As Exception

                            End Try
                        Next
                    End If

                ' At level 2 the node is one device table. Its children are the channels, and the
                ' branch loads measure and status tables for all of them.
                Case 2
                    ' The node text is lowercased before splitting at "[". The part before the
                    ' bracket becomes the table name.
                    Dim Nome_Split() As String = e.Text.ToLowerInvariant.Trim.Split("[")
                    ' This rewrites the tree node's Name. The table names built below, and
                    ' anything later reading this node, use the lowercased value: Text "ED_12 [x]"
                    ' leaves Name "ed_12".
                    e.Name = Nome_Split(0).Trim
                    ' The database comes from the parent's Text here, whereas level 3 takes it
                    ' from the grandparent's Name.
                    Table_Measure = e.Parent.Text & "." & Nome_Split(0).Trim
                    ' fg_nodo is set even when the name test below fails and nothing is loaded.
                    fg_nodo = True

                    'carico la measure table all apertua del nodo
                    If e.Name.ToLowerInvariant.Contains("ed_") Then
                        r = "DATE_TIME,DATE_DOUBLE"
                        Dim Array_nodo As New List(Of TreeNode)
                        ' Array_nodo here holds the channel nodes of this table.
                        Array_nodo = GetChildren(e)
                        If Array_nodo.Count > 0 Then
                            For K1 = 0 To Array_nodo.Count - 1
                                If Array_nodo(K1).Text = Dizionario.StringaTesto(2444) Then
                                Else
                                    ' Example: "MEAS_3" gives s = "3", and the columns MEAS_3,
                                    ' UM_3 and TYPE_3 are added.
                                    s = Array_nodo(K1).Name.Trim.Replace("MEAS_", "")
                                    r += "," & Array_nodo(K1).Name & ",UM_" & s & ",TYPE_" & s
                                    'costruisco la string della query delle bar chart
                                    If K1 > 0 Then
                                        MEAS_SELECT_CLAUSE &= ","
                                        MEAS_GROUP_BY_CLAUSE &= ","
                                        MAX_SELECT_CLAUSE &= ","
                                        MIN_SELECT_CLAUSE &= ","
                                        AVG_SELECT_CLAUSE &= ","
                                        STDDEV_SELECT_CLAUSE &= ","
                                    Else

                                        MEAS_SELECT_CLAUSE = ""
                                        MEAS_GROUP_BY_CLAUSE = "DATE_TIME,"
                                        MAX_SELECT_CLAUSE = ""
                                        MIN_SELECT_CLAUSE = ""
                                        AVG_SELECT_CLAUSE = ""
                                        STDDEV_SELECT_CLAUSE = ""
                                    End If

                                    ' GROUP BY lists the raw channel columns after DATE_TIME, e.g.
                                    ' "DATE_TIME,MEAS_1,MEAS_2".
                                    MEAS_GROUP_BY_CLAUSE &= Array_nodo(K1).Name.Trim
                                    ' Each channel adds its TYPE, UM and RES columns, made by
                                    ' replacing "MEAS" in the name, followed by an aggregate
                                    ' aliased with the node text. For MEAS_2 with text "T2", this
                                    ' gives "TYPE_2,UM_2,RES_2,max(MEAS_2) as 'MAX T2'".
                                    MAX_SELECT_CLAUSE &= Array_nodo(K1).Name.Trim.Replace("MEAS", "TYPE") & "," & Array_nodo(K1).Name.Trim.Replace("MEAS", "UM") & "," & Array_nodo(K1).Name.Trim.Replace("MEAS", "RES") & ",max(" & Array_nodo(K1).Name.Trim & ")" & " as 'MAX " & Array_nodo(K1).Text & "'"
                                    ' The MIN clause has the same shape, aliased 'MIN <text>'.
                                    MIN_SELECT_CLAUSE &= Array_nodo(K1).Name.Trim.Replace("MEAS", "TYPE") & "," & Array_nodo(K1).Name.Trim.Replace("MEAS", "UM") & "," & Array_nodo(K1).Name.Trim.Replace("MEAS", "RES") & ",min(" & Array_nodo(K1).Name.Trim & ")" & " as 'MIN " & Array_nodo(K1).Text & "'"
                                    ' The average is rounded to 2 decimals.
                                    AVG_SELECT_CLAUSE &= Array_nodo(K1).Name.Trim.Replace("MEAS", "TYPE") & "," & Array_nodo(K1).Name.Trim.Replace("MEAS", "UM") & "," & Array_nodo(K1).Name.Trim.Replace("MEAS", "RES") & ",round(avg(" & Array_nodo(K1).Name.Trim & "),2)" & " as 'AVG " & Array_nodo(K1).Text & "'"
                                    ' The standard deviation is rounded to 4 decimals.
                                    STDDEV_SELECT_CLAUSE &= Array_nodo(K1).Name.Trim.Replace("MEAS", "TYPE") & "," & Array_nodo(K1).Name.Trim.Replace("MEAS", "UM") & "," & Array_nodo(K1).Name.Trim.Replace("MEAS", "RES") & ",round(stddev(" & Array_nodo(K1).Name.Trim & "),4)" & " as 'STDDEV " & Array_nodo(K1).Text & "'"
                                End If
                            Next
                        End If
                        ' Trim removes outer spaces only. Commas are left untouched.
                        MEAS_GROUP_BY_CLAUSE = MEAS_GROUP_BY_CLAUSE.Trim
                        ' This is the full date-range query over every channel column collected
                        ' above.
                        Tab_Query = "SELECT " & r & " FROM " & Table_Measure & " WHERE DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"
                        ' The query is logged before the async filter below is applied. The logged
                        ' text is therefore the unfiltered form even when a filtered query runs.
                        If fg_cercaDati = False Then
                            ElencoDelleQuery.Add(Tab_Query)
                            sql_query &= Tab_Query & vbCrLf
                            ' The MAC address comes from the node text before "[", lowercased,
                            ' with every "ed_" removed. For example, "ED_1234 [x]" gives "1234".
                            Dim sSplit() As String = e.Text.Split("[")
                            Dim macAddress = sSplit(0).Trim.ToLowerInvariant.Replace("ed_", "")

                            ' Like level 0, this infonet lookup is added only to the sql_query
                            ' text.
                            sql_query &= "select * from " & e.Parent.Text & ".infonet where MacAddress='" & macAddress & "'" & vbCrLf
                        End If

                        ' With Ck_Alarm_ASYNC unchecked, only rows whose type is 'm' or 'b' are
                        ' read. With it checked, every row type in the range is kept.
                        If Ck_Alarm_ASYNC.Checked = False Then Tab_Query = "SELECT " & r & " FROM " & Table_Measure & " WHERE (type = 'm' or type = 'b') and DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"

                        ' Search mode replaces the query with the newest row over fixed columns
                        ' MEAS_1 to MEAS_12, with no date or type filter.
                        If fg_cercaDati = True Then
                            r = "DATE_TIME,DATE_DOUBLE,MEAS_1,MEAS_2,MEAS_3,MEAS_4,MEAS_5,MEAS_6,MEAS_7,MEAS_8,MEAS_9,MEAS_10,MEAS_11,MEAS_12"
                            Tab_Query = "SELECT " & r & " FROM " & Table_Measure & " ORDER BY DATE_TIME DESC LIMIT 1;"
                        End If


                        ' The form fields da and cb again track the latest query.
                        Dim daMeas As New MySqlDataAdapter(Tab_Query, MySQL_View_Connection)
                        Dim cbMeas As New MySqlCommandBuilder(daMeas)
                        da = New MySqlDataAdapter(Tab_Query, MySQL_View_Connection)
                        cb = New MySqlCommandBuilder(da)
                        Try
                            ' Example: grandparent "root", parent "db1" and Name "ed_12" give
                            ' "root-db1-ed_12-measure".
                            Dim TabName1 = e.Parent.Parent.Name & "-" & e.Parent.Name & "-" & e.Name
                            TabName1 &= "-" & "measure"
                            daMeas.Fill(ds_stat, TabName1)
                        Catch ex As Exception

                        End Try
                        ' In search mode, level 2 returns right after the single-row measure
                        ' table, so none of the status tables are queried.
                        If fg_cercaDati = True Then Return ds_stat
                        'END TABLE MEASURE

                        If fg_alarm_LOW_marker Then
                            'RICHIAMO SOLO LE colonne MEAS_XX ed i dati con stato =1
                            r = "DATE_TIME,DATE_DOUBLE"
                            ' The channel list is fetched again for each block, which gives the
                            ' same nodes as before.
                            Array_nodo = New List(Of TreeNode)
                            Array_nodo = GetChildren(e)
                            'richiamo leggo tutti gli allarmi PER un nodo
                            If Array_nodo.Count > 0 Then
                                For K1 = 0 To Array_nodo.Count - 1
                                    ' The dictionary-2444 child is skipped here too, so it never
                                    ' gets a flag column.
                                    If Array_nodo(K1).Text = Dizionario.StringaTesto(2444) Then
                                    Else
                                        s = Array_nodo(K1).Name.Trim.Replace("MEAS_", "")
                                        r += "," & Array_nodo(K1).Name & ",UM_" & s & ",TYPE_" & s
                                        ' A channel suffix that is not numeric makes CInt throw
                                        ' outside the inner Try, which ends the load.
                                        Dim id_nodo = CInt(s)
                                        ' Channel 3 gives "E03_1", the low-alarm flag column.
                                        Dim ALARM_BAR_N_STRING = "E" & String.Format("{0:00}", id_nodo) & "_1"
                                        ' r keeps growing across the loop, so later channels'
                                        ' queries also select earlier channels' columns.
                                        Tab_Query = "SELECT " & r & " FROM " & Table_Measure & " WHERE " & ALARM_BAR_N_STRING & " = 1 AND DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"
                                        ' Without async, the flag test is combined with the same
                                        ' 'm' or 'b' type filter as the measure query.
                                        If Ck_Alarm_ASYNC.Checked = False Then Tab_Query = "SELECT " & r & " FROM " & Table_Measure & " WHERE " & ALARM_BAR_N_STRING & " = 1 and (type = 'm' or type = 'b') and DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"
                                        daMeas = New MySqlDataAdapter(Tab_Query, MySQL_View_Connection)
                                        cbMeas = New MySqlCommandBuilder(daMeas)
                                        da = New MySqlDataAdapter(Tab_Query, MySQL_View_Connection)
                                        cb = New MySqlCommandBuilder(da)
                                        'fill allarmi low
                                        Try
                                            Dim TabName1 = e.Parent.Parent.Name & "-" & e.Parent.Name & "-" & e.Name
                                            ' Each channel gets "<path>-<channel>-low_alarm", e.g.
                                            ' "root-db1-ed_12-MEAS_3-low_alarm".
                                            TabName1 &= "-" & Array_nodo(K1).Name.Trim & "-low_alarm"
                                            daMeas.Fill(ds_stat, TabName1)
                                        Catch ex As Exception

                                        End Try
                                    End If
                                Next
                            End If
                        End If
                        ' The high-alarm tables load only when fg_alarm_HIGH_marker is set.
                        If fg_alarm_HIGH_marker Then
                            'RICHIAMO SOLO LE colonne MEAS_XX ed i dati con stato =2
                            r = "DATE_TIME,DATE_DOUBLE"
                            Array_nodo = New List(Of TreeNode)
                            Array_nodo = GetChildren(e)
                            ' Clearing s has no effect on the result, since each kept channel sets
                            ' it again.
                            s = ""
                            'richiamo leggo tutti gli allarmi PER un cnode
                            If Array_nodo.Count > 0 Then
                                For K1 = 0 To Array_nodo.Count - 1
                                    If Array_nodo(K1).Text = Dizionario.StringaTesto(2444) Then
                                    Else
                                        s = Array_nodo(K1).Name.Trim.Replace("MEAS_", "")
                                        r += "," & Array_nodo(K1).Name & ",UM_" & s & ",TYPE_" & s
                                        Dim id_nodo = CInt(s)
                                        ' Channel 3 gives "E03_2".
                                        Dim ALARM_BAR_N_STRING = "E" & String.Format("{0:00}", id_nodo) & "_2"
                                        Tab_Query = "SELECT " & r & " FROM " & Table_Measure & " WHERE " & ALARM_BAR_N_STRING & " = 1 AND DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"
                                        ' The async checkbox applies the same type filter here.
                                        If Ck_Alarm_ASYNC.Checked = False Then Tab_Query = "SELECT " & r & " FROM " & Table_Measure & " WHERE " & ALARM_BAR_N_STRING & " = 1 and (type = 'm' or type = 'b') and DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"

                                        daMeas = New MySqlDataAdapter(Tab_Query, MySQL_View_Connection)
                                        cbMeas = New MySqlCommandBuilder(daMeas)
                                        da = New MySqlDataAdapter(Tab_Query, MySQL_View_Connection)
                                        cb = New MySqlCommandBuilder(da)

                                        'fill allarmi high
                                        Try
                                            Dim TabName1 = e.Parent.Parent.Name & "-" & e.Parent.Name & "-" & e.Name
                                            ' The suffix is high_alarm.
                                            TabName1 &= "-" & Array_nodo(K1).Name.Trim & "-high_alarm"
                                            daMeas.Fill(ds_stat, TabName1)
                                        Catch ex As Exception

                                        End Try
                                    End If
                                Next
                            End If
                        End If
                        'campi FROM TABLE "underflow_table"
                        r = "DATE_TIME,DATE_DOUBLE"
                        ' The underflow tables load on every non-search level 2 call, whatever the
                        ' alarm flags.
                        Array_nodo = New List(Of TreeNode)
                        Array_nodo = GetChildren(e)
                        s = ""
                        'richiamo leggo tutti gli allarmi PER un cnode
                        If Array_nodo.Count > 0 Then
                            For K1 = 0 To Array_nodo.Count - 1
                                If Array_nodo(K1).Text = Dizionario.StringaTesto(2444) Then
                                Else
                                    s = Array_nodo(K1).Name.Trim.Replace("MEAS_", "")
                                    r += "," & Array_nodo(K1).Name & ",UM_" & s & ",TYPE_" & s
                                    Dim id_nodo = CInt(s)
                                    ' Channel 3 gives "E03_3".
                                    Dim ALARM_BAR_N_STRING = "E" & String.Format("{0:00}", id_nodo) & "_3"
                                    Tab_Query = "SELECT " & r & " FROM " & Table_Measure & " WHERE " & ALARM_BAR_N_STRING & " = 1 AND DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"
                                    ' Without async, only type 'm' or 'b' rows are kept.
                                    If Ck_Alarm_ASYNC.Checked = False Then Tab_Query = "SELECT " & r & " FROM " & Table_Measure & " WHERE " & ALARM_BAR_N_STRING & " = 1 and (type = 'm' or type = 'b') and DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"

                                    daMeas = New MySqlDataAdapter(Tab_Query, MySQL_View_Connection)
                                    cbMeas = New MySqlCommandBuilder(daMeas)
                                    da = New MySqlDataAdapter(Tab_Query, MySQL_View_Connection)
                                    cb = New MySqlCommandBuilder(da)

                                    Try
                                        Dim TabName1 = e.Parent.Parent.Name & "-" & e.Parent.Name & "-" & e.Name
                                        ' The suffix is underflow_table.
                                        TabName1 &= "-" & Array_nodo(K1).Name.Trim & "-underflow_table"

                                        daMeas.Fill(ds_stat, TabName1)

                                    Catch ex As Exception

                                    End Try
                                End If
                            Next
                        End If
                        'campi FROM TABLE "notdef_table"
                        r = "DATE_TIME,DATE_DOUBLE"
                        ' The notdef tables are also unconditional.
                        Array_nodo = New List(Of TreeNode)
                        Array_nodo = GetChildren(e)
                        s = ""
                        'richiamo leggo tutti gli allarmi PER un cnode
                        If Array_nodo.Count > 0 Then
                            For K1 = 0 To Array_nodo.Count - 1
                                If Array_nodo(K1).Text = Dizionario.StringaTesto(2444) Then
                                Else
                                    s = Array_nodo(K1).Name.Trim.Replace("MEAS_", "")
                                    r += "," & Array_nodo(K1).Name & ",UM_" & s & ",TYPE_" & s
                                    Dim id_nodo = CInt(s)
                                    ' Channel 10 gives "E10_4".
                                    Dim ALARM_BAR_N_STRING = "E" & String.Format("{0:00}", id_nodo) & "_4"
                                    Tab_Query = "SELECT " & r & " FROM " & Table_Measure & " WHERE " & ALARM_BAR_N_STRING & " = 1 AND DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"
                                    ' The same async type filter applies.
                                    If Ck_Alarm_ASYNC.Checked = False Then Tab_Query = "SELECT " & r & " FROM " & Table_Measure & " WHERE " & ALARM_BAR_N_STRING & " = 1 and (type = 'm' or type = 'b') and DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"

                                    daMeas = New MySqlDataAdapter(Tab_Query, MySQL_View_Connection)
                                    cbMeas = New MySqlCommandBuilder(daMeas)
                                    da = New MySqlDataAdapter(Tab_Query, MySQL_View_Connection)
                                    cb = New MySqlCommandBuilder(da)

                                    Try
                                        Dim TabName1 = e.Parent.Parent.Name & "-" & e.Parent.Name & "-" & e.Name
                                        ' The suffix is notdef_table.
                                        TabName1 &= "-" & Array_nodo(K1).Name.Trim & "-notdef_table"

                                        daMeas.Fill(ds_stat, TabName1)

                                    Catch ex As Exception

                                    End Try
                                End If
                            Next
                        End If

                        'campi FROM TABLE "overflow_table"
                        r = "DATE_TIME,DATE_DOUBLE"
                        ' The overflow tables are unconditional.
                        Array_nodo = New List(Of TreeNode)
                        Array_nodo = GetChildren(e)
                        s = ""
                        'richiamo leggo tutti gli allarmi PER un cnode
                        If Array_nodo.Count > 0 Then
                            For K1 = 0 To Array_nodo.Count - 1
                                If Array_nodo(K1).Text = Dizionario.StringaTesto(2444) Then
                                Else
                                    s = Array_nodo(K1).Name.Trim.Replace("MEAS_", "")
                                    r += "," & Array_nodo(K1).Name & ",UM_" & s & ",TYPE_" & s
                                    Dim id_nodo = CInt(s)
                                    ' Channel 3 gives "E03_5".
                                    Dim ALARM_BAR_N_STRING = "E" & String.Format("{0:00}", id_nodo) & "_5"
                                    Tab_Query = "SELECT " & r & " FROM " & Table_Measure & " WHERE " & ALARM_BAR_N_STRING & " = 1 AND DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"
                                    ' The same async type filter applies.
                                    If Ck_Alarm_ASYNC.Checked = False Then Tab_Query = "SELECT " & r & " FROM " & Table_Measure & " WHERE " & ALARM_BAR_N_STRING & " = 1 and (type = 'm' or type = 'b') and DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"

                                    daMeas = New MySqlDataAdapter(Tab_Query, MySQL_View_Connection)
                                    cbMeas = New MySqlCommandBuilder(daMeas)
                                    da = New MySqlDataAdapter(Tab_Query, MySQL_View_Connection)
                                    cb = New MySqlCommandBuilder(da)

                                    Try
                                        Dim TabName1 = e.Parent.Parent.Name & "-" & e.Parent.Name & "-" & e.Name
                                        ' The suffix is overflow_table.
                                        TabName1 &= "-" & Array_nodo(K1).Name.Trim & "-overflow_table"
                                        daMeas.Fill(ds_stat, TabName1)
                                    Catch ex As Exception

                                    End Try
                                End If
                            Next
                        End If

                        'campi FROM TABLE "MEAS_ERROR_TABLE"
                        r = "DATE_TIME,DATE_DOUBLE"
                        ' The error tables are the last unconditional block at this level.
                        Array_nodo = New List(Of TreeNode)
                        Array_nodo = GetChildren(e)
                        s = ""
                        'richiamo leggo tutti gli allarmi PER un cnode
                        If Array_nodo.Count > 0 Then
                            For K1 = 0 To Array_nodo.Count - 1
                                If Array_nodo(K1).Text = Dizionario.StringaTesto(2444) Then
                                Else
                                    s = Array_nodo(K1).Name.Trim.Replace("MEAS_", "")
                                    r += "," & Array_nodo(K1).Name & ",UM_" & s & ",TYPE_" & s
                                    Dim id_nodo = CInt(s)
                                    ' Channel 3 gives "E03_6".
                                    Dim ALARM_BAR_N_STRING = "E" & String.Format("{0:00}", id_nodo) & "_6"
                                    Tab_Query = "SELECT " & r & " FROM " & Table_Measure & " WHERE " & ALARM_BAR_N_STRING & " = 1 AND DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"
                                    ' The same async type filter applies.
                                    If Ck_Alarm_ASYNC.Checked = False Then Tab_Query = "SELECT " & r & " FROM " & Table_Measure & " WHERE " & ALARM_BAR_N_STRING & " = 1 and (type = 'm' or type = 'b') and DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"

                                    daMeas = New MySqlDataAdapter(Tab_Query, MySQL_View_Connection)
                                    cbMeas = New MySqlCommandBuilder(daMeas)
                                    da = New MySqlDataAdapter(Tab_Query, MySQL_View_Connection)
                                    cb = New MySqlCommandBuilder(da)

                                    Try
                                        Dim TabName1 = e.Parent.Parent.Name & "-" & e.Parent.Name & "-" & e.Name
                                        ' The suffix is error_table.
                                        TabName1 &= "-" & Array_nodo(K1).Name.Trim & "-error_table"
                                        daMeas.Fill(ds_stat, TabName1)
                                    Catch ex As Exception

                                    End Try
                                End If
                            Next
                        End If

                    End If

                ' At level 3 the node is a single channel. Its parent is the device table and its
                ' grandparent the database.
                Case 3

                    ' The table name is the parent's Name before "[". For example, "LNODE006 [x]"
                    ' gives "LNODE006".
                    Dim sSplit() As String = e.Parent.Name.Split("[") 'LNODE006
                    ' The database comes from the grandparent's Name, and the table part is
                    ' lowercased, e.g. "db1.lnode006".
                    Table_Measure = e.Parent.Parent.Name & "." & sSplit(0).Trim.ToLowerInvariant
                    fg_nodo = True
                    'carico la measure table del MEASx della line table aperta
                    'db1.LNODE003.MEAS_6
                    s = e.Name.Replace("MEAS_", "")
                    r = "DATE_TIME,DATE_DOUBLE," & e.Name & ",UM_" & s & ",TYPE_" & s

                    ' Only this channel's columns are read over the date range.
                    Tab_Query = "SELECT " & r & " FROM " & Table_Measure & " WHERE DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"


                    ' The query is logged before the async filter, so the log shows the unfiltered
                    ' text.
                    If fg_cercaDati = False Then
                        ElencoDelleQuery.Add(Tab_Query)
                        sql_query &= Tab_Query & vbCrLf
                    End If
                    ' Without async, the query is narrowed to type 'm' or 'b' rows.
                    If Ck_Alarm_ASYNC.Checked = False Then Tab_Query = "SELECT " & r & " FROM " & Table_Measure & " WHERE (type = 'm' or type = 'b') and DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"

                    ' Search mode reads only the newest row and adds the STAT_ column of this
                    ' channel, which the range queries do not select.
                    If fg_cercaDati = True Then
                        s = e.Name.Replace("MEAS_", "")
                        r = "DATE_TIME,DATE_DOUBLE," & e.Name & ",UM_" & s & ",TYPE_" & s & ",STAT_" & s
                        Tab_Query = "SELECT " & r & " FROM " & Table_Measure & " ORDER BY DATE_TIME DESC LIMIT 1;"
                    End If


                    ' The form fields da and cb follow the latest query, as in the other levels.
                    Dim daMeas As New MySqlDataAdapter(Tab_Query, MySQL_View_Connection)
                    Dim cbMeas As New MySqlCommandBuilder(daMeas)
                    da = New MySqlDataAdapter(Tab_Query, MySQL_View_Connection)
                    cb = New MySqlCommandBuilder(da)
                    Try
                        ' The measure table name stops at the parent and omits the channel name.
                        ' For example, "root-db1-LNODE006-measure".
                        Dim TabName1 = e.Parent.Parent.Parent.Name & "-" & e.Parent.Parent.Name & "-" & e.Parent.Name
                        TabName1 &= "-" & "measure"
                        daMeas.Fill(ds_stat, TabName1)
                    Catch ex As Exception

                    End Try
                    ' The low-alarm block runs only when fg_alarm_LOW_marker is set.
                    If fg_alarm_LOW_marker Then
                        'RICHIAMO SOLO LE colonne MEAS_XX ed i dati con stato =1
                        s = e.Name.Replace("MEAS_", "")
                        ' The column list is rebuilt from s. Its value column is "MEAS_" & s,
                        ' which matches e.Name when the name begins with "MEAS_".
                        r = "DATE_TIME,DATE_DOUBLE,MEAS_" & s & ",UM_" & s & ",TYPE_" & s
                        Dim id_nodo_low = CInt(s)
                        ' Channel 6 gives the flag column "E06_1".
                        Dim ALARM_LOW_STRING = "E" & String.Format("{0:00}", id_nodo_low) & "_1"
                        Tab_Query = "SELECT " & r & " FROM " & Table_Measure & " WHERE " & ALARM_LOW_STRING & " = 1 AND DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"
                        ' The async checkbox applies the same type filter here.
                        If Ck_Alarm_ASYNC.Checked = False Then Tab_Query = "SELECT " & r & " FROM " & Table_Measure & " WHERE " & ALARM_LOW_STRING & " = 1 AND (type = 'm' or type = 'b') and DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"

                        ' In search mode the flag query is replaced by the newest-row query. The
                        ' low_alarm table then holds the latest row whether or not it is flagged.
                        If fg_cercaDati = True Then
                            s = e.Name.Replace("MEAS_", "")
                            r = "DATE_TIME,DATE_DOUBLE," & e.Name & ",UM_" & s & ",TYPE_" & s & ",STAT_" & s
                            Tab_Query = "SELECT " & r & " FROM " & Table_Measure & " ORDER BY DATE_TIME DESC LIMIT 1;"
                        End If
                        daMeas = New MySqlDataAdapter(Tab_Query, MySQL_View_Connection)
                        cbMeas = New MySqlCommandBuilder(daMeas)
                        da = New MySqlDataAdapter(Tab_Query, MySQL_View_Connection)
                        cb = New MySqlCommandBuilder(da)
                        'fill allarmi low
                        Try
                            ' Status tables at this level do include the channel name, e.g.
                            ' "root-db1-LNODE006-MEAS_6-low_alarm".
                            Dim TabName1 = e.Parent.Parent.Parent.Name & "-" & e.Parent.Parent.Name & "-" & e.Parent.Name & "-" & e.Name
                            TabName1 &= "-" & "low_alarm"
                            daMeas.Fill(ds_stat, TabName1)
                        Catch ex As Exception

                        End Try
                    End If
                    ' The high-alarm block runs only when fg_alarm_HIGH_marker is set.
                    If fg_alarm_HIGH_marker Then
                        'RICHIAMO SOLO LE colonne MEAS_XX ed i dati con stato =2
                        s = e.Name.Replace("MEAS_", "")
                        r = "DATE_TIME,DATE_DOUBLE,MEAS_" & s & ",UM_" & s & ",TYPE_" & s
                        Dim id_nodo_high = CInt(s)
                        ' Channel 6 gives "E06_2".
                        Dim ALARM_HIGH_STRING = "E" & String.Format("{0:00}", id_nodo_high) & "_2"
                        Tab_Query = "SELECT " & r & " FROM " & Table_Measure & " WHERE " & ALARM_HIGH_STRING & " = 1 AND DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"
                        ' The same type filter applies without async.
                        If Ck_Alarm_ASYNC.Checked = False Then Tab_Query = "SELECT " & r & " FROM " & Table_Measure & " WHERE " & ALARM_HIGH_STRING & " = 1 AND (type = 'm' or type = 'b') and DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"

                        ' Search mode again substitutes the newest-row query.
                        If fg_cercaDati = True Then
                            s = e.Name.Replace("MEAS_", "")
                            r = "DATE_TIME,DATE_DOUBLE," & e.Name & ",UM_" & s & ",TYPE_" & s & ",STAT_" & s
                            Tab_Query = "SELECT " & r & " FROM " & Table_Measure & " ORDER BY DATE_TIME DESC LIMIT 1;"
                        End If
                        daMeas = New MySqlDataAdapter(Tab_Query, MySQL_View_Connection)
                        cbMeas = New MySqlCommandBuilder(daMeas)
                        da = New MySqlDataAdapter(Tab_Query, MySQL_View_Connection)
                        cb = New MySqlCommandBuilder(da)
                        'fill allarmi high
                        Try
                            Dim TabName1 = e.Parent.Parent.Parent.Name & "-" & e.Parent.Parent.Name & "-" & e.Parent.Name & "-" & e.Name
                            ' The suffix is high_alarm.
                            TabName1 &= "-" & "high_alarm"
                            daMeas.Fill(ds_stat, TabName1)
                        Catch ex As Exception

                        End Try
                    End If

                    'MEAS_FROM_TABLE underflow_table
                    s = e.Name.Replace("MEAS_", "")
                    ' The underflow query runs on every level 3 call.
                    r = "DATE_TIME,DATE_DOUBLE,MEAS_" & s & ",UM_" & s & ",TYPE_" & s
                    ' id_nodo and ALARM_BAR_N_STRING are declared once here and reused by the
                    ' three blocks that follow.
                    Dim id_nodo As Integer = CInt(s)
                    ' Channel 6 gives "E06_3".
                    Dim ALARM_BAR_N_STRING As String = "E" & String.Format("{0:00}", id_nodo) & "_3"

                    Tab_Query = "SELECT " & r & " FROM " & Table_Measure & " WHERE " & ALARM_BAR_N_STRING & " = 1 AND DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"
                    ' The same type filter applies without async.
                    If Ck_Alarm_ASYNC.Checked = False Then Tab_Query = "SELECT " & r & " FROM " & Table_Measure & " WHERE " & ALARM_BAR_N_STRING & " = 1 AND (type = 'm' or type = 'b') and DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"

                    ' In search mode this block also fetches just the newest row.
                    If fg_cercaDati = True Then
                        s = e.Name.Replace("MEAS_", "")
                        r = "DATE_TIME,DATE_DOUBLE," & e.Name & ",UM_" & s & ",TYPE_" & s & ",STAT_" & s
                        Tab_Query = "SELECT " & r & " FROM " & Table_Measure & " ORDER BY DATE_TIME DESC LIMIT 1;"
                    End If

                    ' This adapter runs twice below: once to probe the result, then again into
                    ' ds_stat.
                    daMeas = New MySqlDataAdapter(Tab_Query, MySQL_View_Connection)
                    cbMeas = New MySqlCommandBuilder(daMeas)
                    da = New MySqlDataAdapter(Tab_Query, MySQL_View_Connection)
                    cb = New MySqlCommandBuilder(da)
                    Try
                        Dim TabName1 = e.Parent.Parent.Parent.Name & "-" & e.Parent.Parent.Name & "-" & e.Parent.Name & "-" & e.Name
                        TabName1 &= "-" & "underflow_table"
                        ' Clearing DS_SUPPORT leaves only the current probe table in it. The
                        ' lookup by name below then reads this query's result.
                        DS_SUPPORT.Tables.Clear()
                        ' The probe Fill creates a table under the same name as the final one in
                        ' DS_SUPPORT.
                        daMeas.Fill(DS_SUPPORT, TabName1)

                        ' The query is filled into ds_stat only when the probe found rows. An
                        ' empty result therefore leaves no underflow_table for this channel in
                        ' ds_stat.
                        If DS_SUPPORT.Tables(TabName1).Rows.Count > 0 Then
                            daMeas.Fill(ds_stat, TabName1)
                        End If
                    Catch ex As Exception

                    End Try

                    'MEAS_FROM_TABLE notdef_table
                    s = e.Name.Replace("MEAS_", "")
                    ' The notdef block follows the same probe-then-fill pattern as underflow.
                    r = "DATE_TIME,DATE_DOUBLE,MEAS_" & s & ",UM_" & s & ",TYPE_" & s
                    id_nodo = CInt(s)
                    ' Channel 6 gives "E06_4".
                    ALARM_BAR_N_STRING = "E" & String.Format("{0:00}", id_nodo) & "_4"

                    Tab_Query = "SELECT " & r & " FROM " & Table_Measure & " WHERE " & ALARM_BAR_N_STRING & " = 1 AND DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"
                    ' The same type filter applies without async.
                    If Ck_Alarm_ASYNC.Checked = False Then Tab_Query = "SELECT " & r & " FROM " & Table_Measure & " WHERE " & ALARM_BAR_N_STRING & " = 1 AND (type = 'm' or type = 'b') and DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"

                    ' Search mode fetches the newest row instead.
                    If fg_cercaDati = True Then
                        s = e.Name.Replace("MEAS_", "")
                        r = "DATE_TIME,DATE_DOUBLE," & e.Name & ",UM_" & s & ",TYPE_" & s & ",STAT_" & s
                        Tab_Query = "SELECT " & r & " FROM " & Table_Measure & " ORDER BY DATE_TIME DESC LIMIT 1;"
                    End If

                    daMeas = New MySqlDataAdapter(Tab_Query, MySQL_View_Connection)
                    cbMeas = New MySqlCommandBuilder(daMeas)
                    da = New MySqlDataAdapter(Tab_Query, MySQL_View_Connection)
                    cb = New MySqlCommandBuilder(da)
                    Try
                        Dim TabName1 = e.Parent.Parent.Parent.Name & "-" & e.Parent.Parent.Name & "-" & e.Parent.Name & "-" & e.Name
                        TabName1 &= "-" & "notdef_table"
                        ' The probe set is cleared before each category so stale tables cannot
                        ' answer the row-count check.
                        DS_SUPPORT.Tables.Clear()
                        daMeas.Fill(DS_SUPPORT, TabName1)
                        ' Only a non-empty result is copied into ds_stat, under notdef_table.
                        If DS_SUPPORT.Tables(TabName1).Rows.Count > 0 Then
                            daMeas.Fill(ds_stat, TabName1)

                        End If

                    Catch ex As Exception

                    End Try

                    'MEAS_FROM_TABLE overflow_table
                    s = e.Name.Replace("MEAS_", "")
                    ' The overflow block uses the same probe pattern.
                    r = "DATE_TIME,DATE_DOUBLE,MEAS_" & s & ",UM_" & s & ",TYPE_" & s
                    id_nodo = CInt(s)
                    ' Channel 6 gives "E06_5".
                    ALARM_BAR_N_STRING = "E" & String.Format("{0:00}", id_nodo) & "_5"

                    Tab_Query = "SELECT " & r & " FROM " & Table_Measure & " WHERE " & ALARM_BAR_N_STRING & " = 1 AND DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"
                    ' The same type filter applies without async.
                    If Ck_Alarm_ASYNC.Checked = False Then Tab_Query = "SELECT " & r & " FROM " & Table_Measure & " WHERE " & ALARM_BAR_N_STRING & " = 1 AND (type = 'm' or type = 'b') and DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"

                    ' Search mode fetches the newest row instead.
                    If fg_cercaDati = True Then
                        s = e.Name.Replace("MEAS_", "")
                        r = "DATE_TIME,DATE_DOUBLE," & e.Name & ",UM_" & s & ",TYPE_" & s & ",STAT_" & s
                        Tab_Query = "SELECT " & r & " FROM " & Table_Measure & " ORDER BY DATE_TIME DESC LIMIT 1;"
                    End If


                    daMeas = New MySqlDataAdapter(Tab_Query, MySQL_View_Connection)
                    cbMeas = New MySqlCommandBuilder(daMeas)
                    da = New MySqlDataAdapter(Tab_Query, MySQL_View_Connection)
                    cb = New MySqlCommandBuilder(da)
                    Try
                        Dim TabName1 = e.Parent.Parent.Parent.Name & "-" & e.Parent.Parent.Name & "-" & e.Parent.Name & "-" & e.Name
                        TabName1 &= "-" & "overflow_table"
                        ' The probe set is cleared again before this category.
                        DS_SUPPORT.Tables.Clear()
                        daMeas.Fill(DS_SUPPORT, TabName1)
                        ' Only a non-empty result reaches ds_stat, under overflow_table.
                        If DS_SUPPORT.Tables(TabName1).Rows.Count > 0 Then
                            daMeas.Fill(ds_stat, TabName1)

                        End If

                    Catch ex As Exception

                    End Try
                    'MEAS_FROM_TABLE error_table
                    s = e.Name.Replace("MEAS_", "")
                    ' The error block is the last probe-then-fill step.
                    r = "DATE_TIME,DATE_DOUBLE,MEAS_" & s & ",UM_" & s & ",TYPE_" & s
                    id_nodo = CInt(s)
                    ' Channel 6 gives "E06_6".
                    ALARM_BAR_N_STRING = "E" & String.Format("{0:00}", id_nodo) & "_6"

                    Tab_Query = "SELECT " & r & " FROM " & Table_Measure & " WHERE " & ALARM_BAR_N_STRING & " = 1 AND DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"
                    ' The same type filter applies without async.
                    If Ck_Alarm_ASYNC.Checked = False Then Tab_Query = "SELECT " & r & " FROM " & Table_Measure & " WHERE " & ALARM_BAR_N_STRING & " = 1 AND (type = 'm' or type = 'b') and DATE_TIME BETWEEN " & From_DateMySQL & " AND " & To_DateMySQL & " ORDER BY DATE_TIME;"

                    ' Search mode fetches the newest row instead.
                    If fg_cercaDati = True Then
                        s = e.Name.Replace("MEAS_", "")
                        r = "DATE_TIME,DATE_DOUBLE," & e.Name & ",UM_" & s & ",TYPE_" & s & ",STAT_" & s
                        Tab_Query = "SELECT " & r & " FROM " & Table_Measure & " ORDER BY DATE_TIME DESC LIMIT 1;"
                    End If

                    daMeas = New MySqlDataAdapter(Tab_Query, MySQL_View_Connection)
                    cbMeas = New MySqlCommandBuilder(daMeas)
                    da = New MySqlDataAdapter(Tab_Query, MySQL_View_Connection)
                    cb = New MySqlCommandBuilder(da)
                    Try
                        Dim TabName1 = e.Parent.Parent.Parent.Name & "-" & e.Parent.Parent.Name & "-" & e.Parent.Name & "-" & e.Name
                        TabName1 &= "-" & "error_table"
                        ' The probe set is cleared before the final category.
                        DS_SUPPORT.Tables.Clear()
                        daMeas.Fill(DS_SUPPORT, TabName1)
                        ' Only a non-empty result reaches ds_stat, under error_table. If the probe
                        ' Fill threw, this lookup is skipped by the Catch.
                        If DS_SUPPORT.Tables(TabName1).Rows.Count > 0 Then
                            daMeas.Fill(ds_stat, TabName1)
                        End If

                    Catch ex As Exception

                    End Try

            End Select

        Catch ex As Exception

        End Try

        ' ds_stat is returned whether the load finished or stopped early. Callers cannot tell a
        ' swallowed error from an empty result.
        Return ds_stat

    End Function

End Class
