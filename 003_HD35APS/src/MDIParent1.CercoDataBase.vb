' Sets up and fills this form's MySQL storage for one access point, picked by matr in Info_AP and
' Info_NET. It creates a database named AP_ plus the access point's MAC address. For each present
' ED or SD device on addresses 1 to 254 it adds ED_, CURRENT_ and YAXIS_ tables, then seeds the
' y-axis rows. It also builds the start commands for the background download and alarm-list
' queues, using the newest timestamps already stored. The routines share MySQL_Connection and
' fg_MySQL_Connect, and they reuse the dam and cb adapter fields. The CREATE DATABASE and USE pair
' must run first because the table statements use unqualified names.
Imports MySql.Data.MySqlClient
Imports System.Net.Mail
Imports MimeKit
Imports ICSharpCode.SharpZipLib.Zip

Imports System.Data
Imports System.Data.SqlClient
Imports System.Drawing.Printing

Imports System.Linq

Imports System.Security.Cryptography

Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
Imports iTextSharp.text.html.simpleparser

Partial Public Class MDIParent1
    Inherits Form

#Region "MySQL"

    ''' <summary>
    ''' Returns False when there is no connection, when the database cannot be created or selected,
    ''' or when a MySqlException occurs while the tables are created. Only MySqlException is caught
    ''' in the table loop, so other exception types propagate to the caller. One YAXIS_&lt;mac&gt;
    ''' table is made per present ED or SD device.
    ''' </summary>
    Private Function CreoDataBase_yaxis_MySQL() As Boolean
        ' creazione del database con le configurazioni grafiche
        Dim Ritorno As Boolean = True
        If fg_MySQL_Connect = False Then Return False

        Try
            ' The MAC address is concatenated straight into the SQL, so the database name is
            ' exactly AP_ followed by whatever text MacAddress holds.
            Dim DBName As String = "AP_" & Info_AP(matr).MacAddress
            ' database
            Dim DbCommand As New MySqlCommand("CREATE DATABASE IF NOT EXISTS " & DBName & ";", MySQL_Connection)
            DbCommand.ExecuteNonQuery()
            ' uso il database
            DbCommand = New MySqlCommand("USE " & DBName & ";", MySQL_Connection)
            ' USE changes the default database of the shared connection, and that setting persists
            ' for every later command on it, including the unqualified CREATE TABLE statements
            ' below.
            DbCommand.ExecuteNonQuery()
        Catch ex As Exception
            ' A failure here also clears the measurement-tables flag set by
            ' creoDataBase_DatiNet_MySQL, not only this function's result.
            fg_creoDataBase_DatiNet_MySQL = False
            Return False
        End Try

        ' creazione delle tabelle
        Try
            ' Device addresses run from 1 to 254; absent devices and devices of other instrument
            ' types get no table.
            For TotPerif As Integer = 1 To 254
                With Info_NET(matr, TotPerif)
                    If .Present Then
                        If (.InstrType = "ED") Or (.InstrType = "SD") Then

                            Dim RisQueryALARM_LIST As String = "CREATE TABLE IF NOT EXISTS " & "YAXIS_" & Info_NET(matr, TotPerif).MacAddress & " ("
                            RisQueryALARM_LIST += "AP_NAME VARCHAR(50),"
                            RisQueryALARM_LIST += "ED_NAME VARCHAR(50),"
                            ' inserire i dati dei canali da configurare
                            RisQueryALARM_LIST += "MEAS_NAME VARCHAR(50),"
                            RisQueryALARM_LIST += "MEAS_TEXT VARCHAR(50),"
                            RisQueryALARM_LIST += "AUTOSCALE_Y BIT,"
                            RisQueryALARM_LIST += "MIN_Y INT,"
                            RisQueryALARM_LIST += "MAX_Y INT,"
                            RisQueryALARM_LIST += "COLOR INT,"
                            ' Keying on MEAS_NAME allows one row per channel, which is what lets
                            ' the ON DUPLICATE KEY clause in SaveDataBase_yaxis_MySQL update an
                            ' existing channel instead of adding a second row.
                            RisQueryALARM_LIST += "PRIMARY KEY (MEAS_NAME)) "
                            RisQueryALARM_LIST += "ENGINE = InnoDB;"
                            Dim ComandoMySql As New MySqlCommand(RisQueryALARM_LIST, MySQL_Connection)
                            ComandoMySql.ExecuteNonQuery()

                        End If
                    End If
                End With
            Next
        Catch ex As MySqlException
            ' altri errori non contemplati
            Return False
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Makes sure the YAXIS tables exist, then sends one multi-statement command per device, with
    ''' an INSERT for each present channel. New rows get autoscale on, a 0 to 100 range and the
    ''' channel's ListColor. A MySqlException ends the whole loop silently, so devices after the
    ''' failing one are not written.
    ''' </summary>
    Private Sub SaveDataBase_yaxis_MySQL()
        If fg_MySQL_Connect = False Then Exit Sub

        If CreoDataBase_yaxis_MySQL() = False Then Exit Sub

        Dim Q As String = ""
        Dim MySqlCmd As MySqlCommand
        Dim apItem As String = ""
        Dim edItem As String = ""
        Dim measName As String = ""
        Dim measText As String = ""
        Dim autoScaleY As String = "'1'"
        Dim minY As String = "0"
        Dim maxY As String = "100"
        ' -16777216 is the signed ARGB value of opaque black; it is replaced by ListColor for
        ' every channel that is written.
        Dim ColorChanel As Integer = -16777216
        Dim Pars As New List(Of MySqlParameter)

        Try

            apItem = "ap_" & Info_AP(matr).MacAddress
            For perif As Integer = 1 To 254
                With Info_NET(matr, perif)
                    If .Present Then
                        If (.InstrType = "ED") Or (.InstrType = "SD") Then

                            edItem = "ed_" & Info_NET(matr, perif).MacAddress
                            Q = ""
                            ' Parameters are rebuilt for each device. Their names carry the
                            ' channel index, so they stay unique inside one command; channel index
                            ' 4, for example, uses @name4 with the value MEAS_5.
                            Pars.Clear()
                            ' Channel slots 0 to 35 map to the row names MEAS_1 to MEAS_36.
                            For meas As Integer = 0 To 35
                                With .ch_vect(meas)
                                    If .fgChPresent = True Then
                                        measName = "MEAS_" & (meas + 1).ToString
                                        ' The label is the user's code when one is set; otherwise
                                        ' it is the text that StringaMisura gives for the
                                        ' measurement type.
                                        If .fgUserCode = True Then
                                            measText = .UserCode
                                        Else
                                            measText = StringaMisura(.fgTipoMeas)
                                        End If

                                        autoScaleY = "'1'"
                                        minY = "0"
                                        maxY = "100"
                                        ColorChanel = ListColor(meas).ToArgb

                                        ' Stripping "ed_" from edItem leaves the bare MAC, so the
                                        ' table name becomes YAXIS_<mac>, matching the one created
                                        ' above; the table is qualified with apItem rather than
                                        ' relying on the earlier USE.
                                        Q += "INSERT INTO " & apItem & ".YAXIS_" & edItem.Trim.Replace("ed_", "") & " "
                                        Q += "(AP_NAME, ED_NAME, MEAS_NAME, MEAS_TEXT, AUTOSCALE_Y, MIN_Y, MAX_Y, COLOR) "
                                        ' AUTOSCALE_Y is written as the bit literal b'1', and the
                                        ' range and colour are inlined as numbers; only the
                                        ' channel name and text go through parameters.
                                        Q += "VALUES ( '" & apItem & "', '" & edItem & "', @name" & meas & ", @text" & meas & ", b" & autoScaleY & ", " & minY & ", " & maxY & ", " & ColorChanel & ") "
                                        ' On a repeat save only MEAS_TEXT is refreshed, so scale,
                                        ' range and colour already stored for that channel keep
                                        ' their values.
                                        Q += "ON DUPLICATE KEY UPDATE MEAS_TEXT = @text" & meas & ";"
                                        Pars.Add(New MySqlParameter("@name" & meas, measName))
                                        Pars.Add(New MySqlParameter("@text" & meas, measText))

                                    End If
                                End With
                            Next
                            ' A device with no present channel leaves Q empty and no command is
                            ' sent for it.
                            If Q <> "" Then
                                MySqlCmd = New MySqlCommand(Q, MySQL_Connection)
                                MySqlCmd.Parameters.AddRange(Pars.ToArray)
                                MySqlCmd.ExecuteNonQuery()
                            End If
                        End If
                    End If
                End With
            Next

        Catch ex As MySqlException
        End Try

    End Sub

    ''' <summary>
    ''' Creates the ED_ history table and the CURRENT_ table, with identical layouts, for every
    ''' present ED or SD device. fg_creoDataBase_DatiNet_MySQL is set True only when every statement
    ''' succeeds and False on the first failure.
    ''' </summary>
    Private Sub creoDataBase_DatiNet_MySQL()

        If fg_MySQL_Connect = False Then Exit Sub

        ' creazione del database
        Try
            Dim DBName As String = "AP_" & Info_AP(matr).MacAddress
            ' database
            Dim DbCommand As New MySqlCommand("CREATE DATABASE IF NOT EXISTS " & DBName & ";", MySQL_Connection)
            DbCommand.ExecuteNonQuery()
            ' uso il database
            DbCommand = New MySqlCommand("USE " & DBName & ";", MySQL_Connection)
            DbCommand.ExecuteNonQuery()
        Catch ex As Exception
            fg_creoDataBase_DatiNet_MySQL = False
            Exit Sub
        End Try

        Dim QueryCreaTable As String = ""
        Dim QueryCreaColumns As String = ""
        Dim RisQuery As String = ""
        Dim NumMeas As Integer

        Try

            For TotPerif As Integer = 1 To 254
                With Info_NET(matr, TotPerif)

                    If .Present Then
                        If (.InstrType = "ED") Or (.InstrType = "SD") Then

                            ' creazione della query per la tabella delle misure
                            If Not .ExtendedMeasures Then
                                ' CreaQuery_ED adds one more channel group than the number given,
                                ' so standard devices get 12 channel groups and extended ones get
                                ' 36.
                                NumMeas = 11
                            Else
                                NumMeas = 35
                            End If

                            ' For example, NumMeas 11 produces the columns STAT_1 through STAT_12
                            ' and E01_1 through E12_6.
                            RisQuery = CreaQuery_ED("CREATE TABLE IF NOT EXISTS ED_" & Info_NET(matr, TotPerif).MacAddress, NumMeas)
                            Dim DbCommand As New MySqlCommand(RisQuery, MySQL_Connection)
                            DbCommand.ExecuteNonQuery()

                            ' creazione della query per la tabella delle misure (Current Measurements)
                            RisQuery = CreaQuery_ED("CREATE TABLE IF NOT EXISTS CURRENT_" & Info_NET(matr, TotPerif).MacAddress, NumMeas)
                            DbCommand = New MySqlCommand(RisQuery, MySQL_Connection)
                            DbCommand.ExecuteNonQuery()


                        End If
                    End If

                End With
            Next

        Catch ex As MySqlException
            ' altri errori non contemplati
            fg_creoDataBase_DatiNet_MySQL = False
            ' Tables created before the failing device remain in place; only the flag reports the
            ' failure.
            Exit Sub
        End Try

        ' Reached only when every qualifying device got both of its tables.
        fg_creoDataBase_DatiNet_MySQL = True

    End Sub

    ''' <summary>
    ''' Appends a CREATE body to the header: eight fixed columns, then _numMeas + 1 channel groups
    ''' of five value columns and six BIT flags each, then the keys. Every channel line ends with a
    ''' comma, which is valid because the key clauses always follow it.
    ''' </summary>
    Private Function CreaQuery_ED(ByVal header As String, ByVal _numMeas As Integer) As String
        Dim RisQuery As String = String.Format("{0} (", header)
        RisQuery += "DATE_TIME DATETIME," & vbCrLf
        RisQuery += "DATE_DOUBLE DOUBLE," & vbCrLf
        RisQuery += "NET_ID INT," & vbCrLf
        ' inserire il numero di periferica
        RisQuery += "ADDR_ID INT," & vbCrLf
        RisQuery += "SN_ID VARCHAR(8)," & vbCrLf
        RisQuery += "MAC_ID VARCHAR(50)," & vbCrLf
        RisQuery += "BIT_MASK VARCHAR(50)," & vbCrLf
        RisQuery += "TYPE VARCHAR(1)," & vbCrLf
        ' inserire i dati dei canali da configurare
        For i As Integer = 1 To _numMeas + 1
            RisQuery += String.Format("STAT_{0} INT NULL DEFAULT '0',", i.ToString) & vbCrLf
            RisQuery += String.Format("TYPE_{0} INT NULL DEFAULT '255',", i.ToString) & vbCrLf
            RisQuery += String.Format("MEAS_{0} DOUBLE NULL DEFAULT '0',", i.ToString) & vbCrLf
            RisQuery += String.Format("UM_{0} INT NULL DEFAULT '255',", i.ToString) & vbCrLf
            RisQuery += String.Format("RES_{0} INT NULL DEFAULT '0',", i.ToString) & vbCrLf

            ' Indices below 10 are zero-padded, so channel 3 gets E03_1 to E03_6 while channel 12
            ' gets E12_1 to E12_6.
            If i < 10 Then
                RisQuery += String.Format("E0{0}_1 BIT NULL DEFAULT b'0',", i.ToString) & vbCrLf
                RisQuery += String.Format("E0{0}_2 BIT NULL DEFAULT b'0',", i.ToString) & vbCrLf
                RisQuery += String.Format("E0{0}_3 BIT NULL DEFAULT b'0',", i.ToString) & vbCrLf
                RisQuery += String.Format("E0{0}_4 BIT NULL DEFAULT b'0',", i.ToString) & vbCrLf
                RisQuery += String.Format("E0{0}_5 BIT NULL DEFAULT b'0',", i.ToString) & vbCrLf
                RisQuery += String.Format("E0{0}_6 BIT NULL DEFAULT b'0',", i.ToString) & vbCrLf
            Else
                RisQuery += String.Format("E{0}_1 BIT NULL DEFAULT b'0',", i.ToString) & vbCrLf
                RisQuery += String.Format("E{0}_2 BIT NULL DEFAULT b'0',", i.ToString) & vbCrLf
                RisQuery += String.Format("E{0}_3 BIT NULL DEFAULT b'0',", i.ToString) & vbCrLf
                RisQuery += String.Format("E{0}_4 BIT NULL DEFAULT b'0',", i.ToString) & vbCrLf
                RisQuery += String.Format("E{0}_5 BIT NULL DEFAULT b'0',", i.ToString) & vbCrLf
                RisQuery += String.Format("E{0}_6 BIT NULL DEFAULT b'0',", i.ToString) & vbCrLf
            End If


        Next
        ' DATE_TIME is the primary key, so a device's table holds at most one row per timestamp;
        ' the DATE_DOUBLE index serves the newest-row lookup in CercoDataBase_LastDateTime_MySQL.
        RisQuery += "PRIMARY KEY (DATE_TIME), " & vbCrLf
        RisQuery += "KEY DATE_DOUBLE (DATE_DOUBLE), " & vbCrLf
        RisQuery += "KEY NET_ID (NET_ID)) " & vbCrLf
        RisQuery += "ENGINE = InnoDB;"

        Return RisQuery
    End Function
    ''' <summary>
    ''' Builds a parenthesised column list in the same order as CreaQuery_ED for the same count: the
    ''' fixed columns, channels 1 to _numMeas each ending in a comma, then the last channel written
    ''' separately so the list ends without a trailing comma.
    ''' </summary>
    Private Function CreaColumns_ED(ByVal _numMeas As Integer) As String
        Dim RisColumns As String = " ("

        RisColumns += "DATE_TIME,"
        RisColumns += "DATE_DOUBLE,"
        RisColumns += "NET_ID,"
        ' inserire il numero di periferica
        RisColumns += "ADDR_ID,"
        RisColumns += "SN_ID,"
        RisColumns += "MAC_ID,"
        RisColumns += "BIT_MASK,"
        RisColumns += "TYPE,"
        ' inserire i dati dei canali da configurare
        Dim i As Integer
        For i = 1 To _numMeas
            RisColumns += String.Format("STAT_{0},", i.ToString)
            RisColumns += String.Format("TYPE_{0},", i.ToString)
            RisColumns += String.Format("MEAS_{0},", i.ToString)
            RisColumns += String.Format("UM_{0},", i.ToString)
            RisColumns += String.Format("RES_{0},", i.ToString)

            If i < 10 Then
                RisColumns += String.Format("E0{0}_1,", i.ToString)
                RisColumns += String.Format("E0{0}_2,", i.ToString)
                RisColumns += String.Format("E0{0}_3,", i.ToString)
                RisColumns += String.Format("E0{0}_4,", i.ToString)
                RisColumns += String.Format("E0{0}_5,", i.ToString)
                RisColumns += String.Format("E0{0}_6,", i.ToString)
            Else
                RisColumns += String.Format("E{0}_1,", i.ToString)
                RisColumns += String.Format("E{0}_2,", i.ToString)
                RisColumns += String.Format("E{0}_3,", i.ToString)
                RisColumns += String.Format("E{0}_4,", i.ToString)
                RisColumns += String.Format("E{0}_5,", i.ToString)
                RisColumns += String.Format("E{0}_6,", i.ToString)
            End If

        Next
        ' The last channel is _numMeas + 1; its flag names are not padded, so with 11 or 35 they
        ' come out as E12_x or E36_x, matching the table columns.
        i = _numMeas + 1
        RisColumns += String.Format("STAT_{0},", i.ToString)
        RisColumns += String.Format("TYPE_{0},", i.ToString)
        RisColumns += String.Format("MEAS_{0},", i.ToString)
        RisColumns += String.Format("UM_{0},", i.ToString)
        RisColumns += String.Format("RES_{0},", i.ToString)

        RisColumns += String.Format("E{0}_1,", i.ToString)
        RisColumns += String.Format("E{0}_2,", i.ToString)
        RisColumns += String.Format("E{0}_3,", i.ToString)
        RisColumns += String.Format("E{0}_4,", i.ToString)
        RisColumns += String.Format("E{0}_5,", i.ToString)
        ' This final entry has no comma, which closes the list cleanly before the parenthesis.
        RisColumns += String.Format("E{0}_6", i.ToString)

        RisColumns += ") "

        Return RisColumns
    End Function

    ''' <summary>
    ''' Puts a single alarm-list start command, addr_AP &amp; "RTA;&lt;stamp&gt;;1", into a new
    ''' list. Mode 0 always starts from "000101000000"; mode 1 starts from the newest date_time in
    ''' hd35ap_s.alarm_list. Any other mode leaves the list empty. Any error in mode 1 falls back to
    ''' the mode 0 stamp.
    ''' </summary>
    Private Sub CercoDataBase_LastDateTime_ALarmList_MySQL()

        Dim RisLastDateTime As String = ""

        ListaStartBackgroundAlarmList = New List(Of String)

        Select Case startFrom_AlarmList
            Case 0
                RisLastDateTime = "000101000000"
                ListaStartBackgroundAlarmList.Add(addr_AP & "RTA" & ";" & RisLastDateTime & ";" & "1")

            Case 1
                'recupero l'ultima data del database
                Dim dt As New DataTable
                Try
                    ' creo la mysqldatadapter
                    dam = New MySqlDataAdapter("select * from hd35ap_s.alarm_list order by date_time desc limit 1;", MySQL_Connection)
                    ' inserisco il comando builder MySQL 
                    cb = New MySqlCommandBuilder(dam)
                    ' carico  la Data Table attraverso Data Adapter
                    dam.Fill(dt)
                    If dt.Rows.Count = 0 Then
                        RisLastDateTime = "000101000000"
                    Else
                        Dim ConvDateTime As Date
                        Dim tempNum As String = ""
                        ' SELECT * returns every column, and the first one is read as the alarm
                        ' date.
                        ConvDateTime = Convert.ToDateTime(dt.Rows(0).Item(0))
                        RisLastDateTime = ""
                        ' The stamp is built as yyMMddHHmmss with each field padded to two digits;
                        ' for 2024-03-07 09:05:02 the result is "240307090502". Substring(2) keeps
                        ' the last two digits of a four-digit year.
                        tempNum = ConvDateTime.Year.ToString.Substring(2)
                        RisLastDateTime += tempNum
                        tempNum = ConvDateTime.Month.ToString
                        If tempNum.Length < 2 Then
                            tempNum = "0" & tempNum
                        End If
                        RisLastDateTime += tempNum

                        tempNum = ConvDateTime.Day.ToString
                        If tempNum.Length < 2 Then
                            tempNum = "0" & tempNum
                        End If
                        RisLastDateTime += tempNum

                        tempNum = ConvDateTime.Hour.ToString
                        If tempNum.Length < 2 Then
                            tempNum = "0" & tempNum
                        End If
                        RisLastDateTime += tempNum

                        tempNum = ConvDateTime.Minute.ToString
                        If tempNum.Length < 2 Then
                            tempNum = "0" & tempNum
                        End If
                        RisLastDateTime += tempNum

                        tempNum = ConvDateTime.Second.ToString
                        If tempNum.Length < 2 Then
                            tempNum = "0" & tempNum
                        End If
                        RisLastDateTime += tempNum
                    End If

                Catch ex As Exception
                    RisLastDateTime = "000101000000"
                End Try

                ListaStartBackgroundAlarmList.Add(addr_AP & "RTA" & ";" & RisLastDateTime & ";" & "1")

        End Select

    End Sub
    ''' <summary>
    ''' Builds the download start command for the mode in startRNFrom. Mode "1" resumes from the
    ''' newest stored sample, or sends a full RP download when there is no connection or no data.
    ''' Mode "2" sends RT from startRN_FromDate, and mode "3" always sends RP. The database commands
    ''' here sit outside any Try, so a failure in them propagates to the caller.
    ''' </summary>
    Private Sub CercoDataBase_LastDateTime_MySQL()

        ListaStartBackgroundDownload = New List(Of String)

        Select Case startRNFrom
            Case "1"
                If fg_MySQL_Connect = False Then
                    ListaStartBackgroundDownload.Add(addr_AP & "RP" & ";" & "1")
                Else

                    Dim dt As New DataTable

                    ' creazione del database
                    Dim DBName As String = "AP_" & Info_AP(matr).MacAddress
                    ' database
                    Dim DbCommand As New MySqlCommand("CREATE DATABASE IF NOT EXISTS " & DBName & ";", MySQL_Connection)
                    DbCommand.ExecuteNonQuery()
                    ' uso il database
                    DbCommand = New MySqlCommand("USE " & DBName & ";", MySQL_Connection)
                    DbCommand.ExecuteNonQuery()

                    ' lettura delle tabelle
                    For TotPerif As Integer = 1 To 254
                        Try
                            With Info_NET(matr, TotPerif)
                                If .Present Then
                                    If (.InstrType = "ED") Or (.InstrType = "SD") Then
                                        ' creo la mysqldatadapter

                                        dam = New MySqlDataAdapter("SELECT * FROM ED_" & Info_NET(matr, TotPerif).MacAddress & " ORDER BY DATE_DOUBLE DESC LIMIT 1", MySQL_Connection)
                                        ' inserisco il comando builder MySQL 
                                        cb = New MySqlCommandBuilder(dam)
                                        ' carico  la Data Table attraverso Data Adapter'
                                        dam.Fill(dt)

                                    End If
                                End If
                            End With
                        Catch ex As MySqlException
                        End Try
                    Next
                    ' CercaMax picks the latest DATE_DOUBLE across all the devices' newest rows
                    ' and returns "" when no device had data, which triggers the full RP download.
                    Dim s_max As String = CercaMax(dt)
                    If s_max = "" Then
                        ' se non ha valori impostati scarica tutte le informazioni e setta il database da zero (RP)
                        ListaStartBackgroundDownload.Add(addr_AP & "RP" & ";" & "1")
                    Else
                        ' carica l'ultimo valore della data picker
                        ListaStartBackgroundDownload.Add(addr_AP & "RT" & ";" & s_max & ";" & "" & ";" & "1")
                    End If

                End If

            Case "2"
                ' The user-chosen date is passed through unchanged, and the third field is left
                ' empty.
                ListaStartBackgroundDownload.Add(addr_AP & "RT" & ";" & startRN_FromDate & ";" & "" & ";" & "1")
            Case "3"
                ListaStartBackgroundDownload.Add(addr_AP & "RP" & ";" & "1")
        End Select 'sceglie se scaricare dall'inizio o dall'ultimo take available

    End Sub

    ''' <summary>
    ''' Returns the smallest value in column 1, which is DATE_DOUBLE in the ED_ layout, converted
    ''' with DoubleToDateTime, or "" for an empty table. valMax only holds the current row's value
    ''' while scanning.
    ''' </summary>
    Private Function CercaMin(ByVal dt As DataTable) As String
        If dt.Rows.Count = 0 Then
            Return ""
        End If

        Dim valMin As Double = dt.Rows(0).Item(1)

        Dim valMax As Double = dt.Rows(0).Item(1)

        For Index = 0 To dt.Rows.Count - 1
            valMax = dt.Rows(Index).Item(1)
            If valMax < valMin Then
                valMin = valMax
            End If
        Next
        Return DoubleToDateTime(valMin)

    End Function
    ''' <summary>
    ''' Same scan as CercaMin, but it keeps the largest value: for rows of 45000.5, 45001.25 and
    ''' 44999 it converts 45001.25. The variable names are swapped, so valMin is the one holding the
    ''' running maximum.
    ''' </summary>
    Private Function CercaMax(ByVal dt As DataTable) As String
        ' seleziona l'ultima data della tabella
        If dt.Rows.Count = 0 Then
            Return ""
        End If

        Dim valMin As Double = dt.Rows(0).Item(1)

        Dim valMax As Double = dt.Rows(0).Item(1)

        For Index = 0 To dt.Rows.Count - 1
            valMax = dt.Rows(Index).Item(1)
            If valMax > valMin Then
                valMin = valMax
            End If
        Next

        Return DoubleToDateTime(valMin)

    End Function

    ''' <summary>
    ''' Uses the System.Drawing ImageConverter to turn the image into a byte array; it is Shared and
    ''' touches no form state.
    ''' </summary>
    Public Shared Function ImageToByte(ByVal img As Drawing.Image) As Byte()
        Dim converter As New ImageConverter()
        Return CType(converter.ConvertTo(img, GetType(Byte())), Byte())
    End Function


#End Region

End Class
