' Lets the user browse MySQL databases whose names start with "ap_" as a three-level tree
' (database, "ed_" entries from its infonet table, measurement labels), gather measurement nodes
' into named collections kept as tables of a COLLECTIONS database, and run typed SQL with each
' result set shown in its own grid tab. Loading goes Load, then Caricalabel, then
' Load_Collections, Load_sqlkeywords and Load_MySQL, which fills treeViewMySQL through
' PopulateBaseNodes and ReadInfoMeas. Selecting a node shows info records through ReadInfo, and
' the add buttons copy nodes into TreeView2, which Save_Collection flattens into rows. The UI
' handlers share MySQL_Connection and issue USE statements on it, so its current database shifts
' as they run. Typed SQL goes from the play button through BackgroundWorker1 to query_exec, and
' RunWorkerCompleted builds the tabs on the window's thread.
Imports System.IO
Imports MySql.Data.MySqlClient
Imports System.ComponentModel

Public Class FormQueryMySQL
    ''' <summary>
    ''' One tab page and one grid per result table of the last query run, index k matching
    ''' ds.Tables(k); both arrays are resized in RunWorkerCompleted, and the pages are disposed
    ''' before the next run.
    ''' </summary>
    Public TabPage() As TabPage = {}
    Public DataGridView() As DataGridView = {}

    ''' <summary>
    ''' Set True while the form loads and during the name checks of a save; most handlers test it
    ''' first and return, so changes made by code do not reload trees or enable buttons.
    ''' </summary>
    Dim fg_load As Boolean = True
    ''' <summary>
    ''' When True and the typed name matches an existing collection, Bt_Save_Click saves rows into
    ''' that table without asking and resets the flag.
    ''' </summary>
    Dim fg_update As Boolean = False

    ''' <summary>
    ''' Lower-cased names of the databases starting with "ap_", filled by Load_MySQL and walked in
    ''' order by PopulateBaseNodes.
    ''' </summary>
    Dim listDB As List(Of String)
    ''' <summary>
    ''' Labels of the "ed" rows of one database's infonet table, cleared and refilled for each
    ''' database in PopulateBaseNodes.
    ''' </summary>
    Dim listTABLES As List(Of String)
    ''' <summary>
    ''' Flattened leaves of TreeView2, rebuilt on every Save_Collection; it is created in
    ''' Caricalabel, which must run before any save.
    ''' </summary>
    Dim listFILES As List(Of String)

    ''' <summary>
    ''' Adapter for the single latest-record reads in ReadInfo; it is replaced on each read.
    ''' </summary>
    Dim dam As MySqlDataAdapter
    ''' <summary>
    ''' Command builder, recreated for whichever adapter was built last.
    ''' </summary>
    Dim cb As MySqlCommandBuilder

#Region "Reinizializza Timeout screen saver"
    ''' <summary>
    ''' Moving or resizing the window counts as user activity and restarts the screen saver timeout.
    ''' </summary>
    Private Sub Me_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Move, Me.Resize
        ReinizializzaTimeoutScreenSaver()
    End Sub
#End Region

    ''' <summary>
    ''' Sets every caption from StringaTesto, puts " - " in all value labels, then loads
    ''' collections, the keyword tree and the database tree in that order. The upper panel (suffix
    ''' 0) has eight value labels and the lower panel (suffix 1) has six; these are the same
    ''' placeholders ReadInfo writes when it finds no record.
    ''' </summary>
    Private Sub Caricalabel()
        Panel2B.Visible = True
        listFILES = New List(Of String)

        ' The client area is fixed at 856 by 600 on every load.
        Me.ClientSize = New Size(856, 600)

        TS_Exit.Text = StringaTesto(6)
        TS_Exit.ToolTipText = TS_Exit.Text
        TS_Exit1.Text = StringaTesto(6)
        TS_Exit1.ToolTipText = TS_Exit1.Text

        Me.Text = StringaTesto(2566)
        TabPage1.Text = StringaTesto(2566)
        TabPage2.Text = StringaTesto(2613)

        CheckBox1.Text = StringaTesto(2175)

        TS_PlayQuery.Text = StringaTesto(2615)
        TS_PlayQuery.ToolTipText = TS_PlayQuery.Text
        TS_LoadQuery.Text = StringaTesto(2619)
        TS_LoadQuery.ToolTipText = TS_LoadQuery.Text
        TS_SaveQuery.Text = StringaTesto(2620)
        TS_SaveQuery.ToolTipText = TS_SaveQuery.Text
        ' Stays disabled until the query text is edited; TextBox1_TextChanged enables it.
        TS_SaveQuery.Enabled = False
        TS_Help.Text = StringaTesto(15)
        TS_Help.ToolTipText = TS_Help.Text
        TS_Help1.Text = StringaTesto(15)
        TS_Help1.ToolTipText = TS_Help1.Text

        Label1.Text = StringaTesto(2617)
        Label2.Text = StringaTesto(2555)

        Label1B_1A1.Text = StringaTesto(1646)
        Label1B_2A1.Text = StringaTesto(1647)
        Label1B_3A1.Text = StringaTesto(1648)
        Label1B_4A1.Text = StringaTesto(1649)
        Label1B_5A1.Text = StringaTesto(1650)
        Label1B_6A1.Text = StringaTesto(1651)

        Label1B_01.Text = ""
        Label1B_1B1.Text = " - "
        Label1B_2B1.Text = " - "
        Label1B_3B1.Text = " - "
        Label1B_4B1.Text = " - "
        Label1B_5B1.Text = " - "
        Label1B_6B1.Text = " - "

        Label1B_00.Text = ""
        Label1B_1A0.Text = StringaTesto(1646)
        Label1B_2A0.Text = StringaTesto(1647)
        Label1B_3A0.Text = StringaTesto(1648)
        Label1B_4A0.Text = StringaTesto(1649)
        Label1B_5A0.Text = StringaTesto(1650)
        Label1B_6A0.Text = StringaTesto(1651)
        Label1B_7A0.Text = StringaTesto(889)
        Label1B_8A0.Text = StringaTesto(1658)

        Label1B_01.Text = ""
        Label1B_1B0.Text = " - "
        Label1B_2B0.Text = " - "
        Label1B_3B0.Text = " - "
        Label1B_4B0.Text = " - "
        Label1B_5B0.Text = " - "
        Label1B_6B0.Text = " - "
        Label1B_7B0.Text = " - "
        Label1B_8B0.Text = " - "

        Bt_Delete.Text = StringaTesto(1090)
        Bt_Save.Text = StringaTesto(30)
        ' Both collection buttons start disabled: Save turns on once nodes are added or cleared,
        ' Delete once a stored collection is shown.
        Bt_Save.Enabled = False
        Bt_Delete.Enabled = False

        ' Needs fg_MySQL_Connect; when it is False, the combo box keeps whatever items it had and
        ' no error is shown.
        Load_Collections()

        Load_sqlkeywords()
        Load_MySQL()

        ' Cleared while fg_load is still True, so the TextChanged handler does not enable the save
        ' button.
        TextBox_Query.Clear()
    End Sub

    Private Sub Load_sqlkeywords()
        Dim tn As TreeNode
        tn = TreeViewSQLkeywords.Nodes.Add(StringaTesto(2616), StringaTesto(2616), 11, 11)
        tn = TreeViewSQLkeywords.Nodes.Add(StringaTesto(2614), StringaTesto(2614), 10, 10)

        Dim a As Integer
        For a = 0 To MySQL_functions.Length - 1
            ' Children are keyed by their array index as text and sit at level 1, which is the
            ' only level the double-click handler copies into the query box.
            tn = TreeViewSQLkeywords.Nodes(StringaTesto(2616)).Nodes.Add(a.ToString, MySQL_functions(a), 11, 11)
        Next

        For a = 0 To MySQL_keywords.Length - 1
            tn = TreeViewSQLkeywords.Nodes(StringaTesto(2614)).Nodes.Add(a.ToString, MySQL_keywords(a), 10, 10)
        Next
    End Sub

    ''' <summary>
    ''' FormViewSQL.LoadForm is called before this window is disposed, both when TS_Exit closes it
    ''' and when it is closed any other way.
    ''' </summary>
    Private Sub FormQueryMySQL_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        FormViewSQL.LoadForm()
        Me.Dispose()
    End Sub

    Private Sub FormQueryMySQL_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        fg_load = True
        ' Removes the design-time pages, so TabControl2 holds only pages built from query results.
        TabControl2.TabPages.Clear()

        ' Panel2B is moved to the top-left corner before the captions are set and the client size
        ' is fixed in Caricalabel.
        Panel2B.Location = New Point(0, 0)
        Caricalabel()

        ' With fg_CFR21_part11 set, the page at index 1 of TabControl1 is removed for the whole
        ' life of this window.
        If fg_CFR21_part11 Then
            TabControl1.TabPages.RemoveAt(1)
        End If

        ' Cleared only after all lists and trees are filled, so the selection and text handlers do
        ' nothing during loading.
        fg_load = False

        CheckBox1.Checked = False

