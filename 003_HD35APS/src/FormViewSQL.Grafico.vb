' Lets the user browse a tree of collections, databases, equipment and measures, and turns the
' selected node into grid contents, statistics queries and chart requests. The AfterSelect handler
' reads MySQL over MySQL_View_Connection and fills one of two grids: an InfoNet grid for a
' database node, or a curve-settings grid for equipment and measure nodes. For each measure whose
' statistics will be shown, it pushes a record onto listStatistics_Measure and a matching,
' unfinished SQL query onto listStatistics_Query. Visualizza_statistica_1 later finishes those
' queries with From_DateMySQL and To_DateMySQL, runs them on MySQL_Connection, and fills the
' statistics grid, including a mean kinetic temperature. The two lists are parallel by index and
' are rebuilt on every selection, so the statistics step must run after the selection it belongs
' to.
Imports MySql.Data.MySqlClient
Imports ZedGraph

Partial Public Class FormViewSQL
    Inherits Form

#Region "Variabili Private"

#End Region

#Region "Metodi Pubblici"

    ''' <summary>
    ''' Level 0 charts only when fg_select_collezione is set, level 1 never charts, and level 2 or
    ''' deeper always passes ds, the node and fg_stampa on to Chart_new_SQL.
    ''' </summary>
    Public Sub Chart_draw(ds As DataSet, nodeselect As TreeNode, fg_stampa As Boolean)

        'chart view
        Select Case nodeselect.Level
            Case 0
                If fg_select_collezione = True Then
                    Chart_new_SQL(ds, nodeselect, fg_stampa)
                Else
                End If

            ' A database node has no chart of its own.
            Case 1 'NULL

            Case Else
                Chart_new_SQL(ds, nodeselect, fg_stampa)
        End Select

    End Sub

#End Region

