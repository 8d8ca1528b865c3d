' Copies the rows of dataTable_Info(0) into MySQL, one table per instrument, inside a database
' named after the access point's MacAddress. The rows come in as display text such as "-67 ( dBm
' )" or "5 (min)". Each row's text is turned into plain integers or dot-decimal strings, and each
' channel reading is split into its number and its unit. Before writing, the newest stored row of
' that instrument is read back and compared field by field. A new row is inserted only when a
' compared field differs or the table is empty. The fg_filtro_info flag decides whether the
' radio-quality fields count as a change.
Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs in a fixed order: check the connection, create and select the access point database,
    ''' then handle each instrument row on its own. Nothing is returned; the only result is the rows
    ''' inserted into MySQL.
    ''' </summary>
    Private Sub Aggiorno_InfoNet_mysql()
        ' With no MySQL connection flagged, the method returns before touching any database, so
        ' nothing is written on this call.
        If Not fg_MySQL_Connect Then Exit Sub
        ' Each setup routine runs only while its flag is False, so it is skipped on calls where
        ' the flag is already True.
        If Not fg_creoDataBase_InfoNet_MySQL Then creoDataBase_InfoNet_MySQL()
        If Not fg_creoDataBase_DatiNet_MySQL Then creoDataBase_DatiNet_MySQL()
        Try
            ' The access point database name is "AP_" followed by the MacAddress of Info_AP(matr).
            ' For example, MacAddress 001122 gives AP_001122.
            Dim str_db As String = "AP_" & Info_AP(matr).MacAddress
            ' IF NOT EXISTS lets this run on every call without failing once the database is
            ' there. The name goes through QuotaIdentificatore because an identifier cannot be
            ' sent as a parameter.
            Dim cmd As New MySql.Data.MySqlClient.MySqlCommand("CREATE DATABASE IF NOT EXISTS " & QuotaIdentificatore(str_db) & ";", MySQL_Connection)
            cmd.ExecuteNonQuery()
            ' Selects the new database as the default for this connection. The insert and select
            ' further down still name the database in full.
            cmd = New MySql.Data.MySqlClient.MySqlCommand("USE " & QuotaIdentificatore(str_db) & ";", MySQL_Connection)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            ' If creating or selecting the database fails, the whole update is dropped without any
            ' message, and no instrument rows are handled.
            Exit Sub
        End Try
        ' An empty table means the loop never runs and nothing is written.
        If dataTable_Info(0).Rows.Count > 0 Then
            For j As Integer = 0 To dataTable_Info(0).Rows.Count - 1
                ' Each row has its own Try, so one bad row is skipped and the loop goes on to the
                ' next. A bad row can be a missing column, text that won't convert to a number, or
                ' a channel reading without "(".
                Try
                    Dim str_q As String = ""
                    With dataTable_Info(0).Rows(j)
                        ' n is the row's AddrID. It is used as the second index into Info_NET to
                        ' find each channel's measurement type.
                        Dim n As Integer = .Item("AddrID")
                        Dim t_str As String = .Item("GroupName")
                        Dim u_str As String = .Item("UserCode")

                        ' Rx_PWR arrives as text with its unit. For example, "-67 ( dBm )" loses
                        ' the unit to become "-67", and the implicit conversion on the next line
                        ' gives the integer -67.
                        Dim s_str As String = .Item("Rx_PWR")
                        s_str = s_str.Replace("( dBm )", "").Trim
                        Dim pkrx As Integer = s_str

                        ' RFTime is stored in seconds, with the multiplier chosen from the unit in
                        ' the text. For example, "5 (min)" has no "sec" but has "min", so it
                        ' becomes "5(min)", then "5", then 300. "2 (h)" becomes 7200.
                        s_str = .Item("RFTime")
                        Dim rft As Integer = 0
                        ' After a branch matches, s_str holds only digits, so the later Contains
                        ' checks on the same value fail. Text with no recognised unit leaves rft
                        ' at 0.
                        If s_str.Contains("sec") Then
                            s_str = s_str.Replace(" ", "").Trim
                            s_str = s_str.Replace("(sec)", "").Trim
                            rft = s_str
                        End If
                        If s_str.Contains("min") Then
                            s_str = s_str.Replace(" ", "").Trim
                            s_str = s_str.Replace("(min)", "").Trim
                            rft = CInt(s_str) * 60
                        End If
                        If s_str.Contains("h") Then
                            s_str = s_str.Replace(" ", "").Trim
                            s_str = s_str.Replace("(h)", "").Trim
                            rft = CInt(s_str) * 3600
                        End If

                        ' Time_Elapsed is read as seconds only. For example, "12 (sec)" becomes
                        ' "12(sec)", then "12", which converts to 12. Text in any other unit fails
                        ' the conversion and the row is skipped.
                        s_str = .Item("Time_Elapsed")
                        s_str = s_str.Replace(" ", "").Trim
                        s_str = s_str.Replace("(sec)", "").Trim
                        Dim time_el As Integer = s_str

                        ' LogTime uses the same unit rules as RFTime. For example, "1 (h)" becomes
                        ' 3600, and text with no recognised unit gives 0.
                        s_str = .Item("LogTime")
                        Dim ltm As Integer = 0
                        If s_str.Contains("sec") Then
                            s_str = s_str.Replace(" ", "").Trim
                            s_str = s_str.Replace("(sec)", "").Trim
                            ltm = s_str
                        End If
                        If s_str.Contains("min") Then
                            s_str = s_str.Replace(" ", "").Trim
                            s_str = s_str.Replace("(min)", "").Trim
                            ltm = CInt(s_str) * 60
                        End If
                        If s_str.Contains("h") Then
                            s_str = s_str.Replace(" ", "").Trim
                            s_str = s_str.Replace("(h)", "").Trim
                            ltm = CInt(s_str) * 3600
                        End If

                        ' per_MAC is kept as a string but always with a dot decimal. For example,
                        ' "97,5 ( % )" becomes "97,5", and with SeparatoreDecimale set to "," it
                        ' becomes "97.5".
                        s_str = .Item("per_MAC")
                        s_str = s_str.Replace("( % )", "").Trim
                        If SeparatoreDecimale <> "." Then
                            s_str = s_str.Replace(SeparatoreDecimale, ".")
                        End If
                        Dim permac As String = s_str

                        ' arr_str and v0t1 are scratch values reused by each of the twelve channel
                        ' blocks below. Every block overwrites them before reading them.
                        Dim arr_str() As String
                        Dim v0t1 As String = ""
                        ' Channel 0 starts from defaults: reading "0", unit empty, second value
                        ' "0". These defaults are kept when the cell holds "-". The type is read
                        ' from Info_NET whether or not there is a reading.
                        s_str = .Item("chD_0")
                        Dim chD_0 As String = "0"
                        Dim chU_0 As String = ""
                        Dim chUM_0 As String = "0"
                        Dim type_0 As Integer = 255
                        type_0 = Info_NET(matr, n).ch_vect(0).fgTipoMeas
                        ' A reading like "23.4 (°C)" first loses ")" to become "23.4 (°C".
                        ' Splitting on "(" then gives the number "23.4" in chD_0 and the unit "°C"
                        ' in chU_0. A reading with no "(" leaves arr_str with one element, so
                        ' arr_str(1) throws and the row is skipped.
                        If Not s_str.Trim = "-" Then
                            s_str = s_str.Replace(")", "").Trim
                            arr_str = s_str.Split("(")
                            v0t1 = arr_str(0).Trim
                            If SeparatoreDecimale <> "." Then
                                v0t1 = v0t1.Replace(SeparatoreDecimale, ".")
                            End If
                            chD_0 = v0t1
                            ' Only the number part of the chU_0 cell is kept, and it goes into
                            ' chUM_0. Its own unit text is dropped.
                            chU_0 = arr_str(1).Trim
                            s_str = .Item("chU_0")
                            s_str = s_str.Replace(")", "").Trim
                            arr_str = s_str.Split("(")
                            v0t1 = arr_str(0).Trim
                            If SeparatoreDecimale <> "." Then
                                v0t1 = v0t1.Replace(SeparatoreDecimale, ".")
                            End If
                            chUM_0 = v0t1
                        End If

                        ' Channels 1 to 11 repeat the channel 0 steps exactly, changing only the
                        ' index in the column names and in ch_vect.
                        s_str = .Item("chD_1")
                        Dim chD_1 As String = "0"
                        Dim chU_1 As String = ""
                        Dim chUM_1 As String = "0"
                        Dim type_1 As Integer = 255
                        type_1 = Info_NET(matr, n).ch_vect(1).fgTipoMeas
                        If Not s_str.Trim = "-" Then
                            s_str = s_str.Replace(")", "").Trim
                            arr_str = s_str.Split("(")
                            v0t1 = arr_str(0).Trim
                            If SeparatoreDecimale <> "." Then
                                v0t1 = v0t1.Replace(SeparatoreDecimale, ".")
                            End If
                            chD_1 = v0t1
                            chU_1 = arr_str(1).Trim
                            s_str = .Item("chU_1")
                            s_str = s_str.Replace(")", "").Trim
                            arr_str = s_str.Split("(")
                            v0t1 = arr_str(0).Trim
                            If SeparatoreDecimale <> "." Then
                                v0t1 = v0t1.Replace(SeparatoreDecimale, ".")
                            End If
                            chUM_1 = v0t1
                        End If

                        s_str = .Item("chD_2")
                        Dim chD_2 As String = "0"
                        Dim chU_2 As String = ""
                        Dim chUM_2 As String = "0"
                        Dim type_2 As Integer = 255
                        ' Like every channel block, this one reads Info_NET(matr, n) with the
                        ' row's AddrID. An AddrID outside that array's bounds throws, and the row
                        ' is skipped.
                        type_2 = Info_NET(matr, n).ch_vect(2).fgTipoMeas
                        If Not s_str.Trim = "-" Then
                            s_str = s_str.Replace(")", "").Trim
                            arr_str = s_str.Split("(")
                            v0t1 = arr_str(0).Trim
                            If SeparatoreDecimale <> "." Then
                                v0t1 = v0t1.Replace(SeparatoreDecimale, ".")
                            End If
                            chD_2 = v0t1
                            chU_2 = arr_str(1).Trim
                            s_str = .Item("chU_2")
                            s_str = s_str.Replace(")", "").Trim
                            arr_str = s_str.Split("(")
                            v0t1 = arr_str(0).Trim
                            If SeparatoreDecimale <> "." Then
                                v0t1 = v0t1.Replace(SeparatoreDecimale, ".")
                            End If
                            chUM_2 = v0t1
                        End If

                        s_str = .Item("chD_3")
                        Dim chD_3 As String = "0"
                        Dim chU_3 As String = ""
                        Dim chUM_3 As String = "0"
                        Dim type_3 As Integer = 255
                        type_3 = Info_NET(matr, n).ch_vect(3).fgTipoMeas
                        If Not s_str.Trim = "-" Then
                            s_str = s_str.Replace(")", "").Trim
                            arr_str = s_str.Split("(")
                            v0t1 = arr_str(0).Trim
                            If SeparatoreDecimale <> "." Then
                                v0t1 = v0t1.Replace(SeparatoreDecimale, ".")
                            End If
                            chD_3 = v0t1
                            chU_3 = arr_str(1).Trim
                            s_str = .Item("chU_3")
                            s_str = s_str.Replace(")", "").Trim
                            arr_str = s_str.Split("(")
                            v0t1 = arr_str(0).Trim
                            If SeparatoreDecimale <> "." Then
                                v0t1 = v0t1.Replace(SeparatoreDecimale, ".")
                            End If
                            chUM_3 = v0t1
                        End If

                        s_str = .Item("chD_4")
                        Dim chD_4 As String = "0"
                        Dim chU_4 As String = ""
                        Dim chUM_4 As String = "0"
                        Dim type_4 As Integer = 255
                        type_4 = Info_NET(matr, n).ch_vect(4).fgTipoMeas
                        If Not s_str.Trim = "-" Then
                            s_str = s_str.Replace(")", "").Trim
                            arr_str = s_str.Split("(")
                            v0t1 = arr_str(0).Trim
                            If SeparatoreDecimale <> "." Then
                                v0t1 = v0t1.Replace(SeparatoreDecimale, ".")
                            End If
                            chD_4 = v0t1
                            chU_4 = arr_str(1).Trim
                            s_str = .Item("chU_4")
                            s_str = s_str.Replace(")", "").Trim
                            arr_str = s_str.Split("(")
                            v0t1 = arr_str(0).Trim
                            If SeparatoreDecimale <> "." Then
                                v0t1 = v0t1.Replace(SeparatoreDecimale, ".")
                            End If
                            chUM_4 = v0t1
                        End If

                        s_str = .Item("chD_5")
                        Dim chD_5 As String = "0"
                        Dim chU_5 As String = ""
                        Dim chUM_5 As String = "0"
                        Dim type_5 As Integer = 255
                        type_5 = Info_NET(matr, n).ch_vect(5).fgTipoMeas
                        If Not s_str.Trim = "-" Then
                            s_str = s_str.Replace(")", "").Trim
                            arr_str = s_str.Split("(")
                            v0t1 = arr_str(0).Trim
                            If SeparatoreDecimale <> "." Then
                                v0t1 = v0t1.Replace(SeparatoreDecimale, ".")
                            End If
                            chD_5 = v0t1
                            chU_5 = arr_str(1).Trim
                            s_str = .Item("chU_5")
                            s_str = s_str.Replace(")", "").Trim
                            arr_str = s_str.Split("(")
                            v0t1 = arr_str(0).Trim
                            If SeparatoreDecimale <> "." Then
                                v0t1 = v0t1.Replace(SeparatoreDecimale, ".")
                            End If
                            chUM_5 = v0t1
                        End If

                        ' The decimal separator is swapped in both the reading and the second
                        ' value, so each channel value is stored with a dot whatever the locale.
                        s_str = .Item("chD_6")
                        Dim chD_6 As String = "0"
                        Dim chU_6 As String = ""
                        Dim chUM_6 As String = "0"
                        Dim type_6 As Integer = 255
                        type_6 = Info_NET(matr, n).ch_vect(6).fgTipoMeas
                        If Not s_str.Trim = "-" Then
                            s_str = s_str.Replace(")", "").Trim
                            arr_str = s_str.Split("(")
                            v0t1 = arr_str(0).Trim
                            If SeparatoreDecimale <> "." Then
                                v0t1 = v0t1.Replace(SeparatoreDecimale, ".")
                            End If
                            chD_6 = v0t1
                            chU_6 = arr_str(1).Trim
                            s_str = .Item("chU_6")
                            s_str = s_str.Replace(")", "").Trim
                            arr_str = s_str.Split("(")
                            v0t1 = arr_str(0).Trim
                            If SeparatoreDecimale <> "." Then
                                v0t1 = v0t1.Replace(SeparatoreDecimale, ".")
                            End If
                            chUM_6 = v0t1
                        End If

                        s_str = .Item("chD_7")
                        Dim chD_7 As String = "0"
                        Dim chU_7 As String = ""
                        Dim chUM_7 As String = "0"
                        Dim type_7 As Integer = 255
                        type_7 = Info_NET(matr, n).ch_vect(7).fgTipoMeas
                        If Not s_str.Trim = "-" Then
                            s_str = s_str.Replace(")", "").Trim
                            arr_str = s_str.Split("(")
                            v0t1 = arr_str(0).Trim
                            If SeparatoreDecimale <> "." Then
                                v0t1 = v0t1.Replace(SeparatoreDecimale, ".")
                            End If
                            chD_7 = v0t1
                            chU_7 = arr_str(1).Trim
                            s_str = .Item("chU_7")
                            s_str = s_str.Replace(")", "").Trim
                            arr_str = s_str.Split("(")
                            v0t1 = arr_str(0).Trim
                            If SeparatoreDecimale <> "." Then
                                v0t1 = v0t1.Replace(SeparatoreDecimale, ".")
                            End If
                            chUM_7 = v0t1
                        End If

                        s_str = .Item("chD_8")
                        Dim chD_8 As String = "0"
                        Dim chU_8 As String = ""
                        Dim chUM_8 As String = "0"
                        Dim type_8 As Integer = 255
                        type_8 = Info_NET(matr, n).ch_vect(8).fgTipoMeas
                        If Not s_str.Trim = "-" Then
                            s_str = s_str.Replace(")", "").Trim
                            arr_str = s_str.Split("(")
                            v0t1 = arr_str(0).Trim
                            If SeparatoreDecimale <> "." Then
                                v0t1 = v0t1.Replace(SeparatoreDecimale, ".")
                            End If
                            chD_8 = v0t1
                            chU_8 = arr_str(1).Trim
                            s_str = .Item("chU_8")
                            s_str = s_str.Replace(")", "").Trim
                            arr_str = s_str.Split("(")
                            v0t1 = arr_str(0).Trim
                            If SeparatoreDecimale <> "." Then
                                v0t1 = v0t1.Replace(SeparatoreDecimale, ".")
                            End If
                            chUM_8 = v0t1
                        End If

                        s_str = .Item("chD_9")
                        Dim chD_9 As String = "0"
                        Dim chU_9 As String = ""
                        Dim chUM_9 As String = "0"
                        Dim type_9 As Integer = 255
                        type_9 = Info_NET(matr, n).ch_vect(9).fgTipoMeas
                        If Not s_str.Trim = "-" Then
                            s_str = s_str.Replace(")", "").Trim
                            arr_str = s_str.Split("(")
                            v0t1 = arr_str(0).Trim
                            If SeparatoreDecimale <> "." Then
                                v0t1 = v0t1.Replace(SeparatoreDecimale, ".")
                            End If
                            chD_9 = v0t1
                            chU_9 = arr_str(1).Trim
                            s_str = .Item("chU_9")
                            s_str = s_str.Replace(")", "").Trim
                            arr_str = s_str.Split("(")
                            v0t1 = arr_str(0).Trim
                            If SeparatoreDecimale <> "." Then
                                v0t1 = v0t1.Replace(SeparatoreDecimale, ".")
                            End If
                            chUM_9 = v0t1
                        End If

                        s_str = .Item("chD_10")
                        Dim chD_10 As String = "0"
                        Dim chU_10 As String = ""
                        Dim chUM_10 As String = "0"
                        Dim type_10 As Integer = 255
                        type_10 = Info_NET(matr, n).ch_vect(10).fgTipoMeas
                        If Not s_str.Trim = "-" Then
                            s_str = s_str.Replace(")", "").Trim
                            arr_str = s_str.Split("(")
                            v0t1 = arr_str(0).Trim
                            If SeparatoreDecimale <> "." Then
                                v0t1 = v0t1.Replace(SeparatoreDecimale, ".")
                            End If
                            chD_10 = v0t1
                            chU_10 = arr_str(1).Trim
                            s_str = .Item("chU_10")
                            s_str = s_str.Replace(")", "").Trim
                            arr_str = s_str.Split("(")
                            v0t1 = arr_str(0).Trim
                            If SeparatoreDecimale <> "." Then
                                v0t1 = v0t1.Replace(SeparatoreDecimale, ".")
                            End If
                            chUM_10 = v0t1
                        End If

                        ' Channel 11 is the last one handled, so readings for channels 0 to 11 are
                        ' written. Any further channel columns in the source row are ignored.
                        s_str = .Item("chD_11")
                        Dim chD_11 As String = "0"
                        Dim chU_11 As String = ""
                        Dim chUM_11 As String = "0"
                        Dim type_11 As Integer = 255
                        type_11 = Info_NET(matr, n).ch_vect(11).fgTipoMeas
                        If Not s_str.Trim = "-" Then
                            s_str = s_str.Replace(")", "").Trim
                            arr_str = s_str.Split("(")
                            v0t1 = arr_str(0).Trim
                            If SeparatoreDecimale <> "." Then
                                v0t1 = v0t1.Replace(SeparatoreDecimale, ".")
                            End If
                            chD_11 = v0t1
                            chU_11 = arr_str(1).Trim
                            s_str = .Item("chU_11")
                            s_str = s_str.Replace(")", "").Trim
                            arr_str = s_str.Split("(")
                            v0t1 = arr_str(0).Trim
                            If SeparatoreDecimale <> "." Then
                                v0t1 = v0t1.Replace(SeparatoreDecimale, ".")
                            End If
                            chUM_11 = v0t1
                        End If

                        ' The column list is bound by position: the k-th entry of valori fills the
                        ' k-th column named here. Adding, removing or reordering a column means
                        ' changing both lists together.
                        Dim q_r As String = " (DATE_TIME,AddrID,InstrType,InstrModel,InstrSN,MacAddress,GroupName,UserCode,ConnStatus,Battery_Lev," &
                                             "Rx_PWR,Multi_Hop,RFTime,Time_Elapsed,ConnMode,InstrFirmVer,InstrFirmDate,LogicalChannel,RecStruct,LogTime," &
        "LogMode,LogStatus,Last_RF_Packet,per_MAC,RFTimeProblem,RE_Interference,Sign_Level,Device_Off,RF_Alarm,Meas_Alarm," &
                 "ch_0_TYPE,chD_0,chU_0,chUM_0,ch_1_TYPE,chD_1,chU_1,chUM_1,ch_2_TYPE,chD_2,chU_2,chUM_2,ch_3_TYPE,chD_3,chU_3,chUM_3," &
                 "ch_4_TYPE,chD_4,chU_4,chUM_4,ch_5_TYPE,chD_5,chU_5,chUM_5,ch_6_TYPE,chD_6,chU_6,chUM_6,ch_7_TYPE,chD_7,chU_7,chUM_7," &
                 "ch_8_TYPE,chD_8,chU_8,chUM_8,ch_9_TYPE,chD_9,chU_9,chUM_9,ch_10_TYPE,chD_10,chU_10,chUM_10,ch_11_TYPE,chD_11,chU_11,chUM_11," &
                 "ActiveBuzzer,memberModbus) VALUES ("

                        ' DATE_TIME comes from DataOraAP, not from the row. Converted values
                        ' (pkrx, rft, time_el, ltm, permac, channel fields) replace their raw
                        ' text, and other fields pass through as read.
                        Dim valori As Object() = {DataOraAP, .Item("AddrID"), .Item("InstrType"), .Item("InstrModel"),
               .Item("InstrSN"), .Item("MacAddress"), t_str, u_str, .Item("ConnStatus"), .Item("Battery_Lev"),
               pkrx, .Item("Multi_Hop"), rft, time_el, .Item("ConnMode"), .Item("InstrFirmVer"), .Item("InstrFirmDate"),
               .Item("LogicalChannel"), .Item("RecStruct"), ltm, .Item("LogMode"),
               .Item("LogStatus"), .Item("Last_RF_Packet"), permac, .Item("RFTimeProblem"), .Item("RE_Interference"),
               .Item("Sign_Level"), .Item("Device_Off"), .Item("RF_Alarm"), .Item("Meas_Alarm"),
               type_0, chD_0, chUM_0, chU_0, type_1, chD_1, chUM_1, chU_1,
               type_2, chD_2, chUM_2, chU_2, type_3, chD_3, chUM_3, chU_3,
               type_4, chD_4, chUM_4, chU_4, type_5, chD_5, chUM_5, chU_5,
               type_6, chD_6, chUM_6, chU_6, type_7, chD_7, chUM_7, chU_7,
               type_8, chD_8, chUM_8, chU_8, type_9, chD_9, chUM_9, chU_9,
               type_10, chD_10, chUM_10, chU_10, type_11, chD_11, chUM_11, chU_11,
               .Item("ActiveBuzzer"), .Item("memberModbus")}

                        ' Builds one placeholder per value. For three values the text is
                        ' "@p0,@p1,@p2"; here valori holds 80 entries, so it runs up to @p79.
                        For k As Integer = 0 To valori.Length - 1
                            If k > 0 Then q_r &= ","
                            q_r &= "@p" & k
                        Next
                        q_r &= ");"

                        ' The target table is "info_" plus the instrument's own MacAddress, inside
                        ' the "ap_" database of the access point. Both names are quoted by
                        ' QuotaIdentificatore.
                        str_q = "insert into " & QuotaIdentificatore("ap_" & Info_AP(matr).MacAddress) & "." & QuotaIdentificatore("info_" & .Item("MacAddress")) & q_r

                        Dim dataTable_mysql As New DataTable
                        Dim cmd_mysql As MySql.Data.MySqlClient.MySqlDataAdapter
                        Dim cb_mysql As MySql.Data.MySqlClient.MySqlCommandBuilder
                        'Carico il dataTable corrente
                        cmd_mysql = New MySql.Data.MySqlClient.MySqlDataAdapter("select * from " & QuotaIdentificatore("ap_" & Info_AP(matr).MacAddress) & "." & QuotaIdentificatore("info_" & .Item("MacAddress")) & " order by date_time desc limit 1", MySQL_Connection)
                        cb_mysql = New MySql.Data.MySqlClient.MySqlCommandBuilder(cmd_mysql)
                        cmd_mysql.Fill(dataTable_mysql)

                        ' Aggiorno becomes True as soon as any compared field differs. The checks
                        ' use column positions, not names, so they depend on the stored table
                        ' keeping the column order of the insert list.
                        Dim Aggiorno As Boolean = False
                        If dataTable_mysql.Rows.Count > 0 Then
                            ' When fg_filtro_info is True, changes in the radio-quality fields are
                            ' ignored. These are Rx_PWR, Multi_Hop, Last_RF_Packet, per_MAC,
                            ' RFTimeProblem, RE_Interference and Sign_Level. For example, Rx_PWR
                            ' moving from -67 to -70 with nothing else changed inserts a row only
                            ' when the flag is False.
                            If Not fg_filtro_info Then
                                If Not dataTable_mysql.Rows(0).Item(10) = pkrx Then Aggiorno = True  '    Rx_PWR As String'10
                                If Not dataTable_mysql.Rows(0).Item(11) = .Item("Multi_Hop") Then Aggiorno = True  'Multi_Hop As String'11
                                If Not dataTable_mysql.Rows(0).Item(22) = .Item("Last_RF_Packet") Then Aggiorno = True 'Last_RF_Packet As String'22
                                If Not dataTable_mysql.Rows(0).Item(23) = permac Then Aggiorno = True 'per_MAC As String'23
                                If Not dataTable_mysql.Rows(0).Item(24) = .Item("RFTimeProblem") Then Aggiorno = True 'RFTimeProblem As String'24
                                If Not dataTable_mysql.Rows(0).Item(25) = .Item("RE_Interference") Then Aggiorno = True 'RE_Interference As String'25
                                If Not dataTable_mysql.Rows(0).Item(26) = .Item("Sign_Level") Then Aggiorno = True 'Sign_Level As String'26

                            End If
                            ' These fields are compared on every call. Comparisons on the
                            ' converted values use the same units as the values that will be
                            ' inserted.
                            If Not dataTable_mysql.Rows(0).Item(1) = .Item("AddrID") Then Aggiorno = True  'AddrID As Integer'1
                            If Not dataTable_mysql.Rows(0).Item(2) = .Item("InstrType") Then Aggiorno = True  'InstrType As String'2
                            If Not dataTable_mysql.Rows(0).Item(3) = .Item("InstrModel") Then Aggiorno = True  'InstrModel As String'3
                            If Not dataTable_mysql.Rows(0).Item(4) = .Item("InstrSN") Then Aggiorno = True  'InstrSN As String'4
                            If Not dataTable_mysql.Rows(0).Item(5) = .Item("MacAddress") Then Aggiorno = True  'MacAddress As String'5
                            If Not dataTable_mysql.Rows(0).Item(6) = t_str Then Aggiorno = True  'GroupName As String'6
                            If Not dataTable_mysql.Rows(0).Item(7) = u_str Then Aggiorno = True  'UserCode As String'7
                            If Not dataTable_mysql.Rows(0).Item(8) = .Item("ConnStatus") Then Aggiorno = True  'ConnStatus As Integer'8
                            If Not dataTable_mysql.Rows(0).Item(9) = .Item("Battery_Lev") Then Aggiorno = True  'Battery_Lev As Integer'9

                            ' RFTime is compared in seconds after conversion. Column 13
                            ' (Time_Elapsed), DATE_TIME and all channel columns are never
                            ' compared, so changes only there do not cause an insert.
                            If Not dataTable_mysql.Rows(0).Item(12) = rft Then Aggiorno = True  'RFTime As Integer'12

                            If Not dataTable_mysql.Rows(0).Item(14) = .Item("ConnMode") Then Aggiorno = True  'ConnMode As Integer'14
                            If Not dataTable_mysql.Rows(0).Item(15) = .Item("InstrFirmVer") Then Aggiorno = True  'InstrFirmVer As String'15
                            If Not dataTable_mysql.Rows(0).Item(16) = .Item("InstrFirmDate") Then Aggiorno = True  'InstrFirmDate As String'16
                            If Not dataTable_mysql.Rows(0).Item(17) = .Item("LogicalChannel") Then Aggiorno = True  'LogicalChannel As Integer'17
                            If Not dataTable_mysql.Rows(0).Item(18) = .Item("RecStruct") Then Aggiorno = True  'RecStruct As Integer'18
                            If Not dataTable_mysql.Rows(0).Item(19) = ltm Then Aggiorno = True  'LogTime As UInt32'19
                            If Not dataTable_mysql.Rows(0).Item(20) = .Item("LogMode") Then Aggiorno = True  'LogMode As Integer'20
                            If Not dataTable_mysql.Rows(0).Item(21) = .Item("LogStatus") Then Aggiorno = True  'LogStatus As Integer'21

                            If Not dataTable_mysql.Rows(0).Item(27) = .Item("Device_Off") Then Aggiorno = True 'Device_Off As Byte'27
                            If Not dataTable_mysql.Rows(0).Item(28) = .Item("RF_Alarm") Then Aggiorno = True 'RF_Alarm As Byte'28
                            If Not dataTable_mysql.Rows(0).Item(29) = .Item("Meas_Alarm") Then Aggiorno = True 'Meas_Alarm As Byte'29

                        Else
                            ' With no stored row yet, the first reading of an instrument is always
                            ' inserted.
                            Aggiorno = True
                        End If
                        If Aggiorno Then
                            ' The insert runs only here, with each valori entry bound to its @p
                            ' placeholder. AddWithValue takes the MySQL type from each value's
                            ' .NET type, so converted fields go in as Integer and the channel
                            ' fields as String.
                            Dim cmd_mysql_commit = New MySql.Data.MySqlClient.MySqlCommand(str_q, MySQL_Connection)
                            For k As Integer = 0 To valori.Length - 1
                                cmd_mysql_commit.Parameters.AddWithValue("@p" & k, valori(k))
                            Next
                            cmd_mysql_commit.ExecuteNonQuery()

                        End If
                    End With
                Catch ex As Exception

                End Try
            Next
        End If
    End Sub

    ''' <summary>
    ''' Wraps a name in backticks and doubles any backtick inside it. For example, a`b becomes
    ''' `a``b`. This keeps an access point or instrument MacAddress from closing the identifier
    ''' early when it is joined into the SQL text.
    ''' </summary>
    Private Shared Function QuotaIdentificatore(ByVal nome As String) As String
        Return "`" & nome.Replace("`", "``") & "`"
    End Function

End Class
