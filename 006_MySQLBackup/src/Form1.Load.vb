Imports System.IO
Imports MySql.Data.MySqlClient

Partial Public Class Form1

    ''' <summary>
    ''' Sets what the rest of the form reads: the file extensions, the data folder (Documents\HD35AP-DATA\
    ''' as the main program uses it), the settings folder (the program's own), the MySQL program folder
    ''' saved in mysqldir.txt, the default server of a new session and the backup files already there.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        fg_load = True
        estensione_temporanea = ".tmp"
        estensione_finale = ".sql"
        listDB = New List(Of String)
        DirectoryIni = GetAppDir()
        DirectoryDati = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\HD35AP-DATA\"
        Directory.CreateDirectory(DirectoryDati)
        If File.Exists(DirectoryIni + "\mysqldir.txt") Then TextBox1B_4.Text = File.ReadAllText(DirectoryIni + "\mysqldir.txt").Trim()
        TextBox1B_5.Text = DirectoryDati
        Label2B_4.Text = DirectoryDati
        Label3B_1.Text = DirectoryDati
        Label3B_3.Text = DirectoryDati
        TextBox1B_1.Text = "127.0.0.1"
        TextBox1B_2.Text = "root"
        NumericUpDown1B_1.Value = 3306
        RadioButton1.Checked = True
        Seleziona(1)
        LoadFileBackup()
        fg_load = False
    End Sub

    ''' <summary>
    ''' Opens MySQL_Connection with the server, port, user and password of the 1B panel, then lists the
    ''' server's databases in ListView2B_1 and in listDB as "name;date of the last backup" (empty when
    ''' the database has no backup table yet), all but the server's own read-only schemas, where no
    ''' program may write the backup table.
    ''' </summary>
    Private Sub Bt_connect_Click(sender As Object, e As EventArgs) Handles bt_connect.Click
        ReinizializzaTimeoutScreenSaver()
        Server_MySQL_Text = TextBox1B_1.Text
        Try
            If MySQL_Connection IsNot Nothing Then MySQL_Connection.Close()
            MySQL_Connection = New MySqlConnection((New MySql.Data.MySqlClient.MySqlConnectionStringBuilder With {.Server = Server_MySQL_Text, .Port = CUInt(NumericUpDown1B_1.Value), .UserID = TextBox1B_2.Text, .Password = TextBox1B_3.Text, .AllowUserVariables = True, .ConvertZeroDateTime = True}).ConnectionString)
            MySQL_Connection.Open()
        Catch ex As Exception
            MySQL_status.Text = ""
            MessageBox.Show(ex.Message, "HD35AP-S", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try
        MySQL_status.Text = Server_MySQL_Text & ":" & NumericUpDown1B_1.Value.ToString
        ListView2B_1.Items.Clear()
        listDB = New List(Of String)
        data_set = New DataSet
        Dim adapter As New MySqlDataAdapter("SHOW DATABASES;", MySQL_Connection)
        adapter.Fill(data_set)
        For Each riga As DataRow In data_set.Tables(0).Rows
            Dim nome As String = riga(0).ToString()
            If nome = "information_schema" OrElse nome = "performance_schema" Then Continue For
            Dim ultimoBackup As String = ""
            Try
                Dim cmd As New MySqlCommand("SELECT MAX(DATE_TIME) FROM " & QuoteIdentifier(nome) & ".backup;", MySQL_Connection)
                Dim valore As Object = cmd.ExecuteScalar()
                If valore IsNot Nothing AndAlso Not IsDBNull(valore) Then ultimoBackup = Convert.ToDateTime(valore).ToString()
            Catch ex As MySqlException
            End Try
            ListView2B_1.Items.Add(nome).SubItems.Add(ultimoBackup)
            listDB.Add(nome & ";" & ultimoBackup)
        Next
        LoadFileBackup()
    End Sub

    ''' <summary>The tables of the database, in the order SHOW TABLES gives them.</summary>
    Private Function Show_Tables(_db_name As String) As List(Of String)
        Dim tabelle As New List(Of String)
        Dim dt As New DataTable
        Dim adapter As New MySqlDataAdapter("SHOW TABLES FROM " & QuoteIdentifier(_db_name) & ";", MySQL_Connection)
        adapter.Fill(dt)
        For Each riga As DataRow In dt.Rows
            tabelle.Add(riga(0).ToString())
        Next
        Return tabelle
    End Function

    ''' <summary>
    ''' Writes the row that LoadLastTimeStamp and New_name read back: the time of this backup and its
    ''' kind ("absolute" or "incremental") in the database's backup table, created as they create it.
    ''' A second backup in the same second replaces the row of the first.
    ''' </summary>
    Private Sub Save_TimeStamp_Backup(_ap_name As String, tipo As String)
        Dim cmd As New MySqlCommand("CREATE TABLE IF NOT EXISTS " & QuoteIdentifier(_ap_name) & ".backup (DATE_TIME DATETIME, backup_type VARCHAR(50), PRIMARY KEY (DATE_TIME)) ENGINE = MyISAM;", MySQL_Connection)
        cmd.ExecuteNonQuery()
        cmd = New MySqlCommand("REPLACE INTO " & QuoteIdentifier(_ap_name) & ".backup (DATE_TIME, backup_type) VALUES (@data, @tipo);", MySQL_Connection)
        cmd.Parameters.AddWithValue("@data", Now)
        cmd.Parameters.AddWithValue("@tipo", tipo)
        cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>Start of the date range (date of DateTimePicker2B_1, time of DateTimePicker2B_2) as a yyMMddHHmmss number.</summary>
    Private Function FromDate() As String
        Return (DateTimePicker2B_1.Value.Date + DateTimePicker2B_2.Value.TimeOfDay).ToString("yyMMddHHmmss")
    End Function

    ''' <summary>End of the date range (date of DateTimePicker2B_3, time of DateTimePicker2B_4) as a yyMMddHHmmss number.</summary>
    Private Function ToDate() As String
        Return (DateTimePicker2B_3.Value.Date + DateTimePicker2B_4.Value.TimeOfDay).ToString("yyMMddHHmmss")
    End Function

    ''' <summary>Highlights menu entry num (1 connection, 2 backup, 3 restore; 4 stays hidden) and shows only its panel, where Panel2B stands.</summary>
    Private Sub Seleziona(ByVal num As Integer)
        ReinizializzaTimeoutScreenSaver()
        Dim pannelliA() As Panel = {Panel1A, Panel2A, Panel3A, Panel4A}
        Dim etichetteA() As Label = {Label1A, Label2A, Label3A, Label4A}
        Dim pannelliB() As Panel = {Panel1B, Panel2B, Panel3B, Panel4B}
        For i = 0 To 3
            pannelliA(i).BackColor = If(i + 1 = num, SystemColors.ActiveCaption, SystemColors.Control)
            etichetteA(i).ForeColor = If(i + 1 = num, SystemColors.ActiveCaptionText, SystemColors.ControlText)
            pannelliB(i).Location = New Point(182, 9)
            pannelliB(i).Visible = (i + 1 = num)
        Next
    End Sub

    Private Sub Panel1A_Click(sender As Object, e As EventArgs) Handles Panel1A.Click, Label1A.Click, PictureBox1A.Click
        Seleziona(1)
    End Sub

    Private Sub Panel2A_Click(sender As Object, e As EventArgs) Handles Panel2A.Click, Label2A.Click, PictureBox2A.Click
        Seleziona(2)
    End Sub

    Private Sub Panel3A_Click(sender As Object, e As EventArgs) Handles Panel3A.Click, Label3A.Click, PictureBox3A.Click
        Seleziona(3)
    End Sub

End Class
