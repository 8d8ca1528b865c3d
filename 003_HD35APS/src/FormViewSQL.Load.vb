' Loads a window that browses logged measures in MySQL. LoadForm reuses or opens
' MySQL_View_Connection and calls Load_MySQL, which lists the access-point databases and then has
' PopulateBaseNodes and LoadCollections fill the two tree views. PopulateBaseNodes reads each
' database's infonet table, ensures the YAXIS_, statistics_ and INFONET tables exist for each
' logger, and asks ReadInfoMeas for each logger's 36 channel names. The session's current
' database, set by USE, is shared state: the unqualified infonet query depends on the USE just
' before it, and LoadCollections leaves the connection on COLLECTIONS. The remaining helpers turn
' the date pickers and the scale combos into yyMMddHHmmss strings, OLE Automation dates and time
' spans.
Imports System.Data.SqlClient

Imports System.IO.Ports
Imports System.Data.OleDb
Imports System.Data.Odbc
Imports MySql.Data.MySqlClient


Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
Imports ZedGraph


Partial Public Class FormViewSQL
    Inherits System.Windows.Forms.Form

#Region "FORM"

    ''' <summary>
    ''' Only forwards to LoadForm, which is public, so the same loading path can also run after the
    ''' window is shown.
    ''' </summary>
    Private Sub FormViewSQL_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        LoadForm()
    End Sub

    ''' <summary>
    ''' Turns the scroll combo's choice into a span: index 0 takes the scale combo's index instead,
    ''' and any other index is shifted down by one into the same 20-step table; e.g. scroll index 4
    ''' → j = 3 → 1 hour, and scroll index 0 with scale index 17 → 30 days.
    ''' </summary>
    Private Function CalcTimeScroll() As TimeSpan

        Dim j As Integer = ComboBox_Scroll.SelectedIndex

        If (j = 0) Then
            ' With scroll index 0 the result equals CalcTimeScale's.
            j = ComboBox_Scale.SelectedIndex
        Else
            j -= 1
        End If

        ' Stays zero for any j outside 0–19, e.g. −2 when the scroll combo has no selection.
        Dim ts As TimeSpan = New TimeSpan(0)

        ' The steps are 5, 10 and 30 minutes, then 1, 2, 4, 6, 9 and 12 hours, then 1–7 days, then
        ' 14, 30, 60 and 365 days; they match CalcTimeScale's case for case.
        Select Case j
            Case 0
                ts = New TimeSpan(0, 0, 5, 0)
            Case 1
                ts = New TimeSpan(0, 0, 10, 0)
            Case 2
                ts = New TimeSpan(0, 0, 30, 0)
            Case 3
                ts = New TimeSpan(0, 1, 0, 0)
            Case 4
                ts = New TimeSpan(0, 2, 0, 0)
            Case 5
                ts = New TimeSpan(0, 4, 0, 0)
            Case 6
                ts = New TimeSpan(0, 6, 0, 0)
            Case 7
                ts = New TimeSpan(0, 9, 0, 0)
            Case 8
                ts = New TimeSpan(0, 12, 0, 0)
            Case 9
                ts = New TimeSpan(1, 0, 0, 0)
            Case 10
                ts = New TimeSpan(2, 0, 0, 0)
            Case 11
                ts = New TimeSpan(3, 0, 0, 0)
            Case 12
                ts = New TimeSpan(4, 0, 0, 0)
            Case 13
                ts = New TimeSpan(5, 0, 0, 0)
            Case 14
                ts = New TimeSpan(6, 0, 0, 0)
            Case 15
                ts = New TimeSpan(7, 0, 0, 0)
            Case 16
                ts = New TimeSpan(14, 0, 0, 0)
            Case 17
                ts = New TimeSpan(30, 0, 0, 0)
            Case 18
                ts = New TimeSpan(60, 0, 0, 0)
            Case 19
                ts = New TimeSpan(365, 0, 0, 0)

        End Select

        Return ts

    End Function


    ''' <summary>
    ''' Uses the scale combo's index directly on the same table; index 9 gives 1 day, and no
    ''' selection (−1) or an index above 19 gives a zero span.
    ''' </summary>
    Private Function CalcTimeScale() As TimeSpan

        Dim j As Integer = ComboBox_Scale.SelectedIndex

        Dim ts As TimeSpan = New TimeSpan(0)

        Select Case j
            Case 0
                ts = New TimeSpan(0, 0, 5, 0)
            Case 1
                ts = New TimeSpan(0, 0, 10, 0)
            Case 2
                ts = New TimeSpan(0, 0, 30, 0)
            Case 3
                ts = New TimeSpan(0, 1, 0, 0)
            Case 4
                ts = New TimeSpan(0, 2, 0, 0)
            Case 5
                ts = New TimeSpan(0, 4, 0, 0)
            Case 6
                ts = New TimeSpan(0, 6, 0, 0)
            Case 7
                ts = New TimeSpan(0, 9, 0, 0)
            Case 8
                ts = New TimeSpan(0, 12, 0, 0)
            Case 9
                ts = New TimeSpan(1, 0, 0, 0)
            Case 10
                ts = New TimeSpan(2, 0, 0, 0)
            Case 11
                ts = New TimeSpan(3, 0, 0, 0)
            Case 12
                ts = New TimeSpan(4, 0, 0, 0)
            Case 13
                ts = New TimeSpan(5, 0, 0, 0)
            Case 14
                ts = New TimeSpan(6, 0, 0, 0)
            Case 15
                ts = New TimeSpan(7, 0, 0, 0)
            Case 16
                ts = New TimeSpan(14, 0, 0, 0)
            Case 17
                ts = New TimeSpan(30, 0, 0, 0)
            Case 18
                ts = New TimeSpan(60, 0, 0, 0)
            Case 19
                ts = New TimeSpan(365, 0, 0, 0)

        End Select

        Return ts

    End Function

#End Region

#Region "TREEVIEW"
    ''' <summary>
    ''' Parses a 12-character yyMMddHHmmss stamp, the form SetDateFromTo builds, into an OLE
    ''' Automation date (days since 30 Dec 1899, with the time as a fraction); e.g. "240315083000" →
    ''' 15 Mar 2024 08:30:00 → 45366.354166…
    ''' </summary>
    Private Function Converti_Data_Ora(dataOra As String) As Double

        Dim value As Double = 0.0!
        Try

            'attenzione : il datetime db == "yy,MM,dd,hh,mm,ss"

            Dim s As String = dataOra.Trim
            ' The two-digit year is read as 20yy, so only years 2000–2099 survive the round trip
            ' through SetDateFromTo.
            Dim data As String = "20" + String.Format("{0:00}", CInt(s.Substring(0, 2)))
            Dim mese As String = String.Format("{0:00}", CInt(s.Substring(2, 2)))
            Dim gg As String = String.Format("{0:00}", CInt(s.Substring(4, 2)))
            Dim ore As String = String.Format("{0:00}", CInt(s.Substring(6, 2)))
            Dim minuti As String = String.Format("{0:00}", CInt(s.Substring(8, 2)))
            Dim sec As String = String.Format("{0:00}", CInt(s.Substring(10, 2)))
            ' An impossible part such as month 13, hour 24 or 30 February makes the constructor
            ' throw; like a short or non-numeric string, it ends in 0.0.
            Dim datatime As DateTime = New DateTime(CInt(data), CInt(mese), CInt(gg), CInt(ore), CInt(minuti), CInt(sec))
            value = datatime.ToOADate
        Catch ex As Exception
            value = 0.0
        End Try

        Return value

    End Function

    ''' <summary>
    ''' Rewrites a yyMMddHHmmss stamp as "20yy/MM/dd HH:mm:ss" by slicing fixed positions; e.g.
    ''' "240315083000" → "2024/03/15 08:30:00". There is no handler, so a string shorter than 12
    ''' characters throws ArgumentOutOfRangeException to the caller.
    ''' </summary>
    Private Function Format_datetime(d As String) As String

        d = "20" + d.Substring(0, 2) + "/" + d.Substring(2, 2) + "/" + d.Substring(4, 2) + " " + d.Substring(6, 2) + ":" + d.Substring(8, 2) + ":" + d.Substring(10, 2)

        Return d
    End Function

    ''' <summary>
    ''' For each bound, joins the date of one picker with the time of another (pickers 1 and 2 for
    ''' the start, 3 and 4 for the end). It keeps each bound as a yyMMddHHmmss string and as its OLE
    ''' Automation value, then refills ComboBox1 with as many choices as the span allows.
    ''' </summary>
    Private Sub SetDateFromTo()

        Dim d_form As DateTime = DateTimePicker1.Value
        Dim t_form As DateTime = DateTimePicker2.Value
        Dim d_to As DateTime = DateTimePicker3.Value
        Dim t_to As DateTime = DateTimePicker4.Value


        ' The year 2024 is formatted as "2024" and cut to "24"; with 15 Mar and 08:30:00 the
        ' result is "240315083000".
        From_DateMySQL = String.Format("{0:0000}", d_form.Year).Substring(2) + String.Format("{0:00}", d_form.Month) + String.Format("{0:00}", d_form.Day) + String.Format("{0:00}", t_form.Hour) + String.Format("{0:00}", t_form.Minute) + String.Format("{0:00}", t_form.Second)
        From_DateMySQL_double = Converti_Data_Ora(From_DateMySQL)


        To_DateMySQL = String.Format("{0:0000}", d_to.Year).Substring(2) + String.Format("{0:00}", d_to.Month) + String.Format("{0:00}", d_to.Day) + String.Format("{0:00}", t_to.Hour) + String.Format("{0:00}", t_to.Minute) + String.Format("{0:00}", t_to.Second)
        To_DateMySQL_double = Converti_Data_Ora(To_DateMySQL)


        Dim sec_hour As Double = 60 * 60
        Dim sec_day As Double = 60 * 60 * 24
        Dim sec_week As Double = 60 * 60 * 24 * 7
        Dim sec_month As Double = 60 * 60 * 24 * 30

        ' Rebuilt from the picker parts, so the span ignores the time part of the date pickers and
        ' the date part of the time pickers.
        Dim date_from As DateTime = New DateTime(d_form.Year, d_form.Month, d_form.Day, t_form.Hour, t_form.Minute, t_form.Second)
        Dim date_to As DateTime = New DateTime(d_to.Year, d_to.Month, d_to.Day, t_to.Hour, t_to.Minute, t_to.Second)

        ' This is negative when the end comes before the start; that case falls into the
        ' under-an-hour branch.
        Dim duration As TimeSpan = date_to - date_from

        ComboBox1.Items.Clear()
        Button7.Enabled = True

        'Ha senso effettuare questo blocco di confronti in quanto in nessuna istruzione è stato dato un valore euale alla duration stessa
        'quindi staranno in ordine descrescente i valori di seguito del while. resulting_seconds
        If duration.TotalSeconds >= sec_month Then

            ' Each longer span adds one more choice, in the order 3577, 3328, 3329, 3330 and 3331;
            ' a span of 30 days or more gets all five.
            ComboBox1.Items.Add(Dizionario.StringaTesto(3577))
            ComboBox1.Items.Add(Dizionario.StringaTesto(3328))
            ComboBox1.Items.Add(Dizionario.StringaTesto(3329))
            ComboBox1.Items.Add(Dizionario.StringaTesto(3330))
            ComboBox1.Items.Add(Dizionario.StringaTesto(3331))

            ' Setting Text shows the 3328 entry, not the first item, for every span of an hour or
            ' more.
            ComboBox1.Text = Dizionario.StringaTesto(3328)


        ElseIf duration.TotalSeconds < sec_month And duration.TotalSeconds >= sec_week Then

            ComboBox1.Items.Add(Dizionario.StringaTesto(3577))
            ComboBox1.Items.Add(Dizionario.StringaTesto(3328))
            ComboBox1.Items.Add(Dizionario.StringaTesto(3329))
            ComboBox1.Items.Add(Dizionario.StringaTesto(3330))

            ComboBox1.Text = Dizionario.StringaTesto(3328)

        ElseIf duration.TotalSeconds < sec_week And duration.TotalSeconds >= sec_day Then

            ' E.g. 1 Jan 00:00 to 3 Jan 12:00 is 216,000 s, which lies between a day (86,400 s)
            ' and a week (604,800 s), so three choices are offered.
            ComboBox1.Items.Add(Dizionario.StringaTesto(3577))
            ComboBox1.Items.Add(Dizionario.StringaTesto(3328))
            ComboBox1.Items.Add(Dizionario.StringaTesto(3329))

            ComboBox1.Text = Dizionario.StringaTesto(3328)

        ElseIf duration.TotalSeconds < sec_day And duration.TotalSeconds >= sec_hour Then

            ComboBox1.Items.Add(Dizionario.StringaTesto(3577))
            ComboBox1.Items.Add(Dizionario.StringaTesto(3328))

            ComboBox1.Text = Dizionario.StringaTesto(3328)

        ElseIf duration.TotalSeconds < sec_hour Then


            ' Under an hour, or negative, only the 3577 choice exists, and it is shown.
            ComboBox1.Items.Add(Dizionario.StringaTesto(3577))

            ComboBox1.Text = Dizionario.StringaTesto(3577)

        Else


        End If
    End Sub


    ''' <summary>
    ''' Keeps the server's databases whose lower-cased names start with "ap_". On a local server it
    ''' takes all of them; on a remote one it takes only those named in listAP_enable, compared
    ''' case-insensitively, so a name listed twice is added twice. When any are kept, it rebuilds
    ''' treeViewMySQL under one root node and reloads the collections tree.
    ''' </summary>
    Private Sub Load_MySQL()

        ' Fresh lists are made before the query, so no entries from a previous load survive a
        ' failure.
        listDB = New List(Of String)
        listTABLES = New List(Of String)
        Try

            Dim query As MySqlCommand = New MySqlCommand("SHOW DATABASES;", MySQL_View_Connection)
            ' The connector allows one open reader per connection, so this reader is closed before
            ' any other command runs.
            Dim dataReader As MySqlDataReader = query.ExecuteReader()


            ' LOAD listDB
            While (dataReader.Read())

                Dim db_name As String = dataReader(0).ToString.ToLowerInvariant()

                If db_name.StartsWith("ap_") Then

                    If (Variabili.Server_MySQL_Text.ToLowerInvariant = "127.0.0.1") Or (Variabili.Server_MySQL_Text.ToLowerInvariant = "localhost") Then
                        listDB.Add(db_name)
                    Else

                        For jj = 0 To listAP_enable.Count - 1
                            'Mi interessano solo gli AP con flag enable
                            If db_name = listAP_enable(jj).ToLowerInvariant Then
                                listDB.Add(db_name)
                            End If
                        Next

                    End If
                End If

            End While
            dataReader.Close()

            ' A failing query jumps to the handler before this Clear, so the tree then keeps its
            ' previous nodes.
            treeViewMySQL.Nodes.Clear()
            If listDB.Count > 0 Then
                ' Paired with the EndUpdate at the end of PopulateBaseNodes, which runs even when
                ' that method's handler catches an error.
                treeViewMySQL.BeginUpdate()

                Dim MyNode As TreeNode
                Dim tn_ptr As TreeNode()
                Dim s As String
                s = Dizionario.StringaTesto(2604)
                ' After the Clear the root is never found, so it is added here; every database
                ' node hangs from Nodes(0).
                tn_ptr = treeViewMySQL.Nodes.Find(s, False)
                If tn_ptr.GetLength(0) = 0 Then MyNode = treeViewMySQL.Nodes.Add(s, s, Variabili.ImgQuery, Variabili.ImgSelQuery)

                PopulateBaseNodes()
                ' Runs after PopulateBaseNodes; its USE COLLECTIONS leaves the shared connection
                ' on that database.
                LoadCollections()
            End If


        Catch ex As Exception

            ' Any exception, including one escaping LoadCollections, ends with empty lists, while
            ' tree nodes already added stay.
            listDB = New List(Of String)
            listTABLES = New List(Of String)

        End Try


    End Sub

    ''' <summary>
    ''' Trims the name and wraps it in MySQL backticks, doubling any backtick inside; e.g. "ap_x`y "
    ''' → "`ap_x``y`". The trim drops the space that logger entries carry before "[".
    ''' </summary>
    Private Function QuoteIdentifier(name As String) As String
        Return "`" & name.Trim().Replace("`", "``") & "`"
    End Function

    ''' <summary>
    ''' Builds treeViewListMySQL from the COLLECTIONS database, creating it when missing. Each table
    ''' there except "export" becomes a root node, and each row's first four columns (access point,
    ''' logger, measure key, measure text) add one path below it. Nodes are looked up by key before
    ''' adding, so repeated rows share nodes.
    ''' </summary>
    Private Sub LoadCollections()

        ' Skipped while the connection flag is down, leaving the tree and the colour grid as they
        ' were.
        If Variabili.fg_MySQL_Connect = False Then Return

        Try
            Dim dbName As String = "COLLECTIONS"
            Dim query As MySqlCommand = New MySqlCommand("CREATE DATABASE IF NOT EXISTS COLLECTIONS;", MySQL_View_Connection)
            query.ExecuteNonQuery()
            query = New MySqlCommand("USE COLLECTIONS;", MySQL_View_Connection)
            query.ExecuteNonQuery()
        Catch ex As Exception

            ' A failed CREATE or USE abandons the collections load without touching the tree.
            Return
        End Try

        '------------------------------------------------------------------------------------------

        Dim dt0 As New DataTable

        Dim sqlSelect As String
        Dim da As MySqlDataAdapter
        Dim cb As MySqlCommandBuilder

        sqlSelect = "SHOW TABLES;"
        da = New MySqlDataAdapter(sqlSelect, MySQL_View_Connection)
        cb = New MySqlCommandBuilder(da)

        ' Variabili.da and cb are shared state; after the loop they hold the adapter of the last
        ' collection read.
        Variabili.da = New MySqlDataAdapter(sqlSelect, MySQL_View_Connection)
        Variabili.cb = New MySqlCommandBuilder(Variabili.da)

        da.Fill(dt0)
        treeViewListMySQL.Nodes.Clear()
        ' The colour grid is emptied along with the tree, even when no collection exists.
        dataGridView_SelectColor.Rows.Clear()

        If dt0.Rows.Count > 0 Then

            Dim MyNode As TreeNode

            'popolo la strututra testo
            For i = 0 To dt0.Rows.Count - 1

                ' Only a name that is exactly "export" after trimming is skipped.
                If dt0.Rows(i)(0).ToString.Trim = "export" Then Continue For

                sqlSelect = "SELECT * FROM COLLECTIONS." + QuoteIdentifier(dt0.Rows(i)(0).ToString)
                ' _name_collection is a class field, so afterwards it holds the last collection
                ' name listed.
                _name_collection = dt0.Rows(i)(0).ToString

                da = New MySqlDataAdapter(sqlSelect, MySQL_View_Connection)
                cb = New MySqlCommandBuilder(da)

                Variabili.da = New MySqlDataAdapter(sqlSelect, MySQL_View_Connection)
                Variabili.cb = New MySqlCommandBuilder(Variabili.da)

                Dim dt1 As New DataTable

                da.Fill(dt1)

                If dt1.Rows.Count > 0 Then

                    For j = 0 To dt1.Rows.Count - 1
                        ' CStr on a NULL cell throws; with no handler here, the exception escapes
                        ' to Load_MySQL's, which empties listDB and listTABLES and stops the
                        ' remaining collections.
                        Dim ap As String = CStr(dt1.Rows(j)(0))
                        Dim ed As String = CStr(dt1.Rows(j)(1))
                        Dim meas As String = CStr(dt1.Rows(j)(2))
                        Dim meas_text As String = CStr(dt1.Rows(j)(3))

                        Dim tn_ptr As TreeNode()

                        ' Find with False searches only the direct children by key, so each level
                        ' is checked under its own parent.
                        tn_ptr = treeViewListMySQL.Nodes.Find(_name_collection, False)
                        If tn_ptr.GetLength(0) = 0 Then MyNode = treeViewListMySQL.Nodes.Add(_name_collection, _name_collection, ImmaginiTreeView.TABELLA, ImmaginiTreeView.TABELLA_SEL)

                        tn_ptr = treeViewListMySQL.Nodes(_name_collection).Nodes.Find(CStr(ap), False)
                        If tn_ptr.GetLength(0) = 0 Then MyNode = treeViewListMySQL.Nodes(_name_collection).Nodes.Add(ap, ap, ImmaginiTreeView.DISPOSITIVO_OFF, ImmaginiTreeView.DISPOSITIVO_ON)

                        tn_ptr = treeViewListMySQL.Nodes(_name_collection).Nodes(ap).Nodes.Find(ed, False)
                        If tn_ptr.GetLength(0) = 0 Then MyNode = treeViewListMySQL.Nodes(_name_collection).Nodes(ap).Nodes.Add(ed, ed, ImmaginiTreeView.DATALOGGER_OFF, ImmaginiTreeView.DATALOGGER_ON)

                        tn_ptr = treeViewListMySQL.Nodes(_name_collection).Nodes(ap).Nodes(ed).Nodes.Find(CStr(meas), False)
                        ' The node's key is the measure key and meas_text only its label; a later
                        ' row with the same key keeps the first label.
                        If tn_ptr.GetLength(0) = 0 Then MyNode = treeViewListMySQL.Nodes(_name_collection).Nodes(ap).Nodes(ed).Nodes.Add(meas, CStr(meas_text), ImmaginiTreeView.VARIABILE_ON, ImmaginiTreeView.VARIABILE_of)

                    Next

                End If


            Next


        Else
            treeViewListMySQL.Nodes.Clear()
        End If

        ''------------------------------------------------------------------------------------------

    End Sub

    ''' <summary>
    ''' For each database in listDB, adds a node under the root, switches the connection to that
    ''' database and reads its infonet table. Each row of type "ed" whose MacAddress is not "0"
    ''' becomes a logger entry "&lt;InstrType&gt;_&lt;MacAddress&gt; [ &lt;UserCode&gt; ]". Each
    ''' logger gets its tables ensured and a node whose children are names from ReadInfoMeas, or the
    ''' default list when that returns nothing. Failures of single statements are ignored, while any
    ''' other error ends the whole loop.
    ''' </summary>
    Private Sub PopulateBaseNodes()
        Try

            If listDB.Count > 0 Then

                Dim MyNode As TreeNode
                Dim MyParentNode As TreeNode
                Dim tn_ptr As TreeNode()
                Dim s As String = ""

                For i = 0 To listDB.Count - 1

                    ' listTABLES is reused for each database, so afterwards it holds only the last
                    ' database's loggers.
                    listTABLES.Clear()

                    s = listDB(i)
                    tn_ptr = treeViewMySQL.Nodes(0).Nodes.Find(s, False)
                    If tn_ptr.GetLength(0) = 0 Then MyParentNode = treeViewMySQL.Nodes(0).Nodes.Add(s, listDB(i), ImgCerca, ImgSelCerca)


                    Try

                        ' The infonet query below has no database prefix and relies on this USE.
                        Dim query As MySqlCommand = New MySqlCommand("USE " & QuoteIdentifier(listDB(i)), MySQL_View_Connection)
                        query.ExecuteNonQuery()

                    Catch ex As Exception

                    End Try


                    ' LOAD listTABLES
                    Dim dt1 As DataSet = New DataSet()
                    Dim da1 As MySqlDataAdapter = New MySqlDataAdapter("select * from infonet;", MySQL_View_Connection)

                    Try

                        Dim cb1 As New MySqlCommandBuilder(da1)
                        da1.Fill(dt1)

                        If dt1.Tables(0).Rows.Count > 0 Then
                            For j = 0 To dt1.Tables(0).Rows.Count - 1
                                ' The type test is case-insensitive, but the entry keeps
                                ' InstrType's own case, e.g. "ED_001122 [ Pump ]"; later tests
                                ' lower-case it.
                                If dt1.Tables(0).Rows(j)("InstrType").ToString.ToLowerInvariant = "ed" Then
                                    If dt1.Tables(0).Rows(j)("MacAddress").ToString <> "0" Then
                                        listTABLES.Add(dt1.Tables(0).Rows(j)("InstrType").ToString & "_" & dt1.Tables(0).Rows(j)("MacAddress").ToString & " [ " & dt1.Tables(0).Rows(j)("UserCode").ToString & " ]")
                                    End If
                                End If
                            Next
                        End If

                    Catch ex As Exception

                    End Try


                    'add pathTable
                    If listTABLES.Count > 0 Then

                        For j = 0 To listTABLES.Count - 1


                            '------------------- CASO PARTICOLARE ED -----------------------------

                            If listTABLES(j).ToLowerInvariant.StartsWith("ed_") Then

                                '------------------------------------------------------------

                                'creare una tabella yaxis per salvare i canali associati a YAXIS.
                                'estensione Yaxis -->  min, max e colore.

                                Dim create As String = ""
                                ' E.g. "ED_001122 [ Pump ]" splits into "ED_001122 ", which
                                ' becomes "001122 " after lower-casing and removing "ed_";
                                ' QuoteIdentifier trims it, giving YAXIS_001122 and
                                ' statistics_001122.
                                Dim temp As String() = listTABLES(j).Split("[")
                                Dim table As String = temp(0).ToLowerInvariant.Replace("ed_", "")

                                Try
                                    ' IF NOT EXISTS makes these statements repeatable on every
                                    ' load; if one fails, the next is still tried.
                                    create = "CREATE TABLE IF NOT EXISTS " & QuoteIdentifier(listDB(i)) & "." & QuoteIdentifier("YAXIS_" & table) & " (" + vbCrLf
                                    create += "AP_NAME VARCHAR(50)," + vbCrLf
                                    create += "ED_NAME VARCHAR(50)," + vbCrLf
                                    create += "MEAS_NAME VARCHAR(50)," + vbCrLf
                                    create += "MEAS_TEXT VARCHAR(50)," + vbCrLf
                                    create += "AUTOSCALE_Y BIT," + vbCrLf
                                    create += "MIN_Y INT," + vbCrLf
                                    create += "MAX_Y INT," + vbCrLf
                                    create += "COLOR INT," + vbCrLf
                                    create += "PRIMARY KEY (MEAS_NAME)) " + vbCrLf
                                    create += "ENGINE = InnoDB;"

                                    Dim query As MySqlCommand = New MySqlCommand(create, MySQL_View_Connection)
                                    query.ExecuteNonQuery()
                                Catch ex As Exception

                                End Try

                                'creare una tabella statistic
                                Try
                                    create = "CREATE TABLE IF NOT EXISTS " & QuoteIdentifier(listDB(i)) & "." & QuoteIdentifier("statistics_" & table) & " (" + vbCrLf
                                    create += "AP_NAME VARCHAR(50)," + vbCrLf
                                    create += "ED_NAME VARCHAR(50)," + vbCrLf
                                    create += "MEAS_NAME VARCHAR(50)," + vbCrLf
                                    create += "MEAS_TEXT VARCHAR(50)," + vbCrLf
                                    create += "enable_mkt BIT," + vbCrLf
                                    create += "act_energy_mkt VARCHAR(50)," + vbCrLf
                                    create += "PRIMARY KEY (MEAS_NAME)) " + vbCrLf
                                    create += "ENGINE = InnoDB;"

                                    Dim query As MySqlCommand = New MySqlCommand(create, MySQL_View_Connection)
                                    query.ExecuteNonQuery()
                                Catch ex As Exception

                                End Try

                                'creare tabella INFONET
                                Try
                                    ' INFONET belongs to the whole database but is issued once per
                                    ' logger here; after the first call it has no effect.
                                    create = "CREATE TABLE IF NOT EXISTS " & QuoteIdentifier(listDB(i)) & ".INFONET (" + vbCrLf
                                    create += "MacAddress VARCHAR(10)," + vbCrLf
                                    create += "InstrSN VARCHAR(8)," + vbCrLf
                                    create += "AddrID VARCHAR(3)," + vbCrLf
                                    create += "InstrType VARCHAR(4)," + vbCrLf
                                    create += "InstrModel VARCHAR(50)," + vbCrLf
                                    create += "GroupName VARCHAR(20)," + vbCrLf
                                    create += "UserCode VARCHAR(20)," + vbCrLf
                                    create += "InstrFirmVer VARCHAR(50)," + vbCrLf
                                    create += "InstrFirmDate VARCHAR(50)," + vbCrLf
                                    create += "RecStruct VARCHAR(50)," + vbCrLf
                                    ' p runs from 0 to 35, giving Type_1 to Type_36, the range
                                    ' ReadInfoMeas reads; their default 255 makes ReadInfoMeas use
                                    ' the type's default name.
                                    For p As Integer = 0 To 35
                                        create += String.Format("Type_{0} INT(11) NULL DEFAULT '255',", p + 1) + vbCrLf
                                    Next
                                    create += "PRIMARY KEY (MacAddress)) " + vbCrLf
                                    create += "ENGINE = InnoDB;"

                                    Dim query As MySqlCommand = New MySqlCommand(create, MySQL_View_Connection)
                                    query.ExecuteNonQuery()
                                Catch ex As Exception

                                End Try

                            End If
                            '------------------------------------------------------------------------------

                            s = listTABLES(j)
                            ' The node key is the full entry text including the user code, so the
                            ' same MacAddress with a different UserCode gives a new node.
                            tn_ptr = treeViewMySQL.Nodes(0).Nodes(listDB(i)).Nodes.Find(s, False)
                            If tn_ptr.GetLength(0) = 0 Then MyNode = treeViewMySQL.Nodes(0).Nodes(listDB(i)).Nodes.Add(s, listTABLES(j), ImmaginiTreeView.DATALOGGER_OFF, ImmaginiTreeView.DATALOGGER_ON)

                            'add measurse per ciascuna tabella che è un ED
                            Dim listMeasureMySQL As New List(Of String)
                            ' ReadInfoMeas returns either 36 names or an empty list.
                            listMeasureMySQL = ReadInfoMeas(listDB(i), listTABLES(j))
                            If listMeasureMySQL.Count > 0 Then

                                For ii = 0 To listMeasureMySQL.Count - 1
                                    ' An entry equal to dictionary text 2444 gets no node, but the
                                    ' index still advances, so later keys stay aligned with their
                                    ' channels.
                                    If listMeasureMySQL(ii) = Dizionario.StringaTesto(2444) Then
                                    Else
                                        ' The logger is reached by its key s. The key comes from
                                        ' Variabili.stringaMisureMySQL at the same index, so that
                                        ' list needs as many entries as were returned.
                                        MyNode = treeViewMySQL.Nodes(0).Nodes(listDB(i)).Nodes(s).Nodes.Add(Variabili.stringaMisureMySQL(ii), listMeasureMySQL(ii), ImmaginiTreeView.VARIABILE_on, ImmaginiTreeView.VARIABILE_of)

                                    End If

                                Next

                            Else
                                'load default
                                For ii = 0 To Variabili.stringaMisureMySQL.Count - 1
                                    ' Fallback when ReadInfoMeas returned nothing: each default
                                    ' name serves as both key and label.
                                    MyNode = treeViewMySQL.Nodes(0).Nodes(listDB(i)).Nodes(s).Nodes.Add(Variabili.stringaMisureMySQL(ii), Variabili.stringaMisureMySQL(ii), ImmaginiTreeView.VARIABILE_on, ImmaginiTreeView.VARIABILE_of)
                                Next
                            End If


                        Next

                    End If

                Next
            End If

        Catch ex As Exception

        End Try

        ' Also reached after an exception, closing the BeginUpdate made in Load_MySQL.
        treeViewMySQL.EndUpdate()
        treeViewMySQL.Refresh()

    End Sub


    ''' <summary>
    ''' Returns the MEAS_TEXT of the yaxis row for channel k, or "" when no row matches. A MEAS_NAME
    ''' such as "MEAS_12" is lower-cased, stripped of "meas_" and read as a number, so it matches k
    ''' = 12. Names without an upper-case "MEAS_" are skipped, and a non-numeric remainder makes
    ''' CDbl throw to the caller.
    ''' </summary>
    Private Function Dammi_yaxis_meas_text(k As Integer, dt0 As DataTable) As String
        Dim test As String = ""

        For j = 0 To dt0.Rows.Count - 1 'by ED
            Dim ret As String = ""
            Dim meas1 As String = ""
            Dim meas_text1 As String = dt0.Rows(j)("MEAS_NAME").ToString
            If meas_text1 <> "" Then
                If meas_text1.Contains("MEAS_") Then
                    meas1 = meas_text1.ToLowerInvariant.Replace("meas_", "")
                    'gestione preconfigurati
                    If CDbl(meas1) = k Then
                        meas_text1 = dt0.Rows(j)("MEAS_TEXT").ToString
                        Return meas_text1
                    End If
                End If
            End If
        Next
        Return ""
    End Function


    ''' <summary>
    ''' Returns one logger's 36 channel names, given its database and its entry text. The MacAddress
    ''' comes from the entry, the yaxis_ table supplies user labels, and the logger's infonet row
    ''' supplies type codes for the rest. The result is empty when no infonet row matches or any
    ''' step throws, e.g. a missing table, a non-numeric MEAS_NAME or a NULL TYPE_k.
    ''' </summary>
    Private Function ReadInfoMeas(e_parent As String, e_node As String) As List(Of String)

        Dim td As New DataTable
        Dim listT As New List(Of String)
        Try

            Dim e As String = e_parent 'database name
            Dim n As String = e_node

            Dim o() As String = e_node.ToLowerInvariant.Split("[")
            Dim table_yaxis As String = o(0).Replace("ed_", "")
            Dim table_n As String = o(0).Trim

            Dim table As String = table_n
            Try
                table_yaxis = table
                ' table is already trimmed, so table_yaxis becomes the bare lower-case MacAddress,
                ' e.g. "001122".
                table_yaxis = table_yaxis.ToLowerInvariant.Replace("ed_", "")
            Catch ex As Exception
                table = table_n
            End Try


            Dim dt0 As New DataTable
            Dim da0 As MySqlDataAdapter

            Dim create As String = ""
            da0 = New MySqlDataAdapter("SELECT * FROM " & QuoteIdentifier(e) & "." & QuoteIdentifier("yaxis_" & table_yaxis) & ";", MySQL_View_Connection)
            Variabili.cb = New MySqlCommandBuilder(da0)
            da0.Fill(dt0)


            'INFONET
            'configura i canali sia in YAXIS che in INFONET
            'Aggiung al TreeView gli Y-AXIS di Default Grafici


            Dim meas_text As String = ""

            Dim da As MySqlDataAdapter = New MySqlDataAdapter("SELECT * FROM " & QuoteIdentifier(e) & ".infonet;", MySQL_View_Connection)
            Variabili.cb = New MySqlCommandBuilder(da)

            da.Fill(td)

            If td.Rows.Count > 0 Then

                For i = 0 To td.Rows.Count - 1

                    ' Only the first row whose lower-cased MacAddress matches is used, because the
                    ' loop returns there.
                    If td.Rows(i)("MacAddress").ToString.ToLowerInvariant = table_yaxis Then

                        For k = 1 To 36

                            meas_text = Dammi_yaxis_meas_text(k, dt0)
                            'gestione preconfigurati
                            If meas_text = "" Or (CInt(td.Rows(i)("TYPE_" & k.ToString)) = 255) Then
                                listT.Add(Variabili.StringaMisura(CInt(td.Rows(i)("TYPE_" & k.ToString).ToString)))
                            Else
                                listT.Add(meas_text)

                            End If
                        Next

                        Return listT

                    End If
                Next


            End If

        Catch ex As Exception
            listT = New List(Of String)
        End Try
        ' Reached when no row matched or after an error, so the caller gets an empty list and
        ' falls back to the default names.
        listT = New List(Of String)
        Return listT

    End Function


    Private Sub VisibleDataGridView()
    End Sub


