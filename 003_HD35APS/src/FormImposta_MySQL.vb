' Edits the MySQL server connection settings (server, user, password and port), stores them and
' opens the connection the rest of the program uses. The current settings live in a one-row
' DataTable, dataCurr_MySQL, which is written to MySQL_CurrentSession.xml with the password
' encrypted by RijndaelSimple. Named copies go to MySQL_Sessions.xml and are listed in the combo
' box. Load fills the fields from the current file. Any later edit marks the values as modified,
' disables Connect and enables Save. Connect saves the fields, copies them into the shared
' Server_/UserId_/Password_/Port_MySQL_Text values, and then opens the connection from those
' values.
Imports System.Data.SqlClient


Public Class FormImposta_MySQL

    ''' <summary>
    ''' True while Load fills the controls, so the shared change handler ignores the TextChanged and
    ''' ValueChanged events this causes and does not mark the values as modified.
    ''' </summary>
    Private fg_load As Boolean = True
    Private fg_change As Boolean = False
    ''' <summary>
    ''' Resizing or moving the form counts as activity and restarts the screen saver timeout.
    ''' </summary>
    Private Sub Me_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize, Me.Move
        Call ReinizializzaTimeoutScreenSaver()
    End Sub
    Private Sub FormImposta_MySQL_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' This shared flag is set by the change handler and cleared by CaricaLabel and both save
        ' routines.
        If fg_modifyvalue_MySQL_Manager Then
            ' The third button (Cancel) is the default, so pressing Enter keeps the form open. No
            ' closes the form without saving.
            Dim risposta As DialogResult = MessageBox.Show(StringaTesto(1559), NOME_DELTALOG, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button3)
            If risposta = Windows.Forms.DialogResult.Cancel Then
                e.Cancel = True
                Exit Sub
            ElseIf risposta = Windows.Forms.DialogResult.Yes Then
                ' Saving asks for the password as the Save button does; a refused password keeps the form open.
                Button_Save_Click(Button_Save, EventArgs.Empty)
                ' Only the file write clears the flag, so a flag that is still True means the
                ' password step exited before saving.
                If fg_modifyvalue_MySQL_Manager Then
                    e.Cancel = True
                    Exit Sub
                End If
                Button_Connect.Enabled = False
                ' This second save also fills the shared connection values, which the file-only
                ' save leaves unchanged.
                Save_MySQL_CurrentSession()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Sets the texts from StringaTesto, clears both modification flags and disables both buttons.
    ''' It puts one placeholder entry in the combo box, which ElencaSessioni replaces once saved
    ''' sessions exist. Load calls it before reading the file.
    ''' </summary>
    Public Sub CaricaLabel()
        fg_load_setupMySQL_Manager = False
        fg_modifyvalue_MySQL_Manager = False
        '
        Me.Text = StringaTesto(2460)
        '
        Button_Save.Text = StringaTesto(2468)
        Button_Connect.Text = StringaTesto(2477)
        Button_Exit.Text = StringaTesto(1007)
        '
        Button_Connect.Enabled = False
        Button_Save.Enabled = False
        '
        SaveToolStripMenuItem.Text = StringaTesto(2473)
        SaveAsToolStripMenuItem.Text = StringaTesto(2474)
        DeleteToolStripMenuItem.Text = StringaTesto(2475)
        RenameToolStripMenuItem.Text = StringaTesto(2476)
        '
        Panel1B.Visible = True
        '
        Label1B.Text = StringaTesto(2459)
        Label1B_1.Text = StringaTesto(2461)
        Label1B_2.Text = StringaTesto(2462)
        Label1B_3.Text = StringaTesto(2463)
        Label1B_4.Text = StringaTesto(2464)
        Label1B_5.Text = StringaTesto(2465)
        ComboBox1B_1.Items.Clear()
        ComboBox1B_1.Items.Add((StringaTesto(2466)))
        ComboBox1B_1.Text = StringaTesto(2466)
        ComboBox1B_1.Enabled = False
        TextBox1B_3.Text = ""
    End Sub

    ''' <summary>
    ''' The name of the current session, stored in column 1. When it is "", Delete and Rename do
    ''' nothing.
    ''' </summary>
    Dim nomeSessione As String = ""
    ''' <summary>
    ''' Scratch values shared by Load and Save_MySQL_CurrentSession.
    ''' </summary>
    Dim plainText As String
    Dim cipherText As String

    ''' <summary>
    ''' Default values used when the current session file has no row.
    ''' </summary>
    Private Sub SetNewSession()
        TextBox1B_1.Text = "127.0.0.1"
        TextBox1B_2.Text = "root"
        NumericUpDown1B_1.Value = 3306
    End Sub

    Private Sub FormImposta_MySQL_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Call ReinizializzaTimeoutScreenSaver()
        fg_load = True
        ' Setting the same minimum and maximum size fixes the form at 510x380.
        Me.ClientSize = New System.Drawing.Size(510, 380)
        Me.MaximumSize = New System.Drawing.Size(510, 380)
        Me.MinimumSize = New System.Drawing.Size(510, 380)
        '
        Button_Save.Enabled = False
        nomeSessione = ""
        TextBox1B_1.Text = ""
        TextBox1B_2.Text = ""
        TextBox1B_3.Text = ""
        NumericUpDown1B_1.Value = 3306
        Button_Connect.Enabled = False
        CaricaLabel()

        dataCurr_MySQL.Rows.Clear()
        ' Column layout shared by both XML files: 0 is the constant "1", 1 the session name, 2 the
        ' server, 3 the user id, 4 the encrypted password and 5 the port as text.
        dataCurr_MySQL.ReadXml(DirectoryIni & "MySQL_CurrentSession.xml")
        If dataCurr_MySQL.Rows.Count > 0 Then
            Dim Index As Integer = 0
            TextBox1B_1.Text = dataCurr_MySQL.Rows(Index)(2).ToString()
            TextBox1B_2.Text = dataCurr_MySQL.Rows(Index)(3).ToString()
            cipherText = dataCurr_MySQL.Rows(0)(4).ToString()
            ' Uses the same key parameters as Encrypt in the save routines. Both sides must match,
            ' or the stored password cannot be read back.
            plainText = RijndaelSimple.Decrypt(cipherText, passPhrase, saltValue, hashAlgorithm, passwordIterations, initVector, keySize)
            TextBox1B_3.Text = plainText
            ' The port is stored as text. A value outside the NumericUpDown's range makes setting
            ' Value throw.
            NumericUpDown1B_1.Value = Convert.ToDecimal(dataCurr_MySQL.Rows(Index)(5).ToString())
            nomeSessione = dataCurr_MySQL.Rows(0)(1).ToString()
        Else
            SetNewSession()
        End If
        ' fg_load is still True here, so the field changes above did not disable Connect again.
        Button_Connect.Enabled = True
        ElencaSessioni()
        fg_load = False
        ' Runs last, so its restrictions override the button states set above.
        Call Abilitazioni_cfr()
        Exit Sub
    End Sub

    ''' <summary>
    ''' Applies only under fg_CFR21_part11. Profiles "0" and "1" lock the panel and Save, while "2"
    ''' and any other value enable both, including Save when nothing has changed.
    ''' </summary>
    Public Sub Abilitazioni_cfr()

        If Not (fg_CFR21_part11 = True) Then Exit Sub
        Dim fg_enabled = True
        Select Case Info_USER.profile
            Case "0"
                fg_enabled = False
            Case "1"
                fg_enabled = False
            Case "2"
                fg_enabled = True
            Case Else
                fg_enabled = True
        End Select
        Panel1B.Enabled = fg_enabled
        Button_Save.Enabled = fg_enabled

    End Sub
    Public Sub Reset_BackColor()

    End Sub
    Private Sub Seleziona(ByVal num As Integer)

    End Sub

    ''' <summary>
    ''' Expects at least six characters; a shorter string makes Substring throw. With the separator
    ''' "/", "240315" becomes "2024/03/15".
    ''' </summary>
    Private Function ConvertiData(ByVal str As String) As String
        Dim gg As String = "20" & str.Substring(0, 2)
        Dim mm As String = str.Substring(2, 2)
        Dim aa As String = str.Substring(4, 2)
        str = gg & SeparatoreData & mm & SeparatoreData & aa
        Return str
    End Function
    Private Sub Button_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Save.Click
        Call ReinizializzaTimeoutScreenSaver()
        If fg_CFR21_part11 Then

            ' Preset to -2 so that closing the dialog without a verified password counts as a
            ' failure. Only 0 lets the save go on.
            fg_verify_Password = -2
            Form_Req_Password.ShowDialog()
            Select Case fg_verify_Password
                Case 0

                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
            End Select
        End If
        Button_Save.Enabled = False
        Button_Connect.Enabled = True
        Call Save_MySQL_CurrentSession_SU_FILE()
    End Sub

    ''' <summary>
    ''' Writes only the file, from a copy, and leaves dataCurr_MySQL and the shared connection
    ''' values as they were. The running settings therefore change only when Connect is used. Copy
    ''' keeps the schema, and Rows.Clear drops the copied rows before the single new row is added.
    ''' The server name is stored in lower case.
    ''' </summary>
    Private Sub Save_MySQL_CurrentSession_SU_FILE()
        fg_MySQL_Connect = False
        Dim new_dataCurr_MySQL As DataTable = dataCurr_MySQL.Copy
        new_dataCurr_MySQL.Rows.Clear()
        new_dataCurr_MySQL.Rows.Add()
        new_dataCurr_MySQL.Rows(0)(0) = "1"
        new_dataCurr_MySQL.Rows(0)(1) = nomeSessione
        new_dataCurr_MySQL.Rows(0)(2) = TextBox1B_1.Text.ToLowerInvariant
        new_dataCurr_MySQL.Rows(0)(3) = TextBox1B_2.Text
        Dim testoInChiaro As String = TextBox1B_3.Text
        Dim testoCifrato As String = RijndaelSimple.Encrypt(testoInChiaro, passPhrase, saltValue, hashAlgorithm, passwordIterations, initVector, keySize)
        new_dataCurr_MySQL.Rows(0)(4) = testoCifrato

        new_dataCurr_MySQL.Rows(0)(5) = NumericUpDown1B_1.Value.ToString
        ' WriteSchema stores the column definitions, so ReadXml in Load can rebuild the table.
        new_dataCurr_MySQL.WriteXml(DirectoryIni & "MySQL_CurrentSession.xml", XmlWriteMode.WriteSchema)
        fg_change = False
        fg_modifyvalue_MySQL_Manager = False

    End Sub

    ''' <summary>
    ''' Rewrites the in-memory row and the file, then fills the shared connection values from that
    ''' row. The password is decrypted back from the stored text, so the shared value is what a
    ''' later Load would read. Connect, the Save menu, Save As and the closing prompt use this
    ''' routine.
    ''' </summary>
    Private Sub Save_MySQL_CurrentSession()

        fg_MySQL_Connect = False
        dataCurr_MySQL.Rows.Clear()
        dataCurr_MySQL.Rows.Add()
        dataCurr_MySQL.Rows(0)(0) = "1"
        dataCurr_MySQL.Rows(0)(1) = nomeSessione
        dataCurr_MySQL.Rows(0)(2) = TextBox1B_1.Text.ToLowerInvariant
        dataCurr_MySQL.Rows(0)(3) = TextBox1B_2.Text
        plainText = TextBox1B_3.Text
        cipherText = RijndaelSimple.Encrypt(plainText, passPhrase, saltValue, hashAlgorithm, passwordIterations, initVector, keySize)
        dataCurr_MySQL.Rows(0)(4) = cipherText
        dataCurr_MySQL.Rows(0)(5) = NumericUpDown1B_1.Value.ToString
        dataCurr_MySQL.WriteXml(DirectoryIni & "MySQL_CurrentSession.xml", XmlWriteMode.WriteSchema)
        Server_MySQL_Text = dataCurr_MySQL.Rows(0)(2).ToString
        UserId_MySQL_Text = dataCurr_MySQL.Rows(0)(3).ToString
        cipherText = dataCurr_MySQL.Rows(0)(4).ToString
        plainText = RijndaelSimple.Decrypt(cipherText, passPhrase, saltValue, hashAlgorithm, passwordIterations, initVector, keySize)
        Password_MySQL_Text = plainText
        Port_MySQL_Text = dataCurr_MySQL.Rows(0)(5).ToString
        fg_change = False
        fg_modifyvalue_MySQL_Manager = False
    End Sub

    ''' <summary>
    ''' Builds the connection string from the shared values, so Save_MySQL_CurrentSession must run
    ''' first. On success, the status fields in MDIParent1, and in FormViewSQL if its handle exists,
    ''' turn green with "server:port". On failure they turn red and fg_MySQL_Connect stays False.
    ''' </summary>
    Private Sub Start_MySQL_Connection()
        Button_Connect.Enabled = False
        Try
            Dim csb As New MySql.Data.MySqlClient.MySqlConnectionStringBuilder()
            csb("server") = Server_MySQL_Text
            csb("port") = Port_MySQL_Text
            csb("user id") = UserId_MySQL_Text
            csb("password") = Password_MySQL_Text
            ' These are MySQL Connector options: @variables are allowed in SQL text, and zero
            ' dates are read as DateTime.MinValue instead of throwing.
            csb("Allow User Variables") = True
            csb("convert zero datetime") = True
            Dim connStr As String = csb.ConnectionString
            ' The previous connection is disposed before it is replaced, so it does not stay open.
            If MySQL_Connection IsNot Nothing Then MySQL_Connection.Dispose()
            MySQL_Connection = New MySql.Data.MySqlClient.MySqlConnection(connStr)
            MySQL_Connection.Open()
            With MDIParent1
                .MySQL_status.Text = StringaTesto(2481) & " " & Server_MySQL_Text & ":" & Port_MySQL_Text
                .MySQL_status.BackColor = Color.Green
                .MySQL_status.ForeColor = Color.White
            End With

            If FormViewSQL.IsHandleCreated Then
                With FormViewSQL
                    .MySQL_status.Text = StringaTesto(2481) & " " & Server_MySQL_Text & ":" & Port_MySQL_Text
                    .MySQL_status.ToolTipText = StringaTesto(2481) & " " & Server_MySQL_Text
                    .MySQL_status.BackColor = Color.Green
                    .MySQL_status.ForeColor = Color.White
                End With
            End If
        Catch ex As Exception
            MessageBox.Show(StringaTesto(2479) & " " & ex.Message, NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Button_Connect.Enabled = True
            With MDIParent1
                .MySQL_status.Text = StringaTesto(2482)
                .MySQL_status.BackColor = Color.Red
                .MySQL_status.ForeColor = Color.White
            End With
            If FormViewSQL.IsHandleCreated Then
                With FormViewSQL
                    .MySQL_status.Text = StringaTesto(2482)
                    .MySQL_status.ToolTipText = StringaTesto(2482)
                    .MySQL_status.BackColor = Color.Red
                    .MySQL_status.ForeColor = Color.White
                End With
            End If
            fg_MySQL_Connect = False
            Exit Sub
        End Try
        MessageBox.Show(StringaTesto(2480), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Button_Connect.Enabled = True
        fg_MySQL_Connect = True
        ' Reached only after a successful Open, because the Catch block exits. These setup
        ' routines need the open connection.
        MDIParent1.CreoDataBase_StoreProcedure()
        MDIParent1.StoreProcedure_InstrFirmVerColumnChange()
    End Sub
    ''' <summary>
    ''' Runs the password check, saves the fields, connects, then checks the user and the server
    ''' version. VerificaUtente and ControlloVersioneMySQL also run when the connection failed,
    ''' because Start_MySQL_Connection returns no status; exceptions from VerificaUtente are
    ''' swallowed.
    ''' </summary>
    Private Sub Button_Apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Connect.Click
        Call ReinizializzaTimeoutScreenSaver()
        If fg_CFR21_part11 Then

            fg_verify_Password = -2
            Form_Req_Password.ShowDialog()
            Select Case fg_verify_Password
                Case 0

                Case Else
                    MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
            End Select
        End If
        fg_MySQL_Connect = False
        Call Save_MySQL_CurrentSession()
        Call Start_MySQL_Connection()
        ''21 CFR PART 11
        Try
            MDIParent1.VerificaUtente()
        Catch ex As Exception

        End Try
        fg_MySQL_Version57 = ControlloVersioneMySQL()
    End Sub
    ''' <summary>
    ''' Me.Close raises FormClosing, so the unsaved-changes prompt still applies.
    ''' </summary>
    Private Sub Button_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Exit.Click
        Call ReinizializzaTimeoutScreenSaver()
        'exit
        Me.Close()
        Exit Sub
    End Sub
    ''' <summary>
    ''' Unlike the Save button, this asks for no password, and it also updates the shared connection
    ''' values.
    ''' </summary>
    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        Call ReinizializzaTimeoutScreenSaver()
        Call Save_MySQL_CurrentSession()
    End Sub

    ''' <summary>
    ''' A cancelled or blank name stops here. Otherwise the current session takes the new name, and
    ''' any saved row with that name is replaced by a copy of the current row. Saving "Lab" twice
    ''' leaves one "Lab" row.
    ''' </summary>
    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        Call ReinizializzaTimeoutScreenSaver()
        Dim nome As String = ChiediNome("")
        If nome = "" Then Exit Sub
        nomeSessione = nome
        Call Save_MySQL_CurrentSession()
        Dim sessioni As DataTable = LeggiSessioni()
        ' Quotes are doubled for the filter syntax, so Q'A becomes 'Q''A'. Select returns an
        ' array, so rows can be removed while looping.
        For Each riga As DataRow In sessioni.Select("session = '" & nome.Replace("'", "''") & "'")
            sessioni.Rows.Remove(riga)
        Next
        sessioni.ImportRow(dataCurr_MySQL.Rows(0))
        ScriviSessioni(sessioni)
    End Sub

    ''' <summary>
    ''' Removes every saved row with the current name, then empties the current session file. The
    ''' field values stay on screen.
    ''' </summary>
    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        Call ReinizializzaTimeoutScreenSaver()
        If nomeSessione = "" Then Exit Sub
        Dim sessioni As DataTable = LeggiSessioni()
        For Each riga As DataRow In sessioni.Select("session = '" & nomeSessione.Replace("'", "''") & "'")
            sessioni.Rows.Remove(riga)
        Next
        ScriviSessioni(sessioni)
        ' The deleted session is no longer the current one, so the next start asks for a session.
        nomeSessione = ""
        dataCurr_MySQL.Rows.Clear()
        dataCurr_MySQL.WriteXml(DirectoryIni & "MySQL_CurrentSession.xml", XmlWriteMode.WriteSchema)
    End Sub

    ''' <summary>
    ''' Renames every saved row that has the current name. The current file is rewritten only when
    ''' it holds a row.
    ''' </summary>
    Private Sub RenameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RenameToolStripMenuItem.Click
        Call ReinizializzaTimeoutScreenSaver()
        If nomeSessione = "" Then Exit Sub
        Dim nome As String = ChiediNome(nomeSessione)
        If nome = "" Then Exit Sub
        Dim sessioni As DataTable = LeggiSessioni()
        For Each riga As DataRow In sessioni.Select("session = '" & nomeSessione.Replace("'", "''") & "'")
            riga(1) = nome
        Next
        ScriviSessioni(sessioni)
        nomeSessione = nome
        If dataCurr_MySQL.Rows.Count > 0 Then
            dataCurr_MySQL.Rows(0)(1) = nome
            dataCurr_MySQL.WriteXml(DirectoryIni & "MySQL_CurrentSession.xml", XmlWriteMode.WriteSchema)
        End If
        ElencaSessioni()
    End Sub

    ''' <summary>The name typed in FormRenameMySQL, or "" when it is closed without OK.</summary>
    Private Function ChiediNome(attuale As String) As String
        ' The text is trimmed, so a name made only of spaces returns "" and is treated like a
        ' cancel.
        Dim f As New FormRenameMySQL
        f.TextBox1.Text = attuale
        If f.ShowDialog() <> DialogResult.OK Then Return ""
        Return f.TextBox1.Text.Trim
    End Function

    ''' <summary>The saved sessions (DirectoryIni\MySQL_Sessions.xml), one row each as in the current session file.</summary>
    Private Function LeggiSessioni() As DataTable
        ' Clone copies the columns without rows, so the sessions file is read with the current
        ' file's layout. A missing file gives an empty table.
        Dim sessioni As DataTable = dataCurr_MySQL.Clone
        If IO.File.Exists(DirectoryIni & "MySQL_Sessions.xml") Then sessioni.ReadXml(DirectoryIni & "MySQL_Sessions.xml")
        Return sessioni
    End Function

    Private Sub ScriviSessioni(sessioni As DataTable)
        sessioni.WriteXml(DirectoryIni & "MySQL_Sessions.xml", XmlWriteMode.WriteSchema)
        ElencaSessioni()
    End Sub

    ''' <summary>ComboBox1B_1 lists the saved sessions and shows the current one.</summary>
    Private Sub ElencaSessioni()
        ' With no saved sessions, the placeholder from CaricaLabel stays and the combo box stays
        ' disabled. The items follow the file's row order, which the selection handler relies on.
        Dim sessioni As DataTable = LeggiSessioni()
        If sessioni.Rows.Count = 0 Then Exit Sub
        ComboBox1B_1.Items.Clear()
        For Each riga As DataRow In sessioni.Rows
            ComboBox1B_1.Items.Add(riga(1).ToString)
        Next
        ComboBox1B_1.Text = nomeSessione
        ComboBox1B_1.Enabled = True
    End Sub

    ''' <summary>Choosing a saved session fills the fields; Save or Connect makes it the current one.</summary>
    Private Sub ComboBox1B_1_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles ComboBox1B_1.SelectionChangeCommitted
        ' SelectedIndex is mapped back to a row by re-reading the file in the same order. Filling
        ' the fields fires the change handler, which enables Save and disables Connect.
        Dim riga As DataRow = LeggiSessioni().Rows(ComboBox1B_1.SelectedIndex)
        nomeSessione = riga(1).ToString
        TextBox1B_1.Text = riga(2).ToString
        TextBox1B_2.Text = riga(3).ToString
        TextBox1B_3.Text = RijndaelSimple.Decrypt(riga(4).ToString, passPhrase, saltValue, hashAlgorithm, passwordIterations, initVector, keySize)
        NumericUpDown1B_1.Value = Convert.ToDecimal(riga(5).ToString)
    End Sub

    ''' <summary>
    ''' Any edit made after loading marks the values as modified. Connect stays disabled until Save
    ''' is clicked, which enables it again.
    ''' </summary>
    Private Sub ComboBox1B_1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1B_1.SelectedIndexChanged, NumericUpDown1B_1.ValueChanged, TextBox1B_2.TextChanged, TextBox1B_3.TextChanged, TextBox1B_1.TextChanged
        Call ReinizializzaTimeoutScreenSaver()
        If fg_load Then Exit Sub
        fg_modifyvalue_MySQL_Manager = True
        Button_Connect.Enabled = False
        Button_Save.Enabled = True
    End Sub


    ''' <summary>
    ''' Any click on the form or its controls restarts the screen saver timeout.
    ''' </summary>
    Private Sub FormImposta_MySQL_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick, Button_Save.MouseClick, Button_Exit.MouseClick, Button_Connect.MouseClick, Panel1B.MouseClick, Label1B.MouseClick, Label1B_1.MouseClick, Label1B_2.MouseClick, Label1B_3.MouseClick, Label1B_4.MouseClick, Label1B_5.MouseClick, NumericUpDown1B_1.MouseClick, TextBox1B_2.MouseClick, TextBox1B_3.MouseClick, TextBox1B_1.MouseClick, ComboBox1B_1.MouseClick, PictureBox23.MouseClick
        Call ReinizializzaTimeoutScreenSaver()
    End Sub
End Class
