' Writes the instrument list for the access point chosen by matr into a MySQL database of its own,
' named after its MAC address. The routine first creates and selects that database. It then writes
' one INFONET row for the access point and one row for each networked instrument marked Present in
' Info_NET. Each row holds fixed identity columns plus 36 Type_n columns, one measurement-type
' code per channel, with 255 for an absent channel. matr, Info_AP, Info_NET and the open
' MySQL_Connection must all be set before the call.
Imports System.Deployment.Application
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

Imports HD35AP_S.XMLconf
Imports System.Data.SqlClient


Imports ORMDataset.ORManager
Imports MySql.Data.MySqlClient
Imports tcpServer.ServerTCPMsg
Imports MimeKit
Imports PdfSharp.Drawing
Imports System.Web

Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    Private Sub Aggiorno_Instruments_mysql()
        ' Nothing is written while the MySQL flag is off, so calling this with no connection is a
        ' no-op.
        If XMLconf.Variabili.fg_MySQL_Connect = False Then Exit Sub

        Dim sqlQuery As String = ""
        Dim n As Integer
        Dim NewGname As String, NewUcode As String, NewREPLACE As String
        Dim dbName As String

        Dim my_cmd As MySqlCommand

        'Instruments
        Try

            ' Doubling each backtick stops a MAC address that contains one from ending the quoted
            ' identifier early; for example AA`BB becomes `AP_AA``BB`.
            dbName = "`AP_" & Info_AP(matr).MacAddress.Replace("`", "``") & "`"

            sqlQuery = "CREATE DATABASE IF NOT EXISTS " & dbName & ";"
            my_cmd = New MySqlCommand(sqlQuery, MySQL_Connection)
            my_cmd.ExecuteNonQuery()

            sqlQuery = "USE " & dbName & ";"
            my_cmd = New MySqlCommand(sqlQuery, MySQL_Connection)
            my_cmd.ExecuteNonQuery()

        Catch ex As Exception
            ' If the database cannot be created or selected, the routine ends here before any row
            ' is written.
            Exit Sub
        End Try

        NewGname = Info_AP(matr).GroupName
        NewUcode = Info_AP(matr).UserCode

        ' The column list and the VALUES list are built side by side and must stay the same
        ' length: ten fixed columns followed by Type_1 to Type_36.
        NewREPLACE = " ("
        NewREPLACE += "MacAddress,"
        NewREPLACE += "InstrSN,"
        NewREPLACE += "AddrID,"
        NewREPLACE += "InstrType,"
        NewREPLACE += "InstrModel,"
        NewREPLACE += "GroupName,"
        NewREPLACE += "UserCode,"
        NewREPLACE += "InstrFirmVer,"
        NewREPLACE += "InstrFirmDate,"
        NewREPLACE += "RecStruct,"

        ' Type_1 to Type_35 get trailing commas, and Type_36 is added alone so the list closes
        ' without one.
        For n = 1 To 35
            NewREPLACE += String.Format("Type_{0},", n)
        Next
        NewREPLACE += String.Format("Type_{0}", 36)

        NewREPLACE += ") VALUES ("
        NewREPLACE += "@MacAddress,"
        NewREPLACE += "@InstrSN,"
        ' The access point's own row uses fixed literals: AddrID '000', an empty RecStruct and 255
        ' in all 36 Type columns, because no per-channel data is read for it.
        NewREPLACE += "'000',"
        NewREPLACE += "@InstrType,"
        NewREPLACE += "@InstrModel,"
        NewREPLACE += "@GroupName,"
        NewREPLACE += "@UserCode,"
        NewREPLACE += "@InstrFirmVer,"
        NewREPLACE += "@InstrFirmDate,"
        NewREPLACE += "'',"
        ' Indexes 0 to 34 give 35 values, and the final '255' makes 36, matching Type_1 to
        ' Type_36.
        For n = 0 To 34
            NewREPLACE += "'255',"
        Next
        NewREPLACE += "'255');"
        ' If INFONET already has a row with the same primary or unique key, REPLACE deletes it
        ' before inserting, so repeated calls refresh rows instead of duplicating them.
        sqlQuery = "REPLACE INTO " & dbName & ".INFONET" & NewREPLACE
        my_cmd = New MySqlCommand(sqlQuery, MySQL_Connection)
        my_cmd.Parameters.AddWithValue("@MacAddress", Info_AP(matr).MacAddress)
        my_cmd.Parameters.AddWithValue("@InstrSN", Info_AP(matr).InstrSN)
        my_cmd.Parameters.AddWithValue("@InstrType", Info_AP(matr).InstrType)
        my_cmd.Parameters.AddWithValue("@InstrModel", Info_AP(matr).InstrModel)
        my_cmd.Parameters.AddWithValue("@GroupName", NewGname)
        my_cmd.Parameters.AddWithValue("@UserCode", NewUcode)
        my_cmd.Parameters.AddWithValue("@InstrFirmVer", Info_AP(matr).InstrFirmVer)
        my_cmd.Parameters.AddWithValue("@InstrFirmDate", Info_AP(matr).InstrFirmDate)
        my_cmd.ExecuteNonQuery()

        ' Networked instruments are written only when the first table of dataTable_Info has rows;
        ' each of the 255 Info_NET slots for this matr is then checked.
        If dataTable_Info(0).Rows.Count > 0 Then
            For nStr = 0 To 254
                If Info_NET(matr, nStr).Present Then

                    ' Each instrument has its own Try, so a failed write skips only that
                    ' instrument and the loop goes on to the next slot.
                    Try

                        sqlQuery = ""

                        Dim tipo As Integer = &HFF

                        NewGname = Info_NET(matr, nStr).GroupName
                        NewUcode = Info_NET(matr, nStr).UserCode

                        NewREPLACE = " ("
                        NewREPLACE += "MacAddress,"
                        NewREPLACE += "InstrSN,"
                        NewREPLACE += "AddrID,"
                        NewREPLACE += "InstrType,"
                        NewREPLACE += "InstrModel,"
                        NewREPLACE += "GroupName,"
                        NewREPLACE += "UserCode,"
                        NewREPLACE += "InstrFirmVer,"
                        NewREPLACE += "InstrFirmDate,"
                        NewREPLACE += "RecStruct,"

                        For n = 1 To 35
                            NewREPLACE += String.Format("Type_{0},", n)
                        Next
                        NewREPLACE += String.Format("Type_{0}", 36)

                        NewREPLACE += ") VALUES ("
                        NewREPLACE += "@MacAddress,"
                        NewREPLACE += "@InstrSN,"
                        NewREPLACE += "@AddrID,"
                        NewREPLACE += "@InstrType,"
                        NewREPLACE += "@InstrModel,"
                        NewREPLACE += "@GroupName,"
                        NewREPLACE += "@UserCode,"
                        NewREPLACE += "@InstrFirmVer,"
                        NewREPLACE += "@InstrFirmDate,"
                        ' The text after @RecStruct opens a quote, so each channel code appended
                        ' below lands in quotes, for example '3','255', and the last code closes
                        ' the statement with ').
                        NewREPLACE += "@RecStruct,'"
                        For n = 0 To 34
                            tipo = 255
                            ' A channel contributes its fgTipoMeas only when fgChPresent is set;
                            ' otherwise it keeps 255. ch_vect indexes 0 to 35 map to Type_1 to
                            ' Type_36.
                            If Info_NET(matr, nStr).ch_vect(n).fgChPresent = True Then tipo = Info_NET(matr, nStr).ch_vect(n).fgTipoMeas
                            NewREPLACE += tipo & "','"
                        Next
                        tipo = 255
                        If Info_NET(matr, nStr).ch_vect(35).fgChPresent = True Then tipo = Info_NET(matr, nStr).ch_vect(35).fgTipoMeas
                        NewREPLACE += tipo & "');"
                        sqlQuery = "REPLACE INTO " & dbName & ".INFONET" & NewREPLACE
                        my_cmd = New MySqlCommand(sqlQuery, MySQL_Connection)
                        my_cmd.Parameters.AddWithValue("@MacAddress", Info_NET(matr, nStr).MacAddress)
                        my_cmd.Parameters.AddWithValue("@InstrSN", Info_NET(matr, nStr).InstrSN)
                        my_cmd.Parameters.AddWithValue("@AddrID", Info_NET(matr, nStr).AddrID)
                        my_cmd.Parameters.AddWithValue("@InstrType", Info_NET(matr, nStr).InstrType)
                        my_cmd.Parameters.AddWithValue("@InstrModel", Info_NET(matr, nStr).InstrModel)
                        my_cmd.Parameters.AddWithValue("@GroupName", NewGname)
                        my_cmd.Parameters.AddWithValue("@UserCode", NewUcode)
                        my_cmd.Parameters.AddWithValue("@InstrFirmVer", Info_NET(matr, nStr).InstrFirmVer)
                        my_cmd.Parameters.AddWithValue("@InstrFirmDate", Info_NET(matr, nStr).InstrFirmDate)
                        ' RecStruct, AddrID and the other identity fields go in as parameters,
                        ' while the channel codes are integers written directly into the text.
                        my_cmd.Parameters.AddWithValue("@RecStruct", Info_NET(matr, nStr).RecStruct)
                        my_cmd.ExecuteNonQuery()

                    Catch ex As Exception

                    End Try

                End If
            Next
        End If

    End Sub

End Class
