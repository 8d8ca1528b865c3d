Imports MySql.Data.MySqlClient

''' <summary>
''' Signed documents (toolbar "PDF Viewer", IxteNix or 21 CFR Part 11): the rows of
''' hd35ap_s.documents where the logged user is the drafter, verifier or approver. Apri opens the
''' document's file (column name, under DirectoryIni) in the system PDF viewer. Firma signs the
''' user's pending step after the password check: drafting first, then verification (verified 1
''' or not 2, answered in FormVerificaReport), then approval of a verified document (fg_red, fg_ver,
''' fg_app with their dates); status counts the signatures done.
''' </summary>
Public Class FormViewPDF

    Private documenti As New DataTable

    Private Sub FormViewPDF_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = StringaTesto(4096)
        Button_Apri.Text = StringaTesto(5644)
        Button_Firma.Text = StringaTesto(4079)
        Button_Exit.Text = StringaTesto(1007)
        CaricaDocumenti()
    End Sub

    Private Sub CaricaDocumenti()
        documenti = New DataTable
        Try
            Using da As New MySqlDataAdapter("select * from hd35ap_s.documents where login_red = @login or login_ver = @login or login_app = @login order by id;", MySQL_Connection)
                da.SelectCommand.Parameters.AddWithValue("@login", Info_USER.login)
                da.Fill(documenti)
            End Using
        Catch ex As MySqlException
        End Try
        DataGridView1.DataSource = documenti
    End Sub

    Private Function Selezionato() As DataRow
        If DataGridView1.CurrentRow Is Nothing Then Return Nothing
        Dim r As DataRow = CType(DataGridView1.CurrentRow.DataBoundItem, DataRowView).Row
        With Info_PDF
            .id = CLng(r("id"))
            .fg_red = CInt(Val(r("fg_red").ToString)) : .date_red = r("date_red").ToString : .login_red = r("login_red").ToString
            .fg_ver = CInt(Val(r("fg_ver").ToString)) : .date_ver = r("date_ver").ToString : .login_ver = r("login_ver").ToString
            .fg_app = CInt(Val(r("fg_app").ToString)) : .date_app = r("date_app").ToString : .login_app = r("login_app").ToString
            .status = CInt(Val(r("status").ToString))
            .name = If(r.Table.Columns.Contains("name"), r("name").ToString, "")
        End With
        Return r
    End Function

    Private Sub Button_Apri_Click(sender As Object, e As EventArgs) Handles Button_Apri.Click, DataGridView1.CellDoubleClick
        ReinizializzaTimeoutScreenSaver()
        If Selezionato() Is Nothing OrElse Info_PDF.name = "" Then Exit Sub
        Dim file As String = If(IO.Path.IsPathRooted(Info_PDF.name), Info_PDF.name, DirectoryIni & Info_PDF.name)
        Try
            Process.Start(New ProcessStartInfo(file) With {.UseShellExecute = True})
        Catch ex As Exception
            MessageBox.Show(ex.Message, NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub Button_Firma_Click(sender As Object, e As EventArgs) Handles Button_Firma.Click
        ReinizializzaTimeoutScreenSaver()
        If Selezionato() Is Nothing Then Exit Sub
        Dim utente As String = Info_USER.login
        Dim passo As String
        With Info_PDF
            If .login_red = utente AndAlso .fg_red = 0 Then
                passo = "red" : fg_Red_Ver_App = 1 : rdt = utente
            ElseIf .login_ver = utente AndAlso .fg_red = 1 AndAlso .fg_ver = 0 Then
                passo = "ver" : fg_Red_Ver_App = 2 : vfc = utente
            ElseIf .login_app = utente AndAlso .fg_ver = 1 AndAlso .fg_app = 0 Then
                passo = "app" : fg_Red_Ver_App = 3 : apr = utente
            Else
                MessageBox.Show(StringaTesto(4095), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        End With
        ' The verifier answers in FormVerificaReport (verified 1, not verified 2), which asks the
        ' password of the 21 CFR modes itself; the other steps sign after the password check.
        Dim esito As Integer = 1
        If passo = "ver" Then
            Info_PDF.fg_ver = 0
            FormVerificaReport.ShowDialog()
            esito = Info_PDF.fg_ver
            If esito = 0 Then Exit Sub
        ElseIf Not Form_account_user.VerificaPasswordUtente() Then
            MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Try
            Using cmd As New MySqlCommand("update hd35ap_s.documents set fg_" & passo & "=@esito, date_" & passo & "=@data, status=status+1 where id=@id and login_" & passo & "=@login;", MySQL_Connection)
                cmd.Parameters.AddWithValue("@esito", esito)
                cmd.Parameters.AddWithValue("@data", Now)
                cmd.Parameters.AddWithValue("@id", Info_PDF.id)
                cmd.Parameters.AddWithValue("@login", utente)
                cmd.ExecuteNonQuery()
            End Using
        Catch ex As MySqlException
            MessageBox.Show(ex.Message, NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        AuditTrail.AddTo_AuditTrail_MySQL(Now, Environment.MachineName, utente, Me.Text, Info_PDF.id.ToString & " " & Info_PDF.name, "fg_" & passo & "=0", "fg_" & passo & "=" & esito)
        CaricaDocumenti()
    End Sub

    Private Sub Button_Exit_Click(sender As Object, e As EventArgs) Handles Button_Exit.Click
        ReinizializzaTimeoutScreenSaver()
        Me.Close()
    End Sub

End Class
