' Shows audit-trail rows from a MySQL table in a list view, filtered by computer, user, access
' point and category and by a chosen time window. Load builds four matching filter panels at run
' time and fills their check lists with each column's distinct non-blank values through
' Carica_da_DB_Filtri_AuditTrail. It then runs Query_Con_Filtro once. Query_Con_Filtro turns the
' checked items into OR groups joined by AND, adds a date clause chosen by ComboBox1, and refills
' the list view and seven distinct-value lists. Later queries come from Button1, or from the
' one-second timer when the shared fg_refresh_AuditTrail flag is set, while fg_load keeps handlers
' idle during Load.
Imports System.Text
Imports System.Drawing.Printing
Imports MySql.Data.MySqlClient


Public Class FormAuditTrail

    ''' <summary>
    ''' The four arrays hold the run-time filter controls. Load resizes each one to four elements
    ''' (indices 0 to 3), and index k of every array belongs to the same panel, so filter column k
    ''' is Panel(k), Label(k), CheckListBox(k) and CheckBox(k).
    ''' </summary>
    Private Panel() As Panel = {}
    Private Label() As Label = {}
    Private CheckListBox() As CheckedListBox = {}
    Private CheckBox() As CheckBox = {}

    Private ds As DataSet = New DataSet
    ''' <summary>
    ''' True from construction until the end of Load. ComboBox1_SelectedIndexChanged and
    ''' Button1_Click return at once while it is set, so setting SelectedIndex during Load does not
    ''' run their work.
    ''' </summary>
    Private fg_load As Boolean = True
    ''' <summary>
    ''' Twelve-digit strings written by SetDateFromTo and read only by the range case of
    ''' Query_Con_Filtro.
    ''' </summary>
    Private From_DateMySQL As String = ""
    Private To_DateMySQL As String = ""

    ''' <summary>
    ''' Distinct values of computer, user, access_point, category, remark, old_data and new_data, in
    ''' that order, from the last query. Query_Con_Filtro clears and refills them on each run.
    ''' </summary>
    Private list_1 As List(Of String)
    Private list_2 As List(Of String)
    Private list_3 As List(Of String)
    Private list_4 As List(Of String)
    Private list_5 As List(Of String)
    Private list_6 As List(Of String)
    Private list_7 As List(Of String)

    ''' <summary>
    ''' Moving or resizing the form counts as activity and calls ReinizializzaTimeoutScreenSaver, as
    ''' the other input handlers below do.
    ''' </summary>
    Private Sub Me_Resize(sender As Object, e As EventArgs) Handles Me.Resize, Me.Move
        ReinizializzaTimeoutScreenSaver()
    End Sub

    ''' <summary>
    ''' Disposes the four sets of controls built in Load. It indexes 0 to 3 directly, so it relies
    ''' on Load having filled the arrays.
    ''' </summary>
    Private Sub FormListaAttivita_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        For k As Integer = 0 To 3
            Panel(k).Dispose()
            Label(k).Dispose()
            CheckListBox(k).Dispose()
            CheckBox(k).Dispose()
        Next
    End Sub

    Private Sub FormListaAttivita_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim k As Integer

        ' Set again here so that changing ComboBox1.SelectedIndex further down does not run its
        ' handler.
        fg_load = True

        Label4.Text = Dizionario.StringaTesto(4155)
        Label3.Text = Dizionario.StringaTesto(4156)

        ' ReDim with upper bound 3 gives four elements, one per filtered column.
        ReDim Panel(3)
        ReDim Label(3)
        ReDim CheckListBox(3)
        ReDim CheckBox(3)

        For k = 0 To 3
            Panel(k) = New Panel
            Label(k) = New Label
            CheckListBox(k) = New CheckedListBox
            CheckBox(k) = New CheckBox

            ' Layout is suspended while the three children are configured and added, then resumed
            ' once at the end of the iteration.
            Panel(k).SuspendLayout()

            Label(k).Dock = DockStyle.Top
            Label(k).Location = New System.Drawing.Point(0, 0)
            Label(k).Margin = New Padding(3, 3, 3, 0)
            ' Placeholder name. The real name, which Query_Con_Filtro writes into SQL as the
            ' column, is set after the loop.
            Label(k).Name = "Label1"
            Label(k).Padding = New Padding(3, 3, 0, 0)
            Label(k).Size = New System.Drawing.Size(157, 31)
            Label(k).TabIndex = k
            Label(k).Text = "Label0" & k.ToString

            CheckListBox(k).BorderStyle = BorderStyle.None
            CheckListBox(k).Dock = DockStyle.Fill
            CheckListBox(k).FormattingEnabled = True
            CheckListBox(k).Location = New System.Drawing.Point(0, 31)
            CheckListBox(k).Name = "CheckedListBox0" & k.ToString
            CheckListBox(k).Size = New System.Drawing.Size(157, 97)
            CheckListBox(k).TabIndex = k
            CheckListBox(k).HorizontalScrollbar = True
            CheckListBox(k).CheckOnClick = True

            CheckBox(k).Dock = DockStyle.Bottom
            CheckBox(k).Location = New System.Drawing.Point(0, 128)
            CheckBox(k).Name = "CheckBox0" & k.ToString
            CheckBox(k).Padding = New Padding(3, 0, 0, 0)
            CheckBox(k).Size = New System.Drawing.Size(157, 30)
            CheckBox(k).TabIndex = k
            CheckBox(k).Text = Dizionario.StringaTesto(4152)
            CheckBox(k).UseVisualStyleBackColor = True
            CheckBox(k).Checked = False

            Panel(k).BorderStyle = BorderStyle.FixedSingle
            ' Docking is applied in reverse order of the Controls collection. The Label (Top) and
            ' CheckBox (Bottom) are added after the list, so they take their edges first and the
            ' Fill list gets the space left between them.
            Panel(k).Controls.Add(CheckListBox(k))
            Panel(k).Controls.Add(CheckBox(k))
            Panel(k).Controls.Add(Label(k))
            Panel(k).Dock = DockStyle.Fill
            Panel(k).Location = New System.Drawing.Point(3, 3)
            Panel(k).Name = "Panel0" & k.ToString
            Panel(k).Size = New System.Drawing.Size(159, 160)
            Panel(k).TabIndex = k
            Panel(k).Enabled = True
            Panel(k).ResumeLayout()
        Next

        ' Panels go into row 0, columns 0 to 3, in the same order as the filtered columns.
        Me.TableLayoutPanel_Filter.Controls.Add(Panel(0), 0, 0)
        Me.TableLayoutPanel_Filter.Controls.Add(Panel(1), 1, 0)
        Me.TableLayoutPanel_Filter.Controls.Add(Panel(2), 2, 0)
        Me.TableLayoutPanel_Filter.Controls.Add(Panel(3), 3, 0)

        Label(0).Text = Dizionario.StringaTesto(1988)
        Label(1).Text = Dizionario.StringaTesto(1989)
        Label(2).Text = Dizionario.StringaTesto(1900)
        Label(3).Text = Dizionario.StringaTesto(1990)

        ' These names must match columns of audit_trail_rev2. Query_Con_Filtro writes
        ' Label(k).Name straight into the WHERE clause, and CheckListBox(k) is filled from the
        ' same column by Carica_da_DB_Filtri_AuditTrail.
        Label(0).Name = "computer"
        Label(1).Name = "user"
        Label(2).Name = "access_point"
        Label(3).Name = "category"

        ' Each select-all box gets its own handler, and each handler passes its own index to
        ' CheckListFiltro.
        AddHandler CheckBox(0).CheckedChanged, AddressOf CheckBox_00_CheckedChanged
        AddHandler CheckBox(1).CheckedChanged, AddressOf CheckBox_01_CheckedChanged
        AddHandler CheckBox(2).CheckedChanged, AddressOf CheckBox_02_CheckedChanged
        AddHandler CheckBox(3).CheckedChanged, AddressOf CheckBox_03_CheckedChanged

        list_1 = New List(Of String)
        list_2 = New List(Of String)
        list_3 = New List(Of String)
        list_4 = New List(Of String)
        list_5 = New List(Of String)
        list_6 = New List(Of String)
        list_7 = New List(Of String)

        Me.Text = Dizionario.StringaTesto(1984)

        Label15.Text = Dizionario.StringaTesto(1984)

        data_ora.Text = Dizionario.StringaTesto(1986) & " " & Dizionario.StringaTesto(1987)
        computer.Text = Dizionario.StringaTesto(1988)
        utente.Text = Dizionario.StringaTesto(1989)
        access_point.Text = Dizionario.StringaTesto(1900)
        categoria.Text = Dizionario.StringaTesto(1990)
        commento.Text = Dizionario.StringaTesto(1991)
        old_data.Text = Dizionario.StringaTesto(3470)
        new_data.Text = Dizionario.StringaTesto(3471)

        Button1.Text = Dizionario.StringaTesto(73)
        Button3.Text = Dizionario.StringaTesto(1612)

        ComboBox1.Items.Clear()
        ComboBox1.Items.Add(Dizionario.StringaTesto(3121)) '"Ultime 24 Ore"
        ComboBox1.Items.Add(Dizionario.StringaTesto(1999)) '"Intervallo"
        ComboBox1.Items.Add(Dizionario.StringaTesto(2000)) '"Oggi"
        ComboBox1.Items.Add(Dizionario.StringaTesto(2001)) '"Questa Settimana"
        ComboBox1.Items.Add(Dizionario.StringaTesto(2002)) '"Questo Mese"
        ComboBox1.Items.Add(Dizionario.StringaTesto(2003)) '"Ultimo Aggiornamento"
        ' Index 2 is the index the current-day case in Query_Con_Filtro handles, so the first
        ' query covers today. fg_load keeps the change handler from reacting.
        ComboBox1.SelectedIndex = 2
        Label1.Text = Dizionario.StringaTesto(2004) 'Da:
        Label2.Text = Dizionario.StringaTesto(2005) 'a:

        ' Cleared before the first query so the timer does not repeat, straight away, the load
        ' that follows.
        fg_refresh_AuditTrail = False

        Me.Cursor = Cursors.WaitCursor
        ' The filter lists are filled before the query runs. With nothing checked yet, the first
        ' query has no column filter and only the date condition.
        Carica_da_DB_Filtri_AuditTrail()
        Query_Con_Filtro()
        Me.Cursor = Cursors.Default

        ' From here on, the timer checks fg_refresh_AuditTrail once a second.
        Timer1.Interval = 1000
        Timer1.Enabled = True

        fg_load = False
    End Sub

    ''' <summary>
    ''' Syncs check list K with its select-all box. The box text switches between two dictionary
    ''' strings, and every item is set to the box state, so unchecking the box also clears items the
    ''' user checked by hand. An empty list only gets the text change.
    ''' </summary>
    Private Sub CheckListFiltro(K As Integer)

        If CheckBox(K).Checked Then
            CheckBox(K).Text = Dizionario.StringaTesto(4173)
        Else
            CheckBox(K).Text = Dizionario.StringaTesto(4152)
        End If

        If CheckListBox(K).Items.Count > 0 Then
            If CheckBox(K).Checked Then
                For i As Integer = 0 To CheckListBox(K).Items.Count - 1
                    CheckListBox(K).SetItemChecked(i, True)
                Next
            Else
                For i As Integer = 0 To CheckListBox(K).Items.Count - 1
                    CheckListBox(K).SetItemChecked(i, False)
                Next
            End If
        End If

    End Sub

    Private Sub CheckBox_00_CheckedChanged(sender As Object, e As EventArgs)
        ReinizializzaTimeoutScreenSaver()
        CheckListFiltro(0)
    End Sub

    Private Sub CheckBox_01_CheckedChanged(sender As Object, e As EventArgs)
        ReinizializzaTimeoutScreenSaver()
        CheckListFiltro(1)
    End Sub

    Private Sub CheckBox_02_CheckedChanged(sender As Object, e As EventArgs)
        ReinizializzaTimeoutScreenSaver()
        CheckListFiltro(2)
    End Sub

    Private Sub CheckBox_03_CheckedChanged(sender As Object, e As EventArgs)
        ReinizializzaTimeoutScreenSaver()
        CheckListFiltro(3)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs)
        ReinizializzaTimeoutScreenSaver()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Builds From_DateMySQL and To_DateMySQL from two pickers each, taking the date from the _0
    ''' picker and the time from the _1 picker, as yyMMddHHmmss. The year is padded to four digits
    ''' and its first two are dropped, so year 2031, month 4, day 9 at 07:05:03 gives 310409070503.
    ''' </summary>
    Private Sub SetDateFromTo()

        Dim d As Date
        Dim t As Date

        d = dt_picker_DA_0.Value
        t = dt_picker_DA_1.Value
        From_DateMySQL = String.Format("{0:0000}", d.Year).Substring(2) & String.Format("{0:00}", d.Month) & String.Format("{0:00}", d.Day) & String.Format("{0:00}", t.Hour) & String.Format("{0:00}", t.Minute) & String.Format("{0:00}", t.Second)

        d = dt_picker_A_0.Value
        t = dt_picker_A_1.Value
        To_DateMySQL = String.Format("{0:0000}", d.Year).Substring(2) & String.Format("{0:00}", d.Month) & String.Format("{0:00}", d.Day) & String.Format("{0:00}", t.Hour) & String.Format("{0:00}", t.Minute) & String.Format("{0:00}", t.Second)

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ReinizializzaTimeoutScreenSaver()

        ' Returns while Load is still running, because the query is this handler's only work.
        If fg_load Then Exit Sub ' se sto caricando esco

        Query_Con_Filtro()

    End Sub


    ''' <summary>
    ''' Fills the four check lists with the distinct non-blank values of computer, user,
    ''' access_point and category. It does nothing without a connection, and returns quietly if
    ''' creating or selecting the database fails. Only MySqlException is caught and shown.
    ''' </summary>
    Private Sub Carica_da_DB_Filtri_AuditTrail()
        Dim dt As DataTable
        Dim By_Sql As String
        Dim MySQL_DataAdapter As MySqlDataAdapter
        Dim MySQL_CommandBuilder As MySqlCommandBuilder
        Dim Result As Integer
        Dim db_name As String = "hd35ap_s" ' Database_Name

        If Not fg_MySQL_Connect Then Exit Sub

        Try

            Dim cmd As MySqlCommand
            ' Creates the database if it is absent and makes it the current one on the shared
            ' connection before the table is read.
            cmd = New MySqlCommand("create database if not exists " & db_name & ";", MySQL_Connection)
            Result = cmd.ExecuteNonQuery()

            cmd = New MySqlCommand("use " & db_name & ";", MySQL_Connection)
            Result = cmd.ExecuteNonQuery()

        Catch ex As Exception
            Exit Sub
        End Try

        Try

            dt = New DataTable
            ' GROUP BY returns one row per distinct value. Rows whose value is blank after
            ' trimming are skipped below, but the text added to the list is not trimmed.
            By_Sql = "select computer from HD35AP_S.audit_trail_rev2 group by computer order by date_time;"
            MySQL_DataAdapter = New MySqlDataAdapter(By_Sql, MySQL_Connection)
            MySQL_CommandBuilder = New MySqlCommandBuilder(MySQL_DataAdapter)
            MySQL_DataAdapter.Fill(dt)
            ' The list is cleared before it is filled, so a reload drops any checks set earlier.
            CheckListBox(0).Items.Clear()
            If dt.Rows.Count > 0 Then
                For iRow As Integer = 0 To dt.Rows.Count - 1
                    If dt.Rows(iRow).Item(0).ToString.Trim <> "" Then
                        CheckListBox(0).Items.Add(dt.Rows(iRow).Item(0).ToString)
                    End If
                Next
            End If

            dt = New DataTable
            By_Sql = "select user from HD35AP_S.audit_trail_rev2 group by user order by date_time;"
            MySQL_DataAdapter = New MySqlDataAdapter(By_Sql, MySQL_Connection)
            MySQL_CommandBuilder = New MySqlCommandBuilder(MySQL_DataAdapter)
            MySQL_DataAdapter.Fill(dt)
            CheckListBox(1).Items.Clear()
            If dt.Rows.Count > 0 Then
                For iRow As Integer = 0 To dt.Rows.Count - 1
                    If dt.Rows(iRow).Item(0).ToString.Trim <> "" Then
                        CheckListBox(1).Items.Add(dt.Rows(iRow).Item(0).ToString)
                    End If
                Next
            End If

            dt = New DataTable
            By_Sql = "select access_point from HD35AP_S.audit_trail_rev2 group by access_point order by date_time;"
            MySQL_DataAdapter = New MySqlDataAdapter(By_Sql, MySQL_Connection)
            MySQL_CommandBuilder = New MySqlCommandBuilder(MySQL_DataAdapter)
            MySQL_DataAdapter.Fill(dt)
            CheckListBox(2).Items.Clear()
            If dt.Rows.Count > 0 Then
                For iRow As Integer = 0 To dt.Rows.Count - 1
                    If dt.Rows(iRow).Item(0).ToString.Trim <> "" Then
                        CheckListBox(2).Items.Add(dt.Rows(iRow).Item(0).ToString)
                    End If
                Next
            End If

            dt = New DataTable
            By_Sql = "select category from HD35AP_S.audit_trail_rev2 group by category order by date_time;"
            MySQL_DataAdapter = New MySqlDataAdapter(By_Sql, MySQL_Connection)
            MySQL_CommandBuilder = New MySqlCommandBuilder(MySQL_DataAdapter)
            MySQL_DataAdapter.Fill(dt)
            CheckListBox(3).Items.Clear()
            If dt.Rows.Count > 0 Then
                For iRow As Integer = 0 To dt.Rows.Count - 1
                    If dt.Rows(iRow).Item(0).ToString.Trim <> "" Then
                        CheckListBox(3).Items.Add(dt.Rows(iRow).Item(0).ToString)
                    End If
                Next
            End If

        Catch myerror As MySqlException
            MessageBox.Show(myerror.Message)
        End Try

    End Sub

    Private Sub Query_Con_Filtro()
        Dim dt As DataTable
        Dim By_Sql As String
        Dim MySQL_DataAdapter As MySqlDataAdapter
        Dim MySQL_CommandBuilder As MySqlCommandBuilder

        If Not fg_MySQL_Connect Then Exit Sub

        ' Column sizes are reset before the query, then fitted to content and headers at the end.
        ListViewAuditTrail.AutoResizeColumns(ColumnHeaderAutoResizeStyle.None)

        Try

            Dim params As New List(Of String)
            Dim firsttime As Boolean
            ' c records that " where " has been written once for the whole statement. firsttime
            ' records that the current column's group has opened its parenthesis, and it is reset
            ' before each of the four groups.
            Dim c As Boolean

            By_Sql = "select * from HD35AP_S.audit_trail_rev2 "

            firsttime = False
            c = False
            ' Each of the four loops covers a single column index (0, then 1, 2 and 3), so the
            ' groups appear in column order.
            For k As Integer = 0 To 0
                If CheckListBox(k).Items.Count > 0 Then
                    For i As Integer = 0 To CheckListBox(k).Items.Count - 1
                        If CheckListBox(k).GetItemChecked(i) Then
                            If Not c Then
                                c = True
                                By_Sql = By_Sql & " where "
                            End If
                            If Not firsttime Then
                                firsttime = True
                                By_Sql = By_Sql & " ( "
                            End If
                            ' Example: with computers A and B and user U checked, the trims below
                            ' turn the text into "where ( computer=@p0 or computer=@p1 ) and (
                            ' user=@p2 )", with params A, B, U.
                            By_Sql = By_Sql & Label(k).Name & "=@p" & params.Count.ToString & " or "
                            params.Add(CheckListBox(k).Items(i).ToString)
                        End If
                    Next
                End If
            Next

            ' Trimming leaves the trailing "or" at the very end, so the two-character cut removes
            ' it before the group is closed with a parenthesis. A group with no checked item
            ' leaves the text ending in "and" or in the table name, so nothing is cut.
            By_Sql = By_Sql.Trim()
            If By_Sql.EndsWith("or") Then
                By_Sql = By_Sql.Substring(0, Len(By_Sql) - 2)
                By_Sql = By_Sql & " ) "
            End If
            ' Only a group that wrote terms adds " and ". The last one is removed after the fourth
            ' group.
            If firsttime Then By_Sql = By_Sql & " and "

            ' 2

            firsttime = False
            For k As Integer = 1 To 1
                If CheckListBox(k).Items.Count > 0 Then
                    For i As Integer = 0 To CheckListBox(k).Items.Count - 1
                        If CheckListBox(k).GetItemChecked(i) Then
                            If Not c Then
                                c = True
                                By_Sql = By_Sql & " where "
                            End If
                            If Not firsttime Then
                                firsttime = True
                                By_Sql = By_Sql & " ( "
                            End If
                            By_Sql = By_Sql & Label(k).Name & "=@p" & params.Count.ToString & " or "
                            params.Add(CheckListBox(k).Items(i).ToString)
                        End If
                    Next
                End If
            Next

            By_Sql = By_Sql.Trim()
            If By_Sql.EndsWith("or") Then
                By_Sql = By_Sql.Substring(0, Len(By_Sql) - 2)
                By_Sql = By_Sql & " ) "
            End If
            If firsttime Then By_Sql = By_Sql & " and "

            ' 3
            firsttime = False
            For k As Integer = 2 To 2
                If CheckListBox(k).Items.Count > 0 Then
                    For i As Integer = 0 To CheckListBox(k).Items.Count - 1
                        If CheckListBox(k).GetItemChecked(i) Then
                            If Not c Then
                                c = True
                                By_Sql = By_Sql & " where "
                            End If
                            If Not firsttime Then
                                firsttime = True
                                By_Sql = By_Sql & " ( "
                            End If
                            By_Sql = By_Sql & Label(k).Name & "=@p" & params.Count.ToString & " or "
                            params.Add(CheckListBox(k).Items(i).ToString)
                        End If
                    Next
                End If
            Next

            By_Sql = By_Sql.Trim()
            If By_Sql.EndsWith("or") Then
                By_Sql = By_Sql.Substring(0, Len(By_Sql) - 2)
                By_Sql = By_Sql & " ) "
            End If
            If firsttime Then By_Sql = By_Sql & " and "

            ' 4
            firsttime = False
            For k As Integer = 3 To 3
                If CheckListBox(k).Items.Count > 0 Then
                    For i As Integer = 0 To CheckListBox(k).Items.Count - 1
                        If CheckListBox(k).GetItemChecked(i) Then
                            If Not c Then
                                c = True
                                By_Sql = By_Sql & " where "
                            End If
                            If Not firsttime Then
                                firsttime = True
                                By_Sql = By_Sql & " ( "
                            End If
                            By_Sql = By_Sql & Label(k).Name & "=@p" & params.Count.ToString & " or "
                            params.Add(CheckListBox(k).Items(i).ToString)
                        End If
                    Next
                End If
            Next

            By_Sql = By_Sql.Trim()
            If By_Sql.EndsWith("or") Then
                By_Sql = By_Sql.Substring(0, Len(By_Sql) - 2)
                By_Sql = By_Sql & " ) "
            End If
            If firsttime Then By_Sql = By_Sql & " and "

            By_Sql = By_Sql.Trim()
            ' Cuts the three letters of the final " and " left by the last group that had checked
            ' items.
            If By_Sql.EndsWith("and") Then
                By_Sql = By_Sql.Substring(0, Len(By_Sql) - 3)
            End If


            By_Sql = By_Sql.Trim()
            ' From_DateMySQL and To_DateMySQL are refreshed from the pickers on every query,
            ' though only the range case uses them.
            Call SetDateFromTo()

            ' Checked values go in as parameters, so "where" appears in the text only when a
            ' column filter was written. That decides whether the date clause starts with "and" or
            ' with "where".
            Select Case ComboBox1.SelectedIndex

                Case 0 ' "Ultime 24 Ore"

                    Dim d1 As Date = Now
                    ' The 24-hour bounds are passed as two more parameters, in yyyyMMddHHmmss
                    ' form, numbered after the filter values.
                    By_Sql = By_Sql & If(By_Sql.Contains("where"), " and", " where") & " date_time between @p" & params.Count.ToString & " and @p" & (params.Count + 1).ToString & " order by date_time;"
                    params.Add(d1.AddHours(-24).ToString("yyyyMMddHHmmss"))
                    params.Add(d1.ToString("yyyyMMddHHmmss"))

                Case 1 ' "Intervallo"

                    If By_Sql.Contains("where") Then
                        ' The range bounds go into the text as bare digits, not as parameters.
                        By_Sql = By_Sql & " and date_time between " & From_DateMySQL & " and " & To_DateMySQL & " order by date_time;"
                    Else
                        By_Sql = By_Sql & " where date_time between " & From_DateMySQL & " and " & To_DateMySQL & " order by date_time;"
                    End If

                Case 2 ' "Oggi"

                    Dim d As Date = Now
                    ' "{0:00}" only sets a minimum width, so the year keeps all four digits. The
                    ' bounds run from 000000 to 235959 of today: year 2031, month 4, day 9 gives
                    ' 20310409000000 to 20310409235959.
                    Dim sporz As String = String.Format("{0:00}", d.Year) & String.Format("{0:00}", d.Month) & String.Format("{0:00}", d.Day) & "000000"
                    Dim tporz As String = String.Format("{0:00}", d.Year) & String.Format("{0:00}", d.Month) & String.Format("{0:00}", d.Day) & "235959"
                    If By_Sql.Contains("where") Then
                        By_Sql = By_Sql & " and date_time between " & sporz & " and " & tporz & " order by date_time;"
                    Else
                        By_Sql = By_Sql & " where date_time between " & sporz & " and " & tporz & " order by date_time;"
                    End If

                Case 3 ' "Questa Settimana"

                    Dim d1 As Date = Now
                    Dim sporz As String
                    Dim tporz As String
                    Dim d2 As Date = d1
                    ' DayOfWeek counts Sunday as 0, so i is the number of days since Monday.
                    ' Wednesday (3) gives 2, and Sunday gives -1, which becomes 6. The window runs
                    ' from that Monday at 000000 to today at 235959.
                    Dim i As Integer = d1.DayOfWeek - 1
                    If i < 0 Then i = 6
                    d2 = d2.AddDays(-i)
                    sporz = String.Format("{0:00}", d2.Year) & String.Format("{0:00}", d2.Month) & String.Format("{0:00}", d2.Day) & "000000"
                    tporz = String.Format("{0:00}", d1.Year) & String.Format("{0:00}", d1.Month) & String.Format("{0:00}", d1.Day) & "235959"

                    If By_Sql.Contains("where") Then
                        By_Sql = By_Sql & " and date_time between " & sporz & " and " & tporz & " order by date_time;"
                    Else
                        By_Sql = By_Sql & " where date_time between " & sporz & " and " & tporz & " order by date_time;"
                    End If

                Case 4 ' Questo Mese

                    Dim d As Date = Now
                    ' The lower bound is day 01 of the current month at midnight, and the upper
                    ' bound is the end of today.
                    Dim sporz As String = String.Format("{0:00}", d.Year) & String.Format("{0:00}", d.Month) & "01000000"
                    Dim tporz As String = String.Format("{0:00}", d.Year) & String.Format("{0:00}", d.Month) & String.Format("{0:00}", d.Day) & "235959"

                    If By_Sql.Contains("where") Then
                        By_Sql = By_Sql & " and date_time between " & sporz & " and " & tporz & " order by date_time;"
                    Else
                        By_Sql = By_Sql & " where date_time between " & sporz & " and " & tporz & " order by date_time;"
                    End If

                Case 5 ' "Ultimo Aggiornamento"

                    ' There is no date condition here. The column filters are kept, and only the
                    ' newest matching row is returned.
                    By_Sql = By_Sql & " order by date_time desc limit 1;" & vbCrLf

            End Select

            Dim myDataSet As DataSet = New DataSet
            MySQL_DataAdapter = New MySqlDataAdapter(By_Sql, MySQL_Connection)
            ' Binds each collected value to @p0, @p1 and so on, in list order. The query is sent
            ' only when Fill runs.
            For p As Integer = 0 To params.Count - 1
                MySQL_DataAdapter.SelectCommand.Parameters.AddWithValue("@p" & p.ToString, params(p))
            Next
            MySQL_CommandBuilder = New MySqlCommandBuilder(MySQL_DataAdapter)
            MySQL_DataAdapter.Fill(myDataSet)

            ' Old rows are cleared only after Fill succeeds, so if the query throws, the list view
            ' keeps the previous rows.
            ListViewAuditTrail.Items.Clear()

            list_1.Clear()
            list_2.Clear()
            list_3.Clear()
            list_4.Clear()
            list_5.Clear()
            list_6.Clear()
            list_7.Clear()

            If myDataSet.Tables(0).Rows.Count > 0 Then

                For riga As Integer = 0 To myDataSet.Tables(0).Rows.Count - 1
                    Dim dr As DataRow = myDataSet.Tables(0).Rows(riga)
                    If (dr.RowState <> DataRowState.Deleted) Then
                        ' DataRow name lookup falls back to a case-insensitive match, so
                        ' "DATE_TIME" reads the date_time column. Each item carries eight texts,
                        ' which the export and double-click code read by column index.
                        Dim copyrow As ListViewItem = New ListViewItem(CType(dr("DATE_TIME").ToString, String))
                        copyrow.SubItems.Add(CType(dr("computer").ToString, String))
                        copyrow.SubItems.Add(CType(dr("user").ToString, String))
                        copyrow.SubItems.Add(CType(dr("access_point").ToString, String))
                        copyrow.SubItems.Add(CType(dr("category").ToString, String))
                        copyrow.SubItems.Add(CType(dr("remark").ToString, String))
                        copyrow.SubItems.Add(CType(dr("old_data").ToString, String))
                        copyrow.SubItems.Add(CType(dr("new_data").ToString, String))
                        ListViewAuditTrail.Items.Add(copyrow)

                        Add_lista_1(dr("computer").ToString) ' insert if not exist
                        Add_lista_2(dr("user").ToString) ' insert if not exist
                        Add_lista_3(dr("access_point").ToString) ' insert if not exist
                        Add_lista_4(dr("category").ToString) ' insert if not exist
                        Add_lista_5(dr("remark").ToString) ' insert if not exist
                        Add_lista_6(dr("old_data").ToString) ' insert if not exist
                        Add_lista_7(dr("new_data").ToString) ' insert if not exist

                    End If
                Next

            End If

        Catch ex As Exception
        End Try

        ListViewAuditTrail.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        ListViewAuditTrail.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)

    End Sub

    ''' <summary>
    ''' Adds val to list_1 only when no equal string is already there, found by a linear scan. The
    ''' six methods below do the same for list_2 to list_7.
    ''' </summary>
    Private Sub Add_lista_1(val As String)
        Dim trovato As Boolean = False
        For k As Integer = 0 To list_1.Count - 1
            If list_1(k) = val Then
                trovato = True
                Exit For
            End If
        Next
        If Not trovato Then list_1.Add(val)
    End Sub

    Private Sub Add_lista_2(val As String)
        Dim trovato As Boolean = False
        For k As Integer = 0 To list_2.Count - 1
            If list_2(k) = val Then
                trovato = True
                Exit For
            End If
        Next
        If Not trovato Then list_2.Add(val)
    End Sub

    Private Sub Add_lista_3(val As String)
        Dim trovato As Boolean = False
        For k As Integer = 0 To list_3.Count - 1
            If list_3(k) = val Then
                trovato = True
                Exit For
            End If
        Next
        If Not trovato Then list_3.Add(val)
    End Sub

    Private Sub Add_lista_4(val As String)
        Dim trovato As Boolean = False
        For k As Integer = 0 To list_4.Count - 1
            If list_4(k) = val Then
                trovato = True
                Exit For
            End If
        Next
        If Not trovato Then list_4.Add(val)
    End Sub

    Private Sub Add_lista_5(val As String)
        Dim trovato As Boolean = False
        For k As Integer = 0 To list_5.Count - 1
            If list_5(k) = val Then
                trovato = True
                Exit For
            End If
        Next
        If Not trovato Then list_5.Add(val)
    End Sub

    Private Sub Add_lista_6(val As String)
        Dim trovato As Boolean = False
        For k As Integer = 0 To list_6.Count - 1
            If list_6(k) = val Then
                trovato = True
                Exit For
            End If
        Next
        If Not trovato Then list_6.Add(val)
    End Sub

    Private Sub Add_lista_7(val As String)
        Dim trovato As Boolean = False
        For k As Integer = 0 To list_7.Count - 1
            If list_7(k) = val Then
                trovato = True
                Exit For
            End If
        Next
        If Not trovato Then list_7.Add(val)
    End Sub

    ''' <summary>
    ''' Enables Panel5 only for index 1 and re-enables Button1. It does not query, so a new time
    ''' window takes effect only when Button1 is pressed.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged

        If fg_load Then Exit Sub ' se sto caricando esco

        Select Case ComboBox1.SelectedIndex

            Case 1 ' "Intervallo"

                Panel5.Enabled = True

            Case Else

                Panel5.Enabled = False

        End Select

        Button1.Enabled = True

    End Sub

    ''' <summary>
    ''' Polls the shared fg_refresh_AuditTrail flag. When it is set, the handler clears it first and
    ''' reruns the query with the current filters and time window.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Interval = 1000

        If fg_refresh_AuditTrail Then
            Me.Cursor = Cursors.WaitCursor
            fg_refresh_AuditTrail = False
            Query_Con_Filtro()
            Me.Cursor = Cursors.Default
        End If

    End Sub

    ''' <summary>
    ''' Copies the list view as tab-separated text: a header row, then one line per item, with a tab
    ''' after every cell including the last. Every row must have a subitem for each column, and rows
    ''' built by Query_Con_Filtro have eight. After the copy it opens the report dialog through
    ''' Stampa.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ReinizializzaTimeoutScreenSaver()
        Clipboard.Clear()
        Dim objSB As StringBuilder = New StringBuilder
        For x As Integer = 0 To ListViewAuditTrail.Columns.Count - 1
            objSB.Append(ListViewAuditTrail.Columns(x).Text)
            objSB.Append(vbTab)
        Next x
        objSB.Append(vbCrLf)

        For i As Integer = 0 To ListViewAuditTrail.Items.Count - 1
            For x As Integer = 0 To ListViewAuditTrail.Columns.Count - 1
                objSB.Append(ListViewAuditTrail.Items.Item(i).SubItems.Item(x).Text)
                objSB.Append(vbTab)
            Next x
            objSB.Append(vbCrLf)
        Next i
        Clipboard.SetText(objSB.ToString)

        Stampa()

    End Sub

    ''' <summary>
    ''' Errors from the report dialog are shown in a message box instead of propagating.
    ''' </summary>
    Private Sub Stampa()
        Try
            FormReport_AuditTrail.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub FormAuditTrail_MouseClick(sender As Object, e As MouseEventArgs) Handles MyBase.MouseClick, Panel1.MouseClick, ComboBox1.MouseClick, Button1.MouseClick, Label1.MouseClick, Label15.MouseClick, Button3.MouseClick, Label2.MouseClick, ListViewAuditTrail.MouseClick
        ReinizializzaTimeoutScreenSaver()
    End Sub

    Private Sub Dt_picker_A_1_ValueChanged(sender As Object, e As EventArgs) Handles dt_picker_A_0.ValueChanged, dt_picker_A_1.ValueChanged, dt_picker_DA_0.ValueChanged, dt_picker_DA_1.ValueChanged
        ReinizializzaTimeoutScreenSaver()
    End Sub

    ''' <summary>
    ''' Shows every column of the first selected item as the upper-case header, then the value, then
    ''' a blank line. It reads SelectedItems(0), so an item must be selected.
    ''' </summary>
    Private Sub ListViewAuditTrail_DoubleClick(sender As Object, e As EventArgs) Handles ListViewAuditTrail.DoubleClick
        ReinizializzaTimeoutScreenSaver()
        'appunti is a string
        Dim appunti As String = ""

        'loop through each column header collection Text Property
        For i As Integer = 0 To ListViewAuditTrail.Columns.Count - 1
            appunti &= ListViewAuditTrail.Columns(i).Text.ToUpper
            appunti &= vbCrLf
            appunti &= ListViewAuditTrail.SelectedItems(0).SubItems(i).Text
            appunti &= vbCrLf & vbCrLf
        Next

        MessageBox.Show(appunti)

    End Sub

End Class