#End Region

#Region "DATAGRIDVIEW"
    Private Sub SetColori_dataGridView1Rows()
    End Sub

    ''' <summary>
    ''' An exact, case-sensitive linear search; an empty list gives False.
    ''' </summary>
    Private Function Cerca(val As String, Lista As List(Of String)) As Boolean
        If Lista.Count > 0 Then
            For i = 0 To Lista.Count - 1
                If val = Lista(i) Then Return True
            Next
        Else
            Return False
        End If
        Return False
    End Function
#End Region

    ''' <summary>
    ''' Images of a database node in treeViewMySQL: each database is an access point's.
    ''' </summary>
    Private ImgCerca As Integer = ImmaginiTreeView.DISPOSITIVO_OFF
    Private ImgSelCerca As Integer = ImmaginiTreeView.DISPOSITIVO_ON

    ''' <summary>
    ''' Readies the window: chart colours, its own connection to the MySQL server of the program's
    ''' session (opened again when closed) and the tree of the access points' databases.
    ''' </summary>
    Public Sub LoadForm()
        ' fg_load stays False for the whole load and becomes True only after Load_MySQL returns.
        fg_load = False
        ReinizializzaTimeoutScreenSaver()
        Setup_ColoriGrafico()
        ' Load_MySQL loops over listAP_enable for a remote server, so the list must exist first.
        If listAP_enable Is Nothing Then listAP_enable = New List(Of String)
        ' The statistics of the measures chosen in the databases' tree; none before the first choice.
        If listStatistics_Query Is Nothing Then listStatistics_Measure = New List(Of String) : listStatistics_Query = New List(Of String)
        Try
            ' An open connection is reused as is; a missing or closed one is rebuilt from the
            ' server fields. AllowUserVariables lets SQL text use @variables, and
            ' ConvertZeroDateTime turns zero dates into DateTime.MinValue.
            If MySQL_View_Connection Is Nothing OrElse MySQL_View_Connection.State <> ConnectionState.Open Then
                ' A non-numeric port makes CUInt throw, and a refused login makes Open throw; both
                ' are ignored, so Load_MySQL fails on its first query and ends with empty lists.
                MySQL_View_Connection = New MySqlConnection((New MySql.Data.MySqlClient.MySqlConnectionStringBuilder With {.Server = Server_MySQL_Text, .Port = CUInt(Port_MySQL_Text), .UserID = UserId_MySQL_Text, .Password = Password_MySQL_Text, .AllowUserVariables = True, .ConvertZeroDateTime = True}).ConnectionString)
                MySQL_View_Connection.Open()
            End If
        Catch ex As Exception
        End Try
        Load_MySQL()
        fg_load = True
    End Sub
End Class
