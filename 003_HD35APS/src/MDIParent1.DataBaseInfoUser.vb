Imports System.Drawing.Printing
Imports System.IO.Ports
Imports System.Net.Sockets
Imports MySql.Data.MySqlClient

Imports System.Runtime.InteropServices.Marshal
Imports System.Data.SqlClient


Imports System.Security
Imports System.ComponentModel
Imports ICSharpCode.SharpZipLib.Zip



Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form


#Region "Gestione Comandi Allarme Ricevuti dal device "
    ''' <summary>
    ''' Stores one alarm state reported by a device into the in-memory table Info_NET(matr, a),
    ''' where a selects the device slot and ch the channel. al picks which of the eight alarm pairs
    ''' (0 to 7) to update, and val is a two-bit code: bit 0 drives the L flag and bit 1 drives the
    ''' H flag. For example, al = 3 and val = 2 give L_Al3 = False and H_Al3 = True. An al outside
    ''' 0..7 or a val outside 0..3 matches no case, so the channel's flags stay as they were.
    ''' </summary>
    Private Sub Inserisci_InputAllarme_NET(ByVal a As Integer, ByVal ch As Integer, ByVal al As Integer, ByVal val As Integer)

        ' Each branch below writes both flags of the selected pair, so a new code fully replaces
        ' the previous state of that pair and leaves the other pairs untouched.
        Select Case al
            Case 0
                ' The inline comments give the code as "H L": 1 sets only L, 2 sets only H, and 3
                ' sets both.
                Select Case val
                    Case 0 '0 0
                        Info_NET(matr, a).ch_vect(ch).L_Al0 = False
                        Info_NET(matr, a).ch_vect(ch).H_Al0 = False
                    Case 1 ' 0 1
                        Info_NET(matr, a).ch_vect(ch).L_Al0 = True
                        Info_NET(matr, a).ch_vect(ch).H_Al0 = False
                    Case 2 ' 1 0
                        Info_NET(matr, a).ch_vect(ch).L_Al0 = False
                        Info_NET(matr, a).ch_vect(ch).H_Al0 = True
                    Case 3 '1 1
                        Info_NET(matr, a).ch_vect(ch).L_Al0 = True
                        Info_NET(matr, a).ch_vect(ch).H_Al0 = True
                End Select

            Case 1
                Select Case val
                    Case 0 '0 0
                        Info_NET(matr, a).ch_vect(ch).L_Al1 = False
                        Info_NET(matr, a).ch_vect(ch).H_Al1 = False
                    Case 1 ' 0 1
                        Info_NET(matr, a).ch_vect(ch).L_Al1 = True
                        Info_NET(matr, a).ch_vect(ch).H_Al1 = False
                    Case 2 ' 1 0
                        Info_NET(matr, a).ch_vect(ch).L_Al1 = False
                        Info_NET(matr, a).ch_vect(ch).H_Al1 = True
                    Case 3 '1 1
                        Info_NET(matr, a).ch_vect(ch).L_Al1 = True
                        Info_NET(matr, a).ch_vect(ch).H_Al1 = True
                End Select

            Case 2
                Select Case val
                    Case 0 '0 0
                        Info_NET(matr, a).ch_vect(ch).L_Al2 = False
                        Info_NET(matr, a).ch_vect(ch).H_Al2 = False
                    Case 1 ' 0 1
                        Info_NET(matr, a).ch_vect(ch).L_Al2 = True
                        Info_NET(matr, a).ch_vect(ch).H_Al2 = False
                    Case 2 ' 1 0
                        Info_NET(matr, a).ch_vect(ch).L_Al2 = False
                        Info_NET(matr, a).ch_vect(ch).H_Al2 = True
                    Case 3 '1 1
                        Info_NET(matr, a).ch_vect(ch).L_Al2 = True
                        Info_NET(matr, a).ch_vect(ch).H_Al2 = True
                End Select

            Case 3
                Select Case val
                    Case 0 '0 0
                        Info_NET(matr, a).ch_vect(ch).L_Al3 = False
                        Info_NET(matr, a).ch_vect(ch).H_Al3 = False
                    Case 1 ' 0 1
                        Info_NET(matr, a).ch_vect(ch).L_Al3 = True
                        Info_NET(matr, a).ch_vect(ch).H_Al3 = False
                    Case 2 ' 1 0
                        Info_NET(matr, a).ch_vect(ch).L_Al3 = False
                        Info_NET(matr, a).ch_vect(ch).H_Al3 = True
                    Case 3 '1 1
                        Info_NET(matr, a).ch_vect(ch).L_Al3 = True
                        Info_NET(matr, a).ch_vect(ch).H_Al3 = True
                End Select

            Case 4
                Select Case val
                    Case 0 '0 0
                        Info_NET(matr, a).ch_vect(ch).L_Al4 = False
                        Info_NET(matr, a).ch_vect(ch).H_Al4 = False
                    Case 1 ' 0 1
                        Info_NET(matr, a).ch_vect(ch).L_Al4 = True
                        Info_NET(matr, a).ch_vect(ch).H_Al4 = False
                    Case 2 ' 1 0
                        Info_NET(matr, a).ch_vect(ch).L_Al4 = False
                        Info_NET(matr, a).ch_vect(ch).H_Al4 = True
                    Case 3 '1 1
                        Info_NET(matr, a).ch_vect(ch).L_Al4 = True
                        Info_NET(matr, a).ch_vect(ch).H_Al4 = True
                End Select

            Case 5
                Select Case val
                    Case 0 '0 0
                        Info_NET(matr, a).ch_vect(ch).L_Al5 = False
                        Info_NET(matr, a).ch_vect(ch).H_Al5 = False
                    Case 1 ' 0 1
                        Info_NET(matr, a).ch_vect(ch).L_Al5 = True
                        Info_NET(matr, a).ch_vect(ch).H_Al5 = False
                    Case 2 ' 1 0
                        Info_NET(matr, a).ch_vect(ch).L_Al5 = False
                        Info_NET(matr, a).ch_vect(ch).H_Al5 = True
                    Case 3 '1 1
                        Info_NET(matr, a).ch_vect(ch).L_Al5 = True
                        Info_NET(matr, a).ch_vect(ch).H_Al5 = True
                End Select

            Case 6
                Select Case val
                    Case 0 '0 0
                        Info_NET(matr, a).ch_vect(ch).L_Al6 = False
                        Info_NET(matr, a).ch_vect(ch).H_Al6 = False
                    Case 1 ' 0 1
                        Info_NET(matr, a).ch_vect(ch).L_Al6 = True
                        Info_NET(matr, a).ch_vect(ch).H_Al6 = False
                    Case 2 ' 1 0
                        Info_NET(matr, a).ch_vect(ch).L_Al6 = False
                        Info_NET(matr, a).ch_vect(ch).H_Al6 = True
                    Case 3 '1 1
                        Info_NET(matr, a).ch_vect(ch).L_Al6 = True
                        Info_NET(matr, a).ch_vect(ch).H_Al6 = True
                End Select

            Case 7
                Select Case val
                    Case 0 '0 0
                        Info_NET(matr, a).ch_vect(ch).L_Al7 = False
                        Info_NET(matr, a).ch_vect(ch).H_Al7 = False
                    Case 1 ' 0 1
                        Info_NET(matr, a).ch_vect(ch).L_Al7 = True
                        Info_NET(matr, a).ch_vect(ch).H_Al7 = False
                    Case 2 ' 1 0
                        Info_NET(matr, a).ch_vect(ch).L_Al7 = False
                        Info_NET(matr, a).ch_vect(ch).H_Al7 = True
                    Case 3 '1 1
                        Info_NET(matr, a).ch_vect(ch).L_Al7 = True
                        Info_NET(matr, a).ch_vect(ch).H_Al7 = True
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Records one alarm threshold for channel num of device slot ch. up chooses whether the upper
    ''' (UpTh) or lower (DwTh) limit is written. The text is converted with CDbl, which uses the
    ''' current culture's decimal separator and throws if val is not numeric. That exception is not
    ''' caught here, so it reaches the caller.
    ''' </summary>
    Private Sub inserisci_SogliaAllarme_NET(ByVal ch As Integer, ByVal up As Boolean, ByVal num As Integer, ByVal val As String)

        ' Both branches set fgTh, so the flag marks that at least one threshold has arrived, not
        ' which one. The other limit keeps its earlier value.
        If up = True Then
            Info_NET(matr, ch).ch_vect(num).fgTh = True
            Info_NET(matr, ch).ch_vect(num).UpTh = CDbl(val)
        Else
            Info_NET(matr, ch).ch_vect(num).fgTh = True
            Info_NET(matr, ch).ch_vect(num).DwTh = CDbl(val)
        End If

    End Sub

#End Region

#Region "Versione Visual Basic"

    ''' <summary>
    ''' Rebuilds the rows of dataTable_Info(matr) and ListaDevice(matr) from the slots in
    ''' Info_NET(matr, 1..254) that are flagged Present. Slot 0 is never read. colonna is the index
    ''' of the row just added, so the method assumes the table starts with no rows. Otherwise
    ''' Rows(colonna) would point at an older row rather than the new one.
    ''' </summary>
    Private Sub creaDataTable()
        Dim i As Integer
        Dim j As Integer
        Dim val5 As Integer
        Dim sts3 As Boolean

        Dim colonna As Integer

        ' Raises the grid-loading flag before any rows are added. Code elsewhere that reacts to
        ' grid changes can test it. Nothing in this method clears it.
        fg_load_datagrid = True

        ' Resets the scan position so that the next device scan starts from the first entry.
        indexScanDevice = 0
        colonna = 0
        'carico solo gli utenti che effetivamente sono presenti

        For j = 1 To 254
            ' Absent slots are skipped entirely, so gaps in the 1..254 range do not produce empty
            ' rows. Row n belongs to the n-th present slot, not to slot n.
            If Info_NET(matr, j).Present = True Then

                ' CInt throws if AddrID is not numeric. The table column below uses TryParse for
                ' the same value, so only this line can abort the whole rebuild on bad input.
                ListaDevice(matr).Add(CInt(Info_NET(matr, j).AddrID))

                ' Adds an empty row whose columns hold their default values. Columns that are
                ' never assigned below, such as a failed TryParse, keep those defaults.
                dataTable_Info(matr).Rows.Add()
                val5 = 0

                dataTable_Info(matr).Rows(colonna).Item("MacAddress") = Info_NET(matr, j).MacAddress

                ' TryParse sets val5 to 0 on failure, but the assignment is guarded by sts3. A
                ' non-numeric AddrID therefore leaves the column at its default instead of storing
                ' 0.
                sts3 = Int32.TryParse(Info_NET(matr, j).AddrID, Globalization.NumberStyles.Integer, Nothing, val5)

                If sts3 = True Then
                    dataTable_Info(matr).Rows(colonna).Item("AddrID") = val5
                End If


                ' Text fields are copied as they are. Only the fields the grid treats as integers
                ' (AddrID, InstrSN, Battery_Lev, Multi_Hop, LogicalChannel) go through TryParse.
                dataTable_Info(matr).Rows(colonna).Item("InstrType") = Info_NET(matr, j).InstrType
                dataTable_Info(matr).Rows(colonna).Item("InstrModel") = Info_NET(matr, j).InstrModel


                sts3 = Int32.TryParse(Info_NET(matr, j).InstrSN, Globalization.NumberStyles.Integer, Nothing, val5)

                If sts3 = True Then
                    dataTable_Info(matr).Rows(colonna).Item("InstrSN") = val5
                End If

                dataTable_Info(matr).Rows(colonna).Item("GroupName") = Info_NET(matr, j).GroupName
                dataTable_Info(matr).Rows(colonna).Item("UserCode") = Info_NET(matr, j).UserCode
                dataTable_Info(matr).Rows(colonna).Item("ConnStatus") = Info_NET(matr, j).ConnStatus

                ' Uses the same guarded pattern as AddrID. For example, a Battery_Lev of "87"
                ' stores 87, while an empty string leaves the cell at its default.
                sts3 = Int32.TryParse(Info_NET(matr, j).Battery_Lev, Globalization.NumberStyles.Integer, Nothing, val5)

                If sts3 = True Then
                    dataTable_Info(matr).Rows(colonna).Item("Battery_Lev") = val5
                End If

                dataTable_Info(matr).Rows(colonna).Item("Rx_PWR") = Info_NET(matr, j).Rx_PWR

                sts3 = Int32.TryParse(Info_NET(matr, j).Multi_Hop, Globalization.NumberStyles.Integer, Nothing, val5)

                If sts3 = True Then
                    dataTable_Info(matr).Rows(colonna).Item("Multi_Hop") = val5
                End If


                ' The RF_Log_Time field is stored under the column name RFTime, and Meas_Time
                ' below is stored under LogTime, so grid column names and Info_NET field names do
                ' not always match.
                dataTable_Info(matr).Rows(colonna).Item("RFTime") = Info_NET(matr, j).RF_Log_Time

                dataTable_Info(matr).Rows(colonna).Item("Time_Elapsed") = Info_NET(matr, j).Time_Elapsed
                dataTable_Info(matr).Rows(colonna).Item("ConnMode") = Info_NET(matr, j).ConnMode
                dataTable_Info(matr).Rows(colonna).Item("InstrFirmVer") = Info_NET(matr, j).InstrFirmVer
                dataTable_Info(matr).Rows(colonna).Item("InstrFirmDate") = Info_NET(matr, j).InstrFirmDate

                sts3 = Int32.TryParse(Info_NET(matr, j).LogicalChannel, Globalization.NumberStyles.Integer, Nothing, val5)

                If sts3 = True Then
                    dataTable_Info(matr).Rows(colonna).Item("LogicalChannel") = val5
                End If

                dataTable_Info(matr).Rows(colonna).Item("RecStruct") = Info_NET(matr, j).RecStruct
                dataTable_Info(matr).Rows(colonna).Item("LogTime") = Info_NET(matr, j).Meas_Time
                dataTable_Info(matr).Rows(colonna).Item("LogMode") = Info_NET(matr, j).LogMode
                dataTable_Info(matr).Rows(colonna).Item("LogStatus") = Info_NET(matr, j).LogStatus
                dataTable_Info(matr).Rows(colonna).Item("Last_RF_Packet") = Info_NET(matr, j).Last_RF_Packet
                dataTable_Info(matr).Rows(colonna).Item("per_MAC") = Info_NET(matr, j).per_MAC
                dataTable_Info(matr).Rows(colonna).Item("RFTimeProblem") = Info_NET(matr, j).RFTimeProblem
                dataTable_Info(matr).Rows(colonna).Item("RE_Interference") = Info_NET(matr, j).RE_Interference

                dataTable_Info(matr).Rows(colonna).Item("Sign_Level") = Info_NET(matr, j).Sign_Level
                dataTable_Info(matr).Rows(colonna).Item("Device_Off") = Info_NET(matr, j).Device_Off
                dataTable_Info(matr).Rows(colonna).Item("RF_Alarm") = Info_NET(matr, j).RF_Alarm
                dataTable_Info(matr).Rows(colonna).Item("Meas_Alarm") = Info_NET(matr, j).Meas_Alarm

                ' Copies the lower and upper thresholds of 36 channels (0 to 35) into columns
                ' chD_0..chD_35 and chU_0..chU_35. Those columns must already exist in the table,
                ' or the Item lookup throws.
                For i = 0 To 35
                    dataTable_Info(matr).Rows(colonna).Item("chD_" + i.ToString) = Info_NET(matr, j).ch_vect(i).DwTh
                    dataTable_Info(matr).Rows(colonna).Item("chU_" + i.ToString) = Info_NET(matr, j).ch_vect(i).UpTh
                Next

                dataTable_Info(matr).Rows(colonna).Item("ActiveBuzzer") = Info_NET(matr, j).ActiveBuzzer
                dataTable_Info(matr).Rows(colonna).Item("memberModbus") = Info_NET(matr, j).memberModbus

                ' Advances the row index only for present slots, which keeps colonna equal to the
                ' number of rows added so far.
                colonna = colonna + 1

            End If
        Next

        ' Header captions are set after all rows are loaded.
        Call CreateHeaderCellText()

    End Sub
#End Region

    ''' <summary>
    ''' Makes sure the MySQL database hd35ap_s exists and contains the members_rev1 user table with
    ''' all current columns. Older tables are upgraded column by column. Nothing is done when
    ''' fg_MySQL_Connect is False. Every statement runs on the shared MySQL_Connection, which must
    ''' already be open.
    ''' </summary>
    Private Sub CreoDataBase_InfoUSER_MySQL()
        Dim str_command As String

        If fg_MySQL_Connect = False Then
            Exit Sub
        End If

        ' If creating or selecting the database fails, the method returns at once and does not
        ' attempt the table steps that follow.
        Try
            Dim sql As New MySqlCommand

            Dim dbt As String
            dbt = "hd35ap_s"
            sql = New MySqlCommand("create database if not exists " + dbt + ";", MySQL_Connection)
            sql.ExecuteNonQuery()

            sql = New MySqlCommand("use " + dbt + ";", MySQL_Connection)
            sql.ExecuteNonQuery()

        Catch ex As Exception

            Exit Sub
        End Try

        str_command = ""

        ' CREATE TABLE IF NOT EXISTS leaves an existing table unchanged. The ALTER blocks that
        ' follow are what add the later columns to tables created before those columns existed.
        Try


            str_command = ""


            str_command += "create table if not exists hd35ap_s.members_rev1 ("
            str_command += Chr(13) + Chr(10)
            str_command += "id int not null auto_increment,"
            str_command += Chr(13) + Chr(10)
            str_command += "date_reg datetime,"
            str_command += Chr(13) + Chr(10)
            str_command += "login text not null,"
            str_command += Chr(13) + Chr(10)
            str_command += "password text not null,"
            str_command += Chr(13) + Chr(10)
            str_command += "description text,"
            str_command += Chr(13) + Chr(10)
            str_command += "inactive int not null,"
            str_command += Chr(13) + Chr(10)
            str_command += "firstname text not null,"
            str_command += Chr(13) + Chr(10)
            str_command += "surname text not null,"
            str_command += Chr(13) + Chr(10)
            str_command += "email text not null,"
            str_command += Chr(13) + Chr(10)
            str_command += "profile int not null,"
            str_command += Chr(13) + Chr(10)
            str_command += "changepasswordatlogon int not null,"
            str_command += Chr(13) + Chr(10)
            str_command += "batch text,"
            str_command += Chr(13) + Chr(10)
            str_command += "defaultview text,"
            str_command += Chr(13) + Chr(10)
            str_command += "id_guid text,"
            str_command += Chr(13) + Chr(10)
            str_command += "lastwritetime text,"
            str_command += Chr(13) + Chr(10)
            ' en_redatto, en_verificato and en_approvato are 0/1 flags defaulting to 0. firma can
            ' hold binary data, and retry is a counter defaulting to 0. These five are the same
            ' columns the ALTER steps add.
            str_command += "en_redatto int(1) unsigned not null default '0',"
            str_command += Chr(13) + Chr(10)
            str_command += "en_verificato int(1) unsigned not null default '0',"
            str_command += Chr(13) + Chr(10)
            str_command += "en_approvato int(1) unsigned not null default '0',"
            str_command += Chr(13) + Chr(10)
            str_command += "firma blob null default null,"
            str_command += Chr(13) + Chr(10)
            str_command += "retry int(11) not null default '0',"
            str_command += Chr(13) + Chr(10)

            str_command += "primary key(id)"
            str_command += Chr(13) + Chr(10)
            str_command += ")"
            str_command += Chr(13) + Chr(10)
            ' The table uses the utf8_general_ci collation, so text comparisons on login and the
            ' other text columns ignore case.
            str_command += "collate ='utf8_general_ci'"
            str_command += Chr(13) + Chr(10)
            str_command += ";"

            Dim sql As New MySqlCommand

            sql = New MySqlCommand(str_command, MySQL_Connection)
            sql.ExecuteNonQuery()

        Catch ex As Exception

        End Try

        ' Each ALTER sits in its own Try with an empty Catch. When a column already exists, MySQL
        ' rejects the ADD COLUMN, the error is swallowed, and the next step still runs. This makes
        ' the whole method safe to call repeatedly.
        Try

            str_command = ""
            str_command += "ALTER TABLE hd35ap_s.members_rev1"
            str_command += Chr(13) + Chr(10)
            str_command += vbTab + "ADD COLUMN en_redatto INT(1) UNSIGNED NOT NULL DEFAULT '0' AFTER lastwritetime;"

            Dim sql As New MySqlCommand

            sql = New MySqlCommand(str_command, MySQL_Connection)
            sql.ExecuteNonQuery()

        Catch ex As Exception

        End Try

        ' The order of these steps matters: each AFTER clause names the column added by the
        ' previous step. That way, on an old table, en_redatto, en_verificato, en_approvato, firma
        ' and retry end up in that sequence after lastwritetime.
        Try

            str_command = ""
            str_command += "ALTER TABLE hd35ap_s.members_rev1"
            str_command += Chr(13) + Chr(10)
            str_command += vbTab + "ADD COLUMN en_verificato INT(1) UNSIGNED NOT NULL DEFAULT '0' AFTER en_redatto;"

            Dim sql As New MySqlCommand

            sql = New MySqlCommand(str_command, MySQL_Connection)
            sql.ExecuteNonQuery()

        Catch ex As Exception

        End Try

        Try

            str_command = ""
            str_command += "ALTER TABLE hd35ap_s.members_rev1"
            str_command += Chr(13) + Chr(10)
            str_command += vbTab + "ADD COLUMN en_approvato INT(1) UNSIGNED NOT NULL DEFAULT '0' AFTER en_verificato;"

            Dim sql As New MySqlCommand

            sql = New MySqlCommand(str_command, MySQL_Connection)
            sql.ExecuteNonQuery()

        Catch ex As Exception

        End Try

        Try

            str_command = ""
            str_command += "ALTER TABLE hd35ap_s.members_rev1"
            str_command += Chr(13) + Chr(10)
            str_command += vbTab + "ADD COLUMN firma BLOB NULL DEFAULT NULL AFTER en_approvato;"

            Dim sql As New MySqlCommand

            sql = New MySqlCommand(str_command, MySQL_Connection)
            sql.ExecuteNonQuery()

        Catch ex As Exception

        End Try

        ' retry is added last, after firma. A future column placed with AFTER retry would have to
        ' come after this block.
        Try

            str_command = ""
            str_command += "ALTER TABLE hd35ap_s.members_rev1"
            str_command += Chr(13) + Chr(10)
            str_command += vbTab + "ADD COLUMN retry INT(11) NOT NULL DEFAULT '0' AFTER firma;"

            Dim sql As New MySqlCommand

            sql = New MySqlCommand(str_command, MySQL_Connection)
            sql.ExecuteNonQuery()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs a full select on members_rev1 into a local DataTable, after the schema step below.
    ''' </summary>
    Private Sub Read_DataBase_InfoUSER_MySQL()
        Dim dt1 As New DataTable

        Dim str_command As String
        Dim dam As MySqlDataAdapter
        Dim cb As MySqlCommandBuilder

        If fg_MySQL_Connect = False Then
            Exit Sub
        End If

        ' Ensures the database and table exist before querying, so the select does not fail on a
        ' fresh server.
        Call CreoDataBase_InfoUSER_MySQL()

        ' Only MySqlException is caught here. Any other exception type thrown during Fill reaches
        ' the caller.
        Try
            str_command = "select * from hd35ap_s.members_rev1"

            dam = New MySqlDataAdapter(str_command, MySQL_Connection)
            cb = New MySqlCommandBuilder(dam)

            dam.Fill(dt1)

        Catch ex As MySqlException

        End Try

    End Sub

    ''' <summary>
    ''' Saves one InfoUser record into members_rev1, keyed by utente.id. It first ensures the schema
    ''' exists. There is no Try here, so any database error propagates to the caller.
    ''' </summary>
    Private Sub Write_DataBase_InfoUSER_MySQL(utente As InfoUser)
        Dim str_testo As String
        Dim str_testo1 As String

        If fg_MySQL_Connect = False Then
            Exit Sub
        End If

        ' The schema check runs on every write, so a missing table or column is created just
        ' before the insert needs it.
        Call CreoDataBase_InfoUSER_MySQL()

        Dim timeriferimento1 As DateTime = Now
        ' Builds a timestamp string as year, month, day, hour, minute and second with no
        ' separators. Each part except the year is padded to two digits, so 9:05:03 contributes
        ' "090503". The value is passed as the date_reg parameter, and MySQL converts it into the
        ' datetime column.
        Dim datariferimento As String = String.Format("{0:00}", timeriferimento1.Year) + String.Format("{0:00}", timeriferimento1.Month) + String.Format("{0:00}", timeriferimento1.Day) + String.Format("{0:00}", timeriferimento1.Hour) + String.Format("{0:00}", timeriferimento1.Minute) + String.Format("{0:00}", timeriferimento1.Second)

        str_testo = " (id,date_reg,login,password,description,inactive,firstname,surname,email,profile,changePasswordAtLogon,batch,defaultView,id_guid,lastWriteTime,en_redatto,en_verificato,en_approvato,firma,retry) VALUES (@id,@date_reg,@login,@password,@description,@inactive,@firstname,@surname,@email,@profile,@changePasswordAtLogon,@batch,@defaultView,@id_guid,@lastWriteTime,@en_redatto,@en_verificato,@en_approvato,@firma,@retry);"

        ' REPLACE INTO deletes any existing row with the same primary key id and inserts the new
        ' one. A repeated id therefore overwrites the whole record, including date_reg, instead of
        ' failing.
        str_testo1 = "replace into hd35ap_s.members_rev1" + str_testo

        Dim sql As New MySqlCommand(str_testo1, MySQL_Connection)
        sql.Parameters.AddWithValue("@id", utente.id)
        sql.Parameters.AddWithValue("@date_reg", datariferimento)
        ' Appending "" turns a Nothing string into an empty string, so NOT NULL text columns
        ' receive "" rather than NULL. Numeric members are also sent as their string form.
        sql.Parameters.AddWithValue("@login", utente.login & "")
        sql.Parameters.AddWithValue("@password", utente.password & "")
        sql.Parameters.AddWithValue("@description", utente.description & "")
        ' inactive, profile and the other integer columns are sent as text. MySQL converts them to
        ' int when it stores them.
        sql.Parameters.AddWithValue("@inactive", utente.inactive & "")
        sql.Parameters.AddWithValue("@firstname", utente.firstname & "")
        sql.Parameters.AddWithValue("@surname", utente.surname & "")
        sql.Parameters.AddWithValue("@email", utente.email & "")
        sql.Parameters.AddWithValue("@profile", utente.profile & "")
        sql.Parameters.AddWithValue("@changePasswordAtLogon", utente.changePasswordAtLogon & "")
        sql.Parameters.AddWithValue("@batch", utente.batch & "")
        sql.Parameters.AddWithValue("@defaultView", utente.defaultView & "")
        sql.Parameters.AddWithValue("@id_guid", utente.id_guid & "")
        sql.Parameters.AddWithValue("@lastWriteTime", utente.lastWriteTime & "")
        sql.Parameters.AddWithValue("@en_redatto", utente.en_redatto & "")
        sql.Parameters.AddWithValue("@en_verificato", utente.en_verificato & "")
        sql.Parameters.AddWithValue("@en_approvato", utente.en_approvato & "")
        ' firma is always written as a single space, whatever the InfoUser holds, so each save
        ' replaces the stored signature with that value.
        sql.Parameters.AddWithValue("@firma", " ")
        sql.Parameters.AddWithValue("@retry", utente.retry & "")
        ' ExecuteNonQuery runs the replace on the shared connection. Its affected-row count is not
        ' used.
        sql.ExecuteNonQuery()
    End Sub

