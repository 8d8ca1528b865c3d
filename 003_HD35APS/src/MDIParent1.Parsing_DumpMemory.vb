Imports System.Text
Imports MySql.Data.MySqlClient

Partial Public Class MDIParent1

    ''' <summary>
    ''' Stores the records of a memory dump, a download or log file, or a monitor reading in the
    ''' measure table of their instrument, (database).ED_(instrument MAC). The database is
    ''' matricola ("AP_" + serial), or the connected access point's when matricola is empty; its
    ''' INFONET table gives the MAC and serial of each network address. Each record line is
    ''' "&lt;addr&gt;Tx;yyMMddHHmmss;n;mask;" followed by five fields per present channel (status,
    ''' type, meas, unit, res): VerificaErrori keeps the record lines, CompletaCampi_dump puts each
    ''' channel in its slot and componi_stringa writes the channel values. A record already stored
    ''' (same DATE_TIME) is kept. Returns True when fg_database is set and every record line was
    ''' stored; the callers never set fg_file, and nothing here writes a file.
    ''' </summary>
    Friend Function Parsing_DumpMemory(ByVal testo As String, ByVal fg_database As Boolean, ByVal fg_file As Boolean, ByVal matricola As String) As Boolean
        If Not fg_database OrElse Not fg_MySQL_Connect Then Return False
        Dim db As String = If(String.IsNullOrEmpty(matricola), "AP_" & Info_AP(matr).MacAddress, matricola)
        Dim strumenti As New DataTable
        Dim colonne As New Dictionary(Of String, Integer)
        Try
            Using da As New MySqlDataAdapter("SELECT AddrID, MacAddress, InstrSN FROM " & QuoteIdentifier(db) & ".INFONET;", MySQL_Connection)
                da.Fill(strumenti)
            End Using
        Catch ex As MySqlException
            Return False
        End Try
        Dim tuttiSalvati As Boolean = True
        For Each riga As String In VerificaErrori(testo).Split(Chr(13))
            Dim campi() As String = riga.Trim.Split(";"c)
            If campi.Length < 4 OrElse Not IsNumeric(campi(3).Trim) Then Continue For
            Try
                Dim addr As Integer = CInt(campi(0).Trim.Substring(1, 3))
                Dim strumento As DataRow = strumenti.AsEnumerable().First(Function(r) Val(Convert.ToString(r("AddrID"))) = addr)
                Dim tabella As String = "ED_" & Convert.ToString(strumento("MacAddress"))
                ' The table has one STAT_n column per channel: 12, or 36 with extended measures.
                If Not colonne.ContainsKey(tabella) Then
                    Dim conta As New MySqlCommand("SELECT COUNT(*) FROM information_schema.columns WHERE table_schema = @db AND table_name = @tabella AND column_name LIKE 'STAT\_%';", MySQL_Connection)
                    conta.Parameters.AddWithValue("@db", db)
                    conta.Parameters.AddWithValue("@tabella", tabella)
                    colonne(tabella) = CInt(conta.ExecuteScalar())
                End If
                Dim numMeas As Integer = colonne(tabella) - 1
                Dim completi() As String = CompletaCampi_dump(campi, 4)
                Dim valori As New StringBuilder
                For ch As Integer = 0 To numMeas
                    componi_stringa(completi, 4 + 5 * ch, valori, ch, Not String.IsNullOrEmpty(completi(4 + 5 * ch)), addr.ToString)
                Next
                Dim cmd As New MySqlCommand("INSERT IGNORE INTO " & QuoteIdentifier(db) & "." & QuoteIdentifier(tabella) & CreaColumns_ED(numMeas) &
                    "VALUES (@date_time, @date_double, @net_id, @addr_id, @sn_id, @mac_id, @bit_mask, @type" & valori.ToString & ");", MySQL_Connection)
                cmd.Parameters.AddWithValue("@date_time", DateTime.ParseExact(campi(1).Trim, "yyMMddHHmmss", Globalization.CultureInfo.InvariantCulture))
                cmd.Parameters.AddWithValue("@date_double", Converti_Data_Ora(campi(1)))
                cmd.Parameters.AddWithValue("@net_id", matr)
                cmd.Parameters.AddWithValue("@addr_id", addr)
                cmd.Parameters.AddWithValue("@sn_id", strumento("InstrSN"))
                cmd.Parameters.AddWithValue("@mac_id", strumento("MacAddress"))
                cmd.Parameters.AddWithValue("@bit_mask", campi(3).Trim)
                cmd.Parameters.AddWithValue("@type", campi(0).Trim.Substring(5, 1))
                cmd.ExecuteNonQuery()
            Catch ex As Exception
                tuttiSalvati = False
            End Try
        Next
        Return tuttiSalvati
    End Function

End Class
