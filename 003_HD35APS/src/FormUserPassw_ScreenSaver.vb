Imports System.Text
Imports System.Security.Cryptography
Imports MySql.Data.MySqlClient

''' <summary>
''' Shows a login prompt and leaves its result in shared flags, mainly fg_verify_Password, before
''' closing itself. Enter or OK runs ValidaAccesso, which takes one of two paths. With the
''' database-login flag set, the typed name and password are matched against the MySQL members_rev1
''' table, which is created or extended first; the password is encrypted by Cripta_password before
''' the comparison. Otherwise only the login already held in Info_USER is accepted, and VerificaPsw
''' either checks the password against Info_USER.password or maps fixed codes to
''' fg_verify_ReqPassword. The codes used are 0 for accepted, -1 for refused and -2 when the users
''' table has no rows.
''' </summary>
Public Class FormUserPassw_ScreenSaver

    ''' <summary>
    ''' Enter pressed in the password box, or reaching the form's own KeyDown, submits exactly as
    ''' the OK button does.
    ''' </summary>
    Private Sub Form1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown, TextBox1.KeyDown

        If e.KeyCode = Keys.Enter Then
            ValidaAccesso()
        End If

    End Sub

    Private Sub FormUserPassw_ScreenSaver_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Captions come from the localized text table, and the window title and the first label
        ' share the same entry.
        Text = StringaTesto(3364)
        Label1B_6.Text = StringaTesto(3364)
        Label1B_7.Text = StringaTesto(3365)
        Label1B_8.Text = StringaTesto(3366)
        Label1B_10.Text = StringaTesto(3367)

        Button_OK.Text = StringaTesto(1176)

        ' Both fields are cleared on each load and focus goes to the user name box, so a reopened
        ' prompt never shows the previous entry.
        TextBox1B_4.Text = ""
        TextBox1.Text = ""
        TextBox1B_4.Select()

    End Sub

    Private Sub Button_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_OK.Click

        ValidaAccesso()

    End Sub

    ''' <summary>
    ''' Every path ends by closing the form. In the database branch the lookup returns a profile
    ''' value, "2" for the bootstrap user, "-1" for no match or a failed read, or "-2" for an empty
    ''' table.
    ''' </summary>
    Private Sub ValidaAccesso()

        If fg_CFR21_BurgerKing Then
            Dim esito As String = VerificaBurgerKing(TextBox1B_4.Text, TextBox1.Text)
            ' In user-type mode the flag is consumed once. Any non-negative result, such as a
            ' profile of 1, counts as a login, while -1 or -2 leaves fg_verify_Password as it was
            ' before closing.
            If fg_verify_userType Then
                fg_verify_userType = False

                If Convert.ToInt16(esito) >= 0 Then
                    Info_USER.login = TextBox1B_4.Text
                    fg_verify_Password = 0
                End If
                ' altrimenti siamo annullato

                Me.Close()
                Exit Sub
            End If
            ' Outside user-type mode only "2" is accepted, so a matched user whose profile is 1
            ' gets -1. The value -2 is kept distinct from -1.
            If esito = "2" Then
                fg_verify_Password = 0
                Info_USER.login = TextBox1B_4.Text
            ElseIf esito = "-2" Then
                fg_verify_Password = -2
            Else
                fg_verify_Password = -1
            End If

            Me.Close()
            Exit Sub
        End If

        ' Without the database check, the typed name must equal the login already held in
        ' Info_USER; any other name is refused without looking at the password.
        If Info_USER.login = TextBox1B_4.Text Then
            VerificaPsw()
        Else
            fg_verify_Password = -1
            Me.Close()
        End If

    End Sub

    ' Cripto la password passata con la chiave precedente
    Friend Shared Function Cripta_password(pass As String) As String
        Dim miPass As String
        ' A fixed prefix is joined before encryption, so stored values match only passwords
        ' encrypted through this same function, and changing the prefix invalidates every stored
        ' password.
        miPass = "PEPPER_PLACEHOLDER" & pass
        Return Cripta(miPass)
    End Function

    ''' <summary>
    ''' Encrypts with TripleDES through ModuleTripleDES using the shared key and iv arrays and
    ''' returns the Base64 text. On any exception it shows the message and returns Nothing.
    ''' </summary>
    Private Shared Function Cripta(ByVal sData As String) As String
        Dim oData As Byte()

        Dim MIA_PASS As Byte()
        Dim MIO_SALE As Byte()

        Dim i As Integer
        Try
            'Recupero la Password e la trasformo in un array di Byte.
            MIA_PASS = (New UTF8Encoding).GetBytes("KEY_PLCH")
            MIO_SALE = (New UTF8Encoding).GetBytes("SALT_PLACEHOLDER")

            ' Bytes 0-7 of the key come from the first constant and bytes 8-23 from the second, 24
            ' in all; a constant shorter than its slice throws and ends in the Catch. The shared
            ' key array is overwritten on every call.
            For i = 0 To 7
                key(i) = MIA_PASS(i)
            Next
            For i = 8 To 23
                key(i) = MIO_SALE(i - 8)
            Next

            oData = ModuleTripleDES.EncryptTextToMemory(sData, key, iv)

            Cripta = Convert.ToBase64String(oData)

            Exit Function

        Catch ex As Exception

            MessageBox.Show(ex.Message, NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

        Cripta = Nothing

    End Function

    ''' <summary>
    ''' Makes sure the hd35ap_s schema and members_rev1 table exist, then brings older tables up to
    ''' the current column set; Read_DataBase_InfoUSER_MySQL calls it before every read.
    ''' </summary>
    Private Sub CreoDataBase_InfoUSER_MySQL()

        If fg_MySQL_Connect = False Then
            Exit Sub
        End If

        Dim sql As String

        Try

            ' controlli il database virtuale. Se non esiste lo creo, 
            ' altrimenti, sotteno, qualsiasi operazione di SELECT, INSERT, UPDATE comporteranno un errore segnalato con le Exceptions
            Dim NomeDB As String = "hd35ap_s"

            ' If the schema cannot be created or selected, the method stops silently and no table
            ' work is tried.
            Dim comandoSQL As New MySqlCommand("create database if not exists " & NomeDB & ";", MySQL_Connection)
            comandoSQL.ExecuteNonQuery()

            comandoSQL = New MySqlCommand("use " & NomeDB & ";", MySQL_Connection)
            comandoSQL.ExecuteNonQuery()

        Catch ex As Exception

            Exit Sub

        End Try

        Try

            sql = ""
            ' potresti modificarla aggiungendo i dati degli utenti
            ' ad esempio (NAME DATETIME,...,dati utente, ...., ...)
            sql += "create table if not exists hd35ap_s.members_rev1 (" & vbCrLf
            sql += "id int not null auto_increment," & vbCrLf
            sql += "date_reg datetime," & vbCrLf
            sql += "login text not null," & vbCrLf
            sql += "password text not null," & vbCrLf
            sql += "description text," & vbCrLf
            sql += "inactive int not null," & vbCrLf
            sql += "firstname text not null," & vbCrLf
            sql += "surname text not null," & vbCrLf
            sql += "email text not null," & vbCrLf
            sql += "profile int not null," & vbCrLf
            sql += "changepasswordatlogon int not null," & vbCrLf
            sql += "batch text," & vbCrLf
            sql += "defaultview text," & vbCrLf
            sql += "id_guid text," & vbCrLf
            sql += "lastwritetime text," & vbCrLf
            sql += "en_redatto int(1) unsigned not null default '0'," & vbCrLf
            sql += "en_verificato int(1) unsigned not null default '0'," & vbCrLf
            sql += "en_approvato int(1) unsigned not null default '0'," & vbCrLf
            sql += "firma blob null default null," & vbCrLf
            sql += "retry int(11) not null default '0'," & vbCrLf
            sql += "primary key(id)" & vbCrLf
            sql += ")" & vbCrLf
            ' NB: senza collate latin non includere caratteri multlingua
            sql += "collate ='utf8_general_ci'" & vbCrLf
            sql += ";"

            Dim command As New MySqlCommand(sql, MySQL_Connection)
            command.ExecuteNonQuery()

        Catch ex As Exception

        End Try

        Try
            sql = ""
            ' Each ALTER adds one later column to tables created before it existed; where the
            ' column is already there the statement fails and the empty Catch ignores it. The
            ' order matters because each AFTER clause names the column added just before.
            sql += "ALTER TABLE hd35ap_s.members_rev1" & vbCrLf
            sql += vbTab & "ADD COLUMN en_redatto INT(1) UNSIGNED NOT NULL DEFAULT '0' AFTER lastwritetime;"

            Dim command As New MySqlCommand(sql, MySQL_Connection)
            command.ExecuteNonQuery()

        Catch ex As Exception

        End Try
        Try
            sql = ""
            sql += "ALTER TABLE hd35ap_s.members_rev1" & vbCrLf
            sql += vbTab & "ADD COLUMN en_verificato INT(1) UNSIGNED NOT NULL DEFAULT '0' AFTER en_redatto;"

            Dim command As New MySqlCommand(sql, MySQL_Connection)
            command.ExecuteNonQuery()

        Catch ex As Exception

        End Try
        Try
            sql = ""
            sql += "ALTER TABLE hd35ap_s.members_rev1" & vbCrLf
            sql += vbTab & "ADD COLUMN en_approvato INT(1) UNSIGNED NOT NULL DEFAULT '0' AFTER en_verificato;"

            Dim command As New MySqlCommand(sql, MySQL_Connection)
            command.ExecuteNonQuery()

        Catch ex As Exception

        End Try

        Try
            sql = ""
            sql += "ALTER TABLE hd35ap_s.members_rev1" & vbCrLf
            sql += vbTab & "ADD COLUMN firma BLOB NULL DEFAULT NULL AFTER en_approvato;"

            Dim command As New MySqlCommand(sql, MySQL_Connection)
            command.ExecuteNonQuery()

        Catch ex As Exception

        End Try

        Try
            sql = ""
            sql += "ALTER TABLE hd35ap_s.members_rev1" & vbCrLf
            sql += vbTab & "ADD COLUMN retry INT(11) NOT NULL DEFAULT '0' AFTER firma;"

            Dim command As New MySqlCommand(sql, MySQL_Connection)
            command.ExecuteNonQuery()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns an empty table when there is no connection and Nothing when the SELECT raises a
    ''' MySqlException; the lookup turns the first into "-2" and the second into "-1".
    ''' </summary>
    Private Function Read_DataBase_InfoUSER_MySQL() As DataTable

        Dim dt As New DataTable


        If fg_MySQL_Connect = False Then
            Return dt
        End If

        CreoDataBase_InfoUSER_MySQL()

        ' Read DataBase
        Try

            Dim da As New MySqlDataAdapter("SELECT * FROM hd35ap_s.members_rev1", MySQL_Connection)
            Dim cb As New MySqlCommandBuilder(da)
            da.Fill(dt)

        Catch ex As MySqlException

            MessageBox.Show(ex.Message, NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing

        End Try

        Return dt

    End Function

    ''' <summary>
    ''' Returns the profile value of the first active row whose login and encrypted password match,
    ''' filling Info_USER login and names on the way. Otherwise it returns "-1", or "-2" when the
    ''' table has no rows, which includes the no-connection case.
    ''' </summary>
    Private Function VerificaBurgerKing(_usr As String, _pasw As String) As String

        ' carico il Database degli utenti
        Dim dt As DataTable = Read_DataBase_InfoUSER_MySQL()

        Dim str As String = "-1"

        ' The one-shot creation flag is cleared on every call, so the fixed bootstrap credentials
        ' work only on the first attempt after it is set. They are checked before the table is
        ' consulted and give "2".
        If fg_crea_nuovo_utente Then
            fg_crea_nuovo_utente = False
            If (_usr = "MiriLia") And (_pasw = "9876") Then
                str = 2
                Return str

            End If
        End If

        If dt Is Nothing Then
            Return str
        End If

        Dim pasw As String = Cripta_password(_pasw)
        ' controllo che il database contenga qualcosa
        If dt.Rows.Count > 0 Then
            ' tutte le righe
            Dim hh As Integer = dt.Rows.Count - 1
            For kk As Integer = 0 To hh

                ' Rows whose inactive column is nonzero are skipped even when the password would
                ' match.
                If _usr = dt.Rows(kk)(2) AndAlso CInt(dt.Rows(kk)(5)) = 0 Then
                    If pasw = dt.Rows(kk)(3) Then
                        ' Restituisco il tipo di utente
                        str = dt.Rows(kk)(9)
                        Info_USER.login = dt.Rows(kk)(2).ToString
                        Info_USER.firstname = dt.Rows(kk)(6).ToString
                        Info_USER.surname = dt.Rows(kk)(7).ToString

                        Return str
                    End If
                End If
            Next
        Else
            ' non ci sono righe nel database
            str = -2
        End If
        Return str


    End Function
    ''' <summary>
    ''' Reads fg_verify_Password as it stood when the form opened, since nothing earlier on this
    ''' path sets it: -2 means a password check for the current user, and anything else means the
    ''' entry is a control code rather than a password.
    ''' </summary>
    Private Sub VerificaPsw()

        If fg_verify_Password = -2 Then

            ' passo l'utente come provvisorio
            If fg_utente_provvisorio Then
                fg_verify_Password = 0
                Me.Close()
                Exit Sub
            End If

            ' Nome utente senza psw
            Dim appoggio As String = Cripta_password(TextBox1.Text)

            ' if password ok ...
            If appoggio = Info_USER.password Then
                fg_verify_Password = 0
            Else
                fg_verify_Password = -1
            End If
            Me.Close()
        Else
            ' Any other text sets -1, and fg_verify_Password is left untouched in this branch.
            Select Case TextBox1.Text
                Case "9876"
                    ' se metto 9876 , informo che l'utente annulla la richiesta della password
                    ' quindi passerà in utente anonimo
                    fg_verify_ReqPassword = 0
                Case "9999"
                    ' se metto 9999, pretendo la password
                    fg_verify_ReqPassword = 1
                Case Else
                    fg_verify_ReqPassword = -1
            End Select
            Me.Close()
        End If

    End Sub


    ''' <summary>
    ''' Holding the mouse on this label shows the password in clear, and releasing it restores
    ''' masking.
    ''' </summary>
    Private Sub Label1B_10_MouseDown(sender As Object, e As MouseEventArgs) Handles Label1B_10.MouseDown

        TextBox1.UseSystemPasswordChar = False

    End Sub

    Private Sub Label1B_10_MouseUp(sender As Object, e As MouseEventArgs) Handles Label1B_10.MouseUp

        TextBox1.UseSystemPasswordChar = True

    End Sub

    Private Sub Button_EXIT_Click(sender As Object, e As EventArgs)

    End Sub


End Class