#Region "Abilitazioni cfr"
        Abilitazioni_cfr()
#End Region
    End Sub

#Region "Abilitazioni cfr"
    ''' <summary>
    ''' Works only when fg_CFR21_part11 is set. The profile code picks one of three settings tables
    ''' ("0" dt_user, "1" dt_superuser, "2" dt_admin), and a value of "0" in column n02 of its first
    ''' row disables Panel2B. Any other profile code leaves the panel enabled. Row 0 is read
    ''' directly, so the chosen table must hold at least one row.
    ''' </summary>
    Public Sub Abilitazioni_cfr()
        If fg_CFR21_part11 = False Then Exit Sub
        Dim fg_ris As Boolean = True
        Select Case Info_USER.profile
            Case "0"
                If dt_user.Rows(0)("n02").ToString = "0" Then
                    fg_ris = False
                End If
            Case "1"
                If dt_superuser.Rows(0)("n02").ToString = "0" Then
                    fg_ris = False
                End If
            Case "2"
                If dt_admin.Rows(0)("n02").ToString = "0" Then
                    fg_ris = False
                End If
        End Select
        Panel2B.Enabled = fg_ris
    End Sub
#End Region

#Region "Connessione al database"

    Private Function Load_Collections() As Boolean
        ' Returns False right away when fg_MySQL_Connect is False; any exception later also gives
        ' False, with no message.
        If fg_MySQL_Connect = False Then Return False

        Try
            'Creazione database collections
            Dim cmd As New MySqlCommand("CREATE DATABASE IF NOT EXISTS COLLECTIONS;", MySQL_Connection)
            ' The CREATE and USE pair leaves COLLECTIONS as the current database of the shared
            ' connection, which later unqualified statements on MySQL_Connection will see.
            cmd.ExecuteNonQuery()

            cmd = New MySqlCommand("USE COLLECTIONS;", MySQL_Connection)
            cmd.ExecuteNonQuery()


            Dim dt As New DataTable
            ' Each table of COLLECTIONS is one collection, so the table names are the combo box
            ' entries.
            Dim query As String = "SHOW TABLES;"
            Dim dom As New MySqlDataAdapter(query, MySQL_Connection)
            Dim cm = New MySqlCommandBuilder(dom)
            da = New MySqlDataAdapter(query, MySQL_Connection)
            da.SelectCommand.CommandTimeout = Integer.MaxValue
            cb = New MySqlCommandBuilder(da)
            dom.Fill(dt)

            Cb_Collections.Items.Clear()
            If dt.Rows.Count > 0 Then
                For a = 0 To dt.Rows.Count - 1
                    ' A table named exactly "backup" (case-sensitive) is left out of the list.
                    If dt.Rows(a).Item(0).ToString <> "backup" Then
                        Cb_Collections.Items.Add(dt.Rows(a).Item(0).ToString)
                    End If
                Next
            Else
                ' Only when COLLECTIONS has no tables is the typed text also cleared.
                Cb_Collections.Items.Clear()
                Cb_Collections.Text = ""
            End If
        Catch ex As Exception
            Return False
        End Try

        Return True
    End Function


    ''' <summary>
    ''' Flattens TreeView2 into rows of one COLLECTIONS table named after the combo box text.
    ''' Returns False when not connected, when the tree has no measurement leaves, or at the first
    ''' failing statement. Rows inserted before that failure stay, because each insert runs on its
    ''' own. Returns True only after every leaf has been written.
    ''' </summary>
    Private Function Save_Collection() As Boolean
        If fg_MySQL_Connect = False Then Return False

        Try
            'Creazione database collections
            Dim cmd As New MySqlCommand("CREATE DATABASE IF NOT EXISTS COLLECTIONS;", MySQL_Connection)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Return False
        End Try

        '***************************************************
        listFILES.Clear() 'ap_name\ed_name\meas_name\meas_text
        ' Only level-2 nodes become rows; a database or "ed" node with no children adds nothing to
        ' listFILES.
        If TreeView2.Nodes.Count > 0 Then
            For k = 0 To TreeView2.Nodes.Count - 1
                If TreeView2.Nodes(k).Nodes.Count > 0 Then
                    For m = 0 To TreeView2.Nodes(k).Nodes.Count - 1
                        If TreeView2.Nodes(k).Nodes(m).Nodes.Count > 0 Then
                            For n = 0 To TreeView2.Nodes(k).Nodes(m).Nodes.Count - 1
                                ' Each entry joins the three keys and the leaf caption with "\";
                                ' the split at 243 assumes no key or caption holds a backslash,
                                ' since one would shift the four fields.
                                listFILES.Add(TreeView2.Nodes(k).Name + "\" + TreeView2.Nodes(k).Nodes(m).Name + "\" + TreeView2.Nodes(k).Nodes(m).Nodes(n).Name + "\" + TreeView2.Nodes(k).Nodes(m).Nodes(n).Text)
                            Next
                        End If
                    Next
                End If
            Next
        End If

        '**************************************************************
        'creazione nuova tabella COLLECTIONS_nome delle collezioni
        '**************************************************************
        If listFILES.Count > 0 Then
            ' The table name is taken as typed; Bt_Save_Click has already trimmed it and turned
            ' spaces and hyphens into underscores.
            Dim name_collection As String = Cb_Collections.Text
            For k = 0 To listFILES.Count - 1
                Dim ris() As String = listFILES(k).Split("\")
                Dim AP_NAME As String = ris(0)
                Dim ED_NAME As String = ris(1)
                Dim MEAS_NAME As String = ris(2)
                Dim MEAS_TEXT As String = ris(3)

                '***************************************
                'salva in COLLECTIONS
                '***************************************
                Try
                    Dim INFO_DATA As String = ""
                    ' Runs for every row but creates the table only on the first pass. Backticks
                    ' in the name are doubled, so a name like a`b becomes the identifier `a``b`.
                    INFO_DATA = "CREATE TABLE IF NOT EXISTS COLLECTIONS.`" & name_collection.Replace("`", "``") & "` (" & vbCrLf
                    INFO_DATA += "AP_NAME VARCHAR(50)," & vbCrLf
                    INFO_DATA += "ED_NAME VARCHAR(50)," & vbCrLf
                    INFO_DATA += "MEAS_NAME VARCHAR(50)," & vbCrLf
                    INFO_DATA += "MEAS_TEXT VARCHAR(50)," & vbCrLf
                    INFO_DATA += "AUTOSCALE_Y BIT," & vbCrLf
                    INFO_DATA += "MIN_Y INT," & vbCrLf
                    INFO_DATA += "MAX_Y INT," & vbCrLf
                    INFO_DATA += "COLOR INT)" & vbCrLf


                    INFO_DATA += "ENGINE = InnoDB;"

                    Dim cmd As New MySqlCommand(INFO_DATA, MySQL_Connection)
                    cmd.ExecuteNonQuery()

                    Dim INFO_DATA1 As String = "INSERT INTO COLLECTIONS.`" & name_collection.Replace("`", "``") & "` (AP_NAME,ED_NAME,MEAS_NAME,MEAS_TEXT,AUTOSCALE_Y,MIN_Y,MAX_Y,COLOR) VALUES ("
                    ' The four names and the color are parameters; AUTOSCALE_Y is always bit 1,
                    ' MIN_Y 0 and MAX_Y 100 for a new row.
                    INFO_DATA1 += "@ap_name,@ed_name,@meas_name,@meas_text,b'1',0,100,@color);"
                    Dim cmd1 As New MySqlCommand(INFO_DATA1, MySQL_Connection)
                    cmd1.Parameters.AddWithValue("@ap_name", AP_NAME)
                    cmd1.Parameters.AddWithValue("@ed_name", ED_NAME)
                    cmd1.Parameters.AddWithValue("@meas_name", MEAS_NAME)
                    cmd1.Parameters.AddWithValue("@meas_text", MEAS_TEXT)
                    ' The color is picked by the row's position: the third leaf (k = 2) gets
                    ' ListColor(2) as an ARGB integer, so ListColor needs at least as many entries
                    ' as there are leaves.
                    cmd1.Parameters.AddWithValue("@color", ListColor(k).ToArgb)
                    cmd1.ExecuteNonQuery()
                Catch ex As Exception
                    Return False
                End Try
            Next
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Replaces a stored collection by dropping its table and writing TreeView2 again through
    ''' Save_Collection.
    ''' </summary>
    Private Function Update_Collection() As Boolean
        If fg_MySQL_Connect = False Then Return False

        Dim cmd As MySqlCommand
        Try
            'Creazione database collections
            cmd = New MySqlCommand("CREATE DATABASE IF NOT EXISTS COLLECTIONS;", MySQL_Connection)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Return False
        End Try
        Dim name_collection As String = Cb_Collections.Text

        ' This DROP has no IF EXISTS and runs outside a Try, so an error here goes back to
        ' Bt_Save_Click. If TreeView2 has no leaves, the table is dropped and Save_Collection then
        ' returns False, so the collection is gone.
        cmd = New MySqlCommand("DROP TABLE COLLECTIONS.`" & name_collection.Replace("`", "``") & "`;", MySQL_Connection)
        cmd.ExecuteNonQuery()

        Return Save_Collection()
    End Function

    ''' <summary>
    ''' Lists every database on the server and keeps those whose lower-cased name starts with "ap_",
    ''' then builds the tree from them. Any error ends loading quietly, leaving the tree as far as
    ''' it got.
    ''' </summary>
    Private Sub Load_MySQL()
        listDB = New List(Of String)
        listTABLES = New List(Of String)

        Try
            'query che fa vedere tutti i database
            Dim command As New MySqlCommand("SHOW DATABASES;", MySQL_Connection)
            Dim reader As MySqlDataReader = command.ExecuteReader()

            Do While (reader.Read())
                Dim s = reader.Item(0)
                Dim name As String = s.ToString.ToLowerInvariant
                ' The prefix test trims the name, but the untrimmed lower-case name is what is
                ' stored and later used as node key and in USE statements.
                If name.Trim.StartsWith("ap_") = True Then
                    listDB.Add(name)
                End If
            Loop

            ' always close the reader
            reader.Close()

            PopulateBaseNodes()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' For each listed database, adds a root node (images 0/1) and, under it, one node per "ed" row
    ''' of its infonet table, each with its measurement nodes (images 6/7). Nodes are found by key
    ''' before adding, so running it again adds no duplicate databases or "ed" nodes.
    ''' </summary>
    Private Sub PopulateBaseNodes()
        Try
            If listDB.Count > 0 Then
                Dim tn As TreeNode
                For k = 0 To listDB.Count - 1
                    ' listTABLES is reused per database, so it holds only the current database's
                    ' entries.
                    listTABLES.Clear()
                    Dim k_name As String = listDB(k)
                    Dim node() As TreeNode = (treeViewMySQL.Nodes.Find(k_name, False))
                    If node.GetLength(0) = 0 Then
                        tn = treeViewMySQL.Nodes.Add(k_name, listDB(k), 0, 1)
                    End If

                    Try
                        Dim command As New MySqlCommand("USE " & listDB(k), MySQL_Connection)
                        command.ExecuteNonQuery()
                    Catch ex As Exception
                        ' If USE fails, the database node stays in the tree without children and
                        ' the loop moves on.
                        Continue For
                    End Try

                    'attraverso tabella INFONET del database ricava le tabelle ED......
                    Dim ds1 As New DataSet
                    Dim da1 = New MySqlDataAdapter("select * from infonet;", MySQL_Connection)
                    Dim cmb1 = New MySqlCommandBuilder(da1)
                    Try
                        da1.Fill(ds1)
                        If ds1.Tables(0).Rows.Count > 0 Then
                            For i = 0 To ds1.Tables(0).Rows.Count - 1
                                ' Only rows with InstrType "ed" (any case) and a MacAddress other
                                ' than the text "0" are kept. A row with InstrType "ED",
                                ' MacAddress "A1" and UserCode "X" gives the label "ED_A1 [ X ]",
                                ' which is used as both key and caption.
                                If ds1.Tables(0).Rows(i)("InstrType").ToString.ToLowerInvariant = "ed" Then
                                    If ds1.Tables(0).Rows(i)("MacAddress").ToString <> "0" Then
                                        listTABLES.Add(ds1.Tables(0).Rows(i)("InstrType").ToString & "_" & ds1.Tables(0).Rows(i)("MacAddress").ToString & " [ " & ds1.Tables(0).Rows(i)("UserCode").ToString & " ]")
                                    End If
                                End If
                            Next i
                        End If
                    Catch ex As Exception
                    End Try

                    If listTABLES.Count > 0 Then
                        For j = 0 To listTABLES.Count - 1
                            If listTABLES(j).ToLowerInvariant.StartsWith("ed_") = True Then
                                Dim ed_userCode As String = ""

                                Dim ris() As String = listTABLES(j).Split("[")
                                ' The MAC address is recovered from the label: "ED_A1 [ X ]"
                                ' splits at "[" into "ED_A1 ", lowers to "ed_a1 ", loses "ed_" and
                                ' is trimmed to "a1".
                                Dim macAddress As String = ris(0).ToLowerInvariant.Replace("ed_", "").Trim

                                k_name = listTABLES(j)
                                node = treeViewMySQL.Nodes(listDB(k)).Nodes.Find(k_name, False)
                                If node.GetLength(0) = 0 Then
                                    tn = treeViewMySQL.Nodes(listDB(k)).Nodes.Add(k_name, listTABLES(j), 2, 3)
                                Else
                                    ' An "ed" node already in the tree is skipped together with
                                    ' its measurements, so those are not loaded twice.
                                    Continue For
                                End If

                                'carica le misure MEAS
                                Dim Misure As New List(Of String)
                                ' Either 36 labels, one per measurement slot, or an empty list
                                ' when anything went wrong in ReadInfoMeas.
                                Misure = ReadInfoMeas(listDB(k), macAddress)
                                If Misure.Count > 0 Then
                                    For m = 0 To Misure.Count - 1
                                        ' Each measurement node keeps the key of its slot from
                                        ' stringaMisureMySQL, so when a label equal to
                                        ' StringaTesto(2444) is skipped, the later nodes still
                                        ' carry their own slot keys; stringaMisureMySQL must have
                                        ' at least as many entries as Misure.
                                        If Misure(m) <> StringaTesto(2444) Then 'not active
                                            tn = treeViewMySQL.Nodes(listDB(k)).Nodes(k_name).Nodes.Add(stringaMisureMySQL(m), Misure(m), 6, 7)
                                        End If
                                    Next
                                Else
                                    ' With no labels read, every key of stringaMisureMySQL is
                                    ' added and shown as its own caption.
                                    For m = 0 To stringaMisureMySQL.Count - 1
                                        tn = treeViewMySQL.Nodes(listDB(k)).Nodes(k_name).Nodes.Add(stringaMisureMySQL(m), stringaMisureMySQL(m), 6, 7)
                                    Next
                                End If
                            End If
                        Next
                    End If
                Next
            End If
        Catch ex As Exception
        End Try

        ' Redraws the tree once all nodes are in place, including after an error.
        treeViewMySQL.EndUpdate()
        treeViewMySQL.Refresh()
    End Sub

    ''' <summary>
    ''' Fills the upper panel with the latest info record of the selected node's AP. For a unit or
    ''' measurement node it also fills the lower panel with the unit's latest record. Selecting an
    ''' AP resets the lower panel to " - ". A missing database or a dropped connection shows " - ".
    ''' </summary>
    Private Sub ReadInfo(e_node As TreeNode)
        ' Each level runs its own copy of the same steps: the database's info table is always
        ' read, and levels 1 and 2 also read the table of the "ed" node (the node itself at level
        ' 1, its parent at level 2).
        Dim dtAP As New DataTable
        Dim dtED As New DataTable
        Dim listINFOAP As New List(Of String)
        Dim listINFOED As New List(Of String)
        Select Case e_node.Level
            Case 0
                Dim ap_name = e_node.Text
                ' The info table name comes from the database name with "ap_" replaced: "ap_plant"
                ' gives "info_plant", queried as ap_plant.info_plant with only the newest
                ' DATE_TIME row.
                Dim ap_info_name As String = e_node.Text.ToLowerInvariant.Replace("ap_", "info_")
                Try
                    Dim cmd As New MySqlCommand("USE " & ap_name & ";", MySQL_Connection)
                    cmd.ExecuteNonQuery()
                    dam = New MySqlDataAdapter("SELECT * FROM " & ap_name & "." & ap_info_name & " ORDER BY DATE_TIME DESC LIMIT 1", MySQL_Connection)
                    cb = New MySqlCommandBuilder(dam)
                    dam.Fill(dtAP)


                    If dtAP.Rows.Count > 0 Then
                        ' Columns are read by name, so a table without one of these columns throws
                        ' and lands in the Catch, which shows placeholders.
                        listINFOAP.Add(dtAP.Rows(0)("AddrID").ToString)
                        listINFOAP.Add(dtAP.Rows(0)("InstrType").ToString)
                        listINFOAP.Add(dtAP.Rows(0)("InstrModel").ToString)
                        listINFOAP.Add(dtAP.Rows(0)("InstrSN").ToString)
                        listINFOAP.Add(dtAP.Rows(0)("GroupName").ToString)
                        listINFOAP.Add(dtAP.Rows(0)("UserCode").ToString)
                        listINFOAP.Add(dtAP.Rows(0)("InstrFirmVer").ToString)
                        listINFOAP.Add(dtAP.Rows(0)("InstrFirmDate").ToString)

                        Label1B_00.Text = ap_name
                        Label1B_2B0.Text = listINFOAP(1)
                        ' The first label gets AddrID only when InstrType is empty; whenever
                        ' InstrType has text, it shows "000".
                        If Label1B_2B0.Text = "" Then
                            Label1B_1B0.Text = listINFOAP(0)
                        Else
                            Label1B_1B0.Text = "000"
                        End If
                        Label1B_3B0.Text = listINFOAP(2)
                        Label1B_4B0.Text = listINFOAP(3)
                        Label1B_5B0.Text = listINFOAP(4)
                        Label1B_6B0.Text = listINFOAP(5)
                        Label1B_7B0.Text = listINFOAP(6)
                        Label1B_8B0.Text = listINFOAP(7)
                    Else

                        Label1B_00.Text = ""
                        Label1B_1B0.Text = " - "
                        Label1B_2B0.Text = " - "
                        Label1B_3B0.Text = " - "
                        Label1B_4B0.Text = " - "
                        Label1B_5B0.Text = " - "
                        Label1B_6B0.Text = " - "
                        Label1B_7B0.Text = " - "
                        Label1B_8B0.Text = " - "
                    End If

                Catch ex As Exception

                    Label1B_00.Text = ""
                    Label1B_1B0.Text = " - "
                    Label1B_2B0.Text = " - "
                    Label1B_3B0.Text = " - "
                    Label1B_4B0.Text = " - "
                    Label1B_5B0.Text = " - "
                    Label1B_6B0.Text = " - "
                    Label1B_7B0.Text = " - "
                    Label1B_8B0.Text = " - "
                End Try

                ' Selecting a database node always resets the lower panel, because that panel
                ' belongs to an "ed" node.
                Label1B_01.Text = ""
                Label1B_1B1.Text = " - "
                Label1B_2B1.Text = " - "
                Label1B_3B1.Text = " - "
                Label1B_4B1.Text = " - "
                Label1B_5B1.Text = " - "
                Label1B_6B1.Text = " - "

            Case 1
                Dim ap_name = e_node.Parent.Text
                Dim ap_info_name As String = e_node.Parent.Text.ToLowerInvariant.Replace("ap_", "info_")
                Try
                    Dim cmd As New MySqlCommand("USE " & ap_name & ";", MySQL_Connection)
                    cmd.ExecuteNonQuery()
                    dam = New MySqlDataAdapter("SELECT * FROM " & ap_name & "." & ap_info_name & " ORDER BY DATE_TIME DESC LIMIT 1", MySQL_Connection)
                    cb = New MySqlCommandBuilder(dam)
                    dam.Fill(dtAP)


                    If dtAP.Rows.Count > 0 Then
                        listINFOAP.Add(dtAP.Rows(0)("AddrID").ToString)
                        listINFOAP.Add(dtAP.Rows(0)("InstrType").ToString)
                        listINFOAP.Add(dtAP.Rows(0)("InstrModel").ToString)
                        listINFOAP.Add(dtAP.Rows(0)("InstrSN").ToString)
                        listINFOAP.Add(dtAP.Rows(0)("GroupName").ToString)
                        listINFOAP.Add(dtAP.Rows(0)("UserCode").ToString)
                        listINFOAP.Add(dtAP.Rows(0)("InstrFirmVer").ToString)
                        listINFOAP.Add(dtAP.Rows(0)("InstrFirmDate").ToString)

                        Label1B_00.Text = ap_name
                        Label1B_2B0.Text = listINFOAP(1)
                        If Label1B_2B0.Text = "" Then
                            Label1B_1B0.Text = listINFOAP(0)
                        Else
                            Label1B_1B0.Text = "000"
                        End If
                        Label1B_3B0.Text = listINFOAP(2)
                        Label1B_4B0.Text = listINFOAP(3)
                        Label1B_5B0.Text = listINFOAP(4)
                        Label1B_6B0.Text = listINFOAP(5)
                        Label1B_7B0.Text = listINFOAP(6)
                        Label1B_8B0.Text = listINFOAP(7)
                    Else

                        Label1B_00.Text = ""
                        Label1B_1B0.Text = " - "
                        Label1B_2B0.Text = " - "
                        Label1B_3B0.Text = " - "
                        Label1B_4B0.Text = " - "
                        Label1B_5B0.Text = " - "
                        Label1B_6B0.Text = " - "
                        Label1B_7B0.Text = " - "
                        Label1B_8B0.Text = " - "
                    End If

                Catch ex As Exception
                    Label1B_00.Text = ""
                    Label1B_1B0.Text = " - "
                    Label1B_2B0.Text = " - "
                    Label1B_3B0.Text = " - "
                    Label1B_4B0.Text = " - "
                    Label1B_5B0.Text = " - "
                    Label1B_6B0.Text = " - "
                    Label1B_7B0.Text = " - "
                    Label1B_8B0.Text = " - "
                End Try

                ' The "ed" table name is built from the node caption: "ED_A1 [ X ]" becomes
                ' "ED_A1", then "ed_a1", then "info_a1", read from the same database as the upper
                ' panel.
                ap_info_name = e_node.Text.Split("[")(0).Trim
                ap_info_name = ap_info_name.ToLowerInvariant.Replace("ed_", "info_")
                Try
                    dam = New MySqlDataAdapter("SELECT * FROM " & ap_name & "." & ap_info_name & " ORDER BY DATE_TIME DESC LIMIT 1", MySQL_Connection)
                    cb = New MySqlCommandBuilder(dam)
                    dam.Fill(dtED)

                    If dtED.Rows.Count > 0 Then
                        listINFOED.Add(dtED.Rows(0)("AddrID").ToString)
                        listINFOED.Add(dtED.Rows(0)("InstrType").ToString)
                        listINFOED.Add(dtED.Rows(0)("InstrModel").ToString)
                        listINFOED.Add(dtED.Rows(0)("InstrSN").ToString)
                        listINFOED.Add(dtED.Rows(0)("GroupName").ToString)
                        listINFOED.Add(dtED.Rows(0)("UserCode").ToString)

                        ' The heading joins the database name and the full node caption, for
                        ' example "ap_plant.ED_A1 [ X ]".
                        Label1B_01.Text = ap_name + "." + e_node.Text
                        Label1B_1B1.Text = listINFOED(0)
                        Label1B_2B1.Text = listINFOED(1)
                        Label1B_3B1.Text = listINFOED(2)
                        Label1B_4B1.Text = listINFOED(3)
                        Label1B_5B1.Text = listINFOED(4)
                        Label1B_6B1.Text = listINFOED(5)
                    Else
                        Label1B_01.Text = ""
                        Label1B_1B1.Text = " - "
                        Label1B_2B1.Text = " - "
                        Label1B_3B1.Text = " - "
                        Label1B_4B1.Text = " - "
                        Label1B_5B1.Text = " - "
                        Label1B_6B1.Text = " - "
                    End If
                Catch ex As MySql.Data.MySqlClient.MySqlException
                    Label1B_01.Text = ""
                    Label1B_1B1.Text = " - "
                    Label1B_2B1.Text = " - "
                    Label1B_3B1.Text = " - "
                    Label1B_4B1.Text = " - "
                    Label1B_5B1.Text = " - "
                    Label1B_6B1.Text = " - "
                End Try


            ' A measurement node reads the same two records as its "ed" parent; the measurement
            ' itself adds nothing to either panel.
            Case 2
                '*************************************
                'leggi dati AP
                Dim ap_name = e_node.Parent.Parent.Text
                Dim ap_info_name As String = e_node.Parent.Parent.Text.ToLowerInvariant.Replace("ap_", "info_")
                Try
                    Dim cmd As New MySqlCommand("USE " & ap_name & ";", MySQL_Connection)
                    cmd.ExecuteNonQuery()
                    dam = New MySqlDataAdapter("SELECT * FROM " & ap_name & "." & ap_info_name & " ORDER BY DATE_TIME DESC LIMIT 1", MySQL_Connection)
                    cb = New MySqlCommandBuilder(dam)
                    dam.Fill(dtAP)


                    If dtAP.Rows.Count > 0 Then
                        listINFOAP.Add(dtAP.Rows(0)("AddrID").ToString)
                        listINFOAP.Add(dtAP.Rows(0)("InstrType").ToString)
                        listINFOAP.Add(dtAP.Rows(0)("InstrModel").ToString)
                        listINFOAP.Add(dtAP.Rows(0)("InstrSN").ToString)
                        listINFOAP.Add(dtAP.Rows(0)("GroupName").ToString)
                        listINFOAP.Add(dtAP.Rows(0)("UserCode").ToString)
                        listINFOAP.Add(dtAP.Rows(0)("InstrFirmVer").ToString)
                        listINFOAP.Add(dtAP.Rows(0)("InstrFirmDate").ToString)

                        Label1B_00.Text = ap_name
                        Label1B_2B0.Text = listINFOAP(1)
                        If Label1B_2B0.Text = "" Then
                            Label1B_1B0.Text = listINFOAP(0)
                        Else
                            Label1B_1B0.Text = "000"
                        End If
                        Label1B_3B0.Text = listINFOAP(2)
                        Label1B_4B0.Text = listINFOAP(3)
                        Label1B_5B0.Text = listINFOAP(4)
                        Label1B_6B0.Text = listINFOAP(5)
                        Label1B_7B0.Text = listINFOAP(6)
                        Label1B_8B0.Text = listINFOAP(7)
                    Else

                        Label1B_00.Text = ""
                        Label1B_1B0.Text = " - "
                        Label1B_2B0.Text = " - "
                        Label1B_3B0.Text = " - "
                        Label1B_4B0.Text = " - "
                        Label1B_5B0.Text = " - "
                        Label1B_6B0.Text = " - "
                        Label1B_7B0.Text = " - "
                        Label1B_8B0.Text = " - "
                    End If

                Catch ex As Exception
                    Label1B_00.Text = ""
                    Label1B_1B0.Text = " - "
                    Label1B_2B0.Text = " - "
                    Label1B_3B0.Text = " - "
                    Label1B_4B0.Text = " - "
                    Label1B_5B0.Text = " - "
                    Label1B_6B0.Text = " - "
                    Label1B_7B0.Text = " - "
                    Label1B_8B0.Text = " - "
                End Try

                ' The "ed" table name comes from the parent's caption, since this node's own
                ' caption is a measurement label.
                ap_info_name = e_node.Parent.Text.Split("[")(0).Trim
                ap_info_name = ap_info_name.ToLowerInvariant.Replace("ed_", "info_")
                Try
                    dam = New MySqlDataAdapter("SELECT * FROM " & ap_name & "." & ap_info_name & " ORDER BY DATE_TIME DESC LIMIT 1", MySQL_Connection)
                    cb = New MySqlCommandBuilder(dam)
                    dam.Fill(dtED)

                    If dtED.Rows.Count > 0 Then
                        listINFOED.Add(dtED.Rows(0)("AddrID").ToString)
                        listINFOED.Add(dtED.Rows(0)("InstrType").ToString)
                        listINFOED.Add(dtED.Rows(0)("InstrModel").ToString)
                        listINFOED.Add(dtED.Rows(0)("InstrSN").ToString)
                        listINFOED.Add(dtED.Rows(0)("GroupName").ToString)
                        listINFOED.Add(dtED.Rows(0)("UserCode").ToString)

                        Label1B_01.Text = ap_name + "." + e_node.Parent.Text
                        Label1B_1B1.Text = listINFOED(0)
                        Label1B_2B1.Text = listINFOED(1)
                        Label1B_3B1.Text = listINFOED(2)
                        Label1B_4B1.Text = listINFOED(3)
                        Label1B_5B1.Text = listINFOED(4)
                        Label1B_6B1.Text = listINFOED(5)
                    Else
                        Label1B_01.Text = ""
                        Label1B_1B1.Text = " - "
                        Label1B_2B1.Text = " - "
                        Label1B_3B1.Text = " - "
                        Label1B_4B1.Text = " - "
                        Label1B_5B1.Text = " - "
                        Label1B_6B1.Text = " - "
                    End If
                Catch ex As MySql.Data.MySqlClient.MySqlException
                    Label1B_01.Text = ""
                    Label1B_1B1.Text = " - "
                    Label1B_2B1.Text = " - "
                    Label1B_3B1.Text = " - "
                    Label1B_4B1.Text = " - "
                    Label1B_5B1.Text = " - "
                    Label1B_6B1.Text = " - "
                End Try
        End Select
    End Sub

    ''' <summary>
    ''' Returns MEAS_TEXT of the first yaxis row whose MEAS_NAME is "MEAS_" followed by k, or ""
    ''' when no row matches. For k = 7, a row with MEAS_NAME "MEAS_7" gives "7", which matches 7 and
    ''' returns its MEAS_TEXT.
    ''' </summary>
    Private Function Dammi_yaxis_meas_text(k As Integer, dt0 As DataTable) As String
        Dim Text_measure As String

        For j = 0 To dt0.Rows.Count - 1
            Text_measure = dt0.Rows(j)("MEAS_NAME").ToString
            If Text_measure <> "" Then
                ' The "MEAS_" test is case-sensitive, but the prefix is removed after
                ' lower-casing; rows with other names are passed over.
                If Text_measure.Contains("MEAS_") Then
                    Dim meas_number As String = Text_measure.ToLowerInvariant.Replace("meas_", "")
                    ' The string is compared with the integer k, so the remainder is converted to
                    ' a number; a remainder that is not numeric throws, and ReadInfoMeas then
                    ' returns an empty list.
                    If meas_number = k Then
                        Text_measure = dt0.Rows(j)("MEAS_TEXT").ToString
                        Return Text_measure
                    End If
                End If
            End If
        Next
        Return ""
    End Function


    ''' <summary>
    ''' Builds the 36 measurement labels for one MAC address in database e_parent. It reads the
    ''' table yaxis_&lt;mac&gt; and the infonet rows for that address, and for the first row whose
    ''' lower-cased MacAddress equals e_node it returns one label per TYPE_1 to TYPE_36. Any error,
    ''' including an absent yaxis table, gives an empty list, so PopulateBaseNodes falls back to the
    ''' plain slot keys.
    ''' </summary>
    Private Function ReadInfoMeas(e_parent As String, e_node As String) As List(Of String)
        Dim dtED As New DataTable
        Dim listMeasOnline As New List(Of String)

        Try
            Dim db_name = e_parent
            Dim table_name As String = "infonet"

            ' Switches the shared connection's current database to e_parent; the later queries
            ' name the database anyway.
            Dim command As New MySqlCommand("USE " & db_name & ";", MySQL_Connection)
            command.ExecuteNonQuery()

            Dim dt_yaxis As New DataTable
            ' Backticks in the address are doubled, so the table name stays one identifier.
            Dim da_yaxis As New MySqlDataAdapter("SELECT * FROM " & db_name & ".`yaxis_" & e_node.Replace("`", "``") & "`;", MySQL_Connection)
            cb = New MySqlCommandBuilder(da_yaxis)
            da_yaxis.Fill(dt_yaxis)

            Dim k_sval As String = ""
            ' The address is passed as a parameter; the loop below still checks each row because
            ' the comparison there is on the lower-cased value.
            Dim da_info As New MySqlDataAdapter("SELECT * FROM " & db_name & "." & table_name & " WHERE MacAddress = @mac;", MySQL_Connection)
            da_info.SelectCommand.Parameters.AddWithValue("@mac", e_node)
            cb = New MySqlCommandBuilder(da_info)
            da_info.Fill(dtED)

            If dtED.Rows.Count > 0 Then
                For i = 0 To dtED.Rows.Count - 1
                    ' PopulateBaseNodes passes the address lower-cased, so this comparison matches
                    ' whatever case the row stores.
                    If dtED.Rows(i)("MacAddress").ToString.ToLowerInvariant = e_node Then
                        For j = 1 To 36
                            k_sval = Dammi_yaxis_meas_text(j, dt_yaxis)
                            ' A slot whose yaxis text is empty or whose TYPE value is 255 gets the
                            ' name from StringaMisura for its TYPE code; otherwise the yaxis text
                            ' wins. Or evaluates both sides, so TYPE_j is converted even when the
                            ' text is empty, and a NULL there throws.
                            If k_sval = "" Or CInt(dtED.Rows(i)("TYPE_" & j.ToString)) = 255 Then
                                listMeasOnline.Add(StringaMisura(CInt(dtED.Rows(i)("TYPE_" & j.ToString).ToString)))
                            Else
                                listMeasOnline.Add(k_sval)
                            End If
                        Next
                        ' Only the first matching row is used; later rows with the same address
                        ' are not read.
                        Return listMeasOnline
                    End If
                Next i
            End If
        Catch ex As Exception
            listMeasOnline = New List(Of String)
        End Try

        Return listMeasOnline
    End Function

    ''' <summary>
    ''' Depth-first walk that adds each node's caption and then those of its children, so a parent
    ''' always comes before its descendants.
    ''' </summary>
    Private Sub GetAllChildren(ByVal parentNode As TreeNode, ByVal nodes As List(Of String))
        For Each node As TreeNode In parentNode.Nodes
            nodes.Add(node.Text)
            GetAllChildren(node, nodes)
        Next
    End Sub

    ''' <summary>
    ''' Returns only the direct children of the node, one level deep, in tree order.
    ''' </summary>
    Private Function GetChildren1(ByVal parentNode As TreeNode) As List(Of TreeNode)
        Dim nodes As New List(Of TreeNode)
        GetAllChildren1(parentNode, nodes)
        Return nodes
    End Function

    Private Sub GetAllChildren1(ByVal parentNode As TreeNode, ByVal nodes As List(Of TreeNode))
        For Each node As TreeNode In parentNode.Nodes
            nodes.Add(node)
        Next
    End Sub

    ''' <summary>
    ''' Copies the selected node of treeViewMySQL into TreeView2 with the same keys. A database node
    ''' brings all its "ed" nodes and their measurements, an "ed" node brings its measurements, and
    ''' a measurement brings itself; missing parents are created first. Nodes already present by key
    ''' are not added again.
    ''' </summary>
    Private Sub Bt_add_1_item_Click(sender As System.Object, e As System.EventArgs) Handles Bt_add_1_item.Click
        ReinizializzaTimeoutScreenSaver()

        If fg_load Then Exit Sub
        Dim tn As TreeNode
        Dim et As New TreeNode()
        et = Me.treeViewMySQL.SelectedNode
        If et Is Nothing Then Exit Sub

        ' The button is disabled until the copy ends, so a second click cannot start another copy
        ' meanwhile.
        Bt_add_1_item.Enabled = False

        Select Case et.Level
            Case 0    'AP
                Dim k_name As String = treeViewMySQL.SelectedNode.Name
                Dim node1() As TreeNode = (TreeView2.Nodes.Find(k_name, False))
                If node1.GetLength(0) = 0 Then
                    ' Database and "ed" nodes in TreeView2 show their key as caption, which
                    ' matches the captions PopulateBaseNodes gave them.
                    tn = TreeView2.Nodes.Add(k_name, k_name, 0, 1)
                End If

                Dim listed As New List(Of TreeNode)
                listed = GetChildren1(et)

                If listed.Count > 0 Then
                    For m = 0 To listed.Count - 1
                        Dim k_ED_name As String = listed(m).Name
                        node1 = (TreeView2.Nodes(k_name).Nodes.Find(k_ED_name, False))

                        ' When a whole database is added, an "ed" node already in TreeView2 is
                        ' skipped with all its children, so measurements it lacks are not filled
                        ' in by this path.
                        If node1.GetLength(0) = 0 Then
                            tn = TreeView2.Nodes(k_name).Nodes.Add(k_ED_name, k_ED_name, 2, 3)

                            'cerco le misure sotto questo nodo
                            Dim listMeas As New List(Of TreeNode)
                            listMeas = GetChildren1(listed(m))
                            If listMeas.Count > 0 Then
                                For j = 0 To listMeas.Count - 1
                                    Dim k_meas_name As String = listMeas(j).Name
                                    Dim k_meas_text As String = listMeas(j).Text
                                    node1 = (TreeView2.Nodes(k_name).Nodes(k_ED_name).Nodes.Find(k_meas_name, False))

                                    If node1.GetLength(0) = 0 Then
                                        ' Measurements keep their caption as well as their key,
                                        ' since Save_Collection stores the caption as MEAS_TEXT.
                                        tn = TreeView2.Nodes(k_name).Nodes(k_ED_name).Nodes.Add(k_meas_name, k_meas_text, 6, 7)
                                    End If
                                Next
                            End If
                        End If
                    Next
                End If

            Case 1
                Dim k_name As String = et.Parent.Name
                Dim node1() As TreeNode = (TreeView2.Nodes.Find(k_name, False))
                If node1.GetLength(0) = 0 Then
                    tn = TreeView2.Nodes.Add(k_name, k_name, 0, 1)
                End If

                Dim k_ED_name As String = et.Name
                node1 = (TreeView2.Nodes(k_name).Nodes.Find(k_ED_name, False))
                If node1.GetLength(0) = 0 Then
                    tn = TreeView2.Nodes(k_name).Nodes.Add(k_ED_name, k_ED_name, 2, 3)
                End If


                'cerco le misure sotto questo nodo
                Dim listMeas As New List(Of TreeNode)
                listMeas = GetChildren1(et)
                If listMeas.Count > 0 Then
                    For m = 0 To listMeas.Count - 1
                        Dim k_meas_name As String = listMeas(m).Name
                        Dim k_meas_text As String = listMeas(m).Text
                        node1 = (TreeView2.Nodes(k_name).Nodes(k_ED_name).Nodes.Find(k_meas_name, False))
                        If node1.GetLength(0) = 0 Then
                            tn = TreeView2.Nodes(k_name).Nodes(k_ED_name).Nodes.Add(k_meas_name, k_meas_text, 6, 7)
                        End If
                    Next
                End If

            Case 2
                Dim k_ap_name As String = et.Parent.Parent.Name
                Dim node1() As TreeNode = (TreeView2.Nodes.Find(k_ap_name, False))
                If node1.GetLength(0) = 0 Then
                    tn = TreeView2.Nodes.Add(k_ap_name, k_ap_name, 0, 1)
                End If

                Dim k_ED_name As String = et.Parent.Name
                node1 = (TreeView2.Nodes(k_ap_name).Nodes.Find(k_ED_name, False))
                If node1.GetLength(0) = 0 Then
                    tn = TreeView2.Nodes(k_ap_name).Nodes.Add(k_ED_name, k_ED_name, 2, 3)
                End If

                Dim k_meas_name As String = et.Name
                Dim k_meas_text As String = et.Text
                node1 = (TreeView2.Nodes(k_ap_name).Nodes(k_ED_name).Nodes.Find(k_meas_name, False))
                If node1.GetLength(0) = 0 Then
                    tn = TreeView2.Nodes(k_ap_name).Nodes(k_ED_name).Nodes.Add(k_meas_name, k_meas_text, 6, 7)
                End If

        End Select

        TreeView2.ExpandAll()
        ' Adding anything enables saving, even when every node was already present.
        Bt_Save.Enabled = True

        Bt_add_1_item.Enabled = True
    End Sub

    ''' <summary>
    ''' Clears the collection tree and the name box; Save is enabled only if there was something to
    ''' clear, so an empty set can still overwrite a stored collection.
    ''' </summary>
    Private Sub Bt_remove_all_items_Click(sender As System.Object, e As System.EventArgs) Handles Bt_remove_all_items.Click
        ReinizializzaTimeoutScreenSaver()

        If fg_load Then Exit Sub
        If TreeView2.Nodes.Count > 0 Then
            Bt_Save.Enabled = True
        End If
        TreeView2.Nodes.Clear()
        Cb_Collections.Text = ""
    End Sub

    ''' <summary>
    ''' Shows the info records of the newly selected node, except while the form is loading.
    ''' </summary>
    Private Sub TreeView1_AfterSelect(sender As Object, e As System.Windows.Forms.TreeViewEventArgs) Handles treeViewMySQL.AfterSelect
        If fg_load Then Exit Sub
        ReadInfo(e.Node)
    End Sub

    ''' <summary>
    ''' The check box expands or collapses the whole database tree.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If fg_load Then Exit Sub
        If CheckBox1.Checked = True Then
            Me.treeViewMySQL.ExpandAll()
        Else
            Me.treeViewMySQL.CollapseAll()
        End If
    End Sub

    ''' <summary>
    ''' Saves TreeView2 as a collection named by the combo box text. Each enabled check first sets
    ''' fg_verify_Password to -2, shows its dialog, and goes on only if the dialog left it at 0;
    ''' both checks run when both flags are set.
    ''' </summary>
    Private Sub Bt_Save_Click(sender As System.Object, e As System.EventArgs) Handles Bt_Save.Click
        ReinizializzaTimeoutScreenSaver()

        If fg_CFR21_IxteNix Then
            fg_verify_Password = -2
            FormUserPassw_ScreenSaver.ShowDialog()
            Select Case fg_verify_Password
                Case 0
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
            End Select
        End If

        If fg_CFR21_part11 Then
            fg_verify_Password = -2
            Form_Req_Password.ShowDialog()
            Select Case fg_verify_Password
                Case 0
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
            End Select
        End If

        ' Held True through the name checks so that rewriting the combo box text and reloading its
        ' items do not fire the selection handler.
        fg_load = True

        Cb_Collections.Text = Cb_Collections.Text.Trim
        If Cb_Collections.Text.Trim = "" Then
            MessageBox.Show(StringaTesto(2559), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            fg_load = False
            Exit Sub
        End If

        ' Spaces and hyphens become underscores: "line A-1" is saved as "line_A_1".
        Cb_Collections.Text = Cb_Collections.Text.Replace(" ", "_")
        Cb_Collections.Text = Cb_Collections.Text.Replace("-", "_")

        'verifica che non sia un nome già presente
        If Cb_Collections.Items.Count > 0 Then
            For i = 0 To Cb_Collections.Items.Count - 1
                ' Names are compared trimmed and case-insensitively, so "Line_A" matches a stored
                ' "line_a". A match is never saved as a new table: it is either written into the
                ' existing table (fg_update) or, after confirmation, rebuilt by Update_Collection,
                ' and the handler then returns.
                If Cb_Collections.Text.Trim.ToLowerInvariant = Cb_Collections.Items(i).ToString.Trim.ToLowerInvariant Then
                    If fg_update Then
                        fg_update = False
                        If Save_Collection() = True Then
                            Bt_Save.Enabled = False
                        End If
                    Else
                        Dim result As DialogResult
                        result = MessageBox.Show(StringaTesto(2607), NOME_DELTALOG, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
                        If result = Windows.Forms.DialogResult.Yes Then
                            If Update_Collection() = True Then
                                Bt_Save.Enabled = False
                            End If
                            ' The list is reloaded after the overwrite question is confirmed,
                            ' whatever Update_Collection returned.
                            Load_Collections()
                        End If
                    End If
                    fg_load = False
                    Exit Sub
                End If
            Next
        End If

        ' From here on, handlers work again, so reloading the list below can fire the combo box's
        ' selection handler.
        fg_load = False

        'verifica che non ci siano caratteri strani nel nome della collection
        Dim filename As String = Cb_Collections.Text.Trim

        ' Only new names reach this check; one containing any of : * ? / \ | < > or a double quote
        ' is refused with a message and nothing is written.
        If filename.IndexOfAny(":*?/\|<>""".ToCharArray()) <> -1 Then
            MessageBox.Show(StringaTesto(2561), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            ' With an empty TreeView2, nothing is saved and no message is shown.
            If TreeView2.Nodes.Count > 0 Then
                If Save_Collection() = True Then
                    Bt_Save.Enabled = False
                End If
                Load_Collections()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds TreeView2 from the rows of the chosen COLLECTIONS table. The keys are deduplicated
    ''' as in Bt_add_1_item_Click, and any error is shown with its full exception text.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles Cb_Collections.SelectedIndexChanged
        If fg_load Then Exit Sub
        Try

            'Reload misure selezionate
            TreeView2.Nodes.Clear()
            Dim selected_collection As String = Cb_Collections.SelectedItem.ToString


            Dim dt As New DataTable
            ' Backticks in the name are doubled so the table name stays one identifier.
            Dim query As String = "SELECT * FROM COLLECTIONS.`" & selected_collection.Replace("`", "``") & "`;"
            Dim dom As New MySqlDataAdapter(query, MySQL_Connection)
            Dim cm = New MySqlCommandBuilder(dom)
            da = New MySqlDataAdapter(query, MySQL_Connection)
            cb = New MySqlCommandBuilder(da)
            dom.Fill(dt)
            If dt.Rows.Count > 0 Then
                Dim tn As New TreeNode
                For j As Integer = 0 To dt.Rows.Count - 1
                    ' Fields are read by position, relying on the column order Save_Collection
                    ' creates: AP_NAME, ED_NAME, MEAS_NAME, MEAS_TEXT. A NULL in any of them fails
                    ' the String conversion.
                    Dim ap_name As String = dt.Rows(j).Item(0)
                    Dim ed_name As String = dt.Rows(j).Item(1)
                    Dim meas_name As String = dt.Rows(j).Item(2)
                    Dim meas_text As String = dt.Rows(j).Item(3)

                    Dim node() As TreeNode = (TreeView2.Nodes.Find(ap_name, False))
                    If node.GetLength(0) = 0 Then
                        tn = TreeView2.Nodes.Add(ap_name, ap_name, 0, 1)
                    End If
                    node = (TreeView2.Nodes(ap_name).Nodes.Find(ed_name, False))
                    If node.GetLength(0) = 0 Then
                        tn = TreeView2.Nodes(ap_name).Nodes.Add(ed_name, ed_name, 2, 3)
                    End If
                    node = (TreeView2.Nodes(ap_name).Nodes(ed_name).Nodes.Find(meas_name, False))
                    If node.GetLength(0) = 0 Then
                        tn = TreeView2.Nodes(ap_name).Nodes(ed_name).Nodes.Add(meas_name, meas_text, 6, 7)

                    End If
                Next
                TreeView2.ExpandAll()
                ' Delete is enabled only when the chosen collection has at least one row.
                Bt_Delete.Enabled = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Drops the collection named by the combo box text after a Yes/No question whose default
    ''' button is No. The name is used as typed, so it need not be a listed item; errors end the
    ''' handler without a message.
    ''' </summary>
    Private Sub Bt_Delete_Click(sender As System.Object, e As System.EventArgs) Handles Bt_Delete.Click
        ReinizializzaTimeoutScreenSaver()

        If fg_load Then Exit Sub
        Try
            Dim k_name As String = Cb_Collections.Text
            If Cb_Collections.Items.Count = 0 Then
                MessageBox.Show(StringaTesto(2606), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            ' Only an exactly empty text is refused here; a text of spaces goes on to the DROP.
            If k_name = "" Then
                MessageBox.Show(StringaTesto(2605), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            Dim result As DialogResult
            result = MessageBox.Show(StringaTesto(2608), NOME_DELTALOG, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
            If result = Windows.Forms.DialogResult.Yes Then
                Dim selected_collection As String = k_name
                Dim cmd1 As New MySqlCommand("DROP TABLE COLLECTIONS.`" & selected_collection.Replace("`", "``") & "`;", MySQL_Connection)
                cmd1.ExecuteNonQuery()

                ' The tree and the list are refreshed only when the drop succeeded, since a failed
                ' DROP jumps straight to the Catch.
                TreeView2.Nodes.Clear()
                Load_Collections()
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Closing goes through FormQueryMySQL_FormClosing, which reloads FormViewSQL.
    ''' </summary>
    Private Sub Bt_exit_Click(sender As System.Object, e As System.EventArgs) Handles TS_Exit.Click, TS_Exit1.Click
        ReinizializzaTimeoutScreenSaver()

        Me.Close()
    End Sub

#Region "query execute"

    ''' <summary>
    ''' Any edit of the query text after loading enables saving it to a file.
    ''' </summary>
    Private Sub TextBox1_TextChanged(sender As Object, e As System.EventArgs) Handles TextBox_Query.TextChanged
        If fg_load Then Exit Sub
        TS_SaveQuery.Enabled = True
    End Sub

    Private Sub TreeViewSQLkeywords_DoubleClick(sender As Object, e As System.EventArgs) Handles TreeViewSQLkeywords.DoubleClick
        If fg_load Then Exit Sub
        ' Only level-1 nodes (functions and keywords) are copied, appended at the end of the text
        ' with no separator, whatever the caret position.
        If TreeViewSQLkeywords.SelectedNode.Level = 1 Then
            Me.TextBox_Query.Text += TreeViewSQLkeywords.SelectedNode.Text
        End If
    End Sub

    'query execution
    Private Sub ToolStripLast_Click(sender As Object, e As EventArgs) Handles TS_PlayQuery.Click
        ' Runs the query text in the background. The same two password checks as in Bt_Save_Click
        ' come first, then nothing happens while a run is still going. The text is read here on
        ' the window's thread and passed as the worker's argument, because the worker thread must
        ' not read controls.
        ReinizializzaTimeoutScreenSaver()
        If fg_load Then Exit Sub
        If fg_CFR21_IxteNix Then
            fg_verify_Password = -2
            FormUserPassw_ScreenSaver.ShowDialog()
            Select Case fg_verify_Password
                Case 0
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
            End Select
        End If

        If fg_CFR21_part11 Then
            fg_verify_Password = -2
            Form_Req_Password.ShowDialog()
            Select Case fg_verify_Password
                Case 0
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
            End Select
        End If

        If BackgroundWorker1.IsBusy Then Exit Sub

        ' Re-enabled in RunWorkerCompleted, so only one run can be in progress.
        TS_PlayQuery.Enabled = False

        ' Disposing each page of the last run also disposes the grid inside it, since child
        ' controls are disposed with their parent.
        For Each tp As Control In TabPage
            tp.Dispose()
        Next
        TabControl2.TabPages.Clear()
        Dim query As String = TextBox_Query.Text
        BackgroundWorker1.RunWorkerAsync(query)
    End Sub

#Region "BackgroundWorker1"
    'Cuore dell’applicazione multithreading
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' Runs on a pool thread; the DataSet is handed to RunWorkerCompleted through e.Result.
        e.Result = query_exec(e.Argument)
    End Sub

    'Viene raggiunta ogni volta che il thread secondario aggiornail valore di progresso chiamando il metodoReportProgress().
    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged

    End Sub

    ''' <summary>
    ''' Runs on the window's thread once query_exec has returned. A run that produced no tables
    ''' leaves TabControl2 empty, with the play button enabled again.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        TS_PlayQuery.Enabled = True

        Dim ds As New DataSet
        ds = e.Result

        If ds.Tables.Count > 0 Then
            If ds.Tables.Count > 0 Then
                TabControl2.TabPages.Clear()
                ' Both arrays are sized to the table count, one page and one grid per result
                ' table.
                ReDim TabPage(ds.Tables.Count - 1)
                ReDim DataGridView(ds.Tables.Count - 1)

                For k As Integer = 0 To ds.Tables.Count - 1
                    TabPage(k) = New TabPage
                    DataGridView(k) = New DataGridView
                    With DataGridView(k)
                        .AllowUserToAddRows = False
                        .AllowUserToDeleteRows = False
                        .AllowUserToResizeRows = False
                        .BackgroundColor = Color.White
                        .BorderStyle = BorderStyle.None
                        .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.None
                        .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
                        .Dock = DockStyle.Fill
                        .GridColor = SystemColors.Control
                        .Location = New Point(3, 3)
                        .MultiSelect = True
                        .Name = "DataGridView" & k.ToString
                        .ReadOnly = True
                        .RowHeadersBorderStyle = DataGridViewHeaderBorderStyle.None
                        .RowHeadersVisible = False
                        .RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.DisableResizing
                        .RowTemplate.DefaultCellStyle.WrapMode = DataGridViewTriState.[False]
                        .RowTemplate.Height = 21
                        .RowTemplate.ReadOnly = True
                        .RowTemplate.Resizable = DataGridViewTriState.[False]
                        .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                        .Size = New Size(518, 138)
                        .TabIndex = k
                    End With

                    With TabPage(k)
                        .Controls.Add(DataGridView(k))
                        .ImageIndex = 9
                        .Location = New Point(4, 23)
                        .Name = "TabPage" & k.ToString
                        .Padding = New Padding(3)
                        .Size = New Size(524, 144)
                        .TabIndex = k
                        ' Captions come from the table names given in query_exec: "Query # 0" has
                        ' no hyphen, so it is shown unchanged.
                        .Text = ds.Tables(k).TableName.Replace("-", ".")
                        .UseVisualStyleBackColor = True
                    End With
                    TabControl2.Controls.Add(TabPage(k))

                    Dim pr() As String = ds.Tables(k).TableName.Split("-")

                    DataGridView(k).Columns.Clear()
                    ' Every grid binds to the whole DataSet, and DataMember picks table k by its
                    ' name.
                    DataGridView(k).DataSource = ds
                    DataGridView(k).DataMember = ds.Tables(k).TableName

                Next
            End If
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Splits the text into statements at each ";" and fills one DataSet table per statement, named
    ''' "Query # " plus its position. For "SELECT 1; SELECT 2;" the final ";" is removed, the text
    ''' splits into "SELECT 1" and " SELECT 2", each gets ";" back, and the trimmed statements fill
    ''' "Query # 0" and "Query # 1". The split is plain text, so a ";" inside a quoted literal also
    ''' ends a statement.
    ''' </summary>
    Private Function query_exec(query As String) As DataSet
        If query.EndsWith(";") Then
            query = query.Substring(0, query.Length - 1)
        End If
        Dim d() As String = query.Trim.Split(";")
        Dim query_list As New List(Of String)
        If d.Length > 0 Then
            For s = 0 To d.Length - 1
                ' Only exactly empty pieces are dropped, as between ";;"; a piece of spaces is
                ' kept.
                If d(s) <> "" Then
                    query_list.Add(d(s) & ";")
                End If
            Next
        End If

        Dim ds As New DataSet
        ' The statements run on a connection of their own, opened here and closed at the end, so
        ' the handlers of the window's thread keep MySQL_Connection to themselves meanwhile.
        Dim conn As MySqlConnection = Nothing
        Try
            conn = Form_account_user.NuovaConnessione()
            If query_list.Count > 0 Then
                For k = 0 To query_list.Count - 1
                    query_list(k) = query_list(k).Trim

                    Dim q2 As New MySqlDataAdapter(query_list(k), conn)
                    ' A timeout of 0 means no time limit, so long statements are not cut off.
                    q2.SelectCommand.CommandTimeout = 0
                    Dim c2 As New MySqlCommandBuilder(q2)

                    da = New MySqlDataAdapter(query, MySQL_Connection)
                    cb = New MySqlCommandBuilder(da)

                    ' A statement that returns no result set adds no table, so the numbers can
                    ' skip: an UPDATE between two SELECTs gives "Query # 0" and "Query # 2".
                    q2.Fill(ds, "Query # " & k.ToString)
                Next

            End If
        Catch ex As Exception
            ' The first failing statement ends the loop; tables already filled are still returned
            ' and shown.
            MessageBox.Show(StringaTesto(2631) & ": " & ex.Message, NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' Closed after the Try on both the normal and the error path.
        If conn IsNot Nothing Then conn.Close()
        Return ds
    End Function
#End Region

    ''' <summary>
    ''' Writes the query text to a chosen file, replacing any file of that name, behind the same two
    ''' password checks as running a query.
    ''' </summary>
    Private Sub TS_SaveQuery_Click(sender As Object, e As EventArgs) Handles TS_SaveQuery.Click
        ReinizializzaTimeoutScreenSaver()

        If fg_load Then Exit Sub
        If fg_CFR21_IxteNix Then
            fg_verify_Password = -2
            FormUserPassw_ScreenSaver.ShowDialog()
            Select Case fg_verify_Password
                Case 0
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
            End Select
        End If

        If fg_CFR21_part11 Then
            fg_verify_Password = -2
            Form_Req_Password.ShowDialog()
            Select Case fg_verify_Password
                Case 0
                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
            End Select
        End If

        ' The dialogs start in DirectoryDati and default to the .sql filter.
        saveFileDialog1.InitialDirectory = DirectoryDati
        saveFileDialog1.Filter = "SQL Files|*.sql|All Files|*.*"

        If saveFileDialog1.ShowDialog() = DialogResult.OK AndAlso saveFileDialog1.FileName <> "" Then
            File.WriteAllText(saveFileDialog1.FileName, Me.TextBox_Query.Text)
        End If
    End Sub

    Private Sub TS_Help_Click(sender As Object, e As EventArgs) Handles TS_Help.Click
        ReinizializzaTimeoutScreenSaver()
    End Sub

    ''' <summary>
    ''' Loads a query file into the text box without a password check; replacing the text fires
    ''' TextChanged, which enables saving.
    ''' </summary>
    Private Sub TS_LoadQuery_Click(sender As Object, e As EventArgs) Handles TS_LoadQuery.Click
        ReinizializzaTimeoutScreenSaver()

        If fg_load Then Exit Sub
        OpenFileDialog1.InitialDirectory = DirectoryDati
        OpenFileDialog1.FileName = "*.sql"
        OpenFileDialog1.Filter = "SQL Files|*.sql|All Files|*.*"

        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            Dim s As String = File.ReadAllText(OpenFileDialog1.FileName)
            ' The whole file replaces the current text rather than being appended to it.
            Me.TextBox_Query.Text = File.ReadAllText(OpenFileDialog1.FileName)
        End If
    End Sub

    Private Sub TS_Help1_Click(sender As Object, e As EventArgs) Handles TS_Help1.Click
        ReinizializzaTimeoutScreenSaver()
        ' The shared help target is set first, so it is already in place when the new help window
        ' opens.
        arg_help_view = "Home.htm#Viscustom"
        Dim frm_help As New FormHelpView
        frm_help.Show()
    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs)
        ReinizializzaTimeoutScreenSaver()
    End Sub

    Private Sub ToolStripLabel2_Click(sender As Object, e As EventArgs) Handles ToolStripLabel2.Click
        ReinizializzaTimeoutScreenSaver()
    End Sub

    Private Sub ToolStripLabel1_Click(sender As Object, e As EventArgs) Handles ToolStripLabel1.Click
        ReinizializzaTimeoutScreenSaver()
    End Sub

    ''' <summary>
    ''' One handler for clicks on nearly every control of the window, so a click anywhere counts as
    ''' activity and restarts the screen saver timeout.
    ''' </summary>
    Private Sub ToolStrip2_MouseClick(sender As Object, e As MouseEventArgs) Handles Panel2B.MouseClick, TreeView2.MouseClick, Bt_Save.MouseClick, Bt_Delete.MouseClick, TableLayoutPanel2.MouseClick, Label1B_6B1.MouseClick, Label1B_5B1.MouseClick, Label1B_4B1.MouseClick, Label1B_3B1.MouseClick, Label1B_2B1.MouseClick, Label1B_1A1.MouseClick, Label1B_2A1.MouseClick, Label1B_3A1.MouseClick, Label1B_4A1.MouseClick, Label1B_5A1.MouseClick, Label1B_6A1.MouseClick, Label1B_1B1.MouseClick, Label1B_00.MouseClick, TableLayoutPanel3.MouseClick, Label1B_7B0.MouseClick, Label1B_6B0.MouseClick, Label1B_5B0.MouseClick, Label1B_4B0.MouseClick, Label1B_3B0.MouseClick, Label1B_2B0.MouseClick, Label1B_1A0.MouseClick, Label1B_2A0.MouseClick, Label1B_3A0.MouseClick, Label1B_4A0.MouseClick, Label1B_5A0.MouseClick, Label1B_6A0.MouseClick, Label1B_7A0.MouseClick, Label1B_1B0.MouseClick, Label1B_01.MouseClick, Label1B_8B0.MouseClick, Label1B_8A0.MouseClick, Panel3.MouseClick, TabPage3.MouseClick, TabPage4.MouseClick, TextBox_Query.MouseClick, CheckBox1.MouseClick, Cb_Collections.MouseClick, Label2.MouseClick, Label1.MouseClick, ToolStrip1.MouseClick, ToolStrip2.MouseClick, TreeViewSQLkeywords.MouseClick, TableLayoutPanel1.MouseClick, PictureBox1.MouseClick, treeViewMySQL.MouseClick, Bt_add_1_item.MouseClick, Bt_remove_all_items.MouseClick
        ReinizializzaTimeoutScreenSaver()
    End Sub
End Class