#Region "Nuovo Database HD35AP_S"

    ''' <summary>
    ''' Ensures the HD35AP_S database and its USER table exist, then stores the given name and
    ''' password pair in that table. It returns without action when fg_MySQL_Connect is False.
    ''' </summary>
    Private Sub creoDataBase_InfoAP_PLUS_MySQL(ByVal _ap_name As String, ByVal _password As String)

        If fg_MySQL_Connect = False Then
            Exit Sub
        End If

        ' A failure while creating or selecting the database ends the method quietly, before any
        ' table or row work.
        Try

            Dim sql As New MySqlCommand

            Dim dbt As String
            dbt = "HD35AP_S"
            sql = New MySqlCommand("CREATE DATABASE IF NOT EXISTS " + dbt + ";", MySQL_Connection)
            sql.ExecuteNonQuery()

            sql = New MySqlCommand("USE " + dbt + ";", MySQL_Connection)
            sql.ExecuteNonQuery()

        Catch ex As Exception

            Exit Sub
        End Try

        ' A failure while creating the table is swallowed. When that happens, the REPLACE below is
        ' what reports the problem, because its errors are rethrown.
        Try

            Dim str_command As String
            str_command = ""
            ' Name is the primary key, so the table holds at most one password per name. The
            ' Password column allows up to 256 characters.
            str_command += "CREATE TABLE IF NOT EXISTS HD35AP_S.USER ("
            str_command += Chr(13) + Chr(10)
            str_command += "Name VARCHAR(50),"
            str_command += Chr(13) + Chr(10)
            str_command += "Password VARCHAR(256),"
            str_command += Chr(13) + Chr(10)
            str_command += "PRIMARY KEY (Name)) "
            str_command += Chr(13) + Chr(10)
            str_command += "ENGINE = InnoDB;"

            Dim sql As New MySqlCommand

            sql = New MySqlCommand(str_command, MySQL_Connection)
            sql.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        ' Values are passed as parameters rather than joined into the SQL text, and appending ""
        ' turns Nothing into an empty string.
        Try

            Dim str_testo As String
            Dim str_testo1 As String

            str_testo = " (Name,Password) VALUES (@Name,@Password);"

            ' REPLACE INTO on the Name key overwrites the stored password when the name already
            ' exists, instead of raising a duplicate-key error.
            str_testo1 = "REPLACE INTO HD35AP_S.USER" + str_testo

            Dim sql As New MySqlCommand(str_testo1, MySQL_Connection)
            sql.Parameters.AddWithValue("@Name", _ap_name & "")
            sql.Parameters.AddWithValue("@Password", _password & "")
            sql.ExecuteNonQuery()

        Catch ex As Exception
            ' A bare Throw rethrows the same exception with its original stack trace. Unlike the
            ' earlier steps, a failure to store the row reaches the caller.
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Returns True only when HD35AP_S.USER has a row whose first column equals _ap_name and whose
    ''' second column equals a fixed literal. Any error, including a missing table or an unavailable
    ''' connection, is caught, and the function returns False.
    ''' </summary>
    Public Function InfoDataBase_InfoAP_PLUS_MySQL(ByVal _ap_name As String) As Boolean

        Try

            Dim dt1 As New DataTable
            Dim str_command As String

            str_command = "select * from HD35AP_S.USER"

            ' dam and cb are not declared in this method. They are form-level fields, so this call
            ' replaces whatever adapter and command builder those fields held before.
            dam = New MySqlDataAdapter(str_command, MySQL_Connection)
            cb = New MySqlCommandBuilder(dam)

            dam.Fill(dt1)

            ' An empty table returns False immediately, without entering the loop.
            If dt1.Rows.Count = 0 Then
                Return False
            Else
                For i = 0 To dt1.Rows.Count - 1

                    ' Columns are read by position: 0 is Name and 1 is Password, in the order
                    ' defined when the table was created. The comparison is between an Object and
                    ' a String, so it relies on late binding.
                    If dt1.Rows(i)(0) = _ap_name Then
                        ' The stored password is checked against a constant rather than any value
                        ' passed in. A matching name with any other password falls through and the
                        ' loop continues.
                        If dt1.Rows(i)(1) = "psw" Then
                            Return True
                        End If
                    End If
                Next

            End If

        Catch ex As Exception

        End Try


        ' Reached when no row matches or an exception was swallowed, so False covers both "not
        ' found" and "could not check".
        Return False
    End Function

#End Region

End Class
