' Turns alarm lines received from a device into rows of the MySQL table hd35ap_s.alarm_list and
' into audit-trail entries. ParsingListaAllarmiRicevuti checks each line's "<nnn>" prefix and
' splits the line on semicolons. For "am", "ar" and "ab" lines it fills an array of AlarmStruct
' records. A following "ai" line in the same list completes those records with instrument details
' and per-alarm status, and only then is Insert_Data_In_AlarmList called for each one. That method
' derives the event text and value string, inserts or updates the row, raises the shared
' new-alarms flag and writes an audit record, while CompletaCampi, Check_flag and Concatena are
' small helpers for bit-mask field expansion, per-channel check flags and rejoining split fields.
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports System.Net.Mail
Imports System.Math
Imports System.Drawing.Imaging
Imports System.Drawing.Bitmap
Imports System.Security.Cryptography
Imports System.ComponentModel

Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Stores one completed alarm record. It does nothing when the MySQL connection flag is off.
    ''' Any exception in either Try block is swallowed, so a bad record is dropped without stopping
    ''' the caller's loop.
    ''' </summary>
    Private Sub Insert_Data_In_AlarmList(ByVal campi As Variabili.AlarmStruct)

        If Not Variabili.fg_MySQL_Connect Then
            Exit Sub
        End If

        Try
            Dim dbname As String = "hd35ap_s"

            ' Creates the schema if needed and selects it on the shared connection before each
            ' insert. If either statement fails, the record is dropped.
            Dim cmd_create_schema As MySqlCommand = New MySqlCommand("create database if not exists " & dbname & ";", Variabili.MySQL_Connection)
            cmd_create_schema.ExecuteNonQuery()

            cmd_create_schema = New MySqlCommand("use " & dbname & ";", Variabili.MySQL_Connection)
            cmd_create_schema.ExecuteNonQuery()
        Catch ex As Exception
            Exit Sub
        End Try

        Try
            ' al_fields keeps the raw per-alarm values field_11 to field_19 joined with
            ' semicolons. Empty fields still leave their separators, so the text always holds
            ' eight semicolons.
            Dim altype As String = String.Format("{0};{1};{2};{3};{4};{5};{6};{7};{8}", campi.field_11, campi.field_12, campi.field_13, campi.field_14, campi.field_15, campi.field_16, campi.field_17, campi.field_18, campi.field_19)
            Dim alEvent As String = ""
            Dim MeasType As String = ""

            ' A type text from the "ai" line, or the "PER"/"BATTERY" set by the parser, takes
            ' precedence. Otherwise field_13 is used as an index into Variabili.StringaMisura, and
            ' an empty or non-numeric field_13 throws and drops the record.
            If campi.field_19 <> "" Then
                MeasType = campi.field_19
            Else
                MeasType = Variabili.StringaMisura(Convert.ToUInt16(campi.field_13))
            End If

            ' field_12 packs the alarm state in its two low bits and a measurement condition in
            ' the higher bits. Example: 17 gives AlarmNum = 17 And 3 = 1 and Unclear_01 = 17 - 1 =
            ' 16, which selects "OVERFLOW" below.
            Dim alNum As Integer = Convert.ToUInt16(campi.field_12)
            Dim AlarmNum As Integer = 3 And alNum
            Dim Unclear_01 As Integer = alNum - AlarmNum


            ' The event text depends on the alarm kind. "am" knows three states (0, 1, 2), while
            ' "ar" and every other kind know two. Any other state leaves alarm_event empty.
            If campi.field_03 = "am" Then
                Select Case AlarmNum
                    Case 0
                        alEvent = Dizionario.StringaTesto(4007)
                    Case 1
                        alEvent = Dizionario.StringaTesto(4008)
                    Case 2
                        alEvent = Dizionario.StringaTesto(4009)
                    Case Else
                        alEvent = ""
                End Select
            ElseIf campi.field_03 = "ar" Then
                Select Case AlarmNum
                    Case 0
                        alEvent = Dizionario.StringaTesto(4010)
                    Case 1
                        alEvent = Dizionario.StringaTesto(4011)
                    Case Else
                        alEvent = ""
                End Select
            Else
                Select Case AlarmNum
                    Case 0
                        alEvent = Dizionario.StringaTesto(4476)
                    Case 1
                        alEvent = Dizionario.StringaTesto(4477)
                    Case Else
                        alEvent = ""
                End Select
            End If


            Dim meas_val As String = ""
            Dim widemeas As Double = 0
            Dim meas_val_str As String = ""

            ' For battery alarms, field_14 holds a level code rather than a measurement: 0 is low,
            ' 1 is half, and anything else is full.
            If campi.field_03 = "ab" Then

                meas_val_str = ""

                Select Case campi.field_14
                    Case 0
                        meas_val_str = Variabili.LOW_BATTERY
                    Case 1
                        meas_val_str = Variabili.HALF_BATTERY
                    Case Else
                        meas_val_str = Variabili.FULL_BATTERY
                End Select
                meas_val = meas_val_str

            Else

                ' Each condition bit has its own case. A combination such as 12 matches no case
                ' and stores an empty meas_val.
                If Unclear_01 > 0 Then

                    meas_val_str = ""

                    Select Case Unclear_01
                        Case 4
                            meas_val_str = "UNDERFLOW"
                        Case 8
                            meas_val_str = "NOT AVAILABLE"
                        Case 16
                            meas_val_str = "OVERFLOW"
                        Case 32
                            meas_val_str = "ERROR"
                    End Select
                    meas_val = meas_val_str

                Else

                    ' The raw integer is scaled by ten to the minus field_16. Example: field_14
                    ' "2534" with field_16 "2" gives 25.34. For "ar" rows the parser forces
                    ' field_16 to "1", so "57" becomes 5.7.
                    widemeas = Convert.ToDecimal(campi.field_14) * (Math.Pow(10, -campi.field_16))

                    ' ToString follows the current culture, so the local decimal separator is
                    ' replaced with a dot to keep stored values uniform. Example: "25,34" becomes
                    ' "25.34".
                    If Variabili.SeparatoreDecimale <> "." Then
                        meas_val_str = widemeas.ToString().Replace(Variabili.SeparatoreDecimale, ".")
                    Else
                        meas_val_str = widemeas.ToString()
                    End If

                    ' The unit text comes from Variabili.unitMeas indexed by field_15, giving for
                    ' example "25.34 [unit]". "ar" rows use index 2, and "ab" rows never reach
                    ' this line.
                    meas_val = String.Format("{0} [{1}]", meas_val_str, Variabili.unitMeas(Convert.ToUInt16(campi.field_15)))

                End If

            End If


            Dim maskAlarm As Integer
            Dim resAl As Integer

            maskAlarm = &H8
            resAl = Convert.ToInt16(campi.field_18) And maskAlarm

            If resAl = maskAlarm Then
                Dim ax As String = ""
            End If

            ' vv is a double quote, used to write literal string values straight into the SQL text
            ' for the columns that have no parameter.
            Dim vv As Char = Chr(34)
            Dim sSQL As String = ""


            ' Columns and values must stay in the same order. The values built with String.Format
            ' below are fixed literals: al_status is "-1", and username and usercomment are empty
            ' strings.
            sSQL = sSQL & "insert into hd35ap_s.alarm_list"
            sSQL = sSQL & "	("
            sSQL = sSQL & "	date_time,"
            sSQL = sSQL & "	macaddress,"
            sSQL = sSQL & "	apmacaddress,"
            sSQL = sSQL & "	al_type,"
            sSQL = sSQL & "	al_fields,"
            sSQL = sSQL & "	al_status,"
            sSQL = sSQL & "	meas_type,"
            sSQL = sSQL & "	meas_val,"
            sSQL = sSQL & "	alarm_event,"
            sSQL = sSQL & "	ap_groupname,"
            sSQL = sSQL & "	ap_usercode,"
            sSQL = sSQL & "	username,"
            sSQL = sSQL & "	usercomment,"
            sSQL = sSQL & "	instrsn,"
            sSQL = sSQL & "	addrid,"
            sSQL = sSQL & "	instrtype,"
            sSQL = sSQL & "	instrmodel,"
            sSQL = sSQL & "	groupname,"
            sSQL = sSQL & "	usercode,"
            sSQL = sSQL & "	instrfirmver,"
            sSQL = sSQL & "	instrfirmdate,"
            sSQL = sSQL & "	mailto,"
            sSQL = sSQL & "	email_al_status,"
            sSQL = sSQL & "  date_time_email,"
            sSQL = sSQL & "  fg_status_popup,"
            sSQL = sSQL & "  username_popup,"
            sSQL = sSQL & "  comment_popup"
            sSQL = sSQL & " )"
            sSQL = sSQL & "values"
            sSQL = sSQL & "    ("
            sSQL = sSQL & "   @date_time,"
            sSQL = sSQL & "   @macaddress,"
            sSQL = sSQL & "   @apmacaddress,"
            sSQL = sSQL & "   @al_type,"
            sSQL = sSQL & "   @al_fields,"
            sSQL = sSQL & String.Format("   {0}-1{0},", vv)
            sSQL = sSQL & "   @meas_type,"
            sSQL = sSQL & "   @meas_val,"
            sSQL = sSQL & "   @alarm_event,"
            sSQL = sSQL & "   @ap_groupname,"
            sSQL = sSQL & "   @ap_usercode,"
            sSQL = sSQL & String.Format("   {1}{0}{1},", "", vv)
            sSQL = sSQL & String.Format("   {1}{0}{1},", "", vv)
            sSQL = sSQL & "   @instrsn,"
            sSQL = sSQL & "   @addrid,"
            sSQL = sSQL & "   @instrtype,"
            sSQL = sSQL & "   @instrmodel,"
            sSQL = sSQL & "   @groupname,"
            sSQL = sSQL & "   @usercode,"
            sSQL = sSQL & "   @instrfirmver,"
            sSQL = sSQL & "   @instrfirmdate,"

            Dim mailto As String = ""
            ' mailto is always written as an empty string.
            sSQL = sSQL & String.Format("  {1}{0}{1},", mailto, vv)
            Dim x_ As Integer = 0
            ' Bit 0x08 of field_18 sets the initial email_al_status: "0" when the bit is set, "-1"
            ' when it is clear. Example: field_18 "9" has the bit set, so the value is "0".
            x_ = Convert.ToInt16(campi.field_18) And &H8
            If x_ <> 0 Then
                sSQL = sSQL & String.Format("  {1}{0}{1},", "0", vv)
            Else
                sSQL = sSQL & String.Format("  {1}{0}{1},", "-1", vv)
            End If
            ' date_time_email always starts with this fixed placeholder timestamp.
            sSQL = sSQL & String.Format("  {1}{0}{1},", "0000-01-01 00:00:00", vv)

            ' fg_status_popup starts at "0" when either the CFR21 flag or the email-sending flag
            ' is on, and at "-1" otherwise.
            If (Variabili.fg_CFR21_IxteNix Or Variabili.fg_Email_send) Then

                sSQL = sSQL & String.Format("  {1}{0}{1},", "0", vv)

            Else

                sSQL = sSQL & String.Format("  {1}{0}{1},", "-1", vv)
            End If

            ' username_popup and comment_popup both start as a single space.
            sSQL = sSQL & String.Format("  {1}{0}{1},", " ", vv)
            sSQL = sSQL & String.Format("  {1}{0}{1}", " ", vv)

            sSQL = sSQL & "   )"

            ' When the insert collides with an existing unique key, only meas_type, meas_val and
            ' alarm_event are refreshed. The status, email and popup columns keep their stored
            ' values, so a repeated alarm does not reset them.
            sSQL = sSQL & "on duplicate key update"

            sSQL = sSQL & "	meas_type = @meas_type,"
            sSQL = sSQL & "	meas_val = @meas_val,"
            sSQL = sSQL & "	alarm_event = @alarm_event"
            sSQL = sSQL & "	;"

            Dim cmd As MySqlCommand = New MySqlCommand(sSQL, Variabili.MySQL_Connection)
            cmd.Parameters.AddWithValue("@date_time", campi.field_01)
            cmd.Parameters.AddWithValue("@macaddress", campi.field_02)
            ' AP details come from the Info_AP entry selected by Variabili.matr. If(x, "") turns a
            ' Nothing value into an empty string, so these parameters are never null.
            cmd.Parameters.AddWithValue("@apmacaddress", If(Variabili.Info_AP(Variabili.matr).MacAddress, ""))
            cmd.Parameters.AddWithValue("@al_type", campi.field_03)
            cmd.Parameters.AddWithValue("@al_fields", altype)
            cmd.Parameters.AddWithValue("@meas_type", MeasType)
            cmd.Parameters.AddWithValue("@meas_val", meas_val)
            cmd.Parameters.AddWithValue("@alarm_event", alEvent)
            cmd.Parameters.AddWithValue("@ap_groupname", If(Variabili.Info_AP(Variabili.matr).GroupName, ""))
            cmd.Parameters.AddWithValue("@ap_usercode", If(Variabili.Info_AP(Variabili.matr).UserCode, ""))
            cmd.Parameters.AddWithValue("@instrsn", campi.field_04)
            ' addrid receives the source number taken from the "<nnn>" prefix of the line.
            cmd.Parameters.AddWithValue("@addrid", campi.field_00)
            cmd.Parameters.AddWithValue("@instrtype", campi.field_05)
            cmd.Parameters.AddWithValue("@instrmodel", campi.field_06)
            cmd.Parameters.AddWithValue("@groupname", campi.field_07)
            cmd.Parameters.AddWithValue("@usercode", campi.field_08)
            cmd.Parameters.AddWithValue("@instrfirmver", campi.field_09)
            cmd.Parameters.AddWithValue("@instrfirmdate", campi.field_10)
            cmd.ExecuteNonQuery()

            ' This flag is set only after a successful insert, because any exception jumps
            ' straight to the Catch.
            Variabili.fg_arrivati_nuovi_allarmi = True

            ' The audit entry is written into the shared Variabili.Info_Activity, overwriting the
            ' previous activity's values. Example category: macaddress "AA" gives "[ED_AA] "
            ' followed by text 4176.
            Variabili.Info_Activity.computer = Environment.MachineName
            Variabili.Info_Activity.dateActivity = Now()
            Variabili.Info_Activity.category = "[ED_" & campi.field_02 & "]" + " " + Dizionario.StringaTesto(4176)
            Dim bufLog As String = ""
            bufLog = ""
            ' The remark layout is ALARM;date;device MAC;AP MAC;al_fields.
            bufLog = bufLog & "ALARM" & ";"
            bufLog = bufLog & campi.field_01 & ";"
            bufLog = bufLog & campi.field_02 & ";"
            bufLog = bufLog & Variabili.Info_AP(Variabili.matr).MacAddress & ";"
            bufLog = bufLog & altype

            Variabili.Info_Activity.remark = bufLog

            Dim concat As String = MeasType & ";" _
                                            & meas_val & ";" _
                                            & alEvent & ";" _
                                            & campi.field_04 & ";" _
                                            & campi.field_06 & ";" _
                                            & campi.field_07 & ";" _
                                            & campi.field_08

            ' new_data joins text 4174 with the derived values: type, value, event, serial, model,
            ' group and user code. old_data is "-".
            Variabili.Info_Activity.new_data = Dizionario.StringaTesto(4174) & ";" & concat
            Variabili.Info_Activity.old_data = "-"

            ' The audit row is recorded under the login stored in Variabili.Info_USER.
            AuditTrail.AddTo_AuditTrail_MySQL_01(Variabili.Info_Activity.dateActivity, _
                                              Variabili.Info_Activity.computer, _
                                              Variabili.Info_USER.login, _
                                              Variabili.Info_Activity.category, _
                                              Variabili.Info_Activity.remark, _
                                              Variabili.Info_Activity.old_data, _
                                              Variabili.Info_Activity.new_data)


        Catch ex As Exception
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Expands a compact field list into fixed positions. The first header entries are copied as
    ''' they are. campi(5), read as an integer bit mask, then says which of 36 optional slots are
    ''' present: each set bit takes the next value from campi(header) onwards, and each clear bit
    ''' gets "". The result has header + 36 entries, and campi must hold at least header plus the
    ''' number of set bits.
    ''' </summary>
    Private Function CompletaCampi(ByVal campi() As String, ByVal header As Integer) As String()
        Dim bin As String = Convert.ToString(CInt(campi(5).Trim()), 2)
        Dim strbin As String
        Dim cc As Char()
        Dim bitval(35) As Char
        Dim index As Integer
        Dim strCampiComplete() As String
        Dim lps_index As Integer
        Dim lps_Cont As Integer
        Dim buf As String
        Dim i As Integer

        buf = ""

        ' Left-pads the binary text with zeros to exactly 36 characters, since the loop runs 36
        ' minus its length times. Example: mask 5 gives "101" with 33 leading zeros.
        For i = bin.ToCharArray().Length To 35
            buf = buf & "0"
        Next

        buf = buf & bin

        strbin = buf
        cc = strbin.ToCharArray()

        index = 35

        ' Reverses the characters so that bitval(0) is the least significant bit. For mask 5,
        ' bitval(0) = "1", bitval(1) = "0" and bitval(2) = "1".
        For i = 0 To 35
            bitval(i) = cc(index)
            index -= 1
        Next

        ' An upper bound of header + 35 gives header + 36 elements.
        ReDim strCampiComplete(header + 35)
        lps_index = 0
        For i = 0 To header - 1
            strCampiComplete(i) = campi(i)
            lps_index += 1
        Next

        lps_Cont = 0
        ' Example: header 6 and mask 5 put campi(6) in slot 6, "" in slot 7 and campi(7) in slot
        ' 8, with all higher slots empty.
        For i = 0 To 35
            If (bitval(i) = "1") Then
                strCampiComplete(i + lps_index) = campi(lps_Cont + header)
                lps_Cont += 1
            Else
                strCampiComplete(i + lps_index) = ""
            End If
        Next

        CompletaCampi = strCampiComplete
    End Function

    ''' <summary>
    ''' Maps a text flag onto the channel's fgCheck for the current matr. "0" gives 0 and "1" gives
    ''' 1, while anything else, including an empty value, leaves -1.
    ''' </summary>
    Private Sub Check_flag(ByVal addr As Integer, ByVal ch As Integer, ByVal val As String)
        Variabili.Info_NET(Variabili.matr, addr).ch_vect(ch).fgCheck = -1
        If val = "0" Then
            Variabili.Info_NET(Variabili.matr, addr).ch_vect(ch).fgCheck = 0
        End If

        If val = "1" Then
            Variabili.Info_NET(Variabili.matr, addr).ch_vect(ch).fgCheck = 1
        End If
    End Sub

    ''' <summary>
    ''' Rejoins the elements from posizione to the end with semicolons. Example: {"a","b","c"} from
    ''' index 1 gives "b;c", and from index 2 gives "c" through the single-element branch. posizione
    ''' must be a valid index.
    ''' </summary>
    Private Function Concatena(ByVal s() As String, ByVal posizione As Integer) As String
        Dim buffer As String = ""

        If s.Length > posizione + 1 Then
            For i = posizione To s.Length - 1
                buffer += s(i)
                If i < s.Length - 1 Then
                    buffer += ";"
                End If
            Next
        Else
            buffer += s(posizione)
        End If

        Concatena = buffer

    End Function

    ''' <summary>
    ''' Parses a batch of alarm lines. An empty list succeeds at once, and lines are cleaned in
    ''' place inside the caller's list. The first bad prefix returns False, leaving earlier lines
    ''' already stored and later ones unread. Lines with three or fewer fields, or with an unknown
    ''' kind, are skipped.
    ''' </summary>
    Private Function ParsingListaAllarmiRicevuti(ByVal ListaAllarmi As System.Collections.Generic.List(Of String)) As Boolean
        If ListaAllarmi.Count = 0 Then
            ParsingListaAllarmiRicevuti = True
            Exit Function
        End If

        ' dati lives across loop iterations. An "am", "ar" or "ab" line fills it, and the next
        ' "ai" line completes and stores those same records. So the "ai" line must follow its
        ' alarm line and carry the same number of groups.
        Dim dati() As Variabili.AlarmStruct
        Dim buf_str As String = ""
        Dim splitted() As String
        Dim i As Integer

        For i = 0 To ListaAllarmi.Count - 1

            If ListaAllarmi.Item(i).Contains(vbLf) Then ListaAllarmi.Item(i) = ListaAllarmi.Item(i).Replace(vbLf, "")
            If ListaAllarmi.Item(i).Contains(vbCr) Then ListaAllarmi.Item(i) = ListaAllarmi.Item(i).Replace(vbCr, "")
            ListaAllarmi.Item(i) = ListaAllarmi.Item(i).Trim

            buf_str = ListaAllarmi.Item(i)

            ' Every line must start with "<nnn>": "<" at position 0, ">" at position 4, and three
            ' characters between them that parse to 0..255. Example: "<012>" passes, "<a12>" fails
            ' the conversion and "<300>" fails the range.
            If buf_str.Length < 5 Then Return False
            If buf_str.Substring(0, 1) <> "<" Then Return False
            If buf_str.Substring(4, 1) <> ">" Then Return False

            Try
                Dim tmp_str As String = buf_str.Substring(1, 3)
                Dim tmp_val As Integer = Convert.ToInt16(tmp_str)
                If tmp_val < 0 Or tmp_val > 255 Then Return False
            Catch ex As Exception
                Return False
            End Try

            ' After the split, index 0 still holds the prefix text. Indexes 1 and 2 become
            ' field_01 and field_02 (date_time and macaddress), index 3 is the alarm kind, and the
            ' rest are repeating groups.
            splitted = buf_str.Split(Convert.ToChar(";"))

            If splitted.Count > 3 Then

                ' These values are only offsets and group sizes. There are 4 header fields before
                ' alarm groups and 11 before "ai" groups. "am" groups have six values and the
                ' other kinds have three.
                Dim index_alarm_ON As Integer = 3 + 1
                Dim index_alarm_OFF As Integer = 3 + 1
                Dim index_alarm_TEST As Integer = 3 + 1
                Dim index_alarm_STATUS As Integer = 6 + 5
                Dim index_alarm_MEAS As Integer = 5 + 1
                Dim index_alarm_BATTERY As Integer = 2 + 1
                Dim index_alarm_PER As Integer = 2 + 1
                Dim index_alarm_FRONT_KEY As Integer = 2 + 1
                Dim num_alarms As Integer = 0
                Dim src As String

                splitted = buf_str.Split(";")

                src = ""

                Select Case splitted(3).Trim

                    Case "am"

                        ' Example: 16 fields give (16 - 4) / 6 = 2 alarms, taken from fields 4..9
                        ' and 10..15.
                        num_alarms = CInt((splitted.Count - index_alarm_ON) / index_alarm_MEAS)
                        If num_alarms > 0 Then
                            ' src is the text inside the angle brackets, e.g. "012" from
                            ' "<012>...", later stored as addrid.
                            src = splitted(0).Split(">")(0).Trim.Replace("<", "").Trim
                            ReDim dati(num_alarms - 1)
                            For jj = 0 To num_alarms - 1
                                dati(jj) = New Variabili.AlarmStruct With {
                                    .field_00 = src,
                                    .field_01 = splitted(1),
                                    .field_02 = splitted(2),
                                    .field_03 = splitted(3),
                                    .field_04 = "",
                                    .field_05 = "",
                                    .field_06 = "",
                                    .field_07 = "",
                                    .field_08 = "",
                                    .field_09 = "",
                                    .field_10 = "",
                                    .field_11 = splitted(4 + (6 * jj) + 0),
                                    .field_12 = splitted(4 + (6 * jj) + 1),
                                    .field_13 = splitted(4 + (6 * jj) + 2),
                                    .field_14 = splitted(4 + (6 * jj) + 3),
                                    .field_15 = splitted(4 + (6 * jj) + 4),
                                    .field_16 = splitted(4 + (6 * jj) + 5),
                                    .field_17 = "",
                                    .field_18 = "",
                                    .field_19 = ""
                                }
                            Next
                        End If


                    Case "ar"

                        ' "ar" groups have three values, stored in field_11, field_12 and
                        ' field_14. Unit index 2 and scale 1 are fixed here, so the raw value is
                        ' divided by ten when stored.
                        num_alarms = CInt((splitted.Count - index_alarm_OFF) / index_alarm_BATTERY)
                        If num_alarms > 0 Then
                            src = splitted(0).Split(">")(0).Trim.Replace("<", "").Trim
                            ReDim dati(num_alarms - 1)
                            For jj = 0 To num_alarms - 1
                                dati(jj) = New Variabili.AlarmStruct With {
                                    .field_00 = src,
                                    .field_01 = splitted(1),
                                    .field_02 = splitted(2),
                                    .field_03 = splitted(3),
                                    .field_04 = "",
                                    .field_05 = "",
                                    .field_06 = "",
                                    .field_07 = "",
                                    .field_08 = "",
                                    .field_09 = "",
                                    .field_10 = "",
                                    .field_11 = splitted(4 + (3 * jj) + 0),
                                    .field_12 = splitted(4 + (3 * jj) + 1),
                                    .field_13 = "",
                                    .field_14 = splitted(4 + (3 * jj) + 2),
                                    .field_15 = "2",
                                    .field_16 = "1",
                                    .field_17 = "",
                                    .field_18 = "",
                                    .field_19 = ""
                                }
                            Next
                        End If

                    Case "ab"

                        ' "ab" groups also have three values, with field_14 holding the battery
                        ' level code. The fixed field_15 and field_16 only end up in al_fields;
                        ' they are not used to build the battery value.
                        num_alarms = CInt((splitted.Count - index_alarm_TEST) / index_alarm_PER)
                        If num_alarms > 0 Then
                            src = splitted(0).Split(">")(0).Trim.Replace("<", "").Trim
                            ReDim dati(num_alarms - 1)
                            For jj = 0 To num_alarms - 1
                                dati(jj) = New Variabili.AlarmStruct With {
                                    .field_00 = src,
                                    .field_01 = splitted(1),
                                    .field_02 = splitted(2),
                                    .field_03 = splitted(3),
                                    .field_04 = "",
                                    .field_05 = "",
                                    .field_06 = "",
                                    .field_07 = "",
                                    .field_08 = "",
                                    .field_09 = "",
                                    .field_10 = "",
                                    .field_11 = splitted(4 + (3 * jj) + 0),
                                    .field_12 = splitted(4 + (3 * jj) + 1),
                                    .field_13 = "",
                                    .field_14 = splitted(4 + (3 * jj) + 2),
                                    .field_15 = "255",
                                    .field_16 = "0",
                                    .field_17 = "",
                                    .field_18 = "",
                                    .field_19 = ""
                                }
                            Next
                        End If

                    Case "ai"

                        ' "ai" lines carry instrument details in fields 4..10, shared by every
                        ' record. From field 11 on there is one triple per alarm: field_17,
                        ' field_18 (whose bit 0x08 sets the email state) and field_19 (measurement
                        ' type text). Example: 17 fields give (17 - 11) / 3 = 2 records.
                        num_alarms = CInt((splitted.Count - index_alarm_STATUS) / index_alarm_FRONT_KEY)
                        If num_alarms > 0 Then
                            For jj = 0 To num_alarms - 1

                                ' With on the array element updates the stored record in place.
                                ' field_03 still holds the kind of the preceding alarm line.
                                With dati(jj)
                                    .field_04 = splitted(4)
                                    .field_05 = splitted(5)
                                    .field_06 = splitted(6)
                                    .field_07 = splitted(7)
                                    .field_08 = splitted(8)
                                    .field_09 = splitted(9)
                                    .field_10 = splitted(10)

                                    .field_17 = splitted(11 + (3 * jj) + 0)
                                    .field_18 = splitted(11 + (3 * jj) + 1)
                                    .field_19 = splitted(11 + (3 * jj) + 2)

                                    ' For "ar" and "ab" records the type text is forced, replacing
                                    ' the triple's third value, so meas_type becomes "PER" or
                                    ' "BATTERY".
                                    If .field_03 = "ar" Then
                                        .field_19 = "PER"
                                    End If

                                    If .field_03 = "ab" Then
                                        .field_19 = "BATTERY"
                                    End If

                                    ' Records are written only here, so an alarm line that is not
                                    ' followed by an "ai" line is never stored.
                                    Call Insert_Data_In_AlarmList(dati(jj))
                                End With

                            Next
                        End If

                End Select

            End If

        Next

        ' Reached when every line passed the prefix check, even if some lines were skipped or
        ' dropped by Insert_Data_In_AlarmList.
        ParsingListaAllarmiRicevuti = True

    End Function

End Class
