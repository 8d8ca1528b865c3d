Imports System.IO

''' <summary>
''' Options of the PDF report: cover (title, subtitle, notes, drafted/verified/approved by),
''' header rows, footer, logo, user and date in the header, and which sections to print (graphs,
''' with one check box per image of DirectoryIni/resources/img/ in chk_Preview, statistics, data).
''' TableHeader (the iText 7 report) reads them here, and keeps the footer table in tableFooter.
''' DocumentPdf_Setup, the dialog of FormViewSQL's export, is this form with its own options.
''' </summary>
Public Class DocumentPdf

    Public tableFooter As iText.Layout.Element.Table
    Public chk_Preview As New List(Of CheckBox)

    Private Sub DocumentPdf_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = StringaTesto(5659)
        CheckBox_stampa_copertina.Text = StringaTesto(5645)
        CheckBox_stampa_grafici.Text = StringaTesto(113)
        CheckBox_stampa_statistica.Text = StringaTesto(3691)
        CheckBox_stampa_dati.Text = StringaTesto(5646)
        CheckBox_datetime.Text = StringaTesto(5647)
        CheckBox_titolo.Text = StringaTesto(5648)
        CheckBox_sottotitolo.Text = StringaTesto(5649)
        CheckBox_titolo_note.Text = StringaTesto(5650)
        CheckBox_testo_note.Text = StringaTesto(5651)
        CheckBox_redatto.Text = StringaTesto(3699)
        CheckBox_verificato.Text = StringaTesto(3700)
        CheckBox_approvato.Text = StringaTesto(3701)
        Label_header_1.Text = StringaTesto(5652) & " 1"
        Label_header_2.Text = StringaTesto(5652) & " 2"
        Label_header_3.Text = StringaTesto(5652) & " 3"
        Label_footer.Text = StringaTesto(5653)
        CheckBox_username.Text = StringaTesto(3365)
        CheckBox_nome_cognome.Text = StringaTesto(5654)
        Button_OK.Text = StringaTesto(1176)
        Button_Exit.Text = StringaTesto(1007)
        If TextBox_header_1.Text = "" Then TextBox_header_1.Text = header_row_0_header
        If TextBox_header_2.Text = "" Then TextBox_header_2.Text = header_row_1_header
        If TextBox_header_3.Text = "" Then TextBox_header_3.Text = header_row_2_header
        If TextBox_footer.Text = "" Then TextBox_footer.Text = header_row_0_footer
        If TextBox_titolo.Text = "" Then TextBox_titolo.Text = document_Info_Title
        If TextBox_sottotitolo.Text = "" Then TextBox_sottotitolo.Text = document_Info_Subject
        TextBox_username.Text = Info_USER.login
        TextBox_nome_cognome.Text = (Info_USER.firstname & " " & Info_USER.surname).Trim
        CaricaLogo(PictureBox_logo)
        CaricaGrafici()
    End Sub

    ''' <summary>Shows the report logo (DirectoryIni + FileNameLogo.nome) in <paramref name="immagine"/>.</summary>
    Public Sub CaricaLogo(immagine As PictureBox)
        Dim file As String = DirectoryIni & FileNameLogo.nome
        If String.IsNullOrEmpty(FileNameLogo.nome) OrElse Not IO.File.Exists(file) Then Exit Sub
        Using ms As New MemoryStream(IO.File.ReadAllBytes(file))
            immagine.Image = New Bitmap(Image.FromStream(ms))
        End Using
    End Sub

    ''' <summary>One check box a file of resources/img/, in the order GetFiles gives them.</summary>
    Private Sub CaricaGrafici()
        FlowLayoutPanel_grafici.Controls.Clear()
        chk_Preview.Clear()
        Dim cartella As New DirectoryInfo(DirectoryIni & "/resources/img/")
        If Not cartella.Exists Then Exit Sub
        For Each f As FileInfo In cartella.GetFiles()
            Dim chk As New CheckBox With {.Text = f.Name, .Checked = True, .AutoSize = True}
            chk_Preview.Add(chk)
            FlowLayoutPanel_grafici.Controls.Add(chk)
        Next
    End Sub

    ''' <summary>OK writes the report with the options chosen here (TableHeader) and shows it, numbered.</summary>
    Protected Overridable Sub Conferma()
        Directory.CreateDirectory(DirectoryIni & "results")
        ' The data and statistics sections print what the stored-data viewer shows.
        Dim visore As FormViewSQL = Application.OpenForms.OfType(Of FormViewSQL)().FirstOrDefault()
        If visore IsNot Nothing Then visore.ScriviDatiReport(DirectoryIni & "resources/data/")
        Call New TableHeader().ManipulatePdf(DirectoryIni & "temp.pdf")
        Me.Close()
        VisualizzaReport(DirectoryIni & "results/temp_page_x_of_y.pdf", Me.Text, Now.ToString)
    End Sub

    Private Sub Button_OK_Click(sender As Object, e As EventArgs) Handles Button_OK.Click
        ReinizializzaTimeoutScreenSaver()
        Conferma()
    End Sub

    Private Sub Button_Exit_Click(sender As Object, e As EventArgs) Handles Button_Exit.Click
        ReinizializzaTimeoutScreenSaver()
        Me.Close()
    End Sub

End Class