#Region "Metodi Private"

    ''' <summary>
    ''' Runs on every tree selection and sets what the next chart and statistics steps will use: the
    ''' visible grid, the curve rows, the statistics rows and queries, and the recorded node.
    ''' </summary>
    Private Sub TreeViewMenu_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles treeViewMySQL.AfterSelect
        ReinizializzaTimeoutScreenSaver()
        ' Both lists are replaced before any early exit, so a selection that is ignored still
        ' leaves them empty for Visualizza_statistica_1.
        listStatistics_Measure = New List(Of String)
        listStatistics_Query = New List(Of String)

        ' fg_load is cleared below for the whole reload and set again at the end, so a selection
        ' event that fires during a reload is ignored.
        If fg_load = False Then Exit Sub

        ' The statistics grid stays cleared even when one of the checks below stops the reload.
        dataGridView_Statistics.Rows.Clear()

        If BackgroundWorker4.IsBusy Then Exit Sub
        If fg_MySQL_Connect = False Then Exit Sub
        If fg_save_yaxis_MySQL = False Then Exit Sub

        ' From here until the end of the handler, nested selection events are dropped by the
        ' fg_load check above.
        fg_load = False

        Select Case e.Node.Level
        'livello di collezione 
            Case 0
                ' A collection node shows neither grid.
                dataGridView_InfoNet.Visible = False
                dataGridView_SelectColor.Visible = False

                'livello di apparecchiatura
            Case 1
                dataGridView_InfoNet.Visible = True
                dataGridView_SelectColor.Visible = False

                Dim da As MySqlDataAdapter
                Dim dt As New DataTable

                ' The lowercased node text is used as the database name and is joined straight
                ' into the SQL text.
                Dim dbName As String = e.Node.Text.ToLowerInvariant
                Dim tableName As String = dbName.Replace("ap_", "info_")

                ' A missing database or a dropped connection ends in the Catch, so fg_load is set
                ' again at the end.
                Try
                    ' USE changes the default database of the shared view connection, so later
                    ' unqualified statements on that connection also run against this database.
                    Dim MySQLcommand As New MySqlCommand("USE " & dbName & ";", MySQL_View_Connection)
                    MySQLcommand.ExecuteNonQuery()

                    da = New MySqlDataAdapter("SELECT * FROM " & dbName & ".infonet" & ";", MySQL_View_Connection)
                    ' cb is a class field here, not a local, so it keeps this command builder
                    ' after the handler returns.
                    cb = New MySqlCommandBuilder(da)
                    da.Fill(dt)

                    With Me.dataGridView_InfoNet
                        .DataSource = dt

                        ' Header captions come from StringaTesto by numeric id.
                        .Columns("InstrModel").HeaderText = StringaTesto(1839)
                        .Columns("InstrSN").HeaderText = StringaTesto(1840)
                        .Columns("MacAddress").HeaderText = StringaTesto(2036)
                        .Columns("GroupName").HeaderText = StringaTesto(1841)
                        .Columns("UserCode").HeaderText = StringaTesto(1842)
                        .Columns("InstrFirmVer").HeaderText = StringaTesto(1853)
                        .Columns("InstrFirmDate").HeaderText = StringaTesto(1854)

                        ' Hidden columns stay in the bound DataTable, so the row-header loop below
                        ' can still read InstrType and MacAddress.
                        .Columns("AddrID").Visible = False
                        .Columns("MacAddress").Visible = False
                        .Columns("InstrType").Visible = False
                        .Columns("RecStruct").Visible = False

                        .Columns("Type_1").Visible = False
                        .Columns("Type_2").Visible = False
                        .Columns("Type_3").Visible = False
                        .Columns("Type_4").Visible = False
                        .Columns("Type_5").Visible = False
                        .Columns("Type_6").Visible = False
                        .Columns("Type_7").Visible = False
                        .Columns("Type_8").Visible = False
                        .Columns("Type_9").Visible = False
                        .Columns("Type_10").Visible = False
                        .Columns("Type_11").Visible = False
                        .Columns("Type_12").Visible = False

                        If .RowCount > 0 Then
                            For i As Integer = 0 To dataGridView_InfoNet.RowCount - 1
                                ' Each row header is the lowercased instrument type, then "_",
                                ' then the MAC address; for example "TypeX" and "00AA" give
                                ' "typex_00AA".
                                .Rows(i).HeaderCell.Value = .Rows(i).Cells("InstrType").Value.ToString.ToLowerInvariant & "_" & .Rows(i).Cells("MacAddress").Value.ToString
                            Next
                        End If
                    End With

                Catch ex As Exception

                End Try

            ' Equipment node: each direct child is a measure, and each measure gets one curve row,
            ' one statistics record and one query.
            Case 2
                dataGridView_InfoNet.Visible = False
                dataGridView_SelectColor.Visible = True
                dataGridView_SelectColor.Rows.Clear()

                Dim listChildren As New List(Of TreeNode)
                ' GetChildren returns direct children only, so deeper descendants are not
                ' included.
                listChildren = GetChildren(e.Node)

                If listChildren.Count > 0 Then
                    For i As Integer = 0 To listChildren.Count - 1
                        Dim dzzz As New DataSet

                        ' The database comes from the parent's Name, not its Text. The equipment
                        ' name is the node text before "[", lowercased; for example "ED_Room [3]"
                        ' gives "ed_room", and the table it reads is yaxis_room.
                        Dim dbName As String = e.Node.Parent.Name
                        Dim mName As String = e.Node.Text
                        Dim mTxt As String = listChildren(i).Text

                        Dim tmp() As String = e.Node.Text.Trim.Split("[")
                        Dim eqName As String = tmp(0).ToLowerInvariant.Trim
                        ' Record layout is database;equipment;measure name;measure text;node text.
                        ' The trailing vbCr is removed by Trim before the record is split in the
                        ' statistics loop.
                        Dim itemStat As String = String.Format("{0};{1};{2};{3};{4}" + vbCr, dbName, eqName, _
                                                               listChildren.Item(i).Name, listChildren.Item(i).Text, mName)
                        listStatistics_Measure.Add(itemStat)

                        Dim selectcmd As String = "SELECT * FROM " & dbName & ".yaxis_" & eqName.Replace("ed_", "") & " WHERE MEAS_NAME=@meas_name;"
                        Dim da As New MySqlDataAdapter(selectcmd, MySQL_View_Connection)
                        da.SelectCommand.Parameters.AddWithValue("@meas_name", listChildren.Item(i).Name)
                        Dim cb As New MySqlCommandBuilder(da)

                        ' The shared Variabili adapter and builder are rebuilt on each pass, so
                        ' after the loop they hold the query for the last measure.
                        Variabili.da = New MySqlDataAdapter(selectcmd, MySQL_View_Connection)
                        Variabili.da.SelectCommand.Parameters.AddWithValue("@meas_name", listChildren.Item(i).Name)
                        Variabili.cb = New MySqlCommandBuilder(Variabili.da)

                        Try
                            ' If the query fails, the DataSet has no table and this measure adds
                            ' no grid row.
                            da.Fill(dzzz)
                        Catch ex As Exception

                        End Try

                        Try
                            If dzzz.Tables.Count > 0 Then

                                If dzzz.Tables.Item(0).Rows.Count > 0 Then
                                    'ogni riga rappresenta una curva di misura
                                    If dzzz.Tables.Item(0).Rows.Count = 1 Then
                                        dataGridView_SelectColor.Rows.Add(1)
                                    Else
                                        dataGridView_SelectColor.Rows.Add(dzzz.Tables(0).Rows.Count - 1)
                                    End If

                                    'qui carica le colonne dei parametri grafici (nome,coefficienti, checkbox on/off, etc...)
                                    For ii As Integer = 0 To dzzz.Tables(0).Rows.Count - 1
                                        dataGridView_SelectColor.Rows(i).Cells(0).Value = dzzz.Tables(0).Rows(ii)(0)
                                        dataGridView_SelectColor.Rows(i).Cells(1).Value = dzzz.Tables(0).Rows(ii)(1)
                                        dataGridView_SelectColor.Rows(i).HeaderCell.Value = dataGridView_SelectColor.Rows(i).Cells(0).Value & "\" & dataGridView_SelectColor.Rows(i).Cells(1).Value
                                        dataGridView_SelectColor.Rows(i).Cells(2).Value = dzzz.Tables(0).Rows(ii)(2)
                                        dataGridView_SelectColor.Rows(i).Cells(3).Value = dzzz.Tables(0).Rows(ii)(3)
                                        dataGridView_SelectColor.Rows(i).Cells(4).Value = Convert.ToBoolean(dzzz.Tables(0).Rows(ii)(4))
                                        dataGridView_SelectColor.Rows(i).Cells(5).Value = dzzz.Tables(0).Rows(ii)(5)
                                        dataGridView_SelectColor.Rows(i).Cells(6).Value = dzzz.Tables(0).Rows(ii)(6)

                                        ' Column 7 holds the curve colour as a signed 32-bit ARGB
                                        ' value. It is stored in color(i) and colorName(i), so
                                        ' both arrays need at least as many slots as there are
                                        ' children.
                                        Dim acolor As Integer = Convert.ToInt32(dzzz.Tables(0).Rows(ii)(7))
                                        color(i) = System.Drawing.Color.FromArgb(acolor)
                                        colorName(i) = color(i)
                                        dataGridView_SelectColor.Rows(i).Cells(7).Style.BackColor = Me.colorName(i)
                                    Next
                                Else
                                    ' When a measure has no saved settings, a default row is
                                    ' built: visible set to True, "0" and "100" in columns 5 and
                                    ' 6, and the colour colorName(i) already holds.
                                    dataGridView_SelectColor.Rows.Add()
                                    dataGridView_SelectColor.Rows(i).Cells(0).Value = dbName
                                    dataGridView_SelectColor.Rows(i).Cells(1).Value = eqName
                                    dataGridView_SelectColor.Rows(i).HeaderCell.Value = dataGridView_SelectColor.Rows(i).Cells(0).Value & "\" & dataGridView_SelectColor.Rows(i).Cells(1).Value
                                    dataGridView_SelectColor.Rows(i).Cells(2).Value = listChildren.Item(i).Name
                                    dataGridView_SelectColor.Rows(i).Cells(3).Value = listChildren.Item(i).Text
                                    dataGridView_SelectColor.Rows(i).Cells(4).Value = True
                                    dataGridView_SelectColor.Rows(i).Cells(5).Value = "0"
                                    dataGridView_SelectColor.Rows(i).Cells(6).Value = "100"
                                    dataGridView_SelectColor.Rows(i).Cells(7).Style.BackColor = Me.colorName(i)
                                End If
                            End If


                        Catch ex As Exception

                        End Try
                    Next

                    Try
                        ' The Try absorbs the case where no row was added, so an empty grid does
                        ' not abort the handler.
                        dataGridView_SelectColor.Rows.Item(0).Selected = False
                    Catch ex As Exception

                    End Try

                End If

            ' Measure node: all sibling measures are reloaded from the parent, so the curve grid
            ' matches the equipment view, but statistics are queued only for the selected measure.
            Case 3
                dataGridView_InfoNet.Visible = False
                dataGridView_SelectColor.Visible = True
                dataGridView_SelectColor.Rows.Clear()

                Dim listChildren As New List(Of TreeNode)
                listChildren = GetChildren(e.Node.Parent)

                If listChildren.Count > 0 Then

                    For i As Integer = 0 To listChildren.Count - 1
                        Dim dzzz As New DataSet

                        ' Here the database comes from the grandparent's Name and the equipment
                        ' from the parent's Name, whereas the equipment level uses the node Text.
                        Dim dbname As String = e.Node.Parent.Parent.Name
                        Dim apparecchiaturaName As String = e.Node.Parent.Name.Trim()
                        Dim measTxt As Object = listChildren.Item(i).Text
                        Dim measName As String = listChildren.Item(i).Name.Trim()

                        Dim tmp() As String = e.Node.Parent.Name.Split("[")
                        Dim eqName As String = tmp(0).Trim.ToLowerInvariant

                        'stampa statistiche
                        If measName = e.Node.Name Then
                            Dim itemStat As String = String.Format("{0};{1};{2};{3};{4}" + vbCr, dbname, eqName, measName, measTxt, apparecchiaturaName)
                            Me.listStatistics_Measure.Add(itemStat)
                        End If

                        Dim selectcmd As String = "SELECT * FROM " & dbname & ".yaxis_" & eqName.Replace("ed_", "") & " WHERE MEAS_NAME=@meas_name;"
                        Dim da As New MySqlDataAdapter(selectcmd, MySQL_View_Connection)
                        da.SelectCommand.Parameters.AddWithValue("@meas_name", listChildren.Item(i).Name)
                        Dim cb As New MySqlCommandBuilder(da)

                        Variabili.da = New MySqlDataAdapter(selectcmd, MySQL_View_Connection)
                        Variabili.da.SelectCommand.Parameters.AddWithValue("@meas_name", listChildren.Item(i).Name)
                        Variabili.cb = New MySqlCommandBuilder(Variabili.da)

                        Try
                            da.Fill(dzzz)
                        Catch ex As Exception

                        End Try

                        Try
                            If dzzz.Tables.Count > 0 Then

                                If dzzz.Tables.Item(0).Rows.Count > 0 Then
                                    'ogni riga rappresenta una curva di misura
                                    If dzzz.Tables(0).Rows.Count = 1 Then
                                        dataGridView_SelectColor.Rows.Add(1)
                                    Else
                                        dataGridView_SelectColor.Rows.Add(dzzz.Tables(0).Rows.Count - 1)
                                    End If

                                    'qui carica le colonne dei parametri grafici (nome,coefficienti, checkbox on/off, etc...)

                                    For ii As Integer = 0 To dzzz.Tables(0).Rows.Count - 1
                                        dataGridView_SelectColor.Rows(i).Cells(0).Value = dzzz.Tables(0).Rows(ii)(0)
                                        dataGridView_SelectColor.Rows(i).Cells(1).Value = dzzz.Tables(0).Rows(ii)(1)
                                        dataGridView_SelectColor.Rows(i).HeaderCell.Value = dataGridView_SelectColor.Rows(i).Cells(0).Value & "\" & dataGridView_SelectColor.Rows(i).Cells(1).Value
                                        dataGridView_SelectColor.Rows(i).Cells(2).Value = dzzz.Tables(0).Rows(ii)(2)
                                        dataGridView_SelectColor.Rows(i).Cells(3).Value = dzzz.Tables(0).Rows(ii)(3)
                                        dataGridView_SelectColor.Rows(i).Cells(4).Value = Convert.ToBoolean(dzzz.Tables(0).Rows(ii)(4))
                                        dataGridView_SelectColor.Rows(i).Cells(5).Value = dzzz.Tables(0).Rows(ii)(5)
                                        dataGridView_SelectColor.Rows(i).Cells(6).Value = dzzz.Tables(0).Rows(ii)(6)

                                        Dim acolor As Integer = Convert.ToInt32(dzzz.Tables(0).Rows(ii)(7))
                                        color(i) = System.Drawing.Color.FromArgb(acolor)
                                        colorName(i) = color(i)
                                        dataGridView_SelectColor.Rows(i).Cells(7).Style.BackColor = Me.colorName(i)
                                    Next

                                Else
                                    dataGridView_SelectColor.Rows.Add()
                                    dataGridView_SelectColor.Rows(i).Cells(0).Value = dbname
                                    dataGridView_SelectColor.Rows(i).Cells(1).Value = eqName
                                    dataGridView_SelectColor.Rows(i).HeaderCell.Value = dataGridView_SelectColor.Rows(i).Cells(0).Value & "\" & dataGridView_SelectColor.Rows(i).Cells(1).Value
                                    dataGridView_SelectColor.Rows(i).Cells(2).Value = measName
                                    dataGridView_SelectColor.Rows(i).Cells(3).Value = listChildren.Item(i).Text
                                    dataGridView_SelectColor.Rows(i).Cells(4).Value = True
                                    dataGridView_SelectColor.Rows(i).Cells(5).Value = "0"
                                    dataGridView_SelectColor.Rows(i).Cells(6).Value = "100"
                                    dataGridView_SelectColor.Rows(i).Cells(7).Style.BackColor = Me.colorName(i)
                                End If
                            End If

                        Catch ex As Exception

                        End Try
                    Next

                End If

        End Select

        ' Builds one statistics grid row and one query per record. Row j, record j and query j
        ' stay aligned by index, and Visualizza_statistica_1 relies on that.
        If listStatistics_Measure.Count > 0 Then

            dataGridView_Statistics.Rows.Add(listStatistics_Measure.Count)
            For j As Integer = 0 To listStatistics_Measure.Count - 1

                ' After splitting, the fields are 0 database, 1 equipment table, 2 measure column,
                ' 3 measure text and 4 equipment node text.
                Dim ss() As String = listStatistics_Measure.Item(j).Trim.Split(";")

                dataGridView_Statistics.Rows(j).HeaderCell.Value = String.Format("{0}\{1}", ss(0), ss(4))
                dataGridView_Statistics.Rows(j).Cells("ap_name").Value = ss(0).Trim
                dataGridView_Statistics.Rows(j).Cells("ed_name").Value = ss(1).Trim
                dataGridView_Statistics.Rows(j).Cells("meas_name").Value = ss(2).Trim
                dataGridView_Statistics.Rows(j).Cells("meas_text").Value = ss(3).Trim

                ' The measure name without its prefix selects the numbered column set; for example
                ' "MEAS_3" gives type_3, um_3, res_3 and meas_3.
                Dim txt_Type_Res_Um As String = ss(2).Trim.ToLowerInvariant.Replace("meas_", "")
                ' The query ends at "between " on purpose: Visualizza_statistica_1 appends the
                ' date bounds. It returns type, unit and resolution, then max, min, average
                ' rounded to 2 places and standard deviation rounded to 4, with the measure text
                ' in the aliases.
                Dim query As String = String.Format("select type_{0}, um_{0}, res_{0}, max(meas_{0}) as 'max {1}', min(meas_{0}) as 'min {1}', round(avg(meas_{0}),2) as 'avg {1}', round(stddev(meas_{0}),4) as 'std {1}' from {2}.{3} where date_time between ", txt_Type_Res_Um, ss(3).Trim, ss(0).Trim, ss(1).Trim)
                If fg_MySQL_Version57 Then
                    ' On MySQL 5.7, any_value wraps the non-aggregated columns so the
                    ' ONLY_FULL_GROUP_BY mode accepts them beside the aggregates.
                    query = String.Format("select any_value(type_{0}) as type_{0}, any_value(um_{0}) as um_{0}, any_value(res_{0}) as res_{0}, max(meas_{0}) as 'max {1}', min(meas_{0}) as 'min {1}', round(avg(meas_{0}),2) as 'avg {1}', round(stddev(meas_{0}),4) as 'std {1}' from {2}.{3} where date_time between ", txt_Type_Res_Um, ss(3).Trim, ss(0).Trim, ss(1).Trim)
                End If
                listStatistics_Query.Add(query)
            Next

        End If

        'reset variabili globali;
        If Not BackgroundWorker4.IsBusy = True Then
            fg_select_collezione = False
            fg_newNodeSelect = True
            nodeSelect = e.Node
        End If
        ' Turning fg_load back on lets the next selection event through.
        fg_load = True
    End Sub

    ''' <summary>
    ''' Wraps GetAllChildren so callers get a new list holding exactly the node's direct children,
    ''' in tree order.
    ''' </summary>
    Private Function GetChildren(parentNode As TreeNode) As List(Of TreeNode)
        Dim properNodes As New List(Of TreeNode)
        GetAllChildren(parentNode, properNodes)
        Return properNodes
    End Function

    ''' <summary>
    ''' Adds only one level of child nodes to the list it is given; any exception while enumerating
    ''' is swallowed and leaves whatever was added so far.
    ''' </summary>
    Private Sub GetAllChildren(parentNode As TreeNode, nodes As List(Of TreeNode))
        Try
            For Each node As TreeNode In parentNode.Nodes
                nodes.Add(node)
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns a time-weighted mean kinetic temperature: ΔH/R divided by −ln(Σ Δtᵢ·e^(−ΔH/(R·Tᵢ)) /
    ''' Σ Δtᵢ), with Tᵢ in kelvin, converted back to the input unit and rounded to 2 decimals. For a
    ''' constant 25 °C series it returns 25.00.
    ''' </summary>
    Private Function MeanKineticTemperature(d_H As Double, umtype_F_C As String, index As Integer, dt_val As DataTable) As Double
        ' An empty table gives 0 rather than a temperature.
        If dt_val.Rows.Count = 0 Then Return 0
        ' R is the gas constant in kJ/(mol·K), so d_H must be given in kJ/mol.
        Dim R As Double = 0.008314472
        Dim N_max As Integer = dt_val.Rows.Count - 1
        Dim list_T As New List(Of String)
        Dim list_dT As New List(Of String)
        ' The list starts with a placeholder because the first sample has no previous sample; the
        ' placeholder is overwritten after the loop.
        Dim list_DeltaT As New List(Of Integer) From {0}
        For i As Integer = 0 To N_max
            ' Column 0 must hold the timestamp and column 1 the reading, which matches the
            ' date_time, measure query in Visualizza_statistica_1.
            list_dT.Add(dt_val.Rows.Item(i).Item(0))
            list_T.Add(dt_val.Rows.Item(i).Item(1))
        Next
        Dim Tm As Double = 0
        If list_T.Count > 0 Then
            Dim list_Kelvin_T As New List(Of Double)
            Dim time1, time2 As DateTime
            For i As Integer = 0 To list_T.Count - 1
                list_Kelvin_T.Add(Convert.ToDouble(list_T.Item(i)))

                ' A unit code of "1" is read as Fahrenheit; any other code is read as Celsius.
                If umtype_F_C = "1" Then
                    '(°F − 32) ⋅ 5/9 + 273,15 
                    list_Kelvin_T.Item(i) = (list_Kelvin_T.Item(i) - 32) / 1.8 + 273.15
                Else
                    list_Kelvin_T(i) = list_Kelvin_T(i) + 273.15
                End If

                If i > 0 Then
                    Try
                        time1 = Convert.ToDateTime(list_dT(i - 1))
                        time2 = Convert.ToDateTime(list_dT(i))
                    Catch ex As FormatException

                    End Try
                    ' Each weight is the number of whole seconds since the previous sample.
                    list_DeltaT.Add(CInt(DateDiff(DateInterval.Second, time1, time2)))
                End If

            Next

            ' The first sample takes the second sample's interval. For samples at 10:00:00,
            ' 10:05:00 and 10:15:00, the weights become 300, 300 and 600, which sum to 1200.
            list_DeltaT(0) = list_DeltaT(1)
            Dim sum_DT As Double = 0
            Dim sumTime As Double = 0
            For i As Integer = 0 To list_Kelvin_T.Count - 1
                Dim T_K As Double = list_Kelvin_T.Item(i)
                sum_DT += Convert.ToDouble(list_DeltaT(i))
                Dim tmp1 As Double = Convert.ToDouble(list_DeltaT(i)) * Math.Exp(-(d_H / (R * T_K)))
                sumTime += tmp1
            Next
            ' Dividing by the total time turns the sum into a weighted mean of the Arrhenius
            ' factors; the −ln and ΔH/R steps that follow invert it back to a temperature in
            ' kelvin.
            sumTime = sumTime / sum_DT
            Dim tmp3 As Double = -Math.Log(sumTime)
            Tm = d_H / R / tmp3
            If umtype_F_C = "1" Then
                ' The result is converted back to the unit of the input so it matches the other
                ' statistics.
                Tm = (Tm - 273.15) * 1.8 + 32
            Else
                Tm = Tm - 273.15
            End If
            Tm = Math.Round(Tm, 2)
        End If
        Return Tm
    End Function

    ''' <summary>
    ''' Runs each queued statistics query for the chosen date range and writes max, min, average,
    ''' standard deviation, the three spreads and the MKT into the statistics grid, whose rows the
    ''' selection handler created.
    ''' </summary>
    Private Sub Visualizza_statistica_1()

        If listStatistics_Query.Count > 0 Then

            Dim dzzz As New DataSet
            Dim dz0 As New DataSet

            For i As Integer = 0 To listStatistics_Query.Count - 1
                Dim tmp() As String = Me.listStatistics_Measure.Item(i).Split(";")
                ' Completes the open "between " clause with the From_DateMySQL and To_DateMySQL
                ' values, which must already be valid MySQL literals.
                Dim query As String = Me.listStatistics_Query.Item(i) & " " & Me.From_DateMySQL & " and " & Me.To_DateMySQL & " order by date_time;"
                Dim da As New MySqlDataAdapter(query, MySQL_Connection)
                Dim cb As New MySqlCommandBuilder(da)

                Try
                    ' The table is named database.equipment.measure, so each successful fill adds
                    ' one table, in queue order.
                    Dim tablename0 As String = tmp(0).Trim & "." & tmp(1).Trim & "." & tmp(2).Trim
                    da.Fill(dzzz, tablename0)
                Catch ex As Exception
                    ' Only failures of the statistics query are shown to the user; failures of the
                    ' series query below are silent.
                    MessageBox.Show(ex.Message)
                End Try

                ' The raw time series for the same column and range goes into dz0 and feeds the
                ' MKT calculation.
                query = String.Format("select date_time, {0} from {1}.{2} where date_time between {3} and {4} order by date_time;", tmp(2).Trim, tmp(0).Trim, tmp(1).Trim, Me.From_DateMySQL, Me.To_DateMySQL)
                da = New MySqlDataAdapter(query, MySQL_Connection)
                cb = New MySqlCommandBuilder(da)
                Try
                    Dim tablename As String = tmp(0).Trim & "." & tmp(1).Trim & "." & tmp(2).Trim
                    da.Fill(dz0, tablename)
                Catch ex As Exception

                End Try

            Next
            ' Tables in dzzz and dz0 are matched to statistics rows by position. This pairing
            ' holds only while every fill added its table.
            For i As Integer = 0 To dzzz.Tables.Count - 1

                Try
                    ' Items 3 to 6 are the max, min, avg and std aliases; items 0 to 2 are type,
                    ' unit and resolution.
                    dataGridView_Statistics.Rows(i).Cells("max").Value = dzzz.Tables(i).Rows(0).Item(3)
                    dataGridView_Statistics.Rows(i).Cells("min").Value = dzzz.Tables(i).Rows(0).Item(4)
                    dataGridView_Statistics.Rows(i).Cells("avg").Value = dzzz.Tables(i).Rows(0).Item(5)
                    dataGridView_Statistics.Rows(i).Cells("stddev").Value = dzzz.Tables(i).Rows(0).Item(6)
                    ' Cells 11, 12 and 13 hold max−min, max−avg and avg−min; for example max 30.5,
                    ' min 20.0 and avg 25.25 give 10.5, 5.25 and 5.25.
                    dataGridView_Statistics.Rows(i).Cells(11).Value = Math.Round(dzzz.Tables(i).Rows(0).Item(3) - dzzz.Tables(i).Rows(0).Item(4), 2)
                    dataGridView_Statistics.Rows(i).Cells(12).Value = Math.Round(dzzz.Tables(i).Rows(0).Item(3) - dzzz.Tables(i).Rows(0).Item(5), 2)
                    dataGridView_Statistics.Rows(i).Cells(13).Value = Math.Round(dzzz.Tables(i).Rows(0).Item(5) - dzzz.Tables(i).Rows(0).Item(4), 2)

                    ' Item 1 is the um_ column. Only codes "0" and "1" are treated as
                    ' temperatures, so any other unit leaves the MKT cell blank.
                    Dim umtype_F_C As String = dzzz.Tables.Item(i).Rows(0).Item(1).ToString
                    If umtype_F_C = "0" Or umtype_F_C = "1" Then
                        dataGridView_Statistics.Rows(i).Cells("mkt").Value = MeanKineticTemperature(delta_H, umtype_F_C, i + 1, dz0.Tables(i))
                    Else
                        dataGridView_Statistics.Rows(i).Cells("mkt").Value = ""
                    End If
                Catch ex As Exception

                End Try

            Next

        End If
    End Sub

#End Region

End Class
