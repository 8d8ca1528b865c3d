' Loads a device's per-channel settings from Info_NET(matr, addrED).ch_vect into the controls of
' FormImposta_ED and FormImposta_ED_HD208, writes an XML menu of every present channel, and
' creates the MySQL alarm tables. Info_NET is shared state indexed by the matr value and a device
' address from 0 to 255. Each device holds a channel vector that every loader reads by index.
' Values are stored as scaled numbers, and the loaders divide them by powers of ten before showing
' them. The table setup needs MySQL_Connection already open and fg_MySQL_Connect set, or it does
' nothing.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Drawing.Text
Imports System.IO
Imports System.IO.Ports
Imports System.Runtime.InteropServices
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.TrackBar
Imports System.Xml
Imports System.Xml.XPath
Imports MailKit
Imports MigraDoc.DocumentObjectModel
Imports MigraDoc.Rendering
Imports MigraDoc.RtfRendering
Imports MySql.Data.MySqlClient

Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Scales num down by 10 raised to res, which is parsed with CInt, so a non-numeric res throws.
    ''' For example, num 1234 with res "2" gives "12.34", and res "-1" gives "12340". The text uses
    ''' the current culture's decimal separator.
    ''' </summary>
    Private Function conver(ByVal num As Double, ByVal res As String) As String
        Dim str As String

        ' A negative res makes the power a fraction, so the division multiplies instead.
        num /= Math.Pow(10, CInt(res))
        str = num.ToString
        Return str
    End Function

    ''' <summary>
    ''' Fills the threshold row of FormImposta_ED for one channel. It sets the name label, both
    ''' threshold spinners, the resolution and unit labels, and the measure-type text, reading
    ''' everything from the channel record at addrED.
    ''' </summary>
    Private Sub LoadValueMeas(ByVal addrED As Integer, ByVal ch As Integer)
        Dim fgTipoMeas, fgUnitMeas, fgResolution As Integer
        Dim dwTh, upTh, increment, maxTh, minTh As Double
        With FormImposta_ED

            fgTipoMeas = Info_NET(matr, addrED).ch_vect(ch).fgTipoMeas
            fgUnitMeas = Info_NET(matr, addrED).ch_vect(ch).fgUnitMeas
            fgResolution = Info_NET(matr, addrED).ch_vect(ch).fgResolution
            dwTh = Info_NET(matr, addrED).ch_vect(ch).DwTh
            upTh = Info_NET(matr, addrED).ch_vect(ch).UpTh
            increment = Info_NET(matr, addrED).ch_vect(ch).Increment
            maxTh = Info_NET(matr, addrED).ch_vect(ch).MaxTh
            minTh = Info_NET(matr, addrED).ch_vect(ch).MinTh

            ' Only a present channel gets its name relabelled; otherwise Label4B_A keeps whatever
            ' text it had. The name is the user code when fgUserCode is set, else the standard
            ' measure string, and the unit follows in parentheses.
            If (Info_NET(matr, addrED).ch_vect(ch).fgChPresent) Then
                If (Not Info_NET(matr, addrED).ch_vect(ch).fgUserCode) Then
                    .Label4B_A(ch).Text = StringaMisura(Info_NET(matr, addrED).ch_vect(ch).fgTipoMeas)
                Else
                    .Label4B_A(ch).Text = Info_NET(matr, addrED).ch_vect(ch).UserCode
                End If

                .Label4B_A(ch).Text += " (" + unitMeas(fgUnitMeas) + ")"
            End If

            ' Minimum and Maximum are set before Value because the NumericUpDown Value setter
            ' throws ArgumentOutOfRangeException for a value outside the current range. Setting
            ' Value first could fail against limits left over from a previous channel.
            .NumUpDw_A(ch).Maximum = maxTh
            .NumUpDw_B(ch).Maximum = maxTh
            .NumUpDw_A(ch).Minimum = minTh
            .NumUpDw_B(ch).Minimum = minTh


            ' Stored thresholds are scaled integers, so with fgResolution 1 a stored 255 is shown
            ' as 25.5. The scaled result must still lie within minTh..maxTh or the assignment
            ' throws.
            .NumUpDw_A(ch).Value = dwTh / Math.Pow(10, fgResolution)
            .NumUpDw_B(ch).Value = upTh / Math.Pow(10, fgResolution)

            ' DecimalPlaces cannot be negative. A negative resolution, which makes the shown value
            ' a multiple of ten, is therefore clamped to 0 decimals.
            If fgResolution < 0 Then
                .NumUpDw_A(ch).DecimalPlaces = 0
                .NumUpDw_B(ch).DecimalPlaces = 0
            Else
                .NumUpDw_A(ch).DecimalPlaces = fgResolution
                .NumUpDw_B(ch).DecimalPlaces = fgResolution
            End If

            .NumUpDw_A(ch).Increment = increment
            .NumUpDw_B(ch).Increment = increment
            ' Both spinners are re-enabled first so that a control disabled for an earlier channel
            ' does not stay disabled. Only measure type &HFC turns them off again.
            .NumUpDw_A(ch).Enabled = True
            .NumUpDw_B(ch).Enabled = True
            If fgTipoMeas = &HFC Then
                .NumUpDw_A(ch).Enabled = False
                .NumUpDw_B(ch).Enabled = False
            End If

            .LabelM_x(ch).Text = StringaMisura(fgTipoMeas)
            .TextBox8B_x(ch).Text = StringaMisura(fgTipoMeas)
            ' Shows the smallest step as 1 over 10 to the resolution, so resolution 2 gives 0.01
            ' and resolution -1 gives 10.
            .LabelR_x(ch).Text = Convert.ToString(1 / Math.Pow(10, fgResolution))
            .LabelUM_x(ch).Text = unitMeas(fgUnitMeas)

            Select Case ch
                Case 0
                Case 1
                Case 2
                Case 3
                Case 4
                Case 5
                Case 6
                Case 7
                Case 8
                Case 9
                Case 10
                Case 11
            End Select

        End With
    End Sub

    ''' <summary>
    ''' Turns a count of seconds into zero-padded hours, minutes and seconds. For example, 3725
    ''' becomes "01 h 02 m 05 s", and hours above 99 simply take more digits.
    ''' </summary>
    Private Function ConvertSecondsToHHMMSS(ByVal secondsString As String) As String
        ' Input is trimmed first, so " 0 " is caught by the zero test below.
        secondsString = secondsString.Trim().ToLowerInvariant()

        ' Only the literal "0" maps to the padded no-delay text here. "00" parses to zero and
        ' comes out as "00 h 00 m 00 s".
        If secondsString = "0" Then
            Return ("   no delay   ")
        End If

        Dim totalSeconds As Integer
        ' Text that is not an integer, including Nothing-free but non-numeric text or out-of-range
        ' digits, also yields the no-delay text instead of throwing.
        If Not Integer.TryParse(secondsString, totalSeconds) Then
            Return ("   no delay   ")
        End If

        ' Integer division and Mod split the total, so 3725 gives 3725 \ 3600 = 1 hour and 3725
        ' Mod 3600 = 125, which is 2 minutes and 5 seconds.
        Dim hours As Integer = totalSeconds \ 3600
        Dim minutes As Integer = (totalSeconds Mod 3600) \ 60
        Dim seconds As Integer = totalSeconds Mod 60

        Dim formattedString As String = String.Format("{0:D2} h {1:D2} m {2:D2} s", hours, minutes, seconds)

        Return (formattedString)

    End Function

    ''' <summary>
    ''' Fills the hysteresis threshold and time-delay controls of FormImposta_ED_HD208 for one
    ''' channel. That form uses a separately named control for each of channels 0 to 11 rather than
    ''' arrays, so every case repeats the same three steps with its own controls. Any other ch value
    ''' matches Case Else and changes nothing.
    ''' </summary>
    Private Sub LoadIsteresiHD208(ByVal addrED As Integer, ByVal ch As Integer)
        Dim secondsString As String
        With FormImposta_ED_HD208

            Select Case ch
                Case 0
                    .NumericUpDown_9B_S1.Value = Info_NET(matr, addrED).ch_vect(0).isteresi_soglia
                    ' The stored time hysteresis is converted to Decimal, and alarm_delay's result
                    ' is placed directly into the combo box text.
                    .ComboBox_9B_I1.Text = alarm_delay(CDec(Info_NET(matr, addrED).ch_vect(0).isteresi_temporale))
                    ' Measure type &HFC disables the pair and any other type enables it, so each
                    ' call fully sets the enabled state.
                    If (CInt(Info_NET(matr, addrED).ch_vect(0).fgTipoMeas) = &HFC) Then
                        .NumericUpDown_9B_S1.Enabled = False
                        .ComboBox_9B_I1.Enabled = False
                    Else
                        .NumericUpDown_9B_S1.Enabled = True
                        .ComboBox_9B_I1.Enabled = True
                    End If
                Case 1
                    .NumericUpDown_9B_S2.Value = Info_NET(matr, addrED).ch_vect(1).isteresi_soglia
                    .ComboBox_9B_I2.Text = alarm_delay(CDec(Info_NET(matr, addrED).ch_vect(1).isteresi_temporale))
                    If (CInt(Info_NET(matr, addrED).ch_vect(1).fgTipoMeas) = &HFC) Then
                        .NumericUpDown_9B_S2.Enabled = False
                        .ComboBox_9B_I2.Enabled = False
                    Else
                        .NumericUpDown_9B_S2.Enabled = True
                        .ComboBox_9B_I2.Enabled = True
                    End If
                Case 2
                    .NumericUpDown_9B_S3.Value = Info_NET(matr, addrED).ch_vect(2).isteresi_soglia
                    .ComboBox_9B_I3.Text = alarm_delay(CDec(Info_NET(matr, addrED).ch_vect(2).isteresi_temporale))
                    If (CInt(Info_NET(matr, addrED).ch_vect(2).fgTipoMeas) = &HFC) Then
                        .NumericUpDown_9B_S3.Enabled = False
                        .ComboBox_9B_I3.Enabled = False
                    Else
                        .NumericUpDown_9B_S3.Enabled = True
                        .ComboBox_9B_I3.Enabled = True
                    End If
                Case 3
                    .NumericUpDown_9B_S4.Value = Info_NET(matr, addrED).ch_vect(3).isteresi_soglia
                    .ComboBox_9B_I4.Text = alarm_delay(CDec(Info_NET(matr, addrED).ch_vect(3).isteresi_temporale))
                    If (CInt(Info_NET(matr, addrED).ch_vect(3).fgTipoMeas) = &HFC) Then
                        .NumericUpDown_9B_S4.Enabled = False
                        .ComboBox_9B_I4.Enabled = False
                    Else
                        .NumericUpDown_9B_S4.Enabled = True
                        .ComboBox_9B_I4.Enabled = True
                    End If
                Case 4
                    .NumericUpDown_9B_S5.Value = Info_NET(matr, addrED).ch_vect(4).isteresi_soglia
                    .ComboBox_9B_I5.Text = alarm_delay(CDec(Info_NET(matr, addrED).ch_vect(4).isteresi_temporale))
                    If (CInt(Info_NET(matr, addrED).ch_vect(4).fgTipoMeas) = &HFC) Then
                        .NumericUpDown_9B_S5.Enabled = False
                        .ComboBox_9B_I5.Enabled = False
                    Else
                        .NumericUpDown_9B_S5.Enabled = True
                        .ComboBox_9B_I5.Enabled = True
                    End If
                Case 5
                    .NumericUpDown_9B_S6.Value = Info_NET(matr, addrED).ch_vect(5).isteresi_soglia
                    .ComboBox_9B_I6.Text = alarm_delay(CDec(Info_NET(matr, addrED).ch_vect(5).isteresi_temporale))
                    If (CInt(Info_NET(matr, addrED).ch_vect(5).fgTipoMeas) = &HFC) Then
                        .NumericUpDown_9B_S6.Enabled = False
                        .ComboBox_9B_I6.Enabled = False
                    Else
                        .NumericUpDown_9B_S6.Enabled = True
                        .ComboBox_9B_I6.Enabled = True
                    End If
                Case 6
                    .NumericUpDown_9B_S7.Value = Info_NET(matr, addrED).ch_vect(6).isteresi_soglia
                    .ComboBox_9B_I7.Text = alarm_delay(CDec(Info_NET(matr, addrED).ch_vect(6).isteresi_temporale))
                    If (CInt(Info_NET(matr, addrED).ch_vect(6).fgTipoMeas) = &HFC) Then
                        .NumericUpDown_9B_S7.Enabled = False
                        .ComboBox_9B_I7.Enabled = False
                    Else
                        .NumericUpDown_9B_S7.Enabled = True
                        .ComboBox_9B_I7.Enabled = True
                    End If
                Case 7
                    .NumericUpDown_9B_S8.Value = Info_NET(matr, addrED).ch_vect(7).isteresi_soglia
                    .ComboBox_9B_I8.Text = alarm_delay(CDec(Info_NET(matr, addrED).ch_vect(7).isteresi_temporale))
                    If (CInt(Info_NET(matr, addrED).ch_vect(7).fgTipoMeas) = &HFC) Then
                        .NumericUpDown_9B_S8.Enabled = False
                        .ComboBox_9B_I8.Enabled = False
                    Else
                        .NumericUpDown_9B_S8.Enabled = True
                        .ComboBox_9B_I8.Enabled = True
                    End If
                Case 8
                    .NumericUpDown_9B_S9.Value = Info_NET(matr, addrED).ch_vect(8).isteresi_soglia
                    .ComboBox_9B_I9.Text = alarm_delay(CDec(Info_NET(matr, addrED).ch_vect(8).isteresi_temporale))
                    If (CInt(Info_NET(matr, addrED).ch_vect(8).fgTipoMeas) = &HFC) Then
                        .NumericUpDown_9B_S9.Enabled = False
                        .ComboBox_9B_I9.Enabled = False
                    Else
                        .NumericUpDown_9B_S9.Enabled = True
                        .ComboBox_9B_I9.Enabled = True
                    End If
                Case 9
                    .NumericUpDown_9B_S10.Value = Info_NET(matr, addrED).ch_vect(9).isteresi_soglia
                    .ComboBox_9B_I10.Text = alarm_delay(CDec(Info_NET(matr, addrED).ch_vect(9).isteresi_temporale))
                    If (CInt(Info_NET(matr, addrED).ch_vect(9).fgTipoMeas) = &HFC) Then
                        .NumericUpDown_9B_S10.Enabled = False
                        .ComboBox_9B_I10.Enabled = False
                    Else
                        .NumericUpDown_9B_S10.Enabled = True
                        .ComboBox_9B_I10.Enabled = True
                    End If
                Case 10
                    .NumericUpDown_9B_S11.Value = Info_NET(matr, addrED).ch_vect(10).isteresi_soglia
                    .ComboBox_9B_I11.Text = alarm_delay(CDec(Info_NET(matr, addrED).ch_vect(10).isteresi_temporale))
                    If (CInt(Info_NET(matr, addrED).ch_vect(10).fgTipoMeas) = &HFC) Then
                        .NumericUpDown_9B_S11.Enabled = False
                        .ComboBox_9B_I11.Enabled = False
                    Else
                        .NumericUpDown_9B_S11.Enabled = True
                        .ComboBox_9B_I11.Enabled = True
                    End If
                Case 11
                    .NumericUpDown_9B_S12.Value = Info_NET(matr, addrED).ch_vect(11).isteresi_soglia
                    .ComboBox_9B_I12.Text = alarm_delay(CDec(Info_NET(matr, addrED).ch_vect(11).isteresi_temporale))
                    If (CInt(Info_NET(matr, addrED).ch_vect(11).fgTipoMeas) = &HFC) Then
                        .NumericUpDown_9B_S12.Enabled = False
                        .ComboBox_9B_I12.Enabled = False
                    Else
                        .NumericUpDown_9B_S12.Enabled = True
                        .ComboBox_9B_I12.Enabled = True
                    End If
                Case Else
            End Select
        End With

    End Sub

    ''' <summary>
    ''' Does the same work as LoadIsteresiHD208 but for FormImposta_ED, whose hysteresis controls
    ''' are arrays indexed by ch. That lets a single path serve every channel, and ch must be a
    ''' valid index into both arrays.
    ''' </summary>
    Private Sub LoadIsteresi(ByVal addrED As Integer, ByVal ch As Integer)
        Dim secondsString As String
        With FormImposta_ED


            .NumericUpDown_9B_Sx(ch).Value = Info_NET(matr, addrED).ch_vect(ch).isteresi_soglia
            .ComboBox_9B_Ix(ch).Text = alarm_delay(CDec(Info_NET(matr, addrED).ch_vect(ch).isteresi_temporale))
            If (CInt(Info_NET(matr, addrED).ch_vect(ch).fgTipoMeas) = &HFC) Then
                .NumericUpDown_9B_Sx(ch).Enabled = False
                .ComboBox_9B_Ix(ch).Enabled = False
            Else
                .NumericUpDown_9B_Sx(ch).Enabled = True
                .ComboBox_9B_Ix(ch).Enabled = True
            End If


        End With

    End Sub

    ''' <summary>
    ''' Replaces the five XML special characters with their entities. For example, a&lt;b &amp; 'c'
    ''' becomes a&amp;lt;b &amp;amp; &amp;apos;c&amp;apos;. Each input character is handled once, so
    ''' ampersands produced by the entities are not escaped again.
    ''' </summary>
    Private Function SostituisciCaratteriSpeciali(ByVal str As String) As String
        Dim s As String
        Dim inarray() As Char

        s = ""

        ' In Visual Basic, comparing a string to "" with = is also true for Nothing, so both an
        ' empty string and Nothing are returned unchanged.
        If (str = "") Then
            Return str
        End If

        inarray = str.ToCharArray

        For i As Integer = 0 To inarray.Length - 1
            If inarray(i) = "&" Then
                s += "&amp;"
            Else
                If inarray(i) = "<" Then
                    s += "&lt;"
                Else
                    If inarray(i) = ">" Then
                        s += "&gt;"
                    Else
                        If inarray(i) = """" Then
                            s += "&quot;"
                        Else
                            ' Escaping the apostrophe matters because CreoListaReteXML places this
                            ' text inside single-quoted attributes, where a raw apostrophe would
                            ' end the attribute early.
                            If inarray(i) = "'" Then
                                s += "&apos;"
                            Else
                                s += inarray(i).ToString
                            End If

                        End If
                    End If
                End If
            End If
        Next

        Return s

    End Function


    ''' <summary>
    ''' Sets fg_LORA_device_presente according to whether any present device's model starts with
    ''' "lr", ignoring case and surrounding spaces. Addresses are scanned from 0 to 255, and the
    ''' scan stops at the first match with the flag true.
    ''' </summary>
    Private Sub Verifica_Presenza_LORA_Devices()
        Dim addrED As Integer


        For addrED = 0 To 255
            ' The flag is reset on every pass, so when nothing matches, the last pass leaves it
            ' False.
            fg_LORA_device_presente = False
            If Info_NET(matr, addrED).Present = True Then
                If Info_NET(matr, addrED).InstrModel.ToLowerInvariant.Trim.StartsWith("lr") = True Then
                    fg_LORA_device_presente = True
                    Return
                End If
            End If
        Next


    End Sub

    ''' <summary>
    ''' Builds the monitor menu XML as a hand-assembled string. It has one folder per present device
    ''' whose type is not RE, RW or AL, and one record inside each folder for every present channel
    ''' among indexes 0 to 35. The device channel vectors must therefore hold at least 36 entries.
    ''' </summary>
    Private Sub CreoListaReteXML()
        Dim i, k As Integer
        Dim fname, cs, y As String
        Dim xmlTxt As XmlTextWriter

        cs = "<?xml version=" + Chr(34) + "1.0" + Chr(34) + " encoding=" + Chr(34) + "utf-8" + Chr(34) + " ?>"
        cs += "<root>"
        cs += vbCrLf
        For i = 0 To 255
            If (Info_NET(matr, i).Present = True) Then
                If (Info_NET(matr, i).InstrType <> "RE") Then
                    If (Info_NET(matr, i).InstrType <> "RW") Then
                        If (Info_NET(matr, i).InstrType <> "AL") Then
                            ' Folder titles join the instrument type and MAC address with an
                            ' underscore inside single quotes.
                            cs += "  <folder  title=" + Chr(39) + Info_NET(matr, i).InstrType + "_" + Info_NET(matr, i).MacAddress + Chr(39) + " >"
                            cs += vbCrLf
                            For k = 0 To 35
                                If (Info_NET(matr, i).ch_vect(k).fgChPresent = True) Then
                                    If (Not Info_NET(matr, i).ch_vect(k).fgUserCode) Then
                                        y = StringaMisura(Info_NET(matr, i).ch_vect(k).fgTipoMeas)
                                    Else
                                        y = Info_NET(matr, i).ch_vect(k).UserCode
                                    End If

                                    ' Channel names come from user input or measure strings and
                                    ' are escaped before being placed in the single-quoted title.
                                    y = SostituisciCaratteriSpeciali(y)

                                    ' Pads the channel number to two digits, so channel 3 with
                                    ' measure type 7 named Temp yields the title "ch03 M007 -
                                    ' Temp".
                                    If (k < 10) Then
                                        cs += String.Format("    <record  title='ch0{0} M", k)
                                    Else
                                        cs += String.Format("    <record  title='ch{0} M", k)
                                    End If
                                    cs += String.Format("{0:000}", CInt(Info_NET(matr, i).ch_vect(k).fgTipoMeas)) + " - " + y + Chr(39) + " />" + vbCrLf
                                End If
                            Next
                            cs += "    </folder>" + vbCrLf
                        End If
                    End If
                End If
            End If
        Next
        cs += "</root>" + vbCrLf

        ' DirectoryIni is joined without a separator, so it must already end with one. The file is
        ' named after the access point's MAC address and is overwritten on each run.
        fname = DirectoryIni + "monitor_menu_" & Info_AP(matr).MacAddress & ".xml"
        ' WriteAllText writes UTF-8 without a byte-order mark, which matches the encoding stated
        ' in the XML header.
        IO.File.WriteAllText(fname, cs)


    End Sub

    ''' <summary>
    ''' Ensures the hd35ap_s database, its alarm_list table and its alarm_template table exist on
    ''' the open MySQL connection. The method returns at once when fg_MySQL_Connect is false.
    ''' </summary>
    Private Sub CreoTabella_Alarm_list()

        If Not fg_MySQL_Connect Then Return


        ' If creating or selecting the database fails, the method leaves before trying either
        ' table.
        Try

            Dim db As String = "hd35ap_s"

            Dim cmd As New MySqlCommand("create database if not exists " + db + ";", MySQL_Connection)
            cmd.ExecuteNonQuery()

            cmd = New MySqlCommand("use " + db + ";", MySQL_Connection)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Exit Sub
        End Try

        ' Each table is created in its own Try block, so a failure on alarm_list does not stop
        ' alarm_template from being created. A failure on alarm_list is traced; one on
        ' alarm_template is swallowed silently.
        Try
            Dim cmd_vare As String
            cmd_vare = ""

            ' Because of "if not exists", an already existing alarm_list is left as it is, so
            ' columns added to this definition never reach a table created earlier.
            cmd_vare += "create table if not exists hd35ap_s.alarm_list ("
            cmd_vare += vbTab & "date_time datetime not null default '0000-01-01 00:00:00',"
            cmd_vare += vbTab & "macaddress varchar(50) not null default '0' collate 'latin1_swedish_ci',"
            cmd_vare += vbTab & "apmacaddress varchar(50) not null default '0' collate 'latin1_swedish_ci',"
            cmd_vare += vbTab & "al_type varchar(10) not null default '0' collate 'latin1_swedish_ci',"
            cmd_vare += vbTab & "al_fields varchar(800) not null default '0' collate 'latin1_swedish_ci',"
            cmd_vare += vbTab & "al_status varchar(10) null default null,"
            cmd_vare += vbTab & "meas_type varchar(255) null default null,"
            cmd_vare += vbTab & "meas_val varchar(50) null default null,"
            cmd_vare += vbTab & "alarm_event varchar(512) null default null,"
            cmd_vare += vbTab & "ap_groupname varchar(50) null default null,"
            cmd_vare += vbTab & "ap_usercode varchar(50) null default null,"
            cmd_vare += vbTab & "username text null default null,"
            cmd_vare += vbTab & "usercomment text null default null,"
            cmd_vare += vbTab & "instrsn varchar(10) null default null,"
            cmd_vare += vbTab & "addrid varchar(6) null default null,"
            cmd_vare += vbTab & "instrtype varchar(10) null default null,"
            cmd_vare += vbTab & "instrmodel varchar(50) null default null,"
            cmd_vare += vbTab & "groupname varchar(50) null default null,"
            cmd_vare += vbTab & "usercode varchar(50) null default null,"
            cmd_vare += vbTab & "instrfirmver varchar(50) null default null,"
            cmd_vare += vbTab & "instrfirmdate varchar(50) null default null,"
            cmd_vare += vbTab & "mailto text null default null,"
            cmd_vare += vbTab & "email_al_status varchar(10) null default null,"

            cmd_vare += "  date_time_email DATETIME NULL DEFAULT '0000-01-01 00:00:00',"
            cmd_vare += "  fg_status_popup VARCHAR(10) NULL DEFAULT '-1',"
            cmd_vare += "  username_popup TEXT NULL DEFAULT NULL,"
            cmd_vare += "  comment_popup TEXT NULL DEFAULT NULL,"

            ' The five-column composite key means an insert repeating the same time, device MAC,
            ' access-point MAC, alarm type and alarm fields is rejected as a duplicate.
            cmd_vare += vbTab & "primary key (date_time, macaddress, apmacaddress, al_type, al_fields)"
            cmd_vare += ")"
            cmd_vare += "collate='utf8_general_ci'"
            cmd_vare += ";"


            Dim cmd = New MySqlCommand(cmd_vare, MySQL_Connection)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            System.Diagnostics.Trace.WriteLine("create table alarm_list: " + ex.Message)
        End Try


        Try
            Dim cmd_vare As String
            cmd_vare = ""

            cmd_vare += "create table if not exists hd35ap_s.alarm_template ("
            ' Each template row gets an auto-incremented integer id as its primary key.
            cmd_vare += vbTab & "id int(11) not null auto_increment,"
            cmd_vare += vbTab & "template text null default null collate 'utf8_general_ci',"
            cmd_vare += vbTab & "primary key (id) using btree"
            cmd_vare += ")"
            cmd_vare += "collate='utf8_general_ci'"
            cmd_vare += ";"


            Dim cmd = New MySqlCommand(cmd_vare, MySQL_Connection)
            cmd.ExecuteNonQuery()
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Formats a DateTime as twelve digits in year-month-day-hour-minute-second order. Each part is
    ''' two digits wide, the hour uses the 24-hour clock, and the year keeps only its last two
    ''' digits.
    ''' </summary>
    Public Function ConvertiDateTime(ByVal dt As DateTime) As String
        Dim d As DateTime = dt
        ' The year is padded to four digits before Substring(2), so a year below 1000 still gives
        ' two digits and the result is always twelve characters long.
        Dim s As String = String.Format("{0:0000}", d.Year).Substring(2) + String.Format("{0:00}", d.Month) + String.Format("{0:00}", d.Day) + String.Format("{0:00}", d.Hour) + String.Format("{0:00}", d.Minute) + String.Format("{0:00}", d.Second)
        Return s
    End Function


End Class
