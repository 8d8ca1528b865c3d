' Builds an A4 PDF from the settings held on DocumentPdf. The content is an optional cover page of
' titles and notes, a single column of selected images from the img resource folder, and two
' semicolon-separated text files shown as tables. ManipulatePdf registers the header and footer
' handlers on END_PAGE before any content is added, because the heights they measure set the top
' and bottom margins that keep body content clear of them. The content sections run in a fixed
' order, each gated by its own check box. After closing, a second pass reopens the written file
' and stamps "page/total" numbers into a separate copy.
Imports iText.IO.Image
Imports iText.IO.Util
Imports iText.Kernel.Events
Imports iText.Kernel.Geom
Imports iText.Kernel.Pdf
Imports iText.Kernel.Pdf.Canvas
Imports iText.Layout
Imports iText.Layout.Borders
Imports iText.Layout.Element
Imports iText.Layout.Layout
Imports iText.Layout.Properties
Imports iText.Kernel.Utils
Imports iText.Layout.Renderer
Imports System.data
Imports System.IO
''' <summary>
''' Inherits GenericTest, whose ManipulatePdf override below drives the whole build; DirectoryIni
''' supplies the base folder for resources and results.
''' </summary>
Public Class TableHeader
    Inherits GenericTest
    Sub New()
    End Sub

    ''' <summary>
    ''' Content is added in the order cover, images, statistics, data, and each step is wrapped in
    ''' its own Try so that one failing section does not stop the next.
    ''' </summary>
    Public Overrides Sub ManipulatePdf(dest As String)
        Dim pdfDoc As PdfDocument = New PdfDocument(New PdfWriter(dest))
        Dim document As Document = New Document(pdfDoc, PageSize.A4)

        ' The handlers are built first because their constructors lay out the header and footer
        ' tables and record their heights, which the margins below depend on.
        Dim tableHeader As New TableHeaderEventHandler(document)
        pdfDoc.AddEventHandler(PdfDocumentEvent.END_PAGE, tableHeader)

        Dim tableFooter As New TableFooterEventHandler(document)
        pdfDoc.AddEventHandler(PdfDocumentEvent.END_PAGE, tableFooter)

        ' Example: a header measuring 60 points and a footer measuring 20 give top and bottom
        ' margins of 90 and 50. The side margins of 36 leave 595 - 72 = 523 points, matching the
        ' 523-point width of both tables.
        document.SetMargins(30 + tableHeader.GetTableHeight(), 36, 30 + tableFooter.GetTableFooterHeight(), 36)

        Try
            CreatePdf_C01E02(document)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Try
            CreatePdf_C01E03(document)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Try
            CreatePdf_C01E04_0(document)
        Catch ex As Exception
        End Try
        Try
            CreatePdf_C01E04(document)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        'Close document
        document.Close()
        ' This runs only after Close, so the source file is complete and its page count is final
        ' before it is read back.
        CreatePdf_PageXofpageY(dest)
    End Sub
    ''' <summary>
    ''' Reads the finished file src and writes a numbered copy to results/temp_page_x_of_y.pdf,
    ''' leaving src itself without numbers.
    ''' </summary>
    Public Overridable Sub CreatePdf_PageXofpageY(ByVal src As String)

        Dim dest As String = DirectoryIni + "/results/temp_page_x_of_y.pdf"
        Dim pdfDoc As PdfDocument = New PdfDocument(New PdfReader(src), New PdfWriter(dest))
        Dim doc As Document = New Document(pdfDoc)
        Dim numberOfPages As Integer = pdfDoc.GetNumberOfPages()

        For i As Integer = 1 To numberOfPages
            ' Example: page 2 of a 5-page file gets "2/5".
            Dim text As String = i.ToString() & "/" & numberOfPages.ToString()
            ' Places the 6-point text 456 points from the left and 768 up from the bottom of page
            ' i, which on an 842-point A4 page is about 74 points below the top edge.
            doc.ShowTextAligned(New Paragraph(text). _
                    SetFontSize(6), _
                    456, 768, i, TextAlignment.LEFT, VerticalAlignment.MIDDLE, 0)
        Next

        doc.Close()
    End Sub
    ''' <summary>
    ''' Renders stat.txt as a table. The first line supplies the header cells and every later line
    ''' supplies body cells. Cells fill the six columns row by row, so a line with more or fewer
    ''' than six fields shifts the cells that follow it.
    ''' </summary>
    Public Overridable Sub CreatePdf_C01E04_0(ByVal document As Document)

        If DocumentPdf.CheckBox_stampa_statistica.Checked = False Then
            Return
        End If
        Dim file As String = DirectoryIni + "/resources/data/stat.txt"
        Dim reader As System.IO.StreamReader = System.IO.File.OpenText(file)
        Try
        Dim _line As String = reader.ReadLine
        Dim columns As String() = _line.Split(";")

        ' The relative widths 3:1:1:1:1:1 make the first column three times as wide as each of the
        ' others.
        Dim table As Object = New Table(New Single() {3, 1, 1, 1, 1, 1})
        table.SetWidthPercent(100)

        ' then proces lines
        Process_C01E04_0(table, _line, True)
        ' ReadLine returns Nothing at end of file. InlineAssignHelper stores each line in _line
        ' and hands it to the test, so the loop stops after the last line.
        While InlineAssignHelper(_line, reader.ReadLine) IsNot Nothing
            Process_C01E04_0(table, _line, False)
        End While


        document.Add(table)
        Finally
            ' Closing in Finally releases the file even when building or adding the table throws.
            reader.Close()
        End Try
        ' A page break is added only when the data section follows, so that section starts on a
        ' fresh page.
        If DocumentPdf.CheckBox_stampa_dati.Checked = True Then
            document.Add(New AreaBreak())
        End If

    End Sub
    ''' <summary>
    ''' Turns one semicolon-separated line into cells. Header cells are repeated by the table at the
    ''' top of each page it spans; they are 6 points and rotated, while body cells carry the 6-point
    ''' size on their paragraph.
    ''' </summary>
    Public Overridable Sub Process_C01E04_0(table As Table, line As String, isHeader As Boolean)

        ' line is "1;C1;C2"... split it by ";" and iterate
        Dim tokenizer As StringTokenizer = New StringTokenizer(line, ";")
        Dim style As Style = New Style()
        While tokenizer.HasMoreTokens

            If isHeader = True Then
                table.AddHeaderCell(New Cell().Add(New Paragraph(tokenizer.NextToken())).AddStyle(style).SetFontSize(6).SetRotationAngle(90))
            Else
                table.AddCell(New Cell().Add(New Paragraph(tokenizer.NextToken()).SetFontSize(6)))
            End If
        End While

    End Sub
    ''' <summary>
    ''' Renders data.csv as a table whose column count comes from its first line. Because this
    ''' method closes the document, it has to remain the last content step in ManipulatePdf.
    ''' </summary>
    Public Overridable Sub CreatePdf_C01E04(ByVal document As Document)
        If DocumentPdf.CheckBox_stampa_dati.Checked = False Then
            Return
        End If
        Dim file As String = DirectoryIni + "/resources/data/data.csv"
        Dim reader As System.IO.StreamReader = System.IO.File.OpenText(file)
        Try
        Dim _line As String = reader.ReadLine
        Dim columns As String() = _line.Split(";")

        Dim table As Object = New Table(New Single() {2, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1})
        ' The column count is one less than the number of split parts. Example: a header "A;B;C;"
        ' splits into four parts, the last one empty, giving a three-column table.
        Dim a As Integer = columns.Length() - 1
        ' New Table(a) gives a equal-width columns.
        table = New Table(a)
        table.SetWidthPercent(100)

        ' then proces lines
        Process_C01E04(table, _line, True)
        While InlineAssignHelper(_line, reader.ReadLine) IsNot Nothing
            Process_C01E04(table, _line, False)
        End While
        document.Add(table)
        Finally
            reader.Close()
        End Try
        'Close document
        document.Close()

    End Sub
    Public Overridable Sub Process_C01E04(table As Table, line As String, isHeader As Boolean)

        ' line is "1;C1;C2"... split it by ";" and iterate
        Dim tokenizer As StringTokenizer = New StringTokenizer(line, ";")
        Dim style As Style = New Style()
        While tokenizer.HasMoreTokens

            If isHeader = True Then
                table.AddHeaderCell(New Cell().Add(New Paragraph(tokenizer.NextToken())).AddStyle(style).SetFontSize(6).SetRotationAngle(90))
            Else
                table.AddCell(New Cell().Add(New Paragraph(tokenizer.NextToken()).SetFontSize(6)))
            End If
        End While

    End Sub
    ''' <summary>
    ''' A VB expression cannot assign, since "=" there is a comparison. This helper sets the ByRef
    ''' target and returns the same value, so a read and its test fit in one While condition.
    ''' </summary>
    Private Shared Function InlineAssignHelper(Of T)(ByRef target As T, ByVal value As T) As T
        target = value
        Return value
    End Function
    ''' <summary>
    ''' Image.FromFile raises OutOfMemoryException for files GDI+ does not recognise as images, and
    ''' that is mapped to False. Other exceptions, such as a missing file, propagate. Using disposes
    ''' the image so the file is not left locked.
    ''' </summary>
    Public Function IsValidImage(ByVal filename As String) As Boolean
        Try
            Using img As System.Drawing.Image = System.Drawing.Image.FromFile(filename)
            End Using
        Catch ex As OutOfMemoryException
            Return False
        End Try

        Return True
    End Function
    ''' <summary>
    ''' Builds the cover page from DocumentPdf. Each block is added only when its check box is
    ''' ticked, in the fixed order: title 20 pt, subtitle 14 pt, then notes, and finally three
    ''' labelled signature lines.
    ''' </summary>
    Public Overridable Sub CreatePdf_C01E02(document As Document)
        With DocumentPdf
            If .CheckBox_stampa_copertina.Checked = False Then
                Return
            End If

            If .CheckBox_titolo.Checked = True Then
                Dim text = New Text(.TextBox_titolo.Text).
                SetFontSize(20)
                Dim paragraph = New Paragraph().
            Add(text).
            SetTextAlignment(TextAlignment.CENTER)
                document.Add(paragraph)
            End If

            If .CheckBox_sottotitolo.Checked = True Then
                Dim text = New Text(.TextBox_sottotitolo.Text).
                SetFontSize(14)
                Dim paragraph = New Paragraph().
            Add(text).
            SetTextAlignment(TextAlignment.CENTER)
                document.Add(paragraph)
            End If

            If .CheckBox_titolo_note.Checked = True Then
                Dim text = New Text(.TextBox_titolo_note.Text).
                SetFontSize(12)
                ' The three leading line breaks push the notes title down, leaving a gap below the
                ' subtitle.
                Dim paragraph = New Paragraph().Add(vbCrLf).Add(vbCrLf).Add(vbCrLf).
            Add(text).
            SetTextAlignment(TextAlignment.LEFT)
                document.Add(paragraph)
            End If

            If .CheckBox_testo_note.Checked = True Then
                Dim text = New Text(.TextBox_testo_note.Text).
                SetFontSize(12)
                Dim paragraph = New Paragraph().
            Add(text).
            SetTextAlignment(TextAlignment.LEFT)
                document.Add(paragraph)
            End If

            If .CheckBox_redatto.Checked = True Then
                Dim text = New Text(.TextBox_redatto.Text).
                SetFontSize(12)
                ' The label comes from StringaTesto(3699) and is followed by ": " and the TextBox
                ' text, with the whole paragraph italic at 12 points. The four leading line breaks
                ' separate this block from the notes.
                Dim paragraph = New Paragraph().Add(vbCrLf).Add(vbCrLf).Add(vbCrLf).Add(vbCrLf).
            Add(StringaTesto(3699) & ": ").
            Add(.TextBox_redatto.Text).SetItalic().
            SetFontSize(12)
                document.Add(paragraph)
            End If

            If .CheckBox_verificato.Checked = True Then
                Dim text = New Text(.TextBox_verificato.Text).
                SetFontSize(12)
                Dim paragraph = New Paragraph().
            Add(StringaTesto(3700) & ": ").
            Add(.TextBox_verificato.Text).SetItalic().
            SetFontSize(12)
                document.Add(paragraph)
            End If

            If .CheckBox_approvato.Checked = True Then
                Dim text = New Text(.TextBox_approvato.Text).
                SetFontSize(12)
                Dim paragraph = New Paragraph().
            Add(StringaTesto(3701) & ": ").
            Add(.TextBox_approvato.Text).SetItalic().
            SetFontSize(12)
                document.Add(paragraph)
            End If

            ' Once the cover is enabled it always ends with a page break, so the next section
            ' starts on a new page.
            document.Add(New AreaBreak())
        End With
    End Sub
    ''' <summary>
    ''' Lists the files in resources/img and keeps those that load as images and whose preview check
    ''' box is ticked. It then adds them one per row in a full-width single-column table.
    ''' </summary>
    Public Overridable Sub CreatePdf_C01E03(ByVal document As Document)
        If DocumentPdf.CheckBox_stampa_grafici.Checked = False Then
            Return
        End If

        Dim arrayList As List(Of String) = New List(Of String)()
        'Trovo tutti i file immagine nella directory /resources/img/
        'Controllo quali accettare in funzione della scelta fatta nella form DocumentPDF.vb nella tabcontrol Grafici
        'Metto i nomi file dei file selzionati nella lista arrayList
        Dim di As DirectoryInfo
        Dim files() As FileInfo
        Dim file As FileInfo

        di = New DirectoryInfo(DirectoryIni & "/resources/img/")
        files = di.GetFiles()
        If files.Count > 0 Then
            For i As Integer = 0 To files.Count - 1
                file = files(i)
                If IsValidImage(file.FullName) Then
                    ' chk_Preview is indexed by the file's position in the GetFiles result, so the
                    ' check boxes must follow that same order, counting files that are not images.
                    If DocumentPdf.chk_Preview(i).Checked Then
                        arrayList.Add(file.FullName)
                    End If
                End If
            Next
        End If
        'Costruisce la tabella 
        Dim table As Table = New Table(New Single() {1})
        table.SetWidthPercent(100)

        If arrayList.Count > 0 Then
            Dim foto(arrayList.Count - 1) As Image
            For i As Integer = 0 To arrayList.Count - 1
                foto(i) = New Image(ImageDataFactory.Create(arrayList(i)))
                ' SetAutoScaleWidth makes each image scale to the cell width, keeping its aspect
                ' ratio.
                table.AddCell(New Cell().Add(foto(i).SetAutoScaleWidth(True)))
            Next
            document.Add(table)
        End If
        If DocumentPdf.CheckBox_stampa_dati.Checked = True Then
            document.Add(New AreaBreak())
        End If

    End Sub

    Public Class TableHeaderEventHandler
        Implements IEventHandler

        Protected table As Table
        Protected tableHeight As Single
        Protected doc As Document
        Protected logo As String = DirectoryIni + FileNameLogo.nome
        Public rowheader1 As String = ""
        Public rowheader2 As String = ""
        Public rowheader3 As String = ""
        Public rowfooter As String = ""

        Public fg_stampa_username As Boolean = False
        Public username As String = ""
        Public fg_stampa_firstname_lastname As Boolean = False
        Public firstname_lastname As String = ""
        Public fg_stampa_grafici As Boolean = False
        Public fg_stampa_dati As Boolean = False
        Public fg_stampa_datetime As Boolean = False
        ''' <summary>
        ''' Now() is converted to a string here; the constructor sets it again before use.
        ''' </summary>
        Public datetime As String = Now()

        Public Sub New(ByVal doc As Document)
            Me.doc = doc
            table = New Table(5)
            table.SetWidth(523)
            Dim logo_cell As New Cell(3, 1)
            Dim imageLogo As New Image(ImageDataFactory.Create(logo))
            logo_cell.Add(imageLogo.SetAutoScaleWidth(True))

            table.AddCell(logo_cell)
            '_________________________________________________________________
            Dim rowdatetime As String
            With DocumentPdf
                .CaricaLogo(.PictureBox_logo)
                rowheader1 = .TextBox_header_1.Text
                rowheader2 = .TextBox_header_2.Text
                rowheader3 = .TextBox_header_3.Text
                rowfooter = .TextBox_footer.Text

                fg_stampa_username = .CheckBox_username.Checked
                username = .TextBox_username.Text
                fg_stampa_firstname_lastname = .CheckBox_nome_cognome.Checked
                firstname_lastname = .TextBox_nome_cognome.Text
                fg_stampa_grafici = .CheckBox_stampa_grafici.Checked
                fg_stampa_dati = .CheckBox_stampa_dati.Checked
                fg_stampa_datetime = .CheckBox_datetime.Checked
            End With
            table.AddCell(New Cell(1, 3).Add(rowheader1).SetFontSize(14).SetBold())

            rowdatetime = ""
            ' Values whose check box is off are blanked rather than removed, so the info cell
            ' keeps its line positions. Example: only username enabled gives an empty line, the
            ' username, then an empty line.
            datetime = Now()
            If (Not fg_stampa_datetime) Then
                datetime = ""
            End If
            If (Not fg_stampa_username) Then
                username = ""
            End If
            If (Not fg_stampa_firstname_lastname) Then
                firstname_lastname = ""
            End If

            table.AddCell(New Cell(3, 1).SetFontSize(6).Add(datetime & vbCrLf & username & vbCrLf + firstname_lastname))
            ' AddCell returns the table, so SetFontSize(10) applies to the table, not to this
            ' cell.
            table.AddCell(New Cell(1, 3).Add(rowheader2)).SetFontSize(10)
            table.AddCell(New Cell(1, 3).Add(rowheader3)).SetFontSize(10)
            ' The table is laid out in a throwaway document writing to an in-memory buffer, inside
            ' a full A4 area. The height of the occupied box is what ManipulatePdf adds to the top
            ' margin.
            Dim tableRenderer As TableRenderer = CType(table.CreateRendererSubTree(), TableRenderer)
            tableRenderer.SetParent(New Document(New PdfDocument(New PdfWriter(New ByteBufferOutputStream()))).GetRenderer())
            tableHeight = tableRenderer.Layout(New LayoutContext(New LayoutArea(0, PageSize.A4))).GetOccupiedArea().GetBBox().GetHeight()
        End Sub

        Public Function GetTableHeight() As Single
            Return tableHeight
        End Function

        ''' <summary>
        ''' Runs at the end of each page. NewContentStreamBefore puts the header beneath the page's
        ''' own content. Example: with a top margin of 90 the area starts at y = 10 + 842 - 90 =
        ''' 762, so a 60-point table reaches 822, 20 points below the top edge.
        ''' </summary>
        Private Sub HandleEvent(currentEvent As [Event]) Implements IEventHandler.HandleEvent
            Dim docEvent As PdfDocumentEvent = DirectCast(currentEvent, PdfDocumentEvent)
            Dim pdfDoc As PdfDocument = docEvent.GetDocument()
            Dim page As PdfPage = docEvent.GetPage()
            Dim pdfCanvas As PdfCanvas = New PdfCanvas(page.NewContentStreamBefore(), page.GetResources(), pdfDoc)
            Dim area As Rectangle = New Rectangle(pdfDoc.GetDefaultPageSize().GetX() + doc.GetLeftMargin(), 10 + pdfDoc.GetDefaultPageSize().GetTop() - doc.GetTopMargin(), 100, GetTableHeight())
            Dim canvas As iText.Layout.Canvas = New iText.Layout.Canvas(pdfCanvas, pdfDoc, area)
            canvas.Add(table)
        End Sub
    End Class

    ''' <summary>
    ''' Stores its one-cell footer table in DocumentPdf.tableFooter, shared state that HandleEvent
    ''' reads back on every page. The footer text is taken once, at construction.
    ''' </summary>
    Public Class TableFooterEventHandler
        Implements IEventHandler

        Protected tableHeight As Single
        Protected doc As Document
        Protected footerText As String = ""

        Public Sub New(ByVal doc As Document)
            With DocumentPdf
                Me.doc = doc
                .tableFooter = New Table(1)
                .tableFooter.SetWidth(523)
                footerText = .TextBox_footer.Text
                .tableFooter.AddCell(footerText)
                Dim tableRenderer As TableRenderer = CType(.tableFooter.CreateRendererSubTree(), TableRenderer)
                tableRenderer.SetParent(New Document(New PdfDocument(New PdfWriter(New ByteBufferOutputStream()))).GetRenderer())
                ' The height is measured the same way as the header's and sets the bottom margin
                ' in ManipulatePdf.
                tableHeight = tableRenderer.Layout(New LayoutContext(New LayoutArea(0, PageSize.A4))).GetOccupiedArea().GetBBox().GetHeight()
            End With
        End Sub
        Public Function GetTableFooterHeight() As Single
            Return tableHeight
        End Function
        Private Sub HandleEvent(currentEvent As [Event]) Implements IEventHandler.HandleEvent

            Dim docEvent As PdfDocumentEvent = DirectCast(currentEvent, PdfDocumentEvent)
            Dim pdfDoc As PdfDocument = docEvent.GetDocument()
            Dim page As PdfPage = docEvent.GetPage()
            Dim pdfCanvas As PdfCanvas = New PdfCanvas(page.NewContentStreamBefore(), page.GetResources(), pdfDoc)
            ' Draws into a band 50 points high at the bottom of the page, inset 36 points on each
            ' side; on A4 that is 595 - 72 = 523 points wide.
            Dim canvas As iText.Layout.Canvas = New iText.Layout.Canvas(pdfCanvas, pdfDoc, New Rectangle(36, 0, page.GetPageSize().GetWidth() - 72, 50))

            canvas.Add(DocumentPdf.tableFooter)
        End Sub
    End Class
    ''' <summary>
    ''' Does the same as TableFooterEventHandler, but keeps its footer table in its own field
    ''' instead of on DocumentPdf.
    ''' </summary>
    Public Class PageHandler
        Implements IEventHandler

        Protected table As Table
        Protected tableHeight As Single
        Protected doc As Document
        Protected footerText As String = ""

        Public Sub New(ByVal doc As Document)
            Me.doc = doc
            table = New Table(1)
            table.SetWidth(523)
            With DocumentPdf
                footerText = .TextBox_footer.Text
            End With
            table.AddCell(footerText)
            '_________________________________________________________________
            Dim tableRenderer As TableRenderer = CType(table.CreateRendererSubTree(), TableRenderer)
            tableRenderer.SetParent(New Document(New PdfDocument(New PdfWriter(New ByteBufferOutputStream()))).GetRenderer())
            tableHeight = tableRenderer.Layout(New LayoutContext(New LayoutArea(0, PageSize.A4))).GetOccupiedArea().GetBBox().GetHeight()
        End Sub

        Public Function GetTableFooterHeight() As Single
            Return tableHeight
        End Function

        Private Sub HandleEvent(currentEvent As [Event]) Implements IEventHandler.HandleEvent
            Dim docEvent As PdfDocumentEvent = DirectCast(currentEvent, PdfDocumentEvent)
            Dim pdfDoc As PdfDocument = docEvent.GetDocument()
            Dim page As PdfPage = docEvent.GetPage()
            Dim pdfCanvas As PdfCanvas = New PdfCanvas(page.NewContentStreamBefore(), page.GetResources(), pdfDoc)
            ' Same 50-point bottom band, inset 36 points each side, as the footer handler.
            Dim canvas As iText.Layout.Canvas = New iText.Layout.Canvas(pdfCanvas, pdfDoc, New Rectangle(36, 0, page.GetPageSize().GetWidth() - 72, 50))
            canvas.Add(table)

        End Sub
    End Class

End Class
