Imports MySql.Data.MySqlClient

''' <summary>
''' Tools > setupUser (21 CFR Part 11): the users of hd35ap_s.members_rev1. Selecting a row loads
''' it; Nuovo clears the fields for a new user. Save is for profile 2 only and asks the password of
''' the logged user (Form_Req_Password); it stores the password encrypted as the log-in checks it,
''' resets the wrong-attempt count and writes the change to the audit trail (old_user/new_user).
''' </summary>
Public Class FormUserManagement

    ''' <summary>
    ''' Holds every row of hd35ap_s.members_rev1 as last loaded by CaricaUtenti. Button_Save_Click
    ''' also uses it to find duplicate logins and to count the existing users.
    ''' </summary>
    Private utenti As New DataTable
    ''' <summary>
    ''' A value of 0 means the form holds a new user. Any other value is the id of the row picked in
    ''' the grid. It decides between insert and update, and whether an empty password is allowed.
    ''' </summary>
    Private idCorrente As Integer = 0

    Private Sub FormUserManagement_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = StringaTesto(1951)
        Label_Login.Text = StringaTesto(3365)
        Label_Password.Text = StringaTesto(3366)
        Label_ConfirmPassword.Text = StringaTesto(5612)
        Label_Description.Text = StringaTesto(5618)
        Label_Nome.Text = StringaTesto(5619)
        Label_Cognome.Text = StringaTesto(5620)
        Label_Email.Text = StringaTesto(5621)
        Label_profile.Text = StringaTesto(5622)
        Label_stato.Text = StringaTesto(5623)
        CheckBox_changePassword.Text = StringaTesto(5625)
        CheckBox_en_redatto.Text = StringaTesto(3699)
        CheckBox_en_verificato.Text = StringaTesto(3700)
        CheckBox_en_approvato.Text = StringaTesto(3701)
        Button_Firma.Text = StringaTesto(4079)
        Button_Nuovo.Text = StringaTesto(5626)
        Button_Save.Text = StringaTesto(2468)
        Button_Exit.Text = StringaTesto(1007)
        ComboBox_profile.Items.AddRange({StringaTesto(5627), StringaTesto(5628), StringaTesto(5629)})
        ComboBox_stato.Items.AddRange({StringaTesto(5630), StringaTesto(5631)})
        ' Only profile "2" may save. Button_Save_Click checks this again, so the rule holds even
        ' if the button is enabled some other way.
        Button_Save.Enabled = (Info_USER.profile = "2")
        ' The data loads first, then Nuovo takes the first old_user snapshot from the empty form.
        CaricaUtenti()
        Nuovo()
    End Sub

    Private Sub CaricaUtenti()
        utenti = New DataTable
        ' With no connection, utenti stays empty and the grid is not bound again.
        If Not fg_MySQL_Connect Then Exit Sub
        ' A failed query is ignored: the grid gets whatever Fill loaded, which may be no rows at
        ' all.
        Try
            Using da As New MySqlDataAdapter("select * from hd35ap_s.members_rev1 order by login;", MySQL_Connection)
                da.Fill(utenti)
            End Using
        Catch ex As MySqlException
        End Try
        DataGridView1.DataSource = utenti
        For Each colonna As DataGridViewColumn In DataGridView1.Columns
            ' Only six columns are shown. The password, signature, retry and permission columns
            ' stay in the DataRow, where CellClick reads them.
            colonna.Visible = {"login", "firstname", "surname", "email", "profile", "inactive"}.Contains(colonna.Name)
        Next
    End Sub

    Private Sub Nuovo()
        idCorrente = 0
        For Each t As TextBox In {TextBox_Login, TextBox_Password, TextBox_ConfirmPassword, TextBox_Description, TextBox_Nome, TextBox_Cognome, TextBox_Email}
            t.Text = ""
        Next
        ' Login can be typed only for a new user. The update statement never changes login, so
        ' CellClick makes the field read-only.
        TextBox_Login.ReadOnly = False
        ComboBox_profile.SelectedIndex = 0
        ComboBox_stato.SelectedIndex = 0
        ' New users default to changing their password at logon.
        CheckBox_changePassword.Checked = True
        CheckBox_en_redatto.Checked = False
        CheckBox_en_verificato.Checked = False
        CheckBox_en_approvato.Checked = False
        PictureBox_firma.Image = Nothing
        PictureBox_firma.Tag = Nothing
        Label_numero_retry.Text = ""
        ' This is the audit trail's "before" value. For a new user it holds empty fields and index
        ' 0 in both combos.
        old_user = Descrivi()
    End Sub

    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ReinizializzaTimeoutScreenSaver()
        ' A click on the column header has RowIndex -1.
        If e.RowIndex < 0 Then Exit Sub
        ' The grid is bound to a DataTable, so each bound item is a DataRowView.
        Dim r As DataRow = CType(DataGridView1.Rows(e.RowIndex).DataBoundItem, DataRowView).Row
        idCorrente = CInt(r("id"))
        TextBox_Login.Text = r("login").ToString
        TextBox_Login.ReadOnly = True
        ' The password fields start empty. Saving an existing user with them still empty keeps the
        ' stored password.
        TextBox_Password.Text = ""
        TextBox_ConfirmPassword.Text = ""
        TextBox_Description.Text = r("description").ToString
        TextBox_Nome.Text = r("firstname").ToString
        TextBox_Cognome.Text = r("surname").ToString
        TextBox_Email.Text = r("email").ToString
        ' The profile is clamped to the three combo items. For example, "5" gives 2, "-1" gives 0,
        ' and text that Val reads as 0 gives 0.
        ComboBox_profile.SelectedIndex = Math.Max(0, Math.Min(2, CInt(Val(r("profile").ToString))))
        ' Only "0" shows the first state. Any other value, including an empty or null one, shows
        ' the second.
        ComboBox_stato.SelectedIndex = If(r("inactive").ToString = "0", 0, 1)
        CheckBox_changePassword.Checked = (r("changepasswordatlogon").ToString = "1")
        CheckBox_en_redatto.Checked = (r("en_redatto").ToString = "1")
        CheckBox_en_verificato.Checked = (r("en_verificato").ToString = "1")
        CheckBox_en_approvato.Checked = (r("en_approvato").ToString = "1")
        Label_numero_retry.Text = StringaTesto(5624) & ": " & r("retry").ToString
        ' The Tag holds the signature bytes that Save writes back. Null, non-byte values and
        ' arrays of one byte or fewer count as no signature.
        PictureBox_firma.Tag = If(TypeOf r("firma") Is Byte() AndAlso CType(r("firma"), Byte()).Length > 1, r("firma"), Nothing)
        PictureBox_firma.Image = If(PictureBox_firma.Tag Is Nothing, Nothing, Image.FromStream(New IO.MemoryStream(CType(PictureBox_firma.Tag, Byte()))))
        ' The snapshot is taken after loading, so the audit trail compares against the stored
        ' values.
        old_user = Descrivi()
    End Sub

    ''' <summary>
    ''' Captures the form as shown: the state as its combo text, the profile as its index, and the
    ''' check boxes as "True" or "False".
    ''' </summary>
    Private Function Descrivi() As UserDescription
        Return New UserDescription With {
            .TextBox_Login = TextBox_Login.Text, .TextBox_Description = TextBox_Description.Text,
            .ComboBox_stato = ComboBox_stato.Text, .TextBox_Nome = TextBox_Nome.Text, .TextBox_Cognome = TextBox_Cognome.Text,
            .TextBox_Email = TextBox_Email.Text, .TextBox_profile = ComboBox_profile.SelectedIndex.ToString, .TextBox_id = idCorrente.ToString,
            .CheckBox_en_redatto = CheckBox_en_redatto.Checked.ToString, .CheckBox_en_verificato = CheckBox_en_verificato.Checked.ToString,
            .CheckBox_en_approvato = CheckBox_en_approvato.Checked.ToString, .Label_numero_retry = Label_numero_retry.Text}
    End Function

    ''' <summary>
    ''' Joins ten fields with ";" for the audit trail. It leaves out id and the retry label. A user
    ''' with profile 1 and only the drafting permission ends in ";1;True;False;False".
    ''' </summary>
    Private Shared Function Testo(u As UserDescription) As String
        With u
            Return String.Join(";", { .TextBox_Login, .TextBox_Description, .ComboBox_stato, .TextBox_Nome, .TextBox_Cognome, .TextBox_Email, .TextBox_profile, .CheckBox_en_redatto, .CheckBox_en_verificato, .CheckBox_en_approvato})
        End With
    End Function

    Private Sub Button_Nuovo_Click(sender As Object, e As EventArgs) Handles Button_Nuovo.Click
        ReinizializzaTimeoutScreenSaver()
        Nuovo()
    End Sub

    Private Sub Button_Firma_Click(sender As Object, e As EventArgs) Handles Button_Firma.Click
        ReinizializzaTimeoutScreenSaver()
        Using dlg As New OpenFileDialog
            dlg.Filter = "Image|*.png;*.jpg;*.bmp"
            If dlg.ShowDialog() <> DialogResult.OK Then Exit Sub
            ' The raw file bytes in Tag are what Save stores. The image is only for display.
            PictureBox_firma.Tag = IO.File.ReadAllBytes(dlg.FileName)
            PictureBox_firma.Image = Image.FromStream(New IO.MemoryStream(CType(PictureBox_firma.Tag, Byte())))
        End Using
    End Sub

    Private Sub Button_Save_Click(sender As Object, e As EventArgs) Handles Button_Save.Click
        ReinizializzaTimeoutScreenSaver()
        If Info_USER.profile <> "2" OrElse Not fg_MySQL_Connect Then Exit Sub
        ' Il primo utente di IxteNix si crea con l'utente di fabbrica (FormUserPassw_ScreenSaver).
        fg_crea_nuovo_utente = fg_CFR21_IxteNix AndAlso utenti.Rows.Count = 0
        ' The logged-in user's own password must be confirmed before any change is written.
        If Not Form_account_user.VerificaPasswordUtente() Then
            MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Dim login As String = TextBox_Login.Text.Trim
        Dim password As String = TextBox_Password.Text
        ' The login must not be empty, both passwords must match, and a new user needs a password.
        ' The minimum length applies only when it is enabled and a password was typed. For
        ' example, with a minimum of 8, "abc" is rejected, while an update with both fields empty
        ' passes.
        If login = "" OrElse password <> TextBox_ConfirmPassword.Text OrElse (idCorrente = 0 AndAlso password = "") OrElse
            (password <> "" AndAlso Info_CFR21.check_psw_lunghezza_minima AndAlso password.Length < Info_CFR21.value_psw_lunghezza_minima) Then
            MessageBox.Show(StringaTesto(5615), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' Cifrata come la verifica la login della modalità: IxteNix FormUserPassw_ScreenSaver, Part 11 Form_account_user.
        Dim cifrata As String = If(fg_CFR21_IxteNix, FormUserPassw_ScreenSaver.Cripta_password(password), Form_Req_Password.Cripta_password(password))
        ' If encryption returns Nothing, the save stops without a message.
        If cifrata Is Nothing Then Exit Sub
        ' Duplicates are checked only for new users, against the loaded rows. Quotes are doubled
        ' for the Select filter syntax, so O'Neil becomes 'O''Neil'.
        If idCorrente = 0 AndAlso utenti.Select("login = '" & login.Replace("'", "''") & "'").Length > 0 Then
            MessageBox.Show(StringaTesto(5633), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Dim sql As String
        If idCorrente = 0 Then
            ' An insert starts retry at 0, sets batch and defaultview empty, and gives a fresh
            ' GUID.
            sql = "insert into hd35ap_s.members_rev1 (date_reg,login,password,description,inactive,firstname,surname,email,profile,changepasswordatlogon,batch,defaultview,id_guid,lastwritetime,en_redatto,en_verificato,en_approvato,firma,retry) " &
                  "values (@date_reg,@login,@password,@description,@inactive,@firstname,@surname,@email,@profile,@change,'','',@id_guid,@lastwritetime,@en_redatto,@en_verificato,@en_approvato,@firma,0);"
        Else
            ' An update never touches login, date_reg or id_guid, and it resets retry to 0. The
            ' password and lastwritetime change only when a new password was typed.
            sql = "update hd35ap_s.members_rev1 set description=@description, inactive=@inactive, firstname=@firstname, surname=@surname, email=@email, profile=@profile, changepasswordatlogon=@change, " &
                  "en_redatto=@en_redatto, en_verificato=@en_verificato, en_approvato=@en_approvato, firma=@firma, retry=0" &
                  If(password <> "", ", password=@password, lastwritetime=@lastwritetime", "") & " where id=@id;"
        End If
        Try
            Using cmd As New MySqlCommand(sql, MySQL_Connection)
                With cmd.Parameters
                    ' Both statements share one parameter set. Each uses the names its own text
                    ' contains.
                    .AddWithValue("@id", idCorrente)
                    .AddWithValue("@date_reg", Now)
                    .AddWithValue("@login", login)
                    .AddWithValue("@password", cifrata)
                    .AddWithValue("@description", TextBox_Description.Text)
                    .AddWithValue("@inactive", ComboBox_stato.SelectedIndex)
                    .AddWithValue("@firstname", TextBox_Nome.Text)
                    .AddWithValue("@surname", TextBox_Cognome.Text)
                    .AddWithValue("@email", TextBox_Email.Text)
                    .AddWithValue("@profile", ComboBox_profile.SelectedIndex)
                    .AddWithValue("@change", If(CheckBox_changePassword.Checked, 1, 0))
                    .AddWithValue("@id_guid", Guid.NewGuid().ToString)
                    ' lastwritetime goes in as formatted text, while date_reg is passed as a
                    ' DateTime.
                    .AddWithValue("@lastwritetime", Now.ToString("yyyy-MM-dd HH:mm:ss"))
                    .AddWithValue("@en_redatto", If(CheckBox_en_redatto.Checked, 1, 0))
                    .AddWithValue("@en_verificato", If(CheckBox_en_verificato.Checked, 1, 0))
                    .AddWithValue("@en_approvato", If(CheckBox_en_approvato.Checked, 1, 0))
                    ' No signature in Tag stores a database null.
                    .AddWithValue("@firma", If(PictureBox_firma.Tag, CObj(DBNull.Value)))
                End With
                cmd.ExecuteNonQuery()
            End Using
        Catch ex As MySqlException
            ' On failure no audit row is written, and the form keeps what was typed.
            MessageBox.Show(ex.Message, NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        ' This is the "after" snapshot, taken only once the write has succeeded.
        new_user = Descrivi()
        ' The form title is used as the action and the typed login as the target.
        AuditTrail.AddTo_AuditTrail_MySQL(Now, Environment.MachineName, Info_USER.login, StringaTesto(1951), login, Testo(old_user), Testo(new_user))
        ' The list is reloaded so a new user appears, then Nuovo resets the form and old_user.
        CaricaUtenti()
        Nuovo()
    End Sub

    Private Sub Button_Exit_Click(sender As Object, e As EventArgs) Handles Button_Exit.Click
        ReinizializzaTimeoutScreenSaver()
        Me.Close()
    End Sub

End Class
