Imports MySql.Data.MySqlClient
Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Asks for a login and password, reports the outcome through shared flags rather than a return
''' value, and then closes itself. Enter in the password box or on the form, or the OK button, runs
''' ValidaAccesso. When fg_CFR21_IxteNix is set, the credentials are checked against the
''' members_rev1 MySQL table, after the database, the table and any missing columns are created.
''' Otherwise the login must equal Info_USER.login, and VerificaPsw either compares against
''' Info_USER.password or maps the typed code to fg_verify_ReqPassword. Passwords are only ever
''' compared in salted, TripleDES-encrypted, Base64 form produced by Cripta_password.
''' </summary>
Public Class FormUserPassw_ScreenSaver

    REM ************************************************************
    Private Sub Form1_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox1.KeyDown, Me.KeyDown
        ' Both the password box and the form route Enter here, so the user can confirm without
        ' clicking OK.
        If e.KeyCode = Keys.Enter Then
            ValidaAccesso()
        End If
    End Sub

    REM ************************************************************
    Private Sub FormUserPassw_ScreenSaver_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Captions come from the StringaTesto lookup by numeric index, and the window title and
        ' the first label share index 3364.
        Me.Text = StringaTesto(3364)      'INSERIRE CODICE 
        Label1B_6.Text = StringaTesto(3364)      'INSERIRE CODICE 
        Label1B_7.Text = StringaTesto(3365)       'UTENTE
        Label1B_8.Text = StringaTesto(3366)       'PASSWORD
        Label1B_10.Text = StringaTesto(3367)      'VISUALIZZA PASSWORD
        Button_OK.Text = StringaTesto(1176)      'ok

        ' Both fields are cleared on every load so a previous entry does not carry over, and focus
        ' then goes to the user box.
        TextBox1B_4.Text = ""   'UTENTE
        TextBox1.Text = ""      'PASSWORD

        TextBox1B_4.Select()
    End Sub

    REM ************************************************************
    Private Sub Button_OK_Click(sender As Object, e As EventArgs) Handles Button_OK.Click
        ValidaAccesso()
    End Sub

    REM ************************************************************
    Private Sub ValidaAccesso()
        ' In this mode only a matching active account whose profile is "2" gets fg_verify_Password
        ' = 0 and becomes the current login. Any other profile, a wrong password or an unknown
        ' user gives -1, and the form closes either way.
        If fg_CFR21_IxteNix Then
            Dim _grp As String = VerificaIxteNix(TextBox1B_4.Text, TextBox1.Text)
            If _grp = "2" Then
                fg_verify_Password = 0
                Info_USER.login = TextBox1B_4.Text
            Else
                fg_verify_Password = -1
            End If

            Me.Close()
            Exit Sub
        End If

        ' Otherwise the typed login must equal the user already held in Info_USER, and a different
        ' name fails at once without the password being looked at.
        If Info_USER.login = TextBox1B_4.Text Then
            VerificaPsw()
        Else
            fg_verify_Password = -1
            Me.Close()
        End If
    End Sub

    REM ************************************************************
    Private Function Cripta_password(ByVal pass As String) As String
        ' The constant prefix is joined before encrypting, so the same password gives the same
        ' text while key and iv stay unchanged, and the comparisons in VerificaIxteNix and
        ' VerificaPsw depend on this.
        Dim _pass As String = "PASSWORD_SALT_PLACEHOLDER" + pass
        Cripta_password = Cripta(_pass)

    End Function

    REM ************************************************************
    Private Function Cripta(ByVal sData As String) As String
        Try
            ' The 24-byte key field is built from two parts: bytes 0 to 7 come from the first
            ' array and bytes 8 to 23 from the first 16 bytes of the second. The shared iv field
            ' is used as it stands.
            Dim iv8 As Byte() = New UTF8Encoding().GetBytes("KEYPART1")
            Dim key24 As Byte() = New UTF8Encoding().GetBytes("TRIPLEDES_KEY_PLACEHOLDER")
            For i As Integer = 0 To 7
                key(i) = iv8(i)
            Next
            For i As Integer = 8 To 23
                key(i) = key24(i - 8)
            Next

            Dim CipherText() As Byte = ModuleTripleDES.EncryptTextToMemory(sData, key, iv)
            Dim s As String = Convert.ToBase64String(CipherText)
            Cripta = s
        Catch ex As Exception
            ' On failure the message is shown and, since no value was assigned, the function
            ' returns Nothing.
            MessageBox.Show(ex.Message, NOME_EVTAVIA, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    REM ************************************************************
    Private Sub CreoDataBase_InfoUSER_MySQL()

        If Not fg_MySQL_Connect Then
            Exit Sub
        End If

        ' A separate connection is opened from the MySQL settings only for the schema work and is
        ' closed at the end, while the later read uses the shared MySQL_Connection instead.
        Dim _strConn As String = (New MySql.Data.MySqlClient.MySqlConnectionStringBuilder With {.Server = Server_MySQL_Text, .Port = CUInt(Port_MySQL_Text), .UserID = UserId_MySQL_Text, .Password = Password_MySQL_Text, .AllowUserVariables = True, .ConvertZeroDateTime = True}).ConnectionString
        Dim _conn As New MySqlConnection(_strConn)
        _conn.Open()

        '*************************************
        ' Creo database se non esiste
        '*************************************
        Try
            ' If creating or selecting the database fails, the connection is closed and no table
            ' work is attempted.
            Dim _database As String = "hd35ap_s"
            Dim _cmd As New MySqlCommand("create database if not exists " & _database & ";", _conn)
            _cmd.ExecuteNonQuery()
            _cmd = New MySqlCommand("use " & _database & ";", _conn)
            _cmd.ExecuteNonQuery()
        Catch ex2 As Exception
            _conn.Close()
            Exit Sub
        End Try

        '*************************************
        'creo tabella se non esiste
        '*************************************
        Dim _query As String
        Try
            _query = ""
            ' Column order matters because VerificaIxteNix reads login, password, inactive and
            ' profile by position 2, 3, 5 and 9.
            _query = _query & "create table if not exists hd35ap_s.members_rev1 (" & vbCrLf
            _query = _query & "id int not null auto_increment," & vbCrLf
            _query = _query & "date_reg datetime," & vbCrLf
            _query = _query & "login text not null," & vbCrLf
            _query = _query & "password text not null," & vbCrLf
            _query = _query & "description text," & vbCrLf
            _query = _query & "inactive int not null," & vbCrLf
            _query = _query & "firstname text not null," & vbCrLf
            _query = _query & "surname text not null," & vbCrLf
            _query = _query & "email text not null," & vbCrLf
            _query = _query & "profile int not null," & vbCrLf
            _query = _query & "changepasswordatlogon int not null," & vbCrLf
            _query = _query & "batch text," & vbCrLf
            _query = _query & "defaultview text," & vbCrLf
            _query = _query & "id_guid text," & vbCrLf
            _query = _query & "lastwritetime text," & vbCrLf
            _query = _query & "en_redatto int(1) unsigned not null default '0'," & vbCrLf
            _query = _query & "en_verificato int(1) unsigned not null default '0'," & vbCrLf
            _query = _query & "en_approvato int(1) unsigned not null default '0'," & vbCrLf
            _query = _query & "firma blob null default null," & vbCrLf
            _query = _query & "retry int(11) not null default '0'," & vbCrLf
            _query = _query & "primary key(id)" & vbCrLf
            _query = _query & ")" & vbCrLf
            _query = _query & "collate ='utf8_general_ci'" & vbCrLf
            _query = _query & "engine = myisam;"
            Dim _cmd As New MySqlCommand(_query, _conn)
            _cmd.ExecuteNonQuery()

        Catch ex As Exception
        End Try
        '*************************************
        'AGGIORNO STRUTTURA
        '*************************************
        Try
            _query = ""
            ' Each ALTER adds one column that older tables may lack, each in its own Try, so a
            ' failure such as the column already existing is ignored and the next ALTER still
            ' runs. This lets the routine run again on every read.
            _query = _query & "ALTER TABLE hd35ap_s.members_rev1" & vbCrLf
            _query = _query & vbTab & "ADD COLUMN en_redatto INT(1) UNSIGNED NOT NULL DEFAULT '0' AFTER lastwritetime;"
            Dim _cmd As New MySqlCommand(_query, _conn)
            _cmd.ExecuteNonQuery()
        Catch ex As Exception
        End Try

        Try
            _query = ""
            _query = _query & "ALTER TABLE hd35ap_s.members_rev1" & vbCrLf
            _query = _query & vbTab & "ADD COLUMN en_verificato INT(1) UNSIGNED NOT NULL DEFAULT '0' AFTER en_redatto;"
            Dim _cmd As New MySqlCommand(_query, _conn)
            _cmd.ExecuteNonQuery()
        Catch ex As Exception
        End Try

        Try
            _query = ""
            _query = _query & "ALTER TABLE hd35ap_s.members_rev1" & vbCrLf
            _query = _query & vbTab & "ADD COLUMN en_approvato INT(1) UNSIGNED NOT NULL DEFAULT '0' AFTER en_verificato;"
            Dim _cmd As New MySqlCommand(_query, _conn)
            _cmd.ExecuteNonQuery()
        Catch ex As Exception
        End Try

        Try
            _query = ""
            _query = _query & "ALTER TABLE hd35ap_s.members_rev1" & vbCrLf
            _query = _query & vbTab & "ADD COLUMN firma BLOB NULL DEFAULT NULL AFTER en_approvato;"
            Dim _cmd As New MySqlCommand(_query, _conn)
            _cmd.ExecuteNonQuery()
        Catch ex As Exception
        End Try

        Try
            _query = ""
            _query = _query & "ALTER TABLE hd35ap_s.members_rev1" & vbCrLf
            _query = _query & vbTab & "ADD COLUMN retry INT(11) NOT NULL DEFAULT '0' AFTER firma;"
            Dim _cmd As New MySqlCommand(_query, _conn)
            _cmd.ExecuteNonQuery()
        Catch ex As Exception
        End Try

        _conn.Close()

    End Sub

    REM ************************************************************
    Private Function Read_DataBase_InfoUSER_MySQL() As DataTable

        Dim _dt As New DataTable

        ' Without a MySQL connection an empty table is returned, which makes VerificaIxteNix
        ' answer "-1".
        If Not fg_MySQL_Connect Then
            Read_DataBase_InfoUSER_MySQL = _dt
            Exit Function
        End If

        ' Schema creation runs before every read, so the SELECT finds the table with its columns
        ' in place.
        CreoDataBase_InfoUSER_MySQL()

        '*************************************
        'leggo la tabella
        '*************************************
        Try
            Dim _adapter As New MySqlDataAdapter("SELECT * FROM hd35ap_s.members_rev1", MySQL_Connection)
            Dim _builder As MySqlCommandBuilder = New MySqlCommandBuilder(_adapter)
            ' Only MySqlException is caught here; when it occurs the table is returned as filled
            ' so far.
            _adapter.Fill(_dt)
        Catch ex As MySqlException
            MessageBox.Show(ex.Message, NOME_EVTAVIA, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Read_DataBase_InfoUSER_MySQL = _dt
    End Function

    REM ************************************************************
    Private Function VerificaIxteNix(ByVal _usr As String, ByVal _pasw As String) As String

        Dim _dt As DataTable = Read_DataBase_InfoUSER_MySQL()
        ' The answer stays "-1" unless a row matches, and the first matching row decides the
        ' result.
        Dim _grp As String = "-1"
        Dim _pass As String = Cripta_password(_pasw)

        If _dt.Rows.Count > 0 Then

            For i As Integer = 0 To _dt.Rows.Count - 1

                ' A row matches when its login equals the user, its inactive column is 0 and its
                ' stored text equals the encrypted input. For example, an inactive value of 1
                ' skips the row even with the right password.
                If _usr = _dt.Rows(i).Item(2) AndAlso CInt(_dt.Rows(i).Item(5)) = 0 Then
                    If _pass = _dt.Rows(i).Item(3) Then
                        _grp = CStr(_dt.Rows(i).Item(9))      'profile
                        Return _grp
                    End If
                End If
            Next
        End If
        Return _grp
    End Function

    REM ************************************************************
    Private Sub VerificaPsw()

        ' When fg_verify_Password holds -2, the result goes to fg_verify_Password: a provisional
        ' user gets 0 without a password, and anyone else gets 0 or -1 depending on whether the
        ' encrypted input equals the stored password.
        If fg_verify_Password = -2 Then
            If fg_utente_provvisorio Then
                fg_verify_Password = 0
                Me.Close()
                Exit Sub
            End If


            Dim _pass As String
            ' VERIFICO PSW 
            _pass = Cripta_password(TextBox1.Text)
            If _pass = Info_USER.password Then
                fg_verify_Password = 0
                Me.Close()
                Exit Sub
            Else
                fg_verify_Password = -1
                Me.Close()
                Exit Sub
            End If
        End If

        ' Otherwise the typed text is compared with two fixed codes and the result goes to
        ' fg_verify_ReqPassword: "9876" gives 0, "9999" gives 1 and anything else gives -1, while
        ' fg_verify_Password is left unchanged.
        Select Case TextBox1.Text
            Case "9876"
                fg_verify_ReqPassword = 0
            Case "9999"
                fg_verify_ReqPassword = 1
            Case Else
                fg_verify_ReqPassword = -1
        End Select
        Me.Close()

    End Sub

    REM ************************************************************
    Private Sub Label1B_10_MouseDown(sender As Object, e As MouseEventArgs) Handles Label1B_10.MouseDown
        ' The password is shown only while the mouse button is held on the label, and MouseUp
        ' hides it again.
        TextBox1.UseSystemPasswordChar = False

    End Sub

    REM ************************************************************
    Private Sub Label1B_10_MouseUp(sender As Object, e As MouseEventArgs) Handles Label1B_10.MouseUp
        TextBox1.UseSystemPasswordChar = True
    End Sub

    REM ************************************************************
    Private Sub Button_EXIT_Click(sender As Object, e As EventArgs)

    End Sub
End Class
