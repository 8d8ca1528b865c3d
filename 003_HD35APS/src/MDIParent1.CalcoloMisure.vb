' Turns raw instrument fields into scaled decimal values, quality labels, timestamps and SQL value
' fragments for dumped records. CalcMeas, CalcMeasMin and CalcMeasMax split a status byte into a
' qualifier text (bits 2 to 5) and an alarm level (bits 0 and 1), store both on Info_NET(matr,
' addr).ch_vect(ch), then divide the raw count by 10^res and round it. Dump text goes through
' VerificaErrori, which keeps only some row types. CompletaCampi_dump spreads packed channel
' groups into 36 fixed five-field slots using a bitmask. componi_stringa then writes each slot
' into a StringBuilder and falls back on the value saved in dump_meas when the status flags a
' problem. The date helpers convert between yyMMddHHmmss text, OLE Automation numbers and
' separator-formatted text, and decimal output always uses "." whatever SeparatoreDecimale is.
Imports HD35AP_S.Strutture
Imports Microsoft.Reporting
Imports System.Runtime.InteropServices
Imports System.IO.Ports
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports MigraDoc
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf
Imports System.Text
Imports System.Math

Imports MailKit
Imports MimeKit
Imports tcpServer
Imports CabLib
Imports iTextSharp
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.Net.Mail
Imports System.Web


Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Marks channel b of device a under matr as having a user code and stores the code c on it.
    ''' </summary>
    Private Sub LoadUserCodeMeasure(ByVal a As Integer, ByVal b As String, ByVal c As String)
        Info_NET(matr, a).ch_vect(b).fgUserCode = True
        Info_NET(matr, a).ch_vect(b).UserCode = c

    End Sub
    'ELABORAZIONE DATO DALLE DLL, LETTO SULLA PORTA SERIALE
    Private Sub ElaboraDato()
        SerialTimeOut = 10
        ' Any parsing exception is swallowed, so the receive box is still cleared and
        ' fg_parsing_enable set again below even when the received text is malformed.
        Try
            ParseData(m_hexEditReceive.Text)
        Catch ex As Exception
        End Try
        m_hexEditReceive.Text = ""
        m_hexEditReceive.Refresh()
        'REABILITA USCITA COMANDI IN CASO DI ERRORE
        fg_parsing_enable = True
    End Sub
    'CONVERSIONE DI UN MEAS IN STRINGA DECIMALE FORMATTATA
    Private Function Meas_To_CstrDouble(ByVal s_meas As String, s_res As String) As String
        Dim ris As String = ""

        ' s_meas is parsed with the current culture and s_res is a power-of-ten exponent, e.g.
        ' meas "2345" with res "2" gives 2345 / 100 = 23.45, rounded to 2 decimals.
        Dim valore_double As Double = Convert.ToDouble(s_meas)
        Dim res = Math.Pow(10, s_res)
        valore_double = valore_double / res
        ' A negative res multiplies instead, e.g. res "-1" turns 2345 into 23450; the rounding
        ' then uses 0 digits because Math.Round rejects a negative digit count.
        If CInt(s_res) < 0 Then
            valore_double = Math.Round(valore_double, 0)
        Else
            valore_double = Math.Round(valore_double, CInt(s_res))
        End If

        ris = valore_double.ToString

        ' Double.ToString follows the current culture, so a "," separator is swapped back to ".",
        ' e.g. "23,45" becomes "23.45".
        If SeparatoreDecimale <> "." Then
            ris = ris.Replace(SeparatoreDecimale, ".")
        End If
        Return ris
    End Function
    ''' <summary>
    ''' Same scaling as Meas_To_CstrDouble but returns the Double itself, and first records the
    ''' qualifier and alarm of the current reading on the channel.
    ''' </summary>
    Private Function CalcMeas(ByVal ch As Integer, ByVal addr As Integer, ByVal status As String, ByVal meas As String, ByVal res As String) As Double
        Dim strQ As String = ""
        Dim valore_double As Double
        Dim valore_status As Byte

        ' Masking with 252 drops the two alarm bits. The tests run in order, so a later flag
        ' overwrites an earlier one: ERROR beats OVERFLOW, which beats NOT AVAILABLE, which beats
        ' UNDERFLOW. E.g. status 40 (32 + 8) gives "ERROR", and bits 64 and 128 set no text. A
        ' status that is not numeric or is above 255 makes CByte throw to the caller.
        valore_status = (CByte(status) And 252)
        If (valore_status And 4) Then
            strQ = "UNDERFLOW"
        End If
        If (valore_status And 8) Then
            strQ = "NOT AVAILABLE"
        End If
        If (valore_status And 16) Then
            strQ = "OVERFLOW"
        End If
        If (valore_status And 32) Then
            strQ = "ERROR"
        End If

        ' The two low bits give an alarm level from 0 to 3, e.g. status 41 gives alarm "1" and
        ' qualifier "ERROR".
        valore_status = (CByte(status) And 3)

        Info_NET(matr, addr).ch_vect(ch).Qualif = strQ
        Info_NET(matr, addr).ch_vect(ch).Alarm = CStr(valore_status)

        valore_double = Convert.ToDouble(meas)
        valore_double = valore_double / Math.Pow(10, CInt(res))

        If res < 0 Then
            valore_double = Math.Round(valore_double, 0)
        Else
            valore_double = Math.Round(valore_double, CInt(res))
        End If

        Return valore_double
    End Function
    ''' <summary>
    ''' Same decoding as CalcMeas, but the qualifier and alarm go to the channel's Min fields.
    ''' </summary>
    Private Function CalcMeasMin(ByVal ch As Integer, ByVal addr As Integer, ByVal status As String, ByVal meas As String, ByVal res As String) As Double
        Dim strQ As String = ""
        Dim valore_double As Double
        Dim valore_status As Byte

        valore_status = (CByte(status) And 252)
        If (valore_status And 4) Then
            strQ = "UNDERFLOW"
        End If
        If (valore_status And 8) Then
            strQ = "NOT AVAILABLE"
        End If
        If (valore_status And 16) Then
            strQ = "OVERFLOW"
        End If
        If (valore_status And 32) Then
            strQ = "ERROR"
        End If

        valore_status = (CByte(status) And 3)

        Info_NET(matr, addr).ch_vect(ch).MinQualif = strQ
        Info_NET(matr, addr).ch_vect(ch).MinAlarm = CStr(valore_status)

        valore_double = Convert.ToDouble(meas)
        valore_double = valore_double / Math.Pow(10, CInt(res))
        If CInt(res) < 0 Then
            valore_double = Math.Round(valore_double, 0)
        Else
            valore_double = Math.Round(valore_double, CInt(res))
        End If

        Return valore_double
    End Function

    ''' <summary>
    ''' Same decoding as CalcMeas, but the qualifier and alarm go to the channel's Max fields.
    ''' </summary>
    Private Function CalcMeasMax(ByVal ch As Integer, ByVal addr As Integer, ByVal status As String, ByVal meas As String, ByVal res As String) As Double
        Dim strQ As String = ""
        Dim valore_double As Double
        Dim valore_status As Byte

        valore_status = (CByte(status) And 252)
        If (valore_status And 4) Then
            strQ = "UNDERFLOW"
        End If
        If (valore_status And 8) Then
            strQ = "NOT AVAILABLE"
        End If
        If (valore_status And 16) Then
            strQ = "OVERFLOW"
        End If
        If (valore_status And 32) Then
            strQ = "ERROR"
        End If

        valore_status = (CByte(status) And 3)

        Info_NET(matr, addr).ch_vect(ch).MaxQualif = strQ
        Info_NET(matr, addr).ch_vect(ch).MaxAlarm = CStr(valore_status)

        valore_double = Convert.ToDouble(meas)
        valore_double = valore_double / Math.Pow(10, CInt(res))
        If CInt(res) < 0 Then
            valore_double = Math.Round(valore_double, 0)
        Else
            valore_double = Math.Round(valore_double, CInt(res))
        End If

        Return valore_double
    End Function
    Private Function Converti_Data_Ora(ByVal dataOra As String) As String
        dataOra = dataOra.Trim
        ' After trimming, the input must hold at least 12 digits laid out yyMMddHHmmss. The year
        ' always gets the prefix "20", so only years 2000 to 2099 can be produced, and a short or
        ' non-numeric string throws.
        Dim anno As String = "20" & String.Format("{0:00}", CInt(dataOra.Substring(0, 2)))
        Dim mese As String = String.Format("{0:00}", CInt(dataOra.Substring(2, 2)))
        Dim giorno As String = String.Format("{0:00}", CInt(dataOra.Substring(4, 2)))
        Dim ore As String = String.Format("{0:00}", CInt(dataOra.Substring(6, 2)))
        Dim min As String = String.Format("{0:00}", CInt(dataOra.Substring(8, 2)))
        Dim sec As String = String.Format("{0:00}", CInt(dataOra.Substring(10, 2)))

        ' An impossible month, day or time throws ArgumentOutOfRangeException. ToOADate gives
        ' whole days plus the time as a fraction of a day, written with "." as separator.
        Dim data_double As Double = New DateTime(anno, mese, giorno, ore, min, sec).ToOADate()
        dataOra = data_double.ToString
        If SeparatoreDecimale <> "." Then
            dataOra = dataOra.Replace(SeparatoreDecimale, ".")
        End If
        Return dataOra
    End Function
    Private Function converti_Data_Ora_1(ByVal dataOra As String) As String
        dataOra = dataOra.Trim
        ' Same yyMMddHHmmss parsing as Converti_Data_Ora, but the result is readable text, year
        ' first, joined with SeparatoreData and SeparatoreOre.
        Dim anno As String = "20" & String.Format("{0:00}", CInt(dataOra.Substring(0, 2)))
        Dim mese As String = String.Format("{0:00}", CInt(dataOra.Substring(2, 2)))
        Dim giorno As String = String.Format("{0:00}", CInt(dataOra.Substring(4, 2)))
        Dim ore As String = String.Format("{0:00}", CInt(dataOra.Substring(6, 2)))
        Dim min As String = String.Format("{0:00}", CInt(dataOra.Substring(8, 2)))
        Dim sec As String = String.Format("{0:00}", CInt(dataOra.Substring(10, 2)))

        dataOra = anno + SeparatoreData + mese + SeparatoreData + giorno + " " + ore + SeparatoreOre + min + SeparatoreOre + sec
        Return dataOra
    End Function
    ''' <summary>
    ''' Reverses Converti_Data_Ora back to 12-character yyMMddHHmmss text; the century is dropped,
    ''' so years outside 2000 to 2099 do not round-trip.
    ''' </summary>
    Private Function DoubleToDateTime(ByVal date_time As Double) As String
        Dim dt = DateTime.FromOADate(date_time)
        Dim anno As String = String.Format("{0:yy}", dt)
        Dim mese As String = String.Format("{0:MM}", dt)
        Dim giorno As String = String.Format("{0:dd}", dt)
        Dim ore As String = String.Format("{0:HH}", dt)
        Dim min As String = String.Format("{0:mm}", dt)
        Dim sec As String = String.Format("{0:ss}", dt)

        Return anno + mese + giorno + ore + min + sec

    End Function
    Private Function VerificaErrori(ByVal dato As String) As String
        Dim strUscita As String
        Try
            If dato = "" Then
                Return ""
            End If
            Dim i As Integer = 0
            Dim j As Integer = 0
            Dim strBld As New System.Text.StringBuilder
            Dim valori As String()
            Dim righe As String()
            ' Rows are split on CR and stray LFs removed, so both CR and CRLF line endings are
            ' accepted.
            righe = dato.Split(Chr(13))
            For j = 0 To righe.Length - 1
                righe(j) = righe(j).Replace(Chr(10), "")
                If righe(j).Trim <> "" Then
                    valori = righe(j).Trim.Split(";")
                    ' A row is kept only if it has more than three ';' fields and either the sixth
                    ' character of its first field is one of the listed letters or its fourth
                    ' field is E3, E5 or E0. A first field shorter than six characters throws, and
                    ' the Catch then returns "" for the whole input.
                    If valori.Length > 3 Then
                        If (valori(0).Trim.Substring(5, 1) = "D") Or
                            (valori(0).Trim.Substring(5, 1) = "B") Or
                            (valori(0).Trim.Substring(5, 1) = "M") Or
                            (valori(0).Trim.Substring(5, 1) = "A") Or
                            (valori(0).Trim.Substring(5, 1) = "W") Or
                            (valori(0).Trim.Substring(5, 1) = "Y") Or
                            (valori(0).Trim.Substring(5, 1) = "d") Or
                            (valori(0).Trim.Substring(5, 1) = "b") Or
                            (valori(0).Trim.Substring(5, 1) = "m") Or
                            (valori(0).Trim.Substring(5, 1) = "a") Or
                            (valori(0).Trim.Substring(5, 1) = "w") Or
                            (valori(0).Trim.Substring(5, 1) = "y") Or
                            (valori(0).Trim.Substring(5, 1) = "e") Or
                            (valori(0).Trim.Substring(5, 1) = "n") Or
                            (valori(3).Trim = "E3") Or
                            (valori(3).Trim = "E5") Or
                            (valori(3).Trim = "E0") Then
                            strBld.Append(righe(j))
                            strBld.Append(Chr(13))
                        End If
                    End If
                End If
            Next

            ' Trim removes the CR appended after the last kept row.
            strUscita = strBld.ToString
            strUscita = strUscita.Trim

            righe = strUscita.Split(Chr(13))
            For i = 0 To righe.Length - 1
            Next

        Catch ex As Exception
            strUscita = ""
        End Try
        Return strUscita
    End Function

    Private Function CompletaCampi_dump(ByVal campi() As String, ByVal header As Integer) As String()

        ' header + 180 slots: the header fields, then 36 channels of 5 fields each.
        Dim campi_new(header + 180 - 1) As String

        ' If anything below throws, for example fewer packed groups than set bits, the array is
        ' returned as filled so far and the remaining slots stay Nothing.
        Try
            ' Field 3 is an integer bitmask of the channels present in the record; it is turned
            ' into its binary digits.
            Dim strBin As String = Convert.ToString(CInt(campi(3).Trim), 2)
            Dim strCompleta As String = ""
            Dim arrBin As Char() = strBin.ToCharArray
            ' Left-pads the binary text to 36 characters, e.g. "101" gets 33 leading zeros.
            For t_nb = arrBin.Length To 35
                strCompleta &= "0"
            Next

            strCompleta &= strBin

            arrBin = strCompleta.ToCharArray

            Dim arrBin_rev(35) As Char
            ' Reversing puts bit 0 at index 0, so index i stands for channel i.
            For t_nb = 35 To 0 Step -1
                arrBin_rev(35 - t_nb) = arrBin(t_nb)
            Next
            For i = 0 To header - 1
                campi_new(i) = campi(i)
            Next
            ' j walks the packed five-field groups in the input and i walks the 36 output slots.
            ' E.g. mask 5 (binary 101) puts group 0 in slot 0, leaves slot 1 empty and puts group
            ' 1 in slot 2.
            Dim j As Integer = 0
            For i = 0 To 35
                If arrBin_rev(i) = "1" Then
                    campi_new((i * 5) + header) = campi((j * 5) + header)
                    campi_new((i * 5) + header + 1) = campi((j * 5) + header + 1)
                    campi_new((i * 5) + header + 2) = campi((j * 5) + header + 2)
                    campi_new((i * 5) + header + 3) = campi((j * 5) + header + 3)
                    campi_new((i * 5) + header + 4) = campi((j * 5) + header + 4)
                    j += 1
                Else
                    campi_new((i * 5) + header) = ""
                    campi_new((i * 5) + header + 1) = ""
                    campi_new((i * 5) + header + 2) = ""
                    campi_new((i * 5) + header + 3) = ""
                    campi_new((i * 5) + header + 4) = ""
                End If
            Next

        Catch ex As Exception

        End Try
        Return campi_new

    End Function

    ''' <summary>
    ''' Emits six tokens for bits 0 to 5 in ascending order, each with a leading comma, e.g. 5 gives
    ''' ",true,false,true,false,false,false".
    ''' </summary>
    Private Function converti_err_byte(ByVal err_byte As Byte) As String
        Dim stringa_err As String = ""
        If err_byte And 1 Then
            stringa_err &= ",true"
        Else
            stringa_err &= ",false"
        End If
        If err_byte And 2 Then
            stringa_err &= ",true"
        Else
            stringa_err &= ",false"
        End If
        If err_byte And 4 Then
            stringa_err &= ",true"
        Else
            stringa_err &= ",false"
        End If
        If err_byte And 8 Then
            stringa_err &= ",true"
        Else
            stringa_err &= ",false"
        End If
        If err_byte And 16 Then
            stringa_err &= ",true"
        Else
            stringa_err &= ",false"
        End If
        If err_byte And 32 Then
            stringa_err &= ",true"
        Else
            stringa_err &= ",false"
        End If
        Return stringa_err
    End Function
    ''' <summary>
    ''' Appends one channel to an SQL values row: alarm, user code, measure, trgset, res and six
    ''' error flags. Every branch starts with a comma, so the caller supplies the text that comes
    ''' before it.
    ''' </summary>
    Private Sub componi_stringa(ByVal campi() As String, ByVal index As Integer, ByRef sb As StringBuilder, ByVal nch As Integer, ByVal ch_present As Boolean, ByVal adr As String)
        Dim err_byte As Byte = 0
        Dim stato_misura As String
        Dim meas_value As String = "0"
        If ch_present Then
            ' campi(index) is the channel's status byte; it is also masked with 3 to get the alarm
            ' level written first.
            err_byte = campi(index).Trim
            stato_misura = CByte(campi(index).Trim) And 3
            sb.Append(",'" + stato_misura + "',")
            sb.Append("'" + MySqlHelper.EscapeString(campi(index + 1).Trim) + "',") 'USER CODE
            'MEAS
            If (err_byte And 252) = 0 Then
                meas_value = campi(index + 2).Trim
                dump_meas(nch)(adr) = meas_value
            Else
                meas_value = dump_meas(nch)(adr)
            End If
            ' The res field at index + 4 scales the raw measure into "."-decimal text.
            sb.Append("'" + Meas_To_CstrDouble(meas_value, campi(index + 4).Trim) + "',") 'MEAS
            sb.Append("'" + MySqlHelper.EscapeString(campi(index + 3).Trim) + "',") 'TRGSET
            sb.Append("'" + MySqlHelper.EscapeString(campi(index + 4).Trim) + "'") 'RES
            sb.Append(converti_err_byte(err_byte))
        Else
            ' An absent channel still writes the same number of columns, using fixed values and
            ' six false flags, so every row keeps the same shape.
            sb.Append(",'0','255','0','255','0',false,false,false,false,false,false")
        End If
    End Sub

End Class
