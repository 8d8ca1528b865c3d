Partial Public Class FormImpostaReport

    ''' <summary>
    ''' The report setup kept between sessions: the company list (tab 12), the customer list (tab 13)
    ''' and the cover texts, one DataSet table each, in DirectoryIni.
    ''' </summary>
    Private ReadOnly Property FileReport As String
        Get
            Return DirectoryIni & "ImpostaReport.xml"
        End Get
    End Property

    Private Function CampiElenco(ByVal elenco As ComboBox) As TextBox()
        If elenco Is cmbSeleziona Then Return {txtAzienda, txtIndirizzo, txtCitta, txtProvincia, txtTelefono, txtFax, txtEmail, txtAttivitaAziendale, txtDatoreLavoro}
        Return {txtAzienda_1, txtIndirizzo_1, txtCitta_1, txtTelefono_1, txtFax_1, txtEmail_1}
    End Function

    Private Function CampiCopertina() As TextBox()
        Return {TextBox_row0, TextBox_row1, TextBox_row2, TextBox23, TextBox24, TextBox25, TextBox26, TextBox28, TextBox29, TextBox30, TextBox31}
    End Function

    ''' <summary>
    ''' The table named nome of dset, made with one column for each text box when it is missing.
    ''' </summary>
    Private Function Tabella(ByVal nome As String, ByVal campi() As TextBox) As DataTable
        If Not dset.Tables.Contains(nome) Then
            Dim nuova As DataTable = dset.Tables.Add(nome)
            For Each campo As TextBox In campi
                nuova.Columns.Add(campo.Name)
            Next
        End If
        Return dset.Tables(nome)
    End Function

    Private Function TabellaElenco(ByVal elenco As ComboBox) As DataTable
        Return Tabella(If(elenco Is cmbSeleziona, "azienda", "cliente"), CampiElenco(elenco))
    End Function

    ''' <summary>
    ''' Lists the first field (the name) of each saved entry and selects entry indice.
    ''' </summary>
    Private Sub RiempiElenco(ByVal elenco As ComboBox, ByVal indice As Integer)
        elenco.Items.Clear()
        For Each riga As DataRow In TabellaElenco(elenco).Rows
            elenco.Items.Add(riga(0).ToString)
        Next
        elenco.SelectedIndex = Math.Min(indice, elenco.Items.Count - 1)
    End Sub

    ''' <summary>
    ''' Writes the given cover texts into the saved setup (salva) or reads them back from it, then
    ''' refreshes the cover preview.
    ''' </summary>
    Private Sub Copertina(ByVal salva As Boolean, ByVal ParamArray campi() As TextBox)
        Dim copertina As DataTable = Tabella("copertina", CampiCopertina())
        If copertina.Rows.Count = 0 Then copertina.Rows.Add(copertina.NewRow)
        For Each campo As TextBox In campi
            If salva Then copertina.Rows(0)(campo.Name) = campo.Text Else campo.Text = copertina.Rows(0)(campo.Name).ToString
        Next
        If salva Then dset.WriteXml(FileReport, XmlWriteMode.WriteSchema)
        CaricaAnteprimaCopertina()
    End Sub

    Private Sub FormImpostaReport_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ReinizializzaTimeoutScreenSaver()
        dset = New DataSet
        If IO.File.Exists(FileReport) Then dset.ReadXml(FileReport)
        RiempiElenco(cmbSeleziona, 0)
        RiempiElenco(cmbSeleziona_1, 0)
        Copertina(False, CampiCopertina())
    End Sub

    ''' <summary>
    ''' Shows the saved entry chosen in the list in its fields.
    ''' </summary>
    Private Sub cmbSeleziona_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSeleziona.SelectedIndexChanged, cmbSeleziona_1.SelectedIndexChanged
        ReinizializzaTimeoutScreenSaver()
        Dim elenco As ComboBox = CType(sender, ComboBox)
        If elenco.SelectedIndex < 0 Then Exit Sub
        Dim campi() As TextBox = CampiElenco(elenco)
        For i As Integer = 0 To campi.Length - 1
            campi(i).Text = TabellaElenco(elenco).Rows(elenco.SelectedIndex)(i).ToString
        Next
        CaricaAnteprimaCopertina()
    End Sub

    ''' <summary>
    ''' Save adds the fields as a new entry, Modify writes them over the chosen entry, Delete removes
    ''' the chosen entry; the lists are written to FileReport at once.
    ''' </summary>
    Private Sub cmdSalva_Click(sender As Object, e As EventArgs) Handles cmdSalva.Click, cmdSalva_1.Click, cmdModifica.Click, cmdModifica_1.Click, cmdCancella.Click, cmdCancella_1.Click
        ReinizializzaTimeoutScreenSaver()
        Dim nome As String = CType(sender, Control).Name
        Dim elenco As ComboBox = If(nome.EndsWith("_1"), cmbSeleziona_1, cmbSeleziona)
        Dim elencoTabella As DataTable = TabellaElenco(elenco)
        Dim indice As Integer = elenco.SelectedIndex
        If nome.StartsWith("cmdSalva") Then
            elencoTabella.Rows.Add(elencoTabella.NewRow)
            indice = elencoTabella.Rows.Count - 1
        ElseIf indice < 0 Then
            Exit Sub
        End If
        If nome.StartsWith("cmdCancella") Then
            elencoTabella.Rows.RemoveAt(indice)
        Else
            Dim campi() As TextBox = CampiElenco(elenco)
            For i As Integer = 0 To campi.Length - 1
                elencoTabella.Rows(indice)(i) = campi(i).Text
            Next
        End If
        dset.WriteXml(FileReport, XmlWriteMode.WriteSchema)
        RiempiElenco(elenco, indice)
    End Sub

    ''' <summary>
    ''' Button2 saves every cover text. Each of the four groups of the page has its pair (texts
    ''' 3648/3649): the first button saves the group's two texts, the second brings the saved ones back.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click, Button3.Click, Button7.Click, Button10.Click, Button6.Click, Button14.Click, Button15.Click, Button12.Click, Button13.Click
        ReinizializzaTimeoutScreenSaver()
        If sender Is Button2 Then Copertina(True, CampiCopertina()) : Exit Sub
        Dim salva() As Object = {Button3, Button10, Button14, Button12}
        Dim gruppi()() As TextBox = {New TextBox() {TextBox24, TextBox23}, New TextBox() {TextBox26, TextBox25}, New TextBox() {TextBox29, TextBox28}, New TextBox() {TextBox31, TextBox30}}
        Dim gruppo As Integer = Math.Max(Array.IndexOf(salva, sender), Array.IndexOf(New Object() {Button7, Button6, Button15, Button13}, sender))
        Copertina(salva.Contains(sender), gruppi(gruppo))
    End Sub

    ''' <summary>
    ''' Chooses the logo of the report: the image is copied to DirectoryDati, which the reports read
    ''' it from through path_image_logo.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ReinizializzaTimeoutScreenSaver()
        OpenFileDialog1.Filter = "Image|*.bmp;*.jpg;*.jpeg;*.png;*.gif"
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        FileNameLogo.nome = IO.Path.GetFileName(OpenFileDialog1.FileName)
        path_image_logo = DirectoryDati & FileNameLogo.nome
        If Not String.Equals(IO.Path.GetFullPath(OpenFileDialog1.FileName), IO.Path.GetFullPath(path_image_logo), StringComparison.OrdinalIgnoreCase) Then IO.File.Copy(OpenFileDialog1.FileName, path_image_logo, True)
        PictureBox1.Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(path_image_logo)))
        CaricaAnteprimaCopertina()
    End Sub

    ''' <summary>
    ''' Prints the cover page as the preview shows it.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ReinizializzaTimeoutScreenSaver()
        CaricaAnteprimaCopertina()
        Dim pagina As New Bitmap(Panel28.Width, Panel28.Height)
        Panel28.DrawToBitmap(pagina, New Rectangle(0, 0, pagina.Width, pagina.Height))
        Dim stampa As New Printing.PrintDocument
        AddHandler stampa.PrintPage, Sub(s As Object, ev As Printing.PrintPageEventArgs) ev.Graphics.DrawImage(pagina, ev.MarginBounds.Location)
        Dim dialogo As New PrintDialog With {.Document = stampa}
        If dialogo.ShowDialog() = DialogResult.OK Then stampa.Print()
    End Sub

    ''' <summary>
    ''' Checks or clears every choice of the list below it.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        ReinizializzaTimeoutScreenSaver()
        For Each scelta As Control In Panel2B_1.Controls
            If TypeOf scelta Is CheckBox Then CType(scelta, CheckBox).Checked = CheckBox1.Checked
        Next
    End Sub

    ''' <summary>
    ''' A group of the tree (keys 3597 to 3600) brings its panel to view; the report node the cover
    ''' preview.
    ''' </summary>
    Private Sub ThreeStateTreeview1_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles ThreeStateTreeview1.AfterSelect
        ReinizializzaTimeoutScreenSaver()
        Dim pannelli() As Panel = {Panel27, Panel22, Panel23, Panel24, Panel25}
        Dim gruppo As Integer = If(e.Node.Name = "REPORT", 0, CInt(Val(e.Node.Name)) - 3596)
        If gruppo < 0 OrElse gruppo >= pannelli.Length Then Exit Sub
        CaricaAnteprimaCopertina()
        pannelli(gruppo).BringToFront()
        SplitContainer1.Panel2.ScrollControlIntoView(pannelli(gruppo))
    End Sub

End Class
