Imports MySql.Data.MySqlClient

''' <summary>
''' Dialog of FormViewSQL's PDF export: the options of DocumentPdf plus the graph layout, the
''' daily statistics and, in 21 CFR Part 11 mode, the signers chosen among the users enabled to
''' draft, verify or approve (members_rev1) and the drafter's stored signature. OK hands every
''' option to FormViewSQL through the globals of the same names and sets fg_stampa_report to 1;
''' closing otherwise leaves the export cancelled. The signature is the logged user's own, and
''' only after his password.
''' </summary>
Public Class DocumentPdf_Setup

    ''' <summary>
    ''' Signatures keyed by the drafter combo's item text. Only the logged user's row is stored here
    ''' (see CaricaFirmatari), so a lookup for any other drafter fails.
    ''' </summary>
    Private firme As New Dictionary(Of String, Byte())

    ''' <summary>
    ''' Adds the export's own labels and swaps the plain signer text boxes for the CFR signer
    ''' combos. Exactly one of the two sets is visible, chosen by fg_CFR21_part11.
    ''' </summary>
    Private Sub DocumentPdf_Setup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CheckBox_Y_axis.Text = StringaTesto(5655)
        CheckBox_one_graph.Text = StringaTesto(5656)
        CheckBox_stampa_statistica_giornaliera.Text = StringaTesto(5657)
        CheckBox_MKT_giornaliero.Text = StringaTesto(5658)
        CheckBox_redatto_cfr.Text = StringaTesto(3699)
        CheckBox_verificato_cfr.Text = StringaTesto(3700)
        CheckBox_approvato_cfr.Text = StringaTesto(3701)
        CheckBox_firma_cfr.Text = StringaTesto(4079)
        For Each c As Control In {CheckBox_redatto, TextBox_redatto, CheckBox_verificato, TextBox_verificato, CheckBox_approvato, TextBox_approvato}
            c.Visible = Not fg_CFR21_part11
        Next
        For Each c As Control In {CheckBox_redatto_cfr, ComboBox_redatto_cfr, CheckBox_verificato_cfr, ComboBox_verificato_cfr, CheckBox_approvato_cfr, ComboBox_approvato_cfr, CheckBox_firma_cfr, PictureBox_firma_cfr}
            c.Visible = fg_CFR21_part11
        Next
        ' The signer lists are read only in CFR mode. Outside it the combos stay empty, so Nome
        ' and Login give "" in Conferma.
        If fg_CFR21_part11 Then CaricaFirmatari()
    End Sub

    Private Sub CaricaFirmatari()
        Dim utenti As New DataTable
        ' A MySQL error leaves utenti empty. The combos are still cleared, so no signer can be
        ' picked and the signature check in Conferma refuses OK.
        Try
            Using da As New MySqlDataAdapter("select login, firstname, surname, en_redatto, en_verificato, en_approvato, firma from hd35ap_s.members_rev1 where inactive = 0 order by login;", MySQL_Connection)
                da.Fill(utenti)
            End Using
        Catch ex As MySqlException
        End Try
        firme.Clear()
        For Each combo As ComboBox In {ComboBox_redatto_cfr, ComboBox_verificato_cfr, ComboBox_approvato_cfr}
            combo.DropDownStyle = ComboBoxStyle.DropDownList
            combo.Items.Clear()
        Next
        For Each r As DataRow In utenti.Rows
            ' Item text is "firstname surname (login)", e.g. "John Doe (jdoe)". Nome and Login
            ' later split this text back into its two parts.
            Dim nome As String = (r("firstname").ToString & " " & r("surname").ToString).Trim & " (" & r("login").ToString & ")"
            ' The flags are compared as the text "1", so one user may appear in any of the three
            ' lists at once.
            If r("en_redatto").ToString = "1" Then ComboBox_redatto_cfr.Items.Add(nome)
            If r("en_verificato").ToString = "1" Then ComboBox_verificato_cfr.Items.Add(nome)
            If r("en_approvato").ToString = "1" Then ComboBox_approvato_cfr.Items.Add(nome)
            ' A signature is kept only for the logged user's own row, and only when the column
            ' holds bytes; a DBNull signature is skipped.
            If r("login").ToString = Info_USER.login AndAlso TypeOf r("firma") Is Byte() Then firme(nome) = CType(r("firma"), Byte())
        Next
    End Sub

    ''' <summary>
    ''' Takes the text after the last "(" and strips the closing ")": "John Doe (jdoe)" gives
    ''' "jdoe". Nothing, or text not ending in ")", gives "".
    ''' </summary>
    Private Shared Function Login(voce As String) As String
        If voce Is Nothing OrElse Not voce.EndsWith(")") Then Return ""
        Return voce.Substring(voce.LastIndexOf("("c) + 1).TrimEnd(")"c)
    End Function

    ''' <summary>
    ''' Takes the text before the last "(", trimmed: "John Doe (jdoe)" gives "John Doe". Without "("
    ''' it gives "".
    ''' </summary>
    Private Shared Function Nome(voce As String) As String
        If voce Is Nothing OrElse voce.LastIndexOf("(") < 0 Then Return ""
        Return voce.Substring(0, voce.LastIndexOf("(")).Trim
    End Function

    ''' <summary>
    ''' Replaces the base OK: no PDF is written here. The options go to globals for FormViewSQL,
    ''' which prints once fg_stampa_report is 1.
    ''' </summary>
    Protected Overrides Sub Conferma()
        ' Starts from the blank image; the stored signature replaces it only after both checks
        ' below pass.
        Image_Stream = Image_StreamWhite
        If fg_CFR21_part11 AndAlso CheckBox_firma_cfr.Checked Then
            Dim firma As Byte() = Nothing
            ' The selected drafter must be the logged user with a stored signature. Otherwise the
            ' dialog stays open, and fg_stampa_report keeps its value.
            If Not firme.TryGetValue(CStr(ComboBox_redatto_cfr.SelectedItem), firma) Then
                MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            ' Even with a signature found, the user's password must be confirmed before it is
            ' used.
            If Not Form_account_user.VerificaPasswordUtente() Then
                MessageBox.Show(StringaTesto(2742), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            Image_Stream = firma
        End If
        fg_CheckBox_stampa_copertina = CheckBox_stampa_copertina.Checked
        fg_CheckBox_stampa_grafici = CheckBox_stampa_grafici.Checked
        fg_CheckBox_stampa_statistica = CheckBox_stampa_statistica.Checked
        fg_CheckBox_stampa_dati = CheckBox_stampa_dati.Checked
        fg_CheckBox_datetime = CheckBox_datetime.Checked
        fg_CheckBox_titolo = CheckBox_titolo.Checked : Variabili.TextBox_titolo = TextBox_titolo.Text
        fg_CheckBox_sottotitolo = CheckBox_sottotitolo.Checked : Variabili.TextBox_sottotitolo = TextBox_sottotitolo.Text
        fg_CheckBox_titolo_note = CheckBox_titolo_note.Checked : Variabili.TextBox_titolo_note = TextBox_titolo_note.Text
        ' the notes keep their lines as "#", the separator FormViewSQL turns back into line breaks
        fg_CheckBox_testo_note = CheckBox_testo_note.Checked : Variabili.TextBox_testo_note = TextBox_testo_note.Text.Replace(vbCrLf, "#")
        fg_CheckBox_redatto = CheckBox_redatto.Checked : Variabili.TextBox_redatto = TextBox_redatto.Text
        fg_CheckBox_verificato = CheckBox_verificato.Checked : Variabili.TextBox_verificato = TextBox_verificato.Text
        fg_CheckBox_approvato = CheckBox_approvato.Checked : Variabili.TextBox_approvato = TextBox_approvato.Text
        Variabili.TextBox_header_1 = TextBox_header_1.Text
        Variabili.TextBox_header_2 = TextBox_header_2.Text
        Variabili.TextBox_header_3 = TextBox_header_3.Text
        Variabili.TextBox_footer = TextBox_footer.Text
        fg_CheckBox_username = CheckBox_username.Checked : Variabili.TextBox_username = TextBox_username.Text
        fg_CheckBox_nome_cognome = CheckBox_nome_cognome.Checked : Variabili.TextBox_nome_cognome = TextBox_nome_cognome.Text
        fg_CheckBox_Y_axis = CheckBox_Y_axis.Checked
        fg_CheckBox_one_graph = CheckBox_one_graph.Checked
        fg_CheckBox_stampa_statistica_giornaliera = CheckBox_stampa_statistica_giornaliera.Checked
        fg_CheckBox_MKT_giornaliero = CheckBox_MKT_giornaliero.Checked
        ' Only the display name reaches the report. The login is kept separately in rdt, vfc and
        ' apr below.
        fg_CheckBox_redatto_cfr = CheckBox_redatto_cfr.Checked : Variabili.ComboBox_redatto_cfr = Nome(CStr(ComboBox_redatto_cfr.SelectedItem))
        fg_CheckBox_verificato_cfr = CheckBox_verificato_cfr.Checked : Variabili.ComboBox_verificato_cfr = Nome(CStr(ComboBox_verificato_cfr.SelectedItem))
        fg_CheckBox_approvato_cfr = CheckBox_approvato_cfr.Checked : Variabili.ComboBox_approvato_cfr = Nome(CStr(ComboBox_approvato_cfr.SelectedItem))
        ' This global receives the drafter's login, not an image; the signature bytes travel in
        ' Image_Stream.
        fg_CheckBox_firma_cfr = CheckBox_firma_cfr.Checked : Variabili.PictureBox_firma_cfr = Login(CStr(ComboBox_redatto_cfr.SelectedItem))
        ' Logins of the three signers; each is "" when its combo has no selection.
        rdt = Login(CStr(ComboBox_redatto_cfr.SelectedItem))
        vfc = Login(CStr(ComboBox_verificato_cfr.SelectedItem))
        apr = Login(CStr(ComboBox_approvato_cfr.SelectedItem))
        ' Set last, after every option global is written, and it marks the export as confirmed.
        fg_stampa_report = 1
        Me.Close()
    End Sub

    Private Sub ComboBox_redatto_cfr_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_redatto_cfr.SelectedIndexChanged
        ReinizializzaTimeoutScreenSaver()
        Dim firma As Byte() = Nothing
        ' Previews the drafter's signature only for the logged user's own entry with more than one
        ' byte. Any other choice clears the picture.
        PictureBox_firma_cfr.Image = If(firme.TryGetValue(CStr(ComboBox_redatto_cfr.SelectedItem), firma) AndAlso firma.Length > 1, Image.FromStream(New IO.MemoryStream(firma)), Nothing)
    End Sub

End Class
