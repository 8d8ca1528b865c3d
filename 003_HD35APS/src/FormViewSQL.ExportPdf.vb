' Builds a PDF report from the data viewer when the export button is pressed, using iTextSharp for
' the document and ZedGraph for the chart images. The option flags and texts are shared fields:
' the handler clears them, shows DocumentPdf_Setup, and reads them only after the dialog closes
' with fg_stampa_report set to 1. When graphs are requested, the chart is first rendered into PNG
' files in a folder under Variabili.DirectoryIni: one combined image without Y axes, one with
' them, and one per Y axis. Those files are read back later, while the graph section is written.
' The document is then written in a fixed order of cover, graphs, statistics, daily statistics and
' data tables. The file is named from the current time and passed to VisualizzaReport, and it is
' deleted if writing fails.
Imports System.IO
Imports System.Security
Imports System.Security.Cryptography
Imports Microsoft.VisualBasic.ApplicationServices
Imports Microsoft.Reporting.WinForms
Imports System.Net.Mail
Imports System.Web.Mail
Imports MySql.Data.MySqlClient
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.Runtime.InteropServices
Imports Font = iTextSharp.text.Font
Imports Rectangle = iTextSharp.text.Rectangle
Imports iTextSharp.text.xml
Imports System.Linq
Imports System.Drawing.Printing
Imports HD35AP_S.Form_Main
Imports DundasWinGauge
Imports ZedGraph
Partial Public Class FormViewSQL
    Inherits System.Windows.Forms.Form


    'PULSANTE DI ESPORZIONE PDF
    Protected Sub BtnExportPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportPDF.Click
        ReinizializzaTimeoutScreenSaver()
        Dim report_name As String = ""
        Dim report_date As String = ""
        Dim resoconto As String = ""
        Dim Orario As Date

        ' Every option the dialog can set is cleared before the dialog opens. A value left over
        ' from an earlier export therefore cannot leak into this one when the user leaves a field
        ' untouched.
        fg_CheckBox_titolo = False
        TextBox_titolo = Nothing
        fg_CheckBox_sottotitolo = False
        TextBox_sottotitolo = Nothing
        fg_CheckBox_titolo_note = False
        TextBox_titolo_note = Nothing
        fg_CheckBox_testo_note = False
        TextBox_testo_note = Nothing

        fg_CheckBox_redatto = False
        TextBox_redatto = Nothing
        fg_CheckBox_verificato = False
        TextBox_verificato = Nothing
        fg_CheckBox_approvato = False
        TextBox_approvato = Nothing

        TextBox_header_1 = Nothing
        TextBox_header_2 = Nothing
        TextBox_header_3 = Nothing
        TextBox_footer = Nothing

        fg_CheckBox_username = False
        TextBox_username = Nothing

        fg_CheckBox_nome_cognome = False
        TextBox_nome_cognome = Nothing

        fg_CheckBox_stampa_copertina = False
        fg_CheckBox_stampa_grafici = False
        fg_CheckBox_datetime = False
        fg_CheckBox_stampa_dati = False
        fg_CheckBox_stampa_statistica = False
        fg_CheckBox_Y_axis = False
        fg_CheckBox_one_graph = False
        fg_CheckBox_stampa_statistica_giornaliera = False
        fg_CheckBox_MKT_giornaliero = False

        fg_CheckBox_redatto_cfr = False
        ComboBox_redatto_cfr = Nothing
        fg_CheckBox_verificato_cfr = False
        ComboBox_verificato_cfr = Nothing
        fg_CheckBox_approvato_cfr = False
        ComboBox_approvato_cfr = Nothing
        fg_CheckBox_firma_cfr = False
        PictureBox_firma_cfr = Nothing

        fg_stampa_report = -1

        rdt = ""
        vfc = ""
        apr = ""

        DocumentPdf_Setup.ShowDialog()

        If fg_stampa_report <> 1 Then
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        Load_configuration(Variabili.DirectoryIni & "conf.txt")

        Dim titolo As String = TextBox_titolo

        ' An unchecked title, subtitle or note title prints as a single space, not as the text
        ' typed in the dialog.
        If fg_CheckBox_titolo = False Then
            titolo = " "
        End If
        Dim sottotitolo As String = TextBox_sottotitolo
        If fg_CheckBox_sottotitolo = False Then
            sottotitolo = " "
        End If

        Dim titolo_note As String = TextBox_titolo_note

        If fg_CheckBox_titolo_note = False Then
            titolo_note = " "
        End If
        Dim testo_note As String = TextBox_testo_note

        If fg_CheckBox_testo_note = False Then
            testo_note = "########"
        End If

        Dim nome_redattore As String = ""
        Dim nome_verificatore As String = ""
        Dim nome_approvatore As String = ""
        ' In CFR 21 part 11 mode the three signer names come from the combo selections; otherwise
        ' they come from the free text boxes. In both modes an unchecked signer becomes an empty
        ' string, and that empty string still fills its cell in the signature table.
        If fg_CFR21_part11 Then
            nome_redattore = ComboBox_redatto_cfr
            If fg_CheckBox_redatto_cfr = False Then
                nome_redattore = ""
            End If
            nome_verificatore = ComboBox_verificato_cfr
            If fg_CheckBox_verificato_cfr = False Then
                nome_verificatore = ""
            End If
            nome_approvatore = ComboBox_approvato_cfr
            If fg_CheckBox_approvato_cfr = False Then
                nome_approvatore = ""
            End If
        Else
            nome_redattore = TextBox_redatto
            If fg_CheckBox_redatto = False Then
                nome_redattore = ""
            End If
            nome_verificatore = TextBox_verificato
            If fg_CheckBox_verificato = False Then
                nome_verificatore = ""
            End If
            nome_approvatore = TextBox_approvato
            If fg_CheckBox_approvato = False Then
                nome_approvatore = ""
            End If
        End If


        ' Title
        Dim titleFont As Font = New Font(iTextSharp.text.Font.HELVETICA, 16, iTextSharp.text.Font.NORMAL, BaseColor.BLACK)
        Dim bodyFont As Font = New Font(iTextSharp.text.Font.HELVETICA, 12, iTextSharp.text.Font.NORMAL, BaseColor.BLACK)

        ' The chart images must exist on disk before the PDF is opened, because the graph section
        ' lists the image folder rather than drawing zg1 directly. zg1 is hidden while its axes,
        ' title and scales are changed for each image.
        If fg_CheckBox_stampa_grafici Then
            'Salva l'immagine dello ZedGraph 
            zg1.Visible = False
            Try
                ToolStripButton7.Enabled = False

                Dim strImg As String
                ' Backslashes become forward slashes and a doubled slash is collapsed. For
                ' example, "C:\App\" followed by "/resources/img" becomes "C:/App//resources/img"
                ' and then "C:/App/resources/img". The Replace runs once, so a run of three
                ' slashes would leave two.
                strImg = (Variabili.DirectoryIni & "/resources/img").Replace("\", "/").Replace("//", "/")
                If Not Directory.Exists(strImg) Then
                    Directory.CreateDirectory(strImg)
                Else
                    DeleteFilesFromFolder(strImg)
                End If

                Try
                    ' With no curves nothing is rendered and BackgroundWorker4 is not restarted
                    ' here, so the graph section finds an empty folder.
                    If myCurve.Length > 0 Then

                        Dim imgHeight As Integer = (2 * iTextSharp.text.PageSize.A4.Width)
                        Dim imgWidth As Integer = (2 * CInt((iTextSharp.text.PageSize.A4.Height - 300) / 2))
                        Dim dpi As Single = 96
                        zg1.GraphPane.Title.Text = Format_datetime(From_DateMySQL) & "  -  " & Format_datetime(To_DateMySQL)
                        zg1.GraphPane.YAxis.Title.FontSpec.Size = 12
                        zg1.GraphPane.IsFontsScaled = True
                        zg1.GraphPane.Title.IsVisible = True
                        ' Every Y axis is hidden for the first combined image. The Invalidate,
                        ' AxisChange, Update and Refresh sequence recomputes the layout, so that
                        ' GetImage renders the pane without the axes and their margins.
                        If zg1.GraphPane.YAxisList.Count > 0 Then
                            For q As Integer = 0 To zg1.GraphPane.YAxisList.Count - 1
                                zg1.GraphPane.YAxisList(q).IsVisible = False
                            Next
                            zg1.Invalidate()
                            zg1.GraphPane.AxisChange()
                            zg1.Update()
                            zg1.Refresh()

                        End If

                        zg1.GraphPane.GetImage(imgHeight, imgWidth, dpi).Save(Variabili.DirectoryIni & "resources/img/" & "file_all_without_y_axis" & ".png")

                        If zg1.GraphPane.YAxisList.Count > 0 Then
                            For q As Integer = 0 To zg1.GraphPane.YAxisList.Count - 1
                                zg1.GraphPane.YAxisList(q).IsVisible = True
                            Next
                            zg1.Invalidate()
                            zg1.GraphPane.AxisChange()
                            zg1.Update()
                            zg1.Refresh()

                        End If
                        zg1.GraphPane.YAxis.IsVisible = True

                        zg1.GraphPane.GetImage(imgHeight, imgWidth, dpi).Save(Variabili.DirectoryIni & "resources/img/" & "file_all_with_y_axis" & ".png")
                        Dim k As Integer = 0

                        ' One image is produced per Y axis. Each time, all curves and all axes are
                        ' hidden, only axis q is shown, and only the curves returned for that
                        ' axis's Tag are made visible again.
                        For q As Integer = 0 To zg1.GraphPane.YAxisList.Count - 1

                            'Disabilito la visualizzazione delle selezione
                            For idx As Integer = 0 To myCurve.Length - 1
                                Try
                                    If Not IsNothing(myCurve(idx)) Then
                                        myCurve(idx).Line.IsVisible = False 'draw request
                                        myCurve(idx).IsVisible = False
                                    End If
                                Catch ex As Exception
                                End Try
                            Next
                            For i As Integer = 0 To zg1.GraphPane.YAxisList.Count - 1
                                zg1.GraphPane.YAxisList(i).IsVisible = False
                            Next
                            zg1.GraphPane.YAxisList(q).IsVisible = True
                            ' The per-axis image is titled with that axis's own title, followed on
                            ' a second line by the same date range used for the combined images.
                            zg1.GraphPane.Title.Text = zg1.GraphPane.YAxisList(q).Title.Text & vbCrLf & "     ( " & Format_datetime(From_DateMySQL) & "  -  " & Format_datetime(To_DateMySQL) & " )"
                            zg1.GraphPane.YAxis.Title.FontSpec.Size = 12
                            zg1.GraphPane.IsFontsScaled = True
                            zg1.GraphPane.Title.IsVisible = True
                            ' The primary YAxis takes the scale limits and steps of axis q. The
                            ' pane's main axis then matches the single axis being drawn in this
                            ' image.
                            zg1.GraphPane.YAxis.Scale.Min = zg1.GraphPane.YAxisList(q).Scale.Min
                            zg1.GraphPane.YAxis.Scale.Max = zg1.GraphPane.YAxisList(q).Scale.Max
                            zg1.GraphPane.YAxis.Scale.MinorStep = zg1.GraphPane.YAxisList(q).Scale.MinorStep
                            zg1.GraphPane.YAxis.Scale.MajorStep = zg1.GraphPane.YAxisList(q).Scale.MajorStep

                            ' The indices returned here address myCurve directly. Only those
                            ' curves are switched back on, so each image shows just the series
                            ' tied to axis q.
                            Dim myarray As List(Of Integer) = TrovaIndiciPerTag(zg1.GraphPane.YAxisList(q).Tag, myCurve)

                            For w As Integer = 0 To myarray.Count - 1
                                myCurve(myarray(w)).Line.IsVisible = True ' draw request
                                myCurve(myarray(w)).IsVisible = True
                            Next
                            zg1.GraphPane.YAxisList(q).Color = myCurve(myarray(0)).Color

                            zg1.Refresh()

                            ' k advances together with q, so both hold the same index. Indices
                            ' below 10 get a leading zero, giving file_00 to file_09 and then
                            ' file_10 onward, so all names have the same length up to 99.
                            If q < 10 Then
                                zg1.GraphPane.GetImage(imgHeight, imgWidth, dpi).Save(Variabili.DirectoryIni & "resources/img/" & "file_" & "0" & k.ToString & ".png")
                            Else
                                zg1.GraphPane.GetImage(imgHeight, imgWidth, dpi).Save(Variabili.DirectoryIni & "resources/img/" & "file_" & k.ToString & ".png")
                            End If
                            k = k + 1
                        Next

                        ' The pane's visibility, title and scales were changed for the images.
                        ' nodeSelect is handed back to BackgroundWorker4. RunWorkerAsync throws if
                        ' that worker is busy, and the Catch below reports it.
                        zg1.Refresh()
                        fg_newNodeSelect = True
                        ToolStripRefresh.Image = My.Resources.Resources.recycle1
                        BackgroundWorker4.RunWorkerAsync(nodeSelect)

                    End If
                Catch ex As Exception
                    ' On a failure during image export, the worker is restarted only when it is
                    ' not already running, because RunWorkerAsync throws on a busy worker. The
                    ' warning is then shown, and the export continues without the missing images.
                    If Not BackgroundWorker4.IsBusy Then
                        zg1.Refresh()
                        fg_newNodeSelect = True
                        ToolStripRefresh.Image = My.Resources.Resources.recycle1
                        BackgroundWorker4.RunWorkerAsync(nodeSelect)
                    End If
                    MessageBox.Show(ex.Message, NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try
            Catch ex As Exception

            End Try
            ' This runs after both Try blocks, so the chart is shown again even when image export
            ' failed and the outer Catch swallowed the error.
            zg1.Visible = True
        End If

        ' REPORT
        Dim pippo() As DataGridView
        Dim table() As PdfPTable
        Dim table1 As PdfPTable
        Try
            Dim nummisure As Integer = 0

            '////////////////////////////////////
            For i As Integer = 0 To DataGridView_ViewMySQL.Length - 1

                If DataGridView_ViewMySQL(i).Name.ToLowerInvariant.EndsWith("measure") Then
                    nummisure = nummisure + 1
                End If

            Next

            ' With no measure grids each array still gets one slot, so pippo and table are never
            ' zero-length when the loops below index them.
            If nummisure > 0 Then
                ReDim pippo(0 To nummisure - 1)
                ReDim table(0 To nummisure - 1)
            Else
                ReDim pippo(0 To 1 - 1)
                ReDim table(0 To 1 - 1)
            End If

            Dim k_nummisure As Integer = 0
            For i As Integer = 0 To DataGridView_ViewMySQL.Length - 1

                If DataGridView_ViewMySQL(i).Name.ToLowerInvariant.EndsWith("measure") Then

                    ' The copy is named after its source with every "measure" removed and any
                    ' trailing dashes trimmed. For example, "Room1-Measure" becomes
                    ' "room1-measure", then "room1-", then "room1". AllowUserToAddRows False keeps
                    ' the blank new-row line out of the copy.
                    pippo(k_nummisure) = New DataGridView With
                    {
                        .Name = DataGridView_ViewMySQL(i).Name.ToLowerInvariant.Replace("measure", ""), .AllowUserToAddRows = False
                    }

                    pippo(k_nummisure).Name = pippo(k_nummisure).Name.TrimEnd("-") 'Cancella il trattino quando l'utente decide di dare nome ad un radice e non voglia essere troppo drastico

                    ' Only columns visible in the source grid are copied, so hidden columns never
                    ' reach the PDF. Cell values are later matched by column name and row index,
                    ' not by position.
                    For Each colDisp As DataGridViewColumn In DataGridView_ViewMySQL(i).Columns
                        If colDisp.Visible Then
                            Dim newdgvTextColumn As New DataGridViewColumn(colDisp.CellTemplate)
                            newdgvTextColumn.HeaderText = colDisp.HeaderText
                            newdgvTextColumn.Name = colDisp.Name
                            pippo(k_nummisure).Columns.Add(newdgvTextColumn)
                        End If
                    Next
                    If DataGridView_ViewMySQL(i).Rows.Count > 0 Then

                        ' RowCount is set to the source count before filling, so
                        ' Rows.Item(row.Index) exists for every source row.
                        pippo(k_nummisure).RowCount = DataGridView_ViewMySQL(i).RowCount
                        For Each row As DataGridViewRow In DataGridView_ViewMySQL(i).Rows
                            For Each colDisp As DataGridViewColumn In DataGridView_ViewMySQL(i).Columns
                                If colDisp.Visible Then
                                    pippo(k_nummisure).Rows.Item(row.Index).Cells(colDisp.Name).Value = row.Cells(colDisp.Name).Value
                                End If
                            Next
                        Next
                    End If

                    k_nummisure = k_nummisure + 1
                End If

            Next

            ' One embedded 6-point Times-Roman font with the CP1252 encoding is shared by every
            ' data and statistics cell in the report.
            Dim bf As BaseFont = BaseFont.CreateFont("Times-Roman", BaseFont.CP1252, BaseFont.EMBEDDED)
            Dim fontfont As Font = New Font(bf, 6)
            For i As Integer = 0 To pippo.Length - 1


                If pippo(i).ColumnCount > 0 Then
                    ' A PdfPTable wraps cells into rows by its column count. Adding the headers
                    ' first therefore makes them the first row, and each grid row's cells follow
                    ' in column order.
                    table(i) = New PdfPTable(pippo(i).ColumnCount)
                    table(i).DefaultCell.Padding = 3
                    table(i).WidthPercentage = 100
                    table(i).HorizontalAlignment = Element.ALIGN_RIGHT
                    table(i).DefaultCell.BorderWidth = 1

                    For Each column As DataGridViewColumn In pippo(i).Columns
                        Dim ss As New PdfPCell(New Phrase(column.HeaderText, fontfont))
                        table(i).AddCell(ss)
                    Next

                    For Each row As DataGridViewRow In pippo(i).Rows
                        For Each cell As DataGridViewCell In row.Cells
                            Dim cellPdf As New PdfPCell(New Phrase(Convert.ToString(cell.Value), fontfont))
                            table(i).AddCell(cellPdf)
                        Next
                    Next

                End If
            Next

            '//////////////////////////
            'Creo la directory per salvare i report
            Dim DirectoryToReport As String = Variabili.DirectoryIni
            If Not Directory.Exists(DirectoryToReport) Then
                Directory.CreateDirectory(DirectoryToReport)
            End If

            'Scrivo il PDF

            Orario = Now()
            ' Each part is zero-padded, so the file name has a fixed length. The name uses dashes
            ' and '@' instead of the colons of report_date, because colons are not allowed in
            ' Windows file names.
            Dim anno As String = String.Format("{0:0000}", Orario.Year)
            Dim mese As String = String.Format("{0:00}", Orario.Month)
            Dim giorno As String = String.Format("{0:00}", Orario.Day)
            Dim hh As String = String.Format("{0:00}", Orario.Hour)
            Dim mm As String = String.Format("{0:00}", Orario.Minute)
            Dim sec As String = String.Format("{0:00}", Orario.Second)

            report_name = String.Format("Doc_{0}-{1}-{2}@{3}-{4}-{5}.pdf", anno, mese, giorno, hh, mm, sec)
            report_date = String.Format("{0}-{1}-{2} {3}:{4}:{5}", anno, mese, giorno, hh, mm, sec)
            resoconto = DirectoryToReport & "temp.pdf"
            ' /////////////////////////////////////////////////////////
            ' QUESTO PEZZO CREA LE PAGINE DEL DOCUMENTO
            ' ////////////////////////////////////////////////////////
            Using fs As New FileStream(DirectoryToReport & report_name, FileMode.Create)
                'Usando 40pt di margine
                'Usando 120pt di bordo, per mettere l'header
                'Usando 60pt di bordo, per mettere il footer
                Dim doc As New Document(PageSize.A4, 40, 40, 120, 60)

                ' The page event handler is attached before doc.Open, so it runs for the first
                ' page as well as for later ones.
                Dim writer As PdfWriter = PdfWriter.GetInstance(doc, fs)
                Dim theEvents As IPdfPageEvent = New ITextEvents
                writer.PageEvent = theEvents
                doc.Open()
                doc.Add(Chunk.NEWLINE)
                ' The cover holds the title and subtitle, the notes, and three signature tables:
                ' one each for the drafter, the verifier and the approver.
                If fg_CheckBox_stampa_copertina Then
                    doc.Add(Chunk.NEWLINE)
                    Dim paragraphTitolo As New Paragraph(titolo)
                    paragraphTitolo.Font.Size = 18
                    paragraphTitolo.Alignment = Element.ALIGN_CENTER
                    doc.Add(paragraphTitolo)
                    Dim paragraph1 As New Paragraph(sottotitolo)
                    paragraph1.Font.Size = 12
                    paragraph1.Alignment = Element.ALIGN_CENTER
                    doc.Add(paragraph1)

                    doc.Add(Chunk.NEWLINE)
                    doc.Add(Chunk.NEWLINE)
                    doc.Add(Chunk.NEWLINE)

                    Dim paragraph3 As New Paragraph(titolo_note)
                    paragraph3.Font.Size = 16
                    paragraph3.Alignment = Element.ALIGN_LEFT
                    doc.Add(paragraph3)

                    testo_note = testo_note.Replace("#", vbCrLf)

                    Dim paragraph4 As New Paragraph(testo_note)
                    paragraph4.Font.Size = 12
                    paragraph4.Alignment = Element.ALIGN_LEFT
                    doc.Add(paragraph4)


                    doc.Add(Chunk.NEWLINE)
                    doc.Add(Chunk.NEWLINE)
                    doc.Add(Chunk.NEWLINE)
                    doc.Add(Chunk.NEWLINE)

                    ' Each signature table has three equal relative column widths. Its first cell
                    ' spans all three columns with no border as a heading. The second row holds
                    ' three labels, and the third row holds a date or blank, the name, and a
                    ' signature image.
                    Dim table2 As New PdfPTable(3)
                    table2.TotalWidth = 550
                    Dim widths2 As Single() = New Single() {150, 150, 150}
                    table2.SetWidths(widths2)
                    table2.HorizontalAlignment = Element.ALIGN_CENTER
                    Dim cell2 = New PdfPCell(New Phrase(StringaTesto(4065)))
                    ' An alignment of 0 is Element.ALIGN_LEFT in iTextSharp.
                    cell2.HorizontalAlignment = 0
                    cell2.Border = 0
                    cell2.Colspan = 3
                    table2.AddCell(cell2)
                    Dim Font_white = FontFactory.GetFont("Arial", 12, iTextSharp.text.Font.NORMAL)
                    table2.AddCell(New Phrase(StringaTesto(4077), Font_white))
                    table2.AddCell(New Phrase(StringaTesto(4078), Font_white))
                    table2.AddCell(New Phrase(StringaTesto(4079) & " (*)", Font_white))
                    ' Today's date appears only in the drafter's table; the verifier and approver
                    ' tables get an empty cell in that position.
                    Dim dataOdierna As String = Date.Now.ToString("yyyy/MM/dd")
                    table2.AddCell(dataOdierna)
                    table2.AddCell(nome_redattore)
                    ' In CFR mode the drafter's row shows the image from Variabili.Image_Stream,
                    ' scaled to 130 × 50. If that image cannot be loaded, an empty cell keeps the
                    ' row at three cells and a warning is shown. Outside CFR mode, a white image
                    ' of the same size is used instead.
                    If fg_CFR21_part11 Then
                        Try
                            Dim img = iTextSharp.text.Image.GetInstance(Variabili.Image_Stream)
                            img.ScaleAbsolute(130, 50)
                            img.BorderColor = BaseColor.BLACK
                            img.BorderColorLeft = BaseColor.BLACK
                            img.BorderColorRight = BaseColor.BLACK
                            img.BorderColorTop = BaseColor.BLACK
                            img.BorderColorBottom = BaseColor.BLACK
                            img.BorderWidth = 0
                            Dim cellImage As New PdfPCell(img)
                            cellImage.HorizontalAlignment = Element.ALIGN_CENTER
                            cellImage.BorderWidth = 1
                            cellImage.PaddingTop = 10
                            cellImage.PaddingBottom = 10
                            table2.AddCell(cellImage)
                        Catch ex As Exception
                            table2.AddCell("")
                            MessageBox.Show(ex.Message, NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        End Try
                    Else
                        Dim img_empty = iTextSharp.text.Image.GetInstance(Variabili.Image_StreamWhite)
                        img_empty.ScaleAbsolute(130, 50)
                        table2.AddCell(New PdfPCell(img_empty))
                    End If
                    doc.Add(table2)

                    Dim table3 As New PdfPTable(3)
                    table2.TotalWidth = 550
                    Dim widths3 As Single() = New Single() {150, 150, 150}
                    table3.SetWidths(widths3)
                    table3.HorizontalAlignment = Element.ALIGN_CENTER
                    Dim cell3 = New PdfPCell(New Phrase(StringaTesto(4066)))
                    cell3.HorizontalAlignment = 0
                    cell3.Border = 0
                    cell3.Colspan = 3
                    table3.AddCell(cell3)
                    Font_white = FontFactory.GetFont("Arial", 12, iTextSharp.text.Font.NORMAL)
                    table3.AddCell(New Phrase(StringaTesto(4077), Font_white))
                    table3.AddCell(New Phrase(StringaTesto(4078), Font_white))
                    table3.AddCell(New Phrase(StringaTesto(4079) & " (*)", Font_white))
                    table3.AddCell("")
                    table3.AddCell(nome_verificatore)
                    ' The verifier's and approver's signature cells always use the white image, in
                    ' both modes, so the three tables keep the same row height.
                    If fg_CFR21_part11 Then
                        Try
                            Dim img1 = iTextSharp.text.Image.GetInstance(Variabili.Image_StreamWhite)
                            img1.ScaleAbsolute(130, 50)
                            table3.AddCell(New PdfPCell(img1))
                        Catch ex As Exception

                        End Try
                    Else
                        Dim img_empty = iTextSharp.text.Image.GetInstance(Variabili.Image_StreamWhite)
                        img_empty.ScaleAbsolute(130, 50)
                        table3.AddCell(New PdfPCell(img_empty))
                    End If
                    doc.Add(table3)

                    Dim table4 As New PdfPTable(3)
                    table2.TotalWidth = 550
                    Dim widths4 As Single() = New Single() {150, 150, 150}
                    table3.SetWidths(widths4)
                    table3.HorizontalAlignment = Element.ALIGN_CENTER
                    Dim cell4 = New PdfPCell(New Phrase(StringaTesto(4067)))
                    cell4.HorizontalAlignment = 0
                    cell4.Border = 0
                    cell4.Colspan = 3
                    table4.AddCell(cell4)
                    Font_white = FontFactory.GetFont("Arial", 12, iTextSharp.text.Font.NORMAL)
                    table4.AddCell(New Phrase(StringaTesto(4077), Font_white))
                    table4.AddCell(New Phrase(StringaTesto(4078), Font_white))
                    table4.AddCell(New Phrase(StringaTesto(4079) & " (*)", Font_white))
                    table4.AddCell("")
                    table4.AddCell(nome_approvatore)
                    If fg_CFR21_part11 Then
                        Try
                            Dim img2 = iTextSharp.text.Image.GetInstance(Variabili.Image_StreamWhite)
                            img2.ScaleAbsolute(130, 50)
                            table4.AddCell(New PdfPCell(img2))
                        Catch ex As Exception

                        End Try
                    Else
                        Dim img_empty = iTextSharp.text.Image.GetInstance(Variabili.Image_StreamWhite)
                        img_empty.ScaleAbsolute(130, 50)
                        table4.AddCell(New PdfPCell(img_empty))
                    End If
                    doc.Add(table4)
                    ' The "(*)" added to the third header label is explained by this note, which
                    ' is printed only in CFR mode.
                    If fg_CFR21_part11 Then
                        Dim paragraph8 As New Paragraph("(*) " & StringaTesto(4080))
                        paragraph8.Font.Size = 8
                        paragraph8.Alignment = Element.ALIGN_CENTER
                        doc.Add(paragraph8)
                    End If
                End If

                ' The graph section starts on a new page. When axes exist, a heading is followed
                ' by one line per Y axis, printed in that axis's colour as a legend for the
                ' per-axis images.
                If fg_CheckBox_stampa_grafici Then
                    doc.NewPage()
                    If zg1.GraphPane.YAxisList.Count > 0 Then
                        Dim paragraph5 As New Paragraph(StringaTesto(113))
                        paragraph5.Font.Size = 16
                        paragraph5.Alignment = Element.ALIGN_CENTER
                        doc.Add(paragraph5)
                        doc.Add(Chunk.NEWLINE)

                        For j As Integer = 0 To zg1.GraphPane.YAxisList.Count - 1
                            Dim paragraph6 As New Paragraph(zg1.GraphPane.YAxisList(j).Title.Text)
                            paragraph6.Font.Size = 8
                            paragraph6.Font.Color = New BaseColor(zg1.GraphPane.YAxisList(j).Color.R, zg1.GraphPane.YAxisList(j).Color.G, zg1.GraphPane.YAxisList(j).Color.B)
                            paragraph6.Alignment = Element.ALIGN_LEFT
                            doc.Add(paragraph6)
                        Next
                    End If


                    ' This picks which saved images go into the PDF. In single-graph mode,
                    ' fg_CheckBox_Y_axis False picks the image with axes and True picks the one
                    ' without. Otherwise every valid image whose name matches neither combined
                    ' image is used, which means all the per-axis files.
                    Dim FIndArray As New List(Of String)
                    Dim info = New DirectoryInfo(Variabili.DirectoryIni & "/resources/img/")
                    Dim files As FileInfo() = info.GetFiles()
                    If files.Length > 0 Then
                        For i As Integer = 0 To files.Length - 1

                            Dim imgFile As FileInfo = files(i)

                            If IsValidImage(imgFile.FullName) Then
                                If fg_CheckBox_one_graph Then
                                    If Not fg_CheckBox_Y_axis Then
                                        If imgFile.Name.Contains("file_all_with_y_axis") Then
                                            FIndArray.Add(imgFile.FullName)
                                        End If
                                    Else
                                        If imgFile.Name.Contains("file_all_without_y_axis") Then
                                            FIndArray.Add(imgFile.FullName)
                                        End If
                                    End If
                                Else
                                    If (Not imgFile.Name.Contains("file_all_with_y_axis") And Not imgFile.Name.Contains("file_all_without_y_axis")) Then
                                        FIndArray.Add(imgFile.FullName)
                                    End If
                                End If
                            End If
                        Next
                    End If

                    If FIndArray.Count > 0 Then
                        Dim images(FIndArray.Count - 1) As iTextSharp.text.Image
                        For k As Integer = 0 To FIndArray.Count - 1
                            images(k) = iTextSharp.text.Image.GetInstance(FIndArray(k))
                            images(k).Alignment = Element.ALIGN_CENTER
                            ' Portrait images are scaled to 700 points tall. Landscape images are
                            ' scaled to the page width minus the 40 + 40 side margins. For a
                            ' 1190-pixel-wide chart this gives 515 / 1190 ≈ 0.4328, a ScalePercent
                            ' of about 43.28, and an image about 515 points wide.
                            If images(k).Height > images(k).Width Then
                                Dim percentage As Single = 0
                                percentage = 700 / images(k).Height
                                images(k).ScalePercent(percentage * 100)
                            Else
                                Dim percentage As Single = 0
                                percentage = (iTextSharp.text.PageSize.A4.Width - 80) / images(k).Width
                                images(k).ScalePercent(percentage * 100)
                            End If
                            doc.Add(images(k))
                        Next
                    End If
                    doc.NewPage()
                End If

                'Stampa la statistica
                If fg_CheckBox_stampa_statistica Then
                    ' This starts the statistics on a fresh page. iText ignores NewPage while the
                    ' current page is still empty, so following the graph section's own NewPage
                    ' this does not leave a blank page.
                    doc.NewPage()
                    doc.Add(Chunk.NEWLINE)
                    Dim paragraph5 As New Paragraph(StringaTesto(3691))
                    paragraph5.Font.Size = 16
                    paragraph5.Alignment = Element.ALIGN_CENTER
                    doc.Add(paragraph5)
                    doc.Add(Chunk.NEWLINE)
                    Dim paragraph6 As New Paragraph(StringaTesto(4006))
                    paragraph6.Font.Size = 12
                    paragraph6.Alignment = Element.ALIGN_LEFT
                    doc.Add(paragraph6)
                    doc.Add(Chunk.NEWLINE)
                    ' The statistics table copies nine fixed columns of dataGridView_Statistics:
                    ' indexes 3 to 8 and 11 to 13. The grid must have at least 14 columns.
                    If dataGridView_Statistics.Rows.Count > 0 Then


                        Dim mytable As New DataGridView
                        Dim colDisp1 As DataGridViewColumn = dataGridView_Statistics.Columns(3)
                        Dim newdgvTextColumn1 As New DataGridViewColumn(colDisp1.CellTemplate)
                        newdgvTextColumn1.HeaderText = dataGridView_Statistics.Columns(3).HeaderText
                        newdgvTextColumn1.Name = dataGridView_Statistics.Columns(3).Name
                        mytable.Columns.Add(newdgvTextColumn1)

                        colDisp1 = dataGridView_Statistics.Columns(4)
                        newdgvTextColumn1 = New DataGridViewColumn(colDisp1.CellTemplate)
                        newdgvTextColumn1.HeaderText = dataGridView_Statistics.Columns(4).HeaderText
                        newdgvTextColumn1.Name = dataGridView_Statistics.Columns(4).Name
                        mytable.Columns.Add(newdgvTextColumn1)

                        colDisp1 = dataGridView_Statistics.Columns(5)
                        newdgvTextColumn1 = New DataGridViewColumn(colDisp1.CellTemplate)
                        newdgvTextColumn1.HeaderText = dataGridView_Statistics.Columns(5).HeaderText
                        newdgvTextColumn1.Name = dataGridView_Statistics.Columns(5).Name
                        mytable.Columns.Add(newdgvTextColumn1)

                        colDisp1 = dataGridView_Statistics.Columns(6)
                        newdgvTextColumn1 = New DataGridViewColumn(colDisp1.CellTemplate)
                        newdgvTextColumn1.HeaderText = dataGridView_Statistics.Columns(6).HeaderText
                        newdgvTextColumn1.Name = dataGridView_Statistics.Columns(6).Name
                        mytable.Columns.Add(newdgvTextColumn1)

                        colDisp1 = dataGridView_Statistics.Columns(7)
                        newdgvTextColumn1 = New DataGridViewColumn(colDisp1.CellTemplate)
                        newdgvTextColumn1.HeaderText = dataGridView_Statistics.Columns(7).HeaderText
                        newdgvTextColumn1.Name = dataGridView_Statistics.Columns(7).Name
                        mytable.Columns.Add(newdgvTextColumn1)

                        colDisp1 = dataGridView_Statistics.Columns(8)
                        newdgvTextColumn1 = New DataGridViewColumn(colDisp1.CellTemplate)
                        newdgvTextColumn1.HeaderText = dataGridView_Statistics.Columns(8).HeaderText
                        newdgvTextColumn1.Name = dataGridView_Statistics.Columns(8).Name
                        mytable.Columns.Add(newdgvTextColumn1)

                        colDisp1 = dataGridView_Statistics.Columns(11)
                        newdgvTextColumn1 = New DataGridViewColumn(colDisp1.CellTemplate)
                        newdgvTextColumn1.HeaderText = dataGridView_Statistics.Columns(11).HeaderText
                        newdgvTextColumn1.Name = dataGridView_Statistics.Columns(11).Name
                        mytable.Columns.Add(newdgvTextColumn1)

                        colDisp1 = dataGridView_Statistics.Columns(12)
                        newdgvTextColumn1 = New DataGridViewColumn(colDisp1.CellTemplate)
                        newdgvTextColumn1.HeaderText = dataGridView_Statistics.Columns(12).HeaderText
                        newdgvTextColumn1.Name = dataGridView_Statistics.Columns(12).Name
                        mytable.Columns.Add(newdgvTextColumn1)

                        colDisp1 = dataGridView_Statistics.Columns(13)
                        newdgvTextColumn1 = New DataGridViewColumn(colDisp1.CellTemplate)
                        newdgvTextColumn1.HeaderText = dataGridView_Statistics.Columns(13).HeaderText
                        newdgvTextColumn1.Name = dataGridView_Statistics.Columns(13).Name
                        mytable.Columns.Add(newdgvTextColumn1)
                        ' Rows are added in one call, one per statistics row. The loop then copies
                        ' each row's values into the nine columns in the same order they were
                        ' added.
                        mytable.Rows.Add(dataGridView_Statistics.Rows.Count)

                        For i As Integer = 0 To dataGridView_Statistics.Rows.Count - 1
                            mytable.Rows(i).HeaderCell.Value = dataGridView_Statistics.Rows(i).HeaderCell.Value.ToString
                            ' The first cell combines the source row's header with its column-3
                            ' value, on two lines, so the measure label appears inside the table.
                            mytable.Rows(i).Cells(0).Value = dataGridView_Statistics.Rows(i).HeaderCell.Value.ToString & vbCrLf & dataGridView_Statistics.Rows(i).Cells(3).Value
                            mytable.Rows(i).Cells(1).Value = dataGridView_Statistics.Rows(i).Cells(4).Value
                            mytable.Rows(i).Cells(2).Value = dataGridView_Statistics.Rows(i).Cells(5).Value
                            mytable.Rows(i).Cells(3).Value = dataGridView_Statistics.Rows(i).Cells(6).Value
                            mytable.Rows(i).Cells(4).Value = dataGridView_Statistics.Rows(i).Cells(7).Value
                            mytable.Rows(i).Cells(5).Value = dataGridView_Statistics.Rows(i).Cells(8).Value
                            mytable.Rows(i).Cells(6).Value = dataGridView_Statistics.Rows(i).Cells(11).Value
                            mytable.Rows(i).Cells(7).Value = dataGridView_Statistics.Rows(i).Cells(12).Value
                            mytable.Rows(i).Cells(8).Value = dataGridView_Statistics.Rows(i).Cells(13).Value
                        Next


                        table1 = New PdfPTable(mytable.ColumnCount)
                        table1.DefaultCell.Padding = 3
                        table1.WidthPercentage = 100
                        table1.HorizontalAlignment = Element.ALIGN_CENTER
                        table1.DefaultCell.BorderWidth = 1

                        For Each column As DataGridViewColumn In mytable.Columns
                            Dim ss As New PdfPCell(New Phrase(column.HeaderText, fontfont))
                            table1.AddCell(ss)
                        Next
                        ' This grid keeps the default AllowUserToAddRows, so it may end with an
                        ' extra new row. The loop stops at Rows.Count − 2 to leave that last row
                        ' out; for example, 5 statistics rows give Rows.Count 6 and j runs from 0
                        ' to 4.
                        For j As Integer = 0 To mytable.Rows.Count - 2
                            For k As Integer = 0 To mytable.Columns.Count - 1
                                Dim ss As New PdfPCell(New Phrase(mytable.Rows(j).Cells(k).FormattedValue.ToString, fontfont))
                                table1.AddCell(ss)
                            Next
                        Next
                        doc.Add(table1)
                    End If
                End If

                'Stampa la statistica
                If fg_CheckBox_stampa_statistica_giornaliera Then
                    ' Each daily statistics DataTable with rows becomes two PDF tables: a one-cell
                    ' title and then the data. listStatistics_Measure is read at the same index
                    ' kx, so the two lists must stay in step.
                    If datatableStatistica.Length > 0 Then
                        doc.NewPage()
                        doc.Add(Chunk.NEWLINE)
                        Dim paragraph6 As New Paragraph(StringaTesto(3996))
                        paragraph6.Font.Size = 12
                        paragraph6.Alignment = Element.ALIGN_LEFT
                        doc.Add(paragraph6)
                        doc.Add(Chunk.NEWLINE)
                        For kx As Integer = 0 To datatableStatistica.Length - 1
                            If datatableStatistica(kx).Rows.Count > 0 Then
                                table1 = New PdfPTable(1)
                                table1.DefaultCell.Padding = 3
                                table1.WidthPercentage = 100
                                table1.HorizontalAlignment = Element.ALIGN_CENTER
                                table1.DefaultCell.BorderWidth = 1
                                Try
                                    ' The title joins fields 0, 4 and 3 of a semicolon-separated
                                    ' entry. For example, "A;B;C;D;E" prints as "A\E  D". An entry
                                    ' with fewer than five fields throws, and the Catch then skips
                                    ' that table without a message.
                                    Dim temp = listStatistics_Measure(kx).Trim.Split(";")
                                    Dim cellTitolo As New PdfPCell(New Phrase(String.Format("{0}\{1}  {2}", temp(0).Trim, temp(4).Trim, temp(3).Trim), fontfont))
                                    table1.AddCell(cellTitolo)
                                    doc.Add(table1)

                                    table1 = New PdfPTable(datatableStatistica(kx).Columns.Count)
                                    table1.DefaultCell.Padding = 3
                                    table1.WidthPercentage = 100
                                    table1.HorizontalAlignment = Element.ALIGN_CENTER
                                    table1.DefaultCell.BorderWidth = 1

                                    For i As Integer = 0 To datatableStatistica(kx).Columns.Count - 1
                                        ' Column captions form the header row. Each DataRow value
                                        ' is then written with ToString, so DBNull prints as an
                                        ' empty cell.
                                        Dim ss As New PdfPCell(New Phrase(datatableStatistica(kx).Columns(i).Caption, fontfont))
                                        table1.AddCell(ss)
                                    Next
                                    For j As Integer = 0 To datatableStatistica(kx).Rows.Count - 1
                                        For k As Integer = 0 To datatableStatistica(kx).Columns.Count - 1
                                            Dim ss As New PdfPCell(New Phrase(datatableStatistica(kx).Rows(j)(k).ToString, fontfont))
                                            table1.AddCell(ss)
                                        Next
                                    Next
                                    doc.Add(table1)
                                Catch ex As Exception

                                End Try
                            End If
                        Next
                    End If
                End If


                If fg_CheckBox_stampa_dati Then
                    For i As Integer = 0 To table.Length - 1
                        If Not IsNothing(table(i)) Then
                            doc.NewPage()
                            doc.Add(Chunk.NEWLINE)
                            Dim paragraph7 As New Paragraph(pippo(i).Name)
                            paragraph7.Font.Size = 16
                            paragraph7.Alignment = Element.ALIGN_CENTER
                            doc.Add(paragraph7)
                            doc.Add(Chunk.NEWLINE)
                            doc.Add(table(i))
                        End If
                    Next
                End If

                ' Closing the Document is what writes out the PDF. The stream is closed
                ' afterwards, and closing it again when the Using block ends has no further
                ' effect.
                doc.Close()
                fs.Close()
            End Using
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            If report_name <> "" AndAlso File.Exists(Variabili.DirectoryIni & report_name) Then
                File.Delete(Variabili.DirectoryIni & report_name)
            End If
            MessageBox.Show(ex.Message, NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try


        '//////////////////////////////////////////
        MessageBox.Show(StringaTesto(3698) & vbCrLf & vbCrLf & " " & report_name, NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Information)

        ' resoconto is rebuilt as the full path of the new file. VisualizzaReport receives that
        ' path together with the file name and the display time taken from the same moment.
        resoconto = Variabili.DirectoryIni & report_name

        VisualizzaReport(resoconto, report_name, report_date)


        Me.Cursor = Cursors.Default

    End Sub

End Class
