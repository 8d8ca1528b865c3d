' Sets up the MySQL storage the program writes instrument data to, using the shared
' MySQL_Connection and only while fg_MySQL_Connect is set. One routine installs a rain_hystogram
' stored procedure in the hd35_stored_procedure schema, which turns cumulative readings into
' per-interval increments. Another installs and runs a migration procedure that sets the
' InstrFirmVer column to VARCHAR(20) in every INFO table of every ap_ schema, and records the
' change in a revision table so it runs once. The remaining routines create the schema
' AP_<MacAddress> for the access point selected by matr, with its INFO and INFONET tables and one
' INFO table per row of dataTable_Info(0), quoting each dynamic name with QuoteIdentifier. Most
' database errors are swallowed and end the routine early without a message.
Imports System.Resources
Imports System.Data
Imports System.Runtime.InteropServices
Imports System.Data.Common
Imports MySql.Data.MySqlClient
Imports System.Math
Imports System.Net.IPAddress
Imports tcpServer

Partial Public Class MDIParent1
    Inherits Form

    ''' <summary>
    ''' Creates hd35_stored_procedure if needed and defines rain_hystogram there, unless a routine
    ''' of that name is already listed. An existing procedure is left unchanged, so edits to the
    ''' body built below only reach servers that do not have it yet. Failures before the creation
    ''' step end the method silently; only a failed CREATE PROCEDURE is shown to the user.
    ''' </summary>
    Public Sub CreoDataBase_StoreProcedure()
        If fg_MySQL_Connect = False Then Exit Sub
        Try
            Dim MySQL_Data_Base As String = "hd35_stored_procedure"
            Dim sqlText As String = "CREATE DATABASE IF NOT EXISTS " & MySQL_Data_Base & ";"
            Dim sqlcmd As New MySqlCommand(sqlText, MySQL_Connection)
            sqlcmd.ExecuteNonQuery()
            ' USE makes hd35_stored_procedure the connection's default database, which is where
            ' the unqualified CREATE PROCEDURE below puts the routine. The setting stays in effect
            ' for later commands on this shared connection until another USE changes it.
            sqlText = "USE " & MySQL_Data_Base & ";"
            sqlcmd = New MySqlCommand(sqlText, MySQL_Connection) With {
                .CommandTimeout = 0
            }
            sqlcmd.ExecuteNonQuery()
        Catch ex As Exception
            Exit Sub
        End Try
        'Carico la stored procedure per saper trasformare i dati
        Dim storedProcedureName As String = "rain_hystogram"
        Try
            Dim dtx As New DataSet()
            Dim SQL_comando As String
            ' Asks information_schema whether the routine already exists. The name is a fixed
            ' literal, so this concatenation only ever inserts rain_hystogram.
            SQL_comando = "select specific_name from information_schema.ROUTINES where specific_name = '" & storedProcedureName & "' and routine_schema = 'hd35_stored_procedure';"
            Dim da_t As New MySqlDataAdapter(SQL_comando, MySQL_Connection)
            Dim cb_t As New MySqlCommandBuilder(da_t)

            da = New MySqlDataAdapter(SQL_comando, MySQL_Connection)
            cb = New MySqlCommandBuilder(da)
            Try
                Dim DataTable As String
                DataTable = "t0"
                da_t.Fill(dtx, DataTable)  'carica il datset
            Catch ex As Exception
                Exit Sub
            End Try
            ' An empty result means the procedure is missing, and control falls through to create
            ' it; a matching row ends the method.
            If (dtx.Tables(0).Rows.Count > 0) Then
                If (dtx.Tables(0).Rows(0)(0) = storedProcedureName) Then
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            Exit Sub
        End Try
        Try
            'Carico la stored procedure per saper trasformare i dati
            Dim storedProcedureCreate As String = ""
            ' The procedure takes the ap and ed address parts of the data table name, the measure
            ' index used in the MEAS_, UM_ and TYPE_ column names, a time range, and a bucket
            ' width in seconds. It returns one row per bucket.
            storedProcedureCreate = "CREATE DEFINER=" & UserId_MySQL_Text & "@" & Server_MySQL_Text & " PROCEDURE " & storedProcedureName & "(IN apAddress TEXT, IN edAddress TEXT, IN measIndex TEXT, IN startTime DATETIME, IN stopTime DATETIME, IN deltaTime INT)" & vbCrLf
            storedProcedureCreate &= vbTab & "LANGUAGE SQL" & vbCrLf
            storedProcedureCreate &= vbTab & "NOT DETERMINISTIC" & vbCrLf
            storedProcedureCreate &= vbTab & "CONTAINS SQL" & vbCrLf
            storedProcedureCreate &= vbTab & "SQL SECURITY DEFINER" & vbCrLf
            storedProcedureCreate &= vbTab & "COMMENT ''" & vbCrLf
            storedProcedureCreate &= "BEGIN" & vbCrLf
            storedProcedureCreate &= vbTab & "DECLARE startTimeString TEXT;" & vbCrLf
            storedProcedureCreate &= vbTab & "DECLARE stopTimeTemp DATETIME;" & vbCrLf
            storedProcedureCreate &= vbTab & "DECLARE stopTimeString TEXT;" & vbCrLf
            storedProcedureCreate &= vbTab & "DECLARE deltaTimeBucket INT;" & vbCrLf
            storedProcedureCreate &= vbTab & "DECLARE lastMeasure DOUBLE;" & vbCrLf
            storedProcedureCreate &= vbTab & "DECLARE lastDateTime DATETIME;" & vbCrLf
            storedProcedureCreate &= vbTab & "DECLARE lastUnitMeas INT;" & vbCrLf
            storedProcedureCreate &= vbTab & "DECLARE lastType INT;" & vbCrLf
            storedProcedureCreate &= vbTab & "DECLARE hystValue DOUBLE;" & vbCrLf & vbCrLf
            storedProcedureCreate &= vbTab & "DECLARE centerTime DATETIME;" & vbCrLf
            storedProcedureCreate &= vbTab & "DECLARE centerTimeString TEXT;" & vbCrLf
            storedProcedureCreate &= vbTab & "DECLARE deltaTimeHalf INT;" & vbCrLf
            ' deltaTimeBucket makes each bucket end one second before the next one starts, so
            ' BETWEEN, which includes both ends, never counts a row twice. deltaTimeHalf places
            ' the centre label. Example: deltaTime 3600 gives a bucket of 00:00:00 to 00:59:59
            ' with a centre of 00:30:00.
            storedProcedureCreate &= vbTab & "SET deltaTimeBucket = deltaTime-1;" & vbCrLf
            storedProcedureCreate &= vbTab & "SET deltaTimeHalf = deltaTime/2;" & vbCrLf
            ' @firstMeasure starts at 0 and keeps that value if no row precedes startTime, because
            ' SELECT ... INTO with no rows leaves the variable unchanged.
            storedProcedureCreate &= vbTab & "SET @firstMeasure = 0;" & vbCrLf
            storedProcedureCreate &= vbTab & "SET lastMeasure = 0;" & vbCrLf & vbCrLf
            ' The temporary table collects the buckets and is visible only to this session.
            ' Dropping it first lets the procedure be called again on the same connection.
            storedProcedureCreate &= vbTab & "DROP TEMPORARY TABLE IF EXISTS tbl_temp;" & vbCrLf
            storedProcedureCreate &= vbTab & "CREATE TEMPORARY TABLE tbl_temp(DATE_TIME_START DATETIME, DATE_TIME_STOP DATETIME, DATE_TIME_CENTER TEXT, COUNTER DOUBLE, LAST_DATE_TIME DATETIME, LAST_MEAS DOUBLE, LAST_UM INT, LAST_TYPE INT);" & vbCrLf & vbCrLf
            ' Datetimes are formatted as YYYYMMDDHHMMSS digits and spliced unquoted into the
            ' dynamic SQL, where MySQL compares them with DATE_TIME as numeric datetime values.
            storedProcedureCreate &= vbTab & "SET startTimeString = DATE_FORMAT(startTime, '%Y%m%d%H%i%S');" & vbCrLf & vbCrLf
            ' Reads the last value stored before the range and uses it as the baseline. Each name
            ' part has its backticks doubled and is wrapped in backticks, the same quoting
            ' QuoteIdentifier uses, so the table read is `ap_<apAddress>`.`ed_<edAddress>`.
            storedProcedureCreate &= vbTab & "SET @s = CONCAT('SELECT `MEAS_',REPLACE(measIndex,'`','``'),'` INTO @firstMeasure FROM `ap_',REPLACE(apAddress,'`','``'),'`.`ed_',REPLACE(edAddress,'`','``'),'` WHERE DATE_TIME < ',startTimeString,' ORDER BY DATE_TIME DESC LIMIT 1');" & vbCrLf
            storedProcedureCreate &= vbTab & "PREPARE stmt FROM @s;" & vbCrLf
            storedProcedureCreate &= vbTab & "EXECUTE stmt;" & vbCrLf & vbCrLf
            storedProcedureCreate &= vbTab & "SET lastMeasure = @firstMeasure;" & vbCrLf & vbCrLf
            ' Walks the range one bucket at a time, and the last bucket is cut at stopTime.
            ' Example: start 00:00, stop 02:30 and deltaTime 3600 give the buckets 00:00 to
            ' 00:59:59, 01:00 to 01:59:59, and 02:00 to 02:30.
            storedProcedureCreate &= vbTab & "WHILE startTime < stopTime DO" & vbCrLf
            storedProcedureCreate &= vbTab & vbTab & "SET startTimeString = DATE_FORMAT(startTime, '%Y%m%d%H%i%S');" & vbCrLf
            storedProcedureCreate &= vbTab & vbTab & "SET stopTimeTemp = TIMESTAMPADD(SECOND,deltaTimeBucket,startTime);" & vbCrLf
            storedProcedureCreate &= vbTab & vbTab & "IF stopTimeTemp > stopTime THEN SET stopTimeTemp = stopTime;" & vbCrLf
            storedProcedureCreate &= vbTab & vbTab & "END IF;" & vbCrLf
            storedProcedureCreate &= vbTab & vbTab & "SET stopTimeString = DATE_FORMAT(stopTimeTemp, '%Y%m%d%H%i%S');" & vbCrLf & vbCrLf
            ' These session variables are reset to NULL on each pass. A bucket with no rows then
            ' stores NULLs in the LAST_ columns instead of the previous bucket's values, and
            ' @newMeasure IS NOT NULL tells whether the bucket had data.
            storedProcedureCreate &= vbTab & vbTab & "SET @lastDateTime = NULL;" & vbCrLf
            storedProcedureCreate &= vbTab & vbTab & "SET @newMeasure = NULL;" & vbCrLf
            storedProcedureCreate &= vbTab & vbTab & "SET @lastUnitMeas = NULL;" & vbCrLf
            storedProcedureCreate &= vbTab & vbTab & "SET @lastType = NULL;" & vbCrLf
            ' Takes the newest row in the bucket, whose measure becomes lastMeasure. An empty
            ' bucket keeps the previous lastMeasure and therefore yields a COUNTER of 0.
            storedProcedureCreate &= vbTab & vbTab & "SET @s = CONCAT('SELECT DATE_TIME,`MEAS_',REPLACE(measIndex,'`','``'),'`,`UM_',REPLACE(measIndex,'`','``'),'`,`TYPE_',REPLACE(measIndex,'`','``'),'` INTO @lastDateTime, @newMeasure, @lastUnitMeas, @lastType FROM `ap_',REPLACE(apAddress,'`','``'),'`.`ed_',REPLACE(edAddress,'`','``'),'` WHERE DATE_TIME BETWEEN ',startTimeString,' AND ',stopTimeString,' ORDER BY DATE_TIME DESC LIMIT 1');" & vbCrLf
            storedProcedureCreate &= vbTab & vbTab & "PREPARE stmt FROM @s;" & vbCrLf
            storedProcedureCreate &= vbTab & vbTab & "EXECUTE stmt;" & vbCrLf
            storedProcedureCreate &= vbTab & vbTab & "IF( @newMeasure IS NOT NULL) THEN SET lastMeasure = @newMeasure;" & vbCrLf
            storedProcedureCreate &= vbTab & vbTab & "END IF;" & vbCrLf & vbCrLf
            ' COUNTER is the rise of the cumulative measure over the bucket. Example: a baseline
            ' of 10.0 and a newest value of 12.5 give 2.5.
            storedProcedureCreate &= vbTab & vbTab & "SET hystValue = lastMeasure-@firstMeasure;" & vbCrLf
            ' A negative difference is treated as a counter restart inside the bucket: the rise up
            ' to the highest value is added to the value reached after the restart. Example:
            ' baseline 10, maximum 11 and newest 1 give (11-10)+1 = 2. With no value above 10, the
            ' result is 0+1 = 1.
            storedProcedureCreate &= vbTab & vbTab & "IF (hystValue < 0) THEN" & vbCrLf
            storedProcedureCreate &= vbTab & vbTab & vbTab & "SET @maxMeasure = @firstMeasure;" & vbCrLf
            storedProcedureCreate &= vbTab & vbTab & vbTab & "SET @s = CONCAT('SELECT MAX(`MEAS_',REPLACE(measIndex,'`','``'),'`) INTO @maxMeasure FROM `ap_',REPLACE(apAddress,'`','``'),'`.`ed_',REPLACE(edAddress,'`','``'),'` WHERE DATE_TIME BETWEEN ',startTimeString,' AND ',stopTimeString);" & vbCrLf
            storedProcedureCreate &= vbTab & vbTab & vbTab & "PREPARE stmt FROM @s;" & vbCrLf
            storedProcedureCreate &= vbTab & vbTab & vbTab & "EXECUTE stmt;" & vbCrLf
            storedProcedureCreate &= vbTab & vbTab & vbTab & "IF (@maxMeasure > @firstMeasure) THEN" & vbCrLf
            storedProcedureCreate &= vbTab & vbTab & vbTab & vbTab & "SET hystValue = @maxMeasure-@firstMeasure;" & vbCrLf
            storedProcedureCreate &= vbTab & vbTab & vbTab & "ELSE" & vbCrLf
            storedProcedureCreate &= vbTab & vbTab & vbTab & vbTab & "SET hystValue = 0;" & vbCrLf
            storedProcedureCreate &= vbTab & vbTab & vbTab & "END IF;" & vbCrLf
            storedProcedureCreate &= vbTab & vbTab & vbTab & "SET hystValue = hystValue + lastMeasure;" & vbCrLf
            storedProcedureCreate &= vbTab & vbTab & "END IF;" & vbCrLf
            ' centerTime is computed from the bucket start and is not clipped, so a short final
            ' bucket is still labelled startTime plus half of deltaTime.
            storedProcedureCreate &= vbTab & vbTab & "SET centerTime = TIMESTAMPADD(SECOND,deltaTimeHalf,startTime);" & vbCrLf
            storedProcedureCreate &= vbTab & vbTab & "SET centerTimeString = DATE_FORMAT(centerTime, '%Y%m%d%H%i%S');" & vbCrLf
            storedProcedureCreate &= vbTab & vbTab & "INSERT INTO tbl_temp(DATE_TIME_START,DATE_TIME_STOP,DATE_TIME_CENTER,COUNTER,LAST_DATE_TIME,LAST_MEAS,LAST_UM,LAST_TYPE) VALUES(startTime,stopTimeTemp,centerTimeString,hystValue,@lastDateTime,@newMeasure,@lastUnitMeas,@lastType);" & vbCrLf
            ' The value reached in this bucket becomes the next bucket's baseline, which chains
            ' the buckets without a gap between them.
            storedProcedureCreate &= vbTab & vbTab & "SET @firstMeasure = lastMeasure;" & vbCrLf
            storedProcedureCreate &= vbTab & vbTab & "SET startTime = TIMESTAMPADD(SECOND,deltaTime,startTime);" & vbCrLf
            storedProcedureCreate &= vbTab & "END WHILE;" & vbCrLf
            storedProcedureCreate &= vbTab & "DEALLOCATE PREPARE stmt;" & vbCrLf
            ' Only the bucket bounds, the centre label and COUNTER are returned; the LAST_ columns
            ' stay in the temporary table.
            storedProcedureCreate &= vbTab & "SELECT DATE_TIME_START,DATE_TIME_STOP,DATE_TIME_CENTER,COUNTER FROM tbl_temp;" & vbCrLf
            storedProcedureCreate &= "END" & vbCrLf
            Dim sqlcmd As New MySqlCommand(storedProcedureCreate, MySQL_Connection) With {
                .CommandTimeout = 0
            }
            ' The whole body is one CREATE PROCEDURE statement, so its inner semicolons need no
            ' DELIMITER change when it is sent through the connector.
            sqlcmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message, storedProcedureName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Makes sure the migration procedure instr_firm_ver_column_change exists and then runs it. The
    ''' wait form is shown for the whole time and closed on every exit path. If the routine is
    ''' already listed in hd35_stored_procedure it is only called; otherwise it is created first and
    ''' then called. The procedure checks a revision table, so calling it after the change has been
    ''' recorded does nothing.
    ''' </summary>
    Public Sub StoreProcedure_InstrFirmVerColumnChange()
        If fg_MySQL_Connect = False Then Exit Sub
        ' The refresh calls repaint the main form and the wait form before the long database work
        ' blocks this thread.
        Me.Refresh()
        FormWaitAggiornamentoDataBase.Show()
        Me.Refresh()
        FormWaitAggiornamentoDataBase.Refresh()
        'Carico la stored procedure per saper trasformare i dati
        Dim storedProcedureName As String = "instr_firm_ver_column_change"
        Try
            Dim dtx As New DataSet()
            Dim SQL_comando As String
            SQL_comando = "select specific_name from information_schema.ROUTINES where specific_name = '" & storedProcedureName & "' and routine_schema = 'hd35_stored_procedure';"
            Dim da_t As New MySqlDataAdapter(SQL_comando, MySQL_Connection)
            Dim cb_t As New MySqlCommandBuilder(da_t)

            da = New MySqlDataAdapter(SQL_comando, MySQL_Connection)
            cb = New MySqlCommandBuilder(da)
            Try
                Dim DataTable As String
                DataTable = "t0"
                da_t.Fill(dtx, DataTable)  'carica il datset
            Catch ex As Exception
                FormWaitAggiornamentoDataBase.Close()
                Me.Refresh()
                Exit Sub
            End Try
            If (dtx.Tables(0).Rows.Count > 0) Then
                If (dtx.Tables(0).Rows(0)(0) = storedProcedureName) Then
                    ' CommandTimeout 0 lets the call run with no time limit, since it may alter
                    ' every INFO table on the server.
                    Dim sqlcmd As New MySqlCommand("call hd35_stored_procedure." & storedProcedureName & "();", MySQL_Connection) With {
                        .CommandTimeout = 0
                    }
                    sqlcmd.ExecuteNonQuery()
                    FormWaitAggiornamentoDataBase.Close()
                    Me.Refresh()
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            FormWaitAggiornamentoDataBase.Close()
            Me.Refresh()
            Exit Sub
        End Try
        Try
            'Carico la stored procedure per saper trasformare i dati
            Dim storedProcedureCreate As String = ""
            ' The name carries no schema, so the routine is created in the connection's current
            ' default database. The lookup above and the call below expect it in
            ' hd35_stored_procedure, which is what the USE in CreoDataBase_StoreProcedure sets.
            storedProcedureCreate = "CREATE DEFINER=" & UserId_MySQL_Text & "@" & Server_MySQL_Text & " PROCEDURE " & storedProcedureName & "()" & vbCrLf
            storedProcedureCreate &= vbTab & "LANGUAGE SQL" & vbCrLf
            storedProcedureCreate &= vbTab & "NOT DETERMINISTIC" & vbCrLf
            storedProcedureCreate &= vbTab & "CONTAINS SQL" & vbCrLf
            storedProcedureCreate &= vbTab & "SQL SECURITY DEFINER" & vbCrLf
            storedProcedureCreate &= vbTab & "COMMENT ''" & vbCrLf
            storedProcedureCreate &= "BEGIN" & vbCrLf
            storedProcedureCreate &= vbTab & "DECLARE revisionString TEXT;" & vbCrLf & vbCrLf
            storedProcedureCreate &= vbTab & "SET @apNum = NULL;" & vbCrLf
            storedProcedureCreate &= vbTab & "SET @infoNum = NULL;" & vbCrLf & vbCrLf
            ' hd35_db_revision holds one marker string per completed change. Finding
            ' INSTR_FIRM_VER_COLUMN_CHANGE there skips the whole migration, and the marker is
            ' inserted only after the loops have altered the tables.
            storedProcedureCreate &= vbTab & "CREATE TABLE IF NOT EXISTS hd35_stored_procedure.hd35_db_revision(DATABASE_CHANGES TEXT);" & vbCrLf
            storedProcedureCreate &= vbTab & "SELECT DATABASE_CHANGES INTO revisionString FROM hd35_stored_procedure.hd35_db_revision WHERE DATABASE_CHANGES = 'INSTR_FIRM_VER_COLUMN_CHANGE' LIMIT 1;" & vbCrLf
            storedProcedureCreate &= vbTab & "IF revisionString IS NULL THEN" & vbCrLf
            storedProcedureCreate &= vbTab & vbTab & "DROP TEMPORARY TABLE IF EXISTS ap_table_vect;" & vbCrLf
            ' The ap_ schema names are copied into a temporary work list. Each pass reads one name
            ' with LIMIT 1 and deletes it when done. A NULL read, meaning no rows are left and the
            ' variable was reset just before, ends the loop.
            storedProcedureCreate &= vbTab & vbTab & "CREATE TEMPORARY TABLE ap_table_vect SELECT TABLE_SCHEMA FROM information_schema.TABLES WHERE TABLE_SCHEMA REGEXP '^ap_';" & vbCrLf
            storedProcedureCreate &= vbTab & vbTab & "SELECT TABLE_SCHEMA INTO @apNum FROM ap_table_vect LIMIT 1;" & vbCrLf
            storedProcedureCreate &= vbTab & vbTab & "WHILE (@apNum IS NOT NULL) DO" & vbCrLf
            storedProcedureCreate &= vbTab & vbTab & vbTab & "#Change all info_ tables inside the selected ap number" & vbCrLf
            storedProcedureCreate &= vbTab & vbTab & vbTab & "DROP TEMPORARY TABLE IF EXISTS info_table_vect;" & vbCrLf
            ' Uses the same work-list pattern for the info tables of the current schema. @infoNum
            ' is reset to NULL before each read because SELECT ... INTO leaves it unchanged when
            ' no row remains, and the loop would otherwise never end.
            storedProcedureCreate &= vbTab & vbTab & vbTab & "CREATE TEMPORARY TABLE info_table_vect SELECT TABLE_NAME FROM information_schema.TABLES WHERE TABLE_SCHEMA = @apNum AND TABLE_NAME REGEXP '^info';" & vbCrLf
            storedProcedureCreate &= vbTab & vbTab & vbTab & "SET @infoNum = NULL;" & vbCrLf
            storedProcedureCreate &= vbTab & vbTab & vbTab & "SELECT TABLE_NAME INTO @infoNum FROM info_table_vect LIMIT 1;" & vbCrLf
            storedProcedureCreate &= vbTab & vbTab & vbTab & "WHILE (@infoNum IS NOT NULL) DO" & vbCrLf
            ' Changes InstrFirmVer to VARCHAR(20) in each info table, quoting both names by
            ' doubling their backticks.
            storedProcedureCreate &= vbTab & vbTab & vbTab & vbTab & "SET @s = CONCAT('ALTER TABLE `',REPLACE(@apNum,'`','``'),'`.`',REPLACE(@infoNum,'`','``'),'` MODIFY InstrFirmVer VARCHAR(20)');" & vbCrLf
            storedProcedureCreate &= vbTab & vbTab & vbTab & vbTab & "PREPARE stmt FROM @s;" & vbCrLf
            storedProcedureCreate &= vbTab & vbTab & vbTab & vbTab & "EXECUTE stmt;" & vbCrLf & vbCrLf
            storedProcedureCreate &= vbTab & vbTab & vbTab & vbTab & "#Find next info_ table" & vbCrLf
            storedProcedureCreate &= vbTab & vbTab & vbTab & vbTab & "DELETE FROM info_table_vect WHERE TABLE_NAME = @infoNum;" & vbCrLf
            storedProcedureCreate &= vbTab & vbTab & vbTab & vbTab & "SET @infoNum = NULL;" & vbCrLf
            storedProcedureCreate &= vbTab & vbTab & vbTab & vbTab & "SELECT TABLE_NAME INTO @infoNum FROM info_table_vect LIMIT 1;" & vbCrLf
            storedProcedureCreate &= vbTab & vbTab & vbTab & "END WHILE;" & vbCrLf & vbCrLf
            storedProcedureCreate &= vbTab & vbTab & vbTab & "#Find next ap_ table" & vbCrLf
            storedProcedureCreate &= vbTab & vbTab & vbTab & "DELETE FROM ap_table_vect WHERE TABLE_SCHEMA = @apNum;" & vbCrLf
            storedProcedureCreate &= vbTab & vbTab & vbTab & "SET @apNum = NULL;" & vbCrLf
            storedProcedureCreate &= vbTab & vbTab & vbTab & "SELECT TABLE_SCHEMA INTO @apNum FROM ap_table_vect LIMIT 1;" & vbCrLf
            storedProcedureCreate &= vbTab & vbTab & "END WHILE;" & vbCrLf
            storedProcedureCreate &= vbTab & vbTab & "DEALLOCATE PREPARE stmt;" & vbCrLf
            storedProcedureCreate &= vbTab & vbTab & "INSERT INTO hd35_stored_procedure.hd35_db_revision(DATABASE_CHANGES) VALUES('INSTR_FIRM_VER_COLUMN_CHANGE');" & vbCrLf
            storedProcedureCreate &= vbTab & "END IF;" & vbCrLf
            storedProcedureCreate &= "END" & vbCrLf
            Dim sqlcmd As New MySqlCommand(storedProcedureCreate, MySQL_Connection) With {
                .CommandTimeout = 0
            }
            sqlcmd.ExecuteNonQuery()
            ' The new procedure is called right after it is created. A failure in either step is
            ' ignored, and the wait form is still closed below.
            sqlcmd = New MySqlCommand("call hd35_stored_procedure." & storedProcedureName & "();", MySQL_Connection) With {
                .CommandTimeout = 0
            }
            sqlcmd.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        FormWaitAggiornamentoDataBase.Close()
        Me.Refresh()
    End Sub
    ''' <summary>
    ''' Creates the schema AP_&lt;MacAddress&gt; and its INFO_&lt;MacAddress&gt; table for the
    ''' access point at index matr, then inserts one row describing it at time DataOraAP. DATE_TIME
    ''' is the primary key, so a second insert with the same DataOraAP fails and is silently
    ''' dropped. Table-creation errors are also ignored, and the insert then fails if the table is
    ''' missing.
    ''' </summary>
    Private Sub CreoDataBase_InfoAP_MySQL()
        If fg_MySQL_Connect = False Then Exit Sub
        Try
            Dim MySQL_Data_Base As String = QuoteIdentifier("AP_" & Info_AP(matr).MacAddress)
            Dim sqlText As String = "CREATE DATABASE IF NOT EXISTS " & MySQL_Data_Base & ";"
            Dim sqlcmd As New MySqlCommand(sqlText, MySQL_Connection)
            sqlcmd.ExecuteNonQuery()
            ' USE switches the shared connection's default database to this access point's schema,
            ' and the switch lasts for later commands on that connection.
            sqlText = "USE " & MySQL_Data_Base & ";"
            sqlcmd = New MySqlCommand(sqlText, MySQL_Connection)
            sqlcmd.ExecuteNonQuery()
        Catch ex As Exception
            Exit Sub
        End Try
        Try
            Dim sql As String
            sql = "CREATE TABLE IF NOT EXISTS " & QuoteIdentifier("AP_" & Info_AP(matr).MacAddress) & "." & QuoteIdentifier("INFO_" & Info_AP(matr).MacAddress) & " (" & vbNewLine
            sql &= "DATE_TIME DATETIME," & vbNewLine
            sql &= "AddrID VARCHAR(3)," & vbNewLine
            sql &= "InstrType VARCHAR(4)," & vbNewLine
            sql &= "InstrModel VARCHAR(50)," & vbNewLine
            sql &= "InstrSN VARCHAR(8)," & vbNewLine
            sql &= "MacAddress VARCHAR(10)," & vbNewLine
            sql &= "GroupName VARCHAR(20)," & vbNewLine
            sql &= "UserCode VARCHAR(20)," & vbNewLine
            sql &= "InstrFirmVer VARCHAR(50)," & vbNewLine
            sql &= "InstrFirmDate VARCHAR(50)," & vbNewLine
            sql &= "Level VARCHAR(80)," & vbNewLine
            sql &= "PRIMARY KEY (DATE_TIME)) " & vbNewLine
            sql &= "ENGINE = InnoDB;"

            Dim sqlcmd As New MySqlCommand(sql, MySQL_Connection)
            sqlcmd.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            ' The values are passed as parameters, so only the schema and table names are built by
            ' concatenation, and those go through QuoteIdentifier.
            Dim valoriTabella As String = " (DATE_TIME,AddrID,InstrType,InstrModel,InstrSN,MacAddress,GroupName,UserCode,InstrFirmVer,InstrFirmDate,Level) VALUES " & "(@DateTime,@AddrID,@InstrType,@InstrModel,@InstrSN,@MacAddress,@GroupName,@UserCode,@InstrFirmVer,@InstrFirmDate,@Level);"
            Dim comandoSQL_insert As String = "INSERT INTO " & QuoteIdentifier("AP_" & Info_AP(matr).MacAddress) & "." & QuoteIdentifier("INFO_" & Info_AP(matr).MacAddress) & valoriTabella
            Dim sqlcmd As New MySqlCommand(comandoSQL_insert, MySQL_Connection)
            sqlcmd.Parameters.AddWithValue("@DateTime", DataOraAP)
            ' Modbus_Addr is stored as text to match the VARCHAR(3) AddrID column.
            sqlcmd.Parameters.AddWithValue("@AddrID", CStr(Info_AP(matr).Modbus_Addr))
            sqlcmd.Parameters.AddWithValue("@InstrType", Info_AP(matr).InstrType)
            sqlcmd.Parameters.AddWithValue("@InstrModel", Info_AP(matr).InstrModel)
            sqlcmd.Parameters.AddWithValue("@InstrSN", Info_AP(matr).InstrSN)
            sqlcmd.Parameters.AddWithValue("@MacAddress", Info_AP(matr).MacAddress)
            sqlcmd.Parameters.AddWithValue("@GroupName", Info_AP(matr).GroupName)
            sqlcmd.Parameters.AddWithValue("@UserCode", Info_AP(matr).UserCode)
            sqlcmd.Parameters.AddWithValue("@InstrFirmVer", Info_AP(matr).InstrFirmVer)
            sqlcmd.Parameters.AddWithValue("@InstrFirmDate", Info_AP(matr).InstrFirmDate)
            sqlcmd.Parameters.AddWithValue("@Level", Info_AP(matr).Level)
            sqlcmd.ExecuteNonQuery()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Creates the schema AP_&lt;MacAddress&gt; and its INFONET table, keyed by MacAddress, for the
    ''' access point at index matr. No rows are written here, and all errors are ignored.
    ''' </summary>
    Private Sub CreoDataBase_Instruments_MySQL()
        If fg_MySQL_Connect = False Then Exit Sub
        Try
            Dim MySQL_Data_Base As String = QuoteIdentifier("AP_" & Info_AP(matr).MacAddress)
            Dim sqlText As String = "CREATE DATABASE IF NOT EXISTS " & MySQL_Data_Base & ";"
            Dim sqlcmd As New MySqlCommand(sqlText, MySQL_Connection)
            sqlcmd.ExecuteNonQuery()
            sqlText = "USE " & MySQL_Data_Base & ";"
            sqlcmd = New MySqlCommand(sqlText, MySQL_Connection)
            sqlcmd.ExecuteNonQuery()
        Catch ex As Exception
            Exit Sub
        End Try
        Try
            Dim sql As String
            sql = "CREATE TABLE IF NOT EXISTS " & QuoteIdentifier("AP_" & Info_AP(matr).MacAddress) & ".INFONET" & " (" & vbNewLine
            sql &= "MacAddress VARCHAR(255)," & vbNewLine
            sql &= "InstrSN VARCHAR(8)," & vbNewLine
            sql &= "AddrID VARCHAR(3)," & vbNewLine
            sql &= "InstrType VARCHAR(4)," & vbNewLine
            sql &= "InstrModel VARCHAR(50)," & vbNewLine
            sql &= "GroupName VARCHAR(20)," & vbNewLine
            sql &= "UserCode VARCHAR(20)," & vbNewLine
            sql &= "InstrFirmVer VARCHAR(50)," & vbNewLine
            sql &= "InstrFirmDate VARCHAR(50)," & vbNewLine
            sql &= "RecStruct VARCHAR(50)," & vbNewLine
            ' Adds the columns Type_1 to Type_36, each an INT that defaults to 255; for i = 1 the
            ' line is Type_1 INT(11) NULL DEFAULT '255',. The PRIMARY KEY clause that follows
            ' closes the trailing comma.
            For i As Integer = 1 To 36
                sql &= $"Type_{ i } INT(11) NULL DEFAULT '255'," & vbNewLine
            Next
            sql &= "PRIMARY KEY (MacAddress)) " & vbNewLine
            sql &= "ENGINE = InnoDB;"

            Dim sqlcmd As New MySqlCommand(sql, MySQL_Connection)
            sqlcmd.ExecuteNonQuery()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Creates one INFO_&lt;MacAddress&gt; table per row of dataTable_Info(0), inside the schema of
    ''' the access point at index matr. Each table is keyed by DATE_TIME and has status columns plus
    ''' four columns for each of channels 0 to 11. fg_creoDataBase_InfoNet_MySQL reports the
    ''' outcome: it is set False on the first failure, which skips the remaining rows, and True once
    ''' every row is processed, including when the data table has no rows.
    ''' </summary>
    Public Sub creoDataBase_InfoNet_MySQL()
        If fg_MySQL_Connect = False Then Exit Sub
        Try
            Dim MySQL_Data_Base As String = QuoteIdentifier("AP_" & Info_AP(matr).MacAddress)
            Dim sqlText As String = "CREATE DATABASE IF NOT EXISTS " & MySQL_Data_Base & ";"
            Dim sqlcmd As New MySqlCommand(sqlText, MySQL_Connection)
            sqlcmd.ExecuteNonQuery()
            sqlText = "USE " & MySQL_Data_Base & ";"
            sqlcmd = New MySqlCommand(sqlText, MySQL_Connection)
            sqlcmd.ExecuteNonQuery()
        Catch ex As Exception
            fg_creoDataBase_InfoNet_MySQL = False
            Exit Sub
        End Try
        Try
            If dataTable_Info(0).Rows.Count > 0 Then
                For k As Integer = 0 To dataTable_Info(0).Rows.Count - 1
                    Dim sql As String
                    ' Convert.ToString turns the MacAddress cell into text, so a DBNull cell gives
                    ' an empty suffix and the table name INFO_.
                    sql = "CREATE TABLE IF NOT EXISTS " & QuoteIdentifier("AP_" & Info_AP(matr).MacAddress) & "." & QuoteIdentifier("INFO_" & Convert.ToString(dataTable_Info(0).Rows(k).Item("MacAddress"))) & " (" & vbNewLine
                    sql &= "DATE_TIME DATETIME," & vbNewLine
                    sql &= "AddrID TINYINT UNSIGNED," & vbNewLine
                    sql &= "InstrType VARCHAR(4)," & vbNewLine
                    sql &= "InstrModel VARCHAR(50)," & vbNewLine
                    sql &= "InstrSN INT," & vbNewLine
                    sql &= "MacAddress INT," & vbNewLine
                    sql &= "GroupName VARCHAR(10)," & vbNewLine
                    sql &= "UserCode VARCHAR(20)," & vbNewLine
                    sql &= "ConnStatus VARCHAR(10)," & vbNewLine
                    sql &= "Battery_Lev  TINYINT UNSIGNED," & vbNewLine
                    sql &= "Rx_PWR TINYINT SIGNED," & vbNewLine
                    sql &= "Multi_Hop TINYINT UNSIGNED," & vbNewLine
                    sql &= "RFTime SMALLINT UNSIGNED," & vbNewLine
                    sql &= "Time_Elapsed SMALLINT UNSIGNED," & vbNewLine
                    sql &= "ConnMode VARCHAR(50)," & vbNewLine
                    sql &= "InstrFirmVer VARCHAR(20)," & vbNewLine
                    sql &= "InstrFirmDate VARCHAR(10)," & vbNewLine
                    sql &= "LogicalChannel TINYINT UNSIGNED," & vbNewLine
                    sql &= "RecStruct VARCHAR(12)," & vbNewLine
                    sql &= "LogTime SMALLINT UNSIGNED," & vbNewLine
                    sql &= "LogMode VARCHAR(50)," & vbNewLine
                    sql &= "LogStatus VARCHAR(50)," & vbNewLine
                    sql &= "Last_RF_Packet VARCHAR(10)," & vbNewLine
                    sql &= "per_MAC DOUBLE," & vbNewLine
                    sql &= "RFTimeProblem VARCHAR(20)," & vbNewLine
                    sql &= "RE_Interference VARCHAR(20)," & vbNewLine
                    sql &= "Sign_Level VARCHAR(2)," & vbNewLine
                    sql &= "Device_Off VARCHAR(20)," & vbNewLine
                    sql &= "RF_Alarm VARCHAR(20)," & vbNewLine
                    sql &= "Meas_Alarm VARCHAR(20)," & vbNewLine
                    ' Each channel n gets the columns ch_n_TYPE, chD_n, chU_n and chUM_n. Adding a
                    ' channel means adding all four names in this pattern.
                    sql &= "ch_0_TYPE TINYINT UNSIGNED," & vbNewLine
                    sql &= "chD_0 DOUBLE," & vbNewLine
                    sql &= "chU_0 DOUBLE," & vbNewLine
                    sql &= "chUM_0 VARCHAR(10)," & vbNewLine
                    sql &= "ch_1_TYPE TINYINT UNSIGNED," & vbNewLine
                    sql &= "chD_1 DOUBLE," & vbNewLine
                    sql &= "chU_1 DOUBLE," & vbNewLine
                    sql &= "chUM_1 VARCHAR(10)," & vbNewLine
                    sql &= "ch_2_TYPE TINYINT UNSIGNED," & vbNewLine
                    sql &= "chD_2 DOUBLE," & vbNewLine
                    sql &= "chU_2 DOUBLE," & vbNewLine
                    sql &= "chUM_2 VARCHAR(10)," & vbNewLine
                    sql &= "ch_3_TYPE TINYINT UNSIGNED," & vbNewLine
                    sql &= "chD_3 DOUBLE," & vbNewLine
                    sql &= "chU_3 DOUBLE," & vbNewLine
                    sql &= "chUM_3 VARCHAR(10)," & vbNewLine
                    sql &= "ch_4_TYPE TINYINT UNSIGNED," & vbNewLine
                    sql &= "chD_4 DOUBLE," & vbNewLine
                    sql &= "chU_4 DOUBLE," & vbNewLine
                    sql &= "chUM_4 VARCHAR(10)," & vbNewLine
                    sql &= "ch_5_TYPE TINYINT UNSIGNED," & vbNewLine
                    sql &= "chD_5 DOUBLE," & vbNewLine
                    sql &= "chU_5 DOUBLE," & vbNewLine
                    sql &= "chUM_5 VARCHAR(10)," & vbNewLine
                    sql &= "ch_6_TYPE TINYINT UNSIGNED," & vbNewLine
                    sql &= "chD_6 DOUBLE," & vbNewLine
                    sql &= "chU_6 DOUBLE," & vbNewLine
                    sql &= "chUM_6 VARCHAR(10)," & vbNewLine
                    sql &= "ch_7_TYPE TINYINT UNSIGNED," & vbNewLine
                    sql &= "chD_7 DOUBLE," & vbNewLine
                    sql &= "chU_7 DOUBLE," & vbNewLine
                    sql &= "chUM_7 VARCHAR(10)," & vbNewLine
                    sql &= "ch_8_TYPE TINYINT UNSIGNED," & vbNewLine
                    sql &= "chD_8 DOUBLE," & vbNewLine
                    sql &= "chU_8 DOUBLE," & vbNewLine
                    sql &= "chUM_8 VARCHAR(10)," & vbNewLine
                    sql &= "ch_9_TYPE TINYINT UNSIGNED," & vbNewLine
                    sql &= "chD_9 DOUBLE," & vbNewLine
                    sql &= "chU_9 DOUBLE," & vbNewLine
                    sql &= "chUM_9 VARCHAR(10)," & vbNewLine
                    sql &= "ch_10_TYPE TINYINT UNSIGNED," & vbNewLine
                    sql &= "chD_10 DOUBLE," & vbNewLine
                    sql &= "chU_10 DOUBLE," & vbNewLine
                    sql &= "chUM_10 VARCHAR(10)," & vbNewLine
                    sql &= "ch_11_TYPE TINYINT UNSIGNED," & vbNewLine
                    sql &= "chD_11 DOUBLE," & vbNewLine
                    sql &= "chU_11 DOUBLE," & vbNewLine
                    sql &= "chUM_11 VARCHAR(10)," & vbNewLine
                    sql &= "ActiveBuzzer VARCHAR(20)," & vbNewLine
                    sql &= "memberModbus VARCHAR(20)," & vbNewLine
                    sql &= "PRIMARY KEY (DATE_TIME)) " & vbNewLine
                    sql &= "ENGINE = InnoDB;"

                    Dim sqlcmd As New MySqlCommand(sql, MySQL_Connection)
                    sqlcmd.ExecuteNonQuery()
                Next k
            End If
        Catch ex As Exception
            fg_creoDataBase_InfoNet_MySQL = False
            Exit Sub
        End Try
        fg_creoDataBase_InfoNet_MySQL = True
    End Sub
    ''' <summary>
    ''' Wraps a MySQL identifier in backticks and doubles any backtick inside it, so the name cannot
    ''' end the quoting early. Example: AP_a`b becomes `AP_a``b`, and Nothing becomes the empty
    ''' identifier ``.
    ''' </summary>
    Private Shared Function QuoteIdentifier(name As String) As String
        Return "`" & If(name, "").Replace("`", "``") & "`"
    End Function
End Class
