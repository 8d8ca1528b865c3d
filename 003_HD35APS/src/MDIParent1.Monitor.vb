' Handles the live monitor and the device clock for the main window. Incoming device records are
' expanded into fixed 36-channel layouts using the bit mask they carry, and the results update the
' channel measures in Info_NET. Records are also handed to Parsing_DumpMemory, and the monitor
' views and charts are then refreshed. Time windows ending now are written as YYMMDDHHMMSS strings
' and their converted doubles, and the length is taken from a combo box. ImpostaMonitor builds the
' SQL statement list from a per-device menu file, and AggiornaMonitor must run after it because it
' reuses that list on every record.
Imports System.IO
Imports MySql.Data.MySqlClient
Imports System.ComponentModel
Imports System.Threading
Imports System.Web

Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Queues two commands for address &lt;000&gt; in ListBox_SerCmd, the PW line first and then DA
    ''' carrying the local time as YYMMDDHHMMSS. At 14:05:09, for example, the DA time ends in
    ''' 140509.
    ''' </summary>
    Private Sub Scrivi_orologio()

        Dim dt As Date = Date.Now
        ' The year is padded to four digits, and Substring(2) keeps its last two so the stamp
        ' stays twelve characters long.
        Dim strYY As String = String.Format("{0:0000}", dt.Year)
        strYY = strYY.Substring(2)
        Dim strMM As String = String.Format("{0:00}", dt.Month)
        Dim strDD As String = String.Format("{0:00}", dt.Day)
        Dim strHH As String = String.Format("{0:00}", dt.Hour)
        Dim strsMM As String = String.Format("{0:00}", dt.Minute)
        Dim strSS As String = String.Format("{0:00}", dt.Second)
        Dim strDateTime As String = strYY + strMM + strDD + strHH + strsMM + strSS
        ListBox_SerCmd.Items.Add("<000>PW;9876")
        ListBox_SerCmd.Items.Add("<000>DA;" + strDateTime)


    End Sub

    ''' <summary>
    ''' Expands a record that lists only present channels into a fixed layout: the header fields are
    ''' copied as is, and then each of the 36 channels gets five slots, filled from the next packed
    ''' block if its mask bit is set and left empty otherwise.
    ''' </summary>
    Private Function CompletaCampiYN(campi As String(), header As Integer) As String()

        ' Holds header + 180 elements, indices 0 to header + 179, which is exactly 36 channels of
        ' 5 fields after the header.
        Dim nuova_s(header + 179) As String

        Try

            ' The channel mask is always read from field 6 as a decimal integer and turned into a
            ' binary string.
            Dim str_CH_present As String = Convert.ToString(CInt(campi(6).Trim()), 2)  'string rap binaria
            Dim str_temp As String = ""
            Dim arr_temp() As Char
            arr_temp = str_CH_present.ToCharArray()
            ' Prepends one "0" for each position missing from the binary string, so the result is
            ' 36 characters long whenever the mask needs 36 bits or fewer.
            For k = 0 To 35
                If k > arr_temp.Length - 1 Then
                    str_temp = str_temp + "0"
                End If
            Next
            str_temp = str_temp + str_CH_present
            arr_temp = str_temp.ToCharArray()
            ' After the reverse, character i is bit i of the mask. For example, mask 5 gives
            ' binary "101", which pads and reverses to "101000…", so channels 0 and 2 are present.
            Array.Reverse(arr_temp) 'carrattere 0 indica ch non presente               1 ch presente            0 ch non presente           1 ch presente


            For i = 0 To header - 1
                nuova_s(i) = campi(i)
            Next

            Dim k1 As Integer = 0
            For i = 0 To 35
                If arr_temp(i) = "1" Then

                    ' Channel i goes to the fixed slot 5*i + header, but its data comes from block
                    ' k1, the count of present channels so far. With mask 5, channel 2 takes the
                    ' second packed block.
                    nuova_s(5 * i + header) = campi(5 * k1 + header)
                    nuova_s(5 * i + header + 1) = campi(5 * k1 + header + 1)
                    nuova_s(5 * i + header + 2) = campi(5 * k1 + header + 2)
                    nuova_s(5 * i + header + 3) = campi(5 * k1 + header + 3)
                    nuova_s(5 * i + header + 4) = campi(5 * k1 + header + 4)

                    k1 += 1


                Else
                    nuova_s(5 * i + header) = ""
                    nuova_s(5 * i + header + 1) = ""
                    nuova_s(5 * i + header + 2) = ""
                    nuova_s(5 * i + header + 3) = ""
                    nuova_s(5 * i + header + 4) = ""

                End If


            Next

        Catch ex As Exception
            ' On any exception a warning is shown and the partly filled array is still returned.
            MessageBox.Show(ex.ToString(), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

        Return nuova_s

    End Function

    ''' <summary>
    ''' Processes one record split into fields. Field 0 carries the device address, field 1 the date
    ''' and time, and field 3 the channel mask, and the channel blocks start at field 4.
    ''' </summary>
    Private Sub StampaYM(s As String())

        Try


            Dim s_app As String()
            s_app = s

            ' Characters 1 to 3 of the first field are the device address. For example, "<005>"
            ' gives 5, which indexes Info_NET.
            Dim index As Integer = CInt(s_app(0).Trim.Substring(1, 3))

            ' Devices of type RE or RW skip all record handling, but loadMonitor below still runs
            ' for them.
            If Info_NET(Variabili.matr, index).InstrType <> "RE" Then
                If Info_NET(Variabili.matr, index).InstrType <> "RW" Then

                    Info_NET(Variabili.matr, index).Date_Time = converti_Data_Ora_1(s_app(1).Trim)
                    ' Only the first record after fg_new_YM is set marks the start date of the
                    ' acquisition and its numeric form.
                    If fg_new_YM = True Then
                        fg_new_YM = False
                        startYM_date = s_app(1)
                        From_DateMySQL_double = Converti_Data_Ora_YM(startYM_date)
                    End If

                    Dim s_aux As String
                    s_aux = s_app(0) + ";" + s_app(1) + ";" + s_app(2) + ";" + s_app(3)

                    '*************** completa dopo aaplicazione maschera su stringa
                    Dim j As Integer
                    j = 4
                    Dim nuova_s_ym(183) As String
                    ' Same mask expansion as in CompletaCampiYN with a fixed header of 4 fields,
                    ' but here the mask comes from field 3.
                    Dim str_CH_present As String = Convert.ToString(CInt(s_app(3).Trim()), 2)  'string rap binaria
                    Dim str_temp As String = ""
                    Dim arr_temp() As Char
                    arr_temp = str_CH_present.ToCharArray()
                    For k = 0 To 35
                        If k > arr_temp.Length - 1 Then
                            str_temp = str_temp + "0"
                        End If
                    Next
                    str_temp = str_temp + str_CH_present
                    arr_temp = str_temp.ToCharArray()
                    Array.Reverse(arr_temp)

                    Dim k1 As Integer = 0
                    For i = 0 To 35
                        If arr_temp(i) = "1" Then

                            nuova_s_ym(5 * i + 4) = s_app(5 * k1 + j)
                            nuova_s_ym(5 * i + 4 + 1) = s_app(5 * k1 + j + 1)
                            nuova_s_ym(5 * i + 4 + 2) = s_app(5 * k1 + j + 2)
                            nuova_s_ym(5 * i + 4 + 3) = s_app(5 * k1 + j + 3)
                            nuova_s_ym(5 * i + 4 + 4) = s_app(5 * k1 + j + 4)
                            k1 += 1

                        Else
                            nuova_s_ym(5 * i + 4) = ""
                            nuova_s_ym(5 * i + 4 + 1) = ""
                            nuova_s_ym(5 * i + 4 + 2) = ""
                            nuova_s_ym(5 * i + 4 + 3) = ""
                            nuova_s_ym(5 * i + 4 + 4) = ""

                        End If


                    Next
                    ' The four header fields are copied after the loop, so slots 0 to 3 match the
                    ' input.
                    nuova_s_ym(0) = s_app(0)
                    nuova_s_ym(1) = s_app(1)
                    nuova_s_ym(2) = s_app(2)
                    nuova_s_ym(3) = s_app(3)

                    s_aux = ""

                    ' Rebuilds the full original record with a semicolon after each field,
                    ' including the last one, and this text is what Parsing_DumpMemory receives.
                    For i = 0 To s_app.Length - 1
                        s_aux = s_aux & s_app(i)
                        If (i < s_app.Length) Then
                            s_aux = s_aux & ";"
                        End If

                    Next

                    'aggiorna misure su strutture
                    For p = 0 To 35
                        ' A measure is computed only for channels that Info_NET marks as present.
                        ' CalcMeas gets fields 0, 2 and 4 of that channel's five-field slot.
                        If Info_NET(Variabili.matr, index).ch_vect(p).fgChPresent Then
                            Info_NET(Variabili.matr, index).ch_vect(p).Meas = CalcMeas(p, index, nuova_s_ym(5 * p + 4).Trim, nuova_s_ym(5 * p + 4 + 2).Trim, nuova_s_ym(5 * p + 4 + 2 + 2).Trim)

                        End If

                    Next

                    ' The record is passed to Parsing_DumpMemory only while BackgroundWorker1 is
                    ' idle. Otherwise it is not parsed, though the views still refresh.
                    If BackgroundWorker1.IsBusy <> True Then

                        Parsing_DumpMemory(s_aux, True, False, Nothing)

                    End If

                    AggiornaViewMonitor(index)

                    AggiornaMonitor()

                    Dim timenow As Date = Now
                    ' When the current minute reaches nextTime, the target moves on by deltaStart
                    ' and wraps to 0 at 60 or more. For example, with a delta of 15, a nextTime of
                    ' 45 becomes 60 and then 0.
                    If timenow.Minute = Variabili.nextTime Then
                        Variabili.nextTime += Variabili.deltaStart
                        If Variabili.nextTime >= 60 Then Variabili.nextTime = 0

                    End If

                End If
            End If

            ' Runs for every record, including those skipped above, so the monitor grid always
            ' shows the latest values stored in Info_NET.
            loadMonitor()

        Catch ex As Exception
            MessageBox.Show(ex.ToString(), NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the minute of the first slot aligned to _deltaStart, counting from _timeStart. At
    ''' 10:07 with a delta of 5, the loop adds 3 and the result is 10. At 10:57 the aligned time is
    ''' 11:00, whose minute is 0, so a delta is added and the result is 5. A _deltaStart of 0 makes
    ''' Mod throw a DivideByZeroException.
    ''' </summary>
    Private Function CalcolaFirstTimeService(_timeStart As Date, _deltaStart As Integer) As Integer

        Dim d As Date = _timeStart
        Dim mm As Integer = d.Minute
        Dim time_program As Integer = 0
        While (mm Mod _deltaStart <> 0)

            mm += 1
            time_program += 1
        End While

        Dim dd As Date
        dd = d.AddMinutes(CDbl(time_program))
        ' Seconds are dropped, so only the hour and minute of the aligned time count.
        Dim d1 As Date = New Date(dd.Year, dd.Month, dd.Day, dd.Hour, dd.Minute, 0)
        If (dd.Minute = 0) Then
            d1 = d1.AddMinutes(CDbl(_deltaStart))
        End If

        Return d1.Minute
    End Function

    ''' <summary>
    ''' Pushes one row into each open monitor window, using the address and channel each window was
    ''' set up with and the values in Info_NET. It does nothing while the monitor form is not
    ''' active.
    ''' </summary>
    Private Sub loadMonitor()

        'colonna 1 addras ED mis. canale
        If Not fg_Form_Monitor_Attivo Then
            Exit Sub
        End If

        With My.Forms


            For index As Integer = 0 To .FormStartStopMonitor.formMonitor.Length - 1

                Dim addr As Integer = CInt(.FormStartStopMonitor.formMonitor(index).addr_ED)
                Dim sn As String = CInt(.FormStartStopMonitor.formMonitor(index).sn_ED)
                Dim ch As Integer = CInt(.FormStartStopMonitor.formMonitor(index).ch_Meas_ED)
                Dim typeMeas As Integer = CInt(.FormStartStopMonitor.formMonitor(index).type_Meas_ED)
                Dim descMeas As String = ""


                ' Label rules: a channel without a user code shows the standard measure name and
                ' its unit. A user code shows with its unit unless the unit code is 255, in which
                ' case only the non-blank user code shows, or the bracketed unit if the code is
                ' blank.
                If Not (Info_NET(Variabili.matr, addr).ch_vect(ch).fgUserCode) Then
                    descMeas = StringaMisura(Info_NET(Variabili.matr, addr).ch_vect(ch).fgTipoMeas) + " (" + unitMeas(Info_NET(Variabili.matr, addr).ch_vect(ch).fgUnitMeas) + ")"
                Else
                    If Not (CInt(Info_NET(Variabili.matr, addr).ch_vect(ch).fgUnitMeas) = 255) Then
                        descMeas = Info_NET(Variabili.matr, addr).ch_vect(ch).UserCode + " (" + unitMeas(Info_NET(Variabili.matr, addr).ch_vect(ch).fgUnitMeas) + ")"
                    Else
                        If (Info_NET(Variabili.matr, addr).ch_vect(ch).UserCode.Trim <> "") Then
                            descMeas = Info_NET(Variabili.matr, addr).ch_vect(ch).UserCode

                        Else
                            descMeas = "(" + unitMeas(Info_NET(Variabili.matr, addr).ch_vect(ch).fgUnitMeas) + ")"
                        End If

                    End If

                End If
                .FormStartStopMonitor.formMonitor(index).NuovoRecord(descMeas, Info_NET(Variabili.matr, addr).UserCode, Info_NET(Variabili.matr, addr).ch_vect(ch).Meas, Info_NET(Variabili.matr, addr).ch_vect(ch).fgResolution, Info_NET(Variabili.matr, addr).ch_vect(ch).Alarm, Info_NET(Variabili.matr, addr).ch_vect(ch).Qualif)

            Next

        End With

    End Sub

    ''' <summary>
    ''' Maps the selected index of ComboBox2 to a window length, from 5 minutes for index 0 up to
    ''' 365 days for index 19. Any other index, including -1 when nothing is selected, gives a zero
    ''' span.
    ''' </summary>
    Private Function CalcTimeScroll() As TimeSpan

        Dim i As Integer = Me.ComboBox2.SelectedIndex
        Dim dd As New TimeSpan(0, 0, 0, 0)
        Select Case i
            Case 0
                dd = New TimeSpan(0, 0, 5, 0)
            Case 1
                dd = New TimeSpan(0, 0, 10, 0)
            Case 2
                dd = New TimeSpan(0, 0, 30, 0)
            Case 3
                dd = New TimeSpan(0, 1, 0, 0)
            Case 4
                dd = New TimeSpan(0, 2, 0, 0)
            Case 5
                dd = New TimeSpan(0, 4, 0, 0)
            Case 6
                dd = New TimeSpan(0, 6, 0, 0)
            Case 7
                dd = New TimeSpan(0, 9, 0, 0)
            Case 8
                dd = New TimeSpan(0, 12, 0, 0)
            Case 9
                dd = New TimeSpan(1, 0, 0, 0)
            Case 10
                dd = New TimeSpan(2, 0, 0, 0)
            Case 11
                dd = New TimeSpan(3, 0, 0, 0)
            Case 12
                dd = New TimeSpan(4, 0, 0, 0)
            Case 13
                dd = New TimeSpan(5, 0, 0, 0)
            Case 14
                dd = New TimeSpan(6, 0, 0, 0)
            Case 15
                dd = New TimeSpan(7, 0, 0, 0)
            Case 16
                dd = New TimeSpan(14, 0, 0, 0)
            Case 17
                dd = New TimeSpan(30, 0, 0, 0)
            Case 18
                dd = New TimeSpan(60, 0, 0, 0)
            Case 19
                dd = New TimeSpan(365, 0, 0, 0)

        End Select

        Return dd

    End Function

    ''' <summary>
    ''' Sets the window for database reads, where To is now and From is now minus the chosen span,
    ''' each as YYMMDDHHMMSS text and as a double. For example, at 14:30:00 with 5 minutes selected,
    ''' From ends in 142500.
    ''' </summary>
    Private Sub SetDateFromTo()

        Dim d As Date = Now

        Dim strYY As String = String.Format("{0:0000}", d.Year)
        strYY = strYY.Substring(2)
        Dim strMM As String = String.Format("{0:00}", d.Month)
        Dim strDD As String = String.Format("{0:00}", d.Day)
        Dim strHH As String = String.Format("{0:00}", d.Hour)
        Dim strsMM As String = String.Format("{0:00}", d.Minute)
        Dim strSS As String = String.Format("{0:00}", d.Second)
        Dim strDateTime As String = strYY + strMM + strDD + strHH + strsMM + strSS

        '***
        '*  
        '*      conversione in formato YYMMDDHHMMSS per lettura MySql
        '*      
        '***

        To_DateMySQL = strDateTime
        To_DateMySQL_double = Converti_Data_Ora_YM(To_DateMySQL)

        d = d - CalcTimeScroll()

        strYY = String.Format("{0:0000}", d.Year)
        strYY = strYY.Substring(2)
        strMM = String.Format("{0:00}", d.Month)
        strDD = String.Format("{0:00}", d.Day)
        strHH = String.Format("{0:00}", d.Hour)
        strsMM = String.Format("{0:00}", d.Minute)
        strSS = String.Format("{0:00}", d.Second)
        strDateTime = strYY + strMM + strDD + strHH + strsMM + strSS
        From_DateMySQL = strDateTime
        From_DateMySQL_double = Converti_Data_Ora_YM(From_DateMySQL)
    End Sub

    'clone
    Private Function CalcMonitorTimeScroll() As TimeSpan

        ' Same mapping as CalcTimeScroll, but it reads the combo box on FormStartStopMonitor, so
        ' the two windows can differ.
        Dim i As Integer = FormStartStopMonitor.ToolStripComboBox1.SelectedIndex
        Dim dd As New TimeSpan(0, 0, 0, 0)
        Select Case i
            Case 0
                dd = New TimeSpan(0, 0, 5, 0)
            Case 1
                dd = New TimeSpan(0, 0, 10, 0)
            Case 2
                dd = New TimeSpan(0, 0, 30, 0)
            Case 3
                dd = New TimeSpan(0, 1, 0, 0)
            Case 4
                dd = New TimeSpan(0, 2, 0, 0)
            Case 5
                dd = New TimeSpan(0, 4, 0, 0)
            Case 6
                dd = New TimeSpan(0, 6, 0, 0)
            Case 7
                dd = New TimeSpan(0, 9, 0, 0)
            Case 8
                dd = New TimeSpan(0, 12, 0, 0)
            Case 9
                dd = New TimeSpan(1, 0, 0, 0)
            Case 10
                dd = New TimeSpan(2, 0, 0, 0)
            Case 11
                dd = New TimeSpan(3, 0, 0, 0)
            Case 12
                dd = New TimeSpan(4, 0, 0, 0)
            Case 13
                dd = New TimeSpan(5, 0, 0, 0)
            Case 14
                dd = New TimeSpan(6, 0, 0, 0)
            Case 15
                dd = New TimeSpan(7, 0, 0, 0)
            Case 16
                dd = New TimeSpan(14, 0, 0, 0)
            Case 17
                dd = New TimeSpan(30, 0, 0, 0)
            Case 18
                dd = New TimeSpan(60, 0, 0, 0)
            Case 19
                dd = New TimeSpan(365, 0, 0, 0)

        End Select

        Return dd

    End Function

    ''' <summary>
    ''' Monitor version of SetDateFromTo. It fills the Monitor From and To values that
    ''' AggiornaMonitor puts into its queries, and each call moves the window forward to end at the
    ''' current time.
    ''' </summary>
    Private Sub SetDateMonitorFromTo()

        Dim d As Date = Now

        Dim strYY As String = String.Format("{0:0000}", d.Year)
        strYY = strYY.Substring(2)
        Dim strMM As String = String.Format("{0:00}", d.Month)
        Dim strDD As String = String.Format("{0:00}", d.Day)
        Dim strHH As String = String.Format("{0:00}", d.Hour)
        Dim strsMM As String = String.Format("{0:00}", d.Minute)
        Dim strSS As String = String.Format("{0:00}", d.Second)
        Dim strDateTime As String = strYY + strMM + strDD + strHH + strsMM + strSS

        '***
        '* clone   
        '*      conversione in formato YYMMDDHHMMSS per lettura MySql
        '*      
        '***

        To_MonitorDateMySQL = strDateTime
        To_MonitorDateMySQL_double = Converti_Data_Ora_YM(To_MonitorDateMySQL)

        d = d - CalcMonitorTimeScroll()

        strYY = String.Format("{0:0000}", d.Year)
        strYY = strYY.Substring(2)
        strMM = String.Format("{0:00}", d.Month)
        strDD = String.Format("{0:00}", d.Day)
        strHH = String.Format("{0:00}", d.Hour)
        strsMM = String.Format("{0:00}", d.Minute)
        strSS = String.Format("{0:00}", d.Second)
        strDateTime = strYY + strMM + strDD + strHH + strsMM + strSS
        From_MonitorDateMySQL = strDateTime
        From_MonitorDateMySQL_double = Converti_Data_Ora_YM(From_MonitorDateMySQL)
    End Sub


    ''' <summary>
    ''' Builds one SELECT per monitored channel and stores it in selectdataMonitor. The file is read
    ''' from the last line back to the first, so statement i, and chart i in AggiornaMonitor, follow
    ''' reverse file order. A missing or empty file leaves the list empty, and any exception is
    ''' ignored silently.
    ''' </summary>
    Public Sub ImpostaMonitor()
        Try

            selectdataMonitor = New List(Of String)


            SetDateMonitorFromTo()

            Dim ary As New List(Of String)

            Path = DirectoryIni + "monitor_menu_" + Info_AP(matr).MacAddress + ".txt"

            If File.Exists(Path) Then

                Dim buf As String = File.ReadAllText(Path)
                If buf <> "" Then
                    ' CChar keeps only the first character of vbCrLf, so lines split on the CR
                    ' character and Trim removes the LF that remains.
                    Dim flist As String() = buf.Split(CChar(vbCrLf))
                    For i As Integer = 0 To flist.Length - 1
                        ary.Add(flist(i).Trim)
                    Next

                Else
                    Exit Sub

                End If

            Else

                Exit Sub

            End If


            Dim counterName As Integer = 0
            For i As Integer = ary.Count - 1 To 0 Step -1
                Dim elem As String() = ary(i).Split(CChar("\"))
                Dim elem_addr As String() = elem(0).Split(CChar("_"))
                ' Characters 2 and 3 of the second backslash-separated part give the zero-based
                ' channel, and adding 1 makes it the column number. For example, "xx03" selects
                ' MEAS_4.
                Dim km As Integer = CInt(elem(1).Substring(2, 2)) + 1
                'verifica addr diventa searched_addr
                For index As Integer = 0 To 255

                    'se prevedo di cliccare un monitor fuori dalla mia finestra genero un eccezione.
                    Dim searched_addr As String = elem(0).Replace(elem_addr(0) + "_", "")
                    'Se trovi l'addr che cerchi leggi la sua misura.

                    If Info_NET(Variabili.matr, index).MacAddress = searched_addr Then

                        'leggi MySQL
                        Dim addr As Integer = index
                        Dim strselect As String = "DATE_TIME,DATE_DOUBLE"

                        Dim str As String = strselect + ",MEAS_" + km.ToString
                        ' The mock names From_MonitorDateMySQL and To_MonitorDateMySQL stay in the
                        ' text as literal words, and AggiornaMonitor swaps them for the current
                        ' window on each refresh. Backticks in the MAC addresses are doubled to
                        ' keep the quoted identifiers intact.
                        Dim stmt As String = "SELECT " + str + " FROM `AP_" + Replace(Info_AP(matr).MacAddress, "`", "``") + "`.`CURRENT_" + Replace(Info_NET(matr, addr).MacAddress, "`", "``") + "` WHERE DATE_TIME BETWEEN From_MonitorDateMySQL AND To_MonitorDateMySQL ORDER BY DATE_TIME;"

                        selectdataMonitor.Add(stmt)

                        counterName += 1


                    Else

                        ' "SELEZIONE FORM MONITOR IN ELENCO"

                    End If

                Next


            Next

        Catch ex As Exception

        End Try

 
    End Sub

    ''' <summary>
    ''' Reruns every stored statement over a window that ends now, and passes each result table to
    ''' Chart_Monitor_new under the same index as its statement.
    ''' </summary>
    Private Sub AggiornaMonitor()

        Try

            SetDateMonitorFromTo()
            For i As Integer = 0 To selectdataMonitor.Count - 1

                ' Each placeholder is replaced by the bare YYMMDDHHMMSS digits with no quotes
                ' around them.
                Dim str As String = selectdataMonitor(i).Replace("From_MonitorDateMySQL", From_MonitorDateMySQL)
                str = str.Replace("To_MonitorDateMySQL", To_MonitorDateMySQL)
                Dim adapter As New MySqlDataAdapter(str, MySQL_Connection)
                Dim builder As New MySqlCommandBuilder(adapter)
                ' The shared da and cb fields also receive an adapter and builder for the same
                ' query, while the local adapter is the one that fills the table.
                da = New MySqlDataAdapter(str, MySQL_Connection)
                cb = New MySqlCommandBuilder(da)
                Dim ds As New DataTable
                adapter.Fill(ds)

                ' An exception on any query is swallowed, which also skips the charts that follow
                ' it in this pass.
                Chart_Monitor_new(i, ds, True)

            Next

        Catch ex As Exception

        End Try


    End Sub

End Class
