Module AuditTrail

    ' aggiunge campi all'audit trail nella tabella audit_trail_rev2
    ' MySQL..
    Public Sub AddTo_AuditTrail_MySQL(_date As DateTime,
                                      _computer As String,
                                      _user As String,
                                      _category As String,
                                      _remark As String,
                                      Optional _old_data As String = "",
                                      Optional _new_data As String = "")


        ' Without an open connection nothing is written and fg_refresh_AuditTrail is left
        ' unchanged.
        If fg_MySQL_Connect = False Then Exit Sub

        Dim str_database_name As String = "HD35AP_S"


        '**********************************************************
        ' cerco se esiste il database_name e la tabella audit_trail_rev2
        '  se nn ci sono  le creo..
        '**********************************************************

        Try
            Dim MySQL_AuditTrail_cmd As MySql.Data.MySqlClient.MySqlCommand

            ' Identifiers cannot be sent as parameters, so the database name is joined into the
            ' SQL text; it is a fixed constant here.
            MySQL_AuditTrail_cmd = New MySql.Data.MySqlClient.MySqlCommand("CREATE DATABASE IF NOT EXISTS " & str_database_name & ";", MySQL_Connection)
            MySQL_AuditTrail_cmd.ExecuteNonQuery()

            ' USE leaves this database as the default for every later command on the shared
            ' MySQL_Connection, not just this call.
            MySQL_AuditTrail_cmd = New MySql.Data.MySqlClient.MySqlCommand("USE " & str_database_name & ";", MySQL_Connection)
            MySQL_AuditTrail_cmd.ExecuteNonQuery()

        Catch ex As Exception
            ' If the database cannot be created or selected, the call ends before the refresh flag
            ' is set.
            Exit Sub
        End Try


        ' A failure here is ignored. If the table is still missing, the insert below fails and
        ' that error is swallowed too.
        Try
            Dim Cmd_str As String = ""

            Cmd_str = "CREATE TABLE IF NOT EXISTS " & str_database_name & ".audit_trail_rev2 (" & vbCrLf
            Cmd_str &= "DATE_TIME DATETIME," & vbCrLf
            Cmd_str &= "DATE_TIME_DOUBLE double," & vbCrLf
            Cmd_str &= "computer VARCHAR(255)," & vbCrLf
            Cmd_str &= "user VARCHAR(255)," & vbCrLf
            Cmd_str &= "access_point VARCHAR(255)," & vbCrLf
            Cmd_str &= "category VARCHAR(255)," & vbCrLf
            Cmd_str &= "remark VARCHAR(255)," & vbCrLf
            Cmd_str &= "old_data VARCHAR(255)," & vbCrLf
            Cmd_str &= "new_data VARCHAR(255)," & vbCrLf
            ' The OADate value is indexed but not unique, so entries with the same timestamp
            ' are all kept.
            Cmd_str &= "KEY (DATE_TIME_DOUBLE)) " & vbCrLf
            Cmd_str &= "ENGINE = InnoDB;"

            Dim MySQL_cmd = New MySql.Data.MySqlClient.MySqlCommand(Cmd_str, MySQL_Connection)
            MySQL_cmd.ExecuteNonQuery()

        Catch ex As Exception

        End Try

        Dim DATE_TIME_str As String = ""
        Dim DateTime_Double As Double = 0
        Dim DateTime_Double_str As String = ""

        Try
            Dim Cmd_str As String

            '*************************************************
            ' formato data che va in memoria es: string DATE_TIME = "8827291055"
            ' nella tabella LOG NON PUO ESSERE CON SPAZI !!!!!!!!!!  es    MM/giorno/AA hh:mm:ss 
            '*************************************************
            DATE_TIME_str = String.Format("{0:0000}", _date.Year).Substring(2) &
                            String.Format("{0:00}", _date.Month) &
                            String.Format("{0:00}", _date.Day) &
                            String.Format("{0:00}", _date.Hour) &
                            String.Format("{0:00}", _date.Minute) &
                            String.Format("{0:00}", _date.Second)

            '*****************************************************************
            ' memorizzo anche in formato numerico solo che nel campo della tabella del mysql
            ' deve essere messo come double.. in questo modo posso fare bene l'ordinamento dei campi
            '*****************************************************************
            DateTime_Double = _date.ToOADate
            ' ToString follows the current culture, so a comma separator gives text like
            ' "45000,75". Six in the evening is the .75 fraction of a day.
            DateTime_Double_str = DateTime_Double.ToString
            '*****************************************************************
            '*****************************************************************
            ' se il separatore decimale e'una "," la cambio con "."
            ' altrimenti mi crea problemi per il campo REAL o FLOAT o DOUBLE... del MySQL
            '*****************************************************************
            '*****************************************************************


            If SeparatoreDecimale <> "." Then
                ' After the swap the text reads "45000.75", which MySQL converts to the DOUBLE
                ' column.
                DateTime_Double_str = DateTime_Double_str.Replace(SeparatoreDecimale, ".")
            End If
            '*****************************************************************

            Dim access_point As String = Info_AP(matr).InstrType & "_" & Info_AP(matr).MacAddress
            ' The column list and the VALUES list are matched by position, so both must change
            ' together.
            Dim Record_Dati_params As String = " (DATE_TIME,DATE_TIME_DOUBLE,computer,user,access_point,category,remark,old_data,new_data) VALUES (@date_time,@date_time_double,@computer,@user,@access_point,@category,@remark,@old_data,@new_data);"

            '*****************************************************************
            ' creo i dati da scrivere
            '*****************************************************************
            Cmd_str = "INSERT INTO " & str_database_name & ".audit_trail_rev2" & Record_Dati_params

            Dim MySQL_cmd = New MySql.Data.MySqlClient.MySqlCommand(Cmd_str, MySQL_Connection)
            ' The twelve digits are yyMMddHHmmss with no separators, which MySQL reads into
            ' DATETIME. The century is dropped, so MySQL maps years 70-99 to 19xx and 00-69 to
            ' 20xx.
            MySQL_cmd.Parameters.AddWithValue("@date_time", DATE_TIME_str)
            MySQL_cmd.Parameters.AddWithValue("@date_time_double", DateTime_Double_str)
            MySQL_cmd.Parameters.AddWithValue("@computer", _computer)
            MySQL_cmd.Parameters.AddWithValue("@user", _user)
            ' matr is not a parameter. The access point recorded is whichever one matr selects at
            ' the time of the call.
            MySQL_cmd.Parameters.AddWithValue("@access_point", access_point)
            MySQL_cmd.Parameters.AddWithValue("@category", _category)
            MySQL_cmd.Parameters.AddWithValue("@remark", _remark)
            MySQL_cmd.Parameters.AddWithValue("@old_data", _old_data)
            MySQL_cmd.Parameters.AddWithValue("@new_data", _new_data)
            MySQL_cmd.ExecuteNonQuery()

        Catch ex As Exception

        End Try

        ' Set even when the insert failed, so the list is redrawn whether or not a row was added.
        fg_refresh_AuditTrail = True 'per disegnare la lista degli eventi

    End Sub


    ' aggiunge campi all'audit trail nella tabella audit_trail_rev2
    ' solo se il remark non e' gia' presente
    ' MySQL..
    Public Sub AddTo_AuditTrail_MySQL_01(_date As DateTime,
                                      _computer As String,
                                      _user As String,
                                      _category As String,
                                      _remark As String,
                                      _old_data As String,
                                      _new_data As String)


        ' Without an open connection nothing is written and fg_refresh_AuditTrail is left
        ' unchanged.
        If fg_MySQL_Connect = False Then Exit Sub

        Dim str_database_name As String = "HD35AP_S"


        '**********************************************************
        ' cerco se esiste il database_name e la tabella audit_trail_rev2
        '  se nn ci sono  le creo..
        '**********************************************************

        Try
            Dim MySQL_AuditTrail_cmd As MySql.Data.MySqlClient.MySqlCommand

            MySQL_AuditTrail_cmd = New MySql.Data.MySqlClient.MySqlCommand("CREATE DATABASE IF NOT EXISTS " & str_database_name & ";", MySQL_Connection)
            MySQL_AuditTrail_cmd.ExecuteNonQuery()

            MySQL_AuditTrail_cmd = New MySql.Data.MySqlClient.MySqlCommand("USE " & str_database_name & ";", MySQL_Connection)
            MySQL_AuditTrail_cmd.ExecuteNonQuery()

        Catch ex As Exception
            ' If the database cannot be created or selected, the call ends before the refresh flag
            ' is set.
            Exit Sub
        End Try

        Try
            Dim Cmd_str As String = ""

            Cmd_str = "CREATE TABLE IF NOT EXISTS " & str_database_name & ".audit_trail_rev2 (" & vbCrLf
            Cmd_str &= "DATE_TIME DATETIME," & vbCrLf
            Cmd_str &= "DATE_TIME_DOUBLE double," & vbCrLf
            Cmd_str &= "computer VARCHAR(255)," & vbCrLf
            Cmd_str &= "user VARCHAR(255)," & vbCrLf
            Cmd_str &= "access_point VARCHAR(255)," & vbCrLf
            Cmd_str &= "category VARCHAR(255)," & vbCrLf
            Cmd_str &= "remark VARCHAR(255)," & vbCrLf
            Cmd_str &= "old_data VARCHAR(255)," & vbCrLf
            Cmd_str &= "new_data VARCHAR(255)," & vbCrLf
            Cmd_str &= "KEY (DATE_TIME_DOUBLE)) " & vbCrLf
            Cmd_str &= "ENGINE = InnoDB;"

            Dim MySQL_cmd = New MySql.Data.MySqlClient.MySqlCommand(Cmd_str, MySQL_Connection)
            MySQL_cmd.ExecuteNonQuery()

        Catch ex As Exception

        End Try


        Dim DATE_TIME_str As String = ""
        Dim DateTime_Double As Double = 0
        Dim DateTime_Double_str As String = ""

        Try
            Dim Cmd_str As String

            '*************************************************
            ' formato data che va in memoria es: string DATE_TIME = "8827291055"
            ' nella tabella LOG NON PUO ESSERE CON SPAZI !!!!!!!!!!  es    MM/giorno/AA hh:mm:ss 
            '*************************************************
            DATE_TIME_str = String.Format("{0:0000}", _date.Year).Substring(2) &
                            String.Format("{0:00}", _date.Month) &
                            String.Format("{0:00}", _date.Day) &
                            String.Format("{0:00}", _date.Hour) &
                            String.Format("{0:00}", _date.Minute) &
                            String.Format("{0:00}", _date.Second)

            '*****************************************************************
            ' memorizzo anche in formato numerico solo che nel campo della tabella del mysql
            ' deve essere messo come double.. in questo modo posso fare bene l'ordinamento dei campi
            '*****************************************************************
            DateTime_Double = _date.ToOADate
            DateTime_Double_str = DateTime_Double.ToString
            '*****************************************************************
            '*****************************************************************
            ' se il separatore decimale e'una "," la cambio con "."
            ' altrimenti mi crea problemi per il campo REAL o FLOAT o DOUBLE... del MySQL
            '*****************************************************************
            '*****************************************************************

            If SeparatoreDecimale <> "." Then
                DateTime_Double_str = DateTime_Double_str.Replace(SeparatoreDecimale, ".")
            End If
            '*****************************************************************

            Dim access_point As String = Info_AP(matr).InstrType & "_" & Info_AP(matr).MacAddress
            ' These columns receive the select list below by position, so both lists must keep the
            ' same order.
            Dim record_dati As String = " ("
            record_dati &= "DATE_TIME,"
            record_dati &= "DATE_TIME_DOUBLE,"
            record_dati &= "computer,"
            record_dati &= "user,"
            record_dati &= "access_point,"
            record_dati &= "category,"
            record_dati &= "remark,"
            record_dati &= "old_data,"
            record_dati &= "new_data) "

            '*****************************************************************
            ' creo i dati da scrivere
            '*****************************************************************
            Cmd_str = "INSERT INTO " & str_database_name & ".audit_trail_rev2" & record_dati
            ' The one-row derived table lets a plain INSERT ... SELECT carry the NOT EXISTS test,
            ' so the check and the write run as a single statement.
            Cmd_str &= " select * from (select @date_time As c_date_time,@date_time_double As c_date_time_double,@computer As c_computer,@user As c_user,@access_point As c_access_point,@category As c_category,@remark As c_remark,@old_data As c_old_data,@new_data As c_new_data)"
            ' Any stored row with an equal remark blocks the insert, whatever its date, user or
            ' data. @remark is bound once and used in both places. LIMIT 1 caps the insert at one
            ' row.
            Cmd_str &= " As tmp where not exists ( select remark from " & str_database_name & ".audit_trail_rev2 where remark=@remark) limit 1;"

            Dim MySQL_cmd = New MySql.Data.MySqlClient.MySqlCommand(Cmd_str, MySQL_Connection)
            MySQL_cmd.Parameters.AddWithValue("@date_time", DATE_TIME_str)
            MySQL_cmd.Parameters.AddWithValue("@date_time_double", DateTime_Double_str)
            MySQL_cmd.Parameters.AddWithValue("@computer", _computer)
            MySQL_cmd.Parameters.AddWithValue("@user", _user)
            MySQL_cmd.Parameters.AddWithValue("@access_point", access_point)
            MySQL_cmd.Parameters.AddWithValue("@category", _category)
            MySQL_cmd.Parameters.AddWithValue("@remark", _remark)
            MySQL_cmd.Parameters.AddWithValue("@old_data", _old_data)
            MySQL_cmd.Parameters.AddWithValue("@new_data", _new_data)
            ' A skipped insert affects zero rows and raises no error.
            MySQL_cmd.ExecuteNonQuery()

        Catch ex As Exception

        End Try


        ' Set whether the row was written, skipped as a duplicate remark, or lost to a swallowed
        ' error.
        fg_refresh_AuditTrail = True 'per disegnare la lista degli eventi


    End Sub

End Module
