' Keeps a per-device link in the MySQL database hd35ap_s from a MAC address to an e-mail list file
' name, and manages which parts of the form are enabled and which indicator images are shown.
' CreaTabella_EmailDeviceList makes sure the database and the email_device_list table exist.
' LoadFrom_EmailDeviceList reads the file name for one MAC, and AddTo_EmailDeviceList inserts,
' updates or deletes that row. LoadEmailList fills ComboBox4B_1 with the dictionary's "choose"
' text followed by the names from email_list; passing that same text to AddTo_EmailDeviceList
' means "no file". Every database call uses the shared Variabili.MySQL_Connection and is skipped
' when Variabili.fg_MySQL_Connect is False.
Imports MySql.Data.MySqlClient

Partial Public Class FormImposta_ED
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reset_BackColor hides these three images together with PictureBox4B_BUZ as the Panel4B
    ''' indicators.
    ''' </summary>
    Public WithEvents PictureBox4B_RF As PictureBox
    Public WithEvents PictureBox4B_EMAIL As PictureBox
    Public WithEvents PictureBox4B_BAT As PictureBox


    ''' <summary>
    ''' Returns True only when the CREATE DATABASE, USE and CREATE TABLE statements all run without
    ''' an exception. It is safe to repeat, because both CREATE statements use IF NOT EXISTS.
    ''' </summary>
    Public Function CreaTabella_EmailDeviceList() As Boolean

        If Variabili.fg_MySQL_Connect = False Then
            ' In a Boolean function, Nothing converts to False, so a missing connection reads the
            ' same as a failure.
            Return Nothing
        End If
        Try
            Dim dbName As String = "hd35ap_s"
            Dim cmd As New MySqlCommand("CREATE DATABASE IF NOT EXISTS " & dbName & ";", Variabili.MySQL_Connection)
            cmd.ExecuteNonQuery()
            ' USE switches the shared connection to hd35ap_s for every later command on it,
            ' although the queries in this file also name the schema explicitly.
            cmd = New MySqlCommand("USE " & dbName & ";", Variabili.MySQL_Connection)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Return False
        End Try
        Try
            ' create table
            Dim query As String = ""
            ' Because macaddress is the primary key, each device holds at most one file name.
            query = "CREATE TABLE IF NOT EXISTS hd35ap_s.email_device_list (" & vbCrLf
            query &= "macaddress VARCHAR(50) NOT NULL,"
            query &= "filename VARCHAR(50) NULL DEFAULT NULL,"
            query &= "PRIMARY KEY (macaddress))"
            query &= "COLLATE ='utf8_general_ci',"
            query &= "ENGINE = InnoDB;"
            Dim cmd As New MySqlCommand(query, Variabili.MySQL_Connection)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Returns "" in four cases: there is no connection, the MAC has no row, filename is NULL
    ''' (DBNull.ToString gives an empty string), or the query throws.
    ''' </summary>
    Public Function LoadFrom_EmailDeviceList(_mac As String) As String

        If Variabili.fg_MySQL_Connect = False Then
            Return ""
        End If
        Dim ris As String = ""
        Try
            Dim query As String = "select * from hd35ap_s.email_device_list where macaddress=@mac;"

            Dim dt As New DataTable
            Dim sda As New MySqlDataAdapter(query, Variabili.MySQL_Connection)
            sda.SelectCommand.Parameters.AddWithValue("@mac", _mac)
            Dim cmdb As New MySqlCommandBuilder(sda)
            sda.Fill(dt)
            ' The primary key allows at most one matching row, so the first row is the only one.
            If dt.Rows.Count > 0 Then
                ris = dt.Rows(0).Item("filename").ToString
            End If
        Catch ex As Exception
            ris = ""
        End Try
        Return ris
    End Function

    ''' <summary>
    ''' Example cases. If a row exists and the "choose" text is passed, the row is deleted. If a row
    ''' exists and "list1" is passed, filename becomes list1. If there is no row and the "choose"
    ''' text is passed, nothing is written. If there is no row and "list1" is passed, a new row is
    ''' inserted. Each of these returns True; only a missing connection or an exception returns
    ''' False.
    ''' </summary>
    Public Function AddTo_EmailDeviceList(_mac As String, _filename As String) As Boolean

        If Variabili.fg_MySQL_Connect = False Then
            Return False
        End If
        Try

            ' The lookup runs first so the method can decide between UPDATE/DELETE and INSERT,
            ' rather than relying on a duplicate-key error.
            Dim query As String = "select * from hd35ap_s.email_device_list where macaddress=@mac;"

            Dim dt As New DataTable
            Dim sda As New MySqlDataAdapter(query, Variabili.MySQL_Connection)
            sda.SelectCommand.Parameters.AddWithValue("@mac", _mac)
            Dim cmdb As New MySqlCommandBuilder(sda)
            sda.Fill(dt)
            If dt.Rows.Count > 0 Then

                If _filename = Dizionario.StringaTesto(4492) Then  ' SCEGLI
                    query = "DELETE FROM hd35ap_s.email_device_list WHERE macaddress=@mac;"
                Else
                    query = "UPDATE hd35ap_s.email_device_list SET filename=@filename WHERE macaddress=@mac;"
                End If
                Dim cmd As New MySqlCommand(query, Variabili.MySQL_Connection)
                cmd.Parameters.AddWithValue("@mac", _mac)
                ' @filename is added for DELETE as well; that statement simply does not use it.
                cmd.Parameters.AddWithValue("@filename", _filename)
                cmd.ExecuteNonQuery()
            Else
                If _filename <> Dizionario.StringaTesto(4492) Then  ' SCEGLI
                    ' insert 
                    query = "INSERT INTO hd35ap_s.email_device_list (macaddress,filename) VALUES (@mac,@filename);"
                    Dim cmd As New MySqlCommand(query, Variabili.MySQL_Connection)
                    cmd.Parameters.AddWithValue("@mac", _mac)
                    cmd.Parameters.AddWithValue("@filename", _filename)
                    cmd.ExecuteNonQuery()
                End If
            End If
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Both tables must exist before the SELECT, so either creation failure leaves ComboBox4B_1
    ''' unchanged.
    ''' </summary>
    Public Sub LoadEmailList()
        If CreaTabella_EmailDeviceList() = False Then
            Return
        End If
        If Frm_emailsender.CreaTabella_EmailList() = False Then
            Return
        End If
        Dim dt As New DataTable

        Try
            Dim sda As New MySqlDataAdapter("select filename from hd35ap_s.email_list;", Variabili.MySQL_Connection)
            Dim cmdb As New MySqlCommandBuilder(sda)
            sda.Fill(dt)
            ComboBox4B_1.Items.Clear()
            ' The placeholder stays at index 0, so the combo starts at "choose".
            ' AddTo_EmailDeviceList treats this same text as a request to remove the device's
            ' entry.
            ComboBox4B_1.Items.Add(Dizionario.StringaTesto(4492)) ' SCEGLI
            If dt.Rows.Count > 0 Then
                For k As Integer = 0 To dt.Rows.Count - 1
                    ComboBox4B_1.Items.Add(dt.Rows(k).Item(0))
                Next
                ' The text is reset to the placeholder only when email_list has rows. When the
                ' table is empty, the combo holds just the placeholder and its Text is left as it
                ' was.
                ComboBox4B_1.Text = ComboBox4B_1.Items(0)

            Else

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Works only in CFR 21 part 11 mode. It picks the permission table from the user's profile
    ''' ("0", "1" or "2") and reads its first row, so that table needs at least one row. A column
    ''' value of "0" disables the matching panels. Any other profile value leaves every panel
    ''' enabled.
    ''' </summary>
    Public Sub Abilitazioni_cfr()
        If Variabili.fg_CFR21_part11 = False Then Exit Sub

        Dim stato_ED As Boolean = True 'abilita
        Dim stato_x As Boolean = True 'abilita
        Dim stato_BuzzerRele As Boolean = True 'abilita

        Select Case Variabili.Info_USER.profile
            Case "0"
                If dt_user.Rows(0).Item("n09").ToString = "0" Then  'Device_Set
                    stato_ED = False
                End If
                If dt_user.Rows(0).Item("n10").ToString = "0" Then  'Channel_Set
                    stato_x = False
                End If
                If dt_user.Rows(0).Item("n01").ToString = "0" Then  'Buzzer_Relè
                    stato_BuzzerRele = False
                End If
            Case "1"
                If dt_superuser.Rows(0).Item("n09").ToString = "0" Then  'Device_Set
                    stato_ED = False
                End If
                If dt_superuser.Rows(0).Item("n10").ToString = "0" Then  'Channel_Set
                    stato_x = False
                End If
                If dt_superuser.Rows(0).Item("n01").ToString = "0" Then  'Buzzer_Relè
                    stato_BuzzerRele = False
                End If
            Case "2"
                If dt_admin.Rows(0).Item("n09").ToString = "0" Then  'Device_Set
                    stato_ED = False
                End If
                If dt_admin.Rows(0).Item("n10").ToString = "0" Then  'Channel_Set
                    stato_x = False
                End If
                If dt_admin.Rows(0).Item("n01").ToString = "0" Then  'Buzzer_Relè
                    stato_BuzzerRele = False
                End If
        End Select


        ' Panel1B follows n01, Panel6B follows n10, and every other panel listed here follows n09.
        Panel1B.Enabled = stato_BuzzerRele
        Panel2B.Enabled = stato_ED
        Panel8B.Enabled = stato_ED
        Panel3B.Enabled = stato_ED
        Panel4B.Enabled = stato_ED
        Panel9B.Enabled = stato_ED
        Panel10B.Enabled = stato_ED
        Panel6B.Enabled = stato_x
        Panel7B.Enabled = stato_ED
        Panel5B.Enabled = stato_ED
        Panel20B.Enabled = stato_ED

    End Sub

    ''' <summary>
    ''' Along with the warning images, this clears fg_modifyvalue_ED_error, so a new round of edits
    ''' starts with no pending error.
    ''' </summary>
    Public Sub Reset_Warning()
        PictureBox2B_1W.Visible = False
        PictureBox2B_2W.Visible = False
        PictureBox2B_3W.Visible = False
        PictureBox2B_4W.Visible = False
        PictureBox2B_5W.Visible = False
        PictureBox2B_6W.Visible = False
        PictureBox3B_1W.Visible = False
        PictureBox3B_1WX.Visible = False
        PictureBox3B_2W.Visible = False
        PictureBox3B_3W.Visible = False
        PictureBox3B_4W.Visible = False
        PictureBox4B_1UW.Visible = False
        PictureBox3.Visible = False
        PictureBox4.Visible = False
        PictureBox6.Visible = False
        PictureBox7.Visible = False
        PictureBox9.Visible = False
        PictureBox5B_12.Visible = False
        fg_modifyvalue_ED_error = False
    End Sub

    Public Sub Reset_BackColor()
        ' The loop bound is inclusive. For example, numMeas = 3 visits indexes 0 to 3, so each
        ' per-measure array needs numMeas + 1 elements.
        For x As Integer = 0 To numMeas
            Pict4B(x).Visible = False
            fg_req_ED_thu_x(x) = False
            fg_req_ED_thd_x(x) = False

            PictureBox9B_Sx(x).Visible = False
            Label8B_x(x).BackColor = Color.Transparent
        Next
        PictureBox5B_12.Visible = False
        PictureBox5B_8_1.Visible = False
        PictureBox5B_9_1.Visible = False
        PictureBox5B_9_2.Visible = False
        PictureBox5B_10_1.Visible = False
        PictureBox5B_10_2.Visible = False
        PictureBox5B_10_3.Visible = False
        PictureBox5B_10_5.Visible = False

        ' Panel6
        PictureBox2B_1.Visible = False
        PictureBox2B_2.Visible = False
        PictureBox2B_3.Visible = False
        PictureBox2B_4.Visible = False
        PictureBox2B_5.Visible = False
        PictureBox2B_6.Visible = False

        ' Panel4
        PictureBox3B_1.Visible = False
        PictureBox3B_2.Visible = False
        PictureBox3B_3.Visible = False
        PictureBox3B_4.Visible = False

        ' Panel3
        PictureBox10B_1.Visible = False

        'Panel4B
        PictureBox4B_BUZ.Visible = False
        PictureBox4B_RF.Visible = False
        PictureBox4B_EMAIL.Visible = False
        PictureBox4B_BAT.Visible = False
        PictureBox4B_BUZ.Visible = False

        'Panel5B
        PictureBox5B_1.Visible = False
        PictureBox5B_4_1.Visible = False
        Label8B_13.BackColor = Color.Transparent
        Label8B_14.BackColor = Color.Transparent
        PictureBox5B_2_1.Visible = False
        'Panel8B
        PictureBox8B_1.Visible = False
        PictureBox8.Visible = False
        PictureBox8B_3.Visible = False
        PictureBox8B_4.Visible = False
        PictureBox8B_5.Visible = False

        'Panel2B
        PictureBox2.Visible = False
        PictureBox1.Visible = False

        'Panel7B 
        PictureBox10.Visible = False
        PictureBox14.Visible = False

        PictureBox5.Visible = False

        'Panel9B
        PictureBox3.Visible = False
        PictureBox4.Visible = False
        PictureBox6.Visible = False
        PictureBox7.Visible = False
        PictureBox9.Visible = False

        PictureBox20B_1.Visible = False
        PictureBox20B_2.Visible = False
        PictureBox20B_3.Visible = False
        PictureBox20B_4.Visible = False
        PictureBox20B_5.Visible = False
        PictureBox20B_6.Visible = False
        PictureBox20B_7.Visible = False
        PictureBox20B_8.Visible = False
        PictureBox20B_9.Visible = False
        PictureBox20B_10.Visible = False
        PictureBox20B_11.Visible = False
        PictureBox20B_12.Visible = False
        PictureBox13.Visible = False

        ' Clears the threshold and hysteresis requests for every measure. Like the flags in the
        ' first loop, these start as not requested until a control changes them again.
        For x As Integer = 0 To numMeas
            fg_req_ED_soglia_x(x) = False
            fg_req_ED_isteresi_x(x) = False
        Next

        PictureBox15.Visible = False
        PictureBox18.Visible = False
        PictureBox22.Visible = False
        PictureBox30.Visible = False

        ' Set to -1, the same value given to fg_req_ED_rf_alarm just below.
        fg_SetAlarm_measuresEmail = -1
        ' The RF/battery e-mail flags (DAf) too: only a change of CheckBox4B_2 (RF) or CheckBox4B_4 (battery) asks for them.
        fg_req_ED_rf_alarm = -1
    End Sub

End Class
