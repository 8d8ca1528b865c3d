Imports System.Text
Imports MySql.Data.MySqlClient

Partial Public Class MDIParent1

    ''' <summary>
    ''' Stores the records of a memory dump, a download file or a monitor reading in the measure
    ''' table of their instrument, AP_(access point MAC).ED_(instrument MAC). Each record line is
    ''' "&lt;addr&gt;Tx;yyMMddHHmmss;n;mask;" followed by five fields per present channel (status,
    ''' type, meas, unit, res): VerificaErrori keeps the record lines, CompletaCampi_dump puts each
    ''' channel in its slot and componi_stringa writes the channel values. sovrascrivi replaces a
    ''' stored row with the same DATE_TIME, otherwise the stored row is kept. A line that cannot
    ''' be stored is skipped. The callers pass False and Nothing for the last two arguments, which
    ''' are not used.
    ''' </summary>
    Private Sub Parsing_DumpMemory(ByVal testo As String, ByVal sovrascrivi As Boolean, ByVal riservato As Boolean, ByVal opzione As Object)
        If Not fg_MySQL_Connect Then Exit Sub
        Dim righe As String = VerificaErrori(testo)
        If righe = "" Then Exit Sub
        For Each riga As String In righe.Split(Chr(13))
            Try
                Dim campi() As String = riga.Trim.Split(";"c)
                If campi.Length < 4 OrElse Not IsNumeric(campi(3).Trim) Then Continue For
                Dim addr As Integer = CInt(campi(0).Trim.Substring(1, 3))
                Dim numMeas As Integer = If(Info_NET(matr, addr).ExtendedMeasures, 35, 11)
                Dim completi() As String = CompletaCampi_dump(campi, 4)
                Dim valori As New StringBuilder
                For ch As Integer = 0 To numMeas
                    componi_stringa(completi, 4 + 5 * ch, valori, ch, Not String.IsNullOrEmpty(completi(4 + 5 * ch)), addr.ToString)
                Next
                Dim sql As String = If(sovrascrivi, "REPLACE INTO ", "INSERT IGNORE INTO ") &
                    QuoteIdentifier("AP_" & Info_AP(matr).MacAddress) & "." & QuoteIdentifier("ED_" & Info_NET(matr, addr).MacAddress) &
                    CreaColumns_ED(numMeas) & "VALUES (@date_time, @date_double, @net_id, @addr_id, @sn_id, @mac_id, @bit_mask, @type" & valori.ToString & ");"
                Dim cmd As New MySqlCommand(sql, MySQL_Connection)
                cmd.Parameters.AddWithValue("@date_time", DateTime.ParseExact(campi(1).Trim, "yyMMddHHmmss", Globalization.CultureInfo.InvariantCulture))
                cmd.Parameters.AddWithValue("@date_double", Converti_Data_Ora(campi(1)))
                cmd.Parameters.AddWithValue("@net_id", matr)
                cmd.Parameters.AddWithValue("@addr_id", addr)
                cmd.Parameters.AddWithValue("@sn_id", Info_NET(matr, addr).InstrSN)
                cmd.Parameters.AddWithValue("@mac_id", Info_NET(matr, addr).MacAddress)
                cmd.Parameters.AddWithValue("@bit_mask", campi(3).Trim)
                cmd.Parameters.AddWithValue("@type", campi(0).Trim.Substring(5, 1))
                cmd.ExecuteNonQuery()
            Catch ex As Exception
            End Try
        Next
    End Sub

End Class
