Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.IO

''' <summary>
''' Page event of the PDF export of FormViewSQL. At the end of every page it writes the header in
''' the 120 pt top margin (logo, the three header lines, date/time, user and name as chosen in
''' DocumentPdf_Setup) and the footer text with the page number in the 60 pt bottom margin. The
''' layout is the one of TableHeader's header: five columns, the logo and the date/user cell each
''' spanning three rows, the header lines spanning the three middle columns.
''' </summary>
Public Class ITextEvents
    Inherits PdfPageEventHelper

    Public Overrides Sub OnEndPage(ByVal writer As PdfWriter, ByVal document As Document)
        Dim width As Single = document.PageSize.Width - document.LeftMargin - document.RightMargin
        Dim font_header As Font = FontFactory.GetFont(FontFactory.HELVETICA, 10)
        Dim font_small As Font = FontFactory.GetFont(FontFactory.HELVETICA, 6)

        Dim header As New PdfPTable(5)
        header.TotalWidth = width
        header.LockedWidth = True
        ' The logo is the one TableHeader prints; without the file the cell stays empty.
        Dim logo As String = DirectoryIni & FileNameLogo.nome
        Dim logo_cell As New PdfPCell()
        If File.Exists(logo) Then logo_cell = New PdfPCell(Image.GetInstance(File.ReadAllBytes(logo)), True)
        logo_cell.Rowspan = 3
        header.AddCell(logo_cell)
        header.AddCell(New PdfPCell(New Phrase(TextBox_header_1 & "", FontFactory.GetFont(FontFactory.HELVETICA_BOLD, 14))) With {.Colspan = 3})
        ' Fields switched off are empty, their line breaks stay, as in TableHeader.
        Dim info As String = If(fg_CheckBox_datetime, Now.ToString(), "") & vbCrLf &
            If(fg_CheckBox_username, TextBox_username, "") & vbCrLf & If(fg_CheckBox_nome_cognome, TextBox_nome_cognome, "")
        header.AddCell(New PdfPCell(New Phrase(info, font_small)) With {.Rowspan = 3})
        header.AddCell(New PdfPCell(New Phrase(TextBox_header_2 & "", font_header)) With {.Colspan = 3})
        header.AddCell(New PdfPCell(New Phrase(TextBox_header_3 & "", font_header)) With {.Colspan = 3})
        header.WriteSelectedRows(0, -1, document.LeftMargin, document.PageSize.Height - 20, writer.DirectContent)

        Dim footer As New PdfPTable(2)
        footer.TotalWidth = width
        footer.LockedWidth = True
        footer.SetWidths(New Single() {9, 1})
        footer.AddCell(New Phrase(TextBox_footer & "", font_small))
        footer.AddCell(New PdfPCell(New Phrase(writer.PageNumber.ToString(), font_small)) With {.HorizontalAlignment = Element.ALIGN_RIGHT})
        footer.WriteSelectedRows(0, -1, document.LeftMargin, document.BottomMargin - 10, writer.DirectContent)
    End Sub

End Class
