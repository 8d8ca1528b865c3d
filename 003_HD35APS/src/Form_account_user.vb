Imports MySql.Data.MySqlClient

''' <summary>
''' 21 CFR Part 11 log-in, shown by MDIParent1 at start and after a log-out. The program stays
''' open only when a user of hd35ap_s.members_rev1 logs in: the login must match, the account must
''' be active and not locked by wrong attempts (Info_CFR21), and the password, encrypted as
''' Form_Req_Password does, must equal the stored one. A wrong password adds one to retry. When the
''' password must be changed (changepasswordatlogon, or expired by Info_CFR21) the new one is asked
''' before the log-in ends. With no user registered yet, a provisional user (fg_utente_provvisorio)
''' enters with the provisional password 9876 to create the users. Closing the form any other way
''' leaves fg_chiudi_programma set, and the program closes.
''' The check opens its own connection, since the log-in at start comes before MySQL_Connection.
''' </summary>
Public Class Form_account_user

    Private utente As DataRow

    Private Sub Form_account_user_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = caption_cfr21 & " - " & StringaTesto(3364)
        Label_Login.Text = StringaTesto(3365)
        Label_Password.Text = StringaTesto(3366)
        Label_NuovaPassword.Text = StringaTesto(5611)
        Label_ConfermaPassword.Text = StringaTesto(5612)
        Button_OK.Text = StringaTesto(1176)
        Button_Exit.Text = StringaTesto(1007)
        fg_chiudi_programma = True
        utente = Nothing
        MostraCambioPassword(False)
        TextBox_Login.Text = ""
        TextBox_Password.Text = ""
        TextBox_Login.Select()
    End Sub

    Private Sub MostraCambioPassword(visibile As Boolean)
        Label_NuovaPassword.Visible = visibile
        TextBox_NuovaPassword.Visible = visibile
        Label_ConfermaPassword.Visible = visibile
        TextBox_ConfermaPassword.Visible = visibile
        TextBox_Login.ReadOnly = visibile
        TextBox_Password.ReadOnly = visibile
    End Sub

    Friend Shared Function NuovaConnessione() As MySqlConnection
        Dim conn As New MySqlConnection((New MySqlConnectionStringBuilder With {.Server = Server_MySQL_Text, .Port = CUInt(Port_MySQL_Text), .UserID = UserId_MySQL_Text, .Password = Password_MySQL_Text, .AllowUserVariables = True, .ConvertZeroDateTime = True}).ConnectionString)
        conn.Open()
        Return conn
    End Function

    Private Shared Sub Esegui(conn As MySqlConnection, sql As String, ParamArray valori() As Object)
        Using cmd As New MySqlCommand(sql, conn)
            For i As Integer = 0 To valori.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, valori(i))
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Private Sub Button_OK_Click(sender As Object, e As EventArgs) Handles Button_OK.Click
        ReinizializzaTimeoutScreenSaver()
        Try
            Using conn As MySqlConnection = NuovaConnessione()
                If utente Is Nothing Then
                    Accedi(conn)
                Else
                    CambiaPassword(conn)
                End If
            End Using
        Catch ex As MySqlException
            MessageBox.Show(StringaTesto(2479) & " " & ex.Message, NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub Accedi(conn As MySqlConnection)
        Dim utenti As New DataTable
        Try
            Using da As New MySqlDataAdapter("select * from hd35ap_s.members_rev1;", conn)
                da.Fill(utenti)
            End Using
        Catch ex As MySqlException
            ' no table yet: no user registered
        End Try

        If utenti.Rows.Count = 0 Then
            If TextBox_Login.Text.Trim <> "" AndAlso TextBox_Password.Text = "9876" Then
                Info_USER = New InfoUser With {.login = TextBox_Login.Text.Trim, .password = "", .profile = "2", .inactive = "0", .date_reg = Now}
                fg_utente_provvisorio = True
                Concludi()
            Else
                Rifiuta(StringaTesto(5613))
            End If
            Exit Sub
        End If

        Dim riga As DataRow = Nothing
        For Each r As DataRow In utenti.Rows
            If r("login").ToString = TextBox_Login.Text Then riga = r : Exit For
        Next
        If riga Is Nothing Then
            Rifiuta(StringaTesto(5613))
            Exit Sub
        End If
        Dim tentativi As Integer = CInt(riga("retry"))
        If riga("inactive").ToString <> "0" OrElse (Info_CFR21.check_psw_corretta_tentativi AndAlso tentativi >= Info_CFR21.value_psw_corretta_tentativi) Then
            Rifiuta(StringaTesto(5614))
            Exit Sub
        End If
        Dim cifrata As String = Form_Req_Password.Cripta_password(TextBox_Password.Text)
        If cifrata Is Nothing OrElse cifrata <> riga("password").ToString Then
            Esegui(conn, "update hd35ap_s.members_rev1 set retry=@p0 where id=@p1;", tentativi + 1, riga("id"))
            Rifiuta(StringaTesto(5613))
            Exit Sub
        End If
        Esegui(conn, "update hd35ap_s.members_rev1 set retry=0 where id=@p0;", riga("id"))
        Dim ultimaModifica As Date
        Dim scaduta As Boolean = Info_CFR21.check_psw_scadenza AndAlso (Not Date.TryParse(riga("lastwritetime").ToString, ultimaModifica) OrElse ultimaModifica.AddDays(Info_CFR21.value_psw_scadenza) < Now)
        If riga("changepasswordatlogon").ToString = "1" OrElse scaduta Then
            utente = riga
            MostraCambioPassword(True)
            TextBox_NuovaPassword.Select()
            Exit Sub
        End If
        CaricaUtente(riga)
        Concludi()
    End Sub

    Private Sub CambiaPassword(conn As MySqlConnection)
        Dim nuova As String = TextBox_NuovaPassword.Text
        If nuova <> TextBox_ConfermaPassword.Text OrElse nuova = "" OrElse nuova = TextBox_Password.Text OrElse
            (Info_CFR21.check_psw_lunghezza_minima AndAlso nuova.Length < Info_CFR21.value_psw_lunghezza_minima) Then
            MessageBox.Show(StringaTesto(5615), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Dim cifrata As String = Form_Req_Password.Cripta_password(nuova)
        If cifrata Is Nothing Then Exit Sub
        utente("password") = cifrata
        utente("lastwritetime") = Now.ToString("yyyy-MM-dd HH:mm:ss")
        utente("changepasswordatlogon") = 0
        Esegui(conn, "update hd35ap_s.members_rev1 set password=@p0, lastwritetime=@p1, changepasswordatlogon=0 where id=@p2;", utente("password"), utente("lastwritetime"), utente("id"))
        CaricaUtente(utente)
        Concludi()
    End Sub

    Private Sub CaricaUtente(r As DataRow)
        Info_USER = New InfoUser With {
            .id = CInt(r("id")), .login = r("login").ToString, .password = r("password").ToString,
            .description = r("description").ToString, .inactive = r("inactive").ToString,
            .firstname = r("firstname").ToString, .surname = r("surname").ToString, .email = r("email").ToString,
            .profile = r("profile").ToString, .changePasswordAtLogon = r("changepasswordatlogon").ToString,
            .batch = r("batch").ToString, .defaultView = r("defaultview").ToString, .id_guid = r("id_guid").ToString,
            .lastWriteTime = r("lastwritetime").ToString, .en_redatto = r("en_redatto").ToString,
            .en_verificato = r("en_verificato").ToString, .en_approvato = r("en_approvato").ToString,
            .firma = If(TypeOf r("firma") Is Byte(), CType(r("firma"), Byte()), Nothing), .retry = 0}
        If Not IsDBNull(r("date_reg")) Then Info_USER.date_reg = CDate(r("date_reg"))
        fg_utente_provvisorio = False
    End Sub

    Private Sub Concludi()
        ' At start the log-in comes before Shown's connection: the program's connection opens here,
        ' for the audit trail below and the profiles that Shown reads next.
        If Not fg_MySQL_Connect Then MySQL_Connection = NuovaConnessione() : fg_MySQL_Connect = True
        stato_login_21CFR = CInt(Val(Info_USER.profile))
        fg_chiudi_programma = False
        Info_Activity.computer = Environment.MachineName
        Info_Activity.dateActivity = Now
        Info_Activity.login = Info_USER.login
        AuditTrail.AddTo_AuditTrail_MySQL(Info_Activity.dateActivity, Info_Activity.computer, Info_USER.login, StringaTesto(3362), StringaTesto(5616) & " (" & Info_USER.login & ")", "-", "-")
        Me.Close()
    End Sub

    ''' <summary>
    ''' The password asked before a change in the 21 CFR modes, as the setup forms do it: with
    ''' IxteNix FormUserPassw_ScreenSaver, with Part 11 Form_Req_Password must answer 0.
    ''' </summary>
    Friend Shared Function VerificaPasswordUtente() As Boolean
        If fg_CFR21_IxteNix Then
            fg_verify_Password = -2
            FormUserPassw_ScreenSaver.ShowDialog()
            If fg_verify_Password <> 0 Then Return False
        End If
        If fg_CFR21_part11 Then
            fg_verify_Password = -2
            Form_Req_Password.ShowDialog()
            If fg_verify_Password <> 0 Then Return False
        End If
        Return True
    End Function

    Private Sub Rifiuta(testo As String)
        TextBox_Password.Text = ""
        MessageBox.Show(testo, NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub

    Private Sub Button_Exit_Click(sender As Object, e As EventArgs) Handles Button_Exit.Click
        ReinizializzaTimeoutScreenSaver()
        Me.Close()
    End Sub

End Class
